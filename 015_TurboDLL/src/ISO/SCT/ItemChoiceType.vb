Imports System.Xml.Serialization

Namespace SCT

''' <summary>
''' The element that PersonIdentification3.Item is written as, in the schema's order.
''' </summary>
<XmlType(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02", IncludeInSchema:=False)> _
Public Enum ItemChoiceType
    DrvrsLicNb
    CstmrNb
    SclSctyNb
    AlnRegnNb
    PsptNb
    TaxIdNb
    IdntyCardNb
    MplyrIdNb
    DtAndPlcOfBirth
    OthrId
End Enum

End Namespace
