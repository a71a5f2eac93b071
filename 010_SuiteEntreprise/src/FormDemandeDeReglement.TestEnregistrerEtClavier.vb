' Validation helpers, key handlers and a help handler for the payment request form.
' TestMajDomiciliation writes an edited agency name to DOMICILIATION_DESTINATAIRE and copies it
' into objTableTemp and objTableDestinataire. The TestEnregistrer functions compare current
' control values with the donnees array and the in-memory tables, and return small integer codes.
' Where a change could affect several companies, they prompt the user through
' AlerteAfficherMessage and GeneralConfirmerModifSiPlusieursSocietes. The key handlers turn Enter
' into Tab, let F8 toggle the couleurVerr background on a field or field group, and track
' blnActiverEventCboLeave for combo boxes. The help handler picks a help anchor from the selected
' node before passing the event to the main form.
Imports System.Windows.Forms
Imports TurboDLL
Imports Microsoft.Win32
Imports ControlUtil
Imports ClassImpression
Imports DevExpress.Data

Partial Public Class FormDemandeDeReglement
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Ajouts"
    ''' <summary>
    ''' Returns True when there is nothing to do or the update succeeded. Returns False when the
    ''' database update reports zero or an exception occurs. It acts only when cbosCompte exists,
    ''' holds non-empty text, and intDodCodeSelectionne is not -1.
    ''' </summary>
    Private Function TestMajDomiciliation() As Boolean
        Try
            If Not IsNothing(cbosCompte) Then
                If Not IsNothing(cbosCompte.Text) Then
                    If cbosCompte.Text.ToString = String.Empty Then
                        Return True 'ne fait rien
                    End If
                Else
                    Return True 'ne fait rien
                End If

                ' A value of -1 means no recipient domiciliation is selected, so nothing is
                ' written and True is returned at the end.
                If intDodCodeSelectionne <> -1 Then
                    Dim requetedom As String = String.Format("DOD_CODE = {0}", intDodCodeSelectionne)
                    ' Reads the stored DOD_AGENCE for the selected DOD_CODE, so the UPDATE is
                    ' issued only when the text really differs.
                    Dim DomDest As String = TurboDLL.BaseDeDonnees.RecupererDonneeChamp(AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD, "DOMICILIATION_DESTINATAIRE", "DOD_AGENCE", requetedom, "", Nothing)
                    ' The comparison ignores case, so changing "paris" to "Paris" issues no
                    ' UPDATE. The in-memory tables below still receive the exact typed text.
                    If String.Compare(DomDest, cbosCompte.Text, True) <> 0 Then
                        ' Single quotes are doubled, so a name such as L'Agence becomes
                        ' 'L''Agence' inside the SQL literal.
                        Dim requete As String = "UPDATE DOMICILIATION_DESTINATAIRE SET DOD_AGENCE = '" & cbosCompte.Text.ToString.Replace("'", "''") & "' WHERE DOD_CODE = " & intDodCodeSelectionne.ToString
                        Dim Reussi As Integer = ExecuterRequete(requete, AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD, False, Nothing, True, -1, Nothing)
                        ' A result of 0 is treated as failure: it is logged and the caller gets
                        ' False before the in-memory tables are touched.
                        If Reussi = 0 Then
                            AddErreurSev2ToLog("Erreur lors de la mise à jour de la domiciliation dans la fenêtre de destinataire SMR ")
                            Return False
                        End If
                    End If

                    'on met à jour les données modifiées
                    If Not IsNothing(Me.objTableTemp) Then
                        ' Only the first row of objTableTemp is updated, and only if it has a
                        ' DOD_AGENCE column, keeping it in step with the database.
                        If Me.objTableTemp.Rows.Count > 0 Then
                            If Me.objTableTemp.Columns.Contains("DOD_AGENCE") Then
                                objTableTemp.Rows(0)("DOD_AGENCE") = Me.cbosCompte.Text
                            End If
                        End If
                    End If

                    If Not IsNothing(Me.objTableDestinataire) Then
                        ' Finds the recipient row by DOD_CODE so the table behind the recipient
                        ' list shows the new agency without a reload.
                        Dim rowDestUpdated() As DataRow = Me.objTableDestinataire.Select("DOD_CODE = " & intDodCodeSelectionne)
                        If Not IsNothing(rowDestUpdated) Then
                            If rowDestUpdated.Length > 0 Then
                                Dim idx As Integer = Me.objTableDestinataire.Rows.IndexOf(rowDestUpdated(0))
                                If Not IsNothing(idx) AndAlso idx <> -1 Then
                                    Me.objTableDestinataire.Rows(idx)("DOD_AGENCE") = Me.cbosCompte.Text
                                End If
                            End If
                        End If
                    End If
                End If

                Return True
            End If
            Return True
        Catch ex As Exception
            ' Any exception, including one thrown by the database helpers, is logged with its
            ' stack trace and turned into False.
            AddErreurSev2ToLog("Erreur lors de la mise à jour de la domiciliation dans la fenêtre de demande de règlement SMR : " & ex.Message & ex.StackTrace)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' permet de tester si le compte en cours peut être crée
    ''' </summary>
    ''' <returns>
    ''' 0 rien à enregistrer
    ''' 1 c'est déjà enregistré avec le même nom
    ''' 2 c'est déjà enregistré avec un autre nom
    ''' 3 il y a une erreur
    ''' 4 c'est déjà enregistré mais avec un choix utilisateur pour mascarade
    ''' </returns>
    ''' <remarks></remarks>
    Private Function TestEnregistrerCompte() As Integer
        ' An empty account name means there is no account to create or check, so the code is 0.
        If cbosCompte.Text = "" Then
            Return 0
        End If
        ' Both identifiers are trimmed before being compared with the stored values and the entry
        ' boxes.
        Dim iban As String = RecupererIban().Trim
        Dim QXBAN As String = RecupererQXBAN().Trim

        ' An intIdCompte other than -1 means an existing account is loaded, and its stored values
        ' in donnees are compared with the form.
        If intIdCompte <> -1 Then
            ' Builds the same 22-slot layout as donnees so the indexes line up; only slots 7 to 10
            ' are read here.
            Dim donneesForm(21) As String
            donneesForm(0) = cbosCodeDest.Text
            donneesForm(1) = txtRaisonSociale.Text
            donneesForm(2) = txtAdresse1.Text
            donneesForm(3) = txtAdresse2.Text
            donneesForm(4) = cboCodePays.SelectedValue
            donneesForm(5) = txtMail.Text
            donneesForm(6) = txtReferenceDest.Text
            donneesForm(7) = cbosCompte.Text
            donneesForm(8) = iban
            donneesForm(9) = txtNomBanque.Text
            donneesForm(10) = QXBAN
            donneesForm(11) = cboCodePaysBanque.SelectedValue
            donneesForm(12) = txtCodeBic.Text
            donneesForm(13) = txtMontant.getMontant
            donneesForm(14) = txtReferencePaiement.Text
            donneesForm(15) = txtMotif1.Text
            donneesForm(16) = dtpDateExecution.DateTime
            donneesForm(17) = chkDateExecution.Checked
            donneesForm(18) = dtpDateExpiration.DateTime
            donneesForm(19) = chkDateExpiration.Checked
            donneesForm(20) = cboPaysBDF.SelectedValue
            donneesForm(21) = cboEco.SelectedValue

            'il y a eu un changement sur les données'
            Dim i As Integer = 0
            ' Slots 7 to 10 hold the account name, IBAN, bank name and QXBAN. The first difference
            ' decides the result; if none differs, the loop ends and 0 is returned at the bottom.
            For i = 7 To 10
                If donnees(i) <> donneesForm(i) Then
                    Dim reponse As DialogResult = AlerteAfficherMessage(7101, "", "", "")
                    Refresh()
                    Select Case reponse
                        Case DialogResult.Yes
                            ' When the user accepts the change,
                            ' GeneralConfirmerModifSiPlusieursSocietes may ask again with message
                            ' 6501, because the record may be shared. Refusing gives 3.
                            Dim reponseAcceptee As Boolean = GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, Me.objTableTemp, 6501)
                            If reponseAcceptee = False Then
                                Return 3
                            End If
                            'il va falloir tester l'unicité de l'iban et de la qxban sur cette modif"
                            If iban <> txtIban1.Text Then
                                If Not SMREnregistrerSiDoublonIban(iban, intIdCompte) Then
                                    Return 3
                                End If
                            End If
                            ' The expected QXBAN is rebuilt as "QX" followed by the key, BIC and
                            ' internal BIC identifier boxes. The duplicate check runs only when
                            ' RecupererQXBAN returns something else.
                            If QXBAN <> "QX" & txtQXBANCle.Text & txtQXBANBIC.Text & txtQXBANIdentifiantInterneBIC.Text Then
                                'vérfification de doublon
                                If Not SMREnregistrerSiDoublonQXban(QXBAN, intIdCompte) Then
                                    Return 3
                                End If
                            End If
                            Return 1
                        ' No keeps the existing account without applying the edit and gives code
                        ' 4. Any other answer, such as Cancel, gives 3.
                        Case DialogResult.No
                            Return 4
                        Case Else
                            Return 3
                    End Select
                End If
            Next
        Else
            'il n'y a pas de compte enregistré'
            If objTableTemp.Rows.Count <> 0 Then
                ' With no account loaded, this searches the in-memory table for an account with
                ' the same agency name. Quotes are doubled for the DataTable filter syntax.
                Dim filtre As String = "DOD_AGENCE = '" & cbosCompte.Text.Replace("'", "''") & "'"
                Dim tri As String = "DOD_AGENCE"
                ' Only current rows are searched, so rows deleted from the table are ignored.
                Dim rowSelect() As DataRow = objTableTemp.Select(filtre, tri, DataViewRowState.CurrentRows)
                If rowSelect IsNot Nothing AndAlso rowSelect.Length <> 0 Then
                    'c'est déjà enregistré
                    Dim reponse As DialogResult = AlerteAfficherMessage(7305, "", "", "")
                    Refresh()
                    Select Case reponse
                        Case DialogResult.Yes
                            Dim reponseAcceptee As Boolean = GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, Me.objTableTemp, 6501)
                            If reponseAcceptee = False Then
                                Return 3
                            End If
                            'c'est enregistré dans cet agence, il faut gérer les cas'
                            intIdCompte = rowSelect(0)("DOD_CODE")
                            ' In this branch only the IBAN is checked for duplicates, not the
                            ' QXBAN.
                            If iban <> txtIban1.Text Then
                                'vérfification de doublon
                                If Not SMREnregistrerSiDoublonIban(iban, intIdCompte) Then
                                    Return 3
                                End If
                            End If
                            Return 1
                        Case DialogResult.No
                            'je ne gère pas l'agence dans laquelle ce compte est enregistré'
                            intIdCompte = rowSelect(0)("DOD_CODE")
                            Return 4
                        Case Else
                            Return 3
                    End Select
                Else
                    ' When no row matches the name, the account is new. The result is code 2,
                    ' after the multi-company confirmation and the IBAN duplicate check.
                    Dim reponseAcceptee As Boolean = GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, Me.objTableTemp, 6501)
                    If reponseAcceptee = False Then
                        Return 3
                    End If
                    'c'n'est pas dans cette agence, il faut gérer les cas'
                    If iban <> txtIban1.Text Then
                        'vérfification de doublon
                        If Not SMREnregistrerSiDoublonIban(iban, intIdCompte) Then
                            Return 3
                        End If
                    End If
                    Return 2
                End If
            Else
                ' When the table is empty, no question is asked: both duplicate checks run, then
                ' code 2 is returned. intIdCompte is still -1 when passed to the checks.
                If iban <> txtIban1.Text Then
                    'vérfification de doublon
                    If Not SMREnregistrerSiDoublonIban(iban, intIdCompte) Then
                        Return 3
                    End If
                    ' When the IBAN check runs and passes, the QXBAN check below is still
                    ' reached.
                End If
                If QXBAN <> "QX" & txtQXBANCle.Text & txtQXBANBIC.Text & txtQXBANIdentifiantInterneBIC.Text Then
                    'vérfification de doublon
                    If Not SMREnregistrerSiDoublonQXban(QXBAN, intIdCompte) Then
                        Return 3
                    End If
                End If
                Return 2
            End If
        End If
        ' Reached when a loaded account shows no difference in slots 7 to 10.
        Return 0
    End Function

    ''' <summary>
    ''' permet de tester s'il reste un virement a enregistrer
    ''' </summary>
    ''' <returns>
    ''' 1 tout est déjà enregistré
    ''' 2 il y a quelque chose à enregistrer'
    ''' 3 erreur
    ''' </returns>
    ''' <remarks></remarks>
    Private Function TestEnregistrerDemandeReglement() As Integer
        ' Without the SMR database the result is 3.
        If TestPresenceBaseSMR() Then
            ' When objTableTemp has rows, the user must confirm through message 6546, and any
            ' answer other than Yes gives 3. An intIdVir of -1 marks a new transfer (2); any other
            ' value means it already exists (1).
            If Me.objTableTemp.Rows.Count <> 0 Then
                Dim reponse As DialogResult = AlerteAfficherMessage(6546, "", "", "")
                Refresh()
                Select Case reponse
                    Case Windows.Forms.DialogResult.Yes
                        If intIdVir = -1 Then
                            'c'est une création'
                            Return 2
                        Else
                            Return 1
                        End If
                    Case Else
                        Return 3
                End Select
            Else
                ' When the table is empty, no question is asked and the same intIdVir rule
                ' applies.
                If intIdVir = -1 Then
                    'c'est une création'
                    Return 2
                Else
                    'ya rien a enregistré'
                    Return 1
                End If
            End If
        Else
            Return 3
        End If
    End Function

    ''' <summary>
    ''' Returns 1 when the ultimate creditor text differs from donnees(22), otherwise 0. It does
    ''' nothing unless General.gintUltimate is 1 and a real creditor is chosen rather than the
    ''' placeholder text.
    ''' </summary>
    Private Function TestEnregistrerUltimateCreditor() As Integer
        If General.gintUltimate = 1 And (cbosUltimateCreditor.Text <> Nothing AndAlso cbosUltimateCreditor.Text <> "" AndAlso cbosUltimateCreditor.Text <> "- Sélectionnez un Destinataire final -") Then

            If cbosUltimateCreditor.Text = "" OrElse cbosUltimateCreditor.Text = "- Sélectionnez un Destinataire final -" Then
                Return 0
            End If
            Dim iban As String = RecupererIban().Trim
            Dim QXBAN As String = RecupererQXBAN().Trim

            ' Uses the same layout as TestEnregistrerCompte, plus slot 22 for the ultimate
            ' creditor.
            Dim donneesForm(22) As String
            donneesForm(0) = cbosCodeDest.Text
            donneesForm(1) = txtRaisonSociale.Text
            donneesForm(2) = txtAdresse1.Text
            donneesForm(3) = txtAdresse2.Text
            donneesForm(4) = cboCodePays.SelectedValue
            donneesForm(5) = txtMail.Text
            donneesForm(6) = txtReferenceDest.Text
            donneesForm(7) = cbosCompte.Text
            donneesForm(8) = iban
            donneesForm(9) = txtNomBanque.Text
            donneesForm(10) = QXBAN
            donneesForm(11) = cboCodePaysBanque.SelectedValue
            donneesForm(12) = txtCodeBic.Text
            donneesForm(13) = txtMontant.getMontant
            donneesForm(14) = txtReferencePaiement.Text
            donneesForm(15) = txtMotif1.Text
            donneesForm(16) = dtpDateExecution.DateTime
            donneesForm(17) = chkDateExecution.Checked
            donneesForm(18) = dtpDateExpiration.DateTime
            donneesForm(19) = chkDateExpiration.Checked
            donneesForm(20) = cboPaysBDF.SelectedValue
            donneesForm(21) = cboEco.SelectedValue
            donneesForm(22) = cbosUltimateCreditor.Text

            Dim i As Integer = 0
            ' Only slot 22 is compared, so donnees must hold at least 23 entries. A difference
            ' gives 1, otherwise 0.
            For i = 22 To 22
                If donnees(i) <> donneesForm(i) Then
                    Return 1
                End If
            Next
            Return 0
        Else
            Return 0
        End If
    End Function
#End Region

#Region "Ajout de plusieurs sociétées"

    ''' <summary>
    ''' couleurParDefaut is never assigned, so it holds the default Color value. Setting a BackColor
    ''' to it lets the control fall back to its ambient color.
    ''' </summary>
    Private Sub Form_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Dim couleurParDefaut As Color

        ' Enter moves focus to the next control, as Tab would.
        If e.KeyCode = Keys.Return OrElse e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If

        ' F8 toggles the couleurVerr background on the focused field or on its whole group.
        If e.KeyCode = Keys.F8 Then
            ' subActiveControl is the control returned by General.subActiveControl1; it is cast to
            ' Control to read its name, type and color.
            Dim subActiveControl As Object = General.subActiveControl1(Me)
            Dim couleurInitial As Color
            Dim couleurBackColor As Color = DirectCast(subActiveControl, Control).BackColor

            ' couleurInitial becomes couleurVerr only when the focused control is not already
            ' painted; otherwise it stays at the default. This makes a toggle: the first F8
            ' paints, the second clears.
            If Not Equals(couleurBackColor, couleurVerr) Then
                couleurInitial = couleurVerr
            End If

            ' For the date fields, the panel and the check box are toggled together, whether focus
            ' is on the check box or on the date picker.
            If Me.ActiveControl.Name = "chkDateExecution" OrElse DirectCast(subActiveControl, Control).Name = "dtpDateExecution" Then
                If Equals(pnlDateExecution.BackColor, couleurVerr) Then
                    pnlDateExecution.BackColor = couleurParDefaut
                    CType(chkDateExecution, DevExpress.XtraEditors.BaseEdit).BackColor = couleurParDefaut
                Else
                    pnlDateExecution.BackColor = couleurVerr
                    CType(chkDateExecution, DevExpress.XtraEditors.BaseEdit).BackColor = couleurVerr
                End If
            ElseIf Me.ActiveControl.Name = "chkDateExpiration" OrElse DirectCast(subActiveControl, Control).Name = "dtpDateExpiration" Then
                If Equals(pnlDateExpiration.BackColor, couleurVerr) Then
                    pnlDateExpiration.BackColor = couleurParDefaut
                    CType(chkDateExpiration, DevExpress.XtraEditors.BaseEdit).BackColor = couleurParDefaut
                Else
                    pnlDateExpiration.BackColor = couleurVerr
                    CType(chkDateExpiration, DevExpress.XtraEditors.BaseEdit).BackColor = couleurVerr
                End If
            ElseIf DirectCast(subActiveControl, Control).Name = "cboPaysBDF" Then
                If Equals(cboPaysBDF.BackColor, couleurVerr) Then
                    cboPaysBDF.BackColor = couleurParDefaut
                Else
                    cboPaysBDF.BackColor = couleurVerr
                End If
            ElseIf DirectCast(subActiveControl, Control).GetType.Name = "TextboxMontantEq" Then
                ' The amount editor is matched by its type name, and the color of its inner text
                ' box is what gets toggled.
                If Equals(CType(txtMontant.getTextbox, DevExpress.XtraEditors.BaseEdit).BackColor, couleurVerr) Then
                    CType(txtMontant.getTextbox, DevExpress.XtraEditors.BaseEdit).BackColor = couleurParDefaut
                Else
                    CType(txtMontant.getTextbox, DevExpress.XtraEditors.BaseEdit).BackColor = couleurVerr
                End If
            ElseIf DirectCast(subActiveControl, Control).Name = "cbosCodeDest" OrElse
                   DirectCast(subActiveControl, Control).Name = "cbosCompte" OrElse
                   DirectCast(subActiveControl, Control).Name = "cbosBanque" Then

                ' Focus on the recipient code, account or bank combo repaints the whole recipient
                ' and bank block at once, based on the focused combo's current color.
                cbosCodeDest.BackColor = couleurInitial
                CType(txtRaisonSociale, DevExpress.XtraEditors.BaseEdit).BackColor = couleurInitial
                CType(txtAdresse1, DevExpress.XtraEditors.BaseEdit).BackColor = couleurInitial
                CType(txtAdresse2, DevExpress.XtraEditors.BaseEdit).BackColor = couleurInitial
                CType(txtMail, DevExpress.XtraEditors.BaseEdit).BackColor = couleurInitial
                cboCodePays.BackColor = couleurInitial
                CType(txtReferenceDest, DevExpress.XtraEditors.BaseEdit).BackColor = couleurInitial
                cbosCompte.BackColor = couleurInitial
                CType(txtIban2, DevExpress.XtraEditors.BaseEdit).BackColor = couleurInitial
                CType(txtIban3, DevExpress.XtraEditors.BaseEdit).BackColor = couleurInitial
                CType(txtIban4, DevExpress.XtraEditors.BaseEdit).BackColor = couleurInitial
                CType(txtIban5, DevExpress.XtraEditors.BaseEdit).BackColor = couleurInitial
                CType(txtIban6, DevExpress.XtraEditors.BaseEdit).BackColor = couleurInitial
                CType(txtIban7, DevExpress.XtraEditors.BaseEdit).BackColor = couleurInitial
                CType(txtIban8, DevExpress.XtraEditors.BaseEdit).BackColor = couleurInitial
                CType(txtIban9, DevExpress.XtraEditors.BaseEdit).BackColor = couleurInitial
                CType(txtIban10, DevExpress.XtraEditors.BaseEdit).BackColor = couleurInitial

                CType(txtNomBanque, DevExpress.XtraEditors.BaseEdit).BackColor = couleurInitial
                CType(txtCodeBic, DevExpress.XtraEditors.BaseEdit).BackColor = couleurInitial
                cboCodePaysBanque.BackColor = couleurInitial

            ElseIf DirectCast(subActiveControl, Control).Name <> "txtCodeDest" Then
                ' Any other field except txtCodeDest takes couleurInitial; check boxes and buttons
                ' are left unchanged.
                If DirectCast(subActiveControl, Control).GetType.Name = "CheckBox" OrElse
                   DirectCast(subActiveControl, Control).GetType.Name = "CheckEdit" Then
                ElseIf DirectCast(subActiveControl, Control).GetType.Name = "SimpleButton" Then
                Else
                    DirectCast(subActiveControl, Control).BackColor = couleurInitial
                End If
            End If
        ElseIf Not (e.KeyCode = Keys.Return Or e.KeyCode = Keys.Enter) Then
            ' Any other key pressed in a control whose base type is named ComboBox sets
            ' blnActiverEventCboLeave.
            If Me.ActiveControl.GetType.BaseType.Name = "ComboBox" Then
                blnActiverEventCboLeave = True
            End If
        End If
    End Sub

    Private Sub Form_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        ' Character code 3 comes from Ctrl+C. KeyDown for the C key runs first and sets the flag
        ' True, then this handler sets it False, so a copy leaves the flag False.
        If Asc(e.KeyChar) = 3 Then      'ctrl + c
            If Me.ActiveControl.GetType.BaseType.Name = "ComboBox" Then
                blnActiverEventCboLeave = False
            End If
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Affichage de l'aide associée à la fenêtre.
    ''' </summary>
    ''' <param name="sender">Expéditeur de l'évènement.</param>
    ''' <param name="hlpevent"></param>
    ''' <remarks></remarks>
    Private Sub FormCreditTransfert_HelpRequested(ByVal sender As Object, ByVal hlpevent As HelpEventArgs) Handles Me.HelpRequested
        ' Chooses the help anchor from the selected navigation node. In the pending list it is
        ' "#Creer" for a new recipient (intIdDest -1) and "#Modifier" otherwise; in the recipients
        ' list it is "#Creer".
        Dim ModuleActuel = General.gstrNoeudSelectionne
        If ModuleActuel = AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_EN_ATTENTE Then
            If intIdDest = -1 Then
                AideMajParametres(AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_EN_ATTENTE, "#Creer", "")
            Else
                AideMajParametres(AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_EN_ATTENTE, "#Modifier", "")
            End If
        ElseIf ModuleActuel = AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_DESTINATAIRES Then
            AideMajParametres(AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_DESTINATAIRES, "#Creer", "")
        End If
        ' Always forwards the event to the main form's handler. No help parameters are updated
        ' first for any other node.
        General.gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)
    End Sub

End Class
