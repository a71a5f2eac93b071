' Builds the SQL text for the transfer search screens of the Recherche module, one function per
' screen, by reading that screen's combo boxes, text boxes and check boxes and concatenating their
' values into a query over the Virement and beneficiary tables. Every query is restricted to the
' company in gintSocieteSelectionne, and the euro-mode beneficiary and group queries also splice
' in gstrListePaysEuropeens, so both globals must hold usable values before any function is
' called. Each function returns the finished text ending in a semicolon, or Nothing when the
' screen state means no search should be built. None of the functions opens a connection or
' executes the text it returns.
Imports System.Data.OleDb
Imports TurboDLL
Imports ControlUtil
Imports DevExpress.XtraEditors
Imports ComponentFactory.Krypton.Toolkit

Partial Module Recherche
#Region "Variables globales"

#End Region

#Region "Requétes SQL"

    ' ------------------------
    '       VIREMENTS
    ' ------------------------

    ' ----------------------------- GROUPES DE VIREMENTS ------------------------------
    Friend Function RechercheTraitementRechercheVIR_VIREMENTS_GROUPES() As String

        ' Lists the members of one beneficiary group with amount, reference, address and bank
        ' details. The RIB column joins bank code, branch code, account and key with spaces, and
        ' the four parts are also returned separately. All tables are joined in the WHERE clause
        ' on ID_BENEF, and DOB_CODE ties each group entry to the single domiciliation it uses.
        Dim strSQL As String

        ' ---------------
        '   SELECT
        ' ---------------
        strSQL = "SELECT Beneficiaire.BENEF_CODE, Beneficiaire.BENEF_RS, Repere_Beneficiaire.BENEF_MONTANT, " & _
                "Repere_Beneficiaire.BENEF_REPERE, Domiciliation_Beneficiaire.DOB_AGENCE, " & _
                "(Domiciliation_Beneficiaire.DOB_CB + ' ' + Domiciliation_Beneficiaire.DOB_CG + ' ' + Domiciliation_Beneficiaire.DOB_COMPTE + ' ' + Domiciliation_Beneficiaire.DOB_CLERIB) AS RIB, " & _
                "Repere_Beneficiaire.BENEF_LIBELLE, Repere_Beneficiaire.BENEF_REF, Domiciliation_Beneficiaire.DOB_CB, Domiciliation_Beneficiaire.DOB_CG, " & _
                "Domiciliation_Beneficiaire.DOB_COMPTE, Domiciliation_Beneficiaire.DOB_CLERIB, Beneficiaire.BENEF_TEL, Beneficiaire.ID_BENEF, " & _
                "Beneficiaire.BENEF_AD1, Beneficiaire.BENEF_AD2, Beneficiaire.BENEF_CP, Beneficiaire.BENEF_VILLE, Societe_Beneficiaire.SOC_CODE, " & _
                "Domiciliation_Beneficiaire.DOB_CODE " & _
                "FROM BENEFICIAIRE, Repere_BENEFICIAIRE, Domiciliation_BENEFICIAIRE, " & _
                "Societe_BENEFICIAIRE " & _
                "WHERE Repere_Beneficiaire.ID_BENEF=Domiciliation_Beneficiaire.ID_BENEF AND " & _
                "Repere_Beneficiaire.ID_BENEF=Beneficiaire.ID_BENEF AND " & _
                "Repere_Beneficiaire.ID_BENEF=Societe_Beneficiaire.ID_BENEF AND " & _
                "Repere_Beneficiaire.DOB_CODE=Domiciliation_Beneficiaire.DOB_CODE AND " & _
                "Societe_Beneficiaire.SOC_CODE=" & gintSocieteSelectionne

        ' ------------------------------
        '   AJOUT DE CRITERES LIES AUX
        '   FILTRES DE RECHERCHE
        ' ------------------------------
        If cboselectionVirementVirGroupesSelectionnezUnGroupe.SelectedValue <> "Aucun groupe" Then
            ' Single quotes in the group name are doubled so the value stays inside the SQL
            ' literal; a group named L'EST is written as 'L''EST'.
            strSQL = strSQL & " AND Repere_Beneficiaire.BENEF_REPERE='" & Replace(CStr(cboselectionVirementVirGroupesSelectionnezUnGroupe.SelectedValue), "'", "''") & "'"
        Else
            ' With "Aucun groupe" selected no text is produced at all, so the caller receives
            ' Nothing rather than a query covering every group.
            Return Nothing
        End If

        strSQL = strSQL & ";"

        Return strSQL

    End Function

    ' ------------------------------ VIREMENTS EN COURS -------------------------------
    Private Function RechercheTraitementRechercheVIR_EN_COURS() As String

        ' Searches the company's transfers, optionally narrowed to one beneficiary and one group,
        ' and keeps only the states whose boxes are ticked. NUM_REMISE classifies each row as 0
        ' when REV_NUM is null, 1 when REV_NUM is set and the execution date is after today, and
        ' otherwise takes NUM_REM, which is 2 for any row with a REV_NUM; it reuses the NUM_REM
        ' alias computed just before it in the same SELECT.
        Dim strSQL As String
        ' bOK records whether the parenthesised state group has been opened. The first ticked
        ' state opens it with "AND (", each later one adds an OR alternative, and the ending
        ' closes it. With all three boxes ticked the clause reads AND (REV_NUM IS NULL OR
        ' (remitted, not executed) OR (remitted, executed)).
        Dim bOK As Boolean
        bOK = False
        Dim strSQLExecErrone As String

        ' ---------------
        '   SELECT
        ' ---------------
        strSQL = "SELECT Virement.VIR_NUM, Virement.VIR_EXECUTION, Virement.VIR_MONTANT, " & _
                 "Virement.VIR_REPERE, Virement.BENEF_CODE, " & _
                 "Virement.VIR_RS, Virement.VIR_LIBELLE, Virement.VIR_REF, " & _
                 "IIF(Virement.REV_NUM IS NULL,0,2) AS NUM_REM, " & _
                 "IIF(Virement.REV_NUM IS NOT NULL and Virement.VIR_EXECUTION>" & _
                  FormaterDate(Now.Today, False) & ",1,NUM_REM) AS NUM_REMISE, " & _
                 "Virement.VIR_CB, Virement.VIR_CG, Virement.VIR_COMPTE, " & _
                 "Virement.VIR_CLERIB " & _
                 "FROM Virement, BENEFICIAIRE " & _
                 "WHERE Virement.ID_BENEF=Beneficiaire.ID_BENEF AND " & _
                 "Virement.SOC_CODE=" & gintSocieteSelectionne

        ' ------------------------------
        '   AJOUT DE CRITERES LIES AUX
        '   FILTRES DE RECHERCHE
        ' ------------------------------

        ' Traitement du critere - beneficiaire
        If cboselectionVirementEncoursCodeBenef.SelectedValue <> -1 Then
            ' -1 means no beneficiary is chosen; otherwise the selected ID_BENEF is appended
            ' unquoted, so the value must be numeric.
            strSQL = strSQL & " AND Virement.ID_BENEF=" & CStr(cboselectionVirementEncoursCodeBenef.SelectedValue)
        End If
        ' Traitement du critere - groupe
        If cboselectionVirementEncoursPourLeGroupe.SelectedValue <> "TOUS" Then
            ' "TOUS" means every group; any other value is matched exactly against VIR_REPERE,
            ' with its quotes doubled.
            strSQL = strSQL & " AND Virement.VIR_REPERE='" & Replace(CStr(cboselectionVirementEncoursPourLeGroupe.SelectedValue), "'", "''") & "'"
        End If
        ' Traitement de l'état - en attente
        If ceselectionVirementEncoursEnAttente.Checked = True Then
            ' Opens the state group without closing it; the closing parenthesis is only added once
            ' all three boxes have been examined.
            strSQL = strSQL & " AND (Virement.REV_NUM IS NULL"
            bOK = True
        End If
        ' Traitement de l'état - remis mais pas encore exécutés
        If ceselectionVirementEncoursRemiseEtNonExecutes.Checked = True And bOK = False Then
            ' Reached only when this is the first ticked state. The comparison is strict, so a
            ' remitted transfer whose execution date is today does not count as not yet executed.
            strSQL = strSQL & " AND (Virement.REV_NUM IS NOT NULL AND " & FormaterDate(Now.Today, False) & "<Virement.VIR_EXECUTION"
            bOK = True
        Else
            If ceselectionVirementEncoursRemiseEtNonExecutes.Checked = True And bOK = True Then
                ' The pending box already opened the group, so this state is appended as an OR
                ' alternative inside it.
                strSQL = strSQL & " OR (Virement.REV_NUM IS NOT NULL AND " & FormaterDate(Now.Today, False) & "<Virement.VIR_EXECUTION)"
            End If
        End If
        ' Traitement de l'état - remis et exécutés
        If ceselectionVirementEncoursRemisEtExecutes.Checked = True And bOK = False Then
            ' Remitted transfers dated today or earlier, plus remitted ones with no execution
            ' date; together with the previous state this covers every row with a REV_NUM.
            strSQL = strSQL & " AND (Virement.REV_NUM IS NOT NULL AND (" & FormaterDate(Now.Today, False) & ">=Virement.VIR_EXECUTION OR Virement.VIR_EXECUTION IS NULL)"
            bOK = True
        Else
            If ceselectionVirementEncoursRemisEtExecutes.Checked = True And bOK = True Then
                ' Appended as a further OR alternative when an earlier state has already opened
                ' the group.
                strSQL = strSQL & " OR (Virement.REV_NUM IS NOT NULL AND (" & FormaterDate(Now.Today, False) & ">=Virement.VIR_EXECUTION OR Virement.VIR_EXECUTION IS NULL))"
            End If
        End If

        ' With no state ticked nothing was opened, so only the sort is added; otherwise the group
        ' is closed first. Rows come out by execution date, then largest amount first within a
        ' date.
        If bOK = False Then
            strSQL = strSQL & " ORDER BY Virement.VIR_EXECUTION, Virement.VIR_MONTANT DESC;"
        Else
            strSQL = strSQL & ") ORDER BY Virement.VIR_EXECUTION, Virement.VIR_MONTANT DESC;"
        End If

        ' The text built above is discarded when no state box is ticked, so an empty state
        ' selection yields Nothing instead of a search with no state filter.
        If ceselectionVirementEncoursEnAttente.Checked = False And _
            ceselectionVirementEncoursRemiseEtNonExecutes.Checked = False And _
            ceselectionVirementEncoursRemisEtExecutes.Checked = False Then
            Return Nothing
        End If

        Return strSQL

    End Function

    ' -----------------------------------
    '   MODE APLLICATION : VIR. EN EURO
    ' -----------------------------------

    ' Sous-application VIREMENTS
    ' --------------------------

    Private Function RechercheTraitementRechercheVIREUR_VIREMENT_EN_ATTENTE() As String

        ' Lists euro-module transfers not yet attached to a remittance (REV_NUM null), optionally
        ' for a single execution date or for those with no date.
        Dim strSQL As String

        ' ---------------
        '   SELECT
        ' ---------------
        strSQL = "SELECT * FROM Virement " & _
                 "WHERE Virement.REV_NUM IS NULL " & _
                 "AND Virement.SOC_CODE=" & gintSocieteSelectionne.ToString

        ' ------------------------------
        '   AJOUT DE CRITERES LIES AUX
        '   FILTRES DE RECHERCHE
        ' ------------------------------
        If cbosearchVirEuroEnAttente.SelectedValue <> "TOUS" AndAlso cbosearchVirEuroEnAttente.SelectedValue <> "Non renseignée" Then
            ' AndAlso keeps CDate away from the two sentinel values "TOUS" and "Non renseignée";
            ' any other selected value must convert to a date or CDate throws.
            strSQL = strSQL & " AND Virement.VIR_EXECUTION=" & FormaterDate(CDate(cbosearchVirEuroEnAttente.SelectedValue), False)
        End If

        ' "Non renseignée" selects transfers whose execution date was never set.
        If cbosearchVirEuroEnAttente.SelectedValue = "Non renseignée" Then
            strSQL = strSQL & " AND Virement.VIR_EXECUTION IS NULL"
        End If

        ' VIR_MODULE 1 is the value this euro search uses; the internal-transfer search further
        ' down filters on 0 instead.
        strSQL = strSQL & " AND Virement.VIR_MODULE=1"

        strSQL = strSQL & ";"

        Return strSQL

    End Function

    'VIREMENTS EN EURO - Beneficiaires
    Private Function RechercheTraitementRechercheVIREUR_BENEFICIAIRES() As String

        ' ---------------
        '   SELECT
        ' ---------------
        Dim strSQL As String

        ' Both branches group by ID_BENEF and wrap every other column in First, so each
        ' beneficiary yields one row even when several domiciliations or group entries match. The
        ' checked branch also joins REPERE_BENEFICIAIRE to keep only members of the group typed in
        ' the combo and adds BENEF_DEVISE='EUR'; the unchecked branch has neither the group join
        ' nor the currency test.
        If cesearchVirEuroBeneficiairesPourLeGroupe.Checked = True Then
            strSQL = "SELECT Beneficiaire.ID_BENEF AS ID_BENEF, First(Beneficiaire.ID_BENEF) AS Images, " & _
                    "First(Beneficiaire.BENEF_CODE) AS BENEF_CODE, First(Beneficiaire.BENEF_RS) AS BENEF_RS, " & _
                    "First(DOMICILIATION_Beneficiaire.DOB_AGENCE) AS DOB_AGENCE, " & _
                    "First(DOMICILIATION_Beneficiaire.DOB_IBAN) AS DOB_IBAN, " & _
                    "First(Beneficiaire.BENEF_CODEPAYS) AS BENEF_CODEPAYS, " & _
                    "First(Banque.BQE_NOM) AS BQE_NOM " & _
                    "FROM BENEFICIAIRE, " & _
                    "DOMICILIATION_BENEFICIAIRE, " & _
                    "SOCIETE_BENEFICIAIRE, " & _
                    "BANQUE, " & _
                    "REPERE_BENEFICIAIRE " & _
                    "WHERE DOMICILIATION_Beneficiaire.ID_BENEF=Beneficiaire.ID_BENEF AND " & _
                    "DOMICILIATION_Beneficiaire.DOB_CODE=REPERE_BENEFICIAIRE.DOB_CODE AND " & _
                    "SOCIETE_Beneficiaire.ID_BENEF=Beneficiaire.ID_BENEF AND " & _
                    "DOMICILIATION_Beneficiaire.ID_BANQUE=Banque.ID_BANQUE AND " & _
                    "SOCIETE_Beneficiaire.SOC_CODE=" & gintSocieteSelectionne & " "
            ' The group is taken from the combo's Text, not its SelectedValue, so whatever text
            ' the box shows is what gets matched.
            strSQL = strSQL & " AND Beneficiaire.ID_BENEF=REPERE_Beneficiaire.ID_BENEF AND REPERE_Beneficiaire.BENEF_REPERE='" & Replace(cbosearchVirEuroBeneficiairesPourLeGroupe.Text, "'", "''") & "' AND BENEF_DEVISE='EUR'"

        Else
            strSQL = "SELECT Beneficiaire.ID_BENEF AS ID_BENEF, First(Beneficiaire.ID_BENEF) AS Images" & _
                     ", First(Beneficiaire.BENEF_CODE) AS BENEF_CODE" & _
                     ", First(Beneficiaire.BENEF_RS) AS BENEF_RS" & _
                     ", First(DOMICILIATION_Beneficiaire.DOB_AGENCE) AS DOB_AGENCE" & _
                     ", First(DOMICILIATION_Beneficiaire.DOB_IBAN) AS DOB_IBAN" & _
                     ", First(Beneficiaire.BENEF_CODEPAYS) AS BENEF_CODEPAYS" & _
                     ", First(Banque.BQE_NOM) AS BQE_NOM" & _
                     " FROM BENEFICIAIRE, DOMICILIATION_BENEFICIAIRE, SOCIETE_BENEFICIAIRE, BANQUE" & _
                     " WHERE ((DOMICILIATION_Beneficiaire.ID_BENEF=Beneficiaire.ID_BENEF) AND " & _
                     "(SOCIETE_Beneficiaire.ID_BENEF=Beneficiaire.ID_BENEF) AND " & _
                     "(DOMICILIATION_Beneficiaire.ID_BANQUE=Banque.ID_BANQUE) AND " & _
                     "(SOCIETE_Beneficiaire.SOC_CODE=" & gintSocieteSelectionne & ")) "
        End If

        ' ------------------------------
        '   AJOUT DE CRITERES LIES AUX
        '   FILTRES DE RECHERCHE
        ' ------------------------------
        ' Traitement du critere - code beneficiaire
        strSQL = strSQL & " AND DOMICILIATION_BENEFICIAIRE.DOB_TYPE='1'" & _
                          " AND BENEF_CODEPAYS IN (" & gstrListePaysEuropeens & ") " & _
                          "AND BQE_CODEPAYS IN (" & gstrListePaysEuropeens & ") " & _
                          "AND BANQUE.BQE_BIC<>"""" AND Not BANQUE.BQE_BIC IS NULL"
        ' The block just above keeps only domiciliations of type '1' whose beneficiary country and
        ' bank country are both in gstrListePaysEuropeens, and whose bank has a BIC that is
        ' neither empty nor null. The list is spliced in unchanged, so it must already be a
        ' comma-separated list of SQL literals.
        If CStr(tesearchVirEuroBeneficiairesCodeBenefMin.Text) <> "" Then
            strSQL = strSQL & " AND Beneficiaire.BENEF_CODE>='" & Replace(CStr(tesearchVirEuroBeneficiairesCodeBenefMin.Text), "'", "''") & "'"
        End If
        If CStr(tesearchVirEuroBeneficiairesCodeBenefMax.Text) <> "" Then
            strSQL = strSQL & " AND Beneficiaire.BENEF_CODE<='" & Replace(CStr(tesearchVirEuroBeneficiairesCodeBenefMax.Text), "'", "''") & "'"
        End If
        ' Traitement du critere - code nom
        If CStr(tesearchVirEuroBeneficiairesNomMin.Text) <> "" Then
            ' Bounds are inclusive text comparisons and an empty box sets no bound. With minimum B
            ' and maximum D, a name such as CARON is kept and D itself is kept, but DUPONT is
            ' excluded because it sorts after D.
            strSQL = strSQL & " AND Beneficiaire.BENEF_RS>='" & Replace(CStr(tesearchVirEuroBeneficiairesNomMin.Text), "'", "''") & "'"
        End If
        If CStr(tesearchVirEuroBeneficiairesNomMax.Text) <> "" Then
            strSQL = strSQL & " AND Beneficiaire.BENEF_RS<='" & Replace(CStr(tesearchVirEuroBeneficiairesNomMax.Text), "'", "''") & "'"
        End If

        ' Traitement du critere - banque
        If CStr(tesearchVirEuroBeneficiairesBanqueMin.Text) <> "" Then
            ' The bank name range works the same way against BQE_NOM, so it filters on the bank
            ' and not on the beneficiary.
            strSQL = strSQL & " AND BANQUE.BQE_NOM>='" & Replace(CStr(tesearchVirEuroBeneficiairesBanqueMin.Text), "'", "''") & "'"
        End If
        If CStr(tesearchVirEuroBeneficiairesBanqueMax.Text) <> "" Then
            strSQL = strSQL & " AND BANQUE.BQE_NOM<='" & Replace(CStr(tesearchVirEuroBeneficiairesBanqueMax.Text), "'", "''") & "'"
        End If

        ' Only ID_BENEF is grouped, which is why every other selected column is wrapped in First.
        strSQL = strSQL & " GROUP BY Beneficiaire.ID_BENEF;"

        Return strSQL

    End Function


    ' ----------------------------- GROUPES DE VIREMENTS ------------------------------
    Private Function RechercheTraitementRechercheVIREUR_GROUPE_BENEF() As String

        ' ---------------
        '   SELECT
        ' ---------------
        Dim strSQL As String
        ' Lists the members of one euro beneficiary group, each with its bank, IBAN, amount and
        ' operation reference. There is no GROUP BY, so the query returns one row for each group
        ' entry joined to its domiciliation and bank.
        If cboselectionVirEuroGroupeDeBenefSelectionnezUnGroupe.SelectedValue <> "Aucun groupe" Then
            strSQL = "SELECT Beneficiaire.BENEF_CODE AS BENEF_CODE, Beneficiaire.BENEF_RS, Beneficiaire.BENEF_CODEPAYS, Banque.BQE_NOM, Repere_Beneficiaire.BENEF_MONTANT, Domiciliation_Beneficiaire.DOB_AGENCE, Domiciliation_Beneficiaire.DOB_IBAN, Repere_Beneficiaire.BENEF_REF_OPE, Beneficiaire.ID_BENEF, Domiciliation_Beneficiaire.DOB_CODE, Repere_Beneficiaire.BENEF_REPERE, Banque.ID_BANQUE FROM Domiciliation_BENEFICIAIRE, Repere_BENEFICIAIRE, BANQUE, Societe_BENEFICIAIRE, BENEFICIAIRE WHERE Repere_Beneficiaire.ID_BENEF=Societe_Beneficiaire.ID_BENEF AND Beneficiaire.ID_BENEF=Societe_Beneficiaire.ID_BENEF AND Beneficiaire.ID_BENEF=Domiciliation_Beneficiaire.ID_BENEF AND Domiciliation_Beneficiaire.DOB_CODE=Repere_Beneficiaire.DOB_CODE AND Domiciliation_Beneficiaire.ID_BANQUE=Banque.ID_BANQUE AND Repere_Beneficiaire.BENEF_REPERE='" & Replace(CStr(cboselectionVirEuroGroupeDeBenefSelectionnezUnGroupe.SelectedValue), "'", "''") & "' AND Societe_Beneficiaire.SOC_CODE=" & gintSocieteSelectionne.ToString
        Else
            ' Without a selected group no query is built and Nothing is returned.
            Return Nothing
        End If

        ' ------------------------------
        '   AJOUT DE CRITERES LIES AUX
        '   FILTRES DE RECHERCHE
        ' ------------------------------
        ' Traitement du critere - code beneficiaire
        strSQL = strSQL & " AND DOMICILIATION_BENEFICIAIRE.DOB_TYPE='1'" & _
                          " AND BENEF_CODEPAYS IN (" & gstrListePaysEuropeens & ") " & _
                          "AND Banque.BQE_CODEPAYS IN (" & gstrListePaysEuropeens & ") " & _
                          "AND BANQUE.BQE_BIC<>"""" AND Not BANQUE.BQE_BIC IS NULL " & _
                          "AND BENEF_DEVISE='EUR'"
        ' Beyond the country, BIC and EUR constraints appended above, the code, name and bank
        ' ranges behave as in the beneficiary search: inclusive text bounds, and an empty box
        ' means no bound.
        If CStr(teselectionVirEuroGroupeDeBenefCodeBenefMin.Text) <> "" Then
            strSQL = strSQL & " AND Beneficiaire.BENEF_CODE>='" & Replace(CStr(teselectionVirEuroGroupeDeBenefCodeBenefMin.Text), "'", "''") & "'"
        End If
        If CStr(teselectionVirEuroGroupeDeBenefCodeBenefMax.Text) <> "" Then
            strSQL = strSQL & " AND Beneficiaire.BENEF_CODE<='" & Replace(CStr(teselectionVirEuroGroupeDeBenefCodeBenefMax.Text), "'", "''") & "'"
        End If
        ' Traitement du critere - code nom
        If CStr(teselectionVirEuroGroupeDeBenefNomMin.Text) <> "" Then
            strSQL = strSQL & " AND Beneficiaire.BENEF_RS>='" & Replace(CStr(teselectionVirEuroGroupeDeBenefNomMin.Text), "'", "''") & "'"
        End If
        If CStr(teselectionVirEuroGroupeDeBenefNomMax.Text) <> "" Then
            strSQL = strSQL & " AND Beneficiaire.BENEF_RS<='" & Replace(CStr(teselectionVirEuroGroupeDeBenefNomMax.Text), "'", "''") & "'"
        End If
        ' Traitement du critere - banque
        If CStr(teselectionVirEuroGroupeDeBenefBanqueMin.Text) <> "" Then
            ' Filters on the bank's name, not on the beneficiary.
            strSQL = strSQL & " AND BANQUE.BQE_NOM>='" & Replace(CStr(teselectionVirEuroGroupeDeBenefBanqueMin.Text), "'", "''") & "'"
        End If
        If CStr(teselectionVirEuroGroupeDeBenefBanqueMax.Text) <> "" Then
            strSQL = strSQL & " AND BANQUE.BQE_NOM<='" & Replace(CStr(teselectionVirEuroGroupeDeBenefBanqueMax.Text), "'", "''") & "'"
        End If

        strSQL = strSQL & ";"

        Return strSQL

    End Function

    ' ----------------------------- GROUPES DE VIREMENTS ------------------------------
    'GROUPES DE VIREMENTS - Virements groupés/ suppression des groupes
    Private Function RechercheTraitementRechercheVIREUR_VIREMENTS_GROUPES() As String

        ' Returns everything held for each member of the selected euro group: beneficiary
        ' identity, address, mail and BENEF_IDNAT, the bank's name, address, BIC and country, and
        ' the group entry's amount, reference, motif lines, BENEF_ECO, BENEF_MODE_REG and
        ' BENEF_FRAIS. The joins match the other group queries, with BANQUE reached through the
        ' domiciliation's ID_BANQUE.
        Dim strSQL As String

        ' ---------------
        '   SELECT
        ' ---------------
        strSQL = "SELECT Beneficiaire.BENEF_CODE, Beneficiaire.BENEF_RS, Repere_Beneficiaire.BENEF_MONTANT, " & _
                "Repere_Beneficiaire.BENEF_REPERE, Repere_Beneficiaire.BENEF_CODEPAYS_BDF, Domiciliation_Beneficiaire.DOB_AGENCE, " & _
                "Domiciliation_Beneficiaire.DOB_IBAN AS DOB_IBAN, Repere_Beneficiaire.BENEF_REF_OPE, Beneficiaire.BENEF_TEL, Beneficiaire.ID_BENEF, " & _
                "Beneficiaire.BENEF_AD1, Beneficiaire.BENEF_AD2, Beneficiaire.BENEF_AD3, Societe_Beneficiaire.SOC_CODE, " & _
                "Domiciliation_Beneficiaire.DOB_CODE AS DOB_CODE, Beneficiaire.BENEF_MAIL, Beneficiaire.BENEF_IDNAT, Banque.ID_BANQUE, " & _
                "Banque.BQE_NOM, Banque.BQE_AD1, Banque.BQE_AD2, Banque.BQE_AD3, Banque.BQE_BIC, Banque.BQE_CODEPAYS, " & _
                "Beneficiaire.BENEF_CODEPAYS, Repere_Beneficiaire.BENEF_MOTIF1, Repere_Beneficiaire.BENEF_MOTIF2, Repere_Beneficiaire.BENEF_MOTIF3, " & _
                "Repere_Beneficiaire.BENEF_MOTIF4, Repere_Beneficiaire.BENEF_ECO, Repere_Beneficiaire.BENEF_MODE_REG, " & _
                "Repere_Beneficiaire.BENEF_FRAIS " & _
                "FROM BENEFICIAIRE, Repere_BENEFICIAIRE, Domiciliation_BENEFICIAIRE, " & _
                "Societe_BENEFICIAIRE, BANQUE " & _
                "WHERE Repere_Beneficiaire.ID_BENEF=Domiciliation_Beneficiaire.ID_BENEF AND " & _
                "Repere_Beneficiaire.ID_BENEF=Beneficiaire.ID_BENEF AND " & _
                "Repere_Beneficiaire.ID_BENEF=Societe_Beneficiaire.ID_BENEF AND " & _
                "Repere_Beneficiaire.DOB_CODE=Domiciliation_Beneficiaire.DOB_CODE AND " & _
                "BANQUE.ID_BANQUE=Domiciliation_Beneficiaire.ID_BANQUE AND " & _
                "Societe_Beneficiaire.SOC_CODE=" & gintSocieteSelectionne.ToString

        ' ------------------------------
        '   AJOUT DE CRITERES LIES AUX
        '   FILTRES DE RECHERCHE
        ' ------------------------------
        If cboselectionVirEuroVirGroupesSelectionnezUnGroupe.SelectedValue <> "Aucun groupe" Then
            ' The group name is the only user input in this query; its quotes are doubled before
            ' it goes into the literal.
            strSQL = strSQL & " AND Repere_Beneficiaire.BENEF_REPERE='" & Replace(CStr(cboselectionVirEuroVirGroupesSelectionnezUnGroupe.SelectedValue), "'", "''") & "'"
        Else
            ' Returns Nothing when no group is chosen, before the country and currency filters are
            ' appended.
            Return Nothing
        End If

        ' Traitement du critere - balise II
        strSQL = strSQL & " AND DOMICILIATION_BENEFICIAIRE.DOB_TYPE='1'" & _
                          " AND BENEF_CODEPAYS IN (" & gstrListePaysEuropeens & ") " & _
                          "AND Banque.BQE_CODEPAYS IN (" & gstrListePaysEuropeens & ") " & _
                          "AND BANQUE.BQE_BIC<>"""" AND Not BANQUE.BQE_BIC IS NULL " & _
                          "AND BENEF_DEVISE='EUR'"

        strSQL = strSQL & ";"

        Return strSQL

    End Function

    ' ------------------------------ VIREMENTS EN COURS -------------------------------
    Private Function RechercheTraitementRechercheVIREUR_EN_COURS() As String

        ' Works like the non-euro in-progress search but reads only the Virement table, taking
        ' IBAN and bank name from the transfer row itself. It uses SELECT DISTINCT, keeps only
        ' VIR_MODULE 1 and adds no ORDER BY. NUM_REMISE gives the same 0, 1 or 2 classification
        ' based on REV_NUM and today's date.
        Dim strSQL As String
        Dim bOK As Boolean
        bOK = False
        Dim strSQLExecErrone As String

        ' ---------------
        '   SELECT
        ' ---------------
        strSQL = "SELECT DISTINCT Virement.VIR_NUM, Virement.VIR_EXECUTION, Virement.VIR_MONTANT, " & _
                 "Virement.VIR_REPERE, Virement.BENEF_CODE, " & _
                 "Virement.VIR_RS, Virement.VIR_REF_OPE, " & _
                 "IIF(Virement.REV_NUM IS NULL,0,2) AS NUM_REM, " & _
                 "IIF(Virement.REV_NUM IS NOT NULL and  Virement.VIR_EXECUTION>" & _
                 FormaterDate(Now.Today, False) & ",1,NUM_REM) AS NUM_REMISE, " & _
                 "Virement.VIR_IBAN, Virement.VIR_BQE_NOM AS VIR_BQE_NOM " & _
                 "FROM Virement " & _
                         "WHERE Virement.SOC_CODE=" & gintSocieteSelectionne

        ' The module filter is appended before the optional criteria so that the state group,
        ' which is left open, can still be closed by the final suffix.
        strSQL = strSQL & " AND Virement.VIR_MODULE=1"
        ' ------------------------------
        '   AJOUT DE CRITERES LIES AUX
        '   FILTRES DE RECHERCHE
        ' ------------------------------

        ' Traitement du critere - beneficiaire
        If cboselectionVirEuroEncoursCodeBenef.SelectedValue <> -1 Then
            ' -1 means no beneficiary is chosen; the selected ID_BENEF is appended without quotes.
            strSQL = strSQL & " AND Virement.ID_BENEF=" & CStr(cboselectionVirEuroEncoursCodeBenef.SelectedValue)
        End If
        ' Traitement du critere - groupe
        If cboselectionVirEuroEncoursPourLeGroupe.SelectedValue <> "TOUS" Then
            strSQL = strSQL & " AND Virement.VIR_REPERE='" & Replace(CStr(cboselectionVirEuroEncoursPourLeGroupe.SelectedValue), "'", "''") & "'"
        End If
        ' Traitement de l'état - en attente
        If ceselectionVirEuroEncoursEnAttente.Checked = True Then
            ' The same open-group scheme applies: the first ticked state opens "AND (" and bOK
            ' becomes True.
            strSQL = strSQL & " AND (Virement.REV_NUM IS NULL"
            bOK = True
        End If
        ' Traitement de l'état - remis mais pas encore exécutés
        If ceselectionVirEuroEncoursRemisEtNonExecutes.Checked = True And bOK = False Then
            ' A transfer counts as not yet executed only when its execution date is strictly after
            ' today.
            strSQL = strSQL & " AND (Virement.REV_NUM IS NOT NULL AND " & FormaterDate(Now.Today, False) & "<Virement.VIR_EXECUTION"
            bOK = True
        Else
            If ceselectionVirEuroEncoursRemisEtNonExecutes.Checked = True And bOK = True Then
                strSQL = strSQL & " OR (Virement.REV_NUM IS NOT NULL AND " & FormaterDate(Now.Today, False) & "<Virement.VIR_EXECUTION)"
            End If
        End If
        ' Traitement de l'état - remis et exécutés
        If ceselectionVirEuroEncoursRemisEtExecutes.Checked = True And bOK = False Then
            ' Remitted transfers executed today or earlier, or with no execution date, so this
            ' state and the previous one together cover every remitted transfer.
            strSQL = strSQL & " AND (Virement.REV_NUM IS NOT NULL AND (" & FormaterDate(Now.Today, False) & ">=Virement.VIR_EXECUTION OR Virement.VIR_EXECUTION IS NULL)"
            bOK = True
        Else
            If ceselectionVirEuroEncoursRemisEtExecutes.Checked = True And bOK = True Then
                strSQL = strSQL & " OR (Virement.REV_NUM IS NOT NULL AND (" & FormaterDate(Now.Today, False) & ">=Virement.VIR_EXECUTION OR Virement.VIR_EXECUTION IS NULL))"
            End If
        End If

        ' The closing parenthesis is added only if a state opened the group, and the text ends
        ' there without any sort.
        If bOK = False Then
            strSQL = strSQL & ";"
        Else
            strSQL = strSQL & ");"
        End If

        ' The nested tests amount to "no state ticked"; in that case the text built above is
        ' dropped and Nothing is returned.
        If ceselectionVirEuroEncoursEnAttente.Checked = False Then
            If ceselectionVirEuroEncoursRemisEtNonExecutes.Checked = False Then
                If ceselectionVirEuroEncoursRemisEtExecutes.Checked = False Then
                    Return Nothing
                End If
            End If
        End If
        Return strSQL

    End Function


    ' -------------------------------------
    '   MODE APLLICATION : VIREMENTINTERNE
    ' -------------------------------------

    ' Sous-application VIREMENTS
    ' --------------------------
    Private Function RechercheTraitementRechercheVIRINT_VIREMENT_EN_ATTENTE() As String

        ' Lists internal transfers not yet attached to a remittance, optionally for one execution
        ' date or for those with no date. Apart from the module value it follows the euro pending
        ' search.
        Dim strSQL As String
        Dim intModulApplication As Integer

        ' Modification de la portee de la requete en fonction du Modul Application
        ' Pour Virement interne
        intModulApplication = 0


        ' ---------------
        '   SELECT
        ' ---------------
        strSQL = "SELECT * FROM Virement " & _
                 "WHERE Virement.REV_NUM IS NULL " & _
                 "AND Virement.SOC_CODE=" & gintSocieteSelectionne

        ' ------------------------------
        '   AJOUT DE CRITERES LIES AUX
        '   FILTRES DE RECHERCHE
        ' ------------------------------
        If cbosearchVirIntEnAttentePourLaDate.SelectedValue <> "TOUS" AndAlso cbosearchVirIntEnAttentePourLaDate.SelectedValue <> "Non renseignée" Then
            ' As in the euro variant, AndAlso prevents CDate from running on "TOUS" or "Non
            ' renseignée".
            strSQL = strSQL & " AND Virement.VIR_EXECUTION=" & FormaterDate(CDate(cbosearchVirIntEnAttentePourLaDate.SelectedValue), False)
        End If
        If cbosearchVirIntEnAttentePourLaDate.SelectedValue = "Non renseignée" Then
            strSQL = strSQL & " AND Virement.VIR_EXECUTION IS NULL"
        End If

        ' intModulApplication is fixed at 0 above, so this search only returns transfers with
        ' VIR_MODULE 0.
        strSQL = strSQL & " AND Virement.VIR_MODULE=" & intModulApplication

        strSQL = strSQL & ";"

        Return strSQL

    End Function

#End Region

End Module
