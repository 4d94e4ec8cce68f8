''' <summary>
''' Esta clase contiene los datos de la estruvtura de 'clsEstadistica'
''' </summary>
''' <remarks></remarks>
Public Class clsEstadistica
    Property NoEstacion As Integer
    Property FechaStr As String
    Property Folio As Integer
    Property Estacion As String
    Property FechaVenta As Date
    Property FechaEnvio As Date
    Property Comentarios As String
    Property Encargado As String
    Property Fecha As Date
    Property Maquina As String

#Region "CLASES"
    ''' <summary>
    ''' Every other detail kind is an array, so one report can carry any number of rows of it, for
    ''' example one Inventarios entry per tank.
    ''' </summary>
    Property Compras() As clsCompras()
    Property Ventas() As clsVentas()
    Property Devoluciones() As clsDevoluciones()
    Property Inventarios() As clsInventarios()
    Property Totalizadores() As clsTotalizadores()
    ''' <summary>
    ''' Aditivos and Lubricantes are single objects, not arrays, so a report carries just one
    ''' units-and-pesos figure for each.
    ''' </summary>
    Property Aditivos() As clsAditivos
    Property Lubricantes() As clsLubricantes
    Property RecepcionesCompras() As clsRecepcionesCompras()
    Property Ajustes() As clsAjustes()
#End Region

End Class

''' <summary>
''' Esta clas contiene los datos de la estructua 'clsCompras'
''' </summary>
''' <remarks></remarks>
Public Class clsCompras
    Property Factura As String
    Property IDProducto As Integer
    Property Producto As String
    Property Litros As Decimal
    Property Turno As Integer
    Property Aumento As Decimal
    Property Diferencia As Decimal
    Property Folio As Integer
End Class

''' <summary>
''' Esta clase contiene los datos de la estructura 'clsVentas'
''' </summary>
''' <remarks></remarks>
Public Class clsVentas
    Property IDProducto As Integer
    Property Producto As String
    Property Litros As Decimal
End Class

''' <summary>
''' Esta clase contiene los datos de la estructura'clsDevoluciones'
''' </summary>
''' <remarks></remarks>
Public Class clsDevoluciones
    Property IDProducto As Integer
    Property Producto As String
    Property Devolucion As Decimal
    Property Autoriza As String
End Class

''' <summary>
''' Esta clase contiene los datos de la estructura como 'clsInventarios'
''' </summary>
''' <remarks></remarks>
Public Class clsInventarios
    Property Tanque As Integer
    Property IDProducto As Integer
    Property Producto As String
    Property Litros As Decimal
End Class

''' <summary>
''' Esta clase contiene los datos de la estructura 'clsTotalizadores'
''' </summary>
''' <remarks></remarks>
Public Class clsTotalizadores
    Property IDProducto As Integer
    Property Producto As String
    Property Litros As Decimal
End Class

''' <summary>
''' Esta clase contiene los datos de la estructura 'clsAditivos' para lubricanres y aduitovos
''' </summary>
''' <remarks></remarks>
Public Class clsLubricantes
    ''' <summary>
    ''' There is no product field. Unidades and Pesos are a plain count and amount, so one instance
    ''' holds only one total.
    ''' </summary>
    Property Unidades As Integer
    Property Pesos As Decimal
End Class

Public Class clsAditivos
    Property Unidades As Integer
    Property Pesos As Decimal
End Class

''' <summary>
''' Esta clase contiene los datos de la estructura 'clsRecepcionesCompras'
''' </summary>
''' <remarks></remarks>
Public Class clsRecepcionesCompras
    Property IDProducto As Integer
    Property Producto As String
    Property Litros As Decimal
    Property LitrosDiaSig As Decimal
End Class

''' <summary>
''' Esta clase contiene los datos de la estructura 'clsAjustes'
''' </summary>
''' <remarks></remarks>
Public Class clsAjustes
    ''' <summary>
    ''' Producto is an Integer here, unlike the other classes, which keep the name in Producto and
    ''' the number in IDProducto.
    ''' </summary>
    Property Producto As Integer
    Property Ajuste As Decimal
End Class
