''' <summary>
''' The rules the screens rest on, each through the program's own classes.
''' </summary>
Public Class ReglasTests
    <Fact>
    Sub Encripcion_DescifraLaLineaDeConexion_YQuitaLasComillas()
        Dim Linea = IO.File.ReadLines(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Conexion.txt"), Text.Encoding.UTF8).First
        Assert.Equal("Data Source=localhost;Initial Catalog=ua;User Id=obroto;Password=obroto", Encripcion.Cifrar(Linea, Encripcion.Enumeraciones.Decript))
        ' Both single and double quotes are stripped on decryption, so 'a"b' comes back as ab.
        Dim Cifrada = Encripcion.Cifrar("Password='a""b'", Encripcion.Enumeraciones.Encript)
        Assert.Equal("Password=ab", Encripcion.Cifrar(Cifrada, Encripcion.Enumeraciones.Decript))
    End Sub

    <Fact>
    Sub Procesos_LeeCadaProcedimientoDelDia_YUnDiaSinDatosDaTablasVacias()
        ' Procesos is created by Inicia, so it has to run before any procedure is read.
        ModGlobal.Inicia()
        ' Each inventory row joins the product number and its volume, with the volume kept at two
        ' decimals.
        Assert.Equal({"1|14800.00", "2|31250.50", "3|18400.00"}, Procesos.Inventarios(#12/10/2026#).Rows.Cast(Of DataRow).Select(Function(r) r("Producto") & "|" & r("Volumen")))
        Assert.Equal(6, Procesos.Condensados(#12/10/2026#).Rows.Count)
        ' A day with no data gives a table with no rows rather than a missing table.
        Assert.Equal(0, Procesos.Totalizadores(#12/9/2026#).Rows.Count)
        Assert.Equal(0, Procesos.Ajustes(#12/11/2026#).Rows.Count)
    End Sub

    <Fact>
    Sub RGGrid_AgrupaCadaTramoDeValoresIguales_YClearGroupsLosQuita()
        Dim dt As New DataTable
        dt.Columns.Add("Zona")
        ' The values A, A, B, A make two runs of A split by a B.
        For Each z In {"A", "A", "B", "A"}
            dt.Rows.Add(z)
        Next
        ' AllowUserToAddRows is off, so the grid holds exactly the four data rows with no new-row
        ' placeholder.
        Using f As New Form, g As New RGGrid With {.AllowUserToAddRows = False}
            f.Controls.Add(g)
            f.Show()
            g.BindData(dt, "Datos")
            g.GroupTemplate.Column = g.Columns("Zona")
            g.Agrupar()
            Dim Grupos = g.Rows.Cast(Of RGGridRow).Where(Function(r) r.IsGroupRow).Select(Function(r) r.Group)
            ' Grouping follows runs of equal neighbouring values rather than distinct values, so A
            ' appears twice, with counts 2, 1 and 1.
            Assert.Equal({"A", "B", "A"}, Grupos.Select(Function(x) x.Text))
            Assert.Equal({2, 1, 1}, Grupos.Select(Function(x) x.ItemCount))
            g.ClearGroups()
            ' ClearGroups removes the group rows and leaves only the four data rows.
            Assert.Equal(4, g.Rows.Count)
            Assert.True(g.Rows.Cast(Of RGGridRow).All(Function(r) r.Group Is Nothing))
            ' Binding Nothing clears the columns as well as the rows.
            g.BindData(Nothing, Nothing)
            Assert.Equal(0, g.Columns.Count)
        End Using
    End Sub

    <Fact>
    Sub BotonEstacion_IconoSegunLosDiasQueFaltan()
        Using b As New ctrBotonEstacion
            ' With 30 days owed, the icon depends on how many are still missing.
            b.Totales = 30
            Dim Icono = Function(Capturas As Integer)
                            b.Capturas = Capturas
                            Return b.PictureBox1.Image.Tag
                        End Function
            ' Missing 6 days gives close_delete, missing 5 gives attention, and missing 4 gives
            ' check; capturing more than owed (31) also gives check.
            Assert.Equal({"close_delete", "attention", "check", "check"}, {Icono(24), Icono(25), Icono(26), Icono(31)})
        End Using
    End Sub

    <Fact>
    Sub Estadisticas_RecalculaLaDiferencia_YOmiteAditivosSinUnidades()
        Dim e As New clsEstadisticas(101, "Saltillo", #12/10/2026#, #12/10/2026#, "Luis", #12/10/2026#)
        ' The last argument chooses whether the difference is recalculated: here 10250 minus 10000
        ' gives 250, and the 99 passed in is ignored.
        e.AgregarCompra("R-1", "2", "Magna", 10000D, 1, 10250D, 5, 99D, True)
        ' With False, the given difference of 7 is kept, not 4990 minus 5000.
        e.AgregarCompra("R-2", "3", "Diesel", 5000D, 1, 4990D, 6, 7D, False)
        e.AgregarAditivosLubricantes(0, 120D, clsEstadisticas.Tipos.Aditivos)
        e.AgregarAditivosLubricantes(2, 90D, clsEstadisticas.Tipos.Lubricantes)
        Dim Clase = e.ObtenerClase
        Assert.Equal({250D, 7D}, Clase.Compras.Select(Function(c) c.Diferencia))
        Dim Xml As New Xml.XmlDocument
        Xml.LoadXml(e.ObtenerXMl)
        ' Additives with 0 units are left out of the XML entirely, while lubricants with 2 units
        ' are written with their 90 pesos.
        Assert.Null(Xml.SelectSingleNode("/clsEstadistica/Aditivos"))
        Assert.Equal("90", Xml.SelectSingleNode("/clsEstadistica/Lubricantes/Pesos").InnerText)
    End Sub

    <Fact>
    Sub PivotTable_UnaFilaPorColumnaYGrupo_ConLosDiasComoColumnas()
        Dim dt As New DataTable
        dt.Columns.Add("Estacion")
        dt.Columns.Add("Dia", GetType(Integer))
        dt.Columns.Add("Mes", GetType(Integer))
        dt.Columns.Add("Aditivos", GetType(Integer))
        dt.Rows.Add("Uno", 10, 12, 4)
        dt.Rows.Add("Uno", 2, 12, 5)
        dt.Rows.Add("Dos", 2, 12, 6)
        ' Days become the columns and stations the groups; Mes is excluded, so it gives neither a
        ' column nor a row.
        Using f As New Form, p As New RGPivotTable With {.DataSource = dt, .ColumnaPivote = "Dia", .ColumnaGrupo = "Estacion", .ColumnaExcentas = New List(Of String) From {"Mes"}}
            f.Controls.Add(p)
            f.Show()
            p.Procesar()
            Dim g = p.DataGridView1
            ' The first column holds the row labels, and the day columns are ordered by number, so
            ' 2 comes before 10.
            Assert.Equal({"", "2", "10"}, g.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.HeaderText))
            ' Each station gets a heading row followed by one row for each remaining value column,
            ' here Aditivos.
            Assert.Equal({"Uno", "Aditivos", "Dos", "Aditivos"}, Columna(g, 0))
            ' Station Uno's Aditivos row takes 5 for day 2 and 4 for day 10 from its two source
            ' rows.
            Assert.Equal({"5", "4"}, {g.Rows(1).Cells("2").Value, g.Rows(1).Cells("10").Value})
            Assert.Equal("6", g.Rows(3).Cells("2").Value)
        End Using
    End Sub

    <Fact>
    Sub Calendario_DiasDelMesEnSuDiaDeLaSemana_YAsignaDiaSoloDelMesMostrado()
        Using c As New UCalendar
            c.year = 2026
            c.Mes = 12
            ' Every day of the month is a UDia inside the calendar's base layout.
            Dim Dias = c.base.Controls.OfType(Of UDia).ToList
            Assert.Equal(31, Dias.Count)
            ' 1 December 2026 is a Tuesday: column 2 under Martes.
            Assert.Equal(New TableLayoutPanelCellPosition(2, 1), c.base.GetCellPosition(Dias.Single(Function(d) d.Dia = 1)))
            ' A November date is ignored because the calendar shows December, so day 5 keeps its
            ' check.
            c.Asigna_Dia(#11/5/2026#, False)
            ' A December date passed with False marks that day close_delete.
            c.Asigna_Dia(#12/6/2026#, False)
            Assert.Equal({"5|check", "6|close_delete"}, Dias.Where(Function(d) d.Dia = 5 Or d.Dia = 6).Select(Function(d) d.Dia & "|" & d.PictureBox1.Image.Tag))
        End Using
    End Sub
End Class
