' Builds the read-only detail grid for the forecast entries of the cash-flow table at run time,
' along with a header strip of two labels, and docks both into the main form's kpFrame3_55
' container. The WithEvents fields hold these controls at module level so Handles clauses and
' other code in the module can reach them, but they stay Nothing until
' CreerDetailREL_TABLEAU_DE_TRESORERIE_DETAILLE runs. That procedure follows the usual designer
' order: it creates every control, opens BeginInit and SuspendLayout, sets the properties, adds
' the controls to their containers, then closes the init and layout blocks in matching order.
' Columns bind to row data by FieldName, and ECR_05, ECR_NUM and ECR_PREV are added without being
' made visible, so they carry row values that are never displayed.
Partial Module Details

#Region "DETAIL DES ECRITURES PREVISIONELLES DU TABLEAU DE TRESORERIE"

    ''' <summary>
    ''' Holds the grid hosting the view below; it is assigned only inside the creation procedure,
    ''' and each call replaces it with a new instance.
    ''' </summary>
    Friend WithEvents gcFrame3ReleveTableauTresoDetaille As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFrame3ReleveTableauTresoDetaille As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colReleveTableauTresoDetailleFrame3GrilleECR_DATEOPE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveTableauTresoDetailleFrame3GrilleLIBREF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveTableauTresoDetailleFrame3GrilleECR_NUMPIECE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveTableauTresoDetailleFrame3GrilleECR_DATEVAL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveTableauTresoDetailleFrame3GrilleECR_MONTANT_DEBIT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveTableauTresoDetailleFrame3GrilleECR_MONTANT_CREDIT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveTableauTresoDetailleFrame3GrilleECR_05 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveTableauTresoDetailleFrame3GrilleECR_CODEOPE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents pcFrame3ReleveTableauTresoDetailleHaut As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblFrame3ReleveTableauTresoDetailleInfoCelluleSelectionnee As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3ReleveTableauTresoDetailleInfoClicDroit As DevExpress.XtraEditors.LabelControl
    Friend WithEvents colReleveTableauTresoDetailleFrame3GrilleECR_NUM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveTableauTresoDetailleFrame3GrilleECR_PREV As DevExpress.XtraGrid.Columns.GridColumn

    ''' <summary>
    ''' Requires General.gfrmMainForm to exist with its kpFrame3_55 container and cmsGCFrame3 menu,
    ''' because they are dereferenced without checks. Each call adds another grid and panel to
    ''' kpFrame3_55.
    ''' </summary>
    Sub CreerDetailREL_TABLEAU_DE_TRESORERIE_DETAILLE()
        '
        'gcFrame3ReleveTableauTresoDetaille
        '
        gcFrame3ReleveTableauTresoDetaille = New DevExpress.XtraGrid.GridControl
        gvFrame3ReleveTableauTresoDetaille = New DevExpress.XtraGrid.Views.Grid.GridView
        colReleveTableauTresoDetailleFrame3GrilleECR_DATEOPE = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveTableauTresoDetailleFrame3GrilleLIBREF = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveTableauTresoDetailleFrame3GrilleECR_NUMPIECE = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveTableauTresoDetailleFrame3GrilleECR_DATEVAL = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveTableauTresoDetailleFrame3GrilleECR_MONTANT_DEBIT = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveTableauTresoDetailleFrame3GrilleECR_CODEOPE = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveTableauTresoDetailleFrame3GrilleECR_MONTANT_CREDIT = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveTableauTresoDetailleFrame3GrilleECR_05 = New DevExpress.XtraGrid.Columns.GridColumn
        pcFrame3ReleveTableauTresoDetailleHaut = New DevExpress.XtraEditors.PanelControl
        lblFrame3ReleveTableauTresoDetailleInfoCelluleSelectionnee = New DevExpress.XtraEditors.LabelControl
        lblFrame3ReleveTableauTresoDetailleInfoClicDroit = New DevExpress.XtraEditors.LabelControl
        colReleveTableauTresoDetailleFrame3GrilleECR_NUM = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveTableauTresoDetailleFrame3GrilleECR_PREV = New DevExpress.XtraGrid.Columns.GridColumn
        ' BeginInit defers each component's internal setup until the matching EndInit calls, so
        ' the property assignments below can come in any order without triggering intermediate
        ' refreshes.
        CType(gcFrame3ReleveTableauTresoDetaille, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame3ReleveTableauTresoDetaille, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcFrame3ReleveTableauTresoDetailleHaut, System.ComponentModel.ISupportInitialize).BeginInit()
        pcFrame3ReleveTableauTresoDetailleHaut.SuspendLayout()
        ' Suspending the host's layout makes the docking of the panel and grid run once, at
        ' ResumeLayout(True), rather than after each Controls.Add.
        General.gfrmMainForm.kpFrame3_55.SuspendLayout()
        '
        'gcFrame3ReleveTableauTresoDetaille
        '
        gcFrame3ReleveTableauTresoDetaille.Dock = System.Windows.Forms.DockStyle.Fill
        ' With Dock set to Fill, the real bounds come from docking; the offset of 24 and the size
        ' only mirror the 24-pixel header panel docked above it.
        gcFrame3ReleveTableauTresoDetaille.Location = New System.Drawing.Point(0, 24)
        ' MainView links the grid to the view, the ViewCollection entry registers the view, and
        ' the view's GridControl property points back at the grid, so all three links agree.
        gcFrame3ReleveTableauTresoDetaille.MainView = gvFrame3ReleveTableauTresoDetaille
        gcFrame3ReleveTableauTresoDetaille.Margin = New System.Windows.Forms.Padding(0)
        gcFrame3ReleveTableauTresoDetaille.Name = "gcFrame3ReleveTableauTresoDetaille"
        gcFrame3ReleveTableauTresoDetaille.Size = New System.Drawing.Size(998, 321)
        gcFrame3ReleveTableauTresoDetaille.TabIndex = 14
        gcFrame3ReleveTableauTresoDetaille.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame3ReleveTableauTresoDetaille})
        ' Shares the main form's cmsGCFrame3 menu, which is what the right-click hint in the
        ' header label refers to.
        gcFrame3ReleveTableauTresoDetaille.ContextMenuStrip = General.gfrmMainForm.cmsGCFrame3
        '
        'gvFrame3ReleveTableauTresoDetaille
        '
        gvFrame3ReleveTableauTresoDetaille.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The order of this collection is not the display order; VisibleIndex decides that, giving
        ' date, label, operation type, piece number, value date, debit, credit. ECR_NUM comes
        ' first here but is never shown.
        gvFrame3ReleveTableauTresoDetaille.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colReleveTableauTresoDetailleFrame3GrilleECR_NUM, colReleveTableauTresoDetailleFrame3GrilleECR_DATEOPE, colReleveTableauTresoDetailleFrame3GrilleLIBREF, colReleveTableauTresoDetailleFrame3GrilleECR_NUMPIECE, colReleveTableauTresoDetailleFrame3GrilleECR_DATEVAL, colReleveTableauTresoDetailleFrame3GrilleECR_MONTANT_DEBIT, colReleveTableauTresoDetailleFrame3GrilleECR_CODEOPE, colReleveTableauTresoDetailleFrame3GrilleECR_MONTANT_CREDIT, colReleveTableauTresoDetailleFrame3GrilleECR_05, colReleveTableauTresoDetailleFrame3GrilleECR_PREV})
        gvFrame3ReleveTableauTresoDetaille.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        gvFrame3ReleveTableauTresoDetaille.GridControl = gcFrame3ReleveTableauTresoDetaille
        gvFrame3ReleveTableauTresoDetaille.Name = "gvFrame3ReleveTableauTresoDetaille"
        gvFrame3ReleveTableauTresoDetaille.NewItemRowText = "Aucun élément n'est sélectionné"
        ' Typing in a focused column jumps to the first matching row; ECR_05 opts out of this at
        ' column level.
        gvFrame3ReleveTableauTresoDetaille.OptionsBehavior.AllowIncrementalSearch = True
        ' Makes the whole view read-only, so no cell can be edited even where a column sets
        ' AllowEdit to True, as LIBREF does.
        gvFrame3ReleveTableauTresoDetaille.OptionsBehavior.Editable = False
        ' A saved layout stores this version string, and the grid compares it with the stored one
        ' when that layout is restored.
        gvFrame3ReleveTableauTresoDetaille.OptionsLayout.LayoutVersion = "1"
        ' With the focused cell not highlighted and single selection only, the focused row appears
        ' selected as a whole, while the CellFocus rectangle still marks the current cell.
        gvFrame3ReleveTableauTresoDetaille.OptionsSelection.EnableAppearanceFocusedCell = False
        gvFrame3ReleveTableauTresoDetaille.OptionsSelection.MultiSelect = False
        gvFrame3ReleveTableauTresoDetaille.OptionsView.ShowGroupPanel = False
        gvFrame3ReleveTableauTresoDetaille.OptionsView.ShowIndicator = False
        ' Column header filtering is turned off, so the rows shown are always the full data set
        ' that is bound to the grid.
        gvFrame3ReleveTableauTresoDetaille.OptionsCustomization.AllowFilter = False
        gvFrame3ReleveTableauTresoDetaille.PaintStyleName = "Skin"
        gvFrame3ReleveTableauTresoDetaille.ViewCaption = "Portefeuille"
        '
        'colReleveTableauTresoDetailleFrame3GrilleECR_DATEOPE
        '
        colReleveTableauTresoDetailleFrame3GrilleECR_DATEOPE.Caption = "Date d'opération"
        ' The "d" pattern shows the short date of the current culture, with no time part.
        colReleveTableauTresoDetailleFrame3GrilleECR_DATEOPE.DisplayFormat.FormatString = "d"
        colReleveTableauTresoDetailleFrame3GrilleECR_DATEOPE.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colReleveTableauTresoDetailleFrame3GrilleECR_DATEOPE.FieldName = "ECR_DATEOPE"
        colReleveTableauTresoDetailleFrame3GrilleECR_DATEOPE.Name = "colReleveTableauTresoDetailleFrame3GrilleECR_DATEOPE"
        colReleveTableauTresoDetailleFrame3GrilleECR_DATEOPE.OptionsColumn.AllowEdit = False
        ' Declaring a non-Bound UnboundType gives the grid the column's value type, DateTime here,
        ' which governs how it sorts, filters and applies the date display format.
        colReleveTableauTresoDetailleFrame3GrilleECR_DATEOPE.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colReleveTableauTresoDetailleFrame3GrilleECR_DATEOPE.Visible = True
        colReleveTableauTresoDetailleFrame3GrilleECR_DATEOPE.VisibleIndex = 0
        colReleveTableauTresoDetailleFrame3GrilleECR_DATEOPE.Width = 103
        '
        'colReleveTableauTresoDetailleFrame3GrilleLIBREF
        '
        colReleveTableauTresoDetailleFrame3GrilleLIBREF.Caption = "Libellé / référence"
        colReleveTableauTresoDetailleFrame3GrilleLIBREF.FieldName = "LIBREF"
        colReleveTableauTresoDetailleFrame3GrilleLIBREF.Name = "colReleveTableauTresoDetailleFrame3GrilleLIBREF"
        ' AllowEdit is True here, but the view-level Editable set to False still blocks editing.
        ' FixedWidth keeps this column's width when the others are adjusted, and AllowSize still
        ' lets the user drag its header.
        colReleveTableauTresoDetailleFrame3GrilleLIBREF.OptionsColumn.AllowEdit = True
        colReleveTableauTresoDetailleFrame3GrilleLIBREF.OptionsColumn.AllowSize = True
        colReleveTableauTresoDetailleFrame3GrilleLIBREF.OptionsColumn.FixedWidth = True
        colReleveTableauTresoDetailleFrame3GrilleLIBREF.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colReleveTableauTresoDetailleFrame3GrilleLIBREF.Visible = True
        colReleveTableauTresoDetailleFrame3GrilleLIBREF.VisibleIndex = 1
        colReleveTableauTresoDetailleFrame3GrilleLIBREF.Width = 284
        '
        'colReleveTableauTresoDetailleFrame3GrilleECR_NUMPIECE
        '
        colReleveTableauTresoDetailleFrame3GrilleECR_NUMPIECE.Caption = "N° pièce"
        colReleveTableauTresoDetailleFrame3GrilleECR_NUMPIECE.FieldName = "ECR_NUMPIECE"
        colReleveTableauTresoDetailleFrame3GrilleECR_NUMPIECE.Name = "colReleveTableauTresoDetailleFrame3GrilleECR_NUMPIECE"
        colReleveTableauTresoDetailleFrame3GrilleECR_NUMPIECE.OptionsColumn.AllowEdit = False
        colReleveTableauTresoDetailleFrame3GrilleECR_NUMPIECE.OptionsColumn.AllowSize = False
        ' Custom sort mode makes the view raise CustomColumnSort to compare this column's values.
        ' This lets a handler order string piece numbers differently from plain text comparison,
        ' which would put "10" before "9".
        colReleveTableauTresoDetailleFrame3GrilleECR_NUMPIECE.SortMode = DevExpress.XtraGrid.ColumnSortMode.Custom
        colReleveTableauTresoDetailleFrame3GrilleECR_NUMPIECE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colReleveTableauTresoDetailleFrame3GrilleECR_NUMPIECE.Visible = True
        colReleveTableauTresoDetailleFrame3GrilleECR_NUMPIECE.VisibleIndex = 3
        colReleveTableauTresoDetailleFrame3GrilleECR_NUMPIECE.Width = 90
        '
        'colReleveTableauTresoDetailleFrame3GrilleECR_DATEVAL
        '
        colReleveTableauTresoDetailleFrame3GrilleECR_DATEVAL.Caption = "Date de valeur"
        colReleveTableauTresoDetailleFrame3GrilleECR_DATEVAL.DisplayFormat.FormatString = "d"
        colReleveTableauTresoDetailleFrame3GrilleECR_DATEVAL.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colReleveTableauTresoDetailleFrame3GrilleECR_DATEVAL.FieldName = "ECR_DATEVAL"
        colReleveTableauTresoDetailleFrame3GrilleECR_DATEVAL.Name = "colReleveTableauTresoDetailleFrame3GrilleECR_DATEVAL"
        colReleveTableauTresoDetailleFrame3GrilleECR_DATEVAL.OptionsColumn.AllowEdit = False
        colReleveTableauTresoDetailleFrame3GrilleECR_DATEVAL.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colReleveTableauTresoDetailleFrame3GrilleECR_DATEVAL.Visible = True
        colReleveTableauTresoDetailleFrame3GrilleECR_DATEVAL.VisibleIndex = 4
        colReleveTableauTresoDetailleFrame3GrilleECR_DATEVAL.Width = 92
        '
        'colReleveTableauTresoDetailleFrame3GrilleECR_MONTANT_DEBIT
        '
        colReleveTableauTresoDetailleFrame3GrilleECR_MONTANT_DEBIT.AppearanceCell.Options.UseTextOptions = True
        colReleveTableauTresoDetailleFrame3GrilleECR_MONTANT_DEBIT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colReleveTableauTresoDetailleFrame3GrilleECR_MONTANT_DEBIT.AppearanceHeader.Options.UseTextOptions = True
        colReleveTableauTresoDetailleFrame3GrilleECR_MONTANT_DEBIT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colReleveTableauTresoDetailleFrame3GrilleECR_MONTANT_DEBIT.Caption = "Débit en EUR"
        ' "#.00" always shows two decimals, with no thousands separator and no leading zero:
        ' 1234.5 shows as 1234.50, 0.5 as .50, and 0 as .00. The decimal separator follows the
        ' current culture.
        colReleveTableauTresoDetailleFrame3GrilleECR_MONTANT_DEBIT.DisplayFormat.FormatString = "#.00"
        colReleveTableauTresoDetailleFrame3GrilleECR_MONTANT_DEBIT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colReleveTableauTresoDetailleFrame3GrilleECR_MONTANT_DEBIT.FieldName = "ECR_MONTANT_DEBIT"
        colReleveTableauTresoDetailleFrame3GrilleECR_MONTANT_DEBIT.Name = "colReleveTableauTresoDetailleFrame3GrilleECR_MONTANT_DEBIT"
        colReleveTableauTresoDetailleFrame3GrilleECR_MONTANT_DEBIT.OptionsColumn.AllowEdit = False
        ' The Decimal type makes sorting numeric, so 100 sorts after 99 rather than before it as
        ' text would.
        colReleveTableauTresoDetailleFrame3GrilleECR_MONTANT_DEBIT.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        colReleveTableauTresoDetailleFrame3GrilleECR_MONTANT_DEBIT.Visible = True
        colReleveTableauTresoDetailleFrame3GrilleECR_MONTANT_DEBIT.VisibleIndex = 5
        colReleveTableauTresoDetailleFrame3GrilleECR_MONTANT_DEBIT.Width = 146
        '
        'colReleveTableauTresoDetailleFrame3GrilleECR_CODEOPE
        '
        colReleveTableauTresoDetailleFrame3GrilleECR_CODEOPE.AppearanceCell.Options.UseTextOptions = True
        ' Left alignment is set explicitly so the operation type reads like text, unlike the
        ' right-aligned amount columns around it.
        colReleveTableauTresoDetailleFrame3GrilleECR_CODEOPE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colReleveTableauTresoDetailleFrame3GrilleECR_CODEOPE.Caption = "Type d'opération"
        colReleveTableauTresoDetailleFrame3GrilleECR_CODEOPE.FieldName = "ECR_CODEOPE"
        colReleveTableauTresoDetailleFrame3GrilleECR_CODEOPE.Name = "colReleveTableauTresoDetailleFrame3GrilleECR_CODEOPE"
        colReleveTableauTresoDetailleFrame3GrilleECR_CODEOPE.OptionsColumn.AllowEdit = False
        colReleveTableauTresoDetailleFrame3GrilleECR_CODEOPE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colReleveTableauTresoDetailleFrame3GrilleECR_CODEOPE.Visible = True
        ' VisibleIndex 2 places the operation type between the label and the piece number,
        ' although it is created after the debit column.
        colReleveTableauTresoDetailleFrame3GrilleECR_CODEOPE.VisibleIndex = 2
        colReleveTableauTresoDetailleFrame3GrilleECR_CODEOPE.Width = 147
        '
        'colReleveTableauTresoDetailleFrame3GrilleECR_MONTANT_CREDIT
        '
        colReleveTableauTresoDetailleFrame3GrilleECR_MONTANT_CREDIT.AppearanceCell.Options.UseTextOptions = True
        colReleveTableauTresoDetailleFrame3GrilleECR_MONTANT_CREDIT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colReleveTableauTresoDetailleFrame3GrilleECR_MONTANT_CREDIT.AppearanceHeader.Options.UseTextOptions = True
        colReleveTableauTresoDetailleFrame3GrilleECR_MONTANT_CREDIT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colReleveTableauTresoDetailleFrame3GrilleECR_MONTANT_CREDIT.Caption = "Crédit en EUR"
        ' Uses the same format as the debit column, so 0.5 shows as .50 here as well.
        colReleveTableauTresoDetailleFrame3GrilleECR_MONTANT_CREDIT.DisplayFormat.FormatString = "#.00"
        colReleveTableauTresoDetailleFrame3GrilleECR_MONTANT_CREDIT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colReleveTableauTresoDetailleFrame3GrilleECR_MONTANT_CREDIT.FieldName = "ECR_MONTANT_CREDIT"
        colReleveTableauTresoDetailleFrame3GrilleECR_MONTANT_CREDIT.Name = "colReleveTableauTresoDetailleFrame3GrilleECR_MONTANT_CREDIT"
        colReleveTableauTresoDetailleFrame3GrilleECR_MONTANT_CREDIT.OptionsColumn.AllowEdit = False
        colReleveTableauTresoDetailleFrame3GrilleECR_MONTANT_CREDIT.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        colReleveTableauTresoDetailleFrame3GrilleECR_MONTANT_CREDIT.Visible = True
        colReleveTableauTresoDetailleFrame3GrilleECR_MONTANT_CREDIT.VisibleIndex = 6
        colReleveTableauTresoDetailleFrame3GrilleECR_MONTANT_CREDIT.Width = 136
        '
        'colReleveTableauTresoDetailleFrame3GrilleECR_05
        '
        colReleveTableauTresoDetailleFrame3GrilleECR_05.Caption = "ECR_05"
        colReleveTableauTresoDetailleFrame3GrilleECR_05.FieldName = "ECR_05"
        colReleveTableauTresoDetailleFrame3GrilleECR_05.Name = "colReleveTableauTresoDetailleFrame3GrilleECR_05"
        colReleveTableauTresoDetailleFrame3GrilleECR_05.OptionsColumn.AllowEdit = False
        colReleveTableauTresoDetailleFrame3GrilleECR_05.OptionsColumn.AllowFocus = False
        colReleveTableauTresoDetailleFrame3GrilleECR_05.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colReleveTableauTresoDetailleFrame3GrilleECR_05.OptionsColumn.AllowIncrementalSearch = False
        colReleveTableauTresoDetailleFrame3GrilleECR_05.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colReleveTableauTresoDetailleFrame3GrilleECR_05.OptionsColumn.AllowMove = False
        colReleveTableauTresoDetailleFrame3GrilleECR_05.OptionsColumn.AllowSize = False
        colReleveTableauTresoDetailleFrame3GrilleECR_05.OptionsColumn.FixedWidth = True
        colReleveTableauTresoDetailleFrame3GrilleECR_05.OptionsColumn.ReadOnly = True
        colReleveTableauTresoDetailleFrame3GrilleECR_05.OptionsColumn.ShowCaption = False
        colReleveTableauTresoDetailleFrame3GrilleECR_05.OptionsColumn.ShowInCustomizationForm = False
        colReleveTableauTresoDetailleFrame3GrilleECR_05.UnboundType = DevExpress.Data.UnboundColumnType.[Boolean]
        '
        'pcFrame3ReleveTableauTresoDetailleHaut
        '
        pcFrame3ReleveTableauTresoDetailleHaut.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The labels are added in reverse of their docking order. The last control added docks
        ' first, so the selected-cell label claims the left edge and the right-click hint fills
        ' what remains.
        pcFrame3ReleveTableauTresoDetailleHaut.Controls.Add(lblFrame3ReleveTableauTresoDetailleInfoClicDroit)
        pcFrame3ReleveTableauTresoDetailleHaut.Controls.Add(lblFrame3ReleveTableauTresoDetailleInfoCelluleSelectionnee)
        pcFrame3ReleveTableauTresoDetailleHaut.Dock = System.Windows.Forms.DockStyle.Top
        pcFrame3ReleveTableauTresoDetailleHaut.Location = New System.Drawing.Point(0, 0)
        pcFrame3ReleveTableauTresoDetailleHaut.Name = "pcFrame3ReleveTableauTresoDetailleHaut"
        ' Padding 5 insets both labels. The selected-cell label sits at (5,5), and the hint starts
        ' at 5 + 236 = 241. The 24-pixel height minus 2 × 5 leaves the 14 pixels used by the hint
        ' label.
        pcFrame3ReleveTableauTresoDetailleHaut.Padding = New System.Windows.Forms.Padding(5)
        pcFrame3ReleveTableauTresoDetailleHaut.Size = New System.Drawing.Size(998, 24)
        pcFrame3ReleveTableauTresoDetailleHaut.TabIndex = 13
        '
        'lblFrame3ReleveTableauTresoDetailleInfoCelluleSelectionnee
        '
        lblFrame3ReleveTableauTresoDetailleInfoCelluleSelectionnee.Dock = System.Windows.Forms.DockStyle.Left
        lblFrame3ReleveTableauTresoDetailleInfoCelluleSelectionnee.Location = New System.Drawing.Point(5, 5)
        lblFrame3ReleveTableauTresoDetailleInfoCelluleSelectionnee.Name = "lblFrame3ReleveTableauTresoDetailleInfoCelluleSelectionnee"
        lblFrame3ReleveTableauTresoDetailleInfoCelluleSelectionnee.Size = New System.Drawing.Size(236, 13)
        lblFrame3ReleveTableauTresoDetailleInfoCelluleSelectionnee.TabIndex = 0
        ' Initial text only; it remains until other code assigns a message about the selected
        ' cell.
        lblFrame3ReleveTableauTresoDetailleInfoCelluleSelectionnee.Text = "La cellule sélectionnée ne contient pas d'écritures"
        '
        'lblFrame3ReleveTableauTresoDetailleInfoClicDroit
        '
        lblFrame3ReleveTableauTresoDetailleInfoClicDroit.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lblFrame3ReleveTableauTresoDetailleInfoClicDroit.Appearance.Options.UseFont = True
        lblFrame3ReleveTableauTresoDetailleInfoClicDroit.Appearance.Options.UseTextOptions = True
        lblFrame3ReleveTableauTresoDetailleInfoClicDroit.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        ' With AutoSizeMode set to None, the label's size comes from Fill docking, and
        ' AutoEllipsis cuts the text with "..." when the remaining width is too narrow for it.
        lblFrame3ReleveTableauTresoDetailleInfoClicDroit.AutoEllipsis = True
        lblFrame3ReleveTableauTresoDetailleInfoClicDroit.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        lblFrame3ReleveTableauTresoDetailleInfoClicDroit.Dock = System.Windows.Forms.DockStyle.Fill
        lblFrame3ReleveTableauTresoDetailleInfoClicDroit.Location = New System.Drawing.Point(241, 5)
        lblFrame3ReleveTableauTresoDetailleInfoClicDroit.Name = "lblFrame3ReleveTableauTresoDetailleInfoClicDroit"
        lblFrame3ReleveTableauTresoDetailleInfoClicDroit.Size = New System.Drawing.Size(675, 14)
        lblFrame3ReleveTableauTresoDetailleInfoClicDroit.TabIndex = 1
        ' The message is split over two source lines with a line continuation; at run time it is a
        ' single string.
        lblFrame3ReleveTableauTresoDetailleInfoClicDroit.Text = "Cliquez droit sur une ligne pour ajouter, modifier ou supprimer une écriture prévi" & _
            "sionnelle"
        '
        'colReleveTableauTresoDetailleFrame3GrilleECR_NUM
        '
        colReleveTableauTresoDetailleFrame3GrilleECR_NUM.Caption = "ECR_NUM"
        colReleveTableauTresoDetailleFrame3GrilleECR_NUM.FieldName = "ECR_NUM"
        colReleveTableauTresoDetailleFrame3GrilleECR_NUM.Name = "colReleveTableauTresoDetailleFrame3GrilleECR_NUM"
        colReleveTableauTresoDetailleFrame3GrilleECR_NUM.OptionsColumn.AllowEdit = False
        colReleveTableauTresoDetailleFrame3GrilleECR_NUM.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        '
        'colReleveTableauTresoDetailleFrame3GrilleECR_PREV
        '
        colReleveTableauTresoDetailleFrame3GrilleECR_PREV.Caption = "ECR_PREV"
        colReleveTableauTresoDetailleFrame3GrilleECR_PREV.FieldName = "ECR_PREV"
        colReleveTableauTresoDetailleFrame3GrilleECR_PREV.Name = "colReleveTableauTresoDetailleFrame3GrilleECR_PREV"
        colReleveTableauTresoDetailleFrame3GrilleECR_PREV.OptionsColumn.AllowEdit = False
        colReleveTableauTresoDetailleFrame3GrilleECR_PREV.UnboundType = DevExpress.Data.UnboundColumnType.[Boolean]
        '
        'kpFrame3_55
        '
        General.gfrmMainForm.kpFrame3_55.Controls.Add(gcFrame3ReleveTableauTresoDetaille)
        General.gfrmMainForm.kpFrame3_55.Controls.Add(pcFrame3ReleveTableauTresoDetailleHaut)
        ' Each EndInit completes the setup that its BeginInit deferred, in the same order: grid,
        ' then view, then panel.
        CType(gcFrame3ReleveTableauTresoDetaille, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame3ReleveTableauTresoDetaille, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcFrame3ReleveTableauTresoDetailleHaut, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(False) followed by PerformLayout resumes the panel's layout without an
        ' immediate pass, then forces a single pass so that the two labels are docked.
        pcFrame3ReleveTableauTresoDetailleHaut.ResumeLayout(False)
        pcFrame3ReleveTableauTresoDetailleHaut.PerformLayout()
        ' Passing True runs the host's pending layout right away, which places the header panel
        ' and the grid in one pass.
        General.gfrmMainForm.kpFrame3_55.ResumeLayout(True)
    End Sub
#End Region

End Module
