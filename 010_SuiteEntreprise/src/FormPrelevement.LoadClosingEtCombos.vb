Imports TurboDLL
Imports TurboDLL.GestionFichierXML
Imports ControlUtil
Imports ComponentFactory.Krypton.Toolkit


Partial Public Class FormPrelevement
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns 0 when the account name and bank details are unchanged, 1 to update an existing
    ''' account, 2 to create a new one, 3 to stop the save, and 4 to keep the account as stored.
    ''' Callers rely on these five codes, so adding or renumbering one means changing every caller.
    ''' </summary>
    Private Function TestEnregistrerCompte() As Integer
        Dim intCptData As Integer
        Dim strValeursChamps() As String
        Dim strRib As String
        Dim rep As Windows.Forms.DialogResult
        Dim rowsComptes() As DataRow
        Dim strFiltre, strTri As String
        Dim repCompte As Windows.Forms.DialogResult

        If intIdCompte <> -1 Then
            'Compte existant : vérifier si le compte ou le RIB ont été modifiés
            strRib = txtnumRib1.Text & txtnumRib2.Text & txtRib3.Text & txtnumRib4.Text
            ' The index order is shared with donnees, donneesBase and the Closing handler: 0-6
            ' payer, 7 account, 8 RIB, 9 amount, 10 label, 11 reference, 12 date, 13 date
            ' checkbox. Inserting a field shifts every hard-coded index.
            strValeursChamps = New String() {cbosCodeDest.Text, txtRaisonSociale.Text, _
                txtAdresse1.Text, txtAdresse2.Text, txtnumCodePostal.Text, txtVille.Text, txtnumTelephone.Text, _
                 cbosCompte.Text, strRib, txtMontant.getMontant, _
                txtLibelle.Text, txtReference.Text, dtpDateExecution.DateTime, chkDateExecution.Checked}

            ' Only index 7 (account name) and index 8 (the four RIB parts joined) matter here.
            ' Payer and amount edits never reach the 7101 prompt.
            For intCptData = 7 To 8
                If donnees(intCptData) <> strValeursChamps(intCptData) Then
                    'Donnée modifiée
                    rep = CType(AlerteAfficherMessage(7101), Windows.Forms.DialogResult)
                    Me.Refresh()
                    Select Case rep
                        Case Windows.Forms.DialogResult.Yes
                            If Not GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6501) Then
                                Return 3
                            End If
                            If Not PrelevementsEnregistrerSiDoublonRib(txtnumRib1.Text, txtnumRib2.Text, txtRib3.Text, txtnumRib4.Text, intIdCompte) Then
                                Return 3
                            End If
                            Return 1
                        Case Windows.Forms.DialogResult.No
                            Return 4
                        Case Else
                            Return 3
                    End Select
                End If
            Next
        Else
            ' With no rows in objTableTemp, neither the name lookup nor the multi-company
            ' confirmation runs. Only the duplicate-RIB check decides.
            If objTableTemp.Rows.Count <> 0 Then
                'Rechercher un compte existant portant le même nom
                strFiltre = "DOD_AGENCE = '" & cbosCompte.Text.Replace("'", "''") & "'"
                strTri = "DOD_AGENCE"
                rowsComptes = objTableTemp.Select(strFiltre, strTri, DataViewRowState.CurrentRows)
                If Not rowsComptes Is Nothing And Not rowsComptes.Length = 0 Then
                    repCompte = CType(AlerteAfficherMessage(7305), Windows.Forms.DialogResult)
                    Me.Refresh()
                    Select Case repCompte
                        Case Windows.Forms.DialogResult.Yes
                            If Not GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6501) Then
                                Return 3
                            End If
                            ' Yes makes the typed entry reuse the first row with that name as an
                            ' existing account, so this path returns 1 (update), not 2.
                            intIdCompte = CInt(rowsComptes(0)("DOD_CODE"))
                            If PrelevementsEnregistrerSiDoublonRib(txtnumRib1.Text, txtnumRib2.Text, txtRib3.Text, txtnumRib4.Text, intIdCompte) Then
                                Return 1
                            End If
                            Return 3
                        Case Windows.Forms.DialogResult.No
                            ' Even on No, the matching account's id is kept, so the payment is
                            ' linked to the existing account without updating it (code 4).
                            intIdCompte = CInt(rowsComptes(0)("DOD_CODE"))
                            Return 4
                        Case Else
                            Return 3
                    End Select
                End If
                If Not GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6501) Then
                    Return 3
                End If
                If PrelevementsEnregistrerSiDoublonRib(txtnumRib1.Text, txtnumRib2.Text, txtRib3.Text, txtnumRib4.Text, intIdCompte) Then
                    Return 2
                End If
                Return 3
            End If
            If PrelevementsEnregistrerSiDoublonRib(txtnumRib1.Text, txtnumRib2.Text, txtRib3.Text, txtnumRib4.Text, intIdCompte) Then
                Return 2
            End If
            Return 3
        End If
        Return 0
    End Function

    ''' <summary>
    ''' Returns 2 for a new payment, 1 for an existing one, and 3 when the base check fails or the
    ''' 6541 prompt is not answered Yes.
    ''' </summary>
    Private Function TestEnregistrerPrelevement() As Integer
        Dim rep As Windows.Forms.DialogResult

        If TestPresenceBasePrelevement() Then
            If objTableTemp.Rows.Count <> 0 Then
                rep = CType(AlerteAfficherMessage(6541), Windows.Forms.DialogResult)
                Me.Refresh()
                Select Case rep
                    Case Windows.Forms.DialogResult.Yes
                        If intIdPrel = -1 Then
                            Return 2
                        End If
                        Return 1
                    Case Else
                        Return 3
                End Select
            End If
            If intIdPrel = -1 Then
                Return 2
            End If
            Return 1
        End If
        Return 3
    End Function

    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim ctlActive As Object
        Dim couleurBackColor As System.Drawing.Color
        Dim couleurFocusMemo As System.Drawing.Color

        ' Form-level key events only see keys typed in child controls when KeyPreview is on. Enter
        ' moves focus to the next field, like Tab.
        If (e.KeyCode = Keys.Return OrElse e.KeyCode = Keys.Enter) Then
            SendKeys.Send("{TAB}")
        ElseIf e.KeyCode = Keys.F8 Then
            'Inverser les couleurs d'un controle
            ctlActive = subActiveControl1(Me)
            ' Starts as an empty Color. It becomes couleurVerr only when the active control is not
            ' already that colour, so F8 toggles.
            couleurBackColor = New Color
            If Not CObj(ctlActive.BackColor).Equals(couleurVerr) Then
                couleurBackColor = couleurVerr
            End If
            If Me.ActiveControl.Name = "chkDateExecution" OrElse ctlActive.Name = "dtpDateExecution" Then
                If CObj(pnlDateExecution.BackColor).Equals(couleurVerr) Then
                    ' couleurFocusMemo is never assigned, so it also holds an empty Color.
                    pnlDateExecution.BackColor = couleurFocusMemo
                    chkDateExecution.BackColor = couleurFocusMemo
                Else
                    pnlDateExecution.BackColor = couleurVerr
                    chkDateExecution.BackColor = couleurVerr
                End If
            ElseIf ctlActive.GetType().Name = "TextboxMontantEq" Then
                If CObj(txtMontant.getTextbox.BackColor).Equals(couleurVerr) Then
                    txtMontant.getTextbox.BackColor = couleurFocusMemo
                Else
                    txtMontant.getTextbox.BackColor = couleurVerr
                End If
            ElseIf ctlActive.Name = "cbosCodeDest" OrElse ctlActive.Name = "cbosCompte" Then
                cbosCodeDest.BackColor = couleurBackColor
                txtRaisonSociale.BackColor = couleurBackColor
                txtAdresse1.BackColor = couleurBackColor
                txtAdresse2.BackColor = couleurBackColor
                txtnumCodePostal.BackColor = couleurBackColor
                txtVille.BackColor = couleurBackColor
                txtnumTelephone.BackColor = couleurBackColor
                cbosCompte.BackColor = couleurBackColor
                txtnumRib1.BackColor = couleurBackColor
                txtnumRib2.BackColor = couleurBackColor
                txtRib3.BackColor = couleurBackColor
                txtnumRib4.BackColor = couleurBackColor
            ElseIf ctlActive.Name = "txtCodeDest" Then
            ElseIf ctlActive.GetType().Name = "CheckBox" Then
            ElseIf ctlActive.GetType().Name = "CheckEdit" Then
            ElseIf ctlActive.GetType().Name = "SimpleButton" Then
            Else
                ctlActive.BackColor = couleurBackColor
            End If
        ElseIf e.KeyCode <> Keys.Return AndAlso e.KeyCode <> Keys.Enter AndAlso Me.ActiveControl.GetType.BaseType.Name = "ComboBox" Then
            blnActiverEventCboLeave = True
        End If
    End Sub


    Private Sub Form_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Character 3 is Ctrl+C. Copying the text must not count as an edit.
        If Asc(e.KeyChar) = 3 AndAlso Me.ActiveControl.GetType.BaseType.Name = "ComboBox" Then
            blnActiverEventCboLeave = False
        End If
    End Sub

    Private Sub FormPrelevement_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        ' The help anchor depends on the mode: #Creer for a new payment, #Modifier for an existing
        ' one.
        If intIdPrel = -1 Then
            'Mise à jour de la table de l'aide
            AideMajParametres(TurboDLL.AccesModules.ListeModule.ModulePrelevement.PREL_PRELEVEMENT_EN_ATTENTE, "#Creer", "")
        Else
            AideMajParametres(TurboDLL.AccesModules.ListeModule.ModulePrelevement.PREL_PRELEVEMENT_EN_ATTENTE, "#Modifier", "")
        End If

        'Appeler le HelpRequest du formulaire mère.
        gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)
    End Sub


    Private Sub FormPrelevement_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim intHCombo As Integer
        'Ajouter les destinataires dans le combo [cbosCodeDest] : Groupe 1
        PrelevementsRemplirComboDest(objTableCodesDest, cbosCodeDest, blnActiverEventCboSelectChanged)

        'Remplir la combo Groupe
        RemplirComboGroupe()

        cboFiltre.Visible = False

        dtpDateExecution.DateTime = Today
        txtMontant.equivalent = gblnAfficherEquivalent

        ' While this flag is False, SelectedIndexChanged does nothing. Filling the combos and
        ' forcing index -1 then trigger no locking or field clearing.
        blnActiverEventCboSelectChanged = False
        'Selon que la fiche est en MODE Nouveau ou Modifier
        If intIdPrel <> -1 Then
            'FICHE EN MODE MODIFICATION
            'Titre de la fiche
            TEXT = "Modification d'un prélèvement".Traduire
            'Stocker la hauteur du panel contenant Groupe et Code Dest
            intHCombo = pnlGroupe.Size.Height
            'Gestion de l'affichage des controles
            cbosCodeDest.Visible = False
            txtCodeDest.TabStop = False
            btnEnrEtNouveau.Visible = False
            pnlBoutonsNouveau.Visible = False
            pnlBoutonsModifier.Visible = True
            pnlGroupe.Visible = False
            'Touche Echap est en accord avec le bouton Annuler
            Me.CancelButton = btnAnnuler
            '4- Modifier le Sz du Panel contenant le Code et Raison Sociale
            gbxDest.Size = New System.Drawing.Size(gbxDest.Size.Width, gbxDest.Size.Height - intHCombo)
            ' The group box and the form lose the height of the hidden pnlGroupe. With a 30 px
            ' panel, a 400 px form becomes 370 px.
            gbxPrelevement.Size = New System.Drawing.Size(gbxPrelevement.Size.Width, gbxPrelevement.Size.Height - intHCombo)
            Me.Size = New System.Drawing.Size(Me.Size.Width, Me.Size.Height - intHCombo)

            'Remplissage des champs ds la fiche
            PreRemplirChampsPrelevement()
            txtMontant.Select()
        Else
            'FICHE EN MODE Nouveau
            'Titre de la fiche
            TEXT = "Nouveau Prélèvement".Traduire
            'Gestion de l'affichage des controles
            txtCodeDest.Visible = False
            pnlBoutonsNouveau.Visible = True
            pnlBoutonsModifier.Visible = False
            'Touche Echap est en accord avec le bouton Quitter
            Me.CancelButton = btnQuitter

            'Pas d'index sélectionné pour la création
            cbosCodeDest.SelectedIndex = -1
            cbosCompte.SelectedIndex = -1
            cbosCodeDest.Select()
        End If
        'initialise les variables de contrôle de modification
        SauvegarderDonnees()
        ' Events are turned back on only after the snapshot, so the baseline matches what the form
        ' shows.
        blnActiverEventCboSelectChanged = True
        blnActiverEventCboLeave = False

        ' With events on, this selection runs the payer handler. That locks and fills the payer
        ' and takes a new snapshot.
        If intIdDestPreremplissage <> -1 Then
            cbosCodeDest.SelectedValue = intIdDestPreremplissage
            txtMontant.Select()
        End If


        ' The payer panels are disabled only when profiles are managed, the current profile
        ' forbids client management and the user is not an administrator.
        If ConfigXMLSe.GESTION_DES_PROFILS.DeCrypter = "oui" AndAlso ConfigXMLSe.PROFILSCollection.Item(ConfigXMLSe.RecupIndexProfils(gstrNomUtilisateurProfilEnCours)).INTERDIRE_GESTION_CLIENT.DeCrypter = "oui" AndAlso Not gblnProfilEnCoursAdministrateur Then
            PanelControlBeneficiaire1.Enabled = False
            PanelControlBeneficiaire2.Enabled = False
        Else
            PanelControlBeneficiaire1.Enabled = True
            PanelControlBeneficiaire2.Enabled = True
        End If
        'Centrer la fiche verticalement et horizontalement
        GeneralAfficherForm(Me)
    End Sub

    Private Sub FormPrelevement_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Dim intTestValidation As Integer
        Dim intTestDonnee As Integer
        Dim strValeursChamps() As String
        Dim strRib As String
        Dim intCptData As Integer

        Dim rep As MsgBoxResult

        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            'Lorsque l'on clique sur le bouton VALIDER ou Enregistrer et nouveau
Validation:
            'Teste si tous les champs obligatoire sont renseigné
            intTestValidation = TestValidationChamps()
            ' -1 leaves e.Cancel unset. The validation routine has already placed the cursor on
            ' the faulty field.
            If intTestValidation = -1 Then
                'Ne rien faire ==> Le curseur est déjà positionné sur le champ
                'en erreur
                Exit Sub
            ElseIf intTestValidation > 0 Then
                'Afficher le message d'erreur correspondant
                AlerteAfficherMessage(intTestValidation)
                e.Cancel = True
                Exit Sub
            Else
                'Le test de validation est vérifié
                If Enregistrer() = False Then
                    e.Cancel = True
                Else
                    gintIdElementSelectionne = Me.intIdPrel
                    RechercheMAJPanelRecherche(False)
                    'SI ON VIENT DE CLIQUER SUR NOUVEAU ALORS REMSEUT LES CHAMPS
                    'A  0 ET PLACER LE CURSO SUR DESTINATAIRE
                    If blnNouveau = True Then
                        ' The next payment starts with the same account and payer ids and a new
                        ' payment id of -1.
                        prelevementDomestique = New ClsPrelevement(Me, intIdCompte, intIdDest, -1)
                        If chkFiltre.Checked Then
                            PrelevementsRemplirComboDest(objTableCodesDest, cbosCodeDest, blnActiverEventCboSelectChanged, chkFiltre.Checked, cboFiltre.SelectedItem)
                        Else
                            PrelevementsRemplirComboDest(objTableCodesDest, cbosCodeDest, blnActiverEventCboSelectChanged)
                        End If
                        ViderChamps(True)
                        SauvegarderDonnees()
                        PreRemplirChampsPrelevement(prelevementDomestique, True)
                        ' Focus goes to the first field whose colour is not couleurVerr, checked
                        ' in order: payer, account, amount.
                        If CObj(cbosCodeDest.BackColor).Equals(couleurVerr) Then
                            If CObj(cbosCompte.BackColor).Equals(couleurVerr) Then
                                txtMontant.Focus()
                            Else
                                cbosCompte.Focus()
                            End If
                        Else
                            cbosCodeDest.Focus()
                        End If

                        ' Cancelling the close keeps the form open for the next entry after Save
                        ' and New.
                        e.Cancel = True
                    End If
                    RechercheMAJPanelRecherche(False)
                End If
            End If
        ElseIf Me.DialogResult = Windows.Forms.DialogResult.Cancel Then
            'Lorsque l'on clique sur le bouton Annuler
            'Controle de la modif qui aurait pu avoir lieu
            intTestDonnee = -1

            strRib = txtnumRib1.Text & txtnumRib2.Text & txtRib3.Text & txtnumRib4.Text
            strValeursChamps = New String() {cbosCodeDest.Text, txtRaisonSociale.Text, _
                txtAdresse1.Text, txtAdresse2.Text, txtnumCodePostal.Text, txtVille.Text, txtnumTelephone.Text, _
                 cbosCompte.Text, strRib, txtMontant.getMontant, _
                txtLibelle.Text, txtReference.Text, dtpDateExecution.DateTime, chkDateExecution.Checked}

            If intIdPrel = -1 Then
                ' Fields 0 to 11 are compared here. The execution date and its checkbox (12, 13)
                ' are handled separately below.
                For intCptData = 0 To 11
                    Select Case intCptData
                        Case 9
                            If donneesBase(intCptData) = strValeursChamps(intCptData) Then
                                Continue For
                            Else
                                'Donnée modifiée
                                intTestDonnee = 7200
                                Exit For
                            End If
                        Case Else
                            If donneesBase(intCptData) = strValeursChamps(intCptData) Then
                                Continue For
                            Else
                                'Donnée modifiée
                                intTestDonnee = 7200
                                Exit For
                            End If
                    End Select
                Next
                ' A new payment starts with the date unchecked, so a checked box alone counts as
                ' an unsaved change.
                If chkDateExecution.Checked Then
                    intTestDonnee = 7200
                End If
            Else
                For intCptData = 0 To 11
                    Select Case intCptData
                        Case 9
                            If donnees(intCptData) = strValeursChamps(intCptData) Then
                                Continue For
                            Else
                                'Donnée modifiée
                                intTestDonnee = 7107
                                Exit For
                            End If
                        Case Else

                            If donnees(intCptData) = strValeursChamps(intCptData) Then
                                Continue For
                            Else
                                'Donnée modifiée
                                intTestDonnee = 7107
                                Exit For
                            End If
                    End Select
                Next
                ' The date text is compared only when the checkbox is ticked both before and now.
                ' Ticking or unticking the box counts as a change on its own.
                Select Case True
                    Case chkDateExecution.Checked And CBool(donnees(13))
                        If donnees(12) <> strValeursChamps(12) Then
                            'Donnée modifiée
                            intTestDonnee = 7107
                        End If
                    Case chkDateExecution.Checked And Not CBool(donnees(13))
                        'Donnée modifiée
                        intTestDonnee = 7107
                    Case Not chkDateExecution.Checked And CBool(donnees(13))
                        intTestDonnee = 7107
                End Select
            End If
            If intTestDonnee <> -1 Then
                'Afficher le message d'alerte 
                rep = AlerteAfficherMessage(intTestDonnee)
                Me.Refresh()

                Select Case rep
                    Case vbYes
                        ' Yes reruns the full OK path: validation, save, and the Save-and-New
                        ' reset if blnNouveau is set.
                        GoTo Validation
                    Case vbNo
                        'Ne rien faire 
                    Case Else
                        ' Any answer other than Yes or No keeps the form open.
                        e.Cancel = True
                        cbosCodeDest.Focus()
                End Select
            End If
        End If
        ' Reset on every close attempt, so a later OK without Save and New does a plain save.
        blnNouveau = False

    End Sub

#Region " Control(s) : ComboBox "

#Region " cbosCodeDest "
    Private Sub cbosCodeDest_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosCodeDest.SelectedIndexChanged
        Dim blnChampsRemplis As Boolean

        'Vérifier que l'événement SelectedIndexChanged
        'ne provient pas d'une réaffectation automatique de valeurs
        'ajout de la condiiton si un élément du combo est sélectionné pour que la un nouveau destinataire 
        'puisse se faire
        If blnActiverEventCboSelectChanged = True Then
            '<20070815> barre mais necessaire en cas de validité
            'sans changer le code destinataire
            blnActiverEventCboLeave = False
            blnAjouterDestASocieteSelectionnee = False
            ' Unfiltered, the last item stands for a new entry, but only when the list has at
            ' least two items.
            If cbosCodeDest.SelectedIndex = -1 OrElse _
            (Not chkFiltre.Checked AndAlso _
            (cbosCodeDest.Items.Count >= 2 And cbosCodeDest.SelectedIndex = cbosCodeDest.Items.Count - 1)) Then
                'Combobox destinataire est positionné sur "nouveau..."

                'désactivation du filtre dans le cas d'une maj du à cet élément
                ViderChamps(True)
                ' Cleared first so that unticking the filter does not run its own handling.
                blnActionChkFiltre = False
                chkFiltre.Checked = False
                SauvegarderDonnees()
            Else
                'Verrouiller le Nouvel enregistrement
                blnModifAutorisee = ConnexionVerouillerDeverouillerElement(gintIdUtilisateur, CInt(cbosCodeDest.SelectedValue), intIdDest, 0, 0, gintSocieteSelectionne, 0, 0, ListeTypeElement.TYPE_DEST, -1, -1)
                If blnModifAutorisee Then
                    ' Vider les controles
                    ViderChamps(False)

                    ' On affiche les champs
                    If RemplirChampsDest(CInt(cbosCodeDest.SelectedValue)) <> 0 Then
                        'Sauvegarder les donnees en cours
                        SauvegarderDonnees()
                        blnChampsRemplis = True
                    Else
                        'Déverrouiller le nouvel ID verrouillé
                        blnModifAutorisee = ConnexionVerouillerDeverouillerElement(gintIdUtilisateur, intIdDest, CInt(cbosCodeDest.SelectedValue), 0, 0, gintSocieteSelectionne, 0, 0, ListeTypeElement.TYPE_DEST, -1, -1)
                    End If
                Else
                    AlerteAfficherMessage(8601)
                End If

                ' blnChampsRemplis stays False when the lock is refused or the fill returns 0. The
                ' combo then goes back to the previous payer.
                If Not blnChampsRemplis Then
                    ' Ajouter le retour de [IdDest] à sa valeur précédente dans le cas
                    ' d'échec de verrouillage du destinataire.
                    blnActiverEventCboSelectChanged = False
                    ' Events are off so that putting the old value back does not lock again or
                    ' clear the fields.
                    cbosCodeDest.SelectedValue = intIdDest
                    If intIdDest = -1 Then
                        ' réinitialiser la saisie
                        cbosCodeDest.ResetText()
                    End If
                    blnActiverEventCboSelectChanged = True
                    cbosCodeDest.Focus()
                End If
            End If
            If Not chkFiltre.Checked AndAlso cbosCodeDest.Focused Then
                ' positionnement du curseur à la fin de la saisie
                cbosCodeDest.SelectionStart = cbosCodeDest.Text.Length
            End If

        End If
    End Sub

    ''' <summary>
    ''' Runs only after a key was typed in the combo. Typed text that is neither empty nor
    ''' "Nouveau....." becomes a new payer name.
    ''' </summary>
    Private Sub cbosCodeDest_leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosCodeDest.Leave
        'vérifier qu'un [KeyDown] a été provoqué.
        If blnActiverEventCboLeave Then
            blnActiverEventCboLeave = False
            blnAjouterDestASocieteSelectionnee = False
            If cbosCodeDest.Text = "" Or cbosCodeDest.Text = "Nouveau....." Then
                'Nouveau enregistrement
                ViderChamps(True)
                'Désactivation du filtre
                blnActionChkFiltre = False
                chkFiltre.Checked = False
                SauvegarderDonnees()
            Else
                'Vider les controles
                ViderChamps(False)
                'Déverrouiller tous les éléments verrouillés par Utilisateur
                ConnexionLiberrerElements(gintIdUtilisateur, True)
                intIdDest = -1
                txtRaisonSociale.Focus()
                SauvegarderDonnees()
            End If
        End If
    End Sub
#End Region

#Region " cbosCompte "
    Private Sub cbosCompte_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosCompte.SelectedIndexChanged
        'Vérifier que l'événement SelectedIndexChanged
        'ne provient pas d'une réaffectation automatique de valeurs
        If blnActiverEventCboSelectChanged = True Then
            blnActiverEventCboLeave = False
            'Vérifier que combo est positionné sur 'Nouveau....' ou ''
            If cbosCompte.SelectedIndex = -1 OrElse _
            (Not chkFiltre.Checked AndAlso (cbosCompte.Items.Count >= 2 And cbosCompte.SelectedIndex = cbosCompte.Items.Count - 1)) Then
                ' Combobox compte est positionné sur "nouveau..."
                ViderChampsCompte(True)
                SauvegarderDonnees(True)
            Else
                ' On affiche les champs
                RemplirChampsCompte(cbosCompte.SelectedIndex)

                'Sauvegarder les donnees en cours
                SauvegarderDonnees(True)
            End If
            If Not chkFiltre.Checked AndAlso cbosCompte.Focused Then
                ' positionnement du curseur à la fin de la saisie
                cbosCompte.SelectionStart = cbosCompte.Text.Length
            End If
        End If
    End Sub

    ''' <summary>
    ''' Leaving with empty text while blnMajRIB is False keeps the account fields as they are. Typed
    ''' text only clears them when blnMajRIB is True.
    ''' </summary>
    Private Sub cbosCompte_leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosCompte.Leave
        'vérifier si un [KeyDown] a été provoqué.
        If blnActiverEventCboLeave = True Then
            blnActiverEventCboLeave = False
            'Vérifier que combo est positionné sur 'Nouveau....' ou ''
            If cbosCompte.Text = "" Or cbosCompte.Text = "Nouveau....." Then
                'Nouveau enregistrement
                'ajouter le "IF"  pour éviter l'effet de saut de champ vécu par utilisateur
                If cbosCompte.Text = "" AndAlso blnMajRIB = False Then
                    Exit Sub
                Else
                    ViderChampsCompte(True)
                    SauvegarderDonnees(True)
                End If
            Else
                'cas où aucun compte existant n'est sélectionné,
                'compte sur lequel on clique pour modifier les champs
                If blnMajRIB = True Then
                    'Vider les controles
                    ViderChampsCompte(False)
                    SauvegarderDonnees(True)
                End If
            End If
        End If
    End Sub

#End Region

#End Region

End Class
