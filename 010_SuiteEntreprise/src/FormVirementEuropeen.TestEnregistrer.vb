' Runs the checks that come before saving a European transfer form: one each for the beneficiary,
' the bank account and the transfer. Each check returns an integer code that the caller acts on. 3
' means cancelled, 1 means update the existing record, 2 means create a new one, 4 means the user
' declined the change, and 0 means no difference was found. The checks share state through
' objTableTemp, the donnees array of earlier values, and the ids intIdBenef, intIdCompte and
' intIdVir. When virementEuropeen is set, confirmation prompts are skipped and Yes is assumed. The
' keyboard handlers turn Enter into Tab, toggle the lock colour with F8, and track Ctrl+C on combo
' boxes.
Imports TurboDLL

Partial Public Class FormVirementEuropeen
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Decides how the beneficiary part is saved. Changed identity fields on a known beneficiary
    ''' need confirmation. A beneficiary already in the base is reused, or attached to the selected
    ''' company when it belongs to another one.
    ''' </summary>
    Private Function TestEnregistrerBeneficiaire() As Integer

        ' If the presence check fails, message 8124 is shown and the save stops with 3. Every test
        ' below reads objTableTemp as it stands after this call.
        If Not VirementsInternationaux.VirementsInternationauxTestPresenceBaseBeneficiaire(objTableTemp, intIdBenef, cbosCodeBenef.Text) Then
            Alerte1.AlerteAfficherMessage(8124)
            Return 3 '"Enregistrement annulé."

        Else

            ' No matching beneficiary in the table means a new one is created (2).
            If objTableTemp.Rows.Count = 0 Then
                Return 2
            End If

            ' intIdBenef is -1 when no beneficiary is loaded; otherwise the on-screen values are
            ' compared with the loaded ones.
            If Not intIdBenef = -1 Then

                'test doublon
                Dim strInfosBenef As String

                ' Joins the nine IBAN boxes into one string, so an IBAN split as "FR76" + "3000" +
                ' … is compared as a whole.
                strInfosBenef = txtIban1.Text + txtIban2.Text + txtIban3.Text + txtIban4.Text + txtIban5.Text + txtIban6.Text + txtIban7.Text + txtIban8.Text + txtIban9.Text
                ' Field order must match donnees index for index. Indices 0–7 are the beneficiary
                ' identity, 8–10 are the account, IBAN and bank used by TestEnregistrerCompte, and
                ' the rest are transfer data.
                Dim donneesNouvelles() As String = {cbosCodeBenef.Text, txtRaisonSociale.Text, txtAdresse1.Text, txtAdresse2.Text, txtAdresse3.Text, cboCodePays.SelectedValue, txtIdentification.Text, txtnumTelephone.Text, cbosCompte.Text, strInfosBenef, cbosBanque.Text _
                                           , cboCodePaysBanque.SelectedValue, txtAdresseBanque1.Text, txtAdresseBanque2.Text, txtAdresseBanque3.Text, txtCodeBic.Text, txtMontant.getMontant(), txtReference.Text, txtMotif1.Text, txtMotif2.Text, txtMotif3.Text, txtMotif4.Text, cboEco.SelectedValue, dtpDateExecution.DateTime, cboPaysBDF.Text}

                Dim I As Integer = 0
                ' Only the first eight fields count here. The first difference found decides the
                ' result through the prompt; if none differ, the loop ends and 0 is returned.
                For I = 0 To 7

                    If donnees(I) <> donneesNouvelles(I) Then

                        Dim reponse As DialogResult = Alerte1.AlerteAfficherMessage(7104)
                        Me.Refresh()
                        Select Case reponse
                            Case Windows.Forms.DialogResult.Yes

                                ' Yes goes on to the multi-company confirmation (message 6502).
                                ' Refusing it cancels (3); accepting means the existing
                                ' beneficiary is updated (1).
                                If Not General.GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6502) Then 'Refuser modif
                                    Return 3
                                Else
                                    Return 1
                                End If

                            ' No keeps the beneficiary unchanged (4); closing or cancelling the
                            ' prompt gives 3.
                            Case Windows.Forms.DialogResult.No
                                Return 4
                            Case Else
                                Return 3
                        End Select

                    End If
                Next

            Else

                'Recherche de la société sélectionnée
                Dim str As String = "SOC_CODE = " & CType(General.gintSocieteSelectionne, String) & ""
                ' Filters the rows whose SOC_CODE equals the selected company. For company 12 the
                ' filter is "SOC_CODE = 12", sorted ascending.
                Dim str1 As String = "SOC_CODE ASC"
                Dim rowSelectionne() As DataRow = objTableTemp.Select(str, str1, DataViewRowState.CurrentRows)

                ' A match means the beneficiary already exists under the selected company, so the
                ' user is asked whether to use it.
                If Not rowSelectionne Is Nothing And Not rowSelectionne.Length = 0 Then

                    ' Yes is the default so that, when virementEuropeen is set, no question is
                    ' asked and the lock step runs directly.
                    Dim reponse As DialogResult = Windows.Forms.DialogResult.Yes
                    If virementEuropeen Is Nothing Then
                        reponse = Alerte1.AlerteAfficherMessage(7302)
                        Me.Refresh()
                    End If

                    Select Case reponse
                        Case Windows.Forms.DialogResult.Yes

                            ' Locks the beneficiary of the table's first row for the current user
                            ' before it is taken over. If the lock fails, message 8832 is shown
                            ' and the result is 3.
                            If BaseDeDonnees.ConnexionVerouiller(TurboDLL.General.gintIdUtilisateur, objTableTemp.Rows.Item(0).Item("ID_BENEF"), 0, General.gintSocieteSelectionne, -1, TurboDLL.General.ListeTypeElement.TYPE_BENEFINT, 0) Then

                                If Not General.GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6502) Then 'Refuser modif
                                    Return 3
                                Else
                                    ' The id is adopted only after both the lock and the
                                    ' confirmation succeed, so the later save updates this
                                    ' beneficiary.
                                    intIdBenef = objTableTemp.Rows.Item(0).Item("ID_BENEF")
                                    Return 1
                                End If

                            Else
                                Alerte1.AlerteAfficherMessage(8832)
                                Return 3
                            End If

                        Case Windows.Forms.DialogResult.No
                            ' On No, the existing beneficiary is still reused through its id, but
                            ' without modification (4).
                            intIdBenef = objTableTemp.Rows.Item(0).Item("ID_BENEF")
                            Return 4

                        Case Else
                            Return 3
                    End Select

                Else

                    'récupérer la société  (demander si vous voulez affilier le benef à la société sélectionnée ?)
                    Dim rowSelectionneVirement As DataRow
                    ' The beneficiary exists only under another company; the first row tells which
                    ' company.
                    rowSelectionneVirement = objTableTemp.Rows(0)

                    ' Shown in the question when the row has no SOC_CODE or the company cannot be
                    ' found.
                    Dim raisonSocialeBenef As String = "(inconnue)"

                    If Not rowSelectionneVirement("SOC_CODE") Is DBNull.Value Then
                        Dim requete As String

                        ' The company code read from the row is inserted directly into the SQL
                        ' text.
                        requete = "SELECT SOC_NOM from SOCIETE WHERE SOC_CODE = " & rowSelectionneVirement("SOC_CODE").ToString & ";"
                        Dim dtSociete As DataTable = Nothing

                        dtSociete = BaseDeDonnees.RecupererDonneesBase(requete, AccesModules.ListeModule.ModuleSociete.BDD)

                        ' The name is kept only if the query returned at least one row.
                        If Not dtSociete Is Nothing AndAlso Not dtSociete.Rows.Count = 0 Then raisonSocialeBenef = dtSociete.Rows(0).Item("SOC_NOM")
                    End If

                    Dim reponse As DialogResult = Windows.Forms.DialogResult.Yes
                    If virementEuropeen Is Nothing Then
                        ' Message 6512 names the beneficiary's company and asks whether to attach
                        ' the beneficiary to the selected company.
                        reponse = Alerte1.AlerteAfficherMessage(6512, raisonSocialeBenef)
                        Me.Refresh()
                    End If

                    Select Case reponse
                        Case Windows.Forms.DialogResult.Yes

                            If BaseDeDonnees.ConnexionVerouiller(TurboDLL.General.gintIdUtilisateur, objTableTemp.Rows.Item(0).Item("ID_BENEF"), 0, General.gintSocieteSelectionne, -1, TurboDLL.General.ListeTypeElement.TYPE_BENEFINT, 0) Then

                                If Not General.GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6502) Then 'Refuser modif
                                    Return 3
                                Else
                                    intIdBenef = objTableTemp.Rows.Item(0).Item("ID_BENEF")
                                    ' This flag tells the later save to attach the existing
                                    ' beneficiary to the selected company as well.
                                    blnAjouterBenefASocieteSelectionnee = True
                                    Return 1
                                End If

                            Else
                                Alerte1.AlerteAfficherMessage(8832)
                                Return 3
                            End If
                        ' Unlike the branch above, No here also cancels (3).
                        Case Else
                            Return 3
                    End Select
                End If

            End If

            ' Reached only when fields 0–7 all match the earlier values.
            Return 0
        End If

    End Function

    ''' <summary>
    ''' Same pattern for the account: changes to an existing account need confirmation and an IBAN
    ''' duplicate check. A new account is matched by its agency label against objTableTemp, which
    ''' this method reads but never refills.
    ''' </summary>
    Private Function TestEnregistrerCompte() As Integer

        Dim strInfosBenef As String
        strInfosBenef = txtIban1.Text + txtIban2.Text + txtIban3.Text + txtIban4.Text + txtIban5.Text + txtIban6.Text + txtIban7.Text + txtIban8.Text + txtIban9.Text
        ' An existing account compares fields 8–10: account label, joined IBAN and bank.
        If Not intIdCompte = -1 Then ' compte existant
            Dim donneesNouvelles() As String = {cbosCodeBenef.Text, txtRaisonSociale.Text, txtAdresse1.Text, txtAdresse2.Text, txtAdresse3.Text, cboCodePays.SelectedValue, txtIdentification.Text, txtnumTelephone.Text, cbosCompte.Text, strInfosBenef, cbosBanque.Text _
                                               , cboCodePaysBanque.SelectedValue, txtAdresseBanque1.Text, txtAdresseBanque2.Text, txtAdresseBanque3.Text, txtCodeBic.Text, txtMontant.getMontant(), txtReference.Text, txtMotif1.Text, txtMotif2.Text, txtMotif3.Text, txtMotif4.Text, cboEco.SelectedValue, dtpDateExecution.DateTime, cboPaysBDF.Text}

            Dim I As Integer = 0
            For I = 8 To 10
                If donnees(I) <> donneesNouvelles(I) Then
                    ' The first changed field triggers message 7101; the loop is left through the
                    ' returns.
                    Dim reponse As DialogResult = Alerte1.AlerteAfficherMessage(7101)
                    Me.Refresh()
                    Select Case reponse
                        Case Windows.Forms.DialogResult.Yes

                            If Not General.GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6502) Then 'Refuser modif
                                Return 3
                            Else
                                ' After confirmation, the IBAN duplicate check runs. If it returns
                                ' False, the save is cancelled.
                                If Not VirementsInternationaux.VirementsInternationauxEnregistrerSiDoublonIban(strInfosBenef, intIdCompte) Then
                                    Return 3
                                End If
                                Return 1
                            End If

                        Case Windows.Forms.DialogResult.No
                            Return 4
                        Case Else
                            Return 3
                    End Select
                End If

            Next
        Else  'compte nouveau

            ' With no rows, a pending transfer is saved without an account (2), skipping the IBAN
            ' check.
            If objTableTemp.Rows.Count = 0 Then 'pas de benef trouvé
                If Not virementEuropeen Is Nothing Then Return 2 'on enregistre sans comptes dans le cas du virement en attente
                If Not VirementsInternationaux.VirementsInternationauxEnregistrerSiDoublonIban(strInfosBenef, intIdCompte) Then
                    Return 3
                Else
                    Return 2
                End If

            End If

            'Recherche du compte sélectionné
            Dim str As String = "DOB_AGENCE = '" & cbosCompte.Text.Replace("'", "''") & "'"
            ' Quotes are doubled in the filter, so an account named L'Est gives DOB_AGENCE =
            ' 'L''Est'.
            Dim str1 As String = "DOB_AGENCE"
            Dim rowSelectionne() As DataRow = objTableTemp.Select(str, str1, DataViewRowState.CurrentRows)

            If Not rowSelectionne Is Nothing And Not rowSelectionne.Length = 0 Then

                ' Defaults to Yes so that a pending transfer skips question 7305.
                Dim reponse As DialogResult = Windows.Forms.DialogResult.Yes
                If virementEuropeen Is Nothing Then
                    reponse = Alerte1.AlerteAfficherMessage(7305)
                    Me.Refresh()
                End If

                Select Case reponse
                    Case Windows.Forms.DialogResult.Yes
                        If Not General.GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6502) Then 'Refuser modif
                            Return 3
                        Else
                            ' The DOB_CODE of the first matching row becomes the account id.
                            intIdCompte = rowSelectionne(0).Item("DOB_CODE")
                            ' A pending transfer does not go through the IBAN duplicate check.
                            If Not virementEuropeen Is Nothing Then Return 1
                            If Not VirementsInternationaux.VirementsInternationauxEnregistrerSiDoublonIban(strInfosBenef, intIdCompte) Then
                                Return 3
                            End If
                            Return 1
                        End If

                    Case Windows.Forms.DialogResult.No
                        ' No still adopts the matching account id but leaves it unchanged (4).
                        intIdCompte = rowSelectionne(0).Item("DOB_CODE")
                        Return 4

                    Case Else
                        Return 3

                End Select

            Else
                ' No account matches the label, so a new one is created after the multi-company
                ' confirmation.
                If Not General.GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6502) Then 'Refuser modif
                    Return 3
                Else
                    If Not virementEuropeen Is Nothing Then Return 2 'enregistrement sans compte possible dans le cas du virement en attente
                    If Not VirementsInternationaux.VirementsInternationauxEnregistrerSiDoublonIban(strInfosBenef, intIdCompte) Then
                        Return 3
                    End If
                    Return 2
                End If

            End If
        End If

        ' Reached when the account, IBAN and bank fields all match the earlier values.
        Return 0
    End Function

    ''' <summary>
    ''' When the transfer is found, asks with message 6543 only if objTableTemp has rows. The result
    ''' is then 2 for a new transfer (intIdVir = -1) and 1 otherwise.
    ''' </summary>
    Private Function TestEnregistrerVirement() As Integer
        If TestPresenceBaseVirement() = True Then ' Exista in baza
            If objTableTemp.Rows.Count <> 0 Then

                Dim reponse As DialogResult = Alerte1.AlerteAfficherMessage(6543)
                Me.Refresh()
                Select Case reponse
                    Case Windows.Forms.DialogResult.Yes
                        If intIdVir = -1 Then
                            Return 2
                        Else
                            Return 1
                        End If
                    Case Else
                        Return 3
                End Select
            Else ' nu exista

                If intIdVir = -1 Then
                    Return 2
                Else
                    Return 1
                End If

            End If
        Else
            ' A failed presence test cancels the save.
            Return 3

        End If
    End Function

    ''' <summary>
    ''' Enter moves focus through SendKeys as if Tab were pressed. F8 toggles the lock colour
    ''' couleurVerr on the focused field or on its whole group.
    ''' </summary>
    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}") 'si on appui sur entrer envoie un tab
        End If

        If (e.KeyCode = Keys.F8) Then

            'Récupère le control sur lequel on est positionné
            Dim ctlControlFocus As Object
            ctlControlFocus = General.subActiveControl1(Me)

            'Gère la couleur de fond
            Dim c = New System.Drawing.Color
            ' c stays an empty Color when the focused control already has couleurVerr, so
            ' assigning c clears it; otherwise c becomes couleurVerr, which gives the toggle.
            If (ctlControlFocus.BackColor.Equals(couleurVerr) = False) Then c = couleurVerr

            'Pour le comboBox et le date editor, la panel change de couleur
            If (Me.ActiveControl.Name = "chkDateExecution" Or ctlControlFocus.Name = "dtpDateExecution") Then
                ' The date panel and its checkbox change together, and the panel's colour decides
                ' the toggle, whichever of the two has focus.
                If (pnlDateExecution.BackColor.Equals(couleurVerr)) Then
                    pnlDateExecution.BackColor = Nothing
                    chkDateExecution.BackColor = Nothing

                Else
                    pnlDateExecution.BackColor = couleurVerr
                    chkDateExecution.BackColor = couleurVerr
                End If
            ElseIf (Me.ActiveControl.Name = "chkCodePaysBDF" Or ctlControlFocus.Name = "cboPaysBDF") Then
                If (chkCodePaysBDF.BackColor.Equals(couleurVerr)) Then
                    chkCodePaysBDF.BackColor = Nothing
                    Me.cboPaysBDF.BackColor = Nothing

                Else
                    chkCodePaysBDF.BackColor = couleurVerr
                    Me.cboPaysBDF.BackColor = couleurVerr
                End If
            ElseIf ctlControlFocus.GetType().Name = "TextboxMontantEq" Then
                ' The amount control shows its colour on its inner textbox, so that textbox is
                ' read and set.
                If (Me.txtMontant.getTextbox().BackColor.Equals(couleurVerr)) Then
                    Me.txtMontant.getTextbox().BackColor = Nothing
                Else
                    Me.txtMontant.getTextbox().BackColor = couleurVerr
                End If

            ElseIf ctlControlFocus.Name = "txtMotif1" Or ctlControlFocus.Name = "txtMotif2" Or ctlControlFocus.Name = "txtMotif3" Or ctlControlFocus.Name = "txtMotif4" Then
                ' The four motive lines are always toggled as one group.
                txtMotif1.BackColor = c
                txtMotif2.BackColor = c
                txtMotif3.BackColor = c
                txtMotif4.BackColor = c

            ElseIf ctlControlFocus.Name = "cbosCodeBenef" Or ctlControlFocus.Name = "cbosCompte" Or ctlControlFocus.Name = "cbosBanque" Then

                ' Any of the three lookup combos toggles every beneficiary, account and bank field
                ' together, based on the focused combo's colour.
                cbosCodeBenef.BackColor = c
                txtRaisonSociale.BackColor = c
                txtAdresse1.BackColor = c
                txtAdresse2.BackColor = c
                txtAdresse3.BackColor = c
                txtnumTelephone.BackColor = c
                cboCodePays.BackColor = c
                txtIdentification.BackColor = c
                cbosCompte.BackColor = c
                txtIban2.BackColor = c
                txtIban3.BackColor = c
                txtIban4.BackColor = c
                txtIban5.BackColor = c
                txtIban6.BackColor = c
                txtIban7.BackColor = c
                txtIban8.BackColor = c
                txtIban9.BackColor = c
                cbosBanque.BackColor = c
                txtCodeBic.BackColor = c
                cboCodePaysBanque.BackColor = c
                txtAdresseBanque1.BackColor = c
                txtAdresseBanque2.BackColor = c
                txtAdresseBanque3.BackColor = c

            ElseIf ctlControlFocus.Name = "txtCodeBenef" Then
            ElseIf ctlControlFocus.GetType().Name = "CheckBox" Then
            ElseIf ctlControlFocus.GetType().Name = "CheckEdit" Then
            ElseIf ctlControlFocus.GetType().Name = "SimpleButton" Then
            Else
                ' txtCodeBenef, checkboxes, check editors and buttons are left unchanged by the
                ' empty branches above; any other focused control gets c.
                ctlControlFocus.BackColor = c
            End If

        ElseIf Not (e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Enter) Then
            ' Any other key on a combo box sets this flag. Form_KeyPress resets it for Ctrl+C,
            ' which arrives after KeyDown.
            If Me.ActiveControl.GetType().BaseType.Name = "ComboBox" Then
                blnActiverEventCboLeave = True
            End If
        End If

    End Sub

    Private Sub Form_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Character 3 is the Ctrl+C control character.
        If Asc(e.KeyChar) = 3 Then
            If Me.ActiveControl.GetType().BaseType.Name = "ComboBox" Then
                blnActiverEventCboLeave = False
            End If
        End If
    End Sub

    Private Sub FormVirementEuropeen_HelpRequested(ByVal sender As Object, hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        ' Opens the help section for creating a transfer when no beneficiary is loaded, and the
        ' section for editing one otherwise. The request is then passed on to the main form's help
        ' handler.
        If intIdBenef = -1 Then
            Aide.AideMajParametres(AccesModules.ListeModule.ModuleVIREUR.VIREUR_VIREMENT_EN_ATTENTE, "#Creer")
        Else
            Aide.AideMajParametres(AccesModules.ListeModule.ModuleVIREUR.VIREUR_VIREMENT_EN_ATTENTE, "#Modifier")
        End If

        General.gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)
    End Sub

End Class
