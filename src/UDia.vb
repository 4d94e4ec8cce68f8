''' <summary>
''' A calendar-style day cell that shows a zero-padded day number, a done or not-done icon and a
''' blue highlight when selected, and raises Seleccionado with itself when any of its parts is
''' clicked.
''' </summary>
Public Class UDia

    Public Event Seleccionado(ByVal sender As Object)

#Region "Propiedades"

    Public WriteOnly Property Realizado() As Boolean
        Set(ByVal value As Boolean)
            If value = True Then
                Me.PictureBox1.Image = My.Resources.check
            Else
                Me.PictureBox1.Image = My.Resources.close_delete
            End If
        End Set
    End Property

    Public Property Dia() As Integer
        Get
            ' The label text is converted back to Integer on read, so setting 5 shows "05" and
            ' reads back as 5.
            Return Me.lbldia.Text
        End Get
        Set(value As Integer)
            Me.lbldia.Text = value.ToString.PadLeft(2, "0")
        End Set
    End Property

    ''' <summary>
    ''' Backing value for Seleccion; the setter only recolours the background and stores it.
    ''' </summary>
    Dim _seleccion As Boolean
    Public Property Seleccion() As Boolean
        Get
            Return Me._seleccion
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me.BackColor = Color.LightSkyBlue
            Else
                Me.BackColor = Color.White
            End If
            Me._seleccion = value
        End Set
    End Property

#End Region

#Region "Eventos"

    ''' <summary>
    ''' Every child is listed because a click on a child does not raise the control's own Click;
    ''' this handler does not change Seleccion, leaving that to whoever handles the event.
    ''' </summary>
    Private Sub TableLayoutPanel1_Click(sender As Object, e As System.EventArgs) Handles MyBase.Click, TableLayoutPanel1.Click, lbldia.Click, Panel2.Click, PictureBox1.Click, TableLayoutPanel2.Click
        RaiseEvent Seleccionado(Me)
    End Sub

#End Region


    Private Sub UDia_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
    End Sub
End Class
