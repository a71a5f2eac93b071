Imports System.Xml.Serialization

Namespace SCT

''' <summary>
''' The document that a payment settles.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
Public Class ReferredDocumentInformation1
    Public RfrdDocTp As ReferredDocumentType1

    Public RfrdDocNb As String
End Class

End Namespace
