Imports System.Xml.Serialization

Namespace SCT

''' <summary>
''' The payment method of a block.
''' </summary>
<XmlType(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
Public Enum PaymentMethod3Code
    CHK
    TRF
    TRA
End Enum

End Namespace
