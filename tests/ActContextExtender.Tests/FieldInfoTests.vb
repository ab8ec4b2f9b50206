''' <summary>
''' Checks the field note window that Host.OpenNote shows for a field name, in edit or read-only
''' mode. The tests cover saving and reopening a note, with its rich text and window size and one
''' XML row per field, and the layout and German texts of each mode. They also check that font,
''' size, style and background controls change only the selection, and that the window keeps a
''' minimum size. Each test has its own Host, so the notes file in the fresh workgroup starts empty.
''' </summary>
Public Class FieldInfoTests

    <Fact>
    Public Sub SavedNoteOpensAgainWithItsFormattedTextAndSizeInOneRowPerField()
        Using H As New Host
            Dim AM As New ActManager(H.App)
            ' A note is saved for another field first, so the file already has a row when O'Brien
            ' is saved.
            Dim Other As formFieldInfo = H.OpenNote(AM, "Notes", True)
            Other.cmdSave.PerformClick()
            Other.Close()

            ' The apostrophe in the field name must survive both the save and the later lookup by
            ' name.
            Dim Note As formFieldInfo = H.OpenNote(AM, "O'Brien", True)
            Note.RTF.Text = "first"
            Note.cmdSave.PerformClick()
            Note.RTF.Text = "second"
            Note.RTF.SelectAll()
            Note.cmdBold.PerformClick()
            Note.Size = New Size(500, 300)
            ' This second save for the same field must replace the first. The file keeps one
            ' O'Brien row, and it holds the bold text and the 500 by 300 size.
            Note.cmdSave.PerformClick()
            Note.Close()

            Dim Again As formFieldInfo = H.OpenNote(AM, "O'Brien", False)
            ' TrimEnd allows for trailing whitespace that the reloaded rich text may add.
            Assert.Equal("second", Again.RTF.Text.TrimEnd())
            Again.RTF.SelectAll()
            Assert.True(Again.RTF.SelectionFont.Bold)
            Assert.Equal(New Size(500, 300), Again.Size)
            Dim Saved As New DataSet
            Saved.ReadXml(H.NotesFile)
            ' Two rows are expected, in save order. This proves the repeated save added no
            ' duplicate.
            Assert.Equal({"Notes", "O'Brien"}, Saved.Tables(0).Rows.Cast(Of DataRow).Select(Function(Row) Row("FieldName")))
        End Using
    End Sub

    <Fact>
    Public Sub ReadOnlyHidesTheToolbarAndLocksTheTextWhileEditShowsBothRows()
        ' The DE host makes the footer and tooltip texts German.
        Using H As New Host("DE")
            Dim AM As New ActManager(H.App)
            Dim Reader As formFieldInfo = H.OpenNote(AM, "Notes", False)
            Assert.True(Reader.RTF.ReadOnly)
            ' Or means neither the bold button nor the font picker may be visible in read-only
            ' mode.
            Assert.False(Reader.cmdBold.Visible Or Reader.fpFont.Visible)
            Assert.Equal("- Nur Lesen Modus -", Reader.NicePanel.FooterText)
            Assert.Equal("Info 'Notes'", Reader.Text)

            Dim Editor As formFieldInfo = H.OpenNote(AM, "Notes", True)
            Assert.False(Editor.RTF.ReadOnly)
            Assert.True(Editor.cmdBold.Visible And Editor.fpFont.Visible)
            ' In edit mode, the text box sits above the bold button row, and the font picker row
            ' starts at or below the bottom of that row.
            Assert.True(Editor.RTF.Bottom < Editor.cmdBold.Top And Editor.cmdBold.Bottom <= Editor.fpFont.Top)
            Assert.Equal("Fett", Editor.cmdBold.ToolTipText)
        End Using
    End Sub

    <Fact>
    Public Sub FormattingChangesOnlyTheSelectionAndAStyleAppliedTwiceIsUndone()
        Using H As New Host
            Dim Note As formFieldInfo = H.OpenNote(New ActManager(H.App), "Notes", True)
            Note.RTF.Text = "hello world"
            Note.RTF.Select(0, 5)
            ' FindStringExact gives -1 when the font is missing, so this test needs DejaVu Serif
            ' installed.
            Note.fpFont.SelectedIndex = Note.fpFont.FindStringExact("DejaVu Serif")
            Dim Sizes As ComboBox = Note.comboSize
            Sizes.SelectedIndex = Sizes.FindStringExact("14")
            Note.cmdBold.PerformClick()
            Note.cmdItalic.PerformClick()
            ' Bold clicked twice toggles off while Italic stays on. The selection ends in the
            ' chosen family, at size 14, italic only.
            Note.cmdBold.PerformClick()
            Assert.Equal(New Font("DejaVu Serif", 14, FontStyle.Italic), Note.RTF.SelectionFont)

            ' The unselected word keeps regular style and is not at size 14, so the formatting
            ' touched only the selection.
            Note.RTF.Select(6, 5)
            Assert.Equal(FontStyle.Regular, Note.RTF.SelectionFont.Style)
            Assert.NotEqual(14, Note.RTF.SelectionFont.Size)
            Dim Family As String = Note.RTF.SelectionFont.Name
            ' Changing only the size keeps the selection's own family and regular style.
            Sizes.SelectedIndex = Sizes.FindStringExact("20")
            Assert.Equal(New Font(Family, 20), Note.RTF.SelectionFont)
        End Using
    End Sub

    <Fact>
    Public Sub BackgroundColourKeepsTheSelectedTextAndItsStyle()
        Using H As New Host
            Dim Note As formFieldInfo = H.OpenNote(New ActManager(H.App), "Notes", True)
            Note.RTF.Text = "hello world"
            Note.RTF.Select(0, 5)
            Note.cmdBold.PerformClick()
            ' Setting a back colour must not replace the selected text or drop the bold applied
            ' just before.
            Note.cpBackColor.SelectedColor = Color.Yellow
            Assert.Equal("hello world", Note.RTF.Text.TrimEnd())
            Note.RTF.Select(0, 5)
            Assert.True(Note.RTF.SelectionFont.Bold)
        End Using
    End Sub

    <Fact>
    Public Sub LayoutKeepsTheMinimumSize()
        Using H As New Host
            Dim Note As formFieldInfo = H.OpenNote(New ActManager(H.App), "Notes", True)
            ' Asking for 100 by 50 is clamped to 396 by 150.
            Note.Size = New Size(100, 50)
            Assert.Equal(New Size(396, 150), Note.Size)
            ' The text box tracks the panel's height less a fixed 108 pixels.
            Assert.Equal(Note.NicePanel.Height - 108, Note.RTF.Height)
        End Using
    End Sub

End Class
