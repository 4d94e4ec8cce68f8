''' <summary>
''' Lets the user pick a zone, a station in it and a date range, then fetches a statistics summary
''' from the web service on a BackgroundWorker while a modal wait dialog is shown, and shows the
''' result in RgGrid1. Picking a zone reloads the station list, and each list gets an extra "Todas"
''' entry with value 0. The query inputs are copied into fields before the worker starts. The result
''' lives in ds: the worker fills it, the completion handler binds it, and a header double-click
''' later re-sorts and groups it. After each binding, DiseñoColumnas and then DiseñoCeldas reapply
''' the layout, product colours, configured rounding and alert colours.
''' </summary>
Public Class frmRevision

    ''' <summary>
    ''' Holds the column rounding rules and colour alerts that DiseñoCeldas reads; it is replaced by
    ''' the service copy at the end of Load.
    ''' </summary>
    Dim Configuracion As New wsEstadistica.clsConfiguracion
    ''' <summary>
    ''' A single wait dialog is reused for every query, and its ShowDialog result decides whether
    ''' the grid gets styled.
    ''' </summary>
    Dim frm As New frmWait
    ''' <summary>
    ''' These fields are a snapshot of control values taken on the UI thread, so DoWork never reads
    ''' controls from the worker thread.
    ''' </summary>
    Dim EstacionSeleccionada As Integer
    Dim ZonaSeleccionada As Integer
    Dim FechaInicial As Date
    Dim FechaFinal As Date
    ''' <summary>
    ''' Holds at most one table, "Datos", with the raw query result; the header double-click
    ''' re-sorts from it, so each regrouping starts from unrounded, unstyled values.
    ''' </summary>
    Dim ds As New DataSet

    Private Sub frmRevision_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The extra row writes 0 and "Todas" by position into the third and fourth columns of the
        ' zone table, and selecting value 0 below picks that row.
        Dim dt As DataTable = ConvertToDataTable(ws.ListaZonas)
        Dim dr As DataRow = dt.NewRow

        DiseñoGrid()

        dr.Item(2) = 0
        dr.Item(3) = "Todas"

        dt.Rows.Add(dr)

        ComboBox2.DataSource = dt
        ComboBox2.DisplayMember = "strZona"
        ComboBox2.ValueMember = "intZona"
        ' Changing the selection raises SelectedValueChanged, which fills the station list for the
        ' chosen zone entry.
        ComboBox2.SelectedValue = 0

        ' This is read only when a query result is styled, so loading it after the combos is
        ' enough.
        Configuracion = ws.ObtenerConfiguracion

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        frm.Texto = "Consultando..."

        ' Selecting "Todas" in either list passes 0 as the value.
        EstacionSeleccionada = ComboBox1.SelectedValue
        ZonaSeleccionada = ComboBox2.SelectedValue
        FechaInicial = DateTimePicker1.Value
        FechaFinal = DateTimePicker2.Value


        ' The worker is started before ShowDialog because ShowDialog blocks this handler until the
        ' completion handler closes frm.
        BackgroundWorker1.RunWorkerAsync()

        ' Only an OK result styles the grid; on error the completion handler sets Cancel and the
        ' grid is left unbound.
        If frm.ShowDialog = DialogResult.OK Then
            DiseñoColumnas()
            DiseñoCeldas()
        End If

    End Sub

    Private Sub DiseñoColumnas()

        For Each column As DataGridViewColumn In RgGrid1.Columns
            ' Every column is made visible first, which undoes the hiding of a previously grouped
            ' column when this runs again after a rebind.
            column.Visible = True

            If column.Name = "NombreEstacion" Then column.Visible = False

            ' Columns from index 6 on are treated as figures: they are right aligned with fixed
            ' widths, 45 for the two percentage columns and 90 for the rest.
            If column.Index >= 6 Then
                column.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                column.AutoSizeMode = DataGridViewAutoSizeColumnMode.None

                If column.Name = "PorcentajeInv" Then
                    column.HeaderText = "%"
                    column.Width = 45
                ElseIf column.Name = "AcumPorcentajeInv" Then
                    column.HeaderText = "%_Acumulado"
                    column.Width = 45
                Else
                    column.Width = 90
                End If

            Else

                ' The first six columns size to their content and are frozen, so they stay in view
                ' while the figures scroll sideways.
                column.AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCellsExceptHeader
                column.Frozen = True
            End If
        Next

    End Sub

    Private Sub DiseñoCeldas()

        For Each row As DataGridViewRow In RgGrid1.Rows
            Dim valor = row.Cells("IdProducto").Value

            ' valor is an Object compared late bound, and IDs other than 1, 2 and 3 keep the
            ' default style.
            If valor = 1 Then
                row.Cells("IdProducto").Style.BackColor = Color.Firebrick
                row.Cells("IdProducto").Style.ForeColor = Color.White
                row.Cells("Producto").Style.BackColor = Color.Firebrick
                row.Cells("Producto").Style.ForeColor = Color.White
            ElseIf valor = 2 Then
                row.Cells("IdProducto").Style.BackColor = Color.Green
                row.Cells("IdProducto").Style.ForeColor = Color.White
                row.Cells("Producto").Style.BackColor = Color.Green
                row.Cells("Producto").Style.ForeColor = Color.White
            ElseIf valor = 3 Then
                row.Cells("IdProducto").Style.BackColor = Color.Black
                row.Cells("IdProducto").Style.ForeColor = Color.White
                row.Cells("Producto").Style.BackColor = Color.Black
                row.Cells("Producto").Style.ForeColor = Color.White
            End If
        Next

        ' Redondeo wins over Decimales. Math.Round on a Decimal rounds halves to even, so 2.5
        ' becomes 2 and 3.5 becomes 4; with CantidadDecimales 1, 4.25 becomes 4.2.
        For Each col In Configuracion.ConfiguracionColumnas

            For Each row As DataGridViewRow In RgGrid1.Rows

                ' A cell that CDec cannot convert, such as a DBNull value, or a column name that
                ' is not in the grid, throws; the cell is left as it is and the loop moves to the
                ' next row.
                Try
                    If col.Redondeo Then
                        row.Cells(col.Columna).Value = Math.Round(CDec(row.Cells(col.Columna).Value), 0)
                    ElseIf col.Decimales Then
                        row.Cells(col.Columna).Value = Math.Round(CDec(row.Cells(col.Columna).Value), col.CantidadDecimales)
                    End If
                Catch ex As Exception

                End Try

            Next
        Next

        ' Alerts run after rounding, so they compare the displayed values: 4.6 rounded to 5
        ' matches an Igual alert with Valor 5. They also run in list order, so a later match on
        ' the same cell overwrites an earlier colour.
        For Each a In Configuracion.Alertas

            For Each row As DataGridViewRow In RgGrid1.Rows
                ' Any failure, such as comparing an empty cell or a colour text that
                ' ColorTranslator cannot parse, stops the styling of this cell for this alert
                ' only.
                Try
                    Select Case a.Tipo

                        Case wsEstadistica.TipoAlerta.Igual

                            If row.Cells(a.Columna).Value = a.Valor Then
                                row.Cells(a.Columna).Style.BackColor = ColorTranslator.FromHtml(a.BackColor)
                                row.Cells(a.Columna).Style.ForeColor = ColorTranslator.FromHtml(a.ForeColor)
                            End If

                        Case wsEstadistica.TipoAlerta.Mayor

                            If row.Cells(a.Columna).Value > a.Valor Then
                                row.Cells(a.Columna).Style.BackColor = ColorTranslator.FromHtml(a.BackColor)
                                row.Cells(a.Columna).Style.ForeColor = ColorTranslator.FromHtml(a.ForeColor)
                            End If

                        Case wsEstadistica.TipoAlerta.Menor

                            If row.Cells(a.Columna).Value < a.Valor Then
                                row.Cells(a.Columna).Style.BackColor = ColorTranslator.FromHtml(a.BackColor)
                                row.Cells(a.Columna).Style.ForeColor = ColorTranslator.FromHtml(a.ForeColor)
                            End If

                        Case wsEstadistica.TipoAlerta.MayorIgual

                            If row.Cells(a.Columna).Value >= a.Valor Then
                                row.Cells(a.Columna).Style.BackColor = ColorTranslator.FromHtml(a.BackColor)
                                row.Cells(a.Columna).Style.ForeColor = ColorTranslator.FromHtml(a.ForeColor)
                            End If

                        Case wsEstadistica.TipoAlerta.MenorIgual

                            If row.Cells(a.Columna).Value <= a.Valor Then
                                row.Cells(a.Columna).Style.BackColor = ColorTranslator.FromHtml(a.BackColor)
                                row.Cells(a.Columna).Style.ForeColor = ColorTranslator.FromHtml(a.ForeColor)
                            End If
                    End Select

                Catch ex As Exception

                End Try
            Next
        Next

    End Sub

    Private Sub RgGrid1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles RgGrid1.CellClick

    End Sub

    Private Sub DiseñoGrid()

        ' This is called from Load and on each zone change; it only sets look and behaviour and
        ' binds no data.
        Me.RgGrid1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        Dim dgvCellStyle1 As New DataGridViewCellStyle() With _
            {
                .BackColor = SystemColors.Window, _
                .Font = New Font("Tahoma", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte)), _
                .ForeColor = SystemColors.ControlText, _
                .SelectionBackColor = SystemColors.Highlight, _
                .SelectionForeColor = SystemColors.HighlightText _
            }
        Me.RgGrid1.DefaultCellStyle = dgvCellStyle1
        ' Using the same style for alternating rows means rows are not striped.
        Me.RgGrid1.AlternatingRowsDefaultCellStyle = dgvCellStyle1

        Dim dgvCellStyle2 As New DataGridViewCellStyle() With _
            {
                .Alignment = DataGridViewContentAlignment.MiddleLeft, _
                .BackColor = SystemColors.Desktop, _
                .Font = New Font("Tahoma", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte)), _
                .ForeColor = SystemColors.WindowText, _
                .SelectionBackColor = SystemColors.Highlight, _
                .SelectionForeColor = SystemColors.HighlightText _
            }
        Me.RgGrid1.RowHeadersDefaultCellStyle = dgvCellStyle2


        Me.RgGrid1.GridColor = SystemColors.Control
        ' The RowTemplate height applies to rows created after this, so it takes effect on the
        ' next binding.
        Me.RgGrid1.RowTemplate.Height = 19


        Me.RgGrid1.BackgroundColor = SystemColors.Window
        Me.RgGrid1.CellBorderStyle = DataGridViewCellBorderStyle.SingleHorizontal
        Me.RgGrid1.RowHeadersVisible = False
        Me.RgGrid1.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing

        Me.RgGrid1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Me.RgGrid1.AllowUserToAddRows = False
        Me.RgGrid1.AllowUserToDeleteRows = False
        Me.RgGrid1.AllowUserToResizeRows = False
        ' Users cannot edit cells, but code can still write them, which DiseñoCeldas relies on
        ' when it stores rounded values.
        Me.RgGrid1.EditMode = DataGridViewEditMode.EditProgrammatically
        Me.RgGrid1.Font = New Font("Tahoma", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.RgGrid1.ExpandIcon = My.Resources.Expand
        Me.RgGrid1.CollapseIcon = My.Resources.Collapse
        Me.RgGrid1.ClearGroups()
    End Sub

    Private Sub RgGrid1_ColumnHeaderMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles RgGrid1.ColumnHeaderMouseDoubleClick

        ' A RowIndex below 0 means a column header was clicked, and a ColumnIndex of -1 would be
        ' the row-header column.
        If e.RowIndex < 0 And e.ColumnIndex >= 0 Then
            Dim vw As New DataView
            ' This reads ds.Tables(0), so a query must have succeeded first.
            vw.Table = ds.Tables(0)
            ' The sort key is the grid column's Name, which DataView needs as a column of the data
            ' table; sorting puts rows with equal values next to each other before grouping.
            vw.Sort = Me.RgGrid1.Columns(e.ColumnIndex).Name

            Dim dt As DataTable = vw.ToTable


            Me.RgGrid1.BindData(Nothing, Nothing)
            Me.RgGrid1.BindData(dt, "Datos")

            ' Rebinding produced fresh columns with raw values, so layout and then cell styling
            ' are applied again. The grouped column is hidden only after DiseñoColumnas, because
            ' that method makes every column visible.
            DiseñoColumnas()

            Me.RgGrid1.Columns(e.ColumnIndex).Visible = False
            Me.RgGrid1.GroupTemplate.Column = Me.RgGrid1.Columns(e.ColumnIndex)
            Me.RgGrid1.Agrupar()

            DiseñoCeldas()
        End If
    End Sub

    Private Sub ComboBox2_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedValueChanged
        ' Any failure in the service call or the binding is swallowed, and the station list keeps
        ' its previous contents.
        Try
            ' Stations are requested for the current user and the chosen zone value, which is 0
            ' when "Todas" is selected.
            Dim dt As DataTable = ConvertToDataTable(ws.ListaEstaciones_Estadistica(strUsuario, ComboBox2.SelectedValue))
            Dim dr As DataRow = dt.NewRow

            DiseñoGrid()

            ' Here the first two columns by position get 0 and "Todas", unlike the zone table,
            ' where they are the third and fourth.
            dr.Item(0) = 0
            dr.Item(1) = "Todas"

            dt.Rows.Add(dr)

            ComboBox1.DataSource = dt
            ComboBox1.DisplayMember = "NombreEstacion"
            ComboBox1.ValueMember = "NoEstacion"
            ComboBox1.SelectedValue = 0

        Catch ex As Exception

        End Try
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork

        ' This runs on the worker thread and touches only fields and ds, not controls. The table
        ' is cleared before the call, so if the service throws, ds is left with no tables.
        ds.Tables.Clear()
        ds.Tables.Add(ConvertToDataTable(ws.ObtenerResumenEstadisticaV2(EstacionSeleccionada, FechaInicial, FechaFinal, strUsuario, ZonaSeleccionada)))
        ' The table is named "Datos" to match the name passed to BindData here and on regrouping.
        ds.Tables(0).TableName = "Datos"

    End Sub

    ''' <summary>
    ''' This runs on the UI thread, so binding here is allowed. Closing frm releases the ShowDialog
    ''' in Button1_Click. A failed query left no table: the grid stays empty, the error is shown and
    ''' the dialog ends with Cancel.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Me.RgGrid1.BindData(Nothing, Nothing)
        If e.Error IsNot Nothing Then
            ' Setting DialogResult on the modal frm closes it, so this path returns Cancel to
            ' Button1_Click instead of calling Cerrar.
            frm.DialogResult = DialogResult.Cancel
            MessageBox.Show(e.Error.Message, "Revision", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Me.RgGrid1.BindData(ds.Tables(0), "Datos")
        frm.Cerrar()
    End Sub

End Class
