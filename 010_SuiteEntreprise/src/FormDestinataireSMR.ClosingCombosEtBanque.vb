Imports TurboDLL

Partial Public Class FormDestinataireSMR
    Inherits DevExpress.XtraEditors.XtraForm

    'Declaration des variables

    'Permet de savoir si la modif dans le formulaire est autorisée
    'Indique si, à l'enregistrement du SMR, on doit ajouter le destinataire à la société sélectionnée
    'On utilise cette variable pour conserver l'état de la Checkbox avant de décocher "Ajouter le destinataire à la société sélectionnée" à l'initialisation du SMR

    'Evènement de fermeture du formulaire
    Private Sub FormdestinataireSMR_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        Dim intCodeErreur As Integer

        If Me.DialogResult = Windows.Forms.DialogResult.OK Then

Verifs:
            intCodeErreur = TestValidationChamps()

            If intCodeErreur > 0 Then

                Alerte1.AlerteAfficherMessage(intCodeErreur, "", "", "")

                e.Cancel = True

            ElseIf intCodeErreur < 0 Then
                e.Cancel = True
                Exit Sub

            ElseIf intCodeErreur = 0 Then

                ' Every group row must pass TestSaisieGroupes. The first failing row shows its
                ' message and stops the save.
                If GridViewGroupe.RowCount > 0 Then
                    Dim row As DataRow = Nothing

                    If DataTableGroupe.Rows.Count > 0 Then
                        For Each row In DataTableGroupe.Rows
                            intCodeErreur = TestSaisieGroupes(row)
                            If intCodeErreur <> 0 Then
                                Alerte1.AlerteAfficherMessage(intCodeErreur, "", "", "")
                                e.Cancel = True
                                Exit Sub
                            End If
                        Next
                    End If
                End If

                If Enregistrer() Then 'Enregistre les modifications apportées au SMR
                    'Met à jour les logs
                    If Not blnIsModif Then
                        GestionLog.InsertLog(TurboDLL.General.Traduire("SEPAmail RUBIS").ToString, GestionLogs.CodeActionLog.LOG_CREATE, GestionLogs.TypeElementLog.LOG_TYPE_ELEMENT_GENERAL, "", True, Nothing, True, , , TurboDLL.General.Traduire("Création du Destinataire").ToString & " """ & txtRaisonSociale.Text & """ (" & cbosCodeDest.Text & ") " & TurboDLL.General.Traduire("dans la société").ToString & " """ & TurboDLL.General.gstrSocieteSelectionne & """")

                    Else
                        GestionLog.InsertLog(TurboDLL.General.Traduire("SEPAmail RUBIS").ToString, GestionLogs.CodeActionLog.LOG_MODIF, GestionLogs.TypeElementLog.LOG_TYPE_ELEMENT_GENERAL, "", True, Nothing, True, , , TurboDLL.General.Traduire("Modification du Destinataire").ToString & " """ & txtRaisonSociale.Text & """ (" & cbosCodeDest.Text & ") " & TurboDLL.General.Traduire("dans la société").ToString & " """ & TurboDLL.General.gstrSocieteSelectionne & """")
                    End If

                    ' Set before the search panel is refreshed.
                    gintIdElementSelectionne = intIdDest

                    RechercheMAJPanelRecherche(False, Nothing, False, True)

                    ' After a save started from "Nouveau destinataire" the form stays open. The
                    ' combos are refilled, the fields are cleared and both countries go back to FR
                    ' for the next entry.
                    If blnNouveau Then
                        SMRRemplirComboDest(objTableCodesDest, cbosCodeDest, blnActiverEventCboSelectChanged, False, "")
                        SMRRemplirComboPays(objTableCodesPaysBanque, cboCodePaysBanque, Nothing, blnActiverEventCboSelectChanged)
                        VirementsInternationauxRemplirComboPays(objTableCodesPays, cboCodePays, Nothing, Nothing, Nothing, blnActiverEventCboSelectChanged, Nothing, Nothing)
                        ViderChamps(True) : SauvegarderDonnees(False, False, False)
                        cbosCodeDest.Focus()
                        cboCodePays.SelectedValue = "FR"
                        cboCodePaysBanque.SelectedValue = "FR"
                        e.Cancel = True
                    End If

                Else
                    ' A failed save keeps the form open.
                    e.Cancel = True
                End If
            End If


        ElseIf Me.DialogResult = Windows.Forms.DialogResult.Cancel Then
            'Test s'il n'y a pas eu de modification sur les données à enregistrer
            'avant de quitter le formulaire

            'Change le motif d'erreur si c'est une création ou une modif d'un RIB
            Dim strIbanTemp As String
            Dim strQxbanTemp As String
            strIbanTemp = RecupererIban.Trim 'Récupère le Iban saisi par l'utilisateur 
            strQxbanTemp = RecupererQXBAN.Trim 'Récupère le QXBAN saisi par l'utilisateur 

            'Change le motif d'erreur si c'est une création ou une modif d'un destinataire
            Dim donneesTemp(12) As String

            ' The index order must match donnees and donneesBase, which are compared index by
            ' index from 0 to 12 below.
            donneesTemp(0) = cbosCodeDest.Text           'cbosCodeDest
            donneesTemp(1) = txtRaisonSociale.Text       'txtRaisonSociale
            donneesTemp(2) = txtAdresse1.Text            'txtAdresse1
            donneesTemp(3) = txtAdresse2.Text            'txtAdresse2
            donneesTemp(4) = CStr(cboCodePays.SelectedValue) 'cboCodePays
            donneesTemp(5) = txtIdentification.Text      'txtIdentification
            donneesTemp(6) = txtMail.Text                'txtMail

            donneesTemp(7) = cbosCompte.Text             'cbosCompte
            donneesTemp(8) = strIbanTemp                 'Iban
            donneesTemp(9) = txtNomBanque.Text           'Nom de la banque
            donneesTemp(10) = strQxbanTemp                'Qxban saisi
            donneesTemp(11) = CStr(cboCodePaysBanque.SelectedValue) 'cboCodePaysBanque
            donneesTemp(12) = txtCodeBic.Text            'txtCodeBic

            Dim indice As Integer
            Dim boucle As Integer
            boucle = -1
            'Controle sur les basiques à modifier si besoin (sans les agences)

            If intIdDest = -1 Then
                ' With intIdDest = -1 the values are compared with donneesBase and message 7200 is
                ' used. An existing destinataire is compared with donnees and uses 7103.
                For indice = 0 To 12 Step 1
                    If donneesBase(indice) <> donneesTemp(indice) Then
                        'Motif si on veut créer un IBAN ou QXBAN  avec une de ses bases
                        boucle = 7200
                        Exit For
                    End If
                Next
                If TestModificationChampsGroupes() Then
                    'Motif si on veut créer un IBAN ou QXBAN  avec une de ses bases
                    boucle = 7200
                End If
            Else
                For indice = 0 To 12 Step 1
                    If donnees(indice) <> donneesTemp(indice) Then
                        'Si le code DEST existe on compare et  envoi le premier message bloquant sur RIB et on sort
                        boucle = 7103

                        Exit For
                    End If
                Next
                If TestModificationChampsGroupes() Then
                    'Si le code DEST existe on compare et  envoi le premier message bloquant sur RIB
                    boucle = 7103
                End If
            End If

            If boucle <> -1 Then

                Dim msgboxResult As MsgBoxResult
                msgboxResult = Alerte1.AlerteAfficherMessage(boucle, "", "", "")
                Me.Refresh()
                Select Case msgboxResult
                    Case MsgBoxResult.Yes
                        ' Answering Yes jumps back to validation and saving even though
                        ' DialogResult is Cancel. The form then closes only if that path succeeds.
                        GoTo Verifs
                    ' No lets the close go ahead and drops the changes.
                    Case MsgBoxResult.No
                    ' Any other answer keeps the form open.
                    Case Else
                        e.Cancel = True
                        cbosCodeDest.Focus()
                End Select

            End If
        End If

        ' Reset on every pass, including passes that cancel the close.
        blnNouveau = False

    End Sub

    'Evènement de changement de code destinataire
    Private Sub cbosCodeDest_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosCodeDest.SelectedIndexChanged

        ' False while the code sets selections itself, so only user choices reach this logic.
        If blnActiverEventCboSelectChanged = True Then
            ' Stops the Leave handler from treating the chosen item as a typed new code.
            blnActiverEventCboLeave = False

            blnAjouterDestASocieteSelectionnee = False


            ' And binds tighter than Or, so this reads (at least two items and the last one
            ' chosen) or nothing chosen. The last item is the "Nouveau....." entry.
            If cbosCodeDest.Items.Count >= 2 And cbosCodeDest.SelectedIndex = cbosCodeDest.Items.Count - 1 Or cbosCodeDest.SelectedIndex = -1 Then
                'Choix de l'item "Nouveau....." ou Deselection de la liste
                ViderChamps(True) : SauvegarderDonnees(False, False, False)

            Else 'choix d'un item existant
                blnModifAutorisee = ConnexionVerouillerDeverouillerElement(gintIdUtilisateur, cbosCodeDest.SelectedValue, intIdDest, 0, 0, General.gintSocieteSelectionne, 0, 0, TurboDLL.General.ListeTypeElement.TYPE_DEST_SMR, -1, -1)

                If blnModifAutorisee Then
                    ViderChamps(False)
                    Dim intRetour As Integer = RemplirChampsDest(cbosCodeDest.SelectedValue)

                    ' On a non-zero return the data are saved by SauvegarderDonnees and the combo
                    ' is not resynced to intIdDest.
                    If intRetour <> 0 Then
                        SauvegarderDonnees(False, False, False)
                        GoTo FinSelection
                    Else
                        ' Called again after loading, with intIdDest and the selected value in
                        ' swapped positions. Its result replaces blnModifAutorisee.
                        blnModifAutorisee = ConnexionVerouillerDeverouillerElement(gintIdUtilisateur, intIdDest, cbosCodeDest.SelectedValue, 0, 0, General.gintSocieteSelectionne, 0, 0, TurboDLL.General.ListeTypeElement.TYPE_DEST_SMR, -1, -1)
                    End If

                Else
                    Alerte1.AlerteAfficherMessage(8602, "", "", "")
                End If

                ' Resyncs the combo to intIdDest with the event off, so this handler is not
                ' re-entered. When intIdDest is -1 no item matches, so the text is cleared.
                blnActiverEventCboSelectChanged = False
                cbosCodeDest.SelectedValue = intIdDest
                If intIdDest = -1 Then
                    cbosCodeDest.ResetText()
                End If
                blnActiverEventCboSelectChanged = True

            End If

FinSelection:
            ' Keeps the caret at the end of the text while the user is typing.
            If cbosCodeDest.Focused = True Then
                cbosCodeDest.SelectionStart = cbosCodeDest.Text.Length
            End If

        End If

    End Sub

    'Evenement de perte de focus du combo code destinataire
    Private Sub cbosCodeDEST_leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosCodeDest.Leave
        ' Leaving the code combo drops any pending group row, so btnAssocier can add a new one.
        intRowHandle2 = -1
        ' The selection handlers clear this flag, so this runs only when no list item was picked
        ' since it was set.
        If blnActiverEventCboLeave Then

            blnActiverEventCboLeave = False
            blnAjouterDestASocieteSelectionnee = False

            'Si le combo Code Destinataire n'est pas renseigné ou contient la valeur "Nouveau....."
            If cbosCodeDest.Text = "" OrElse cbosCodeDest.Text = "Nouveau....." Then

                ViderChamps(True) : SauvegarderDonnees(False, False, False)

            Else

                ' A typed code that is not in the list starts a new destinataire. All locks held
                ' by this user are released and intIdDest becomes -1.
                ViderChamps(False)

                'Libère tous les destinataires
                ConnexionLiberrerElements(gintIdUtilisateur)
                intIdDest = -1

                txtRaisonSociale.Focus()
                SauvegarderDonnees(False, False, False)
                cboCodePays.SelectedValue = "FR"
                cboCodePaysBanque.SelectedValue = "FR"

            End If

        End If


    End Sub

    'Evènement de changement de compte bancaire du destinataire
    Private Sub cbosCompte_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosCompte.SelectedIndexChanged

        If blnActiverEventCboSelectChanged = True Then
            blnActiverEventCboLeave = False

            ' Same grouping as for the destinataire combo: the last of two or more items, or no
            ' selection, starts a blank account.
            If cbosCompte.Items.Count >= 2 And cbosCompte.SelectedIndex = cbosCompte.Items.Count - 1 Or cbosCompte.SelectedIndex = -1 Then
                'Choix de l'item "Nouveau....." ou Deselection de la liste
                ViderChampsCompte(True, True) : SauvegarderDonnees(True, False, False)

            Else
                'Choix d'un item "Existant"
                RemplirChampsCompte(cbosCompte.SelectedIndex) : SauvegarderDonnees(True, False, False)
            End If

            If cbosCompte.Focused = True Then
                cbosCompte.SelectionStart = cbosCompte.Text.Length
            End If

        End If

        ' Recomputed on every change, even while events are disabled. It is -1 when nothing is
        ' selected or the item is not a DataRowView. Integer.TryParse writes 0 when DOD_CODE is
        ' not an integer.
        intDodCodeSelectionne = -1
        If Not IsNothing(cbosCompte) Then
            If Not IsNothing(cbosCompte.SelectedItem) Then
                If TypeOf cbosCompte.SelectedItem Is DataRowView Then
                    Integer.TryParse(CStr(DirectCast(cbosCompte.SelectedItem, DataRowView).Item("DOD_CODE")), intDodCodeSelectionne)
                End If
            End If
        End If

    End Sub

    Private Sub cbosCompte_leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbosCompte.Leave
        If blnActiverEventCboLeave = True Then
            blnActiverEventCboLeave = False
            If cbosCompte.Text = "" Or cbosCompte.Text = "Nouveau....." Then
                ' A blank account lets calculerDomiciliation name it automatically again.
                blnEditionManuelleDom = False
                ViderChampsCompte(True, True) : SauvegarderDonnees(True, False, False)
            End If
        End If

        If cbosCompte.Text IsNot Nothing AndAlso Not cbosCompte.Text.Trim = "" Then
            'S'il y a un compte saisi, activation du contrôle btnAssocier
            btnAssocier.Enabled = True
        Else
            btnAssocier.Enabled = False
        End If

        ' Any typed account name counts as a manual edit and stops calculerDomiciliation from
        ' overwriting it.
        If Not TurboDLL.General.IsEmpty(cbosCompte.Text, True) Then
            blnEditionManuelleDom = True
        End If

    End Sub

#Region "Banque"

    'Evénement de modification du code BIC
    Private Sub txtCodeBic_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodeBic.Leave

        'Déclaration des variables
        Dim strBic As String

        strBic = txtCodeBic.Text

        ' Mid is 1-based, so this tests characters 9 to 11. A shorter BIC gives "" and is kept as
        ' is. "ABCDEFGHXXX" becomes "ABCDEFGH".
        If Mid(strBic.ToUpper, 9, 3) = "XXX" Then
            strBic = Mid(strBic, 1, 8)
        End If

        txtNomBanque.Text = TurboDLL.General.GetAgenceFromCodeBic(strBic)
        calculerDomiciliation(txtNomBanque.Text)

        'Récupération des informations bancaires à partir du code BIC
        GeneralRecupererBanqueInt("SMR", strBic, objTableCodesBanques, strLibelleBanqueInitial, Nothing, Nothing, Nothing, cboCodePaysBanque, blnMajBanque, intIdBanque, blnActiverEventCboSelectChanged, True, Nothing, Nothing)

        GeneraltextCodeBicSepable("SMR", txtCodeBic, ErrorProvider1)

        GeneralControlerBicIban(lblIban1, strBic, RecupererIban(), ErrorProvider1)

    End Sub

    ''' <summary>
    ''' Only acts for a new destinataire whose account name was not typed by hand.
    ''' </summary>
    Private Sub calculerDomiciliation(ByVal strNomBanque As String)
        If Not blnIsModif Then

            If blnEditionManuelleDom Then Exit Sub

            Dim intIncrement As Integer
            intIncrement = 1
            Dim strNomBase As String = strNomBanque

            If listeDomiciliations IsNot Nothing Then
                ' Keeps the account name unique within listeDomiciliations. "BANQUE" already
                ' present becomes "BANQUE001". Each further clash passes the original name through
                ' CutString(…, 65) and appends the next counter. From 1000 on the counter has four
                ' digits, since PadLeft never shortens. When the list is Nothing no check is made.
                While listeDomiciliations.Contains(strNomBanque)
                    strNomBanque = TurboDLL.General.CutString(strNomBase, 65) & intIncrement.ToString.PadLeft(3, "0"c)
                    intIncrement += 1
                End While
            End If

            cbosCompte.Text = strNomBanque

        End If
    End Sub

    'Evenement qui remplace les apostrophes dans le nom de la banque
    Private Sub txtNomBanque_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNomBanque.EditValueChanged
        ' Setting Text raises this event again. The second pass finds no apostrophe and changes
        ' nothing.
        txtNomBanque.Text = txtNomBanque.Text.Replace("'", " ")
    End Sub

    'Evénement de changement de valeur dans le champ "Code BIC"
    Private Sub txtCodeBic_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodeBic.EditValueChanged
        ' 8 and 11 are the two BIC lengths, so the lookup runs as soon as a full code is typed. 9
        ' or 10 characters wait for Leave.
        If txtCodeBic.Text.Length = 8 OrElse txtCodeBic.Text.Length = 11 Then
            txtCodeBic_Leave(sender, e)
        ElseIf txtCodeBic.Text.Length = 0 Then
            txtNomBanque.ResetText()
        End If
    End Sub

    'Evénement de clic sur le bouton de choix de banque
    Private Sub btnListeBanques_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnListeBanques.Click

        'Déclaration des variables
        Dim objFormChoixBanque As FormChoixBanque

        If TurboDLL.General.TransformeCStr(cboCodePaysBanque.SelectedValue) <> "" Then
            objFormChoixBanque = New FormChoixBanque("SMR", CStr(cboCodePaysBanque.SelectedValue))
        Else
            objFormChoixBanque = New FormChoixBanque("SMR", Nothing)
        End If

        objFormChoixBanque.ShowDialog()

        ' The chosen BIC comes back in Tag. A Nothing Tag equals "" in a VB string comparison, so
        ' closing without a choice changes nothing.
        If DirectCast(objFormChoixBanque.Tag, String) <> "" Then
            ' This assignment raises txtCodeBic_EditValueChanged, which runs the Leave logic for 8
            ' or 11 characters.
            txtCodeBic.Text = CStr(objFormChoixBanque.Tag)
            intIdBanque = -1

            'Récupération des informations bancaires à partir du code BIC
            GeneralRecupererBanqueInt("SMR", txtCodeBic.Text, objTableCodesBanques, strLibelleBanqueInitial, Nothing, Nothing, Nothing, cboCodePaysBanque, blnMajBanque, intIdBanque, blnActiverEventCboSelectChanged, False, Nothing, Nothing)

            ' The bank label is proposed as account name only when no existing account is
            ' selected.
            If cbosCompte.SelectedValue Is Nothing Then
                cbosCompte.SelectedText = strLibelleBanqueInitial
            End If

            GeneraltextCodeBicSepable("SMR", txtCodeBic, ErrorProvider1)

            GeneralControlerBicIban(lblIban1, txtCodeBic.Text, RecupererIban(), ErrorProvider1)

            strLibelleBanqueInitial = Nothing
        End If

        objFormChoixBanque.Dispose()

    End Sub

#End Region

    'Evénement de changement de valeur dans le champ Iban
    Private Sub pnlIban_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pnlIban.Leave

        ' A BIC is taken from the IBAN only when none was typed, so a typed BIC is never
        ' overwritten here.
        If txtCodeBic.Text = "" Then
            'On vérifie si le Bic se trouve dans Iban
            txtCodeBic.Text = TurboDLL.General.GetBicFromIban(RecupererIban())
        End If

        GeneralControlerBicIban(lblIban1, txtCodeBic.Text, RecupererIban(), ErrorProvider1)

    End Sub

    'Evenement qui enregistre la modification du "Pays" choix du pays pour le panel banque
    Private Sub cboCodePaysBanque_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCodePaysBanque.SelectedIndexChanged
        If blnActiverEventCboSelectChanged = True Then
            'Affichage du panel adapté
            GeneralFormaterChampsIbanBban(Me.pnlIbanBban, CStr(cboCodePaysBanque.SelectedValue), "")
            GeneralMontrerChampsIbanBban(Me.pnlIbanBban, CStr(cboCodePaysBanque.SelectedValue), 1, "")
            ' An IBAN starts with the country code, so the first block is prefilled with it.
            txtIban1.Text = CStr(cboCodePaysBanque.SelectedValue)
        End If
    End Sub

#Region "Gestion des saisies d'un Iban"

    Private Sub Rib_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtIban3.KeyDown, txtIban4.KeyDown, txtIban5.KeyDown, _
                                                                         txtIban6.KeyDown, txtIban7.KeyDown, txtIban8.KeyDown, txtQXBANBIC.KeyDown, txtQXBANIdentifiantInterneBIC.KeyDown

        GeneralRIBSelectionChampPrecedent(sender, e)

    End Sub
    Private Sub Rib_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtIban3.KeyUp, txtIban4.KeyUp, txtIban5.KeyUp, _
                                                                           txtIban6.KeyUp, txtIban7.KeyUp, txtIban8.KeyUp, txtIban2.KeyUp, txtQXBANBIC.KeyUp, txtQXBANCle.KeyUp
        GeneralRIBSelectionChampSuivant(sender, e)
    End Sub

#End Region

#Region "Zone saisie groupe autorisés"

    'Evènement associer les destinataires
    Private Sub btnAssocier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAssocier.Click

        ' Only one unsaved group row at a time. While one is pending, message 5314 is shown
        ' instead.
        If colDEST_REPERE.OptionsColumn.AllowEdit = True AndAlso intRowHandle2 <> -1 Then
            Alerte1.AlerteAfficherMessage(5314, "", "", "")
        Else
            'Ajoute une ligne au dataset des groupes
            AjouterLigneAuGroupe()
            ' Remembers the new row so a second Associer is refused until it is cleared.
            intRowHandle2 = GridViewGroupe.GetRowHandle(GridViewGroupe.GetDataSourceRowIndex(GridViewGroupe.FocusedRowHandle))
            colDEST_REPERE.OptionsColumn.AllowEdit = True
        End If
        focuserLaGrille("DEST_REPERE")
    End Sub

    'Evènement dissocier les destinataires
    Private Sub btnDissocier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDissocier.Click
        ' Clearing the pending row lets Associer add again.
        intRowHandle2 = -1
        GridViewGroupe.DeleteSelectedRows()
        If GridViewGroupe.RowCount > 0 Then
            SelectionnerLigneOuCellule(GridViewGroupe.RowCount - 1, "")
        End If


        'Si pas de lignes dans le dataset des groupes
        'Gestions des flags de processus "Insertion"
        colDEST_REPERE.OptionsColumn.AllowEdit = False

    End Sub

#End Region

#Region "Boutons d'affichage de panels"
    'Evènement qui masque les panels (référence et associer)
    Private Sub btnMasquerDetail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMasquerDetail.Click
        Afficher(GROUPE_DEFAUT)
        btnMasquerDetail.Focus()
    End Sub

    'Evènement qui affiche les panels (référence et associer)
    Private Sub btnMontrerDetail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMontrerDetail.Click
        Afficher(GROUPE_DETAIL)
        btnMontrerDetail.Focus()
    End Sub

#End Region

#Region "Ultimate Debtor"

    'Evènement de clic sur le bouton de création d'un nouveau destinataire
    Private Sub btnNouveauDEST_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNouveauDest.Click
        ' The event is off so that clearing the combo does not run the selection handler and its
        ' locking.
        blnActiverEventCboSelectChanged = False
        ViderChamps(True) : SauvegarderDonnees(False, False, False)
        blnActiverEventCboSelectChanged = True
        cbosCodeDest.Focus()
    End Sub

    'Evenement qui masque la fiche relative au payeur final (Ultimate)
    Private Sub btnMasquerUltimate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMasquerUltimate.Click
        ' The Ultimate Debtor panel can only be hidden when gintUltimate is 1.
        If gintUltimate = 1 Then
            Afficher(GROUPE_MASQUER_ULTIMATE)
            Me.cbosCodeUltimateDebtorDest.ResetText()
            Me.txtUltimateDebtorAdresse1.Text = ""
            Me.txtUltimateDebtorAdresse2.Text = ""
            blnActiverEventCboSelectChanged = False
            Me.cboUltimateDebtorCodePays.SelectedIndex = -1
            blnActiverEventCboSelectChanged = False
            Me.cboUltimateDebtorCodePays.SelectedIndex = -1
            blnActiverEventCboSelectChanged = True
            Me.cboUltimateDebtorCodePays.ResetText()
            Me.txtUltimateDebtorIdentification.Text = ""

            'actualisation du combo contenant la liste des debiteurs finaux
            Me.cbosCodeUltimateDebtorDest.DataSource = Nothing

            strUltimateRs = ""
            btnMasquerUltimate.Focus()
        End If

    End Sub

#End Region

End Class
