Imports System.Xml.Serialization

Namespace SCT

''' <summary>
''' A proprietary identifier and its issuer.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
Public Class GenericIdentification3
    Public Id As String

    Public Issr As String
End Class

End Namespace
