Imports Act.UI

''' <summary>
''' The plug-in's start: the host calls OnLoad, which adds a read-only and an edit entry for the
''' field notes to every detail view and opens formFieldInfo when one of them is clicked.
''' </summary>
Public Class ContextExtender
    Implements IPlugin

    Dim AM As ActManager
    Dim WithEvents App As ActApplication
    Dim WithEvents CMM As ContextMenuManager
    Dim EditCaption As String

    Public Sub OnLoad(ByVal App As ActApplication) Implements IPlugin.OnLoad
        Me.App = App
        AM = New ActManager(App)
        CMM = New ContextMenuManager(AM)

        Dim InfoCaption As String = "Field info"
        EditCaption = "Edit field info"
        If AM.GetLanguage = enumActVersion.German Then
            InfoCaption = "Feldinfo"
            EditCaption = "Feldinfo bearbeiten"
        End If

        For Each ViewType As enumViewType In [Enum].GetValues(GetType(enumViewType))
            CMM.AddContextMenuEntry(ViewType, InfoCaption, AM.GetIconFromRessource("Tip.ico"))
            CMM.AddContextMenuEntry(ViewType, EditCaption)
        Next

        CMM.RenderToContextMenu()
    End Sub

    Private Sub App_CurrentViewChanged(ByVal sender As Object, ByVal e As EventArgs) Handles App.CurrentViewChanged
        CMM.RenderToContextMenu()
    End Sub

    Private Sub CMM_MenuEntryClicked(ByVal Caption As String, ByVal FieldName As String, ByVal ViewType As enumViewType) Handles CMM.MenuEntryClicked
        Dim frm As New formFieldInfo(AM, FieldName, FieldName, Caption = EditCaption)
        frm.Show()
    End Sub
End Class
