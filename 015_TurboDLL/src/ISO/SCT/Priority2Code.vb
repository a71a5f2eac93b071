Imports System.Xml.Serialization

Namespace SCT

''' <summary>
''' The priority of an instruction.
''' </summary>
<XmlType(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
Public Enum Priority2Code
    HIGH
    NORM
End Enum

End Namespace
