' Builds, at run time, a read-only DevExpress grid for the main form's kpFrame2_43 panel. It has
' eight visible columns (destination code, name, amount, type, bank account label, RIB, label,
' reference) and four hidden key columns. The grid control and its single GridView go into the
' WithEvents fields at the end of the module, so any Handles clauses on them attach to the new
' instances. The column objects are kept in module-level fields that other code can use to read
' cell values. The sub expects gfrmMainForm, with kpFrame2_43 and cmsGCFrame2, to exist already.
' It brackets all configuration between BeginInit/SuspendLayout and EndInit/ResumeLayout.
Option Strict Off
Partial Module DataGrid1

    Public Sub CreerGrillePREL_GROUPE_DEST()
        ' Each call makes new objects and replaces what the fields held before, so handlers and
        ' code that read these fields follow the newest grid.
        gcFrame2PreGroupesDeDest = New DevExpress.XtraGrid.GridControl
        gvFrame2PreGroupesDeDest = New DevExpress.XtraGrid.Views.Grid.GridView
        colPreGroupesDeDestFrame2GrilleID_LIGNE = New DevExpress.XtraGrid.Columns.GridColumn
        colPreGroupesDeDestFrame2GrilleDEST_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        colPreGroupesDeDestFrame2GrillePRE_RS = New DevExpress.XtraGrid.Columns.GridColumn
        colPreGroupesDeDestFrame2GrillePRE_MONTANT = New DevExpress.XtraGrid.Columns.GridColumn
        colPreGroupesDeDestFrame2GrillePRE_AUTO = New DevExpress.XtraGrid.Columns.GridColumn
        colPreGroupesDeDestFrame2GrillePRE_AGENCE = New DevExpress.XtraGrid.Columns.GridColumn
        colPreGroupesDeDestFrame2GrilleRIB = New DevExpress.XtraGrid.Columns.GridColumn
        colPreGroupesDeDestFrame2GrillePRE_LIBELLE = New DevExpress.XtraGrid.Columns.GridColumn
        colPreGroupesDeDestFrame2GrillePRE_REF = New DevExpress.XtraGrid.Columns.GridColumn
        colPreGroupesDeDestFrame2GrilleID_DEST = New DevExpress.XtraGrid.Columns.GridColumn
        colPreGroupesDeDestFrame2GrilleDOS_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        colPreGroupesDeDestFrame2GrillePRE_REPERE = New DevExpress.XtraGrid.Columns.GridColumn
        ' BeginInit on both the control and the view batches the property and column changes
        ' below, so the grid does not rebuild itself after each setter; they are applied together
        ' at the EndInit calls near the end.
        CType(gcFrame2PreGroupesDeDest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2PreGroupesDeDest, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Layout of the host panel is suspended until ResumeLayout(True) after the grid has been
        ' added, so docking is computed once.
        gfrmMainForm.kpFrame2_43.SuspendLayout()
        'gcFrame2
        gcFrame2PreGroupesDeDest.Dock = System.Windows.Forms.DockStyle.Fill
        gcFrame2PreGroupesDeDest.Location = New System.Drawing.Point(0, 0)
        gcFrame2PreGroupesDeDest.MainView = gvFrame2PreGroupesDeDest
        gcFrame2PreGroupesDeDest.Margin = New System.Windows.Forms.Padding(0)
        gcFrame2PreGroupesDeDest.Name = "gcFrame2PreGroupesDeDest"
        ' The width of 1031 equals the sum of the visible column widths set below: 155 + 171 + 100
        ' + 69 + 150 + 156 + 101 + 129 = 1031. If a width changes, the columns no longer match
        ' this starting size exactly.
        gcFrame2PreGroupesDeDest.Size = New System.Drawing.Size(1031, 308)
        gcFrame2PreGroupesDeDest.TabIndex = 4
        ' The view is both the MainView and the only entry in ViewCollection, so the grid has a
        ' single view level.
        gcFrame2PreGroupesDeDest.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2PreGroupesDeDest})
        gcFrame2PreGroupesDeDest.AllowDrop = True
        ' The context menu object belongs to the main form and is only referenced here, so this
        ' sub does not create or dispose it.
        gcFrame2PreGroupesDeDest.ContextMenuStrip = gfrmMainForm.cmsGCFrame2
        gcFrame2PreGroupesDeDest.AllowDrop = True
        'gvFrame2
        gvFrame2PreGroupesDeDest.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' All twelve columns are registered in one batch. The order here does not set display
        ' order; VisibleIndex on each visible column does.
        gvFrame2PreGroupesDeDest.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colPreGroupesDeDestFrame2GrilleID_LIGNE, colPreGroupesDeDestFrame2GrilleDEST_CODE, colPreGroupesDeDestFrame2GrillePRE_RS, colPreGroupesDeDestFrame2GrillePRE_MONTANT, colPreGroupesDeDestFrame2GrillePRE_AUTO, colPreGroupesDeDestFrame2GrillePRE_AGENCE, colPreGroupesDeDestFrame2GrilleRIB, colPreGroupesDeDestFrame2GrillePRE_LIBELLE, colPreGroupesDeDestFrame2GrillePRE_REF, colPreGroupesDeDestFrame2GrilleID_DEST, colPreGroupesDeDestFrame2GrilleDOS_CODE, colPreGroupesDeDestFrame2GrillePRE_REPERE})
        ' Row focus styling combined with EnableAppearanceFocusedCell False highlights the whole
        ' focused row instead of a single cell.
        gvFrame2PreGroupesDeDest.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        gvFrame2PreGroupesDeDest.GridControl = gcFrame2PreGroupesDeDest
        gvFrame2PreGroupesDeDest.Name = "gvFrame2PreGroupesDeDest"
        gvFrame2PreGroupesDeDest.NewItemRowText = "Aucun élément n'est sélectionné"
        ' Incremental search lets typing jump to a matching row in the focused column. The hidden
        ' key columns disable it and cannot take focus anyway.
        gvFrame2PreGroupesDeDest.OptionsBehavior.AllowIncrementalSearch = True
        ' The view-level Editable False already blocks editing; the per-column AllowEdit False
        ' settings below repeat that rule column by column.
        gvFrame2PreGroupesDeDest.OptionsBehavior.Editable = False
        ' LayoutVersion is stored with any saved layout of this view, so layouts saved under a
        ' different version string can be recognised when restored.
        gvFrame2PreGroupesDeDest.OptionsLayout.LayoutVersion = "1"
        gvFrame2PreGroupesDeDest.OptionsSelection.EnableAppearanceFocusedCell = False
        ' MultiSelect lets the user select several rows at once, so code reading the selection
        ' must handle more than one row handle.
        gvFrame2PreGroupesDeDest.OptionsSelection.MultiSelect = True
        gvFrame2PreGroupesDeDest.OptionsView.ShowGroupPanel = False
        gvFrame2PreGroupesDeDest.OptionsView.ShowIndicator = False
        ' With AllowFilter False the column headers show no filter button, so users cannot filter
        ' rows out of the list.
        gvFrame2PreGroupesDeDest.OptionsCustomization.AllowFilter = False

        gvFrame2PreGroupesDeDest.PaintStyleName = "Skin"
        ' Rows are sorted by destination code, ascending. The column is typed String, so the order
        ' is textual: "D10" comes before "D9".
        gvFrame2PreGroupesDeDest.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colPreGroupesDeDestFrame2GrilleDEST_CODE, DevExpress.Data.ColumnSortOrder.Ascending)})
        gvFrame2PreGroupesDeDest.ViewCaption = "Portefeuille"
        'colID_LIGNE
        colPreGroupesDeDestFrame2GrilleID_LIGNE.Caption = "ID_LIGNE"
        colPreGroupesDeDestFrame2GrilleID_LIGNE.FieldName = "ID_LIGNE"
        colPreGroupesDeDestFrame2GrilleID_LIGNE.Name = "colPreGroupesDeDestFrame2GrilleID_LIGNE"
        colPreGroupesDeDestFrame2GrilleID_LIGNE.OptionsColumn.AllowEdit = False
        colPreGroupesDeDestFrame2GrilleID_LIGNE.OptionsColumn.AllowFocus = False
        colPreGroupesDeDestFrame2GrilleID_LIGNE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPreGroupesDeDestFrame2GrilleID_LIGNE.OptionsColumn.AllowIncrementalSearch = False
        colPreGroupesDeDestFrame2GrilleID_LIGNE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPreGroupesDeDestFrame2GrilleID_LIGNE.OptionsColumn.AllowMove = False
        colPreGroupesDeDestFrame2GrilleID_LIGNE.OptionsColumn.AllowSize = False
        colPreGroupesDeDestFrame2GrilleID_LIGNE.OptionsColumn.FixedWidth = True
        colPreGroupesDeDestFrame2GrilleID_LIGNE.OptionsColumn.ReadOnly = True
        colPreGroupesDeDestFrame2GrilleID_LIGNE.OptionsColumn.ShowCaption = False
        colPreGroupesDeDestFrame2GrilleID_LIGNE.OptionsColumn.ShowInCustomizationForm = False
        ' Setting UnboundType makes the view treat this column as unbound, typed Integer here, so
        ' it sorts and compares numerically (2 before 10). ID_DEST below is typed String, where
        ' "10" sorts before "2".
        colPreGroupesDeDestFrame2GrilleID_LIGNE.UnboundType = DevExpress.Data.UnboundColumnType.Integer

        'colDEST_CODE
        colPreGroupesDeDestFrame2GrilleDEST_CODE.AppearanceCell.Options.UseTextOptions = True
        colPreGroupesDeDestFrame2GrilleDEST_CODE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colPreGroupesDeDestFrame2GrilleDEST_CODE.Caption = "Code destinataire"
        colPreGroupesDeDestFrame2GrilleDEST_CODE.FieldName = "DEST_CODE"
        ' MinWidth 110 with Width 155 lets the user narrow the column by up to 45 pixels, but no
        ' further.
        colPreGroupesDeDestFrame2GrilleDEST_CODE.MinWidth = 110
        colPreGroupesDeDestFrame2GrilleDEST_CODE.Name = "colPreGroupesDeDestFrame2GrilleDEST_CODE"
        colPreGroupesDeDestFrame2GrilleDEST_CODE.OptionsColumn.AllowEdit = False
        colPreGroupesDeDestFrame2GrilleDEST_CODE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colPreGroupesDeDestFrame2GrilleDEST_CODE.Visible = True
        colPreGroupesDeDestFrame2GrilleDEST_CODE.VisibleIndex = 0
        colPreGroupesDeDestFrame2GrilleDEST_CODE.Width = 155
        'colPRE_RS
        colPreGroupesDeDestFrame2GrillePRE_RS.Caption = "Nom ou raison sociale"
        colPreGroupesDeDestFrame2GrillePRE_RS.FieldName = "PRE_RS"
        colPreGroupesDeDestFrame2GrillePRE_RS.MinWidth = 135
        colPreGroupesDeDestFrame2GrillePRE_RS.Name = "colPreGroupesDeDestFrame2GrillePRE_RS"
        colPreGroupesDeDestFrame2GrillePRE_RS.OptionsColumn.AllowEdit = False
        colPreGroupesDeDestFrame2GrillePRE_RS.UnboundType = DevExpress.Data.UnboundColumnType.String
        colPreGroupesDeDestFrame2GrillePRE_RS.Visible = True
        colPreGroupesDeDestFrame2GrillePRE_RS.VisibleIndex = 1
        colPreGroupesDeDestFrame2GrillePRE_RS.Width = 171
        'colPRE_MONTANT
        colPreGroupesDeDestFrame2GrillePRE_MONTANT.AppearanceCell.Options.UseTextOptions = True
        colPreGroupesDeDestFrame2GrillePRE_MONTANT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colPreGroupesDeDestFrame2GrillePRE_MONTANT.AppearanceHeader.Options.UseTextOptions = True
        colPreGroupesDeDestFrame2GrillePRE_MONTANT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colPreGroupesDeDestFrame2GrillePRE_MONTANT.Caption = "Montant (EUR)"
        ' Format "n" with FormatType Numeric shows the Decimal value with the current culture's
        ' group separator and decimal digits. For example, 1234.5 displays as 1,234.50 under
        ' en-US; the stored value is unchanged.
        colPreGroupesDeDestFrame2GrillePRE_MONTANT.DisplayFormat.FormatString = "n"
        colPreGroupesDeDestFrame2GrillePRE_MONTANT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colPreGroupesDeDestFrame2GrillePRE_MONTANT.FieldName = "PRE_MONTANT"
        colPreGroupesDeDestFrame2GrillePRE_MONTANT.MinWidth = 100
        colPreGroupesDeDestFrame2GrillePRE_MONTANT.Name = "colPreGroupesDeDestFrame2GrillePRE_MONTANT"
        colPreGroupesDeDestFrame2GrillePRE_MONTANT.OptionsColumn.AllowEdit = False
        ' Decimal typing keeps sorting and any summaries numeric rather than textual.
        colPreGroupesDeDestFrame2GrillePRE_MONTANT.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        colPreGroupesDeDestFrame2GrillePRE_MONTANT.Visible = True
        colPreGroupesDeDestFrame2GrillePRE_MONTANT.VisibleIndex = 2
        colPreGroupesDeDestFrame2GrillePRE_MONTANT.Width = 100
        'colPRE_AUTO
        colPreGroupesDeDestFrame2GrillePRE_AUTO.Caption = "Type"
        colPreGroupesDeDestFrame2GrillePRE_AUTO.FieldName = "PRE_AUTO"
        colPreGroupesDeDestFrame2GrillePRE_AUTO.MinWidth = 60
        colPreGroupesDeDestFrame2GrillePRE_AUTO.Name = "colPreGroupesDeDestFrame2GrillePRE_AUTO"
        colPreGroupesDeDestFrame2GrillePRE_AUTO.OptionsColumn.AllowEdit = False
        colPreGroupesDeDestFrame2GrillePRE_AUTO.UnboundType = DevExpress.Data.UnboundColumnType.String
        colPreGroupesDeDestFrame2GrillePRE_AUTO.Visible = True
        colPreGroupesDeDestFrame2GrillePRE_AUTO.VisibleIndex = 3
        colPreGroupesDeDestFrame2GrillePRE_AUTO.Width = 69
        'colPRE_AGENCE
        colPreGroupesDeDestFrame2GrillePRE_AGENCE.Caption = "Libellé du compte bancaire"
        colPreGroupesDeDestFrame2GrillePRE_AGENCE.FieldName = "PRE_AGENCE"
        colPreGroupesDeDestFrame2GrillePRE_AGENCE.MinWidth = 150
        colPreGroupesDeDestFrame2GrillePRE_AGENCE.Name = "colPreGroupesDeDestFrame2GrillePRE_AGENCE"
        colPreGroupesDeDestFrame2GrillePRE_AGENCE.OptionsColumn.AllowEdit = False
        colPreGroupesDeDestFrame2GrillePRE_AGENCE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPreGroupesDeDestFrame2GrillePRE_AGENCE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPreGroupesDeDestFrame2GrillePRE_AGENCE.OptionsColumn.ReadOnly = True
        colPreGroupesDeDestFrame2GrillePRE_AGENCE.OptionsColumn.ShowInCustomizationForm = False
        colPreGroupesDeDestFrame2GrillePRE_AGENCE.UnboundType = DevExpress.Data.UnboundColumnType.String  'On met "String" car l'unbound est de type String
        colPreGroupesDeDestFrame2GrillePRE_AGENCE.Visible = True
        colPreGroupesDeDestFrame2GrillePRE_AGENCE.VisibleIndex = 4
        colPreGroupesDeDestFrame2GrillePRE_AGENCE.Width = 150
        'colRIB
        colPreGroupesDeDestFrame2GrilleRIB.Caption = "RIB"
        colPreGroupesDeDestFrame2GrilleRIB.FieldName = "RIB"
        colPreGroupesDeDestFrame2GrilleRIB.MinWidth = 50
        colPreGroupesDeDestFrame2GrilleRIB.Name = "colPreGroupesDeDestFrame2GrilleRIB"
        colPreGroupesDeDestFrame2GrilleRIB.OptionsColumn.AllowEdit = False
        colPreGroupesDeDestFrame2GrilleRIB.UnboundType = DevExpress.Data.UnboundColumnType.String
        colPreGroupesDeDestFrame2GrilleRIB.Visible = True
        colPreGroupesDeDestFrame2GrilleRIB.VisibleIndex = 5
        colPreGroupesDeDestFrame2GrilleRIB.Width = 156
        'colPRE_LIBELLE
        colPreGroupesDeDestFrame2GrillePRE_LIBELLE.Caption = "Libellé"
        colPreGroupesDeDestFrame2GrillePRE_LIBELLE.FieldName = "PRE_LIBELLE"
        colPreGroupesDeDestFrame2GrillePRE_LIBELLE.MinWidth = 60
        colPreGroupesDeDestFrame2GrillePRE_LIBELLE.Name = "colPreGroupesDeDestFrame2GrillePRE_LIBELLE"
        colPreGroupesDeDestFrame2GrillePRE_LIBELLE.OptionsColumn.AllowEdit = False
        colPreGroupesDeDestFrame2GrillePRE_LIBELLE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colPreGroupesDeDestFrame2GrillePRE_LIBELLE.Visible = True
        colPreGroupesDeDestFrame2GrillePRE_LIBELLE.VisibleIndex = 6
        colPreGroupesDeDestFrame2GrillePRE_LIBELLE.Width = 101
        'colPRE_REF
        colPreGroupesDeDestFrame2GrillePRE_REF.Caption = "Référence"
        colPreGroupesDeDestFrame2GrillePRE_REF.FieldName = "PRE_REF"
        colPreGroupesDeDestFrame2GrillePRE_REF.MinWidth = 70
        colPreGroupesDeDestFrame2GrillePRE_REF.Name = "colPreGroupesDeDestFrame2GrillePRE_REF"
        colPreGroupesDeDestFrame2GrillePRE_REF.OptionsColumn.AllowEdit = False
        colPreGroupesDeDestFrame2GrillePRE_REF.UnboundType = DevExpress.Data.UnboundColumnType.String
        colPreGroupesDeDestFrame2GrillePRE_REF.Visible = True
        colPreGroupesDeDestFrame2GrillePRE_REF.VisibleIndex = 7
        colPreGroupesDeDestFrame2GrillePRE_REF.Width = 129
        'colID_DEST
        colPreGroupesDeDestFrame2GrilleID_DEST.Caption = "ID_DEST"
        colPreGroupesDeDestFrame2GrilleID_DEST.FieldName = "ID_DEST"
        colPreGroupesDeDestFrame2GrilleID_DEST.Name = "colPreGroupesDeDestFrame2GrilleID_DEST"
        colPreGroupesDeDestFrame2GrilleID_DEST.OptionsColumn.AllowEdit = False
        colPreGroupesDeDestFrame2GrilleID_DEST.OptionsColumn.AllowFocus = False
        colPreGroupesDeDestFrame2GrilleID_DEST.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPreGroupesDeDestFrame2GrilleID_DEST.OptionsColumn.AllowIncrementalSearch = False
        colPreGroupesDeDestFrame2GrilleID_DEST.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPreGroupesDeDestFrame2GrilleID_DEST.OptionsColumn.AllowMove = False
        colPreGroupesDeDestFrame2GrilleID_DEST.OptionsColumn.AllowSize = False
        colPreGroupesDeDestFrame2GrilleID_DEST.OptionsColumn.FixedWidth = True
        colPreGroupesDeDestFrame2GrilleID_DEST.OptionsColumn.ReadOnly = True
        colPreGroupesDeDestFrame2GrilleID_DEST.OptionsColumn.ShowCaption = False
        colPreGroupesDeDestFrame2GrilleID_DEST.OptionsColumn.ShowInCustomizationForm = False
        colPreGroupesDeDestFrame2GrilleID_DEST.UnboundType = DevExpress.Data.UnboundColumnType.String
        'colDOS_CODE
        colPreGroupesDeDestFrame2GrilleDOS_CODE.Caption = "DOS_CODE"
        colPreGroupesDeDestFrame2GrilleDOS_CODE.FieldName = "DOS_CODE"
        colPreGroupesDeDestFrame2GrilleDOS_CODE.Name = "colPreGroupesDeDestFrame2GrilleDOS_CODE"
        colPreGroupesDeDestFrame2GrilleDOS_CODE.OptionsColumn.AllowEdit = False
        colPreGroupesDeDestFrame2GrilleDOS_CODE.OptionsColumn.AllowFocus = False
        colPreGroupesDeDestFrame2GrilleDOS_CODE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPreGroupesDeDestFrame2GrilleDOS_CODE.OptionsColumn.AllowIncrementalSearch = False
        colPreGroupesDeDestFrame2GrilleDOS_CODE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPreGroupesDeDestFrame2GrilleDOS_CODE.OptionsColumn.AllowMove = False
        colPreGroupesDeDestFrame2GrilleDOS_CODE.OptionsColumn.AllowSize = False
        colPreGroupesDeDestFrame2GrilleDOS_CODE.OptionsColumn.FixedWidth = True
        colPreGroupesDeDestFrame2GrilleDOS_CODE.OptionsColumn.ReadOnly = True
        colPreGroupesDeDestFrame2GrilleDOS_CODE.OptionsColumn.ShowCaption = False
        colPreGroupesDeDestFrame2GrilleDOS_CODE.OptionsColumn.ShowInCustomizationForm = False
        colPreGroupesDeDestFrame2GrilleDOS_CODE.UnboundType = DevExpress.Data.UnboundColumnType.String
        'colPRE_REPERE
        colPreGroupesDeDestFrame2GrillePRE_REPERE.Caption = "PRE_REPERE"
        colPreGroupesDeDestFrame2GrillePRE_REPERE.FieldName = "PRE_REPERE"
        colPreGroupesDeDestFrame2GrillePRE_REPERE.Name = "colPreGroupesDeDestFrame2GrillePRE_REPERE"
        colPreGroupesDeDestFrame2GrillePRE_REPERE.OptionsColumn.AllowEdit = False
        colPreGroupesDeDestFrame2GrillePRE_REPERE.OptionsColumn.AllowFocus = False
        colPreGroupesDeDestFrame2GrillePRE_REPERE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPreGroupesDeDestFrame2GrillePRE_REPERE.OptionsColumn.AllowIncrementalSearch = False
        colPreGroupesDeDestFrame2GrillePRE_REPERE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPreGroupesDeDestFrame2GrillePRE_REPERE.OptionsColumn.AllowMove = False
        colPreGroupesDeDestFrame2GrillePRE_REPERE.OptionsColumn.AllowSize = False
        colPreGroupesDeDestFrame2GrillePRE_REPERE.OptionsColumn.FixedWidth = True
        colPreGroupesDeDestFrame2GrillePRE_REPERE.OptionsColumn.ReadOnly = True
        colPreGroupesDeDestFrame2GrillePRE_REPERE.OptionsColumn.ShowCaption = False
        colPreGroupesDeDestFrame2GrillePRE_REPERE.OptionsColumn.ShowInCustomizationForm = False
        colPreGroupesDeDestFrame2GrillePRE_REPERE.UnboundType = DevExpress.Data.UnboundColumnType.String
        'kpFrame2_43
        gfrmMainForm.kpFrame2_43.Controls.Add(gcFrame2PreGroupesDeDest)
        ' EndInit on the control, then on the view, applies every setting made since BeginInit.
        ' The view's columns, sort and options take effect at this point.
        CType(gcFrame2PreGroupesDeDest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame2PreGroupesDeDest, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) runs the pending layout at once, so the Fill dock sizes the grid to
        ' the panel.
        gfrmMainForm.kpFrame2_43.ResumeLayout(True)

    End Sub

    ''' <summary>
    ''' WithEvents makes each new assignment detach handlers from the old grid and attach them to
    ''' the new one, for subs that use Handles on this field.
    ''' </summary>
    Friend WithEvents gcFrame2PreGroupesDeDest As DevExpress.XtraGrid.GridControl
    ''' <summary>
    ''' The view is kept separately because row selection, focus and cell values are read through
    ''' the view, not the control.
    ''' </summary>
    Friend WithEvents gvFrame2PreGroupesDeDest As DevExpress.XtraGrid.Views.Grid.GridView
End Module
