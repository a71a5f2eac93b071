' Builds a read-only DevExpress grid of beneficiaries at runtime and docks it into the main form's
' panel kpFrame2_SCT4. The grid shows code, name, country, amount, account label, IBAN and
' reference for each row. CreerGrilleSCT_GROUPE_BENEF creates the grid control, its single
' GridView and thirteen columns, and stores them in module-level WithEvents fields that other
' parts of the partial module can reach. All configuration happens between BeginInit/EndInit and
' SuspendLayout/ResumeLayout, so the grid and the panel recalculate once at the end rather than
' after every property. Columns bind to data by FieldName. Five identifier columns are configured
' so users can neither see nor restore them.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Views.Grid


Partial Module DataGrid1

    ''' <summary>
    ''' The grid control hosting the view. Because the field is WithEvents, any handler declared
    ''' with Handles on it attaches when CreerGrilleSCT_GROUPE_BENEF assigns a new instance, not
    ''' before.
    ''' </summary>
    Friend WithEvents gcFrame2SCTGroupeDeBenef As GridControl
    ''' <summary>
    ''' The only view of the grid. Selection, sorting and row access go through this field.
    ''' </summary>
    Friend WithEvents gvFrame2SCTGroupeDeBenef As GridView
    Friend WithEvents colSCTGroupeDeBenefFrame2GrilleIDLIGNE As GridColumn
    Friend WithEvents colSCTGroupeDeBenefFrame2GrilleBENEF_CODE As GridColumn
    Friend WithEvents colSCTGroupeDeBenefFrame2GrilleCT_RS As GridColumn
    Friend WithEvents colSCTGroupeDeBenefFrame2GrilleBENEF_CODEPAYS As GridColumn
    Friend WithEvents colSCTGroupeDeBenefFrame2GrilleBQE_NOM As GridColumn
    ''' <summary>
    ''' Amount column. It is the only column typed Decimal, so sorting and formatting treat its
    ''' values as numbers.
    ''' </summary>
    Friend WithEvents colSCTGroupeDeBenefFrame2GrilleCT_MONTANT As GridColumn
    Friend WithEvents colSCTGroupeDeBenefFrame2GrilleCT_AGENCE As GridColumn
    Friend WithEvents colSCTGroupeDeBenefFrame2GrilleDOB_IBAN As GridColumn
    Friend WithEvents colSCTGroupeDeBenefFrame2GrilleBENEF_REF_ID As GridColumn
    ''' <summary>
    ''' Hidden identifier columns. They keep per-row keys reachable through the view without showing
    ''' them to the user.
    ''' </summary>
    Friend WithEvents colSCTGroupeDeBenefFrame2GrilleID_BENEF As GridColumn
    Friend WithEvents colSCTGroupeDeBenefFrame2GrilleDOB_CODE As GridColumn
    Friend WithEvents colSCTGroupeDeBenefFrame2GrilleCT_REPERE As GridColumn
    Friend WithEvents colSCTGroupeDeBenefFrame2GrilleID_BANQUE As GridColumn

    ''' <summary>
    ''' Must run after gfrmMainForm exists, because it dereferences kpFrame2_SCT4 and cmsGCFrame2 on
    ''' it. Each call builds a fresh set of objects, replaces the fields and adds one more control
    ''' to the panel.
    ''' </summary>
    Sub CreerGrilleSCT_GROUPE_BENEF()

        ' The new instances overwrite whatever the fields held before, and WithEvents moves
        ' handler bindings to them.
        gcFrame2SCTGroupeDeBenef = New DevExpress.XtraGrid.GridControl
        gvFrame2SCTGroupeDeBenef = New DevExpress.XtraGrid.Views.Grid.GridView
        colSCTGroupeDeBenefFrame2GrilleIDLIGNE = New DevExpress.XtraGrid.Columns.GridColumn
        colSCTGroupeDeBenefFrame2GrilleBENEF_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        colSCTGroupeDeBenefFrame2GrilleCT_RS = New DevExpress.XtraGrid.Columns.GridColumn
        colSCTGroupeDeBenefFrame2GrilleBENEF_CODEPAYS = New DevExpress.XtraGrid.Columns.GridColumn
        colSCTGroupeDeBenefFrame2GrilleBQE_NOM = New DevExpress.XtraGrid.Columns.GridColumn
        colSCTGroupeDeBenefFrame2GrilleCT_MONTANT = New DevExpress.XtraGrid.Columns.GridColumn
        colSCTGroupeDeBenefFrame2GrilleCT_AGENCE = New DevExpress.XtraGrid.Columns.GridColumn
        colSCTGroupeDeBenefFrame2GrilleDOB_IBAN = New DevExpress.XtraGrid.Columns.GridColumn
        colSCTGroupeDeBenefFrame2GrilleBENEF_REF_ID = New DevExpress.XtraGrid.Columns.GridColumn
        colSCTGroupeDeBenefFrame2GrilleID_BENEF = New DevExpress.XtraGrid.Columns.GridColumn
        colSCTGroupeDeBenefFrame2GrilleDOB_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        colSCTGroupeDeBenefFrame2GrilleCT_REPERE = New DevExpress.XtraGrid.Columns.GridColumn
        colSCTGroupeDeBenefFrame2GrilleID_BANQUE = New DevExpress.XtraGrid.Columns.GridColumn

        ' BeginInit on the control and the view defers their internal updates until EndInit at the
        ' end. Without it, every property set below could trigger its own recalculation.
        CType(gcFrame2SCTGroupeDeBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2SCTGroupeDeBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Suspends the host panel's layout so the docked grid is measured once, when ResumeLayout
        ' runs after the control is added.
        gfrmMainForm.kpFrame2_SCT4.SuspendLayout()
        '
        'gcFrame2SCTGroupeDeBenef
        '
        gcFrame2SCTGroupeDeBenef.ContextMenuStrip = gfrmMainForm.cmsGCFrame2
        ' With Fill docking, the Location and Size below are only initial values; the panel's
        ' client area decides the final bounds.
        gcFrame2SCTGroupeDeBenef.Dock = System.Windows.Forms.DockStyle.Fill
        gcFrame2SCTGroupeDeBenef.Location = New System.Drawing.Point(0, 0)
        ' The control displays this view. It must also appear in ViewCollection at the next step
        ' for the grid to own it.
        gcFrame2SCTGroupeDeBenef.MainView = gvFrame2SCTGroupeDeBenef
        gcFrame2SCTGroupeDeBenef.Margin = New System.Windows.Forms.Padding(0)
        gcFrame2SCTGroupeDeBenef.Name = "gcFrame2SCTGroupeDeBenef"
        gcFrame2SCTGroupeDeBenef.Size = New System.Drawing.Size(1018, 318)
        gcFrame2SCTGroupeDeBenef.TabIndex = 6
        ' Lets the grid raise drag-and-drop events so data can be dropped onto it.
        gcFrame2SCTGroupeDeBenef.AllowDrop = True

        gcFrame2SCTGroupeDeBenef.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2SCTGroupeDeBenef})
        '
        'gvFrame2SCTGroupeDeBenef
        '
        gvFrame2SCTGroupeDeBenef.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The array sets the order of the Columns collection, not the display order. Display order
        ' comes from each column's VisibleIndex.
        gvFrame2SCTGroupeDeBenef.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colSCTGroupeDeBenefFrame2GrilleIDLIGNE, colSCTGroupeDeBenefFrame2GrilleBENEF_CODE, colSCTGroupeDeBenefFrame2GrilleCT_RS, colSCTGroupeDeBenefFrame2GrilleBENEF_CODEPAYS, colSCTGroupeDeBenefFrame2GrilleBQE_NOM, colSCTGroupeDeBenefFrame2GrilleCT_MONTANT, colSCTGroupeDeBenefFrame2GrilleCT_AGENCE, colSCTGroupeDeBenefFrame2GrilleDOB_IBAN, colSCTGroupeDeBenefFrame2GrilleBENEF_REF_ID, colSCTGroupeDeBenefFrame2GrilleID_BENEF, colSCTGroupeDeBenefFrame2GrilleDOB_CODE, colSCTGroupeDeBenefFrame2GrilleCT_REPERE, colSCTGroupeDeBenefFrame2GrilleID_BANQUE})
        gvFrame2SCTGroupeDeBenef.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        gvFrame2SCTGroupeDeBenef.GridControl = gcFrame2SCTGroupeDeBenef
        gvFrame2SCTGroupeDeBenef.Name = "gvFrame2SCTGroupeDeBenef"
        ' This text appears only when a new-item row is displayed, and none of the settings here
        ' turn that row on.
        gvFrame2SCTGroupeDeBenef.NewItemRowText = "Aucun élément n'est sélectionné"
        ' Typing while a cell is focused jumps to the next row whose value in that column starts
        ' with the typed text. The hidden ID columns opt out of this at column level.
        gvFrame2SCTGroupeDeBenef.OptionsBehavior.AllowIncrementalSearch = True
        ' Combined with AllowEdit False on every column, no cell can enter edit mode.
        gvFrame2SCTGroupeDeBenef.OptionsBehavior.Editable = False
        ' When a saved layout with a different LayoutVersion is restored, DevExpress raises
        ' LayoutUpgrade. Change this value whenever the column set changes, so old layouts can be
        ' detected.
        gvFrame2SCTGroupeDeBenef.OptionsLayout.LayoutVersion = "1"
        ' With MultiSelect on and focused-cell highlighting off, selection shows as whole
        ' highlighted rows rather than a single cell.
        gvFrame2SCTGroupeDeBenef.OptionsSelection.EnableAppearanceFocusedCell = False
        gvFrame2SCTGroupeDeBenef.OptionsSelection.MultiSelect = True
        ' No group panel and no row indicator, and the filter UI is disabled next, so users can
        ' only sort and select.
        gvFrame2SCTGroupeDeBenef.OptionsView.ShowGroupPanel = False
        gvFrame2SCTGroupeDeBenef.OptionsView.ShowIndicator = False
        gvFrame2SCTGroupeDeBenef.OptionsCustomization.AllowFilter = False
        ' Rows start sorted by beneficiary code, ascending. The sort is tied to the column object,
        ' so it follows the column even if FieldName changes. Clicking a header can replace this
        ' sort.
        gvFrame2SCTGroupeDeBenef.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colSCTGroupeDeBenefFrame2GrilleBENEF_CODE, DevExpress.Data.ColumnSortOrder.Ascending)})
        gvFrame2SCTGroupeDeBenef.PaintStyleName = "Skin"
        gvFrame2SCTGroupeDeBenef.ViewCaption = "Portefeuille"
        '
        'colSCTGroupeDeBenefFrame2GrilleIDLIGNE
        '
        colSCTGroupeDeBenefFrame2GrilleIDLIGNE.Caption = "IDLIGNE"
        colSCTGroupeDeBenefFrame2GrilleIDLIGNE.FieldName = "IDLIGNE"
        colSCTGroupeDeBenefFrame2GrilleIDLIGNE.Name = "colSCTGroupeDeBenefFrame2GrilleIDLIGNE"
        colSCTGroupeDeBenefFrame2GrilleIDLIGNE.OptionsColumn.AllowEdit = False
        colSCTGroupeDeBenefFrame2GrilleIDLIGNE.OptionsColumn.AllowFocus = False
        colSCTGroupeDeBenefFrame2GrilleIDLIGNE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSCTGroupeDeBenefFrame2GrilleIDLIGNE.OptionsColumn.AllowIncrementalSearch = False
        colSCTGroupeDeBenefFrame2GrilleIDLIGNE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSCTGroupeDeBenefFrame2GrilleIDLIGNE.OptionsColumn.AllowMove = False
        colSCTGroupeDeBenefFrame2GrilleIDLIGNE.OptionsColumn.AllowSize = False
        colSCTGroupeDeBenefFrame2GrilleIDLIGNE.OptionsColumn.FixedWidth = True
        colSCTGroupeDeBenefFrame2GrilleIDLIGNE.OptionsColumn.ReadOnly = True
        colSCTGroupeDeBenefFrame2GrilleIDLIGNE.OptionsColumn.ShowCaption = False
        colSCTGroupeDeBenefFrame2GrilleIDLIGNE.OptionsColumn.ShowInCustomizationForm = False
        ' UnboundType sets the value type the grid uses for this column: Integer here, String or
        ' Decimal on the others.
        colSCTGroupeDeBenefFrame2GrilleIDLIGNE.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        '
        'colSCTGroupeDeBenefFrame2GrilleBENEF_CODE
        '
        colSCTGroupeDeBenefFrame2GrilleBENEF_CODE.AppearanceCell.Options.UseTextOptions = True
        ' UseTextOptions must be True; otherwise the HAlignment on the next line is ignored and
        ' the skin default applies.
        colSCTGroupeDeBenefFrame2GrilleBENEF_CODE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colSCTGroupeDeBenefFrame2GrilleBENEF_CODE.Caption = "Code bénéficiaire"
        ' FieldName must match the data source field exactly, or the cells stay empty.
        colSCTGroupeDeBenefFrame2GrilleBENEF_CODE.FieldName = "BENEF_CODE"
        ' With GridView's default ColumnAutoWidth, Width values act as proportions of the view's
        ' width. The visible widths sum to 192+174+80+132+209+219+134 = 1140, so at 1018 px this
        ' column gets about 192×1018/1140 ≈ 171 px. MinWidth stops it shrinking below 110.
        colSCTGroupeDeBenefFrame2GrilleBENEF_CODE.MinWidth = 110
        colSCTGroupeDeBenefFrame2GrilleBENEF_CODE.Name = "colSCTGroupeDeBenefFrame2GrilleBENEF_CODE"
        colSCTGroupeDeBenefFrame2GrilleBENEF_CODE.OptionsColumn.AllowEdit = False
        colSCTGroupeDeBenefFrame2GrilleBENEF_CODE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSCTGroupeDeBenefFrame2GrilleBENEF_CODE.Visible = True
        ' Visible columns are laid out by ascending VisibleIndex: 0, 1, 2, 4, 5, 6, 7. BQE_NOM is
        ' hidden, so nothing is shown at 3.
        colSCTGroupeDeBenefFrame2GrilleBENEF_CODE.VisibleIndex = 0
        colSCTGroupeDeBenefFrame2GrilleBENEF_CODE.Width = 192
        '
        'colSCTGroupeDeBenefFrame2GrilleCT_RS
        '
        colSCTGroupeDeBenefFrame2GrilleCT_RS.Caption = "Nom ou raison sociale"
        colSCTGroupeDeBenefFrame2GrilleCT_RS.FieldName = "CT_RS"
        ' The name column may shrink to 130 px; its starting share is 174 of the 1140 total.
        colSCTGroupeDeBenefFrame2GrilleCT_RS.MinWidth = 130
        colSCTGroupeDeBenefFrame2GrilleCT_RS.Name = "colSCTGroupeDeBenefFrame2GrilleCT_RS"
        colSCTGroupeDeBenefFrame2GrilleCT_RS.OptionsColumn.AllowEdit = False
        colSCTGroupeDeBenefFrame2GrilleCT_RS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSCTGroupeDeBenefFrame2GrilleCT_RS.Visible = True
        colSCTGroupeDeBenefFrame2GrilleCT_RS.VisibleIndex = 1
        colSCTGroupeDeBenefFrame2GrilleCT_RS.Width = 174
        '
        'colSCTGroupeDeBenefFrame2GrilleBENEF_CODEPAYS
        '
        colSCTGroupeDeBenefFrame2GrilleBENEF_CODEPAYS.Caption = "Code pays"
        colSCTGroupeDeBenefFrame2GrilleBENEF_CODEPAYS.FieldName = "BENEF_CODEPAYS"
        ' MinWidth equals Width (80), so this column can widen but never narrow below its starting
        ' size.
        colSCTGroupeDeBenefFrame2GrilleBENEF_CODEPAYS.MinWidth = 80
        colSCTGroupeDeBenefFrame2GrilleBENEF_CODEPAYS.Name = "colSCTGroupeDeBenefFrame2GrilleBENEF_CODEPAYS"
        colSCTGroupeDeBenefFrame2GrilleBENEF_CODEPAYS.OptionsColumn.AllowEdit = False
        ' Grouping and cell merging are turned off, so rows with the same country stay separate.
        colSCTGroupeDeBenefFrame2GrilleBENEF_CODEPAYS.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSCTGroupeDeBenefFrame2GrilleBENEF_CODEPAYS.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSCTGroupeDeBenefFrame2GrilleBENEF_CODEPAYS.OptionsColumn.ReadOnly = True
        colSCTGroupeDeBenefFrame2GrilleBENEF_CODEPAYS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSCTGroupeDeBenefFrame2GrilleBENEF_CODEPAYS.Visible = True
        colSCTGroupeDeBenefFrame2GrilleBENEF_CODEPAYS.VisibleIndex = 2
        colSCTGroupeDeBenefFrame2GrilleBENEF_CODEPAYS.Width = 80
        '
        'colSCTGroupeDeBenefFrame2GrilleBQE_NOM
        '
        colSCTGroupeDeBenefFrame2GrilleBQE_NOM.Caption = "Banque"
        ' Bank name column. Visible False together with VisibleIndex -1 keeps it hidden at start.
        colSCTGroupeDeBenefFrame2GrilleBQE_NOM.FieldName = "BQE_NOM"
        colSCTGroupeDeBenefFrame2GrilleBQE_NOM.MinWidth = 65
        colSCTGroupeDeBenefFrame2GrilleBQE_NOM.Name = "colSCTGroupeDeBenefFrame2GrilleBQE_NOM"
        colSCTGroupeDeBenefFrame2GrilleBQE_NOM.OptionsColumn.AllowEdit = False
        colSCTGroupeDeBenefFrame2GrilleBQE_NOM.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSCTGroupeDeBenefFrame2GrilleBQE_NOM.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSCTGroupeDeBenefFrame2GrilleBQE_NOM.OptionsColumn.ReadOnly = True
        colSCTGroupeDeBenefFrame2GrilleBQE_NOM.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        ' Unlike the ID columns, this column leaves ShowInCustomizationForm at its default, so a
        ' user could bring it back through the customization form if that form is offered.
        colSCTGroupeDeBenefFrame2GrilleBQE_NOM.Visible = False
        colSCTGroupeDeBenefFrame2GrilleBQE_NOM.VisibleIndex = -1
        colSCTGroupeDeBenefFrame2GrilleBQE_NOM.Width = 123
        '
        'colSCTGroupeDeBenefFrame2GrilleCT_MONTANT
        '
        colSCTGroupeDeBenefFrame2GrilleCT_MONTANT.AppearanceCell.Options.UseTextOptions = True
        ' Amount cells and their header are both right-aligned, so digits line up under the
        ' caption. Each TextOptions setting only applies because UseTextOptions is True.
        colSCTGroupeDeBenefFrame2GrilleCT_MONTANT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colSCTGroupeDeBenefFrame2GrilleCT_MONTANT.AppearanceHeader.Options.UseTextOptions = True
        colSCTGroupeDeBenefFrame2GrilleCT_MONTANT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colSCTGroupeDeBenefFrame2GrilleCT_MONTANT.Caption = "Montant (EUR)"
        ' The "n" numeric format adds group separators and the culture's default number of
        ' decimals. For example, 1234.5 shows as "1,234.50" under en-US and "1 234,50" under
        ' fr-FR. The format adds no currency symbol; the caption carries the currency.
        colSCTGroupeDeBenefFrame2GrilleCT_MONTANT.DisplayFormat.FormatString = "n"
        colSCTGroupeDeBenefFrame2GrilleCT_MONTANT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colSCTGroupeDeBenefFrame2GrilleCT_MONTANT.FieldName = "CT_MONTANT"
        colSCTGroupeDeBenefFrame2GrilleCT_MONTANT.MinWidth = 100
        colSCTGroupeDeBenefFrame2GrilleCT_MONTANT.Name = "colSCTGroupeDeBenefFrame2GrilleCT_MONTANT"
        colSCTGroupeDeBenefFrame2GrilleCT_MONTANT.OptionsColumn.AllowEdit = False
        colSCTGroupeDeBenefFrame2GrilleCT_MONTANT.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        ' Unlike the code and name columns, the amount column cannot be dragged to another
        ' position.
        colSCTGroupeDeBenefFrame2GrilleCT_MONTANT.OptionsColumn.AllowMove = False
        colSCTGroupeDeBenefFrame2GrilleCT_MONTANT.OptionsColumn.ReadOnly = True
        ' Decimal typing makes sorting numeric: 9 sorts before 10. A String type would place "10"
        ' before "9".
        colSCTGroupeDeBenefFrame2GrilleCT_MONTANT.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        colSCTGroupeDeBenefFrame2GrilleCT_MONTANT.Visible = True
        colSCTGroupeDeBenefFrame2GrilleCT_MONTANT.VisibleIndex = 4
        colSCTGroupeDeBenefFrame2GrilleCT_MONTANT.Width = 132
        '
        'colSCTGroupeDeBenefFrame2GrilleCT_AGENCE
        '
        colSCTGroupeDeBenefFrame2GrilleCT_AGENCE.Caption = "Libellé compte bancaire"
        ' Account label column. It is visible, but it is also excluded from the customization
        ' form, so a user who hides it cannot restore it from there.
        colSCTGroupeDeBenefFrame2GrilleCT_AGENCE.FieldName = "CT_AGENCE"
        colSCTGroupeDeBenefFrame2GrilleCT_AGENCE.MinWidth = 110
        colSCTGroupeDeBenefFrame2GrilleCT_AGENCE.Name = "colSCTGroupeDeBenefFrame2GrilleCT_AGENCE"
        colSCTGroupeDeBenefFrame2GrilleCT_AGENCE.OptionsColumn.AllowEdit = False
        colSCTGroupeDeBenefFrame2GrilleCT_AGENCE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSCTGroupeDeBenefFrame2GrilleCT_AGENCE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSCTGroupeDeBenefFrame2GrilleCT_AGENCE.OptionsColumn.ReadOnly = True
        ' Because of this, hiding the column removes it from the user's view until the layout is
        ' reset or rebuilt.
        colSCTGroupeDeBenefFrame2GrilleCT_AGENCE.OptionsColumn.ShowInCustomizationForm = False
        colSCTGroupeDeBenefFrame2GrilleCT_AGENCE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSCTGroupeDeBenefFrame2GrilleCT_AGENCE.Visible = True
        colSCTGroupeDeBenefFrame2GrilleCT_AGENCE.VisibleIndex = 5
        colSCTGroupeDeBenefFrame2GrilleCT_AGENCE.Width = 209
        '
        'colSCTGroupeDeBenefFrame2GrilleDOB_IBAN
        '
        colSCTGroupeDeBenefFrame2GrilleDOB_IBAN.Caption = "IBAN"
        ' IBAN column. It gets the widest starting share (219 of 1140) and may shrink to 50 px. It
        ' can still be moved and grouped, unlike the amount column.
        colSCTGroupeDeBenefFrame2GrilleDOB_IBAN.FieldName = "DOB_IBAN"
        colSCTGroupeDeBenefFrame2GrilleDOB_IBAN.MinWidth = 50
        colSCTGroupeDeBenefFrame2GrilleDOB_IBAN.Name = "colSCTGroupeDeBenefFrame2GrilleDOB_IBAN"
        ' AllowEdit is False but ReadOnly is not set here; the view-wide Editable False still
        ' keeps cells from being edited.
        colSCTGroupeDeBenefFrame2GrilleDOB_IBAN.OptionsColumn.AllowEdit = False
        colSCTGroupeDeBenefFrame2GrilleDOB_IBAN.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSCTGroupeDeBenefFrame2GrilleDOB_IBAN.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSCTGroupeDeBenefFrame2GrilleDOB_IBAN.Visible = True
        colSCTGroupeDeBenefFrame2GrilleDOB_IBAN.VisibleIndex = 6
        colSCTGroupeDeBenefFrame2GrilleDOB_IBAN.Width = 219
        '
        'colSCTGroupeDeBenefFrame2GrilleBENEF_REF_ID
        '
        colSCTGroupeDeBenefFrame2GrilleBENEF_REF_ID.Caption = "Référence"
        ' The reference column is the last visible column (index 7) and may shrink to 75 px.
        colSCTGroupeDeBenefFrame2GrilleBENEF_REF_ID.FieldName = "BENEF_REF_ID"
        colSCTGroupeDeBenefFrame2GrilleBENEF_REF_ID.MinWidth = 75
        colSCTGroupeDeBenefFrame2GrilleBENEF_REF_ID.Name = "colSCTGroupeDeBenefFrame2GrilleBENEF_REF_ID"
        colSCTGroupeDeBenefFrame2GrilleBENEF_REF_ID.OptionsColumn.AllowEdit = False
        colSCTGroupeDeBenefFrame2GrilleBENEF_REF_ID.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSCTGroupeDeBenefFrame2GrilleBENEF_REF_ID.OptionsColumn.ReadOnly = True
        colSCTGroupeDeBenefFrame2GrilleBENEF_REF_ID.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSCTGroupeDeBenefFrame2GrilleBENEF_REF_ID.Visible = True
        colSCTGroupeDeBenefFrame2GrilleBENEF_REF_ID.VisibleIndex = 7
        colSCTGroupeDeBenefFrame2GrilleBENEF_REF_ID.Width = 134
        '
        'colSCTGroupeDeBenefFrame2GrilleID_BENEF
        '
        colSCTGroupeDeBenefFrame2GrilleID_BENEF.Caption = "ID_BENEF"
        ' Hidden beneficiary key. It is locked down like IDLIGNE but sets no UnboundType, so its
        ' value type comes from the bound data.
        colSCTGroupeDeBenefFrame2GrilleID_BENEF.FieldName = "ID_BENEF"
        colSCTGroupeDeBenefFrame2GrilleID_BENEF.Name = "colSCTGroupeDeBenefFrame2GrilleID_BENEF"
        colSCTGroupeDeBenefFrame2GrilleID_BENEF.OptionsColumn.AllowEdit = False
        colSCTGroupeDeBenefFrame2GrilleID_BENEF.OptionsColumn.AllowFocus = False
        colSCTGroupeDeBenefFrame2GrilleID_BENEF.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSCTGroupeDeBenefFrame2GrilleID_BENEF.OptionsColumn.AllowIncrementalSearch = False
        colSCTGroupeDeBenefFrame2GrilleID_BENEF.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSCTGroupeDeBenefFrame2GrilleID_BENEF.OptionsColumn.AllowMove = False
        colSCTGroupeDeBenefFrame2GrilleID_BENEF.OptionsColumn.AllowSize = False
        colSCTGroupeDeBenefFrame2GrilleID_BENEF.OptionsColumn.FixedWidth = True
        colSCTGroupeDeBenefFrame2GrilleID_BENEF.OptionsColumn.ReadOnly = True
        ' With ShowCaption False and the column absent from the customization form, nothing in the
        ' UI reveals this column.
        colSCTGroupeDeBenefFrame2GrilleID_BENEF.OptionsColumn.ShowCaption = False
        colSCTGroupeDeBenefFrame2GrilleID_BENEF.OptionsColumn.ShowInCustomizationForm = False
        '
        'colSCTGroupeDeBenefFrame2GrilleDOB_CODE
        '
        colSCTGroupeDeBenefFrame2GrilleDOB_CODE.Caption = "DOB_CODE"
        ' Hidden code column, configured the same way as ID_BENEF. Its value stays readable per
        ' row through the view even though it is never displayed.
        colSCTGroupeDeBenefFrame2GrilleDOB_CODE.FieldName = "DOB_CODE"
        colSCTGroupeDeBenefFrame2GrilleDOB_CODE.Name = "colSCTGroupeDeBenefFrame2GrilleDOB_CODE"
        colSCTGroupeDeBenefFrame2GrilleDOB_CODE.OptionsColumn.AllowEdit = False
        colSCTGroupeDeBenefFrame2GrilleDOB_CODE.OptionsColumn.AllowFocus = False
        colSCTGroupeDeBenefFrame2GrilleDOB_CODE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSCTGroupeDeBenefFrame2GrilleDOB_CODE.OptionsColumn.AllowIncrementalSearch = False
        colSCTGroupeDeBenefFrame2GrilleDOB_CODE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSCTGroupeDeBenefFrame2GrilleDOB_CODE.OptionsColumn.AllowMove = False
        colSCTGroupeDeBenefFrame2GrilleDOB_CODE.OptionsColumn.AllowSize = False
        colSCTGroupeDeBenefFrame2GrilleDOB_CODE.OptionsColumn.FixedWidth = True
        colSCTGroupeDeBenefFrame2GrilleDOB_CODE.OptionsColumn.ReadOnly = True
        colSCTGroupeDeBenefFrame2GrilleDOB_CODE.OptionsColumn.ShowCaption = False
        colSCTGroupeDeBenefFrame2GrilleDOB_CODE.OptionsColumn.ShowInCustomizationForm = False
        '
        'colSCTGroupeDeBenefFrame2GrilleCT_REPERE
        '
        colSCTGroupeDeBenefFrame2GrilleCT_REPERE.Caption = "CT_REPERE"
        ' Hidden marker column, locked down like the other ID columns. Its Caption repeats the
        ' field name because the caption is never shown.
        colSCTGroupeDeBenefFrame2GrilleCT_REPERE.FieldName = "CT_REPERE"
        colSCTGroupeDeBenefFrame2GrilleCT_REPERE.Name = "colSCTGroupeDeBenefFrame2GrilleCT_REPERE"
        colSCTGroupeDeBenefFrame2GrilleCT_REPERE.OptionsColumn.AllowEdit = False
        colSCTGroupeDeBenefFrame2GrilleCT_REPERE.OptionsColumn.AllowFocus = False
        colSCTGroupeDeBenefFrame2GrilleCT_REPERE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSCTGroupeDeBenefFrame2GrilleCT_REPERE.OptionsColumn.AllowIncrementalSearch = False
        colSCTGroupeDeBenefFrame2GrilleCT_REPERE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSCTGroupeDeBenefFrame2GrilleCT_REPERE.OptionsColumn.AllowMove = False
        colSCTGroupeDeBenefFrame2GrilleCT_REPERE.OptionsColumn.AllowSize = False
        colSCTGroupeDeBenefFrame2GrilleCT_REPERE.OptionsColumn.FixedWidth = True
        colSCTGroupeDeBenefFrame2GrilleCT_REPERE.OptionsColumn.ReadOnly = True
        colSCTGroupeDeBenefFrame2GrilleCT_REPERE.OptionsColumn.ShowCaption = False
        colSCTGroupeDeBenefFrame2GrilleCT_REPERE.OptionsColumn.ShowInCustomizationForm = False
        '
        'colSCTGroupeDeBenefFrame2GrilleID_BANQUE
        '
        colSCTGroupeDeBenefFrame2GrilleID_BANQUE.Caption = "ID_BANQUE"
        ' Hidden bank key column, last in the Columns array. It carries the same restrictions as
        ' the other hidden identifiers.
        colSCTGroupeDeBenefFrame2GrilleID_BANQUE.FieldName = "ID_BANQUE"
        colSCTGroupeDeBenefFrame2GrilleID_BANQUE.Name = "colSCTGroupeDeBenefFrame2GrilleID_BANQUE"
        colSCTGroupeDeBenefFrame2GrilleID_BANQUE.OptionsColumn.AllowEdit = False
        colSCTGroupeDeBenefFrame2GrilleID_BANQUE.OptionsColumn.AllowFocus = False
        colSCTGroupeDeBenefFrame2GrilleID_BANQUE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSCTGroupeDeBenefFrame2GrilleID_BANQUE.OptionsColumn.AllowIncrementalSearch = False
        colSCTGroupeDeBenefFrame2GrilleID_BANQUE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSCTGroupeDeBenefFrame2GrilleID_BANQUE.OptionsColumn.AllowMove = False
        colSCTGroupeDeBenefFrame2GrilleID_BANQUE.OptionsColumn.AllowSize = False
        ' FixedWidth and AllowSize False stop any auto-width pass or user drag from resizing the
        ' hidden columns.
        colSCTGroupeDeBenefFrame2GrilleID_BANQUE.OptionsColumn.FixedWidth = True
        colSCTGroupeDeBenefFrame2GrilleID_BANQUE.OptionsColumn.ReadOnly = True
        colSCTGroupeDeBenefFrame2GrilleID_BANQUE.OptionsColumn.ShowCaption = False
        colSCTGroupeDeBenefFrame2GrilleID_BANQUE.OptionsColumn.ShowInCustomizationForm = False

        ' The grid is added while the panel's layout is still suspended, so Fill docking is
        ' computed once, on resume.
        gfrmMainForm.kpFrame2_SCT4.Controls.Add(gcFrame2SCTGroupeDeBenef)

        ' EndInit runs in the same order as BeginInit: control first, then view. The deferred
        ' updates are applied here, after all columns and options are in place.
        CType(gcFrame2SCTGroupeDeBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame2SCTGroupeDeBenef, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) performs the pending layout immediately, so the docked grid takes the
        ' panel's size before the form next paints.
        gfrmMainForm.kpFrame2_SCT4.ResumeLayout(True)

    End Sub

End Module
