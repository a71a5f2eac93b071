Imports System.Xml.Serialization

Namespace SCT

''' <summary>
''' The economic code (Cd), the amount and a text.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
Public Class StructuredRegulatoryReporting2
    Public Cd As String

    Public Amt As CurrencyAndAmount

    Public Inf As String
End Class

End Namespace
