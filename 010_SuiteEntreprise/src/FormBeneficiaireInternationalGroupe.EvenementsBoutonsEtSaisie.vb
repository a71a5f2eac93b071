' Handles button clicks and field edits on the international group beneficiary form. The three
' "new" buttons follow one sequence: switch off blnActiverEventCboSelectChanged, empty the
' matching fields, call SauvegarderDonnees with a flag pair, focus the matching combo and switch
' the flag back on. Motive edits go into the single row of DataTableGroupe, and the BIC, IBAN and
' address labels gain or lose a star to mark required entries.
Imports TurboDLL

Partial Public Class FormBeneficiaireInternationalGroupe
	Inherits DevExpress.XtraEditors.XtraForm

#Region "Variables lié aux groupes"

#End Region


#Region "Handles d'évènements"

    'IbanBban_KeyUp qui gère le changement de control quand le CompteNational possède 27 chiffres 
    'ceci se produit quand l'utilisateur rentre manuellement ses informations
    Private Sub IbanBban_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles _
    txtIban2.KeyUp, txtIban3.KeyUp, txtIban4.KeyUp, txtIban5.KeyUp, txtIban6.KeyUp, txtIban7.KeyUp, _
    txtBban1.KeyUp, txtBban2.KeyUp, txtBban3.KeyUp, _
    txtIban8.KeyUp, txtIban9.KeyUp, txtIban10.KeyUp, txtBban4.KeyUp

		' Every IBAN and BBAN part box shares this handler, so the shared routine works out from
		' the sender and the key which box gets focus next.
		General.GeneralRIBSelectionChampSuivant(sender, e)

	End Sub


    Private Sub btnMontrerDetail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMontrerDetail.Click

        ' The panel's current visibility picks the opposite layout, so each click toggles between
        ' reduced and detailed, with -1 passed for the bank argument.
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

    Private Sub btnNouveauBenef_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNouveauBenef.Click

        ' Held False while fields are cleared and focus moves, and set back to True only as the
        ' last step.
        blnActiverEventCboSelectChanged = False


        Afficher(AUCUN_AUTRE_GROUPE, -1)

        ViderChamps(True)

        ' The flag pair differs per button: False, False here, True, False for a new account and
        ' False, True for a new bank.
        SauvegarderDonnees(False, False)

        cbosCodeBenef.Focus()
        blnActiverEventCboSelectChanged = True

    End Sub

    Private Sub btnNouveauCompte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNouveauCompte.Click

        blnActiverEventCboSelectChanged = False


        ViderChampsCompte(True, True)

        SauvegarderDonnees(True, False)

        cbosCompte.Focus()
        blnActiverEventCboSelectChanged = True

    End Sub

    Private Sub btnNouveauBanque_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNouveauBanque.Click

        blnActiverEventCboSelectChanged = False

        ViderChampsBanque(True)

        SauvegarderDonnees(False, True)

        ' The panel is opened only when hidden, so this click can show the bank panel but never
        ' hides it.
        If Not pnlBanque.Visible Then

            'Afficher le panneau banque
            Afficher(-1, BQE_DETAILLE)
        End If

        cbosBanque.Focus()
        blnActiverEventCboSelectChanged = True

    End Sub

    Private Sub btnEnrEtNouveau_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnrEtNouveau.Click

        ' Only sets the flag; this handler saves nothing itself.
        blnNouveau = True

    End Sub

    Private Sub Motifs_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
    txtMotif1.Leave, txtMotif2.Leave, txtMotif3.Leave, txtMotif4.Leave

        Dim objNouvelleLigne As DataRow

        'Dans la table des données une seule ligne
        objNouvelleLigne = DataTableGroupe.Rows(0)
        ' Row 0 is read without a count check, so the table must already hold its row; columns 8
        ' to 11 take the four motive lines in order.
        objNouvelleLigne.BeginEdit()

        objNouvelleLigne.Item(8) = txtMotif1.Text
        objNouvelleLigne.Item(9) = txtMotif2.Text
        objNouvelleLigne.Item(10) = txtMotif3.Text
        objNouvelleLigne.Item(11) = txtMotif4.Text
        objNouvelleLigne.EndEdit()

    End Sub

    Private Sub radIBAN_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radIBAN.CheckedChanged

        ' With mandatory IBAN entry, both stars show when the BIC is empty or IBAN is unselected;
        ' a five-letter BIC with IBAN checked clears them.
        If gblnSaisieIBANObligatoire AndAlso (txtCodeBic.Text.Length = 0 Or _
        Not radIBAN.Checked) Then
            lblCodeBic.Text = "Code BIC *"
            radIBAN.Text = "IBAN *"
        Else
            lblCodeBic.Text = "Code BIC"
            radIBAN.Text = "IBAN"
        End If

    End Sub

    Private Sub txtCodeBic_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodeBic.TextChanged

        If gblnSaisieIBANObligatoire AndAlso (txtCodeBic.Text.Length = 0 Or _
        Not radIBAN.Checked) Then
            lblCodeBic.Text = "Code BIC *"
            radIBAN.Text = "IBAN *"
        Else
            lblCodeBic.Text = "Code BIC"
            radIBAN.Text = "IBAN"
        End If

        'Gestion du * sur adresse
        If txtCodeBic.Text.Length > 0 Then
            ' This overwrites the BIC label set above when a BIC is typed. A typed BIC is starred
            ' and the address becomes optional, while an empty BIC makes the address required and
            ' keeps the star when IBAN entry is compulsory.
            lblCodeBic.Text = "Code BIC *"
            lblAdresseBanque.Text = "Adresse"
        Else
            lblAdresseBanque.Text = "Adresse *"
            If Not gblnSaisieIBANObligatoire Then lblCodeBic.Text = "Code BIC"

        End If

    End Sub

    Private Sub txtAdresseBanque1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAdresseBanque1.TextChanged
        ' Applies the same BIC and address star rule as the end of txtCodeBic_TextChanged, so the
        ' labels also refresh when the first address line changes.
        If txtCodeBic.Text.Length > 0 Then
            lblCodeBic.Text = "Code BIC *"
            lblAdresseBanque.Text = "Adresse"
        Else
            lblAdresseBanque.Text = "Adresse *"
            If Not gblnSaisieIBANObligatoire Then lblCodeBic.Text = "Code BIC"

        End If

    End Sub

    Private Sub FormBeneficiaireInternationalGroupe_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Shown fires after Load, so objTableCopieGroupe is set from DataTableGroupe as it stands
        ' when the form first appears.
        objTableCopieGroupe = DataTableGroupe
    End Sub


#End Region

    'Evènement déclanché lorsqu'un caractère non alphanumérique est rentré
    Public Delegate Sub InvalidUserEntryEventHandler(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

End Class
