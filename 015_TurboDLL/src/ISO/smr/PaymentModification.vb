Imports System.Xml.Serialization

Namespace smr

    ''' <summary>
    ''' An amount changed by the debtor in the report.
    ''' </summary>
    Public Class PaymentModification

        <XmlElement("Amt")>
        Public __Amt As pain013.ActiveOrHistoricCurrencyAndAmount

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property Amt As pain013.ActiveOrHistoricCurrencyAndAmount
            Get
                If __Amt Is Nothing Then __Amt = New pain013.ActiveOrHistoricCurrencyAndAmount
                Return __Amt
            End Get
            Set(value As pain013.ActiveOrHistoricCurrencyAndAmount)
                __Amt = value
            End Set
        End Property

    End Class

End Namespace
