''' <summary>
''' Hosts a stack of pages inside panelControles and shows one at a time, with month, year and text
''' filter combo boxes above them. Callers add pages with AgregarPagina, fill them with
''' AgregarControl and show one with SeleccionaPagina. Inicia must run once to fill the month and
''' year lists before those combos raise CambioMes or CambioAnio. ListaPaginas and Filtro are
''' matched by page id: each page and each added control puts an entry in Filtro under that id.
''' SeleccionaPagina copies the shown page's entries into cmbFiltro, and choosing one hides that
''' page's controls whose Text differs.
''' </summary>
Public Class ctrHome
    ''' <summary>
    ''' Pages in creation order. Every lookup by id walks this list and compares each page's Name to
    ''' the id.
    ''' </summary>
    Private ListaPaginas As New List(Of HPagina)
    Private Filtro As New HTable
    Public Event CambioAnio(ByVal Anio As Integer)
    Public Event CambioMes(ByVal Mes As Integer)
    Public Event RegresaInicio()
    ''' <summary>
    ''' Establece el titulo de la pagina 
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public WriteOnly Property Titulo() As String
        Set(ByVal value As String)
            Label1.Text = value
        End Set
    End Property

    ''' <summary>
    ''' Stays False until Inicia has bound both combos and set their current values, so the month
    ''' and year handlers raise nothing while the lists are being filled.
    ''' </summary>
    Private iniciado As Boolean = False
    ''' <summary>
    ''' Inicia los comboboxes necesarios para el filtrado de inf
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Inicia()


        'comboboxes

        Dim Meses As New DataTable
        ' The columns are added without a type, so they hold their values as strings. The handlers
        ' convert SelectedValue back with CInt.
        With Meses
            .Columns.Add("idmes")
            .Columns.Add("mes")
            Dim row As DataRow

            row = .NewRow
            row(0) = 1
            row(1) = "ENERO"
            .Rows.Add(row)

            row = Meses.NewRow
            row(0) = 2
            row(1) = "FEBRERO"
            .Rows.Add(row)

            row = Meses.NewRow
            row(0) = 3
            row(1) = "MARZO"
            .Rows.Add(row)

            row = Meses.NewRow
            row(0) = 4
            row(1) = "ABRIL"
            .Rows.Add(row)

            row = Meses.NewRow
            row(0) = 5
            row(1) = "MAYO"
            .Rows.Add(row)

            row = Meses.NewRow
            row(0) = 6
            row(1) = "JUNIO"
            .Rows.Add(row)

            row = Meses.NewRow
            row(0) = 7
            row(1) = "JULIO"
            .Rows.Add(row)

            row = Meses.NewRow
            row(0) = 8
            row(1) = "AGOSTO"
            .Rows.Add(row)

            row = Meses.NewRow
            row(0) = 9
            row(1) = "SEPTIEMBRE"
            .Rows.Add(row)

            row = Meses.NewRow
            row(0) = 10
            row(1) = "OCTUBRE"
            .Rows.Add(row)

            row = Meses.NewRow
            row(0) = 11
            row(1) = "NOVIEMBRE"
            .Rows.Add(row)

            row = Meses.NewRow
            row(0) = 12
            row(1) = "DICIEMBRE"
            .Rows.Add(row)

        End With


        cmbMes.ValueMember = "idmes"
        cmbMes.DisplayMember = "mes"
        cmbMes.DataSource = Meses

        Dim Anios As New DataTable
        With Anios
            .Columns.Add("id")
            .Columns.Add("anio")
            Dim row As DataRow
            ' Adds one row per year, from the loop's first year through the current year
            ' inclusive, so the list gains a year each new year without code changes.
            For i As Integer = 2014 To Now.Year
                row = Anios.NewRow
                row(0) = i
                row(1) = i
                Anios.Rows.Add(row)
            Next
        End With


        cmbanio.ValueMember = "id"
        cmbanio.DisplayMember = "anio"
        cmbanio.DataSource = Anios

        ' Preselects the current month and year. iniciado is set only after this, so these
        ' assignments raise no CambioMes or CambioAnio.
        cmbMes.SelectedValue = Now.Month
        cmbanio.SelectedValue = Now.Year

        iniciado = True

    End Sub

    ''' <summary>
    ''' Id of the page last shown by SeleccionaPagina. The filter handler uses it to find which
    ''' page's controls to show or hide.
    ''' </summary>
    Private idPaginaSeleccionada As Integer
    ''' <summary>
    ''' Selecciona una pagina por su ID
    ''' </summary>
    ''' <param name="id"></param>
    ''' <remarks></remarks>
    Public Sub SeleccionaPagina(ByVal id As Integer)
        ' Hides every page except the one whose Name equals id. If none matches, all pages end up
        ' hidden, and cmbFiltro and idPaginaSeleccionada keep their old state.
        For Each Pagina As HPagina In ListaPaginas

            If Pagina.Name = id Then

                Pagina.Visible = True
                Pagina.BringToFront()

                ' AcomodaControles is called late-bound on each child. Controls without it throw,
                ' and the empty Catch skips them, so only controls that define it lay themselves
                ' out again.
                For Each ctrl As Object In Pagina.Controls
                    Try
                        ctrl.AcomodaControles()
                    Catch ex As Exception

                    End Try
                Next

                cmbFiltro.Items.Clear()

                For i As Integer = 0 To Filtro.Count - 1

                    If Filtro.Keys(i) = id Then

                        Me.cmbFiltro.Items.Add(Filtro.Values(i))

                    End If
                Next
                idPaginaSeleccionada = id

                ' While a page created with Filtros False is shown, all three filter combos are
                ' hidden.
                cmbFiltro.Visible = Pagina.Filtros
                cmbMes.Visible = Pagina.Filtros
                cmbanio.Visible = Pagina.Filtros

            Else
                Pagina.Visible = False

            End If
        Next

    End Sub

    ''' <summary>
    ''' Crea una nueva pagina, las paginas son los espacios donde se pueden albergar diferentes controles
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub AgregarPagina(Optional ByVal Filtros As Boolean = True)

        Dim Pag As New HPagina
        Pag.FlowDirection = FlowDirection.TopDown
        ' Page ids start at 1 and follow creation order, one past the highest id in use, so a page
        ' removed before never leaves its id to two pages. The Home button always selects page 1.
        Pag.Name = ListaPaginas.Select(Function(p) CInt(p.Name)).DefaultIfEmpty(0).Max + 1
        Pag.Dock = DockStyle.Fill
        Pag.AutoScroll = True
        ' The page stays hidden until SeleccionaPagina picks it, because with Dock Fill it would
        ' otherwise cover the page in view.
        Pag.Visible = False
        Pag.Filtros = Filtros
        panelControles.Controls.Add(Pag)
        ListaPaginas.Add(Pag)
        Filtro.Add(Pag.Name, "TODOS")
    End Sub

    ''' <summary>
    ''' Agrega un control a la pagina y establece su valor para el filtrado en el combobox de la parte 
    ''' superior de la pagina, en caso de no desear filtrar desde ese control no es necesario definir
    ''' los parametros dock o pagina destino
    ''' </summary>
    ''' <param name="Ctr1"></param>
    ''' <param name="pagina"></param>
    ''' <param name="Dock"></param>
    ''' <remarks></remarks>
    Public Sub AgregarControl(ByVal Ctr1 As Control, ByVal pagina As Integer, ByVal Dock As DockStyle)
        ' If no page has that id, the control is neither added nor registered for filtering. The
        ' Text recorded here is later compared with the control's current Text, so renaming the
        ' control afterwards makes this entry match nothing.
        For Each Pag As HPagina In ListaPaginas
            If Pag.Name = pagina Then
                Ctr1.Dock = Dock
                Filtro.Add(pagina, Ctr1.Text)
                Pag.Controls.Add(Ctr1)
                Exit For
            End If
        Next

    End Sub

    Public Sub QuitarPagina(ByVal id As Integer)
        Dim encontrada As Boolean = False
        Dim PagEncontrada As HPagina = Nothing
        For Each Pag As HPagina In ListaPaginas
            If Pag.Name = id Then
                PagEncontrada = Pag
                encontrada = True
                Exit For
            End If

        Next
        ' The page leaves the list and the panel before Dispose, and then its Filtro entries are
        ' removed. An unknown id changes nothing.
        If encontrada Then

            ListaPaginas.Remove(PagEncontrada)
            panelControles.Controls.Remove(PagEncontrada)
            PagEncontrada.Dispose()
            Filtro.Remove(id)
        End If
    End Sub

#Region "Eventos"

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        ' Page 1 is shown before RegresaInicio is raised, so its handlers already see the first
        ' page in view.
        SeleccionaPagina(1)
        RaiseEvent RegresaInicio()
    End Sub

    Private Sub ctrHome_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Resize

        ' Only the first visible page is laid out again, using the same late-bound call and
        ' skipped failures as SeleccionaPagina.
        For Each Pagina As HPagina In ListaPaginas

            If Pagina.Visible Then
                For Each ctrl As Object In Pagina.Controls
                    Try
                        ctrl.AcomodaControles()
                    Catch ex As Exception

                    End Try
                Next
                Exit For
            End If
        Next
    End Sub

    Private Sub cmbFiltro_SelectedValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbFiltro.SelectedValueChanged
        Try
            ' Pag starts as a new empty page, so if no page matches idPaginaSeleccionada, the
            ' loops below touch no controls.
            Dim Pag As New HPagina
            If cmbFiltro.Text = "TODOS" Or cmbFiltro.Text = "" Then
                For Each Pagina As HPagina In ListaPaginas

                    If Pagina.Name = idPaginaSeleccionada Then
                        Pag = Pagina
                        Exit For
                    End If
                Next
                For Each ctr As Control In Pag.Controls
                    ctr.Visible = True
                Next
            Else
                For Each Pagina As HPagina In ListaPaginas

                    If Pagina.Name = idPaginaSeleccionada Then
                        Pag = Pagina
                        Exit For
                    End If
                Next

                For Each ctr As Control In Pag.Controls
                    ' Every control whose Text equals the chosen label stays visible, even when
                    ' several controls share that Text.
                    If ctr.Text = cmbFiltro.Text Then
                        ctr.Visible = True
                    Else
                        ctr.Visible = False
                    End If
                Next

            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbMes_SelectedValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbMes.SelectedValueChanged
        Try
            If iniciado Then
                ' SelectedValue holds the string from the untyped column, for example "3" for
                ' MARZO, which CInt turns into 3. A failure here is shown in a message box rather
                ' than swallowed.
                RaiseEvent CambioMes(CInt(cmbMes.SelectedValue))
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Monitor", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

    Private Sub cmbanio_SelectedValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbanio.SelectedValueChanged
        Try
            If iniciado Then
                RaiseEvent CambioAnio(CInt(cmbanio.SelectedValue))
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Monitor", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

#End Region

End Class
