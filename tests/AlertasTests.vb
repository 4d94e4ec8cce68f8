''' <summary>
''' Edits the alert settings in frmAlertas, saves them and checks what the service stored. It then
''' reopens the form to see an unnamed colour come back, and runs the review query to see the new
''' threshold and colour applied to its cells. The service's configuration is shared by every test,
''' so the original is read first and written back in Finally.
''' </summary>
Public Class AlertasTests
    Sub New()
        UsarServicioLocal()
    End Sub

    <Fact>
    Sub Guardar_EnviaLasAlertasEditadas_YRevisionColoreaConEllas()
        ' Kept so that the Finally block can restore the shared configuration even when an
        ' assertion fails part way.
        Dim Original = ws.ObtenerConfiguracion
        Try
            Using f As New frmAlertas
                f.Show()
                Dim Alertas = Controles(Of usrConfiguracionAlerta)(f)
                ' There are two alert controls, in this order, each labelled with its column name
                ' in upper case.
                Assert.Equal({"DIFERENCIALIQ", "DIFINV"}, Alertas.Select(Function(a) a.Label1.Text))
                Assert.Equal("Mayor", Alertas(0).ComboBox1.Text)
                Alertas(0).TextBox1.Text = "150"
                Alertas(0).ComboBox1.Text = "Mayor o igual"
                ' A colour picked in the dialog has no name.
                Alertas(1).PictureBox2.BackColor = Color.FromArgb(128, 0, 192)
                ' Only the service's confirmation is expected, so saving raises no other message
                ' box.
                Dim Textos = Responder(Sub() f.btnGuardar.PerformClick())
                Assert.Equal({"Configuracion guardada"}, Textos)
            End Using
            Dim Guardada = ws.ObtenerConfiguracion.Alertas(0)
            ' Worked values: the "Mayor o igual" choice is stored as Tipo 4, the threshold as 150,
            ' and the first alert's back colour stays "Red".
            Assert.Equal({"DiferenciaLiq", "4", "150", "Red"}, {Guardada.Columna, Guardada.Tipo.ToString, Guardada.Valor.ToString, Guardada.BackColor})
            Using f As New frmAlertas
                f.Show()
                ' Compared through ToArgb because a Color built from ARGB values is not Equal to a
                ' named colour with the same components. This checks that the picked colour comes
                ' back on reload.
                Assert.Equal(Color.FromArgb(128, 0, 192).ToArgb, Controles(Of usrConfiguracionAlerta)(f)(1).PictureBox2.BackColor.ToArgb)
            End Using
            Using r = RevisionTests.Consultar()
                ' With the edited threshold of 150 and "Mayor o igual", the Magna cell of
                ' 2026-12-01 is expected not to be painted red.
                Assert.NotEqual(Color.Red, RevisionTests.Fila(r, "2026-12-01", "Magna").Cells("DiferenciaLiq").Style.BackColor)
                ' The second alert's unnamed colour shows as the fore colour of the DifInv cell on
                ' 2026-12-02.
                Assert.Equal(Color.FromArgb(128, 0, 192).ToArgb, RevisionTests.Fila(r, "2026-12-02", "Magna").Cells("DifInv").Style.ForeColor.ToArgb)
            End Using
        Finally
            ws.GuardarConfiguracion(Original)
        End Try
    End Sub
End Class
