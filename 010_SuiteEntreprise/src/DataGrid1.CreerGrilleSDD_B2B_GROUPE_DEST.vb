' Builds a read-only DevExpress grid, configures it and mounts it on the main form. The grid lists
' destination rows with their code, name, amount, account label, IBAN, operation reference, reason
' and type, sorted by destination code. The single public sub creates a GridControl, its GridView,
' fifteen GridColumn objects and one image combo editor, and assigns them to variables declared
' outside the sub. It then sets their properties and adds the grid to the main form's
' kpFrame2_B2B4 panel. All setup runs inside BeginInit/EndInit on the grid, view and editor, and
' inside SuspendLayout/ResumeLayout on the panel, so the settings are applied together at the end.
' No data source is assigned here, so rows can only appear once one is given to the grid after
' this sub has run.
Imports TurboDLL11.CrystalDecisions.Shared
Imports Microsoft.Office.Interop
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports System.Drawing
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports System.Windows.Forms
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Card
Imports DevExpress.XtraGrid.Views.Layout


''' <summary>
''' As a VB module its members are shared and callable without an instance; the sub below keeps no
''' state of its own and works only through variables and form references that live outside it.
''' </summary>
Module DataGrid1


    ''' <summary>
    ''' Builds the grid from scratch on every call: each call replaces the objects held by the
    ''' variables below and adds one more control to kpFrame2_B2B4, and nothing here removes a grid
    ''' added by an earlier call. gfrmMainForm, its kpFrame2_B2B4 panel and its cmsGCFrame2 menu are
    ''' used without any check, so they must already exist when this runs.
    ''' </summary>
    Public Sub CreerGrilleSDD_B2B_GROUPE_DEST()

        '***************
        ' GROUPE DE DEST
        gcFrame2SDD_B2BGroupeDeDest = New DevExpress.XtraGrid.GridControl
        ' Every component is created before any BeginInit call, so that the grid, the view and the
        ' editor can all be put into initialization mode before the first property is set.
        gvFrame2SDD_B2BGroupeDeDest = New DevExpress.XtraGrid.Views.Grid.GridView
        colSDD_B2BGroupeDeDestFrame2GrilleID_LIGNE = New DevExpress.XtraGrid.Columns.GridColumn
        ' The image combo is created as a repository item rather than as a standalone control; it
        ' is registered in the grid's repository below so that columns of this grid can refer to
        ' it.
        RIICBSDD_B2BGroupeDeDestFrame2Grille_IMAGE = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        colSDD_B2BGroupeDeDestFrame2GrilleDEST_CODEPAYS = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BGroupeDeDestFrame2GrilleDEST_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BGroupeDeDestFrame2GrilleDD_RS = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BGroupeDeDestFrame2GrilleDD_MONTANT = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BGroupeDeDestFrame2GrilleDD_REPERE = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BGroupeDeDestFrame2GrilleDD_AGENCE = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BGroupeDeDestFrame2GrilleDOD_IBAN = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BGroupeDeDestFrame2GrilleDEST_REF_ID = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BGroupeDeDestFrame2GrilleID_DEST = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BGroupeDeDestFrame2GrilleDOD_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BGroupeDeDestFrame2GrilleBQE_NOM = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BGroupeDeDestFrame2GrilleID_BANQUE = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2B_GroupeDeDestFrame2GrilleDD_RI = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2B_GroupeDeDestFrame2GrilleDD_AUTO = New DevExpress.XtraGrid.Columns.GridColumn

        ' BeginInit defers internal updates of the grid, view and editor until the matching
        ' EndInit calls at the end. Without it, each property assignment below could trigger its
        ' own recalculation or repaint while the column set is only half built.
        CType(gcFrame2SDD_B2BGroupeDeDest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2SDD_B2BGroupeDeDest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RIICBSDD_B2BGroupeDeDestFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Suspends the host panel's layout, so adding the docked grid below does not lay out the
        ' panel until ResumeLayout runs at the very end.
        gfrmMainForm.kpFrame2_B2B4.SuspendLayout()

        'gcFrame2SDD_B2BGroupeDeDest
        gcFrame2SDD_B2BGroupeDeDest.ContextMenuStrip = gfrmMainForm.cmsGCFrame2
        ' Dock Fill makes the grid take the panel's whole client area. The Location and Size set
        ' next are therefore only starting values: once layout resumes, the 999 by 294 size is
        ' replaced by the panel's own size.
        gcFrame2SDD_B2BGroupeDeDest.Dock = System.Windows.Forms.DockStyle.Fill
        gcFrame2SDD_B2BGroupeDeDest.Location = New System.Drawing.Point(0, 0)
        ' The view is linked both ways: it becomes the grid's MainView here, it is added to
        ' ViewCollection further down, and its GridControl property points back to this grid.
        gcFrame2SDD_B2BGroupeDeDest.MainView = gvFrame2SDD_B2BGroupeDeDest
        gcFrame2SDD_B2BGroupeDeDest.Margin = New System.Windows.Forms.Padding(0)
        gcFrame2SDD_B2BGroupeDeDest.Name = "gcFrame2SDD_B2BGroupeDeDest"
        ' Registering the image combo in RepositoryItems is how a column of this grid can use it
        ' as its in-place editor. One repository item serves every cell that uses it; it is not
        ' copied per cell.
        gcFrame2SDD_B2BGroupeDeDest.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {RIICBSDD_B2BGroupeDeDestFrame2Grille_IMAGE})
        gcFrame2SDD_B2BGroupeDeDest.Size = New System.Drawing.Size(999, 294)
        gcFrame2SDD_B2BGroupeDeDest.TabIndex = 6
        ' AllowDrop lets the grid act as a drop target and raise drag-and-drop events; this sub
        ' attaches no handlers for those events.
        gcFrame2SDD_B2BGroupeDeDest.AllowDrop = True
        gcFrame2SDD_B2BGroupeDeDest.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2SDD_B2BGroupeDeDest})

        'gvFrame2SDD_B2BGroupeDeDest
        gvFrame2SDD_B2BGroupeDeDest.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' Adds all fifteen columns. The order of this array is not the display order; that comes
        ' from each column's Visible and VisibleIndex settings further down. Columns left hidden
        ' still carry a FieldName, so code can read their values for the focused or selected rows
        ' even though the user never sees them.
        gvFrame2SDD_B2BGroupeDeDest.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colSDD_B2BGroupeDeDestFrame2GrilleID_LIGNE, colSDD_B2BGroupeDeDestFrame2GrilleDEST_CODE, colSDD_B2BGroupeDeDestFrame2GrilleDD_RS, colSDD_B2BGroupeDeDestFrame2GrilleDEST_CODEPAYS, colSDD_B2BGroupeDeDestFrame2GrilleBQE_NOM, colSDD_B2BGroupeDeDestFrame2GrilleDD_MONTANT, colSDD_B2BGroupeDeDestFrame2GrilleDD_AGENCE, colSDD_B2BGroupeDeDestFrame2GrilleDOD_IBAN, colSDD_B2BGroupeDeDestFrame2GrilleDEST_REF_ID, colSDD_B2BGroupeDeDestFrame2GrilleID_DEST, colSDD_B2BGroupeDeDestFrame2GrilleDOD_CODE, colSDD_B2BGroupeDeDestFrame2GrilleDD_REPERE, colSDD_B2BGroupeDeDestFrame2GrilleID_BANQUE, colSDD_B2B_GroupeDeDestFrame2GrilleDD_RI, colSDD_B2B_GroupeDeDestFrame2GrilleDD_AUTO})
        ' With CellFocus and EnableAppearanceFocusedCell set to False, a focus rectangle still
        ' marks the current cell, but that cell is not painted with the separate focused-cell
        ' colours, so the selected row is coloured evenly.
        gvFrame2SDD_B2BGroupeDeDest.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        gvFrame2SDD_B2BGroupeDeDest.GridControl = gcFrame2SDD_B2BGroupeDeDest
        gvFrame2SDD_B2BGroupeDeDest.Name = "gvFrame2SDD_B2BGroupeDeDest"
        gvFrame2SDD_B2BGroupeDeDest.NewItemRowText = "Aucun élément n'est sélectionné"
        ' Incremental search lets the user type to jump to a matching value in the focused column.
        ' The hidden identifier columns opt out of it below, and they also cannot take focus.
        gvFrame2SDD_B2BGroupeDeDest.OptionsBehavior.AllowIncrementalSearch = True
        ' Editable False turns off in-place editing for the whole view. The AllowEdit False set on
        ' every column below keeps each column read-only as well, even if this view-level setting
        ' is later changed.
        gvFrame2SDD_B2BGroupeDeDest.OptionsBehavior.Editable = False
        ' When a saved layout is restored, the view compares this string with the version stored
        ' in that layout, and a mismatch raises the view's LayoutUpgrade event. Changing this
        ' value is how a new column set is told apart from an older saved layout.
        gvFrame2SDD_B2BGroupeDeDest.OptionsLayout.LayoutVersion = "1"
        gvFrame2SDD_B2BGroupeDeDest.OptionsSelection.EnableAppearanceFocusedCell = False
        ' With MultiSelect on, any code acting on the selection must handle several rows, a single
        ' row, or none at all.
        gvFrame2SDD_B2BGroupeDeDest.OptionsSelection.MultiSelect = True
        ' The group panel, row indicator and filtering are all turned off, so the only reordering
        ' of rows the user can do is by clicking a header to sort.
        gvFrame2SDD_B2BGroupeDeDest.OptionsView.ShowGroupPanel = False
        gvFrame2SDD_B2BGroupeDeDest.OptionsView.ShowIndicator = False
        gvFrame2SDD_B2BGroupeDeDest.OptionsCustomization.AllowFilter = False
        gvFrame2SDD_B2BGroupeDeDest.PaintStyleName = "Skin"
        ' Rows are sorted ascending by DEST_CODE as soon as data is shown. Because that column
        ' holds strings, the codes "B10", "A2" and "B2" appear as A2, B10, B2: the text is
        ' compared, not the number inside it.
        gvFrame2SDD_B2BGroupeDeDest.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colSDD_B2BGroupeDeDestFrame2GrilleDEST_CODE, DevExpress.Data.ColumnSortOrder.Ascending)})
        gvFrame2SDD_B2BGroupeDeDest.ViewCaption = "Portefeuille"

        'colSDD_B2BGroupeDeDestFrame2GrilleID_LIGNE
        colSDD_B2BGroupeDeDestFrame2GrilleID_LIGNE.Caption = "ID_LIGNE"
        colSDD_B2BGroupeDeDestFrame2GrilleID_LIGNE.FieldName = "ID_LIGNE"
        colSDD_B2BGroupeDeDestFrame2GrilleID_LIGNE.Name = "colSDD_B2BGroupeDeDestFrame2GrilleID_LIGNE"
        colSDD_B2BGroupeDeDestFrame2GrilleID_LIGNE.OptionsColumn.AllowEdit = False
        colSDD_B2BGroupeDeDestFrame2GrilleID_LIGNE.OptionsColumn.AllowFocus = False
        colSDD_B2BGroupeDeDestFrame2GrilleID_LIGNE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSDD_B2BGroupeDeDestFrame2GrilleID_LIGNE.OptionsColumn.AllowIncrementalSearch = False
        colSDD_B2BGroupeDeDestFrame2GrilleID_LIGNE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSDD_B2BGroupeDeDestFrame2GrilleID_LIGNE.OptionsColumn.AllowMove = False
        colSDD_B2BGroupeDeDestFrame2GrilleID_LIGNE.OptionsColumn.AllowSize = False
        colSDD_B2BGroupeDeDestFrame2GrilleID_LIGNE.OptionsColumn.FixedWidth = True
        colSDD_B2BGroupeDeDestFrame2GrilleID_LIGNE.OptionsColumn.ReadOnly = True
        colSDD_B2BGroupeDeDestFrame2GrilleID_LIGNE.OptionsColumn.ShowCaption = False
        colSDD_B2BGroupeDeDestFrame2GrilleID_LIGNE.OptionsColumn.ShowInCustomizationForm = False
        ' Setting an UnboundType other than Bound marks the column as unbound with that value
        ' type; here the type is Integer, so its values are sorted and compared as integers.
        colSDD_B2BGroupeDeDestFrame2GrilleID_LIGNE.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]

        'RIICBSDD_B2BGroupeDeDestFrame2Grille_IMAGE
        RIICBSDD_B2BGroupeDeDestFrame2Grille_IMAGE.AutoHeight = False
        ' The Combo button is the only button added, and the settings below keep it from ever
        ' opening a list.
        RIICBSDD_B2BGroupeDeDestFrame2Grille_IMAGE.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ' ReadOnly, CycleOnDblClick False, ShowDropDown Never and UseCtrlScroll False together
        ' leave a cell using this editor as a display only. Double-clicking, the drop-down and
        ' Ctrl with the mouse wheel cannot change its value.
        RIICBSDD_B2BGroupeDeDestFrame2Grille_IMAGE.CycleOnDblClick = False
        RIICBSDD_B2BGroupeDeDestFrame2Grille_IMAGE.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        ' The single item maps the string value "0" to image index 4 with empty text. A cell's
        ' value must equal that string for the image to be chosen; any other value matches no
        ' item.
        RIICBSDD_B2BGroupeDeDestFrame2Grille_IMAGE.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", "0", 4)})
        RIICBSDD_B2BGroupeDeDestFrame2Grille_IMAGE.Name = "RIICBSDD_B2BGroupeDeDestFrame2Grille_IMAGE"
        RIICBSDD_B2BGroupeDeDestFrame2Grille_IMAGE.ReadOnly = True
        RIICBSDD_B2BGroupeDeDestFrame2Grille_IMAGE.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        RIICBSDD_B2BGroupeDeDestFrame2Grille_IMAGE.ShowPopupShadow = False
        RIICBSDD_B2BGroupeDeDestFrame2Grille_IMAGE.UseCtrlScroll = False

        'colSDD_B2BGroupeDeDestFrame2GrilleDEST_CODEPAYS
        colSDD_B2BGroupeDeDestFrame2GrilleDEST_CODEPAYS.Caption = "DEST_CODEPAYS"
        colSDD_B2BGroupeDeDestFrame2GrilleDEST_CODEPAYS.FieldName = "DEST_CODEPAYS"
        colSDD_B2BGroupeDeDestFrame2GrilleDEST_CODEPAYS.Name = "colSDD_B2BGroupeDeDestFrame2GrilleDEST_CODEPAYS"
        colSDD_B2BGroupeDeDestFrame2GrilleDEST_CODEPAYS.OptionsColumn.AllowEdit = False
        colSDD_B2BGroupeDeDestFrame2GrilleDEST_CODEPAYS.OptionsColumn.AllowFocus = False
        colSDD_B2BGroupeDeDestFrame2GrilleDEST_CODEPAYS.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSDD_B2BGroupeDeDestFrame2GrilleDEST_CODEPAYS.OptionsColumn.AllowIncrementalSearch = False
        colSDD_B2BGroupeDeDestFrame2GrilleDEST_CODEPAYS.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSDD_B2BGroupeDeDestFrame2GrilleDEST_CODEPAYS.OptionsColumn.AllowMove = False
        colSDD_B2BGroupeDeDestFrame2GrilleDEST_CODEPAYS.OptionsColumn.AllowSize = False
        colSDD_B2BGroupeDeDestFrame2GrilleDEST_CODEPAYS.OptionsColumn.FixedWidth = True
        colSDD_B2BGroupeDeDestFrame2GrilleDEST_CODEPAYS.OptionsColumn.ReadOnly = True
        colSDD_B2BGroupeDeDestFrame2GrilleDEST_CODEPAYS.OptionsColumn.ShowCaption = False
        colSDD_B2BGroupeDeDestFrame2GrilleDEST_CODEPAYS.OptionsColumn.ShowInCustomizationForm = False
        colSDD_B2BGroupeDeDestFrame2GrilleDEST_CODEPAYS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        ' The width only matters if this column is ever shown; FixedWidth and AllowSize False
        ' above would then keep it at 49.
        colSDD_B2BGroupeDeDestFrame2GrilleDEST_CODEPAYS.Width = 49

        'colSDD_B2BGroupeDeDestFrame2GrilleDEST_CODE
        colSDD_B2BGroupeDeDestFrame2GrilleDEST_CODE.AppearanceCell.Options.UseTextOptions = True
        colSDD_B2BGroupeDeDestFrame2GrilleDEST_CODE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colSDD_B2BGroupeDeDestFrame2GrilleDEST_CODE.Caption = "Code destinataire"
        colSDD_B2BGroupeDeDestFrame2GrilleDEST_CODE.FieldName = "DEST_CODE"
        ' MinWidth lets the user narrow this column from its initial 120 down to 110, but no
        ' further.
        colSDD_B2BGroupeDeDestFrame2GrilleDEST_CODE.MinWidth = 110
        colSDD_B2BGroupeDeDestFrame2GrilleDEST_CODE.Name = "colSDD_B2BGroupeDeDestFrame2GrilleDEST_CODE"
        colSDD_B2BGroupeDeDestFrame2GrilleDEST_CODE.OptionsColumn.AllowEdit = False
        colSDD_B2BGroupeDeDestFrame2GrilleDEST_CODE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSDD_B2BGroupeDeDestFrame2GrilleDEST_CODE.Visible = True
        ' VisibleIndex 0 puts the destination code in the leftmost column, and it is also the sort
        ' column set on the view above.
        colSDD_B2BGroupeDeDestFrame2GrilleDEST_CODE.VisibleIndex = 0
        colSDD_B2BGroupeDeDestFrame2GrilleDEST_CODE.Width = 120

        'colSDD_B2BGroupeDeDestFrame2GrilleDD_RS
        colSDD_B2BGroupeDeDestFrame2GrilleDD_RS.Caption = "Nom ou raison sociale"
        colSDD_B2BGroupeDeDestFrame2GrilleDD_RS.FieldName = "DD_RS"
        ' The name column starts at 156 and can be narrowed down to 130.
        colSDD_B2BGroupeDeDestFrame2GrilleDD_RS.MinWidth = 130
        colSDD_B2BGroupeDeDestFrame2GrilleDD_RS.Name = "colSDD_B2BGroupeDeDestFrame2GrilleDD_RS"
        colSDD_B2BGroupeDeDestFrame2GrilleDD_RS.OptionsColumn.AllowEdit = False
        colSDD_B2BGroupeDeDestFrame2GrilleDD_RS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSDD_B2BGroupeDeDestFrame2GrilleDD_RS.Visible = True
        colSDD_B2BGroupeDeDestFrame2GrilleDD_RS.VisibleIndex = 1
        colSDD_B2BGroupeDeDestFrame2GrilleDD_RS.Width = 156
        '
        'colSDD_B2BGroupeDeDestFrame2GrilleDD_MONTANT
        '
        colSDD_B2BGroupeDeDestFrame2GrilleDD_MONTANT.AppearanceCell.Options.UseTextOptions = True
        colSDD_B2BGroupeDeDestFrame2GrilleDD_MONTANT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colSDD_B2BGroupeDeDestFrame2GrilleDD_MONTANT.AppearanceHeader.Options.UseTextOptions = True
        colSDD_B2BGroupeDeDestFrame2GrilleDD_MONTANT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colSDD_B2BGroupeDeDestFrame2GrilleDD_MONTANT.Caption = "Montant (EUR)"
        ' The format "n" with the Numeric type shows group separators and two decimals in the
        ' current culture. For example, 1234.5 appears as "1,234.50" under en-US and "1 234,50"
        ' under fr-FR; only the display changes, not the stored value.
        colSDD_B2BGroupeDeDestFrame2GrilleDD_MONTANT.DisplayFormat.FormatString = "n"
        colSDD_B2BGroupeDeDestFrame2GrilleDD_MONTANT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colSDD_B2BGroupeDeDestFrame2GrilleDD_MONTANT.FieldName = "DD_MONTANT"
        colSDD_B2BGroupeDeDestFrame2GrilleDD_MONTANT.MinWidth = 100
        colSDD_B2BGroupeDeDestFrame2GrilleDD_MONTANT.Name = "colSDD_B2BGroupeDeDestFrame2GrilleDD_MONTANT"
        colSDD_B2BGroupeDeDestFrame2GrilleDD_MONTANT.OptionsColumn.AllowEdit = False
        ' With the Decimal type, amounts sort as numbers, so 20 comes before 100; as strings,
        ' "100" would sort before "20".
        colSDD_B2BGroupeDeDestFrame2GrilleDD_MONTANT.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        colSDD_B2BGroupeDeDestFrame2GrilleDD_MONTANT.Visible = True
        colSDD_B2BGroupeDeDestFrame2GrilleDD_MONTANT.VisibleIndex = 4
        colSDD_B2BGroupeDeDestFrame2GrilleDD_MONTANT.Width = 116
        '
        'colSDD_B2BGroupeDeDestFrame2GrilleDD_REPERE
        '
        colSDD_B2BGroupeDeDestFrame2GrilleDD_REPERE.Caption = "DD_REPERE"
        ' DD_REPERE is another hidden column with every user customization turned off, kept only
        ' so code can read its value.
        colSDD_B2BGroupeDeDestFrame2GrilleDD_REPERE.FieldName = "DD_REPERE"
        colSDD_B2BGroupeDeDestFrame2GrilleDD_REPERE.Name = "colSDD_B2BGroupeDeDestFrame2GrilleDD_REPERE"
        colSDD_B2BGroupeDeDestFrame2GrilleDD_REPERE.OptionsColumn.AllowEdit = False
        colSDD_B2BGroupeDeDestFrame2GrilleDD_REPERE.OptionsColumn.AllowFocus = False
        colSDD_B2BGroupeDeDestFrame2GrilleDD_REPERE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSDD_B2BGroupeDeDestFrame2GrilleDD_REPERE.OptionsColumn.AllowIncrementalSearch = False
        colSDD_B2BGroupeDeDestFrame2GrilleDD_REPERE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSDD_B2BGroupeDeDestFrame2GrilleDD_REPERE.OptionsColumn.AllowMove = False
        colSDD_B2BGroupeDeDestFrame2GrilleDD_REPERE.OptionsColumn.AllowSize = False
        colSDD_B2BGroupeDeDestFrame2GrilleDD_REPERE.OptionsColumn.FixedWidth = True
        colSDD_B2BGroupeDeDestFrame2GrilleDD_REPERE.OptionsColumn.ReadOnly = True
        colSDD_B2BGroupeDeDestFrame2GrilleDD_REPERE.OptionsColumn.ShowCaption = False
        colSDD_B2BGroupeDeDestFrame2GrilleDD_REPERE.OptionsColumn.ShowInCustomizationForm = False
        colSDD_B2BGroupeDeDestFrame2GrilleDD_REPERE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSDD_B2BGroupeDeDestFrame2GrilleDD_REPERE.Width = 109
        '
        'colSDD_B2BGroupeDeDestFrame2GrilleDD_AGENCE
        '
        colSDD_B2BGroupeDeDestFrame2GrilleDD_AGENCE.Caption = "Libellé du compte"
        colSDD_B2BGroupeDeDestFrame2GrilleDD_AGENCE.FieldName = "DD_AGENCE"
        colSDD_B2BGroupeDeDestFrame2GrilleDD_AGENCE.MinWidth = 130
        colSDD_B2BGroupeDeDestFrame2GrilleDD_AGENCE.Name = "colSDD_B2BGroupeDeDestFrame2GrilleDD_AGENCE"
        colSDD_B2BGroupeDeDestFrame2GrilleDD_AGENCE.OptionsColumn.AllowEdit = False
        colSDD_B2BGroupeDeDestFrame2GrilleDD_AGENCE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSDD_B2BGroupeDeDestFrame2GrilleDD_AGENCE.OptionsColumn.ReadOnly = True
        colSDD_B2BGroupeDeDestFrame2GrilleDD_AGENCE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSDD_B2BGroupeDeDestFrame2GrilleDD_AGENCE.Visible = True
        colSDD_B2BGroupeDeDestFrame2GrilleDD_AGENCE.VisibleIndex = 6
        colSDD_B2BGroupeDeDestFrame2GrilleDD_AGENCE.Width = 130
        '
        'colSDD_B2BGroupeDeDestFrame2GrilleDOD_IBAN
        '
        colSDD_B2BGroupeDeDestFrame2GrilleDOD_IBAN.Caption = "IBAN"
        colSDD_B2BGroupeDeDestFrame2GrilleDOD_IBAN.FieldName = "DOD_IBAN"
        ' The IBAN column starts at 93 pixels and can be narrowed down to 50, after which long
        ' values are cut off in the cell.
        colSDD_B2BGroupeDeDestFrame2GrilleDOD_IBAN.MinWidth = 50
        colSDD_B2BGroupeDeDestFrame2GrilleDOD_IBAN.Name = "colSDD_B2BGroupeDeDestFrame2GrilleDOD_IBAN"
        colSDD_B2BGroupeDeDestFrame2GrilleDOD_IBAN.OptionsColumn.AllowEdit = False
        colSDD_B2BGroupeDeDestFrame2GrilleDOD_IBAN.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSDD_B2BGroupeDeDestFrame2GrilleDOD_IBAN.OptionsColumn.ReadOnly = True
        colSDD_B2BGroupeDeDestFrame2GrilleDOD_IBAN.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSDD_B2BGroupeDeDestFrame2GrilleDOD_IBAN.Visible = True
        colSDD_B2BGroupeDeDestFrame2GrilleDOD_IBAN.VisibleIndex = 7
        colSDD_B2BGroupeDeDestFrame2GrilleDOD_IBAN.Width = 93
        '
        'colSDD_B2BGroupeDeDestFrame2GrilleDEST_REF_ID
        '
        colSDD_B2BGroupeDeDestFrame2GrilleDEST_REF_ID.Caption = "Référence opération"
        ' The operation reference opens at its minimum width of 125, so the user can widen it but
        ' not narrow it.
        colSDD_B2BGroupeDeDestFrame2GrilleDEST_REF_ID.FieldName = "DEST_REF_ID"
        colSDD_B2BGroupeDeDestFrame2GrilleDEST_REF_ID.MinWidth = 125
        colSDD_B2BGroupeDeDestFrame2GrilleDEST_REF_ID.Name = "colSDD_B2BGroupeDeDestFrame2GrilleDEST_REF_ID"
        colSDD_B2BGroupeDeDestFrame2GrilleDEST_REF_ID.OptionsColumn.AllowEdit = False
        colSDD_B2BGroupeDeDestFrame2GrilleDEST_REF_ID.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSDD_B2BGroupeDeDestFrame2GrilleDEST_REF_ID.Visible = True
        colSDD_B2BGroupeDeDestFrame2GrilleDEST_REF_ID.VisibleIndex = 8
        colSDD_B2BGroupeDeDestFrame2GrilleDEST_REF_ID.Width = 125
        '
        'colSDD_B2BGroupeDeDestFrame2GrilleID_DEST
        '
        colSDD_B2BGroupeDeDestFrame2GrilleID_DEST.Caption = "ID_DEST"
        ' ID_DEST is hidden, cannot take focus and holds integers, so it serves as a per-row value
        ' that code reads from the selected rows.
        colSDD_B2BGroupeDeDestFrame2GrilleID_DEST.FieldName = "ID_DEST"
        colSDD_B2BGroupeDeDestFrame2GrilleID_DEST.Name = "colSDD_B2BGroupeDeDestFrame2GrilleID_DEST"
        colSDD_B2BGroupeDeDestFrame2GrilleID_DEST.OptionsColumn.AllowEdit = False
        colSDD_B2BGroupeDeDestFrame2GrilleID_DEST.OptionsColumn.AllowFocus = False
        colSDD_B2BGroupeDeDestFrame2GrilleID_DEST.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSDD_B2BGroupeDeDestFrame2GrilleID_DEST.OptionsColumn.AllowIncrementalSearch = False
        colSDD_B2BGroupeDeDestFrame2GrilleID_DEST.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSDD_B2BGroupeDeDestFrame2GrilleID_DEST.OptionsColumn.AllowMove = False
        colSDD_B2BGroupeDeDestFrame2GrilleID_DEST.OptionsColumn.AllowSize = False
        colSDD_B2BGroupeDeDestFrame2GrilleID_DEST.OptionsColumn.FixedWidth = True
        colSDD_B2BGroupeDeDestFrame2GrilleID_DEST.OptionsColumn.ReadOnly = True
        colSDD_B2BGroupeDeDestFrame2GrilleID_DEST.OptionsColumn.ShowCaption = False
        colSDD_B2BGroupeDeDestFrame2GrilleID_DEST.OptionsColumn.ShowInCustomizationForm = False
        colSDD_B2BGroupeDeDestFrame2GrilleID_DEST.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        colSDD_B2BGroupeDeDestFrame2GrilleID_DEST.Width = 49
        '
        'colSDD_B2BGroupeDeDestFrame2GrilleDOD_CODE
        '
        colSDD_B2BGroupeDeDestFrame2GrilleDOD_CODE.Caption = "DOD_CODE"
        ' DOD_CODE is hidden and typed Integer, so reads of this column yield integer values
        ' rather than text.
        colSDD_B2BGroupeDeDestFrame2GrilleDOD_CODE.FieldName = "DOD_CODE"
        colSDD_B2BGroupeDeDestFrame2GrilleDOD_CODE.Name = "colSDD_B2BGroupeDeDestFrame2GrilleDOD_CODE"
        colSDD_B2BGroupeDeDestFrame2GrilleDOD_CODE.OptionsColumn.AllowEdit = False
        colSDD_B2BGroupeDeDestFrame2GrilleDOD_CODE.OptionsColumn.AllowFocus = False
        colSDD_B2BGroupeDeDestFrame2GrilleDOD_CODE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSDD_B2BGroupeDeDestFrame2GrilleDOD_CODE.OptionsColumn.AllowIncrementalSearch = False
        colSDD_B2BGroupeDeDestFrame2GrilleDOD_CODE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSDD_B2BGroupeDeDestFrame2GrilleDOD_CODE.OptionsColumn.AllowMove = False
        colSDD_B2BGroupeDeDestFrame2GrilleDOD_CODE.OptionsColumn.AllowSize = False
        colSDD_B2BGroupeDeDestFrame2GrilleDOD_CODE.OptionsColumn.FixedWidth = True
        colSDD_B2BGroupeDeDestFrame2GrilleDOD_CODE.OptionsColumn.ReadOnly = True
        colSDD_B2BGroupeDeDestFrame2GrilleDOD_CODE.OptionsColumn.ShowCaption = False
        colSDD_B2BGroupeDeDestFrame2GrilleDOD_CODE.OptionsColumn.ShowInCustomizationForm = False
        colSDD_B2BGroupeDeDestFrame2GrilleDOD_CODE.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        colSDD_B2BGroupeDeDestFrame2GrilleDOD_CODE.Width = 49
        '
        'colSDD_B2BGroupeDeDestFrame2GrilleBQE_NOM
        '
        colSDD_B2BGroupeDeDestFrame2GrilleBQE_NOM.Caption = "Banque"
        ' BQE_NOM is hidden explicitly, but unlike the identifier columns it keeps the default
        ' customization options, so it stays listed in the column customization form and the user
        ' can bring it back from there.
        colSDD_B2BGroupeDeDestFrame2GrilleBQE_NOM.FieldName = "BQE_NOM"
        colSDD_B2BGroupeDeDestFrame2GrilleBQE_NOM.MinWidth = 65
        colSDD_B2BGroupeDeDestFrame2GrilleBQE_NOM.Name = "colSDD_B2BGroupeDeDestFrame2GrilleBQE_NOM"
        colSDD_B2BGroupeDeDestFrame2GrilleBQE_NOM.OptionsColumn.AllowEdit = False
        colSDD_B2BGroupeDeDestFrame2GrilleBQE_NOM.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSDD_B2BGroupeDeDestFrame2GrilleBQE_NOM.Visible = False
        colSDD_B2BGroupeDeDestFrame2GrilleBQE_NOM.Width = 93
        '
        'colSDD_B2BGroupeDeDestFrame2GrilleID_BANQUE
        '
        colSDD_B2BGroupeDeDestFrame2GrilleID_BANQUE.Caption = "ID_BANQUE"
        ' ID_BANQUE is hidden like the other identifier columns; no Width is set because the user
        ' can never display it.
        colSDD_B2BGroupeDeDestFrame2GrilleID_BANQUE.FieldName = "ID_BANQUE"
        colSDD_B2BGroupeDeDestFrame2GrilleID_BANQUE.Name = "colSDD_B2BGroupeDeDestFrame2GrilleID_BANQUE"
        colSDD_B2BGroupeDeDestFrame2GrilleID_BANQUE.OptionsColumn.AllowEdit = False
        colSDD_B2BGroupeDeDestFrame2GrilleID_BANQUE.OptionsColumn.AllowFocus = False
        colSDD_B2BGroupeDeDestFrame2GrilleID_BANQUE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSDD_B2BGroupeDeDestFrame2GrilleID_BANQUE.OptionsColumn.AllowIncrementalSearch = False
        colSDD_B2BGroupeDeDestFrame2GrilleID_BANQUE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSDD_B2BGroupeDeDestFrame2GrilleID_BANQUE.OptionsColumn.AllowMove = False
        colSDD_B2BGroupeDeDestFrame2GrilleID_BANQUE.OptionsColumn.AllowSize = False
        colSDD_B2BGroupeDeDestFrame2GrilleID_BANQUE.OptionsColumn.FixedWidth = True
        colSDD_B2BGroupeDeDestFrame2GrilleID_BANQUE.OptionsColumn.ReadOnly = True
        colSDD_B2BGroupeDeDestFrame2GrilleID_BANQUE.OptionsColumn.ShowCaption = False
        colSDD_B2BGroupeDeDestFrame2GrilleID_BANQUE.OptionsColumn.ShowInCustomizationForm = False
        colSDD_B2BGroupeDeDestFrame2GrilleID_BANQUE.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        '
        'colSDD_B2B_GroupeDeDestFrame2GrilleDD_RI
        '
        colSDD_B2B_GroupeDeDestFrame2GrilleDD_RI.Caption = "Motif"
        colSDD_B2B_GroupeDeDestFrame2GrilleDD_RI.FieldName = "DD_RI"
        colSDD_B2B_GroupeDeDestFrame2GrilleDD_RI.Name = "colSDD_B2B_GroupeDeDestFrame2GrilleDD_RI"
        colSDD_B2B_GroupeDeDestFrame2GrilleDD_RI.OptionsColumn.AllowEdit = False
        colSDD_B2B_GroupeDeDestFrame2GrilleDD_RI.OptionsColumn.ReadOnly = True
        colSDD_B2B_GroupeDeDestFrame2GrilleDD_RI.Visible = True
        colSDD_B2B_GroupeDeDestFrame2GrilleDD_RI.VisibleIndex = 6
        '
        'colSDD_B2B_GroupeDeDestFrame2GrilleDD_AUTO
        '
        colSDD_B2B_GroupeDeDestFrame2GrilleDD_AUTO.Caption = "Type"
        colSDD_B2B_GroupeDeDestFrame2GrilleDD_AUTO.FieldName = "DD_AUTO"
        colSDD_B2B_GroupeDeDestFrame2GrilleDD_AUTO.Name = "colSDD_B2B_GroupeDeDestFrame2GrilleDD_AUTO"
        colSDD_B2B_GroupeDeDestFrame2GrilleDD_AUTO.OptionsColumn.AllowEdit = False
        colSDD_B2B_GroupeDeDestFrame2GrilleDD_AUTO.OptionsColumn.ReadOnly = True
        colSDD_B2B_GroupeDeDestFrame2GrilleDD_AUTO.Visible = True
        colSDD_B2B_GroupeDeDestFrame2GrilleDD_AUTO.VisibleIndex = 7
        '
        'Frame2SDD_B2BGroupeDeDest
        '
        gfrmMainForm.kpFrame2_B2B4.Controls.Add(gcFrame2SDD_B2BGroupeDeDest)

        ' EndInit is called in the same order as BeginInit; at this point the grid applies the
        ' deferred settings, including the column set, the sort on DEST_CODE and the repository
        ' item.
        CType(gcFrame2SDD_B2BGroupeDeDest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame2SDD_B2BGroupeDeDest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RIICBSDD_B2BGroupeDeDestFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) runs the pending layout at once, so the grid is docked to fill the
        ' panel right away instead of waiting for the next layout pass.
        gfrmMainForm.kpFrame2_B2B4.ResumeLayout(True)

    End Sub
End Module
