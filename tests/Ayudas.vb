Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests share: answering the program's modal dialogs, running its private handlers, and
''' finding its controls.
''' </summary>
Module Ayudas
    ''' <summary>
    ''' Mono reads My.Settings from the entry assembly's config, here the test runner's, so the
    ''' proxy takes the service address from the test assembly's copy of App.config instead.
    ''' </summary>
    Sub UsarServicioLocal()
        Dim Config = Xml.Linq.XDocument.Load(AppDomain.CurrentDomain.SetupInformation.ConfigurationFile)
        ws.Url = Config.Descendants("setting").First(Function(s) s.@name = "ObroTo_wsEstadistica_wsEstadistica").Value.Trim
    End Sub

    ''' <summary>
    ''' The texts of the message boxes answered while Accion ran. Each message box is answered Yes,
    ''' each file dialog with its accept button, on the file name it already holds.
    ''' </summary>
    Function Responder(ByVal Accion As Action) As List(Of String)
        Dim Textos As New List(Of String)
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray
                                   If f.GetType.Assembly IsNot GetType(Form).Assembly OrElse Not f.Visible Then Continue For
                                   If f.GetType.Name = "MessageBoxForm" Then
                                       Textos.Add(f.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))
                                       f.DialogResult = DialogResult.Yes
                                   ElseIf f.AcceptButton IsNot Nothing Then
                                       f.AcceptButton.PerformClick()
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            Accion()
        Finally
            t.Stop()
        End Try
        Return Textos
    End Function

    ''' <summary>
    ''' An address where no service answers.
    ''' </summary>
    Friend Const UrlSinServicio = "http://localhost:9/wsEstadistica.asmx"

    ''' <summary>
    ''' As Responder, with the program's proxy pointed where no service answers while Accion runs.
    ''' </summary>
    Function ResponderSinServicio(ByVal Accion As Action) As List(Of String)
        ws.Url = UrlSinServicio
        Try
            Return Responder(Accion)
        Finally
            UsarServicioLocal()
        End Try
    End Function

    ''' <summary>
    ''' Runs a private member of the program's own code, as its event would.
    ''' </summary>
    Function Llamar(ByVal Objeto As Object, ByVal Nombre As String, ParamArray Args() As Object) As Object
        Return Objeto.GetType.GetMethod(Nombre, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).Invoke(Objeto, Args)
    End Function

    Function Campo(ByVal Objeto As Object, ByVal Nombre As String) As Object
        Return Objeto.GetType.GetField(Nombre, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Objeto)
    End Function

    ''' <summary>
    ''' The values of one column of a grid's rows, the new-row placeholder left out.
    ''' </summary>
    Function Columna(ByVal Grid As DataGridView, ByVal Indice As Object) As Object()
        Return Grid.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells(Indice).Value).ToArray
    End Function

    Function Controles(Of T As Control)(ByVal Padre As Control) As List(Of T)
        Dim Lista As New List(Of T)
        For Each c As Control In Padre.Controls
            If TypeOf c Is T Then Lista.Add(c)
            Lista.AddRange(Controles(Of T)(c))
        Next
        Return Lista
    End Function

    ''' <summary>
    ''' Lets the form's queued work (worker completions, layout) run until Hecho says it is done.
    ''' </summary>
    Sub Esperar(ByVal Hecho As Func(Of Boolean))
        Dim Limite = Now.AddSeconds(30)
        While Not Hecho() AndAlso Now < Limite
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Assert.True(Hecho())
    End Sub
End Module
