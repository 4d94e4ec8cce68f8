''' <summary>
''' Starts the program's shared state with ModGlobal.Inicia, once with the local service and once
''' with an address that has no service. The connection flag, the Empresa record and the main form's
''' buttons all come from that start-up. The second test restores the address and starts again in
''' Finally, so the shared state works for the tests that follow.
''' </summary>
Public Class InicioTests
    Sub New()
        UsarServicioLocal()
    End Sub

    <Fact>
    Sub Inicia_ConServicio_ConectaYTraeLaEstacionDelUsuario()
        ' Inicia reads the station of the user held in strUsuario, so the user is set first.
        strUsuario = "encargado"
        ModGlobal.Inicia()
        Assert.True(Conexion)
        Assert.Equal(102, Empresa.NoEstacion)
        Assert.Equal("Monterrey", Empresa.NombreEstacion)
        Assert.NotNull(Procesos)
        Using f As New frmPrincipal
            Assert.Equal({"Captura", "Corrección", "Monitor", "Revisión", "Aditivos", "Alertas"}, Controles(Of Button)(f).Select(Function(b) b.Text).ToArray)
        End Using
    End Sub

    <Fact>
    Sub Inicia_SinServicio_QuedaSinConexionYEmpresaVacia()
        Dim Url = ws.Url
        Try
            ws.Url = UrlSinServicio
            ' Empresa is reset so that a station left over from an earlier start cannot satisfy
            ' the assertion.
            Empresa = New wsEstadistica.Empresa
            ModGlobal.Inicia()
            Assert.False(Conexion)
            Assert.Equal(0, Empresa.NoEstacion)
        Finally
            ws.Url = Url
            ModGlobal.Inicia()
        End Try
    End Sub
End Class
