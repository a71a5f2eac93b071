' Drives a SEPA direct debit entry form that works in two modes: editing an existing debit when
' intIdVir is not -1, or creating new ones otherwise. Loading fills the lookup combos, builds the
' list of EU country codes and lays out the form for the chosen mode. Closing compares the
' on-screen values with stored arrays to decide whether to ask for confirmation, then validates
' and saves. In "save and new" mode it resets the form and cancels the close. The flag
' blnActiverEventCboSelectChanged turns the combo handlers off while code changes selections, and
' blnActiverEventCboLeave lets each leave handler run only once before it must be set again.
#Region "Imports"

Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.General
Imports TurboDLL.Langue
Imports TurboDLL.Dates
Imports TurboDLL.Virements
Imports TurboDLL.Outlook
Imports TurboDLL.Application
Imports TurboDLL.GestionFichierXML
Imports TurboDLL.Prelevements
Imports TurboDLL.GestionModeDegrade
Imports ControlUtil
Imports DevExpress.XtraEditors

#End Region

Partial Public Class FormDebitDirect
    Inherits XtraForm

#Region "Evènements Formulaire"

    Private Sub FormDebitDireDD_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

#Region "Création image pour bouton rechercher dans la liste des codes banques"

        ' Loads the "toolbar_rechercher" image from the file-based resource set "images" in the
        ' application folder into a fresh ImageList. The bank search button then shows it as image
        ' index 0.
        Dim reader As System.Resources.ResourceManager
        Dim Icons = New ImageList()
        Icons.TransparentColor = Color.Transparent
        reader = System.Resources.ResourceManager.CreateFileBasedResourceManager("images", My.Application.Info.DirectoryPath, Nothing)
        GeneralAjouterImage("toolbar_rechercher", reader, Icons)
        btnListeBanques.ImageList = Icons
        btnListeBanques.ImageIndex = 0

#End Region

#Region "Chargement des comboboxes"

        Call SDDRemplirComboDest(objTableCodesDest, cbosCodeDest, blnActiverEventCboSelectChanged, blnIsB2b, False, "", 0)

        Call SDDRemplirComboPays(objTableCodesPaysBanque, cboCodePaysBanque, Nothing, blnActiverEventCboSelectChanged)

        Call VirementsInternationauxRemplirComboPays(objTableCodesPays, cboCodePays, Nothing, Nothing, Nothing, blnActiverEventCboSelectChanged, Nothing, Nothing)

        ' Index 0 is selected right after filling, so these two combos must hold at least one
        ' entry once RemplirCombosDeclarationBDF returns.
        RemplirCombosDeclarationBDF()
        cboEco.SelectedIndex = 0
        cboPaysBDF.SelectedIndex = 0

        RemplirComboGroupe()
        dtpDateExecution.DateTime = Today

        cboFiltre.Visible = False

#End Region

#Region "Listes pays de l'union européene"

        ' Handlers stay off for the rest of loading so that programmatic selections and prefilling
        ' do not reload dependent fields; they are turned back on near the end of the load.
        blnActiverEventCboSelectChanged = False
        Dim strReq As String = "SELECT * FROM CODE_PAYS WHERE FOR_UE = true;"
        ' Each FOR_CODE is appended with a leading space: rows "FR" and "DE" add " FR DE" to
        ' whatever strListePaysUE already holds.
        Dim objtable As DataTable = RecupererDonneesBase(strReq, ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)

        Dim objLigne As DataRow
        For Each objLigne In objtable.Rows
            strListePaysUE = strListePaysUE & " " & objLigne("FOR_CODE").ToString
        Next

#End Region

#Region "Remplissage des champs par rapport au mode d'ouverture"

        ' intIdVir = -1 means a new debit; any other value is the id of the debit being modified.
        If intIdVir <> -1 Then

            'Modification d'un prélèvement
            Me.Text = Traduire("Modification d'un prélèvement SEPA")
            ' The group panel is hidden in edit mode, so its height is taken off both group boxes
            ' and the form. With a 40-pixel panel, a 500-pixel form becomes 460.
            Dim intSizeHeightPanel As Integer
            intSizeHeightPanel = pnlGroupe.Size.Height

            cbosCodeDest.Visible = False
            txtCodeDest.TabStop = False
            btnEnrEtNouveau.Visible = False
            pnlBoutonsNouveau.Visible = False
            pnlBoutonsModifier.Visible = True

            'Correction du 26-09-2011 gsE-11 : Lorsqu'on modifie un élément, il ne doit pas y avoir de groupe affecté au virement/prélèvement
            pnlGroupe.Visible = False

            Me.CancelButton = btnAnnuler
            gbxDest.Size = New Size(gbxDest.Size.Width, gbxDest.Size.Height - intSizeHeightPanel)
            gbxEuroprélèvement.Size = New Size(gbxEuroprélèvement.Size.Width, gbxEuroprélèvement.Size.Height - intSizeHeightPanel)
            Me.Size = New Size(Me.Size.Width, Me.Size.Height - intSizeHeightPanel)
            PreRemplirChampsDebitDirect()
            txtMontant.Select()

        Else

#Region "Chargement du combobox mandats pour une nouveau virement"

            ' Création d'un nouveau virement mis à jour du 09 Septembre 2011
            Call SDDRemplirComboultimatedebtorDEST(objTableCodesUltimateDebtor, cbosUltimateDebtor, blnActiverEventCboSelectChanged, blnIsB2b, False, "", intIdDest)
            ' Selects the first entry of the ultimate debtor list just loaded for intIdDest.
            cbosUltimateDebtor.SelectedIndex = 0
#End Region

            Me.Text = Traduire("Nouveau prélèvement SEPA")
            txtCodeDest.Visible = False
            pnlBoutonsNouveau.Visible = True
            pnlBoutonsModifier.Visible = False
            Me.CancelButton = btnQuitter
            blnActiverEventCboSelectChanged = False
            ' All selections and the BIC are cleared so a new debit starts blank, with focus on
            ' the recipient combo.
            cbosCodeDest.SelectedIndex = -1
            cbosCompte.SelectedIndex = -1
            cboCodePays.SelectedIndex = -1
            cboCodePaysBanque.SelectedIndex = -1
            txtCodeBic.ResetText()
            cbosCodeDest.Select()

            'Chargement du combobox liste des mandats par rapport au créancier sélectionnée
            Call RemplirComboMandat()

            'Chargement du combobox état des mandats
            Call RemplirComboEtatMandat(Nothing)

        End If

        ' Called once the fields hold their starting values and before the handlers are
        ' re-enabled.
        SauvegarderDonnees(False, False)
        blnActiverEventCboSelectChanged = True
        ' Leave handlers start disarmed and do nothing until this flag is set to True elsewhere.
        blnActiverEventCboLeave = False

#End Region

        ' The handlers are now enabled, so assigning a preset recipient runs
        ' cbosCodeDest_SelectedIndexChanged, which fills the recipient fields.
        If intIdDestPreremplissage <> -1 Then
            cbosCodeDest.SelectedValue = intIdDestPreremplissage
            txtMontant.Select()
        End If

        'Gestion d'accès pour le profil "Utilisateur"
        If DeCrypter(ConfigXMLSe.GESTION_DES_PROFILS) = "oui" AndAlso DeCrypter(ConfigXMLSe.PROFILSCollection(ConfigXMLSe.RecupIndexProfils(gstrNomUtilisateurProfilEnCours)).INTERDIRE_GESTION_CLIENT) = "oui" AndAlso Not gblnProfilEnCoursAdministrateur Then
            ' Recipient, BIC and IBAN/BBAN inputs are disabled only when profile management is on,
            ' the current profile forbids client management and the user is not an administrator.
            PanelControlDESTINATAIRE1.Enabled = False
            txtCodeBic.Enabled = False
            pnlIbanBban.Enabled = False
        Else
            PanelControlDESTINATAIRE1.Enabled = True
            txtCodeBic.Enabled = True
            pnlIbanBban.Enabled = True
        End If

        General.GeneralAfficherForm(Me)

        'Si il y a une ligne blanche à l'écran
        If cbosUltimateDebtor.Items.Count = 2 Then
            ' Exactly two items means one blank line plus a single real debtor, so the real one at
            ' index 1 is picked.
            cbosUltimateDebtor.SelectedIndex = 1
        End If

    End Sub

    Private Sub FormDebitDireDD_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        Me.Tag = Nothing

        Dim intErreur As Integer
        ' Only Cancel checks for unsaved changes; OK goes straight to validation, and any other
        ' result closes without a prompt.
        If Me.DialogResult <> Windows.Forms.DialogResult.OK Then
            If Me.DialogResult = Windows.Forms.DialogResult.Cancel Then
                Dim reponse As MsgBoxResult
                Dim strIban As String
                strIban = RecupererIban.Trim
                Dim intInd As Integer
                Dim donneesEcran() As String
                ' The order of these 19 values, indexes 0 to 18, must match donneesBase and
                ' donnees. Index 12 is the amount and index 15 the execution date.
                donneesEcran = New String() {cbosCodeDest.Text, txtRaisonSociale.Text, txtAdresse1.Text, txtAdresse2.Text, cboCodePays.SelectedValue, txtMail.Text, txtReferenceDest.Text, _
                        cbosCompte.Text, strIban, txtNomBanque.Text, cboCodePaysBanque.SelectedValue, txtCodeBic.Text, txtMontant.getMontant, txtReferencePaiement.Text, txtMotif1.Text, _
                        dtpDateExecution.DateTime, chkDateExecution.Checked, cboPaysBDF.SelectedValue, cboEco.SelectedValue}
                intInd = 0
                Dim intIdxChampModifie As Integer = -1
                ' In creation mode the first differing field sets message 7200 and stops the scan.
                ' The execution date at index 15 is never compared.
                If intIdVir = -1 Then
                    'Création d'un prélèvement
                    For intInd = 0 To 18
                        If intInd = 12 Then
                            If donneesBase(intInd) = donneesEcran(intInd) Then
                                Continue For
                            Else
                                intIdxChampModifie = 7200
                                Exit For
                            End If
                        End If
                        ' Correction du 15022016 - Problème montant, ce message est facultatif à mon sens
                        'Pour les prélèvements, je ne teste pas la date d'execution
                        If intInd = 15 Then Continue For

                        If donneesBase(intInd) <> donneesEcran(intInd) Then
                            intIdxChampModifie = 7200
                            Exit For
                        End If
                    Next
                Else
                    'Modification d'un prélèvement
                    For intInd = 0 To 18
                        If intInd = 12 Then
                            If donnees(intInd) = donneesEcran(intInd) Then
                                Continue For
                            Else
                                intIdxChampModifie = 7115
                                Exit For
                            End If
                        End If
                        If intInd = 15 Then
                            If donnees(15) = "" OrElse donnees(15) = donneesEcran(15) Then
                                Continue For
                            Else
                                intIdxChampModifie = 7115
                                Exit For
                            End If
                        End If


                        If donnees(intInd) <> donneesEcran(intInd) Then
                            intIdxChampModifie = 7108
                            Exit For
                        End If
                    Next
                End If

                ' Yes saves as if OK had been pressed by jumping to AfterCase. No lets the form
                ' close unchanged. Any other answer cancels the close and returns focus to the
                ' recipient.
                If intIdxChampModifie <> -1 Then
                    reponse = Alerte1.AlerteAfficherMessage(intIdxChampModifie, "", "", "")
                    Me.Refresh()
                    If reponse = MsgBoxResult.Yes Then
                        GoTo AfterCase
                    ElseIf reponse = MsgBoxResult.No Then
                        'on abandonne, rien à faire, la BDD reste inchangée
                    Else
                        'on ne veut pas abandonner
                        e.Cancel = True
                        cbosCodeDest.Focus()
                    End If
                End If
            End If

        Else
AfterCase:

            ' TestValidationChamps returns a non-zero message number for the first invalid field,
            ' and the form stays open.
            intErreur = TestValidationChamps()
            If intErreur <> 0 Then
                Alerte1.AlerteAfficherMessage(intErreur, "", "", "")
                e.Cancel = True
            Else
                ' A failed save also keeps the form open so no input is lost.
                If Enregistrer() = False Then
                    e.Cancel = True
                Else
                    'MAJ de la liste des codes perso
                    gintIdElementSelectionne = intIdVir
                    Call RechercheMAJPanelRecherche(False, Nothing, False, True)
                    ' For "save and new", a fresh ClsVirementSEPA is built from the current
                    ' account, recipient and bank ids with -1. The combos are refilled, the fields
                    ' cleared and prefilled from it, and the close is cancelled so the form stays
                    ' open for the next entry.
                    If blnNouveau Then
                        virementSEPA = New ClsVirementSEPA(Me, intIdCompte, intIdDest, intIdBanque, -1)
                        Call VirementsInternationauxRemplirComboPays(objTableCodesPays, cboCodePays, Nothing, Nothing, Nothing, blnActiverEventCboSelectChanged, Nothing, Nothing)

                        'les comboboxes sont déjà remplis
                        If chkFiltre.Checked Then
                            ' With the filter checked, the recipient list is rebuilt from
                            ' objTableDESTINATAIRE and the chosen filter value; otherwise the full
                            ' recipient table is used.
                            Call SDDRemplirComboDest(objTableDESTINATAIRE, cbosCodeDest, blnActiverEventCboSelectChanged, blnIsB2b, chkFiltre.Checked, cboFiltre.SelectedItem, 0)
                        Else
                            Call SDDRemplirComboDest(objTableCodesDest, cbosCodeDest, blnActiverEventCboSelectChanged, blnIsB2b, False, "", 0)
                        End If

                        Call ViderChamps(True)
                        Call SauvegarderDonnees(False, False)
                        Call PreRemplirChampsDebitDirect(virementSEPA, True)
                        'Si le compte et le destinataire sont verrouillés, mettre en focus le champ montant
                        If Equals(cbosCodeDest.BackColor, couleurVerr) Then
                            If Equals(cbosCompte.BackColor, couleurVerr) Then
                                txtMontant.Focus()
                            Else
                                cbosCompte.Focus()
                            End If
                        Else
                            cbosCodeDest.Focus()
                        End If
                        e.Cancel = True
                    End If
                    'MAJ de la liste des codes Perso
                    Call RechercheMAJPanelRecherche(False, Nothing, False, True)
                End If
            End If
        End If

        ' Reset on every pass through Closing, including ones that were cancelled.
        blnNouveau = False


    End Sub

#End Region

#Region "Procédures Diverses de l'objet Combo Box et Text Box"
#Region "Evènement change sur association entre cbosCodeDest et cbosCompte"

#Region "Combo Codes Destinataires"

    Private Sub cbosCodeDest_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbosCodeDest.SelectedIndexChanged
        ' Does nothing while code is changing the selection, which also stops the reassignment
        ' below from recursing.
        If blnActiverEventCboSelectChanged = True Then

            blnActiverEventCboLeave = False
            blnAjouterDestASocieteSelectionnee = False
            ' A blank selection, or the last item of an unfiltered list with at least two items,
            ' counts as a new recipient. With 5 unfiltered items, index 4 clears the form.
            If cbosCodeDest.SelectedIndex = -1 OrElse (chkFiltre.Checked = False AndAlso (cbosCodeDest.Items.Count >= 2 And cbosCodeDest.SelectedIndex = cbosCodeDest.Items.Count - 1)) Then
                'Si la valeur sélectionnée est "" ou "Nouveau....", alors vider tous les champs.
                Call ViderChamps(True)
                ' blnActionChkFiltre is cleared before the filter box is unchecked.
                blnActionChkFiltre = False
                chkFiltre.Checked = False
                Call SauvegarderDonnees(False, False)

            Else

                'Tenter de verrouiller l'élément sélectionné pour vérifier que personne ne le modifie actuellement
                blnModifAutorisee = ConnexionVerouillerDeverouillerElement(gintIdUtilisateur, CInt(cbosCodeDest.SelectedValue), intIdDest, 0, 0, gintSocieteSelectionne, 0, 0, ListeTypeElement.TYPE_DEST_SDD, -1, -1)
                If blnModifAutorisee Then

                    'Vider tous les champs sauf le code de l'association et du destinataire
                    Call ViderChamps(False)

                    Dim intErreur As Integer
                    ' A non-zero result from RemplirChampsDest skips the lock swap and the
                    ' selection reset and goes straight to reloading the mandates.
                    intErreur = RemplirChampsDest(CInt(cbosCodeDest.SelectedValue))
                    If intErreur <> 0 Then
                        Call SauvegarderDonnees(False, False)
                        GoTo ChargementMandats
                    Else

                        'Déverrouiller l'ancien élement, verrouiller le nouveau élément
                        blnModifAutorisee = ConnexionVerouillerDeverouillerElement(gintIdUtilisateur, intIdDest, CInt(cbosCodeDest.SelectedValue), 0, 0, gintSocieteSelectionne, 0, 0, ListeTypeElement.TYPE_DEST_SDD, -1, -1)

                    End If

                Else

                    Call Alerte1.AlerteAfficherMessage(8602, "", "", "")

                End If

                ' Handlers are off while the combo is forced back to intIdDest. An id of -1 leaves
                ' no matching item, so the text is cleared as well.
                blnActiverEventCboSelectChanged = False

                'Si ce n'est pas une modification étant donnée que intIdDest est différent de -1
                cbosCodeDest.SelectedValue = intIdDest
                If intIdDest = -1 Then
                    Call cbosCodeDest.ResetText()
                End If

                blnActiverEventCboSelectChanged = True

                'Mettre le focus sur la combo compte de la même ligne
                cbosCodeDest.Focus()

            End If

ChargementMandats:
            ' The ultimate debtor list is rebuilt for the current recipient only when gintUltimate
            ' is 1. The mandate list is reloaded in every path where the handler is enabled.
            If gintUltimate = 1 Then
                'Chargement du combobox mandats pour une nouveau virement
                Call SDDRemplirComboultimatedebtorDEST(objTableCodesUltimateDebtor, cbosUltimateDebtor, blnActiverEventCboSelectChanged, blnIsB2b, False, "", intIdDest)
                cbosUltimateDebtor.ResetText()

                'Cas d'une ou deux lignes blanches à l'écran
                If cbosUltimateDebtor.Items.Count = 2 Then
                    cbosUltimateDebtor.SelectedIndex = 1
                End If
            End If

            'Chargement du combobox liste des mandats par rapport au créancier sélectionnée
            Call RemplirComboMandat()
        End If

    End Sub

    Private Sub cbosCodeDest_leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosCodeDest.Leave

        ' The flag is consumed here, so each arming allows exactly one run of this handler.
        If blnActiverEventCboLeave = False Then
            Exit Sub

        Else
            blnActiverEventCboLeave = False
        End If

        blnAjouterDestASocieteSelectionnee = False
        ' Any other text is free typing, not a list entry: fields other than the code are cleared,
        ' this user's locked elements are released and intIdDest becomes -1, detaching the form
        ' from any existing recipient.
        If cbosCodeDest.Text = "" Or cbosCodeDest.Text = "Nouveau....." Then
            'Si le text de la combobox cbosCodeDest est vide ou = à "nouveau....", alors vider tous les champs.
            Call ViderChamps(True)
            blnActionChkFiltre = False
            chkFiltre.Checked = False

            Call SauvegarderDonnees(False, False)

        Else

            'Vider tous les champs sauf le code de l'association et du destinataire
            Call ViderChamps(False)

            ConnexionLiberrerElements(gintIdUtilisateur, True)
            intIdDest = -1

            'On met le focus sur le champ raison sociale
            txtRaisonSociale.Focus()

            Call SauvegarderDonnees(False, False)

        End If

    End Sub

#End Region
#End Region
#Region "Evènements changes sur association entre cbosCodeDest et cbosCompte"

#Region "Evènement change sur combo codes Dest --> cbosCompte"

    Private Sub cbosCompte_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbosCompte.SelectedIndexChanged

        If blnActiverEventCboSelectChanged = True Then

            blnActiverEventCboLeave = False
            ' Besides a blank selection, the last item of an unfiltered list counts as new only
            ' when the objTableDESTINATAIRE row at that index has DOD_CODE "0". This relies on the
            ' rows lining up with the combo items.
            If cbosCompte.SelectedIndex = -1 OrElse (chkFiltre.Checked = False AndAlso (cbosCompte.Items.Count >= 2 And cbosCompte.SelectedIndex = cbosCompte.Items.Count - 1) AndAlso objTableDESTINATAIRE.Rows(cbosCompte.SelectedIndex)("DOD_CODE").ToString = "0") Then
                'Si la valeur sélectionnée est "" ou "Nouveau....", alors vider tous les champs.
                Call ViderChampsCompte(True, True)
                ' Account paths pass True as the first argument to SauvegarderDonnees, while
                ' recipient paths pass False.
                Call SauvegarderDonnees(True, False)

            Else
                RemplirChampsCompte(cbosCompte.SelectedIndex)
                Call SauvegarderDonnees(True, False)
            End If


            If chkFiltre.Checked = False Then
                If cbosCompte.Focused = True Then
                    Try
                        ' Moves the caret to the end of the text. Any exception from setting
                        ' SelectionStart is swallowed, so the mandate reload below still runs.
                        cbosCompte.SelectionStart = cbosCompte.Text.Length
                    Catch
                    End Try
                End If
            End If

            'Chargement du combobox mandats
            Call RemplirComboMandat()
        End If
    End Sub

    Private Sub cbosCompte_leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosCompte.Leave

        If blnActiverEventCboLeave = False Then
            Exit Sub

        Else
            blnActiverEventCboLeave = False
        End If

        ' Same single-run leave pattern as the recipient combo: empty or "Nouveau....." clears
        ' everything with ViderChampsCompte(True, True), and other text uses (False, False).
        If cbosCompte.Text = "" Or cbosCompte.Text = "Nouveau....." Then
            'Si le text de la combobox cbosCompte est vide ou = à "nouveau....", alors vider tous les champs.
            Call ViderChampsCompte(True, True)
            Call SauvegarderDonnees(True, False)

        Else
            'Vider tous les champs sauf le code de l'association et du destinataire
            Call ViderChampsCompte(False, False)
            Call SauvegarderDonnees(True, False)

        End If

    End Sub

#End Region
#End Region
#Region "Evènements changes sur TextBox banque"

    ''' <summary>
    ''' Setting Text raises this event again, but the second pass finds no apostrophe and stops:
    ''' "L'Agence" becomes "L Agence".
    ''' </summary>
    Private Sub txtNomBanque_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNomBanque.EditValueChanged
        'MAJ du 23-08-2011 : suppression des apostrophes car BUG!
        txtNomBanque.Text = txtNomBanque.Text.Replace("'", " ")
    End Sub

#Region "Evènement leave sur le code BIC"

    ''' <summary>
    ''' Eight and eleven characters are the two valid BIC lengths, so the bank lookup runs as soon
    ''' as a full code is typed, without waiting for focus to leave.
    ''' </summary>
    Private Sub txtCodeBic_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodeBic.EditValueChanged
        'MAJ de la liste des banques dans le cas où un code BIC a été saisie manuellement

        If txtCodeBic.Text.Length = 8 OrElse txtCodeBic.Text.Length = 11 Then
            'Lancer l'appel la liste des banques à partir du code BIC saisie
            txtCodeBic_Leave(sender, e)
        ElseIf txtCodeBic.Text.Length = 0 Then
            'Si le champ est devenu vide
            txtNomBanque.ResetText()
        End If
    End Sub

    Private Sub txtCodeBic_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodeBic.Leave

        Dim strBic As String

        strBic = txtCodeBic.Text
        ' Mid is 1-based, so characters 9 to 11 are tested, case-insensitively. A trailing "XXX"
        ' branch part is dropped, so "ABCDEFGHXXX" is looked up as "ABCDEFGH", keeping the typed
        ' case.
        If Mid(strBic.ToUpper, 9, 3) = "XXX" Then
            strBic = Mid(strBic, 1, 8)
        End If
        ' The bank name is filled from the BIC and its own leave logic then runs with no sender or
        ' event arguments.
        txtNomBanque.Text = GetAgenceFromCodeBic(strBic)

        Call txtNomBanque_leave(Nothing, Nothing)

        'Vérification du code BIC saisie
        Call GeneralRecupererBanqueInt("SDD", strBic, objTableCodesBanques, strLibelleBanqueInitial, Nothing, Nothing, Nothing, cboCodePaysBanque, blnMajBanque, intIdBanque, blnActiverEventCboSelectChanged, True, Nothing, Nothing)
        ' Both checks report problems through ErrorProvider1 instead of blocking input: whether
        ' the BIC is SEPA-reachable, then whether BIC and IBAN agree.
        Call GeneraltextCodeBicSepable("SDD", txtCodeBic, ErrorProvider1)
        Call GeneralControlerBicIban(lblIBAN, strBic, RecupererIban(), ErrorProvider1)

    End Sub

#End Region
#End Region
#Region "Evènement change sur bouton listeCodesBanques"

    Private Sub btnListeBanques_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btnListeBanques.Click

        Dim objFormChoixBanque As FormChoixBanque
        ' The bank chooser is limited to the selected bank country when there is one; otherwise no
        ' country is passed.
        If TransformeCStr(cboCodePaysBanque.SelectedValue, False, True) <> "" Then
            objFormChoixBanque = New FormChoixBanque("SDD", cboCodePaysBanque.SelectedValue)
        Else
            objFormChoixBanque = New FormChoixBanque("SDD", Nothing)
        End If
        objFormChoixBanque.ShowDialog()

        ' The dialog returns the chosen BIC through its Tag, and an empty Tag leaves every field
        ' untouched. intIdBanque is reset to -1 before the lookup.
        If DirectCast(objFormChoixBanque.Tag, String) <> "" Then
            txtCodeBic.Text = objFormChoixBanque.Tag
            intIdBanque = -1

            Call GeneralRecupererBanqueInt("SDD", txtCodeBic.Text, objTableCodesBanques, strLibelleBanqueInitial, Nothing, Nothing, Nothing, cboCodePaysBanque, blnMajBanque, intIdBanque, blnActiverEventCboSelectChanged, False, Nothing, Nothing)

            ' With no account selected, the bank label found by the lookup is typed into the
            ' account combo; strLibelleBanqueInitial is cleared afterwards.
            If cbosCompte.SelectedValue Is Nothing Then
                cbosCompte.SelectedText = strLibelleBanqueInitial
            End If
            Call GeneraltextCodeBicSepable("SDD", txtCodeBic, ErrorProvider1)
            Call GeneralControlerBicIban(lblIBAN, txtCodeBic.Text, RecupererIban(), ErrorProvider1)
            strLibelleBanqueInitial = Nothing

        End If
        ' The dialog is disposed whether or not a bank was chosen.
        objFormChoixBanque.Dispose()

    End Sub

#End Region

    Private Sub pnlIban_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles pnlIban.Leave

        ' A BIC derived from the IBAN is filled in only when none was entered, so a typed BIC is
        ' never overwritten before the consistency check.
        If txtCodeBic.Text = "" Then
            txtCodeBic.Text = GetBicFromIban(RecupererIban())
        End If
        Call GeneralControlerBicIban(lblIBAN, txtCodeBic.Text, RecupererIban(), ErrorProvider1)

    End Sub

#End Region

End Class
