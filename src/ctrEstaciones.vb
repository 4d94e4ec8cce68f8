''' <summary>
''' Shows a set of station buttons inside panelcontroles and keeps ListaControles in step with the
''' panel's controls. AgregarEstacion builds each button, wires its ClickBoton to PresionaEstacion
''' so clicks come out as EstacionPresionada, and then re-sizes the layout. ActualizaDatos and
''' QuitaEstacion act only on the first button whose Estacion matches. Any change to ListaControles
''' must also be made to panelcontroles.Controls, or the layout and lookups drift apart.
''' </summary>
Public Class ctrEstaciones
    Dim ListaControles As New List(Of ctrBotonEstacion)
    Public Event EstacionPresionada(ByVal sender As ctrBotonEstacion)

    Dim _text As String
    Public Overrides Property Text() As String
        Get
            Return _text
        End Get
        Set(ByVal value As String)
            _text = value
        End Set
    End Property

    Public WriteOnly Property Titulo() As String
        Set(ByVal value As String)
            _text = value
            lblTitulo.Text = value
        End Set
    End Property
    Private Sub TamañoPanel()
        Dim Alto As Integer
        Try
            ' With no parent form, ParentForm is Nothing and the read throws, so the height falls
            ' back to the control's own height.
            Alto = Me.ParentForm.Height - 140
        Catch ex As Exception
            Alto = Me.Height - 140
        End Try

        Dim _alto As Integer = 0

        Dim ancho As Integer = 0
        Dim InAncho As Integer
        For Each _con As ctrBotonEstacion In ListaControles
            _alto += (_con.Height + 20)
            InAncho = _con.Width + 20
            ' A column ends when the stacked height reaches Alto - 80. For example, a parent
            ' height of 640 gives Alto 500 and a threshold of 420; with 100-high buttons (120 each
            ' with spacing), the fourth button reaches 480 and starts a new column.
            If _alto >= Alto - 80 Then
                ancho += InAncho + 1
                _alto = 0
            End If
        Next
        ' This adds the width of the last column. With no buttons, InAncho stays 0, so the width
        ' is 0.
        ancho += InAncho
        panelcontroles.Size = New Size(ancho, Alto - 30)
        panelcontroles.Location = New Point(0, 0)
        Me.Size = New Size(ancho, Alto)
    End Sub


    Public Sub AcomodaControles()
        TamañoPanel()
    End Sub

    Public Sub AgregarEstacion(ByVal Estacion As String, ByVal Mes As String)
        Dim ncon As New ctrBotonEstacion
        AddHandler ncon.ClickBoton, AddressOf PresionaEstacion
        ncon.Estacion = Estacion
        ncon.Mes = Mes
        ncon.Margin = New Padding(5)
        ListaControles.Add(ncon)
        panelcontroles.Controls.Add(ncon)
        TamañoPanel()

    End Sub
    Public Sub ActualizaDatos(ByVal Estacion As String, ByVal Captura As Integer, ByVal Total As Integer, Optional ByVal Mes As String = "")

        For Each _ctr As ctrBotonEstacion In ListaControles
            If _ctr.Estacion = Estacion Then
                _ctr.Totales = Total
                _ctr.Capturas = Captura
                If Mes <> "" Then
                    _ctr.Mes = Mes
                End If
                Exit For
            End If
        Next
    End Sub
    Public Sub QuitaEstacion(ByVal Estacion As String)

        Dim contor As ctrBotonEstacion = Nothing
        Dim encontro As Boolean = False
        For Each _con As ctrBotonEstacion In ListaControles
            If _con.Estacion = Estacion Then
                contor = _con
                encontro = True
                Exit For
            End If
        Next
        If encontro Then
            ListaControles.Remove(contor)
            panelcontroles.Controls.Remove(contor)
            ' The button is disposed only after it leaves both collections, so neither one holds a
            ' disposed control.
            contor.Dispose()
        End If
    End Sub

    Private Sub PresionaEstacion(ByVal sender As Object)
        RaiseEvent EstacionPresionada(CType(sender, ctrBotonEstacion))
    End Sub
    Public Sub QuitaEstaciones()
        For Each contor As ctrBotonEstacion In ListaControles
            contor.Dispose()
        Next
        panelcontroles.Controls.Clear()
        ListaControles.Clear()
    End Sub
End Class
