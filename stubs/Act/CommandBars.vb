' Stand-in for the host's command bars: a toolbar whose buttons run the command registered
' under their unique name.
Namespace UI

    Public Class CommandBar
        Inherits ToolStrip

        Friend ReadOnly App As ActApplication

        Friend Sub New(ByVal App As ActApplication, ByVal Caption As String)
            MyBase.New()
            Me.App = App
            Text = Caption
        End Sub

        ''' <summary>The bar keeps its own controls.</summary>
        Public Shadows ReadOnly Property ControlCollection() As CommandBar
            Get
                Return Me
            End Get
        End Property

        ''' <summary>The control with that unique name, or Nothing.</summary>
        Public ReadOnly Property Item(ByVal UniqueName As String) As Core.CommandBarControl
            Get
                Return TryCast(Items(UniqueName), Core.CommandBarControl)
            End Get
        End Property

        Public Sub Add(ByVal Control As Core.CommandBarControl)
            Items.Add(Control)
        End Sub

        Public Sub Remove(ByVal Control As Core.CommandBarControl)
            Items.Remove(Control)
        End Sub
    End Class

    Public Class CommandBarButton
        Inherits Core.CommandBarControl

        Public Sub New(ByVal Caption As String, ByVal ToolTip As String, ByVal Tag As Object, ByVal UniqueName As String, ByVal Icon As Icon)
            Me.New(Caption, ToolTip, Tag, UniqueName, Icon.ToBitmap(), Nothing)
        End Sub

        Public Sub New(ByVal Caption As String, ByVal ToolTip As String, ByVal Tag As Object, ByVal UniqueName As String, ByVal Image As Image, ByVal HoverImage As Image)
            Text = Caption
            ToolTipText = ToolTip
            Me.Tag = Tag
            Name = UniqueName
            Me.Image = Image
        End Sub
    End Class

End Namespace

Namespace UI.Core

    Public Class CommandBarControl
        Inherits ToolStripButton

        Public Enum ItemDisplayStyle
            ImageAndText = ToolStripItemDisplayStyle.ImageAndText
        End Enum

        Public Shadows Property DisplayStyle() As ItemDisplayStyle
            Get
                Return MyBase.DisplayStyle
            End Get
            Set(ByVal Value As ItemDisplayStyle)
                MyBase.DisplayStyle = Value
            End Set
        End Property

        ''' <summary>A click runs the command registered under the control's unique name.</summary>
        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            MyBase.OnClick(e)
            Dim Bar As CommandBar = TryCast(Owner, CommandBar)
            If Bar IsNot Nothing Then Bar.App.RunCommand(Name, Me)
        End Sub
    End Class

End Namespace
