' Forces a value into the BENEF_REPERE column of the group grid before the user may move to
' another row or column. The shared field intRowHandle2 holds the row handle being filled in. The
' focus handlers pull focus back to that row while its BENEF_REPERE is empty and lock the column
' once it holds a value. The combo editor writes each pick into the row at once, then on leaving
' checks DataTableGroupe for duplicates, clearing the cell and reopening the editor when one is
' found.
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports TurboDLL

Imports System.Math

Partial Public Class FormBeneficiaireCT
    Inherits DevExpress.XtraEditors.XtraForm
    ' ****************ATTRIBUT****************

    Public Delegate Sub InvalidUserEntryEventHandler(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

#Region "GROUPBOX GROUPE"
    ' ****************METHODE****************
    Private Sub GridViewGroupe_FocusedColumnChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedColumnChangedEventArgs) Handles GridViewGroupe.FocusedColumnChanged
        ' With BENEF_REPERE empty, the user is sent back to that column with its editor open
        ' instead of moving on.
        If TransformeCStr(GridViewGroupe.GetFocusedRowCellValue(GridViewGroupe.Columns("BENEF_REPERE")), False, True) = "" Then
            GridViewGroupe.FocusedColumn = GridViewGroupe.Columns("BENEF_REPERE")
            GridViewGroupe.SelectCell(GridViewGroupe.FocusedRowHandle, GridViewGroupe.Columns("BENEF_REPERE"))
            GridViewGroupe.ShowEditor()
            If intRowHandle2 > -1 Then
                intRowHandle2 = GridViewGroupe.GetRowHandle(GridViewGroupe.GetDataSourceRowIndex(GridViewGroupe.FocusedRowHandle))
                colBENEF_REPERE.OptionsColumn.AllowEdit = True
            End If
        Else
            ' A filled BENEF_REPERE becomes read-only, so only empty cells are ever editable.
            colBENEF_REPERE.OptionsColumn.AllowEdit = False
        End If
    End Sub

    Private Sub GridViewGroupe_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridViewGroupe.FocusedRowChanged
        ' -1 means no row is remembered, so the check starts at row 0; an empty table resets it to
        ' -1.
        If intRowHandle2 = -1 Then intRowHandle2 = 0
        If DataTableGroupe.Rows.Count = 0 Then intRowHandle2 = -1
        ' While the remembered row still lacks a BENEF_REPERE, focus returns to it and the new row
        ' is ignored; otherwise the new row becomes the one tracked.
        If TransformeCStr(GridViewGroupe.GetRowCellValue(intRowHandle2, "BENEF_REPERE"), False, True) = "" Then
            GridViewGroupe.FocusedRowHandle = intRowHandle2
            GridViewGroupe.SelectCell(intRowHandle2, GridViewGroupe.Columns("BENEF_REPERE"))
            colBENEF_REPERE.OptionsColumn.AllowEdit = True
        Else
            intRowHandle2 = GridViewGroupe.GetRowHandle(GridViewGroupe.GetDataSourceRowIndex(GridViewGroupe.FocusedRowHandle))
            colBENEF_REPERE.OptionsColumn.AllowEdit = False
        End If

        ' The groupbox is refreshed on every row change, including when focus was pushed back.
        MajCaractGroupeDansGroupbox()
    End Sub

    Private Sub RepositoryItemComboBoxRepere_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RepositoryItemComboBoxRepere.EditValueChanged
        Dim edit As DevExpress.XtraEditors.ComboBoxEdit = DirectCast(sender, DevExpress.XtraEditors.ComboBoxEdit)

        If TransformeCStr(edit.SelectedItem, False, True) <> "" Then
            ' The pick is written into the row at once, so the duplicate check in Leave already
            ' counts this row.
            GridViewGroupe.SetRowCellValue(GridViewGroupe.FocusedRowHandle, "BENEF_REPERE", edit.SelectedItem.ToString)
            colBENEF_REPERE.OptionsColumn.AllowEdit = True
        End If
    End Sub

    Private Sub RepositoryItemComboBoxRepere_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RepositoryItemComboBoxRepere.Leave
        Dim edit As DevExpress.XtraEditors.ComboBoxEdit = DirectCast(sender, DevExpress.XtraEditors.ComboBoxEdit)
        Dim Drs() As System.Data.DataRow

        If TransformeCStr(edit.SelectedItem, False, True) = "" Then
            Dim intRowhandle As Integer = GridViewGroupe.GetRowHandle(GridViewGroupe.GetDataSourceRowIndex(GridViewGroupe.FocusedRowHandle))
            SelectionnerLigneOuCellule(intRowhandle, "BENEF_REPERE")
            colBENEF_REPERE.OptionsColumn.AllowEdit = True
        Else
            ' Quotes are doubled for the filter syntax, so O'Brien becomes 'O''Brien'.
            Drs = DataTableGroupe.Select("BENEF_REPERE = '" & Replace(TransformeCStr(edit.SelectedItem, False, True), "'", "''") & "'", "BENEF_REPERE")
            ' One match is the focused row itself; two or more means another row already uses this
            ' BENEF_REPERE.
            If Drs.Length > 1 Then
                Alerte1.AlerteAfficherMessage(5800, "", "", "")
                GridViewGroupe.SetRowCellValue(GridViewGroupe.FocusedRowHandle, "BENEF_REPERE", "")
                colBENEF_REPERE.OptionsColumn.AllowEdit = True

                focuserLaGrille("BENEF_REPERE")
            Else
                colBENEF_REPERE.OptionsColumn.AllowEdit = False
            End If
        End If
    End Sub

#End Region
    ''' <summary>
    ''' With no column name, the current focused column keeps focus and only the editor is reopened.
    ''' </summary>
    Private Sub focuserLaGrille(Optional ByVal strNomColonne As String = "")
        GridViewGroupe.Focus()
        If strNomColonne <> "" Then
            GridViewGroupe.FocusedColumn = GridViewGroupe.Columns(strNomColonne)
        End If

        GridViewGroupe.ShowEditor()
    End Sub

End Class
