Imports System.Xml.Serialization

Namespace SCT

''' <summary>
''' The regulatory (balance of payments) reporting of a transfer.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
Public Class RegulatoryReporting2
    Public DbtCdtRptgInd As RegulatoryReportingType1Code

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public DbtCdtRptgIndSpecified As Boolean

    Public Authrty As RegulatoryAuthority

    Public RgltryDtls As StructuredRegulatoryReporting2
End Class

End Namespace
