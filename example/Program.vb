' The host's part, to try the plug-in: it sets the host's language from the first argument (DE or
' US, US when none is given), creates the stand-in host application, hands it to the plug-in and
' runs the host's window.
Imports Act.UI
Imports Microsoft.Win32
Imports ActContextExtender

Module Program
    Sub Main(ByVal Args() As String)
        Dim Language As String = "US"
        If Args.Length > 0 Then Language = Args(0)
        Registry.LocalMachine.CreateSubKey("Software\Act\Install").SetValue("Language", Language)

        Dim App As New ActApplication(IO.Path.Combine(Application.StartupPath, "Workgroup"))
        Dim Plugin As New ContextExtender
        Plugin.OnLoad(App)
        Application.Run(App)
    End Sub
End Module
