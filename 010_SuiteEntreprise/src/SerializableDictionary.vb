' A Dictionary that XmlSerializer can handle through IXmlSerializable, with a "dictionary" root.
' Each entry becomes an item element holding key and value elements. WriteXml stores keys and
' values as ToString text, and ReadXml parses that text back with each type's TypeDescriptor
' converter. A round trip therefore works only for types whose converter accepts their own
' ToString output.
Imports System.Xml.Serialization
Imports System.Collections.Generic
Imports System.ComponentModel

<XmlRoot("dictionary")> _
Public Class SerializableDictionary(Of TKey, TValue)
    Inherits Dictionary(Of TKey, TValue)
    Implements IXmlSerializable
#Region "IXmlSerializable Members"
    ''' <summary>
    ''' No schema is supplied; ReadXml and WriteXml alone define the format.
    ''' </summary>
    Public Function GetSchema() As System.Xml.Schema.XmlSchema Implements IXmlSerializable.GetSchema
        Return Nothing
    End Function

    Public Sub ReadXml(ByVal reader As System.Xml.XmlReader) Implements IXmlSerializable.ReadXml
        Dim keySerializer As System.Xml.Serialization.XmlSerializer = New System.Xml.Serialization.XmlSerializer(GetType(TKey))
        Dim valueSerializer As System.Xml.Serialization.XmlSerializer = New System.Xml.Serialization.XmlSerializer(GetType(TValue))
        ' This must be checked before Read. A self-closing dictionary element has no end tag, so
        ' returning early avoids calling ReadEndElement on a missing tag.
        Dim wasEmpty As Boolean = reader.IsEmptyElement
        reader.Read()
        If wasEmpty Then
            Return
        End If
        ' MoveToContent at the end of each pass skips whitespace, so this test sees either the
        ' next item or the dictionary's end tag.
        While reader.NodeType <> System.Xml.XmlNodeType.EndElement
            reader.ReadStartElement("item")
            ' Key and value text are converted to TKey and TValue with their type converters.
            Dim key As TKey = DirectCast(TypeDescriptor.GetConverter(GetType(TKey)).ConvertFromString(reader.ReadElementString("key")), TKey)
            Dim value As TValue = DirectCast(TypeDescriptor.GetConverter(GetType(TValue)).ConvertFromString(reader.ReadElementString("value")), TValue)
            ' A key that appears twice in the XML makes Add throw, which stops the read.
            Me.Add(key, value)
            reader.ReadEndElement()
            reader.MoveToContent()
        End While
        ' Consumes the closing dictionary tag so the outer reader carries on at the following
        ' node.
        reader.ReadEndElement()
    End Sub

    ''' <summary>
    ''' The serializer writes the root element itself, so only the items are written here.
    ''' </summary>
    Public Sub WriteXml(ByVal writer As System.Xml.XmlWriter) Implements IXmlSerializable.WriteXml
        Dim keySerializer As System.Xml.Serialization.XmlSerializer = New System.Xml.Serialization.XmlSerializer(GetType(TKey))
        Dim valueSerializer As System.Xml.Serialization.XmlSerializer = New System.Xml.Serialization.XmlSerializer(GetType(TValue))
        ' Items follow the dictionary's enumeration order, so key 1 with value "a" becomes item,
        ' key 1, value a.
        For Each key As TKey In Me.Keys
            Dim value As TValue = Me(key)
            writer.WriteStartElement("item")
            ' Writes the item/key/value shape ReadXml expects; a Nothing value is written as empty
            ' text.
            writer.WriteElementString("key", key.ToString())
            writer.WriteElementString("value", If(value Is Nothing, String.Empty, value.ToString()))
            writer.WriteEndElement()
        Next
    End Sub
#End Region
End Class
