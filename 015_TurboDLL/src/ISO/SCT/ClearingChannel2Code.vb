Imports System.Xml.Serialization

Namespace SCT

''' <summary>
''' The clearing channel.
''' </summary>
<XmlType(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
Public Enum ClearingChannel2Code
    RTGS
    RTNS
    MPNS
    BOOK
End Enum

End Namespace
