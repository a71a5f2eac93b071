' Event handlers of the beneficiary form, which edits a beneficiary, its bank accounts and its
' group markers shown in GridViewGroupe. Closing is the single save point: an OK result validates
' fields and group rows, saves, logs the creation or change and may keep the form open blank for
' the next entry, while Cancel compares current values with stored snapshots and asks before
' discarding. The combo handlers share the flags blnActiverEventCboSelectChanged and
' blnActiverEventCboLeave, which code clears around its own changes to the combos so those changes
' do not run the selection or leave logic again. The grid handlers share intRowHandle2, the handle
' of the row whose marker is being entered, and keep focus on that row's BENEF_REPERE cell until
' it holds a value.
Option Explicit On

Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.General
Imports TurboDLL.DocumentsExternes
Imports TurboDLL.AccesModules
Imports TurboDLL.GestionLogs

Partial Public Class FormBeneficiaire
    Inherits DevExpress.XtraEditors.XtraForm

    Public Delegate Sub InvalidUserEntryEventHandler(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

    ''' <summary>
    ''' On OK, checks run in order: fields, then each group row, then Enregistrer; any failure sets
    ''' e.Cancel so the form stays open. On Cancel with changes, a Yes answer jumps back to
    ''' TestValidErr and follows the same save path, No lets the form close, and any other answer
    ''' keeps it open. Every path ends at FinFermeture.
    ''' </summary>
    Private Sub FormBeneficiaire_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        Dim intValid As Integer
        Dim rowTemp As DataRow
        Dim reponse As Microsoft.VisualBasic.MsgBoxResult
        Dim i, j As Integer

        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
TestValidErr:

            ' A nonzero result is a message number and is shown through AlerteAfficherMessage as
            ' is.
            intValid = TestValidationChamps()
            If intValid <> 0 Then
                AlerteAfficherMessage(intValid, "", "", "")
                e.Cancel = True
                GoTo FinFermeture
            End If

            'saisie de repère de groupes obligatoire
            'controle validité de repère de groupe
            If DataTableGroupe.Rows.Count > 0 Then
                rowTemp = Nothing
                For Each rowTemp In DataTableGroupe.Rows

                    intValid = TestSaisieGroupes(rowTemp)
                    If intValid <> 0 Then
                        AlerteAfficherMessage(intValid, "", "", "")
                        ' The row's position in DataTableGroupe is turned into a grid row handle
                        ' so that the faulty row is the one selected.
                        i = GridViewGroupe.GetRowHandle(DataTableGroupe.Rows.IndexOf(rowTemp))
                        SelectionnerLigneOuCellule(i, "")
                        e.Cancel = True
                        ' Like a failed field check, this goes through FinFermeture, which
                        ' clears blnNouveau.
                        GoTo FinFermeture
                    End If
                Next
            End If
            If Not Enregistrer() Then
                e.Cancel = True
            Else
                ' blnIsModif chooses between the creation and the modification log entry; both
                ' name the raison sociale, the code and the selected company.
                If Not blnIsModif Then
                    GestionLog.InsertLog(Traduire("Virement"), TurboDLL.GestionLogs.CodeActionLog.CodeActionCreation, TurboDLL.GestionLogs.TypeElementLog.XtraForm, "", True, Nothing, True, Nothing, Nothing, Traduire("Création du bénéficiaire") & " """ & txtRaisonSociale.Text & """" & " (" & cbosCodeBenef.Text & ") " & Traduire("dans la société") & " """ & gstrSocieteSelectionne & """", True, Nothing, Nothing)
                Else
                    GestionLog.InsertLog(Traduire("Virement"), TurboDLL.GestionLogs.CodeActionLog.CodeActionModification, TurboDLL.GestionLogs.TypeElementLog.XtraForm, "", True, Nothing, True, Nothing, Nothing, Traduire("Modification du bénéficiaire") & " """ & txtRaisonSociale.Text & """" & " (" & cbosCodeBenef.Text & ") " & Traduire("dans la société") & " """ & gstrSocieteSelectionne & """", True, Nothing, Nothing)
                End If

                ' The saved id becomes the selected element before the search panel is refreshed.
                gintIdElementSelectionne = intIdBenef
                RechercheMAJPanelRecherche(False, Nothing, False, True)

                ' Save and new: after a successful save the code combo is reloaded, the fields are
                ' cleared and snapshotted, and the close is cancelled so the form stays open for
                ' the next entry.
                If blnNouveau Then
                    If cbosCodeBenef.BackColor.Equals(couleurVerr) Then
                        i = intIdBenef
                    End If
                    VirementsRemplirComboBenef(objTableCodesBenef, cbosCodeBenef,
                                       blnActiverEventCboSelectChanged, False, "")
                    ViderChamps(True)
                    SauvegarderDonnees(False)
                    cbosCodeBenef.Focus()
                    e.Cancel = True
                End If
            End If

        ElseIf Me.DialogResult = Windows.Forms.DialogResult.Cancel Then
            Dim strRibInit As String
            Dim donneesSaisies() As String

            ' The four RIB boxes are joined into one string so they compare as the tenth value of
            ' the snapshot.
            strRibInit = txtnumRib1.Text & txtnumRib2.Text & txtRib3.Text & txtnumRib4.Text

            'TESTER SI IL N Y A PAS DE MODIFICATION
            donneesSaisies = New String() {cbosCodeBenef.Text,
                                           txtRaisonSociale.Text,
                                           txtAdresse1.Text,
                                           txtAdresse2.Text,
                                           txtnumCodePostal.Text,
                                           txtVille.Text,
                                           txtnumTelephone.Text,
                                           txtMail.Text,
                                           cbosCompte.Text,
                                           strRibInit}

            i = 0
            j = -1
            ' intIdBenef -1 means a beneficiary not yet saved, compared with donneesBase and asked
            ' about with message 7200; a loaded one is compared with donnees and asked about with
            ' 7104. Both arrays are read at indexes 0 to 9 in the order of donneesSaisies, and a
            ' difference in any value or in the groups sets j.
            If intIdBenef = -1 Then
                For i = 0 To 9
                    If donneesBase(i) <> donneesSaisies(i) Then
                        j = 7200
                        Exit For
                    End If
                Next
                If TestModificationChampsGroupes() Then j = 7200
            Else
                For i = 0 To 9
                    If donnees(i) <> donneesSaisies(i) Then
                        j = 7104
                        Exit For
                    End If
                Next
                If TestModificationChampsGroupes() Then j = 7104
            End If

            If j <> -1 Then
                reponse = AlerteAfficherMessage(j, "", "", "")
                Refresh()
                ' Yes re-enters the OK branch at TestValidErr, so saving from Cancel runs the same
                ' validation and can still keep the form open on error.
                If reponse = MsgBoxResult.Yes Then
                    GoTo TestValidErr
                ElseIf reponse = MsgBoxResult.No Then
                Else
                    e.Cancel = True
                End If
            End If
        End If
FinFermeture:
        ' Cleared on every close attempt, so a save-and-new request lasts for one close only.
        blnNouveau = False
    End Sub

    ''' <summary>
    ''' Runs only while blnActiverEventCboSelectChanged is set, and clears blnActiverEventCboLeave
    ''' so the leave handler does not treat the chosen code as typed text. Selecting the last item
    ''' when there are at least two, or no item, starts a blank beneficiary.
    ''' </summary>
    Private Sub cbosCode_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosCodeBenef.SelectedIndexChanged

        If blnActiverEventCboSelectChanged Then
            blnActiverEventCboLeave = False
            blnAjouterBenefASocieteSelectionnee = False
            If (cbosCodeBenef.Items.Count >= 2 And cbosCodeBenef.SelectedIndex = cbosCodeBenef.Items.Count - 1) Or cbosCodeBenef.SelectedIndex = -1 Then
                ViderChamps(True)
                SauvegarderDonnees(False)
            Else

                'Si un benef est déjà verrouillé mais pas avec le benef sélectionné
                'On le déverrouille et on met le flag d'autorisation de modif à 0

                blnModifAutorisee = ConnexionVerouillerDeverouillerElement(gintIdUtilisateur, cbosCodeBenef.SelectedValue, intIdBenef, 0, 0,
                                                          gintSocieteSelectionne, 0, 0, ListeTypeElement.TYPE_BENEF, -1, -1)

                ' The lock call received the selected id and the current intIdBenef; its Boolean
                ' result decides whether the selected beneficiary may be loaded.
                If blnModifAutorisee Then

                    'vider les champs, on prépare le nouvel affichage
                    ViderChamps(False)

                    'Cette fonction reinitialise aussi intIdBenef
                    If RemplirChampsBenef(cbosCodeBenef.SelectedValue) <> 0 Then
                        'benef non trouvé ou données manquantes
                        SauvegarderDonnees(False)
                        ' On a nonzero return the partly filled form is snapshotted and the combo
                        ' reset below is skipped, leaving the selection as the user made it.
                        GoTo FinSelection
                    End If
                    ' The second call passes intIdBenef, now set by RemplirChampsBenef, and the
                    ' selected value in swapped order.
                    blnModifAutorisee = ConnexionVerouillerDeverouillerElement(gintIdUtilisateur, intIdBenef, cbosCodeBenef.SelectedValue, 0, 0,
                                                                  gintSocieteSelectionne, 0, 0, ListeTypeElement.TYPE_BENEF, -1, -1)

                Else

                    AlerteAfficherMessage(8602, "", "", "")
                End If
                ' The combo is set back to intIdBenef with the event off, so a refused lock shows
                ' the previous beneficiary again without running this handler a second time; id -1
                ' also clears the text.
                blnActiverEventCboSelectChanged = False
                cbosCodeBenef.SelectedValue = intIdBenef
                If intIdBenef = -1 Then cbosCodeBenef.ResetText()
                blnActiverEventCboSelectChanged = True
            End If
FinSelection:
            ' Puts the caret after the text when the combo has focus.
            If cbosCodeBenef.Focused Then
                cbosCodeBenef.SelectionStart = cbosCodeBenef.Text.Length
            End If
        End If

    End Sub

    ''' <summary>
    ''' Acts once per setting of blnActiverEventCboLeave and handles a code typed rather than
    ''' picked: empty text or "Nouveau....." starts a new beneficiary, while any other text clears
    ''' the fields, calls ConnexionLiberrerElements for the user and sets intIdBenef to -1.
    ''' </summary>
    Private Sub cbosCode_leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosCodeBenef.Leave

        ' Leaving the code combo also forgets any pending group row.
        intRowHandle2 = -1
        If blnActiverEventCboLeave Then
            blnActiverEventCboLeave = False

            blnAjouterBenefASocieteSelectionnee = False

            If cbosCodeBenef.Text = "" Or cbosCodeBenef.Text = "Nouveau....." Then
                'pas d'id benef
                ViderChamps(True)
                'le benef est à créer : il n'est pas dans la base (bouton nouveau)
                SauvegarderDonnees(False)
            Else

                ViderChamps(False)
                'le benef a été abandonné
                ConnexionLiberrerElements(gintIdUtilisateur, True)
                intIdBenef = -1
                txtRaisonSociale.Focus()
                SauvegarderDonnees(False)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same pattern as the code combo, for accounts, with True passed to SauvegarderDonnees as in
    ''' every account handler here. The last item or no selection clears the account fields; any
    ''' other item fills them through RemplirChampsCompte from its index.
    ''' </summary>
    Private Sub cbosCompte_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosCompte.SelectedIndexChanged

        If blnActiverEventCboSelectChanged Then
            blnActiverEventCboLeave = False
            If (cbosCompte.Items.Count >= 2 And cbosCompte.SelectedIndex = cbosCompte.Items.Count - 1) Or cbosCompte.SelectedIndex = -1 Then
                ViderChampsCompte(True)
                SauvegarderDonnees(True)
            Else

                RemplirChampsCompte(cbosCompte.SelectedIndex)
                SauvegarderDonnees(True)

            End If
            If cbosCompte.Focused Then cbosCompte.SelectionStart = cbosCompte.Text.Length


        End If
    End Sub

    ''' <summary>
    ''' Acts once per setting of blnActiverEventCboLeave; blnMajRIB decides whether the account
    ''' fields are cleared, and non-blank text without a new RIB leaves them as they are.
    ''' </summary>
    Private Sub cbosCompte_leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosCompte.Leave
        If blnActiverEventCboLeave Then
            blnActiverEventCboLeave = False

            If cbosCompte.Text = "" Or cbosCompte.Text = "Nouveau....." Then 'il a cliqué sur nouveau compte ou il n'y a pas encore de compte
                ' Empty text with no RIB change skips the clearing and goes straight to the update
                ' of btnAssocier below.
                If cbosCompte.Text = "" AndAlso Not blnMajRIB Then GoTo MajBoutonAssocier
                'il y a eu une modif ds le compte
                ViderChampsCompte(True)
                SauvegarderDonnees(True)

            Else

                If blnMajRIB = True Then ' il a rentré un nouveau numéro de rib on ne veut pas effacer le libellé et code banque/agence

                    ViderChampsCompte(False)
                    SauvegarderDonnees(True)

                End If

            End If
        End If


' Reached on every leave, whether or not the flag was set, so btnAssocier is enabled exactly when
' the account combo holds non-blank text.
MajBoutonAssocier:
        If cbosCompte.Text IsNot Nothing AndAlso cbosCompte.Text.Trim <> "" Then
            btnAssocier.Enabled = True
        Else
            btnAssocier.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' KeyDown is wired to the second to fourth RIB boxes and KeyUp to the first to third, so the
    ''' first box has no previous-field handling and the last none for the next field.
    ''' </summary>
    Private Sub Rib_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtnumRib4.KeyDown, txtnumRib2.KeyDown, txtRib3.KeyDown
        GeneralRIBSelectionChampPrecedent(sender, e)
    End Sub

    Private Sub Rib_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtnumRib2.KeyUp, txtnumRib1.KeyUp, txtRib3.KeyUp
        GeneralRIBSelectionChampSuivant(sender, e)
    End Sub

    ''' <summary>
    ''' Leaving the first or second RIB box passes both codes, with the account combo, blnMajRIB,
    ''' the selection flag and btnAssocier, to GeneralRecupererBanqueAgence along with
    ''' objTableBeneficiaire and its DOB_AGENCE column.
    ''' </summary>
    Private Sub txtnumRib1_2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtnumRib1.Leave, txtnumRib2.Leave

        GeneralRecupererBanqueAgence(txtnumRib1.Text, txtnumRib2.Text, objTableBeneficiaire, "DOB_AGENCE", strLibelleCompteInitial, _
            cbosCompte, blnMajRIB, blnActiverEventCboSelectChanged, btnAssocier)

    End Sub

    ''' <summary>
    ''' Has no Handles clause here. Builds a beneficiary form preview from the company's emitter
    ''' number, the postal address and the RIB. Its local donnees array is separate from the donnees
    ''' compared in FormBeneficiaire_Closing.
    ''' </summary>
    Private Sub btnFormulaire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim tableSociete As DataTable
        Dim strSql As String
        Dim strAdresseSelec As String
        Dim strAdresse As String
        Dim strRib As String
        Dim donnees(2) As String

        strAdresseSelec = ""

        ' Emitter numbers come from the selected company's domiciliations whose application code
        ' is GTVW; when none is found the method returns without printing.
        strSql = "SELECT NO_EMETTEUR.DOS_EMETTEUR " _
                    & " from SOCIETE, DOMICILIATION_SOCIETE, NO_EMETTEUR " _
                    & " WHERE SOCIETE.SOC_CODE = " & CStr(gintSocieteSelectionne) _
                    & " AND DOMICILIATION_SOCIETE.SOC_CODE = SOCIETE.SOC_CODE " _
                    & " AND NO_EMETTEUR.DOS_CODE = DOMICILIATION_SOCIETE.DOS_CODE" _
                    & " AND NO_EMETTEUR.APPL_CODE = 'GTVW';"

        tableSociete = Nothing
        tableSociete = RecupererDonneesBase(strSql, ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)
        If tableSociete Is Nothing OrElse tableSociete.Rows.Count = 0 Then Exit Sub

        ' With several rows the user picks one in FormChoixCompteSociete, which returns it in its
        ' Tag; any result other than OK prints nothing.
        If tableSociete.Rows.Count > 1 Then
            Using FormChoixCompte As New FormChoixCompteSociete
                Select Case FormChoixCompte.ShowDialog()
                    Case Windows.Forms.DialogResult.OK
                        strAdresseSelec = CStr(FormChoixCompte.Tag)
                    Case Else
                        'quitter
                        Exit Sub
                End Select
            End Using
        Else
            strAdresseSelec = CStr(tableSociete.Rows(0).Item("DOS_EMETTEUR"))
        End If

        ' Lines are separated by vbCr and the second address line is left out when empty, so
        ' raison sociale, first address line, and postal code with city give three lines instead
        ' of four.
        If txtAdresse2.Text <> "" Then
            strAdresse = txtRaisonSociale.Text & vbCr & txtAdresse1.Text & vbCr & txtAdresse2.Text & vbCr & txtnumCodePostal.Text & " " & txtVille.Text
        Else
            strAdresse = txtRaisonSociale.Text & vbCr & txtAdresse1.Text & vbCr & txtnumCodePostal.Text & " " & txtVille.Text
        End If

        strRib = txtnumRib1.Text & txtnumRib2.Text & txtRib3.Text & txtnumRib4.Text

        ' Index 0 holds the address, 1 the RIB and 2 the chosen emitter number for the
        ' FormulaireBenef preview.
        donnees(0) = strAdresse
        donnees(1) = strRib
        donnees(2) = strAdresseSelec

        ImpressionApercu(False, "FormulaireBenef", donnees, Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' A row still waiting for its marker (column editable and intRowHandle2 set) blocks adding
    ''' another with message 5314; otherwise the new row becomes the pending one and its marker is
    ''' made editable. Focus goes to BENEF_REPERE in both cases.
    ''' </summary>
    Private Sub btnAssocier_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAssocier.Click
        If colBENEF_REPERE.OptionsColumn.AllowEdit AndAlso intRowHandle2 <> -1 Then
            AlerteAfficherMessage(5314, "", "", "")
        Else
            AjouterLigneAuGroupe()
            intRowHandle2 = GridViewGroupe.GetRowHandle(GridViewGroupe.GetDataSourceRowIndex(GridViewGroupe.FocusedRowHandle))
            colBENEF_REPERE.OptionsColumn.AllowEdit = True
        End If


        FocuserLaGrille("BENEF_REPERE")
    End Sub

    ''' <summary>
    ''' Deleting rows drops any pending row; the last remaining row is then selected and marker
    ''' editing is turned off.
    ''' </summary>
    Private Sub btnDissocier_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDissocier.Click
        intRowHandle2 = -1
        GridViewGroupe.DeleteSelectedRows()

        'Selectionner la dernière ligne du groupe
        If GridViewGroupe.RowCount > 0 Then
            SelectionnerLigneOuCellule(GridViewGroupe.RowCount - 1, "")
        End If

        colBENEF_REPERE.OptionsColumn.AllowEdit = False
    End Sub

    Private Sub btnMasquerDetail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMasquerDetail.Click
        Afficher(DEFAUT)
        btnMasquerDetail.Focus()
    End Sub

    Private Sub btnMontrerDetail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMontrerDetail.Click
        Afficher(DETAILLE)
        btnMontrerDetail.Focus()
    End Sub

    ''' <summary>
    ''' Only sets blnNouveau; FormBeneficiaire_Closing reads it after a successful save to keep the
    ''' form open blank.
    ''' </summary>
    Private Sub btnEnrEtNouveau_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEnrEtNouveau.Click
        blnNouveau = True

    End Sub

    Private Sub btnNouveauBenef_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNouveauBenef.Click

        ' Selection events are off while the fields clear, so combo changes made by the clearing
        ' do not run cbosCode_SelectedIndexChanged.
        blnActiverEventCboSelectChanged = False
        ViderChamps(True)
        SauvegarderDonnees(False)
        blnActiverEventCboSelectChanged = True
        cbosCodeBenef.Focus()

    End Sub

    Private Sub btnSupprimerBenef_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSupprimerBenef.Click

        ' On a successful deletion the code combo is reloaded and the form reset to a blank
        ' beneficiary with a new snapshot.
        If VirementsSupprimerBeneficiaire(-1) Then
            VirementsRemplirComboBenef(objTableCodesBenef, cbosCodeBenef, _
                        blnActiverEventCboSelectChanged, False, "")
            ViderChamps(True)
            SauvegarderDonnees(False)
        End If

    End Sub

    Private Sub btnNouveauCompte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNouveauCompte.Click

        blnActiverEventCboSelectChanged = False
        ViderChampsCompte(True)
        SauvegarderDonnees(True)
        cbosCompte.Focus()
        blnActiverEventCboSelectChanged = True

    End Sub

    ''' <summary>
    ''' objTableBeneficiaire holds one row more than the accounts counted, as the label below uses
    ''' Items.Count - 1, so two rows means a single account and its deletion is refused with message
    ''' 8932.
    ''' </summary>
    Private Sub btnSupprimerCompte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSupprimerCompte.Click

        Dim intIndex As Integer
        Dim intValeurCompte As Integer
        intIndex = cbosCompte.SelectedIndex
        intValeurCompte = CInt(cbosCompte.SelectedValue)

        'si bouton supprimer cliqué alors une ligne est déjà sélectionnée

        If objTableBeneficiaire.Rows.Count = 2 Then
            AlerteAfficherMessage(8932, "", "", "")
        Else
            If VirementsSupprimerCompte(intIdCompte) Then

                ' The combo index is used as the table row index, so the combo order must match
                ' the table rows.
                objTableBeneficiaire.Rows.RemoveAt(intIndex)
                ViderChampsCompte(True)
                'pour sélectionner la ligne créée et faire un ligne changed afficher les champs
                If objTableBeneficiaire.Rows.Count = 2 Then
                    ' With one account left it is selected and shown without running the selection
                    ' handler.
                    blnActiverEventCboSelectChanged = False
                    cbosCompte.SelectedIndex = 0
                    RemplirChampsCompte(0)
                End If
                blnActiverEventCboSelectChanged = True
                SauvegarderDonnees(True)


                ' The label shows the account count: 3 combo items give "(2 comptes)", 2 items
                ' give the singular text and fewer give no count.
                If cbosCompte.Items.Count - 1 = 1 Then
                    lbcCompte.Text = Traduire("Comptes bancaires associés (1 compte)")
                ElseIf cbosCompte.Items.Count - 1 > 1 Then
                    lbcCompte.Text = Traduire("Comptes bancaires associés") & _
                        " (" & CStr(cbosCompte.Items.Count - 1) & " " & Traduire("comptes") & ")"
                Else
                    lbcCompte.Text = Traduire("Comptes bancaires associés")
                End If

            End If
            cbosCompte.Focus()

        End If


    End Sub
    ''' <summary>
    ''' Leaving the postal code looks up its cities and fills cboVilles and txtVille, with
    ''' strCodePostalInitial and the form passed along.
    ''' </summary>
    Private Sub txtnumCodePostal_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtnumCodePostal.Leave

        'récupérer les villes de la bdd correspondantes et afficher dans la listbox
        GeneralRecuperVilleEtAfficherListe(txtnumCodePostal.Text, cboVilles, txtVille, strCodePostalInitial, _
                                           Me)

    End Sub

    ''' <summary>
    ''' Copies the chosen city into txtVille.
    ''' </summary>
    Private Sub cboVilles_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboVilles.Leave
        txtVille.Text = cboVilles.Text
    End Sub

    ''' <summary>
    ''' While the focused row has no marker, focus is forced back to BENEF_REPERE with the editor
    ''' open, so other columns cannot be reached. intRowHandle2 -1 means the grid has not yet been
    ''' entered; otherwise the pending handle follows the focused row and editing stays on. A row
    ''' with a marker locks the column.
    ''' </summary>
    Private Sub GridViewGroupe_FocusedColumnChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedColumnChangedEventArgs) Handles GridViewGroupe.FocusedColumnChanged
        If TransformeCStr(GridViewGroupe.GetFocusedRowCellValue(GridViewGroupe.Columns("BENEF_REPERE")), False, True) = "" Then
            GridViewGroupe.FocusedColumn = GridViewGroupe.Columns("BENEF_REPERE")
            GridViewGroupe.SelectCell(GridViewGroupe.FocusedRowHandle, GridViewGroupe.Columns("BENEF_REPERE"))
            GridViewGroupe.ShowEditor()
            'LorsqueIntRowhandle2 >0 alors changement cellule libre
            'If intRowHandle >0 alors intRowhandle du 1er rowhandle modifié
            'et intRowhandle2 =-1 lors du 1er rantrée ds la grille
            If intRowHandle2 > -1 Then
                intRowHandle2 = GridViewGroupe.GetRowHandle(GridViewGroupe.GetDataSourceRowIndex(GridViewGroupe.FocusedRowHandle))
                colBENEF_REPERE.OptionsColumn.AllowEdit = True
            End If

        Else
            colBENEF_REPERE.OptionsColumn.AllowEdit = False
        End If
    End Sub

    ''' <summary>
    ''' intRowHandle2 -1 becomes row 0, or stays -1 for an empty table. If the tracked row still has
    ''' no marker, focus is pulled back to its marker cell; otherwise the newly focused row becomes
    ''' the tracked one and editing is locked.
    ''' </summary>
    Private Sub GridViewGroupe_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridViewGroupe.FocusedRowChanged
        'empecher d'avoir le focusedrowhandle à -1 et gérer les redimensionnement de l'écran 
        If intRowHandle2 = -1 Then intRowHandle2 = 0
        If DataTableGroupe.Rows.Count = 0 Then intRowHandle2 = -1
        If TransformeCStr(GridViewGroupe.GetRowCellValue(intRowHandle2, "BENEF_REPERE"), False, True) = "" Then
            GridViewGroupe.FocusedRowHandle = intRowHandle2
            GridViewGroupe.SelectCell(intRowHandle2, GridViewGroupe.Columns("BENEF_REPERE"))
            colBENEF_REPERE.OptionsColumn.AllowEdit = True
        Else
            intRowHandle2 = GridViewGroupe.GetRowHandle(GridViewGroupe.GetDataSourceRowIndex(GridViewGroupe.FocusedRowHandle))
            colBENEF_REPERE.OptionsColumn.AllowEdit = False
        End If
    End Sub

    ''' <summary>
    ''' Writes the choice into the focused row at once, so the row already holds it when
    ''' RepositoryItemComboBoxRepere_Leave searches DataTableGroupe.
    ''' </summary>
    Private Sub RepositoryItemComboBoxRepere_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RepositoryItemComboBoxRepere.EditValueChanged
        Dim CB As DevExpress.XtraEditors.ComboBoxEdit

        CB = CType(sender, DevExpress.XtraEditors.ComboBoxEdit)

        If TransformeCStr(CB.SelectedItem, False, True) <> "" Then
            GridViewGroupe.SetRowCellValue(GridViewGroupe.FocusedRowHandle, "BENEF_REPERE", CB.SelectedItem.ToString())
            colBENEF_REPERE.OptionsColumn.AllowEdit = True
        End If
    End Sub

    ''' <summary>
    ''' Leaving with no marker reselects the cell and keeps it editable, so a blank marker cannot be
    ''' left behind.
    ''' </summary>
    Private Sub RepositoryItemComboBoxRepere_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RepositoryItemComboBoxRepere.Leave
        Dim rowHandles() As DataRow
        Dim intIndice As Integer

        Dim CB As DevExpress.XtraEditors.ComboBoxEdit

        CB = CType(sender, DevExpress.XtraEditors.ComboBoxEdit)

        If TransformeCStr(CB.SelectedItem, False, True) = "" Then

            intIndice = GridViewGroupe.GetRowHandle(GridViewGroupe.GetDataSourceRowIndex(GridViewGroupe.FocusedRowHandle))
            SelectionnerLigneOuCellule(intIndice, "BENEF_REPERE")
            colBENEF_REPERE.OptionsColumn.AllowEdit = True

        Else
            ' Single quotes are doubled to fit DataTable.Select filter syntax. A marker also held
            ' by another row of DataTableGroupe is refused with message 5800 and blanked.
            rowHandles = DataTableGroupe.Select("BENEF_REPERE = '" & TransformeCStr(CB.SelectedItem, False, True).Replace("'", "''") & "'", "BENEF_REPERE")

            ' The focused row is counted too, since EditValueChanged already wrote the value:
            ' picking A when one other row holds A returns two rows, while a unique marker returns
            ' one.
            If rowHandles.Length > 1 Then

                AlerteAfficherMessage(5800, "", "", "")
                'Effacement de la valeur saisie si repère existe déjà dans la grille
                GridViewGroupe.SetRowCellValue(GridViewGroupe.FocusedRowHandle, "BENEF_REPERE", "")
                colBENEF_REPERE.OptionsColumn.AllowEdit = True
                FocuserLaGrille("BENEF_REPERE")
            Else
                colBENEF_REPERE.OptionsColumn.AllowEdit = False
            End If
        End If
    End Sub
End Class
