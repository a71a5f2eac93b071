Imports System.Xml.Serialization

Namespace pain_002_001_03

    ''' <summary>
    ''' The header of the report: its identification, when it was made and who made it (the bank).
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.002.001.03")>
    Public Class GroupHeader36

        <XmlElement("MsgId")>
        Public objMsgId As String

        <XmlElement("CreDtTm", DataType:="dateTime")>
        Public objCreDtTm As Date

        <XmlElement("InitgPty")>
        Public objInitgPty As PartyIdentification32

        <XmlElement("FwdgAgt")>
        Public objFwdgAgt As BranchAndFinancialInstitutionIdentification4

        <XmlElement("DbtrAgt")>
        Public objDbtrAgt As BranchAndFinancialInstitutionIdentification4

        <XmlElement("CdtrAgt")>
        Public objCdtrAgt As BranchAndFinancialInstitutionIdentification4

        <XmlIgnore()>
        Public Property MsgId As String
            Get
                Return objMsgId
            End Get
            Set(value As String)
                objMsgId = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property CreDtTm As Date
            Get
                Return objCreDtTm
            End Get
            Set(value As Date)
                objCreDtTm = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property InitgPty As PartyIdentification32
            Get
                If objInitgPty Is Nothing Then objInitgPty = New PartyIdentification32
                Return objInitgPty
            End Get
            Set(value As PartyIdentification32)
                objInitgPty = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property FwdgAgt As BranchAndFinancialInstitutionIdentification4
            Get
                If objFwdgAgt Is Nothing Then objFwdgAgt = New BranchAndFinancialInstitutionIdentification4
                Return objFwdgAgt
            End Get
            Set(value As BranchAndFinancialInstitutionIdentification4)
                objFwdgAgt = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property DbtrAgt As BranchAndFinancialInstitutionIdentification4
            Get
                If objDbtrAgt Is Nothing Then objDbtrAgt = New BranchAndFinancialInstitutionIdentification4
                Return objDbtrAgt
            End Get
            Set(value As BranchAndFinancialInstitutionIdentification4)
                objDbtrAgt = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property CdtrAgt As BranchAndFinancialInstitutionIdentification4
            Get
                If objCdtrAgt Is Nothing Then objCdtrAgt = New BranchAndFinancialInstitutionIdentification4
                Return objCdtrAgt
            End Get
            Set(value As BranchAndFinancialInstitutionIdentification4)
                objCdtrAgt = value
            End Set
        End Property

    End Class

End Namespace
