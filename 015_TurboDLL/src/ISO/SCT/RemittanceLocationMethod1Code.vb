Imports System.Xml.Serialization

Namespace SCT

''' <summary>
''' How the remittance advice is sent.
''' </summary>
<XmlType(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
Public Enum RemittanceLocationMethod1Code
    FAXI
    EDIC
    URID
    EMAL
    POST
End Enum

End Namespace
