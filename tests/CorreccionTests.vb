''' <summary>
''' Drives the correction form through consult, edit and save against the local service, then checks
''' that the form reports a missing service. The first test consults a station and day with Button2,
''' edits the litres and saves with Button1. It reads the stored day back through ws and checks that
''' a save with unreadable litres leaves that day unchanged. The second test points the calls at an
''' address with no service.
''' </summary>
Public Class CorreccionTests
    Sub New()
        UsarServicioLocal()
    End Sub

    <Fact>
    Sub Consultar_LlenaLaEstadisticaGuardada_YGuardar_LaReemplaza()
        Using f As New frmCorreccion
            f.Show()
            f.ComboBox1.SelectedValue = 201
            f.dtFecha.Value = #12/1/2026#
            ' Button2 consults the chosen station and day; the grids are filled from what the
            ' service has stored.
            f.Button2.PerformClick()
            Assert.Equal("Ana", f.txtResponsable.Text)
            Assert.Equal({"Diesel"}, Columna(f.dgVentas, 0))
            Assert.Equal({"7000"}, Columna(f.dgVentas, 1))
            Assert.Equal("3", f.txtUnidadesLubricantes.Text)
            Assert.Equal("0", f.txtUnidadesAditivos.Text)
            ' With no adjustments stored, one zero row per product is offered.
            Assert.Equal({"Premium", "Magna", "Diesel"}, Columna(f.dgAjustes, 0))

            f.dgVentas.Rows(0).Cells(1).Value = "7100.5"
            ' Responder runs the click and returns the texts of the messages it shows; the last
            ' one is the save's outcome.
            Dim Textos = Responder(Sub() f.Button1.PerformClick())
            Assert.StartsWith("Estadistica guardada", Textos.Last)

            f.Button2.PerformClick()
            ' Consulting twice in a row still gives a single sales row, so each consult replaces
            ' the grid contents rather than appending to them.
            f.Button2.PerformClick()
            Assert.Equal({"7100.5"}, Columna(f.dgVentas, 1))
            ' The three zero adjustment rows the form offered were saved along with the edited
            ' litres.
            Assert.Equal({0D, 0D, 0D}, ws.ObtenerEstadistica("20261201", 201).Ajustes.Select(Function(a) a.Ajuste))

            ' Litres that can't be read fail the save, and the stored day stays as it was.
            f.dgVentas.Rows(0).Cells(1).Value = "siete mil"
            Textos = Responder(Sub() f.Button1.PerformClick())
            Assert.DoesNotContain("guardada", Textos.Last)
            ' The stored litres are still the earlier 7100.5.
            Assert.Equal({7100.5D}, ws.ObtenerEstadistica("20261201", 201).Ventas.Select(Function(v) v.Litros))
        End Using
    End Sub

    <Fact>
    Sub Consultar_SinServicio_AvisaYNoDesbloquea()
        Using f As New frmCorreccion
            f.Show()
            f.ComboBox1.SelectedValue = 201
            ' Exactly one message is shown, and the grid stays disabled because nothing was
            ' loaded.
            Assert.Single(ResponderSinServicio(Sub() f.Button2.PerformClick()))
            Assert.False(f.dgVentas.Enabled)
        End Using
    End Sub
End Class
