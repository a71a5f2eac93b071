' The tax amounts reuse CurrencyAndAmount, so each amount carries its own Ccy attribute.
Imports System.Xml.Serialization

Namespace SCT

''' <summary>
''' A tax category, rate and amounts.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
Public Class TaxType
    Public CtgyDesc As String

    Public Rate As Decimal

    ''' <summary>
    ''' Rate is written only while this is True, so a rate of zero must set it explicitly.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public RateSpecified As Boolean

    Public TaxblBaseAmt As CurrencyAndAmount

    Public Amt As CurrencyAndAmount
End Class

End Namespace
