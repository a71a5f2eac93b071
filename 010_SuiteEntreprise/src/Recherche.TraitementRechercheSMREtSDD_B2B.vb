' Builds SQL SELECT strings for the SMR and SDD B2B tabs from the current state of their filter
' controls. Each builder starts from a fixed SELECT limited to the company in
' gintSocieteSelectionne and then adds one AND clause for each control that has a value. Text that
' is typed or selected has its single quotes doubled, and dates go through
' TurboDLL.General.FormaterDate. Several builders return Nothing when the selection cannot produce
' a query, so a caller must check for Nothing before running the string. The automatic-generation
' builder also changes the ICS lookup's value before reading it, so calling it changes what the
' screen shows.
Imports System.Data.SqlClient
Imports SuiteEntreprise.Common
Imports ControlUtil
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns

Partial Module Recherche

    '************************************************************************************ FIN EUROPREL *************

    Private Function RechercheTraitementRechercheSMR_EN_COURS() As String
        ' Starts False and becomes True once one of the three status boxes has opened the
        ' bracketed status group. Later boxes then join that group with OR instead of AND, and the
        ' terminator at the end knows it must close the bracket.
        Dim bvarPasDeOR As Boolean = False
        Dim chainerequete As String

        ' NUM_REM is 0 when REDRE_NUM is null and 2 otherwise. NUM_REMISE replaces it with 1 when
        ' REDRE_NUM is set and DRE_EXECUTION is after today. A remitted request executing tomorrow
        ' gets 1. One executed yesterday, or one with no execution date, gets 2, because the
        ' comparison with a null date is not true and the IIF falls back to NUM_REM. These three
        ' codes line up with the three status boxes below.
        chainerequete = "SELECT DISTINCT DEMANDE_REGLEMENT.DRE_NUM, DEMANDE_REGLEMENT.DRE_EXECUTION, " & _
        "DEMANDE_REGLEMENT.DRE_MONTANT, DEMANDE_REGLEMENT.DRE_REPERE, DEMANDE_REGLEMENT.DEST_CODE, " & _
        "DEMANDE_REGLEMENT.DRE_RS, DEMANDE_REGLEMENT.DRE_REF_ID, IIF(DEMANDE_REGLEMENT.REDRE_NUM IS NULL,0,2) AS NUM_REM, " & _
        "IIF(DEMANDE_REGLEMENT.REDRE_NUM IS NOT NULL and  DEMANDE_REGLEMENT.DRE_EXECUTION>" & TurboDLL.General.FormaterDate(Today) & ",1,NUM_REM) AS NUM_REMISE, DEMANDE_REGLEMENT.DRE_IBAN, Banque.BQE_NOM AS DRE_BQE_NOM, Banque.BQE_CODEPAYS AS DRE_BQE_CODEPAYS, DEMANDE_REGLEMENT.DRE_RI AS DRE_RI " & _
        "FROM DEMANDE_REGLEMENT, Domiciliation_DESTINATAIRE, Destinataire, Banque " & _
        "WHERE DEMANDE_REGLEMENT.DOD_CODE=Domiciliation_DESTINATAIRE.DOD_CODE AND " & _
        "DEMANDE_REGLEMENT.ID_DEST=Destinataire.ID_DEST AND Domiciliation_DESTINATAIRE.ID_DEST=Destinataire.ID_DEST " & _
        "AND Domiciliation_DESTINATAIRE.ID_BANQUE=Banque.ID_BANQUE AND DEMANDE_REGLEMENT.SOC_CODE=" & gintSocieteSelectionne.ToString
        ' A selected value of -1 adds no destination filter. Any other value is converted to a
        ' number and compared with ID_DEST.
        If CDbl(cboselectionSMREncoursCodeDest.SelectedValue) <> -1 Then
            chainerequete = chainerequete & " AND DEMANDE_REGLEMENT.ID_DEST=" & CDbl(cboselectionSMREncoursCodeDest.SelectedValue)
        End If

        ' DRE_REPERE must equal the selected group exactly, unless the selection is TOUS.
        If CStr(cboselectionSMREncoursGroupe.SelectedValue) <> "TOUS" Then
            chainerequete = chainerequete & " AND DEMANDE_REGLEMENT.DRE_REPERE='" & Replace(cboselectionSMREncoursGroupe.SelectedValue.ToString, "'", "''") & "'"
        End If

        ' Each checked status box adds one condition on REDRE_NUM and DRE_EXECUTION. The first
        ' checked box opens the group with " AND (", and later boxes add " OR (...)" inside it.
        ' For example, with the first and third boxes checked, the tail becomes AND (REDRE_NUM IS
        ' NULL OR (REDRE_NUM IS NOT NULL AND (today>=DRE_EXECUTION OR DRE_EXECUTION IS NULL)))
        ' once it is closed below.
        If ceselectionSMREncoursEnAttente.Checked Then
            chainerequete = chainerequete & " AND (DEMANDE_REGLEMENT.REDRE_NUM IS NULL"
            bvarPasDeOR = True
        End If
        ' When this box opens the group, its condition is left without a closing bracket, because
        ' the shared bracket closes it at the end. In the OR form the condition carries its own
        ' closing bracket.
        If ceselectionSMREncoursRemisEtNonExecutes.Checked And bvarPasDeOR = False Then
            chainerequete = chainerequete & " AND (DEMANDE_REGLEMENT.REDRE_NUM IS NOT NULL AND " & TurboDLL.General.FormaterDate(Today) & "<DEMANDE_REGLEMENT.DRE_EXECUTION"
            bvarPasDeOR = True
        ElseIf ceselectionSMREncoursRemisEtNonExecutes.Checked And bvarPasDeOR = True Then
            chainerequete = chainerequete & " OR (DEMANDE_REGLEMENT.REDRE_NUM IS NOT NULL AND " & TurboDLL.General.FormaterDate(Today) & "<DEMANDE_REGLEMENT.DRE_EXECUTION)"
        End If
        ' The executed case includes remitted requests with no execution date, which matches
        ' NUM_REMISE giving them 2.
        If ceselectionSMREncoursRemisEtExecutes.Checked And bvarPasDeOR = False Then
            chainerequete = chainerequete & " AND (DEMANDE_REGLEMENT.REDRE_NUM IS NOT NULL AND (" & TurboDLL.General.FormaterDate(Today) & ">=DEMANDE_REGLEMENT.DRE_EXECUTION OR DEMANDE_REGLEMENT.DRE_EXECUTION IS NULL)"
            bvarPasDeOR = True
        ElseIf ceselectionSMREncoursRemisEtExecutes.Checked And bvarPasDeOR = True Then
            chainerequete = chainerequete & " OR (DEMANDE_REGLEMENT.REDRE_NUM IS NOT NULL AND (" & TurboDLL.General.FormaterDate(Today) & ">=DEMANDE_REGLEMENT.DRE_EXECUTION OR DEMANDE_REGLEMENT.DRE_EXECUTION IS NULL))"
        End If

        ' The closing bracket is added only when a status box opened one; otherwise the string
        ' just gets its semicolon.
        If bvarPasDeOR = False Then
            chainerequete = chainerequete & ";"
        Else
            chainerequete = chainerequete & ");"
        End If

        ' If no status box is checked, the built string is thrown away and Nothing is returned. An
        ' empty status selection therefore yields no query at all, not one that lists every
        ' request.
        If ceselectionSMREncoursEnAttente.Checked = False _
            AndAlso ceselectionSMREncoursRemisEtNonExecutes.Checked = False _
            AndAlso ceselectionSMREncoursRemisEtExecutes.Checked = False Then
            RechercheTraitementRechercheSMR_EN_COURS = Nothing
        Else
            RechercheTraitementRechercheSMR_EN_COURS = chainerequete
        End If
    End Function

    '****************************************************************************************************************
    Public Function RechercheTraitementRechercheSMR_SUIVI_DE_FLUX(Optional ByVal strRepere As String = Nothing) As String
        ' Holds the query for remitted requests only (REDRE_NUM IS NOT NULL), including the
        ' acceptance, payment and expiry columns.
        Dim chainerequete As String

        ' Unlike the other builders, this one reads no screen control and ends right after the
        ' company condition with no semicolon, so further AND clauses can still be appended to the
        ' result.
        chainerequete = "SELECT DISTINCT DEMANDE_REGLEMENT.DRE_NUM, DEMANDE_REGLEMENT.DRE_COMMENTAIRE, DEMANDE_REGLEMENT.DRE_EXECUTION, DEMANDE_REGLEMENT.DRE_MONTANT, DEMANDE_REGLEMENT.DRE_REPERE, DEMANDE_REGLEMENT.DEST_CODE, DEMANDE_REGLEMENT.DRE_RS, DEMANDE_REGLEMENT.DRE_REF_ID, DEMANDE_REGLEMENT.PAYE, DEMANDE_REGLEMENT.DATE_ACCEPTE, DEMANDE_REGLEMENT.MONTANT_ACCEPTE, DEMANDE_REGLEMENT.ETAT_DRE, DEMANDE_REGLEMENT.DRE_EXPIRATION, DEMANDE_REGLEMENT.DRE_QXBAN, DEMANDE_REGLEMENT.DRE_IBAN, DEMANDE_REGLEMENT.DATE_PAYE, DEMANDE_REGLEMENT.MONTANT_PAYE, Banque.BQE_NOM AS DRE_BQE_NOM, Banque.BQE_CODEPAYS AS DRE_BQE_CODEPAYS, DEMANDE_REGLEMENT.DRE_RI AS DRE_RI " & _
            "FROM DEMANDE_REGLEMENT, Domiciliation_DESTINATAIRE, Destinataire, Banque " & _
            "WHERE DEMANDE_REGLEMENT.DOD_CODE=Domiciliation_DESTINATAIRE.DOD_CODE AND " & _
            "DEMANDE_REGLEMENT.ID_DEST=Destinataire.ID_DEST AND Domiciliation_DESTINATAIRE.ID_DEST=Destinataire.ID_DEST AND REDRE_NUM IS NOT NULL " & _
            "AND Domiciliation_DESTINATAIRE.ID_BANQUE=Banque.ID_BANQUE AND DEMANDE_REGLEMENT.SOC_CODE=" & gintSocieteSelectionne.ToString
        Return chainerequete
    End Function
    '******************************************************************************************************************

    Private Function RechercheTraitementRechercheSMR_INFORMATIONS_COMPLEMENTAIRES() As String

        ' Returns the selected information type itself rather than a query; the value is converted
        ' implicitly to String.
        RechercheTraitementRechercheSMR_INFORMATIONS_COMPLEMENTAIRES = cboselectionSMRInfoComplTypeInformations.SelectedValue
    End Function
        '******************************************************************************************************************SDD ********
    '******************************************************************************************************************

    Private Function RechercheTraitementRechercheSDD_B2B_EN_ATTENTE() As String
        ' strupdate accumulates the SELECT for direct debits that have no REDD_NUM yet, filtered
        ' by company, execution date and ICS.
        Dim strupdate As String
        '**************   variables de stock de données pour la commande update

        '******************************************************************************************************************
        strupdate = "SELECT DD_NUM, DEST_CODE, DD_RS, DD_MONTANT, DD_EXECUTION, DD_BQE_NOM, DD_REF_ID, DD_AGENCE, DD_IBAN, DD_DEST_CODEPAYS, DD_BQE_BIC, " & _
                    "DD_BQE_CODEPAYS, DD_AD1, DD_AD2, DD_REPERE, DD_RI, DD_ECO, DD_CODEPAYS_BDF, DD_DEST_REF, "
        ' The LEFT JOIN keeps debits that have no matching ULTIMATE_DEBTOR row, and their ULTDBT
        ' columns then come back null. A match needs both ID_DEST and ULTDBT_RS to agree. The
        ' INNER JOIN drops any debit whose DD_MANDAT_REF has no MANDAT row. The bracket around the
        ' first join makes it apply before the inner join.
        strupdate = strupdate & _
                    " DEBIT_DIRECT.ULTDBT_RS, ULTDBT_AD1, ULTDBT_AD2, ULTDBT_CODEPAYS, ULTDBT_IDENT, " & _
                    " DD_MANDAT_REF, DD_ETAT_MANDAT, DD_MANDAT_DATE_SIGN, DD_DEST_TYPE_JURIDIQUE, " & _
                    "DD_MIGRATION, DD_MIGRATION_EFFECTUEE, " & _
                    "MANDAT_ICS " & _
                    "FROM (DEBIT_DIRECT " & _
                           "LEFT JOIN ULTIMATE_DEBTOR ON (DEBIT_DIRECT.ID_DEST=ULTIMATE_DEBTOR.ID_DEST AND DEBIT_DIRECT.ULTDBT_RS=ULTIMATE_DEBTOR.ULTDBT_RS)" & _
                           ") " & _
                           " INNER JOIN MANDAT ON (MANDAT.MANDAT_REF=DEBIT_DIRECT.DD_MANDAT_REF)" & _
                    " WHERE DEBIT_DIRECT.REDD_NUM Is NULL And DEBIT_DIRECT.SOC_CODE = " & gintSocieteSelectionne

        ' The date combo holds TOUS, Non renseignée, or a date as text. Only a date is parsed with
        ' CDate, which uses the current culture, and then matched exactly against DD_EXECUTION.
        If CStr(cboselectionEuroPrel_B2BEnAttenteDateExecution.SelectedValue) <> "TOUS" _
            AndAlso CStr(cboselectionEuroPrel_B2BEnAttenteDateExecution.SelectedValue) <> "Non renseignée" Then
            strupdate &= " AND DEBIT_DIRECT.DD_EXECUTION=" & TurboDLL.General.FormaterDate(CDate(CStr(cboselectionEuroPrel_B2BEnAttenteDateExecution.SelectedValue)))
        End If

        ' Non renseignée keeps only debits whose execution date is empty.
        If CStr(cboselectionEuroPrel_B2BEnAttenteDateExecution.SelectedValue) = "Non renseignée" Then
            strupdate &= " AND DEBIT_DIRECT.DD_EXECUTION IS NULL"

        End If
        ' filter on ICS
        If lueselectionEuroPrel_B2BEnAttenteICS.EditValue.ToString <> "Tous" Then
            ' The ICS lookup uses Tous, not TOUS, as its no-filter value. Any other value keeps
            ' only debits whose mandate has that ICS.
            strupdate &= " AND MANDAT.MANDAT_ICS='" & Replace(lueselectionEuroPrel_B2BEnAttenteICS.EditValue.ToString, "'", "''") & "' "
        End If
        ' The semicolon closes the query, so the returned string is complete and ready to run.
        strupdate &= ";"
        Return strupdate

    End Function
    '******************************************************************************************************************

    Private Function RechercheTraitementRechercheSDD_B2B_DESTINATAIRES() As String
        Dim chainerequete As String

        ' Three query shapes are chosen in order: the group box wins over the Afficher uniquement
        ' box, and with neither box checked the left-join form is used. All three group by ID_DEST
        ' and take every other column through First. A destination with several domiciliations or
        ' groups therefore still gives a single row, with values taken from one of them.
        If cesearchEuroPrel_B2BDestinatairesPourLeGroupe.Checked Then
            ''modif 11/2013
            chainerequete = "SELECT Destinataire.ID_DEST AS ID_DEST, First(Destinataire.ID_DEST) AS Images,First(REPERE_DESTINATAIRE.DEST_REPERE) AS DEST_REPERE,FIRST( DEST_SIREN) AS DEST_SIREN, First(Destinataire.DEST_CODE) AS DEST_CODE, First(Destinataire.DEST_RS) AS DEST_RS, " & _
                "First(DOMICILIATION_Destinataire.DOD_AGENCE) AS DOD_AGENCE, First(DOMICILIATION_Destinataire.DOD_IBAN) AS DOD_IBAN, First(Destinataire.DEST_CODEPAYS) AS DEST_CODEPAYS, First(Banque.BQE_NOM) AS BQE_NOM " & _
                "FROM DESTINATAIRE, DOMICILIATION_DESTINATAIRE, SOCIETE_DESTINATAIRE, BANQUE, REPERE_DESTINATAIRE " & _
                "WHERE DOMICILIATION_Destinataire.ID_DEST=Destinataire.ID_DEST AND DOMICILIATION_Destinataire.DOD_CODE=REPERE_Destinataire.DOD_CODE " & _
                "AND SOCIETE_Destinataire.ID_DEST=Destinataire.ID_DEST AND DOMICILIATION_Destinataire.ID_BANQUE=Banque.ID_BANQUE AND SOCIETE_Destinataire.SOC_CODE=" & gintSocieteSelectionne & " "
            ' In group mode, REPERE_DESTINATAIRE is joined on both DOD_CODE and ID_DEST. The group
            ' name comes from the combo's Text, not its SelectedValue.
            chainerequete = chainerequete & " AND Destinataire.ID_DEST=REPERE_Destinataire.ID_DEST AND REPERE_Destinataire.DEST_REPERE='" & Replace(cbosearchEuroPrel_B2BDestinatairesGroupe.Text, "'", "''") & "' "
        ElseIf cesearchEuroPrel_B2BDestinatairesAfficherUniquement.Checked Then
            ' Here REPERE_DESTINATAIRE is joined on ID_DEST only, so every group row of a
            ' destination can join. The DEST_AUTO condition added further down narrows this.
            chainerequete = "SELECT Destinataire.ID_DEST AS ID_DEST, First(Destinataire.ID_DEST) AS Images,FIRST(REPERE_DESTINATAIRE.DEST_REPERE) as DEST_REPERE, FIRST( DEST_SIREN) AS DEST_SIREN, First(Destinataire.DEST_CODE) AS DEST_CODE, First(Destinataire.DEST_RS) AS DEST_RS, " & _
                "First(DOMICILIATION_Destinataire.DOD_AGENCE) AS DOD_AGENCE, First(DOMICILIATION_Destinataire.DOD_IBAN) AS DOD_IBAN, First(Destinataire.DEST_CODEPAYS) AS DEST_CODEPAYS, First(Banque.BQE_NOM) AS BQE_NOM " & _
                "FROM DESTINATAIRE, DOMICILIATION_DESTINATAIRE, SOCIETE_DESTINATAIRE, BANQUE, REPERE_DESTINATAIRE " & _
                "WHERE ((DOMICILIATION_Destinataire.ID_DEST=Destinataire.ID_DEST) " & _
                "AND (SOCIETE_Destinataire.ID_DEST=Destinataire.ID_DEST) AND (DOMICILIATION_Destinataire.ID_BANQUE=Banque.ID_BANQUE) " & _
                " AND REPERE_DESTINATAIRE.ID_DEST=DESTINATAIRE.ID_DEST AND (SOCIETE_Destinataire.SOC_CODE=" & gintSocieteSelectionne & ")) "
        Else
            ' With neither box checked, LEFT JOINs keep destinations that lack a domiciliation,
            ' bank or group row, and those columns come back null. The company condition is still
            ' applied to SOCIETE_DESTINATAIRE in the WHERE.
            chainerequete = "SELECT Destinataire.ID_DEST AS ID_DEST, First(Destinataire.ID_DEST) AS Images, FIRST(Destinataire.DEST_SIREN) AS DEST_SIREN, First(Destinataire.DEST_CODE) AS DEST_CODE, First(Destinataire.DEST_RS) AS DEST_RS, " & _
                "First(DOMICILIATION_Destinataire.DOD_AGENCE) AS DOD_AGENCE, First(DOMICILIATION_Destinataire.DOD_IBAN) AS DOD_IBAN, First(Destinataire.DEST_CODEPAYS) AS DEST_CODEPAYS, First(Banque.BQE_NOM) AS BQE_NOM, First(REPERE_DESTINATAIRE.DEST_REPERE) AS DEST_REPERE " & _
                " FROM  (((DESTINATAIRE LEFT JOIN DOMICILIATION_DESTINATAIRE ON DESTINATAIRE.ID_DEST = DOMICILIATION_DESTINATAIRE.ID_DEST) LEFT JOIN SOCIETE_DESTINATAIRE ON DESTINATAIRE.ID_DEST = SOCIETE_DESTINATAIRE.ID_DEST) " & _
                "LEFT JOIN BANQUE ON DOMICILIATION_DESTINATAIRE.ID_BANQUE = BANQUE.ID_BANQUE) LEFT JOIN REPERE_DESTINATAIRE ON DESTINATAIRE.ID_DEST = REPERE_DESTINATAIRE.ID_DEST " & _
                "WHERE  SOCIETE_Destinataire.SOC_CODE=" & gintSocieteSelectionne
        End If
        ' This test does not depend on the branch above, so when both boxes are checked the group
        ' query also gets the DEST_AUTO=-1 condition.
        If cesearchEuroPrel_B2BDestinatairesAfficherUniquement.Checked Then
            chainerequete = chainerequete & " AND REPERE_DESTINATAIRE.DEST_AUTO=-1"
        End If
        ' The code and name bounds are inclusive text comparisons, and an empty box leaves that
        ' side open. For example, with Min B and Max D, code C12 is kept, but code DA is dropped
        ' because it sorts after D.
        If tesearchEuroPrel_B2BDestinatairesCodeDestinataireMin.Text <> "" Then
            chainerequete = chainerequete & " AND Destinataire.DEST_CODE>='" & Replace(tesearchEuroPrel_B2BDestinatairesCodeDestinataireMin.Text, "'", "''") & "'"
        End If
        If tesearchEuroPrel_B2BDestinatairesCodeDestinataireMax.Text <> "" Then
            chainerequete = chainerequete & " AND Destinataire.DEST_CODE<='" & Replace(tesearchEuroPrel_B2BDestinatairesCodeDestinataireMax.Text, "'", "''") & "'"
        End If
        If tesearchEuroPrel_B2BDestinatairesNomMin.Text <> "" Then
            chainerequete = chainerequete & " AND Destinataire.DEST_RS>='" & Replace(tesearchEuroPrel_B2BDestinatairesNomMin.Text, "'", "''") & "'"
        End If
        If tesearchEuroPrel_B2BDestinatairesNomMax.Text <> "" Then
            chainerequete = chainerequete & " AND Destinataire.DEST_RS<='" & Replace(tesearchEuroPrel_B2BDestinatairesNomMax.Text, "'", "''") & "'"
        End If
        ' GROUP BY ID_DEST is what lets the First aggregates return one row per destination. It
        ' goes last because every WHERE condition must come before it.
        chainerequete = chainerequete & " GROUP BY Destinataire.ID_DEST;"
        Return chainerequete
    End Function

    '******************************************************************************************************************

    Private Function RechercheTraitementRechercheSDD_B2B_GROUPE_DEST() As String
        Dim chainerequete As String

        ' Aucun groupe returns Nothing straight away, so none of the range filters below runs and
        ' the caller gets no query.
        If CStr(cboselectionEuroPrel_B2BGroupesDeDestGroupe.SelectedValue) <> "Aucun groupe" Then
            ' The joins are inner joins. Only members of the chosen group that have a company
            ' link, a domiciliation matching the group's DOD_CODE, and a bank are listed.
            chainerequete = "SELECT DESTINATAIRE.DEST_CODE AS DEST_CODE, " & _
            "DESTINATAIRE.DEST_RS, " & _
            "DESTINATAIRE.DEST_CODEPAYS, " & _
            "Banque.BQE_NOM, " & _
            "Repere_DESTINATAIRE.DEST_MONTANT, " & _
            "Domiciliation_DESTINATAIRE.DOD_AGENCE, " & _
            "Domiciliation_DESTINATAIRE.DOD_IBAN, " & _
            "Repere_DESTINATAIRE.DEST_REF_ID, " & _
            "DESTINATAIRE.ID_DEST, " & _
            "Domiciliation_DESTINATAIRE.DOD_CODE, " & _
            "Repere_DESTINATAIRE.DEST_REPERE, Banque.ID_BANQUE, Repere_DESTINATAIRE.DEST_RI, Repere_DESTINATAIRE.DEST_AUTO " & _
            "FROM Domiciliation_DESTINATAIRE, Repere_DESTINATAIRE, BANQUE, Societe_DESTINATAIRE, DESTINATAIRE " & _
            "WHERE Repere_DESTINATAIRE.ID_DEST=Societe_DESTINATAIRE.ID_DEST AND DESTINATAIRE.ID_DEST=Societe_DESTINATAIRE.ID_DEST " & _
            "AND DESTINATAIRE.ID_DEST=Domiciliation_DESTINATAIRE.ID_DEST AND " & _
            "Domiciliation_DESTINATAIRE.DOD_CODE=Repere_DESTINATAIRE.DOD_CODE AND Domiciliation_DESTINATAIRE.ID_BANQUE=Banque.ID_BANQUE " & _
            "AND Repere_DESTINATAIRE.DEST_REPERE='" & Replace(CStr(cboselectionEuroPrel_B2BGroupesDeDestGroupe.SelectedValue), "'", "''") & "' AND Societe_DESTINATAIRE.SOC_CODE=" & gintSocieteSelectionne.ToString
        Else
            Return Nothing
        End If
        ' The optional DEST_AUTO, code and name filters work as in the destination search, and an
        ' inclusive bank-name range is added after them.
        If ceselectionEuroPrel_B2BGroupesDeDestAfficherUniquement.Checked Then
            chainerequete = chainerequete & " AND REPERE_DESTINATAIRE.DEST_AUTO=-1"
        End If
        If teselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMin.Text <> "" Then
            chainerequete = chainerequete & " AND DESTINATAIRE.DEST_CODE>='" & Replace(teselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMin.Text, "'", "''") & "'"
        End If
        If teselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMax.Text <> "" Then
            chainerequete = chainerequete & " AND DESTINATAIRE.DEST_CODE<='" & Replace(teselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMax.Text, "'", "''") & "'"
        End If
        If teselectionEuroPrel_B2BGroupesDeDestNomMin.Text <> "" Then
            chainerequete = chainerequete & " AND DESTINATAIRE.DEST_RS>='" & Replace(teselectionEuroPrel_B2BGroupesDeDestNomMin.Text, "'", "''") & "'"
        End If
        If teselectionEuroPrel_B2BGroupesDeDestNomMax.Text <> "" Then
            chainerequete = chainerequete & " AND DESTINATAIRE.DEST_RS<='" & Replace(teselectionEuroPrel_B2BGroupesDeDestNomMax.Text, "'", "''") & "'"
        End If
        ' An empty bank bound leaves that side of the range open; as with the other bounds, text
        ' is compared, not numbers.
        If teselectionEuroPrel_B2BGroupesDeDestBanqueMin.Text <> "" Then
            chainerequete = chainerequete & " AND BANQUE.BQE_NOM>='" & Replace(teselectionEuroPrel_B2BGroupesDeDestBanqueMin.Text, "'", "''") & "'"
        End If
        If teselectionEuroPrel_B2BGroupesDeDestBanqueMax.Text <> "" Then
            chainerequete = chainerequete & " AND BANQUE.BQE_NOM<='" & Replace(teselectionEuroPrel_B2BGroupesDeDestBanqueMax.Text, "'", "''") & "'"
        End If
        ' The query is closed here, so the returned string is final.
        chainerequete = chainerequete & ";"

        Return chainerequete
    End Function

    '******************************************************************************************************************

    ''' <summary>
    ''' Récupération des paramètres de génération automatiques
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    '''''' modif du 23 10 2013
    Private Function RechercheTraitementRechercheSDD_B2B_GENERATION_AUTOMATIQUE() As String
        ' Before building the query, the ICS lookup is forced onto a value present in its own data
        ' source. If the current value is not found and the source has rows, it is reset to the
        ' first row's ICS. The query then filters on one listed ICS, and the lookup shown on screen
        ' changes as a side effect.
        Dim fldrSelection() As DataRow
        ' The lookup's DataSource is cast to DataTable, and the ICS currently in EditValue is
        ' searched for in its MANDAT_ICS column.
        Dim dtbb2b As DataTable = DirectCast(lueselectionEuroPrel_B2BGenerationAutoICS.Properties.DataSource, DataTable)
        fldrSelection = dtbb2b.Select("MANDAT_ICS = '" & lueselectionEuroPrel_B2BGenerationAutoICS.EditValue.ToString & "'")

        ' If the table has no rows, EditValue is left unchanged, and the query below filters on
        ' that value even though the list does not contain it.
        If fldrSelection.Length = 0 AndAlso dtbb2b.Rows.Count > 0 Then
            lueselectionEuroPrel_B2BGenerationAutoICS.EditValue = dtbb2b.Rows(0)("MANDAT_ICS").ToString
        End If
        '************************************************************************************************************
        Dim strSelect As String
        ' Only groups with DEST_AUTO=-1 are candidates, and only mandates whose MANDAT_TERMINE is
        ' False and whose ETAT_MANDAT is not OOFF. MANDAT is linked to the domiciliation through
        ' DOD_CODE, so a domiciliation with several such mandates gives one row per mandate.
        strSelect = "SELECT  Destinataire.DEST_CODE, Destinataire.DEST_RS, Repere_Destinataire.DEST_MONTANT, " & _
            "Repere_Destinataire.DEST_PERIODICITE, Repere_Destinataire.DEST_PREMIER_AVP, " & _
            "Repere_Destinataire.DEST_NB_AVP, Repere_Destinataire.DEST_FIN_AVP, Repere_Destinataire.DEST_TOP_DATE, " & _
            "Repere_Destinataire.DEST_REPERE, Domiciliation_Destinataire.DOD_AGENCE, " & _
            "Domiciliation_Destinataire.DOD_IBAN, Repere_Destinataire.DEST_RI, " & _
            "Repere_Destinataire.DEST_CODEPAYS_BDF, " & _
            "Repere_Destinataire.DEST_REF_ID, Destinataire.DEST_MAIL, Repere_Destinataire.DEST_ECO, Destinataire.DEST_REF, " & _
            "Destinataire.DEST_CODEPAYS, Destinataire.ID_DEST, " & _
            "Destinataire.DEST_AD1, Destinataire.DEST_AD2, Societe_Destinataire.SOC_CODE, " & _
            "Domiciliation_Destinataire.DOD_CODE, " & _
            "DESTINATAIRE.DEST_TYPE_JURIDIQUE, " & _
            "MANDAT.MANDAT_REF, MANDAT.ETAT_MANDAT, MANDAT.MIGRATION, MANDAT.MIGRATION_EFFECTUEE, MANDAT.MANDAT_DATE_SIGN, MANDAT.MANDAT_ICS, " & _
            "Banque.BQE_CODEPAYS, Banque.BQE_BIC, Banque.BQE_NOM, Banque.ID_BANQUE " & _
            "FROM Destinataire, Repere_Destinataire, Domiciliation_Destinataire, Societe_Destinataire, Banque, Mandat " & _
            "WHERE Repere_Destinataire.DEST_AUTO=-1 AND" & _
            " Repere_Destinataire.ID_DEST=Domiciliation_Destinataire.ID_DEST AND " & _
            "Repere_Destinataire.ID_DEST=Destinataire.ID_DEST AND Repere_Destinataire.ID_DEST=Societe_Destinataire.ID_DEST AND " & _
            "Repere_Destinataire.DOD_CODE=Domiciliation_Destinataire.DOD_CODE AND " & _
            "MANDAT.DOD_CODE=Domiciliation_DESTINATAIRE.DOD_CODE AND Banque.ID_BANQUE=Domiciliation_Destinataire.ID_BANQUE" & _
            " And Societe_Destinataire.SOC_CODE=" & gintSocieteSelectionne & " AND " & _
            "MANDAT.MANDAT_TERMINE=False AND MANDAT.ETAT_MANDAT NOT IN ('OOFF') "


        ' The group filter reads the combo's Text and treats TOUS as no filter. The ICS condition
        ' that follows has no all-values option here; it is always added, using the value that may
        ' have been reset above.
        If cboselectionEuroPrel_B2BGenerationAutoGroupe.Text <> "TOUS" Then
            strSelect = strSelect & " AND Repere_Destinataire.DEST_REPERE='" & Replace(cboselectionEuroPrel_B2BGenerationAutoGroupe.Text, "'", "''") & "'"
        End If
        ' selection de l'ICS du mandat
        strSelect = strSelect & " AND MANDAT.MANDAT_ICS='" & Replace(lueselectionEuroPrel_B2BGenerationAutoICS.EditValue.ToString, "'", "''") & "'"

        strSelect = strSelect & ";"

        Return strSelect
    End Function

    '******************************************************************************************************************

    Private Function RechercheTraitementRechercheSDD_B2B_GROUPES() As String
        'modif 22 10 2013
        Dim strSelect As String
        ' Selects the same columns as the automatic-generation query plus
        ' Repere_Destinataire.ID_MANDAT. It has neither the DEST_AUTO condition nor the OOFF
        ' exclusion, so every mandate of the group's destinations that is not terminated is
        ' listed.
        strSelect = "SELECT Destinataire.DEST_CODE, Destinataire.DEST_RS, Repere_Destinataire.DEST_MONTANT, " & _
            "Repere_Destinataire.DEST_PERIODICITE, Repere_Destinataire.DEST_PREMIER_AVP, " & _
            "Repere_Destinataire.DEST_NB_AVP, Repere_Destinataire.DEST_FIN_AVP, Repere_Destinataire.DEST_TOP_DATE, " & _
            "Repere_Destinataire.DEST_REPERE, Domiciliation_Destinataire.DOD_AGENCE, " & _
            "Domiciliation_Destinataire.DOD_IBAN, Repere_Destinataire.DEST_RI, " & _
            "Repere_Destinataire.DEST_CODEPAYS_BDF, " & _
            "Repere_Destinataire.DEST_REF_ID, Repere_Destinataire.ID_MANDAT, Destinataire.DEST_MAIL, " & _
            "Repere_Destinataire.DEST_ECO, Destinataire.DEST_REF, " & _
            "Destinataire.DEST_CODEPAYS, Destinataire.ID_DEST, " & _
            "Destinataire.DEST_AD1, Destinataire.DEST_AD2, Societe_Destinataire.SOC_CODE, " & _
            "Domiciliation_Destinataire.DOD_CODE, " & _
                "DESTINATAIRE.DEST_TYPE_JURIDIQUE, " & _
            "MANDAT.MANDAT_REF, MANDAT.ETAT_MANDAT, MANDAT.MIGRATION, MANDAT.MIGRATION_EFFECTUEE, MANDAT.MANDAT_DATE_SIGN, MANDAT.MANDAT_ICS, " & _
            "Banque.BQE_CODEPAYS, Banque.BQE_BIC, Banque.BQE_NOM, Banque.ID_BANQUE " & _
            "FROM Destinataire, Repere_Destinataire, Domiciliation_Destinataire, Societe_Destinataire, Banque, Mandat " & _
            "WHERE Repere_Destinataire.ID_DEST=Domiciliation_Destinataire.ID_DEST AND " & _
            "Repere_Destinataire.ID_DEST=Destinataire.ID_DEST AND Repere_Destinataire.ID_DEST=Societe_Destinataire.ID_DEST AND " & _
            "Repere_Destinataire.DOD_CODE=Domiciliation_Destinataire.DOD_CODE AND " & _
            "MANDAT.DOD_CODE=Domiciliation_DESTINATAIRE.DOD_CODE AND Banque.ID_BANQUE=Domiciliation_Destinataire.ID_BANQUE" & _
            " And Societe_Destinataire.SOC_CODE=" & gintSocieteSelectionne & " AND " & _
            "MANDAT.MANDAT_TERMINE=False "


        ' A group must be chosen; Aucun groupe returns Nothing before the ICS and BIC conditions
        ' are added.
        If CStr(cboselectionEuroPrel_B2B_EuroPrel_B2B_GroupesGroupe.SelectedValue) <> "Aucun groupe" Then
            strSelect = strSelect & " AND Repere_DESTINATAIRE.DEST_REPERE='" & Replace(CStr(cboselectionEuroPrel_B2B_EuroPrel_B2B_GroupesGroupe.SelectedValue), "'", "''") & "'"
        Else
            Return Nothing
        End If

        ' The ICS is taken from the lookup as it stands. Unlike in the automatic-generation
        ' builder, it is not first checked against the lookup's data source.
        strSelect = strSelect & " AND MANDAT.MANDAT_ICS='" & Replace(lueselectionEuroPrel_B2B_EuroPrel_B2B_GroupesICS.EditValue.ToString, "'", "''") & "' "
        ' Chr(34) twice writes a pair of double quotes into the SQL. Together with the IS NULL
        ' test, this drops rows whose bank BIC is blank or missing.
        strSelect = strSelect & " AND BANQUE.BQE_BIC<>" & Chr(34) & Chr(34) & " AND Not BANQUE.BQE_BIC IS NULL "

        strSelect = strSelect & ";"


        Return strSelect


    End Function

End Module
