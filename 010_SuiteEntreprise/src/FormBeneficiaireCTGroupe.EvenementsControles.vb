' Event handlers for a beneficiary form let the user pick or create a beneficiary and its bank
' account (domiciliation), and keep the BIC, bank name, bank country and IBAN fields consistent.
' The shared flags blnActiverEventCboSelectChanged and blnActiverEventCboLeave gate the combo
' handlers, so code can clear a flag, change a selection and restore the flag without re-running
' the handler. Choosing a beneficiary first asks
' BaseDeDonnees.ConnexionVerouillerDeverouillerElement for a lock, then loads its fields, and
' reverts the selection to intIdBenef if either step fails. BIC changes fill the bank name,
' propose a domiciliation label that is not already in listeDomiciliations, and revalidate the BIC
' against the IBAN. Most paths end with SauvegarderDonnees.
Imports TurboDLL

Partial Public Class FormBeneficiaireCTGroupe
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Clears blnActiverEventCboLeave, so leaving the combo right after a real selection skips the
    ''' Leave handler's new-beneficiary logic.
    ''' </summary>
    Private Sub cbosCodeBenef_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbosCodeBenef.SelectedIndexChanged


        If Me.blnActiverEventCboSelectChanged Then
            Me.blnAjouterBenefASocieteSelectionnee = False
            Me.blnActiverEventCboLeave = False

            ' And binds tighter than Or, so this reads (at least 2 items And last item selected)
            ' Or nothing selected. With 5 items, index 4 or -1 clears the form; index 3 loads a
            ' beneficiary.
            If cbosCodeBenef.Items.Count >= 2 And cbosCodeBenef.SelectedIndex = cbosCodeBenef.Items.Count - 1 Or cbosCodeBenef.SelectedIndex = -1 Then
                Me.ViderChamps(True)
                Me.Afficher(AUCUN_AUTRE_GROUPE)
                Me.SauvegarderDonnees(False, False)
            Else
                'VERIFIER SI LE BENEFICIARE N'EST PAS UTILISE DANS LES VIREMENTS EN COURS DE TRAITEMENT. SI C'EST LE CAS REFUSER A L'UTILISATEUR DE LE MODIFIER

                blnModifAutorisee = BaseDeDonnees.ConnexionVerouillerDeverouillerElement(TurboDLL.General.gintIdUtilisateur, CInt(cbosCodeBenef.SelectedValue), intIdBenef, 0, 0, General.gintSocieteSelectionne, 0, 0, TurboDLL.General.ListeTypeElement.TYPE_BENEF_SCT)
                ' The lock call receives the selected id and the current intIdBenef. Only when it
                ' succeeds are the fields cleared and reloaded.
                If blnModifAutorisee Then
                    Me.ViderChamps(False)

                    ' The Integer result is used as a Boolean below: any nonzero value counts as
                    ' success and 0 as failure.
                    Dim intresult As Integer = Me.RemplirChampsBenef(CInt(cbosCodeBenef.SelectedValue), -1)

                    If intresult Then
                        'S'ajouter à la liste des bénéficiaires de la société
                        Me.SauvegarderDonnees(False, False)
                    Else  'RETIRER LE VERROUILLAGE SUR LE BENEFICIAIRE SELECTIONNE
                        ' Same lock call with the two id arguments swapped. It runs when loading
                        ' failed, before the selection is reverted.
                        blnModifAutorisee = BaseDeDonnees.ConnexionVerouillerDeverouillerElement(TurboDLL.General.gintIdUtilisateur, intIdBenef, CInt(cbosCodeBenef.SelectedValue), 0, 0, General.gintSocieteSelectionne, 0, 0, TurboDLL.General.ListeTypeElement.TYPE_BENEF_SCT)

                        ' The flag is off while SelectedValue is set back, so this handler is not
                        ' re-entered by its own revert.
                        Me.blnActiverEventCboSelectChanged = False

                        cbosCodeBenef.SelectedValue = intIdBenef
                        ' intIdBenef of -1 means no beneficiary was held, so the leftover typed
                        ' text is cleared too.
                        If intIdBenef = -1 Then cbosCodeBenef.ResetText()

                        Me.blnActiverEventCboSelectChanged = True
                    End If
                Else
                    ' Lock refused: alert 8602 is shown and the combo goes back to the previous
                    ' beneficiary, as in the failed-load branch.
                    Alerte1.AlerteAfficherMessage(8602, "", "", "")

                    Me.blnActiverEventCboSelectChanged = False

                    cbosCodeBenef.SelectedValue = intIdBenef
                    If intIdBenef = -1 Then cbosCodeBenef.ResetText()

                    Me.blnActiverEventCboSelectChanged = True
                End If
            End If

            ' Puts the caret after the text so typing continues at the end.
            If cbosCodeBenef.Focused Then
                cbosCodeBenef.SelectionStart = cbosCodeBenef.Text.Length
            End If

        End If

    End Sub

    Private Sub cbosCodeBenef_leave(sender As System.Object, e As System.EventArgs) Handles cbosCodeBenef.Leave

        ' The flag is cleared at once, so this runs at most once until the flag is set true again.
        If Me.blnActiverEventCboLeave Then

            Me.blnActiverEventCboLeave = False
            Me.blnAjouterBenefASocieteSelectionnee = False

            ' Empty text or the literal "Nouveau....." entry means a blank new beneficiary.
            If cbosCodeBenef.Text = "" Or cbosCodeBenef.Text = "Nouveau....." Then
                Me.ViderChamps(True)
                Me.SauvegarderDonnees(False, False)
            Else
                ' Any other typed text is taken as a new code. All elements held by the user are
                ' released, intIdBenef becomes -1 and the countries default to "FR".
                Me.ViderChamps(False)

                BaseDeDonnees.ConnexionLiberrerElements(TurboDLL.General.gintIdUtilisateur)
                intIdBenef = -1
                txtRaisonSociale.Focus()
                Me.SauvegarderDonnees(False, False)

                ' Setting the bank country fires cboCodePaysBanque_SelectedIndexChanged, which
                ' reformats the IBAN fields if its flag is on.
                cboCodePays.SelectedValue = "FR"
                cboCodePaysBanque.SelectedValue = "FR"
            End If
        End If

    End Sub

    Private Sub cbosCompte_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbosCompte.SelectedIndexChanged

        If Me.blnActiverEventCboSelectChanged Then
            Me.blnActiverEventCboLeave = False
            ' Same precedence as the beneficiary combo: the last of at least 2 items, or no
            ' selection, starts a blank account.
            If cbosCompte.Items.Count >= 2 And cbosCompte.SelectedIndex = cbosCompte.Items.Count - 1 Or cbosCompte.SelectedIndex = -1 Then
                Me.ViderChampsCompte(True, True)
                Me.SauvegarderDonnees(True, False)
            Else
                Me.RemplirChampsCompte(cbosCompte.SelectedIndex, True)

                Me.SauvegarderDonnees(True, False)
            End If

            If cbosCompte.Focused Then
                cbosCompte.SelectionStart = cbosCompte.Text.Length
            End If
        End If
        ' Runs even when the flag is off. It stays -1 unless the selected item is a DataRowView
        ' whose DOB_CODE parses as an Integer.
        intDodCodeSelectionne = -1
        If Not IsNothing(cbosCompte) AndAlso Not IsNothing(cbosCompte.SelectedItem) AndAlso TypeOf (cbosCompte.SelectedItem) Is DataRowView Then
            Integer.TryParse(CStr(DirectCast(cbosCompte.SelectedItem, DataRowView)("DOB_CODE")), intDodCodeSelectionne)
        End If
    End Sub

    Private Sub cbosCompte_leave(sender As System.Object, e As System.EventArgs) Handles cbosCompte.Leave

        If Me.blnActiverEventCboLeave Then
            Me.blnActiverEventCboLeave = False
            If cbosCompte.Text = "" Or cbosCompte.Text = "Nouveau....." Then
                blnEditionManuelleDom = False
                Me.ViderChampsCompte(True, True)
                Me.SauvegarderDonnees(True, False)
            End If

            ' Nonblank text marks the domiciliation as hand-edited, so calculerDomiciliation stops
            ' overwriting it.
            If Not TurboDLL.General.IsEmpty(cbosCompte.Text, True) Then blnEditionManuelleDom = True
        End If

    End Sub

    Private Sub txtNomBanque_EditValueChanged(sender As Object, e As EventArgs) Handles txtNomBanque.EditValueChanged
        ' The assignment raises EditValueChanged again, but the second pass finds no apostrophe,
        ' so the text settles.
        txtNomBanque.Text = txtNomBanque.Text.Replace("'", " ")
    End Sub

    Private Sub txtCodeBic_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles txtCodeBic.EditValueChanged
        ' At 8 or 11 characters the BIC is run through the Leave logic while the user is still
        ' typing. An empty BIC clears the bank name.
        If txtCodeBic.Text.Length = 8 OrElse txtCodeBic.Text.Length = 11 Then
            txtCodeBic_Leave(sender, e)
        ElseIf txtCodeBic.Text.Length = 0 Then
            txtNomBanque.ResetText()
        End If
    End Sub

    Private Sub txtCodeBic_Leave(sender As System.Object, e As System.EventArgs) Handles txtCodeBic.Leave

        Dim strCodeBic As String = txtCodeBic.Text

        ' Mid is 1-based: characters 9 to 11 equal to "XXX" are dropped, so an 11-character code
        ' ending in XXX is looked up by its first 8 characters.
        If Mid(strCodeBic.ToUpper, 9, 3) = "XXX" Then
            strCodeBic = Mid(strCodeBic, 1, 8)
        End If

        txtNomBanque.Text = TurboDLL.General.GetAgenceFromCodeBic(strCodeBic)

        calculerDomiciliation(txtNomBanque.Text)


        'RECUPERER LE CODE DU PAYS DE LA BANQUE
        General.GeneralRecupererBanqueInt("SCT", strCodeBic, Me.objTableCodesBanques, strLibelleBanqueInitial, Nothing, Nothing, Nothing, Me.cboCodePaysBanque, Me.blnMajBanque, Me.intIdBanque, Me.blnActiverEventCboSelectChanged, True, Nothing, Nothing)


        'CONTROLER LE BIC
        General.GeneraltextCodeBicSepable("SCT", Me.txtCodeBic, ErrorProvider1)

        ' Checks the BIC against the IBAN assembled by RecupererIban and reports through
        ' ErrorProvider1 on lblIban1.
        General.GeneralControlerBicIban(Me.lblIban1, strCodeBic, RecupererIban(), ErrorProvider1)

    End Sub

    Private Sub calculerDomiciliation(ByVal strNomBanque As String)
        ' No label is proposed while modifying an existing record or after the user typed one.
        If blnIsModif Then Exit Sub
        If blnEditionManuelleDom Then
            Exit Sub
        End If
        Dim Increment As Integer = 1
        Dim strCandidat As String = strNomBanque

        ' Suffixes are cut from the original name, not the last candidate: "NAME" taken gives
        ' "NAME001", then "NAME002". The base is cut to 65 characters first. listeDomiciliations
        ' must already be filled by loadDomiciliations, since Contains on Nothing throws.
        While listeDomiciliations.Contains(strCandidat)
            strCandidat = TurboDLL.General.CutString(strNomBanque, 65) & Increment.ToString.PadLeft(3, "0"c)
            Increment = Increment + 1
        End While
        cbosCompte.Text = strCandidat
    End Sub

    Private Sub loadDomiciliations()
        listeDomiciliations = New List(Of String)
        ' Loads every agency label in the table, not only this beneficiary's. An empty result
        ' leaves an empty list.
        Dim strSQL As String = "SELECT DOB_AGENCE FROM DOMICILIATION_BENEFICIAIRE"
        Dim data As System.Data.DataTable
        data = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSQL, TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD())
        Dim row As DataRow
        If Not IsNothing(data) AndAlso data.Rows.Count > 0 Then
            For Each row In data.Rows
                listeDomiciliations.Add(CStr(row("DOB_AGENCE")))
            Next
        End If

    End Sub

    Private Sub btnListeBanques_Click(sender As System.Object, e As System.EventArgs) Handles btnListeBanques.Click

        Dim f As FormChoixBanque
        Dim strCodeBic As String

        ' The picker is limited to the selected bank country when one is set.
        If TurboDLL.General.TransformeCStr(cboCodePaysBanque.SelectedValue) <> "" Then
            f = New FormChoixBanque("SCT", CStr(cboCodePaysBanque.SelectedValue))
        Else
            f = New FormChoixBanque("SCT", Nothing)
        End If

        f.ShowDialog()

        ' The dialog returns the chosen BIC through Tag. CStr(Nothing) gives "", so closing
        ' without a choice skips the update.
        strCodeBic = CStr(f.Tag)

        If strCodeBic <> "" Then
            ' Setting the text also triggers txtCodeBic_EditValueChanged, which runs the Leave
            ' logic at 8 or 11 characters.
            txtCodeBic.Text = strCodeBic
            intIdBanque = -1

            'RECUPERER LE CODE DU PAYS DE LA BANQUE
            General.GeneralRecupererBanqueInt("SCT", Me.txtCodeBic.Text, Me.objTableCodesBanques, strLibelleBanqueInitial, Nothing, Nothing, Nothing, Me.cboCodePaysBanque, Me.blnMajBanque, Me.intIdBanque, Me.blnActiverEventCboSelectChanged, False, Nothing, Nothing)

            ' The bank label only fills the account box when no existing account is selected.
            If cbosCompte.SelectedValue Is Nothing Then
                cbosCompte.SelectedText = strLibelleBanqueInitial
            End If

            'CONTROLER LE BIC
            General.GeneraltextCodeBicSepable("SCT", Me.txtCodeBic, ErrorProvider1)

            General.GeneralControlerBicIban(Me.lblIban1, Me.txtCodeBic.Text, RecupererIban(), ErrorProvider1)
            ' Cleared after use so a later lookup starts without a stale label.
            strLibelleBanqueInitial = Nothing

        End If
        f.Dispose()

    End Sub

    Private Sub pnlIban_Leave(sender As Object, e As System.EventArgs) Handles pnlIban.Leave
        ' A missing BIC is derived from the IBAN before validation.
        If txtCodeBic.Text = "" Then
            txtCodeBic.Text = TurboDLL.General.GetBicFromIban(RecupererIban)
        End If

        General.GeneralControlerBicIban(Me.lblIban1, Me.txtCodeBic.Text, RecupererIban(), ErrorProvider1)
    End Sub

    Private Sub cboCodePaysBanque_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboCodePaysBanque.SelectedIndexChanged

        If Me.blnActiverEventCboSelectChanged Then
            ' Reformats and shows the IBAN/BBAN fields for the country, then seeds the first IBAN
            ' box with the country value.
            General.GeneralFormaterChampsIbanBban(pnlIbanBban, cboCodePaysBanque.SelectedValue, "")
            General.GeneralMontrerChampsIbanBban(pnlIbanBban, cboCodePaysBanque.SelectedValue, 1, "")
            txtIban1.Text = cboCodePaysBanque.SelectedValue
        End If

    End Sub

    ''' <summary>
    ''' Boxes 3 to 9 handle backward moves on KeyDown, and boxes 2 to 8 handle forward moves on
    ''' KeyUp below.
    ''' </summary>
    Private Sub Rib_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtIban3.KeyDown, txtIban4.KeyDown, txtIban5.KeyDown, txtIban6.KeyDown, txtIban7.KeyDown, txtIban8.KeyDown, txtIban9.KeyDown
        General.GeneralRIBSelectionChampPrecedent(sender, e)
    End Sub

    Private Sub Rib_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtIban2.KeyUp, txtIban3.KeyUp, txtIban4.KeyUp, txtIban5.KeyUp, txtIban6.KeyUp, txtIban7.KeyUp, txtIban8.KeyUp
        General.GeneralRIBSelectionChampSuivant(sender, e)
    End Sub

    Private Sub btnMontrerDetail_Click(sender As System.Object, e As System.EventArgs) Handles btnMontrerDetail.Click
        ' Toggles between the reduced and detailed layouts based on whether pnlAutresGroupes is
        ' visible.
        If pnlAutresGroupes.Visible Then 'Cacher le reste
            Me.Afficher(AUTRES_GROUPES_REDUIT)
        Else 'Afficher le reste
            Me.Afficher(AUTRES_GROUPES_DETAILLE)
        End If
    End Sub

    Private Sub btnNouveauBenef_Click(sender As System.Object, e As System.EventArgs) Handles btnNouveauBenef.Click
        ' The flag is off while clearing so the emptied combo does not run the selection handler.
        Me.blnActiverEventCboSelectChanged = False

        Me.Afficher(AUCUN_AUTRE_GROUPE)
        Me.ViderChamps(True)
        Me.SauvegarderDonnees(False, False)
        cbosCodeBenef.Focus()

        Me.blnActiverEventCboSelectChanged = True

    End Sub

    Private Sub btnNouveauCompte_Click(sender As System.Object, e As System.EventArgs) Handles btnNouveauCompte.Click
        ' Resets hand-edit mode so the next BIC lookup proposes a domiciliation label again.
        blnEditionManuelleDom = False
        Me.blnActiverEventCboSelectChanged = False
        ViderChampsCompte(True, True)
        Me.SauvegarderDonnees(True, False)
        cbosCompte.Focus()
        Me.blnActiverEventCboSelectChanged = True
    End Sub

    Public Delegate Sub InvalidUserEntryEventHandler(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)

    Private Sub btnEnrEtNouveau_Click(sender As System.Object, e As System.EventArgs) Handles btnEnrEtNouveau.Click
        ' Only sets blnNouveau; this handler saves nothing by itself.
        Me.blnNouveau = True
    End Sub

End Class
