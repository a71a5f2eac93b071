Imports System.Xml.Serialization

Namespace SCT

''' <summary>
''' The kind of exchange rate.
''' </summary>
<XmlType(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
Public Enum ExchangeRateType1Code
    SPOT
    SALE
    AGRD
End Enum

End Namespace
