' Event handlers for the recipient form: they manage the ultimate debtor block, the group grid
' (GridViewGroupe) and the mandate grid (GridViewMandat). The ultimate debtor handlers only act
' when gintUltimate is 1 and gbxUltimateDebtor is visible. They mark the name, country and
' identifier labels with " *" once a debtor code is chosen and any address or country data is
' filled in. The grid handlers share the row trackers intRowHandle2 and intRowHandleMandat with
' the form. They switch AllowEdit on the key columns DEST_REPERE and MANDAT_REF so that a key can
' be typed only while it is empty, or, for mandates, while ID_MANDAT is not a positive id.
' Duplicate and empty keys are caught when the editor is left or a row is left. The focus is then
' sent back to the faulty cell.
#Region "Imports"
Imports System.Data
Imports System.Data.OleDb

Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports TurboDLL

#End Region

Partial Public Class FormDestinataireDD_B2B
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Méthodes Evènements BoutonsUltimatedebtor"
    ''' <summary>
    ''' Deletes the selected ultimate debtor (strUltimateRs) of recipient intIdDEST. Only when
    ''' SDDSupprimerultimatedebtor returns True does it reload the code combo, then either load the
    ''' remaining entry or blank every field, and finally call SauvegarderDonnees(False, False,
    ''' True).
    ''' </summary>
    Private Sub btnSupprimerUltimateDebtorDEST_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSupprimerUltimateDebtorDEST.Click
        If gintUltimate = 1 And gbxUltimateDebtor.Visible = True Then
            If DebitDirect.SDDSupprimerultimatedebtor(intIdDEST, strUltimateRs, blnIsB2b) = True Then
                ' The data source is detached first so that the combo rebinds to the table that
                ' SDDRemplirComboultimatedebtorDEST has just refilled.
                cbosCodeUltimateDebtorDEST.DataSource = Nothing
                DebitDirect.SDDRemplirComboultimatedebtorDEST(objTableCodesUltimateDebtorDEST, cbosCodeUltimateDebtorDEST, blnActiverEventCboSelectChanged, blnIsB2b, False, "", intIdDEST)
                ' Only a table of exactly two rows whose row 0 has a non-DBNull ULTDBT_RS leads to
                ' index 1 being selected and loaded. Every other count, or a DBNull in row 0,
                ' falls to the clearing branches.
                If objTableCodesUltimateDebtorDEST.Rows.Count = 2 Then
                    If objTableCodesUltimateDebtorDEST.Rows(0).Item("ULTDBT_RS") Is System.DBNull.Value = False Then
                        ' The flag is lowered around the programmatic selection and raised again
                        ' afterwards, so handlers that test it can tell this change apart from a
                        ' user choice.
                        blnActiverEventCboSelectChanged = False
                        cbosCodeUltimateDebtorDEST.SelectedIndex = 1
                        RemplirChampsUltimateDebtor(intIdDEST, objTableCodesUltimateDebtorDEST.Rows(1).Item("ULTDBT_RS"))
                        blnActiverEventCboSelectChanged = True
                    Else
                        ' Blanking strUltimateRs matters because it is the key passed to
                        ' SDDSupprimerultimatedebtor on the next delete click.
                        cbosCodeUltimateDebtorDEST.ResetText()
                        txtUltimateDebtorAdresse1.Text = ""
                        txtUltimateDebtorAdresse2.Text = ""
                        blnActiverEventCboSelectChanged = False
                        cboUltimateDebtorCodePays.SelectedIndex = -1
                        blnActiverEventCboSelectChanged = False
                        cboUltimateDebtorCodePays.SelectedIndex = -1
                        blnActiverEventCboSelectChanged = True
                        cboUltimateDebtorCodePays.ResetText()
                        txtUltimateDebtorIdentification.Text = ""
                        strUltimateRs = ""
                    End If
                Else
                    cbosCodeUltimateDebtorDEST.ResetText()
                    txtUltimateDebtorAdresse1.Text = ""
                    txtUltimateDebtorAdresse2.Text = ""
                    blnActiverEventCboSelectChanged = False
                    cboUltimateDebtorCodePays.SelectedIndex = -1
                    blnActiverEventCboSelectChanged = False
                    cboUltimateDebtorCodePays.SelectedIndex = -1
                    blnActiverEventCboSelectChanged = True
                    cboUltimateDebtorCodePays.ResetText()
                    txtUltimateDebtorIdentification.Text = ""
                    strUltimateRs = ""
                End If
                ' Runs after either branch, so the form data is saved whether an entry was
                ' reloaded or the fields were cleared.
                SauvegarderDonnees(False, False, True)
            End If
        End If
    End Sub
#End Region

#Region "Méthodes Evènements Champs"

    ''' <summary>
    ''' Recomputes the required-field markers. The labels are first reset to plain text, then get "
    ''' *" when the debtor code is neither blank nor the "Sélectionnez" prompt and address 1,
    ''' address 2 or the country is filled. Example: code "ABC", address 1 "1 rue X", no country
    ''' gives asterisks; the prompt text with the same address gives none.
    ''' </summary>
    Private Sub txtUltimateDebtorAdresse1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUltimateDebtorAdresse1.TextChanged
        If gintUltimate = 1 And gbxUltimateDebtor.Visible = True Then
            lblUltimateDebtorRaisonSociale.Text = "Raison Sociale"
            lblUltimateDebtorPays.Text = "Pays"
            lblUltimateDebtorIdentification.Text = "Identifiant"
            If cbosCodeUltimateDebtorDEST.Text <> "" AndAlso cbosCodeUltimateDebtorDEST.Text <> "- Sélectionnez un destinataire final -" AndAlso cbosCodeUltimateDebtorDEST.Text <> Nothing Then
                If txtUltimateDebtorAdresse1.Text <> "" OrElse txtUltimateDebtorAdresse2.Text <> "" OrElse TransformeCStr(cboUltimateDebtorCodePays.SelectedValue, False, True) <> "" Then
                    lblUltimateDebtorRaisonSociale.Text = "Raison Sociale *"
                    lblUltimateDebtorPays.Text = "Pays *"
                    lblUltimateDebtorIdentification.Text = "Identifiant *"
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Same marker rule as the address 1 handler, evaluated whenever address 2 changes, so clearing
    ''' the last filled field removes the asterisks.
    ''' </summary>
    Private Sub txtUltimateDebtorAdresse2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUltimateDebtorAdresse2.TextChanged
        If gintUltimate = 1 And gbxUltimateDebtor.Visible = True Then
            lblUltimateDebtorRaisonSociale.Text = "Raison Sociale"
            lblUltimateDebtorPays.Text = "Pays"
            lblUltimateDebtorIdentification.Text = "Identifiant"
            If cbosCodeUltimateDebtorDEST.Text <> "" AndAlso cbosCodeUltimateDebtorDEST.Text <> "- Sélectionnez un destinataire final -" AndAlso cbosCodeUltimateDebtorDEST.Text <> Nothing Then
                If txtUltimateDebtorAdresse1.Text <> "" OrElse txtUltimateDebtorAdresse2.Text <> "" OrElse TransformeCStr(cboUltimateDebtorCodePays.SelectedValue, False, True) <> "" Then
                    lblUltimateDebtorRaisonSociale.Text = "Raison Sociale *"
                    lblUltimateDebtorPays.Text = "Pays *"
                    lblUltimateDebtorIdentification.Text = "Identifiant *"
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same marker rule, triggered by the identifier text; the identifier itself is not part of the
    ''' "any data filled" test.
    ''' </summary>
    Private Sub txtUltimateDebtorIdentification_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUltimateDebtorIdentification.TextChanged
        If gintUltimate = 1 And gbxUltimateDebtor.Visible = True Then
            lblUltimateDebtorRaisonSociale.Text = "Raison Sociale"
            lblUltimateDebtorPays.Text = "Pays"
            lblUltimateDebtorIdentification.Text = "Identifiant"
            If cbosCodeUltimateDebtorDEST.Text <> "" AndAlso cbosCodeUltimateDebtorDEST.Text <> "- Sélectionnez un destinataire final -" AndAlso cbosCodeUltimateDebtorDEST.Text <> Nothing Then
                If txtUltimateDebtorAdresse1.Text <> "" OrElse txtUltimateDebtorAdresse2.Text <> "" OrElse TransformeCStr(cboUltimateDebtorCodePays.SelectedValue, False, True) <> "" Then
                    lblUltimateDebtorRaisonSociale.Text = "Raison Sociale *"
                    lblUltimateDebtorPays.Text = "Pays *"
                    lblUltimateDebtorIdentification.Text = "Identifiant *"
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The country combo applies the marker rule on Leave rather than on each change, so the labels
    ''' update once focus leaves the combo.
    ''' </summary>
    Private Sub cboUltimateDebtorCodePays_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboUltimateDebtorCodePays.Leave
        If gintUltimate = 1 And gbxUltimateDebtor.Visible = True Then
            lblUltimateDebtorRaisonSociale.Text = "Raison Sociale"
            lblUltimateDebtorPays.Text = "Pays"
            lblUltimateDebtorIdentification.Text = "Identifiant"
            If cbosCodeUltimateDebtorDEST.Text <> "" AndAlso cbosCodeUltimateDebtorDEST.Text <> "- Sélectionnez un destinataire final -" AndAlso cbosCodeUltimateDebtorDEST.Text <> Nothing Then
                If txtUltimateDebtorAdresse1.Text <> "" OrElse txtUltimateDebtorAdresse2.Text <> "" OrElse TransformeCStr(cboUltimateDebtorCodePays.SelectedValue, False, True) <> "" Then
                    lblUltimateDebtorRaisonSociale.Text = "Raison Sociale *"
                    lblUltimateDebtorPays.Text = "Pays *"
                    lblUltimateDebtorIdentification.Text = "Identifiant *"
                End If
            End If
        End If
    End Sub

#End Region

#Region "Méthodes évènements DataGridGroupe"

    ''' <summary>
    ''' Keeps a group row with an empty DEST_REPERE pinned to that column. The column is forced back
    ''' and the editor opened; otherwise DEST_REPERE is locked. This covers insert mode, where
    ''' FocusedRowChanged does not fire.
    ''' </summary>
    Private Sub GridViewGroupe_FocusedColumnChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedColumnChangedEventArgs) Handles GridViewGroupe.FocusedColumnChanged

        '- A chaque fois que la colonne focusée change (focus différent d'est déplacé horizontalement : changement de colonne)
        '- Cette colonne est "DEST_REPERE"

        If TransformeCStr(GridViewGroupe.GetFocusedRowCellValue(GridViewGroupe.Columns("DEST_REPERE")), False, True) = "" Then
            ' Si on est en mode ajout -> GridViewGroupe_FocusedRowChanged ne se lancera pas, 
            ' on lance donc le code à l'intérieur 
            GridViewGroupe.FocusedColumn = GridViewGroupe.Columns("DEST_REPERE")
            GridViewGroupe.SelectCell(GridViewGroupe.FocusedRowHandle, GridViewGroupe.Columns("DEST_REPERE"))
            GridViewGroupe.ShowEditor()

            ' When intRowHandle2 is -1 (set by FocusedRowChanged for an empty table) neither the
            ' tracker nor AllowEdit is touched here.
            If intRowHandle2 > -1 Then
                ' Mapping the focused handle to its data source index and back yields the row
                ' handle of that data row, which becomes the tracked row.
                intRowHandle2 = GridViewGroupe.GetRowHandle(GridViewGroupe.GetDataSourceRowIndex(GridViewGroupe.FocusedRowHandle))
                colGridViewGroupeDEST_REPERE.OptionsColumn.AllowEdit = True
            End If
        Else
            colGridViewGroupeDEST_REPERE.OptionsColumn.AllowEdit = False
        End If

    End Sub

    ''' <summary>
    ''' intRowHandle2 remembers the row last worked on. A -1 becomes 0 so the first created row is
    ''' tracked, and an empty table forces -1. The grid box details are then refreshed by
    ''' MajCaractGroupeDansGroupbox.
    ''' </summary>
    Private Sub GridViewGroupe_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridViewGroupe.FocusedRowChanged

        '   A chaque fois que l'on change de ligne (hover ou clique souris, ctrl+flèches, ...)

        ' On se met sur la première ligne de la grille lorsque l'on en créé une
        If intRowHandle2 = -1 Then
            intRowHandle2 = 0
        End If

        ' On initialise la ligne que le controle regardera 
        ' lorsque l'on selectionne une Groupe dans la grille
        If DataTableGroupe.Rows.Count = 0 Then
            intRowHandle2 = -1
        End If

        ' Tests the previously tracked row, not the newly focused one. Example: row 3 was added
        ' with no repère and the user clicks row 5; focus is sent back to row 3 and its
        ' DEST_REPERE stays editable.
        If TransformeCStr(GridViewGroupe.GetRowCellValue(intRowHandle2, "DEST_REPERE"), False, True) = "" Then            '   si la ligne précedente était une insertion

            'Remise à jour du focus sur le champs de la nouvelle ligne
            GridViewGroupe.FocusedRowHandle = intRowHandle2
            GridViewGroupe.SelectCell(intRowHandle2, GridViewGroupe.Columns("DEST_REPERE"))
            colGridViewGroupeDEST_REPERE.OptionsColumn.AllowEdit = True
        Else                    '   sinon

            ' The previous row had a repère, so tracking follows the newly focused row and its key
            ' column is locked.
            intRowHandle2 = GridViewGroupe.GetRowHandle(GridViewGroupe.GetDataSourceRowIndex(GridViewGroupe.FocusedRowHandle))
            colGridViewGroupeDEST_REPERE.OptionsColumn.AllowEdit = False
        End If

        ' Mise à jour des caractéristiques du groupe de remise dans le GroupBox
        MajCaractGroupeDansGroupbox()


    End Sub

    ''' <summary>
    ''' Writes the chosen item into the focused row's DEST_REPERE as soon as it is picked. This is
    ''' why the duplicate test in the Leave handler finds the current row too.
    ''' </summary>
    Private Sub colGridViewGroupeDEST_REPERE_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RICB_GridViewGroupe_Repere.EditValueChanged
        Dim cboTemp As DevExpress.XtraEditors.ComboBoxEdit = sender

        If TransformeCStr(cboTemp.SelectedItem, False, True) <> "" Then
            GridViewGroupe.SetRowCellValue(GridViewGroupe.FocusedRowHandle, "DEST_REPERE", cboTemp.SelectedItem.ToString)
            colGridViewGroupeDEST_REPERE.OptionsColumn.AllowEdit = True
        End If

    End Sub

    ''' <summary>
    ''' Validates the repère when its editor loses focus. An empty choice reselects the cell and
    ''' keeps it editable; a value present in more than one DataTableGroupe row is rejected.
    ''' </summary>
    Private Sub colGridViewGroupeDEST_REPERE_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RICB_GridViewGroupe_Repere.Leave


        Dim cboTemp As DevExpress.XtraEditors.ComboBoxEdit = sender
        Dim i As Integer

        If TransformeCStr(cboTemp.SelectedItem, False, True) = "" Then
            i = GridViewGroupe.GetRowHandle(GridViewGroupe.GetDataSourceRowIndex(GridViewGroupe.FocusedRowHandle))
            SelectionnerLigneOuCelluleGroupe(i, "DEST_REPERE")
            colGridViewGroupeDEST_REPERE.OptionsColumn.AllowEdit = True
        Else
            ' Quotes are doubled for the DataTable.Select filter. The count threshold is 1 because
            ' the current row already holds the value; example: "A" in two rows gives Length 2,
            ' which triggers the alert, clears the cell and refocuses the column.
            If DataTableGroupe.Select("DEST_REPERE = '" & Replace(TransformeCStr(cboTemp.SelectedItem, False, True), "'", "''") & "'", "DEST_REPERE").Length > 1 Then

                Alerte1.AlerteAfficherMessage(5800, "", "", "")
                GridViewGroupe.SetRowCellValue(GridViewGroupe.FocusedRowHandle, "DEST_REPERE", "")
                colGridViewGroupeDEST_REPERE.OptionsColumn.AllowEdit = True
                FocuserLaGrilleGroupe("DEST_REPERE")

            Else
                colGridViewGroupeDEST_REPERE.OptionsColumn.AllowEdit = False
            End If

        End If
    End Sub

#End Region

#Region "Méthodes évènements DataGrid Mandat"

    'Intercepter si la date de signature est valide
    Private Sub RICB_GridViewGroupe_Mandat_EditValueChanging(ByVal sender As Object, ByVal e As ChangingEventArgs) Handles RICB_GridViewGroupe_Mandat.EditValueChanging
        ' Validates the mandate picked in a group row. A mandate found in DataTableMandat with no
        ' signature date cancels the change; a valid one copies its id and type into the group
        ' row.
        Dim rowDestinataireMandat() As DataRow = Nothing

        ' The typed reference is escaped by doubling quotes before it is used in the Select
        ' filter.
        rowDestinataireMandat = DataTableMandat.Select("MANDAT_REF='" & Replace(e.NewValue.ToString, "'", "''") & "'")

        If Not IsNothing(rowDestinataireMandat) AndAlso rowDestinataireMandat.Length > 0 Then
            ' A DBNull or DateTime.MinValue signature date both count as unsigned. The DBNull test
            ' runs first, because DirectCast to DateTime would throw on DBNull.
            If IsDBNull(rowDestinataireMandat(0).Item("MANDAT_DATE_SIGN")) OrElse _
                DirectCast(rowDestinataireMandat(0).Item("MANDAT_DATE_SIGN"), DateTime) = DateTime.MinValue Then
                Alerte1.AlerteAfficherMessage(5387, "", "", "")
                e.Cancel = True
                Exit Sub
            End If
        End If

        ' A reference not found in DataTableMandat leaves the group row's ID_MANDAT and
        ' MANDAT_TYPE untouched.
        If IsNothing(rowDestinataireMandat) OrElse rowDestinataireMandat.Length = 0 Then Exit Sub

        ' Writing the hidden ID_MANDAT and the MANDAT_TYPE keeps the group row consistent with the
        ' chosen mandate.
        GridViewGroupe.SetFocusedRowCellValue("ID_MANDAT", rowDestinataireMandat(0).Item("ID_MANDAT"))
        GridViewGroupe.SetFocusedRowCellValue("MANDAT_TYPE", rowDestinataireMandat(0).Item("MANDAT_TYPE"))

    End Sub
    ''' <summary>
    ''' Refuses to leave a mandate row whose MANDAT_REF is empty. IsDataRow excludes group and
    ''' new-item handles, so only real data rows are blocked.
    ''' </summary>
    Private Sub GridViewMandat_BeforeLeaveRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowAllowEventArgs) Handles GridViewMandat.BeforeLeaveRow
        'Contrôle de validité avant de cliquer sur ajouter dans DataGrido_GridViewDestinataire.BeforeLeaveRow
        If TransformeCStr(GridViewMandat.GetRowCellValue(e.RowHandle, GridViewMandat.Columns("MANDAT_REF")), False, True) = "" _
            AndAlso GridViewMandat.IsDataRow(e.RowHandle) Then
            Alerte1.AlerteAfficherMessage(5314, "", "", "")
            e.Allow = False
        End If
    End Sub
    ''' <summary>
    ''' Reacts before a mandate cell is committed. e.Value is the new value, while
    ''' GetFocusedRowCellValue still returns the stored one.
    ''' </summary>
    Private Sub GridViewMandat_CellValueChanging(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridViewMandat.CellValueChanging
        Dim row As DataRow
        Dim strMandatRef As String

        If e.Column Is colMANDAT_REF Then
            strMandatRef = e.Value.ToString
            ' A changed reference refills the group grid's mandate combo for the focused mandate
            ' row with the new text.
            sub_GrilleGroupe_RemplirComboMandat(GridViewMandat.FocusedRowHandle, strMandatRef)
        ElseIf e.Column Is colMANDAT_TYPE Then
            ' A changed type is copied to every group row using the same reference. BeginLoadData
            ' and EndLoadData suspend notifications, index upkeep and constraints during the loop.
            With DataTableGroupe
                .BeginLoadData()
                For Each row In .Rows
                    ' The comparison goes through ToString, so a DBNull reference compares as an
                    ' empty string.
                    If row.Item("MANDAT_REF").ToString = GridViewMandat.GetFocusedRowCellValue("MANDAT_REF").ToString Then
                        row.Item("MANDAT_TYPE") = e.Value.ToString
                    End If
                Next row
                .EndLoadData()
            End With
        End If

    End Sub
    ''' <summary>
    ''' Three cases drive MANDAT_REF editing. An empty reference forces the editor open on that
    ''' column, a saved mandate (ID_MANDAT &gt; 0) locks it, and anything else unlocks it.
    ''' </summary>
    Private Sub GridViewMandat_FocusedColumnChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedColumnChangedEventArgs) Handles GridViewMandat.FocusedColumnChanged

        '- A chaque fois que la colonne focusée change (focus différent d'est déplacé horizontalement : changement de colonne)
        '- Cette colonne est "MANDAT_REF"

        If TransformeCStr(GridViewMandat.GetFocusedRowCellValue(GridViewMandat.Columns("MANDAT_REF")), False, True) = "" Then
            ' Si on est en mode ajout -> GridViewMandat_FocusedRowChanged ne se lancera pas, 
            ' on lance donc le code à l'intérieur 
            GridViewMandat.FocusedColumn = GridViewMandat.Columns("MANDAT_REF")
            GridViewMandat.SelectCell(GridViewMandat.FocusedRowHandle, GridViewMandat.Columns("MANDAT_REF"))
            GridViewMandat.ShowEditor()
            colMANDAT_REF.OptionsColumn.AllowEdit = True
        ElseIf IsDBNull(GridViewMandat.GetFocusedRowCellValue("ID_MANDAT")) = False _
            AndAlso IsNothing(GridViewMandat.GetFocusedRowCellValue("ID_MANDAT")) = False _
            AndAlso DirectCast(GridViewMandat.GetFocusedRowCellValue("ID_MANDAT"), Integer) > 0 Then
            colMANDAT_REF.OptionsColumn.AllowEdit = False
        Else
            If Not (IsDBNull(GridViewMandat.GetFocusedRowCellValue("ID_MANDAT")) = False _
                AndAlso IsNothing(GridViewMandat.GetFocusedRowCellValue("ID_MANDAT")) = False _
                AndAlso DirectCast(GridViewMandat.GetFocusedRowCellValue("ID_MANDAT"), Integer) > 0) Then
                colMANDAT_REF.OptionsColumn.AllowEdit = True
            End If

        End If


        ' Lorsque l'on déplace la cellule focusé sur l'icone
        ' L'utilisation de la méthode par défaut utilisant RepositoryItemPictureEdit entrainait des comportement indésirable non maitrisables 
        ' Plantage et erreur inexplicable
        ' C'est pour cela que les choix des 4 action de l'icone
        ' sont gérées dans le popup
        If e.FocusedColumn.ColumnEditName = "EDITION_MANDAT" OrElse _
            e.FocusedColumn.ColumnEditName = "ricbEDITION_MANDAT" Then
            ' Moving onto the edition icon column selects its cell and opens the editor.
            ' sub_EditerMandatPresentDansGrille(False) then builds the action menu for that row,
            ' instead of relying on a picture editor.
            GridViewMandat.SelectCell(GridViewMandat.FocusedRowHandle, GridViewMandat.Columns("EDITION_MANDAT"))
            GridViewMandat.ShowEditor()

            ' Calcul du menu propre à la sélection
            sub_EditerMandatPresentDansGrille(False)

        End If
    End Sub
    ''' <summary>
    ''' Applies the same three-way MANDAT_REF rule on row change. The emptiness test reads the newly
    ''' focused row, unlike the group grid, which checks the previously tracked row.
    ''' </summary>
    Private Sub GridViewMandat_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridViewMandat.FocusedRowChanged

        '   A chaque fois que l'on change de ligne (hover ou clique souris, ctrl+flèches, ...)

        ' On se met sur la première ligne de la grille lorsque l'on en créé une
        If intRowHandleMandat = -1 Then
            ' -1 becomes 0 when a row is created, and an empty DataTableMandat then resets the
            ' tracker to -1.
            intRowHandleMandat = 0
        End If

        ' On initialise la ligne que le controle regardera 
        ' lorsque l'on selectionne une destinataire dans la grille
        If DataTableMandat.Rows.Count = 0 Then
            intRowHandleMandat = -1
        End If

        If TransformeCStr(GridViewMandat.GetFocusedRowCellValue(GridViewMandat.Columns("MANDAT_REF")), False, True) = "" Then            '   si la ligne précedente était une insertion


            'Remise à jour du focus sur le champs de la nouvelle ligne
            GridViewMandat.FocusedColumn = GridViewMandat.Columns("MANDAT_REF")
            GridViewMandat.SelectCell(GridViewMandat.FocusedRowHandle, GridViewMandat.Columns("MANDAT_REF"))
            GridViewMandat.ShowEditor()

        ElseIf IsDBNull(GridViewMandat.GetFocusedRowCellValue("ID_MANDAT")) = False _
        AndAlso IsNothing(GridViewMandat.GetFocusedRowCellValue("ID_MANDAT")) = False _
        AndAlso DirectCast(GridViewMandat.GetFocusedRowCellValue("ID_MANDAT"), Integer) > 0 Then

            colMANDAT_REF.OptionsColumn.AllowEdit = False
        Else
            If Not (IsDBNull(GridViewMandat.GetFocusedRowCellValue("ID_MANDAT")) = False _
                AndAlso IsNothing(GridViewMandat.GetFocusedRowCellValue("ID_MANDAT")) = False _
                AndAlso DirectCast(GridViewMandat.GetFocusedRowCellValue("ID_MANDAT"), Integer) > 0) Then
                colMANDAT_REF.OptionsColumn.AllowEdit = True
            End If
        End If

        ' Here the edition column is recognised by its FieldName, whereas FocusedColumnChanged
        ' compares the ColumnEditName.
        If DirectCast(sender, GridView).FocusedColumn.FieldName = "EDITION_MANDAT" Then
            sub_EditerMandatPresentDansGrille(False)

        End If


    End Sub
#End Region

    ''' <summary>
    ''' Enter or Tab inside the CFONB cell editor sends focus to txtMotif1 instead of letting the
    ''' grid move to another cell.
    ''' </summary>
    Private Sub RITE_GridViewGroupe_CFONB_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RITE_GridViewGroupe_CFONB.KeyDown

        ' Si on est dans la colonne CFONB lorsque l'on tabule avec l'editeur html
        ' On passe le focus au champ Motif
        If e.KeyCode = Keys.Enter OrElse e.KeyCode = Keys.Tab Then
            txtMotif1.Focus()
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Acts only when the focused column is edited by ricbEDITION_MANDAT.
    ''' CalcHitInfo(e.Location).InRowCell is True only for a release over a data cell, not a header
    ''' or empty area.
    ''' </summary>
    Private Sub GridViewMandat_MouseUp(sender As Object, e As MouseEventArgs) Handles GridViewMandat.MouseUp
        If GridViewMandat.FocusedColumn.ColumnEdit Is ricbEDITION_MANDAT Then
            'la colonne active est editée par le repository ricbEDITION_MANDAT
            Dim inteMANDAT_REF As Integer = -1

            'Contrôle si on a cliqué sur l'icone
            If GridViewMandat.CalcHitInfo(e.Location).InRowCell = True Then

                'les numéro de ref du MANDAT_SDD est contenu dans un champ caché
                If IsDBNull(GridViewMandat.GetFocusedRowCellValue("ID_MANDAT")) = False Then
                    ' ID_MANDAT is read only when it is not DBNull; otherwise the local keeps its
                    ' -1 default.
                    inteMANDAT_REF = GridViewMandat.GetFocusedRowCellValue("ID_MANDAT")
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Cancels opening an editor on MANDAT_REF for a mandate already saved with a positive
    ''' ID_MANDAT. This backs up the AllowEdit switching done in the focus handlers.
    ''' </summary>
    Private Sub GridViewMandat_ShowingEditor(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles GridViewMandat.ShowingEditor
        'Accès en modif
        If GridViewMandat.FocusedColumn.ColumnEditName = "MANDAT_REF" AndAlso _
            IsDBNull(GridViewMandat.GetFocusedRowCellValue("ID_MANDAT")) = False AndAlso _
            IsNothing(GridViewMandat.GetFocusedRowCellValue("ID_MANDAT")) = False AndAlso _
            DirectCast(GridViewMandat.GetFocusedRowCellValue("ID_MANDAT"), Integer) > 0 Then

            e.Cancel = True

        End If
    End Sub

    ''' <summary>
    ''' The mandate type dropdown is refused for saved mandates, so their type cannot be changed
    ''' through the popup.
    ''' </summary>
    Private Sub ricbMANDAT_TYPE_QueryPopUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles ricbMANDAT_TYPE.QueryPopUp
        If IsDBNull(GridViewMandat.GetFocusedRowCellValue("ID_MANDAT")) = False AndAlso _
            IsNothing(GridViewMandat.GetFocusedRowCellValue("ID_MANDAT")) = False AndAlso _
            DirectCast(GridViewMandat.GetFocusedRowCellValue("ID_MANDAT"), Integer) > 0 Then

            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Clicking the button opens the drop-down built in the Enter handler.
    ''' </summary>
    Private Sub DropDownButtonAjouterParametre_Click(sender As Object, e As EventArgs) Handles DropDownButtonAjouterParametre.Click
        DropDownButtonAjouterParametre.ShowDropDown()

    End Sub

    ''' <summary>
    ''' Each time the button gains focus, a new PopupMenu holding the four edition bar buttons is
    ''' built and attached. The drop-down therefore exists before the first click.
    ''' </summary>
    Private Sub DropDownButtonAjouterParametre_Enter(sender As Object, e As EventArgs) Handles DropDownButtonAjouterParametre.Enter

        Dim popMENU As New PopupMenu

        popMENU.AddItem(BarButtonEditerMandatVide)
        popMENU.AddItem(BarButtonEditerMandatAvecCoordonneesCreancier)
        popMENU.AddItem(barButtonAvecCoordonneesDebiteur)
        popMENU.AddItem(barButtonComplet)

        DropDownButtonAjouterParametre.DropDownControl = popMENU

    End Sub

End Class
