Imports System.Xml.Serialization

Namespace SCT

''' <summary>
''' The authority that the reporting is for.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
Public Class RegulatoryAuthority
    Public AuthrtyNm As String

    Public AuthrtyCtry As String
End Class

End Namespace
