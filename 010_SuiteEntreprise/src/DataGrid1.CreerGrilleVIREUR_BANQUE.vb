' Builds a read-only DevExpress grid that lists banks and docks it into the main form's
' kpFrame2_33 panel. CreerGrilleVIREUR_BANQUE creates a GridControl, its GridView, nine columns
' and an image-combo editor, then wires them together and adds the grid to the panel. The grid,
' view and most columns are module-level fields assigned here, so other code in DataGrid1 reaches
' the grid through them. The main form must already exist with kpFrame2_33, cmsGCFrame2 and
' icGrilles set up before the method runs. Each call builds a new set of objects and adds another
' grid to the panel.
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils
Imports DevExpress.XtraPrinting

Partial Module DataGrid1

    '*******************************
    'Création du contrôle VIREUR_BANQUE
    '*******************************
    '-------------
    'Grille VIREUR_BANQUE
    '-------------


#Region "VIREUR_BANQUE"

    ''' <summary>
    ''' Declared WithEvents so that Handles clauses elsewhere attach to it; when the sub assigns a
    ''' new instance, VB moves those handlers to the new object.
    ''' </summary>
    Friend WithEvents colVirEuroBanquesFrame2GrilleID_BANQUE As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Also WithEvents, so handlers follow the instance assigned in CreerGrilleVIREUR_BANQUE rather
    ''' than any earlier one.
    ''' </summary>
    Friend WithEvents colVirEuroBanquesFrame2GrilleIMAGE As DevExpress.XtraGrid.Columns.GridColumn

#End Region

    ''' <summary>
    ''' Configuration runs between BeginInit and EndInit, inside SuspendLayout and ResumeLayout, so
    ''' the grid only applies its settings and lays itself out once everything is set.
    ''' </summary>
    Friend Sub CreerGrilleVIREUR_BANQUE()

        ' Every object is created first because the later steps refer to each other. The view
        ' names the columns, the column names the editor and the grid names the view.
        gcFrame2VirEuroBanques = New DevExpress.XtraGrid.GridControl
        gvFrame2VirEuroBanques = New DevExpress.XtraGrid.Views.Grid.GridView
        colVirEuroBanquesFrame2GrilleID_BANQUE = New DevExpress.XtraGrid.Columns.GridColumn
        colVirEuroBanquesFrame2GrilleIMAGE = New DevExpress.XtraGrid.Columns.GridColumn
        ' In-place editor for the IMAGE column. It draws a picture from the cell's value instead
        ' of text.
        RIICBVirEuroBanquesFrame2Grille_IMAGE = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        colVirEuroBanquesFrame2GrilleBQE_NOM = New DevExpress.XtraGrid.Columns.GridColumn
        colVirEuroBanquesFrame2GrilleBQE_PAYS = New DevExpress.XtraGrid.Columns.GridColumn
        colVirEuroBanquesFrame2GrilleBQE_CODEPAYS = New DevExpress.XtraGrid.Columns.GridColumn
        colVirEuroBanquesFrame2GrilleBQE_AD1 = New DevExpress.XtraGrid.Columns.GridColumn
        colVirEuroBanquesFrame2GrilleBQE_AD2 = New DevExpress.XtraGrid.Columns.GridColumn
        colVirEuroBanquesFrame2GrilleBQE_AD3 = New DevExpress.XtraGrid.Columns.GridColumn
        colVirEuroBanquesFrame2GrilleBQE_BIC = New DevExpress.XtraGrid.Columns.GridColumn

        ' ISupportInitialize lets the grid, view and editor hold back property changes until
        ' EndInit, so settings such as SortInfo do not take effect piece by piece.
        CType(gcFrame2VirEuroBanques, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2VirEuroBanques, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RIICBVirEuroBanquesFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Stops the panel from laying out its children while the grid is added. ResumeLayout at
        ' the end undoes this.
        gfrmMainForm.kpFrame2_33.SuspendLayout()
        '
        'gcFrame2VirEuroBanques
        '
        gcFrame2VirEuroBanques.ContextMenuStrip = gfrmMainForm.cmsGCFrame2
        ' With Fill docking, the panel's client area sets the grid's bounds, so Location and Size
        ' below are only starting values.
        gcFrame2VirEuroBanques.Dock = DockStyle.Fill
        gcFrame2VirEuroBanques.Location = New Point(0, 0)
        ' MainView decides which view the grid shows. The same view is also added to
        ' ViewCollection and pointed back at this grid, so both sides agree.
        gcFrame2VirEuroBanques.MainView = gvFrame2VirEuroBanques
        gcFrame2VirEuroBanques.Margin = New Padding(0)
        gcFrame2VirEuroBanques.Name = "gcFrame2VirEuroBanques"
        ' The editor is registered in the grid's RepositoryItems, which makes it owned by this
        ' grid and usable as the IMAGE column's ColumnEdit.
        gcFrame2VirEuroBanques.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {RIICBVirEuroBanquesFrame2Grille_IMAGE})
        gcFrame2VirEuroBanques.Size = New System.Drawing.Size(1042, 326)
        gcFrame2VirEuroBanques.TabIndex = 5
        ' The grid has one view, this GridView.
        gcFrame2VirEuroBanques.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2VirEuroBanques})
        '
        'gvFrame2VirEuroBanques
        '
        gvFrame2VirEuroBanques.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' Column order here only sets the collection order. Display order comes from each column's
        ' VisibleIndex, and columns that are never made Visible stay hidden.
        gvFrame2VirEuroBanques.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colVirEuroBanquesFrame2GrilleID_BANQUE, colVirEuroBanquesFrame2GrilleIMAGE, colVirEuroBanquesFrame2GrilleBQE_NOM, colVirEuroBanquesFrame2GrilleBQE_PAYS, colVirEuroBanquesFrame2GrilleBQE_CODEPAYS, colVirEuroBanquesFrame2GrilleBQE_AD1, colVirEuroBanquesFrame2GrilleBQE_AD2, colVirEuroBanquesFrame2GrilleBQE_AD3, colVirEuroBanquesFrame2GrilleBQE_BIC})
        gvFrame2VirEuroBanques.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        gvFrame2VirEuroBanques.GridControl = gcFrame2VirEuroBanques
        ' Shared image list. Column header images use its indexes, such as ImageIndex 3 on the
        ' IMAGE column.
        gvFrame2VirEuroBanques.Images = gfrmMainForm.icGrilles
        gvFrame2VirEuroBanques.Name = "gvFrame2VirEuroBanques"
        gvFrame2VirEuroBanques.NewItemRowText = "Aucun élément n'est sélectionné"
        ' Type-to-search on the focused column is on for the view. The hidden columns switch it
        ' off for themselves.
        gvFrame2VirEuroBanques.OptionsBehavior.AllowIncrementalSearch = True
        ' With Editable off, the grid only displays and selects. This matches AllowEdit False on
        ' every column and ReadOnly on the image editor.
        gvFrame2VirEuroBanques.OptionsBehavior.Editable = False
        ' Saved layouts carry this version string, and the view compares it when a layout is
        ' restored.
        gvFrame2VirEuroBanques.OptionsLayout.LayoutVersion = "1"
        gvFrame2VirEuroBanques.OptionsSelection.EnableAppearanceFocusedCell = False
        ' Several rows can be selected at once, so code that reads the selection has to handle
        ' more than one row.
        gvFrame2VirEuroBanques.OptionsSelection.MultiSelect = True
        gvFrame2VirEuroBanques.OptionsView.ShowGroupPanel = False
        gvFrame2VirEuroBanques.OptionsView.ShowIndicator = False
        gvFrame2VirEuroBanques.OptionsCustomization.AllowFilter = False
        gvFrame2VirEuroBanques.PaintStyleName = "Skin"
        ' Rows are sorted by bank name, ascending, as soon as data is bound.
        gvFrame2VirEuroBanques.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colVirEuroBanquesFrame2GrilleBQE_NOM, DevExpress.Data.ColumnSortOrder.Ascending)})
        gvFrame2VirEuroBanques.ViewCaption = "Portefeuille"
        '
        'colVirEuroBanquesFrame2GrilleID_BANQUE
        '
        colVirEuroBanquesFrame2GrilleID_BANQUE.Caption = "ID_BANQUE"
        ' Not visible, so the row's ID_BANQUE is carried in the view without being shown.
        colVirEuroBanquesFrame2GrilleID_BANQUE.FieldName = "ID_BANQUE"
        colVirEuroBanquesFrame2GrilleID_BANQUE.Name = "colVirEuroBanquesFrame2GrilleID_BANQUE"
        colVirEuroBanquesFrame2GrilleID_BANQUE.OptionsColumn.AllowEdit = False
        colVirEuroBanquesFrame2GrilleID_BANQUE.OptionsColumn.AllowFocus = False
        colVirEuroBanquesFrame2GrilleID_BANQUE.OptionsColumn.AllowGroup = DefaultBoolean.False
        colVirEuroBanquesFrame2GrilleID_BANQUE.OptionsColumn.AllowIncrementalSearch = False
        colVirEuroBanquesFrame2GrilleID_BANQUE.OptionsColumn.AllowMerge = DefaultBoolean.False
        colVirEuroBanquesFrame2GrilleID_BANQUE.OptionsColumn.AllowMove = False
        colVirEuroBanquesFrame2GrilleID_BANQUE.OptionsColumn.AllowSize = False
        colVirEuroBanquesFrame2GrilleID_BANQUE.OptionsColumn.FixedWidth = True
        colVirEuroBanquesFrame2GrilleID_BANQUE.OptionsColumn.ReadOnly = True
        ' Hidden columns also lose their header caption, move, size and search options, so users
        ' cannot bring them up or change them.
        colVirEuroBanquesFrame2GrilleID_BANQUE.OptionsColumn.ShowCaption = False
        ' Kept out of the column chooser, so users cannot unhide the column.
        colVirEuroBanquesFrame2GrilleID_BANQUE.OptionsColumn.ShowInCustomizationForm = False
        ' UnboundType makes this an unbound Integer column, so its cell values are handled as
        ' integers.
        colVirEuroBanquesFrame2GrilleID_BANQUE.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        '
        'colVirEuroBanquesFrame2GrilleIMAGE
        '
        colVirEuroBanquesFrame2GrilleIMAGE.ColumnEdit = RIICBVirEuroBanquesFrame2Grille_IMAGE
        colVirEuroBanquesFrame2GrilleIMAGE.FieldName = "IMAGE"
        colVirEuroBanquesFrame2GrilleIMAGE.ImageAlignment = StringAlignment.Center
        ' Header image index 3 from icGrilles. It is centred by ImageAlignment and has no caption
        ' text.
        colVirEuroBanquesFrame2GrilleIMAGE.ImageIndex = 3
        colVirEuroBanquesFrame2GrilleIMAGE.MinWidth = 50
        colVirEuroBanquesFrame2GrilleIMAGE.Name = "colVirEuroBanquesFrame2GrilleIMAGE"
        colVirEuroBanquesFrame2GrilleIMAGE.OptionsColumn.AllowEdit = False
        ' Width is locked at 50, equal to MinWidth, so users cannot resize the picture column.
        colVirEuroBanquesFrame2GrilleIMAGE.OptionsColumn.AllowSize = False
        ' Integer values are what the image combo matches against its items. For example, a value
        ' of 0 picks the single item below.
        colVirEuroBanquesFrame2GrilleIMAGE.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        colVirEuroBanquesFrame2GrilleIMAGE.Visible = True
        colVirEuroBanquesFrame2GrilleIMAGE.VisibleIndex = 0
        colVirEuroBanquesFrame2GrilleIMAGE.Width = 50
        '
        'RIICBVirEuroBanquesFrame2Grille_IMAGE
        '
        RIICBVirEuroBanquesFrame2Grille_IMAGE.AutoHeight = False
        ' A combo button is declared, but ShowDropDown Never means no list ever opens, so the
        ' editor only shows pictures.
        RIICBVirEuroBanquesFrame2Grille_IMAGE.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        RIICBVirEuroBanquesFrame2Grille_IMAGE.CycleOnDblClick = False
        RIICBVirEuroBanquesFrame2Grille_IMAGE.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        ' One item: empty description, value 0, image index 18 from icGrilles. A cell holding 0
        ' draws image 18 centred; any other value matches no item.
        RIICBVirEuroBanquesFrame2Grille_IMAGE.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 0, 18)})
        RIICBVirEuroBanquesFrame2Grille_IMAGE.LargeImages = gfrmMainForm.icGrilles
        RIICBVirEuroBanquesFrame2Grille_IMAGE.Name = "RIICBVirEuroBanquesFrame2Grille_IMAGE"
        ' ReadOnly together with CycleOnDblClick False means double-clicking a cell does not step
        ' through item values.
        RIICBVirEuroBanquesFrame2Grille_IMAGE.ReadOnly = True
        ' The drop-down never opens, so ShowPopupShadow below has no visible effect.
        RIICBVirEuroBanquesFrame2Grille_IMAGE.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        RIICBVirEuroBanquesFrame2Grille_IMAGE.ShowPopupShadow = False
        RIICBVirEuroBanquesFrame2Grille_IMAGE.SmallImages = gfrmMainForm.icGrilles
        ' With Ctrl+wheel turned off, scrolling over a cell cannot change its value.
        RIICBVirEuroBanquesFrame2Grille_IMAGE.UseCtrlScroll = False
        '
        'colVirEuroBanquesFrame2GrilleBQE_NOM
        '
        colVirEuroBanquesFrame2GrilleBQE_NOM.Caption = "Nom de la banque"
        colVirEuroBanquesFrame2GrilleBQE_NOM.FieldName = "BQE_NOM"
        ' Name, country and BIC each have a 115-pixel minimum. Visible widths add up to
        ' 50+342+316+354 = 1062, while the grid starts 1042 wide, so it fits or scrolls them
        ' according to the view's column auto-width setting.
        colVirEuroBanquesFrame2GrilleBQE_NOM.MinWidth = 115
        colVirEuroBanquesFrame2GrilleBQE_NOM.Name = "colVirEuroBanquesFrame2GrilleBQE_NOM"
        colVirEuroBanquesFrame2GrilleBQE_NOM.OptionsColumn.AllowEdit = False
        colVirEuroBanquesFrame2GrilleBQE_NOM.UnboundType = DevExpress.Data.UnboundColumnType.String
        colVirEuroBanquesFrame2GrilleBQE_NOM.Visible = True
        colVirEuroBanquesFrame2GrilleBQE_NOM.VisibleIndex = 1
        colVirEuroBanquesFrame2GrilleBQE_NOM.Width = 342
        '
        'colVirEuroBanquesFrame2GrilleBQE_PAYS
        '
        colVirEuroBanquesFrame2GrilleBQE_PAYS.Caption = "Pays de la banque"
        colVirEuroBanquesFrame2GrilleBQE_PAYS.FieldName = "BQE_PAYS"
        colVirEuroBanquesFrame2GrilleBQE_PAYS.MinWidth = 115
        colVirEuroBanquesFrame2GrilleBQE_PAYS.Name = "colVirEuroBanquesFrame2GrilleBQE_PAYS"
        colVirEuroBanquesFrame2GrilleBQE_PAYS.OptionsColumn.AllowEdit = False
        colVirEuroBanquesFrame2GrilleBQE_PAYS.OptionsColumn.AllowGroup = DefaultBoolean.False
        colVirEuroBanquesFrame2GrilleBQE_PAYS.OptionsColumn.AllowMerge = DefaultBoolean.False
        colVirEuroBanquesFrame2GrilleBQE_PAYS.OptionsColumn.ReadOnly = True
        colVirEuroBanquesFrame2GrilleBQE_PAYS.UnboundType = DevExpress.Data.UnboundColumnType.String
        colVirEuroBanquesFrame2GrilleBQE_PAYS.Visible = True
        colVirEuroBanquesFrame2GrilleBQE_PAYS.VisibleIndex = 2
        colVirEuroBanquesFrame2GrilleBQE_PAYS.Width = 316
        '
        'colVirEuroBanquesFrame2GrilleBQE_CODEPAYS
        '
        colVirEuroBanquesFrame2GrilleBQE_CODEPAYS.Caption = "BQE_CODEPAYS"
        ' Country code is hidden like ID_BANQUE, with the same locked options and as an unbound
        ' String column.
        colVirEuroBanquesFrame2GrilleBQE_CODEPAYS.FieldName = "BQE_CODEPAYS"
        colVirEuroBanquesFrame2GrilleBQE_CODEPAYS.Name = "colVirEuroBanquesFrame2GrilleBQE_CODEPAYS"
        colVirEuroBanquesFrame2GrilleBQE_CODEPAYS.OptionsColumn.AllowEdit = False
        colVirEuroBanquesFrame2GrilleBQE_CODEPAYS.OptionsColumn.AllowFocus = False
        colVirEuroBanquesFrame2GrilleBQE_CODEPAYS.OptionsColumn.AllowGroup = DefaultBoolean.False
        colVirEuroBanquesFrame2GrilleBQE_CODEPAYS.OptionsColumn.AllowIncrementalSearch = False
        colVirEuroBanquesFrame2GrilleBQE_CODEPAYS.OptionsColumn.AllowMerge = DefaultBoolean.False
        colVirEuroBanquesFrame2GrilleBQE_CODEPAYS.OptionsColumn.AllowMove = False
        colVirEuroBanquesFrame2GrilleBQE_CODEPAYS.OptionsColumn.AllowSize = False
        colVirEuroBanquesFrame2GrilleBQE_CODEPAYS.OptionsColumn.FixedWidth = True
        colVirEuroBanquesFrame2GrilleBQE_CODEPAYS.OptionsColumn.ReadOnly = True
        colVirEuroBanquesFrame2GrilleBQE_CODEPAYS.OptionsColumn.ShowCaption = False
        colVirEuroBanquesFrame2GrilleBQE_CODEPAYS.OptionsColumn.ShowInCustomizationForm = False
        colVirEuroBanquesFrame2GrilleBQE_CODEPAYS.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colVirEuroBanquesFrame2GrilleBQE_AD1
        '
        colVirEuroBanquesFrame2GrilleBQE_AD1.Caption = "BQE_AD1"
        colVirEuroBanquesFrame2GrilleBQE_AD1.FieldName = "BQE_AD1"
        colVirEuroBanquesFrame2GrilleBQE_AD1.Name = "colVirEuroBanquesFrame2GrilleBQE_AD1"
        colVirEuroBanquesFrame2GrilleBQE_AD1.OptionsColumn.AllowEdit = False
        colVirEuroBanquesFrame2GrilleBQE_AD1.OptionsColumn.AllowFocus = False
        colVirEuroBanquesFrame2GrilleBQE_AD1.OptionsColumn.AllowGroup = DefaultBoolean.False
        colVirEuroBanquesFrame2GrilleBQE_AD1.OptionsColumn.AllowIncrementalSearch = False
        colVirEuroBanquesFrame2GrilleBQE_AD1.OptionsColumn.AllowMerge = DefaultBoolean.False
        colVirEuroBanquesFrame2GrilleBQE_AD1.OptionsColumn.AllowMove = False
        colVirEuroBanquesFrame2GrilleBQE_AD1.OptionsColumn.AllowSize = False
        colVirEuroBanquesFrame2GrilleBQE_AD1.OptionsColumn.FixedWidth = True
        colVirEuroBanquesFrame2GrilleBQE_AD1.OptionsColumn.ReadOnly = True
        colVirEuroBanquesFrame2GrilleBQE_AD1.OptionsColumn.ShowCaption = False
        colVirEuroBanquesFrame2GrilleBQE_AD1.OptionsColumn.ShowInCustomizationForm = False
        colVirEuroBanquesFrame2GrilleBQE_AD1.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colVirEuroBanquesFrame2GrilleBQE_AD2
        '
        colVirEuroBanquesFrame2GrilleBQE_AD2.Caption = "BQE_AD2"
        colVirEuroBanquesFrame2GrilleBQE_AD2.FieldName = "BQE_AD2"
        colVirEuroBanquesFrame2GrilleBQE_AD2.Name = "colVirEuroBanquesFrame2GrilleBQE_AD2"
        colVirEuroBanquesFrame2GrilleBQE_AD2.OptionsColumn.AllowEdit = False
        colVirEuroBanquesFrame2GrilleBQE_AD2.OptionsColumn.AllowFocus = False
        colVirEuroBanquesFrame2GrilleBQE_AD2.OptionsColumn.AllowGroup = DefaultBoolean.False
        colVirEuroBanquesFrame2GrilleBQE_AD2.OptionsColumn.AllowIncrementalSearch = False
        colVirEuroBanquesFrame2GrilleBQE_AD2.OptionsColumn.AllowMerge = DefaultBoolean.False
        colVirEuroBanquesFrame2GrilleBQE_AD2.OptionsColumn.AllowMove = False
        colVirEuroBanquesFrame2GrilleBQE_AD2.OptionsColumn.AllowSize = False
        colVirEuroBanquesFrame2GrilleBQE_AD2.OptionsColumn.FixedWidth = True
        colVirEuroBanquesFrame2GrilleBQE_AD2.OptionsColumn.ReadOnly = True
        colVirEuroBanquesFrame2GrilleBQE_AD2.OptionsColumn.ShowCaption = False
        colVirEuroBanquesFrame2GrilleBQE_AD2.OptionsColumn.ShowInCustomizationForm = False
        colVirEuroBanquesFrame2GrilleBQE_AD2.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colVirEuroBanquesFrame2GrilleBQE_AD3
        '
        colVirEuroBanquesFrame2GrilleBQE_AD3.Caption = "BQE_AD3"
        colVirEuroBanquesFrame2GrilleBQE_AD3.FieldName = "BQE_AD3"
        colVirEuroBanquesFrame2GrilleBQE_AD3.Name = "colVirEuroBanquesFrame2GrilleBQE_AD3"
        colVirEuroBanquesFrame2GrilleBQE_AD3.OptionsColumn.AllowEdit = False
        colVirEuroBanquesFrame2GrilleBQE_AD3.OptionsColumn.AllowFocus = False
        colVirEuroBanquesFrame2GrilleBQE_AD3.OptionsColumn.AllowGroup = DefaultBoolean.False
        colVirEuroBanquesFrame2GrilleBQE_AD3.OptionsColumn.AllowIncrementalSearch = False
        colVirEuroBanquesFrame2GrilleBQE_AD3.OptionsColumn.AllowMerge = DefaultBoolean.False
        colVirEuroBanquesFrame2GrilleBQE_AD3.OptionsColumn.AllowMove = False
        colVirEuroBanquesFrame2GrilleBQE_AD3.OptionsColumn.AllowSize = False
        colVirEuroBanquesFrame2GrilleBQE_AD3.OptionsColumn.FixedWidth = True
        colVirEuroBanquesFrame2GrilleBQE_AD3.OptionsColumn.ReadOnly = True
        colVirEuroBanquesFrame2GrilleBQE_AD3.OptionsColumn.ShowCaption = False
        colVirEuroBanquesFrame2GrilleBQE_AD3.OptionsColumn.ShowInCustomizationForm = False
        colVirEuroBanquesFrame2GrilleBQE_AD3.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colVirEuroBanquesFrame2GrilleBQE_BIC
        '
        colVirEuroBanquesFrame2GrilleBQE_BIC.Caption = "BIC de la banque"
        colVirEuroBanquesFrame2GrilleBQE_BIC.FieldName = "BQE_BIC"
        ' BIC is the last visible column (VisibleIndex 3) and cannot be grouped or merged, like
        ' the country column.
        colVirEuroBanquesFrame2GrilleBQE_BIC.MinWidth = 115
        colVirEuroBanquesFrame2GrilleBQE_BIC.Name = "colVirEuroBanquesFrame2GrilleBQE_BIC"
        colVirEuroBanquesFrame2GrilleBQE_BIC.OptionsColumn.AllowEdit = False
        colVirEuroBanquesFrame2GrilleBQE_BIC.OptionsColumn.AllowGroup = DefaultBoolean.False
        colVirEuroBanquesFrame2GrilleBQE_BIC.OptionsColumn.AllowMerge = DefaultBoolean.False
        colVirEuroBanquesFrame2GrilleBQE_BIC.OptionsColumn.ReadOnly = True
        colVirEuroBanquesFrame2GrilleBQE_BIC.UnboundType = DevExpress.Data.UnboundColumnType.String
        colVirEuroBanquesFrame2GrilleBQE_BIC.Visible = True
        colVirEuroBanquesFrame2GrilleBQE_BIC.VisibleIndex = 3
        ' Widest of the visible columns at 354 pixels.
        colVirEuroBanquesFrame2GrilleBQE_BIC.Width = 354
        '
        'gfrmMainForm.kpFrame2_33
        '
        gfrmMainForm.kpFrame2_33.Controls.Add(gcFrame2VirEuroBanques)

        ' EndInit runs in the same order as BeginInit. After it, the grid, view and editor apply
        ' the settings they held back.
        CType(gcFrame2VirEuroBanques, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame2VirEuroBanques, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RIICBVirEuroBanquesFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) runs the held-back layout at once, so the docked grid fills the panel
        ' straight away.
        gfrmMainForm.kpFrame2_33.ResumeLayout(True)

    End Sub

End Module
