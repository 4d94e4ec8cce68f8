' Exposes a remote SOAP service as one client class. Each operation has a blocking method that
' calls Invoke and casts the first result, and two Async overloads that call InvokeAsync with a
' cached callback; that callback raises the operation's typed Completed event. The constructor
' reads the endpoint from application settings. For a localhost endpoint on port 1024 or higher,
' it also turns on default credentials. The shadowed Url and UseDefaultCredentials properties
' share a private flag, so moving away from such an endpoint turns those credentials off again
' unless a caller chose them. CancelAsync forwards a userState to the base class to stop a pending
' async call.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace wsEstadistica
    
    ''' <summary>
    ''' The binding name and namespace must match the service description the server publishes, and
    ''' every action string below is built on that namespace. DebuggerStepThrough makes the debugger
    ''' step over these members instead of into them. DesignerCategory "code" keeps design tools
    ''' from opening the class as a component surface.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="wsEstadisticaSoap", [Namespace]:="http://galnodor.com/Estadistica")>  _
    Public Class wsEstadistica
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Holds the callback that EstaActivoAsync hands to InvokeAsync. It stays Nothing until the
        ''' first async call creates it, and that same delegate serves every later call on this
        ''' instance. Each field down to GuardarConfiguracionOperationCompleted does this job for
        ''' its own operation. Adding an operation therefore means adding a field, a Completed
        ''' event, an On...OperationCompleted handler and the call methods together.
        ''' </summary>
        Private EstaActivoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtenerPermisosEspecialesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GuardaEstadisticaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtenerEstadisticaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private EliminaEstadisticaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CapturaHoyOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CapturasMesFaltantesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CapturasMesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DiasFaltantesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtenerEstacionesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private EstacionesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ListaEstacionesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ListaZonasOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ListaEstaciones_EstadisticaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtenerResumenEstadisticaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtenerResumenEstadisticaV2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtenerResumenAditivosOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtenerTiposAlertasOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtenerConfiguracionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GuardarConfiguracionOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False only while the constructor has switched default credentials on for a local
        ''' endpoint. The constructor sets it True for any other endpoint, and the
        ''' UseDefaultCredentials setter sets it True on every assignment. The Url setter reads it
        ''' to decide whether it may undo the constructor's choice.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' The order of steps matters. Url is assigned first so that the local-endpoint test sees
        ''' the configured address. The flag is reset only after UseDefaultCredentials is assigned,
        ''' because that assignment runs through the shadowing setter, which marks the value as
        ''' caller-chosen.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' Assigning through Me runs the shadowing Url setter rather than writing the base
            ' property directly. The value comes from My.MySettings, so the endpoint can change in
            ' configuration without touching this class.
            Me.Url = My.MySettings.Default.ObroTo_wsEstadistica_wsEstadistica
            ' Example: an endpoint on host localhost at port 8080 passes the test, so default
            ' credentials are switched on. An http URL on localhost with no port reports port 80
            ' and fails, as does any other host.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' Must come after the previous line: that assignment went through the shadowed
                ' setter and set the flag True. Resetting it here marks the credentials as
                ' automatic, so the Url setter may turn them off later.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' Once the flag is True, nothing in this class sets it False again. The Url setter
                ' will never change default credentials on its own for this instance.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows the base Url so that a change of endpoint can undo credentials the constructor
        ''' enabled automatically. Reads pass straight through to the base value.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' The test uses the old base value before it is replaced. Worked case: the client
                ' was built for localhost on port 8080 with the flag False, then Url is set to a
                ' remote host; all three conditions hold, so default credentials are dropped. If
                ' the new value is localhost on port 9000, the third condition fails and they stay
                ' on. If a caller ever assigned UseDefaultCredentials, the second condition fails
                ' and that choice is kept.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes MyBase directly so the explicit flag is left alone. Going through Me
                    ' would mark the credentials as caller-chosen and stop any later automatic
                    ' change.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows the base property only to record that a caller made the choice, so a later Url
        ''' change will not override it.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Set on every assignment, even when the caller assigns the value the property
                ' already holds.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' One Completed event exists for each operation that has Async overloads. The matching
        ''' On...OperationCompleted method raises it once InvokeAsync finishes, and skips it
        ''' entirely when no handler is attached.
        ''' </summary>
        Public Event EstaActivoCompleted As EstaActivoCompletedEventHandler
        
        Public Event ObtenerPermisosEspecialesCompleted As ObtenerPermisosEspecialesCompletedEventHandler
        
        Public Event GuardaEstadisticaCompleted As GuardaEstadisticaCompletedEventHandler
        
        Public Event ObtenerEstadisticaCompleted As ObtenerEstadisticaCompletedEventHandler
        
        ''' <summary>
        ''' Unlike the other events, this one's arguments are built as plain
        ''' AsyncCompletedEventArgs, because EliminaEstadistica returns no value.
        ''' </summary>
        Public Event EliminaEstadisticaCompleted As EliminaEstadisticaCompletedEventHandler
        
        Public Event CapturaHoyCompleted As CapturaHoyCompletedEventHandler
        
        Public Event CapturasMesFaltantesCompleted As CapturasMesFaltantesCompletedEventHandler
        
        Public Event CapturasMesCompleted As CapturasMesCompletedEventHandler
        
        Public Event DiasFaltantesCompleted As DiasFaltantesCompletedEventHandler
        
        Public Event ObtenerEstacionesCompleted As ObtenerEstacionesCompletedEventHandler
        
        Public Event EstacionesCompleted As EstacionesCompletedEventHandler
        
        Public Event ListaEstacionesCompleted As ListaEstacionesCompletedEventHandler
        
        Public Event ListaZonasCompleted As ListaZonasCompletedEventHandler
        
        Public Event ListaEstaciones_EstadisticaCompleted As ListaEstaciones_EstadisticaCompletedEventHandler
        
        Public Event ObtenerResumenEstadisticaCompleted As ObtenerResumenEstadisticaCompletedEventHandler
        
        Public Event ObtenerResumenEstadisticaV2Completed As ObtenerResumenEstadisticaV2CompletedEventHandler
        
        Public Event ObtenerResumenAditivosCompleted As ObtenerResumenAditivosCompletedEventHandler
        
        Public Event ObtenerTiposAlertasCompleted As ObtenerTiposAlertasCompletedEventHandler
        
        Public Event ObtenerConfiguracionCompleted As ObtenerConfiguracionCompletedEventHandler
        
        Public Event GuardarConfiguracionCompleted As GuardarConfiguracionCompletedEventHandler
        
        ''' <summary>
        ''' The action string identifies the operation to the server. Wrapped style puts the
        ''' parameters inside an element named after the operation, and each VB parameter name
        ''' becomes a child element name. Invoke finds this method by the name string it is given,
        ''' so renaming the function without updating that string breaks the call.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://galnodor.com/Estadistica/EstaActivo", RequestNamespace:="http://galnodor.com/Estadistica", ResponseNamespace:="http://galnodor.com/Estadistica", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EstaActivo() As Boolean
            ' New Object(-1) {} is an empty array (upper bound -1) because the operation takes no
            ' parameters. Invoke blocks until the response arrives and throws on a SOAP fault or a
            ' transport error, so there is no failure value to check.
            Dim results() As Object = Me.Invoke("EstaActivo", New Object(-1) {})
            ' results(0) holds the deserialized return value; any out values would follow it in
            ' the array, and this operation has none.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState, so the result arrives only through EstaActivoCompleted and
        ''' this call cannot be singled out for CancelAsync.
        ''' </summary>
        Public Overloads Sub EstaActivoAsync()
            Me.EstaActivoAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Creates the callback delegate on the first call, caches it in its field, and reuses it
        ''' on every later call. userState comes back unchanged in the event arguments and is also
        ''' the key CancelAsync uses. Concurrent calls that must be told apart or cancelled one by
        ''' one need distinct userState objects.
        ''' </summary>
        Public Overloads Sub EstaActivoAsync(ByVal userState As Object)
            If (Me.EstaActivoOperationCompleted Is Nothing) Then
                Me.EstaActivoOperationCompleted = AddressOf Me.OnEstaActivoOperationCompleted
            End If
            Me.InvokeAsync("EstaActivo", New Object(-1) {}, Me.EstaActivoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when InvokeAsync finishes. EstaActivoCompletedEvent is the event's backing field
        ''' and stays Nothing while no handler is attached, so the cast and the argument object are
        ''' skipped. Errors and cancellation are not filtered: a failed or cancelled call still
        ''' raises the event, and handlers must check Error and Cancelled before reading the result.
        ''' </summary>
        Private Sub OnEstaActivoOperationCompleted(ByVal arg As Object)
            If (Not (Me.EstaActivoCompletedEvent) Is Nothing) Then
                ' arg is typed Object because it arrives through a SendOrPostCallback; the cast
                ' relies on InvokeAsync passing InvokeCompletedEventArgs to this callback.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent EstaActivoCompleted(Me, New EstaActivoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Modulo and Usuario are sent in that order. The reply is deserialized into a single
        ''' PermisosEspeciales object.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://galnodor.com/Estadistica/ObtenerPermisosEspeciales", RequestNamespace:="http://galnodor.com/Estadistica", ResponseNamespace:="http://galnodor.com/Estadistica", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtenerPermisosEspeciales(ByVal Modulo As String, ByVal Usuario As String) As PermisosEspeciales
            ' Invoke maps array elements to this method's declared parameters by position, so the
            ' array must keep the same order as the signature.
            Dim results() As Object = Me.Invoke("ObtenerPermisosEspeciales", New Object() {Modulo, Usuario})
            Return CType(results(0),PermisosEspeciales)
        End Function
        
        Public Overloads Sub ObtenerPermisosEspecialesAsync(ByVal Modulo As String, ByVal Usuario As String)
            Me.ObtenerPermisosEspecialesAsync(Modulo, Usuario, Nothing)
        End Sub
        
        ''' <summary>
        ''' Packs Modulo and Usuario in the same order as the blocking call. The result reaches
        ''' handlers through ObtenerPermisosEspecialesCompletedEventArgs instead of a return value.
        ''' </summary>
        Public Overloads Sub ObtenerPermisosEspecialesAsync(ByVal Modulo As String, ByVal Usuario As String, ByVal userState As Object)
            If (Me.ObtenerPermisosEspecialesOperationCompleted Is Nothing) Then
                Me.ObtenerPermisosEspecialesOperationCompleted = AddressOf Me.OnObtenerPermisosEspecialesOperationCompleted
            End If
            Me.InvokeAsync("ObtenerPermisosEspeciales", New Object() {Modulo, Usuario}, Me.ObtenerPermisosEspecialesOperationCompleted, userState)
        End Sub
        
        Private Sub OnObtenerPermisosEspecialesOperationCompleted(ByVal arg As Object)
            If (Not (Me.ObtenerPermisosEspecialesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ObtenerPermisosEspecialesCompleted(Me, New ObtenerPermisosEspecialesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The clsEstadistica argument goes out as XML built from its serializable members. The
        ''' returned String is whatever text the server sends back; it is not interpreted here.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://galnodor.com/Estadistica/GuardaEstadistica", RequestNamespace:="http://galnodor.com/Estadistica", ResponseNamespace:="http://galnodor.com/Estadistica", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GuardaEstadistica(ByVal Estadistica As clsEstadistica) As String
            Dim results() As Object = Me.Invoke("GuardaEstadistica", New Object() {Estadistica})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GuardaEstadisticaAsync(ByVal Estadistica As clsEstadistica)
            Me.GuardaEstadisticaAsync(Estadistica, Nothing)
        End Sub
        
        Public Overloads Sub GuardaEstadisticaAsync(ByVal Estadistica As clsEstadistica, ByVal userState As Object)
            If (Me.GuardaEstadisticaOperationCompleted Is Nothing) Then
                Me.GuardaEstadisticaOperationCompleted = AddressOf Me.OnGuardaEstadisticaOperationCompleted
            End If
            ' The object reference is placed in the argument array at call time. Serialization
            ' happens when the request is built, so changing the object before the call completes
            ' may affect what is sent.
            Me.InvokeAsync("GuardaEstadistica", New Object() {Estadistica}, Me.GuardaEstadisticaOperationCompleted, userState)
        End Sub
        
        Private Sub OnGuardaEstadisticaOperationCompleted(ByVal arg As Object)
            If (Not (Me.GuardaEstadisticaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GuardaEstadisticaCompleted(Me, New GuardaEstadisticaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Fecha goes out as plain text with no parsing or formatting here, so the caller must
        ''' supply the date text the server expects. In this operation Fecha comes before Estacion.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://galnodor.com/Estadistica/ObtenerEstadistica", RequestNamespace:="http://galnodor.com/Estadistica", ResponseNamespace:="http://galnodor.com/Estadistica", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtenerEstadistica(ByVal Fecha As String, ByVal Estacion As Integer) As clsEstadistica
            Dim results() As Object = Me.Invoke("ObtenerEstadistica", New Object() {Fecha, Estacion})
            Return CType(results(0),clsEstadistica)
        End Function
        
        Public Overloads Sub ObtenerEstadisticaAsync(ByVal Fecha As String, ByVal Estacion As Integer)
            Me.ObtenerEstadisticaAsync(Fecha, Estacion, Nothing)
        End Sub
        
        Public Overloads Sub ObtenerEstadisticaAsync(ByVal Fecha As String, ByVal Estacion As Integer, ByVal userState As Object)
            If (Me.ObtenerEstadisticaOperationCompleted Is Nothing) Then
                Me.ObtenerEstadisticaOperationCompleted = AddressOf Me.OnObtenerEstadisticaOperationCompleted
            End If
            ' Same argument order as the blocking ObtenerEstadistica: Fecha first, then the
            ' integer Estacion.
            Me.InvokeAsync("ObtenerEstadistica", New Object() {Fecha, Estacion}, Me.ObtenerEstadisticaOperationCompleted, userState)
        End Sub
        
        Private Sub OnObtenerEstadisticaOperationCompleted(ByVal arg As Object)
            If (Not (Me.ObtenerEstadisticaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ObtenerEstadisticaCompleted(Me, New ObtenerEstadisticaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Declared as Sub because the operation returns nothing, and the array from Invoke is
        ''' discarded. A server fault still surfaces as an exception from Invoke.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://galnodor.com/Estadistica/EliminaEstadistica", RequestNamespace:="http://galnodor.com/Estadistica", ResponseNamespace:="http://galnodor.com/Estadistica", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub EliminaEstadistica(ByVal Fecha As String, ByVal Estacion As Integer)
            Me.Invoke("EliminaEstadistica", New Object() {Fecha, Estacion})
        End Sub
        
        Public Overloads Sub EliminaEstadisticaAsync(ByVal Fecha As String, ByVal Estacion As Integer)
            Me.EliminaEstadisticaAsync(Fecha, Estacion, Nothing)
        End Sub
        
        Public Overloads Sub EliminaEstadisticaAsync(ByVal Fecha As String, ByVal Estacion As Integer, ByVal userState As Object)
            If (Me.EliminaEstadisticaOperationCompleted Is Nothing) Then
                Me.EliminaEstadisticaOperationCompleted = AddressOf Me.OnEliminaEstadisticaOperationCompleted
            End If
            Me.InvokeAsync("EliminaEstadistica", New Object() {Fecha, Estacion}, Me.EliminaEstadisticaOperationCompleted, userState)
        End Sub
        
        Private Sub OnEliminaEstadisticaOperationCompleted(ByVal arg As Object)
            If (Not (Me.EliminaEstadisticaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' No result needs carrying, so the plain AsyncCompletedEventArgs holds only the
                ' error, the cancel flag and the userState.
                RaiseEvent EliminaEstadisticaCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Parameter order here is NoEstacion then Fecha, the reverse of ObtenerEstadistica and
        ''' EliminaEstadistica. The Boolean reply comes from results(0).
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://galnodor.com/Estadistica/CapturaHoy", RequestNamespace:="http://galnodor.com/Estadistica", ResponseNamespace:="http://galnodor.com/Estadistica", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CapturaHoy(ByVal NoEstacion As Integer, ByVal Fecha As String) As Boolean
            Dim results() As Object = Me.Invoke("CapturaHoy", New Object() {NoEstacion, Fecha})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub CapturaHoyAsync(ByVal NoEstacion As Integer, ByVal Fecha As String)
            Me.CapturaHoyAsync(NoEstacion, Fecha, Nothing)
        End Sub
        
        Public Overloads Sub CapturaHoyAsync(ByVal NoEstacion As Integer, ByVal Fecha As String, ByVal userState As Object)
            If (Me.CapturaHoyOperationCompleted Is Nothing) Then
                Me.CapturaHoyOperationCompleted = AddressOf Me.OnCapturaHoyOperationCompleted
            End If
            ' The array follows this method's own order, integer first. Copying the argument order
            ' from ObtenerEstadistica would misplace the values.
            Me.InvokeAsync("CapturaHoy", New Object() {NoEstacion, Fecha}, Me.CapturaHoyOperationCompleted, userState)
        End Sub
        
        Private Sub OnCapturaHoyOperationCompleted(ByVal arg As Object)
            If (Not (Me.CapturaHoyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CapturaHoyCompleted(Me, New CapturaHoyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the same NoEstacion and Fecha pair as CapturaHoy and CapturasMes, and returns the
        ''' server's count as an Integer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://galnodor.com/Estadistica/CapturasMesFaltantes", RequestNamespace:="http://galnodor.com/Estadistica", ResponseNamespace:="http://galnodor.com/Estadistica", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CapturasMesFaltantes(ByVal NoEstacion As Integer, ByVal Fecha As String) As Integer
            Dim results() As Object = Me.Invoke("CapturasMesFaltantes", New Object() {NoEstacion, Fecha})
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub CapturasMesFaltantesAsync(ByVal NoEstacion As Integer, ByVal Fecha As String)
            Me.CapturasMesFaltantesAsync(NoEstacion, Fecha, Nothing)
        End Sub
        
        Public Overloads Sub CapturasMesFaltantesAsync(ByVal NoEstacion As Integer, ByVal Fecha As String, ByVal userState As Object)
            If (Me.CapturasMesFaltantesOperationCompleted Is Nothing) Then
                Me.CapturasMesFaltantesOperationCompleted = AddressOf Me.OnCapturasMesFaltantesOperationCompleted
            End If
            Me.InvokeAsync("CapturasMesFaltantes", New Object() {NoEstacion, Fecha}, Me.CapturasMesFaltantesOperationCompleted, userState)
        End Sub
        
        Private Sub OnCapturasMesFaltantesOperationCompleted(ByVal arg As Object)
            If (Not (Me.CapturasMesFaltantesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CapturasMesFaltantesCompleted(Me, New CapturasMesFaltantesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same inputs as CapturasMesFaltantes; only the operation name and the returned Integer
        ''' differ.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://galnodor.com/Estadistica/CapturasMes", RequestNamespace:="http://galnodor.com/Estadistica", ResponseNamespace:="http://galnodor.com/Estadistica", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CapturasMes(ByVal NoEstacion As Integer, ByVal Fecha As String) As Integer
            Dim results() As Object = Me.Invoke("CapturasMes", New Object() {NoEstacion, Fecha})
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub CapturasMesAsync(ByVal NoEstacion As Integer, ByVal Fecha As String)
            Me.CapturasMesAsync(NoEstacion, Fecha, Nothing)
        End Sub
        
        Public Overloads Sub CapturasMesAsync(ByVal NoEstacion As Integer, ByVal Fecha As String, ByVal userState As Object)
            If (Me.CapturasMesOperationCompleted Is Nothing) Then
                Me.CapturasMesOperationCompleted = AddressOf Me.OnCapturasMesOperationCompleted
            End If
            Me.InvokeAsync("CapturasMes", New Object() {NoEstacion, Fecha}, Me.CapturasMesOperationCompleted, userState)
        End Sub
        
        Private Sub OnCapturasMesOperationCompleted(ByVal arg As Object)
            If (Not (Me.CapturasMesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CapturasMesCompleted(Me, New CapturasMesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike the other month-based calls, this one takes the month and year as separate
        ''' integers instead of a Fecha string. The parameter is named year in lower case, and with
        ''' wrapped parameters that name becomes the XML element name, so renaming it changes the
        ''' request the server receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://galnodor.com/Estadistica/DiasFaltantes", RequestNamespace:="http://galnodor.com/Estadistica", ResponseNamespace:="http://galnodor.com/Estadistica", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DiasFaltantes(ByVal NoEstacion As Integer, ByVal Mes As Integer, ByVal year As Integer) As String()
            Dim results() As Object = Me.Invoke("DiasFaltantes", New Object() {NoEstacion, Mes, year})
            Return CType(results(0),String())
        End Function
        
        Public Overloads Sub DiasFaltantesAsync(ByVal NoEstacion As Integer, ByVal Mes As Integer, ByVal year As Integer)
            Me.DiasFaltantesAsync(NoEstacion, Mes, year, Nothing)
        End Sub
        
        Public Overloads Sub DiasFaltantesAsync(ByVal NoEstacion As Integer, ByVal Mes As Integer, ByVal year As Integer, ByVal userState As Object)
            If (Me.DiasFaltantesOperationCompleted Is Nothing) Then
                Me.DiasFaltantesOperationCompleted = AddressOf Me.OnDiasFaltantesOperationCompleted
            End If
            ' Three values are packed in the declared order NoEstacion, Mes, year; no range check
            ' is applied to the month or year here.
            Me.InvokeAsync("DiasFaltantes", New Object() {NoEstacion, Mes, year}, Me.DiasFaltantesOperationCompleted, userState)
        End Sub
        
        Private Sub OnDiasFaltantesOperationCompleted(ByVal arg As Object)
            If (Not (Me.DiasFaltantesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DiasFaltantesCompleted(Me, New DiasFaltantesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns an array of clsEstacionEstadistica for the given Usuario. A related call,
        ''' Estaciones, takes the same argument but returns a single Empresa.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://galnodor.com/Estadistica/ObtenerEstaciones", RequestNamespace:="http://galnodor.com/Estadistica", ResponseNamespace:="http://galnodor.com/Estadistica", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtenerEstaciones(ByVal Usuario As String) As clsEstacionEstadistica()
            Dim results() As Object = Me.Invoke("ObtenerEstaciones", New Object() {Usuario})
            Return CType(results(0),clsEstacionEstadistica())
        End Function
        
        Public Overloads Sub ObtenerEstacionesAsync(ByVal Usuario As String)
            Me.ObtenerEstacionesAsync(Usuario, Nothing)
        End Sub
        
        Public Overloads Sub ObtenerEstacionesAsync(ByVal Usuario As String, ByVal userState As Object)
            If (Me.ObtenerEstacionesOperationCompleted Is Nothing) Then
                Me.ObtenerEstacionesOperationCompleted = AddressOf Me.OnObtenerEstacionesOperationCompleted
            End If
            Me.InvokeAsync("ObtenerEstaciones", New Object() {Usuario}, Me.ObtenerEstacionesOperationCompleted, userState)
        End Sub
        
        Private Sub OnObtenerEstacionesOperationCompleted(ByVal arg As Object)
            If (Not (Me.ObtenerEstacionesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ObtenerEstacionesCompleted(Me, New ObtenerEstacionesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Despite the plural name, the reply is one Empresa object rather than an array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://galnodor.com/Estadistica/Estaciones", RequestNamespace:="http://galnodor.com/Estadistica", ResponseNamespace:="http://galnodor.com/Estadistica", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Estaciones(ByVal Usuario As String) As Empresa
            Dim results() As Object = Me.Invoke("Estaciones", New Object() {Usuario})
            Return CType(results(0),Empresa)
        End Function
        
        Public Overloads Sub EstacionesAsync(ByVal Usuario As String)
            Me.EstacionesAsync(Usuario, Nothing)
        End Sub
        
        Public Overloads Sub EstacionesAsync(ByVal Usuario As String, ByVal userState As Object)
            If (Me.EstacionesOperationCompleted Is Nothing) Then
                Me.EstacionesOperationCompleted = AddressOf Me.OnEstacionesOperationCompleted
            End If
            Me.InvokeAsync("Estaciones", New Object() {Usuario}, Me.EstacionesOperationCompleted, userState)
        End Sub
        
        Private Sub OnEstacionesOperationCompleted(ByVal arg As Object)
            If (Not (Me.EstacionesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent EstacionesCompleted(Me, New EstacionesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns Estacion elements. ListaZonas and ListaEstaciones_Estadistica return the same
        ''' element type, so the same handling code serves all three results.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://galnodor.com/Estadistica/ListaEstaciones", RequestNamespace:="http://galnodor.com/Estadistica", ResponseNamespace:="http://galnodor.com/Estadistica", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ListaEstaciones(ByVal Usuario As String) As Estacion()
            Dim results() As Object = Me.Invoke("ListaEstaciones", New Object() {Usuario})
            Return CType(results(0),Estacion())
        End Function
        
        Public Overloads Sub ListaEstacionesAsync(ByVal Usuario As String)
            Me.ListaEstacionesAsync(Usuario, Nothing)
        End Sub
        
        Public Overloads Sub ListaEstacionesAsync(ByVal Usuario As String, ByVal userState As Object)
            If (Me.ListaEstacionesOperationCompleted Is Nothing) Then
                Me.ListaEstacionesOperationCompleted = AddressOf Me.OnListaEstacionesOperationCompleted
            End If
            Me.InvokeAsync("ListaEstaciones", New Object() {Usuario}, Me.ListaEstacionesOperationCompleted, userState)
        End Sub
        
        Private Sub OnListaEstacionesOperationCompleted(ByVal arg As Object)
            If (Not (Me.ListaEstacionesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ListaEstacionesCompleted(Me, New ListaEstacionesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes no parameters, yet returns Estacion elements like the station lists.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://galnodor.com/Estadistica/ListaZonas", RequestNamespace:="http://galnodor.com/Estadistica", ResponseNamespace:="http://galnodor.com/Estadistica", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ListaZonas() As Estacion()
            Dim results() As Object = Me.Invoke("ListaZonas", New Object(-1) {})
            Return CType(results(0),Estacion())
        End Function
        
        Public Overloads Sub ListaZonasAsync()
            Me.ListaZonasAsync(Nothing)
        End Sub
        
        Public Overloads Sub ListaZonasAsync(ByVal userState As Object)
            If (Me.ListaZonasOperationCompleted Is Nothing) Then
                Me.ListaZonasOperationCompleted = AddressOf Me.OnListaZonasOperationCompleted
            End If
            Me.InvokeAsync("ListaZonas", New Object(-1) {}, Me.ListaZonasOperationCompleted, userState)
        End Sub
        
        Private Sub OnListaZonasOperationCompleted(ByVal arg As Object)
            If (Not (Me.ListaZonasCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ListaZonasCompleted(Me, New ListaZonasCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Adds an integer Zona after Usuario. The wrapped element names come from these parameter
        ''' names, so both must keep their spelling.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://galnodor.com/Estadistica/ListaEstaciones_Estadistica", RequestNamespace:="http://galnodor.com/Estadistica", ResponseNamespace:="http://galnodor.com/Estadistica", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ListaEstaciones_Estadistica(ByVal Usuario As String, ByVal Zona As Integer) As Estacion()
            Dim results() As Object = Me.Invoke("ListaEstaciones_Estadistica", New Object() {Usuario, Zona})
            Return CType(results(0),Estacion())
        End Function
        
        Public Overloads Sub ListaEstaciones_EstadisticaAsync(ByVal Usuario As String, ByVal Zona As Integer)
            Me.ListaEstaciones_EstadisticaAsync(Usuario, Zona, Nothing)
        End Sub
        
        Public Overloads Sub ListaEstaciones_EstadisticaAsync(ByVal Usuario As String, ByVal Zona As Integer, ByVal userState As Object)
            If (Me.ListaEstaciones_EstadisticaOperationCompleted Is Nothing) Then
                Me.ListaEstaciones_EstadisticaOperationCompleted = AddressOf Me.OnListaEstaciones_EstadisticaOperationCompleted
            End If
            Me.InvokeAsync("ListaEstaciones_Estadistica", New Object() {Usuario, Zona}, Me.ListaEstaciones_EstadisticaOperationCompleted, userState)
        End Sub
        
        Private Sub OnListaEstaciones_EstadisticaOperationCompleted(ByVal arg As Object)
            If (Not (Me.ListaEstaciones_EstadisticaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ListaEstaciones_EstadisticaCompleted(Me, New ListaEstaciones_EstadisticaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' FechaInicial and FechaFinal are Date values, unlike the Fecha strings of other
        ''' operations, so the XML serializer formats them. Nothing here checks that FechaInicial
        ''' comes before FechaFinal.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://galnodor.com/Estadistica/ObtenerResumenEstadistica", RequestNamespace:="http://galnodor.com/Estadistica", ResponseNamespace:="http://galnodor.com/Estadistica", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtenerResumenEstadistica(ByVal NoEstacion As Integer, ByVal FechaInicial As Date, ByVal FechaFinal As Date, ByVal Usuario As String) As clsResumen()
            Dim results() As Object = Me.Invoke("ObtenerResumenEstadistica", New Object() {NoEstacion, FechaInicial, FechaFinal, Usuario})
            Return CType(results(0),clsResumen())
        End Function
        
        Public Overloads Sub ObtenerResumenEstadisticaAsync(ByVal NoEstacion As Integer, ByVal FechaInicial As Date, ByVal FechaFinal As Date, ByVal Usuario As String)
            Me.ObtenerResumenEstadisticaAsync(NoEstacion, FechaInicial, FechaFinal, Usuario, Nothing)
        End Sub
        
        Public Overloads Sub ObtenerResumenEstadisticaAsync(ByVal NoEstacion As Integer, ByVal FechaInicial As Date, ByVal FechaFinal As Date, ByVal Usuario As String, ByVal userState As Object)
            If (Me.ObtenerResumenEstadisticaOperationCompleted Is Nothing) Then
                Me.ObtenerResumenEstadisticaOperationCompleted = AddressOf Me.OnObtenerResumenEstadisticaOperationCompleted
            End If
            ' The four arguments are packed in the signature's order; the Date values are boxed
            ' into the Object array.
            Me.InvokeAsync("ObtenerResumenEstadistica", New Object() {NoEstacion, FechaInicial, FechaFinal, Usuario}, Me.ObtenerResumenEstadisticaOperationCompleted, userState)
        End Sub
        
        Private Sub OnObtenerResumenEstadisticaOperationCompleted(ByVal arg As Object)
            If (Not (Me.ObtenerResumenEstadisticaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ObtenerResumenEstadisticaCompleted(Me, New ObtenerResumenEstadisticaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the same arguments as ObtenerResumenEstadistica with Zona appended as a fifth
        ''' parameter. Both return clsResumen arrays, so callers can switch between them without
        ''' changing how they handle results.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://galnodor.com/Estadistica/ObtenerResumenEstadisticaV2", RequestNamespace:="http://galnodor.com/Estadistica", ResponseNamespace:="http://galnodor.com/Estadistica", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtenerResumenEstadisticaV2(ByVal NoEstacion As Integer, ByVal FechaInicial As Date, ByVal FechaFinal As Date, ByVal Usuario As String, ByVal Zona As Integer) As clsResumen()
            Dim results() As Object = Me.Invoke("ObtenerResumenEstadisticaV2", New Object() {NoEstacion, FechaInicial, FechaFinal, Usuario, Zona})
            Return CType(results(0),clsResumen())
        End Function
        
        Public Overloads Sub ObtenerResumenEstadisticaV2Async(ByVal NoEstacion As Integer, ByVal FechaInicial As Date, ByVal FechaFinal As Date, ByVal Usuario As String, ByVal Zona As Integer)
            Me.ObtenerResumenEstadisticaV2Async(NoEstacion, FechaInicial, FechaFinal, Usuario, Zona, Nothing)
        End Sub
        
        Public Overloads Sub ObtenerResumenEstadisticaV2Async(ByVal NoEstacion As Integer, ByVal FechaInicial As Date, ByVal FechaFinal As Date, ByVal Usuario As String, ByVal Zona As Integer, ByVal userState As Object)
            If (Me.ObtenerResumenEstadisticaV2OperationCompleted Is Nothing) Then
                Me.ObtenerResumenEstadisticaV2OperationCompleted = AddressOf Me.OnObtenerResumenEstadisticaV2OperationCompleted
            End If
            ' Zona must stay last in the array to match its position in the signature.
            Me.InvokeAsync("ObtenerResumenEstadisticaV2", New Object() {NoEstacion, FechaInicial, FechaFinal, Usuario, Zona}, Me.ObtenerResumenEstadisticaV2OperationCompleted, userState)
        End Sub
        
        Private Sub OnObtenerResumenEstadisticaV2OperationCompleted(ByVal arg As Object)
            If (Not (Me.ObtenerResumenEstadisticaV2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ObtenerResumenEstadisticaV2Completed(Me, New ObtenerResumenEstadisticaV2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Month and year go out as the integers Mes and Anio with no range check here; a value
        ''' such as Mes = 13 reaches the server unchanged.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://galnodor.com/Estadistica/ObtenerResumenAditivos", RequestNamespace:="http://galnodor.com/Estadistica", ResponseNamespace:="http://galnodor.com/Estadistica", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtenerResumenAditivos(ByVal Mes As Integer, ByVal Anio As Integer, ByVal Usuario As String) As clsResumenAditivos()
            Dim results() As Object = Me.Invoke("ObtenerResumenAditivos", New Object() {Mes, Anio, Usuario})
            Return CType(results(0),clsResumenAditivos())
        End Function
        
        Public Overloads Sub ObtenerResumenAditivosAsync(ByVal Mes As Integer, ByVal Anio As Integer, ByVal Usuario As String)
            Me.ObtenerResumenAditivosAsync(Mes, Anio, Usuario, Nothing)
        End Sub
        
        Public Overloads Sub ObtenerResumenAditivosAsync(ByVal Mes As Integer, ByVal Anio As Integer, ByVal Usuario As String, ByVal userState As Object)
            If (Me.ObtenerResumenAditivosOperationCompleted Is Nothing) Then
                Me.ObtenerResumenAditivosOperationCompleted = AddressOf Me.OnObtenerResumenAditivosOperationCompleted
            End If
            Me.InvokeAsync("ObtenerResumenAditivos", New Object() {Mes, Anio, Usuario}, Me.ObtenerResumenAditivosOperationCompleted, userState)
        End Sub
        
        Private Sub OnObtenerResumenAditivosOperationCompleted(ByVal arg As Object)
            If (Not (Me.ObtenerResumenAditivosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ObtenerResumenAditivosCompleted(Me, New ObtenerResumenAditivosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes no parameters; the alert types come back as one clsTiposAlertas object rather than
        ''' an array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://galnodor.com/Estadistica/ObtenerTiposAlertas", RequestNamespace:="http://galnodor.com/Estadistica", ResponseNamespace:="http://galnodor.com/Estadistica", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtenerTiposAlertas() As clsTiposAlertas
            Dim results() As Object = Me.Invoke("ObtenerTiposAlertas", New Object(-1) {})
            Return CType(results(0),clsTiposAlertas)
        End Function
        
        Public Overloads Sub ObtenerTiposAlertasAsync()
            Me.ObtenerTiposAlertasAsync(Nothing)
        End Sub
        
        Public Overloads Sub ObtenerTiposAlertasAsync(ByVal userState As Object)
            If (Me.ObtenerTiposAlertasOperationCompleted Is Nothing) Then
                Me.ObtenerTiposAlertasOperationCompleted = AddressOf Me.OnObtenerTiposAlertasOperationCompleted
            End If
            Me.InvokeAsync("ObtenerTiposAlertas", New Object(-1) {}, Me.ObtenerTiposAlertasOperationCompleted, userState)
        End Sub
        
        Private Sub OnObtenerTiposAlertasOperationCompleted(ByVal arg As Object)
            If (Not (Me.ObtenerTiposAlertasCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ObtenerTiposAlertasCompleted(Me, New ObtenerTiposAlertasCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns the same clsConfiguracion type that GuardarConfiguracion accepts, so a caller
        ''' can read the configuration, change it and send it back.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://galnodor.com/Estadistica/ObtenerConfiguracion", RequestNamespace:="http://galnodor.com/Estadistica", ResponseNamespace:="http://galnodor.com/Estadistica", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtenerConfiguracion() As clsConfiguracion
            Dim results() As Object = Me.Invoke("ObtenerConfiguracion", New Object(-1) {})
            Return CType(results(0),clsConfiguracion)
        End Function
        
        Public Overloads Sub ObtenerConfiguracionAsync()
            Me.ObtenerConfiguracionAsync(Nothing)
        End Sub
        
        Public Overloads Sub ObtenerConfiguracionAsync(ByVal userState As Object)
            If (Me.ObtenerConfiguracionOperationCompleted Is Nothing) Then
                Me.ObtenerConfiguracionOperationCompleted = AddressOf Me.OnObtenerConfiguracionOperationCompleted
            End If
            Me.InvokeAsync("ObtenerConfiguracion", New Object(-1) {}, Me.ObtenerConfiguracionOperationCompleted, userState)
        End Sub
        
        Private Sub OnObtenerConfiguracionOperationCompleted(ByVal arg As Object)
            If (Not (Me.ObtenerConfiguracionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ObtenerConfiguracionCompleted(Me, New ObtenerConfiguracionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The clsConfiguracion is sent as XML. The reply is returned as clsResultado without
        ''' inspection, so any outcome it reports is left to the caller to read.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://galnodor.com/Estadistica/GuardarConfiguracion", RequestNamespace:="http://galnodor.com/Estadistica", ResponseNamespace:="http://galnodor.com/Estadistica", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GuardarConfiguracion(ByVal Config As clsConfiguracion) As clsResultado
            Dim results() As Object = Me.Invoke("GuardarConfiguracion", New Object() {Config})
            Return CType(results(0),clsResultado)
        End Function
        
        Public Overloads Sub GuardarConfiguracionAsync(ByVal Config As clsConfiguracion)
            Me.GuardarConfiguracionAsync(Config, Nothing)
        End Sub
        
        Public Overloads Sub GuardarConfiguracionAsync(ByVal Config As clsConfiguracion, ByVal userState As Object)
            If (Me.GuardarConfiguracionOperationCompleted Is Nothing) Then
                Me.GuardarConfiguracionOperationCompleted = AddressOf Me.OnGuardarConfiguracionOperationCompleted
            End If
            ' As with the other Async overloads, the Config object is not serialized until the
            ' request is built.
            Me.InvokeAsync("GuardarConfiguracion", New Object() {Config}, Me.GuardarConfiguracionOperationCompleted, userState)
        End Sub
        
        Private Sub OnGuardarConfiguracionOperationCompleted(ByVal arg As Object)
            If (Not (Me.GuardarConfiguracionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GuardarConfiguracionCompleted(Me, New GuardarConfiguracionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Only forwards to the base class. It cancels the pending async call that was started with
        ''' the same userState object.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Returns True only for a URL whose host is localhost, in any letter case, and whose port
        ''' is 1024 or higher. Nothing returns False before parsing. Otherwise the string must be an
        ''' absolute URI or the Uri constructor throws, and that exception propagates out of the
        ''' constructor or the Url setter.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            Dim wsUri As System.Uri = New System.Uri(url)
            ' The host is matched by name only, so a numeric loopback address does not count.
            ' Example: localhost on port 1024 returns True and port 1023 returns False. An http
            ' URL with no explicit port reports 80 and returns False.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
End Namespace
