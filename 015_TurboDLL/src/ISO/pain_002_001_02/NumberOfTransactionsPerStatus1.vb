' Counts the orders that share one status. The count is kept as text, the status as an enum value,
' and the control sum as a decimal that is written only when flagged. XmlSerializer works on the
' public fields, and the control-sum setter is the only member here that raises the flag.
Imports System.Xml.Serialization

Namespace pain_002_001_02

    ''' <summary>
    ''' The number of orders that have one status, and their total.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.002.001.02")>
    Public Class NumberOfTransactionsPerStatus1

        <XmlElement("DtldNbOfTxs")>
        Public __DtldNbOfTxs As String

        ''' <summary>
        ''' This value-type field has no flag, so it is always written, as the enum's zero value if
        ''' it was never set.
        ''' </summary>
        <XmlElement("DtldSts")>
        Public __DtldSts As TransactionIndividualStatus1Code

        <XmlElement("DtldCtrlSum", DataType:="decimal")>
        Public __DtldCtrlSum As Decimal

        ''' <summary>
        ''' XmlSerializer pairs this flag with __DtldCtrlSum by name. While it is false the element
        ''' is omitted, and reading XML that contains the element sets it true.
        ''' </summary>
        <XmlIgnore()>
        Public __DtldCtrlSumSpecified As Boolean

        <XmlIgnore()>
        Public Property DtldNbOfTxs As String
            Get
                Return __DtldNbOfTxs
            End Get
            Set(value As String)
                __DtldNbOfTxs = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property DtldSts As TransactionIndividualStatus1Code
            Get
                Return __DtldSts
            End Get
            Set(value As TransactionIndividualStatus1Code)
                __DtldSts = value
            End Set
        End Property

        ''' <summary>Written only once set.</summary>
        <XmlIgnore()>
        Public Property DtldCtrlSum As Decimal
            Get
                Return __DtldCtrlSum
            End Get
            Set(value As Decimal)
                __DtldCtrlSum = value
                ' Any value, zero included, turns the flag on; assigning __DtldCtrlSum directly
                ' does not.
                __DtldCtrlSumSpecified = True
            End Set
        End Property

    End Class

End Namespace
