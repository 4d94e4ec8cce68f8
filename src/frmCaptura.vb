' Captures a station's daily fuel statistics and sends them either to a web service or, with no
' connection, to an XML file the user picks. Button2 loads the chosen day: it copies the date into
' ValorFecha and starts BackgroundWorker1, whose DoWork pulls five DataTables from Procesos while
' ProgressChanged fills the grids on the UI thread and frmWait shows progress. The capture
' controls stay disabled from Load until such a load ends with OK. Button1 then calls Guardar,
' which walks every grid into a statistics object, and raises CapturaGuardada with the outcome.
' Product names and the codes 1, 2 and 3 are mapped in both directions, and the two directions
' must agree.
Imports System.Xml

Public Class frmCaptura
    ''' <summary>
    ''' Delete asks for confirmation, then removes the row holding the first selected cell. With no
    ''' selection, or when removal fails, the exception is swallowed by the empty Catch and the grid
    ''' is left as it was.
    ''' </summary>
    Private Sub dgRecepciones_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgRecepciones.KeyDown
        If e.KeyCode = Keys.Delete Then
            Try
                If MessageBox.Show("Desea eliminar la fila seleccionada?", "Elimina Fila", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then dgRecepciones.Rows.RemoveAt(dgRecepciones.SelectedCells(0).RowIndex)
            Catch ex As Exception

            End Try


        End If
    End Sub
    ''' <summary>
    ''' Raised by Button1_Click after every confirmed save attempt, whether it succeeded or not.
    ''' </summary>
    Public Event CapturaGuardada(ByVal CancelarCierre As Boolean)
    ''' <summary>
    ''' Builds the day's statistics from the grids and text boxes and stores them by one of two
    ''' paths chosen by ModGlobal.Conexion. Both branches fill their object with the same Agregar
    ''' calls in the same order, so a change to a grid's columns must be made in both. Rows marked
    ''' IsNewRow are the grid's blank entry line and are skipped. dtAjustes must already have been
    ''' loaded by BackgroundWorker1_DoWork.
    ''' </summary>
    Private Sub Guardar()
        Dim strMensaje As String = ""
        ' ErrorAlGuardar is cleared so the value raised afterwards reflects only this save.
        ErrorAlGuardar = False
        If ModGlobal.Conexion Then
            'Enviamos a Guardar Usando el Servicio            
            Dim ObjGuarda As New clsCreaEstadistica(txtNoEstacion.Text, txtNombreEstacion.Text, dtFecha.Value, dtFecha.Value, txtResponsable.Text, dtFecha.Value, txtComentarios.Text)

            With ObjGuarda
                For Each R As DataGridViewRow In dgRecepciones.Rows
                    If Not R.IsNewRow Then
                        ' The product name is sent both as text and as the code from IDProducto,
                        ' so an unrecognized or empty name goes out with code 0.
                        .AgregarCompra(R.Cells("colFactura").Value, IDProducto(R.Cells("colProducto").Value), R.Cells("colProducto").Value, R.Cells("colLitros").Value, R.Cells("colTurno").Value, R.Cells("colAumento").Value, R.Cells("colFolio").Value, Nothing, True)
                    End If
                Next

                For Each R As DataGridViewRow In dgVentas.Rows
                    If Not R.IsNewRow Then
                        .AgregarVenta(IDProducto(R.Cells("colProductoVenta").Value), R.Cells("colProductoVenta").Value, R.Cells("colLitrosVenta").Value)
                    End If
                Next

                For Each R As DataGridViewRow In dgDevoluciones.Rows
                    If Not R.IsNewRow Then
                        .AgregarDevolucion(IDProducto(R.Cells("colProductoDev").Value), R.Cells("colProductoDev").Value, R.Cells("colLitrosDev").Value, R.Cells("colPeticion").Value)
                    End If
                Next

                For Each R As DataGridViewRow In dgInventario.Rows
                    If Not R.IsNewRow Then
                        .AgregarInventario(R.Cells("colTanque").Value, IDProducto(R.Cells("colProductoInv").Value), R.Cells("colProductoInv").Value, R.Cells("colLitrosInv").Value)
                    End If
                Next

                For Each R As DataGridViewRow In dgTotalizador.Rows
                    If Not R.IsNewRow Then
                        .AgregarTotalizador(IDProducto(R.Cells("colProductoTot").Value), R.Cells("colProductoTot").Value, R.Cells("colLitrosTot").Value)
                    End If
                Next


                For Each R As DataGridViewRow In dgCompras.Rows
                    If Not R.IsNewRow Then
                        .AgregarRecepcionCompra(IDProducto(R.Cells("colProductoCom").Value), R.Cells("colProductoCom").Value, R.Cells("colLitrosCom").Value, R.Cells("colLitrosSig").Value)
                    End If
                Next

                ' An additives or lubricants entry is added only when its units box has text; the
                ' amount box is passed as is, even if empty.
                If txtUnidadesAditivos.Text <> "" Then .AgregarAditivosLubricantes(txtUnidadesAditivos.Text, txtPesosAditivos.Text, clsCreaEstadistica.Tipos.Aditivos)
                If txtUnidadesLubricantes.Text <> "" Then .AgregarAditivosLubricantes(txtUnidadesLubricantes.Text, txtPesosLubricantes.Text, clsCreaEstadistica.Tipos.Lubricantes)

                ' Each adjustment row gives its first column as the key and its second as the
                ' value; when the query returned none, these are the three zero rows seeded by
                ' Ajustes.
                For Each Aj As DataRow In dtAjustes.Rows
                    .AgregaAjuste(Aj(0), Aj(1))
                Next

                Try
                    ' ErrorAlGuardar is set only when the call throws. Whatever text the service
                    ' returns is shown, even if it reports a problem.
                    strMensaje = ws.GuardaEstadistica(.ObtenerClase)
                Catch ex As Exception
                    strMensaje = ex.Message
                    ErrorAlGuardar = True
                End Try

            End With
        Else
            ' Offline path: the object is filled the same way but serialized locally instead of
            ' sent.
            Dim ObjGuarda As New clsEstadisticas(txtNoEstacion.Text, txtNombreEstacion.Text, dtFecha.Value, dtFecha.Value, txtResponsable.Text, dtFecha.Value, txtComentarios.Text)

            With ObjGuarda
                For Each R As DataGridViewRow In dgRecepciones.Rows
                    If Not R.IsNewRow Then
                        .AgregarCompra(R.Cells("colFactura").Value, IDProducto(R.Cells("colProducto").Value), R.Cells("colProducto").Value, R.Cells("colLitros").Value, R.Cells("colTurno").Value, R.Cells("colAumento").Value, R.Cells("colFolio").Value, Nothing, True)
                    End If
                Next

                For Each R As DataGridViewRow In dgVentas.Rows
                    If Not R.IsNewRow Then
                        .AgregarVenta(IDProducto(R.Cells("colProductoVenta").Value), R.Cells("colProductoVenta").Value, R.Cells("colLitrosVenta").Value)
                    End If
                Next

                For Each R As DataGridViewRow In dgDevoluciones.Rows
                    If Not R.IsNewRow Then
                        .AgregarDevolucion(IDProducto(R.Cells("colProductoDev").Value), R.Cells("colProductoDev").Value, R.Cells("colLitrosDev").Value, R.Cells("colPeticion").Value)
                    End If
                Next

                For Each R As DataGridViewRow In dgInventario.Rows
                    If Not R.IsNewRow Then
                        .AgregarInventario(R.Cells("colTanque").Value, IDProducto(R.Cells("colProductoInv").Value), R.Cells("colProductoInv").Value, R.Cells("colLitrosInv").Value)
                    End If
                Next

                For Each R As DataGridViewRow In dgTotalizador.Rows
                    If Not R.IsNewRow Then
                        .AgregarTotalizador(IDProducto(R.Cells("colProductoTot").Value), R.Cells("colProductoTot").Value, R.Cells("colLitrosTot").Value)
                    End If
                Next


                For Each R As DataGridViewRow In dgCompras.Rows
                    If Not R.IsNewRow Then
                        .AgregarRecepcionCompra(IDProducto(R.Cells("colProductoCom").Value), R.Cells("colProductoCom").Value, R.Cells("colLitrosCom").Value, R.Cells("colLitrosSig").Value)
                    End If
                Next

                If txtUnidadesAditivos.Text <> "" Then .AgregarAditivosLubricantes(txtUnidadesAditivos.Text, txtPesosAditivos.Text, clsEstadisticas.Tipos.Aditivos)
                If txtUnidadesLubricantes.Text <> "" Then .AgregarAditivosLubricantes(txtUnidadesLubricantes.Text, txtPesosLubricantes.Text, clsEstadisticas.Tipos.Lubricantes)

                For Each Aj As DataRow In dtAjustes.Rows
                    .AgregaAjuste(Aj(0), Aj(1))
                Next

                '-Ejemplo de generar XML

                MessageBox.Show("No cuenta con conexion al servicio de Guardado, por lo tanto podra guardar la informacion en un archivo y enviarla por correo", "Informacion", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' If the save dialog is cancelled, strMensaje stays empty and ErrorAlGuardar is
                ' set, so the closing message box shows no text.
                Try
                    If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                        Dim document As XmlDocument = New XmlDocument()
                        ' The XML text from ObtenerXMl is parsed before saving, so malformed text
                        ' throws in LoadXml and nothing is written; a failed write ends in the
                        ' same Catch.
                        document.LoadXml(.ObtenerXMl)
                        document.Save(SaveFileDialog1.FileName)
                        strMensaje = "Se a guardado correctamente el archivo " & SaveFileDialog1.FileName
                    Else
                        ErrorAlGuardar = True
                    End If
                Catch ex As Exception
                    strMensaje = ex.Message
                    ErrorAlGuardar = True
                End Try

            End With
        End If


        ' One message box ends both paths: the service reply, the saved file name, an exception
        ' message, or empty text after a cancelled dialog.
        MessageBox.Show(strMensaje, "Captura", MessageBoxButtons.OK, MessageBoxIcon.None)
    End Sub

    ''' <summary>
    ''' Maps a product name to its numeric code, the inverse of the code-to-name Select Case in
    ''' Totalizadores, Condensados, Compras and Inventarios: "Premium" gives 1, "Magna" 2, "Diesel"
    ''' 3, and any other text gives 0. No return type is declared, so the result comes back as an
    ''' Object holding an Integer.
    ''' </summary>
    Private Function IDProducto(ByVal Producto As String)
        Select Case Producto
            Case "Magna" : Return 2
            Case "Premium" : Return 1
            Case "Diesel" : Return 3
            Case Else
                Return 0
        End Select
    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If MessageBox.Show("Esta seguro que desea enviar esta informacion?, recuerde que solo puede enviar una captura al dia", "Captura", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Guardar()
            ' ErrorAlGuardar is True when the service call threw, the file write failed, or the save
            ' dialog was cancelled. Listeners get it as CancelarCierre.
            RaiseEvent CapturaGuardada(ErrorAlGuardar)

        End If
    End Sub

    ''' <summary>
    ''' Station number and name come from Empresa; the capture controls start disabled until a day
    ''' has been loaded through Button2.
    ''' </summary>
    Private Sub frmCaptura_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtNoEstacion.Text = Empresa.NoEstacion
        txtNombreEstacion.Text = Empresa.NombreEstacion
        Deshabilitar()
    End Sub

    ''' <summary>
    ''' Set by Guardar and read right after it by Button1_Click.
    ''' </summary>
    Private ErrorAlGuardar As Boolean
    ''' <summary>
    ''' These tables are assigned by BackgroundWorker1_DoWork on the worker thread and read by the
    ''' grid fillers called from ProgressChanged.
    ''' </summary>
    Private dtTotalizadores As DataTable
    Private dtCondensados As DataTable
    Private dtCompras As DataTable
    Private dtInventarios As DataTable
    Private dtAjustes As DataTable
    ''' <summary>
    ''' Copy of dtFecha taken on the UI thread in Button2_Click, so DoWork never reads the control
    ''' from the worker thread.
    ''' </summary>
    Private ValorFecha As DateTime
    Private Sub dtFecha_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtFecha.ValueChanged
    End Sub
    ''' <summary>
    ''' Rebuilds the totalizer grid: column 0 of each data row is the product code and column 1 the
    ''' reading. The grid is cleared first, so grid row m lines up with data row m. A code other
    ''' than 1 to 3 leaves the product cell empty, which IDProducto later turns into 0.
    ''' </summary>
    Private Sub Totalizadores()
        dgTotalizador.Rows.Clear()
        For m As Integer = 0 To dtTotalizadores.Rows.Count - 1
            Dim Fila As DataRow = dtTotalizadores.Rows(m)
            dgTotalizador.Rows.Add()
            With dgTotalizador.Rows(m)
                Select Case Fila(0)
                    Case 1 : .Cells(0).Value = "Premium"
                    Case 2 : .Cells(0).Value = "Magna"
                    Case 3 : .Cells(0).Value = "Diesel"
                End Select
                .Cells(1).Value = Fila(1)
            End With
        Next
    End Sub
    ''' <summary>
    ''' Splits the condensed rows by intTipoConcepto, using only rows whose bitVentaPago is 0: type
    ''' 1 becomes a sales grid row, type 2 fills the additives boxes, type 3 the lubricants boxes. m
    ''' counts only the rows actually added, so skipped data rows don't shift the grid index.
    ''' Example: rows of types 1, 2, 1 give two grid rows, at indexes 0 and 1. If several type 2 or
    ''' type 3 rows come back, the last one overwrites the boxes.
    ''' </summary>
    Private Sub Condensados()
        dgVentas.Rows.Clear()
        Dim m As Integer = 0
        For Each Fila As DataRow In dtCondensados.Rows
            ' And does not short-circuit, so both columns are read on every row.
            If Fila("intTipoConcepto") = 1 And Fila("bitVentaPago") = 0 Then
                dgVentas.Rows.Add()
                With dgVentas.Rows(m)
                    Select Case Fila("intConcepto")
                        Case 1 : .Cells(0).Value = "Premium"
                        Case 2 : .Cells(0).Value = "Magna"
                        Case 3 : .Cells(0).Value = "Diesel"
                    End Select
                    .Cells(1).Value = Fila("dblCantidad")
                End With
                m += 1
            End If
            If Fila("intTipoConcepto") = 2 And Fila("bitVentaPago") = 0 Then
                txtUnidadesAditivos.Text = Fila("dblCantidad")
                txtPesosAditivos.Text = Fila("dblImporte")
            End If
            If Fila("intTipoConcepto") = 3 And Fila("bitVentaPago") = 0 Then
                txtUnidadesLubricantes.Text = Fila("dblCantidad")
                txtPesosLubricantes.Text = Fila("dblImporte")
            End If
        Next
    End Sub
    ''' <summary>
    ''' Copies each purchase row into the receptions grid by cell position: remision, product name,
    ''' litros, turno, aumento and folioRecepcion in cells 0 to 5. Guardar reads these back by
    ''' column name, so cell order and column names have to match.
    ''' </summary>
    Private Sub Compras()
        dgRecepciones.Rows.Clear()
        For m As Integer = 0 To dtCompras.Rows.Count - 1
            Dim Fila As DataRow = dtCompras.Rows(m)
            dgRecepciones.Rows.Add()
            With dgRecepciones.Rows(m)
                Select Case Fila("producto")
                    Case 1 : .Cells(1).Value = "Premium"
                    Case 2 : .Cells(1).Value = "Magna"
                    Case 3 : .Cells(1).Value = "Diesel"
                End Select
                .Cells(0).Value = Fila("remision")
                .Cells(2).Value = Fila("litros")
                .Cells(3).Value = Fila("turno")
                .Cells(4).Value = Fila("aumento")
                .Cells(5).Value = Fila("folioRecepcion")
            End With
        Next
    End Sub
    ''' <summary>
    ''' Same pattern for tank inventories: tank in cell 0, product name in cell 1, volume in cell 2.
    ''' </summary>
    Private Sub Inventarios()
        dgInventario.Rows.Clear()
        For m As Integer = 0 To dtInventarios.Rows.Count - 1
            Dim Fila As DataRow = dtInventarios.Rows(m)
            dgInventario.Rows.Add()
            With dgInventario.Rows(m)
                Select Case Fila("Producto")
                    Case 1 : .Cells(1).Value = "Premium"
                    Case 2 : .Cells(1).Value = "Magna"
                    Case 3 : .Cells(1).Value = "Diesel"
                End Select
                .Cells(0).Value = Fila("Tanque")
                .Cells(2).Value = Fila("Volumen")
            End With
        Next
    End Sub

    ''' <summary>
    ''' When the query returned no adjustments, seeds three rows with keys 1, 2 and 3 and value 0,
    ''' so Guardar still sends an adjustment for each product code. Rows that did come back are left
    ''' untouched.
    ''' </summary>
    Private Sub Ajustes()
        If dtAjustes.Rows.Count = 0 Then
            Dim Fila As DataRow = dtAjustes.NewRow
            Fila(0) = 1
            Fila(1) = 0
            dtAjustes.Rows.Add(Fila)

            Fila = dtAjustes.NewRow
            Fila(0) = 2
            Fila(1) = 0
            dtAjustes.Rows.Add(Fila)

            Fila = dtAjustes.NewRow
            Fila(0) = 3
            Fila(1) = 0
            dtAjustes.Rows.Add(Fila)
        End If
    End Sub
    ''' <summary>
    ''' One wait form is created with frmCaptura and reused for every load.
    ''' </summary>
    Private frm As New frmWait
    ''' <summary>
    ''' Runs on the worker thread and only assigns the five tables; it never touches controls. Each
    ''' ReportProgress follows the query whose table the matching ProgressChanged case displays, so
    ''' the percentages here and the cases there must change together. The one-second sleeps add
    ''' about five seconds to each load. An exception from any query stops the remaining queries and
    ''' reaches RunWorkerCompleted as e.Error.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        BackgroundWorker1.ReportProgress(15)
        dtTotalizadores = New DataTable
        dtTotalizadores = Procesos.Totalizadores(ValorFecha)
        BackgroundWorker1.ReportProgress(25)
        Threading.Thread.Sleep(1000)
        dtCondensados = New DataTable
        dtCondensados = Procesos.Condensados(ValorFecha)
        BackgroundWorker1.ReportProgress(50)
        Threading.Thread.Sleep(1000)
        dtCompras = New DataTable
        dtCompras = Procesos.Compras(ValorFecha)
        BackgroundWorker1.ReportProgress(75)
        Threading.Thread.Sleep(1000)
        dtInventarios = New DataTable
        dtInventarios = Procesos.Inventarios(ValorFecha)
        BackgroundWorker1.ReportProgress(90)
        Threading.Thread.Sleep(1000)
        dtAjustes = New DataTable
        dtAjustes = Procesos.Ajustes(ValorFecha)
        BackgroundWorker1.ReportProgress(100)
        Threading.Thread.Sleep(1000)
    End Sub

    ''' <summary>
    ''' Runs on the UI thread. Each case fills the grid for the table just loaded and then announces
    ''' the next query; for example, 50 fills the sales grid from dtCondensados and shows the
    ''' purchases message.
    ''' </summary>
    Private Sub BackgroundWorker1_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
        Select Case e.ProgressPercentage
            Case 15 : frm.Texto = "Consultando Totalizadores..."
            Case 25 : Totalizadores() : frm.Texto = "Consultando Condensado..."
            Case 50 : Condensados() : frm.Texto = "Consultando Compras..."
            Case 75 : Compras() : frm.Texto = "Consultando Inventarios..."
            Case 90 : Inventarios() : frm.Texto = "Finalizando..."
            Case 100 : Ajustes()
        End Select

    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' A failed query shows its error and locks the capture, so grids it left half-filled
        ' can't be sent; the wait form then ends with Cancel.
        If e.Error IsNot Nothing Then
            Deshabilitar()
            ' Setting DialogResult on a modal form closes it, so ShowDialog in Button2_Click
            ' returns Cancel and Habilitar is skipped.
            frm.DialogResult = Windows.Forms.DialogResult.Cancel
            MessageBox.Show(e.Error.Message, "Captura", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' Button2_Click enables the capture controls only if the dialog result it gets back is OK.
        frm.Cerrar()
    End Sub

    ''' <summary>
    ''' The worker is started before ShowDialog; the modal loop of frmWait keeps handling the
    ''' progress events while this method blocks, and the user cannot start another load until it
    ''' closes.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ValorFecha = dtFecha.Value
        frm.Texto = "Espere un Momento..."
        BackgroundWorker1.RunWorkerAsync()
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then Habilitar()
    End Sub
    ''' <summary>
    ''' Enables the same nine controls that Deshabilitar disables; the two lists must stay in step.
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
    End Sub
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
    End Sub
End Class
