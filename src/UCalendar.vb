''' <summary>
''' Shows one month as a grid in the table-layout panel base, with weekday labels in row 0 and one
''' UDia control per day placed from row 1 by weekday. Setting Mes rebuilds the grid through
''' Cargar_Dias using the stored year, while setting year only updates its label, so year must be
''' set before Mes for the grid to match. Clicking a day goes through SeleccionarDia, which marks
''' only that day as selected, stores its date and raises Cambio_Fecha. Clicking the empty panel
''' clears the selection and stores 1 January 1900 instead. Asigna_Dia and Reinicia_Dia change the
''' Realizado flag of days already on the grid.
''' </summary>
Public Class UCalendar

    ''' <summary>
    ''' Raised with this control as sender after a day is picked or the selection is cleared;
    ''' handlers read Fecha_Seleccionada for the new value.
    ''' </summary>
    Public Event Cambio_Fecha(sender As Object)

    Private _mes As Integer
    Public Property Mes As Integer
        Get
            Return _mes
        End Get
        Set(value As Integer)
            _mes = value

            ' Rebuilds with the year already stored; if year was never set, _year is 0,
            ' Cargar_Dias falls back to the current year, and lblyear is not updated to match.
            Cargar_Dias(_mes, _year)

            lblmes.Text = Meses(_mes)

        End Set
    End Property

    Private _year As Integer
    Public Property year As Integer
        Get
            Return _year
        End Get
        Set(value As Integer)
            _year = value

            ' Only the label changes here; the day grid keeps the previous layout until Mes is set
            ' again.
            lblyear.Text = _year

        End Set
    End Property

    Private _fecha_seleccionada As Date
    Public ReadOnly Property Fecha_Seleccionada As Date
        Get
            Return _fecha_seleccionada
        End Get
    End Property

    Public Sub Asigna_Dia(fecha As Date, Realizado As Boolean)

        ' Dates outside the month being shown are ignored, since the grid holds only that month's
        ' days.
        If (_mes = fecha.Month And _year = fecha.Year) Then

            For Each st As Control In base.Controls
                ' Matching by type name skips the weekday Label controls that share the panel.
                If st.GetType().Name = "UDia" Then
                    If DirectCast(st, UDia).Dia = fecha.Day Then
                        DirectCast(st, UDia).Realizado = Realizado
                    End If
                End If
            Next

        End If
    End Sub

    Public Sub Reinicia_Dia()
        For Each st As Control In base.Controls
            ' Restores the same Realizado value that Cargar_Dias gives each new day.
            If st.GetType().Name = "UDia" Then
                DirectCast(st, UDia).Realizado = True
            End If
        Next
    End Sub

    Private Sub Cargar_Dias(ByVal mes As Integer, Optional year As Integer = 0)

        If year = 0 Then year = Now.Year

        ' The panel stays hidden while it is rebuilt and is shown again at the end of the method.
        Me.base.Visible = False

        ' Clearing also removes the weekday headers, so they are rebuilt in row 0 below. The old
        ' days and headers are disposed, which lets go of their window handles.
        For Each c As Control In Me.base.Controls.Cast(Of Control).ToArray
            c.Dispose()
        Next
        Me.base.Controls.Clear()

        Dim dom As New Label()
        Dim lun As New Label()
        Dim mart As New Label()
        Dim mierc As New Label()
        Dim juev As New Label()
        Dim viern As New Label()
        Dim sab As New Label()

        'Domingo
        With dom
            .Text = "Domingo"
            .TextAlign = ContentAlignment.MiddleCenter
            .Dock = DockStyle.Fill
            .AutoSize = False
            .BackColor = System.Drawing.Color.White
            .ForeColor = System.Drawing.Color.DodgerBlue
        End With

        'Lunes
        With lun
            .Text = "Lunes"
            .TextAlign = ContentAlignment.MiddleCenter
            .Dock = DockStyle.Fill
            .AutoSize = False
            .BackColor = System.Drawing.Color.White
            .ForeColor = System.Drawing.Color.DodgerBlue
        End With

        'Martes
        With mart
            .Text = "Martes"
            .TextAlign = ContentAlignment.MiddleCenter
            .Dock = DockStyle.Fill
            .AutoSize = False
            .BackColor = System.Drawing.Color.White
            .ForeColor = System.Drawing.Color.DodgerBlue
        End With


        'Miercoles
        With mierc
            .Text = "Miercoles"
            .TextAlign = ContentAlignment.MiddleCenter
            .Dock = DockStyle.Fill
            .AutoSize = False
            .BackColor = System.Drawing.Color.White
            .ForeColor = System.Drawing.Color.DodgerBlue
        End With

        'Jueves
        With juev
            .Text = "Jueves"
            .TextAlign = ContentAlignment.MiddleCenter
            .Dock = DockStyle.Fill
            .AutoSize = False
            .BackColor = System.Drawing.Color.White
            .ForeColor = System.Drawing.Color.DodgerBlue
        End With


        'Viernes
        With viern
            .Text = "Viernes"
            .TextAlign = ContentAlignment.MiddleCenter
            .Dock = DockStyle.Fill
            .AutoSize = False
            .BackColor = System.Drawing.Color.White
            .ForeColor = System.Drawing.Color.DodgerBlue
        End With


        'Sabado
        With sab
            .Text = "Sabado"
            .TextAlign = ContentAlignment.MiddleCenter
            .Dock = DockStyle.Fill
            .AutoSize = False
            .BackColor = System.Drawing.Color.White
            .ForeColor = System.Drawing.Color.DodgerBlue
        End With

        '*********************************************************

        With Me.base
            .Controls.Add(dom, 0, 0)
            .Controls.Add(lun, 1, 0)
            .Controls.Add(mart, 2, 0)
            .Controls.Add(mierc, 3, 0)
            .Controls.Add(juev, 4, 0)
            .Controls.Add(viern, 5, 0)
            .Controls.Add(sab, 6, 0)
        End With

        Dim print_date, last_date As Date
        Dim init_col, days, init_row As Integer

        ' The string is built day/month/year, and CDate interprets it using the current culture's
        ' date format.
        Dim fecha As String = "01/" & mes & "/" & year

        print_date = CDate(fecha)

        last_date = DateAdd(DateInterval.Month, 1, print_date)

        ' DayOfWeek gives 0 for Sunday, which matches the Domingo column.
        init_col = print_date.DayOfWeek

        ' Counting the days up to the first of the next month gives the month's length, e.g. 29
        ' for February 2024.
        days = DateDiff(DateInterval.Day, print_date, last_date)

        Dim col As Integer
        col = init_col
        init_row = 1
        ' For example, when the 1st is a Wednesday, init_col is 3, so days 1 to 4 fill columns 3
        ' to 6 of row 1 and day 5 wraps to column 0 of row 2.
        For i As Integer = 1 To days
            Dim dia As New UDia()
            dia.Dia = i
            dia.Dock = DockStyle.Fill
            dia.Realizado = True

            ' Each new day reports its clicks to SeleccionarDia, which handles the selection for
            ' the whole grid.
            AddHandler dia.Seleccionado, AddressOf Me.SeleccionarDia

            Me.base.Controls.Add(dia, col, init_row)

            col = col + 1

            If col = 7 Then
                col = 0
                init_row = init_row + 1
            End If

        Next

        Me.base.Visible = True

    End Sub

    Private Sub SeleccionarDia(ByVal sender As Object)
        ' Clearing every day first keeps at most one day selected.
        For Each st As Control In Me.base.Controls
            If (st.GetType().Name = "UDia") Then
                DirectCast(st, UDia).Seleccion = False
            End If
        Next
        DirectCast(sender, UDia).Seleccion = True
        ' The day/month/year string is converted to Date implicitly, so it follows the same
        ' culture rules as the CDate call in Cargar_Dias.
        Me._fecha_seleccionada = (DirectCast(sender, UDia).Dia & "/" & _mes & "/" & _year)
        RaiseEvent Cambio_Fecha(Me)
    End Sub

    Private Sub UCalendar_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub base_Click(sender As Object, e As EventArgs) Handles base.Click
        For Each st As Control In Me.base.Controls
            If (st.GetType().Name = "UDia") Then
                DirectCast(st, UDia).Seleccion = False
            End If
        Next
        ' 1 January 1900 stands for no selection, and listeners receive it through the same event
        ' as a real pick.
        _fecha_seleccionada = CDate("01/01/1900")
        RaiseEvent Cambio_Fecha(Me)
    End Sub

    Private Function Meses(num As Integer) As String
        Select Case num
            Case 1 : Return "Enero"
            Case 2 : Return "Febrero"
            Case 3 : Return "Marzo"
            Case 4 : Return "Abril"
            Case 5 : Return "Mayo"
            Case 6 : Return "Junio"
            Case 7 : Return "Julio"
            Case 8 : Return "Agosto"
            Case 9 : Return "Septiembre"
            Case 10 : Return "Octubre"
            Case 11 : Return "Noviembre"
            Case 12 : Return "Diciembre"
            ' Out-of-range months give an empty label rather than an error.
            Case Else : Return ""
        End Select
    End Function

    Public Sub AcomodaControles()

        ' This needs a parent, because reading Parent.Size throws when Parent is Nothing.
        Size = New Size(Parent.Size.Width - 15, Parent.Size.Height - 15)

    End Sub

End Class
