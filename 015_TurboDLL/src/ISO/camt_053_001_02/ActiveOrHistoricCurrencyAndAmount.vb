' Holds an amount and its currency so that XmlSerializer writes them as one element. For example,
' Ccy EUR and 12.5 become an element with attribute Ccy=EUR and text 12.5.
Imports System.Xml.Serialization

Namespace camt_053_001_02

    ''' <summary>
    ''' An amount with its currency as the Ccy attribute.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.053.001.02")>
    Public Class ActiveOrHistoricCurrencyAndAmount

        ''' <summary>
        ''' A Nothing Ccy drops the attribute, while the amount text is always written, 0 when
        ''' unset.
        ''' </summary>
        <XmlAttribute("Ccy")>
        Public objCcy As String

        <XmlText()>
        Public objValue As Decimal

        <XmlIgnore()>
        Public Property Ccy As String
            Get
                Return objCcy
            End Get
            Set(value As String)
                objCcy = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property Value As Decimal
            Get
                Return objValue
            End Get
            Set(value As Decimal)
                objValue = value
            End Set
        End Property

    End Class

End Namespace
