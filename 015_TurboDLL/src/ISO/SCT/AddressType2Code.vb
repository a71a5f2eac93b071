Imports System.Xml.Serialization

Namespace SCT

''' <summary>
''' The kind of a postal address.
''' </summary>
<XmlType(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
Public Enum AddressType2Code
    ADDR
    PBOX
    HOME
    BIZZ
    MLTO
    DLVY
End Enum

End Namespace
