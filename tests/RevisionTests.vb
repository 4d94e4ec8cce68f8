''' <summary>
''' Opens the revision form for 1 to 2 December 2026 and checks the contents of its grid, its
''' colours, and its grouping by double-click. The shared Consultar and Fila helpers open and
''' consult the form and pick one row of station 102 by date and product. Fila uses Single, so it
''' fails when no row or more than one row matches. The double-click and the click on the group icon
''' call the grid's handlers directly with computed positions. A final test expects one message and
''' an empty grid when there is no service.
''' </summary>
Public Class RevisionTests
    Sub New()
        UsarServicioLocal()
    End Sub

    ''' <summary>
    ''' Opens Revisión with every zone and station and consults the first two sample days.
    ''' </summary>
    Friend Shared Function Consultar() As frmRevision
        Dim f As New frmRevision With {.Size = New Size(1200, 700)}
        f.Show()
        f.DateTimePicker1.Value = #12/1/2026#
        f.DateTimePicker2.Value = #12/2/2026#
        ' Button1 runs the consultation with the zones and stations the form selects by default.
        f.Button1.PerformClick()
        Return f
    End Function

    Friend Shared Function Fila(ByVal f As frmRevision, ByVal Fecha As String, ByVal Producto As String) As DataGridViewRow
        Return f.RgGrid1.Rows.Cast(Of DataGridViewRow).Single(Function(r) r.Cells("NoEstacion").Value = 102 AndAlso r.Cells("Fecha").Value = Fecha AndAlso r.Cells("Producto").Value = Producto)
    End Function

    <Fact>
    Sub Consultar_ColoreaRedondea_YAgruparPorColumnaColapsaYExpande()
        Using f = Consultar()
            ' Sorting on x <> "Todas" puts Todas first, since False sorts before True, and keeps
            ' the other zones in their order.
            Assert.Equal({"Todas", "Norte", "Golfo", "Centro", "Peninsular"}, CType(f.ComboBox2.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) r("strZona")).OrderBy(Function(x) x <> "Todas"))
            Assert.Equal(6, CType(f.ComboBox1.DataSource, DataTable).Rows.Count)
            Assert.Equal(5, f.RgGrid1.Rows.Count)
            Dim Magna = Fila(f, "2026-12-01", "Magna")
            Assert.Equal(9800D, Magna.Cells("Ventas").Value)
            Assert.Equal(Color.Green, Magna.Cells("Producto").Style.BackColor)
            Assert.Equal(Color.Red, Magna.Cells("DiferenciaLiq").Style.BackColor)
            Dim Magna2 = Fila(f, "2026-12-02", "Magna")
            ' The inventory difference comes back rounded to one decimal, and a value like -149.2
            ' is coloured yellow.
            Assert.Equal(-149.2D, Magna2.Cells("DifInv").Value)
            Assert.Equal(Color.Yellow, Magna2.Cells("DifInv").Style.BackColor)
            Assert.NotEqual(Color.Red, Fila(f, "2026-12-01", "Premium").Cells("DiferenciaLiq").Style.BackColor)

            ' Grouping by the first column hides it; the icon then sits in the first column shown.
            Dim Encabezado = f.RgGrid1.GetColumnDisplayRectangle(0, False)
            ' A double-click inside the header of column 0 groups the grid by that column.
            Llamar(f.RgGrid1, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, Encabezado.X + 5, Encabezado.Y + 5, 0))
            Dim Filas = f.RgGrid1.Rows.Cast(Of RGGridRow).ToList
            Dim Grupos = Filas.Where(Function(r) r.IsGroupRow).ToList
            Assert.Equal({"Golfo", "Norte"}, Grupos.Select(Function(g) g.Group.Text))
            ' The five rows split into 1 for Golfo and 4 for Norte.
            Assert.Equal({1, 4}, Grupos.Select(Function(g) g.Group.ItemCount))
            Assert.False(f.RgGrid1.Columns(0).Visible)
            ' Cell colours survive the regrouping.
            Assert.Equal(Color.Red, Fila(f, "2026-12-01", "Magna").Cells("DiferenciaLiq").Style.BackColor)

            ' Column 0 is hidden, so the icon is in column 1, 8 pixels in and 12 above the bottom
            ' of the Norte group row.
            Dim Icono As New DataGridViewCellMouseEventArgs(1, Grupos(1).Index, 8, Grupos(1).Height - 12, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
            Llamar(f.RgGrid1, "OnCellMouseDown", Icono)
            Assert.True(Grupos(1).Group.Collapsed)
            ' Collapsing Norte hides its four rows; only the Golfo row stays visible.
            Assert.Equal({True, False, False, False, False}, Filas.Where(Function(r) Not r.IsGroupRow).Select(Function(r) r.Visible))
            ' A second press on the same spot expands the group again.
            Llamar(f.RgGrid1, "OnCellMouseDown", Icono)
            Assert.True(Filas.All(Function(r) r.Visible))
        End Using
    End Sub

    <Fact>
    Sub Consultar_SinServicio_AvisaYDejaLaTablaVacia()
        Using f As New frmRevision
            f.Show()
            ' Exactly one message is shown, and the grid stays empty.
            Assert.Single(ResponderSinServicio(Sub() f.Button1.PerformClick()))
            Assert.Equal(0, f.RgGrid1.Rows.Count)
        End Using
    End Sub
End Class
