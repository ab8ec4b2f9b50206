''' <summary>
''' Shows and edits a rich-text description for one field, stored in an XML file in the template
''' directory and keyed by the field's real name. The constructor stores the names and mode and then
''' calls LoadData. LoadData either reads the file into DS and remembers the matching row, or builds
''' an empty table. The Load handler applies that row's size and RTF, lays out the controls, fills
''' the size combo and sets the texts, and ResizeAll runs again on every resize. Toolbar handlers
''' change the editor's selection, and cmdSave writes the form size and RTF back into DS and
''' rewrites the whole file.
''' </summary>
Public Class formFieldInfo
    ''' <summary>
    ''' Chooses between the edit layout, with a visible toolbar, and the read-only layout, with only
    ''' the editor; Load, ResizeAll and SetLanguage all read it.
    ''' </summary>
    Dim IsEditMode As Boolean
    Dim DisplayName As String
    ''' <summary>
    ''' Key used to find and store the row in the FieldName column; DisplayName is only shown in the
    ''' header and title.
    ''' </summary>
    Dim RealName As String
    ''' <summary>
    ''' Holds the whole description table; LoadData fills it and cmdSave writes it back to FileName,
    ''' so rows for other fields are kept when saving.
    ''' </summary>
    Dim DS As DataSet
    Dim FileName As String
    Dim AM As ActManager
    ''' <summary>
    ''' Row found for RealName, or Nothing when the file is missing or has no such row; in that case
    ''' Load keeps the designer size and an empty editor.
    ''' </summary>
    Dim StoredRow As DataRow

    ''' <summary>
    ''' Designer constructor: it sets no ActManager, names or file, and does not call LoadData.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        ' The runtime key is assigned before InitializeComponent, so it is already set when the
        ' designer creates the controls.
        PureComponents.EntrySet.Extenders.Licensing.RunTimeLicenseKey = "YOUR-RUNTIME-LICENSE-KEY"
        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Order matters here: FileName needs AM, and LoadData needs FileName and RealName, so LoadData
    ''' runs last.
    ''' </summary>
    Public Sub New(ByVal ActManager As ActManager, ByVal DisplayName As String, ByVal RealName As String, ByVal IsEditMode As Boolean)
        MyBase.New()

        PureComponents.EntrySet.Extenders.Licensing.RunTimeLicenseKey = "YOUR-RUNTIME-LICENSE-KEY"
        'This call is required by the Windows Form Designer.
        InitializeComponent()

        AM = ActManager
        FileName = AM.GetTemplateDirectory & "\FieldInfoDescriptions.xml"

        'Add any initialization after the InitializeComponent() call
        Me.DisplayName = DisplayName
        Me.RealName = RealName
        Me.IsEditMode = IsEditMode

        'load data
        LoadData()

    End Sub

    ''' <summary>
    ''' Sets toolbar tooltips, colour picker captions and footer text in German when AM reports
    ''' German, otherwise in English; the footer also shows the mode. Load calls this last, after
    ''' the controls exist.
    ''' </summary>
    Private Sub SetLanguage()
        If AM.GetLanguage = enumActVersion.German Then
            cmdBold.ToolTipText = "Fett"
            cmdBullet.ToolTipText = "Aufzählung"
            cmdCenter.ToolTipText = "Zentriert"
            cmdCopy.ToolTipText = "Kopieren"
            cmdCut.ToolTipText = "Ausschneiden"
            cmdItalic.ToolTipText = "Kursiv"
            cmdLeftAlign.ToolTipText = "Links ausrichten"
            cmdOpen.ToolTipText = "Datei laden"
            cmdPaste.ToolTipText = "Einfügen"
            cmdRedo.ToolTipText = "Wiederherstellen"
            cmdRightAlign.ToolTipText = "Rechts ausrichten"
            cmdSave.ToolTipText = "Speichern"
            cmdStrikeout.ToolTipText = "Durchgestrichen"
            cmdUnderline.ToolTipText = "Unterstrichen"
            cmdUndo.ToolTipText = "Rückgängig"
            cpColor.Text = "Text"
            cpColor.ToolTipText = "Textfarbe"
            cpBackColor.Text = "Hintergrund"
            cpBackColor.ToolTipText = "Hintergrundfarbe"
            cpColor.ColorPicker.MoreColorsButtonText = "Mehr Farben..."
            cpBackColor.ColorPicker.MoreColorsButtonText = "Mehr Farben..."

            If IsEditMode = True Then
                Me.NicePanel.FooterText = "- Bearbeitungsmodus -"
            Else
                Me.NicePanel.FooterText = "- Nur Lesen Modus -"
            End If

        Else
            cmdBold.ToolTipText = "Bold"
            cmdBullet.ToolTipText = "Bullet"
            cmdCenter.ToolTipText = "Center"
            cmdCopy.ToolTipText = "Copy"
            cmdCut.ToolTipText = "Cut"
            cmdItalic.ToolTipText = "Italic"
            cmdLeftAlign.ToolTipText = "Left align"
            cmdOpen.ToolTipText = "Open file"
            cmdPaste.ToolTipText = "Insert"
            cmdRedo.ToolTipText = "Redo"
            cmdRightAlign.ToolTipText = "Right align"
            cmdSave.ToolTipText = "Save"
            cmdStrikeout.ToolTipText = "Strikeout"
            cmdUnderline.ToolTipText = "Underline"
            cmdUndo.ToolTipText = "Undo"
            cpColor.Text = "Text"
            cpColor.ToolTipText = "Textforecolor"
            cpBackColor.Text = "Backcolor"
            cpBackColor.ToolTipText = "Backgroundcolor"
            cpColor.ColorPicker.MoreColorsButtonText = "More colors..."
            cpBackColor.ColorPicker.MoreColorsButtonText = "More colors..."

            If IsEditMode = True Then
                Me.NicePanel.FooterText = "- Editmode -"
            Else
                Me.NicePanel.FooterText = "- Readonly Mode -"
            End If

        End If


    End Sub

    Private Sub LoadData()
        If IO.File.Exists(FileName) = True Then
            DS = New DataSet
            ' DTD processing is prohibited and no resolver is set, so the reader loads nothing
            ' from outside the file itself.
            Using XR As System.Xml.XmlReader = System.Xml.XmlReader.Create(FileName, New System.Xml.XmlReaderSettings With {.DtdProcessing = System.Xml.DtdProcessing.Prohibit, .XmlResolver = Nothing})
                DS.ReadXml(XR)
            End Using
            ' Quotes in RealName are doubled so the name stays one string literal in the Select
            ' filter; for example a'b becomes 'a''b'. Only the first matching row is used.
            Dim DR() As DataRow = DS.Tables(0).Select("FieldName='" & Replace(RealName, "'", "''") & "'")
            If DR.GetLength(0) > 0 Then
                ' Load applies the row once the form has scaled itself and the editor has its
                ' handle, so the size is not scaled twice and the formatting is kept.
                StoredRow = DR(0)
            End If
        Else
            ' Without a file, an empty table with four string columns is built so cmdSave can add
            ' the first row; the dataset and table names become the element names when it is
            ' written.
            DS = New DataSet("FieldInfoDescriptions")
            DS.Tables.Add(New DataTable("FieldInfoDescriptions"))
            DS.Tables(0).Columns.Add("FieldName", GetType(String))
            DS.Tables(0).Columns.Add("Width", GetType(String))
            DS.Tables(0).Columns.Add("Height", GetType(String))
            DS.Tables(0).Columns.Add("Description", GetType(String))
        End If
    End Sub

    Private Sub formFieldInfo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.NicePanel.HeaderImage.Image = AM.GetIconFromRessource("Tip.ico").ToBitmap

        Me.NicePanel.HeaderText = "Info '" & DisplayName & "'"
        Me.Text = Me.NicePanel.HeaderText

        'set to editmode
        Me.NicePanel.Resizable = IsEditMode
        ' In read-only mode the panel cannot be resized and the text cannot be changed.
        Me.RTF.ReadOnly = Not IsEditMode

        If Not StoredRow Is Nothing Then
            ' Width and Height are stored as strings and converted implicitly to Integer; each
            ' assignment raises Resize, which runs ResizeAll.
            Me.Width = StoredRow("Width")
            Me.Height = StoredRow("Height")
            Me.RTF.Rtf = StoredRow("Description")
        End If
        ' Runs once more so the layout fits even when no stored row changed the size.
        ResizeAll()

        'create combo
        comboSize.Items.Add("8", 8)
        comboSize.Items.Add("9", 9)
        comboSize.Items.Add("10", 10)
        comboSize.Items.Add("11", 11)
        comboSize.Items.Add("12", 12)
        comboSize.Items.Add("14", 14)
        comboSize.Items.Add("16", 16)
        comboSize.Items.Add("18", 18)
        comboSize.Items.Add("20", 20)
        comboSize.Items.Add("22", 22)
        comboSize.Items.Add("24", 24)
        comboSize.Items.Add("26", 26)
        comboSize.Items.Add("28", 28)
        comboSize.Items.Add("36", 36)
        comboSize.Items.Add("48", 48)
        comboSize.Items.Add("72", 72)

        SetLanguage()
    End Sub

    Private Sub formFieldInfo_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ResizeAll()
    End Sub

    ''' <summary>
    ''' Enforces a minimum form size of 396 by 150, then fits the editor to the panel with 12-pixel
    ''' side margins and places the other panel controls below it.
    ''' </summary>
    Private Sub ResizeAll()
        If Me.Width < 396 Then Me.Width = 396
        If Me.Height < 150 Then Me.Height = 150

        ' Edit mode leaves 108 pixels of panel height for the header and toolbar, read-only mode
        ' 64; for example a 500-high panel gives an editor 392 or 436 high.
        If IsEditMode Then
            'set postion and size of RTF control
            Me.RTF.Left = 12
            Me.RTF.Top = 36
            Me.RTF.Width = Me.NicePanel.Width - 24
            Me.RTF.Height = Me.NicePanel.Height - 108
        Else
            Me.RTF.Left = 12
            Me.RTF.Top = 36
            Me.RTF.Width = Me.NicePanel.Width - 24
            Me.RTF.Height = Me.NicePanel.Height - 64
        End If

        ' Every panel control other than RTF is treated as toolbar. Controls named cmd go on a row
        ' 5 pixels under the editor and the rest on a row 30 pixels under it; for example top 36
        ' and height 392 give 433 and 458. In read-only mode they are all hidden.
        For Each objCTL As Control In Me.NicePanel.Controls
            If Me.RTF Is objCTL Then
            Else
                If IsEditMode Then
                    objCTL.Visible = True
                    If objCTL.Name.StartsWith("cmd") = True Then
                        objCTL.Top = Me.RTF.Top + Me.RTF.Height + 5
                    Else
                        objCTL.Top = Me.RTF.Top + Me.RTF.Height + 30
                    End If
                Else
                    objCTL.Visible = False
                End If
            End If
        Next
    End Sub

    Private Sub cmdBold_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBold.Click
        ModifyFont(FontStyle.Bold)
    End Sub

    ''' <summary>
    ''' Xor flips only the given style bit, so Bold on bold text removes bold and leaves other
    ''' styles. SelectionFont is Nothing when the selection mixes fonts, and then nothing changes.
    ''' </summary>
    Private Sub ModifyFont(ByVal FontStyle As FontStyle)
        If RTF.SelectionFont Is Nothing Then Exit Sub
        RTF.SelectionFont = New System.Drawing.Font(Me.RTF.SelectionFont.Name, Me.RTF.SelectionFont.Size, Me.RTF.SelectionFont.Style Xor FontStyle)
    End Sub

    Private Sub cmdUnderline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUnderline.Click
        ModifyFont(FontStyle.Underline)
    End Sub

    Private Sub cmdItalic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdItalic.Click
        ModifyFont(FontStyle.Italic)
    End Sub

    Private Sub cmdStrikeout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStrikeout.Click
        ModifyFont(FontStyle.Strikeout)
    End Sub

    Private Sub cmdBullet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBullet.Click
        ' Toggles bullets for the selected paragraphs.
        RTF.SelectionBullet = Not RTF.SelectionBullet
    End Sub

    Private Sub cpColor_SelectedColorChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpColor.SelectedColorChanged
        ' Applies the picked colour to the selected text's foreground.
        RTF.SelectionColor = cpColor.SelectedColor
    End Sub

    Private Sub cmdLeftAlign_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLeftAlign.Click
        RTF.SelectionAlignment = HorizontalAlignment.Left
    End Sub

    Private Sub cmdCenter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCenter.Click
        RTF.SelectionAlignment = HorizontalAlignment.Center
    End Sub

    Private Sub cmdRightAlign_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRightAlign.Click
        RTF.SelectionAlignment = HorizontalAlignment.Right
    End Sub

    Private Sub cmdCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCut.Click
        Me.RTF.Cut()
    End Sub

    Private Sub fpFont_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fpFont.SelectedValueChanged
        ' Skips when no font is chosen. Any error while building the font, such as a Nothing
        ' SelectionFont on a mixed selection, is swallowed, and focus returns to the editor either
        ' way.
        If fpFont.SelectedIndex = -1 Then Exit Sub
        If fpFont.SelectedValue Is Nothing Then Exit Sub

        Try
            RTF.SelectionFont = New Font(CType(fpFont.SelectedValue, System.Drawing.FontFamily), Me.RTF.SelectionFont.Size, Me.RTF.SelectionFont.Style)
        Catch ex As Exception

        Finally
            RTF.Focus()
        End Try
    End Sub

    Private Sub comboSize_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboSize.SelectedValueChanged
        If comboSize.SelectedValue Is Nothing Then Exit Sub

        Try
            ' SelectedValue is an Object and is converted to Single implicitly. Only the size
            ' changes; the selection keeps its font family and style.
            Dim FontSize As Single = comboSize.SelectedValue
            RTF.SelectionFont = New Font(Me.RTF.SelectionFont.FontFamily, FontSize, Me.RTF.SelectionFont.Style)
        Catch ex As Exception

        Finally
            RTF.Focus()
        End Try
    End Sub

    Private Sub cmdCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCopy.Click
        Me.RTF.Copy()
    End Sub

    Private Sub cmdUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUndo.Click
        Me.RTF.Undo()
    End Sub

    Private Sub cmdPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPaste.Click
        Me.RTF.Paste()
    End Sub

    Private Sub cmdRedo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRedo.Click
        Me.RTF.Redo()
    End Sub

    ''' <summary>
    ''' Highlights the selection by editing its RTF. It builds a colour table that ends with the new
    ''' colour, inserts \highlight with that colour's index, and removes any earlier \highlight
    ''' codes from the selected text.
    ''' </summary>
    Public Sub SelectionBackColor(ByVal Value As System.Drawing.Color)
        If RTF.SelectedText Is Nothing Then Exit Sub

        Dim szRich As New System.Text.StringBuilder
        Dim nColorend, nColorStart, nFoundStart, nFoundEnd, I, i1 As Integer
        Dim s As String = Me.RTF.SelectedRtf
        Dim sFont As String
        Dim nColorId As Integer
        nColorId = 0

        Try
            'get colortable
            nFoundStart = InStr(1, s, "}}")
            szRich.Append(Mid(s, 1, nFoundStart + 1))

            'search for first position where {\colortbl appears
            nColorStart = InStr(nFoundStart, s, "{\colortbl")
            ' Without a colour table, one is opened with an empty first entry, so the new colour
            ' gets index 1.
            If nColorStart = 0 Then
                szRich.Append("{\colortbl ;")
                nColorend = nFoundStart
                nColorId = 1
            Else
                ' With an existing table, the text up to its closing brace is copied. The
                ' semicolons in that text are counted to give the index the appended colour will
                ' get; for example ';\red255\green0\blue0;' has 2, so the new colour is index 2.
                nColorend = InStr(nColorStart, s, "}")
                nColorend = nColorend - 1
                sFont = Mid(s, nFoundStart + 2, nColorend - nFoundStart - 1)
                '******************************************************************
                'ermitteln der farbe ANZAHL semikolon im string anzahl = farbe im set
                '****************************************************************
                For I = 1 To sFont.Length
                    If (Mid(sFont, I, 1) = ";") Then
                        nColorId = nColorId + 1
                    End If
                Next
                szRich.Append(sFont)
            End If
            '*****************************************************************
            'füge neue Farbe zum Colortbl dazu
            '****************************************************************
            szRich.Append("\red" & Trim(Value.R.ToString))
            szRich.Append("\green" & Trim(Value.G.ToString))
            szRich.Append("\blue" & Trim(Value.B.ToString))

            szRich.Append(";")
            szRich.Append("}")
            szRich.Append("\highlight" & Trim(nColorId.ToString))

            ' The rest of the RTF after the table's brace is copied, except each \highlight
            ' keyword with its digits and one following space, so only the new highlight applies.
            sFont = Mid(s, nColorend + 2, s.Length - nColorend - 1)
            i1 = 1
            Do
                nFoundStart = InStr(i1, sFont, "\highlight")
                If nFoundStart = 0 Then
                    szRich.Append(Mid(sFont, i1, sFont.Length - i1 + 1))
                    Exit Do
                End If
                ' nFoundEnd starts on the last character of the 10-character \highlight keyword
                ' and then moves past each digit; a following space is skipped as well.
                nFoundEnd = nFoundStart + 9
                Do
                    nFoundEnd = nFoundEnd + 1
                    If Mid(sFont, nFoundEnd + 1, 1) = " " Then
                        nFoundEnd = nFoundEnd + 1
                        Exit Do
                    End If
                Loop While InStr(1, "0123456789", Mid(sFont, nFoundEnd + 1, 1)) <> 0

                szRich.Append(Mid(sFont, i1, nFoundStart - i1))

                i1 = nFoundEnd + 1
            Loop

            ' Replaces the selection with the rebuilt RTF; any parsing error leaves the text
            ' unchanged.
            RTF.SelectedRtf = szRich.ToString
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmdOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOpen.Click
        ' Loads the chosen file into the editor and replaces its content; a failure shows the
        ' message after a German error prefix.
        If Me.OpenFileDialog.ShowDialog = DialogResult.OK Then
            Try
                RTF.LoadFile(Me.OpenFileDialog.FileName)
            Catch ex As Exception
                MsgBox("Fehler: " & ex.Message)
            End Try
        End If
    End Sub

    Private Sub cpBackColor_SelectedColorChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpBackColor.SelectedColorChanged
        SelectionBackColor(cpBackColor.SelectedColor)
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        ' Same quoted lookup as LoadData. A matching row is updated, otherwise a new one is added,
        ' so saving twice updates the row instead of adding another.
        Dim DR() As DataRow = DS.Tables(0).Select("FieldName='" & Replace(RealName, "'", "''") & "'")
        Dim DRNew As DataRow
        If DR.GetLength(0) > 0 Then
            'update
            DRNew = DR(0)
            ' The saved size is the whole form, which formFieldInfo_Load applies again the next
            ' time it opens.
            DRNew("Width") = Me.Width
            DRNew("Height") = Me.Height
            DRNew("Description") = Me.RTF.Rtf
        Else
            'new Row
            DRNew = DS.Tables(0).NewRow
            DRNew("FieldName") = RealName
            DRNew("Width") = Me.Width
            DRNew("Height") = Me.Height
            DRNew("Description") = Me.RTF.Rtf
            DS.Tables(0).Rows.Add(DRNew)
        End If
        'save datamodel
        DS.WriteXml(FileName)
    End Sub
End Class
