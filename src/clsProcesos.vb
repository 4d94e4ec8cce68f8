Imports RG.Functions

Public Class clsProcesos
    ''' <summary>
    ''' One command object is reused by every query below, so its procedure name and parameters are
    ''' reset on each call, and calls should not overlap.
    ''' </summary>
    Private SQL As New clsSQL

    Public Sub New(ByVal RutaArchivo As String)
        ' Any failure in opening, reading or decrypting the file is discarded, leaving SQL with
        ' only the settings applied before the failure.
        Try
            SQL = New clsSQL
            CargaConexion(RutaArchivo)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub CargaConexion(ByVal RutaArchivo As String)
        Dim Conexion As String
        Dim ConexionTemp As String = ""
        Dim ArrayLinea() As String
        Using sr = New System.IO.StreamReader(RutaArchivo, System.Text.Encoding.Default)
            ' Only the first line of the file is used; it holds the whole connection string,
            ' encoded with Encripcion.Cifrar.
            Conexion = sr.ReadLine()
        End Using

        ConexionTemp = Encripcion.Cifrar(String.Format("{0}", Conexion), Encripcion.Enumeraciones.Decript)

        ArrayLinea = ConexionTemp.Split(";"c)
        For Each Linea As String In ArrayLinea
            ' Keys are compared trimmed and in lower case, both pwd and password fill Password,
            ' and unknown keys are ignored; values are taken untrimmed and cut at any further '='.
            ' An empty segment after a trailing ';' matches nothing.
            Dim ArrayDatos() As String = Linea.Split("="c)

            Select Case ArrayDatos(0).ToLower.Trim
                Case "user id"
                    SQL.Usuario = ArrayDatos(1)
                Case "initial catalog"
                    SQL.BaseDatos = ArrayDatos(1)
                Case "data source"
                    SQL.Servidor = ArrayDatos(1)
                Case "pwd"
                    SQL.Password = ArrayDatos(1)
                Case "password"
                    SQL.Password = ArrayDatos(1)
            End Select
        Next
    End Sub

#Region "Obtener"
    Public Function Totalizadores(ByVal Fecha As Date) As DataTable
        Dim DT As New DataTable

        With SQL
            .TipoEjecucion = clsSQL.TiposEjecucion.Procedimiento
            .Query = "sp_UA_Totalizadores_Estadistica"
            ' Clearing first drops the Fecha parameter left by the previous query on the shared
            ' SQL object.
            .LimpiarParametros()
            .AgregarParametro("Fecha", clsSQL.TipoDato.Fecha, Fecha)

            DT = .ObtieneDatatable(30)
        End With

        Return DT
    End Function

    Public Function Condensados(ByVal Fecha As Date) As DataTable
        Dim DS As New DataSet

        With SQL
            .TipoEjecucion = clsSQL.TiposEjecucion.Procedimiento
            .Query = "sp_UA_Condensado_Estadistica"
            .LimpiarParametros()
            .AgregarParametro("Fecha", clsSQL.TipoDato.Fecha, Fecha)

            DS = .ObtieneDataSet(30)
        End With

        ' Only the first table of the returned set is passed back; Tables(0) throws if the
        ' procedure returned none.
        Return DS.Tables(0)
    End Function

    Public Function Compras(ByVal Fecha As Date) As DataTable
        Dim DT As New DataTable

        With SQL
            .TipoEjecucion = clsSQL.TiposEjecucion.Procedimiento
            .Query = "sp_UA_Compras_Estadistica"
            .LimpiarParametros()
            .AgregarParametro("Fecha", clsSQL.TipoDato.Fecha, Fecha)

            DT = .ObtieneDatatable(30)
        End With

        Return DT
    End Function

    Public Function Inventarios(ByVal Fecha As Date) As DataTable
        Dim DT As New DataTable

        With SQL
            .TipoEjecucion = clsSQL.TiposEjecucion.Procedimiento
            .Query = "sp_UA_Inventario_Estadistica"
            .LimpiarParametros()
            .AgregarParametro("Fecha", clsSQL.TipoDato.Fecha, Fecha)

            DT = .ObtieneDatatable(30)
        End With

        Return DT
    End Function

    Public Function Ajustes(ByVal Fecha As Date) As DataTable
        Dim DT As New DataTable

        With SQL
            .TipoEjecucion = clsSQL.TiposEjecucion.Procedimiento
            .Query = "sp_UA_Ajuste_Estadistica"
            .LimpiarParametros()
            .AgregarParametro("Fecha", clsSQL.TipoDato.Fecha, Fecha)

            DT = .ObtieneDatatable(30)
        End With

        Return DT
    End Function

#End Region


End Class
