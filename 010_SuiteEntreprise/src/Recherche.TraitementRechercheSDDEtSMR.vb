' Builds the SQL query text for each direct-debit (SDD) and payment-request (SMR) search screen
' from the current state of that screen's combos, lookups, checkboxes and range boxes. Each
' builder starts from a fixed SELECT that joins its tables in the WHERE clause and limits rows to
' General.gintSocieteSelectionne. It then appends one AND condition per filled-in control. Text
' values go into single-quoted literals with their quotes doubled. Several builders return Nothing
' instead of a query when the screen has no usable selection, such as "Aucun groupe" or no status
' checkbox ticked.
Imports ControlUtil
Imports ComponentFactory.Krypton.Navigator
Imports System.Windows.Forms
Imports System.Data
Imports TurboDLL
Imports DevExpress.XtraEditors

Partial Module Recherche

#Region "SMR_EN_ATTENTE"
#End Region

#Region "SMR_DESTINATAIRES"

#End Region

#Region "SMR_GENERATION_AUTO"
#End Region

#Region "SMR_GROUPE_DEST"

#End Region

#Region "SMR_GROUPES"
#End Region

#Region "EURO_PREL_GROUPES"
#End Region

#Region "EURO_PREL_EN_COURS"
#End Region

#Region "EURO_PREL_GESTION_DES_MANDATS"
#End Region

    ''' <summary>
    ''' Lists the recipients of one group whose mandates are still open, for the chosen ICS. If no
    ''' group is chosen it returns Nothing. The ICS lookup is corrected before its value is read
    ''' into the query.
    ''' </summary>
    Private Function RechercheTraitementRechercheSDD_GROUPES() As String
        Dim lignesIcs() As DataRow
        Dim tableIcs As DataTable = DirectCast(lueselectionEuroPrelEuroPrelGroupesICS.Properties.DataSource, DataTable)
        ' Checks that the lookup's current ICS still exists in its own data source. Doubling
        ' single quotes keeps a value such as O'X inside the quoted filter literal.
        lignesIcs = tableIcs.Select("MANDAT_ICS = '" & Replace(lueselectionEuroPrelEuroPrelGroupesICS.EditValue.ToString(), "'", "''") & "'")
        If lignesIcs.Length = 0 Then
            ' An unknown ICS falls back to the first row's ICS, and the query below then uses that
            ' value. The data source needs at least one row here.
            lueselectionEuroPrelEuroPrelGroupesICS.EditValue = tableIcs.Rows(0)("MANDAT_ICS").ToString()
        End If
        ' The joins are written as equality conditions in WHERE, and MANDAT_TERMINE=False drops
        ' finished mandates. The query builds on the trailing space here.
        Dim requete As String = "SELECT Destinataire.DEST_CODE, Destinataire.DEST_RS, Repere_Destinataire.DEST_MONTANT, Repere_Destinataire.DEST_PERIODICITE, Repere_Destinataire.DEST_PREMIER_AVP, Repere_Destinataire.DEST_NB_AVP, Repere_Destinataire.DEST_FIN_AVP, Repere_Destinataire.DEST_TOP_DATE, Repere_Destinataire.DEST_REPERE, Domiciliation_Destinataire.DOD_AGENCE, Domiciliation_Destinataire.DOD_IBAN, Repere_Destinataire.DEST_RI, Repere_Destinataire.DEST_CODEPAYS_BDF, Repere_Destinataire.DEST_REF_ID, Repere_Destinataire.ID_MANDAT, Destinataire.DEST_MAIL, Repere_Destinataire.DEST_ECO, Destinataire.DEST_REF, Destinataire.DEST_CODEPAYS, Destinataire.ID_DEST, Destinataire.DEST_AD1, Destinataire.DEST_AD2, Societe_Destinataire.SOC_CODE, Domiciliation_Destinataire.DOD_CODE, DESTINATAIRE.DEST_TYPE_JURIDIQUE, MANDAT.MANDAT_REF, MANDAT.ETAT_MANDAT, MANDAT.MIGRATION, MANDAT.MIGRATION_EFFECTUEE, MANDAT.MANDAT_DATE_SIGN, MANDAT.MANDAT_ICS, Banque.BQE_CODEPAYS, Banque.BQE_BIC, Banque.BQE_NOM, Banque.ID_BANQUE FROM Destinataire, Repere_Destinataire, Domiciliation_Destinataire, Societe_Destinataire, Banque, Mandat WHERE Repere_Destinataire.ID_DEST=Domiciliation_Destinataire.ID_DEST AND Repere_Destinataire.ID_DEST=Destinataire.ID_DEST AND Repere_Destinataire.ID_DEST=Societe_Destinataire.ID_DEST AND Repere_Destinataire.DOD_CODE=Domiciliation_Destinataire.DOD_CODE AND MANDAT.DOD_CODE=Domiciliation_DESTINATAIRE.DOD_CODE AND Banque.ID_BANQUE=Domiciliation_Destinataire.ID_BANQUE And Societe_Destinataire.SOC_CODE=" & General.gintSocieteSelectionne & " AND MANDAT.MANDAT_TERMINE=False "
        ' "Aucun groupe" means no group is selected. The method returns Nothing at once, so no
        ' query is built and no ICS condition is appended.
        If DirectCast(cboselectionEuroPrelEuroPrelGroupesGroupe.SelectedValue, String) <> "Aucun groupe" Then
            requete = requete & " AND Repere_DESTINATAIRE.DEST_REPERE='" & Replace(DirectCast(cboselectionEuroPrelEuroPrelGroupesGroupe.SelectedValue, String), "'", "''") & "'"
        Else
            Return Nothing
        End If
        requete = requete & " AND MANDAT.MANDAT_ICS='" & Replace(lueselectionEuroPrelEuroPrelGroupesICS.EditValue.ToString(), "'", "''") & "' "
        ' The VB doubled quotes produce a double-quoted empty literal in the SQL, so rows whose
        ' bank has an empty or NULL BIC are both left out.
        requete &= " AND BANQUE.BQE_BIC<>"""" AND Not BANQUE.BQE_BIC IS NULL "
        requete &= ";"
        Return requete
    End Function

    ''' <summary>
    ''' Lists direct debits of the selected company, filtered by recipient, group and any mix of the
    ''' three status checkboxes. It returns Nothing when no checkbox is ticked.
    ''' </summary>
    Private Function RechercheTraitementRechercheSDD_EN_COURS() As String
        Dim blnCritere As Boolean = False
        ' NUM_REMISE classifies each debit. Unremitted (REDD_NUM NULL) gives 0. Remitted with
        ' DD_EXECUTION after today gives 1. Remitted with execution today, earlier or unset falls
        ' back to NUM_REM and gives 2. NUM_REMISE reuses the NUM_REM alias defined just before it
        ' in the same SELECT list.
        Dim requete As String = "SELECT DISTINCT DEBIT_DIRECT.DD_NUM, DEBIT_DIRECT.DD_EXECUTION, DEBIT_DIRECT.DD_MONTANT, DEBIT_DIRECT.DD_REPERE, DEBIT_DIRECT.DEST_CODE, DEBIT_DIRECT.DD_RS, DEBIT_DIRECT.DD_REF_ID, IIF(DEBIT_DIRECT.REDD_NUM IS NULL,0,2) AS NUM_REM, IIF(DEBIT_DIRECT.REDD_NUM IS NOT NULL and  DEBIT_DIRECT.DD_EXECUTION>" & TurboDLL.General.FormaterDate(Today, False) & ",1,NUM_REM) AS NUM_REMISE, DEBIT_DIRECT.DD_IBAN, Banque.BQE_NOM AS DD_BQE_NOM, Banque.BQE_CODEPAYS AS DD_BQE_CODEPAYS, DEBIT_DIRECT.DD_RI AS DD_RI FROM DEBIT_DIRECT, Domiciliation_DESTINATAIRE, Destinataire, Banque WHERE DEBIT_DIRECT.DOD_CODE=Domiciliation_DESTINATAIRE.DOD_CODE AND DEBIT_DIRECT.ID_DEST=Destinataire.ID_DEST AND Domiciliation_DESTINATAIRE.ID_DEST=Destinataire.ID_DEST AND Domiciliation_DESTINATAIRE.ID_BANQUE=Banque.ID_BANQUE AND DEBIT_DIRECT.SOC_CODE=" & General.gintSocieteSelectionne.ToString()
        ' A selected value of -1 means every recipient. Any other value is cast to Double and
        ' compared with ID_DEST.
        If DirectCast(cboselectionEuroPrelEncoursCodeDest.SelectedValue, Double) <> -1 Then
            requete = requete & " AND DEBIT_DIRECT.ID_DEST=" & DirectCast(cboselectionEuroPrelEncoursCodeDest.SelectedValue, Double)
        End If
        If DirectCast(cboselectionEuroPrelEncoursGroupe.SelectedValue, String) <> "TOUS" Then
            requete = requete & " AND DEBIT_DIRECT.DD_REPERE='" & Replace(cboselectionEuroPrelEncoursGroupe.SelectedValue.ToString(), "'", "''") & "'"
        End If
        ' The status checks form one bracketed group. The first ticked box opens it with "AND (",
        ' later ticked boxes add "OR (...)" clauses, and the closing bracket is written at the
        ' end. These three blocks must keep this order because blnCritere decides between opening
        ' the group and adding to it.
        If ceselectionEuroPrelEncoursEnAttente.Checked Then
            requete &= " AND (DEBIT_DIRECT.REDD_NUM IS NULL"
            blnCritere = True
        End If
        If ceselectionEuroPrelEncoursRemisEtNonExecutes.Checked And Not blnCritere Then
            ' When this is the first clause opened, its own bracket is closed by the final ");".
            ' The OR form below closes its own bracket immediately.
            requete = requete & " AND (DEBIT_DIRECT.REDD_NUM IS NOT NULL AND " & TurboDLL.General.FormaterDate(Today, False) & "<DEBIT_DIRECT.DD_EXECUTION"
            blnCritere = True
        ElseIf ceselectionEuroPrelEncoursRemisEtNonExecutes.Checked And blnCritere Then
            requete = requete & " OR (DEBIT_DIRECT.REDD_NUM IS NOT NULL AND " & TurboDLL.General.FormaterDate(Today, False) & "<DEBIT_DIRECT.DD_EXECUTION)"
        End If
        If ceselectionEuroPrelEncoursRemisEtExecutes.Checked And Not blnCritere Then
            ' Execution today or earlier, or a NULL execution date, counts as executed. So a
            ' remitted debit with no date is classed like NUM_REMISE 2.
            requete = requete & " AND (DEBIT_DIRECT.REDD_NUM IS NOT NULL AND (" & TurboDLL.General.FormaterDate(Today, False) & ">=DEBIT_DIRECT.DD_EXECUTION OR DEBIT_DIRECT.DD_EXECUTION IS NULL)"
            blnCritere = True
        ElseIf ceselectionEuroPrelEncoursRemisEtExecutes.Checked And blnCritere Then
            requete = requete & " OR (DEBIT_DIRECT.REDD_NUM IS NOT NULL AND (" & TurboDLL.General.FormaterDate(Today, False) & ">=DEBIT_DIRECT.DD_EXECUTION OR DEBIT_DIRECT.DD_EXECUTION IS NULL))"
        End If
        ' Worked case: with "en attente" and "remis et exécutés" ticked, the tail becomes "AND
        ' (REDD_NUM IS NULL OR (REDD_NUM IS NOT NULL AND (today>=DD_EXECUTION OR DD_EXECUTION IS
        ' NULL)));". The brackets balance.
        If Not blnCritere Then
            requete &= ";"
        Else
            requete &= ");"
        End If
        ' The query is built even when nothing is ticked, but it is discarded here. No status
        ' checkbox ticked therefore yields Nothing, not a list of all debits.
        If Not ceselectionEuroPrelEncoursEnAttente.Checked AndAlso Not ceselectionEuroPrelEncoursRemisEtNonExecutes.Checked AndAlso Not ceselectionEuroPrelEncoursRemisEtExecutes.Checked Then
            Return Nothing
        End If
        Return requete
    End Function

    ''' <summary>
    ''' Lists the mandates of the selected company whose ICS belongs to that company's SDD ICS
    ''' codes. The group comes from strRepere when it is given, or else from the group lookup.
    ''' "TOUS" from either source means no group filter.
    ''' </summary>
    Public Function RechercheTraitementRechercheSDD_GESTION_DES_MANDATS(Optional strRepere As String = Nothing) As String
        Dim requete As String = ""
        ' REPERE_DESTINATAIRE is joined only when a group filter will apply. Without a filter the
        ' table is left out, so a mandate is not repeated once per group row. A non-Nothing
        ' strRepere takes precedence, so strRepere "TOUS" skips the join even if the lookup names
        ' a group. The lookup value is still read and upper-cased in every call.
        If (DirectCast(lueselectionEuroPrelGestionDesMandatsPourLeGroupe.EditValue, String).ToUpper() <> "TOUS" AndAlso strRepere Is Nothing) OrElse Not (strRepere Is Nothing OrElse strRepere = "TOUS") Then
            requete = "SELECT MANDAT.ID_MANDAT AS ID_MANDAT, MANDAT.DOD_CODE, MANDAT_REF, MANDAT_DATE_SIGN, MANDAT_TERMINE, ETAT_MANDAT, MANDAT_TYPE, DOD_AGENCE, DEST_CODE, DEST_RS, DEST_AD1, DEST_AD2, DEST_CODEPAYS, BQE_NOM, BQE_BIC, BQE_CODEPAYS, DOD_IBAN, MIGRATION, MIGRATION_EFFECTUEE, MANDAT_ICS, OLD_CREDITOR_NAME, OLD_CREDITOR_ICS, ID_MANDAT_DEMAT, DATE_CREATION, MANDAT_LAST_DATE_USE FROM MANDAT, DOMICILIATION_DESTINATAIRE, DESTINATAIRE, BANQUE, REPERE_DESTINATAIRE, SOCIETE_DESTINATAIRE WHERE MANDAT.DOD_CODE=DOMICILIATION_DESTINATAIRE.DOD_CODE AND DOMICILIATION_DESTINATAIRE.ID_DEST=DESTINATAIRE.ID_DEST AND DOMICILIATION_DESTINATAIRE.DOD_CODE=REPERE_DESTINATAIRE.DOD_CODE AND BANQUE.ID_BANQUE=DOMICILIATION_DESTINATAIRE.ID_BANQUE AND SOCIETE_DESTINATAIRE.ID_DEST = DESTINATAIRE.ID_DEST "
        Else
            requete = "SELECT MANDAT.ID_MANDAT AS ID_MANDAT, MANDAT.DOD_CODE, MANDAT_REF, MANDAT_DATE_SIGN, MANDAT_TERMINE, ETAT_MANDAT, MANDAT_TYPE, DOD_AGENCE, DEST_CODE, DEST_RS, DEST_AD1, DEST_AD2, DEST_CODEPAYS, BQE_NOM, BQE_BIC, BQE_CODEPAYS, DOD_IBAN, MIGRATION, MIGRATION_EFFECTUEE, MANDAT_ICS, OLD_CREDITOR_NAME, OLD_CREDITOR_ICS, ID_MANDAT_DEMAT, DATE_CREATION, MANDAT_LAST_DATE_USE FROM MANDAT, DOMICILIATION_DESTINATAIRE, DESTINATAIRE, BANQUE, SOCIETE_DESTINATAIRE WHERE MANDAT.DOD_CODE=DOMICILIATION_DESTINATAIRE.DOD_CODE AND DOMICILIATION_DESTINATAIRE.ID_DEST=DESTINATAIRE.ID_DEST AND BANQUE.ID_BANQUE=DOMICILIATION_DESTINATAIRE.ID_BANQUE AND SOCIETE_DESTINATAIRE.ID_DEST = DESTINATAIRE.ID_DEST "
        End If
        ' These branches test the same conditions as the join choice above. DEST_REPERE is
        ' referenced only in the variant that joins REPERE_DESTINATAIRE. For the lookup, the
        ' comparison with "TOUS" ignores case because of ToUpper. strRepere is compared exactly as
        ' given.
        If strRepere IsNot Nothing AndAlso strRepere <> "TOUS" Then
            requete = requete & " AND REPERE_DESTINATAIRE.DEST_REPERE='" & Replace(strRepere, "'", "''") & "'"
        ElseIf DirectCast(lueselectionEuroPrelGestionDesMandatsPourLeGroupe.EditValue, String).ToUpper() <> "TOUS" AndAlso strRepere Is Nothing Then
            requete = requete & " AND REPERE_DESTINATAIRE.DEST_REPERE='" & Replace(lueselectionEuroPrelGestionDesMandatsPourLeGroupe.EditValue.ToString(), "'", "''") & "'"
        End If
        requete = requete & " AND SOCIETE_DESTINATAIRE.SOC_CODE = " & General.gintSocieteSelectionne
        ' Mandates are limited to the ICS codes that GetIcsFromSociete returns for the company and
        ' "SDD". They are turned into a quoted, comma-separated list for the IN clause. Unlike the
        ' other builders, this query is returned without a terminating semicolon.
        requete = requete & " AND MANDAT_ICS IN (" & TurboDLL.General.ListOfStringToListWithComma(TurboDLL.Societes.GetIcsFromSociete(General.gintSocieteSelectionne, "SDD"), ", ", "'", False) & ")"
        Return requete
    End Function

    ''' <summary>
    ''' Lists payment requests not yet placed in a remittance (REDRE_NUM NULL). The LEFT JOIN keeps
    ''' requests that have no ULTIMATE_DEBTOR row, and those rows get NULL ultimate-debtor columns.
    ''' </summary>
    Private Function RechercheTraitementRechercheSMR_EN_ATTENTE() As String
        Dim requete As String = "SELECT DRE_NUM, DEST_CODE, DRE_RS, DRE_MONTANT, DRE_EXECUTION, DRE_BQE_NOM, DRE_REF_ID, DRE_AGENCE, DRE_IBAN, DRE_DEST_CODEPAYS, DRE_BQE_BIC, DRE_BQE_CODEPAYS, DRE_AD1, DRE_AD2, DRE_REPERE, DRE_RI, DRE_ECO, DRE_CODEPAYS_BDF, DRE_DEST_REF, DRE_QXBAN,  DEMANDE_REGLEMENT.ULTDBT_RS, ULTDBT_AD1, ULTDBT_AD2, ULTDBT_CODEPAYS, ULTDBT_IDENT, ID_PIECE_JOINTE,  DEMANDE_REGLEMENT.MODIF_MONTANT_ACCEPTEE, DEMANDE_REGLEMENT.PAIEMENT_IMMEDIAT, DEMANDE_REGLEMENT.DRE_EXPIRATION FROM (DEMANDE_REGLEMENT LEFT JOIN ULTIMATE_DEBTOR ON DEMANDE_REGLEMENT.ID_DEST=ULTIMATE_DEBTOR.ID_DEST) WHERE DEMANDE_REGLEMENT.REDRE_NUM Is NULL And DEMANDE_REGLEMENT.SOC_CODE = " & General.gintSocieteSelectionne
        ' The date combo has three cases. "TOUS" adds no filter. "Non renseignée" matches a NULL
        ' execution date. Any other value is parsed with CDate, so it follows the current culture,
        ' and is then compared for equality.
        If DirectCast(cbosearchSMREnAttenteDateExecution.SelectedValue, String) <> "TOUS" AndAlso DirectCast(cbosearchSMREnAttenteDateExecution.SelectedValue, String) <> "Non renseignée" Then
            requete = requete & " AND DEMANDE_REGLEMENT.DRE_EXECUTION=" & TurboDLL.General.FormaterDate(CDate(DirectCast(cbosearchSMREnAttenteDateExecution.SelectedValue, String)), False)
        End If
        If DirectCast(cbosearchSMREnAttenteDateExecution.SelectedValue, String) = "Non renseignée" Then
            requete &= " AND DEMANDE_REGLEMENT.DRE_EXECUTION IS NULL"
        End If
        requete &= ";"
        Return requete
    End Function

    ''' <summary>
    ''' Lists the selected company's recipients, one row each. GROUP BY ID_DEST with First()
    ''' collapses the rows that the joins produce for each domiciliation or group into one. Images
    ''' is just another copy of ID_DEST.
    ''' </summary>
    Private Function RechercheTraitementRechercheSMR_DESTINATAIRES() As String
        Dim requete As String
        ' The group variant matches the group name by the combo's Text and also ties the group row
        ' to the domiciliation through DOD_CODE. The other variant joins REPERE_DESTINATAIRE by
        ' ID_DEST only.
        If cesearchSMRDestinatairesCePourLeGroupe.Checked Then
            requete = "SELECT Destinataire.ID_DEST AS ID_DEST, First(Destinataire.ID_DEST) AS Images, First(Destinataire.DEST_CODE) AS DEST_CODE, First(Destinataire.DEST_RS) AS DEST_RS, First(DOMICILIATION_Destinataire.DOD_AGENCE) AS DOD_AGENCE, First(DOMICILIATION_Destinataire.DOD_IBAN) AS DOD_IBAN, First(Destinataire.DEST_CODEPAYS) AS DEST_CODEPAYS, FIRST(REPERE_DESTINATAIRE.DEST_REPERE) AS DEST_REPERE, First(Banque.BQE_NOM) AS BQE_NOM, First(DOMICILIATION_Destinataire.DOD_QXBAN) AS DOD_QXBAN FROM DESTINATAIRE, DOMICILIATION_DESTINATAIRE, SOCIETE_DESTINATAIRE, BANQUE, REPERE_DESTINATAIRE WHERE DOMICILIATION_Destinataire.ID_DEST=Destinataire.ID_DEST AND DOMICILIATION_Destinataire.DOD_CODE=REPERE_Destinataire.DOD_CODE AND SOCIETE_Destinataire.ID_DEST=Destinataire.ID_DEST AND DOMICILIATION_Destinataire.ID_BANQUE=Banque.ID_BANQUE AND SOCIETE_Destinataire.SOC_CODE=" & General.gintSocieteSelectionne & " "
            requete = requete & " AND Destinataire.ID_DEST=REPERE_Destinataire.ID_DEST AND REPERE_Destinataire.DEST_REPERE='" & Replace(cbosearchSMRDestinatairesGroupe.Text, "'", "''") & "' "
        Else
            requete = "SELECT Destinataire.ID_DEST AS ID_DEST, First(Destinataire.ID_DEST) AS Images, First(Destinataire.DEST_CODE) AS DEST_CODE, First(Destinataire.DEST_RS) AS DEST_RS, First(DOMICILIATION_Destinataire.DOD_AGENCE) AS DOD_AGENCE, First(DOMICILIATION_Destinataire.DOD_IBAN) AS DOD_IBAN, First(Destinataire.DEST_CODEPAYS) AS DEST_CODEPAYS,FIRST(REPERE_DESTINATAIRE.DEST_REPERE) AS DEST_REPERE, First(Banque.BQE_NOM) AS BQE_NOM, First(DOMICILIATION_Destinataire.DOD_QXBAN) AS DOD_QXBAN FROM DESTINATAIRE, DOMICILIATION_DESTINATAIRE, SOCIETE_DESTINATAIRE, BANQUE, REPERE_DESTINATAIRE WHERE ((DOMICILIATION_Destinataire.ID_DEST=Destinataire.ID_DEST) AND (SOCIETE_Destinataire.ID_DEST=Destinataire.ID_DEST) AND (DOMICILIATION_Destinataire.ID_BANQUE=Banque.ID_BANQUE) AND (DESTINATAIRE.ID_DEST =REPERE_DESTINATAIRE.ID_DEST) AND (SOCIETE_Destinataire.SOC_CODE=" & General.gintSocieteSelectionne & ")) "
        End If
        ' Both bounds are inclusive and compare as text. For example, code bounds "10" to "20"
        ' also admit "100", because "100" sorts between them. An empty box leaves that side open.
        If tesearchSMRDestinatairesCodeDestinataireMin.Text <> "" Then
            requete = requete & " AND Destinataire.DEST_CODE>='" & Replace(tesearchSMRDestinatairesCodeDestinataireMin.Text, "'", "''") & "'"
        End If
        If tesearchSMRDestinatairesCodeDestinataireMax.Text <> "" Then
            requete = requete & " AND Destinataire.DEST_CODE<='" & Replace(tesearchSMRDestinatairesCodeDestinataireMax.Text, "'", "''") & "'"
        End If
        If tesearchSMRDestinatairesNomMin.Text <> "" Then
            requete = requete & " AND Destinataire.DEST_RS>='" & Replace(tesearchSMRDestinatairesNomMin.Text, "'", "''") & "'"
        End If
        If tesearchSMRDestinatairesNomMax.Text <> "" Then
            requete = requete & " AND Destinataire.DEST_RS<='" & Replace(tesearchSMRDestinatairesNomMax.Text, "'", "''") & "'"
        End If
        ' GROUP BY must stay the last clause, so every filter has to be appended before this line.
        requete &= " GROUP BY Destinataire.ID_DEST;"
        Return requete
    End Function

    ''' <summary>
    ''' Lists the members of one recipient group, with optional inclusive text ranges on code, name
    ''' and bank name. "Aucun groupe" returns Nothing before any range is read.
    ''' </summary>
    Private Function RechercheTraitementRechercheSMR_GROUPE_DEST() As String
        Dim requete As String
        If DirectCast(cboselectionSMRGroupesDeDestPourLeGroupe.SelectedValue, String) <> "Aucun groupe" Then
            requete = "SELECT DESTINATAIRE.DEST_CODE AS DEST_CODE, DESTINATAIRE.DEST_RS, DESTINATAIRE.DEST_CODEPAYS, Banque.BQE_NOM, Repere_DESTINATAIRE.DEST_MONTANT, Domiciliation_DESTINATAIRE.DOD_AGENCE, Domiciliation_DESTINATAIRE.DOD_IBAN, Domiciliation_DESTINATAIRE.DOD_QXBAN, Repere_DESTINATAIRE.DEST_REF_ID, DESTINATAIRE.ID_DEST, Domiciliation_DESTINATAIRE.DOD_CODE, Repere_DESTINATAIRE.DEST_REPERE,Repere_DESTINATAIRE.DEST_AUTO, Banque.ID_BANQUE FROM Domiciliation_DESTINATAIRE, Repere_DESTINATAIRE, BANQUE, Societe_DESTINATAIRE, DESTINATAIRE WHERE Repere_DESTINATAIRE.ID_DEST=Societe_DESTINATAIRE.ID_DEST AND DESTINATAIRE.ID_DEST=Societe_DESTINATAIRE.ID_DEST AND DESTINATAIRE.ID_DEST=Domiciliation_DESTINATAIRE.ID_DEST AND Domiciliation_DESTINATAIRE.DOD_CODE=Repere_DESTINATAIRE.DOD_CODE AND Domiciliation_DESTINATAIRE.ID_BANQUE=Banque.ID_BANQUE AND Repere_DESTINATAIRE.DEST_REPERE='" & Replace(DirectCast(cboselectionSMRGroupesDeDestPourLeGroupe.SelectedValue, String), "'", "''") & "' AND Societe_DESTINATAIRE.SOC_CODE=" & General.gintSocieteSelectionne.ToString()
        Else
            Return Nothing
        End If
        ' Each range bound is independent, so filling only Min gives an open upper end. Values
        ' compare as strings, as in the recipient search.
        If teselectionSMRGroupesDeDestCodeDestinataireMin.Text <> "" Then
            requete = requete & " AND DESTINATAIRE.DEST_CODE>='" & Replace(teselectionSMRGroupesDeDestCodeDestinataireMin.Text, "'", "''") & "'"
        End If
        If teselectionSMRGroupesDeDestCodeDestinataireMax.Text <> "" Then
            requete = requete & " AND DESTINATAIRE.DEST_CODE<='" & Replace(teselectionSMRGroupesDeDestCodeDestinataireMax.Text, "'", "''") & "'"
        End If
        If teselectionSMRGroupesDeDestNomMin.Text <> "" Then
            requete = requete & " AND DESTINATAIRE.DEST_RS>='" & Replace(teselectionSMRGroupesDeDestNomMin.Text, "'", "''") & "'"
        End If
        If teselectionSMRGroupesDeDestNomMax.Text <> "" Then
            requete = requete & " AND DESTINATAIRE.DEST_RS<='" & Replace(teselectionSMRGroupesDeDestNomMax.Text, "'", "''") & "'"
        End If
        If teselectionSMRGroupesDeDestBanqueMin.Text <> "" Then
            requete = requete & " AND BANQUE.BQE_NOM>='" & Replace(teselectionSMRGroupesDeDestBanqueMin.Text, "'", "''") & "'"
        End If
        If teselectionSMRGroupesDeDestBanqueMax.Text <> "" Then
            requete = requete & " AND BANQUE.BQE_NOM<='" & Replace(teselectionSMRGroupesDeDestBanqueMax.Text, "'", "''") & "'"
        End If
        requete &= ";"
        Return requete
    End Function

    ''' <summary>
    ''' Lists group memberships set for automatic generation, meaning rows where DEST_AUTO equals
    ''' -1. The group combo's Text "TOUS" keeps every group.
    ''' </summary>
    Private Function RechercheTraitementRechercheSMR_GENERATION_AUTOMATIQUE() As String
        Dim requete As String = "SELECT  Destinataire.DEST_CODE, Destinataire.DEST_RS, Repere_Destinataire.DEST_MONTANT, Repere_Destinataire.DEST_PERIODICITE, Repere_Destinataire.DEST_PREMIER_DRE, Repere_Destinataire.DEST_NB_DRE, Repere_Destinataire.DEST_FIN_DRE, Repere_Destinataire.DEST_TOP_DATE, Repere_Destinataire.DEST_REPERE, Domiciliation_Destinataire.DOD_AGENCE, Domiciliation_Destinataire.DOD_IBAN, Domiciliation_Destinataire.DOD_QXBAN, Repere_Destinataire.DEST_RI, Repere_Destinataire.DEST_CODEPAYS_BDF, Repere_Destinataire.DEST_REF_ID, Destinataire.DEST_MAIL, Repere_Destinataire.DEST_ECO, Destinataire.DEST_REF, Destinataire.DEST_CODEPAYS, Destinataire.ID_DEST, Destinataire.DEST_AD1, Destinataire.DEST_AD2, Societe_Destinataire.SOC_CODE, Domiciliation_Destinataire.DOD_CODE, Banque.BQE_CODEPAYS, Banque.BQE_BIC, Banque.BQE_NOM, Banque.ID_BANQUE, Repere_Destinataire.MODIF_MONTANT_ACCEPTEE, Repere_Destinataire.PAIEMENT_IMMEDIAT, Repere_Destinataire.PREFERENCE_IMMEDIATE FROM Destinataire, Repere_Destinataire, Domiciliation_Destinataire, Societe_Destinataire, Banque WHERE Repere_Destinataire.DEST_AUTO=-1 AND Repere_Destinataire.ID_DEST=Domiciliation_Destinataire.ID_DEST AND Repere_Destinataire.ID_DEST=Destinataire.ID_DEST AND Repere_Destinataire.ID_DEST=Societe_Destinataire.ID_DEST AND Repere_Destinataire.DOD_CODE=Domiciliation_Destinataire.DOD_CODE AND Banque.ID_BANQUE=Domiciliation_Destinataire.ID_BANQUE And Societe_Destinataire.SOC_CODE=" & General.gintSocieteSelectionne
        If cboselectionSMRGenerationAutoGroupe.Text <> "TOUS" Then
            requete = requete & " AND Repere_Destinataire.DEST_REPERE='" & Replace(cboselectionSMRGenerationAutoGroupe.Text, "'", "''") & "'"
        End If
        requete &= ";"
        Return requete
    End Function

    ''' <summary>
    ''' Lists the recipients of one group with their amounts, schedule and payment options. Unlike
    ''' the SDD group search, it has no mandate or ICS condition. "Aucun groupe" makes it return
    ''' Nothing.
    ''' </summary>
    Private Function RechercheTraitementRechercheSMR_GROUPES() As String
        Dim requete As String = "SELECT Destinataire.DEST_CODE, Destinataire.DEST_RS, Repere_Destinataire.DEST_MONTANT, Repere_Destinataire.DEST_PERIODICITE, Repere_Destinataire.DEST_PREMIER_DRE, Repere_Destinataire.DEST_NB_DRE, Repere_Destinataire.DEST_FIN_DRE, Repere_Destinataire.DEST_TOP_DATE, Repere_Destinataire.DEST_REPERE, Domiciliation_Destinataire.DOD_AGENCE, Domiciliation_Destinataire.DOD_IBAN, Repere_Destinataire.DEST_RI, Repere_Destinataire.DEST_CODEPAYS_BDF, Repere_Destinataire.DEST_REF_ID, Destinataire.DEST_MAIL, Repere_Destinataire.DEST_ECO, Destinataire.DEST_REF, Destinataire.DEST_CODEPAYS, Destinataire.ID_DEST, Destinataire.DEST_AD1, Destinataire.DEST_AD2, Societe_Destinataire.SOC_CODE, Domiciliation_Destinataire.DOD_CODE, Banque.BQE_CODEPAYS, Banque.BQE_BIC, Banque.BQE_NOM, Banque.ID_BANQUE, Domiciliation_Destinataire.DOD_QXBAN, Repere_Destinataire.MODIF_MONTANT_ACCEPTEE, Repere_Destinataire.PAIEMENT_IMMEDIAT, Repere_Destinataire.NB_JOURS_AVANT_EXPIRATION, Repere_Destinataire.PREFERENCE_IMMEDIATE FROM Destinataire, Repere_Destinataire, Domiciliation_Destinataire, Societe_Destinataire, Banque WHERE Repere_Destinataire.ID_DEST=Domiciliation_Destinataire.ID_DEST AND Repere_Destinataire.ID_DEST=Destinataire.ID_DEST AND Repere_Destinataire.ID_DEST=Societe_Destinataire.ID_DEST AND Repere_Destinataire.DOD_CODE=Domiciliation_Destinataire.DOD_CODE AND Banque.ID_BANQUE=Domiciliation_Destinataire.ID_BANQUE And Societe_Destinataire.SOC_CODE=" & General.gintSocieteSelectionne
        If DirectCast(cboselectionSMRDREGroupesSelectionnezUnGroupe.SelectedValue, String) <> "Aucun groupe" Then
            requete = requete & " AND Repere_DESTINATAIRE.DEST_REPERE='" & Replace(DirectCast(cboselectionSMRDREGroupesSelectionnezUnGroupe.SelectedValue, String), "'", "''") & "'"
        Else
            Return Nothing
        End If
        requete &= ";"
        Return requete
    End Function

End Module
