' Builds the grid that lists beneficiary transfer rows at runtime and docks it into the main
' form's panel kpFrame2_23. The module-level WithEvents fields hold the grid control, its single
' GridView and eleven columns, so other parts of the DataGrid1 module can reach them and attach
' Handles clauses. They stay Nothing until CreerGrilleVIR_GROUPE_BENEF runs, so that method must
' be called before any code uses them. The method creates every object, configures them between
' BeginInit/EndInit and SuspendLayout/ResumeLayout, and sets up seven visible columns and four
' hidden ones. Only then does it add the control to the panel, and each call builds fresh
' instances.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraGrid.Menu
Imports DevExpress.Data

Partial Module DataGrid1

#Region "Déclaration des variables"
	''' <summary>
	''' Grid control placed in kpFrame2_23. It is Nothing until CreerGrilleVIR_GROUPE_BENEF assigns
	''' it.
	''' </summary>
	Friend WithEvents gcFrame2VirGroupesDeBenef As DevExpress.XtraGrid.GridControl
	''' <summary>
	''' The only view of gcFrame2VirGroupesDeBenef, set as its MainView. Selection, sorting and cell
	''' reads go through this object.
	''' </summary>
	Friend WithEvents gvFrame2VirGroupesDeBenef As DevExpress.XtraGrid.Views.Grid.GridView

	''' <summary>
	''' One field per column. Every FieldName equals the column suffix, and other code refers to the
	''' columns by those names.
	''' </summary>
	Friend WithEvents colVirGroupesDeBenefFrame2GrilleID_LIGNE As DevExpress.XtraGrid.Columns.GridColumn
	Friend WithEvents colVirGroupesDeBenefFrame2GrilleBENEF_CODE As DevExpress.XtraGrid.Columns.GridColumn
	Friend WithEvents colVirGroupesDeBenefFrame2GrilleVIR_RS As DevExpress.XtraGrid.Columns.GridColumn
	Friend WithEvents colVirGroupesDeBenefFrame2GrilleVIR_MONTANT As DevExpress.XtraGrid.Columns.GridColumn
	Friend WithEvents colVirGroupesDeBenefFrame2GrilleVIR_AGENCE As DevExpress.XtraGrid.Columns.GridColumn
	Friend WithEvents colVirGroupesDeBenefFrame2GrilleRIB As DevExpress.XtraGrid.Columns.GridColumn
	Friend WithEvents colVirGroupesDeBenefFrame2GrilleVIR_LIBELLE As DevExpress.XtraGrid.Columns.GridColumn
	Friend WithEvents colVirGroupesDeBenefFrame2GrilleVIR_REF As DevExpress.XtraGrid.Columns.GridColumn
	Friend WithEvents colVirGroupesDeBenefFrame2GrilleID_BENEF As DevExpress.XtraGrid.Columns.GridColumn
	Friend WithEvents colVirGroupesDeBenefFrame2GrilleDOS_CODE As DevExpress.XtraGrid.Columns.GridColumn
	Friend WithEvents colVirGroupesDeBenefFrame2GrilleVIR_REPERE As DevExpress.XtraGrid.Columns.GridColumn

#End Region

#Region "Création des contrôles"

#Region "CreerGrilleVIR_GROUPE_BENEF"

	''' <summary>
	''' Creates and configures the grid, view and columns, then docks the grid into
	''' gfrmMainForm.kpFrame2_23. gfrmMainForm, its panel and its context menu must already exist,
	''' or the calls on them fail.
	''' </summary>
	Public Sub CreerGrilleVIR_GROUPE_BENEF()

		'
		'gcFrame2VirGroupesDeBenef
		'
		gcFrame2VirGroupesDeBenef = New DevExpress.XtraGrid.GridControl()
		gvFrame2VirGroupesDeBenef = New DevExpress.XtraGrid.Views.Grid.GridView()

		' Columns are created here but shown by VisibleIndex, not by their order in the AddRange
		' array further down.
		colVirGroupesDeBenefFrame2GrilleID_LIGNE = New DevExpress.XtraGrid.Columns.GridColumn()
		colVirGroupesDeBenefFrame2GrilleBENEF_CODE = New DevExpress.XtraGrid.Columns.GridColumn()
		colVirGroupesDeBenefFrame2GrilleVIR_RS = New DevExpress.XtraGrid.Columns.GridColumn()
		colVirGroupesDeBenefFrame2GrilleVIR_MONTANT = New DevExpress.XtraGrid.Columns.GridColumn()
		colVirGroupesDeBenefFrame2GrilleVIR_AGENCE = New DevExpress.XtraGrid.Columns.GridColumn()
		colVirGroupesDeBenefFrame2GrilleRIB = New DevExpress.XtraGrid.Columns.GridColumn()
		colVirGroupesDeBenefFrame2GrilleVIR_LIBELLE = New DevExpress.XtraGrid.Columns.GridColumn()
		colVirGroupesDeBenefFrame2GrilleVIR_REF = New DevExpress.XtraGrid.Columns.GridColumn()
		colVirGroupesDeBenefFrame2GrilleID_BENEF = New DevExpress.XtraGrid.Columns.GridColumn()
		colVirGroupesDeBenefFrame2GrilleDOS_CODE = New DevExpress.XtraGrid.Columns.GridColumn()
		colVirGroupesDeBenefFrame2GrilleVIR_REPERE = New DevExpress.XtraGrid.Columns.GridColumn()

		' BeginInit defers the grid's internal updates while many properties are set. Each call is
		' paired with an EndInit at the end, and skipping one would leave the control in its
		' initializing state.
		CType(gcFrame2VirGroupesDeBenef, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(gvFrame2VirGroupesDeBenef, System.ComponentModel.ISupportInitialize).BeginInit()
		' Suspends the panel's layout so the new child is positioned once, on ResumeLayout,
		' instead of after every property change.
		gfrmMainForm.kpFrame2_23.SuspendLayout()

		' Dock Fill makes the grid take the panel's whole client area, so Location and Size only
		' matter until the first layout pass.
		gcFrame2VirGroupesDeBenef.Dock = System.Windows.Forms.DockStyle.Fill
		gcFrame2VirGroupesDeBenef.Location = New System.Drawing.Point(0, 0)
		' The view must be both MainView and in ViewCollection so the control owns it and draws
		' it.
		gcFrame2VirGroupesDeBenef.MainView = gvFrame2VirGroupesDeBenef
		gcFrame2VirGroupesDeBenef.Margin = New System.Windows.Forms.Padding(0)
		gcFrame2VirGroupesDeBenef.Name = "gcFrame2VirGroupesDeBenef"
		gcFrame2VirGroupesDeBenef.Size = New System.Drawing.Size(1054, 319)
		gcFrame2VirGroupesDeBenef.TabIndex = 3
		gcFrame2VirGroupesDeBenef.ViewCollection.AddRange(CType(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2VirGroupesDeBenef}, DevExpress.XtraGrid.Views.Base.BaseView()))
		' Right-clicking the grid opens the main form's cmsGCFrame2 menu. AllowDrop only lets the
		' control raise drag-and-drop events, and what a drop does depends on the handlers of
		' those events.
		gcFrame2VirGroupesDeBenef.ContextMenuStrip = gfrmMainForm.cmsGCFrame2
		gcFrame2VirGroupesDeBenef.AllowDrop = True
		'
		'gvFrame2VirGroupesDeBenef
		'
		gvFrame2VirGroupesDeBenef.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder

		' All eleven columns join the view. The four without Visible = True stay hidden yet still
		' hold row values that code can read through the view.
		gvFrame2VirGroupesDeBenef.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colVirGroupesDeBenefFrame2GrilleID_LIGNE, colVirGroupesDeBenefFrame2GrilleBENEF_CODE, colVirGroupesDeBenefFrame2GrilleVIR_RS, colVirGroupesDeBenefFrame2GrilleVIR_MONTANT, colVirGroupesDeBenefFrame2GrilleVIR_AGENCE, colVirGroupesDeBenefFrame2GrilleRIB, colVirGroupesDeBenefFrame2GrilleVIR_LIBELLE, colVirGroupesDeBenefFrame2GrilleVIR_REF, colVirGroupesDeBenefFrame2GrilleID_BENEF, colVirGroupesDeBenefFrame2GrilleDOS_CODE, colVirGroupesDeBenefFrame2GrilleVIR_REPERE})
		' Focus is drawn around the whole row, which matches turning off focused-cell appearance
		' below.
		gvFrame2VirGroupesDeBenef.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus

		gvFrame2VirGroupesDeBenef.GridControl = gcFrame2VirGroupesDeBenef
		gvFrame2VirGroupesDeBenef.Name = "gvFrame2VirGroupesDeBenef"
		' This text only shows if a new-item row is enabled on the view, and this method does not
		' enable one.
		gvFrame2VirGroupesDeBenef.NewItemRowText = "Aucun élément n'est sélectionné"
		' Typing jumps to the first row whose focused column starts with the typed text. The
		' hidden key columns opt out of this.
		gvFrame2VirGroupesDeBenef.OptionsBehavior.AllowIncrementalSearch = True
		' Editable False makes the whole view read-only, whatever the per-column AllowEdit
		' settings say.
		gvFrame2VirGroupesDeBenef.OptionsBehavior.Editable = False
		' Tags saved layouts with version "1" so that restoring a layout can detect one saved
		' under another version.
		gvFrame2VirGroupesDeBenef.OptionsLayout.LayoutVersion = "1"
		gvFrame2VirGroupesDeBenef.OptionsSelection.EnableAppearanceFocusedCell = False
		' MultiSelect lets users pick several rows with Ctrl or Shift, so code acting on the
		' selection must handle more than one row.
		gvFrame2VirGroupesDeBenef.OptionsSelection.MultiSelect = True
		' Hides the group panel, the row indicator and the filter UI, keeping the grid a plain
		' list.
		gvFrame2VirGroupesDeBenef.OptionsView.ShowGroupPanel = False
		gvFrame2VirGroupesDeBenef.OptionsView.ShowIndicator = False
		gvFrame2VirGroupesDeBenef.OptionsCustomization.AllowFilter = False

		gvFrame2VirGroupesDeBenef.PaintStyleName = "Skin"

		' Rows start sorted by BENEF_CODE ascending. Since that column is typed as String, "10"
		' sorts before "9".
		gvFrame2VirGroupesDeBenef.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colVirGroupesDeBenefFrame2GrilleBENEF_CODE, DevExpress.Data.ColumnSortOrder.Ascending)})
		' ViewCaption only appears where the view's caption is displayed, such as printing or
		' export.
		gvFrame2VirGroupesDeBenef.ViewCaption = "Portefeuille"

		colVirGroupesDeBenefFrame2GrilleID_LIGNE.Caption = "ID_LIGNE"
		colVirGroupesDeBenefFrame2GrilleID_LIGNE.FieldName = "ID_LIGNE"
		colVirGroupesDeBenefFrame2GrilleID_LIGNE.Name = "colVirGroupesDeBenefFrame2GrilleID_LIGNE"
		colVirGroupesDeBenefFrame2GrilleID_LIGNE.OptionsColumn.AllowEdit = False
		colVirGroupesDeBenefFrame2GrilleID_LIGNE.OptionsColumn.AllowFocus = False
		colVirGroupesDeBenefFrame2GrilleID_LIGNE.OptionsColumn.AllowGroup = DefaultBoolean.False
		colVirGroupesDeBenefFrame2GrilleID_LIGNE.OptionsColumn.AllowIncrementalSearch = False
		colVirGroupesDeBenefFrame2GrilleID_LIGNE.OptionsColumn.AllowMerge = DefaultBoolean.False
		colVirGroupesDeBenefFrame2GrilleID_LIGNE.OptionsColumn.AllowMove = False
		colVirGroupesDeBenefFrame2GrilleID_LIGNE.OptionsColumn.AllowSize = False
		colVirGroupesDeBenefFrame2GrilleID_LIGNE.OptionsColumn.FixedWidth = True
		colVirGroupesDeBenefFrame2GrilleID_LIGNE.OptionsColumn.ReadOnly = True
		colVirGroupesDeBenefFrame2GrilleID_LIGNE.OptionsColumn.ShowCaption = False
		colVirGroupesDeBenefFrame2GrilleID_LIGNE.OptionsColumn.ShowInCustomizationForm = False
		' ID_LIGNE is an integer row key that is never visible and is locked against focus,
		' moving, sizing and the column chooser, so users cannot reveal it.
		colVirGroupesDeBenefFrame2GrilleID_LIGNE.UnboundType = DevExpress.Data.UnboundColumnType.Integer


		colVirGroupesDeBenefFrame2GrilleBENEF_CODE.AppearanceCell.Options.UseTextOptions = True
		' Codes are left aligned, even if some look numeric.
		colVirGroupesDeBenefFrame2GrilleBENEF_CODE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
		colVirGroupesDeBenefFrame2GrilleBENEF_CODE.Caption = "Code bénéficiaire"
		colVirGroupesDeBenefFrame2GrilleBENEF_CODE.FieldName = "BENEF_CODE"
		' MinWidth stops users from shrinking the column below 110 pixels. Width 184 is its
		' starting size.
		colVirGroupesDeBenefFrame2GrilleBENEF_CODE.MinWidth = 110
		colVirGroupesDeBenefFrame2GrilleBENEF_CODE.Name = "colVirGroupesDeBenefFrame2GrilleBENEF_CODE"
		colVirGroupesDeBenefFrame2GrilleBENEF_CODE.OptionsColumn.AllowEdit = False

		' The UnboundType settings mark these columns as unbound with a declared value type, which
		' governs how values are sorted and formatted.
		colVirGroupesDeBenefFrame2GrilleBENEF_CODE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
		colVirGroupesDeBenefFrame2GrilleBENEF_CODE.Visible = True
		colVirGroupesDeBenefFrame2GrilleBENEF_CODE.VisibleIndex = 0
		colVirGroupesDeBenefFrame2GrilleBENEF_CODE.Width = 184

		' Beneficiary name column at visible position 1, right after the code.
		colVirGroupesDeBenefFrame2GrilleVIR_RS.Caption = "Nom ou raison sociale"
		colVirGroupesDeBenefFrame2GrilleVIR_RS.FieldName = "VIR_RS"
		colVirGroupesDeBenefFrame2GrilleVIR_RS.MinWidth = 135
		colVirGroupesDeBenefFrame2GrilleVIR_RS.Name = "colVirGroupesDeBenefFrame2GrilleVIR_RS"
		colVirGroupesDeBenefFrame2GrilleVIR_RS.OptionsColumn.AllowEdit = False
		colVirGroupesDeBenefFrame2GrilleVIR_RS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
		colVirGroupesDeBenefFrame2GrilleVIR_RS.Visible = True
		colVirGroupesDeBenefFrame2GrilleVIR_RS.VisibleIndex = 1
		colVirGroupesDeBenefFrame2GrilleVIR_RS.Width = 200

		colVirGroupesDeBenefFrame2GrilleVIR_MONTANT.AppearanceCell.Options.UseTextOptions = True
		' The amount cells and header are both right aligned so the caption lines up with the
		' digits.
		colVirGroupesDeBenefFrame2GrilleVIR_MONTANT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far

		colVirGroupesDeBenefFrame2GrilleVIR_MONTANT.AppearanceHeader.Options.UseTextOptions = True
		colVirGroupesDeBenefFrame2GrilleVIR_MONTANT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far

		colVirGroupesDeBenefFrame2GrilleVIR_MONTANT.Caption = "Montant (EUR)"
		' Format "n" uses the current culture with group separators and two decimals. For example,
		' 1234.5 shows as "1 234,50" under French settings and "1,234.50" under US English.
		colVirGroupesDeBenefFrame2GrilleVIR_MONTANT.DisplayFormat.FormatString = "n"
		colVirGroupesDeBenefFrame2GrilleVIR_MONTANT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
		colVirGroupesDeBenefFrame2GrilleVIR_MONTANT.FieldName = "VIR_MONTANT"
		colVirGroupesDeBenefFrame2GrilleVIR_MONTANT.MinWidth = 100
		colVirGroupesDeBenefFrame2GrilleVIR_MONTANT.Name = "colVirGroupesDeBenefFrame2GrilleVIR_MONTANT"
		colVirGroupesDeBenefFrame2GrilleVIR_MONTANT.OptionsColumn.AllowEdit = False

		' Decimal typing makes sorting numeric, so 9.00 comes before 10.00, unlike the string
		' columns.
		colVirGroupesDeBenefFrame2GrilleVIR_MONTANT.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
		colVirGroupesDeBenefFrame2GrilleVIR_MONTANT.Visible = True
		colVirGroupesDeBenefFrame2GrilleVIR_MONTANT.VisibleIndex = 2
		colVirGroupesDeBenefFrame2GrilleVIR_MONTANT.Width = 100

		' Although VIR_AGENCE is visible, it is left out of the column chooser and cannot be
		' grouped or merged. Once a user hides it, they cannot bring it back from the chooser.
		colVirGroupesDeBenefFrame2GrilleVIR_AGENCE.Caption = "Libellé du compte bancaire"
		colVirGroupesDeBenefFrame2GrilleVIR_AGENCE.FieldName = "VIR_AGENCE"
		colVirGroupesDeBenefFrame2GrilleVIR_AGENCE.MinWidth = 160
		colVirGroupesDeBenefFrame2GrilleVIR_AGENCE.Name = "colVirGroupesDeBenefFrame2GrilleVIR_AGENCE"
		colVirGroupesDeBenefFrame2GrilleVIR_AGENCE.OptionsColumn.AllowEdit = False
		colVirGroupesDeBenefFrame2GrilleVIR_AGENCE.OptionsColumn.AllowGroup = DefaultBoolean.False
		colVirGroupesDeBenefFrame2GrilleVIR_AGENCE.OptionsColumn.AllowMerge = DefaultBoolean.False
		colVirGroupesDeBenefFrame2GrilleVIR_AGENCE.OptionsColumn.ReadOnly = True
		colVirGroupesDeBenefFrame2GrilleVIR_AGENCE.OptionsColumn.ShowInCustomizationForm = False

		colVirGroupesDeBenefFrame2GrilleVIR_AGENCE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
		colVirGroupesDeBenefFrame2GrilleVIR_AGENCE.Visible = True
		colVirGroupesDeBenefFrame2GrilleVIR_AGENCE.VisibleIndex = 3
		colVirGroupesDeBenefFrame2GrilleVIR_AGENCE.Width = 160

		' RIB shows as given, with no display format. Its 188-pixel width and 50-pixel minimum
		' leave room for long account strings.
		colVirGroupesDeBenefFrame2GrilleRIB.Caption = "RIB"
		colVirGroupesDeBenefFrame2GrilleRIB.FieldName = "RIB"
		colVirGroupesDeBenefFrame2GrilleRIB.MinWidth = 50
		colVirGroupesDeBenefFrame2GrilleRIB.Name = "colVirGroupesDeBenefFrame2GrilleRIB"
		colVirGroupesDeBenefFrame2GrilleRIB.OptionsColumn.AllowEdit = False
		colVirGroupesDeBenefFrame2GrilleRIB.UnboundType = DevExpress.Data.UnboundColumnType.[String]
		colVirGroupesDeBenefFrame2GrilleRIB.Visible = True
		colVirGroupesDeBenefFrame2GrilleRIB.VisibleIndex = 4
		colVirGroupesDeBenefFrame2GrilleRIB.Width = 188

		' Transfer label column at visible position 5.
		colVirGroupesDeBenefFrame2GrilleVIR_LIBELLE.Caption = "Libellé"
		colVirGroupesDeBenefFrame2GrilleVIR_LIBELLE.FieldName = "VIR_LIBELLE"
		colVirGroupesDeBenefFrame2GrilleVIR_LIBELLE.MinWidth = 65
		colVirGroupesDeBenefFrame2GrilleVIR_LIBELLE.Name = "colVirGroupesDeBenefFrame2GrilleVIR_LIBELLE"
		colVirGroupesDeBenefFrame2GrilleVIR_LIBELLE.OptionsColumn.AllowEdit = False
		colVirGroupesDeBenefFrame2GrilleVIR_LIBELLE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
		colVirGroupesDeBenefFrame2GrilleVIR_LIBELLE.Visible = True
		colVirGroupesDeBenefFrame2GrilleVIR_LIBELLE.VisibleIndex = 5
		colVirGroupesDeBenefFrame2GrilleVIR_LIBELLE.Width = 112

		' Transfer reference column, last in visible order at position 6.
		colVirGroupesDeBenefFrame2GrilleVIR_REF.Caption = "Référence"
		colVirGroupesDeBenefFrame2GrilleVIR_REF.FieldName = "VIR_REF"
		colVirGroupesDeBenefFrame2GrilleVIR_REF.MinWidth = 70
		colVirGroupesDeBenefFrame2GrilleVIR_REF.Name = "colVirGroupesDeBenefFrame2GrilleVIR_REF"
		colVirGroupesDeBenefFrame2GrilleVIR_REF.OptionsColumn.AllowEdit = False
		colVirGroupesDeBenefFrame2GrilleVIR_REF.UnboundType = DevExpress.Data.UnboundColumnType.[String]
		colVirGroupesDeBenefFrame2GrilleVIR_REF.Visible = True
		colVirGroupesDeBenefFrame2GrilleVIR_REF.VisibleIndex = 6
		colVirGroupesDeBenefFrame2GrilleVIR_REF.Width = 110

		' ID_BENEF is hidden and locked the same way as ID_LIGNE but typed as String. Comparisons
		' against it must use text, not numbers.
		colVirGroupesDeBenefFrame2GrilleID_BENEF.Caption = "ID_BENEF"
		colVirGroupesDeBenefFrame2GrilleID_BENEF.FieldName = "ID_BENEF"
		colVirGroupesDeBenefFrame2GrilleID_BENEF.Name = "colVirGroupesDeBenefFrame2GrilleID_BENEF"
		colVirGroupesDeBenefFrame2GrilleID_BENEF.OptionsColumn.AllowEdit = False
		colVirGroupesDeBenefFrame2GrilleID_BENEF.OptionsColumn.AllowFocus = False
		colVirGroupesDeBenefFrame2GrilleID_BENEF.OptionsColumn.AllowGroup = DefaultBoolean.False
		colVirGroupesDeBenefFrame2GrilleID_BENEF.OptionsColumn.AllowIncrementalSearch = False
		colVirGroupesDeBenefFrame2GrilleID_BENEF.OptionsColumn.AllowMerge = DefaultBoolean.False
		colVirGroupesDeBenefFrame2GrilleID_BENEF.OptionsColumn.AllowMove = False
		colVirGroupesDeBenefFrame2GrilleID_BENEF.OptionsColumn.AllowSize = False
		colVirGroupesDeBenefFrame2GrilleID_BENEF.OptionsColumn.FixedWidth = True
		colVirGroupesDeBenefFrame2GrilleID_BENEF.OptionsColumn.ReadOnly = True
		colVirGroupesDeBenefFrame2GrilleID_BENEF.OptionsColumn.ShowCaption = False
		colVirGroupesDeBenefFrame2GrilleID_BENEF.OptionsColumn.ShowInCustomizationForm = False
		colVirGroupesDeBenefFrame2GrilleID_BENEF.UnboundType = DevExpress.Data.UnboundColumnType.[String]

		' DOS_CODE is a hidden String column kept on each row for code, with the same lockdown as
		' the other hidden keys.
		colVirGroupesDeBenefFrame2GrilleDOS_CODE.Caption = "DOS_CODE"
		colVirGroupesDeBenefFrame2GrilleDOS_CODE.FieldName = "DOS_CODE"
		colVirGroupesDeBenefFrame2GrilleDOS_CODE.Name = "colVirGroupesDeBenefFrame2GrilleDOS_CODE"
		colVirGroupesDeBenefFrame2GrilleDOS_CODE.OptionsColumn.AllowEdit = False
		colVirGroupesDeBenefFrame2GrilleDOS_CODE.OptionsColumn.AllowFocus = False
		colVirGroupesDeBenefFrame2GrilleDOS_CODE.OptionsColumn.AllowGroup = DefaultBoolean.False
		colVirGroupesDeBenefFrame2GrilleDOS_CODE.OptionsColumn.AllowIncrementalSearch = False
		colVirGroupesDeBenefFrame2GrilleDOS_CODE.OptionsColumn.AllowMerge = DefaultBoolean.False
		colVirGroupesDeBenefFrame2GrilleDOS_CODE.OptionsColumn.AllowMove = False
		colVirGroupesDeBenefFrame2GrilleDOS_CODE.OptionsColumn.AllowSize = False
		colVirGroupesDeBenefFrame2GrilleDOS_CODE.OptionsColumn.FixedWidth = True
		colVirGroupesDeBenefFrame2GrilleDOS_CODE.OptionsColumn.ReadOnly = True
		colVirGroupesDeBenefFrame2GrilleDOS_CODE.OptionsColumn.ShowCaption = False
		colVirGroupesDeBenefFrame2GrilleDOS_CODE.OptionsColumn.ShowInCustomizationForm = False
		colVirGroupesDeBenefFrame2GrilleDOS_CODE.UnboundType = DevExpress.Data.UnboundColumnType.[String]

		' VIR_REPERE is the last hidden String column. Like the others, users cannot show it
		' through the chooser.
		colVirGroupesDeBenefFrame2GrilleVIR_REPERE.Caption = "VIR_REPERE"
		colVirGroupesDeBenefFrame2GrilleVIR_REPERE.FieldName = "VIR_REPERE"
		colVirGroupesDeBenefFrame2GrilleVIR_REPERE.Name = "colVirGroupesDeBenefFrame2GrilleVIR_REPERE"
		colVirGroupesDeBenefFrame2GrilleVIR_REPERE.OptionsColumn.AllowEdit = False
		colVirGroupesDeBenefFrame2GrilleVIR_REPERE.OptionsColumn.AllowFocus = False
		colVirGroupesDeBenefFrame2GrilleVIR_REPERE.OptionsColumn.AllowGroup = DefaultBoolean.False
		colVirGroupesDeBenefFrame2GrilleVIR_REPERE.OptionsColumn.AllowIncrementalSearch = False
		colVirGroupesDeBenefFrame2GrilleVIR_REPERE.OptionsColumn.AllowMerge = DefaultBoolean.False
		colVirGroupesDeBenefFrame2GrilleVIR_REPERE.OptionsColumn.AllowMove = False
		colVirGroupesDeBenefFrame2GrilleVIR_REPERE.OptionsColumn.AllowSize = False
		colVirGroupesDeBenefFrame2GrilleVIR_REPERE.OptionsColumn.FixedWidth = True
		colVirGroupesDeBenefFrame2GrilleVIR_REPERE.OptionsColumn.ReadOnly = True
		colVirGroupesDeBenefFrame2GrilleVIR_REPERE.OptionsColumn.ShowCaption = False
		colVirGroupesDeBenefFrame2GrilleVIR_REPERE.OptionsColumn.ShowInCustomizationForm = False
		colVirGroupesDeBenefFrame2GrilleVIR_REPERE.UnboundType = DevExpress.Data.UnboundColumnType.[String]


		' The grid is added only after it is fully configured. Its Dock Fill takes effect when the
		' panel layout resumes.
		gfrmMainForm.kpFrame2_23.Controls.Add(gcFrame2VirGroupesDeBenef)

		' EndInit runs on the grid and then the view, mirroring the BeginInit calls, and applies
		' the settings made above.
		CType(gcFrame2VirGroupesDeBenef, System.ComponentModel.ISupportInitialize).EndInit()
		CType(gvFrame2VirGroupesDeBenef, System.ComponentModel.ISupportInitialize).EndInit()
		' ResumeLayout(True) performs the pending layout at once, so the grid fills the panel
		' before the method returns.
		gfrmMainForm.kpFrame2_23.ResumeLayout(True)

	End Sub
#End Region

#End Region
End Module
