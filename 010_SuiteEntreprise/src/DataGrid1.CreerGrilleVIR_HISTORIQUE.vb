' Builds the history grid: a read-only DevExpress grid placed in the main form's panel kpFrame2_26
' to show transfer remittance rows. The module-level fields hold the grid control, its single view
' and nine columns. CreerGrilleVIR_HISTORIQUE creates all of them and configures them between
' BeginInit/EndInit and SuspendLayout/ResumeLayout, then adds the grid to the panel. The fields
' are Nothing until that method runs, so it must run before any other code touches them. Each call
' creates new instances and adds one more grid to the panel. No data source is assigned here; each
' column reads the field of its data source named by FieldName.
Partial Module DataGrid1

    ''' <summary>
    ''' Grid control that hosts the view; it is created by CreerGrilleVIR_HISTORIQUE and placed
    ''' inside gfrmMainForm.kpFrame2_26.
    ''' </summary>
    Friend WithEvents gcFrame2VirHistorique As DevExpress.XtraGrid.GridControl
    ''' <summary>
    ''' The only view registered on the grid, used as its MainView; every column below is added to
    ''' it.
    ''' </summary>
    Friend WithEvents gvFrame2VirHistorique As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' This column is never made visible and its caption is hidden, so its values stay on each row
    ''' without being displayed.
    ''' </summary>
    Friend WithEvents colVirHistoriqueFrame2GrilleREV_NUM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirHistoriqueFrame2GrilleREV_CREATION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirHistoriqueFrame2GrilleREV_DATE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirHistoriqueFrame2GrilleVIR_MONTANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirHistoriqueFrame2GrilleNB_VIREMENTS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirHistoriqueFrame2GrilleTYV_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirHistoriqueFrame2GrilleDOS_INTITULE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirHistoriqueFrame2GrilleRIB As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirHistoriqueFrame2GrilleREV_REFERENCE As DevExpress.XtraGrid.Columns.GridColumn

''' <summary>
''' Creates the grid, view and columns, sets their properties, and adds the grid to the panel. Steps
''' run in this order: BeginInit, then SuspendLayout, then properties, then Controls.Add, then
''' EndInit, then ResumeLayout. The grid is only initialised and laid out once it is fully
''' configured.
''' </summary>
Public Sub CreerGrilleVIR_HISTORIQUE()
        '
        'gcFrame2VirHistorique
        '
        gcFrame2VirHistorique = New DevExpress.XtraGrid.GridControl()
        gvFrame2VirHistorique = New DevExpress.XtraGrid.Views.Grid.GridView()
        colVirHistoriqueFrame2GrilleREV_NUM = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirHistoriqueFrame2GrilleREV_CREATION = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirHistoriqueFrame2GrilleREV_DATE = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirHistoriqueFrame2GrilleVIR_MONTANT = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirHistoriqueFrame2GrilleNB_VIREMENTS = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirHistoriqueFrame2GrilleTYV_CODE = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirHistoriqueFrame2GrilleDOS_INTITULE = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirHistoriqueFrame2GrilleRIB = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirHistoriqueFrame2GrilleREV_REFERENCE = New DevExpress.XtraGrid.Columns.GridColumn()
        ' BeginInit on the control and the view delays their initialisation until the matching
        ' EndInit calls further down. The many property assignments are then applied as one batch
        ' instead of one at a time.
        CType(gcFrame2VirHistorique, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2VirHistorique, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Layout of the panel is suspended until ResumeLayout(True) at the end, so adding the
        ' docked grid does not trigger intermediate layouts.
        gfrmMainForm.kpFrame2_26.SuspendLayout()
        ' With Fill docking, the panel's client area overrides Location and Size; the 1043 x 357
        ' size below is only the starting size.
        gcFrame2VirHistorique.Dock = System.Windows.Forms.DockStyle.Fill
        gcFrame2VirHistorique.Location = New System.Drawing.Point(0, 0)
        ' MainView must be the view created above; the same view is also registered in
        ' ViewCollection.
        gcFrame2VirHistorique.MainView = gvFrame2VirHistorique
        gcFrame2VirHistorique.Margin = New System.Windows.Forms.Padding(0)
        gcFrame2VirHistorique.Name = "gcFrame2VirHistorique"
        gcFrame2VirHistorique.Size = New System.Drawing.Size(1043, 357)
        gcFrame2VirHistorique.TabIndex = 5
        gcFrame2VirHistorique.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2VirHistorique})
        ' The context menu is taken from the main form, not created here, so its items and
        ' handlers are defined there.
        gcFrame2VirHistorique.ContextMenuStrip = gfrmMainForm.cmsGCFrame2
        '
        'gvFrame2VirHistorique
        '
        gvFrame2VirHistorique.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The order in this array sets the Columns collection order only; the displayed order
        ' comes from each column's VisibleIndex.
        gvFrame2VirHistorique.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colVirHistoriqueFrame2GrilleREV_NUM, colVirHistoriqueFrame2GrilleREV_CREATION, colVirHistoriqueFrame2GrilleREV_DATE, colVirHistoriqueFrame2GrilleVIR_MONTANT, colVirHistoriqueFrame2GrilleNB_VIREMENTS, colVirHistoriqueFrame2GrilleTYV_CODE, colVirHistoriqueFrame2GrilleDOS_INTITULE, colVirHistoriqueFrame2GrilleRIB, colVirHistoriqueFrame2GrilleREV_REFERENCE})
        gvFrame2VirHistorique.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        gvFrame2VirHistorique.GridControl = gcFrame2VirHistorique
        gvFrame2VirHistorique.Name = "gvFrame2VirHistorique"
        ' This text appears only in a new-item row, which the view does not show by default and
        ' which this method does not enable.
        gvFrame2VirHistorique.NewItemRowText = "Aucun élément n'est sélectionné"
        gvFrame2VirHistorique.OptionsBehavior.AllowIncrementalSearch = True
        ' The view is not editable, and every column also sets AllowEdit to False, so cells cannot
        ' enter edit mode at either level.
        gvFrame2VirHistorique.OptionsBehavior.Editable = False
        gvFrame2VirHistorique.OptionsLayout.LayoutVersion = "1"
        ' With no focused-cell appearance and a row focus rectangle, the whole row is highlighted
        ' as the selection unit. MultiSelect lets several rows be selected at once.
        gvFrame2VirHistorique.OptionsSelection.EnableAppearanceFocusedCell = False
        gvFrame2VirHistorique.OptionsSelection.MultiSelect = True
        gvFrame2VirHistorique.OptionsView.ShowGroupPanel = False
        gvFrame2VirHistorique.OptionsView.ShowIndicator = False
        ' Users cannot filter columns; the rows shown are exactly those in the data source.
        gvFrame2VirHistorique.OptionsCustomization.AllowFilter = False
        gvFrame2VirHistorique.PaintStyleName = "Skin"
        ' Rows are sorted on the creation date, newest first. A row created later appears above
        ' one created earlier, whatever order the data source returns.
        gvFrame2VirHistorique.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colVirHistoriqueFrame2GrilleREV_CREATION, DevExpress.Data.ColumnSortOrder.Descending)})
        gvFrame2VirHistorique.ViewCaption = "Portefeuille"
        '
        'colVirHistoriqueFrame2GrilleREV_NUM
        '
        colVirHistoriqueFrame2GrilleREV_NUM.Caption = "REV_NUM"
        colVirHistoriqueFrame2GrilleREV_NUM.FieldName = "REV_NUM"
        colVirHistoriqueFrame2GrilleREV_NUM.Name = "colVirHistoriqueFrame2GrilleREV_NUM"
        colVirHistoriqueFrame2GrilleREV_NUM.OptionsColumn.AllowEdit = False
        colVirHistoriqueFrame2GrilleREV_NUM.OptionsColumn.AllowFocus = False
        colVirHistoriqueFrame2GrilleREV_NUM.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirHistoriqueFrame2GrilleREV_NUM.OptionsColumn.AllowIncrementalSearch = False
        colVirHistoriqueFrame2GrilleREV_NUM.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirHistoriqueFrame2GrilleREV_NUM.OptionsColumn.AllowMove = False
        colVirHistoriqueFrame2GrilleREV_NUM.OptionsColumn.AllowSize = False
        colVirHistoriqueFrame2GrilleREV_NUM.OptionsColumn.FixedWidth = True
        colVirHistoriqueFrame2GrilleREV_NUM.OptionsColumn.ReadOnly = True
        colVirHistoriqueFrame2GrilleREV_NUM.OptionsColumn.ShowCaption = False
        colVirHistoriqueFrame2GrilleREV_NUM.OptionsColumn.ShowInCustomizationForm = False
        colVirHistoriqueFrame2GrilleREV_NUM.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        '
        'colVirHistoriqueFrame2GrilleREV_CREATION
        '
        colVirHistoriqueFrame2GrilleREV_CREATION.Caption = "Date de création"
        ' Format "d" shows the short date of the current culture, so any time part of the value is
        ' not displayed.
        colVirHistoriqueFrame2GrilleREV_CREATION.DisplayFormat.FormatString = "d"
        colVirHistoriqueFrame2GrilleREV_CREATION.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colVirHistoriqueFrame2GrilleREV_CREATION.FieldName = "REV_CREATION"
        ' MinWidth equals Width (110), so users cannot make this column narrower than its starting
        ' size.
        colVirHistoriqueFrame2GrilleREV_CREATION.MinWidth = 110
        colVirHistoriqueFrame2GrilleREV_CREATION.Name = "colVirHistoriqueFrame2GrilleREV_CREATION"
        colVirHistoriqueFrame2GrilleREV_CREATION.OptionsColumn.AllowEdit = False
        colVirHistoriqueFrame2GrilleREV_CREATION.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colVirHistoriqueFrame2GrilleREV_CREATION.Visible = True
        ' Visible columns use indexes 0 to 7, left to right: eight of the nine columns, with
        ' REV_NUM left out.
        colVirHistoriqueFrame2GrilleREV_CREATION.VisibleIndex = 0
        colVirHistoriqueFrame2GrilleREV_CREATION.Width = 110
        '
        'colVirHistoriqueFrame2GrilleREV_DATE
        '
        colVirHistoriqueFrame2GrilleREV_DATE.AppearanceCell.Options.UseTextOptions = True
        ' Dates are aligned left (Near), matching the text columns.
        colVirHistoriqueFrame2GrilleREV_DATE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colVirHistoriqueFrame2GrilleREV_DATE.Caption = "Date remise"
        colVirHistoriqueFrame2GrilleREV_DATE.DisplayFormat.FormatString = "d"
        colVirHistoriqueFrame2GrilleREV_DATE.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colVirHistoriqueFrame2GrilleREV_DATE.FieldName = "REV_DATE"
        colVirHistoriqueFrame2GrilleREV_DATE.MinWidth = 85
        colVirHistoriqueFrame2GrilleREV_DATE.Name = "colVirHistoriqueFrame2GrilleREV_DATE"
        colVirHistoriqueFrame2GrilleREV_DATE.OptionsColumn.AllowEdit = False
        colVirHistoriqueFrame2GrilleREV_DATE.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colVirHistoriqueFrame2GrilleREV_DATE.Visible = True
        colVirHistoriqueFrame2GrilleREV_DATE.VisibleIndex = 1
        colVirHistoriqueFrame2GrilleREV_DATE.Width = 85
        '
        'colVirHistoriqueFrame2GrilleVIR_MONTANT
        '
        colVirHistoriqueFrame2GrilleVIR_MONTANT.AppearanceCell.Options.UseTextOptions = True
        ' The amount cells and their header are both aligned right (Far), so the header lines up
        ' with the numbers under it.
        colVirHistoriqueFrame2GrilleVIR_MONTANT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colVirHistoriqueFrame2GrilleVIR_MONTANT.AppearanceHeader.Options.UseTextOptions = True
        colVirHistoriqueFrame2GrilleVIR_MONTANT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colVirHistoriqueFrame2GrilleVIR_MONTANT.Caption = "Montant (EUR)"
        ' Format "n" adds group separators and the culture's default number of decimals. For
        ' example, 1234.5 is shown as "1 234,50" under a French culture.
        colVirHistoriqueFrame2GrilleVIR_MONTANT.DisplayFormat.FormatString = "n"
        colVirHistoriqueFrame2GrilleVIR_MONTANT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colVirHistoriqueFrame2GrilleVIR_MONTANT.FieldName = "VIR_MONTANT"
        colVirHistoriqueFrame2GrilleVIR_MONTANT.MinWidth = 100
        colVirHistoriqueFrame2GrilleVIR_MONTANT.Name = "colVirHistoriqueFrame2GrilleVIR_MONTANT"
        colVirHistoriqueFrame2GrilleVIR_MONTANT.OptionsColumn.AllowEdit = False
        colVirHistoriqueFrame2GrilleVIR_MONTANT.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirHistoriqueFrame2GrilleVIR_MONTANT.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirHistoriqueFrame2GrilleVIR_MONTANT.OptionsColumn.ReadOnly = True
        ' The declared value type is Decimal, which matches the numeric display format set above.
        colVirHistoriqueFrame2GrilleVIR_MONTANT.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        colVirHistoriqueFrame2GrilleVIR_MONTANT.Visible = True
        colVirHistoriqueFrame2GrilleVIR_MONTANT.VisibleIndex = 2
        colVirHistoriqueFrame2GrilleVIR_MONTANT.Width = 129
        '
        'colVirHistoriqueFrame2GrilleNB_VIREMENTS
        '
        colVirHistoriqueFrame2GrilleNB_VIREMENTS.AppearanceCell.Options.UseTextOptions = True
        ' The count is aligned left (Near), like the date columns, rather than to the right like
        ' the amount.
        colVirHistoriqueFrame2GrilleNB_VIREMENTS.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colVirHistoriqueFrame2GrilleNB_VIREMENTS.Caption = "Nombre de virements"
        colVirHistoriqueFrame2GrilleNB_VIREMENTS.FieldName = "NB_VIREMENTS"
        colVirHistoriqueFrame2GrilleNB_VIREMENTS.MinWidth = 125
        colVirHistoriqueFrame2GrilleNB_VIREMENTS.Name = "colVirHistoriqueFrame2GrilleNB_VIREMENTS"
        colVirHistoriqueFrame2GrilleNB_VIREMENTS.OptionsColumn.AllowEdit = False
        colVirHistoriqueFrame2GrilleNB_VIREMENTS.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirHistoriqueFrame2GrilleNB_VIREMENTS.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirHistoriqueFrame2GrilleNB_VIREMENTS.OptionsColumn.ReadOnly = True
        ' Excluded from the customization form, as are the other columns that set this option.
        ' REV_CREATION, REV_DATE and VIR_MONTANT leave it at its default.
        colVirHistoriqueFrame2GrilleNB_VIREMENTS.OptionsColumn.ShowInCustomizationForm = False
        colVirHistoriqueFrame2GrilleNB_VIREMENTS.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        colVirHistoriqueFrame2GrilleNB_VIREMENTS.Visible = True
        colVirHistoriqueFrame2GrilleNB_VIREMENTS.VisibleIndex = 3
        colVirHistoriqueFrame2GrilleNB_VIREMENTS.Width = 125
        '
        'colVirHistoriqueFrame2GrilleTYV_CODE
        '
        colVirHistoriqueFrame2GrilleTYV_CODE.Caption = "Type de virement"
        colVirHistoriqueFrame2GrilleTYV_CODE.FieldName = "TYV_CODE"
        colVirHistoriqueFrame2GrilleTYV_CODE.MinWidth = 110
        colVirHistoriqueFrame2GrilleTYV_CODE.Name = "colVirHistoriqueFrame2GrilleTYV_CODE"
        colVirHistoriqueFrame2GrilleTYV_CODE.OptionsColumn.AllowEdit = False
        colVirHistoriqueFrame2GrilleTYV_CODE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirHistoriqueFrame2GrilleTYV_CODE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirHistoriqueFrame2GrilleTYV_CODE.OptionsColumn.ReadOnly = True
        colVirHistoriqueFrame2GrilleTYV_CODE.OptionsColumn.ShowInCustomizationForm = False
        colVirHistoriqueFrame2GrilleTYV_CODE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colVirHistoriqueFrame2GrilleTYV_CODE.Visible = True
        colVirHistoriqueFrame2GrilleTYV_CODE.VisibleIndex = 4
        ' Starting width 126 is above the 110 minimum, so this column can be narrowed by 16
        ' pixels.
        colVirHistoriqueFrame2GrilleTYV_CODE.Width = 126
        '
        'colVirHistoriqueFrame2GrilleDOS_INTITULE
        '
        colVirHistoriqueFrame2GrilleDOS_INTITULE.Caption = "Compte bancaire"
        colVirHistoriqueFrame2GrilleDOS_INTITULE.FieldName = "DOS_INTITULE"
        colVirHistoriqueFrame2GrilleDOS_INTITULE.MinWidth = 110
        colVirHistoriqueFrame2GrilleDOS_INTITULE.Name = "colVirHistoriqueFrame2GrilleDOS_INTITULE"
        colVirHistoriqueFrame2GrilleDOS_INTITULE.OptionsColumn.AllowEdit = False
        colVirHistoriqueFrame2GrilleDOS_INTITULE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirHistoriqueFrame2GrilleDOS_INTITULE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirHistoriqueFrame2GrilleDOS_INTITULE.OptionsColumn.ReadOnly = True
        colVirHistoriqueFrame2GrilleDOS_INTITULE.OptionsColumn.ShowInCustomizationForm = False
        colVirHistoriqueFrame2GrilleDOS_INTITULE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colVirHistoriqueFrame2GrilleDOS_INTITULE.Visible = True
        colVirHistoriqueFrame2GrilleDOS_INTITULE.VisibleIndex = 5
        colVirHistoriqueFrame2GrilleDOS_INTITULE.Width = 141
        '
        'colVirHistoriqueFrame2GrilleRIB
        '
        colVirHistoriqueFrame2GrilleRIB.Caption = "RIB"
        colVirHistoriqueFrame2GrilleRIB.FieldName = "RIB"
        colVirHistoriqueFrame2GrilleRIB.MinWidth = 60
        colVirHistoriqueFrame2GrilleRIB.Name = "colVirHistoriqueFrame2GrilleRIB"
        colVirHistoriqueFrame2GrilleRIB.OptionsColumn.AllowEdit = False
        colVirHistoriqueFrame2GrilleRIB.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirHistoriqueFrame2GrilleRIB.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirHistoriqueFrame2GrilleRIB.OptionsColumn.ReadOnly = True
        colVirHistoriqueFrame2GrilleRIB.OptionsColumn.ShowInCustomizationForm = False
        colVirHistoriqueFrame2GrilleRIB.UnboundType = DevExpress.Data.UnboundColumnType.String
        colVirHistoriqueFrame2GrilleRIB.Visible = True
        colVirHistoriqueFrame2GrilleRIB.VisibleIndex = 6
        ' RIB is the widest column, starting at 168 pixels with a minimum of 60.
        colVirHistoriqueFrame2GrilleRIB.Width = 168
        '
        'colVirHistoriqueFrame2GrilleREV_REFERENCE
        '
        colVirHistoriqueFrame2GrilleREV_REFERENCE.Caption = "Référence remise"
        colVirHistoriqueFrame2GrilleREV_REFERENCE.FieldName = "REV_REFERENCE"
        colVirHistoriqueFrame2GrilleREV_REFERENCE.MinWidth = 110
        colVirHistoriqueFrame2GrilleREV_REFERENCE.Name = "colVirHistoriqueFrame2GrilleREV_REFERENCE"
        colVirHistoriqueFrame2GrilleREV_REFERENCE.OptionsColumn.AllowEdit = False
        colVirHistoriqueFrame2GrilleREV_REFERENCE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirHistoriqueFrame2GrilleREV_REFERENCE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirHistoriqueFrame2GrilleREV_REFERENCE.OptionsColumn.ReadOnly = True
        colVirHistoriqueFrame2GrilleREV_REFERENCE.OptionsColumn.ShowInCustomizationForm = False
        colVirHistoriqueFrame2GrilleREV_REFERENCE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colVirHistoriqueFrame2GrilleREV_REFERENCE.Visible = True
        ' Last visible column. The starting widths of the visible columns add up to
        ' 110+85+129+125+126+141+168+159 = 1043, which equals the grid's initial width.
        colVirHistoriqueFrame2GrilleREV_REFERENCE.VisibleIndex = 7
        colVirHistoriqueFrame2GrilleREV_REFERENCE.Width = 159
        '
        'gfrmMainForm
        '
        gfrmMainForm.kpFrame2_26.Controls.Add(gcFrame2VirHistorique)
        ' EndInit on the control and then the view closes the BeginInit calls above and applies
        ' all the settings together.
        CType(gcFrame2VirHistorique, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame2VirHistorique, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) runs the pending layout at once, so the docked grid fills the panel
        ' immediately.
        gfrmMainForm.kpFrame2_26.ResumeLayout(True)
    End Sub


End Module
