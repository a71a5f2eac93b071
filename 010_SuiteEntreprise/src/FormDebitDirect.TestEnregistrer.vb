' Handles help and keyboard events for the direct debit entry form, and decides what a save should
' do with the destinataire, its bank account, the debit record and the ultimate debtor. Each
' TestEnregistrer function compares form values with the donnees array by fixed index, reads the
' shared objTableTemp table, asks the user through Alerte1 and returns an EtatEnregistrement
' value. Some branches also set intIdDest, intIdCompte or blnAjouterDestASocieteSelectionnee, so
' later saving code sees which record was chosen. The F8 key toggles a control's background
' between couleurVerr and the default colour to mark it as locked.
Imports System.Windows.Forms
Imports Microsoft.Win32.TaskScheduler
Imports ControlUtil

Partial Public Class FormDebitDirect
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Déclarations des variables"

#End Region

    ''' <summary>
    ''' Points the help system at an anchor that depends on the selected tree node, then hands the
    ''' event to the main form's help handler.
    ''' </summary>
    Private Sub FormDebitDireDD_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested

        Select Case General.gstrNoeudSelectionne
            Case (TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_EN_ATTENTE)
                ' An intIdDest of -1 means no destinataire is loaded yet, so the "#Creer" anchor
                ' is used; any loaded id selects "#Modifier".
                If intIdDest = -1 Then
                    Aide.AideMajParametres(TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_EN_ATTENTE, "#Creer", "")
                Else
                    Aide.AideMajParametres(TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_EN_ATTENTE, "#Modifier", "")
                End If
            ' The destinataires node opens the help of the pending-debit module at "#Creer".
            Case (TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_DESTINATAIRES)
                Aide.AideMajParametres(TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_EN_ATTENTE, "#Creer", "")
        End Select

        'Appel de l'aide.
        General.gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)

    End Sub
    ''' <summary>
    ''' Enter or Return moves focus to the next control. F8 toggles the lock colour of the active
    ''' control or its group. Any other key arms blnActiverEventCboLeave when a combo box has focus.
    ''' </summary>
    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter OrElse e.KeyCode = Keys.Return Then SendKeys.Send("{TAB}")

        'F8 pour verrouiller
        If e.KeyCode = Keys.F8 Then
            Dim ctl As Object
            ' New Color() is Color.Empty. Assigning it to BackColor makes the control fall back to
            ' its default colour, which clears the lock mark.
            Dim colCheckFin As Color = New System.Drawing.Color
            Dim colFin As Color = New System.Drawing.Color
            '---	si le composant n'est pas verrouillée
            ctl = General.subActiveControl1(Me)
            ' colFin stays empty when the active control already shows couleurVerr, and becomes
            ' couleurVerr otherwise. The branches that use colFin therefore toggle the lock state.
            If Not Object.Equals(CType(ctl, System.Windows.Forms.Control).BackColor, couleurVerr) Then
                colFin = couleurVerr
            End If
            ' The execution date check box and picker share one panel, and the panel's colour
            ' decides whether both are locked or unlocked together.
            If Me.ActiveControl.Name = "chkDateExecution" OrElse CType(ctl, System.Windows.Forms.Control).Name = "dtpDateExecution" Then
                If Object.Equals(pnlDateExecution.BackColor, couleurVerr) Then
                    Me.pnlDateExecution.BackColor = colCheckFin
                    Me.chkDateExecution.BackColor = colCheckFin
                Else
                    Me.pnlDateExecution.BackColor = couleurVerr
                    Me.chkDateExecution.BackColor = couleurVerr
                End If
            ElseIf CType(ctl, System.Windows.Forms.Control).Name = "cboPaysBDF" Then
                If Object.Equals(Me.cboPaysBDF.BackColor, couleurVerr) Then
                    Me.cboPaysBDF.BackColor = colCheckFin
                Else
                    Me.cboPaysBDF.BackColor = couleurVerr
                End If
            ElseIf CType(ctl, System.Windows.Forms.Control).GetType().Name = "TextboxMontantEq" Then
                If Object.Equals(CType(Me.txtMontant.getTextbox(), DevExpress.XtraEditors.BaseEdit).BackColor, couleurVerr) Then
                    CType(Me.txtMontant.getTextbox(), DevExpress.XtraEditors.BaseEdit).BackColor = colCheckFin
                Else
                    CType(Me.txtMontant.getTextbox(), DevExpress.XtraEditors.BaseEdit).BackColor = couleurVerr
                End If
            ElseIf CType(ctl, System.Windows.Forms.Control).Name = "cbosCodeDest" OrElse CType(ctl, System.Windows.Forms.Control).Name = "cbosCompte" OrElse CType(ctl, System.Windows.Forms.Control).Name = "cbosBanque" Then
                Me.cbosCodeDest.BackColor = colFin
                Me.txtRaisonSociale.BackColor = colFin
                Me.txtAdresse1.BackColor = colFin
                Me.txtAdresse2.BackColor = colFin
                Me.txtMail.BackColor = colFin
                Me.cboCodePays.BackColor = colFin
                Me.txtReferenceDest.BackColor = colFin
                Me.cbosCompte.BackColor = colFin
                Me.txtIban2.BackColor = colFin
                Me.txtIban3.BackColor = colFin
                Me.txtIban4.BackColor = colFin
                Me.txtIban5.BackColor = colFin
                Me.txtIban6.BackColor = colFin
                Me.txtIban7.BackColor = colFin
                Me.txtIban8.BackColor = colFin
                Me.txtIban9.BackColor = colFin
                Me.txtIban10.BackColor = colFin
                Me.txtNomBanque.BackColor = colFin
                Me.txtCodeBic.BackColor = colFin
                Me.cboCodePaysBanque.BackColor = colFin
            ElseIf CType(ctl, System.Windows.Forms.Control).Name <> "txtCodeDest" Then
                Select Case CType(ctl, System.Windows.Forms.Control).GetType().Name
                    Case "CheckBox"
                    Case "CheckEdit"
                    Case "SimpleButton"
                    Case Else
                        CType(ctl, System.Windows.Forms.Control).BackColor = colFin
                End Select
            End If
        ElseIf Not (e.KeyCode = Keys.Enter OrElse e.KeyCode = Keys.Return) Then
            ' Only controls whose direct base type is named ComboBox are affected.
            If Me.ActiveControl.GetType().BaseType.Name = "ComboBox" Then blnActiverEventCboLeave = True
        End If
    End Sub
    Private Sub Form_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Character code 3 is what Ctrl+C produces, so copying from a combo box disarms
        ' blnActiverEventCboLeave again.
        Select Case Asc(e.KeyChar)
            Case 3
                If Me.ActiveControl.GetType().BaseType.Name = "ComboBox" Then blnActiverEventCboLeave = False
        End Select
    End Sub
    ''' <summary>
    ''' Decides how the destinataire part of a save proceeds. Existing records are checked for
    ''' edits, and new codes are matched against rows from the same or another company. The result
    ''' is an EtatEnregistrement value, or 0 when an existing destinataire has no changed field.
    ''' </summary>
    Private Function TestEnregistrerDESTINATAIRE() As Integer
        ' A False result is treated as a duplicate code and stops the save. The rest of the method
        ' works on objTableTemp as it is after this call.
        If Not DebitDirect.SDDTestPresenceBaseDestinataire(objTableTemp, blnIsB2b, intIdDest, cbosCodeDest.Text) Then
            Alerte1.AlerteAfficherMessage(EtatMsgBox.DoublonCode, "", "", "")
            Return EtatEnregistrement.EnregistrementAnnuler
        Else
            ' No rows means nothing matches the code, so the caller gets EnregistrementByPass.
            If objTableTemp.Rows.Count <> 0 Then
                If intIdDest <> -1 Then
                    Dim Iban As String = RecupererIban.Trim()
                    ' Non-string values such as SelectedValue, DateTime and Boolean are converted
                    ' to strings to build this array. Indexes must line up with donnees: 0 is the
                    ' code, 1 the company name, 2 and 3 the address, 4 the country, 5 the mail, 6
                    ' the reference, 7 the account and 8 the IBAN.
                    Dim donneesFormulaire() As String = {cbosCodeDest.Text, txtRaisonSociale.Text, txtAdresse1.Text, txtAdresse2.Text, cboCodePays.SelectedValue, txtMail.Text, txtReferenceDest.Text, cbosCompte.Text, Iban, txtNomBanque.Text, cboCodePaysBanque.SelectedValue, txtCodeBic.Text, txtMontant.getMontant(), txtReferencePaiement.Text, txtMotif1.Text, dtpDateExecution.DateTime, chkDateExecution.Checked, cboPaysBDF.SelectedValue, cboEco.SelectedValue}

                    ' Only the identity fields 0 to 6 are compared. The first difference triggers
                    ' the question and returns, so a second difference is never examined.
                    For i As Integer = 0 To 6
                        If donnees(i) <> donneesFormulaire(i) Then
                            Dim dr As DialogResult = Alerte1.AlerteAfficherMessage(EtatMsgBox.ValiderEnregistrement, "", "", "")
                            Me.Refresh()
                            Select Case dr
                                Case DialogResult.Yes
                                    ' Yes still needs the multi-company confirmation. Refusing it
                                    ' cancels the save.
                                    If General.GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, EtatMsgBox.ConfirmerModifRemplaceTous) = False Then
                                        Return EtatEnregistrement.EnregistrementAnnuler
                                    Else
                                        Return EtatEnregistrement.EnregistrementOK
                                    End If
                                ' No keeps the save pending, and the destinataire is not modified.
                                Case DialogResult.No
                                    Return EtatEnregistrement.EnregistrementEnAttente
                                Case Else
                                    Return EtatEnregistrement.EnregistrementAnnuler
                            End Select
                        End If
                    Next
                Else
                    '----	test s'il y a deja la meme reference du multi-societe. si oui
                    Dim strCriteres As String
                    ' Keeps only rows of the current company. For example, company 5 gives the
                    ' filter "SOC_CODE = 5", sorted by SOC_CODE.
                    strCriteres = "SOC_CODE = " & General.gintSocieteSelectionne & ""
                    Dim strOrderBy As String
                    strOrderBy = "SOC_CODE ASC"

                    Dim dr As DataRow() = objTableTemp.Select(strCriteres, strOrderBy, DataViewRowState.CurrentRows)

                    '---	si c'est des donnees qu'il faut modifier ou ajouter
                    If Not dr Is Nothing AndAlso dr.Length <> 0 Then

                        ' The code already exists for this company, so the user chooses whether to
                        ' replace it.
                        Dim drRep As DialogResult = Alerte1.AlerteAfficherMessage(EtatMsgBox.Remplacer, "", "", "")
                        Me.Refresh()
                        Select Case drRep
                            Case DialogResult.Yes
                                ' Yes locks the destinataire taken from the first row of
                                ' objTableTemp before confirming. If the lock fails, the user is
                                ' told the destinataire is locked and the save is cancelled.
                                If TurboDLL.BaseDeDonnees.ConnexionVerouiller(TurboDLL.General.gintIdUtilisateur, objTableTemp.Rows(0).Item("ID_DEST"), 0, General.gintSocieteSelectionne, -1, TurboDLL.General.ListeTypeElement.TYPE_DEST_SDD, 0, -1) = True Then
                                    If General.GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, EtatMsgBox.ConfirmerModifRemplaceTous) = False Then
                                        Return EtatEnregistrement.EnregistrementAnnuler
                                    Else
                                        intIdDest = objTableTemp.Rows(0).Item("ID_DEST")
                                        Return EtatEnregistrement.EnregistrementOK
                                    End If

                                Else
                                    Alerte1.AlerteAfficherMessage(EtatMsgBox.DestinataireVerrouille, "", "", "")
                                    Return EtatEnregistrement.EnregistrementAnnuler
                                End If
                            Case DialogResult.No
                                ' No reuses the matching row's ID_DEST without modifying it and
                                ' leaves the save pending.
                                Me.intIdDest = dr(0).Item("ID_DEST")
                                Return EtatEnregistrement.EnregistrementEnAttente
                            Case Else
                                Return EtatEnregistrement.EnregistrementAnnuler
                        End Select

                    Else
                        '---	il n'existe pas, tester s'il existe en virement pour toute societe
                        Dim drfirst As DataRow = objTableTemp.Rows(0)
                        ' The code exists only for another company. That company's name is looked
                        ' up for the message, and "(inconnue)" stays when SOC_CODE is null or no
                        ' SOCIETE row is found.
                        Dim nomsociete As String = "(inconnue)"
                        If Not IsDBNull(drfirst.Item("SOC_CODE")) Then
                            '---	la requete sql
                            Dim strSQL As String
                            ' CLng turns the stored company code into a plain number before it is
                            ' placed in the SQL text.
                            strSQL = "SELECT SOC_NOM from SOCIETE " _
                                     & "WHERE SOC_CODE = " & CLng(drfirst.Item("SOC_CODE")).ToString & ";"

                            Dim objTableSociete As DataTable = Nothing
                            objTableSociete = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSQL, TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)
                            If Not objTableSociete Is Nothing AndAlso objTableSociete.Rows.Count <> 0 Then
                                nomsociete = objTableSociete.Rows(0).Item("SOC_NOM")
                            End If

                        End If

                        ' The user is asked whether to extend the existing destinataire to the
                        ' current company. Any answer other than Yes cancels.
                        Dim drRep As MsgBoxResult = Alerte1.AlerteAfficherMessage(EtatMsgBox.ConfirmerMiseAJourSociete, nomsociete, "", "")
                        If drRep = MsgBoxResult.Yes Then
                            If TurboDLL.BaseDeDonnees.ConnexionVerouiller(TurboDLL.General.gintIdUtilisateur, objTableTemp.Rows(0).Item("ID_DEST"), 0, General.gintSocieteSelectionne, -1, TurboDLL.General.ListeTypeElement.TYPE_DEST_SDD, 0, -1) = True Then
                                If General.GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, EtatMsgBox.ConfirmerModifRemplaceTous) = False Then
                                    Return EtatEnregistrement.EnregistrementAnnuler
                                Else
                                    intIdDest = objTableTemp.Rows(0).Item("ID_DEST")
                                    ' Flags that the existing destinataire must also be attached
                                    ' to the selected company when the data is written.
                                    blnAjouterDestASocieteSelectionnee = True
                                    Return EtatEnregistrement.EnregistrementOK
                                End If
                            Else
                                Alerte1.AlerteAfficherMessage(EtatMsgBox.DestinataireVerrouille, "", "", "")
                                Return EtatEnregistrement.EnregistrementAnnuler
                            End If
                        Else
                            Return EtatEnregistrement.EnregistrementAnnuler
                        End If
                    End If
                End If
            Else
                Return EtatEnregistrement.EnregistrementByPass
            End If
        End If

        ' Reached only when an existing destinataire has fields 0 to 6 unchanged.
        Return 0

    End Function
    ''' <summary>
    ''' Decides how the bank account part of a save proceeds. An empty account name is skipped
    ''' silently. A known account is checked for edits, and a new name is matched by DOD_AGENCE in
    ''' objTableTemp. Every path that keeps an IBAN different from txtIban1 runs the IBAN duplicate
    ''' check first.
    ''' </summary>
    Private Function TestEnregistrerCompte() As Integer
        If cbosCompte.Text = "" Then
            Return EtatEnregistrement.EnregistrementIgnorerSansMsg
        End If

        Dim Iban As String = RecupererIban.Trim()
        If intIdCompte <> -1 Then
            ' The array has the same layout as in TestEnregistrerDESTINATAIRE. Indexes 7 to 9 are
            ' the account name, the assembled IBAN and the bank name.
            Dim donneesFormulaire() As String = {cbosCodeDest.Text, txtRaisonSociale.Text, txtAdresse1.Text, txtAdresse2.Text, cboCodePays.SelectedValue, txtMail.Text, txtReferenceDest.Text, cbosCompte.Text, Iban, txtNomBanque.Text, cboCodePaysBanque.SelectedValue, txtCodeBic.Text, txtMontant.getMontant(), txtReferencePaiement.Text, txtMotif1.Text, dtpDateExecution.DateTime, chkDateExecution.Checked, cboPaysBDF.SelectedValue, cboEco.SelectedValue}

            For i As Integer = 7 To 9
                If donnees(i) <> donneesFormulaire(i) Then
                    Dim dr As DialogResult = Alerte1.AlerteAfficherMessage(EtatMsgBox.ConfirmerModifierCetComptes, "", "", "")
                    Me.Refresh()
                    Select Case dr
                        Case DialogResult.Yes
                            If General.GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, EtatMsgBox.ConfirmerModifRemplaceTous) = False Then
                                Return EtatEnregistrement.EnregistrementAnnuler
                            Else
                                ' The duplicate IBAN check runs only when the trimmed IBAN from
                                ' RecupererIban differs from txtIban1's text. A False result
                                ' cancels the save.
                                If Iban <> txtIban1.Text Then
                                    If Not DebitDirect.SDDEnregistrerSiDoublonIban(Iban, intIdCompte, blnIsB2b) Then Return EtatEnregistrement.EnregistrementAnnuler
                                End If
                                Return EtatEnregistrement.EnregistrementOK
                            End If
                        Case DialogResult.No
                            Return EtatEnregistrement.EnregistrementEnAttente
                        Case Else
                            Return EtatEnregistrement.EnregistrementAnnuler
                    End Select
                End If
            Next
        Else
            ' objTableTemp is read here as left by earlier code. It is not queried again in this
            ' method.
            If objTableTemp.Rows.Count <> 0 Then
                '---	test s'il y a deja un compte avec la meme reference
                Dim strCriteres As String
                ' Doubling single quotes keeps the account name a valid DataTable filter literal.
                ' For example, O'Brien gives "DOD_AGENCE = 'O''Brien'".
                strCriteres = "DOD_AGENCE = '" & cbosCompte.Text.Replace("'", "''") & "'"
                Dim strOrderBy As String
                strOrderBy = "DOD_AGENCE"

                Dim dr As DataRow() = objTableTemp.Select(strCriteres, strOrderBy, DataViewRowState.CurrentRows)
                '---	si c'est des donnees qu'il faut modifier ou ajouter
                If Not dr Is Nothing AndAlso dr.Length <> 0 Then
                    Dim drRep As DialogResult = Alerte1.AlerteAfficherMessage(EtatMsgBox.ConfirmerModifierUnComptes, "", "", "")
                    Me.Refresh()
                    Select Case drRep
                        Case DialogResult.Yes
                            If General.GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, EtatMsgBox.ConfirmerModifRemplaceTous) = False Then
                                Return EtatEnregistrement.EnregistrementAnnuler
                            Else
                                '---	récupere l'id compte
                                intIdCompte = dr(0).Item("DOD_CODE")
                                ' intIdCompte has just been set to the matched DOD_CODE, so the
                                ' duplicate check is made against that account.
                                If Iban <> txtIban1.Text Then
                                    If Not DebitDirect.SDDEnregistrerSiDoublonIban(Iban, intIdCompte, blnIsB2b) Then Return EtatEnregistrement.EnregistrementAnnuler
                                End If
                                Return EtatEnregistrement.EnregistrementOK
                            End If
                        Case DialogResult.No
                            ' No reuses the existing account's id without modifying it and leaves
                            ' the save pending.
                            intIdCompte = dr(0).Item("DOD_CODE")
                            Return EtatEnregistrement.EnregistrementEnAttente
                        Case Else
                            Return EtatEnregistrement.EnregistrementAnnuler
                    End Select
                Else
                    ' The table has rows but none match this account name. After confirmation and
                    ' the IBAN check, EnregistrementByPass is returned, and intIdCompte is still
                    ' -1.
                    If General.GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, EtatMsgBox.ConfirmerModifRemplaceTous) = False Then
                        Return EtatEnregistrement.EnregistrementAnnuler
                    Else
                        If Iban <> txtIban1.Text Then
                            If Not DebitDirect.SDDEnregistrerSiDoublonIban(Iban, intIdCompte, blnIsB2b) Then Return EtatEnregistrement.EnregistrementAnnuler
                        End If
                        Return EtatEnregistrement.EnregistrementByPass
                    End If
                End If
            Else
                ' Empty table: only the IBAN check applies before EnregistrementByPass.
                If Iban <> txtIban1.Text Then
                    If Not DebitDirect.SDDEnregistrerSiDoublonIban(Iban, intIdCompte, blnIsB2b) Then Return EtatEnregistrement.EnregistrementAnnuler
                End If
                Return EtatEnregistrement.EnregistrementByPass
            End If
        End If
        ' Reached only when a known account has fields 7 to 9 unchanged.
        Return 0
    End Function
    ''' <summary>
    ''' Decides whether the debit itself is created or modified. intIdVir = -1 means creation.
    ''' Existing rows in objTableTemp require the user's confirmation first.
    ''' </summary>
    Private Function TestEnregistrerDebitDirect() As Integer
        ' A False presence test cancels the save through the final return.
        If TestPresenceBaseDebitDirect() Then
            '---	si donnees, qu'il faut supprimer et modifier
            If objTableTemp.Rows.Count <> 0 Then
                Dim dr As DialogResult = Alerte1.AlerteAfficherMessage(EtatMsgBox.ConfirmerModifParcoursComptes, "", "", "")
                Me.Refresh()
                Select Case dr
                    Case DialogResult.Yes
                        '----	si l'id virement est vide, c'est une creation, sinon c'est une modification
                        If intIdVir = -1 Then
                            Return EtatEnregistrement.EnregistrementCreer
                        Else
                            Return EtatEnregistrement.EnregistrementModifier
                        End If

                    ' No cancels. Any other answer leaves the Select and also reaches the final
                    ' cancel.
                    Case DialogResult.No
                        Return EtatEnregistrement.EnregistrementAnnuler
                End Select

            Else
                '----	si l'id virement est vide, c'est une creation, sinon c'est une modification
                If intIdVir = -1 Then
                    Return EtatEnregistrement.EnregistrementCreer
                Else
                    Return EtatEnregistrement.EnregistrementModifier
                End If

            End If
        End If
        Return EtatEnregistrement.EnregistrementAnnuler
    End Function
    ''' <summary>
    ''' Reports whether the ultimate debtor changed. EnregistrementOK is returned only when
    ''' gintUltimate is 1, a real debtor is selected and its text differs from donnees(19). Every
    ''' other case returns EnregistrementIgnorerSansMsg.
    ''' </summary>
    Private Function TestEnregistrerUltimateDebtor() As Integer
        Dim blnUltimate As Boolean = False
        Dim blnCbosDEST As Boolean = False
        If General.gintUltimate = 1 Then
            blnUltimate = True
        End If
        ' In VB a string compared with Nothing equals "", so an empty combo and the placeholder
        ' text both count as no selection.
        If cbosUltimateDebtor.Text = Nothing OrElse cbosUltimateDebtor.Text = "" OrElse
            cbosUltimateDebtor.Text = "- Sélectionnez un Destinataire final -" Then
            blnCbosDEST = False
        Else
            blnCbosDEST = True
        End If

        If blnUltimate = True And blnCbosDEST = True Then
            If cbosUltimateDebtor.Text = "" OrElse cbosUltimateDebtor.Text = "- Sélectionnez un Destinataire final -" Then
                Return EtatEnregistrement.EnregistrementIgnorerSansMsg
            End If

            Dim Iban As String = RecupererIban.Trim()
            ' This array has one more entry than in the other tests. Index 19 holds the ultimate
            ' debtor text, so donnees needs at least 20 entries here.
            Dim donneesFormulaire() As String = {cbosCodeDest.Text, txtRaisonSociale.Text, txtAdresse1.Text, txtAdresse2.Text, cboCodePays.SelectedValue, txtMail.Text, txtReferenceDest.Text, cbosCompte.Text, Iban, txtNomBanque.Text, cboCodePaysBanque.SelectedValue, txtCodeBic.Text, txtMontant.getMontant(), txtReferencePaiement.Text, txtMotif1.Text, dtpDateExecution.DateTime, chkDateExecution.Checked, cboPaysBDF.SelectedValue, cboEco.SelectedValue, cbosUltimateDebtor.Text}

            ' The loop covers only index 19 and runs once.
            For i As Integer = 19 To 19
                If donnees(i) <> donneesFormulaire(i) Then
                    Return EtatEnregistrement.EnregistrementOK
                End If
            Next
            Return EtatEnregistrement.EnregistrementIgnorerSansMsg
        End If
        Return EtatEnregistrement.EnregistrementIgnorerSansMsg
    End Function

End Class
