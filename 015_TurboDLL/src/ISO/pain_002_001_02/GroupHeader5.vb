Imports System.Xml.Serialization

Namespace pain_002_001_02

    ''' <summary>
    ''' The header of the report: its identification, when it was made and who made it (the bank).
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.002.001.02")>
    Public Class GroupHeader5

        <XmlElement("MsgId")>
        Public __MsgId As String

        <XmlElement("CreDtTm", DataType:="dateTime")>
        Public __CreDtTm As Date

        <XmlElement("InitgPty")>
        Public __InitgPty As PartyIdentification8

        <XmlElement("FwdgAgt")>
        Public __FwdgAgt As BranchAndFinancialInstitutionIdentification3

        <XmlElement("DbtrAgt")>
        Public __DbtrAgt As BranchAndFinancialInstitutionIdentification3

        <XmlElement("CdtrAgt")>
        Public __CdtrAgt As BranchAndFinancialInstitutionIdentification3

        <XmlIgnore()>
        Public Property MsgId As String
            Get
                Return __MsgId
            End Get
            Set(value As String)
                __MsgId = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property CreDtTm As Date
            Get
                Return __CreDtTm
            End Get
            Set(value As Date)
                __CreDtTm = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property InitgPty As PartyIdentification8
            Get
                If __InitgPty Is Nothing Then __InitgPty = New PartyIdentification8
                Return __InitgPty
            End Get
            Set(value As PartyIdentification8)
                __InitgPty = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property FwdgAgt As BranchAndFinancialInstitutionIdentification3
            Get
                If __FwdgAgt Is Nothing Then __FwdgAgt = New BranchAndFinancialInstitutionIdentification3
                Return __FwdgAgt
            End Get
            Set(value As BranchAndFinancialInstitutionIdentification3)
                __FwdgAgt = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property DbtrAgt As BranchAndFinancialInstitutionIdentification3
            Get
                If __DbtrAgt Is Nothing Then __DbtrAgt = New BranchAndFinancialInstitutionIdentification3
                Return __DbtrAgt
            End Get
            Set(value As BranchAndFinancialInstitutionIdentification3)
                __DbtrAgt = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property CdtrAgt As BranchAndFinancialInstitutionIdentification3
            Get
                If __CdtrAgt Is Nothing Then __CdtrAgt = New BranchAndFinancialInstitutionIdentification3
                Return __CdtrAgt
            End Get
            Set(value As BranchAndFinancialInstitutionIdentification3)
                __CdtrAgt = value
            End Set
        End Property

    End Class

End Namespace
