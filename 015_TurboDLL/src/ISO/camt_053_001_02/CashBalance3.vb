Imports System.Xml.Serialization

Namespace camt_053_001_02

    ''' <summary>
    ''' A balance of the account (opening, closing, available...) at a date.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.053.001.02")>
    Public Class CashBalance3

        <XmlElement("Tp")>
        Public objTp As BalanceType12

        <XmlElement("Amt")>
        Public objAmt As ActiveOrHistoricCurrencyAndAmount

        <XmlElement("CdtDbtInd")>
        Public objCdtDbtInd As CreditDebitCode

        <XmlElement("Dt")>
        Public objDt As DateAndDateTimeChoice

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property Tp As BalanceType12
            Get
                If objTp Is Nothing Then objTp = New BalanceType12
                Return objTp
            End Get
            Set(value As BalanceType12)
                objTp = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property Amt As ActiveOrHistoricCurrencyAndAmount
            Get
                If objAmt Is Nothing Then objAmt = New ActiveOrHistoricCurrencyAndAmount
                Return objAmt
            End Get
            Set(value As ActiveOrHistoricCurrencyAndAmount)
                objAmt = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property CdtDbtInd As CreditDebitCode
            Get
                Return objCdtDbtInd
            End Get
            Set(value As CreditDebitCode)
                objCdtDbtInd = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property Dt As DateAndDateTimeChoice
            Get
                If objDt Is Nothing Then objDt = New DateAndDateTimeChoice
                Return objDt
            End Get
            Set(value As DateAndDateTimeChoice)
                objDt = value
            End Set
        End Property

    End Class

End Namespace
