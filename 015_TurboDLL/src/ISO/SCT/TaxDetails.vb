Imports System.Xml.Serialization

Namespace SCT

''' <summary>
''' A tax certificate and its type.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
Public Class TaxDetails
    Public CertId As String

    Public TaxTp As TaxType
End Class

End Namespace
