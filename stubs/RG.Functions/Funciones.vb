' Stand-in for the maker's RG.Functions library (not served by any registry): ConvertToDataTable.
Public Module Funciones
    ''' <summary>
    ''' One column per public property, in declaration order, and one row per item.
    ''' </summary>
    Public Function ConvertToDataTable(Of T)(ByVal Lista As IEnumerable(Of T)) As DataTable
        Dim dt As New DataTable
        Dim Propiedades = GetType(T).GetProperties.OrderBy(Function(p) p.MetadataToken).ToArray
        For Each p In Propiedades
            dt.Columns.Add(p.Name, If(Nullable.GetUnderlyingType(p.PropertyType), p.PropertyType))
        Next
        For Each Item In Lista
            dt.Rows.Add(Propiedades.Select(Function(p) If(p.GetValue(Item), DBNull.Value)).ToArray)
        Next
        Return dt
    End Function
End Module
