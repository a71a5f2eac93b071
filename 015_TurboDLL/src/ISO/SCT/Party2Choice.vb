Imports System.Xml.Serialization

Namespace SCT

''' <summary>
''' OrgId (one) or PrvtId (up to two). Nothing entries of Items write no element.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
Public Class Party2Choice
    <System.Xml.Serialization.XmlElementAttribute("OrgId", GetType(OrganisationIdentification2)),  _
     System.Xml.Serialization.XmlElementAttribute("PrvtId", GetType(PersonIdentification3))>  _
    Public Items() As Object
End Class

End Namespace
