Imports System.Xml.Serialization

Namespace smr

    ''' <summary>
    ''' The kind of a document attached to a request.
    ''' </summary>
    Public Enum DocumentType
        <XmlEnum("invoice")> INVOICE
    End Enum

End Namespace
