Imports System.Xml.Serialization

Namespace pain013

    ''' <summary>
    ''' A payment instruction of a request: its identification and means of payment, the date asked,
    ''' the debtor (who is asked to pay), the debtor's account and bank, and the credit transfers.
    ''' </summary>
    Public Class PaymentInstruction5

        <XmlElement("PmtInfId")>
        Public __PmtInfId As String

        <XmlElement("PmtMtd")>
        Public __PmtMtd As PaymentMethod7Code

        <XmlElement("ReqdExctnDt", DataType:="date")>
        Public __ReqdExctnDt As Date

        <XmlElement("Dbtr")>
        Public __Dbtr As PartyIdentification43

        <XmlElement("DbtrAcct")>
        Public __DbtrAcct As CashAccount24

        <XmlElement("DbtrAgt")>
        Public __DbtrAgt As BranchAndFinancialInstitutionIdentification5

        <XmlElement("CdtTrfTx")>
        Public __CdtTrfTxCollection As List(Of CreditTransferTransactionInformation14) = New List(Of CreditTransferTransactionInformation14)

        <XmlIgnore()>
        Public Property PmtInfId As String
            Get
                Return __PmtInfId
            End Get
            Set(value As String)
                __PmtInfId = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property PmtMtd As PaymentMethod7Code
            Get
                Return __PmtMtd
            End Get
            Set(value As PaymentMethod7Code)
                __PmtMtd = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property ReqdExctnDt As Date
            Get
                Return __ReqdExctnDt
            End Get
            Set(value As Date)
                __ReqdExctnDt = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property Dbtr As PartyIdentification43
            Get
                If __Dbtr Is Nothing Then __Dbtr = New PartyIdentification43
                Return __Dbtr
            End Get
            Set(value As PartyIdentification43)
                __Dbtr = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property DbtrAcct As CashAccount24
            Get
                If __DbtrAcct Is Nothing Then __DbtrAcct = New CashAccount24
                Return __DbtrAcct
            End Get
            Set(value As CashAccount24)
                __DbtrAcct = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property DbtrAgt As BranchAndFinancialInstitutionIdentification5
            Get
                If __DbtrAgt Is Nothing Then __DbtrAgt = New BranchAndFinancialInstitutionIdentification5
                Return __DbtrAgt
            End Get
            Set(value As BranchAndFinancialInstitutionIdentification5)
                __DbtrAgt = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property CdtTrfTxCollection As List(Of CreditTransferTransactionInformation14)
            Get
                If __CdtTrfTxCollection Is Nothing Then __CdtTrfTxCollection = New List(Of CreditTransferTransactionInformation14)
                Return __CdtTrfTxCollection
            End Get
            Set(value As List(Of CreditTransferTransactionInformation14))
                __CdtTrfTxCollection = value
            End Set
        End Property

    End Class

End Namespace
