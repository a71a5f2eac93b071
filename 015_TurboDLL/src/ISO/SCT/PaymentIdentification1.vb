Imports System.Xml.Serialization

Namespace SCT

''' <summary>
''' The references of one transfer; EndToEndId is required.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
Public Class PaymentIdentification1
    Public InstrId As String

    Public EndToEndId As String
End Class

End Namespace
