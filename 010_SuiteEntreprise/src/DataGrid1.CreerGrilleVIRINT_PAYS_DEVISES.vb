' Builds at runtime a read-only DevExpress grid that lists country and currency rows, and places
' it in the kpFrame2_84 panel of the main form. The single routine creates the grid control, its
' GridView, eight columns and an image combo box editor. It configures all of them between
' BeginInit/EndInit calls while the host panel's layout is suspended, then adds the grid to the
' panel. No data is bound here: the columns only name the fields (FieldName) that a data source
' must supply later.
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Data

Partial Module DataGrid1


    ''' <summary>
    ''' Each call creates fresh grid, view, column and editor objects and overwrites the
    ''' module-level references to them. Any earlier objects they pointed to are no longer reachable
    ''' through these names.
    ''' </summary>
    Public Sub CreerGrilleVIRINT_PAYS_DEVISES()

        ' Every object is created before any property is set, because the setup links them to each
        ' other (MainView, GridControl, ColumnEdit, the Columns and RepositoryItems collections).
        ' Setting a link to an object that does not yet exist would assign Nothing.
        gcFrame2VirIntPaysDevises = New DevExpress.XtraGrid.GridControl
        gvFrame2VirIntPaysDevises = New DevExpress.XtraGrid.Views.Grid.GridView
        colVirIntPaysDevisesFrame2GrilleID_PAYS_DEVISES = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntPaysDevisesFrame2GrilleIMAGE = New DevExpress.XtraGrid.Columns.GridColumn
        RIICBVirIntPaysDevisesFrame2Grille_IMAGE = New RepositoryItemImageComboBox
        colVirIntPaysDevisesFrame2GrilleDEV_INTITULE_PAYS = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntPaysDevisesFrame2GrilleDEV_INTITULE_DEVISE = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntPaysDevisesFrame2GrilleDEV_DECIMALE = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntPaysDevisesFrame2GrilleDEV_TAUX = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntPaysDevisesFrame2GrilleDEV_ISO_PAYS = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntPaysDevisesFrame2GrilleDEV_ISO_DEVISE = New DevExpress.XtraGrid.Columns.GridColumn
        ' BeginInit on the grid, view and editor defers their internal updates until the matching
        ' EndInit at the end of the routine. Properties can therefore be assigned in any order
        ' without intermediate refreshes. Each BeginInit here must keep its paired EndInit.
        CType(gcFrame2VirIntPaysDevises, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2VirIntPaysDevises, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RIICBVirIntPaysDevisesFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Suspends layout of the host panel until ResumeLayout(True) at the end, so the panel does
        ' not recalculate its layout while the grid is being configured and added.
        gfrmMainForm.kpFrame2_84.SuspendLayout()
        '
        'gcFrame2VirIntPaysDevises
        '
        gcFrame2VirIntPaysDevises.ContextMenuStrip = gfrmMainForm.cmsGCFrame2
        ' Once the grid is added to the panel, Dock Fill makes it fill the panel. The Location and
        ' Size values below then only apply until docking takes over.
        gcFrame2VirIntPaysDevises.Dock = System.Windows.Forms.DockStyle.Fill
        gcFrame2VirIntPaysDevises.Location = New System.Drawing.Point(0, 0)
        ' The view is both set as MainView and registered in ViewCollection (below). The grid uses
        ' MainView as the view it displays.
        gcFrame2VirIntPaysDevises.MainView = gvFrame2VirIntPaysDevises
        gcFrame2VirIntPaysDevises.Margin = New System.Windows.Forms.Padding(0)
        gcFrame2VirIntPaysDevises.Name = "gcFrame2VirIntPaysDevises"
        ' The image combo box editor is registered in the grid's RepositoryItems so that the IMAGE
        ' column can use it through its ColumnEdit property.
        gcFrame2VirIntPaysDevises.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {RIICBVirIntPaysDevisesFrame2Grille_IMAGE})
        gcFrame2VirIntPaysDevises.Size = New System.Drawing.Size(1062, 291)
        gcFrame2VirIntPaysDevises.TabIndex = 6
        gcFrame2VirIntPaysDevises.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2VirIntPaysDevises})
        '
        'gvFrame2VirIntPaysDevises
        '
        gvFrame2VirIntPaysDevises.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' This sets the order of the Columns collection, not the on-screen order. Display order
        ' comes from VisibleIndex: image 0, Pays 1, ISO pays 2, Devise 3, ISO devise 4, Cours 5,
        ' décimales 6. ID_PAYS_DEVISES is never made visible.
        gvFrame2VirIntPaysDevises.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colVirIntPaysDevisesFrame2GrilleID_PAYS_DEVISES, colVirIntPaysDevisesFrame2GrilleIMAGE, colVirIntPaysDevisesFrame2GrilleDEV_INTITULE_PAYS, colVirIntPaysDevisesFrame2GrilleDEV_INTITULE_DEVISE, colVirIntPaysDevisesFrame2GrilleDEV_DECIMALE, colVirIntPaysDevisesFrame2GrilleDEV_TAUX, colVirIntPaysDevisesFrame2GrilleDEV_ISO_PAYS, colVirIntPaysDevisesFrame2GrilleDEV_ISO_DEVISE})
        gvFrame2VirIntPaysDevises.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        gvFrame2VirIntPaysDevises.GridControl = gcFrame2VirIntPaysDevises
        gvFrame2VirIntPaysDevises.Name = "gvFrame2VirIntPaysDevises"
        gvFrame2VirIntPaysDevises.NewItemRowText = "Aucun élément n'est sélectionné"
        gvFrame2VirIntPaysDevises.OptionsBehavior.AllowIncrementalSearch = True
        ' Editable False makes the whole view read-only, independent of the per-column AllowEdit
        ' and ReadOnly settings below.
        gvFrame2VirIntPaysDevises.OptionsBehavior.Editable = False
        ' When a saved layout with a different LayoutVersion is restored, the view raises its
        ' LayoutUpgrade event. This string therefore identifies the layout shape defined in this
        ' routine.
        gvFrame2VirIntPaysDevises.OptionsLayout.LayoutVersion = "1"
        ' MultiSelect lets users select several rows at once. With EnableAppearanceFocusedCell
        ' off, the focused cell is not drawn differently from the rest of its row.
        gvFrame2VirIntPaysDevises.OptionsSelection.EnableAppearanceFocusedCell = False
        gvFrame2VirIntPaysDevises.OptionsSelection.MultiSelect = True
        gvFrame2VirIntPaysDevises.OptionsView.ShowGroupPanel = False
        gvFrame2VirIntPaysDevises.OptionsView.ShowIndicator = False
        gvFrame2VirIntPaysDevises.OptionsCustomization.AllowFilter = False
        gvFrame2VirIntPaysDevises.PaintStyleName = "Skin"
        ' Rows are initially sorted by country name (DEV_INTITULE_PAYS) in ascending order. Header
        ' clicks can still change the sort, since sorting is not disabled here.
        gvFrame2VirIntPaysDevises.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colVirIntPaysDevisesFrame2GrilleDEV_INTITULE_PAYS, DevExpress.Data.ColumnSortOrder.Ascending)})
        gvFrame2VirIntPaysDevises.ViewCaption = "Portefeuille"
        ' The view's image list supplies column header images, such as the ImageIndex set on the
        ' IMAGE column.
        gvFrame2VirIntPaysDevises.Images = gfrmMainForm.icGrilles
        '
        'colVirIntPaysDevisesFrame2GrilleID_PAYS_DEVISES
        '
        colVirIntPaysDevisesFrame2GrilleID_PAYS_DEVISES.Caption = "ID_PAYS_DEVISES"
        ' ID column: it carries ID_PAYS_DEVISES but is never set Visible, and it is excluded from
        ' the customization form, so users cannot display it. Its value stays readable through the
        ' view by field name.
        colVirIntPaysDevisesFrame2GrilleID_PAYS_DEVISES.FieldName = "ID_PAYS_DEVISES"
        colVirIntPaysDevisesFrame2GrilleID_PAYS_DEVISES.Name = "colVirIntPaysDevisesFrame2GrilleID_PAYS_DEVISES"
        colVirIntPaysDevisesFrame2GrilleID_PAYS_DEVISES.OptionsColumn.AllowEdit = False
        ' The column cannot take focus, be moved, resized, grouped or merged, and its caption is
        ' hidden. Incremental search also skips it.
        colVirIntPaysDevisesFrame2GrilleID_PAYS_DEVISES.OptionsColumn.AllowFocus = False
        colVirIntPaysDevisesFrame2GrilleID_PAYS_DEVISES.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntPaysDevisesFrame2GrilleID_PAYS_DEVISES.OptionsColumn.AllowIncrementalSearch = False
        colVirIntPaysDevisesFrame2GrilleID_PAYS_DEVISES.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntPaysDevisesFrame2GrilleID_PAYS_DEVISES.OptionsColumn.AllowMove = False
        colVirIntPaysDevisesFrame2GrilleID_PAYS_DEVISES.OptionsColumn.AllowSize = False
        colVirIntPaysDevisesFrame2GrilleID_PAYS_DEVISES.OptionsColumn.FixedWidth = True
        colVirIntPaysDevisesFrame2GrilleID_PAYS_DEVISES.OptionsColumn.ReadOnly = True
        colVirIntPaysDevisesFrame2GrilleID_PAYS_DEVISES.OptionsColumn.ShowCaption = False
        colVirIntPaysDevisesFrame2GrilleID_PAYS_DEVISES.OptionsColumn.ShowInCustomizationForm = False
        colVirIntPaysDevisesFrame2GrilleID_PAYS_DEVISES.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        '
        'colVirIntPaysDevisesFrame2GrilleIMAGE
        '
        colVirIntPaysDevisesFrame2GrilleIMAGE.ColumnEdit = RIICBVirIntPaysDevisesFrame2Grille_IMAGE
        ' The IMAGE column has no caption. Its header shows image 3 of icGrilles, centered, and
        ' its cells are drawn by the image combo box editor.
        colVirIntPaysDevisesFrame2GrilleIMAGE.FieldName = "IMAGE"
        colVirIntPaysDevisesFrame2GrilleIMAGE.ImageAlignment = System.Drawing.StringAlignment.Center
        colVirIntPaysDevisesFrame2GrilleIMAGE.ImageIndex = 3
        colVirIntPaysDevisesFrame2GrilleIMAGE.Name = "colVirIntPaysDevisesFrame2GrilleIMAGE"
        colVirIntPaysDevisesFrame2GrilleIMAGE.OptionsColumn.AllowEdit = False
        colVirIntPaysDevisesFrame2GrilleIMAGE.OptionsColumn.AllowSize = False
        colVirIntPaysDevisesFrame2GrilleIMAGE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colVirIntPaysDevisesFrame2GrilleIMAGE.Visible = True
        colVirIntPaysDevisesFrame2GrilleIMAGE.VisibleIndex = 0
        ' Width 50 combined with AllowSize False keeps this icon column at a fixed narrow width
        ' that the user cannot drag.
        colVirIntPaysDevisesFrame2GrilleIMAGE.Width = 50
        '
        'RIICBVirIntPaysDevisesFrame2Grille_IMAGE
        '
        RIICBVirIntPaysDevisesFrame2Grille_IMAGE.AutoHeight = False
        ' A combo button is defined, but with ReadOnly True and ShowDropDown Never the list never
        ' opens. The cell only displays the glyph that matches its value.
        RIICBVirIntPaysDevisesFrame2Grille_IMAGE.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ' CycleOnDblClick False keeps a double-click from stepping the cell to the next item, and
        ' UseCtrlScroll False (below) keeps the mouse wheel from changing the value.
        RIICBVirIntPaysDevisesFrame2Grille_IMAGE.CycleOnDblClick = False
        RIICBVirIntPaysDevisesFrame2Grille_IMAGE.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        ' The single item maps the value "0" to image 19 of icGrilles, with empty text. A cell
        ' whose IMAGE value equals the string "0" shows that glyph. Any other value has no
        ' matching item.
        RIICBVirIntPaysDevisesFrame2Grille_IMAGE.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", "0", 19)})
        ' Both large and small images point to the same icGrilles list, so the glyph comes from
        ' one list whatever size is requested.
        RIICBVirIntPaysDevisesFrame2Grille_IMAGE.LargeImages = gfrmMainForm.icGrilles
        RIICBVirIntPaysDevisesFrame2Grille_IMAGE.Name = "RIICBVirIntPaysDevisesFrame2Grille_IMAGE"
        RIICBVirIntPaysDevisesFrame2Grille_IMAGE.ReadOnly = True
        RIICBVirIntPaysDevisesFrame2Grille_IMAGE.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        RIICBVirIntPaysDevisesFrame2Grille_IMAGE.ShowPopupShadow = False
        RIICBVirIntPaysDevisesFrame2Grille_IMAGE.SmallImages = gfrmMainForm.icGrilles
        RIICBVirIntPaysDevisesFrame2Grille_IMAGE.UseCtrlScroll = False
        '
        'colVirIntPaysDevisesFrame2GrilleDEV_INTITULE_PAYS
        '
        colVirIntPaysDevisesFrame2GrilleDEV_INTITULE_PAYS.AppearanceCell.Options.UseTextOptions = True
        ' Country names are explicitly left-aligned. UseTextOptions must be True for the
        ' HAlignment setting to take effect.
        colVirIntPaysDevisesFrame2GrilleDEV_INTITULE_PAYS.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colVirIntPaysDevisesFrame2GrilleDEV_INTITULE_PAYS.Caption = "Pays"
        colVirIntPaysDevisesFrame2GrilleDEV_INTITULE_PAYS.FieldName = "DEV_INTITULE_PAYS"
        ' MinWidth 50 sets a lower limit on how far the user can shrink the Pays column from its
        ' initial width of 233.
        colVirIntPaysDevisesFrame2GrilleDEV_INTITULE_PAYS.MinWidth = 50
        colVirIntPaysDevisesFrame2GrilleDEV_INTITULE_PAYS.Name = "colVirIntPaysDevisesFrame2GrilleDEV_INTITULE_PAYS"
        colVirIntPaysDevisesFrame2GrilleDEV_INTITULE_PAYS.OptionsColumn.AllowEdit = False
        colVirIntPaysDevisesFrame2GrilleDEV_INTITULE_PAYS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colVirIntPaysDevisesFrame2GrilleDEV_INTITULE_PAYS.Visible = True
        colVirIntPaysDevisesFrame2GrilleDEV_INTITULE_PAYS.VisibleIndex = 1
        colVirIntPaysDevisesFrame2GrilleDEV_INTITULE_PAYS.Width = 233
        '
        'colVirIntPaysDevisesFrame2GrilleDEV_INTITULE_DEVISE
        '
        colVirIntPaysDevisesFrame2GrilleDEV_INTITULE_DEVISE.Caption = "Devise"
        colVirIntPaysDevisesFrame2GrilleDEV_INTITULE_DEVISE.FieldName = "DEV_INTITULE_DEVISE"
        ' MinWidth 60 sets a lower limit on how far the user can shrink the Devise column from its
        ' initial width of 206.
        colVirIntPaysDevisesFrame2GrilleDEV_INTITULE_DEVISE.MinWidth = 60
        colVirIntPaysDevisesFrame2GrilleDEV_INTITULE_DEVISE.Name = "colVirIntPaysDevisesFrame2GrilleDEV_INTITULE_DEVISE"
        colVirIntPaysDevisesFrame2GrilleDEV_INTITULE_DEVISE.OptionsColumn.AllowEdit = False
        colVirIntPaysDevisesFrame2GrilleDEV_INTITULE_DEVISE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colVirIntPaysDevisesFrame2GrilleDEV_INTITULE_DEVISE.Visible = True
        colVirIntPaysDevisesFrame2GrilleDEV_INTITULE_DEVISE.VisibleIndex = 3
        colVirIntPaysDevisesFrame2GrilleDEV_INTITULE_DEVISE.Width = 206
        '
        'colVirIntPaysDevisesFrame2GrilleDEV_DECIMALE
        '
        colVirIntPaysDevisesFrame2GrilleDEV_DECIMALE.Caption = "Nb de décimale"
        ' The decimal count column is read-only and can be neither grouped nor merged. It is shown
        ' last, at VisibleIndex 6.
        colVirIntPaysDevisesFrame2GrilleDEV_DECIMALE.FieldName = "DEV_DECIMALE"
        colVirIntPaysDevisesFrame2GrilleDEV_DECIMALE.MinWidth = 100
        colVirIntPaysDevisesFrame2GrilleDEV_DECIMALE.Name = "colVirIntPaysDevisesFrame2GrilleDEV_DECIMALE"
        colVirIntPaysDevisesFrame2GrilleDEV_DECIMALE.OptionsColumn.AllowEdit = False
        colVirIntPaysDevisesFrame2GrilleDEV_DECIMALE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntPaysDevisesFrame2GrilleDEV_DECIMALE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntPaysDevisesFrame2GrilleDEV_DECIMALE.OptionsColumn.ReadOnly = True
        colVirIntPaysDevisesFrame2GrilleDEV_DECIMALE.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        colVirIntPaysDevisesFrame2GrilleDEV_DECIMALE.Visible = True
        colVirIntPaysDevisesFrame2GrilleDEV_DECIMALE.VisibleIndex = 6
        colVirIntPaysDevisesFrame2GrilleDEV_DECIMALE.Width = 149
        '
        'colVirIntPaysDevisesFrame2GrilleDEV_TAUX
        '
        colVirIntPaysDevisesFrame2GrilleDEV_TAUX.Caption = "Cours devise"
        ' The rate column uses a Decimal unbound type, unlike the Integer type of the decimal
        ' count. It sits just before the decimal count, at VisibleIndex 5.
        colVirIntPaysDevisesFrame2GrilleDEV_TAUX.FieldName = "DEV_TAUX"
        colVirIntPaysDevisesFrame2GrilleDEV_TAUX.MinWidth = 95
        colVirIntPaysDevisesFrame2GrilleDEV_TAUX.Name = "colVirIntPaysDevisesFrame2GrilleDEV_TAUX"
        colVirIntPaysDevisesFrame2GrilleDEV_TAUX.OptionsColumn.AllowEdit = False
        colVirIntPaysDevisesFrame2GrilleDEV_TAUX.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntPaysDevisesFrame2GrilleDEV_TAUX.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntPaysDevisesFrame2GrilleDEV_TAUX.OptionsColumn.ReadOnly = True
        colVirIntPaysDevisesFrame2GrilleDEV_TAUX.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        colVirIntPaysDevisesFrame2GrilleDEV_TAUX.Visible = True
        colVirIntPaysDevisesFrame2GrilleDEV_TAUX.VisibleIndex = 5
        colVirIntPaysDevisesFrame2GrilleDEV_TAUX.Width = 206
        '
        'colVirIntPaysDevisesFrame2GrilleDEV_ISO_PAYS
        '
        colVirIntPaysDevisesFrame2GrilleDEV_ISO_PAYS.Caption = "Code ISO du pays"
        ' Both ISO code columns are visible but excluded from the customization form. If a user
        ' hides one, the column chooser cannot bring it back.
        colVirIntPaysDevisesFrame2GrilleDEV_ISO_PAYS.FieldName = "DEV_ISO_PAYS"
        colVirIntPaysDevisesFrame2GrilleDEV_ISO_PAYS.MinWidth = 115
        colVirIntPaysDevisesFrame2GrilleDEV_ISO_PAYS.Name = "colVirIntPaysDevisesFrame2GrilleDEV_ISO_PAYS"
        colVirIntPaysDevisesFrame2GrilleDEV_ISO_PAYS.OptionsColumn.AllowEdit = False
        colVirIntPaysDevisesFrame2GrilleDEV_ISO_PAYS.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntPaysDevisesFrame2GrilleDEV_ISO_PAYS.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntPaysDevisesFrame2GrilleDEV_ISO_PAYS.OptionsColumn.ReadOnly = True
        colVirIntPaysDevisesFrame2GrilleDEV_ISO_PAYS.OptionsColumn.ShowInCustomizationForm = False
        colVirIntPaysDevisesFrame2GrilleDEV_ISO_PAYS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colVirIntPaysDevisesFrame2GrilleDEV_ISO_PAYS.Visible = True
        colVirIntPaysDevisesFrame2GrilleDEV_ISO_PAYS.VisibleIndex = 2
        colVirIntPaysDevisesFrame2GrilleDEV_ISO_PAYS.Width = 115
        '
        'colVirIntPaysDevisesFrame2GrilleDEV_ISO_DEVISE
        '
        colVirIntPaysDevisesFrame2GrilleDEV_ISO_DEVISE.Caption = "Code ISO devise"
        ' The ISO currency code sits between the currency name (3) and the rate (5), at
        ' VisibleIndex 4.
        colVirIntPaysDevisesFrame2GrilleDEV_ISO_DEVISE.FieldName = "DEV_ISO_DEVISE"
        colVirIntPaysDevisesFrame2GrilleDEV_ISO_DEVISE.MinWidth = 105
        colVirIntPaysDevisesFrame2GrilleDEV_ISO_DEVISE.Name = "colVirIntPaysDevisesFrame2GrilleDEV_ISO_DEVISE"
        colVirIntPaysDevisesFrame2GrilleDEV_ISO_DEVISE.OptionsColumn.AllowEdit = False
        colVirIntPaysDevisesFrame2GrilleDEV_ISO_DEVISE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntPaysDevisesFrame2GrilleDEV_ISO_DEVISE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntPaysDevisesFrame2GrilleDEV_ISO_DEVISE.OptionsColumn.ReadOnly = True
        colVirIntPaysDevisesFrame2GrilleDEV_ISO_DEVISE.OptionsColumn.ShowInCustomizationForm = False
        colVirIntPaysDevisesFrame2GrilleDEV_ISO_DEVISE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colVirIntPaysDevisesFrame2GrilleDEV_ISO_DEVISE.Visible = True
        colVirIntPaysDevisesFrame2GrilleDEV_ISO_DEVISE.VisibleIndex = 4
        colVirIntPaysDevisesFrame2GrilleDEV_ISO_DEVISE.Width = 112

        ' The grid is added to the panel after its properties are set but before EndInit. The
        ' final initialization and the resumed layout then apply to the grid already parented in
        ' kpFrame2_84.
        gfrmMainForm.kpFrame2_84.Controls.Add(gcFrame2VirIntPaysDevises)

        CType(gcFrame2VirIntPaysDevises, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame2VirIntPaysDevises, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RIICBVirIntPaysDevisesFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) performs the pending layout right away, so the docked grid is sized
        ' to fill the panel immediately.
        gfrmMainForm.kpFrame2_84.ResumeLayout(True)

    End Sub

    ''' <summary>
    ''' Declared WithEvents, so handlers in this module can attach to the grid with Handles clauses.
    ''' The routine above reassigns this field on each call.
    ''' </summary>
    Friend WithEvents gcFrame2VirIntPaysDevises As DevExpress.XtraGrid.GridControl

    ''' <summary>
    ''' These WithEvents column fields carry the colVirIntBanquesFrame2Grille prefix with BQE_ field
    ''' names. CreerGrilleVIRINT_PAYS_DEVISES neither creates nor adds them to its view.
    ''' </summary>
    Friend WithEvents colVirIntBanquesFrame2GrilleBQE_NOM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntBanquesFrame2GrilleBQE_PAYS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntBanquesFrame2GrilleBQE_CODEPAYS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntBanquesFrame2GrilleBQE_AD1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntBanquesFrame2GrilleBQE_AD2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntBanquesFrame2GrilleBQE_AD3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntBanquesFrame2GrilleBQE_BIC As DevExpress.XtraGrid.Columns.GridColumn
End Module
