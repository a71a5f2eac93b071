' Event handlers for the direct debit form's buttons, check boxes, combos and bank fields. Many
' handlers first test blnActiverEventCboSelectChanged, which lets code fill controls without
' triggering these reactions. Three handlers apply the same rule: they mark the country and
' economic code labels with an asterisk from the debtor country, the bank country and the amount.
' Leaving the bank name field derives a name if it is empty and makes it unique against the BANQUE
' table.
Imports TurboDLL
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.ConversionTypes
Imports TurboDLL.AccesModules
Imports ControlUtil
Imports DevExpress.XtraEditors
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraBars
Imports DevExpress.UserSkins
Imports System.Data
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrinting.Preview
Imports ComponentFactory.Krypton.Toolkit
Imports TurboDLL.General
Imports TurboDLL.UIManager

Partial Public Class FormDebitDirect
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub cboCodePaysBanque_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCodePaysBanque.SelectedIndexChanged
        ' Reacts only when the flag is on, so the IBAN panel is not reformatted while combos are
        ' being filled by code.
        If blnActiverEventCboSelectChanged = True Then
            'pan ibanbban
            Call GeneralFormaterChampsIbanBban(pnlIbanBban, CStr(cboCodePaysBanque.SelectedValue), "")
            ' The selected bank country code becomes the text of the first IBAN field, since an
            ' IBAN starts with its country code.
            Call GeneralMontrerChampsIbanBban(pnlIbanBban, CStr(cboCodePaysBanque.SelectedValue), 1, "")
            Me.txtIban1.Text = CStr(cboCodePaysBanque.SelectedValue)
        End If


        ' Index -1 (nothing selected) or 0 leaves the labels unchanged. Example: debtor FR and
        ' bank FR clear the asterisks; a bank country in strListePaysUE with 60000 adds them; a
        ' bank country outside it with 13000 adds them.
        If (cboCodePays.SelectedIndex = -1 Or cboCodePays.SelectedIndex = 0) Then
        ElseIf (TransformeCStr(cboCodePays.SelectedValue, False, True) = "FR" AndAlso TransformeCStr(Me.cboCodePaysBanque.SelectedValue, False, True) = "FR") Then
            lblPaysBDF.Text = "Pays"
            lblCodeEco.Text = "Code économique"
        ElseIf (InStr(strListePaysUE, CStr(cboCodePaysBanque.SelectedValue), CompareMethod.Binary) > 0) Then
            If txtMontant.getMontantBrutDouble > 50000 Then
                lblPaysBDF.Text = "Pays *"
                lblCodeEco.Text = "Code économique *"
            End If
        Else
            If txtMontant.getMontantBrutDouble > 12500 Then
                lblPaysBDF.Text = "Pays *"
                lblCodeEco.Text = "Code économique *"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Field 2 is not listed here, though its KeyUp is handled below.
    ''' </summary>
    Private Sub IbanBban_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtIban3.KeyDown, txtIban4.KeyDown, txtIban5.KeyDown, txtIban6.KeyDown, txtIban7.KeyDown, txtIban8.KeyDown, txtIban9.KeyDown
        Call GeneralRIBSelectionChampPrecedent(sender, e)
    End Sub

    ''' <summary>
    ''' Fields 2 to 10 pass their key-up events on, so focus can move to the next IBAN/BBAN box.
    ''' </summary>
    Private Sub IbanBban_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtIban2.KeyUp, txtIban3.KeyUp, txtIban4.KeyUp, txtIban5.KeyUp, txtIban6.KeyUp, txtIban7.KeyUp, txtIban8.KeyUp, txtIban9.KeyUp, txtIban10.KeyUp
        Call GeneralRIBSelectionChampSuivant(sender, e)
    End Sub

    Private Sub btnNouveau_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNouveau.Click
        ' Reloads the destination combo from the full code table with no filter, undoing any
        ' filtered list.
        Call SDDRemplirComboDest(objTableCodesDest, cbosCodeDest, blnActiverEventCboSelectChanged, blnIsB2b, False, "", 0)
        ' Drops the current destination table and unbinds the account combo from it.
        objTableDESTINATAIRE = Nothing
        cbosCompte.DataSource = objTableDESTINATAIRE
        lblCompte.Text = Traduire("Domiciliation*")
        Call ViderChamps(True)
        chkFiltre.Checked = False
        Call SauvegarderDonnees(False, False)
        Me.cbosCodeDest.Focus()
    End Sub

    Private Sub btnEnrEtNouveau_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnrEtNouveau.Click
        ' Only sets blnNouveau; no save or clear happens in this handler.
        blnNouveau = True
    End Sub

    Private Sub chkFiltre_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkFiltre.CheckedChanged
        If blnActiverEventCboSelectChanged = True Then
            If chkFiltre.Checked = True Then
                cboFiltre.Visible = True
                cbosCodeDest.DropDownStyle = ComboBoxStyle.DropDownList
                cbosCompte.DropDownStyle = ComboBoxStyle.DropDownList
                ' Turned off before SelectedIndex is set to 0, so cboFiltre_SelectedIndexChanged
                ' skips its own refill and clear. The flag is passed to SDDRemplirComboDest and
                ' this handler does not set it back to True.
                blnActiverEventCboSelectChanged = False
                cboFiltre.SelectedIndex = 0
                ' The filtered list comes from objTableDESTINATAIRE and the chosen filter item,
                ' not from the full code table.
                Call SDDRemplirComboDest(objTableDESTINATAIRE, cbosCodeDest, blnActiverEventCboSelectChanged, blnIsB2b, chkFiltre.Checked, CStr(cboFiltre.SelectedItem), 0)

            Else
                cboFiltre.Visible = False
                cbosCodeDest.DropDownStyle = ComboBoxStyle.DropDownList
                ' Without the filter the account combo accepts typed text; with the filter it is
                ' limited to list items.
                cbosCompte.DropDownStyle = ComboBoxStyle.DropDown
                Call SDDRemplirComboDest(objTableCodesDest, cbosCodeDest, blnActiverEventCboSelectChanged, blnIsB2b, False, "", 0)
            End If
            ' Clears the fields after either branch, so nothing from the previous destination list
            ' remains.
            Call ViderChamps(True)
        End If
    End Sub

    Private Sub cboFiltre_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFiltre.SelectedIndexChanged
        If blnActiverEventCboSelectChanged = True Then
            Call SDDRemplirComboDest(objTableDESTINATAIRE, cbosCodeDest, blnActiverEventCboSelectChanged, blnIsB2b, chkFiltre.Checked, CStr(cboFiltre.SelectedItem), 0)
            Call ViderChamps(True)
        End If
    End Sub

    Private Sub chkDateExecution_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDateExecution.CheckedChanged
        ' Unchecked shows the text box; checked shows the date picker instead. Only one of them is
        ' visible at a time.
        If chkDateExecution.Checked = False Then
            txtDateExecution.Visible = True
            dtpDateExecution.Visible = False
        Else
            txtDateExecution.Visible = False
            dtpDateExecution.Visible = True
        End If
    End Sub

    Private Sub cboEco_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboEco.SelectedIndexChanged
        ' The label's tooltip shows the full text of the selected economic code.
        lblCodeEco.ToolTip = cboEco.Text
    End Sub

    ''' <summary>
    ''' Applies the same label rule as cboCodePaysBanque_SelectedIndexChanged, reading the same
    ''' controls.
    ''' </summary>
    Private Sub cboCodePays_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If (cboCodePays.SelectedIndex = -1 Or cboCodePays.SelectedIndex = 0) Then
        ElseIf (TransformeCStr(cboCodePays.SelectedValue, False, True) = "FR" AndAlso TransformeCStr(Me.cboCodePaysBanque.SelectedValue, False, True) = "FR") Then
            lblPaysBDF.Text = "Pays"
            lblCodeEco.Text = "Code économique"
        ElseIf (InStr(strListePaysUE, CStr(cboCodePaysBanque.SelectedValue), CompareMethod.Binary) > 0) Then
            If txtMontant.getMontantBrutDouble > 50000 Then
                lblPaysBDF.Text = "Pays *"
                lblCodeEco.Text = "Code économique *"
            End If
        Else
            If txtMontant.getMontantBrutDouble > 12500 Then
                lblPaysBDF.Text = "Pays *"
                lblCodeEco.Text = "Code économique *"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Bound to ParentChanged, so the rule runs when the amount control is placed on its container.
    ''' </summary>
    Private Sub txtMontant_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMontant.ParentChanged
        If (cboCodePays.SelectedIndex = -1 Or cboCodePays.SelectedIndex = 0) Then
        ElseIf (TransformeCStr(cboCodePays.SelectedValue, False, True) = "FR" AndAlso TransformeCStr(Me.cboCodePaysBanque.SelectedValue, False, True) = "FR") Then
            lblPaysBDF.Text = "Pays"
            lblCodeEco.Text = "Code économique"
        ElseIf (InStr(strListePaysUE, CStr(cboCodePaysBanque.SelectedValue), CompareMethod.Binary) > 0) Then
            If txtMontant.getMontantBrutDouble > 50000 Then
                lblPaysBDF.Text = "Pays *"
                lblCodeEco.Text = "Code économique *"
            End If
        Else
            If txtMontant.getMontantBrutDouble > 12500 Then
                lblPaysBDF.Text = "Pays *"
                lblCodeEco.Text = "Code économique *"
            End If
        End If
    End Sub

    Private Sub LookUpEditMandat_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LookUpEditMandat.EditValueChanged
        If blnActiverEventCboSelectChanged = True Then
            ' The DBNull check avoids a CStr failure when the chosen mandate has no state.
            If Not IsDBNull(LookUpEditMandat.GetColumnValue("ETAT_MANDAT")) Then
                RemplirComboEtatMandat(CStr(LookUpEditMandat.GetColumnValue("ETAT_MANDAT")))
            End If
        End If
    End Sub

    ''' <summary>
    ''' The name comes from the text box; if that is empty, from the BIC's agency; if that is empty
    ''' too, from the BIC text itself.
    ''' </summary>
    Private Sub txtNomBanque_leave(sender As Object, e As EventArgs) Handles txtNomBanque.Leave
        Dim strNomBanque As String
        Dim rowBanque As DataRow
        Dim strNomBanqueInit As String

        strNomBanque = txtNomBanque.Text
        If TurboDLL.General.IsEmpty(strNomBanque, True) Then
            strNomBanque = TurboDLL.General.GetAgenceFromCodeBic(txtCodeBic.Text)
            If TurboDLL.General.IsEmpty(strNomBanque, True) Then
                strNomBanque = txtCodeBic.Text
            End If
        End If

        ' Single quotes are doubled so the name stays a valid SQL string literal.
        rowBanque = BaseDeDonnees.RecupererDonneesDataRow("SELECT * FROM BANQUE WHERE BQE_NOM = '" & Replace(strNomBanque, "'", "''") & "'", ListeModule.ModuleSEPACreditTransfert.BDD, Nothing, True, -1, Nothing, Nothing)
        ' A match means the name is taken. Suffixes 1, 2, 3… are then tried, each added to the
        ' original name, so the suffixes do not pile up.
        If Not rowBanque Is Nothing Then
            Dim intIncrementTemp As Integer
            intIncrementTemp = 0
            strNomBanqueInit = strNomBanque
            Do
                intIncrementTemp = intIncrementTemp + 1
                ' Keeps the result within about 70 characters. Example: a 70-character name with
                ' suffix 1 gives 71 > 70, so it is cut to 70 − 1 − 1 = 68 characters plus "1",
                ' which is 69. A 69-character name gives 69 + 1 = 70, so "1" is just appended.
                If strNomBanqueInit.Length + intIncrementTemp.ToString.Length > 70 Then
                    strNomBanque = strNomBanqueInit.Substring(0, strNomBanqueInit.Length - intIncrementTemp.ToString.Length - 1) & CStr(intIncrementTemp)
                Else
                    strNomBanque = strNomBanqueInit & CStr(intIncrementTemp)
                End If
                rowBanque = BaseDeDonnees.RecupererDonneesDataRow("SELECT * FROM BANQUE WHERE BQE_NOM = '" & Replace(strNomBanque, "'", "''") & "'", ListeModule.ModuleSEPACreditTransfert.BDD, Nothing, True, -1, Nothing, Nothing)
            Loop Until rowBanque Is Nothing
        End If

        ' Writes back the derived name, or the first unused variant if the name was taken.
        txtNomBanque.Text = strNomBanque
    End Sub

    ''' <summary>
    ''' Delegate with the same parameters as a KeyPress handler, declared at class level.
    ''' </summary>
    Public Delegate Sub InvalidUserEntryEventHandler(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
End Class
