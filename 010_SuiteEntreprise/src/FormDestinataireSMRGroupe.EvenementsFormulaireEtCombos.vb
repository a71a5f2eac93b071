' Drives the form for adding a recipient to an SMR group or modifying one: its load, keyboard,
' help and closing events, and the events of the recipient, account, BIC, IBAN and bank-country
' fields. SauvegarderDonnees keeps a 16-slot string snapshot of the fields in donnees. On Cancel,
' the closing handler compares that snapshot (or donneesBase when adding) with the current fields
' to detect unsaved edits. Two flags gate the combo handlers, blnActiverEventCboSelectChanged and
' blnActiverEventCboLeave, so that filling the combos from code does not re-enter them. The BIC,
' bank-list and IBAN events route through shared General helpers that look up the bank, check the
' BIC and check the BIC/IBAN pair.
#Region "Imports"

Imports System.ComponentModel
Imports ClassImpression.HtmlLibrary
Imports ClassImpression.HtmlLibrary.TableRow
Imports ClassImpression.HtmlLibrary.TableCell
Imports ClassImpression.HtmlLibrary.Constantes
Imports DevExpress.XtraEditors
Imports ControlUtil.ComboBoxHelper
Imports ControlUtil.TextboxHelper
Imports System.Drawing
Imports System.Windows.Forms
Imports SuiteEntreprise.General
Imports TurboDLL.General
Imports ControlUtil
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid

#End Region

Partial Public Class FormDestinataireSMRGroupe
    Inherits DevExpress.XtraEditors.XtraForm


#Region "Constantes"


#End Region

#Region "Sub Traitement"

    Private Sub SauvegarderDonnees(Optional ByVal blnCompte As Boolean = False, Optional ByVal blnBanque As Boolean = False)

        ' Both values are trimmed here and at closing, so the Cancel comparison sees the same form
        ' of each.
        Dim strIbanNettoye As String = RecupererIban().Trim
        Dim strQxbanNettoye As String = RecupererQxban().Trim

        If blnBanque Then
            'on sauvegarde son ancien bic et iban que si ils sont modifiés 
            If gblnpremierupdatebanque Then
                'on met a false le flag a false que lorsqu'on appel la sub depuis les events se rapportant à la banque destinataire
                gblnpremierupdatebanque = False
                ' On the first bank-only save after a full save, the previous snapshot BIC (slot
                ' 11) and IBAN (slot 8) are kept before being overwritten. Later bank saves leave
                ' them alone until the flag is re-armed.
                gstrAncienBIC = donnees(11)
                gstrAncienIBAN = donnees(8)
            End If

        Else
            'sinon si on vient de l'event changement de la famille d'articles 
            gblnpremierupdatebanque = True
            gstrAncienBIC = txtCodeBic.Text
            gstrAncienIBAN = strIbanNettoye
        End If

        If blnCompte Then
            donnees(7) = cbosCompte.Text
            blnBanque = True
        End If


        If blnBanque Then
            donnees(8) = strIbanNettoye
            donnees(9) = txtNomBanque.Text
            donnees(10) = cboCodePaysBanque.SelectedValue
            donnees(11) = txtCodeBic.Text
            ' Any exception while writing slot 15 is swallowed, so slots 8–11 stay written even if
            ' that assignment fails.
            Try
                donnees(15) = strQxbanNettoye
            Catch ex As Exception
            End Try
        Else
            ' The slot order here must match the array rebuilt at closing and the fixed indices
            ' used above (7 account, 8 IBAN, 11 BIC, 15 QX). Reordering it would break the change
            ' detection.
            Dim strDonnees() As String = {cbosCodeDest.Text, txtRaisonSociale.Text, txtAdresse1.Text, txtAdresse2.Text, cboCodePays.SelectedValue, txtIdentification.Text, txtMail.Text, cbosCompte.Text, _
                                           strIbanNettoye, txtNomBanque.Text, cboCodePaysBanque.SelectedValue, txtCodeBic.Text, txtMontant.getMontant, txtReferenceGroupe.Text, _
                                           txtMotif1.Text, strQxbanNettoye}
            donnees = strDonnees
        End If

    End Sub

#End Region

#Region "Events"

    Private Sub evt_Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' Enter is turned into a Tab so the key moves focus to the next control.
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If

        'pour gerer le tab et le shift tab pour le composant krypton icbsouvent
        If e.KeyCode <> Keys.Enter And e.KeyCode <> Keys.Enter Then
            ' Any other key while a control whose base type is named ComboBox has focus arms the
            ' combo Leave handlers. Only a combo the user typed into reruns its leave logic.
            If Me.ActiveControl.GetType.BaseType.Name = "ComboBox" Then
                blnActiverEventCboLeave = True
            End If
        End If

    End Sub
    Private Sub evt_Form_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress

        'on verifie si il y a un control combobox qui a le focus 
        'et si la touche ctrl + c est appuyée 
        If Asc(e.KeyChar) = 3 AndAlso Me.ActiveControl.GetType.BaseType.Name = "ComboBox" Then
            ' Character code 3 is Ctrl+C. Copying text from a combo disarms the Leave flag so it
            ' is not treated as an edit.
            blnActiverEventCboLeave = False
        End If


    End Sub
    Private Sub evt_FormDestinataireDREGroupe_HelpRequested(ByVal sender As System.Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested

        ' An intIdDest of -1 means a recipient is being added. The help anchor is chosen from
        ' that, then the request is passed to the main form.
        If intIdDest = -1 Then

            AideMajParametres(TurboDLL.AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_GROUPE_DEST, "#AjouterDest", "")

        Else

            AideMajParametres(TurboDLL.AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_GROUPE_DEST, "#ModifierDest", "")

        End If

        gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)

    End Sub

    Private Sub evt_FormDestinataireDREGroupe_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            ' The first date defaults to today and the last one to a month later.
            dtpPremierDem.EditValue = Now
            dtpDernierPrel.EditValue = Now.AddMonths(1)

            Dim il As New ImageList

            il.TransparentColor = Color.Transparent
            ' The toolbar image comes from the file-based resource set named "images" in the
            ' application folder. It is the only image added, hence index 0.
            Dim rm = (System.Resources.ResourceManager.CreateFileBasedResourceManager _
                  ("images", My.Application.Info.DirectoryPath, Nothing))

            GeneralAjouterImage("toolbar_rechercher", rm, il)
            btnListeBanques.ImageList = il
            btnListeBanques.ImageIndex = 0

            SMRRemplirComboDest(objTableCodesDest, cbosCodeDest, blnActiverEventCboSelectChanged, False, "")
            SMRRemplirComboPays(objTableCodesPaysBanque, cboCodePaysBanque, Nothing, blnActiverEventCboSelectChanged)
            VirementsInternationauxRemplirComboPays(objTableCodesPays, cboCodePays, Nothing, Nothing, Nothing, blnActiverEventCboSelectChanged, Nothing, Nothing)

            ' Selection events stay off while the initial values are set, so the combo handlers do
            ' not lock records or clear fields during load.
            blnActiverEventCboSelectChanged = False

            If intIdDest <> -1 Then

                Me.Text = Traduire("Modification d'un destinataire du groupe")
                Me.Tag = "MODIF"

                cbosCodeDest.SelectedValue = intIdDest

                ' In modify mode the recipient is selected and its fields filled from intIdDest
                ' and intIdCompte before the baseline snapshot is taken.
                RemplirChampsDest(intIdDest, intIdCompte)

            Else

                Me.Text = Traduire("Ajout d'un destinataire au groupe")
                Me.Tag = "AJOUT"
                cbosCodeDest.SelectedIndex = -1
                cbosCompte.SelectedIndex = -1
                cboCodePays.SelectedIndex = -1
                cboCodePaysBanque.SelectedIndex = -1
                txtCodeBic.ResetText()

                'on masque deje cette partie car sa valeur sera 0 une fois cliqué sur ajouter 
                gbxCaracteristiques.Visible = False

                Me.PreremplirDataGridAutresGroupes()
            End If

            ' The baseline snapshot is taken while events are still disabled and before the FR
            ' defaults below. The closing handler's comparisons start from this point.
            SauvegarderDonnees()
            blnActiverEventCboSelectChanged = True
            blnActiverEventCboLeave = False

            If intIdDest = -1 Then
                ' The FR defaults are applied after events are re-enabled, so the bank-country
                ' handler formats the IBAN fields for that country.
                cboCodePays.SelectedValue = "FR"
                cboCodePaysBanque.SelectedValue = "FR"
            End If

            ' Every free-text field gets the same pair of settings: the general non-alphanumeric
            ' permission off and the SEPA variant on.
            txtIdentification.AutoriserCaractNonAlphaNum = False
            txtIdentification.AutoriserCaractNonAlphaNumSEPA = True
            txtRaisonSociale.AutoriserCaractNonAlphaNum = False
            txtRaisonSociale.AutoriserCaractNonAlphaNumSEPA = True
            txtAdresse1.AutoriserCaractNonAlphaNum = False
            txtAdresse1.AutoriserCaractNonAlphaNumSEPA = True
            txtAdresse2.AutoriserCaractNonAlphaNum = False
            txtAdresse2.AutoriserCaractNonAlphaNumSEPA = True
            txtReferenceGroupe.AutoriserCaractNonAlphaNum = False
            txtReferenceGroupe.AutoriserCaractNonAlphaNumSEPA = True
            txtMotif1.AutoriserCaractNonAlphaNum = False
            txtMotif1.AutoriserCaractNonAlphaNumSEPA = True

            ' Both configuration values are decrypted and compared with "oui". Only when profile
            ' management is on and the current profile forbids client management are
            ' non-administrators denied the recipient panel, IBAN/BBAN panel and BIC. Every other
            ' case enables them.
            If DeCrypter(TurboDLL.GestionFichierXML.ConfigXMLSe.GESTION_DES_PROFILS) = "oui" AndAlso _
                DeCrypter(TurboDLL.GestionFichierXML.ConfigXMLSe.PROFILSCollection(TurboDLL.GestionFichierXML.ConfigXMLSe.RecupIndexProfils(TurboDLL.General.gstrNomUtilisateurProfilEnCours)).INTERDIRE_GESTION_CLIENT) = "oui" Then

                If Not General.gblnProfilEnCoursAdministrateur Then
                    pnlDest.Enabled = False
                    pnlIbanBban.Enabled = False
                    txtCodeBic.Enabled = False

                Else

                    pnlDest.Enabled = True
                    pnlIbanBban.Enabled = True
                    txtCodeBic.Enabled = True

                End If

            Else
                pnlDest.Enabled = True
                pnlIbanBban.Enabled = True
                txtCodeBic.Enabled = True


            End If
            'on preremplit les champs 
            If intIdDest = -1 Then

                ' The -1 and False defaults survive if the preferences call leaves them unchanged.
                ' For example, a returned value of 30 checks expiration and shows "30", while -1
                ' leaves the expiration box as it was.
                Dim intNbrJoursExp As Integer = -1
                Dim blnfichierdeleteaprestransfert As Boolean = False
                Dim blnModificationAcceptee As Boolean = False

                SMRRecupererPreferencesParDefaut(intNbrJoursExp, blnfichierdeleteaprestransfert, blnModificationAcceptee)

                'si le numero de jours dexp trouvé dans la table societe les champs
                'sont preremplis 

                If intNbrJoursExp <> -1 Then
                    chkExpiration.Checked = True
                    txtNombreJoursExpiration.Text = intNbrJoursExp
                End If
                chkPaiementImmediat.Checked = blnfichierdeleteaprestransfert
                chkModificationPaiementAcceptee.Checked = blnModificationAcceptee

            End If

            ' An empty QX field is given the "QX" prefix.
            If IsEmpty(txtQXBANQX.Text, True) Then
                txtQXBANQX.Text = "QX"
            End If

        Catch ex As Exception

            ' Load errors are logged with message and stack trace instead of being raised, so the
            ' form still opens.
            Dim strErreur As String = ex.Message & ex.StackTrace
            AddErreurSev2ToLog("Erreur lors du chargement de la form destinataire dans un groupe : " & strErreur)

        End Try

    End Sub

    ''' <summary>
    ''' With OK, validation runs first. A positive code is shown as an alert and cancels closing, a
    ''' negative code cancels silently, and 0 goes on to save. A failed save keeps the form open.
    ''' After a successful save in new mode, the combo is refilled, a fresh entry is started, the
    ''' countries are reset to FR and closing is cancelled, so the user can add another recipient.
    ''' </summary>
    Private Sub evt_FormDestinataireSMRGroupe_Closing(ByVal sender As System.Object, ByVal e As Global.System.ComponentModel.CancelEventArgs) Handles Me.Closing

        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            Dim intRetour As Integer
' The Cancel branch jumps back here when the user answers Yes, so the fields are validated and
' saved even though DialogResult is Cancel.
Retour:
            intRetour = TestValidationChamps()
            If intRetour > 0 Then
                AlerteAfficherMessage(intRetour, "", "", "")
                e.Cancel = True
                GoTo fin
            ElseIf intRetour < 0 Then
                e.Cancel = True
                Exit Sub
            End If

            If Enregistrer() Then
                gintIdElementSelectionne = intIdDest
                RechercheMAJPanelRecherche(False, Nothing, False, True)
                If blnNouveau Then
                    SMRRemplirComboDest(objTableCodesDest, cbosCodeDest, blnActiverEventCboSelectChanged, False, "")
                    btnNouveauBenef.PerformClick()
                    cboCodePays.SelectedValue = "FR"
                    cboCodePaysBanque.SelectedValue = "FR"
                    e.Cancel = True
                End If
            Else
                e.Cancel = True
            End If
            ' Skips the Cancel branch so the OK path ends at fin.
            GoTo fin


        ElseIf Me.DialogResult = Windows.Forms.DialogResult.Cancel Then
            'on verifie si les donneees ont changé 

            Dim blnValidation As Boolean = False ' true si validation2

            Dim strIbanNettoye As String = RecupererIban().Trim
            Dim strQxbanNettoye As String = RecupererQxban().Trim

            ' Rebuilt in the same 16-slot order as SauvegarderDonnees, so the slots can be
            ' compared one by one.
            Dim strDonnees() As String = {cbosCodeDest.Text, txtRaisonSociale.Text, txtAdresse1.Text, txtAdresse2.Text, cboCodePays.SelectedValue, txtIdentification.Text, txtMail.Text, cbosCompte.Text, _
                                       strIbanNettoye, txtNomBanque.Text, cboCodePaysBanque.SelectedValue, txtCodeBic.Text, txtMontant.getMontant, txtReferenceGroupe.Text, _
                                       txtMotif1.Text, strQxbanNettoye}
            Dim intCpt = 0
            Dim intRetourAlerte As Integer = -1
            ' Tag was set at load. When adding, the fields are compared with donneesBase;
            ' otherwise with the donnees snapshot. The first differing slot stops the loop and
            ' picks the alert code. For example, an edit only to the mail stops it at slot 6.
            If DirectCast(Me.Tag, String) = "AJOUT" Then
                intCpt = 0
                Do While intCpt <= 15
                    If donneesBase(intCpt) <> strDonnees(intCpt) Then
                        intRetourAlerte = 7200
                        Exit Do
                    End If
                    intCpt = intCpt + 1
                Loop
            Else
                intCpt = 0
                Do While intCpt <= 15

                    If donnees(intCpt) <> strDonnees(intCpt) Then
                        intRetourAlerte = 7103
                        Exit Do
                    End If
                    intCpt = intCpt + 1

                Loop
            End If

            If intRetourAlerte <> -1 Then
                Dim mResult = AlerteAfficherMessage(intRetourAlerte, "", "", "")
                Me.Refresh()
                ' Yes goes back to validate and save. No closes without saving. Any other answer
                ' cancels the close and returns focus to the recipient combo.
                Select Case mResult
                    Case MsgBoxResult.Yes
                        GoTo Retour
                    Case MsgBoxResult.No
                        GoTo fin
                    Case Else
                        e.Cancel = True
                        cbosCodeDest.Focus()

                End Select
            End If
        End If
fin:
        ' Every path that reaches fin resets new mode. The silent-validation exit above returns
        ' before this point.
        blnNouveau = False

    End Sub

    Private Sub evt_cbosCodeDest_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosCodeDest.SelectedIndexChanged

        If blnActiverEventCboSelectChanged Then
            blnAjouterDestASocieteSelectionnee = False
            blnActiverEventCboLeave = False

            ' The last item (when there are at least two) or no selection means a new recipient.
            ' For example, with 5 items, index 4 clears every field and re-takes the baseline.
            If (cbosCodeDest.Items.Count >= 2 AndAlso cbosCodeDest.SelectedIndex = (cbosCodeDest.Items.Count - 1)) OrElse cbosCodeDest.SelectedIndex = -1 Then
                ViderChamps(True)
                SauvegarderDonnees()
                GoTo Fin
            End If


            ' The connection layer is asked whether the selected recipient may be taken for this
            ' user and company. A false result shows alert 8601 and restores the previous
            ' selection.
            blnModifAutorisee = TurboDLL.BaseDeDonnees.ConnexionVerouillerDeverouillerElement(gintIdUtilisateur, _
                                                                                        cbosCodeDest.SelectedValue, _
                                                                                        intIdDest, 0, 0, _
                                                                                         gintSocieteSelectionne, 0, 0, _
                                                                                          ListeTypeElement.TYPE_DEST_SMR, -1, -1)

            If blnModifAutorisee Then
                ViderChamps(False)
                ' Fields are filled with no preset account (-1). A non-zero return re-takes the
                ' baseline and skips restoring the combo selection.
                Dim intRetour = RemplirChampsDest(cbosCodeDest.SelectedValue, -1)
                If intRetour <> 0 Then
                    SauvegarderDonnees()
                    GoTo Fin
                End If

                ' The same call is made again with the current and selected ids in the opposite
                ' order, and its result replaces blnModifAutorisee.
                blnModifAutorisee = TurboDLL.BaseDeDonnees.ConnexionVerouillerDeverouillerElement(gintIdUtilisateur,
                                                                                                 intIdDest,
                                                                                                 cbosCodeDest.SelectedValue, 0, 0, _
                                                                                         gintSocieteSelectionne, 0, 0, _
                                                                                           ListeTypeElement.TYPE_DEST_SMR, -1, -1)

            Else
                AlerteAfficherMessage(8601, "", "", "")
            End If
            ' Events are switched off while the selection is set to intIdDest, so this handler
            ' does not run again. An id of -1 also clears the displayed text.
            blnActiverEventCboSelectChanged = False

            cbosCodeDest.SelectedValue = intIdDest
            If intIdDest = -1 Then
                cbosCodeDest.ResetText()
            End If


            blnActiverEventCboSelectChanged = True

Fin:
            If cbosCodeDest.Focused Then
                ' Puts the caret at the end of the text so typing continues after it.
                cbosCodeDest.SelectionStart = cbosCodeDest.Text.Length
            End If
        End If

    End Sub
    Private Sub evt_cbosCodeDest_leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosCodeDest.Leave

        ' Runs only when a key press has armed the flag, and disarms it at once.
        If blnActiverEventCboLeave Then
            blnActiverEventCboLeave = False
            blnAjouterDestASocieteSelectionnee = False

            ' Empty text or the "Nouveau....." entry clears everything, including what a new
            ' recipient would also clear, and re-takes the baseline.
            If cbosCodeDest.Text = "" Or cbosCodeDest.Text = "Nouveau....." Then
                ViderChamps(True)
                SauvegarderDonnees()
                GoTo Fin
            End If

            ViderChamps()
            ' Any other typed text becomes a new recipient. The user's held elements are released,
            ' intIdDest is reset to -1, the baseline is re-taken and the countries default to FR.
            TurboDLL.BaseDeDonnees.ConnexionLiberrerElements(gintIdUtilisateur, True)

            intIdDest = -1
            txtRaisonSociale.Focus()
            SauvegarderDonnees()
            cboCodePays.SelectedValue = "FR"
            cboCodePaysBanque.SelectedValue = "FR"

        End If
Fin:
    End Sub
    Private Sub evt_cbosCompte_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosCompte.SelectedIndexChanged

        If blnActiverEventCboSelectChanged Then
            blnActiverEventCboLeave = False

            ' Follows the same rule as the recipient combo: the last item or no selection clears
            ' the account fields. SauvegarderDonnees(True) then refreshes only the account and
            ' bank slots.
            If (cbosCompte.Items.Count >= 2 AndAlso cbosCompte.SelectedIndex = (cbosCompte.Items.Count - 1)) OrElse cbosCompte.SelectedIndex = -1 Then
                ViderChampsCompte(True, True)
                SauvegarderDonnees(True)
                GoTo Fin
            End If

            ' Account fields are filled from the selected index, not the selected value.
            RemplirChampsCompte(cbosCompte.SelectedIndex, True)
            SauvegarderDonnees(True)

Fin:
            If cbosCompte.Focused Then
                cbosCompte.SelectionStart = cbosCompte.Text.Length
            End If
        End If

    End Sub
    Private Sub evt_cbosCompte_leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosCompte.Leave

        If blnActiverEventCboLeave Then
            blnActiverEventCboLeave = False
            ' Leaving with empty or "Nouveau....." text clears with both flags. Any other text
            ' clears with the defaults. Either way only the account and bank slots are re-saved.
            If cbosCompte.Text = "" OrElse cbosCompte.Text = "Nouveau....." Then
                ViderChampsCompte(True, True)
                SauvegarderDonnees(True)
            Else
                ViderChampsCompte()
                SauvegarderDonnees(True)
            End If
        End If

    End Sub

    Private Sub txtCodeBic_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodeBic.EditValueChanged

        ' A BIC of 8 or 11 characters is looked up as soon as it is typed, without waiting for
        ' Leave. An empty BIC clears the bank name.
        If txtCodeBic.Text.Length = 8 OrElse txtCodeBic.Text.Length = 11 Then
            evt_txtCodeBic_Leave(sender, e)
        ElseIf txtCodeBic.Text.Length = 0 Then
            txtNomBanque.ResetText()
        End If


    End Sub
    Private Sub evt_txtCodeBic_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodeBic.Leave

        Dim strBic As String = txtCodeBic.Text

        ' An 11-character BIC ending in XXX (any case) is shortened to its first 8 characters for
        ' the lookup. An 8-character BIC is kept as it is, because Mid from position 9 returns an
        ' empty string.
        If Mid(strBic.ToUpper, 9, 3) = "XXX" Then
            strBic = Mid(strBic, 1, 8)
        End If

        txtNomBanque.Text = GetAgenceFromCodeBic(strBic)

        ' The bank name is used as the account text only when no account is selected.
        If cbosCompte.SelectedValue Is Nothing Then
            cbosCompte.Text = GetAgenceFromCodeBic(strBic)
        End If

        ' Fills the bank table, the initial bank label, the bank-country combo, blnMajBanque and
        ' intIdBanque from the BIC. The country change respects the selection-event flag.
        GeneralRecupererBanqueInt("SMR", _
                                   strBic, _
                                   objTableCodesBanques, _
                                   strLibelleBanqueInitial, , , , _
                                   cboCodePaysBanque, _
                                   blnMajBanque, intIdBanque, _
                                   blnActiverEventCboSelectChanged, True)
        ' The BIC is then checked on its own and against the current IBAN. Both checks report
        ' through ErrorProvider1.
        GeneraltextCodeBicSepable("SMR", txtCodeBic, ErrorProvider1)


        GeneralControlerBicIban(lblIban1, strBic, RecupererIban, ErrorProvider1)
    End Sub

    Private Sub evt_btnListeBanques_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnListeBanques.Click

        Dim FormChoixBanque As FormChoixBanque
        ' The chooser is filtered by bank country only when a non-empty country is selected.
        If TransformeCStr(cboCodePaysBanque.SelectedValue, False, True) <> "" Then
            FormChoixBanque = New FormChoixBanque("SMR", cboCodePaysBanque.SelectedValue)
        Else
            FormChoixBanque = New FormChoixBanque("SMR", Nothing)
        End If
        FormChoixBanque.ShowDialog()

        ' A Tag left as Nothing also equals "" in a VB string comparison, so closing the chooser
        ' without a choice exits here.
        If DirectCast(FormChoixBanque.Tag, String) = "" Then
            FormChoixBanque.Dispose()
            Exit Sub
        End If

        txtCodeBic.Text = FormChoixBanque.Tag
        FormChoixBanque.Dispose()
        ' The bank id is reset so the lookup below resolves it again from the chosen BIC.
        intIdBanque = -1
        GeneralRecupererBanqueInt("SMR", _
                                   txtCodeBic.Text, _
                                   objTableCodesBanques, _
                                   strLibelleBanqueInitial, , , , _
                                   cboCodePaysBanque, _
                                   blnMajBanque, intIdBanque, _
                                   blnActiverEventCboSelectChanged, False)

        If cbosCompte.SelectedValue Is Nothing Then
            ' With no account selected, the bank label is inserted into the account combo's
            ' editable text.
            cbosCompte.SelectedText = strLibelleBanqueInitial
        End If

        GeneraltextCodeBicSepable("SMR", txtCodeBic, ErrorProvider1)
        GeneralControlerBicIban(lblIban1, txtCodeBic.Text, RecupererIban(), ErrorProvider1)

        ' The label is cleared once used, so a later lookup starts without a stale value.
        strLibelleBanqueInitial = Nothing

    End Sub

    Private Sub evt_pnlIban_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlIban.Leave

        ' A BIC is derived from the IBAN only when none was entered. The pair is then checked
        ' either way.
        If txtCodeBic.Text = "" Then
            txtCodeBic.Text = GetBicFromIban(RecupererIban())
        End If
        GeneralControlerBicIban(lblIban1, txtCodeBic.Text, RecupererIban(), ErrorProvider1)

    End Sub
    Private Sub evt_cboCodePaysBanque_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCodePaysBanque.SelectedIndexChanged
        If blnActiverEventCboSelectChanged Then
            ' The IBAN/BBAN boxes are reformatted and shown for the chosen country, and its code
            ' goes into the first IBAN box. For example, FR puts "FR" there.
            GeneralFormaterChampsIbanBban(pnlIbanBban, cboCodePaysBanque.SelectedValue, "")
            GeneralMontrerChampsIbanBban(pnlIbanBban, cboCodePaysBanque.SelectedValue, 1, "")
            txtIban1.Text = cboCodePaysBanque.SelectedValue

        End If
    End Sub
    ''' <summary>
    ''' Boxes 3 to 9 move back to the previous box on KeyDown, and boxes 2 to 8 move on to the next
    ''' box on KeyUp, so navigation stays within the IBAN range.
    ''' </summary>
    Private Sub evt_Rib_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtIban9.KeyDown, txtIban8.KeyDown, txtIban7.KeyDown, txtIban6.KeyDown, txtIban5.KeyDown, txtIban4.KeyDown, txtIban3.KeyDown
        GeneralRIBSelectionChampPrecedent(sender, e)
    End Sub
    Private Sub evt_Rib_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtIban8.KeyUp, txtIban7.KeyUp, txtIban6.KeyUp, txtIban5.KeyUp, txtIban4.KeyUp, txtIban3.KeyUp, txtIban2.KeyUp
        GeneralRIBSelectionChampSuivant(sender, e)

    End Sub


#End Region

End Class
