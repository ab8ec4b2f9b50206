Imports Act.Framework.Contacts

Public Class ActManagerTests

    ''' <summary>
    ''' Each row sets the host's install language before the manager is built. DE gives the German
    ''' version and German toolbar caption. FR is not recognised and falls back to the US names.
    ''' Nothing deletes the install key, and that also falls back to US.
    ''' </summary>
    <Theory>
    <InlineData("DE", enumActVersion.German, "Symbolleiste Kontaktdetail")>
    <InlineData("FR", enumActVersion.US, "Contact Detail Toolbar")>
    <InlineData(Nothing, enumActVersion.US, "Contact Detail Toolbar")>
    Public Sub LanguageComesFromTheHostsRegistryValue(ByVal Language As String, ByVal Expected As enumActVersion, ByVal ToolBar As String)
        Using H As New Host(Language)
            Dim AM As New ActManager(H.App)
            Assert.Equal(Expected, AM.GetLanguage)
            Assert.Equal(ToolBar, AM(enumNames.ContactDetailToolBar))
            ' The view's interface name is the same in every row, unlike the toolbar caption above
            ' it.
            Assert.Equal("Act.UI.IContactDetailView", AM(enumNames.ContactDetailView))
        End Using
    End Sub

    ''' <summary>
    ''' The same button key is used throughout. This shows that a second AddButton replaces the
    ''' first button, and that RemoveButton also drops its click handler.
    ''' </summary>
    <Theory>
    <InlineData("US")>
    <InlineData("DE")>
    Public Sub ToolbarButtonIsAddedReplacedClickedAndRemoved(ByVal Language As String)
        Using H As New Host(Language)
            Dim AM As New ActManager(H.App)
            Dim ToolBar As String = AM(enumNames.CompanyDetailToolBar)
            Dim Bar As CommandBar = H.App.Explorer.CommandBarCollection(ToolBar)
            Dim Runs As New List(Of String)

            AM.AddButton(ToolBar, "FieldInfo", "Info", "Field info", AM.GetIconFromRessource("Tip.ico"), Sub(s, e) Runs.Add("first"))
            ' The second add passes an image rather than an icon. It still ends with one item on
            ' the bar, and only the newer handler runs.
            AM.AddButton(ToolBar, "FieldInfo", "Info", "Field info", AM.GetImageFromRessource("Tip.ico"), Sub(s, e) Runs.Add("second"))
            Assert.Equal(1, Bar.Items.Count)
            Bar.ControlCollection.Item("FieldInfo").PerformClick()
            Assert.Equal({"second"}, Runs)

            AM.RemoveButton(ToolBar, "FieldInfo")
            Assert.Null(Bar.ControlCollection.Item("FieldInfo"))
            ' After removal, a new button is put on the bar directly under the old key. Clicking
            ' it must not reach the removed handler, so Runs stays at one entry.
            Dim Stray As New CommandBarButton("Info", "", Nothing, "FieldInfo", AM.GetIconFromRessource("Tip.ico"))
            Bar.ControlCollection.Add(Stray)
            Stray.PerformClick()
            Assert.Equal({"second"}, Runs)
        End Using
    End Sub

    ''' <summary>
    ''' The host's contact view starts with the tabs Notes and User Fields.
    ''' </summary>
    <Fact>
    Public Sub TabsAreFoundByCaptionOrTagAndANewTabIsPutFirst()
        Using H As New Host
            Dim AM As New ActManager(H.App)
            Assert.Equal("User Fields", AM.GetTab("User Fields").Text)
            Assert.Null(AM.GetTab("Missing"))

            ' AddUITab inserts at index 0, so the new tab comes before both existing tabs.
            ' GetTabWithTag then matches on Tag, and an unknown tag gives Nothing.
            Dim Added As TabPage = AM.AddUITab("Plug-in")
            Added.Tag = "mine"
            ' This query is lazy and is read only when the assertion runs, after the tag is set.
            Dim Pages = CType(Added.Parent, TabControl).TabPages.Cast(Of TabPage).Select(Function(Page) Page.Text)
            Assert.Equal({"Plug-in", "Notes", "User Fields"}, Pages)
            Assert.Same(Added, AM.GetTabWithTag("mine"))
            Assert.Null(AM.GetTabWithTag("other"))
        End Using
    End Sub

    <Fact>
    Public Sub ContactValueIsReadThroughItsFieldAndAnUnknownFieldGivesEmpty()
        Using H As New Host
            Dim AM As New ActManager(H.App)
            Dim Contact As New Contact
            ' The value is stored through the framework's field descriptor for City.
            ' GetContactValue therefore has to read it back through that descriptor.
            H.App.ActFramework.Contacts.GetContactFieldDescriptor("City", True).SetValue(Contact, "Berlin")
            Assert.Equal("Berlin", AM.GetContactValue(Contact, "City"))
            ' A field name the framework does not know gives an empty string, not Nothing and not
            ' an exception.
            Assert.Equal("", AM.GetContactValue(Contact, "Shoe Size"))

            ' nz swaps the fallback in for an unset known field and for DBNull. It keeps 0, so
            ' zero is not treated as empty.
            Assert.Equal("-", AM.nz(AM.GetContactValue(Contact, "Region"), "-"))
            Assert.Equal("-", AM.nz(DBNull.Value, "-"))
            Assert.Equal(0, AM.nz(0, "-"))
        End Using
    End Sub

End Class
