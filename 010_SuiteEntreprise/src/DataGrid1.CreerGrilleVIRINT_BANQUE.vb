' Builds a read-only DevExpress grid that lists banks, entirely in code, and docks it into a panel
' of the main form. The single routine creates the grid control, its grid view, nine columns and
' an image combo editor, and stores them in module-level fields. It configures them between
' BeginInit and EndInit, then adds the grid to gfrmMainForm.kpFrame2_83. The main form must
' already exist, because its panel, its context menu and its icGrilles image collection are read
' here. Only the image, bank name, country and BIC columns are shown; the identifier, country code
' and three address columns stay hidden but still belong to the view's rows.
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Localization
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraEditors.Registrator
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Drawing
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Registrator
Imports DevExpress.XtraGrid.Scrolling
Imports DevExpress.Utils
Imports System.ComponentModel
Imports DevExpress.Data
Imports System.Collections.Generic
Imports System.Data.Odbc
Imports System.Data.SqlClient


Partial Module DataGrid1


    ''' <summary>
    ''' Takes no arguments and returns nothing; its result is the set of module fields it fills and
    ''' the grid it adds to the panel. Each call creates new instances, so a second call would
    ''' replace the fields and add another grid to the same panel.
    ''' </summary>
    Public Sub CreerGrilleVIRINT_BANQUE()
        ' Assigning these WithEvents fields attaches any handlers declared with Handles on them at
        ' the moment of assignment, so events on the grid and view can only reach such handlers
        ' after these lines run.
        gcFrame2VirIntBanques = New DevExpress.XtraGrid.GridControl()
        gvFrame2VirIntBanques = New DevExpress.XtraGrid.Views.Grid.GridView()
        colVirIntBanquesFrame2GrilleID_BANQUE = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirIntBanquesFrame2GrilleIMAGE = New DevExpress.XtraGrid.Columns.GridColumn()
        RIICBVirIntBanquesFrame2Grille_IMAGE = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        colVirIntBanquesFrame2GrilleBQE_NOM = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirIntBanquesFrame2GrilleBQE_PAYS = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirIntBanquesFrame2GrilleBQE_CODEPAYS = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirIntBanquesFrame2GrilleBQE_AD1 = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirIntBanquesFrame2GrilleBQE_AD2 = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirIntBanquesFrame2GrilleBQE_AD3 = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirIntBanquesFrame2GrilleBQE_BIC = New DevExpress.XtraGrid.Columns.GridColumn()

        ' BeginInit on the grid, view and editor defers their internal updates while many
        ' properties are set, and SuspendLayout holds the panel's layout likewise; each is matched
        ' by an EndInit or ResumeLayout at the end of the routine.
        CType(gcFrame2VirIntBanques, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2VirIntBanques, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RIICBVirIntBanquesFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).BeginInit()
        gfrmMainForm.kpFrame2_83.SuspendLayout()
        '
        'gcFrame2VirIntBanques
        '
        gcFrame2VirIntBanques.ContextMenuStrip = gfrmMainForm.cmsGCFrame2
        ' Docking to Fill makes the grid take the panel's whole client area, so the Location and
        ' Size set next only hold until the panel lays out its children.
        gcFrame2VirIntBanques.Dock = System.Windows.Forms.DockStyle.Fill
        gcFrame2VirIntBanques.Location = New System.Drawing.Point(0, 0)
        ' The view is linked both ways: it is the grid's MainView and a member of ViewCollection
        ' here, and its GridControl property is set back to this grid below.
        gcFrame2VirIntBanques.MainView = gvFrame2VirIntBanques
        gcFrame2VirIntBanques.Margin = New System.Windows.Forms.Padding(0)
        gcFrame2VirIntBanques.Name = "gcFrame2VirIntBanques"
        ' The image combo editor is registered in the grid's repository here, before the image
        ' column references it through ColumnEdit.
        gcFrame2VirIntBanques.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {RIICBVirIntBanquesFrame2Grille_IMAGE})
        gcFrame2VirIntBanques.Size = New System.Drawing.Size(1079, 347)
        gcFrame2VirIntBanques.TabIndex = 6
        gcFrame2VirIntBanques.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2VirIntBanques})
        '
        'gvFrame2VirIntBanques
        '
        gvFrame2VirIntBanques.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' All nine columns join the view in this order, but display order comes from VisibleIndex;
        ' the four columns made visible below appear as image, name, country and BIC, at indexes 0
        ' to 3.
        gvFrame2VirIntBanques.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colVirIntBanquesFrame2GrilleID_BANQUE, colVirIntBanquesFrame2GrilleIMAGE, colVirIntBanquesFrame2GrilleBQE_NOM, colVirIntBanquesFrame2GrilleBQE_PAYS, colVirIntBanquesFrame2GrilleBQE_CODEPAYS, colVirIntBanquesFrame2GrilleBQE_AD1, colVirIntBanquesFrame2GrilleBQE_AD2, colVirIntBanquesFrame2GrilleBQE_AD3, colVirIntBanquesFrame2GrilleBQE_BIC})
        gvFrame2VirIntBanques.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        gvFrame2VirIntBanques.GridControl = gcFrame2VirIntBanques
        gvFrame2VirIntBanques.Name = "gvFrame2VirIntBanques"
        gvFrame2VirIntBanques.NewItemRowText = "Aucun élément n'est sélectionné"
        gvFrame2VirIntBanques.OptionsBehavior.AllowIncrementalSearch = True
        ' With Editable False the whole view is read-only, whatever the per-column AllowEdit
        ' values say; selection, sorting and incremental search still work.
        gvFrame2VirIntBanques.OptionsBehavior.Editable = False
        ' LayoutVersion is compared with the version stored in a saved layout when that layout is
        ' restored, so changing it lets restore code tell layouts saved with an older column set
        ' apart.
        gvFrame2VirIntBanques.OptionsLayout.LayoutVersion = "1"
        gvFrame2VirIntBanques.OptionsSelection.EnableAppearanceFocusedCell = False
        ' MultiSelect lets users select several bank rows at once, so code reading the selection
        ' may get more than one row, or none.
        gvFrame2VirIntBanques.OptionsSelection.MultiSelect = True
        gvFrame2VirIntBanques.OptionsView.ShowGroupPanel = False
        gvFrame2VirIntBanques.OptionsView.ShowIndicator = False
        gvFrame2VirIntBanques.OptionsCustomization.AllowFilter = False
        gvFrame2VirIntBanques.PaintStyleName = "Skin"
        ' The default sort is ascending on bank name; it is added after Columns.AddRange because
        ' the sort entry refers to a column that must already belong to the view.
        gvFrame2VirIntBanques.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colVirIntBanquesFrame2GrilleBQE_NOM, DevExpress.Data.ColumnSortOrder.Ascending)})
        gvFrame2VirIntBanques.ViewCaption = "Portefeuille"
        ' The view's Images collection supplies header images, such as ImageIndex 3 on the image
        ' column; it is the same icGrilles collection the image editor draws its glyphs from.
        gvFrame2VirIntBanques.Images = gfrmMainForm.icGrilles
        '
        'colVirIntBanquesFrame2GrilleID_BANQUE
        '
        colVirIntBanquesFrame2GrilleID_BANQUE.Caption = "ID_BANQUE"
        ' ID_BANQUE is never made visible, and it cannot be focused, moved, sized, searched or
        ' listed in the customization form, so users cannot bring it into view. Code can still
        ' read the bank identifier from a row through this column.
        colVirIntBanquesFrame2GrilleID_BANQUE.FieldName = "ID_BANQUE"
        colVirIntBanquesFrame2GrilleID_BANQUE.Name = "colVirIntBanquesFrame2GrilleID_BANQUE"
        colVirIntBanquesFrame2GrilleID_BANQUE.OptionsColumn.AllowEdit = False
        colVirIntBanquesFrame2GrilleID_BANQUE.OptionsColumn.AllowFocus = False
        colVirIntBanquesFrame2GrilleID_BANQUE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirIntBanquesFrame2GrilleID_BANQUE.OptionsColumn.AllowIncrementalSearch = False
        colVirIntBanquesFrame2GrilleID_BANQUE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirIntBanquesFrame2GrilleID_BANQUE.OptionsColumn.AllowMove = False
        colVirIntBanquesFrame2GrilleID_BANQUE.OptionsColumn.AllowSize = False
        colVirIntBanquesFrame2GrilleID_BANQUE.OptionsColumn.FixedWidth = True
        colVirIntBanquesFrame2GrilleID_BANQUE.OptionsColumn.ReadOnly = True
        colVirIntBanquesFrame2GrilleID_BANQUE.OptionsColumn.ShowCaption = False
        colVirIntBanquesFrame2GrilleID_BANQUE.OptionsColumn.ShowInCustomizationForm = False
        ' UnboundType marks the column as unbound with Integer values, so the grid does not take
        ' it from a data source field and its values have to be supplied by code, for example
        ' through the view's unbound column data event.
        colVirIntBanquesFrame2GrilleID_BANQUE.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        '
        'colVirIntBanquesFrame2GrilleIMAGE
        '
        colVirIntBanquesFrame2GrilleIMAGE.ColumnEdit = RIICBVirIntBanquesFrame2Grille_IMAGE
        colVirIntBanquesFrame2GrilleIMAGE.FieldName = "IMAGE"
        colVirIntBanquesFrame2GrilleIMAGE.ImageAlignment = System.Drawing.StringAlignment.Center
        ' ImageIndex 3 draws image 3 of the view's Images collection in this column's header,
        ' centred by ImageAlignment.
        colVirIntBanquesFrame2GrilleIMAGE.ImageIndex = 3
        ' MinWidth 50 keeps the image column from shrinking below 50 pixels, and AllowSize False
        ' stops users from resizing it.
        colVirIntBanquesFrame2GrilleIMAGE.MinWidth = 50
        colVirIntBanquesFrame2GrilleIMAGE.Name = "colVirIntBanquesFrame2GrilleIMAGE"
        colVirIntBanquesFrame2GrilleIMAGE.OptionsColumn.AllowEdit = False
        colVirIntBanquesFrame2GrilleIMAGE.OptionsColumn.AllowSize = False
        colVirIntBanquesFrame2GrilleIMAGE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colVirIntBanquesFrame2GrilleIMAGE.Visible = True
        colVirIntBanquesFrame2GrilleIMAGE.VisibleIndex = 0
        colVirIntBanquesFrame2GrilleIMAGE.Width = 50
        '
        'RIICBVirIntBanquesFrame2Grille_IMAGE
        '
        RIICBVirIntBanquesFrame2Grille_IMAGE.AutoHeight = False
        RIICBVirIntBanquesFrame2Grille_IMAGE.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        RIICBVirIntBanquesFrame2Grille_IMAGE.CycleOnDblClick = False
        RIICBVirIntBanquesFrame2Grille_IMAGE.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        ' The single item maps a cell value of 0 to image index 18 with an empty description, so
        ' only cells whose IMAGE value matches 0 show a glyph; any other value matches no item.
        RIICBVirIntBanquesFrame2Grille_IMAGE.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 0, 18)})
        ' The large and small image sets both point to icGrilles, so the glyph index resolves
        ' against the same collection as the view's header images.
        RIICBVirIntBanquesFrame2Grille_IMAGE.LargeImages = gfrmMainForm.icGrilles
        RIICBVirIntBanquesFrame2Grille_IMAGE.Name = "RIICBVirIntBanquesFrame2Grille_IMAGE"
        ' ReadOnly together with ShowDropDown Never means the combo never opens its list or
        ' changes its value; it only paints the glyph for the cell value.
        RIICBVirIntBanquesFrame2Grille_IMAGE.ReadOnly = True
        RIICBVirIntBanquesFrame2Grille_IMAGE.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        RIICBVirIntBanquesFrame2Grille_IMAGE.ShowPopupShadow = False
        RIICBVirIntBanquesFrame2Grille_IMAGE.SmallImages = gfrmMainForm.icGrilles
        RIICBVirIntBanquesFrame2Grille_IMAGE.UseCtrlScroll = False
        '
        'colVirIntBanquesFrame2GrilleBQE_NOM
        '
        colVirIntBanquesFrame2GrilleBQE_NOM.Caption = "Nom de la banque"
        colVirIntBanquesFrame2GrilleBQE_NOM.FieldName = "BQE_NOM"
        ' MinWidth 115 on the name, country and BIC columns means the four visible columns can
        ' never together be narrower than 50 + 3 × 115 = 395 pixels.
        colVirIntBanquesFrame2GrilleBQE_NOM.MinWidth = 115
        colVirIntBanquesFrame2GrilleBQE_NOM.Name = "colVirIntBanquesFrame2GrilleBQE_NOM"
        colVirIntBanquesFrame2GrilleBQE_NOM.OptionsColumn.AllowEdit = False
        colVirIntBanquesFrame2GrilleBQE_NOM.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colVirIntBanquesFrame2GrilleBQE_NOM.Visible = True
        colVirIntBanquesFrame2GrilleBQE_NOM.VisibleIndex = 1
        ' Visible widths are 50, 293, 220 and 489, totalling 1052 pixels. With the view's
        ' automatic column width, which is its default, they act as proportions of the grid's
        ' width, so the name column gets 293/1052, about 28 percent.
        colVirIntBanquesFrame2GrilleBQE_NOM.Width = 293
        '
        'colVirIntBanquesFrame2GrilleBQE_PAYS
        '
        colVirIntBanquesFrame2GrilleBQE_PAYS.Caption = "Pays de la banque"
        colVirIntBanquesFrame2GrilleBQE_PAYS.FieldName = "BQE_PAYS"
        colVirIntBanquesFrame2GrilleBQE_PAYS.MinWidth = 115
        colVirIntBanquesFrame2GrilleBQE_PAYS.Name = "colVirIntBanquesFrame2GrilleBQE_PAYS"
        colVirIntBanquesFrame2GrilleBQE_PAYS.OptionsColumn.AllowEdit = False
        ' Grouping and cell merging are turned off for the country column, as they are for the BIC
        ' column below, while both columns stay visible and sortable.
        colVirIntBanquesFrame2GrilleBQE_PAYS.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirIntBanquesFrame2GrilleBQE_PAYS.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirIntBanquesFrame2GrilleBQE_PAYS.OptionsColumn.ReadOnly = True
        colVirIntBanquesFrame2GrilleBQE_PAYS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colVirIntBanquesFrame2GrilleBQE_PAYS.Visible = True
        colVirIntBanquesFrame2GrilleBQE_PAYS.VisibleIndex = 2
        colVirIntBanquesFrame2GrilleBQE_PAYS.Width = 220
        '
        'colVirIntBanquesFrame2GrilleBQE_CODEPAYS
        '
        colVirIntBanquesFrame2GrilleBQE_CODEPAYS.Caption = "BQE_CODEPAYS"
        ' BQE_CODEPAYS and the three address columns below repeat the hidden-column settings of
        ' ID_BANQUE: never visible, not focusable, not searchable and kept out of the
        ' customization form, so they carry row data only.
        colVirIntBanquesFrame2GrilleBQE_CODEPAYS.FieldName = "BQE_CODEPAYS"
        colVirIntBanquesFrame2GrilleBQE_CODEPAYS.Name = "colVirIntBanquesFrame2GrilleBQE_CODEPAYS"
        colVirIntBanquesFrame2GrilleBQE_CODEPAYS.OptionsColumn.AllowEdit = False
        colVirIntBanquesFrame2GrilleBQE_CODEPAYS.OptionsColumn.AllowFocus = False
        colVirIntBanquesFrame2GrilleBQE_CODEPAYS.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirIntBanquesFrame2GrilleBQE_CODEPAYS.OptionsColumn.AllowIncrementalSearch = False
        colVirIntBanquesFrame2GrilleBQE_CODEPAYS.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirIntBanquesFrame2GrilleBQE_CODEPAYS.OptionsColumn.AllowMove = False
        colVirIntBanquesFrame2GrilleBQE_CODEPAYS.OptionsColumn.AllowSize = False
        colVirIntBanquesFrame2GrilleBQE_CODEPAYS.OptionsColumn.FixedWidth = True
        colVirIntBanquesFrame2GrilleBQE_CODEPAYS.OptionsColumn.ReadOnly = True
        colVirIntBanquesFrame2GrilleBQE_CODEPAYS.OptionsColumn.ShowCaption = False
        colVirIntBanquesFrame2GrilleBQE_CODEPAYS.OptionsColumn.ShowInCustomizationForm = False
        ' Like the other String unbound columns, its values are supplied by code rather than read
        ' from a bound field of that name.
        colVirIntBanquesFrame2GrilleBQE_CODEPAYS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVirIntBanquesFrame2GrilleBQE_AD1
        '
        colVirIntBanquesFrame2GrilleBQE_AD1.Caption = "BQE_AD1"
        colVirIntBanquesFrame2GrilleBQE_AD1.FieldName = "BQE_AD1"
        colVirIntBanquesFrame2GrilleBQE_AD1.Name = "colVirIntBanquesFrame2GrilleBQE_AD1"
        colVirIntBanquesFrame2GrilleBQE_AD1.OptionsColumn.AllowEdit = False
        colVirIntBanquesFrame2GrilleBQE_AD1.OptionsColumn.AllowFocus = False
        colVirIntBanquesFrame2GrilleBQE_AD1.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirIntBanquesFrame2GrilleBQE_AD1.OptionsColumn.AllowIncrementalSearch = False
        colVirIntBanquesFrame2GrilleBQE_AD1.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirIntBanquesFrame2GrilleBQE_AD1.OptionsColumn.AllowMove = False
        colVirIntBanquesFrame2GrilleBQE_AD1.OptionsColumn.AllowSize = False
        colVirIntBanquesFrame2GrilleBQE_AD1.OptionsColumn.FixedWidth = True
        colVirIntBanquesFrame2GrilleBQE_AD1.OptionsColumn.ReadOnly = True
        colVirIntBanquesFrame2GrilleBQE_AD1.OptionsColumn.ShowCaption = False
        colVirIntBanquesFrame2GrilleBQE_AD1.OptionsColumn.ShowInCustomizationForm = False
        colVirIntBanquesFrame2GrilleBQE_AD1.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVirIntBanquesFrame2GrilleBQE_AD2
        '
        colVirIntBanquesFrame2GrilleBQE_AD2.Caption = "BQE_AD2"
        colVirIntBanquesFrame2GrilleBQE_AD2.FieldName = "BQE_AD2"
        colVirIntBanquesFrame2GrilleBQE_AD2.Name = "colVirIntBanquesFrame2GrilleBQE_AD2"
        colVirIntBanquesFrame2GrilleBQE_AD2.OptionsColumn.AllowEdit = False
        colVirIntBanquesFrame2GrilleBQE_AD2.OptionsColumn.AllowFocus = False
        colVirIntBanquesFrame2GrilleBQE_AD2.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirIntBanquesFrame2GrilleBQE_AD2.OptionsColumn.AllowIncrementalSearch = False
        colVirIntBanquesFrame2GrilleBQE_AD2.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirIntBanquesFrame2GrilleBQE_AD2.OptionsColumn.AllowMove = False
        colVirIntBanquesFrame2GrilleBQE_AD2.OptionsColumn.AllowSize = False
        colVirIntBanquesFrame2GrilleBQE_AD2.OptionsColumn.FixedWidth = True
        colVirIntBanquesFrame2GrilleBQE_AD2.OptionsColumn.ReadOnly = True
        colVirIntBanquesFrame2GrilleBQE_AD2.OptionsColumn.ShowCaption = False
        colVirIntBanquesFrame2GrilleBQE_AD2.OptionsColumn.ShowInCustomizationForm = False
        colVirIntBanquesFrame2GrilleBQE_AD2.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVirIntBanquesFrame2GrilleBQE_AD3
        '
        colVirIntBanquesFrame2GrilleBQE_AD3.Caption = "BQE_AD3"
        colVirIntBanquesFrame2GrilleBQE_AD3.FieldName = "BQE_AD3"
        colVirIntBanquesFrame2GrilleBQE_AD3.Name = "colVirIntBanquesFrame2GrilleBQE_AD3"
        colVirIntBanquesFrame2GrilleBQE_AD3.OptionsColumn.AllowEdit = False
        colVirIntBanquesFrame2GrilleBQE_AD3.OptionsColumn.AllowFocus = False
        colVirIntBanquesFrame2GrilleBQE_AD3.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirIntBanquesFrame2GrilleBQE_AD3.OptionsColumn.AllowIncrementalSearch = False
        colVirIntBanquesFrame2GrilleBQE_AD3.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirIntBanquesFrame2GrilleBQE_AD3.OptionsColumn.AllowMove = False
        colVirIntBanquesFrame2GrilleBQE_AD3.OptionsColumn.AllowSize = False
        colVirIntBanquesFrame2GrilleBQE_AD3.OptionsColumn.FixedWidth = True
        colVirIntBanquesFrame2GrilleBQE_AD3.OptionsColumn.ReadOnly = True
        colVirIntBanquesFrame2GrilleBQE_AD3.OptionsColumn.ShowCaption = False
        colVirIntBanquesFrame2GrilleBQE_AD3.OptionsColumn.ShowInCustomizationForm = False
        colVirIntBanquesFrame2GrilleBQE_AD3.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVirIntBanquesFrame2GrilleBQE_BIC
        '
        colVirIntBanquesFrame2GrilleBQE_BIC.Caption = "BIC de la banque"
        ' The BIC column takes the largest share of width and is the last visible column, at index
        ' 3.
        colVirIntBanquesFrame2GrilleBQE_BIC.FieldName = "BQE_BIC"
        colVirIntBanquesFrame2GrilleBQE_BIC.MinWidth = 115
        colVirIntBanquesFrame2GrilleBQE_BIC.Name = "colVirIntBanquesFrame2GrilleBQE_BIC"
        colVirIntBanquesFrame2GrilleBQE_BIC.OptionsColumn.AllowEdit = False
        colVirIntBanquesFrame2GrilleBQE_BIC.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirIntBanquesFrame2GrilleBQE_BIC.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirIntBanquesFrame2GrilleBQE_BIC.OptionsColumn.ReadOnly = True
        colVirIntBanquesFrame2GrilleBQE_BIC.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colVirIntBanquesFrame2GrilleBQE_BIC.Visible = True
        colVirIntBanquesFrame2GrilleBQE_BIC.VisibleIndex = 3
        colVirIntBanquesFrame2GrilleBQE_BIC.Width = 489

        ' The grid joins the panel while its initialization is still pending, so the panel sees it
        ' only once EndInit and ResumeLayout below have run.
        gfrmMainForm.kpFrame2_83.Controls.Add(gcFrame2VirIntBanques)

        ' EndInit runs for the grid, the view and the editor, each matching a BeginInit above; a
        ' component left without it would keep its updates deferred.
        CType(gcFrame2VirIntBanques, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame2VirIntBanques, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RIICBVirIntBanquesFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) performs the pending layout at once, so docking to Fill takes effect
        ' now instead of waiting for the next layout pass.
        gfrmMainForm.kpFrame2_83.ResumeLayout(True)

    End Sub

    ''' <summary>
    ''' These module-level fields hold the components so that other code in the assembly can reach
    ''' them; they are Nothing until CreerGrilleVIRINT_BANQUE runs, and WithEvents lets handlers
    ''' attach through Handles clauses.
    ''' </summary>
    Friend WithEvents gcFrame2VirIntBanques As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFrame2VirIntBanques As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colVirIntBanquesFrame2GrilleID_BANQUE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntBanquesFrame2GrilleIMAGE As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' The editor field refers to the same instance that is registered in the grid's repository and
    ''' assigned to the image column's ColumnEdit.
    ''' </summary>
    Friend WithEvents RIICBVirIntBanquesFrame2Grille_IMAGE As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox

End Module
