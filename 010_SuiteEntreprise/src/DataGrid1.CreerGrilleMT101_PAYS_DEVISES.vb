' Builds a read-only DevExpress grid that lists countries with their currencies and places it
' inside the main form's kpFrame2_RFT4 container. The module-level fields hold the grid control,
' its single view, an image combo repository item and the columns, so other code in the module can
' reach them once CreerGrilleMT101_PAYS_DEVISES has run. The routine follows the designer pattern:
' create every component, open BeginInit and suspend the host's layout, set properties, add the
' grid to the host, then close EndInit and resume layout. It must run after gfrmMainForm, its
' context menu cmsGCFrame2, its image collection icGrilles and kpFrame2_RFT4 exist, because all
' four are read during setup. Each call creates new instances in the fields and adds another grid
' to the container.
Imports Microsoft.Office.Interop
Imports DevExpress.XtraPrinting.Native


Partial Module DataGrid1

    '///////////////////////////////////////////////Debut MT101: PAYS_DEVISES/////////////////////////////////////////////////////
    Friend WithEvents gcFrame2MT101PaysDevises As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFrame2MT101PaysDevises As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colMT101PaysDevisesFrame2GrilleID_PAYS_DEVISES As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101PaysDevisesFrame2GrilleIMAGE As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Shared editor for the IMAGE column, so each cell in that column is drawn as a glyph from
    ''' icGrilles rather than as text.
    ''' </summary>
    Friend WithEvents RIICBMT101PaysDevisesFrame2Grille_IMAGE As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents colMT101PaysDevisesFrame2GrilleDEV_INTITULE_PAYS As DevExpress.XtraGrid.Columns.GridColumn

    ''' <summary>
    ''' Every component is instantiated before BeginInit, because the property blocks below
    ''' cross-reference one another (view to grid, column to repository item, sort info to column).
    ''' </summary>
    Sub CreerGrilleMT101_PAYS_DEVISES()
        gcFrame2MT101PaysDevises = New DevExpress.XtraGrid.GridControl
        gvFrame2MT101PaysDevises = New DevExpress.XtraGrid.Views.Grid.GridView()
        colMT101PaysDevisesFrame2GrilleID_PAYS_DEVISES = New DevExpress.XtraGrid.Columns.GridColumn
        colMT101PaysDevisesFrame2GrilleIMAGE = New DevExpress.XtraGrid.Columns.GridColumn
        RIICBMT101PaysDevisesFrame2Grille_IMAGE = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        colMT101PaysDevisesFrame2GrilleDEV_INTITULE_PAYS = New DevExpress.XtraGrid.Columns.GridColumn
        colMT101PaysDevisesFrame2GrilleDEV_INTITULE_DEVISE = New DevExpress.XtraGrid.Columns.GridColumn
        colMT101PaysDevisesFrame2GrilleDEV_DECIMALE = New DevExpress.XtraGrid.Columns.GridColumn
        colMT101PaysDevisesFrame2GrilleDEV_TAUX = New DevExpress.XtraGrid.Columns.GridColumn
        colMT101PaysDevisesFrame2GrilleDEV_ISO_PAYS = New DevExpress.XtraGrid.Columns.GridColumn
        colMT101PaysDevisesFrame2GrilleDEV_ISO_DEVISE = New DevExpress.XtraGrid.Columns.GridColumn
        ' BeginInit on the grid, the view and the repository item defers their internal updates
        ' until the matching EndInit calls at the end, so settings such as the sort on a column
        ' can be applied in any order without intermediate refreshes.
        CType(gcFrame2MT101PaysDevises, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2MT101PaysDevises, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RIICBMT101PaysDevisesFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Paired with ResumeLayout(True) at the end so the container lays out only once, after the
        ' grid is added.
        gfrmMainForm.kpFrame2_RFT4.SuspendLayout()
        '
        'gcFrame2MT101PaysDevises
        '
        gcFrame2MT101PaysDevises.ContextMenuStrip = gfrmMainForm.cmsGCFrame2
        ' With Dock set to Fill, the Location and Size below are only initial values; the real
        ' size follows kpFrame2_RFT4.
        gcFrame2MT101PaysDevises.Dock = System.Windows.Forms.DockStyle.Fill
        gcFrame2MT101PaysDevises.Location = New System.Drawing.Point(0, 0)
        gcFrame2MT101PaysDevises.MainView = gvFrame2MT101PaysDevises
        gcFrame2MT101PaysDevises.Margin = New System.Windows.Forms.Padding(0)
        gcFrame2MT101PaysDevises.Name = "gcFrame2MT101PaysDevises"
        ' The repository item is registered with the grid so that the IMAGE column's ColumnEdit
        ' can refer to it.
        gcFrame2MT101PaysDevises.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {RIICBMT101PaysDevisesFrame2Grille_IMAGE})
        gcFrame2MT101PaysDevises.Size = New System.Drawing.Size(1062, 291)
        gcFrame2MT101PaysDevises.TabIndex = 6
        gcFrame2MT101PaysDevises.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2MT101PaysDevises})
        '
        'gvFrame2MT101PaysDevises
        '
        gvFrame2MT101PaysDevises.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The order in this array is not the display order; VisibleIndex decides it: image 0, Pays
        ' 1, Code ISO du pays 2, Devise 3, Code ISO devise 4, Cours devise 5, Nb de décimale 6.
        ' The ID column never gets Visible set, so it stays hidden.
        gvFrame2MT101PaysDevises.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colMT101PaysDevisesFrame2GrilleID_PAYS_DEVISES, colMT101PaysDevisesFrame2GrilleIMAGE, colMT101PaysDevisesFrame2GrilleDEV_INTITULE_PAYS, colMT101PaysDevisesFrame2GrilleDEV_INTITULE_DEVISE, colMT101PaysDevisesFrame2GrilleDEV_DECIMALE, colMT101PaysDevisesFrame2GrilleDEV_TAUX, colMT101PaysDevisesFrame2GrilleDEV_ISO_PAYS, colMT101PaysDevisesFrame2GrilleDEV_ISO_DEVISE})
        gvFrame2MT101PaysDevises.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        gvFrame2MT101PaysDevises.GridControl = gcFrame2MT101PaysDevises
        gvFrame2MT101PaysDevises.Name = "gvFrame2MT101PaysDevises"
        gvFrame2MT101PaysDevises.NewItemRowText = "Aucun élément n'est sélectionné"
        gvFrame2MT101PaysDevises.OptionsBehavior.AllowIncrementalSearch = True
        ' With Editable False no cell enters edit mode; the per-column AllowEdit and ReadOnly
        ' settings keep the columns read-only even if the view is made editable again.
        gvFrame2MT101PaysDevises.OptionsBehavior.Editable = False
        gvFrame2MT101PaysDevises.OptionsLayout.LayoutVersion = "1"
        ' Turning off the focused-cell appearance, together with MultiSelect, makes the highlight
        ' apply to whole rows and lets the user select several rows at once.
        gvFrame2MT101PaysDevises.OptionsSelection.EnableAppearanceFocusedCell = False
        gvFrame2MT101PaysDevises.OptionsSelection.MultiSelect = True
        gvFrame2MT101PaysDevises.OptionsView.ShowGroupPanel = False
        gvFrame2MT101PaysDevises.OptionsView.ShowIndicator = False
        ' AllowFilter False removes the column filter buttons, while AllowIncrementalSearch above
        ' still lets typing jump to a matching row.
        gvFrame2MT101PaysDevises.OptionsCustomization.AllowFilter = False
        gvFrame2MT101PaysDevises.PaintStyleName = "Skin"
        ' Rows start sorted by country name in ascending order, so "Allemagne" appears before
        ' "France"; this sort is applied when EndInit runs.
        gvFrame2MT101PaysDevises.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colMT101PaysDevisesFrame2GrilleDEV_INTITULE_PAYS, DevExpress.Data.ColumnSortOrder.Ascending)})
        gvFrame2MT101PaysDevises.ViewCaption = "Portefeuille"
        ' icGrilles supplies the header image picked by ImageIndex on the IMAGE column.
        gvFrame2MT101PaysDevises.Images = gfrmMainForm.icGrilles
        '
        'colMT101PaysDevisesFrame2GrilleID_PAYS_DEVISES
        '
        colMT101PaysDevisesFrame2GrilleID_PAYS_DEVISES.Caption = "ID_PAYS_DEVISES"
        colMT101PaysDevisesFrame2GrilleID_PAYS_DEVISES.FieldName = "ID_PAYS_DEVISES"
        colMT101PaysDevisesFrame2GrilleID_PAYS_DEVISES.Name = "colMT101PaysDevisesFrame2GrilleID_PAYS_DEVISES"
        colMT101PaysDevisesFrame2GrilleID_PAYS_DEVISES.OptionsColumn.AllowEdit = False
        colMT101PaysDevisesFrame2GrilleID_PAYS_DEVISES.OptionsColumn.AllowFocus = False
        colMT101PaysDevisesFrame2GrilleID_PAYS_DEVISES.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colMT101PaysDevisesFrame2GrilleID_PAYS_DEVISES.OptionsColumn.AllowIncrementalSearch = False
        colMT101PaysDevisesFrame2GrilleID_PAYS_DEVISES.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colMT101PaysDevisesFrame2GrilleID_PAYS_DEVISES.OptionsColumn.AllowMove = False
        colMT101PaysDevisesFrame2GrilleID_PAYS_DEVISES.OptionsColumn.AllowSize = False
        colMT101PaysDevisesFrame2GrilleID_PAYS_DEVISES.OptionsColumn.FixedWidth = True
        colMT101PaysDevisesFrame2GrilleID_PAYS_DEVISES.OptionsColumn.ReadOnly = True
        colMT101PaysDevisesFrame2GrilleID_PAYS_DEVISES.OptionsColumn.ShowCaption = False
        colMT101PaysDevisesFrame2GrilleID_PAYS_DEVISES.OptionsColumn.ShowInCustomizationForm = False
        ' Declares the column's value type as integer.
        colMT101PaysDevisesFrame2GrilleID_PAYS_DEVISES.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        '
        'colMT101PaysDevisesFrame2GrilleIMAGE
        '
        colMT101PaysDevisesFrame2GrilleIMAGE.ColumnEdit = RIICBMT101PaysDevisesFrame2Grille_IMAGE
        colMT101PaysDevisesFrame2GrilleIMAGE.FieldName = "IMAGE"
        colMT101PaysDevisesFrame2GrilleIMAGE.ImageAlignment = System.Drawing.StringAlignment.Center
        colMT101PaysDevisesFrame2GrilleIMAGE.ImageIndex = 3
        colMT101PaysDevisesFrame2GrilleIMAGE.Name = "colMT101PaysDevisesFrame2GrilleIMAGE"
        colMT101PaysDevisesFrame2GrilleIMAGE.OptionsColumn.AllowEdit = False
        colMT101PaysDevisesFrame2GrilleIMAGE.OptionsColumn.AllowSize = False
        colMT101PaysDevisesFrame2GrilleIMAGE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colMT101PaysDevisesFrame2GrilleIMAGE.Visible = True
        colMT101PaysDevisesFrame2GrilleIMAGE.VisibleIndex = 0
        ' Width and MinWidth both at 50, together with AllowSize False, keep this column fixed at
        ' 50 pixels.
        colMT101PaysDevisesFrame2GrilleIMAGE.Width = 50
        colMT101PaysDevisesFrame2GrilleIMAGE.MinWidth = 50
        '
        'RIICBMT101PaysDevisesFrame2Grille_IMAGE
        '
        RIICBMT101PaysDevisesFrame2Grille_IMAGE.AutoHeight = False
        RIICBMT101PaysDevisesFrame2Grille_IMAGE.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        RIICBMT101PaysDevisesFrame2Grille_IMAGE.CycleOnDblClick = False
        RIICBMT101PaysDevisesFrame2Grille_IMAGE.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        ' Single item: a cell whose value is the string "0" shows image 19 of icGrilles, with an
        ' empty description.
        RIICBMT101PaysDevisesFrame2Grille_IMAGE.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", "0", 19)})
        RIICBMT101PaysDevisesFrame2Grille_IMAGE.LargeImages = gfrmMainForm.icGrilles
        RIICBMT101PaysDevisesFrame2Grille_IMAGE.Name = "RIICBMT101PaysDevisesFrame2Grille_IMAGE"
        ' ReadOnly, ShowDropDown Never and CycleOnDblClick False together mean the glyph cannot be
        ' changed by clicking, double-clicking or opening the combo's popup.
        RIICBMT101PaysDevisesFrame2Grille_IMAGE.ReadOnly = True
        RIICBMT101PaysDevisesFrame2Grille_IMAGE.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        RIICBMT101PaysDevisesFrame2Grille_IMAGE.ShowPopupShadow = False
        RIICBMT101PaysDevisesFrame2Grille_IMAGE.SmallImages = gfrmMainForm.icGrilles
        RIICBMT101PaysDevisesFrame2Grille_IMAGE.UseCtrlScroll = False
        '
        'colMT101PaysDevisesFrame2GrilleDEV_INTITULE_PAYS
        '
        colMT101PaysDevisesFrame2GrilleDEV_INTITULE_PAYS.AppearanceCell.Options.UseTextOptions = True
        colMT101PaysDevisesFrame2GrilleDEV_INTITULE_PAYS.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colMT101PaysDevisesFrame2GrilleDEV_INTITULE_PAYS.Caption = "Pays"
        colMT101PaysDevisesFrame2GrilleDEV_INTITULE_PAYS.FieldName = "DEV_INTITULE_PAYS"
        ' MinWidth 50 with Width 233 leaves the user free to shrink the country column down to 50
        ' pixels.
        colMT101PaysDevisesFrame2GrilleDEV_INTITULE_PAYS.MinWidth = 50
        colMT101PaysDevisesFrame2GrilleDEV_INTITULE_PAYS.Name = "colMT101PaysDevisesFrame2GrilleDEV_INTITULE_PAYS"
        colMT101PaysDevisesFrame2GrilleDEV_INTITULE_PAYS.OptionsColumn.AllowEdit = False
        colMT101PaysDevisesFrame2GrilleDEV_INTITULE_PAYS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colMT101PaysDevisesFrame2GrilleDEV_INTITULE_PAYS.Visible = True
        colMT101PaysDevisesFrame2GrilleDEV_INTITULE_PAYS.VisibleIndex = 1
        colMT101PaysDevisesFrame2GrilleDEV_INTITULE_PAYS.Width = 233
        '
        'colMT101PaysDevisesFrame2GrilleDEV_INTITULE_DEVISE
        '
        colMT101PaysDevisesFrame2GrilleDEV_INTITULE_DEVISE.Caption = "Devise"
        colMT101PaysDevisesFrame2GrilleDEV_INTITULE_DEVISE.FieldName = "DEV_INTITULE_DEVISE"
        colMT101PaysDevisesFrame2GrilleDEV_INTITULE_DEVISE.MinWidth = 60
        colMT101PaysDevisesFrame2GrilleDEV_INTITULE_DEVISE.Name = "colMT101PaysDevisesFrame2GrilleDEV_INTITULE_DEVISE"
        colMT101PaysDevisesFrame2GrilleDEV_INTITULE_DEVISE.OptionsColumn.AllowEdit = False
        colMT101PaysDevisesFrame2GrilleDEV_INTITULE_DEVISE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colMT101PaysDevisesFrame2GrilleDEV_INTITULE_DEVISE.Visible = True
        colMT101PaysDevisesFrame2GrilleDEV_INTITULE_DEVISE.VisibleIndex = 3
        colMT101PaysDevisesFrame2GrilleDEV_INTITULE_DEVISE.Width = 206
        '
        'colMT101PaysDevisesFrame2GrilleDEV_DECIMALE
        '
        colMT101PaysDevisesFrame2GrilleDEV_DECIMALE.Caption = "Nb de décimale"
        colMT101PaysDevisesFrame2GrilleDEV_DECIMALE.FieldName = "DEV_DECIMALE"
        colMT101PaysDevisesFrame2GrilleDEV_DECIMALE.MinWidth = 100
        colMT101PaysDevisesFrame2GrilleDEV_DECIMALE.Name = "colMT101PaysDevisesFrame2GrilleDEV_DECIMALE"
        colMT101PaysDevisesFrame2GrilleDEV_DECIMALE.OptionsColumn.AllowEdit = False
        colMT101PaysDevisesFrame2GrilleDEV_DECIMALE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colMT101PaysDevisesFrame2GrilleDEV_DECIMALE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colMT101PaysDevisesFrame2GrilleDEV_DECIMALE.OptionsColumn.ReadOnly = True
        ' Integer typing makes this column sort numerically, so 2 comes before 10.
        colMT101PaysDevisesFrame2GrilleDEV_DECIMALE.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        colMT101PaysDevisesFrame2GrilleDEV_DECIMALE.Visible = True
        colMT101PaysDevisesFrame2GrilleDEV_DECIMALE.VisibleIndex = 6
        colMT101PaysDevisesFrame2GrilleDEV_DECIMALE.Width = 149
        '
        'colMT101PaysDevisesFrame2GrilleDEV_TAUX
        '
        colMT101PaysDevisesFrame2GrilleDEV_TAUX.Caption = "Cours devise"
        colMT101PaysDevisesFrame2GrilleDEV_TAUX.FieldName = "DEV_TAUX"
        colMT101PaysDevisesFrame2GrilleDEV_TAUX.MinWidth = 95
        colMT101PaysDevisesFrame2GrilleDEV_TAUX.Name = "colMT101PaysDevisesFrame2GrilleDEV_TAUX"
        colMT101PaysDevisesFrame2GrilleDEV_TAUX.OptionsColumn.AllowEdit = False
        colMT101PaysDevisesFrame2GrilleDEV_TAUX.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colMT101PaysDevisesFrame2GrilleDEV_TAUX.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colMT101PaysDevisesFrame2GrilleDEV_TAUX.OptionsColumn.ReadOnly = True
        colMT101PaysDevisesFrame2GrilleDEV_TAUX.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        colMT101PaysDevisesFrame2GrilleDEV_TAUX.Visible = True
        colMT101PaysDevisesFrame2GrilleDEV_TAUX.VisibleIndex = 5
        colMT101PaysDevisesFrame2GrilleDEV_TAUX.Width = 206
        '
        'colMT101PaysDevisesFrame2GrilleDEV_ISO_PAYS
        '
        colMT101PaysDevisesFrame2GrilleDEV_ISO_PAYS.Caption = "Code ISO du pays"
        colMT101PaysDevisesFrame2GrilleDEV_ISO_PAYS.FieldName = "DEV_ISO_PAYS"
        colMT101PaysDevisesFrame2GrilleDEV_ISO_PAYS.MinWidth = 115
        colMT101PaysDevisesFrame2GrilleDEV_ISO_PAYS.Name = "colMT101PaysDevisesFrame2GrilleDEV_ISO_PAYS"
        colMT101PaysDevisesFrame2GrilleDEV_ISO_PAYS.OptionsColumn.AllowEdit = False
        colMT101PaysDevisesFrame2GrilleDEV_ISO_PAYS.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colMT101PaysDevisesFrame2GrilleDEV_ISO_PAYS.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colMT101PaysDevisesFrame2GrilleDEV_ISO_PAYS.OptionsColumn.ReadOnly = True
        colMT101PaysDevisesFrame2GrilleDEV_ISO_PAYS.OptionsColumn.ShowInCustomizationForm = False
        colMT101PaysDevisesFrame2GrilleDEV_ISO_PAYS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colMT101PaysDevisesFrame2GrilleDEV_ISO_PAYS.Visible = True
        colMT101PaysDevisesFrame2GrilleDEV_ISO_PAYS.VisibleIndex = 2
        colMT101PaysDevisesFrame2GrilleDEV_ISO_PAYS.Width = 115
        '
        'colMT101PaysDevisesFrame2GrilleDEV_ISO_DEVISE
        '
        colMT101PaysDevisesFrame2GrilleDEV_ISO_DEVISE.Caption = "Code ISO devise"
        colMT101PaysDevisesFrame2GrilleDEV_ISO_DEVISE.FieldName = "DEV_ISO_DEVISE"
        colMT101PaysDevisesFrame2GrilleDEV_ISO_DEVISE.MinWidth = 105
        colMT101PaysDevisesFrame2GrilleDEV_ISO_DEVISE.Name = "colMT101PaysDevisesFrame2GrilleDEV_ISO_DEVISE"
        colMT101PaysDevisesFrame2GrilleDEV_ISO_DEVISE.OptionsColumn.AllowEdit = False
        colMT101PaysDevisesFrame2GrilleDEV_ISO_DEVISE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colMT101PaysDevisesFrame2GrilleDEV_ISO_DEVISE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colMT101PaysDevisesFrame2GrilleDEV_ISO_DEVISE.OptionsColumn.ReadOnly = True
        colMT101PaysDevisesFrame2GrilleDEV_ISO_DEVISE.OptionsColumn.ShowInCustomizationForm = False
        colMT101PaysDevisesFrame2GrilleDEV_ISO_DEVISE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colMT101PaysDevisesFrame2GrilleDEV_ISO_DEVISE.Visible = True
        colMT101PaysDevisesFrame2GrilleDEV_ISO_DEVISE.VisibleIndex = 4
        colMT101PaysDevisesFrame2GrilleDEV_ISO_DEVISE.Width = 112
        '
        gfrmMainForm.kpFrame2_RFT4.Controls.Add(gcFrame2MT101PaysDevises)
        ' EndInit applies the deferred settings, including the initial sort; the grid, view and
        ' repository item are closed in the same order they were opened.
        CType(gcFrame2MT101PaysDevises, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame2MT101PaysDevises, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RIICBMT101PaysDevisesFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) forces an immediate layout pass, so the Fill docking sizes the grid
        ' to the container right away.
        gfrmMainForm.kpFrame2_RFT4.ResumeLayout(True)

    End Sub


End Module
