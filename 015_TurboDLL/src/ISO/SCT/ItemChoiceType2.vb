Imports System.Xml.Serialization

Namespace SCT

''' <summary>
''' The element that LocalInstrument1Choice.Item is written as.
''' </summary>
<XmlType(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02", IncludeInSchema:=False)> _
Public Enum ItemChoiceType2
    Cd
    Prtry
End Enum

End Namespace
