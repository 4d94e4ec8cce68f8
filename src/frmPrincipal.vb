''' <summary>
''' The main window: one button per screen. Monitor is a borderless child form, so it opens inside
''' the window; the other screens open in their own.
''' </summary>
Public Class frmPrincipal
    Inherits Form

    Private Botones As New FlowLayoutPanel With {.Dock = DockStyle.Top, .AutoSize = True}
    Private Contenido As New Panel With {.Dock = DockStyle.Fill}

    Public Sub New()
        ' Without a connection Empresa was never fetched, so the title shows the fallback text.
        Text = "ObroTo - " & If(Conexion, Empresa.NombreEstacion, "Sin conexion")
        ClientSize = New Size(1000, 700)
        Controls.Add(Contenido)
        Controls.Add(Botones)
        Agregar("Captura", AddressOf AbreCaptura)
        Agregar("Corrección", Sub() Call New frmCorreccion().Show())
        Agregar("Monitor", AddressOf AbreMonitor)
        Agregar("Revisión", Sub() Call New frmRevision().Show())
        Agregar("Aditivos", Sub() Call New frmAditivos().Show())
        Agregar("Alertas", Sub() Call New frmAlertas().Show())
    End Sub

    ''' <summary>
    ''' Buttons appear in the order of these calls, and each Click runs its action.
    ''' </summary>
    Private Sub Agregar(ByVal Texto As String, ByVal Accion As Action)
        Dim b As New Button With {.Text = Texto, .AutoSize = True}
        AddHandler b.Click, Sub() Accion()
        Botones.Controls.Add(b)
    End Sub

    Private Sub AbreCaptura()
        Dim f As New frmCaptura
        ' The capture form closes itself only when CancelarCierre is False.
        AddHandler f.CapturaGuardada, Sub(CancelarCierre) If Not CancelarCierre Then f.Close()
        f.Show()
    End Sub

    Private Sub AbreMonitor()
        ' Each click replaces any Monitor already in Contenido.
        Contenido.Controls.Clear()
        ' TopLevel False lets the form sit inside Contenido as a control, filling it, with the
        ' shared ws and this user's stations.
        Dim f As New frmMonitor With {.ws = ws, .Estaciones = ws.ObtenerEstaciones(strUsuario), .TopLevel = False, .Dock = DockStyle.Fill}
        Contenido.Controls.Add(f)
        f.Show()
    End Sub
End Class
