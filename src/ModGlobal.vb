''' <summary>
''' What every screen shares, set once at start by Inicia.
''' </summary>
Public Module ModGlobal
    Public ws As New wsEstadistica.wsEstadistica
    Public strUsuario As String = Environment.UserName
    Public Conexion As Boolean
    Public Empresa As New wsEstadistica.Empresa
    Public Procesos As clsProcesos

    Public Sub Inicia()
        ' Any exception from EstaActivo or Estaciones sets Conexion False, and Empresa then keeps
        ' its empty New instance.
        Try
            Conexion = ws.EstaActivo
            If Conexion Then Empresa = ws.Estaciones(strUsuario)
        Catch ex As Exception
            Conexion = False
        End Try
        Procesos = New clsProcesos(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Conexion.txt"))
    End Sub

    Public Sub Main()
        Application.EnableVisualStyles()
        ' This call must come before New frmPrincipal, because that constructor reads Conexion and
        ' Empresa for the window title.
        Inicia()
        Application.Run(New frmPrincipal)
    End Sub
End Module
