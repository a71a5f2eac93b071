''' <summary>
''' The account that issues a bank file or a batch (the debtor of a transfer, the creditor of a
''' direct debit), with what the company accounts (DOMICILIATION_SOCIETE, SOCIETE) say of it when
''' it is one of them: its company and account codes, its label, its bank and branch.
''' </summary>
Public Class Compte_Emetteur
    ''' <summary>The IBAN, or the French RIB (bank, branch, account number, key) of the account.</summary>
    Public Property Numero_Compte As String = ""
    Public Property Code_Bic As String = ""
    Public Property Devise As String = ""
    ''' <summary>The issuer number that the file gives (CFONB issuer number, SEPA creditor identifier).</summary>
    Public Property Numero_Emetteur As String = ""
    ''' <summary>The name of the issuer as the file gives it.</summary>
    Public Property Nom_Emetteur As String = ""
    ''' <summary>DOMICILIATION_SOCIETE.SOC_CODE and DOS_CODE; -1 when the account is not a company account.</summary>
    Public Property Soc_Code As Integer = -1
    Public Property Dos_Code As Integer = -1
    Public Property Societe_Nom As String = ""
    Public Property Libelle_Compte As String = ""
    Public Property Libelle_Banque As String = ""
    Public Property Libelle_Agence As String = ""

    Public Sub New()
    End Sub

    Public Sub New(ByVal strNumeroCompte As String, Optional ByVal strBic As String = "", Optional ByVal strDevise As String = "")
        Numero_Compte = TransformeCStr(strNumeroCompte).Replace(" ", "").ToUpperInvariant()
        Code_Bic = TransformeCStr(strBic)
        Devise = TransformeCStr(strDevise)
    End Sub
End Class
