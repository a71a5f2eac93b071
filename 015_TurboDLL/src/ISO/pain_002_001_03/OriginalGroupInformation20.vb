' Holds the group-level part of a payment status report for XmlSerializer: the original message
' identification, name, creation time, transaction count and control sum, plus the group status
' and the lists of status reasons and per-status counts. The public obj fields carry the
' XmlElement names and are what the serializer reads and writes. The same-named properties are
' XmlIgnore wrappers for code, so each value appears in the XML only once. The date, sum and
' status are value types that cannot be Nothing, so each has a Specified flag that the serializer
' checks before writing the element and sets when it reads one.
Imports System.Xml.Serialization

Namespace pain_002_001_03

    ''' <summary>
    ''' The original message (its identification and name), its status and the reasons of that
    ''' status.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.002.001.03")>
    Public Class OriginalGroupInformation20

        ''' <summary>
        ''' A String left as Nothing is omitted from the output, so the text fields need no
        ''' Specified flag.
        ''' </summary>
        <XmlElement("OrgnlMsgId")>
        Public objOrgnlMsgId As String

        <XmlElement("OrgnlMsgNmId")>
        Public objOrgnlMsgNmId As String

        ''' <summary>
        ''' Written as an xs:dateTime only while objOrgnlCreDtTmSpecified is True; assigning this
        ''' field directly leaves the flag unchanged, so the element stays out unless the flag is
        ''' set as well.
        ''' </summary>
        <XmlElement("OrgnlCreDtTm", DataType:="dateTime")>
        Public objOrgnlCreDtTm As Date

        <XmlIgnore()>
        Public objOrgnlCreDtTmSpecified As Boolean

        ''' <summary>
        ''' Kept as text, so the count is written exactly as given and is not checked against the
        ''' number of transactions.
        ''' </summary>
        <XmlElement("OrgnlNbOfTxs")>
        Public objOrgnlNbOfTxs As String

        <XmlElement("OrgnlCtrlSum", DataType:="decimal")>
        Public objOrgnlCtrlSum As Decimal

        <XmlIgnore()>
        Public objOrgnlCtrlSumSpecified As Boolean

        <XmlElement("GrpSts")>
        Public objGrpSts As TransactionGroupStatus3Code

        <XmlIgnore()>
        Public objGrpStsSpecified As Boolean

        ''' <summary>
        ''' The element name and item type on the field make each StatusReasonInformation8 a
        ''' repeated StsRsnInf element with no wrapper around them; an empty list writes none.
        ''' </summary>
        <XmlElement("StsRsnInf", GetType(StatusReasonInformation8))>
        Public objStsRsnInfCollection As StatusReasonInformation8Collection = New StatusReasonInformation8Collection

        <XmlElement("NbOfTxsPerSts", GetType(NumberOfTransactionsPerStatus3))>
        Public objNbOfTxsPerStsCollection As NumberOfTransactionsPerStatus3Collection = New NumberOfTransactionsPerStatus3Collection

        <XmlIgnore()>
        Public Property OrgnlMsgId As String
            Get
                Return objOrgnlMsgId
            End Get
            Set(value As String)
                objOrgnlMsgId = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property OrgnlMsgNmId As String
            Get
                Return objOrgnlMsgNmId
            End Get
            Set(value As String)
                objOrgnlMsgNmId = value
            End Set
        End Property

        ''' <summary>Written only once set.</summary>
        <XmlIgnore()>
        Public Property OrgnlCreDtTm As Date
            Get
                Return objOrgnlCreDtTm
            End Get
            Set(value As Date)
                objOrgnlCreDtTm = value
                ' The flag is raised with the value, so even Date.MinValue is then written; no
                ' member here clears it again.
                objOrgnlCreDtTmSpecified = True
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
                objOrgnlCtrlSumSpecified = True
            End Set
        End Property

        ''' <summary>Written only once set.</summary>
        <XmlIgnore()>
        Public Property GrpSts As TransactionGroupStatus3Code
            Get
                Return objGrpSts
            End Get
            Set(value As TransactionGroupStatus3Code)
                objGrpSts = value
                objGrpStsSpecified = True
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property StsRsnInfCollection As StatusReasonInformation8Collection
            Get
                ' A Nothing assigned through the setter comes back here as a new empty list, whose
                ' count of zero writes no StsRsnInf elements.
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

    End Class

End Namespace
