' Wraps an Act application object so plug-in code can get toolbar names in the installed language,
' view interface names, add or remove toolbar buttons, find or insert tab pages, read contact
' fields and load embedded resources. The constructor must run first: it keeps the application,
' creates the licenser and reads the install language from the registry, which ActNames then uses
' to pick German or US toolbar captions. AddButton and RemoveButton tie a registered command and a
' command bar control to the same unique name, so a handler is added and removed with its button.
' All tab helpers go through GetTabControl, which searches the current view.
Imports Act.UI
Imports Act.UI.Core
Imports Act.Framework
Imports Microsoft.Win32
Imports System.Windows.Forms
''' <summary>
''' Keys for the default ActNames property: toolbar members map to language-specific captions, view
''' members map to fixed interface type names.
''' </summary>
Public Enum enumNames
  ContactDetailView
  ContactDetailToolBar
  ContactListView
  ContactListToolBar
  GroupDetailView
  GroupDetailToolBar
  GroupListView
  GroupListToolBar
  CompanyDetailView
  CompanyDetailToolBar
  CompanyListView
  CompanyListToolBar
  OpportunityView
  TaskView
  CalendarView
End Enum
Public Class ActManager
  Private _App As ActApplication
  ''' <summary>
  ''' Set once in the constructor and read by ActNames to choose between German and US toolbar
  ''' captions.
  ''' </summary>
  Private _lg As enumActVersion
  Public gLicenser As Licenser
  Public StartDateTime As Date

  Sub New(ByVal App As ActApplication)
    ' The licence file is looked up in the PlugIns folder under the host application's startup
    ' path.
    gLicenser = New Licenser(39, Application.StartupPath & "\PlugIns\ActContextExtender.lic")
    _App = App
    Dim regkey As Microsoft.Win32.RegistryKey
    regkey = Registry.LocalMachine.OpenSubKey("Software\Act\Install")
    ' Any value other than "DE", including a missing value or key, selects the US names.
    If regkey IsNot Nothing AndAlso regkey.GetValue("Language") = "DE" Then
      _lg = enumActVersion.German
    Else
      _lg = enumActVersion.US
    End If
    ' The key is closed only when it was opened; a missing key leaves nothing to close.
    If regkey IsNot Nothing Then regkey.Close()
  End Sub

  Public ReadOnly Property GetLanguage() As enumActVersion
    Get
      Return _lg
    End Get
  End Property
  Public ReadOnly Property App() As ActApplication
    Get
      App = _App
    End Get
  End Property
  Public ReadOnly Property AppFramework() As ActFramework
    Get
      AppFramework = _App.ActFramework
    End Get
  End Property
  Public ReadOnly Property AppState() As ActApplicationState
    Get
      AppState = _App.ApplicationState
    End Get
  End Property
  ''' <summary>
  ''' Returns ReplaceValue when Value is Nothing or DBNull and Value otherwise, so database nulls
  ''' can be given a default before use.
  ''' </summary>
  Public Function nz(ByVal Value As Object, ByVal ReplaceValue As Object) As Object
    If Value Is Nothing Then Return ReplaceValue
    If Value.GetType() Is GetType(DBNull) Then Return ReplaceValue
    Return Value
  End Function
  ''' <summary>
  ''' Looks up the field descriptor by name and reads it from the contact; any exception, such as an
  ''' unknown field name, yields an empty string instead.
  ''' </summary>
  Public Function GetContactValue(ByVal Contact As Act.Framework.Contacts.Contact, ByVal FieldName As String) As Object
    Dim cfd As Contacts.ContactFieldDescriptor
    Try
      cfd = App.ActFramework.Contacts.GetContactFieldDescriptor(FieldName, True)
      GetContactValue = cfd.GetValue(Contact)
    Catch
      GetContactValue = ""
    End Try
  End Function
  Public Function GetTemplateDirectory() As String
    Return _App.ActFramework.SupplementalFileManager.Workgroup.Path & "\Templates"
  End Function

  ''' <summary>
  ''' Because this is the default property, callers can write manager(enumNames.ContactListToolBar);
  ''' toolbar keys return text that depends on _lg, while view keys return the same interface names
  ''' in either language.
  ''' </summary>
  Default Public ReadOnly Property ActNames(ByVal Names As enumNames) As String
    Get
      Select Case Names
        Case enumNames.ContactDetailToolBar
          If _lg = enumActVersion.German Then
            Return "Symbolleiste Kontaktdetail"
          ElseIf _lg = enumActVersion.US Then
            Return "Contact Detail Toolbar"
          End If
        Case enumNames.GroupDetailToolBar
          If _lg = enumActVersion.German Then
            Return "Gruppendetail Toolbar"
          ElseIf _lg = enumActVersion.US Then
            Return "Group Detail Toolbar"
          End If
        Case enumNames.CompanyDetailToolBar
          If _lg = enumActVersion.German Then
            Return "Firmenlistedetail Toolbar"
          ElseIf _lg = enumActVersion.US Then
            Return "Company Detail Toolbar"
          End If

        Case enumNames.ContactListToolBar
          If _lg = enumActVersion.German Then
            Return "Symbolleiste Kontaktliste"
          ElseIf _lg = enumActVersion.US Then
            Return "Contact List Toolbar"
          End If
        Case enumNames.GroupListToolBar
          If _lg = enumActVersion.German Then
            Return "Gruppenliste Toolbar"
          ElseIf _lg = enumActVersion.US Then
            Return "Group List Toolbar"
          End If
        Case enumNames.CompanyListToolBar
          If _lg = enumActVersion.German Then
            Return "Firmenliste Toolbar"
          ElseIf _lg = enumActVersion.US Then
            Return "Company List Toolbar"
          End If

        Case enumNames.CompanyDetailView
          Return "Act.UI.ICompanyDetailView"
        Case enumNames.CompanyListView
          Return "Act.UI.ICompanyListView"
        Case enumNames.ContactDetailView
          Return "Act.UI.IContactDetailView"
        Case enumNames.ContactListView
          Return "Act.UI.IContactListView"
        Case enumNames.GroupDetailView
          Return "Act.UI.IGroupDetailView"
        Case enumNames.GroupListView
          Return "Act.UI.IGroupListView"
        Case enumNames.CalendarView
          Return "Act.UI.ICalendarView"
        Case enumNames.OpportunityView
          Return "Act.UI.IOpportunityView"
        Case enumNames.TaskView
          Return "Act.UI.ITaskView"
      End Select
    End Get
  End Property
  ''' <summary>
  ''' An existing button with the same unique name is removed first, which also revokes its command,
  ''' so calling this twice replaces the button instead of failing or duplicating it.
  ''' </summary>
  Public Sub AddButton(ByVal ToolBar As String, ByVal UniqueName As String, ByVal Caption As String, ByVal ToolTip As String, ByVal Icon As System.Drawing.Icon, ByVal ButtonClick As CommandHandler)
    If _App.Explorer.CommandBarCollection(ToolBar). _
    ControlCollection.Item(UniqueName) Is Nothing = False Then
      RemoveButton(ToolBar, UniqueName)
    End If
    Dim b As New CommandBarButton(Caption, ToolTip, Nothing, UniqueName, Icon)
    b.DisplayStyle = Core.CommandBarControl.ItemDisplayStyle.ImageAndText
    ' The handler is registered under the button's unique name, which is how a click on the button
    ' reaches ButtonClick.
    _App.RegisterCommand(UniqueName, ButtonClick)
    _App.Explorer.CommandBarCollection(ToolBar).ControlCollection.Add(b)
  End Sub
  ''' <summary>
  ''' Same steps as the Icon overload; the one image is passed for both image arguments of the
  ''' button.
  ''' </summary>
  Public Sub AddButton(ByVal ToolBar As String, ByVal UniqueName As String, ByVal Caption As String, ByVal ToolTip As String, ByVal Image As System.Drawing.Image, ByVal ButtonClick As CommandHandler)
    If _App.Explorer.CommandBarCollection(ToolBar). _
    ControlCollection.Item(UniqueName) Is Nothing = False Then
      RemoveButton(ToolBar, UniqueName)
    End If
    Dim b As New CommandBarButton(Caption, ToolTip, Nothing, UniqueName, Image, Image)
    b.DisplayStyle = Core.CommandBarControl.ItemDisplayStyle.ImageAndText
    _App.RegisterCommand(UniqueName, ButtonClick)
    _App.Explorer.CommandBarCollection(ToolBar).ControlCollection.Add(b)
  End Sub

  Public Function GetIconFromRessource(ByVal IconName As String) As System.Drawing.Icon
    Return New System.Drawing.Icon(GetFromRessource(IconName))
  End Function
  Public Function GetImageFromRessource(ByVal ImageName As String) As System.Drawing.Image
    Return System.Drawing.Image.FromStream(GetFromRessource(ImageName))
  End Function
  ''' <summary>
  ''' Manifest resource names are prefixed with the assembly name, so Name "tool.png" in assembly
  ''' "MyPlugin" is looked up as "MyPlugin.tool.png"; the stream is Nothing when no such resource
  ''' exists.
  ''' </summary>
  Private Function GetFromRessource(ByVal Name As String) As System.IO.Stream
    'Get the current executing assembly
    Dim asm As System.Reflection.Assembly = System.Reflection.Assembly.GetExecutingAssembly
    Return asm.GetManifestResourceStream(asm.GetName.Name & "." & Name)
  End Function
  Public Sub RemoveButton(ByVal ToolBar As String, ByVal UniqueName As String)
    ' The command is revoked before the control is removed, undoing both halves of what AddButton
    ' set up.
    _App.RevokeCommand(UniqueName)
    Dim cbc As Core.CommandBarControl = _App.Explorer.CommandBarCollection(ToolBar).ControlCollection.Item(UniqueName)
    _App.Explorer.CommandBarCollection(ToolBar).ControlCollection.Remove(cbc)
  End Sub
  ''' <summary>
  ''' Returns the first page whose Text equals TabCaption, or Nothing when no page matches.
  ''' </summary>
  Public Function GetTab(ByVal TabCaption As String) As TabPage
    Dim tc As TabControl = GetTabControl()
    Dim tp As TabPage
    For Each tp In tc.TabPages
      If tp.Text = TabCaption Then
        GetTab = tp
        Exit Function
      End If
    Next
    Return Nothing
  End Function
  ''' <summary>
  ''' Compares each page's Tag, converted to a string, with TagString and returns the first match or
  ''' Nothing.
  ''' </summary>
  Public Function GetTabWithTag(ByVal TagString As String) As TabPage
    Dim tc As TabControl = GetTabControl()
    Dim tp As TabPage
    For Each tp In tc.TabPages
      If CStr(tp.Tag) = TagString Then
        GetTabWithTag = tp
        Exit Function
      End If
    Next
    Return Nothing
  End Function
  ''' <summary>
  ''' Appends the new page and then moves the first page to the end Count - 1 times, leaving the new
  ''' page first with the others in their old order: A,B,C plus N gives A,B,C,N, then B,C,N,A, then
  ''' C,N,A,B, then N,A,B,C.
  ''' </summary>
  Public Function AddUITab(ByVal TabCaption As String) As TabPage
    Dim tp As New TabPage(TabCaption)
    With GetTabControl()
      ' The control is hidden while pages are moved and shown again once the order is final.
      .Visible = False
      .TabPages.Add(tp)
      .SuspendLayout()
      Dim i As Integer
      Dim tmp As TabPage
      For i = 0 To .TabPages.Count - 2
        tmp = .TabPages(0)
        .TabPages.RemoveAt(0)
        .TabPages.Add(tmp)
      Next
      .ResumeLayout()
      .Visible = True
    End With
    Return tp
  End Function
  ''' <summary>
  ''' Searches the current view's top-level controls for one named "PanelTabs", then its direct
  ''' children for a TabControl named "Tabs"; the current view must be a Form, and when nothing
  ''' matches the function ends without a value and returns Nothing.
  ''' </summary>
  Private Function GetTabControl() As TabControl
    Dim c As Control
    For Each c In CType(_App.CurrentView, Form).Controls
      If c.Name = "PanelTabs" Then
        Dim ctrl As Control
        For Each ctrl In c.Controls
          If ctrl.Name = "Tabs" And TypeOf ctrl Is TabControl Then
            Return ctrl
          End If
        Next
      End If
    Next
  End Function
End Class
Public Enum enumViewType
  [Contact]
  [Group]
  [Company]
End Enum
''' <summary>
''' Plain public fields for licence key data, with no checks on their values.
''' </summary>
Public Structure LicKeyData
  Public Name1 As String
  Public Name2 As String
  Public Name3 As String
  Public Key As String
  Public ProductID As Integer
  Public Licenses As Integer
  Public Serial As Integer
  Public VersionMajor As Integer
  Public VersionMinor As Integer
End Structure
Public Enum enumActVersion
  German
  US
End Enum
