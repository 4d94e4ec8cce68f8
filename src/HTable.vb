''' <summary>
''' Stores key-value pairs as rows of a two-column DataTable, so duplicate keys are allowed. Keys
''' and Values read entries by row position, and Count gives the valid range.
''' </summary>
Public Class HTable
    Dim _dt As DataTable
    Public Sub New()
        _dt = New DataTable
        _dt.Columns.Add("Clave")
        _dt.Columns.Add("Valor")
    End Sub
    Public Sub Add(ByVal Llave, ByVal Valor)
        Dim _Row As DataRow
        _Row = _dt.NewRow
        _Row.Item(0) = Llave
        _Row.Item(1) = Valor
        _dt.Rows.Add(_Row)
    End Sub
    Public Sub Remove(ByVal Llave)
        Dim _dt2 As DataTable = _dt.Copy
        ' Walks backward so each RemoveAt leaves lower indexes unchanged, which removes every row
        ' matching Llave.
        For cont As Integer = _dt2.Rows.Count - 1 To 0 Step -1
            If _dt2.Rows(cont).Item(0) = Llave Then
                _dt.Rows.RemoveAt(cont)
            End If
        Next
    End Sub
    Public Function Keys(ByVal id As Integer)
        Return _dt.Rows(id).Item(0)
    End Function
    Public Function Values(ByVal id As Integer)
        Return _dt.Rows(id).Item(1)
    End Function
    Public Function Count() As Integer
        Return _dt.Rows.Count
    End Function
End Class
