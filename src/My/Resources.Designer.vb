' The project's images. The art is missing, so each is a blank placeholder of its size; its Tag
' holds its name.
Namespace My.Resources

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private Function Imagen(ByVal Nombre As String, ByVal Lado As Integer) As System.Drawing.Bitmap
            Return New System.Drawing.Bitmap(Lado, Lado) With {.Tag = Nombre}
        End Function

        Friend ReadOnly Property check() As System.Drawing.Bitmap
            Get
                Return Imagen("check", 16)
            End Get
        End Property

        Friend ReadOnly Property close_delete() As System.Drawing.Bitmap
            Get
                Return Imagen("close_delete", 16)
            End Get
        End Property

        Friend ReadOnly Property attention() As System.Drawing.Bitmap
            Get
                Return Imagen("attention", 16)
            End Get
        End Property

        Friend ReadOnly Property home_32() As System.Drawing.Bitmap
            Get
                Return Imagen("home_32", 32)
            End Get
        End Property

        Friend ReadOnly Property Expand() As System.Drawing.Bitmap
            Get
                Return Imagen("Expand", 11)
            End Get
        End Property

        Friend ReadOnly Property Collapse() As System.Drawing.Bitmap
            Get
                Return Imagen("Collapse", 11)
            End Get
        End Property
    End Module
End Namespace
