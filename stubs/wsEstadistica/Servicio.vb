' Stand-in for the central statistics SOAP service: the operations the program calls, answered
' from the data file and from the statistics stored while it runs.
Imports System.IO
Imports System.Xml.Serialization

Public Class Servicio
    Public Const Ns As String = "http://galnodor.com/Estadistica"

    Private Datos As Datos
    ''' <summary>
    ''' Stored statistics by station and FechaStr (yyyyMMdd).
    ''' </summary>
    Private Estadisticas As New Dictionary(Of String, clsEstadistica)

    Public Sub New(ByVal Archivo As String)
        Using sr As New StreamReader(Archivo)
            Datos = New XmlSerializer(GetType(Datos), Ns).Deserialize(sr)
        End Using
        For Each e In Datos.Estadisticas
            Estadisticas(Clave(e.NoEstacion, e.FechaStr)) = e
        Next
    End Sub

    Private Shared Function Clave(ByVal NoEstacion As Integer, ByVal FechaStr As String) As String
        Return NoEstacion & "|" & FechaStr
    End Function

    Private Function NombreZona(ByVal Numero As Integer) As String
        Return Datos.Zonas.Where(Function(z) z.Numero = Numero).Select(Function(z) z.Nombre).FirstOrDefault
    End Function

    Private Function AEstacion(ByVal e As clsEstacionEstadistica) As Estacion
        Return New Estacion With {.NoEstacion = e.NoEstacion, .NombreEstacion = e.NombreEstacion, .intZona = e.Zona, .strZona = NombreZona(e.Zona)}
    End Function

    Private Shared Function Dia(ByVal e As clsEstadistica) As Date
        Return Date.ParseExact(e.FechaStr, "yyyyMMdd", Nothing)
    End Function

    Public Function EstaActivo() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' The user's own station, or an empty Empresa for an unknown user.
    ''' </summary>
    Public Function Estaciones(ByVal Usuario As String) As Empresa
        Dim u = Datos.Usuarios.FirstOrDefault(Function(x) x.Nombre = Usuario)
        Dim e = If(u Is Nothing, Nothing, Datos.Estaciones.FirstOrDefault(Function(x) x.NoEstacion = u.NoEstacion))
        If e Is Nothing Then Return New Empresa
        Return New Empresa With {.NoEstacion = e.NoEstacion, .IntEstacion = e.NoEstacion, .NombreEstacion = e.NombreEstacion, .IntZona = e.Zona}
    End Function

    Public Function ObtenerEstaciones(ByVal Usuario As String) As clsEstacionEstadistica()
        Return Datos.Estaciones
    End Function

    Public Function ListaEstaciones(ByVal Usuario As String) As Estacion()
        Return ListaEstaciones_Estadistica(Usuario, 0)
    End Function

    Public Function ListaZonas() As Estacion()
        Return Datos.Zonas.Select(Function(z) New Estacion With {.intZona = z.Numero, .strZona = z.Nombre}).ToArray
    End Function

    ''' <summary>
    ''' The stations of a zone; zone 0 gives all.
    ''' </summary>
    Public Function ListaEstaciones_Estadistica(ByVal Usuario As String, ByVal Zona As Integer) As Estacion()
        Return Datos.Estaciones.Where(Function(e) Zona = 0 OrElse e.Zona = Zona).Select(AddressOf AEstacion).ToArray
    End Function

    ''' <summary>
    ''' One statistic per station and day: a second one for the same day is refused.
    ''' </summary>
    Public Function GuardaEstadistica(ByVal Estadistica As clsEstadistica) As String
        Dim k = Clave(Estadistica.NoEstacion, Estadistica.FechaStr)
        If Estadisticas.ContainsKey(k) Then
            Return "Ya existe una estadistica de la estacion " & Estadistica.NoEstacion & " del dia " & Estadistica.FechaStr
        End If
        Estadistica.Folio = Estadisticas.Count + 1
        Estadisticas(k) = Estadistica
        Return "Estadistica guardada correctamente con folio " & Estadistica.Folio
    End Function

    ''' <summary>
    ''' The stored statistic, or an empty one when there is none.
    ''' </summary>
    Public Function ObtenerEstadistica(ByVal Fecha As String, ByVal Estacion As Integer) As clsEstadistica
        Dim e As clsEstadistica = Nothing
        Return If(Estadisticas.TryGetValue(Clave(Estacion, Fecha), e), e, New clsEstadistica)
    End Function

    Public Sub EliminaEstadistica(ByVal Fecha As String, ByVal Estacion As Integer)
        Estadisticas.Remove(Clave(Estacion, Fecha))
    End Sub

    ''' <summary>
    ''' How many days of the month (yyyyMM) the station has stored.
    ''' </summary>
    Public Function CapturasMes(ByVal NoEstacion As Integer, ByVal Fecha As String) As Integer
        Return Estadisticas.Values.Where(Function(e) e.NoEstacion = NoEstacion AndAlso e.FechaStr.StartsWith(Fecha)).Count
    End Function

    ''' <summary>
    ''' The days of the month up to yesterday with nothing stored, as yyyy-MM-dd.
    ''' </summary>
    Public Function DiasFaltantes(ByVal NoEstacion As Integer, ByVal Mes As Integer, ByVal year As Integer) As String()
        Dim Faltantes As New List(Of String)
        Dim d As New Date(year, Mes, 1)
        While d.Month = Mes AndAlso d < Date.Today
            If Not Estadisticas.ContainsKey(Clave(NoEstacion, d.ToString("yyyyMMdd"))) Then Faltantes.Add(d.ToString("yyyy-MM-dd"))
            d = d.AddDays(1)
        End While
        Return Faltantes.ToArray
    End Function

    ''' <summary>
    ''' One row per station, day and product of the stored statistics in the range, for a station
    ''' (0 = all) of a zone (0 = all). Inventory differences run from the station and product's
    ''' previous row in the range.
    ''' </summary>
    Public Function ObtenerResumenEstadisticaV2(ByVal NoEstacion As Integer, ByVal FechaInicial As Date, ByVal FechaFinal As Date, ByVal Usuario As String, ByVal Zona As Integer) As clsResumen()
        Dim Filas As New List(Of clsResumen)
        For Each Est In Datos.Estaciones.Where(Function(x) (NoEstacion = 0 OrElse x.NoEstacion = NoEstacion) AndAlso (Zona = 0 OrElse x.Zona = Zona))
            Dim Dias = Estadisticas.Values.Where(Function(e) e.NoEstacion = Est.NoEstacion AndAlso Dia(e) >= FechaInicial.Date AndAlso Dia(e) <= FechaFinal.Date).OrderBy(Function(e) e.FechaStr)
            Dim Anterior As New Dictionary(Of Integer, clsResumen)
            Dim VentasAcum As New Dictionary(Of Integer, Decimal)
            For Each e In Dias
                For Each p In Productos(e)
                    Dim r As New clsResumen With {.Zona = NombreZona(Est.Zona), .NoEstacion = Est.NoEstacion, .NombreEstacion = Est.NombreEstacion, .Fecha = Dia(e).ToString("yyyy-MM-dd"), .IdProducto = p.Key, .Producto = p.Value}
                    Dim Compras = If(e.Compras, {}).Where(Function(x) x.IDProducto = p.Key)
                    r.Compras = Compras.Sum(Function(x) x.Litros)
                    r.Aumento = Compras.Sum(Function(x) x.Aumento)
                    r.DifCompras = r.Aumento - r.Compras
                    r.Totalizador = If(e.Totalizadores, {}).Where(Function(x) x.IDProducto = p.Key).Sum(Function(x) x.Litros)
                    r.Ventas = If(e.Ventas, {}).Where(Function(x) x.IDProducto = p.Key).Sum(Function(x) x.Litros)
                    r.Devoluciones = If(e.Devoluciones, {}).Where(Function(x) x.IDProducto = p.Key).Sum(Function(x) x.Devolucion)
                    r.Inventarios = If(e.Inventarios, {}).Where(Function(x) x.IDProducto = p.Key).Sum(Function(x) x.Litros)
                    r.Ajuste = If(e.Ajustes, {}).Where(Function(x) x.Producto = p.Key).Sum(Function(x) x.Ajuste)
                    r.DiferenciaLiq = r.Totalizador - r.Devoluciones - r.Ventas
                    Dim Previo As clsResumen = Nothing
                    If Anterior.TryGetValue(p.Key, Previo) Then
                        r.DifInv = r.Inventarios - (Previo.Inventarios + r.Aumento - r.Ventas + r.Ajuste)
                        r.AcumDifInv = Previo.AcumDifInv + r.DifInv
                    End If
                    VentasAcum(p.Key) = If(VentasAcum.ContainsKey(p.Key), VentasAcum(p.Key), 0D) + r.Ventas
                    If r.Ventas <> 0 Then r.PorcentajeInv = Math.Round(r.DifInv / r.Ventas * 100, 2)
                    If VentasAcum(p.Key) <> 0 Then r.AcumPorcentajeInv = Math.Round(r.AcumDifInv / VentasAcum(p.Key) * 100, 2)
                    Anterior(p.Key) = r
                    Filas.Add(r)
                Next
            Next
        Next
        Return Filas.ToArray
    End Function

    ''' <summary>
    ''' The products a statistic names, by id, with the first name given for each.
    ''' </summary>
    Private Shared Function Productos(ByVal e As clsEstadistica) As SortedDictionary(Of Integer, String)
        Dim Lista As New SortedDictionary(Of Integer, String)
        Dim Nombrados = If(e.Ventas, {}).Select(Function(x) Tuple.Create(x.IDProducto, x.Producto)) _
            .Concat(If(e.Totalizadores, {}).Select(Function(x) Tuple.Create(x.IDProducto, x.Producto))) _
            .Concat(If(e.Inventarios, {}).Select(Function(x) Tuple.Create(x.IDProducto, x.Producto))) _
            .Concat(If(e.Compras, {}).Select(Function(x) Tuple.Create(x.IDProducto, x.Producto)))
        For Each n In Nombrados
            If n.Item1 <> 0 AndAlso Not Lista.ContainsKey(n.Item1) Then Lista(n.Item1) = n.Item2
        Next
        Return Lista
    End Function

    ''' <summary>
    ''' One row per station and day of the month stored, ordered by station.
    ''' </summary>
    Public Function ObtenerResumenAditivos(ByVal Mes As Integer, ByVal Anio As Integer, ByVal Usuario As String) As clsResumenAditivos()
        Return Estadisticas.Values.Where(Function(e) Dia(e).Month = Mes AndAlso Dia(e).Year = Anio) _
            .OrderBy(Function(e) e.NoEstacion).ThenBy(Function(e) e.FechaStr) _
            .Select(Function(e) New clsResumenAditivos With {
                .IDEstacion = e.NoEstacion,
                .Estacion = Datos.Estaciones.Where(Function(x) x.NoEstacion = e.NoEstacion).Select(Function(x) x.NombreEstacion).FirstOrDefault,
                .Aditivos = If(e.Aditivos Is Nothing, 0, e.Aditivos.Unidades),
                .Aditivos_Pesos = If(e.Aditivos Is Nothing, 0, e.Aditivos.Pesos),
                .Lubricantes = If(e.Lubricantes Is Nothing, 0, e.Lubricantes.Unidades),
                .Lubricantes_Pesos = If(e.Lubricantes Is Nothing, 0, e.Lubricantes.Pesos),
                .Dia = Dia(e).Day, .Mes = Mes, .Anio = Anio}).ToArray
    End Function

    Public Function ObtenerTiposAlertas() As clsTiposAlertas
        Return New clsTiposAlertas With {.TiposAlertas = Datos.TiposAlertas}
    End Function

    Public Function ObtenerConfiguracion() As clsConfiguracion
        Return Datos.Configuracion
    End Function

    Public Function GuardarConfiguracion(ByVal Config As clsConfiguracion) As clsResultado
        Datos.Configuracion = Config
        Return New clsResultado With {.Mensaje = "Configuracion guardada"}
    End Function
End Class
