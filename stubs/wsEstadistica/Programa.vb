' Stand-in for the central statistics SOAP service: SOAP 1.1 document/literal on HttpListener,
' written with XmlSerializer over the program's own wsEstadistica types.
' Usage: wsEstadistica.exe [port]   (8731 by default; the data file Datos.xml lies beside it)
Imports System.IO
Imports System.Net
Imports System.Xml
Imports System.Xml.Serialization

Module Programa
    Const SoapNs As String = "http://schemas.xmlsoap.org/soap/envelope/"

    Sub Main(ByVal args() As String)
        Dim Puerto As String = If(args.Length > 0, args(0), "8731")
        Dim Servicio As New Servicio(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Datos.xml"))
        Dim Listener As New HttpListener
        Listener.Prefixes.Add("http://localhost:" & Puerto & "/")
        Listener.Start()
        Console.WriteLine("wsEstadistica en http://localhost:" & Puerto & "/wsEstadistica.asmx")
        Do
            Dim ctx = Listener.GetContext
            Try
                Responder(Servicio, ctx)
            Catch ex As Exception
                Console.WriteLine(ex)
                ctx.Response.StatusCode = 500
            End Try
            ctx.Response.Close()
        Loop
    End Sub

    ''' <summary>
    ''' Reads the operation named by the Body's element and its parameters, runs it, and writes
    ''' OpResponse with OpResult.
    ''' </summary>
    Private Sub Responder(ByVal Servicio As Servicio, ByVal ctx As HttpListenerContext)
        Dim Peticion As New XmlDocument
        Peticion.Load(ctx.Request.InputStream)
        Dim Operacion As XmlElement = Peticion.GetElementsByTagName("Body", SoapNs)(0).ChildNodes.OfType(Of XmlElement).First
        Dim Metodo = GetType(Servicio).GetMethod(Operacion.LocalName)
        Dim Entrada = Serializador(Operacion.LocalName, Metodo.GetParameters.Select(Function(p) New XmlReflectionMember With {.MemberName = p.Name, .MemberType = p.ParameterType}))
        Dim Argumentos() As Object = Entrada.Deserialize(New XmlNodeReader(Operacion))
        Dim Resultado = Metodo.Invoke(Servicio, Argumentos)
        Dim Miembros As New List(Of XmlReflectionMember)
        If Metodo.ReturnType IsNot GetType(Void) Then Miembros.Add(New XmlReflectionMember With {.MemberName = Operacion.LocalName & "Result", .MemberType = Metodo.ReturnType})

        ctx.Response.ContentType = "text/xml; charset=utf-8"
        Using w = XmlWriter.Create(ctx.Response.OutputStream, New XmlWriterSettings With {.Encoding = New Text.UTF8Encoding(False)})
            w.WriteStartElement("soap", "Envelope", SoapNs)
            w.WriteStartElement("soap", "Body", SoapNs)
            Serializador(Operacion.LocalName & "Response", Miembros).Serialize(w, If(Miembros.Count = 0, New Object() {}, New Object() {Resultado}))
            w.WriteEndElement()
            w.WriteEndElement()
        End Using
    End Sub

    Private Function Serializador(ByVal Elemento As String, ByVal Miembros As IEnumerable(Of XmlReflectionMember)) As XmlSerializer
        Dim Mapeo = New XmlReflectionImporter().ImportMembersMapping(Elemento, Servicio.Ns, Miembros.ToArray, True)
        Return XmlSerializer.FromMappings({Mapeo})(0)
    End Function
End Module
