' Builds, in code, a read-only DevExpress grid listing banks and places it in the main form's
' kpFrame2_SDD3 panel. CreerGrilleSDD_BANQUE first creates the grid control, its single GridView,
' nine columns and one image-combo repository item, then configures them and adds the grid to the
' panel. The module-level WithEvents fields hold these objects, so other members of the partial
' module can reach the grid and handle its events after the call. The method depends on
' gfrmMainForm already holding the panel, the context menu cmsGCFrame2 and the image collection
' icGrilles.
Partial Module DataGrid1

    ''' <summary>
    ''' Each call to CreerGrilleSDD_BANQUE reassigns these fields. After a second call they refer to
    ''' the newest grid, while nothing here removes the earlier grid from the panel.
    ''' </summary>
    Friend WithEvents gcFrame2SDDBanques As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFrame2SDDBanques As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colSDDBanquesFrame2GrilleID_BANQUE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDBanquesFrame2GrilleIMAGE As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' This is the repository editor the IMAGE column uses to draw an icon in place of the cell's
    ''' raw value.
    ''' </summary>
    Friend WithEvents RIICBSDDBanquesFrame2Grille_IMAGE As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents colSDDBanquesFrame2GrilleBQE_NOM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDBanquesFrame2GrilleBQE_PAYS As DevExpress.XtraGrid.Columns.GridColumn

    ''' <summary>
    ''' gfrmMainForm and its kpFrame2_SDD3 panel must exist before the call, because the
    ''' SuspendLayout call dereferences both before any grid property is set. If cmsGCFrame2 or
    ''' icGrilles is Nothing, the grid gets no menu or images rather than failing.
    ''' </summary>
    Public Sub CreerGrilleSDD_BANQUE()
        ' Every object is created before any property is set. This lets the later assignments
        ' cross-reference them (view to grid, column to repository item, sort info to column) in
        ' any order.
        gcFrame2SDDBanques = New DevExpress.XtraGrid.GridControl
        gvFrame2SDDBanques = New DevExpress.XtraGrid.Views.Grid.GridView
        colSDDBanquesFrame2GrilleID_BANQUE = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDBanquesFrame2GrilleIMAGE = New DevExpress.XtraGrid.Columns.GridColumn
        RIICBSDDBanquesFrame2Grille_IMAGE = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        colSDDBanquesFrame2GrilleBQE_NOM = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDBanquesFrame2GrilleBQE_PAYS = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDBanquesFrame2GrilleBQE_CODEPAYS = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDBanquesFrame2GrilleBQE_AD1 = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDBanquesFrame2GrilleBQE_AD2 = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDBanquesFrame2GrilleBQE_AD3 = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDBanquesFrame2GrilleBQE_BIC = New DevExpress.XtraGrid.Columns.GridColumn
        ' BeginInit on the grid, view and repository item lets them defer internal processing
        ' until the matching EndInit calls at the end. Without it, each intermediate state reached
        ' while properties are set one by one could trigger its own update.
        CType(gcFrame2SDDBanques,System.ComponentModel.ISupportInitialize).BeginInit
        CType(gvFrame2SDDBanques,System.ComponentModel.ISupportInitialize).BeginInit
        CType(RIICBSDDBanquesFrame2Grille_IMAGE,System.ComponentModel.ISupportInitialize).BeginInit
        ' Suspending the panel's layout keeps it from re-laying out its children while the grid is
        ' configured and added. Layout is resumed only after all EndInit calls.
        gfrmMainForm.kpFrame2_SDD3.SuspendLayout
        '
        'gcFrame2SDDBanques
        '
        gcFrame2SDDBanques.ContextMenuStrip = gfrmMainForm.cmsGCFrame2
        ' Dock Fill makes the grid take the whole panel, so the Location and Size that follow are
        ' only starting values that docking overrides once layout resumes.
        gcFrame2SDDBanques.Dock = System.Windows.Forms.DockStyle.Fill
        gcFrame2SDDBanques.Location = New System.Drawing.Point(0, 0)
        gcFrame2SDDBanques.MainView = gvFrame2SDDBanques
        gcFrame2SDDBanques.Margin = New System.Windows.Forms.Padding(0)
        gcFrame2SDDBanques.Name = "gcFrame2SDDBanques"
        ' Registering the image combo in this grid's repository ties the editor to this grid. The
        ' IMAGE column then references it through ColumnEdit.
        gcFrame2SDDBanques.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {RIICBSDDBanquesFrame2Grille_IMAGE})
        gcFrame2SDDBanques.Size = New System.Drawing.Size(1040, 326)
        gcFrame2SDDBanques.TabIndex = 7
        ' The view is both the MainView and the only entry in ViewCollection, so the grid has a
        ' single flat view with no detail levels.
        gcFrame2SDDBanques.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2SDDBanques})
        '
        'gvFrame2SDDBanques
        '
        gvFrame2SDDBanques.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The order of this array is not the display order. Only IMAGE, BQE_NOM, BQE_PAYS and
        ' BQE_BIC get Visible set and a VisibleIndex (0 to 3). ID_BANQUE, BQE_CODEPAYS and BQE_AD1
        ' to BQE_AD3 get neither, so they stay in the view's column collection without being
        ' placed among the displayed columns.
        gvFrame2SDDBanques.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colSDDBanquesFrame2GrilleID_BANQUE, colSDDBanquesFrame2GrilleIMAGE, colSDDBanquesFrame2GrilleBQE_NOM, colSDDBanquesFrame2GrilleBQE_PAYS, colSDDBanquesFrame2GrilleBQE_CODEPAYS, colSDDBanquesFrame2GrilleBQE_AD1, colSDDBanquesFrame2GrilleBQE_AD2, colSDDBanquesFrame2GrilleBQE_AD3, colSDDBanquesFrame2GrilleBQE_BIC})
        gvFrame2SDDBanques.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        gvFrame2SDDBanques.GridControl = gcFrame2SDDBanques
        gvFrame2SDDBanques.Images = gfrmMainForm.icGrilles
        gvFrame2SDDBanques.Name = "gvFrame2SDDBanques"
        gvFrame2SDDBanques.NewItemRowText = "Aucun élément n'est sélectionné"
        gvFrame2SDDBanques.OptionsBehavior.AllowIncrementalSearch = true
        ' Editable false, combined with AllowEdit false on every column, makes the grid
        ' display-only. MultiSelect lets the user select several banks at once. Incremental
        ' search, enabled just above, lets typing jump to a matching row in the focused column;
        ' the hidden columns opt out of it.
        gvFrame2SDDBanques.OptionsBehavior.Editable = false
        ' DevExpress compares this layout version when a saved layout is restored. Changing the
        ' string marks previously saved layouts as coming from a different version.
        gvFrame2SDDBanques.OptionsLayout.LayoutVersion = "1"
        ' With no focused-cell highlight, group panel or row indicator, only the whole focused row
        ' is marked, which matches the RowFocus rectangle style.
        gvFrame2SDDBanques.OptionsSelection.EnableAppearanceFocusedCell = false
        gvFrame2SDDBanques.OptionsSelection.MultiSelect = true
        gvFrame2SDDBanques.OptionsView.ShowGroupPanel = false
        gvFrame2SDDBanques.OptionsView.ShowIndicator = false
        ' Disabling AllowFilter removes filtering from the column headers, so the rows shown
        ' depend only on the data supplied to the grid.
        gvFrame2SDDBanques.OptionsCustomization.AllowFilter = false
        gvFrame2SDDBanques.PaintStyleName = "Skin"
        ' Rows start sorted by bank name in ascending order. For example, names "Crédit" and
        ' "Banque" display as "Banque" then "Crédit", whatever order the data arrives in.
        gvFrame2SDDBanques.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colSDDBanquesFrame2GrilleBQE_NOM, DevExpress.Data.ColumnSortOrder.Ascending)})
        gvFrame2SDDBanques.ViewCaption = "Portefeuille"
        '
        'colSDDBanquesFrame2GrilleID_BANQUE
        '
        colSDDBanquesFrame2GrilleID_BANQUE.Caption = "ID_BANQUE"
        ' ID_BANQUE is set up so the user can neither focus, move, size, group, merge nor search
        ' it, and it is left out of the customization form. Because the user cannot bring it back
        ' from that form, the column stays out of view. The same block of options repeats for
        ' BQE_CODEPAYS and BQE_AD1 to BQE_AD3.
        colSDDBanquesFrame2GrilleID_BANQUE.FieldName = "ID_BANQUE"
        colSDDBanquesFrame2GrilleID_BANQUE.Name = "colSDDBanquesFrame2GrilleID_BANQUE"
        colSDDBanquesFrame2GrilleID_BANQUE.OptionsColumn.AllowEdit = false
        colSDDBanquesFrame2GrilleID_BANQUE.OptionsColumn.AllowFocus = false
        colSDDBanquesFrame2GrilleID_BANQUE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSDDBanquesFrame2GrilleID_BANQUE.OptionsColumn.AllowIncrementalSearch = false
        colSDDBanquesFrame2GrilleID_BANQUE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSDDBanquesFrame2GrilleID_BANQUE.OptionsColumn.AllowMove = false
        colSDDBanquesFrame2GrilleID_BANQUE.OptionsColumn.AllowSize = false
        colSDDBanquesFrame2GrilleID_BANQUE.OptionsColumn.FixedWidth = true
        colSDDBanquesFrame2GrilleID_BANQUE.OptionsColumn.ReadOnly = true
        colSDDBanquesFrame2GrilleID_BANQUE.OptionsColumn.ShowCaption = false
        colSDDBanquesFrame2GrilleID_BANQUE.OptionsColumn.ShowInCustomizationForm = false
        ' This declares the column's value type as Integer; every other column in this grid is
        ' declared as String.
        colSDDBanquesFrame2GrilleID_BANQUE.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        '
        'colSDDBanquesFrame2GrilleIMAGE
        '
        colSDDBanquesFrame2GrilleIMAGE.ColumnEdit = RIICBSDDBanquesFrame2Grille_IMAGE
        ' The IMAGE column shows the repository item's icon rather than text. With Width and
        ' MinWidth both 50 and AllowSize false, it stays at 50 pixels.
        colSDDBanquesFrame2GrilleIMAGE.FieldName = "IMAGE"
        colSDDBanquesFrame2GrilleIMAGE.ImageAlignment = System.Drawing.StringAlignment.Center
        ' ImageIndex 3 picks the header icon from the view's Images list, which the view takes
        ' from icGrilles.
        colSDDBanquesFrame2GrilleIMAGE.ImageIndex = 3
        colSDDBanquesFrame2GrilleIMAGE.MinWidth = 50
        colSDDBanquesFrame2GrilleIMAGE.Name = "colSDDBanquesFrame2GrilleIMAGE"
        colSDDBanquesFrame2GrilleIMAGE.OptionsColumn.AllowEdit = false
        colSDDBanquesFrame2GrilleIMAGE.OptionsColumn.AllowSize = false
        colSDDBanquesFrame2GrilleIMAGE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSDDBanquesFrame2GrilleIMAGE.Visible = true
        colSDDBanquesFrame2GrilleIMAGE.VisibleIndex = 0
        colSDDBanquesFrame2GrilleIMAGE.Width = 50
        '
        'RIICBSDDBanquesFrame2Grille_IMAGE
        '
        RIICBSDDBanquesFrame2Grille_IMAGE.AutoHeight = false
        RIICBSDDBanquesFrame2Grille_IMAGE.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        RIICBSDDBanquesFrame2Grille_IMAGE.CycleOnDblClick = false
        RIICBSDDBanquesFrame2Grille_IMAGE.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        ' The single item maps the string value "0" to image index 4 of icGrilles, with an empty
        ' caption. A cell whose value is "0" therefore shows that icon; no other value has an item
        ' here.
        RIICBSDDBanquesFrame2Grille_IMAGE.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", "0", 4)})
        RIICBSDDBanquesFrame2Grille_IMAGE.LargeImages = gfrmMainForm.icGrilles
        RIICBSDDBanquesFrame2Grille_IMAGE.Name = "RIICBSDDBanquesFrame2Grille_IMAGE"
        RIICBSDDBanquesFrame2Grille_IMAGE.ReadOnly = true
        ' ReadOnly, no drop-down and no cycling on double-click leave the combo as a pure image
        ' renderer, so the user cannot change the value from the cell.
        RIICBSDDBanquesFrame2Grille_IMAGE.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        RIICBSDDBanquesFrame2Grille_IMAGE.ShowPopupShadow = false
        RIICBSDDBanquesFrame2Grille_IMAGE.SmallImages = gfrmMainForm.icGrilles
        RIICBSDDBanquesFrame2Grille_IMAGE.UseCtrlScroll = false
        '
        'colSDDBanquesFrame2GrilleBQE_NOM
        '
        colSDDBanquesFrame2GrilleBQE_NOM.Caption = "Nom de la banque"
        colSDDBanquesFrame2GrilleBQE_NOM.FieldName = "BQE_NOM"
        colSDDBanquesFrame2GrilleBQE_NOM.MinWidth = 115
        colSDDBanquesFrame2GrilleBQE_NOM.Name = "colSDDBanquesFrame2GrilleBQE_NOM"
        colSDDBanquesFrame2GrilleBQE_NOM.OptionsColumn.AllowEdit = false
        colSDDBanquesFrame2GrilleBQE_NOM.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSDDBanquesFrame2GrilleBQE_NOM.Visible = true
        colSDDBanquesFrame2GrilleBQE_NOM.VisibleIndex = 1
        ' The visible column widths of 50, 293, 220 and 489 sum to 1052, slightly more than the
        ' grid's 1040-pixel starting width. MinWidth 115 sets a floor for the name, country and
        ' BIC columns when space is shared out.
        colSDDBanquesFrame2GrilleBQE_NOM.Width = 293
        '
        'colSDDBanquesFrame2GrilleBQE_PAYS
        '
        colSDDBanquesFrame2GrilleBQE_PAYS.Caption = "Pays de la banque"
        colSDDBanquesFrame2GrilleBQE_PAYS.FieldName = "BQE_PAYS"
        colSDDBanquesFrame2GrilleBQE_PAYS.MinWidth = 115
        colSDDBanquesFrame2GrilleBQE_PAYS.Name = "colSDDBanquesFrame2GrilleBQE_PAYS"
        colSDDBanquesFrame2GrilleBQE_PAYS.OptionsColumn.AllowEdit = false
        ' The country column, like BIC, blocks grouping and merging of identical adjacent cells,
        ' whereas the bank name column keeps the view's defaults for both.
        colSDDBanquesFrame2GrilleBQE_PAYS.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSDDBanquesFrame2GrilleBQE_PAYS.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSDDBanquesFrame2GrilleBQE_PAYS.OptionsColumn.ReadOnly = true
        colSDDBanquesFrame2GrilleBQE_PAYS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSDDBanquesFrame2GrilleBQE_PAYS.Visible = true
        colSDDBanquesFrame2GrilleBQE_PAYS.VisibleIndex = 2
        colSDDBanquesFrame2GrilleBQE_PAYS.Width = 220
        '
        'colSDDBanquesFrame2GrilleBQE_CODEPAYS
        '
        colSDDBanquesFrame2GrilleBQE_CODEPAYS.Caption = "BQE_CODEPAYS"
        ' BQE_CODEPAYS keeps its field name as its caption, since ShowCaption is false and the
        ' column is never placed among the visible ones.
        colSDDBanquesFrame2GrilleBQE_CODEPAYS.FieldName = "BQE_CODEPAYS"
        colSDDBanquesFrame2GrilleBQE_CODEPAYS.Name = "colSDDBanquesFrame2GrilleBQE_CODEPAYS"
        colSDDBanquesFrame2GrilleBQE_CODEPAYS.OptionsColumn.AllowEdit = false
        colSDDBanquesFrame2GrilleBQE_CODEPAYS.OptionsColumn.AllowFocus = false
        colSDDBanquesFrame2GrilleBQE_CODEPAYS.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSDDBanquesFrame2GrilleBQE_CODEPAYS.OptionsColumn.AllowIncrementalSearch = false
        colSDDBanquesFrame2GrilleBQE_CODEPAYS.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSDDBanquesFrame2GrilleBQE_CODEPAYS.OptionsColumn.AllowMove = false
        colSDDBanquesFrame2GrilleBQE_CODEPAYS.OptionsColumn.AllowSize = false
        colSDDBanquesFrame2GrilleBQE_CODEPAYS.OptionsColumn.FixedWidth = true
        colSDDBanquesFrame2GrilleBQE_CODEPAYS.OptionsColumn.ReadOnly = true
        colSDDBanquesFrame2GrilleBQE_CODEPAYS.OptionsColumn.ShowCaption = false
        colSDDBanquesFrame2GrilleBQE_CODEPAYS.OptionsColumn.ShowInCustomizationForm = false
        colSDDBanquesFrame2GrilleBQE_CODEPAYS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colSDDBanquesFrame2GrilleBQE_AD1
        '
        colSDDBanquesFrame2GrilleBQE_AD1.Caption = "BQE_AD1"
        colSDDBanquesFrame2GrilleBQE_AD1.FieldName = "BQE_AD1"
        colSDDBanquesFrame2GrilleBQE_AD1.Name = "colSDDBanquesFrame2GrilleBQE_AD1"
        colSDDBanquesFrame2GrilleBQE_AD1.OptionsColumn.AllowEdit = false
        colSDDBanquesFrame2GrilleBQE_AD1.OptionsColumn.AllowFocus = false
        colSDDBanquesFrame2GrilleBQE_AD1.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSDDBanquesFrame2GrilleBQE_AD1.OptionsColumn.AllowIncrementalSearch = false
        colSDDBanquesFrame2GrilleBQE_AD1.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSDDBanquesFrame2GrilleBQE_AD1.OptionsColumn.AllowMove = false
        colSDDBanquesFrame2GrilleBQE_AD1.OptionsColumn.AllowSize = false
        colSDDBanquesFrame2GrilleBQE_AD1.OptionsColumn.FixedWidth = true
        colSDDBanquesFrame2GrilleBQE_AD1.OptionsColumn.ReadOnly = true
        colSDDBanquesFrame2GrilleBQE_AD1.OptionsColumn.ShowCaption = false
        colSDDBanquesFrame2GrilleBQE_AD1.OptionsColumn.ShowInCustomizationForm = false
        colSDDBanquesFrame2GrilleBQE_AD1.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colSDDBanquesFrame2GrilleBQE_AD2
        '
        colSDDBanquesFrame2GrilleBQE_AD2.Caption = "BQE_AD2"
        colSDDBanquesFrame2GrilleBQE_AD2.FieldName = "BQE_AD2"
        colSDDBanquesFrame2GrilleBQE_AD2.Name = "colSDDBanquesFrame2GrilleBQE_AD2"
        colSDDBanquesFrame2GrilleBQE_AD2.OptionsColumn.AllowEdit = false
        colSDDBanquesFrame2GrilleBQE_AD2.OptionsColumn.AllowFocus = false
        colSDDBanquesFrame2GrilleBQE_AD2.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSDDBanquesFrame2GrilleBQE_AD2.OptionsColumn.AllowIncrementalSearch = false
        colSDDBanquesFrame2GrilleBQE_AD2.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSDDBanquesFrame2GrilleBQE_AD2.OptionsColumn.AllowMove = false
        colSDDBanquesFrame2GrilleBQE_AD2.OptionsColumn.AllowSize = false
        colSDDBanquesFrame2GrilleBQE_AD2.OptionsColumn.FixedWidth = true
        colSDDBanquesFrame2GrilleBQE_AD2.OptionsColumn.ReadOnly = true
        colSDDBanquesFrame2GrilleBQE_AD2.OptionsColumn.ShowCaption = false
        colSDDBanquesFrame2GrilleBQE_AD2.OptionsColumn.ShowInCustomizationForm = false
        colSDDBanquesFrame2GrilleBQE_AD2.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colSDDBanquesFrame2GrilleBQE_AD3
        '
        colSDDBanquesFrame2GrilleBQE_AD3.Caption = "BQE_AD3"
        colSDDBanquesFrame2GrilleBQE_AD3.FieldName = "BQE_AD3"
        colSDDBanquesFrame2GrilleBQE_AD3.Name = "colSDDBanquesFrame2GrilleBQE_AD3"
        colSDDBanquesFrame2GrilleBQE_AD3.OptionsColumn.AllowEdit = false
        colSDDBanquesFrame2GrilleBQE_AD3.OptionsColumn.AllowFocus = false
        colSDDBanquesFrame2GrilleBQE_AD3.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSDDBanquesFrame2GrilleBQE_AD3.OptionsColumn.AllowIncrementalSearch = false
        colSDDBanquesFrame2GrilleBQE_AD3.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSDDBanquesFrame2GrilleBQE_AD3.OptionsColumn.AllowMove = false
        colSDDBanquesFrame2GrilleBQE_AD3.OptionsColumn.AllowSize = false
        colSDDBanquesFrame2GrilleBQE_AD3.OptionsColumn.FixedWidth = true
        colSDDBanquesFrame2GrilleBQE_AD3.OptionsColumn.ReadOnly = true
        colSDDBanquesFrame2GrilleBQE_AD3.OptionsColumn.ShowCaption = false
        colSDDBanquesFrame2GrilleBQE_AD3.OptionsColumn.ShowInCustomizationForm = false
        colSDDBanquesFrame2GrilleBQE_AD3.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colSDDBanquesFrame2GrilleBQE_BIC
        '
        colSDDBanquesFrame2GrilleBQE_BIC.Caption = "BIC de la banque"
        ' BQE_BIC is the last visible column and gets the widest starting width, 489, of the four
        ' displayed columns.
        colSDDBanquesFrame2GrilleBQE_BIC.FieldName = "BQE_BIC"
        colSDDBanquesFrame2GrilleBQE_BIC.MinWidth = 115
        colSDDBanquesFrame2GrilleBQE_BIC.Name = "colSDDBanquesFrame2GrilleBQE_BIC"
        colSDDBanquesFrame2GrilleBQE_BIC.OptionsColumn.AllowEdit = false
        colSDDBanquesFrame2GrilleBQE_BIC.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSDDBanquesFrame2GrilleBQE_BIC.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSDDBanquesFrame2GrilleBQE_BIC.OptionsColumn.ReadOnly = true
        colSDDBanquesFrame2GrilleBQE_BIC.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSDDBanquesFrame2GrilleBQE_BIC.Visible = true
        colSDDBanquesFrame2GrilleBQE_BIC.VisibleIndex = 3
        colSDDBanquesFrame2GrilleBQE_BIC.Width = 489
        ' The grid becomes a child of the panel before EndInit, so when initialization completes
        ' it is already inside the panel it is docked to.
        gfrmMainForm.kpFrame2_SDD3.Controls.Add(gcFrame2SDDBanques)
        ' EndInit follows the same order as BeginInit, grid first, letting each object apply the
        ' settings gathered since its BeginInit.
        CType(gcFrame2SDDBanques,System.ComponentModel.ISupportInitialize).EndInit
        CType(gvFrame2SDDBanques,System.ComponentModel.ISupportInitialize).EndInit
        CType(RIICBSDDBanquesFrame2Grille_IMAGE,System.ComponentModel.ISupportInitialize).EndInit
        ' ResumeLayout(true) re-enables layout on the panel and performs the pending layout at
        ' once, so the docked grid fills the panel immediately instead of waiting for the next
        ' layout pass.
        gfrmMainForm.kpFrame2_SDD3.ResumeLayout(true)
    End Sub

End Module
