' Builds a read-only DevExpress grid of banks at run time and docks it in the main form's panel
' kpFrame2_RFT3. CreerGrilleMT101_BANQUE creates a GridControl, a GridView, nine columns and an
' image-combo editor, stores each of them in a module-level WithEvents field, sets them up between
' BeginInit and EndInit, and then adds the grid to the panel. Four columns are visible: an image,
' the bank name, the country and the BIC. The ID, the country code and three address columns stay
' in the view without being shown, so row values for those fields can still be read from it. No
' data source is set here; binding has to happen afterwards, and each column's FieldName must
' match a field in that data.
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraBars
Imports System.Runtime.InteropServices
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Access.Dao
Imports System.Data.OleDb
Imports System.Math
Imports ADODB

Partial Module DataGrid1

    ''' <summary>
    ''' Reads gfrmMainForm and its kpFrame2_RFT3, cmsGCFrame2 and icGrilles members, so the main
    ''' form and those members must already exist. Otherwise the first access throws a
    ''' NullReferenceException. Each call creates fresh objects, assigns them to the module fields,
    ''' and adds one more GridControl to the panel's Controls.
    ''' </summary>
    Sub CreerGrilleMT101_BANQUE()

        ' Assigning new instances to WithEvents fields moves every Handles-clause handler from the
        ' previous instance to the new one. Code that handles events on these fields therefore
        ' always follows the latest grid.
        gcFrame2MT101Banques = New DevExpress.XtraGrid.GridControl
        gvFrame2MT101Banques = New DevExpress.XtraGrid.Views.Grid.GridView

        colMT101BanquesFrame2GrilleID_BANQUE = New DevExpress.XtraGrid.Columns.GridColumn
        colMT101BanquesFrame2GrilleIMAGE = New DevExpress.XtraGrid.Columns.GridColumn
        RIICBMT101BanquesFrame2Grille_IMAGE = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        colMT101BanquesFrame2GrilleBQE_NOM = New DevExpress.XtraGrid.Columns.GridColumn
        colMT101BanquesFrame2GrilleBQE_PAYS = New DevExpress.XtraGrid.Columns.GridColumn
        colMT101BanquesFrame2GrilleBQE_CODEPAYS = New DevExpress.XtraGrid.Columns.GridColumn
        colMT101BanquesFrame2GrilleBQE_AD1 = New DevExpress.XtraGrid.Columns.GridColumn
        colMT101BanquesFrame2GrilleBQE_AD2 = New DevExpress.XtraGrid.Columns.GridColumn
        colMT101BanquesFrame2GrilleBQE_AD3 = New DevExpress.XtraGrid.Columns.GridColumn
        colMT101BanquesFrame2GrilleBQE_BIC = New DevExpress.XtraGrid.Columns.GridColumn

        ' BeginInit makes the grid, view and editor defer their internal updates until the
        ' matching EndInit calls at the end. SuspendLayout stops the panel from laying out its
        ' children after every property change.
        CType(gcFrame2MT101Banques, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2MT101Banques, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RIICBMT101BanquesFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).BeginInit()
        gfrmMainForm.kpFrame2_RFT3.SuspendLayout()

        ' The grid shares the main form's context menu, so any handler on that menu must work out
        ' which grid opened it.
        gcFrame2MT101Banques.ContextMenuStrip = gfrmMainForm.cmsGCFrame2
        ' With Dock set to Fill, the panel sizes and places the grid. The Location and Size set
        ' next only matter until the panel performs its layout.
        gcFrame2MT101Banques.Dock = System.Windows.Forms.DockStyle.Fill
        gcFrame2MT101Banques.Location = New System.Drawing.Point(0, 0)
        ' The view is tied to the grid in three places: MainView here, ViewCollection below, and
        ' the view's own GridControl property.
        gcFrame2MT101Banques.MainView = gvFrame2MT101Banques
        gcFrame2MT101Banques.Margin = New System.Windows.Forms.Padding(0)
        gcFrame2MT101Banques.Name = "gcFrame2MT101Banques"
        ' The editor is registered in the grid's repository so that the IMAGE column can use it
        ' through ColumnEdit.
        gcFrame2MT101Banques.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {RIICBMT101BanquesFrame2Grille_IMAGE})
        gcFrame2MT101Banques.Size = New System.Drawing.Size(1079, 347)
        gcFrame2MT101Banques.TabIndex = 6
        gcFrame2MT101Banques.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2MT101Banques})

        gvFrame2MT101Banques.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The order in this collection is not the display order. VisibleIndex decides which
        ' columns appear and where. Columns never made visible still belong to the view and still
        ' hold row values.
        gvFrame2MT101Banques.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colMT101BanquesFrame2GrilleID_BANQUE, _
            colMT101BanquesFrame2GrilleIMAGE, colMT101BanquesFrame2GrilleBQE_NOM, _
            colMT101BanquesFrame2GrilleBQE_PAYS, colMT101BanquesFrame2GrilleBQE_CODEPAYS, _
            colMT101BanquesFrame2GrilleBQE_AD1, colMT101BanquesFrame2GrilleBQE_AD2, _
            colMT101BanquesFrame2GrilleBQE_AD3, colMT101BanquesFrame2GrilleBQE_BIC})
        ' RowFocus draws the focus frame around the whole row. This matches
        ' EnableAppearanceFocusedCell being False, so no single cell is highlighted.
        gvFrame2MT101Banques.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        gvFrame2MT101Banques.GridControl = gcFrame2MT101Banques
        gvFrame2MT101Banques.Name = "gvFrame2MT101Banques"
        gvFrame2MT101Banques.NewItemRowText = "Aucun élément n'est sélectionné"
        gvFrame2MT101Banques.OptionsBehavior.AllowIncrementalSearch = True
        ' Editable False here, together with AllowEdit False on every column, keeps the whole grid
        ' read-only.
        gvFrame2MT101Banques.OptionsBehavior.Editable = False
        ' LayoutVersion is compared with the version stored in a saved layout when that layout is
        ' restored. Changing it makes older saved layouts count as a different version.
        gvFrame2MT101Banques.OptionsLayout.LayoutVersion = "1"
        gvFrame2MT101Banques.OptionsSelection.EnableAppearanceFocusedCell = False
        ' MultiSelect lets the user select several rows at once. Code that acts on the selection
        ' must expect zero, one or many selected rows, not only the focused row.
        gvFrame2MT101Banques.OptionsSelection.MultiSelect = True
        gvFrame2MT101Banques.OptionsView.ShowGroupPanel = False
        gvFrame2MT101Banques.OptionsView.ShowIndicator = False
        ' Filtering is turned off for the user and the group panel is hidden. Along with the
        ' missing row indicator, this leaves only sorting and incremental search as the ways to
        ' reorganise or find rows.
        gvFrame2MT101Banques.OptionsCustomization.AllowFilter = False
        gvFrame2MT101Banques.PaintStyleName = "Skin"
        ' The default order is bank name ascending. A user click on another column header replaces
        ' this sort.
        gvFrame2MT101Banques.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colMT101BanquesFrame2GrilleBQE_NOM, DevExpress.Data.ColumnSortOrder.Ascending)})
        gvFrame2MT101Banques.ViewCaption = "Portefeuille"
        ' The view's image list supplies header images, for example the ImageIndex 3 set on the
        ' IMAGE column below.
        gvFrame2MT101Banques.Images = gfrmMainForm.icGrilles

        ' The ID column is hidden and locked: it cannot be focused, moved, resized, grouped or
        ' merged, and it is left out of incremental search. It still belongs to the view, so the
        ' ID of a selected row can be read from it.
        colMT101BanquesFrame2GrilleID_BANQUE.Caption = "ID_BANQUE"
        colMT101BanquesFrame2GrilleID_BANQUE.FieldName = "ID_BANQUE"
        colMT101BanquesFrame2GrilleID_BANQUE.Name = "colMT101BanquesFrame2GrilleID_BANQUE"
        colMT101BanquesFrame2GrilleID_BANQUE.OptionsColumn.AllowEdit = False
        colMT101BanquesFrame2GrilleID_BANQUE.OptionsColumn.AllowFocus = False
        colMT101BanquesFrame2GrilleID_BANQUE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101BanquesFrame2GrilleID_BANQUE.OptionsColumn.AllowIncrementalSearch = False
        colMT101BanquesFrame2GrilleID_BANQUE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101BanquesFrame2GrilleID_BANQUE.OptionsColumn.AllowMove = False
        colMT101BanquesFrame2GrilleID_BANQUE.OptionsColumn.AllowSize = False
        colMT101BanquesFrame2GrilleID_BANQUE.OptionsColumn.FixedWidth = True
        colMT101BanquesFrame2GrilleID_BANQUE.OptionsColumn.ReadOnly = True
        colMT101BanquesFrame2GrilleID_BANQUE.OptionsColumn.ShowCaption = False
        colMT101BanquesFrame2GrilleID_BANQUE.OptionsColumn.ShowInCustomizationForm = False
        colMT101BanquesFrame2GrilleID_BANQUE.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        '
        'COLONNE IMAGE
        '
        colMT101BanquesFrame2GrilleIMAGE.ColumnEdit = RIICBMT101BanquesFrame2Grille_IMAGE
        ' Cells in this column use the image combo editor. A cell whose value equals that editor's
        ' only item value shows that item's image. Any other value matches no item.
        colMT101BanquesFrame2GrilleIMAGE.FieldName = "IMAGE"
        colMT101BanquesFrame2GrilleIMAGE.ImageAlignment = System.Drawing.StringAlignment.Center
        ' No caption is set for this column. The header gets image 3 from the view's image list,
        ' centred by ImageAlignment.
        colMT101BanquesFrame2GrilleIMAGE.ImageIndex = 3
        ' Width and MinWidth are both 50 and AllowSize is False, so the user cannot widen or
        ' narrow the image column.
        colMT101BanquesFrame2GrilleIMAGE.MinWidth = 50
        colMT101BanquesFrame2GrilleIMAGE.Name = "colMT101BanquesFrame2GrilleIMAGE"
        colMT101BanquesFrame2GrilleIMAGE.OptionsColumn.AllowEdit = False
        colMT101BanquesFrame2GrilleIMAGE.OptionsColumn.AllowSize = False
        colMT101BanquesFrame2GrilleIMAGE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colMT101BanquesFrame2GrilleIMAGE.Visible = True
        colMT101BanquesFrame2GrilleIMAGE.VisibleIndex = 0
        colMT101BanquesFrame2GrilleIMAGE.Width = 50
        '
        'RIICBMT101BanquesFrame2Grille_IMAGE
        '
        RIICBMT101BanquesFrame2Grille_IMAGE.AutoHeight = False
        ' The combo button is added, but ShowDropDown is Never and the editor is read-only, so no
        ' list ever opens. With CycleOnDblClick set to False, a double-click does not step the
        ' value through the items either.
        RIICBMT101BanquesFrame2Grille_IMAGE.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        RIICBMT101BanquesFrame2Grille_IMAGE.CycleOnDblClick = False
        RIICBMT101BanquesFrame2Grille_IMAGE.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        ' The item takes a description, a value and an image index. Here the description is empty,
        ' the value is 0 and the image index is 18, so a cell holding 0 shows image 18 of
        ' icGrilles and no text.
        RIICBMT101BanquesFrame2Grille_IMAGE.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 0, 18)})
        ' Large and small images both point to icGrilles, so image index 18 resolves from the same
        ' list whichever size the editor draws.
        RIICBMT101BanquesFrame2Grille_IMAGE.LargeImages = gfrmMainForm.icGrilles
        RIICBMT101BanquesFrame2Grille_IMAGE.Name = "RIICBMT101BanquesFrame2Grille_IMAGE"
        RIICBMT101BanquesFrame2Grille_IMAGE.ReadOnly = True
        RIICBMT101BanquesFrame2Grille_IMAGE.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        RIICBMT101BanquesFrame2Grille_IMAGE.ShowPopupShadow = False
        RIICBMT101BanquesFrame2Grille_IMAGE.SmallImages = gfrmMainForm.icGrilles
        RIICBMT101BanquesFrame2Grille_IMAGE.UseCtrlScroll = False

        ' This column is also the default sort key set on the view above. Unlike the other visible
        ' columns, it keeps grouping and merging allowed.
        colMT101BanquesFrame2GrilleBQE_NOM.Caption = "Nom de la banque"
        colMT101BanquesFrame2GrilleBQE_NOM.FieldName = "BQE_NOM"
        colMT101BanquesFrame2GrilleBQE_NOM.MinWidth = 115
        colMT101BanquesFrame2GrilleBQE_NOM.Name = "colMT101BanquesFrame2GrilleBQE_NOM"
        colMT101BanquesFrame2GrilleBQE_NOM.OptionsColumn.AllowEdit = False
        colMT101BanquesFrame2GrilleBQE_NOM.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colMT101BanquesFrame2GrilleBQE_NOM.Visible = True
        colMT101BanquesFrame2GrilleBQE_NOM.VisibleIndex = 1
        ' The GridView's column auto-width option is on by default, so visible widths act as
        ' shares of the grid width. Here the name column gets 293 of 50 + 293 + 220 + 489 = 1052,
        ' and the grid stretches or shrinks every column in proportion.
        colMT101BanquesFrame2GrilleBQE_NOM.Width = 293

        ' Country column: read-only, with grouping and merging turned off. It stays sortable and
        ' searchable by typing.
        colMT101BanquesFrame2GrilleBQE_PAYS.Caption = "Pays de la banque"
        colMT101BanquesFrame2GrilleBQE_PAYS.FieldName = "BQE_PAYS"
        colMT101BanquesFrame2GrilleBQE_PAYS.MinWidth = 115
        colMT101BanquesFrame2GrilleBQE_PAYS.Name = "colMT101BanquesFrame2GrilleBQE_PAYS"
        colMT101BanquesFrame2GrilleBQE_PAYS.OptionsColumn.AllowEdit = False
        colMT101BanquesFrame2GrilleBQE_PAYS.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101BanquesFrame2GrilleBQE_PAYS.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101BanquesFrame2GrilleBQE_PAYS.OptionsColumn.ReadOnly = True
        colMT101BanquesFrame2GrilleBQE_PAYS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colMT101BanquesFrame2GrilleBQE_PAYS.Visible = True
        colMT101BanquesFrame2GrilleBQE_PAYS.VisibleIndex = 2
        colMT101BanquesFrame2GrilleBQE_PAYS.Width = 220

        ' Hidden like the ID column. Because ShowInCustomizationForm is False, the user cannot
        ' bring it back from the column chooser, so only code can read its value.
        colMT101BanquesFrame2GrilleBQE_CODEPAYS.Caption = "BQE_CODEPAYS"
        colMT101BanquesFrame2GrilleBQE_CODEPAYS.FieldName = "BQE_CODEPAYS"
        colMT101BanquesFrame2GrilleBQE_CODEPAYS.Name = "colMT101BanquesFrame2GrilleBQE_CODEPAYS"
        colMT101BanquesFrame2GrilleBQE_CODEPAYS.OptionsColumn.AllowEdit = False
        colMT101BanquesFrame2GrilleBQE_CODEPAYS.OptionsColumn.AllowFocus = False
        colMT101BanquesFrame2GrilleBQE_CODEPAYS.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101BanquesFrame2GrilleBQE_CODEPAYS.OptionsColumn.AllowIncrementalSearch = False
        colMT101BanquesFrame2GrilleBQE_CODEPAYS.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101BanquesFrame2GrilleBQE_CODEPAYS.OptionsColumn.AllowMove = False
        colMT101BanquesFrame2GrilleBQE_CODEPAYS.OptionsColumn.AllowSize = False
        colMT101BanquesFrame2GrilleBQE_CODEPAYS.OptionsColumn.FixedWidth = True
        colMT101BanquesFrame2GrilleBQE_CODEPAYS.OptionsColumn.ReadOnly = True
        colMT101BanquesFrame2GrilleBQE_CODEPAYS.OptionsColumn.ShowCaption = False
        colMT101BanquesFrame2GrilleBQE_CODEPAYS.OptionsColumn.ShowInCustomizationForm = False
        colMT101BanquesFrame2GrilleBQE_CODEPAYS.UnboundType = DevExpress.Data.UnboundColumnType.[String]

        ' The three address-line columns are set up the same way: hidden, fixed, not focusable and
        ' excluded from the column chooser. They only carry each bank's address values in its row.
        colMT101BanquesFrame2GrilleBQE_AD1.Caption = "BQE_AD1"
        colMT101BanquesFrame2GrilleBQE_AD1.FieldName = "BQE_AD1"
        colMT101BanquesFrame2GrilleBQE_AD1.Name = "colMT101BanquesFrame2GrilleBQE_AD1"
        colMT101BanquesFrame2GrilleBQE_AD1.OptionsColumn.AllowEdit = False
        colMT101BanquesFrame2GrilleBQE_AD1.OptionsColumn.AllowFocus = False
        colMT101BanquesFrame2GrilleBQE_AD1.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101BanquesFrame2GrilleBQE_AD1.OptionsColumn.AllowIncrementalSearch = False
        colMT101BanquesFrame2GrilleBQE_AD1.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101BanquesFrame2GrilleBQE_AD1.OptionsColumn.AllowMove = False
        colMT101BanquesFrame2GrilleBQE_AD1.OptionsColumn.AllowSize = False
        colMT101BanquesFrame2GrilleBQE_AD1.OptionsColumn.FixedWidth = True
        colMT101BanquesFrame2GrilleBQE_AD1.OptionsColumn.ReadOnly = True
        colMT101BanquesFrame2GrilleBQE_AD1.OptionsColumn.ShowCaption = False
        colMT101BanquesFrame2GrilleBQE_AD1.OptionsColumn.ShowInCustomizationForm = False
        colMT101BanquesFrame2GrilleBQE_AD1.UnboundType = DevExpress.Data.UnboundColumnType.[String]

        colMT101BanquesFrame2GrilleBQE_AD2.Caption = "BQE_AD2"
        colMT101BanquesFrame2GrilleBQE_AD2.FieldName = "BQE_AD2"
        colMT101BanquesFrame2GrilleBQE_AD2.Name = "colMT101BanquesFrame2GrilleBQE_AD2"
        colMT101BanquesFrame2GrilleBQE_AD2.OptionsColumn.AllowEdit = False
        colMT101BanquesFrame2GrilleBQE_AD2.OptionsColumn.AllowFocus = False
        colMT101BanquesFrame2GrilleBQE_AD2.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101BanquesFrame2GrilleBQE_AD2.OptionsColumn.AllowIncrementalSearch = False
        colMT101BanquesFrame2GrilleBQE_AD2.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101BanquesFrame2GrilleBQE_AD2.OptionsColumn.AllowMove = False
        colMT101BanquesFrame2GrilleBQE_AD2.OptionsColumn.AllowSize = False
        colMT101BanquesFrame2GrilleBQE_AD2.OptionsColumn.FixedWidth = True
        colMT101BanquesFrame2GrilleBQE_AD2.OptionsColumn.ReadOnly = True
        colMT101BanquesFrame2GrilleBQE_AD2.OptionsColumn.ShowCaption = False
        colMT101BanquesFrame2GrilleBQE_AD2.OptionsColumn.ShowInCustomizationForm = False
        colMT101BanquesFrame2GrilleBQE_AD2.UnboundType = DevExpress.Data.UnboundColumnType.[String]

        colMT101BanquesFrame2GrilleBQE_AD3.Caption = "BQE_AD3"
        colMT101BanquesFrame2GrilleBQE_AD3.FieldName = "BQE_AD3"
        colMT101BanquesFrame2GrilleBQE_AD3.Name = "colMT101BanquesFrame2GrilleBQE_AD3"
        colMT101BanquesFrame2GrilleBQE_AD3.OptionsColumn.AllowEdit = False
        colMT101BanquesFrame2GrilleBQE_AD3.OptionsColumn.AllowFocus = False
        colMT101BanquesFrame2GrilleBQE_AD3.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101BanquesFrame2GrilleBQE_AD3.OptionsColumn.AllowIncrementalSearch = False
        colMT101BanquesFrame2GrilleBQE_AD3.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101BanquesFrame2GrilleBQE_AD3.OptionsColumn.AllowMove = False
        colMT101BanquesFrame2GrilleBQE_AD3.OptionsColumn.AllowSize = False
        colMT101BanquesFrame2GrilleBQE_AD3.OptionsColumn.FixedWidth = True
        colMT101BanquesFrame2GrilleBQE_AD3.OptionsColumn.ReadOnly = True
        colMT101BanquesFrame2GrilleBQE_AD3.OptionsColumn.ShowCaption = False
        colMT101BanquesFrame2GrilleBQE_AD3.OptionsColumn.ShowInCustomizationForm = False
        colMT101BanquesFrame2GrilleBQE_AD3.UnboundType = DevExpress.Data.UnboundColumnType.[String]

        ' The BIC column is placed last among the visible columns and has the largest share of the
        ' width.
        colMT101BanquesFrame2GrilleBQE_BIC.Caption = "BIC de la banque"
        colMT101BanquesFrame2GrilleBQE_BIC.FieldName = "BQE_BIC"
        colMT101BanquesFrame2GrilleBQE_BIC.MinWidth = 115
        colMT101BanquesFrame2GrilleBQE_BIC.Name = "colMT101BanquesFrame2GrilleBQE_BIC"
        colMT101BanquesFrame2GrilleBQE_BIC.OptionsColumn.AllowEdit = False
        colMT101BanquesFrame2GrilleBQE_BIC.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101BanquesFrame2GrilleBQE_BIC.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101BanquesFrame2GrilleBQE_BIC.OptionsColumn.ReadOnly = True
        colMT101BanquesFrame2GrilleBQE_BIC.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colMT101BanquesFrame2GrilleBQE_BIC.Visible = True
        colMT101BanquesFrame2GrilleBQE_BIC.VisibleIndex = 3
        colMT101BanquesFrame2GrilleBQE_BIC.Width = 489

        ' The grid is added to the panel only after all of its settings are in place, while the
        ' panel's layout is still suspended.
        gfrmMainForm.kpFrame2_RFT3.Controls.Add(gcFrame2MT101Banques)

        ' EndInit runs for the grid, the view and the editor in the same order as their BeginInit
        ' calls, so the deferred updates are applied together.
        CType(gcFrame2MT101Banques, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame2MT101Banques, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RIICBMT101BanquesFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).EndInit()
        ' Passing True makes the panel perform the pending layout right away, which docks the new
        ' grid to fill it.
        gfrmMainForm.kpFrame2_RFT3.ResumeLayout(True)

    End Sub

    ''' <summary>
    ''' WithEvents fields let other code attach handlers to these columns and the editor with
    ''' Handles clauses.
    ''' </summary>
    Friend WithEvents colMT101BanquesFrame2GrilleID_BANQUE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101BanquesFrame2GrilleIMAGE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RIICBMT101BanquesFrame2Grille_IMAGE As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents colMT101BanquesFrame2GrilleBQE_NOM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101BanquesFrame2GrilleBQE_PAYS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101BanquesFrame2GrilleBQE_CODEPAYS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101BanquesFrame2GrilleBQE_AD1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101BanquesFrame2GrilleBQE_AD2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101BanquesFrame2GrilleBQE_AD3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101BanquesFrame2GrilleBQE_BIC As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' These beneficiary columns are declared in this module part, but CreerGrilleMT101_BANQUE
    ''' neither creates nor configures them.
    ''' </summary>
    Friend WithEvents colMT101BeneficiairesFrame2GrilleBENEF_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101BeneficiairesFrame2GrilleBENEF_RS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101BeneficiairesFrame2GrilleBENEF_CODEPAYS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101BeneficiairesFrame2GrilleBQE_NOM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101BeneficiairesFrame2GrilleDOB_AGENCE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101BeneficiairesFrame2GrilleDOB_IBAN As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' The grid and view fields are assigned by CreerGrilleMT101_BANQUE. Other code must not use
    ''' them before that sub has run.
    ''' </summary>
    Friend WithEvents gcFrame2MT101Banques As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFrame2MT101Banques As DevExpress.XtraGrid.Views.Grid.GridView

End Module
