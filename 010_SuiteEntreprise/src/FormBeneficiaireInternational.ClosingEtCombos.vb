' Manages the international beneficiary entry form: closing, the code, account and bank combos,
' the BIC and IBAN/BBAN entry, and the grouping grid. On OK, closing validates the fields and each
' grouping row, saves, logs a creation or a modification, and refreshes the search panel. In
' save-and-new mode it then reloads the lists and keeps the form open. On Cancel, it compares the
' current fields with the stored arrays donneesBase or donnees and asks whether to save. The combo
' handlers share two flags: clearing blnActiverEventCboSelectChanged lets code set a combo without
' re-entering its handler, and SelectedIndexChanged clears blnActiverEventCboLeave so the
' following Leave does nothing.
Option Strict Off
Option Explicit On
Partial Public Class FormBeneficiaireInternational
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Code dupliqué dans le formulaire des comptes bénéficiaires"

    ''' <summary>
    ''' Runs for every close attempt; setting e.Cancel keeps the form open. The Do block always ends
    ''' on its first pass through an Exit Do, so it serves only as a block that Exit Do can leave
    ''' early.
    ''' </summary>
    Private Sub FormBeneficiaireInternational_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Dim intCodeAlerteTmp As Integer
        Dim dataLigneGrp As DataRow
        Dim intRetour As Integer
        Dim strIbanBban As String
        Dim L As Integer
        Dim strChampsFormulaire() As String
        Dim resReponse As MsgBoxResult

        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
Label1:
            Do

                'Controle de saisie
                intCodeAlerteTmp = TestValidationChamps()

                'Si aucune erreur n'est détectée
                If intCodeAlerteTmp = 0 Then

                    'controle des champs obligatoires des groupement
                    If DataTableGroupe.Rows.Count > 0 Then
                        ' Every grouping row is checked; the first failure shows its alert,
                        ' cancels the close and leaves the Do, so Enregistrer is never reached.
                        dataLigneGrp = Nothing
                        For Each dataLigneGrp In DataTableGroupe.Rows
                            intCodeAlerteTmp = TestSaisieGroupes(dataLigneGrp)
                            If intCodeAlerteTmp <> 0 Then
                                Alerte1.AlerteAfficherMessage(intCodeAlerteTmp)
                                e.Cancel = True
                                Exit Do
                            End If
                        Next
                    End If

                    'Enregistrement si aucune erreur n'est détectée
                    If Enregistrer() = False Then e.Cancel = True : Exit Do

                    ' blnIsModif picks the log action: Creation when False, Modification when
                    ' True. Both entries carry the company name, the corporate name and the code.
                    If blnIsModif = False Then
                        'Mise a jour Log - Virement international
                        TurboDLL.GestionLogs.GestionLog.InsertLog(TurboDLL.General.Traduire("Virement international"), TurboDLL.GestionLogs.CodeActionLog.Creation, TurboDLL.GestionLogs.TypeElementLog.LogBenef, "", True, Nothing, True, Nothing, Nothing, TurboDLL.General.Traduire("Création du bénéficiaire") & " """ & txtRaisonSociale.Text & """ (" & cbosCodeBenef.Text & ") " & TurboDLL.General.Traduire("dans la société") & " """ & TurboDLL.General.gstrSocieteSelectionne & """")
                    Else
                        'Mise a jour Log - Virement international
                        TurboDLL.GestionLogs.GestionLog.InsertLog(TurboDLL.General.Traduire("Virement international"), TurboDLL.GestionLogs.CodeActionLog.Modification, TurboDLL.GestionLogs.TypeElementLog.LogBenef, "", True, Nothing, True, Nothing, Nothing, TurboDLL.General.Traduire("Modification du bénéficiaire") & " """ & txtRaisonSociale.Text & """ (" & cbosCodeBenef.Text & ") " & TurboDLL.General.Traduire("dans la société") & " """ & TurboDLL.General.gstrSocieteSelectionne & """")

                    End If

                    'Mise à jour de la grille
                    General.gintIdElementSelectionne = intIdBenef

                    ' gintIdElementSelectionne was just set to the saved beneficiary's id, so the
                    ' search panel refresh works with that element.
                    Recherche.RechercheMAJPanelRecherche()

                    ' blnNouveau comes from btnEnrEtNouveau. The lists are refilled so the record
                    ' just saved appears, the fields are cleared and snapshotted, and the close is
                    ' cancelled so a new entry can start.
                    If blnNouveau = True Then
                        'Réinitialisation des listes déroulantes
                        VirementsInternationaux.VirementsInternationauxRemplirComboBenef(objTableCodesBenef, cbosCodeBenef, blnActiverEventCboSelectChanged)
                        VirementsInternationaux.VirementsInternationauxRemplirComboPays(objTableCodesPaysBanque, cboCodePaysBanque, cboCodePays, , , blnActiverEventCboSelectChanged, RepositoryItemLookUpEditCodePaysBDF)
                        VirementsInternationaux.VirementsInternationauxRemplirListeDevises(objTableDevises, , , , RepositoryItemLookUpEditDevise)
                        VirementsInternationaux.VirementsInternationauxRemplirComboBanque(objTableCodesBanques, cbosBanque, blnActiverEventCboSelectChanged)

                        ViderChamps()
                        SauvegarderDonnees()
                        cbosCodeBenef.Focus()
                        e.Cancel = True
                    End If

                    ' A normal save without save-and-new ends here and the close goes ahead.
                    Exit Do

                Else
                    ' A non-zero code from TestValidationChamps is an alert number; it is shown
                    ' and the form stays open with the entry untouched.
                    Alerte1.AlerteAfficherMessage(intCodeAlerteTmp)
                    e.Cancel = True
                    Exit Do
                End If

            Loop Until intCodeAlerteTmp <> 0

        ElseIf Me.DialogResult = Windows.Forms.DialogResult.Cancel Then
            ' The 18 values must keep the same order as the stored arrays, because the loops below
            ' compare them index by index from 0 to 17.
            strIbanBban = RecupererIbanBban.Trim
            strChampsFormulaire = {cbosCodeBenef.Text, txtRaisonSociale.Text, txtAdresse1.Text, txtAdresse2.Text, txtAdresse3.Text, CStr(cboCodePays.SelectedValue), txtIdentification.Text, txtnumTelephone.Text, txtMail.Text,
                                   cbosCompte.Text, CStr(radBBAN.Checked), strIbanBban, cbosBanque.Text, CStr(cboCodePaysBanque.SelectedValue), txtAdresseBanque1.Text, txtAdresseBanque2.Text, txtAdresseBanque3.Text, txtCodeBic.Text}

            L = 0
            intRetour = -1
            ' When intIdBenef is -1 (no existing beneficiary), the fields are compared with
            ' donneesBase and message 7200 is used; otherwise donnees and 7104 are used. A change
            ' in the grouping rows also triggers the message.
            If intIdBenef = -1 Then
                For L = 0 To 17
                    If donneesBase(L) <> strChampsFormulaire(L) Then
                        intRetour = 7200
                        Exit For
                    End If
                Next L
                If TestModificationChampsGroupes() = True Then intRetour = 7200
            Else
                'Détection de modification dans les champs du formulaire
                For L = 0 To 17
                    If donnees(L) <> strChampsFormulaire(L) Then
                        intRetour = 7104
                        Exit For
                    End If
                Next L
                If TestModificationChampsGroupes() = True Then intRetour = 7104
            End If
            ' -1 means nothing differs, so the form closes without a prompt.
            If intRetour <> -1 Then
                resReponse = Alerte1.AlerteAfficherMessage(intRetour)
                Me.Refresh()
                Select Case resReponse
                    Case MsgBoxResult.Yes
                        ' Yes jumps into the OK branch, so the validation, save and log run as for
                        ' OK. If validation fails there, the close is cancelled.
                        GoTo Label1
                    ' No lets the close go ahead and drops the changes.
                    Case MsgBoxResult.No
                    Case Else
                        ' Any other answer keeps the form open and puts the focus back on the
                        ' code.
                        e.Cancel = True
                        cbosCodeBenef.Focus()
                End Select
            End If
        End If

        ' Reset on every close attempt, cancelled or not, so only the close right after
        ' btnEnrEtNouveau uses save-and-new.
        blnNouveau = False

    End Sub


    ''' <summary>
    ''' Handles a pick in the beneficiary code list; programmatic changes are muted by clearing
    ''' blnActiverEventCboSelectChanged.
    ''' </summary>
    Private Sub cbosCodeBenef_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbosCodeBenef.SelectedIndexChanged
        Dim intRetour As Integer

        If blnActiverEventCboSelectChanged = True Then

            ' Stops the Leave handler from acting on this selection, which would otherwise treat
            ' the text as a typed new code.
            blnActiverEventCboLeave = False

            blnAjouterBenefASocieteSelectionnee = False

            ' The last item (when the list has two or more items) or no selection means a new
            ' beneficiary. For example, with 5 items, index 4 or -1 clears all fields and
            ' snapshots them.
            If (cbosCodeBenef.Items.Count >= 2 AndAlso cbosCodeBenef.SelectedIndex = cbosCodeBenef.Items.Count - 1) OrElse cbosCodeBenef.SelectedIndex = -1 Then
                ViderChamps()
                SauvegarderDonnees()
            Else
                'Vérification de la possibilité de vérouillage de l'élément
                blnModifAutorisee = TurboDLL.BaseDeDonnees.ConnexionVerouillerDeverouillerElement(TurboDLL.General.gintIdUtilisateur, cbosCodeBenef.SelectedValue, intIdBenef, 0, 0, General.gintSocieteSelectionne, 0, 0, TurboDLL.General.ListeTypeElement.TYPE_BENEFINT, -1, -1)

                ' The element must be lockable for this user first. If loading fails (non-zero
                ' return), the snapshot is taken and the code jumps past the combo restore to
                ' Label1.
                If blnModifAutorisee = True Then
                    ViderChamps(False)
                    intRetour = RemplirChampsBenef(cbosCodeBenef.SelectedValue)
                    If intRetour <> 0 Then
                        SauvegarderDonnees()
                        GoTo Label1
                    End If

                    ' Calls the lock routine again with the two ids in the reverse order.
                    blnModifAutorisee = TurboDLL.BaseDeDonnees.ConnexionVerouillerDeverouillerElement(TurboDLL.General.gintIdUtilisateur, intIdBenef, cbosCodeBenef.SelectedValue, 0, 0, General.gintSocieteSelectionne, 0, 0, TurboDLL.General.ListeTypeElement.TYPE_BENEFINT, -1, -1)
                Else
                    ' A refused lock shows 8602 and loads nothing; the combo is then put back on
                    ' the current beneficiary.
                    Alerte1.AlerteAfficherMessage(8602)
                End If
                ' The flag is cleared so that setting SelectedValue does not re-enter this
                ' handler.
                blnActiverEventCboSelectChanged = False
                cbosCodeBenef.SelectedValue = intIdBenef
                ' With no current beneficiary, the leftover text is cleared as well.
                If intIdBenef = -1 Then
                    cbosCodeBenef.ResetText()
                End If
                blnActiverEventCboSelectChanged = True

            End If
Label1:
            ' Puts the caret after the text only when the user is in the combo.
            If cbosCodeBenef.Focused Then
                cbosCodeBenef.SelectionStart = cbosCodeBenef.Text.Length
            End If
        End If
    End Sub

    Private Sub cbosCodeBenef_leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbosCodeBenef.Leave
        ' Reset on every exit from the code combo, so btnAssocier no longer sees a pending
        ' grouping row.
        intRowHandle2 = -1
        ' The flag is cleared on entry, so this logic runs at most once until something sets it
        ' again.
        If blnActiverEventCboLeave = True Then

            blnActiverEventCboLeave = False

            blnAjouterBenefASocieteSelectionnee = False
            ' Empty text or "Nouveau....." starts a new beneficiary. Any other typed text is
            ' treated as an unknown code: the user's locks are released, intIdBenef becomes -1 and
            ' the input moves to the corporate name.
            If cbosCodeBenef.Text = "" Or cbosCodeBenef.Text = "Nouveau....." Then
                ViderChamps()
                SauvegarderDonnees()
            Else
                ViderChamps(False)
                TurboDLL.BaseDeDonnees.ConnexionLiberrerElements(TurboDLL.General.gintIdUtilisateur, True)
                intIdBenef = -1
                txtRaisonSociale.Focus()
                SauvegarderDonnees()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as the code combo, but without locking. The account is filled from the list
    ''' index, and snapshots pass True as the first argument.
    ''' </summary>
    Private Sub cbosCompte_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbosCompte.SelectedIndexChanged
        If blnActiverEventCboSelectChanged = True Then

            blnActiverEventCboLeave = False

            If (cbosCompte.Items.Count >= 2 And cbosCompte.SelectedIndex = cbosCompte.Items.Count - 1) Or cbosCompte.SelectedIndex = -1 Then
                ViderChampsCompte()
                SauvegarderDonnees(True)
            Else
                RemplirChampsCompte(cbosCompte.SelectedIndex)
                SauvegarderDonnees(True)
            End If
            If cbosCompte.Focused Then
                cbosCompte.SelectionStart = cbosCompte.Text.Length
            End If
        End If

    End Sub

    Private Sub cbosCompte_leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbosCompte.Leave
        If blnActiverEventCboLeave = True Then

            blnActiverEventCboLeave = False

            ' Empty text or "Nouveau....." clears the account fields; other typed text calls
            ' ViderChampsCompte(False, False). Both paths snapshot again.
            If cbosCompte.Text = "" Or cbosCompte.Text = "Nouveau....." Then
                ViderChampsCompte()
                SauvegarderDonnees(True)
            Else
                ViderChampsCompte(False, False)
                SauvegarderDonnees(True)
            End If
        End If

        'Gestion de l'affichage du bouton Associer
        If cbosCompte.Text IsNot Nothing AndAlso cbosCompte.Text.Trim <> "" Then
            ' Runs whatever the flag is: Associer is enabled only when the account text is not
            ' blank.
            btnAssocier.Enabled = True
        Else
            btnAssocier.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Same locking flow as the beneficiary combo, using TYPE_BANQUEINT, alert 8608, intIdBanque
    ''' and a last argument of 0.
    ''' </summary>
    Private Sub cbosBanque_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbosBanque.SelectedIndexChanged
        Dim intRetour As Integer

        If blnActiverEventCboSelectChanged = True Then

            blnActiverEventCboLeave = False

            ' The last item or no selection clears the bank fields, as for the code combo.
            If (cbosBanque.Items.Count >= 2 And cbosBanque.SelectedIndex = cbosBanque.Items.Count - 1) Or cbosBanque.SelectedIndex = -1 Then
                ViderChampsBanque()
                SauvegarderDonnees(, True)
            Else

                'Vérification de la possibilité de vérouillage de l'élément
                blnModifAutorisee = TurboDLL.BaseDeDonnees.ConnexionVerouillerDeverouillerElement(TurboDLL.General.gintIdUtilisateur, cbosBanque.SelectedValue, intIdBanque, 0, 0, General.gintSocieteSelectionne, 0, 0, TurboDLL.General.ListeTypeElement.TYPE_BANQUEINT, -1, 0)

                If blnModifAutorisee = True Then
                    ViderChampsBanque(False)
                    intRetour = RemplirChampsBanque(cbosBanque.SelectedValue)
                    If intRetour <> 0 Then
                        SauvegarderDonnees(, True)
                        GoTo Label1
                    End If

                    blnModifAutorisee = TurboDLL.BaseDeDonnees.ConnexionVerouillerDeverouillerElement(TurboDLL.General.gintIdUtilisateur, intIdBanque, cbosBanque.SelectedValue, 0, 0, General.gintSocieteSelectionne, 0, 0, TurboDLL.General.ListeTypeElement.TYPE_BANQUEINT, -1, 0)
                Else
                    Alerte1.AlerteAfficherMessage(8608)
                End If

                ' The flag is cleared so that restoring the bank selection does not re-enter this
                ' handler.
                blnActiverEventCboSelectChanged = False
                cbosBanque.SelectedValue = intIdBanque
                If intIdBanque = -1 Then
                    cbosBanque.ResetText()
                End If
                blnActiverEventCboSelectChanged = True
            End If
Label1:
            If cbosBanque.Focused Then
                cbosBanque.SelectionStart = cbosBanque.Text.Length
            End If
        End If
    End Sub

    ''' <summary>
    ''' Acts only while blnActiverEventCboLeave is set, and clears it at once.
    ''' </summary>
    Private Sub cbosBanque_leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbosBanque.Leave
        If blnActiverEventCboLeave = True Then

            blnActiverEventCboLeave = False
            If cbosBanque.Text = "" Or cbosBanque.Text = "Nouveau....." Then
                ' Empty text with blnMajBanque False leaves the bank fields as they are;
                ' "Nouveau....." always clears them.
                If cbosBanque.Text = "" AndAlso blnMajBanque = False Then Exit Sub
                ViderChampsBanque()
                SauvegarderDonnees(, True)
            Else
                ' A typed bank name is kept; a new snapshot is taken only when blnMajBanque is
                ' True.
                If blnMajBanque = True Then SauvegarderDonnees(, True)
            End If
        End If
    End Sub

    Private Sub txtCodeBic_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodeBic.Leave
        Dim strTmp As String = txtCodeBic.Text

        ' Mid is 1-based, so this tests characters 9 to 11. A code such as ABCDFRPPXXX becomes
        ' ABCDFRPP before the bank lookup.
        If Mid(strTmp.ToUpper, 9, 3) = "XXX" Then strTmp = Mid(strTmp, 1, 8)

        ' The lookup uses the shortened code, but the BIC check below reads txtCodeBic itself,
        ' unchanged.
        Call General.GeneralRecupererBanqueInt("INT", strTmp, objTableCodesBanques, strLibelleBanqueInitial, cbosBanque, txtAdresseBanque1, txtAdresseBanque2, txtAdresseBanque3, cboCodePaysBanque, blnMajBanque, intIdBanque, blnActiverEventCboSelectChanged)

        Call General.GeneralTestCodeBic("INT", txtCodeBic, ErrorProvider1)
    End Sub

    Private Sub btnListeBanques_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnListeBanques.Click
        Dim f As FormChoixBanque

        ' The chooser is filtered on the bank country when one is selected, and unfiltered
        ' otherwise.
        If TurboDLL.General.TransformeCStr(cboCodePaysBanque.SelectedValue) <> "" Then
            f = New FormChoixBanque("INT", CStr(cboCodePaysBanque.SelectedValue))
        Else
            f = New FormChoixBanque("INT", Nothing)
        End If
        f.ShowDialog()

        ' The chooser returns the chosen BIC in Tag. An empty Tag or Nothing equals "" in VB, so
        ' nothing changes.
        If DirectCast(f.Tag, String) <> "" Then
            txtCodeBic.Text = CStr(f.Tag)
            ' intIdBanque is reset before the lookup, so the bank id is taken again from the
            ' chosen code.
            intIdBanque = -1
            Call General.GeneralRecupererBanqueInt("INT", txtCodeBic.Text, objTableCodesBanques, strLibelleBanqueInitial, cbosBanque, txtAdresseBanque1, txtAdresseBanque2, txtAdresseBanque3, cboCodePaysBanque, blnMajBanque, intIdBanque, blnActiverEventCboSelectChanged, False)
            Call General.GeneralTestCodeBic("INT", txtCodeBic, ErrorProvider1)
            strLibelleBanqueInitial = Nothing
        End If
        ' A form shown with ShowDialog is not disposed on close, so it is disposed here once Tag
        ' has been read.
        f.Dispose()
        cbosBanque.Select()
    End Sub

    Private Sub cboCodePaysBanque_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCodePaysBanque.SelectedIndexChanged
        If blnActiverEventCboSelectChanged = True Then
            ' The same mode is passed as both source and target (2 with BBAN checked, 1
            ' otherwise), so the panel is laid out again for the new country without switching
            ' mode.
            Call General.GeneralTransformerIbanBban(pnlIbanBban, RecupererIbanBban, IIf(radBBAN.Checked = True, 2, 1), IIf(radBBAN.Checked = True, 2, 1), cboCodePaysBanque.SelectedValue, "")
        End If
    End Sub

    Private Sub radBBAN_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radBBAN.CheckedChanged

        ' Source and target are opposite here: checking BBAN passes 1 then 2, and unchecking
        ' passes 2 then 1.
        Call General.GeneralTransformerIbanBban(pnlIbanBban, RecupererIbanBban, IIf(radBBAN.Checked = True, 1, 2), IIf(radBBAN.Checked = True, 2, 1), cboCodePaysBanque.SelectedValue, "")

    End Sub

    Private Sub radIBAN_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radIBAN.CheckedChanged
        Dim strIbanBban As String

        strIbanBban = RecupererIbanBban.Trim
        ' The asterisks mark BIC and IBAN as required only when gblnSaisieIBANObligatoire is on
        ' and either the BIC is empty or IBAN is not checked.
        If General.gblnSaisieIBANObligatoire = True AndAlso (txtCodeBic.Text.Length = 0 Or radIBAN.Checked = False) Then
            lblCodeBic.Text = "Code BIC *"
            radIBAN.Text = "IBAN *"
        Else
            lblCodeBic.Text = "Code BIC"
            radIBAN.Text = "IBAN"
        End If

    End Sub


    ''' <summary>
    ''' txtBban1 and txtIban2 are not wired to KeyDown; only the later segments can step back to a
    ''' previous field.
    ''' </summary>
    Private Sub IbanBban_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
        Handles txtBban4.KeyDown, txtBban3.KeyDown, txtBban2.KeyDown, txtIban10.KeyDown, txtIban9.KeyDown,
                txtIban8.KeyDown, txtIban7.KeyDown, txtIban6.KeyDown, txtIban5.KeyDown, txtIban4.KeyDown, txtIban3.KeyDown

        Call General.GeneralRIBSelectionChampPrecedent(sender, e)

    End Sub


    Private Sub IbanBban_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
        Handles txtBban4.KeyUp, txtBban3.KeyUp, txtBban2.KeyUp, txtBban1.KeyUp, txtIban10.KeyUp, txtIban9.KeyUp,
                txtIban8.KeyUp, txtIban7.KeyUp, txtIban6.KeyUp, txtIban5.KeyUp, txtIban4.KeyUp, txtIban3.KeyUp, txtIban2.KeyUp

        ' KeyUp also covers txtBban1 and txtIban2, so every segment can advance to the next one.
        Call General.GeneralRIBSelectionChampSuivant(sender, e)

    End Sub

    Private Sub btnHistorique_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHistorique.Click

        ' Using disposes the history form after the dialog closes.
        Using form As New FormHistoriqueFicheClient(txtRaisonSociale.Text, cbosCodeBenef.Text)
            form.ShowDialog()
        End Using

    End Sub

    Private Sub btnAssocier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAssocier.Click

        ' A row added by Associer is still pending while the column is editable and intRowHandle2
        ' is set. In that case, alert 5314 is shown instead of adding a second row.
        If colBENEF_REPERE.OptionsColumn.AllowEdit = True AndAlso intRowHandle2 <> -1 AndAlso DataTableGroupe.Rows.Count <> 0 Then
            Alerte1.AlerteAfficherMessage(5314)
        Else
            AjouterLigneAuGroupe()
            ' Remembers the handle of the focused row, which is the new one, and opens the column
            ' for editing.
            intRowHandle2 = GridViewGroupe.GetRowHandle(GridViewGroupe.GetDataSourceRowIndex(GridViewGroupe.FocusedRowHandle))
            colBENEF_REPERE.OptionsColumn.AllowEdit = True
        End If

        ' Focus goes to the BENEF_REPERE column in both cases.
        FocuserLaGrille("BENEF_REPERE")

    End Sub

    Private Sub btnDissocier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDissocier.Click

        ' Clears the pending row marker before deleting, so Associer can add again.
        intRowHandle2 = -1
        GridViewGroupe.DeleteSelectedRows()
        If GridViewGroupe.RowCount > 0 Then
            ' Selects the new last row, or handle 0 when the grid is empty, and locks the column
            ' again.
            SelectionnerLigneOuCellule(GridViewGroupe.RowCount - 1, "")
        Else
            SelectionnerLigneOuCellule(0, "")
        End If
        colBENEF_REPERE.OptionsColumn.AllowEdit = False
    End Sub
#End Region

    Private Sub btnEnrEtNouveau_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnrEtNouveau.Click
        ' Only sets the flag; the save-and-new work happens in the Closing handler, which also
        ' resets it.
        blnNouveau = True
    End Sub
    Private Sub btnNouveauBenef_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNouveauBenef.Click
        ' The flag is cleared so that clearing the combo does not run its selection handler.
        blnActiverEventCboSelectChanged = False
        ViderChamps()
        SauvegarderDonnees()
        blnActiverEventCboSelectChanged = True
        cbosCodeBenef.Focus()
    End Sub
    Private Sub btnSupprimerBenef_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSupprimerBenef.Click

        ' Called with -1. Only on success are the lists refilled and the form reset to an empty,
        ' snapshotted state.
        If VirementsInternationaux.VirementsInternationauxSupprimerBeneficiaire(-1) = True Then
            'Réinitialisation des listes déroulantes
            VirementsInternationaux.VirementsInternationauxRemplirComboBenef(objTableCodesBenef, cbosCodeBenef, blnActiverEventCboSelectChanged)
            VirementsInternationaux.VirementsInternationauxRemplirComboPays(objTableCodesPaysBanque, cboCodePaysBanque, cboCodePays, , , blnActiverEventCboSelectChanged, RepositoryItemLookUpEditCodePaysBDF)
            VirementsInternationaux.VirementsInternationauxRemplirListeDevises(objTableDevises, , , , RepositoryItemLookUpEditDevise)
            VirementsInternationaux.VirementsInternationauxRemplirComboBanque(objTableCodesBanques, cbosBanque, blnActiverEventCboSelectChanged)

            ViderChamps()
            SauvegarderDonnees()

        End If
    End Sub

End Class
