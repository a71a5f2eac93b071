' Builds the read-only history grid of internal transfer batches (creation date, batch date,
' amount, currency, count, bank, account, IBAN, reference, type) and docks it inside the main form
' panel kpFrame2_88. The single procedure creates a GridControl, one GridView and twelve columns,
' then wires them together: the view becomes the control's main view, the columns go into the
' view, and the control goes into the panel. All configuration runs between BeginInit/EndInit and
' SuspendLayout/ResumeLayout, so the grid and the panel settle their layout only once, after every
' property is set. Rows come out newest first, sorted on the creation date.
Imports DevExpress.XtraGrid.Views.Container
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports System.Windows.Forms
Partial Module DataGrid1

#Region "GRILLE VIREMENTS INTERNES"
    ''' <summary>
    ''' Each call builds new GridControl, GridView and column instances, stores them in the module's
    ''' fields, and adds the new control to kpFrame2_88. Callers must run it before any code that
    ''' reads or binds gcFrame2VirIntHistorique or its view.
    ''' </summary>
    Public Sub CreerGrilleVIRINT_HISTORIQUE()
        ' The control and the view are created before any column, because the columns are added to
        ' the view and the sort refers to a column object.
        gcFrame2VirIntHistorique = New DevExpress.XtraGrid.GridControl()
        gvFrame2VirIntHistorique = New DevExpress.XtraGrid.Views.Grid.GridView()
        ' Twelve columns are created here, but only ten become visible later. REV_NUM and
        ' VIR_NBDECIMALE never get Visible = True, so they stay hidden data columns.
        colVirIntHistoriqueFrame2GrilleREV_NUM = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirIntHistoriqueFrame2GrilleREV_CREATION = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirIntHistoriqueFrame2GrilleREV_DATE = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirIntHistoriqueFrame2GrilleVIR_MONTANT = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirIntHistoriqueFrame2GrilleNB_VIREMENTS = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirIntHistoriqueFrame2GrilleREV_BANQUE = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirIntHistoriqueFrame2GrilleDOS_INTITULE = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirIntHistoriqueFrame2GrilleIBAN = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirIntHistoriqueFrame2GrilleREV_REFERENCE = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirIntHistoriqueFrame2GrilleVIR_DEVISE = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirIntHistoriqueFrame2GrilleVIR_NBDECIMALE = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirIntHistoriqueFrame2GrilleTYPE_VIREMENT = New DevExpress.XtraGrid.Columns.GridColumn()
        ' BeginInit on both the control and the view holds back their internal refresh until the
        ' matching EndInit calls at the end, so the many property writes below do not each trigger
        ' a repaint or a data reload.
        CType(gcFrame2VirIntHistorique, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2VirIntHistorique, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The host panel's layout is suspended here and resumed only after the grid has been added
        ' to it, so docking is computed once.
        CType(gfrmMainForm.kpFrame2_88, Control).SuspendLayout()
        '
        'gcFrame2VirIntHistorique
        '
        CType(gcFrame2VirIntHistorique, Control).ContextMenuStrip = gfrmMainForm.cmsGCFrame2
        ' Dock Fill makes the grid take the whole client area of kpFrame2_88. The Location and
        ' Size set next only apply until the panel runs its layout.
        CType(gcFrame2VirIntHistorique, Control).Dock = DockStyle.Fill
        CType(gcFrame2VirIntHistorique, Control).Location = New Point(0, 0)
        ' MainView has to name the same view that is registered in ViewCollection below and whose
        ' GridControl property points back to this control. Otherwise the control would not
        ' display the configured columns.
        gcFrame2VirIntHistorique.MainView = gvFrame2VirIntHistorique
        CType(gcFrame2VirIntHistorique, Control).Margin = New Padding(0)
        CType(gcFrame2VirIntHistorique, Control).Name = "gcFrame2VirIntHistorique"
        ' The initial width of 1014 equals the sum of the ten visible column widths: 105 + 85 +
        ' 110 + 61 + 115 + 105 + 110 + 126 + 110 + 87 = 1014.
        CType(gcFrame2VirIntHistorique, Control).Size = New Size(1014, 251)
        CType(gcFrame2VirIntHistorique, Control).TabIndex = 7
        ' Registers the view with the control so it belongs to this grid's view collection
        ' alongside MainView.
        gcFrame2VirIntHistorique.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2VirIntHistorique})
        '
        'gvFrame2VirIntHistorique
        '
        gvFrame2VirIntHistorique.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder

        ' The order of this array is the column collection order, not the screen order. Screen
        ' order comes from each column's VisibleIndex. For example, VIR_DEVISE is tenth here but
        ' is shown fourth (VisibleIndex 3).
        CType(gvFrame2VirIntHistorique, DevExpress.XtraGrid.Views.Base.ColumnView).Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colVirIntHistoriqueFrame2GrilleREV_NUM, colVirIntHistoriqueFrame2GrilleREV_CREATION, colVirIntHistoriqueFrame2GrilleREV_DATE, colVirIntHistoriqueFrame2GrilleVIR_MONTANT, colVirIntHistoriqueFrame2GrilleNB_VIREMENTS, colVirIntHistoriqueFrame2GrilleREV_BANQUE, colVirIntHistoriqueFrame2GrilleDOS_INTITULE, colVirIntHistoriqueFrame2GrilleIBAN, colVirIntHistoriqueFrame2GrilleREV_REFERENCE, colVirIntHistoriqueFrame2GrilleVIR_DEVISE, colVirIntHistoriqueFrame2GrilleVIR_NBDECIMALE, colVirIntHistoriqueFrame2GrilleTYPE_VIREMENT})
        ' Focus is drawn around a single cell, while EnableAppearanceFocusedCell = False below
        ' keeps that cell from getting its own highlight colours.
        gvFrame2VirIntHistorique.FocusRectStyle = DrawFocusRectStyle.CellFocus
        CType(gvFrame2VirIntHistorique, DevExpress.XtraGrid.Views.Base.BaseView).GridControl = gcFrame2VirIntHistorique
        CType(gvFrame2VirIntHistorique, DevExpress.XtraGrid.Views.Base.BaseView).Name = "gvFrame2VirIntHistorique"
        ' The text shown in the view's new-item row area, set in French like every caption in this
        ' grid.
        gvFrame2VirIntHistorique.NewItemRowText = "Aucun élément n'est sélectionné"
        ' Incremental search lets the user type to jump to a matching value in the focused column.
        ' REV_NUM and VIR_NBDECIMALE opt out at column level, and those two are also hidden and
        ' cannot take focus.
        gvFrame2VirIntHistorique.OptionsBehavior.AllowIncrementalSearch = True
        ' Editing is switched off for the whole view. Each column also sets AllowEdit = False, and
        ' most set ReadOnly = True, so a cell stays uneditable even if one of these switches is
        ' changed.
        CType(gvFrame2VirIntHistorique, DevExpress.XtraGrid.Views.Base.ColumnView).OptionsBehavior.Editable = False
        ' Layouts saved from this view are stamped with this version string. The library compares
        ' it when a saved layout is restored, so it should change whenever the column set changes
        ' in a way old saved layouts should not silently reuse.
        CType(gvFrame2VirIntHistorique.OptionsLayout, DevExpress.Utils.OptionsLayoutBase).LayoutVersion = "1"
        gvFrame2VirIntHistorique.OptionsSelection.EnableAppearanceFocusedCell = False
        ' MultiSelect lets the user select several history rows at once. Code acting on the
        ' selection, for example commands from the shared context menu cmsGCFrame2, can then
        ' receive more than one row.
        CType(gvFrame2VirIntHistorique, DevExpress.XtraGrid.Views.Base.ColumnView).OptionsSelection.MultiSelect = True

        ' With the group panel hidden, the group indicator and the row filter UI switched off, the
        ' grid stays a flat list. Most columns also set AllowGroup False individually.
        gvFrame2VirIntHistorique.OptionsView.ShowGroupPanel = False
        gvFrame2VirIntHistorique.OptionsView.ShowIndicator = False
        ' Column header filtering is disabled for the whole view, so no user filter can hide
        ' history rows.
        gvFrame2VirIntHistorique.OptionsCustomization.AllowFilter = False
        CType(gvFrame2VirIntHistorique, DevExpress.XtraGrid.Views.Base.BaseView).PaintStyleName = "Skin"
        ' The only sort is descending on REV_CREATION, so the most recently created batch is the
        ' first row. Since the sort is tied to the column object, removing or renaming that column
        ' would require updating this line.
        CType(gvFrame2VirIntHistorique, DevExpress.XtraGrid.Views.Base.ColumnView).SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colVirIntHistoriqueFrame2GrilleREV_CREATION, DevExpress.Data.ColumnSortOrder.Descending)})
        CType(gvFrame2VirIntHistorique, DevExpress.XtraGrid.Views.Base.BaseView).ViewCaption = "Portefeuille"
        '
        ' colVirIntHistoriqueFrame2GrilleREV_NUM 
        '
        colVirIntHistoriqueFrame2GrilleREV_NUM.Caption = "REV_NUM"
        ' FieldName is the key the grid uses to take the value from each data row. The caption and
        ' the Name below do not affect binding.
        colVirIntHistoriqueFrame2GrilleREV_NUM.FieldName = "REV_NUM"
        colVirIntHistoriqueFrame2GrilleREV_NUM.Name = "colVirIntHistoriqueFrame2GrilleREV_NUM"
        colVirIntHistoriqueFrame2GrilleREV_NUM.OptionsColumn.AllowEdit = False
        colVirIntHistoriqueFrame2GrilleREV_NUM.OptionsColumn.AllowFocus = False
        CType(colVirIntHistoriqueFrame2GrilleREV_NUM.OptionsColumn, DevExpress.XtraGrid.Columns.ColumnOptions).AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        CType(colVirIntHistoriqueFrame2GrilleREV_NUM.OptionsColumn, DevExpress.XtraGrid.Columns.ColumnOptions).AllowIncrementalSearch = False
        CType(colVirIntHistoriqueFrame2GrilleREV_NUM.OptionsColumn, DevExpress.XtraGrid.Columns.ColumnOptions).AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntHistoriqueFrame2GrilleREV_NUM.OptionsColumn.AllowMove = False
        colVirIntHistoriqueFrame2GrilleREV_NUM.OptionsColumn.AllowSize = False
        colVirIntHistoriqueFrame2GrilleREV_NUM.OptionsColumn.FixedWidth = True
        colVirIntHistoriqueFrame2GrilleREV_NUM.OptionsColumn.ReadOnly = True
        colVirIntHistoriqueFrame2GrilleREV_NUM.OptionsColumn.ShowCaption = False
        colVirIntHistoriqueFrame2GrilleREV_NUM.OptionsColumn.ShowInCustomizationForm = False
        ' This column is hidden and locked down: no caption, no focus, no move, no resize, no
        ' search, and it is absent from the customization form. The user therefore cannot reveal
        ' it, yet code can still read its value from the row.
        colVirIntHistoriqueFrame2GrilleREV_NUM.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        '
        ' colVirIntHistoriqueFrame2GrilleREV_CREATION
        '
        colVirIntHistoriqueFrame2GrilleREV_CREATION.Caption = "Date de création"
        ' "d" is the short date pattern of the current culture, so only the date part of
        ' REV_CREATION is shown and any time of day is dropped from the display. Sorting still
        ' uses the full stored value.
        colVirIntHistoriqueFrame2GrilleREV_CREATION.DisplayFormat.FormatString = "d"
        colVirIntHistoriqueFrame2GrilleREV_CREATION.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colVirIntHistoriqueFrame2GrilleREV_CREATION.FieldName = "REV_CREATION"
        colVirIntHistoriqueFrame2GrilleREV_CREATION.MinWidth = 105
        colVirIntHistoriqueFrame2GrilleREV_CREATION.Name = "colVirIntHistoriqueFrame2GrilleREV_CREATION"
        colVirIntHistoriqueFrame2GrilleREV_CREATION.OptionsColumn.AllowEdit = False
        colVirIntHistoriqueFrame2GrilleREV_CREATION.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colVirIntHistoriqueFrame2GrilleREV_CREATION.Visible = True
        ' VisibleIndex 0 makes the creation date the leftmost column, matching the descending sort
        ' on it.
        colVirIntHistoriqueFrame2GrilleREV_CREATION.VisibleIndex = 0
        colVirIntHistoriqueFrame2GrilleREV_CREATION.Width = 105

        '
        ' colVirIntHistoriqueFrame2GrilleREV_DATE 
        '
        colVirIntHistoriqueFrame2GrilleREV_DATE.AppearanceCell.Options.UseTextOptions = True
        ' The batch date is explicitly left-aligned through UseTextOptions and uses the same
        ' culture short-date format as the creation date.
        colVirIntHistoriqueFrame2GrilleREV_DATE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colVirIntHistoriqueFrame2GrilleREV_DATE.Caption = "Date remise"
        colVirIntHistoriqueFrame2GrilleREV_DATE.DisplayFormat.FormatString = "d"
        colVirIntHistoriqueFrame2GrilleREV_DATE.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colVirIntHistoriqueFrame2GrilleREV_DATE.FieldName = "REV_DATE"
        colVirIntHistoriqueFrame2GrilleREV_DATE.MinWidth = 85
        colVirIntHistoriqueFrame2GrilleREV_DATE.Name = "colVirIntHistoriqueFrame2GrilleREV_DATE"
        colVirIntHistoriqueFrame2GrilleREV_DATE.OptionsColumn.AllowEdit = False
        colVirIntHistoriqueFrame2GrilleREV_DATE.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colVirIntHistoriqueFrame2GrilleREV_DATE.Visible = True
        colVirIntHistoriqueFrame2GrilleREV_DATE.VisibleIndex = 1
        colVirIntHistoriqueFrame2GrilleREV_DATE.Width = 85

        '
        ' colVirIntHistoriqueFrame2GrilleVIR_MONTANT
        '
        colVirIntHistoriqueFrame2GrilleVIR_MONTANT.AppearanceCell.Options.UseTextOptions = True
        ' Both the cell and the header of the amount are right-aligned, so the digits line up
        ' under the caption.
        colVirIntHistoriqueFrame2GrilleVIR_MONTANT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colVirIntHistoriqueFrame2GrilleVIR_MONTANT.AppearanceHeader.Options.UseTextOptions = True
        colVirIntHistoriqueFrame2GrilleVIR_MONTANT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colVirIntHistoriqueFrame2GrilleVIR_MONTANT.Caption = "Montant"
        ' "n" is the standard numeric format: group separators plus the culture's default number
        ' of decimals. With two default decimals, 1234.5 is shown as 1,234.50 in an English
        ' culture and 1 234,50 in a French one. The format is the same for every row.
        colVirIntHistoriqueFrame2GrilleVIR_MONTANT.DisplayFormat.FormatString = "n"
        colVirIntHistoriqueFrame2GrilleVIR_MONTANT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colVirIntHistoriqueFrame2GrilleVIR_MONTANT.FieldName = "VIR_MONTANT"
        colVirIntHistoriqueFrame2GrilleVIR_MONTANT.MinWidth = 100
        colVirIntHistoriqueFrame2GrilleVIR_MONTANT.Name = "colVirIntHistoriqueFrame2GrilleVIR_MONTANT"
        colVirIntHistoriqueFrame2GrilleVIR_MONTANT.OptionsColumn.AllowEdit = False
        CType(colVirIntHistoriqueFrame2GrilleVIR_MONTANT.OptionsColumn, DevExpress.XtraGrid.Columns.ColumnOptions).AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        CType(colVirIntHistoriqueFrame2GrilleVIR_MONTANT.OptionsColumn, DevExpress.XtraGrid.Columns.ColumnOptions).AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntHistoriqueFrame2GrilleVIR_MONTANT.OptionsColumn.ReadOnly = True
        colVirIntHistoriqueFrame2GrilleVIR_MONTANT.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        colVirIntHistoriqueFrame2GrilleVIR_MONTANT.Visible = True
        colVirIntHistoriqueFrame2GrilleVIR_MONTANT.VisibleIndex = 2
        colVirIntHistoriqueFrame2GrilleVIR_MONTANT.Width = 110
        '
        ' colVirIntHistoriqueFrame2GrilleNB_VIREMENTS
        '
        colVirIntHistoriqueFrame2GrilleNB_VIREMENTS.AppearanceCell.Options.UseTextOptions = True
        ' The transfer count is left-aligned, unlike the right-aligned amount, so in this grid it
        ' lines up like the text columns.
        colVirIntHistoriqueFrame2GrilleNB_VIREMENTS.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colVirIntHistoriqueFrame2GrilleNB_VIREMENTS.Caption = "Nombre de virements"
        colVirIntHistoriqueFrame2GrilleNB_VIREMENTS.FieldName = "NB_VIREMENTS"
        colVirIntHistoriqueFrame2GrilleNB_VIREMENTS.MinWidth = 115
        colVirIntHistoriqueFrame2GrilleNB_VIREMENTS.Name = "colVirIntHistoriqueFrame2GrilleNB_VIREMENTS"
        colVirIntHistoriqueFrame2GrilleNB_VIREMENTS.OptionsColumn.AllowEdit = False
        CType(colVirIntHistoriqueFrame2GrilleNB_VIREMENTS.OptionsColumn, DevExpress.XtraGrid.Columns.ColumnOptions).AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        CType(colVirIntHistoriqueFrame2GrilleNB_VIREMENTS.OptionsColumn, DevExpress.XtraGrid.Columns.ColumnOptions).AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntHistoriqueFrame2GrilleNB_VIREMENTS.OptionsColumn.ReadOnly = True
        ' The count column is hidden from the customization form, so the user cannot drag it in or
        ' out through that form. The amount, currency, creation date and batch date columns do not
        ' set this option.
        colVirIntHistoriqueFrame2GrilleNB_VIREMENTS.OptionsColumn.ShowInCustomizationForm = False
        colVirIntHistoriqueFrame2GrilleNB_VIREMENTS.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        colVirIntHistoriqueFrame2GrilleNB_VIREMENTS.Visible = True
        ' VisibleIndex 4 places the count after the currency column (index 3), even though the
        ' count is created and added to the view before it.
        colVirIntHistoriqueFrame2GrilleNB_VIREMENTS.VisibleIndex = 4
        colVirIntHistoriqueFrame2GrilleNB_VIREMENTS.Width = 115
        '
        ' colVirIntHistoriqueFrame2GrilleREV_BANQUE
        '
        colVirIntHistoriqueFrame2GrilleREV_BANQUE.Caption = "Banque"
        colVirIntHistoriqueFrame2GrilleREV_BANQUE.FieldName = "REV_BANQUE"
        colVirIntHistoriqueFrame2GrilleREV_BANQUE.MinWidth = 65
        colVirIntHistoriqueFrame2GrilleREV_BANQUE.Name = "colVirIntHistoriqueFrame2GrilleREV_BANQUE"
        colVirIntHistoriqueFrame2GrilleREV_BANQUE.OptionsColumn.AllowEdit = False
        CType(colVirIntHistoriqueFrame2GrilleREV_BANQUE.OptionsColumn, DevExpress.XtraGrid.Columns.ColumnOptions).AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        CType(colVirIntHistoriqueFrame2GrilleREV_BANQUE.OptionsColumn, DevExpress.XtraGrid.Columns.ColumnOptions).AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntHistoriqueFrame2GrilleREV_BANQUE.OptionsColumn.ReadOnly = True
        colVirIntHistoriqueFrame2GrilleREV_BANQUE.OptionsColumn.ShowInCustomizationForm = False
        colVirIntHistoriqueFrame2GrilleREV_BANQUE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colVirIntHistoriqueFrame2GrilleREV_BANQUE.Visible = True
        colVirIntHistoriqueFrame2GrilleREV_BANQUE.VisibleIndex = 5
        ' The bank column starts at 105 pixels wide but can be shrunk down to its MinWidth of 65.
        colVirIntHistoriqueFrame2GrilleREV_BANQUE.Width = 105
        '
        ' colVirIntHistoriqueFrame2GrilleDOS_INTITULE
        '
        colVirIntHistoriqueFrame2GrilleDOS_INTITULE.Caption = "Compte bancaire"
        colVirIntHistoriqueFrame2GrilleDOS_INTITULE.FieldName = "DOS_INTITULE"
        colVirIntHistoriqueFrame2GrilleDOS_INTITULE.MinWidth = 110
        colVirIntHistoriqueFrame2GrilleDOS_INTITULE.Name = "colVirIntHistoriqueFrame2GrilleDOS_INTITULE"
        colVirIntHistoriqueFrame2GrilleDOS_INTITULE.OptionsColumn.AllowEdit = False
        CType(colVirIntHistoriqueFrame2GrilleDOS_INTITULE.OptionsColumn, DevExpress.XtraGrid.Columns.ColumnOptions).AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        CType(colVirIntHistoriqueFrame2GrilleDOS_INTITULE.OptionsColumn, DevExpress.XtraGrid.Columns.ColumnOptions).AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntHistoriqueFrame2GrilleDOS_INTITULE.OptionsColumn.ReadOnly = True
        colVirIntHistoriqueFrame2GrilleDOS_INTITULE.OptionsColumn.ShowInCustomizationForm = False
        colVirIntHistoriqueFrame2GrilleDOS_INTITULE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colVirIntHistoriqueFrame2GrilleDOS_INTITULE.Visible = True
        colVirIntHistoriqueFrame2GrilleDOS_INTITULE.VisibleIndex = 6
        colVirIntHistoriqueFrame2GrilleDOS_INTITULE.Width = 110
        '
        ' colVirIntHistoriqueFrame2GrilleIBAN
        '
        colVirIntHistoriqueFrame2GrilleIBAN.Caption = "IBAN"
        ' The column object is called IBAN, but it reads the VIR_IBAN field. Any code that looks
        ' up this value by field name must use VIR_IBAN.
        colVirIntHistoriqueFrame2GrilleIBAN.FieldName = "VIR_IBAN"
        colVirIntHistoriqueFrame2GrilleIBAN.MinWidth = 50
        colVirIntHistoriqueFrame2GrilleIBAN.Name = "colVirIntHistoriqueFrame2GrilleIBAN"
        colVirIntHistoriqueFrame2GrilleIBAN.OptionsColumn.AllowEdit = False
        CType(colVirIntHistoriqueFrame2GrilleIBAN.OptionsColumn, DevExpress.XtraGrid.Columns.ColumnOptions).AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        CType(colVirIntHistoriqueFrame2GrilleIBAN.OptionsColumn, DevExpress.XtraGrid.Columns.ColumnOptions).AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntHistoriqueFrame2GrilleIBAN.OptionsColumn.ReadOnly = True
        colVirIntHistoriqueFrame2GrilleIBAN.OptionsColumn.ShowInCustomizationForm = False
        colVirIntHistoriqueFrame2GrilleIBAN.UnboundType = DevExpress.Data.UnboundColumnType.String
        colVirIntHistoriqueFrame2GrilleIBAN.Visible = True
        colVirIntHistoriqueFrame2GrilleIBAN.VisibleIndex = 7
        ' At 126 pixels, the IBAN column is the widest. Its MinWidth of 50 allows a much narrower
        ' column once the user resizes it.
        colVirIntHistoriqueFrame2GrilleIBAN.Width = 126
        '
        ' colVirIntHistoriqueFrame2GrilleREV_REFERENCE
        '
        colVirIntHistoriqueFrame2GrilleREV_REFERENCE.Caption = "Référence remise"
        colVirIntHistoriqueFrame2GrilleREV_REFERENCE.FieldName = "REV_REFERENCE"
        colVirIntHistoriqueFrame2GrilleREV_REFERENCE.MinWidth = 110
        colVirIntHistoriqueFrame2GrilleREV_REFERENCE.Name = "colVirIntHistoriqueFrame2GrilleREV_REFERENCE"
        colVirIntHistoriqueFrame2GrilleREV_REFERENCE.OptionsColumn.AllowEdit = False
        CType(colVirIntHistoriqueFrame2GrilleREV_REFERENCE.OptionsColumn, DevExpress.XtraGrid.Columns.ColumnOptions).AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        CType(colVirIntHistoriqueFrame2GrilleREV_REFERENCE.OptionsColumn, DevExpress.XtraGrid.Columns.ColumnOptions).AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntHistoriqueFrame2GrilleREV_REFERENCE.OptionsColumn.ReadOnly = True
        colVirIntHistoriqueFrame2GrilleREV_REFERENCE.OptionsColumn.ShowInCustomizationForm = False
        colVirIntHistoriqueFrame2GrilleREV_REFERENCE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colVirIntHistoriqueFrame2GrilleREV_REFERENCE.Visible = True
        colVirIntHistoriqueFrame2GrilleREV_REFERENCE.VisibleIndex = 8
        colVirIntHistoriqueFrame2GrilleREV_REFERENCE.Width = 110
        '
        ' colVirIntHistoriqueFrame2GrilleVIR_DEVISE
        '
        colVirIntHistoriqueFrame2GrilleVIR_DEVISE.Caption = "Devise"
        colVirIntHistoriqueFrame2GrilleVIR_DEVISE.FieldName = "VIR_DEVISE"
        colVirIntHistoriqueFrame2GrilleVIR_DEVISE.MinWidth = 60
        colVirIntHistoriqueFrame2GrilleVIR_DEVISE.Name = "colVirIntHistoriqueFrame2GrilleVIR_DEVISE"
        colVirIntHistoriqueFrame2GrilleVIR_DEVISE.OptionsColumn.AllowEdit = False
        CType(colVirIntHistoriqueFrame2GrilleVIR_DEVISE.OptionsColumn, DevExpress.XtraGrid.Columns.ColumnOptions).AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntHistoriqueFrame2GrilleVIR_DEVISE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colVirIntHistoriqueFrame2GrilleVIR_DEVISE.Visible = True
        ' Currency is shown right after the amount (index 2), so a value and its currency sit side
        ' by side. MinWidth 60 and Width 61 leave almost no room to shrink it.
        colVirIntHistoriqueFrame2GrilleVIR_DEVISE.VisibleIndex = 3
        colVirIntHistoriqueFrame2GrilleVIR_DEVISE.Width = 61
        '
        ' colVirIntHistoriqueFrame2GrilleVIR_NBDECIMALE
        '
        colVirIntHistoriqueFrame2GrilleVIR_NBDECIMALE.Caption = "VIR_NBDECIMALE"
        colVirIntHistoriqueFrame2GrilleVIR_NBDECIMALE.FieldName = "VIR_NBDECIMALE"
        ' VIR_NBDECIMALE is set up like REV_NUM: it is hidden, cannot take focus, has no caption
        ' and is absent from the customization form. It only carries a per-row value for code to
        ' read.
        colVirIntHistoriqueFrame2GrilleVIR_NBDECIMALE.Name = "colVirIntHistoriqueFrame2GrilleVIR_NBDECIMALE"
        colVirIntHistoriqueFrame2GrilleVIR_NBDECIMALE.OptionsColumn.AllowEdit = False
        colVirIntHistoriqueFrame2GrilleVIR_NBDECIMALE.OptionsColumn.AllowFocus = False
        CType(colVirIntHistoriqueFrame2GrilleVIR_NBDECIMALE.OptionsColumn, DevExpress.XtraGrid.Columns.ColumnOptions).AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        CType(colVirIntHistoriqueFrame2GrilleVIR_NBDECIMALE.OptionsColumn, DevExpress.XtraGrid.Columns.ColumnOptions).AllowIncrementalSearch = False
        CType(colVirIntHistoriqueFrame2GrilleVIR_NBDECIMALE.OptionsColumn, DevExpress.XtraGrid.Columns.ColumnOptions).AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntHistoriqueFrame2GrilleVIR_NBDECIMALE.OptionsColumn.AllowMove = False
        colVirIntHistoriqueFrame2GrilleVIR_NBDECIMALE.OptionsColumn.AllowSize = False
        colVirIntHistoriqueFrame2GrilleVIR_NBDECIMALE.OptionsColumn.FixedWidth = True
        colVirIntHistoriqueFrame2GrilleVIR_NBDECIMALE.OptionsColumn.ReadOnly = True
        ' Hiding the caption only matters if the column is ever made visible, because it is never
        ' given Visible = True here.
        colVirIntHistoriqueFrame2GrilleVIR_NBDECIMALE.OptionsColumn.ShowCaption = False
        colVirIntHistoriqueFrame2GrilleVIR_NBDECIMALE.OptionsColumn.ShowInCustomizationForm = False
        colVirIntHistoriqueFrame2GrilleVIR_NBDECIMALE.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        '
        ' colVirIntHistoriqueFrame2GrilleTYPE_VIREMENT
        '
        colVirIntHistoriqueFrame2GrilleTYPE_VIREMENT.Caption = "Type"
        colVirIntHistoriqueFrame2GrilleTYPE_VIREMENT.FieldName = "TYPE_VIREMENT"
        colVirIntHistoriqueFrame2GrilleTYPE_VIREMENT.MinWidth = 50
        colVirIntHistoriqueFrame2GrilleTYPE_VIREMENT.Name = "colVirIntHistoriqueFrame2GrilleTYPE_VIREMENT"
        colVirIntHistoriqueFrame2GrilleTYPE_VIREMENT.OptionsColumn.AllowEdit = False
        CType(colVirIntHistoriqueFrame2GrilleTYPE_VIREMENT.OptionsColumn, DevExpress.XtraGrid.Columns.ColumnOptions).AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntHistoriqueFrame2GrilleTYPE_VIREMENT.UnboundType = DevExpress.Data.UnboundColumnType.String
        colVirIntHistoriqueFrame2GrilleTYPE_VIREMENT.Visible = True
        colVirIntHistoriqueFrame2GrilleTYPE_VIREMENT.VisibleIndex = 9
        ' TYPE_VIREMENT is the last visible column (index 9). Like the currency column, it does
        ' not disable grouping and stays available in the customization form.
        colVirIntHistoriqueFrame2GrilleTYPE_VIREMENT.Width = 87
        '
        ' Add
        '
        CType(gfrmMainForm.kpFrame2_88, Control).Controls.Add(gcFrame2VirIntHistorique)

        ' EndInit on the control and then on the view applies all the deferred settings and lets
        ' the grid build its view state. This runs after the grid is already inside the panel, so
        ' that state is created in its final parent.
        CType(gcFrame2VirIntHistorique, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame2VirIntHistorique, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) forces the pending layout of kpFrame2_88 at once, so the Dock Fill
        ' set earlier takes effect immediately and overrides the initial 1014 by 251 size.
        CType(gfrmMainForm.kpFrame2_88, Control).ResumeLayout(True)
    End Sub
    ''' <summary>
    ''' WithEvents lets Handles clauses in this module bind to the grid's events. Each assignment in
    ''' CreerGrilleVIRINT_HISTORIQUE moves those handlers onto the new instance.
    ''' </summary>
    Friend WithEvents gcFrame2VirIntHistorique As DevExpress.XtraGrid.GridControl

#End Region

End Module
