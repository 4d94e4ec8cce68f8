''' <summary>
''' Scrambles or restores a string by shifting each character along a repeated alphabet by the
''' string's length, then reversing the order of the result.
''' </summary>
Public Class Encripcion
    'Funcion para encriptar y desencriptar de forma simple y rapida
    Public Shared Function Cifrar(ByVal Cadena As String, ByVal Encriptar As Enumeraciones) As String
        Dim Contra As String = ""
        Dim Con2 As String = ""
        Cadena = Replace(Replace(Cadena, Chr(34), ""), "'", "")
        Dim Letras As String = "PaAsSdDfFgGhH<>@01928$%&/\|°¬ ()=¿?¡qQwWeErRt34756!#TyYuUiIoOpjJkKlLñÑzZxXcCvVbBnNmM,;.:-_{}[]^`´+¨*~"
        For i = 1 To Len(Cadena)
            Contra = Contra + Letras
        Next i
        If Encriptar = Enumeraciones.Encript Then
            For i = Len(Cadena) To 1 Step -1
                ' Example with "Pa" (length 2): 'a' at position 2 moves to 4, giving 's', and 'P'
                ' at 1 moves to 3, giving 'A'; read backwards this gives "sA".
                Con2 = Con2 + Mid$(Contra, InStr(1, Contra, Mid$(Cadena, i, 1)) + Len(Cadena), 1)
            Next i
        Else
            For i = Len(Cadena) To 1 Step -1
                ' The search starts past the first Len characters so the subtracted position stays
                ' at 1 or above; "sA" comes back as "Pa".
                Con2 = Con2 + Mid$(Contra, InStr(1 + Len(Cadena), Contra, Mid$(Cadena, i, 1)) - Len(Cadena), 1)
            Next i
        End If
        Return Con2
    End Function

    Public Enum Enumeraciones
        Encript = 0
        Decript = 1
    End Enum
End Class
