Imports System.Xml.Serialization

Namespace SCT

''' <summary>
''' The kind of cheque.
''' </summary>
<XmlType(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
Public Enum ChequeType2Code
    CCHQ
    CCCH
    BCHQ
    DRFT
    ELDR
End Enum

End Namespace
