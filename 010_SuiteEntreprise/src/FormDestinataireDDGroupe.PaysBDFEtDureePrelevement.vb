' Reacts to user edits on the direct-debit recipient form. The country pickers decide whether the
' country and economic-code labels show a required-field asterisk, a checkbox toggles the mandate
' lookup, and two buttons open a mandate edit or show a hint. The handlers for payment count,
' first and last dates, periodicity and the duration radio buttons each hand control straight to a
' parameterless evt_ routine.
Imports TurboDLL

Partial Public Class FormDestinataireDDGroupe
    Inherits DevExpress.XtraEditors.XtraForm

    'Delegate
    Public Delegate Sub InvalidUserEntryEventHandler(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

#Region "Pays"

    Private Sub evt_cboPaysBDF_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPaysBDF.SelectedIndexChanged
        ' Stops when the country-code combo has no selection (-1) or only its first entry (0),
        ' leaving the labels unchanged.
        If cboCodePays.SelectedIndex = -1 Or cboCodePays.SelectedIndex = 0 Then Return

        ' When both the client and bank country codes are "FR", the labels never get an asterisk.
        If TurboDLL.General.TransformeCStr(cboCodePays.SelectedValue) = "FR" AndAlso TurboDLL.General.TransformeCStr(cboCodePaysBanque.SelectedValue) = "FR" Then
            lblPaysBDF.Text = "Pays"
            lblCodeEco.Text = "Code économique"
        Else
            ' Otherwise the asterisk appears while either the economic code or the BDF country is
            ' still "0". For example, client "BE" with cboEco "0" gives "Pays *".
            If TurboDLL.General.TransformeCStr(cboEco.SelectedValue) = "0" OrElse TurboDLL.General.TransformeCStr(cboPaysBDF.SelectedValue) = "0" Then
                lblPaysBDF.Text = "Pays *"
                lblCodeEco.Text = "Code économique *"
            Else
                lblPaysBDF.Text = "Pays"
                lblCodeEco.Text = "Code économique"
            End If
        End If
    End Sub

#End Region

    Private Sub evt_btnFormulaire_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEditerMandatVide.Click
        ' Passes True as the single argument.
        Call sub_EditerMandatPresentDansGrille(True)
    End Sub

    Private Sub chkRefMandat_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkRefMandat.CheckedChanged
        ' The mandate lookup can be edited only while the reference checkbox is ticked.
        LookUpEditMandat.Enabled = chkRefMandat.Checked
    End Sub

    Private Sub BoutonTooltip2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BoutonTooltip2.Click
        ' Shows the button's own tooltip text at the current mouse position.
        Me.ToolTipController1.ShowHint(Me.BoutonTooltip2.ToolTip, Control.MousePosition)
    End Sub

    Private Sub txtnumNbPrel_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtnumNbPrel.EditValueChanged
        evt_ChangementNbPrelevements()
    End Sub

    Private Sub radDureePrelPermanents_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radDureePrelPermanents.CheckStateChanged
        evt_CochePrelevementsPermanents()
    End Sub

    Private Sub dtpDernierPrel_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpDernierPrel.EditValueChanged
        evt_ChangementDateDernierPrelevement()
    End Sub

    Private Sub radDureeNbTotalPrel_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radDureeNbTotalPrel.CheckStateChanged
        evt_CocheNBTotalPrelevements()
    End Sub

    Private Sub radDureeDernierPrel_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radDureeDernierPrel.CheckStateChanged
        evt_CocheDernierPrelevementEn()
    End Sub

    Private Sub dtpPremierPrel_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpPremierPrel.EditValueChanged
        evt_ChangementDatePremierPrelevement()
    End Sub

    Private Sub txtnumPeriodicite_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtnumPeriodicite.EditValueChanged
        evt_ChangementPeriodicite()
    End Sub

End Class
