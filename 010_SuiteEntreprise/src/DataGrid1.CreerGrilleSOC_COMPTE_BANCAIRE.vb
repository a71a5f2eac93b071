' Builds, in code, the grid that lists bank accounts inside the main form's panel kpFrame2_72.
' Each new control, view, column and editor is stored in module-level variables that the rest of
' the DataGrid1 module shares. CreerGrilleSOC_COMPTE_BANCAIRE first creates every object and opens
' a BeginInit/SuspendLayout bracket. It then sets the properties of the grid, the view, the
' columns and the image editor, adds the grid to the panel, and closes the bracket with EndInit
' and ResumeLayout. The view shows an icon column, three text columns, eleven Boolean columns and
' a captionless trailing column, plus an account key column that is not made visible. No
' DataSource is assigned in this code, and the on-screen order comes from each column's
' VisibleIndex, not from the order of the AddRange call.
Imports ADODB
Imports CtrlUtil.CtrlMaskEdit
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.ImageIndexes
Imports DevExpress.XtraEditors.Popup
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraNavBar
Imports Proxy.UnSecure
Imports System.Data.OleDb
Imports System.Drawing
Imports System.Windows.Forms

Partial Module DataGrid1

    ''' <summary>
    ''' Each call creates fresh instances and assigns them to the shared variables, so those
    ''' variables always refer to the grid built by the latest call. Every object must exist before
    ''' the property assignments below, because several of them reference each other: the grid's
    ''' MainView, the view's GridControl, and the IMAGE column's ColumnEdit.
    ''' </summary>
    Public Sub CreerGrilleSOC_COMPTE_BANCAIRE()

        ' The grid control and its GridView are created as a pair. The view becomes the grid's
        ' MainView further down, and the grid is assigned back to the view's GridControl, so each
        ' holds a reference to the other.
        gcFrame2SocieteComptesBancaires = New DevExpress.XtraGrid.GridControl()
        gvFrame2SocieteComptesBancaires = New DevExpress.XtraGrid.Views.Grid.GridView()
        ' Seventeen column objects are created here, one per field the view knows about. Creating
        ' a GridColumn does not add it to any view; that only happens in the Columns.AddRange call
        ' on the view.
        colSocieteComptesBancairesFrame2GrilleID_COMPTE = New DevExpress.XtraGrid.Columns.GridColumn()
        colSocieteComptesBancairesFrame2GrilleIMAGE = New DevExpress.XtraGrid.Columns.GridColumn()
        ' This image combo editor is the repository item that draws the IMAGE column's cells as
        ' pictures instead of text. It must be registered in the grid's RepositoryItems before a
        ' column can use it as ColumnEdit.
        RIICBSocieteComptesBancairesFrame2Grille_IMAGE = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        colSocieteComptesBancairesFrame2GrilleDOS_INTITULE = New DevExpress.XtraGrid.Columns.GridColumn()
        colSocieteComptesBancairesFrame2GrilleRIBIBAN = New DevExpress.XtraGrid.Columns.GridColumn()
        colSocieteComptesBancairesFrame2GrilleBANQUE_AGENCE = New DevExpress.XtraGrid.Columns.GridColumn()
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_VIR = New DevExpress.XtraGrid.Columns.GridColumn()
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_PRE = New DevExpress.XtraGrid.Columns.GridColumn()
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_LCR = New DevExpress.XtraGrid.Columns.GridColumn()
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_REL = New DevExpress.XtraGrid.Columns.GridColumn()
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_VIREUR = New DevExpress.XtraGrid.Columns.GridColumn()
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_VIRINT = New DevExpress.XtraGrid.Columns.GridColumn()
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_RFT = New DevExpress.XtraGrid.Columns.GridColumn()
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_SCT = New DevExpress.XtraGrid.Columns.GridColumn()
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_SDD = New DevExpress.XtraGrid.Columns.GridColumn()
        ' COL_NULL is created among the Boolean columns, but it is configured as a captionless
        ' String column that is displayed last.
        colSocieteComptesBancairesFrame2GrilleCOL_NULL = New DevExpress.XtraGrid.Columns.GridColumn()
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_SDD_B2B = New DevExpress.XtraGrid.Columns.GridColumn()
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_SMR = New DevExpress.XtraGrid.Columns.GridColumn()

        ' BeginInit on the grid, the view and the editor defers their internal updates while
        ' dozens of properties are set one by one. Each of these calls is paired with an EndInit
        ' at the end of the method. If an EndInit is dropped, the component stays in
        ' initialization mode and may not refresh.
        CType(gcFrame2SocieteComptesBancaires, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2SocieteComptesBancaires, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RIICBSocieteComptesBancairesFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Suspending the host panel's layout stops it from re-laying out its children while the
        ' grid is docked and added. ResumeLayout at the end of the method performs that layout
        ' once.
        gfrmMainForm.kpFrame2_72.SuspendLayout()

        '
        'gcFrame2SocieteComptesBancaires
        '
        gcFrame2SocieteComptesBancaires.ContextMenuStrip = gfrmMainForm.cmsGCFrame2
        ' With Dock set to Fill, the grid takes the whole client area of kpFrame2_72. The Location
        ' and Size set below are therefore replaced by the panel's layout once it resumes.
        gcFrame2SocieteComptesBancaires.Dock = System.Windows.Forms.DockStyle.Fill
        gcFrame2SocieteComptesBancaires.Location = New System.Drawing.Point(0, 0)
        ' MainView is the view the grid renders. It is also registered in ViewCollection below,
        ' which is the list of views the grid owns.
        gcFrame2SocieteComptesBancaires.MainView = gvFrame2SocieteComptesBancaires
        gcFrame2SocieteComptesBancaires.Margin = New System.Windows.Forms.Padding(0)
        gcFrame2SocieteComptesBancaires.Name = "gcFrame2SocieteComptesBancaires"
        ' Registering the image combo here lets the IMAGE column use it through ColumnEdit. The
        ' editor then shares the grid's lifetime.
        gcFrame2SocieteComptesBancaires.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {RIICBSocieteComptesBancairesFrame2Grille_IMAGE})
        gcFrame2SocieteComptesBancaires.Size = New System.Drawing.Size(1018, 343)
        gcFrame2SocieteComptesBancaires.TabIndex = 3
        ' ViewCollection holds every view owned by this grid. Here it holds only the single
        ' GridView that also serves as MainView.
        gcFrame2SocieteComptesBancaires.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2SocieteComptesBancaires})

        '
        'gvFrame2SocieteComptesBancaires
        '
        gvFrame2SocieteComptesBancaires.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' This call fixes the order of the Columns collection, with ID_COMPTE first and SMR last.
        ' The order users see is set separately by VisibleIndex. For example, SCT is added after
        ' RFT but shown at index 6, before RFT at index 13.
        gvFrame2SocieteComptesBancaires.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colSocieteComptesBancairesFrame2GrilleID_COMPTE, colSocieteComptesBancairesFrame2GrilleIMAGE, colSocieteComptesBancairesFrame2GrilleDOS_INTITULE, colSocieteComptesBancairesFrame2GrilleRIBIBAN, colSocieteComptesBancairesFrame2GrilleBANQUE_AGENCE, colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_VIR, colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_PRE, colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_LCR, colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_REL, colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_VIREUR, colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_VIRINT, colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_RFT, colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_SCT, colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_SDD, colSocieteComptesBancairesFrame2GrilleCOL_NULL, colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_SDD_B2B, colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_SMR})
        ' RowFocus, together with EnableAppearanceFocusedCell set to False below, highlights the
        ' whole focused row instead of a single cell. This suits a grid where cells are never
        ' edited.
        gvFrame2SocieteComptesBancaires.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        gvFrame2SocieteComptesBancaires.GridControl = gcFrame2SocieteComptesBancaires
        ' The view's Images list is the source for column header images. The IMAGE column's
        ' ImageIndex of 3 is looked up in icGrilles through this assignment.
        gvFrame2SocieteComptesBancaires.Images = gfrmMainForm.icGrilles
        gvFrame2SocieteComptesBancaires.Name = "gvFrame2SocieteComptesBancaires"
        gvFrame2SocieteComptesBancaires.NewItemRowText = "Aucun élément n'est sélectionné"
        gvFrame2SocieteComptesBancaires.OptionsBehavior.AllowIncrementalSearch = True
        ' With Editable set to False on the view, no cell can be edited, whatever each column's
        ' own AllowEdit or ReadOnly says. This is why SMR, which sets neither, is still read-only.
        gvFrame2SocieteComptesBancaires.OptionsBehavior.Editable = False
        gvFrame2SocieteComptesBancaires.OptionsCustomization.AllowFilter = False
        ' LayoutVersion labels any layout saved from this view. A layout restored with a different
        ' version number is treated as coming from an older layout, so change this value only
        ' together with any layout-saving logic.
        gvFrame2SocieteComptesBancaires.OptionsLayout.LayoutVersion = "1"
        gvFrame2SocieteComptesBancaires.OptionsSelection.EnableAppearanceFocusedCell = False
        ' MultiSelect lets the user select several account rows at once, for example with
        ' Ctrl+click or Shift+click, while editing stays off.
        gvFrame2SocieteComptesBancaires.OptionsSelection.MultiSelect = True
        gvFrame2SocieteComptesBancaires.OptionsView.ShowGroupPanel = False
        gvFrame2SocieteComptesBancaires.OptionsView.ShowIndicator = False
        gvFrame2SocieteComptesBancaires.PaintStyleName = "Skin"
        ' Rows are sorted ascending by account title from the start. For example, titles "Caisse",
        ' "Agence" and "Banque" display as Agence, Banque, Caisse. Removing this line leaves rows
        ' in data-source order.
        gvFrame2SocieteComptesBancaires.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colSocieteComptesBancairesFrame2GrilleDOS_INTITULE, DevExpress.Data.ColumnSortOrder.Ascending)})
        gvFrame2SocieteComptesBancaires.ViewCaption = "Portefeuille"

        '
        'colSocieteComptesBancairesFrame2GrilleID_COMPTE
        '
        colSocieteComptesBancairesFrame2GrilleID_COMPTE.Caption = "ID_COMPTE"
        ' The account key is declared as an Integer column. It is not given Visible or a
        ' VisibleIndex, so it is not among the displayed columns. Its values can still be read by
        ' field name.
        colSocieteComptesBancairesFrame2GrilleID_COMPTE.FieldName = "ID_COMPTE"
        colSocieteComptesBancairesFrame2GrilleID_COMPTE.Name = "colSocieteComptesBancairesFrame2GrilleID_COMPTE"
        ' The options below lock the key column from editing, focus, grouping, merging, moving,
        ' resizing and incremental search. They also keep it out of the customization form, so a
        ' user cannot bring it onto the screen from the grid.
        colSocieteComptesBancairesFrame2GrilleID_COMPTE.OptionsColumn.AllowEdit = False
        colSocieteComptesBancairesFrame2GrilleID_COMPTE.OptionsColumn.AllowFocus = False
        colSocieteComptesBancairesFrame2GrilleID_COMPTE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSocieteComptesBancairesFrame2GrilleID_COMPTE.OptionsColumn.AllowIncrementalSearch = False
        colSocieteComptesBancairesFrame2GrilleID_COMPTE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSocieteComptesBancairesFrame2GrilleID_COMPTE.OptionsColumn.AllowMove = False
        colSocieteComptesBancairesFrame2GrilleID_COMPTE.OptionsColumn.AllowSize = False
        ' FixedWidth keeps this column's width out of the view's automatic width distribution.
        colSocieteComptesBancairesFrame2GrilleID_COMPTE.OptionsColumn.FixedWidth = True
        colSocieteComptesBancairesFrame2GrilleID_COMPTE.OptionsColumn.ReadOnly = True
        colSocieteComptesBancairesFrame2GrilleID_COMPTE.OptionsColumn.ShowCaption = False
        colSocieteComptesBancairesFrame2GrilleID_COMPTE.OptionsColumn.ShowInCustomizationForm = False
        ' Setting UnboundType to anything other than Bound makes this an unbound column. Its
        ' values then come from the grid's unbound-data mechanism rather than from a same-named
        ' field of a data source, and FieldName serves as its key there. The same applies to every
        ' column below that sets UnboundType.
        colSocieteComptesBancairesFrame2GrilleID_COMPTE.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        '
        'colSocieteComptesBancairesFrame2GrilleIMAGE
        '
        colSocieteComptesBancairesFrame2GrilleIMAGE.ColumnEdit = RIICBSocieteComptesBancairesFrame2Grille_IMAGE
        ' The IMAGE column shows pictures through the image combo editor. The cell value is
        ' matched against the editor's item values, and the item's image is drawn.
        colSocieteComptesBancairesFrame2GrilleIMAGE.FieldName = "IMAGE"
        colSocieteComptesBancairesFrame2GrilleIMAGE.ImageAlignment = System.Drawing.StringAlignment.Center
        ' ImageIndex 3, taken from the view's Images list, is drawn centred in the column header.
        ' No Caption is set, so the header carries only this picture.
        colSocieteComptesBancairesFrame2GrilleIMAGE.ImageIndex = 3
        colSocieteComptesBancairesFrame2GrilleIMAGE.MinWidth = 50
        colSocieteComptesBancairesFrame2GrilleIMAGE.Name = "colSocieteComptesBancairesFrame2GrilleIMAGE"
        colSocieteComptesBancairesFrame2GrilleIMAGE.OptionsColumn.AllowEdit = False
        ' MinWidth and Width are both 50, and AllowSize is False, so the user cannot resize this
        ' column away from 50 pixels.
        colSocieteComptesBancairesFrame2GrilleIMAGE.OptionsColumn.AllowSize = False
        ' The String unbound type matters for the editor's lookup. Its single item has the string
        ' value "0", so a cell holding the string "0" shows image 16. A cell holding the integer 0
        ' or any other value matches no item.
        colSocieteComptesBancairesFrame2GrilleIMAGE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSocieteComptesBancairesFrame2GrilleIMAGE.Visible = True
        colSocieteComptesBancairesFrame2GrilleIMAGE.VisibleIndex = 0
        colSocieteComptesBancairesFrame2GrilleIMAGE.Width = 50
        '
        'RIICBSocieteComptesBancairesFrame2Grille_IMAGE
        '
        RIICBSocieteComptesBancairesFrame2Grille_IMAGE.AutoHeight = False
        ' A combo button is declared, but ShowDropDown is set to Never below, so no list ever
        ' opens from this editor.
        RIICBSocieteComptesBancairesFrame2Grille_IMAGE.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ' With CycleOnDblClick set to False, double-clicking a cell does not step the value to the
        ' next item. The editor is also ReadOnly, so values never change from the UI.
        RIICBSocieteComptesBancairesFrame2Grille_IMAGE.CycleOnDblClick = False
        RIICBSocieteComptesBancairesFrame2Grille_IMAGE.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        ' This is the only item: an empty description, the value "0" and image index 16. Every
        ' other cell value falls outside the item list.
        RIICBSocieteComptesBancairesFrame2Grille_IMAGE.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", "0", 16)})
        ' Both LargeImages and SmallImages point to icGrilles, so image index 16 resolves in the
        ' same list as the header's index 3, whichever size the editor uses.
        RIICBSocieteComptesBancairesFrame2Grille_IMAGE.LargeImages = gfrmMainForm.icGrilles
        RIICBSocieteComptesBancairesFrame2Grille_IMAGE.Name = "RIICBSocieteComptesBancairesFrame2Grille_IMAGE"
        RIICBSocieteComptesBancairesFrame2Grille_IMAGE.ReadOnly = True
        ' ShowDropDown set to Never, together with ReadOnly and UseCtrlScroll set to False,
        ' removes every way of changing the value: no popup, no typing and no Ctrl+wheel cycling.
        RIICBSocieteComptesBancairesFrame2Grille_IMAGE.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        RIICBSocieteComptesBancairesFrame2Grille_IMAGE.ShowPopupShadow = False
        RIICBSocieteComptesBancairesFrame2Grille_IMAGE.SmallImages = gfrmMainForm.icGrilles
        RIICBSocieteComptesBancairesFrame2Grille_IMAGE.UseCtrlScroll = False

        '
        'colSocieteComptesBancairesFrame2GrilleDOS_INTITULE
        '
        colSocieteComptesBancairesFrame2GrilleDOS_INTITULE.AppearanceCell.Options.UseTextOptions = True
        ' An HAlignment setting only takes effect when the matching UseTextOptions flag is True,
        ' which is why every alignment in this method is preceded by that flag. Here the text is
        ' left-aligned.
        colSocieteComptesBancairesFrame2GrilleDOS_INTITULE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colSocieteComptesBancairesFrame2GrilleDOS_INTITULE.Caption = "Intitulé du compte"
        colSocieteComptesBancairesFrame2GrilleDOS_INTITULE.FieldName = "DOS_INTITULE"
        ' MinWidth sets the narrowest width a resize can reach: 100 pixels for the title, 60 for
        ' RIB/IBAN and 95 for the bank and branch. Width is the starting width.
        colSocieteComptesBancairesFrame2GrilleDOS_INTITULE.MinWidth = 100
        colSocieteComptesBancairesFrame2GrilleDOS_INTITULE.Name = "colSocieteComptesBancairesFrame2GrilleDOS_INTITULE"
        colSocieteComptesBancairesFrame2GrilleDOS_INTITULE.OptionsColumn.AllowEdit = False
        ' The account title is a String column at visible position 1. It is also the key of the
        ' view's default ascending sort.
        colSocieteComptesBancairesFrame2GrilleDOS_INTITULE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSocieteComptesBancairesFrame2GrilleDOS_INTITULE.Visible = True
        colSocieteComptesBancairesFrame2GrilleDOS_INTITULE.VisibleIndex = 1
        ' With the view's default automatic column width, the Width values act as relative shares
        ' of the available width. For example, 124 against 107 and 106 gives the title a slightly
        ' larger share than the next two columns.
        colSocieteComptesBancairesFrame2GrilleDOS_INTITULE.Width = 124
        '
        'colSocieteComptesBancairesFrame2GrilleRIBIBAN
        '
        colSocieteComptesBancairesFrame2GrilleRIBIBAN.Caption = "RIB / IBAN"
        ' The RIB / IBAN text column is shown at position 2, directly after the title.
        colSocieteComptesBancairesFrame2GrilleRIBIBAN.FieldName = "RIBIBAN"
        colSocieteComptesBancairesFrame2GrilleRIBIBAN.MinWidth = 60
        colSocieteComptesBancairesFrame2GrilleRIBIBAN.Name = "colSocieteComptesBancairesFrame2GrilleRIBIBAN"
        colSocieteComptesBancairesFrame2GrilleRIBIBAN.OptionsColumn.AllowEdit = False
        colSocieteComptesBancairesFrame2GrilleRIBIBAN.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSocieteComptesBancairesFrame2GrilleRIBIBAN.Visible = True
        colSocieteComptesBancairesFrame2GrilleRIBIBAN.VisibleIndex = 2
        colSocieteComptesBancairesFrame2GrilleRIBIBAN.Width = 107
        '
        'colSocieteComptesBancairesFrame2GrilleBANQUE_AGENCE
        '
        colSocieteComptesBancairesFrame2GrilleBANQUE_AGENCE.Caption = "Banque / agence"
        ' The bank/branch text column is shown at position 3. It is the last text column before
        ' the run of Boolean columns.
        colSocieteComptesBancairesFrame2GrilleBANQUE_AGENCE.FieldName = "BANQUE_AGENCE"
        colSocieteComptesBancairesFrame2GrilleBANQUE_AGENCE.MinWidth = 95
        colSocieteComptesBancairesFrame2GrilleBANQUE_AGENCE.Name = "colSocieteComptesBancairesFrame2GrilleBANQUE_AGENCE"
        colSocieteComptesBancairesFrame2GrilleBANQUE_AGENCE.OptionsColumn.AllowEdit = False
        colSocieteComptesBancairesFrame2GrilleBANQUE_AGENCE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSocieteComptesBancairesFrame2GrilleBANQUE_AGENCE.Visible = True
        colSocieteComptesBancairesFrame2GrilleBANQUE_AGENCE.VisibleIndex = 3
        colSocieteComptesBancairesFrame2GrilleBANQUE_AGENCE.Width = 106
        '
        'colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_VIR
        '
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_VIR.AppearanceCell.Options.UseTextOptions = True
        ' Cell and header text are both centred for this Boolean column, and the same four-line
        ' pattern repeats for the Boolean columns that follow.
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_VIR.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_VIR.AppearanceHeader.Options.UseTextOptions = True
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_VIR.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_VIR.Caption = "Vir."
        ' The Boolean columns have no ColumnEdit, so the grid draws them with its default Boolean
        ' editor, which shows a check box per row.
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_VIR.FieldName = "APPL_RATTACHEE_VIR"
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_VIR.MinWidth = 40
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_VIR.Name = "colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_VIR"
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_VIR.OptionsColumn.AllowEdit = False
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_VIR.OptionsColumn.AllowIncrementalSearch = False
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_VIR.OptionsColumn.ReadOnly = True
        ' The Boolean unbound type means each cell holds True or False for this account and this
        ' column's flag.
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_VIR.UnboundType = DevExpress.Data.UnboundColumnType.Boolean
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_VIR.Visible = True
        ' The Boolean columns are placed in this order: VIR 4, PRE 5, SCT 6, SDD 7, SDD B2B 8, LCR
        ' 9, REL 10, VIR EUR 11, VIR INT 12, MT101 13, SMR 14. The indexes run without gaps, so
        ' moving one column means renumbering the others to keep the sequence continuous.
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_VIR.VisibleIndex = 4
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_VIR.Width = 40
        '
        'colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_PRE
        '
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_PRE.AppearanceCell.Options.UseTextOptions = True
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_PRE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_PRE.AppearanceHeader.Options.UseTextOptions = True
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_PRE.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_PRE.Caption = "Prel."
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_PRE.FieldName = "APPL_RATTACHEE_PRE"
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_PRE.MinWidth = 40
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_PRE.Name = "colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_PRE"
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_PRE.OptionsColumn.AllowEdit = False
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_PRE.OptionsColumn.AllowIncrementalSearch = False
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_PRE.OptionsColumn.ReadOnly = True
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_PRE.UnboundType = DevExpress.Data.UnboundColumnType.Boolean
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_PRE.Visible = True
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_PRE.VisibleIndex = 5
        ' Widths of 40 to 42 pixels match the short captions. The columns with longer captions
        ' (Vir Eur., Vir Int., MT101) get 50 to 51.
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_PRE.Width = 40
        '
        'colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_LCR
        '
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_LCR.AppearanceCell.Options.UseTextOptions = True
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_LCR.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_LCR.AppearanceHeader.Options.UseTextOptions = True
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_LCR.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_LCR.Caption = "LCR"
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_LCR.FieldName = "APPL_RATTACHEE_LCR"
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_LCR.MinWidth = 40
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_LCR.Name = "colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_LCR"
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_LCR.OptionsColumn.AllowEdit = False
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_LCR.OptionsColumn.AllowIncrementalSearch = False
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_LCR.OptionsColumn.ReadOnly = True
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_LCR.UnboundType = DevExpress.Data.UnboundColumnType.Boolean
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_LCR.Visible = True
        ' LCR is declared before SCT and SDD but displayed after them, at index 9. Its position
        ' follows this value, not its place in the code.
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_LCR.VisibleIndex = 9
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_LCR.Width = 41
        '
        'colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_REL
        '
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_REL.AppearanceCell.Options.UseTextOptions = True
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_REL.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_REL.AppearanceHeader.Options.UseTextOptions = True
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_REL.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_REL.Caption = "Rel."
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_REL.FieldName = "APPL_RATTACHEE_REL"
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_REL.MinWidth = 40
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_REL.Name = "colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_REL"
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_REL.OptionsColumn.AllowEdit = False
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_REL.OptionsColumn.AllowIncrementalSearch = False
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_REL.OptionsColumn.ReadOnly = True
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_REL.UnboundType = DevExpress.Data.UnboundColumnType.Boolean
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_REL.Visible = True
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_REL.VisibleIndex = 10
        ' REL keeps AllowIncrementalSearch off, as do the other Boolean columns down to SDD.
        ' Typing-to-search, which the view enables, therefore skips these columns.
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_REL.Width = 42
        '
        'colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_VIREUR
        '
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_VIREUR.AppearanceCell.Options.UseTextOptions = True
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_VIREUR.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_VIREUR.AppearanceHeader.Options.UseTextOptions = True
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_VIREUR.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_VIREUR.Caption = "Vir Eur."
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_VIREUR.FieldName = "APPL_RATTACHEE_VIREUR"
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_VIREUR.MinWidth = 50
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_VIREUR.Name = "colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_VIREUR"
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_VIREUR.OptionsColumn.AllowEdit = False
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_VIREUR.OptionsColumn.AllowIncrementalSearch = False
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_VIREUR.OptionsColumn.ReadOnly = True
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_VIREUR.UnboundType = DevExpress.Data.UnboundColumnType.Boolean
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_VIREUR.Visible = True
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_VIREUR.VisibleIndex = 11
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_VIREUR.Width = 51
        '
        'colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_VIRINT
        '
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_VIRINT.AppearanceCell.Options.UseTextOptions = True
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_VIRINT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_VIRINT.AppearanceHeader.Options.UseTextOptions = True
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_VIRINT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_VIRINT.Caption = "Vir Int."
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_VIRINT.FieldName = "APPL_RATTACHEE_VIRINT"
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_VIRINT.MinWidth = 50
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_VIRINT.Name = "colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_VIRINT"
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_VIRINT.OptionsColumn.AllowEdit = False
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_VIRINT.OptionsColumn.AllowIncrementalSearch = False
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_VIRINT.OptionsColumn.ReadOnly = True
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_VIRINT.UnboundType = DevExpress.Data.UnboundColumnType.Boolean
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_VIRINT.Visible = True
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_VIRINT.VisibleIndex = 12
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_VIRINT.Width = 51
        '
        'colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_RFT
        '
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_RFT.AppearanceCell.Options.UseTextOptions = True
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_RFT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_RFT.AppearanceHeader.Options.UseTextOptions = True
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_RFT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_RFT.Caption = "MT101"
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_RFT.FieldName = "APPL_RATTACHEE_RFT"
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_RFT.MinWidth = 50
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_RFT.Name = "colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_RFT"
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_RFT.OptionsColumn.AllowEdit = False
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_RFT.OptionsColumn.AllowIncrementalSearch = False
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_RFT.OptionsColumn.ReadOnly = True
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_RFT.UnboundType = DevExpress.Data.UnboundColumnType.Boolean
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_RFT.Visible = True
        ' MT101 sits at index 13, the last position before SMR and the trailing COL_NULL.
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_RFT.VisibleIndex = 13
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_RFT.Width = 51
        '
        'colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_SCT
        '
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_SCT.AppearanceCell.Options.UseTextOptions = True
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_SCT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_SCT.AppearanceHeader.Options.UseTextOptions = True
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_SCT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_SCT.Caption = "SCT"
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_SCT.FieldName = "APPL_RATTACHEE_SCT"
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_SCT.MinWidth = 40
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_SCT.Name = "colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_SCT"
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_SCT.OptionsColumn.AllowEdit = False
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_SCT.OptionsColumn.AllowIncrementalSearch = False
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_SCT.OptionsColumn.ReadOnly = True
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_SCT.UnboundType = DevExpress.Data.UnboundColumnType.Boolean
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_SCT.Visible = True
        ' SCT is shown at index 6, right after Prel., although it is declared after MT101.
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_SCT.VisibleIndex = 6
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_SCT.Width = 40
        '
        'colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_SDD
        '
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_SDD.AppearanceCell.Options.UseTextOptions = True
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_SDD.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_SDD.AppearanceHeader.Options.UseTextOptions = True
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_SDD.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_SDD.Caption = "SDD"
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_SDD.FieldName = "APPL_RATTACHEE_SDD"
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_SDD.MinWidth = 40
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_SDD.Name = "colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_SDD"
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_SDD.OptionsColumn.AllowEdit = False
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_SDD.OptionsColumn.AllowIncrementalSearch = False
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_SDD.OptionsColumn.ReadOnly = True
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_SDD.UnboundType = DevExpress.Data.UnboundColumnType.Boolean
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_SDD.Visible = True
        ' SDD takes index 7. SDD B2B, configured further down, follows at 8.
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_SDD.VisibleIndex = 7
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_SDD.Width = 40
        '
        'colSocieteComptesBancairesFrame2GrilleCOL_NULL
        '
        colSocieteComptesBancairesFrame2GrilleCOL_NULL.Caption = "COL_NULL"
        ' COL_NULL is a String column with no caption shown. Sorting, grouping, merging, moving
        ' and incremental search are all turned off, and it is hidden from the customization form,
        ' so the user cannot rearrange or sort by it.
        colSocieteComptesBancairesFrame2GrilleCOL_NULL.FieldName = "COL_NULL"
        colSocieteComptesBancairesFrame2GrilleCOL_NULL.Name = "colSocieteComptesBancairesFrame2GrilleCOL_NULL"
        colSocieteComptesBancairesFrame2GrilleCOL_NULL.OptionsColumn.AllowEdit = False
        colSocieteComptesBancairesFrame2GrilleCOL_NULL.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSocieteComptesBancairesFrame2GrilleCOL_NULL.OptionsColumn.AllowIncrementalSearch = False
        colSocieteComptesBancairesFrame2GrilleCOL_NULL.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSocieteComptesBancairesFrame2GrilleCOL_NULL.OptionsColumn.AllowMove = False
        colSocieteComptesBancairesFrame2GrilleCOL_NULL.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        colSocieteComptesBancairesFrame2GrilleCOL_NULL.OptionsColumn.ShowCaption = False
        colSocieteComptesBancairesFrame2GrilleCOL_NULL.OptionsColumn.ShowInCustomizationForm = False
        colSocieteComptesBancairesFrame2GrilleCOL_NULL.UnboundType = DevExpress.Data.UnboundColumnType.String
        ' At VisibleIndex 15 it is the rightmost column. Its Width of 178 is much larger than any
        ' other column's.
        colSocieteComptesBancairesFrame2GrilleCOL_NULL.Visible = True
        colSocieteComptesBancairesFrame2GrilleCOL_NULL.VisibleIndex = 15
        colSocieteComptesBancairesFrame2GrilleCOL_NULL.Width = 178
        '
        'colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_SDD_B2B
        '
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_SDD_B2B.AppearanceHeader.Options.UseTextOptions = True
        ' SDD B2B centres only its header. Its cells keep the default Boolean alignment, since no
        ' AppearanceCell text options are set for it.
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_SDD_B2B.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_SDD_B2B.Caption = "SDD B2B"
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_SDD_B2B.FieldName = "APPL_RATTACHEE_SDD_B2B"
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_SDD_B2B.Name = "colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_SDD_B2B"
        ' Unlike the earlier Boolean columns, SDD B2B does not turn off incremental search or set
        ' ReadOnly. The view's Editable set to False still blocks editing.
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_SDD_B2B.OptionsColumn.AllowEdit = False
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_SDD_B2B.UnboundType = DevExpress.Data.UnboundColumnType.Boolean
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_SDD_B2B.Visible = True
        ' Index 8 places SDD B2B between SDD at 7 and LCR at 9.
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_SDD_B2B.VisibleIndex = 8
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_SDD_B2B.Width = 57
        '
        'colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_SMR
        '
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_SMR.AppearanceHeader.Options.UseTextOptions = True
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_SMR.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_SMR.Caption = "SMR"
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_SMR.FieldName = "APPL_RATTACHEE_SMR"
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_SMR.Name = "colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_SMR"
        ' SMR sets no AllowEdit, ReadOnly or incremental-search option at all. It relies entirely
        ' on the view-level settings for its behaviour.
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_SMR.UnboundType = DevExpress.Data.UnboundColumnType.Boolean
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_SMR.Visible = True
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_SMR.VisibleIndex = 14
        ' At index 14, SMR is the last Boolean column, just before COL_NULL.
        colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_SMR.Width = 40
        '
        'gfrmMainForm.kpFrame2_72
        '
        gfrmMainForm.kpFrame2_72.Controls.Add(gcFrame2SocieteComptesBancaires)
        ' The grid is added to the panel before the EndInit calls, so the docking and property
        ' values settle together when initialization ends. EndInit then applies the property
        ' changes that BeginInit deferred.
        CType(gcFrame2SocieteComptesBancaires, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame2SocieteComptesBancaires, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RIICBSocieteComptesBancairesFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gfrmMainForm.icGrilles, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) re-enables layout on the panel and lays out its children at once. The
        ' grid then fills kpFrame2_72 according to its Dock setting.
        gfrmMainForm.kpFrame2_72.ResumeLayout(True)

    End Sub

End Module
