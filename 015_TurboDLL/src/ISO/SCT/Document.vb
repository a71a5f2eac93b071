Imports System.Xml.Serialization

Namespace SCT

''' <summary>
''' The root of a pain.001.001.02 credit transfer file: one pain.001.001.02 element.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), System.Xml.Serialization.XmlRootAttribute(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02", IsNullable:=False)>  _
Public Class Document
    <System.Xml.Serialization.XmlElementAttribute("pain.001.001.02")>  _
    Public pain00100102 As pain00100102
End Class

End Namespace
