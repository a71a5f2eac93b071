' Builds, at run time, the portfolio grid shown in the kpFrame2_SDD6 panel of the main form: one
' DevExpress GridControl with a single GridView, thirty columns and the in-cell editors that paint
' the status icon and take the amount, operation reference and motif. The routine first creates
' every object into variables declared outside it, then opens ISupportInitialize batches, sets the
' grid, view, column and editor properties, adds the grid to the panel, and closes the batches
' before resuming the panel's layout. Only three columns accept edits: the amount, the operation
' reference and the motif. Every other column is read-only, and most of them are hidden but still
' present in the view, so row values can be read by field name. The image collection, the context
' menu and the host panel all come from gfrmMainForm, so the main form and those members must
' exist before this runs.
Imports DevExpress.XtraGrid

''' <summary>
''' A standard module, so CreerGrilleSDD_GROUPES can be called without creating an instance.
''' </summary>
Module DataGrid1

    ''' <summary>
    ''' Each call creates a new grid, view, columns and editors, and adds one more grid to
    ''' kpFrame2_SDD6. The shared variables then point at the newest set. No data source is assigned
    ''' in this routine.
    ''' </summary>
    Public Sub CreerGrilleSDD_GROUPES()

        ' These variables are assigned without Dim, so they are declared at a wider scope, and
        ' other code reaches this grid through them. The view is created separately and linked to
        ' the control further down through MainView, ViewCollection and its GridControl property.
        gcFrame2SDDGroupes = New DevExpress.XtraGrid.GridControl
        gvFrame2SDDGroupes = New DevExpress.XtraGrid.Views.Grid.GridView
        colSDDGroupesFrame2GrilleDD_NUM = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDGroupesFrame2GrilleIMAGE = New DevExpress.XtraGrid.Columns.GridColumn
        ' This image combo editor paints a status picture in the IMAGE column. It is not used to
        ' let the user pick a value.
        RIICBSDDGroupesFrame2Grille_IMAGE = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        colSDDGroupesFrame2GrilleSOC_NOM = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDGroupesFrame2GrilleDEST_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDGroupesFrame2GrilleDD_RS = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDGroupesFrame2GrilleDD_MONTANT = New DevExpress.XtraGrid.Columns.GridColumn
        ' Text editor for amounts. Its numeric mask is built further down from its own MaxLength,
        ' so the order of those assignments matters.
        RIIESDDGroupesFrame2Grille_DD_MONTANT = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        colSDDGroupesFrame2GrilleDD_REPERE = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDGroupesFrame2GrilleDD_AGENCE = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDGroupesFrame2GrilleDD_IBAN = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDGroupesFrame2GrilleDD_REF_ID = New DevExpress.XtraGrid.Columns.GridColumn
        ' Text editor for the operation reference. Like the motif editor, it gets a
        ' regular-expression mask from setEditMask.
        RIIESDDGroupesFrame2Grille_DD_REF_ID = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        colSDDGroupesFrame2GrilleDD_TEL = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDGroupesFrame2GrilleID_DEST = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDGroupesFrame2GrilleDD_AD1 = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDGroupesFrame2GrilleDD_AD2 = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDGroupesFrame2GrilleSOC_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDGroupesFrame2GrilleDOB_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDGroupesFrame2GrilleDD_BQE_NOM = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDGroupesFrame2GrilleDD_BQE_BIC = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDGroupesFrame2GrilleDD_BQE_CODEPAYS = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDGroupesFrame2GrilleDD_DEST_CODEPAYS = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDGroupesFrame2GrilleDD_EXECUTION = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDGroupesFrame2GrilleDD_IBAN_FORMAT = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDGroupesFrame2GrilleID_BANQUE = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDGroupesFrame2GrilleDD_RI = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDGroupesFrame2GrilleDD_DEST_REF = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDGroupesFrame2GrilleDD_DEST_MAIL = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDGroupesFrame2GrilleDD_ECO = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDGroupesFrame2GrilleDD_CODEPAYS_BDF = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDGroupesFrame2GrilleMANDAT_ICS = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDGroupesFrame2GrilleMANDAT_REF = New DevExpress.XtraGrid.Columns.GridColumn
        ' Text editor for the motif. It is wired to the DD_RI column through ColumnEdit further
        ' down.
        RIIESDDGroupesFrame2Grille_DD_RI = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        ' BeginInit defers each object's internal updates until the matching EndInit at the end of
        ' the routine, so the many property assignments below are applied as one batch. The five
        ' BeginInit calls here are closed by five EndInit calls in the same order.
        CType(gcFrame2SDDGroupes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2SDDGroupes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RIICBSDDGroupesFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RIIESDDGroupesFrame2Grille_DD_MONTANT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RIIESDDGroupesFrame2Grille_DD_REF_ID, System.ComponentModel.ISupportInitialize).BeginInit()
        ' SuspendLayout stops the host panel from laying out its children while the grid is
        ' configured and added. ResumeLayout(True) at the end performs the pending layout once.
        gfrmMainForm.kpFrame2_SDD6.SuspendLayout()
        '
        'gcFrame2SDDGroupes
        '
        gcFrame2SDDGroupes.ContextMenuStrip = gfrmMainForm.cmsGCFrame2
        ' With Dock set to Fill, the grid takes the panel's whole client area. The Location and
        ' Size below are only starting values until the panel lays out again.
        gcFrame2SDDGroupes.Dock = System.Windows.Forms.DockStyle.Fill
        gcFrame2SDDGroupes.Location = New System.Drawing.Point(0, 0)
        ' MainView chooses the view the control displays. The same view is also added to
        ' ViewCollection below and points back to the control through its GridControl property, so
        ' all three links describe one pairing.
        gcFrame2SDDGroupes.MainView = gvFrame2SDDGroupes
        gcFrame2SDDGroupes.Margin = New System.Windows.Forms.Padding(0)
        gcFrame2SDDGroupes.Name = "gcFrame2SDDGroupes"
        ' Registers these three editors in the grid's own repository, next to the columns whose
        ' ColumnEdit refers to them.
        gcFrame2SDDGroupes.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {RIICBSDDGroupesFrame2Grille_IMAGE, RIIESDDGroupesFrame2Grille_DD_MONTANT, RIIESDDGroupesFrame2Grille_DD_REF_ID})
        gcFrame2SDDGroupes.Size = New System.Drawing.Size(1078, 262)
        gcFrame2SDDGroupes.TabIndex = 6
        gcFrame2SDDGroupes.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2SDDGroupes})
        '
        'gvFrame2SDDGroupes
        '
        gvFrame2SDDGroupes.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' Order in this collection is not screen order. Placement on screen comes from each
        ' column's Visible and VisibleIndex settings below. Columns never made visible still exist
        ' in the view and are keyed by FieldName.
        gvFrame2SDDGroupes.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colSDDGroupesFrame2GrilleDD_NUM, colSDDGroupesFrame2GrilleIMAGE, colSDDGroupesFrame2GrilleSOC_NOM, colSDDGroupesFrame2GrilleDEST_CODE, colSDDGroupesFrame2GrilleDD_RS, colSDDGroupesFrame2GrilleDD_MONTANT, colSDDGroupesFrame2GrilleDD_REPERE, colSDDGroupesFrame2GrilleDD_AGENCE, colSDDGroupesFrame2GrilleDD_IBAN, colSDDGroupesFrame2GrilleDD_REF_ID, colSDDGroupesFrame2GrilleDD_TEL, colSDDGroupesFrame2GrilleID_DEST, colSDDGroupesFrame2GrilleDD_AD1, colSDDGroupesFrame2GrilleDD_AD2, colSDDGroupesFrame2GrilleSOC_CODE, colSDDGroupesFrame2GrilleDOB_CODE, colSDDGroupesFrame2GrilleDD_BQE_NOM, colSDDGroupesFrame2GrilleDD_BQE_BIC, colSDDGroupesFrame2GrilleDD_BQE_CODEPAYS, colSDDGroupesFrame2GrilleDD_DEST_CODEPAYS, colSDDGroupesFrame2GrilleDD_EXECUTION, colSDDGroupesFrame2GrilleDD_IBAN_FORMAT, colSDDGroupesFrame2GrilleID_BANQUE, colSDDGroupesFrame2GrilleDD_RI, colSDDGroupesFrame2GrilleDD_DEST_REF, colSDDGroupesFrame2GrilleDD_DEST_MAIL, colSDDGroupesFrame2GrilleDD_ECO, colSDDGroupesFrame2GrilleDD_CODEPAYS_BDF, colSDDGroupesFrame2GrilleMANDAT_ICS, colSDDGroupesFrame2GrilleMANDAT_REF})
        ' CellFocus draws the focus rectangle around the focused cell only, not the whole row.
        gvFrame2SDDGroupes.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        gvFrame2SDDGroupes.GridControl = gcFrame2SDDGroupes
        ' The IMAGE column's header reads its picture (ImageIndex 3) from this Images collection.
        ' The image combo editor below uses the same icGrilles collection for its cell pictures.
        gvFrame2SDDGroupes.Images = gfrmMainForm.icGrilles
        gvFrame2SDDGroupes.Name = "gvFrame2SDDGroupes"
        ' Sets the text of the view's new-item row.
        gvFrame2SDDGroupes.NewItemRowText = "Aucun élément n'est sélectionné"
        ' Incremental search lets typing jump to a matching row in the focused column. Columns
        ' that set their own AllowIncrementalSearch to False are left out of this.
        gvFrame2SDDGroupes.OptionsBehavior.AllowIncrementalSearch = True
        ' With MouseUp, a cell editor opens on mouse release instead of on press. A press-and-drag
        ' that selects rows therefore does not open an editor first.
        gvFrame2SDDGroupes.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.MouseUp
        ' Removes the filter buttons from the column headers, so users cannot filter the rows from
        ' within the grid.
        gvFrame2SDDGroupes.OptionsCustomization.AllowFilter = False
        ' Layouts saved from this view record this version string. Restoring a layout saved under
        ' a different version triggers the view's layout-upgrade handling, so changing this value
        ' marks earlier saved layouts as older.
        gvFrame2SDDGroupes.OptionsLayout.LayoutVersion = "1"
        ' Several rows can be selected at once. Code that acts on the user's choice must read the
        ' view's selected rows, not only the focused row.
        gvFrame2SDDGroupes.OptionsSelection.MultiSelect = True
        ' With the group panel hidden, users cannot group by dragging headers. Most columns also
        ' turn grouping off individually.
        gvFrame2SDDGroupes.OptionsView.ShowGroupPanel = False
        ' Hides the row indicator strip, so the IMAGE column (VisibleIndex 0) is the leftmost
        ' thing in each row.
        gvFrame2SDDGroupes.OptionsView.ShowIndicator = False
        gvFrame2SDDGroupes.PaintStyleName = "Skin"
        ' The initial sort orders rows by DEST_CODE, ascending. That column is String-typed, so
        ' codes compare as text: "10" sorts before "9".
        gvFrame2SDDGroupes.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colSDDGroupesFrame2GrilleDEST_CODE, DevExpress.Data.ColumnSortOrder.Ascending)})
        ' This caption appears as a title bar only when OptionsView.ShowViewCaption is on, and
        ' this routine does not turn that option on.
        gvFrame2SDDGroupes.ViewCaption = "Portefeuille"
        '
        'colSDDGroupesFrame2GrilleDD_NUM
        '
        colSDDGroupesFrame2GrilleDD_NUM.Caption = "DD_NUM"
        colSDDGroupesFrame2GrilleDD_NUM.FieldName = "DD_NUM"
        colSDDGroupesFrame2GrilleDD_NUM.Name = "colSDDGroupesFrame2GrilleDD_NUM"
        colSDDGroupesFrame2GrilleDD_NUM.OptionsColumn.AllowEdit = False
        colSDDGroupesFrame2GrilleDD_NUM.OptionsColumn.AllowFocus = False
        colSDDGroupesFrame2GrilleDD_NUM.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSDDGroupesFrame2GrilleDD_NUM.OptionsColumn.AllowIncrementalSearch = False
        colSDDGroupesFrame2GrilleDD_NUM.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSDDGroupesFrame2GrilleDD_NUM.OptionsColumn.AllowMove = False
        colSDDGroupesFrame2GrilleDD_NUM.OptionsColumn.AllowSize = False
        colSDDGroupesFrame2GrilleDD_NUM.OptionsColumn.FixedWidth = True
        colSDDGroupesFrame2GrilleDD_NUM.OptionsColumn.ReadOnly = True
        colSDDGroupesFrame2GrilleDD_NUM.OptionsColumn.ShowCaption = False
        colSDDGroupesFrame2GrilleDD_NUM.OptionsColumn.ShowInCustomizationForm = False
        ' Setting UnboundType to anything other than Bound makes the grid treat the column as
        ' unbound of that type. Its cell values then come through the view's unbound-column data
        ' path rather than straight from a data-source field, and the type also drives sorting and
        ' formatting.
        colSDDGroupesFrame2GrilleDD_NUM.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        '
        'colSDDGroupesFrame2GrilleIMAGE
        '
        colSDDGroupesFrame2GrilleIMAGE.ColumnEdit = RIICBSDDGroupesFrame2Grille_IMAGE
        colSDDGroupesFrame2GrilleIMAGE.FieldName = "IMAGE"
        colSDDGroupesFrame2GrilleIMAGE.ImageAlignment = System.Drawing.StringAlignment.Center
        ' The header shows picture 3 from the view's Images collection (icGrilles). The caption
        ' text is turned off below.
        colSDDGroupesFrame2GrilleIMAGE.ImageIndex = 3
        ' MinWidth and Width are both 40, and AllowSize and FixedWidth block resizing. The icon
        ' column stays 40 pixels wide however wide the grid becomes.
        colSDDGroupesFrame2GrilleIMAGE.MinWidth = 40
        colSDDGroupesFrame2GrilleIMAGE.Name = "colSDDGroupesFrame2GrilleIMAGE"
        colSDDGroupesFrame2GrilleIMAGE.OptionsColumn.AllowEdit = False
        colSDDGroupesFrame2GrilleIMAGE.OptionsColumn.AllowFocus = False
        colSDDGroupesFrame2GrilleIMAGE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSDDGroupesFrame2GrilleIMAGE.OptionsColumn.AllowIncrementalSearch = False
        colSDDGroupesFrame2GrilleIMAGE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSDDGroupesFrame2GrilleIMAGE.OptionsColumn.AllowMove = False
        colSDDGroupesFrame2GrilleIMAGE.OptionsColumn.AllowSize = False
        colSDDGroupesFrame2GrilleIMAGE.OptionsColumn.FixedWidth = True
        colSDDGroupesFrame2GrilleIMAGE.OptionsColumn.ReadOnly = True
        colSDDGroupesFrame2GrilleIMAGE.OptionsColumn.ShowCaption = False
        colSDDGroupesFrame2GrilleIMAGE.OptionsColumn.ShowInCustomizationForm = False
        ' The String type matters for the editor's single item, whose value is the String "0". The
        ' image combo matches a cell value to an item by equality, so an Integer 0 would not equal
        ' "0" and would match no item.
        colSDDGroupesFrame2GrilleIMAGE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSDDGroupesFrame2GrilleIMAGE.Visible = True
        ' Index 0 makes the icon the first visible column, and the indicator strip is hidden, so
        ' nothing sits to its left.
        colSDDGroupesFrame2GrilleIMAGE.VisibleIndex = 0
        colSDDGroupesFrame2GrilleIMAGE.Width = 40
        '
        'RIICBSDDGroupesFrame2Grille_IMAGE
        '
        RIICBSDDGroupesFrame2Grille_IMAGE.AutoHeight = False
        ' A combo button is declared here, but ShowDropDown is set to Never below, so the list
        ' never opens from this cell.
        RIICBSDDGroupesFrame2Grille_IMAGE.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ' Turning off double-click cycling here and Ctrl+wheel scrolling below stops the value
        ' from stepping to another item. Together with ReadOnly, this keeps the icon display-only.
        RIICBSDDGroupesFrame2Grille_IMAGE.CycleOnDblClick = False
        RIICBSDDGroupesFrame2Grille_IMAGE.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        ' There is one item only. A cell whose value equals the String "0" shows picture 4 with an
        ' empty description. Any other value matches no item.
        RIICBSDDGroupesFrame2Grille_IMAGE.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", "0", 4)})
        ' Both the large and small image lists point at icGrilles. Picture 4 in the cells and
        ' picture 3 in the header therefore come from the same collection.
        RIICBSDDGroupesFrame2Grille_IMAGE.LargeImages = gfrmMainForm.icGrilles
        RIICBSDDGroupesFrame2Grille_IMAGE.Name = "RIICBSDDGroupesFrame2Grille_IMAGE"
        RIICBSDDGroupesFrame2Grille_IMAGE.ReadOnly = True
        RIICBSDDGroupesFrame2Grille_IMAGE.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        RIICBSDDGroupesFrame2Grille_IMAGE.ShowPopupShadow = False
        RIICBSDDGroupesFrame2Grille_IMAGE.SmallImages = gfrmMainForm.icGrilles
        RIICBSDDGroupesFrame2Grille_IMAGE.UseCtrlScroll = False
        '
        'colSDDGroupesFrame2GrilleSOC_NOM
        '
        colSDDGroupesFrame2GrilleSOC_NOM.Caption = "SOC_NOM"
        colSDDGroupesFrame2GrilleSOC_NOM.FieldName = "SOC_NOM"
        colSDDGroupesFrame2GrilleSOC_NOM.Name = "colSDDGroupesFrame2GrilleSOC_NOM"
        colSDDGroupesFrame2GrilleSOC_NOM.OptionsColumn.AllowEdit = False
        colSDDGroupesFrame2GrilleSOC_NOM.OptionsColumn.AllowFocus = False
        colSDDGroupesFrame2GrilleSOC_NOM.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSDDGroupesFrame2GrilleSOC_NOM.OptionsColumn.AllowIncrementalSearch = False
        colSDDGroupesFrame2GrilleSOC_NOM.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSDDGroupesFrame2GrilleSOC_NOM.OptionsColumn.AllowMove = False
        colSDDGroupesFrame2GrilleSOC_NOM.OptionsColumn.AllowSize = False
        colSDDGroupesFrame2GrilleSOC_NOM.OptionsColumn.FixedWidth = True
        colSDDGroupesFrame2GrilleSOC_NOM.OptionsColumn.ReadOnly = True
        colSDDGroupesFrame2GrilleSOC_NOM.OptionsColumn.ShowCaption = False
        colSDDGroupesFrame2GrilleSOC_NOM.OptionsColumn.ShowInCustomizationForm = False
        colSDDGroupesFrame2GrilleSOC_NOM.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        ' A width of 49 on a column that is never made visible only takes effect if other code
        ' shows it.
        colSDDGroupesFrame2GrilleSOC_NOM.Width = 49
        '
        'colSDDGroupesFrame2GrilleDEST_CODE
        '
        colSDDGroupesFrame2GrilleDEST_CODE.AppearanceCell.Options.UseTextOptions = True
        colSDDGroupesFrame2GrilleDEST_CODE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        ' DEST_CODE is the first data column and also the view's sort key.
        colSDDGroupesFrame2GrilleDEST_CODE.Caption = "Code destinataire"
        colSDDGroupesFrame2GrilleDEST_CODE.FieldName = "DEST_CODE"
        ' MinWidth equals Width here, so users can widen the column but cannot narrow it below its
        ' starting 110 pixels. DD_RS, DD_MONTANT, DD_AGENCE, DD_IBAN, DD_REF_ID and
        ' DD_CODEPAYS_BDF use the same pairing.
        colSDDGroupesFrame2GrilleDEST_CODE.MinWidth = 110
        colSDDGroupesFrame2GrilleDEST_CODE.Name = "colSDDGroupesFrame2GrilleDEST_CODE"
        ' AllowEdit is False without AllowFocus being False. The cell can take focus and show the
        ' focus rectangle, but it opens no editor.
        colSDDGroupesFrame2GrilleDEST_CODE.OptionsColumn.AllowEdit = False
        ' The String type here also sets how the sort in SortInfo compares values.
        colSDDGroupesFrame2GrilleDEST_CODE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSDDGroupesFrame2GrilleDEST_CODE.Visible = True
        colSDDGroupesFrame2GrilleDEST_CODE.VisibleIndex = 1
        colSDDGroupesFrame2GrilleDEST_CODE.Width = 110
        '
        'colSDDGroupesFrame2GrilleDD_RS
        '
        colSDDGroupesFrame2GrilleDD_RS.Caption = "Nom ou raison sociale"
        colSDDGroupesFrame2GrilleDD_RS.FieldName = "DD_RS"
        colSDDGroupesFrame2GrilleDD_RS.MinWidth = 130
        colSDDGroupesFrame2GrilleDD_RS.Name = "colSDDGroupesFrame2GrilleDD_RS"
        colSDDGroupesFrame2GrilleDD_RS.OptionsColumn.AllowEdit = False
        colSDDGroupesFrame2GrilleDD_RS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSDDGroupesFrame2GrilleDD_RS.Visible = True
        colSDDGroupesFrame2GrilleDD_RS.VisibleIndex = 2
        colSDDGroupesFrame2GrilleDD_RS.Width = 130
        '
        'colSDDGroupesFrame2GrilleDD_MONTANT
        '
        colSDDGroupesFrame2GrilleDD_MONTANT.AppearanceCell.Options.UseTextOptions = True
        colSDDGroupesFrame2GrilleDD_MONTANT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colSDDGroupesFrame2GrilleDD_MONTANT.AppearanceHeader.Options.UseTextOptions = True
        colSDDGroupesFrame2GrilleDD_MONTANT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colSDDGroupesFrame2GrilleDD_MONTANT.Caption = "Montant (EUR)"
        ' This column is editable, because AllowEdit is never set to False. Typed values go
        ' through the masked numeric editor configured below.
        colSDDGroupesFrame2GrilleDD_MONTANT.ColumnEdit = RIIESDDGroupesFrame2Grille_DD_MONTANT
        ' The "n" format shows group separators and two decimals in the current culture. For
        ' example, 1234.5 displays as 1,234.50 under en-US and as 1 234,50 under fr-FR.
        colSDDGroupesFrame2GrilleDD_MONTANT.DisplayFormat.FormatString = "n"
        colSDDGroupesFrame2GrilleDD_MONTANT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colSDDGroupesFrame2GrilleDD_MONTANT.FieldName = "DD_MONTANT"
        colSDDGroupesFrame2GrilleDD_MONTANT.MinWidth = 100
        colSDDGroupesFrame2GrilleDD_MONTANT.Name = "colSDDGroupesFrame2GrilleDD_MONTANT"
        ' The Decimal type keeps amounts as exact decimal values, so 0.10 stays 0.10 instead of a
        ' binary approximation, and sorting compares the numbers, not their text.
        colSDDGroupesFrame2GrilleDD_MONTANT.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        colSDDGroupesFrame2GrilleDD_MONTANT.Visible = True
        ' The visible indexes put the amount after DD_CODEPAYS_BDF (4) and before DD_AGENCE (6).
        colSDDGroupesFrame2GrilleDD_MONTANT.VisibleIndex = 5
        colSDDGroupesFrame2GrilleDD_MONTANT.Width = 100
        '
        'RIIESDDGroupesFrame2Grille_DD_MONTANT
        '
        RIIESDDGroupesFrame2Grille_DD_MONTANT.AutoHeight = False
        ' The Numeric mask restricts typing to a number. The exact pattern comes from the EditMask
        ' set two lines below.
        RIIESDDGroupesFrame2Grille_DD_MONTANT.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        ' MaxLength must be set before the next line, because that line reads it back.
        ' setEditMaskMontant receives 10 here. Swapping the two lines would pass the editor's
        ' default MaxLength instead.
        RIIESDDGroupesFrame2Grille_DD_MONTANT.MaxLength = 10
        ' The second argument, 2, is passed along with the length. How the two values shape the
        ' mask string is decided inside TurboDLL.General.setEditMaskMontant, not here.
        RIIESDDGroupesFrame2Grille_DD_MONTANT.Mask.EditMask = TurboDLL.General.setEditMaskMontant(RIIESDDGroupesFrame2Grille_DD_MONTANT.MaxLength, 2)
        RIIESDDGroupesFrame2Grille_DD_MONTANT.Name = "RIIESDDGroupesFrame2Grille_DD_MONTANT"
        '
        'colSDDGroupesFrame2GrilleDD_REPERE
        '
        colSDDGroupesFrame2GrilleDD_REPERE.Caption = "DD_REPERE"
        colSDDGroupesFrame2GrilleDD_REPERE.FieldName = "DD_REPERE"
        colSDDGroupesFrame2GrilleDD_REPERE.Name = "colSDDGroupesFrame2GrilleDD_REPERE"
        colSDDGroupesFrame2GrilleDD_REPERE.OptionsColumn.AllowEdit = False
        colSDDGroupesFrame2GrilleDD_REPERE.OptionsColumn.AllowFocus = False
        colSDDGroupesFrame2GrilleDD_REPERE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSDDGroupesFrame2GrilleDD_REPERE.OptionsColumn.AllowIncrementalSearch = False
        colSDDGroupesFrame2GrilleDD_REPERE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSDDGroupesFrame2GrilleDD_REPERE.OptionsColumn.AllowMove = False
        colSDDGroupesFrame2GrilleDD_REPERE.OptionsColumn.AllowSize = False
        colSDDGroupesFrame2GrilleDD_REPERE.OptionsColumn.FixedWidth = True
        colSDDGroupesFrame2GrilleDD_REPERE.OptionsColumn.ReadOnly = True
        colSDDGroupesFrame2GrilleDD_REPERE.OptionsColumn.ShowCaption = False
        colSDDGroupesFrame2GrilleDD_REPERE.OptionsColumn.ShowInCustomizationForm = False
        colSDDGroupesFrame2GrilleDD_REPERE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSDDGroupesFrame2GrilleDD_REPERE.Width = 109
        '
        'colSDDGroupesFrame2GrilleDD_AGENCE
        '
        colSDDGroupesFrame2GrilleDD_AGENCE.Caption = "Libellé du compte"
        colSDDGroupesFrame2GrilleDD_AGENCE.FieldName = "DD_AGENCE"
        colSDDGroupesFrame2GrilleDD_AGENCE.MinWidth = 110
        colSDDGroupesFrame2GrilleDD_AGENCE.Name = "colSDDGroupesFrame2GrilleDD_AGENCE"
        colSDDGroupesFrame2GrilleDD_AGENCE.OptionsColumn.AllowEdit = False
        ' AllowMerge is off, so equal values in neighbouring rows stay in separate cells even if
        ' cell merging is turned on for the view.
        colSDDGroupesFrame2GrilleDD_AGENCE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        ' ReadOnly is set together with AllowEdit False. Editing is blocked at both levels.
        colSDDGroupesFrame2GrilleDD_AGENCE.OptionsColumn.ReadOnly = True
        colSDDGroupesFrame2GrilleDD_AGENCE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSDDGroupesFrame2GrilleDD_AGENCE.Visible = True
        colSDDGroupesFrame2GrilleDD_AGENCE.VisibleIndex = 6
        colSDDGroupesFrame2GrilleDD_AGENCE.Width = 110
        '
        'colSDDGroupesFrame2GrilleDD_IBAN
        '
        colSDDGroupesFrame2GrilleDD_IBAN.Caption = "IBAN"
        ' DD_IBAN is visible and read-only at a minimum of 50 pixels. It is a separate column from
        ' the hidden DD_IBAN_FORMAT below.
        colSDDGroupesFrame2GrilleDD_IBAN.FieldName = "DD_IBAN"
        colSDDGroupesFrame2GrilleDD_IBAN.MinWidth = 50
        colSDDGroupesFrame2GrilleDD_IBAN.Name = "colSDDGroupesFrame2GrilleDD_IBAN"
        colSDDGroupesFrame2GrilleDD_IBAN.OptionsColumn.AllowEdit = False
        colSDDGroupesFrame2GrilleDD_IBAN.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSDDGroupesFrame2GrilleDD_IBAN.OptionsColumn.ReadOnly = True
        colSDDGroupesFrame2GrilleDD_IBAN.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSDDGroupesFrame2GrilleDD_IBAN.Visible = True
        colSDDGroupesFrame2GrilleDD_IBAN.VisibleIndex = 7
        colSDDGroupesFrame2GrilleDD_IBAN.Width = 50
        '
        'colSDDGroupesFrame2GrilleDD_REF_ID
        '
        colSDDGroupesFrame2GrilleDD_REF_ID.Caption = "Référence opération"
        colSDDGroupesFrame2GrilleDD_REF_ID.ColumnEdit = RIIESDDGroupesFrame2Grille_DD_REF_ID
        colSDDGroupesFrame2GrilleDD_REF_ID.FieldName = "DD_REF_ID"
        colSDDGroupesFrame2GrilleDD_REF_ID.MinWidth = 125
        colSDDGroupesFrame2GrilleDD_REF_ID.Name = "colSDDGroupesFrame2GrilleDD_REF_ID"
        colSDDGroupesFrame2GrilleDD_REF_ID.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSDDGroupesFrame2GrilleDD_REF_ID.Visible = True
        colSDDGroupesFrame2GrilleDD_REF_ID.VisibleIndex = 8
        colSDDGroupesFrame2GrilleDD_REF_ID.Width = 125
        '
        'RIIESDDGroupesFrame2Grille_DD_REF_ID
        '
        RIIESDDGroupesFrame2Grille_DD_REF_ID.AutoHeight = False
        ' RegEx mask type: input is accepted only while it matches the expression that setEditMask
        ' returns.
        RIIESDDGroupesFrame2Grille_DD_REF_ID.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        ' MaxLength is set before EditMask because the next line reads it back, so setEditMask
        ' receives 35. The motif editor further down calls the same helper with "SEPA" and 140, so
        ' the two masks differ only in the length they are given.
        RIIESDDGroupesFrame2Grille_DD_REF_ID.MaxLength = 35
        RIIESDDGroupesFrame2Grille_DD_REF_ID.Mask.EditMask = setEditMask("SEPA", RIIESDDGroupesFrame2Grille_DD_REF_ID.MaxLength)
        RIIESDDGroupesFrame2Grille_DD_REF_ID.Name = "RIIESDDGroupesFrame2Grille_DD_REF_ID"
        '
        'colSDDGroupesFrame2GrilleDD_TEL
        '
        colSDDGroupesFrame2GrilleDD_TEL.Caption = "DD_TEL"
        colSDDGroupesFrame2GrilleDD_TEL.FieldName = "DD_TEL"
        colSDDGroupesFrame2GrilleDD_TEL.Name = "colSDDGroupesFrame2GrilleDD_TEL"
        colSDDGroupesFrame2GrilleDD_TEL.OptionsColumn.AllowEdit = False
        colSDDGroupesFrame2GrilleDD_TEL.OptionsColumn.AllowFocus = False
        colSDDGroupesFrame2GrilleDD_TEL.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSDDGroupesFrame2GrilleDD_TEL.OptionsColumn.AllowIncrementalSearch = False
        colSDDGroupesFrame2GrilleDD_TEL.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSDDGroupesFrame2GrilleDD_TEL.OptionsColumn.AllowMove = False
        colSDDGroupesFrame2GrilleDD_TEL.OptionsColumn.AllowSize = False
        colSDDGroupesFrame2GrilleDD_TEL.OptionsColumn.FixedWidth = True
        colSDDGroupesFrame2GrilleDD_TEL.OptionsColumn.ReadOnly = True
        colSDDGroupesFrame2GrilleDD_TEL.OptionsColumn.ShowCaption = False
        colSDDGroupesFrame2GrilleDD_TEL.OptionsColumn.ShowInCustomizationForm = False
        colSDDGroupesFrame2GrilleDD_TEL.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSDDGroupesFrame2GrilleDD_TEL.Width = 49
        '
        'colSDDGroupesFrame2GrilleID_DEST
        '
        colSDDGroupesFrame2GrilleID_DEST.Caption = "ID_DEST"
        colSDDGroupesFrame2GrilleID_DEST.FieldName = "ID_DEST"
        colSDDGroupesFrame2GrilleID_DEST.Name = "colSDDGroupesFrame2GrilleID_DEST"
        colSDDGroupesFrame2GrilleID_DEST.OptionsColumn.AllowEdit = False
        colSDDGroupesFrame2GrilleID_DEST.OptionsColumn.AllowFocus = False
        colSDDGroupesFrame2GrilleID_DEST.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSDDGroupesFrame2GrilleID_DEST.OptionsColumn.AllowIncrementalSearch = False
        colSDDGroupesFrame2GrilleID_DEST.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSDDGroupesFrame2GrilleID_DEST.OptionsColumn.AllowMove = False
        colSDDGroupesFrame2GrilleID_DEST.OptionsColumn.AllowSize = False
        colSDDGroupesFrame2GrilleID_DEST.OptionsColumn.FixedWidth = True
        colSDDGroupesFrame2GrilleID_DEST.OptionsColumn.ReadOnly = True
        colSDDGroupesFrame2GrilleID_DEST.OptionsColumn.ShowCaption = False
        colSDDGroupesFrame2GrilleID_DEST.OptionsColumn.ShowInCustomizationForm = False
        colSDDGroupesFrame2GrilleID_DEST.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        colSDDGroupesFrame2GrilleID_DEST.Width = 49
        '
        'colSDDGroupesFrame2GrilleDD_AD1
        '
        colSDDGroupesFrame2GrilleDD_AD1.Caption = "DD_AD1"
        colSDDGroupesFrame2GrilleDD_AD1.FieldName = "DD_AD1"
        colSDDGroupesFrame2GrilleDD_AD1.Name = "colSDDGroupesFrame2GrilleDD_AD1"
        colSDDGroupesFrame2GrilleDD_AD1.OptionsColumn.AllowEdit = False
        colSDDGroupesFrame2GrilleDD_AD1.OptionsColumn.AllowFocus = False
        colSDDGroupesFrame2GrilleDD_AD1.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSDDGroupesFrame2GrilleDD_AD1.OptionsColumn.AllowIncrementalSearch = False
        colSDDGroupesFrame2GrilleDD_AD1.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSDDGroupesFrame2GrilleDD_AD1.OptionsColumn.AllowMove = False
        colSDDGroupesFrame2GrilleDD_AD1.OptionsColumn.AllowSize = False
        colSDDGroupesFrame2GrilleDD_AD1.OptionsColumn.FixedWidth = True
        colSDDGroupesFrame2GrilleDD_AD1.OptionsColumn.ReadOnly = True
        colSDDGroupesFrame2GrilleDD_AD1.OptionsColumn.ShowCaption = False
        colSDDGroupesFrame2GrilleDD_AD1.OptionsColumn.ShowInCustomizationForm = False
        colSDDGroupesFrame2GrilleDD_AD1.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colSDDGroupesFrame2GrilleDD_AD2
        '
        colSDDGroupesFrame2GrilleDD_AD2.Caption = "DD_AD2"
        colSDDGroupesFrame2GrilleDD_AD2.FieldName = "DD_AD2"
        colSDDGroupesFrame2GrilleDD_AD2.Name = "colSDDGroupesFrame2GrilleDD_AD2"
        colSDDGroupesFrame2GrilleDD_AD2.OptionsColumn.AllowEdit = False
        colSDDGroupesFrame2GrilleDD_AD2.OptionsColumn.AllowFocus = False
        colSDDGroupesFrame2GrilleDD_AD2.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSDDGroupesFrame2GrilleDD_AD2.OptionsColumn.AllowIncrementalSearch = False
        colSDDGroupesFrame2GrilleDD_AD2.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSDDGroupesFrame2GrilleDD_AD2.OptionsColumn.AllowMove = False
        colSDDGroupesFrame2GrilleDD_AD2.OptionsColumn.AllowSize = False
        colSDDGroupesFrame2GrilleDD_AD2.OptionsColumn.FixedWidth = True
        colSDDGroupesFrame2GrilleDD_AD2.OptionsColumn.ReadOnly = True
        colSDDGroupesFrame2GrilleDD_AD2.OptionsColumn.ShowCaption = False
        colSDDGroupesFrame2GrilleDD_AD2.OptionsColumn.ShowInCustomizationForm = False
        colSDDGroupesFrame2GrilleDD_AD2.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colSDDGroupesFrame2GrilleSOC_CODE
        '
        colSDDGroupesFrame2GrilleSOC_CODE.Caption = "SOC_CODE"
        colSDDGroupesFrame2GrilleSOC_CODE.FieldName = "SOC_CODE"
        colSDDGroupesFrame2GrilleSOC_CODE.Name = "colSDDGroupesFrame2GrilleSOC_CODE"
        colSDDGroupesFrame2GrilleSOC_CODE.OptionsColumn.AllowEdit = False
        colSDDGroupesFrame2GrilleSOC_CODE.OptionsColumn.AllowFocus = False
        colSDDGroupesFrame2GrilleSOC_CODE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSDDGroupesFrame2GrilleSOC_CODE.OptionsColumn.AllowIncrementalSearch = False
        colSDDGroupesFrame2GrilleSOC_CODE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSDDGroupesFrame2GrilleSOC_CODE.OptionsColumn.AllowMove = False
        colSDDGroupesFrame2GrilleSOC_CODE.OptionsColumn.AllowSize = False
        colSDDGroupesFrame2GrilleSOC_CODE.OptionsColumn.FixedWidth = True
        colSDDGroupesFrame2GrilleSOC_CODE.OptionsColumn.ReadOnly = True
        colSDDGroupesFrame2GrilleSOC_CODE.OptionsColumn.ShowCaption = False
        colSDDGroupesFrame2GrilleSOC_CODE.OptionsColumn.ShowInCustomizationForm = False
        colSDDGroupesFrame2GrilleSOC_CODE.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        colSDDGroupesFrame2GrilleSOC_CODE.Width = 49
        '
        'colSDDGroupesFrame2GrilleDOB_CODE
        '
        colSDDGroupesFrame2GrilleDOB_CODE.Caption = "DOB_CODE"
        colSDDGroupesFrame2GrilleDOB_CODE.FieldName = "DOB_CODE"
        colSDDGroupesFrame2GrilleDOB_CODE.Name = "colSDDGroupesFrame2GrilleDOB_CODE"
        colSDDGroupesFrame2GrilleDOB_CODE.OptionsColumn.AllowEdit = False
        colSDDGroupesFrame2GrilleDOB_CODE.OptionsColumn.AllowFocus = False
        colSDDGroupesFrame2GrilleDOB_CODE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSDDGroupesFrame2GrilleDOB_CODE.OptionsColumn.AllowIncrementalSearch = False
        colSDDGroupesFrame2GrilleDOB_CODE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSDDGroupesFrame2GrilleDOB_CODE.OptionsColumn.AllowMove = False
        colSDDGroupesFrame2GrilleDOB_CODE.OptionsColumn.AllowSize = False
        colSDDGroupesFrame2GrilleDOB_CODE.OptionsColumn.FixedWidth = True
        colSDDGroupesFrame2GrilleDOB_CODE.OptionsColumn.ReadOnly = True
        colSDDGroupesFrame2GrilleDOB_CODE.OptionsColumn.ShowCaption = False
        colSDDGroupesFrame2GrilleDOB_CODE.OptionsColumn.ShowInCustomizationForm = False
        colSDDGroupesFrame2GrilleDOB_CODE.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        colSDDGroupesFrame2GrilleDOB_CODE.Width = 49
        '
        'colSDDGroupesFrame2GrilleDD_BQE_NOM
        '
        colSDDGroupesFrame2GrilleDD_BQE_NOM.Caption = "Banque"
        colSDDGroupesFrame2GrilleDD_BQE_NOM.FieldName = "DD_BQE_NOM"
        colSDDGroupesFrame2GrilleDD_BQE_NOM.MinWidth = 65
        colSDDGroupesFrame2GrilleDD_BQE_NOM.Name = "colSDDGroupesFrame2GrilleDD_BQE_NOM"
        colSDDGroupesFrame2GrilleDD_BQE_NOM.OptionsColumn.AllowEdit = False
        colSDDGroupesFrame2GrilleDD_BQE_NOM.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSDDGroupesFrame2GrilleDD_BQE_NOM.Visible = False
        colSDDGroupesFrame2GrilleDD_BQE_NOM.VisibleIndex = -1
        colSDDGroupesFrame2GrilleDD_BQE_NOM.Width = 65
        '
        'colSDDGroupesFrame2GrilleDD_BQE_BIC
        '
        colSDDGroupesFrame2GrilleDD_BQE_BIC.Caption = "DD_BQE_BIC"
        colSDDGroupesFrame2GrilleDD_BQE_BIC.FieldName = "DD_BQE_BIC"
        colSDDGroupesFrame2GrilleDD_BQE_BIC.Name = "colSDDGroupesFrame2GrilleDD_BQE_BIC"
        colSDDGroupesFrame2GrilleDD_BQE_BIC.OptionsColumn.AllowEdit = False
        colSDDGroupesFrame2GrilleDD_BQE_BIC.OptionsColumn.AllowFocus = False
        colSDDGroupesFrame2GrilleDD_BQE_BIC.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSDDGroupesFrame2GrilleDD_BQE_BIC.OptionsColumn.AllowIncrementalSearch = False
        colSDDGroupesFrame2GrilleDD_BQE_BIC.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSDDGroupesFrame2GrilleDD_BQE_BIC.OptionsColumn.AllowMove = False
        colSDDGroupesFrame2GrilleDD_BQE_BIC.OptionsColumn.AllowSize = False
        colSDDGroupesFrame2GrilleDD_BQE_BIC.OptionsColumn.FixedWidth = True
        colSDDGroupesFrame2GrilleDD_BQE_BIC.OptionsColumn.ReadOnly = True
        colSDDGroupesFrame2GrilleDD_BQE_BIC.OptionsColumn.ShowCaption = False
        colSDDGroupesFrame2GrilleDD_BQE_BIC.OptionsColumn.ShowInCustomizationForm = False
        colSDDGroupesFrame2GrilleDD_BQE_BIC.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colSDDGroupesFrame2GrilleDD_BQE_CODEPAYS
        '
        colSDDGroupesFrame2GrilleDD_BQE_CODEPAYS.Caption = "DD_BQE_CODEPAYS"
        colSDDGroupesFrame2GrilleDD_BQE_CODEPAYS.FieldName = "DD_BQE_CODEPAYS"
        colSDDGroupesFrame2GrilleDD_BQE_CODEPAYS.Name = "colSDDGroupesFrame2GrilleDD_BQE_CODEPAYS"
        colSDDGroupesFrame2GrilleDD_BQE_CODEPAYS.OptionsColumn.AllowEdit = False
        colSDDGroupesFrame2GrilleDD_BQE_CODEPAYS.OptionsColumn.AllowFocus = False
        colSDDGroupesFrame2GrilleDD_BQE_CODEPAYS.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSDDGroupesFrame2GrilleDD_BQE_CODEPAYS.OptionsColumn.AllowIncrementalSearch = False
        colSDDGroupesFrame2GrilleDD_BQE_CODEPAYS.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSDDGroupesFrame2GrilleDD_BQE_CODEPAYS.OptionsColumn.AllowMove = False
        colSDDGroupesFrame2GrilleDD_BQE_CODEPAYS.OptionsColumn.AllowSize = False
        colSDDGroupesFrame2GrilleDD_BQE_CODEPAYS.OptionsColumn.FixedWidth = True
        colSDDGroupesFrame2GrilleDD_BQE_CODEPAYS.OptionsColumn.ReadOnly = True
        colSDDGroupesFrame2GrilleDD_BQE_CODEPAYS.OptionsColumn.ShowCaption = False
        colSDDGroupesFrame2GrilleDD_BQE_CODEPAYS.OptionsColumn.ShowInCustomizationForm = False
        colSDDGroupesFrame2GrilleDD_BQE_CODEPAYS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colSDDGroupesFrame2GrilleDD_DEST_CODEPAYS
        '
        colSDDGroupesFrame2GrilleDD_DEST_CODEPAYS.Caption = "DD_DEST_CODEPAYS"
        colSDDGroupesFrame2GrilleDD_DEST_CODEPAYS.FieldName = "DD_DEST_CODEPAYS"
        colSDDGroupesFrame2GrilleDD_DEST_CODEPAYS.Name = "colSDDGroupesFrame2GrilleDD_DEST_CODEPAYS"
        colSDDGroupesFrame2GrilleDD_DEST_CODEPAYS.OptionsColumn.AllowEdit = False
        colSDDGroupesFrame2GrilleDD_DEST_CODEPAYS.OptionsColumn.AllowFocus = False
        colSDDGroupesFrame2GrilleDD_DEST_CODEPAYS.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSDDGroupesFrame2GrilleDD_DEST_CODEPAYS.OptionsColumn.AllowIncrementalSearch = False
        colSDDGroupesFrame2GrilleDD_DEST_CODEPAYS.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSDDGroupesFrame2GrilleDD_DEST_CODEPAYS.OptionsColumn.AllowMove = False
        colSDDGroupesFrame2GrilleDD_DEST_CODEPAYS.OptionsColumn.AllowSize = False
        colSDDGroupesFrame2GrilleDD_DEST_CODEPAYS.OptionsColumn.FixedWidth = True
        colSDDGroupesFrame2GrilleDD_DEST_CODEPAYS.OptionsColumn.ReadOnly = True
        colSDDGroupesFrame2GrilleDD_DEST_CODEPAYS.OptionsColumn.ShowCaption = False
        colSDDGroupesFrame2GrilleDD_DEST_CODEPAYS.OptionsColumn.ShowInCustomizationForm = False
        colSDDGroupesFrame2GrilleDD_DEST_CODEPAYS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colSDDGroupesFrame2GrilleDD_EXECUTION
        '
        colSDDGroupesFrame2GrilleDD_EXECUTION.Caption = "Exécution"
        colSDDGroupesFrame2GrilleDD_EXECUTION.DisplayFormat.FormatString = "d"
        colSDDGroupesFrame2GrilleDD_EXECUTION.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colSDDGroupesFrame2GrilleDD_EXECUTION.FieldName = "DD_EXECUTION"
        colSDDGroupesFrame2GrilleDD_EXECUTION.Name = "colSDDGroupesFrame2GrilleDD_EXECUTION"
        colSDDGroupesFrame2GrilleDD_EXECUTION.OptionsColumn.AllowEdit = False
        colSDDGroupesFrame2GrilleDD_EXECUTION.OptionsColumn.AllowFocus = False
        colSDDGroupesFrame2GrilleDD_EXECUTION.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSDDGroupesFrame2GrilleDD_EXECUTION.OptionsColumn.AllowIncrementalSearch = False
        colSDDGroupesFrame2GrilleDD_EXECUTION.OptionsColumn.AllowMove = False
        colSDDGroupesFrame2GrilleDD_EXECUTION.OptionsColumn.AllowSize = False
        colSDDGroupesFrame2GrilleDD_EXECUTION.OptionsColumn.FixedWidth = True
        colSDDGroupesFrame2GrilleDD_EXECUTION.OptionsColumn.ReadOnly = True
        colSDDGroupesFrame2GrilleDD_EXECUTION.OptionsColumn.ShowCaption = False
        colSDDGroupesFrame2GrilleDD_EXECUTION.OptionsColumn.ShowInCustomizationForm = False
        ' The DateTime type makes sorting follow chronological order, not text order.
        colSDDGroupesFrame2GrilleDD_EXECUTION.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colSDDGroupesFrame2GrilleDD_EXECUTION.Width = 62
        '
        'colSDDGroupesFrame2GrilleDD_IBAN_FORMAT
        '
        colSDDGroupesFrame2GrilleDD_IBAN_FORMAT.Caption = "DD_IBAN_FORMAT"
        colSDDGroupesFrame2GrilleDD_IBAN_FORMAT.FieldName = "DD_IBAN_FORMAT"
        colSDDGroupesFrame2GrilleDD_IBAN_FORMAT.Name = "colSDDGroupesFrame2GrilleDD_IBAN_FORMAT"
        colSDDGroupesFrame2GrilleDD_IBAN_FORMAT.OptionsColumn.AllowEdit = False
        colSDDGroupesFrame2GrilleDD_IBAN_FORMAT.OptionsColumn.AllowFocus = False
        colSDDGroupesFrame2GrilleDD_IBAN_FORMAT.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSDDGroupesFrame2GrilleDD_IBAN_FORMAT.OptionsColumn.AllowIncrementalSearch = False
        colSDDGroupesFrame2GrilleDD_IBAN_FORMAT.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSDDGroupesFrame2GrilleDD_IBAN_FORMAT.OptionsColumn.AllowMove = False
        colSDDGroupesFrame2GrilleDD_IBAN_FORMAT.OptionsColumn.AllowSize = False
        colSDDGroupesFrame2GrilleDD_IBAN_FORMAT.OptionsColumn.FixedWidth = True
        colSDDGroupesFrame2GrilleDD_IBAN_FORMAT.OptionsColumn.ReadOnly = True
        colSDDGroupesFrame2GrilleDD_IBAN_FORMAT.OptionsColumn.ShowCaption = False
        colSDDGroupesFrame2GrilleDD_IBAN_FORMAT.OptionsColumn.ShowInCustomizationForm = False
        colSDDGroupesFrame2GrilleDD_IBAN_FORMAT.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colSDDGroupesFrame2GrilleID_BANQUE
        '
        colSDDGroupesFrame2GrilleID_BANQUE.Caption = "ID_BANQUE"
        colSDDGroupesFrame2GrilleID_BANQUE.FieldName = "ID_BANQUE"
        colSDDGroupesFrame2GrilleID_BANQUE.Name = "colSDDGroupesFrame2GrilleID_BANQUE"
        colSDDGroupesFrame2GrilleID_BANQUE.OptionsColumn.AllowEdit = False
        colSDDGroupesFrame2GrilleID_BANQUE.OptionsColumn.AllowFocus = False
        colSDDGroupesFrame2GrilleID_BANQUE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSDDGroupesFrame2GrilleID_BANQUE.OptionsColumn.AllowIncrementalSearch = False
        colSDDGroupesFrame2GrilleID_BANQUE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSDDGroupesFrame2GrilleID_BANQUE.OptionsColumn.AllowMove = False
        colSDDGroupesFrame2GrilleID_BANQUE.OptionsColumn.AllowSize = False
        colSDDGroupesFrame2GrilleID_BANQUE.OptionsColumn.FixedWidth = True
        colSDDGroupesFrame2GrilleID_BANQUE.OptionsColumn.ReadOnly = True
        colSDDGroupesFrame2GrilleID_BANQUE.OptionsColumn.ShowCaption = False
        colSDDGroupesFrame2GrilleID_BANQUE.OptionsColumn.ShowInCustomizationForm = False
        colSDDGroupesFrame2GrilleID_BANQUE.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        '
        'colSDDGroupesFrame2GrilleDD_RI
        '
        colSDDGroupesFrame2GrilleDD_RI.Caption = "Motif"
        colSDDGroupesFrame2GrilleDD_RI.ColumnEdit = RIIESDDGroupesFrame2Grille_DD_RI
        colSDDGroupesFrame2GrilleDD_RI.FieldName = "DD_RI"
        ' MinWidth is 60 while Width is 149, so users can narrow this column to 60 pixels. That
        ' differs from DEST_CODE or DD_RS, whose minimum equals their starting width.
        colSDDGroupesFrame2GrilleDD_RI.MinWidth = 60
        colSDDGroupesFrame2GrilleDD_RI.Name = "colSDDGroupesFrame2GrilleDD_RI"
        colSDDGroupesFrame2GrilleDD_RI.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSDDGroupesFrame2GrilleDD_RI.Visible = True
        colSDDGroupesFrame2GrilleDD_RI.VisibleIndex = 9
        colSDDGroupesFrame2GrilleDD_RI.Width = 149
        '
        'RIIESDDGroupesFrame2Grille_DD_RI
        '
        RIIESDDGroupesFrame2Grille_DD_RI.AutoHeight = False
        ' MaxLength must be assigned before the next line reads it, so setEditMask receives 140
        ' here.
        RIIESDDGroupesFrame2Grille_DD_RI.MaxLength = 140
        RIIESDDGroupesFrame2Grille_DD_RI.Mask.EditMask = setEditMask("SEPA", RIIESDDGroupesFrame2Grille_DD_RI.MaxLength)
        ' RegEx type, as for the operation reference editor, so the expression returned by
        ' setEditMask limits what can be typed.
        RIIESDDGroupesFrame2Grille_DD_RI.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        RIIESDDGroupesFrame2Grille_DD_RI.Name = "RIIESDDGroupesFrame2Grille_DD_RI"
        '
        'colSDDGroupesFrame2GrilleDD_DEST_REF
        '
        colSDDGroupesFrame2GrilleDD_DEST_REF.Caption = "DD_DEST_REF"
        colSDDGroupesFrame2GrilleDD_DEST_REF.FieldName = "DD_DEST_REF"
        colSDDGroupesFrame2GrilleDD_DEST_REF.Name = "colSDDGroupesFrame2GrilleDD_DEST_REF"
        colSDDGroupesFrame2GrilleDD_DEST_REF.OptionsColumn.AllowEdit = False
        colSDDGroupesFrame2GrilleDD_DEST_REF.OptionsColumn.AllowFocus = False
        colSDDGroupesFrame2GrilleDD_DEST_REF.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSDDGroupesFrame2GrilleDD_DEST_REF.OptionsColumn.AllowIncrementalSearch = False
        colSDDGroupesFrame2GrilleDD_DEST_REF.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSDDGroupesFrame2GrilleDD_DEST_REF.OptionsColumn.AllowMove = False
        colSDDGroupesFrame2GrilleDD_DEST_REF.OptionsColumn.AllowSize = False
        colSDDGroupesFrame2GrilleDD_DEST_REF.OptionsColumn.FixedWidth = True
        colSDDGroupesFrame2GrilleDD_DEST_REF.OptionsColumn.ReadOnly = True
        colSDDGroupesFrame2GrilleDD_DEST_REF.OptionsColumn.ShowCaption = False
        colSDDGroupesFrame2GrilleDD_DEST_REF.OptionsColumn.ShowInCustomizationForm = False
        colSDDGroupesFrame2GrilleDD_DEST_REF.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colSDDGroupesFrame2GrilleDD_DEST_MAIL
        '
        colSDDGroupesFrame2GrilleDD_DEST_MAIL.Caption = "DD_DEST_MAIL"
        colSDDGroupesFrame2GrilleDD_DEST_MAIL.FieldName = "DD_DEST_MAIL"
        colSDDGroupesFrame2GrilleDD_DEST_MAIL.Name = "colSDDGroupesFrame2GrilleDD_DEST_MAIL"
        colSDDGroupesFrame2GrilleDD_DEST_MAIL.OptionsColumn.AllowEdit = False
        colSDDGroupesFrame2GrilleDD_DEST_MAIL.OptionsColumn.AllowFocus = False
        colSDDGroupesFrame2GrilleDD_DEST_MAIL.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSDDGroupesFrame2GrilleDD_DEST_MAIL.OptionsColumn.AllowIncrementalSearch = False
        colSDDGroupesFrame2GrilleDD_DEST_MAIL.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSDDGroupesFrame2GrilleDD_DEST_MAIL.OptionsColumn.AllowMove = False
        colSDDGroupesFrame2GrilleDD_DEST_MAIL.OptionsColumn.AllowSize = False
        colSDDGroupesFrame2GrilleDD_DEST_MAIL.OptionsColumn.FixedWidth = True
        colSDDGroupesFrame2GrilleDD_DEST_MAIL.OptionsColumn.ReadOnly = True
        colSDDGroupesFrame2GrilleDD_DEST_MAIL.OptionsColumn.ShowCaption = False
        colSDDGroupesFrame2GrilleDD_DEST_MAIL.OptionsColumn.ShowInCustomizationForm = False
        colSDDGroupesFrame2GrilleDD_DEST_MAIL.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSDDGroupesFrame2GrilleDD_DEST_MAIL.Width = 64
        '
        'colSDDGroupesFrame2GrilleDD_ECO
        '
        colSDDGroupesFrame2GrilleDD_ECO.Caption = "DD_ECO"
        colSDDGroupesFrame2GrilleDD_ECO.FieldName = "DD_ECO"
        colSDDGroupesFrame2GrilleDD_ECO.Name = "colSDDGroupesFrame2GrilleDD_ECO"
        colSDDGroupesFrame2GrilleDD_ECO.OptionsColumn.AllowEdit = False
        colSDDGroupesFrame2GrilleDD_ECO.OptionsColumn.AllowFocus = False
        colSDDGroupesFrame2GrilleDD_ECO.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSDDGroupesFrame2GrilleDD_ECO.OptionsColumn.AllowIncrementalSearch = False
        colSDDGroupesFrame2GrilleDD_ECO.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSDDGroupesFrame2GrilleDD_ECO.OptionsColumn.AllowMove = False
        colSDDGroupesFrame2GrilleDD_ECO.OptionsColumn.AllowSize = False
        colSDDGroupesFrame2GrilleDD_ECO.OptionsColumn.FixedWidth = True
        colSDDGroupesFrame2GrilleDD_ECO.OptionsColumn.ReadOnly = True
        colSDDGroupesFrame2GrilleDD_ECO.OptionsColumn.ShowCaption = False
        colSDDGroupesFrame2GrilleDD_ECO.OptionsColumn.ShowInCustomizationForm = False
        colSDDGroupesFrame2GrilleDD_ECO.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colSDDGroupesFrame2GrilleDD_CODEPAYS_BDF
        '
        colSDDGroupesFrame2GrilleDD_CODEPAYS_BDF.Caption = "Code pays"
        colSDDGroupesFrame2GrilleDD_CODEPAYS_BDF.FieldName = "DD_CODEPAYS_BDF"
        colSDDGroupesFrame2GrilleDD_CODEPAYS_BDF.MinWidth = 80
        colSDDGroupesFrame2GrilleDD_CODEPAYS_BDF.Name = "colSDDGroupesFrame2GrilleDD_CODEPAYS_BDF"
        colSDDGroupesFrame2GrilleDD_CODEPAYS_BDF.OptionsColumn.AllowEdit = False
        colSDDGroupesFrame2GrilleDD_CODEPAYS_BDF.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSDDGroupesFrame2GrilleDD_CODEPAYS_BDF.OptionsColumn.ReadOnly = True
        colSDDGroupesFrame2GrilleDD_CODEPAYS_BDF.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSDDGroupesFrame2GrilleDD_CODEPAYS_BDF.Visible = True
        ' Index 4 places the country code between DD_RS (2) and the amount (5) in the visible
        ' order.
        colSDDGroupesFrame2GrilleDD_CODEPAYS_BDF.VisibleIndex = 4
        colSDDGroupesFrame2GrilleDD_CODEPAYS_BDF.Width = 80
        '
        'colSDDGroupesFrame2GrilleMANDAT_ICS
        '
        colSDDGroupesFrame2GrilleMANDAT_ICS.Caption = "ICS"
        colSDDGroupesFrame2GrilleMANDAT_ICS.FieldName = "MANDAT_ICS"
        colSDDGroupesFrame2GrilleMANDAT_ICS.Name = "colSDDGroupesFrame2GrilleMANDAT_ICS"
        colSDDGroupesFrame2GrilleMANDAT_ICS.Visible = True
        colSDDGroupesFrame2GrilleMANDAT_ICS.OptionsColumn.AllowEdit = False
        colSDDGroupesFrame2GrilleMANDAT_ICS.VisibleIndex = 10
        colSDDGroupesFrame2GrilleMANDAT_ICS.Width = 119
        '
        'colSDDGroupesFrame2GrilleMANDAT_REF
        '
        colSDDGroupesFrame2GrilleMANDAT_REF.Caption = "Référence Mandat"
        ' Like MANDAT_ICS, this column sets no UnboundType, so it reads its field straight from
        ' the data source.
        colSDDGroupesFrame2GrilleMANDAT_REF.FieldName = "DD_MANDAT_REF"
        colSDDGroupesFrame2GrilleMANDAT_REF.Name = "colSDDGroupesFrame2GrilleMANDAT_REF"
        colSDDGroupesFrame2GrilleMANDAT_REF.Visible = True
        colSDDGroupesFrame2GrilleMANDAT_REF.OptionsColumn.AllowEdit = False
        colSDDGroupesFrame2GrilleMANDAT_REF.VisibleIndex = 11
        colSDDGroupesFrame2GrilleMANDAT_REF.Width = 119
        '
        'gfrmMainForm.kpFrame2_SDD6
        '
        gfrmMainForm.kpFrame2_SDD6.Controls.Add(gcFrame2SDDGroupes)
        ' EndInit closes the batches in the order BeginInit opened them. The view then applies the
        ' queued columns, sort order and editor links together.
        CType(gcFrame2SDDGroupes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame2SDDGroupes, System.ComponentModel.ISupportInitialize).EndInit()
        ' Closing the image editor's batch makes its single item and image lists active for
        ' painting the IMAGE column.
        CType(RIICBSDDGroupesFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RIIESDDGroupesFrame2Grille_DD_MONTANT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RIIESDDGroupesFrame2Grille_DD_REF_ID, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) runs the deferred layout immediately, so the grid fills kpFrame2_SDD6
        ' as soon as this routine returns.
        gfrmMainForm.kpFrame2_SDD6.ResumeLayout(True)
    End Sub

End Module
