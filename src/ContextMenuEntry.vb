' Holds one context menu definition: target view, caption, optional image and untyped item list.
Imports Act.UI
Imports Act.UI.Core
Imports Act.Framework
Imports System.Drawing
Public Class ContextMenuEntry
  Public View As enumViewType
  Public Caption As String
  Public Image As Image = Nothing
  Public ContextMenuItem As New ArrayList()
End Class
