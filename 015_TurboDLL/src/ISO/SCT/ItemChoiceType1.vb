Imports System.Xml.Serialization

Namespace SCT

''' <summary>
''' The element that ClearingSystemMemberIdentification3Choice.Item is written as.
''' </summary>
<XmlType(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02", IncludeInSchema:=False)> _
Public Enum ItemChoiceType1
    Id
    Prtry
End Enum

End Namespace
