Imports RG.Functions


Public Class clsEstadisticas
    ''' <summary>
    ''' Single result object that the constructor fills and ObtenerClase completes and returns; the
    ''' lists below collect rows until then.
    ''' </summary>
    Private Estadistica As New clsEstadistica
    ''' <summary>
    ''' Each Agregar method appends one row to its list, and nothing is deduplicated, so repeating a
    ''' call adds a second entry.
    ''' </summary>
    Private Compras As New List(Of clsCompras)
    Private Ventas As New List(Of clsVentas)
    Private Devoluciones As New List(Of clsDevoluciones)
    Private Inventarios As New List(Of clsInventarios)
    Private Totalizadores As New List(Of clsTotalizadores)
    Private Aditivos As New clsAditivos
    Private lubricantes As New clsLubricantes
    Private RecepcionesCompras As New List(Of clsRecepcionesCompras)
    Private Ajustes As New List(Of clsAjustes)

    ''' <summary>
    ''' Only FechaStr comes from Fecha, as yyyyMMdd; the Fecha property itself is stamped with the
    ''' current time, and Maquina with this computer's name.
    ''' </summary>
    Public Sub New(ByVal NoEstacion As Integer, Estacion As String, FechaVenta As Date, FechaEnvio As Date, Encargado As String, Fecha As Date, Optional Comentarios As String = "")
        With Estadistica
            .NoEstacion = NoEstacion
            .FechaStr = Format(Fecha, "yyyyMMdd")
            .Estacion = Estacion
            .FechaVenta = FechaVenta
            .FechaEnvio = FechaEnvio
            .Encargado = Encargado
            .Comentarios = Comentarios
            .Maquina = My.Computer.Name
            .Fecha = Now()
        End With
    End Sub

#Region "Agregar"
    Public Sub AgregarCompra(ByVal Factura As String, ByVal IDProducto As String, ByVal Producto As String, ByVal Litros As Decimal, _
                             ByVal Turno As Integer, ByVal Aumento As Decimal, ByVal Folio As Integer, _
                             Optional ByVal Diferencia As Decimal = 0, Optional ByVal RecalculaDiferencia As Boolean = True)
        Dim Compra As New clsCompras
        With Compra
            .Factura = Factura
            ' CInt throws if IDProducto is not numeric text, and then the purchase is not added.
            .IDProducto = CInt(IDProducto)
            .Producto = Producto
            .Litros = Litros
            .Turno = Turno
            .Aumento = Aumento
            .Folio = Folio
            ' With recalculation on, the Diferencia argument is ignored: Aumento 10050 and Litros
            ' 10000 give a Diferencia of 50.
            If RecalculaDiferencia Then .Diferencia = .Aumento - .Litros Else .Diferencia = Diferencia
        End With
        Compras.Add(Compra)
    End Sub

    Public Sub AgregarVenta(ByVal IDProducto As Integer, ByVal Producto As String, ByVal Litros As Decimal)
        Dim Venta As New clsVentas
        With Venta
            .IDProducto = IDProducto
            .Producto = Producto
            .Litros = Litros
        End With
        Ventas.Add(Venta)
    End Sub

    ''' <summary>
    ''' Litros is stored in the Devolucion property, together with who authorized the return.
    ''' </summary>
    Public Sub AgregarDevolucion(ByVal IDProducto As Integer, ByVal Producto As String, ByVal Litros As Decimal, ByVal Autoriza As String)
        Dim Devolucion As New clsDevoluciones
        With Devolucion
            .IDProducto = IDProducto
            .Producto = Producto
            .Devolucion = Litros
            .Autoriza = Autoriza
        End With
        Devoluciones.Add(Devolucion)
    End Sub

    Public Sub AgregarInventario(ByVal Tanque As Integer, ByVal IDproducto As Integer, ByVal Producto As String, ByVal Litros As Decimal)
        Dim Inventario As New clsInventarios
        With Inventario
            .Tanque = Tanque
            .IDProducto = IDproducto
            .Producto = Producto
            .Litros = Litros
        End With
        Inventarios.Add(Inventario)
    End Sub

    Public Sub AgregarTotalizador(ByVal IDProducto As Integer, ByVal Producto As String, ByVal Litros As Decimal)
        Dim Totalizador As New clsTotalizadores
        With Totalizador
            .IDProducto = IDProducto
            .Producto = Producto
            .Litros = Litros
        End With
        Totalizadores.Add(Totalizador)
    End Sub

    ''' <summary>
    ''' Pasa el total de Aditivos del dia o de Lubricantes
    ''' </summary>
    Public Sub AgregarAditivosLubricantes(ByVal Unidades As Integer, ByVal Pesos As Decimal, ByVal Tipo As Tipos)
        ' Each call replaces the stored totals for that type instead of adding to them, so only
        ' the last call per type survives.
        If Tipo = Tipos.Aditivos Then
            Aditivos.Unidades = Unidades
            Aditivos.Pesos = Pesos
        End If

        If Tipo = Tipos.Lubricantes Then
            lubricantes.Unidades = Unidades
            lubricantes.Pesos = Pesos
        End If
    End Sub

    Public Sub AgregarRecepcionCompra(ByVal IDProducto As Integer, ByVal Producto As String, ByVal Litros As Decimal, ByVal LitrosDiaSig As Decimal)
        Dim Compra As New clsRecepcionesCompras
        With Compra
            .IDProducto = IDProducto
            .Producto = Producto
            .Litros = Litros
            .LitrosDiaSig = LitrosDiaSig
        End With
        RecepcionesCompras.Add(Compra)
    End Sub

    Public Sub AgregaAjuste(ByVal IDProducto As Integer, ByVal Ajuste As Decimal)
        Dim objAjuste As New clsAjustes
        With objAjuste
            ' The product ID is stored in the Producto property.
            .Producto = IDProducto
            .Ajuste = Ajuste
        End With
        Ajustes.Add(objAjuste)
    End Sub

#End Region


    ''' <summary>
    ''' Each collection is copied into the result only when it has entries, so an empty collection
    ''' leaves its property unassigned; aditivos and lubricantes are included only when Unidades is
    ''' above zero, even if Pesos is not.
    ''' </summary>
    Public Function ObtenerClase() As clsEstadistica
        With Estadistica
            ' ToArray takes a snapshot, so rows added after this call reach the result only if
            ' ObtenerClase runs again; the same Estadistica instance is returned each time.
            If Compras.Count > 0 Then .Compras = Compras.ToArray
            If Ventas.Count > 0 Then .Ventas = Ventas.ToArray
            If Devoluciones.Count > 0 Then .Devoluciones = Devoluciones.ToArray
            If Inventarios.Count > 0 Then .Inventarios = Inventarios.ToArray
            If Totalizadores.Count > 0 Then .Totalizadores = Totalizadores.ToArray
            If Aditivos.Unidades > 0 Then .Aditivos = Aditivos
            If lubricantes.Unidades > 0 Then .Lubricantes = lubricantes
            If RecepcionesCompras.Count > 0 Then .RecepcionesCompras = RecepcionesCompras.ToArray()
            If Ajustes.Count > 0 Then .Ajustes = Ajustes.ToArray()
        End With
        Return Estadistica
    End Function

    Public Function ObtenerXMl() As String
        ' The result is built through ObtenerClase first, so this call works on its own;
        ' FConverts.ClasstoXML produces the string.
        Return FConverts.ClasstoXML(Of clsEstadistica)(ObtenerClase)

    End Function

    ''' <summary>
    ''' Selects which totals AgregarAditivosLubricantes writes; a value outside these two changes
    ''' nothing.
    ''' </summary>
    Enum Tipos
        Aditivos = 0
        Lubricantes = 1
    End Enum
End Class
