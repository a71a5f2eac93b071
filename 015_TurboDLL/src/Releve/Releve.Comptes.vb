Partial Public Module Releve

    ''' <summary>The application of the statements of an account (NO_EMETTEUR.APPL_CODE).</summary>
    Friend Const APPLICATION_RELEVES As String = "TRVW"

    ''' <summary>The company accounts (with their company) of a request on DOMICILIATION_SOCIETE and SOCIETE.</summary>
    Private Function ComptesAvecSociete(ByVal strCondition As String, ByVal lstParametres As Object) As DataTable
        Dim dt As DataTable = BaseDeDonnees.RecupererDonneesBase("SELECT * FROM DOMICILIATION_SOCIETE, SOCIETE WHERE DOMICILIATION_SOCIETE.SOC_CODE = SOCIETE.SOC_CODE AND " & strCondition,
                                                                 AccesModules.ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, lstParametres)
        Return If(dt, New DataTable())
    End Function

    ''' <summary>
    ''' A company account registered under the bank code that a bank had before its merger
    ''' (strCodeBanqueAvantFusion), the branch and the account number of a statement of the new bank
    ''' (strCodeBanque), in its currency: it moves to the new bank (its bank code, RIB key, IBAN and
    ''' BIC strNouveauBIC), and the account is given back with its company; an empty table when the
    ''' old bank has no such account.
    ''' </summary>
    Public Function ReleveMigrationFusionBanque(ByVal strCodeBanque As String, ByVal strCodeGuichet As String, ByVal strCompte As String, ByVal strDevise As String, ByVal intNBDecimales As Integer,
                                                ByVal strCodeBanqueAvantFusion As String, ByVal strNouveauBIC As String) As DataTable
        Dim dt As DataTable = ComptesAvecSociete("DOMICILIATION_SOCIETE.DOS_CB = @P1 AND DOMICILIATION_SOCIETE.DOS_CG = @P2 AND DOMICILIATION_SOCIETE.DOS_COMPTE = @P3 AND DOMICILIATION_SOCIETE.DOS_DEVISE = @P4",
                                                 ParametresReleve(strCodeBanqueAvantFusion, strCodeGuichet, strCompte, strDevise))
        If dt.Rows.Count = 0 Then Return dt
        Return MigrerCompte(TransformeCInt(dt.Rows(0)("DOS_CODE")), strCodeBanque, strCodeGuichet, strCompte, strNouveauBIC)
    End Function

    ''' <summary>
    ''' The accounts of a merger that keeps the bank code and changes the BIC: those with the
    ''' bank, branch, number and currency of the statement and another BIC. One alone, or the one
    ''' chosen (strChoix, its DOS_CODE), takes the new BIC and is given back; several are given back
    ''' unchanged, for the user to choose (with their opening balance and date, dblSoldeInitial and
    ''' dtPremierReleve telling them apart).
    ''' </summary>
    Public Function ReleveMigrationFusionBanqueMemeCodeBanque(ByVal strCodeBanque As String, ByVal strCodeGuichet As String, ByVal strCompte As String, ByVal strDevise As String, ByVal intNBDecimales As Integer,
                                                              ByVal dblSoldeInitial As Double, ByVal dtPremierReleve As Date, ByVal strNouveauBIC As String, ByVal strChoix As String) As DataTable
        If Not IsEmpty(strChoix) Then
            Return MigrerCompte(TransformeCInt(strChoix), strCodeBanque, strCodeGuichet, strCompte, strNouveauBIC)
        End If
        Dim dt As DataTable = ComptesAvecSociete("DOMICILIATION_SOCIETE.DOS_CB = @P1 AND DOMICILIATION_SOCIETE.DOS_CG = @P2 AND DOMICILIATION_SOCIETE.DOS_COMPTE = @P3 AND DOMICILIATION_SOCIETE.DOS_DEVISE = @P4 AND (DOMICILIATION_SOCIETE.DOS_BIC IS NULL OR DOMICILIATION_SOCIETE.DOS_BIC <> @P5)",
                                                 ParametresReleve(strCodeBanque, strCodeGuichet, strCompte, strDevise, strNouveauBIC))
        If dt.Rows.Count <> 1 Then Return dt
        Return MigrerCompte(TransformeCInt(dt.Rows(0)("DOS_CODE")), strCodeBanque, strCodeGuichet, strCompte, strNouveauBIC)
    End Function

    ''' <summary>
    ''' A statement of Banque Palatine (40978) for an account that the company keeps under the bank
    ''' code it had before (the same branch, number and currency, under another bank code whose
    ''' bank is Palatine): it moves to 40978 and its BIC; an empty table when there is none.
    ''' </summary>
    Public Function ReleveMigrationFusionPalatine(ByVal strCodeBanque As String, ByVal strCodeGuichet As String, ByVal strCompte As String, ByVal strDevise As String, ByVal intNBDecimales As Integer) As DataTable
        Dim dt As DataTable = ComptesAvecSociete("DOMICILIATION_SOCIETE.DOS_CB <> @P1 AND DOMICILIATION_SOCIETE.DOS_CG = @P2 AND DOMICILIATION_SOCIETE.DOS_COMPTE = @P3 AND DOMICILIATION_SOCIETE.DOS_DEVISE = @P4 AND UCASE(DOMICILIATION_SOCIETE.DOS_BANQUE) LIKE '%PALATINE%'",
                                                 ParametresReleve(strCodeBanque, strCodeGuichet, strCompte, strDevise))
        If dt.Rows.Count = 0 Then Return dt
        Return MigrerCompte(TransformeCInt(dt.Rows(0)("DOS_CODE")), strCodeBanque, strCodeGuichet, strCompte, "BSPFFRPP")
    End Function

    ''' <summary>Moves a company account to a bank code and BIC (its RIB key and IBAN recomputed), and gives it back with its company.</summary>
    Private Function MigrerCompte(ByVal intDosCode As Integer, ByVal strCodeBanque As String, ByVal strCodeGuichet As String, ByVal strCompte As String, ByVal strBIC As String) As DataTable
        Dim strCle As String = GeneralControlerRib(strCodeBanque & strCodeGuichet & strCompte & "00")
        Dim strRib As String = strCodeBanque & strCodeGuichet & strCompte & strCle
        Dim strIban As String = "FR" & TransformeCStr(CalculerClefIban("FR00" & strRib)).PadLeft(2, "0"c) & strRib
        If BaseDeDonnees.ExecuterRequete("UPDATE DOMICILIATION_SOCIETE SET DOS_CB = @P1, DOS_CLERIB = @P2, DOS_IBAN = @P3, DOS_BIC = @P4 WHERE DOS_CODE = @P5", AccesModules.ListeModule.ModuleSociete.BDD, False, Nothing, True, -1,
                                         ParametresReleve(strCodeBanque, strCle, strIban, strBIC, intDosCode)) < 0 Then Return New DataTable()
        AddEntreeRapportIntegration("Compte " & strCodeGuichet & " " & strCompte & " migré vers la banque " & strCodeBanque & " (" & strBIC & ")")
        BaseDeDonnees.PurgeBddMemoire(BaseDeDonnees.ListeBDDMemoire.SE_SOC_DOMICILIATION)
        Return ComptesAvecSociete("DOMICILIATION_SOCIETE.DOS_CODE = @P1", ParametresReleve(intDosCode))
    End Function

    ''' <summary>
    ''' The company account (DOS_CODE) of the RIB of a statement (bank, branch, account number and
    ''' key) in its currency; Nothing when the company has no such account.
    ''' </summary>
    Public Function RecupererDosCodeFromCompte(ByVal strCompte As String, Optional ByVal strDevise As String = "") As String
        Return GetDosCodeFromRibIban(strCompte, strDevise)
    End Function

    ''' <summary>
    ''' The account receives its first statement: it takes the statement's currency, its number of
    ''' decimals and its opening balance as initial balance, and the application of the statements.
    ''' False when it can't be written.
    ''' </summary>
    Public Function ReleveMAJDomiciliationSocietePremierReleve(ByVal intIDCompte As Integer, ByVal strDevise As String, ByVal intNBDecimales As Integer, ByVal dblSoldeInitial As Double) As Boolean
        If BaseDeDonnees.ExecuterRequete("UPDATE DOMICILIATION_SOCIETE SET DOS_DEVISE = @P1, DOS_NBDECIMALE = @P2, DOS_SOLDE_INI = @P3 WHERE DOS_CODE = @P4", AccesModules.ListeModule.ModuleSociete.BDD, False, Nothing, True, -1,
                                         ParametresReleve(TransformeCStr(strDevise), intNBDecimales, dblSoldeInitial, intIDCompte)) < 0 Then Return False
        ReleveAjouterApplication(intIDCompte)
        BaseDeDonnees.PurgeBddMemoire(BaseDeDonnees.ListeBDDMemoire.SE_SOC_DOMICILIATION)
        Return True
    End Function

    ''' <summary>
    ''' Gives an account the application of the statements (NO_EMETTEUR, TRVW) when it hasn't it,
    ''' whatever the kind of statement integrated; True when the account has it.
    ''' </summary>
    Public Function ReleveAjouterApplication(ByVal intDosCode As Integer, Optional ByVal intTypeReleve As Integer = 0) As Boolean
        Dim bdd As BaseDeDonnees.ListeBDD = AccesModules.ListeModule.ModuleSociete.BDD
        If BaseDeDonnees.RecupererDonneesDataRow("SELECT DOS_CODE FROM NO_EMETTEUR WHERE DOS_CODE = @P1 AND APPL_CODE = @P2", bdd, Nothing, False, -1, Nothing, ParametresReleve(intDosCode, APPLICATION_RELEVES)) IsNot Nothing Then Return True
        Dim blnOK As Boolean = BaseDeDonnees.ExecuterRequete("INSERT INTO NO_EMETTEUR (DOS_CODE, APPL_CODE) VALUES (@P1, @P2)", bdd, False, Nothing, True, -1, ParametresReleve(intDosCode, APPLICATION_RELEVES)) >= 0
        BaseDeDonnees.PurgeBddMemoire(BaseDeDonnees.ListeBDDMemoire.SE_SOC_NO_EMETTEUR)
        Return blnOK
    End Function

End Module
