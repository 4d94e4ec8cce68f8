''' <summary>
''' A user control that edits one alert. The setter loads an alert's column, type, value and two
''' colours into the label, combo box, text box and picture boxes. The getter builds a new alert
''' from what the controls now show, taking only the column from the stored alert, so the setter
''' must run before any read. Inicio binds the alert types to the combo box, which selecting by type
''' needs.
''' </summary>
Public Class usrConfiguracionAlerta

    Private _Alerta As wsEstadistica.clsAlerta
    Private _Alerta_Copy As wsEstadistica.clsAlerta

    Public Property Alerta As wsEstadistica.clsAlerta
        Get
            ' Each read returns a fresh object, so changing it affects neither the controls nor
            ' the stored alert.
            _Alerta_Copy = New wsEstadistica.clsAlerta
            With _Alerta_Copy
                .Columna = _Alerta.Columna
                ' Colours are kept as HTML strings, and the second box's background stands for the
                ' foreground colour.
                .BackColor = ColorTranslator.ToHtml(Me.PictureBox1.BackColor)
                .ForeColor = ColorTranslator.ToHtml(Me.PictureBox2.BackColor)
                .Tipo = Me.ComboBox1.SelectedValue
                .strTipo = Me.ComboBox1.Text
                .Valor = Me.TextBox1.Text
            End With
            Return _Alerta_Copy
        End Get
        Set(value As wsEstadistica.clsAlerta)
            _Alerta = value
            Me.Label1.Text = value.Columna.ToUpper
            Me.ComboBox1.SelectedValue = value.Tipo
            Me.TextBox1.Text = value.Valor
            Me.PictureBox1.BackColor = ColorTranslator.FromHtml(value.BackColor)
            Me.PictureBox2.BackColor = ColorTranslator.FromHtml(value.ForeColor)
        End Set
    End Property

    Public Sub Inicio()
        Dim dt As New DataTable
        Dim aux As wsEstadistica.clsTiposAlertas = ws.ObtenerTiposAlertas
        dt = ConvertToDataTable(aux.TiposAlertas)
        Me.ComboBox1.DataSource = dt
        ' These member names must match the columns of the converted table, so that SelectedValue
        ' maps to an alert's Tipo.
        Me.ComboBox1.ValueMember = "Tipo"
        Me.ComboBox1.DisplayMember = "Descripcion"
    End Sub

    ''' <summary>
    ''' Both boxes share one colour dialog, and cancelling it keeps the current colour.
    ''' </summary>
    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        If Me.cd1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.PictureBox1.BackColor = Me.cd1.Color
        End If
    End Sub

    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click
        If Me.cd1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.PictureBox2.BackColor = Me.cd1.Color
        End If
    End Sub
End Class
