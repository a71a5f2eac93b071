' These handlers keep the form's labels, its two DevExpress grids and a print menu in step as the
' user edits. The final-debtor handlers rebuild the required-field markers on the debtor labels
' each time a debtor field changes. The sub-group grid handlers hold the user on a row until its
' DEST_REPERE cell is filled, using intRowHandle2 to remember the row to return to. They also
' reject duplicate references and copy the mandate id and type only when the chosen mandate is
' signed. The mandate grid handlers block leaving a row with no MANDAT_REF, lock the reference and
' type once ID_MANDAT is positive, and copy type changes into DataTableGroupe. The drop-down
' button rebuilds its popup on Enter, and each menu item calls editerMandat with its own
' typeEditionMandat value.
#Region "Imports"
Imports TurboDLL.ClassDestinataire
Imports TurboDLL.Commun
Imports TurboDLL.General

Imports TurboDLL
Imports TurboDLL.Sql
Imports ADODB
Imports TurboDLL.ClassListeComptes
Imports System.Math
Imports TurboDLL.Banque


Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraTab
Imports DevExpress.XtraGrid

Imports TurboDLL.ClassModeReglement
Imports ComponentFactory.Krypton.Toolkit
Imports ClassImpression
#End Region
Partial Public Class FormDestinataireDD
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Ultimate"

    ''' <summary>
    ''' Rebuilds the three debtor labels after the first address line changes. The labels are first
    ''' reset to plain text. They get " *" only when a final recipient is chosen in
    ''' cbosCodeUltimateDebtorDEST (not empty and not the placeholder prompt) and at least one of
    ''' address 1, address 2 or country is filled. Example: recipient chosen, address 1 empty,
    ''' address 2 "Bat B": all three labels end with " *".
    ''' </summary>
    Private Sub txtUltimateDebtorAdresse1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtUltimateDebtorAdresse1.TextChanged

        ' Nothing happens unless gintUltimate is 1 and the debtor group box is visible, so editing
        ' hidden fields never changes the labels.
        If gintUltimate = 1 And gbxUltimateDebtor.Visible = True Then
            'Initialisation des libellés
            lblUltimateDebtorRaisonSociale.Text = "Raison Sociale"
            lblUltimateDebtorPays.Text = "Pays"
            lblUltimateDebtorIdentification.Text = "Identifiant"

            'Si Ultimate Debtor = saisi
            If cbosCodeUltimateDebtorDEST.Text <> "" AndAlso cbosCodeUltimateDebtorDEST.Text <> "- Sélectionnez un destinataire final -" AndAlso cbosCodeUltimateDebtorDEST.Text <> Nothing Then

                'Si un élèment des coordonnées du bénéficiaire est saisi, tous les éléments sont requis
                If txtUltimateDebtorAdresse1.Text = "" Then
                    ' The checks run in sequence: address 1 empty, then address 2, then country.
                    ' The labels stay plain only when all three are empty.
                    If txtUltimateDebtorAdresse2.Text = "" Then

                        ' Convert.ToString turns a Nothing or DBNull SelectedValue into an empty
                        ' string, so having no country selected counts as empty here.
                        If Convert.ToString(cboUltimateDebtorCodePays.SelectedValue) = "" Then
                        Else
                            ' A selected country on its own is enough to make all three fields
                            ' required.
                            lblUltimateDebtorRaisonSociale.Text = "Raison Sociale *"
                            lblUltimateDebtorPays.Text = "Pays *"
                            lblUltimateDebtorIdentification.Text = "Identifiant *"
                        End If
                    Else
                        lblUltimateDebtorRaisonSociale.Text = "Raison Sociale *"
                        lblUltimateDebtorPays.Text = "Pays *"
                        lblUltimateDebtorIdentification.Text = "Identifiant *"
                    End If
                Else
                    lblUltimateDebtorRaisonSociale.Text = "Raison Sociale *"
                    lblUltimateDebtorPays.Text = "Pays *"
                    lblUltimateDebtorIdentification.Text = "Identifiant *"
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Has the same nested structure as the first-address handler but is triggered by the second
    ''' address line. Here the address fields are compared with Is "".
    ''' </summary>
    Private Sub txtUltimateDebtorAdresse2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtUltimateDebtorAdresse2.TextChanged

        If gintUltimate = 1 And gbxUltimateDebtor.Visible = True Then
            'Initialisation des libellés
            lblUltimateDebtorRaisonSociale.Text = "Raison Sociale"
            lblUltimateDebtorPays.Text = "Pays"
            lblUltimateDebtorIdentification.Text = "Identifiant"

            'Si Ultimate Debtor = saisi
            If cbosCodeUltimateDebtorDEST.Text <> "" AndAlso cbosCodeUltimateDebtorDEST.Text <> "- Sélectionnez un destinataire final -" AndAlso cbosCodeUltimateDebtorDEST.Text <> Nothing Then

                'Si un élèment des coordonnées du bénéficiaire est saisi, tous les éléments sont requis
                If txtUltimateDebtorAdresse1.Text Is "" Then

                    If txtUltimateDebtorAdresse2.Text Is "" Then

                        If Convert.ToString(cboUltimateDebtorCodePays.SelectedValue) = "" Then
                        Else
                            lblUltimateDebtorRaisonSociale.Text = "Raison Sociale *"
                            lblUltimateDebtorPays.Text = "Pays *"
                            lblUltimateDebtorIdentification.Text = "Identifiant *"
                        End If
                    Else
                        lblUltimateDebtorRaisonSociale.Text = "Raison Sociale *"
                        lblUltimateDebtorPays.Text = "Pays *"
                        lblUltimateDebtorIdentification.Text = "Identifiant *"
                    End If
                Else
                    lblUltimateDebtorRaisonSociale.Text = "Raison Sociale *"
                    lblUltimateDebtorPays.Text = "Pays *"
                    lblUltimateDebtorIdentification.Text = "Identifiant *"
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs when the identifier text changes, but the starring test reads only the two address
    ''' lines and the country. Typing an identifier alone therefore leaves the labels plain.
    ''' </summary>
    Private Sub txtUltimateDebtorIdentification_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtUltimateDebtorIdentification.TextChanged

        If gintUltimate = 1 And gbxUltimateDebtor.Visible = True Then
            'Initialisation des libellés
            lblUltimateDebtorRaisonSociale.Text = "Raison Sociale"
            lblUltimateDebtorPays.Text = "Pays"
            lblUltimateDebtorIdentification.Text = "Identifiant"

            'Si Ultimate Debtor = saisi
            If cbosCodeUltimateDebtorDEST.Text <> "" AndAlso cbosCodeUltimateDebtorDEST.Text <> "- Sélectionnez un destinataire final -" AndAlso cbosCodeUltimateDebtorDEST.Text <> Nothing Then

                'Si un élèment des coordonnées du bénéficiaire est saisi, tous les éléments sont requis
                If txtUltimateDebtorAdresse1.Text = "" Then

                    If txtUltimateDebtorAdresse2.Text = "" Then

                        If Convert.ToString(cboUltimateDebtorCodePays.SelectedValue) = "" Then

                        Else
                            lblUltimateDebtorRaisonSociale.Text = "Raison Sociale *"
                            lblUltimateDebtorPays.Text = "Pays *"
                            lblUltimateDebtorIdentification.Text = "Identifiant *"
                        End If
                    Else

                        lblUltimateDebtorRaisonSociale.Text = "Raison Sociale *"
                        lblUltimateDebtorPays.Text = "Pays *"
                        lblUltimateDebtorIdentification.Text = "Identifiant *"
                    End If
                Else

                    lblUltimateDebtorRaisonSociale.Text = "Raison Sociale *"
                    lblUltimateDebtorPays.Text = "Pays *"
                    lblUltimateDebtorIdentification.Text = "Identifiant *"
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Uses the Leave event rather than a change event, so the country's effect on the labels only
    ''' shows once focus leaves the country list.
    ''' </summary>
    Private Sub cboUltimateDebtorCodePays_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboUltimateDebtorCodePays.Leave

        If gintUltimate = 1 And gbxUltimateDebtor.Visible = True Then
            'Initialisation des libellés
            lblUltimateDebtorRaisonSociale.Text = "Raison Sociale"
            lblUltimateDebtorPays.Text = "Pays"
            lblUltimateDebtorIdentification.Text = "Identifiant"

            'Si Ultimate Debtor = saisi
            If cbosCodeUltimateDebtorDEST.Text <> "" AndAlso cbosCodeUltimateDebtorDEST.Text <> "- Sélectionnez un destinataire final -" AndAlso cbosCodeUltimateDebtorDEST.Text <> Nothing Then

                'Si un élèment des coordonnées du bénéficiaire est saisi, tous les éléments sont requis
                If txtUltimateDebtorAdresse1.Text Is "" Then

                    If txtUltimateDebtorAdresse2.Text Is "" Then

                        If Convert.ToString(cboUltimateDebtorCodePays.SelectedValue) = "" Then

                        Else

                            lblUltimateDebtorRaisonSociale.Text = "Raison Sociale *"
                            lblUltimateDebtorPays.Text = "Pays *"
                            lblUltimateDebtorIdentification.Text = "Identifiant *"
                        End If
                    Else
                        lblUltimateDebtorRaisonSociale.Text = "Raison Sociale *"
                        lblUltimateDebtorPays.Text = "Pays *"
                        lblUltimateDebtorIdentification.Text = "Identifiant *"
                    End If
                Else

                    lblUltimateDebtorRaisonSociale.Text = "Raison Sociale *"
                    lblUltimateDebtorPays.Text = "Pays *"
                    lblUltimateDebtorIdentification.Text = "Identifiant *"
                End If
            End If
        End If
    End Sub

#End Region

#Region "Sous Groupe"

#Region "Grille Sous-Groupe"

    ''' <summary>
    ''' While the focused row's DEST_REPERE is empty, any column change sends focus back to that
    ''' column and opens its editor. The user cannot work in other columns of the row until a
    ''' reference is entered. Once the reference is filled, the column is made read-only.
    ''' </summary>
    Private Sub GridViewGroupe_FocusedColumnChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedColumnChangedEventArgs) Handles GridViewGroupe.FocusedColumnChanged
        If TransformeCStr(GridViewGroupe.GetFocusedRowCellValue(GridViewGroupe.Columns("DEST_REPERE")), False, True) = "" Then
            GridViewGroupe.FocusedColumn = GridViewGroupe.Columns("DEST_REPERE")
            GridViewGroupe.SelectCell(GridViewGroupe.FocusedRowHandle, GridViewGroupe.Columns("DEST_REPERE"))
            GridViewGroupe.ShowEditor()
            ' intRowHandle2 is refreshed only when it already holds a handle of 0 or more.
            ' Converting through GetDataSourceRowIndex and back with GetRowHandle gives the handle
            ' of the focused row's data-source position.
            If intRowHandle2 > -1 Then
                intRowHandle2 = Me.GridViewGroupe.GetRowHandle(Me.GridViewGroupe.GetDataSourceRowIndex(Me.GridViewGroupe.FocusedRowHandle))
                colGridViewGroupeDEST_REPERE.OptionsColumn.AllowEdit = True
            End If
        Else
            colGridViewGroupeDEST_REPERE.OptionsColumn.AllowEdit = False
        End If

    End Sub


    ''' <summary>
    ''' intRowHandle2 holds the row that must receive a reference before focus may move on. A value
    ''' of -1 is raised to 0 and then set back to -1 when DataTableGroupe is empty.
    ''' </summary>
    Private Sub GridViewGroupe_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridViewGroupe.FocusedRowChanged

        If intRowHandle2 = -1 Then intRowHandle2 = 0
        If DataTableGroupe.Rows.Count = 0 Then intRowHandle2 = -1


        ' If the remembered row still has no reference, focus is sent back to it and its reference
        ' cell is made editable. Example: row 0 has an empty DEST_REPERE and the user clicks row
        ' 2, so focus returns to row 0.
        If TransformeCStr(GridViewGroupe.GetRowCellValue(intRowHandle2, "DEST_REPERE"), False, True) = "" Then

            Me.GridViewGroupe.FocusedRowHandle = intRowHandle2
            GridViewGroupe.SelectCell(intRowHandle2, GridViewGroupe.Columns("DEST_REPERE"))
            colGridViewGroupeDEST_REPERE.OptionsColumn.AllowEdit = True
        Else

            ' When the remembered row already has a reference, the newly focused row becomes the
            ' one remembered and its reference column is locked.
            intRowHandle2 = Me.GridViewGroupe.GetRowHandle(Me.GridViewGroupe.GetDataSourceRowIndex(Me.GridViewGroupe.FocusedRowHandle))
            colGridViewGroupeDEST_REPERE.OptionsColumn.AllowEdit = False
        End If


        ' Refreshes the group box for whichever row is focused after either branch.
        MajCaractGroupeDansGroupbox()
    End Sub

    ''' <summary>
    ''' Writes the picked item into the focused row as soon as it is chosen. This way the Leave
    ''' handler's duplicate search sees the new value. An empty selection writes nothing.
    ''' </summary>
    Private Sub colGridViewGroupeDEST_REPERE_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RICB_GridViewGroupe_Repere.EditValueChanged

        Dim ComboRepere As ComboBoxEdit = CType(sender, ComboBoxEdit)

        If TransformeCStr(ComboRepere.SelectedItem, False, True) <> "" Then


            GridViewGroupe.SetRowCellValue(Me.GridViewGroupe.FocusedRowHandle, "DEST_REPERE", ComboRepere.SelectedItem.ToString)
            colGridViewGroupeDEST_REPERE.OptionsColumn.AllowEdit = True
        End If

    End Sub

    ''' <summary>
    ''' When the combo is left empty, the reference cell is selected again through
    ''' SelectionnerLigneOuCelluleGroupe and stays editable. This keeps the user on the missing
    ''' reference.
    ''' </summary>
    Private Sub colGridViewGroupeDEST_REPERE_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RICB_GridViewGroupe_Repere.Leave
        Dim ComboRepere As ComboBoxEdit = CType(sender, ComboBoxEdit)

        If TransformeCStr(ComboRepere.SelectedItem, False, True) = "" Then
            Dim intRowHandle3 As Integer = GridViewGroupe.GetRowHandle(GridViewGroupe.GetDataSourceRowIndex(GridViewGroupe.FocusedRowHandle))

            SelectionnerLigneOuCelluleGroupe(intRowHandle3, "DEST_REPERE")
            colGridViewGroupeDEST_REPERE.OptionsColumn.AllowEdit = True
        Else
            'Implémentation de l'erreur N° 5 dans une procédure
            'Si autre repère : vérifie que l'alias n'existe pas.
            Dim drGrid() As DataRow = DataTableGroupe.Select("DEST_REPERE = '" & TransformeCStr(ComboRepere.SelectedItem, False, True).Replace("'", "''") & "'", "DEST_REPERE")
            ' A reference also held by another row of DataTableGroupe shows message 5800. The cell is then
            ' cleared and refocused so another reference must be chosen. A unique reference locks
            ' the column.
            If drGrid.Length > 1 Then

                Alerte1.AlerteAfficherMessage(5800, "", "", "")

                GridViewGroupe.SetRowCellValue(Me.GridViewGroupe.FocusedRowHandle, "DEST_REPERE", "")
                colGridViewGroupeDEST_REPERE.OptionsColumn.AllowEdit = True
                ' FocuserLaGrilleGroupe puts focus back on the DEST_REPERE column of the grid.
                FocuserLaGrilleGroupe("DEST_REPERE")
            Else
                colGridViewGroupeDEST_REPERE.OptionsColumn.AllowEdit = False
            End If

        End If
    End Sub

    ''' <summary>
    ''' Looks up the newly chosen reference in DataTableMandat before the group cell accepts it.
    ''' Quotes are doubled for the filter. If no mandate matches, the change goes through and
    ''' nothing is copied.
    ''' </summary>
    Private Sub RICB_GridViewGroupe_Mandat_EditValueChanging(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles RICB_GridViewGroupe_Mandat.EditValueChanging
        Dim aResult() As DataRow = Nothing

        aResult = DataTableMandat.Select("MANDAT_REF='" & Convert.ToString(e.NewValue).Replace("'", "''") & "'")

        ' Pour éviter erreur grave : Null Reference Exception si vide
        If Not IsNothing(aResult) AndAlso aResult.Length > 0 Then
            ' Test pour signer le mandat et l'editer apres
            If IsDBNull(aResult(0)("MANDAT_DATE_SIGN")) OrElse DirectCast(aResult(0)("MANDAT_DATE_SIGN"), Date) = Nothing Then
                Alerte1.AlerteAfficherMessage(5387, "", "", "")
                e.Cancel = True
                Exit Sub
            End If

            ' Only the first matching mandate is used. Its id and type are copied into the focused
            ' group row so the row carries them along with the reference.
            GridViewGroupe.SetFocusedRowCellValue("ID_MANDAT", aResult(0)("ID_MANDAT"))
            GridViewGroupe.SetFocusedRowCellValue("MANDAT_TYPE", aResult(0)("MANDAT_TYPE"))
        End If
    End Sub

#End Region

#Region "Editer Mandat"

    ''' <summary>
    ''' Stops focus from leaving a data row whose MANDAT_REF is empty. IsDataRow limits the check to
    ''' real data rows. Message 5314 is shown, and e.Allow = False keeps the row focused.
    ''' </summary>
    Private Sub GridViewMandat_BeforeLeaveRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowAllowEventArgs) Handles GridViewMandat.BeforeLeaveRow

        If TransformeCStr(GridViewMandat.GetRowCellValue(e.RowHandle, GridViewMandat.Columns("MANDAT_REF")), False, True) = "" AndAlso GridViewMandat.IsDataRow(e.RowHandle) Then

            Alerte1.AlerteAfficherMessage(5314, "", "", "")
            e.Allow = False

        End If

    End Sub

    ''' <summary>
    ''' While a reference is being typed, sub_GrilleGroupe_RemplirComboMandat gets the focused row
    ''' handle and the value in progress. A type change is copied to each DataTableGroupe row whose
    ''' MANDAT_REF matches the focused mandate's stored reference. BeginLoadData and EndLoadData
    ''' surround the loop.
    ''' </summary>
    Private Sub GridViewMandat_CellValueChanging(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridViewMandat.CellValueChanging

        If e.Column Is colMANDAT_REF Then
            Dim strMandatRef As String = Convert.ToString(e.Value)
            sub_GrilleGroupe_RemplirComboMandat(GridViewMandat.FocusedRowHandle, strMandatRef)
        ElseIf e.Column Is colMANDAT_TYPE Then
            Me.DataTableGroupe.BeginLoadData()
            For Each row As DataRow In Me.DataTableGroupe.Rows
                ' DataRow.ToString of a DBNull reference gives an empty string, so group rows
                ' without a mandate match only a mandate whose reference is also empty.
                If row("MANDAT_REF").ToString = GridViewMandat.GetFocusedRowCellValue("MANDAT_REF").ToString Then
                    row("MANDAT_TYPE") = e.Value.ToString
                End If
            Next
            Me.DataTableGroupe.EndLoadData()
        End If

    End Sub

    ''' <summary>
    ''' Handles three cases. An empty reference forces focus back to MANDAT_REF with its editor
    ''' open. A positive ID_MANDAT marks a saved mandate and locks the reference. Any other id value
    ''' leaves the reference editable.
    ''' </summary>
    Private Sub GridViewMandat_FocusedColumnChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedColumnChangedEventArgs) Handles GridViewMandat.FocusedColumnChanged

        If TransformeCStr(GridViewMandat.GetFocusedRowCellValue(GridViewMandat.Columns("MANDAT_REF")), False, True) = "" Then

            GridViewMandat.FocusedColumn = GridViewMandat.Columns("MANDAT_REF")
            GridViewMandat.SelectCell(GridViewMandat.FocusedRowHandle, GridViewMandat.Columns("MANDAT_REF"))


            GridViewMandat.ShowEditor()
            colMANDAT_REF.OptionsColumn.AllowEdit = True

        ElseIf IsDBNull(GridViewMandat.GetFocusedRowCellValue("ID_MANDAT")) = False AndAlso IsNothing(GridViewMandat.GetFocusedRowCellValue("ID_MANDAT")) = False AndAlso DirectCast(GridViewMandat.GetFocusedRowCellValue("ID_MANDAT"), Integer) > 0 Then
            colMANDAT_REF.OptionsColumn.AllowEdit = False
        Else
            ' DBNull, Nothing, zero or a negative id all leave MANDAT_REF editable, so only rows
            ' without a positive database id can change their reference.
            If IsDBNull(GridViewMandat.GetFocusedRowCellValue("ID_MANDAT")) = False Then
                If IsNothing(GridViewMandat.GetFocusedRowCellValue("ID_MANDAT")) Then
                    colMANDAT_REF.OptionsColumn.AllowEdit = True
                ElseIf DirectCast(GridViewMandat.GetFocusedRowCellValue("ID_MANDAT"), Integer) > 0 Then
                Else
                    colMANDAT_REF.OptionsColumn.AllowEdit = True
                End If
            Else
                colMANDAT_REF.OptionsColumn.AllowEdit = True
            End If
        End If

        ' The edit column is recognised by its editor name, either of two spellings. Entering it
        ' opens the cell editor and runs sub_EditerMandatPresentDansGrille(False).
        If e.FocusedColumn.ColumnEditName = "EDITION_MANDAT" OrElse e.FocusedColumn.ColumnEditName = "ricbEDITION_MANDAT" Then


            GridViewMandat.SelectCell(GridViewMandat.FocusedRowHandle, GridViewMandat.Columns("EDITION_MANDAT"))
            GridViewMandat.ShowEditor()

            sub_EditerMandatPresentDansGrille(False)

        End If

    End Sub

    ''' <summary>
    ''' Applies the same rule as the column handler when the row changes. intRowHandleMandat is
    ''' first normalised the same way as intRowHandle2: -1 becomes 0, then -1 again if
    ''' DataTableMandat is empty.
    ''' </summary>
    Private Sub GridViewMandat_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridViewMandat.FocusedRowChanged

        If intRowHandleMandat = -1 Then intRowHandleMandat = 0
        If DataTableMandat.Rows.Count = 0 Then intRowHandleMandat = -1


        If TransformeCStr(GridViewMandat.GetFocusedRowCellValue(GridViewMandat.Columns("MANDAT_REF")), False, True) = "" Then
            Me.GridViewMandat.FocusedColumn = GridViewMandat.Columns("MANDAT_REF")

            GridViewMandat.SelectCell(GridViewMandat.FocusedRowHandle, GridViewMandat.Columns("MANDAT_REF"))
            GridViewMandat.ShowEditor()


        ElseIf IsDBNull(GridViewMandat.GetFocusedRowCellValue("ID_MANDAT")) = False AndAlso IsNothing(GridViewMandat.GetFocusedRowCellValue("ID_MANDAT")) = False AndAlso DirectCast(GridViewMandat.GetFocusedRowCellValue("ID_MANDAT"), Integer) > 0 Then
            colMANDAT_REF.OptionsColumn.AllowEdit = False

        Else
            If IsDBNull(GridViewMandat.GetFocusedRowCellValue("ID_MANDAT")) = False Then
                If IsNothing(GridViewMandat.GetFocusedRowCellValue("ID_MANDAT")) Then
                    colMANDAT_REF.OptionsColumn.AllowEdit = True
                ElseIf DirectCast(GridViewMandat.GetFocusedRowCellValue("ID_MANDAT"), Integer) > 0 Then

                Else
                    colMANDAT_REF.OptionsColumn.AllowEdit = True
                End If
            Else
                colMANDAT_REF.OptionsColumn.AllowEdit = True
            End If
        End If

        ' This check uses the column's FieldName, not its editor name. If the new row is focused
        ' on EDITION_MANDAT, the mandate edit runs for that row as well.
        If CType(sender, DevExpress.XtraGrid.Views.Grid.GridView).FocusedColumn.FieldName = "EDITION_MANDAT" Then

            sub_EditerMandatPresentDansGrille(False)

        End If

    End Sub

#End Region

#End Region

#Region "RICB_GridViewMandat_MANDAT_REF"

    ''' <summary>
    ''' Enter or Tab in the CFONB cell editor moves focus straight to txtMotif1.
    ''' </summary>
    Private Sub RITE_GridViewGroupe_CFONB_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RITE_GridViewGroupe_CFONB.KeyDown
        'Mission 582
        If e.KeyCode = Keys.Enter OrElse e.KeyCode = Keys.Tab Then
            txtMotif1.Focus()
        End If
    End Sub

#End Region

#Region "Ricb d'edition de mandat"
    Private Sub GridViewMandat_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridViewMandat.MouseUp
        ' Responds only to a mouse release inside a row cell of the column using
        ' ricbEDITION_MANDAT. ID_MANDAT is read only when it is not DBNull.
        If GridViewMandat.FocusedColumn.ColumnEdit Is ricbEDITION_MANDAT AndAlso GridViewMandat.CalcHitInfo(e.Location).InRowCell = True Then
            Dim lIdMandat As Integer = -1
            If IsDBNull(GridViewMandat.GetFocusedRowCellValue("ID_MANDAT")) = False Then
                lIdMandat = CType(GridViewMandat.GetFocusedRowCellValue("ID_MANDAT"), Integer)
            End If
        End If
    End Sub

#End Region

#Region "Editer Mandat"

    ''' <summary>
    ''' Cancels opening the editor on a column whose editor name is MANDAT_REF when the row has a
    ''' positive ID_MANDAT. This adds to the AllowEdit lock set by the focus handlers.
    ''' </summary>
    Private Sub GridViewMandat_ShowingEditor(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GridViewMandat.ShowingEditor
        If GridViewMandat.FocusedColumn.ColumnEditName = "MANDAT_REF" AndAlso IsDBNull(GridViewMandat.GetFocusedRowCellValue("ID_MANDAT")) = False AndAlso IsNothing(GridViewMandat.GetFocusedRowCellValue("ID_MANDAT")) = False AndAlso DirectCast(GridViewMandat.GetFocusedRowCellValue("ID_MANDAT"), Integer) > 0 Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Keeps the type list from opening for a saved mandate, one with a positive ID_MANDAT, so the
    ''' type shown for it cannot be changed from the list.
    ''' </summary>
    Private Sub ricbMANDAT_TYPE_QueryPopUp(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ricbMANDAT_TYPE.QueryPopUp
        If IsDBNull(GridViewMandat.GetFocusedRowCellValue("ID_MANDAT")) = False AndAlso IsNothing(GridViewMandat.GetFocusedRowCellValue("ID_MANDAT")) = False AndAlso DirectCast(GridViewMandat.GetFocusedRowCellValue("ID_MANDAT"), Integer) > 0 Then
            e.Cancel = True
        End If
    End Sub

#End Region

#Region "BOUTON CLIC"

    Private Sub XtraScrollableControl1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XtraScrollableControl1.Click

    End Sub

    Private Sub DropDownButtonAjouterParametre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DropDownButtonAjouterParametre.Click
        ' A click opens the drop-down menu directly instead of waiting for the arrow part to be
        ' pressed.
        DropDownButtonAjouterParametre.ShowDropDown()

    End Sub

    ''' <summary>
    ''' Builds a new four-item popup each time focus enters the button. The new menu is assigned
    ''' before the old one is disposed, so the button never points to a disposed menu and menus do
    ''' not pile up.
    ''' </summary>
    Private Sub DropDownButtonAjouterParametre_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DropDownButtonAjouterParametre.Enter
        Dim pop As New DevExpress.XtraBars.PopupMenu
        pop.AddItem(BarButtonEditerMandatVide)
        pop.AddItem(BarButtonEditerMandatAvecCoordonneesCreancier)
        pop.AddItem(barButtonAvecCoordonneesDebiteur)
        pop.AddItem(barButtonComplet)
        Dim oldPop As DevExpress.XtraBars.PopupMenu = TryCast(DropDownButtonAjouterParametre.DropDownControl, DevExpress.XtraBars.PopupMenu)
        DropDownButtonAjouterParametre.DropDownControl = pop
        If oldPop IsNot Nothing Then oldPop.Dispose()
    End Sub

    Private Sub DropDownButtonAjouterParametre_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DropDownButtonAjouterParametre.MouseEnter
        ' Hovering switches the button to the skin style and the default look.
        CType(sender, DevExpress.XtraEditors.SimpleButton).LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        CType(sender, DevExpress.XtraEditors.SimpleButton).LookAndFeel.UseDefaultLookAndFeel = True
    End Sub

    Private Sub DropDownButtonAjouterParametre_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DropDownButtonAjouterParametre.MouseLeave
        ' Leaving the button restores the flat style with its own look settings.
        CType(sender, DevExpress.XtraEditors.SimpleButton).LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        CType(sender, DevExpress.XtraEditors.SimpleButton).LookAndFeel.UseDefaultLookAndFeel = False
    End Sub

    ''' <summary>
    ''' Prints the mandate including the debtor's details, using the AvecCoordonneesDebiteur value.
    ''' </summary>
    Private Sub barButtonAvecCoordonneesDebiteur_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barButtonAvecCoordonneesDebiteur.ItemClick
        editerMandat(typeEditionMandat.AvecCoordonneesDebiteur)
    End Sub

    Private Sub barButtonComplet_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barButtonComplet.ItemClick
        ' Prints the complete mandate.
        editerMandat(typeEditionMandat.complet)
    End Sub

    Private Sub BarButtonEditerMandatAvecCoordonneesCreancier_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonEditerMandatAvecCoordonneesCreancier.ItemClick
        ' Prints the mandate including the creditor's details.
        editerMandat(typeEditionMandat.AvecCoordonneesCreancier)
    End Sub

    Private Sub BarButtonEditerMandatVide_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonEditerMandatVide.ItemClick
        ' Prints a blank mandate form using the Vide value.
        editerMandat(typeEditionMandat.Vide)
    End Sub

#End Region
End Class
