' Defines the completion callbacks for asynchronous calls in the wsEstadistica web-service
' namespace. Each operation pairs a delegate, which a handler must match, with an
' AsyncCompletedEventArgs subclass that holds the returned values as a raw object array together
' with the error, the cancellation flag and the caller's state. Reading Result first calls
' RaiseExceptionIfNecessary, so a failed or cancelled call throws at that point; only a successful
' one reaches the cast of the first array element to the operation's return type.
' EliminaEstadistica has no result class, and its delegate takes the base AsyncCompletedEventArgs.
' All constructors are Friend, so only code in this assembly can build these objects.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace wsEstadistica
    
    ''' <summary>
    ''' Handler shape for the Estaciones completion: sender is the raising object, and e carries
    ''' either a single Empresa result or the error or cancellation.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub EstacionesCompletedEventHandler(ByVal sender As Object, ByVal e As EstacionesCompletedEventArgs)
    
    ''' <summary>
    ''' Completion data for Estaciones; unlike the list operations below, its Result is one Empresa
    ''' rather than an array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class EstacionesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw return values in their returned order; each Result property in this namespace reads
        ''' only index 0.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The array is stored by reference, not copied, so later changes to the caller's array
        ''' show through Result; exception, cancelled and userState go straight to the base class.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base class keeps the error, Cancelled and UserState that
            ' RaiseExceptionIfNecessary checks later.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Throws instead of returning when the call failed or was cancelled; read Error or
        ''' Cancelled first to avoid the throw.
        ''' </summary>
        Public ReadOnly Property Result() As Empresa
            Get
                ' Must run before the cast: after a failure the results array may be Nothing or
                ' empty, and indexing it would hide the real error behind an index or null
                ' exception.
                Me.RaiseExceptionIfNecessary
                ' Index 0 holds the only return value; an element of another type raises
                ' InvalidCastException, and a Nothing element comes back as Nothing.
                Return CType(Me.results(0),Empresa)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Handler for ListaEstaciones; e.Result yields an Estacion array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub ListaEstacionesCompletedEventHandler(ByVal sender As Object, ByVal e As ListaEstacionesCompletedEventArgs)
    
    ''' <summary>
    ''' Completion data for ListaEstaciones, laid out like the Estaciones class but with an array
    ''' result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ListaEstacionesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Same construction rules as the other classes here: the array is kept as given, and the
        ''' status goes to the base.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Returns the whole Estacion array from slot 0, so an empty list arrives as a zero-length
        ''' array or Nothing, depending on what was stored.
        ''' </summary>
        Public ReadOnly Property Result() As Estacion()
            Get
                Me.RaiseExceptionIfNecessary
                ' The cast reinterprets the array reference, not each element, so no per-item
                ' conversion happens here.
                Return CType(Me.results(0),Estacion())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Handler for ListaZonas; even though the name refers to zones, the result type is still
    ''' Estacion().
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub ListaZonasCompletedEventHandler(ByVal sender As Object, ByVal e As ListaZonasCompletedEventArgs)
    
    ''' <summary>
    ''' Completion data for ListaZonas; apart from its name it has the same shape as
    ''' ListaEstacionesCompletedEventArgs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ListaZonasCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Error and cancellation checks come before the array is read, as in every Result here.
        ''' </summary>
        Public ReadOnly Property Result() As Estacion()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Estacion())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Handler for ListaEstaciones_Estadistica; its arguments carry an Estacion array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub ListaEstaciones_EstadisticaCompletedEventHandler(ByVal sender As Object, ByVal e As ListaEstaciones_EstadisticaCompletedEventArgs)
    
    ''' <summary>
    ''' Completion data for ListaEstaciones_Estadistica, a third class returning Estacion(); the
    ''' three are separate types, so a handler for one cannot be attached to another.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ListaEstaciones_EstadisticaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Throws on failure or cancellation, otherwise returns the array in slot 0.
        ''' </summary>
        Public ReadOnly Property Result() As Estacion()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Estacion())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Handler for ObtenerEstadistica, whose result is a single clsEstadistica.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub ObtenerEstadisticaCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerEstadisticaCompletedEventArgs)
    
    ''' <summary>
    ''' Completion data for ObtenerEstadistica, holding one clsEstadistica object rather than a
    ''' list.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ObtenerEstadisticaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' A Nothing element yields Nothing here, so callers must check for it even when the call
        ''' succeeded.
        ''' </summary>
        Public ReadOnly Property Result() As clsEstadistica
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),clsEstadistica)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Handler for GuardaEstadistica; its argument class is declared further down, and its Result
    ''' is a String.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub GuardaEstadisticaCompletedEventHandler(ByVal sender As Object, ByVal e As GuardaEstadisticaCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for EliminaEstadistica, which gets only the base AsyncCompletedEventArgs: there is
    ''' no Result, so completion is judged by Error and Cancelled alone.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub EliminaEstadisticaCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for ObtenerPermisosEspeciales; its argument class follows EstaActivo below and
    ''' yields a PermisosEspeciales object.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub ObtenerPermisosEspecialesCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerPermisosEspecialesCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for EstaActivo, whose result is a Boolean.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub EstaActivoCompletedEventHandler(ByVal sender As Object, ByVal e As EstaActivoCompletedEventArgs)
    
    ''' <summary>
    ''' Completion data for EstaActivo, one of the value-typed results in this namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class EstaActivoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Because the return type is a value type, a missing answer cannot show as Nothing.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' With Option Strict Off, CType from Object runs a runtime conversion: a Nothing
                ' element becomes False, so a Nothing slot and a real False answer cannot be told
                ' apart.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for ObtenerPermisosEspeciales, declared after the EstaActivo class but
    ''' paired with the delegate declared earlier.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ObtenerPermisosEspecialesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Throws for a failed or cancelled call; otherwise casts slot 0 to PermisosEspeciales,
        ''' where Nothing passes through unchanged.
        ''' </summary>
        Public ReadOnly Property Result() As PermisosEspeciales
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),PermisosEspeciales)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for GuardaEstadistica, matching the delegate declared further up.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GuardaEstadisticaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Returns the string in slot 0; a Nothing element stays Nothing rather than becoming an
        ''' empty string.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' A non-string element is converted at run time under Option Strict Off instead of
                ' being rejected by the compiler.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Handler for CapturaHoy, whose result is a Boolean.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub CapturaHoyCompletedEventHandler(ByVal sender As Object, ByVal e As CapturaHoyCompletedEventArgs)
    
    ''' <summary>
    ''' Completion data for CapturaHoy; it keeps its results the same way as the EstaActivo class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CapturaHoyCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' A Nothing element reads as False through the CType conversion.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Handler for CapturasMes, whose result is an Integer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub CapturasMesCompletedEventHandler(ByVal sender As Object, ByVal e As CapturasMesCompletedEventArgs)
    
    ''' <summary>
    ''' Completion data for CapturasMes, holding one integer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CapturasMesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Returns an Integer, so Nothing in slot 0 reads as 0 rather than as an absent value.
        ''' </summary>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' The runtime conversion also accepts other numeric types or numeric strings; a
                ' value outside the Integer range raises OverflowException.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Handler for CapturasMesFaltantes, which also yields an Integer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub CapturasMesFaltantesCompletedEventHandler(ByVal sender As Object, ByVal e As CapturasMesFaltantesCompletedEventArgs)
    
    ''' <summary>
    ''' Completion data for CapturasMesFaltantes; it is separate from CapturasMes even though the
    ''' two have identical shapes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CapturasMesFaltantesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' As with CapturasMes, slot 0 becomes an Integer, and a Nothing element reads as 0.
        ''' </summary>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Handler for DiasFaltantes, whose result is a String array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub DiasFaltantesCompletedEventHandler(ByVal sender As Object, ByVal e As DiasFaltantesCompletedEventArgs)
    
    ''' <summary>
    ''' Completion data for DiasFaltantes, holding a string array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DiasFaltantesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Returns the String() held in slot 0 as a single reference; the elements themselves are
        ''' not converted.
        ''' </summary>
        Public ReadOnly Property Result() As String()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Handler for ObtenerResumenEstadistica, whose result is a clsResumen array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub ObtenerResumenEstadisticaCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerResumenEstadisticaCompletedEventArgs)
    
    ''' <summary>
    ''' Completion data for ObtenerResumenEstadistica.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ObtenerResumenEstadisticaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Throws on error or cancellation, otherwise returns the clsResumen array.
        ''' </summary>
        Public ReadOnly Property Result() As clsResumen()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),clsResumen())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Handler for ObtenerResumenEstadisticaV2; it has the same result type as
    ''' ObtenerResumenEstadistica but its own delegate type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub ObtenerResumenEstadisticaV2CompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerResumenEstadisticaV2CompletedEventArgs)
    
    ''' <summary>
    ''' Completion data for ObtenerResumenEstadisticaV2, identical in layout to the class above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ObtenerResumenEstadisticaV2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Returns slot 0 as clsResumen(); handlers written for the other summary class cannot
        ''' receive these arguments, because the types differ.
        ''' </summary>
        Public ReadOnly Property Result() As clsResumen()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),clsResumen())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Handler for ObtenerEstaciones, whose result is a clsEstacionEstadistica array instead of
    ''' Estacion().
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub ObtenerEstacionesCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerEstacionesCompletedEventArgs)
    
    ''' <summary>
    ''' Completion data for ObtenerEstaciones.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ObtenerEstacionesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Throws on failure, otherwise returns the clsEstacionEstadistica array from slot 0.
        ''' </summary>
        Public ReadOnly Property Result() As clsEstacionEstadistica()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),clsEstacionEstadistica())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Handler for ObtenerResumenAditivos, whose result is a clsResumenAditivos array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub ObtenerResumenAditivosCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerResumenAditivosCompletedEventArgs)
    
    ''' <summary>
    ''' Completion data for ObtenerResumenAditivos.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ObtenerResumenAditivosCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Returns the clsResumenAditivos array; a wrong element type fails here with
        ''' InvalidCastException.
        ''' </summary>
        Public ReadOnly Property Result() As clsResumenAditivos()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),clsResumenAditivos())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Handler for ObtenerTiposAlertas; even though the name is plural, the result is a single
    ''' clsTiposAlertas object.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub ObtenerTiposAlertasCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerTiposAlertasCompletedEventArgs)
    
    ''' <summary>
    ''' Completion data for ObtenerTiposAlertas.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ObtenerTiposAlertasCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Returns one clsTiposAlertas from slot 0 after the error and cancellation check.
        ''' </summary>
        Public ReadOnly Property Result() As clsTiposAlertas
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),clsTiposAlertas)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Handler for ObtenerConfiguracion, whose result is a clsConfiguracion object.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub ObtenerConfiguracionCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerConfiguracionCompletedEventArgs)
    
    ''' <summary>
    ''' Completion data for ObtenerConfiguracion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ObtenerConfiguracionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Throws if the call failed or was cancelled, otherwise returns the clsConfiguracion in
        ''' slot 0.
        ''' </summary>
        Public ReadOnly Property Result() As clsConfiguracion
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),clsConfiguracion)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Handler for GuardarConfiguracion, whose result is a clsResultado rather than the String that
    ''' GuardaEstadistica returns.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub GuardarConfiguracionCompletedEventHandler(ByVal sender As Object, ByVal e As GuardarConfiguracionCompletedEventArgs)
    
    ''' <summary>
    ''' Completion data for GuardarConfiguracion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GuardarConfiguracionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Returns the clsResultado in slot 0; callers still get Nothing if the slot held Nothing.
        ''' </summary>
        Public ReadOnly Property Result() As clsResultado
            Get
                Me.RaiseExceptionIfNecessary
                ' Reads only the first element, like every Result here; any further array entries
                ' are ignored.
                Return CType(Me.results(0),clsResultado)
            End Get
        End Property
    End Class
    
End Namespace
