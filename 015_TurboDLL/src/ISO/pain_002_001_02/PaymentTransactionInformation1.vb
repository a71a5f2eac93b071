' Reports the status of one original payment order: five text references to it, its status code, a
' list of reasons and the time it was accepted. XmlSerializer reads and writes the public fields.
' The status and the acceptance time are value types, so each has a Specified flag that only its
' property setter raises, which keeps them out of the output until set. The reason list starts
' empty with the object and is re-created by its getter if set to Nothing.
Imports System.Xml.Serialization

Namespace pain_002_001_02

    ''' <summary>
    ''' The status of one original order and its reasons.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.002.001.02")>
    Public Class PaymentTransactionInformation1

        ''' <summary>
        ''' Each of the five reference strings is optional, and a null one is left out of the
        ''' written XML.
        ''' </summary>
        <XmlElement("StsId")>
        Public __StsId As String

        <XmlElement("OrgnlPmtInfId")>
        Public __OrgnlPmtInfId As String

        <XmlElement("OrgnlInstrId")>
        Public __OrgnlInstrId As String

        <XmlElement("OrgnlEndToEndId")>
        Public __OrgnlEndToEndId As String

        <XmlElement("OrgnlTxId")>
        Public __OrgnlTxId As String

        <XmlElement("TxSts")>
        Public __TxSts As TransactionIndividualStatus1Code

        ''' <summary>
        ''' Paired by name with __TxSts; while it is false, TxSts is omitted, so an order can carry
        ''' reasons without a status code.
        ''' </summary>
        <XmlIgnore()>
        Public __TxStsSpecified As Boolean

        ''' <summary>
        ''' Written as repeated StsRsnInf elements directly inside this element, in list order; an
        ''' empty list writes none.
        ''' </summary>
        <XmlElement("StsRsnInf", GetType(StatusReasonInformation1))>
        Public __StsRsnInfCollection As StatusReasonInformation1Collection = New StatusReasonInformation1Collection

        <XmlElement("AccptncDtTm", DataType:="dateTime")>
        Public __AccptncDtTm As Date

        ''' <summary>
        ''' Paired by name in the same way with __AccptncDtTm, and set true when deserializing finds
        ''' the element.
        ''' </summary>
        <XmlIgnore()>
        Public __AccptncDtTmSpecified As Boolean

        <XmlIgnore()>
        Public Property StsId As String
            Get
                Return __StsId
            End Get
            Set(value As String)
                __StsId = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property OrgnlPmtInfId As String
            Get
                Return __OrgnlPmtInfId
            End Get
            Set(value As String)
                __OrgnlPmtInfId = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property OrgnlInstrId As String
            Get
                Return __OrgnlInstrId
            End Get
            Set(value As String)
                __OrgnlInstrId = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property OrgnlEndToEndId As String
            Get
                Return __OrgnlEndToEndId
            End Get
            Set(value As String)
                __OrgnlEndToEndId = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property OrgnlTxId As String
            Get
                Return __OrgnlTxId
            End Get
            Set(value As String)
                __OrgnlTxId = value
            End Set
        End Property

        ''' <summary>Written only once set.</summary>
        <XmlIgnore()>
        Public Property TxSts As TransactionIndividualStatus1Code
            Get
                Return __TxSts
            End Get
            Set(value As TransactionIndividualStatus1Code)
                __TxSts = value
                ' Raised on every assignment, including the enum's zero value, so that value can
                ' be sent on purpose.
                __TxStsSpecified = True
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property StsRsnInfCollection As StatusReasonInformation1Collection
            Get
                If __StsRsnInfCollection Is Nothing Then __StsRsnInfCollection = New StatusReasonInformation1Collection
                Return __StsRsnInfCollection
            End Get
            Set(value As StatusReasonInformation1Collection)
                __StsRsnInfCollection = value
            End Set
        End Property

        ''' <summary>Written only once set.</summary>
        <XmlIgnore()>
        Public Property AccptncDtTm As Date
            Get
                Return __AccptncDtTm
            End Get
            Set(value As Date)
                __AccptncDtTm = value
                ' Setting any Date, even the default, makes AccptncDtTm appear in the output.
                __AccptncDtTmSpecified = True
            End Set
        End Property

    End Class

End Namespace
