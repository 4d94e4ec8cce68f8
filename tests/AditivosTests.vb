''' <summary>
''' Checks the additives form against the local service and on a hand-built table. Querying the
''' month turns the days into columns, with one block per station: a row for the station name
''' followed by four measure rows. An empty year gives exactly one warning and leaves the grid
''' empty. A day 0 becomes a column of its own and leaves the label column intact.
''' </summary>
Public Class AditivosTests
    Sub New()
        ' xUnit builds a new instance for every test, so each test starts with the proxy pointed
        ' at the service address taken from the test assembly's config.
        UsarServicioLocal()
    End Sub

    <Fact>
    Sub Consultar_PivoteaLosDiasEnColumnasConUnBloquePorEstacion()
        Using f As New frmAditivos
            f.Show()
            f.ComboBox1.SelectedValue = "12"
            f.TextBox1.Text = "2026"
            f.Button1.PerformClick()
            Dim Grid = f.RgPivotTable1.DataGridView1
            ' Column 0 holds the labels, so the index of a station name in this list is also the
            ' row index of its block in the grid.
            Dim Etiquetas = Columna(Grid, 0).Cast(Of String).ToList
            Dim i = Etiquetas.IndexOf("Monterrey")
            ' Each block runs in this order, so the measure rows sit at fixed offsets from the
            ' station row: i+1 is Aditivos and i+3 is Lubricantes.
            Assert.Equal({"Monterrey", "Aditivos", "Aditivos_Pesos", "Lubricantes", "Lubricantes_Pesos"}, Etiquetas.Skip(i).Take(5))
            ' The cells are read by column name, and the day number is the column name, so "1" and
            ' "2" are days 1 and 2. Their values are expected as text.
            Assert.Equal({"12", "8"}, {Grid.Rows(i + 1).Cells("1").Value, Grid.Rows(i + 1).Cells("2").Value})
            Assert.Equal({"5", "0"}, {Grid.Rows(i + 3).Cells("1").Value, Grid.Rows(i + 3).Cells("2").Value})
            ' Veracruz plus 4 is that block's Lubricantes_Pesos row, expected to hold 570 on day
            ' 1.
            Assert.Equal("570", Grid.Rows(Etiquetas.IndexOf("Veracruz") + 4).Cells("1").Value)
        End Using
    End Sub

    <Fact>
    Sub Consultar_SinAnio_AvisaYNoConsulta()
        Using f As New frmAditivos
            f.Show()
            f.TextBox1.Text = ""
            ' Responder answers every message box and returns their texts. A single text with no
            ' rows shows the form warned and did not fill the grid.
            Dim Textos = Responder(Sub() f.Button1.PerformClick())
            Assert.Single(Textos)
            Assert.Equal(0, f.RgPivotTable1.DataGridView1.Rows.Count)
        End Using
    End Sub

    <Fact>
    Sub Procesar_DiaCero_EsUnaColumnaMasYNoPisaLasEtiquetas()
        ' The table is built by hand instead of coming from the service. Dia is an integer column,
        ' so 0 reaches the pivot as a real day value, here 4 units on day 0 and 6 on day 1.
        Dim dt As New DataTable
        dt.Columns.Add("Estacion")
        dt.Columns.Add("Dia", GetType(Integer))
        dt.Columns.Add("Aditivos")
        dt.Rows.Add("Monterrey", 0, "4")
        dt.Rows.Add("Monterrey", 1, "6")
        Using f As New frmAditivos
            f.Show()
            Dim p = f.RgPivotTable1
            p.DataSource = dt
            p.ColumnaPivote = "Dia"
            p.ColumnaGrupo = "Estacion"
            p.ColumnaExcentas = New List(Of String)
            p.Procesar()
            ' Column 0 still holds the group name and the measure name, so the pivoted day 0,
            ' whose column is named "0", has not overwritten the label column at index 0.
            Assert.Equal({"Monterrey", "Aditivos"}, Columna(p.DataGridView1, 0))
            Assert.Equal({"4", "6"}, {p.DataGridView1.Rows(1).Cells("0").Value, p.DataGridView1.Rows(1).Cells("1").Value})
        End Using
    End Sub
End Class
