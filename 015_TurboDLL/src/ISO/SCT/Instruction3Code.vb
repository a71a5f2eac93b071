Imports System.Xml.Serialization

Namespace SCT

''' <summary>
''' Instructions for the creditor's bank.
''' </summary>
<XmlType(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
Public Enum Instruction3Code
    CHQB
    HOLD
    PHOB
    TELB
End Enum

End Namespace
