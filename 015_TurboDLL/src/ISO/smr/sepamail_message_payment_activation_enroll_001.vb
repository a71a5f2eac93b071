Imports System.Xml.Serialization

Namespace smr

    ''' <summary>
    ''' The enrolment: the creditor identifier (ICQX) it is for, the debtor's name, display name,
    ''' account and bank, the debtor's references at the creditor and the conditions of
    ''' communication.
    ''' </summary>
    Public Class sepamail_message_payment_activation_enroll_001

        <XmlElement("CdtrICQX")>
        Public __CdtrICQX As String

        <XmlElement("DbtrName")>
        Public __DbtrName As String

        <XmlElement("DbtrDsplName")>
        Public __DbtrDsplName As String

        <XmlElement("DbtrAcct")>
        Public __DbtrAcct As pain013.CashAccount24

        <XmlElement("DbtrAgt")>
        Public __DbtrAgt As BranchAndFinancialInstitutionIdentification4

        <XmlElement("CustRef")>
        Public __CustRefCollection As List(Of CustRef) = New List(Of CustRef)

        <XmlElement("CommCond")>
        Public __CommCond As CommunicationConditions

        <XmlIgnore()>
        Public Property CdtrICQX As String
            Get
                Return __CdtrICQX
            End Get
            Set(value As String)
                __CdtrICQX = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property DbtrName As String
            Get
                Return __DbtrName
            End Get
            Set(value As String)
                __DbtrName = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property DbtrDsplName As String
            Get
                Return __DbtrDsplName
            End Get
            Set(value As String)
                __DbtrDsplName = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property DbtrAcct As pain013.CashAccount24
            Get
                If __DbtrAcct Is Nothing Then __DbtrAcct = New pain013.CashAccount24
                Return __DbtrAcct
            End Get
            Set(value As pain013.CashAccount24)
                __DbtrAcct = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property DbtrAgt As BranchAndFinancialInstitutionIdentification4
            Get
                If __DbtrAgt Is Nothing Then __DbtrAgt = New BranchAndFinancialInstitutionIdentification4
                Return __DbtrAgt
            End Get
            Set(value As BranchAndFinancialInstitutionIdentification4)
                __DbtrAgt = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property CustRefCollection As List(Of CustRef)
            Get
                If __CustRefCollection Is Nothing Then __CustRefCollection = New List(Of CustRef)
                Return __CustRefCollection
            End Get
            Set(value As List(Of CustRef))
                __CustRefCollection = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property CommCond As CommunicationConditions
            Get
                If __CommCond Is Nothing Then __CommCond = New CommunicationConditions
                Return __CommCond
            End Get
            Set(value As CommunicationConditions)
                __CommCond = value
            End Set
        End Property

    End Class

End Namespace
