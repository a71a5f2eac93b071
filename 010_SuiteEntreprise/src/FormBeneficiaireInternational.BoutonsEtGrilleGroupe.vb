#Region "Imports"

Imports DevExpress.XtraEditors.Repository
Imports SuiteEntreprise.Outils.Repere
Imports SuiteEntreprise.DataAccess
Imports TurboDLL
Imports ClassImpression.modImpression.EnumImprimees

#End Region

Partial Public Class FormBeneficiaireInternational
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variables"

    'L'identifiant du compte actuellement affiché

#End Region

#Region "Controles"

#End Region

#Region "Nouveau - supprimer compte bancaire"

    Private Sub btnNouveauCompte_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNouveauCompte.Click

        'On ne déclenche pas l'evenement cboSelectedChanged
        blnActiverEventCboSelectChanged = False

        'Vider controles sans sauvergarder les anciens
        ViderChampsCompte(True, True)

        'sauvegarder le beneficiaire seulement avant de créer un nouveau compte bancaire
        SauvegarderDonnees(True, False)

        'Focuser sur le cbo compte saisi
        cbosCompte.Focus()

        'On réactive le déclenchement de l'evenement cboSelectedChanged
        blnActiverEventCboSelectChanged = True

    End Sub

    Private Sub btnSupprimerCompte_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSupprimerCompte.Click

        'Retirer dans cbo, la même ligne du DataTable objBeneficiaire
        Dim intIndexComp As Integer = cbosCompte.SelectedIndex
        Dim Vintcompte As Integer = CInt(cbosCompte.SelectedValue)

        'Si c'est le dernier compte à supprimer
        If objTableBeneficiaire.Rows.Count = 2 Then
            Alerte1.AlerteAfficherMessage(8932, "", "", "")
            Exit Sub
        End If

        '1.Supprimer le contact
        If VirementsInternationaux.VirementsInternationauxSupprimerCompte(intIdCompte) = True Then

            '2.Enlever le contact dans combo
            objTableBeneficiaire.Rows.RemoveAt(intIndexComp)

            'vider les champs
            ViderChampsCompte(True, True)

            'S'il reste un seul compte, on selectionne par défaut
            If objTableBeneficiaire.Rows.Count = 2 Then

                'on ne execute pas l'evenement cbo..selected changed
                blnActiverEventCboSelectChanged = False

                'On selectionne le 1er item, la ligne en cours
                cbosCompte.SelectedIndex = 0

                'on remplit les champs pour l'item sélectionné
                RemplirChampsCompte(0)
            End If

            'On réactive l'event cbo..selected changed
            blnActiverEventCboSelectChanged = True

            'sauvegarder le beneficiaire seulement avant de créer un nouveau compte bancaire
            SauvegarderDonnees(True, False)

            'modifier le label des associés
            If (cbosCompte.Items.Count - 1) = 1 Then
                lbcCompte.Text = TurboDLL.General.Traduire("Comptes bancaires associés (1 compte)")
            ElseIf (cbosCompte.Items.Count - 1) > 1 Then
                lbcCompte.Text = TurboDLL.General.Traduire("Comptes bancaires associés") & " (" & cbosCompte.Items.Count - 1 & " " & TurboDLL.General.Traduire("comptes") & ")"
            Else
                lbcCompte.Text = TurboDLL.General.Traduire("Comptes bancaires associés")
            End If
        End If

        'focus sur cbo des compte
        cbosCompte.Focus()

    End Sub

#End Region

#Region "Nouveau banque"

    Private Sub btnNouveauBanque_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNouveauBanque.Click

        'On ne déclenche pas l'evenement cboSelectedChanged
        blnActiverEventCboSelectChanged = False

        'valider les champs
        ViderChampsBanque(True)

        'sauvegarder le beneficiaire seulement avant de créer une nouvelle banque
        SauvegarderDonnees(False, True)

        'tabber sur cbo compte
        cbosBanque.Focus()

        'On réactive le déclenchement de l'evenement cboSelectedChanged
        blnActiverEventCboSelectChanged = True

    End Sub

    Private Sub btnMasquerDetail_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMasquerDetail.Click
        Afficher(GROUPE_DEFAUT, -1)
        btnMasquerDetail.Focus()
    End Sub

    Private Sub btnMontrerDetail_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMontrerDetail.Click
        Afficher(GROUPE_DETAIL, -1)
        btnMontrerDetail.Focus()
    End Sub

    Private Sub btnMontrerBanque_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMontrerBanque.Click

        ' The same button toggles the bank panel between its detail and default states, depending
        ' on whether the panel is visible now.
        If pnlBanque.Visible = True Then
            Afficher(-1, BANQUE_DEFAUT)
        Else
            Afficher(-1, BANQUE_DETAIL)
        End If

        btnMontrerBanque.Focus()

    End Sub

#End Region

#Region "ControlEnter"

    ''' <summary>
    ''' Evenement déclanché en cliquant une autre section
    ''' </summary>
    Private Sub ElementsgbxCaractVIRINT_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMotif1.Leave, txtMotif2.Leave, txtMotif3.Leave, txtMotif4.Leave

        'Sauvegarder le groupe avec ses caract en les ajoutant au data table des groupes
        MajCaractGroupeDansDataTable()

    End Sub

#End Region

#Region "Evenement héritier"

    Public Delegate Sub InvalidUserEntryEventHandler(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

#End Region

#Region "Action groupe"

    Private Sub txtCodeBic_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodeBic.TextChanged
        ' lblCodeBic is overwritten by the block below, except that an empty BIC keeps the star
        ' set here. The IBAN label keeps the text set here: it is starred when IBAN entry is
        ' mandatory and either the BIC is empty or IBAN is unchecked.
        If General.gblnSaisieIBANObligatoire = True AndAlso (txtCodeBic.Text.Length = 0 Or radIBAN.Checked = False) Then
            lblCodeBic.Text = "Code BIC *"
            radIBAN.Text = "IBAN *"
        Else
            lblCodeBic.Text = "Code BIC"
            radIBAN.Text = "IBAN"
        End If

        ' A BIC and an address are alternatives. With a BIC typed, the BIC is marked required and
        ' the address optional. With an empty BIC, the address becomes the required field.
        If txtCodeBic.Text.Length > 0 Then
            lblCodeBic.Text = "Code BIC *"
            lblAdresseBanque.Text = "Adresse"
        Else
            lblAdresseBanque.Text = "Adresse *"
            If Not General.gblnSaisieIBANObligatoire Then lblCodeBic.Text = "Code BIC"
        End If
    End Sub

    Private Sub txtAdresseBanque1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAdresseBanque1.TextChanged
        ' This applies the same BIC/address rule as txtCodeBic_TextChanged so the labels stay in
        ' step. The IBAN label is left unchanged.
        If txtCodeBic.Text.Length > 0 Then
            lblCodeBic.Text = "Code BIC *"
            lblAdresseBanque.Text = "Adresse"
        Else
            lblAdresseBanque.Text = "Adresse *"
            If Not General.gblnSaisieIBANObligatoire Then lblCodeBic.Text = "Code BIC"
        End If
    End Sub

    ''' <summary>
    ''' Comportement de la grille groupe
    ''' </summary>
    ''' <remarks>Si on clique la colonne d'un repère, cette nouvelle ligne est editable sans
    ''' être obligé au second clique</remarks>
    Private Sub GridViewGroupe_FocusedColumnChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedColumnChangedEventArgs) Handles GridViewGroupe.FocusedColumnChanged

        'Si une seule ligne existe sur la grille et qu'il n'y a pas de repere 
        If TurboDLL.General.TransformeCStr(GridViewGroupe.GetFocusedRowCellValue(GridViewGroupe.Columns("BENEF_REPERE")), False, True) = "" Then

            'Focuser sur la cel de la grille des repeats
            GridViewGroupe.FocusedColumn = GridViewGroupe.Columns("BENEF_REPERE")

            'Selectionner la cellule
            GridViewGroupe.SelectCell(GridViewGroupe.FocusedRowHandle, GridViewGroupe.Columns("BENEF_REPERE"))

            'Editer au 1er clique
            GridViewGroupe.ShowEditor()

            ' The row is only remembered once intRowHandle2 has left -1. FocusedRowChanged moves
            ' it from -1 to 0.
            If intRowHandle2 > -1 Then
                intRowHandle2 = GridViewGroupe.GetRowHandle(GridViewGroupe.GetDataSourceRowIndex(GridViewGroupe.FocusedRowHandle))
                colBENEF_REPERE.OptionsColumn.AllowEdit = True
            End If
        Else
            ' A row that already has a reference is locked, so references are only typed on empty
            ' rows.
            colBENEF_REPERE.OptionsColumn.AllowEdit = False
        End If

    End Sub

    ''' <summary>
    ''' Mettre à jour le groupebox en changeant de ligne dans la grille
    ''' </summary>
    Private Sub GridViewGroupe_FocusedRowChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridViewGroupe.FocusedRowChanged

        ' This starts at the first row. An empty DataTableGroupe sets it back to -1 just below, so
        ' no row is targeted.
        If intRowHandle2 = -1 Then
            intRowHandle2 = 0
        End If

        'Si aucune ligne n'existe sur la grille 
        If DataTableGroupe.Rows.Count = 0 Then intRowHandle2 = -1

        'Si il n'y a pas de repere sur la ligne
        If TurboDLL.General.TransformeCStr(GridViewGroupe.GetRowCellValue(intRowHandle2, "BENEF_REPERE"), False, True) = "" Then

            'Ligne selection
            GridViewGroupe.FocusedRowHandle = intRowHandle2

            'cellule de la colonne repere de la ligne
            GridViewGroupe.SelectCell(intRowHandle2, GridViewGroupe.Columns("BENEF_REPERE"))

            colBENEF_REPERE.OptionsColumn.AllowEdit = True
        Else
            ' The focused row becomes the remembered row, and its filled reference is locked.
            intRowHandle2 = GridViewGroupe.GetRowHandle(GridViewGroupe.GetDataSourceRowIndex(GridViewGroupe.FocusedRowHandle))

            colBENEF_REPERE.OptionsColumn.AllowEdit = False

        End If
        ' The group box is refreshed for every row change, whichever branch ran.
        MajCaractGroupeDansGroupbox()
    End Sub

    ''' <summary>
    ''' Mettre à jour le data table Groupe dès qu'on selectionne une valeur au lieu de 
    ''' sortir du combo
    ''' </summary>
    Private Sub RepositoryItemComboBoxRepere_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RepositoryItemComboBoxRepere.EditValueChanged
        Dim comboBox As DevExpress.XtraEditors.ComboBoxEdit = CType(sender, DevExpress.XtraEditors.ComboBoxEdit)

        'Si la valeur sélectionnée est différente de vide 
        If TurboDLL.General.TransformeCStr(comboBox.SelectedItem, False, True) <> "" Then

            GridViewGroupe.SetRowCellValue(GridViewGroupe.FocusedRowHandle, "BENEF_REPERE", comboBox.SelectedItem.ToString())
            colBENEF_REPERE.OptionsColumn.AllowEdit = True

        End If

    End Sub

    Private Sub RepositoryItemComboBoxRepere_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RepositoryItemComboBoxRepere.Leave

        Dim comboBox As DevExpress.XtraEditors.ComboBoxEdit = CType(sender, DevExpress.XtraEditors.ComboBoxEdit)
        Dim rowHandle As Integer

        ' Leaving with nothing selected keeps the cell selected and editable, so an empty
        ' reference cannot be left behind.
        If TurboDLL.General.TransformeCStr(comboBox.SelectedItem, False, True) = "" Then

            rowHandle = GridViewGroupe.GetRowHandle(GridViewGroupe.GetDataSourceRowIndex(GridViewGroupe.FocusedRowHandle))

            'Selectionner la cellule
            SelectionnerLigneOuCellule(rowHandle, "BENEF_REPERE")

            colBENEF_REPERE.OptionsColumn.AllowEdit = True

            Exit Sub

        End If

        ' Single quotes are doubled so the value stays a valid string literal in the
        ' DataTable.Select filter. A reference also held by another row raises message 5800, the
        ' cell is cleared and the grid gets focus back. This keeps each reference unique within
        ' the beneficiary's groups.
        With Me.DataTableGroupe.Select("BENEF_REPERE = '" & TurboDLL.General.TransformeCStr(comboBox.SelectedItem, False, True).Replace("'", "''") & "'", "BENEF_REPERE")
            If .Length > 1 Then

                Alerte1.AlerteAfficherMessage(5800, "", "", "")

                GridViewGroupe.SetRowCellValue(GridViewGroupe.FocusedRowHandle, "BENEF_REPERE", "")

                colBENEF_REPERE.OptionsColumn.AllowEdit = True

                FocuserLaGrille("BENEF_REPERE")
            Else

                ' An accepted reference is locked against further editing.
                colBENEF_REPERE.OptionsColumn.AllowEdit = False

            End If
        End With

    End Sub

#End Region

End Class
