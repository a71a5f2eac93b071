' Describes the batch an entry belongs to as XmlSerializer-mapped fields written in declaration
' order, each wrapped by an XmlIgnore'd property. Strings and the amount are left out when
' Nothing. The credit or debit mark is left out until its setter raises objCdtDbtIndSpecified. The
' TtlAmt getter builds the amount object on first read, so Ccy and Value can be set through it
' directly.
Imports System.Xml.Serialization

Namespace camt_053_001_02

    ''' <summary>
    ''' The batch an entry comes from.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.053.001.02")>
    Public Class BatchInformation2

        <XmlElement("MsgId")>
        Public objMsgId As String

        <XmlElement("PmtInfId")>
        Public objPmtInfId As String

        ''' <summary>
        ''' NbOfTxs is text, not a number, so it is written exactly as set and is not checked
        ''' against any count of entries.
        ''' </summary>
        <XmlElement("NbOfTxs")>
        Public objNbOfTxs As String

        <XmlElement("TtlAmt")>
        Public objTtlAmt As ActiveOrHistoricCurrencyAndAmount

        ''' <summary>
        ''' Without the flag below, this enum would always be written, CRDT when never set, as in
        ''' CashBalance3; here it appears only once set.
        ''' </summary>
        <XmlElement("CdtDbtInd")>
        Public objCdtDbtInd As CreditDebitCode

        <XmlIgnore()>
        Public objCdtDbtIndSpecified As Boolean

        <XmlIgnore()>
        Public Property MsgId As String
            Get
                Return objMsgId
            End Get
            Set(value As String)
                objMsgId = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property PmtInfId As String
            Get
                Return objPmtInfId
            End Get
            Set(value As String)
                objPmtInfId = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property NbOfTxs As String
            Get
                Return objNbOfTxs
            End Get
            Set(value As String)
                objNbOfTxs = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property TtlAmt As ActiveOrHistoricCurrencyAndAmount
            Get
                ' A read alone leaves an empty TtlAmt, which is then written with amount 0 and no
                ' Ccy.
                If objTtlAmt Is Nothing Then objTtlAmt = New ActiveOrHistoricCurrencyAndAmount
                Return objTtlAmt
            End Get
            Set(value As ActiveOrHistoricCurrencyAndAmount)
                objTtlAmt = value
            End Set
        End Property

        ''' <summary>Written only once set.</summary>
        <XmlIgnore()>
        Public Property CdtDbtInd As CreditDebitCode
            Get
                Return objCdtDbtInd
            End Get
            Set(value As CreditDebitCode)
                objCdtDbtInd = value
                objCdtDbtIndSpecified = True
            End Set
        End Property

    End Class

End Namespace
