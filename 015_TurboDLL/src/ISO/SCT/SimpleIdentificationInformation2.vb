Imports System.Xml.Serialization

Namespace SCT

''' <summary>
''' A proprietary account identifier.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
Public Class SimpleIdentificationInformation2
    Public Id As String
End Class

End Namespace
