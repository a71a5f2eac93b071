Imports System.Xml.Serialization

Namespace SCT

''' <summary>
''' The message itself: the group header, then the payment blocks in file order.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
Public Class pain00100102
    Public GrpHdr As GroupHeader1

    <System.Xml.Serialization.XmlElementAttribute("PmtInf")>  _
    Public PmtInf() As PaymentInstructionInformation1
End Class

End Namespace
