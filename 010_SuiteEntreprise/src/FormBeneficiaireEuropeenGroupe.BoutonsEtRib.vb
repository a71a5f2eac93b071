' Handles user events on the group beneficiary form: moving between the split IBAN boxes, toggling
' the other-groups and bank panels, starting a new beneficiary, account or bank, and copying the
' reason fields into the group's data row. Every display change goes through Afficher, whose first
' argument sets the other-groups panel and second the bank panel; each caller passes -1 in the
' slot it does not concern. The new-record handlers clear blnActiverEventCboSelectChanged while
' fields are emptied and focus moves, then set it back, so combo selection logic stays idle
' meanwhile.
Partial Public Class FormBeneficiaireEuropeenGroupe
    Inherits DevExpress.XtraEditors.XtraForm

    Public Delegate Sub InvalidUserEntryEventHandler(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

#Region " IBAN, RICS "

    ''' <summary>
    ''' Backward moves are wired on txtIban3 to txtIban9 and forward moves on txtIban2 to txtIban8,
    ''' so the first box gets no previous-field handler and the last no next-field one.
    ''' </summary>
    Private Sub Rib_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtIban9.KeyDown, txtIban3.KeyDown, txtIban4.KeyDown, txtIban5.KeyDown, txtIban6.KeyDown, txtIban7.KeyDown, txtIban8.KeyDown
        General.GeneralRIBSelectionChampPrecedent(sender, e)
    End Sub
    Private Sub Rib_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtIban3.KeyUp, txtIban4.KeyUp, txtIban5.KeyUp, txtIban6.KeyUp, txtIban7.KeyUp, txtIban8.KeyUp, txtIban2.KeyUp
        General.GeneralRIBSelectionChampSuivant(sender, e)
    End Sub

#End Region

#Region " Boutons "

    Private Sub btnMontrerDetail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMontrerDetail.Click
        ' The panel's current visibility picks the opposite mode, so each click toggles between
        ' reduced and detailed.
        If pnlAutresGroupes.Visible Then
            Afficher(AUTRES_GROUPES_REDUIT, -1)
        Else
            Afficher(AUTRES_GROUPES_DETAILLE, -1)
        End If
    End Sub

    Private Sub btnMontrerBanque_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMontrerBanque.Click
        If pnlBanque.Visible Then
            Afficher(-1, BQE_REDUIT)
        Else
            Afficher(-1, BQE_DETAILLE)
        End If
    End Sub

    Private Sub btnNouveauBenef_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNouveauBenef.Click
        blnActiverEventCboSelectChanged = False  'Pour eviter le declenchement du 'Select Change'

        Afficher(AUCUN_AUTRE_GROUPE, -1)

        ViderChamps(True)

        SauvegarderDonnees(False, False)

        cbosCodeBenef.Focus()

        blnActiverEventCboSelectChanged = True  'Reactiver l'evenement 'Select Change'
    End Sub

    Private Sub btnNouveauCompte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNouveauCompte.Click
        blnActiverEventCboSelectChanged = False  'Pour eviter le declenchement du 'Select Change'

        ViderChampsCompte(True, True)

        SauvegarderDonnees(True, False)

        cbosCompte.Focus()

        blnActiverEventCboSelectChanged = True  'Reactiver l'evenement 'Select Change'
    End Sub

    Private Sub btnNouveauBanque_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNouveauBanque.Click
        blnActiverEventCboSelectChanged = False  'Pour eviter le declenchement du 'Select Change'

        ViderChampsBanque(True)

        SauvegarderDonnees(False, True)

        ' The panel is opened only when hidden, so a bank panel already showing keeps its current
        ' mode.
        If pnlBanque.Visible = False Then
            Afficher(-1, BQE_DETAILLE)
        End If

        cbosBanque.Focus()

        blnActiverEventCboSelectChanged = True  'Reactiver l'evenement 'Select Change'
    End Sub

    Private Sub btnEnrEtNouveau_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEnrEtNouveau.Click
        ' Only sets the flag; no save happens in this handler.
        blnNouveau = True
    End Sub

#End Region

#Region " Motifs "

    Private Sub Motifs_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMotif4.Leave, txtMotif3.Leave, txtMotif2.Leave, txtMotif1.Leave

        ' Rows(0) needs DataTableGroupe to hold at least one row. Leaving any one of the four
        ' boxes rewrites all four columns 4 to 7, so the row matches every box.
        Dim dr As System.Data.DataRow = DataTableGroupe.Rows(0)

        dr.BeginEdit()

        dr.Item(4) = txtMotif1.Text
        dr.Item(5) = txtMotif2.Text
        dr.Item(6) = txtMotif3.Text
        dr.Item(7) = txtMotif4.Text

        dr.EndEdit()

    End Sub

#End Region

#Region " Afficher "

    Private Sub FormBeneficiaireEuropeenGroupe_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Afficher(-1, -1)
    End Sub

#End Region

End Class
