' Drives the direct-debit recipient form's save-or-discard logic on close, its recipient and
' account combos, and its BIC/IBAN bank fields. On OK, the Closing handler validates the fields,
' group rows and mandate rows in turn, then saves, logs and refreshes the search panel. On Cancel,
' it compares the current values against the snapshot arrays and may loop back into the OK path.
' The combo handlers share the blnActiverEventCboSelectChanged and blnActiverEventCboLeave flags:
' a list selection clears the Leave flag, so only typed text is handled on Leave, and programmatic
' combo changes are made with selection events switched off. The BIC, IBAN and bank-country
' handlers feed one another through the shared General helpers and keep the bank name,
' domiciliation and IBAN box layout in step.
Imports TurboDLL

Partial Public Class FormDestinataireDD_B2B
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Declarations"

    ' Données avant modification

    ' Constantes repérant les groupes
    ' pour lequels il faut tester la saisie
    ' avant l'enregistrement

#End Region

    ''' <summary>
    ''' Runs when the form is closing. Setting e.Cancel keeps the form open: on any validation or
    ''' save failure, after a successful save of a new recipient so the next one can be entered, or
    ''' when the user cancels the unsaved-changes prompt.
    ''' </summary>
    Private Sub FormDestinataireDD_B2B_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        If Me.DialogResult = Windows.Forms.DialogResult.OK Then ' Bouton OK
            Dim intErreur As Integer

' Cancel handling can jump back to this label when the user answers Yes, so answering Yes to the
' unsaved-changes prompt runs the same checks and save as the OK button. The loop runs once: every
' branch leaves by Exit Do, Exit Sub or GoTo FinFonction.
Boucle:
            Do
                ' The sign of the result decides the branch: a positive value is a message code to
                ' show, a negative value means the database could not be reached and the close is
                ' cancelled without a message, and zero continues to the group and mandate checks.
                intErreur = TestValidationChamps()
                If intErreur > 0 Then
                    Alerte1.AlerteAfficherMessage(intErreur, "", "", "")
                    e.Cancel = True
                    Exit Do
                ElseIf intErreur < 0 Then
                    ' Pb d'accès BDD : on annule la fermeture
                    e.Cancel = True
                    Exit Sub
                Else

                    ' CONTROLE  SUR LES GROUPES
                    If Me.GridViewGroupe.RowCount > 0 Then

                        Dim rowGroupe As DataRow = Nothing
                        ' The check is entered only when the group grid shows at least one row. It
                        ' then runs over every row of DataTableGroupe, and the first row returning
                        ' a non-zero code stops the close.
                        If Me.DataTableGroupe.Rows.Count > 0 Then
                            For Each rowGroupe In Me.DataTableGroupe.Rows
                                intErreur = TestSaisieGroupes(rowGroupe)
                                If intErreur <> 0 Then
                                    Alerte1.AlerteAfficherMessage(intErreur, "", "", "")
                                    e.Cancel = True
                                    ' Leaves through FinFonction, which clears blnNouveau. The
                                    ' mandate failure below uses Exit Sub and leaves blnNouveau
                                    ' unchanged.
                                    GoTo FinFonction
                                End If
                            Next
                        End If

                    End If

                    'Contrôle sur les mandats
                    If Me.GridViewMandat.RowCount > 0 Then
                        Dim rowMandat As DataRow

                        If Me.DataTableMandat.Rows.Count > 0 Then
                            For Each rowMandat In Me.DataTableMandat.Rows
                                ' Each mandate row is checked the same way as the groups. The
                                ' first non-zero code is shown and closing is cancelled.
                                intErreur = TestSaisieMandats(rowMandat)
                                If intErreur <> 0 Then
                                    Alerte1.AlerteAfficherMessage(intErreur, "", "", "")
                                    e.Cancel = True
                                    Exit Sub
                                End If
                            Next
                        End If
                    End If

                    ' Enregistrement de la saisie
                    If Enregistrer() = False Then
                        e.Cancel = True
                    Else

                        ' Journalisation de l'action
                        If Not blnIsModif Then
                            TurboDLL.GestionLogs.GestionLog.InsertLog(TurboDLL.General.Traduire("Prélèvement SEPA"), TurboDLL.GestionLogs.CodeActionLog.Creation, TurboDLL.GestionLogs.TypeElementLog.Destinataire, "", True, Nothing, True, Nothing, Nothing,
                                                                      TurboDLL.General.Traduire("Création du destinataire") & " """ & Me.txtRaisonSociale.Text & """ (" & Me.cbosCodeDEST.Text & ") " & TurboDLL.General.Traduire("dans la société") & " """ & TurboDLL.General.gstrSocieteSelectionne & """",
                                                                      True, Nothing, Nothing)
                        Else
                            TurboDLL.GestionLogs.GestionLog.InsertLog(TurboDLL.General.Traduire("Prélèvement SEPA"), TurboDLL.GestionLogs.CodeActionLog.Modification, TurboDLL.GestionLogs.TypeElementLog.Destinataire, "", True, Nothing, True, Nothing, Nothing,
                                                                      TurboDLL.General.Traduire("Modification du destinataire") & " """ & Me.txtRaisonSociale.Text & """ (" & Me.cbosCodeDEST.Text & ") " & TurboDLL.General.Traduire("dans la société") & " """ & TurboDLL.General.gstrSocieteSelectionne & """",
                                                                      True, Nothing, Nothing)
                        End If

                        ' Publishes the saved recipient's id as the selected element before the
                        ' search panel is refreshed.
                        General.gintIdElementSelectionne = intIdDEST

                        ' Mise a jour du panel de recherche
                        Recherche.RechercheMAJPanelRecherche(False, Nothing, False, True)
                        ' In new-entry mode the form does not close. The combos are reloaded so
                        ' the just-saved code appears, the fields are emptied and re-snapshotted,
                        ' France is preset for both countries, and e.Cancel keeps the window open.
                        If blnNouveau Then
                            'Remplissage du combo
                            DebitDirect.SDDRemplirComboDest(objTableCodesDEST, Me.cbosCodeDEST, blnActiverEventCboSelectChanged, blnIsB2b, False, "", 0)
                            'Remplissage du combo
                            DebitDirect.SDDRemplirComboPays(objTableCodesPaysBanque, Me.cboCodePaysBanque, Nothing, blnActiverEventCboSelectChanged)
                            VirementsInternationaux.VirementsInternationauxRemplirComboPays(objTableCodesPays, Me.cboCodePays, Nothing, Nothing, Nothing, blnActiverEventCboSelectChanged, Nothing, Nothing)
                            ViderChamps(True)
                            ' Taking a fresh snapshot right after clearing means a later Cancel
                            ' sees no change and closes without prompting.
                            SauvegarderDonnees(False, False, False)
                            Me.cbosCodeDEST.Focus()
                            Me.cboCodePays.SelectedValue = "FR"
                            Me.cboCodePaysBanque.SelectedValue = "FR"
                            e.Cancel = True
                        End If
                    End If
                    Exit Do
                End If
            Loop

        ElseIf Me.DialogResult = Windows.Forms.DialogResult.Cancel Then
            Dim intCurrentIndex As Integer
            Dim intErreur As Integer
            Dim strIban As String
            Dim result As MsgBoxResult
            Dim strDonnees3() As String

            ' The IBAN is trimmed so that surrounding spaces alone never count as an unsaved
            ' change.
            strIban = RecupererIban()
            strIban = strIban.Trim()

            ' The positions must match the snapshot arrays, because they are compared index by
            ' index. Only indices 0 to 11 are compared below, so the thirteenth entry, txtSIREN,
            ' does not take part.
            strDonnees3 = {Me.cbosCodeDEST.Text, Me.txtRaisonSociale.Text, Me.txtAdresse1.Text,
                                    Me.txtAdresse2.Text, CStr(Me.cboCodePays.SelectedValue), Me.txtIdentification.Text,
                                    Me.txtMail.Text, Me.cbosCompte.Text, strIban, Me.txtNomBanque.Text,
                                    CStr(Me.cboCodePaysBanque.SelectedValue), Me.txtCodeBic.Text, Me.txtSIREN.Text}

            intCurrentIndex = 0
            ' -1 means nothing changed. Any other value is the message code to show: 7200 when the
            ' recipient is new (intIdDEST = -1) and 7104 when an existing one was edited.
            intErreur = -1

            ' A new recipient is compared with donneesBase, an existing one with donnees. A change
            ' in the group grid raises the same code even when all the fields match.
            If intIdDEST = -1 Then
                For intCurrentIndex = 0 To 11
                    If donneesBase(intCurrentIndex) <> strDonnees3(intCurrentIndex) Then
                        intErreur = 7200
                        Exit For
                    End If
                Next
                If TestModificationChampsGroupes() = True Then
                    intErreur = 7200
                End If
            Else
                For intCurrentIndex = 0 To 11
                    If donnees(intCurrentIndex) <> strDonnees3(intCurrentIndex) Then
                        intErreur = 7104
                        Exit For
                    End If
                Next
                If TestModificationChampsGroupes() = True Then
                    intErreur = 7104
                End If
            End If

            If intErreur <> -1 Then
                result = Alerte1.AlerteAfficherMessage(intErreur, "", "", "")
                ' on appelle refresh pour éviter un bug graphique dans la boite de dialogue
                Me.Refresh()
                ' Yes replays the OK path, No closes without saving, and any other answer keeps
                ' the form open with focus on the code.
                If result = MsgBoxResult.Yes Then
                    GoTo Boucle
                ElseIf result = MsgBoxResult.No Then
                    GoTo FinFonction
                Else
                    e.Cancel = True
                    Me.cbosCodeDEST.Focus()
                End If
            End If
        End If

FinFonction:
        blnNouveau = False
    End Sub

    ''' <summary>
    ''' Reacts to a recipient chosen in the code combo, unless the handler has been switched off for
    ''' a programmatic change. It clears blnActiverEventCboLeave so the following Leave does not
    ''' treat the choice as typed text.
    ''' </summary>
    Private Sub cbosCodeDEST_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosCodeDEST.SelectedIndexChanged

        If blnActiverEventCboSelectChanged = True Then

            blnActiverEventCboLeave = False
            blnAjouterDESTASocieteSelectionnee = False

            '2 autres conditions (and) etority (or)
            If (Me.cbosCodeDEST.Items.Count >= 2 And Me.cbosCodeDEST.SelectedIndex = (Me.cbosCodeDEST.Items.Count - 1)) _
                Or (Me.cbosCodeDEST.SelectedIndex = -1) Then
                ViderChamps(True)
                SauvegarderDonnees(False, False, False)
            Else
                ' Demande l'autorisation de modifier en se basant sur le code de la modif sélectionnée dans le combo (et non sur l'ID de la modif : s'il y a eu un suppression/création, l'ID de la modif change, mais il n'y a pas besoin de reverrouiller la modif)
                blnModifAutorisee = BaseDeDonnees.ConnexionVerouillerDeverouillerElement(TurboDLL.General.gintIdUtilisateur, CInt(Me.cbosCodeDEST.SelectedValue), intIdDEST,
                                                                                         0, 0, General.gintSocieteSelectionne,
                                                                                         0, 0,
                                                                                         TurboDLL.General.ListeTypeElement.TYPE_DEST_SDD, -1, -1)
                If blnModifAutorisee = True Then
                    ' On vide tous les champs
                    ViderChamps(False)
                    Dim intErreur As Integer
                    intErreur = RemplirChampsDEST(CInt(Me.cbosCodeDEST.SelectedValue))
                    ' If loading fails, the emptied state is snapshotted and the jump skips the
                    ' combo realignment below.
                    If intErreur <> 0 Then
                        SauvegarderDonnees(False, False, False)
                        GoTo FinSelection
                    Else
                        ' tester si le verrouillage sur la nouvelle modif s'est bien passé avant de déverrouiller la précédente
                        blnModifAutorisee = BaseDeDonnees.ConnexionVerouillerDeverouillerElement(TurboDLL.General.gintIdUtilisateur, intIdDEST, CInt(Me.cbosCodeDEST.SelectedValue),
                                                                             0, 0, General.gintSocieteSelectionne,
                                                                             0, 0,
                                                                             TurboDLL.General.ListeTypeElement.TYPE_DEST_SDD, -1, -1)
                    End If
                Else
                    Alerte1.AlerteAfficherMessage(8602, "", "", "")
                End If

                ' Selection events are switched off while the combo is set back to intIdDEST, so
                ' this assignment does not re-enter the handler. After a refusal, the combo
                ' therefore returns to the record still being edited.
                blnActiverEventCboSelectChanged = False
                Me.cbosCodeDEST.SelectedValue = intIdDEST

                If intIdDEST = -1 Then
                    Me.cbosCodeDEST.ResetText()
                End If

                blnActiverEventCboSelectChanged = True
            End If

FinSelection:
            ' Puts the caret after the text so the user can keep typing in the editable combo.
            If Me.cbosCodeDEST.Focused Then
                Me.cbosCodeDEST.SelectionStart = Me.cbosCodeDEST.Text.Length
            End If
        End If

    End Sub

    Private Sub cbosCodeDEST_leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosCodeDEST.Leave
        ' Grid row handles are reset on every leave, whether or not the recipient changed.
        intRowHandle2 = -1
        intRowHandleMandat = -1

        ' Only runs once per arming of the flag, and only when no list selection happened since,
        ' that is, when the user typed a code.
        If blnActiverEventCboLeave = True Then

            blnActiverEventCboLeave = False
            blnAjouterDESTASocieteSelectionnee = False

            ' An empty text or the "Nouveau....." entry means a blank record. Any other typed code
            ' is treated as a new recipient: the user's locks are released, intIdDEST becomes -1,
            ' and the France defaults are set.
            If Me.cbosCodeDEST.Text = "" OrElse Me.cbosCodeDEST.Text = "Nouveau....." Then
                blnEditionManuelleDom = False
                ViderChamps(True)
                SauvegarderDonnees(False, False, False)
            Else
                ViderChamps(False)
                BaseDeDonnees.ConnexionLiberrerElements(TurboDLL.General.gintIdUtilisateur, True)
                intIdDEST = -1
                Me.txtRaisonSociale.Focus()
                SauvegarderDonnees(False, False, False)
                Me.cboCodePays.SelectedValue = "FR"
                Me.cboCodePaysBanque.SelectedValue = "FR"
            End If
            LoadImpaye()
            If Me.cbosCodeDEST.Text <> "" Then
                btnCoface.Enabled = True
            Else
                btnCoface.Enabled = False
            End If

        End If

        ' A non-blank account name marks the domiciliation as entered by hand, which stops
        ' calculerDomiciliation from overwriting it.
        If Not TurboDLL.General.IsEmpty(Me.cbosCompte.Text, True) Then
            blnEditionManuelleDom = True
        End If

    End Sub

    Private Sub cbosCompte_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbosCompte.SelectedIndexChanged

        If blnActiverEventCboSelectChanged = True Then

            blnActiverEventCboLeave = False


            '2 autres conditions (and) et ority (or)
            If (Me.cbosCompte.Items.Count >= 2 And Me.cbosCompte.SelectedIndex = (Me.cbosCompte.Items.Count - 1)) _
                Or (Me.cbosCompte.SelectedIndex = -1) Then

                ViderChampsCompte(True, True)
                SauvegarderDonnees(True, False, False)
            Else
                RemplirChampsCompte(Me.cbosCompte.SelectedIndex)
                SauvegarderDonnees(True, False, False)
            End If

            If Me.cbosCompte.Focused Then
                Me.cbosCompte.SelectionStart = Me.cbosCompte.Text.Length
            End If
        End If

        ' intDodCodeSelectionne stays -1 when nothing is selected or the item is not a
        ' DataRowView. Otherwise TryParse writes its result, which is 0 when DOD_CODE is not an
        ' integer.
        intDodCodeSelectionne = -1
        If Not IsNothing(Me.cbosCompte) AndAlso Not IsNothing(Me.cbosCompte.SelectedItem) Then
            If TypeOf Me.cbosCompte.SelectedItem Is DataRowView Then
                Integer.TryParse(CStr(DirectCast(Me.cbosCompte.SelectedItem, DataRowView)("DOD_CODE")), intDodCodeSelectionne)
            End If
        End If

    End Sub

    Private Sub cbosCompte_leave(sender As Object, e As EventArgs) Handles cbosCompte.Leave

        If blnActiverEventCboLeave = True Then

            blnActiverEventCboLeave = False

            ' After typing, an empty or "Nouveau....." account name clears the account fields. Any
            ' other typed name is kept as the new domiciliation.
            If Me.cbosCompte.Text = "" Or Me.cbosCompte.Text = "Nouveau....." Then
                ViderChampsCompte(True, True)
                SauvegarderDonnees(True, False, False)
            End If

        End If

        ' Mandates and groups can only be linked once the account has a non-blank name.
        If Not Me.cbosCompte.Text Is Nothing AndAlso Not Me.cbosCompte.Text.Trim() = "" Then
            Me.btnAssocierMandat.Enabled = True
            Me.btnAssocierGroupe.Enabled = True
        Else
            Me.btnAssocierMandat.Enabled = False
            Me.btnAssocierGroupe.Enabled = False
        End If

    End Sub
    Private Sub txtCodeBic_EditValueChanged(sender As Object, e As EventArgs) Handles txtCodeBic.EditValueChanged
        ' The lookup fires as soon as the BIC reaches a valid length: typing the 8th character
        ' triggers it, the 9th and 10th do not, and the 11th triggers it again. Emptying the box
        ' clears the bank name.
        If txtCodeBic.Text.Length = 8 OrElse txtCodeBic.Text.Length = 11 Then
            txtCodeBic_Leave(sender, e)
        ElseIf txtCodeBic.Text.Length = 0 Then
            Me.txtNomBanque.ResetText()
        End If
    End Sub

    ' Mise à jour du nom et du BIC de la banque à partir du BIC saisi
    Private Sub txtCodeBic_Leave(sender As Object, e As EventArgs) Handles txtCodeBic.Leave
        Dim strCodeBic As String

        strCodeBic = txtCodeBic.Text

        ' Mid is 1-based, so this tests characters 9 to 11. An 11-character code ending in "XXX"
        ' is looked up by its first 8 characters only, while the text box keeps what was typed.
        If Mid(strCodeBic.ToUpper, 9, 3) = "XXX" Then
            strCodeBic = Mid(strCodeBic, 1, 8)
        End If

        ' On commence par calculer le nom de la banque
        txtNomBanque.Text = TurboDLL.General.GetAgenceFromCodeBic(strCodeBic)
        ' The bank name is set first because calculerDomiciliation derives the account name from
        ' it.
        calculerDomiciliation(txtNomBanque.Text)
        General.GeneralRecupererBanqueInt("SDD", strCodeBic, objTableCodesBanques, strLibelleBanqueInitial, Nothing, Nothing, Nothing, cboCodePaysBanque, blnMajBanque, intIdBanque, blnActiverEventCboSelectChanged, True, Nothing, Nothing)
        ' Mise en forme selon longueur du code bic et effacement du message d'erreur
        General.GeneraltextCodeBicSepable("SDD", txtCodeBic, ErrorProvider1)

        ' Vérificaiton de cohérence avec le code Iban s'il y en a déjà un
        General.GeneralControlerBicIban(lblIban1, strCodeBic, RecupererIban(), ErrorProvider1)

    End Sub

    ' Mise à jour des domiciliations en cas d'édition du nom de la banque
    Private Sub calculerDomiciliation(ByVal strNomBanque As String)

        ' Only for a new recipient whose account name was not typed by hand. In every other case
        ' the existing domiciliation name is left untouched.
        If blnIsModif = False Then
            ' En cas de création, on calcule le nom de la domiciliation uniquement en mode automatique,
            ' autrement dit, si l'utilisateur n'a pas modifié lui même le cache pour saisir un nom
            ' de domiciliation

            If blnEditionManuelleDom = False Then
                ' Si la domiciliation existe, on y ajoute un numéro
                Dim intNumeroBanque As Integer
                intNumeroBanque = 1
                Dim strNomBase As String = strNomBanque
                ' Keeps appending a counter until the name is unused. For example, if the name and
                ' the first suffixed name both exist, the result carries counter 2 as "002". The
                ' base passes through CutString with 65 before the suffix is added.
                While listeDomiciliations.Contains(strNomBanque)
                    strNomBanque = TurboDLL.General.CutString(strNomBase, 65) & intNumeroBanque.ToString.PadLeft(3, "0"c)
                    intNumeroBanque = intNumeroBanque + 1
                End While
                ' Enregistrement du nom de la domiciliation :
                cbosCompte.Text = strNomBanque
                ' Calls the Leave handler directly so the new name goes through its blank-name
                ' handling and enables the association buttons.
                cbosCompte_leave(Nothing, Nothing)
            End If
        End If

    End Sub

    ' Evènement cliqué sur le bouton ouvrant la liste des banques
    Private Sub btnListeBanques_Click(sender As Object, e As EventArgs) Handles btnListeBanques.Click
        Dim objFormChoix As FormChoixBanque

        ' The bank chooser is filtered by the bank country when one is selected, and unfiltered
        ' otherwise.
        If TurboDLL.General.TransformeCStr(Me.cboCodePaysBanque.SelectedValue, False, True) <> "" Then
            objFormChoix = New FormChoixBanque("SDD", CStr(Me.cboCodePaysBanque.SelectedValue))
        Else
            objFormChoix = New FormChoixBanque("SDD", Nothing)
        End If

        objFormChoix.ShowDialog()

        ' The chooser returns the chosen BIC in its Tag. In VB a Nothing string equals "", so an
        ' empty or missing Tag means nothing was picked.
        If Not DirectCast(objFormChoix.Tag, String) = "" Then
            Me.txtCodeBic.Text = CStr(objFormChoix.Tag)
            intIdBanque = -1
            General.GeneralRecupererBanqueInt("SDD", Me.txtCodeBic.Text, objTableCodesBanques, strLibelleBanqueInitial, Nothing, Nothing, Nothing, cboCodePaysBanque, blnMajBanque, intIdBanque, blnActiverEventCboSelectChanged, False, Nothing, Nothing)
            ' The bank label from the lookup becomes the account text only when no existing
            ' account is selected.
            If Me.cbosCompte.SelectedValue Is Nothing Then
                Me.cbosCompte.SelectedText = strLibelleBanqueInitial
            End If

            ' Mise en forme selon longueur du code bic et effacement du message d'erreur
            General.GeneraltextCodeBicSepable("SDD", txtCodeBic, ErrorProvider1)
            ' Vérificaiton de cohérence avec le code Iban s'il y en a déjà un
            General.GeneralControlerBicIban(lblIban1, Me.txtCodeBic.Text, RecupererIban(), ErrorProvider1)

            ' The label is cleared so the next lookup starts from nothing.
            strLibelleBanqueInitial = Nothing
        End If

        ' A form shown with ShowDialog is not disposed when it closes, so it is released here.
        objFormChoix.Dispose()

    End Sub

    ' Remplissage automatique du champ bic
    Private Sub pnlIban_Leave(sender As Object, e As EventArgs) Handles pnlIban.Leave
        ' The BIC is filled from the IBAN only when empty, so a BIC typed by the user is never
        ' overwritten. The coherence check runs in both cases.
        If Me.txtCodeBic.Text = "" Then
            Me.txtCodeBic.Text = TurboDLL.General.GetBicFromIban(RecupererIban())
        End If

        ' Vérificaiton de cohérence avec le code Bic s'il y en a déjà un
        General.GeneralControlerBicIban(lblIban1, Me.txtCodeBic.Text, RecupererIban(), ErrorProvider1)
    End Sub

#Region "Gestion de l'affichage en fonction du pays"

    Private Sub cboCodePaysBanque_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboCodePaysBanque.SelectedIndexChanged

        ' Reformats and shows the IBAN or BBAN boxes for the chosen country. The country code is
        ' written into the first IBAN box, since an IBAN begins with its two-letter country code.
        If blnActiverEventCboSelectChanged = True Then
            General.GeneralFormaterChampsIbanBban(CType(pnlIbanBban, Control), CStr(Me.cboCodePaysBanque.SelectedValue), "")
            General.GeneralMontrerChampsIbanBban(CType(pnlIbanBban, Control), CStr(Me.cboCodePaysBanque.SelectedValue), 1, "")

            Me.txtIban1.Text = CStr(Me.cboCodePaysBanque.SelectedValue)
        End If

    End Sub

    ''' <summary>
    ''' Handles KeyDown for boxes txtIban3 to txtIban9, which can move focus back to the previous
    ''' box. txtIban1 and txtIban2 are not wired here.
    ''' </summary>
    Private Sub Rib_KeyDown(sender As Object, e As KeyEventArgs) Handles txtIban8.KeyDown,
                                                                         txtIban7.KeyDown,
                                                                         txtIban6.KeyDown,
                                                                         txtIban5.KeyDown,
                                                                         txtIban4.KeyDown,
                                                                         txtIban3.KeyDown,
                                                                         txtIban9.KeyDown
        'le code correspondant à l'appel général se trouve dans la méthode générale
        General.GeneralRIBSelectionChampPrecedent(sender, e)
    End Sub
    ''' <summary>
    ''' Handles KeyUp for boxes txtIban2 to txtIban8, which can move focus on to the next box. The
    ''' last box, txtIban9, has no KeyUp handler.
    ''' </summary>
    Private Sub Rib_KeyUp(sender As Object, e As KeyEventArgs) Handles txtIban2.KeyUp,
                                                                       txtIban3.KeyUp,
                                                                       txtIban4.KeyUp,
                                                                       txtIban5.KeyUp,
                                                                       txtIban6.KeyUp,
                                                                       txtIban7.KeyUp,
                                                                       txtIban8.KeyUp
        'le code correspondant à l'appel général se trouve dans la méthode générale
        General.GeneralRIBSelectionChampSuivant(sender, e)
    End Sub

#End Region
End Class
