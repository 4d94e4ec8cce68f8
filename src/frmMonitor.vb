' Shows monthly statistics-capture progress for stations grouped into four zone panels, with a
' calendar page for one station's missing days. On load, and again whenever the year or month
' changes, a background worker asks the service for each station's capture count. It collects the
' results in a shared list, which the completion handler then pushes into the zone panels. The
' Estaciones and ws properties must be set before the form loads, because both workers read them.
Imports RG.Functions
Imports System.Threading
Public Class frmMonitor
    Private WithEvents Monitor As New ctrHome
    Private ctrCalendario As New UCalendar
    Private WithEvents ctrZonaNorte As New ctrEstaciones
    Private WithEvents ctrZonaCentro As New ctrEstaciones
    Private WithEvents ctrZonaPeninsular As New ctrEstaciones
    Private WithEvents ctrZonaGolfo As New ctrEstaciones
    ''' <summary>
    ''' Both workers clear and refill this list, and their completion handlers read it back on the
    ''' UI thread.
    ''' </summary>
    Private InformacionEstaciones As New List(Of InfoEstaciones)
    Public Event Termino()
    Public Property Estaciones As wsEstadistica.clsEstacionEstadistica()
    Public Property ws As wsEstadistica.wsEstadistica
    ''' <summary>
    ''' The year and month being viewed; they start at the current date and are changed by the
    ''' Monitor's year and month events.
    ''' </summary>
    Private AnioSeleccionado As Integer
    Private MesSeleccionado As Integer
    ''' <summary>
    ''' Modal wait dialog shown while the second worker runs; BackgroundWorker2's completion handler
    ''' closes it.
    ''' </summary>
    Private frm As New frmWait

    ''' <summary>
    ''' The panels and calendar are configured here, but they are only placed into the Monitor after
    ''' the first worker finishes.
    ''' </summary>
    Private Sub frmMonitor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Monitor.Titulo = "Monitor de Captura de Estadisticas"
        Monitor.Inicia()
        ctrZonaNorte.Titulo = "Zona Norte"
        ctrZonaCentro.Titulo = "Zona Centro"
        ctrZonaGolfo.Titulo = "Zona Golfo"
        ctrZonaPeninsular.Titulo = "Zona Peninsular"
        AnioSeleccionado = Now.Year
        MesSeleccionado = Now.Month
        ctrCalendario.year = AnioSeleccionado
        ctrCalendario.Mes = MesSeleccionado
        BackgroundWorker1.RunWorkerAsync()
    End Sub
    ''' <summary>
    ''' Maps 1–12 to Spanish month names in capitals; any other value gives "Desconocido".
    ''' </summary>
    Private Function NombreMes(ByVal Mes As Integer) As String
        Select Case Mes
            Case 1
                Return "ENERO"
            Case 2
                Return "FEBRERO"
            Case 3
                Return "MARZO"
            Case 4
                Return "ABRIL"
            Case 5
                Return "MAYO"
            Case 6
                Return "JUNIO"
            Case 7
                Return "JULIO"
            Case 8
                Return "AGOSTO"
            Case 9
                Return "SEPTIEMBRE"
            Case 10
                Return "OCTUBRE"
            Case 11
                Return "NOVIEMBRE"
            Case 12
                Return "DICIEMBRE"
        End Select
        Return "Desconocido"
    End Function

    ''' <summary>
    ''' One handler serves all four zone panels. It resets the calendar, marks the selected
    ''' station's missing days for the viewed month, then switches to page 2 under the station's
    ''' name.
    ''' </summary>
    Private Sub ctrZonaNorte_EstacionPresionada(ByVal sender As ObroTo.ctrBotonEstacion) Handles ctrZonaNorte.EstacionPresionada, ctrZonaPeninsular.EstacionPresionada, ctrZonaGolfo.EstacionPresionada, ctrZonaCentro.EstacionPresionada
        ctrCalendario.Reinicia_Dia()
        ' The "ES" prefix added when stations are placed is stripped back to the number, so "ES12"
        ' queries station 12.
        For Each f In ws.DiasFaltantes(CInt(sender.Estacion.Replace("ES", "")), MesSeleccionado, AnioSeleccionado)
            ' Each returned day is formatted to "yyyy-MM-dd" and parsed again, which keeps only
            ' the date part.
            ctrCalendario.Asigna_Dia(CDate(Format(CDate(f), "yyyy-MM-dd")), False)
        Next
        ctrCalendario.AcomodaControles()
        Monitor.SeleccionaPagina(2)
        Monitor.Titulo = sender.Estacion
    End Sub

    ''' <summary>
    ''' Runs off the UI thread and touches only the shared list and the service, not any control.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        InformacionEstaciones.Clear()
        For Each estacion In Estaciones
            Dim info As New InfoEstaciones
            With info
                .NoEstacion = estacion.NoEstacion
                .Zona = estacion.Zona
                ' The period is passed as year followed by a two-digit month, so March 2024
                ' becomes "202403".
                .Captura = ws.CapturasMes(estacion.NoEstacion, AnioSeleccionado & MesSeleccionado.ToString.PadLeft(2, "0"c))
                ' For the current month only the days before today are expected, so on the 15th
                ' the total is 14. Any other month expects all its days, for example 29 for
                ' February 2024.
                If MesSeleccionado = Now.Month And Now.Year = AnioSeleccionado Then
                    .Total = Now.Day - 1
                Else
                    .Total = DateTime.DaysInMonth(AnioSeleccionado, MesSeleccionado)
                End If
            End With
            InformacionEstaciones.Add(info)
        Next
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' A failed service call is shown; the stations read before it are still placed.
        If e.Error IsNot Nothing Then MessageBox.Show(e.Error.Message, "Monitor", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ' Stations are first created in their panels, labelled with the current month, which is
        ' the one viewed at load. Stations whose zone is not 1, 2, 3 or 5 are not shown.
        For Each estacion In InformacionEstaciones
            Select Case estacion.Zona
                Case 1 'Zona Norte
                    ctrZonaNorte.AgregarEstacion("ES" & estacion.NoEstacion, NombreMes(Now.Month))
                    ctrZonaNorte.ActualizaDatos("ES" & estacion.NoEstacion, estacion.Captura, estacion.Total, "")
                Case 2 'Zona Golfo
                    ctrZonaGolfo.AgregarEstacion("ES" & estacion.NoEstacion, NombreMes(Now.Month))
                    ctrZonaGolfo.ActualizaDatos("ES" & estacion.NoEstacion, estacion.Captura, estacion.Total, "")
                Case 3 'Zona Centro
                    ctrZonaCentro.AgregarEstacion("ES" & estacion.NoEstacion, NombreMes(Now.Month))
                    ctrZonaCentro.ActualizaDatos("ES" & estacion.NoEstacion, estacion.Captura, estacion.Total, "")
                Case 5 'Zona Peninsular
                    ctrZonaPeninsular.AgregarEstacion("ES" & estacion.NoEstacion, NombreMes(Now.Month))
                    ctrZonaPeninsular.ActualizaDatos("ES" & estacion.NoEstacion, estacion.Captura, estacion.Total, "")
            End Select
        Next
        ' Page 1 holds the four zone panels docked left; page 2 holds the calendar. Page 1 is
        ' shown first.
        With Monitor
            .AgregarPagina(True)
            .AgregarPagina(False)
            .AgregarControl(ctrZonaNorte, 1, DockStyle.Left)
            .AgregarControl(ctrZonaGolfo, 1, DockStyle.Left)
            .AgregarControl(ctrZonaCentro, 1, DockStyle.Left)
            .AgregarControl(ctrZonaPeninsular, 1, DockStyle.Left)
            .AgregarControl(ctrCalendario, 2, Windows.Forms.DockStyle.None)
            .SeleccionaPagina(1)
        End With
        ' The Monitor only becomes visible once it has been filled, and Termino then signals that
        ' loading is done.
        Controls.Add(Monitor)
        Monitor.Dock = DockStyle.Fill

        RaiseEvent Termino()
    End Sub
    ''' <summary>
    ''' RunWorkerAsync comes before ShowDialog, so the query runs while the modal dialog blocks here
    ''' until the completion handler closes it.
    ''' </summary>
    Private Sub Monitor_CambioAnio(ByVal Anio As Integer) Handles Monitor.CambioAnio
        AnioSeleccionado = Anio
        frm.Texto = "Consultando..."
        BackgroundWorker2.RunWorkerAsync()
        frm.ShowDialog()
    End Sub
    Private Sub Monitor_CambioMes(ByVal Mes As Integer) Handles Monitor.CambioMes
        MesSeleccionado = Mes
        frm.Texto = "Consultando..."
        BackgroundWorker2.RunWorkerAsync()
        frm.ShowDialog()
    End Sub
    ''' <summary>
    ''' Same collection as BackgroundWorker1, but for the newly selected year or month.
    ''' </summary>
    Private Sub BackgroundWorker2_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker2.DoWork
        InformacionEstaciones.Clear()
        For Each estacion In Estaciones
            Dim info As New InfoEstaciones
            With info
                .NoEstacion = estacion.NoEstacion
                .Zona = estacion.Zona
                .Captura = ws.CapturasMes(estacion.NoEstacion, AnioSeleccionado & MesSeleccionado.ToString.PadLeft(2, "0"c))
                If MesSeleccionado = Now.Month And Now.Year = AnioSeleccionado Then
                    .Total = Now.Day - 1
                Else
                    .Total = DateTime.DaysInMonth(AnioSeleccionado, MesSeleccionado)
                End If
            End With
            InformacionEstaciones.Add(info)
        Next
    End Sub

    Private Sub BackgroundWorker2_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker2.RunWorkerCompleted
        ' A failed service call is shown; stations it didn't reach keep their counts and month.
        If e.Error IsNot Nothing Then MessageBox.Show(e.Error.Message, "Monitor", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ' Stations already exist in their panels, so only their data is updated, now tagged with
        ' the selected month's name.
        For Each estacion In InformacionEstaciones
            Select Case estacion.Zona
                Case 1 'Zona Norte
                    ctrZonaNorte.ActualizaDatos("ES" & estacion.NoEstacion, estacion.Captura, estacion.Total, NombreMes(MesSeleccionado))
                Case 2 'Zona Golfo
                    ctrZonaGolfo.ActualizaDatos("ES" & estacion.NoEstacion, estacion.Captura, estacion.Total, NombreMes(MesSeleccionado))
                Case 3 'Zona Centro
                    ctrZonaCentro.ActualizaDatos("ES" & estacion.NoEstacion, estacion.Captura, estacion.Total, NombreMes(MesSeleccionado))
                Case 5 'Zona Peninsular
                    ctrZonaPeninsular.ActualizaDatos("ES" & estacion.NoEstacion, estacion.Captura, estacion.Total, NombreMes(MesSeleccionado))
            End Select
        Next
        ' The calendar follows the new period so that later station clicks show missing days for
        ' it.
        ctrCalendario.year = AnioSeleccionado
        ctrCalendario.Mes = MesSeleccionado
        frm.Cerrar()
    End Sub

    ''' <summary>
    ''' Returning to page 1 restores the general title that a station selection replaced.
    ''' </summary>
    Private Sub Monitor_RegresaInicio() Handles Monitor.RegresaInicio
        Monitor.Titulo = "Monitor de Captura de Estadisticas"
    End Sub
End Class
