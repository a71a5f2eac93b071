Imports System.Xml.Serialization

Namespace SCT

''' <summary>
''' Who bears the charges (SLEV: following the service level).
''' </summary>
<XmlType(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
Public Enum ChargeBearerType1Code
    DEBT
    CRED
    SHAR
    SLEV
End Enum

End Namespace
