' Stand-in for the maker's RG.Functions library (not served by any registry): FConverts.ClasstoXML.
Imports System.IO
Imports System.Xml.Serialization

Public Module FConverts
    ''' <summary>
    ''' The XmlSerializer text of the object.
    ''' </summary>
    Public Function ClasstoXML(Of T)(ByVal Objeto As T) As String
        Using sw As New StringWriter
            Call New XmlSerializer(GetType(T)).Serialize(sw, Objeto)
            Return sw.ToString
        End Using
    End Function
End Module
