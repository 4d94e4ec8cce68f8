''' <summary>
''' A flow layout panel that carries one extra Boolean flag, Filtros.
''' </summary>
Public Class HPagina
    Inherits FlowLayoutPanel
    Public Property Filtros As Boolean
End Class
