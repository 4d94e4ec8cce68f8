' Declares the contract for a grid group: display text, grouped value, collapsed state, source
' column, item count and height, which must be comparable and cloneable.
Imports System.Windows.Forms

Public Interface IRGGridGroup
    Inherits System.IComparable
    Inherits System.ICloneable
    Property Text As String
    Property Value As Object
    Property Collapsed As Boolean
    Property Column As DataGridViewColumn
    Property ItemCount As Integer
    Property Height As Integer
End Interface
