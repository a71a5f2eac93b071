Imports System.Xml.Serialization

Namespace SCTv4

    Partial Public Class Document

        ''' <summary>
        ''' A deep copy of a pain.001.001.03 document, made by writing it to XML and reading it back:
        ''' the copy shares no object with the given one, so its blocks and transactions can be
        ''' emptied and refilled without touching the source.
        ''' </summary>
        Public Function Clone(ByVal objDocument As Document) As Document
            Dim objSerializer As New XmlSerializer(GetType(Document))
            Using objFlux As New MemoryStream()
                objSerializer.Serialize(objFlux, objDocument)
                objFlux.Position = 0
                Return CType(objSerializer.Deserialize(objFlux), Document)
            End Using
        End Function

    End Class

End Namespace
