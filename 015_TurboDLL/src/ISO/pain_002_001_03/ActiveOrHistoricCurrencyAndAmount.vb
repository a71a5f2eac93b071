' Holds an amount and its currency: XmlSerializer writes the currency as the Ccy attribute and the
' amount as the element's own text, so Ccy "EUR" and Value 12.5 give Ccy="EUR" with text 12.5. The
' properties only read and write the fields.
Imports System.Xml.Serialization

Namespace pain_002_001_03

    ''' <summary>
    ''' An amount with its currency as the Ccy attribute.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.002.001.03")>
    Public Class ActiveOrHistoricCurrencyAndAmount

        <XmlAttribute("Ccy")>
        Public objCcy As String

        <XmlText(DataType:="decimal")>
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
