' Stand-in for the maker's RG.Functions library (not served by any registry): the wait dialog.
Public Class frmWait
    Inherits Form

    Private lblTexto As New Label With {.Dock = DockStyle.Fill, .TextAlign = Drawing.ContentAlignment.MiddleCenter}

    Public Sub New()
        Text = "Espere"
        FormBorderStyle = FormBorderStyle.FixedDialog
        ControlBox = False
        StartPosition = FormStartPosition.CenterScreen
        ClientSize = New Drawing.Size(300, 80)
        Controls.Add(lblTexto)
    End Sub

    Public WriteOnly Property Texto As String
        Set(ByVal value As String)
            lblTexto.Text = value
        End Set
    End Property

    ''' <summary>
    ''' Ends the modal ShowDialog with OK.
    ''' </summary>
    Public Sub Cerrar()
        DialogResult = DialogResult.OK
    End Sub
End Class
