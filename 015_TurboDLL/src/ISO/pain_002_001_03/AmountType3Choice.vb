Imports System.Xml.Serialization

Namespace pain_002_001_03

    ''' <summary>
    ''' The amount of the original transaction as instructed.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.002.001.03")>
    Public Class AmountType3Choice

        <XmlElement("InstdAmt")>
        Public objInstdAmt As ActiveOrHistoricCurrencyAndAmount

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property InstdAmt As ActiveOrHistoricCurrencyAndAmount
            Get
                If objInstdAmt Is Nothing Then objInstdAmt = New ActiveOrHistoricCurrencyAndAmount
                Return objInstdAmt
            End Get
            Set(value As ActiveOrHistoricCurrencyAndAmount)
                objInstdAmt = value
            End Set
        End Property

    End Class

End Namespace
