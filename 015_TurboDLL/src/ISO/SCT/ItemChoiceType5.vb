Imports System.Xml.Serialization

Namespace SCT

''' <summary>
''' The element that ReferredDocumentAmount1Choice.Item is written as.
''' </summary>
<XmlType(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02", IncludeInSchema:=False)> _
Public Enum ItemChoiceType5
    DuePyblAmt
    DscntApldAmt
    RmtdAmt
    CdtNoteAmt
    TaxAmt
End Enum

End Namespace
