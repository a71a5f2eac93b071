Partial Public Module ModuleBDD

    ''' <summary>
    ''' A SEPA credit transfer (a row of CREDIT_TRANSFERT): its company, beneficiary account
    ''' (DOB_CODE), beneficiary and its address, IBAN, branch and bank, amount, currency, execution
    ''' date and references; the values as CLSRequeteInsert takes them.
    ''' </summary>
    Public Class CreditTransfert
        Public SOC_CODE As String
        Public DOB_CODE As String
        Public BENEF_CODE As String
        Public ID_BENEF As String
        Public CT_RS As String
        Public CT_AD1 As String
        Public CT_AD2 As String
        Public CT_IBAN As String
        Public CT_AGENCE As String
        Public ID_BANQUE As String
        Public CT_BQE_NOM As String
        Public CT_BQE_BIC As String
        Public CT_BQE_CODEPAYS As String
        Public CT_BENEF_CODEPAYS As String
        Public CT_BENEF_MAIL As String
        Public CT_BENEF_REF As String
        Public CT_MONTANT As String
        Public CT_DEVISE As String
        Public CT_EXECUTION As String
        Public CT_REPERE As String
        Public CT_RI As String
        Public CT_REF_ID As String
    End Class

End Module
