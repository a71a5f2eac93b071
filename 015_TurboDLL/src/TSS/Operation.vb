Partial Public Module TSS

    ''' <summary>
    ''' An operation of a batch of a bank file: who it pays or debits (name and account), its
    ''' amount, its references (end-to-end reference, mandate and date of signature for a direct
    ''' debit) and its label.
    ''' </summary>
    Public Class Operation
        Public Property Numero_Ligne As Integer
        ''' <summary>The name of the beneficiary (transfer) or of the debtor (direct debit); Nothing when the file gives none.</summary>
        Public Property Nom_Operant As String
        Public Property Compte_Destinataire As Compte_Destinataire
        Public Property Montant As New MontantDevise
        Public Property Reference As String = ""
        Public Property Libelle As String = ""
        Public Property Reference_Mandat As String = ""
        Public Property Date_Signature_Mandat As Date
    End Class

End Module
