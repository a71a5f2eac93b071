' Builds the SQL text for the search and selection screens that deal with direct debits
' (PRELEVEMENT), their recipients and recipient groups, and credit transfers (CREDIT_TRANSFERT)
' and their beneficiaries. Each function reads the current state of form controls and the global
' company code gintSocieteSelectionne. It starts from a base SELECT limited to that company,
' appends one AND clause for each filled filter, and returns the text ending in a semicolon.
' Single quotes in typed text are doubled before quoting, and dates pass through FormaterDate.
' Some functions return Nothing when no group or status is chosen, so callers must test for it
' before running the query.
Imports TurboDLL

Partial Module Recherche

    ''' <summary>
    ''' Lists debits that have no REP_NUM yet, meaning they are not attached to any remittance. The
    ''' date combo has three kinds of value: "TOUS" adds no date filter, "Non renseignée" keeps
    ''' debits whose execution date is NULL, and any other value matches that exact date.
    ''' </summary>
    Private Function RechercheTraitementRecherchePREL_PRELEVEMENT_EN_ATTENTE() As String
        Dim lSQL As String
        ' ID_DEST is returned a second time under the alias Images, so the grid receives that
        ' column alongside the others.
        lSQL = "SELECT Prelevement.PRE_NUM, Prelevement.ID_DEST AS Images, Prelevement.DEST_CODE, Prelevement.PRE_RS, Prelevement.PRE_MONTANT, Prelevement.PRE_EXECUTION, Prelevement.PRE_LIBELLE, Prelevement.PRE_REF, PRELEVEMENT.PRE_AGENCE, PRELEVEMENT.PRE_CG, PRELEVEMENT.PRE_COMPTE, PRELEVEMENT.PRE_CB, PRELEVEMENT.PRE_CLERIB, Prelevement.PRE_REPERE FROM PRELEVEMENT WHERE Prelevement.REP_NUM IS NULL AND Prelevement.SOC_CODE=" & gintSocieteSelectionne
        ' Both sentinel strings are excluded here so that FormaterDate only ever receives a real
        ' date value from the combo.
        If cbosearchPrelEnAttenteDateExecution.SelectedValue <> "TOUS" And cbosearchPrelEnAttenteDateExecution.SelectedValue <> "Non renseignée" Then
            lSQL = lSQL & " AND Prelevement.PRE_EXECUTION=" & FormaterDate(cbosearchPrelEnAttenteDateExecution.SelectedValue)
        End If
        If cbosearchPrelEnAttenteDateExecution.SelectedValue = "Non renseignée" Then
            lSQL = lSQL & " AND Prelevement.PRE_EXECUTION IS NULL"
        End If
        lSQL = lSQL & ";"
        Return lSQL
    End Function


    ''' <summary>
    ''' Picks one of three base queries. The group checkbox wins over the auto-only checkbox when
    ''' both are ticked. The range filters below are then appended to whichever base was chosen.
    ''' </summary>
    Private Function RechercheTraitementRecherchePREL_DESTINATAIRES() As String
        Dim lSQL As String

        If cesearchPrelDestinatairesPourLeGroupe.Checked Then
            ' REPERE_DESTINATAIRE is joined on DOD_CODE as well as ID_DEST, so a recipient appears
            ' only through the accounts actually registered in the chosen group.
            lSQL = "SELECT DESTINATAIRE.ID_DEST, First(DESTINATAIRE.ID_DEST) AS Images, FIRST(DESTINATAIRE.DEST_CODE) AS DEST_CODE, First(DESTINATAIRE.DEST_RS) AS DEST_RS, First(DOMICILIATION_DESTINATAIRE.DOD_AGENCE) AS DOD_AGENCE, " & _
                            "First((DOMICILIATION_DESTINATAIRE.DOD_CB+' '+DOMICILIATION_DESTINATAIRE.DOD_CG+' '+DOMICILIATION_DESTINATAIRE.DOD_COMPTE+' '+DOMICILIATION_DESTINATAIRE.DOD_CLERIB)) AS RIB " & _
                            "FROM DESTINATAIRE, DOMICILIATION_DESTINATAIRE, SOCIETE_DESTINATAIRE, REPERE_DESTINATAIRE WHERE DOMICILIATION_DESTINATAIRE.ID_DEST=DESTINATAIRE.ID_DEST AND DOMICILIATION_DESTINATAIRE.DOD_CODE=REPERE_DESTINATAIRE.DOD_CODE AND SOCIETE_DESTINATAIRE.ID_DEST=DESTINATAIRE.ID_DEST AND SOCIETE_DESTINATAIRE.SOC_CODE=" & gintSocieteSelectionne

            ' This reads the combo's Text rather than SelectedValue, so a group name typed by hand
            ' is also used as the filter.
            lSQL = lSQL + " AND DESTINATAIRE.ID_DEST=REPERE_DESTINATAIRE.ID_DEST AND REPERE_DESTINATAIRE.DEST_REPERE='" & Replace(cbosearchPrelDestinatairesGroupe.Text, "'", "''") & "'"
        ElseIf cesearchPrelDestinatairesAfficherUniquement.Checked Then
            ' Joins REPERE_DESTINATAIRE on ID_DEST only, without DOD_CODE, so that the DEST_AUTO
            ' condition added further down can be applied.
            lSQL = "SELECT DESTINATAIRE.ID_DEST, First(DESTINATAIRE.ID_DEST) AS Images, FIRST(DESTINATAIRE.DEST_CODE) AS DEST_CODE, " & _
                   "First(DESTINATAIRE.DEST_RS) AS DEST_RS, First(DOMICILIATION_DESTINATAIRE.DOD_AGENCE) AS DOD_AGENCE, " & _
                   "First((DOMICILIATION_DESTINATAIRE.DOD_CB+' '+DOMICILIATION_DESTINATAIRE.DOD_CG+' '+DOMICILIATION_DESTINATAIRE.DOD_COMPTE+' '+DOMICILIATION_DESTINATAIRE.DOD_CLERIB)) AS RIB " & _
                   "FROM DESTINATAIRE, DOMICILIATION_DESTINATAIRE, SOCIETE_DESTINATAIRE, REPERE_DESTINATAIRE WHERE ((DOMICILIATION_DESTINATAIRE.ID_DEST=DESTINATAIRE.ID_DEST) AND (SOCIETE_DESTINATAIRE.ID_DEST=DESTINATAIRE.ID_DEST) AND REPERE_DESTINATAIRE.ID_DEST=DESTINATAIRE.ID_DEST AND (SOCIETE_DESTINATAIRE.SOC_CODE=" & gintSocieteSelectionne & "))"
        Else
            ' No group table is joined here, so recipients that belong to no group are still
            ' listed. NBCOMPTES counts the joined domiciliation rows per recipient. For example, a
            ' recipient with 3 accounts gives one row with NBCOMPTES=3, and RIB is taken from the
            ' first of those accounts.
            lSQL = "SELECT DESTINATAIRE.ID_DEST, First(DESTINATAIRE.ID_DEST) AS Images, FIRST(DESTINATAIRE.DEST_CODE) AS DEST_CODE, " & _
                   "First(DESTINATAIRE.DEST_RS) AS DEST_RS, First(DOMICILIATION_DESTINATAIRE.DOD_AGENCE) AS DOD_AGENCE, " & _
                   "First((DOMICILIATION_DESTINATAIRE.DOD_CB+' '+DOMICILIATION_DESTINATAIRE.DOD_CG+' '+DOMICILIATION_DESTINATAIRE.DOD_COMPTE+' '+DOMICILIATION_DESTINATAIRE.DOD_CLERIB)) AS RIB, " & _
                   "Count(DOMICILIATION_DESTINATAIRE.DOD_CODE) AS NBCOMPTES " & _
                   "FROM DESTINATAIRE, DOMICILIATION_DESTINATAIRE, SOCIETE_DESTINATAIRE WHERE ((DOMICILIATION_DESTINATAIRE.ID_DEST=DESTINATAIRE.ID_DEST) AND (SOCIETE_DESTINATAIRE.ID_DEST=DESTINATAIRE.ID_DEST) AND (SOCIETE_DESTINATAIRE.SOC_CODE=" & gintSocieteSelectionne & "))"
        End If

        ' This box is only ticked in the group branch or the auto-only branch, and both of them
        ' join REPERE_DESTINATAIRE. -1 is how Access stores True in a Yes/No field.
        If cesearchPrelDestinatairesAfficherUniquement.Checked Then
            lSQL = lSQL + " AND REPERE_DESTINATAIRE.DEST_AUTO=-1"
        End If

        ' Each bound is inclusive and compared as text, and an empty box leaves that side of the
        ' range open. For example, min "A" and max "C" keeps "A", "B2" and "C", but drops "CA"
        ' because "CA" sorts after "C".
        If tesearchPrelDestinatairesCodeDestinataireMin.Text <> "" Then
            lSQL = lSQL + " AND DESTINATAIRE.DEST_CODE>='" & Replace(tesearchPrelDestinatairesCodeDestinataireMin.Text, "'", "''") & "'"
        End If
        If tesearchPrelDestinatairesCodeDestinataireMax.Text <> "" Then
            lSQL = lSQL + " AND DESTINATAIRE.DEST_CODE<='" & Replace(tesearchPrelDestinatairesCodeDestinataireMax.Text, "'", "''") & "'"
        End If
        If tesearchPrelDestinatairesNomMin.Text <> "" Then
            lSQL = lSQL + " AND DESTINATAIRE.DEST_RS>='" & Replace(tesearchPrelDestinatairesNomMin.Text, "'", "''") & "'"
        End If
        If tesearchPrelDestinatairesNomMax.Text <> "" Then
            lSQL = lSQL + " AND DESTINATAIRE.DEST_RS<='" & Replace(tesearchPrelDestinatairesNomMax.Text, "'", "''") & "'"
        End If
        If tesearchPrelDestinatairesCodePostalMin.Text <> "" Then
            lSQL = lSQL + " AND DESTINATAIRE.DEST_CP>='" & Replace(tesearchPrelDestinatairesCodePostalMin.Text, "'", "''") & "'"
        End If
        If tesearchPrelDestinatairesCodePostalMax.Text <> "" Then
            lSQL = lSQL + " AND DESTINATAIRE.DEST_CP<='" & Replace(tesearchPrelDestinatairesCodePostalMax.Text, "'", "''") & "'"
        End If

        ' Grouping by ID_DEST collapses the one-row-per-account join into one row per recipient.
        ' For that reason every other selected column is wrapped in First().
        lSQL = lSQL & " GROUP BY DESTINATAIRE.ID_DEST;"


        Return lSQL
    End Function


    ''' <summary>
    ''' Returns one row per recipient account registered in the selected group, with no grouping,
    ''' together with that account's amount, label and reference. It returns Nothing when "Aucun
    ''' groupe" is selected.
    ''' </summary>
    Private Function RechercheTraitementRecherchePREL_GROUPE_DEST() As String
        Dim lSQL As String

        If cboselectionPrelGroupeDeDestSelectionnezUnGroupe.SelectedValue <> "Aucun groupe" Then
            lSQL = "SELECT Destinataire.DEST_CODE AS DEST_CODE, Destinataire.DEST_RS, Repere_Destinataire.DEST_MONTANT, Repere_Destinataire.DEST_AUTO, Domiciliation_Destinataire.DOD_AGENCE, (Domiciliation_Destinataire.DOD_CB + ' ' + Domiciliation_Destinataire.DOD_CG + ' ' + Domiciliation_Destinataire.DOD_COMPTE + ' ' + Domiciliation_Destinataire.DOD_CLERIB) As RIB, Repere_Destinataire.DEST_LIBELLE, Repere_Destinataire.DEST_REF, Destinataire.ID_DEST, Domiciliation_Destinataire.DOD_CODE, Repere_Destinataire.DEST_REPERE FROM Domiciliation_Destinataire, Repere_Destinataire, Societe_Destinataire, Destinataire WHERE Repere_Destinataire.ID_DEST=Societe_Destinataire.ID_DEST AND Destinataire.ID_DEST=Societe_Destinataire.ID_DEST AND Destinataire.ID_DEST=Domiciliation_Destinataire.ID_DEST AND Domiciliation_Destinataire.DOD_CODE=Repere_Destinataire.DOD_CODE AND Repere_Destinataire.DEST_REPERE='" & Replace(cboselectionPrelGroupeDeDestSelectionnezUnGroupe.SelectedValue, "'", "''") & "' AND Societe_Destinataire.SOC_CODE=" & gintSocieteSelectionne
        Else
            Return Nothing
        End If

        ' Restricts the list to the accounts flagged for automatic debit (DEST_AUTO=-1).
        If ceselectionPrelGroupeDeDestAfficherPrelAuto.Checked Then
            lSQL = lSQL + " AND REPERE_DESTINATAIRE.DEST_AUTO=-1"
        End If

        ' These are the same inclusive text ranges as in the recipient search. Postal code is not
        ' offered as a filter here.
        If teselectionPrelGroupeDeDestCodeDestinataireMin.Text <> "" Then
            lSQL = lSQL + " AND DESTINATAIRE.DEST_CODE>='" & Replace(teselectionPrelGroupeDeDestCodeDestinataireMin.Text, "'", "''") & "'"
        End If
        If teselectionPrelGroupeDeDestCodeDestinataireMax.Text <> "" Then
            lSQL = lSQL + " AND DESTINATAIRE.DEST_CODE<='" & Replace(teselectionPrelGroupeDeDestCodeDestinataireMax.Text, "'", "''") & "'"
        End If
        If teselectionPrelGroupeDeDestNomMin.Text <> "" Then
            lSQL = lSQL + " AND DESTINATAIRE.DEST_RS>='" & Replace(teselectionPrelGroupeDeDestNomMin.Text, "'", "''") & "'"
        End If
        If teselectionPrelGroupeDeDestNomMax.Text <> "" Then
            lSQL = lSQL + " AND DESTINATAIRE.DEST_RS<='" & Replace(teselectionPrelGroupeDeDestNomMax.Text, "'", "''") & "'"
        End If

        lSQL = lSQL & ";"
        Return lSQL
    End Function


    ''' <summary>
    ''' Selects every account flagged DEST_AUTO=-1 for the company, along with the scheduling
    ''' columns (periodicity, first date, count, end date, top date) and the full bank details and
    ''' address needed to create the debits.
    ''' </summary>
    Private Function RechercheTraitementRecherchePREL_GENERATION_AUTOMATIQUE() As String
        Dim lSQL As String = ""
        lSQL = "SELECT Destinataire.DEST_CODE, Destinataire.DEST_RS, " & _
                       "Repere_Destinataire.DEST_MONTANT, Repere_Destinataire.DEST_PERIODICITE, " & _
                       "Repere_Destinataire.DEST_PREMIER_AVP, " & _
                       "Repere_Destinataire.DEST_NB_AVP, Repere_Destinataire.DEST_FIN_AVP, Repere_Destinataire.DEST_TOP_DATE, " & _
                       "Repere_Destinataire.DEST_REPERE, Domiciliation_Destinataire.DOD_AGENCE, " & _
                       "(Domiciliation_Destinataire.DOD_CB + ' ' + Domiciliation_Destinataire.DOD_CG + ' ' + Domiciliation_Destinataire.DOD_COMPTE + ' ' + Domiciliation_Destinataire.DOD_CLERIB) AS RIB, " & _
                       "Repere_Destinataire.DEST_LIBELLE, Repere_Destinataire.DEST_REF, Domiciliation_Destinataire.DOD_CB, " & _
                       "Domiciliation_Destinataire.DOD_CG, Domiciliation_Destinataire.DOD_COMPTE, Domiciliation_Destinataire.DOD_CLERIB, " & _
                       "Destinataire.DEST_TEL, Destinataire.ID_DEST, Destinataire.DEST_AD1, Destinataire.DEST_AD2, " & _
                       "Destinataire.DEST_CP, Destinataire.DEST_VILLE, Societe_Destinataire.SOC_CODE, Domiciliation_Destinataire.DOD_CODE " & _
               "FROM Destinataire, Repere_Destinataire, Domiciliation_Destinataire, Societe_Destinataire " & _
               "WHERE Repere_Destinataire.DEST_AUTO=-1 AND Repere_Destinataire.ID_DEST=Domiciliation_Destinataire.ID_DEST AND Repere_Destinataire.ID_DEST=Destinataire.ID_DEST AND Repere_Destinataire.ID_DEST=Societe_Destinataire.ID_DEST AND Repere_Destinataire.DOD_CODE=Domiciliation_Destinataire.DOD_CODE AND Societe_Destinataire.SOC_CODE=" & gintSocieteSelectionne
        ' "TOUS" means every group. Any other text, including a name typed by hand, must equal
        ' DEST_REPERE exactly.
        If cboselectionPrelGenerationAutoGroupe.Text <> "TOUS" Then
            lSQL = lSQL & " AND Repere_Destinataire.DEST_REPERE='" & Replace(cboselectionPrelGenerationAutoGroupe.Text, "'", "''") & "'"
        End If
        lSQL = lSQL & ";"
        Return lSQL
    End Function


    ''' <summary>
    ''' Lists every account of the selected group with the data needed to create one debit per row.
    ''' When "Aucun groupe" is selected it returns Nothing. The closing semicolon is only added
    ''' inside the group branch.
    ''' </summary>
    Private Function RechercheTraitementRecherchePREL_PRELEVEMENTS_GROUPES() As String
        Dim lSQL As String
        lSQL = "SELECT Destinataire.DEST_CODE, Destinataire.DEST_RS, Repere_Destinataire.DEST_MONTANT, Repere_Destinataire.DEST_REPERE, Domiciliation_Destinataire.DOD_AGENCE, " & _
                     "(Domiciliation_Destinataire.DOD_CB + ' ' + Domiciliation_Destinataire.DOD_CG + ' ' + Domiciliation_Destinataire.DOD_COMPTE + ' ' + Domiciliation_Destinataire.DOD_CLERIB) AS RIB, " & _
                     "Repere_Destinataire.DEST_LIBELLE, Repere_Destinataire.DEST_REF, Domiciliation_Destinataire.DOD_CB, " & _
                     "Domiciliation_Destinataire.DOD_CG, Domiciliation_Destinataire.DOD_COMPTE, Domiciliation_Destinataire.DOD_CLERIB, " & _
                     "Destinataire.DEST_TEL, Destinataire.ID_DEST, Destinataire.DEST_AD1, Destinataire.DEST_AD2, " & _
                     "Destinataire.DEST_CP, Destinataire.DEST_VILLE, Societe_Destinataire.SOC_CODE, Domiciliation_Destinataire.DOD_CODE " & _
                 "FROM Destinataire, Repere_Destinataire, Domiciliation_Destinataire, Societe_Destinataire " & _
                "WHERE Repere_Destinataire.ID_DEST=Domiciliation_Destinataire.ID_DEST AND Repere_Destinataire.ID_DEST=Destinataire.ID_DEST AND Repere_Destinataire.ID_DEST=Societe_Destinataire.ID_DEST AND Repere_Destinataire.DOD_CODE=Domiciliation_Destinataire.DOD_CODE AND Societe_Destinataire.SOC_CODE=" & gintSocieteSelectionne
        If cboselectionPrelPrelGroupesGroupe.SelectedValue <> "Aucun groupe" Then
            lSQL = lSQL & " AND Repere_Destinataire.DEST_REPERE='" & Replace(cboselectionPrelPrelGroupesGroupe.SelectedValue, "'", "''") & "';"
        Else
            Return Nothing
        End If

        Return lSQL
    End Function


    Private Function RechercheTraitementRecherchePREL_EN_COURS() As String
        Dim lSQL As String
        Dim lContinue As Boolean = False

        ' NUM_REMISE encodes the status of each debit. No REP_NUM gives 0. A REP_NUM with an
        ' execution date after today gives 1. Otherwise it gives 2. For example, a remitted debit
        ' due tomorrow gives 1, while one due today or with a NULL date gives 2, because a
        ' comparison with NULL is not true in IIF. NUM_REMISE refers to the alias NUM_REM computed
        ' in the same SELECT.
        lSQL = "SELECT Prelevement.PRE_NUM, Prelevement.PRE_EXECUTION, Prelevement.PRE_MONTANT, Prelevement.PRE_REPERE, " & _
               "Prelevement.DEST_CODE, Prelevement.PRE_RS, Prelevement.PRE_LIBELLE, Prelevement.PRE_REF, " & _
               "IIF(Prelevement.REP_NUM IS NULL,0,2) AS NUM_REM, " & _
               "IIF(Prelevement.REP_NUM IS NOT NULL and  Prelevement.PRE_EXECUTION>" & FormaterDate(Today) & ",1,NUM_REM) AS NUM_REMISE, " & _
               "Prelevement.PRE_CB, Prelevement.PRE_CG, Prelevement.PRE_COMPTE, Prelevement.PRE_CLERIB " & _
               "FROM Prelevement, Destinataire " & _
               "WHERE Prelevement.ID_DEST=Destinataire.ID_DEST AND Prelevement.SOC_CODE=" & gintSocieteSelectionne.ToString
        ' "-1" stands for all recipients. Any other value is appended without quotes, as a numeric
        ' ID_DEST.
        If (cboselectionPrelEncoursCodeDestinataire.SelectedValue).ToString <> "-1" Then
            lSQL = lSQL & " AND Prelevement.ID_DEST=" & cboselectionPrelEncoursCodeDestinataire.SelectedValue
        End If
        ' "TOUS" disables the group filter. A group name is compared with the group copied onto
        ' the debit (PRE_REPERE), not with the recipient tables.
        If cboselectionPrelEncoursGroupe.SelectedValue <> "TOUS" Then
            lSQL = lSQL & " AND Prelevement.PRE_REPERE='" & Replace(cboselectionPrelEncoursGroupe.SelectedValue, "'", "''") & "'"
        End If
        ' lContinue records whether the opening "AND (" has been written. The first ticked status
        ' opens it and each later ticked status adds an "OR (...)". With all three boxes ticked
        ' the result is " AND (REP_NUM IS NULL OR (...) OR (...))", and the final parenthesis is
        ' closed below.
        If ceselectionPrelEncoursEnAttente.Checked Then
            lSQL = lSQL & " AND (Prelevement.REP_NUM IS NULL"
            lContinue = True
        End If
        If ceselectionPrelEncoursRemisEtNonExecutes.Checked And lContinue = False Then
            ' When this is the first status, its condition is left open inside the group
            ' parenthesis, and the closing ");" below completes it.
            lSQL = lSQL & " AND (Prelevement.REP_NUM IS NOT NULL AND " & FormaterDate(Today) & "<Prelevement.PRE_EXECUTION"
            lContinue = True
        ElseIf ceselectionPrelEncoursRemisEtNonExecutes.Checked And lContinue = True Then
            lSQL = lSQL & " OR (Prelevement.REP_NUM IS NOT NULL AND " & FormaterDate(Today) & "<Prelevement.PRE_EXECUTION)"
        End If
        If ceselectionPrelEncoursRemisEtExecutes.Checked And lContinue = False Then
            ' A remitted debit whose execution date is NULL counts as executed, matching status 2
            ' in NUM_REMISE.
            lSQL = lSQL & " AND (Prelevement.REP_NUM IS NOT NULL AND (" & FormaterDate(Today) & ">=Prelevement.PRE_EXECUTION OR Prelevement.PRE_EXECUTION IS NULL)"
            lContinue = True
        ElseIf ceselectionPrelEncoursRemisEtExecutes.Checked And lContinue = True Then
            lSQL = lSQL & " OR (Prelevement.REP_NUM IS NOT NULL AND (" & FormaterDate(Today) & ">=Prelevement.PRE_EXECUTION OR Prelevement.PRE_EXECUTION IS NULL))"
        End If
        ' The closing parenthesis is only written when some status opened one, so the count of
        ' parentheses stays balanced.
        If lContinue = False Then
            lSQL = lSQL & ";"
        Else
            lSQL = lSQL & ");"
        End If
        ' With no status ticked the query would have no status filter at all. The function returns
        ' Nothing instead, even though the text has already been built.
        If ceselectionPrelEncoursEnAttente.Checked = False And ceselectionPrelEncoursRemisEtNonExecutes.Checked = False And ceselectionPrelEncoursRemisEtExecutes.Checked = False Then
            Return Nothing
        End If

        Return lSQL
    End Function


    ''' <summary>
    ''' Lists credit transfers not yet attached to a remittance (RECT_NUM NULL). The LEFT JOIN
    ''' matches the ultimate creditor on both beneficiary and name, so a transfer without a matching
    ''' creditor is still returned with NULL creditor columns.
    ''' </summary>
    Private Function RechercheTraitementRechercheSCT_EN_ATTENTE() As String
        Dim lSQL As String
        lSQL = "SELECT CT_NUM, BENEF_CODE, CT_RS, CT_MONTANT, CT_EXECUTION, CT_BQE_NOM, CT_REF_ID, CT_AGENCE, " & _
                    "CT_IBAN, CT_BENEF_CODEPAYS, CT_BQE_BIC, CT_BQE_CODEPAYS, CT_AD1, CT_AD2, CT_REPERE, " & _
                    "CT_RI, CT_ECO, CT_CODEPAYS_BDF, CT_BENEF_REF, CREDIT_TRANSFERT.ULTCDT_RS, ULTCDT_AD1, " & _
                    "ULTCDT_AD2, ULTCDT_CODEPAYS, ULTCDT_IDENT " & _
                    "FROM (CREDIT_TRANSFERT LEFT JOIN ULTIMATE_CREDITOR ON " & _
                        "(CREDIT_TRANSFERT.ID_BENEF=ULTIMATE_CREDITOR.ID_BENEF " & _
                            "AND CREDIT_TRANSFERT.ULTCDT_RS=ULTIMATE_CREDITOR.ULTCDT_RS)) " & _
                    "WHERE CREDIT_TRANSFERT.RECT_NUM Is NULL And CREDIT_TRANSFERT.SOC_CODE = " & gintSocieteSelectionne
        ' Uses the same three-way date combo logic as the pending debits query, applied to
        ' CT_EXECUTION.
        If cbosearchEuroVirEnAttenteDateExecution.SelectedValue <> "TOUS" AndAlso cbosearchEuroVirEnAttenteDateExecution.SelectedValue <> "Non renseignée" Then
            lSQL = lSQL & " AND CREDIT_TRANSFERT.CT_EXECUTION=" & FormaterDate(cbosearchEuroVirEnAttenteDateExecution.SelectedValue)
        End If
        If cbosearchEuroVirEnAttenteDateExecution.SelectedValue = "Non renseignée" Then
            lSQL = lSQL & " AND CREDIT_TRANSFERT.CT_EXECUTION IS NULL"
        End If
        lSQL = lSQL & ";"
        Return lSQL
    End Function


    ''' <summary>
    ''' Builds one row per beneficiary, with bank name, IBAN and group taken through First(). Group
    ''' mode uses implicit joins that require membership of the typed group. Otherwise INNER JOINs
    ''' require a domiciliation and a bank, and a LEFT JOIN on REPERE_BENEFICIAIRE keeps
    ''' beneficiaries that belong to no group, whose BENEF_REPERE is then NULL.
    ''' </summary>
    Private Function RechercheTraitementRechercheSCT_BENEFICIAIRES() As String
        Dim lSQL As String

        If cesearchEuroVirBeneficiairesCePourLeGroupe.Checked Then
            lSQL = "SELECT Beneficiaire.ID_BENEF AS ID_BENEF, First(Beneficiaire.ID_BENEF) AS Images, First(Beneficiaire.BENEF_CODE) AS BENEF_CODE, First(Beneficiaire.BENEF_RS) AS BENEF_RS, " & _
                          "First(DOMICILIATION_Beneficiaire.DOB_AGENCE) AS DOB_AGENCE, First(DOMICILIATION_Beneficiaire.DOB_IBAN) AS DOB_IBAN, First(REPERE_BENEFICIAIRE.BENEF_REPERE) AS BENEF_REPERE, " & _
                          "First(Beneficiaire.BENEF_CODEPAYS) AS BENEF_CODEPAYS, First(Banque.BQE_NOM) AS BQE_NOM FROM BENEFICIAIRE, DOMICILIATION_BENEFICIAIRE, SOCIETE_BENEFICIAIRE, BANQUE, REPERE_BENEFICIAIRE WHERE DOMICILIATION_Beneficiaire.ID_BENEF=Beneficiaire.ID_BENEF AND DOMICILIATION_Beneficiaire.DOB_CODE=REPERE_BENEFICIAIRE.DOB_CODE AND SOCIETE_Beneficiaire.ID_BENEF=Beneficiaire.ID_BENEF AND REPERE_BENEFICIAIRE.ID_BENEF = BENEFICIAIRE.ID_BENEF AND DOMICILIATION_Beneficiaire.ID_BANQUE=Banque.ID_BANQUE AND SOCIETE_Beneficiaire.SOC_CODE=" & gintSocieteSelectionne & " "
            ' The group name is read from the combo's Text. The join on ID_BENEF repeats one
            ' already present in the base WHERE clause.
            lSQL = lSQL + " AND Beneficiaire.ID_BENEF=REPERE_Beneficiaire.ID_BENEF AND REPERE_Beneficiaire.BENEF_REPERE='" & Replace(cbosearchEuroVirBeneficiairesGroupe.Text, "'", "''") & "' "
        Else
            lSQL = "SELECT  Beneficiaire.ID_BENEF AS ID_BENEF, FIRST(Beneficiaire.ID_BENEF) AS Images, FIRST(Beneficiaire.BENEF_CODE) AS BENEF_CODE, FIRST(Beneficiaire.BENEF_RS) AS BENEF_RS, FIRST(DOMICILIATION_Beneficiaire.DOB_AGENCE) AS DOB_AGENCE, " & _
                            "FIRST(DOMICILIATION_Beneficiaire.DOB_IBAN) AS DOB_IBAN, FIRST(REPERE_BENEFICIAIRE.BENEF_REPERE) AS BENEF_REPERE, FIRST(Beneficiaire.BENEF_CODEPAYS) AS BENEF_CODEPAYS, FIRST(Banque.BQE_NOM) AS BQE_NOM " & _
                            "FROM ((((BENEFICIAIRE INNER JOIN DOMICILIATION_BENEFICIAIRE ON BENEFICIAIRE.ID_BENEF=DOMICILIATION_BENEFICIAIRE.ID_BENEF)  INNER JOIN SOCIETE_BENEFICIAIRE ON SOCIETE_BENEFICIAIRE.ID_BENEF=BENEFICIAIRE.ID_BENEF)  INNER JOIN BANQUE ON DOMICILIATION_Beneficiaire.ID_BANQUE=Banque.ID_BANQUE)  LEFT JOIN REPERE_BENEFICIAIRE  ON  DOMICILIATION_BENEFICIAIRE.DOB_CODE=REPERE_BENEFICIAIRE.DOB_CODE) " & _
                            "WHERE SOCIETE_Beneficiaire.SOC_CODE=" & gintSocieteSelectionne
        End If


        ' These are inclusive text bounds, and an empty box leaves that side open. They apply the
        ' same way in both branches because each one ends inside a WHERE clause.
        If tesearchEuroVirBeneficiairesCodeBeneficiaireMin.Text <> "" Then
            lSQL = lSQL + " AND Beneficiaire.BENEF_CODE>='" & Replace(tesearchEuroVirBeneficiairesCodeBeneficiaireMin.Text, "'", "''") & "'"
        End If
        If tesearchEuroVirBeneficiairesCodeBeneficiaireMax.Text <> "" Then
            lSQL = lSQL + " AND Beneficiaire.BENEF_CODE<='" & Replace(tesearchEuroVirBeneficiairesCodeBeneficiaireMax.Text, "'", "''") & "'"
        End If
        If tesearchEuroVirBeneficiairesNomMin.Text <> "" Then
            lSQL = lSQL + " AND Beneficiaire.BENEF_RS>='" & Replace(tesearchEuroVirBeneficiairesNomMin.Text, "'", "''") & "'"
        End If
        If tesearchEuroVirBeneficiairesNomMax.Text <> "" Then
            lSQL = lSQL + " AND Beneficiaire.BENEF_RS<='" & Replace(tesearchEuroVirBeneficiairesNomMax.Text, "'", "''") & "'"
        End If
        ' Filters on the bank name from BANQUE, so it depends on the join with the bank table
        ' present in both branches.
        If tesearchEuroVirBeneficiairesBanqueMin.Text <> "" Then
            lSQL = lSQL + " AND BANQUE.BQE_NOM>='" & Replace(tesearchEuroVirBeneficiairesBanqueMin.Text, "'", "''") & "'"
        End If
        If tesearchEuroVirBeneficiairesBanqueMax.Text <> "" Then
            lSQL = lSQL + " AND BANQUE.BQE_NOM<='" & Replace(tesearchEuroVirBeneficiairesBanqueMax.Text, "'", "''") & "'"
        End If

        ' Grouping on ID_BENEF merges a beneficiary's several accounts or groups into one row.
        ' This is why every other column is aggregated with First().
        lSQL = lSQL & " GROUP BY Beneficiaire.ID_BENEF;"

        Return lSQL
    End Function

End Module
