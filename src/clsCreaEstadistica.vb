''' <summary>
''' Collects one station's statistics report as a wsEstadistica.clsEstadistica. The constructor
''' fills the header, and each Agregar method either appends a row to a private list or overwrites
''' the single additive or lubricant total. ObtenerClase copies each non-empty list into the
''' matching array property of the same header object and returns that object. ObtenerXMl runs
''' ObtenerClase and passes the result to RG.Functions.FConverts.ClasstoXML. Rows must be added
''' before either Obtener call: ToArray takes a copy, so rows added later appear only after
''' ObtenerClase is called again.
''' </summary>
Public Class clsCreaEstadistica

    ''' <summary>
    ''' Created once per instance and returned by every ObtenerClase call, so all callers receive
    ''' and share this same object rather than a fresh one.
    ''' </summary>
    Private Estadistica As New wsEstadistica.clsEstadistica
    Private Compras As New List(Of wsEstadistica.clsCompras)
    Private Ventas As New List(Of wsEstadistica.clsVentas)
    Private Devoluciones As New List(Of wsEstadistica.clsDevoluciones)
    Private Inventarios As New List(Of wsEstadistica.clsInventarios)
    Private Totalizadores As New List(Of wsEstadistica.clsTotalizadores)
    ''' <summary>
    ''' Unlike the lists, Aditivos and lubricantes each hold one total, which
    ''' AgregarAditivosLubricantes overwrites instead of adding to.
    ''' </summary>
    Private Aditivos As New wsEstadistica.clsAditivos
    Private lubricantes As New wsEstadistica.clsLubricantes
    Private RecepcionesCompras As New List(Of wsEstadistica.clsRecepcionesCompras)
    Private Ajustes As New List(Of wsEstadistica.clsAjuste)

    Public Enum Tipos
        Aditivos
        Lubricantes
    End Enum
    Public Sub New(ByVal NoEstacion As Integer, _
                   ByVal Estacion As String, _
                   ByVal FechaVenta As Date, _
                   ByVal FechaEnvio As Date, _
                   ByVal Encargado As String, _
                   ByVal Fecha As Date, _
                   Optional ByVal Comentarios As String = "")
        
        With Estadistica
            .NoEstacion = NoEstacion
            ' Only this field comes from the Fecha argument, as eight digits of year, month and
            ' day.
            .FechaStr = Format(Fecha, "yyyyMMdd")
            .Estacion = Estacion
            .FechaVenta = FechaVenta
            .FechaEnvio = FechaEnvio
            .Encargado = Encargado
            .Comentarios = Comentarios
            ' Records the name of the machine that built the report.
            .Maquina = My.Computer.Name
            ' Fecha takes the moment of construction, not the Fecha argument, which only feeds
            ' FechaStr.
            .Fecha = Now
        End With
    End Sub

    Public Sub AgregarCompra(ByVal Factura As String, _
                             ByVal IDProducto As String, _
                             ByVal Producto As String, _
                             ByVal Litros As Decimal, _
                             ByVal Turno As Integer, _
                             ByVal Aumento As Decimal, _
                             ByVal Folio As Integer, _
                             Optional ByVal Diferencia As Decimal = 0, _
                             Optional ByVal RecalculaDiferencia As Boolean = True)
        Dim Compra As New wsEstadistica.clsCompras

        With Compra
            .Factura = Factura
            .IDProducto = IDProducto
            .Producto = Producto
            .Litros = Litros
            .Turno = Turno
            .Aumento = Aumento
            .Folio = Folio
            ' With recalculation on, the difference is delivery minus invoiced litres: Aumento
            ' 10000 and Litros 9950 give Diferencia 50. With it off, the caller's value is kept,
            ' which is 0 when none is passed.
            If RecalculaDiferencia Then
                .Diferencia = .Aumento - .Litros
            Else
                .Diferencia = Diferencia 'Litros del sistema
            End If

        End With

        Compras.Add(Compra)
    End Sub

    Public Sub AgregarVenta(ByVal IDProducto As Integer, _
                            ByVal Producto As String, _
                            ByVal Litros As Decimal)
        Dim Venta As New wsEstadistica.clsVentas

        With Venta
            .IDProducto = IDProducto
            .Producto = Producto
            .Litros = Litros
        End With

        Ventas.Add(Venta)
    End Sub

    Public Sub AgregarDevolucion(ByVal IDProducto As Integer, _
                                 ByVal Producto As String, _
                                 ByVal Litros As Decimal, _
                                 ByVal Autoriza As String)
        Dim Devolucion As New wsEstadistica.clsDevoluciones

        With Devolucion
            .IDProducto = IDProducto
            .Producto = Producto
            .Devolucion = Litros
            .Autoriza = Autoriza
        End With
        Devoluciones.Add(Devolucion)
    End Sub

    Public Sub AgregarInventario(ByVal Tanque As Integer, _
                                 ByVal IDproducto As Integer, _
                                 ByVal Producto As String, _
                                 ByVal Litros As Decimal)
        Dim Inventario As New wsEstadistica.clsInventarios

        With Inventario
            .Tanque = Tanque
            .IDProducto = IDproducto
            .Producto = Producto
            .Litros = Litros
        End With
        Inventarios.Add(Inventario)
    End Sub

    Public Sub AgregarTotalizador(ByVal IDProducto As Integer, _
                                 ByVal Producto As String, _
                                 ByVal Litros As Decimal)
        Dim Totalizador As New wsEstadistica.clsTotalizadores

        With Totalizador
            .IDProducto = IDProducto
            .Producto = Producto
            .Litros = Litros
        End With
        Totalizadores.Add(Totalizador)
    End Sub

    Public Sub AgregarAditivosLubricantes(ByVal Unidades As Integer, _
                                 ByVal Pesos As Decimal, _
                                 Tipo As Tipos)

        ' Tipo selects at most one of the two totals. A second call with the same Tipo replaces
        ' Unidades and Pesos rather than adding to them.
        If Tipo = Tipos.Aditivos Then
            With Aditivos
                .Unidades = Unidades
                .Pesos = Pesos
            End With
        End If
        If Tipo = Tipos.Lubricantes Then
            With lubricantes
                .Unidades = Unidades
                .Pesos = Pesos
            End With
        End If
    End Sub

    Public Sub AgregarRecepcionCompra(ByVal IDProducto As Integer, _
                                 ByVal Producto As String, _
                                 ByVal Litros As Decimal, _
                                  ByVal LitrosDiaSig As Decimal)
        Dim RecepcionCompra As New wsEstadistica.clsRecepcionesCompras
        With RecepcionCompra
            .IDProducto = IDProducto
            .Producto = Producto
            .Litros = Litros
            .LitrosDiaSig = LitrosDiaSig
        End With
        RecepcionesCompras.Add(RecepcionCompra)
    End Sub

    Public Sub AgregaAjuste(ByVal IDProducto As Integer, Ajuste As Decimal)
        Dim NuevoAjuste As New wsEstadistica.clsAjuste
        With NuevoAjuste
            ' The product id goes into the Producto field, since clsAjuste is filled here with
            ' only a product and an amount.
            .Producto = IDProducto
            .Ajuste = Ajuste
        End With
        Ajustes.Add(NuevoAjuste)
    End Sub


    Public Function ObtenerClase() As wsEstadistica.clsEstadistica
        With Estadistica
            ' A property is assigned only when its list has rows. An empty list leaves the
            ' property as it already was, and never sets it to an empty array.
            If Compras.Count > 0 Then
                .Compras = Compras.ToArray
            End If
            If Ventas.Count > 0 Then
                .Ventas = Ventas.ToArray
            End If
            If Devoluciones.Count > 0 Then
                .Devoluciones = Devoluciones.ToArray
            End If
            If Inventarios.Count > 0 Then
                .Inventarios = Inventarios.ToArray
            End If
            If Totalizadores.Count > 0 Then
                .Totalizadores = Totalizadores.ToArray
            End If
            ' The totals are attached only when Unidades is above zero. A call with 0 units and
            ' 150 pesos therefore sends no additive data at all.
            If Aditivos.Unidades > 0 Then
                .Aditivos = Aditivos
            End If
            If lubricantes.Unidades > 0 Then
                .Lubricantes = lubricantes
            End If
            If RecepcionesCompras.Count > 0 Then
                .RecepcionesCompras = RecepcionesCompras.ToArray()
            End If
            If Ajustes.Count > 0 Then
                .Ajustes = Ajustes.ToArray
            End If
        End With
        Return Estadistica
    End Function
    Public Function ObtenerXMl() As String
        ' Serializes the object that ObtenerClase fills, so calling this method also writes the
        ' current list contents into the shared header.
        Return RG.Functions.FConverts.ClasstoXML(Of wsEstadistica.clsEstadistica)(ObtenerClase)
    End Function
End Class
