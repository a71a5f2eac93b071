Imports System.Xml.Serialization

Namespace pain013

    ''' <summary>
    ''' An amount and its currency (the Ccy attribute).
    ''' </summary>
    Public Class ActiveOrHistoricCurrencyAndAmount

        <XmlAttribute()>
        Public Property Ccy As String

        <XmlText()>
        Public Property Value As Decimal

    End Class

End Namespace
