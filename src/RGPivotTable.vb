' Pivots a flat DataTable into DataGridView1: each distinct ColumnaPivote value becomes a column,
' and each ColumnaGrupo group yields a label row followed by one row per remaining source column.
' The pivot, group and ColumnaExcentas columns are left out. Procesar needs the four properties
' set, builds the table, binds it, and only then calls DiseñoGrid, because the styling reads the
' bound columns and rows.
Imports System.Linq

Public Class RGPivotTable


    Public Property DataSource As DataTable
    Public Property ColumnaPivote As String
    Public Property ColumnaGrupo As String
    ''' <summary>
    ''' Procesar checks this list for every source column, so it must be set, even if it is empty.
    ''' </summary>
    Public Property ColumnaExcentas As List(Of String)

    ''' <summary>
    ''' Expects the pivoted table to be bound: column 0 is the label column, and each row's first
    ''' cell holds a group value or a source column name.
    ''' </summary>
    Private Sub DiseñoGrid()


        ' Freezing the label column keeps group and field names in view while the pivot columns
        ' scroll.
        DataGridView1.Columns.Item(0).Frozen = True
        DataGridView1.Columns.Item(0).HeaderText = ""

        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None

        Dim cellStyle As New DataGridViewCellStyle
        cellStyle.BackColor = SystemColors.Window
        cellStyle.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cellStyle.ForeColor = SystemColors.ControlText
        cellStyle.SelectionBackColor = SystemColors.Highlight
        cellStyle.SelectionForeColor = SystemColors.HighlightText
        DataGridView1.DefaultCellStyle = cellStyle
        ' One style for both keeps alternating rows from looking different.
        DataGridView1.AlternatingRowsDefaultCellStyle = cellStyle

        Dim headerStyle As New DataGridViewCellStyle
        headerStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        headerStyle.BackColor = SystemColors.Desktop
        headerStyle.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        headerStyle.ForeColor = SystemColors.WindowText
        headerStyle.SelectionBackColor = SystemColors.Highlight
        headerStyle.SelectionForeColor = SystemColors.HighlightText
        DataGridView1.RowHeadersDefaultCellStyle = headerStyle

        DataGridView1.GridColor = SystemColors.Control
        DataGridView1.RowTemplate.Height = 19
        DataGridView1.BackgroundColor = SystemColors.Window
        DataGridView1.CellBorderStyle = DataGridViewCellBorderStyle.SingleHorizontal
        DataGridView1.RowHeadersVisible = False
        DataGridView1.AllowUserToAddRows = False
        DataGridView1.AllowUserToDeleteRows = False
        DataGridView1.AllowUserToResizeColumns = True
        DataGridView1.AllowUserToResizeRows = False
        DataGridView1.Font = New Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))

        For Each col As DataGridViewColumn In DataGridView1.Columns
            col.SortMode = DataGridViewColumnSortMode.NotSortable
            ' Once the header above is cleared, only the label column has empty header text. Pivot
            ' columns get right-aligned values, and the label column gets a grey background.
            If col.HeaderText <> "" Then
                col.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Else
                col.DefaultCellStyle.BackColor = Color.LightGray
            End If
            col.Resizable = DataGridViewTriState.True
        Next


        'corrijo
        For Each row As DataGridViewRow In DataGridView1.Rows
            row.ReadOnly = True
            ' Rows whose label contains ESTACION or SUMAS are shown as white text on gray.
            If row.Cells(0).Value.ToString.Contains("ESTACION") Or row.Cells(0).Value.ToString.Contains("SUMAS") Then
                row.DefaultCellStyle.BackColor = Color.Gray
                row.DefaultCellStyle.ForeColor = Color.White
            End If

        Next

    End Sub

    Public Sub Procesar()


        'Obtengo las columnas amarillas que tendran separacion
        Dim arr As New List(Of Integer)
        'hago un grupo en array de numeros para ordenarlas y poder crear el datagrid-temp
        arr.Add(Integer.MinValue)
        ' Pivot values go into an Integer list, so they must convert to whole numbers. The leading
        ' Integer.MinValue names the label column, which no pivot value takes and the sort keeps
        ' first, so a pivot value of 0 gets a column of its own.
        For Each row As DataRow In DataSource.Rows
            ' Each distinct value is added once, so it maps to exactly one column.
            If Not arr.Contains(row(ColumnaPivote)) Then
                arr.Add(row(ColumnaPivote))
            End If
        Next

        'Creo el Datagrid-Temp
        Dim datatemp As New DataTable
        ' The sort is numeric. For example, values 10, 2, 1 give the label column, then "1", "2", "10".
        arr.Sort()
        ' Columns are named by the integers as text, so the label column is named -2147483648.
        ' Cells are later found by the row's pivot value as text; for example, a value of 3 goes
        ' to column "3".
        For Each a As String In arr
            datatemp.Columns.Add(a)
        Next

        'Lleno el Datagrid-Temp
        Dim grupo_actual As String = ""


        ' A group is recognised only when it differs from the previous row's group, so rows should
        ' be sorted by group. For example, A, A, B gives two blocks, while A, B, A starts a second
        ' A label row.
        For Each row_original As DataRow In DataSource.Rows

            ' grupo_actual starts empty, so the first row opens a group unless its group value is
            ' itself empty.
            If Not grupo_actual = row_original.Item(ColumnaGrupo) Then

                grupo_actual = row_original.Item(ColumnaGrupo)
                Dim newrow = datatemp.NewRow
                newrow.Item(0) = grupo_actual
                datatemp.Rows.Add(newrow)

                ' Each kept column gets its own row, labelled with the column's name, holding a
                ' value only under this row's pivot column; the other pivot cells stay empty.
                For Each column_original As DataColumn In DataSource.Columns
                    If column_original.ColumnName <> ColumnaPivote And column_original.ColumnName <> ColumnaGrupo And Not ColumnaExcentas.Contains(column_original.ColumnName) Then
                        Dim new_fila = datatemp.NewRow
                        new_fila.Item(0) = column_original.ColumnName
                        new_fila.Item(CStr(row_original.Item(ColumnaPivote))) = row_original.Item(column_original.ColumnName)
                        datatemp.Rows.Add(new_fila)
                    End If
                Next

            Else
                'fila repetida: le sumo
                For Each column_original As DataColumn In DataSource.Columns
                    If column_original.ColumnName <> ColumnaPivote And column_original.ColumnName <> ColumnaGrupo And Not ColumnaExcentas.Contains(column_original.ColumnName) Then
                        ' Walks to the first label row equal to grupo_actual, then to the first
                        ' later row named after this column, and writes the value there, replacing
                        ' any earlier one. For example, (A, 1, X=5) then (A, 2, X=7) puts 5 under
                        ' "1" and 7 under "2" in row X.
                        Dim ocurrio As Boolean = False
                        For Each fila As DataRow In datatemp.Rows
                            If ocurrio = True Then
                                If fila.Item(0) = column_original.ColumnName Then
                                    fila.Item(CStr(row_original.Item(ColumnaPivote))) = row_original.Item(column_original.ColumnName)
                                    Exit For
                                End If
                            Else
                                If fila.Item(0) = grupo_actual Then
                                    ocurrio = True
                                Else
                                    ocurrio = False
                                End If
                            End If
                        Next

                    End If

                Next

            End If


        Next

        ' Unbinding first lets the grid drop columns it generated for a previous table.
        DataGridView1.DataSource = Nothing

        DataGridView1.DataSource = datatemp


        DiseñoGrid()

    End Sub

End Class
