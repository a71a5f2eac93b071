' Builds at runtime a read-only DevExpress grid that lists SEPA B2B direct-debit remittance
' history and places it in the main form panel kpFrame2_B2B8. CreerGrilleSDD_B2B_HISTORIQUE
' creates the GridControl, its GridView and ten columns, configures them, then attaches the grid
' to the panel. Each created object is stored in a module-level WithEvents field declared at the
' end, so those fields are Nothing until the method has run. Every call replaces the fields with
' fresh instances and adds one more grid to the panel. Columns take their values by FieldName from
' whatever data source is bound to the grid, and none is assigned here.
Imports DevExpress.XtraEditors
Imports DevExpress.Data
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports Microsoft.Office.Interop
Imports SuiteEntreprise.Donnees

Partial Module DataGrid1
#Region "Création des grilles"

    ''' <summary>
    ''' Runs in a fixed order: create every object, open BeginInit on grid and view, suspend the
    ''' host panel's layout, set all properties, add the grid to the panel, then close the inits and
    ''' resume layout. Any new setting belongs between BeginInit and EndInit so the grid applies the
    ''' whole configuration in one pass instead of reacting to each property.
    ''' </summary>
    Public Sub CreerGrilleSDD_B2B_HISTORIQUE()

        gcFrame2SDD_B2BHistorique = New DevExpress.XtraGrid.GridControl
        gvFrame2SDD_B2BHistorique = New DevExpress.XtraGrid.Views.Grid.GridView
        colSDD_B2BHistoriqueFrame2GrilleREDD_NUM = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BHistoriqueFrame2GrilleREDD_CREATION = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BHistoriqueFrame2GrilleREDD_DATE = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BHistoriqueFrame2GrilleDD_MONTANT = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BHistoriqueFrame2GrilleNB_SDD_B2B = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BHistoriqueFrame2GrilleREDD_BANQUE = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BHistoriqueFrame2GrilleDOS_INTITULE = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BHistoriqueFrame2GrilleDD_IBAN = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BHistoriqueFrame2GrilleREDD_REF_ID = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BHistoriqueFrame2GrilleTYP_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        ' Puts the grid into initialization mode, so property changes are held until EndInit at
        ' the end of the method. Each BeginInit must be matched by its EndInit, or the grid stays
        ' uninitialized.
        CType(gcFrame2SDD_B2BHistorique, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2SDD_B2BHistorique, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Suspends layout on the host panel so adding and sizing the docked grid does not trigger
        ' a layout pass for each change; ResumeLayout(True) at the end lays everything out once.
        gfrmMainForm.kpFrame2_B2B8.SuspendLayout()
        'gcFrame2SDD_B2BHistorique
        gcFrame2SDD_B2BHistorique.ContextMenuStrip = gfrmMainForm.cmsGCFrame2
        ' With Fill docking the panel's client area decides the real bounds, so the Location and
        ' Size below are only starting values.
        gcFrame2SDD_B2BHistorique.Dock = System.Windows.Forms.DockStyle.Fill
        gcFrame2SDD_B2BHistorique.Location = New System.Drawing.Point(0, 0)
        ' The main view must also appear in ViewCollection, which the AddRange below ensures; the
        ' view's GridControl property points back to this grid.
        gcFrame2SDD_B2BHistorique.MainView = gvFrame2SDD_B2BHistorique
        gcFrame2SDD_B2BHistorique.Margin = New System.Windows.Forms.Padding(0)
        gcFrame2SDD_B2BHistorique.Name = "gcFrame2SDD_B2BHistorique"
        gcFrame2SDD_B2BHistorique.Size = New System.Drawing.Size(1017, 378)
        gcFrame2SDD_B2BHistorique.TabIndex = 8
        gcFrame2SDD_B2BHistorique.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2SDD_B2BHistorique})
        gvFrame2SDD_B2BHistorique.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' Order in this array does not decide display order; the VisibleIndex set on each column
        ' does.
        gvFrame2SDD_B2BHistorique.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colSDD_B2BHistoriqueFrame2GrilleREDD_NUM, colSDD_B2BHistoriqueFrame2GrilleREDD_CREATION, colSDD_B2BHistoriqueFrame2GrilleREDD_DATE, colSDD_B2BHistoriqueFrame2GrilleDD_MONTANT, colSDD_B2BHistoriqueFrame2GrilleNB_SDD_B2B, colSDD_B2BHistoriqueFrame2GrilleREDD_BANQUE, colSDD_B2BHistoriqueFrame2GrilleDOS_INTITULE, colSDD_B2BHistoriqueFrame2GrilleDD_IBAN, colSDD_B2BHistoriqueFrame2GrilleREDD_REF_ID, colSDD_B2BHistoriqueFrame2GrilleTYP_CODE})
        gvFrame2SDD_B2BHistorique.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        gvFrame2SDD_B2BHistorique.GridControl = gcFrame2SDD_B2BHistorique
        gvFrame2SDD_B2BHistorique.Name = "gvFrame2SDD_B2BHistorique"
        gvFrame2SDD_B2BHistorique.NewItemRowText = "Aucun élément n'est sélectionné"
        ' Lets typing jump to the first row whose focused-column text starts with the typed
        ' characters; REDD_NUM opts out of this and cannot take focus anyway.
        gvFrame2SDD_B2BHistorique.OptionsBehavior.AllowIncrementalSearch = True
        ' Makes the whole view read-only; the per-column AllowEdit and ReadOnly settings repeat
        ' this at column level.
        gvFrame2SDD_B2BHistorique.OptionsBehavior.Editable = False
        gvFrame2SDD_B2BHistorique.OptionsCustomization.AllowFilter = False
        ' Saved layouts carry this version string, so raising it when the column set changes lets
        ' layout-restoring code tell an older saved layout from a current one.
        gvFrame2SDD_B2BHistorique.OptionsLayout.LayoutVersion = "1"
        gvFrame2SDD_B2BHistorique.OptionsSelection.EnableAppearanceFocusedCell = False
        ' Several rows can be selected at once, so code acting on the selection should read all
        ' selected rows, not only the focused one.
        gvFrame2SDD_B2BHistorique.OptionsSelection.MultiSelect = True
        gvFrame2SDD_B2BHistorique.OptionsView.ShowGroupPanel = False
        gvFrame2SDD_B2BHistorique.OptionsView.ShowIndicator = False
        gvFrame2SDD_B2BHistorique.PaintStyleName = "Skin"
        ' Default sort puts the most recently created remittances first, by REDD_CREATION
        ' descending; a row created later than another is shown above it.
        gvFrame2SDD_B2BHistorique.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colSDD_B2BHistoriqueFrame2GrilleREDD_CREATION, DevExpress.Data.ColumnSortOrder.Descending)})
        gvFrame2SDD_B2BHistorique.ViewCaption = "Portefeuille"
        'colSDD_B2BHistoriqueFrame2GrilleREDD_NUM
        colSDD_B2BHistoriqueFrame2GrilleREDD_NUM.Caption = "REDD_NUM"
        ' REDD_NUM is never made visible, has no caption, cannot be focused, moved or resized and
        ' is hidden from the customization form, so users cannot show it; its value stays in each
        ' row for code to read by this field name.
        colSDD_B2BHistoriqueFrame2GrilleREDD_NUM.FieldName = "REDD_NUM"
        colSDD_B2BHistoriqueFrame2GrilleREDD_NUM.Name = "colSDD_B2BHistoriqueFrame2GrilleREDD_NUM"
        colSDD_B2BHistoriqueFrame2GrilleREDD_NUM.OptionsColumn.AllowEdit = False
        colSDD_B2BHistoriqueFrame2GrilleREDD_NUM.OptionsColumn.AllowFocus = False
        colSDD_B2BHistoriqueFrame2GrilleREDD_NUM.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSDD_B2BHistoriqueFrame2GrilleREDD_NUM.OptionsColumn.AllowIncrementalSearch = False
        colSDD_B2BHistoriqueFrame2GrilleREDD_NUM.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSDD_B2BHistoriqueFrame2GrilleREDD_NUM.OptionsColumn.AllowMove = False
        colSDD_B2BHistoriqueFrame2GrilleREDD_NUM.OptionsColumn.AllowSize = False
        colSDD_B2BHistoriqueFrame2GrilleREDD_NUM.OptionsColumn.FixedWidth = True
        colSDD_B2BHistoriqueFrame2GrilleREDD_NUM.OptionsColumn.ReadOnly = True
        colSDD_B2BHistoriqueFrame2GrilleREDD_NUM.OptionsColumn.ShowCaption = False
        colSDD_B2BHistoriqueFrame2GrilleREDD_NUM.OptionsColumn.ShowInCustomizationForm = False
        colSDD_B2BHistoriqueFrame2GrilleREDD_NUM.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        'colSDD_B2BHistoriqueFrame2GrilleREDD_CREATION
        colSDD_B2BHistoriqueFrame2GrilleREDD_CREATION.Caption = "Date de création"
        ' The "d" pattern shows only the date part, in the current culture's short date order,
        ' with no time.
        colSDD_B2BHistoriqueFrame2GrilleREDD_CREATION.DisplayFormat.FormatString = "d"
        colSDD_B2BHistoriqueFrame2GrilleREDD_CREATION.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colSDD_B2BHistoriqueFrame2GrilleREDD_CREATION.FieldName = "REDD_CREATION"
        ' MinWidth equal to Width keeps this column from being narrowed below its initial 105
        ' pixels.
        colSDD_B2BHistoriqueFrame2GrilleREDD_CREATION.MinWidth = 105
        colSDD_B2BHistoriqueFrame2GrilleREDD_CREATION.Name = "colSDD_B2BHistoriqueFrame2GrilleREDD_CREATION"
        colSDD_B2BHistoriqueFrame2GrilleREDD_CREATION.OptionsColumn.AllowEdit = False
        colSDD_B2BHistoriqueFrame2GrilleREDD_CREATION.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colSDD_B2BHistoriqueFrame2GrilleREDD_CREATION.Visible = True
        colSDD_B2BHistoriqueFrame2GrilleREDD_CREATION.VisibleIndex = 0
        colSDD_B2BHistoriqueFrame2GrilleREDD_CREATION.Width = 105
        'colSDD_B2BHistoriqueFrame2GrilleREDD_DATE
        colSDD_B2BHistoriqueFrame2GrilleREDD_DATE.AppearanceCell.Options.UseTextOptions = True
        ' Date cells are left-aligned through the cell appearance, which only takes effect because
        ' UseTextOptions is set on the line above.
        colSDD_B2BHistoriqueFrame2GrilleREDD_DATE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colSDD_B2BHistoriqueFrame2GrilleREDD_DATE.Caption = "Date remise"
        colSDD_B2BHistoriqueFrame2GrilleREDD_DATE.DisplayFormat.FormatString = "d"
        colSDD_B2BHistoriqueFrame2GrilleREDD_DATE.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colSDD_B2BHistoriqueFrame2GrilleREDD_DATE.FieldName = "REDD_DATE"
        colSDD_B2BHistoriqueFrame2GrilleREDD_DATE.MinWidth = 85
        colSDD_B2BHistoriqueFrame2GrilleREDD_DATE.Name = "colSDD_B2BHistoriqueFrame2GrilleREDD_DATE"
        colSDD_B2BHistoriqueFrame2GrilleREDD_DATE.OptionsColumn.AllowEdit = False
        colSDD_B2BHistoriqueFrame2GrilleREDD_DATE.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colSDD_B2BHistoriqueFrame2GrilleREDD_DATE.Visible = True
        colSDD_B2BHistoriqueFrame2GrilleREDD_DATE.VisibleIndex = 1
        colSDD_B2BHistoriqueFrame2GrilleREDD_DATE.Width = 85
        'colSDD_B2BHistoriqueFrame2GrilleDD_MONTANT
        colSDD_B2BHistoriqueFrame2GrilleDD_MONTANT.AppearanceCell.Options.UseTextOptions = True
        ' Amount cells and their header are both right-aligned so the caption lines up with the
        ' figures.
        colSDD_B2BHistoriqueFrame2GrilleDD_MONTANT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colSDD_B2BHistoriqueFrame2GrilleDD_MONTANT.AppearanceHeader.Options.UseTextOptions = True
        colSDD_B2BHistoriqueFrame2GrilleDD_MONTANT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colSDD_B2BHistoriqueFrame2GrilleDD_MONTANT.Caption = "Montant (EUR)"
        ' The "n" format adds group separators and two decimals following the current culture;
        ' under en-US, 1234.5 shows as 1,234.50.
        colSDD_B2BHistoriqueFrame2GrilleDD_MONTANT.DisplayFormat.FormatString = "n"
        colSDD_B2BHistoriqueFrame2GrilleDD_MONTANT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colSDD_B2BHistoriqueFrame2GrilleDD_MONTANT.FieldName = "DD_MONTANT"
        ' Initial width is 122, but the user may shrink it down to 100.
        colSDD_B2BHistoriqueFrame2GrilleDD_MONTANT.MinWidth = 100
        colSDD_B2BHistoriqueFrame2GrilleDD_MONTANT.Name = "colSDD_B2BHistoriqueFrame2GrilleDD_MONTANT"
        colSDD_B2BHistoriqueFrame2GrilleDD_MONTANT.OptionsColumn.AllowEdit = False
        colSDD_B2BHistoriqueFrame2GrilleDD_MONTANT.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSDD_B2BHistoriqueFrame2GrilleDD_MONTANT.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSDD_B2BHistoriqueFrame2GrilleDD_MONTANT.OptionsColumn.ReadOnly = True
        colSDD_B2BHistoriqueFrame2GrilleDD_MONTANT.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        colSDD_B2BHistoriqueFrame2GrilleDD_MONTANT.Visible = True
        colSDD_B2BHistoriqueFrame2GrilleDD_MONTANT.VisibleIndex = 2
        colSDD_B2BHistoriqueFrame2GrilleDD_MONTANT.Width = 122
        'colSDD_B2BHistoriqueFrame2GrilleNB_SDD_B2B
        colSDD_B2BHistoriqueFrame2GrilleNB_SDD_B2B.AppearanceCell.Options.UseTextOptions = True
        ' The remittance count is left-aligned, unlike the right-aligned amount.
        colSDD_B2BHistoriqueFrame2GrilleNB_SDD_B2B.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colSDD_B2BHistoriqueFrame2GrilleNB_SDD_B2B.Caption = "Nombre de prel. SEPA"
        colSDD_B2BHistoriqueFrame2GrilleNB_SDD_B2B.FieldName = "NB_SDD_B2B"
        colSDD_B2BHistoriqueFrame2GrilleNB_SDD_B2B.MinWidth = 115
        colSDD_B2BHistoriqueFrame2GrilleNB_SDD_B2B.Name = "colSDD_B2BHistoriqueFrame2GrilleNB_SDD_B2B"
        colSDD_B2BHistoriqueFrame2GrilleNB_SDD_B2B.OptionsColumn.AllowEdit = False
        colSDD_B2BHistoriqueFrame2GrilleNB_SDD_B2B.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSDD_B2BHistoriqueFrame2GrilleNB_SDD_B2B.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSDD_B2BHistoriqueFrame2GrilleNB_SDD_B2B.OptionsColumn.ReadOnly = True
        ' Hidden from the customization form, so if this column is ever hidden by code, users
        ' cannot bring it back themselves.
        colSDD_B2BHistoriqueFrame2GrilleNB_SDD_B2B.OptionsColumn.ShowInCustomizationForm = False
        colSDD_B2BHistoriqueFrame2GrilleNB_SDD_B2B.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        colSDD_B2BHistoriqueFrame2GrilleNB_SDD_B2B.Visible = True
        colSDD_B2BHistoriqueFrame2GrilleNB_SDD_B2B.VisibleIndex = 3
        colSDD_B2BHistoriqueFrame2GrilleNB_SDD_B2B.Width = 115
        'colSDD_B2BHistoriqueFrame2GrilleREDD_BANQUE
        colSDD_B2BHistoriqueFrame2GrilleREDD_BANQUE.Caption = "Banque"
        colSDD_B2BHistoriqueFrame2GrilleREDD_BANQUE.FieldName = "REDD_BANQUE"
        colSDD_B2BHistoriqueFrame2GrilleREDD_BANQUE.MinWidth = 65
        colSDD_B2BHistoriqueFrame2GrilleREDD_BANQUE.Name = "colSDD_B2BHistoriqueFrame2GrilleREDD_BANQUE"
        colSDD_B2BHistoriqueFrame2GrilleREDD_BANQUE.OptionsColumn.AllowEdit = False
        colSDD_B2BHistoriqueFrame2GrilleREDD_BANQUE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSDD_B2BHistoriqueFrame2GrilleREDD_BANQUE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSDD_B2BHistoriqueFrame2GrilleREDD_BANQUE.OptionsColumn.ReadOnly = True
        colSDD_B2BHistoriqueFrame2GrilleREDD_BANQUE.OptionsColumn.ShowInCustomizationForm = False
        colSDD_B2BHistoriqueFrame2GrilleREDD_BANQUE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        ' REDD_BANQUE is off screen: Visible is False and VisibleIndex is -1, and it is absent
        ' from the customization form, so only code can show it; its value remains available per
        ' row.
        colSDD_B2BHistoriqueFrame2GrilleREDD_BANQUE.Visible = False
        colSDD_B2BHistoriqueFrame2GrilleREDD_BANQUE.VisibleIndex = -1
        colSDD_B2BHistoriqueFrame2GrilleREDD_BANQUE.Width = 113
        'colSDD_B2BHistoriqueFrame2GrilleDOS_INTITULE
        colSDD_B2BHistoriqueFrame2GrilleDOS_INTITULE.Caption = "Compte bancaire"
        colSDD_B2BHistoriqueFrame2GrilleDOS_INTITULE.FieldName = "DOS_INTITULE"
        colSDD_B2BHistoriqueFrame2GrilleDOS_INTITULE.MinWidth = 110
        colSDD_B2BHistoriqueFrame2GrilleDOS_INTITULE.Name = "colSDD_B2BHistoriqueFrame2GrilleDOS_INTITULE"
        colSDD_B2BHistoriqueFrame2GrilleDOS_INTITULE.OptionsColumn.AllowEdit = False
        colSDD_B2BHistoriqueFrame2GrilleDOS_INTITULE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSDD_B2BHistoriqueFrame2GrilleDOS_INTITULE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSDD_B2BHistoriqueFrame2GrilleDOS_INTITULE.OptionsColumn.ReadOnly = True
        colSDD_B2BHistoriqueFrame2GrilleDOS_INTITULE.OptionsColumn.ShowInCustomizationForm = False
        colSDD_B2BHistoriqueFrame2GrilleDOS_INTITULE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSDD_B2BHistoriqueFrame2GrilleDOS_INTITULE.Visible = True
        ' Visible columns use indexes 0 to 4 and then 6, 7, 8, so the shown order is creation
        ' date, remittance date, amount, count, type, bank account, IBAN, reference; the type
        ' column is declared last but appears fifth.
        colSDD_B2BHistoriqueFrame2GrilleDOS_INTITULE.VisibleIndex = 6
        colSDD_B2BHistoriqueFrame2GrilleDOS_INTITULE.Width = 113
        'colSDD_B2BHistoriqueFrame2GrilleDD_IBAN
        colSDD_B2BHistoriqueFrame2GrilleDD_IBAN.Caption = "IBAN"
        colSDD_B2BHistoriqueFrame2GrilleDD_IBAN.FieldName = "DD_IBAN"
        colSDD_B2BHistoriqueFrame2GrilleDD_IBAN.MinWidth = 50
        colSDD_B2BHistoriqueFrame2GrilleDD_IBAN.Name = "colSDD_B2BHistoriqueFrame2GrilleDD_IBAN"
        colSDD_B2BHistoriqueFrame2GrilleDD_IBAN.OptionsColumn.AllowEdit = False
        colSDD_B2BHistoriqueFrame2GrilleDD_IBAN.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSDD_B2BHistoriqueFrame2GrilleDD_IBAN.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSDD_B2BHistoriqueFrame2GrilleDD_IBAN.OptionsColumn.ReadOnly = True
        colSDD_B2BHistoriqueFrame2GrilleDD_IBAN.OptionsColumn.ShowInCustomizationForm = False
        colSDD_B2BHistoriqueFrame2GrilleDD_IBAN.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSDD_B2BHistoriqueFrame2GrilleDD_IBAN.Visible = True
        colSDD_B2BHistoriqueFrame2GrilleDD_IBAN.VisibleIndex = 7
        ' Initial width 136 is well above MinWidth 50, so the user can narrow the IBAN column a
        ' long way.
        colSDD_B2BHistoriqueFrame2GrilleDD_IBAN.Width = 136
        'colSDD_B2BHistoriqueFrame2GrilleREDD_REF_ID
        colSDD_B2BHistoriqueFrame2GrilleREDD_REF_ID.Caption = "Référence remise"
        colSDD_B2BHistoriqueFrame2GrilleREDD_REF_ID.FieldName = "REDD_REF_ID"
        colSDD_B2BHistoriqueFrame2GrilleREDD_REF_ID.MinWidth = 110
        colSDD_B2BHistoriqueFrame2GrilleREDD_REF_ID.Name = "colSDD_B2BHistoriqueFrame2GrilleREDD_REF_ID"
        colSDD_B2BHistoriqueFrame2GrilleREDD_REF_ID.OptionsColumn.AllowEdit = False
        colSDD_B2BHistoriqueFrame2GrilleREDD_REF_ID.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSDD_B2BHistoriqueFrame2GrilleREDD_REF_ID.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSDD_B2BHistoriqueFrame2GrilleREDD_REF_ID.OptionsColumn.ReadOnly = True
        colSDD_B2BHistoriqueFrame2GrilleREDD_REF_ID.OptionsColumn.ShowInCustomizationForm = False
        colSDD_B2BHistoriqueFrame2GrilleREDD_REF_ID.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSDD_B2BHistoriqueFrame2GrilleREDD_REF_ID.Visible = True
        colSDD_B2BHistoriqueFrame2GrilleREDD_REF_ID.VisibleIndex = 8
        ' The reference column is the widest at 153 pixels and sits last in the shown order.
        colSDD_B2BHistoriqueFrame2GrilleREDD_REF_ID.Width = 153
        'colSDD_B2BHistoriqueFrame2GrilleTYP_CODE
        colSDD_B2BHistoriqueFrame2GrilleTYP_CODE.Caption = "Type de prel. SEPA"
        colSDD_B2BHistoriqueFrame2GrilleTYP_CODE.FieldName = "TYP_CODE"
        colSDD_B2BHistoriqueFrame2GrilleTYP_CODE.MinWidth = 105
        colSDD_B2BHistoriqueFrame2GrilleTYP_CODE.Name = "colSDD_B2BHistoriqueFrame2GrilleTYP_CODE"
        colSDD_B2BHistoriqueFrame2GrilleTYP_CODE.OptionsColumn.AllowEdit = False
        ' Like REDD_CREATION and REDD_DATE, this column does not disable grouping or merging and
        ' stays in the customization form, so it keeps the grid's defaults for those options.
        colSDD_B2BHistoriqueFrame2GrilleTYP_CODE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSDD_B2BHistoriqueFrame2GrilleTYP_CODE.Visible = True
        colSDD_B2BHistoriqueFrame2GrilleTYP_CODE.VisibleIndex = 4
        colSDD_B2BHistoriqueFrame2GrilleTYP_CODE.Width = 105
        'gfrmMainForm.kpFrame2_B2B8
        gfrmMainForm.kpFrame2_B2B8.Controls.Add(gcFrame2SDD_B2BHistorique)
        ' Closing the inits applies the configuration and sort held since BeginInit; grid and view
        ' are closed in the same order they were opened.
        CType(gcFrame2SDD_B2BHistorique, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame2SDD_B2BHistorique, System.ComponentModel.ISupportInitialize).EndInit()
        ' Passing True forces the panel to lay out its children now, so the docked grid fills it
        ' immediately.
        gfrmMainForm.kpFrame2_B2B8.ResumeLayout(True)

    End Sub

#End Region

#Region "Grille Frame SDD_B2B_HISTORIQUE"
    ''' <summary>
    ''' Declared WithEvents so Handles clauses can subscribe to grid and view events; assigning a
    ''' new instance in CreerGrilleSDD_B2B_HISTORIQUE moves those handlers to the new object.
    ''' </summary>
    Friend WithEvents gcFrame2SDD_B2BHistorique As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFrame2SDD_B2BHistorique As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' Column objects are kept in fields so other code can refer to a column directly, for example
    ''' to read a row's value or change visibility, without looking it up by name.
    ''' </summary>
    Friend WithEvents colSDD_B2BHistoriqueFrame2GrilleREDD_NUM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BHistoriqueFrame2GrilleREDD_CREATION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BHistoriqueFrame2GrilleREDD_DATE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BHistoriqueFrame2GrilleDD_MONTANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BHistoriqueFrame2GrilleNB_SDD_B2B As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BHistoriqueFrame2GrilleREDD_BANQUE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BHistoriqueFrame2GrilleDOS_INTITULE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BHistoriqueFrame2GrilleDD_IBAN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BHistoriqueFrame2GrilleREDD_REF_ID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BHistoriqueFrame2GrilleTYP_CODE As DevExpress.XtraGrid.Columns.GridColumn

#End Region

End Module
