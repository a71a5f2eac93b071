' Builds a read-only DevExpress grid of banks entirely in code and places it inside the
' kpFrame2_SCT3 panel of gfrmMainForm. CreerGrilleSCT_BANQUE creates the grid control, its one
' GridView, an image combo editor and nine columns. It configures them between BeginInit and
' EndInit calls and then docks the grid into the panel. The module-level WithEvents fields keep
' references to these objects, so other code in the DataGrid1 module can handle their events and
' fill or read the grid after this method has run. The method reads gfrmMainForm, its image
' collection icGrilles and its menu cmsGCFrame2 directly, so all three must already exist when it
' is called.
Imports System.Drawing
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports System.Drawing.Drawing2D
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.Utils.Drawing
Imports DevExpress.Utils
Imports DevExpress.XtraCharts
Imports ADODB
Imports System.Collections.Generic
Imports DevExpress.XtraGrid.Views.Base

Imports System.Runtime.InteropServices.Marshal

Imports SuiteEntreprise.General
Imports SuiteEntreprise.Formatage
Imports SuiteEntreprise.Donnees
Imports SuiteEntreprise.Evenements

Partial Module DataGrid1

#Region "Création de la grille du Portefeuille des Banques (SCT Banques) (Frame2)"

    ''' <summary>
    ''' These fields are shared by the whole module and are assigned only when CreerGrilleSCT_BANQUE
    ''' runs. Each call replaces them with new objects and adds one more grid to the panel. Being
    ''' WithEvents, they let Handles clauses elsewhere in the module attach to whichever instance is
    ''' currently assigned.
    ''' </summary>
    Friend WithEvents gcFrame2SCTBanques As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFrame2SCTBanques As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colSCTBanquesFrame2GrilleID_BANQUE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCTBanquesFrame2GrilleIMAGE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RIICBSCTBanquesFrame2Grille_IMAGE As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents colSCTBanquesFrame2GrilleBQE_NOM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCTBanquesFrame2GrilleBQE_PAYS As DevExpress.XtraGrid.Columns.GridColumn

    ''' <summary>
    ''' Creates and configures the bank grid and returns nothing. Its only effects are the assigned
    ''' fields and the new control added to kpFrame2_SCT3.
    ''' </summary>
    Friend Sub CreerGrilleSCT_BANQUE()

        ' Every object is created before any property is set, because later steps refer to each
        ' other: the view's Columns.AddRange takes all nine columns, and the IMAGE column's
        ' ColumnEdit takes the image combo.
        gcFrame2SCTBanques = New DevExpress.XtraGrid.GridControl
        gvFrame2SCTBanques = New DevExpress.XtraGrid.Views.Grid.GridView
        colSCTBanquesFrame2GrilleID_BANQUE = New DevExpress.XtraGrid.Columns.GridColumn
        colSCTBanquesFrame2GrilleIMAGE = New DevExpress.XtraGrid.Columns.GridColumn
        RIICBSCTBanquesFrame2Grille_IMAGE = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        colSCTBanquesFrame2GrilleBQE_NOM = New DevExpress.XtraGrid.Columns.GridColumn
        colSCTBanquesFrame2GrilleBQE_PAYS = New DevExpress.XtraGrid.Columns.GridColumn
        colSCTBanquesFrame2GrilleBQE_CODEPAYS = New DevExpress.XtraGrid.Columns.GridColumn
        colSCTBanquesFrame2GrilleBQE_AD1 = New DevExpress.XtraGrid.Columns.GridColumn
        colSCTBanquesFrame2GrilleBQE_AD2 = New DevExpress.XtraGrid.Columns.GridColumn
        colSCTBanquesFrame2GrilleBQE_AD3 = New DevExpress.XtraGrid.Columns.GridColumn
        colSCTBanquesFrame2GrilleBQE_BIC = New DevExpress.XtraGrid.Columns.GridColumn
        ' BeginInit on the grid, view and editor holds back their internal updates while the
        ' properties below are set. SuspendLayout on the panel does the same for layout. The
        ' matching EndInit and ResumeLayout calls come at the end of the method, after the grid is
        ' in the panel.
        CType(gcFrame2SCTBanques, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2SCTBanques, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RIICBSCTBanquesFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).BeginInit()
        gfrmMainForm.kpFrame2_SCT3.SuspendLayout()

        '
        'gcFrame2SCTBanques
        '
        gcFrame2SCTBanques.ContextMenuStrip = gfrmMainForm.cmsGCFrame2
        ' Dock Fill makes the grid take up the whole panel once it is added. The Location and the
        ' 1053x341 Size below are therefore only starting values that the panel's client area
        ' replaces.
        gcFrame2SCTBanques.Dock = System.Windows.Forms.DockStyle.Fill
        gcFrame2SCTBanques.Location = New System.Drawing.Point(0, 0)
        ' The view is set both as MainView and in ViewCollection, so gvFrame2SCTBanques is the
        ' view the grid displays and also the one it owns.
        gcFrame2SCTBanques.MainView = gvFrame2SCTBanques
        gcFrame2SCTBanques.Margin = New System.Windows.Forms.Padding(0)
        gcFrame2SCTBanques.Name = "gcFrame2SCTBanques"
        ' The editor is registered in this grid's RepositoryItems so that the ColumnEdit set on
        ' the IMAGE column refers to an item that belongs to this grid.
        gcFrame2SCTBanques.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {RIICBSCTBanquesFrame2Grille_IMAGE})
        gcFrame2SCTBanques.Size = New System.Drawing.Size(1053, 341)
        gcFrame2SCTBanques.TabIndex = 6
        gcFrame2SCTBanques.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2SCTBanques})
        '
        'gvFrame2SCTBanques
        '
        gvFrame2SCTBanques.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The order of this array is the order of the collection, not the display order. Display
        ' order comes from VisibleIndex: IMAGE 0, BQE_NOM 1, BQE_PAYS 2, BQE_BIC 3. Columns never
        ' given Visible = True (ID_BANQUE, BQE_CODEPAYS, BQE_AD1 to BQE_AD3) are not shown, but
        ' they stay in the view's Columns, so code can still read their cell values for each row.
        gvFrame2SCTBanques.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colSCTBanquesFrame2GrilleID_BANQUE, colSCTBanquesFrame2GrilleIMAGE, colSCTBanquesFrame2GrilleBQE_NOM, colSCTBanquesFrame2GrilleBQE_PAYS, colSCTBanquesFrame2GrilleBQE_CODEPAYS, colSCTBanquesFrame2GrilleBQE_AD1, colSCTBanquesFrame2GrilleBQE_AD2, colSCTBanquesFrame2GrilleBQE_AD3, colSCTBanquesFrame2GrilleBQE_BIC})
        ' Used together with EnableAppearanceFocusedCell = False further down, this highlights and
        ' outlines the whole focused row rather than a single cell.
        gvFrame2SCTBanques.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        gvFrame2SCTBanques.GridControl = gcFrame2SCTBanques
        ' The view's Images collection supplies column header images. The IMAGE column's
        ' ImageIndex of 3 picks its header icon from icGrilles.
        gvFrame2SCTBanques.Images = gfrmMainForm.icGrilles
        gvFrame2SCTBanques.Name = "gvFrame2SCTBanques"
        gvFrame2SCTBanques.NewItemRowText = "Aucun élément n'est sélectionné"
        gvFrame2SCTBanques.OptionsBehavior.AllowIncrementalSearch = True
        ' Editable = False at view level locks every cell. The AllowEdit and ReadOnly options set
        ' on individual columns repeat this, so the grid stays read-only even if only one of the
        ' two levels is changed later.
        gvFrame2SCTBanques.OptionsBehavior.Editable = False
        ' Layouts saved from this view carry this version string, which DevExpress compares with
        ' the view's current value when a saved layout is restored.
        gvFrame2SCTBanques.OptionsLayout.LayoutVersion = "1"
        gvFrame2SCTBanques.OptionsSelection.EnableAppearanceFocusedCell = False
        ' With MultiSelect on, the user can select several banks at once. Code acting on the
        ' selection has to read the selected rows, not just the focused row.
        gvFrame2SCTBanques.OptionsSelection.MultiSelect = True
        gvFrame2SCTBanques.OptionsView.ShowGroupPanel = False
        gvFrame2SCTBanques.OptionsView.ShowIndicator = False
        ' Filtering, the group panel and the row indicator are all turned off, so the visible
        ' strip holds only the four displayed columns.
        gvFrame2SCTBanques.OptionsCustomization.AllowFilter = False
        gvFrame2SCTBanques.PaintStyleName = "Skin"
        ' The initial sort is ascending on BQE_NOM, so rows appear in bank-name order whatever
        ' order they are loaded in. Sorting by clicking headers is not disabled anywhere here.
        gvFrame2SCTBanques.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colSCTBanquesFrame2GrilleBQE_NOM, DevExpress.Data.ColumnSortOrder.Ascending)})
        gvFrame2SCTBanques.ViewCaption = "Portefeuille"
        '
        'colSCTBanquesFrame2GrilleID_BANQUE
        '
        colSCTBanquesFrame2GrilleID_BANQUE.Caption = "ID_BANQUE"
        ' Setting UnboundType (here Integer) makes the column unbound, so its values are supplied
        ' by code rather than read from a data-source field. The FieldName acts as the key used to
        ' get and set those values. Every column in this grid is declared the same way.
        colSCTBanquesFrame2GrilleID_BANQUE.FieldName = "ID_BANQUE"
        colSCTBanquesFrame2GrilleID_BANQUE.Name = "colSCTBanquesFrame2GrilleID_BANQUE"
        colSCTBanquesFrame2GrilleID_BANQUE.OptionsColumn.AllowEdit = False
        ' AllowFocus, AllowMove, AllowSize, FixedWidth and ShowInCustomizationForm, all set to
        ' False or True as needed, keep this hidden column out of keyboard navigation. They also
        ' stop the user from bringing it back through the customization form. BQE_CODEPAYS and
        ' BQE_AD1 to BQE_AD3 repeat the same set of options with a String type.
        colSCTBanquesFrame2GrilleID_BANQUE.OptionsColumn.AllowFocus = False
        colSCTBanquesFrame2GrilleID_BANQUE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSCTBanquesFrame2GrilleID_BANQUE.OptionsColumn.AllowIncrementalSearch = False
        colSCTBanquesFrame2GrilleID_BANQUE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSCTBanquesFrame2GrilleID_BANQUE.OptionsColumn.AllowMove = False
        colSCTBanquesFrame2GrilleID_BANQUE.OptionsColumn.AllowSize = False
        colSCTBanquesFrame2GrilleID_BANQUE.OptionsColumn.FixedWidth = True
        colSCTBanquesFrame2GrilleID_BANQUE.OptionsColumn.ReadOnly = True
        colSCTBanquesFrame2GrilleID_BANQUE.OptionsColumn.ShowCaption = False
        colSCTBanquesFrame2GrilleID_BANQUE.OptionsColumn.ShowInCustomizationForm = False
        colSCTBanquesFrame2GrilleID_BANQUE.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        '
        'colSCTBanquesFrame2GrilleIMAGE
        '
        colSCTBanquesFrame2GrilleIMAGE.ColumnEdit = RIICBSCTBanquesFrame2Grille_IMAGE
        ' The IMAGE column holds an integer that the image combo turns into an icon. MinWidth and
        ' Width are both 50 and AllowSize is False, so the user cannot resize it.
        colSCTBanquesFrame2GrilleIMAGE.FieldName = "IMAGE"
        colSCTBanquesFrame2GrilleIMAGE.ImageAlignment = System.Drawing.StringAlignment.Center
        colSCTBanquesFrame2GrilleIMAGE.ImageIndex = 3
        colSCTBanquesFrame2GrilleIMAGE.MinWidth = 50
        colSCTBanquesFrame2GrilleIMAGE.Name = "colSCTBanquesFrame2GrilleIMAGE"
        colSCTBanquesFrame2GrilleIMAGE.OptionsColumn.AllowEdit = False
        colSCTBanquesFrame2GrilleIMAGE.OptionsColumn.AllowSize = False
        colSCTBanquesFrame2GrilleIMAGE.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        colSCTBanquesFrame2GrilleIMAGE.Visible = True
        colSCTBanquesFrame2GrilleIMAGE.VisibleIndex = 0
        colSCTBanquesFrame2GrilleIMAGE.Width = 50
        '
        'RIICBSCTBanquesFrame2Grille_IMAGE
        '
        RIICBSCTBanquesFrame2Grille_IMAGE.AutoHeight = False
        ' A combo button is declared, but ShowDropDown = Never and ReadOnly = True mean the list
        ' never opens and the value cannot be changed from the cell.
        RIICBSCTBanquesFrame2Grille_IMAGE.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ' CycleOnDblClick = False stops a double-click from moving the cell to the next item in
        ' the list.
        RIICBSCTBanquesFrame2Grille_IMAGE.CycleOnDblClick = False
        RIICBSCTBanquesFrame2Grille_IMAGE.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        ' This is the only item: a cell value of 0, boxed as an Integer so it matches the column's
        ' Integer type, draws image index 18 of icGrilles, centred by GlyphAlignment. No other
        ' value has a matching item.
        RIICBSCTBanquesFrame2Grille_IMAGE.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", CType(0, Object), 18)})
        ' Large and small images come from the same icGrilles collection that the view uses for
        ' header icons.
        RIICBSCTBanquesFrame2Grille_IMAGE.LargeImages = gfrmMainForm.icGrilles
        RIICBSCTBanquesFrame2Grille_IMAGE.Name = "RIICBSCTBanquesFrame2Grille_IMAGE"
        RIICBSCTBanquesFrame2Grille_IMAGE.ReadOnly = True
        RIICBSCTBanquesFrame2Grille_IMAGE.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        RIICBSCTBanquesFrame2Grille_IMAGE.ShowPopupShadow = False
        RIICBSCTBanquesFrame2Grille_IMAGE.SmallImages = gfrmMainForm.icGrilles
        RIICBSCTBanquesFrame2Grille_IMAGE.UseCtrlScroll = False
        '
        'colSCTBanquesFrame2GrilleBQE_NOM
        '
        colSCTBanquesFrame2GrilleBQE_NOM.Caption = "Nom de la banque"
        ' BQE_NOM is the column used by the initial sort. Its MinWidth of 115 keeps the name
        ' readable when the panel shrinks.
        colSCTBanquesFrame2GrilleBQE_NOM.FieldName = "BQE_NOM"
        colSCTBanquesFrame2GrilleBQE_NOM.MinWidth = 115
        colSCTBanquesFrame2GrilleBQE_NOM.Name = "colSCTBanquesFrame2GrilleBQE_NOM"
        colSCTBanquesFrame2GrilleBQE_NOM.OptionsColumn.AllowEdit = False
        colSCTBanquesFrame2GrilleBQE_NOM.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSCTBanquesFrame2GrilleBQE_NOM.Visible = True
        colSCTBanquesFrame2GrilleBQE_NOM.VisibleIndex = 1
        colSCTBanquesFrame2GrilleBQE_NOM.Width = 293
        '
        'colSCTBanquesFrame2GrilleBQE_PAYS
        '
        colSCTBanquesFrame2GrilleBQE_PAYS.Caption = "Pays de la banque"
        ' The country column is visible and read-only, and it cannot be grouped or merged. Its
        ' MinWidth of 115 matches the name and BIC columns.
        colSCTBanquesFrame2GrilleBQE_PAYS.FieldName = "BQE_PAYS"
        colSCTBanquesFrame2GrilleBQE_PAYS.MinWidth = 115
        colSCTBanquesFrame2GrilleBQE_PAYS.Name = "colSCTBanquesFrame2GrilleBQE_PAYS"
        colSCTBanquesFrame2GrilleBQE_PAYS.OptionsColumn.AllowEdit = False
        colSCTBanquesFrame2GrilleBQE_PAYS.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSCTBanquesFrame2GrilleBQE_PAYS.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSCTBanquesFrame2GrilleBQE_PAYS.OptionsColumn.ReadOnly = True
        colSCTBanquesFrame2GrilleBQE_PAYS.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSCTBanquesFrame2GrilleBQE_PAYS.Visible = True
        colSCTBanquesFrame2GrilleBQE_PAYS.VisibleIndex = 2
        colSCTBanquesFrame2GrilleBQE_PAYS.Width = 220
        '
        'colSCTBanquesFrame2GrilleBQE_CODEPAYS
        '
        colSCTBanquesFrame2GrilleBQE_CODEPAYS.Caption = "BQE_CODEPAYS"
        ' BQE_CODEPAYS is configured exactly like the hidden ID_BANQUE column, except that its
        ' value type is String.
        colSCTBanquesFrame2GrilleBQE_CODEPAYS.FieldName = "BQE_CODEPAYS"
        colSCTBanquesFrame2GrilleBQE_CODEPAYS.Name = "colSCTBanquesFrame2GrilleBQE_CODEPAYS"
        colSCTBanquesFrame2GrilleBQE_CODEPAYS.OptionsColumn.AllowEdit = False
        colSCTBanquesFrame2GrilleBQE_CODEPAYS.OptionsColumn.AllowFocus = False
        colSCTBanquesFrame2GrilleBQE_CODEPAYS.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSCTBanquesFrame2GrilleBQE_CODEPAYS.OptionsColumn.AllowIncrementalSearch = False
        colSCTBanquesFrame2GrilleBQE_CODEPAYS.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSCTBanquesFrame2GrilleBQE_CODEPAYS.OptionsColumn.AllowMove = False
        colSCTBanquesFrame2GrilleBQE_CODEPAYS.OptionsColumn.AllowSize = False
        colSCTBanquesFrame2GrilleBQE_CODEPAYS.OptionsColumn.FixedWidth = True
        colSCTBanquesFrame2GrilleBQE_CODEPAYS.OptionsColumn.ReadOnly = True
        colSCTBanquesFrame2GrilleBQE_CODEPAYS.OptionsColumn.ShowCaption = False
        colSCTBanquesFrame2GrilleBQE_CODEPAYS.OptionsColumn.ShowInCustomizationForm = False
        colSCTBanquesFrame2GrilleBQE_CODEPAYS.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colSCTBanquesFrame2GrilleBQE_AD1
        '
        colSCTBanquesFrame2GrilleBQE_AD1.Caption = "BQE_AD1"
        ' BQE_AD1 to BQE_AD3 repeat the hidden-column setup of BQE_CODEPAYS, each with its own
        ' FieldName.
        colSCTBanquesFrame2GrilleBQE_AD1.FieldName = "BQE_AD1"
        colSCTBanquesFrame2GrilleBQE_AD1.Name = "colSCTBanquesFrame2GrilleBQE_AD1"
        colSCTBanquesFrame2GrilleBQE_AD1.OptionsColumn.AllowEdit = False
        colSCTBanquesFrame2GrilleBQE_AD1.OptionsColumn.AllowFocus = False
        colSCTBanquesFrame2GrilleBQE_AD1.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSCTBanquesFrame2GrilleBQE_AD1.OptionsColumn.AllowIncrementalSearch = False
        colSCTBanquesFrame2GrilleBQE_AD1.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSCTBanquesFrame2GrilleBQE_AD1.OptionsColumn.AllowMove = False
        colSCTBanquesFrame2GrilleBQE_AD1.OptionsColumn.AllowSize = False
        colSCTBanquesFrame2GrilleBQE_AD1.OptionsColumn.FixedWidth = True
        colSCTBanquesFrame2GrilleBQE_AD1.OptionsColumn.ReadOnly = True
        colSCTBanquesFrame2GrilleBQE_AD1.OptionsColumn.ShowCaption = False
        colSCTBanquesFrame2GrilleBQE_AD1.OptionsColumn.ShowInCustomizationForm = False
        colSCTBanquesFrame2GrilleBQE_AD1.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colSCTBanquesFrame2GrilleBQE_AD2
        '
        colSCTBanquesFrame2GrilleBQE_AD2.Caption = "BQE_AD2"
        colSCTBanquesFrame2GrilleBQE_AD2.FieldName = "BQE_AD2"
        colSCTBanquesFrame2GrilleBQE_AD2.Name = "colSCTBanquesFrame2GrilleBQE_AD2"
        colSCTBanquesFrame2GrilleBQE_AD2.OptionsColumn.AllowEdit = False
        colSCTBanquesFrame2GrilleBQE_AD2.OptionsColumn.AllowFocus = False
        colSCTBanquesFrame2GrilleBQE_AD2.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSCTBanquesFrame2GrilleBQE_AD2.OptionsColumn.AllowIncrementalSearch = False
        colSCTBanquesFrame2GrilleBQE_AD2.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSCTBanquesFrame2GrilleBQE_AD2.OptionsColumn.AllowMove = False
        colSCTBanquesFrame2GrilleBQE_AD2.OptionsColumn.AllowSize = False
        colSCTBanquesFrame2GrilleBQE_AD2.OptionsColumn.FixedWidth = True
        colSCTBanquesFrame2GrilleBQE_AD2.OptionsColumn.ReadOnly = True
        colSCTBanquesFrame2GrilleBQE_AD2.OptionsColumn.ShowCaption = False
        colSCTBanquesFrame2GrilleBQE_AD2.OptionsColumn.ShowInCustomizationForm = False
        colSCTBanquesFrame2GrilleBQE_AD2.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colSCTBanquesFrame2GrilleBQE_AD3
        '
        colSCTBanquesFrame2GrilleBQE_AD3.Caption = "BQE_AD3"
        colSCTBanquesFrame2GrilleBQE_AD3.FieldName = "BQE_AD3"
        colSCTBanquesFrame2GrilleBQE_AD3.Name = "colSCTBanquesFrame2GrilleBQE_AD3"
        colSCTBanquesFrame2GrilleBQE_AD3.OptionsColumn.AllowEdit = False
        colSCTBanquesFrame2GrilleBQE_AD3.OptionsColumn.AllowFocus = False
        colSCTBanquesFrame2GrilleBQE_AD3.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSCTBanquesFrame2GrilleBQE_AD3.OptionsColumn.AllowIncrementalSearch = False
        colSCTBanquesFrame2GrilleBQE_AD3.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSCTBanquesFrame2GrilleBQE_AD3.OptionsColumn.AllowMove = False
        colSCTBanquesFrame2GrilleBQE_AD3.OptionsColumn.AllowSize = False
        colSCTBanquesFrame2GrilleBQE_AD3.OptionsColumn.FixedWidth = True
        colSCTBanquesFrame2GrilleBQE_AD3.OptionsColumn.ReadOnly = True
        colSCTBanquesFrame2GrilleBQE_AD3.OptionsColumn.ShowCaption = False
        colSCTBanquesFrame2GrilleBQE_AD3.OptionsColumn.ShowInCustomizationForm = False
        colSCTBanquesFrame2GrilleBQE_AD3.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colSCTBanquesFrame2GrilleBQE_BIC
        '
        colSCTBanquesFrame2GrilleBQE_BIC.Caption = "BIC de la banque"
        ' BIC is the last visible column and, like country, it cannot be grouped or merged.
        colSCTBanquesFrame2GrilleBQE_BIC.FieldName = "BQE_BIC"
        colSCTBanquesFrame2GrilleBQE_BIC.MinWidth = 115
        colSCTBanquesFrame2GrilleBQE_BIC.Name = "colSCTBanquesFrame2GrilleBQE_BIC"
        colSCTBanquesFrame2GrilleBQE_BIC.OptionsColumn.AllowEdit = False
        colSCTBanquesFrame2GrilleBQE_BIC.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSCTBanquesFrame2GrilleBQE_BIC.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSCTBanquesFrame2GrilleBQE_BIC.OptionsColumn.ReadOnly = True
        colSCTBanquesFrame2GrilleBQE_BIC.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSCTBanquesFrame2GrilleBQE_BIC.Visible = True
        colSCTBanquesFrame2GrilleBQE_BIC.VisibleIndex = 3
        ' The visible widths add up to 50 + 293 + 220 + 489 = 1052, one pixel less than the
        ' starting grid width of 1053. At that size the four columns fill the grid almost exactly.
        colSCTBanquesFrame2GrilleBQE_BIC.Width = 489

        ' The grid is added to the panel before EndInit. When initialization finishes, the grid
        ' already has its parent, and Dock Fill sizes it to the panel.
        gfrmMainForm.kpFrame2_SCT3.Controls.Add(gcFrame2SCTBanques)
        CType(gcFrame2SCTBanques, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame2SCTBanques, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RIICBSCTBanquesFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) runs the layout that was put off by SuspendLayout right away, so the
        ' docked grid takes the panel's size before the method returns.
        gfrmMainForm.kpFrame2_SCT3.ResumeLayout(True)

    End Sub

#End Region

End Module
