Imports System.Xml.Serialization

Namespace pain013

    ''' <summary>
    ''' A credit transfer asked by the request: its identification, amount, charges, the creditor's
    ''' bank, the creditor, its account and the remittance information.
    ''' </summary>
    Public Class CreditTransferTransactionInformation14

        <XmlElement("PmtId")>
        Public __PmtId As PaymentIdentification1

        <XmlElement("Amt")>
        Public __Amt As AmountType4Choice

        <XmlElement("ChrgBr")>
        Public __ChrgBr As ChargeBearerType1Code

        <XmlIgnore()>
        Public __ChrgBrSpecified As Boolean

        <XmlElement("CdtrAgt")>
        Public __CdtrAgt As BranchAndFinancialInstitutionIdentification5

        <XmlElement("Cdtr")>
        Public __Cdtr As PartyIdentification43

        <XmlElement("CdtrAcct")>
        Public __CdtrAcct As CashAccount24

        <XmlElement("RltdRmtInf")>
        Public __RltdRmtInfCollection As List(Of RemittanceLocation4) = New List(Of RemittanceLocation4)

        <XmlElement("RmtInf")>
        Public __RmtInf As RemittanceInformation7

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property PmtId As PaymentIdentification1
            Get
                If __PmtId Is Nothing Then __PmtId = New PaymentIdentification1
                Return __PmtId
            End Get
            Set(value As PaymentIdentification1)
                __PmtId = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property Amt As AmountType4Choice
            Get
                If __Amt Is Nothing Then __Amt = New AmountType4Choice
                Return __Amt
            End Get
            Set(value As AmountType4Choice)
                __Amt = value
            End Set
        End Property

        ''' <summary>Written only once set.</summary>
        <XmlIgnore()>
        Public Property ChrgBr As ChargeBearerType1Code
            Get
                Return __ChrgBr
            End Get
            Set(value As ChargeBearerType1Code)
                __ChrgBr = value
                __ChrgBrSpecified = True
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property CdtrAgt As BranchAndFinancialInstitutionIdentification5
            Get
                If __CdtrAgt Is Nothing Then __CdtrAgt = New BranchAndFinancialInstitutionIdentification5
                Return __CdtrAgt
            End Get
            Set(value As BranchAndFinancialInstitutionIdentification5)
                __CdtrAgt = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property Cdtr As PartyIdentification43
            Get
                If __Cdtr Is Nothing Then __Cdtr = New PartyIdentification43
                Return __Cdtr
            End Get
            Set(value As PartyIdentification43)
                __Cdtr = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property CdtrAcct As CashAccount24
            Get
                If __CdtrAcct Is Nothing Then __CdtrAcct = New CashAccount24
                Return __CdtrAcct
            End Get
            Set(value As CashAccount24)
                __CdtrAcct = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property RltdRmtInfCollection As List(Of RemittanceLocation4)
            Get
                If __RltdRmtInfCollection Is Nothing Then __RltdRmtInfCollection = New List(Of RemittanceLocation4)
                Return __RltdRmtInfCollection
            End Get
            Set(value As List(Of RemittanceLocation4))
                __RltdRmtInfCollection = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property RmtInf As RemittanceInformation7
            Get
                If __RmtInf Is Nothing Then __RmtInf = New RemittanceInformation7
                Return __RmtInf
            End Get
            Set(value As RemittanceInformation7)
                __RmtInf = value
            End Set
        End Property

    End Class

End Namespace
