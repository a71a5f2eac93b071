Imports TurboDLL
Imports ControlUtil
Imports System.ComponentModel
Imports DevExpress.XtraEditors.Repository

Partial Public Class FormBeneficiaireInternationalGroupe
    Inherits DevExpress.XtraEditors.XtraForm

    'Gestion des bénéficiaires internationaux groupés

    Private Sub FormBeneficiaireInternationalGroupe_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        RepositoryItemTextEditCFONB.Mask.EditMask = setEditMask("CFONB+ESPACE", 10)
        RepositoryItemTextEditMontant.Mask.EditMask = setEditMaskMontant(10, 2)
        ' A hidden text editor means these lookups can only be picked from the list, not typed.
        RepositoryItemLookUpEditDevise.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        RepositoryItemLookUpEditCodePaysBDF.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor

        Dim imageListGroupes As ImageList = New ImageList
        imageListGroupes.TransparentColor = Color.Transparent
        ' The "images" resources are read from files in the application folder at run time.
        Dim cRM As System.Resources.ResourceManager = System.Resources.ResourceManager.CreateFileBasedResourceManager("images", My.Application.Info.DirectoryPath, Nothing)

        'Les images des boutons
        GeneralAjouterImage("toolbar_rechercher", cRM, imageListGroupes)
        'Affecter les images aux boutons
        btnListeBanques.ImageList = imageListGroupes : btnListeBanques.ImageIndex = 0

        VirementsInternationauxRemplirComboBenef(objTableCodesBenef, cbosCodeBenef, blnActiverEventCboSelectChanged, False, "")
        VirementsInternationauxRemplirComboPays(objTableCodesPaysBanque, cboCodePaysBanque, cboCodePays, Nothing, Nothing, blnActiverEventCboSelectChanged, RepositoryItemLookUpEditCodePaysBDF, Nothing)
        VirementsInternationauxRemplirListeDevises(objTableDevises, Nothing, Nothing, False, RepositoryItemLookUpEditDevise, Nothing)
        VirementsInternationauxRemplirComboBanque(objTableCodesBanques, cbosBanque, blnActiverEventCboSelectChanged, True)

        intEtatAffichageGroupes = AUTRES_GROUPES_DETAILLE
        intEtatAffichageBanque = BQE_DETAILLE
        intEtatAffichageBenef = BENEF_DETAILLE
        ' Events stay off while the combos are filled and preset, so setting SelectedValue or
        ' SelectedIndex below does not trigger the lock and fill handlers. They are turned back on
        ' once the baseline is taken.
        blnActiverEventCboSelectChanged = False

        If intIdBenef <> -1 Then
            'Modifier un bénéficiaire du groupe
            Me.Text = Traduire("Modification d'un bénéficiaire international du groupe")
            ' Closing reads this Tag to choose the baseline and message, so the literals must
            ' match there.
            Me.Tag = "MODIF"
            cbosCodeBenef.SelectedValue = intIdBenef
            RemplirChampsBenef(intIdBenef, intIdCompte)
        Else
            'Ajouter un bénéficiaire international au groupe
            Me.Text = Traduire("Ajout d'un bénéficiaire international au groupe")
            Me.Tag = "AJOUT"
            cbosCodeBenef.SelectedIndex = -1
            cbosCompte.SelectedIndex = -1
            cboCodePays.SelectedIndex = -1
            cboCodePaysBanque.SelectedIndex = -1
            cbosBanque.SelectedIndex = -1
            pnlIban.Enabled = True
            pnlBbanConnu.Enabled = False
            pnlBbanInconnu.Enabled = False

            PreremplirDataGridAutresGroupes()
            PreremplirDataGridGroupe(Nothing)
        End If

        ' This runs after the fields are filled and before the combo handlers are turned back on,
        ' matching the call each handler makes after refilling fields.
        SauvegarderDonnees(False, False)
        blnActiverEventCboSelectChanged = True
        blnActiverEventCboLeave = False

        ' Panels are disabled only when profile management is on, the current profile forbids
        ' client management, and the user is not an administrator.
        If DeCrypter(ConfigXMLSe.GESTION_DES_PROFILS) = "oui" AndAlso _
            DeCrypter(ConfigXMLSe.PROFILSCollection(ConfigXMLSe.RecupIndexProfils(gstrNomUtilisateurProfilEnCours)).INTERDIRE_GESTION_CLIENT) = "oui" AndAlso _
            Not gblnProfilEnCoursAdministrateur Then
            pnlBenef.Enabled = False
            pnlgbxBanque.Enabled = False
            pnlIbanBban.Enabled = False
        Else
            'Pas de restrictions
            pnlBenef.Enabled = True
            pnlgbxBanque.Enabled = True
            pnlIbanBban.Enabled = True
        End If

        cbosCodeBenef.Focus()

    End Sub
    Private Sub FormBeneficiaireInternationalGroupe_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        Dim msgBox As MsgBoxResult
        Dim tableauDonneesActuelle() As String
        Dim strIbanOuBban As String
        Dim intControle As Integer
        Dim intIndex As Integer
        Dim intAffichageMessage As Integer

        If Not Me.DialogResult = Windows.Forms.DialogResult.OK Then
            'On a fermé la fenêtre sans enregistrer
            If Me.DialogResult = Windows.Forms.DialogResult.Cancel Then
                strIbanOuBban = RecupererIbanBban().Trim()
                ' The 18 values are compared by position with donnees or donneesBase, so their
                ' order must stay the same. The loop bounds 0 To 17 must change with the array
                ' length.
                tableauDonneesActuelle = New String() {cbosCodeBenef.Text, _
                                                       txtRaisonSociale.Text, _
                                                       txtAdresse1.Text, _
                                                       txtAdresse2.Text, _
                                                       txtAdresse3.Text, _
                                                       CStr(cboCodePays.SelectedValue), _
                                                       txtIdentification.Text, _
                                                       txtnumTelephone.Text, _
                                                       txtMail.Text, _
                                                       cbosCompte.Text, _
                                                       CStr(radBBAN.Checked), _
                                                       strIbanOuBban, _
                                                       cbosBanque.Text, _
                                                       CStr(cboCodePaysBanque.SelectedValue), _
                                                       txtAdresseBanque1.Text, _
                                                       txtAdresseBanque2.Text, _
                                                       txtAdresseBanque3.Text, _
                                                       txtCodeBic.Text}
                intIndex = 0
                intAffichageMessage = -1
                ' The Tag set in Load picks the baseline: donneesBase with message 7200 for a new
                ' payee, donnees with 7104 for an edited one. A change in the group grid alone is
                ' also enough to ask.
                If DirectCast(Me.Tag, String) = "AJOUT" Then
                    For intIndex = 0 To 17
                        If donneesBase(intIndex) <> tableauDonneesActuelle(intIndex) Then
                            intAffichageMessage = 7200
                            Exit For
                        End If
                    Next
                    If TestModificationChampsGroupes() Then
                        intAffichageMessage = 7200
                    End If
                Else
                    For intIndex = 0 To 17
                        If donnees(intIndex) <> tableauDonneesActuelle(intIndex) Then
                            intAffichageMessage = 7104
                            Exit For
                        End If
                    Next
                    If TestModificationChampsGroupes() Then
                        intAffichageMessage = 7104
                    End If
                End If
                If intAffichageMessage <> -1 Then
                    msgBox = AlerteAfficherMessage(intAffichageMessage, "", "", "")
                    Me.Refresh()
                    ' Yes jumps into the OK branch and runs the same validation and save as an OK
                    ' close. No jumps to NOSAVE and lets the window close. Any other answer
                    ' cancels the close and returns focus to the payee combo.
                    Select Case msgBox
                        Case MsgBoxResult.Yes
                            GoTo SAVE
                        Case MsgBoxResult.No
                            GoTo NOSAVE
                    End Select
                    e.Cancel = True
                    cbosCodeBenef.Focus()
                End If
            End If
        Else
SAVE:
            intControle = TestValidationChamps()
            ' A nonzero result is the message number to show. A validation failure still goes to
            ' NOSAVE and clears blnNouveau, and so does a group failure.
            If intControle Then
                AlerteAfficherMessage(intControle, "", "", "")
                e.Cancel = True
                GoTo NOSAVE
            End If

            intControle = TestSaisieGroupes()
            If intControle Then
                AlerteAfficherMessage(intControle, "", "", "")
                e.Cancel = True
                GoTo NOSAVE
            End If

            If Not Enregistrer() Then
                'Erreur dans l'enregistrement ==> abandon
                e.Cancel = True
            Else
                'On a enregistré correctement ==> on FERME
                gintIdElementSelectionne = intIdBenef
                RechercheMAJPanelRecherche(False, Nothing, False, True) 'On rafraichit la partie recherche au cas ou on aurait modifié un libellé d'un élmt figurant aussi dans le panel recherche
                ' After a save in "new" mode the window stays open (e.Cancel = True). The combos
                ' are reloaded so the record just saved is listed, and the fields are emptied for
                ' the next entry.
                If blnNouveau Then
                    'L'utilisateur a cliqué sur ajouter ou affecter ==> on réinit les champs 
                    'Remplir le combo des bénéficiaires
                    VirementsInternationauxRemplirComboBenef(objTableCodesBenef, cbosCodeBenef, blnActiverEventCboSelectChanged, False, "")
                    'Remplir le combo des pays
                    VirementsInternationauxRemplirComboPays(objTableCodesPaysBanque, cboCodePaysBanque, cboCodePays, Nothing, Nothing, blnActiverEventCboSelectChanged, RepositoryItemLookUpEditCodePaysBDF, Nothing)
                    'Remplir le combo de la grille des devises
                    VirementsInternationauxRemplirListeDevises(objTableDevises, Nothing, Nothing, False, RepositoryItemLookUpEditDevise, Nothing)
                    'Remplir le combo des banques 
                    VirementsInternationauxRemplirComboBanque(objTableCodesBanques, cbosBanque, blnActiverEventCboSelectChanged, True)

                    'Réinit des champs 
                    ViderChamps(True)
                    ' The baseline is taken again after emptying, so the blank form does not count
                    ' as modified on the next close.
                    SauvegarderDonnees(False, False)
                    'Vider le tableau groupe
                    ViderGrilleGroupe()

                    cbosCodeBenef.Focus()
                    e.Cancel = True
                End If
            End If
        End If
NOSAVE:
        ' Every path that reaches this label clears the "new" flag, including a close cancelled
        ' for failed validation.
        blnNouveau = False
    End Sub

    ''' <summary>
    ''' Only row 0 is reset, so DataTableGroupe must hold at least one row. The amount becomes the
    ''' text "0,00" and every other column becomes Nothing.
    ''' </summary>
    Private Sub ViderGrilleGroupe()
        'Vider la grille de groupe
        DataTableGroupe.Rows(0).Item("BENEF_MONTANT") = "0,00"
        DataTableGroupe.Rows(0).Item("BENEF_DEVISE") = Nothing
        DataTableGroupe.Rows(0).Item("BENEF_REF_OPE") = Nothing
        DataTableGroupe.Rows(0).Item("BENEF_CODEPAYS_BDF") = Nothing
        DataTableGroupe.Rows(0).Item("BENEF_ECO") = Nothing
        DataTableGroupe.Rows(0).Item("BENEF_FRAIS") = Nothing
        DataTableGroupe.Rows(0).Item("BENEF_MODE_REG") = Nothing
        DataTableGroupe.Rows(0).Item("BENEF_MOTIF1") = Nothing
        DataTableGroupe.Rows(0).Item("BENEF_MOTIF2") = Nothing
        DataTableGroupe.Rows(0).Item("BENEF_MOTIF3") = Nothing
        DataTableGroupe.Rows(0).Item("BENEF_MOTIF4") = Nothing
        DataTableGroupe.Rows(0).Item("BENEF_PERIODICITE") = Nothing
        DataTableGroupe.Rows(0).Item("BENEF_PREMIER_VIR") = Nothing
        DataTableGroupe.Rows(0).Item("BENEF_NB_VIR") = Nothing
        DataTableGroupe.Rows(0).Item("BENEF_FIN_VIR") = Nothing
        DataTableGroupe.Rows(0).Item("BENEF_TOP_DATE") = Nothing
        DataTableGroupe.Rows(0).Item("BENEF_NBDECIMALE") = Nothing
        DataTableGroupe.Rows(0).Item("BENEF_AUTO") = Nothing
    End Sub
    Private Sub cbosCodeBenef_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbosCodeBenef.SelectedIndexChanged

        'On selectionne un autre bénéficiaire dans le combo
        Dim intControle As Integer
        If Not blnActiverEventCboSelectChanged Then
            Exit Sub
        End If

        blnAjouterBenefASocieteSelectionnee = False ' Mise en place du flag pour informer que l'on ne veut pas forcer l'ajout du bénéficiaire à la société en cours
        blnActiverEventCboLeave = False
        ' The last entry counts as the new-record entry only when the list has at least two items.
        ' With a single item, that item is loaded as a payee. SelectedIndex -1 also means a new
        ' payee.
        If (cbosCodeBenef.Items.Count >= 2 And cbosCodeBenef.SelectedIndex = cbosCodeBenef.Items.Count - 1) Or cbosCodeBenef.SelectedIndex = -1 Then
            'L'utilisateur a choisi "Nouveau" donc intIdBenef doit etre egal à -1 
            ViderChamps(True)
            Afficher(AUCUN_AUTRE_GROUPE, -1)
            SauvegarderDonnees(False, False)
        Else
            'On demande le verrouillage du bénéficiaire pour modif ds la Base de donnees
            blnModifAutorisee = ConnexionVerouillerDeverouillerElement(gintIdUtilisateur, cbosCodeBenef.SelectedValue, intIdBenef, 0, 0, gintSocieteSelectionne, 0, 0, ListeTypeElement.TYPE_BENEFINT, -1, -1)
            If blnModifAutorisee Then
                'L'utilisateur a le droit de modifier le bénéf choisi ou créer un nouveau bénéficiaire
                ViderChamps(False)
                intControle = RemplirChampsBenef(cbosCodeBenef.SelectedValue, -1)
                If intControle Then
                    SauvegarderDonnees(False, False)
                    GoTo POSITIONNER_CURSEUR
                Else
                    ' RemplirChampsBenef returned zero, so the same lock call is made with the two
                    ' ids swapped, and the selection reverts to intIdBenef below.
                    blnModifAutorisee = ConnexionVerouillerDeverouillerElement(gintIdUtilisateur, intIdBenef, cbosCodeBenef.SelectedValue, 0, 0, gintSocieteSelectionne, 0, 0, ListeTypeElement.TYPE_BENEFINT, -1, -1)
                End If
            Else
                'Affichage du message d'alerte : Bénéficiaire vérouillé en modif par un autre utilisateur
                AlerteAfficherMessage(8602, "", "", "")
            End If
            ' Events are off while the combo is set back, so this handler is not re-entered and no
            ' second lock is requested. When intIdBenef is -1 no item matches, so the text is
            ' cleared.
            blnActiverEventCboSelectChanged = False
            cbosCodeBenef.SelectedValue = intIdBenef
            If intIdBenef = -1 Then
                cbosCodeBenef.ResetText()
            End If
            blnActiverEventCboSelectChanged = True
        End If
POSITIONNER_CURSEUR:
        If cbosCodeBenef.Focused Then
            'Lorsque l'utilisateur switche avec le clavier sur le combo (comme le combo est un combo editable il faut lui positionner le curseur à la fin)
            cbosCodeBenef.SelectionStart = cbosCodeBenef.Text.Length
        End If
    End Sub

    Private Sub cbosCodeBenef_leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbosCodeBenef.Leave

        'L'utilisateur quitte le combo de sélection des bénéficiaires internationaux sans avoir changer de bénéficiaire
        If Not blnActiverEventCboLeave Then Exit Sub

        blnActiverEventCboLeave = False
        blnAjouterBenefASocieteSelectionnee = False
        ' The literal must match the combo's new-entry text exactly. Any other typed text starts a
        ' new payee: intIdBenef becomes -1 and focus moves to the company name.
        If cbosCodeBenef.Text = "" Or cbosCodeBenef.Text = "Nouveau....." Then
            ViderChamps(True)
            SauvegarderDonnees(False, False)
        Else
            ViderChamps(False)
            ConnexionLiberrerElements(gintIdUtilisateur, True)
            intIdBenef = -1
            txtRaisonSociale.Focus()
            SauvegarderDonnees(False, False)
        End If
    End Sub

    Private Sub cbosCompte_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbosCompte.SelectedIndexChanged

        'On selectionne un autre compte ds le combo

        If Not blnActiverEventCboSelectChanged Then Exit Sub

        blnActiverEventCboLeave = False
        ' Accounts take no lock and are filled by list position, not by value.
        If (cbosCompte.Items.Count >= 2 And cbosCompte.SelectedIndex = cbosCompte.Items.Count - 1) Or cbosCompte.SelectedIndex = -1 Then
            ViderChampsCompte(True, True)
            SauvegarderDonnees(True, False)
        Else
            ' The index passed here is the list position, so the combo order must match what
            ' RemplirChampsCompte reads.
            RemplirChampsCompte(cbosCompte.SelectedIndex, True)
            SauvegarderDonnees(True, False)
        End If

        If cbosCompte.Focused Then
            cbosCompte.SelectionStart = cbosCompte.Text.Length
        End If

    End Sub
    Private Sub cbosCompte_leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbosCompte.Leave

        'L'utilisateur quitte le combo de sélection des comptes bancaires sans avoir changé de compte
        If Not blnActiverEventCboLeave Then Exit Sub

        blnActiverEventCboLeave = False
        If cbosCompte.Text = "" Or cbosCompte.Text = "Nouveau....." Then
            ViderChampsCompte(True, True)
            SauvegarderDonnees(True, False)
        Else
            ViderChampsCompte(False, False)
            SauvegarderDonnees(True, False)
        End If
    End Sub

    Private Sub cbosBanque_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbosBanque.SelectedIndexChanged

        'On sélectionne une autre banque dans le combo
        Dim intControle As Integer
        If Not blnActiverEventCboSelectChanged Then Exit Sub

        blnActiverEventCboLeave = False
        If (cbosBanque.Items.Count >= 2 And cbosBanque.SelectedIndex = cbosBanque.Items.Count - 1) Or cbosBanque.SelectedIndex = -1 Then
            'On vide les champs de la banque
            ViderChampsBanque(True)
            SauvegarderDonnees(False, True)
            If pnlBanque.Visible = False Then Afficher(-1, BQE_DETAILLE)
            'L'utilisateur a choisi "Nouveau" donc intIdBanque doit etre egal à -1 
        Else
            'On demande le verrouillage de la banque pour modif ds la Base de donnees
            blnModifAutorisee = ConnexionVerouillerDeverouillerElement(gintIdUtilisateur, cbosBanque.SelectedValue, intIdBanque, 0, 0, gintSocieteSelectionne, 0, 0, ListeTypeElement.TYPE_BANQUEINT, -1, 0)
            If blnModifAutorisee Then
                'L'utilisateur a le droit de modifier la banque choisie ou créer une nouvelle banque
                ViderChampsBanque(False)
                intControle = RemplirChampsBanque(cbosBanque.SelectedValue)
                If intControle Then
                    SauvegarderDonnees(False, True)
                    GoTo POSITIONNER_CURSEUR
                Else
                    blnModifAutorisee = ConnexionVerouillerDeverouillerElement(gintIdUtilisateur, intIdBanque, cbosBanque.SelectedValue, 0, 0, gintSocieteSelectionne, 0, 0, ListeTypeElement.TYPE_BANQUEINT, -1, 0)
                End If
            Else
                'Affichage du message d'alerte : Banque vérouillée en modif par un autre utilisateur
                AlerteAfficherMessage(8608, "", "", "")
            End If
            blnActiverEventCboSelectChanged = False
            cbosBanque.SelectedValue = intIdBanque
            If intIdBanque = -1 Then
                cbosBanque.ResetText()
            End If
            blnActiverEventCboSelectChanged = True

        End If

POSITIONNER_CURSEUR:
        If cbosBanque.Focused Then
            'Lorsque l'utilisateur switche avec le clavier sur le combo (comme le combo est un combo editable il faut lui positionner le curseur à la fin)
            cbosBanque.SelectionStart = cbosBanque.Text.Length
        End If
    End Sub
    Private Sub cbosBanque_leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbosBanque.Leave
        'L'utilisateur quitte le combo de sélection des banques sans avoir changé de banque
        If Not blnActiverEventCboLeave Then Exit Sub

        blnActiverEventCboLeave = False
        If cbosBanque.Text = "" Or cbosBanque.Text = "Nouveau....." Then
            ' An empty name with blnMajBanque False leaves everything as is. "Nouveau....." always
            ' empties the bank fields.
            If cbosBanque.Text = "" Then
                If Not blnMajBanque Then
                    'L'utilisateur n'a pas saisi de Libelle ==> on n'enregistre rien
                    Exit Sub
                End If
            End If
            ViderChampsBanque(True)
            SauvegarderDonnees(False, True)
            If pnlBanque.Visible = False Then Afficher(-1, BQE_DETAILLE)
        Else
            If blnMajBanque Then SauvegarderDonnees(False, True)
        End If
    End Sub

    Private Sub txtCodeBic_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodeBic.Leave
        Dim strCcodeBic As String = txtCodeBic.Text
        'On teste si on recherche l'établissement principal ou l'établissement par défaut
        If Mid(strCcodeBic.ToUpper, 9, 3) = "XXX" Then
            'Recherche de l'établissement principal
            strCcodeBic = Mid(strCcodeBic, 1, 8)
        Else
            'Recherche de l'établissement par défaut
        End If
        GeneralRecupererBanqueInt("INT", strCcodeBic, objTableCodesBanques, strLibelleBanqueInitial, cbosBanque, txtAdresseBanque1, txtAdresseBanque2, txtAdresseBanque3, cboCodePaysBanque, blnMajBanque, intIdBanque, blnActiverEventCboSelectChanged, True, Nothing, Nothing)
        GeneralTestCodeBic("INT", txtCodeBic, ErrorProvider1)
    End Sub

    Private Sub btnListeBanques_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnListeBanques.Click
        'Recherche banque (bouton loupe)
        Dim FenetreChoixBanque As FormChoixBanque
        ' An empty bank country opens the bank list without a country filter.
        If CStr(TransformeCStr(cboCodePaysBanque.SelectedValue, False, True)) <> "" Then
            FenetreChoixBanque = New FormChoixBanque("INT", CStr(cboCodePaysBanque.SelectedValue))
        Else
            FenetreChoixBanque = New FormChoixBanque("INT", Nothing)

        End If
        FenetreChoixBanque.ShowDialog()
        ' An empty Tag means no bank was chosen. A Tag left as Nothing also compares equal to ""
        ' in VB, so it counts the same way.
        If DirectCast(FenetreChoixBanque.Tag, String) <> "" Then
            'Tag contient le code BIC de la banque sélectionnée
            txtCodeBic.Text = CStr(FenetreChoixBanque.Tag)
            ' The id is reset so the lookup resolves the chosen BIC on its own, not against the
            ' previously selected bank.
            intIdBanque = -1
            GeneralRecupererBanqueInt("INT", txtCodeBic.Text, objTableCodesBanques, strLibelleBanqueInitial, cbosBanque, txtAdresseBanque1, txtAdresseBanque2, txtAdresseBanque3, cboCodePaysBanque, blnMajBanque, intIdBanque, blnActiverEventCboSelectChanged, False, Nothing, Nothing)
            GeneralTestCodeBic("INT", txtCodeBic, ErrorProvider1)
            ' Cleared only after both calls that take it have run.
            strLibelleBanqueInitial = Nothing
        End If
        FenetreChoixBanque.Dispose()
        'Replacer le curseur sur le combo des banques
        cbosBanque.Select()
    End Sub

    Private Sub cboCodePaysBanque_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCodePaysBanque.SelectedIndexChanged
        'Si l'utilisateur sélectionne un code pays a partir du combo (ce n'est donc pas un update par prg) ==> on recode le numéro de compte
        If Not blnActiverEventCboSelectChanged Then Exit Sub

        ' Source and target format are both the current one (1 IBAN, 2 BBAN). This re-encodes the
        ' number for the new bank country without switching format.
        GeneralTransformerIbanBban(pnlIbanBban, RecupererIbanBban(), CInt(IIf(radBBAN.Checked, 2, 1)), CInt(IIf(radBBAN.Checked, 2, 1)), CStr(cboCodePaysBanque.SelectedValue), "")

    End Sub
    Private Sub radBBAN_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radBBAN.CheckedChanged
        'Transformer IBAN ==> BBAN ou BBAN==> IBAN
        GeneralTransformerIbanBban(pnlIbanBban, RecupererIbanBban(), CInt(IIf(radBBAN.Checked, 1, 2)), CInt(IIf(radBBAN.Checked, 2, 1)), CStr(cboCodePaysBanque.SelectedValue), "")
    End Sub

    ''' <summary>
    ''' Only the segments after the first of each number are wired here. The first BBAN and the
    ''' first two IBAN fields are not.
    ''' </summary>
    Private Sub IbanBban_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBban2.KeyDown, txtBban3.KeyDown, txtBban4.KeyDown, txtIban3.KeyDown, txtIban4.KeyDown, txtIban5.KeyDown, txtIban6.KeyDown, txtIban7.KeyDown, txtIban8.KeyDown, txtIban9.KeyDown, txtIban10.KeyDown
        'Supprimer champs
        GeneralRIBSelectionChampPrecedent(sender, e)
    End Sub

End Class
