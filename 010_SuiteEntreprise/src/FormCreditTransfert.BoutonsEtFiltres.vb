' Partial class of the SEPA credit transfer form that holds its button and filter handlers and the
' rule deciding when country and economic code become mandatory. The flag
' blnActiverEventCboSelectChanged is shared state: handlers return early while it is False, and it
' is passed to CreditTransfert.SCTRemplirComboBenef on every refill. Beneficiary codes come from
' objTableCodesBenef when no filter is active and from objTableBeneficiaire when one is.
' ViderChamps(True) follows each list change, so fields tied to the old selection are cleared.
Imports DevExpress.XtraEditors.SearchLookUpEdit
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports ControlUtil.Console
Imports ControlUtil.DocumentTransfert
Imports ControlUtil.Model
Imports TurboDLL
Imports TurboDLL.General
Imports TurboDLL.AccesModules

Partial Public Class FormCreditTransfert
    Inherits DevExpress.XtraEditors.XtraForm

    Public Delegate Sub InvalidUserEntryEventHandler(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

    ''' <summary>
    ''' Resets the form for a new entry: the unfiltered code list is reloaded, accounts are
    ''' detached, the label is reset, fields are cleared and the filter is turned off, then
    ''' SauvegarderDonnees(False, False) runs and focus goes to the code combo.
    ''' </summary>
    Private Sub btnNouveau_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNouveau.Click
        blnEditionManuelleDom = False
        CreditTransfert.SCTRemplirComboBenef(objTableCodesBenef, cbosCodeBenef, blnActiverEventCboSelectChanged, False, "")
        ' Setting the source to Nothing leaves the account combo empty, so no account from the
        ' previous beneficiary can be chosen.
        objTableBeneficiaire = Nothing
        Me.cbosCompte.DataSource = objTableBeneficiaire
        lblCompte.Text = Traduire("Domiciliation*")
        ViderChamps(True)
        chkFiltre.Checked = False
        SauvegarderDonnees(False, False)
        cbosCodeBenef.Focus()
    End Sub

    ''' <summary>
    ''' Only sets blnNouveau; no save happens in this handler.
    ''' </summary>
    Private Sub btnEnrEtNouveau_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnrEtNouveau.Click
        blnNouveau = True
    End Sub

    Private Sub chkFiltre_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFiltre.CheckedChanged
        If Not blnActiverEventCboSelectChanged Then Exit Sub

        If chkFiltre.Checked Then
            cboFiltre.Visible = True
            ' DropDownList limits the combos to existing entries while a filter applies; the Else
            ' branch restores DropDown so text can be typed.
            Me.cbosCodeBenef.DropDownStyle = ComboBoxStyle.DropDownList
            Me.cbosCompte.DropDownStyle = ComboBoxStyle.DropDownList
            ' Clearing the flag before setting SelectedIndex makes cboFiltre_SelectedIndexChanged
            ' exit early, so the next line is the only refill and it uses the first filter item.
            blnActiverEventCboSelectChanged = False
            cboFiltre.SelectedIndex = 0
            CreditTransfert.SCTRemplirComboBenef(objTableBeneficiaire, cbosCodeBenef, blnActiverEventCboSelectChanged, chkFiltre.Checked, CStr(cboFiltre.SelectedItem))
        Else
            cboFiltre.Visible = False
            Me.cbosCodeBenef.DropDownStyle = ComboBoxStyle.DropDown
            Me.cbosCompte.DropDownStyle = ComboBoxStyle.DropDown
            CreditTransfert.SCTRemplirComboBenef(objTableCodesBenef, cbosCodeBenef, blnActiverEventCboSelectChanged, False, "")
        End If
        ' Runs after both branches, because a selection made under the old list may not exist in
        ' the new one.
        ViderChamps(True)
    End Sub

    Private Sub cboFiltre_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFiltre.SelectedIndexChanged
        ' Refills with the newly chosen filter item, but only while the shared flag allows it.
        If Not blnActiverEventCboSelectChanged Then Exit Sub
        CreditTransfert.SCTRemplirComboBenef(objTableBeneficiaire, cbosCodeBenef, blnActiverEventCboSelectChanged, chkFiltre.Checked, CStr(cboFiltre.SelectedItem))
        ViderChamps(True)
    End Sub

    Private Sub chkDateExecution_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDateExecution.CheckedChanged
        ' Exactly one of the text box and the date picker is visible: the picker when the box is
        ' checked, the text box when it is not.
        If Not chkDateExecution.Checked Then
            txtDateExecution.Visible = True
            dtpDateExecution.Visible = False
        Else
            txtDateExecution.Visible = False
            dtpDateExecution.Visible = True
        End If
    End Sub

    Private Sub cboEco_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboEco.SelectedIndexChanged
        ' The tooltip shows the full text of the selected economic code on its label.
        lblCodeEco.ToolTip = cboEco.Text
    End Sub

    Private Sub loadDomiciliations()

        ' The list is rebuilt on each call, so repeated calls do not add duplicates.
        listeDomiciliations = New List(Of String)
        Dim strSql As String
        Dim dtDomiciliations As DataTable
        Dim drDomiciliation As DataRow

        strSql = "SELECT DOB_AGENCE FROM DOMICILIATION_BENEFICIAIRE"

        dtDomiciliations = BaseDeDonnees.RecupererDonneesBase(strSql, ListeModule.ModuleSEPACreditTransfert.BDD, False, Nothing, -1, Nothing, Nothing)
        ' A Nothing result or zero rows leaves listeDomiciliations empty. Otherwise it gets one
        ' agency per row, in the order the query returns them.
        If Not IsNothing(dtDomiciliations) Then
            If dtDomiciliations.Rows.Count > 0 Then
                For Each drDomiciliation In dtDomiciliations.Rows
                    listeDomiciliations.Add(CStr(drDomiciliation("DOB_AGENCE")))
                Next
            End If
        End If
    End Sub

    Private Sub cboCodePays_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Index -1 (no selection) and index 0 both leave the labels unchanged.
        If cboCodePays.SelectedIndex = -1 Or cboCodePays.SelectedIndex = 0 Then Exit Sub
        If TransformeCStr(cboCodePays.SelectedValue, False, True) = "FR" AndAlso TransformeCStr(cboCodePaysBanque.SelectedValue, False, True) = "FR" Then
            lblPaysBDF.Text = "Pays"
            lblCodeEco.Text = "Code économique"
        Else
            ' InStr finds the bank country code as a substring of strListePaysUE, and it is the
            ' bank's country, not cboCodePays, that picks the threshold. Example: bank "DE" found
            ' in the list, amount 60,000 gives starred labels.
            If InStr(strListePaysUE, CStr(cboCodePaysBanque.SelectedValue)) > 0 Then 'pays de l'UE
                ' The test is strictly greater: 50,000.00 stays optional and 50,000.01 makes
                ' country and code mandatory. Otherwise the asterisks are removed.
                If txtMontant.getMontantBrutDouble > 50000 Then 'Cerfa obligatoire pour les montants >50000€
                    lblPaysBDF.Text = "Pays *"
                    lblCodeEco.Text = "Code économique *"
                Else
                    lblPaysBDF.Text = "Pays"
                    lblCodeEco.Text = "Code économique"
                End If
            Else
                ' Outside the EU the threshold is 12,500. For 20,000 the labels get asterisks; for
                ' 12,500 or less this branch leaves them as they already were.
                If txtMontant.getMontantBrutDouble > 12500 Then 'Cerfa obligatoire pour les montants >12500€
                    lblPaysBDF.Text = "Pays *"
                    lblCodeEco.Text = "Code économique *"
                End If
            End If
        End If
    End Sub

    Private Sub txtMontant_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMontant.Leave
        Dim strMontant As String
        Dim strMonnaie As String
        strMontant = txtMontant.getTextbox.Text
        strMonnaie = ""
    End Sub

    ''' <summary>
    ''' Runs when txtMontant's parent changes and repeats the label logic of
    ''' cboCodePays_SelectedIndexChanged. Both copies hold the same thresholds, so a change to one
    ''' must be made to the other.
    ''' </summary>
    Private Sub txtMontant_Load(sender As Object, e As EventArgs) Handles txtMontant.ParentChanged
        If cboCodePays.SelectedIndex = -1 Or cboCodePays.SelectedIndex = 0 Then Exit Sub
        If TransformeCStr(cboCodePays.SelectedValue, False, True) = "FR" AndAlso TransformeCStr(cboCodePaysBanque.SelectedValue, False, True) = "FR" Then
            lblPaysBDF.Text = "Pays"
            lblCodeEco.Text = "Code économique"
        Else
            If InStr(strListePaysUE, CStr(cboCodePaysBanque.SelectedValue)) > 0 Then 'pays de l'UE
                If txtMontant.getMontantBrutDouble > 50000 Then 'Cerfa obligatoire pour les montants >50000€
                    lblPaysBDF.Text = "Pays *"
                    lblCodeEco.Text = "Code économique *"
                Else
                    lblPaysBDF.Text = "Pays"
                    lblCodeEco.Text = "Code économique"
                End If
            Else
                If txtMontant.getMontantBrutDouble > 12500 Then 'Cerfa obligatoire pour les montants >12500€
                    lblPaysBDF.Text = "Pays *"
                    lblCodeEco.Text = "Code économique *"
                End If
            End If
        End If

    End Sub
End Class
