#Region " Imports "
Imports System.ComponentModel
#End Region

Partial Public Class FormVirementEuropeen
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Gestion Evènementielle "

#Region " FormVirementEuropeen_Load "
    Private Sub FormVirementEuropeen_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim MyimageList As New ImageList()
        MyimageList.TransparentColor = Color.Transparent
        ' The images are read from a file-based "images" resource set in the application folder.
        ' The search icon is the only entry, hence index 0.
        Dim RM As System.Resources.ResourceManager = System.Resources.ResourceManager.CreateFileBasedResourceManager("images", My.Application.Info.DirectoryPath, Nothing)
        GeneralAjouterImage("toolbar_rechercher", RM, MyimageList)
        btnListeBanques.ImageList = MyimageList
        btnListeBanques.ImageIndex = 0

        VirementsEuropeensRemplirComboBenef(objTableCodesBenef, cbosCodeBenef, blnActiverEventCboSelectChanged, False, "")
        VirementsEuropeensRemplirComboPays(objTableCodesPaysBanque, cboCodePaysBanque, cboCodePays, blnActiverEventCboSelectChanged)
        VirementsEuropeensRemplirListePaysBDF(Nothing, cboPaysBDF, Nothing, Nothing)
        VirementsInternationauxRemplirComboBanque(objTableCodesBanques, cbosBanque, blnActiverEventCboSelectChanged, True)

        RemplirComboGroupe()

        RemplirCombosInfosComplementaires()

        dtpDateExecution.DateTime = Today

        cboFiltre.Visible = False '  On cache le combo de filtre,au lieu de le créer et destrye fastidieusement

        txtMontant.equivalent = gblnAfficherEquivalent '   Soit on affihe la valeur equivalente en francs en dessous du montant,soit on l'affiche pas

        BoutonTooltip1.Texte = TurboDLL.General.Traduire("Saisissez le BIC, le libellé de la banque apparaîtra automatiquement si celui-ci n'est pas déjà renseigné.")
        ' Combo events are switched off before the prefill, so setting the combos does not run
        ' their SelectedIndexChanged handlers.
        blnActiverEventCboSelectChanged = False '  le form démarre , on écoute plus les combo
        If Not virementEuropeen Is Nothing Then '  form de virement interne inséré  lors de la création d'opération
            Me.Text = TurboDLL.General.Traduire("Création d'un virement européen")
            PreRemplirChampsVirement(virementEuropeen, False)
        ElseIf intIdVir <> -1 Then '  Modif de virements internes depuis la GPF
            Me.Text = TurboDLL.General.Traduire("Modification d'un virement européen")
            PreRemplirChampsVirement()
        Else
            Me.Text = TurboDLL.General.Traduire("Nouveau virement européen")
        End If

        If intIdVir <> -1 Or virementEuropeen IsNot Nothing Then  '   Modif ou création de virement intern inséré dans les opérations recu,donc on prérempli les champs et on fait certaines restrictions

            ' The group panel is hidden in this mode. Its height is removed from both group boxes
            ' and from the form, so no empty band is left.
            Dim intHauteurAdoucir As Integer = Me.pnlGroupe.Size.Height

            cbosCodeBenef.Visible = False
            Me.txtCodeBenef.TabStop = False
            Me.btnEnrEtNouveau.Visible = False
            Me.pnlBoutonsNouveau.Visible = False
            Me.pnlBoutonsModifier.Visible = True
            Me.pnlGroupe.Visible = False
            Me.CancelButton = btnAnnuler
            gbxBenef.Size = New Size(gbxBenef.Size.Width, gbxBenef.Size.Height - CInt(intHauteurAdoucir))
            gbxVirement.Size = New Size(gbxVirement.Size.Width, gbxVirement.Size.Height - CInt(intHauteurAdoucir))   '  on adoucit la taille de ces deux group,pour affichage esthétique
            Me.Size = New Size(Me.Size.Width, Me.Size.Height - CInt(intHauteurAdoucir))
            txtMontant.Select()  '  activation du control montant

        Else   '  Nouveau virement ou création via la gestion des virements

            txtCodeBenef.Visible = False '  On cache le txt code benef,au lieu de le créer et destrye fastidieusement
            pnlBoutonsNouveau.Visible = True
            pnlBoutonsModifier.Visible = False
            CancelButton = btnQuitter

            blnActiverEventCboSelectChanged = False '  Pour ne pas lever les events de combo

            cbosCodeBenef.SelectedIndex = -1
            cbosCompte.SelectedIndex = -1
            cboCodePays.SelectedIndex = -1
            cboCodePaysBanque.SelectedIndex = -1
            cboPaysBDF.SelectedIndex = -1
            cbosBanque.SelectedIndex = -1
            If gstrCodeEco <> "" Then
                cboEco.SelectedValue = gstrCodeEco
                ' Index 23 of the snapshot is the economic code, so a default code does not count
                ' as a user change.
                donneesBase(23) = gstrCodeEco
            Else
                cboEco.SelectedIndex = 0
            End If
            cboFrais.SelectedValue = "14"
            cboModeReg.SelectedValue = "0"

            cbosCodeBenef.Select()  '  On donne le focus au combo code benef

        End If
        ' This snapshot is the reference the Closing handler compares against, so it must come
        ' after all defaults and prefills are set.
        SauvegarderDonnees(False, False) '  Pour avoir une copie des données au form load
        blnActiverEventCboSelectChanged = True
        blnActiverEventCboLeave = False

        ' The combo events are active again at this point, so setting the value runs
        ' cbosCodeBenef_SelectedIndexChanged. That handler locks and loads the beneficiary.
        If intIdBenefPreremplissage <> -1 Then
            cbosCodeBenef.SelectedValue = intIdBenefPreremplissage
            Me.txtMontant.Select()
        End If

        '------------- Gestion des Profils -------------------------------------
        If TurboDLL.General.DeCrypter(TurboDLL.GestionFichierXML.ConfigXMLSe.GESTION_DES_PROFILS) = "oui" AndAlso TurboDLL.General.DeCrypter(TurboDLL.GestionFichierXML.ConfigXMLSe.PROFILSCollection(TurboDLL.GestionFichierXML.ConfigXMLSe.RecupIndexProfils(TurboDLL.General.gstrNomUtilisateurProfilEnCours)).INTERDIRE_GESTION_CLIENT) = "oui" AndAlso Not gblnProfilEnCoursAdministrateur Then
            ' The beneficiary and IBAN/BBAN panels are locked only when profile management is on,
            ' the profile forbids client management, and the user is not an administrator.
            Me.PanelControlBeneficiaire1.Enabled = False
            Me.PanelControlBeneficiaire2.Enabled = False
            Me.pnlIbanBban.Enabled = False
        Else
            Me.PanelControlBeneficiaire1.Enabled = True
            Me.PanelControlBeneficiaire2.Enabled = True
            Me.pnlIbanBban.Enabled = True
        End If
        '-------------------------------------------------------------------------

        GeneralAfficherForm(Me)

    End Sub
#End Region

#Region " FormVirementEuropeen_Closing "
    Private Sub FormVirementEuropeen_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        If Me.DialogResult = System.Windows.Forms.DialogResult.OK Then
' The Cancel branch jumps back here when the user answers Yes to the unsaved-changes prompt, so
' validation and saving run exactly as if OK had been pressed.
AfficherMessage:
            Dim intERR As Integer = TestValidationChamps()

            If intERR <> 0 Then
                AlerteAfficherMessage(intERR, "", "", "")
                e.Cancel = True
            ElseIf Enregistrer() = False Then
                e.Cancel = True
            Else

                If virementEuropeen Is Nothing OrElse virementEuropeen.GetType.Name = "ClsVirementEUR" Then
                    gintIdElementSelectionne = intIdVir
                    RechercheMAJPanelRecherche(False, Nothing, False, True)
                End If

                ' After saving a new transfer, the form stays open through e.Cancel. It is reset
                ' for the next entry and prefilled from a new ClsVirementEUR built on the current
                ' account, beneficiary and bank.
                If blnNouveau Then

                    virementEuropeen = New ClsVirementEUR(Me, intIdCompte, intIdBenef, intIdBanque, -1)
                    If chkFiltre.Checked Then
                        VirementsEuropeensRemplirComboBenef(objTableBeneficiaire, cbosCodeBenef, blnActiverEventCboSelectChanged, chkFiltre.Checked, CType(Me.cboFiltre.SelectedItem, String))
                    Else
                        VirementsEuropeensRemplirComboBenef(objTableCodesBenef, cbosCodeBenef, blnActiverEventCboSelectChanged, False, "")
                    End If
                    ViderChamps(True)
                    ' A new snapshot is taken after the reset and before the prefill, so the
                    ' prefilled values will count as changes if the user cancels.
                    SauvegarderDonnees(False, False) '  Pour avoir une copie des données à l'affichage de la fiche nouveau,car on est sorti de la sub viderchamps


                    PreRemplirChampsVirement(virementEuropeen, True)

                    ' Focus skips the fields that are shown in the lock colour and goes to the
                    ' first one the user can still edit.
                    If Equals(cbosCodeBenef.BackColor, couleurVerr) Then
                        If Equals(cbosCompte.BackColor, couleurVerr) Then
                            txtMontant.Focus()
                        Else
                            cbosCompte.Focus()
                        End If
                    Else
                        cbosCodeBenef.Focus()
                    End If
                    e.Cancel = True
                    RechercheMAJPanelRecherche(False, Nothing, False, True)

                End If

            End If

        ElseIf Me.DialogResult = System.Windows.Forms.DialogResult.Cancel Then
            Dim blnSauvegarder As Boolean = False
            Dim strIban As String

            strIban = txtIban1.Text & txtIban2.Text & txtIban3.Text & txtIban4.Text & txtIban5.Text & txtIban6.Text & txtIban7.Text & txtIban8.Text & txtIban9.Text

            Dim donneesTemp() As String = {cbosCodeBenef.Text, txtRaisonSociale.Text, txtAdresse1.Text, txtAdresse2.Text, _
                                    txtAdresse3.Text, cboCodePays.SelectedValue, txtIdentification.Text, _
                                  txtnumTelephone.Text, cbosCompte.Text, strIban, cbosBanque.Text, _
                                  cboCodePaysBanque.SelectedValue, txtAdresseBanque1.Text, txtAdresseBanque2.Text, _
                                  txtAdresseBanque3.Text, txtCodeBic.Text, txtMontant.getMontant(), txtReference.Text, txtMotif1.Text, txtMotif2.Text, txtMotif3.Text, txtMotif4.Text, cboPaysBDF.Text, cboEco.SelectedValue, dtpDateExecution.DateTime, chkDateExecution.Checked}

            Dim compteur As Integer = 0
            Dim intReponse As Integer = -1

            ' Each element of donneesTemp must sit at the same index as in donneesBase and
            ' donnees, because they are compared by position. Index 16 is the amount, 23 the
            ' economic code, 24 the execution date and 25 the date checkbox. Only indexes 0 to 23
            ' are compared in the loop.
            If intIdVir = -1 Then  '  Pour une nouveau virement interne, donc les données du modele de virement

                For compteur = 0 To 23
                    If compteur = 16 Then
                        If donneesBase(compteur) = donneesTemp(compteur) Then
                        Else
                            intReponse = 7200
                            Exit For
                        End If
                    Else
                        If donneesBase(compteur) <> donneesTemp(compteur) Then
                            intReponse = 7200
                            Exit For
                        End If
                    End If
                Next
                ' For a new transfer, a checked execution date always counts as a change, whatever
                ' the date is.
                If chkDateExecution.Checked Then
                    intReponse = 7200
                End If

            Else    ' Pour une modification de virement interne

                For compteur = 0 To 23
                    If compteur = 16 Then
                        If donnees(compteur) = donneesTemp(compteur) Then
                        Else
                            intReponse = 7108
                            Exit For
                        End If
                    Else
                        If donnees(compteur) <> donneesTemp(compteur) Then
                            intReponse = 7108
                            Exit For
                        End If
                    End If
                Next
                ' For a modification, the date is compared only when it was checked before and is
                ' still checked. Checking or unchecking the box counts as a change by itself.
                If chkDateExecution.Checked And donnees(25) = True Then
                    If donnees(24) <> donneesTemp(24) Then
                        intReponse = 7108
                    End If
                ElseIf chkDateExecution.Checked And donnees(25) = False Then
                    intReponse = 7108
                ElseIf chkDateExecution.Checked = False And donnees(25) = True Then
                    intReponse = 7108
                End If

            End If

            ' Yes saves through AfficherMessage, No closes and discards the changes, and any other
            ' answer keeps the form open with focus on the beneficiary code.
            If intReponse <> -1 Then

                Dim MsgBoxReponse As MsgBoxResult = AlerteAfficherMessage(intReponse, "", "", "")
                Me.Refresh()
                If MsgBoxReponse = MsgBoxResult.Yes Then
                    GoTo AfficherMessage
                ElseIf MsgBoxReponse <> MsgBoxResult.No Then
                    e.Cancel = True
                    cbosCodeBenef.Focus()
                End If
            End If

        End If

        ' This flag is reset on every closing attempt, including cancelled ones.
        blnNouveau = False

    End Sub
#End Region

#Region " cboCodeBenef_IndexChanged "
    Private Sub cbosCodeBenef_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosCodeBenef.SelectedIndexChanged
        If blnActiverEventCboSelectChanged Then

            blnActiverEventCboLeave = False  '   Pour ne pas lever l'event cbos_leave

            blnAjouterBenefASocieteSelectionnee = False '   Pour ne pas ajouter le benef dans la societe via ses références

            ' The last item "Nouveau...." counts only when the list is unfiltered and has at least
            ' 2 items. Choosing it, or no item, clears the beneficiary.
            If cbosCodeBenef.SelectedIndex = -1 OrElse (chkFiltre.Checked = False AndAlso (cbosCodeBenef.Items.Count >= 2 And cbosCodeBenef.SelectedIndex = cbosCodeBenef.Items.Count - 1)) Then '  Celui ci ignore la dernier ligne "Nouveau....", si filtre inceré on retire cette condition

                ViderChamps(True)
                blnActionChkFiltre = False '  Pour qu'il n'y que pas d'event checkchanged du chk qui entre en lice
                chkFiltre.Checked = False
                SauvegarderDonnees(False, False)

            Else

                ' The lock call gets the requested beneficiary first and the one currently held
                ' second. When it refuses, intIdBenef is unchanged and the combo reverts to it
                ' below.
                blnModifAutorisee = TurboDLL.BaseDeDonnees.ConnexionVerouillerDeverouillerElement(TurboDLL.General.gintIdUtilisateur, cbosCodeBenef.SelectedValue, intIdBenef, 0, 0, gintSocieteSelectionne, 0, 0, TurboDLL.General.ListeTypeElement.TYPE_BENEFINT, -1, -1)

                If blnModifAutorisee Then  ' je dois vérifier si le benef sélectionné n'est pas utilisé par un autre utilisateur
                    ViderChamps(False) '  Ceci permet de pouvoir changer de benef lorsqu'un benef a été modifié et qu'on a pas encore enregistrer le virementInt,donc pas oublier d'enregistrer au préalable

                    Dim intErreur As Integer = RemplirChampsBenef(cbosCodeBenef.SelectedValue)

                    If intErreur <> 0 Then
                        SauvegarderDonnees(False, False)
                        ' On a loading error, the jump skips the resync to intIdBenef below.
                        GoTo SelectionTexte
                    End If

                    ' The call is repeated after loading with the two ids in reverse order, and
                    ' its result replaces blnModifAutorisee.
                    blnModifAutorisee = TurboDLL.BaseDeDonnees.ConnexionVerouillerDeverouillerElement(TurboDLL.General.gintIdUtilisateur, intIdBenef, cbosCodeBenef.SelectedValue, 0, 0, gintSocieteSelectionne, 0, 0, TurboDLL.General.ListeTypeElement.TYPE_BENEFINT, -1, -1)

                Else


                    AlerteAfficherMessage(8602, "", "", "")

                End If

                ' The combo is resynced to intIdBenef with events off to avoid re-entering this
                ' handler. This undoes a refused selection.
                blnActiverEventCboSelectChanged = False '  Pour ne pas lever les events de combo
                cbosCodeBenef.SelectedValue = intIdBenef
                If intIdBenef = -1 Then
                    cbosCodeBenef.ResetText() '  Signifie que aucun nom n'est cliqué
                End If
                blnActiverEventCboSelectChanged = True '  On réactive le lever des events de combo
                cbosCodeBenef.Focus()

            End If

' This puts the caret at the end of the combo text.
SelectionTexte:
            If chkFiltre.Checked = False AndAlso cbosCodeBenef.Focused Then '  Pour la selection du contenu du combo donc le text
                cbosCodeBenef.SelectionStart = cbosCodeBenef.Text.Length
            End If

        End If
    End Sub
#End Region

#Region " cboCodeBenef_leave "
    Private Sub cbosCodeBenef_leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosCodeBenef.Leave
        If blnActiverEventCboLeave Then

            blnActiverEventCboLeave = False

            blnAjouterBenefASocieteSelectionnee = False '  Pour ne pas ajouter le benef dans la societe via ses références

            ' Any selection change clears blnActiverEventCboLeave, so this only runs when the flag
            ' has been set again since. The typed text is then taken as a new beneficiary, not an
            ' existing one.
            If cbosCodeBenef.Text = "" Or cbosCodeBenef.Text = "Nouveau....." Then

                ViderChamps(True)
                blnActionChkFiltre = False '  Pour qu'il n'y que pas d'event checkchanged du chk qui entre en lice
                chkFiltre.Checked = False
                SauvegarderDonnees(False, False)

            Else
                ViderChamps(False)
                ' intIdBenef -1 marks a new beneficiary, and the elements held for the current
                ' user are released here.
                TurboDLL.BaseDeDonnees.ConnexionLiberrerElements(TurboDLL.General.gintIdUtilisateur, True)
                intIdBenef = -1 '  signifie que rien n'est sélectionné donc on passe à l'index minuse
                txtRaisonSociale.Focus()
                SauvegarderDonnees(False, False)
            End If

        End If
    End Sub
#End Region

#Region " cboCodeCompte_IndexChanged "

    Private Sub cbosCompte_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosCompte.SelectedIndexChanged

        If blnActiverEventCboSelectChanged Then

            blnActiverEventCboLeave = False  '  Pour ne pas lever l'event cbos_leave

            If cbosCompte.SelectedIndex = -1 OrElse (chkFiltre.Checked = False AndAlso (cbosCompte.Items.Count >= 2 And cbosCompte.SelectedIndex = cbosCompte.Items.Count - 1)) Then '  Celui ci ignore la dernier ligne "Nouveau....", si filtre inceré on retire cette condition

                ViderChampsCompte(True, True)

                ' The first flag makes this snapshot cover the account fields. The bank handlers
                ' pass the second flag instead.
                SauvegarderDonnees(True, False)

            Else

                RemplirChampsCompte(cbosCompte.SelectedIndex)

                SauvegarderDonnees(True, False)

            End If

            If chkFiltre.Checked = False AndAlso cbosCompte.Focused Then '  Pour la selection du contenu du combo donc le text
                cbosCompte.SelectionStart = cbosCompte.Text.Length
            End If

        End If


    End Sub
#End Region

#Region " cbosCompte leave "

    Private Sub cbosCompte_leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosCompte.Leave
        If blnActiverEventCboLeave Then

            blnActiverEventCboLeave = False

            If cbosCompte.Text = "" Or cbosCompte.Text = "Nouveau....." Then
                ViderChampsCompte(True, True)
                SauvegarderDonnees(True, False)

            Else

                ViderChampsCompte(False, False)

                SauvegarderDonnees(True, False)

            End If

        End If

    End Sub
#End Region

#Region " cbosBanque_SelectedIndexChanged"
    Private Sub cbosBanque_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosBanque.SelectedIndexChanged
        If blnActiverEventCboSelectChanged Then

            blnActiverEventCboLeave = False

            ' And binds tighter than Or here, so this reads as (last item of at least 2) Or (no
            ' selection). Unlike the beneficiary and account combos, chkFiltre is not checked.
            If cbosBanque.Items.Count >= 2 And cbosBanque.SelectedIndex = cbosBanque.Items.Count - 1 Or cbosBanque.SelectedIndex = -1 Then '  Celui ci ignore la dernier ligne "Nouveau..., Pour les banques


                ViderChampsBanque(True)
                SauvegarderDonnees(False, True) '  Sauvegarder pour les banques

            Else

                ' This works like the beneficiary lock, but with the bank element type and 0 as
                ' the last argument.
                blnModifAutorisee = TurboDLL.BaseDeDonnees.ConnexionVerouillerDeverouillerElement(TurboDLL.General.gintIdUtilisateur, cbosBanque.SelectedValue, intIdBanque, 0, 0, gintSocieteSelectionne, 0, 0, TurboDLL.General.ListeTypeElement.TYPE_BANQUEINT, -1, 0)

                If blnModifAutorisee Then  ' je dois vérifier si la banque sélectionnée n'est pas utilisée par un autre utilisateur
                    ViderChampsBanque(False) '  Ceci permet de pouvoir changer de banque lorsqu'une banque a été modifié et qu'on a pas encore enregistrer le virementInt,donc pas oublier d'enregistrer au préalable


                    Dim intErreur As Integer = RemplirChampsBanque(cbosBanque.SelectedValue)

                    If intErreur <> 0 Then
                        SauvegarderDonnees(False, True)
                        GoTo SelectionTexte
                    End If

                    blnModifAutorisee = TurboDLL.BaseDeDonnees.ConnexionVerouillerDeverouillerElement(TurboDLL.General.gintIdUtilisateur, intIdBanque, cbosBanque.SelectedValue, 0, 0, gintSocieteSelectionne, 0, 0, TurboDLL.General.ListeTypeElement.TYPE_BANQUEINT, -1, 0)

                Else


                    AlerteAfficherMessage(8608, "", "", "")

                End If

                blnActiverEventCboSelectChanged = False '  Pour ne pas lever les events de combo
                cbosBanque.SelectedValue = intIdBanque
                If intIdBanque = -1 Then
                    cbosBanque.ResetText() '  Signifie que aucun nom n'est cliqué
                End If
                blnActiverEventCboSelectChanged = True '  On réactive le lever des events de combo

            End If

SelectionTexte:
            If cbosBanque.Focused Then '  Pour la selection du contenu du combo donc le text
                cbosBanque.SelectionStart = cbosBanque.Text.Length
            End If

        End If
    End Sub
#End Region

#Region " cboCodeBanque_leave "
    Private Sub cbosBanque_leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosBanque.Leave

        If blnActiverEventCboLeave Then

            blnActiverEventCboLeave = False

            If cbosBanque.Text = "" Or cbosBanque.Text = "Nouveau....." Then

                ' Empty text with no pending bank update leaves the bank fields and the snapshot
                ' unchanged.
                If cbosBanque.Text = "" AndAlso blnMajBanque = False Then '  correction de la modif des banques
                    Exit Sub
                End If

                ViderChampsBanque(True)
                SauvegarderDonnees(False, True) '  Sauvegarder pour les banques

            Else

                If blnMajBanque Then
                    SauvegarderDonnees(False, True)
                End If

            End If

        End If
    End Sub
#End Region

#Region " TxtCodeBic_leave "
    Private Sub txtCodeBic_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodeBic.Leave
        Dim strCodeBic As String = txtCodeBic.Text
        ' Mid is 1-based, so this tests characters 9 to 11. A BIC like "ABCDEFGHXXX" is looked up
        ' as "ABCDEFGH", since the 8 and 11 character forms name the same office.
        If Mid(strCodeBic.ToUpper(), 9, 3) = "XXX" Then
            strCodeBic = Mid(strCodeBic, 1, 8)
        End If

        GeneralRecupererBanqueInt("EUR", strCodeBic, objTableCodesBanques, strLibelleBanqueInitial, cbosBanque, txtAdresseBanque1, txtAdresseBanque2, txtAdresseBanque3, cboCodePaysBanque, blnMajBanque, intIdBanque, blnActiverEventCboSelectChanged, True, Nothing, Nothing)
        ' Validation uses the text as typed, not the shortened lookup key.
        GeneralTestCodeBic("EUR", txtCodeBic, ErrorProvider1)
    End Sub
#End Region




#End Region

End Class
