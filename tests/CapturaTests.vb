''' <summary>
''' Drives the capture form for user root, opened the way the main window opens it. CONSULTAR fills
''' the grids for a day of station 101. Saving sends the day's statistic once to the local service
''' and closes the form, and a second save of the same day is refused. Without a connection the day
''' is written as XML through the save dialog instead. A missing database file makes CONSULTAR warn
''' and disable the capture grid.
''' </summary>
Public Class CapturaTests
    Sub New()
        UsarServicioLocal()
        strUsuario = "root"
        ModGlobal.Inicia()
    End Sub

    ''' <summary>
    ''' Opens Captura as the main window does and runs CONSULTAR for the day.
    ''' </summary>
    Private Function Consultar(ByVal Dia As Date) As frmCaptura
        ' Runs frmPrincipal's private AbreCaptura by reflection, as its own event would, and then
        ' picks the newest frmCaptura among the open forms.
        Llamar(New frmPrincipal, "AbreCaptura")
        Dim f As frmCaptura = Application.OpenForms.OfType(Of frmCaptura).Last
        f.dtFecha.Value = Dia
        ' Button2 runs CONSULTAR for the date just set.
        f.Button2.PerformClick()
        Return f
    End Function

    <Fact>
    Sub Consultar_LeeElDiaDeLaBase_YGuardar_LoEnviaUnaVezYCierra()
        Dim f = Consultar(#12/10/2026#)
        Assert.Equal({"Premium", "Magna", "Diesel"}, Columna(f.dgTotalizador, 0))
        Assert.Equal({5120.5D, 11870.25D, 3950D}, Columna(f.dgTotalizador, 1))
        ' The paid-out sale (bitVentaPago 1) is left out.
        Assert.Equal({5110.5D, 11850.25D, 3950D}, Columna(f.dgVentas, 1))
        Assert.Equal({"R-1001", "R-1002"}, Columna(f.dgRecepciones, 0))
        Assert.Equal({"Magna", "Diesel"}, Columna(f.dgRecepciones, 1))
        Assert.Equal({1, 2, 3}, Columna(f.dgInventario, 0))
        Assert.Equal("14.00", f.txtUnidadesAditivos.Text)
        Assert.Equal("1140.00", f.txtPesosLubricantes.Text)

        ' Button1 saves. Several message boxes may be answered on the way, and the last text holds
        ' the service's reply.
        Dim Textos = Responder(Sub() f.Button1.PerformClick())
        Assert.True(f.IsDisposed)
        Assert.StartsWith("Estadistica guardada", Textos.Last)
        ' Read back from the service by day in yyyyMMdd form and station number, to check what was
        ' actually sent rather than what the form shows.
        Dim Guardada = ws.ObtenerEstadistica("20261210", 101)
        Assert.Equal({5110.5D, 11850.25D, 3950D}, Guardada.Ventas.Select(Function(v) v.Litros))
        Assert.Equal(14, Guardada.Aditivos.Unidades)
        ' Worked values: the first reception is sent with a difference of -50 and the day with one
        ' adjustment of -15.
        Assert.Equal(-50D, Guardada.Compras(0).Diferencia)
        Assert.Equal({-15D}, Guardada.Ajustes.Select(Function(a) a.Ajuste))

        ' The first save is still stored in the running service, so saving the same station and
        ' day again gets the refusal. The form does not close itself then, so it is closed by
        ' hand.
        f = Consultar(#12/10/2026#)
        Textos = Responder(Sub() f.Button1.PerformClick())
        Assert.StartsWith("Ya existe", Textos.Last)
        f.Close()
    End Sub

    <Fact>
    Sub Consultar_DiaSinAjustes_EnviaUnAjusteEnCeroPorProducto()
        Dim f = Consultar(#12/11/2026#)
        Responder(Sub() f.Button1.PerformClick())
        Dim Guardada = ws.ObtenerEstadistica("20261211", 101)
        ' A day with no adjustments still sends one adjustment per product, for products 1, 2 and
        ' 3, while the empty receptions and lubricants are sent as null.
        Assert.Equal({1, 2, 3}, Guardada.Ajustes.Select(Function(a) a.Producto))
        Assert.Null(Guardada.Compras)
        Assert.Null(Guardada.Lubricantes)
    End Sub

    <Fact>
    Sub Guardar_SinConexion_EscribeElXmlDelDia()
        Dim Archivo = IO.Path.Combine(IO.Path.GetTempPath, "captura-prueba.xml")
        ' Deleted first so that the Load below reads the file written by this run and not one left
        ' by an earlier run.
        IO.File.Delete(Archivo)
        Dim f = Consultar(#12/10/2026#)
        ' Forces the offline path. ModGlobal is shared by every test, so Finally sets it back.
        ModGlobal.Conexion = False
        Try
            ' Responder accepts the file dialog with the name it already holds, so this sets where
            ' the XML is written.
            f.SaveFileDialog1.FileName = Archivo
            Dim Textos = Responder(Sub() f.Button1.PerformClick())
            Assert.StartsWith("Se a guardado correctamente", Textos.Last)
            Assert.True(f.IsDisposed)
        Finally
            ModGlobal.Conexion = True
        End Try
        Dim Xml As New Xml.XmlDocument
        Xml.Load(Archivo)
        ' The root element is clsEstadistica, carrying the station and the day in yyyyMMdd form.
        Assert.Equal("101", Xml.SelectSingleNode("/clsEstadistica/NoEstacion").InnerText)
        Assert.Equal("20261210", Xml.SelectSingleNode("/clsEstadistica/FechaStr").InnerText)
        ' The litres are written with two decimals, in the same order as the sales grid.
        Assert.Equal({"5110.50", "11850.25", "3950.00"}, Xml.SelectNodes("/clsEstadistica/Ventas/clsVentas/Litros").Cast(Of Xml.XmlNode).Select(Function(n) n.InnerText))
        Assert.Equal("1140.00", Xml.SelectSingleNode("/clsEstadistica/Lubricantes/Pesos").InnerText)
    End Sub

    <Fact>
    Sub Consultar_SinBase_AvisaYBloqueaLaCaptura()
        Dim f = Consultar(#12/10/2026#)
        Dim Anterior = Procesos
        Try
            ' Points the shared Procesos at a file that does not exist; the previous one is put
            ' back in Finally.
            Procesos = New clsProcesos(IO.Path.Combine(IO.Path.GetTempPath, "no-existe.txt"))
            Dim Textos = Responder(Sub() f.Button2.PerformClick())
            Assert.Single(Textos)
            ' After its single warning the form leaves the sales grid disabled, so nothing can be
            ' captured.
            Assert.False(f.dgVentas.Enabled)
        Finally
            Procesos = Anterior
            f.Close()
        End Try
    End Sub
End Class
