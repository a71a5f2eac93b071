' Fills and reads the bank account form. LoadListeSociete binds the company lookup to the SOCIETE
' table and picks the initial company. SauvegarderDonnees packs the field values into a positional
' string array stored in donnees, and calls RecupererIbanBbanDebiter to get the debit account
' number from whichever entry panel is enabled. MAJstrTabDonneesInitialesForm stores a separate
' snapshot of the fields in strTabDonneesInitialesForm.
Imports TurboDLL
Imports ControlUtil

Partial Public Class FormCompte
    Inherits DevExpress.XtraEditors.XtraForm


    Private Sub LoadListeSociete(Optional blnNew As Boolean = False)

        ' The view lists every company sorted by name. It wraps the returned table, so the later
        ' Table.Select searches the same rows the lookup shows.
        Dim dv2 As DataView = New DataView(BaseDeDonnees.RecupererDonneesBase("SELECT SOC_CODE, SOC_NOM FROM SOCIETE", AccesModules.ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing), "", "SOC_NOM ASC", DataViewRowState.CurrentRows)
        LookUpEditSociete.Properties.DataSource = dv2
        ' For a new record, the view is briefly sorted by descending code so that row 0 holds the
        ' highest SOC_CODE. For example, with codes 3, 7 and 5, code 7 is selected. The name sort
        ' is then restored for display.
        If blnNew AndAlso dv2.Count > 0 Then
            dv2.Sort = "SOC_CODE DESC"
            LookUpEditSociete.EditValue = dv2(0).Item("SOC_CODE")
            dv2.Sort = "SOC_NOM ASC"
        Else
            ' With an empty list, or when strBbanIbanCreation is set, the code falls through to
            ' selecting by default company name.
            If dv2.Count > 0 AndAlso strBbanIbanCreation Is Nothing Then
                LookUpEditSociete.EditValue = General.gintSocieteSelectionne
            Else
                If _strSocParDefaut IsNot Nothing Then
                    Try
                        ' Single quotes are doubled so a name such as O'Brien still forms a valid
                        ' filter. Only the first matching row is used. If nothing matches or the
                        ' filter throws, EditValue stays unchanged.
                        Dim rowsSearched() As DataRow = dv2.Table.Select("SOC_NOM='" & _strSocParDefaut.Replace("'", "''") & "'")
                        If rowsSearched.Length >= 1 Then LookUpEditSociete.EditValue = rowsSearched(0).Item("SOC_CODE")
                    Catch ex As Exception
                        Dim str As String = ""
                    End Try
                End If
            End If
        End If

    End Sub


    Private Function RecupererIbanBbanDebiter() As String
        Dim strIbanBban As String = ""
        ' The panels are checked in order and each enabled one overwrites the result, so the
        ' unknown-BBAN field wins over known-BBAN, which wins over IBAN. If no panel is enabled,
        ' the result is an empty string.
        If pnlIbanDebiter.Enabled Then
            ' The first two IBAN boxes are padded with spaces up to their MaxLength so that later
            ' segments start at fixed positions. For example, "FR7" in a box with MaxLength 4
            ' becomes "FR7 ".
            strIbanBban = txtIbanDebiter1.Text & Space(txtIbanDebiter1.Properties.MaxLength - txtIbanDebiter1.Text.Length) & txtIbanDebiter2.Text & Space(txtIbanDebiter2.Properties.MaxLength - txtIbanDebiter2.Text.Length) & txtIbanDebiter3.Text & txtIbanDebiter4.Text & txtIbanDebiter5.Text & txtIbanDebiter6.Text & txtIbanDebiter7.Text & txtIbanDebiter8.Text & txtIbanDebiter9.Text & txtIbanDebiter10.Text
        End If
        If pnlBbanConnuDebiter.Enabled Then
            strIbanBban = txtBbanDebiter1.Text & txtBbanDebiter2.Text & txtBbanDebiter3.Text & txtBbanDebiter4.Text
        End If
        If pnlBbanInconnuDebiter.Enabled Then
            strIbanBban = txtBbanDebiter0.Text
        End If
        Return strIbanBban
    End Function


    Private Sub SauvegarderDonnees()
        Dim strIbanFrais As String = txtIbanFrais1.Text & txtIbanFrais2.Text & txtIbanFrais3.Text & txtIbanFrais4.Text & txtIbanFrais5.Text & txtIbanFrais6.Text & txtIbanFrais7.Text & txtIbanFrais8.Text
        Dim strIbanBbanDebiter As String = RecupererIbanBbanDebiter()
        ' Values are identified only by their index, so adding or reordering entries shifts every
        ' later position. The account number entry joins txtIban2 with the four RIB boxes. The NNE
        ' and ICS entries become Nothing when a suggested value exists and the user typed
        ' something different; otherwise the text is kept as entered.
        Dim tabdonnees() As String = {txtIntitule.Text, txtIban2.Text & txtnumRib1.Text & txtnumRib2.Text & txtRib3.Text & txtnumRib4.Text,
                            txtAgence.Text, txtNomBanque.Text, txtSiege.Text, txtnumFax.Text, CStr(chkPortefeuille.Checked), CStr(chkVirements.Checked), CStr(chkPrelevements.Checked),
                            CStr(chkReleve.Checked), txtPortefeuille.Text, CStr(chkAcc.Checked), txtVirements.Text, If(strNNESuggere IsNot Nothing AndAlso txtPrelevements.Text <> strNNESuggere, Nothing, txtPrelevements.Text),
                            txtNomFichier.Text, txtCodeBIC.Text, CStr(chkVirEur.Checked), txtVirEur.Text, CStr(chkRemiseExecution.Checked),
                            CStr(blnVerrueNBP), CStr(blnVerrueAncNorme), txtMontantDecouvert.getMontant(), CStr(chkVirInt.Checked), txtVirInt.Text, CStr(cboTypeRemise.SelectedValue), cbosCompteFrais.Text, strIbanFrais, CStr(chkSwift.Checked), txtSwift.Text, CStr(cboTypeRemiseSwift.SelectedValue),
                            cbosBanqueDebiter.Text, txtCodeBicDebiter.Text, CStr(cboCodePaysDebiter.SelectedValue),
                            CStr(cboDeviseDebiter.SelectedValue), strIbanBbanDebiter, CStr(chkSCT.Checked), txtSCT.Text, CStr(chkSDD.Checked), CStr(chkSDD_B2B.Checked), If(strICSSuggere IsNot Nothing AndAlso txtSDD.Text <> strICSSuggere, Nothing, txtSDD.Text), CStr(chkSMR.Checked), txtSEPAmailICQX.Text, txtSDDB2B.Text}
        donnees = tabdonnees
    End Sub


    Private Sub MAJstrTabDonneesInitialesForm()
        ' The snapshot holds more entries than donnees, including each IBAN, RIB and debit box
        ' separately and the date fields. Its indexes therefore do not line up with the saved
        ' array.
        strTabDonneesInitialesForm = New String() {txtIntitule.Text, txtnumRib1.Text, txtnumRib2.Text, txtRib3.Text, txtnumRib4.Text, txtIban1.Text, txtIban2.Text, txtIban3.Text, txtIban4.Text, txtIban5.Text, txtIban6.Text, txtIban7.Text, txtIban8.Text, txtAgence.Text, txtNomBanque.Text, txtNomBanque.Text, txtCodeBIC.Text, txtSiege.Text, txtnumFax.Text, CStr(chkPortefeuille.Checked), txtPortefeuille.Text, CStr(chkAcc.Checked), dtpDateAcc.Text, txtDateAcc.Text, CStr(chkVirements.Checked), txtVirements.Text, CStr(chkVirEur.Checked), txtVirEur.Text,
                                                    CStr(chkRemiseExecution.Checked), CStr(chkFluxNxBP.Checked), CStr(chkPrelevements.Checked), txtPrelevements.Text, CStr(chkReleve.Checked), txtMontantDecouvert.getMontant(), CStr(chkSCT.Checked), txtSCT.Text, CStr(chkSDD.Checked), CStr(chkSDD_B2B.Checked), txtSDD.Text, txtSDDB2B.Text, CStr(chkSMR.Checked), txtSEPAmailICQX.Text, CStr(chkVirInt.Checked), txtVirInt.Text, CStr(cboTypeRemise.SelectedValue), CStr(chkAncNorme.Checked), CStr(chkFluxNxBP2.Checked), CStr(cbosCompteFrais.SelectedValue),
                            txtDevise.Text, txtCodePays.Text, txtIbanFrais1.Text, txtIbanFrais2.Text, txtIbanFrais3.Text, txtIbanFrais4.Text, txtIbanFrais5.Text, txtIbanFrais6.Text, txtIbanFrais7.Text, txtIbanFrais8.Text, CStr(chkSwift.Checked), txtSwift.Text, CStr(cboTypeRemiseSwift.SelectedValue), CStr(chkAncNorme2.Checked), CStr(cbosBanqueDebiter.Text), CStr(txtCodeBicDebiter.Text), CStr(cboCodePaysDebiter.SelectedValue), CStr(cboDeviseDebiter.SelectedValue), txtBbanDebiter0.Text, txtBbanDebiter1.Text, txtBbanDebiter2.Text, txtBbanDebiter3.Text, txtBbanDebiter4.Text, txtIbanDebiter1.Text, txtIbanDebiter2.Text, txtIbanDebiter3.Text, txtIbanDebiter4.Text, txtIbanDebiter5.Text, txtIbanDebiter6.Text, txtIbanDebiter7.Text, txtIbanDebiter8.Text, txtIbanDebiter9.Text, txtIbanDebiter10.Text, txtNomFichier.Text}

    End Sub


End Class
