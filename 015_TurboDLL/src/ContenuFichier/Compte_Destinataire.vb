''' <summary>The account that an operation of a bank file pays or debits: its IBAN or RIB, its BIC, its holder.</summary>
Public Class Compte_Destinataire
    Public Property Numero_Compte As String = ""
    ''' <summary>The BIC; NOTPROVIDED when the file gives the IBAN alone.</summary>
    Public Property Code_Bic As String = ""
    Public Property Nom As String = ""
    Public Property Libelle_Banque As String = ""
End Class
