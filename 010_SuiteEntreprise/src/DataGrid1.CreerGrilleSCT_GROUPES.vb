' Builds the grid that lists beneficiary transfer rows on a panel of the main form. One method
' creates the grid control, its single view, 28 columns and 4 repository editors, and stores them
' in module-level variables that the rest of the partial module shares. It configures them between
' matching BeginInit and EndInit calls, then docks the grid into the host panel while that panel's
' layout is suspended. Most columns are hidden and only hold row values. Nine columns are shown,
' and only the amount, operation reference and motif cells accept edits, each through a masked
' text editor. The main form, with its panel, context menu and image collection, must exist before
' the call.
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Partial Module DataGrid1

#Region "PARTIE SCT_Groupes"

    ''' <summary>
    ''' Each call assigns fresh instances to the module-level fields and adds another grid to the
    ''' panel, so any reference taken earlier keeps pointing at the previous objects; nothing here
    ''' removes a grid added before. gfrmMainForm and the members read from it must be non-null: the
    ''' first access to it comes after the BeginInit calls, so a NullReferenceException there leaves
    ''' those objects with their initialization never ended.
    ''' </summary>
    Public Sub CreerGrilleSCT_GROUPES()

        '*                                                       * '
        '*** GESTION DES OPERATIONS DE VIREMENTS SEPA - GROUPES ** '
        '*                                                       * '

        gcFrame2SCTGroupes = New GridControl
        ' The one view that draws the rows; below it is tied to the grid both ways, as the grid's
        ' MainView and through the view's own GridControl property.
        gvFrame2SCTGroupes = New GridView
        ' Columns are only created here and join the view through Columns.AddRange; each column's
        ' FieldName, not its variable name, decides which row value it shows and which value
        ' sorting uses.
        colSCTGroupesFrame2GrilleCT_NUM = New DevExpress.XtraGrid.Columns.GridColumn
        colSCTGroupesFrame2GrilleIMAGE = New DevExpress.XtraGrid.Columns.GridColumn
        ' Image combo editor that turns the IMAGE column's value into a picture taken from the
        ' main form's image collection.
        RIICBSCTGroupesFrame2Grille_IMAGE = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        colSCTGroupesFrame2GrilleSOC_NOM = New DevExpress.XtraGrid.Columns.GridColumn
        colSCTGroupesFrame2GrilleBENEF_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        colSCTGroupesFrame2GrilleCT_RS = New DevExpress.XtraGrid.Columns.GridColumn
        colSCTGroupesFrame2GrilleCT_MONTANT = New DevExpress.XtraGrid.Columns.GridColumn
        ' Masked text editor for the amount column; the reference and motif columns get their own
        ' instances of the same editor type, and all three are set up near the end of the method.
        RITESCTGroupesFrame2Grille_CT_MONTANT = New RepositoryItemTextEdit
        colSCTGroupesFrame2GrilleCT_REPERE = New DevExpress.XtraGrid.Columns.GridColumn
        colSCTGroupesFrame2GrilleCT_AGENCE = New DevExpress.XtraGrid.Columns.GridColumn
        colSCTGroupesFrame2GrilleCT_IBAN = New DevExpress.XtraGrid.Columns.GridColumn
        colSCTGroupesFrame2GrilleCT_REF_ID = New DevExpress.XtraGrid.Columns.GridColumn
        RITESCTGroupesFrame2Grille_CT_REF_ID = New RepositoryItemTextEdit
        colSCTGroupesFrame2GrilleCT_TEL = New DevExpress.XtraGrid.Columns.GridColumn
        colSCTGroupesFrame2GrilleID_BENEF = New DevExpress.XtraGrid.Columns.GridColumn
        colSCTGroupesFrame2GrilleCT_AD1 = New DevExpress.XtraGrid.Columns.GridColumn
        colSCTGroupesFrame2GrilleCT_AD2 = New DevExpress.XtraGrid.Columns.GridColumn
        colSCTGroupesFrame2GrilleSOC_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        colSCTGroupesFrame2GrilleDOB_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        colSCTGroupesFrame2GrilleCT_BQE_NOM = New DevExpress.XtraGrid.Columns.GridColumn
        colSCTGroupesFrame2GrilleCT_BQE_BIC = New DevExpress.XtraGrid.Columns.GridColumn
        colSCTGroupesFrame2GrilleCT_BQE_CODEPAYS = New DevExpress.XtraGrid.Columns.GridColumn
        colSCTGroupesFrame2GrilleCT_BENEF_CODEPAYS = New DevExpress.XtraGrid.Columns.GridColumn
        colSCTGroupesFrame2GrilleCT_EXECUTION = New DevExpress.XtraGrid.Columns.GridColumn
        colSCTGroupesFrame2GrilleCT_IBAN_FORMAT = New DevExpress.XtraGrid.Columns.GridColumn
        colSCTGroupesFrame2GrilleID_BANQUE = New DevExpress.XtraGrid.Columns.GridColumn
        colSCTGroupesFrame2GrilleCT_RI = New DevExpress.XtraGrid.Columns.GridColumn
        colSCTGroupesFrame2GrilleCT_BENEF_REF = New DevExpress.XtraGrid.Columns.GridColumn
        colSCTGroupesFrame2GrilleCT_BENEF_MAIL = New DevExpress.XtraGrid.Columns.GridColumn
        colSCTGroupesFrame2GrilleCT_ECO = New DevExpress.XtraGrid.Columns.GridColumn
        colSCTGroupesFrame2GrilleCT_CODEPAYS_BDF = New DevExpress.XtraGrid.Columns.GridColumn
        RITESCTGroupesFrame2Grille_CT_RI = New RepositoryItemTextEdit

        ' BeginInit on the grid, the view and each repository editor defers their internal updates
        ' while dozens of properties are assigned. Every BeginInit here has a matching EndInit at
        ' the end of the method, and removing one of the EndInit calls would leave that object in
        ' its initializing state.
        DirectCast(gcFrame2SCTGroupes, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(gvFrame2SCTGroupes, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(RIICBSCTGroupesFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(RITESCTGroupesFrame2Grille_CT_MONTANT, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(RITESCTGroupesFrame2Grille_CT_REF_ID, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(RITESCTGroupesFrame2Grille_CT_RI, System.ComponentModel.ISupportInitialize).BeginInit()

        ' Suspends layout of the host panel so that adding the docked grid does not trigger
        ' intermediate layout passes; the ResumeLayout(True) at the end performs the single
        ' pending layout.
        gfrmMainForm.kpFrame2_SCT5.SuspendLayout()

        'gcFrame2SCTGroupes
        gcFrame2SCTGroupes.ContextMenuStrip = gfrmMainForm.cmsGCFrame2
        ' With Fill docking the panel decides the grid's bounds, so the Location and Size assigned
        ' next only hold until the panel lays the grid out.
        gcFrame2SCTGroupes.Dock = System.Windows.Forms.DockStyle.Fill
        gcFrame2SCTGroupes.Location = New System.Drawing.Point(0, 0)
        ' MainView must be the view created above; together with ViewCollection and the view's
        ' GridControl property this makes the grid own and display that view.
        gcFrame2SCTGroupes.MainView = gvFrame2SCTGroupes
        gcFrame2SCTGroupes.Margin = New System.Windows.Forms.Padding(0)
        gcFrame2SCTGroupes.Name = "gcFrame2SCTGroupes"
        ' Registers the four editors in the grid's repository. They are the same instances later
        ' assigned to the ColumnEdit of the IMAGE, amount, reference and motif columns, so a
        ' change to one of them shows in its column.
        gcFrame2SCTGroupes.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {RIICBSCTGroupesFrame2Grille_IMAGE, RITESCTGroupesFrame2Grille_CT_MONTANT, RITESCTGroupesFrame2Grille_CT_REF_ID, RITESCTGroupesFrame2Grille_CT_RI})
        gcFrame2SCTGroupes.Size = New System.Drawing.Size(983, 297)
        gcFrame2SCTGroupes.TabIndex = 5
        ' The view collection holds only this one view; no detail or alternate views are defined
        ' for the grid.
        gcFrame2SCTGroupes.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2SCTGroupes})

        'gvFrame2SCTGroupes
        gvFrame2SCTGroupes.BorderStyle = BorderStyles.NoBorder
        ' Columns enter the view in this array's order, but the order on screen follows
        ' VisibleIndex. Columns that never set Visible = True stay hidden, yet each row still
        ' carries their field values in the view.
        gvFrame2SCTGroupes.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colSCTGroupesFrame2GrilleCT_NUM, colSCTGroupesFrame2GrilleIMAGE, colSCTGroupesFrame2GrilleSOC_NOM, colSCTGroupesFrame2GrilleBENEF_CODE, colSCTGroupesFrame2GrilleCT_RS, colSCTGroupesFrame2GrilleCT_MONTANT, colSCTGroupesFrame2GrilleCT_REPERE, colSCTGroupesFrame2GrilleCT_AGENCE, colSCTGroupesFrame2GrilleCT_IBAN, colSCTGroupesFrame2GrilleCT_REF_ID, colSCTGroupesFrame2GrilleCT_TEL, colSCTGroupesFrame2GrilleID_BENEF, colSCTGroupesFrame2GrilleCT_AD1, colSCTGroupesFrame2GrilleCT_AD2, colSCTGroupesFrame2GrilleSOC_CODE, colSCTGroupesFrame2GrilleDOB_CODE, colSCTGroupesFrame2GrilleCT_BQE_NOM, colSCTGroupesFrame2GrilleCT_BQE_BIC, colSCTGroupesFrame2GrilleCT_BQE_CODEPAYS, colSCTGroupesFrame2GrilleCT_BENEF_CODEPAYS, colSCTGroupesFrame2GrilleCT_EXECUTION, colSCTGroupesFrame2GrilleCT_IBAN_FORMAT, colSCTGroupesFrame2GrilleID_BANQUE, colSCTGroupesFrame2GrilleCT_RI, colSCTGroupesFrame2GrilleCT_BENEF_REF, colSCTGroupesFrame2GrilleCT_BENEF_MAIL, colSCTGroupesFrame2GrilleCT_ECO, colSCTGroupesFrame2GrilleCT_CODEPAYS_BDF})
        ' The focus rectangle is drawn around the single focused cell rather than the whole row.
        gvFrame2SCTGroupes.FocusRectStyle = DrawFocusRectStyle.CellFocus
        gvFrame2SCTGroupes.GridControl = gcFrame2SCTGroupes
        ' Image collection owned by the main form; the IMAGE column's header ImageIndex 3 is an
        ' index into this same collection.
        gvFrame2SCTGroupes.Images = gfrmMainForm.icGrilles
        gvFrame2SCTGroupes.Name = "gvFrame2SCTGroupes"
        gvFrame2SCTGroupes.NewItemRowText = "Aucun élément n'est sélectionné"
        ' Typing in the grid jumps to the first row whose value in the focused column starts with
        ' the typed text; columns that set AllowIncrementalSearch = False are excluded from this
        ' search.
        gvFrame2SCTGroupes.OptionsBehavior.AllowIncrementalSearch = True
        ' Saved layouts store this version string, and restoring one saved under a different
        ' version raises the view's LayoutUpgrade event, so change it when the column set changes.
        gvFrame2SCTGroupes.OptionsLayout.LayoutVersion = "1"
        gvFrame2SCTGroupes.OptionsSelection.EnableAppearanceFocusedCell = False
        ' Several rows can be selected at once with Ctrl or Shift, so any action on the selection
        ' has to handle more than one row.
        gvFrame2SCTGroupes.OptionsSelection.MultiSelect = True
        ' The group panel, the row indicator and column filtering are all turned off, so users
        ' cannot regroup or filter rows away; sorting by clicking a header stays available.
        gvFrame2SCTGroupes.OptionsView.ShowGroupPanel = False
        gvFrame2SCTGroupes.OptionsView.ShowIndicator = False
        gvFrame2SCTGroupes.OptionsCustomization.AllowFilter = False
        gvFrame2SCTGroupes.PaintStyleName = "Skin"
        ' Rows start sorted ascending by BENEF_CODE. Its values are strings, so they are ordered
        ' as text: "B10" comes before "B9" because the character '1' sorts before '9'.
        gvFrame2SCTGroupes.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colSCTGroupesFrame2GrilleBENEF_CODE, DevExpress.Data.ColumnSortOrder.Ascending)})
        gvFrame2SCTGroupes.ViewCaption = "Portefeuille"
        ' A cell editor opens when the mouse button is released over a cell. This matters only for
        ' the three columns that leave editing enabled.
        gvFrame2SCTGroupes.OptionsBehavior.EditorShowMode = EditorShowMode.MouseUp
        ' This assignment comes after the earlier False in the selection options, so it is the one
        ' in force: the focused cell is painted with its own appearance once the view is live.
        gvFrame2SCTGroupes.OptionsSelection.EnableAppearanceFocusedCell = True

        ' CT_NUM is hidden and locked against focus, editing, moving, sizing, grouping, merging
        ' and incremental search. It is also left out of the customization form, so users cannot
        ' bring it back on screen. It holds an integer per row.
        colSCTGroupesFrame2GrilleCT_NUM.Caption = "CT_NUM"
        colSCTGroupesFrame2GrilleCT_NUM.FieldName = "CT_NUM"
        colSCTGroupesFrame2GrilleCT_NUM.Name = "colSCTGroupesFrame2GrilleCT_NUM"
        colSCTGroupesFrame2GrilleCT_NUM.OptionsColumn.AllowEdit = False
        colSCTGroupesFrame2GrilleCT_NUM.OptionsColumn.AllowFocus = False
        colSCTGroupesFrame2GrilleCT_NUM.OptionsColumn.AllowGroup = DefaultBoolean.False
        colSCTGroupesFrame2GrilleCT_NUM.OptionsColumn.AllowIncrementalSearch = False
        colSCTGroupesFrame2GrilleCT_NUM.OptionsColumn.AllowMerge = DefaultBoolean.False
        colSCTGroupesFrame2GrilleCT_NUM.OptionsColumn.AllowMove = False
        colSCTGroupesFrame2GrilleCT_NUM.OptionsColumn.AllowSize = False
        colSCTGroupesFrame2GrilleCT_NUM.OptionsColumn.FixedWidth = True
        colSCTGroupesFrame2GrilleCT_NUM.OptionsColumn.ReadOnly = True
        colSCTGroupesFrame2GrilleCT_NUM.OptionsColumn.ShowCaption = False
        colSCTGroupesFrame2GrilleCT_NUM.OptionsColumn.ShowInCustomizationForm = False
        colSCTGroupesFrame2GrilleCT_NUM.UnboundType = DevExpress.Data.UnboundColumnType.Integer

        ' First on screen at VisibleIndex 0, as a 50-pixel picture column. MinWidth equals Width
        ' and FixedWidth is set, so it never grows or shrinks. Its cells are drawn by the image
        ' combo editor configured below.
        colSCTGroupesFrame2GrilleIMAGE.ColumnEdit = RIICBSCTGroupesFrame2Grille_IMAGE
        colSCTGroupesFrame2GrilleIMAGE.FieldName = "IMAGE"
        colSCTGroupesFrame2GrilleIMAGE.ImageAlignment = System.Drawing.StringAlignment.Center
        ' The header shows image 3 of the view's image collection, centered. The column has no
        ' Caption and ShowCaption is False, so that glyph is the header's only content.
        colSCTGroupesFrame2GrilleIMAGE.ImageIndex = 3
        colSCTGroupesFrame2GrilleIMAGE.MinWidth = 50
        colSCTGroupesFrame2GrilleIMAGE.Name = "colSCTGroupesFrame2GrilleIMAGE"
        colSCTGroupesFrame2GrilleIMAGE.OptionsColumn.AllowEdit = False
        colSCTGroupesFrame2GrilleIMAGE.OptionsColumn.AllowFocus = False
        colSCTGroupesFrame2GrilleIMAGE.OptionsColumn.AllowGroup = DefaultBoolean.False
        colSCTGroupesFrame2GrilleIMAGE.OptionsColumn.AllowIncrementalSearch = False
        colSCTGroupesFrame2GrilleIMAGE.OptionsColumn.AllowMerge = DefaultBoolean.False
        colSCTGroupesFrame2GrilleIMAGE.OptionsColumn.AllowMove = False
        colSCTGroupesFrame2GrilleIMAGE.OptionsColumn.AllowSize = False
        colSCTGroupesFrame2GrilleIMAGE.OptionsColumn.FixedWidth = True
        colSCTGroupesFrame2GrilleIMAGE.OptionsColumn.ReadOnly = True
        colSCTGroupesFrame2GrilleIMAGE.OptionsColumn.ShowCaption = False
        colSCTGroupesFrame2GrilleIMAGE.OptionsColumn.ShowInCustomizationForm = False
        ' The value is typed as a string, which is what the editor's lookup compares against. The
        ' item value "0" matches the string "0" but would not match an integer 0.
        colSCTGroupesFrame2GrilleIMAGE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSCTGroupesFrame2GrilleIMAGE.Visible = True
        colSCTGroupesFrame2GrilleIMAGE.VisibleIndex = 0
        colSCTGroupesFrame2GrilleIMAGE.Width = 50

        RIICBSCTGroupesFrame2Grille_IMAGE.AutoHeight = False
        ' A combo button is declared, but with ShowDropDown set to Never below, clicking it never
        ' opens a list.
        RIICBSCTGroupesFrame2Grille_IMAGE.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        RIICBSCTGroupesFrame2Grille_IMAGE.CycleOnDblClick = False
        RIICBSCTGroupesFrame2Grille_IMAGE.GlyphAlignment = HorzAlignment.Center
        ' The only item maps the value "0" to image 4 with an empty description. A row whose IMAGE
        ' is "0" therefore shows image 4 centered in the cell, and no other value has an item
        ' here.
        RIICBSCTGroupesFrame2Grille_IMAGE.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", "0", 4)})
        RIICBSCTGroupesFrame2Grille_IMAGE.LargeImages = gfrmMainForm.icGrilles
        RIICBSCTGroupesFrame2Grille_IMAGE.Name = "RIICBSCTGroupesFrame2Grille_IMAGE"
        ' ReadOnly, ShowDropDown Never and CycleOnDblClick False together stop the user from
        ' changing the picture by dropdown or double-click. UseCtrlScroll False also stops Ctrl
        ' plus the mouse wheel from cycling it.
        RIICBSCTGroupesFrame2Grille_IMAGE.ReadOnly = True
        RIICBSCTGroupesFrame2Grille_IMAGE.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        RIICBSCTGroupesFrame2Grille_IMAGE.ShowPopupShadow = False
        RIICBSCTGroupesFrame2Grille_IMAGE.SmallImages = gfrmMainForm.icGrilles
        RIICBSCTGroupesFrame2Grille_IMAGE.UseCtrlScroll = False

        ' SOC_NOM is hidden and fully locked like CT_NUM, but holds a string. Its Width only
        ' matters if the column is ever made visible.
        colSCTGroupesFrame2GrilleSOC_NOM.Caption = "SOC_NOM"
        colSCTGroupesFrame2GrilleSOC_NOM.FieldName = "SOC_NOM"
        colSCTGroupesFrame2GrilleSOC_NOM.Name = "colSCTGroupesFrame2GrilleSOC_NOM"
        colSCTGroupesFrame2GrilleSOC_NOM.OptionsColumn.AllowEdit = False
        colSCTGroupesFrame2GrilleSOC_NOM.OptionsColumn.AllowFocus = False
        colSCTGroupesFrame2GrilleSOC_NOM.OptionsColumn.AllowGroup = DefaultBoolean.False
        colSCTGroupesFrame2GrilleSOC_NOM.OptionsColumn.AllowIncrementalSearch = False
        colSCTGroupesFrame2GrilleSOC_NOM.OptionsColumn.AllowMerge = DefaultBoolean.False
        colSCTGroupesFrame2GrilleSOC_NOM.OptionsColumn.AllowMove = False
        colSCTGroupesFrame2GrilleSOC_NOM.OptionsColumn.AllowSize = False
        colSCTGroupesFrame2GrilleSOC_NOM.OptionsColumn.FixedWidth = True
        colSCTGroupesFrame2GrilleSOC_NOM.OptionsColumn.ReadOnly = True
        colSCTGroupesFrame2GrilleSOC_NOM.OptionsColumn.ShowCaption = False
        colSCTGroupesFrame2GrilleSOC_NOM.OptionsColumn.ShowInCustomizationForm = False
        colSCTGroupesFrame2GrilleSOC_NOM.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSCTGroupesFrame2GrilleSOC_NOM.Width = 49

        ' Second on screen and the initial sort key. Its cells are left-aligned and read-only, and
        ' incremental search can use it because it does not opt out.
        colSCTGroupesFrame2GrilleBENEF_CODE.AppearanceCell.Options.UseTextOptions = True
        colSCTGroupesFrame2GrilleBENEF_CODE.AppearanceCell.TextOptions.HAlignment = HorzAlignment.Near
        colSCTGroupesFrame2GrilleBENEF_CODE.Caption = "Code bénéficiaire"
        colSCTGroupesFrame2GrilleBENEF_CODE.FieldName = "BENEF_CODE"
        colSCTGroupesFrame2GrilleBENEF_CODE.MinWidth = 110
        colSCTGroupesFrame2GrilleBENEF_CODE.Name = "colSCTGroupesFrame2GrilleBENEF_CODE"
        colSCTGroupesFrame2GrilleBENEF_CODE.OptionsColumn.AllowEdit = False
        colSCTGroupesFrame2GrilleBENEF_CODE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSCTGroupesFrame2GrilleBENEF_CODE.Visible = True
        colSCTGroupesFrame2GrilleBENEF_CODE.VisibleIndex = 1
        colSCTGroupesFrame2GrilleBENEF_CODE.Width = 120

        ' Third on screen, read-only. MinWidth 130 keeps the name readable when the user narrows
        ' the column, while Width 156 is its starting size.
        colSCTGroupesFrame2GrilleCT_RS.Caption = "Nom ou raison sociale"
        colSCTGroupesFrame2GrilleCT_RS.FieldName = "CT_RS"
        colSCTGroupesFrame2GrilleCT_RS.MinWidth = 130
        colSCTGroupesFrame2GrilleCT_RS.Name = "colSCTGroupesFrame2GrilleCT_RS"
        colSCTGroupesFrame2GrilleCT_RS.OptionsColumn.AllowEdit = False
        colSCTGroupesFrame2GrilleCT_RS.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSCTGroupesFrame2GrilleCT_RS.Visible = True
        colSCTGroupesFrame2GrilleCT_RS.VisibleIndex = 2
        colSCTGroupesFrame2GrilleCT_RS.Width = 156

        ' The header and cells of the amount are both right-aligned so that the digits of
        ' different rows line up and the header sits above them.
        colSCTGroupesFrame2GrilleCT_MONTANT.AppearanceCell.Options.UseTextOptions = True
        colSCTGroupesFrame2GrilleCT_MONTANT.AppearanceCell.TextOptions.HAlignment = HorzAlignment.Far
        colSCTGroupesFrame2GrilleCT_MONTANT.AppearanceHeader.Options.UseTextOptions = True
        colSCTGroupesFrame2GrilleCT_MONTANT.AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Far
        colSCTGroupesFrame2GrilleCT_MONTANT.Caption = "Montant (EUR)"
        ' This column never sets AllowEdit = False, so clicking a cell opens the masked amount
        ' editor and the typed value goes back into CT_MONTANT.
        colSCTGroupesFrame2GrilleCT_MONTANT.ColumnEdit = RITESCTGroupesFrame2Grille_CT_MONTANT
        ' "n" is the .NET numeric format with group separators and the culture's decimal digits.
        ' For example, 1234.5 shows as "1,234.50" under en-US and as "1 234,50" under fr-FR.
        colSCTGroupesFrame2GrilleCT_MONTANT.DisplayFormat.FormatString = "n"
        colSCTGroupesFrame2GrilleCT_MONTANT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colSCTGroupesFrame2GrilleCT_MONTANT.FieldName = "CT_MONTANT"
        colSCTGroupesFrame2GrilleCT_MONTANT.MinWidth = 100
        colSCTGroupesFrame2GrilleCT_MONTANT.Name = "colSCTGroupesFrame2GrilleCT_MONTANT"
        ' Decimal keeps amounts exact in base ten, so summing 0.10 and 0.20 gives exactly 0.30,
        ' where floating point would not.
        colSCTGroupesFrame2GrilleCT_MONTANT.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        colSCTGroupesFrame2GrilleCT_MONTANT.Visible = True
        colSCTGroupesFrame2GrilleCT_MONTANT.VisibleIndex = 5
        colSCTGroupesFrame2GrilleCT_MONTANT.Width = 116

        ' CT_REPERE is hidden and locked, and holds a string; it is kept out of the customization
        ' form like the other locked columns.
        colSCTGroupesFrame2GrilleCT_REPERE.Caption = "CT_REPERE"
        colSCTGroupesFrame2GrilleCT_REPERE.FieldName = "CT_REPERE"
        colSCTGroupesFrame2GrilleCT_REPERE.Name = "colSCTGroupesFrame2GrilleCT_REPERE"
        colSCTGroupesFrame2GrilleCT_REPERE.OptionsColumn.AllowEdit = False
        colSCTGroupesFrame2GrilleCT_REPERE.OptionsColumn.AllowFocus = False
        colSCTGroupesFrame2GrilleCT_REPERE.OptionsColumn.AllowGroup = DefaultBoolean.False
        colSCTGroupesFrame2GrilleCT_REPERE.OptionsColumn.AllowIncrementalSearch = False
        colSCTGroupesFrame2GrilleCT_REPERE.OptionsColumn.AllowMerge = DefaultBoolean.False
        colSCTGroupesFrame2GrilleCT_REPERE.OptionsColumn.AllowMove = False
        colSCTGroupesFrame2GrilleCT_REPERE.OptionsColumn.AllowSize = False
        colSCTGroupesFrame2GrilleCT_REPERE.OptionsColumn.FixedWidth = True
        colSCTGroupesFrame2GrilleCT_REPERE.OptionsColumn.ReadOnly = True
        colSCTGroupesFrame2GrilleCT_REPERE.OptionsColumn.ShowCaption = False
        colSCTGroupesFrame2GrilleCT_REPERE.OptionsColumn.ShowInCustomizationForm = False
        colSCTGroupesFrame2GrilleCT_REPERE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSCTGroupesFrame2GrilleCT_REPERE.Width = 109

        ' Sixth on screen and read-only. AllowMerge is off, so equal adjacent values are never
        ' merged into one cell, as for the IBAN column; the user can still resize and move it.
        colSCTGroupesFrame2GrilleCT_AGENCE.Caption = "Libellé du compte"
        colSCTGroupesFrame2GrilleCT_AGENCE.FieldName = "CT_AGENCE"
        colSCTGroupesFrame2GrilleCT_AGENCE.MinWidth = 110
        colSCTGroupesFrame2GrilleCT_AGENCE.Name = "colSCTGroupesFrame2GrilleCT_AGENCE"
        colSCTGroupesFrame2GrilleCT_AGENCE.OptionsColumn.AllowEdit = False
        colSCTGroupesFrame2GrilleCT_AGENCE.OptionsColumn.AllowMerge = DefaultBoolean.False
        colSCTGroupesFrame2GrilleCT_AGENCE.OptionsColumn.ReadOnly = True
        colSCTGroupesFrame2GrilleCT_AGENCE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSCTGroupesFrame2GrilleCT_AGENCE.Visible = True
        colSCTGroupesFrame2GrilleCT_AGENCE.VisibleIndex = 6
        colSCTGroupesFrame2GrilleCT_AGENCE.Width = 110

        ' Seventh on screen and read-only. MinWidth 50 lets the user narrow it well below its
        ' starting width of 93, which truncates the IBAN text.
        colSCTGroupesFrame2GrilleCT_IBAN.Caption = "IBAN"
        colSCTGroupesFrame2GrilleCT_IBAN.FieldName = "CT_IBAN"
        colSCTGroupesFrame2GrilleCT_IBAN.MinWidth = 50
        colSCTGroupesFrame2GrilleCT_IBAN.Name = "colSCTGroupesFrame2GrilleCT_IBAN"
        colSCTGroupesFrame2GrilleCT_IBAN.OptionsColumn.AllowEdit = False
        colSCTGroupesFrame2GrilleCT_IBAN.OptionsColumn.AllowMerge = DefaultBoolean.False
        colSCTGroupesFrame2GrilleCT_IBAN.OptionsColumn.ReadOnly = True
        colSCTGroupesFrame2GrilleCT_IBAN.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSCTGroupesFrame2GrilleCT_IBAN.Visible = True
        colSCTGroupesFrame2GrilleCT_IBAN.VisibleIndex = 7
        colSCTGroupesFrame2GrilleCT_IBAN.Width = 93

        ' Editable operation reference, eighth on screen. Like the amount, it leaves AllowEdit at
        ' its default and edits through the 25-character RegEx-masked editor set up below.
        colSCTGroupesFrame2GrilleCT_REF_ID.Caption = "Référence opération"
        colSCTGroupesFrame2GrilleCT_REF_ID.ColumnEdit = RITESCTGroupesFrame2Grille_CT_REF_ID
        colSCTGroupesFrame2GrilleCT_REF_ID.FieldName = "CT_REF_ID"
        colSCTGroupesFrame2GrilleCT_REF_ID.MinWidth = 125
        colSCTGroupesFrame2GrilleCT_REF_ID.Name = "colSCTGroupesFrame2GrilleCT_REF_ID"
        colSCTGroupesFrame2GrilleCT_REF_ID.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSCTGroupesFrame2GrilleCT_REF_ID.Visible = True
        colSCTGroupesFrame2GrilleCT_REF_ID.VisibleIndex = 8
        colSCTGroupesFrame2GrilleCT_REF_ID.Width = 125

        ' CT_TEL is hidden and locked, and holds a string per row.
        colSCTGroupesFrame2GrilleCT_TEL.Caption = "CT_TEL"
        colSCTGroupesFrame2GrilleCT_TEL.FieldName = "CT_TEL"
        colSCTGroupesFrame2GrilleCT_TEL.Name = "colSCTGroupesFrame2GrilleCT_TEL"
        colSCTGroupesFrame2GrilleCT_TEL.OptionsColumn.AllowEdit = False
        colSCTGroupesFrame2GrilleCT_TEL.OptionsColumn.AllowFocus = False
        colSCTGroupesFrame2GrilleCT_TEL.OptionsColumn.AllowGroup = DefaultBoolean.False
        colSCTGroupesFrame2GrilleCT_TEL.OptionsColumn.AllowIncrementalSearch = False
        colSCTGroupesFrame2GrilleCT_TEL.OptionsColumn.AllowMerge = DefaultBoolean.False
        colSCTGroupesFrame2GrilleCT_TEL.OptionsColumn.AllowMove = False
        colSCTGroupesFrame2GrilleCT_TEL.OptionsColumn.AllowSize = False
        colSCTGroupesFrame2GrilleCT_TEL.OptionsColumn.FixedWidth = True
        colSCTGroupesFrame2GrilleCT_TEL.OptionsColumn.ReadOnly = True
        colSCTGroupesFrame2GrilleCT_TEL.OptionsColumn.ShowCaption = False
        colSCTGroupesFrame2GrilleCT_TEL.OptionsColumn.ShowInCustomizationForm = False
        colSCTGroupesFrame2GrilleCT_TEL.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSCTGroupesFrame2GrilleCT_TEL.Width = 49

        ' ID_BENEF is hidden and locked, and holds an integer; with no visible counterpart on
        ' screen, its value can only be read from the row data.
        colSCTGroupesFrame2GrilleID_BENEF.Caption = "ID_BENEF"
        colSCTGroupesFrame2GrilleID_BENEF.FieldName = "ID_BENEF"
        colSCTGroupesFrame2GrilleID_BENEF.Name = "colSCTGroupesFrame2GrilleID_BENEF"
        colSCTGroupesFrame2GrilleID_BENEF.OptionsColumn.AllowEdit = False
        colSCTGroupesFrame2GrilleID_BENEF.OptionsColumn.AllowFocus = False
        colSCTGroupesFrame2GrilleID_BENEF.OptionsColumn.AllowGroup = DefaultBoolean.False
        colSCTGroupesFrame2GrilleID_BENEF.OptionsColumn.AllowIncrementalSearch = False
        colSCTGroupesFrame2GrilleID_BENEF.OptionsColumn.AllowMerge = DefaultBoolean.False
        colSCTGroupesFrame2GrilleID_BENEF.OptionsColumn.AllowMove = False
        colSCTGroupesFrame2GrilleID_BENEF.OptionsColumn.AllowSize = False
        colSCTGroupesFrame2GrilleID_BENEF.OptionsColumn.FixedWidth = True
        colSCTGroupesFrame2GrilleID_BENEF.OptionsColumn.ReadOnly = True
        colSCTGroupesFrame2GrilleID_BENEF.OptionsColumn.ShowCaption = False
        colSCTGroupesFrame2GrilleID_BENEF.OptionsColumn.ShowInCustomizationForm = False
        colSCTGroupesFrame2GrilleID_BENEF.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        colSCTGroupesFrame2GrilleID_BENEF.Width = 49

        ' CT_AD1 is hidden and locked, and holds a string. No Width is set, so the view's default
        ' width applies if it is ever shown.
        colSCTGroupesFrame2GrilleCT_AD1.Caption = "CT_AD1"
        colSCTGroupesFrame2GrilleCT_AD1.FieldName = "CT_AD1"
        colSCTGroupesFrame2GrilleCT_AD1.Name = "colSCTGroupesFrame2GrilleCT_AD1"
        colSCTGroupesFrame2GrilleCT_AD1.OptionsColumn.AllowEdit = False
        colSCTGroupesFrame2GrilleCT_AD1.OptionsColumn.AllowFocus = False
        colSCTGroupesFrame2GrilleCT_AD1.OptionsColumn.AllowGroup = DefaultBoolean.False
        colSCTGroupesFrame2GrilleCT_AD1.OptionsColumn.AllowIncrementalSearch = False
        colSCTGroupesFrame2GrilleCT_AD1.OptionsColumn.AllowMerge = DefaultBoolean.False
        colSCTGroupesFrame2GrilleCT_AD1.OptionsColumn.AllowMove = False
        colSCTGroupesFrame2GrilleCT_AD1.OptionsColumn.AllowSize = False
        colSCTGroupesFrame2GrilleCT_AD1.OptionsColumn.FixedWidth = True
        colSCTGroupesFrame2GrilleCT_AD1.OptionsColumn.ReadOnly = True
        colSCTGroupesFrame2GrilleCT_AD1.OptionsColumn.ShowCaption = False
        colSCTGroupesFrame2GrilleCT_AD1.OptionsColumn.ShowInCustomizationForm = False
        colSCTGroupesFrame2GrilleCT_AD1.UnboundType = DevExpress.Data.UnboundColumnType.String

        ' CT_AD2 is hidden and locked like CT_AD1, with the same string type and default width.
        colSCTGroupesFrame2GrilleCT_AD2.Caption = "CT_AD2"
        colSCTGroupesFrame2GrilleCT_AD2.FieldName = "CT_AD2"
        colSCTGroupesFrame2GrilleCT_AD2.Name = "colSCTGroupesFrame2GrilleCT_AD2"
        colSCTGroupesFrame2GrilleCT_AD2.OptionsColumn.AllowEdit = False
        colSCTGroupesFrame2GrilleCT_AD2.OptionsColumn.AllowFocus = False
        colSCTGroupesFrame2GrilleCT_AD2.OptionsColumn.AllowGroup = DefaultBoolean.False
        colSCTGroupesFrame2GrilleCT_AD2.OptionsColumn.AllowIncrementalSearch = False
        colSCTGroupesFrame2GrilleCT_AD2.OptionsColumn.AllowMerge = DefaultBoolean.False
        colSCTGroupesFrame2GrilleCT_AD2.OptionsColumn.AllowMove = False
        colSCTGroupesFrame2GrilleCT_AD2.OptionsColumn.AllowSize = False
        colSCTGroupesFrame2GrilleCT_AD2.OptionsColumn.FixedWidth = True
        colSCTGroupesFrame2GrilleCT_AD2.OptionsColumn.ReadOnly = True
        colSCTGroupesFrame2GrilleCT_AD2.OptionsColumn.ShowCaption = False
        colSCTGroupesFrame2GrilleCT_AD2.OptionsColumn.ShowInCustomizationForm = False
        colSCTGroupesFrame2GrilleCT_AD2.UnboundType = DevExpress.Data.UnboundColumnType.String

        ' SOC_CODE is hidden and locked, and holds an integer; its companion SOC_NOM is hidden as
        ' well.
        colSCTGroupesFrame2GrilleSOC_CODE.Caption = "SOC_CODE"
        colSCTGroupesFrame2GrilleSOC_CODE.FieldName = "SOC_CODE"
        colSCTGroupesFrame2GrilleSOC_CODE.Name = "colSCTGroupesFrame2GrilleSOC_CODE"
        colSCTGroupesFrame2GrilleSOC_CODE.OptionsColumn.AllowEdit = False
        colSCTGroupesFrame2GrilleSOC_CODE.OptionsColumn.AllowFocus = False
        colSCTGroupesFrame2GrilleSOC_CODE.OptionsColumn.AllowGroup = DefaultBoolean.False
        colSCTGroupesFrame2GrilleSOC_CODE.OptionsColumn.AllowIncrementalSearch = False
        colSCTGroupesFrame2GrilleSOC_CODE.OptionsColumn.AllowMerge = DefaultBoolean.False
        colSCTGroupesFrame2GrilleSOC_CODE.OptionsColumn.AllowMove = False
        colSCTGroupesFrame2GrilleSOC_CODE.OptionsColumn.AllowSize = False
        colSCTGroupesFrame2GrilleSOC_CODE.OptionsColumn.FixedWidth = True
        colSCTGroupesFrame2GrilleSOC_CODE.OptionsColumn.ReadOnly = True
        colSCTGroupesFrame2GrilleSOC_CODE.OptionsColumn.ShowCaption = False
        colSCTGroupesFrame2GrilleSOC_CODE.OptionsColumn.ShowInCustomizationForm = False
        colSCTGroupesFrame2GrilleSOC_CODE.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        colSCTGroupesFrame2GrilleSOC_CODE.Width = 49

        ' DOB_CODE is hidden and locked, and holds an integer.
        colSCTGroupesFrame2GrilleDOB_CODE.Caption = "DOB_CODE"
        colSCTGroupesFrame2GrilleDOB_CODE.FieldName = "DOB_CODE"
        colSCTGroupesFrame2GrilleDOB_CODE.Name = "colSCTGroupesFrame2GrilleDOB_CODE"
        colSCTGroupesFrame2GrilleDOB_CODE.OptionsColumn.AllowEdit = False
        colSCTGroupesFrame2GrilleDOB_CODE.OptionsColumn.AllowFocus = False
        colSCTGroupesFrame2GrilleDOB_CODE.OptionsColumn.AllowGroup = DefaultBoolean.False
        colSCTGroupesFrame2GrilleDOB_CODE.OptionsColumn.AllowIncrementalSearch = False
        colSCTGroupesFrame2GrilleDOB_CODE.OptionsColumn.AllowMerge = DefaultBoolean.False
        colSCTGroupesFrame2GrilleDOB_CODE.OptionsColumn.AllowMove = False
        colSCTGroupesFrame2GrilleDOB_CODE.OptionsColumn.AllowSize = False
        colSCTGroupesFrame2GrilleDOB_CODE.OptionsColumn.FixedWidth = True
        colSCTGroupesFrame2GrilleDOB_CODE.OptionsColumn.ReadOnly = True
        colSCTGroupesFrame2GrilleDOB_CODE.OptionsColumn.ShowCaption = False
        colSCTGroupesFrame2GrilleDOB_CODE.OptionsColumn.ShowInCustomizationForm = False
        colSCTGroupesFrame2GrilleDOB_CODE.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        colSCTGroupesFrame2GrilleDOB_CODE.Width = 49

        ' Visible False with VisibleIndex -1 states the hidden state explicitly. Unlike the other
        ' hidden columns, it keeps focus, moving, sizing and customization-form access at their
        ' defaults, so a user can bring "Banque" back through the column customization form.
        colSCTGroupesFrame2GrilleCT_BQE_NOM.Caption = "Banque"
        colSCTGroupesFrame2GrilleCT_BQE_NOM.FieldName = "CT_BQE_NOM"
        colSCTGroupesFrame2GrilleCT_BQE_NOM.MinWidth = 65
        colSCTGroupesFrame2GrilleCT_BQE_NOM.Name = "colSCTGroupesFrame2GrilleCT_BQE_NOM"
        colSCTGroupesFrame2GrilleCT_BQE_NOM.OptionsColumn.AllowEdit = False
        colSCTGroupesFrame2GrilleCT_BQE_NOM.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSCTGroupesFrame2GrilleCT_BQE_NOM.Visible = False
        colSCTGroupesFrame2GrilleCT_BQE_NOM.VisibleIndex = -1
        colSCTGroupesFrame2GrilleCT_BQE_NOM.Width = 93

        ' CT_BQE_BIC is hidden and locked, and holds a string; no Width is set.
        colSCTGroupesFrame2GrilleCT_BQE_BIC.Caption = "CT_BQE_BIC"
        colSCTGroupesFrame2GrilleCT_BQE_BIC.FieldName = "CT_BQE_BIC"
        colSCTGroupesFrame2GrilleCT_BQE_BIC.Name = "colSCTGroupesFrame2GrilleCT_BQE_BIC"
        colSCTGroupesFrame2GrilleCT_BQE_BIC.OptionsColumn.AllowEdit = False
        colSCTGroupesFrame2GrilleCT_BQE_BIC.OptionsColumn.AllowFocus = False
        colSCTGroupesFrame2GrilleCT_BQE_BIC.OptionsColumn.AllowGroup = DefaultBoolean.False
        colSCTGroupesFrame2GrilleCT_BQE_BIC.OptionsColumn.AllowIncrementalSearch = False
        colSCTGroupesFrame2GrilleCT_BQE_BIC.OptionsColumn.AllowMerge = DefaultBoolean.False
        colSCTGroupesFrame2GrilleCT_BQE_BIC.OptionsColumn.AllowMove = False
        colSCTGroupesFrame2GrilleCT_BQE_BIC.OptionsColumn.AllowSize = False
        colSCTGroupesFrame2GrilleCT_BQE_BIC.OptionsColumn.FixedWidth = True
        colSCTGroupesFrame2GrilleCT_BQE_BIC.OptionsColumn.ReadOnly = True
        colSCTGroupesFrame2GrilleCT_BQE_BIC.OptionsColumn.ShowCaption = False
        colSCTGroupesFrame2GrilleCT_BQE_BIC.OptionsColumn.ShowInCustomizationForm = False
        colSCTGroupesFrame2GrilleCT_BQE_BIC.UnboundType = DevExpress.Data.UnboundColumnType.String

        ' CT_BQE_CODEPAYS is hidden and locked, and holds a string. The country code actually
        ' shown on screen comes from CT_CODEPAYS_BDF instead.
        colSCTGroupesFrame2GrilleCT_BQE_CODEPAYS.Caption = "CT_BQE_CODEPAYS"
        colSCTGroupesFrame2GrilleCT_BQE_CODEPAYS.FieldName = "CT_BQE_CODEPAYS"
        colSCTGroupesFrame2GrilleCT_BQE_CODEPAYS.Name = "colSCTGroupesFrame2GrilleCT_BQE_CODEPAYS"
        colSCTGroupesFrame2GrilleCT_BQE_CODEPAYS.OptionsColumn.AllowEdit = False
        colSCTGroupesFrame2GrilleCT_BQE_CODEPAYS.OptionsColumn.AllowFocus = False
        colSCTGroupesFrame2GrilleCT_BQE_CODEPAYS.OptionsColumn.AllowGroup = DefaultBoolean.False
        colSCTGroupesFrame2GrilleCT_BQE_CODEPAYS.OptionsColumn.AllowIncrementalSearch = False
        colSCTGroupesFrame2GrilleCT_BQE_CODEPAYS.OptionsColumn.AllowMerge = DefaultBoolean.False
        colSCTGroupesFrame2GrilleCT_BQE_CODEPAYS.OptionsColumn.AllowMove = False
        colSCTGroupesFrame2GrilleCT_BQE_CODEPAYS.OptionsColumn.AllowSize = False
        colSCTGroupesFrame2GrilleCT_BQE_CODEPAYS.OptionsColumn.FixedWidth = True
        colSCTGroupesFrame2GrilleCT_BQE_CODEPAYS.OptionsColumn.ReadOnly = True
        colSCTGroupesFrame2GrilleCT_BQE_CODEPAYS.OptionsColumn.ShowCaption = False
        colSCTGroupesFrame2GrilleCT_BQE_CODEPAYS.OptionsColumn.ShowInCustomizationForm = False
        colSCTGroupesFrame2GrilleCT_BQE_CODEPAYS.UnboundType = DevExpress.Data.UnboundColumnType.String

        ' CT_BENEF_CODEPAYS is hidden and locked, and holds a string, separate from the bank's
        ' country code column above.
        colSCTGroupesFrame2GrilleCT_BENEF_CODEPAYS.Caption = "CT_BENEF_CODEPAYS"
        colSCTGroupesFrame2GrilleCT_BENEF_CODEPAYS.FieldName = "CT_BENEF_CODEPAYS"
        colSCTGroupesFrame2GrilleCT_BENEF_CODEPAYS.Name = "colSCTGroupesFrame2GrilleCT_BENEF_CODEPAYS"
        colSCTGroupesFrame2GrilleCT_BENEF_CODEPAYS.OptionsColumn.AllowEdit = False
        colSCTGroupesFrame2GrilleCT_BENEF_CODEPAYS.OptionsColumn.AllowFocus = False
        colSCTGroupesFrame2GrilleCT_BENEF_CODEPAYS.OptionsColumn.AllowGroup = DefaultBoolean.False
        colSCTGroupesFrame2GrilleCT_BENEF_CODEPAYS.OptionsColumn.AllowIncrementalSearch = False
        colSCTGroupesFrame2GrilleCT_BENEF_CODEPAYS.OptionsColumn.AllowMerge = DefaultBoolean.False
        colSCTGroupesFrame2GrilleCT_BENEF_CODEPAYS.OptionsColumn.AllowMove = False
        colSCTGroupesFrame2GrilleCT_BENEF_CODEPAYS.OptionsColumn.AllowSize = False
        colSCTGroupesFrame2GrilleCT_BENEF_CODEPAYS.OptionsColumn.FixedWidth = True
        colSCTGroupesFrame2GrilleCT_BENEF_CODEPAYS.OptionsColumn.ReadOnly = True
        colSCTGroupesFrame2GrilleCT_BENEF_CODEPAYS.OptionsColumn.ShowCaption = False
        colSCTGroupesFrame2GrilleCT_BENEF_CODEPAYS.OptionsColumn.ShowInCustomizationForm = False
        colSCTGroupesFrame2GrilleCT_BENEF_CODEPAYS.UnboundType = DevExpress.Data.UnboundColumnType.String

        ' Hidden DateTime column with the "d" format, the culture's short date pattern, so any
        ' time-of-day part would not be displayed. Unlike its locked siblings it leaves AllowMerge
        ' at its default.
        colSCTGroupesFrame2GrilleCT_EXECUTION.Caption = "Exécution"
        colSCTGroupesFrame2GrilleCT_EXECUTION.DisplayFormat.FormatString = "d"
        colSCTGroupesFrame2GrilleCT_EXECUTION.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colSCTGroupesFrame2GrilleCT_EXECUTION.FieldName = "CT_EXECUTION"
        colSCTGroupesFrame2GrilleCT_EXECUTION.Name = "colSCTGroupesFrame2GrilleCT_EXECUTION"
        colSCTGroupesFrame2GrilleCT_EXECUTION.OptionsColumn.AllowEdit = False
        colSCTGroupesFrame2GrilleCT_EXECUTION.OptionsColumn.AllowFocus = False
        colSCTGroupesFrame2GrilleCT_EXECUTION.OptionsColumn.AllowGroup = DefaultBoolean.False
        colSCTGroupesFrame2GrilleCT_EXECUTION.OptionsColumn.AllowIncrementalSearch = False
        colSCTGroupesFrame2GrilleCT_EXECUTION.OptionsColumn.AllowMove = False
        colSCTGroupesFrame2GrilleCT_EXECUTION.OptionsColumn.AllowSize = False
        colSCTGroupesFrame2GrilleCT_EXECUTION.OptionsColumn.FixedWidth = True
        colSCTGroupesFrame2GrilleCT_EXECUTION.OptionsColumn.ReadOnly = True
        colSCTGroupesFrame2GrilleCT_EXECUTION.OptionsColumn.ShowCaption = False
        colSCTGroupesFrame2GrilleCT_EXECUTION.OptionsColumn.ShowInCustomizationForm = False
        colSCTGroupesFrame2GrilleCT_EXECUTION.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colSCTGroupesFrame2GrilleCT_EXECUTION.Width = 62

        ' CT_IBAN_FORMAT is hidden and locked, and holds a string next to the displayed CT_IBAN
        ' column.
        colSCTGroupesFrame2GrilleCT_IBAN_FORMAT.Caption = "CT_IBAN_FORMAT"
        colSCTGroupesFrame2GrilleCT_IBAN_FORMAT.FieldName = "CT_IBAN_FORMAT"
        colSCTGroupesFrame2GrilleCT_IBAN_FORMAT.Name = "colSCTGroupesFrame2GrilleCT_IBAN_FORMAT"
        colSCTGroupesFrame2GrilleCT_IBAN_FORMAT.OptionsColumn.AllowEdit = False
        colSCTGroupesFrame2GrilleCT_IBAN_FORMAT.OptionsColumn.AllowFocus = False
        colSCTGroupesFrame2GrilleCT_IBAN_FORMAT.OptionsColumn.AllowGroup = DefaultBoolean.False
        colSCTGroupesFrame2GrilleCT_IBAN_FORMAT.OptionsColumn.AllowIncrementalSearch = False
        colSCTGroupesFrame2GrilleCT_IBAN_FORMAT.OptionsColumn.AllowMerge = DefaultBoolean.False
        colSCTGroupesFrame2GrilleCT_IBAN_FORMAT.OptionsColumn.AllowMove = False
        colSCTGroupesFrame2GrilleCT_IBAN_FORMAT.OptionsColumn.AllowSize = False
        colSCTGroupesFrame2GrilleCT_IBAN_FORMAT.OptionsColumn.FixedWidth = True
        colSCTGroupesFrame2GrilleCT_IBAN_FORMAT.OptionsColumn.ReadOnly = True
        colSCTGroupesFrame2GrilleCT_IBAN_FORMAT.OptionsColumn.ShowCaption = False
        colSCTGroupesFrame2GrilleCT_IBAN_FORMAT.OptionsColumn.ShowInCustomizationForm = False
        colSCTGroupesFrame2GrilleCT_IBAN_FORMAT.UnboundType = DevExpress.Data.UnboundColumnType.String

        ' ID_BANQUE is hidden and locked, and holds an integer.
        colSCTGroupesFrame2GrilleID_BANQUE.Caption = "ID_BANQUE"
        colSCTGroupesFrame2GrilleID_BANQUE.FieldName = "ID_BANQUE"
        colSCTGroupesFrame2GrilleID_BANQUE.Name = "colSCTGroupesFrame2GrilleID_BANQUE"
        colSCTGroupesFrame2GrilleID_BANQUE.OptionsColumn.AllowEdit = False
        colSCTGroupesFrame2GrilleID_BANQUE.OptionsColumn.AllowFocus = False
        colSCTGroupesFrame2GrilleID_BANQUE.OptionsColumn.AllowGroup = DefaultBoolean.False
        colSCTGroupesFrame2GrilleID_BANQUE.OptionsColumn.AllowIncrementalSearch = False
        colSCTGroupesFrame2GrilleID_BANQUE.OptionsColumn.AllowMerge = DefaultBoolean.False
        colSCTGroupesFrame2GrilleID_BANQUE.OptionsColumn.AllowMove = False
        colSCTGroupesFrame2GrilleID_BANQUE.OptionsColumn.AllowSize = False
        colSCTGroupesFrame2GrilleID_BANQUE.OptionsColumn.FixedWidth = True
        colSCTGroupesFrame2GrilleID_BANQUE.OptionsColumn.ReadOnly = True
        colSCTGroupesFrame2GrilleID_BANQUE.OptionsColumn.ShowCaption = False
        colSCTGroupesFrame2GrilleID_BANQUE.OptionsColumn.ShowInCustomizationForm = False
        colSCTGroupesFrame2GrilleID_BANQUE.UnboundType = DevExpress.Data.UnboundColumnType.Integer

        ' The third and last editable column, shown last at VisibleIndex 9. It uses the
        ' 140-character RegEx-masked editor, and MinWidth 50 lets the user narrow it below its
        ' starting width of 88.
        colSCTGroupesFrame2GrilleCT_RI.Caption = "Motif"
        colSCTGroupesFrame2GrilleCT_RI.ColumnEdit = RITESCTGroupesFrame2Grille_CT_RI
        colSCTGroupesFrame2GrilleCT_RI.FieldName = "CT_RI"
        colSCTGroupesFrame2GrilleCT_RI.MinWidth = 50
        colSCTGroupesFrame2GrilleCT_RI.Name = "colSCTGroupesFrame2GrilleCT_RI"
        colSCTGroupesFrame2GrilleCT_RI.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSCTGroupesFrame2GrilleCT_RI.Visible = True
        colSCTGroupesFrame2GrilleCT_RI.VisibleIndex = 9
        colSCTGroupesFrame2GrilleCT_RI.Width = 88

        ' CT_BENEF_REF is hidden and locked, and holds a string.
        colSCTGroupesFrame2GrilleCT_BENEF_REF.Caption = "CT_BENEF_REF"
        colSCTGroupesFrame2GrilleCT_BENEF_REF.FieldName = "CT_BENEF_REF"
        colSCTGroupesFrame2GrilleCT_BENEF_REF.Name = "colSCTGroupesFrame2GrilleCT_BENEF_REF"
        colSCTGroupesFrame2GrilleCT_BENEF_REF.OptionsColumn.AllowEdit = False
        colSCTGroupesFrame2GrilleCT_BENEF_REF.OptionsColumn.AllowFocus = False
        colSCTGroupesFrame2GrilleCT_BENEF_REF.OptionsColumn.AllowGroup = DefaultBoolean.False
        colSCTGroupesFrame2GrilleCT_BENEF_REF.OptionsColumn.AllowIncrementalSearch = False
        colSCTGroupesFrame2GrilleCT_BENEF_REF.OptionsColumn.AllowMerge = DefaultBoolean.False
        colSCTGroupesFrame2GrilleCT_BENEF_REF.OptionsColumn.AllowMove = False
        colSCTGroupesFrame2GrilleCT_BENEF_REF.OptionsColumn.AllowSize = False
        colSCTGroupesFrame2GrilleCT_BENEF_REF.OptionsColumn.FixedWidth = True
        colSCTGroupesFrame2GrilleCT_BENEF_REF.OptionsColumn.ReadOnly = True
        colSCTGroupesFrame2GrilleCT_BENEF_REF.OptionsColumn.ShowCaption = False
        colSCTGroupesFrame2GrilleCT_BENEF_REF.OptionsColumn.ShowInCustomizationForm = False
        colSCTGroupesFrame2GrilleCT_BENEF_REF.UnboundType = DevExpress.Data.UnboundColumnType.String

        ' CT_BENEF_MAIL is hidden and locked, and holds a string; its Width of 64 only matters if
        ' it is shown.
        colSCTGroupesFrame2GrilleCT_BENEF_MAIL.Caption = "CT_BENEF_MAIL"
        colSCTGroupesFrame2GrilleCT_BENEF_MAIL.FieldName = "CT_BENEF_MAIL"
        colSCTGroupesFrame2GrilleCT_BENEF_MAIL.Name = "colSCTGroupesFrame2GrilleCT_BENEF_MAIL"
        colSCTGroupesFrame2GrilleCT_BENEF_MAIL.OptionsColumn.AllowEdit = False
        colSCTGroupesFrame2GrilleCT_BENEF_MAIL.OptionsColumn.AllowFocus = False
        colSCTGroupesFrame2GrilleCT_BENEF_MAIL.OptionsColumn.AllowGroup = DefaultBoolean.False
        colSCTGroupesFrame2GrilleCT_BENEF_MAIL.OptionsColumn.AllowIncrementalSearch = False
        colSCTGroupesFrame2GrilleCT_BENEF_MAIL.OptionsColumn.AllowMerge = DefaultBoolean.False
        colSCTGroupesFrame2GrilleCT_BENEF_MAIL.OptionsColumn.AllowMove = False
        colSCTGroupesFrame2GrilleCT_BENEF_MAIL.OptionsColumn.AllowSize = False
        colSCTGroupesFrame2GrilleCT_BENEF_MAIL.OptionsColumn.FixedWidth = True
        colSCTGroupesFrame2GrilleCT_BENEF_MAIL.OptionsColumn.ReadOnly = True
        colSCTGroupesFrame2GrilleCT_BENEF_MAIL.OptionsColumn.ShowCaption = False
        colSCTGroupesFrame2GrilleCT_BENEF_MAIL.OptionsColumn.ShowInCustomizationForm = False
        colSCTGroupesFrame2GrilleCT_BENEF_MAIL.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSCTGroupesFrame2GrilleCT_BENEF_MAIL.Width = 64

        ' CT_ECO is hidden and locked, and holds a string with the default width.
        colSCTGroupesFrame2GrilleCT_ECO.Caption = "CT_ECO"
        colSCTGroupesFrame2GrilleCT_ECO.FieldName = "CT_ECO"
        colSCTGroupesFrame2GrilleCT_ECO.Name = "colSCTGroupesFrame2GrilleCT_ECO"
        colSCTGroupesFrame2GrilleCT_ECO.OptionsColumn.AllowEdit = False
        colSCTGroupesFrame2GrilleCT_ECO.OptionsColumn.AllowFocus = False
        colSCTGroupesFrame2GrilleCT_ECO.OptionsColumn.AllowGroup = DefaultBoolean.False
        colSCTGroupesFrame2GrilleCT_ECO.OptionsColumn.AllowIncrementalSearch = False
        colSCTGroupesFrame2GrilleCT_ECO.OptionsColumn.AllowMerge = DefaultBoolean.False
        colSCTGroupesFrame2GrilleCT_ECO.OptionsColumn.AllowMove = False
        colSCTGroupesFrame2GrilleCT_ECO.OptionsColumn.AllowSize = False
        colSCTGroupesFrame2GrilleCT_ECO.OptionsColumn.FixedWidth = True
        colSCTGroupesFrame2GrilleCT_ECO.OptionsColumn.ReadOnly = True
        colSCTGroupesFrame2GrilleCT_ECO.OptionsColumn.ShowCaption = False
        colSCTGroupesFrame2GrilleCT_ECO.OptionsColumn.ShowInCustomizationForm = False
        colSCTGroupesFrame2GrilleCT_ECO.UnboundType = DevExpress.Data.UnboundColumnType.String

        ' Although it is declared last, VisibleIndex 4 places it right after the name column and
        ' before the amount. It is read-only, with merging off, like the account label and IBAN
        ' columns.
        colSCTGroupesFrame2GrilleCT_CODEPAYS_BDF.Caption = "Code pays"
        colSCTGroupesFrame2GrilleCT_CODEPAYS_BDF.FieldName = "CT_CODEPAYS_BDF"
        colSCTGroupesFrame2GrilleCT_CODEPAYS_BDF.MinWidth = 80
        colSCTGroupesFrame2GrilleCT_CODEPAYS_BDF.Name = "colSCTGroupesFrame2GrilleCT_CODEPAYS_BDF"
        colSCTGroupesFrame2GrilleCT_CODEPAYS_BDF.OptionsColumn.AllowEdit = False
        colSCTGroupesFrame2GrilleCT_CODEPAYS_BDF.OptionsColumn.AllowMerge = DefaultBoolean.False
        colSCTGroupesFrame2GrilleCT_CODEPAYS_BDF.OptionsColumn.ReadOnly = True
        colSCTGroupesFrame2GrilleCT_CODEPAYS_BDF.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSCTGroupesFrame2GrilleCT_CODEPAYS_BDF.Visible = True
        colSCTGroupesFrame2GrilleCT_CODEPAYS_BDF.VisibleIndex = 4
        colSCTGroupesFrame2GrilleCT_CODEPAYS_BDF.Width = 80

        ' MaskType is set before EditMask so that the mask string is read as a numeric mask.
        ' MaxLength limits typing to 10 characters.
        RITESCTGroupesFrame2Grille_CT_MONTANT.AutoHeight = False
        RITESCTGroupesFrame2Grille_CT_MONTANT.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        RITESCTGroupesFrame2Grille_CT_MONTANT.MaxLength = 10
        ' The helper receives the current MaxLength, 10, together with 2. Assigning MaxLength
        ' after this call would leave the mask built for the old length.
        RITESCTGroupesFrame2Grille_CT_MONTANT.Mask.EditMask = TurboDLL.General.setEditMaskMontant(RITESCTGroupesFrame2Grille_CT_MONTANT.MaxLength, 2)
        RITESCTGroupesFrame2Grille_CT_MONTANT.Name = "RITESCTGroupesFrame2Grille_CT_MONTANT"

        ' The reference editor uses a RegEx mask: the string returned by setEditMask is treated as
        ' a regular expression that the typed text must keep matching.
        RITESCTGroupesFrame2Grille_CT_REF_ID.AutoHeight = False
        RITESCTGroupesFrame2Grille_CT_REF_ID.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        RITESCTGroupesFrame2Grille_CT_REF_ID.MaxLength = 25
        ' MaxLength, 25, is read here and passed with "SEPA", so the length limit and the mask are
        ' built from the same value; changing the limit means keeping this order.
        RITESCTGroupesFrame2Grille_CT_REF_ID.Mask.EditMask = setEditMask("SEPA", RITESCTGroupesFrame2Grille_CT_REF_ID.MaxLength)
        RITESCTGroupesFrame2Grille_CT_REF_ID.Name = "RITESCTGroupesFrame2Grille_CT_REF_ID"

        ' The motif editor follows the same pattern as the reference editor, with a RegEx mask
        ' type set before the mask string.
        RITESCTGroupesFrame2Grille_CT_RI.AutoHeight = False
        RITESCTGroupesFrame2Grille_CT_RI.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        RITESCTGroupesFrame2Grille_CT_RI.MaxLength = 140
        ' The same helper is called with "SEPA" and 140, so only the length differs from the
        ' reference editor's mask.
        RITESCTGroupesFrame2Grille_CT_RI.Mask.EditMask = setEditMask("SEPA", RITESCTGroupesFrame2Grille_CT_RI.MaxLength)
        RITESCTGroupesFrame2Grille_CT_RI.Name = "RITESCTGroupesFrame2Grille_CT_RI"

        ' The grid joins the panel only after all of its settings are made and while the panel's
        ' layout is suspended, so Fill docking is applied once, when layout resumes.
        gfrmMainForm.kpFrame2_SCT5.Controls.Add(gcFrame2SCTGroupes)


        ' The EndInit calls mirror the BeginInit calls. The grid, view and editors apply their
        ' deferred settings here, and only then is the view ready to draw rows.
        DirectCast(gcFrame2SCTGroupes, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(gvFrame2SCTGroupes, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(RIICBSCTGroupesFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(RITESCTGroupesFrame2Grille_CT_MONTANT, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(RITESCTGroupesFrame2Grille_CT_REF_ID, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(RITESCTGroupesFrame2Grille_CT_RI, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) runs the pending layout right away, which is when the docked grid
        ' takes on the panel's size in place of the 983 by 297 set earlier.
        gfrmMainForm.kpFrame2_SCT5.ResumeLayout(True)

    End Sub

#End Region

End Module
