''' <summary>
''' Holds the product id and the path of the licence file that ActManager names. It makes no key
''' and checks nothing.
''' </summary>
Public Class Licenser
  Private ReadOnly _ProductID As Integer
  Private ReadOnly _LicenseFile As String

  Sub New(ByVal ProductID As Integer, ByVal LicenseFile As String)
    _ProductID = ProductID
    _LicenseFile = LicenseFile
  End Sub
End Class
