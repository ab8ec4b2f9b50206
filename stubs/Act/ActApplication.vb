' Stand-in for the host program's application object and main window, written for this
' project's plug-in: it keeps the framework, the command bars and the registered commands, holds
' the contact, company and group detail views and a contact list view, and lets the user switch
' between them. The toolbar captions follow HKLM\Software\Act\Install value Language.
Imports Microsoft.Win32

Namespace UI

    Public Delegate Sub CommandHandler(ByVal sender As Object, ByVal e As EventArgs)

    ''' <summary>What the host calls on a plug-in once it has started.</summary>
    Public Interface IPlugin
        Sub OnLoad(ByVal App As ActApplication)
    End Interface

    Public Class ActApplicationState
    End Class

    Public Class ActApplication
        Inherits Form

        Public Event CurrentViewChanged As EventHandler

        Private ReadOnly _ActFramework As Global.Act.Framework.ActFramework
        Private ReadOnly _Explorer As New Explorer
        Private ReadOnly Commands As New Dictionary(Of String, CommandHandler)
        Private ReadOnly Views As New List(Of ViewForm)
        Private _CurrentView As ViewForm

        ''' <summary>WorkgroupPath is the folder the host keeps its workgroup files in.</summary>
        Public Sub New(ByVal WorkgroupPath As String)
            _ActFramework = New Global.Act.Framework.ActFramework(WorkgroupPath)

            Dim Key As RegistryKey = Registry.LocalMachine.OpenSubKey("Software\Act\Install")
            Dim Captions() As String = {"Contact Detail Toolbar", "Company Detail Toolbar", "Group Detail Toolbar", "Contact List Toolbar", "Company List Toolbar", "Group List Toolbar"}
            If Key IsNot Nothing AndAlso "DE".Equals(Key.GetValue("Language")) Then
                Captions = {"Symbolleiste Kontaktdetail", "Firmenlistedetail Toolbar", "Gruppendetail Toolbar", "Symbolleiste Kontaktliste", "Firmenliste Toolbar", "Gruppenliste Toolbar"}
            End If
            For Each Caption As String In Captions
                _Explorer.Bars.Add(New CommandBar(Me, Caption))
            Next

            Views.Add(New ViewForm("Act.UI.IContactDetailView", "Contacts", _Explorer.Bars(0), "Contact", _ActFramework))
            Views.Add(New ViewForm("Act.UI.ICompanyDetailView", "Companies", _Explorer.Bars(1), "Company", _ActFramework))
            Views.Add(New ViewForm("Act.UI.IGroupDetailView", "Groups", _Explorer.Bars(2), "Group", _ActFramework))
            Views.Add(New ViewForm("Act.UI.IContactListView", "Contact List", _Explorer.Bars(3), Nothing, _ActFramework))

            Dim ViewHost As New Panel With {.Dock = DockStyle.Fill}
            Controls.Add(ViewHost)
            For Each Bar As CommandBar In _Explorer.Bars
                Controls.Add(Bar)
            Next
            Dim Navigation As New ToolStrip
            Controls.Add(Navigation)
            For Each View As ViewForm In Views
                ViewHost.Controls.Add(View)
                Dim Name As String = View.ViewName
                Navigation.Items.Add(View.Text, Nothing, Sub() ShowView(Name))
            Next

            Text = "CRM host (stand-in)"
            Size = New Size(640, 480)
            ShowView(Views(0).ViewName)
        End Sub

        Public ReadOnly Property ActFramework() As Global.Act.Framework.ActFramework
            Get
                Return _ActFramework
            End Get
        End Property

        Public ReadOnly Property ApplicationState() As New ActApplicationState

        Public ReadOnly Property Explorer() As Explorer
            Get
                Return _Explorer
            End Get
        End Property

        Public ReadOnly Property CurrentView() As Form
            Get
                Return _CurrentView
            End Get
        End Property

        Public ReadOnly Property CurrentViewName() As String
            Get
                Return _CurrentView.ViewName
            End Get
        End Property

        ''' <summary>Shows the view with that interface name and its toolbar, as the navigation bar does.</summary>
        Public Sub ShowView(ByVal ViewName As String)
            _CurrentView = Views.Find(Function(View) View.ViewName = ViewName)
            For Each View As ViewForm In Views
                View.Visible = View Is _CurrentView
            Next
            For Each Bar As CommandBar In _Explorer.Bars
                Bar.Visible = Bar Is _CurrentView.Bar
            Next
            RaiseEvent CurrentViewChanged(Me, EventArgs.Empty)
        End Sub

        Public Sub RegisterCommand(ByVal Name As String, ByVal Handler As CommandHandler)
            Commands(Name) = Handler
        End Sub

        Public Sub RevokeCommand(ByVal Name As String)
            Commands.Remove(Name)
        End Sub

        Friend Sub RunCommand(ByVal Name As String, ByVal Sender As Object)
            If Commands.ContainsKey(Name) Then Commands(Name)(Sender, EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>Finds the host's command bars by their caption.</summary>
    Public Class Explorer
        Friend ReadOnly Bars As New List(Of CommandBar)

        Public ReadOnly Property CommandBarCollection(ByVal Caption As String) As CommandBar
            Get
                Return Bars.Find(Function(Bar) Bar.Text = Caption)
            End Get
        End Property
    End Class

End Namespace
