' Runs the transfer entry form's closing logic and the event handlers for its beneficiary,
' account, filter, execution-date, RIB and postal-code controls. When the form closes with OK, the
' entry is validated and saved; after "save and new" the form is reset and closing is cancelled so
' it stays open. When it closes with Cancel, the current field values are compared with
' strTabDonneesInitialesForm, and an unsaved-changes alert can send control back to the save path.
' Shared flags blnActiverEventCboSelectChanged and blnActiverEventCboLeave mute handlers while the
' code itself changes the combos. The handlers call MAJstrTabDonneesInitialesForm after each clear
' or fill.
Imports System.Windows.Forms
Partial Public Class FormVirement
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub FormVirement_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Only OK and Cancel get checks; any other dialog result closes straight away, apart from
        ' the blnNouveau reset at the end.
        If MyBase.DialogResult = DialogResult.OK Then 'Appui sur Enregistrer
' The Cancel branch jumps here with GoTo when the user answers Yes to the unsaved-changes alert,
' so validation and saving then run even though DialogResult is Cancel.
Enregistrer:
            ' A result of -1 leaves at once and lets the form close. A positive result is an alert
            ' code that is shown, and closing is cancelled. Zero goes on to save.
            Dim numAlerte As Integer = TestValidationChamps()
            If numAlerte = -1 Then
                ' This Exit Sub and the one below skip the blnNouveau reset at the end of the
                ' handler.
                Exit Sub
            ElseIf numAlerte > 0 Then
                AlerteAfficherMessage(numAlerte, "", "", "")
                e.Cancel = True
                Exit Sub
            Else
                ' A failed save keeps the form open so the entry is not lost.
                If Enregistrer() = False Then 'Formulaire non enregistré
                    e.Cancel = True
                Else
                    ' The search panel is refreshed only when there is no transfer object or its
                    ' runtime type name is exactly ClsVirementDomestique.
                    If virementDomestique Is Nothing OrElse virementDomestique.GetType.Name = "ClsVirementDomestique" Then
                        gintIdElementSelectionne = intIdVir
                        RechercheMAJPanelRecherche(False, Nothing, False, True)
                    End If
                    ' blnNouveau is set by btnEnrEtNouveau_Click, so this branch prepares a blank
                    ' entry in the same window instead of closing.
                    If blnNouveau = True Then
                        virementDomestique = New ClsVirementDomestique(Me, intIdCompte, intIdBenef, -1)
                        If chkFiltre.Checked = True Then
                            ' The beneficiary list is refilled from the filtered table or the full
                            ' code table, matching the current chkFiltre state.
                            VirementsRemplirComboBenef(objTableBeneficiaire, cbosCodeBenef, blnActiverEventCboSelectChanged, chkFiltre.Checked, cboFiltre.SelectedItem)
                        Else
                            VirementsRemplirComboBenef(objTableCodesBenef, cbosCodeBenef, blnActiverEventCboSelectChanged, False, "")
                        End If
                        ViderChamps(True)
                        MAJstrTabDonneesInitialesForm(False)
                        PreRemplirChampsVirement(virementDomestique, True)
                        ' Focus goes to the first field whose background is not couleurVerr:
                        ' beneficiary, then account, then amount.
                        If cbosCodeBenef.BackColor = couleurVerr Then
                            If cbosCompte.BackColor = couleurVerr Then
                                txtMontant.Focus()
                            Else
                                cbosCompte.Focus()
                            End If
                        Else
                            cbosCodeBenef.Focus()
                        End If

                        ' Cancelling the close is what keeps the form open for the next transfer.
                        e.Cancel = True
                        RechercheMAJPanelRecherche(False, Nothing, False, True)
                    End If
                End If
            End If
        ElseIf MyBase.DialogResult = DialogResult.Cancel Then 'Appui sur Ignorer
            ' The four RIB parts are joined into one value, so the comparison sees any change to
            ' the RIB as a single difference.
            Dim strRIB As String = txtnumRib1.Text & txtnumRib2.Text & txtRib3.Text & txtnumRib4.Text
            ' The entry order must match the layout of strTabDonneesInitialesForm: 19 values,
            ' where index 14 is the reference and index 15 is the execution-date checkbox as
            ' "True"/"False".
            Dim strDonneesSaisies() As String = {chkFiltre.Checked.ToString, cboFiltre.Text, txtCodeBenef.Text, cbosCodeBenef.Text, txtRaisonSociale.Text, _
             cbosCompte.Text, strRIB, txtAdresse1.Text, txtAdresse2.Text, txtnumCodePostal.Text, cboVilles.Text, txtnumTelephone.Text, txtMontant.getMontant, txtLibelle.Text, _
             txtReference.Text, chkDateExecution.Checked.ToString, txtDateExecution.Text, dtpDateExecution.Text, txtVille.Text}

            Dim intNumAlerte As Integer = -1

            ' An intIdVir of -1 means a new transfer, which uses alert 7200; an existing transfer
            ' uses 7108.
            If intIdVir = -1 Then 'Nouveau virement
                ' The first entry that differs from the stored value sets the alert and stops the
                ' scan.
                For i As Integer = 0 To strDonneesSaisies.Length - 1
                    If i = 14 Then
                        If strTabDonneesInitialesForm(i) = strDonneesSaisies(i) Then
                        Else
                            intNumAlerte = 7200
                            Exit For
                        End If
                    ElseIf Not strTabDonneesInitialesForm(i) = strDonneesSaisies(i) Then
                        intNumAlerte = 7200
                        Exit For
                    End If
                Next
                ' For a new transfer, a ticked execution date raises the alert even when no other
                ' field changed.
                If chkDateExecution.Checked = True Then
                    intNumAlerte = 7200
                End If
            Else 'modif virement
                For i As Integer = 0 To strDonneesSaisies.Length - 1
                    If i = 14 Then
                        If strTabDonneesInitialesForm(i) = strDonneesSaisies(i) Then
                        Else
                            intNumAlerte = 7108
                            Exit For
                        End If
                    ElseIf Not strTabDonneesInitialesForm(i) = strDonneesSaisies(i) Then
                        intNumAlerte = 7108
                        Exit For
                    End If
                Next

                If chkDateExecution.Checked = True AndAlso strTabDonneesInitialesForm(15) = "True" Then
                    If Not strTabDonneesInitialesForm(15) = strDonneesSaisies(15) Then
                        intNumAlerte = 7108
                    End If
                ElseIf chkDateExecution.Checked = True And strTabDonneesInitialesForm(15) = "False" Then
                    intNumAlerte = 7108
                ElseIf chkDateExecution.Checked = False And strTabDonneesInitialesForm(15) = "True" Then
                    intNumAlerte = 7108
                End If
            End If

            ' On Yes, control returns to the save path. On No, the form closes and the changes are
            ' dropped. Any other answer cancels the close and puts focus back on the beneficiary
            ' combo.
            If Not intNumAlerte = -1 Then
                Dim AlerteMAJ As Microsoft.VisualBasic.MsgBoxResult = AlerteAfficherMessage(intNumAlerte, "", "", "")
                Me.Refresh()
                Select Case AlerteMAJ
                    Case MsgBoxResult.Yes
                        GoTo Enregistrer
                    Case MsgBoxResult.No
                    Case Else
                        e.Cancel = True
                        cbosCodeBenef.Focus()
                End Select
            End If
        End If

        ' Resetting here means "save and new" applies only to the close it was set for.
        blnNouveau = False
    End Sub


    Private Sub cbosCodeBenef_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles cbosCodeBenef.SelectedIndexChanged
        If blnActiverEventCboSelectChanged = True Then
            ' Turning off the Leave handler stops it from treating the selected text as a newly
            ' typed beneficiary.
            blnActiverEventCboLeave = False
            blnAjouterBenefASocieteSelectionnee = False
            ' With no selection, or with an unfiltered list of at least two items where the last
            ' item is chosen (for example index 4 of 5), the form is cleared for a new
            ' beneficiary.
            If cbosCodeBenef.SelectedIndex = -1 OrElse (chkFiltre.Checked = False AndAlso (cbosCodeBenef.Items.Count >= 2 And cbosCodeBenef.SelectedIndex = cbosCodeBenef.Items.Count - 1)) Then
                ViderChamps(True)
                blnActionChkFiltre = False
                ' If the box was ticked, unticking it raises chkFiltre_CheckedChanged. Because the
                ' selection gate is still on, that handler refills the beneficiary list and clears
                ' the fields.
                chkFiltre.Checked = False
                MAJstrTabDonneesInitialesForm(False)
            Else
                ' The lock call receives the newly selected id and the current intIdBenef. Its
                ' result decides whether the beneficiary may be loaded; if not, alert 8602 is
                ' shown.
                blnModifAutorisee = TurboDLL.BaseDeDonnees.ConnexionVerouillerDeverouillerElement(TurboDLL.General.gintIdUtilisateur, CInt(cbosCodeBenef.SelectedValue), intIdBenef, 0, 0, gintSocieteSelectionne, 0, 0, TurboDLL.General.ListeTypeElement.TYPE_BENEF, -1, -1)
                If blnModifAutorisee = True Then
                    ViderChamps(False)
                    ' A non-zero result from RemplirChampsBenef skips restoring the combo
                    ' selection and goes straight to cursor placement.
                    Dim intNumAlerte As Integer = RemplirChampsBenef(CInt(cbosCodeBenef.SelectedValue))
                    If intNumAlerte <> 0 Then
                        MAJstrTabDonneesInitialesForm(False)
                        GoTo PositionnerCurseur
                    Else
                        blnModifAutorisee = TurboDLL.BaseDeDonnees.ConnexionVerouillerDeverouillerElement(TurboDLL.General.gintIdUtilisateur, intIdBenef, CInt(cbosCodeBenef.SelectedValue), 0, 0, gintSocieteSelectionne, 0, 0, TurboDLL.General.ListeTypeElement.TYPE_BENEF, -1, -1)
                    End If
                Else
                    AlerteAfficherMessage(8602, "", "", "")
                End If
                ' The gate is switched off while SelectedValue is set, so this handler is not
                ' re-entered. The combo then shows intIdBenef, or blank text when it is -1.
                blnActiverEventCboSelectChanged = False
                cbosCodeBenef.SelectedValue = intIdBenef
                If intIdBenef = -1 Then
                    cbosCodeBenef.ResetText()
                End If
                blnActiverEventCboSelectChanged = True
                cbosCodeBenef.Focus()
            End If
PositionnerCurseur:
            ' The caret is moved to the end only in the editable, unfiltered mode, and only when
            ' the combo has focus.
            If chkFiltre.Checked = False AndAlso cbosCodeBenef.Focused Then
                cbosCodeBenef.SelectionStart = cbosCodeBenef.Text.Length
            End If
        End If
    End Sub

    Private Sub cbosCodeBenef_leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbosCodeBenef.Leave
        ' The handler disarms itself so it runs once. A selection made in the list disarms it
        ' first, so only typed text reaches it.
        If blnActiverEventCboLeave = True Then
            blnActiverEventCboLeave = False
            blnAjouterBenefASocieteSelectionnee = False
            ' Empty text, or the "Nouveau...." entry, resets the whole form and the filter.
            If cbosCodeBenef.Text = "" Or cbosCodeBenef.Text = "Nouveau...." Then
                ViderChamps(True)
                blnActionChkFiltre = False
                chkFiltre.Checked = False
                MAJstrTabDonneesInitialesForm(False)
            Else
                ViderChamps(False)
                ' Typed text that did not come from a selection is treated as a new beneficiary:
                ' locks are released, intIdBenef becomes -1, and focus moves to the company name.
                TurboDLL.BaseDeDonnees.ConnexionLiberrerElements(TurboDLL.General.gintIdUtilisateur, True)
                intIdBenef = -1
                txtRaisonSociale.Focus()
                MAJstrTabDonneesInitialesForm(False)
            End If
        End If
    End Sub

    Private Sub cbosCompte_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles cbosCompte.SelectedIndexChanged
        If blnActiverEventCboSelectChanged = True Then
            blnActiverEventCboLeave = False
            ' This follows the same rule as the beneficiary combo: no selection, or the last item
            ' of an unfiltered list, starts a new account.
            If cbosCompte.SelectedIndex = -1 OrElse (chkFiltre.Checked = False AndAlso (cbosCompte.Items.Count >= 2 And cbosCompte.SelectedIndex = cbosCompte.Items.Count - 1)) Then  ' Nouveau...
                ViderChampsCompte(True)
                MAJstrTabDonneesInitialesForm(True)
            Else
                RemplirChampsCompte(cbosCompte.SelectedIndex)
                MAJstrTabDonneesInitialesForm(True)
            End If
            If chkFiltre.Checked = False AndAlso cbosCompte.Focused Then
                cbosCompte.SelectionStart = cbosCompte.Text.Length
            End If
        End If
    End Sub

    Private Sub cbosCompte_leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbosCompte.Leave
        If blnActiverEventCboLeave = True Then
            blnActiverEventCboLeave = False
            ' This "Nouveau....." entry has five dots, while the beneficiary one has four. Empty
            ' text clears the account fields only when blnMajRIB is set.
            If cbosCompte.Text = "" Or cbosCompte.Text = "Nouveau....." Then
                If cbosCompte.Text = "" Then
                    If blnMajRIB = False Then
                        Exit Sub
                    End If

                End If
                ViderChampsCompte(True)
                MAJstrTabDonneesInitialesForm(True)
            Else
                If blnMajRIB Then
                    ViderChampsCompte(False)
                    MAJstrTabDonneesInitialesForm(True)
                End If
            End If
        End If
    End Sub

    Private Sub chkFiltre_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkFiltre.CheckedChanged
        If blnActiverEventCboSelectChanged = True Then
            ' Filter mode shows cboFiltre and makes both combos drop-down lists, so free typing is
            ' not possible.
            If chkFiltre.Checked = True Then
                Me.cboFiltre.Visible = True
                Me.cbosCodeBenef.DropDownStyle = ComboBoxStyle.DropDownList
                Me.cbosCompte.DropDownStyle = ComboBoxStyle.DropDownList
                ' The gate is turned off before cboFiltre.SelectedIndex is set, so
                ' cboFiltre_SelectedIndexChanged does not refill the list a second time.
                blnActiverEventCboSelectChanged = False
                cboFiltre.SelectedIndex = 0
                VirementsRemplirComboBenef(objTableBeneficiaire, cbosCodeBenef, blnActiverEventCboSelectChanged, chkFiltre.Checked, cboFiltre.SelectedItem)
            Else
                ' Without the filter, the combos become editable and list every beneficiary code.
                Me.cboFiltre.Visible = False
                Me.cbosCodeBenef.DropDownStyle = ComboBoxStyle.DropDown
                Me.cbosCompte.DropDownStyle = ComboBoxStyle.DropDown
                VirementsRemplirComboBenef(objTableCodesBenef, cbosCodeBenef, blnActiverEventCboSelectChanged, False, "")
            End If
            ViderChamps(True)
        End If
    End Sub

    Private Sub cboFiltre_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles cboFiltre.SelectedIndexChanged
        If blnActiverEventCboSelectChanged = True Then
            VirementsRemplirComboBenef(objTableBeneficiaire, cbosCodeBenef, blnActiverEventCboSelectChanged, chkFiltre.Checked, cboFiltre.SelectedItem)
            ViderChamps(True)
        End If
    End Sub

    Private Sub chkDateExecution_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkDateExecution.CheckedChanged
        ' An unticked box shows the read-only text date; a ticked box shows the date picker.
        If chkDateExecution.Checked = False Then
            Me.txtDateExecution.Visible = True
            Me.dtpDateExecution.Visible = False
        Else
            Me.txtDateExecution.Visible = False
            Me.dtpDateExecution.Visible = True
        End If
    End Sub

    Private Sub btnNouveau_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNouveau.Click
        VirementsRemplirComboBenef(objTableCodesBenef, cbosCodeBenef, blnActiverEventCboSelectChanged, False, "")
        ' Clearing the table and binding it empties the account list until a beneficiary is chosen
        ' again.
        objTableBeneficiaire = Nothing
        cbosCompte.DataSource = objTableBeneficiaire
        lblCompte.Text = TurboDLL.General.Traduire("Domiciliation*")
        ViderChamps(True)
        chkFiltre.Checked = False
        MAJstrTabDonneesInitialesForm(False)
        cbosCodeBenef.Focus()
    End Sub

    Private Sub btnEnrEtNouveau_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnrEtNouveau.Click
        ' Only the flag is set here; the closing handler does the save and the reset.
        blnNouveau = True
    End Sub

    ''' <summary>
    ''' KeyDown is wired to parts 2 to 4 and KeyUp to parts 1 to 3, since the first part has no
    ''' previous field and the last has no next.
    ''' </summary>
    Private Sub Rib_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtnumRib4.KeyDown, txtnumRib2.KeyDown, txtRib3.KeyDown
        GeneralRIBSelectionChampPrecedent(sender, e)
    End Sub

    Private Sub Rib_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtnumRib2.KeyUp, txtnumRib1.KeyUp, txtRib3.KeyUp
        GeneralRIBSelectionChampSuivant(sender, e)
    End Sub

    Private Sub txtnumRib1_2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtnumRib2.Leave, txtnumRib1.Leave
        ' Leaving the bank or branch part looks up the agency from the first two RIB parts and
        ' fills cbosCompte.
        GeneralRecupererBanqueAgence(txtnumRib1.Text, txtnumRib2.Text, objTableBeneficiaire, "DOB_AGENCE", strLibelleCompteInitial, cbosCompte, blnMajRIB, blnActiverEventCboSelectChanged, Nothing)
    End Sub

    Private Sub txtnumCodePostal_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtnumCodePostal.Leave
        ' The postal code is looked up against strCodePostalInitial to fill the city list and
        ' txtVille.
        GeneralRecuperVilleEtAfficherListe(Me.txtnumCodePostal.Text, Me.cboVilles, Me.txtVille, strCodePostalInitial, Me)
    End Sub

    Private Sub cboVilles_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboVilles.Leave
        ' The chosen city is copied into txtVille, which is the field included in the cancel
        ' comparison.
        Me.txtVille.Text = Me.cboVilles.Text
    End Sub
End Class
