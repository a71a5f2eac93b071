Imports System.Xml.Serialization

Namespace SCT

''' <summary>
''' Which side the reporting applies to.
''' </summary>
<XmlType(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
Public Enum RegulatoryReportingType1Code
    CRED
    DEBT
    BOTH
End Enum

End Namespace
