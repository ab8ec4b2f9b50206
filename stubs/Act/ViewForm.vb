' Stand-in for one of the host's views: a form whose PanelDetail and PanelTabs/Tabs hold the field
' controls of one record type, with the command bar the host shows beside it and the private
' menuImage helper that sizes and draws owner-drawn menu items.
Imports System.Reflection
Imports Act.Framework

Namespace UI

    Public Class ViewForm
        Inherits Form

        Private menuImage As New MenuImage
        Friend ReadOnly ViewName As String
        Friend ReadOnly Bar As CommandBar
        Private ReadOnly Record As String
        Private ReadOnly Framework As ActFramework
        ''' <summary>Fields of one kind share one menu.</summary>
        Private ReadOnly Menus As New Dictionary(Of String, ContextMenu)

        ''' <summary>Record is Contact, Company or Group; a view without one holds no fields.</summary>
        Friend Sub New(ByVal ViewName As String, ByVal Caption As String, ByVal Bar As CommandBar, ByVal Record As String, ByVal Framework As ActFramework)
            Me.ViewName = ViewName
            Me.Bar = Bar
            Me.Record = Record
            Me.Framework = Framework
            Text = Caption
            TopLevel = False
            FormBorderStyle = FormBorderStyle.None
            Dock = DockStyle.Fill
            If Record Is Nothing Then Return

            Dim PanelTabs As New Panel With {.Name = "PanelTabs", .Dock = DockStyle.Fill}
            Dim Tabs As New TabControl With {.Name = "Tabs", .Dock = DockStyle.Fill}
            Dim PanelDetail As New Panel With {.Name = "PanelDetail", .Dock = DockStyle.Top, .Height = 124}
            PanelTabs.Controls.Add(Tabs)
            Controls.Add(PanelTabs)
            Controls.Add(PanelDetail)

            AddField(PanelDetail, "PickList", "Category", "CATEGORY")
            AddField(PanelDetail, "PickList", "City", "CITY")
            AddField(PanelDetail, "RecordManagerSelector", "Record Manager", "MANAGERID")
            AddField(PanelDetail, "CheckBox", "Private", "ISPRIVATE")
            AddField(AddPage(Tabs, "Notes"), "MemoControl", "Notes", "NOTES")
            AddField(AddPage(Tabs, "User Fields"), "PickList", "Region", "REGION")
        End Sub

        Private Function AddPage(ByVal Tabs As TabControl, ByVal Caption As String) As TabPage
            Dim Page As New TabPage(Caption)
            Tabs.TabPages.Add(Page)
            Return Page
        End Function

        ''' <summary>Adds a label and the field control of this view's record type for Kind.</summary>
        Private Sub AddField(ByVal Parent As Control, ByVal Kind As String, ByVal Caption As String, ByVal Column As String)
            Dim TypeName As String = "Act.Framework.ComponentModel." & Record & Kind
            If Kind = "PickList" Then TypeName = "Act.UI.PickList." & If(Record = "Contact", "NuPicklistControl", Record & "PickListControl")
            Dim Field As Control = Activator.CreateInstance(Type.GetType(TypeName))

            Dim DescriptorProperty As PropertyInfo = Field.GetType.GetProperty(Record & "FieldDescriptor")
            Dim Descriptor As FieldDescriptor = Activator.CreateInstance(DescriptorProperty.PropertyType)
            Descriptor.Name = Caption
            Descriptor.TableName = "TBL_" & Record.ToUpperInvariant()
            Descriptor.ColumnName = Column
            DescriptorProperty.SetValue(Field, Descriptor)
            If Record = "Contact" Then Framework.Contacts.Descriptors.Add(Descriptor)

            If Not Menus.ContainsKey(Kind) Then Menus(Kind) = New ContextMenu
            Field.ContextMenu = Menus(Kind)

            Dim Top As Integer = 8 + (Parent.Controls.Count \ 2) * 28
            Parent.Controls.Add(New Label With {.Text = Caption, .Location = New Point(8, Top + 3), .AutoSize = True})
            If TypeOf Field Is TextBox Then CType(Field, TextBox).Multiline = True
            Field.SetBounds(120, Top, 240, If(Kind = "MemoControl", 120, Field.Height))
            Parent.Controls.Add(Field)
        End Sub
    End Class

    ''' <summary>Sizes and draws a menu item's text, leaving room at the left for its image.</summary>
    Friend Class MenuImage
        Private Const ImageRoom As Integer = 24

        Private Sub OnMeasureItem(ByVal sender As Object, ByVal e As MeasureItemEventArgs)
            Dim Text As String = CType(sender, MenuItem).Text
            If Text = "-" Then
                e.ItemHeight = 8
                Return
            End If
            Dim Size As SizeF = e.Graphics.MeasureString(Text, SystemInformation.MenuFont)
            e.ItemWidth = CInt(Size.Width) + ImageRoom + 8
            e.ItemHeight = Math.Max(CInt(Size.Height), 16) + 4
        End Sub

        Private Sub OnDrawItem(ByVal sender As Object, ByVal e As DrawItemEventArgs)
            Dim Text As String = CType(sender, MenuItem).Text
            e.DrawBackground()
            If Text = "-" Then
                Dim Middle As Integer = e.Bounds.Top + e.Bounds.Height \ 2
                e.Graphics.DrawLine(SystemPens.ControlDark, e.Bounds.Left + ImageRoom, Middle, e.Bounds.Right - 2, Middle)
                Return
            End If
            Dim Brush As Brush = SystemBrushes.MenuText
            If (e.State And DrawItemState.Selected) <> 0 Then Brush = SystemBrushes.HighlightText
            e.Graphics.DrawString(Text, SystemInformation.MenuFont, Brush, e.Bounds.Left + ImageRoom, e.Bounds.Top + 2)
        End Sub
    End Class

End Namespace
