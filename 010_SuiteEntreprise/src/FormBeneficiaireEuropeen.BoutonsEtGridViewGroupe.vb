' Runs the form's buttons and the group grid: the buttons call display, clear, save and delete
' helpers, and GridViewGroupe's handlers control entry of BENEF_REPERE codes. The field
' intRowHandle2 holds the handle of the group row still waiting for a code, or -1 when none is
' pending. Together with colBENEF_REPERE's AllowEdit, it lets the grid handlers hold focus on that
' row and column until a unique code is chosen. The button handlers that reset fields turn
' blnActiverEventCboSelectChanged off while they work and turn it back on afterwards.
Imports TurboDLL.General
Imports TurboDLL.Compte
Imports TurboDLL.Data
Imports DevExpress.Utils

Partial Public Class FormBeneficiaireEuropeen
    Inherits DevExpress.XtraEditors.XtraForm

    '------------------------------------------------
    '------ Événement externe ------
    '------------------------------------------------
    Public Delegate Sub InvalidUserEntryEventHandler(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
    '------------------------------------------------
    '------ Fonction liée à un changement de contrôle dans la fiche ------
    '------------------------------------------------
    Private Sub Rib_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtIban2.KeyUp, txtIban3.KeyUp, txtIban4.KeyUp, txtIban5.KeyUp, txtIban6.KeyUp, txtIban7.KeyUp, txtIban8.KeyUp
        ' Each of txtIban2 to txtIban8 sends its key-up to GeneralRIBSelectionChampSuivant, so all
        ' seven IBAN boxes share this handling.
        GeneralRIBSelectionChampSuivant(sender, e)
    End Sub
    Private Sub btnAssocier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAssocier.Click
        ' An editable BENEF_REPERE column with a recorded row means a linked row still has no
        ' code, so message 5314 is shown and no row is added; in both cases the grid is then
        ' focused on BENEF_REPERE.
        If colBENEF_REPERE.OptionsColumn.AllowEdit = True AndAlso intRowHandle2 <> -1 Then
            AlerteAfficherMessage(5314, "", "", "")
        Else
            AjouterLigneAuGroupe()
            ' Converting the focused handle to its data-source index and back gives the handle of
            ' that data row, which the grid handlers below treat as the row waiting for a code.
            intRowHandle2 = GridViewGroupe.GetRowHandle(GridViewGroupe.GetDataSourceRowIndex(GridViewGroupe.FocusedRowHandle))
            colBENEF_REPERE.OptionsColumn.AllowEdit = True
        End If
        FocuserLaGrille("BENEF_REPERE")
    End Sub
    Private Sub btnDissocier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDissocier.Click
        ' The handle is reset before the delete, so GridViewGroupe_FocusedRowChanged, which turns
        ' -1 into row 0, does not work from a handle that pointed at a removed row.
        intRowHandle2 = -1
        GridViewGroupe.DeleteSelectedRows()
        ' After deletion the last remaining row is selected; with no rows left nothing is
        ' selected.
        If GridViewGroupe.RowCount > 0 Then
            SelectionnerLigneOuCellule(GridViewGroupe.RowCount - 1, "")
        End If
        colBENEF_REPERE.OptionsColumn.AllowEdit = False
    End Sub

    ''' <summary>
    ''' Gives the grid focus, moves to the named column when one is given (an empty name keeps the
    ''' current column), then opens the cell editor.
    ''' </summary>
    Private Sub FocuserLaGrille(Optional ByVal strNomColonne As String = "")
        GridViewGroupe.Focus()
        If strNomColonne <> "" Then
            GridViewGroupe.FocusedColumn = GridViewGroupe.Columns(strNomColonne)
        End If
        GridViewGroupe.ShowEditor()
    End Sub
    Private Sub btnMasquerDetail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMasquerDetail.Click
        Afficher(GROUPE_DEFAUT, -1)
        btnMasquerDetail.Focus()
    End Sub

    Private Sub btnMontrerDetail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMontrerDetail.Click
        Afficher(GROUPE_DETAIL, -1)
        btnMontrerDetail.Focus()
    End Sub
    Private Sub btnMontrerBanque_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMontrerBanque.Click
        ' Toggles the bank panel: a visible panel asks Afficher for BANQUE_DEFAUT and a hidden one
        ' for BANQUE_DETAIL; the group buttons pass -1 in the second place, and this button passes
        ' it in the first.
        If pnlBanque.Visible = True Then
            Afficher(-1, BANQUE_DEFAUT)
        Else
            Afficher(-1, BANQUE_DETAIL)
        End If
        btnMontrerBanque.Focus()
    End Sub
    Private Sub btnEnrEtNouveau_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEnrEtNouveau.Click
        ' Only sets blnNouveau; this handler does no clearing or saving.
        blnNouveau = True
    End Sub
    Private Sub btnNouveauBenef_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNouveauBenef.Click
        ' The flag is off while the fields are cleared and SauvegarderDonnees runs, and it is back
        ' on before the combo gets focus; the account and bank buttons turn it back on only after
        ' focusing.
        blnActiverEventCboSelectChanged = False
        ViderChamps(True)
        SauvegarderDonnees(False, False)
        blnActiverEventCboSelectChanged = True
        cbosCodeBenef.Focus()
    End Sub
    Private Sub btnSupprimerBenef_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSupprimerBenef.Click
        ' The combos, the BDF country list and the fields are reloaded only when the delete call
        ' returns True; on False the form stays as it was.
        Dim blnResultat As Boolean = VirementsInternationauxSupprimerBeneficiaire(-1)
        If blnResultat = True Then
            VirementsEuropeensRemplirComboBenef(objTableCodesBenef, cbosCodeBenef, blnActiverEventCboSelectChanged, False, "")
            VirementsEuropeensRemplirListePaysBDF(Nothing, Nothing, RepositoryItemLookUpEditCodePaysBDF, Nothing)
            VirementsInternationauxRemplirComboBanque(objTableCodesBanques, cbosBanque, blnActiverEventCboSelectChanged, True)
            ViderChamps(True)
            SauvegarderDonnees(False, False)
        End If
    End Sub
    Private Sub btnNouveauCompte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNouveauCompte.Click
        blnActiverEventCboSelectChanged = False
        ViderChampsCompte(True, True)
        SauvegarderDonnees(True, False)
        cbosCompte.Focus()
        blnActiverEventCboSelectChanged = True
    End Sub
    Private Sub btnSupprimerCompte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSupprimerCompte.Click
        Dim intIndexSelection As Integer = cbosCompte.SelectedIndex
        Dim intIdCompteSelectionne As Integer = CInt(cbosCompte.SelectedValue)
        ' The combo's item count minus one is used below as the number of accounts, and table rows
        ' share the combo's indexes, so two rows means one account is left and its deletion is
        ' refused with message 8932.
        If objTableBeneficiaire.Rows.Count = 2 Then
            AlerteAfficherMessage(8932, "", "", "")
            Exit Sub
        End If
        If VirementsInternationauxSupprimerCompte(intIdCompte) = True Then
            ' The table row at the combo's selected index is removed, so the table's row order
            ' must match the combo's items.
            objTableBeneficiaire.Rows.RemoveAt(intIndexSelection)
            ViderChampsCompte(True, True)
            ' With one account left, for example three rows reduced to two, index 0 is selected
            ' and its fields are filled while the selection-changed flag is off.
            If objTableBeneficiaire.Rows.Count = 2 Then
                blnActiverEventCboSelectChanged = False
                cbosCompte.SelectedIndex = 0
                RemplirChampsCompte(0)
            End If
            blnActiverEventCboSelectChanged = True
            SauvegarderDonnees(True, False)
            ' Items.Count - 1 is the account count shown: 2 items give the singular label, 4 items
            ' give "(3 comptes)", and 1 item gives the label with no count.
            If cbosCompte.Items.Count - 1 = 1 Then
                lbcCompte.Text = Traduire("Comptes bancaires associés (1 compte)")
            ElseIf cbosCompte.Items.Count - 1 > 1 Then
                lbcCompte.Text = Traduire("Comptes bancaires associés") + " (" + CStr(cbosCompte.Items.Count - 1) + " " + Traduire("comptes") + ")"
            Else
                lbcCompte.Text = Traduire("Comptes bancaires associés")
            End If
        End If
        cbosCompte.Focus()
    End Sub

    Private Sub btnNouveauBanque_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNouveauBanque.Click
        blnActiverEventCboSelectChanged = False
        ViderChampsBanque(True)
        SauvegarderDonnees(False, True)
        ' The bank panel is opened in detail mode only if it was hidden; a visible panel keeps its
        ' current mode.
        If pnlBanque.Visible = False Then
            Afficher(-1, BANQUE_DETAIL)
        End If
        cbosBanque.Focus()
        blnActiverEventCboSelectChanged = True
    End Sub

    Private Sub ElementsgbxCaractVirEurAuto_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMotif1.Leave, txtMotif2.Leave, txtMotif3.Leave, txtMotif4.Leave

        ' Runs each time one of the four motif boxes loses focus, so leaving several boxes calls
        ' it several times.
        MajCaractGroupeDansDataTable()
    End Sub


    Private Sub GridViewGroupe_FocusedColumnChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedColumnChangedEventArgs) Handles GridViewGroupe.FocusedColumnChanged
        ' While the focused row's BENEF_REPERE is empty, any move to another column is undone:
        ' focus, selection and editor go back to BENEF_REPERE; a filled code locks the column
        ' instead.
        If TransformeCStr(GridViewGroupe.GetFocusedRowCellValue(GridViewGroupe.Columns("BENEF_REPERE")), False, True) = "" Then
            GridViewGroupe.FocusedColumn = GridViewGroupe.Columns("BENEF_REPERE")
            GridViewGroupe.SelectCell(GridViewGroupe.FocusedRowHandle, GridViewGroupe.Columns("BENEF_REPERE"))
            GridViewGroupe.ShowEditor()
            ' Only when a row is already pending is the handle moved to the focused row and
            ' editing kept on.
            If intRowHandle2 > -1 Then
                intRowHandle2 = GridViewGroupe.GetRowHandle(GridViewGroupe.GetDataSourceRowIndex(GridViewGroupe.FocusedRowHandle))
                colBENEF_REPERE.OptionsColumn.AllowEdit = True
            End If
        Else
            colBENEF_REPERE.OptionsColumn.AllowEdit = False
        End If
    End Sub

    Private Sub GridViewGroupe_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridViewGroupe.FocusedRowChanged
        ' -1 is read as row 0, but an empty DataTableGroupe keeps it at -1.
        If intRowHandle2 = -1 Then
            intRowHandle2 = 0
        End If
        If DataTableGroupe.Rows.Count = 0 Then
            intRowHandle2 = -1
        End If
        ' If the recorded row still has no code, focus is pulled back to it, so a new row cannot
        ' be left before it gets a code; otherwise the recorded row follows the new focus and the
        ' column is locked.
        If TransformeCStr(GridViewGroupe.GetRowCellValue(intRowHandle2, "BENEF_REPERE"), False, True) = "" Then
            GridViewGroupe.FocusedRowHandle = intRowHandle2
            GridViewGroupe.SelectCell(intRowHandle2, GridViewGroupe.Columns("BENEF_REPERE"))
            colBENEF_REPERE.OptionsColumn.AllowEdit = True
        Else
            intRowHandle2 = GridViewGroupe.GetRowHandle(GridViewGroupe.GetDataSourceRowIndex(GridViewGroupe.FocusedRowHandle))
            colBENEF_REPERE.OptionsColumn.AllowEdit = False
        End If
        ' Runs on every row change, including when focus has just been forced back.
        Call MajCaractGroupeDansGroupbox()
    End Sub

    Private Sub RepositoryItemComboBoxRepere_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RepositoryItemComboBoxRepere.EditValueChanged
        Dim objCombo As DevExpress.XtraEditors.ComboBoxEdit
        objCombo = CType(sender, DevExpress.XtraEditors.ComboBoxEdit)
        ' An empty selection is ignored and leaves the cell unchanged.
        If TransformeCStr(objCombo.SelectedItem, False, True) = "" Then Exit Sub
        ' The code is written into the row right away, so the duplicate check in
        ' RepositoryItemComboBoxRepere_Leave already counts this row.
        GridViewGroupe.SetRowCellValue(GridViewGroupe.FocusedRowHandle, "BENEF_REPERE", objCombo.SelectedItem.ToString)
        colBENEF_REPERE.OptionsColumn.AllowEdit = True
    End Sub

    Private Sub RepositoryItemComboBoxRepere_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RepositoryItemComboBoxRepere.Leave
        Dim objCombo As DevExpress.XtraEditors.ComboBoxEdit
        objCombo = CType(sender, DevExpress.XtraEditors.ComboBoxEdit)
        ' Leaving the editor without a code reselects the same cell and keeps it editable.
        If TransformeCStr(objCombo.SelectedItem, False, True) = "" Then
            Dim rowhandle As Integer = GridViewGroupe.GetRowHandle(GridViewGroupe.GetDataSourceRowIndex(GridViewGroupe.FocusedRowHandle))
            SelectionnerLigneOuCellule(rowhandle, "BENEF_REPERE")
            colBENEF_REPERE.OptionsColumn.AllowEdit = True
        Else
            ' Apostrophes are doubled because DataTable.Select reads single-quoted strings in its
            ' filter, so AB'C is searched as 'AB''C'; the current row already holds the chosen
            ' code, which is why a single match is expected.
            Dim arrLigne As DataRow() = DataTableGroupe.Select("BENEF_REPERE" & " = '" & TransformeCStr(objCombo.SelectedItem, False, True).Replace("'", "''") & "'", "BENEF_REPERE")
            ' A code also held by another row of DataTableGroupe raises message 5800 and clears the cell. The
            ' column stays editable and the grid is refocused until a code with no match is
            ' chosen.
            If arrLigne.Length > 1 Then
                AlerteAfficherMessage(5800, "", "", "")
                GridViewGroupe.SetRowCellValue(GridViewGroupe.FocusedRowHandle, "BENEF_REPERE", "")
                colBENEF_REPERE.OptionsColumn.AllowEdit = True
                FocuserLaGrille("BENEF_REPERE")
            Else
                ' A unique code locks the column, which ends the forced focus on this row.
                colBENEF_REPERE.OptionsColumn.AllowEdit = False

            End If
        End If
    End Sub

End Class
