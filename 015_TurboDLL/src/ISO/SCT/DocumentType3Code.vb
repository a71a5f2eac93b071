Imports System.Xml.Serialization

Namespace SCT

''' <summary>
''' Kinds of creditor reference.
''' </summary>
<XmlType(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
Public Enum DocumentType3Code
    RADM
    RPIN
    FXDR
    DISP
    PUOR
    SCOR
End Enum

End Namespace
