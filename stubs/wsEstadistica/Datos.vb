' Stand-in for the central statistics SOAP service: the shape of its data file, Datos.xml.
Public Class Datos
    Public Property Zonas As Zona()
    Public Property Estaciones As clsEstacionEstadistica()
    Public Property Usuarios As Usuario()
    Public Property Configuracion As clsConfiguracion
    Public Property TiposAlertas As clsTipoAlerta()
    Public Property Estadisticas As clsEstadistica()
End Class

Public Class Zona
    Public Property Numero As Integer
    Public Property Nombre As String
End Class

''' <summary>
''' A user and the station that is theirs.
''' </summary>
Public Class Usuario
    Public Property Nombre As String
    Public Property NoEstacion As Integer
End Class
