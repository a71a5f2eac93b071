' Builds, in code, the read-only, multi-select grid that lists the "Portefeuille" rows of frame 2
' and docks it inside gfrmMainForm.kpFrame2_11. CreerGrillePORT_PORTEFEUILLE creates one
' GridControl, its single GridView, 43 columns and three image-combo repository items, and stores
' each in a field of the DataGrid1 module so other code can reach them by name. Every object is
' put into initialisation mode first, then configured, then added to the panel, then released with
' EndInit, followed by a forced layout pass. Twelve columns are shown; the other 31 stay hidden
' but keep their field names, so code can still read their values. Rows open sorted by due date,
' earliest first.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls

Partial Module DataGrid1

#Region "FRAME 2"

    ''' <summary>
    ''' Must run only after gfrmMainForm exists, because it reads kpFrame2_11, cmsGCFrame2 and
    ''' icGrilles from that form. Each call creates new objects, overwrites the module fields and
    ''' adds another grid to kpFrame2_11 without removing any earlier one. A second call on the same
    ''' form therefore leaves two docked grids, and the fields point only at the newest. No
    ''' DataSource is assigned here, so the grid shows no rows until other code supplies data.
    ''' </summary>
    Public Sub CreerGrillePORT_PORTEFEUILLE()

        '**************************************************************************************************
        'GRILLE frame2PortEnAttente
        '**************************************************************************************************
        gcFrame2PortEnAttente = New Global.DevExpress.XtraGrid.GridControl
        ' The one GridView becomes both the MainView and the only entry of ViewCollection. Row,
        ' selection, sorting and layout options live on this view object rather than on the
        ' GridControl, so code that reads focused or selected rows has to go through
        ' gvFrame2PortEnAttente.
        gvFrame2PortEnAttente = New Global.DevExpress.XtraGrid.Views.Grid.GridView
        ' Each column object is held in its own module field. Adding a column takes up to four
        ' edits in this routine: create it here, list it in Columns.AddRange, give it a
        ' configuration block, and, if it should be shown, set Visible and a free VisibleIndex.
        ' IMAGE is drawn by the repository item created on the next line.
        colPortEnAttenteFrame2GrilleIMAGE = New Global.DevExpress.XtraGrid.Columns.GridColumn
        ' A repository item is an editor template that the grid uses to draw cells. This one is
        ' created alongside the columns, registered in the control's RepositoryItems below, and
        ' then attached to the IMAGE column through ColumnEdit, so the grid holds it together with
        ' the column that uses it.
        RIICBFrame2PortEnAttente_IMAGE = New Global.DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        ' EFF_NUM is the first of the hidden columns. None of the hidden ones is given Visible =
        ' True later, so they exist only to carry values that code can read by field name.
        colPortEnAttenteFrame2GrilleEFF_NUM = New Global.DevExpress.XtraGrid.Columns.GridColumn
        colPortEnAttenteFrame2GrilleCLI_CODE = New Global.DevExpress.XtraGrid.Columns.GridColumn
        colPortEnAttenteFrame2GrilleEFF_RS = New Global.DevExpress.XtraGrid.Columns.GridColumn
        colPortEnAttenteFrame2GrilleEFF_MONTANT = New Global.DevExpress.XtraGrid.Columns.GridColumn
        colPortEnAttenteFrame2GrilleEFF_ECHEANCE = New Global.DevExpress.XtraGrid.Columns.GridColumn
        colPortEnAttenteFrame2GrilleEFF_ACCEPT = New Global.DevExpress.XtraGrid.Columns.GridColumn
        colPortEnAttenteFrame2GrilleEFF_CATEGORIE = New Global.DevExpress.XtraGrid.Columns.GridColumn
        colPortEnAttenteFrame2GrilleEFF_REFTIRE = New Global.DevExpress.XtraGrid.Columns.GridColumn
        ' EFF_AGENCE, EFF_CB, EFF_CG and EFF_COMPTE form a run of four hidden String columns. They
        ' share the same option block as EFF_NUM.
        colPortEnAttenteFrame2GrilleEFF_AGENCE = New Global.DevExpress.XtraGrid.Columns.GridColumn
        colPortEnAttenteFrame2GrilleEFF_CB = New Global.DevExpress.XtraGrid.Columns.GridColumn
        colPortEnAttenteFrame2GrilleEFF_CG = New Global.DevExpress.XtraGrid.Columns.GridColumn
        colPortEnAttenteFrame2GrilleEFF_COMPTE = New Global.DevExpress.XtraGrid.Columns.GridColumn
        colPortEnAttenteFrame2GrilleEFF_CREATION = New Global.DevExpress.XtraGrid.Columns.GridColumn
        ' EFF_AD1, EFF_AD2, EFF_CP and EFF_VILLE make a second run of four hidden String columns.
        ' They are created here in the same order in which they are added to the view.
        colPortEnAttenteFrame2GrilleEFF_AD1 = New Global.DevExpress.XtraGrid.Columns.GridColumn
        colPortEnAttenteFrame2GrilleEFF_AD2 = New Global.DevExpress.XtraGrid.Columns.GridColumn
        colPortEnAttenteFrame2GrilleEFF_CP = New Global.DevExpress.XtraGrid.Columns.GridColumn
        colPortEnAttenteFrame2GrilleEFF_VILLE = New Global.DevExpress.XtraGrid.Columns.GridColumn
        colPortEnAttenteFrame2GrilleSOC_CODE = New Global.DevExpress.XtraGrid.Columns.GridColumn
        colPortEnAttenteFrame2GrilleEFF_ACCEPT2 = New Global.DevExpress.XtraGrid.Columns.GridColumn
        colPortEnAttenteFrame2GrilleEFF_SIREN = New Global.DevExpress.XtraGrid.Columns.GridColumn
        colPortEnAttenteFrame2GrilleEFF_REFTIREUR = New Global.DevExpress.XtraGrid.Columns.GridColumn
        colPortEnAttenteFrame2GrilleEFF_CLERIB = New Global.DevExpress.XtraGrid.Columns.GridColumn
        ' CLI_TENDANCE is one of three columns (with IMAGE and FORCAGE) that are paired with a
        ' RepositoryItemImageComboBox. A short code stored in the cell is then drawn as a picture
        ' taken from icGrilles instead of as text.
        colPortEnAttenteFrame2GrilleCLI_TENDANCE = New Global.DevExpress.XtraGrid.Columns.GridColumn
        RIICBFrame2PortEnAttente_CLI_TENDANCE = New Global.DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        colPortEnAttenteFrame2GrilleCLI_RATING = New Global.DevExpress.XtraGrid.Columns.GridColumn
        colPortEnAttenteFrame2GrilleDATE_RATING = New Global.DevExpress.XtraGrid.Columns.GridColumn
        colPortEnAttenteFrame2GrilleCLI_RATING_INT = New Global.DevExpress.XtraGrid.Columns.GridColumn
        colPortEnAttenteFrame2GrilleCLI_COMMENTAIRE_RATING = New Global.DevExpress.XtraGrid.Columns.GridColumn
        ' Five hidden date/score pairs, numbered 1 to 5, are created in interleaved order: each
        ' date is followed by its score. The Columns.AddRange list below repeats the same order.
        colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE1 = New Global.DevExpress.XtraGrid.Columns.GridColumn
        colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE1 = New Global.DevExpress.XtraGrid.Columns.GridColumn
        colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE2 = New Global.DevExpress.XtraGrid.Columns.GridColumn
        colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE2 = New Global.DevExpress.XtraGrid.Columns.GridColumn
        colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE3 = New Global.DevExpress.XtraGrid.Columns.GridColumn
        colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE3 = New Global.DevExpress.XtraGrid.Columns.GridColumn
        colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE4 = New Global.DevExpress.XtraGrid.Columns.GridColumn
        colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE4 = New Global.DevExpress.XtraGrid.Columns.GridColumn
        colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE5 = New Global.DevExpress.XtraGrid.Columns.GridColumn
        colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE5 = New Global.DevExpress.XtraGrid.Columns.GridColumn
        ' FORCAGE is visible and drawn by RIICBFrame2PortEnAttente_FORCAGE, which is created on
        ' the next line. The four FORCAGE_* columns that follow are hidden.
        colPortEnAttenteFrame2GrilleFORCAGE = New Global.DevExpress.XtraGrid.Columns.GridColumn
        RIICBFrame2PortEnAttente_FORCAGE = New Global.DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        ' The four hidden FORCAGE_* columns hold a profile and a date twice: once plain and once
        ' with the _VALID suffix. In each pair the profile is a String and the date is a DateTime.
        colPortEnAttenteFrame2GrilleFORCAGE_PROFIL = New Global.DevExpress.XtraGrid.Columns.GridColumn
        colPortEnAttenteFrame2GrilleFORCAGE_DATE = New Global.DevExpress.XtraGrid.Columns.GridColumn
        colPortEnAttenteFrame2GrilleFORCAGE_PROFIL_VALID = New Global.DevExpress.XtraGrid.Columns.GridColumn
        colPortEnAttenteFrame2GrilleFORCAGE_DATE_VALID = New Global.DevExpress.XtraGrid.Columns.GridColumn
        ' BeginInit on the control, the view and each of the three repository items defers their
        ' internal processing until the matching EndInit. As a result, the many property
        ' assignments below do not each trigger recalculation, and cross-references such as
        ' MainView, ColumnEdit and SortInfo are resolved together. Every BeginInit here has an
        ' EndInit at the end of the routine; removing one would leave that object in
        ' initialisation mode.
        CType(gcFrame2PortEnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2PortEnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RIICBFrame2PortEnAttente_IMAGE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RIICBFrame2PortEnAttente_CLI_TENDANCE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RIICBFrame2PortEnAttente_FORCAGE, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Layout of the host panel is suspended until ResumeLayout(True) at the end. Adding and
        ' docking the grid therefore cause one layout pass instead of several.
        gfrmMainForm.kpFrame2_11.SuspendLayout()
        '
        'gcFrame2PortEnAttente
        '
        gcFrame2PortEnAttente.Dock = System.Windows.Forms.DockStyle.Fill
        ' Because Dock is Fill, this Location and the 998 by 344 Size set below are only starting
        ' values. Once the grid is added to kpFrame2_11, it takes the panel's whole client area
        ' and resizes with it.
        gcFrame2PortEnAttente.Location = New System.Drawing.Point(0, 0)
        ' The control and the view are linked in both directions: MainView here, ViewCollection a
        ' few lines down, and the view's GridControl property further on. All three must name the
        ' same pair of objects.
        gcFrame2PortEnAttente.MainView = gvFrame2PortEnAttente
        gcFrame2PortEnAttente.Margin = New System.Windows.Forms.Padding(0)
        gcFrame2PortEnAttente.Name = "gcFrame2PortEnAttente"
        ' All three image-combo items are registered in one call. Their order in this array has no
        ' effect on display, because each column refers to its item as an object through
        ' ColumnEdit, not by position.
        gcFrame2PortEnAttente.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {RIICBFrame2PortEnAttente_CLI_TENDANCE, RIICBFrame2PortEnAttente_IMAGE, RIICBFrame2PortEnAttente_FORCAGE})
        gcFrame2PortEnAttente.Size = New System.Drawing.Size(998, 344)
        gcFrame2PortEnAttente.TabIndex = 1
        gcFrame2PortEnAttente.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2PortEnAttente})
        ' A right-click on the grid opens cmsGCFrame2, a strip owned by gfrmMainForm and only
        ' referenced here. MultiSelect is turned on below, so any command run from this menu on
        ' this view may find several rows selected at once.
        gcFrame2PortEnAttente.ContextMenuStrip = gfrmMainForm.cmsGCFrame2
        ' AllowDrop only lets the control raise drag-and-drop events. A drop has an effect only
        ' through DragEnter or DragDrop handlers, and none is attached here.
        gcFrame2PortEnAttente.AllowDrop = True
        '
        'gvFrame2PortEnAttente
        '
        gvFrame2PortEnAttente.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' This array sets the order of the Columns collection, not the on-screen order. Only
        ' columns with Visible = True appear, and they are placed by VisibleIndex. For example,
        ' FORCAGE is near the end of this list yet shows second (index 1), right after IMAGE
        ' (index 0). Of the 43 columns listed, 12 are made visible, with indexes 0 to 11 each used
        ' once.
        gvFrame2PortEnAttente.Columns.AddRange(New Global.DevExpress.XtraGrid.Columns.GridColumn() {colPortEnAttenteFrame2GrilleIMAGE, colPortEnAttenteFrame2GrilleEFF_NUM, colPortEnAttenteFrame2GrilleCLI_CODE, colPortEnAttenteFrame2GrilleEFF_RS, colPortEnAttenteFrame2GrilleEFF_MONTANT, colPortEnAttenteFrame2GrilleEFF_ECHEANCE, colPortEnAttenteFrame2GrilleEFF_ACCEPT, colPortEnAttenteFrame2GrilleEFF_CATEGORIE, colPortEnAttenteFrame2GrilleEFF_REFTIRE, colPortEnAttenteFrame2GrilleEFF_AGENCE, colPortEnAttenteFrame2GrilleEFF_CB, colPortEnAttenteFrame2GrilleEFF_CG, colPortEnAttenteFrame2GrilleEFF_COMPTE, colPortEnAttenteFrame2GrilleEFF_CREATION, colPortEnAttenteFrame2GrilleEFF_AD1, colPortEnAttenteFrame2GrilleEFF_AD2, colPortEnAttenteFrame2GrilleEFF_CP, colPortEnAttenteFrame2GrilleEFF_VILLE, colPortEnAttenteFrame2GrilleSOC_CODE, colPortEnAttenteFrame2GrilleEFF_ACCEPT2, colPortEnAttenteFrame2GrilleEFF_SIREN, colPortEnAttenteFrame2GrilleEFF_REFTIREUR, colPortEnAttenteFrame2GrilleEFF_CLERIB, colPortEnAttenteFrame2GrilleCLI_TENDANCE, colPortEnAttenteFrame2GrilleCLI_RATING, colPortEnAttenteFrame2GrilleDATE_RATING, colPortEnAttenteFrame2GrilleCLI_RATING_INT, colPortEnAttenteFrame2GrilleCLI_COMMENTAIRE_RATING, colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE1, colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE1, colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE2, colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE2, colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE3, colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE3, colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE4, colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE4, colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE5, colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE5, colPortEnAttenteFrame2GrilleFORCAGE, colPortEnAttenteFrame2GrilleFORCAGE_PROFIL, colPortEnAttenteFrame2GrilleFORCAGE_DATE, colPortEnAttenteFrame2GrilleFORCAGE_PROFIL_VALID, colPortEnAttenteFrame2GrilleFORCAGE_DATE_VALID})
        ' The focus rectangle is drawn around a single cell. EnableAppearanceFocusedCell is
        ' switched off below, so the focused cell keeps the row's colours and only the rectangle
        ' marks it.
        gvFrame2PortEnAttente.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        gvFrame2PortEnAttente.GridControl = gcFrame2PortEnAttente
        ' Header ImageIndex values are looked up in the view's Images collection: 3 for IMAGE and
        ' 5 for FORCAGE. The repository items point at the same icGrilles collection, so an index
        ' in a header and an index in a cell item refer to the same list. Reordering icGrilles
        ' changes both.
        gvFrame2PortEnAttente.Images = gfrmMainForm.icGrilles
        gvFrame2PortEnAttente.Name = "gvFrame2PortEnAttente"
        gvFrame2PortEnAttente.NewItemRowText = "Aucun élément n'est sélectionné"
        ' When a row is added to the underlying list, focus moves to the new row on its own. Code
        ' that adds a row and then reads the focused row gets the new one.
        gvFrame2PortEnAttente.OptionsNavigation.AutoFocusNewRow = True
        ' Typing while the grid has focus searches the focused column for matching text, and this
        ' works even with editing off. Only columns that can take focus take part; every hidden
        ' column sets AllowFocus to False.
        gvFrame2PortEnAttente.OptionsBehavior.AllowIncrementalSearch = True
        ' No cell can be edited through the view. Together with AllowEdit = False on every column
        ' and ReadOnly on each image-combo item, this makes the grid display-only, so any change
        ' to values has to be made in the data behind it.
        gvFrame2PortEnAttente.OptionsBehavior.Editable = False
        ' A saved layout carries this version string. If the columns are changed, raising the
        ' value lets layout-restoring code tell an old saved layout from a current one through the
        ' view's LayoutUpgrade event, instead of silently applying a layout built for another
        ' column set.
        gvFrame2PortEnAttente.OptionsLayout.LayoutVersion = "1"
        gvFrame2PortEnAttente.OptionsSelection.EnableAppearanceFocusedCell = False
        ' Several rows can be selected with Ctrl or Shift. Code that acts on the selection must
        ' walk all selected row handles rather than assume the focused row is the only one.
        gvFrame2PortEnAttente.OptionsSelection.MultiSelect = True
        ' The group panel, the row indicator strip and header filtering are all disabled, so the
        ' view stays a flat list. Every loaded row is shown unless code filters the data itself,
        ' and the hidden columns also set AllowGroup to False.
        gvFrame2PortEnAttente.OptionsView.ShowGroupPanel = False
        gvFrame2PortEnAttente.OptionsView.ShowIndicator = False
        gvFrame2PortEnAttente.OptionsCustomization.AllowFilter = False
        gvFrame2PortEnAttente.PaintStyleName = "Skin"
        gvFrame2PortEnAttente.ViewCaption = "Portefeuille"
        ' The grid opens sorted ascending on EFF_ECHEANCE, a DateTime column, so a row due earlier
        ' is listed above one due later. A plain header click replaces this sort and a Shift-click
        ' adds to it. This sets only the initial order; it is not a rule the view enforces.
        gvFrame2PortEnAttente.SortInfo.AddRange(New Global.DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New Global.DevExpress.XtraGrid.Columns.GridColumnSortInfo(colPortEnAttenteFrame2GrilleEFF_ECHEANCE, Global.DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colPortEnAttenteFrame2GrilleIMAGE
        '
        colPortEnAttenteFrame2GrilleIMAGE.ColumnEdit = RIICBFrame2PortEnAttente_IMAGE
        ' IMAGE has no Caption. Its header shows entry 3 of the view's Images, centred by
        ' ImageAlignment, and its cells are drawn by RIICBFrame2PortEnAttente_IMAGE rather than as
        ' text.
        colPortEnAttenteFrame2GrilleIMAGE.FieldName = "IMAGE"
        colPortEnAttenteFrame2GrilleIMAGE.ImageAlignment = System.Drawing.StringAlignment.Center
        colPortEnAttenteFrame2GrilleIMAGE.ImageIndex = 3
        ' MinWidth and Width are both 50 and AllowSize is False, so users cannot drag this column
        ' wider or narrower. The text columns absorb changes in width.
        colPortEnAttenteFrame2GrilleIMAGE.MinWidth = 50
        colPortEnAttenteFrame2GrilleIMAGE.Name = "colPortEnAttenteFrame2GrilleIMAGE"
        colPortEnAttenteFrame2GrilleIMAGE.OptionsColumn.AllowEdit = False
        colPortEnAttenteFrame2GrilleIMAGE.OptionsColumn.AllowSize = False
        ' The item value in the paired editor is the string "0", and the cell value is typed as
        ' String to match it. A stored value of a different type or spelling may fail to match and
        ' show no image.
        colPortEnAttenteFrame2GrilleIMAGE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colPortEnAttenteFrame2GrilleIMAGE.Visible = True
        ' VisibleIndex 0 puts this column first. FORCAGE follows at 1 and CLI_CODE at 2.
        colPortEnAttenteFrame2GrilleIMAGE.VisibleIndex = 0
        colPortEnAttenteFrame2GrilleIMAGE.Width = 50
        '
        'RIICBFrame2PortEnAttente_IMAGE
        '
        RIICBFrame2PortEnAttente_IMAGE.AutoHeight = False
        ' AutoHeight = False (set just above) stops the editor from imposing its own row height,
        ' so rows keep the height the text columns give them. The single Glyph button is the only
        ' button this editor carries.
        RIICBFrame2PortEnAttente_IMAGE.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        ' CycleOnDblClick = False here and UseCtrlScroll = False below remove the two gestures
        ' that step a combo to its next item: double-click and Ctrl plus the mouse wheel.
        RIICBFrame2PortEnAttente_IMAGE.CycleOnDblClick = False
        RIICBFrame2PortEnAttente_IMAGE.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        ' One item only: a cell whose value is "0" shows entry 4 of icGrilles with an empty
        ' description. Any other value matches no item in this list, so the picture appears only
        ' for rows whose IMAGE value is exactly "0".
        RIICBFrame2PortEnAttente_IMAGE.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", "0", 4)})
        ' LargeImages and SmallImages are the same icGrilles collection. An item's image index
        ' therefore means the same entry whichever size the editor asks for.
        RIICBFrame2PortEnAttente_IMAGE.LargeImages = gfrmMainForm.icGrilles
        RIICBFrame2PortEnAttente_IMAGE.Name = "RIICBFrame2PortEnAttente_IMAGE"
        ' ReadOnly combined with ShowDropDown.Never means the item list can neither be opened nor
        ' chosen from, even if a column's AllowEdit were later turned on.
        RIICBFrame2PortEnAttente_IMAGE.ReadOnly = True
        RIICBFrame2PortEnAttente_IMAGE.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        RIICBFrame2PortEnAttente_IMAGE.ShowPopupShadow = False
        RIICBFrame2PortEnAttente_IMAGE.SmallImages = gfrmMainForm.icGrilles
        RIICBFrame2PortEnAttente_IMAGE.UseCtrlScroll = False
        '
        'colPortEnAttenteFrame2GrilleEFF_NUM
        '
        colPortEnAttenteFrame2GrilleEFF_NUM.Caption = "EFF_NUM"
        ' EFF_NUM sets no Visible flag, so it stays off screen. ShowInCustomizationForm = False
        ' also keeps it out of the column chooser, so users cannot bring it back. The other
        ' options turn off caption, focus, grouping, merging, moving, sizing and search, so the
        ' column would take no part in user interaction even if code showed it. Its Integer value
        ' stays readable by field name. The same option block is repeated for every hidden column
        ' below.
        colPortEnAttenteFrame2GrilleEFF_NUM.FieldName = "EFF_NUM"
        colPortEnAttenteFrame2GrilleEFF_NUM.Name = "colPortEnAttenteFrame2GrilleEFF_NUM"
        colPortEnAttenteFrame2GrilleEFF_NUM.OptionsColumn.AllowEdit = False
        colPortEnAttenteFrame2GrilleEFF_NUM.OptionsColumn.AllowFocus = False
        colPortEnAttenteFrame2GrilleEFF_NUM.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPortEnAttenteFrame2GrilleEFF_NUM.OptionsColumn.AllowIncrementalSearch = False
        colPortEnAttenteFrame2GrilleEFF_NUM.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPortEnAttenteFrame2GrilleEFF_NUM.OptionsColumn.AllowMove = False
        colPortEnAttenteFrame2GrilleEFF_NUM.OptionsColumn.AllowSize = False
        colPortEnAttenteFrame2GrilleEFF_NUM.OptionsColumn.FixedWidth = True
        colPortEnAttenteFrame2GrilleEFF_NUM.OptionsColumn.ReadOnly = True
        colPortEnAttenteFrame2GrilleEFF_NUM.OptionsColumn.ShowCaption = False
        colPortEnAttenteFrame2GrilleEFF_NUM.OptionsColumn.ShowInCustomizationForm = False
        colPortEnAttenteFrame2GrilleEFF_NUM.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        '
        'colPortEnAttenteFrame2GrilleCLI_CODE
        '
        colPortEnAttenteFrame2GrilleCLI_CODE.Caption = "Code client"
        ' CLI_CODE is typed Integer, so sorting on it is numeric: code 9 sorts before code 10,
        ' whereas a string sort would put "10" first.
        colPortEnAttenteFrame2GrilleCLI_CODE.FieldName = "CLI_CODE"
        ' Width 94 is the starting width and 70 the floor. Unlike the image columns, this column
        ' can be resized by the user.
        colPortEnAttenteFrame2GrilleCLI_CODE.MinWidth = 70
        colPortEnAttenteFrame2GrilleCLI_CODE.Name = "colPortEnAttenteFrame2GrilleCLI_CODE"
        colPortEnAttenteFrame2GrilleCLI_CODE.OptionsColumn.AllowEdit = False
        colPortEnAttenteFrame2GrilleCLI_CODE.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        colPortEnAttenteFrame2GrilleCLI_CODE.Visible = True
        colPortEnAttenteFrame2GrilleCLI_CODE.VisibleIndex = 2
        colPortEnAttenteFrame2GrilleCLI_CODE.Width = 94
        '
        'colPortEnAttenteFrame2GrilleEFF_RS
        '
        colPortEnAttenteFrame2GrilleEFF_RS.Caption = "Nom ou raison sociale"
        ' Width equals MinWidth at 120, so this column can only grow from its starting size. Its
        ' String type gives alphabetical order when sorted.
        colPortEnAttenteFrame2GrilleEFF_RS.FieldName = "EFF_RS"
        colPortEnAttenteFrame2GrilleEFF_RS.MinWidth = 120
        colPortEnAttenteFrame2GrilleEFF_RS.Name = "colPortEnAttenteFrame2GrilleEFF_RS"
        colPortEnAttenteFrame2GrilleEFF_RS.OptionsColumn.AllowEdit = False
        colPortEnAttenteFrame2GrilleEFF_RS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colPortEnAttenteFrame2GrilleEFF_RS.Visible = True
        colPortEnAttenteFrame2GrilleEFF_RS.VisibleIndex = 3
        colPortEnAttenteFrame2GrilleEFF_RS.Width = 120
        '
        'colPortEnAttenteFrame2GrilleEFF_MONTANT
        '
        colPortEnAttenteFrame2GrilleEFF_MONTANT.AppearanceCell.Options.UseTextOptions = True
        colPortEnAttenteFrame2GrilleEFF_MONTANT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colPortEnAttenteFrame2GrilleEFF_MONTANT.AppearanceHeader.Options.UseTextOptions = True
        colPortEnAttenteFrame2GrilleEFF_MONTANT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colPortEnAttenteFrame2GrilleEFF_MONTANT.Caption = "Montant (EUR)"
        ' Format "n" with FormatType Numeric displays the Decimal with the current culture's group
        ' separator and two decimals. For example, 1234.5 shows as 1,234.50 under an English
        ' culture and 1 234,50 under a French one. Only the display changes: sorting still
        ' compares the Decimal values.
        colPortEnAttenteFrame2GrilleEFF_MONTANT.DisplayFormat.FormatString = "n"
        colPortEnAttenteFrame2GrilleEFF_MONTANT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colPortEnAttenteFrame2GrilleEFF_MONTANT.FieldName = "EFF_MONTANT"
        colPortEnAttenteFrame2GrilleEFF_MONTANT.MinWidth = 90
        colPortEnAttenteFrame2GrilleEFF_MONTANT.Name = "colPortEnAttenteFrame2GrilleEFF_MONTANT"
        colPortEnAttenteFrame2GrilleEFF_MONTANT.OptionsColumn.AllowEdit = False
        colPortEnAttenteFrame2GrilleEFF_MONTANT.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        colPortEnAttenteFrame2GrilleEFF_MONTANT.Visible = True
        ' The amount is shown eighth (index 7), after acceptance, although it is fifth in the
        ' Columns list.
        colPortEnAttenteFrame2GrilleEFF_MONTANT.VisibleIndex = 7
        colPortEnAttenteFrame2GrilleEFF_MONTANT.Width = 90
        '
        'colPortEnAttenteFrame2GrilleEFF_ECHEANCE
        '
        colPortEnAttenteFrame2GrilleEFF_ECHEANCE.Caption = "Date d'échéance"
        ' Format "d" is the culture's short date pattern, so any time of day stored in the value
        ' is not displayed. Two rows on the same day with different times look identical yet still
        ' sort by their full DateTime.
        colPortEnAttenteFrame2GrilleEFF_ECHEANCE.DisplayFormat.FormatString = "d"
        colPortEnAttenteFrame2GrilleEFF_ECHEANCE.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colPortEnAttenteFrame2GrilleEFF_ECHEANCE.FieldName = "EFF_ECHEANCE"
        colPortEnAttenteFrame2GrilleEFF_ECHEANCE.MinWidth = 100
        colPortEnAttenteFrame2GrilleEFF_ECHEANCE.Name = "colPortEnAttenteFrame2GrilleEFF_ECHEANCE"
        colPortEnAttenteFrame2GrilleEFF_ECHEANCE.OptionsColumn.AllowEdit = False
        colPortEnAttenteFrame2GrilleEFF_ECHEANCE.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colPortEnAttenteFrame2GrilleEFF_ECHEANCE.Visible = True
        ' The due date is shown fifth and is also the column named in the view's initial SortInfo.
        ' Removing or renaming this column means changing that sort entry too.
        colPortEnAttenteFrame2GrilleEFF_ECHEANCE.VisibleIndex = 4
        colPortEnAttenteFrame2GrilleEFF_ECHEANCE.Width = 100
        '
        'colPortEnAttenteFrame2GrilleEFF_ACCEPT
        '
        colPortEnAttenteFrame2GrilleEFF_ACCEPT.Caption = "Acceptation"
        colPortEnAttenteFrame2GrilleEFF_ACCEPT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        colPortEnAttenteFrame2GrilleEFF_ACCEPT.FieldName = "EFF_ACCEPT"
        colPortEnAttenteFrame2GrilleEFF_ACCEPT.MinWidth = 90
        colPortEnAttenteFrame2GrilleEFF_ACCEPT.Name = "colPortEnAttenteFrame2GrilleEFF_ACCEPT"
        colPortEnAttenteFrame2GrilleEFF_ACCEPT.OptionsColumn.AllowEdit = False
        ' Acceptation is typed Integer, so sorting by this column compares numbers rather than
        ' text.
        colPortEnAttenteFrame2GrilleEFF_ACCEPT.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        colPortEnAttenteFrame2GrilleEFF_ACCEPT.Visible = True
        colPortEnAttenteFrame2GrilleEFF_ACCEPT.VisibleIndex = 6
        colPortEnAttenteFrame2GrilleEFF_ACCEPT.Width = 90
        '
        'colPortEnAttenteFrame2GrilleEFF_CATEGORIE
        '
        colPortEnAttenteFrame2GrilleEFF_CATEGORIE.Caption = "Catégorie"
        ' Category is a String column, 70 pixels wide at minimum and at start, shown ninth (index
        ' 8).
        colPortEnAttenteFrame2GrilleEFF_CATEGORIE.FieldName = "EFF_CATEGORIE"
        colPortEnAttenteFrame2GrilleEFF_CATEGORIE.MinWidth = 70
        colPortEnAttenteFrame2GrilleEFF_CATEGORIE.Name = "colPortEnAttenteFrame2GrilleEFF_CATEGORIE"
        colPortEnAttenteFrame2GrilleEFF_CATEGORIE.OptionsColumn.AllowEdit = False
        colPortEnAttenteFrame2GrilleEFF_CATEGORIE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colPortEnAttenteFrame2GrilleEFF_CATEGORIE.Visible = True
        colPortEnAttenteFrame2GrilleEFF_CATEGORIE.VisibleIndex = 8
        colPortEnAttenteFrame2GrilleEFF_CATEGORIE.Width = 70
        '
        'colPortEnAttenteFrame2GrilleEFF_REFTIRE
        '
        colPortEnAttenteFrame2GrilleEFF_REFTIRE.Caption = "Référence Tiré"
        ' At 135 pixels, both its minimum and its starting width, this is the widest visible
        ' column at start. It is a different field from the hidden EFF_REFTIREUR further down.
        colPortEnAttenteFrame2GrilleEFF_REFTIRE.FieldName = "EFF_REFTIRE"
        colPortEnAttenteFrame2GrilleEFF_REFTIRE.MinWidth = 135
        colPortEnAttenteFrame2GrilleEFF_REFTIRE.Name = "colPortEnAttenteFrame2GrilleEFF_REFTIRE"
        colPortEnAttenteFrame2GrilleEFF_REFTIRE.OptionsColumn.AllowEdit = False
        colPortEnAttenteFrame2GrilleEFF_REFTIRE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colPortEnAttenteFrame2GrilleEFF_REFTIRE.Visible = True
        colPortEnAttenteFrame2GrilleEFF_REFTIRE.VisibleIndex = 9
        colPortEnAttenteFrame2GrilleEFF_REFTIRE.Width = 135
        '
        'colPortEnAttenteFrame2GrilleEFF_AGENCE
        '
        colPortEnAttenteFrame2GrilleEFF_AGENCE.Caption = "EFF_AGENCE"
        ' EFF_AGENCE opens the hidden String group with EFF_CB, EFF_CG and EFF_COMPTE. Because the
        ' type is String, values such as codes with leading zeros are kept exactly as stored
        ' rather than converted to numbers.
        colPortEnAttenteFrame2GrilleEFF_AGENCE.FieldName = "EFF_AGENCE"
        colPortEnAttenteFrame2GrilleEFF_AGENCE.Name = "colPortEnAttenteFrame2GrilleEFF_AGENCE"
        colPortEnAttenteFrame2GrilleEFF_AGENCE.OptionsColumn.AllowEdit = False
        colPortEnAttenteFrame2GrilleEFF_AGENCE.OptionsColumn.AllowFocus = False
        colPortEnAttenteFrame2GrilleEFF_AGENCE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPortEnAttenteFrame2GrilleEFF_AGENCE.OptionsColumn.AllowIncrementalSearch = False
        colPortEnAttenteFrame2GrilleEFF_AGENCE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPortEnAttenteFrame2GrilleEFF_AGENCE.OptionsColumn.AllowMove = False
        colPortEnAttenteFrame2GrilleEFF_AGENCE.OptionsColumn.AllowSize = False
        colPortEnAttenteFrame2GrilleEFF_AGENCE.OptionsColumn.FixedWidth = True
        colPortEnAttenteFrame2GrilleEFF_AGENCE.OptionsColumn.ReadOnly = True
        colPortEnAttenteFrame2GrilleEFF_AGENCE.OptionsColumn.ShowCaption = False
        colPortEnAttenteFrame2GrilleEFF_AGENCE.OptionsColumn.ShowInCustomizationForm = False
        colPortEnAttenteFrame2GrilleEFF_AGENCE.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colPortEnAttenteFrame2GrilleEFF_CB
        '
        colPortEnAttenteFrame2GrilleEFF_CB.Caption = "EFF_CB"
        ' Hidden String column with the same option block as EFF_NUM. No caption is ever drawn,
        ' since ShowCaption is False.
        colPortEnAttenteFrame2GrilleEFF_CB.FieldName = "EFF_CB"
        colPortEnAttenteFrame2GrilleEFF_CB.Name = "colPortEnAttenteFrame2GrilleEFF_CB"
        colPortEnAttenteFrame2GrilleEFF_CB.OptionsColumn.AllowEdit = False
        colPortEnAttenteFrame2GrilleEFF_CB.OptionsColumn.AllowFocus = False
        colPortEnAttenteFrame2GrilleEFF_CB.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPortEnAttenteFrame2GrilleEFF_CB.OptionsColumn.AllowIncrementalSearch = False
        colPortEnAttenteFrame2GrilleEFF_CB.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPortEnAttenteFrame2GrilleEFF_CB.OptionsColumn.AllowMove = False
        colPortEnAttenteFrame2GrilleEFF_CB.OptionsColumn.AllowSize = False
        colPortEnAttenteFrame2GrilleEFF_CB.OptionsColumn.FixedWidth = True
        colPortEnAttenteFrame2GrilleEFF_CB.OptionsColumn.ReadOnly = True
        colPortEnAttenteFrame2GrilleEFF_CB.OptionsColumn.ShowCaption = False
        colPortEnAttenteFrame2GrilleEFF_CB.OptionsColumn.ShowInCustomizationForm = False
        colPortEnAttenteFrame2GrilleEFF_CB.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colPortEnAttenteFrame2GrilleEFF_CG
        '
        colPortEnAttenteFrame2GrilleEFF_CG.Caption = "EFF_CG"
        ' Hidden String column. Like the others in its group, it cannot be moved, sized or
        ' searched by the user.
        colPortEnAttenteFrame2GrilleEFF_CG.FieldName = "EFF_CG"
        colPortEnAttenteFrame2GrilleEFF_CG.Name = "colPortEnAttenteFrame2GrilleEFF_CG"
        colPortEnAttenteFrame2GrilleEFF_CG.OptionsColumn.AllowEdit = False
        colPortEnAttenteFrame2GrilleEFF_CG.OptionsColumn.AllowFocus = False
        colPortEnAttenteFrame2GrilleEFF_CG.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPortEnAttenteFrame2GrilleEFF_CG.OptionsColumn.AllowIncrementalSearch = False
        colPortEnAttenteFrame2GrilleEFF_CG.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPortEnAttenteFrame2GrilleEFF_CG.OptionsColumn.AllowMove = False
        colPortEnAttenteFrame2GrilleEFF_CG.OptionsColumn.AllowSize = False
        colPortEnAttenteFrame2GrilleEFF_CG.OptionsColumn.FixedWidth = True
        colPortEnAttenteFrame2GrilleEFF_CG.OptionsColumn.ReadOnly = True
        colPortEnAttenteFrame2GrilleEFF_CG.OptionsColumn.ShowCaption = False
        colPortEnAttenteFrame2GrilleEFF_CG.OptionsColumn.ShowInCustomizationForm = False
        colPortEnAttenteFrame2GrilleEFF_CG.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colPortEnAttenteFrame2GrilleEFF_COMPTE
        '
        colPortEnAttenteFrame2GrilleEFF_COMPTE.Caption = "EFF_COMPTE"
        ' Last of the four hidden account-related String columns. It uses the same options, so
        ' only FieldName and Name differ from its neighbours.
        colPortEnAttenteFrame2GrilleEFF_COMPTE.FieldName = "EFF_COMPTE"
        colPortEnAttenteFrame2GrilleEFF_COMPTE.Name = "colPortEnAttenteFrame2GrilleEFF_COMPTE"
        colPortEnAttenteFrame2GrilleEFF_COMPTE.OptionsColumn.AllowEdit = False
        colPortEnAttenteFrame2GrilleEFF_COMPTE.OptionsColumn.AllowFocus = False
        colPortEnAttenteFrame2GrilleEFF_COMPTE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPortEnAttenteFrame2GrilleEFF_COMPTE.OptionsColumn.AllowIncrementalSearch = False
        colPortEnAttenteFrame2GrilleEFF_COMPTE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPortEnAttenteFrame2GrilleEFF_COMPTE.OptionsColumn.AllowMove = False
        colPortEnAttenteFrame2GrilleEFF_COMPTE.OptionsColumn.AllowSize = False
        colPortEnAttenteFrame2GrilleEFF_COMPTE.OptionsColumn.FixedWidth = True
        colPortEnAttenteFrame2GrilleEFF_COMPTE.OptionsColumn.ReadOnly = True
        colPortEnAttenteFrame2GrilleEFF_COMPTE.OptionsColumn.ShowCaption = False
        colPortEnAttenteFrame2GrilleEFF_COMPTE.OptionsColumn.ShowInCustomizationForm = False
        colPortEnAttenteFrame2GrilleEFF_COMPTE.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colPortEnAttenteFrame2GrilleEFF_CREATION
        '
        colPortEnAttenteFrame2GrilleEFF_CREATION.Caption = "Création"
        ' The creation date is shown sixth at 60 pixels, the narrowest visible column that
        ' displays text. No DisplayFormat is set for it here, so the view's default DateTime
        ' rendering applies.
        colPortEnAttenteFrame2GrilleEFF_CREATION.FieldName = "EFF_CREATION"
        colPortEnAttenteFrame2GrilleEFF_CREATION.MinWidth = 60
        colPortEnAttenteFrame2GrilleEFF_CREATION.Name = "colPortEnAttenteFrame2GrilleEFF_CREATION"
        colPortEnAttenteFrame2GrilleEFF_CREATION.OptionsColumn.AllowEdit = False
        colPortEnAttenteFrame2GrilleEFF_CREATION.UnboundType = DevExpress.Data.UnboundColumnType.[DateTime]
        colPortEnAttenteFrame2GrilleEFF_CREATION.Visible = True
        colPortEnAttenteFrame2GrilleEFF_CREATION.VisibleIndex = 5
        colPortEnAttenteFrame2GrilleEFF_CREATION.Width = 60
        '
        'colPortEnAttenteFrame2GrilleEFF_AD1
        '
        colPortEnAttenteFrame2GrilleEFF_AD1.Caption = "EFF_AD1"
        ' EFF_AD1 opens the hidden group of four String columns that ends with EFF_VILLE. All four
        ' are excluded from the column chooser.
        colPortEnAttenteFrame2GrilleEFF_AD1.FieldName = "EFF_AD1"
        colPortEnAttenteFrame2GrilleEFF_AD1.Name = "colPortEnAttenteFrame2GrilleEFF_AD1"
        colPortEnAttenteFrame2GrilleEFF_AD1.OptionsColumn.AllowEdit = False
        colPortEnAttenteFrame2GrilleEFF_AD1.OptionsColumn.AllowFocus = False
        colPortEnAttenteFrame2GrilleEFF_AD1.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPortEnAttenteFrame2GrilleEFF_AD1.OptionsColumn.AllowIncrementalSearch = False
        colPortEnAttenteFrame2GrilleEFF_AD1.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPortEnAttenteFrame2GrilleEFF_AD1.OptionsColumn.AllowMove = False
        colPortEnAttenteFrame2GrilleEFF_AD1.OptionsColumn.AllowSize = False
        colPortEnAttenteFrame2GrilleEFF_AD1.OptionsColumn.FixedWidth = True
        colPortEnAttenteFrame2GrilleEFF_AD1.OptionsColumn.ReadOnly = True
        colPortEnAttenteFrame2GrilleEFF_AD1.OptionsColumn.ShowCaption = False
        colPortEnAttenteFrame2GrilleEFF_AD1.OptionsColumn.ShowInCustomizationForm = False
        colPortEnAttenteFrame2GrilleEFF_AD1.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colPortEnAttenteFrame2GrilleEFF_AD2
        '
        colPortEnAttenteFrame2GrilleEFF_AD2.Caption = "EFF_AD2"
        colPortEnAttenteFrame2GrilleEFF_AD2.FieldName = "EFF_AD2"
        colPortEnAttenteFrame2GrilleEFF_AD2.Name = "colPortEnAttenteFrame2GrilleEFF_AD2"
        colPortEnAttenteFrame2GrilleEFF_AD2.OptionsColumn.AllowEdit = False
        colPortEnAttenteFrame2GrilleEFF_AD2.OptionsColumn.AllowFocus = False
        colPortEnAttenteFrame2GrilleEFF_AD2.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPortEnAttenteFrame2GrilleEFF_AD2.OptionsColumn.AllowIncrementalSearch = False
        colPortEnAttenteFrame2GrilleEFF_AD2.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPortEnAttenteFrame2GrilleEFF_AD2.OptionsColumn.AllowMove = False
        colPortEnAttenteFrame2GrilleEFF_AD2.OptionsColumn.AllowSize = False
        colPortEnAttenteFrame2GrilleEFF_AD2.OptionsColumn.FixedWidth = True
        colPortEnAttenteFrame2GrilleEFF_AD2.OptionsColumn.ReadOnly = True
        colPortEnAttenteFrame2GrilleEFF_AD2.OptionsColumn.ShowCaption = False
        colPortEnAttenteFrame2GrilleEFF_AD2.OptionsColumn.ShowInCustomizationForm = False
        colPortEnAttenteFrame2GrilleEFF_AD2.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colPortEnAttenteFrame2GrilleEFF_CP
        '
        colPortEnAttenteFrame2GrilleEFF_CP.Caption = "EFF_CP"
        ' Typed as String like the rest of its group, so a value with a leading zero keeps every
        ' character.
        colPortEnAttenteFrame2GrilleEFF_CP.FieldName = "EFF_CP"
        colPortEnAttenteFrame2GrilleEFF_CP.Name = "colPortEnAttenteFrame2GrilleEFF_CP"
        colPortEnAttenteFrame2GrilleEFF_CP.OptionsColumn.AllowEdit = False
        colPortEnAttenteFrame2GrilleEFF_CP.OptionsColumn.AllowFocus = False
        colPortEnAttenteFrame2GrilleEFF_CP.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPortEnAttenteFrame2GrilleEFF_CP.OptionsColumn.AllowIncrementalSearch = False
        colPortEnAttenteFrame2GrilleEFF_CP.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPortEnAttenteFrame2GrilleEFF_CP.OptionsColumn.AllowMove = False
        colPortEnAttenteFrame2GrilleEFF_CP.OptionsColumn.AllowSize = False
        colPortEnAttenteFrame2GrilleEFF_CP.OptionsColumn.FixedWidth = True
        colPortEnAttenteFrame2GrilleEFF_CP.OptionsColumn.ReadOnly = True
        colPortEnAttenteFrame2GrilleEFF_CP.OptionsColumn.ShowCaption = False
        colPortEnAttenteFrame2GrilleEFF_CP.OptionsColumn.ShowInCustomizationForm = False
        colPortEnAttenteFrame2GrilleEFF_CP.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colPortEnAttenteFrame2GrilleEFF_VILLE
        '
        colPortEnAttenteFrame2GrilleEFF_VILLE.Caption = "EFF_VILLE"
        ' Closes the hidden group of four String columns. Values here can be read by code but
        ' never appear on screen.
        colPortEnAttenteFrame2GrilleEFF_VILLE.FieldName = "EFF_VILLE"
        colPortEnAttenteFrame2GrilleEFF_VILLE.Name = "colPortEnAttenteFrame2GrilleEFF_VILLE"
        colPortEnAttenteFrame2GrilleEFF_VILLE.OptionsColumn.AllowEdit = False
        colPortEnAttenteFrame2GrilleEFF_VILLE.OptionsColumn.AllowFocus = False
        colPortEnAttenteFrame2GrilleEFF_VILLE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPortEnAttenteFrame2GrilleEFF_VILLE.OptionsColumn.AllowIncrementalSearch = False
        colPortEnAttenteFrame2GrilleEFF_VILLE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPortEnAttenteFrame2GrilleEFF_VILLE.OptionsColumn.AllowMove = False
        colPortEnAttenteFrame2GrilleEFF_VILLE.OptionsColumn.AllowSize = False
        colPortEnAttenteFrame2GrilleEFF_VILLE.OptionsColumn.FixedWidth = True
        colPortEnAttenteFrame2GrilleEFF_VILLE.OptionsColumn.ReadOnly = True
        colPortEnAttenteFrame2GrilleEFF_VILLE.OptionsColumn.ShowCaption = False
        colPortEnAttenteFrame2GrilleEFF_VILLE.OptionsColumn.ShowInCustomizationForm = False
        colPortEnAttenteFrame2GrilleEFF_VILLE.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colPortEnAttenteFrame2GrilleSOC_CODE
        '
        colPortEnAttenteFrame2GrilleSOC_CODE.Caption = "SOC_CODE"
        ' Hidden Integer column. SOC_CODE, EFF_NUM, EFF_ACCEPT2 and CLI_RATING_INT are the
        ' Integer-typed hidden columns, so any code sort or filter on them compares numbers.
        colPortEnAttenteFrame2GrilleSOC_CODE.FieldName = "SOC_CODE"
        colPortEnAttenteFrame2GrilleSOC_CODE.Name = "colPortEnAttenteFrame2GrilleSOC_CODE"
        colPortEnAttenteFrame2GrilleSOC_CODE.OptionsColumn.AllowEdit = False
        colPortEnAttenteFrame2GrilleSOC_CODE.OptionsColumn.AllowFocus = False
        colPortEnAttenteFrame2GrilleSOC_CODE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPortEnAttenteFrame2GrilleSOC_CODE.OptionsColumn.AllowIncrementalSearch = False
        colPortEnAttenteFrame2GrilleSOC_CODE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPortEnAttenteFrame2GrilleSOC_CODE.OptionsColumn.AllowMove = False
        colPortEnAttenteFrame2GrilleSOC_CODE.OptionsColumn.AllowSize = False
        colPortEnAttenteFrame2GrilleSOC_CODE.OptionsColumn.FixedWidth = True
        colPortEnAttenteFrame2GrilleSOC_CODE.OptionsColumn.ReadOnly = True
        colPortEnAttenteFrame2GrilleSOC_CODE.OptionsColumn.ShowCaption = False
        colPortEnAttenteFrame2GrilleSOC_CODE.OptionsColumn.ShowInCustomizationForm = False
        colPortEnAttenteFrame2GrilleSOC_CODE.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        '
        'colPortEnAttenteFrame2GrilleEFF_ACCEPT2
        '
        colPortEnAttenteFrame2GrilleEFF_ACCEPT2.Caption = "EFF_ACCEPT2"
        ' Hidden and typed Integer like the visible EFF_ACCEPT. Changing that column's settings
        ' does not affect this one.
        colPortEnAttenteFrame2GrilleEFF_ACCEPT2.FieldName = "EFF_ACCEPT2"
        colPortEnAttenteFrame2GrilleEFF_ACCEPT2.Name = "colPortEnAttenteFrame2GrilleEFF_ACCEPT2"
        colPortEnAttenteFrame2GrilleEFF_ACCEPT2.OptionsColumn.AllowEdit = False
        colPortEnAttenteFrame2GrilleEFF_ACCEPT2.OptionsColumn.AllowFocus = False
        colPortEnAttenteFrame2GrilleEFF_ACCEPT2.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPortEnAttenteFrame2GrilleEFF_ACCEPT2.OptionsColumn.AllowIncrementalSearch = False
        colPortEnAttenteFrame2GrilleEFF_ACCEPT2.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPortEnAttenteFrame2GrilleEFF_ACCEPT2.OptionsColumn.AllowMove = False
        colPortEnAttenteFrame2GrilleEFF_ACCEPT2.OptionsColumn.AllowSize = False
        colPortEnAttenteFrame2GrilleEFF_ACCEPT2.OptionsColumn.FixedWidth = True
        colPortEnAttenteFrame2GrilleEFF_ACCEPT2.OptionsColumn.ReadOnly = True
        colPortEnAttenteFrame2GrilleEFF_ACCEPT2.OptionsColumn.ShowCaption = False
        colPortEnAttenteFrame2GrilleEFF_ACCEPT2.OptionsColumn.ShowInCustomizationForm = False
        colPortEnAttenteFrame2GrilleEFF_ACCEPT2.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        '
        'colPortEnAttenteFrame2GrilleEFF_SIREN
        '
        colPortEnAttenteFrame2GrilleEFF_SIREN.Caption = "EFF_SIREN"
        ' Hidden String column. Keeping it as text means its digits are never rounded or stripped.
        colPortEnAttenteFrame2GrilleEFF_SIREN.FieldName = "EFF_SIREN"
        colPortEnAttenteFrame2GrilleEFF_SIREN.Name = "colPortEnAttenteFrame2GrilleEFF_SIREN"
        colPortEnAttenteFrame2GrilleEFF_SIREN.OptionsColumn.AllowEdit = False
        colPortEnAttenteFrame2GrilleEFF_SIREN.OptionsColumn.AllowFocus = False
        colPortEnAttenteFrame2GrilleEFF_SIREN.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPortEnAttenteFrame2GrilleEFF_SIREN.OptionsColumn.AllowIncrementalSearch = False
        colPortEnAttenteFrame2GrilleEFF_SIREN.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPortEnAttenteFrame2GrilleEFF_SIREN.OptionsColumn.AllowMove = False
        colPortEnAttenteFrame2GrilleEFF_SIREN.OptionsColumn.AllowSize = False
        colPortEnAttenteFrame2GrilleEFF_SIREN.OptionsColumn.FixedWidth = True
        colPortEnAttenteFrame2GrilleEFF_SIREN.OptionsColumn.ReadOnly = True
        colPortEnAttenteFrame2GrilleEFF_SIREN.OptionsColumn.ShowCaption = False
        colPortEnAttenteFrame2GrilleEFF_SIREN.OptionsColumn.ShowInCustomizationForm = False
        colPortEnAttenteFrame2GrilleEFF_SIREN.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colPortEnAttenteFrame2GrilleEFF_REFTIREUR
        '
        colPortEnAttenteFrame2GrilleEFF_REFTIREUR.Caption = "EFF_REFTIREUR"
        ' Hidden String column, distinct from the visible EFF_REFTIRE. Both names must be kept
        ' straight when reading values by field name.
        colPortEnAttenteFrame2GrilleEFF_REFTIREUR.FieldName = "EFF_REFTIREUR"
        colPortEnAttenteFrame2GrilleEFF_REFTIREUR.Name = "colPortEnAttenteFrame2GrilleEFF_REFTIREUR"
        colPortEnAttenteFrame2GrilleEFF_REFTIREUR.OptionsColumn.AllowEdit = False
        colPortEnAttenteFrame2GrilleEFF_REFTIREUR.OptionsColumn.AllowFocus = False
        colPortEnAttenteFrame2GrilleEFF_REFTIREUR.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPortEnAttenteFrame2GrilleEFF_REFTIREUR.OptionsColumn.AllowIncrementalSearch = False
        colPortEnAttenteFrame2GrilleEFF_REFTIREUR.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPortEnAttenteFrame2GrilleEFF_REFTIREUR.OptionsColumn.AllowMove = False
        colPortEnAttenteFrame2GrilleEFF_REFTIREUR.OptionsColumn.AllowSize = False
        colPortEnAttenteFrame2GrilleEFF_REFTIREUR.OptionsColumn.FixedWidth = True
        colPortEnAttenteFrame2GrilleEFF_REFTIREUR.OptionsColumn.ReadOnly = True
        colPortEnAttenteFrame2GrilleEFF_REFTIREUR.OptionsColumn.ShowCaption = False
        colPortEnAttenteFrame2GrilleEFF_REFTIREUR.OptionsColumn.ShowInCustomizationForm = False
        colPortEnAttenteFrame2GrilleEFF_REFTIREUR.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colPortEnAttenteFrame2GrilleEFF_CLERIB
        '
        colPortEnAttenteFrame2GrilleEFF_CLERIB.Caption = "EFF_CLERIB"
        ' Last of the hidden EFF_ columns before the visible Tendance column. It is a String with
        ' the standard hidden-column options.
        colPortEnAttenteFrame2GrilleEFF_CLERIB.FieldName = "EFF_CLERIB"
        colPortEnAttenteFrame2GrilleEFF_CLERIB.Name = "colPortEnAttenteFrame2GrilleEFF_CLERIB"
        colPortEnAttenteFrame2GrilleEFF_CLERIB.OptionsColumn.AllowEdit = False
        colPortEnAttenteFrame2GrilleEFF_CLERIB.OptionsColumn.AllowFocus = False
        colPortEnAttenteFrame2GrilleEFF_CLERIB.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPortEnAttenteFrame2GrilleEFF_CLERIB.OptionsColumn.AllowIncrementalSearch = False
        colPortEnAttenteFrame2GrilleEFF_CLERIB.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPortEnAttenteFrame2GrilleEFF_CLERIB.OptionsColumn.AllowMove = False
        colPortEnAttenteFrame2GrilleEFF_CLERIB.OptionsColumn.AllowSize = False
        colPortEnAttenteFrame2GrilleEFF_CLERIB.OptionsColumn.FixedWidth = True
        colPortEnAttenteFrame2GrilleEFF_CLERIB.OptionsColumn.ReadOnly = True
        colPortEnAttenteFrame2GrilleEFF_CLERIB.OptionsColumn.ShowCaption = False
        colPortEnAttenteFrame2GrilleEFF_CLERIB.OptionsColumn.ShowInCustomizationForm = False
        colPortEnAttenteFrame2GrilleEFF_CLERIB.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colPortEnAttenteFrame2GrilleCLI_TENDANCE
        '
        colPortEnAttenteFrame2GrilleCLI_TENDANCE.Caption = "Tendance"
        ' The CLI_TENDANCE column has the caption "Tendance" but shows only a picture, because
        ' RIICBFrame2PortEnAttente_TENDANCE draws each stored code as an image.
        colPortEnAttenteFrame2GrilleCLI_TENDANCE.ColumnEdit = RIICBFrame2PortEnAttente_CLI_TENDANCE
        colPortEnAttenteFrame2GrilleCLI_TENDANCE.FieldName = "CLI_TENDANCE"
        colPortEnAttenteFrame2GrilleCLI_TENDANCE.MinWidth = 65
        colPortEnAttenteFrame2GrilleCLI_TENDANCE.Name = "colPortEnAttenteFrame2GrilleCLI_TENDANCE"
        colPortEnAttenteFrame2GrilleCLI_TENDANCE.OptionsColumn.AllowEdit = False
        ' AllowSize is False, and Width and MinWidth are both 65, so the trend column keeps a
        ' fixed size set by this routine.
        colPortEnAttenteFrame2GrilleCLI_TENDANCE.OptionsColumn.AllowSize = False
        ' Sorting compares the stored codes ("=", "+" and "-") rather than the display text. Every
        ' item's description is empty, so a display-text sort would treat all three as equal and
        ' could not group rows by trend.
        colPortEnAttenteFrame2GrilleCLI_TENDANCE.SortMode = DevExpress.XtraGrid.ColumnSortMode.Value
        colPortEnAttenteFrame2GrilleCLI_TENDANCE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colPortEnAttenteFrame2GrilleCLI_TENDANCE.Visible = True
        colPortEnAttenteFrame2GrilleCLI_TENDANCE.VisibleIndex = 10
        colPortEnAttenteFrame2GrilleCLI_TENDANCE.Width = 65
        '
        'RIICBFrame2PortEnAttente_CLI_TENDANCE
        '
        RIICBFrame2PortEnAttente_CLI_TENDANCE.AutoHeight = False
        RIICBFrame2PortEnAttente_CLI_TENDANCE.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        RIICBFrame2PortEnAttente_CLI_TENDANCE.CycleOnDblClick = False
        RIICBFrame2PortEnAttente_CLI_TENDANCE.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        ' Three items map each code to an image in icGrilles: "=" to 12, "+" to 10 and "-" to 11.
        ' The codes are one-character strings, matching the column's String type. A value padded
        ' with a space, such as " +", matches none of them.
        RIICBFrame2PortEnAttente_CLI_TENDANCE.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", "=", 12), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", "+", 10), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", "-", 11)})
        RIICBFrame2PortEnAttente_CLI_TENDANCE.LargeImages = gfrmMainForm.icGrilles
        RIICBFrame2PortEnAttente_CLI_TENDANCE.Name = "RIICBFrame2PortEnAttente_CLI_TENDANCE"
        ' The read-only, no-dropdown, no-cycle settings repeat those of the IMAGE item exactly;
        ' only the item list differs. The FORCAGE item further down uses the same set.
        RIICBFrame2PortEnAttente_CLI_TENDANCE.ReadOnly = True
        RIICBFrame2PortEnAttente_CLI_TENDANCE.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        RIICBFrame2PortEnAttente_CLI_TENDANCE.ShowPopupShadow = False
        RIICBFrame2PortEnAttente_CLI_TENDANCE.SmallImages = gfrmMainForm.icGrilles
        RIICBFrame2PortEnAttente_CLI_TENDANCE.UseCtrlScroll = False
        '
        'colPortEnAttenteFrame2GrilleCLI_RATING
        '
        colPortEnAttenteFrame2GrilleCLI_RATING.Caption = "Score"
        ' The rating column has the caption "Score" and is typed String, so its default order
        ' would be alphabetical.
        colPortEnAttenteFrame2GrilleCLI_RATING.FieldName = "CLI_RATING"
        colPortEnAttenteFrame2GrilleCLI_RATING.MinWidth = 55
        colPortEnAttenteFrame2GrilleCLI_RATING.Name = "colPortEnAttenteFrame2GrilleCLI_RATING"
        colPortEnAttenteFrame2GrilleCLI_RATING.OptionsColumn.AllowEdit = False
        colPortEnAttenteFrame2GrilleCLI_RATING.OptionsColumn.AllowSize = False
        ' With SortMode Custom, the order comes from a handler of the view's CustomColumnSort
        ' event, and none is attached here. The hidden Integer column CLI_RATING_INT sits beside
        ' it in the column list.
        colPortEnAttenteFrame2GrilleCLI_RATING.SortMode = DevExpress.XtraGrid.ColumnSortMode.Custom
        colPortEnAttenteFrame2GrilleCLI_RATING.UnboundType = DevExpress.Data.UnboundColumnType.String
        colPortEnAttenteFrame2GrilleCLI_RATING.Visible = True
        colPortEnAttenteFrame2GrilleCLI_RATING.VisibleIndex = 11
        ' Width 109 with AllowSize False fixes the column's starting size. MinWidth 55 only acts
        ' as a floor if automatic column sizing narrows it.
        colPortEnAttenteFrame2GrilleCLI_RATING.Width = 109
        '
        'colPortEnAttenteFrame2GrilleDATE_RATING
        '
        colPortEnAttenteFrame2GrilleDATE_RATING.Caption = "DATE_RATING"
        ' Hidden DateTime column placed between the score and its integer companion in the column
        ' list.
        colPortEnAttenteFrame2GrilleDATE_RATING.FieldName = "DATE_RATING"
        colPortEnAttenteFrame2GrilleDATE_RATING.Name = "colPortEnAttenteFrame2GrilleDATE_RATING"
        colPortEnAttenteFrame2GrilleDATE_RATING.OptionsColumn.AllowEdit = False
        colPortEnAttenteFrame2GrilleDATE_RATING.OptionsColumn.AllowFocus = False
        colPortEnAttenteFrame2GrilleDATE_RATING.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPortEnAttenteFrame2GrilleDATE_RATING.OptionsColumn.AllowIncrementalSearch = False
        colPortEnAttenteFrame2GrilleDATE_RATING.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPortEnAttenteFrame2GrilleDATE_RATING.OptionsColumn.AllowMove = False
        colPortEnAttenteFrame2GrilleDATE_RATING.OptionsColumn.AllowSize = False
        colPortEnAttenteFrame2GrilleDATE_RATING.OptionsColumn.FixedWidth = True
        colPortEnAttenteFrame2GrilleDATE_RATING.OptionsColumn.ReadOnly = True
        colPortEnAttenteFrame2GrilleDATE_RATING.OptionsColumn.ShowCaption = False
        colPortEnAttenteFrame2GrilleDATE_RATING.OptionsColumn.ShowInCustomizationForm = False
        colPortEnAttenteFrame2GrilleDATE_RATING.UnboundType = DevExpress.Data.UnboundColumnType.[DateTime]
        '
        'colPortEnAttenteFrame2GrilleCLI_RATING_INT
        '
        colPortEnAttenteFrame2GrilleCLI_RATING_INT.Caption = "CLI_RATING_INT"
        ' Hidden Integer column. Its Width of 83 only takes effect if code makes it visible.
        colPortEnAttenteFrame2GrilleCLI_RATING_INT.FieldName = "CLI_RATING_INT"
        colPortEnAttenteFrame2GrilleCLI_RATING_INT.Name = "colPortEnAttenteFrame2GrilleCLI_RATING_INT"
        colPortEnAttenteFrame2GrilleCLI_RATING_INT.OptionsColumn.AllowEdit = False
        colPortEnAttenteFrame2GrilleCLI_RATING_INT.OptionsColumn.AllowFocus = False
        colPortEnAttenteFrame2GrilleCLI_RATING_INT.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPortEnAttenteFrame2GrilleCLI_RATING_INT.OptionsColumn.AllowIncrementalSearch = False
        colPortEnAttenteFrame2GrilleCLI_RATING_INT.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPortEnAttenteFrame2GrilleCLI_RATING_INT.OptionsColumn.AllowMove = False
        colPortEnAttenteFrame2GrilleCLI_RATING_INT.OptionsColumn.AllowSize = False
        colPortEnAttenteFrame2GrilleCLI_RATING_INT.OptionsColumn.FixedWidth = True
        colPortEnAttenteFrame2GrilleCLI_RATING_INT.OptionsColumn.ReadOnly = True
        colPortEnAttenteFrame2GrilleCLI_RATING_INT.OptionsColumn.ShowCaption = False
        colPortEnAttenteFrame2GrilleCLI_RATING_INT.OptionsColumn.ShowInCustomizationForm = False
        colPortEnAttenteFrame2GrilleCLI_RATING_INT.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        colPortEnAttenteFrame2GrilleCLI_RATING_INT.Width = 83
        '
        'colPortEnAttenteFrame2GrilleCLI_COMMENTAIRE_RATING
        '
        colPortEnAttenteFrame2GrilleCLI_COMMENTAIRE_RATING.Caption = "CLI_COMMENTAIRE_RATING"
        ' Hidden String column following the integer rating, with the standard hidden-column
        ' options.
        colPortEnAttenteFrame2GrilleCLI_COMMENTAIRE_RATING.FieldName = "CLI_COMMENTAIRE_RATING"
        colPortEnAttenteFrame2GrilleCLI_COMMENTAIRE_RATING.Name = "colPortEnAttenteFrame2GrilleCLI_COMMENTAIRE_RATING"
        colPortEnAttenteFrame2GrilleCLI_COMMENTAIRE_RATING.OptionsColumn.AllowEdit = False
        colPortEnAttenteFrame2GrilleCLI_COMMENTAIRE_RATING.OptionsColumn.AllowFocus = False
        colPortEnAttenteFrame2GrilleCLI_COMMENTAIRE_RATING.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPortEnAttenteFrame2GrilleCLI_COMMENTAIRE_RATING.OptionsColumn.AllowIncrementalSearch = False
        colPortEnAttenteFrame2GrilleCLI_COMMENTAIRE_RATING.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPortEnAttenteFrame2GrilleCLI_COMMENTAIRE_RATING.OptionsColumn.AllowMove = False
        colPortEnAttenteFrame2GrilleCLI_COMMENTAIRE_RATING.OptionsColumn.AllowSize = False
        colPortEnAttenteFrame2GrilleCLI_COMMENTAIRE_RATING.OptionsColumn.FixedWidth = True
        colPortEnAttenteFrame2GrilleCLI_COMMENTAIRE_RATING.OptionsColumn.ReadOnly = True
        colPortEnAttenteFrame2GrilleCLI_COMMENTAIRE_RATING.OptionsColumn.ShowCaption = False
        colPortEnAttenteFrame2GrilleCLI_COMMENTAIRE_RATING.OptionsColumn.ShowInCustomizationForm = False
        colPortEnAttenteFrame2GrilleCLI_COMMENTAIRE_RATING.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE1
        '
        colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE1.Caption = "CLI_DATE_ANTERIEURE1"
        ' First of the five hidden date/score pairs: the date is DateTime and the score that
        ' follows is String. The pairs differ only in FieldName, Name and the trailing digit, so
        ' any change to the options must be repeated in all ten blocks.
        colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE1.FieldName = "CLI_DATE_ANTERIEURE1"
        colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE1.Name = "colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE1"
        colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE1.OptionsColumn.AllowEdit = False
        colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE1.OptionsColumn.AllowFocus = False
        colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE1.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE1.OptionsColumn.AllowIncrementalSearch = False
        colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE1.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE1.OptionsColumn.AllowMove = False
        colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE1.OptionsColumn.AllowSize = False
        colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE1.OptionsColumn.FixedWidth = True
        colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE1.OptionsColumn.ReadOnly = True
        colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE1.OptionsColumn.ShowCaption = False
        colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE1.OptionsColumn.ShowInCustomizationForm = False
        colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE1.UnboundType = DevExpress.Data.UnboundColumnType.[DateTime]
        '
        'colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE1
        '
        colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE1.Caption = "CLI_COTE_ANTERIEURE1"
        ' Score for pair 1, typed String like every score in the five pairs.
        colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE1.FieldName = "CLI_COTE_ANTERIEURE1"
        colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE1.Name = "colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE1"
        colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE1.OptionsColumn.AllowEdit = False
        colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE1.OptionsColumn.AllowFocus = False
        colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE1.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE1.OptionsColumn.AllowIncrementalSearch = False
        colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE1.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE1.OptionsColumn.AllowMove = False
        colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE1.OptionsColumn.AllowSize = False
        colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE1.OptionsColumn.FixedWidth = True
        colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE1.OptionsColumn.ReadOnly = True
        colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE1.OptionsColumn.ShowCaption = False
        colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE1.OptionsColumn.ShowInCustomizationForm = False
        colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE1.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE2
        '
        colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE2.Caption = "CLI_DATE_ANTERIEURE2"
        ' Date for pair 2, DateTime, with the same hidden-column options as pair 1.
        colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE2.FieldName = "CLI_DATE_ANTERIEURE2"
        colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE2.Name = "colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE2"
        colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE2.OptionsColumn.AllowEdit = False
        colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE2.OptionsColumn.AllowFocus = False
        colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE2.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE2.OptionsColumn.AllowIncrementalSearch = False
        colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE2.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE2.OptionsColumn.AllowMove = False
        colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE2.OptionsColumn.AllowSize = False
        colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE2.OptionsColumn.FixedWidth = True
        colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE2.OptionsColumn.ReadOnly = True
        colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE2.OptionsColumn.ShowCaption = False
        colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE2.OptionsColumn.ShowInCustomizationForm = False
        colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE2.UnboundType = DevExpress.Data.UnboundColumnType.[DateTime]
        '
        'colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE2
        '
        colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE2.Caption = "CLI_COTE_ANTERIEURE2"
        colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE2.FieldName = "CLI_COTE_ANTERIEURE2"
        colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE2.Name = "colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE2"
        colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE2.OptionsColumn.AllowEdit = False
        colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE2.OptionsColumn.AllowFocus = False
        colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE2.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE2.OptionsColumn.AllowIncrementalSearch = False
        colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE2.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE2.OptionsColumn.AllowMove = False
        colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE2.OptionsColumn.AllowSize = False
        colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE2.OptionsColumn.FixedWidth = True
        colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE2.OptionsColumn.ReadOnly = True
        colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE2.OptionsColumn.ShowCaption = False
        colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE2.OptionsColumn.ShowInCustomizationForm = False
        colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE2.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE3
        '
        colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE3.Caption = "CLI_DATE_ANTERIEURE3"
        ' Date for pair 3. The middle pair follows exactly the same pattern as the others.
        colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE3.FieldName = "CLI_DATE_ANTERIEURE3"
        colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE3.Name = "colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE3"
        colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE3.OptionsColumn.AllowEdit = False
        colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE3.OptionsColumn.AllowFocus = False
        colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE3.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE3.OptionsColumn.AllowIncrementalSearch = False
        colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE3.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE3.OptionsColumn.AllowMove = False
        colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE3.OptionsColumn.AllowSize = False
        colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE3.OptionsColumn.FixedWidth = True
        colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE3.OptionsColumn.ReadOnly = True
        colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE3.OptionsColumn.ShowCaption = False
        colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE3.OptionsColumn.ShowInCustomizationForm = False
        colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE3.UnboundType = DevExpress.Data.UnboundColumnType.[DateTime]
        '
        'colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE3
        '
        colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE3.Caption = "CLI_COTE_ANTERIEURE3"
        colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE3.FieldName = "CLI_COTE_ANTERIEURE3"
        colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE3.Name = "colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE3"
        colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE3.OptionsColumn.AllowEdit = False
        colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE3.OptionsColumn.AllowFocus = False
        colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE3.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE3.OptionsColumn.AllowIncrementalSearch = False
        colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE3.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE3.OptionsColumn.AllowMove = False
        colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE3.OptionsColumn.AllowSize = False
        colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE3.OptionsColumn.FixedWidth = True
        colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE3.OptionsColumn.ReadOnly = True
        colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE3.OptionsColumn.ShowCaption = False
        colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE3.OptionsColumn.ShowInCustomizationForm = False
        colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE3.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE4
        '
        colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE4.Caption = "CLI_DATE_ANTERIEURE4"
        ' Date for pair 4, hidden and DateTime.
        colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE4.FieldName = "CLI_DATE_ANTERIEURE4"
        colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE4.Name = "colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE4"
        colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE4.OptionsColumn.AllowEdit = False
        colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE4.OptionsColumn.AllowFocus = False
        colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE4.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE4.OptionsColumn.AllowIncrementalSearch = False
        colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE4.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE4.OptionsColumn.AllowMove = False
        colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE4.OptionsColumn.AllowSize = False
        colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE4.OptionsColumn.FixedWidth = True
        colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE4.OptionsColumn.ReadOnly = True
        colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE4.OptionsColumn.ShowCaption = False
        colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE4.OptionsColumn.ShowInCustomizationForm = False
        colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE4.UnboundType = DevExpress.Data.UnboundColumnType.[DateTime]
        '
        'colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE4
        '
        colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE4.Caption = "CLI_COTE_ANTERIEURE4"
        colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE4.FieldName = "CLI_COTE_ANTERIEURE4"
        colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE4.Name = "colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE4"
        colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE4.OptionsColumn.AllowEdit = False
        colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE4.OptionsColumn.AllowFocus = False
        colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE4.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE4.OptionsColumn.AllowIncrementalSearch = False
        colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE4.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE4.OptionsColumn.AllowMove = False
        colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE4.OptionsColumn.AllowSize = False
        colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE4.OptionsColumn.FixedWidth = True
        colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE4.OptionsColumn.ReadOnly = True
        colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE4.OptionsColumn.ShowCaption = False
        colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE4.OptionsColumn.ShowInCustomizationForm = False
        colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE4.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE5
        '
        colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE5.Caption = "CLI_DATE_ANTERIEURE5"
        ' Date for pair 5, the last pair. Its score follows, and then the visible FORCAGE column.
        colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE5.FieldName = "CLI_DATE_ANTERIEURE5"
        colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE5.Name = "colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE5"
        colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE5.OptionsColumn.AllowEdit = False
        colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE5.OptionsColumn.AllowFocus = False
        colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE5.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE5.OptionsColumn.AllowIncrementalSearch = False
        colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE5.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE5.OptionsColumn.AllowMove = False
        colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE5.OptionsColumn.AllowSize = False
        colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE5.OptionsColumn.FixedWidth = True
        colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE5.OptionsColumn.ReadOnly = True
        colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE5.OptionsColumn.ShowCaption = False
        colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE5.OptionsColumn.ShowInCustomizationForm = False
        colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE5.UnboundType = DevExpress.Data.UnboundColumnType.[DateTime]
        '
        'colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE5
        '
        colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE5.Caption = "CLI_COTE_ANTERIEURE5"
        ' Score for pair 5, the final String of the five-pair series.
        colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE5.FieldName = "CLI_COTE_ANTERIEURE5"
        colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE5.Name = "colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE5"
        colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE5.OptionsColumn.AllowEdit = False
        colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE5.OptionsColumn.AllowFocus = False
        colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE5.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE5.OptionsColumn.AllowIncrementalSearch = False
        colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE5.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE5.OptionsColumn.AllowMove = False
        colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE5.OptionsColumn.AllowSize = False
        colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE5.OptionsColumn.FixedWidth = True
        colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE5.OptionsColumn.ReadOnly = True
        colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE5.OptionsColumn.ShowCaption = False
        colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE5.OptionsColumn.ShowInCustomizationForm = False
        colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE5.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colPortEnAttenteFrame2GrilleFORCAGE
        '
        colPortEnAttenteFrame2GrilleFORCAGE.ColumnEdit = RIICBFrame2PortEnAttente_FORCAGE
        ' FORCAGE is the second visible column (index 1), right after IMAGE. Its header shows
        ' entry 5 of the view's Images with no caption, the same index the repository item uses
        ' for the value "1".
        colPortEnAttenteFrame2GrilleFORCAGE.FieldName = "FORCAGE"
        colPortEnAttenteFrame2GrilleFORCAGE.ImageAlignment = System.Drawing.StringAlignment.Center
        colPortEnAttenteFrame2GrilleFORCAGE.ImageIndex = 5
        ' MinWidth and Width are both 30, and AllowSize is off, leaving just enough room for a
        ' centred image. It is the narrowest visible column.
        colPortEnAttenteFrame2GrilleFORCAGE.MinWidth = 30
        colPortEnAttenteFrame2GrilleFORCAGE.Name = "colPortEnAttenteFrame2GrilleFORCAGE"
        colPortEnAttenteFrame2GrilleFORCAGE.OptionsColumn.AllowEdit = False
        colPortEnAttenteFrame2GrilleFORCAGE.OptionsColumn.AllowSize = False
        colPortEnAttenteFrame2GrilleFORCAGE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colPortEnAttenteFrame2GrilleFORCAGE.Visible = True
        colPortEnAttenteFrame2GrilleFORCAGE.VisibleIndex = 1
        colPortEnAttenteFrame2GrilleFORCAGE.Width = 30
        '
        'RIICBFrame2PortEnAttente_FORCAGE
        '
        RIICBFrame2PortEnAttente_FORCAGE.AutoHeight = False
        RIICBFrame2PortEnAttente_FORCAGE.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        RIICBFrame2PortEnAttente_FORCAGE.CycleOnDblClick = False
        RIICBFrame2PortEnAttente_FORCAGE.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        ' Value "0" shows entry 6 and value "1" shows entry 5. With the String column type, a cell
        ' must carry those exact strings; an empty value or "2" matches no item.
        RIICBFrame2PortEnAttente_FORCAGE.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", "0", 6), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", "1", 5)})
        RIICBFrame2PortEnAttente_FORCAGE.LargeImages = gfrmMainForm.icGrilles
        RIICBFrame2PortEnAttente_FORCAGE.Name = "RIICBFrame2PortEnAttente_FORCAGE"
        RIICBFrame2PortEnAttente_FORCAGE.ReadOnly = True
        RIICBFrame2PortEnAttente_FORCAGE.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        RIICBFrame2PortEnAttente_FORCAGE.ShowPopupShadow = False
        RIICBFrame2PortEnAttente_FORCAGE.SmallImages = gfrmMainForm.icGrilles
        RIICBFrame2PortEnAttente_FORCAGE.UseCtrlScroll = False
        '
        'colPortEnAttenteFrame2GrilleFORCAGE_PROFIL
        '
        colPortEnAttenteFrame2GrilleFORCAGE_PROFIL.Caption = "FORCAGE_PROFIL"
        ' FORCAGE_PROFIL begins the hidden group of four. The profile columns are String and the
        ' date columns DateTime.
        colPortEnAttenteFrame2GrilleFORCAGE_PROFIL.FieldName = "FORCAGE_PROFIL"
        colPortEnAttenteFrame2GrilleFORCAGE_PROFIL.Name = "colPortEnAttenteFrame2GrilleFORCAGE_PROFIL"
        colPortEnAttenteFrame2GrilleFORCAGE_PROFIL.OptionsColumn.AllowEdit = False
        colPortEnAttenteFrame2GrilleFORCAGE_PROFIL.OptionsColumn.AllowFocus = False
        colPortEnAttenteFrame2GrilleFORCAGE_PROFIL.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPortEnAttenteFrame2GrilleFORCAGE_PROFIL.OptionsColumn.AllowIncrementalSearch = False
        colPortEnAttenteFrame2GrilleFORCAGE_PROFIL.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPortEnAttenteFrame2GrilleFORCAGE_PROFIL.OptionsColumn.AllowMove = False
        colPortEnAttenteFrame2GrilleFORCAGE_PROFIL.OptionsColumn.AllowSize = False
        colPortEnAttenteFrame2GrilleFORCAGE_PROFIL.OptionsColumn.FixedWidth = True
        colPortEnAttenteFrame2GrilleFORCAGE_PROFIL.OptionsColumn.ReadOnly = True
        colPortEnAttenteFrame2GrilleFORCAGE_PROFIL.OptionsColumn.ShowCaption = False
        colPortEnAttenteFrame2GrilleFORCAGE_PROFIL.OptionsColumn.ShowInCustomizationForm = False
        colPortEnAttenteFrame2GrilleFORCAGE_PROFIL.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colPortEnAttenteFrame2GrilleFORCAGE_DATE
        '
        colPortEnAttenteFrame2GrilleFORCAGE_DATE.Caption = "FORCAGE_DATE"
        ' Hidden DateTime column, paired with FORCAGE_PROFIL above.
        colPortEnAttenteFrame2GrilleFORCAGE_DATE.FieldName = "FORCAGE_DATE"
        colPortEnAttenteFrame2GrilleFORCAGE_DATE.Name = "colPortEnAttenteFrame2GrilleFORCAGE_DATE"
        colPortEnAttenteFrame2GrilleFORCAGE_DATE.OptionsColumn.AllowEdit = False
        colPortEnAttenteFrame2GrilleFORCAGE_DATE.OptionsColumn.AllowFocus = False
        colPortEnAttenteFrame2GrilleFORCAGE_DATE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPortEnAttenteFrame2GrilleFORCAGE_DATE.OptionsColumn.AllowIncrementalSearch = False
        colPortEnAttenteFrame2GrilleFORCAGE_DATE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPortEnAttenteFrame2GrilleFORCAGE_DATE.OptionsColumn.AllowMove = False
        colPortEnAttenteFrame2GrilleFORCAGE_DATE.OptionsColumn.AllowSize = False
        colPortEnAttenteFrame2GrilleFORCAGE_DATE.OptionsColumn.FixedWidth = True
        colPortEnAttenteFrame2GrilleFORCAGE_DATE.OptionsColumn.ReadOnly = True
        colPortEnAttenteFrame2GrilleFORCAGE_DATE.OptionsColumn.ShowCaption = False
        colPortEnAttenteFrame2GrilleFORCAGE_DATE.OptionsColumn.ShowInCustomizationForm = False
        colPortEnAttenteFrame2GrilleFORCAGE_DATE.UnboundType = DevExpress.Data.UnboundColumnType.[DateTime]
        '
        'colPortEnAttenteFrame2GrilleFORCAGE_PROFIL_VALID
        '
        colPortEnAttenteFrame2GrilleFORCAGE_PROFIL_VALID.Caption = "FORCAGE_PROFIL_VALID"
        ' Hidden String column, the _VALID counterpart of FORCAGE_PROFIL.
        colPortEnAttenteFrame2GrilleFORCAGE_PROFIL_VALID.FieldName = "FORCAGE_PROFIL_VALID"
        colPortEnAttenteFrame2GrilleFORCAGE_PROFIL_VALID.Name = "colPortEnAttenteFrame2GrilleFORCAGE_PROFIL_VALID"
        colPortEnAttenteFrame2GrilleFORCAGE_PROFIL_VALID.OptionsColumn.AllowEdit = False
        colPortEnAttenteFrame2GrilleFORCAGE_PROFIL_VALID.OptionsColumn.AllowFocus = False
        colPortEnAttenteFrame2GrilleFORCAGE_PROFIL_VALID.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPortEnAttenteFrame2GrilleFORCAGE_PROFIL_VALID.OptionsColumn.AllowIncrementalSearch = False
        colPortEnAttenteFrame2GrilleFORCAGE_PROFIL_VALID.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPortEnAttenteFrame2GrilleFORCAGE_PROFIL_VALID.OptionsColumn.AllowMove = False
        colPortEnAttenteFrame2GrilleFORCAGE_PROFIL_VALID.OptionsColumn.AllowSize = False
        colPortEnAttenteFrame2GrilleFORCAGE_PROFIL_VALID.OptionsColumn.FixedWidth = True
        colPortEnAttenteFrame2GrilleFORCAGE_PROFIL_VALID.OptionsColumn.ReadOnly = True
        colPortEnAttenteFrame2GrilleFORCAGE_PROFIL_VALID.OptionsColumn.ShowCaption = False
        colPortEnAttenteFrame2GrilleFORCAGE_PROFIL_VALID.OptionsColumn.ShowInCustomizationForm = False
        colPortEnAttenteFrame2GrilleFORCAGE_PROFIL_VALID.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colPortEnAttenteFrame2GrilleFORCAGE_DATE_VALID
        '
        colPortEnAttenteFrame2GrilleFORCAGE_DATE_VALID.Caption = "FORCAGE_DATE_VALID"
        ' Hidden DateTime column, the _VALID counterpart of FORCAGE_DATE and the last entry of the
        ' Columns list.
        colPortEnAttenteFrame2GrilleFORCAGE_DATE_VALID.FieldName = "FORCAGE_DATE_VALID"
        colPortEnAttenteFrame2GrilleFORCAGE_DATE_VALID.Name = "colPortEnAttenteFrame2GrilleFORCAGE_DATE_VALID"
        colPortEnAttenteFrame2GrilleFORCAGE_DATE_VALID.OptionsColumn.AllowEdit = False
        colPortEnAttenteFrame2GrilleFORCAGE_DATE_VALID.OptionsColumn.AllowFocus = False
        colPortEnAttenteFrame2GrilleFORCAGE_DATE_VALID.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPortEnAttenteFrame2GrilleFORCAGE_DATE_VALID.OptionsColumn.AllowIncrementalSearch = False
        colPortEnAttenteFrame2GrilleFORCAGE_DATE_VALID.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPortEnAttenteFrame2GrilleFORCAGE_DATE_VALID.OptionsColumn.AllowMove = False
        colPortEnAttenteFrame2GrilleFORCAGE_DATE_VALID.OptionsColumn.AllowSize = False
        colPortEnAttenteFrame2GrilleFORCAGE_DATE_VALID.OptionsColumn.FixedWidth = True
        colPortEnAttenteFrame2GrilleFORCAGE_DATE_VALID.OptionsColumn.ReadOnly = True
        colPortEnAttenteFrame2GrilleFORCAGE_DATE_VALID.OptionsColumn.ShowCaption = False
        colPortEnAttenteFrame2GrilleFORCAGE_DATE_VALID.OptionsColumn.ShowInCustomizationForm = False
        colPortEnAttenteFrame2GrilleFORCAGE_DATE_VALID.UnboundType = DevExpress.Data.UnboundColumnType.[DateTime]
        '
        'FRAME 2
        '
        gfrmMainForm.kpFrame2_11.Controls.Add(gcFrame2PortEnAttente)
        ' EndInit runs on the control, then the view, then each repository item, in the same order
        ' as the BeginInit calls.
        CType(gcFrame2PortEnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame2PortEnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RIICBFrame2PortEnAttente_IMAGE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RIICBFrame2PortEnAttente_CLI_TENDANCE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RIICBFrame2PortEnAttente_FORCAGE, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) forces an immediate layout pass, so the Fill-docked grid takes its
        ' size from kpFrame2_11 straight away rather than at the next layout event.
        gfrmMainForm.kpFrame2_11.ResumeLayout(True)

    End Sub

#End Region

End Module
