Imports Act.Framework.ComponentModel
Imports Act.UI.PickList

Public Class ContextMenuTests

    ''' <summary>
    ''' OnLoad alone must put both entries, in this order, on all four contact detail field types.
    ''' The edit entry opens a writable note with Save shown. The plain entry opens a read-only
    ''' note.
    ''' </summary>
    <Fact>
    Public Sub OnLoadPutsEntriesOnTheFieldsThatOpenTheNoteForEditingOrReading()
        Using H As New Host
            Dim Plugin As New ContextExtender
            Plugin.OnLoad(H.App)
            For Each Field As Control In {H.Field(Of NuPicklistControl)(), H.Field(Of ContactCheckBox)(), H.Field(Of ContactRecordManagerSelector)(), H.Field(Of ContactMemoControl)()}
                Assert.Equal({"Field info", "Edit field info"}, Host.Captions(Field))
            Next

            Host.ClickEntry(H.Field(Of ContactMemoControl)(), "Edit field info")
            ' Single means the edit entry opened exactly one note window.
            Dim Note As formFieldInfo = Application.OpenForms.OfType(Of formFieldInfo).Single()
            Assert.Equal("Info 'Notes'", Note.Text)
            Assert.False(Note.RTF.ReadOnly)
            Assert.True(Note.cmdSave.Visible)

            Host.ClickEntry(H.Field(Of ContactCheckBox)(), "Field info")
            ' Last is used because the note opened above is still open.
            Dim Reader As formFieldInfo = Application.OpenForms.OfType(Of formFieldInfo).Last()
            Assert.Equal("Info 'Private'", Reader.Text)
            Assert.True(Reader.RTF.ReadOnly)
        End Using
    End Sub

    ''' <summary>
    ''' Entries are registered per view type, and the handler gets the caption, the field's name and
    ''' the view type. Every click expected below comes from a detail view. The click made while a
    ''' list view shows must add nothing.
    ''' </summary>
    <Fact>
    Public Sub ClicksCarryTheFieldNameAndTheCurrentViewTypeOnlyInDetailViews()
        Using H As New Host
            Dim CMM As New ContextMenuManager(New ActManager(H.App))
            CMM.AddContextMenuEntry(enumViewType.Contact, "Info")
            CMM.AddContextMenuEntry(enumViewType.Company, "Info")
            Dim Clicks As New List(Of String)
            AddHandler CMM.MenuEntryClicked, Sub(Caption, FieldName, ViewType) Clicks.Add(Caption & "|" & FieldName & "|" & ViewType.ToString())
            CMM.RenderToContextMenu()

            Host.ClickEntry(H.Field(Of ContactCheckBox)(), "Info")
            Host.ClickEntry(H.Field(Of ContactMemoControl)(), "Info")
            Host.ClickEntry(H.Field(Of ContactRecordManagerSelector)(), "Info")
            ' The picklist is clicked through its inner TextBox. It still reports the
            ' table-qualified field name, so the menu reaches the inner box too.
            Host.ClickEntry(H.Field(Of NuPicklistControl)().TextBox, "Info")
            H.App.ShowView("Act.UI.ICompanyDetailView")
            ' Rendering again after switching to the company detail view attaches the Company
            ' entries to that view's fields.
            CMM.RenderToContextMenu()
            Dim CompanyMemo As CompanyMemoControl = H.Field(Of CompanyMemoControl)()
            Host.ClickEntry(CompanyMemo, "Info")
            Host.ClickEntry(H.Field(Of CompanyPickListControl)().TextBox, "Info")

            H.App.ShowView("Act.UI.IContactListView")
            ' This click comes while a list view is current. It is missing from the expected list,
            ' so clicks outside detail views raise no event.
            CompanyMemo.ContextMenu.MenuItems(0).PerformClick()

            ' The expected names follow the click order. Memo fields report Notes, the checkbox
            ' reports Private, and the picklists report table-qualified names.
            Assert.Equal({"Info|Private|Contact", "Info|Notes|Contact", "Info|Record Manager|Contact", "Info|TBL_CONTACT.CATEGORY|Contact",
                          "Info|Notes|Company", "Info|TBL_COMPANY.CATEGORY|Company"}, Clicks)
        End Using
    End Sub

    ''' <summary>
    ''' The Contact entries are a separator, Info and a separator. Rendering three times, once over
    ''' a group detail view with no entries, must leave one copy per field. The leading separator is
    ''' dropped and the trailing one is kept.
    ''' </summary>
    <Fact>
    Public Sub RenderingAgainAddsNoSecondCopyAndALeadingSeparatorIsDropped()
        Using H As New Host
            Dim CMM As New ContextMenuManager(New ActManager(H.App))
            CMM.AddContextMenuEntry(enumViewType.Contact, "-")
            CMM.AddContextMenuEntry(enumViewType.Contact, "Info")
            CMM.AddContextMenuEntry(enumViewType.Contact, "-")
            CMM.RenderToContextMenu()
            H.App.ShowView("Act.UI.IGroupDetailView")
            CMM.RenderToContextMenu()
            H.App.ShowView("Act.UI.IContactDetailView")
            CMM.RenderToContextMenu()

            For Each Field As Control In {H.Field(Of NuPicklistControl)(), H.Field(Of ContactCheckBox)(), H.Field(Of ContactRecordManagerSelector)(), H.Field(Of ContactMemoControl)()}
                Assert.Equal({"Info", "-"}, Host.Captions(Field))
            Next
        End Using
    End Sub

End Class
