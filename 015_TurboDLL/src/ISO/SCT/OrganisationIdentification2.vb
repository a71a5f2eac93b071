' Holds nine organisation identifiers as separate optional fields; any field left Nothing is
' omitted from the XML, so several can be filled at once.
Imports System.Xml.Serialization

Namespace SCT

''' <summary>
''' The identifiers of an organisation, each optional.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
Public Class OrganisationIdentification2
    Public BIC As String

    Public IBEI As String

    Public BEI As String

    Public EANGLN As String

    Public USCHU As String

    Public DUNS As String

    Public BkPtyId As String

    Public TaxIdNb As String

    Public PrtryId As GenericIdentification3
End Class

End Namespace
