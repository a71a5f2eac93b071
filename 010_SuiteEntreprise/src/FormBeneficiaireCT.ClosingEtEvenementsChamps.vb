' Handles the closing of the beneficiary form and the events of its entry fields. When the form
' closes with OK, it validates the fields and the group rows, saves, writes a log entry and
' refreshes the search panel. For a new beneficiary it then clears the form and cancels the close
' so another one can be entered. When it closes with Cancel, it compares the current entries with
' stored arrays and asks before discarding changes. The combo handlers share the flags
' blnActiverEventCboSelectChanged and blnActiverEventCboLeave so that values set from code do not
' retrigger them; the BIC, IBAN and bank country handlers look up the bank and check the BIC
' against the IBAN.
Imports System.ComponentModel
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.General
Imports TurboDLL.GestionLogs

Partial Public Class FormBeneficiaireCT
    Inherits DevExpress.XtraEditors.XtraForm

    '****************************
    '****************************
    'Formulaire à la clôture
    Private Sub FormBeneficiaireCT_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Dim strIban As String
        Dim intIndice As Integer
        Dim intAlerte As Integer
        Dim intReponseMsgBox As MsgBoxResult
        Dim donneesSaisies() As String
        '**********
        'Test si on quitte avec le bouton "OK"
        If (Me.DialogResult = DialogResult.OK) Then
' The Cancel branch jumps back to this label when the user answers Yes to the unsaved-changes
' prompt, so the same validate-and-save sequence runs as for the OK button.
NOUVELLEVALIDATION:
            ' A positive result is an alert code to display, a negative result blocks the close
            ' without showing anything here, and zero means the fields are valid.
            intAlerte = TestValidationChamps()
            If (intAlerte > 0) Then
                ' The close is cancelled but the method does not exit, so execution still reaches
                ' the final reset of blnNouveau.
                Alerte1.AlerteAfficherMessage(intAlerte, "", "", "")
                e.Cancel = True
            ElseIf 0 > intAlerte Then
                e.Cancel = True
                Exit Sub
            ElseIf 0 = intAlerte Then
                ' Each group row is checked in turn, and the first non-zero code stops the loop;
                ' blnNouveau is reset here because Exit Sub skips the reset at the end of the
                ' method.
                If GridViewGroupe.RowCount > 0 Then
                    Dim drwGroupe As DataRow = Nothing
                    If Me.DataTableGroupe.Rows.Count > 0 Then
                        For Each drwGroupe In Me.DataTableGroupe.Rows
                            intAlerte = TestSaisieGroupes(drwGroupe)
                            If intAlerte <> 0 Then
                                Alerte1.AlerteAfficherMessage(intAlerte, "", "", "")
                                e.Cancel = True
                                blnNouveau = False
                                Exit Sub
                            End If
                        Next
                    End If
                End If
                ' If Enregistrer returns False the form stays open; only a successful save writes
                ' the log entry and refreshes the search panel.
                If (Enregistrer() = False) Then
                    e.Cancel = True
                Else
                    'Debut modif P10===========================================
                    If blnIsModif = False Then
                        ' blnIsModif chooses between a creation entry and a modification entry.
                        ' Both messages contain the company name, the beneficiary code and the
                        ' company selected in gstrSocieteSelectionne.
                        GestionLog.InsertLog(Traduire("Virement SEPA"), CodeActionLog.CRER, TypeElementLog.BENEFICIAIRE, "", True, Nothing, True, Nothing, Nothing, Traduire("Création du bénéficiaire") & " """ & txtRaisonSociale.Text & """ (" & cbosCodeBenef.Text & ") " & Traduire("dans la société") & " """ & gstrSocieteSelectionne & """", True, Nothing, Nothing)
                    Else
                        GestionLog.InsertLog(Traduire("Virement SEPA"), CodeActionLog.MODIF, TypeElementLog.BENEFICIAIRE, "", True, Nothing, True, Nothing, Nothing, Traduire("Modification du bénéficiaire") & " """ & txtRaisonSociale.Text & """ (" & cbosCodeBenef.Text & ") " & Traduire("dans la société") & " """ & gstrSocieteSelectionne & """", True, Nothing, Nothing)
                    End If
                    'Fin modif P10=============================================
                    General.gintIdElementSelectionne = intIdBenef
                    'Bider 5574 test sauvegarde auto sur changement societé
                    Recherche.RechercheMAJPanelRecherche(False, Nothing, False, True)
                    'la suite uniquement si le bénéficiaire est créé
                    If blnNouveau = True Then
                        'on rappelle la procedure remplirComboBenef
                        CreditTransfert.SCTRemplirComboBenef(Me.objTableCodesBenef, Me.cbosCodeBenef, Me.blnActiverEventCboSelectChanged, False, "")
                        ' After a new beneficiary is saved, the combos are refilled so the new
                        ' code appears and the fields are cleared; both countries are then reset
                        ' to FR.
                        CreditTransfert.SCTRemplirComboPays(Me.objTableCodesPaysBanque, Me.cboCodePaysBanque, Nothing, Me.blnActiverEventCboSelectChanged)
                        VirementsInternationaux.VirementsInternationauxRemplirComboPays(Me.objTableCodesPays, Me.cboCodePays, Nothing, Nothing, Nothing, Me.blnActiverEventCboSelectChanged, Nothing, Nothing)
                        ViderChamps(True)
                        'on sauvegarde les données maçonnées
                        SauvegarderDonnees(False, False, False)
                        Me.cbosCodeBenef.Focus()
                        Me.cboCodePays.SelectedValue = "FR"
                        Me.cboCodePaysBanque.SelectedValue = "FR"
                        ' Cancelling the close after a successful creation keeps the form open for
                        ' the next entry.
                        e.Cancel = True
                    End If
                End If
            End If
        ElseIf Me.DialogResult = DialogResult.Cancel Then
            ' The twelve values are collected in a fixed order, and each position must match the
            ' same position in donneesBase and donnees, which are compared below.
            strIban = RecupererIban.Trim
            ' ReDim with 11 gives indices 0 to 11, which is twelve slots.
            ReDim donneesSaisies(11)
            donneesSaisies(0) = cbosCodeBenef.Text
            donneesSaisies(1) = txtRaisonSociale.Text
            donneesSaisies(2) = txtAdresse1.Text
            donneesSaisies(3) = txtAdresse2.Text
            donneesSaisies(4) = cboCodePays.SelectedValue
            donneesSaisies(5) = txtIdentification.Text
            donneesSaisies(6) = txtMail.Text
            donneesSaisies(7) = cbosCompte.Text
            donneesSaisies(8) = strIban
            donneesSaisies(9) = txtNomBanque.Text
            donneesSaisies(10) = cboCodePaysBanque.SelectedValue
            donneesSaisies(11) = txtCodeBic.Text

            ' -1 means no difference was found, so no prompt is shown.
            intAlerte = -1

            ' An intIdBenef of -1 means the beneficiary has not been saved yet, so the values are
            ' compared with donneesBase under alert 7200. Otherwise they are compared with donnees
            ' under alert 7104. The loop stops at the first difference, and changed group rows
            ' raise the same alert even when every field matches.
            If intIdBenef = -1 Then
                For intIndice = 0 To 11
                    If donneesBase(intIndice) <> donneesSaisies(intIndice) Then
                        intAlerte = 7200
                        Exit For
                    End If
                Next
                If TestModificationChampsGroupes() Then
                    intAlerte = 7200
                End If
            Else
                For intIndice = 0 To 11
                    If donnees(intIndice) <> donneesSaisies(intIndice) Then
                        intAlerte = 7104
                        Exit For
                    End If
                Next
                If TestModificationChampsGroupes() Then
                    intAlerte = 7104
                End If
            End If

            If Not intAlerte = -1 Then

                ' Yes goes back to validation and saving, and No lets the form close and drop the
                ' changes. Any other answer cancels the close and returns focus to the code combo.
                intReponseMsgBox = Alerte1.AlerteAfficherMessage(intAlerte, "", "", "")
                Me.Refresh()
                If intReponseMsgBox = MsgBoxResult.Yes Then
                    GoTo NOUVELLEVALIDATION
                ElseIf intReponseMsgBox = MsgBoxResult.No Then
                    '' find de saisi plutot retour quitter la fiche
                Else
                    e.Cancel = True
                    Me.cbosCodeBenef.Focus()
                End If

            End If
        End If
        'Fin test si on quitte avec le bouton "OK"
        blnNouveau = False
    End Sub
    '*********************************************************
    'Evènement Leave et SelectedIndexChanged sur cbosCodeBenef
    '*********************************************************
    Private Sub cbosCodeBenef_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosCodeBenef.SelectedIndexChanged
        ' The flag is cleared whenever code sets the combo itself, so those programmatic changes
        ' skip this handler.
        If blnActiverEventCboSelectChanged Then
            ' The Leave handler is disabled so that leaving the combo after a pick from the list
            ' does not also treat the text as a new code.
            blnActiverEventCboLeave = False
            blnAjouterBenefASocieteSelectionnee = False
            ' With two or more items, the last one counts as the new-entry item, and so does
            ' having no selection. For example, with 5 items, index 4 clears the form for a new
            ' beneficiary.
            If (cbosCodeBenef.Items.Count >= 2 And cbosCodeBenef.SelectedIndex = cbosCodeBenef.Items.Count - 1) Or _
            cbosCodeBenef.SelectedIndex = -1 Then
                ViderChamps(True)
                'on rappelle la procedure sauvegarder donnees
                SauvegarderDonnees(False, False, False)
            Else
                ' Tries to lock the selected beneficiary, passing the current intIdBenef as well;
                ' the result decides whether its fields may be loaded.
                blnModifAutorisee = ConnexionVerouillerDeverouillerElement(gintIdUtilisateur, cbosCodeBenef.SelectedValue, intIdBenef, 0, 0, gintSocieteSelectionne, 0, 0, ListeTypeElement.TYPE_BENEF_SCT, -1, -1)
                If blnModifAutorisee Then
                    ViderChamps(False)
                    ' On a non-zero result, SauvegarderDonnees runs and the jump to Fin leaves the
                    ' new selection in place. On zero, the lock call is repeated with the two
                    ' identifiers swapped and the combo goes back to intIdBenef below.
                    Dim intRes As Integer = RemplirChampsBenef(cbosCodeBenef.SelectedValue)
                    If intRes <> 0 Then
                        'on rappelle la procedure sauvegarder donnees
                        SauvegarderDonnees(False, False, False)
                        GoTo Fin
                    End If
                    'on annule le verrouillage de l'élément précedent
                    blnModifAutorisee = ConnexionVerouillerDeverouillerElement(gintIdUtilisateur, intIdBenef, cbosCodeBenef.SelectedValue, 0, 0, gintSocieteSelectionne, 0, 0, ListeTypeElement.TYPE_BENEF_SCT, -1, -1)
                Else
                    'si l'on n'a pas pu locker l'élément on remet la dernière valeur selectionnée
                    Alerte1.AlerteAfficherMessage(8602, "", "", "")
                End If
                ' The event flag is turned off while the selection is restored so that setting
                ' SelectedValue does not re-enter this handler. An intIdBenef of -1 matches no
                ' item, so the text is cleared instead.
                blnActiverEventCboSelectChanged = False
                cbosCodeBenef.SelectedValue = intIdBenef
                If intIdBenef = -1 Then cbosCodeBenef.ResetText()
                blnActiverEventCboSelectChanged = True
            End If
Fin:
            ' When the combo has focus, the caret moves to the end of its text.
            If cbosCodeBenef.Focused = True Then
                cbosCodeBenef.SelectionStart = cbosCodeBenef.Text.Length

            End If
        End If
    End Sub

    Private Sub cbosCodeBenef_leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosCodeBenef.Leave
        ' btnAssocier_Click refuses to add a row while this holds a row handle, so it is cleared
        ' on every exit from the code combo.
        intRowHandle2 = -1 ' remttre a -1 même en modif pour ne pas avoir d erreur en boucle
        ' Runs only when the SelectedIndexChanged handlers have not cleared the flag, that is,
        ' when the text was typed rather than picked. The handler clears the flag itself, so it
        ' acts once until the flag is set again.
        If blnActiverEventCboLeave Then
            blnActiverEventCboLeave = False
            blnAjouterBenefASocieteSelectionnee = False
            ' Empty text or the new-entry caption clears everything. Any other typed text is kept
            ' as a new code: the other fields are cleared, locks are released and intIdBenef is
            ' set to -1 to mark the beneficiary as new.
            If cbosCodeBenef.Text = "" OrElse cbosCodeBenef.Text = "Nouveau....." Then
                ViderChamps(True)
                'on rappelle la procedure sauvegarder donnees
                SauvegarderDonnees(False, False, False)
            Else
                ViderChamps(False)
                'on annule le verrouillage de l'élément précedent
                ConnexionLiberrerElements(gintIdUtilisateur, True)
                intIdBenef = -1
                txtRaisonSociale.Focus()


                'on rappelle la procedure sauvegarder donnees
                SauvegarderDonnees(False, False, False)
                cboCodePays.SelectedValue = "FR"
                cboCodePaysBanque.SelectedValue = "FR"
            End If
        End If
    End Sub

    '*********************************************************
    'Evènement SelectedIndexChanged sur cbosCompte
    '*********************************************************
    Private Sub cbosCompte_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosCompte.SelectedIndexChanged
        ' This uses the same guard and the same last-item rule as the beneficiary combo, except
        ' that SauvegarderDonnees is called with True as its first argument for account changes.
        If blnActiverEventCboSelectChanged Then
            blnActiverEventCboLeave = False
            If (cbosCompte.Items.Count >= 2 And cbosCompte.SelectedIndex = cbosCompte.Items.Count - 1) Or _
            cbosCompte.SelectedIndex = -1 Then
                ViderChampsCompte(True, True)
                SauvegarderDonnees(True, False, False)
            Else
                RemplirChampsCompte(cbosCompte.SelectedIndex)
                SauvegarderDonnees(True, False, False)
            End If
            If cbosCompte.Focused = True Then
                cbosCompte.SelectionStart = cbosCompte.Text.Length

            End If
        End If
        ' intDodCodeSelectionne is recomputed on every change, even when the event flag is off. It
        ' stays -1 when no row is selected, and it becomes 0 when DOB_CODE does not parse, because
        ' TryParse writes 0 on failure.
        intDodCodeSelectionne = -1
        If Not IsNothing(cbosCompte) AndAlso Not IsNothing(cbosCompte.SelectedItem) Then
            If TypeOf (cbosCompte.SelectedItem) Is DataRowView Then
                Integer.TryParse(CStr(CType(cbosCompte.SelectedItem, DataRowView)("DOB_CODE")), intDodCodeSelectionne)
            End If
        End If
    End Sub
    Private Sub cbosCompte_leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosCompte.Leave
        If blnActiverEventCboLeave Then
            blnActiverEventCboLeave = False
            ' Empty text or the new-entry caption clears the account fields and turns off the
            ' manual-domiciliation flag.
            If cbosCompte.Text = "" Or cbosCompte.Text = "Nouveau....." Then
                blnEditionManuelleDom = False
                ViderChampsCompte(True, True)
                'on rappelle la procedure sauvegarder donnees
                SauvegarderDonnees(True, False, False)
            End If
        End If
        ' The associate button is enabled only when the account text is not blank.
        If cbosCompte.Text IsNot Nothing AndAlso cbosCompte.Text.Trim <> "" Then
            btnAssocier.Enabled = True
        Else
            btnAssocier.Enabled = False
        End If

        ' Any non-empty account text marks the domiciliation as entered by hand, which stops
        ' calculerDomiciliation from proposing a name.
        If Not IsEmpty(cbosCompte.Text, True) Then
            blnEditionManuelleDom = True
        End If

    End Sub
    '*********************************************
    'Evènement Leave et TextChanged sur txtCodeBic
    '*********************************************
    Private Sub txtCodeBic_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodeBic.Leave
        ' Mid is 1-based. "ABCDEFGHXXX" gives "XXX" at positions 9 to 11 and is shortened to
        ' "ABCDEFGH"; text shorter than 9 characters gives an empty Mid and stays unchanged.
        Dim strTemp As String = txtCodeBic.Text

        'si on a un code bic de 11 characteres dont les 3 derniers sont xxx, on ne tient compte que du code bic de 8 characteres
        If Mid(strTemp.ToUpper, 9, 3) = "XXX" Then
            strTemp = Mid(strTemp, 1, 8)
        End If

        'On recherche le nom de la banque, la fonction recherche aussi le code pays de la banque
        txtNomBanque.Text = GetAgenceFromCodeBic(strTemp)
        'bug 7467
        calculerDomiciliation(txtNomBanque.Text)

        ' The bank lookup by BIC receives the form's bank table, label, bank country combo and
        ' bank id. After it, the BIC format is checked on the error provider, and then the BIC is
        ' checked against the IBAN.
        General.GeneralRecupererBanqueInt("SCT", strTemp, objTableCodesBanques, strLibelleBanqueInitial, Nothing, Nothing, Nothing, cboCodePaysBanque, blnMajBanque, intIdBanque, blnActiverEventCboSelectChanged, True, Nothing, Nothing)
        General.GeneraltextCodeBicSepable("SCT", txtCodeBic, ErrorProvider1)

        'on teste si le code banque est validé par rapport à l'iban
        General.GeneralControlerBicIban(lblIban1, strTemp, RecupererIban(), ErrorProvider1)
    End Sub

    ''' <summary>
    ''' Only for a beneficiary that is not being modified, and only when the account name was not
    ''' typed by hand, this proposes an account name based on the bank name that is not already in
    ''' listeDomiciliations. A three-digit counter is appended to the base cut by CutString at 65.
    ''' For example, if "Bank A" and "Bank A001" are both taken, the result is "Bank A002". The name
    ''' is written only when the account text is empty.
    ''' </summary>
    Private Sub calculerDomiciliation(ByVal strNomBanque As String)
        Dim i As Integer = 1
        Dim strNomBase As String = strNomBanque
        If Not blnIsModif Then
            If Not blnEditionManuelleDom Then
                While listeDomiciliations.Contains(strNomBanque)
                    strNomBanque = CutString(strNomBase, 65) & i.ToString.PadLeft(3, "0"c)
                    i = i + 1
                End While
                If cbosCompte.Text = "" Then
                    cbosCompte.Text = strNomBanque
                End If
                Me.btnAssocier.Enabled = True
            End If
        End If
    End Sub
    Private Sub txtNomBanque_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNomBanque.EditValueChanged
        ' Apostrophes become spaces on every edit. Setting Text raises this event again, but the
        ' second pass finds nothing to replace, so it stops.
        txtNomBanque.Text = txtNomBanque.Text.Replace("'", " ")

    End Sub
    Private Sub txtCodeBic_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodeBic.EditValueChanged
        ' At a length of 8 or 11 the Leave logic runs at once, so the bank name fills in while
        ' typing. Emptying the BIC clears the bank name.
        If txtCodeBic.Text.Length = 8 Or txtCodeBic.Text.Length = 11 Then
            txtCodeBic_Leave(sender, e)
        Else
            If txtCodeBic.Text.Length = 0 Then txtNomBanque.ResetText()
        End If

    End Sub


    ''' <summary>
    ''' The bank list is filtered by the bank country when one is selected; otherwise no country is
    ''' passed.
    ''' </summary>
    Private Sub btnListeBanques_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnListeBanques.Click
        Dim frmChoixBanque As FormChoixBanque
        If TransformeCStr(cboCodePaysBanque.SelectedValue, False, True) <> "" Then
            frmChoixBanque = New FormChoixBanque("SCT", Me.cboCodePaysBanque.SelectedValue)
        Else
            frmChoixBanque = New FormChoixBanque("SCT", Nothing)
        End If

        frmChoixBanque.ShowDialog()
        'le tag est vide sur l'appui du bouton annuler du form FormChoixBanque.
        'Il n'est pas vide dans le cas contraire et contient le CodeBic qui a été sélectionné
        If DirectCast(frmChoixBanque.Tag, String) <> "" Then
            ' intIdBanque is reset before the lookup. The label it returns fills the account text
            ' only when no account is selected, and it is cleared afterwards.
            txtCodeBic.Text = CType(frmChoixBanque.Tag, String)
            intIdBanque = -1
            General.GeneralRecupererBanqueInt("SCT", txtCodeBic.Text, objTableCodesBanques, strLibelleBanqueInitial, Nothing, Nothing, Nothing, cboCodePaysBanque, blnMajBanque, intIdBanque, blnActiverEventCboSelectChanged, False, Nothing, Nothing)
            If cbosCompte.SelectedValue Is Nothing Then
                cbosCompte.SelectedText = strLibelleBanqueInitial
            End If
            General.GeneraltextCodeBicSepable("SCT", txtCodeBic, ErrorProvider1)
            General.GeneralControlerBicIban(lblIban1, txtCodeBic.Text, RecupererIban(), ErrorProvider1)
            strLibelleBanqueInitial = Nothing
        End If
        ' The dialog is disposed only after its Tag has been read.
        frmChoixBanque.Dispose()
    End Sub
    ''' <summary>
    ''' Leaving the IBAN panel derives the BIC from the IBAN only when the BIC box is empty, then
    ''' checks the two against each other.
    ''' </summary>
    Private Sub pnlIban_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlIban.Leave
        If txtCodeBic.Text = "" Then
            txtCodeBic.Text = GetBicFromIban(RecupererIban)
        End If
        General.GeneralControlerBicIban(lblIban1, txtCodeBic.Text, RecupererIban, ErrorProvider1)
    End Sub

    ''' <summary>
    ''' A new bank country reformats and shows the IBAN/BBAN boxes for that country, and puts the
    ''' country code in the first IBAN box.
    ''' </summary>
    Private Sub cboCodePaysBanque_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCodePaysBanque.SelectedIndexChanged
        If blnActiverEventCboSelectChanged = True Then
            GeneralFormaterChampsIbanBban(pnlIbanBban, Me.cboCodePaysBanque.SelectedValue, "")
            GeneralMontrerChampsIbanBban(pnlIbanBban, Me.cboCodePaysBanque.SelectedValue, 1, "")

            Me.txtIban1.Text = Me.cboCodePaysBanque.SelectedValue
        End If
    End Sub

    '***********************************************
    'Evènement KeyDown (fleche haut et bas) sur
    'les champs txtIban3, txtIban4, txtIban5, txtIban6
    'txtIban7, txtIban8 et txtIban9
    '**********************************************
    Private Sub Rib_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtIban3.KeyDown, txtIban4.KeyDown, txtIban5.KeyDown, txtIban6.KeyDown, txtIban7.KeyDown, txtIban8.KeyDown, txtIban9.KeyDown
        ' KeyDown covers txtIban3 to txtIban9 and moves back a box, while KeyUp covers txtIban2 to
        ' txtIban8 and moves forward, so the first box has no previous box and the last has no
        ' next one.
        GeneralRIBSelectionChampPrecedent(sender, e)
    End Sub
    '*********************************************
    'Evènement KeyUp (fleche haut et bas) sur
    'les champs txtIban2, txtIban3, txtIban4
    'txtIban5, txtIban6, txtIban7 et txtIban8
    '**********************************************
    Private Sub Rib_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtIban2.KeyUp, txtIban3.KeyUp, txtIban4.KeyUp, txtIban5.KeyUp, txtIban6.KeyUp, txtIban7.KeyUp, txtIban8.KeyUp
        GeneralRIBSelectionChampSuivant(sender, e)
    End Sub
    'permet de rajouter un sous beneficiaire dans le groupe''
    Private Sub btnAssocier_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAssocier.Click


        ' While the repere column is editable and a row added earlier is still pending, alert 5314
        ' is shown instead of adding another row. In both cases focus then goes to the
        ' BENEF_REPERE column.
        If colBENEF_REPERE.OptionsColumn.AllowEdit = True AndAlso Not intRowHandle2 = -1 Then
            Alerte1.AlerteAfficherMessage(5314, "", "", "")
        Else
            AjouterLigneAuGroupe()
            ' The focused row is mapped to its data-source index and back to a row handle, which
            ' is stored as the pending row.
            intRowHandle2 = GridViewGroupe.GetRowHandle(GridViewGroupe.GetDataSourceRowIndex(GridViewGroupe.FocusedRowHandle))
            colBENEF_REPERE.OptionsColumn.AllowEdit = True
        End If


        focuserLaGrille("BENEF_REPERE")

    End Sub


    Private Sub btnDissocier_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDissocier.Click

        ' The pending row is forgotten before deleting, the last remaining row is selected, and
        ' the repere column is locked again.
        intRowHandle2 = -1
        GridViewGroupe.DeleteSelectedRows()

        If GridViewGroupe.RowCount > 0 Then
            SelectionnerLigneOuCellule(GridViewGroupe.RowCount - 1, "")
        End If

        colBENEF_REPERE.OptionsColumn.AllowEdit = False

    End Sub
    Private Sub btnMasquerDetail_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMasquerDetail.Click
        ' Afficher switches between the default group and the detail group of controls; the button
        ' then takes focus.
        Afficher(GROUPE_DEFAUT)
        Me.btnMasquerDetail.Focus()
    End Sub

    Private Sub btnMontrerDetail_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMontrerDetail.Click
        Afficher(GROUPE_DETAIL)
        Me.btnMontrerDetail.Focus()
    End Sub
    '**************************************************
    Private Sub btnNouveauBenef_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNouveauBenef.Click
        'on empeche le déclanchement de l'événement SelectedIndexChanged
        blnActiverEventCboSelectChanged = False
        'On vide la fiche
        ViderChamps(True)
        'on rappelle la procedure sauvegarder donnees
        SauvegarderDonnees(False, False, False)
        'on permet le déclanchement de l'événement SelectedIndexChanged
        blnActiverEventCboSelectChanged = True
        'on donne le focus à la zone de saisie du nom de client
        Me.cbosCodeBenef.Focus()
    End Sub

    Private Sub btnMasquerUltimate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMasquerUltimate.Click
        ' Acts only when gintUltimate is 1. It hides the ultimate creditor group and clears its
        ' fields, its bound list and strUltimateRs.
        If gintUltimate = 1 Then
            'On s'assure que les controles associés au compagnies liées sont vides
            Afficher(GROUPE_MASQUER_ULTIMATE)
            Me.cbosCodeUltimateCreditorBenef.ResetText()
            Me.txtUltimateCreditorAdresse1.Text = ""
            Me.txtUltimateCreditorAdresse2.Text = ""
            Me.blnActiverEventCboSelectChanged = False
            Me.cboUltimateCreditorCodePays.SelectedIndex = -1
            'bider 5266
            blnActiverEventCboSelectChanged = False
            ' The country combo is reset while the event flag is off so that its handlers ignore
            ' the change, and the flag is turned back on right after.
            Me.cboUltimateCreditorCodePays.SelectedIndex = -1
            blnActiverEventCboSelectChanged = True
            Me.cboUltimateCreditorCodePays.ResetText()
            Me.txtUltimateCreditorIdentification.Text = ""
            'Bider 5266
            Me.cbosCodeUltimateCreditorBenef.DataSource = Nothing
            strUltimateRs = ""
            Me.btnMasquerUltimate.Focus()

        End If
    End Sub
End Class
