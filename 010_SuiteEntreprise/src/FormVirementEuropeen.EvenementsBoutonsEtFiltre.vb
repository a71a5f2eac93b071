' Event handlers for the European transfer form's bank chooser, IBAN entry boxes, new-entry reset,
' beneficiary filter and a few display toggles. The bank chooser hands back its choice through the
' dialog's Tag, which then drives the lookup and BIC check. The flag
' blnActiverEventCboSelectChanged is shared across the handlers: the combo and filter handlers act
' only while it is True. The beneficiary combo is filled from objTableCodesBenef when unfiltered,
' and from objTableBeneficiaire with the chosen filter item when chkFiltre is checked.
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Imports TurboDLL.General

Partial Public Class FormVirementEuropeen
    Inherits DevExpress.XtraEditors.XtraForm


#Region "Boutons"
#Region "Banque"
    Private Sub btnListeBanques_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btnListeBanques.Click
        Dim frm As FormChoixBanque
        ' The country is passed to the chooser only when the combo's value converts to a non-empty
        ' string; otherwise the chooser gets Nothing.
        If TransformeCStr(cboCodePaysBanque.SelectedValue, False, True) <> "" Then
            frm = New FormChoixBanque("EUR", cboCodePaysBanque.SelectedValue)
        Else
            frm = New FormChoixBanque("EUR", Nothing)
        End If

        frm.ShowDialog()
        ' Tag is read once the modal dialog closes. A Nothing or empty Tag compares equal to "" in
        ' VB, so nothing is looked up when no bank was picked.
        If DirectCast(frm.Tag, String) <> "" Then
            txtCodeBic.Text = frm.Tag
            ' intIdBanque is reset to -1 before the lookup, so no previous bank's id is carried
            ' into GeneralRecupererBanqueInt.
            intIdBanque = -1
            GeneralRecupererBanqueInt("EUR", txtCodeBic.Text, objTableCodesBanques, strLibelleBanqueInitial,
                                    cbosBanque, txtAdresseBanque1, txtAdresseBanque2, txtAdresseBanque3,
                                    cboCodePaysBanque, blnMajBanque, intIdBanque, blnActiverEventCboSelectChanged,
                                    False, Nothing, Nothing)
            GeneralTestCodeBic("EUR", txtCodeBic, ErrorProvider1)

            ' The initial label is cleared only after the lookup and BIC test have used it.
            strLibelleBanqueInitial = Nothing

        End If
        cbosBanque.Select()
        ' Disposed only after Tag has been read.
        frm.Dispose()
    End Sub
#End Region

#End Region

#Region "Evenement sur Combo"
    Private Sub cboCodePaysBanque_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCodePaysBanque.SelectedIndexChanged
        ' Skipped while the flag is False, so programmatic changes to the country combo do not
        ' reformat the IBAN fields.
        If blnActiverEventCboSelectChanged Then
            GeneralFormaterChampsIbanBban(CType(pnlIbanBban, Control), cboCodePaysBanque.SelectedValue, "")
            GeneralMontrerChampsIbanBban(CType(pnlIbanBban, Control), cboCodePaysBanque.SelectedValue, 1, "")
            ' The first IBAN box receives the same selected value that was just used to format and
            ' show the fields.
            txtIban1.Text = cboCodePaysBanque.SelectedValue
        End If
    End Sub
#End Region


#Region "Change Tab Beneficiaire"
    ''' <summary>
    ''' Covers txtIban3 to txtIban8 only, while the KeyUp handler also covers txtIban2 and txtIban9.
    ''' </summary>
    Private Sub IbanBban_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
                Handles txtIban3.KeyDown, txtIban4.KeyDown, txtIban5.KeyDown, txtIban6.KeyDown,
                        txtIban7.KeyDown, txtIban8.KeyDown

        GeneralRIBSelectionChampPrecedent(sender, e)
    End Sub

    Private Sub IbanBban_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
             Handles txtIban3.KeyUp, txtIban4.KeyUp, txtIban5.KeyUp, txtIban6.KeyUp,
                        txtIban7.KeyUp, txtIban8.KeyUp, txtIban9.KeyUp, txtIban2.KeyUp

        GeneralRIBSelectionChampSuivant(sender, e)

    End Sub
#End Region

    Private Sub btnNouveau_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNouveau.Click
        ' Refills the beneficiary combo from the unfiltered table with the filter off, matching
        ' chkFiltre being unchecked below.
        VirementsEuropeensRemplirComboBenef(objTableCodesBenef, cbosCodeBenef, blnActiverEventCboSelectChanged, False, "")
        objTableBeneficiaire = Nothing
        ' Binding the account combo to Nothing empties it until a beneficiary is chosen again.
        cbosCompte.DataSource = objTableBeneficiaire
        lblCompte.Text = Traduire("Domiciliation*")
        ViderChamps(True)
        chkFiltre.Checked = False
        SauvegarderDonnees(False, False)
        cbosCodeBenef.Focus()
    End Sub

    Private Sub btnEnrEtNouveau_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnrEtNouveau.Click
        ' Only sets blnNouveau here.
        blnNouveau = True
    End Sub

    Private Sub chkFiltre_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFiltre.CheckedChanged
        If blnActiverEventCboSelectChanged Then
            If chkFiltre.Checked Then
                cboFiltre.Visible = True
                cbosCodeBenef.DropDownStyle = ComboBoxStyle.DropDownList
                cbosCompte.DropDownStyle = ComboBoxStyle.DropDownList
                ' The flag is cleared before SelectedIndex = 0, so cboFiltre_SelectedIndexChanged
                ' returns without refilling. This handler does not set it back to True.
                blnActiverEventCboSelectChanged = False
                cboFiltre.SelectedIndex = 0

                ' In the filtered case, the first filter item and objTableBeneficiaire are passed
                ' instead of the full code table.
                VirementsEuropeensRemplirComboBenef(objTableBeneficiaire, cbosCodeBenef, blnActiverEventCboSelectChanged, chkFiltre.Checked, cboFiltre.SelectedItem)
            Else
                cboFiltre.Visible = False
                ' Free-text DropDown style is restored for both combos when the filter is turned
                ' off.
                cbosCodeBenef.DropDownStyle = ComboBoxStyle.DropDown
                cbosCompte.DropDownStyle = ComboBoxStyle.DropDown
                VirementsEuropeensRemplirComboBenef(objTableCodesBenef, cbosCodeBenef, blnActiverEventCboSelectChanged, False, "")
            End If
            ViderChamps(True)
        End If
    End Sub

    Private Sub cboFiltre_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFiltre.SelectedIndexChanged
        If blnActiverEventCboSelectChanged Then
            VirementsEuropeensRemplirComboBenef(objTableBeneficiaire, cbosCodeBenef, blnActiverEventCboSelectChanged, chkFiltre.Checked, cboFiltre.SelectedItem)
            ViderChamps(True)
        End If
    End Sub
    Private Sub chkDateExecution_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkDateExecution.CheckedChanged
        ' Unchecked shows the text box and checked shows the date picker, so exactly one of them
        ' is visible.
        If chkDateExecution.Checked = False Then
            txtDateExecution.Visible = True
            dtpDateExecution.Visible = False
        Else
            txtDateExecution.Visible = False
            dtpDateExecution.Visible = True
        End If
    End Sub
    Private Sub chkCodePaysBDF_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCodePaysBDF.CheckedChanged
        If chkCodePaysBDF.Checked = False Then
            cboPaysBDF.Enabled = False
        Else
            cboPaysBDF.Enabled = True
        End If
        ' The trailing asterisk marks the field as required while it is enabled, like
        ' "Domiciliation*".
        If chkCodePaysBDF.Checked = True Then
            chkCodePaysBDF.Text = "Code pays pour déclaration Banque de France : *"
        Else
            chkCodePaysBDF.Text = "Code pays pour déclaration Banque de France :"
        End If
    End Sub

    Private Sub cboEco_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboEco.SelectedIndexChanged
        ' The label's tooltip always mirrors the current combo text.
        Label9.ToolTip = cboEco.Text
    End Sub

    Public Delegate Sub InvalidUserEntryEventHandler(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

End Class
