Imports System.Xml.Serialization

Namespace SCT

''' <summary>
''' A name and a postal address (Adr).
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
Public Class NameAndAddress3
    Public Nm As String

    Public Adr As PostalAddress1
End Class

End Namespace
