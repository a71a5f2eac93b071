Imports System.Xml.Serialization

Namespace acmt_02z_001_01

    ''' <summary>
    ''' A report of the transactions of one kind made on the former account: their summary and their
    ''' details.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:acmt.02z.001.01")>
    Public Class TransactionReport

        <XmlElement("TxsSummry")>
        Public objTxsSummry As TotalTransactions4

        <XmlElement("TxDtls")>
        Public objTxDtls() As EntryTransaction4

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property TxsSummry As TotalTransactions4
            Get
                If objTxsSummry Is Nothing Then objTxsSummry = New TotalTransactions4
                Return objTxsSummry
            End Get
            Set(value As TotalTransactions4)
                objTxsSummry = value
            End Set
        End Property

        ''' <summary>Nothing when the file has none.</summary>
        <XmlIgnore()>
        Public Property TxDtls As EntryTransaction4()
            Get
                Return objTxDtls
            End Get
            Set(value As EntryTransaction4())
                objTxDtls = value
            End Set
        End Property

    End Class

End Namespace
