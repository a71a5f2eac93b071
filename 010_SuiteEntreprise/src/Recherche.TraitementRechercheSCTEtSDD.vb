' Builds the SQL SELECT strings behind the credit transfer (SCT) and direct debit (SDD) search
' screens, reading the filters from the module's form controls and the selected company in
' gintSocieteSelectionne. Each function starts from a base query already limited to that company.
' It appends one AND condition per filled-in control, ends with a semicolon and returns the text
' for the caller to run. Several functions return Nothing when no group or no state is chosen, so
' callers must test for Nothing before running the query. Text typed by the user goes through
' EchapperSQL before being placed inside quotes, and dates go through FormaterDate.
Imports SuiteEntreprise.Traitements
Imports TurboDLL.General
Imports System.Data.OleDb
Imports SuiteEntreprise.Divers
Imports TurboDLL
Imports System.Drawing
Imports TurboDLL.Import
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors

Partial Module Recherche

#Region "Recherche des données"

    ' Double les apostrophes d'une valeur insérée dans une chaîne SQL
    Private Function EchapperSQL(ByVal valeur As String) As String
        ' Doubles each single quote, so "L'EST" becomes "L''EST", which SQL reads back as one
        ' quote inside a '...' literal. Every quoted value in the functions below depends on this,
        ' or an apostrophe would end the literal early.
        Return Replace(valeur, "'", "''")
    End Function

#Region "Euro Virement"


    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' Procedure de recherche des destinataires du traitement 
    ' Entrée : Aucune
    ' Sortie : Requête SQL, ou Nothing si aucun groupe
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Function RechercheTraitementRechercheSCT_GROUPE_BENEF() As String

        ' Assigned only in the group branch; the Else branch returns early, so the interval
        ' appends below always extend a built base query.
        Dim strSelection As String

        ' Différents recherches suivant le choix de l'utilisateur
        ' 1ère solution : Recherche à partir du groupe de benef sélectionné
        If cboselectionEuroVirGroupesDeBenefPourLeGroupe.SelectedValue <> "Aucun groupe" Then

            ' Construction de la requête de sélection des bénéficiaires dans le groupe renseigné
            strSelection = "SELECT Beneficiaire.BENEF_CODE AS BENEF_CODE, Beneficiaire.BENEF_RS, Beneficiaire.BENEF_CODEPAYS, Banque.BQE_NOM, Repere_Beneficiaire.BENEF_MONTANT, Domiciliation_Beneficiaire.DOB_AGENCE, Domiciliation_Beneficiaire.DOB_IBAN, Repere_Beneficiaire.BENEF_REF_ID, Beneficiaire.ID_BENEF, Domiciliation_Beneficiaire.DOB_CODE, Repere_Beneficiaire.BENEF_REPERE, Banque.ID_BANQUE FROM Domiciliation_BENEFICIAIRE, Repere_BENEFICIAIRE, BANQUE, Societe_BENEFICIAIRE, BENEFICIAIRE" & _
                    " WHERE Repere_Beneficiaire.ID_BENEF=Societe_Beneficiaire.ID_BENEF" & _
                    " AND Beneficiaire.ID_BENEF=Societe_Beneficiaire.ID_BENEF" & _
                    " AND Beneficiaire.ID_BENEF=Domiciliation_Beneficiaire.ID_BENEF" & _
                    " AND Domiciliation_Beneficiaire.DOB_CODE=Repere_Beneficiaire.DOB_CODE" & _
                    " AND Domiciliation_Beneficiaire.ID_BANQUE=Banque.ID_BANQUE" & _
                    " AND Repere_Beneficiaire.BENEF_REPERE='" & EchapperSQL(cboselectionEuroVirGroupesDeBenefPourLeGroupe.SelectedValue) & "'" & _
                    " AND Societe_Beneficiaire.SOC_CODE=" & gintSocieteSelectionne.ToString

            ' 2ème solution : Groupe non renseigné
        Else
            ' With "Aucun groupe" the interval filters are never evaluated, and the caller gets
            ' Nothing instead of a query.
            Return Nothing
        End If

        ' Recherche par intervalles
        If teselectionEuroVirGroupesDeBenefCodeBeneficiaireMin.Text <> "" Then
            ' Bounds are compared as text, so ranges are lexical: with min "B" and max "D", "C123"
            ' passes but "DA" fails because "DA" > "D". Each bound is independent, so filling only
            ' the minimum leaves the range open above.
            strSelection = strSelection & " AND Beneficiaire.BENEF_CODE>='" & EchapperSQL(teselectionEuroVirGroupesDeBenefCodeBeneficiaireMin.Text) & "'"
        End If
        If teselectionEuroVirGroupesDeBenefCodeBeneficiaireMax.Text <> "" Then
            strSelection = strSelection & " AND Beneficiaire.BENEF_CODE<='" & EchapperSQL(teselectionEuroVirGroupesDeBenefCodeBeneficiaireMax.Text) & "'"
        End If
        If teselectionEuroVirGroupesDeBenefNomMin.Text <> "" Then
            strSelection = strSelection & " AND Beneficiaire.BENEF_RS>='" & EchapperSQL(teselectionEuroVirGroupesDeBenefNomMin.Text) & "'"
        End If
        If teselectionEuroVirGroupesDeBenefNomMax.Text <> "" Then
            strSelection = strSelection & " AND Beneficiaire.BENEF_RS<='" & EchapperSQL(teselectionEuroVirGroupesDeBenefNomMax.Text) & "'"
        End If
        If teselectionEuroVirGroupesDeBenefBanqueMin.Text <> "" Then
            strSelection = strSelection & " AND BANQUE.BQE_NOM>='" & EchapperSQL(teselectionEuroVirGroupesDeBenefBanqueMin.Text) & "'"
        End If
        If teselectionEuroVirGroupesDeBenefBanqueMax.Text <> "" Then
            strSelection = strSelection & " AND BANQUE.BQE_NOM<='" & EchapperSQL(teselectionEuroVirGroupesDeBenefBanqueMax.Text) & "'"
        End If

        ' Ajoute le point-virgule à la fin de la requête SQL
        strSelection = strSelection & ";"

        Return strSelection
    End Function

    '''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' Procedure de recherche des groupes du traitement 
    '
    ' Entrée : Aucune
    ' Sortie : Requête SQL, ou Nothing si aucun groupe
    '''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Function RechercheTraitementRechercheSCT_GROUPES() As String

        ' Déclaration d'un chaîne de caractères string
        Dim strSelection As String
        ' The comma-separated FROM with equality conditions acts as inner joins, so a beneficiary
        ' lacking a Repere, Domiciliation, Societe or Banque row is left out. The company filter
        ' comes last so the group condition can follow it with AND.
        strSelection = "SELECT Beneficiaire.BENEF_CODE, Beneficiaire.BENEF_RS, Repere_Beneficiaire.BENEF_MONTANT, Repere_Beneficiaire.BENEF_REPERE, Domiciliation_Beneficiaire.DOB_AGENCE, Domiciliation_Beneficiaire.DOB_IBAN AS DOB_IBAN, Repere_Beneficiaire.BENEF_REF_ID, Beneficiaire.ID_BENEF, Beneficiaire.BENEF_AD1, Beneficiaire.BENEF_AD2, Societe_Beneficiaire.SOC_CODE, Domiciliation_Beneficiaire.DOB_CODE AS DOB_CODE, Beneficiaire.BENEF_MAIL, Beneficiaire.BENEF_REF,Banque.ID_BANQUE, Banque.BQE_NOM, Banque.BQE_BIC, Banque.BQE_CODEPAYS, Beneficiaire.BENEF_CODEPAYS, Repere_Beneficiaire.BENEF_RI, Repere_Beneficiaire.BENEF_ECO, Repere_Beneficiaire.BENEF_CODEPAYS_BDF FROM BENEFICIAIRE, Repere_BENEFICIAIRE, Domiciliation_BENEFICIAIRE, Societe_BENEFICIAIRE, BANQUE WHERE Repere_Beneficiaire.ID_BENEF=Domiciliation_Beneficiaire.ID_BENEF AND Repere_Beneficiaire.ID_BENEF=Beneficiaire.ID_BENEF AND Repere_Beneficiaire.ID_BENEF=Societe_Beneficiaire.ID_BENEF AND Repere_Beneficiaire.DOB_CODE=Domiciliation_Beneficiaire.DOB_CODE AND BANQUE.ID_BANQUE=Domiciliation_Beneficiaire.ID_BANQUE AND Societe_Beneficiaire.SOC_CODE=" & gintSocieteSelectionne.ToString

        ' Différents recherches suivant le choix de l'utilisateur
        ' 1ère solution : Recherche à partir de la sélection du traitement
        If cboselectionEuroVirEuroVirGroupesGroupe.SelectedValue <> "Aucun groupe" Then
            ' Only beneficiaries attached to the chosen group are returned; its name is escaped
            ' because group names are free text.
            strSelection = strSelection & " AND Repere_Beneficiaire.BENEF_REPERE='" & EchapperSQL(cboselectionEuroVirEuroVirGroupesGroupe.SelectedValue) & "'"

            ' 2ème solution : Groupe non renseigné
        Else
            ' No group selected means no query at all; the BIC filter below is skipped along with
            ' it.
            Return Nothing
        End If

        ' The doubled quotes produce "" in the SQL text, an empty string literal. Banks whose BIC
        ' is empty or NULL are excluded, so every returned row has a bank identifier.
        strSelection = strSelection & " AND BANQUE.BQE_BIC<>"""" AND Not BANQUE.BQE_BIC IS NULL "
        strSelection = strSelection & ";"

        Return strSelection
    End Function

    '''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' Procedure de recherche des encours du traitement 
    '
    ' Entrée : Aucune
    ' Sortie : Requête SQL, ou Nothing si aucun état coché
    '''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Function RechercheTraitementRechercheSCT_EN_COURS() As String
        ' Déclaration d'un chaîne de caractères string
        Dim strSelection As String  ' Sélection de données
        ' Records whether the state block's opening parenthesis has been written. The first
        ' checked state writes "AND (" and leaves it open, later ones add "OR (...)", and the
        ' final terminator closes it only when this flag is True.
        Dim uneSeuleConditionRenseignee As Boolean = False
        ' The two queries share the same columns and filters, except that the second adds
        ' REMISE_CT.CATEGORY_PURPOSE through a left join on REMISE_CT.
        If isProfilAutoriseVisuVirementsSalaire() Then
            ' NUM_REM is 0 when the transfer has no remise and 2 otherwise. NUM_REMISE then gives
            ' 1 when a remise exists and execution is after today. For example, RECT_NUM set and
            ' execution tomorrow gives 1, execution yesterday gives 2, and RECT_NUM NULL gives 0.
            strSelection = "SELECT DISTINCT CREDIT_TRANSFERT.CT_NUM, CREDIT_TRANSFERT.CT_EXECUTION, CREDIT_TRANSFERT.CT_MONTANT, CREDIT_TRANSFERT.CT_REPERE, CREDIT_TRANSFERT.BENEF_CODE, CREDIT_TRANSFERT.CT_RS, CREDIT_TRANSFERT.CT_REF_ID, IIF(CREDIT_TRANSFERT.RECT_NUM IS NULL,0,2) AS NUM_REM, IIF(CREDIT_TRANSFERT.RECT_NUM IS NOT NULL and  CREDIT_TRANSFERT.CT_EXECUTION>" & FormaterDate(Today, False) & ",1,NUM_REM) AS NUM_REMISE, CREDIT_TRANSFERT.CT_IBAN, Banque.BQE_NOM AS CT_BQE_NOM, Banque.BQE_CODEPAYS AS CT_BQE_CODEPAYS, CREDIT_TRANSFERT.CT_RI AS CT_RI " & _
      "FROM CREDIT_TRANSFERT, Domiciliation_Beneficiaire, Beneficiaire, Banque " & _
      "WHERE CREDIT_TRANSFERT.DOB_CODE=Domiciliation_Beneficiaire.DOB_CODE " & _
      "AND CREDIT_TRANSFERT.ID_BENEF=Beneficiaire.ID_BENEF " & _
      "AND Domiciliation_Beneficiaire.ID_BENEF=Beneficiaire.ID_BENEF " & _
      "AND Domiciliation_Beneficiaire.ID_BANQUE=Banque.ID_BANQUE " & _
      "AND CREDIT_TRANSFERT.SOC_CODE=" & gintSocieteSelectionne.ToString
        Else
            ' REMISE_CT is left-joined on RECT_NUM, so a transfer not yet in a remise appears once
            ' with a NULL CATEGORY_PURPOSE.
            strSelection = "SELECT DISTINCT CREDIT_TRANSFERT.CT_NUM, CREDIT_TRANSFERT.CT_EXECUTION, CREDIT_TRANSFERT.CT_MONTANT, CREDIT_TRANSFERT.CT_REPERE, CREDIT_TRANSFERT.BENEF_CODE, CREDIT_TRANSFERT.CT_RS, CREDIT_TRANSFERT.CT_REF_ID, IIF(CREDIT_TRANSFERT.RECT_NUM IS NULL,0,2) AS NUM_REM, IIF(CREDIT_TRANSFERT.RECT_NUM IS NOT NULL and  CREDIT_TRANSFERT.CT_EXECUTION>" & FormaterDate(Today, False) & ",1,NUM_REM) AS NUM_REMISE, CREDIT_TRANSFERT.CT_IBAN, Banque.BQE_NOM AS CT_BQE_NOM, Banque.BQE_CODEPAYS AS CT_BQE_CODEPAYS, CREDIT_TRANSFERT.CT_RI AS CT_RI, REMISE_CT.CATEGORY_PURPOSE " & _
        "FROM (CREDIT_TRANSFERT LEFT JOIN REMISE_CT ON CREDIT_TRANSFERT.RECT_NUM = REMISE_CT.RECT_NUM), Domiciliation_Beneficiaire, Beneficiaire, Banque " & _
        "WHERE CREDIT_TRANSFERT.DOB_CODE=Domiciliation_Beneficiaire.DOB_CODE " & _
        "AND CREDIT_TRANSFERT.ID_BENEF=Beneficiaire.ID_BENEF " & _
        "AND Domiciliation_Beneficiaire.ID_BENEF=Beneficiaire.ID_BENEF " & _
        "AND Domiciliation_Beneficiaire.ID_BANQUE=Banque.ID_BANQUE " & _
        "AND CREDIT_TRANSFERT.SOC_CODE=" & gintSocieteSelectionne.ToString
            ' Keeps rows where the left join matched or the transfer has no remise at all. This
            ' restates the join condition inside WHERE without dropping unmatched transfers.
            strSelection &= " AND (CREDIT_TRANSFERT.RECT_NUM = REMISE_CT.RECT_NUM  OR CREDIT_TRANSFERT.RECT_NUM IS NULL)"
        End If

        ' -1 is the "no beneficiary" choice; any other value is a numeric ID_BENEF and is inserted
        ' unquoted.
        If cboselectionEuroVirEncoursCodeBenef.SelectedValue <> -1 Then
            strSelection = strSelection & " AND CREDIT_TRANSFERT.ID_BENEF=" & CType(cboselectionEuroVirEncoursCodeBenef.SelectedValue, String)
        End If
        ' "TOUS" disables the group filter; any other value restricts the list to transfers with
        ' that CT_REPERE.
        If cboselectionEuroVirEncoursGroupe.SelectedValue <> "TOUS" Then
            strSelection = strSelection & " AND CREDIT_TRANSFERT.CT_REPERE='" & EchapperSQL(cboselectionEuroVirEncoursGroupe.SelectedValue) & "'"
        End If
        If ceselectionEuroVirEncoursEnAttente.Checked Then
            ' A pending transfer is one with no remise number; the parenthesis stays open so later
            ' states can be ORed inside it.
            strSelection = strSelection & " AND (CREDIT_TRANSFERT.RECT_NUM IS NULL"
            uneSeuleConditionRenseignee = True
        End If
        ' Opens the block only if "en attente" did not. Today's date is compared as strictly
        ' before the execution date, so a transfer executing today counts as executed.
        If ceselectionEuroVirEncoursRemisEtNonExecutes.Checked And Not uneSeuleConditionRenseignee Then
            strSelection = strSelection & " AND (CREDIT_TRANSFERT.RECT_NUM IS NOT NULL AND " & FormaterDate(Today, False) & "<CREDIT_TRANSFERT.CT_EXECUTION"
            uneSeuleConditionRenseignee = True
        ElseIf ceselectionEuroVirEncoursRemisEtNonExecutes.Checked And uneSeuleConditionRenseignee Then
            ' Appended as a self-closed OR group inside the block opened earlier. With all three
            ' boxes checked the result reads "AND (RECT_NUM IS NULL OR (...) OR (...))" once the
            ' final ");" is added.
            strSelection = strSelection & " OR (CREDIT_TRANSFERT.RECT_NUM IS NOT NULL AND " & FormaterDate(Today, False) & "<CREDIT_TRANSFERT.CT_EXECUTION)"
        End If
        If ceselectionEuroVirEncoursRemisEtExecutes.Checked And Not uneSeuleConditionRenseignee Then
            ' Executed means remitted with an execution date of today or earlier, or with no
            ' execution date at all; the NULL case is listed explicitly because a comparison with
            ' NULL is never true.
            strSelection = strSelection & " AND (CREDIT_TRANSFERT.RECT_NUM IS NOT NULL AND (" & FormaterDate(Today, False) & ">=CREDIT_TRANSFERT.CT_EXECUTION OR CREDIT_TRANSFERT.CT_EXECUTION IS NULL)"
            uneSeuleConditionRenseignee = True
        ElseIf ceselectionEuroVirEncoursRemisEtExecutes.Checked And uneSeuleConditionRenseignee Then
            ' Same condition as above, closed on itself because the block is already open.
            strSelection = strSelection & " OR (CREDIT_TRANSFERT.RECT_NUM IS NOT NULL AND (" & FormaterDate(Today, False) & ">=CREDIT_TRANSFERT.CT_EXECUTION OR CREDIT_TRANSFERT.CT_EXECUTION IS NULL))"
        End If

        ' Ajoute le point-virgule à la fin de la requête SQL
        If Not uneSeuleConditionRenseignee Then
            ' No state was checked, so no parenthesis is open and the query is unused anyway.
            strSelection = strSelection & ";"
        Else
            ' Closes the parenthesis opened by whichever state was checked first.
            strSelection = strSelection & ");"
        End If

        ' Si aucune condition a été précisée, on n'affiche aucun virement
        If Not ceselectionEuroVirEncoursEnAttente.Checked And Not ceselectionEuroVirEncoursRemisEtNonExecutes.Checked And Not ceselectionEuroVirEncoursRemisEtExecutes.Checked Then
            ' Checked after the string is built. With no state selected the query is discarded and
            ' no transfer is listed, rather than listing all of them.
            Return Nothing
        End If

        Return strSelection
    End Function

#End Region

#Region "Euro Prélèvement"

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' Procedure de recherche des prélèvements en attente
    ' Entrée : Aucune
    ' Sortie : Requête SQL
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Function RechercheTraitementRechercheSDD_EN_ATTENTE() As String

        Dim strSelection As String

        ' Pending debits are those with no REDD_NUM. The left join matches the ultimate debtor on
        ' both ID_DEST and name, so debits without one still appear with NULL ULTDBT columns. The
        ' inner join on MANDAT drops any debit whose mandate reference has no MANDAT row.
        strSelection = "SELECT DD_NUM, DEST_CODE, DD_RS, DD_MONTANT, DD_EXECUTION, DD_BQE_NOM, DD_REF_ID, DD_AGENCE, DD_IBAN, DD_DEST_CODEPAYS, DD_BQE_BIC, DD_BQE_CODEPAYS, DD_AD1, DD_AD2, DD_REPERE, DD_RI, DD_ECO, DD_CODEPAYS_BDF, DD_DEST_REF, " & _
            " DEBIT_DIRECT.ULTDBT_RS, ULTDBT_AD1, ULTDBT_AD2, ULTDBT_CODEPAYS, ULTDBT_IDENT, " & _
            " DD_MANDAT_REF, DD_ETAT_MANDAT, DD_MANDAT_DATE_SIGN, DD_DEST_TYPE_JURIDIQUE, DD_MIGRATION, DD_MIGRATION_EFFECTUEE, MANDAT_ICS" & _
            " FROM (DEBIT_DIRECT LEFT JOIN ULTIMATE_DEBTOR ON (DEBIT_DIRECT.ID_DEST=ULTIMATE_DEBTOR.ID_DEST AND DEBIT_DIRECT.ULTDBT_RS=ULTIMATE_DEBTOR.ULTDBT_RS)) " & _
            " INNER JOIN MANDAT ON (MANDAT.MANDAT_REF=DEBIT_DIRECT.DD_MANDAT_REF)" & _
            " WHERE DEBIT_DIRECT.REDD_NUM Is NULL And DEBIT_DIRECT.SOC_CODE = " & gintSocieteSelectionne

        ' The combo holds two special values, "TOUS" and "Non renseignée"; any other value is
        ' parsed with CDate, which throws if the text is not a date.
        If cboselectionEuroPrelEnAttenteDateExecution.SelectedValue <> "TOUS" AndAlso cboselectionEuroPrelEnAttenteDateExecution.SelectedValue <> "Non renseignée" Then
            strSelection &= " AND DEBIT_DIRECT.DD_EXECUTION=" & FormaterDate(CDate(cboselectionEuroPrelEnAttenteDateExecution.SelectedValue), False)
        End If
        If cboselectionEuroPrelEnAttenteDateExecution.SelectedValue = "Non renseignée" Then
            ' Matches debits with no execution date, which an equality test on DD_EXECUTION can
            ' never find.
            strSelection &= " AND DEBIT_DIRECT.DD_EXECUTION IS NULL"
        End If
        ' "Tous" means every ICS. EditValue must be set, because ToString on Nothing throws.
        If lueselectionEuroPrelEnAttenteICS.EditValue.ToString <> "Tous" Then
            strSelection &= " AND MANDAT.MANDAT_ICS='" & EchapperSQL(lueselectionEuroPrelEnAttenteICS.EditValue.ToString) & "' "
        End If

        strSelection &= ";"

        Return strSelection

    End Function

    ''' <summary>
    ''' Lists direct debit recipients once each. Rows are grouped by ID_DEST and every other column
    ''' is taken with First(), because the joins can return one row per domiciliation, mandate or
    ''' group. The Images column simply repeats ID_DEST.
    ''' </summary>
    Private Function RechercheTraitementRechercheSDD_DESTINATAIRES() As String

        Dim strSelection As String

        '----------- Pour le groupe DESTINATAIRE sélectionné / Affiche les DESTINATAIRES du groupe
        If cesearchEuroPrelDestinatairesPourLeGroupe.Checked Then
            ' Same base query as the Else branch, but the group name comes from the combo's Text
            ' rather than SelectedValue.
            strSelection = "SELECT Destinataire.ID_DEST AS ID_DEST, First(Destinataire.ID_DEST) AS Images, First(Destinataire.DEST_CODE) AS DEST_CODE, First(Destinataire.DEST_RS) AS DEST_RS, First(DOMICILIATION_Destinataire.DOD_AGENCE) AS DOD_AGENCE, First(DOMICILIATION_Destinataire.DOD_IBAN) AS DOD_IBAN, First(Destinataire.DEST_CODEPAYS) AS DEST_CODEPAYS, First(REPERE_DESTINATAIRE.DEST_REPERE) AS DEST_REPERE, First(Banque.BQE_NOM) AS BQE_NOM FROM ((((Destinataire INNER JOIN DOMICILIATION_DESTINATAIRE ON DESTINATAIRE.ID_DEST = DOMICILIATION_DESTINATAIRE.ID_DEST) INNER JOIN BANQUE ON DOMICILIATION_DESTINATAIRE.ID_BANQUE = BANQUE.ID_BANQUE) INNER JOIN SOCIETE_DESTINATAIRE ON DESTINATAIRE.ID_DEST = SOCIETE_DESTINATAIRE.ID_DEST) LEFT JOIN MANDAT ON DOMICILIATION_DESTINATAIRE.DOD_CODE = MANDAT.DOD_CODE) LEFT JOIN REPERE_DESTINATAIRE ON DOMICILIATION_DESTINATAIRE.DOD_CODE = REPERE_DESTINATAIRE.DOD_CODE WHERE SOCIETE_Destinataire.SOC_CODE=" & gintSocieteSelectionne & " "
            ' Comparing REPERE_Destinataire columns in WHERE discards the NULL rows that the left
            ' join would keep, so here only recipients that belong to the typed group remain.
            strSelection &= " AND Destinataire.ID_DEST=REPERE_Destinataire.ID_DEST AND REPERE_Destinataire.DEST_REPERE='" & EchapperSQL(cbosearchEuroPrelDestinatairesGroupe.Text) & "' "
            '----------- Groupe DESTINATAIRE non renseigné / Affiche tous les DESTINATAIRES
        Else
            ' REPERE_DESTINATAIRE and MANDAT stay left-joined, so recipients without a group or
            ' mandate are still listed.
            strSelection = "SELECT Destinataire.ID_DEST AS ID_DEST, First(Destinataire.ID_DEST) AS Images, First(Destinataire.DEST_CODE) AS DEST_CODE, First(Destinataire.DEST_RS) AS DEST_RS, First(DOMICILIATION_Destinataire.DOD_AGENCE) AS DOD_AGENCE, First(DOMICILIATION_Destinataire.DOD_IBAN) AS DOD_IBAN, First(Destinataire.DEST_CODEPAYS) AS DEST_CODEPAYS, First(REPERE_DESTINATAIRE.DEST_REPERE) AS DEST_REPERE, First(Banque.BQE_NOM) AS BQE_NOM FROM ((((Destinataire INNER JOIN DOMICILIATION_DESTINATAIRE ON DESTINATAIRE.ID_DEST = DOMICILIATION_DESTINATAIRE.ID_DEST) INNER JOIN BANQUE ON DOMICILIATION_DESTINATAIRE.ID_BANQUE = BANQUE.ID_BANQUE) INNER JOIN SOCIETE_DESTINATAIRE ON DESTINATAIRE.ID_DEST = SOCIETE_DESTINATAIRE.ID_DEST) LEFT JOIN MANDAT ON DOMICILIATION_DESTINATAIRE.DOD_CODE = MANDAT.DOD_CODE) LEFT JOIN REPERE_DESTINATAIRE ON DOMICILIATION_DESTINATAIRE.DOD_CODE = REPERE_DESTINATAIRE.DOD_CODE WHERE (SOCIETE_Destinataire.SOC_CODE=" & gintSocieteSelectionne & ") "

        End If

        If cesearchEuroPrelDestinatairesAfficherUniquement.Checked Then
            ' DEST_AUTO is compared to -1, the value a True boolean takes in the database. In the
            ' no-group branch this also drops recipients without a REPERE row, because NULL never
            ' equals -1.
            strSelection &= " AND REPERE_DESTINATAIRE.DEST_AUTO=-1"
        End If

        ' The range filters go into WHERE before the GROUP BY, so they test individual rows before
        ' the rows are collapsed to one per recipient.
        If tesearchEuroPrelDestinatairesCodeDestinataireMin.Text <> "" Then
            strSelection = strSelection & " AND Destinataire.DEST_CODE>='" & EchapperSQL(tesearchEuroPrelDestinatairesCodeDestinataireMin.Text) & "'"
        End If
        If tesearchEuroPrelDestinatairesCodeDestinataireMax.Text <> "" Then
            strSelection = strSelection & " AND Destinataire.DEST_CODE<='" & EchapperSQL(tesearchEuroPrelDestinatairesCodeDestinataireMax.Text) & "'"
        End If
        If tesearchEuroPrelDestinatairesNomMin.Text <> "" Then
            strSelection = strSelection & " AND Destinataire.DEST_RS>='" & EchapperSQL(tesearchEuroPrelDestinatairesNomMin.Text) & "'"
        End If
        If tesearchEuroPrelDestinatairesNomMax.Text <> "" Then
            strSelection = strSelection & " AND Destinataire.DEST_RS<='" & EchapperSQL(tesearchEuroPrelDestinatairesNomMax.Text) & "'"
        End If

        ' Ajoute le point-virgule à la fin de la requête SQL
        strSelection = strSelection & " GROUP BY Destinataire.ID_DEST;"

        Return strSelection

    End Function

    '''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' Procedure de recherche des destinataires du traitement 
    '
    Private Function RechercheTraitementRechercheSDD_GROUPE_DEST() As String

        ' Mirrors the beneficiary group search for recipients, adding mandate, RI and DEST_AUTO
        ' columns; it returns Nothing when no group is chosen.
        Dim strSelection As String

        ' Différents recherches suivant le choix de l'utilisateur
        ' 1ère solution : Recherche à partir du groupe de dest sélectionné
        If cboselectionEuroPrelGroupesDeDestGroupe.SelectedValue <> "Aucun groupe" Then

            ' Construction de la requête de sélection des destinataires dans le groupe renseigné
            strSelection = "SELECT DESTINATAIRE.DEST_CODE AS DEST_CODE, DESTINATAIRE.DEST_RS, DESTINATAIRE.DEST_CODEPAYS, Banque.BQE_NOM, Repere_DESTINATAIRE.DEST_MONTANT, Domiciliation_DESTINATAIRE.DOD_AGENCE, Domiciliation_DESTINATAIRE.DOD_IBAN, Repere_DESTINATAIRE.DEST_REF_ID, DESTINATAIRE.ID_DEST, Domiciliation_DESTINATAIRE.DOD_CODE, Repere_DESTINATAIRE.DEST_REPERE, Repere_DESTINATAIRE.ID_MANDAT, Banque.ID_BANQUE, Repere_DESTINATAIRE.DEST_RI, Repere_DESTINATAIRE.DEST_AUTO FROM Domiciliation_DESTINATAIRE, Repere_DESTINATAIRE, BANQUE, Societe_DESTINATAIRE, DESTINATAIRE" & _
                    " WHERE Repere_DESTINATAIRE.ID_DEST=Societe_DESTINATAIRE.ID_DEST" & _
                    " AND DESTINATAIRE.ID_DEST=Societe_DESTINATAIRE.ID_DEST" & _
                    " AND DESTINATAIRE.ID_DEST=Domiciliation_DESTINATAIRE.ID_DEST" & _
                    " AND Domiciliation_DESTINATAIRE.DOD_CODE=Repere_DESTINATAIRE.DOD_CODE" & _
                    " AND Domiciliation_DESTINATAIRE.ID_BANQUE=Banque.ID_BANQUE" & _
                    " AND Repere_DESTINATAIRE.DEST_REPERE='" & EchapperSQL(cboselectionEuroPrelGroupesDeDestGroupe.SelectedValue) & "'" & _
                    " AND Societe_DESTINATAIRE.SOC_CODE=" & gintSocieteSelectionne.ToString

            ' 2ème solution : Groupe non renseigné
        Else
            ' With "Aucun groupe" none of the filters below are applied.
            Return Nothing
        End If

        ' Recherche par intervalles
        If ceselectionEuroPrelGroupesDeDestAfficherUniquement.Checked Then
            ' Keeps only the group's recipients whose DEST_AUTO is True (-1).
            strSelection &= " AND REPERE_DESTINATAIRE.DEST_AUTO=-1"
        End If
        If teselectionEuroPrelGroupesDeDestCodeDestinataireMin.Text <> "" Then
            ' Lexical bounds as in the beneficiary search; min and max are independent and either
            ' may be left empty.
            strSelection = strSelection & " AND DESTINATAIRE.DEST_CODE>='" & EchapperSQL(teselectionEuroPrelGroupesDeDestCodeDestinataireMin.Text) & "'"
        End If
        If teselectionEuroPrelGroupesDeDestCodeDestinataireMax.Text <> "" Then
            strSelection = strSelection & " AND DESTINATAIRE.DEST_CODE<='" & EchapperSQL(teselectionEuroPrelGroupesDeDestCodeDestinataireMax.Text) & "'"
        End If
        If teselectionEuroPrelGroupesDeDestNomMin.Text <> "" Then
            strSelection = strSelection & " AND DESTINATAIRE.DEST_RS>='" & EchapperSQL(teselectionEuroPrelGroupesDeDestNomMin.Text) & "'"
        End If
        If teselectionEuroPrelGroupesDeDestNomMax.Text <> "" Then
            strSelection = strSelection & " AND DESTINATAIRE.DEST_RS<='" & EchapperSQL(teselectionEuroPrelGroupesDeDestNomMax.Text) & "'"
        End If
        If teselectionEuroPrelGroupesDeDestBanqueMin.Text <> "" Then
            strSelection = strSelection & " AND BANQUE.BQE_NOM>='" & EchapperSQL(teselectionEuroPrelGroupesDeDestBanqueMin.Text) & "'"
        End If
        If teselectionEuroPrelGroupesDeDestBanqueMax.Text <> "" Then
            strSelection = strSelection & " AND BANQUE.BQE_NOM<='" & EchapperSQL(teselectionEuroPrelGroupesDeDestBanqueMax.Text) & "'"
        End If

        ' Ajoute le point-virgule à la fin de la requête SQL
        strSelection = strSelection & ";"

        Return strSelection
    End Function

    ''' <summary>
    ''' Builds the query of recipients eligible for automatic debit generation for one ICS. Before
    ''' building it, the function may change which ICS the lookup shows.
    ''' </summary>
    Private Function RechercheTraitementRechercheSDD_GENERATION_AUTOMATIQUE() As String

        Dim strSelection As String

        Dim tc As DataTable
        Dim rows() As DataRow
        ' The lookup's DataSource is expected to be a DataTable with a MANDAT_ICS column;
        ' tc.Select applies a DataTable filter expression to it, escaped the same way as SQL.
        tc = CType(lueselectionEuroPrelGenerationAutoICS.Properties.DataSource, DataTable)
        rows = tc.Select("MANDAT_ICS = '" & EchapperSQL(lueselectionEuroPrelGenerationAutoICS.EditValue.ToString) & "'")

        ' When the current ICS is not in the list and the list has rows, the first listed ICS is
        ' selected instead.
        If rows.Length = 0 AndAlso tc.Rows.Count > 0 Then
            ' EditValue is overwritten here, so the query below and anything else reading this
            ' control use the first listed ICS. If the table is empty, the value is left as it
            ' was.
            lueselectionEuroPrelGenerationAutoICS.EditValue = tc.Rows(0)("MANDAT_ICS").ToString
        End If

        ' Only recipients with DEST_AUTO True and mandates that are not terminated and not in the
        ' OOFF state are kept. The joins give one row per recipient and mandate, so a
        ' domiciliation with two matching mandates yields two rows.
        strSelection = "SELECT  Destinataire.DEST_CODE, Destinataire.DEST_RS, Repere_Destinataire.DEST_MONTANT, Repere_Destinataire.DEST_PERIODICITE, Repere_Destinataire.DEST_PREMIER_AVP, Repere_Destinataire.DEST_NB_AVP, Repere_Destinataire.DEST_FIN_AVP, Repere_Destinataire.DEST_TOP_DATE, Repere_Destinataire.DEST_REPERE, Domiciliation_Destinataire.DOD_AGENCE, Domiciliation_Destinataire.DOD_IBAN, Repere_Destinataire.DEST_RI, Repere_Destinataire.DEST_CODEPAYS_BDF, Repere_Destinataire.DEST_REF_ID, Destinataire.DEST_MAIL, Repere_Destinataire.DEST_ECO, Destinataire.DEST_REF, Destinataire.DEST_CODEPAYS, Destinataire.ID_DEST, Destinataire.DEST_AD1, Destinataire.DEST_AD2, Societe_Destinataire.SOC_CODE, Domiciliation_Destinataire.DOD_CODE, DESTINATAIRE.DEST_TYPE_JURIDIQUE, MANDAT.MANDAT_REF, MANDAT.ETAT_MANDAT, MANDAT.MIGRATION, MANDAT.MIGRATION_EFFECTUEE, MANDAT.MANDAT_DATE_SIGN, MANDAT.MANDAT_ICS, Banque.BQE_CODEPAYS, Banque.BQE_BIC, Banque.BQE_NOM, Banque.ID_BANQUE " & _
                                "FROM Destinataire, Repere_Destinataire, Domiciliation_Destinataire, Societe_Destinataire, Banque, Mandat " & _
                                "WHERE Repere_Destinataire.DEST_AUTO=-1 " & _
                                "AND Repere_Destinataire.ID_DEST=Domiciliation_Destinataire.ID_DEST AND Repere_Destinataire.ID_DEST=Destinataire.ID_DEST AND Repere_Destinataire.ID_DEST=Societe_Destinataire.ID_DEST AND Repere_Destinataire.DOD_CODE=Domiciliation_Destinataire.DOD_CODE AND MANDAT.DOD_CODE=Domiciliation_DESTINATAIRE.DOD_CODE " & _
                                "AND Banque.ID_BANQUE=Domiciliation_Destinataire.ID_BANQUE And Societe_Destinataire.SOC_CODE=" & gintSocieteSelectionne & " AND MANDAT.MANDAT_TERMINE=False AND MANDAT.ETAT_MANDAT NOT IN ('OOFF') "


        ' The group filter reads the combo's Text; "TOUS" skips it.
        If cboselectionEuroPrelGenerationAutoGroupe.Text <> "TOUS" Then
            strSelection = strSelection & " AND Repere_Destinataire.DEST_REPERE='" & EchapperSQL(cboselectionEuroPrelGenerationAutoGroupe.Text) & "'"
        End If
        ' The ICS filter is always applied, using the EditValue after any reset above, so every
        ' returned mandate belongs to the ICS the lookup now displays.
        strSelection = strSelection & " AND MANDAT.MANDAT_ICS='" & EchapperSQL(lueselectionEuroPrelGenerationAutoICS.EditValue.ToString) & "'"

        ' On ajoute le point-virgule pour terminer la requete SQL 
        strSelection = strSelection & ";"

        Return strSelection
    End Function

#End Region

#End Region


End Module
