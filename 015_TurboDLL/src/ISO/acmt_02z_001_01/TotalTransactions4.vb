Imports System.Xml.Serialization

Namespace acmt_02z_001_01

    ''' <summary>
    ''' The summary of the transactions, per bank transaction code.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:acmt.02z.001.01")>
    Public Class TotalTransactions4

        <XmlElement("TtlNtriesPerBkTxCd")>
        Public objTtlNtriesPerBkTxCd() As TotalsPerBankTransactionCode3

        ''' <summary>Nothing when the file has none.</summary>
        <XmlIgnore()>
        Public Property TtlNtriesPerBkTxCd As TotalsPerBankTransactionCode3()
            Get
                Return objTtlNtriesPerBkTxCd
            End Get
            Set(value As TotalsPerBankTransactionCode3())
                objTtlNtriesPerBkTxCd = value
            End Set
        End Property

    End Class

End Namespace
