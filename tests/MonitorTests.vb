''' <summary>
''' Loads the monitor form with the user's stations and waits for its Termino event before looking
''' at the tiles. The first test changes the month and year combos on the ctrHome panel and checks
''' the refreshed counts and the rebuilt calendar. A click on a tile marks its days on that
''' calendar, the zone filter hides the other zones, and removing and adding pages keeps every page
''' name distinct. The second test uses a service object with no service behind it and expects one
''' message on load and one on a month change.
''' </summary>
Public Class MonitorTests
    Sub New()
        UsarServicioLocal()
    End Sub

    <Fact>
    Sub Monitor_CuentaLasCapturasDelMes_YElCalendarioMarcaLosDiasFaltantes()
        Dim Terminado = False
        Using f As New frmMonitor With {.ws = ws, .Estaciones = ws.ObtenerEstaciones(strUsuario), .Size = New Size(1200, 800)}
            AddHandler f.Termino, Sub() Terminado = True
            f.Show()
            ' Loading finishes in the background; Esperar waits until Termino has set the flag.
            Esperar(Function() Terminado)
            Dim Tiles = Controles(Of ctrBotonEstacion)(f)
            Assert.Equal({"ES101", "ES102", "ES201", "ES301", "ES501"}, Tiles.Select(Function(t) t.Estacion).OrderBy(Function(x) x))

            ' The sample month, December 2026: changing the combos refreshes the counts and
            ' rebuilds the calendar, whose old days are let go.
            Dim Home = Controles(Of ctrHome)(f).Single
            Dim DiaAnterior = Controles(Of UDia)(f).First
            ' The month is first moved off whatever it is now, so the later assignment of "12" is
            ' a real change and raises the refresh.
            Home.cmbMes.SelectedValue = If(Now.Month = 11, "10", "11")
            Home.cmbanio.SelectedValue = "2026"
            Home.cmbMes.SelectedValue = "12"
            Dim Monterrey = Tiles.Single(Function(t) t.Estacion = "ES102")
            ' Days owed: in December 2026 itself, only the days before today count; for example,
            ' on 10 December it is 9. In any other month it is all 31.
            Dim Debidos = If(Now.Year = 2026 AndAlso Now.Month = 12, Now.Day - 1, 31)
            Assert.Equal("02", Monterrey.lblCapturas.Text)
            Assert.Equal(Debidos.ToString.PadLeft(2, "0"c), Monterrey.lblTotal.Text)
            ' Two captures against that many owed days gives the close_delete icon.
            Assert.Equal("close_delete", Monterrey.PictureBox1.Image.Tag)
            Assert.Equal("DICIEMBRE", Monterrey.lblMes.Text)
            Assert.True(DiaAnterior.IsDisposed)

            ' This calls the tile's mouse-up handler directly with a left click at 5,5, which
            ' loads that station's days into the calendar.
            Llamar(Monterrey, "ctrBotonEstacion_MouseUp", Monterrey, New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
            Dim Dias = Controles(Of UDia)(f).ToDictionary(Function(d) d.Dia, Function(d) d.PictureBox1.Image.Tag)
            Assert.Equal(31, Dias.Count)
            ' Days 1 and 2 are the two captures and show check; day 3 has none and shows
            ' close_delete.
            Assert.Equal({"check", "check", "close_delete"}, {Dias(1), Dias(2), Dias(3)})
            Assert.Equal("ES102", Home.Label1.Text)

            ' Button1 returns the panel from the single station to the general monitor title.
            Home.Button1.PerformClick()
            Assert.Equal("Monitor de Captura de Estadisticas", Home.Label1.Text)
            Home.cmbFiltro.SelectedItem = "Zona Golfo"
            Assert.Equal({"Zona Golfo"}, Controles(Of ctrEstaciones)(f).Where(Function(z) z.Visible).Select(Function(z) z.Text))

            ' A page added after another was removed takes an id of its own.
            Home.QuitarPagina(1)
            Home.AgregarPagina()
            Dim Ids = Home.panelControles.Controls.Cast(Of Control).Select(Function(p) p.Name).ToList
            Assert.Equal(Ids.Distinct.Count, Ids.Count)
        End Using
    End Sub

    <Fact>
    Sub Monitor_SinServicio_AvisaAlCargarYAlCambiarDeMes()
        Dim Terminado = False
        Dim SinServicio As New wsEstadistica.wsEstadistica With {.Url = UrlSinServicio}
        Using f As New frmMonitor With {.ws = SinServicio, .Estaciones = ws.ObtenerEstaciones(strUsuario)}
            AddHandler f.Termino, Sub() Terminado = True
            Dim Textos = Responder(Sub()
                                       f.Show()
                                       Esperar(Function() Terminado)
                                   End Sub)
            ' A failed load shows exactly one message rather than one per station.
            Assert.Single(Textos)
            Dim Home = Controles(Of ctrHome)(f).Single
            Textos = Responder(Sub() Home.cmbMes.SelectedValue = If(Now.Month = 12, "11", "12"))
            Assert.Single(Textos)
        End Using
    End Sub
End Class
