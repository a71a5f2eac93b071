' Builds the SQL text behind four search panels: in-progress B2B direct debits, B2B mandates, bank
' statements and the entries of a statement. Each function reads the current state of its panel's
' combo boxes, check boxes and date or amount editors. It appends one WHERE fragment per active
' criterion and returns the string for a caller to run. The company and account come from the
' shared gintSocieteSelectionne and intCompteSelectionReleve. The statement and entry queries
' switch on IsBaseSQL(ModuleReleve.BDD()) between a SQL Server form and an Access form that uses
' IIF and FIRST. The entry query also leaves its unsorted text in the shared strRequeteSQL when it
' is built for edition.
Imports DevExpress.XtraLayout.Utils
Imports System.Drawing.Color
Imports System.Math
Imports ADODB
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraCharts
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.API.Native

Imports TurboDLL
Imports TurboDLL.Factory
Imports TurboDLL.Criteria
Imports TurboDLL.AccesModules
Imports TurboDLL.SQLHelper

Partial Module Recherche

    ''' <summary>
    ''' Returns the debit list for the company, filtered by recipient, group and the three status
    ''' check boxes. It returns Nothing when no status box is checked, so an empty status choice
    ''' gives no query rather than one listing every debit.
    ''' </summary>
    Private Function RechercheTraitementRechercheSDD_B2B_EN_COURS() As String

        'SI REMISE REDD_NUM IS NOT NULL et DD_EXECUTION >= MAINTENANT ALORS = RECU
        'SI REMISE REDD_NUM IS NOT NULL et DD_EXECUTION <= MAINTENANT ALORS = EXECUTE
        'SI REMISE REDD_NUM IS NULL ALORS EN ATTENTE DE SUPERVISION
        Dim blnAccessOu As Boolean = False
        ' NUM_REMISE reuses the NUM_REM alias defined just before it, which is Access IIF syntax.
        ' A remitted debit executing tomorrow gets NUM_REM 2 and NUM_REMISE 1. One executed
        ' yesterday keeps 2, and a debit with no remittance keeps 0. A remitted debit with a NULL
        ' execution date fails the IIF test and also keeps 2, matching the executed filter further
        ' down.
        Dim strRequete As String = "SELECT DISTINCT " &
                                   "DEBIT_DIRECT.DD_NUM, " &
                                   "DEBIT_DIRECT.DD_EXECUTION, " &
                                   "DEBIT_DIRECT.DD_MONTANT, " &
                                   "DEBIT_DIRECT.DD_REPERE, " &
                                   "DEBIT_DIRECT.DEST_CODE, " &
                                   "DEBIT_DIRECT.DD_RS, " &
                                   "DEBIT_DIRECT.DD_REF_ID, " &
                                   "IIF(DEBIT_DIRECT.REDD_NUM IS NULL,0,2) AS NUM_REM, " &
                                   "IIF(DEBIT_DIRECT.REDD_NUM IS NOT NULL and  DEBIT_DIRECT.DD_EXECUTION>" & FormaterDate(Today, False) & ",1,NUM_REM) AS NUM_REMISE, " &
                                   "DEBIT_DIRECT.DD_IBAN, " &
                                   "Banque.BQE_NOM AS DD_BQE_NOM, " &
                                   "Banque.BQE_CODEPAYS AS DD_BQE_CODEPAYS, " &
                                   "DEBIT_DIRECT.DD_RI AS DD_RI " &
                                   "FROM DEBIT_DIRECT, Domiciliation_DESTINATAIRE, Destinataire, Banque " &
                                   "WHERE DEBIT_DIRECT.DOD_CODE=Domiciliation_DESTINATAIRE.DOD_CODE " &
                                   "AND DEBIT_DIRECT.ID_DEST=Destinataire.ID_DEST " &
                                   "AND Domiciliation_DESTINATAIRE.ID_DEST=Destinataire.ID_DEST " &
                                   "AND Domiciliation_DESTINATAIRE.ID_BANQUE=Banque.ID_BANQUE " &
                                   "AND DEBIT_DIRECT.SOC_CODE=" & gintSocieteSelectionne.ToString


        ' A SelectedValue of -1 means every recipient, so no ID_DEST condition is added.
        If cboselectionEuroPrel_B2BEncoursCodeDest.SelectedValue <> -1 Then strRequete &= " AND DEBIT_DIRECT.ID_DEST=" & cboselectionEuroPrel_B2BEncoursCodeDest.SelectedValue

        ' "TOUS" is the all-groups entry; any other group text is quoted with single quotes
        ' doubled.
        If cboselectionEuroPrel_B2BEncoursGroupe.SelectedValue <> "TOUS" Then
            strRequete &= " AND DEBIT_DIRECT.DD_REPERE='" & Replace(cboselectionEuroPrel_B2BEncoursGroupe.SelectedValue.ToString, "'", "''") & "'"
        End If
        ' The status boxes are ORed inside one parenthesised group, and blnAccessOu records
        ' whether the opening "AND (" has been written. The first checked status opens the group
        ' unclosed, each later one adds a self-closed " OR (...)", and the final ");" closes the
        ' group.
        If ceselectionEuroPrel_B2BEncoursEnAttente.Checked Then
            strRequete &= " AND (DEBIT_DIRECT.REDD_NUM IS NULL"
            blnAccessOu = True
        End If
        ' A debit counts as not yet executed only when its execution date is strictly after today,
        ' so a debit executing today falls under the executed status.
        If ceselectionEuroPrel_B2BEncoursRemisEtNonExecutes.Checked And Not blnAccessOu Then
            strRequete &= " AND (DEBIT_DIRECT.REDD_NUM IS NOT NULL AND " & FormaterDate(Today, False) & "<DEBIT_DIRECT.DD_EXECUTION"
            blnAccessOu = True
        ElseIf ceselectionEuroPrel_B2BEncoursRemisEtNonExecutes.Checked And blnAccessOu Then
            strRequete &= " OR (DEBIT_DIRECT.REDD_NUM IS NOT NULL AND " & FormaterDate(Today, False) & "<DEBIT_DIRECT.DD_EXECUTION)"
        End If
        If ceselectionEuroPrel_B2BEncoursRemisEtExecutes.Checked And Not blnAccessOu Then
            strRequete &= " AND (DEBIT_DIRECT.REDD_NUM IS NOT NULL AND (" & FormaterDate(Today, False) & ">=DEBIT_DIRECT.DD_EXECUTION OR DEBIT_DIRECT.DD_EXECUTION IS NULL)"
            blnAccessOu = True
        ElseIf ceselectionEuroPrel_B2BEncoursRemisEtExecutes.Checked And blnAccessOu Then
            strRequete &= " OR (DEBIT_DIRECT.REDD_NUM IS NOT NULL AND (" & FormaterDate(Today, False) & ">=DEBIT_DIRECT.DD_EXECUTION OR DEBIT_DIRECT.DD_EXECUTION IS NULL))"
        End If

        ' When blnAccessOu is False no group was opened, so only the terminator is added.
        If Not blnAccessOu Then
            strRequete &= ";"
        Else
            strRequete &= ");"
        End If

        ' This check repeats the three status boxes rather than reading blnAccessOu, but both give
        ' the same answer here.
        If Not ceselectionEuroPrel_B2BEncoursEnAttente.Checked AndAlso Not ceselectionEuroPrel_B2BEncoursRemisEtNonExecutes.Checked AndAlso Not ceselectionEuroPrel_B2BEncoursRemisEtExecutes.Checked Then
            Return Nothing
        Else
            Return strRequete
        End If


    End Function

    ''' <summary>
    ''' Returns the B2B mandates of the selected company, limited to its B2B ICS codes. A
    ''' non-Nothing strRepere replaces the group lookup as the group filter.
    ''' </summary>
    Public Function RechercheTraitementRechercheSDD_B2B_GESTION_DES_MANDATS(Optional ByVal strRepere As String = Nothing) As String

        Dim strRequete As String = ""

        'récupération du groupe de transfert GTR
        If (CType(lueselectionEuroPrel_B2BGestionDesMandatsPourLeGroupe.EditValue, String).ToUpper <> "TOUS" AndAlso strRepere Is Nothing) OrElse (strRepere IsNot Nothing AndAlso strRepere <> "TOUS") Then

            ' REPERE_DESTINATAIRE is joined only in this branch. As an inner join it would
            ' otherwise repeat a mandate once per group of its domiciliation and drop
            ' domiciliations that have no group.
            strRequete = "SELECT MANDAT.ID_MANDAT AS ID_MANDAT, " &
                                        "MANDAT.DOD_CODE, " &
                                        "MANDAT_REF, " &
                                        "MANDAT_DATE_SIGN, " &
                                        "MANDAT_TERMINE, " &
                                        "ETAT_MANDAT, " &
                                        "MANDAT_TYPE, " &
                                        "DOD_AGENCE, " &
                                        "DEST_CODE, " &
                                        "DEST_RS, " &
                                        "DEST_AD1, " &
                                        "DEST_AD2, " &
                                        "DEST_CODEPAYS, " &
                                        "DEST_CP, " &
                                        "DEST_VILLE, " &
                                        "BQE_NOM, " &
                                        "BQE_BIC, " &
                                        "BQE_CODEPAYS, " &
                                        "DOD_IBAN, " &
                                        "MIGRATION, " &
                                        "MIGRATION_EFFECTUEE, " &
                                        "MANDAT_ICS, " &
                                        "OLD_CREDITOR_NAME, " &
                                        "OLD_CREDITOR_ICS, " &
                                        "ID_MANDAT_DEMAT, " &
                                        "DATE_CREATION, " &
                                        "MANDAT_LAST_DATE_USE " &
                                        "FROM MANDAT, " &
                                        "DOMICILIATION_DESTINATAIRE, " &
                                        "DESTINATAIRE, " &
                                        "BANQUE, " &
                                        "REPERE_DESTINATAIRE, " &
                                        "SOCIETE_DESTINATAIRE WHERE " &
                                        "MANDAT.DOD_CODE=DOMICILIATION_DESTINATAIRE.DOD_CODE " &
                                        "AND DOMICILIATION_DESTINATAIRE.ID_DEST=DESTINATAIRE.ID_DEST " &
                                        "AND DOMICILIATION_DESTINATAIRE.DOD_CODE=REPERE_DESTINATAIRE.DOD_CODE " &
                                        "AND BANQUE.ID_BANQUE=DOMICILIATION_DESTINATAIRE.ID_BANQUE " &
                                        "AND SOCIETE_DESTINATAIRE.ID_DEST = DESTINATAIRE.ID_DEST "
        Else

            ' Same column list as above but without REPERE_DESTINATAIRE, used when every group is
            ' wanted.
            strRequete = "SELECT MANDAT.ID_MANDAT AS ID_MANDAT, " &
                                        "MANDAT.DOD_CODE, " &
                                        "MANDAT_REF, " &
                                        "MANDAT_DATE_SIGN, " &
                                        "MANDAT_TERMINE, " &
                                        "ETAT_MANDAT, " &
                                        "MANDAT_TYPE, " &
                                        "DOD_AGENCE, " &
                                        "DEST_CODE, " &
                                        "DEST_RS, " &
                                        "DEST_AD1, " &
                                        "DEST_AD2, " &
                                        "DEST_CODEPAYS, " &
                                        "DEST_CP, " &
                                        "DEST_VILLE, " &
                                        "BQE_NOM, " &
                                        "BQE_BIC, " &
                                        "BQE_CODEPAYS, " &
                                        "DOD_IBAN, " &
                                        "MIGRATION, " &
                                        "MIGRATION_EFFECTUEE, " &
                                        "MANDAT_ICS, " &
                                        "OLD_CREDITOR_NAME, " &
                                        "OLD_CREDITOR_ICS, " &
                                        "ID_MANDAT_DEMAT, " &
                                        "DATE_CREATION, " &
                                        "MANDAT_LAST_DATE_USE " &
                                        "FROM MANDAT, " &
                                        "DOMICILIATION_DESTINATAIRE, " &
                                        "DESTINATAIRE, " &
                                        "BANQUE, " &
                                        "SOCIETE_DESTINATAIRE WHERE " &
                                        "MANDAT.DOD_CODE=DOMICILIATION_DESTINATAIRE.DOD_CODE " &
                                        "AND DOMICILIATION_DESTINATAIRE.ID_DEST=DESTINATAIRE.ID_DEST " &
                                        "AND BANQUE.ID_BANQUE=DOMICILIATION_DESTINATAIRE.ID_BANQUE " &
                                        "AND SOCIETE_DESTINATAIRE.ID_DEST = DESTINATAIRE.ID_DEST "
        End If

        ' Same decision as the branch above, so a DEST_REPERE condition is appended exactly when
        ' REPERE_DESTINATAIRE was joined; strRepere wins over the lookup.
        If strRepere IsNot Nothing AndAlso strRepere <> "TOUS" Then
            strRequete &= " AND REPERE_DESTINATAIRE.DEST_REPERE='" & Replace(strRepere, "'", "''") & "'"
        ElseIf CType(lueselectionEuroPrel_B2BGestionDesMandatsPourLeGroupe.EditValue, String).ToUpper <> "TOUS" AndAlso strRepere Is Nothing Then
            ' The comparison used the upper-cased value, but the filter uses the lookup value in
            ' its own case.
            strRequete &= " AND REPERE_DESTINATAIRE.DEST_REPERE='" & Replace(lueselectionEuroPrel_B2BGestionDesMandatsPourLeGroupe.EditValue.ToString, "'", "''") & "'"
        End If

        strRequete &= " AND SOCIETE_DESTINATAIRE.SOC_CODE = " & gintSocieteSelectionne

        ' Keeps only mandates whose ICS is one of the company's B2B ICS codes, joined into a
        ' quoted, comma-separated list for the IN clause.
        strRequete &= " AND MANDAT_ICS IN (" & ListOfStringToListWithComma(GetIcsFromSociete(gintSocieteSelectionne, "B2B"), ", ", "'", True) & ")"

        Return strRequete

    End Function

    ''' <summary>
    ''' Returns the statements of the selected bank account with a count of their plain entries,
    ''' filtered by month and by date range. It keeps statement types 0 and 1 only.
    ''' </summary>
    Private Function RechercheTraitementRechercheREL_RELEVE() As String

        Dim dateMois As DateTime

        ' If the month combo's value cannot be converted to a date, the month filter falls back to
        ' the current month.
        Try
            dateMois = CDate(cboselectionReleveExtraitsMois.SelectedValue)
        Catch ex As Exception
            dateMois = Now
        End Try

        Dim strRequete As String

        ' The LEFT JOIN plus the "IS NULL" alternatives keep statements without entries, and
        ' Count(Ecriture.ECR_NUM) gives them 0. A statement with three entries, one of them
        ' ECR_05<>0, shows 2. A statement whose entries all fail those tests has no surviving row
        ' and is not listed.
        If IsBaseSQL(ModuleReleve.BDD()) Then
            strRequete = "SELECT Releve.REL_NUM AS REL_NUM, Releve.REL_DATE_DEBUT AS REL_DATE_DEBUT, " _
                    & " Releve.REL_SOLDE_DEBUT AS REL_SOLDE_DEBUT, " _
                    & " Releve.REL_DATE_FIN AS REL_DATE_FIN, Releve.REL_SOLDE_FIN AS REL_SOLDE_FIN, " _
                    & "Count(Ecriture.ECR_NUM) As NB_ECRITURES, REL_DEVISE AS REL_DEVISE FROM Releve LEFT JOIN Ecriture ON Releve.REL_NUM=Ecriture.REL_NUM " _
                    & "WHERE Releve.DOS_CODE=" & cboselectionReleveExtraitsCompteBancaire.SelectedValue & " AND (ECRITURE.ECR_05=0 OR ECRITURE.ECR_05 IS NULL) AND " _
                    & "(ECRITURE.ECR_COMMENTAIRE=0 OR ECRITURE.ECR_COMMENTAIRE IS NULL) AND (Releve.REL_TYPE_RELEVE=" & 0 _
                    & " OR  Releve.REL_TYPE_RELEVE=" & 1 & ") "

            ' A statement matches if it starts or ends in the chosen month and year, so one
            ' running 28 January to 3 February appears under both January and February.
            If ceselectionReleveExtraitsPourLeMois.Checked Then
                strRequete &= "AND ((Month(Releve.REL_DATE_DEBUT)=" & dateMois.Month & " AND Year(Releve.REL_DATE_DEBUT)=" & dateMois.Year & ") " _
                           & "Or (Month(Releve.REL_DATE_FIN)=" & dateMois.Month & " AND Year(Releve.REL_DATE_FIN)=" & dateMois.Year & ")) "
            End If


            ' With both bounds the statement must lie wholly inside the range; with one bound only
            ' that side is tested; with neither no range condition is added. This filter is ANDed
            ' with the month filter when both boxes are checked.
            If ceselectionReleveExtraitsDu.Checked Then

                If ceselectionReleveExtraitsDateMin.Checked And ceselectionReleveExtraitsDateMax.Checked Then

                    strRequete &= "AND (Releve.REL_DATE_DEBUT>=" & FormaterDate(deselectionReleveExtraitsDateMin.DateTime, False) & " " _
                               & "AND Releve.REL_DATE_FIN <=" & FormaterDate(deselectionReleveExtraitsDateMax.DateTime, False) & ") "

                ElseIf ceselectionReleveExtraitsDateMin.Checked And Not ceselectionReleveExtraitsDateMax.Checked Then

                    strRequete &= "AND Releve.REL_DATE_DEBUT>=" & FormaterDate(deselectionReleveExtraitsDateMin.DateTime, False) & " "

                ElseIf Not ceselectionReleveExtraitsDateMin.Checked And ceselectionReleveExtraitsDateMax.Checked Then

                    strRequete &= "AND Releve.REL_DATE_FIN <=" & FormaterDate(deselectionReleveExtraitsDateMax.DateTime, False) & " "

                End If

            End If
            ' SQL Server needs every non-aggregated column in GROUP BY, so all selected Releve
            ' columns are listed.
            strRequete &= "GROUP BY RELEVE.REL_NUM, RELEVE.REL_DATE_DEBUT, RELEVE.REL_SOLDE_DEBUT, RELEVE.REL_DATE_FIN, RELEVE.REL_SOLDE_FIN, RELEVE.REL_DEVISE ;"
        Else
            ' The Access form wraps each statement column in FIRST so it can group on REL_NUM
            ' alone. The filters below duplicate the SQL Server branch and must be changed in both
            ' places.
            strRequete = "SELECT FIRST(Releve.REL_NUM) AS REL_NUM, FIRST(Releve.REL_DATE_DEBUT) AS REL_DATE_DEBUT, " _
                    & "FIRST(Releve.REL_SOLDE_DEBUT) AS REL_SOLDE_DEBUT, " _
                    & "FIRST(Releve.REL_DATE_FIN) AS REL_DATE_FIN, FIRST(Releve.REL_SOLDE_FIN) AS REL_SOLDE_FIN, " _
                    & "Count(Ecriture.ECR_NUM) As NB_ECRITURES, FIRST(REL_DEVISE) AS REL_DEVISE FROM Releve LEFT JOIN Ecriture ON Releve.REL_NUM=Ecriture.REL_NUM " _
                    & "WHERE Releve.DOS_CODE=" & cboselectionReleveExtraitsCompteBancaire.SelectedValue & " AND (ECRITURE.ECR_05=0 OR ECRITURE.ECR_05 IS NULL) AND " _
                    & "(ECRITURE.ECR_COMMENTAIRE=0 OR ECRITURE.ECR_COMMENTAIRE IS NULL) AND (Releve.REL_TYPE_RELEVE=" & 0 _
                    & " OR  Releve.REL_TYPE_RELEVE=" & 1 & ") "

            If ceselectionReleveExtraitsPourLeMois.Checked Then
                strRequete &= "AND ((Month(Releve.REL_DATE_DEBUT)=" & dateMois.Month & " AND Year(Releve.REL_DATE_DEBUT)=" & dateMois.Year & ") " _
                           & "Or (Month(Releve.REL_DATE_FIN)=" & dateMois.Month & " AND Year(Releve.REL_DATE_FIN)=" & dateMois.Year & ")) "
            End If


            If ceselectionReleveExtraitsDu.Checked Then

                If ceselectionReleveExtraitsDateMin.Checked And ceselectionReleveExtraitsDateMax.Checked Then

                    strRequete &= "AND (Releve.REL_DATE_DEBUT>=" & FormaterDate(deselectionReleveExtraitsDateMin.DateTime, False) & " " _
                               & "AND Releve.REL_DATE_FIN <=" & FormaterDate(deselectionReleveExtraitsDateMax.DateTime, False) & ") "

                ElseIf ceselectionReleveExtraitsDateMin.Checked And Not ceselectionReleveExtraitsDateMax.Checked Then

                    strRequete &= "AND Releve.REL_DATE_DEBUT>=" & FormaterDate(deselectionReleveExtraitsDateMin.DateTime, False) & " "

                ElseIf Not ceselectionReleveExtraitsDateMin.Checked And ceselectionReleveExtraitsDateMax.Checked Then

                    strRequete &= "AND Releve.REL_DATE_FIN <=" & FormaterDate(deselectionReleveExtraitsDateMax.DateTime, False) & " "

                End If

            End If
            ' Access groups on REL_NUM only; the other statement columns come through FIRST.
            strRequete &= "GROUP BY RELEVE.REL_NUM;"
        End If
        Return strRequete

    End Function

    ''' <summary>
    ''' Returns the sorted entry query for the current account. The realised/forecast and
    ''' complementary filters are always applied. The amount, date, text and operation-type criteria
    ''' are added only when blnRequetePourEdition is True and the search panel is active.
    ''' </summary>
    Friend Function RechercheTraitementRechercheREL_ECRITURES(Optional ByVal blnRequetePourEdition As Boolean = False) As String

        ' Access form, replacing a NULL ECR_PREV with 0 through IIF; it is overwritten below when
        ' the database is SQL Server.
        Dim strRequete As String = "SELECT Ecriture.ECR_NUM, Ecriture.ECR_NUM_04, Ecriture.REL_NUM, " _
                       & "Ecriture.ECR_DATEOPE, Ecriture.ECR_LIBELLE, Ecriture.ECR_REF, Ecriture.ECR_COMPL, " _
                       & "Ecriture.ECR_NUMPIECE, Ecriture.ECR_DATEVAL, Ecriture.ECR_MONTANT_TRANSMIS, " _
                       & "Ecriture.ECR_05, IIF(Ecriture.ECR_PREV IS NULL, 0, Ecriture.ECR_PREV) As ECR_PREV, Ecriture.ECR_CODEOPE, " _
                       & "Ecriture.ECR_MOTIF_REJET, " _
                       & "Ecriture.ECR_EXO, Ecriture.DOS_CODE, " _
                       & "(Ecriture.ECR_LIBELLE + ' / ' + Ecriture.ECR_REF) As LIBREF, Ecriture.ECR_NUM_04, " _
                       & "Releve.REL_TYPE_RELEVE, Ecriture.ECR_05_CODE, Ecriture.ECR_COMMENTAIRE " _
                       & "FROM Ecriture LEFT JOIN RELEVE ON ECRITURE.REL_NUM = RELEVE.REL_NUM WHERE Ecriture.DOS_CODE = " & intCompteSelectionReleve & " "

        If IsBaseSQL(ModuleReleve.BDD()) Then
            ' SQL Server form of the same select, using CASE instead of IIF for ECR_PREV.
            strRequete = "SELECT Ecriture.ECR_NUM, Ecriture.ECR_NUM_04,  Ecriture.REL_NUM,  " _
                        & "Ecriture.ECR_DATEOPE, Ecriture.ECR_LIBELLE,  Ecriture.ECR_REF,  " _
                        & "Ecriture.ECR_COMPL, Ecriture.ECR_NUMPIECE, Ecriture.ECR_DATEVAL, " _
                        & "Ecriture.ECR_MONTANT_TRANSMIS, Ecriture.ECR_05,  (CASE WHEN Ecriture.ECR_PREV IS NULL THEN 0 ELSE Ecriture.ECR_PREV END) AS ECR_PREV, " _
                        & "Ecriture.ECR_CODEOPE, " _
                        & " Ecriture.ECR_MOTIF_REJET, " _
                        & "Ecriture.ECR_EXO, Ecriture.DOS_CODE, " _
                        & "(Ecriture.ECR_LIBELLE + ' / ' + Ecriture.ECR_REF) As LIBREF, " _
                        & " Ecriture.ECR_NUM_04, Releve.REL_TYPE_RELEVE, " _
                        & "Ecriture.ECR_05_CODE, Ecriture.ECR_COMMENTAIRE  FROM Ecriture LEFT JOIN RELEVE ON ECRITURE.REL_NUM = RELEVE.REL_NUM " _
                        & "WHERE Ecriture.DOS_CODE = " & intCompteSelectionReleve
        End If

        ' ECR_PREV 0 or NULL marks a realised entry and -1 a forecast one. With neither box
        ' checked, "ECR_NUM IS NULL" excludes every entry that has a number.
        If ceselectionReleveEcrituresAfficherEcrituresRealisees.Checked And ceselectionReleveEcrituresAfficherEcrituresPrevisionnelles.Checked Then
            strRequete &= "AND (Ecriture.ECR_PREV=0 OR Ecriture.ECR_PREV IS NULL OR Ecriture.ECR_PREV=-1) "
        ElseIf ceselectionReleveEcrituresAfficherEcrituresRealisees.Checked And Not ceselectionReleveEcrituresAfficherEcrituresPrevisionnelles.Checked Then
            strRequete &= "AND (Ecriture.ECR_PREV=0 OR Ecriture.ECR_PREV IS NULL) "
        ElseIf Not ceselectionReleveEcrituresAfficherEcrituresRealisees.Checked And ceselectionReleveEcrituresAfficherEcrituresPrevisionnelles.Checked Then
            strRequete &= "AND Ecriture.ECR_PREV=-1 "
        ElseIf Not ceselectionReleveEcrituresAfficherEcrituresRealisees.Checked And Not ceselectionReleveEcrituresAfficherEcrituresPrevisionnelles.Checked Then
            strRequete &= "AND Ecriture.ECR_NUM IS NULL "
        End If

        ' While the complementary box is disabled, entries with ECR_05 or ECR_COMMENTAIRE set are
        ' always hidden. While it is enabled, they are hidden only when it is unchecked.
        If ceselectionReleveEcrituresAfficherEcrituresComplementaires.Enabled Then
            If Not ceselectionReleveEcrituresAfficherEcrituresComplementaires.Checked Then
                strRequete &= "AND Ecriture.ECR_05=0 AND Ecriture.ECR_COMMENTAIRE=0 "
            End If
        Else
            strRequete &= "AND Ecriture.ECR_05=0 AND Ecriture.ECR_COMMENTAIRE=0 "
        End If

        ' These criteria come from the search panel and are applied only for the edition query
        ' when the REL_ECRITURES search status is on.
        If blnRequetePourEdition AndAlso AfficherRecherche.StatusRecherche(ModuleReleve.REL_ECRITURES) Then

            ' getMontant returns text, and "0" means the bound is unused, so a bound of exactly
            ' zero cannot be set. With min "100" and max "0", only ">= 100" is added.
            If Not tmsearchReleveEcrituresMontantMin.getMontant() = "0" Or Not tmsearchReleveEcrituresMontantMax.getMontant() = "0" Then

                If Not tmsearchReleveEcrituresMontantMin.getMontant() = "0" And Not tmsearchReleveEcrituresMontantMax.getMontant() = "0" Then
                    strRequete &= "AND (Ecriture.ECR_MONTANT_TRANSMIS BETWEEN " & tmsearchReleveEcrituresMontantMin.getMontant() & " And " & tmsearchReleveEcrituresMontantMax.getMontant() & ") "

                ElseIf tmsearchReleveEcrituresMontantMin.getMontant() <> "0" Then
                    strRequete &= "AND (Ecriture.ECR_MONTANT_TRANSMIS>= " & tmsearchReleveEcrituresMontantMin.getMontant() & ") "

                ElseIf tmsearchReleveEcrituresMontantMax.getMontant() <> "0" Then
                    strRequete &= "AND (Ecriture.ECR_MONTANT_TRANSMIS<= " & tmsearchReleveEcrituresMontantMax.getMontant() & ") "
                End If
            End If

            ' The ElseIf order covers the three cases: both dates give BETWEEN, only min gives >=,
            ' and only max gives <=.
            If cesearchReleveEcrituresDateOpeMin.Checked Or cesearchReleveEcrituresDateOpeMax.Checked Then

                If cesearchReleveEcrituresDateOpeMin.Checked And cesearchReleveEcrituresDateOpeMax.Checked Then
                    strRequete &= "AND (Ecriture.ECR_DATEOPE BETWEEN " & FormaterDate(desearchReleveEcrituresDateOpeMin.DateTime, False) _
                               & " AND " & FormaterDate(desearchReleveEcrituresDateOpeMax.DateTime, False) & ") "

                ElseIf Not cesearchReleveEcrituresDateOpeMax.Checked Then
                    strRequete &= "AND (Ecriture.ECR_DATEOPE>= " & FormaterDate(desearchReleveEcrituresDateOpeMin.DateTime, False) & ") "

                ElseIf Not cesearchReleveEcrituresDateOpeMin.Checked Then
                    strRequete &= "AND (Ecriture.ECR_DATEOPE<= " & FormaterDate(desearchReleveEcrituresDateOpeMax.DateTime, False) & ") "

                End If

            End If

            ' Same three-case pattern as the operation date, applied to the value date.
            If cesearchReleveEcrituresDateValMin.Checked Or cesearchReleveEcrituresDateValMax.Checked Then

                If cesearchReleveEcrituresDateValMin.Checked And cesearchReleveEcrituresDateValMax.Checked Then
                    strRequete &= "AND (Ecriture.ECR_DATEVAL BETWEEN " & FormaterDate(desearchReleveEcrituresDateValMin.DateTime, False) _
                               & " AND " & FormaterDate(desearchReleveEcrituresDateValMax.DateTime, False) & ") "

                ElseIf Not cesearchReleveEcrituresDateValMax.Checked Then
                    strRequete &= "AND (Ecriture.ECR_DATEVAL>= " & FormaterDate(desearchReleveEcrituresDateValMin.DateTime, False) & ") "

                ElseIf Not cesearchReleveEcrituresDateValMin.Checked Then
                    strRequete &= "AND (Ecriture.ECR_DATEVAL<= " & FormaterDate(desearchReleveEcrituresDateValMax.DateTime, False) & ") "

                End If

            End If

            ' The piece number matches as a substring anywhere in ECR_NUMPIECE.
            If tansearchReleveEcrituresNumPiece.Text <> "" Then
                strRequete &= "AND (Ecriture.ECR_NUMPIECE LIKE '%" & Replace(tansearchReleveEcrituresNumPiece.Text, "'", "''") & "%') "
            End If

            ' The one text box is searched as a substring in the reference, the label and the
            ' complement, ORed together.
            If tansearchReleveEcrituresLibRefCommentaire.Text <> "" Then

                strRequete &= "AND (Ecriture.ECR_REF LIKE '%" & Replace(tansearchReleveEcrituresLibRefCommentaire.Text, "'", "''") & "%' " _
                            & "OR Ecriture.ECR_LIBELLE LIKE '%" & Replace(tansearchReleveEcrituresLibRefCommentaire.Text, "'", "''") & "%' " _
                            & "OR Ecriture.ECR_COMPL LIKE '%" & Replace(tansearchReleveEcrituresLibRefCommentaire.Text, "'", "''") & "%') "

            End If

            ' "-1" is the all-types entry; an empty combo text also leaves the detailed type
            ' unfiltered.
            If cbosearchReleveEcrituresTypeOpeDetaille.SelectedValue <> "-1" And cbosearchReleveEcrituresTypeOpeDetaille.Text <> Nothing Then
                strRequete &= "AND (Ecriture.ECR_CODEOPE= '" & Replace(CStr(cbosearchReleveEcrituresTypeOpeDetaille.SelectedValue), "'", "''") & "') "
            End If

            ' For the two "Divers" choices, the codes listed in GROUPE_OPERATION are excluded. The
            ' list is built only when that table returns exactly 14 rows, and NULL or empty codes
            ' are skipped. Codes are joined unquoted.
            If cbosearchReleveEcrituresTypeOpeGroupe.SelectedValue <> "-1" Then
                Dim dtOpeAQOOuA6D5 As DataTable
                Dim strCodeOpeAQOOuA6D5 As String = ""
                ' This overwrites the shared strRequeteSQL; it is set again below because this
                ' block runs only when blnRequetePourEdition is True.
                strRequeteSQL = "SELECT ECR_CODEOPE FROM GROUPE_OPERATION;"
                dtOpeAQOOuA6D5 = RecupererDonneesBase(strRequeteSQL, ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)
                If dtOpeAQOOuA6D5.Rows.Count = 14 Then

                    For Each drOpeAQOOuA6D5 As DataRow In dtOpeAQOOuA6D5.Rows
                        If drOpeAQOOuA6D5("ECR_CODEOPE") IsNot DBNull.Value AndAlso CType(drOpeAQOOuA6D5("ECR_CODEOPE"), String) <> "" Then
                            If strCodeOpeAQOOuA6D5 <> "" Then strCodeOpeAQOOuA6D5 &= ", "
                            strCodeOpeAQOOuA6D5 &= CType(drOpeAQOOuA6D5("ECR_CODEOPE"), String)
                        End If
                    Next
                End If

                ' An amount of zero satisfies both the credit (>=0) and debit (<=0) tests, so such
                ' an entry can appear under either choice. Any other group puts its SelectedValue
                ' straight into the IN list.
                Select Case cbosearchReleveEcrituresTypeOpeGroupe.Text
                    Case "Divers crédit"
                        strRequete &= " AND Ecriture.ECR_MONTANT_TRANSMIS>=0 AND Ecriture.ECR_CODEOPE NOT IN (" & strCodeOpeAQOOuA6D5 & ")"
                    Case "Divers débit"
                        strRequete &= " AND Ecriture.ECR_MONTANT_TRANSMIS<=0 AND Ecriture.ECR_CODEOPE NOT IN (" & strCodeOpeAQOOuA6D5 & ")"
                    Case Else
                        strRequete &= " AND Ecriture.ECR_CODEOPE In (" & cbosearchReleveEcrituresTypeOpeGroupe.SelectedValue & ")"
                End Select

            End If

        End If

        ' The caller gets the sorted query while the shared strRequeteSQL keeps the same text
        ' without ORDER BY.
        If blnRequetePourEdition Then
            strRequeteSQL = strRequete
        End If

        Dim strRequeteClassement As String = String.Empty
        ' Entries are sorted by ECR_NUM_04 then ECR_NUM. SQL Server gets table-qualified names and
        ' Access the bare column names.
        If IsBaseSQL(ModuleReleve.BDD()) Then
            strRequeteClassement = strRequete & " ORDER BY ECRITURE.ECR_NUM_04 ASC, ECRITURE.ECR_NUM ASC"
        Else
            strRequeteClassement = strRequete & " ORDER BY ECR_NUM_04 ASC, ECR_NUM ASC"
        End If

        Return strRequeteClassement

    End Function

End Module
