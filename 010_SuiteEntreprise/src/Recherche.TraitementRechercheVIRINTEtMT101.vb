' Builds the SQL text for the search screens of two transfer modules: the first half filters
' Virement rows with VIR_MODULE 0, the MT101 half with VIR_MODULE 2. Each function reads its
' criteria straight from form controls and from the shared company code gintSocieteSelectionne,
' appends them as AND clauses to a fixed SELECT, and returns the statement ending in a semicolon.
' Typed text is embedded as a literal with single quotes doubled, and dates go through
' TurboDLL.General.FormaterDate before being spliced in. The group and in-progress searches return
' Nothing instead of SQL when no group or no status is chosen. The functions keep no state between
' calls and can be called in any order.
Imports VB = Microsoft.VisualBasic
Imports System
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraEditors
Imports DevExpress.Utils.Controls
Imports SuiteEntreprise.ModuleAPI
Partial Module Recherche


    ''' <summary>
    ''' Builds the beneficiary search for the first module, grouped so the grid gets one row per
    ''' beneficiary of the selected company.
    ''' </summary>
    Private Function RechercheTraitementRechercheVIRINT_BENEFICIAIRES() As String
        ' A checked group box switches to a stricter join that keeps only beneficiaries whose
        ' domiciliation is filed under the chosen group.
        If cesearchVirIntBeneficiairesPourLeGroupe.Checked = True Then
            ' The comma joins behave like inner joins, so a beneficiary with no domiciliation, no
            ' bank or no group entry drops out here. The group table is tied only by DOB_CODE at
            ' this point; the ID_BENEF link and the group name are added just below.
            RechercheTraitementRechercheVIRINT_BENEFICIAIRES = "SELECT Beneficiaire.ID_BENEF AS ID_BENEF, " & _
                "First(Beneficiaire.ID_BENEF) AS Images, " & _
                "FIRST(Beneficiaire.BENEF_CODE) AS BENEF_CODE, " & _
                "First(Beneficiaire.BENEF_RS) AS BENEF_RS, " & _
                "First(DOMICILIATION_Beneficiaire.DOB_AGENCE) AS DOB_AGENCE, " & _
                "First(DOMICILIATION_Beneficiaire.DOB_IBAN) AS DOB_IBAN, " & _
                "First(Beneficiaire.BENEF_CODEPAYS) AS BENEF_CODEPAYS, " & _
                "First(Banque.BQE_NOM) AS BQE_NOM, " & _
                "First(DOMICILIATION_Beneficiaire.DOB_TYPE) AS DOB_TYPE " & _
                "FROM BENEFICIAIRE, DOMICILIATION_BENEFICIAIRE, SOCIETE_BENEFICIAIRE, BANQUE, REPERE_BENEFICIAIRE " & _
                "WHERE DOMICILIATION_Beneficiaire.ID_BENEF=Beneficiaire.ID_BENEF " & _
                "AND DOMICILIATION_Beneficiaire.DOB_CODE=REPERE_BENEFICIAIRE.DOB_CODE " & _
                "AND SOCIETE_Beneficiaire.ID_BENEF=Beneficiaire.ID_BENEF " & _
                "AND DOMICILIATION_Beneficiaire.ID_BANQUE=Banque.ID_BANQUE " & _
                "AND SOCIETE_Beneficiaire.SOC_CODE=" & gintSocieteSelectionne & " "

            ' The group name comes from the combo's Text, not its SelectedValue, and quotes are
            ' doubled so the name stays one literal: O'Brien becomes 'O''Brien'.
            RechercheTraitementRechercheVIRINT_BENEFICIAIRES = RechercheTraitementRechercheVIRINT_BENEFICIAIRES & _
                " AND Beneficiaire.ID_BENEF=REPERE_Beneficiaire.ID_BENEF AND REPERE_Beneficiaire.BENEF_REPERE='" & Replace(cbosearchVirIntBeneficiairesPourLeGroupe.Text, "'", "''") & "'"
        Else
            ' With no group, the LEFT JOINs keep beneficiaries that have no domiciliation or no
            ' bank; their agency, IBAN, type and bank name come back as NULL.
            RechercheTraitementRechercheVIRINT_BENEFICIAIRES = "SELECT Beneficiaire.ID_BENEF AS ID_BENEF, " & _
              "First(Beneficiaire.ID_BENEF) AS Images, " & _
              "FIRST(Beneficiaire.BENEF_CODE) AS BENEF_CODE, " & _
              "First(Beneficiaire.BENEF_RS) AS BENEF_RS, " & _
              "First(DOMICILIATION_Beneficiaire.DOB_AGENCE) AS DOB_AGENCE, " & _
              "First(DOMICILIATION_Beneficiaire.DOB_IBAN) AS DOB_IBAN, " & _
              "First(Beneficiaire.BENEF_CODEPAYS) AS BENEF_CODEPAYS, " & _
              "First(Banque.BQE_NOM) AS BQE_NOM, " & _
              "First(DOMICILIATION_Beneficiaire.DOB_TYPE) AS DOB_TYPE " & _
              "FROM (Beneficiaire INNER JOIN SOCIETE_BENEFICIAIRE ON BENEFICIAIRE.ID_BENEF=SOCIETE_BENEFICIAIRE.ID_BENEF) LEFT JOIN (DOMICILIATION_BENEFICIAIRE LEFT JOIN Banque ON DOMICILIATION_Beneficiaire.ID_BANQUE=Banque.ID_BANQUE) ON Beneficiaire.ID_BENEF=DOMICILIATION_Beneficiaire.ID_BENEF " & _
              "WHERE SOCIETE_Beneficiaire.SOC_CODE=" & gintSocieteSelectionne
        End If
        'Condition sur les limites
        If tesearchVirIntBeneficiairesCodeBenefMin.Text <> "" Then
            ' Bounds are inclusive string comparisons, so codes sort as text: a minimum of "10"
            ' accepts "9" because "9" sorts after "10".
            RechercheTraitementRechercheVIRINT_BENEFICIAIRES = RechercheTraitementRechercheVIRINT_BENEFICIAIRES & _
                " AND Beneficiaire.BENEF_CODE>='" & Replace(tesearchVirIntBeneficiairesCodeBenefMin.Text, "'", "''") & "'"
        End If
        If tesearchVirIntBeneficiairesCodeBenefMax.Text <> "" Then
            ' The upper bound is compared to the whole code, so a maximum of "D" keeps "D" but
            ' drops "DUPONT", which sorts after "D".
            RechercheTraitementRechercheVIRINT_BENEFICIAIRES = RechercheTraitementRechercheVIRINT_BENEFICIAIRES & _
                " AND Beneficiaire.BENEF_CODE<='" & Replace(tesearchVirIntBeneficiairesCodeBenefMax.Text, "'", "''") & "'"
        End If
        If tesearchVirIntBeneficiairesNomMin.Text <> "" Then
            ' Name bounds work the same way on BENF_RS; an empty box adds nothing, so min alone
            ' gives an open-ended range.
            RechercheTraitementRechercheVIRINT_BENEFICIAIRES = RechercheTraitementRechercheVIRINT_BENEFICIAIRES & _
                " AND Beneficiaire.BENEF_RS>='" & Replace(tesearchVirIntBeneficiairesNomMin.Text, "'", "''") & "'"
        End If
        If tesearchVirIntBeneficiairesNomMax.Text <> "" Then
            ' With min "M" and max "P" the clause becomes BENEF_RS>='M' AND BENEF_RS<='P', which
            ' excludes names such as "PAUL" that start with P but sort after "P".
            RechercheTraitementRechercheVIRINT_BENEFICIAIRES = RechercheTraitementRechercheVIRINT_BENEFICIAIRES & _
                " AND Beneficiaire.BENEF_RS<='" & Replace(tesearchVirIntBeneficiairesNomMax.Text, "'", "''") & "'"
        End If
        If tesearchVirIntBeneficiairesBanqueMin.Text <> "" Then
            ' In the LEFT JOIN branch a beneficiary without a bank has a NULL BQE_NOM, and the
            ' comparison is not true for NULL, so setting either bank bound drops such rows.
            RechercheTraitementRechercheVIRINT_BENEFICIAIRES = RechercheTraitementRechercheVIRINT_BENEFICIAIRES & _
                " AND BANQUE.BQE_NOM>='" & Replace(tesearchVirIntBeneficiairesBanqueMin.Text, "'", "''") & "'"
        End If
        If tesearchVirIntBeneficiairesBanqueMax.Text <> "" Then
            RechercheTraitementRechercheVIRINT_BENEFICIAIRES = RechercheTraitementRechercheVIRINT_BENEFICIAIRES & _
                " AND BANQUE.BQE_NOM<='" & Replace(tesearchVirIntBeneficiairesBanqueMax.Text, "'", "''") & "'"
        End If
        ' GROUP BY must follow every WHERE condition, so it is appended last. With several
        ' domiciliations per beneficiary, First keeps one row's values, so the shown IBAN and bank
        ' may come from any one of them.
        RechercheTraitementRechercheVIRINT_BENEFICIAIRES = RechercheTraitementRechercheVIRINT_BENEFICIAIRES & _
                     " GROUP BY Beneficiaire.ID_BENEF;"
    End Function

    ''' <summary>
    ''' Builds the list of domiciliations filed under one beneficiary group for the first module,
    ''' narrowed by the same code, name and bank bounds as the beneficiary search.
    ''' </summary>
    Private Function RechercheTraitementRechercheVIRINT_GROUPE_BENEF() As String
        'Construction de la requete
        If cboselectionVirIntGroupeDeBenefSelectionnezUnGroupe.SelectedValue <> "Aucun groupe" Then
            ' The group table is matched on both ID_BENEF and DOB_CODE, so each row is one
            ' domiciliation in the group; there is no grouping, so a beneficiary appears once per
            ' domiciliation in the group.
            RechercheTraitementRechercheVIRINT_GROUPE_BENEF = "SELECT * " & _
                     "FROM Domiciliation_BENEFICIAIRE, Repere_BENEFICIAIRE, BANQUE, Societe_BENEFICIAIRE, BENEFICIAIRE " & _
                     "WHERE Repere_Beneficiaire.ID_BENEF=Societe_Beneficiaire.ID_BENEF " & _
                     "AND Beneficiaire.ID_BENEF=Societe_Beneficiaire.ID_BENEF " & _
                     "AND Beneficiaire.ID_BENEF=Domiciliation_Beneficiaire.ID_BENEF " & _
                     "AND Domiciliation_Beneficiaire.DOB_CODE=Repere_Beneficiaire.DOB_CODE " & _
                     "AND Domiciliation_Beneficiaire.ID_BANQUE=Banque.ID_BANQUE " & _
                     "AND Repere_Beneficiaire.BENEF_REPERE='" & Replace(cboselectionVirIntGroupeDeBenefSelectionnezUnGroupe.SelectedValue, "'", "''") & "' " & _
                     "AND Societe_Beneficiaire.SOC_CODE=" & gintSocieteSelectionne.ToString
        Else
            ' With no group selected the limit boxes are never read and the caller gets Nothing
            ' instead of a query.
            Return Nothing
        End If

        'Condition sur les limites
        If teselectionVirIntGroupeDeBenefCodeBenefMin.Text <> "" Then
            ' The bounds below mirror those of RechercheTraitementRechercheVIRINT_BENEFICIAIRES:
            ' inclusive text comparisons, each added only when its box is not empty.
            RechercheTraitementRechercheVIRINT_GROUPE_BENEF = RechercheTraitementRechercheVIRINT_GROUPE_BENEF & _
                " AND Beneficiaire.BENEF_CODE>='" & Replace(teselectionVirIntGroupeDeBenefCodeBenefMin.Text, "'", "''") & "'"
        End If
        If teselectionVirIntGroupeDeBenefCodeBenefMax.Text <> "" Then
            RechercheTraitementRechercheVIRINT_GROUPE_BENEF = RechercheTraitementRechercheVIRINT_GROUPE_BENEF & _
                " AND Beneficiaire.BENEF_CODE<='" & Replace(teselectionVirIntGroupeDeBenefCodeBenefMax.Text, "'", "''") & "'"
        End If
        If teselectionVirIntGroupeDeBenefNomMin.Text <> "" Then
            RechercheTraitementRechercheVIRINT_GROUPE_BENEF = RechercheTraitementRechercheVIRINT_GROUPE_BENEF & _
                " AND Beneficiaire.BENEF_RS>='" & Replace(teselectionVirIntGroupeDeBenefNomMin.Text, "'", "''") & "'"
        End If
        If teselectionVirIntGroupeDeBenefNomMax.Text <> "" Then
            RechercheTraitementRechercheVIRINT_GROUPE_BENEF = RechercheTraitementRechercheVIRINT_GROUPE_BENEF & _
                " AND Beneficiaire.BENEF_RS<='" & Replace(teselectionVirIntGroupeDeBenefNomMax.Text, "'", "''") & "'"
        End If
        If teselectionVirIntGroupeDeBenefBanqueMin.Text <> "" Then
            RechercheTraitementRechercheVIRINT_GROUPE_BENEF = RechercheTraitementRechercheVIRINT_GROUPE_BENEF & _
                " AND BANQUE.BQE_NOM>='" & Replace(teselectionVirIntGroupeDeBenefBanqueMin.Text, "'", "''") & "'"
        End If
        If teselectionVirIntGroupeDeBenefBanqueMax.Text <> "" Then
            RechercheTraitementRechercheVIRINT_GROUPE_BENEF = RechercheTraitementRechercheVIRINT_GROUPE_BENEF & _
                " AND BANQUE.BQE_NOM<='" & Replace(teselectionVirIntGroupeDeBenefBanqueMax.Text, "'", "''") & "'"
        End If
        ' The terminator is appended only after every optional bound, so any new condition must be
        ' added above this line.
        RechercheTraitementRechercheVIRINT_GROUPE_BENEF = RechercheTraitementRechercheVIRINT_GROUPE_BENEF & ";"
    End Function

    ''' <summary>
    ''' Builds the list of beneficiaries and domiciliations in one group for the first module's
    ''' group transfer screen; unlike the group search it applies no code, name or bank bounds.
    ''' </summary>
    Private Function RechercheTraitementRechercheVIRINT_VIREMENTS_GROUPES() As String
        'Construction de la requete
        RechercheTraitementRechercheVIRINT_VIREMENTS_GROUPES = "SELECT * " & _
                 "FROM BENEFICIAIRE, Repere_BENEFICIAIRE, Domiciliation_BENEFICIAIRE, Societe_BENEFICIAIRE, BANQUE " & _
                 "WHERE Repere_Beneficiaire.ID_BENEF=Domiciliation_Beneficiaire.ID_BENEF " & _
                 "AND Repere_Beneficiaire.ID_BENEF=Beneficiaire.ID_BENEF " & _
                 "AND Repere_Beneficiaire.ID_BENEF=Societe_Beneficiaire.ID_BENEF " & _
                 "AND Repere_Beneficiaire.DOB_CODE=Domiciliation_Beneficiaire.DOB_CODE " & _
                 "AND BANQUE.ID_BANQUE=Domiciliation_Beneficiaire.ID_BANQUE " & _
                 "AND Societe_Beneficiaire.SOC_CODE=" & gintSocieteSelectionne
        'Condition sur le groupe
        If cboselectionVirIntVirGroupesSelectionnezUnGroupe.SelectedValue <> "Aucun groupe" Then
            ' The group value comes from SelectedValue with quotes doubled; every row must share
            ' both the group's ID_BENEF and its DOB_CODE.
            RechercheTraitementRechercheVIRINT_VIREMENTS_GROUPES = RechercheTraitementRechercheVIRINT_VIREMENTS_GROUPES & _
                " AND Repere_Beneficiaire.BENEF_REPERE='" & Replace(cboselectionVirIntVirGroupesSelectionnezUnGroupe.SelectedValue, "'", "''") & "'"
        Else
            ' The base SELECT already built is discarded; "Aucun groupe" always yields Nothing.
            Return Nothing
        End If
        RechercheTraitementRechercheVIRINT_VIREMENTS_GROUPES = RechercheTraitementRechercheVIRINT_VIREMENTS_GROUPES & _
             ";"

    End Function

    ''' <summary>
    ''' Builds the list of transfers of the first module for the selected company, filtered by
    ''' beneficiary, group, currency and by up to three status boxes combined with OR.
    ''' </summary>
    Private Function RechercheTraitementRechercheVIRINT_EN_COURS() As String
        'Construction de la requete

        Dim lintModuleVirement As Integer = 0

        ' Records whether a status clause has already opened a parenthesis, so later status
        ' clauses join it with OR and the end of the function closes it.
        Dim lbooExistingCondition As Boolean
        lbooExistingCondition = False
        ' NUM_REMISE encodes status: NUM_REM is 0 without REV_NUM and 2 with one, and is replaced
        ' by 1 when REV_NUM is set and VIR_EXECUTION is after today. A transfer with a REV_NUM due
        ' tomorrow gets 1, one due today or with no date gets 2, one with no REV_NUM gets 0.
        ' Today's date is fixed when the string is built.
        RechercheTraitementRechercheVIRINT_EN_COURS = "SELECT DISTINCT Virement.VIR_NUM, Virement.VIR_EXECUTION, Virement.VIR_MONTANT, " & _
                   "Virement.VIR_REPERE, Virement.BENEF_CODE, Virement.VIR_RS, Virement.VIR_REF_OPE, " & _
                   "IIF(Virement.REV_NUM IS NULL,0,2) AS NUM_REM, " & _
                   "IIF(Virement.REV_NUM IS NOT NULL and " & _
                    " Virement.VIR_EXECUTION>" & TurboDLL.General.FormaterDate(Today(), False) & ",1,NUM_REM) AS NUM_REMISE, " & _
                   "Virement.VIR_IBAN, Virement.VIR_TYPE, Virement.VIR_BQE_CODEPAYS, " & _
                   "Virement.VIR_BQE_NOM AS VIR_BQE_NOM, Virement.VIR_NBDECIMALE, Virement.VIR_DEVISE, " & _
                   "Virement.VIR_QUALIFIANT_MONTANT_ORDRE " & _
                   "FROM Virement WHERE Virement.SOC_CODE=" & gintSocieteSelectionne
        ' Keeps only rows whose VIR_MODULE is 0; the MT101 functions use 2 on the same table.
        RechercheTraitementRechercheVIRINT_EN_COURS = RechercheTraitementRechercheVIRINT_EN_COURS & _
            " AND Virement.VIR_MODULE=" & lintModuleVirement
        ' -1 stands for every beneficiary; any other selected value is appended unquoted as the
        ' numeric ID_BENEF.
        If cboselectionVirIntEncoursCodeBeneficiaire.SelectedValue <> -1 Then
            RechercheTraitementRechercheVIRINT_EN_COURS = RechercheTraitementRechercheVIRINT_EN_COURS & _
                " AND Virement.ID_BENEF=" & cboselectionVirIntEncoursCodeBeneficiaire.SelectedValue
        End If
        ' "TOUS" disables the group filter; any other value must match VIR_REPERE exactly.
        If cboselectionVirIntEncoursPourLeGroupe.SelectedValue <> "TOUS" Then
            RechercheTraitementRechercheVIRINT_EN_COURS = RechercheTraitementRechercheVIRINT_EN_COURS & _
            " AND Virement.VIR_REPERE='" & Replace(cboselectionVirIntEncoursPourLeGroupe.SelectedValue, "'", "''") & "'"
        End If
        ' "TOUTES" disables the currency filter; any other value must match VIR_DEVISE exactly.
        If cboselectionVirIntEncoursPourLaDevise.SelectedValue <> "TOUTES" Then
            RechercheTraitementRechercheVIRINT_EN_COURS = RechercheTraitementRechercheVIRINT_EN_COURS & _
            " AND Virement.VIR_DEVISE='" & Replace(cboselectionVirIntEncoursPourLaDevise.SelectedValue, "'", "''") & "'"
        End If
        ' The clause opens a parenthesis and leaves it open; it is closed only by the ");" added
        ' after the last status box.
        If CBool(ceselectionVirIntEncoursEnAttente.Checked) = True Then
            RechercheTraitementRechercheVIRINT_EN_COURS = RechercheTraitementRechercheVIRINT_EN_COURS & _
            " AND (Virement.REV_NUM IS NULL"
            lbooExistingCondition = True
        End If
        ' Written only when no earlier box opened the group, so this clause opens it with AND and
        ' leaves it open as well.
        If ceselectionVirIntEncoursRemisEtNonExecutes.Checked = True And lbooExistingCondition = False Then
            RechercheTraitementRechercheVIRINT_EN_COURS = RechercheTraitementRechercheVIRINT_EN_COURS & _
            " AND (Virement.REV_NUM IS NOT NULL AND " & TurboDLL.General.FormaterDate(Today(), False) & "<Virement.VIR_EXECUTION"
            lbooExistingCondition = True
        ElseIf ceselectionVirIntEncoursRemisEtNonExecutes.Checked = True And lbooExistingCondition = True Then
            ' Already inside the open group, so this alternative is joined with OR and carries its
            ' own closing parenthesis.
            RechercheTraitementRechercheVIRINT_EN_COURS = RechercheTraitementRechercheVIRINT_EN_COURS & _
            " OR (Virement.REV_NUM IS NOT NULL AND " & TurboDLL.General.FormaterDate(Today(), False) & "<Virement.VIR_EXECUTION)"
        End If
        If ceselectionVirIntEncoursRemisEtExecutes.Checked = True And lbooExistingCondition = False Then
            ' A transfer with a REV_NUM counts as executed when its date is today or earlier, or
            ' when it has no date at all.
            RechercheTraitementRechercheVIRINT_EN_COURS = RechercheTraitementRechercheVIRINT_EN_COURS & _
            " AND (Virement.REV_NUM IS NOT NULL AND (" & TurboDLL.General.FormaterDate(Today(), False) & ">=Virement.VIR_EXECUTION OR Virement.VIR_EXECUTION IS NULL)"
            lbooExistingCondition = True
        ElseIf ceselectionVirIntEncoursRemisEtExecutes.Checked = True And lbooExistingCondition = True Then
            ' Pending plus executed gives: AND (Virement.REV_NUM IS NULL OR (Virement.REV_NUM IS
            ' NOT NULL AND (today>=VIR_EXECUTION OR VIR_EXECUTION IS NULL)));
            RechercheTraitementRechercheVIRINT_EN_COURS = RechercheTraitementRechercheVIRINT_EN_COURS & _
            " OR (Virement.REV_NUM IS NOT NULL AND (" & TurboDLL.General.FormaterDate(Today(), False) & ">=Virement.VIR_EXECUTION OR Virement.VIR_EXECUTION IS NULL))"
        End If

        'Ajout d'une parenthese fermante
        If lbooExistingCondition = False Then
            ' No status box was ticked, so no parenthesis is open and only the terminator is
            ' added.
            RechercheTraitementRechercheVIRINT_EN_COURS = RechercheTraitementRechercheVIRINT_EN_COURS & _
            ";"
        Else
            ' Closes the single parenthesis opened by the first ticked box. Remitted but not
            ' executed alone gives: AND (Virement.REV_NUM IS NOT NULL AND
            ' today<Virement.VIR_EXECUTION);
            RechercheTraitementRechercheVIRINT_EN_COURS = RechercheTraitementRechercheVIRINT_EN_COURS & _
            ");"
        End If

        ' The check runs after the string is complete: with no box ticked the query is discarded
        ' and Nothing returned. Otherwise the function ends here and returns the text stored in
        ' its own name.
        If ceselectionVirIntEncoursEnAttente.Checked = False And ceselectionVirIntEncoursRemisEtNonExecutes.Checked = False And ceselectionVirIntEncoursRemisEtExecutes.Checked = False Then
            Return Nothing
        End If

    End Function


    '#########################################################################################
    '#########################################################################################
    'MT101
    '#########################################################################################
    '#########################################################################################


    Private Function RechercheTraitementRechercheMT101_VIREMENT_EN_ATTENTE() As String
        ' Transfers of this screen are those with VIR_MODULE 2.
        Dim lintModuleVirement As Integer = 2
        ' Only transfers with no REV_NUM are listed, that is those not yet tied to a remittance
        ' number.
        RechercheTraitementRechercheMT101_VIREMENT_EN_ATTENTE = "SELECT * FROM Virement WHERE Virement.REV_NUM IS NULL AND " & _
                                "Virement.SOC_CODE=" & gintSocieteSelectionne
        ' "TOUS" and "Non renseignée" are sentinels; any other entry is read as a date and matched
        ' exactly against VIR_EXECUTION.
        If cbosearchMT101EnAttentePourLaDate.SelectedValue <> "TOUS" _
            AndAlso cbosearchMT101EnAttentePourLaDate.SelectedValue <> "Non renseignée" Then
            ' The selected value goes through FormaterDate so the literal has the form the
            ' database expects, as for today's date elsewhere in this file.
            RechercheTraitementRechercheMT101_VIREMENT_EN_ATTENTE = RechercheTraitementRechercheMT101_VIREMENT_EN_ATTENTE & _
                " AND Virement.VIR_EXECUTION=" & TurboDLL.General.FormaterDate(cbosearchMT101EnAttentePourLaDate.SelectedValue, False)
        End If
        ' "Non renseignée" selects the pending transfers that have no execution date.
        If cbosearchMT101EnAttentePourLaDate.SelectedValue = "Non renseignée" Then
            RechercheTraitementRechercheMT101_VIREMENT_EN_ATTENTE = RechercheTraitementRechercheMT101_VIREMENT_EN_ATTENTE & _
                " AND Virement.VIR_EXECUTION IS NULL"
        End If
        ' The module condition is appended after the date filters; with AND clauses the order does
        ' not change the rows returned.
        RechercheTraitementRechercheMT101_VIREMENT_EN_ATTENTE = RechercheTraitementRechercheMT101_VIREMENT_EN_ATTENTE & _
            " AND Virement.VIR_MODULE=" & lintModuleVirement
        RechercheTraitementRechercheMT101_VIREMENT_EN_ATTENTE = RechercheTraitementRechercheMT101_VIREMENT_EN_ATTENTE & _
               ";"
    End Function

    ''' <summary>
    ''' Builds the beneficiary search for the MT101 screen. The SQL is the same as
    ''' RechercheTraitementRechercheVIRINT_BENEFICIAIRES, but every criterion is read from the MT101
    ''' controls.
    ''' </summary>
    Private Function RechercheTraitementRechercheMT101_BENEFICIAIRES() As String
        ' Ticking the group box replaces the LEFT JOINs with comma joins, so beneficiaries without
        ' a domiciliation, bank or group entry disappear.
        If cesearchMT101BeneficiairesPourLeGroupe.Checked = True Then
            RechercheTraitementRechercheMT101_BENEFICIAIRES = "SELECT Beneficiaire.ID_BENEF AS ID_BENEF, " & _
                  "First(Beneficiaire.ID_BENEF) AS Images, " & _
                  "FIRST(Beneficiaire.BENEF_CODE) AS BENEF_CODE, " & _
                  "First(Beneficiaire.BENEF_RS) AS BENEF_RS, " & _
                  "First(DOMICILIATION_Beneficiaire.DOB_AGENCE) AS DOB_AGENCE, " & _
                  "First(DOMICILIATION_Beneficiaire.DOB_IBAN) AS DOB_IBAN, " & _
                "First(Beneficiaire.BENEF_CODEPAYS) AS BENEF_CODEPAYS, " & _
                  "First(Banque.BQE_NOM) AS BQE_NOM, " & _
                  "First(DOMICILIATION_Beneficiaire.DOB_TYPE) AS DOB_TYPE " & _
                  "FROM BENEFICIAIRE, DOMICILIATION_BENEFICIAIRE, SOCIETE_BENEFICIAIRE, BANQUE, REPERE_BENEFICIAIRE " & _
                  "WHERE DOMICILIATION_Beneficiaire.ID_BENEF=Beneficiaire.ID_BENEF " & _
                  "AND DOMICILIATION_Beneficiaire.DOB_CODE=REPERE_BENEFICIAIRE.DOB_CODE " & _
                  "AND SOCIETE_Beneficiaire.ID_BENEF=Beneficiaire.ID_BENEF " & _
                  "AND DOMICILIATION_Beneficiaire.ID_BANQUE=Banque.ID_BANQUE " & _
                  "AND SOCIETE_Beneficiaire.SOC_CODE=" & gintSocieteSelectionne & " "

            ' The group name is taken from the combo's Text with quotes doubled, the same rule as
            ' the first module's beneficiary search.
            RechercheTraitementRechercheMT101_BENEFICIAIRES = RechercheTraitementRechercheMT101_BENEFICIAIRES & _
                " AND Beneficiaire.ID_BENEF=REPERE_Beneficiaire.ID_BENEF AND REPERE_Beneficiaire.BENEF_REPERE='" & Replace(cbosearchMT101BeneficiairesPourLeGroupe.Text, "'", "''") & "'"
        Else
            ' LEFT JOINs keep beneficiaries with no domiciliation or bank, with NULL in the
            ' related columns.
            RechercheTraitementRechercheMT101_BENEFICIAIRES = "SELECT Beneficiaire.ID_BENEF AS ID_BENEF, " & _
            "First(Beneficiaire.ID_BENEF) AS Images, " & _
            "FIRST(Beneficiaire.BENEF_CODE) AS BENEF_CODE, " & _
            "First(Beneficiaire.BENEF_RS) AS BENEF_RS, " & _
            "First(DOMICILIATION_Beneficiaire.DOB_AGENCE) AS DOB_AGENCE, " & _
            "First(DOMICILIATION_Beneficiaire.DOB_IBAN) AS DOB_IBAN, " & _
            "First(Beneficiaire.BENEF_CODEPAYS) AS BENEF_CODEPAYS, " & _
            "First(Banque.BQE_NOM) AS BQE_NOM, " & _
            "First(DOMICILIATION_Beneficiaire.DOB_TYPE) AS DOB_TYPE " & _
            "FROM (Beneficiaire INNER JOIN SOCIETE_BENEFICIAIRE ON BENEFICIAIRE.ID_BENEF=SOCIETE_BENEFICIAIRE.ID_BENEF) LEFT JOIN (DOMICILIATION_BENEFICIAIRE LEFT JOIN Banque ON DOMICILIATION_Beneficiaire.ID_BANQUE=Banque.ID_BANQUE) ON Beneficiaire.ID_BENEF=DOMICILIATION_Beneficiaire.ID_BENEF " & _
            "WHERE SOCIETE_Beneficiaire.SOC_CODE=" & gintSocieteSelectionne
        End If
        'Condition sur les limites
        If tesearchMT101BeneficiairesCodeBenefMin.Text <> "" Then
            RechercheTraitementRechercheMT101_BENEFICIAIRES = RechercheTraitementRechercheMT101_BENEFICIAIRES & _
                " AND Beneficiaire.BENEF_CODE>='" & Replace(tesearchMT101BeneficiairesCodeBenefMin.Text, "'", "''") & "'"
        End If
        If tesearchMT101BeneficiairesCodeBenefMax.Text <> "" Then
            RechercheTraitementRechercheMT101_BENEFICIAIRES = RechercheTraitementRechercheMT101_BENEFICIAIRES & _
                " AND Beneficiaire.BENEF_CODE<='" & Replace(tesearchMT101BeneficiairesCodeBenefMax.Text, "'", "''") & "'"
        End If
        If tesearchMT101BeneficiairesNomMin.Text <> "" Then
            RechercheTraitementRechercheMT101_BENEFICIAIRES = RechercheTraitementRechercheMT101_BENEFICIAIRES & _
                " AND Beneficiaire.BENEF_RS>='" & Replace(tesearchMT101BeneficiairesNomMin.Text, "'", "''") & "'"
        End If
        If tesearchMT101BeneficiairesNomMax.Text <> "" Then
            RechercheTraitementRechercheMT101_BENEFICIAIRES = RechercheTraitementRechercheMT101_BENEFICIAIRES & _
                " AND Beneficiaire.BENEF_RS<='" & Replace(tesearchMT101BeneficiairesNomMax.Text, "'", "''") & "'"
        End If
        If tesearchMT101BeneficiairesBanqueMin.Text <> "" Then
            RechercheTraitementRechercheMT101_BENEFICIAIRES = RechercheTraitementRechercheMT101_BENEFICIAIRES & _
                " AND BANQUE.BQE_NOM>='" & Replace(tesearchMT101BeneficiairesBanqueMin.Text, "'", "''") & "'"
        End If
        If tesearchMT101BeneficiairesBanqueMax.Text <> "" Then
            RechercheTraitementRechercheMT101_BENEFICIAIRES = RechercheTraitementRechercheMT101_BENEFICIAIRES & _
                " AND BANQUE.BQE_NOM<='" & Replace(tesearchMT101BeneficiairesBanqueMax.Text, "'", "''") & "'"
        End If
        ' Grouping on ID_BENEF with First gives one row per beneficiary; it must stay after all
        ' optional bounds.
        RechercheTraitementRechercheMT101_BENEFICIAIRES = RechercheTraitementRechercheMT101_BENEFICIAIRES & _
            " GROUP BY Beneficiaire.ID_BENEF;"
    End Function

    ''' <summary>
    ''' Builds the MT101 list of domiciliations filed under one beneficiary group, with the same
    ''' bounds and the same Nothing result for "Aucun groupe" as the first module.
    ''' </summary>
    Private Function RechercheTraitementRechercheMT101_GROUPE_BENEF() As String
        'Construction de la requete
        If cboselectionMt101GroupesDeBenefSelectionnezUnGroupe.SelectedValue <> "Aucun groupe" Then
            ' Rows are domiciliations matched to the group on both ID_BENEF and DOB_CODE, one row
            ' per matching domiciliation.
            RechercheTraitementRechercheMT101_GROUPE_BENEF = "SELECT * " & _
                     "FROM Domiciliation_BENEFICIAIRE, Repere_BENEFICIAIRE, BANQUE, Societe_BENEFICIAIRE, BENEFICIAIRE " & _
                     "WHERE Repere_Beneficiaire.ID_BENEF=Societe_Beneficiaire.ID_BENEF " & _
                     "AND Beneficiaire.ID_BENEF=Societe_Beneficiaire.ID_BENEF " & _
                     "AND Beneficiaire.ID_BENEF=Domiciliation_Beneficiaire.ID_BENEF " & _
                     "AND Domiciliation_Beneficiaire.DOB_CODE=Repere_Beneficiaire.DOB_CODE " & _
                     "AND Domiciliation_Beneficiaire.ID_BANQUE=Banque.ID_BANQUE " & _
                     "AND Repere_Beneficiaire.BENEF_REPERE='" & Replace(cboselectionMt101GroupesDeBenefSelectionnezUnGroupe.SelectedValue, "'", "''") & "' " & _
                     "AND Societe_Beneficiaire.SOC_CODE=" & gintSocieteSelectionne.ToString
        Else
            ' Nothing is returned before any limit box is read.
            Return Nothing
        End If

        'Condition sur les limites
        If teselectionMt101GroupesDeBenefCodeBenefMin.Text <> "" Then
            ' Each bound is inclusive and text-based; empty boxes add no condition, and the
            ' terminator follows the last bound.
            RechercheTraitementRechercheMT101_GROUPE_BENEF = RechercheTraitementRechercheMT101_GROUPE_BENEF & _
                " AND Beneficiaire.BENEF_CODE>='" & Replace(teselectionMt101GroupesDeBenefCodeBenefMin.Text, "'", "''") & "'"
        End If
        If teselectionMt101GroupesDeBenefCodeBenefMax.Text <> "" Then
            RechercheTraitementRechercheMT101_GROUPE_BENEF = RechercheTraitementRechercheMT101_GROUPE_BENEF & _
                " AND Beneficiaire.BENEF_CODE<='" & Replace(teselectionMt101GroupesDeBenefCodeBenefMax.Text, "'", "''") & "'"
        End If
        If teselectionMt101GroupesDeBenefNomMin.Text <> "" Then
            RechercheTraitementRechercheMT101_GROUPE_BENEF = RechercheTraitementRechercheMT101_GROUPE_BENEF & _
                " AND Beneficiaire.BENEF_RS>='" & Replace(teselectionMt101GroupesDeBenefNomMin.Text, "'", "''") & "'"
        End If
        If teselectionMt101GroupesDeBenefNomMax.Text <> "" Then
            RechercheTraitementRechercheMT101_GROUPE_BENEF = RechercheTraitementRechercheMT101_GROUPE_BENEF & _
                " AND Beneficiaire.BENEF_RS<='" & Replace(teselectionMt101GroupesDeBenefNomMax.Text, "'", "''") & "'"
        End If
        If teselectionMt101GroupesDeBenefBanqueMin.Text <> "" Then
            RechercheTraitementRechercheMT101_GROUPE_BENEF = RechercheTraitementRechercheMT101_GROUPE_BENEF & _
                " AND BANQUE.BQE_NOM>='" & Replace(teselectionMt101GroupesDeBenefBanqueMin.Text, "'", "''") & "'"
        End If
        If teselectionMt101GroupesDeBenefBanqueMax.Text <> "" Then
            RechercheTraitementRechercheMT101_GROUPE_BENEF = RechercheTraitementRechercheMT101_GROUPE_BENEF & _
                " AND BANQUE.BQE_NOM<='" & Replace(teselectionMt101GroupesDeBenefBanqueMax.Text, "'", "''") & "'"
        End If
        RechercheTraitementRechercheMT101_GROUPE_BENEF = RechercheTraitementRechercheMT101_GROUPE_BENEF & ";"
    End Function


    ''' <summary>
    ''' Builds the MT101 group transfer list: the beneficiaries and domiciliations of one group for
    ''' the selected company, without further bounds.
    ''' </summary>
    Private Function RechercheTraitementRechercheMT101_VIREMENTS_GROUPES() As String
        'Construction de la requete
        RechercheTraitementRechercheMT101_VIREMENTS_GROUPES = "SELECT * " & _
                 "FROM BENEFICIAIRE, Repere_BENEFICIAIRE, Domiciliation_BENEFICIAIRE, Societe_BENEFICIAIRE, BANQUE " & _
                 "WHERE Repere_Beneficiaire.ID_BENEF=Domiciliation_Beneficiaire.ID_BENEF " & _
                 "AND Repere_Beneficiaire.ID_BENEF=Beneficiaire.ID_BENEF " & _
                 "AND Repere_Beneficiaire.ID_BENEF=Societe_Beneficiaire.ID_BENEF " & _
                 "AND Repere_Beneficiaire.DOB_CODE=Domiciliation_Beneficiaire.DOB_CODE " & _
                 "AND BANQUE.ID_BANQUE=Domiciliation_Beneficiaire.ID_BANQUE " & _
                 "AND Societe_Beneficiaire.SOC_CODE=" & gintSocieteSelectionne
        'Condition sur le groupe
        If cboselectionMT101Mt101GroupesSelectionnezUnGroupe.SelectedValue <> "Aucun groupe" Then
            ' The selected group must match BENEF_REPERE exactly; quotes are doubled before
            ' embedding.
            RechercheTraitementRechercheMT101_VIREMENTS_GROUPES = RechercheTraitementRechercheMT101_VIREMENTS_GROUPES & _
                " AND Repere_Beneficiaire.BENEF_REPERE='" & Replace(cboselectionMT101Mt101GroupesSelectionnezUnGroupe.SelectedValue, "'", "''") & "'"
        Else
            ' Choosing "Aucun groupe" discards the base query and returns Nothing.
            Return Nothing
        End If
        RechercheTraitementRechercheMT101_VIREMENTS_GROUPES = RechercheTraitementRechercheMT101_VIREMENTS_GROUPES & _
             ";"

    End Function

    ''' <summary>
    ''' Builds the MT101 in-progress transfer list. The SQL matches
    ''' RechercheTraitementRechercheVIRINT_EN_COURS except that VIR_MODULE is 2 and the criteria
    ''' come from the MT101 controls.
    ''' </summary>
    Private Function RechercheTraitementRechercheMT101_EN_COURS() As String
        'Construction de la requete
        Dim lintModuleVirement As Integer = 2
        Dim lbooExistingCondition As Boolean
        lbooExistingCondition = False
        ' NUM_REMISE is 0 without REV_NUM, 1 with a REV_NUM and an execution date after today, 2
        ' otherwise.
        RechercheTraitementRechercheMT101_EN_COURS = "SELECT DISTINCT Virement.VIR_NUM, Virement.VIR_EXECUTION, Virement.VIR_MONTANT, " & _
                   "Virement.VIR_REPERE, Virement.BENEF_CODE, Virement.VIR_RS, Virement.VIR_REF_OPE, " & _
                   "IIF(Virement.REV_NUM IS NULL,0,2) AS NUM_REM, " & _
                   "IIF(Virement.REV_NUM IS NOT NULL and " & _
                    " Virement.VIR_EXECUTION>" & TurboDLL.General.FormaterDate(Today(), False) & ",1,NUM_REM) AS NUM_REMISE, " & _
                   "Virement.VIR_IBAN, Virement.VIR_TYPE, Virement.VIR_BQE_CODEPAYS, " & _
                   "Virement.VIR_BQE_NOM AS VIR_BQE_NOM, Virement.VIR_NBDECIMALE, Virement.VIR_DEVISE, " & _
                   "Virement.VIR_QUALIFIANT_MONTANT_ORDRE " & _
                   "FROM Virement WHERE Virement.SOC_CODE=" & gintSocieteSelectionne
        ' Restricts the list to MT101 transfers.
        RechercheTraitementRechercheMT101_EN_COURS = RechercheTraitementRechercheMT101_EN_COURS & _
            " AND Virement.VIR_MODULE=" & lintModuleVirement
        ' -1 means every beneficiary; other values are appended unquoted as a numeric ID_BENEF.
        If cboselectionMT101EncoursCodeBenef.SelectedValue <> -1 Then
            RechercheTraitementRechercheMT101_EN_COURS = RechercheTraitementRechercheMT101_EN_COURS & _
                " AND Virement.ID_BENEF=" & cboselectionMT101EncoursCodeBenef.SelectedValue
        End If
        If cboselectionMT101EncoursPourLeGroupe.SelectedValue <> "TOUS" Then
            RechercheTraitementRechercheMT101_EN_COURS = RechercheTraitementRechercheMT101_EN_COURS & _
            " AND Virement.VIR_REPERE='" & Replace(cboselectionMT101EncoursPourLeGroupe.SelectedValue, "'", "''") & "'"
        End If
        If cboselectionMT101EncoursPourLaDevise.SelectedValue <> "TOUTES" Then
            RechercheTraitementRechercheMT101_EN_COURS = RechercheTraitementRechercheMT101_EN_COURS & _
            " AND Virement.VIR_DEVISE='" & Replace(cboselectionMT101EncoursPourLaDevise.SelectedValue, "'", "''") & "'"
        End If
        ' Opens the status parenthesis that the final ");" closes.
        If CBool(ceselectionMT101EncoursEnAttente.Checked) = True Then
            RechercheTraitementRechercheMT101_EN_COURS = RechercheTraitementRechercheMT101_EN_COURS & _
            " AND (Virement.REV_NUM IS NULL"
            lbooExistingCondition = True
        End If
        If ceselectionMT101EncoursRemisEtNonExecutes.Checked = True And lbooExistingCondition = False Then
            ' The first ticked status box opens the parenthesis with AND; later ones join it with
            ' OR.
            RechercheTraitementRechercheMT101_EN_COURS = RechercheTraitementRechercheMT101_EN_COURS & _
            " AND (Virement.REV_NUM IS NOT NULL AND " & TurboDLL.General.FormaterDate(Today(), False) & "<Virement.VIR_EXECUTION"
            lbooExistingCondition = True
        ElseIf ceselectionMT101EncoursRemisEtNonExecutes.Checked = True And lbooExistingCondition = True Then
            ' OR alternatives are self-contained, so a single closing parenthesis at the end is
            ' enough.
            RechercheTraitementRechercheMT101_EN_COURS = RechercheTraitementRechercheMT101_EN_COURS & _
            " OR (Virement.REV_NUM IS NOT NULL AND " & TurboDLL.General.FormaterDate(Today(), False) & "<Virement.VIR_EXECUTION)"
        End If
        If ceselectionMT101EncoursRemisEtExecutes.Checked = True And lbooExistingCondition = False Then
            ' Executed means a REV_NUM plus an execution date of today or earlier, or no date at
            ' all.
            RechercheTraitementRechercheMT101_EN_COURS = RechercheTraitementRechercheMT101_EN_COURS & _
            " AND (Virement.REV_NUM IS NOT NULL AND (" & TurboDLL.General.FormaterDate(Today(), False) & ">=Virement.VIR_EXECUTION OR Virement.VIR_EXECUTION IS NULL)"
            lbooExistingCondition = True
        ElseIf ceselectionMT101EncoursRemisEtExecutes.Checked = True And lbooExistingCondition = True Then
            RechercheTraitementRechercheMT101_EN_COURS = RechercheTraitementRechercheMT101_EN_COURS & _
            " OR (Virement.REV_NUM IS NOT NULL AND (" & TurboDLL.General.FormaterDate(Today(), False) & ">=Virement.VIR_EXECUTION OR Virement.VIR_EXECUTION IS NULL))"
        End If

        'Ajout d'une parenthese fermante
        If lbooExistingCondition = False Then
            ' Nothing was opened, so only the terminator is added.
            RechercheTraitementRechercheMT101_EN_COURS = RechercheTraitementRechercheMT101_EN_COURS & _
            ";"
        Else
            ' All three boxes ticked gives: AND (REV_NUM IS NULL OR (… <VIR_EXECUTION) OR (…
            ' >=VIR_EXECUTION OR VIR_EXECUTION IS NULL)));
            RechercheTraitementRechercheMT101_EN_COURS = RechercheTraitementRechercheMT101_EN_COURS & _
            ");"
        End If

        ' With no status box ticked the built text is dropped and Nothing is returned; otherwise
        ' the value held in the function name is the result.
        If ceselectionMT101EncoursEnAttente.Checked = False And ceselectionMT101EncoursRemisEtNonExecutes.Checked = False And ceselectionMT101EncoursRemisEtExecutes.Checked = False Then
            Return Nothing
        End If

    End Function

End Module
