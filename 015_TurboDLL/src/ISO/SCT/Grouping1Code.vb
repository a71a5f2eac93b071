Imports System.Xml.Serialization

Namespace SCT

''' <summary>
''' How the transfers are grouped in the message.
''' </summary>
<XmlType(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
Public Enum Grouping1Code
    SNGL
    GRPD
    MIXD
End Enum

End Namespace
