' Edits one European beneficiary: its identity, account, bank, IBAN and group rows, with load and
' close handling. Load fills the combo boxes, shows either an existing beneficiary or an empty
' form, then calls SauvegarderDonnees. On close, an OK result validates the fields and the rows of
' DataTableGroupe, then saves. A Cancel result compares the field values against the donnees or
' donneesBase arrays and asks before discarding. The combo handlers share two flags:
' blnActiverEventCboSelectChanged is cleared around code that sets a selection itself, and
' blnActiverEventCboLeave is set by typing, so Leave acts only on typed text.
Imports Microsoft.Win32.TaskScheduler
Imports System.Data.OleDb
Imports TurboDLL
Imports TurboDLL.General
Imports TurboDLL.Devises
Imports TurboDLL.Recherche
Imports TurboDLL.Alerte
Imports ControlUtil
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid

Imports System.Deployment.Application
Imports System.Resources

Imports DevExpress.XtraReports.UI
Imports SuiteEntreprise.Report_PrintingSystem
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors

Partial Public Class FormBeneficiaireEuropeen
    Inherits DevExpress.XtraEditors.XtraForm


#Region "Subs gérant la gestion des groupes"

    ''' <summary>
    ''' Copies the four motif columns of the focused group row into the four motif text boxes, or
    ''' clears the boxes when the grid has no rows. The RowCount test keeps GetDataRow from running
    ''' when there is no row to focus.
    ''' </summary>
    Private Sub MajCaractGroupeDansGroupbox()

        If GridViewGroupe.RowCount > 0 Then

            Dim activeRow As DataRow

            ' The focused handle is passed as is, because GetDataRow resolves a row handle even
            ' when a sorted grid shows rows in a different order from DataTableGroupe.
            activeRow = GridViewGroupe.GetDataRow(GridViewGroupe.FocusedRowHandle)

            txtMotif1.Text = CStr(activeRow("BENEF_MOTIF1"))
            txtMotif2.Text = CStr(activeRow("BENEF_MOTIF2"))
            txtMotif3.Text = CStr(activeRow("BENEF_MOTIF3"))
            txtMotif4.Text = CStr(activeRow("BENEF_MOTIF4"))

        Else
            txtMotif1.ResetText()
            txtMotif2.ResetText()
            txtMotif3.ResetText()
            txtMotif4.ResetText()
        End If


    End Sub

#End Region

#Region "KeyDown, KeyPressSub"
    ''' <summary>
    ''' An Enter or Return key is sent on as Tab, so the focus moves to the next control. Any other
    ''' key marks the combo box as edited by typing, which cbosCodeBenef_leave, cbosCompte_leave and
    ''' cbosBanque_leave wait for.
    ''' </summary>
    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.Enter OrElse e.KeyCode = Keys.Return Then
            SendKeys.Send("{TAB}")
        End If


        If e.KeyCode <> Keys.Enter AndAlso e.KeyCode <> Keys.Return Then

            ' The test reads the name of the direct base type only. It matches controls derived
            ' straight from ComboBox, not a plain ComboBox, whose base type is ListControl.
            If Me.ActiveControl.GetType.BaseType.Name = "ComboBox" Then
                blnActiverEventCboLeave = True
            End If


        End If

    End Sub

    ''' <summary>
    ''' Ctrl+C reaches KeyPress as character code 3. KeyDown has already set the Leave flag for the
    ''' C key, so clearing it here keeps a copy from counting as an edit.
    ''' </summary>
    Private Sub Form_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress

        Dim iKey As Integer

        iKey = Asc(e.KeyChar)

        If iKey = 3 Then


            If Me.ActiveControl.GetType.BaseType.Name = "ComboBox" Then
                blnActiverEventCboLeave = False

            End If

        End If
    End Sub
#End Region

    ''' <summary>
    ''' Picks the help anchor by mode: "#Creer" while intIdBenef is -1 (new beneficiary),
    ''' "#Modifier" otherwise. The main form then shows the help.
    ''' </summary>
    Private Sub FormBeneficiaireEuropeen_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested

        If intIdBenef = -1 Then
            AideMajParametres(AccesModules.ListeModule.ModuleVIREUR.VIREUR_BENEFICIAIRES, "#Creer", "")
        Else
            AideMajParametres(AccesModules.ListeModule.ModuleVIREUR.VIREUR_BENEFICIAIRES, "#Modifier", "")
        End If
        gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)

    End Sub

    Private Sub FormBeneficiaireEuropeen_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        RepositoryItemTextEditCFONB.Mask.EditMask = setEditMask("CFONB+ESPACE", 10)
        ' The repère combo gets a RegEx mask type, so the CFONB mask string is read as a regular
        ' expression there.
        RepositoryItemComboBoxRepere.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        RepositoryItemComboBoxRepere.Mask.EditMask = setEditMask("CFONB+ESPACE", 10)

        RepositoryItemTextEditMontant.Mask.EditMask = setEditMaskMontant(10, 2)

        Dim objImageList = New ImageList()
        objImageList.TransparentColor = Color.Transparent

        ' Reads the "images" resource file from the application directory. The image list is new
        ' and only one image is added to it, so index 0 at the button is that search icon.
        Dim objResManager As ResourceManager = ResourceManager.CreateFileBasedResourceManager("images", My.Application.Info.DirectoryPath, Nothing)

        GeneralAjouterImage("toolbar_rechercher", objResManager, objImageList)

        btnListeBanques.ImageList = objImageList
        btnListeBanques.ImageIndex = 0


        ' Appelé pour les bénéfiares au niveau de la société
        VirementsEuropeensRemplirComboBenef(objTableCodesBenef, cbosCodeBenef, blnActiverEventCboSelectChanged, False, "")
        VirementsEuropeensRemplirComboPays(objTableCodesPaysBanque, cboCodePaysBanque, cboCodePays, blnActiverEventCboSelectChanged)
        VirementsEuropeensRemplirListePaysBDF(Nothing, Nothing, RepositoryItemLookUpEditCodePaysBDF, Nothing)
        VirementsInternationauxRemplirComboBanque(objTableCodesBanques, cbosBanque, blnActiverEventCboSelectChanged, True)


        ' Turns off the SelectedIndexChanged handlers before any selection is set by code. Without
        ' this, setting cbosCodeBenef.SelectedValue would run the locking and filling logic of
        ' cbosCodeBenef_SelectedIndexChanged.
        blnActiverEventCboSelectChanged = False

        ' intIdBenef of -1 means a new beneficiary. Any other value is the beneficiary to edit,
        ' selected and loaded into the fields.
        If intIdBenef <> -1 Then
            Me.Text = Traduire("Modification d'un bénéficiaire européen")

            cbosCodeBenef.SelectedValue = intIdBenef

            RemplirChampsBenef(cbosCodeBenef.SelectedValue)

            'toutes les données sont rapatriées dans DataTableGroupe, 
            'avant l'enregistrement dans la base

            Afficher(GROUPE_DETAIL, BANQUE_DEFAUT)

        Else

            'formulaire nouveau bénéfciaire
            Me.Text = Traduire("Nouveau bénéficiaire européen")

            ' A new entry starts with every combo box unselected. PreremplirDataGridGroupe then
            ' supplies the starting group rows.
            cbosCodeBenef.SelectedIndex = -1
            cbosCompte.SelectedIndex = -1
            cboCodePays.SelectedIndex = -1
            cboCodePaysBanque.SelectedIndex = -1
            cbosBanque.SelectedIndex = -1

            PreremplirDataGridGroupe()

            Afficher(GROUPE_DEFAUT, BANQUE_DEFAUT)

        End If


        ' Runs once the fields hold their starting values and before the event flags are turned
        ' back on. Closing later compares the fields against the arrays donnees and donneesBase.
        SauvegarderDonnees(False, False)

        blnActiverEventCboSelectChanged = True
        ' Starts with no pending typed edit, so the first Leave of a combo box does not treat its
        ' loaded text as typed.
        blnActiverEventCboLeave = False

        If GridViewGroupe.RowCount = 0 Then
            AfficherPanelGroupeVide()
        End If

        ' The motif text boxes are enabled only when at least one group row exists.
        If DataTableGroupe.Rows.Count > 0 Then
            txtMotif1.Enabled = True
            txtMotif2.Enabled = True
            txtMotif3.Enabled = True
            txtMotif4.Enabled = True
        End If

    End Sub


    ''' <summary>
    ''' OK validates and saves. Cancel checks for unsaved changes and asks the user. The
    ''' ValidationSaisie label lets a Yes answer on the Cancel path rerun the full OK path. The
    ''' Do...Loop runs at most once and serves as a block that Exit Do can leave early.
    ''' </summary>
    Private Sub FormBeneficiaireEuropeen_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        Dim objMsgBoxResult As MsgBoxResult
        Dim objTestSaisieGroupe As Integer
        Dim strTxt9 As String

        If Me.DialogResult = vbOK Then

ValidationSaisie:
            'test sur les données communes au groupe

            Do

                ' A non-zero result is a message code. The message is shown and the form stays
                ' open.
                objTestSaisieGroupe = TestValidationChamps()

                If objTestSaisieGroupe <> 0 Then

                    AlerteAfficherMessage(objTestSaisieGroupe, "", "", "")
                    e.Cancel = True
                    Exit Do

                End If


                'vérifications du groupe 

                If DataTableGroupe.Rows.Count > 0 Then

                    ' Rows are checked in table order. The first failing row stops the check: its
                    ' message is shown and it is selected in the grid.
                    For Each objRow As DataRow In DataTableGroupe.Rows

                        objTestSaisieGroupe = TestSaisieGroupes(objRow)

                        If objTestSaisieGroupe <> 0 Then

                            AlerteAfficherMessage(objTestSaisieGroupe, "", "", "")

                            Dim intRowHandle As Integer
                            ' Turns the row's index in DataTableGroupe into a grid row handle, so
                            ' the right row is selected even when the grid is sorted.
                            intRowHandle = GridViewGroupe.GetRowHandle(DataTableGroupe.Rows.IndexOf(objRow))

                            SelectionnerLigneOuCellule(intRowHandle, "")

                            e.Cancel = True
                            ' Leaving the loop here reaches the reset of blnNouveau at the end,
                            ' as every other path does.
                            Exit Do

                        End If

                    Next

                End If


                ' A failed save keeps the form open.
                If Enregistrer() = False Then

                    'pas d'enregistrement
                    e.Cancel = True

                Else

                    ' Records the saved beneficiary as the selected element before the search
                    ' panel is refreshed.
                    gintIdElementSelectionne = intIdBenef

                    RechercheMAJPanelRecherche(False, Nothing, False, True)

                    ' When blnNouveau is set, the combos are refilled so they include the record
                    ' just saved. The fields are cleared for another entry, and e.Cancel keeps the
                    ' form open.
                    If blnNouveau = True Then


                        VirementsEuropeensRemplirComboBenef(objTableCodesBenef, cbosCodeBenef, blnActiverEventCboSelectChanged, False, "")
                        VirementsEuropeensRemplirListePaysBDF(Nothing, Nothing, RepositoryItemLookUpEditCodePaysBDF, Nothing)
                        VirementsInternationauxRemplirComboBanque(objTableCodesBanques, cbosBanque, blnActiverEventCboSelectChanged, True)


                        ViderChamps(True)
                        SauvegarderDonnees(False, False)

                        cbosCodeBenef.Focus()

                        e.Cancel = True

                    End If

                End If

                Exit Do

            Loop

        ElseIf Me.DialogResult = vbCancel Then

            ' Joins the nine IBAN parts into one string, so the IBAN takes a single slot (10) in
            ' the comparison array.
            strTxt9 = txtIban1.Text & txtIban2.Text & txtIban3.Text & txtIban4.Text & txtIban5.Text & txtIban6.Text & txtIban7.Text & txtIban8.Text & txtIban9.Text

            ' Declared with upper bound 16, so it holds 17 slots. Slot order must match donnees
            ' and donneesBase, since slots are compared by index.
            Dim objTableauxHistoTmp(16) As String

            objTableauxHistoTmp(0) = cbosCodeBenef.Text
            objTableauxHistoTmp(1) = txtRaisonSociale.Text
            objTableauxHistoTmp(2) = txtAdresse1.Text
            objTableauxHistoTmp(3) = txtAdresse2.Text
            objTableauxHistoTmp(4) = txtAdresse3.Text
            objTableauxHistoTmp(5) = cboCodePays.SelectedValue
            objTableauxHistoTmp(6) = txtIdentification.Text
            objTableauxHistoTmp(7) = txtnumTelephone.Text
            objTableauxHistoTmp(8) = txtMail.Text
            objTableauxHistoTmp(9) = cbosCompte.Text
            objTableauxHistoTmp(10) = strTxt9
            objTableauxHistoTmp(11) = cbosBanque.Text
            objTableauxHistoTmp(12) = cboCodePaysBanque.SelectedValue
            objTableauxHistoTmp(13) = txtAdresseBanque1.Text
            objTableauxHistoTmp(14) = txtAdresseBanque2.Text
            objTableauxHistoTmp(15) = txtAdresseBanque3.Text
            objTableauxHistoTmp(16) = txtCodeBic.Text

            Dim intChampsAttributParametrage As Integer
            Dim intBoucleTableau As Integer

            intBoucleTableau = 0
            intChampsAttributParametrage = -1

            ' A new beneficiary is compared against donneesBase and reports code 7200. An existing
            ' one is compared against donnees and reports code 7104. In both cases, changes to the
            ' group rows also count.
            If intIdBenef = -1 Then
                'BOUCLE PERMETTANT DE VERIFIER SI LE TABLEAU DES DONNEES
                'OBTENUES APRES SAISIE DANS LES CONTROLES EST IDENTIQUE
                'AU TABLEAU DES DONNES SAUVEGARDEES APRES LE DERNIER ENREGISTREMENT

                intBoucleTableau = 0

                ' Stops at the first slot that differs. For example, a changed address in slot 2
                ' sets 7200 and skips slots 3 to 16.
                Do While intBoucleTableau <= 16

                    If donneesBase(intBoucleTableau) <> objTableauxHistoTmp(intBoucleTableau) Then
                        intChampsAttributParametrage = 7200
                        Exit Do

                    End If

                    intBoucleTableau = intBoucleTableau + 1

                Loop

                If TestModificationChampsGroupes() = True Then
                    intChampsAttributParametrage = 7200
                End If

            Else


                'BOUCLE PERMETTANT DE VERIFIER SI LE TABLEAU DES DONNEES
                'OBTENUES APRES SAISIE DANS LES CONTROLES EST IDENTIQUE
                'AU TABLEAU DES DONNES CHARGEES LORS DE L'ENTREE DANS LE FORMULAIRE

                intBoucleTableau = 0

                Do While intBoucleTableau <= 16

                    'si données saisies x Bénéficiaire différentes des valeurs chargées au démarrage
                    If donnees(intBoucleTableau) <> objTableauxHistoTmp(intBoucleTableau) Then
                        intChampsAttributParametrage = 7104
                        Exit Do
                    End If

                    intBoucleTableau = intBoucleTableau + 1

                Loop

                If TestModificationChampsGroupes() = True Then
                    intChampsAttributParametrage = 7104
                End If

            End If

            ' -1 means nothing changed, so the form closes without a prompt.
            If intChampsAttributParametrage <> -1 Then

                objMsgBoxResult = AlerteAfficherMessage(intChampsAttributParametrage, "", "", "")

                Me.Refresh()

                ' Yes jumps back to the OK path to validate and save. No closes and drops the
                ' changes. Any other answer cancels the close and returns focus to the code combo.
                Select Case objMsgBoxResult

                    Case MsgBoxResult.Yes
                        GoTo ValidationSaisie

                    Case MsgBoxResult.No

                    Case Else
                        e.Cancel = True
                        cbosCodeBenef.Focus()

                End Select

            End If

        End If

        ' Runs on every path out of Closing, so the new-entry mode never outlasts one close
        ' attempt.
        blnNouveau = False

    End Sub


#Region "Subs concernant le panel Bénéficiaire"

    ''' <summary>
    ''' Choosing the last item (when there are at least two) or no item starts a new beneficiary.
    ''' With five items, SelectedIndex 4 counts as new; with one item, index 0 loads it. Otherwise
    ''' the new beneficiary is locked against the current intIdBenef before its data is loaded. If
    ''' the lock is refused, message 8602 is shown.
    ''' </summary>
    Private Sub cbosCodeBenef_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosCodeBenef.SelectedIndexChanged

        If blnActiverEventCboSelectChanged = True Then

            Dim intResultatSauvegardeDonnees As Integer

            blnActiverEventCboLeave = False
            blnAjouterBenefASocieteSelectionnee = False


            If (cbosCodeBenef.Items.Count >= 2 And cbosCodeBenef.SelectedIndex = cbosCodeBenef.Items.Count - 1) Or cbosCodeBenef.SelectedIndex = -1 Then
                ViderChamps(True)
                SauvegarderDonnees(False, False)
            Else

                blnModifAutorisee = ConnexionVerouillerDeverouillerElement(gintIdUtilisateur, cbosCodeBenef.SelectedValue, intIdBenef, 0, 0, gintSocieteSelectionne, 0, 0, TurboDLL.General.ListeTypeElement.TYPE_BENEFINT, -1, -1)

                If blnModifAutorisee = True Then

                    ViderChamps(False)

                    intResultatSauvegardeDonnees = RemplirChampsBenef(cbosCodeBenef.SelectedValue)

                    ' A non-zero result from RemplirChampsBenef records the state and skips both
                    ' the second locking call and the restore of the selection.
                    If intResultatSauvegardeDonnees <> 0 Then
                        SauvegarderDonnees(False, False)
                        GoTo PositionnerCurseur

                    End If

                    ' Same locking call as above, with the old and new ids swapped.
                    blnModifAutorisee = ConnexionVerouillerDeverouillerElement(gintIdUtilisateur, intIdBenef, cbosCodeBenef.SelectedValue, 0, 0, gintSocieteSelectionne, 0, 0, TurboDLL.General.ListeTypeElement.TYPE_BENEFINT, -1, -1)

                Else
                    AlerteAfficherMessage(8602, "", "", "")
                End If

                ' The combo is put back on intIdBenef with the handler muted, so this selection
                ' set by code does not start the handler again. An id of -1 also blanks the text.
                blnActiverEventCboSelectChanged = False

                cbosCodeBenef.SelectedValue = intIdBenef

                If intIdBenef = -1 Then
                    cbosCodeBenef.ResetText()
                End If

                blnActiverEventCboSelectChanged = True

            End If

PositionnerCurseur:
            ' Places the caret after the text when the combo has focus.
            If cbosCodeBenef.Focused = True Then

                cbosCodeBenef.SelectionStart = cbosCodeBenef.Text.Length

            End If

        End If

    End Sub

    ''' <summary>
    ''' Acts only after the user has typed into the combo. Blank text or "Nouveau....." resets the
    ''' form for a new entry. Any other typed text is taken as a new code: the fields are cleared,
    ''' the user's element locks are released, intIdBenef becomes -1 and focus moves to the company
    ''' name.
    ''' </summary>
    Private Sub cbosCodeBenef_leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosCodeBenef.Leave

        intRowHandle2 = -1 ' mettre -1 car le focus n'est plus sur le grid suite à la validation par une autre touche que entrer ou une selection sur liste déroulante

        If blnActiverEventCboLeave = True Then

            blnActiverEventCboLeave = False
            blnAjouterBenefASocieteSelectionnee = False

            If (cbosCodeBenef.Text = "" Or cbosCodeBenef.Text = "Nouveau.....") Then
                ViderChamps(True)
                SauvegarderDonnees(False, False)
            Else

                ViderChamps(False)

                ConnexionLiberrerElements(gintIdUtilisateur, True)
                intIdBenef = -1


                txtRaisonSociale.Focus()
                SauvegarderDonnees(False, False)

            End If

        End If
    End Sub


#End Region

#Region "Subs concernant le panel Compte"
    ''' <summary>
    ''' Follows the same last-item or no-selection rule as the beneficiary combo. The account is
    ''' loaded by list index, and this path calls SauvegarderDonnees with True as the first
    ''' argument.
    ''' </summary>
    Private Sub cbosCompte_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosCompte.SelectedIndexChanged


        If blnActiverEventCboSelectChanged = True Then

            blnActiverEventCboLeave = False

            If (cbosCompte.Items.Count >= 2 And cbosCompte.SelectedIndex = cbosCompte.Items.Count - 1) Or cbosCompte.SelectedIndex = -1 Then

                ViderChampsCompte(True, True)
                SauvegarderDonnees(True, False)

            Else
                RemplirChampsCompte(cbosCompte.SelectedIndex)
                SauvegarderDonnees(True, False)
            End If

            If cbosCompte.Focused = True Then
                cbosCompte.SelectionStart = cbosCompte.Text.Length
            End If

        End If

    End Sub
    ''' <summary>
    ''' Typed text is cleared or kept by the same rules as the beneficiary combo. Whatever the flag,
    ''' btnAssocier is then enabled only when the text is not blank.
    ''' </summary>
    Private Sub cbosCompte_leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosCompte.Leave

        If blnActiverEventCboLeave = True Then

            blnActiverEventCboLeave = False

            If (cbosCompte.Text = "" Or cbosCompte.Text = "Nouveau.....") Then
                ViderChampsCompte(True, True)
                SauvegarderDonnees(True, False)
            Else

                ViderChampsCompte(False, False)

                SauvegarderDonnees(True, False)

                btnAssocier.Enabled = True

            End If

        End If

        If cbosCompte.Text Is Nothing = False AndAlso cbosCompte.Text.Trim <> "" Then

            btnAssocier.Enabled = True

        Else

            btnAssocier.Enabled = False

        End If

    End Sub


#End Region

#Region "Subs concernant le panel Banque"

    ''' <summary>
    ''' Follows the pattern of cbosCodeBenef_SelectedIndexChanged for banks. It locks with type
    ''' TYPE_BANQUEINT, shows message 8608 on refusal and calls SauvegarderDonnees with True as the
    ''' second argument.
    ''' </summary>
    Private Sub cbosBanque_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosBanque.SelectedIndexChanged

        If blnActiverEventCboSelectChanged = True Then

            Dim intResultatSauvegardeDonnees As Integer

            blnActiverEventCboLeave = False


            If (cbosBanque.Items.Count >= 2 And cbosBanque.SelectedIndex = cbosBanque.Items.Count - 1) Or cbosBanque.SelectedIndex = -1 Then
                ViderChampsBanque(True)
                SauvegarderDonnees(False, True)
            Else

                blnModifAutorisee = ConnexionVerouillerDeverouillerElement(gintIdUtilisateur, cbosBanque.SelectedValue, intIdBanque, 0, 0, gintSocieteSelectionne, 0, 0, TurboDLL.General.ListeTypeElement.TYPE_BANQUEINT, -1, 0)

                If blnModifAutorisee = True Then

                    ViderChampsBanque(False)

                    intResultatSauvegardeDonnees = RemplirChampsBanque(cbosBanque.SelectedValue)

                    If intResultatSauvegardeDonnees <> 0 Then
                        SauvegarderDonnees(False, True)
                        GoTo PositionnerCurseur
                    End If

                    blnModifAutorisee = ConnexionVerouillerDeverouillerElement(gintIdUtilisateur, intIdBanque, cbosBanque.SelectedValue, 0, 0, gintSocieteSelectionne, 0, 0, TurboDLL.General.ListeTypeElement.TYPE_BANQUEINT, -1, 0)

                Else
                    AlerteAfficherMessage(8608, "", "", "")
                End If

                blnActiverEventCboSelectChanged = False

                cbosBanque.SelectedValue = intIdBanque

                If intIdBanque = -1 Then
                    cbosBanque.ResetText()
                End If

                blnActiverEventCboSelectChanged = True

            End If

PositionnerCurseur:
            If cbosBanque.Focused = True Then
                cbosBanque.SelectionStart = cbosBanque.Text.Length
            End If

        End If

    End Sub


    ''' <summary>
    ''' Blank typed text with blnMajBanque False leaves everything as it is. "Nouveau....." always
    ''' clears the bank fields. Any other typed text is recorded only when blnMajBanque is True.
    ''' </summary>
    Private Sub cbosBanque_leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosBanque.Leave

        If blnActiverEventCboLeave = True Then

            blnActiverEventCboLeave = False

            If (cbosBanque.Text = "" Or cbosBanque.Text = "Nouveau.....") Then

                If cbosBanque.Text = "" AndAlso blnMajBanque = False Then
                    Exit Sub
                End If

                ViderChampsBanque(True)
                SauvegarderDonnees(False, True)
            Else

                If blnMajBanque = True Then

                    SauvegarderDonnees(False, True)

                End If

            End If
        End If

    End Sub


    ''' <summary>
    ''' An 11-character BIC ending in XXX, in any case, is cut to its first 8 characters before the
    ''' bank lookup; for example "abcdfrppxxx" becomes "abcdfrpp". Text shorter than 9 characters
    ''' makes Mid return "", so it is left unchanged. The format check still reads the full text
    ''' box.
    ''' </summary>
    Private Sub txtCodeBic_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodeBic.Leave

        Dim strCodeBic As String

        strCodeBic = txtCodeBic.Text

        If Mid(strCodeBic.ToUpper, 9, 3) = "XXX" Then
            strCodeBic = Mid(strCodeBic, 1, 8)
        End If

        GeneralRecupererBanqueInt("EUR", strCodeBic, objTableCodesBanques, strLibelleBanqueInitial, cbosBanque, txtAdresseBanque1, txtAdresseBanque2, txtAdresseBanque3, cboCodePaysBanque, blnMajBanque, intIdBanque, blnActiverEventCboSelectChanged, True, Nothing, Nothing)
        GeneralTestCodeBic("EUR", txtCodeBic, ErrorProvider1)

    End Sub

    ''' <summary>
    ''' The bank chooser is filtered by the bank country when one is selected. The chosen BIC comes
    ''' back in its Tag. A Nothing Tag compares equal to "" in Visual Basic, so closing the chooser
    ''' without a choice changes nothing.
    ''' </summary>
    Private Sub btnListeBanques_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnListeBanques.Click


        Dim objFormChoixBanque As FormChoixBanque

        If TransformeCStr(cboCodePaysBanque.SelectedValue, False, True) <> "" Then

            objFormChoixBanque = New FormChoixBanque("EUR", cboCodePaysBanque.SelectedValue)

        Else

            objFormChoixBanque = New FormChoixBanque("EUR", Nothing)

        End If

        objFormChoixBanque.ShowDialog()

        If DirectCast(objFormChoixBanque.Tag, String) <> "" Then

            txtCodeBic.Text = objFormChoixBanque.Tag

            ' Resets the bank id before the lookup. This lookup passes False where the BIC Leave
            ' handler passes True.
            intIdBanque = -1

            GeneralRecupererBanqueInt("EUR", txtCodeBic.Text, objTableCodesBanques, strLibelleBanqueInitial, cbosBanque, txtAdresseBanque1, txtAdresseBanque2, txtAdresseBanque3, cboCodePaysBanque, blnMajBanque, intIdBanque, blnActiverEventCboSelectChanged, False, Nothing, Nothing)
            GeneralTestCodeBic("EUR", txtCodeBic, ErrorProvider1)

            strLibelleBanqueInitial = Nothing

        End If

        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here.
        objFormChoixBanque.Dispose()

        cbosBanque.Select()
    End Sub

#End Region


    ''' <summary>
    ''' Runs only when the event flag is on. It reshapes and shows the IBAN/BBAN fields for the
    ''' chosen country, and puts the country code into the first IBAN part.
    ''' </summary>
    Private Sub cboCodePaysBanque_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCodePaysBanque.SelectedIndexChanged

        If blnActiverEventCboSelectChanged = True Then

            GeneralFormaterChampsIbanBban(pnlIbanBban, cboCodePaysBanque.SelectedValue, "")
            GeneralMontrerChampsIbanBban(pnlIbanBban, cboCodePaysBanque.SelectedValue, 1, "")

            txtIban1.Text = cboCodePaysBanque.SelectedValue


        End If
    End Sub

    ''' <summary>
    ''' Wired to IBAN parts 3 to 9 only. Parts 1 and 2 do not get this key handling.
    ''' </summary>
    Private Sub Rib_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtIban9.KeyDown, txtIban3.KeyDown, txtIban4.KeyDown, txtIban5.KeyDown, txtIban6.KeyDown, txtIban7.KeyDown, txtIban8.KeyDown

        GeneralRIBSelectionChampPrecedent(sender, e)

    End Sub
End Class
