''' <summary>
''' Edits the alert rules of the service's configuration, one usrConfiguracionAlerta per alert.
''' </summary>
Public Class frmAlertas
    Inherits Form

    ''' <summary>
    ''' Load fetches this object and a save sends it back whole; only its Alertas array is replaced
    ''' by the editors' values.
    ''' </summary>
    Private Configuracion As wsEstadistica.clsConfiguracion
    Friend Panel As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .AutoScroll = True}
    Friend WithEvents btnGuardar As New Button With {.Text = "GUARDAR", .Dock = DockStyle.Bottom}

    Public Sub New()
        Text = "Alertas"
        ClientSize = New Size(620, 500)
        Controls.Add(Panel)
        Controls.Add(btnGuardar)
    End Sub

    Private Sub frmAlertas_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Configuracion = ws.ObtenerConfiguracion
        ' Each alert gets one editor, added in the service's order; Inicio runs after the control
        ' joins the panel and before Alerta is set.
        For Each a In Configuracion.Alertas
            Dim ctr As New usrConfiguracionAlerta
            Panel.Controls.Add(ctr)
            ctr.Inicio()
            ctr.Alerta = a
        Next
    End Sub

    Private Sub btnGuardar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnGuardar.Click
        ' The editors are read back in panel order, so the saved array keeps the loaded order.
        Configuracion.Alertas = Panel.Controls.OfType(Of usrConfiguracionAlerta).Select(Function(c) c.Alerta).ToArray
        MessageBox.Show(ws.GuardarConfiguracion(Configuracion).Mensaje, "Alertas")
    End Sub
End Class
