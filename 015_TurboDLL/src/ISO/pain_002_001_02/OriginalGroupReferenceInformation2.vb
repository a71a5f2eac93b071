' Describes the file that a status report refers to: its identifiers, creation time, originator,
' transaction count, control sum and group status, plus lists of reasons and per-status counts.
' XmlSerializer writes the public fields. The creation time, control sum and group status each
' have a Specified flag that only their property setters raise, so they appear in output only once
' set or read from XML. The originator and both lists are created empty on first read through
' their properties.
Imports System.Xml.Serialization

Namespace pain_002_001_02

    ''' <summary>
    ''' The original file the report is about (its message identification and name), its status and
    ''' the reasons of that status.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.002.001.02")>
    Public Class OriginalGroupReferenceInformation2

        <XmlElement("OrgnlMsgId")>
        Public __OrgnlMsgId As String

        <XmlElement("OrgnlMsgNmId")>
        Public __OrgnlMsgNmId As String

        ''' <summary>
        ''' DataType dateTime writes the value in XML Schema form. Without the flag below, an unset
        ''' field would go out as the minimum Date value.
        ''' </summary>
        <XmlElement("OrgnlCreDtTm", DataType:="dateTime")>
        Public __OrgnlCreDtTm As Date

        ''' <summary>
        ''' This flag is matched by name to __OrgnlCreDtTm. While it is false the element is
        ''' omitted, and deserializing a document that carries OrgnlCreDtTm sets it true.
        ''' </summary>
        <XmlIgnore()>
        Public __OrgnlCreDtTmSpecified As Boolean

        <XmlElement("FileOrgtr")>
        Public __FileOrgtr As PartyIdentification8

        ''' <summary>
        ''' The transaction count is plain text, so no numeric check is made and it is not compared
        ''' with the lists.
        ''' </summary>
        <XmlElement("OrgnlNbOfTxs")>
        Public __OrgnlNbOfTxs As String

        <XmlElement("OrgnlCtrlSum", DataType:="decimal")>
        Public __OrgnlCtrlSum As Decimal

        <XmlIgnore()>
        Public __OrgnlCtrlSumSpecified As Boolean

        ''' <summary>
        ''' Left out of the output until GrpSts is set; otherwise the enum's zero value would be
        ''' written.
        ''' </summary>
        <XmlElement("GrpSts")>
        Public __GrpSts As TransactionGroupStatus1Code

        <XmlIgnore()>
        Public __GrpStsSpecified As Boolean

        ''' <summary>
        ''' Each item is written as its own StsRsnInf element directly inside this one, with no
        ''' wrapper, and an empty list writes nothing. The GetType tells the serializer the type of
        ''' the untyped ArrayList items.
        ''' </summary>
        <XmlElement("StsRsnInf", GetType(StatusReasonInformation1))>
        Public __StsRsnInfCollection As StatusReasonInformation1Collection = New StatusReasonInformation1Collection

        ''' <summary>
        ''' The per-status counts follow the same pattern. Creating the field with the object gives
        ''' deserializing a list to add into, and its item count need not match OrgnlNbOfTxs.
        ''' </summary>
        <XmlElement("NbOfTxsPerSts", GetType(NumberOfTransactionsPerStatus1))>
        Public __NbOfTxsPerStsCollection As NumberOfTransactionsPerStatus1Collection = New NumberOfTransactionsPerStatus1Collection

        <XmlIgnore()>
        Public Property OrgnlMsgId As String
            Get
                Return __OrgnlMsgId
            End Get
            Set(value As String)
                __OrgnlMsgId = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property OrgnlMsgNmId As String
            Get
                Return __OrgnlMsgNmId
            End Get
            Set(value As String)
                __OrgnlMsgNmId = value
            End Set
        End Property

        ''' <summary>Written only once set.</summary>
        <XmlIgnore()>
        Public Property OrgnlCreDtTm As Date
            Get
                Return __OrgnlCreDtTm
            End Get
            Set(value As Date)
                __OrgnlCreDtTm = value
                ' The flag is raised on every set, so assigning the default Date still writes the
                ' element.
                __OrgnlCreDtTmSpecified = True
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property FileOrgtr As PartyIdentification8
            Get
                If __FileOrgtr Is Nothing Then __FileOrgtr = New PartyIdentification8
                Return __FileOrgtr
            End Get
            Set(value As PartyIdentification8)
                __FileOrgtr = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property OrgnlNbOfTxs As String
            Get
                Return __OrgnlNbOfTxs
            End Get
            Set(value As String)
                __OrgnlNbOfTxs = value
            End Set
        End Property

        ''' <summary>Written only once set.</summary>
        <XmlIgnore()>
        Public Property OrgnlCtrlSum As Decimal
            Get
                Return __OrgnlCtrlSum
            End Get
            Set(value As Decimal)
                __OrgnlCtrlSum = value
                __OrgnlCtrlSumSpecified = True
            End Set
        End Property

        ''' <summary>Written only once set.</summary>
        <XmlIgnore()>
        Public Property GrpSts As TransactionGroupStatus1Code
            Get
                Return __GrpSts
            End Get
            Set(value As TransactionGroupStatus1Code)
                __GrpSts = value
                __GrpStsSpecified = True
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property StsRsnInfCollection As StatusReasonInformation1Collection
            Get
                ' Because the field starts with an empty list, this replaces only a list set to
                ' Nothing, and reading it never adds elements to the output.
                If __StsRsnInfCollection Is Nothing Then __StsRsnInfCollection = New StatusReasonInformation1Collection
                Return __StsRsnInfCollection
            End Get
            Set(value As StatusReasonInformation1Collection)
                __StsRsnInfCollection = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property NbOfTxsPerStsCollection As NumberOfTransactionsPerStatus1Collection
            Get
                If __NbOfTxsPerStsCollection Is Nothing Then __NbOfTxsPerStsCollection = New NumberOfTransactionsPerStatus1Collection
                Return __NbOfTxsPerStsCollection
            End Get
            Set(value As NumberOfTransactionsPerStatus1Collection)
                __NbOfTxsPerStsCollection = value
            End Set
        End Property

    End Class

End Namespace
