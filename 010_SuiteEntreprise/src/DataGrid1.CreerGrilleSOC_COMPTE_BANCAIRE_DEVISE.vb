' Builds at runtime a read-only DevExpress grid of bank accounts and docks it into the main form's
' panel kpFrame2_73, assigning every new component to a variable shared at module level so other
' code can reach it after the call. The sequence is fixed: create all objects, call BeginInit on
' the grid, its view and the image-combo editor, suspend the panel's layout, set every property,
' add the grid to the panel, then call EndInit and resume layout. The view holds fifteen columns,
' and each one sets an UnboundType. DevExpress therefore treats each column as unbound, so cell
' values come from the view's unbound-data mechanism rather than from a same-named data-source
' field. No data, event handler or data source is attached here.
Partial Module DataGrid1

    Public Sub CreerGrilleSOC_COMPTE_BANCAIRE_DEVISE()
        ' Every object is created before any property is set because the later assignments
        ' cross-reference them. MainView, ViewCollection, RepositoryItems, ColumnEdit and
        ' Columns.AddRange all need the other instances to exist already.
        gcFrame2SocieteComptesEnDevises = New DevExpress.XtraGrid.GridControl()
        gvFrame2SocieteComptesEnDevises = New DevExpress.XtraGrid.Views.Grid.GridView()
        colSocieteComptesEnDevisesFrame2GrilleID_COMPTE = New DevExpress.XtraGrid.Columns.GridColumn()
        colSocieteComptesEnDevisesFrame2GrilleIMAGE = New DevExpress.XtraGrid.Columns.GridColumn()
        RIICBSocieteComptesEnDevisesFrame2Grille_IMAGE = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        colSocieteComptesEnDevisesFrame2GrilleDOS_INTITULE = New DevExpress.XtraGrid.Columns.GridColumn()
        colSocieteComptesEnDevisesFrame2GrilleDOS_IBAN = New DevExpress.XtraGrid.Columns.GridColumn()
        colSocieteComptesEnDevisesFrame2GrilleDOS_CODEPAYS = New DevExpress.XtraGrid.Columns.GridColumn()
        colSocieteComptesEnDevisesFrame2GrilleDOS_DEVISE = New DevExpress.XtraGrid.Columns.GridColumn()
        colSocieteComptesEnDevisesFrame2GrilleDOS_BANQUE = New DevExpress.XtraGrid.Columns.GridColumn()
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_REL = New DevExpress.XtraGrid.Columns.GridColumn()
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_VIRINT = New DevExpress.XtraGrid.Columns.GridColumn()
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_RFT = New DevExpress.XtraGrid.Columns.GridColumn()
        colSocieteComptesEnDevisesFrame2GrilleCOL_NULL = New DevExpress.XtraGrid.Columns.GridColumn()
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_SCT = New DevExpress.XtraGrid.Columns.GridColumn()
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_SDD = New DevExpress.XtraGrid.Columns.GridColumn()
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_SMR = New DevExpress.XtraGrid.Columns.GridColumn()
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_SDD_B2B = New DevExpress.XtraGrid.Columns.GridColumn()
        ' BeginInit defers the grid's internal processing until the matching EndInit calls at the
        ' end of the procedure. Without it, the view and columns would be re-evaluated after each
        ' property assignment. Every BeginInit here must keep its EndInit, or the component stays
        ' in its initializing state.
        CType(gcFrame2SocieteComptesEnDevises, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2SocieteComptesEnDevises, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RIICBSocieteComptesEnDevisesFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Suspending the host panel's layout lets the Controls.Add and Dock.Fill below produce a
        ' single layout pass when ResumeLayout runs.
        gfrmMainForm.kpFrame2_73.SuspendLayout()
        '
        'gcFrame2SocieteComptesEnDevises
        '
        gcFrame2SocieteComptesEnDevises.ContextMenuStrip = gfrmMainForm.cmsGCFrame2
        ' Fill docking makes the grid take the whole panel. The Location and the 985 by 302 Size
        ' below are only starting values that docking overrides once the panel lays out.
        gcFrame2SocieteComptesEnDevises.Dock = System.Windows.Forms.DockStyle.Fill
        gcFrame2SocieteComptesEnDevises.Location = New System.Drawing.Point(0, 0)
        ' The view is set as MainView and also registered in ViewCollection, and the view's
        ' GridControl is set back to this grid further down. All three links are needed for the
        ' grid to display and own the view.
        gcFrame2SocieteComptesEnDevises.MainView = gvFrame2SocieteComptesEnDevises
        gcFrame2SocieteComptesEnDevises.Margin = New System.Windows.Forms.Padding(0)
        gcFrame2SocieteComptesEnDevises.Name = "gcFrame2SocieteComptesEnDevises"
        ' The image-combo editor must be registered in this grid's RepositoryItems so that the
        ' IMAGE column's ColumnEdit refers to an editor the grid owns and disposes.
        gcFrame2SocieteComptesEnDevises.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {RIICBSocieteComptesEnDevisesFrame2Grille_IMAGE})
        gcFrame2SocieteComptesEnDevises.Size = New System.Drawing.Size(985, 302)
        gcFrame2SocieteComptesEnDevises.TabIndex = 4
        gcFrame2SocieteComptesEnDevises.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2SocieteComptesEnDevises})
        '
        'gvFrame2SocieteComptesEnDevises
        '
        gvFrame2SocieteComptesEnDevises.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' This order sets each column's position in the Columns collection, but the on-screen
        ' order comes from the VisibleIndex values set later. For example, DOS_BANQUE is added
        ' after DOS_DEVISE yet shown third, ahead of Code pays, and COL_NULL is shown last.
        ' ID_COMPTE never gets Visible = True, so it stays hidden but remains in the view, where
        ' its per-row value can still be read.
        gvFrame2SocieteComptesEnDevises.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colSocieteComptesEnDevisesFrame2GrilleID_COMPTE, colSocieteComptesEnDevisesFrame2GrilleIMAGE, colSocieteComptesEnDevisesFrame2GrilleDOS_INTITULE, colSocieteComptesEnDevisesFrame2GrilleDOS_IBAN, colSocieteComptesEnDevisesFrame2GrilleDOS_CODEPAYS, colSocieteComptesEnDevisesFrame2GrilleDOS_DEVISE, colSocieteComptesEnDevisesFrame2GrilleDOS_BANQUE, colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_REL, colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_VIRINT, colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_RFT, colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_SCT, colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_SDD, colSocieteComptesEnDevisesFrame2GrilleCOL_NULL, colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_SMR, colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_SDD_B2B})
        ' With CellFocus the focus rectangle surrounds the current cell.
        ' EnableAppearanceFocusedCell = False below stops that cell from also being painted
        ' differently from the rest of its row.
        gvFrame2SocieteComptesEnDevises.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        gvFrame2SocieteComptesEnDevises.GridControl = gcFrame2SocieteComptesEnDevises
        ' The icGrilles collection serves header images for this view. The IMAGE column's
        ' ImageIndex 3 picks its header glyph from this list.
        gvFrame2SocieteComptesEnDevises.Images = gfrmMainForm.icGrilles
        gvFrame2SocieteComptesEnDevises.Name = "gvFrame2SocieteComptesEnDevises"
        ' This text only appears when the new-item row is shown, and this procedure leaves that
        ' row at its default setting.
        gvFrame2SocieteComptesEnDevises.NewItemRowText = "Aucun élément n'est sélectionné"
        ' Typing in the grid performs incremental search. Columns that set AllowIncrementalSearch
        ' = False below are skipped: ID_COMPTE, COL_NULL, and the Rel., Vir Int. and MT101 flags.
        gvFrame2SocieteComptesEnDevises.OptionsBehavior.AllowIncrementalSearch = True
        ' Editable = False makes the whole view read-only whatever each column's AllowEdit says.
        ' This is why Code pays, SCT, SDD, SDD B2B and SMR, which leave AllowEdit at its default,
        ' still cannot be edited.
        gvFrame2SocieteComptesEnDevises.OptionsBehavior.Editable = False
        gvFrame2SocieteComptesEnDevises.OptionsCustomization.AllowFilter = False
        ' DevExpress compares LayoutVersion when a saved layout is restored and raises its
        ' layout-upgrade handling when the versions differ. Changing this value after altering the
        ' columns marks older stored layouts as outdated.
        gvFrame2SocieteComptesEnDevises.OptionsLayout.LayoutVersion = "1"
        gvFrame2SocieteComptesEnDevises.OptionsSelection.EnableAppearanceFocusedCell = False
        ' Several rows can be selected at once, so code acting on the selection must read the
        ' view's selected rows rather than only the focused row.
        gvFrame2SocieteComptesEnDevises.OptionsSelection.MultiSelect = True
        gvFrame2SocieteComptesEnDevises.OptionsView.ShowGroupPanel = False
        ' Both the row indicator strip and the drag-to-group panel are hidden, so the grid shows
        ' only headers and data rows. AllowFilter = False above also removes the header filter
        ' buttons.
        gvFrame2SocieteComptesEnDevises.OptionsView.ShowIndicator = False
        gvFrame2SocieteComptesEnDevises.PaintStyleName = "Skin"
        ' The initial sort is on the account title, ascending. The sort refers to the column
        ' object, which must already belong to the view, so this line has to stay after
        ' Columns.AddRange.
        gvFrame2SocieteComptesEnDevises.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colSocieteComptesEnDevisesFrame2GrilleDOS_INTITULE, DevExpress.Data.ColumnSortOrder.Ascending)})
        ' ViewCaption is only drawn when the view's caption display is turned on, and this
        ' procedure does not turn it on.
        gvFrame2SocieteComptesEnDevises.ViewCaption = "Portefeuille"
        '
        'colSocieteComptesEnDevisesFrame2GrilleID_COMPTE
        '
        colSocieteComptesEnDevisesFrame2GrilleID_COMPTE.Caption = "ID_COMPTE"
        colSocieteComptesEnDevisesFrame2GrilleID_COMPTE.FieldName = "ID_COMPTE"
        colSocieteComptesEnDevisesFrame2GrilleID_COMPTE.Name = "colSocieteComptesEnDevisesFrame2GrilleID_COMPTE"
        colSocieteComptesEnDevisesFrame2GrilleID_COMPTE.OptionsColumn.AllowEdit = False
        colSocieteComptesEnDevisesFrame2GrilleID_COMPTE.OptionsColumn.AllowFocus = False
        colSocieteComptesEnDevisesFrame2GrilleID_COMPTE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSocieteComptesEnDevisesFrame2GrilleID_COMPTE.OptionsColumn.AllowIncrementalSearch = False
        colSocieteComptesEnDevisesFrame2GrilleID_COMPTE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSocieteComptesEnDevisesFrame2GrilleID_COMPTE.OptionsColumn.AllowMove = False
        colSocieteComptesEnDevisesFrame2GrilleID_COMPTE.OptionsColumn.AllowSize = False
        colSocieteComptesEnDevisesFrame2GrilleID_COMPTE.OptionsColumn.FixedWidth = True
        colSocieteComptesEnDevisesFrame2GrilleID_COMPTE.OptionsColumn.ReadOnly = True
        colSocieteComptesEnDevisesFrame2GrilleID_COMPTE.OptionsColumn.ShowCaption = False
        colSocieteComptesEnDevisesFrame2GrilleID_COMPTE.OptionsColumn.ShowInCustomizationForm = False
        colSocieteComptesEnDevisesFrame2GrilleID_COMPTE.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        '
        'colSocieteComptesEnDevisesFrame2GrilleIMAGE
        '
        colSocieteComptesEnDevisesFrame2GrilleIMAGE.ColumnEdit = RIICBSocieteComptesEnDevisesFrame2Grille_IMAGE
        colSocieteComptesEnDevisesFrame2GrilleIMAGE.FieldName = "IMAGE"
        colSocieteComptesEnDevisesFrame2GrilleIMAGE.ImageAlignment = System.Drawing.StringAlignment.Center
        ' Index 3 of the view's Images list is drawn centered in this column's header. Each cell's
        ' glyph instead comes from the editor's item list.
        colSocieteComptesEnDevisesFrame2GrilleIMAGE.ImageIndex = 3
        colSocieteComptesEnDevisesFrame2GrilleIMAGE.MinWidth = 50
        colSocieteComptesEnDevisesFrame2GrilleIMAGE.Name = "colSocieteComptesEnDevisesFrame2GrilleIMAGE"
        colSocieteComptesEnDevisesFrame2GrilleIMAGE.OptionsColumn.AllowEdit = False
        colSocieteComptesEnDevisesFrame2GrilleIMAGE.OptionsColumn.AllowSize = False
        colSocieteComptesEnDevisesFrame2GrilleIMAGE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSocieteComptesEnDevisesFrame2GrilleIMAGE.Visible = True
        colSocieteComptesEnDevisesFrame2GrilleIMAGE.VisibleIndex = 0
        ' Width equals MinWidth at 50 and AllowSize is False, so the icon column keeps a fixed
        ' 50-pixel width.
        colSocieteComptesEnDevisesFrame2GrilleIMAGE.Width = 50
        '
        'RIICBSocieteComptesEnDevisesFrame2Grille_IMAGE
        '
        RIICBSocieteComptesEnDevisesFrame2Grille_IMAGE.AutoHeight = False
        ' The combo button is declared, but with ShowDropDown = Never and ReadOnly = True no list
        ' ever opens. The editor acts purely as a value-to-image renderer.
        RIICBSocieteComptesEnDevisesFrame2Grille_IMAGE.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ' Turning off double-click cycling and Ctrl+wheel scrolling, in UseCtrlScroll below, stops
        ' the user from stepping the displayed value to another item.
        RIICBSocieteComptesEnDevisesFrame2Grille_IMAGE.CycleOnDblClick = False
        RIICBSocieteComptesEnDevisesFrame2Grille_IMAGE.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        ' There is a single item with an empty description, the value "0" and image index 17. A
        ' cell whose value is the string "0", consistent with the column's String unbound type,
        ' shows image 17 from icGrilles. Any other value has no matching item.
        RIICBSocieteComptesEnDevisesFrame2Grille_IMAGE.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", "0", 17)})
        ' Large and small images both point to icGrilles, so index 17 resolves to the same
        ' collection whichever size the editor uses.
        RIICBSocieteComptesEnDevisesFrame2Grille_IMAGE.LargeImages = gfrmMainForm.icGrilles
        RIICBSocieteComptesEnDevisesFrame2Grille_IMAGE.Name = "RIICBSocieteComptesEnDevisesFrame2Grille_IMAGE"
        RIICBSocieteComptesEnDevisesFrame2Grille_IMAGE.ReadOnly = True
        RIICBSocieteComptesEnDevisesFrame2Grille_IMAGE.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        RIICBSocieteComptesEnDevisesFrame2Grille_IMAGE.ShowPopupShadow = False
        RIICBSocieteComptesEnDevisesFrame2Grille_IMAGE.SmallImages = gfrmMainForm.icGrilles
        RIICBSocieteComptesEnDevisesFrame2Grille_IMAGE.UseCtrlScroll = False
        '
        'colSocieteComptesEnDevisesFrame2GrilleDOS_INTITULE
        '
        colSocieteComptesEnDevisesFrame2GrilleDOS_INTITULE.AppearanceCell.Options.UseTextOptions = True
        colSocieteComptesEnDevisesFrame2GrilleDOS_INTITULE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colSocieteComptesEnDevisesFrame2GrilleDOS_INTITULE.Caption = "Intitulé du compte"
        colSocieteComptesEnDevisesFrame2GrilleDOS_INTITULE.FieldName = "DOS_INTITULE"
        ' MinWidth 100 keeps the title readable when the user narrows the column, while the
        ' starting width is 179.
        colSocieteComptesEnDevisesFrame2GrilleDOS_INTITULE.MinWidth = 100
        colSocieteComptesEnDevisesFrame2GrilleDOS_INTITULE.Name = "colSocieteComptesEnDevisesFrame2GrilleDOS_INTITULE"
        colSocieteComptesEnDevisesFrame2GrilleDOS_INTITULE.OptionsColumn.AllowEdit = False
        colSocieteComptesEnDevisesFrame2GrilleDOS_INTITULE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSocieteComptesEnDevisesFrame2GrilleDOS_INTITULE.Visible = True
        colSocieteComptesEnDevisesFrame2GrilleDOS_INTITULE.VisibleIndex = 1
        colSocieteComptesEnDevisesFrame2GrilleDOS_INTITULE.Width = 179
        '
        'colSocieteComptesEnDevisesFrame2GrilleDOS_IBAN
        '
        colSocieteComptesEnDevisesFrame2GrilleDOS_IBAN.Caption = "IBAN / BBAN"
        colSocieteComptesEnDevisesFrame2GrilleDOS_IBAN.FieldName = "DOS_IBAN"
        ' The IBAN column can shrink to 60 pixels from its starting width of 174.
        colSocieteComptesEnDevisesFrame2GrilleDOS_IBAN.MinWidth = 60
        colSocieteComptesEnDevisesFrame2GrilleDOS_IBAN.Name = "colSocieteComptesEnDevisesFrame2GrilleDOS_IBAN"
        colSocieteComptesEnDevisesFrame2GrilleDOS_IBAN.OptionsColumn.AllowEdit = False
        colSocieteComptesEnDevisesFrame2GrilleDOS_IBAN.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSocieteComptesEnDevisesFrame2GrilleDOS_IBAN.Visible = True
        colSocieteComptesEnDevisesFrame2GrilleDOS_IBAN.VisibleIndex = 2
        colSocieteComptesEnDevisesFrame2GrilleDOS_IBAN.Width = 174
        '
        'colSocieteComptesEnDevisesFrame2GrilleDOS_CODEPAYS
        '
        colSocieteComptesEnDevisesFrame2GrilleDOS_CODEPAYS.Caption = "Code pays"
        colSocieteComptesEnDevisesFrame2GrilleDOS_CODEPAYS.FieldName = "DOS_CODEPAYS"
        ' Unlike its neighbours, this column does not set AllowEdit = False. It is still read-only
        ' because the view itself is not editable.
        colSocieteComptesEnDevisesFrame2GrilleDOS_CODEPAYS.MinWidth = 70
        colSocieteComptesEnDevisesFrame2GrilleDOS_CODEPAYS.Name = "colSocieteComptesEnDevisesFrame2GrilleDOS_CODEPAYS"
        colSocieteComptesEnDevisesFrame2GrilleDOS_CODEPAYS.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSocieteComptesEnDevisesFrame2GrilleDOS_CODEPAYS.Visible = True
        colSocieteComptesEnDevisesFrame2GrilleDOS_CODEPAYS.VisibleIndex = 4
        colSocieteComptesEnDevisesFrame2GrilleDOS_CODEPAYS.Width = 70
        '
        'colSocieteComptesEnDevisesFrame2GrilleDOS_DEVISE
        '
        colSocieteComptesEnDevisesFrame2GrilleDOS_DEVISE.Caption = "Devise"
        colSocieteComptesEnDevisesFrame2GrilleDOS_DEVISE.FieldName = "DOS_DEVISE"
        colSocieteComptesEnDevisesFrame2GrilleDOS_DEVISE.MinWidth = 50
        colSocieteComptesEnDevisesFrame2GrilleDOS_DEVISE.Name = "colSocieteComptesEnDevisesFrame2GrilleDOS_DEVISE"
        colSocieteComptesEnDevisesFrame2GrilleDOS_DEVISE.OptionsColumn.AllowEdit = False
        colSocieteComptesEnDevisesFrame2GrilleDOS_DEVISE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSocieteComptesEnDevisesFrame2GrilleDOS_DEVISE.Visible = True
        colSocieteComptesEnDevisesFrame2GrilleDOS_DEVISE.VisibleIndex = 5
        colSocieteComptesEnDevisesFrame2GrilleDOS_DEVISE.Width = 50
        '
        'colSocieteComptesEnDevisesFrame2GrilleDOS_BANQUE
        '
        colSocieteComptesEnDevisesFrame2GrilleDOS_BANQUE.Caption = "Banque"
        colSocieteComptesEnDevisesFrame2GrilleDOS_BANQUE.FieldName = "DOS_BANQUE"
        colSocieteComptesEnDevisesFrame2GrilleDOS_BANQUE.MinWidth = 95
        colSocieteComptesEnDevisesFrame2GrilleDOS_BANQUE.Name = "colSocieteComptesEnDevisesFrame2GrilleDOS_BANQUE"
        colSocieteComptesEnDevisesFrame2GrilleDOS_BANQUE.OptionsColumn.AllowEdit = False
        colSocieteComptesEnDevisesFrame2GrilleDOS_BANQUE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSocieteComptesEnDevisesFrame2GrilleDOS_BANQUE.Visible = True
        ' Although it is the last text column added, the bank column is placed at visible position
        ' 3, between IBAN / BBAN and Code pays.
        colSocieteComptesEnDevisesFrame2GrilleDOS_BANQUE.VisibleIndex = 3
        colSocieteComptesEnDevisesFrame2GrilleDOS_BANQUE.Width = 145
        '
        'colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_REL
        '
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_REL.AppearanceCell.Options.UseTextOptions = True
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_REL.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_REL.AppearanceHeader.Options.UseTextOptions = True
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_REL.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_REL.Caption = "Rel."
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_REL.FieldName = "APPL_RATTACHEE_REL"
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_REL.MinWidth = 40
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_REL.Name = "colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_REL"
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_REL.OptionsColumn.AllowEdit = False
        ' These flag columns are read-only at column level as well as view level, and they are
        ' excluded from incremental search.
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_REL.OptionsColumn.AllowIncrementalSearch = False
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_REL.OptionsColumn.ReadOnly = True
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_REL.UnboundType = DevExpress.Data.UnboundColumnType.Boolean
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_REL.Visible = True
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_REL.VisibleIndex = 6
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_REL.Width = 40
        '
        'colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_VIRINT
        '
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_VIRINT.AppearanceCell.Options.UseTextOptions = True
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_VIRINT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_VIRINT.AppearanceHeader.Options.UseTextOptions = True
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_VIRINT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_VIRINT.Caption = "Vir Int."
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_VIRINT.FieldName = "APPL_RATTACHEE_VIRINT"
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_VIRINT.MinWidth = 50
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_VIRINT.Name = "colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_VIRINT"
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_VIRINT.OptionsColumn.AllowEdit = False
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_VIRINT.OptionsColumn.AllowIncrementalSearch = False
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_VIRINT.OptionsColumn.ReadOnly = True
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_VIRINT.UnboundType = DevExpress.Data.UnboundColumnType.Boolean
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_VIRINT.Visible = True
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_VIRINT.VisibleIndex = 7
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_VIRINT.Width = 50
        '
        'colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_RFT
        '
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_RFT.AppearanceCell.Options.UseTextOptions = True
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_RFT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_RFT.AppearanceHeader.Options.UseTextOptions = True
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_RFT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        ' The header text MT101 differs from the field name APPL_RATTACHEE_RFT. Code that looks up
        ' this column must use the field name or the column variable, not the caption.
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_RFT.Caption = "MT101"
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_RFT.FieldName = "APPL_RATTACHEE_RFT"
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_RFT.MinWidth = 50
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_RFT.Name = "colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_RFT"
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_RFT.OptionsColumn.AllowEdit = False
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_RFT.OptionsColumn.AllowIncrementalSearch = False
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_RFT.OptionsColumn.ReadOnly = True
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_RFT.UnboundType = DevExpress.Data.UnboundColumnType.Boolean
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_RFT.Visible = True
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_RFT.VisibleIndex = 8
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_RFT.Width = 50
        '
        'colSocieteComptesEnDevisesFrame2GrilleCOL_NULL
        '
        colSocieteComptesEnDevisesFrame2GrilleCOL_NULL.Caption = "COL_NULL"
        colSocieteComptesEnDevisesFrame2GrilleCOL_NULL.FieldName = "COL_NULL"
        colSocieteComptesEnDevisesFrame2GrilleCOL_NULL.Name = "colSocieteComptesEnDevisesFrame2GrilleCOL_NULL"
        colSocieteComptesEnDevisesFrame2GrilleCOL_NULL.OptionsColumn.AllowEdit = False
        colSocieteComptesEnDevisesFrame2GrilleCOL_NULL.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSocieteComptesEnDevisesFrame2GrilleCOL_NULL.OptionsColumn.AllowIncrementalSearch = False
        colSocieteComptesEnDevisesFrame2GrilleCOL_NULL.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSocieteComptesEnDevisesFrame2GrilleCOL_NULL.OptionsColumn.AllowMove = False
        colSocieteComptesEnDevisesFrame2GrilleCOL_NULL.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        colSocieteComptesEnDevisesFrame2GrilleCOL_NULL.OptionsColumn.ShowCaption = False
        colSocieteComptesEnDevisesFrame2GrilleCOL_NULL.OptionsColumn.ShowInCustomizationForm = False
        colSocieteComptesEnDevisesFrame2GrilleCOL_NULL.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSocieteComptesEnDevisesFrame2GrilleCOL_NULL.Visible = True
        colSocieteComptesEnDevisesFrame2GrilleCOL_NULL.VisibleIndex = 13
        colSocieteComptesEnDevisesFrame2GrilleCOL_NULL.Width = 90
        '
        'colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_SCT
        '
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_SCT.AppearanceCell.Options.UseTextOptions = True
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_SCT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_SCT.AppearanceHeader.Options.UseTextOptions = True
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_SCT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_SCT.Caption = "SCT"
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_SCT.FieldName = "APPL_RATTACHEE_SCT"
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_SCT.Name = "colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_SCT"
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_SCT.UnboundType = DevExpress.Data.UnboundColumnType.Boolean
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_SCT.Visible = True
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_SCT.VisibleIndex = 9
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_SCT.Width = 50
        '
        'colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_SDD
        '
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_SDD.AppearanceCell.Options.UseTextOptions = True
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_SDD.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_SDD.AppearanceHeader.Options.UseTextOptions = True
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_SDD.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_SDD.Caption = "SDD"
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_SDD.FieldName = "APPL_RATTACHEE_SDD"
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_SDD.Name = "colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_SDD"
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_SDD.UnboundType = DevExpress.Data.UnboundColumnType.Boolean
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_SDD.Visible = True
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_SDD.VisibleIndex = 10
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_SDD.Width = 50
        '
        'colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_SDD_B2B
        '
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_SDD_B2B.AppearanceHeader.Options.UseTextOptions = True
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_SDD_B2B.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_SDD_B2B.Caption = "SDD B2B"
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_SDD_B2B.FieldName = "APPL_RATTACHEE_SDD_B2B"
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_SDD_B2B.Name = "colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_SDD_B2B"
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_SDD_B2B.UnboundType = DevExpress.Data.UnboundColumnType.Boolean
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_SDD_B2B.Visible = True
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_SDD_B2B.VisibleIndex = 11
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_SDD_B2B.Width = 60
        '
        'colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_SMR
        '
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_SMR.AppearanceHeader.Options.UseTextOptions = True
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_SMR.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_SMR.Caption = "SMR"
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_SMR.FieldName = "APPL_RATTACHEE_SMR"
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_SMR.Name = "colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_SMR"
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_SMR.UnboundType = DevExpress.Data.UnboundColumnType.Boolean
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_SMR.Visible = True
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_SMR.VisibleIndex = 12
        colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_SMR.Width = 40
        '
        'gfrmMainForm.kpFrame2_73
        '
        gfrmMainForm.kpFrame2_73.Controls.Add(gcFrame2SocieteComptesEnDevises)
        ' EndInit is called in the same order as BeginInit. This is where the grid applies the
        ' view, repository item, columns and sort that were set while initialization was deferred.
        CType(gcFrame2SocieteComptesEnDevises, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame2SocieteComptesEnDevises, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RIICBSocieteComptesEnDevisesFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) runs the pending layout at once, which applies the Fill docking to
        ' the panel's current size.
        gfrmMainForm.kpFrame2_73.ResumeLayout(True)
    End Sub
End Module
