' Builds a read-only, multi-select DevExpress grid of recipients (code, name, bank account label,
' RIB) and docks it to fill the main form's kpFrame2_42 panel. The grid control, its single
' GridView, six columns and an image combo repository item are module-level fields, so other code
' in the module can reach them after this sub runs. They are all created first, then configured
' between BeginInit and EndInit while the host panel's layout is suspended, so settings are
' applied together rather than one property at a time. Being declared WithEvents, the fields let
' handlers elsewhere in the module attach through Handles clauses.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository

Partial Module DataGrid1

    '''**********************************************************************************************************************
    Public Sub CreerGrillePREL_DESTINATAIRES()
        ' Every object is created before any BeginInit, because the grid, view and repository item
        ' refer to each other during configuration and each must already exist.
        gcFrame2PrelDestinataires = New DevExpress.XtraGrid.GridControl
        gvFrame2PrelDestinataires = New DevExpress.XtraGrid.Views.Grid.GridView
        colPrelDestinatairesFrame2GrilleID_DEST = New DevExpress.XtraGrid.Columns.GridColumn
        colPrelDestinatairesFrame2GrilleIMAGE = New DevExpress.XtraGrid.Columns.GridColumn
        RIICBPrelDestinatairesFrame2Grille_IMAGE = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        colPrelDestinatairesFrame2GrilleDEST_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        colPrelDestinatairesFrame2GrilleDEST_RS = New DevExpress.XtraGrid.Columns.GridColumn
        colPrelDestinatairesFrame2GrilleDOD_AGENCE = New DevExpress.XtraGrid.Columns.GridColumn
        colPrelDestinatairesFrame2GrilleRIB = New DevExpress.XtraGrid.Columns.GridColumn
        ' BeginInit holds back each component's internal updates until the matching EndInit at the
        ' end. SuspendLayout keeps the panel from re-laying out its children after each property
        ' change.
        CType(gcFrame2PrelDestinataires, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2PrelDestinataires, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RIICBPrelDestinatairesFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).BeginInit()
        gfrmMainForm.kpFrame2_42.SuspendLayout()
        '
        'gcFrame2PrelDestinataires
        '
        gcFrame2PrelDestinataires.Dock = System.Windows.Forms.DockStyle.Fill
        ' Location and Size only give starting values: once the grid is added to the panel, Dock
        ' Fill sizes it to the panel.
        gcFrame2PrelDestinataires.Location = New System.Drawing.Point(0, 0)
        gcFrame2PrelDestinataires.MainView = gvFrame2PrelDestinataires
        gcFrame2PrelDestinataires.Margin = New System.Windows.Forms.Padding(0)
        gcFrame2PrelDestinataires.Name = "gcFrame2PrelDestinataires"
        ' The image combo must be registered in the grid's RepositoryItems before the IMAGE column
        ' can use it as its ColumnEdit.
        gcFrame2PrelDestinataires.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {RIICBPrelDestinatairesFrame2Grille_IMAGE})
        gcFrame2PrelDestinataires.Size = New System.Drawing.Size(1034, 334)
        gcFrame2PrelDestinataires.TabIndex = 4
        gcFrame2PrelDestinataires.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2PrelDestinataires})
        ' The context menu is the main form's shared cmsGCFrame2 instance, not a copy. AllowDrop
        ' lets the grid raise drag-and-drop events.
        gcFrame2PrelDestinataires.ContextMenuStrip = gfrmMainForm.cmsGCFrame2
        gcFrame2PrelDestinataires.AllowDrop = True
        '
        'gvFrame2PrelDestinataires
        '
        gvFrame2PrelDestinataires.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The order here is only collection order; VisibleIndex sets what is shown: IMAGE 0,
        ' DEST_CODE 1, DEST_RS 2, DOD_AGENCE 3, RIB 4. ID_DEST is never made visible, so it stays
        ' hidden but can still be read by field name.
        gvFrame2PrelDestinataires.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colPrelDestinatairesFrame2GrilleID_DEST, colPrelDestinatairesFrame2GrilleIMAGE, colPrelDestinatairesFrame2GrilleDEST_CODE, colPrelDestinatairesFrame2GrilleDEST_RS, colPrelDestinatairesFrame2GrilleDOD_AGENCE, colPrelDestinatairesFrame2GrilleRIB})
        gvFrame2PrelDestinataires.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        gvFrame2PrelDestinataires.GridControl = gcFrame2PrelDestinataires
        ' The view shares the main form's icGrilles collection, and the IMAGE column's header
        ' ImageIndex 3 is taken from it.
        gvFrame2PrelDestinataires.Images = gfrmMainForm.icGrilles
        gvFrame2PrelDestinataires.Name = "gvFrame2PrelDestinataires"
        gvFrame2PrelDestinataires.NewItemRowText = "Aucun élément n'est sélectionné"
        gvFrame2PrelDestinataires.OptionsBehavior.AllowIncrementalSearch = True
        ' With Editable False, no cell can be edited in place, whatever the per-column settings
        ' say. Turning off the focused-cell appearance makes the focused row highlight as a whole,
        ' and MultiSelect lets several rows be selected at once.
        gvFrame2PrelDestinataires.OptionsBehavior.Editable = False
        ' When a saved layout is restored, DevExpress compares this version string with the stored
        ' one. Raising it marks older saved layouts as outdated.
        gvFrame2PrelDestinataires.OptionsLayout.LayoutVersion = "1"
        gvFrame2PrelDestinataires.OptionsSelection.EnableAppearanceFocusedCell = False
        gvFrame2PrelDestinataires.OptionsSelection.MultiSelect = True
        gvFrame2PrelDestinataires.OptionsView.ShowGroupPanel = False
        gvFrame2PrelDestinataires.OptionsView.ShowIndicator = False
        gvFrame2PrelDestinataires.OptionsCustomization.AllowFilter = False
        gvFrame2PrelDestinataires.PaintStyleName = "Skin"
        gvFrame2PrelDestinataires.ViewCaption = "Portefeuille"
        ' Rows are sorted by DEST_CODE ascending by default. Incremental search, enabled above,
        ' matches typed text against this order.
        gvFrame2PrelDestinataires.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colPrelDestinatairesFrame2GrilleDEST_CODE, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colPrelDestinatairesFrame2GrilleID_DEST
        '
        colPrelDestinatairesFrame2GrilleID_DEST.Caption = "ID_DEST"
        ' ID_DEST is kept out of focus, search, grouping and the column chooser, so the user
        ' cannot navigate to it or bring it back into view.
        colPrelDestinatairesFrame2GrilleID_DEST.FieldName = "ID_DEST"
        colPrelDestinatairesFrame2GrilleID_DEST.Name = "colPrelDestinatairesFrame2GrilleID_DEST"
        colPrelDestinatairesFrame2GrilleID_DEST.OptionsColumn.AllowEdit = False
        colPrelDestinatairesFrame2GrilleID_DEST.OptionsColumn.AllowFocus = False
        colPrelDestinatairesFrame2GrilleID_DEST.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPrelDestinatairesFrame2GrilleID_DEST.OptionsColumn.AllowIncrementalSearch = False
        colPrelDestinatairesFrame2GrilleID_DEST.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPrelDestinatairesFrame2GrilleID_DEST.OptionsColumn.AllowMove = False
        colPrelDestinatairesFrame2GrilleID_DEST.OptionsColumn.AllowSize = False
        colPrelDestinatairesFrame2GrilleID_DEST.OptionsColumn.FixedWidth = True
        colPrelDestinatairesFrame2GrilleID_DEST.OptionsColumn.ReadOnly = True
        colPrelDestinatairesFrame2GrilleID_DEST.OptionsColumn.ShowCaption = False
        colPrelDestinatairesFrame2GrilleID_DEST.OptionsColumn.ShowInCustomizationForm = False
        ' The unbound type declares this column's values as Integer; the columns that follow use
        ' String.
        colPrelDestinatairesFrame2GrilleID_DEST.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        '
        'colPrelDestinatairesFrame2GrilleIMAGE
        '
        colPrelDestinatairesFrame2GrilleIMAGE.ColumnEdit = RIICBPrelDestinatairesFrame2Grille_IMAGE
        ' Cells show a glyph through the image combo instead of text, and the header shows image 3
        ' of icGrilles in place of a caption.
        colPrelDestinatairesFrame2GrilleIMAGE.FieldName = "IMAGE"
        colPrelDestinatairesFrame2GrilleIMAGE.ImageAlignment = System.Drawing.StringAlignment.Center
        colPrelDestinatairesFrame2GrilleIMAGE.ImageIndex = 3
        colPrelDestinatairesFrame2GrilleIMAGE.MinWidth = 50
        colPrelDestinatairesFrame2GrilleIMAGE.Name = "colPrelDestinatairesFrame2GrilleIMAGE"
        colPrelDestinatairesFrame2GrilleIMAGE.OptionsColumn.AllowEdit = False
        colPrelDestinatairesFrame2GrilleIMAGE.OptionsColumn.AllowSize = False
        colPrelDestinatairesFrame2GrilleIMAGE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colPrelDestinatairesFrame2GrilleIMAGE.Visible = True
        colPrelDestinatairesFrame2GrilleIMAGE.VisibleIndex = 0
        colPrelDestinatairesFrame2GrilleIMAGE.Width = 50
        '
        'RIICBPrelDestinatairesFrame2Grille_IMAGE
        '
        RIICBPrelDestinatairesFrame2Grille_IMAGE.AutoHeight = False
        ' Although a Combo button is added, the editor is read-only and never drops down (see
        ' below), so it only displays.
        RIICBPrelDestinatairesFrame2Grille_IMAGE.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        RIICBPrelDestinatairesFrame2Grille_IMAGE.CycleOnDblClick = False
        RIICBPrelDestinatairesFrame2Grille_IMAGE.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        ' The stored value "0" shows image 14 and "1" shows image 13 of icGrilles. The values are
        ' strings, matching the column's String unbound type; any other value matches neither
        ' item.
        RIICBPrelDestinatairesFrame2Grille_IMAGE.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", CType("0", Object), 14), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", CType("1", Object), 13)})
        RIICBPrelDestinatairesFrame2Grille_IMAGE.LargeImages = gfrmMainForm.icGrilles
        RIICBPrelDestinatairesFrame2Grille_IMAGE.Name = "RIICBPrelDestinatairesFrame2Grille_IMAGE"
        ' ReadOnly, ShowDropDown Never and CycleOnDblClick False together stop the user changing
        ' the value by typing, by picking from a list or by double-clicking.
        RIICBPrelDestinatairesFrame2Grille_IMAGE.ReadOnly = True
        RIICBPrelDestinatairesFrame2Grille_IMAGE.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        RIICBPrelDestinatairesFrame2Grille_IMAGE.ShowPopupShadow = False
        RIICBPrelDestinatairesFrame2Grille_IMAGE.SmallImages = gfrmMainForm.icGrilles
        RIICBPrelDestinatairesFrame2Grille_IMAGE.UseCtrlScroll = False
        '
        'colPrelDestinatairesFrame2GrilleDEST_CODE
        '
        colPrelDestinatairesFrame2GrilleDEST_CODE.AppearanceCell.Options.UseTextOptions = True
        ' UseTextOptions must be True, or the HAlignment setting on the next line is ignored.
        colPrelDestinatairesFrame2GrilleDEST_CODE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colPrelDestinatairesFrame2GrilleDEST_CODE.Caption = "Code destinataire"
        colPrelDestinatairesFrame2GrilleDEST_CODE.FieldName = "DEST_CODE"
        colPrelDestinatairesFrame2GrilleDEST_CODE.MinWidth = 110
        colPrelDestinatairesFrame2GrilleDEST_CODE.Name = "colPrelDestinatairesFrame2GrilleDEST_CODE"
        colPrelDestinatairesFrame2GrilleDEST_CODE.OptionsColumn.AllowEdit = False
        colPrelDestinatairesFrame2GrilleDEST_CODE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colPrelDestinatairesFrame2GrilleDEST_CODE.Visible = True
        colPrelDestinatairesFrame2GrilleDEST_CODE.VisibleIndex = 1
        ' Visible widths add up to 50+194+217+258+327 = 1046, a little more than the 1034 initial
        ' grid width. With the GridView's default auto-width on, these act as proportions across
        ' the available width, and each MinWidth sets how narrow a column can shrink.
        colPrelDestinatairesFrame2GrilleDEST_CODE.Width = 194
        '
        'colPrelDestinatairesFrame2GrilleDEST_RS
        '
        colPrelDestinatairesFrame2GrilleDEST_RS.Caption = "Nom ou raison sociale"
        colPrelDestinatairesFrame2GrilleDEST_RS.FieldName = "DEST_RS"
        colPrelDestinatairesFrame2GrilleDEST_RS.MinWidth = 130
        colPrelDestinatairesFrame2GrilleDEST_RS.Name = "colPrelDestinatairesFrame2GrilleDEST_RS"
        colPrelDestinatairesFrame2GrilleDEST_RS.OptionsColumn.AllowEdit = False
        colPrelDestinatairesFrame2GrilleDEST_RS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colPrelDestinatairesFrame2GrilleDEST_RS.Visible = True
        colPrelDestinatairesFrame2GrilleDEST_RS.VisibleIndex = 2
        colPrelDestinatairesFrame2GrilleDEST_RS.Width = 217
        '
        'colPrelDestinatairesFrame2GrilleDOD_AGENCE
        '
        colPrelDestinatairesFrame2GrilleDOD_AGENCE.Caption = "Libellé compte bancaire"
        ' The bank account label column is read-only and hidden from the column chooser, so it
        ' cannot be removed and restored from there.
        colPrelDestinatairesFrame2GrilleDOD_AGENCE.FieldName = "DOD_AGENCE"
        colPrelDestinatairesFrame2GrilleDOD_AGENCE.MinWidth = 145
        colPrelDestinatairesFrame2GrilleDOD_AGENCE.Name = "colPrelDestinatairesFrame2GrilleDOD_AGENCE"
        colPrelDestinatairesFrame2GrilleDOD_AGENCE.OptionsColumn.AllowEdit = False
        colPrelDestinatairesFrame2GrilleDOD_AGENCE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPrelDestinatairesFrame2GrilleDOD_AGENCE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPrelDestinatairesFrame2GrilleDOD_AGENCE.OptionsColumn.ReadOnly = True
        colPrelDestinatairesFrame2GrilleDOD_AGENCE.OptionsColumn.ShowInCustomizationForm = False
        colPrelDestinatairesFrame2GrilleDOD_AGENCE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colPrelDestinatairesFrame2GrilleDOD_AGENCE.Visible = True
        colPrelDestinatairesFrame2GrilleDOD_AGENCE.VisibleIndex = 3
        colPrelDestinatairesFrame2GrilleDOD_AGENCE.Width = 258
        '
        'colPrelDestinatairesFrame2GrilleRIB
        '
        colPrelDestinatairesFrame2GrilleRIB.Caption = "RIB"
        ' The RIB column has the same restrictions as the account label column, and it gets the
        ' largest share of the width.
        colPrelDestinatairesFrame2GrilleRIB.FieldName = "RIB"
        colPrelDestinatairesFrame2GrilleRIB.MinWidth = 60
        colPrelDestinatairesFrame2GrilleRIB.Name = "colPrelDestinatairesFrame2GrilleRIB"
        colPrelDestinatairesFrame2GrilleRIB.OptionsColumn.AllowEdit = False
        colPrelDestinatairesFrame2GrilleRIB.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPrelDestinatairesFrame2GrilleRIB.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPrelDestinatairesFrame2GrilleRIB.OptionsColumn.ReadOnly = True
        colPrelDestinatairesFrame2GrilleRIB.OptionsColumn.ShowInCustomizationForm = False
        colPrelDestinatairesFrame2GrilleRIB.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colPrelDestinatairesFrame2GrilleRIB.Visible = True
        colPrelDestinatairesFrame2GrilleRIB.VisibleIndex = 4
        colPrelDestinatairesFrame2GrilleRIB.Width = 327
        '
        'Frame 2
        '
        gfrmMainForm.kpFrame2_42.Controls.Add(gcFrame2PrelDestinataires)
        CType(gcFrame2PrelDestinataires, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame2PrelDestinataires, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RIICBPrelDestinatairesFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).EndInit()
        gfrmMainForm.kpFrame2_42.ResumeLayout(True)
    End Sub

    '**********************************************************************************************************************
    Friend WithEvents gcFrame2PrelDestinataires As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFrame2PrelDestinataires As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colPrelDestinatairesFrame2GrilleID_DEST As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPrelDestinatairesFrame2GrilleIMAGE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RIICBPrelDestinatairesFrame2Grille_IMAGE As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents colPrelDestinatairesFrame2GrilleDEST_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPrelDestinatairesFrame2GrilleDEST_RS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPrelDestinatairesFrame2GrilleDOD_AGENCE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPrelDestinatairesFrame2GrilleRIB As DevExpress.XtraGrid.Columns.GridColumn

End Module
