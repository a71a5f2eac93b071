Imports System.Xml.Serialization

Namespace SCT

''' <summary>
''' The service level.
''' </summary>
<XmlType(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
Public Enum ServiceLevel1Code
    SEPA
    SDVA
    PRPT
End Enum

End Namespace
