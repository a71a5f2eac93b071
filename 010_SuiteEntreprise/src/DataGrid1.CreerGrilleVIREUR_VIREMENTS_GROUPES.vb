' Builds a DevExpress grid at run time that lists transfers with amounts in euros, and places it
' in the main form's panel kpFrame2_35. It creates a GridControl with one GridView, 37 columns and
' three repository editors. Their setup runs between BeginInit/EndInit calls and a suspended panel
' layout, and the grid is added to the panel before layout resumes. Only nine columns are made
' visible, and only the amount and operation-reference columns can be edited; the other 28 stay
' hidden and hold further per-row values addressed by field name. The grid, view, columns and
' editors live in variables declared outside the procedure, while the image list, context menu and
' panel are taken from gfrmMainForm, which must already be built.
Partial Module DataGrid1
    ''' <summary>
    ''' Must run after gfrmMainForm and its icGrilles image list, cmsGCFrame2 menu and kpFrame2_35
    ''' panel exist, since each is dereferenced here without a check. The steps are: create every
    ''' object, open initialization and suspend the panel's layout, configure grid, view, columns
    ''' and editors, add the grid to the panel, then close initialization and resume layout. Each
    ''' call creates a fresh set of objects, points the outer variables at them and adds one more
    ''' grid to kpFrame2_35's Controls.
    ''' </summary>
    Public Sub CreerGrilleVIREUR_VIREMENTS_GROUPES()

        '------------------------
        'Grille VirEuroVirGroupes 
        '------------------------

        '-----------------------------------------------
        '## GRILLE DES VIREMENTS GROUPES  EN EUROS
        '-----------------------------------------------
        gcFrame2VirEuroVirGroupes = New DevExpress.XtraGrid.GridControl()
        ' All 37 columns and the three editors are instantiated before any property is set, so
        ' that the AddRange calls further down can reference every object at once; the grid
        ' control itself is created on the line just above.
        gvFrame2VirEuroVirGroupes = New DevExpress.XtraGrid.Views.Grid.GridView()
        colVirEuroVirGroupesFrame2GrilleVIR_NUM = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEuroVirGroupesFrame2GrilleIMAGE = New DevExpress.XtraGrid.Columns.GridColumn()
        ' The image editor is created among the columns; creation order has no effect, because
        ' nothing is linked together until the configuration blocks below run.
        RIICBVirEuroVirGroupesFrame2Grille_IMAGE = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        colVirEuroVirGroupesFrame2GrilleSOC_NOM = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEuroVirGroupesFrame2GrilleBENEF_CODE = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEuroVirGroupesFrame2GrilleVIR_RS = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEuroVirGroupesFrame2GrilleVIR_MONTANT = New DevExpress.XtraGrid.Columns.GridColumn()
        RITEVirEuroGroupesFrame2GrilleVIR_MONTANT = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        colVirEuroVirGroupesFrame2GrilleVIR_REPERE = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEuroVirGroupesFrame2GrilleVIR_AGENCE = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEuroVirGroupesFrame2GrilleVIR_IBAN = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEuroVirGroupesFrame2GrilleVIR_REF_OPE = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEuroVirGroupesFrame2GrilleVIR_TEL = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEuroVirGroupesFrame2GrilleID_BENEF = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEuroVirGroupesFrame2GrilleVIR_AD1 = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEuroVirGroupesFrame2GrilleVIR_AD2 = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEuroVirGroupesFrame2GrilleVIR_AD3 = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEuroVirGroupesFrame2GrilleSOC_CODE = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEuroVirGroupesFrame2GrilleDOB_CODE = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEuroVirGroupesFrame2GrilleVIR_MAIL = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_NOM = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_AD1 = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_AD2 = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_AD3 = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_BIC = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_CODEPAYS = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEuroVirGroupesFrame2GrilleVIR_IDNAT = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEuroVirGroupesFrame2GrilleVIR_BENEF_CODEPAYS = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEuroVirGroupesFrame2GrilleVIR_MOTIF1 = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEuroVirGroupesFrame2GrilleVIR_MOTIF2 = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEuroVirGroupesFrame2GrilleVIR_MOTIF3 = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEuroVirGroupesFrame2GrilleVIR_MOTIF4 = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEuroVirGroupesFrame2GrilleVIR_CODEPAYS_BDF = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEuroVirGroupesFrame2GrilleVIR_EXECUTION = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEuroVirGroupesFrame2GrilleVIR_ECO = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEuroVirGroupesFrame2GrilleVIR_MODE_REG = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEuroVirGroupesFrame2GrilleVIR_FRAIS = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEuroVirGroupesFrame2GrilleVIR_IBAN_FORMAT = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEuroVirGroupesFrame2GrilleID_BANQUE = New DevExpress.XtraGrid.Columns.GridColumn()
        RITEVirEuroGroupesFrame2GrilleVIR_REF_OPE = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        ' Each BeginInit here (grid, view and the three editors) is paired with an EndInit at the
        ' end of the procedure. Between the two, the components defer their internal updates, so
        ' interdependent settings can be made in any order: MainView is set before the view joins
        ' ViewCollection, and ColumnEdit is assigned before its editor is configured. Dropping
        ' either side of a pair would leave that component's deferred updates unbalanced.
        CType(gcFrame2VirEuroVirGroupes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2VirEuroVirGroupes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RIICBVirEuroVirGroupesFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RITEVirEuroGroupesFrame2GrilleVIR_MONTANT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RITEVirEuroGroupesFrame2GrilleVIR_REF_OPE, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Suspending the panel's layout keeps the docked grid from being measured and arranged
        ' until ResumeLayout(True) at the end, by which time it is added and fully configured.
        gfrmMainForm.kpFrame2_35.SuspendLayout()
        '
        'gcFrame2VirEuroVirGroupes
        '
        gcFrame2VirEuroVirGroupes.ContextMenuStrip = gfrmMainForm.cmsGCFrame2
        ' With Dock Fill, the panel decides the grid's bounds once layout resumes, so the Location
        ' of (0, 0) and the Size of 984 by 366 set here are only starting values.
        gcFrame2VirEuroVirGroupes.Dock = System.Windows.Forms.DockStyle.Fill
        gcFrame2VirEuroVirGroupes.Location = New System.Drawing.Point(0, 0)
        ' MainView names the view the grid displays. The same view is also added to ViewCollection
        ' below and points back to this grid through its GridControl property, so these three
        ' links must name the same pair of objects.
        gcFrame2VirEuroVirGroupes.MainView = gvFrame2VirEuroVirGroupes
        gcFrame2VirEuroVirGroupes.Margin = New System.Windows.Forms.Padding(0)
        gcFrame2VirEuroVirGroupes.Name = "gcFrame2VirEuroVirGroupes"
        ' Registering the three editors in the grid's RepositoryItems makes the grid hold them, so
        ' the ColumnEdit settings on the image, amount and reference columns refer to editors that
        ' belong to this grid.
        gcFrame2VirEuroVirGroupes.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {RIICBVirEuroVirGroupesFrame2Grille_IMAGE, RITEVirEuroGroupesFrame2GrilleVIR_MONTANT, RITEVirEuroGroupesFrame2GrilleVIR_REF_OPE})
        gcFrame2VirEuroVirGroupes.Size = New System.Drawing.Size(984, 366)
        gcFrame2VirEuroVirGroupes.TabIndex = 4
        ' Only one view is registered, so the grid has no detail or child levels.
        gcFrame2VirEuroVirGroupes.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2VirEuroVirGroupes})
        '
        'gvFrame2VirEuroVirGroupes
        '
        gvFrame2VirEuroVirGroupes.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' Columns are added in the order listed, but their on-screen order comes from each
        ' VisibleIndex: IMAGE 0, BENEF_CODE 1, VIR_RS 2, VIR_BQE_NOM 3, VIR_CODEPAYS_BDF 4,
        ' VIR_MONTANT 5, VIR_AGENCE 6, VIR_IBAN 7, VIR_REF_OPE 8. For example, VIR_BQE_NOM is
        ' nineteenth in this list yet shows fourth. The 28 columns never given Visible = True stay
        ' hidden but remain in the collection, so their values stay reachable by field name.
        gvFrame2VirEuroVirGroupes.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colVirEuroVirGroupesFrame2GrilleVIR_NUM, colVirEuroVirGroupesFrame2GrilleIMAGE, colVirEuroVirGroupesFrame2GrilleSOC_NOM, colVirEuroVirGroupesFrame2GrilleBENEF_CODE, colVirEuroVirGroupesFrame2GrilleVIR_RS, colVirEuroVirGroupesFrame2GrilleVIR_MONTANT, colVirEuroVirGroupesFrame2GrilleVIR_REPERE, colVirEuroVirGroupesFrame2GrilleVIR_AGENCE, colVirEuroVirGroupesFrame2GrilleVIR_IBAN, colVirEuroVirGroupesFrame2GrilleVIR_REF_OPE, colVirEuroVirGroupesFrame2GrilleVIR_TEL, colVirEuroVirGroupesFrame2GrilleID_BENEF, colVirEuroVirGroupesFrame2GrilleVIR_AD1, colVirEuroVirGroupesFrame2GrilleVIR_AD2, colVirEuroVirGroupesFrame2GrilleVIR_AD3, colVirEuroVirGroupesFrame2GrilleSOC_CODE, colVirEuroVirGroupesFrame2GrilleDOB_CODE, colVirEuroVirGroupesFrame2GrilleVIR_MAIL, colVirEuroVirGroupesFrame2GrilleVIR_BQE_NOM, colVirEuroVirGroupesFrame2GrilleVIR_BQE_AD1, colVirEuroVirGroupesFrame2GrilleVIR_BQE_AD2, colVirEuroVirGroupesFrame2GrilleVIR_BQE_AD3, colVirEuroVirGroupesFrame2GrilleVIR_BQE_BIC, colVirEuroVirGroupesFrame2GrilleVIR_BQE_CODEPAYS, colVirEuroVirGroupesFrame2GrilleVIR_IDNAT, colVirEuroVirGroupesFrame2GrilleVIR_BENEF_CODEPAYS, colVirEuroVirGroupesFrame2GrilleVIR_MOTIF1, colVirEuroVirGroupesFrame2GrilleVIR_MOTIF2, colVirEuroVirGroupesFrame2GrilleVIR_MOTIF3, colVirEuroVirGroupesFrame2GrilleVIR_MOTIF4, colVirEuroVirGroupesFrame2GrilleVIR_CODEPAYS_BDF, colVirEuroVirGroupesFrame2GrilleVIR_EXECUTION, colVirEuroVirGroupesFrame2GrilleVIR_ECO, colVirEuroVirGroupesFrame2GrilleVIR_MODE_REG, colVirEuroVirGroupesFrame2GrilleVIR_FRAIS, colVirEuroVirGroupesFrame2GrilleVIR_IBAN_FORMAT, colVirEuroVirGroupesFrame2GrilleID_BANQUE})
        ' CellFocus draws the focus rectangle around the single focused cell rather than around
        ' the whole row.
        gvFrame2VirEuroVirGroupes.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        gvFrame2VirEuroVirGroupes.GridControl = gcFrame2VirEuroVirGroupes
        ' The view's image list supplies header images. The IMAGE column's ImageIndex of 3 further
        ' down is an index into gfrmMainForm.icGrilles, so reordering that list changes the header
        ' icon.
        gvFrame2VirEuroVirGroupes.Images = gfrmMainForm.icGrilles
        gvFrame2VirEuroVirGroupes.Name = "gvFrame2VirEuroVirGroupes"
        ' This text appears only when the view shows a new-item row, and this procedure does not
        ' turn one on.
        gvFrame2VirEuroVirGroupes.NewItemRowText = "Aucun élément n'est sélectionné"
        ' Incremental search runs in the focused column, and most columns below switch it off. It
        ' stays at its default only for the visible columns that leave AllowIncrementalSearch
        ' unset: BENEF_CODE, VIR_RS, VIR_BQE_NOM, VIR_CODEPAYS_BDF, VIR_MONTANT, VIR_AGENCE,
        ' VIR_IBAN and VIR_REF_OPE.
        gvFrame2VirEuroVirGroupes.OptionsBehavior.AllowIncrementalSearch = True
        ' Editable on the view is the master switch. Within it, only VIR_MONTANT and VIR_REF_OPE
        ' set AllowEdit to True, so those are the only cells a user can change; setting this to
        ' False would lock them as well.
        gvFrame2VirEuroVirGroupes.OptionsBehavior.Editable = True
        ' The layout version string is stored with any layout saved from this view, so changing it
        ' lets a layout restore tell a layout saved under the old string apart from the current
        ' one.
        gvFrame2VirEuroVirGroupes.OptionsLayout.LayoutVersion = "1"
        gvFrame2VirEuroVirGroupes.OptionsSelection.EnableAppearanceFocusedCell = False
        ' MultiSelect lets several rows be selected at once with Ctrl or Shift clicks, so any code
        ' that acts on the selection has to expect more than one row.
        gvFrame2VirEuroVirGroupes.OptionsSelection.MultiSelect = True
        ' Hiding the group panel removes the drag-to-group strip above the headers; every hidden
        ' column also sets AllowGroup to False.
        gvFrame2VirEuroVirGroupes.OptionsView.ShowGroupPanel = False
        ' No row indicator column is drawn, so the first visible column, IMAGE, starts at the
        ' grid's left edge.
        gvFrame2VirEuroVirGroupes.OptionsView.ShowIndicator = False
        ' Turning off filter customization for the whole view means column headers offer no filter
        ' button, and the rows are shown unfiltered unless code sets a filter.
        gvFrame2VirEuroVirGroupes.OptionsCustomization.AllowFilter = False
        ' The Skin paint style draws the view with the application's active skin instead of a
        ' fixed built-in style.
        gvFrame2VirEuroVirGroupes.PaintStyleName = "Skin"
        ' Rows start sorted ascending on BENEF_CODE. Because that column is declared String, codes
        ' compare as text, so "B10" comes before "B9". The sort stays until the user clicks
        ' another header or code replaces it.
        gvFrame2VirEuroVirGroupes.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colVirEuroVirGroupesFrame2GrilleBENEF_CODE, DevExpress.Data.ColumnSortOrder.Ascending)})
        ' The caption is drawn only if the view's caption panel is shown, and that panel is left
        ' at its default here.
        gvFrame2VirEuroVirGroupes.ViewCaption = "Portefeuille"
        ' With MouseUp, a cell editor opens when the mouse button is released rather than pressed.
        ' This lets a press-and-drag or a Ctrl-click select rows under MultiSelect without first
        ' opening the amount or reference editor.
        gvFrame2VirEuroVirGroupes.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.MouseUp
        ' This assignment comes after the False set earlier in the same block, so the value that
        ' takes effect is True, and the focused cell is painted with its own appearance.
        gvFrame2VirEuroVirGroupes.OptionsSelection.EnableAppearanceFocusedCell = True
        '
        'colVirEuroVirGroupesFrame2GrilleVIR_NUM
        '
        colVirEuroVirGroupesFrame2GrilleVIR_NUM.Caption = "VIR_NUM"
        ' FieldName is the key under which this column's value is stored and read for each row.
        ' Changing it changes which value the column holds, and any code that reads the column by
        ' field name must follow.
        colVirEuroVirGroupesFrame2GrilleVIR_NUM.FieldName = "VIR_NUM"
        ' Name identifies the column object itself, separately from its FieldName, and is the key
        ' used when a view layout is saved and restored.
        colVirEuroVirGroupesFrame2GrilleVIR_NUM.Name = "colVirEuroVirGroupesFrame2GrilleVIR_NUM"
        ' Every hidden column repeats this block, except VIR_EXECUTION, which leaves merging at
        ' its default. The block blocks editing, focusing, grouping, merging, moving, resizing and
        ' incremental search, and marks the column read-only with no header caption. If code ever
        ' shows one of these columns, it arrives already locked down.
        colVirEuroVirGroupesFrame2GrilleVIR_NUM.OptionsColumn.AllowEdit = False
        ' AllowFocus False also keeps keyboard navigation from stopping on this column if code
        ' makes it visible.
        colVirEuroVirGroupesFrame2GrilleVIR_NUM.OptionsColumn.AllowFocus = False
        colVirEuroVirGroupesFrame2GrilleVIR_NUM.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirEuroVirGroupesFrame2GrilleVIR_NUM.OptionsColumn.AllowIncrementalSearch = False
        colVirEuroVirGroupesFrame2GrilleVIR_NUM.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirEuroVirGroupesFrame2GrilleVIR_NUM.OptionsColumn.AllowMove = False
        colVirEuroVirGroupesFrame2GrilleVIR_NUM.OptionsColumn.AllowSize = False
        colVirEuroVirGroupesFrame2GrilleVIR_NUM.OptionsColumn.FixedWidth = True
        colVirEuroVirGroupesFrame2GrilleVIR_NUM.OptionsColumn.ReadOnly = True
        colVirEuroVirGroupesFrame2GrilleVIR_NUM.OptionsColumn.ShowCaption = False
        ' Keeping the column out of the customization form removes the user's own way to drag it
        ' back into view; only code can show it.
        colVirEuroVirGroupesFrame2GrilleVIR_NUM.OptionsColumn.ShowInCustomizationForm = False
        ' All 37 columns declare an UnboundType matching their content. Five identifier and code
        ' columns are Integer (VIR_NUM, ID_BENEF, SOC_CODE, DOB_CODE, ID_BANQUE), VIR_MONTANT is
        ' Decimal, VIR_EXECUTION is DateTime and the remaining 30 are String. Sorting, formatting
        ' and the image match below follow these types.
        colVirEuroVirGroupesFrame2GrilleVIR_NUM.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        '
        'colVirEuroVirGroupesFrame2GrilleIMAGE
        '
        colVirEuroVirGroupesFrame2GrilleIMAGE.ColumnEdit = RIICBVirEuroVirGroupesFrame2Grille_IMAGE
        ' Cells of this column are drawn through the image combo editor assigned just above, so
        ' the stored value selects a glyph instead of being printed as text.
        colVirEuroVirGroupesFrame2GrilleIMAGE.FieldName = "IMAGE"
        colVirEuroVirGroupesFrame2GrilleIMAGE.ImageAlignment = System.Drawing.StringAlignment.Center
        ' ImageIndex 3 picks a header glyph from icGrilles, the view's Images list. Because
        ' ShowCaption is False below, the header shows that icon with no text, centred by the
        ' alignment line above.
        colVirEuroVirGroupesFrame2GrilleIMAGE.ImageIndex = 3
        ' MinWidth equals Width at 50, and with AllowSize True and FixedWidth False the user can
        ' widen this column but never narrow it below 50 pixels.
        colVirEuroVirGroupesFrame2GrilleIMAGE.MinWidth = 50
        colVirEuroVirGroupesFrame2GrilleIMAGE.Name = "colVirEuroVirGroupesFrame2GrilleIMAGE"
        colVirEuroVirGroupesFrame2GrilleIMAGE.OptionsColumn.AllowEdit = False
        ' Focus is allowed though editing is not, so clicks and keyboard navigation can land on
        ' the icon cell while its value stays fixed. This matters because IMAGE is the first
        ' visible column, where focus starts in a row.
        colVirEuroVirGroupesFrame2GrilleIMAGE.OptionsColumn.AllowFocus = True
        colVirEuroVirGroupesFrame2GrilleIMAGE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirEuroVirGroupesFrame2GrilleIMAGE.OptionsColumn.AllowIncrementalSearch = False
        colVirEuroVirGroupesFrame2GrilleIMAGE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        ' AllowMove False stops the user from dragging this column's header to another position.
        colVirEuroVirGroupesFrame2GrilleIMAGE.OptionsColumn.AllowMove = False
        colVirEuroVirGroupesFrame2GrilleIMAGE.OptionsColumn.AllowSize = True
        colVirEuroVirGroupesFrame2GrilleIMAGE.OptionsColumn.FixedWidth = False
        colVirEuroVirGroupesFrame2GrilleIMAGE.OptionsColumn.ReadOnly = True
        colVirEuroVirGroupesFrame2GrilleIMAGE.OptionsColumn.ShowCaption = False
        colVirEuroVirGroupesFrame2GrilleIMAGE.OptionsColumn.ShowInCustomizationForm = False
        colVirEuroVirGroupesFrame2GrilleIMAGE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colVirEuroVirGroupesFrame2GrilleIMAGE.Visible = True
        colVirEuroVirGroupesFrame2GrilleIMAGE.VisibleIndex = 0
        colVirEuroVirGroupesFrame2GrilleIMAGE.Width = 50
        '
        'RIICBVirEuroVirGroupesFrame2Grille_IMAGE
        '
        RIICBVirEuroVirGroupesFrame2Grille_IMAGE.AutoHeight = False
        ' A combo button is attached to the editor, but ShowDropDown Never below means pressing it
        ' never opens a list.
        RIICBVirEuroVirGroupesFrame2Grille_IMAGE.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ' With only one item and CycleOnDblClick False, double-clicking a cell does not step the
        ' value to another item. Together with ReadOnly, this leaves the value unchanged by the
        ' mouse.
        RIICBVirEuroVirGroupesFrame2Grille_IMAGE.CycleOnDblClick = False
        ' Glyphs are centred horizontally in the cell, matching the centred header image.
        RIICBVirEuroVirGroupesFrame2Grille_IMAGE.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        ' The single item maps the string value "0" to image 4 of icGrilles with an empty
        ' description, so a cell holding "0" shows that glyph alone. Any other value, such as "1",
        ' matches no item. The item's value is a string so that it fits the String type declared
        ' for this column.
        RIICBVirEuroVirGroupesFrame2Grille_IMAGE.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", "0", 4)})
        ' The large and small image lists are both icGrilles, so index 4 resolves to the same
        ' entry whichever size the editor asks for.
        RIICBVirEuroVirGroupesFrame2Grille_IMAGE.LargeImages = gfrmMainForm.icGrilles
        RIICBVirEuroVirGroupesFrame2Grille_IMAGE.Name = "RIICBVirEuroVirGroupesFrame2Grille_IMAGE"
        ' Read-only at the editor level adds to AllowEdit False and ReadOnly on the column, so the
        ' value is guarded both where the column is configured and where the editor is.
        RIICBVirEuroVirGroupesFrame2Grille_IMAGE.ReadOnly = True
        ' ShowDropDown Never suppresses the popup list despite the combo button. ShowPopupShadow
        ' False would only matter if a popup were ever opened.
        RIICBVirEuroVirGroupesFrame2Grille_IMAGE.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        RIICBVirEuroVirGroupesFrame2Grille_IMAGE.ShowPopupShadow = False
        RIICBVirEuroVirGroupesFrame2Grille_IMAGE.SmallImages = gfrmMainForm.icGrilles
        RIICBVirEuroVirGroupesFrame2Grille_IMAGE.UseCtrlScroll = False
        ' MaxLength must be set before the mask, because the next line passes it into
        ' TurboDLL.General.setEditMaskMontant. Swapping the two lines would build the mask from
        ' the editor's earlier MaxLength.
        RIICBVirEuroVirGroupesFrame2Grille_IMAGE.MaxLength = 10
        RIICBVirEuroVirGroupesFrame2Grille_IMAGE.Mask.EditMask = TurboDLL.General.setEditMaskMontant(RIICBVirEuroVirGroupesFrame2Grille_IMAGE.MaxLength, 2)
        '
        'colVirEuroVirGroupesFrame2GrilleSOC_NOM
        '
        colVirEuroVirGroupesFrame2GrilleSOC_NOM.Caption = "SOC_NOM"
        colVirEuroVirGroupesFrame2GrilleSOC_NOM.FieldName = "SOC_NOM"
        colVirEuroVirGroupesFrame2GrilleSOC_NOM.Name = "colVirEuroVirGroupesFrame2GrilleSOC_NOM"
        colVirEuroVirGroupesFrame2GrilleSOC_NOM.OptionsColumn.AllowEdit = False
        colVirEuroVirGroupesFrame2GrilleSOC_NOM.OptionsColumn.AllowFocus = False
        colVirEuroVirGroupesFrame2GrilleSOC_NOM.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirEuroVirGroupesFrame2GrilleSOC_NOM.OptionsColumn.AllowIncrementalSearch = False
        colVirEuroVirGroupesFrame2GrilleSOC_NOM.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirEuroVirGroupesFrame2GrilleSOC_NOM.OptionsColumn.AllowMove = False
        colVirEuroVirGroupesFrame2GrilleSOC_NOM.OptionsColumn.AllowSize = False
        colVirEuroVirGroupesFrame2GrilleSOC_NOM.OptionsColumn.FixedWidth = True
        colVirEuroVirGroupesFrame2GrilleSOC_NOM.OptionsColumn.ReadOnly = True
        colVirEuroVirGroupesFrame2GrilleSOC_NOM.OptionsColumn.ShowCaption = False
        colVirEuroVirGroupesFrame2GrilleSOC_NOM.OptionsColumn.ShowInCustomizationForm = False
        colVirEuroVirGroupesFrame2GrilleSOC_NOM.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        ' A Width on a hidden column, such as this 49, has no on-screen effect until code shows
        ' the column, and it does not count toward the total width of the visible columns.
        colVirEuroVirGroupesFrame2GrilleSOC_NOM.Width = 49
        '
        'colVirEuroVirGroupesFrame2GrilleBENEF_CODE
        '
        colVirEuroVirGroupesFrame2GrilleBENEF_CODE.AppearanceCell.Options.UseTextOptions = True
        colVirEuroVirGroupesFrame2GrilleBENEF_CODE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colVirEuroVirGroupesFrame2GrilleBENEF_CODE.Caption = "Code bénéficiaire"
        colVirEuroVirGroupesFrame2GrilleBENEF_CODE.FieldName = "BENEF_CODE"
        ' A MinWidth of 110 under a Width of 126 lets the beneficiary code column shrink by at
        ' most 16 pixels. Unlike the hidden columns, this one leaves moving, sizing and
        ' incremental search at their defaults.
        colVirEuroVirGroupesFrame2GrilleBENEF_CODE.MinWidth = 110
        colVirEuroVirGroupesFrame2GrilleBENEF_CODE.Name = "colVirEuroVirGroupesFrame2GrilleBENEF_CODE"
        ' Like every other visible column except VIR_MONTANT and VIR_REF_OPE, this one is
        ' display-only but still focusable.
        colVirEuroVirGroupesFrame2GrilleBENEF_CODE.OptionsColumn.AllowEdit = False
        colVirEuroVirGroupesFrame2GrilleBENEF_CODE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colVirEuroVirGroupesFrame2GrilleBENEF_CODE.Visible = True
        colVirEuroVirGroupesFrame2GrilleBENEF_CODE.VisibleIndex = 1
        ' The nine visible widths are 50, 126, 181, 96, 80, 100, 119, 108 and 140, which sum to
        ' 1000 pixels against a grid created 984 wide. Since the view's column auto-width is left
        ' at its default, the columns are scaled to whatever width the docked view gets, within
        ' their MinWidth limits.
        colVirEuroVirGroupesFrame2GrilleBENEF_CODE.Width = 126
        '
        'colVirEuroVirGroupesFrame2GrilleVIR_RS
        '
        colVirEuroVirGroupesFrame2GrilleVIR_RS.Caption = "Nom ou raison sociale"
        colVirEuroVirGroupesFrame2GrilleVIR_RS.FieldName = "VIR_RS"
        ' A MinWidth of 130 keeps the name column at least 130 pixels wide when auto-width scaling
        ' squeezes the columns to fit.
        colVirEuroVirGroupesFrame2GrilleVIR_RS.MinWidth = 130
        colVirEuroVirGroupesFrame2GrilleVIR_RS.Name = "colVirEuroVirGroupesFrame2GrilleVIR_RS"
        colVirEuroVirGroupesFrame2GrilleVIR_RS.OptionsColumn.AllowEdit = False
        colVirEuroVirGroupesFrame2GrilleVIR_RS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colVirEuroVirGroupesFrame2GrilleVIR_RS.Visible = True
        colVirEuroVirGroupesFrame2GrilleVIR_RS.VisibleIndex = 2
        colVirEuroVirGroupesFrame2GrilleVIR_RS.Width = 181
        '
        'colVirEuroVirGroupesFrame2GrilleVIR_MONTANT
        '
        colVirEuroVirGroupesFrame2GrilleVIR_MONTANT.AppearanceCell.Options.UseTextOptions = True
        colVirEuroVirGroupesFrame2GrilleVIR_MONTANT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colVirEuroVirGroupesFrame2GrilleVIR_MONTANT.AppearanceHeader.Options.UseTextOptions = True
        colVirEuroVirGroupesFrame2GrilleVIR_MONTANT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colVirEuroVirGroupesFrame2GrilleVIR_MONTANT.Caption = "Montant (EUR)"
        ' The amount is edited through the numeric-masked text editor configured below, not
        ' through the grid's default editor for a Decimal column.
        colVirEuroVirGroupesFrame2GrilleVIR_MONTANT.ColumnEdit = RITEVirEuroGroupesFrame2GrilleVIR_MONTANT
        ' Format "n" with the Numeric type shows the value with the culture's group separator and
        ' its default number of decimals. For example, 1234.5 displays as 1,234.50 under an
        ' English culture and as 1 234,50 under a French one.
        colVirEuroVirGroupesFrame2GrilleVIR_MONTANT.DisplayFormat.FormatString = "n"
        colVirEuroVirGroupesFrame2GrilleVIR_MONTANT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colVirEuroVirGroupesFrame2GrilleVIR_MONTANT.FieldName = "VIR_MONTANT"
        colVirEuroVirGroupesFrame2GrilleVIR_MONTANT.MinWidth = 100
        colVirEuroVirGroupesFrame2GrilleVIR_MONTANT.Name = "colVirEuroVirGroupesFrame2GrilleVIR_MONTANT"
        ' AllowEdit True, with the view's Editable also True, makes this one of the only two
        ' editable columns, and any value typed must satisfy the editor's numeric mask.
        colVirEuroVirGroupesFrame2GrilleVIR_MONTANT.OptionsColumn.AllowEdit = True
        ' Decimal typing keeps sorting numeric, so 9.50 sorts before 10.00 here, unlike the text
        ' ordering of BENEF_CODE.
        colVirEuroVirGroupesFrame2GrilleVIR_MONTANT.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        colVirEuroVirGroupesFrame2GrilleVIR_MONTANT.Visible = True
        ' VisibleIndex 5 shows the amount sixth on screen, between the Code pays and Libellé du
        ' compte columns.
        colVirEuroVirGroupesFrame2GrilleVIR_MONTANT.VisibleIndex = 5
        colVirEuroVirGroupesFrame2GrilleVIR_MONTANT.Width = 100
        '
        'RITEVirEuroGroupesFrame2GrilleVIR_MONTANT
        '
        RITEVirEuroGroupesFrame2GrilleVIR_MONTANT.AutoHeight = False
        ' The Numeric mask type restricts typing in the amount editor to a number pattern, whose
        ' exact form comes from the EditMask built two lines below.
        RITEVirEuroGroupesFrame2GrilleVIR_MONTANT.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        ' MaxLength 10 caps what a user can type and is read by the mask call on the next line, so
        ' it must be set first.
        RITEVirEuroGroupesFrame2GrilleVIR_MONTANT.MaxLength = 10
        ' The same TurboDLL.General.setEditMaskMontant call, with the same length of 10 and second
        ' argument 2, also builds the mask of the image editor above.
        RITEVirEuroGroupesFrame2GrilleVIR_MONTANT.Mask.EditMask = TurboDLL.General.setEditMaskMontant(RITEVirEuroGroupesFrame2GrilleVIR_MONTANT.MaxLength, 2)
        RITEVirEuroGroupesFrame2GrilleVIR_MONTANT.Name = "RITEVirEuroGroupesFrame2GrilleVIR_MONTANT"
        ' UseMaskAsDisplayFormat makes a cell that is not being edited show its value formatted by
        ' the mask, so the shown text and the typed text take the same form.
        RITEVirEuroGroupesFrame2GrilleVIR_MONTANT.Mask.UseMaskAsDisplayFormat = True
        '
        'colVirEuroVirGroupesFrame2GrilleVIR_REPERE
        '
        colVirEuroVirGroupesFrame2GrilleVIR_REPERE.Caption = "VIR_REPERE"
        colVirEuroVirGroupesFrame2GrilleVIR_REPERE.FieldName = "VIR_REPERE"
        colVirEuroVirGroupesFrame2GrilleVIR_REPERE.Name = "colVirEuroVirGroupesFrame2GrilleVIR_REPERE"
        colVirEuroVirGroupesFrame2GrilleVIR_REPERE.OptionsColumn.AllowEdit = False
        colVirEuroVirGroupesFrame2GrilleVIR_REPERE.OptionsColumn.AllowFocus = False
        colVirEuroVirGroupesFrame2GrilleVIR_REPERE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirEuroVirGroupesFrame2GrilleVIR_REPERE.OptionsColumn.AllowIncrementalSearch = False
        colVirEuroVirGroupesFrame2GrilleVIR_REPERE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirEuroVirGroupesFrame2GrilleVIR_REPERE.OptionsColumn.AllowMove = False
        colVirEuroVirGroupesFrame2GrilleVIR_REPERE.OptionsColumn.AllowSize = False
        colVirEuroVirGroupesFrame2GrilleVIR_REPERE.OptionsColumn.FixedWidth = True
        colVirEuroVirGroupesFrame2GrilleVIR_REPERE.OptionsColumn.ReadOnly = True
        colVirEuroVirGroupesFrame2GrilleVIR_REPERE.OptionsColumn.ShowCaption = False
        colVirEuroVirGroupesFrame2GrilleVIR_REPERE.OptionsColumn.ShowInCustomizationForm = False
        colVirEuroVirGroupesFrame2GrilleVIR_REPERE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colVirEuroVirGroupesFrame2GrilleVIR_REPERE.Width = 109
        '
        'colVirEuroVirGroupesFrame2GrilleVIR_AGENCE
        '
        colVirEuroVirGroupesFrame2GrilleVIR_AGENCE.Caption = "Libellé du compte"
        ' VIR_AGENCE is shown under the caption Libellé du compte; code and data address it by the
        ' field name, while the user sees only the caption.
        colVirEuroVirGroupesFrame2GrilleVIR_AGENCE.FieldName = "VIR_AGENCE"
        colVirEuroVirGroupesFrame2GrilleVIR_AGENCE.MinWidth = 110
        colVirEuroVirGroupesFrame2GrilleVIR_AGENCE.Name = "colVirEuroVirGroupesFrame2GrilleVIR_AGENCE"
        ' AllowEdit False and ReadOnly True both keep the account label from being changed in the
        ' grid. Focus is still allowed, so keyboard navigation stops on it.
        colVirEuroVirGroupesFrame2GrilleVIR_AGENCE.OptionsColumn.AllowEdit = False
        ' Merging is turned off explicitly, so equal labels in consecutive rows stay in separate
        ' cells even if cell merging is later enabled on the view.
        colVirEuroVirGroupesFrame2GrilleVIR_AGENCE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirEuroVirGroupesFrame2GrilleVIR_AGENCE.OptionsColumn.ReadOnly = True
        colVirEuroVirGroupesFrame2GrilleVIR_AGENCE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colVirEuroVirGroupesFrame2GrilleVIR_AGENCE.Visible = True
        colVirEuroVirGroupesFrame2GrilleVIR_AGENCE.VisibleIndex = 6
        colVirEuroVirGroupesFrame2GrilleVIR_AGENCE.Width = 119
        '
        'colVirEuroVirGroupesFrame2GrilleVIR_IBAN
        '
        colVirEuroVirGroupesFrame2GrilleVIR_IBAN.Caption = "IBAN"
        ' VIR_IBAN is shown as stored, with no mask or display format attached to this column.
        colVirEuroVirGroupesFrame2GrilleVIR_IBAN.FieldName = "VIR_IBAN"
        colVirEuroVirGroupesFrame2GrilleVIR_IBAN.MinWidth = 50
        colVirEuroVirGroupesFrame2GrilleVIR_IBAN.Name = "colVirEuroVirGroupesFrame2GrilleVIR_IBAN"
        colVirEuroVirGroupesFrame2GrilleVIR_IBAN.OptionsColumn.AllowEdit = False
        colVirEuroVirGroupesFrame2GrilleVIR_IBAN.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirEuroVirGroupesFrame2GrilleVIR_IBAN.OptionsColumn.ReadOnly = True
        colVirEuroVirGroupesFrame2GrilleVIR_IBAN.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colVirEuroVirGroupesFrame2GrilleVIR_IBAN.Visible = True
        colVirEuroVirGroupesFrame2GrilleVIR_IBAN.VisibleIndex = 7
        colVirEuroVirGroupesFrame2GrilleVIR_IBAN.Width = 108
        '
        'colVirEuroVirGroupesFrame2GrilleVIR_REF_OPE
        '
        colVirEuroVirGroupesFrame2GrilleVIR_REF_OPE.Caption = "Référence opération"
        ' Operation references are edited through the regular-expression editor configured at the
        ' end of this procedure, which caps them at 16 characters.
        colVirEuroVirGroupesFrame2GrilleVIR_REF_OPE.ColumnEdit = RITEVirEuroGroupesFrame2GrilleVIR_REF_OPE
        colVirEuroVirGroupesFrame2GrilleVIR_REF_OPE.FieldName = "VIR_REF_OPE"
        ' A MinWidth of 125 under a Width of 140 leaves the reference column 15 pixels it can lose
        ' to scaling or user resizing.
        colVirEuroVirGroupesFrame2GrilleVIR_REF_OPE.MinWidth = 125
        colVirEuroVirGroupesFrame2GrilleVIR_REF_OPE.Name = "colVirEuroVirGroupesFrame2GrilleVIR_REF_OPE"
        ' This is the second and last editable column. Unlike the amount, it has no number format,
        ' so its cell text is shaped only by the editor's regular-expression mask.
        colVirEuroVirGroupesFrame2GrilleVIR_REF_OPE.OptionsColumn.AllowEdit = True
        colVirEuroVirGroupesFrame2GrilleVIR_REF_OPE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colVirEuroVirGroupesFrame2GrilleVIR_REF_OPE.Visible = True
        colVirEuroVirGroupesFrame2GrilleVIR_REF_OPE.VisibleIndex = 8
        colVirEuroVirGroupesFrame2GrilleVIR_REF_OPE.Width = 140
        '
        'colVirEuroVirGroupesFrame2GrilleVIR_TEL
        '
        colVirEuroVirGroupesFrame2GrilleVIR_TEL.Caption = "VIR_TEL"
        colVirEuroVirGroupesFrame2GrilleVIR_TEL.FieldName = "VIR_TEL"
        colVirEuroVirGroupesFrame2GrilleVIR_TEL.Name = "colVirEuroVirGroupesFrame2GrilleVIR_TEL"
        colVirEuroVirGroupesFrame2GrilleVIR_TEL.OptionsColumn.AllowEdit = False
        colVirEuroVirGroupesFrame2GrilleVIR_TEL.OptionsColumn.AllowFocus = False
        colVirEuroVirGroupesFrame2GrilleVIR_TEL.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirEuroVirGroupesFrame2GrilleVIR_TEL.OptionsColumn.AllowIncrementalSearch = False
        colVirEuroVirGroupesFrame2GrilleVIR_TEL.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirEuroVirGroupesFrame2GrilleVIR_TEL.OptionsColumn.AllowMove = False
        colVirEuroVirGroupesFrame2GrilleVIR_TEL.OptionsColumn.AllowSize = False
        colVirEuroVirGroupesFrame2GrilleVIR_TEL.OptionsColumn.FixedWidth = True
        colVirEuroVirGroupesFrame2GrilleVIR_TEL.OptionsColumn.ReadOnly = True
        colVirEuroVirGroupesFrame2GrilleVIR_TEL.OptionsColumn.ShowCaption = False
        colVirEuroVirGroupesFrame2GrilleVIR_TEL.OptionsColumn.ShowInCustomizationForm = False
        colVirEuroVirGroupesFrame2GrilleVIR_TEL.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colVirEuroVirGroupesFrame2GrilleVIR_TEL.Width = 49
        '
        'colVirEuroVirGroupesFrame2GrilleID_BENEF
        '
        colVirEuroVirGroupesFrame2GrilleID_BENEF.Caption = "ID_BENEF"
        colVirEuroVirGroupesFrame2GrilleID_BENEF.FieldName = "ID_BENEF"
        colVirEuroVirGroupesFrame2GrilleID_BENEF.Name = "colVirEuroVirGroupesFrame2GrilleID_BENEF"
        colVirEuroVirGroupesFrame2GrilleID_BENEF.OptionsColumn.AllowEdit = False
        colVirEuroVirGroupesFrame2GrilleID_BENEF.OptionsColumn.AllowFocus = False
        colVirEuroVirGroupesFrame2GrilleID_BENEF.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirEuroVirGroupesFrame2GrilleID_BENEF.OptionsColumn.AllowIncrementalSearch = False
        colVirEuroVirGroupesFrame2GrilleID_BENEF.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirEuroVirGroupesFrame2GrilleID_BENEF.OptionsColumn.AllowMove = False
        colVirEuroVirGroupesFrame2GrilleID_BENEF.OptionsColumn.AllowSize = False
        colVirEuroVirGroupesFrame2GrilleID_BENEF.OptionsColumn.FixedWidth = True
        colVirEuroVirGroupesFrame2GrilleID_BENEF.OptionsColumn.ReadOnly = True
        colVirEuroVirGroupesFrame2GrilleID_BENEF.OptionsColumn.ShowCaption = False
        colVirEuroVirGroupesFrame2GrilleID_BENEF.OptionsColumn.ShowInCustomizationForm = False
        colVirEuroVirGroupesFrame2GrilleID_BENEF.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        colVirEuroVirGroupesFrame2GrilleID_BENEF.Width = 49
        '
        'colVirEuroVirGroupesFrame2GrilleVIR_AD1
        '
        colVirEuroVirGroupesFrame2GrilleVIR_AD1.Caption = "VIR_AD1"
        ' The three VIR_AD columns are identical hidden text fields that differ only in field
        ' name. None sets a Width, so each keeps the default width if code shows it.
        colVirEuroVirGroupesFrame2GrilleVIR_AD1.FieldName = "VIR_AD1"
        colVirEuroVirGroupesFrame2GrilleVIR_AD1.Name = "colVirEuroVirGroupesFrame2GrilleVIR_AD1"
        colVirEuroVirGroupesFrame2GrilleVIR_AD1.OptionsColumn.AllowEdit = False
        colVirEuroVirGroupesFrame2GrilleVIR_AD1.OptionsColumn.AllowFocus = False
        colVirEuroVirGroupesFrame2GrilleVIR_AD1.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirEuroVirGroupesFrame2GrilleVIR_AD1.OptionsColumn.AllowIncrementalSearch = False
        colVirEuroVirGroupesFrame2GrilleVIR_AD1.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirEuroVirGroupesFrame2GrilleVIR_AD1.OptionsColumn.AllowMove = False
        colVirEuroVirGroupesFrame2GrilleVIR_AD1.OptionsColumn.AllowSize = False
        colVirEuroVirGroupesFrame2GrilleVIR_AD1.OptionsColumn.FixedWidth = True
        colVirEuroVirGroupesFrame2GrilleVIR_AD1.OptionsColumn.ReadOnly = True
        colVirEuroVirGroupesFrame2GrilleVIR_AD1.OptionsColumn.ShowCaption = False
        colVirEuroVirGroupesFrame2GrilleVIR_AD1.OptionsColumn.ShowInCustomizationForm = False
        colVirEuroVirGroupesFrame2GrilleVIR_AD1.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVirEuroVirGroupesFrame2GrilleVIR_AD2
        '
        colVirEuroVirGroupesFrame2GrilleVIR_AD2.Caption = "VIR_AD2"
        colVirEuroVirGroupesFrame2GrilleVIR_AD2.FieldName = "VIR_AD2"
        colVirEuroVirGroupesFrame2GrilleVIR_AD2.Name = "colVirEuroVirGroupesFrame2GrilleVIR_AD2"
        colVirEuroVirGroupesFrame2GrilleVIR_AD2.OptionsColumn.AllowEdit = False
        colVirEuroVirGroupesFrame2GrilleVIR_AD2.OptionsColumn.AllowFocus = False
        colVirEuroVirGroupesFrame2GrilleVIR_AD2.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirEuroVirGroupesFrame2GrilleVIR_AD2.OptionsColumn.AllowIncrementalSearch = False
        colVirEuroVirGroupesFrame2GrilleVIR_AD2.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirEuroVirGroupesFrame2GrilleVIR_AD2.OptionsColumn.AllowMove = False
        colVirEuroVirGroupesFrame2GrilleVIR_AD2.OptionsColumn.AllowSize = False
        colVirEuroVirGroupesFrame2GrilleVIR_AD2.OptionsColumn.FixedWidth = True
        colVirEuroVirGroupesFrame2GrilleVIR_AD2.OptionsColumn.ReadOnly = True
        colVirEuroVirGroupesFrame2GrilleVIR_AD2.OptionsColumn.ShowCaption = False
        colVirEuroVirGroupesFrame2GrilleVIR_AD2.OptionsColumn.ShowInCustomizationForm = False
        colVirEuroVirGroupesFrame2GrilleVIR_AD2.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVirEuroVirGroupesFrame2GrilleVIR_AD3
        '
        colVirEuroVirGroupesFrame2GrilleVIR_AD3.Caption = "VIR_AD3"
        colVirEuroVirGroupesFrame2GrilleVIR_AD3.FieldName = "VIR_AD3"
        colVirEuroVirGroupesFrame2GrilleVIR_AD3.Name = "colVirEuroVirGroupesFrame2GrilleVIR_AD3"
        colVirEuroVirGroupesFrame2GrilleVIR_AD3.OptionsColumn.AllowEdit = False
        colVirEuroVirGroupesFrame2GrilleVIR_AD3.OptionsColumn.AllowFocus = False
        colVirEuroVirGroupesFrame2GrilleVIR_AD3.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirEuroVirGroupesFrame2GrilleVIR_AD3.OptionsColumn.AllowIncrementalSearch = False
        colVirEuroVirGroupesFrame2GrilleVIR_AD3.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirEuroVirGroupesFrame2GrilleVIR_AD3.OptionsColumn.AllowMove = False
        colVirEuroVirGroupesFrame2GrilleVIR_AD3.OptionsColumn.AllowSize = False
        colVirEuroVirGroupesFrame2GrilleVIR_AD3.OptionsColumn.FixedWidth = True
        colVirEuroVirGroupesFrame2GrilleVIR_AD3.OptionsColumn.ReadOnly = True
        colVirEuroVirGroupesFrame2GrilleVIR_AD3.OptionsColumn.ShowCaption = False
        colVirEuroVirGroupesFrame2GrilleVIR_AD3.OptionsColumn.ShowInCustomizationForm = False
        colVirEuroVirGroupesFrame2GrilleVIR_AD3.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVirEuroVirGroupesFrame2GrilleSOC_CODE
        '
        colVirEuroVirGroupesFrame2GrilleSOC_CODE.Caption = "SOC_CODE"
        ' SOC_CODE and DOB_CODE are declared Integer, so if they are shown or sorted they order
        ' numerically (2 before 10), unlike the String columns.
        colVirEuroVirGroupesFrame2GrilleSOC_CODE.FieldName = "SOC_CODE"
        colVirEuroVirGroupesFrame2GrilleSOC_CODE.Name = "colVirEuroVirGroupesFrame2GrilleSOC_CODE"
        colVirEuroVirGroupesFrame2GrilleSOC_CODE.OptionsColumn.AllowEdit = False
        colVirEuroVirGroupesFrame2GrilleSOC_CODE.OptionsColumn.AllowFocus = False
        colVirEuroVirGroupesFrame2GrilleSOC_CODE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirEuroVirGroupesFrame2GrilleSOC_CODE.OptionsColumn.AllowIncrementalSearch = False
        colVirEuroVirGroupesFrame2GrilleSOC_CODE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirEuroVirGroupesFrame2GrilleSOC_CODE.OptionsColumn.AllowMove = False
        colVirEuroVirGroupesFrame2GrilleSOC_CODE.OptionsColumn.AllowSize = False
        colVirEuroVirGroupesFrame2GrilleSOC_CODE.OptionsColumn.FixedWidth = True
        colVirEuroVirGroupesFrame2GrilleSOC_CODE.OptionsColumn.ReadOnly = True
        colVirEuroVirGroupesFrame2GrilleSOC_CODE.OptionsColumn.ShowCaption = False
        colVirEuroVirGroupesFrame2GrilleSOC_CODE.OptionsColumn.ShowInCustomizationForm = False
        colVirEuroVirGroupesFrame2GrilleSOC_CODE.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        colVirEuroVirGroupesFrame2GrilleSOC_CODE.Width = 49
        '
        'colVirEuroVirGroupesFrame2GrilleDOB_CODE
        '
        colVirEuroVirGroupesFrame2GrilleDOB_CODE.Caption = "DOB_CODE"
        colVirEuroVirGroupesFrame2GrilleDOB_CODE.FieldName = "DOB_CODE"
        colVirEuroVirGroupesFrame2GrilleDOB_CODE.Name = "colVirEuroVirGroupesFrame2GrilleDOB_CODE"
        colVirEuroVirGroupesFrame2GrilleDOB_CODE.OptionsColumn.AllowEdit = False
        colVirEuroVirGroupesFrame2GrilleDOB_CODE.OptionsColumn.AllowFocus = False
        colVirEuroVirGroupesFrame2GrilleDOB_CODE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirEuroVirGroupesFrame2GrilleDOB_CODE.OptionsColumn.AllowIncrementalSearch = False
        colVirEuroVirGroupesFrame2GrilleDOB_CODE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirEuroVirGroupesFrame2GrilleDOB_CODE.OptionsColumn.AllowMove = False
        colVirEuroVirGroupesFrame2GrilleDOB_CODE.OptionsColumn.AllowSize = False
        colVirEuroVirGroupesFrame2GrilleDOB_CODE.OptionsColumn.FixedWidth = True
        colVirEuroVirGroupesFrame2GrilleDOB_CODE.OptionsColumn.ReadOnly = True
        colVirEuroVirGroupesFrame2GrilleDOB_CODE.OptionsColumn.ShowCaption = False
        colVirEuroVirGroupesFrame2GrilleDOB_CODE.OptionsColumn.ShowInCustomizationForm = False
        colVirEuroVirGroupesFrame2GrilleDOB_CODE.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        colVirEuroVirGroupesFrame2GrilleDOB_CODE.Width = 49
        '
        'colVirEuroVirGroupesFrame2GrilleVIR_MAIL
        '
        colVirEuroVirGroupesFrame2GrilleVIR_MAIL.Caption = "VIR_MAIL"
        colVirEuroVirGroupesFrame2GrilleVIR_MAIL.FieldName = "VIR_MAIL"
        colVirEuroVirGroupesFrame2GrilleVIR_MAIL.Name = "colVirEuroVirGroupesFrame2GrilleVIR_MAIL"
        colVirEuroVirGroupesFrame2GrilleVIR_MAIL.OptionsColumn.AllowEdit = False
        colVirEuroVirGroupesFrame2GrilleVIR_MAIL.OptionsColumn.AllowFocus = False
        colVirEuroVirGroupesFrame2GrilleVIR_MAIL.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirEuroVirGroupesFrame2GrilleVIR_MAIL.OptionsColumn.AllowIncrementalSearch = False
        colVirEuroVirGroupesFrame2GrilleVIR_MAIL.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirEuroVirGroupesFrame2GrilleVIR_MAIL.OptionsColumn.AllowMove = False
        colVirEuroVirGroupesFrame2GrilleVIR_MAIL.OptionsColumn.AllowSize = False
        colVirEuroVirGroupesFrame2GrilleVIR_MAIL.OptionsColumn.FixedWidth = True
        colVirEuroVirGroupesFrame2GrilleVIR_MAIL.OptionsColumn.ReadOnly = True
        colVirEuroVirGroupesFrame2GrilleVIR_MAIL.OptionsColumn.ShowCaption = False
        colVirEuroVirGroupesFrame2GrilleVIR_MAIL.OptionsColumn.ShowInCustomizationForm = False
        colVirEuroVirGroupesFrame2GrilleVIR_MAIL.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colVirEuroVirGroupesFrame2GrilleVIR_MAIL.Width = 64
        '
        'colVirEuroVirGroupesFrame2GrilleVIR_BQE_NOM
        '
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_NOM.Caption = "Banque"
        ' VIR_BQE_NOM, captioned Banque, is the only bank column made visible; the bank address,
        ' BIC and bank country columns below stay hidden.
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_NOM.FieldName = "VIR_BQE_NOM"
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_NOM.MinWidth = 65
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_NOM.Name = "colVirEuroVirGroupesFrame2GrilleVIR_BQE_NOM"
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_NOM.OptionsColumn.AllowEdit = False
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_NOM.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_NOM.Visible = True
        ' VisibleIndex 3 places the bank name right after the beneficiary name, although this
        ' column is declared much later in the column list.
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_NOM.VisibleIndex = 3
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_NOM.Width = 96
        '
        'colVirEuroVirGroupesFrame2GrilleVIR_BQE_AD1
        '
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_AD1.Caption = "VIR_BQE_AD1"
        ' The three VIR_BQE_AD columns repeat the hidden-column block and, with no Width set, keep
        ' the default width if shown.
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_AD1.FieldName = "VIR_BQE_AD1"
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_AD1.Name = "colVirEuroVirGroupesFrame2GrilleVIR_BQE_AD1"
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_AD1.OptionsColumn.AllowEdit = False
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_AD1.OptionsColumn.AllowFocus = False
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_AD1.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_AD1.OptionsColumn.AllowIncrementalSearch = False
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_AD1.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_AD1.OptionsColumn.AllowMove = False
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_AD1.OptionsColumn.AllowSize = False
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_AD1.OptionsColumn.FixedWidth = True
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_AD1.OptionsColumn.ReadOnly = True
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_AD1.OptionsColumn.ShowCaption = False
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_AD1.OptionsColumn.ShowInCustomizationForm = False
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_AD1.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVirEuroVirGroupesFrame2GrilleVIR_BQE_AD2
        '
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_AD2.Caption = "VIR_BQE_AD2"
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_AD2.FieldName = "VIR_BQE_AD2"
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_AD2.Name = "colVirEuroVirGroupesFrame2GrilleVIR_BQE_AD2"
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_AD2.OptionsColumn.AllowEdit = False
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_AD2.OptionsColumn.AllowFocus = False
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_AD2.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_AD2.OptionsColumn.AllowIncrementalSearch = False
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_AD2.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_AD2.OptionsColumn.AllowMove = False
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_AD2.OptionsColumn.AllowSize = False
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_AD2.OptionsColumn.FixedWidth = True
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_AD2.OptionsColumn.ReadOnly = True
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_AD2.OptionsColumn.ShowCaption = False
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_AD2.OptionsColumn.ShowInCustomizationForm = False
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_AD2.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVirEuroVirGroupesFrame2GrilleVIR_BQE_AD3
        '
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_AD3.Caption = "VIR_BQE_AD3"
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_AD3.FieldName = "VIR_BQE_AD3"
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_AD3.Name = "colVirEuroVirGroupesFrame2GrilleVIR_BQE_AD3"
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_AD3.OptionsColumn.AllowEdit = False
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_AD3.OptionsColumn.AllowFocus = False
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_AD3.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_AD3.OptionsColumn.AllowIncrementalSearch = False
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_AD3.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_AD3.OptionsColumn.AllowMove = False
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_AD3.OptionsColumn.AllowSize = False
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_AD3.OptionsColumn.FixedWidth = True
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_AD3.OptionsColumn.ReadOnly = True
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_AD3.OptionsColumn.ShowCaption = False
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_AD3.OptionsColumn.ShowInCustomizationForm = False
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_AD3.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVirEuroVirGroupesFrame2GrilleVIR_BQE_BIC
        '
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_BIC.Caption = "VIR_BQE_BIC"
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_BIC.FieldName = "VIR_BQE_BIC"
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_BIC.Name = "colVirEuroVirGroupesFrame2GrilleVIR_BQE_BIC"
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_BIC.OptionsColumn.AllowEdit = False
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_BIC.OptionsColumn.AllowFocus = False
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_BIC.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_BIC.OptionsColumn.AllowIncrementalSearch = False
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_BIC.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_BIC.OptionsColumn.AllowMove = False
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_BIC.OptionsColumn.AllowSize = False
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_BIC.OptionsColumn.FixedWidth = True
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_BIC.OptionsColumn.ReadOnly = True
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_BIC.OptionsColumn.ShowCaption = False
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_BIC.OptionsColumn.ShowInCustomizationForm = False
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_BIC.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVirEuroVirGroupesFrame2GrilleVIR_BQE_CODEPAYS
        '
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_CODEPAYS.Caption = "VIR_BQE_CODEPAYS"
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_CODEPAYS.FieldName = "VIR_BQE_CODEPAYS"
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_CODEPAYS.Name = "colVirEuroVirGroupesFrame2GrilleVIR_BQE_CODEPAYS"
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_CODEPAYS.OptionsColumn.AllowEdit = False
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_CODEPAYS.OptionsColumn.AllowFocus = False
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_CODEPAYS.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_CODEPAYS.OptionsColumn.AllowIncrementalSearch = False
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_CODEPAYS.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_CODEPAYS.OptionsColumn.AllowMove = False
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_CODEPAYS.OptionsColumn.AllowSize = False
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_CODEPAYS.OptionsColumn.FixedWidth = True
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_CODEPAYS.OptionsColumn.ReadOnly = True
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_CODEPAYS.OptionsColumn.ShowCaption = False
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_CODEPAYS.OptionsColumn.ShowInCustomizationForm = False
        colVirEuroVirGroupesFrame2GrilleVIR_BQE_CODEPAYS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVirEuroVirGroupesFrame2GrilleVIR_IDNAT
        '
        colVirEuroVirGroupesFrame2GrilleVIR_IDNAT.Caption = "VIR_IDNAT"
        colVirEuroVirGroupesFrame2GrilleVIR_IDNAT.FieldName = "VIR_IDNAT"
        colVirEuroVirGroupesFrame2GrilleVIR_IDNAT.Name = "colVirEuroVirGroupesFrame2GrilleVIR_IDNAT"
        colVirEuroVirGroupesFrame2GrilleVIR_IDNAT.OptionsColumn.AllowEdit = False
        colVirEuroVirGroupesFrame2GrilleVIR_IDNAT.OptionsColumn.AllowFocus = False
        colVirEuroVirGroupesFrame2GrilleVIR_IDNAT.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirEuroVirGroupesFrame2GrilleVIR_IDNAT.OptionsColumn.AllowIncrementalSearch = False
        colVirEuroVirGroupesFrame2GrilleVIR_IDNAT.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirEuroVirGroupesFrame2GrilleVIR_IDNAT.OptionsColumn.AllowMove = False
        colVirEuroVirGroupesFrame2GrilleVIR_IDNAT.OptionsColumn.AllowSize = False
        colVirEuroVirGroupesFrame2GrilleVIR_IDNAT.OptionsColumn.FixedWidth = True
        colVirEuroVirGroupesFrame2GrilleVIR_IDNAT.OptionsColumn.ReadOnly = True
        colVirEuroVirGroupesFrame2GrilleVIR_IDNAT.OptionsColumn.ShowCaption = False
        colVirEuroVirGroupesFrame2GrilleVIR_IDNAT.OptionsColumn.ShowInCustomizationForm = False
        colVirEuroVirGroupesFrame2GrilleVIR_IDNAT.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVirEuroVirGroupesFrame2GrilleVIR_BENEF_CODEPAYS
        '
        colVirEuroVirGroupesFrame2GrilleVIR_BENEF_CODEPAYS.Caption = "VIR_BENEF_CODEPAYS"
        colVirEuroVirGroupesFrame2GrilleVIR_BENEF_CODEPAYS.FieldName = "VIR_BENEF_CODEPAYS"
        colVirEuroVirGroupesFrame2GrilleVIR_BENEF_CODEPAYS.Name = "colVirEuroVirGroupesFrame2GrilleVIR_BENEF_CODEPAYS"
        colVirEuroVirGroupesFrame2GrilleVIR_BENEF_CODEPAYS.OptionsColumn.AllowEdit = False
        colVirEuroVirGroupesFrame2GrilleVIR_BENEF_CODEPAYS.OptionsColumn.AllowFocus = False
        colVirEuroVirGroupesFrame2GrilleVIR_BENEF_CODEPAYS.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirEuroVirGroupesFrame2GrilleVIR_BENEF_CODEPAYS.OptionsColumn.AllowIncrementalSearch = False
        colVirEuroVirGroupesFrame2GrilleVIR_BENEF_CODEPAYS.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirEuroVirGroupesFrame2GrilleVIR_BENEF_CODEPAYS.OptionsColumn.AllowMove = False
        colVirEuroVirGroupesFrame2GrilleVIR_BENEF_CODEPAYS.OptionsColumn.AllowSize = False
        colVirEuroVirGroupesFrame2GrilleVIR_BENEF_CODEPAYS.OptionsColumn.FixedWidth = True
        colVirEuroVirGroupesFrame2GrilleVIR_BENEF_CODEPAYS.OptionsColumn.ReadOnly = True
        colVirEuroVirGroupesFrame2GrilleVIR_BENEF_CODEPAYS.OptionsColumn.ShowCaption = False
        colVirEuroVirGroupesFrame2GrilleVIR_BENEF_CODEPAYS.OptionsColumn.ShowInCustomizationForm = False
        colVirEuroVirGroupesFrame2GrilleVIR_BENEF_CODEPAYS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVirEuroVirGroupesFrame2GrilleVIR_MOTIF1
        '
        colVirEuroVirGroupesFrame2GrilleVIR_MOTIF1.Caption = "VIR_MOTIF1"
        ' The four VIR_MOTIF columns are hidden text fields with identical settings, differing
        ' only in field name and object name.
        colVirEuroVirGroupesFrame2GrilleVIR_MOTIF1.FieldName = "VIR_MOTIF1"
        colVirEuroVirGroupesFrame2GrilleVIR_MOTIF1.Name = "colVirEuroVirGroupesFrame2GrilleVIR_MOTIF1"
        colVirEuroVirGroupesFrame2GrilleVIR_MOTIF1.OptionsColumn.AllowEdit = False
        colVirEuroVirGroupesFrame2GrilleVIR_MOTIF1.OptionsColumn.AllowFocus = False
        colVirEuroVirGroupesFrame2GrilleVIR_MOTIF1.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirEuroVirGroupesFrame2GrilleVIR_MOTIF1.OptionsColumn.AllowIncrementalSearch = False
        colVirEuroVirGroupesFrame2GrilleVIR_MOTIF1.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirEuroVirGroupesFrame2GrilleVIR_MOTIF1.OptionsColumn.AllowMove = False
        colVirEuroVirGroupesFrame2GrilleVIR_MOTIF1.OptionsColumn.AllowSize = False
        colVirEuroVirGroupesFrame2GrilleVIR_MOTIF1.OptionsColumn.FixedWidth = True
        colVirEuroVirGroupesFrame2GrilleVIR_MOTIF1.OptionsColumn.ReadOnly = True
        colVirEuroVirGroupesFrame2GrilleVIR_MOTIF1.OptionsColumn.ShowCaption = False
        colVirEuroVirGroupesFrame2GrilleVIR_MOTIF1.OptionsColumn.ShowInCustomizationForm = False
        colVirEuroVirGroupesFrame2GrilleVIR_MOTIF1.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVirEuroVirGroupesFrame2GrilleVIR_MOTIF2
        '
        colVirEuroVirGroupesFrame2GrilleVIR_MOTIF2.Caption = "VIR_MOTIF2"
        colVirEuroVirGroupesFrame2GrilleVIR_MOTIF2.FieldName = "VIR_MOTIF2"
        colVirEuroVirGroupesFrame2GrilleVIR_MOTIF2.Name = "colVirEuroVirGroupesFrame2GrilleVIR_MOTIF2"
        colVirEuroVirGroupesFrame2GrilleVIR_MOTIF2.OptionsColumn.AllowEdit = False
        colVirEuroVirGroupesFrame2GrilleVIR_MOTIF2.OptionsColumn.AllowFocus = False
        colVirEuroVirGroupesFrame2GrilleVIR_MOTIF2.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirEuroVirGroupesFrame2GrilleVIR_MOTIF2.OptionsColumn.AllowIncrementalSearch = False
        colVirEuroVirGroupesFrame2GrilleVIR_MOTIF2.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirEuroVirGroupesFrame2GrilleVIR_MOTIF2.OptionsColumn.AllowMove = False
        colVirEuroVirGroupesFrame2GrilleVIR_MOTIF2.OptionsColumn.AllowSize = False
        colVirEuroVirGroupesFrame2GrilleVIR_MOTIF2.OptionsColumn.FixedWidth = True
        colVirEuroVirGroupesFrame2GrilleVIR_MOTIF2.OptionsColumn.ReadOnly = True
        colVirEuroVirGroupesFrame2GrilleVIR_MOTIF2.OptionsColumn.ShowCaption = False
        colVirEuroVirGroupesFrame2GrilleVIR_MOTIF2.OptionsColumn.ShowInCustomizationForm = False
        colVirEuroVirGroupesFrame2GrilleVIR_MOTIF2.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVirEuroVirGroupesFrame2GrilleVIR_MOTIF3
        '
        colVirEuroVirGroupesFrame2GrilleVIR_MOTIF3.Caption = "VIR_MOTIF3"
        colVirEuroVirGroupesFrame2GrilleVIR_MOTIF3.FieldName = "VIR_MOTIF3"
        colVirEuroVirGroupesFrame2GrilleVIR_MOTIF3.Name = "colVirEuroVirGroupesFrame2GrilleVIR_MOTIF3"
        colVirEuroVirGroupesFrame2GrilleVIR_MOTIF3.OptionsColumn.AllowEdit = False
        colVirEuroVirGroupesFrame2GrilleVIR_MOTIF3.OptionsColumn.AllowFocus = False
        colVirEuroVirGroupesFrame2GrilleVIR_MOTIF3.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirEuroVirGroupesFrame2GrilleVIR_MOTIF3.OptionsColumn.AllowIncrementalSearch = False
        colVirEuroVirGroupesFrame2GrilleVIR_MOTIF3.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirEuroVirGroupesFrame2GrilleVIR_MOTIF3.OptionsColumn.AllowMove = False
        colVirEuroVirGroupesFrame2GrilleVIR_MOTIF3.OptionsColumn.AllowSize = False
        colVirEuroVirGroupesFrame2GrilleVIR_MOTIF3.OptionsColumn.FixedWidth = True
        colVirEuroVirGroupesFrame2GrilleVIR_MOTIF3.OptionsColumn.ReadOnly = True
        colVirEuroVirGroupesFrame2GrilleVIR_MOTIF3.OptionsColumn.ShowCaption = False
        colVirEuroVirGroupesFrame2GrilleVIR_MOTIF3.OptionsColumn.ShowInCustomizationForm = False
        colVirEuroVirGroupesFrame2GrilleVIR_MOTIF3.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVirEuroVirGroupesFrame2GrilleVIR_MOTIF4
        '
        colVirEuroVirGroupesFrame2GrilleVIR_MOTIF4.Caption = "VIR_MOTIF4"
        colVirEuroVirGroupesFrame2GrilleVIR_MOTIF4.FieldName = "VIR_MOTIF4"
        colVirEuroVirGroupesFrame2GrilleVIR_MOTIF4.Name = "colVirEuroVirGroupesFrame2GrilleVIR_MOTIF4"
        colVirEuroVirGroupesFrame2GrilleVIR_MOTIF4.OptionsColumn.AllowEdit = False
        colVirEuroVirGroupesFrame2GrilleVIR_MOTIF4.OptionsColumn.AllowFocus = False
        colVirEuroVirGroupesFrame2GrilleVIR_MOTIF4.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirEuroVirGroupesFrame2GrilleVIR_MOTIF4.OptionsColumn.AllowIncrementalSearch = False
        colVirEuroVirGroupesFrame2GrilleVIR_MOTIF4.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirEuroVirGroupesFrame2GrilleVIR_MOTIF4.OptionsColumn.AllowMove = False
        colVirEuroVirGroupesFrame2GrilleVIR_MOTIF4.OptionsColumn.AllowSize = False
        colVirEuroVirGroupesFrame2GrilleVIR_MOTIF4.OptionsColumn.FixedWidth = True
        colVirEuroVirGroupesFrame2GrilleVIR_MOTIF4.OptionsColumn.ReadOnly = True
        colVirEuroVirGroupesFrame2GrilleVIR_MOTIF4.OptionsColumn.ShowCaption = False
        colVirEuroVirGroupesFrame2GrilleVIR_MOTIF4.OptionsColumn.ShowInCustomizationForm = False
        colVirEuroVirGroupesFrame2GrilleVIR_MOTIF4.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVirEuroVirGroupesFrame2GrilleVIR_CODEPAYS_BDF
        '
        colVirEuroVirGroupesFrame2GrilleVIR_CODEPAYS_BDF.Caption = "Code pays"
        ' Shown as Code pays, with MinWidth and Width both at 80; since AllowSize is left at its
        ' default, the user can widen this column but not narrow it.
        colVirEuroVirGroupesFrame2GrilleVIR_CODEPAYS_BDF.FieldName = "VIR_CODEPAYS_BDF"
        colVirEuroVirGroupesFrame2GrilleVIR_CODEPAYS_BDF.MinWidth = 80
        colVirEuroVirGroupesFrame2GrilleVIR_CODEPAYS_BDF.Name = "colVirEuroVirGroupesFrame2GrilleVIR_CODEPAYS_BDF"
        colVirEuroVirGroupesFrame2GrilleVIR_CODEPAYS_BDF.OptionsColumn.AllowEdit = False
        colVirEuroVirGroupesFrame2GrilleVIR_CODEPAYS_BDF.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirEuroVirGroupesFrame2GrilleVIR_CODEPAYS_BDF.OptionsColumn.ReadOnly = True
        colVirEuroVirGroupesFrame2GrilleVIR_CODEPAYS_BDF.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colVirEuroVirGroupesFrame2GrilleVIR_CODEPAYS_BDF.Visible = True
        ' VisibleIndex 4 places the country code between Banque and the amount column.
        colVirEuroVirGroupesFrame2GrilleVIR_CODEPAYS_BDF.VisibleIndex = 4
        colVirEuroVirGroupesFrame2GrilleVIR_CODEPAYS_BDF.Width = 80
        '
        'colVirEuroVirGroupesFrame2GrilleVIR_EXECUTION
        '
        colVirEuroVirGroupesFrame2GrilleVIR_EXECUTION.Caption = "Exécution"
        ' Format "d" with the DateTime type shows the current culture's short date pattern with no
        ' time part. The column is hidden, so this applies only if code shows it.
        colVirEuroVirGroupesFrame2GrilleVIR_EXECUTION.DisplayFormat.FormatString = "d"
        colVirEuroVirGroupesFrame2GrilleVIR_EXECUTION.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colVirEuroVirGroupesFrame2GrilleVIR_EXECUTION.FieldName = "VIR_EXECUTION"
        colVirEuroVirGroupesFrame2GrilleVIR_EXECUTION.Name = "colVirEuroVirGroupesFrame2GrilleVIR_EXECUTION"
        colVirEuroVirGroupesFrame2GrilleVIR_EXECUTION.OptionsColumn.AllowEdit = False
        colVirEuroVirGroupesFrame2GrilleVIR_EXECUTION.OptionsColumn.AllowFocus = False
        colVirEuroVirGroupesFrame2GrilleVIR_EXECUTION.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirEuroVirGroupesFrame2GrilleVIR_EXECUTION.OptionsColumn.AllowIncrementalSearch = False
        colVirEuroVirGroupesFrame2GrilleVIR_EXECUTION.OptionsColumn.AllowMove = False
        colVirEuroVirGroupesFrame2GrilleVIR_EXECUTION.OptionsColumn.AllowSize = False
        colVirEuroVirGroupesFrame2GrilleVIR_EXECUTION.OptionsColumn.FixedWidth = True
        colVirEuroVirGroupesFrame2GrilleVIR_EXECUTION.OptionsColumn.ReadOnly = True
        colVirEuroVirGroupesFrame2GrilleVIR_EXECUTION.OptionsColumn.ShowCaption = False
        colVirEuroVirGroupesFrame2GrilleVIR_EXECUTION.OptionsColumn.ShowInCustomizationForm = False
        ' DateTime typing makes any sort on this column chronological rather than textual.
        colVirEuroVirGroupesFrame2GrilleVIR_EXECUTION.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colVirEuroVirGroupesFrame2GrilleVIR_EXECUTION.Width = 62
        '
        'colVirEuroVirGroupesFrame2GrilleVIR_ECO
        '
        colVirEuroVirGroupesFrame2GrilleVIR_ECO.Caption = "VIR_ECO"
        colVirEuroVirGroupesFrame2GrilleVIR_ECO.FieldName = "VIR_ECO"
        colVirEuroVirGroupesFrame2GrilleVIR_ECO.Name = "colVirEuroVirGroupesFrame2GrilleVIR_ECO"
        colVirEuroVirGroupesFrame2GrilleVIR_ECO.OptionsColumn.AllowEdit = False
        colVirEuroVirGroupesFrame2GrilleVIR_ECO.OptionsColumn.AllowFocus = False
        colVirEuroVirGroupesFrame2GrilleVIR_ECO.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirEuroVirGroupesFrame2GrilleVIR_ECO.OptionsColumn.AllowIncrementalSearch = False
        colVirEuroVirGroupesFrame2GrilleVIR_ECO.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirEuroVirGroupesFrame2GrilleVIR_ECO.OptionsColumn.AllowMove = False
        colVirEuroVirGroupesFrame2GrilleVIR_ECO.OptionsColumn.AllowSize = False
        colVirEuroVirGroupesFrame2GrilleVIR_ECO.OptionsColumn.FixedWidth = True
        colVirEuroVirGroupesFrame2GrilleVIR_ECO.OptionsColumn.ReadOnly = True
        colVirEuroVirGroupesFrame2GrilleVIR_ECO.OptionsColumn.ShowCaption = False
        colVirEuroVirGroupesFrame2GrilleVIR_ECO.OptionsColumn.ShowInCustomizationForm = False
        colVirEuroVirGroupesFrame2GrilleVIR_ECO.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVirEuroVirGroupesFrame2GrilleVIR_MODE_REG
        '
        colVirEuroVirGroupesFrame2GrilleVIR_MODE_REG.Caption = "VIR_MODE_REG"
        colVirEuroVirGroupesFrame2GrilleVIR_MODE_REG.FieldName = "VIR_MODE_REG"
        colVirEuroVirGroupesFrame2GrilleVIR_MODE_REG.Name = "colVirEuroVirGroupesFrame2GrilleVIR_MODE_REG"
        colVirEuroVirGroupesFrame2GrilleVIR_MODE_REG.OptionsColumn.AllowEdit = False
        colVirEuroVirGroupesFrame2GrilleVIR_MODE_REG.OptionsColumn.AllowFocus = False
        colVirEuroVirGroupesFrame2GrilleVIR_MODE_REG.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirEuroVirGroupesFrame2GrilleVIR_MODE_REG.OptionsColumn.AllowIncrementalSearch = False
        colVirEuroVirGroupesFrame2GrilleVIR_MODE_REG.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirEuroVirGroupesFrame2GrilleVIR_MODE_REG.OptionsColumn.AllowMove = False
        colVirEuroVirGroupesFrame2GrilleVIR_MODE_REG.OptionsColumn.AllowSize = False
        colVirEuroVirGroupesFrame2GrilleVIR_MODE_REG.OptionsColumn.FixedWidth = True
        colVirEuroVirGroupesFrame2GrilleVIR_MODE_REG.OptionsColumn.ReadOnly = True
        colVirEuroVirGroupesFrame2GrilleVIR_MODE_REG.OptionsColumn.ShowCaption = False
        colVirEuroVirGroupesFrame2GrilleVIR_MODE_REG.OptionsColumn.ShowInCustomizationForm = False
        colVirEuroVirGroupesFrame2GrilleVIR_MODE_REG.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVirEuroVirGroupesFrame2GrilleVIR_FRAIS
        '
        colVirEuroVirGroupesFrame2GrilleVIR_FRAIS.Caption = "VIR_FRAIS"
        colVirEuroVirGroupesFrame2GrilleVIR_FRAIS.FieldName = "VIR_FRAIS"
        colVirEuroVirGroupesFrame2GrilleVIR_FRAIS.Name = "colVirEuroVirGroupesFrame2GrilleVIR_FRAIS"
        colVirEuroVirGroupesFrame2GrilleVIR_FRAIS.OptionsColumn.AllowEdit = False
        colVirEuroVirGroupesFrame2GrilleVIR_FRAIS.OptionsColumn.AllowFocus = False
        colVirEuroVirGroupesFrame2GrilleVIR_FRAIS.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirEuroVirGroupesFrame2GrilleVIR_FRAIS.OptionsColumn.AllowIncrementalSearch = False
        colVirEuroVirGroupesFrame2GrilleVIR_FRAIS.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirEuroVirGroupesFrame2GrilleVIR_FRAIS.OptionsColumn.AllowMove = False
        colVirEuroVirGroupesFrame2GrilleVIR_FRAIS.OptionsColumn.AllowSize = False
        colVirEuroVirGroupesFrame2GrilleVIR_FRAIS.OptionsColumn.FixedWidth = True
        colVirEuroVirGroupesFrame2GrilleVIR_FRAIS.OptionsColumn.ReadOnly = True
        colVirEuroVirGroupesFrame2GrilleVIR_FRAIS.OptionsColumn.ShowCaption = False
        colVirEuroVirGroupesFrame2GrilleVIR_FRAIS.OptionsColumn.ShowInCustomizationForm = False
        colVirEuroVirGroupesFrame2GrilleVIR_FRAIS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVirEuroVirGroupesFrame2GrilleVIR_IBAN_FORMAT
        '
        colVirEuroVirGroupesFrame2GrilleVIR_IBAN_FORMAT.Caption = "VIR_IBAN_FORMAT"
        colVirEuroVirGroupesFrame2GrilleVIR_IBAN_FORMAT.FieldName = "VIR_IBAN_FORMAT"
        colVirEuroVirGroupesFrame2GrilleVIR_IBAN_FORMAT.Name = "colVirEuroVirGroupesFrame2GrilleVIR_IBAN_FORMAT"
        colVirEuroVirGroupesFrame2GrilleVIR_IBAN_FORMAT.OptionsColumn.AllowEdit = False
        colVirEuroVirGroupesFrame2GrilleVIR_IBAN_FORMAT.OptionsColumn.AllowFocus = False
        colVirEuroVirGroupesFrame2GrilleVIR_IBAN_FORMAT.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirEuroVirGroupesFrame2GrilleVIR_IBAN_FORMAT.OptionsColumn.AllowIncrementalSearch = False
        colVirEuroVirGroupesFrame2GrilleVIR_IBAN_FORMAT.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirEuroVirGroupesFrame2GrilleVIR_IBAN_FORMAT.OptionsColumn.AllowMove = False
        colVirEuroVirGroupesFrame2GrilleVIR_IBAN_FORMAT.OptionsColumn.AllowSize = False
        colVirEuroVirGroupesFrame2GrilleVIR_IBAN_FORMAT.OptionsColumn.FixedWidth = True
        colVirEuroVirGroupesFrame2GrilleVIR_IBAN_FORMAT.OptionsColumn.ReadOnly = True
        colVirEuroVirGroupesFrame2GrilleVIR_IBAN_FORMAT.OptionsColumn.ShowCaption = False
        colVirEuroVirGroupesFrame2GrilleVIR_IBAN_FORMAT.OptionsColumn.ShowInCustomizationForm = False
        colVirEuroVirGroupesFrame2GrilleVIR_IBAN_FORMAT.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVirEuroVirGroupesFrame2GrilleID_BANQUE
        '
        colVirEuroVirGroupesFrame2GrilleID_BANQUE.Caption = "ID_BANQUE"
        ' ID_BANQUE, like ID_BENEF, is an Integer column kept hidden, so its per-row values are
        ' held in the view without ever being displayed by this procedure.
        colVirEuroVirGroupesFrame2GrilleID_BANQUE.FieldName = "ID_BANQUE"
        colVirEuroVirGroupesFrame2GrilleID_BANQUE.Name = "colVirEuroVirGroupesFrame2GrilleID_BANQUE"
        colVirEuroVirGroupesFrame2GrilleID_BANQUE.OptionsColumn.AllowEdit = False
        colVirEuroVirGroupesFrame2GrilleID_BANQUE.OptionsColumn.AllowFocus = False
        colVirEuroVirGroupesFrame2GrilleID_BANQUE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirEuroVirGroupesFrame2GrilleID_BANQUE.OptionsColumn.AllowIncrementalSearch = False
        colVirEuroVirGroupesFrame2GrilleID_BANQUE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirEuroVirGroupesFrame2GrilleID_BANQUE.OptionsColumn.AllowMove = False
        colVirEuroVirGroupesFrame2GrilleID_BANQUE.OptionsColumn.AllowSize = False
        colVirEuroVirGroupesFrame2GrilleID_BANQUE.OptionsColumn.FixedWidth = True
        colVirEuroVirGroupesFrame2GrilleID_BANQUE.OptionsColumn.ReadOnly = True
        colVirEuroVirGroupesFrame2GrilleID_BANQUE.OptionsColumn.ShowCaption = False
        colVirEuroVirGroupesFrame2GrilleID_BANQUE.OptionsColumn.ShowInCustomizationForm = False
        colVirEuroVirGroupesFrame2GrilleID_BANQUE.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        '
        'RITEVirEuroGroupesFrame2GrilleVIR_REF_OPE
        '
        RITEVirEuroGroupesFrame2GrilleVIR_REF_OPE.AutoHeight = False
        ' With the RegEx mask type, the EditMask is a regular expression that typed text must
        ' follow. That expression is produced by setEditMask from the "CFONB" argument and the
        ' length.
        RITEVirEuroGroupesFrame2GrilleVIR_REF_OPE.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        RITEVirEuroGroupesFrame2GrilleVIR_REF_OPE.Name = "RITEVirEuroGroupesFrame2GrilleVIR_REF_OPE"
        ' MaxLength 16 is set before the mask because the next line reads it, and no reference
        ' longer than 16 characters can be typed.
        RITEVirEuroGroupesFrame2GrilleVIR_REF_OPE.MaxLength = 16
        RITEVirEuroGroupesFrame2GrilleVIR_REF_OPE.Mask.EditMask = setEditMask("CFONB", RITEVirEuroGroupesFrame2GrilleVIR_REF_OPE.MaxLength)
        '
        'kpFrame2_35
        '
        gfrmMainForm.kpFrame2_35.Controls.Add(gcFrame2VirEuroVirGroupes)
        ' These EndInit calls mirror the BeginInit calls at the top, one per component, and apply
        ' the deferred settings such as MainView, the column list, the repository editors and the
        ' initial sort.
        CType(gcFrame2VirEuroVirGroupes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame2VirEuroVirGroupes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RIICBVirEuroVirGroupesFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RITEVirEuroGroupesFrame2GrilleVIR_MONTANT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RITEVirEuroGroupesFrame2GrilleVIR_REF_OPE, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) carries out the pending layout at once. That is when Dock Fill sizes
        ' the grid to the panel and column auto-width spreads the 1000 pixels of declared visible
        ' widths across the width the view actually gets.
        gfrmMainForm.kpFrame2_35.ResumeLayout(True)

    End Sub 'CreerGrilleVIREUR_VIREMENTS_GROUPES

End Module 'DataGrid1
