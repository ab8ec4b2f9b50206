' Stand-in for the host's field controls. The plug-in matches them by their exact type name and
' reads their field descriptor by its name.
Imports Act.Framework.Companies
Imports Act.Framework.Contacts
Imports Act.Framework.Groups

Namespace Framework.ComponentModel

    Public Class ContactCheckBox
        Inherits CheckBox
        Public Property ContactFieldDescriptor() As ContactFieldDescriptor
    End Class

    Public Class CompanyCheckBox
        Inherits CheckBox
        Public Property CompanyFieldDescriptor() As CompanyFieldDescriptor
    End Class

    Public Class GroupCheckBox
        Inherits CheckBox
        Public Property GroupFieldDescriptor() As GroupFieldDescriptor
    End Class

    Public Class ContactRecordManagerSelector
        Inherits ComboBox
        Public Property ContactFieldDescriptor() As ContactFieldDescriptor
    End Class

    Public Class CompanyRecordManagerSelector
        Inherits ComboBox
        Public Property CompanyFieldDescriptor() As CompanyFieldDescriptor
    End Class

    Public Class GroupRecordManagerSelector
        Inherits ComboBox
        Public Property GroupFieldDescriptor() As GroupFieldDescriptor
    End Class

    Public Class ContactMemoControl
        Inherits TextBox
        Public Property ContactFieldDescriptor() As ContactFieldDescriptor
    End Class

    Public Class CompanyMemoControl
        Inherits TextBox
        Public Property CompanyFieldDescriptor() As CompanyFieldDescriptor
    End Class

    Public Class GroupMemoControl
        Inherits TextBox
        Public Property GroupFieldDescriptor() As GroupFieldDescriptor
    End Class

End Namespace

Namespace UI.PickList

    ''' <summary>A pick list field: a TextBox fills it and shows the same menu as the control.</summary>
    Public MustInherit Class PickListField
        Inherits UserControl

        Public ReadOnly TextBox As New TextBox With {.Dock = DockStyle.Fill}

        Public Sub New()
            Controls.Add(TextBox)
            Height = TextBox.Height
        End Sub

        Protected Overrides Sub OnContextMenuChanged(ByVal e As EventArgs)
            MyBase.OnContextMenuChanged(e)
            TextBox.ContextMenu = ContextMenu
        End Sub
    End Class

    Public Class NuPicklistControl
        Inherits PickListField
        Public Property ContactFieldDescriptor() As ContactFieldDescriptor
    End Class

    Public Class CompanyPickListControl
        Inherits PickListField
        Public Property CompanyFieldDescriptor() As CompanyFieldDescriptor
    End Class

    Public Class GroupPickListControl
        Inherits PickListField
        Public Property GroupFieldDescriptor() As GroupFieldDescriptor
    End Class

End Namespace
