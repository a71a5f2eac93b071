' Manages the group grid's DEST_REPERE column and fills an account combo. The focused-row and
' focused-column handlers send focus back to a row whose DEST_REPERE is still blank and unlock
' that column. A filled DEST_REPERE locks the column. intRowHandle2 is shared between them and
' holds the row being edited, with -1 meaning the table was empty. The combo editor writes its
' choice into the focused row as it changes, and on Leave it rejects a value held by more than one
' row. SMRRemplirComboCompte binds a table to an account combo and clears the caller's event flag
' while it does so.
Imports DevExpress.Utils
Imports TurboDLL
Imports ControlUtil
Imports System.Runtime.InteropServices
Partial Public Class FormDestinataireSMR
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub GridViewGroupe_FocusedColumnChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedColumnChangedEventArgs) Handles GridViewGroupe.FocusedColumnChanged
        ' When the focused row has no DEST_REPERE, focus is pulled back to that column and its
        ' editor is opened, so other columns can't be used before it is filled.
        If TurboDLL.General.TransformeCStr(Me.GridViewGroupe.GetFocusedRowCellValue(GridViewGroupe.Columns("DEST_REPERE"))) = "" Then
            Me.GridViewGroupe.FocusedColumn = Me.GridViewGroupe.Columns("DEST_REPERE")
            Me.GridViewGroupe.SelectCell(Me.GridViewGroupe.FocusedRowHandle, Me.GridViewGroupe.Columns("DEST_REPERE"))
            Me.GridViewGroupe.ShowEditor()
            ' The remembered row is refreshed here only when it is not -1.
            If intRowHandle2 > -1 Then
                intRowHandle2 = GridViewGroupe.GetRowHandle(GridViewGroupe.GetDataSourceRowIndex(Me.GridViewGroupe.FocusedRowHandle))
                colDEST_REPERE.OptionsColumn.AllowEdit = True
            End If
        Else
            ' Once the row has a DEST_REPERE, the column is locked so the value can't be edited in
            ' place.
            colDEST_REPERE.OptionsColumn.AllowEdit = False

        End If
    End Sub

    Private Sub GridViewGroupe_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridViewGroupe.FocusedRowChanged
        ' -1 becomes 0 so the check below looks at the first row, but an empty table sets it back
        ' to -1.
        If intRowHandle2 = -1 Then
            intRowHandle2 = 0
        End If
        If Me.DataTableGroupe.Rows.Count = 0 Then
            intRowHandle2 = -1
        End If
        ' A blank remembered row takes focus back, which undoes the move. For example, if row 0 is
        ' blank and the user clicks row 2, focus returns to row 0. Otherwise the newly focused row
        ' becomes the remembered one.
        If TurboDLL.General.TransformeCStr(GridViewGroupe.GetRowCellValue(intRowHandle2, "DEST_REPERE")) = "" Then

            Me.GridViewGroupe.FocusedRowHandle = intRowHandle2
            Me.GridViewGroupe.SelectCell(intRowHandle2, Me.GridViewGroupe.Columns("DEST_REPERE"))
            colDEST_REPERE.OptionsColumn.AllowEdit = True

        Else
            intRowHandle2 = GridViewGroupe.GetRowHandle(GridViewGroupe.GetDataSourceRowIndex(Me.GridViewGroupe.FocusedRowHandle))
            colDEST_REPERE.OptionsColumn.AllowEdit = False

        End If
    End Sub

    Private Sub RepositoryItemComboBoxRepere_EditValueChanged(sender As Object, e As EventArgs) Handles RepositoryItemComboBoxRepere.EditValueChanged

        Dim comboEdit As DevExpress.XtraEditors.ComboBoxEdit = sender
        ' An empty selection writes nothing to the row.
        If TurboDLL.General.TransformeCStr(comboEdit.SelectedItem) <> "" Then
            Me.GridViewGroupe.SetRowCellValue(Me.GridViewGroupe.FocusedRowHandle, "DEST_REPERE", comboEdit.SelectedItem.ToString)
            Me.colDEST_REPERE.OptionsColumn.AllowEdit = True
        End If

    End Sub

    Private Sub RepositoryItemComboBoxRepere_Leave(sender As Object, e As EventArgs) Handles RepositoryItemComboBoxRepere.Leave

        Dim comboEdit As DevExpress.XtraEditors.ComboBoxEdit = sender

        If TurboDLL.General.TransformeCStr(comboEdit.SelectedItem) = "" Then
            Dim iRow = GridViewGroupe.GetRowHandle(GridViewGroupe.GetDataSourceRowIndex(Me.GridViewGroupe.FocusedRowHandle))
            SelectionnerLigneOuCellule(iRow, "DEST_REPERE")
            Me.colDEST_REPERE.OptionsColumn.AllowEdit = True
        Else
            'verif si valeur déjà existante
            Dim rowfound() As DataRow
            ' Doubling quotes keeps the value a valid literal in the filter expression.
            ' EditValueChanged has already written the value to the focused row, so a count above
            ' 1 means another row has it too. For example, if rows hold "A" and "B" and "A" is
            ' picked on a new row, two rows match and the choice is cleared.
            rowfound = DataTableGroupe.Select("DEST_REPERE = '" & TurboDLL.General.TransformeCStr(comboEdit.SelectedItem).Replace("'", "''") & "'", "DEST_REPERE")

            If rowfound.Length > 1 Then
                Alerte1.AlerteAfficherMessage(5800, "", "", "")
                Me.GridViewGroupe.SetRowCellValue(Me.GridViewGroupe.FocusedRowHandle, "DEST_REPERE", "")
                Me.colDEST_REPERE.OptionsColumn.AllowEdit = True
                focuserLaGrille("DEST_REPERE")
            Else
                colDEST_REPERE.OptionsColumn.AllowEdit = False
            End If
        End If

    End Sub

    Private Sub focuserLaGrille(Optional ByVal strNomColonne As String = "")
        Me.GridViewGroupe.Focus()
        ' An empty name keeps the current focused column.
        If strNomColonne <> "" Then
            Me.GridViewGroupe.FocusedColumn = Me.GridViewGroupe.Columns(strNomColonne)
        End If

        Me.GridViewGroupe.ShowEditor()
    End Sub


    Public Sub SMRRemplirComboCompte(ByRef objTableDestinataire As DataTable, ByRef combo As ControlUtil.ComboAlphaNum, ByRef blnActiverEventCboSelectChanged As Boolean, Optional ByVal blnFiltre As Boolean = False)
        ' The ByRef flag stays False while DataSource changes, so the caller can ignore the
        ' selection events this raises. It is set back to True at the end, even when the table is
        ' Nothing.
        blnActiverEventCboSelectChanged = False
        If objTableDestinataire IsNot Nothing Then
            Dim intNombreAAjoucter As Integer
            ' With a filter no extra row is added, and without one it is added only when the table
            ' has rows.
            If blnFiltre = True Then
                intNombreAAjoucter = 0
            Else
                If objTableDestinataire.Rows.Count = 0 Then
                    intNombreAAjoucter = 0
                Else
                    intNombreAAjoucter = 1
                End If
            End If
            ' The "Nouveau....." row with code "0" is appended, so it appears last. It is skipped
            ' when the first row's DOD_CODE is DBNull.
            If intNombreAAjoucter = 1 AndAlso objTableDestinataire.Rows(0).Item("DOD_CODE") IsNot DBNull.Value Then
                Dim row As DataRow
                row = objTableDestinataire.NewRow
                row("DOD_CODE") = "0"
                row("DOD_AGENCE") = "Nouveau....."
                objTableDestinataire.Rows.Add(row)
            End If
            ' The combo is bound only when the table is empty or its first DOD_CODE is not DBNull.
            ' Otherwise it is left with no DataSource.
            combo.DataSource = Nothing
            If objTableDestinataire.Rows.Count = 0 OrElse objTableDestinataire.Rows(0).Item("DOD_CODE") IsNot DBNull.Value Then
                combo.DisplayMember = "DOD_AGENCE"
                combo.ValueMember = "DOD_CODE"
                combo.DataSource = objTableDestinataire
            End If

        End If
        blnActiverEventCboSelectChanged = True
    End Sub

    Private Function RecupererQXBAN() As String
        ' The three text boxes are joined after "QX" with no separator.
        Dim Qxban As String = "QX" & Me.txtQXBANCle.Text & Me.txtQXBANBIC.Text & Me.txtQXBANIdentifiantInterneBIC.Text
        RecupererQXBAN = Qxban
    End Function

    Public Delegate Sub InvalidUserEntryEventHandler(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)

End Class
