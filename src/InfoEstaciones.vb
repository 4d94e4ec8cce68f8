''' <summary>
''' Holds one station's zone, number, captured count and expected total for a month.
''' </summary>
Public Class InfoEstaciones
    Public Property Zona As Integer
    Public Property NoEstacion As Integer
    Public Property Captura As Integer
    Public Property Total As Integer
End Class
