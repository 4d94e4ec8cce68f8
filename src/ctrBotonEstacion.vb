''' <summary>
''' A clickable tile that shows a station name, a month and a captured-versus-total count, with an
''' icon for how many captures remain. Mouse handlers on the control and each child shade the
''' background, and releasing the button raises ClickBoton with the control itself as sender. Set
''' Totales before Capturas, because only the Capturas setter picks the icon, and it reads the total
''' back from the label text.
''' </summary>
Public Class ctrBotonEstacion


#Region "Eventos"
    Public Event ClickBoton(ByVal sender As Object)
#End Region

#Region "Propiedades"
    Public Property Estacion() As String
        Get
            Return lblEstacion.Text
        End Get
        Set(ByVal value As String)
            lblEstacion.Text = value
        End Set
    End Property

    Public WriteOnly Property Mes() As String
        Set(ByVal value As String)
            lblMes.Text = value
        End Set
    End Property

    Public WriteOnly Property Capturas() As Integer
        Set(ByVal value As Integer)
            ' Counts are padded to two digits, e.g. 7 shows as "07".
            lblCapturas.Text = value.ToString.PadLeft(2, "0")
            Dim Total As Integer
            Dim Capturadas As Integer
            ' The label text is converted back to a number, and text that fails to convert counts
            ' as 0.
            Try : Total = lblTotal.Text : Catch ex As Exception : Total = 0 : End Try
            Try : Capturadas = lblCapturas.Text : Catch ex As Exception : Capturadas = 0 : End Try

            ' Remaining = total minus captured: 12 and 5 leave 7, shown as close_delete; exactly 5
            ' shows attention; fewer, including negative, shows check.
            If Total - Capturadas > 5 Then
                PictureBox1.Image = My.Resources.close_delete
            End If
            If Total - Capturadas = 5 Then
                PictureBox1.Image = My.Resources.attention
            End If
            If Total - Capturadas < 5 Then
                PictureBox1.Image = My.Resources.check
            End If

        End Set
    End Property


    Public WriteOnly Property Totales() As Integer
        Set(ByVal value As Integer)
            lblTotal.Text = value.ToString.PadLeft(2, "0")
        End Set
    End Property
#End Region

    ''' <summary>
    ''' Every child label, the picture and the table share these handlers, so the whole tile reacts
    ''' alike.
    ''' </summary>
    Private Sub ctrBotonEstacion_MouseDown(sender As Object, e As MouseEventArgs) Handles MyBase.MouseDown, lblTotal.MouseDown, lblEstacion.MouseDown, lblMes.MouseDown, lblCapturas.MouseDown, PictureBox1.MouseDown, Label4.MouseDown, tblDatos.MouseDown
        Me.BackColor = Color.Gray
    End Sub

    Private Sub ctrBotonEstacion_MouseEnter(sender As Object, e As EventArgs) Handles MyBase.MouseEnter, lblTotal.MouseEnter, lblEstacion.MouseEnter, lblMes.MouseEnter, lblCapturas.MouseEnter, PictureBox1.MouseEnter, Label4.MouseEnter, tblDatos.MouseEnter
        Me.BackColor = Color.LightGray
    End Sub

    Private Sub ctrBotonEstacion_MouseLeave(sender As Object, e As EventArgs) Handles MyBase.MouseLeave, lblTotal.MouseLeave, lblEstacion.MouseLeave, lblMes.MouseLeave, lblCapturas.MouseLeave, PictureBox1.MouseLeave, Label4.MouseLeave, tblDatos.MouseLeave
        Me.BackColor = Color.White
    End Sub

    Private Sub ctrBotonEstacion_MouseUp(sender As Object, e As MouseEventArgs) Handles MyBase.MouseUp, lblTotal.MouseUp, lblEstacion.MouseUp, lblMes.MouseUp, lblCapturas.MouseUp, PictureBox1.MouseUp, Label4.MouseUp, tblDatos.MouseUp
        Me.BackColor = Color.White
        RaiseEvent ClickBoton(Me)
    End Sub


End Class
