' Builds a read-only DevExpress grid at run time and docks it into the main form's kpFrame2_SMR3
' panel, with a context menu shared through General.gfrmMainForm. The method creates the grid
' control, its single GridView and twelve columns, stores them in module-level fields, configures
' them, then attaches the control to the panel. All configuration sits between
' BeginInit/SuspendLayout and EndInit/ResumeLayout, so the grid and the panel lay out once with
' the final settings. Seven columns are shown, sorted by DEST_CODE. The other five are kept hidden
' but still hold row values by FieldName. Each call makes new instances and adds one more grid
' control to the panel.
Partial Module DataGrid1


#Region "SMR_GROUPE_DEST"
    ''' <summary>
    ''' Declared WithEvents so that handlers in this module can bind to it with Handles clauses.
    ''' Assigning a new instance in CreerGrilleSMR_GROUPE_DEST moves those bindings to the new
    ''' control.
    ''' </summary>
    Friend WithEvents gcFrame2SMRGroupeDeDest As DevExpress.XtraGrid.GridControl

    ''' <summary>
    ''' Work runs in a fixed order: create every object, open batch initialisation, configure the
    ''' control, the view and each column, add the control to the panel, then close the batch. The
    ''' columns must exist before the view's Columns.AddRange and SortInfo lines reference them.
    ''' Nothing is bound to data here, so rows appear only once some other code sets the control's
    ''' DataSource.
    ''' </summary>
    Public Sub CreerGrilleSMR_GROUPE_DEST()

        ' The control and its view are created together because the control's MainView and the
        ' view's GridControl are set to point at each other further down.
        gcFrame2SMRGroupeDeDest = New DevExpress.XtraGrid.GridControl
        gvFrame2SMRGroupeDeDest = New DevExpress.XtraGrid.Views.Grid.GridView

        ' Every column object is created up front so that the single Columns.AddRange call and the
        ' sort definition can use them before their own properties are filled in.
        colSMRGroupeDeDestFrame2GrilleIDLIGNE = New DevExpress.XtraGrid.Columns.GridColumn
        colSMRGroupeDeDestFrame2GrilleDEST_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        colSMRGroupeDeDestFrame2GrilleDRE_RS = New DevExpress.XtraGrid.Columns.GridColumn
        colSMRGroupeDeDestFrame2GrilleDRE_MONTANT = New DevExpress.XtraGrid.Columns.GridColumn
        colSMRGroupeDeDestFrame2GrilleDRE_AGENCE = New DevExpress.XtraGrid.Columns.GridColumn
        colSMRGroupeDeDestFrame2GrilleDOD_QXBAN = New DevExpress.XtraGrid.Columns.GridColumn
        colSMRGroupeDeDestFrame2GrilleDEST_REF_ID = New DevExpress.XtraGrid.Columns.GridColumn
        colSMRGroupeDeDestFrame2GrilleID_DEST = New DevExpress.XtraGrid.Columns.GridColumn
        colSMRGroupeDeDestFrame2GrilleDOD_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        colSMRGroupeDeDestFrame2GrilleDRE_REPERE = New DevExpress.XtraGrid.Columns.GridColumn
        colSMRGroupeDeDestFrame2GrilleDEST_AUTO = New DevExpress.XtraGrid.Columns.GridColumn
        colSMRGroupeDeDestFrame2GrilleID_BANQUE = New DevExpress.XtraGrid.Columns.GridColumn


        ' BeginInit on both control and view defers their internal updates. These calls must be
        ' matched by the EndInit calls after Controls.Add, or the grid stays in initialisation
        ' mode and does not refresh.
        CType(gcFrame2SMRGroupeDeDest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2SMRGroupeDeDest, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Suspending the host panel's layout avoids repeated re-layout while the docked grid is
        ' configured and added. It is paired with ResumeLayout(True) at the end.
        General.gfrmMainForm.kpFrame2_SMR3.SuspendLayout()
        '
        'gcFrame2SMRGroupeDeDest
        '
        gcFrame2SMRGroupeDeDest.ContextMenuStrip = General.gfrmMainForm.cmsGCFrame2
        ' With Dock set to Fill, the grid takes the panel's whole client area. The Location and
        ' Size below are only initial values that docking overrides once layout resumes.
        gcFrame2SMRGroupeDeDest.Dock = System.Windows.Forms.DockStyle.Fill
        gcFrame2SMRGroupeDeDest.Location = New System.Drawing.Point(0, 0)
        ' MainView is the view that actually displays the rows. The same view is also registered
        ' in ViewCollection so that the control owns it.
        gcFrame2SMRGroupeDeDest.MainView = gvFrame2SMRGroupeDeDest
        gcFrame2SMRGroupeDeDest.Margin = New System.Windows.Forms.Padding(0)
        gcFrame2SMRGroupeDeDest.Name = "gcFrame2SMRGroupeDeDest"
        gcFrame2SMRGroupeDeDest.Size = New System.Drawing.Size(1018, 318)
        gcFrame2SMRGroupeDeDest.TabIndex = 6
        ' AllowDrop lets the grid raise drag-and-drop events such as DragEnter and DragDrop.
        gcFrame2SMRGroupeDeDest.AllowDrop = True
        gcFrame2SMRGroupeDeDest.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2SMRGroupeDeDest})
        '
        'gvFrame2SMRGroupeDeDest
        '
        gvFrame2SMRGroupeDeDest.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' Only seven columns get Visible = True: DEST_CODE, DRE_RS, DRE_MONTANT, DRE_AGENCE,
        ' DOD_QXBAN, DEST_REF_ID and DEST_AUTO. The other five stay hidden, yet their values can
        ' still be read per row through their FieldName. On-screen order comes from VisibleIndex,
        ' not from the position in this array.
        gvFrame2SMRGroupeDeDest.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colSMRGroupeDeDestFrame2GrilleIDLIGNE, colSMRGroupeDeDestFrame2GrilleDEST_CODE, colSMRGroupeDeDestFrame2GrilleDRE_RS, colSMRGroupeDeDestFrame2GrilleDRE_MONTANT, colSMRGroupeDeDestFrame2GrilleDRE_AGENCE, colSMRGroupeDeDestFrame2GrilleDOD_QXBAN, colSMRGroupeDeDestFrame2GrilleDEST_REF_ID, colSMRGroupeDeDestFrame2GrilleID_DEST, colSMRGroupeDeDestFrame2GrilleDOD_CODE, colSMRGroupeDeDestFrame2GrilleDRE_REPERE, colSMRGroupeDeDestFrame2GrilleDEST_AUTO, colSMRGroupeDeDestFrame2GrilleID_BANQUE})
        ' With RowFocus, the focus rectangle frames the whole row rather than a single cell. This
        ' matches EnableAppearanceFocusedCell = False further down.
        gvFrame2SMRGroupeDeDest.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        gvFrame2SMRGroupeDeDest.GridControl = gcFrame2SMRGroupeDeDest
        gvFrame2SMRGroupeDeDest.Name = "gvFrame2SMRGroupeDeDest"
        gvFrame2SMRGroupeDeDest.NewItemRowText = "Aucun élément n'est sélectionné"
        gvFrame2SMRGroupeDeDest.OptionsBehavior.AllowIncrementalSearch = True
        ' Editable = False makes the entire view read-only, whatever the per-column AllowEdit
        ' flags say. Editing would need this switched on as well as the column options.
        gvFrame2SMRGroupeDeDest.OptionsBehavior.Editable = False
        ' LayoutVersion is compared with the version stored in any saved layout that is restored
        ' into this view. A mismatch raises the view's layout-upgrade event, so this value should
        ' change when the column set changes.
        gvFrame2SMRGroupeDeDest.OptionsLayout.LayoutVersion = "1"
        gvFrame2SMRGroupeDeDest.OptionsSelection.EnableAppearanceFocusedCell = False
        ' MultiSelect allows several rows to be selected at once. Code acting on the selection
        ' should read all selected rows rather than only the focused one.
        gvFrame2SMRGroupeDeDest.OptionsSelection.MultiSelect = True
        gvFrame2SMRGroupeDeDest.OptionsView.ShowGroupPanel = False
        gvFrame2SMRGroupeDeDest.OptionsView.ShowIndicator = False
        ' Filtering is disabled and the column header menu is turned off on the next line. Users
        ' therefore cannot filter, group or hide columns through the grid's own menus.
        gvFrame2SMRGroupeDeDest.OptionsCustomization.AllowFilter = False
        gvFrame2SMRGroupeDeDest.OptionsMenu.EnableColumnMenu = False
        ' Rows are kept in ascending DEST_CODE order, and the sort is reapplied whenever the data
        ' changes. For example, codes C, A, B are displayed as A, B, C.
        gvFrame2SMRGroupeDeDest.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colSMRGroupeDeDestFrame2GrilleDEST_CODE, DevExpress.Data.ColumnSortOrder.Ascending)})
        ' The Skin paint style makes the view follow the application's current skin.
        gvFrame2SMRGroupeDeDest.PaintStyleName = "Skin"
        ' The caption is drawn only when OptionsView.ShowViewCaption is enabled, which this method
        ' does not set.
        gvFrame2SMRGroupeDeDest.ViewCaption = "SEPAmail RUBIS"
        '
        'colSMRGroupeDeDestFrame2GrilleIDLIGNE
        '
        colSMRGroupeDeDestFrame2GrilleIDLIGNE.Caption = "IDLIGNE"
        ' IDLIGNE sets the pattern for the hidden technical columns ID_DEST, DOD_CODE, DRE_REPERE
        ' and ID_BANQUE. None of them is made visible, and each is locked against focus, move,
        ' resize, grouping and incremental search. They are also excluded from the customization
        ' form, so a user cannot bring them on screen.
        colSMRGroupeDeDestFrame2GrilleIDLIGNE.FieldName = "IDLIGNE"
        colSMRGroupeDeDestFrame2GrilleIDLIGNE.Name = "colSMRGroupeDeDestFrame2GrilleIDLIGNE"
        colSMRGroupeDeDestFrame2GrilleIDLIGNE.OptionsColumn.AllowEdit = False
        colSMRGroupeDeDestFrame2GrilleIDLIGNE.OptionsColumn.AllowFocus = False
        colSMRGroupeDeDestFrame2GrilleIDLIGNE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSMRGroupeDeDestFrame2GrilleIDLIGNE.OptionsColumn.AllowIncrementalSearch = False
        colSMRGroupeDeDestFrame2GrilleIDLIGNE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSMRGroupeDeDestFrame2GrilleIDLIGNE.OptionsColumn.AllowMove = False
        colSMRGroupeDeDestFrame2GrilleIDLIGNE.OptionsColumn.AllowSize = False
        colSMRGroupeDeDestFrame2GrilleIDLIGNE.OptionsColumn.FixedWidth = True
        colSMRGroupeDeDestFrame2GrilleIDLIGNE.OptionsColumn.ReadOnly = True
        colSMRGroupeDeDestFrame2GrilleIDLIGNE.OptionsColumn.ShowCaption = False
        colSMRGroupeDeDestFrame2GrilleIDLIGNE.OptionsColumn.ShowInCustomizationForm = False
        ' An UnboundType other than Bound makes the column unbound. Its values then have to come
        ' from an expression or the view's unbound-data event rather than directly from a data
        ' source field.
        colSMRGroupeDeDestFrame2GrilleIDLIGNE.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        '
        'colSMRGroupeDeDestFrame2GrilleDEST_CODE
        '
        colSMRGroupeDeDestFrame2GrilleDEST_CODE.AppearanceCell.Options.UseTextOptions = True
        colSMRGroupeDeDestFrame2GrilleDEST_CODE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colSMRGroupeDeDestFrame2GrilleDEST_CODE.Caption = "Code destinataire"
        colSMRGroupeDeDestFrame2GrilleDEST_CODE.FieldName = "DEST_CODE"
        ' MinWidth is the floor for user resizing, and Width is the starting width. The same
        ' MinWidth/Width pairing is repeated for the other visible columns.
        colSMRGroupeDeDestFrame2GrilleDEST_CODE.MinWidth = 110
        colSMRGroupeDeDestFrame2GrilleDEST_CODE.Name = "colSMRGroupeDeDestFrame2GrilleDEST_CODE"
        colSMRGroupeDeDestFrame2GrilleDEST_CODE.OptionsColumn.AllowEdit = False
        colSMRGroupeDeDestFrame2GrilleDEST_CODE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSMRGroupeDeDestFrame2GrilleDEST_CODE.Visible = True
        colSMRGroupeDeDestFrame2GrilleDEST_CODE.VisibleIndex = 0
        colSMRGroupeDeDestFrame2GrilleDEST_CODE.Width = 192
        '
        'colSMRGroupeDeDestFrame2GrilleDRE_RS
        '
        colSMRGroupeDeDestFrame2GrilleDRE_RS.Caption = "Nom ou raison sociale"
        colSMRGroupeDeDestFrame2GrilleDRE_RS.FieldName = "DRE_RS"
        colSMRGroupeDeDestFrame2GrilleDRE_RS.MinWidth = 130
        colSMRGroupeDeDestFrame2GrilleDRE_RS.Name = "colSMRGroupeDeDestFrame2GrilleDRE_RS"
        colSMRGroupeDeDestFrame2GrilleDRE_RS.OptionsColumn.AllowEdit = False
        colSMRGroupeDeDestFrame2GrilleDRE_RS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSMRGroupeDeDestFrame2GrilleDRE_RS.Visible = True
        colSMRGroupeDeDestFrame2GrilleDRE_RS.VisibleIndex = 1
        colSMRGroupeDeDestFrame2GrilleDRE_RS.Width = 174
        '
        'colSMRGroupeDeDestFrame2GrilleDRE_MONTANT
        '
        colSMRGroupeDeDestFrame2GrilleDRE_MONTANT.AppearanceCell.Options.UseTextOptions = True
        ' Amounts are right-aligned in both cells and header, so the figures line up by their last
        ' digits.
        colSMRGroupeDeDestFrame2GrilleDRE_MONTANT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colSMRGroupeDeDestFrame2GrilleDRE_MONTANT.AppearanceHeader.Options.UseTextOptions = True
        colSMRGroupeDeDestFrame2GrilleDRE_MONTANT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colSMRGroupeDeDestFrame2GrilleDRE_MONTANT.Caption = "Montant (EUR)"
        ' The "n" standard numeric format adds group separators and the culture's default number
        ' of decimals. For example, 1234.5 shows as "1,234.50" under en-US and "1 234,50" under
        ' fr-FR.
        colSMRGroupeDeDestFrame2GrilleDRE_MONTANT.DisplayFormat.FormatString = "n"
        colSMRGroupeDeDestFrame2GrilleDRE_MONTANT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colSMRGroupeDeDestFrame2GrilleDRE_MONTANT.FieldName = "DRE_MONTANT"
        colSMRGroupeDeDestFrame2GrilleDRE_MONTANT.MinWidth = 100
        colSMRGroupeDeDestFrame2GrilleDRE_MONTANT.Name = "colSMRGroupeDeDestFrame2GrilleDRE_MONTANT"
        colSMRGroupeDeDestFrame2GrilleDRE_MONTANT.OptionsColumn.AllowEdit = False
        colSMRGroupeDeDestFrame2GrilleDRE_MONTANT.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        ' AllowMove = False keeps the amount column from being dragged to another header position.
        colSMRGroupeDeDestFrame2GrilleDRE_MONTANT.OptionsColumn.AllowMove = False
        ' ReadOnly blocks value changes even if editing were later enabled on the view.
        colSMRGroupeDeDestFrame2GrilleDRE_MONTANT.OptionsColumn.ReadOnly = True
        colSMRGroupeDeDestFrame2GrilleDRE_MONTANT.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        colSMRGroupeDeDestFrame2GrilleDRE_MONTANT.Visible = True
        ' The visible indexes used in this method are 0, 1, 4, 5, 5, 6 and 8. Only their relative
        ' order matters, because the grid numbers its visible columns contiguously.
        colSMRGroupeDeDestFrame2GrilleDRE_MONTANT.VisibleIndex = 4
        colSMRGroupeDeDestFrame2GrilleDRE_MONTANT.Width = 132
        '
        'colSMRGroupeDeDestFrame2GrilleDRE_AGENCE
        '
        colSMRGroupeDeDestFrame2GrilleDRE_AGENCE.Caption = "Libellé compte bancaire"
        colSMRGroupeDeDestFrame2GrilleDRE_AGENCE.FieldName = "DRE_AGENCE"
        colSMRGroupeDeDestFrame2GrilleDRE_AGENCE.MinWidth = 110
        colSMRGroupeDeDestFrame2GrilleDRE_AGENCE.Name = "colSMRGroupeDeDestFrame2GrilleDRE_AGENCE"
        colSMRGroupeDeDestFrame2GrilleDRE_AGENCE.OptionsColumn.AllowEdit = False
        colSMRGroupeDeDestFrame2GrilleDRE_AGENCE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSMRGroupeDeDestFrame2GrilleDRE_AGENCE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSMRGroupeDeDestFrame2GrilleDRE_AGENCE.OptionsColumn.ReadOnly = True
        ' Excluding this column from the customization form means that, once hidden, it cannot be
        ' restored from that form.
        colSMRGroupeDeDestFrame2GrilleDRE_AGENCE.OptionsColumn.ShowInCustomizationForm = False
        colSMRGroupeDeDestFrame2GrilleDRE_AGENCE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSMRGroupeDeDestFrame2GrilleDRE_AGENCE.Visible = True
        colSMRGroupeDeDestFrame2GrilleDRE_AGENCE.VisibleIndex = 5
        colSMRGroupeDeDestFrame2GrilleDRE_AGENCE.Width = 209
        '
        'colSMRGroupeDeDestFrame2GrilleDOD_QXBAN
        '
        colSMRGroupeDeDestFrame2GrilleDOD_QXBAN.Caption = "QXBAN"
        ' The column is read-only only through AllowEdit and Editable, with no ReadOnly flag,
        ' unlike the amount and reference columns.
        colSMRGroupeDeDestFrame2GrilleDOD_QXBAN.FieldName = "DOD_QXBAN"
        colSMRGroupeDeDestFrame2GrilleDOD_QXBAN.MinWidth = 50
        colSMRGroupeDeDestFrame2GrilleDOD_QXBAN.Name = "colSMRGroupeDeDestFrame2GrilleDOD_QXBAN"
        colSMRGroupeDeDestFrame2GrilleDOD_QXBAN.OptionsColumn.AllowEdit = False
        colSMRGroupeDeDestFrame2GrilleDOD_QXBAN.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSMRGroupeDeDestFrame2GrilleDOD_QXBAN.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSMRGroupeDeDestFrame2GrilleDOD_QXBAN.Visible = True
        colSMRGroupeDeDestFrame2GrilleDOD_QXBAN.VisibleIndex = 6
        colSMRGroupeDeDestFrame2GrilleDOD_QXBAN.Width = 219
        '
        'colSMRGroupeDeDestFrame2GrilleDEST_REF_ID
        '
        colSMRGroupeDeDestFrame2GrilleDEST_REF_ID.Caption = "Référence"
        ' The reference column has the highest visible index, 8, which places it after every other
        ' visible column.
        colSMRGroupeDeDestFrame2GrilleDEST_REF_ID.FieldName = "DEST_REF_ID"
        colSMRGroupeDeDestFrame2GrilleDEST_REF_ID.MinWidth = 75
        colSMRGroupeDeDestFrame2GrilleDEST_REF_ID.Name = "colSMRGroupeDeDestFrame2GrilleDEST_REF_ID"
        colSMRGroupeDeDestFrame2GrilleDEST_REF_ID.OptionsColumn.AllowEdit = False
        colSMRGroupeDeDestFrame2GrilleDEST_REF_ID.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSMRGroupeDeDestFrame2GrilleDEST_REF_ID.OptionsColumn.ReadOnly = True
        colSMRGroupeDeDestFrame2GrilleDEST_REF_ID.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSMRGroupeDeDestFrame2GrilleDEST_REF_ID.Visible = True
        colSMRGroupeDeDestFrame2GrilleDEST_REF_ID.VisibleIndex = 8
        colSMRGroupeDeDestFrame2GrilleDEST_REF_ID.Width = 134
        '
        'colSMRGroupeDeDestFrame2GrilleID_DEST
        '
        colSMRGroupeDeDestFrame2GrilleID_DEST.Caption = "ID_DEST"
        colSMRGroupeDeDestFrame2GrilleID_DEST.FieldName = "ID_DEST"
        ' No Visible = True is set here, so this column stays out of the view while its value
        ' remains available per row.
        colSMRGroupeDeDestFrame2GrilleID_DEST.Name = "colSMRGroupeDeDestFrame2GrilleID_DEST"
        colSMRGroupeDeDestFrame2GrilleID_DEST.OptionsColumn.AllowEdit = False
        colSMRGroupeDeDestFrame2GrilleID_DEST.OptionsColumn.AllowFocus = False
        colSMRGroupeDeDestFrame2GrilleID_DEST.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSMRGroupeDeDestFrame2GrilleID_DEST.OptionsColumn.AllowIncrementalSearch = False
        colSMRGroupeDeDestFrame2GrilleID_DEST.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSMRGroupeDeDestFrame2GrilleID_DEST.OptionsColumn.AllowMove = False
        colSMRGroupeDeDestFrame2GrilleID_DEST.OptionsColumn.AllowSize = False
        colSMRGroupeDeDestFrame2GrilleID_DEST.OptionsColumn.FixedWidth = True
        colSMRGroupeDeDestFrame2GrilleID_DEST.OptionsColumn.ReadOnly = True
        colSMRGroupeDeDestFrame2GrilleID_DEST.OptionsColumn.ShowCaption = False
        colSMRGroupeDeDestFrame2GrilleID_DEST.OptionsColumn.ShowInCustomizationForm = False
        '
        'colSMRGroupeDeDestFrame2GrilleDOD_CODE
        '
        colSMRGroupeDeDestFrame2GrilleDOD_CODE.Caption = "DOD_CODE"
        ' DOD_CODE follows the same hidden, locked pattern as IDLIGNE. Unlike IDLIGNE, it declares
        ' no UnboundType.
        colSMRGroupeDeDestFrame2GrilleDOD_CODE.FieldName = "DOD_CODE"
        colSMRGroupeDeDestFrame2GrilleDOD_CODE.Name = "colSMRGroupeDeDestFrame2GrilleDOD_CODE"
        colSMRGroupeDeDestFrame2GrilleDOD_CODE.OptionsColumn.AllowEdit = False
        colSMRGroupeDeDestFrame2GrilleDOD_CODE.OptionsColumn.AllowFocus = False
        colSMRGroupeDeDestFrame2GrilleDOD_CODE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSMRGroupeDeDestFrame2GrilleDOD_CODE.OptionsColumn.AllowIncrementalSearch = False
        colSMRGroupeDeDestFrame2GrilleDOD_CODE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSMRGroupeDeDestFrame2GrilleDOD_CODE.OptionsColumn.AllowMove = False
        colSMRGroupeDeDestFrame2GrilleDOD_CODE.OptionsColumn.AllowSize = False
        colSMRGroupeDeDestFrame2GrilleDOD_CODE.OptionsColumn.FixedWidth = True
        colSMRGroupeDeDestFrame2GrilleDOD_CODE.OptionsColumn.ReadOnly = True
        colSMRGroupeDeDestFrame2GrilleDOD_CODE.OptionsColumn.ShowCaption = False
        colSMRGroupeDeDestFrame2GrilleDOD_CODE.OptionsColumn.ShowInCustomizationForm = False
        '
        'colSMRGroupeDeDestFrame2GrilleDRE_REPERE
        '
        colSMRGroupeDeDestFrame2GrilleDRE_REPERE.Caption = "DRE_REPERE"
        ' DRE_REPERE is configured like the other hidden technical columns and is reachable only
        ' by FieldName.
        colSMRGroupeDeDestFrame2GrilleDRE_REPERE.FieldName = "DRE_REPERE"
        colSMRGroupeDeDestFrame2GrilleDRE_REPERE.Name = "colSMRGroupeDeDestFrame2GrilleDRE_REPERE"
        colSMRGroupeDeDestFrame2GrilleDRE_REPERE.OptionsColumn.AllowEdit = False
        colSMRGroupeDeDestFrame2GrilleDRE_REPERE.OptionsColumn.AllowFocus = False
        colSMRGroupeDeDestFrame2GrilleDRE_REPERE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSMRGroupeDeDestFrame2GrilleDRE_REPERE.OptionsColumn.AllowIncrementalSearch = False
        colSMRGroupeDeDestFrame2GrilleDRE_REPERE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSMRGroupeDeDestFrame2GrilleDRE_REPERE.OptionsColumn.AllowMove = False
        colSMRGroupeDeDestFrame2GrilleDRE_REPERE.OptionsColumn.AllowSize = False
        colSMRGroupeDeDestFrame2GrilleDRE_REPERE.OptionsColumn.FixedWidth = True
        colSMRGroupeDeDestFrame2GrilleDRE_REPERE.OptionsColumn.ReadOnly = True
        colSMRGroupeDeDestFrame2GrilleDRE_REPERE.OptionsColumn.ShowCaption = False
        colSMRGroupeDeDestFrame2GrilleDRE_REPERE.OptionsColumn.ShowInCustomizationForm = False
        '
        'colSMRGroupeDeDestFrame2GrilleDEST_AUTO
        '
        colSMRGroupeDeDestFrame2GrilleDEST_AUTO.Caption = "Auto"
        ' DEST_AUTO is one of the visible columns. Its ShowInCustomizationForm flag is set last,
        ' after Width, which has the same effect as setting it earlier.
        colSMRGroupeDeDestFrame2GrilleDEST_AUTO.FieldName = "DEST_AUTO"
        colSMRGroupeDeDestFrame2GrilleDEST_AUTO.MinWidth = 130
        colSMRGroupeDeDestFrame2GrilleDEST_AUTO.Name = "colSMRGroupeDeDestFrame2GrilleDEST_AUTO"
        colSMRGroupeDeDestFrame2GrilleDEST_AUTO.OptionsColumn.AllowEdit = False
        colSMRGroupeDeDestFrame2GrilleDEST_AUTO.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSMRGroupeDeDestFrame2GrilleDEST_AUTO.Visible = True
        colSMRGroupeDeDestFrame2GrilleDEST_AUTO.VisibleIndex = 5
        colSMRGroupeDeDestFrame2GrilleDEST_AUTO.Width = 174
        colSMRGroupeDeDestFrame2GrilleDEST_AUTO.OptionsColumn.ShowInCustomizationForm = False
        '
        'colSMRGroupeDeDestFrame2GrilleID_BANQUE
        '
        colSMRGroupeDeDestFrame2GrilleID_BANQUE.Caption = "ID_BANQUE"
        ' ID_BANQUE is the last hidden column. Its settings match ID_DEST and DOD_CODE exactly.
        colSMRGroupeDeDestFrame2GrilleID_BANQUE.FieldName = "ID_BANQUE"
        colSMRGroupeDeDestFrame2GrilleID_BANQUE.Name = "colSMRGroupeDeDestFrame2GrilleID_BANQUE"
        colSMRGroupeDeDestFrame2GrilleID_BANQUE.OptionsColumn.AllowEdit = False
        colSMRGroupeDeDestFrame2GrilleID_BANQUE.OptionsColumn.AllowFocus = False
        colSMRGroupeDeDestFrame2GrilleID_BANQUE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSMRGroupeDeDestFrame2GrilleID_BANQUE.OptionsColumn.AllowIncrementalSearch = False
        colSMRGroupeDeDestFrame2GrilleID_BANQUE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSMRGroupeDeDestFrame2GrilleID_BANQUE.OptionsColumn.AllowMove = False
        colSMRGroupeDeDestFrame2GrilleID_BANQUE.OptionsColumn.AllowSize = False
        colSMRGroupeDeDestFrame2GrilleID_BANQUE.OptionsColumn.FixedWidth = True
        colSMRGroupeDeDestFrame2GrilleID_BANQUE.OptionsColumn.ReadOnly = True
        colSMRGroupeDeDestFrame2GrilleID_BANQUE.OptionsColumn.ShowCaption = False
        colSMRGroupeDeDestFrame2GrilleID_BANQUE.OptionsColumn.ShowInCustomizationForm = False
        '
        'kpFrame2_SMR3
        '
        General.gfrmMainForm.kpFrame2_SMR3.Controls.Add(gcFrame2SMRGroupeDeDest)
        ' EndInit applies all batched settings now that the control sits in the panel. The control
        ' must be ended before the view, in the same order in which they were begun.
        CType(gcFrame2SMRGroupeDeDest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame2SMRGroupeDeDest, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) runs the pending layout immediately, so the docked grid is sized to
        ' the panel before the method returns.
        General.gfrmMainForm.kpFrame2_SMR3.ResumeLayout(True)
    End Sub
#End Region


End Module
