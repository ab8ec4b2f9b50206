' Stand-in for the Janus edit controls that formFieldInfo's designer uses, written from its
' calls: buttons that show an icon and a tooltip, a font picker, a combo box of text and value
' items, and a colour button with a drop-down colour picker.
Namespace Windows.EditControls

    Public Class UIButton
        Inherits Button

        Private Shared ReadOnly Tips As New ToolTip
        Private _Icon As Icon

        ''' <summary>
        ''' VisualStyle is only stored and never read, so the button keeps the plain Windows look,
        ''' whereas the library's buttons paint themselves in the chosen visual style.
        ''' </summary>
        Public Property VisualStyle() As Global.Janus.Windows.UI.VisualStyle

        Public Property Icon() As Icon
            Get
                Return _Icon
            End Get
            Set(ByVal Value As Icon)
                _Icon = Value
                Image = If(Value Is Nothing, Nothing, Value.ToBitmap())
            End Set
        End Property

        Public Property ToolTipText() As String
            Get
                Return Tips.GetToolTip(Me)
            End Get
            Set(ByVal Value As String)
                Tips.SetToolTip(Me, Value)
            End Set
        End Property
    End Class

    ''' <summary>A button that opens its colour picker and shows the chosen colour under its text.</summary>
    Public Class UIColorButton
        Inherits UIButton

        Public Event SelectedColorChanged As EventHandler
        Private _SelectedColor As Color = Color.Black

        Public ReadOnly Property ColorPicker() As New UIColorPicker
        ''' <summary>
        ''' ImageReplaceableColor is only stored here and the image is never recoloured, unlike the
        ''' library's colour button, which replaces that colour in its image with the selected
        ''' colour.
        ''' </summary>
        Public Property ImageReplaceableColor() As Color
        Public Property UseColorName() As Boolean

        Public Sub New()
            AddHandler ColorPicker.ColorPicked, Sub(Picked As Color) SelectedColor = Picked
        End Sub

        Public Property SelectedColor() As Color
            Get
                Return _SelectedColor
            End Get
            Set(ByVal Value As Color)
                _SelectedColor = Value
                Invalidate()
                RaiseEvent SelectedColorChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            MyBase.OnClick(e)
            ColorPicker.Show(Me, New Point(0, Height))
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Using Bar As New SolidBrush(_SelectedColor)
                e.Graphics.FillRectangle(Bar, 4, Height - 6, Width - 8, 3)
            End Using
        End Sub
    End Class

    ''' <summary>A drop-down of colour swatches, and one choice that opens the full colour dialog.</summary>
    Public Class UIColorPicker
        Inherits ContextMenuStrip

        Friend Event ColorPicked(ByVal Picked As Color)
        Private ReadOnly MoreColors As ToolStripItem

        ''' <summary>
        ''' ShowAutomaticButton is only stored; the menu gets no Automatic entry whatever its value,
        ''' unlike the library's picker, which adds one when it is True.
        ''' </summary>
        Public Property ShowAutomaticButton() As Boolean

        Public Sub New()
            For Each Swatch As Color In {Color.Black, Color.White, Color.Red, Color.Yellow, Color.Lime, Color.Cyan, Color.Blue, Color.Magenta, Color.Gray}
                Dim Sample As New Bitmap(16, 16)
                Using g As Graphics = Graphics.FromImage(Sample)
                    g.Clear(Swatch)
                End Using
                Items.Add(Swatch.Name, Sample, Sub() RaiseEvent ColorPicked(Swatch))
            Next
            Items.Add(New ToolStripSeparator)
            MoreColors = Items.Add("More colors...", Nothing, AddressOf PickMoreColors)
        End Sub

        Public Property MoreColorsButtonText() As String
            Get
                Return MoreColors.Text
            End Get
            Set(ByVal Value As String)
                MoreColors.Text = Value
            End Set
        End Property

        Private Sub PickMoreColors(ByVal sender As Object, ByVal e As EventArgs)
            Using Dialog As New ColorDialog
                If Dialog.ShowDialog() = DialogResult.OK Then RaiseEvent ColorPicked(Dialog.Color)
            End Using
        End Sub
    End Class

    ''' <summary>Lists the installed font families; SelectedValue is the chosen FontFamily.</summary>
    Public Class UIFontPicker
        Inherits ComboBox

        Public Property VisualStyle() As Global.Janus.Windows.UI.VisualStyle

        Public Sub New()
            DropDownStyle = ComboBoxStyle.DropDownList
            DisplayMember = "Name"
            Items.AddRange(FontFamily.Families)
        End Sub

        Public Shadows ReadOnly Property SelectedValue() As Object
            Get
                Return SelectedItem
            End Get
        End Property
    End Class

    ''' <summary>A list of items that show a text and carry a value; SelectedValue is that value.</summary>
    Public Class UIComboBox
        Inherits ComboBox

        Public Property VisualStyle() As Global.Janus.Windows.UI.VisualStyle
        Public Shadows ReadOnly Property Items() As UIComboBoxItemCollection

        Public Sub New()
            DropDownStyle = ComboBoxStyle.DropDownList
            Items = New UIComboBoxItemCollection(MyBase.Items)
        End Sub

        Public Shadows ReadOnly Property SelectedValue() As Object
            Get
                Dim Item As UIComboBoxItem = SelectedItem
                Return If(Item Is Nothing, Nothing, Item.Value)
            End Get
        End Property
    End Class

    Public Class UIComboBoxItemCollection
        Private ReadOnly List As ComboBox.ObjectCollection

        Friend Sub New(ByVal List As ComboBox.ObjectCollection)
            Me.List = List
        End Sub

        Public Sub Add(ByVal Text As String, ByVal Value As Object)
            List.Add(New UIComboBoxItem With {.Text = Text, .Value = Value})
        End Sub

        Public Sub AddRange(ByVal Items() As UIComboBoxItem)
            List.AddRange(Items)
        End Sub
    End Class

    Public Class UIComboBoxItem
        Public Text As String
        Public Value As Object
        ''' <summary>
        ''' FormatStyle is never read, so each item is drawn only as the text from ToString, whereas
        ''' the library applies an item's format style when drawing it.
        ''' </summary>
        Public ReadOnly FormatStyle As New Global.Janus.Windows.UI.FormatStyle

        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class

End Namespace

Namespace Windows.UI

    Public Enum VisualStyle
        Office2003
    End Enum

    Public Class FormatStyle
        Public Alpha As Integer
    End Class

End Namespace
