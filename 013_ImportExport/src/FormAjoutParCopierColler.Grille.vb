' Builds and edits the grid that shows pasted rows for a copy-and-paste import, with columns
' chosen by the import type and format. loadGrille picks a ';'-separated list of field names from
' cboTypeImport and chkFormatSimplifie, builds dataTableEnreg from it, and binds it to GridView1.
' A right-click on a column header stores that column's index and field name in form fields and
' fills ContextMenuStrip2 with the same field names. ContextMenuStrip2_ItemClicked then uses those
' stored fields to delete the column, rename it, or swap names with the column that already holds
' the chosen name. A grid column index is used directly as a dataTableEnreg column index, so the
' view's columns must stay in the table's order.
Imports ImportExport.Utils
Imports DevExpress.XtraEditors.Controls
Partial Public Class FormAjoutParCopierColler
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Rebuilds the table and grid from scratch each time it runs, so earlier column renames,
    ''' deletions and pasted rows are lost. Column order ends up as Validation, then the chosen
    ''' field names, then Commentaire.
    ''' </summary>
    Private Sub loadGrille()
        Try
            dataTableEnreg = New DataTable
            GridView1.Columns.Clear()
            ' Cells cannot be edited in place; headings change only through the context menu.
            GridView1.OptionsBehavior.Editable = False

            ' Clears the shared file-name value held on FormImport each time the grid is rebuilt.
            FormImport.strNomFichierImportParCopierColler = String.Empty
            Dim strHeader() As String = Nothing

            ' Compares the combo text with the display name getNomImport builds from each enum
            ' member's name, so the combo text must match one of them exactly. If none matches,
            ' strHeader stays Nothing, the header loop below throws, and the outer Catch shows the
            ' exception message.
            Select Case cboTypeImport.EditValue.ToString
                Case getNomImport(General.enumTypeImport.Portefeuille__Clients.ToString)
                    If chkFormatSimplifie.Checked Then
                        ' With the simplified format checked, every branch uses the shorter "Mini"
                        ' list; otherwise it uses the full list.
                        strHeader = lstChampsImportParCopierColler.lstChampsMiniPortefeuille.Split(";")
                    Else
                        strHeader = lstChampsImportParCopierColler.lstChampsPortefeuille.Split(";")
                    End If
                Case getNomImport(General.enumTypeImport.Virements__Bénéficiaires.ToString)
                    If chkFormatSimplifie.Checked Then
                        strHeader = lstChampsImportParCopierColler.lstChampsMiniVirement.Split(";")
                    Else
                        strHeader = lstChampsImportParCopierColler.lstChampsVirement.Split(";")
                    End If
                Case getNomImport(General.enumTypeImport.Virements_Internationaux__Bénéficiaires.ToString)
                    If chkFormatSimplifie.Checked Then
                        strHeader = lstChampsImportParCopierColler.lstChampsMiniVirInt.Split(";")
                    Else
                        strHeader = lstChampsImportParCopierColler.lstChampsVirInt.Split(";")
                    End If
                Case getNomImport(General.enumTypeImport.Virements_SEPA__Bénéficiaires.ToString)
                    If chkFormatSimplifie.Checked Then
                        strHeader = lstChampsImportParCopierColler.lstChampsMiniVirSCT.Split(";")
                    Else
                        strHeader = lstChampsImportParCopierColler.lstChampsVirSCT.Split(";")
                    End If
                Case getNomImport(General.enumTypeImport.Prélèvements__Destinataires.ToString)
                    If chkFormatSimplifie.Checked Then
                        strHeader = lstChampsImportParCopierColler.lstChampsMiniAVP.Split(";")
                    Else
                        strHeader = lstChampsImportParCopierColler.lstChampsAVP.Split(";")
                    End If
                    
                ' The SEPA B2C and B2B recipient types both use the lstChampsMiniSDD and
                ' lstChampsSDD lists, so they get the same columns.
                Case getNomImport(General.enumTypeImport.Prélèvements_SEPA_B2C__Destinataires.ToString)
                    If chkFormatSimplifie.Checked Then
                        strHeader = lstChampsImportParCopierColler.lstChampsMiniSDD.Split(";")
                    Else
                        strHeader = lstChampsImportParCopierColler.lstChampsSDD.Split(";")
                    End If
                    
                Case getNomImport(General.enumTypeImport.Prélèvements_SEPA_B2B__Destinataires.ToString)
                    If chkFormatSimplifie.Checked Then
                        strHeader = lstChampsImportParCopierColler.lstChampsMiniSDD.Split(";")
                    Else
                        strHeader = lstChampsImportParCopierColler.lstChampsSDD.Split(";")
                    End If

                Case getNomImport(General.enumTypeImport.Sociétés__Sociétés_et_comptes_émetteurs.ToString)
                    If chkFormatSimplifie.Checked Then
                        strHeader = lstChampsImportParCopierColler.lstChampsMiniSocComptesEmetteurs.Split(";")
                    Else
                        strHeader = lstChampsImportParCopierColler.lstChampsSocComptesEmetteurs.Split(";")
                    End If

                ' The SEPAmail types take their field lists from ImportSMR.Formats rather than
                ' from lstChampsImportParCopierColler.
                Case getNomImport(General.enumTypeImport.SEPAmail__Destinataires.ToString)
                    If chkFormatSimplifie.Checked Then
                        strHeader = ImportSMR.Formats.Destinataires_Clean_Mini.Split(";")
                    Else
                        strHeader = ImportSMR.Formats.Destinataires_Clean_Full.Split(";")
                    End If
                Case getNomImport(General.enumTypeImport.Portefeuille__Clients_et_Effets.ToString)
                    If chkFormatSimplifie.Checked Then
                        strHeader = lstChampsImportParCopierColler.lstChampsMiniPortefeuille2.Split(";")
                    Else
                        strHeader = lstChampsImportParCopierColler.lstChampsPortefeuille2.Split(";")
                    End If
                Case getNomImport(General.enumTypeImport.Prélèvements__Destinataires_et_Prélèvements.ToString)
                    If chkFormatSimplifie.Checked Then
                        strHeader = lstChampsImportParCopierColler.lstChampsMiniAVP2.Split(";")
                    Else
                        strHeader = lstChampsImportParCopierColler.lstChampsAVP2.Split(";")
                    End If
                ' The B2B and B2C combined types both use the lstChampsMiniSDD2 and lstChampsSDD2
                ' lists.
                Case getNomImport(General.enumTypeImport.Prélèvements_SEPA_B2B__Destinataires_et_Prélèvements_SEPA_B2B.ToString)
                    If chkFormatSimplifie.Checked Then
                        strHeader = lstChampsImportParCopierColler.lstChampsMiniSDD2.Split(";")
                    Else
                        strHeader = lstChampsImportParCopierColler.lstChampsSDD2.Split(";")
                    End If
                Case getNomImport(General.enumTypeImport.Relevés__Ecritures_Comptables.ToString)
                    If chkFormatSimplifie.Checked Then
                        strHeader = lstChampsImportParCopierColler.lstChampsMiniECR.Split(";")
                    Else
                        strHeader = lstChampsImportParCopierColler.lstChampsECR.Split(";")
                    End If
                Case getNomImport(General.enumTypeImport.Prélèvements_SEPA_B2C__Destinataires_et_Prélèvements_SEPA_B2C.ToString)
                    If chkFormatSimplifie.Checked Then
                        strHeader = lstChampsImportParCopierColler.lstChampsMiniSDD2.Split(";")
                    Else
                        strHeader = lstChampsImportParCopierColler.lstChampsSDD2.Split(";")
                    End If
                Case getNomImport(General.enumTypeImport.Virements__Bénéficiaires_et_Virements.ToString)
                    If chkFormatSimplifie.Checked Then
                        strHeader = lstChampsImportParCopierColler.lstChampsMiniVirement2.Split(";")
                    Else
                        strHeader = lstChampsImportParCopierColler.lstChampsVirement2.Split(";")
                    End If
                Case getNomImport(General.enumTypeImport.Virements_Internationaux__Bénéficiaires_et_Virements_Internationaux.ToString)
                    If chkFormatSimplifie.Checked Then
                        strHeader = lstChampsImportParCopierColler.lstChampsMiniVirInt2.Split(";")
                    Else
                        strHeader = lstChampsImportParCopierColler.lstChampsVirInt2.Split(";")
                    End If
                Case getNomImport(General.enumTypeImport.Virements_SEPA__Bénéficiaires_et_Virements_SEPA.ToString)
                    If chkFormatSimplifie.Checked Then
                        strHeader = lstChampsImportParCopierColler.lstChampsMiniVirSCT2.Split(";")
                    Else
                        strHeader = lstChampsImportParCopierColler.lstChampsVirSCT2.Split(";")
                    End If
                Case getNomImport(General.enumTypeImport.SEPAmail__Destinataires_Et_Demandes_De_Reglement.ToString)
                    If chkFormatSimplifie.Checked Then
                        strHeader = ImportSMR.Formats.DRE_Clean_Mini.Split(";")
                    Else
                        strHeader = ImportSMR.Formats.DRE_Clean_Full.Split(";")
                    End If
            End Select


            ' Each name becomes a DataTable column; with no type given it holds strings. Duplicate
            ' names in a list would make Columns.Add throw and end the whole rebuild in the outer
            ' Catch.
            For Each strHead As String In strHeader
                dataTableEnreg.Columns.Add(strHead)

                ' These grid columns get a Name but no FieldName; PopulateColumns below rebuilds
                ' the view's columns from the table's fields.
                Dim col As New DevExpress.XtraGrid.Columns.GridColumn

                col.Name = strHead
                Me.GridView1.Columns.Add(col)
            Next

            ' SetOrdinal(0) moves the Int32 Validation column to the front. For a list "A;B", the
            ' table becomes Validation, A, B, Commentaire.
            dataTableEnreg.Columns.Add("Validation", Type.GetType("System.Int32")).SetOrdinal(0)
            ' Commentaire is added last and gererIconeValidation hides it in the grid.
            dataTableEnreg.Columns.Add("Commentaire")

            Try

                ' The loop runs for 0 through 3, so four empty rows are added before binding.
                For intCounter = 0 To 3

                    Dim row As DataRow = dataTableEnreg.NewRow
                    For j As Integer = 0 To row.ItemArray.Length - 1
                        row.ItemArray(j) = ""
                    Next

                    dataTableEnreg.Rows.Add(row)
                Next
                ' Binding comes after every column exists; PopulateColumns then creates one view
                ' column per table column in the same order. The click and menu handlers rely on
                ' that order when they treat a view column index as a table column index.
                Me.GridControl1.DataSource = dataTableEnreg
                Me.GridView1.PopulateColumns()
                ' Any error while adding rows or binding is swallowed here, and the rest of the
                ' rebuild still runs.
                GridView1.RefreshData()
            Catch ex As Exception

            End Try

            ' These steps run after binding because gererIconeValidation looks up the "Validation"
            ' and "Commentaire" columns that PopulateColumns has just created.
            refreshCboChamps()
            gererIconeValidation()
            chkAfficherErreurs.Checked = False

        Catch ex As Exception
            Dim str As String = String.Empty
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Styles the Validation column and hides Commentaire. It must run again after every
    ''' PopulateColumns, since that call creates new columns with default settings.
    ''' </summary>
    Private Sub gererIconeValidation()
        Try
            ' BeginDataUpdate holds back redraws while the columns change. EndDataUpdate sits in
            ' Finally, so the view is unlocked even when a lookup fails.
            GridView1.BeginDataUpdate()
            Try
                ' If the table has no column named Validation, col is Nothing and the next line
                ' throws. The outer Catch then ignores the error silently.
                Dim col As DevExpress.XtraGrid.Columns.GridColumn = GridView1.Columns("Validation")
                ' RII becomes the cell editor for the Validation values; the column is shown
                ' narrow, only when showValid is True.
                col.ColumnEdit = RII
                col.Width = 15
                col.Visible = showValid
                GridView1.Columns("Commentaire").Visible = False
            Finally
                GridView1.EndDataUpdate()
            End Try
            GridView1.RefreshData()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Handles only right clicks that land on a column header. It saves which column was hit for
    ''' ContextMenuStrip2_ItemClicked and rebuilds the menu for the current import type.
    ''' </summary>
    Private Sub GridControl1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles GridControl1.Click
        ' Casts the event arguments to DXMouseEventArgs to read which mouse button was pressed.
        If CType(e, DevExpress.Utils.DXMouseEventArgs).Button = MouseButtons.Right Then
            'Get the mouse location and calculate the location on the grid
            Dim aPoint As Point = GridControl1.PointToClient(MousePosition)
            'Get the hit info from the grid
            Dim hi As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = GridView1.CalcHitInfo(aPoint)

            ' Clicks on cells or empty space fall through, and no menu is shown.
            If hi.HitTest = DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitTest.Column Then
                ' AbsoluteIndex is the position in GridView1.Columns; the menu handler also uses
                ' it as the position in dataTableEnreg. FieldName is the name of the bound table
                ' column.
                intColonneSelectionnee = hi.Column.AbsoluteIndex
                strColonneSelectionnee = hi.Column.FieldName
                Dim strHeader() As String = Nothing
                ' The menu is cleared and rebuilt on every right click, so it always reflects the
                ' current type and format.
                ContextMenuStrip2.Items.Clear()
                ' Uses the same type-to-list mapping as loadGrille, in a different order. The two
                ' must stay in step, or the menu would offer names the grid was not built from.
                Select Case cboTypeImport.EditValue.ToString


                    Case getNomImport(General.enumTypeImport.Portefeuille__Clients.ToString)

                        If chkFormatSimplifie.Checked Then
                            strHeader = lstChampsImportParCopierColler.lstChampsMiniPortefeuille.Split(";")
                        Else
                            strHeader = lstChampsImportParCopierColler.lstChampsPortefeuille.Split(";")
                        End If
                    Case getNomImport(General.enumTypeImport.Virements__Bénéficiaires.ToString)
                        If chkFormatSimplifie.Checked Then
                            strHeader = lstChampsImportParCopierColler.lstChampsMiniVirement.Split(";")
                        Else
                            strHeader = lstChampsImportParCopierColler.lstChampsVirement.Split(";")
                        End If
                    Case getNomImport(General.enumTypeImport.Virements_Internationaux__Bénéficiaires.ToString)
                        If chkFormatSimplifie.Checked Then
                            strHeader = lstChampsImportParCopierColler.lstChampsMiniVirInt.Split(";")
                        Else
                            strHeader = lstChampsImportParCopierColler.lstChampsVirInt.Split(";")
                        End If
                    Case getNomImport(General.enumTypeImport.Virements_SEPA__Bénéficiaires.ToString)
                        If chkFormatSimplifie.Checked Then
                            strHeader = lstChampsImportParCopierColler.lstChampsMiniVirSCT.Split(";")
                        Else
                            strHeader = lstChampsImportParCopierColler.lstChampsVirSCT.Split(";")
                        End If
                    Case getNomImport(General.enumTypeImport.Prélèvements__Destinataires.ToString)
                        If chkFormatSimplifie.Checked Then
                            strHeader = lstChampsImportParCopierColler.lstChampsMiniAVP.Split(";")
                        Else
                            strHeader = lstChampsImportParCopierColler.lstChampsAVP.Split(";")
                        End If


                    ' B2C and B2B recipients share the SDD lists here too, matching loadGrille.
                    Case getNomImport(General.enumTypeImport.Prélèvements_SEPA_B2C__Destinataires.ToString)
                        If chkFormatSimplifie.Checked Then
                            strHeader = lstChampsImportParCopierColler.lstChampsMiniSDD.Split(";")
                        Else
                            strHeader = lstChampsImportParCopierColler.lstChampsSDD.Split(";")
                        End If

                    Case getNomImport(General.enumTypeImport.Prélèvements_SEPA_B2B__Destinataires.ToString)
                        If chkFormatSimplifie.Checked Then
                            strHeader = lstChampsImportParCopierColler.lstChampsMiniSDD.Split(";")
                        Else
                            strHeader = lstChampsImportParCopierColler.lstChampsSDD.Split(";")
                        End If


                    Case getNomImport(General.enumTypeImport.Portefeuille__Clients_et_Effets.ToString)
                        If chkFormatSimplifie.Checked Then
                            strHeader = lstChampsImportParCopierColler.lstChampsMiniPortefeuille2.Split(";")
                        Else
                            strHeader = lstChampsImportParCopierColler.lstChampsPortefeuille2.Split(";")
                        End If
                    Case getNomImport(General.enumTypeImport.Virements__Bénéficiaires_et_Virements.ToString)
                        If chkFormatSimplifie.Checked Then
                            strHeader = lstChampsImportParCopierColler.lstChampsMiniVirement2.Split(";")
                        Else
                            strHeader = lstChampsImportParCopierColler.lstChampsVirement2.Split(";")
                        End If
                    Case getNomImport(General.enumTypeImport.Virements_Internationaux__Bénéficiaires_et_Virements_Internationaux.ToString)
                        If chkFormatSimplifie.Checked Then
                            strHeader = lstChampsImportParCopierColler.lstChampsMiniVirInt2.Split(";")
                        Else
                            strHeader = lstChampsImportParCopierColler.lstChampsVirInt2.Split(";")
                        End If
                    Case getNomImport(General.enumTypeImport.Virements_SEPA__Bénéficiaires_et_Virements_SEPA.ToString)
                        If chkFormatSimplifie.Checked Then
                            strHeader = lstChampsImportParCopierColler.lstChampsMiniVirSCT2.Split(";")
                        Else
                            strHeader = lstChampsImportParCopierColler.lstChampsVirSCT2.Split(";")
                        End If
                    Case getNomImport(General.enumTypeImport.Prélèvements__Destinataires_et_Prélèvements.ToString)
                        If chkFormatSimplifie.Checked Then
                            strHeader = lstChampsImportParCopierColler.lstChampsMiniAVP2.Split(";")
                        Else
                            strHeader = lstChampsImportParCopierColler.lstChampsAVP2.Split(";")
                        End If
                    Case getNomImport(General.enumTypeImport.Prélèvements_SEPA_B2C__Destinataires_et_Prélèvements_SEPA_B2C.ToString)
                        If chkFormatSimplifie.Checked Then
                            strHeader = lstChampsImportParCopierColler.lstChampsMiniSDD2.Split(";")
                        Else
                            strHeader = lstChampsImportParCopierColler.lstChampsSDD2.Split(";")
                        End If
                    Case getNomImport(General.enumTypeImport.Prélèvements_SEPA_B2B__Destinataires_et_Prélèvements_SEPA_B2B.ToString)
                        If chkFormatSimplifie.Checked Then
                            strHeader = lstChampsImportParCopierColler.lstChampsMiniSDD2.Split(";")
                        Else
                            strHeader = lstChampsImportParCopierColler.lstChampsSDD2.Split(";")
                        End If
                    Case getNomImport(General.enumTypeImport.Relevés__Ecritures_Comptables.ToString)
                        If chkFormatSimplifie.Checked Then
                            strHeader = lstChampsImportParCopierColler.lstChampsMiniECR.Split(";")
                        Else
                            strHeader = lstChampsImportParCopierColler.lstChampsECR.Split(";")
                        End If
                    Case getNomImport(General.enumTypeImport.Sociétés__Sociétés_et_comptes_émetteurs.ToString)
                        If chkFormatSimplifie.Checked Then
                            strHeader = lstChampsImportParCopierColler.lstChampsMiniSocComptesEmetteurs.Split(";")
                        Else
                            strHeader = lstChampsImportParCopierColler.lstChampsSocComptesEmetteurs.Split(";")
                        End If
                    Case getNomImport(General.enumTypeImport.SEPAmail__Destinataires.ToString)
                        If chkFormatSimplifie.Checked Then
                            strHeader = ImportSMR.Formats.Destinataires_Clean_Mini.Split(";")
                        Else
                            strHeader = ImportSMR.Formats.Destinataires_Clean_Full.Split(";")
                        End If
                    Case getNomImport(General.enumTypeImport.SEPAmail__Destinataires_Et_Demandes_De_Reglement.ToString)
                        If chkFormatSimplifie.Checked Then
                            strHeader = ImportSMR.Formats.DRE_Clean_Mini.Split(";")
                        Else
                            strHeader = ImportSMR.Formats.DRE_Clean_Full.Split(";")
                        End If
                End Select

                ' The handler recognises this entry by its exact text, so both strings must change
                ' together.
                ContextMenuStrip2.Items.Add("Supprimer la colonne")
                ' A "-" item is added as a separator line between the delete entry and the field
                ' names.
                ContextMenuStrip2.Items.Add("-")
                ' Each field name of the current list becomes one menu entry. Choosing one renames
                ' the clicked column to that name.
                For Each strHead As String In strHeader
                    ContextMenuStrip2.Items.Add(strHead)
                Next
                'Display the context menu
                ContextMenuStrip2.Show(Cursor.Position)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Acts on the column saved by the last right click. The Validation column can be neither
    ''' deleted nor renamed.
    ''' </summary>
    Private Sub ContextMenuStrip2_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ContextMenuStrip2.ItemClicked
        Dim strCurrentColumn As String = String.Empty
        ' ToString on the clicked item gives its text, which is either the delete entry or a field
        ' name.
        Dim selectedColumn As String = e.ClickedItem.ToString

        Select Case e.ClickedItem.ToString
            Case "Supprimer la colonne"
                If strColonneSelectionnee <> "Validation" Then
                    ' Contains guards against a name that is no longer in the table. Only the
                    ' table column is removed, and PopulateColumns then rebuilds the view so its
                    ' indexes match the table again.
                    If dataTableEnreg.Columns.Contains(strColonneSelectionnee) Then
                        Dim intSelectedColIndex As Integer = dataTableEnreg.Columns.IndexOf(strColonneSelectionnee)
                        dataTableEnreg.Columns.RemoveAt(intSelectedColIndex)
                        Me.GridView1.PopulateColumns()
                    End If

                    ' The rebuilt columns have lost their settings, so the Validation styling is
                    ' applied again and the field combo is refreshed.
                    gererIconeValidation()
                    refreshCboChamps()
                End If

            Case Else

                ' Only field-name entries reach this branch. The Validation check keeps the icon
                ' column's name fixed.
                If Not e.ClickedItem.ToString = "Supprimer la colonne" AndAlso strColonneSelectionnee <> "Validation" Then

                    Dim intIndexColDest As Integer = -1
                    Dim intIndexColSource As Integer = -1
                    Dim trouve As Boolean = False

                    'trouver le champ selectionn si il est deja existant dans la source
                    With GridView1
                        ' Looks for a view column already bound to the chosen name; i is later
                        ' used as the index of that column in dataTableEnreg.
                        For i As Integer = 0 To .Columns.Count - 1
                            If .Columns(i).FieldName = selectedColumn Then
                                trouve = True
                                intIndexColDest = i
                                ' Keeps the clicked column's current name so it can be handed to
                                ' the column that loses the chosen name.
                                strCurrentColumn = dataTableEnreg.Columns.Item(intColonneSelectionnee).ColumnName
                                intIndexColSource = intColonneSelectionnee
                                Exit For
                            End If
                        Next
                    End With

                    ' Swaps headings without moving data. Example: clicked column 2 named "X",
                    ' chosen "Y" already at column 4. Column 2 becomes "temp", column 4 becomes
                    ' "X", and column 2 becomes "Y".
                    If trouve = True Then 'le champ est rutilis
                        'intervertissement des colonnes
                        'cration d'une colonne temporaire
                        dataTableEnreg.Columns.Item(intIndexColSource).ColumnName = "temp"
                        ' The "temp" step comes first because DataTable column names must be
                        ' unique; renaming straight to a name still in use would throw. If the
                        ' chosen name is the clicked column's own name, source and destination are
                        ' the same, and the three renames leave the name unchanged.
                        dataTableEnreg.Columns.Item(intIndexColDest).ColumnName = strCurrentColumn
                        dataTableEnreg.Columns.Item(intIndexColSource).ColumnName = selectedColumn
                        ' The grid columns are re-pointed by FieldName rather than rebuilt with
                        ' PopulateColumns. Their settings are kept, and each view column stays
                        ' bound to the renamed table column.
                        GridView1.Columns(intIndexColDest).FieldName = strCurrentColumn
                        GridView1.Columns(intIndexColSource).FieldName = selectedColumn
                    Else
                        'modification du header de la colonne dest
                        dataTableEnreg.Columns.Item(intColonneSelectionnee).ColumnName = selectedColumn
                        ' The chosen name is not yet in use, so the clicked column is renamed
                        ' directly.
                        GridView1.Columns(intColonneSelectionnee).FieldName = selectedColumn
                    End If
                    ' The chosen name is dropped from cboColonne's item list.
                    If cboColonne.Properties.Items.Contains(selectedColumn) Then
                        cboColonne.Properties.Items.Remove(selectedColumn)
                    End If
                    ' The Validation styling is reapplied after the column names change.
                    gererIconeValidation()

                End If
        End Select
    End Sub
   
    ''' <summary>
    ''' A new import type maps to typeImport through getTypeImport, and then the grid is rebuilt for
    ''' that type's columns.
    ''' </summary>
    Private Sub ComboBoxEdit1_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboTypeImport.SelectedIndexChanged
        typeImport = getTypeImport(cboTypeImport.EditValue.ToString)
        Me.loadGrille()
    End Sub
    
End Class
