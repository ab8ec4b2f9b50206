' The stand-in host for one test: its language (no install key when Nothing), a fresh workgroup
' folder and its window, and a right-click on a field that picks one entry of the field's menu.
Imports System.Reflection
Imports Microsoft.Win32

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Friend Class Host
    Implements IDisposable

    Public ReadOnly App As ActApplication
    ''' <summary>
    ''' Each Host gets a random folder under the temp path, and Dispose deletes it.
    ''' </summary>
    Private ReadOnly Workgroup As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())

    ''' <summary>
    ''' The install key is machine-wide. The assembly attribute runs tests one at a time, so one
    ''' test's language cannot reach another test running at once.
    ''' </summary>
    Public Sub New(Optional ByVal Language As String = "US")
        If Language Is Nothing Then
            Registry.LocalMachine.DeleteSubKey("Software\Act\Install", False)
        Else
            Registry.LocalMachine.CreateSubKey("Software\Act\Install").SetValue("Language", Language)
        End If
        App = New ActApplication(Workgroup)
        App.Show()
        ' DoEvents lets the window handle its pending messages before a test inspects its
        ' controls.
        Application.DoEvents()
    End Sub

    ''' <summary>The first control of that type in the current view.</summary>
    Public Function Field(Of T As Control)() As T
        ' This is a breadth-first search from the current view, so a shallower match wins over a
        ' deeper one. It gives Nothing when no control of that type is found.
        Dim Pending As New Queue(Of Control)({App.CurrentView})
        Do While Pending.Count > 0
            Dim Current As Control = Pending.Dequeue()
            If TypeOf Current Is T Then Return Current
            For Each Child As Control In Current.Controls
                Pending.Enqueue(Child)
            Next
        Loop
        Return Nothing
    End Function

    Public Function OpenNote(ByVal AM As ActManager, ByVal FieldName As String, ByVal IsEditMode As Boolean) As formFieldInfo
        ' The field name is passed as both of the constructor's name arguments.
        Dim Note As New formFieldInfo(AM, FieldName, FieldName, IsEditMode)
        Note.Show()
        Application.DoEvents()
        Return Note
    End Function

    Public ReadOnly Property NotesFile() As String
        Get
            Return IO.Path.Combine(Workgroup, "Templates", "FieldInfoDescriptions.xml")
        End Get
    End Property

    ''' <summary>Opens the menu on Source as a right-click does, then clicks the entry.</summary>
    Public Shared Sub ClickEntry(ByVal Source As Control, ByVal Caption As String)
        Dim Menu As ContextMenu = Source.ContextMenu
        Dim Entry As MenuItem = Menu.MenuItems.Cast(Of MenuItem).First(Function(Item) Item.Text = Caption)
        Dim Failure As Exception = Nothing
        ' Menu.Show does not return until the menu closes. The click is queued with BeginInvoke so
        ' it runs while the menu is open. The menu is then hidden through its Hide method, found
        ' with non-public flags as well. An exception from the click is kept and rethrown once
        ' Show returns.
        Source.BeginInvoke(Sub()
                               Try
                                   Entry.PerformClick()
                               Catch Thrown As Exception
                                   Failure = Thrown
                               End Try
                               GetType(ContextMenu).GetMethod("Hide", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).Invoke(Menu, Nothing)
                           End Sub)
        Menu.Show(Source, New Point(2, 2))
        If Failure IsNot Nothing Then Throw Failure
    End Sub

    Public Shared Function Captions(ByVal Field As Control) As String()
        ' Captions come back in menu order, which lets tests compare order too.
        Return Field.ContextMenu.MenuItems.Cast(Of MenuItem).Select(Function(Item) Item.Text).ToArray()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The list is copied first because closing forms changes OpenForms during the loop.
        For Each Open As Form In Application.OpenForms.Cast(Of Form).ToArray()
            Open.Close()
        Next
        App.Dispose()
        ' The recursive delete also removes the Templates folder and the notes file saved by
        ' tests.
        IO.Directory.Delete(Workgroup, True)
    End Sub
End Class
