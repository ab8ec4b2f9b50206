' Stand-in for the PureComponents NicePanel that formFieldInfo's designer uses, written from its
' calls: a panel that draws its header (image and text) and footer text in its style's colours,
' closes its form from the header's close button, lets the user drag the form by the header and,
' when Resizable, resize it from the lower right corner.
Imports System.Drawing.Drawing2D

Namespace NicePanel

    Public Class NicePanel
        Inherits Panel

        Private Const GripSize As Integer = 14
        Private Enum Drag
            None
            Move
            Resize
            Close
        End Enum

        Private _HeaderText As String = ""
        Private _FooterText As String = ""
        Private _Style As New PanelStyle
        Private Dragging As Drag = Drag.None
        Private DragStart As Point
        Private FormStart As Rectangle

        Public Property CloseButton() As Boolean
        Public Property CollapseButton() As Boolean
        Public Property ContextMenuButton() As Boolean
        Public Property ContainerImage() As New ContainerImage
        Public Property HeaderImage() As New HeaderImage
        Public Property FooterImage() As New HeaderImage
        Public Property IsExpanded() As Boolean = True
        Public Property MouseMoveTarget() As MouseMoveTarget
        Public Property OriginalFooterVisible() As Boolean
        Public Property OriginalHeight() As Integer
        Public Property Resizable() As Boolean

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint, True)
        End Sub

        Public Property HeaderText() As String
            Get
                Return _HeaderText
            End Get
            Set(ByVal Value As String)
                _HeaderText = Value
                Invalidate()
            End Set
        End Property

        Public Property FooterText() As String
            Get
                Return _FooterText
            End Get
            Set(ByVal Value As String)
                _FooterText = Value
                Invalidate()
            End Set
        End Property

        Public Property Style() As PanelStyle
            Get
                Return _Style
            End Get
            Set(ByVal Value As PanelStyle)
                _Style = Value
                Invalidate()
            End Set
        End Property

        Private ReadOnly Property HeaderBounds() As Rectangle
            Get
                Return New Rectangle(0, 0, Width, _Style.HeaderStyle.Size)
            End Get
        End Property

        Private ReadOnly Property FooterBounds() As Rectangle
            Get
                Return New Rectangle(0, Height - _Style.FooterStyle.Size, Width, _Style.FooterStyle.Size)
            End Get
        End Property

        Private ReadOnly Property CloseBounds() As Rectangle
            Get
                Dim Side As Integer = _Style.HeaderStyle.Size - 6
                Return New Rectangle(Width - Side - 4, 3, Side, Side)
            End Get
        End Property

        Private ReadOnly Property GripBounds() As Rectangle
            Get
                Return New Rectangle(Width - GripSize, Height - GripSize, GripSize, GripSize)
            End Get
        End Property

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim Container As ContainerStyle = _Style.ContainerStyle
            Fill(e.Graphics, ClientRectangle, Container.BackColor, Container.FadeColor)
            DrawBar(e.Graphics, HeaderBounds, _Style.HeaderStyle, HeaderImage.Image, _HeaderText)
            DrawBar(e.Graphics, FooterBounds, _Style.FooterStyle, FooterImage.Image, _FooterText)
            If CloseButton Then
                Dim Box As Rectangle = CloseBounds
                Using Cross As New Pen(_Style.HeaderStyle.ButtonColor, 2)
                    e.Graphics.DrawLine(Cross, Box.Left + 3, Box.Top + 3, Box.Right - 3, Box.Bottom - 3)
                    e.Graphics.DrawLine(Cross, Box.Left + 3, Box.Bottom - 3, Box.Right - 3, Box.Top + 3)
                End Using
            End If
            If Resizable Then ControlPaint.DrawSizeGrip(e.Graphics, _Style.FooterStyle.BackColor, GripBounds)
            Using Border As New Pen(Container.BorderColor)
                e.Graphics.DrawRectangle(Border, 0, 0, Width - 1, Height - 1)
            End Using
            MyBase.OnPaint(e)
        End Sub

        Private Shared Sub Fill(ByVal g As Graphics, ByVal Bounds As Rectangle, ByVal BackColor As Color, ByVal FadeColor As Color)
            If Bounds.Width <= 0 OrElse Bounds.Height <= 0 Then Return
            Using Brush As New LinearGradientBrush(Bounds, BackColor, FadeColor, LinearGradientMode.BackwardDiagonal)
                g.FillRectangle(Brush, Bounds)
            End Using
        End Sub

        Private Shared Sub DrawBar(ByVal g As Graphics, ByVal Bounds As Rectangle, ByVal Style As PanelHeaderStyle, ByVal Image As Image, ByVal Text As String)
            Fill(g, Bounds, Style.BackColor, Style.FadeColor)
            Dim TextBounds As Rectangle = Rectangle.Inflate(Bounds, -4, 0)
            If Image IsNot Nothing Then
                g.DrawImage(Image, TextBounds.Left, Bounds.Top + (Bounds.Height - 16) \ 2, 16, 16)
                TextBounds = New Rectangle(TextBounds.Left + 20, Bounds.Top, TextBounds.Width - 20, Bounds.Height)
            End If
            Using Format As New StringFormat With {.LineAlignment = StringAlignment.Center, .Trimming = StringTrimming.EllipsisCharacter, .FormatFlags = StringFormatFlags.NoWrap}, Brush As New SolidBrush(Style.ForeColor)
                Select Case Style.TextAlign
                    Case ContentAlignment.TopCenter, ContentAlignment.MiddleCenter, ContentAlignment.BottomCenter
                        Format.Alignment = StringAlignment.Center
                    Case ContentAlignment.TopRight, ContentAlignment.MiddleRight, ContentAlignment.BottomRight
                        Format.Alignment = StringAlignment.Far
                End Select
                g.DrawString(Text, Style.Font, Brush, TextBounds, Format)
            End Using
        End Sub

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            If e.Button <> MouseButtons.Left Then Return
            Dim Form As Form = FindForm()
            If Form Is Nothing Then Return
            DragStart = MousePosition
            FormStart = Form.Bounds
            If CloseButton AndAlso CloseBounds.Contains(e.Location) Then
                Dragging = Drag.Close
            ElseIf Resizable AndAlso GripBounds.Contains(e.Location) Then
                Dragging = Drag.Resize
            ElseIf MouseMoveTarget = MouseMoveTarget.TargetAsParent AndAlso HeaderBounds.Contains(e.Location) Then
                Dragging = Drag.Move
            End If
        End Sub

        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            Cursor = If(Resizable AndAlso (Dragging = Drag.Resize OrElse GripBounds.Contains(e.Location)), Cursors.SizeNWSE, Cursors.Default)
            Dim Offset As Size = MousePosition - DragStart
            If Dragging = Drag.Move Then FindForm().Location = FormStart.Location + Offset
            If Dragging = Drag.Resize Then FindForm().Size = FormStart.Size + Offset
        End Sub

        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            Dim Released As Drag = Dragging
            Dragging = Drag.None
            If Released = Drag.Close AndAlso CloseBounds.Contains(e.Location) Then FindForm().Close()
        End Sub
    End Class

    Public Enum MouseMoveTarget
        TargetAsParent
    End Enum

    Public Enum ImageClipArt
        None
        Column31
    End Enum

    Public Enum ContainerImageSize
        Normal
    End Enum

    Public Enum BorderStyle
        Solid
    End Enum

    Public Enum CaptionAlign
        None
    End Enum

    Public Enum FillStyle
        Backward_Diagonal
    End Enum

    Public Enum Shape
        Rectangle
    End Enum

    ''' <summary>The height in pixels of a header or footer.</summary>
    Public Enum PanelHeaderSize
        Tiny = 16
        Small = 24
    End Enum

    Public Class ContainerImage
        Public Alignment As ContentAlignment
        Public ClipArt As ImageClipArt
        Public Image As Image
        Public Size As ContainerImageSize
        Public Transparency As Integer
    End Class

    Public Class HeaderImage
        Public ClipArt As ImageClipArt
        Public Image As Image
    End Class

    Public Class PanelStyle
        Public ContainerStyle As New ContainerStyle
        Public HeaderStyle As New PanelHeaderStyle
        Public FooterStyle As New PanelHeaderStyle
    End Class

    Public Class ContainerStyle
        Public BackColor, BaseColor, BorderColor, FadeColor, FlashItemBackColor, FocusItemBackColor, ForeColor As Color
        Public BorderStyle As BorderStyle
        Public CaptionAlign As CaptionAlign
        Public FillStyle As FillStyle
        Public Font As Font
        Public Shape As Shape
    End Class

    Public Class PanelHeaderStyle
        Public BackColor, ButtonColor, FadeColor, FlashBackColor, FlashFadeColor, FlashForeColor, ForeColor As Color
        Public FillStyle As FillStyle
        Public Font As Font = Control.DefaultFont
        Public Size As PanelHeaderSize = PanelHeaderSize.Small
        Public TextAlign As ContentAlignment = ContentAlignment.MiddleLeft
    End Class

End Namespace
