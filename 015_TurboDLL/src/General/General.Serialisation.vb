Imports System.Xml.Serialization

Partial Public Module General

    ''' <summary>A text in Base64 (its UTF-8 bytes).</summary>
    Public Function ToBase64(ByVal strTexte As String) As String
        Return Convert.ToBase64String(Text.Encoding.UTF8.GetBytes(If(strTexte, "")))
    End Function

    ''' <summary>The text that ToBase64 wrote.</summary>
    Public Function FromBase64(ByVal strBase64 As String) As String
        Return Text.Encoding.UTF8.GetString(Convert.FromBase64String(If(strBase64, "")))
    End Function

    ''' <summary>An object written as XML by the XmlSerializer of its type.</summary>
    Public Function SerializeObjectToXML(ByVal obj As Object, ByVal type As Type) As String
        Using sw As New StringWriter()
            Dim serializer As New XmlSerializer(type)
            serializer.Serialize(sw, obj)
            Return sw.ToString()
        End Using
    End Function

End Module
