' Builds, at run time, the read-only grid that lists beneficiary transfer lines inside the
' kpFrame2_34 panel of the main form. CreerGrilleVIREUR_GROUPE_BENEF creates a GridControl, its
' GridView and thirteen columns, and stores them in variables declared outside the procedure, so
' other code can bind data to them and read from them. It then configures all of them and adds the
' grid to the panel. The grid and view are wrapped in BeginInit/EndInit, and the panel in
' SuspendLayout/ResumeLayout, so all settings take effect as one batch. Eight columns are shown,
' ordered by VisibleIndex, while five key columns carry row identifiers out of sight.
Partial Module DataGrid1
    ''' <summary>
    ''' Each call builds new objects and reassigns the shared variables. It reads the panel, context
    ''' menu and image collection of gfrmMainForm, so the main form must already exist when this
    ''' runs.
    ''' </summary>
    Public Sub CreerGrilleVIREUR_GROUPE_BENEF()
        ' Control and view are both created before any property is set, because the grid's
        ' MainView and the view's GridControl point at each other.
        gcFrame2VirEuroGroupeDeBenef = New DevExpress.XtraGrid.GridControl
        gvFrame2VirEuroGroupeDeBenef = New DevExpress.XtraGrid.Views.Grid.GridView
        ' All thirteen columns are created up front so they can be added to the view in a single
        ' AddRange call. The sort setting can then refer to one of them before its own properties
        ' are filled in.
        colVirEuroGroupeDeBenefFrame2GrilleID_LIGNE = New DevExpress.XtraGrid.Columns.GridColumn
        colVirEuroGroupeDeBenefFrame2GrilleBENEF_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        colVirEuroGroupeDeBenefFrame2GrilleVIR_RS = New DevExpress.XtraGrid.Columns.GridColumn
        colVirEuroGroupeDeBenefFrame2GrilleBENEF_CODEPAYS = New DevExpress.XtraGrid.Columns.GridColumn
        colVirEuroGroupeDeBenefFrame2GrilleBQE_NOM = New DevExpress.XtraGrid.Columns.GridColumn
        colVirEuroGroupeDeBenefFrame2GrilleVIR_MONTANT = New DevExpress.XtraGrid.Columns.GridColumn
        colVirEuroGroupeDeBenefFrame2GrilleVIR_AGENCE = New DevExpress.XtraGrid.Columns.GridColumn
        colVirEuroGroupeDeBenefFrame2GrilleDOB_IBAN = New DevExpress.XtraGrid.Columns.GridColumn
        colVirEuroGroupeDeBenefFrame2GrilleBENEF_REF_OPE = New DevExpress.XtraGrid.Columns.GridColumn
        colVirEuroGroupeDeBenefFrame2GrilleID_BENEF = New DevExpress.XtraGrid.Columns.GridColumn
        colVirEuroGroupeDeBenefFrame2GrilleDOB_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        colVirEuroGroupeDeBenefFrame2GrilleVIR_REPERE = New DevExpress.XtraGrid.Columns.GridColumn
        colVirEuroGroupeDeBenefFrame2GrilleID_BANQUE = New DevExpress.XtraGrid.Columns.GridColumn

        ' BeginInit defers the grid's internal updates until EndInit, so the many property changes
        ' below are applied together rather than one at a time. Every setting must stay before the
        ' matching EndInit calls at the end.
        CType(gcFrame2VirEuroGroupeDeBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2VirEuroGroupeDeBenef, System.ComponentModel.ISupportInitialize).BeginInit()

        ' Suspending the panel's layout keeps it from repositioning controls while the grid is
        ' docked and added. ResumeLayout(True) at the end performs the pending layout once.
        gfrmMainForm.kpFrame2_34.SuspendLayout()
        ' The main form's menu is assigned by reference, so changes made to that menu object also
        ' show on this grid.
        gcFrame2VirEuroGroupeDeBenef.ContextMenuStrip = gfrmMainForm.cmsGCFrame2
        ' With Dock set to Fill, the panel decides the grid's bounds. The Location and Size below
        ' are only starting values that docking replaces.
        gcFrame2VirEuroGroupeDeBenef.Dock = System.Windows.Forms.DockStyle.Fill
        gcFrame2VirEuroGroupeDeBenef.Location = New System.Drawing.Point(0, 0)
        ' MainView and ViewCollection both name the view. Together with the view's GridControl
        ' property set below, this links control and view in both directions.
        gcFrame2VirEuroGroupeDeBenef.MainView = gvFrame2VirEuroGroupeDeBenef
        gcFrame2VirEuroGroupeDeBenef.Margin = New System.Windows.Forms.Padding(0)
        gcFrame2VirEuroGroupeDeBenef.Name = "gcFrame2VirEuroGroupeDeBenef"
        gcFrame2VirEuroGroupeDeBenef.Size = New System.Drawing.Size(1043, 336)
        gcFrame2VirEuroGroupeDeBenef.TabIndex = 5
        gcFrame2VirEuroGroupeDeBenef.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2VirEuroGroupeDeBenef})
        gvFrame2VirEuroGroupeDeBenef.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' Columns join the view in this order, but the on-screen order comes from each
        ' VisibleIndex set below. The five columns that are never made Visible stay out of view
        ' even though they are in the collection.
        gvFrame2VirEuroGroupeDeBenef.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colVirEuroGroupeDeBenefFrame2GrilleID_LIGNE, colVirEuroGroupeDeBenefFrame2GrilleBENEF_CODE, colVirEuroGroupeDeBenefFrame2GrilleVIR_RS, colVirEuroGroupeDeBenefFrame2GrilleBENEF_CODEPAYS, colVirEuroGroupeDeBenefFrame2GrilleBQE_NOM, colVirEuroGroupeDeBenefFrame2GrilleVIR_MONTANT, colVirEuroGroupeDeBenefFrame2GrilleVIR_AGENCE, colVirEuroGroupeDeBenefFrame2GrilleDOB_IBAN, colVirEuroGroupeDeBenefFrame2GrilleBENEF_REF_OPE, colVirEuroGroupeDeBenefFrame2GrilleID_BENEF, colVirEuroGroupeDeBenefFrame2GrilleDOB_CODE, colVirEuroGroupeDeBenefFrame2GrilleVIR_REPERE, colVirEuroGroupeDeBenefFrame2GrilleID_BANQUE})
        ' Row-focus drawing, combined with EnableAppearanceFocusedCell = False, highlights the
        ' whole focused row instead of a single cell.
        gvFrame2VirEuroGroupeDeBenef.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        gvFrame2VirEuroGroupeDeBenef.GridControl = gcFrame2VirEuroGroupeDeBenef
        ' The image collection is shared with the main form, so any image index used by this view
        ' refers to entries in icGrilles.
        gvFrame2VirEuroGroupeDeBenef.Images = gfrmMainForm.icGrilles
        gvFrame2VirEuroGroupeDeBenef.Name = "gvFrame2VirEuroGroupeDeBenef"
        ' This text appears only where the view displays its new item row; no setting in this
        ' procedure turns that row on.
        gvFrame2VirEuroGroupeDeBenef.NewItemRowText = "Aucun élément n'est sélectionné"
        ' Incremental search lets typing jump to a matching row. The hidden key columns switch it
        ' off for themselves below.
        gvFrame2VirEuroGroupeDeBenef.OptionsBehavior.AllowIncrementalSearch = True
        ' Editable = False makes the whole view read-only regardless of column options. The
        ' per-column AllowEdit and ReadOnly flags repeat this, so making a column editable would
        ' need both levels changed.
        gvFrame2VirEuroGroupeDeBenef.OptionsBehavior.Editable = False
        ' When a layout saved under a different LayoutVersion is restored, the grid raises its
        ' layout-upgrade event. Raising this value after changing the columns is what lets old
        ' saved layouts be told apart.
        gvFrame2VirEuroGroupeDeBenef.OptionsLayout.LayoutVersion = "1"
        gvFrame2VirEuroGroupeDeBenef.OptionsSelection.EnableAppearanceFocusedCell = False
        ' Several rows can be selected at once, so code acting on the selection has to handle many
        ' rows, one row or none.
        gvFrame2VirEuroGroupeDeBenef.OptionsSelection.MultiSelect = True
        ' With the group panel hidden and header filtering disabled just below, the list stays
        ' flat and unfiltered. The per-column AllowGroup flags also block grouping through column
        ' menus.
        gvFrame2VirEuroGroupeDeBenef.OptionsView.ShowGroupPanel = False
        gvFrame2VirEuroGroupeDeBenef.OptionsView.ShowIndicator = False
        gvFrame2VirEuroGroupeDeBenef.OptionsCustomization.AllowFilter = False
        gvFrame2VirEuroGroupeDeBenef.PaintStyleName = "Skin"
        ' Rows start sorted ascending by beneficiary code. If those values are strings, the
        ' comparison is textual: B2, A7 and A10 display as A10, A7, B2, because the character 1
        ' sorts before 7.
        gvFrame2VirEuroGroupeDeBenef.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colVirEuroGroupeDeBenefFrame2GrilleBENEF_CODE, DevExpress.Data.ColumnSortOrder.Ascending)})
        ' The caption is only drawn if the view's caption display is enabled, which this procedure
        ' does not do.
        gvFrame2VirEuroGroupeDeBenef.ViewCaption = "Portefeuille"
        ' ID_LIGNE is a hidden key column. It cannot be focused, moved, resized, searched or
        ' grouped, has no caption, and is left out of the customization form. The user has no way
        ' to show it, yet code can still read its value by field name.
        colVirEuroGroupeDeBenefFrame2GrilleID_LIGNE.Caption = "ID_LIGNE"
        colVirEuroGroupeDeBenefFrame2GrilleID_LIGNE.FieldName = "ID_LIGNE"
        ' Column names identify columns when layouts are saved and restored, so they must stay
        ' unique and unchanged for saved layouts to map back to them.
        colVirEuroGroupeDeBenefFrame2GrilleID_LIGNE.Name = "colVirEuroGroupeDeBenefFrame2GrilleID_LIGNE"
        colVirEuroGroupeDeBenefFrame2GrilleID_LIGNE.OptionsColumn.AllowEdit = False
        colVirEuroGroupeDeBenefFrame2GrilleID_LIGNE.OptionsColumn.AllowFocus = False
        colVirEuroGroupeDeBenefFrame2GrilleID_LIGNE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirEuroGroupeDeBenefFrame2GrilleID_LIGNE.OptionsColumn.AllowIncrementalSearch = False
        colVirEuroGroupeDeBenefFrame2GrilleID_LIGNE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirEuroGroupeDeBenefFrame2GrilleID_LIGNE.OptionsColumn.AllowMove = False
        colVirEuroGroupeDeBenefFrame2GrilleID_LIGNE.OptionsColumn.AllowSize = False
        colVirEuroGroupeDeBenefFrame2GrilleID_LIGNE.OptionsColumn.FixedWidth = True
        colVirEuroGroupeDeBenefFrame2GrilleID_LIGNE.OptionsColumn.ReadOnly = True
        colVirEuroGroupeDeBenefFrame2GrilleID_LIGNE.OptionsColumn.ShowCaption = False
        colVirEuroGroupeDeBenefFrame2GrilleID_LIGNE.OptionsColumn.ShowInCustomizationForm = False
        ' UnboundType declares the value type the grid uses for the column: Integer here, String
        ' for the text columns and Decimal for the amount.
        colVirEuroGroupeDeBenefFrame2GrilleID_LIGNE.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        ' Left alignment is stated explicitly for the code column, matching the other text
        ' columns.
        colVirEuroGroupeDeBenefFrame2GrilleBENEF_CODE.AppearanceCell.Options.UseTextOptions = True
        colVirEuroGroupeDeBenefFrame2GrilleBENEF_CODE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colVirEuroGroupeDeBenefFrame2GrilleBENEF_CODE.Caption = "Code bénéficiaire"
        colVirEuroGroupeDeBenefFrame2GrilleBENEF_CODE.FieldName = "BENEF_CODE"
        ' MinWidth is the floor to which a column can be shrunk. The minimums of the eight visible
        ' columns add up to 750 pixels.
        colVirEuroGroupeDeBenefFrame2GrilleBENEF_CODE.MinWidth = 110
        colVirEuroGroupeDeBenefFrame2GrilleBENEF_CODE.Name = "colVirEuroGroupeDeBenefFrame2GrilleBENEF_CODE"
        colVirEuroGroupeDeBenefFrame2GrilleBENEF_CODE.OptionsColumn.AllowEdit = False
        colVirEuroGroupeDeBenefFrame2GrilleBENEF_CODE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colVirEuroGroupeDeBenefFrame2GrilleBENEF_CODE.Visible = True
        colVirEuroGroupeDeBenefFrame2GrilleBENEF_CODE.VisibleIndex = 0
        ' The visible widths total 192+174+80+123+132+209+219+134 = 1263, which is more than the
        ' 1043 design width. With the view's default automatic column width they act as
        ' proportions, so this column gets about 192/1263 of 1043, roughly 159 pixels.
        colVirEuroGroupeDeBenefFrame2GrilleBENEF_CODE.Width = 192
        colVirEuroGroupeDeBenefFrame2GrilleVIR_RS.Caption = "Nom ou raison sociale"
        colVirEuroGroupeDeBenefFrame2GrilleVIR_RS.FieldName = "VIR_RS"
        colVirEuroGroupeDeBenefFrame2GrilleVIR_RS.MinWidth = 130
        colVirEuroGroupeDeBenefFrame2GrilleVIR_RS.Name = "colVirEuroGroupeDeBenefFrame2GrilleVIR_RS"
        colVirEuroGroupeDeBenefFrame2GrilleVIR_RS.OptionsColumn.AllowEdit = False
        colVirEuroGroupeDeBenefFrame2GrilleVIR_RS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colVirEuroGroupeDeBenefFrame2GrilleVIR_RS.Visible = True
        colVirEuroGroupeDeBenefFrame2GrilleVIR_RS.VisibleIndex = 1
        colVirEuroGroupeDeBenefFrame2GrilleVIR_RS.Width = 174
        colVirEuroGroupeDeBenefFrame2GrilleBENEF_CODEPAYS.Caption = "Code pays"
        colVirEuroGroupeDeBenefFrame2GrilleBENEF_CODEPAYS.FieldName = "BENEF_CODEPAYS"
        colVirEuroGroupeDeBenefFrame2GrilleBENEF_CODEPAYS.MinWidth = 80
        colVirEuroGroupeDeBenefFrame2GrilleBENEF_CODEPAYS.Name = "colVirEuroGroupeDeBenefFrame2GrilleBENEF_CODEPAYS"
        colVirEuroGroupeDeBenefFrame2GrilleBENEF_CODEPAYS.OptionsColumn.AllowEdit = False
        ' Grouping and cell merging are disabled for the country code, in addition to the hidden
        ' group panel. Adjacent rows with the same country therefore still show separate cells.
        colVirEuroGroupeDeBenefFrame2GrilleBENEF_CODEPAYS.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirEuroGroupeDeBenefFrame2GrilleBENEF_CODEPAYS.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirEuroGroupeDeBenefFrame2GrilleBENEF_CODEPAYS.OptionsColumn.ReadOnly = True
        colVirEuroGroupeDeBenefFrame2GrilleBENEF_CODEPAYS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colVirEuroGroupeDeBenefFrame2GrilleBENEF_CODEPAYS.Visible = True
        colVirEuroGroupeDeBenefFrame2GrilleBENEF_CODEPAYS.VisibleIndex = 2
        colVirEuroGroupeDeBenefFrame2GrilleBENEF_CODEPAYS.Width = 80
        colVirEuroGroupeDeBenefFrame2GrilleBQE_NOM.Caption = "Banque"
        colVirEuroGroupeDeBenefFrame2GrilleBQE_NOM.FieldName = "BQE_NOM"
        colVirEuroGroupeDeBenefFrame2GrilleBQE_NOM.MinWidth = 65
        colVirEuroGroupeDeBenefFrame2GrilleBQE_NOM.Name = "colVirEuroGroupeDeBenefFrame2GrilleBQE_NOM"
        colVirEuroGroupeDeBenefFrame2GrilleBQE_NOM.OptionsColumn.AllowEdit = False
        colVirEuroGroupeDeBenefFrame2GrilleBQE_NOM.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirEuroGroupeDeBenefFrame2GrilleBQE_NOM.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirEuroGroupeDeBenefFrame2GrilleBQE_NOM.OptionsColumn.ReadOnly = True
        colVirEuroGroupeDeBenefFrame2GrilleBQE_NOM.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colVirEuroGroupeDeBenefFrame2GrilleBQE_NOM.Visible = True
        colVirEuroGroupeDeBenefFrame2GrilleBQE_NOM.VisibleIndex = 3
        colVirEuroGroupeDeBenefFrame2GrilleBQE_NOM.Width = 123
        ' Cell text and header text are both right-aligned, so digits and the caption line up on
        ' the same edge.
        colVirEuroGroupeDeBenefFrame2GrilleVIR_MONTANT.AppearanceCell.Options.UseTextOptions = True
        colVirEuroGroupeDeBenefFrame2GrilleVIR_MONTANT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colVirEuroGroupeDeBenefFrame2GrilleVIR_MONTANT.AppearanceHeader.Options.UseTextOptions = True
        colVirEuroGroupeDeBenefFrame2GrilleVIR_MONTANT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colVirEuroGroupeDeBenefFrame2GrilleVIR_MONTANT.Caption = "Montant (EUR)"
        ' The standard "n" format adds group separators and the culture's default decimals. For
        ' example, 1234.5 shows as 1,234.50 under en-US and as 1 234,50 under fr-FR.
        colVirEuroGroupeDeBenefFrame2GrilleVIR_MONTANT.DisplayFormat.FormatString = "n"
        colVirEuroGroupeDeBenefFrame2GrilleVIR_MONTANT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colVirEuroGroupeDeBenefFrame2GrilleVIR_MONTANT.FieldName = "VIR_MONTANT"
        colVirEuroGroupeDeBenefFrame2GrilleVIR_MONTANT.MinWidth = 100
        colVirEuroGroupeDeBenefFrame2GrilleVIR_MONTANT.Name = "colVirEuroGroupeDeBenefFrame2GrilleVIR_MONTANT"
        colVirEuroGroupeDeBenefFrame2GrilleVIR_MONTANT.OptionsColumn.AllowEdit = False
        colVirEuroGroupeDeBenefFrame2GrilleVIR_MONTANT.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        ' The amount column cannot be dragged to another position, though other visible columns
        ' can.
        colVirEuroGroupeDeBenefFrame2GrilleVIR_MONTANT.OptionsColumn.AllowMove = False
        colVirEuroGroupeDeBenefFrame2GrilleVIR_MONTANT.OptionsColumn.ReadOnly = True
        ' Decimal holds amounts in base ten, so values such as 0.10 are stored exactly rather than
        ' approximated as with Double.
        colVirEuroGroupeDeBenefFrame2GrilleVIR_MONTANT.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        colVirEuroGroupeDeBenefFrame2GrilleVIR_MONTANT.Visible = True
        colVirEuroGroupeDeBenefFrame2GrilleVIR_MONTANT.VisibleIndex = 4
        colVirEuroGroupeDeBenefFrame2GrilleVIR_MONTANT.Width = 132
        colVirEuroGroupeDeBenefFrame2GrilleVIR_AGENCE.Caption = "Libellé compte bancaire"
        colVirEuroGroupeDeBenefFrame2GrilleVIR_AGENCE.FieldName = "VIR_AGENCE"
        colVirEuroGroupeDeBenefFrame2GrilleVIR_AGENCE.MinWidth = 140
        colVirEuroGroupeDeBenefFrame2GrilleVIR_AGENCE.Name = "colVirEuroGroupeDeBenefFrame2GrilleVIR_AGENCE"
        colVirEuroGroupeDeBenefFrame2GrilleVIR_AGENCE.OptionsColumn.AllowEdit = False
        colVirEuroGroupeDeBenefFrame2GrilleVIR_AGENCE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirEuroGroupeDeBenefFrame2GrilleVIR_AGENCE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirEuroGroupeDeBenefFrame2GrilleVIR_AGENCE.OptionsColumn.ReadOnly = True
        ' This column is visible but absent from the customization form. Once a user hides it,
        ' that form offers no way to bring it back.
        colVirEuroGroupeDeBenefFrame2GrilleVIR_AGENCE.OptionsColumn.ShowInCustomizationForm = False
        colVirEuroGroupeDeBenefFrame2GrilleVIR_AGENCE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colVirEuroGroupeDeBenefFrame2GrilleVIR_AGENCE.Visible = True
        colVirEuroGroupeDeBenefFrame2GrilleVIR_AGENCE.VisibleIndex = 5
        colVirEuroGroupeDeBenefFrame2GrilleVIR_AGENCE.Width = 209
        colVirEuroGroupeDeBenefFrame2GrilleDOB_IBAN.Caption = "IBAN"
        colVirEuroGroupeDeBenefFrame2GrilleDOB_IBAN.FieldName = "DOB_IBAN"
        ' The IBAN column can shrink to 50 pixels, far below its 219 starting width, so long IBANs
        ' may be cut off when the grid is narrow.
        colVirEuroGroupeDeBenefFrame2GrilleDOB_IBAN.MinWidth = 50
        colVirEuroGroupeDeBenefFrame2GrilleDOB_IBAN.Name = "colVirEuroGroupeDeBenefFrame2GrilleDOB_IBAN"
        colVirEuroGroupeDeBenefFrame2GrilleDOB_IBAN.OptionsColumn.AllowEdit = False
        colVirEuroGroupeDeBenefFrame2GrilleDOB_IBAN.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colVirEuroGroupeDeBenefFrame2GrilleDOB_IBAN.Visible = True
        colVirEuroGroupeDeBenefFrame2GrilleDOB_IBAN.VisibleIndex = 6
        colVirEuroGroupeDeBenefFrame2GrilleDOB_IBAN.Width = 219
        colVirEuroGroupeDeBenefFrame2GrilleBENEF_REF_OPE.Caption = "Référence"
        colVirEuroGroupeDeBenefFrame2GrilleBENEF_REF_OPE.FieldName = "BENEF_REF_OPE"
        colVirEuroGroupeDeBenefFrame2GrilleBENEF_REF_OPE.MinWidth = 75
        colVirEuroGroupeDeBenefFrame2GrilleBENEF_REF_OPE.Name = "colVirEuroGroupeDeBenefFrame2GrilleBENEF_REF_OPE"
        colVirEuroGroupeDeBenefFrame2GrilleBENEF_REF_OPE.OptionsColumn.AllowEdit = False
        colVirEuroGroupeDeBenefFrame2GrilleBENEF_REF_OPE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirEuroGroupeDeBenefFrame2GrilleBENEF_REF_OPE.OptionsColumn.ReadOnly = True
        colVirEuroGroupeDeBenefFrame2GrilleBENEF_REF_OPE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colVirEuroGroupeDeBenefFrame2GrilleBENEF_REF_OPE.Visible = True
        colVirEuroGroupeDeBenefFrame2GrilleBENEF_REF_OPE.VisibleIndex = 7
        colVirEuroGroupeDeBenefFrame2GrilleBENEF_REF_OPE.Width = 134
        ' ID_BENEF gets the same hidden-key options as ID_LIGNE but no UnboundType, so its value
        ' type is left to the grid and the bound data.
        colVirEuroGroupeDeBenefFrame2GrilleID_BENEF.Caption = "ID_BENEF"
        colVirEuroGroupeDeBenefFrame2GrilleID_BENEF.FieldName = "ID_BENEF"
        colVirEuroGroupeDeBenefFrame2GrilleID_BENEF.Name = "colVirEuroGroupeDeBenefFrame2GrilleID_BENEF"
        colVirEuroGroupeDeBenefFrame2GrilleID_BENEF.OptionsColumn.AllowEdit = False
        colVirEuroGroupeDeBenefFrame2GrilleID_BENEF.OptionsColumn.AllowFocus = False
        colVirEuroGroupeDeBenefFrame2GrilleID_BENEF.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirEuroGroupeDeBenefFrame2GrilleID_BENEF.OptionsColumn.AllowIncrementalSearch = False
        colVirEuroGroupeDeBenefFrame2GrilleID_BENEF.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirEuroGroupeDeBenefFrame2GrilleID_BENEF.OptionsColumn.AllowMove = False
        colVirEuroGroupeDeBenefFrame2GrilleID_BENEF.OptionsColumn.AllowSize = False
        colVirEuroGroupeDeBenefFrame2GrilleID_BENEF.OptionsColumn.FixedWidth = True
        colVirEuroGroupeDeBenefFrame2GrilleID_BENEF.OptionsColumn.ReadOnly = True
        colVirEuroGroupeDeBenefFrame2GrilleID_BENEF.OptionsColumn.ShowCaption = False
        colVirEuroGroupeDeBenefFrame2GrilleID_BENEF.OptionsColumn.ShowInCustomizationForm = False
        ' DOB_CODE is another hidden, unfocusable key column with no declared type, readable only
        ' through code.
        colVirEuroGroupeDeBenefFrame2GrilleDOB_CODE.Caption = "DOB_CODE"
        colVirEuroGroupeDeBenefFrame2GrilleDOB_CODE.FieldName = "DOB_CODE"
        colVirEuroGroupeDeBenefFrame2GrilleDOB_CODE.Name = "colVirEuroGroupeDeBenefFrame2GrilleDOB_CODE"
        colVirEuroGroupeDeBenefFrame2GrilleDOB_CODE.OptionsColumn.AllowEdit = False
        colVirEuroGroupeDeBenefFrame2GrilleDOB_CODE.OptionsColumn.AllowFocus = False
        colVirEuroGroupeDeBenefFrame2GrilleDOB_CODE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirEuroGroupeDeBenefFrame2GrilleDOB_CODE.OptionsColumn.AllowIncrementalSearch = False
        colVirEuroGroupeDeBenefFrame2GrilleDOB_CODE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirEuroGroupeDeBenefFrame2GrilleDOB_CODE.OptionsColumn.AllowMove = False
        colVirEuroGroupeDeBenefFrame2GrilleDOB_CODE.OptionsColumn.AllowSize = False
        colVirEuroGroupeDeBenefFrame2GrilleDOB_CODE.OptionsColumn.FixedWidth = True
        colVirEuroGroupeDeBenefFrame2GrilleDOB_CODE.OptionsColumn.ReadOnly = True
        colVirEuroGroupeDeBenefFrame2GrilleDOB_CODE.OptionsColumn.ShowCaption = False
        colVirEuroGroupeDeBenefFrame2GrilleDOB_CODE.OptionsColumn.ShowInCustomizationForm = False
        ' VIR_REPERE follows the same hidden-key pattern; nothing in this procedure displays it.
        colVirEuroGroupeDeBenefFrame2GrilleVIR_REPERE.Caption = "VIR_REPERE"
        colVirEuroGroupeDeBenefFrame2GrilleVIR_REPERE.FieldName = "VIR_REPERE"
        colVirEuroGroupeDeBenefFrame2GrilleVIR_REPERE.Name = "colVirEuroGroupeDeBenefFrame2GrilleVIR_REPERE"
        colVirEuroGroupeDeBenefFrame2GrilleVIR_REPERE.OptionsColumn.AllowEdit = False
        colVirEuroGroupeDeBenefFrame2GrilleVIR_REPERE.OptionsColumn.AllowFocus = False
        colVirEuroGroupeDeBenefFrame2GrilleVIR_REPERE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirEuroGroupeDeBenefFrame2GrilleVIR_REPERE.OptionsColumn.AllowIncrementalSearch = False
        colVirEuroGroupeDeBenefFrame2GrilleVIR_REPERE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirEuroGroupeDeBenefFrame2GrilleVIR_REPERE.OptionsColumn.AllowMove = False
        colVirEuroGroupeDeBenefFrame2GrilleVIR_REPERE.OptionsColumn.AllowSize = False
        colVirEuroGroupeDeBenefFrame2GrilleVIR_REPERE.OptionsColumn.FixedWidth = True
        colVirEuroGroupeDeBenefFrame2GrilleVIR_REPERE.OptionsColumn.ReadOnly = True
        colVirEuroGroupeDeBenefFrame2GrilleVIR_REPERE.OptionsColumn.ShowCaption = False
        colVirEuroGroupeDeBenefFrame2GrilleVIR_REPERE.OptionsColumn.ShowInCustomizationForm = False
        ' ID_BANQUE completes the five hidden columns: no caption, no customization entry and no
        ' visible index.
        colVirEuroGroupeDeBenefFrame2GrilleID_BANQUE.Caption = "ID_BANQUE"
        colVirEuroGroupeDeBenefFrame2GrilleID_BANQUE.FieldName = "ID_BANQUE"
        colVirEuroGroupeDeBenefFrame2GrilleID_BANQUE.Name = "colVirEuroGroupeDeBenefFrame2GrilleID_BANQUE"
        colVirEuroGroupeDeBenefFrame2GrilleID_BANQUE.OptionsColumn.AllowEdit = False
        colVirEuroGroupeDeBenefFrame2GrilleID_BANQUE.OptionsColumn.AllowFocus = False
        colVirEuroGroupeDeBenefFrame2GrilleID_BANQUE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirEuroGroupeDeBenefFrame2GrilleID_BANQUE.OptionsColumn.AllowIncrementalSearch = False
        colVirEuroGroupeDeBenefFrame2GrilleID_BANQUE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirEuroGroupeDeBenefFrame2GrilleID_BANQUE.OptionsColumn.AllowMove = False
        colVirEuroGroupeDeBenefFrame2GrilleID_BANQUE.OptionsColumn.AllowSize = False
        colVirEuroGroupeDeBenefFrame2GrilleID_BANQUE.OptionsColumn.FixedWidth = True
        colVirEuroGroupeDeBenefFrame2GrilleID_BANQUE.OptionsColumn.ReadOnly = True
        colVirEuroGroupeDeBenefFrame2GrilleID_BANQUE.OptionsColumn.ShowCaption = False
        colVirEuroGroupeDeBenefFrame2GrilleID_BANQUE.OptionsColumn.ShowInCustomizationForm = False


        ' The grid becomes a child of the panel before EndInit, so it gets its parent while
        ' initialization is still deferred and is docked once layout resumes.
        gfrmMainForm.kpFrame2_34.Controls.Add(gcFrame2VirEuroGroupeDeBenef)
        ' EndInit, on the control and then on the view, applies the deferred settings. Each pairs
        ' with a BeginInit above, and both must run or the grid stays in its initializing state.
        CType(gcFrame2VirEuroGroupeDeBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame2VirEuroGroupeDeBenef, System.ComponentModel.ISupportInitialize).EndInit()
        ' Passing True makes the panel lay out its children immediately, so the docked grid fills
        ' the panel before it is first shown.
        gfrmMainForm.kpFrame2_34.ResumeLayout(True)
    End Sub
End Module
