' Stand-in for the PureComponents EntrySet VisualExtender that formFieldInfo's designer uses,
' written from its calls. Licensing keeps the run-time key as given; no key is valid for this
' stand-in, so the extender runs unlicensed: it records what the designer sets on each control
' and draws none of its decorations.
Imports System.ComponentModel

Namespace EntrySet

    Public Enum FillStyle
        Solid
        Backward_Diagonal
    End Enum

    Public Enum Shape
        Rectangle
    End Enum

End Namespace

Namespace EntrySet.Extenders

    Public NotInheritable Class Licensing
        Public Shared Property RunTimeLicenseKey() As String
    End Class

End Namespace

Namespace EntrySet.Extenders.VisualExtender

    Public Class VisualExtender
        Inherits Component
        Implements ISupportInitialize

        ''' <summary>What was set for each control, one value of each type.</summary>
        Private ReadOnly Settings As New Dictionary(Of Tuple(Of Control, Type), Object)

        Public Property Backgrounds() As Backgrounds
        Public Property Captions() As Captions
        Public Property HostingForm() As Form
        Public Property Hyperlinks() As Hyperlinks
        Public Property RequiredSigns() As RequiredSigns
        Public Property [Shadows]() As Shadow
        Public Property Theme() As Theme
        Public Property Titles() As Titles

        Public Sub New(ByVal Container As IContainer)
            Container.Add(Me)
        End Sub

        Private Sub Record(ByVal Control As Control, ByVal Value As Object)
            Settings(Tuple.Create(Control, Value.GetType())) = Value
        End Sub

        Public Sub SetBackground(ByVal Control As Control, ByVal Value As Background)
            Record(Control, Value)
        End Sub

        Public Sub SetCaption(ByVal Control As Control, ByVal Value As Caption)
            Record(Control, Value)
        End Sub

        Public Sub SetFlag(ByVal Control As Control, ByVal Value As Flag)
            Record(Control, Value)
        End Sub

        Public Sub SetHyperlink(ByVal Control As Control, ByVal Value As Hyperlink)
            Record(Control, Value)
        End Sub

        Public Sub SetRequiredSign(ByVal Control As Control, ByVal Value As RequiredSign)
            Record(Control, Value)
        End Sub

        Public Sub SetShadow(ByVal Control As Control, ByVal Value As Shadow)
            Record(Control, Value)
        End Sub

        Public Sub SetStyleSource(ByVal Control As Control, ByVal Value As StyleSource)
            Record(Control, Value)
        End Sub

        Public Sub SetTitle(ByVal Control As Control, ByVal Value As Title)
            Record(Control, Value)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Enum BorderStyle
        Solid
    End Enum

    Public Enum HyperlinkBehavior
        HoverUnderline
    End Enum

    Public Enum RequiredSignShape
        Circle
    End Enum

    Public Enum StyleSource
        Permanent
        Temporary
    End Enum

    Public Enum TitleStripAlignment
        Maximized
    End Enum

    Public Class Background
        Public Visible As Boolean
    End Class

    Public Class Backgrounds
        Public Style As BackgroundStyle
        Public Visible As Boolean
    End Class

    Public Class BackgroundStyle
        Public BackColor, BorderColor, FadeColor As Color
        Public ImageStyle As ImageStyle
        Public WatermarkStyle As WatermarkStyle
    End Class

    Public Class ImageStyle
    End Class

    Public Class WatermarkStyle
        Public Font As Font
    End Class

    Public Class Caption
        Public Alignment As ContentAlignment
        Public AutoSize, Underline, UseStateStyles, VisibleCaption, VisibleShape As Boolean
        Public Description, Text As String
        Public Style As CaptionStyle
    End Class

    Public Class Captions
        Public Style As CaptionStyle
        Public VisibleCaption, VisibleShape As Boolean
    End Class

    Public Class CaptionStyle
        Public DefaultStyle, DisabledStyle, FocusStyle, HoverStyle As CaptionControlStyle
    End Class

    Public Class CaptionControlStyle
        Public BackColor As Color
        Public BorderStyle As BorderStyle
        Public FillStyle As EntrySet.FillStyle
        Public Shape As EntrySet.Shape
    End Class

    Public Class Flag
        Public Visible As Boolean
    End Class

    Public Class Hyperlink
        Public Style As HyperlinkStyle
        Public Visible As Boolean
    End Class

    Public Class Hyperlinks
        Public Style As HyperlinkStyle
        Public Visible As Boolean
    End Class

    Public Class HyperlinkStyle
        Public LinkBehavior As HyperlinkBehavior
    End Class

    Public Class RequiredSign
        Public Style As RequiredSignStyle
        Public Visible As Boolean
    End Class

    Public Class RequiredSigns
        Public Style As RequiredSignStyle
        Public Visible As Boolean
    End Class

    Public Class RequiredSignStyle
        Public Shape As RequiredSignShape
    End Class

    Public Class Shadow
        Public Visible As Boolean
    End Class

    Public Class Theme
        Public BackColor, ForeColor, SelectionColor As Color
        Public Brightness As Integer
    End Class

    Public Class Title
        Public SubtitleText, TitleText As String
        Public VisibleTitleStrip As Boolean
    End Class

    Public Class Titles
        Public Style As TitleStyle
        Public Visible As Boolean
    End Class

    Public Class TitleStyle
        Public Alignment As ContentAlignment
        Public BackColor, FadeColor, SubtitleColor, TitleColor As Color
        Public FillStyle As EntrySet.FillStyle
        Public TitleStrip As TitleStrip
    End Class

    Public Class TitleStrip
        Public Alignment As TitleStripAlignment
        Public BackColor, FadeColor As Color
        Public FillStyle As EntrySet.FillStyle
        Public Size As Integer
    End Class

End Namespace
