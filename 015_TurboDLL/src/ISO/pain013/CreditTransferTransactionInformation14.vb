Imports System.Xml.Serialization

Namespace pain013

    ''' <summary>
    ''' A credit transfer asked by the request: its identification, amount, the creditor's bank,
    ''' the creditor, its account and the remittance information.
    ''' </summary>
    Public Class CreditTransferTransactionInformation14

        Public Property PmtId As PaymentIdentification1
        Public Property Amt As AmountType4Choice
        Public Property CdtrAgt As BranchAndFinancialInstitutionIdentification5
        Public Property Cdtr As PartyIdentification43
        Public Property CdtrAcct As CashAccount24
        Public Property RmtInf As RemittanceInformation7

    End Class

End Namespace
