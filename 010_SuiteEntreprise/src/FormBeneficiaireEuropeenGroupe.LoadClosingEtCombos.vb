' Handles the lifecycle and combo-box events of a form that adds or edits a European beneficiary
' of a group. Load picks add or edit mode from intIdBenef, fills the lists and takes a first
' snapshot through SauvegarderDonnees. Closing checks the fields and saves on OK, or compares the
' controls with that snapshot on Cancel before it closes. The combo handlers share two flags,
' blnActiverEventCboSelectChanged and blnActiverEventCboLeave, which the code sets to False around
' its own changes to a selection. Without them, those changes would re-enter the same handlers.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraLayout
Imports TurboDLL

Partial Public Class FormBeneficiaireEuropeenGroupe
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub FormBeneficiaireEuropeenGroupe_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        ' A value of -1 means add mode, the same test Load uses, so the help anchor follows the
        ' form's mode before the main form shows the help.
        If intIdBenef = -1 Then
            AideMajParametres(TurboDLL.AccesModules.ListeModule.ModuleVIREUR.VIREUR_GROUPE_BENEF, "#AjouterBenef", "")
        Else
            AideMajParametres(TurboDLL.AccesModules.ListeModule.ModuleVIREUR.VIREUR_GROUPE_BENEF, "#ModifierBenef", "")
        End If

        gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)
    End Sub
    Private Sub FormBeneficiaireEuropeenGroupe_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Paramétrage des champs masquées
        RepositoryItemTextEditReferenceOperation.Mask.EditMask = setEditMask("CFONB+ESPACE", 10)
        ' The comment selection and the operation reference use the same ten-character
        ' CFONB-plus-space pattern as a regular expression. The amount mask allows 10 digits and 2
        ' decimals.
        RepositoryItemComboBoxRepere.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        RepositoryItemComboBoxRepere.Mask.EditMask = setEditMask("CFONB+ESPACE", 10)
        RepositoryItemTextEditMontant.Mask.EditMask = setEditMaskMontant(10, 2)
        ' The type is set to RegEx before the pattern is assigned a second time, so the pattern is
        ' read as a regular expression.
        RepositoryItemTextEditReferenceOperation.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        RepositoryItemTextEditReferenceOperation.Mask.EditMask = setEditMask("CFONB+ESPACE", 10)

        Dim objImages As New ImageList
        objImages.TransparentColor = Color.Transparent
        ' Images are read from a file-based resource set called "images" in the application
        ' folder. Resources are released once the picture has been copied into the list, and the
        ' one image added here sits at index 0.
        Dim res As Resources.ResourceManager = Resources.ResourceManager.CreateFileBasedResourceManager("images", My.Application.Info.DirectoryPath, Nothing)
        GeneralAjouterImage("toolbar_rechercher", res, objImages)
        res.ReleaseAllResources()
        btnListeBanques.ImageList = objImages
        btnListeBanques.ImageIndex = 0

        'RAZ des listes déroulantes
        VirementsEuropeensRemplirComboBenef(objTableCodesBenef, cbosCodeBenef, blnActiverEventCboSelectChanged, False, "")
        ' Both country combos are filled from the same table. The BDF country list goes only to
        ' the grid's lookup editor.
        VirementsEuropeensRemplirComboPays(objTableCodesPaysBanque, cboCodePaysBanque, cboCodePays, blnActiverEventCboSelectChanged)
        VirementsEuropeensRemplirListePaysBDF(Nothing, Nothing, RepositoryItemLookUpEditCodePaysBDF, Nothing)
        VirementsInternationauxRemplirComboBanque(objTableCodesBanques, cbosBanque, blnActiverEventCboSelectChanged, True)

        'Affichage par défaut
        intEtatAffichageGroupes = AUTRES_GROUPES_DETAILLE
        ' Every section starts in detailed display. Afficher can change this later when a
        ' beneficiary or bank is cleared.
        intEtatAffichageBanque = BQE_DETAILLE
        intEtatAffichageBenef = BENEF_DETAILLE

        ' Selection events stay off until the end of Load, so setting SelectedValue or
        ' SelectedIndex below does not start the lock and fill logic in the SelectedIndexChanged
        ' handlers.
        blnActiverEventCboSelectChanged = False

        If intIdBenef <> -1 Then
            'Gestion de l'affichage pour le mode modification
            Me.Text = Traduire("Modification d'un bénéficiaire européen du groupe")

            ' Closing reads Tag back with DirectCast to String to choose the comparison snapshot,
            ' so Tag must hold one of these two strings.
            Me.Tag = "MODIF"
            cbosCodeBenef.SelectedValue = intIdBenef

            ' Edit mode fills the fields from the stored beneficiary and account. Add mode clears
            ' every combo and pre-fills the group grids instead.
            RemplirChampsBenef(intIdBenef, intIdCompte)
        Else

            'Gestion de l'affichage pour le mode ajout
            Me.Text = Traduire("Ajout d'un bénéficiaire européen au groupe")

            Me.Tag = "AJOUT"

            cbosCodeBenef.SelectedIndex = -1
            cbosCompte.SelectedIndex = -1
            cboCodePays.SelectedIndex = -1
            cboCodePaysBanque.SelectedIndex = -1
            cbosBanque.SelectedIndex = -1

            PreremplirDataGridAutresGroupes()
            'Préremplissage des grilles (Beneficiaire et récapitulatif)
            PreremplirDataGridGroupe(Nothing)

        End If

        'Sauvegarde des données
        SauvegarderDonnees(False, False)

        ' Selection events come back on only after the snapshot, so the snapshot matches what the
        ' user first sees. Leave events stay off until other code turns them on.
        blnActiverEventCboSelectChanged = True
        blnActiverEventCboLeave = False

        'Gestion du profil
        If DeCrypter(GestionFichierXML.ConfigXMLSe.GESTION_DES_PROFILS) = "oui" AndAlso DeCrypter(GestionFichierXML.ConfigXMLSe.PROFILSCollection(GestionFichierXML.ConfigXMLSe.RecupIndexProfils(gstrNomUtilisateurProfilEnCours)).INTERDIRE_GESTION_CLIENT) = "oui" AndAlso Not gblnProfilEnCoursAdministrateur Then
            pnlBenef.Enabled = False
            pnlgbxBanque.Enabled = False
            pnlIbanBban.Enabled = False
        Else
            pnlBenef.Enabled = True
            pnlgbxBanque.Enabled = True
            pnlIbanBban.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Checks only the first row of DataTableGroupe, in a fixed order: amount, operation reference,
    ''' then first comment. It returns the message number of the first empty one, or 0 when all are
    ''' filled. Row 0 must exist. A null cell turns into "" through ToString, so it counts as empty.
    ''' </summary>
    Private Function TestSaisieGroupes() As Integer
        'Déclaration des variables
        Dim intIndiceLigne As Integer

        'Instanciation des variables
        intIndiceLigne = 0

        'Test si le montant du la ligne du datagrid Groupes est renseigné
        If DataTableGroupe.Rows(0).Item("BENEF_MONTANT").ToString = "" Then
            ' The grid row handle is taken from the data index so the empty cell can be selected
            ' for the user.
            intIndiceLigne = GridViewGroupe.GetRowHandle(0)
            SelectionnerLigneOuCellule(intIndiceLigne, "BENEF_MONTANT")
            Return 5310
        End If

        'Test si la référence opération de la ligne du datagrid Groupes est renseignée
        If DataTableGroupe.Rows(0).Item("BENEF_REF_OPE").ToString = "" Then
            intIndiceLigne = GridViewGroupe.GetRowHandle(0)
            SelectionnerLigneOuCellule(intIndiceLigne, "BENEF_REF_OPE")
            Return 5327
        End If

        'Test si le motif1 de la ligne du datagrid Groupes est renseigné
        If DataTableGroupe.Rows(0).Item("BENEF_MOTIF1").ToString = "" Then
            ' The first comment is edited in a text box, not in the grid, so focus goes to that
            ' box instead.
            txtMotif1.Focus()
            Return 5322
        End If

        Return 0
    End Function

    ''' <summary>
    ''' With no column name, the focused column is left as it is and the editor opens on it.
    ''' </summary>
    Private Sub FocuserLaGrille(Optional ByVal strNomColonne As String = "")
        'Mise au premier plan de la grille Groupes
        GridViewGroupe.Focus()

        'Placement du curseur sur la colonne désirée
        If strNomColonne <> "" Then GridViewGroupe.FocusedColumn = GridViewGroupe.Columns(strNomColonne)

        'Affichage de l'éditeur d'édition
        GridViewGroupe.ShowEditor()
    End Sub

    ''' <summary>
    ''' On OK, the form checks the fields, checks the grid, saves, and refreshes the search panel.
    ''' On Cancel, it detects changes and asks the user. Answering Yes jumps back to REPRISE and
    ''' runs the same checks and save as OK. Every exit passes through TerminerProcess.
    ''' </summary>
    Private Sub FormBeneficiaireEuropeenGroupe_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        'Déclaration des variables
        Dim intIndice As Integer
        Dim intNumMessage As Integer
        Dim rep As MsgBoxResult
        Dim strDonneesControles As String
        Dim tabNouvellesDonnees As String()

        'Instanciation des variables
        strDonneesControles = ""
        tabNouvellesDonnees = Nothing
        intIndice = 0
        intNumMessage = -1

        ' Setting e.Cancel keeps the form open so the user can correct the field that the message
        ' points to.
        If DialogResult = Windows.Forms.DialogResult.OK Then
REPRISE:
            'Vérification des champs obligatoires 
            intNumMessage = TestValidationChamps()
            If intNumMessage <> 0 Then
                AlerteAfficherMessage(intNumMessage, "", "", "")
                e.Cancel = True
                GoTo TerminerProcess
            End If

            'Test si les champs du datagrid Groupes sont renseignés
            intNumMessage = TestSaisieGroupes()
            If intNumMessage <> 0 Then
                AlerteAfficherMessage(intNumMessage, "", "", "")
                e.Cancel = True
                GoTo TerminerProcess
            End If


            'Enregistrer le bénéficiaire
            If Enregistrer() = False Then e.Cancel = True : GoTo TerminerProcess

            'Affectation de l'identifiant du bénéficiaire nouvellement créé ou modifié
            gintIdElementSelectionne = intIdBenef

            'Mise à jour de l'élément sélectionné
            RechercheMAJPanelRecherche(False, Nothing, False, True)

            ' With blnNouveau set, the lists are reloaded and the form is emptied for the next
            ' entry. The form stays open because of e.Cancel, and a new snapshot is taken so the
            ' next Cancel compares against empty fields.
            If blnNouveau Then
                'Si la pase est nouveau alors on reste dans la page
                VirementsEuropeensRemplirComboBenef(objTableCodesBenef, cbosCodeBenef, blnActiverEventCboSelectChanged, False, "")
                VirementsInternationauxRemplirComboBanque(objTableCodesBanques, cbosBanque, blnActiverEventCboSelectChanged, True)
                ViderChamps(True)
                SauvegarderDonnees(False, False)
                'Vide le datagrid Groupes
                ViderGrilleGroupe()
                ' Met le focus sure le controle.
                cbosCodeBenef.Focus()
                e.Cancel = True
            End If

        ElseIf DialogResult = Windows.Forms.DialogResult.Cancel Then
            'Déclaration des variables
            Dim blnDonneesModifiees As Boolean

            'Instanciation des variables
            blnDonneesModifiees = False
            ' The nine IBAN boxes are joined into one string so the IBAN takes a single place,
            ' index 10, in the comparison array.
            strDonneesControles = txtIban1.Text & txtIban2.Text & txtIban3.Text & txtIban4.Text & txtIban5.Text _
                                   & txtIban6.Text & txtIban7.Text & txtIban8.Text & txtIban9.Text
            ' New String(16) creates 17 elements, indexes 0 to 16. This matches the loops below,
            ' and the order must match the one SauvegarderDonnees uses to fill donnees and
            ' donneesBase.
            tabNouvellesDonnees = New String(16) { _
                                        cbosCodeBenef.Text, _
                                        txtRaisonSociale.Text, _
                                        txtAdresse1.Text, _
                                        txtAdresse2.Text, _
                                        txtAdresse3.Text, _
                                        CStr(cboCodePays.SelectedValue), _
                                        txtIdentification.Text, _
                                        txtnumTelephone.Text, _
                                        txtMail.Text, _
                                        cbosCompte.Text, _
                                        strDonneesControles, _
                                        cbosBanque.Text, _
                                        CStr(cboCodePaysBanque.SelectedValue), _
                                        txtAdresseBanque1.Text, _
                                        txtAdresseBanque2.Text, _
                                        txtAdresseBanque3.Text, _
                                        txtCodeBic.Text _
                                           }

            ' Add mode compares with donneesBase and produces message 7200. Edit mode compares
            ' with donnees and produces 7104. If nothing differs, intNumMessage stays -1 and the
            ' form closes without asking.
            intIndice = 0
            'Comparer les données du controles avec les données de la base
            If DirectCast(Tag, String) = "AJOUT" Then
                'Mode Ajout
                For intIndice = 0 To 16
                    ' The first field that differs is enough to mark a change. The grid is checked
                    ' separately afterwards.
                    If donneesBase(intIndice) <> tabNouvellesDonnees(intIndice) Then
                        intNumMessage = 7200
                        Exit For
                    End If
                Next

                'Test si une modification a été apportée dans le datagrid Groupes
                If TestModificationChampsGroupes() Then
                    intNumMessage = 7200
                End If
            Else
                For intIndice = 0 To 16
                    If donnees(intIndice) <> tabNouvellesDonnees(intIndice) Then
                        intNumMessage = 7104
                        Exit For
                    End If
                Next

                'Test si une modification a été apportée dans le datagrid Groupes
                If TestModificationChampsGroupes() Then
                    intNumMessage = 7104
                End If
            End If

            ' The dialog answer decides the outcome. Yes goes back to the validation path even
            ' though DialogResult is Cancel, No lets the form close, and any other answer keeps it
            ' open.
            If intNumMessage <> -1 Then
                'Modification détéctée : Proposer l'enregistrement
                rep = AlerteAfficherMessage(intNumMessage, "", "", "")

                'Rafraichissement de la grille
                Me.Refresh()

                Select Case rep
                    Case MsgBoxResult.Yes
                        'OUI : Vérifier que toutes les données obligatoires sont saisies 
                        GoTo REPRISE
                    Case MsgBoxResult.No
                        'NON : Fermer la fenêtre sans enregistrer
                    Case Else
                        'CANCEL : Annuler la fermeture de la fenetre
                        e.Cancel = True
                        cbosCodeBenef.Focus()
                End Select
            End If
        End If

TerminerProcess:
        ' blnNouveau is cleared on every closing attempt, whether it was cancelled or not.
        blnNouveau = False
    End Sub

    ''' <summary>
    ''' Resets the single grid row. The amount becomes the text "0,00", not empty, so
    ''' TestSaisieGroupes will not stop on the amount after a reset. BENEF_MOTIF4 is set to False
    ''' instead of Nothing, and the other columns are set to Nothing.
    ''' </summary>
    Private Sub ViderGrilleGroupe()
        DataTableGroupe.Rows(0).Item("BENEF_MONTANT") = "0,00"
        DataTableGroupe.Rows(0).Item("BENEF_REF_OPE") = Nothing
        DataTableGroupe.Rows(0).Item("BENEF_CODEPAYS_BDF") = Nothing
        DataTableGroupe.Rows(0).Item("BENEF_MOTIF1") = Nothing
        DataTableGroupe.Rows(0).Item("BENEF_MOTIF2") = Nothing
        DataTableGroupe.Rows(0).Item("BENEF_MOTIF3") = Nothing
        DataTableGroupe.Rows(0).Item("BENEF_MOTIF4") = False
        DataTableGroupe.Rows(0).Item("BENEF_PERIODICITE") = Nothing
        DataTableGroupe.Rows(0).Item("BENEF_PREMIER_VIR") = Nothing
        DataTableGroupe.Rows(0).Item("BENEF_NB_VIR") = Nothing
        DataTableGroupe.Rows(0).Item("BENEF_FIN_VIR") = Nothing
        DataTableGroupe.Rows(0).Item("BENEF_TOP_DATE") = Nothing
        DataTableGroupe.Rows(0).Item("BENEF_AUTO") = Nothing

    End Sub

    ''' <summary>
    ''' Choosing an empty entry or the last item clears the form. Choosing any other beneficiary
    ''' asks for a lock and fills the fields. If the fill returns 0 or the lock is refused, the
    ''' combo is set back to intIdBenef.
    ''' </summary>
    Private Sub cbosCodeBenef_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosCodeBenef.SelectedIndexChanged
        If blnActiverEventCboSelectChanged = False Then Exit Sub

        blnAjouterBenefASocieteSelectionnee = False
        blnActiverEventCboLeave = False

        ' In Visual Basic, And binds tighter than Or, so the test reads as (at least two items And
        ' last item selected) Or nothing selected. With 5 items, index 4 or index -1 clears the
        ' form.
        If cbosCodeBenef.Items.Count >= 2 And cbosCodeBenef.SelectedIndex = cbosCodeBenef.Items.Count - 1 Or cbosCodeBenef.SelectedIndex = -1 Then
            'si l'utilisateur choisit nouveau ou vide le contenu de la liste déroulante
            ViderChamps(True)
            Afficher(AUCUN_AUTRE_GROUPE, -1)

            'Sauvegarder les données
            SauvegarderDonnees(False, False)
        Else
            'Verrouillage du beneficiaire
            blnModifAutorisee = ConnexionVerouillerDeverouillerElement(gintIdUtilisateur, CInt(cbosCodeBenef.SelectedValue), intIdBenef, _
                                                                           0, 0, gintSocieteSelectionne, 0, 0, ListeTypeElement.TYPE_BENEFINT, -1, -1)
            If blnModifAutorisee = True Then
                'Vider les champs
                ViderChamps(False)

                'Remplissage de fiche benef
                Dim intRetour As Integer
                ' The result is used as the switch below. A nonzero result keeps the new selection
                ' and jumps to the end. A zero result repeats the lock call with the two
                ' identifiers swapped.
                intRetour = RemplirChampsBenef(CInt(cbosCodeBenef.SelectedValue), -1)
                If intRetour <> 0 Then
                    'Sauvegarder les données
                    SauvegarderDonnees(False, False)
                    GoTo FinSelectIndexChanged
                Else
                    blnModifAutorisee = ConnexionVerouillerDeverouillerElement(gintIdUtilisateur, intIdBenef, CInt(cbosCodeBenef.SelectedValue), _
                                                                               0, 0, gintSocieteSelectionne, 0, 0, ListeTypeElement.TYPE_BENEFINT, -1, -1)
                End If
            Else
                AlerteAfficherMessage(8602, "", "", "")
            End If

            ' Events are off while the combo is set back, so the assignment does not come back
            ' into this handler. ResetText clears the leftover text when no beneficiary is
            ' current.
            blnActiverEventCboSelectChanged = False

            cbosCodeBenef.SelectedValue = intIdBenef
            If intIdBenef = -1 Then cbosCodeBenef.ResetText()

            blnActiverEventCboSelectChanged = True

        End If

FinSelectIndexChanged:
        ' The caret goes to the end of the text only when the combo has focus, so further typing
        ' appends.
        If cbosCodeBenef.Focused Then cbosCodeBenef.SelectionStart = cbosCodeBenef.Text.Length
    End Sub

    Private Sub cbosCodeBenef_leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosCodeBenef.Leave
        ' The handler turns its own flag off at the start, so it runs at most once until other
        ' code turns blnActiverEventCboLeave back on.
        If blnActiverEventCboLeave = False Then Exit Sub

        blnActiverEventCboLeave = False
        blnAjouterBenefASocieteSelectionnee = False

        ' "Nouveau....." is matched exactly as the combo shows it. Any other text that was typed
        ' counts as a new beneficiary. Held elements are released, intIdBenef goes back to -1, and
        ' entry continues at the company name.
        If cbosCodeBenef.Text = "" Or cbosCodeBenef.Text = "Nouveau....." Then
            ViderChamps(True)
            SauvegarderDonnees(False, False)
        Else
            ViderChamps(False)
            'Déverrouillage de l'élément du beneficiaire précedemment sélectionnée
            ConnexionLiberrerElements(gintIdUtilisateur, True)

            intIdBenef = -1
            txtRaisonSociale.Focus()
            SauvegarderDonnees(False, False)
        End If
    End Sub
    ''' <summary>
    ''' The account combo uses the same empty-or-last-item test as the beneficiary combo. It fills
    ''' by SelectedIndex, not by SelectedValue, and asks for no lock.
    ''' </summary>
    Private Sub cbosCompte_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosCompte.SelectedIndexChanged
        If blnActiverEventCboSelectChanged = False Then Exit Sub

        blnActiverEventCboLeave = False
        If cbosCompte.Items.Count >= 2 And cbosCompte.SelectedIndex = cbosCompte.Items.Count - 1 Or cbosCompte.SelectedIndex = -1 Then
            ViderChampsCompte(True, True)
            SauvegarderDonnees(True, False)
        Else
            RemplirChampsCompte(cbosCompte.SelectedIndex, True)
            SauvegarderDonnees(True, False)
        End If

        ' Places the caret at the end of the text, as for the beneficiary combo.
        If cbosCompte.Focused Then cbosCompte.SelectionStart = cbosCompte.Text.Length

    End Sub
    Private Sub cbosCompte_leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosCompte.Leave
        ' Both branches clear the account fields, with different arguments, and take a new
        ' snapshot. Only empty text or "Nouveau....." passes True to ViderChampsCompte.
        If blnActiverEventCboLeave = False Then Exit Sub

        blnActiverEventCboLeave = False
        If cbosCompte.Text = "" Or cbosCompte.Text = "Nouveau....." Then
            ViderChampsCompte(True, True)
            SauvegarderDonnees(True, False)
        Else
            ViderChampsCompte(False, False)
            SauvegarderDonnees(True, False)
        End If
    End Sub
    ''' <summary>
    ''' Follows the same lock, fill and revert steps as the beneficiary combo, but for banks. It
    ''' uses TYPE_BANQUEINT, message 8608 and intIdBanque, and passes 0 as the last lock argument.
    ''' </summary>
    Private Sub cbosBanque_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosBanque.SelectedIndexChanged
        If blnActiverEventCboSelectChanged = False Then Exit Sub

        blnActiverEventCboLeave = False
        If cbosBanque.Items.Count >= 2 And cbosBanque.SelectedIndex = cbosBanque.Items.Count - 1 Or cbosBanque.SelectedIndex = -1 Then
            'Dans le cas ou l'utilisateur a selectioner Nouveau dans la listbox
            ViderChampsBanque(True)
            'Sauvegarde
            SauvegarderDonnees(False, True)
            ' The bank panel is shown again in detailed mode if it was hidden, so the new bank can
            ' be typed in.
            If pnlBanque.Visible = False Then
                Afficher(-1, BQE_DETAILLE)
            End If
        Else
            'Verrouillage de la banque
            blnModifAutorisee = ConnexionVerouillerDeverouillerElement(gintIdUtilisateur, CInt(cbosBanque.SelectedValue), intIdBanque, _
                                                                           0, 0, gintSocieteSelectionne, 0, 0, ListeTypeElement.TYPE_BANQUEINT, -1, 0)

            If blnModifAutorisee Then
                ViderChampsBanque(False)
                Dim intRetour As Integer
                ' As in the beneficiary handler, a nonzero result keeps the new bank and a zero
                ' result repeats the lock call with the identifiers swapped, then falls through to
                ' the revert.
                intRetour = RemplirChampsBanque(CInt(cbosBanque.SelectedValue))
                If intRetour <> 0 Then
                    SauvegarderDonnees(False, True)
                    GoTo FinSelectIndexChanged
                Else
                    blnModifAutorisee = ConnexionVerouillerDeverouillerElement(gintIdUtilisateur, intIdBanque, CInt(cbosBanque.SelectedValue), _
                                                                               0, 0, gintSocieteSelectionne, 0, 0, ListeTypeElement.TYPE_BANQUEINT, -1, 0)
                End If
            Else
                AlerteAfficherMessage(8608, "", "", "")
            End If

            blnActiverEventCboSelectChanged = False

            ' Events are off while the combo is set back to intIdBanque. The combo is emptied when
            ' no bank is current.
            cbosBanque.SelectedValue = intIdBanque
            If intIdBanque = -1 Then cbosBanque.ResetText()
            blnActiverEventCboSelectChanged = True

        End If

FinSelectIndexChanged:
        If cbosBanque.Focused Then cbosBanque.SelectionStart = cbosBanque.Text.Length
    End Sub

    Private Sub cbosBanque_leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosBanque.Leave
        If blnActiverEventCboLeave = False Then Exit Sub

        blnActiverEventCboLeave = False
        If cbosBanque.Text = "" Or cbosBanque.Text = "Nouveau....." Then
            ' Empty text with blnMajBanque False leaves the bank fields as they are.
            ' "Nouveau....." always clears them.
            If cbosBanque.Text = "" AndAlso blnMajBanque = False Then Exit Sub
            ViderChampsBanque(True)
            'Sauvegarde
            SauvegarderDonnees(False, True)
            If pnlBanque.Visible = False Then
                Afficher(-1, BQE_DETAILLE)
            End If
        Else
            ' For other text, a new snapshot is taken only when blnMajBanque is True.
            If blnMajBanque Then ' Si les valeurs des champs banque ont changées
                SauvegarderDonnees(False, True)
            End If
        End If
    End Sub

    Private Sub txtCodeBic_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodeBic.Leave
        'Déclaration des variables
        Dim strCodeBic As String

        'Instanciation des variables
        strCodeBic = txtCodeBic.Text
        'Si le code BIC que l'utilisateur a saisi se termine par "XXX", le masquage sauvage formate le champ
        'en ajoutant des espaces, afin d'éviter d'avoir des espaces dans le code BIC qui va servir à la recherche,
        'on test si la valeur du champ se termine par "XXX".
        'Ex : XXX-X--XX donnée saisie utilisateur => XXX--- donnée traitée
        If Mid(strCodeBic.ToUpper, 9, 3) = "XXX" Then
            strCodeBic = Mid(strCodeBic, 1, 8)
        End If
        ' The lookup gets the possibly shortened code, but the format check on the next line reads
        ' the text box as typed. This call passes True in the position where the button handler
        ' passes False.
        GeneralRecupererBanqueInt("EUR", strCodeBic, objTableCodesBanques, strLibelleBanqueInitial, cbosBanque, txtAdresseBanque1, txtAdresseBanque2, txtAdresseBanque3, cboCodePaysBanque, blnMajBanque, intIdBanque, blnActiverEventCboSelectChanged, True, Nothing, Nothing)
        GeneralTestCodeBic("EUR", txtCodeBic, ErrorProvider1)
    End Sub

    ''' <summary>
    ''' Opens the bank chooser, filtered by the bank country when one is selected. It then reads the
    ''' chosen code from the dialog's Tag.
    ''' </summary>
    Private Sub btnListeBanques_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnListeBanques.Click
        'Affichage de la liste des banques
        Dim frmListeBanques As FormChoixBanque

        ' TransformeCStr turns the selected value into text so that an empty selection compares
        ' with "" and opens the chooser unfiltered.
        If TransformeCStr(cboCodePaysBanque.SelectedValue, False, True) <> "" Then
            frmListeBanques = New FormChoixBanque("EUR", CStr(cboCodePaysBanque.SelectedValue))
        Else
            frmListeBanques = New FormChoixBanque("EUR", Nothing)
        End If
        frmListeBanques.ShowDialog()

        'Si le code banque est non vide
        If DirectCast(frmListeBanques.Tag, String) <> "" Then
            'Affectation de la valeur sélectionnée dans la listbox
            txtCodeBic.Text = CStr(frmListeBanques.Tag)
            ' intIdBanque is reset before the lookup so the bank is found from the chosen BIC and
            ' not from the earlier identifier. strLibelleBanqueInitial is then cleared.
            intIdBanque = -1
            GeneralRecupererBanqueInt("EUR", txtCodeBic.Text, objTableCodesBanques, strLibelleBanqueInitial, cbosBanque, txtAdresseBanque1, txtAdresseBanque2, txtAdresseBanque3, cboCodePaysBanque, blnMajBanque, intIdBanque, blnActiverEventCboSelectChanged, False, Nothing, Nothing)
            GeneralTestCodeBic("EUR", txtCodeBic, ErrorProvider1)
            strLibelleBanqueInitial = Nothing
        End If
        ' The Tag is read before Dispose, which releases the dialog after its only use.
        frmListeBanques.Dispose()

        cbosBanque.Select()
    End Sub

    Private Sub cboCodePaysBanque_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCodePaysBanque.SelectedIndexChanged
        ' Runs only when selection events are enabled, so Load and the combo reverts do not
        ' reformat the IBAN boxes.
        If blnActiverEventCboSelectChanged Then
            ' The IBAN and BBAN boxes are formatted and shown for the new country. The country
            ' code is then placed in the first IBAN box as the start of the IBAN.
            GeneralFormaterChampsIbanBban(pnlIbanBban, CStr(cboCodePaysBanque.SelectedValue), "")
            GeneralMontrerChampsIbanBban(pnlIbanBban, CStr(cboCodePaysBanque.SelectedValue), 1, "")

            txtIban1.Text = CStr(cboCodePaysBanque.SelectedValue)
        End If
    End Sub

End Class
