' Builds a DevExpress GridControl with one GridView and docks it to fill the main form's
' kpFrame2_86 panel. The procedure first creates every column and the four repository editors into
' the module's fields. It then sets their properties inside a BeginInit/EndInit bracket on the
' grid, the view and the editors, while the panel's layout is suspended, and adds the grid to the
' panel before ending initialization and resuming layout. Of the forty columns, ten are made
' visible; the other thirty stay hidden but remain in the view's column collection under their
' field names. Only Montant, Référence opération and Motif 1 leave editing enabled, each through
' its own text editor, and rows start sorted ascending on BENEF_CODE; the panel, the context menu
' strip and the image collection all come from gfrmMainForm, so that form must be built first.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Summary

Partial Module DataGrid1

#Region "Grilles"

    ''' <summary>
    ''' Builds the grid from scratch on every call. Each module field is overwritten with a new
    ''' instance, and the new GridControl is added to kpFrame2_86. A second call would therefore
    ''' leave two grids in that panel, with the fields pointing only at the newer one. The method
    ''' reads gfrmMainForm.kpFrame2_86, cmsGCFrame2 and icGrilles, which must already exist when it
    ''' runs. No DataSource is assigned here, so the grid starts with no rows and must be given data
    ''' after this call.
    ''' </summary>
    Sub CreerGrilleVIRINT_VIREMENTS_GROUPES()

        '
        'gcFrame2VirIntVirGroupes
        '
        gcFrame2VirIntVirGroupes = New DevExpress.XtraGrid.GridControl
        ' The view is created on its own here. It becomes the grid's displayed view only once it
        ' is assigned to MainView and listed in ViewCollection further down, and it points back to
        ' the grid through its GridControl property.
        gvFrame2VirIntVirGroupes = New DevExpress.XtraGrid.Views.Grid.GridView

        ' All forty columns are created up front so that the single Columns.AddRange call below
        ' can take them in one array. The order of creation has no effect on screen order, which
        ' comes only from each visible column's VisibleIndex.
        colVirIntVirGroupesFrame2GrilleVIR_NUM = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntVirGroupesFrame2GrilleIMAGE = New DevExpress.XtraGrid.Columns.GridColumn
        ' Image combo editor used only to paint the IMAGE column. It is set read-only with no
        ' dropdown, so it acts as a lookup from a cell value to a glyph rather than as an input
        ' control.
        RIICBVirIntVirGroupesFrame2Grille_IMAGE = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        colVirIntVirGroupesFrame2GrilleSOC_NOM = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntVirGroupesFrame2GrilleBENEF_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntVirGroupesFrame2GrilleVIR_RS = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntVirGroupesFrame2GrilleVIR_MONTANT = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntVirGroupesFrame2GrilleVIR_REPERE = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntVirGroupesFrame2GrilleVIR_AGENCE = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntVirGroupesFrame2GrilleVIR_IBAN = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntVirGroupesFrame2GrilleVIR_REF_OPE = New DevExpress.XtraGrid.Columns.GridColumn
        ' Plain text editor for Référence opération. The only restriction it adds on typing is its
        ' MaxLength, set after the column's own block.
        RITEVirIntVirGroupesFrame2Grille_VIR_REF_OPE = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        colVirIntVirGroupesFrame2GrilleVIR_TEL = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntVirGroupesFrame2GrilleID_BENEF = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntVirGroupesFrame2GrilleVIR_AD1 = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntVirGroupesFrame2GrilleVIR_AD2 = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntVirGroupesFrame2GrilleVIR_AD3 = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntVirGroupesFrame2GrilleSOC_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntVirGroupesFrame2GrilleDOB_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntVirGroupesFrame2GrilleVIR_MAIL = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntVirGroupesFrame2GrilleVIR_BQE_NOM = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntVirGroupesFrame2GrilleVIR_BQE_AD1 = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntVirGroupesFrame2GrilleVIR_BQE_AD2 = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntVirGroupesFrame2GrilleVIR_BQE_AD3 = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntVirGroupesFrame2GrilleVIR_BQE_BIC = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntVirGroupesFrame2GrilleVIR_BQE_CODEPAYS = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntVirGroupesFrame2GrilleVIR_IDNAT = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntVirGroupesFrame2GrilleVIR_BENEF_CODEPAYS = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntVirGroupesFrame2GrilleVIR_MOTIF1 = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntVirGroupesFrame2GrilleVIR_MOTIF2 = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntVirGroupesFrame2GrilleVIR_MOTIF3 = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntVirGroupesFrame2GrilleVIR_MOTIF4 = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntVirGroupesFrame2GrilleVIR_CODEPAYS_BDF = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntVirGroupesFrame2GrilleVIR_EXECUTION = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntVirGroupesFrame2GrilleVIR_ECO = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntVirGroupesFrame2GrilleVIR_MODE_REG = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntVirGroupesFrame2GrilleVIR_FRAIS = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntVirGroupesFrame2GrilleVIR_DEVISE = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntVirGroupesFrame2GrilleVIR_NBDECIMALE = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntVirGroupesFrame2GrilleVIR_TYPE = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntVirGroupesFrame2GrilleVIR_IBAN_FORMAT = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntVirGroupesFrame2GrilleID_BANQUE = New DevExpress.XtraGrid.Columns.GridColumn
        ' These two editors are created after the columns but configured only at the very end,
        ' after every column block. Both must exist before RepositoryItems.AddRange and before the
        ' ColumnEdit assignments on Montant and Motif 1 refer to them, which is why they are
        ' created here rather than next to their settings.
        RITEVirIntVirGroupesFrame2Grille_VIR_MONTANT = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        RITEVirIntVirGroupesFrame2Grille_VIR_MOTIF = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit

        ' BeginInit on the grid, the view and each of the four editors defers their internal
        ' updates while the many properties below are set. Each call is matched by an EndInit in
        ' the same order at the end of the procedure. Dropping one of the pair would leave that
        ' component waiting for the end of its initialization.
        CType(gcFrame2VirIntVirGroupes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2VirIntVirGroupes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RIICBVirIntVirGroupesFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RITEVirIntVirGroupesFrame2Grille_VIR_REF_OPE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RITEVirIntVirGroupesFrame2Grille_VIR_MONTANT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RITEVirIntVirGroupesFrame2Grille_VIR_MOTIF, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Suspending the panel's layout stops it from re-arranging its children while the docked
        ' grid is being added. ResumeLayout(True) at the end releases it and runs the pending
        ' layout in one pass.
        gfrmMainForm.kpFrame2_86.SuspendLayout()

        ' Right-clicking the grid opens the main form's cmsGCFrame2 menu. The menu object is
        ' assigned by reference, so any item added to or removed from it elsewhere also shows on
        ' this grid.
        gcFrame2VirIntVirGroupes.ContextMenuStrip = gfrmMainForm.cmsGCFrame2
        ' With Dock set to Fill, the panel itself sizes and places the grid. The Location of (0,
        ' 0) and the Size of 1009 by 336 set here are only starting values until the first layout
        ' pass.
        gcFrame2VirIntVirGroupes.Dock = System.Windows.Forms.DockStyle.Fill
        gcFrame2VirIntVirGroupes.Location = New System.Drawing.Point(0, 0)
        ' MainView makes gvFrame2VirIntVirGroupes the view the grid draws at its top level. The
        ' view's GridControl property, set further down, is the matching link back to this grid.
        gcFrame2VirIntVirGroupes.MainView = gvFrame2VirIntVirGroupes
        gcFrame2VirIntVirGroupes.Margin = New System.Windows.Forms.Padding(0)
        ' Name is what identifies the control at run time, for example when the panel's Controls
        ' collection is searched by key.
        gcFrame2VirIntVirGroupes.Name = "gcFrame2VirIntVirGroupes"
        ' The four editors are placed in the grid's own repository so that columns can use them
        ' through ColumnEdit. Montant, Référence opération and Motif 1 each get a separate text
        ' editor, so the mask on one and the length limits on the others do not affect each other.
        gcFrame2VirIntVirGroupes.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {RIICBVirIntVirGroupesFrame2Grille_IMAGE, RITEVirIntVirGroupesFrame2Grille_VIR_MONTANT, RITEVirIntVirGroupesFrame2Grille_VIR_REF_OPE, RITEVirIntVirGroupesFrame2Grille_VIR_MOTIF})
        gcFrame2VirIntVirGroupes.Size = New System.Drawing.Size(1009, 336)
        ' TabIndex 5 sets where the grid falls in the Tab order among kpFrame2_86's child
        ' controls.
        gcFrame2VirIntVirGroupes.TabIndex = 5
        gcFrame2VirIntVirGroupes.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2VirIntVirGroupes})
        '
        'gvFrame2VirIntVirGroupes
        '
        gvFrame2VirIntVirGroupes.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The array order only sets each column's position in the Columns collection. On screen,
        ' the ten columns with Visible set to True are placed by VisibleIndex: IMAGE, Code
        ' bénéficiaire, Nom ou raison sociale, Banque, Code pays, Montant, Libellé du compte,
        ' IBAN, Référence opération and Motif 1, from left to right. The thirty columns never made
        ' visible stay in the collection and can still be looked up there by field name.
        gvFrame2VirIntVirGroupes.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colVirIntVirGroupesFrame2GrilleVIR_NUM, colVirIntVirGroupesFrame2GrilleIMAGE, colVirIntVirGroupesFrame2GrilleSOC_NOM, colVirIntVirGroupesFrame2GrilleBENEF_CODE, colVirIntVirGroupesFrame2GrilleVIR_RS, colVirIntVirGroupesFrame2GrilleVIR_MONTANT, colVirIntVirGroupesFrame2GrilleVIR_REPERE, colVirIntVirGroupesFrame2GrilleVIR_AGENCE, colVirIntVirGroupesFrame2GrilleVIR_IBAN, colVirIntVirGroupesFrame2GrilleVIR_REF_OPE, colVirIntVirGroupesFrame2GrilleVIR_TEL, colVirIntVirGroupesFrame2GrilleID_BENEF, colVirIntVirGroupesFrame2GrilleVIR_AD1, colVirIntVirGroupesFrame2GrilleVIR_AD2, colVirIntVirGroupesFrame2GrilleVIR_AD3, colVirIntVirGroupesFrame2GrilleSOC_CODE, colVirIntVirGroupesFrame2GrilleDOB_CODE, colVirIntVirGroupesFrame2GrilleVIR_MAIL, colVirIntVirGroupesFrame2GrilleVIR_BQE_NOM, colVirIntVirGroupesFrame2GrilleVIR_BQE_AD1, colVirIntVirGroupesFrame2GrilleVIR_BQE_AD2, colVirIntVirGroupesFrame2GrilleVIR_BQE_AD3, colVirIntVirGroupesFrame2GrilleVIR_BQE_BIC, colVirIntVirGroupesFrame2GrilleVIR_BQE_CODEPAYS, colVirIntVirGroupesFrame2GrilleVIR_IDNAT, colVirIntVirGroupesFrame2GrilleVIR_BENEF_CODEPAYS, colVirIntVirGroupesFrame2GrilleVIR_MOTIF1, colVirIntVirGroupesFrame2GrilleVIR_MOTIF2, colVirIntVirGroupesFrame2GrilleVIR_MOTIF3, colVirIntVirGroupesFrame2GrilleVIR_MOTIF4, colVirIntVirGroupesFrame2GrilleVIR_CODEPAYS_BDF, colVirIntVirGroupesFrame2GrilleVIR_EXECUTION, colVirIntVirGroupesFrame2GrilleVIR_ECO, colVirIntVirGroupesFrame2GrilleVIR_MODE_REG, colVirIntVirGroupesFrame2GrilleVIR_FRAIS, colVirIntVirGroupesFrame2GrilleVIR_DEVISE, colVirIntVirGroupesFrame2GrilleVIR_NBDECIMALE, colVirIntVirGroupesFrame2GrilleVIR_TYPE, colVirIntVirGroupesFrame2GrilleVIR_IBAN_FORMAT, colVirIntVirGroupesFrame2GrilleID_BANQUE})
        ' RowFocus draws the focus rectangle around the whole focused row rather than one cell.
        ' This suits a grid where the image column and every hidden column have AllowFocus
        ' switched off.
        gvFrame2VirIntVirGroupes.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        gvFrame2VirIntVirGroupes.GridControl = gcFrame2VirIntVirGroupes
        ' Images supplies the glyphs that column headers can show. The IMAGE column takes entry 3
        ' of this same icGrilles collection through its ImageIndex.
        gvFrame2VirIntVirGroupes.Images = gfrmMainForm.icGrilles
        gvFrame2VirIntVirGroupes.Name = "gvFrame2VirIntVirGroupes"
        gvFrame2VirIntVirGroupes.NewItemRowText = "Aucun élément n'est sélectionné"
        ' Incremental search is switched on for the view but switched off column by column for
        ' IMAGE, Motif 1 and every hidden column. Typing to jump to a row therefore works only
        ' while one of the other visible columns has focus, such as Code bénéficiaire or Nom ou
        ' raison sociale.
        gvFrame2VirIntVirGroupes.OptionsBehavior.AllowIncrementalSearch = True
        ' MouseUp opens a cell editor when the mouse button is released rather than when it is
        ' pressed. This leaves the press itself free for focusing and selecting rows in this
        ' multi-select grid before Montant, Référence opération or Motif 1 go into edit mode.
        gvFrame2VirIntVirGroupes.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.MouseUp
        ' AllowFilter False removes filtering from the column headers, so users cannot narrow down
        ' the rows themselves. The rows shown are exactly the rows the grid is given.
        gvFrame2VirIntVirGroupes.OptionsCustomization.AllowFilter = False
        ' LayoutVersion is compared with the version stored in a saved layout when that layout is
        ' restored. A mismatch raises the view's LayoutUpgrade event, so this value needs to
        ' change whenever the set of columns changes.
        gvFrame2VirIntVirGroupes.OptionsLayout.LayoutVersion = "1"
        ' MultiSelect lets several rows be selected at once with Ctrl and Shift clicks. Code
        ' reading the selection must therefore expect more than one selected row.
        gvFrame2VirIntVirGroupes.OptionsSelection.MultiSelect = True
        ' Hiding the group panel removes the drag target used for grouping. Visible columns that
        ' leave AllowGroup at its default, such as Code bénéficiaire or Banque, can still be
        ' grouped from the column header menu.
        gvFrame2VirIntVirGroupes.OptionsView.ShowGroupPanel = False
        ' No row indicator column is drawn at the left edge, so the IMAGE column is the first
        ' thing on each row.
        gvFrame2VirIntVirGroupes.OptionsView.ShowIndicator = False
        ' Skin paints the view with the application's active DevExpress skin rather than a fixed
        ' built-in style.
        gvFrame2VirIntVirGroupes.PaintStyleName = "Skin"
        ' Rows start sorted on BENEF_CODE even though that column is not the leftmost. Because the
        ' column is typed String, codes compare as text: A7, B10 and B2 come out in that order,
        ' with B10 before B2. Clicking another header still re-sorts, because no column turns
        ' sorting off.
        gvFrame2VirIntVirGroupes.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colVirIntVirGroupesFrame2GrilleBENEF_CODE, DevExpress.Data.ColumnSortOrder.Ascending)})
        ' ViewCaption stores the text Portefeuille for the view; it is shown only where the view's
        ' caption is displayed.
        gvFrame2VirIntVirGroupes.ViewCaption = "Portefeuille"
        '
        'colVirIntVirGroupesFrame2GrilleVIR_NUM
        '
        colVirIntVirGroupesFrame2GrilleVIR_NUM.Caption = "VIR_NUM"
        ' VIR_NUM is the first of the thirty columns that carry data without showing it. Editing,
        ' focus, grouping, merging, moving, resizing, incremental search, the header caption and
        ' the customization form entry are all switched off, and Visible is never set. Users
        ' therefore have no way to bring it back on screen from the grid's own menus, and the same
        ' set of options is repeated for each hidden column below.
        colVirIntVirGroupesFrame2GrilleVIR_NUM.FieldName = "VIR_NUM"
        ' Name identifies the column when view layouts are saved and restored, so it must stay
        ' unique within the view.
        colVirIntVirGroupesFrame2GrilleVIR_NUM.Name = "colVirIntVirGroupesFrame2GrilleVIR_NUM"
        colVirIntVirGroupesFrame2GrilleVIR_NUM.OptionsColumn.AllowEdit = False
        colVirIntVirGroupesFrame2GrilleVIR_NUM.OptionsColumn.AllowFocus = False
        ' AllowGroup and AllowMerge take a DefaultBoolean rather than a Boolean. False here
        ' overrides the view's setting instead of inheriting it.
        colVirIntVirGroupesFrame2GrilleVIR_NUM.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirIntVirGroupesFrame2GrilleVIR_NUM.OptionsColumn.AllowIncrementalSearch = False
        colVirIntVirGroupesFrame2GrilleVIR_NUM.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirIntVirGroupesFrame2GrilleVIR_NUM.OptionsColumn.AllowMove = False
        colVirIntVirGroupesFrame2GrilleVIR_NUM.OptionsColumn.AllowSize = False
        ' FixedWidth keeps the column out of the automatic scaling that stretches or shrinks the
        ' other columns to fit the view's width.
        colVirIntVirGroupesFrame2GrilleVIR_NUM.OptionsColumn.FixedWidth = True
        colVirIntVirGroupesFrame2GrilleVIR_NUM.OptionsColumn.ReadOnly = True
        colVirIntVirGroupesFrame2GrilleVIR_NUM.OptionsColumn.ShowCaption = False
        ' ShowInCustomizationForm False keeps the column out of the column chooser, which is the
        ' usual way users un-hide a column.
        colVirIntVirGroupesFrame2GrilleVIR_NUM.OptionsColumn.ShowInCustomizationForm = False
        ' UnboundType marks VIR_NUM as an unbound column holding strings. The declared type fixes
        ' how the view compares, sorts and formats its values, as it does for every other column
        ' below that sets one.
        colVirIntVirGroupesFrame2GrilleVIR_NUM.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colVirIntVirGroupesFrame2GrilleIMAGE
        '
        colVirIntVirGroupesFrame2GrilleIMAGE.ColumnEdit = RIICBVirIntVirGroupesFrame2Grille_IMAGE
        ' IMAGE is the leftmost visible column (VisibleIndex 0). Its cell value is drawn as a
        ' picture by the image combo editor rather than shown as text, and it cannot be focused,
        ' edited, moved or used for grouping.
        colVirIntVirGroupesFrame2GrilleIMAGE.FieldName = "IMAGE"
        colVirIntVirGroupesFrame2GrilleIMAGE.ImageAlignment = System.Drawing.StringAlignment.Center
        ' ImageIndex 3 and ImageAlignment Center place entry 3 of the view's icGrilles collection
        ' in the middle of this column's header.
        colVirIntVirGroupesFrame2GrilleIMAGE.ImageIndex = 3
        ' MinWidth and Width are both 50 and AllowSize is left on. The column can be widened but
        ' never narrowed below 50 pixels.
        colVirIntVirGroupesFrame2GrilleIMAGE.MinWidth = 50
        colVirIntVirGroupesFrame2GrilleIMAGE.Name = "colVirIntVirGroupesFrame2GrilleIMAGE"
        colVirIntVirGroupesFrame2GrilleIMAGE.OptionsColumn.AllowEdit = False
        colVirIntVirGroupesFrame2GrilleIMAGE.OptionsColumn.AllowFocus = False
        colVirIntVirGroupesFrame2GrilleIMAGE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirIntVirGroupesFrame2GrilleIMAGE.OptionsColumn.AllowIncrementalSearch = False
        colVirIntVirGroupesFrame2GrilleIMAGE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirIntVirGroupesFrame2GrilleIMAGE.OptionsColumn.AllowMove = False
        colVirIntVirGroupesFrame2GrilleIMAGE.OptionsColumn.ReadOnly = True
        colVirIntVirGroupesFrame2GrilleIMAGE.OptionsColumn.ShowInCustomizationForm = False
        colVirIntVirGroupesFrame2GrilleIMAGE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colVirIntVirGroupesFrame2GrilleIMAGE.Visible = True
        colVirIntVirGroupesFrame2GrilleIMAGE.VisibleIndex = 0
        colVirIntVirGroupesFrame2GrilleIMAGE.Width = 50
        '
        'RIICBVirIntVirGroupesFrame2Grille_IMAGE
        '
        RIICBVirIntVirGroupesFrame2Grille_IMAGE.AutoHeight = False
        ' One editor button is added, built from a predefined kind given as a raw number cast to
        ' ButtonPredefines. With ShowDropDown set to Never below, clicking it opens no list.
        RIICBVirIntVirGroupesFrame2Grille_IMAGE.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        ' CycleOnDblClick False stops a double-click from stepping the value on to the next item.
        ' Combined with ReadOnly, a double-click leaves the cell value as it is.
        RIICBVirIntVirGroupesFrame2Grille_IMAGE.CycleOnDblClick = False
        RIICBVirIntVirGroupesFrame2Grille_IMAGE.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        ' The single item maps the value "0" to image 4 of icGrilles with an empty description.
        ' Because the column is typed String, a cell holding the text 0 shows that image. Any
        ' other value, including the number 0, matches no item and draws no glyph.
        RIICBVirIntVirGroupesFrame2Grille_IMAGE.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", "0", 4)})
        ' LargeImages and SmallImages both point at icGrilles, so index 4 resolves in the same
        ' collection whichever image size the editor uses.
        RIICBVirIntVirGroupesFrame2Grille_IMAGE.LargeImages = gfrmMainForm.icGrilles
        RIICBVirIntVirGroupesFrame2Grille_IMAGE.Name = "RIICBVirIntVirGroupesFrame2Grille_IMAGE"
        ' ReadOnly on the editor, together with AllowEdit False and ReadOnly on the column, means
        ' the glyph can never be changed from within the grid.
        RIICBVirIntVirGroupesFrame2Grille_IMAGE.ReadOnly = True
        RIICBVirIntVirGroupesFrame2Grille_IMAGE.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        RIICBVirIntVirGroupesFrame2Grille_IMAGE.ShowPopupShadow = False
        RIICBVirIntVirGroupesFrame2Grille_IMAGE.SmallImages = gfrmMainForm.icGrilles
        ' UseCtrlScroll False stops Ctrl plus the mouse wheel from stepping through this editor's
        ' items.
        RIICBVirIntVirGroupesFrame2Grille_IMAGE.UseCtrlScroll = False
        '
        'colVirIntVirGroupesFrame2GrilleSOC_NOM
        '
        colVirIntVirGroupesFrame2GrilleSOC_NOM.Caption = "SOC_NOM"
        ' SOC_NOM is hidden and locked like VIR_NUM but carries an explicit Width of 49. That
        ' width matters only if code later makes the column visible; FixedWidth and AllowSize
        ' False would then hold it at 49 pixels.
        colVirIntVirGroupesFrame2GrilleSOC_NOM.FieldName = "SOC_NOM"
        colVirIntVirGroupesFrame2GrilleSOC_NOM.Name = "colVirIntVirGroupesFrame2GrilleSOC_NOM"
        colVirIntVirGroupesFrame2GrilleSOC_NOM.OptionsColumn.AllowEdit = False
        colVirIntVirGroupesFrame2GrilleSOC_NOM.OptionsColumn.AllowFocus = False
        colVirIntVirGroupesFrame2GrilleSOC_NOM.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirIntVirGroupesFrame2GrilleSOC_NOM.OptionsColumn.AllowIncrementalSearch = False
        colVirIntVirGroupesFrame2GrilleSOC_NOM.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirIntVirGroupesFrame2GrilleSOC_NOM.OptionsColumn.AllowMove = False
        colVirIntVirGroupesFrame2GrilleSOC_NOM.OptionsColumn.AllowSize = False
        colVirIntVirGroupesFrame2GrilleSOC_NOM.OptionsColumn.FixedWidth = True
        colVirIntVirGroupesFrame2GrilleSOC_NOM.OptionsColumn.ReadOnly = True
        colVirIntVirGroupesFrame2GrilleSOC_NOM.OptionsColumn.ShowCaption = False
        colVirIntVirGroupesFrame2GrilleSOC_NOM.OptionsColumn.ShowInCustomizationForm = False
        colVirIntVirGroupesFrame2GrilleSOC_NOM.UnboundType = DevExpress.Data.UnboundColumnType.String
        colVirIntVirGroupesFrame2GrilleSOC_NOM.Width = 49
        '
        'colVirIntVirGroupesFrame2GrilleBENEF_CODE
        '
        colVirIntVirGroupesFrame2GrilleBENEF_CODE.AppearanceCell.Options.UseTextOptions = True
        ' UseTextOptions must be True, as set just above, for this HAlignment to take effect. Near
        ' aligns the beneficiary codes to the left of their cells.
        colVirIntVirGroupesFrame2GrilleBENEF_CODE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colVirIntVirGroupesFrame2GrilleBENEF_CODE.Caption = "Code bénéficiaire"
        colVirIntVirGroupesFrame2GrilleBENEF_CODE.FieldName = "BENEF_CODE"
        ' MinWidth 110 is the floor for this column when the view scales columns to fit. Width 172
        ' is its preferred share of the view.
        colVirIntVirGroupesFrame2GrilleBENEF_CODE.MinWidth = 110
        colVirIntVirGroupesFrame2GrilleBENEF_CODE.Name = "colVirIntVirGroupesFrame2GrilleBENEF_CODE"
        colVirIntVirGroupesFrame2GrilleBENEF_CODE.OptionsColumn.AllowEdit = False
        ' Unlike the hidden columns, BENEF_CODE keeps focus, moving, grouping and incremental
        ' search. AllowEdit False still stops its value from being changed in the grid.
        colVirIntVirGroupesFrame2GrilleBENEF_CODE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colVirIntVirGroupesFrame2GrilleBENEF_CODE.Visible = True
        colVirIntVirGroupesFrame2GrilleBENEF_CODE.VisibleIndex = 1
        ' The preferred widths of the visible columns that set one add up to 50 + 172 + 176 + 94 +
        ' 98 + 110 + 110 + 98 + 125 = 1033 pixels. That is already more than the grid's initial
        ' 1009, before Motif 1's default width is counted. With the view's default automatic
        ' column width, the columns are scaled to fit, and each stays at or above its MinWidth.
        colVirIntVirGroupesFrame2GrilleBENEF_CODE.Width = 172
        '
        'colVirIntVirGroupesFrame2GrilleVIR_RS
        '
        colVirIntVirGroupesFrame2GrilleVIR_RS.Caption = "Nom ou raison sociale"
        ' VIR_RS appears under the caption Nom ou raison sociale as the third visible column. It
        ' is read-only and at least 130 pixels wide, while moving, grouping and incremental search
        ' stay at their defaults.
        colVirIntVirGroupesFrame2GrilleVIR_RS.FieldName = "VIR_RS"
        colVirIntVirGroupesFrame2GrilleVIR_RS.MinWidth = 130
        colVirIntVirGroupesFrame2GrilleVIR_RS.Name = "colVirIntVirGroupesFrame2GrilleVIR_RS"
        colVirIntVirGroupesFrame2GrilleVIR_RS.OptionsColumn.AllowEdit = False
        colVirIntVirGroupesFrame2GrilleVIR_RS.UnboundType = DevExpress.Data.UnboundColumnType.String
        colVirIntVirGroupesFrame2GrilleVIR_RS.Visible = True
        colVirIntVirGroupesFrame2GrilleVIR_RS.VisibleIndex = 2
        colVirIntVirGroupesFrame2GrilleVIR_RS.Width = 176
        '
        'colVirIntVirGroupesFrame2GrilleVIR_MONTANT
        '
        colVirIntVirGroupesFrame2GrilleVIR_MONTANT.AppearanceCell.Options.UseTextOptions = True
        ' Cell and header are both right-aligned (Far), so amounts and their caption line up on
        ' the right edge. Each alignment needs its own UseTextOptions flag set to True first.
        colVirIntVirGroupesFrame2GrilleVIR_MONTANT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colVirIntVirGroupesFrame2GrilleVIR_MONTANT.AppearanceHeader.Options.UseTextOptions = True
        colVirIntVirGroupesFrame2GrilleVIR_MONTANT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colVirIntVirGroupesFrame2GrilleVIR_MONTANT.Caption = "Montant"
        ' The n format uses the current culture's number pattern with its default count of
        ' decimals. With fr-FR, a value of 1234.5 shows as 1 234,50; with en-US, it shows as
        ' 1,234.50.
        colVirIntVirGroupesFrame2GrilleVIR_MONTANT.DisplayFormat.FormatString = "n"
        colVirIntVirGroupesFrame2GrilleVIR_MONTANT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colVirIntVirGroupesFrame2GrilleVIR_MONTANT.FieldName = "VIR_MONTANT"
        colVirIntVirGroupesFrame2GrilleVIR_MONTANT.MinWidth = 100
        colVirIntVirGroupesFrame2GrilleVIR_MONTANT.Name = "colVirIntVirGroupesFrame2GrilleVIR_MONTANT"
        ' Typing the column as Decimal makes it sort and compare numerically. As text, 900 would
        ' sort after 1200 because the character 9 comes after 1.
        colVirIntVirGroupesFrame2GrilleVIR_MONTANT.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        colVirIntVirGroupesFrame2GrilleVIR_MONTANT.Visible = True
        ' VisibleIndex 5 places Montant after Code pays (index 4), not next to the beneficiary
        ' name. The column is editable because, unlike almost every other column, it leaves
        ' AllowEdit at its default.
        colVirIntVirGroupesFrame2GrilleVIR_MONTANT.VisibleIndex = 5
        colVirIntVirGroupesFrame2GrilleVIR_MONTANT.Width = 110
        ' Editing Montant goes through the numeric-mask text editor configured near the end of the
        ' procedure. The editor object already exists at this point, so assigning it before it is
        ' configured is fine.
        colVirIntVirGroupesFrame2GrilleVIR_MONTANT.ColumnEdit = RITEVirIntVirGroupesFrame2Grille_VIR_MONTANT
        '
        'colVirIntVirGroupesFrame2GrilleVIR_REPERE
        '
        colVirIntVirGroupesFrame2GrilleVIR_REPERE.Caption = "VIR_REPERE"
        ' VIR_REPERE is a hidden, read-only text column, fixed at 109 pixels if it were ever
        ' shown. It is kept only for the value it carries per row.
        colVirIntVirGroupesFrame2GrilleVIR_REPERE.FieldName = "VIR_REPERE"
        colVirIntVirGroupesFrame2GrilleVIR_REPERE.Name = "colVirIntVirGroupesFrame2GrilleVIR_REPERE"
        colVirIntVirGroupesFrame2GrilleVIR_REPERE.OptionsColumn.AllowEdit = False
        colVirIntVirGroupesFrame2GrilleVIR_REPERE.OptionsColumn.AllowFocus = False
        colVirIntVirGroupesFrame2GrilleVIR_REPERE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirIntVirGroupesFrame2GrilleVIR_REPERE.OptionsColumn.AllowIncrementalSearch = False
        colVirIntVirGroupesFrame2GrilleVIR_REPERE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirIntVirGroupesFrame2GrilleVIR_REPERE.OptionsColumn.AllowMove = False
        colVirIntVirGroupesFrame2GrilleVIR_REPERE.OptionsColumn.AllowSize = False
        colVirIntVirGroupesFrame2GrilleVIR_REPERE.OptionsColumn.FixedWidth = True
        colVirIntVirGroupesFrame2GrilleVIR_REPERE.OptionsColumn.ReadOnly = True
        colVirIntVirGroupesFrame2GrilleVIR_REPERE.OptionsColumn.ShowCaption = False
        colVirIntVirGroupesFrame2GrilleVIR_REPERE.OptionsColumn.ShowInCustomizationForm = False
        colVirIntVirGroupesFrame2GrilleVIR_REPERE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colVirIntVirGroupesFrame2GrilleVIR_REPERE.Width = 109
        '
        'colVirIntVirGroupesFrame2GrilleVIR_AGENCE
        '
        colVirIntVirGroupesFrame2GrilleVIR_AGENCE.Caption = "Libellé du compte"
        ' The field VIR_AGENCE is shown under the caption Libellé du compte. Code that looks the
        ' column up must use the field or column name, not the header text.
        colVirIntVirGroupesFrame2GrilleVIR_AGENCE.FieldName = "VIR_AGENCE"
        colVirIntVirGroupesFrame2GrilleVIR_AGENCE.MinWidth = 110
        colVirIntVirGroupesFrame2GrilleVIR_AGENCE.Name = "colVirIntVirGroupesFrame2GrilleVIR_AGENCE"
        colVirIntVirGroupesFrame2GrilleVIR_AGENCE.OptionsColumn.AllowEdit = False
        colVirIntVirGroupesFrame2GrilleVIR_AGENCE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        ' AllowEdit False stops the cell editor from opening from the grid, and ReadOnly True
        ' additionally keeps the value unchanged if an editor is opened by other means. The same
        ' pair appears on IBAN and Code pays.
        colVirIntVirGroupesFrame2GrilleVIR_AGENCE.OptionsColumn.ReadOnly = True
        colVirIntVirGroupesFrame2GrilleVIR_AGENCE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colVirIntVirGroupesFrame2GrilleVIR_AGENCE.Visible = True
        colVirIntVirGroupesFrame2GrilleVIR_AGENCE.VisibleIndex = 6
        colVirIntVirGroupesFrame2GrilleVIR_AGENCE.Width = 110
        '
        'colVirIntVirGroupesFrame2GrilleVIR_IBAN
        '
        colVirIntVirGroupesFrame2GrilleVIR_IBAN.Caption = "IBAN"
        ' IBAN is a visible, read-only text column at VisibleIndex 7, with a minimum width of 50
        ' and a preferred width of 98.
        colVirIntVirGroupesFrame2GrilleVIR_IBAN.FieldName = "VIR_IBAN"
        colVirIntVirGroupesFrame2GrilleVIR_IBAN.MinWidth = 50
        colVirIntVirGroupesFrame2GrilleVIR_IBAN.Name = "colVirIntVirGroupesFrame2GrilleVIR_IBAN"
        colVirIntVirGroupesFrame2GrilleVIR_IBAN.OptionsColumn.AllowEdit = False
        colVirIntVirGroupesFrame2GrilleVIR_IBAN.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirIntVirGroupesFrame2GrilleVIR_IBAN.OptionsColumn.ReadOnly = True
        colVirIntVirGroupesFrame2GrilleVIR_IBAN.UnboundType = DevExpress.Data.UnboundColumnType.String
        colVirIntVirGroupesFrame2GrilleVIR_IBAN.Visible = True
        colVirIntVirGroupesFrame2GrilleVIR_IBAN.VisibleIndex = 7
        colVirIntVirGroupesFrame2GrilleVIR_IBAN.Width = 98
        '
        'colVirIntVirGroupesFrame2GrilleVIR_REF_OPE
        '
        colVirIntVirGroupesFrame2GrilleVIR_REF_OPE.Caption = "Référence opération"
        ' Référence opération is the second of the three editable columns. Entry goes through the
        ' dedicated text editor whose MaxLength is 16.
        colVirIntVirGroupesFrame2GrilleVIR_REF_OPE.ColumnEdit = RITEVirIntVirGroupesFrame2Grille_VIR_REF_OPE
        colVirIntVirGroupesFrame2GrilleVIR_REF_OPE.FieldName = "VIR_REF_OPE"
        colVirIntVirGroupesFrame2GrilleVIR_REF_OPE.MinWidth = 125
        colVirIntVirGroupesFrame2GrilleVIR_REF_OPE.Name = "colVirIntVirGroupesFrame2GrilleVIR_REF_OPE"
        colVirIntVirGroupesFrame2GrilleVIR_REF_OPE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colVirIntVirGroupesFrame2GrilleVIR_REF_OPE.Visible = True
        colVirIntVirGroupesFrame2GrilleVIR_REF_OPE.VisibleIndex = 8
        colVirIntVirGroupesFrame2GrilleVIR_REF_OPE.Width = 125
        '
        'RITEVirIntVirGroupesFrame2Grille_VIR_REF_OPE
        '
        RITEVirIntVirGroupesFrame2Grille_VIR_REF_OPE.AutoHeight = False
        ' MaxLength 16 caps what can be typed into the cell editor: after sixteen characters,
        ' further keystrokes are ignored. The limit applies to typing only and does not shorten a
        ' longer value already held by the row.
        RITEVirIntVirGroupesFrame2Grille_VIR_REF_OPE.MaxLength = 16
        RITEVirIntVirGroupesFrame2Grille_VIR_REF_OPE.Name = "RITEVirIntVirGroupesFrame2Grille_VIR_REF_OPE"
        '
        'colVirIntVirGroupesFrame2GrilleVIR_TEL
        '
        colVirIntVirGroupesFrame2GrilleVIR_TEL.Caption = "VIR_TEL"
        ' VIR_TEL is a hidden, read-only text column fixed at 49 pixels, locked in the same way as
        ' VIR_NUM.
        colVirIntVirGroupesFrame2GrilleVIR_TEL.FieldName = "VIR_TEL"
        colVirIntVirGroupesFrame2GrilleVIR_TEL.Name = "colVirIntVirGroupesFrame2GrilleVIR_TEL"
        colVirIntVirGroupesFrame2GrilleVIR_TEL.OptionsColumn.AllowEdit = False
        colVirIntVirGroupesFrame2GrilleVIR_TEL.OptionsColumn.AllowFocus = False
        colVirIntVirGroupesFrame2GrilleVIR_TEL.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirIntVirGroupesFrame2GrilleVIR_TEL.OptionsColumn.AllowIncrementalSearch = False
        colVirIntVirGroupesFrame2GrilleVIR_TEL.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirIntVirGroupesFrame2GrilleVIR_TEL.OptionsColumn.AllowMove = False
        colVirIntVirGroupesFrame2GrilleVIR_TEL.OptionsColumn.AllowSize = False
        colVirIntVirGroupesFrame2GrilleVIR_TEL.OptionsColumn.FixedWidth = True
        colVirIntVirGroupesFrame2GrilleVIR_TEL.OptionsColumn.ReadOnly = True
        colVirIntVirGroupesFrame2GrilleVIR_TEL.OptionsColumn.ShowCaption = False
        colVirIntVirGroupesFrame2GrilleVIR_TEL.OptionsColumn.ShowInCustomizationForm = False
        colVirIntVirGroupesFrame2GrilleVIR_TEL.UnboundType = DevExpress.Data.UnboundColumnType.String
        colVirIntVirGroupesFrame2GrilleVIR_TEL.Width = 49
        '
        'colVirIntVirGroupesFrame2GrilleID_BENEF
        '
        colVirIntVirGroupesFrame2GrilleID_BENEF.Caption = "ID_BENEF"
        ' ID_BENEF is hidden and typed Integer, so it compares as a number: 9 sorts before 10,
        ' whereas as text 10 would come first.
        colVirIntVirGroupesFrame2GrilleID_BENEF.FieldName = "ID_BENEF"
        colVirIntVirGroupesFrame2GrilleID_BENEF.Name = "colVirIntVirGroupesFrame2GrilleID_BENEF"
        colVirIntVirGroupesFrame2GrilleID_BENEF.OptionsColumn.AllowEdit = False
        colVirIntVirGroupesFrame2GrilleID_BENEF.OptionsColumn.AllowFocus = False
        colVirIntVirGroupesFrame2GrilleID_BENEF.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirIntVirGroupesFrame2GrilleID_BENEF.OptionsColumn.AllowIncrementalSearch = False
        colVirIntVirGroupesFrame2GrilleID_BENEF.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirIntVirGroupesFrame2GrilleID_BENEF.OptionsColumn.AllowMove = False
        colVirIntVirGroupesFrame2GrilleID_BENEF.OptionsColumn.AllowSize = False
        colVirIntVirGroupesFrame2GrilleID_BENEF.OptionsColumn.FixedWidth = True
        colVirIntVirGroupesFrame2GrilleID_BENEF.OptionsColumn.ReadOnly = True
        colVirIntVirGroupesFrame2GrilleID_BENEF.OptionsColumn.ShowCaption = False
        colVirIntVirGroupesFrame2GrilleID_BENEF.OptionsColumn.ShowInCustomizationForm = False
        colVirIntVirGroupesFrame2GrilleID_BENEF.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        colVirIntVirGroupesFrame2GrilleID_BENEF.Width = 49
        '
        'colVirIntVirGroupesFrame2GrilleVIR_AD1
        '
        colVirIntVirGroupesFrame2GrilleVIR_AD1.Caption = "VIR_AD1"
        ' VIR_AD1, VIR_AD2 and VIR_AD3 are three hidden, read-only text columns with the usual
        ' hidden-column settings. Unlike most hidden columns, they set no Width, so they would
        ' take the grid's default width if ever shown.
        colVirIntVirGroupesFrame2GrilleVIR_AD1.FieldName = "VIR_AD1"
        colVirIntVirGroupesFrame2GrilleVIR_AD1.Name = "colVirIntVirGroupesFrame2GrilleVIR_AD1"
        colVirIntVirGroupesFrame2GrilleVIR_AD1.OptionsColumn.AllowEdit = False
        colVirIntVirGroupesFrame2GrilleVIR_AD1.OptionsColumn.AllowFocus = False
        colVirIntVirGroupesFrame2GrilleVIR_AD1.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirIntVirGroupesFrame2GrilleVIR_AD1.OptionsColumn.AllowIncrementalSearch = False
        colVirIntVirGroupesFrame2GrilleVIR_AD1.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirIntVirGroupesFrame2GrilleVIR_AD1.OptionsColumn.AllowMove = False
        colVirIntVirGroupesFrame2GrilleVIR_AD1.OptionsColumn.AllowSize = False
        colVirIntVirGroupesFrame2GrilleVIR_AD1.OptionsColumn.FixedWidth = True
        colVirIntVirGroupesFrame2GrilleVIR_AD1.OptionsColumn.ReadOnly = True
        colVirIntVirGroupesFrame2GrilleVIR_AD1.OptionsColumn.ShowCaption = False
        colVirIntVirGroupesFrame2GrilleVIR_AD1.OptionsColumn.ShowInCustomizationForm = False
        colVirIntVirGroupesFrame2GrilleVIR_AD1.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colVirIntVirGroupesFrame2GrilleVIR_AD2
        '
        colVirIntVirGroupesFrame2GrilleVIR_AD2.Caption = "VIR_AD2"
        colVirIntVirGroupesFrame2GrilleVIR_AD2.FieldName = "VIR_AD2"
        colVirIntVirGroupesFrame2GrilleVIR_AD2.Name = "colVirIntVirGroupesFrame2GrilleVIR_AD2"
        colVirIntVirGroupesFrame2GrilleVIR_AD2.OptionsColumn.AllowEdit = False
        colVirIntVirGroupesFrame2GrilleVIR_AD2.OptionsColumn.AllowFocus = False
        colVirIntVirGroupesFrame2GrilleVIR_AD2.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirIntVirGroupesFrame2GrilleVIR_AD2.OptionsColumn.AllowIncrementalSearch = False
        colVirIntVirGroupesFrame2GrilleVIR_AD2.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirIntVirGroupesFrame2GrilleVIR_AD2.OptionsColumn.AllowMove = False
        colVirIntVirGroupesFrame2GrilleVIR_AD2.OptionsColumn.AllowSize = False
        colVirIntVirGroupesFrame2GrilleVIR_AD2.OptionsColumn.FixedWidth = True
        colVirIntVirGroupesFrame2GrilleVIR_AD2.OptionsColumn.ReadOnly = True
        colVirIntVirGroupesFrame2GrilleVIR_AD2.OptionsColumn.ShowCaption = False
        colVirIntVirGroupesFrame2GrilleVIR_AD2.OptionsColumn.ShowInCustomizationForm = False
        colVirIntVirGroupesFrame2GrilleVIR_AD2.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colVirIntVirGroupesFrame2GrilleVIR_AD3
        '
        colVirIntVirGroupesFrame2GrilleVIR_AD3.Caption = "VIR_AD3"
        colVirIntVirGroupesFrame2GrilleVIR_AD3.FieldName = "VIR_AD3"
        colVirIntVirGroupesFrame2GrilleVIR_AD3.Name = "colVirIntVirGroupesFrame2GrilleVIR_AD3"
        colVirIntVirGroupesFrame2GrilleVIR_AD3.OptionsColumn.AllowEdit = False
        colVirIntVirGroupesFrame2GrilleVIR_AD3.OptionsColumn.AllowFocus = False
        colVirIntVirGroupesFrame2GrilleVIR_AD3.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirIntVirGroupesFrame2GrilleVIR_AD3.OptionsColumn.AllowIncrementalSearch = False
        colVirIntVirGroupesFrame2GrilleVIR_AD3.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirIntVirGroupesFrame2GrilleVIR_AD3.OptionsColumn.AllowMove = False
        colVirIntVirGroupesFrame2GrilleVIR_AD3.OptionsColumn.AllowSize = False
        colVirIntVirGroupesFrame2GrilleVIR_AD3.OptionsColumn.FixedWidth = True
        colVirIntVirGroupesFrame2GrilleVIR_AD3.OptionsColumn.ReadOnly = True
        colVirIntVirGroupesFrame2GrilleVIR_AD3.OptionsColumn.ShowCaption = False
        colVirIntVirGroupesFrame2GrilleVIR_AD3.OptionsColumn.ShowInCustomizationForm = False
        colVirIntVirGroupesFrame2GrilleVIR_AD3.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colVirIntVirGroupesFrame2GrilleSOC_CODE
        '
        colVirIntVirGroupesFrame2GrilleSOC_CODE.Caption = "SOC_CODE"
        ' SOC_CODE is a hidden Integer column fixed at 49 pixels. It orders numerically, in the
        ' same way as ID_BENEF.
        colVirIntVirGroupesFrame2GrilleSOC_CODE.FieldName = "SOC_CODE"
        colVirIntVirGroupesFrame2GrilleSOC_CODE.Name = "colVirIntVirGroupesFrame2GrilleSOC_CODE"
        colVirIntVirGroupesFrame2GrilleSOC_CODE.OptionsColumn.AllowEdit = False
        colVirIntVirGroupesFrame2GrilleSOC_CODE.OptionsColumn.AllowFocus = False
        colVirIntVirGroupesFrame2GrilleSOC_CODE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirIntVirGroupesFrame2GrilleSOC_CODE.OptionsColumn.AllowIncrementalSearch = False
        colVirIntVirGroupesFrame2GrilleSOC_CODE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirIntVirGroupesFrame2GrilleSOC_CODE.OptionsColumn.AllowMove = False
        colVirIntVirGroupesFrame2GrilleSOC_CODE.OptionsColumn.AllowSize = False
        colVirIntVirGroupesFrame2GrilleSOC_CODE.OptionsColumn.FixedWidth = True
        colVirIntVirGroupesFrame2GrilleSOC_CODE.OptionsColumn.ReadOnly = True
        colVirIntVirGroupesFrame2GrilleSOC_CODE.OptionsColumn.ShowCaption = False
        colVirIntVirGroupesFrame2GrilleSOC_CODE.OptionsColumn.ShowInCustomizationForm = False
        colVirIntVirGroupesFrame2GrilleSOC_CODE.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        colVirIntVirGroupesFrame2GrilleSOC_CODE.Width = 49
        '
        'colVirIntVirGroupesFrame2GrilleDOB_CODE
        '
        colVirIntVirGroupesFrame2GrilleDOB_CODE.Caption = "DOB_CODE"
        ' DOB_CODE is likewise a hidden Integer column fixed at 49 pixels, locked like the other
        ' hidden columns.
        colVirIntVirGroupesFrame2GrilleDOB_CODE.FieldName = "DOB_CODE"
        colVirIntVirGroupesFrame2GrilleDOB_CODE.Name = "colVirIntVirGroupesFrame2GrilleDOB_CODE"
        colVirIntVirGroupesFrame2GrilleDOB_CODE.OptionsColumn.AllowEdit = False
        colVirIntVirGroupesFrame2GrilleDOB_CODE.OptionsColumn.AllowFocus = False
        colVirIntVirGroupesFrame2GrilleDOB_CODE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirIntVirGroupesFrame2GrilleDOB_CODE.OptionsColumn.AllowIncrementalSearch = False
        colVirIntVirGroupesFrame2GrilleDOB_CODE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirIntVirGroupesFrame2GrilleDOB_CODE.OptionsColumn.AllowMove = False
        colVirIntVirGroupesFrame2GrilleDOB_CODE.OptionsColumn.AllowSize = False
        colVirIntVirGroupesFrame2GrilleDOB_CODE.OptionsColumn.FixedWidth = True
        colVirIntVirGroupesFrame2GrilleDOB_CODE.OptionsColumn.ReadOnly = True
        colVirIntVirGroupesFrame2GrilleDOB_CODE.OptionsColumn.ShowCaption = False
        colVirIntVirGroupesFrame2GrilleDOB_CODE.OptionsColumn.ShowInCustomizationForm = False
        colVirIntVirGroupesFrame2GrilleDOB_CODE.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        colVirIntVirGroupesFrame2GrilleDOB_CODE.Width = 49
        '
        'colVirIntVirGroupesFrame2GrilleVIR_MAIL
        '
        colVirIntVirGroupesFrame2GrilleVIR_MAIL.Caption = "VIR_MAIL"
        ' VIR_MAIL is hidden and read-only. Its fixed width of 64 is the only setting that differs
        ' from the other hidden text columns.
        colVirIntVirGroupesFrame2GrilleVIR_MAIL.FieldName = "VIR_MAIL"
        colVirIntVirGroupesFrame2GrilleVIR_MAIL.Name = "colVirIntVirGroupesFrame2GrilleVIR_MAIL"
        colVirIntVirGroupesFrame2GrilleVIR_MAIL.OptionsColumn.AllowEdit = False
        colVirIntVirGroupesFrame2GrilleVIR_MAIL.OptionsColumn.AllowFocus = False
        colVirIntVirGroupesFrame2GrilleVIR_MAIL.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirIntVirGroupesFrame2GrilleVIR_MAIL.OptionsColumn.AllowIncrementalSearch = False
        colVirIntVirGroupesFrame2GrilleVIR_MAIL.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirIntVirGroupesFrame2GrilleVIR_MAIL.OptionsColumn.AllowMove = False
        colVirIntVirGroupesFrame2GrilleVIR_MAIL.OptionsColumn.AllowSize = False
        colVirIntVirGroupesFrame2GrilleVIR_MAIL.OptionsColumn.FixedWidth = True
        colVirIntVirGroupesFrame2GrilleVIR_MAIL.OptionsColumn.ReadOnly = True
        colVirIntVirGroupesFrame2GrilleVIR_MAIL.OptionsColumn.ShowCaption = False
        colVirIntVirGroupesFrame2GrilleVIR_MAIL.OptionsColumn.ShowInCustomizationForm = False
        colVirIntVirGroupesFrame2GrilleVIR_MAIL.UnboundType = DevExpress.Data.UnboundColumnType.String
        colVirIntVirGroupesFrame2GrilleVIR_MAIL.Width = 64
        '
        'colVirIntVirGroupesFrame2GrilleVIR_BQE_NOM
        '
        colVirIntVirGroupesFrame2GrilleVIR_BQE_NOM.Caption = "Banque"
        ' Banque is the fourth visible column (VisibleIndex 3), between the name and Code pays. It
        ' is read-only, with a MinWidth of 65 and a preferred Width of 94, and it keeps moving,
        ' grouping and incremental search at their defaults.
        colVirIntVirGroupesFrame2GrilleVIR_BQE_NOM.FieldName = "VIR_BQE_NOM"
        colVirIntVirGroupesFrame2GrilleVIR_BQE_NOM.MinWidth = 65
        colVirIntVirGroupesFrame2GrilleVIR_BQE_NOM.Name = "colVirIntVirGroupesFrame2GrilleVIR_BQE_NOM"
        colVirIntVirGroupesFrame2GrilleVIR_BQE_NOM.OptionsColumn.AllowEdit = False
        colVirIntVirGroupesFrame2GrilleVIR_BQE_NOM.UnboundType = DevExpress.Data.UnboundColumnType.String
        colVirIntVirGroupesFrame2GrilleVIR_BQE_NOM.Visible = True
        colVirIntVirGroupesFrame2GrilleVIR_BQE_NOM.VisibleIndex = 3
        colVirIntVirGroupesFrame2GrilleVIR_BQE_NOM.Width = 94
        '
        'colVirIntVirGroupesFrame2GrilleVIR_BQE_AD1
        '
        colVirIntVirGroupesFrame2GrilleVIR_BQE_AD1.Caption = "VIR_BQE_AD1"
        ' VIR_BQE_AD1 to VIR_BQE_AD3 are hidden, read-only text columns with no Width set. Only
        ' VIR_BQE_NOM, shown as Banque, is displayed from this VIR_BQE_ group.
        colVirIntVirGroupesFrame2GrilleVIR_BQE_AD1.FieldName = "VIR_BQE_AD1"
        colVirIntVirGroupesFrame2GrilleVIR_BQE_AD1.Name = "colVirIntVirGroupesFrame2GrilleVIR_BQE_AD1"
        colVirIntVirGroupesFrame2GrilleVIR_BQE_AD1.OptionsColumn.AllowEdit = False
        colVirIntVirGroupesFrame2GrilleVIR_BQE_AD1.OptionsColumn.AllowFocus = False
        colVirIntVirGroupesFrame2GrilleVIR_BQE_AD1.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirIntVirGroupesFrame2GrilleVIR_BQE_AD1.OptionsColumn.AllowIncrementalSearch = False
        colVirIntVirGroupesFrame2GrilleVIR_BQE_AD1.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirIntVirGroupesFrame2GrilleVIR_BQE_AD1.OptionsColumn.AllowMove = False
        colVirIntVirGroupesFrame2GrilleVIR_BQE_AD1.OptionsColumn.AllowSize = False
        colVirIntVirGroupesFrame2GrilleVIR_BQE_AD1.OptionsColumn.FixedWidth = True
        colVirIntVirGroupesFrame2GrilleVIR_BQE_AD1.OptionsColumn.ReadOnly = True
        colVirIntVirGroupesFrame2GrilleVIR_BQE_AD1.OptionsColumn.ShowCaption = False
        colVirIntVirGroupesFrame2GrilleVIR_BQE_AD1.OptionsColumn.ShowInCustomizationForm = False
        colVirIntVirGroupesFrame2GrilleVIR_BQE_AD1.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colVirIntVirGroupesFrame2GrilleVIR_BQE_AD2
        '
        colVirIntVirGroupesFrame2GrilleVIR_BQE_AD2.Caption = "VIR_BQE_AD2"
        colVirIntVirGroupesFrame2GrilleVIR_BQE_AD2.FieldName = "VIR_BQE_AD2"
        colVirIntVirGroupesFrame2GrilleVIR_BQE_AD2.Name = "colVirIntVirGroupesFrame2GrilleVIR_BQE_AD2"
        colVirIntVirGroupesFrame2GrilleVIR_BQE_AD2.OptionsColumn.AllowEdit = False
        colVirIntVirGroupesFrame2GrilleVIR_BQE_AD2.OptionsColumn.AllowFocus = False
        colVirIntVirGroupesFrame2GrilleVIR_BQE_AD2.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirIntVirGroupesFrame2GrilleVIR_BQE_AD2.OptionsColumn.AllowIncrementalSearch = False
        colVirIntVirGroupesFrame2GrilleVIR_BQE_AD2.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirIntVirGroupesFrame2GrilleVIR_BQE_AD2.OptionsColumn.AllowMove = False
        colVirIntVirGroupesFrame2GrilleVIR_BQE_AD2.OptionsColumn.AllowSize = False
        colVirIntVirGroupesFrame2GrilleVIR_BQE_AD2.OptionsColumn.FixedWidth = True
        colVirIntVirGroupesFrame2GrilleVIR_BQE_AD2.OptionsColumn.ReadOnly = True
        colVirIntVirGroupesFrame2GrilleVIR_BQE_AD2.OptionsColumn.ShowCaption = False
        colVirIntVirGroupesFrame2GrilleVIR_BQE_AD2.OptionsColumn.ShowInCustomizationForm = False
        colVirIntVirGroupesFrame2GrilleVIR_BQE_AD2.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colVirIntVirGroupesFrame2GrilleVIR_BQE_AD3
        '
        colVirIntVirGroupesFrame2GrilleVIR_BQE_AD3.Caption = "VIR_BQE_AD3"
        colVirIntVirGroupesFrame2GrilleVIR_BQE_AD3.FieldName = "VIR_BQE_AD3"
        colVirIntVirGroupesFrame2GrilleVIR_BQE_AD3.Name = "colVirIntVirGroupesFrame2GrilleVIR_BQE_AD3"
        colVirIntVirGroupesFrame2GrilleVIR_BQE_AD3.OptionsColumn.AllowEdit = False
        colVirIntVirGroupesFrame2GrilleVIR_BQE_AD3.OptionsColumn.AllowFocus = False
        colVirIntVirGroupesFrame2GrilleVIR_BQE_AD3.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirIntVirGroupesFrame2GrilleVIR_BQE_AD3.OptionsColumn.AllowIncrementalSearch = False
        colVirIntVirGroupesFrame2GrilleVIR_BQE_AD3.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirIntVirGroupesFrame2GrilleVIR_BQE_AD3.OptionsColumn.AllowMove = False
        colVirIntVirGroupesFrame2GrilleVIR_BQE_AD3.OptionsColumn.AllowSize = False
        colVirIntVirGroupesFrame2GrilleVIR_BQE_AD3.OptionsColumn.FixedWidth = True
        colVirIntVirGroupesFrame2GrilleVIR_BQE_AD3.OptionsColumn.ReadOnly = True
        colVirIntVirGroupesFrame2GrilleVIR_BQE_AD3.OptionsColumn.ShowCaption = False
        colVirIntVirGroupesFrame2GrilleVIR_BQE_AD3.OptionsColumn.ShowInCustomizationForm = False
        colVirIntVirGroupesFrame2GrilleVIR_BQE_AD3.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colVirIntVirGroupesFrame2GrilleVIR_BQE_BIC
        '
        colVirIntVirGroupesFrame2GrilleVIR_BQE_BIC.Caption = "VIR_BQE_BIC"
        ' VIR_BQE_BIC is hidden and read-only like the columns above, with no width of its own.
        colVirIntVirGroupesFrame2GrilleVIR_BQE_BIC.FieldName = "VIR_BQE_BIC"
        colVirIntVirGroupesFrame2GrilleVIR_BQE_BIC.Name = "colVirIntVirGroupesFrame2GrilleVIR_BQE_BIC"
        colVirIntVirGroupesFrame2GrilleVIR_BQE_BIC.OptionsColumn.AllowEdit = False
        colVirIntVirGroupesFrame2GrilleVIR_BQE_BIC.OptionsColumn.AllowFocus = False
        colVirIntVirGroupesFrame2GrilleVIR_BQE_BIC.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirIntVirGroupesFrame2GrilleVIR_BQE_BIC.OptionsColumn.AllowIncrementalSearch = False
        colVirIntVirGroupesFrame2GrilleVIR_BQE_BIC.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirIntVirGroupesFrame2GrilleVIR_BQE_BIC.OptionsColumn.AllowMove = False
        colVirIntVirGroupesFrame2GrilleVIR_BQE_BIC.OptionsColumn.AllowSize = False
        colVirIntVirGroupesFrame2GrilleVIR_BQE_BIC.OptionsColumn.FixedWidth = True
        colVirIntVirGroupesFrame2GrilleVIR_BQE_BIC.OptionsColumn.ReadOnly = True
        colVirIntVirGroupesFrame2GrilleVIR_BQE_BIC.OptionsColumn.ShowCaption = False
        colVirIntVirGroupesFrame2GrilleVIR_BQE_BIC.OptionsColumn.ShowInCustomizationForm = False
        colVirIntVirGroupesFrame2GrilleVIR_BQE_BIC.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colVirIntVirGroupesFrame2GrilleVIR_BQE_CODEPAYS
        '
        colVirIntVirGroupesFrame2GrilleVIR_BQE_CODEPAYS.Caption = "VIR_BQE_CODEPAYS"
        ' VIR_BQE_CODEPAYS is another hidden text column. It is separate from VIR_CODEPAYS_BDF,
        ' which is the one shown as Code pays.
        colVirIntVirGroupesFrame2GrilleVIR_BQE_CODEPAYS.FieldName = "VIR_BQE_CODEPAYS"
        colVirIntVirGroupesFrame2GrilleVIR_BQE_CODEPAYS.Name = "colVirIntVirGroupesFrame2GrilleVIR_BQE_CODEPAYS"
        colVirIntVirGroupesFrame2GrilleVIR_BQE_CODEPAYS.OptionsColumn.AllowEdit = False
        colVirIntVirGroupesFrame2GrilleVIR_BQE_CODEPAYS.OptionsColumn.AllowFocus = False
        colVirIntVirGroupesFrame2GrilleVIR_BQE_CODEPAYS.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirIntVirGroupesFrame2GrilleVIR_BQE_CODEPAYS.OptionsColumn.AllowIncrementalSearch = False
        colVirIntVirGroupesFrame2GrilleVIR_BQE_CODEPAYS.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirIntVirGroupesFrame2GrilleVIR_BQE_CODEPAYS.OptionsColumn.AllowMove = False
        colVirIntVirGroupesFrame2GrilleVIR_BQE_CODEPAYS.OptionsColumn.AllowSize = False
        colVirIntVirGroupesFrame2GrilleVIR_BQE_CODEPAYS.OptionsColumn.FixedWidth = True
        colVirIntVirGroupesFrame2GrilleVIR_BQE_CODEPAYS.OptionsColumn.ReadOnly = True
        colVirIntVirGroupesFrame2GrilleVIR_BQE_CODEPAYS.OptionsColumn.ShowCaption = False
        colVirIntVirGroupesFrame2GrilleVIR_BQE_CODEPAYS.OptionsColumn.ShowInCustomizationForm = False
        colVirIntVirGroupesFrame2GrilleVIR_BQE_CODEPAYS.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colVirIntVirGroupesFrame2GrilleVIR_IDNAT
        '
        colVirIntVirGroupesFrame2GrilleVIR_IDNAT.Caption = "VIR_IDNAT"
        ' VIR_IDNAT is hidden and read-only, typed String, and has no width of its own.
        colVirIntVirGroupesFrame2GrilleVIR_IDNAT.FieldName = "VIR_IDNAT"
        colVirIntVirGroupesFrame2GrilleVIR_IDNAT.Name = "colVirIntVirGroupesFrame2GrilleVIR_IDNAT"
        colVirIntVirGroupesFrame2GrilleVIR_IDNAT.OptionsColumn.AllowEdit = False
        colVirIntVirGroupesFrame2GrilleVIR_IDNAT.OptionsColumn.AllowFocus = False
        colVirIntVirGroupesFrame2GrilleVIR_IDNAT.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirIntVirGroupesFrame2GrilleVIR_IDNAT.OptionsColumn.AllowIncrementalSearch = False
        colVirIntVirGroupesFrame2GrilleVIR_IDNAT.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirIntVirGroupesFrame2GrilleVIR_IDNAT.OptionsColumn.AllowMove = False
        colVirIntVirGroupesFrame2GrilleVIR_IDNAT.OptionsColumn.AllowSize = False
        colVirIntVirGroupesFrame2GrilleVIR_IDNAT.OptionsColumn.FixedWidth = True
        colVirIntVirGroupesFrame2GrilleVIR_IDNAT.OptionsColumn.ReadOnly = True
        colVirIntVirGroupesFrame2GrilleVIR_IDNAT.OptionsColumn.ShowCaption = False
        colVirIntVirGroupesFrame2GrilleVIR_IDNAT.OptionsColumn.ShowInCustomizationForm = False
        colVirIntVirGroupesFrame2GrilleVIR_IDNAT.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colVirIntVirGroupesFrame2GrilleVIR_BENEF_CODEPAYS
        '
        colVirIntVirGroupesFrame2GrilleVIR_BENEF_CODEPAYS.Caption = "VIR_BENEF_CODEPAYS"
        ' VIR_BENEF_CODEPAYS is hidden as well. Of the code-pays fields, only VIR_CODEPAYS_BDF is
        ' displayed.
        colVirIntVirGroupesFrame2GrilleVIR_BENEF_CODEPAYS.FieldName = "VIR_BENEF_CODEPAYS"
        colVirIntVirGroupesFrame2GrilleVIR_BENEF_CODEPAYS.Name = "colVirIntVirGroupesFrame2GrilleVIR_BENEF_CODEPAYS"
        colVirIntVirGroupesFrame2GrilleVIR_BENEF_CODEPAYS.OptionsColumn.AllowEdit = False
        colVirIntVirGroupesFrame2GrilleVIR_BENEF_CODEPAYS.OptionsColumn.AllowFocus = False
        colVirIntVirGroupesFrame2GrilleVIR_BENEF_CODEPAYS.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirIntVirGroupesFrame2GrilleVIR_BENEF_CODEPAYS.OptionsColumn.AllowIncrementalSearch = False
        colVirIntVirGroupesFrame2GrilleVIR_BENEF_CODEPAYS.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirIntVirGroupesFrame2GrilleVIR_BENEF_CODEPAYS.OptionsColumn.AllowMove = False
        colVirIntVirGroupesFrame2GrilleVIR_BENEF_CODEPAYS.OptionsColumn.AllowSize = False
        colVirIntVirGroupesFrame2GrilleVIR_BENEF_CODEPAYS.OptionsColumn.FixedWidth = True
        colVirIntVirGroupesFrame2GrilleVIR_BENEF_CODEPAYS.OptionsColumn.ReadOnly = True
        colVirIntVirGroupesFrame2GrilleVIR_BENEF_CODEPAYS.OptionsColumn.ShowCaption = False
        colVirIntVirGroupesFrame2GrilleVIR_BENEF_CODEPAYS.OptionsColumn.ShowInCustomizationForm = False
        colVirIntVirGroupesFrame2GrilleVIR_BENEF_CODEPAYS.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colVirIntVirGroupesFrame2GrilleVIR_MOTIF1
        '
        colVirIntVirGroupesFrame2GrilleVIR_MOTIF1.Caption = "Motif 1"
        ' Motif 1 is the last visible column (VisibleIndex 9) and the third editable one. Its
        ' editor caps entry at 35 characters. It sets no Width or MinWidth, so its size comes from
        ' the grid's default column width within the automatic fit.
        colVirIntVirGroupesFrame2GrilleVIR_MOTIF1.ColumnEdit = RITEVirIntVirGroupesFrame2Grille_VIR_MOTIF
        colVirIntVirGroupesFrame2GrilleVIR_MOTIF1.FieldName = "VIR_MOTIF1"
        colVirIntVirGroupesFrame2GrilleVIR_MOTIF1.Name = "colVirIntVirGroupesFrame2GrilleVIR_MOTIF1"
        ' AllowMove and AllowSize are not switched off here, so this column can be dragged and
        ' resized. Grouping, merging, incremental search and the column chooser entry remain
        ' disabled.
        colVirIntVirGroupesFrame2GrilleVIR_MOTIF1.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirIntVirGroupesFrame2GrilleVIR_MOTIF1.OptionsColumn.AllowIncrementalSearch = False
        colVirIntVirGroupesFrame2GrilleVIR_MOTIF1.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirIntVirGroupesFrame2GrilleVIR_MOTIF1.OptionsColumn.ShowInCustomizationForm = False
        colVirIntVirGroupesFrame2GrilleVIR_MOTIF1.UnboundType = DevExpress.Data.UnboundColumnType.String
        colVirIntVirGroupesFrame2GrilleVIR_MOTIF1.Visible = True
        colVirIntVirGroupesFrame2GrilleVIR_MOTIF1.VisibleIndex = 9
        '
        'colVirIntVirGroupesFrame2GrilleVIR_MOTIF2
        '
        colVirIntVirGroupesFrame2GrilleVIR_MOTIF2.Caption = "VIR_MOTIF2"
        ' VIR_MOTIF2, VIR_MOTIF3 and VIR_MOTIF4 are hidden and read-only, with no ColumnEdit. Of
        ' the four motif fields, only VIR_MOTIF1 can be changed from this grid.
        colVirIntVirGroupesFrame2GrilleVIR_MOTIF2.FieldName = "VIR_MOTIF2"
        colVirIntVirGroupesFrame2GrilleVIR_MOTIF2.Name = "colVirIntVirGroupesFrame2GrilleVIR_MOTIF2"
        colVirIntVirGroupesFrame2GrilleVIR_MOTIF2.OptionsColumn.AllowEdit = False
        colVirIntVirGroupesFrame2GrilleVIR_MOTIF2.OptionsColumn.AllowFocus = False
        colVirIntVirGroupesFrame2GrilleVIR_MOTIF2.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirIntVirGroupesFrame2GrilleVIR_MOTIF2.OptionsColumn.AllowIncrementalSearch = False
        colVirIntVirGroupesFrame2GrilleVIR_MOTIF2.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirIntVirGroupesFrame2GrilleVIR_MOTIF2.OptionsColumn.AllowMove = False
        colVirIntVirGroupesFrame2GrilleVIR_MOTIF2.OptionsColumn.AllowSize = False
        colVirIntVirGroupesFrame2GrilleVIR_MOTIF2.OptionsColumn.FixedWidth = True
        colVirIntVirGroupesFrame2GrilleVIR_MOTIF2.OptionsColumn.ReadOnly = True
        colVirIntVirGroupesFrame2GrilleVIR_MOTIF2.OptionsColumn.ShowCaption = False
        colVirIntVirGroupesFrame2GrilleVIR_MOTIF2.OptionsColumn.ShowInCustomizationForm = False
        colVirIntVirGroupesFrame2GrilleVIR_MOTIF2.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colVirIntVirGroupesFrame2GrilleVIR_MOTIF3
        '
        colVirIntVirGroupesFrame2GrilleVIR_MOTIF3.Caption = "VIR_MOTIF3"
        colVirIntVirGroupesFrame2GrilleVIR_MOTIF3.FieldName = "VIR_MOTIF3"
        colVirIntVirGroupesFrame2GrilleVIR_MOTIF3.Name = "colVirIntVirGroupesFrame2GrilleVIR_MOTIF3"
        colVirIntVirGroupesFrame2GrilleVIR_MOTIF3.OptionsColumn.AllowEdit = False
        colVirIntVirGroupesFrame2GrilleVIR_MOTIF3.OptionsColumn.AllowFocus = False
        colVirIntVirGroupesFrame2GrilleVIR_MOTIF3.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirIntVirGroupesFrame2GrilleVIR_MOTIF3.OptionsColumn.AllowIncrementalSearch = False
        colVirIntVirGroupesFrame2GrilleVIR_MOTIF3.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirIntVirGroupesFrame2GrilleVIR_MOTIF3.OptionsColumn.AllowMove = False
        colVirIntVirGroupesFrame2GrilleVIR_MOTIF3.OptionsColumn.AllowSize = False
        colVirIntVirGroupesFrame2GrilleVIR_MOTIF3.OptionsColumn.FixedWidth = True
        colVirIntVirGroupesFrame2GrilleVIR_MOTIF3.OptionsColumn.ReadOnly = True
        colVirIntVirGroupesFrame2GrilleVIR_MOTIF3.OptionsColumn.ShowCaption = False
        colVirIntVirGroupesFrame2GrilleVIR_MOTIF3.OptionsColumn.ShowInCustomizationForm = False
        colVirIntVirGroupesFrame2GrilleVIR_MOTIF3.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colVirIntVirGroupesFrame2GrilleVIR_MOTIF4
        '
        colVirIntVirGroupesFrame2GrilleVIR_MOTIF4.Caption = "VIR_MOTIF4"
        colVirIntVirGroupesFrame2GrilleVIR_MOTIF4.FieldName = "VIR_MOTIF4"
        colVirIntVirGroupesFrame2GrilleVIR_MOTIF4.Name = "colVirIntVirGroupesFrame2GrilleVIR_MOTIF4"
        colVirIntVirGroupesFrame2GrilleVIR_MOTIF4.OptionsColumn.AllowEdit = False
        colVirIntVirGroupesFrame2GrilleVIR_MOTIF4.OptionsColumn.AllowFocus = False
        colVirIntVirGroupesFrame2GrilleVIR_MOTIF4.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirIntVirGroupesFrame2GrilleVIR_MOTIF4.OptionsColumn.AllowIncrementalSearch = False
        colVirIntVirGroupesFrame2GrilleVIR_MOTIF4.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirIntVirGroupesFrame2GrilleVIR_MOTIF4.OptionsColumn.AllowMove = False
        colVirIntVirGroupesFrame2GrilleVIR_MOTIF4.OptionsColumn.AllowSize = False
        colVirIntVirGroupesFrame2GrilleVIR_MOTIF4.OptionsColumn.FixedWidth = True
        colVirIntVirGroupesFrame2GrilleVIR_MOTIF4.OptionsColumn.ReadOnly = True
        colVirIntVirGroupesFrame2GrilleVIR_MOTIF4.OptionsColumn.ShowCaption = False
        colVirIntVirGroupesFrame2GrilleVIR_MOTIF4.OptionsColumn.ShowInCustomizationForm = False
        colVirIntVirGroupesFrame2GrilleVIR_MOTIF4.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colVirIntVirGroupesFrame2GrilleVIR_CODEPAYS_BDF
        '
        colVirIntVirGroupesFrame2GrilleVIR_CODEPAYS_BDF.Caption = "Code pays"
        ' VIR_CODEPAYS_BDF is displayed as Code pays at VisibleIndex 4, just left of Montant. It
        ' is read-only and at least 80 pixels wide.
        colVirIntVirGroupesFrame2GrilleVIR_CODEPAYS_BDF.FieldName = "VIR_CODEPAYS_BDF"
        colVirIntVirGroupesFrame2GrilleVIR_CODEPAYS_BDF.MinWidth = 80
        colVirIntVirGroupesFrame2GrilleVIR_CODEPAYS_BDF.Name = "colVirIntVirGroupesFrame2GrilleVIR_CODEPAYS_BDF"
        colVirIntVirGroupesFrame2GrilleVIR_CODEPAYS_BDF.OptionsColumn.AllowEdit = False
        colVirIntVirGroupesFrame2GrilleVIR_CODEPAYS_BDF.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirIntVirGroupesFrame2GrilleVIR_CODEPAYS_BDF.OptionsColumn.ReadOnly = True
        colVirIntVirGroupesFrame2GrilleVIR_CODEPAYS_BDF.UnboundType = DevExpress.Data.UnboundColumnType.String
        colVirIntVirGroupesFrame2GrilleVIR_CODEPAYS_BDF.Visible = True
        colVirIntVirGroupesFrame2GrilleVIR_CODEPAYS_BDF.VisibleIndex = 4
        colVirIntVirGroupesFrame2GrilleVIR_CODEPAYS_BDF.Width = 98
        '
        'colVirIntVirGroupesFrame2GrilleVIR_EXECUTION
        '
        colVirIntVirGroupesFrame2GrilleVIR_EXECUTION.Caption = "Exécution"
        ' d is the short date pattern of the current culture, so the time part of VIR_EXECUTION is
        ' never displayed. The format takes effect only if code makes this hidden column visible.
        colVirIntVirGroupesFrame2GrilleVIR_EXECUTION.DisplayFormat.FormatString = "d"
        colVirIntVirGroupesFrame2GrilleVIR_EXECUTION.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colVirIntVirGroupesFrame2GrilleVIR_EXECUTION.FieldName = "VIR_EXECUTION"
        colVirIntVirGroupesFrame2GrilleVIR_EXECUTION.Name = "colVirIntVirGroupesFrame2GrilleVIR_EXECUTION"
        colVirIntVirGroupesFrame2GrilleVIR_EXECUTION.OptionsColumn.AllowEdit = False
        colVirIntVirGroupesFrame2GrilleVIR_EXECUTION.OptionsColumn.AllowFocus = False
        colVirIntVirGroupesFrame2GrilleVIR_EXECUTION.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirIntVirGroupesFrame2GrilleVIR_EXECUTION.OptionsColumn.AllowIncrementalSearch = False
        colVirIntVirGroupesFrame2GrilleVIR_EXECUTION.OptionsColumn.AllowMove = False
        colVirIntVirGroupesFrame2GrilleVIR_EXECUTION.OptionsColumn.AllowSize = False
        colVirIntVirGroupesFrame2GrilleVIR_EXECUTION.OptionsColumn.FixedWidth = True
        colVirIntVirGroupesFrame2GrilleVIR_EXECUTION.OptionsColumn.ReadOnly = True
        colVirIntVirGroupesFrame2GrilleVIR_EXECUTION.OptionsColumn.ShowCaption = False
        colVirIntVirGroupesFrame2GrilleVIR_EXECUTION.OptionsColumn.ShowInCustomizationForm = False
        ' Typing the column as DateTime makes it sort chronologically rather than by the text of
        ' the formatted date.
        colVirIntVirGroupesFrame2GrilleVIR_EXECUTION.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colVirIntVirGroupesFrame2GrilleVIR_EXECUTION.Width = 62
        '
        'colVirIntVirGroupesFrame2GrilleVIR_ECO
        '
        colVirIntVirGroupesFrame2GrilleVIR_ECO.Caption = "VIR_ECO"
        ' VIR_ECO, VIR_MODE_REG and VIR_FRAIS, in this and the next two blocks, are hidden,
        ' read-only text columns with the standard hidden-column settings and no width of their
        ' own.
        colVirIntVirGroupesFrame2GrilleVIR_ECO.FieldName = "VIR_ECO"
        colVirIntVirGroupesFrame2GrilleVIR_ECO.Name = "colVirIntVirGroupesFrame2GrilleVIR_ECO"
        colVirIntVirGroupesFrame2GrilleVIR_ECO.OptionsColumn.AllowEdit = False
        colVirIntVirGroupesFrame2GrilleVIR_ECO.OptionsColumn.AllowFocus = False
        colVirIntVirGroupesFrame2GrilleVIR_ECO.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirIntVirGroupesFrame2GrilleVIR_ECO.OptionsColumn.AllowIncrementalSearch = False
        colVirIntVirGroupesFrame2GrilleVIR_ECO.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirIntVirGroupesFrame2GrilleVIR_ECO.OptionsColumn.AllowMove = False
        colVirIntVirGroupesFrame2GrilleVIR_ECO.OptionsColumn.AllowSize = False
        colVirIntVirGroupesFrame2GrilleVIR_ECO.OptionsColumn.FixedWidth = True
        colVirIntVirGroupesFrame2GrilleVIR_ECO.OptionsColumn.ReadOnly = True
        colVirIntVirGroupesFrame2GrilleVIR_ECO.OptionsColumn.ShowCaption = False
        colVirIntVirGroupesFrame2GrilleVIR_ECO.OptionsColumn.ShowInCustomizationForm = False
        colVirIntVirGroupesFrame2GrilleVIR_ECO.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colVirIntVirGroupesFrame2GrilleVIR_MODE_REG
        '
        colVirIntVirGroupesFrame2GrilleVIR_MODE_REG.Caption = "VIR_MODE_REG"
        colVirIntVirGroupesFrame2GrilleVIR_MODE_REG.FieldName = "VIR_MODE_REG"
        colVirIntVirGroupesFrame2GrilleVIR_MODE_REG.Name = "colVirIntVirGroupesFrame2GrilleVIR_MODE_REG"
        colVirIntVirGroupesFrame2GrilleVIR_MODE_REG.OptionsColumn.AllowEdit = False
        colVirIntVirGroupesFrame2GrilleVIR_MODE_REG.OptionsColumn.AllowFocus = False
        colVirIntVirGroupesFrame2GrilleVIR_MODE_REG.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirIntVirGroupesFrame2GrilleVIR_MODE_REG.OptionsColumn.AllowIncrementalSearch = False
        colVirIntVirGroupesFrame2GrilleVIR_MODE_REG.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirIntVirGroupesFrame2GrilleVIR_MODE_REG.OptionsColumn.AllowMove = False
        colVirIntVirGroupesFrame2GrilleVIR_MODE_REG.OptionsColumn.AllowSize = False
        colVirIntVirGroupesFrame2GrilleVIR_MODE_REG.OptionsColumn.FixedWidth = True
        colVirIntVirGroupesFrame2GrilleVIR_MODE_REG.OptionsColumn.ReadOnly = True
        colVirIntVirGroupesFrame2GrilleVIR_MODE_REG.OptionsColumn.ShowCaption = False
        colVirIntVirGroupesFrame2GrilleVIR_MODE_REG.OptionsColumn.ShowInCustomizationForm = False
        colVirIntVirGroupesFrame2GrilleVIR_MODE_REG.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colVirIntVirGroupesFrame2GrilleVIR_FRAIS
        '
        colVirIntVirGroupesFrame2GrilleVIR_FRAIS.Caption = "VIR_FRAIS"
        colVirIntVirGroupesFrame2GrilleVIR_FRAIS.FieldName = "VIR_FRAIS"
        colVirIntVirGroupesFrame2GrilleVIR_FRAIS.Name = "colVirIntVirGroupesFrame2GrilleVIR_FRAIS"
        colVirIntVirGroupesFrame2GrilleVIR_FRAIS.OptionsColumn.AllowEdit = False
        colVirIntVirGroupesFrame2GrilleVIR_FRAIS.OptionsColumn.AllowFocus = False
        colVirIntVirGroupesFrame2GrilleVIR_FRAIS.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirIntVirGroupesFrame2GrilleVIR_FRAIS.OptionsColumn.AllowIncrementalSearch = False
        colVirIntVirGroupesFrame2GrilleVIR_FRAIS.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirIntVirGroupesFrame2GrilleVIR_FRAIS.OptionsColumn.AllowMove = False
        colVirIntVirGroupesFrame2GrilleVIR_FRAIS.OptionsColumn.AllowSize = False
        colVirIntVirGroupesFrame2GrilleVIR_FRAIS.OptionsColumn.FixedWidth = True
        colVirIntVirGroupesFrame2GrilleVIR_FRAIS.OptionsColumn.ReadOnly = True
        colVirIntVirGroupesFrame2GrilleVIR_FRAIS.OptionsColumn.ShowCaption = False
        colVirIntVirGroupesFrame2GrilleVIR_FRAIS.OptionsColumn.ShowInCustomizationForm = False
        colVirIntVirGroupesFrame2GrilleVIR_FRAIS.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colVirIntVirGroupesFrame2GrilleVIR_DEVISE
        '
        colVirIntVirGroupesFrame2GrilleVIR_DEVISE.Caption = "VIR_DEVISE"
        ' VIR_DEVISE sets no UnboundType, and neither does VIR_TYPE further down. Unlike most
        ' columns here, they therefore keep the default bound mode and take their values from the
        ' data source field of the same name.
        colVirIntVirGroupesFrame2GrilleVIR_DEVISE.FieldName = "VIR_DEVISE"
        colVirIntVirGroupesFrame2GrilleVIR_DEVISE.Name = "colVirIntVirGroupesFrame2GrilleVIR_DEVISE"
        colVirIntVirGroupesFrame2GrilleVIR_DEVISE.OptionsColumn.AllowEdit = False
        colVirIntVirGroupesFrame2GrilleVIR_DEVISE.OptionsColumn.AllowFocus = False
        colVirIntVirGroupesFrame2GrilleVIR_DEVISE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirIntVirGroupesFrame2GrilleVIR_DEVISE.OptionsColumn.AllowIncrementalSearch = False
        colVirIntVirGroupesFrame2GrilleVIR_DEVISE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirIntVirGroupesFrame2GrilleVIR_DEVISE.OptionsColumn.AllowMove = False
        colVirIntVirGroupesFrame2GrilleVIR_DEVISE.OptionsColumn.AllowSize = False
        colVirIntVirGroupesFrame2GrilleVIR_DEVISE.OptionsColumn.FixedWidth = True
        colVirIntVirGroupesFrame2GrilleVIR_DEVISE.OptionsColumn.ReadOnly = True
        colVirIntVirGroupesFrame2GrilleVIR_DEVISE.OptionsColumn.ShowCaption = False
        colVirIntVirGroupesFrame2GrilleVIR_DEVISE.OptionsColumn.ShowInCustomizationForm = False
        '
        'colVirIntVirGroupesFrame2GrilleVIR_NBDECIMALE
        '
        colVirIntVirGroupesFrame2GrilleVIR_NBDECIMALE.Caption = "VIR_NBDECIMALE"
        ' VIR_NBDECIMALE is a hidden Integer column, so its values compare numerically.
        colVirIntVirGroupesFrame2GrilleVIR_NBDECIMALE.FieldName = "VIR_NBDECIMALE"
        colVirIntVirGroupesFrame2GrilleVIR_NBDECIMALE.Name = "colVirIntVirGroupesFrame2GrilleVIR_NBDECIMALE"
        colVirIntVirGroupesFrame2GrilleVIR_NBDECIMALE.OptionsColumn.AllowEdit = False
        colVirIntVirGroupesFrame2GrilleVIR_NBDECIMALE.OptionsColumn.AllowFocus = False
        colVirIntVirGroupesFrame2GrilleVIR_NBDECIMALE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirIntVirGroupesFrame2GrilleVIR_NBDECIMALE.OptionsColumn.AllowIncrementalSearch = False
        colVirIntVirGroupesFrame2GrilleVIR_NBDECIMALE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirIntVirGroupesFrame2GrilleVIR_NBDECIMALE.OptionsColumn.AllowMove = False
        colVirIntVirGroupesFrame2GrilleVIR_NBDECIMALE.OptionsColumn.AllowSize = False
        colVirIntVirGroupesFrame2GrilleVIR_NBDECIMALE.OptionsColumn.FixedWidth = True
        colVirIntVirGroupesFrame2GrilleVIR_NBDECIMALE.OptionsColumn.ReadOnly = True
        colVirIntVirGroupesFrame2GrilleVIR_NBDECIMALE.OptionsColumn.ShowCaption = False
        colVirIntVirGroupesFrame2GrilleVIR_NBDECIMALE.OptionsColumn.ShowInCustomizationForm = False
        colVirIntVirGroupesFrame2GrilleVIR_NBDECIMALE.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        '
        'colVirIntVirGroupesFrame2GrilleVIR_TYPE
        '
        colVirIntVirGroupesFrame2GrilleVIR_TYPE.Caption = "VIR_TYPE"
        ' VIR_TYPE repeats the hidden-column settings and, like VIR_DEVISE, declares no
        ' UnboundType.
        colVirIntVirGroupesFrame2GrilleVIR_TYPE.FieldName = "VIR_TYPE"
        colVirIntVirGroupesFrame2GrilleVIR_TYPE.Name = "colVirIntVirGroupesFrame2GrilleVIR_TYPE"
        colVirIntVirGroupesFrame2GrilleVIR_TYPE.OptionsColumn.AllowEdit = False
        colVirIntVirGroupesFrame2GrilleVIR_TYPE.OptionsColumn.AllowFocus = False
        colVirIntVirGroupesFrame2GrilleVIR_TYPE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirIntVirGroupesFrame2GrilleVIR_TYPE.OptionsColumn.AllowIncrementalSearch = False
        colVirIntVirGroupesFrame2GrilleVIR_TYPE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirIntVirGroupesFrame2GrilleVIR_TYPE.OptionsColumn.AllowMove = False
        colVirIntVirGroupesFrame2GrilleVIR_TYPE.OptionsColumn.AllowSize = False
        colVirIntVirGroupesFrame2GrilleVIR_TYPE.OptionsColumn.FixedWidth = True
        colVirIntVirGroupesFrame2GrilleVIR_TYPE.OptionsColumn.ReadOnly = True
        colVirIntVirGroupesFrame2GrilleVIR_TYPE.OptionsColumn.ShowCaption = False
        colVirIntVirGroupesFrame2GrilleVIR_TYPE.OptionsColumn.ShowInCustomizationForm = False
        '
        'colVirIntVirGroupesFrame2GrilleVIR_IBAN_FORMAT
        '
        colVirIntVirGroupesFrame2GrilleVIR_IBAN_FORMAT.Caption = "VIR_IBAN_FORMAT"
        ' VIR_IBAN_FORMAT is hidden and read-only. It is separate from VIR_IBAN, which is the
        ' visible IBAN column.
        colVirIntVirGroupesFrame2GrilleVIR_IBAN_FORMAT.FieldName = "VIR_IBAN_FORMAT"
        colVirIntVirGroupesFrame2GrilleVIR_IBAN_FORMAT.Name = "colVirIntVirGroupesFrame2GrilleVIR_IBAN_FORMAT"
        colVirIntVirGroupesFrame2GrilleVIR_IBAN_FORMAT.OptionsColumn.AllowEdit = False
        colVirIntVirGroupesFrame2GrilleVIR_IBAN_FORMAT.OptionsColumn.AllowFocus = False
        colVirIntVirGroupesFrame2GrilleVIR_IBAN_FORMAT.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirIntVirGroupesFrame2GrilleVIR_IBAN_FORMAT.OptionsColumn.AllowIncrementalSearch = False
        colVirIntVirGroupesFrame2GrilleVIR_IBAN_FORMAT.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirIntVirGroupesFrame2GrilleVIR_IBAN_FORMAT.OptionsColumn.AllowMove = False
        colVirIntVirGroupesFrame2GrilleVIR_IBAN_FORMAT.OptionsColumn.AllowSize = False
        colVirIntVirGroupesFrame2GrilleVIR_IBAN_FORMAT.OptionsColumn.FixedWidth = True
        colVirIntVirGroupesFrame2GrilleVIR_IBAN_FORMAT.OptionsColumn.ReadOnly = True
        colVirIntVirGroupesFrame2GrilleVIR_IBAN_FORMAT.OptionsColumn.ShowCaption = False
        colVirIntVirGroupesFrame2GrilleVIR_IBAN_FORMAT.OptionsColumn.ShowInCustomizationForm = False
        colVirIntVirGroupesFrame2GrilleVIR_IBAN_FORMAT.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colVirIntVirGroupesFrame2GrilleID_BANQUE
        '
        colVirIntVirGroupesFrame2GrilleID_BANQUE.Caption = "ID_BANQUE"
        ' ID_BANQUE closes the list as a hidden Integer column, ordered numerically like ID_BENEF
        ' and SOC_CODE.
        colVirIntVirGroupesFrame2GrilleID_BANQUE.FieldName = "ID_BANQUE"
        colVirIntVirGroupesFrame2GrilleID_BANQUE.Name = "colVirIntVirGroupesFrame2GrilleID_BANQUE"
        colVirIntVirGroupesFrame2GrilleID_BANQUE.OptionsColumn.AllowEdit = False
        colVirIntVirGroupesFrame2GrilleID_BANQUE.OptionsColumn.AllowFocus = False
        colVirIntVirGroupesFrame2GrilleID_BANQUE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirIntVirGroupesFrame2GrilleID_BANQUE.OptionsColumn.AllowIncrementalSearch = False
        colVirIntVirGroupesFrame2GrilleID_BANQUE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirIntVirGroupesFrame2GrilleID_BANQUE.OptionsColumn.AllowMove = False
        colVirIntVirGroupesFrame2GrilleID_BANQUE.OptionsColumn.AllowSize = False
        colVirIntVirGroupesFrame2GrilleID_BANQUE.OptionsColumn.FixedWidth = True
        colVirIntVirGroupesFrame2GrilleID_BANQUE.OptionsColumn.ReadOnly = True
        colVirIntVirGroupesFrame2GrilleID_BANQUE.OptionsColumn.ShowCaption = False
        colVirIntVirGroupesFrame2GrilleID_BANQUE.OptionsColumn.ShowInCustomizationForm = False
        colVirIntVirGroupesFrame2GrilleID_BANQUE.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        '
        'RITEVirIntVirGroupesFrame2Grille_VIR_MONTANT
        '
        RITEVirIntVirGroupesFrame2Grille_VIR_MONTANT.AutoHeight = False
        ' The Numeric mask limits what can be typed into Montant to numeric values instead of free
        ' text. The value the user enters is then held in the Decimal-typed column and shown with
        ' the n format.
        RITEVirIntVirGroupesFrame2Grille_VIR_MONTANT.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        RITEVirIntVirGroupesFrame2Grille_VIR_MONTANT.MaxLength = 10
        RITEVirIntVirGroupesFrame2Grille_VIR_MONTANT.Name = "RITEVirIntVirGroupesFrame2Grille_VIR_MONTANT"
        '
        'RITEVirIntVirGroupesFrame2Grille_VIR_MOTIF
        '
        RITEVirIntVirGroupesFrame2Grille_VIR_MOTIF.AutoHeight = False
        ' Thirty-five characters is the most that can be typed into Motif 1. No such editor is
        ' attached to VIR_MOTIF2 to VIR_MOTIF4, which cannot be edited at all.
        RITEVirIntVirGroupesFrame2Grille_VIR_MOTIF.MaxLength = 35
        RITEVirIntVirGroupesFrame2Grille_VIR_MOTIF.Name = "RITEVirIntVirGroupesFrame2Grille_VIR_MOTIF"
        '
        'Frame principal
        '
        gfrmMainForm.kpFrame2_86.Controls.Add(gcFrame2VirIntVirGroupes)

        ' EndInit runs only after every property has been set and the grid has been added to
        ' kpFrame2_86. The grid, the view and the editors therefore apply all their settings in
        ' one pass, in the same order as the BeginInit calls above.
        CType(gcFrame2VirIntVirGroupes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame2VirIntVirGroupes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RIICBVirIntVirGroupesFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RITEVirIntVirGroupesFrame2Grille_VIR_REF_OPE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RITEVirIntVirGroupesFrame2Grille_VIR_MONTANT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RITEVirIntVirGroupesFrame2Grille_VIR_MOTIF, System.ComponentModel.ISupportInitialize).EndInit()

        ' ResumeLayout(True) releases the panel's suspended layout and forces an immediate layout
        ' pass. That pass is when Dock Fill resizes the new grid from its initial 1009 by 336 to
        ' the panel's actual client area.
        gfrmMainForm.kpFrame2_86.ResumeLayout(True)

    End Sub

#End Region

End Module
