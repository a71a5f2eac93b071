' Builds the grid that lists the entries of the view captioned in the code, inside the main form's
' kpFrame2_SMR5 panel: one GridControl, its single GridView, twenty-eight columns and four
' in-place editors, all kept in module-level fields so other code can reach them later. Every
' object is created first. Each is then put under BeginInit and the panel's SuspendLayout,
' configured, attached to the panel, and released with EndInit and ResumeLayout, so the grid
' settles its internal state once, with the full setup. Nine columns are visible. Only three
' columns (amount, operation reference and motive) are editable, each through a masked text
' editor; the other columns are read-only carriers of row data. The main form, its panel, its
' context menu and its image collection must already exist when this runs.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports DevExpress.Utils
Imports DevExpress.XtraTab
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.Repository
Imports Microsoft.VisualBasic
Imports System.ComponentModel
Imports System.Reflection
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Partial Module DataGrid1

#Region "Portefeuille SEPAmail RUBIS"

    ''' <summary>
    ''' Call it once the main form exists: the first use of gfrmMainForm is the SuspendLayout call
    ''' on kpFrame2_SMR5, and a Nothing form or panel stops the method there with a
    ''' NullReferenceException. It returns nothing; its only results are the module fields it fills
    ''' and the grid it adds to the panel.
    ''' </summary>
    Public Sub CreerGrilleSMR_GROUPES()
        ' Every call makes fresh instances and overwrites the module fields. A reference kept from
        ' an earlier call still points at the old objects, and because the method ends by adding
        ' the new grid to the panel's Controls, a second call leaves two grids in the same panel.
        gcFrame2SMRGroupes = New DevExpress.XtraGrid.GridControl()
        gvFrame2SMRGroupes = New DevExpress.XtraGrid.Views.Grid.GridView()
        colSMRGroupesFrame2GrilleDRE_NUM = New DevExpress.XtraGrid.Columns.GridColumn()
        colSMRGroupesFrame2GrilleIMAGE = New DevExpress.XtraGrid.Columns.GridColumn()
        ' Image combo editor used only by the IMAGE column. It turns the stored cell value into a
        ' picture from the main form's icGrilles collection, instead of showing text.
        RIICBSMRGroupesFrame2Grille_IMAGE = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        colSMRGroupesFrame2GrilleSOC_NOM = New DevExpress.XtraGrid.Columns.GridColumn()
        colSMRGroupesFrame2GrilleDEST_CODE = New DevExpress.XtraGrid.Columns.GridColumn()
        colSMRGroupesFrame2GrilleDRE_RS = New DevExpress.XtraGrid.Columns.GridColumn()
        colSMRGroupesFrame2GrilleDRE_MONTANT = New DevExpress.XtraGrid.Columns.GridColumn()
        ' Masked editor for the amount column. Its mask is built further down from its own
        ' MaxLength, so these two settings belong together.
        RITESMRGroupesFrame2Grille_DRE_MONTANT = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        colSMRGroupesFrame2GrilleDRE_REPERE = New DevExpress.XtraGrid.Columns.GridColumn()
        colSMRGroupesFrame2GrilleDRE_AGENCE = New DevExpress.XtraGrid.Columns.GridColumn()
        colSMRGroupesFrame2GrilleDRE_QXBAN = New DevExpress.XtraGrid.Columns.GridColumn()
        colSMRGroupesFrame2GrilleDRE_REF_ID = New DevExpress.XtraGrid.Columns.GridColumn()
        ' Masked editor for the operation reference column. Like the amount and motive editors, it
        ' is registered with the grid's RepositoryItems before any column uses it through
        ' ColumnEdit.
        RITESMRGroupesFrame2Grille_DRE_REF_ID = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        colSMRGroupesFrame2GrilleDRE_TEL = New DevExpress.XtraGrid.Columns.GridColumn()
        colSMRGroupesFrame2GrilleID_DEST = New DevExpress.XtraGrid.Columns.GridColumn()
        colSMRGroupesFrame2GrilleDRE_AD1 = New DevExpress.XtraGrid.Columns.GridColumn()
        colSMRGroupesFrame2GrilleDRE_AD2 = New DevExpress.XtraGrid.Columns.GridColumn()
        colSMRGroupesFrame2GrilleSOC_CODE = New DevExpress.XtraGrid.Columns.GridColumn()
        colSMRGroupesFrame2GrilleDOD_CODE = New DevExpress.XtraGrid.Columns.GridColumn()
        colSMRGroupesFrame2GrilleDRE_BQE_NOM = New DevExpress.XtraGrid.Columns.GridColumn()
        colSMRGroupesFrame2GrilleDRE_BQE_BIC = New DevExpress.XtraGrid.Columns.GridColumn()
        colSMRGroupesFrame2GrilleDRE_BQE_CODEPAYS = New DevExpress.XtraGrid.Columns.GridColumn()
        colSMRGroupesFrame2GrilleDRE_DEST_CODEPAYS = New DevExpress.XtraGrid.Columns.GridColumn()
        colSMRGroupesFrame2GrilleDRE_EXECUTION = New DevExpress.XtraGrid.Columns.GridColumn()
        colSMRGroupesFrame2GrilleDRE_QXBAN_FORMAT = New DevExpress.XtraGrid.Columns.GridColumn()
        colSMRGroupesFrame2GrilleID_BANQUE = New DevExpress.XtraGrid.Columns.GridColumn()
        colSMRGroupesFrame2GrilleDRE_RI = New DevExpress.XtraGrid.Columns.GridColumn()
        colSMRGroupesFrame2GrilleDRE_DEST_REF = New DevExpress.XtraGrid.Columns.GridColumn()
        colSMRGroupesFrame2GrilleDRE_DEST_MAIL = New DevExpress.XtraGrid.Columns.GridColumn()
        colSMRGroupesFrame2GrilleDRE_ECO = New DevExpress.XtraGrid.Columns.GridColumn()
        colSMRGroupesFrame2GrilleDRE_CODEPAYS_BDF = New DevExpress.XtraGrid.Columns.GridColumn()
        ' Motive editor, created after the columns; creation order has no effect, because every
        ' object only gets its settings below.
        RITESMRGroupesFrame2Grille_DRE_RI = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        ' BeginInit on the grid, the view and each of the four editors holds back their internal
        ' recalculation while dozens of properties are set. Each of these six calls has a matching
        ' EndInit at the end of the method, made in the same order. An exception between the two
        ' leaves the components in initialization mode.
        CType(gcFrame2SMRGroupes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2SMRGroupes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RIICBSMRGroupesFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RITESMRGroupesFrame2Grille_DRE_MONTANT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RITESMRGroupesFrame2Grille_DRE_REF_ID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RITESMRGroupesFrame2Grille_DRE_RI, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Suspending the host panel's layout stops it from re-laying out its children while the
        ' grid is configured and added. ResumeLayout at the end releases it. Both sit on the same
        ' panel object and must stay paired.
        gfrmMainForm.kpFrame2_SMR5.SuspendLayout()
        '
        'gcFrame2SMRGroupes
        '
        gcFrame2SMRGroupes.ContextMenuStrip = gfrmMainForm.cmsGCFrame2
        ' Fill docking makes the panel decide the grid's bounds, so the Location and the 983 by
        ' 297 Size below are only starting values that docking overrides. The context menu
        ' assigned just above is the main form's cmsGCFrame2 instance, which other grids may also
        ' use.
        gcFrame2SMRGroupes.Dock = System.Windows.Forms.DockStyle.Fill
        gcFrame2SMRGroupes.Location = New System.Drawing.Point(0, 0)
        ' The main view must also be listed in ViewCollection, which is done a few lines below.
        ' Without that entry, the grid does not own the view it displays.
        gcFrame2SMRGroupes.MainView = gvFrame2SMRGroupes
        gcFrame2SMRGroupes.Margin = New System.Windows.Forms.Padding(0)
        gcFrame2SMRGroupes.Name = "gcFrame2SMRGroupes"
        ' Registering the four editors in the grid's own repository ties them to this grid. The
        ' ColumnEdit assignments further down refer to these same instances, so each editor is
        ' configured once and then used by its column.
        gcFrame2SMRGroupes.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {RIICBSMRGroupesFrame2Grille_IMAGE, RITESMRGroupesFrame2Grille_DRE_MONTANT, RITESMRGroupesFrame2Grille_DRE_REF_ID, RITESMRGroupesFrame2Grille_DRE_RI})
        gcFrame2SMRGroupes.Size = New System.Drawing.Size(983, 297)
        gcFrame2SMRGroupes.TabIndex = 5
        ' Gives the grid its one and only view. The view gets its back-reference through
        ' GridControl below.
        gcFrame2SMRGroupes.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2SMRGroupes})
        '
        'gvFrame2SMRGroupes
        '
        gvFrame2SMRGroupes.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The order of this array is only the collection order. What the user sees left to right
        ' is set by each column's VisibleIndex, and a column without Visible = True stays hidden,
        ' because a new GridColumn starts out not visible.
        gvFrame2SMRGroupes.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colSMRGroupesFrame2GrilleDRE_NUM, colSMRGroupesFrame2GrilleIMAGE, colSMRGroupesFrame2GrilleSOC_NOM, colSMRGroupesFrame2GrilleDEST_CODE, colSMRGroupesFrame2GrilleDRE_RS, colSMRGroupesFrame2GrilleDRE_MONTANT, colSMRGroupesFrame2GrilleDRE_REPERE, colSMRGroupesFrame2GrilleDRE_AGENCE, colSMRGroupesFrame2GrilleDRE_QXBAN, colSMRGroupesFrame2GrilleDRE_REF_ID, colSMRGroupesFrame2GrilleDRE_TEL, colSMRGroupesFrame2GrilleID_DEST, colSMRGroupesFrame2GrilleDRE_AD1, colSMRGroupesFrame2GrilleDRE_AD2, colSMRGroupesFrame2GrilleSOC_CODE, colSMRGroupesFrame2GrilleDOD_CODE, colSMRGroupesFrame2GrilleDRE_BQE_NOM, colSMRGroupesFrame2GrilleDRE_BQE_BIC, colSMRGroupesFrame2GrilleDRE_BQE_CODEPAYS, colSMRGroupesFrame2GrilleDRE_DEST_CODEPAYS, colSMRGroupesFrame2GrilleDRE_EXECUTION, colSMRGroupesFrame2GrilleDRE_QXBAN_FORMAT, colSMRGroupesFrame2GrilleID_BANQUE, colSMRGroupesFrame2GrilleDRE_RI, colSMRGroupesFrame2GrilleDRE_DEST_REF, colSMRGroupesFrame2GrilleDRE_DEST_MAIL, colSMRGroupesFrame2GrilleDRE_ECO, colSMRGroupesFrame2GrilleDRE_CODEPAYS_BDF})
        ' With row focus drawn around the whole row, and the focused-cell appearance set further
        ' down, the user sees both the current row and the current cell.
        gvFrame2SMRGroupes.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        gvFrame2SMRGroupes.GridControl = gcFrame2SMRGroupes
        ' This image collection supplies header images. The IMAGE column's ImageIndex of 3 refers
        ' to an entry in it, and the image combo editor uses the same collection for its cell
        ' pictures.
        gvFrame2SMRGroupes.Images = gfrmMainForm.icGrilles
        gvFrame2SMRGroupes.Name = "gvFrame2SMRGroupes"
        ' Text shown in the new-item row when that row is displayed. Nothing in this method turns
        ' the new-item row on.
        gvFrame2SMRGroupes.NewItemRowText = "Aucun élément n'est sélectionné"
        ' Incremental search runs on the focused column. Every column that sets AllowFocus to
        ' False also turns off AllowIncrementalSearch, so typing only searches the focusable
        ' columns, such as the destination code or the name.
        gvFrame2SMRGroupes.OptionsBehavior.AllowIncrementalSearch = True
        ' Saved layouts carry this version. When a stored layout with a different version is
        ' restored, the view treats it as an older layout, so raise this value whenever the column
        ' set changes.
        gvFrame2SMRGroupes.OptionsLayout.LayoutVersion = "1"
        ' EnableAppearanceFocusedCell is assigned twice in this block. The later assignment, at
        ' the end of the view settings, is the one that takes effect, so focused cells end up with
        ' the focused appearance.
        gvFrame2SMRGroupes.OptionsSelection.EnableAppearanceFocusedCell = False
        ' Multi-select lets Ctrl-click and Shift-click mark several rows at once. Code that reads
        ' the selection must expect zero, one or many selected rows, not just the focused one.
        gvFrame2SMRGroupes.OptionsSelection.MultiSelect = True
        ' With the group panel hidden, filtering turned off and every hidden column refusing
        ' grouping, the user cannot group or filter this view.
        gvFrame2SMRGroupes.OptionsView.ShowGroupPanel = False
        ' Hiding the row indicator removes the left-hand gutter, so the IMAGE column at
        ' VisibleIndex 0 is the leftmost thing on each row.
        gvFrame2SMRGroupes.OptionsView.ShowIndicator = False
        gvFrame2SMRGroupes.OptionsCustomization.AllowFilter = False
        gvFrame2SMRGroupes.PaintStyleName = "Skin"
        ' Rows start sorted ascending by destination code. That column's unbound type is String,
        ' so the sort compares text: for example, "10" comes before "9" because "1" is less than
        ' "9".
        gvFrame2SMRGroupes.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colSMRGroupesFrame2GrilleDEST_CODE, DevExpress.Data.ColumnSortOrder.Ascending)})
        gvFrame2SMRGroupes.ViewCaption = "SEPAmail RUBIS"
        ' Editors open on mouse release instead of mouse press, so a click-drag over cells selects
        ' rows without first opening an editor in the amount, reference or motive cells.
        gvFrame2SMRGroupes.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.MouseUp
        gvFrame2SMRGroupes.OptionsSelection.EnableAppearanceFocusedCell = True
        '
        'colSMRGroupesFrame2GrilleDRE_NUM
        '
        colSMRGroupesFrame2GrilleDRE_NUM.Caption = "DRE_NUM"
        ' This block is the pattern shared by most hidden columns. Visible is never set, so the
        ' column stays hidden, and ShowInCustomizationForm = False keeps it out of the column
        ' chooser, so the user cannot bring it back. The remaining options turn off focus,
        ' grouping, merging, moving and resizing, so the column only carries row data for other
        ' code.
        colSMRGroupesFrame2GrilleDRE_NUM.FieldName = "DRE_NUM"
        colSMRGroupesFrame2GrilleDRE_NUM.Name = "colSMRGroupesFrame2GrilleDRE_NUM"
        colSMRGroupesFrame2GrilleDRE_NUM.OptionsColumn.AllowEdit = False
        colSMRGroupesFrame2GrilleDRE_NUM.OptionsColumn.AllowFocus = False
        colSMRGroupesFrame2GrilleDRE_NUM.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSMRGroupesFrame2GrilleDRE_NUM.OptionsColumn.AllowIncrementalSearch = False
        colSMRGroupesFrame2GrilleDRE_NUM.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSMRGroupesFrame2GrilleDRE_NUM.OptionsColumn.AllowMove = False
        colSMRGroupesFrame2GrilleDRE_NUM.OptionsColumn.AllowSize = False
        colSMRGroupesFrame2GrilleDRE_NUM.OptionsColumn.FixedWidth = True
        colSMRGroupesFrame2GrilleDRE_NUM.OptionsColumn.ReadOnly = True
        colSMRGroupesFrame2GrilleDRE_NUM.OptionsColumn.ShowCaption = False
        colSMRGroupesFrame2GrilleDRE_NUM.OptionsColumn.ShowInCustomizationForm = False
        ' The Integer unbound type makes the grid type this column's values as integers, so
        ' sorting and comparing are numeric. For example, 9 sorts before 10, which is the reverse
        ' of the text case on the destination code.
        colSMRGroupesFrame2GrilleDRE_NUM.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        '
        'colSMRGroupesFrame2GrilleIMAGE
        '
        colSMRGroupesFrame2GrilleIMAGE.ColumnEdit = RIICBSMRGroupesFrame2Grille_IMAGE
        ' IMAGE is a display-only column: the editor maps its String value to a picture, and no
        ' caption is shown because ShowCaption is False.
        colSMRGroupesFrame2GrilleIMAGE.FieldName = "IMAGE"
        colSMRGroupesFrame2GrilleIMAGE.ImageAlignment = System.Drawing.StringAlignment.Center
        ' Header picture, taken from the view's Images collection (gfrmMainForm.icGrilles) and
        ' centred by the ImageAlignment above. It stands in for the hidden caption.
        colSMRGroupesFrame2GrilleIMAGE.ImageIndex = 3
        colSMRGroupesFrame2GrilleIMAGE.MinWidth = 50
        colSMRGroupesFrame2GrilleIMAGE.Name = "colSMRGroupesFrame2GrilleIMAGE"
        colSMRGroupesFrame2GrilleIMAGE.OptionsColumn.AllowEdit = False
        colSMRGroupesFrame2GrilleIMAGE.OptionsColumn.AllowFocus = False
        colSMRGroupesFrame2GrilleIMAGE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSMRGroupesFrame2GrilleIMAGE.OptionsColumn.AllowIncrementalSearch = False
        colSMRGroupesFrame2GrilleIMAGE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSMRGroupesFrame2GrilleIMAGE.OptionsColumn.AllowMove = False
        colSMRGroupesFrame2GrilleIMAGE.OptionsColumn.AllowSize = False
        colSMRGroupesFrame2GrilleIMAGE.OptionsColumn.FixedWidth = True
        colSMRGroupesFrame2GrilleIMAGE.OptionsColumn.ReadOnly = True
        colSMRGroupesFrame2GrilleIMAGE.OptionsColumn.ShowCaption = False
        colSMRGroupesFrame2GrilleIMAGE.OptionsColumn.ShowInCustomizationForm = False
        colSMRGroupesFrame2GrilleIMAGE.UnboundType = DevExpress.Data.UnboundColumnType.String
        ' Visible at index 0, so the image is the first cell of each row.
        colSMRGroupesFrame2GrilleIMAGE.Visible = True
        colSMRGroupesFrame2GrilleIMAGE.VisibleIndex = 0
        ' Width, MinWidth and FixedWidth together hold this column at exactly 50 pixels, while the
        ' view shares out the remaining width among the other visible columns.
        colSMRGroupesFrame2GrilleIMAGE.Width = 50
        '
        'RIICBSMRGroupesFrame2Grille_IMAGE
        '
        RIICBSMRGroupesFrame2Grille_IMAGE.AutoHeight = False
        ' The combo button is declared, but because ShowDropDown is Never and the editor is
        ' read-only, the user can never open a list or change the value.
        RIICBSMRGroupesFrame2Grille_IMAGE.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        RIICBSMRGroupesFrame2Grille_IMAGE.CycleOnDblClick = False
        RIICBSMRGroupesFrame2Grille_IMAGE.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        ' One mapping only: a cell whose value is the string "0" shows image 4 of icGrilles, with
        ' an empty description. The value is a String to match the column's String unbound type;
        ' the number 0 would not equal "0" and would not match this item.
        RIICBSMRGroupesFrame2Grille_IMAGE.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", "0", 4)})
        ' Large and small images both come from the same icGrilles collection, so the image index
        ' 4 above means the same picture whichever size the editor draws.
        RIICBSMRGroupesFrame2Grille_IMAGE.LargeImages = gfrmMainForm.icGrilles
        RIICBSMRGroupesFrame2Grille_IMAGE.Name = "RIICBSMRGroupesFrame2Grille_IMAGE"
        ' Read-only on the editor as well as on the column, with AllowEdit False there, so the
        ' image cannot be changed from the cell.
        RIICBSMRGroupesFrame2Grille_IMAGE.ReadOnly = True
        RIICBSMRGroupesFrame2Grille_IMAGE.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        RIICBSMRGroupesFrame2Grille_IMAGE.ShowPopupShadow = False
        RIICBSMRGroupesFrame2Grille_IMAGE.SmallImages = gfrmMainForm.icGrilles
        RIICBSMRGroupesFrame2Grille_IMAGE.UseCtrlScroll = False
        '
        'colSMRGroupesFrame2GrilleSOC_NOM
        '
        colSMRGroupesFrame2GrilleSOC_NOM.Caption = "SOC_NOM"
        ' Hidden company-name column. Its Width of 49 only matters if other code makes the column
        ' visible.
        colSMRGroupesFrame2GrilleSOC_NOM.FieldName = "SOC_NOM"
        colSMRGroupesFrame2GrilleSOC_NOM.Name = "colSMRGroupesFrame2GrilleSOC_NOM"
        colSMRGroupesFrame2GrilleSOC_NOM.OptionsColumn.AllowEdit = False
        colSMRGroupesFrame2GrilleSOC_NOM.OptionsColumn.AllowFocus = False
        colSMRGroupesFrame2GrilleSOC_NOM.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSMRGroupesFrame2GrilleSOC_NOM.OptionsColumn.AllowIncrementalSearch = False
        colSMRGroupesFrame2GrilleSOC_NOM.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSMRGroupesFrame2GrilleSOC_NOM.OptionsColumn.AllowMove = False
        colSMRGroupesFrame2GrilleSOC_NOM.OptionsColumn.AllowSize = False
        colSMRGroupesFrame2GrilleSOC_NOM.OptionsColumn.FixedWidth = True
        colSMRGroupesFrame2GrilleSOC_NOM.OptionsColumn.ReadOnly = True
        colSMRGroupesFrame2GrilleSOC_NOM.OptionsColumn.ShowCaption = False
        colSMRGroupesFrame2GrilleSOC_NOM.OptionsColumn.ShowInCustomizationForm = False
        colSMRGroupesFrame2GrilleSOC_NOM.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSMRGroupesFrame2GrilleSOC_NOM.Width = 49
        '
        'colSMRGroupesFrame2GrilleDEST_CODE
        '
        colSMRGroupesFrame2GrilleDEST_CODE.AppearanceCell.Options.UseTextOptions = True
        ' UseTextOptions must be True for the HAlignment below to take effect. Without it, the
        ' cell keeps the default alignment for its type.
        colSMRGroupesFrame2GrilleDEST_CODE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colSMRGroupesFrame2GrilleDEST_CODE.Caption = "Code destinataire"
        colSMRGroupesFrame2GrilleDEST_CODE.FieldName = "DEST_CODE"
        ' Visible destination-code column at index 1. It is the view's initial sort key, and it is
        ' not editable.
        colSMRGroupesFrame2GrilleDEST_CODE.MinWidth = 110
        colSMRGroupesFrame2GrilleDEST_CODE.Name = "colSMRGroupesFrame2GrilleDEST_CODE"
        colSMRGroupesFrame2GrilleDEST_CODE.OptionsColumn.AllowEdit = False
        colSMRGroupesFrame2GrilleDEST_CODE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSMRGroupesFrame2GrilleDEST_CODE.Visible = True
        colSMRGroupesFrame2GrilleDEST_CODE.VisibleIndex = 1
        colSMRGroupesFrame2GrilleDEST_CODE.Width = 120
        '
        'colSMRGroupesFrame2GrilleDRE_RS
        '
        colSMRGroupesFrame2GrilleDRE_RS.Caption = "Nom ou raison sociale"
        ' Visible name column at index 2, read-only through AllowEdit False, while it stays
        ' focusable for incremental search.
        colSMRGroupesFrame2GrilleDRE_RS.FieldName = "DRE_RS"
        colSMRGroupesFrame2GrilleDRE_RS.MinWidth = 130
        colSMRGroupesFrame2GrilleDRE_RS.Name = "colSMRGroupesFrame2GrilleDRE_RS"
        colSMRGroupesFrame2GrilleDRE_RS.OptionsColumn.AllowEdit = False
        colSMRGroupesFrame2GrilleDRE_RS.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSMRGroupesFrame2GrilleDRE_RS.Visible = True
        colSMRGroupesFrame2GrilleDRE_RS.VisibleIndex = 2
        colSMRGroupesFrame2GrilleDRE_RS.Width = 156
        '
        'colSMRGroupesFrame2GrilleDRE_MONTANT
        '
        colSMRGroupesFrame2GrilleDRE_MONTANT.AppearanceCell.Options.UseTextOptions = True
        ' Right-aligns both the amount cells and their header, so the figures line up by their
        ' last digit under a header on the same side.
        colSMRGroupesFrame2GrilleDRE_MONTANT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colSMRGroupesFrame2GrilleDRE_MONTANT.AppearanceHeader.Options.UseTextOptions = True
        colSMRGroupesFrame2GrilleDRE_MONTANT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colSMRGroupesFrame2GrilleDRE_MONTANT.Caption = "Montant (EUR)"
        ' The amount column is one of the three editable columns. Editing goes through the
        ' numeric-mask editor, which limits what can be typed; the DisplayFormat below governs how
        ' the value reads when not being edited.
        colSMRGroupesFrame2GrilleDRE_MONTANT.ColumnEdit = RITESMRGroupesFrame2Grille_DRE_MONTANT
        ' "n" is the standard numeric format: group separators and two decimals in the current
        ' culture. For example, 1234.5 shows as 1,234.50 under an en-US culture.
        colSMRGroupesFrame2GrilleDRE_MONTANT.DisplayFormat.FormatString = "n"
        colSMRGroupesFrame2GrilleDRE_MONTANT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colSMRGroupesFrame2GrilleDRE_MONTANT.FieldName = "DRE_MONTANT"
        colSMRGroupesFrame2GrilleDRE_MONTANT.MinWidth = 100
        colSMRGroupesFrame2GrilleDRE_MONTANT.Name = "colSMRGroupesFrame2GrilleDRE_MONTANT"
        ' Decimal type, so amounts sort by value and are not rounded the way a floating-point type
        ' could round them.
        colSMRGroupesFrame2GrilleDRE_MONTANT.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        colSMRGroupesFrame2GrilleDRE_MONTANT.Visible = True
        ' Index 5 puts the amount after the country-code column, which has index 4. Index 3
        ' belongs to the bank-name column, which ends up hidden, so the visible order runs from
        ' the destination code and name straight to the country code.
        colSMRGroupesFrame2GrilleDRE_MONTANT.VisibleIndex = 5
        colSMRGroupesFrame2GrilleDRE_MONTANT.Width = 116
        '
        'colSMRGroupesFrame2GrilleDRE_REPERE
        '
        colSMRGroupesFrame2GrilleDRE_REPERE.Caption = "DRE_REPERE"
        ' Hidden, locked column that follows the shared pattern; its Width applies only if other
        ' code shows it.
        colSMRGroupesFrame2GrilleDRE_REPERE.FieldName = "DRE_REPERE"
        colSMRGroupesFrame2GrilleDRE_REPERE.Name = "colSMRGroupesFrame2GrilleDRE_REPERE"
        colSMRGroupesFrame2GrilleDRE_REPERE.OptionsColumn.AllowEdit = False
        colSMRGroupesFrame2GrilleDRE_REPERE.OptionsColumn.AllowFocus = False
        colSMRGroupesFrame2GrilleDRE_REPERE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSMRGroupesFrame2GrilleDRE_REPERE.OptionsColumn.AllowIncrementalSearch = False
        colSMRGroupesFrame2GrilleDRE_REPERE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSMRGroupesFrame2GrilleDRE_REPERE.OptionsColumn.AllowMove = False
        colSMRGroupesFrame2GrilleDRE_REPERE.OptionsColumn.AllowSize = False
        colSMRGroupesFrame2GrilleDRE_REPERE.OptionsColumn.FixedWidth = True
        colSMRGroupesFrame2GrilleDRE_REPERE.OptionsColumn.ReadOnly = True
        colSMRGroupesFrame2GrilleDRE_REPERE.OptionsColumn.ShowCaption = False
        colSMRGroupesFrame2GrilleDRE_REPERE.OptionsColumn.ShowInCustomizationForm = False
        colSMRGroupesFrame2GrilleDRE_REPERE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSMRGroupesFrame2GrilleDRE_REPERE.Width = 109
        '
        'colSMRGroupesFrame2GrilleDRE_AGENCE
        '
        colSMRGroupesFrame2GrilleDRE_AGENCE.Caption = "Libellé du compte"
        ' This column shows the DRE_AGENCE field under the caption "Libellé du compte". It is
        ' visible at index 6 and read-only, and, unlike the hidden ones, it can still be focused,
        ' moved and resized.
        colSMRGroupesFrame2GrilleDRE_AGENCE.FieldName = "DRE_AGENCE"
        colSMRGroupesFrame2GrilleDRE_AGENCE.MinWidth = 110
        colSMRGroupesFrame2GrilleDRE_AGENCE.Name = "colSMRGroupesFrame2GrilleDRE_AGENCE"
        colSMRGroupesFrame2GrilleDRE_AGENCE.OptionsColumn.AllowEdit = False
        colSMRGroupesFrame2GrilleDRE_AGENCE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSMRGroupesFrame2GrilleDRE_AGENCE.OptionsColumn.ReadOnly = True
        colSMRGroupesFrame2GrilleDRE_AGENCE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSMRGroupesFrame2GrilleDRE_AGENCE.Visible = True
        colSMRGroupesFrame2GrilleDRE_AGENCE.VisibleIndex = 6
        colSMRGroupesFrame2GrilleDRE_AGENCE.Width = 110
        '
        'colSMRGroupesFrame2GrilleDRE_QXBAN
        '
        colSMRGroupesFrame2GrilleDRE_QXBAN.Caption = "QXBAN"
        ' Visible at index 7, read-only, with a 50-pixel floor on its width.
        colSMRGroupesFrame2GrilleDRE_QXBAN.FieldName = "DRE_QXBAN"
        colSMRGroupesFrame2GrilleDRE_QXBAN.MinWidth = 50
        colSMRGroupesFrame2GrilleDRE_QXBAN.Name = "colSMRGroupesFrame2GrilleDRE_QXBAN"
        colSMRGroupesFrame2GrilleDRE_QXBAN.OptionsColumn.AllowEdit = False
        colSMRGroupesFrame2GrilleDRE_QXBAN.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSMRGroupesFrame2GrilleDRE_QXBAN.OptionsColumn.ReadOnly = True
        colSMRGroupesFrame2GrilleDRE_QXBAN.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSMRGroupesFrame2GrilleDRE_QXBAN.Visible = True
        colSMRGroupesFrame2GrilleDRE_QXBAN.VisibleIndex = 7
        colSMRGroupesFrame2GrilleDRE_QXBAN.Width = 93
        '
        'colSMRGroupesFrame2GrilleDRE_REF_ID
        '
        colSMRGroupesFrame2GrilleDRE_REF_ID.Caption = "Référence opération"
        ' Editable operation-reference column at index 8. Its input goes through the
        ' regular-expression editor, which is limited to 25 characters.
        colSMRGroupesFrame2GrilleDRE_REF_ID.ColumnEdit = RITESMRGroupesFrame2Grille_DRE_REF_ID
        colSMRGroupesFrame2GrilleDRE_REF_ID.FieldName = "DRE_REF_ID"
        colSMRGroupesFrame2GrilleDRE_REF_ID.MinWidth = 125
        colSMRGroupesFrame2GrilleDRE_REF_ID.Name = "colSMRGroupesFrame2GrilleDRE_REF_ID"
        colSMRGroupesFrame2GrilleDRE_REF_ID.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSMRGroupesFrame2GrilleDRE_REF_ID.Visible = True
        colSMRGroupesFrame2GrilleDRE_REF_ID.VisibleIndex = 8
        colSMRGroupesFrame2GrilleDRE_REF_ID.Width = 125
        '
        'colSMRGroupesFrame2GrilleDRE_TEL
        '
        colSMRGroupesFrame2GrilleDRE_TEL.Caption = "DRE_TEL"
        ' Hidden, locked column that follows the shared pattern.
        colSMRGroupesFrame2GrilleDRE_TEL.FieldName = "DRE_TEL"
        colSMRGroupesFrame2GrilleDRE_TEL.Name = "colSMRGroupesFrame2GrilleDRE_TEL"
        colSMRGroupesFrame2GrilleDRE_TEL.OptionsColumn.AllowEdit = False
        colSMRGroupesFrame2GrilleDRE_TEL.OptionsColumn.AllowFocus = False
        colSMRGroupesFrame2GrilleDRE_TEL.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSMRGroupesFrame2GrilleDRE_TEL.OptionsColumn.AllowIncrementalSearch = False
        colSMRGroupesFrame2GrilleDRE_TEL.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSMRGroupesFrame2GrilleDRE_TEL.OptionsColumn.AllowMove = False
        colSMRGroupesFrame2GrilleDRE_TEL.OptionsColumn.AllowSize = False
        colSMRGroupesFrame2GrilleDRE_TEL.OptionsColumn.FixedWidth = True
        colSMRGroupesFrame2GrilleDRE_TEL.OptionsColumn.ReadOnly = True
        colSMRGroupesFrame2GrilleDRE_TEL.OptionsColumn.ShowCaption = False
        colSMRGroupesFrame2GrilleDRE_TEL.OptionsColumn.ShowInCustomizationForm = False
        colSMRGroupesFrame2GrilleDRE_TEL.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSMRGroupesFrame2GrilleDRE_TEL.Width = 49
        '
        'colSMRGroupesFrame2GrilleID_DEST
        '
        colSMRGroupesFrame2GrilleID_DEST.Caption = "ID_DEST"
        ' Hidden identifier column typed Integer, like SOC_CODE, DOD_CODE and ID_BANQUE below, so
        ' its values compare as numbers.
        colSMRGroupesFrame2GrilleID_DEST.FieldName = "ID_DEST"
        colSMRGroupesFrame2GrilleID_DEST.Name = "colSMRGroupesFrame2GrilleID_DEST"
        colSMRGroupesFrame2GrilleID_DEST.OptionsColumn.AllowEdit = False
        colSMRGroupesFrame2GrilleID_DEST.OptionsColumn.AllowFocus = False
        colSMRGroupesFrame2GrilleID_DEST.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSMRGroupesFrame2GrilleID_DEST.OptionsColumn.AllowIncrementalSearch = False
        colSMRGroupesFrame2GrilleID_DEST.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSMRGroupesFrame2GrilleID_DEST.OptionsColumn.AllowMove = False
        colSMRGroupesFrame2GrilleID_DEST.OptionsColumn.AllowSize = False
        colSMRGroupesFrame2GrilleID_DEST.OptionsColumn.FixedWidth = True
        colSMRGroupesFrame2GrilleID_DEST.OptionsColumn.ReadOnly = True
        colSMRGroupesFrame2GrilleID_DEST.OptionsColumn.ShowCaption = False
        colSMRGroupesFrame2GrilleID_DEST.OptionsColumn.ShowInCustomizationForm = False
        colSMRGroupesFrame2GrilleID_DEST.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        colSMRGroupesFrame2GrilleID_DEST.Width = 49
        '
        'colSMRGroupesFrame2GrilleDRE_AD1
        '
        colSMRGroupesFrame2GrilleDRE_AD1.Caption = "DRE_AD1"
        ' The two DRE_AD columns follow the hidden pattern with no Width set, so they keep the
        ' default width if other code ever shows them.
        colSMRGroupesFrame2GrilleDRE_AD1.FieldName = "DRE_AD1"
        colSMRGroupesFrame2GrilleDRE_AD1.Name = "colSMRGroupesFrame2GrilleDRE_AD1"
        colSMRGroupesFrame2GrilleDRE_AD1.OptionsColumn.AllowEdit = False
        colSMRGroupesFrame2GrilleDRE_AD1.OptionsColumn.AllowFocus = False
        colSMRGroupesFrame2GrilleDRE_AD1.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSMRGroupesFrame2GrilleDRE_AD1.OptionsColumn.AllowIncrementalSearch = False
        colSMRGroupesFrame2GrilleDRE_AD1.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSMRGroupesFrame2GrilleDRE_AD1.OptionsColumn.AllowMove = False
        colSMRGroupesFrame2GrilleDRE_AD1.OptionsColumn.AllowSize = False
        colSMRGroupesFrame2GrilleDRE_AD1.OptionsColumn.FixedWidth = True
        colSMRGroupesFrame2GrilleDRE_AD1.OptionsColumn.ReadOnly = True
        colSMRGroupesFrame2GrilleDRE_AD1.OptionsColumn.ShowCaption = False
        colSMRGroupesFrame2GrilleDRE_AD1.OptionsColumn.ShowInCustomizationForm = False
        colSMRGroupesFrame2GrilleDRE_AD1.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colSMRGroupesFrame2GrilleDRE_AD2
        '
        colSMRGroupesFrame2GrilleDRE_AD2.Caption = "DRE_AD2"
        colSMRGroupesFrame2GrilleDRE_AD2.FieldName = "DRE_AD2"
        colSMRGroupesFrame2GrilleDRE_AD2.Name = "colSMRGroupesFrame2GrilleDRE_AD2"
        colSMRGroupesFrame2GrilleDRE_AD2.OptionsColumn.AllowEdit = False
        colSMRGroupesFrame2GrilleDRE_AD2.OptionsColumn.AllowFocus = False
        colSMRGroupesFrame2GrilleDRE_AD2.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSMRGroupesFrame2GrilleDRE_AD2.OptionsColumn.AllowIncrementalSearch = False
        colSMRGroupesFrame2GrilleDRE_AD2.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSMRGroupesFrame2GrilleDRE_AD2.OptionsColumn.AllowMove = False
        colSMRGroupesFrame2GrilleDRE_AD2.OptionsColumn.AllowSize = False
        colSMRGroupesFrame2GrilleDRE_AD2.OptionsColumn.FixedWidth = True
        colSMRGroupesFrame2GrilleDRE_AD2.OptionsColumn.ReadOnly = True
        colSMRGroupesFrame2GrilleDRE_AD2.OptionsColumn.ShowCaption = False
        colSMRGroupesFrame2GrilleDRE_AD2.OptionsColumn.ShowInCustomizationForm = False
        colSMRGroupesFrame2GrilleDRE_AD2.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colSMRGroupesFrame2GrilleSOC_CODE
        '
        colSMRGroupesFrame2GrilleSOC_CODE.Caption = "SOC_CODE"
        ' Hidden integer column that follows the shared pattern.
        colSMRGroupesFrame2GrilleSOC_CODE.FieldName = "SOC_CODE"
        colSMRGroupesFrame2GrilleSOC_CODE.Name = "colSMRGroupesFrame2GrilleSOC_CODE"
        colSMRGroupesFrame2GrilleSOC_CODE.OptionsColumn.AllowEdit = False
        colSMRGroupesFrame2GrilleSOC_CODE.OptionsColumn.AllowFocus = False
        colSMRGroupesFrame2GrilleSOC_CODE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSMRGroupesFrame2GrilleSOC_CODE.OptionsColumn.AllowIncrementalSearch = False
        colSMRGroupesFrame2GrilleSOC_CODE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSMRGroupesFrame2GrilleSOC_CODE.OptionsColumn.AllowMove = False
        colSMRGroupesFrame2GrilleSOC_CODE.OptionsColumn.AllowSize = False
        colSMRGroupesFrame2GrilleSOC_CODE.OptionsColumn.FixedWidth = True
        colSMRGroupesFrame2GrilleSOC_CODE.OptionsColumn.ReadOnly = True
        colSMRGroupesFrame2GrilleSOC_CODE.OptionsColumn.ShowCaption = False
        colSMRGroupesFrame2GrilleSOC_CODE.OptionsColumn.ShowInCustomizationForm = False
        colSMRGroupesFrame2GrilleSOC_CODE.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        colSMRGroupesFrame2GrilleSOC_CODE.Width = 49
        '
        'colSMRGroupesFrame2GrilleDOD_CODE
        '
        colSMRGroupesFrame2GrilleDOD_CODE.Caption = "DOD_CODE"
        ' Hidden integer column that follows the shared pattern.
        colSMRGroupesFrame2GrilleDOD_CODE.FieldName = "DOD_CODE"
        colSMRGroupesFrame2GrilleDOD_CODE.Name = "colSMRGroupesFrame2GrilleDOD_CODE"
        colSMRGroupesFrame2GrilleDOD_CODE.OptionsColumn.AllowEdit = False
        colSMRGroupesFrame2GrilleDOD_CODE.OptionsColumn.AllowFocus = False
        colSMRGroupesFrame2GrilleDOD_CODE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSMRGroupesFrame2GrilleDOD_CODE.OptionsColumn.AllowIncrementalSearch = False
        colSMRGroupesFrame2GrilleDOD_CODE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSMRGroupesFrame2GrilleDOD_CODE.OptionsColumn.AllowMove = False
        colSMRGroupesFrame2GrilleDOD_CODE.OptionsColumn.AllowSize = False
        colSMRGroupesFrame2GrilleDOD_CODE.OptionsColumn.FixedWidth = True
        colSMRGroupesFrame2GrilleDOD_CODE.OptionsColumn.ReadOnly = True
        colSMRGroupesFrame2GrilleDOD_CODE.OptionsColumn.ShowCaption = False
        colSMRGroupesFrame2GrilleDOD_CODE.OptionsColumn.ShowInCustomizationForm = False
        colSMRGroupesFrame2GrilleDOD_CODE.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        colSMRGroupesFrame2GrilleDOD_CODE.Width = 49
        '
        'colSMRGroupesFrame2GrilleDRE_BQE_NOM
        '
        colSMRGroupesFrame2GrilleDRE_BQE_NOM.Caption = "Banque"
        ' Caption "Banque", with enough setup to be shown, yet it ends up hidden.
        colSMRGroupesFrame2GrilleDRE_BQE_NOM.FieldName = "DRE_BQE_NOM"
        colSMRGroupesFrame2GrilleDRE_BQE_NOM.MinWidth = 65
        colSMRGroupesFrame2GrilleDRE_BQE_NOM.Name = "colSMRGroupesFrame2GrilleDRE_BQE_NOM"
        colSMRGroupesFrame2GrilleDRE_BQE_NOM.OptionsColumn.AllowEdit = False
        colSMRGroupesFrame2GrilleDRE_BQE_NOM.UnboundType = DevExpress.Data.UnboundColumnType.String
        ' The order of these two lines matters. Setting VisibleIndex to 3 would show the column,
        ' and the following Visible = False hides it again. Swapping them would leave the column
        ' visible at index 3.
        colSMRGroupesFrame2GrilleDRE_BQE_NOM.VisibleIndex = 3
        ' Unlike the other hidden columns, this one does not set ShowInCustomizationForm to False,
        ' so it stays listed in the view's customization form and a user can drag it back in.
        colSMRGroupesFrame2GrilleDRE_BQE_NOM.Visible = False
        colSMRGroupesFrame2GrilleDRE_BQE_NOM.Width = 93
        '
        'colSMRGroupesFrame2GrilleDRE_BQE_BIC
        '
        colSMRGroupesFrame2GrilleDRE_BQE_BIC.Caption = "DRE_BQE_BIC"
        ' Hidden, locked column that follows the shared pattern.
        colSMRGroupesFrame2GrilleDRE_BQE_BIC.FieldName = "DRE_BQE_BIC"
        colSMRGroupesFrame2GrilleDRE_BQE_BIC.Name = "colSMRGroupesFrame2GrilleDRE_BQE_BIC"
        colSMRGroupesFrame2GrilleDRE_BQE_BIC.OptionsColumn.AllowEdit = False
        colSMRGroupesFrame2GrilleDRE_BQE_BIC.OptionsColumn.AllowFocus = False
        colSMRGroupesFrame2GrilleDRE_BQE_BIC.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSMRGroupesFrame2GrilleDRE_BQE_BIC.OptionsColumn.AllowIncrementalSearch = False
        colSMRGroupesFrame2GrilleDRE_BQE_BIC.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSMRGroupesFrame2GrilleDRE_BQE_BIC.OptionsColumn.AllowMove = False
        colSMRGroupesFrame2GrilleDRE_BQE_BIC.OptionsColumn.AllowSize = False
        colSMRGroupesFrame2GrilleDRE_BQE_BIC.OptionsColumn.FixedWidth = True
        colSMRGroupesFrame2GrilleDRE_BQE_BIC.OptionsColumn.ReadOnly = True
        colSMRGroupesFrame2GrilleDRE_BQE_BIC.OptionsColumn.ShowCaption = False
        colSMRGroupesFrame2GrilleDRE_BQE_BIC.OptionsColumn.ShowInCustomizationForm = False
        colSMRGroupesFrame2GrilleDRE_BQE_BIC.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colSMRGroupesFrame2GrilleDRE_BQE_CODEPAYS
        '
        colSMRGroupesFrame2GrilleDRE_BQE_CODEPAYS.Caption = "DRE_BQE_CODEPAYS"
        ' Hidden, locked column that follows the shared pattern.
        colSMRGroupesFrame2GrilleDRE_BQE_CODEPAYS.FieldName = "DRE_BQE_CODEPAYS"
        colSMRGroupesFrame2GrilleDRE_BQE_CODEPAYS.Name = "colSMRGroupesFrame2GrilleDRE_BQE_CODEPAYS"
        colSMRGroupesFrame2GrilleDRE_BQE_CODEPAYS.OptionsColumn.AllowEdit = False
        colSMRGroupesFrame2GrilleDRE_BQE_CODEPAYS.OptionsColumn.AllowFocus = False
        colSMRGroupesFrame2GrilleDRE_BQE_CODEPAYS.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSMRGroupesFrame2GrilleDRE_BQE_CODEPAYS.OptionsColumn.AllowIncrementalSearch = False
        colSMRGroupesFrame2GrilleDRE_BQE_CODEPAYS.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSMRGroupesFrame2GrilleDRE_BQE_CODEPAYS.OptionsColumn.AllowMove = False
        colSMRGroupesFrame2GrilleDRE_BQE_CODEPAYS.OptionsColumn.AllowSize = False
        colSMRGroupesFrame2GrilleDRE_BQE_CODEPAYS.OptionsColumn.FixedWidth = True
        colSMRGroupesFrame2GrilleDRE_BQE_CODEPAYS.OptionsColumn.ReadOnly = True
        colSMRGroupesFrame2GrilleDRE_BQE_CODEPAYS.OptionsColumn.ShowCaption = False
        colSMRGroupesFrame2GrilleDRE_BQE_CODEPAYS.OptionsColumn.ShowInCustomizationForm = False
        colSMRGroupesFrame2GrilleDRE_BQE_CODEPAYS.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colSMRGroupesFrame2GrilleDRE_DEST_CODEPAYS
        '
        colSMRGroupesFrame2GrilleDRE_DEST_CODEPAYS.Caption = "DRE_DEST_CODEPAYS"
        ' Hidden, locked column that follows the shared pattern.
        colSMRGroupesFrame2GrilleDRE_DEST_CODEPAYS.FieldName = "DRE_DEST_CODEPAYS"
        colSMRGroupesFrame2GrilleDRE_DEST_CODEPAYS.Name = "colSMRGroupesFrame2GrilleDRE_DEST_CODEPAYS"
        colSMRGroupesFrame2GrilleDRE_DEST_CODEPAYS.OptionsColumn.AllowEdit = False
        colSMRGroupesFrame2GrilleDRE_DEST_CODEPAYS.OptionsColumn.AllowFocus = False
        colSMRGroupesFrame2GrilleDRE_DEST_CODEPAYS.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSMRGroupesFrame2GrilleDRE_DEST_CODEPAYS.OptionsColumn.AllowIncrementalSearch = False
        colSMRGroupesFrame2GrilleDRE_DEST_CODEPAYS.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSMRGroupesFrame2GrilleDRE_DEST_CODEPAYS.OptionsColumn.AllowMove = False
        colSMRGroupesFrame2GrilleDRE_DEST_CODEPAYS.OptionsColumn.AllowSize = False
        colSMRGroupesFrame2GrilleDRE_DEST_CODEPAYS.OptionsColumn.FixedWidth = True
        colSMRGroupesFrame2GrilleDRE_DEST_CODEPAYS.OptionsColumn.ReadOnly = True
        colSMRGroupesFrame2GrilleDRE_DEST_CODEPAYS.OptionsColumn.ShowCaption = False
        colSMRGroupesFrame2GrilleDRE_DEST_CODEPAYS.OptionsColumn.ShowInCustomizationForm = False
        colSMRGroupesFrame2GrilleDRE_DEST_CODEPAYS.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colSMRGroupesFrame2GrilleDRE_EXECUTION
        '
        colSMRGroupesFrame2GrilleDRE_EXECUTION.Caption = "Exécution"
        ' "d" is the short-date pattern of the current culture; for example, a 5 March value shows
        ' as 3/5 of that year under en-US. The format only shows if other code makes this hidden
        ' column visible.
        colSMRGroupesFrame2GrilleDRE_EXECUTION.DisplayFormat.FormatString = "d"
        colSMRGroupesFrame2GrilleDRE_EXECUTION.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colSMRGroupesFrame2GrilleDRE_EXECUTION.FieldName = "DRE_EXECUTION"
        colSMRGroupesFrame2GrilleDRE_EXECUTION.Name = "colSMRGroupesFrame2GrilleDRE_EXECUTION"
        colSMRGroupesFrame2GrilleDRE_EXECUTION.OptionsColumn.AllowEdit = False
        colSMRGroupesFrame2GrilleDRE_EXECUTION.OptionsColumn.AllowFocus = False
        colSMRGroupesFrame2GrilleDRE_EXECUTION.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSMRGroupesFrame2GrilleDRE_EXECUTION.OptionsColumn.AllowIncrementalSearch = False
        colSMRGroupesFrame2GrilleDRE_EXECUTION.OptionsColumn.AllowMove = False
        colSMRGroupesFrame2GrilleDRE_EXECUTION.OptionsColumn.AllowSize = False
        colSMRGroupesFrame2GrilleDRE_EXECUTION.OptionsColumn.FixedWidth = True
        colSMRGroupesFrame2GrilleDRE_EXECUTION.OptionsColumn.ReadOnly = True
        colSMRGroupesFrame2GrilleDRE_EXECUTION.OptionsColumn.ShowCaption = False
        colSMRGroupesFrame2GrilleDRE_EXECUTION.OptionsColumn.ShowInCustomizationForm = False
        ' DateTime type, so execution dates sort by time and not as text.
        colSMRGroupesFrame2GrilleDRE_EXECUTION.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colSMRGroupesFrame2GrilleDRE_EXECUTION.Width = 62
        '
        'colSMRGroupesFrame2GrilleDRE_QXBAN_FORMAT
        '
        colSMRGroupesFrame2GrilleDRE_QXBAN_FORMAT.Caption = "DRE_QXBAN_FORMAT"
        ' Hidden, locked column that follows the shared pattern.
        colSMRGroupesFrame2GrilleDRE_QXBAN_FORMAT.FieldName = "DRE_QXBAN_FORMAT"
        colSMRGroupesFrame2GrilleDRE_QXBAN_FORMAT.Name = "colSMRGroupesFrame2GrilleDRE_QXBAN_FORMAT"
        colSMRGroupesFrame2GrilleDRE_QXBAN_FORMAT.OptionsColumn.AllowEdit = False
        colSMRGroupesFrame2GrilleDRE_QXBAN_FORMAT.OptionsColumn.AllowFocus = False
        colSMRGroupesFrame2GrilleDRE_QXBAN_FORMAT.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSMRGroupesFrame2GrilleDRE_QXBAN_FORMAT.OptionsColumn.AllowIncrementalSearch = False
        colSMRGroupesFrame2GrilleDRE_QXBAN_FORMAT.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSMRGroupesFrame2GrilleDRE_QXBAN_FORMAT.OptionsColumn.AllowMove = False
        colSMRGroupesFrame2GrilleDRE_QXBAN_FORMAT.OptionsColumn.AllowSize = False
        colSMRGroupesFrame2GrilleDRE_QXBAN_FORMAT.OptionsColumn.FixedWidth = True
        colSMRGroupesFrame2GrilleDRE_QXBAN_FORMAT.OptionsColumn.ReadOnly = True
        colSMRGroupesFrame2GrilleDRE_QXBAN_FORMAT.OptionsColumn.ShowCaption = False
        colSMRGroupesFrame2GrilleDRE_QXBAN_FORMAT.OptionsColumn.ShowInCustomizationForm = False
        colSMRGroupesFrame2GrilleDRE_QXBAN_FORMAT.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colSMRGroupesFrame2GrilleID_BANQUE
        '
        colSMRGroupesFrame2GrilleID_BANQUE.Caption = "ID_BANQUE"
        ' Hidden integer column that follows the shared pattern.
        colSMRGroupesFrame2GrilleID_BANQUE.FieldName = "ID_BANQUE"
        colSMRGroupesFrame2GrilleID_BANQUE.Name = "colSMRGroupesFrame2GrilleID_BANQUE"
        colSMRGroupesFrame2GrilleID_BANQUE.OptionsColumn.AllowEdit = False
        colSMRGroupesFrame2GrilleID_BANQUE.OptionsColumn.AllowFocus = False
        colSMRGroupesFrame2GrilleID_BANQUE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSMRGroupesFrame2GrilleID_BANQUE.OptionsColumn.AllowIncrementalSearch = False
        colSMRGroupesFrame2GrilleID_BANQUE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSMRGroupesFrame2GrilleID_BANQUE.OptionsColumn.AllowMove = False
        colSMRGroupesFrame2GrilleID_BANQUE.OptionsColumn.AllowSize = False
        colSMRGroupesFrame2GrilleID_BANQUE.OptionsColumn.FixedWidth = True
        colSMRGroupesFrame2GrilleID_BANQUE.OptionsColumn.ReadOnly = True
        colSMRGroupesFrame2GrilleID_BANQUE.OptionsColumn.ShowCaption = False
        colSMRGroupesFrame2GrilleID_BANQUE.OptionsColumn.ShowInCustomizationForm = False
        colSMRGroupesFrame2GrilleID_BANQUE.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        '
        'colSMRGroupesFrame2GrilleDRE_RI
        '
        colSMRGroupesFrame2GrilleDRE_RI.Caption = "Motif"
        ' Editable motive column and the last visible one, at index 9. It uses the
        ' regular-expression editor, which is limited to 140 characters.
        colSMRGroupesFrame2GrilleDRE_RI.ColumnEdit = RITESMRGroupesFrame2Grille_DRE_RI
        colSMRGroupesFrame2GrilleDRE_RI.FieldName = "DRE_RI"
        colSMRGroupesFrame2GrilleDRE_RI.MinWidth = 50
        colSMRGroupesFrame2GrilleDRE_RI.Name = "colSMRGroupesFrame2GrilleDRE_RI"
        colSMRGroupesFrame2GrilleDRE_RI.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSMRGroupesFrame2GrilleDRE_RI.Visible = True
        colSMRGroupesFrame2GrilleDRE_RI.VisibleIndex = 9
        colSMRGroupesFrame2GrilleDRE_RI.Width = 88
        '
        'colSMRGroupesFrame2GrilleDRE_DEST_REF
        '
        colSMRGroupesFrame2GrilleDRE_DEST_REF.Caption = "DRE_DEST_REF"
        ' Hidden, locked column that follows the shared pattern.
        colSMRGroupesFrame2GrilleDRE_DEST_REF.FieldName = "DRE_DEST_REF"
        colSMRGroupesFrame2GrilleDRE_DEST_REF.Name = "colSMRGroupesFrame2GrilleDRE_DEST_REF"
        colSMRGroupesFrame2GrilleDRE_DEST_REF.OptionsColumn.AllowEdit = False
        colSMRGroupesFrame2GrilleDRE_DEST_REF.OptionsColumn.AllowFocus = False
        colSMRGroupesFrame2GrilleDRE_DEST_REF.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSMRGroupesFrame2GrilleDRE_DEST_REF.OptionsColumn.AllowIncrementalSearch = False
        colSMRGroupesFrame2GrilleDRE_DEST_REF.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSMRGroupesFrame2GrilleDRE_DEST_REF.OptionsColumn.AllowMove = False
        colSMRGroupesFrame2GrilleDRE_DEST_REF.OptionsColumn.AllowSize = False
        colSMRGroupesFrame2GrilleDRE_DEST_REF.OptionsColumn.FixedWidth = True
        colSMRGroupesFrame2GrilleDRE_DEST_REF.OptionsColumn.ReadOnly = True
        colSMRGroupesFrame2GrilleDRE_DEST_REF.OptionsColumn.ShowCaption = False
        colSMRGroupesFrame2GrilleDRE_DEST_REF.OptionsColumn.ShowInCustomizationForm = False
        colSMRGroupesFrame2GrilleDRE_DEST_REF.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colSMRGroupesFrame2GrilleDRE_DEST_MAIL
        '
        colSMRGroupesFrame2GrilleDRE_DEST_MAIL.Caption = "DRE_DEST_MAIL"
        ' Hidden, locked column that follows the shared pattern.
        colSMRGroupesFrame2GrilleDRE_DEST_MAIL.FieldName = "DRE_DEST_MAIL"
        colSMRGroupesFrame2GrilleDRE_DEST_MAIL.Name = "colSMRGroupesFrame2GrilleDRE_DEST_MAIL"
        colSMRGroupesFrame2GrilleDRE_DEST_MAIL.OptionsColumn.AllowEdit = False
        colSMRGroupesFrame2GrilleDRE_DEST_MAIL.OptionsColumn.AllowFocus = False
        colSMRGroupesFrame2GrilleDRE_DEST_MAIL.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSMRGroupesFrame2GrilleDRE_DEST_MAIL.OptionsColumn.AllowIncrementalSearch = False
        colSMRGroupesFrame2GrilleDRE_DEST_MAIL.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSMRGroupesFrame2GrilleDRE_DEST_MAIL.OptionsColumn.AllowMove = False
        colSMRGroupesFrame2GrilleDRE_DEST_MAIL.OptionsColumn.AllowSize = False
        colSMRGroupesFrame2GrilleDRE_DEST_MAIL.OptionsColumn.FixedWidth = True
        colSMRGroupesFrame2GrilleDRE_DEST_MAIL.OptionsColumn.ReadOnly = True
        colSMRGroupesFrame2GrilleDRE_DEST_MAIL.OptionsColumn.ShowCaption = False
        colSMRGroupesFrame2GrilleDRE_DEST_MAIL.OptionsColumn.ShowInCustomizationForm = False
        colSMRGroupesFrame2GrilleDRE_DEST_MAIL.UnboundType = DevExpress.Data.UnboundColumnType.String
        ' Only has an effect if the column is shown.
        colSMRGroupesFrame2GrilleDRE_DEST_MAIL.Width = 64
        '
        'colSMRGroupesFrame2GrilleDRE_ECO
        '
        colSMRGroupesFrame2GrilleDRE_ECO.Caption = "DRE_ECO"
        ' Hidden, locked column that follows the shared pattern.
        colSMRGroupesFrame2GrilleDRE_ECO.FieldName = "DRE_ECO"
        colSMRGroupesFrame2GrilleDRE_ECO.Name = "colSMRGroupesFrame2GrilleDRE_ECO"
        colSMRGroupesFrame2GrilleDRE_ECO.OptionsColumn.AllowEdit = False
        colSMRGroupesFrame2GrilleDRE_ECO.OptionsColumn.AllowFocus = False
        colSMRGroupesFrame2GrilleDRE_ECO.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSMRGroupesFrame2GrilleDRE_ECO.OptionsColumn.AllowIncrementalSearch = False
        colSMRGroupesFrame2GrilleDRE_ECO.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSMRGroupesFrame2GrilleDRE_ECO.OptionsColumn.AllowMove = False
        colSMRGroupesFrame2GrilleDRE_ECO.OptionsColumn.AllowSize = False
        colSMRGroupesFrame2GrilleDRE_ECO.OptionsColumn.FixedWidth = True
        colSMRGroupesFrame2GrilleDRE_ECO.OptionsColumn.ReadOnly = True
        colSMRGroupesFrame2GrilleDRE_ECO.OptionsColumn.ShowCaption = False
        colSMRGroupesFrame2GrilleDRE_ECO.OptionsColumn.ShowInCustomizationForm = False
        colSMRGroupesFrame2GrilleDRE_ECO.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colSMRGroupesFrame2GrilleDRE_CODEPAYS_BDF
        '
        colSMRGroupesFrame2GrilleDRE_CODEPAYS_BDF.Caption = "Code pays"
        ' Visible at index 4, so the country code sits between the name and the amount; it can be
        ' focused but is read-only.
        colSMRGroupesFrame2GrilleDRE_CODEPAYS_BDF.FieldName = "DRE_CODEPAYS_BDF"
        colSMRGroupesFrame2GrilleDRE_CODEPAYS_BDF.MinWidth = 80
        colSMRGroupesFrame2GrilleDRE_CODEPAYS_BDF.Name = "colSMRGroupesFrame2GrilleDRE_CODEPAYS_BDF"
        colSMRGroupesFrame2GrilleDRE_CODEPAYS_BDF.OptionsColumn.AllowEdit = False
        colSMRGroupesFrame2GrilleDRE_CODEPAYS_BDF.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSMRGroupesFrame2GrilleDRE_CODEPAYS_BDF.OptionsColumn.ReadOnly = True
        colSMRGroupesFrame2GrilleDRE_CODEPAYS_BDF.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSMRGroupesFrame2GrilleDRE_CODEPAYS_BDF.Visible = True
        colSMRGroupesFrame2GrilleDRE_CODEPAYS_BDF.VisibleIndex = 4
        colSMRGroupesFrame2GrilleDRE_CODEPAYS_BDF.Width = 80
        '
        'RITESMRGroupesFrame2Grille_DRE_MONTANT
        '
        RITESMRGroupesFrame2Grille_DRE_MONTANT.AutoHeight = False
        ' A numeric mask makes the editor accept only a number.
        RITESMRGroupesFrame2Grille_DRE_MONTANT.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        ' MaxLength must be set before the next line, because the mask is built from it. With the
        ' two lines swapped, setEditMaskMontant would get the editor's previous MaxLength, which
        ' is 0 on a new RepositoryItemTextEdit, and not 10.
        RITESMRGroupesFrame2Grille_DRE_MONTANT.MaxLength = 10
        ' The mask is produced by TurboDLL.General.setEditMaskMontant from the 10-character limit
        ' and the second argument, 2. The resulting pattern depends entirely on that function.
        RITESMRGroupesFrame2Grille_DRE_MONTANT.Mask.EditMask = TurboDLL.General.setEditMaskMontant(RITESMRGroupesFrame2Grille_DRE_MONTANT.MaxLength, 2)
        RITESMRGroupesFrame2Grille_DRE_MONTANT.Name = "RITESMRGroupesFrame2Grille_DRE_MONTANT"
        '
        'RITESMRGroupesFrame2Grille_DRE_REF_ID
        '
        RITESMRGroupesFrame2Grille_DRE_REF_ID.AutoHeight = False
        ' Regular-expression mask: input is accepted only while it matches the pattern built on
        ' the next lines.
        RITESMRGroupesFrame2Grille_DRE_REF_ID.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        ' Set before the mask for the same reason as the amount editor: setEditMask reads this
        ' value, 25 here.
        RITESMRGroupesFrame2Grille_DRE_REF_ID.MaxLength = 25
        ' The pattern comes from setEditMask with the "SEPA" argument and the 25-character limit.
        ' The same call with 140 builds the motive editor's mask below, so both fields follow one
        ' rule and differ only in length.
        RITESMRGroupesFrame2Grille_DRE_REF_ID.Mask.EditMask = setEditMask("SEPA", RITESMRGroupesFrame2Grille_DRE_REF_ID.MaxLength)
        RITESMRGroupesFrame2Grille_DRE_REF_ID.Name = "RITESMRGroupesFrame2Grille_DRE_REF_ID"
        '
        'RITESMRGroupesFrame2Grille_DRE_RI
        '
        RITESMRGroupesFrame2Grille_DRE_RI.AutoHeight = False
        RITESMRGroupesFrame2Grille_DRE_RI.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        ' Set before the mask, because setEditMask reads it on the next line.
        RITESMRGroupesFrame2Grille_DRE_RI.MaxLength = 140
        ' Same pattern source as the reference editor, but for 140 characters.
        RITESMRGroupesFrame2Grille_DRE_RI.Mask.EditMask = setEditMask("SEPA", RITESMRGroupesFrame2Grille_DRE_RI.MaxLength)
        RITESMRGroupesFrame2Grille_DRE_RI.Name = "RITESMRGroupesFrame2Grille_DRE_RI"
        '
        'Add controls to kpFrame2_SMR5
        '
        gfrmMainForm.kpFrame2_SMR5.Controls.Add(gcFrame2SMRGroupes)
        ' Closes the initialization started at the top, in the same order, now that every property
        ' is set and the grid is in the panel, so the grid and its editors apply all deferred
        ' settings at once.
        CType(gcFrame2SMRGroupes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame2SMRGroupes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RIICBSMRGroupesFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RITESMRGroupesFrame2Grille_DRE_MONTANT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RITESMRGroupesFrame2Grille_DRE_REF_ID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RITESMRGroupesFrame2Grille_DRE_RI, System.ComponentModel.ISupportInitialize).EndInit()
        ' Passing True performs the pending layout right away, so the newly added grid is docked
        ' to fill the panel before control goes back to the caller.
        gfrmMainForm.kpFrame2_SMR5.ResumeLayout(True)
    End Sub

#End Region

End Module
