Imports System.Xml.Serialization

Namespace SCT

''' <summary>
''' The element that AccountIdentification3Choice.Item is written as. IBAN comes first, so an
''' account whose Item alone is set is written as <IBAN>.
''' </summary>
<XmlType(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02", IncludeInSchema:=False)> _
Public Enum ItemChoiceType3
    IBAN
    BBAN
    UPIC
    PrtryAcct
End Enum

End Namespace
