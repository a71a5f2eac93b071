' Carries the status of one original transaction in a payment status report, for XmlSerializer. It
' holds the status identification, the original instruction and end-to-end identifications, the
' transaction status and its reasons, the acceptance time, two references and the original
' transaction details. The public obj fields hold the XML names and the data, and the XmlIgnore
' properties around them are what code uses. TxSts and AccptncDtTm are value types whose Specified
' flags are raised by their setters. The reasons are repeated StsRsnInf elements, and OrgnlTxRef
' nests a whole OriginalTransactionReference13.
Imports System.Xml.Serialization

Namespace pain_002_001_03

    ''' <summary>
    ''' The status of one original transaction, its reasons and the reference of the transaction.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.002.001.03")>
    Public Class PaymentTransactionInformation25

        <XmlElement("StsId")>
        Public objStsId As String

        <XmlElement("OrgnlInstrId")>
        Public objOrgnlInstrId As String

        <XmlElement("OrgnlEndToEndId")>
        Public objOrgnlEndToEndId As String

        ''' <summary>
        ''' Uses the individual-transaction status code type, not the group status type used by the
        ''' payment block and the group.
        ''' </summary>
        <XmlElement("TxSts")>
        Public objTxSts As TransactionIndividualStatus3Code

        <XmlIgnore()>
        Public objTxStsSpecified As Boolean

        <XmlElement("StsRsnInf", GetType(StatusReasonInformation8))>
        Public objStsRsnInfCollection As StatusReasonInformation8Collection = New StatusReasonInformation8Collection

        ''' <summary>
        ''' Written as an xs:dateTime with its time of day, unlike the date-only requested dates in
        ''' the transaction reference.
        ''' </summary>
        <XmlElement("AccptncDtTm", DataType:="dateTime")>
        Public objAccptncDtTm As Date

        <XmlIgnore()>
        Public objAccptncDtTmSpecified As Boolean

        <XmlElement("AcctSvcrRef")>
        Public objAcctSvcrRef As String

        <XmlElement("ClrSysRef")>
        Public objClrSysRef As String

        ''' <summary>
        ''' Left as Nothing, no OrgnlTxRef element is written; once an object is present, even one
        ''' with nothing filled in, an OrgnlTxRef element is output.
        ''' </summary>
        <XmlElement("OrgnlTxRef")>
        Public objOrgnlTxRef As OriginalTransactionReference13

        <XmlIgnore()>
        Public Property StsId As String
            Get
                Return objStsId
            End Get
            Set(value As String)
                objStsId = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property OrgnlInstrId As String
            Get
                Return objOrgnlInstrId
            End Get
            Set(value As String)
                objOrgnlInstrId = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property OrgnlEndToEndId As String
            Get
                Return objOrgnlEndToEndId
            End Get
            Set(value As String)
                objOrgnlEndToEndId = value
            End Set
        End Property

        ''' <summary>Written only once set.</summary>
        <XmlIgnore()>
        Public Property TxSts As TransactionIndividualStatus3Code
            Get
                Return objTxSts
            End Get
            Set(value As TransactionIndividualStatus3Code)
                objTxSts = value
                ' Raised together with the value, so the default value of a field that was never
                ' set is not written by accident.
                objTxStsSpecified = True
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

        ''' <summary>Written only once set.</summary>
        <XmlIgnore()>
        Public Property AccptncDtTm As Date
            Get
                Return objAccptncDtTm
            End Get
            Set(value As Date)
                objAccptncDtTm = value
                ' Setting the time also marks it as present; without this, the element would be
                ' left out even with a time stored.
                objAccptncDtTmSpecified = True
            End Set
        End Property

        <XmlIgnore()>
        Public Property AcctSvcrRef As String
            Get
                Return objAcctSvcrRef
            End Get
            Set(value As String)
                objAcctSvcrRef = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property ClrSysRef As String
            Get
                Return objClrSysRef
            End Get
            Set(value As String)
                objClrSysRef = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property OrgnlTxRef As OriginalTransactionReference13
            Get
                ' Reading this property creates the reference, which then appears in the output
                ' even if it stays empty; test objOrgnlTxRef to see whether one exists.
                If objOrgnlTxRef Is Nothing Then objOrgnlTxRef = New OriginalTransactionReference13
                Return objOrgnlTxRef
            End Get
            Set(value As OriginalTransactionReference13)
                objOrgnlTxRef = value
            End Set
        End Property

    End Class

End Namespace
