Imports System.Xml.Serialization

Namespace SCT

''' <summary>
''' A party (initiating party, debtor, creditor, ultimate party).
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
Public Class PartyIdentification8
    Public Nm As String

    Public PstlAdr As PostalAddress1

    Public Id As Party2Choice

    Public CtryOfRes As String
End Class

End Namespace
