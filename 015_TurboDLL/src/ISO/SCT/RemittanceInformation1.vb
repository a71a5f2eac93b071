Imports System.Xml.Serialization

Namespace SCT

''' <summary>
''' Unstructured lines (Ustrd) and structured blocks (Strd), each repeated without a wrapper.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
Public Class RemittanceInformation1
    <System.Xml.Serialization.XmlElementAttribute("Ustrd")>  _
    Public Ustrd() As String

    <System.Xml.Serialization.XmlElementAttribute("Strd")>  _
    Public Strd() As StructuredRemittanceInformation6
End Class

End Namespace
