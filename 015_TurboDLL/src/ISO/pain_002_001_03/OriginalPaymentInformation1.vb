' Models one payment block in a payment status report for XmlSerializer: the original block
' identification, transaction count and control sum, the block status, the status reasons and
' per-status counts, and the status of each of its transactions. The public obj fields carry the
' element names and are the data the serializer uses, while the XmlIgnore properties wrap them for
' code. The control sum and the status get Specified flags, which their setters raise. The three
' lists nest repeated elements directly under the block, and each item is itself a serializable
' object.
Imports System.Xml.Serialization

Namespace pain_002_001_03

    ''' <summary>
    ''' The status of one original payment block and of its transactions.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.002.001.03")>
    Public Class OriginalPaymentInformation1

        ''' <summary>
        ''' Left as Nothing, no OrgnlPmtInfId element is written.
        ''' </summary>
        <XmlElement("OrgnlPmtInfId")>
        Public objOrgnlPmtInfId As String

        <XmlElement("OrgnlNbOfTxs")>
        Public objOrgnlNbOfTxs As String

        <XmlElement("OrgnlCtrlSum", DataType:="decimal")>
        Public objOrgnlCtrlSum As Decimal

        <XmlIgnore()>
        Public objOrgnlCtrlSumSpecified As Boolean

        ''' <summary>
        ''' Uses the same group status code type as the group level, and is written only while
        ''' objPmtInfStsSpecified is True.
        ''' </summary>
        <XmlElement("PmtInfSts")>
        Public objPmtInfSts As TransactionGroupStatus3Code

        ''' <summary>
        ''' Not serialized itself; XmlSerializer pairs it with objPmtInfSts by name and sets it to
        ''' True when a PmtInfSts element is read.
        ''' </summary>
        <XmlIgnore()>
        Public objPmtInfStsSpecified As Boolean

        <XmlElement("StsRsnInf", GetType(StatusReasonInformation8))>
        Public objStsRsnInfCollection As StatusReasonInformation8Collection = New StatusReasonInformation8Collection

        <XmlElement("NbOfTxsPerSts", GetType(NumberOfTransactionsPerStatus3))>
        Public objNbOfTxsPerStsCollection As NumberOfTransactionsPerStatus3Collection = New NumberOfTransactionsPerStatus3Collection

        ''' <summary>
        ''' Each PaymentTransactionInformation25 becomes one TxInfAndSts element in list order, so
        ''' the order of the Add calls is the order in the file.
        ''' </summary>
        <XmlElement("TxInfAndSts", GetType(PaymentTransactionInformation25))>
        Public objTxInfAndStsCollection As PaymentTransactionInformation25Collection = New PaymentTransactionInformation25Collection

        <XmlIgnore()>
        Public Property OrgnlPmtInfId As String
            Get
                Return objOrgnlPmtInfId
            End Get
            Set(value As String)
                objOrgnlPmtInfId = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property OrgnlNbOfTxs As String
            Get
                Return objOrgnlNbOfTxs
            End Get
            Set(value As String)
                objOrgnlNbOfTxs = value
            End Set
        End Property

        ''' <summary>Written only once set.</summary>
        <XmlIgnore()>
        Public Property OrgnlCtrlSum As Decimal
            Get
                Return objOrgnlCtrlSum
            End Get
            Set(value As Decimal)
                objOrgnlCtrlSum = value
                ' Setting zero still marks the sum as present, so 0 is written as an OrgnlCtrlSum
                ' of 0 rather than left out.
                objOrgnlCtrlSumSpecified = True
            End Set
        End Property

        ''' <summary>Written only once set.</summary>
        <XmlIgnore()>
        Public Property PmtInfSts As TransactionGroupStatus3Code
            Get
                Return objPmtInfSts
            End Get
            Set(value As TransactionGroupStatus3Code)
                objPmtInfSts = value
                objPmtInfStsSpecified = True
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property StsRsnInfCollection As StatusReasonInformation8Collection
            Get
                If objStsRsnInfCollection Is Nothing Then objStsRsnInfCollection = New StatusReasonInformation8Collection
                Return objStsRsnInfCollection
            End Get
            Set(value As StatusReasonInformation8Collection)
                objStsRsnInfCollection = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property NbOfTxsPerStsCollection As NumberOfTransactionsPerStatus3Collection
            Get
                If objNbOfTxsPerStsCollection Is Nothing Then objNbOfTxsPerStsCollection = New NumberOfTransactionsPerStatus3Collection
                Return objNbOfTxsPerStsCollection
            End Get
            Set(value As NumberOfTransactionsPerStatus3Collection)
                objNbOfTxsPerStsCollection = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property TxInfAndStsCollection As PaymentTransactionInformation25Collection
            Get
                If objTxInfAndStsCollection Is Nothing Then objTxInfAndStsCollection = New PaymentTransactionInformation25Collection
                Return objTxInfAndStsCollection
            End Get
            Set(value As PaymentTransactionInformation25Collection)
                ' The list object is stored as given and shared with the caller, so items the
                ' caller adds to it later still appear in the output.
                objTxInfAndStsCollection = value
            End Set
        End Property

    End Class

End Namespace
