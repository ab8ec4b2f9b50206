' Stand-in for the host's framework: the workgroup folder with its Templates folder, and the
' contact fields with their values.
Namespace Framework

    Public Class ActFramework
        Public ReadOnly Property Contacts() As New Global.Act.Framework.Contacts.ContactManager
        Public ReadOnly Property SupplementalFileManager() As New SupplementalFileManager

        Friend Sub New(ByVal WorkgroupPath As String)
            IO.Directory.CreateDirectory(IO.Path.Combine(WorkgroupPath, "Templates"))
            SupplementalFileManager.Workgroup.Path = WorkgroupPath
        End Sub
    End Class

    Public Class SupplementalFileManager
        Public ReadOnly Property Workgroup() As New WorkgroupFolder
    End Class

    Public Class WorkgroupFolder
        Public Property Path() As String
    End Class

    ''' <summary>One field of a record: its display name and the column that stores it.</summary>
    Public Class FieldDescriptor
        Public Property Name() As String
        Public Property TableName() As String
        Public Property ColumnName() As String
    End Class

End Namespace

Namespace Framework.Contacts

    Public Class Contact
        Friend ReadOnly Values As New Dictionary(Of String, Object)
    End Class

    Public Class ContactFieldDescriptor
        Inherits FieldDescriptor

        Public Function GetValue(ByVal Contact As Contact) As Object
            Dim Value As Object = Nothing
            Contact.Values.TryGetValue(ColumnName, Value)
            Return Value
        End Function

        ''' <summary>What the host does when a contact's field is edited.</summary>
        Public Sub SetValue(ByVal Contact As Contact, ByVal Value As Object)
            Contact.Values(ColumnName) = Value
        End Sub
    End Class

    Public Class ContactManager
        Friend ReadOnly Descriptors As New List(Of ContactFieldDescriptor)

        Public Function GetContactFieldDescriptor(ByVal Name As String, ByVal ThrowIfMissing As Boolean) As ContactFieldDescriptor
            Dim Found As ContactFieldDescriptor = Descriptors.Find(Function(Descriptor) Descriptor.Name = Name)
            If Found Is Nothing AndAlso ThrowIfMissing Then Throw New ArgumentException("No contact field named " & Name)
            Return Found
        End Function
    End Class

End Namespace

Namespace Framework.Companies
    Public Class CompanyFieldDescriptor
        Inherits FieldDescriptor
    End Class
End Namespace

Namespace Framework.Groups
    Public Class GroupFieldDescriptor
        Inherits FieldDescriptor
    End Class
End Namespace
