' Handles closing of the credit transfer entry form and the edits of its beneficiary, account,
' BIC, IBAN and bank-country fields. Closing with OK validates the fields and checks the BIC
' against the BPBICSEPA base. An unmatched BIC on a new entry can be rerouted to a domestic,
' European or international transfer object left in Me.Tag; otherwise the transfer is saved, and a
' new entry resets the form and keeps it open. Closing with Cancel compares the field values with
' stored arrays and can jump back into the save path. The flags blnActiverEventCboSelectChanged
' and blnActiverEventCboLeave gate the handlers so that updates made by code do not re-enter them.
Imports ControlUtil
Imports TurboDLL
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository

Partial Public Class FormCreditTransfert
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Enregistrer/Afficher la saisie"
    ''' <summary>
    ''' Me.Tag is cleared first, so after this handler Tag holds a transfer object only when the
    ''' user accepted a reroute prompt below.
    ''' </summary>
    Private Sub FormCreditTransfert_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Me.Tag = Nothing
        Dim intIdVirement As Integer
        If Me.DialogResult = DialogResult.OK Then
' Target of the GoTo in the Cancel branch. When the user answers Yes there, the whole OK path
' (validation, BIC check, save) runs from here within the same Closing call.
NouvelleSaisie:
            ' A zero result means the fields passed; any other value is shown as a message number
            ' and the form stays open.
            intIdVirement = TestValidationChamps()
            ' Nonzero result from TestValidationChamps: the value is passed to
            ' AlerteAfficherMessage as the message number and the close is cancelled.
            If intIdVirement <> 0 Then
                AlerteAfficherMessage(intIdVirement, "", "", "")
                e.Cancel = True
            Else
                Dim strRequeteBic As String = ""
                Dim tableBic As DataTable
                strRequeteBic = General.RequeteIsBicSEPABLE(txtCodeBic.Text)
                tableBic = New DataTable
                ' If the query returns Nothing, the whole reroute block is skipped and the code
                ' goes straight to Enregistrer; only an empty table counts as "BIC not found".
                tableBic = BaseDeDonnees.RecupererDonneesBase(strRequeteBic, BaseDeDonnees.ListeBDD.BPBICSEPA, True, Nothing, -1, Nothing, Nothing)
                If tableBic IsNot Nothing Then
                    If tableBic.Rows.Count = 0 Then
                        ' An existing transfer (intIdVir other than -1) whose BIC is not found is
                        ' refused with message 8727 and the form stays open; only new entries are
                        ' offered a reroute.
                        If intIdVir <> -1 Then
                            AlerteAfficherMessage(8727, "", "", "")
                            e.Cancel = True
                            Exit Sub
                        Else
                            ' Domestic is tested first, then European, and international is the
                            ' fallback with no test of its own. The first match wins, so
                            ' reordering these blocks changes which transfer kind is offered.
                            virementDomestique = New ClsVirementDomestique(Me)
                            If virementDomestique.IsDomestique Then
                                ' VB evaluates And before OrElse, so this reads (profile lacks the
                                ' right And profile management is on) OrElse company lacks the
                                ' right. A missing company right refuses even when profile
                                ' management is off.
                                If TurboDLL.AccesModules.AccesModule.Profil.Virement = False And TurboDLL.General.gblnGestionDesProfilsActivee = True OrElse TurboDLL.AccesModules.AccesModule.Societe.Virement = False Then
                                    AlerteAfficherMessage(8727, "", "", "")
                                    e.Cancel = True
                                Else
                                    ' Yes leaves the domestic object in Tag and lets the form
                                    ' close, No closes without it, and Cancel keeps the form open.
                                    ' The Exit Sub that follows means the SEPA transfer itself is
                                    ' never saved on this path.
                                    Select Case AlerteAfficherMessage(7202, "", "", "")
                                        Case MsgBoxResult.Yes
                                            Me.Tag = virementDomestique
                                            e.Cancel = False
                                        Case MsgBoxResult.No
                                            e.Cancel = False
                                        Case MsgBoxResult.Cancel
                                            e.Cancel = True
                                    End Select
                                End If
                                Exit Sub
                            Else
                                virementEuropeen = New ClsVirementEUR(Me)
                                If virementEuropeen.IsEuropeen Then
                                    If TurboDLL.AccesModules.AccesModule.Profil.VirementEuropeen = False And TurboDLL.General.gblnGestionDesProfilsActivee = True OrElse TurboDLL.AccesModules.AccesModule.Societe.VirementEuropeen = False Then
                                        AlerteAfficherMessage(8727, "", "", "")
                                        e.Cancel = True
                                    Else
                                        Select Case AlerteAfficherMessage(7203, "", "", "")
                                            Case MsgBoxResult.Yes
                                                Me.Tag = virementEuropeen
                                                e.Cancel = False
                                            Case MsgBoxResult.No
                                                e.Cancel = False
                                            Case MsgBoxResult.Cancel
                                                e.Cancel = True
                                        End Select
                                    End If
                                    Exit Sub
                                Else
                                    ' No IsXxx check is made here: any BIC that is neither
                                    ' domestic nor European lands in this branch.
                                    virementInternational = New ClsVirementINT(Me)
                                    If (TurboDLL.AccesModules.AccesModule.Profil.VirementInternational = False And TurboDLL.General.gblnGestionDesProfilsActivee = True OrElse TurboDLL.AccesModules.AccesModule.Societe.VirementInternational = False) Then
                                        AlerteAfficherMessage(8727, "", "", "")
                                        e.Cancel = True
                                    Else
                                        Select Case AlerteAfficherMessage(7204, "", "", "")
                                            Case MsgBoxResult.Yes
                                                Me.Tag = virementInternational
                                                e.Cancel = False
                                            Case MsgBoxResult.No
                                                e.Cancel = False
                                            Case MsgBoxResult.Cancel
                                                e.Cancel = True
                                        End Select
                                    End If
                                    Exit Sub
                                End If
                            End If
                        End If
                    End If
                End If
                ' A failed save keeps the form open with its data.
                If Not Enregistrer() Then
                    e.Cancel = True
                Else
                    ' When blnFromEcriture is set, the close goes ahead right after the save, with
                    ' no search-panel refresh and no reset for another entry.
                    If blnFromEcriture Then Exit Sub
                    ' The saved transfer's id is published in General.gintIdElementSelectionne
                    ' before the search panel is refreshed.
                    General.gintIdElementSelectionne = intIdVir
                    RechercheMAJPanelRecherche(False, Nothing, False, True)
                    ' For a new entry the form is rebuilt for another input: a fresh SEPA object,
                    ' refilled country and beneficiary combos, cleared fields, then pre-fill. The
                    ' close is then cancelled so the dialog stays open.
                    If blnNouveau Then
                        virementSEPA = New ClsVirementSEPA(Me, intIdCompte, intIdBenef, intIdBanque, -1)
                        VirementsInternationaux.VirementsInternationauxRemplirComboPays(objTableCodesPays, cboCodePays, Nothing, Nothing, Nothing, blnActiverEventCboSelectChanged, Nothing, Nothing)
                        ' With the filter checked, the beneficiary combo is refilled from
                        ' objTableBeneficiaire restricted to the cboFiltre selection; otherwise it
                        ' is refilled unfiltered from objTableCodesBenef.
                        If chkFiltre.Checked Then
                            SCTRemplirComboBenef(objTableBeneficiaire, cbosCodeBenef, blnActiverEventCboSelectChanged, chkFiltre.Checked, Me.cboFiltre.SelectedItem)
                        Else
                            SCTRemplirComboBenef(objTableCodesBenef, cbosCodeBenef, blnActiverEventCboSelectChanged, False, "")
                        End If
                        ViderChamps(True)
                        SauvegarderDonnees(False, False)

                        PreRemplirChampsCreditTransfert(virementSEPA, True)
                        ' Focus goes to the first field whose back colour is not couleurVerr:
                        ' beneficiary, then account, then the amount.
                        If Equals(cbosCodeBenef.BackColor, couleurVerr) Then
                            If Equals(cbosCompte.BackColor, couleurVerr) Then
                                txtMontant.Focus()
                            Else
                                Me.cbosCompte.Focus()
                            End If
                        Else
                            Me.cbosCodeBenef.Focus()
                        End If
                        ' annule l'event Closing.
                        e.Cancel = True
                    End If
                    RechercheMAJPanelRecherche(False, Nothing, False, True)
                End If
            End If

        ElseIf Me.DialogResult = DialogResult.Cancel Then
            ' Cancel path. The current values are gathered in a fixed order that must match the
            ' stored arrays: index 12 is the amount and 15 the execution date.
            Dim strRib As String = RecupererIban.Trim
            ' elems is a String array, so the SelectedValue objects, the DateTime and the Boolean
            ' are converted to strings when the array is built.
            Dim elems() As String = {cbosCodeBenef.Text, _
                                     txtRaisonSociale.Text, _
                                     txtAdresse1.Text, _
                                     txtAdresse2.Text, _
                                     cboCodePays.SelectedValue, _
                                     txtMail.Text, _
                                     txtReferenceBenef.Text, _
                                     cbosCompte.Text, _
                                     strRib, _
                                     txtNomBanque.Text, _
                                     cboCodePaysBanque.SelectedValue, _
                                     txtCodeBic.Text, _
                                     txtMontant.getMontant, _
                                     txtReferencePaiement.Text, _
                                     txtMotif1.Text, _
                                     dtpDateExecution.DateTime, _
                                     chkDateExecution.Checked, _
                                     cboPaysBDF.SelectedValue, _
                                     cboEco.SelectedValue}
            Dim intDeb As Integer
            intDeb = 0
            Dim intChampErreur As Integer = -1
            ' New transfer: every index except 15 is compared with donneesBase. Any difference
            ' gives message 7200, and the execution date is never compared.
            If intIdVir = -1 Then
                ' The loop runs over indexes 0 to 18, the 19 entries of elems.
                While intDeb <= 18
                    If intDeb = 12 Then
                        'gestion du montant
                        If donneesBase(intDeb) <> elems(intDeb) Then
                            intChampErreur = 7200
                            Exit While
                        End If
                    Else
                        If intDeb <> 15 AndAlso donneesBase(intDeb) <> elems(intDeb) Then
                            intChampErreur = 7200
                            Exit While
                        End If
                    End If
                    intDeb += 1
                End While
            Else
                ' Existing transfer, compared with donnees. The amount (12) gives 7115, the date
                ' (15) gives 7115 unless the stored date is empty, and any other field gives 7108.
                ' Example: only txtMotif1 changed, so indexes 0 to 13 match and index 14 sets
                ' 7108.
                While intDeb <= 18
                    If intDeb = 12 Then
                        'gestion du montant
                        If donnees(intDeb) <> elems(intDeb) Then
                            intChampErreur = 7115
                            Exit While
                        End If
                    ElseIf intDeb = 15 Then
                        If (donnees(15) = "" OrElse donnees(15) = elems(15)) Then
                        Else
                            intChampErreur = 7115
                            Exit While
                        End If
                    Else
                        If donnees(intDeb) <> elems(intDeb) Then
                            intChampErreur = 7108
                            Exit While
                        End If
                    End If
                    intDeb += 1
                End While
            End If
            ' The loop stops at the first difference, so at most one message is shown. If nothing
            ' differs, the close goes ahead silently.
            If intChampErreur <> -1 Then
                Dim resultat As MsgBoxResult = AlerteAfficherMessage(intChampErreur, "", "", "")
                Me.Refresh()
                ' Yes saves through the OK path via the label, No lets the form close without
                ' saving, and any other answer keeps the form open with focus on the beneficiary.
                Select Case resultat
                    Case MsgBoxResult.Yes
                        GoTo NouvelleSaisie
                    Case MsgBoxResult.No
                    Case Else
                        e.Cancel = True
                        Me.cbosCodeBenef.Focus()
                End Select
            End If
        End If
        ' Reset at the end of every pass, including passes where the close was cancelled after a
        ' new entry was saved.
        blnNouveau = False

    End Sub
#End Region

    ''' <summary>
    ''' Runs only while blnActiverEventCboSelectChanged is True, and turns off the Leave handler so
    ''' a selection is not processed a second time when focus leaves.
    ''' </summary>
    Private Sub cbosCodeBenef_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosCodeBenef.SelectedIndexChanged
        If blnActiverEventCboSelectChanged = True Then
            blnActiverEventCboLeave = False
            blnAjouterBenefASocieteSelectionnee = False
            ' Fields are cleared when nothing is selected or, with the filter off and at least two
            ' items, when the last item is picked. Example: with 5 items, index 4 clears the form
            ' and index 3 loads a beneficiary.
            If (cbosCodeBenef.SelectedIndex = -1) OrElse (Not chkFiltre.Checked AndAlso (cbosCodeBenef.Items.Count >= 2 And cbosCodeBenef.SelectedIndex = cbosCodeBenef.Items.Count - 1)) Then
                ViderChamps(True)
                blnActionChkFiltre = False
                chkFiltre.Checked = False
                SauvegarderDonnees(False, False)
            Else
                ' Si la fiche n'est pas verrouillée par l'utilisateur le blnModifAutorisee sera mis à True automatiquement
                blnModifAutorisee = BaseDeDonnees.ConnexionVerouillerDeverouillerElement(TurboDLL.General.gintIdUtilisateur, cbosCodeBenef.SelectedValue, intIdBenef, 0, 0, Global.SuiteEntreprise.General.gintSocieteSelectionne, 0, 0, ListeTypeElement.TYPE_BENEF_SCT, -1, -1)
                If blnModifAutorisee Then
                    ViderChamps(False)
                    ' A nonzero result from RemplirChampsBenef saves and jumps to the end,
                    ' skipping the second lock call and the combo resync below.
                    Dim intTag As Integer = RemplirChampsBenef(cbosCodeBenef.SelectedValue)
                    If intTag <> 0 Then
                        SauvegarderDonnees(False, False)
                        GoTo FinSelectionBenef
                    End If
                    ' Called again after the fill, with intIdBenef and the selected value in the
                    ' opposite argument positions from the first call.
                    blnModifAutorisee = BaseDeDonnees.ConnexionVerouillerDeverouillerElement(TurboDLL.General.gintIdUtilisateur, intIdBenef, cbosCodeBenef.SelectedValue, 0, 0, Global.SuiteEntreprise.General.gintSocieteSelectionne, 0, 0, ListeTypeElement.TYPE_BENEF_SCT, -1, -1)
                Else
                    AlerteAfficherMessage(8602, "", "", "")
                End If
                ' The combo is set back to intIdBenef with the selection event off so the
                ' assignment does not re-enter this handler. When the lock was refused, intIdBenef
                ' is unchanged and the previous beneficiary reappears.
                blnActiverEventCboSelectChanged = False
                cbosCodeBenef.SelectedValue = intIdBenef
                If intIdBenef = -1 Then cbosCodeBenef.ResetText()
                blnActiverEventCboSelectChanged = True
                Me.cbosCodeBenef.Focus()
            End If
FinSelectionBenef:
            If (Not chkFiltre.Checked) AndAlso cbosCodeBenef.Focused Then
                cbosCodeBenef.SelectionStart = cbosCodeBenef.Text.Length
            End If
            ' With gintUltimate at 1, the ultimate creditor combo is refilled for the current
            ' beneficiary and, when it has more than one item, index 1 is preselected rather than
            ' index 0.
            If General.gintUltimate = 1 Then
                SCTRemplirComboUltimateCreditorBenef(objTableCodesUltimateCreditor, cbosUltimateCreditor, blnActiverEventCboSelectChanged, False, "", intIdBenef)
                cbosUltimateCreditor.ResetText()
                If Me.cbosUltimateCreditor.Items.Count > 1 Then Me.cbosUltimateCreditor.SelectedIndex = 1
            End If
        End If
    End Sub

    ''' <summary>
    ''' Acts only while blnActiverEventCboLeave is still True, meaning no selection was handled
    ''' since it was set, and clears it so the logic runs once. Empty text or "Nouveau....." resets
    ''' the form. Any other typed text starts a new beneficiary: locks are released, intIdBenef
    ''' becomes -1 and focus moves to the company name.
    ''' </summary>
    Private Sub cbosCodeBenef_leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosCodeBenef.Leave
        If blnActiverEventCboLeave = True Then
            blnActiverEventCboLeave = False
            blnAjouterBenefASocieteSelectionnee = False
            If cbosCodeBenef.Text = "" Or cbosCodeBenef.Text = "Nouveau....." Then
                ViderChamps(True)
                blnActionChkFiltre = False
                chkFiltre.Checked = False
                SauvegarderDonnees(False, False)
            Else
                ViderChamps(False)
                BaseDeDonnees.ConnexionLiberrerElements(TurboDLL.General.gintIdUtilisateur, True)
                intIdBenef = -1
                txtRaisonSociale.Focus()
                SauvegarderDonnees(False, False)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as the beneficiary combo. The last item, with the filter off and at least two
    ''' items, or no selection clears the account fields; any other index loads that account.
    ''' </summary>
    Private Sub cbosCompte_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosCompte.SelectedIndexChanged
        If blnActiverEventCboSelectChanged = True Then
            blnActiverEventCboLeave = False
            If (cbosCompte.SelectedIndex = -1) OrElse (Not chkFiltre.Checked AndAlso (cbosCompte.Items.Count >= 2 And cbosCompte.SelectedIndex = cbosCompte.Items.Count - 1)) Then
                ViderChampsCompte(True, True)
                SauvegarderDonnees(True, False)
            Else
                RemplirChampsCompte(cbosCompte.SelectedIndex)
                SauvegarderDonnees(True, False)
            End If
            If (Not chkFiltre.Checked) AndAlso cbosCompte.Focused Then
                cbosCompte.SelectionStart = cbosCompte.Text.Length
            End If
        End If
        ' Recomputed on every call, even when the selection event is disabled. It stays -1 unless
        ' the selected item is a DataRowView, and Integer.TryParse leaves 0 when DOB_CODE does not
        ' parse.
        intDodCodeSelectionne = -1
        If Not IsNothing(cbosCompte) AndAlso Not IsNothing(Me.cbosCompte.SelectedItem) Then
            If TypeOf Me.cbosCompte.SelectedItem Is DataRowView Then
                Dim drv As DataRowView
                drv = Me.cbosCompte.SelectedItem
                Integer.TryParse(drv.Item("DOB_CODE"), intDodCodeSelectionne)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Empty or "Nouveau....." text on leave clears the account fields and the manual-domiciliation
    ''' flag.
    ''' </summary>
    Private Sub cbosCompte_leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosCompte.Leave
        If blnActiverEventCboLeave = True Then
            blnActiverEventCboLeave = False
            If cbosCompte.Text = "" Or cbosCompte.Text = "Nouveau....." Then
                blnEditionManuelleDom = False
                ViderChampsCompte(True, True)
                SauvegarderDonnees(True, False)
            End If
        End If
        ' Any non-empty account text sets blnEditionManuelleDom, which stops calculerDomiciliation
        ' from overwriting the account name later.
        If Not TurboDLL.General.IsEmpty(cbosCompte.Text, True) Then blnEditionManuelleDom = True
    End Sub


    Private Sub txtNomBanque_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtNomBanque.EditValueChanged
        ' Every apostrophe typed in the bank name is replaced by a space as soon as it is entered.
        txtNomBanque.Text = txtNomBanque.Text.Replace("'", " ")
    End Sub

    ''' <summary>
    ''' Tied to the Leave gate, so lookups are not triggered while that flag is off. Typing reaches
    ''' the two standard BIC lengths, 8 or 11, and runs the same lookup as leaving the field;
    ''' emptying the field clears the bank name.
    ''' </summary>
    Private Sub txtCodeBic_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtCodeBic.EditValueChanged
        If blnActiverEventCboLeave = False Then Exit Sub
        If txtCodeBic.Text.Length = 8 OrElse txtCodeBic.Text.Length = 11 Then
            txtCodeBic_Leave(sender, e)
        ElseIf txtCodeBic.Text.Length = 0 Then
            txtNomBanque.ResetText()
        End If
    End Sub

    ''' <summary>
    ''' Each leave recomputes the bank name and domiciliation from the BIC, then runs the bank
    ''' lookup, the SEPA-ability check and the BIC/IBAN consistency check, in that order.
    ''' </summary>
    Private Sub txtCodeBic_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodeBic.Leave
        Dim strBicFull As String = txtCodeBic.Text
        ' si longueur = 11 : neutraliser les 3 derniers caractères
        If Mid(strBicFull.ToUpper(), 9, 3) = "XXX" Then strBicFull = Mid(strBicFull, 1, 8)
        ' lancer le remplissage du nom de la banque
        txtNomBanque.Text = TurboDLL.General.GetAgenceFromCodeBic(strBicFull)
        calculerDomiciliation(txtNomBanque.Text)

        General.GeneralRecupererBanqueInt("SCT", strBicFull, objTableCodesBanques, strLibelleBanqueInitial, Nothing, Nothing, Nothing, cboCodePaysBanque, blnMajBanque, intIdBanque, blnActiverEventCboSelectChanged, True, Nothing, Nothing)
        General.GeneraltextCodeBicSepable("SCT", txtCodeBic, ErrorProvider1)
        General.GeneralControlerBicIban(lblIBAN, strBicFull, RecupererIban, ErrorProvider1)
    End Sub

    ''' <summary>
    ''' Proposes the account name from the bank name, unless the form is in modification mode or the
    ''' user has typed the account name.
    ''' </summary>
    Private Sub calculerDomiciliation(ByVal strNomBanque As String)
        ' C'est ici que se fait le calcul de la Domiciliation 
        If blnIsModif Then Exit Sub
        ' si blnEditionManuelle est vrai on ne fait rien sur la décision du user.
        If blnEditionManuelleDom Then Exit Sub

        Dim i As Integer = 1
        Dim strNomBase As String = strNomBanque

        ' Makes the domiciliation unique. For example, if "BANQUE A" exists, the name becomes
        ' CutString("BANQUE A", 65) & "001", and each further clash tries the next counter.
        While listeDomiciliations.Contains(strNomBanque)
            ' The counter is padded to three digits only, so a thousandth clash appends "1000".
            strNomBanque = TurboDLL.General.CutString(strNomBase, 65) & i.ToString.PadLeft(3, "0"c)
            i += 1
        End While

        Me.cbosCompte.Text = strNomBanque
        ' Runs only when the beneficiary table has rows and a DOB_AGENCE column, and writes only
        ' when the selected item is a row of that same table.
        If objTableBeneficiaire IsNot Nothing AndAlso objTableBeneficiaire.Rows.Count > 0 AndAlso objTableBeneficiaire.Columns.Contains("DOB_AGENCE") Then
            blnActiverEventCboSelectChanged = False
            ' Writes the name back to the row of the selected account item, with the selection
            ' event off so the write cannot re-enter.
            If TypeOf Me.cbosCompte.SelectedItem Is DataRowView AndAlso DirectCast(Me.cbosCompte.SelectedItem, DataRowView).Row.Table Is objTableBeneficiaire Then
                DirectCast(Me.cbosCompte.SelectedItem, DataRowView).Row("DOB_AGENCE") = strNomBanque
            End If
            blnActiverEventCboSelectChanged = True
        End If
    End Sub

    ''' <summary>
    ''' The bank chooser is opened pre-filtered on the bank country when one is selected. After the
    ''' dialog, its Tag carries the chosen BIC.
    ''' </summary>
    Private Sub btnListeBanques_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnListeBanques.Click
        Dim frmC As FormChoixBanque
        If TransformeCStr(Me.cboCodePaysBanque.SelectedValue, False, True) <> "" Then
            frmC = New FormChoixBanque("SCT", Me.cboCodePaysBanque.SelectedValue)
        Else
            frmC = New FormChoixBanque("SCT", Nothing)
        End If
        frmC.ShowDialog()
        ' A Nothing Tag compares equal to "" in VB, so closing the chooser without a choice
        ' changes nothing.
        If DirectCast(frmC.Tag, String) <> "" Then
            txtCodeBic.Text = frmC.Tag
            ' intIdBanque is reset before the lookup. The account text is filled from
            ' strLibelleBanqueInitial only when no account is selected, and the label is then
            ' cleared so it is not reused.
            intIdBanque = -1
            General.GeneralRecupererBanqueInt("SCT", txtCodeBic.Text, objTableCodesBanques, strLibelleBanqueInitial, Nothing, Nothing, Nothing, cboCodePaysBanque, blnMajBanque, intIdBanque, blnActiverEventCboSelectChanged, False, Nothing, Nothing)
            If cbosCompte.SelectedValue Is Nothing Then cbosCompte.SelectedText = strLibelleBanqueInitial
            General.GeneraltextCodeBicSepable("SCT", txtCodeBic, ErrorProvider1)
            General.GeneralControlerBicIban(lblIBAN, txtCodeBic.Text, RecupererIban, ErrorProvider1)
            strLibelleBanqueInitial = Nothing
        End If
        ' Disposed explicitly because a form shown with ShowDialog is not disposed when it closes.
        frmC.Dispose()
    End Sub

    Private Sub pnlIban_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlIban.Leave
        ' A BIC is derived from the IBAN only when the BIC field is empty; a typed BIC is never
        ' overwritten. The pair is checked in both cases.
        If txtCodeBic.Text = "" Then txtCodeBic.Text = TurboDLL.General.GetBicFromIban(RecupererIban)
        General.GeneralControlerBicIban(lblIBAN, txtCodeBic.Text, RecupererIban, ErrorProvider1)
    End Sub

    Private Sub cboCodePaysBanque_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCodePaysBanque.SelectedIndexChanged
        If blnActiverEventCboSelectChanged = True Then
            ' With the selection event enabled, the IBAN/BBAN panel is reformatted for the new
            ' bank country and its first field is seeded with the country code.
            General.GeneralFormaterChampsIbanBban(pnlIbanBban, cboCodePaysBanque.SelectedValue, "")
            General.GeneralMontrerChampsIbanBban(pnlIbanBban, cboCodePaysBanque.SelectedValue, 1, "")
            txtIban1.Text = cboCodePaysBanque.SelectedValue
        End If

        ' Runs whatever the event gate. Nothing happens for index -1 or 0. FR beneficiary with FR
        ' bank gives the plain labels. Otherwise a bank country found in strListePaysUE needs an
        ' amount above 50000 for the starred labels, and any other country above 12500. Example:
        ' 20000 to an EU country leaves the labels as they were.
        If cboCodePays.SelectedIndex = -1 Or cboCodePays.SelectedIndex = 0 Then
            'rien
        ElseIf (TransformeCStr(cboCodePays.SelectedValue, False, True) = "FR") AndAlso (TransformeCStr(cboCodePaysBanque.SelectedValue, False, True) = "FR") Then
            lblPaysBDF.Text = "Pays"
            lblCodeEco.Text = "Code économique"
        Else
            If InStr(strListePaysUE, Me.cboCodePaysBanque.SelectedValue) > 0 Then
                If txtMontant.getMontantBrutDouble > 50000 Then
                    lblPaysBDF.Text = "Pays *"
                    lblCodeEco.Text = "Code économique *"
                End If
            ElseIf txtMontant.getMontantBrutDouble > 12500 Then
                lblPaysBDF.Text = "Pays *"
                lblCodeEco.Text = "Code économique *"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Key-down on IBAN fields 3 to 9 goes to GeneralRIBSelectionChampPrecedent, and key-up on
    ''' fields 2 to 10 goes to GeneralRIBSelectionChampSuivant; the sender identifies which field
    ''' raised the key.
    ''' </summary>
    Private Sub IbanBban_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtIban3.KeyDown, txtIban4.KeyDown, txtIban5.KeyDown, txtIban6.KeyDown, txtIban7.KeyDown, txtIban8.KeyDown, txtIban9.KeyDown
        General.GeneralRIBSelectionChampPrecedent(sender, e)
    End Sub

    Private Sub IbanBban_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtIban2.KeyUp, txtIban3.KeyUp, txtIban4.KeyUp, txtIban5.KeyUp, txtIban6.KeyUp, txtIban7.KeyUp, txtIban8.KeyUp, txtIban9.KeyUp, txtIban10.KeyUp
        General.GeneralRIBSelectionChampSuivant(sender, e)
    End Sub


End Class
