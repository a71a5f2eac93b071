' Carries an amount with its currency code for XmlSerializer: the currency becomes the Ccy
' attribute and the amount the element's text, so Ccy EUR with Value 12.5 gives the attribute
' Ccy="EUR" and the text 12.5.
Imports System.Xml.Serialization

Namespace pain013

    ''' <summary>
    ''' An amount and its currency (the Ccy attribute).
    ''' </summary>
    Public Class ActiveOrHistoricCurrencyAndAmount

        <XmlAttribute("Ccy")>
        Public __Ccy As String

        <XmlText(DataType:="decimal")>
        Public __Value As Decimal

        <XmlIgnore()>
        Public Property Ccy As String
            Get
                Return __Ccy
            End Get
            Set(value As String)
                __Ccy = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property Value As Decimal
            Get
                Return __Value
            End Get
            Set(value As Decimal)
                __Value = value
            End Set
        End Property

    End Class

End Namespace
