' Counts the transactions that share one status and can carry their control sum. XmlSerializer
' reads and writes the obj fields, and the properties only forward to them.
Imports System.Xml.Serialization

Namespace pain_002_001_03

    ''' <summary>
    ''' The number of transactions that have one status, and their total.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.002.001.03")>
    Public Class NumberOfTransactionsPerStatus3

        ''' <summary>
        ''' The count is a string, so a value such as "3" is kept and written exactly as given, with
        ''' no numeric check.
        ''' </summary>
        <XmlElement("DtldNbOfTxs")>
        Public objDtldNbOfTxs As String

        <XmlElement("DtldSts")>
        Public objDtldSts As TransactionIndividualStatus3Code

        <XmlElement("DtldCtrlSum", DataType:="decimal")>
        Public objDtldCtrlSum As Decimal

        ''' <summary>
        ''' XmlSerializer links this flag to objDtldCtrlSum by its name, and the sum is written only
        ''' while the flag is True. Once DtldCtrlSum is set, even a sum of 0 is written. DtldSts has
        ''' no such flag, so it is always written.
        ''' </summary>
        <XmlIgnore()>
        Public objDtldCtrlSumSpecified As Boolean

        <XmlIgnore()>
        Public Property DtldNbOfTxs As String
            Get
                Return objDtldNbOfTxs
            End Get
            Set(value As String)
                objDtldNbOfTxs = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property DtldSts As TransactionIndividualStatus3Code
            Get
                Return objDtldSts
            End Get
            Set(value As TransactionIndividualStatus3Code)
                objDtldSts = value
            End Set
        End Property

        ''' <summary>Written only once set.</summary>
        <XmlIgnore()>
        Public Property DtldCtrlSum As Decimal
            Get
                Return objDtldCtrlSum
            End Get
            Set(value As Decimal)
                objDtldCtrlSum = value
                objDtldCtrlSumSpecified = True
            End Set
        End Property

    End Class

End Namespace
