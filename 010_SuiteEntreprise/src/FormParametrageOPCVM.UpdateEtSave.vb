' Loads balancing groups and their accounts into the form's lookups, shows the selected group's
' portfolio, contact, allocation and term-product settings, and writes edits back to the database.
' LoadGroupe fills the three group lookups from one query and picks the first group on first load.
' The Update methods copy values from the selected lookup row or from queries into controls. The
' Save and MettreAJourBDD methods build SQL from those controls and run it. The methods share form
' fields such as dvListeCompte, dvSICAV, dvEpargne, portefeuille, DataTableHistorique,
' intPreviousSelectedGroup and blnLoading, and the save methods write to intPreviousSelectedGroup
' rather than to the lookup's current value.
Imports System.Data.OleDb
Imports TurboDLL
Imports TurboDLL.AccesModules


Partial Public Class FormParametrageOPCVM
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Clears only the three contact fields; the signatory, checkboxes and percentages keep their
    ''' current values.
    ''' </summary>
    Private Sub InitialisationGlobaleDesDiversOptions()
        TextEditSociete_Interlocuteur.Text = ""
        TextboxNumFax.Text = ""
        TextEditSicavNomContact.Text = ""
    End Sub

    ''' <summary>
    ''' Rebuilds the account list and the group lists. The save methods call it afterwards so that
    ''' GetColumnValue on the group lookups reads the stored values.
    ''' </summary>
    Private Sub LoadGroupe()
        Dim dtListeGroupe As DataTable

        ' Accounts whose ID_GROUPE is -1 or NULL are left out, so each listed account belongs to a
        ' group. The view is kept in dvListeCompte so UpdateParametresDivers can filter it by
        ' group.
        dtListeGroupe = TurboDLL.BaseDeDonnees.RecupererDonneesBase("SELECT * FROM VIR_EQUI WHERE ID_GROUPE <> -1 AND ID_GROUPE IS NOT NULL ORDER BY DOS_INTITULE ASC", ListeModule.ModuleReleve.BDD())
        dvListeCompte = New DataView(dtListeGroupe)
        LookUpEditComptePlacement.Properties.DataSource = dvListeCompte

        ' One DataTable backs all three group lookups, so they list the same groups;
        ' UpdateSelectionGroupe keeps their selections aligned.
        dtListeGroupe = BaseDeDonnees.RecupererDonneesBase("SELECT * FROM GROUPE_EQUILIBRAGE ORDER BY GROUP_NAME ASC", ListeModule.ModuleReleve.BDD)
        LookUpEditGroupeSicav.Properties.DataSource = dtListeGroupe
        LookUpEditGroupeDivers.Properties.DataSource = dtListeGroupe
        LookUpEditGroupeDAT.Properties.DataSource = dtListeGroupe

        ' A default is chosen only while the Divers lookup has no value, so a reload after a save
        ' keeps the current selection. If the table is empty, the lookups get no value.
        If dtListeGroupe IsNot Nothing AndAlso dtListeGroupe.Rows.Count > 0 AndAlso LookUpEditGroupeDivers.EditValue Is Nothing Then
            LookUpEditGroupeSicav.EditValue = dtListeGroupe.Rows(0).Item("ID")
            LookUpEditGroupeDivers.EditValue = dtListeGroupe.Rows(0).Item("ID")
            LookUpEditGroupeDAT.EditValue = dtListeGroupe.Rows(0).Item("ID")

            UpdateSelectionGroupe(CInt(dtListeGroupe.Rows(0).Item("ID")))
        End If
    End Sub

    ''' <summary>
    ''' Pushes the whole table behind dvSICAV, including rows hidden by its filter, into
    ''' portefeuille and saves it. It relies on portefeuille having been built by UpdateInfoGroupe.
    ''' </summary>
    Private Sub MettreAJourBDD_SICAV()
        portefeuille.UpdateMyList(dvSICAV.Table)
        portefeuille.Save()
    End Sub

    ''' <summary>
    ''' Builds one UPDATE per row visible through dvEpargne, so its RowFilter applies, and runs them
    ''' all in a single transaction.
    ''' </summary>
    Private Sub MettreAJourBDD_Epargne()
        Dim strSql As String = ""
        Dim strListeSQL() As String = New String() {}
        For Each dvRow As DataRowView In dvEpargne
            ' The three amounts go through FormaterMontantSQL before being placed in the
            ' statement, while DOS_CODE is inserted as it stands.
            strSql = String.Format("UPDATE VIR_EQUI SET DOS_PIED_COMPTE = {0}, DOS_PLAFOND = {1}, DOS_TAUX = {2} WHERE DOS_CODE = {3}", _
                                    TurboDLL.BaseDeDonnees.FormaterMontantSQL(dvRow("DOS_PIED_COMPTE").ToString), _
                                    TurboDLL.BaseDeDonnees.FormaterMontantSQL(dvRow("DOS_PLAFOND").ToString), _
                                    TurboDLL.BaseDeDonnees.FormaterMontantSQL(dvRow("DOS_TAUX").ToString), _
                                    dvRow("DOS_CODE"))
            ' Grows the array by one slot each pass. For example, with length 2, ReDim to upper
            ' bound 2 gives indices 0 to 2, and the new statement goes at index 2.
            ReDim Preserve strListeSQL(strListeSQL.Length)
            strListeSQL(strListeSQL.Length - 1) = strSql
        Next

        ' Nothing is sent when the view has no rows.
        If strListeSQL.Length > 0 Then BaseDeDonnees.ExecuterTransaction(strListeSQL, ListeModule.ModuleReleve.BDD)
    End Sub

    ''' <summary>
    ''' Shows the price history of the focused SICAV in both the grid and the chart, and picks the
    ''' chart's time scale from how far back the history goes.
    ''' </summary>
    Private Sub UpdateHistoriqueSICAV()
        'Check si ligne de selectionnée
        If GridViewSicav.FocusedRowHandle < 0 Then Exit Sub

        'init
        Dim drNewRow As DataRow
        ' A focused row is guaranteed by the check above, so the cell value can be read.
        Dim intIDSicav As Integer = CInt(GridViewSicav.GetFocusedRowCellValue("ID_SICAV"))

        'Récup des cours
        Dim dtCours As DataTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase("SELECT * FROM  HISTORIQUE_PORTEFEUILLE WHERE ID_SICAV = " & intIDSicav & " ORDER BY DATE_UPD ASC", TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD())

        ' With no stored history, both the grid and the chart are unbound.
        If dtCours IsNot Nothing AndAlso dtCours.Rows.Count > 0 Then
            'Si historique n'est pas a jour, on ajoute le cours actuel
            If dtCours.Rows.Count > 0 AndAlso CDate(dtCours.Rows(dtCours.Rows.Count - 1).Item("DATE_UPD")).Date < Now.Date Then
                ' The row is added only to the in-memory table used for display and is not written
                ' back. If the last stored date is yesterday, a row dated now, carrying the grid's
                ' current PRIX, extends the curve to today.
                drNewRow = dtCours.NewRow
                drNewRow("DATE_UPD") = Now
                drNewRow("PRIX") = GridViewSicav.GetFocusedRowCellValue("PRIX")
                dtCours.Rows.Add(drNewRow)
            End If

            'Modification du Diagramme
            Dim xyDiagram As DevExpress.XtraCharts.XYDiagram = CType(ChartControlHistoValeurSicav.Diagram, DevExpress.XtraCharts.XYDiagram)
            ' Rows are sorted by ascending date, so row 0 is the oldest entry. The scale is Day if
            ' it is within 7 days, Week if within 7 weeks, Month if within 7 months, and Year
            ' otherwise. For example, an oldest entry 20 days back fails the day test and passes
            ' the week test, about 3 weeks, so the scale is Week.
            If Math.Abs(DateDiff(DateInterval.Day, Now, CDate(dtCours.Rows(0).Item("DATE_UPD")))) <= 7 Then
                xyDiagram.AxisX.DateTimeGridAlignment = DevExpress.XtraCharts.DateTimeMeasurementUnit.Day
            ElseIf Math.Abs(DateDiff(DateInterval.WeekOfYear, Now, CDate(dtCours.Rows(0).Item("DATE_UPD")))) <= 7 Then
                xyDiagram.AxisX.DateTimeGridAlignment = DevExpress.XtraCharts.DateTimeMeasurementUnit.Week
            ElseIf Math.Abs(DateDiff(DateInterval.Month, Now, CDate(dtCours.Rows(0).Item("DATE_UPD")))) <= 7 Then
                xyDiagram.AxisX.DateTimeGridAlignment = DevExpress.XtraCharts.DateTimeMeasurementUnit.Month
            Else
                xyDiagram.AxisX.DateTimeGridAlignment = DevExpress.XtraCharts.DateTimeMeasurementUnit.Year
            End If

            ' The same table feeds the grid and the chart, so both show the added current-price
            ' row.
            GridControlHistoValeurSicav.DataSource = dtCours
            ChartControlHistoValeurSicav.DataSource = dtCours
        Else
            GridControlHistoValeurSicav.DataSource = Nothing
            ChartControlHistoValeurSicav.DataSource = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Returns without touching dvSICAV when the grid control is Nothing.
    ''' </summary>
    Private Sub UpdateFiltreSicav()
        If GridControlSicav Is Nothing Then Exit Sub

        'Init
        Dim strRowFilter As String = ""

        'Filtre le DV
        If LookUpEditGroupeSicav IsNot Nothing Then
            If LookUpEditGroupeSicav.EditValue IsNot Nothing Then
                strRowFilter = "ID_GROUPE = " & LookUpEditGroupeSicav.EditValue.ToString
            End If
        End If
        ' An empty filter shows every SICAV row when no group is selected.
        dvSICAV.RowFilter = strRowFilter
    End Sub

    ''' <summary>
    ''' Shows the selected group's securities account and an approximate balance. It rebuilds
    ''' portefeuille from PORTEFEUILLE_SOLUTION for that group, and MettreAJourBDD_SICAV later saves
    ''' through that object.
    ''' </summary>
    Private Sub UpdateInfoGroupe()
        If LookUpEditGroupeSicav.EditValue Is Nothing Then
            TextEditCompteTitre.Text = ""
            lblSoldeApprox_Value.Text = ""
            Exit Sub
        End If

        'Init
        TextEditCompteTitre.Text = TurboDLL.General.TransformeCStr(LookUpEditGroupeSicav.GetColumnValue("COMPTE_TITRE"))

        'recupe data portefeuille + histo
        DataTableHistorique = BaseDeDonnees.RecupererDonneesBase("SELECT * FROM HISTO_SICAV WHERE ID_GROUPE = " & LookUpEditGroupeSicav.EditValue.ToString & " ORDER BY DATE_ENTREE DESC", ListeModule.ModuleReleve.BDD)

        ' dclTotal stays 0 when the group has no history. Otherwise it takes the latest recorded
        ' balance, since rows are sorted by DATE_ENTREE descending.
        Dim dclTotal As Decimal
        If DataTableHistorique IsNot Nothing AndAlso DataTableHistorique.Rows.Count <> 0 Then
            dclTotal = TurboDLL.General.TransformeCDec(DataTableHistorique.Rows(0).Item("SOLDE_AU_DERNIER_CALCUL").ToString, 0)
        End If

        'Maj classe portefeuille Sicav
        portefeuille = New PortefeuilleExcedent(TurboDLL.BaseDeDonnees.RecupererDonneesBase("SELECT * FROM PORTEFEUILLE_SOLUTION WHERE ID_GROUPE = " & LookUpEditGroupeSicav.EditValue.ToString, ListeModule.ModuleReleve.BDD))

        'Calcul et maj sur l'interface
        dclTotal = portefeuille.CalculNouveauSolde(dclTotal, CInt(LookUpEditGroupeSicav.EditValue.ToString))
        ' Shown with four decimals, and the currency is fixed to EUR here, unlike
        ' UpdateDetailsComptePlacement, which looks the currency up.
        lblSoldeApprox_Value.Text = TurboDLL.General.FormaterMontant(CStr(dclTotal), 4) & " EUR"
    End Sub

    ''' <summary>
    ''' Fills the Divers tab from the selected group. Contact fields come from a query; the
    ''' signatory, flags, placement account and percentages come from the lookup's current row.
    ''' </summary>
    Private Sub UpdateParametresDivers()
        ' The LEFT JOIN still returns the group when it has no linked contact, giving empty
        ' contact columns.
        Dim drUpdate As DataRow = BaseDeDonnees.RecupererDonneesDataRow("SELECT IE.NOM_CONTACT, IE.SOCIETE_CONTACT, IE.NUMERO_FAX FROM GROUPE_EQUILIBRAGE AS GE LEFT JOIN INTERLOCUTEUR_OPERATIONNEL AS IE ON GE.ID_CONTACT = IE.ID_CONTACT  WHERE GE.ID = " & LookUpEditGroupeDivers.EditValue.ToString, ListeModule.ModuleReleve.BDD)

        ' When no row comes back, the contact fields are blanked rather than left from the
        ' previous group.
        If drUpdate IsNot Nothing Then
            TextEditSicavNomContact.Text = TurboDLL.General.TransformeCStr(drUpdate.Item("NOM_CONTACT"))
            TextEditSociete_Interlocuteur.Text = TurboDLL.General.TransformeCStr(drUpdate.Item("SOCIETE_CONTACT"))
            TextboxNumFax.Text = TurboDLL.General.TransformeCStr(drUpdate.Item("NUMERO_FAX"))
        Else
            TextEditSicavNomContact.Text = ""
            TextEditSociete_Interlocuteur.Text = ""
            TextboxNumFax.Text = ""
        End If
        TextEditSicavSignataire.Text = TurboDLL.General.TransformeCStr(LookUpEditGroupeDivers.GetColumnValue("SIGNATAIRE"))

        'MAJ DataView filtré
        dvListeCompte.RowFilter = "ID_GROUPE = " & TurboDLL.General.TransformeCStr(LookUpEditGroupeDivers.EditValue)

        ' The placement lookup draws from dvListeCompte, which the line above has just filtered to
        ' this group's accounts.
        LookUpEditComptePlacement.EditValue = TurboDLL.General.TransformeCInt(LookUpEditGroupeDivers.GetColumnValue("DOS_CPT_PLACEMENT"))
        CheckEditAutoriserDepassementDecouvert.Checked = CBool(LookUpEditGroupeDivers.GetColumnValue("DEPASSEMENT_DECOUVERT"))
        CheckEditAutoriserDepassementPiedCompte.Checked = CBool(LookUpEditGroupeDivers.GetColumnValue("DEPASSEMENT_PIED_COMPTE"))
        SpinEditPrcSicav.Value = TurboDLL.General.TransformeCDec(LookUpEditGroupeDivers.GetColumnValue("PRC_REPARTITION_SICAV"))
        SpinEditPrcDat.Value = TurboDLL.General.TransformeCDec(LookUpEditGroupeDivers.GetColumnValue("PRC_REPARTITION_DAT_BMT_CDN"))
        SpinEditPrcEpargne.Value = TurboDLL.General.TransformeCDec(LookUpEditGroupeDivers.GetColumnValue("PRC_REPARTITION_EPARGNE"))
    End Sub

    ''' <summary>
    ''' Shows the bank and the forecast value balance of the chosen placement account. The balance
    ''' comes from the latest DATE_COMPTABLE not later than tomorrow. For example, with rows for
    ''' today and for the day after tomorrow, today's row is used.
    ''' </summary>
    Private Sub UpdateDetailsComptePlacement()
        'Controle si on a selectionne un compte placement
        If LookUpEditComptePlacement.EditValue Is Nothing Then
            lblBanque_Value.Text = ""
            lblSoldeValeurJ_Value.Text = ""
            Exit Sub
        End If

        'recup solde 
        Dim objSoldeValeur As Object = BaseDeDonnees.RecupererDonneeChamp(ListeModule.ModuleReleve.BDD, "TRESO_GENERALE", "SOLDE_VALEUR_PREV", "DOS_CODE = " & LookUpEditComptePlacement.EditValue.ToString & " AND DATE_COMPTABLE = (SELECT MAX(DATE_COMPTABLE) FROM TRESO_GENERALE WHERE DATE_COMPTABLE <= " & TurboDLL.General.FormaterDate(Now.AddDays(1), False) & " AND DOS_CODE = " & LookUpEditComptePlacement.EditValue.ToString & ")")

        'Update des labels
        If objSoldeValeur IsNot Nothing Then
            'Niveau devise
            Dim strDevise As String = CStr(BaseDeDonnees.RecupererDonneeChamp(ListeModule.ModuleSociete.BDD, "DOMICILIATION_SOCIETE", "DOS_DEVISE", "DOS_CODE = " & LookUpEditComptePlacement.EditValue.ToString))
            ' Defaults to EUR when the account has no currency recorded.
            If TurboDLL.General.IsEmpty(strDevise) Then strDevise = "EUR"

            'Maj du label
            lblSoldeValeurJ_Value.Text = TurboDLL.General.FormaterMontant(objSoldeValeur.ToString, 2) & " " & strDevise
        Else
            ' The label is cleared when no balance row exists, while the bank label below is still
            ' refreshed.
            lblSoldeValeurJ_Value.Text = ""
        End If

        'MAJ de la banque
        lblBanque_Value.Text = TurboDLL.General.TransformeCStr(LookUpEditComptePlacement.GetColumnValue("DOS_BANQUE"))
    End Sub

    ''' <summary>
    ''' Aligns all three group lookups on one group ID. Values are compared as strings, so an
    ''' Integer and a stored ID of another numeric type still match, and a lookup already on that
    ''' group is not reassigned.
    ''' </summary>
    Private Sub UpdateSelectionGroupe(ByVal intIdGroupe As Integer)
        If LookUpEditGroupeDivers.EditValue Is Nothing OrElse LookUpEditGroupeDivers.EditValue.ToString <> intIdGroupe.ToString Then
            LookUpEditGroupeDivers.EditValue = intIdGroupe
        End If

        If LookUpEditGroupeSicav.EditValue Is Nothing OrElse LookUpEditGroupeSicav.EditValue.ToString <> intIdGroupe.ToString Then
            LookUpEditGroupeSicav.EditValue = intIdGroupe
        End If

        If LookUpEditGroupeDAT.EditValue Is Nothing OrElse LookUpEditGroupeDAT.EditValue.ToString <> intIdGroupe.ToString Then
            LookUpEditGroupeDAT.EditValue = intIdGroupe
        End If
    End Sub

    ''' <summary>
    ''' Saves the Divers tab for intPreviousSelectedGroup: signatory and flags, the placement
    ''' account if the user confirms, contact details, and percentages with TYPE_REPARTITION set to
    ''' POURCENTAGE. All updates run in one transaction, then the groups are reloaded.
    ''' </summary>
    Private Sub SaveParametreDivers()
        ' -1 means no group was selected before, so there is nothing to save.
        If intPreviousSelectedGroup = -1 Then Exit Sub

        'Sauvegarde autre paramètre groupe
        Dim strListeSQL As New List(Of String)

        ' The Boolean flags are concatenated in their VB string form, and single quotes in the
        ' signatory are doubled so they stay inside the SQL literal.
        strListeSQL.Add("UPDATE GROUPE_EQUILIBRAGE SET SIGNATAIRE = '" & Trim(TextEditSicavSignataire.Text).Replace("'", "''") & "', DEPASSEMENT_PIED_COMPTE = " & CheckEditAutoriserDepassementPiedCompte.Checked & ", DEPASSEMENT_DECOUVERT = " & CheckEditAutoriserDepassementDecouvert.Checked & " WHERE ID = " & intPreviousSelectedGroup)

        ' The placement account is compared with the stored value. Only when it differs is message
        ' 6960 shown, and only a Yes adds the update.
        If TurboDLL.General.TransformeCInt(LookUpEditComptePlacement.EditValue) <> TurboDLL.General.TransformeCInt(BaseDeDonnees.RecupererDonneeChamp(ListeModule.ModuleReleve.BDD, "GROUPE_EQUILIBRAGE", "DOS_CPT_PLACEMENT", "ID = " & intPreviousSelectedGroup)) Then
            If Alerte1.AlerteAfficherMessage(6960) = MsgBoxResult.Yes Then
                strListeSQL.Add("UPDATE GROUPE_EQUILIBRAGE SET DOS_CPT_PLACEMENT = " & LookUpEditComptePlacement.EditValue.ToString & " WHERE ID = " & intPreviousSelectedGroup)
            End If
        End If

        'MAJ des infos contacts
        If Trim(TurboDLL.General.TransformeCStr(LookUpEditGroupeDivers.GetColumnValue("ID_CONTACT"))) = "" Then 'Ajout cas insert
            ' The insert runs at once, outside the later transaction. The new contact's ID is then
            ' read as the highest ID_CONTACT, sorting descending, and linked to the group.
            BaseDeDonnees.ExecuterRequete("INSERT INTO INTERLOCUTEUR_OPERATIONNEL (NOM_CONTACT,SOCIETE_CONTACT,NUMERO_FAX) VALUES ('" & TextEditSicavNomContact.Text.Trim.Replace("'", "''") & "', '" & TextEditSociete_Interlocuteur.Text.Trim.Replace("'", "''") & "', '" & TextboxNumFax.Text.Trim.Replace("'", "''") & "')", ListeModule.ModuleReleve.BDD)
            strListeSQL.Add("UPDATE GROUPE_EQUILIBRAGE SET ID_CONTACT = " & BaseDeDonnees.RecupererDonneeChamp(ListeModule.ModuleReleve.BDD, "INTERLOCUTEUR_OPERATIONNEL", "ID_CONTACT", "", "ID_CONTACT DESC").ToString & " WHERE ID = " & intPreviousSelectedGroup)
        Else
            ' An existing contact is updated in place, keyed by the ID_CONTACT of the lookup's
            ' current row.
            strListeSQL.Add("UPDATE INTERLOCUTEUR_OPERATIONNEL SET NOM_CONTACT = '" & TextEditSicavNomContact.Text.Trim.Replace("'", "''") & "', SOCIETE_CONTACT = '" & TextEditSociete_Interlocuteur.Text.Trim.Replace("'", "''") & "', NUMERO_FAX = '" & TextboxNumFax.Text.Trim.Replace("'", "''") & "' WHERE ID_CONTACT = " & Trim(TurboDLL.General.TransformeCStr(LookUpEditGroupeDivers.GetColumnValue("ID_CONTACT"))))
        End If

        'MAJ des pourcentage de répartition
        strListeSQL.Add(String.Format("UPDATE GROUPE_EQUILIBRAGE SET PRC_REPARTITION_SICAV = {0}, PRC_REPARTITION_DAT_BMT_CDN = {1}, PRC_REPARTITION_EPARGNE = {2}, TYPE_REPARTITION = '{3}' WHERE ID = {4}", BaseDeDonnees.FormaterMontantSQL(SpinEditPrcSicav.Value.ToString), BaseDeDonnees.FormaterMontantSQL(SpinEditPrcDat.Value.ToString), BaseDeDonnees.FormaterMontantSQL(SpinEditPrcEpargne.Value.ToString), "POURCENTAGE", intPreviousSelectedGroup))

        'Execute la requete
        BaseDeDonnees.ExecuterTransaction(strListeSQL.ToArray, ListeModule.ModuleReleve.BDD)

        'Recharge des groupes
        LoadGroupe()
    End Sub

    ''' <summary>
    ''' Saves the minimum amount, minimum duration and step of the CDN, BMT and DAT products for
    ''' intPreviousSelectedGroup. PasToSQL turns each combo index into its stored form, and
    ''' UpdateDAT reverses this with SQLtoPas.
    ''' </summary>
    Private Sub SaveDAT()
        ' Nothing is saved when no group was selected or when the CDN minimum duration is 0.
        If intPreviousSelectedGroup = -1 OrElse SpinEditCDNDateMin.Value = 0 Then Exit Sub
        'Ajoute les infos des produits financiers dans la bdd
        Dim strReq As String = String.Format("UPDATE GROUPE_EQUILIBRAGE SET CDN_MONTANT_MIN = {0}, CDN_DUREE_MIN = {1}, CDN_DUREE_PAS = '{2}', BMT_MONTANT_MIN = {3}, BMT_DUREE_MIN = {4}, BMT_DUREE_PAS = '{5}', DAT_MONTANT_MIN = {6}, DAT_DUREE_MIN = {7}, DAT_DUREE_PAS = '{8}' WHERE ID = {9}", _
                                        TurboDLL.BaseDeDonnees.FormaterMontantSQL(CStr(SpinEditCDNMontantMin.Value)), SpinEditCDNDateMin.Value, Trésorerie.PasToSQL(ComboBoxEditCDNPas.SelectedIndex), _
                                        TurboDLL.BaseDeDonnees.FormaterMontantSQL(CStr(SpinEditBMTMontantMin.Value)), SpinEditBMTDateMin.Value, Trésorerie.PasToSQL(ComboBoxEditBMTPas.SelectedIndex), _
                                        TurboDLL.BaseDeDonnees.FormaterMontantSQL(CStr(SpinEditDATMontantMin.Value)), SpinEditDATDateMin.Value, Trésorerie.PasToSQL(ComboBoxEditDATPas.SelectedIndex), intPreviousSelectedGroup)
        ' A single statement, so it runs without ExecuterTransaction.
        BaseDeDonnees.ExecuterRequete(strReq, ListeModule.ModuleReleve.BDD)

        'Recharge des groupes
        LoadGroupe()
    End Sub

    ''' <summary>
    ''' Copies the term-product settings of the selected DAT group into the spin and combo controls.
    ''' </summary>
    Private Sub UpdateDAT()
        ' blnLoading is True only while these controls are filled, so other code can tell these
        ' assignments apart from user edits.
        blnLoading = True
        SpinEditCDNMontantMin.Value = TurboDLL.General.TransformeCDec(LookUpEditGroupeDAT.GetColumnValue("CDN_MONTANT_MIN"))
        SpinEditCDNDateMin.Value = TurboDLL.General.TransformeCDec(LookUpEditGroupeDAT.GetColumnValue("CDN_DUREE_MIN"))
        ComboBoxEditCDNPas.SelectedIndex = Trésorerie.SQLtoPas(TurboDLL.General.TransformeCStr(LookUpEditGroupeDAT.GetColumnValue("CDN_DUREE_PAS")))

        SpinEditBMTMontantMin.Value = TurboDLL.General.TransformeCDec(LookUpEditGroupeDAT.GetColumnValue("BMT_MONTANT_MIN"))
        SpinEditBMTDateMin.Value = TurboDLL.General.TransformeCDec(LookUpEditGroupeDAT.GetColumnValue("BMT_DUREE_MIN"))
        ComboBoxEditBMTPas.SelectedIndex = Trésorerie.SQLtoPas(TurboDLL.General.TransformeCStr(LookUpEditGroupeDAT.GetColumnValue("BMT_DUREE_PAS")))

        SpinEditDATMontantMin.Value = TurboDLL.General.TransformeCDec(LookUpEditGroupeDAT.GetColumnValue("DAT_MONTANT_MIN"))
        SpinEditDATDateMin.Value = TurboDLL.General.TransformeCDec(LookUpEditGroupeDAT.GetColumnValue("DAT_DUREE_MIN"))
        ComboBoxEditDATPas.SelectedIndex = Trésorerie.SQLtoPas(TurboDLL.General.TransformeCStr(LookUpEditGroupeDAT.GetColumnValue("DAT_DUREE_PAS")))
        blnLoading = False
    End Sub

End Class
