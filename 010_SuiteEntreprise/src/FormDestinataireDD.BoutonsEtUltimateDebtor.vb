' Event handlers for a direct-debit recipient form: bank lookup from the BIC or IBAN, mandate and
' group grid rows, recipient and bank-account records, and the optional ultimate-debtor block.
' Most handlers pass the shared form fields (bank table, bank id, country combo, the pending grid
' row handles) into helpers on General, DebitDirect or Alerte1, then call SauvegarderDonnees. The
' flag blnActiverEventCboSelectChanged is set to False around every programmatic combo change so
' the SelectedIndexChanged handlers here skip that change. Each handler must set it back to True
' afterwards, or later user selections are ignored.
Imports ControlUtil
Imports TurboDLL
Imports System.Windows.Forms
Imports DevExpress.XtraLayout
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraBars
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraRichEdit.Commands
Imports DevExpress.XtraRichEdit.Model
Imports System.Net.Mail
Imports DevExpress.XtraEditors.Repository
Imports System.Data.SqlClient

Partial Public Class FormDestinataireDD
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' When focus leaves the BIC box, this looks up the bank name and fills the account name from
    ''' it. It then reloads the bank record, applies the SEPA BIC check and cross-checks the BIC
    ''' against the IBAN. All later steps use the trimmed BIC, not the raw text.
    ''' </summary>
    Private Sub txtCodeBic_Leave(sender As Object, e As EventArgs) Handles txtCodeBic.Leave
        Dim strCodeBicControle As String = txtCodeBic.Text
        ' "XXX" in characters 9 to 11 is the standard branch code for a bank's main office. Such
        ' an 11-character code is cut to its first 8 characters so both spellings map to the same
        ' bank.
        If Mid(strCodeBicControle.ToUpper, 9, 3) = "XXX" Then
            strCodeBicControle = Mid(strCodeBicControle, 1, 8)
        End If
        ' The name is written to txtNomBanque before calculerDomiciliation reads it back as the
        ' basis for the account name.
        txtNomBanque.Text = TurboDLL.General.GetAgenceFromCodeBic(strCodeBicControle)
        calculerDomiciliation(txtNomBanque.Text)
        ' The True argument here differs from the False passed after a pick in
        ' btnListeBanques_Click. The by-reference fields (bank table, initial label, update flag,
        ' bank id, event flag) may be changed by this call.
        General.GeneralRecupererBanqueInt("SDD", strCodeBicControle, objTableCodesBanques, strLibelleBanqueInitial, Nothing, Nothing, Nothing, cboCodePaysBanque, blnMajBanque, intIdBanque, blnActiverEventCboSelectChanged, True, Nothing, Nothing)
        General.GeneraltextCodeBicSepable("SDD", txtCodeBic, ErrorProvider1)
        General.GeneralControlerBicIban(lblIban1, strCodeBicControle, RecupererIban(), ErrorProvider1)
    End Sub

    ''' <summary>
    ''' Proposes an account name from the bank name, only when a new record is being entered and the
    ''' user has not typed an account name by hand.
    ''' </summary>
    Private Sub calculerDomiciliation(ByVal strNomBanque As String)
        Dim index As Integer
        If blnIsModif = False Then
            If blnEditionManuelleDom = False Then
                index = 1
                ' The loop repeats until the candidate is not in listeDomiciliations. Each pass
                ' takes CutString of the current candidate at 65 and appends the counter padded to
                ' three digits. For example, the first pass appends "001".
                While listeDomiciliations.Contains(strNomBanque)
                    strNomBanque = CutString(strNomBanque, 65) & index.ToString.PadLeft(3, "0")
                    index = index + 1
                End While
                ' An account name already in the combo is kept; the proposal only fills an empty
                ' one. The leave handler still runs in both cases, with no sender or arguments.
                If cbosCompte.Text = "" Then cbosCompte.Text = strNomBanque
                cbosCompte_leave(Nothing, Nothing)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the bank picker, limited to the selected bank country when one is chosen. It then
    ''' applies the chosen BIC the same way the BIC box's Leave handler does.
    ''' </summary>
    Private Sub btnListeBanques_Click(sender As Object, e As EventArgs) Handles btnListeBanques.Click
        Dim objFct As FormChoixBanque
        ' TransformeCStr turns a null selection into an empty string, which makes the picker open
        ' without a country filter.
        If TurboDLL.General.TransformeCStr(cboCodePaysBanque.SelectedValue, False, True) <> "" Then
            objFct = New FormChoixBanque("SDD", cboCodePaysBanque.SelectedValue)
        Else
            objFct = New FormChoixBanque("SDD", Nothing)
        End If
        objFct.ShowDialog()
        ' The picker returns its choice through Tag. An empty Tag, meaning nothing was picked,
        ' leaves all fields unchanged.
        If DirectCast(objFct.Tag, String) <> "" Then
            txtCodeBic.Text = objFct.Tag
            ' The bank id is reset to -1 before the lookup so the id of the previously shown bank
            ' is not reused for the new BIC.
            intIdBanque = -1
            General.GeneralRecupererBanqueInt("SDD", txtCodeBic.Text, objTableCodesBanques, strLibelleBanqueInitial, Nothing, Nothing, Nothing, cboCodePaysBanque, blnMajBanque, intIdBanque, blnActiverEventCboSelectChanged, False, Nothing, Nothing)
            ' When no existing account is selected, the bank label returned by the lookup becomes
            ' the account text. The label is then cleared so it is not reused later.
            If cbosCompte.SelectedValue Is Nothing Then cbosCompte.SelectedText = strLibelleBanqueInitial
            General.GeneraltextCodeBicSepable("SDD", txtCodeBic, ErrorProvider1)
            General.GeneralControlerBicIban(lblIban1, txtCodeBic.Text, RecupererIban(), ErrorProvider1)
            strLibelleBanqueInitial = Nothing
        End If
        ' The dialog is disposed explicitly because ShowDialog does not dispose the form on close.
        objFct.Dispose()
    End Sub

    ''' <summary>
    ''' A BIC is derived from the IBAN only when the BIC box is empty, so a BIC the user typed is
    ''' never overwritten. The cross-check then runs in both cases.
    ''' </summary>
    Private Sub pnlIban_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlIban.Leave
        If txtCodeBic.Text = "" Then
            txtCodeBic.Text = TurboDLL.General.GetBicFromIban(RecupererIban())
        End If
        General.GeneralControlerBicIban(lblIban1, txtCodeBic.Text, RecupererIban(), ErrorProvider1)
    End Sub

    ''' <summary>
    ''' Reformats and shows the IBAN/BBAN input fields for the newly chosen bank country. It also
    ''' puts the country value in the first IBAN segment. It does nothing while the event flag is
    ''' off.
    ''' </summary>
    Private Sub cboCodePaysBanque_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboCodePaysBanque.SelectedIndexChanged
        If blnActiverEventCboSelectChanged = True Then
            General.GeneralFormaterChampsIbanBban(pnlIbanBban, cboCodePaysBanque.SelectedValue, "")
            General.GeneralMontrerChampsIbanBban(pnlIbanBban, cboCodePaysBanque.SelectedValue, 1, "")
            txtIban1.Text = cboCodePaysBanque.SelectedValue
        End If
    End Sub

    ''' <summary>
    ''' Navigation between IBAN segments goes two ways. KeyDown on segments 3 to 9 can move focus
    ''' back one box, and KeyUp on segments 2 to 8 can move it forward.
    ''' </summary>
    Private Sub Rib_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtIban3.KeyDown, txtIban4.KeyDown, txtIban5.KeyDown, txtIban6.KeyDown, txtIban7.KeyDown, txtIban8.KeyDown, txtIban9.KeyDown
        General.GeneralRIBSelectionChampPrecedent(sender, e)
    End Sub

    Private Sub Rib_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtIban3.KeyUp, txtIban4.KeyUp, txtIban5.KeyUp, txtIban6.KeyUp, txtIban7.KeyUp, txtIban8.KeyUp, txtIban2.KeyUp
        General.GeneralRIBSelectionChampSuivant(sender, e)
    End Sub

#Region "boutons groupe"
    ''' <summary>
    ''' An editable DEST_REPERE column with a recorded row handle means a group row added earlier is
    ''' still unfinished. Message 5314 is shown instead of adding another row. Focus returns to
    ''' DEST_REPERE in both cases.
    ''' </summary>
    Private Sub btnAssocierGroupe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAssocierGroupe.Click

        If colGridViewGroupeDEST_REPERE.OptionsColumn.AllowEdit = True AndAlso intRowHandle2 <> -1 Then
            Alerte1.AlerteAfficherMessage(5314, "", "", "")
        Else
            AfficherPanelGroupeVide(False)
            AjouterLigneAuGroupe()
            ' The data-source index of the focused row is converted back to a row handle and
            ' stored. This marks the new row as pending until it is dissociated.
            intRowHandle2 = GridViewGroupe.GetRowHandle(GridViewGroupe.GetDataSourceRowIndex(GridViewGroupe.FocusedRowHandle))
            colGridViewGroupeDEST_REPERE.OptionsColumn.AllowEdit = True
        End If
        FocuserLaGrilleGroupe("DEST_REPERE")
    End Sub

    ''' <summary>
    ''' Clearing the pending handle and locking DEST_REPERE again lets the next association add a
    ''' row. UpdateCurrentRow commits the deletion before the row count is read.
    ''' </summary>
    Private Sub btnDissocierGroupe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDissocierGroupe.Click
        intRowHandle2 = -1
        GridViewGroupe.DeleteSelectedRows()
        GridViewGroupe.UpdateCurrentRow()
        If GridViewGroupe.RowCount > 0 Then
            ' The last remaining row is selected. With no rows left, the empty-group panel is
            ' shown instead.
            SelectionnerLigneOuCelluleGroupe((GridViewGroupe.RowCount - 1), "")
            AfficherPanelGroupeVide(False)
        Else
            AfficherPanelGroupeVide(True)
        End If
        colGridViewGroupeDEST_REPERE.OptionsColumn.AllowEdit = False
    End Sub

    ''' <summary>
    ''' Adds a mandate row only if the focused row already has a reference and the licence limit on
    ''' mandates is not reached.
    ''' </summary>
    Private Sub btnAssocierMandat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAssocierMandat.Click
        Dim i As Integer
        ' A focused row with an empty MANDAT_REF is an unfinished row. The same message 5314 as
        ' for groups blocks adding another.
        If GridViewMandat.RowCount > 0 AndAlso TurboDLL.General.TransformeCStr(GridViewMandat.GetFocusedRowCellValue(GridViewMandat.Columns("MANDAT_REF")), False, True) = "" Then
            Alerte1.AlerteAfficherMessage(5314, "", "", "")
            Exit Sub
        End If
        i = Acceuil.GetLimiteMandat
        ' A limit of 0 or less means no limit. Otherwise the MANDAT rows in the debit-direct
        ' database are counted. For example, with a limit of 50, a count of 50 blocks the add and
        ' message 89780 shows the limit.
        If i > 0 AndAlso i <= TurboDLL.General.TransformeCInt(BaseDeDonnees.RecupererDonneesDataRow("SELECT COUNT(ID_MANDAT) FROM MANDAT", AccesModules.ListeModule.ModuleSEPADebitDirect.BDD(), Nothing, True, -1, Nothing, Nothing)(0), 0D) Then
            Alerte1.AlerteAfficherMessage(89780, i, "", "")
            Exit Sub
        End If
        AfficherPanelMandatVide(False)
        AjouterLigneAuMandat()
        colMANDAT_REF.OptionsColumn.AllowEdit = True
        ' The mandate list offered in the group grid is refilled so it matches the mandate rows
        ' after the change.
        sub_GrilleGroupe_RemplirComboMandat(-1, "")
    End Sub

    ''' <summary>
    ''' Removes the focused mandate row. A row with a reference is refused with message 8158 when
    ''' fct_VerifMandatInBDD returns True. Groups attached to the reference are deleted first. A row
    ''' with no reference is deleted without either check.
    ''' </summary>
    Private Sub btnDissocierMandat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDissocierMandat.Click
        Dim mandatRef As String = Nothing
        If GridViewMandat.GetFocusedRowCellValue("MANDAT_REF") IsNot Nothing AndAlso GridViewMandat.GetFocusedRowCellValue("MANDAT_REF").ToString <> Nothing Then
            mandatRef = GridViewMandat.GetFocusedRowCellValue("MANDAT_REF")

            If fct_VerifMandatInBDD(mandatRef) = True Then
                Alerte1.AlerteAfficherMessage(8158, "", "", "")
                Exit Sub
            End If

            If fct_VerifMandatInTableGroupe(mandatRef) = True Then
                fct_SupprimerGroupeAttache(mandatRef)
            End If

        End If
        ' The pending mandate row is cleared before deletion, the same way as for groups.
        intRowHandleMandat = -1
        GridViewMandat.DeleteSelectedRows()


        If GridViewMandat.RowCount > 0 Then
            SelectionnerLigneOuCelluleMandat((GridViewMandat.RowCount - 1), "")
            AfficherPanelMandatVide(False)
        Else
            ' The dissociate button is disabled only when no mandate row is left. Re-enabling it
            ' happens outside this handler.
            btnDissocierMandat.Enabled = False
            AfficherPanelMandatVide(True)
        End If
        colMANDAT_REF.OptionsColumn.AllowEdit = False
        sub_GrilleGroupe_RemplirComboMandat(-1, "")
    End Sub
#End Region

    ''' <summary>
    ''' Only sets the state for the next record: new-record mode, the New button enabled, and the
    ''' account name back to automatic.
    ''' </summary>
    Private Sub btnEnrEtNouveau_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEnrEtNouveau.Click
        blnNouveau = True
        btnNouveauDEST.Enabled = True
        blnEditionManuelleDom = False
    End Sub

    Private Sub btnSupprimerDEST_Click(sender As Object, e As EventArgs) Handles btnSupprimerDEST.Click
        ' SDDSupprimerDestinataire returns True only when the deletion happened. Only then are the
        ' recipient, bank-country and country combos refilled and the form cleared.
        If DebitDirect.SDDSupprimerDestinataire(False, -1) = True Then
            SDDRemplirComboDest(objTableCodesDEST, cbosCodeDEST, blnActiverEventCboSelectChanged, False, False, "", 0)
            SDDRemplirComboPays(objTableCodesPaysBanque, cboCodePaysBanque, Nothing, blnActiverEventCboSelectChanged)
            VirementsInternationauxRemplirComboPays(objTableCodesPays, cboCodePays, Nothing, Nothing, Nothing, blnActiverEventCboSelectChanged, Nothing, Nothing)
            ViderChamps(True)
            SauvegarderDonnees(False, False, False)
        End If
    End Sub

    ''' <summary>
    ''' Events are switched off while the fields are emptied so the clearing does not trigger
    ''' handlers such as the bank-country one. They are switched back on after focus is moved to the
    ''' recipient code.
    ''' </summary>
    Private Sub btnNouveauDEST_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNouveauDEST.Click
        blnActiverEventCboSelectChanged = False
        ViderChamps(True)
        SauvegarderDonnees(True, False, False)
        cbosCodeDEST.Enabled = True
        cbosCodeDEST.Focus()
        blnActiverEventCboSelectChanged = True
    End Sub

    ''' <summary>
    ''' Resetting blnEditionManuelleDom lets calculerDomiciliation propose a name for the new
    ''' account again.
    ''' </summary>
    Private Sub btnNouveauCompte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNouveauCompte.Click
        blnEditionManuelleDom = False
        blnActiverEventCboSelectChanged = False
        ViderChampsCompte(True, True)
        SauvegarderDonnees(True, False, False)
        cbosCompte.Focus()
        blnActiverEventCboSelectChanged = True
    End Sub

    Private Sub btnSupprimerCompte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSupprimerCompte.Click
        ' The index is read before the deletion, because RemoveAt below uses it on
        ' objTabledestinataire.
        Dim index As Integer = cbosCompte.SelectedIndex
        Dim selectedValue As Integer = cbosCompte.SelectedValue
        ' The combo count below treats one entry as not being an account (Items.Count - 1). So 2
        ' rows here means a single account, and deleting it is refused with message 8932.
        If objTabledestinataire.Rows.Count = 2 Then
            Alerte1.AlerteAfficherMessage(8932, "", "", "")
            Exit Sub
        End If
        If DebitDirect.SDDSupprimerCompte(intIdCompte, False) = True Then
            objTabledestinataire.Rows.RemoveAt(index)
            ViderChampsCompte(True, True)
            ' When one account is left, it is selected and shown with events off. Otherwise the
            ' handler would treat it as a user selection.
            If objTabledestinataire.Rows.Count = 2 Then
                blnActiverEventCboSelectChanged = False
                cbosCompte.SelectedIndex = 0
                RemplirChampsCompte(0)
            End If
            blnActiverEventCboSelectChanged = True
            SauvegarderDonnees(True, False, False)
            ' The account count is the item count minus one. For example, 4 items give "(3
            ' comptes)", 2 items give the singular text, and 1 item gives the label with no count.
            If cbosCompte.Items.Count - 1 = 1 Then
                lbcCompte.Text = Traduire("Comptes bancaires associés (1 compte)")
            ElseIf cbosCompte.Items.Count - 1 > 1 Then
                lbcCompte.Text = Traduire("Comptes bancaires associés") & " (" & cbosCompte.Items.Count - 1 & " " & Traduire("comptes") & ")"
            Else
                lbcCompte.Text = Traduire("Comptes bancaires associés")
            End If
        End If
        cbosCompte.Focus()
    End Sub

    Private Sub btnEditerMandatVide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditerMandatVide.Click
        sub_EditerMandatPresentDansGrille(True)
    End Sub

    ''' <summary>
    ''' Copies the group fields into DataTableGroupe when the user leaves txtMotif1. It does nothing
    ''' while the table has no rows.
    ''' </summary>
    Private Sub ElementsgbxCaractGroupe_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMotif1.Leave
        If DataTableGroupe.Rows.Count > 0 Then MajCaractGroupeDansDataTable()
    End Sub

#Region " procedures déplacée du form DD "

    ''' <summary>
    ''' Shows the ultimate debtor picked for the current recipient. It runs only when the feature is
    ''' on (gintUltimate = 1), its box is visible and events are enabled. And, not AndAlso, means
    ''' both conditions are always evaluated.
    ''' </summary>
    Private Sub cbosCodeUltimateDebtorDEST_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosCodeUltimateDebtorDEST.SelectedIndexChanged
        If gintUltimate = 1 And gbxUltimateDebtor.Visible = True Then
            If blnActiverEventCboSelectChanged = True Then
                ' Clearing this flag stops the Leave handler from wiping the fields that this
                ' selection has just loaded.
                blnActiverEventCboLeave = False

                ' A recipient id of -1 means no recipient is loaded. In that case the fields are
                ' only cleared, with no loading or saving.
                If intIdDEST <> -1 Then
                    ' With at least two entries, the fields are cleared and the chosen name is
                    ' loaded, unless the text is empty or the placeholder. Delete is enabled only
                    ' after a real entry is loaded.
                    If cbosCodeUltimateDebtorDEST.Items.Count >= 2 Then
                        txtUltimateDebtorAdresse1.Text = ""
                        txtUltimateDebtorAdresse2.Text = ""
                        blnActiverEventCboSelectChanged = False
                        cboUltimateDebtorCodePays.SelectedIndex = -1
                        blnActiverEventCboSelectChanged = False
                        cboUltimateDebtorCodePays.SelectedIndex = -1
                        blnActiverEventCboSelectChanged = True
                        cboUltimateDebtorCodePays.ResetText()
                        txtUltimateDebtorIdentification.Text = ""
                        strUltimateRs = ""
                        btnSupprimerUltimateDebtorDEST.Enabled = False
                        If cbosCodeUltimateDebtorDEST.Text <> Nothing AndAlso cbosCodeUltimateDebtorDEST.Text <> "" _
                        AndAlso cbosCodeUltimateDebtorDEST.Text <> "- Sélectionnez un destinataire final -" Then
                            RemplirChampsUltimateDebtor(intIdDEST, cbosCodeUltimateDebtorDEST.Text)
                            btnSupprimerUltimateDebtorDEST.Enabled = True
                        End If
                        SauvegarderDonnees(False, False, True)
                    Else
                        txtUltimateDebtorAdresse1.Text = ""
                        txtUltimateDebtorAdresse2.Text = ""
                        blnActiverEventCboSelectChanged = False
                        cboUltimateDebtorCodePays.SelectedIndex = -1
                        blnActiverEventCboSelectChanged = False
                        cboUltimateDebtorCodePays.SelectedIndex = -1
                        blnActiverEventCboSelectChanged = True
                        cboUltimateDebtorCodePays.ResetText()
                        txtUltimateDebtorIdentification.Text = ""
                        strUltimateRs = ""
                        SauvegarderDonnees(False, False, True)
                        btnSupprimerUltimateDebtorDEST.Enabled = False
                    End If
                Else
                    txtUltimateDebtorAdresse1.Text = ""
                    txtUltimateDebtorAdresse2.Text = ""
                    blnActiverEventCboSelectChanged = False
                    cboUltimateDebtorCodePays.SelectedIndex = -1
                    blnActiverEventCboSelectChanged = False
                    cboUltimateDebtorCodePays.SelectedIndex = -1
                    blnActiverEventCboSelectChanged = True
                    cboUltimateDebtorCodePays.ResetText()
                    txtUltimateDebtorIdentification.Text = ""
                    strUltimateRs = ""
                    btnSupprimerUltimateDebtorDEST.Enabled = False
                End If

                ' Choosing the placeholder entry resets the combo to no selection and empty text.
                ' Events are off during the reset so it does not run this handler again.
                If cbosCodeUltimateDebtorDEST.Text = "- Sélectionnez un destinataire final -" Then
                    blnActiverEventCboSelectChanged = False
                    cbosCodeUltimateDebtorDEST.SelectedIndex = -1
                    blnActiverEventCboSelectChanged = False
                    cbosCodeUltimateDebtorDEST.SelectedIndex = -1
                    blnActiverEventCboSelectChanged = True
                    cbosCodeUltimateDebtorDEST.ResetText()
                    btnSupprimerUltimateDebtorDEST.Enabled = False
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Handles a name typed and left without a selection. It acts once per arming of
    ''' blnActiverEventCboLeave, because it clears that flag straight away. It empties and saves the
    ''' fields, then sets the labels to plain or starred.
    ''' </summary>
    Private Sub cbosCodeUltimateDebtorDEST_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosCodeUltimateDebtorDEST.Leave
        If gintUltimate = 1 And gbxUltimateDebtor.Visible = True Then
            If blnActiverEventCboLeave = True Then
                blnActiverEventCboLeave = False

                txtUltimateDebtorAdresse1.Text = ""
                txtUltimateDebtorAdresse2.Text = ""
                blnActiverEventCboSelectChanged = False
                cboUltimateDebtorCodePays.SelectedIndex = -1
                blnActiverEventCboSelectChanged = False
                cboUltimateDebtorCodePays.SelectedIndex = -1
                blnActiverEventCboSelectChanged = True
                cboUltimateDebtorCodePays.ResetText()
                txtUltimateDebtorIdentification.Text = ""
                strUltimateRs = ""
                SauvegarderDonnees(False, False, True)
                btnSupprimerUltimateDebtorDEST.Enabled = False

                ' The labels are reset without the "*" mark first. It is added back only for a
                ' typed name when either address line or the country is filled.
                lblUltimateDebtorRaisonSociale.Text = "Raison Sociale"
                lblUltimateDebtorPays.Text = "Pays"
                lblUltimateDebtorIdentification.Text = "Identifiant"

                If cbosCodeUltimateDebtorDEST.Text <> "" _
                AndAlso cbosCodeUltimateDebtorDEST.Text <> "- Sélectionnez un destinataire final -" _
                AndAlso cbosCodeUltimateDebtorDEST.Text <> Nothing Then
                    If txtUltimateDebtorAdresse1.Text = "" Then
                        If txtUltimateDebtorAdresse2.Text <> "" Then
                            lblUltimateDebtorRaisonSociale.Text = "Raison Sociale *"
                            lblUltimateDebtorPays.Text = "Pays *"
                            lblUltimateDebtorIdentification.Text = "Identifiant *"
                        Else
                            If TurboDLL.General.TransformeCStr(cboUltimateDebtorCodePays.SelectedValue, False, True) <> "" Then
                                lblUltimateDebtorRaisonSociale.Text = "Raison Sociale *"
                                lblUltimateDebtorPays.Text = "Pays *"
                                lblUltimateDebtorIdentification.Text = "Identifiant *"
                            End If
                        End If
                    Else
                        lblUltimateDebtorRaisonSociale.Text = "Raison Sociale *"
                        lblUltimateDebtorPays.Text = "Pays *"
                        lblUltimateDebtorIdentification.Text = "Identifiant *"
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clears the ultimate-debtor block so a new entry can be typed. Nothing is saved or deleted
    ''' until a later action.
    ''' </summary>
    Private Sub btnNouveauUltimateDebtorDEST_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNouveauUltimateDebtorDEST.Click
        If gintUltimate = 1 And gbxUltimateDebtor.Visible = True Then
            cbosCodeUltimateDebtorDEST.ResetText()
            txtUltimateDebtorAdresse1.Text = ""
            txtUltimateDebtorAdresse2.Text = ""
            blnActiverEventCboSelectChanged = False
            cboUltimateDebtorCodePays.SelectedIndex = -1
            blnActiverEventCboSelectChanged = False
            cboUltimateDebtorCodePays.SelectedIndex = -1
            blnActiverEventCboSelectChanged = True
            cboUltimateDebtorCodePays.ResetText()
            txtUltimateDebtorIdentification.Text = ""
            strUltimateRs = ""
            btnSupprimerUltimateDebtorDEST.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Deletes the shown ultimate debtor for the current recipient. Then the list is reloaded, and
    ''' either the remaining debtor is shown or the block is cleared. The result is saved either
    ''' way.
    ''' </summary>
    Private Sub btnSupprimerUltimateDebtorDEST_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSupprimerUltimateDebtorDEST.Click
        If gintUltimate = 1 And gbxUltimateDebtor.Visible = True Then
            If DebitDirect.SDDSupprimerultimatedebtor(intIdDEST, strUltimateRs, False) = True Then
                ' The data source is detached before the refill so the combo is rebound to the
                ' reloaded table.
                cbosCodeUltimateDebtorDEST.DataSource = Nothing
                SDDRemplirComboultimatedebtorDEST(objTableCodesUltimateDebtorDEST, cbosCodeUltimateDebtorDEST, blnActiverEventCboSelectChanged, False, False, "", intIdDEST)
                ' Two rows with a non-null name in row 0 counts as one remaining debtor. That
                ' debtor, in row 1, is selected and loaded with events off.
                If objTableCodesUltimateDebtorDEST.Rows.Count = 2 AndAlso objTableCodesUltimateDebtorDEST.Rows(0).Item("ULTDBT_RS") IsNot System.DBNull.Value Then
                    blnActiverEventCboSelectChanged = False
                    cbosCodeUltimateDebtorDEST.SelectedIndex = 1
                    RemplirChampsUltimateDebtor(intIdDEST, objTableCodesUltimateDebtorDEST.Rows(1).Item("ULTDBT_RS"))
                    blnActiverEventCboSelectChanged = True
                Else
                    cbosCodeUltimateDebtorDEST.ResetText()
                    txtUltimateDebtorAdresse1.Text = ""
                    txtUltimateDebtorAdresse2.Text = ""
                    blnActiverEventCboSelectChanged = False
                    cboUltimateDebtorCodePays.SelectedIndex = -1
                    blnActiverEventCboSelectChanged = False
                    cboUltimateDebtorCodePays.SelectedIndex = -1
                    blnActiverEventCboSelectChanged = True
                    cboUltimateDebtorCodePays.ResetText()
                    txtUltimateDebtorIdentification.Text = ""
                    strUltimateRs = ""
                End If
                ' Runs only after a successful deletion, with the same third argument True used by
                ' the other ultimate-debtor handlers.
                SauvegarderDonnees(False, False, True)
            End If
        End If
    End Sub


#End Region

End Class
