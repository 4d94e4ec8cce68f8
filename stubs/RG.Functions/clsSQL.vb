' Stand-in for the maker's RG.Functions library (not served by any registry): runs a stored
' procedure on MariaDB through MySqlConnector.
Imports MySqlConnector

Public Class clsSQL
    Public Enum TiposEjecucion
        Procedimiento
    End Enum

    Public Enum TipoDato
        Fecha
    End Enum

    Public Property Servidor As String
    Public Property BaseDatos As String
    Public Property Usuario As String
    Public Property Password As String
    Public Property TipoEjecucion As TiposEjecucion
    Public Property Query As String

    Private Parametros As New List(Of MySqlParameter)

    Public Sub LimpiarParametros()
        Parametros.Clear()
    End Sub

    Public Sub AgregarParametro(ByVal Nombre As String, ByVal Tipo As TipoDato, ByVal Valor As Object)
        Parametros.Add(New MySqlParameter(Nombre, MySqlDbType.Date) With {.Value = Valor})
    End Sub

    Public Function ObtieneDatatable(ByVal Timeout As Integer) As DataTable
        Return ObtieneDataSet(Timeout).Tables(0)
    End Function

    Public Function ObtieneDataSet(ByVal Timeout As Integer) As DataSet
        Dim Cadena As New MySqlConnectionStringBuilder With {.Server = Servidor, .Database = BaseDatos, .UserID = Usuario, .Password = Password}
        Dim ds As New DataSet
        Using cn As New MySqlConnection(Cadena.ConnectionString), cmd As New MySqlCommand(Query, cn)
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandTimeout = Timeout
            cmd.Parameters.AddRange(Parametros.ToArray)
            Call New MySqlDataAdapter(cmd).Fill(ds)
            cmd.Parameters.Clear()
        End Using
        Return ds
    End Function
End Class
