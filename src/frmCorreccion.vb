''' <summary>
''' Lets a user pick a station and date, load the stored daily statistic for them from the ws
''' service, edit it across several grids and text boxes, and save it back as a replacement. Button2
''' captures the station and date, starts BackgroundWorker1 and holds the frm wait dialog open while
''' the worker runs. The worker fetches the statistic, turns each section into a DataTable through
''' the functions ending in WS, and signals each finished table with a progress number.
''' ProgressChanged maps that number to the method that fills the section's grid on the UI thread.
''' Habilitar and Deshabilitar swap between the selection controls and the editing controls. Button1
''' runs Guardar, which reads every grid back through IDProducto, builds a new statistic and sends
''' it after deleting the stored one.
''' </summary>
Public Class frmCorreccion
    Public Event CapturaGuardada(ByVal CancelarCierre As Boolean)

    Private ErrorAlGuardar As Boolean

    ''' <summary>
    ''' Each table is assigned on the worker thread by one of the functions ending in WS. It is read
    ''' on the UI thread by the method with the same section name, after the progress report that
    ''' follows its assignment.
    ''' </summary>
    Private dtTotalizadores, dtCondensados, dtCompras, dtInventarios, dtAjustes, dtRecepcionesDiaSig As DataTable
    Private dtDevoluciones As DataTable

    ''' <summary>
    ''' ValorFecha and ValorEstacion are copied from the picker and combo when a consult starts, and
    ''' both the fetch in DoWork and the delete in Guardar key on them.
    ''' </summary>
    Private ValorFecha As Date
    Private ValorEstacion As Integer

    ''' <summary>
    ''' One wait dialog instance is kept for the form's lifetime and shown again on each consult;
    ''' its Texto is updated from ProgressChanged while it is open.
    ''' </summary>
    Private frm As New frmWait

    ''' <summary>
    ''' The statistic returned for the consulted date and station; DoWork sets it, and Principal and
    ''' every table builder read from it.
    ''' </summary>
    Private EstConsultada As wsEstadistica.clsEstadistica

    Private Sub dgRecepciones_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles dgRecepciones.KeyDown
        If e.KeyCode = Keys.Delete Then
            Try
                If MessageBox.Show("Desea eliminar la fila seleccionada?", "Elimina Fila", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    ' Delete asks first, then removes the row holding the first selected cell. A
                    ' failure, such as an empty selection or the grid's new-entry row, falls into
                    ' the empty Catch and leaves the grid as it was.
                    dgRecepciones.Rows.RemoveAt(dgRecepciones.SelectedCells.Item(0).RowIndex)
                End If
            Catch
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Reads every grid and text box back into a clsCreaEstadistica, section by section, and sends
    ''' it; the closing message box always shows, with either the service reply or an error text.
    ''' The fillers below write cells by index while this reads them by column name, so the
    ''' designer's column order must keep each index on the matching named column.
    ''' </summary>
    Private Sub Guardar()
        Dim rdo As String = ""

        ErrorAlGuardar = False

        ' The combo and picker are locked by Habilitar while editing, so they still hold the
        ' consulted station and date; the picker's value is passed for all three date arguments.
        Dim Est As New clsCreaEstadistica(ComboBox1.SelectedValue, ComboBox1.Text, dtFecha.Value, dtFecha.Value, txtResponsable.Text, dtFecha.Value, txtComentarios.Text)
        With Est
            Try
                For Each RowCom As DataGridViewRow In dgRecepciones.Rows
                    ' The grid's blank new-entry row is skipped so an unfinished line is never
                    ' sent.
                    If Not RowCom.IsNewRow Then
                        ' Product names are turned back into ids through IDProducto and the name
                        ' is passed alongside; the last two arguments are the same constants for
                        ' every purchase.
                        .AgregarCompra(RowCom.Cells("colFactura").Value, IDProducto(RowCom.Cells("colProducto").Value), RowCom.Cells("colProducto").Value, RowCom.Cells("colLitros").Value, RowCom.Cells("colTurno").Value, RowCom.Cells("colAumento").Value, RowCom.Cells("colFolio").Value, 0, True)
                    End If
                Next
                For Each RowVta As DataGridViewRow In dgVentas.Rows
                    If Not RowVta.IsNewRow Then
                        .AgregarVenta(IDProducto(RowVta.Cells("colProductoVenta").Value), RowVta.Cells("colProductoVenta").Value, RowVta.Cells("colLitrosVenta").Value)
                    End If
                Next
                For Each RowDev As DataGridViewRow In dgDevoluciones.Rows
                    If Not RowDev.IsNewRow Then
                        .AgregarDevolucion(IDProducto(RowDev.Cells("colProductoDev").Value), RowDev.Cells("colProductoDev").Value, RowDev.Cells("colLitrosDev").Value, RowDev.Cells("colPeticion").Value)
                    End If
                Next
                For Each RowInv As DataGridViewRow In dgInventario.Rows
                    If Not RowInv.IsNewRow Then
                        .AgregarInventario(RowInv.Cells("colTanque").Value, IDProducto(RowInv.Cells("colProductoInv").Value), RowInv.Cells("colProductoInv").Value, RowInv.Cells("colLitrosInv").Value)
                    End If
                Next
                For Each RowTot As DataGridViewRow In dgTotalizador.Rows
                    If Not RowTot.IsNewRow Then
                        .AgregarTotalizador(IDProducto(RowTot.Cells("colProductoTot").Value), RowTot.Cells("colProductoTot").Value, RowTot.Cells("colLitrosTot").Value)
                    End If
                Next
                For Each RowCo As DataGridViewRow In dgCompras.Rows
                    If Not RowCo.IsNewRow Then
                        .AgregarRecepcionCompra(IDProducto(RowCo.Cells("colProductoCom").Value), RowCo.Cells("colProductoCom").Value, RowCo.Cells("colLitrosCom").Value, RowCo.Cells("colLitrosSig").Value)
                    End If
                Next
                ' After a consult, Condensados puts 0 in these boxes, so additives and lubricants
                ' are sent with 0 units unless the user empties the units box; only an empty units
                ' box skips the call, and the pesos box is passed as typed.
                If Not txtUnidadesAditivos.Text = "" Then
                    .AgregarAditivosLubricantes(txtUnidadesAditivos.Text, txtPesosAditivos.Text, clsCreaEstadistica.Tipos.Aditivos)
                End If
                If Not txtUnidadesLubricantes.Text = "" Then
                    .AgregarAditivosLubricantes(txtUnidadesLubricantes.Text, txtPesosLubricantes.Text, clsCreaEstadistica.Tipos.Lubricantes)
                End If
                For Each RowAjus As DataGridViewRow In dgAjustes.Rows
                    If Not RowAjus.IsNewRow Then
                        ' Only the product id and litres are passed for an adjustment, not the
                        ' product name.
                        .AgregaAjuste(IDProducto(RowAjus.Cells("colProductoAjuste").Value), RowAjus.Cells("colLitrosAjuste").Value)
                    End If
                Next

                ' rdo holds either the service's reply or the exception message, and it is shown the
                ' same way in both cases. The stored statistic for the consulted date and station is
                ' removed only once the new one is built, just before it is sent, so the save replaces
                ' the whole record instead of merging with it, and a value that fails to build leaves
                ' it stored. It uses ValorFecha and ValorEstacion, the values captured when the data
                ' was consulted.
                ws.EliminaEstadistica(Format(ValorFecha, "yyyyMMdd"), ValorEstacion)
                rdo = ws.GuardaEstadistica(.ObtenerClase())
            Catch ex As Exception
                rdo = ex.Message
                ErrorAlGuardar = True
            End Try
        End With

        MessageBox.Show(rdo, "Captura", MessageBoxButtons.OK, MessageBoxIcon.None)
    End Sub

    ''' <summary>
    ''' Maps a grid's product name to its id, the inverse of the Select Case blocks in the grid
    ''' fillers: Premium 1, Magna 2, Diesel 3. Any other text, including a name cell left empty by
    ''' an unknown id, gives 0.
    ''' </summary>
    Private Function IDProducto(ByVal Producto As String) As Object
        Select Case Producto
            Case "Magna"
                Return 2
            Case "Premium"
                Return 1
            Case "Diesel"
                Return 3
            Case Else
                Return 0
        End Select
    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If MessageBox.Show("Esta seguro que desea guardar esta informacion?", "Correccion", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Guardar()
            ' Deshabilitar runs whether or not the save succeeded, locking the grids again and
            ' freeing the station and date for another consult.
            Deshabilitar()
        End If
    End Sub

    ''' <summary>
    ''' Fills the station combo with the stations listed for strUsuario, showing NombreEstacion and
    ''' keeping NoEstacion as the value Button2 reads. The form then starts in selection mode with
    ''' the grids locked.
    ''' </summary>
    Private Sub frmCorreccion_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt As DataTable

        dt = ConvertToDataTable(ws.ListaEstaciones(strUsuario))
        Me.ComboBox1.DataSource = dt
        Me.ComboBox1.DisplayMember = "NombreEstacion"
        Me.ComboBox1.ValueMember = "NoEstacion"

        Deshabilitar()
    End Sub

    ''' <summary>
    ''' Copies the header fields of EstConsultada into their text boxes; it runs at progress 20,
    ''' after DoWork has set EstConsultada.
    ''' </summary>
    Private Sub Principal()
        txtComentarios.Text = EstConsultada.Comentarios
        txtResponsable.Text = EstConsultada.Encargado
    End Sub

    ''' <summary>
    ''' Rebuilds the totalizer grid from dtTotalizadores, writing the product name from the id in
    ''' column 0 and the litres into cell 1. Grid row i matches table row i because the grid is
    ''' cleared first. An id other than 1 to 3 leaves the name cell empty.
    ''' </summary>
    Private Sub Totalizadores()
        dgTotalizador.Rows.Clear()

        For i = 0 To dtTotalizadores.Rows.Count - 1
            Dim r As DataRow = dtTotalizadores.Rows(i)
            dgTotalizador.Rows.Add()
            With dgTotalizador.Rows(i)
                ' The builder tables add their columns with no type, so values are held as text.
                ' This Select Case relies on Visual Basic's late-bound comparison, which turns
                ' that text into a number to match Case 1 to 3.
                Select Case r(0)
                    Case 1
                        .Cells(0).Value = "Premium"
                    Case 2
                        .Cells(0).Value = "Magna"
                    Case 3
                        .Cells(0).Value = "Diesel"
                End Select
                .Cells(1).Value = r(1)
            End With
        Next
    End Sub

    ''' <summary>
    ''' Splits dtCondensados by intTipoConcepto: type 1 rows become sales lines in dgVentas, type 2
    ''' fills the additive boxes and type 3 the lubricant boxes. Only rows with bitVentaPago 0 are
    ''' used, which is every row CondensadosWS produces. The boxes are set to 0 first, so a
    ''' statistic without additives or lubricants shows 0 instead of the previous values.
    ''' </summary>
    Private Sub Condensados()
        dgVentas.Rows.Clear()
        txtUnidadesAditivos.Text = 0
        txtPesosAditivos.Text = 0
        txtUnidadesLubricantes.Text = 0
        txtPesosLubricantes.Text = 0

        ' iRenglon counts only the sales rows added, because other rows add nothing to dgVentas
        ' and the loop's position would run ahead of the grid. Example: rows typed 2 then 1 put
        ' that sale in grid row 0.
        Dim iRenglon As Integer = 0
        For Each row As DataRow In dtCondensados.Rows
            If row("intTipoConcepto") = 1 And row("bitVentaPago") = 0 Then
                dgVentas.Rows.Add()
                With dgVentas.Rows(iRenglon)
                    Select Case row("intConcepto")
                        Case 1
                            .Cells(0).Value = "Premium"
                        Case 2
                            .Cells(0).Value = "Magna"
                        Case 3
                            .Cells(0).Value = "Diesel"
                    End Select
                    .Cells(1).Value = row("dblCantidad")
                    iRenglon += 1
                End With
            End If
            If row("intTipoConcepto") = 2 And row("bitVentaPago") = 0 Then
                txtUnidadesAditivos.Text = row("dblCantidad")
                txtPesosAditivos.Text = row("dblImporte")
            End If
            If row("intTipoConcepto") = 3 And row("bitVentaPago") = 0 Then
                txtUnidadesLubricantes.Text = row("dblCantidad")
                txtPesosLubricantes.Text = row("dblImporte")
            End If
        Next
    End Sub

    ''' <summary>
    ''' Rebuilds dgRecepciones from dtCompras, with the product name in cell 1 and remision, litros,
    ''' turno, aumento and folioRecepcion in cells 0 and 2 to 5. That order must stay in step with
    ''' the named columns Guardar reads.
    ''' </summary>
    Private Sub Compras()
        dgRecepciones.Rows.Clear()

        For i = 0 To dtCompras.Rows.Count - 1
            Dim r As DataRow = dtCompras.Rows(i)
            dgRecepciones.Rows.Add()
            With dgRecepciones.Rows(i)
                Select Case r("producto")
                    Case 1
                        .Cells(1).Value = "Premium"
                    Case 2
                        .Cells(1).Value = "Magna"
                    Case 3
                        .Cells(1).Value = "Diesel"
                End Select
                .Cells(0).Value = r("remision")
                .Cells(2).Value = r("litros")
                .Cells(3).Value = r("turno")
                .Cells(4).Value = r("aumento")
                .Cells(5).Value = r("folioRecepcion")
            End With
        Next
    End Sub

    ''' <summary>
    ''' Fills dgInventario with the tank in cell 0, the product name in cell 1 and the volume in
    ''' cell 2, one grid row per inventory entry.
    ''' </summary>
    Private Sub Inventarios()
        dgInventario.Rows.Clear()

        For i = 0 To dtInventarios.Rows.Count - 1
            Dim r As DataRow = dtInventarios.Rows(i)
            dgInventario.Rows.Add()
            With dgInventario.Rows(i)
                Select Case r("Producto")
                    Case 1
                        .Cells(1).Value = "Premium"
                    Case 2
                        .Cells(1).Value = "Magna"
                    Case 3
                        .Cells(1).Value = "Diesel"
                End Select
                .Cells(0).Value = r("Tanque")
                .Cells(2).Value = r("Volumen")
            End With
        Next
    End Sub

    ''' <summary>
    ''' When the statistic holds no adjustments, seeds dtAjustes with one zero-litre row for each
    ''' product id 1, 2 and 3, so the grid offers a line per product to edit. If even one adjustment
    ''' came back, only the returned rows are shown. It then fills dgAjustes like the other
    ''' sections.
    ''' </summary>
    Private Sub Ajustes()
        If dtAjustes.Rows.Count = 0 Then
            Dim row As DataRow = dtAjustes.NewRow
            row(0) = 1
            row(1) = 0
            dtAjustes.Rows.Add(row)
            row = dtAjustes.NewRow
            row(0) = 2
            row(1) = 0
            dtAjustes.Rows.Add(row)
            row = dtAjustes.NewRow
            row(0) = 3
            row(1) = 0
            dtAjustes.Rows.Add(row)
        End If

        dgAjustes.Rows.Clear()

        For i = 0 To dtAjustes.Rows.Count - 1
            Dim r As DataRow = dtAjustes.Rows(i)
            dgAjustes.Rows.Add()
            With dgAjustes.Rows(i)
                Select Case r(0)
                    Case 1
                        .Cells(0).Value = "Premium"
                    Case 2
                        .Cells(0).Value = "Magna"
                    Case 3
                        .Cells(0).Value = "Diesel"
                End Select
                .Cells(1).Value = r(1)
            End With
        Next
    End Sub

    ''' <summary>
    ''' Fills dgDevoluciones with the product name, the returned litres and the peticion value in
    ''' cells 0 to 2.
    ''' </summary>
    Private Sub Devoluciones()
        dgDevoluciones.Rows.Clear()

        For i = 0 To dtDevoluciones.Rows.Count - 1
            Dim r As DataRow = dtDevoluciones.Rows(i)
            dgDevoluciones.Rows.Add()
            With dgDevoluciones.Rows(i)
                Select Case r("producto")
                    Case 1
                        .Cells(0).Value = "Premium"
                    Case 2
                        .Cells(0).Value = "Magna"
                    Case 3
                        .Cells(0).Value = "Diesel"
                End Select
                .Cells(1).Value = r("litros")
                .Cells(2).Value = r("peticion")
            End With
        Next
    End Sub

    ''' <summary>
    ''' Fills dgCompras from the next-day receptions: the product name, the litres to receive and
    ''' the litres for the following day.
    ''' </summary>
    Private Sub RecepcionesDiaSig()
        dgCompras.Rows.Clear()

        For i = 0 To dtRecepcionesDiaSig.Rows.Count - 1
            Dim r As DataRow = dtRecepcionesDiaSig.Rows(i)
            dgCompras.Rows.Add()
            With dgCompras.Rows(i)
                Select Case r("producto")
                    Case 1
                        .Cells(0).Value = "Premium"
                    Case 2
                        .Cells(0).Value = "Magna"
                    Case 3
                        .Cells(0).Value = "Diesel"
                End Select
                .Cells(1).Value = r("litrosXrecibir")
                .Cells(2).Value = r("litrosDiaSig")
            End With
        Next
    End Sub

    ''' <summary>
    ''' Runs on the worker thread. It fetches the statistic once, converts one section at a time
    ''' into its table field, and reports a fixed percentage after each so ProgressChanged can fill
    ''' that section's grid on the UI thread. Each table is assigned before its report, and a
    ''' one-second pause follows each report. Any exception ends the work and reaches
    ''' RunWorkerCompleted as e.Error, with the grids of steps already reported left filled.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        BackgroundWorker1.ReportProgress(15)

        ' EstConsultada must be assigned before ReportProgress(20), because that step calls
        ' Principal, which reads it.
        EstConsultada = ws.ObtenerEstadistica(Format(ValorFecha, "yyyyMMdd"), ValorEstacion)

        BackgroundWorker1.ReportProgress(20)

        dtCompras = New DataTable
        dtCompras = ComprasWS(EstConsultada)
        BackgroundWorker1.ReportProgress(25)
        System.Threading.Thread.Sleep(1000)

        dtCondensados = New DataTable
        dtCondensados = CondensadosWS(EstConsultada)
        BackgroundWorker1.ReportProgress(30)
        System.Threading.Thread.Sleep(1000)

        dtDevoluciones = New DataTable
        dtDevoluciones = DevolucionesWS(EstConsultada)
        BackgroundWorker1.ReportProgress(40)
        System.Threading.Thread.Sleep(1000)

        dtInventarios = New DataTable
        dtInventarios = InventariosWS(EstConsultada)
        BackgroundWorker1.ReportProgress(55)
        System.Threading.Thread.Sleep(1000)

        dtTotalizadores = New DataTable
        dtTotalizadores = TotalizadoresWS(EstConsultada)
        BackgroundWorker1.ReportProgress(70)
        System.Threading.Thread.Sleep(1000)

        dtRecepcionesDiaSig = New DataTable
        dtRecepcionesDiaSig = RecepcionesDiaSigWS(EstConsultada)
        BackgroundWorker1.ReportProgress(90)
        System.Threading.Thread.Sleep(1000)

        dtAjustes = New DataTable
        dtAjustes = AjustesWS(EstConsultada)
        BackgroundWorker1.ReportProgress(100)
        System.Threading.Thread.Sleep(1000)
    End Sub

    ''' <summary>
    ''' The percentage acts as a step code: each Case runs the filler for the table DoWork assigned
    ''' just before reporting that number, so a number changed in DoWork needs the same change here.
    ''' The wait text names the next section while the current one is filled; 15 only sets text and
    ''' 100 fills the adjustments.
    ''' </summary>
    Private Sub BackgroundWorker1_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
        Select Case e.ProgressPercentage
            Case 15
                frm.Texto = "Consultando Compras..."
            Case 20
                Principal()
            Case 25
                Compras()
                frm.Texto = "Consultando Ventas..."
            Case 30
                Condensados()
                frm.Texto = "Consultando Devoluciones..."
            Case 40
                Devoluciones()
                frm.Texto = "Consultando Inventarios..."
            Case 55
                Inventarios()
                frm.Texto = "Consultando Totalizadores..."
            Case 70
                Totalizadores()
                frm.Texto = "Consultando Recepciones Dia Siguiente"
            Case 90
                RecepcionesDiaSig()
                frm.Texto = "Finalizando..."
            Case 100
                Ajustes()
        End Select
    End Sub

    ''' <summary>
    ''' This closes the wait dialog opened in Button2_Click, which lets ShowDialog return. A failed
    ''' fetch shows its error and ends the dialog with Cancel, so the grids stay locked.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        If e.Error IsNot Nothing Then
            frm.DialogResult = Windows.Forms.DialogResult.Cancel
            MessageBox.Show(e.Error.Message, "Correccion", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        frm.Cerrar()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' The button toggles on its own caption: REGRESAR drops back to selection mode, and any
        ' other caption starts a consult.
        If Button2.Text = "REGRESAR" Then
            Deshabilitar()
            Button2.Text = "CONSULTAR"
        Else
            Button2.Text = "REGRESAR"
            ' The station and date are captured before the worker starts, so they fix what is
            ' fetched and what Guardar later deletes.
            ValorFecha = dtFecha.Value
            ValorEstacion = ComboBox1.SelectedValue

            frm.Texto = "Espere un Momento..."
            ' The worker is started before ShowDialog so that the modal dialog's message loop runs
            ' the ProgressChanged and RunWorkerCompleted handlers. ShowDialog returns once
            ' RunWorkerCompleted ends the dialog.
            BackgroundWorker1.RunWorkerAsync()

            ' Only an OK result unlocks editing; the Cancel set on a failed fetch leaves the grids
            ' locked.
            If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Habilitar()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the grids and panels for editing and locks the station combo and date picker, so the
    ''' values Guardar reads stay the consulted ones.
    ''' </summary>
    Private Sub Habilitar()

        dgRecepciones.Enabled = True
        dgVentas.Enabled = True
        dgDevoluciones.Enabled = True
        dgInventario.Enabled = True
        dgTotalizador.Enabled = True
        TableLayoutPanel3.Enabled = True
        TableLayoutPanel4.Enabled = True
        dgCompras.Enabled = True
        TableLayoutPanel5.Enabled = True
        dgAjustes.Enabled = True
        ComboBox1.Enabled = False
        dtFecha.Enabled = False

    End Sub

    ''' <summary>
    ''' The reverse of Habilitar: every editing control is locked and only the station and date can
    ''' be changed.
    ''' </summary>
    Private Sub Deshabilitar()

        dgRecepciones.Enabled = False
        dgVentas.Enabled = False
        dgDevoluciones.Enabled = False
        dgInventario.Enabled = False
        dgTotalizador.Enabled = False
        TableLayoutPanel3.Enabled = False
        TableLayoutPanel4.Enabled = False
        dgCompras.Enabled = False
        TableLayoutPanel5.Enabled = False
        dgAjustes.Enabled = False
        ComboBox1.Enabled = True
        dtFecha.Enabled = True

    End Sub

    'Funciones de Correccion
    Private Function ComprasWS(ByVal Est As wsEstadistica.clsEstadistica) As DataTable
        ' Flattens the statistic's purchases into a table with one row per purchase. A missing
        ' Compras list gives an empty table with its columns still defined, which Compras shows as
        ' an empty grid.
        Dim dt As New DataTable

        With dt.Columns
            .Add("producto")
            .Add("remision")
            .Add("litros")
            .Add("turno")
            .Add("aumento")
            .Add("folioRecepcion")
        End With

        If Not Est.Compras Is Nothing Then
            For Each c As wsEstadistica.clsCompras In Est.Compras
                Dim row As DataRow = dt.NewRow
                row(0) = c.IDProducto
                row(1) = c.Factura
                row(2) = c.Litros
                row(3) = c.Turno
                row(4) = c.Aumento
                row(5) = c.Folio
                dt.Rows.Add(row)
            Next
        End If
        Return dt
    End Function

    ''' <summary>
    ''' Packs sales, additives and lubricants into one table keyed by intTipoConcepto. Each sale
    ''' gives a type 1 row with its product, litres and importe 0; then come at most one type 2 row
    ''' for additives and one type 3 row for lubricants, each with units and pesos. Example: two
    ''' sales plus additives and no lubricants give three rows, typed 1, 1 and 2.
    ''' </summary>
    Private Function CondensadosWS(ByVal Est As wsEstadistica.clsEstadistica) As DataTable
        Dim dt As DataTable = New DataTable
        With dt.Columns
            .Add("intTipoConcepto")
            .Add("bitVentaPago")
            .Add("intConcepto")
            .Add("dblCantidad")
            .Add("dblImporte")
        End With

        If Not Est.Ventas Is Nothing Then
            For Each v As wsEstadistica.clsVentas In Est.Ventas
                Dim row As DataRow = dt.NewRow
                row(0) = 1
                row(1) = 0
                row(2) = v.IDProducto
                row(3) = v.Litros
                row(4) = 0
                dt.Rows.Add(row)
            Next
        End If

        If Not Est.Aditivos Is Nothing Then
            Dim row As DataRow = dt.NewRow
            row(0) = 2
            row(1) = 0
            row(2) = 0
            row(3) = Est.Aditivos.Unidades
            row(4) = Est.Aditivos.Pesos
            dt.Rows.Add(row)
        End If

        If Not Est.Lubricantes Is Nothing Then
            Dim row As DataRow = dt.NewRow
            row(0) = 3
            row(1) = 0
            row(2) = 0
            row(3) = Est.Lubricantes.Unidades
            row(4) = Est.Lubricantes.Pesos
            dt.Rows.Add(row)
        End If

        Return dt
    End Function

    Private Function DevolucionesWS(ByVal Est As wsEstadistica.clsEstadistica) As DataTable
        ' One row per return, with its product id, the returned litres and Autoriza stored under
        ' peticion; no Devoluciones gives an empty table.
        Dim dt As New DataTable

        With dt.Columns
            .Add("producto")
            .Add("litros")
            .Add("peticion")
        End With

        If Not Est.Devoluciones Is Nothing Then
            For Each d As wsEstadistica.clsDevoluciones In Est.Devoluciones
                Dim row As DataRow = dt.NewRow
                row(0) = d.IDProducto
                row(1) = d.Devolucion
                row(2) = d.Autoriza
                dt.Rows.Add(row)
            Next
        End If

        Return dt
    End Function

#Region "Funciones Correccion"
    Private Function InventariosWS(ByVal Est As wsEstadistica.clsEstadistica) As DataTable
        ' One row per tank reading, keeping the product id, the tank and the reading's litres as
        ' Volumen.
        Dim dt As New DataTable

        With dt.Columns
            .Add("Producto")
            .Add("Tanque")
            .Add("Volumen")
        End With

        If Not Est.Inventarios Is Nothing Then
            For Each i As wsEstadistica.clsInventarios In Est.Inventarios
                Dim row As DataRow = dt.NewRow
                row(0) = i.IDProducto
                row(1) = i.Tanque
                row(2) = i.Litros
                dt.Rows.Add(row)
            Next
        End If

        Return dt
    End Function

    Private Function TotalizadoresWS(ByVal Est As wsEstadistica.clsEstadistica) As DataTable
        ' Two columns, product id and litres, which Totalizadores reads by position rather than by
        ' name.
        Dim dt As New DataTable

        With dt.Columns
            .Add("producto")
            .Add("litros")
        End With

        If Not Est.Totalizadores Is Nothing Then
            For Each t As wsEstadistica.clsTotalizadores In Est.Totalizadores
                Dim row As DataRow = dt.NewRow
                row(0) = t.IDProducto
                row(1) = t.Litros
                dt.Rows.Add(row)
            Next
        End If

        Return dt
    End Function

    Private Function RecepcionesDiaSigWS(ByVal Est As wsEstadistica.clsEstadistica) As DataTable
        ' Each row holds a product id, the litres to receive and the next-day litres;
        ' RecepcionesDiaSig shows them, and Guardar sends them back through
        ' AgregarRecepcionCompra.
        Dim dt As New DataTable

        With dt.Columns
            .Add("producto")
            .Add("litrosXrecibir")
            .Add("litrosDiaSig")
        End With

        If Not Est.RecepcionesCompras Is Nothing Then
            For Each r As wsEstadistica.clsRecepcionesCompras In Est.RecepcionesCompras
                Dim row As DataRow = dt.NewRow
                row(0) = r.IDProducto
                row(1) = r.Litros
                row(2) = r.LitrosDiaSig
                dt.Rows.Add(row)
            Next
        End If

        Return dt
    End Function

    Private Function AjustesWS(ByVal Est As wsEstadistica.clsEstadistica) As DataTable
        ' Takes product and litres from each adjustment's Producto and Ajuste. A missing or empty
        ' list gives an empty table, which Ajustes then seeds with a zero row per product.
        Dim dt As New DataTable

        With dt.Columns
            .Add("producto")
            .Add("litros")
        End With

        If Not Est.Ajustes Is Nothing Then
            For Each a As wsEstadistica.clsAjuste In Est.Ajustes
                Dim row As DataRow = dt.NewRow
                row(0) = a.Producto
                row(1) = a.Ajuste
                dt.Rows.Add(row)
            Next
        End If

        Return dt
    End Function
#End Region

End Class
