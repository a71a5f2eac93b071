' Builds at run time a read-only DevExpress grid captioned "Génération Automatique" and docks it
' inside the main form's kpFrame2_SMR4 panel. One public Sub creates the GridControl, its single
' GridView, 28 columns and one image combo editor, and stores them in shared variables. It then
' sets every property and hands the grid to the panel. Nine columns are shown; the other nineteen
' stay hidden but remain in the view's Columns collection under their field names. The grid
' borrows the image collection icGrilles and the context menu cmsGCFrame2 from gfrmMainForm, so
' that form and its panel must exist before this runs. BeginInit/EndInit and
' SuspendLayout/ResumeLayout bracket the setup so the grid and panel settle once at the end.
Imports DevExpress.XtraGrid
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout

Partial Module DataGrid1

#Region "Grille SMR GENERATION_AUTOMATIQUE"
    ''' <summary>
    ''' Each call creates new instances, assigns them to the shared variables and adds the new grid
    ''' to kpFrame2_SMR4. A second call would leave the first grid in the panel's Controls while the
    ''' variables point at the second one. No rows are loaded here: the view ends up with columns
    ''' and options only, and data has to be supplied to it afterwards through these same variables.
    ''' </summary>
    Public Sub CreerGrilleSMR_GENERATION_AUTOMATIQUE()

        '
        'gcFrame2SMRGeneAuto
        '
        gcFrame2SMRGeneAuto = New GridControl()
        ' The view is created beside the control but is linked to it only further down, through
        ' MainView, ViewCollection and the view's own GridControl property. All three links are
        ' set before EndInit, so the control and view are wired together when initialization
        ' completes.
        gvFrame2SMRGeneAuto = New GridView()
        ' Every column object is created before the AddRange block runs, so all of them exist when
        ' they are added. The order of these New lines has no effect; the order of the AddRange
        ' calls fixes the Columns collection order.
        colSMRGeneAutoFrame2GrilleDRE_NUM = New DevExpress.XtraGrid.Columns.GridColumn()
        colSMRGeneAutoFrame2GrilleIMAGE = New DevExpress.XtraGrid.Columns.GridColumn()
        ' The image combo is a repository item, an editor template used to draw cells rather than
        ' a standalone control. It is registered in the grid's RepositoryItems and then attached
        ' to the IMAGE column through ColumnEdit.
        RIICBSMRGeneAutoFrame2Grille_IMAGE = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        colSMRGeneAutoFrame2GrilleSOC_NOM = New DevExpress.XtraGrid.Columns.GridColumn()
        colSMRGeneAutoFrame2GrilleDEST_CODE = New DevExpress.XtraGrid.Columns.GridColumn()
        colSMRGeneAutoFrame2GrilleDRE_RS = New DevExpress.XtraGrid.Columns.GridColumn()
        colSMRGeneAutoFrame2GrilleDRE_EXECUTION = New DevExpress.XtraGrid.Columns.GridColumn()
        colSMRGeneAutoFrame2GrilleDRE_MONTANT = New DevExpress.XtraGrid.Columns.GridColumn()
        colSMRGeneAutoFrame2GrilleDRE_REPERE = New DevExpress.XtraGrid.Columns.GridColumn()
        colSMRGeneAutoFrame2GrilleDRE_AGENCE = New DevExpress.XtraGrid.Columns.GridColumn()
        colSMRGeneAutoFrame2GrilleDRE_IBAN_FORMAT = New DevExpress.XtraGrid.Columns.GridColumn()
        colSMRGeneAutoFrame2GrilleDRE_IBAN = New DevExpress.XtraGrid.Columns.GridColumn()
        colSMRGeneAutoFrame2GrilleDRE_QXBAN = New DevExpress.XtraGrid.Columns.GridColumn()
        colSMRGeneAutoFrame2GrilleID_DEST = New DevExpress.XtraGrid.Columns.GridColumn()
        colSMRGeneAutoFrame2GrilleDRE_AD1 = New DevExpress.XtraGrid.Columns.GridColumn()
        colSMRGeneAutoFrame2GrilleDRE_AD2 = New DevExpress.XtraGrid.Columns.GridColumn()
        colSMRGeneAutoFrame2GrilleSOC_CODE = New DevExpress.XtraGrid.Columns.GridColumn()
        colSMRGeneAutoFrame2GrilleDOD_CODE = New DevExpress.XtraGrid.Columns.GridColumn()
        colSMRGeneAutoFrame2GrilleDRE_DEST_MAIL = New DevExpress.XtraGrid.Columns.GridColumn()
        colSMRGeneAutoFrame2GrilleDRE_DEST_REF = New DevExpress.XtraGrid.Columns.GridColumn()
        colSMRGeneAutoFrame2GrilleDRE_REF_ID = New DevExpress.XtraGrid.Columns.GridColumn()
        colSMRGeneAutoFrame2GrilleDRE_TEL = New DevExpress.XtraGrid.Columns.GridColumn()
        colSMRGeneAutoFrame2GrilleDRE_DEST_CODEPAYS = New DevExpress.XtraGrid.Columns.GridColumn()
        colSMRGeneAutoFrame2GrilleDRE_RI = New DevExpress.XtraGrid.Columns.GridColumn()
        colSMRGeneAutoFrame2GrilleDRE_BQE_BIC = New DevExpress.XtraGrid.Columns.GridColumn()
        colSMRGeneAutoFrame2GrilleDRE_BQE_CODEPAYS = New DevExpress.XtraGrid.Columns.GridColumn()
        colSMRGeneAutoFrame2GrilleID_BANQUE = New DevExpress.XtraGrid.Columns.GridColumn()
        colSMRGeneAutoFrame2GrilleDRE_ECO = New DevExpress.XtraGrid.Columns.GridColumn()
        colSMRGeneAutoFrame2GrilleDRE_CODEPAYS_BDF = New DevExpress.XtraGrid.Columns.GridColumn()
        ' BeginInit on the grid, the view and the repository item defers their reaction to the
        ' many property assignments below until EndInit. Each BeginInit here has a matching
        ' EndInit at the end of the Sub. If one were removed, that component would stay in its
        ' initializing state.
        CType(gcFrame2SMRGeneAuto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2SMRGeneAuto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RIICBSMRGeneAutoFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Suspending the host panel's layout keeps it from repositioning its children while the
        ' grid is configured and added; ResumeLayout(True) at the end then runs a single layout
        ' pass.
        gfrmMainForm.kpFrame2_SMR4.SuspendLayout()
        '
        'gcFrame2SMRGeneAuto
        '
        gcFrame2SMRGeneAuto.ContextMenuStrip = gfrmMainForm.cmsGCFrame2
        ' With Dock set to Fill, the panel sizes the grid to its client area once the grid is
        ' added. The Location, Size and Margin below only apply until that layout pass.
        gcFrame2SMRGeneAuto.Dock = System.Windows.Forms.DockStyle.Fill
        gcFrame2SMRGeneAuto.Location = New System.Drawing.Point(0, 0)
        ' MainView decides which view the control displays. The same view is added to
        ' ViewCollection and given GridControl back below, so control and view reference each
        ' other.
        gcFrame2SMRGeneAuto.MainView = gvFrame2SMRGeneAuto
        gcFrame2SMRGeneAuto.Margin = New System.Windows.Forms.Padding(0)
        gcFrame2SMRGeneAuto.Name = "gcFrame2SMRGeneAuto"
        ' Registering the editor in this grid's own RepositoryItems makes it available as
        ' ColumnEdit for the IMAGE column configured further down.
        gcFrame2SMRGeneAuto.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {RIICBSMRGeneAutoFrame2Grille_IMAGE})
        gcFrame2SMRGeneAuto.Size = New System.Drawing.Size(1042, 336)
        ' TabIndex 6 places the grid in the tab order among the other children of kpFrame2_SMR4.
        gcFrame2SMRGeneAuto.TabIndex = 6
        gcFrame2SMRGeneAuto.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2SMRGeneAuto})
        '
        'gvFrame2SMRGeneAuto
        '
        gvFrame2SMRGeneAuto.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' Columns are added one per call, and their order in the Columns collection follows these
        ' lines. Any code that addresses columns by index depends on that order. Screen order is
        ' set separately by VisibleIndex. A column added this way stays hidden until its Visible
        ' property is set to True.
        Try
            gvFrame2SMRGeneAuto.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colSMRGeneAutoFrame2GrilleDRE_NUM})
            gvFrame2SMRGeneAuto.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colSMRGeneAutoFrame2GrilleIMAGE})
            gvFrame2SMRGeneAuto.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colSMRGeneAutoFrame2GrilleSOC_NOM})
            gvFrame2SMRGeneAuto.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colSMRGeneAutoFrame2GrilleDEST_CODE})
            gvFrame2SMRGeneAuto.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colSMRGeneAutoFrame2GrilleDRE_RS})
            gvFrame2SMRGeneAuto.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colSMRGeneAutoFrame2GrilleDRE_EXECUTION})
            gvFrame2SMRGeneAuto.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colSMRGeneAutoFrame2GrilleDRE_MONTANT})
            gvFrame2SMRGeneAuto.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colSMRGeneAutoFrame2GrilleDRE_REPERE})
            gvFrame2SMRGeneAuto.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colSMRGeneAutoFrame2GrilleDRE_AGENCE})
            gvFrame2SMRGeneAuto.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colSMRGeneAutoFrame2GrilleDRE_IBAN_FORMAT})
            gvFrame2SMRGeneAuto.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colSMRGeneAutoFrame2GrilleDRE_IBAN})
            gvFrame2SMRGeneAuto.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colSMRGeneAutoFrame2GrilleDRE_QXBAN})
            gvFrame2SMRGeneAuto.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colSMRGeneAutoFrame2GrilleID_DEST})
            gvFrame2SMRGeneAuto.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colSMRGeneAutoFrame2GrilleDRE_AD1})
            gvFrame2SMRGeneAuto.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colSMRGeneAutoFrame2GrilleDRE_AD2})
            gvFrame2SMRGeneAuto.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colSMRGeneAutoFrame2GrilleSOC_CODE})
            gvFrame2SMRGeneAuto.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colSMRGeneAutoFrame2GrilleDOD_CODE})
            gvFrame2SMRGeneAuto.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colSMRGeneAutoFrame2GrilleDRE_DEST_MAIL})
            gvFrame2SMRGeneAuto.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colSMRGeneAutoFrame2GrilleDRE_DEST_REF})
            gvFrame2SMRGeneAuto.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colSMRGeneAutoFrame2GrilleDRE_REF_ID})
            gvFrame2SMRGeneAuto.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colSMRGeneAutoFrame2GrilleDRE_TEL})
            gvFrame2SMRGeneAuto.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colSMRGeneAutoFrame2GrilleDRE_DEST_CODEPAYS})
            gvFrame2SMRGeneAuto.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colSMRGeneAutoFrame2GrilleDRE_RI})
            gvFrame2SMRGeneAuto.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colSMRGeneAutoFrame2GrilleDRE_BQE_BIC})
            gvFrame2SMRGeneAuto.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colSMRGeneAutoFrame2GrilleDRE_BQE_CODEPAYS})
            gvFrame2SMRGeneAuto.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colSMRGeneAutoFrame2GrilleID_BANQUE})
            gvFrame2SMRGeneAuto.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colSMRGeneAutoFrame2GrilleDRE_ECO})
            gvFrame2SMRGeneAuto.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colSMRGeneAutoFrame2GrilleDRE_CODEPAYS_BDF})
        Catch ex As System.Exception
            ' If an AddRange call throws, execution jumps here and the additions after it in the
            ' Try are skipped. The Sub then carries on configuring the view with the columns that
            ' were already added.
            Dim msg As String = ""
        End Try
        ' CellFocus draws the focus rectangle around the focused cell. EnableAppearanceFocusedCell
        ' is False below, so the focused cell gets no special colour and the rectangle is its only
        ' cell-level cue.
        gvFrame2SMRGeneAuto.FocusRectStyle = DrawFocusRectStyle.CellFocus
        gvFrame2SMRGeneAuto.GridControl = gcFrame2SMRGeneAuto
        ' The view's Images collection supplies column header glyphs. The IMAGE column's header
        ' ImageIndex 3 is taken from this icGrilles collection, the same one the image combo uses.
        gvFrame2SMRGeneAuto.Images = gfrmMainForm.icGrilles
        ' Names identify the view and columns when layouts are saved and restored. Renaming one
        ' stops it from matching layouts saved under the old name.
        gvFrame2SMRGeneAuto.Name = "gvFrame2SMRGeneAuto"
        gvFrame2SMRGeneAuto.NewItemRowText = "Aucun élément n'est sélectionné"
        ' Turning off quick hide stops a user from dragging a header off the grid to hide it, so
        ' the visible set stays as configured here. AllowFilter False removes the header filter
        ' buttons.
        gvFrame2SMRGeneAuto.OptionsCustomization.AllowQuickHideColumns = False
        ' Incremental search lets the user type to jump to a matching row in the focused column.
        ' The hidden columns switch it off for themselves and cannot take focus, so searching
        ' happens in the visible columns.
        gvFrame2SMRGeneAuto.OptionsBehavior.AllowIncrementalSearch = True
        ' Editable False on the view makes every cell read-only whatever the column options say.
        ' The AllowEdit False set on each column repeats the same rule at column level.
        gvFrame2SMRGeneAuto.OptionsBehavior.Editable = False
        gvFrame2SMRGeneAuto.OptionsCustomization.AllowFilter = False
        ' LayoutVersion is stored with any saved layout of this view. When a layout saved under a
        ' different version is restored, DevExpress raises LayoutUpgrade. Changing this string
        ' lets a changed column set be detected against older saved layouts.
        gvFrame2SMRGeneAuto.OptionsLayout.LayoutVersion = "1"
        gvFrame2SMRGeneAuto.OptionsSelection.EnableAppearanceFocusedCell = False
        ' MultiSelect lets the user select several rows with Ctrl or Shift. Code that reads the
        ' selection must handle a set of rows, for example through GetSelectedRows, and not only
        ' the focused row.
        gvFrame2SMRGeneAuto.OptionsSelection.MultiSelect = True
        ' With the group panel hidden, headers cannot be dragged there to group rows. Without the
        ' row indicator, the leftmost thing drawn is the IMAGE column.
        gvFrame2SMRGeneAuto.OptionsView.ShowGroupPanel = False
        gvFrame2SMRGeneAuto.OptionsView.ShowIndicator = False
        ' "Skin" draws the view with the application's active skin rather than a fixed paint
        ' style.
        gvFrame2SMRGeneAuto.PaintStyleName = "Skin"
        ' Rows are sorted ascending by DEST_CODE when the view opens. That column's value type is
        ' String, so the comparison is textual: codes "9", "10" and "2" appear as "10", "2", "9",
        ' not in numeric order. Users can still click other headers to re-sort, because sorting is
        ' not disabled.
        gvFrame2SMRGeneAuto.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colSMRGeneAutoFrame2GrilleDEST_CODE, DevExpress.Data.ColumnSortOrder.Ascending)})
        gvFrame2SMRGeneAuto.ViewCaption = "Génération Automatique"
        '
        'colSMRGeneAutoFrame2GrilleDRE_NUM
        '
        colSMRGeneAutoFrame2GrilleDRE_NUM.Caption = "DRE_NUM"
        ' DRE_NUM is never made Visible, so it takes no screen space. It keeps its FieldName,
        ' though, so code can still read each row's value through this column or by the name
        ' "DRE_NUM".
        colSMRGeneAutoFrame2GrilleDRE_NUM.FieldName = "DRE_NUM"
        colSMRGeneAutoFrame2GrilleDRE_NUM.Name = "colSMRGeneAutoFrame2GrilleDRE_NUM"
        ' This block of options locks a hidden column down. It cannot take focus, be grouped,
        ' searched, merged, moved or resized, and its caption is suppressed.
        ' ShowInCustomizationForm False keeps it out of the column chooser, so the user has no way
        ' to display it. The same block recurs on most of the hidden columns below.
        colSMRGeneAutoFrame2GrilleDRE_NUM.OptionsColumn.AllowEdit = False
        colSMRGeneAutoFrame2GrilleDRE_NUM.OptionsColumn.AllowFocus = False
        colSMRGeneAutoFrame2GrilleDRE_NUM.OptionsColumn.AllowGroup = DefaultBoolean.False
        colSMRGeneAutoFrame2GrilleDRE_NUM.OptionsColumn.AllowIncrementalSearch = False
        colSMRGeneAutoFrame2GrilleDRE_NUM.OptionsColumn.AllowMerge = DefaultBoolean.False
        colSMRGeneAutoFrame2GrilleDRE_NUM.OptionsColumn.AllowMove = False
        colSMRGeneAutoFrame2GrilleDRE_NUM.OptionsColumn.AllowSize = False
        colSMRGeneAutoFrame2GrilleDRE_NUM.OptionsColumn.FixedWidth = True
        colSMRGeneAutoFrame2GrilleDRE_NUM.OptionsColumn.ReadOnly = True
        colSMRGeneAutoFrame2GrilleDRE_NUM.OptionsColumn.ShowCaption = False
        colSMRGeneAutoFrame2GrilleDRE_NUM.OptionsColumn.ShowInCustomizationForm = False
        ' DRE_NUM is one of five Integer-typed columns, with ID_DEST, SOC_CODE, DOD_CODE and
        ' ID_BANQUE. DRE_EXECUTION is DateTime, DRE_MONTANT is Decimal and the remaining
        ' twenty-one are String. The declared type governs how values compare when sorting and
        ' which default editor the column gets.
        colSMRGeneAutoFrame2GrilleDRE_NUM.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        '
        'colSMRGeneAutoFrame2GrilleIMAGE
        '
        colSMRGeneAutoFrame2GrilleIMAGE.ColumnEdit = RIICBSMRGeneAutoFrame2Grille_IMAGE
        ' IMAGE has no Caption. Its header shows image 3 of icGrilles, centred by ImageAlignment,
        ' and its cells are drawn by the image combo editor rather than as plain text.
        colSMRGeneAutoFrame2GrilleIMAGE.FieldName = "IMAGE"
        colSMRGeneAutoFrame2GrilleIMAGE.ImageAlignment = System.Drawing.StringAlignment.Center
        colSMRGeneAutoFrame2GrilleIMAGE.ImageIndex = 3
        ' Width and MinWidth are both 50 and AllowSize is False, so the column stays 50 pixels
        ' wide. VisibleIndex 0 makes it the leftmost column.
        colSMRGeneAutoFrame2GrilleIMAGE.MinWidth = 50
        colSMRGeneAutoFrame2GrilleIMAGE.Name = "colSMRGeneAutoFrame2GrilleIMAGE"
        colSMRGeneAutoFrame2GrilleIMAGE.OptionsColumn.AllowEdit = False
        colSMRGeneAutoFrame2GrilleIMAGE.OptionsColumn.AllowSize = False
        ' The String type matters for the editor. Its only item has the string value "0", so a
        ' cell whose value is the string "0" matches that item and shows its image.
        colSMRGeneAutoFrame2GrilleIMAGE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSMRGeneAutoFrame2GrilleIMAGE.Visible = True
        ' Visible order, by VisibleIndex: IMAGE 0, DEST_CODE 1, DRE_RS 2, DRE_MONTANT 3,
        ' DRE_EXECUTION 4, DRE_REPERE 5, DRE_QXBAN 6, DRE_IBAN 7, DRE_REF_ID 8. This differs from
        ' the order of the configuration blocks in this Sub.
        colSMRGeneAutoFrame2GrilleIMAGE.VisibleIndex = 0
        colSMRGeneAutoFrame2GrilleIMAGE.Width = 50
        '
        'RIICBSMRGeneAutoFrame2Grille_IMAGE
        '
        RIICBSMRGeneAutoFrame2Grille_IMAGE.AutoHeight = False
        ' The combo button is declared, but ShowDropDown Never and ReadOnly keep the list from
        ' ever opening. The editor serves only to draw the image of the matched item.
        RIICBSMRGeneAutoFrame2Grille_IMAGE.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ' CycleOnDblClick False stops a double-click from stepping to the next item. UseCtrlScroll
        ' False likewise stops Ctrl plus mouse wheel from changing the value.
        RIICBSMRGeneAutoFrame2Grille_IMAGE.CycleOnDblClick = False
        RIICBSMRGeneAutoFrame2Grille_IMAGE.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        ' The single item has description "", value "0" and image index 4. A cell holding "0"
        ' shows image 4 of icGrilles with no text, centred by GlyphAlignment. A cell with any
        ' other value matches no item and gets no image from this list.
        RIICBSMRGeneAutoFrame2Grille_IMAGE.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", "0", 4)})
        ' Large and small image lists both point to icGrilles, so index 4 here and header index 3
        ' on the column resolve in the same collection.
        RIICBSMRGeneAutoFrame2Grille_IMAGE.LargeImages = gfrmMainForm.icGrilles
        RIICBSMRGeneAutoFrame2Grille_IMAGE.Name = "RIICBSMRGeneAutoFrame2Grille_IMAGE"
        RIICBSMRGeneAutoFrame2Grille_IMAGE.ReadOnly = True
        RIICBSMRGeneAutoFrame2Grille_IMAGE.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        RIICBSMRGeneAutoFrame2Grille_IMAGE.ShowPopupShadow = False
        RIICBSMRGeneAutoFrame2Grille_IMAGE.SmallImages = gfrmMainForm.icGrilles
        RIICBSMRGeneAutoFrame2Grille_IMAGE.UseCtrlScroll = False
        '
        'colSMRGeneAutoFrame2GrilleSOC_NOM
        '
        colSMRGeneAutoFrame2GrilleSOC_NOM.Caption = "SOC_NOM"
        ' SOC_NOM is hidden and carries the full lock-down block, so it exists only so its value
        ' can be read per row.
        colSMRGeneAutoFrame2GrilleSOC_NOM.FieldName = "SOC_NOM"
        colSMRGeneAutoFrame2GrilleSOC_NOM.Name = "colSMRGeneAutoFrame2GrilleSOC_NOM"
        colSMRGeneAutoFrame2GrilleSOC_NOM.OptionsColumn.AllowEdit = False
        colSMRGeneAutoFrame2GrilleSOC_NOM.OptionsColumn.AllowFocus = False
        colSMRGeneAutoFrame2GrilleSOC_NOM.OptionsColumn.AllowGroup = DefaultBoolean.False
        colSMRGeneAutoFrame2GrilleSOC_NOM.OptionsColumn.AllowIncrementalSearch = False
        colSMRGeneAutoFrame2GrilleSOC_NOM.OptionsColumn.AllowMerge = DefaultBoolean.False
        colSMRGeneAutoFrame2GrilleSOC_NOM.OptionsColumn.AllowMove = False
        colSMRGeneAutoFrame2GrilleSOC_NOM.OptionsColumn.AllowSize = False
        colSMRGeneAutoFrame2GrilleSOC_NOM.OptionsColumn.FixedWidth = True
        colSMRGeneAutoFrame2GrilleSOC_NOM.OptionsColumn.ReadOnly = True
        colSMRGeneAutoFrame2GrilleSOC_NOM.OptionsColumn.ShowCaption = False
        colSMRGeneAutoFrame2GrilleSOC_NOM.OptionsColumn.ShowInCustomizationForm = False
        colSMRGeneAutoFrame2GrilleSOC_NOM.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colSMRGeneAutoFrame2GrilleDEST_CODE
        '
        colSMRGeneAutoFrame2GrilleDEST_CODE.AppearanceCell.Options.UseTextOptions = True
        ' UseTextOptions must be True, or the HAlignment on the next line is ignored. Near pins
        ' the codes to the left edge of the cell.
        colSMRGeneAutoFrame2GrilleDEST_CODE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        ' DEST_CODE is the default sort column set in SortInfo above. Width and MinWidth of 110
        ' mean it opens at 110 pixels and can be widened but not narrowed below that.
        colSMRGeneAutoFrame2GrilleDEST_CODE.Caption = "Code destinataire"
        colSMRGeneAutoFrame2GrilleDEST_CODE.FieldName = "DEST_CODE"
        colSMRGeneAutoFrame2GrilleDEST_CODE.MinWidth = 110
        colSMRGeneAutoFrame2GrilleDEST_CODE.Name = "colSMRGeneAutoFrame2GrilleDEST_CODE"
        colSMRGeneAutoFrame2GrilleDEST_CODE.OptionsColumn.AllowEdit = False
        colSMRGeneAutoFrame2GrilleDEST_CODE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSMRGeneAutoFrame2GrilleDEST_CODE.Visible = True
        colSMRGeneAutoFrame2GrilleDEST_CODE.VisibleIndex = 1
        colSMRGeneAutoFrame2GrilleDEST_CODE.Width = 110
        '
        'colSMRGeneAutoFrame2GrilleDRE_RS
        '
        colSMRGeneAutoFrame2GrilleDRE_RS.Caption = "Nom ou raison sociale"
        ' DRE_RS opens at its minimum of 130 pixels. It sits third from the left, after IMAGE and
        ' DEST_CODE.
        colSMRGeneAutoFrame2GrilleDRE_RS.FieldName = "DRE_RS"
        colSMRGeneAutoFrame2GrilleDRE_RS.MinWidth = 130
        colSMRGeneAutoFrame2GrilleDRE_RS.Name = "colSMRGeneAutoFrame2GrilleDRE_RS"
        colSMRGeneAutoFrame2GrilleDRE_RS.OptionsColumn.AllowEdit = False
        colSMRGeneAutoFrame2GrilleDRE_RS.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSMRGeneAutoFrame2GrilleDRE_RS.Visible = True
        colSMRGeneAutoFrame2GrilleDRE_RS.VisibleIndex = 2
        colSMRGeneAutoFrame2GrilleDRE_RS.Width = 130
        '
        'colSMRGeneAutoFrame2GrilleDRE_EXECUTION
        '
        colSMRGeneAutoFrame2GrilleDRE_EXECUTION.Caption = "Exécution"
        ' Format "d" on a DateTime column shows the current culture's short date pattern and drops
        ' the time part. The stored value keeps its time, so sorting by this column still orders
        ' by full date and time.
        colSMRGeneAutoFrame2GrilleDRE_EXECUTION.DisplayFormat.FormatString = "d"
        colSMRGeneAutoFrame2GrilleDRE_EXECUTION.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colSMRGeneAutoFrame2GrilleDRE_EXECUTION.FieldName = "DRE_EXECUTION"
        ' No Width is set, so the column opens at the grid's default width but cannot shrink below
        ' 75. VisibleIndex 4 puts it after DRE_MONTANT (3) even though that column is configured
        ' after this one.
        colSMRGeneAutoFrame2GrilleDRE_EXECUTION.MinWidth = 75
        colSMRGeneAutoFrame2GrilleDRE_EXECUTION.Name = "colSMRGeneAutoFrame2GrilleDRE_EXECUTION"
        colSMRGeneAutoFrame2GrilleDRE_EXECUTION.OptionsColumn.AllowEdit = False
        colSMRGeneAutoFrame2GrilleDRE_EXECUTION.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colSMRGeneAutoFrame2GrilleDRE_EXECUTION.Visible = True
        colSMRGeneAutoFrame2GrilleDRE_EXECUTION.VisibleIndex = 4
        '
        'colSMRGeneAutoFrame2GrilleDRE_MONTANT
        '
        colSMRGeneAutoFrame2GrilleDRE_MONTANT.AppearanceCell.Options.UseTextOptions = True
        ' Header and cells are both right-aligned so amounts line up by their last digits under a
        ' right-aligned title. Each alignment needs its own UseTextOptions True.
        colSMRGeneAutoFrame2GrilleDRE_MONTANT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colSMRGeneAutoFrame2GrilleDRE_MONTANT.AppearanceHeader.Options.UseTextOptions = True
        colSMRGeneAutoFrame2GrilleDRE_MONTANT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colSMRGeneAutoFrame2GrilleDRE_MONTANT.Caption = "Montant (EUR)"
        ' Format "n" on a Decimal column adds group separators and uses the culture's default of
        ' two decimals. For example, 1234.5 shows as "1,234.50" under English settings and "1
        ' 234,50" under French ones. The format adds no currency symbol; the unit appears only in
        ' the caption.
        colSMRGeneAutoFrame2GrilleDRE_MONTANT.DisplayFormat.FormatString = "n"
        colSMRGeneAutoFrame2GrilleDRE_MONTANT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colSMRGeneAutoFrame2GrilleDRE_MONTANT.FieldName = "DRE_MONTANT"
        colSMRGeneAutoFrame2GrilleDRE_MONTANT.MinWidth = 100
        colSMRGeneAutoFrame2GrilleDRE_MONTANT.Name = "colSMRGeneAutoFrame2GrilleDRE_MONTANT"
        colSMRGeneAutoFrame2GrilleDRE_MONTANT.OptionsColumn.AllowEdit = False
        colSMRGeneAutoFrame2GrilleDRE_MONTANT.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        colSMRGeneAutoFrame2GrilleDRE_MONTANT.Visible = True
        colSMRGeneAutoFrame2GrilleDRE_MONTANT.VisibleIndex = 3
        colSMRGeneAutoFrame2GrilleDRE_MONTANT.Width = 100
        '
        'colSMRGeneAutoFrame2GrilleDRE_REPERE
        '
        colSMRGeneAutoFrame2GrilleDRE_REPERE.Caption = "Groupe"
        ' DRE_REPERE is captioned "Groupe" and is a plain read-only text column. It opens at its
        ' minimum of 60 pixels.
        colSMRGeneAutoFrame2GrilleDRE_REPERE.FieldName = "DRE_REPERE"
        colSMRGeneAutoFrame2GrilleDRE_REPERE.MinWidth = 60
        colSMRGeneAutoFrame2GrilleDRE_REPERE.Name = "colSMRGeneAutoFrame2GrilleDRE_REPERE"
        colSMRGeneAutoFrame2GrilleDRE_REPERE.OptionsColumn.AllowEdit = False
        colSMRGeneAutoFrame2GrilleDRE_REPERE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSMRGeneAutoFrame2GrilleDRE_REPERE.Visible = True
        colSMRGeneAutoFrame2GrilleDRE_REPERE.VisibleIndex = 5
        colSMRGeneAutoFrame2GrilleDRE_REPERE.Width = 60
        '
        'colSMRGeneAutoFrame2GrilleDRE_AGENCE
        '
        colSMRGeneAutoFrame2GrilleDRE_AGENCE.Caption = "DRE_AGENCE"
        ' DRE_AGENCE is hidden with the full lock-down block, like SOC_NOM.
        colSMRGeneAutoFrame2GrilleDRE_AGENCE.FieldName = "DRE_AGENCE"
        colSMRGeneAutoFrame2GrilleDRE_AGENCE.Name = "colSMRGeneAutoFrame2GrilleDRE_AGENCE"
        colSMRGeneAutoFrame2GrilleDRE_AGENCE.OptionsColumn.AllowEdit = False
        colSMRGeneAutoFrame2GrilleDRE_AGENCE.OptionsColumn.AllowFocus = False
        colSMRGeneAutoFrame2GrilleDRE_AGENCE.OptionsColumn.AllowGroup = DefaultBoolean.False
        colSMRGeneAutoFrame2GrilleDRE_AGENCE.OptionsColumn.AllowIncrementalSearch = False
        colSMRGeneAutoFrame2GrilleDRE_AGENCE.OptionsColumn.AllowMerge = DefaultBoolean.False
        colSMRGeneAutoFrame2GrilleDRE_AGENCE.OptionsColumn.AllowMove = False
        colSMRGeneAutoFrame2GrilleDRE_AGENCE.OptionsColumn.AllowSize = False
        colSMRGeneAutoFrame2GrilleDRE_AGENCE.OptionsColumn.FixedWidth = True
        colSMRGeneAutoFrame2GrilleDRE_AGENCE.OptionsColumn.ReadOnly = True
        colSMRGeneAutoFrame2GrilleDRE_AGENCE.OptionsColumn.ShowCaption = False
        colSMRGeneAutoFrame2GrilleDRE_AGENCE.OptionsColumn.ShowInCustomizationForm = False
        colSMRGeneAutoFrame2GrilleDRE_AGENCE.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colSMRGeneAutoFrame2GrilleDRE_IBAN_FORMAT
        '
        colSMRGeneAutoFrame2GrilleDRE_IBAN_FORMAT.Caption = "DRE_IBAN_FORMAT"
        ' DRE_IBAN_FORMAT is hidden and locked down. It is separate from the visible DRE_IBAN
        ' column below, so both can be read per row.
        colSMRGeneAutoFrame2GrilleDRE_IBAN_FORMAT.FieldName = "DRE_IBAN_FORMAT"
        colSMRGeneAutoFrame2GrilleDRE_IBAN_FORMAT.Name = "colSMRGeneAutoFrame2GrilleDRE_IBAN_FORMAT"
        colSMRGeneAutoFrame2GrilleDRE_IBAN_FORMAT.OptionsColumn.AllowEdit = False
        colSMRGeneAutoFrame2GrilleDRE_IBAN_FORMAT.OptionsColumn.AllowFocus = False
        colSMRGeneAutoFrame2GrilleDRE_IBAN_FORMAT.OptionsColumn.AllowGroup = DefaultBoolean.False
        colSMRGeneAutoFrame2GrilleDRE_IBAN_FORMAT.OptionsColumn.AllowIncrementalSearch = False
        colSMRGeneAutoFrame2GrilleDRE_IBAN_FORMAT.OptionsColumn.AllowMerge = DefaultBoolean.False
        colSMRGeneAutoFrame2GrilleDRE_IBAN_FORMAT.OptionsColumn.AllowMove = False
        colSMRGeneAutoFrame2GrilleDRE_IBAN_FORMAT.OptionsColumn.AllowSize = False
        colSMRGeneAutoFrame2GrilleDRE_IBAN_FORMAT.OptionsColumn.FixedWidth = True
        colSMRGeneAutoFrame2GrilleDRE_IBAN_FORMAT.OptionsColumn.ReadOnly = True
        colSMRGeneAutoFrame2GrilleDRE_IBAN_FORMAT.OptionsColumn.ShowCaption = False
        colSMRGeneAutoFrame2GrilleDRE_IBAN_FORMAT.OptionsColumn.ShowInCustomizationForm = False
        colSMRGeneAutoFrame2GrilleDRE_IBAN_FORMAT.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colSMRGeneAutoFrame2GrilleDRE_IBAN
        '
        colSMRGeneAutoFrame2GrilleDRE_IBAN.Caption = "IBAN"
        ' DRE_IBAN and DRE_QXBAN both open at 151 pixels and can be narrowed to 50. QXBAN
        ' (VisibleIndex 6) is shown before IBAN (7), although it is configured after it here.
        colSMRGeneAutoFrame2GrilleDRE_IBAN.FieldName = "DRE_IBAN"
        colSMRGeneAutoFrame2GrilleDRE_IBAN.MinWidth = 50
        colSMRGeneAutoFrame2GrilleDRE_IBAN.Name = "colSMRGeneAutoFrame2GrilleDRE_IBAN"
        colSMRGeneAutoFrame2GrilleDRE_IBAN.OptionsColumn.AllowEdit = False
        colSMRGeneAutoFrame2GrilleDRE_IBAN.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSMRGeneAutoFrame2GrilleDRE_IBAN.Visible = True
        colSMRGeneAutoFrame2GrilleDRE_IBAN.VisibleIndex = 7
        colSMRGeneAutoFrame2GrilleDRE_IBAN.Width = 151
        '
        'colSMRGeneAutoFrame2GrilleDRE_QXBAN
        '
        colSMRGeneAutoFrame2GrilleDRE_QXBAN.Caption = "QXBAN"
        colSMRGeneAutoFrame2GrilleDRE_QXBAN.FieldName = "DRE_QXBAN"
        colSMRGeneAutoFrame2GrilleDRE_QXBAN.MinWidth = 50
        colSMRGeneAutoFrame2GrilleDRE_QXBAN.Name = "colSMRGeneAutoFrame2GrilleDRE_QXBAN"
        colSMRGeneAutoFrame2GrilleDRE_QXBAN.OptionsColumn.AllowEdit = False
        colSMRGeneAutoFrame2GrilleDRE_QXBAN.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSMRGeneAutoFrame2GrilleDRE_QXBAN.Visible = True
        colSMRGeneAutoFrame2GrilleDRE_QXBAN.VisibleIndex = 6
        colSMRGeneAutoFrame2GrilleDRE_QXBAN.Width = 151
        '
        'colSMRGeneAutoFrame2GrilleID_DEST
        '
        colSMRGeneAutoFrame2GrilleID_DEST.Caption = "ID_DEST"
        ' ID_DEST sets only caption, field, name and type, so it keeps the default column options.
        ' Unlike the other eighteen hidden columns, it stays listed in the column chooser
        ' (ShowInCustomizationForm defaults to True). A user who opens the chooser can therefore
        ' display it, and once shown it can take focus.
        colSMRGeneAutoFrame2GrilleID_DEST.FieldName = "ID_DEST"
        colSMRGeneAutoFrame2GrilleID_DEST.Name = "colSMRGeneAutoFrame2GrilleID_DEST"
        colSMRGeneAutoFrame2GrilleID_DEST.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        '
        'colSMRGeneAutoFrame2GrilleDRE_AD1
        '
        colSMRGeneAutoFrame2GrilleDRE_AD1.Caption = "DRE_AD1"
        ' DRE_AD1 and DRE_AD2, below, are hidden and locked down identically. Their values are
        ' reachable only through code.
        colSMRGeneAutoFrame2GrilleDRE_AD1.FieldName = "DRE_AD1"
        colSMRGeneAutoFrame2GrilleDRE_AD1.Name = "colSMRGeneAutoFrame2GrilleDRE_AD1"
        colSMRGeneAutoFrame2GrilleDRE_AD1.OptionsColumn.AllowEdit = False
        colSMRGeneAutoFrame2GrilleDRE_AD1.OptionsColumn.AllowFocus = False
        colSMRGeneAutoFrame2GrilleDRE_AD1.OptionsColumn.AllowGroup = DefaultBoolean.False
        colSMRGeneAutoFrame2GrilleDRE_AD1.OptionsColumn.AllowIncrementalSearch = False
        colSMRGeneAutoFrame2GrilleDRE_AD1.OptionsColumn.AllowMerge = DefaultBoolean.False
        colSMRGeneAutoFrame2GrilleDRE_AD1.OptionsColumn.AllowMove = False
        colSMRGeneAutoFrame2GrilleDRE_AD1.OptionsColumn.AllowSize = False
        colSMRGeneAutoFrame2GrilleDRE_AD1.OptionsColumn.FixedWidth = True
        colSMRGeneAutoFrame2GrilleDRE_AD1.OptionsColumn.ReadOnly = True
        colSMRGeneAutoFrame2GrilleDRE_AD1.OptionsColumn.ShowCaption = False
        colSMRGeneAutoFrame2GrilleDRE_AD1.OptionsColumn.ShowInCustomizationForm = False
        colSMRGeneAutoFrame2GrilleDRE_AD1.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colSMRGeneAutoFrame2GrilleDRE_AD2
        '
        colSMRGeneAutoFrame2GrilleDRE_AD2.Caption = "DRE_AD2"
        colSMRGeneAutoFrame2GrilleDRE_AD2.FieldName = "DRE_AD2"
        colSMRGeneAutoFrame2GrilleDRE_AD2.Name = "colSMRGeneAutoFrame2GrilleDRE_AD2"
        colSMRGeneAutoFrame2GrilleDRE_AD2.OptionsColumn.AllowEdit = False
        colSMRGeneAutoFrame2GrilleDRE_AD2.OptionsColumn.AllowFocus = False
        colSMRGeneAutoFrame2GrilleDRE_AD2.OptionsColumn.AllowGroup = DefaultBoolean.False
        colSMRGeneAutoFrame2GrilleDRE_AD2.OptionsColumn.AllowIncrementalSearch = False
        colSMRGeneAutoFrame2GrilleDRE_AD2.OptionsColumn.AllowMerge = DefaultBoolean.False
        colSMRGeneAutoFrame2GrilleDRE_AD2.OptionsColumn.AllowMove = False
        colSMRGeneAutoFrame2GrilleDRE_AD2.OptionsColumn.AllowSize = False
        colSMRGeneAutoFrame2GrilleDRE_AD2.OptionsColumn.FixedWidth = True
        colSMRGeneAutoFrame2GrilleDRE_AD2.OptionsColumn.ReadOnly = True
        colSMRGeneAutoFrame2GrilleDRE_AD2.OptionsColumn.ShowCaption = False
        colSMRGeneAutoFrame2GrilleDRE_AD2.OptionsColumn.ShowInCustomizationForm = False
        colSMRGeneAutoFrame2GrilleDRE_AD2.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colSMRGeneAutoFrame2GrilleSOC_CODE
        '
        colSMRGeneAutoFrame2GrilleSOC_CODE.Caption = "SOC_CODE"
        ' SOC_CODE is hidden and Integer-typed. Like DOD_CODE, DRE_DEST_MAIL, DRE_TEL and
        ' ID_BANQUE, it sets neither FixedWidth nor ReadOnly. The column is hidden and the view is
        ' not editable, so this changes nothing the user sees.
        colSMRGeneAutoFrame2GrilleSOC_CODE.FieldName = "SOC_CODE"
        colSMRGeneAutoFrame2GrilleSOC_CODE.Name = "colSMRGeneAutoFrame2GrilleSOC_CODE"
        colSMRGeneAutoFrame2GrilleSOC_CODE.OptionsColumn.AllowEdit = False
        colSMRGeneAutoFrame2GrilleSOC_CODE.OptionsColumn.AllowFocus = False
        colSMRGeneAutoFrame2GrilleSOC_CODE.OptionsColumn.AllowGroup = DefaultBoolean.False
        colSMRGeneAutoFrame2GrilleSOC_CODE.OptionsColumn.AllowIncrementalSearch = False
        colSMRGeneAutoFrame2GrilleSOC_CODE.OptionsColumn.AllowMerge = DefaultBoolean.False
        colSMRGeneAutoFrame2GrilleSOC_CODE.OptionsColumn.AllowMove = False
        colSMRGeneAutoFrame2GrilleSOC_CODE.OptionsColumn.AllowSize = False
        colSMRGeneAutoFrame2GrilleSOC_CODE.OptionsColumn.ShowCaption = False
        colSMRGeneAutoFrame2GrilleSOC_CODE.OptionsColumn.ShowInCustomizationForm = False
        colSMRGeneAutoFrame2GrilleSOC_CODE.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        '
        'colSMRGeneAutoFrame2GrilleDOD_CODE
        '
        colSMRGeneAutoFrame2GrilleDOD_CODE.Caption = "DOD_CODE"
        ' DOD_CODE is hidden and Integer-typed. Its values are compared numerically if code ever
        ' sorts or filters on it.
        colSMRGeneAutoFrame2GrilleDOD_CODE.FieldName = "DOD_CODE"
        colSMRGeneAutoFrame2GrilleDOD_CODE.Name = "colSMRGeneAutoFrame2GrilleDOD_CODE"
        colSMRGeneAutoFrame2GrilleDOD_CODE.OptionsColumn.AllowEdit = False
        colSMRGeneAutoFrame2GrilleDOD_CODE.OptionsColumn.AllowFocus = False
        colSMRGeneAutoFrame2GrilleDOD_CODE.OptionsColumn.AllowGroup = DefaultBoolean.False
        colSMRGeneAutoFrame2GrilleDOD_CODE.OptionsColumn.AllowIncrementalSearch = False
        colSMRGeneAutoFrame2GrilleDOD_CODE.OptionsColumn.AllowMerge = DefaultBoolean.False
        colSMRGeneAutoFrame2GrilleDOD_CODE.OptionsColumn.AllowMove = False
        colSMRGeneAutoFrame2GrilleDOD_CODE.OptionsColumn.AllowSize = False
        colSMRGeneAutoFrame2GrilleDOD_CODE.OptionsColumn.ShowCaption = False
        colSMRGeneAutoFrame2GrilleDOD_CODE.OptionsColumn.ShowInCustomizationForm = False
        colSMRGeneAutoFrame2GrilleDOD_CODE.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        '
        'colSMRGeneAutoFrame2GrilleDRE_DEST_MAIL
        '
        colSMRGeneAutoFrame2GrilleDRE_DEST_MAIL.Caption = "DRE_DEST_MAIL"
        ' DRE_DEST_MAIL is a hidden String column without FixedWidth or ReadOnly, as noted at
        ' SOC_CODE.
        colSMRGeneAutoFrame2GrilleDRE_DEST_MAIL.FieldName = "DRE_DEST_MAIL"
        colSMRGeneAutoFrame2GrilleDRE_DEST_MAIL.Name = "colSMRGeneAutoFrame2GrilleDRE_DEST_MAIL"
        colSMRGeneAutoFrame2GrilleDRE_DEST_MAIL.OptionsColumn.AllowEdit = False
        colSMRGeneAutoFrame2GrilleDRE_DEST_MAIL.OptionsColumn.AllowFocus = False
        colSMRGeneAutoFrame2GrilleDRE_DEST_MAIL.OptionsColumn.AllowGroup = DefaultBoolean.False
        colSMRGeneAutoFrame2GrilleDRE_DEST_MAIL.OptionsColumn.AllowIncrementalSearch = False
        colSMRGeneAutoFrame2GrilleDRE_DEST_MAIL.OptionsColumn.AllowMerge = DefaultBoolean.False
        colSMRGeneAutoFrame2GrilleDRE_DEST_MAIL.OptionsColumn.AllowMove = False
        colSMRGeneAutoFrame2GrilleDRE_DEST_MAIL.OptionsColumn.AllowSize = False
        colSMRGeneAutoFrame2GrilleDRE_DEST_MAIL.OptionsColumn.ShowCaption = False
        colSMRGeneAutoFrame2GrilleDRE_DEST_MAIL.OptionsColumn.ShowInCustomizationForm = False
        colSMRGeneAutoFrame2GrilleDRE_DEST_MAIL.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colSMRGeneAutoFrame2GrilleDRE_DEST_REF
        '
        colSMRGeneAutoFrame2GrilleDRE_DEST_REF.Caption = "DRE_DEST_REF"
        ' DRE_DEST_REF is hidden. The visible column captioned "Référence" is DRE_REF_ID,
        ' configured next.
        colSMRGeneAutoFrame2GrilleDRE_DEST_REF.FieldName = "DRE_DEST_REF"
        colSMRGeneAutoFrame2GrilleDRE_DEST_REF.Name = "colSMRGeneAutoFrame2GrilleDRE_DEST_REF"
        colSMRGeneAutoFrame2GrilleDRE_DEST_REF.OptionsColumn.AllowEdit = False
        colSMRGeneAutoFrame2GrilleDRE_DEST_REF.OptionsColumn.AllowFocus = False
        colSMRGeneAutoFrame2GrilleDRE_DEST_REF.OptionsColumn.AllowGroup = DefaultBoolean.False
        colSMRGeneAutoFrame2GrilleDRE_DEST_REF.OptionsColumn.AllowIncrementalSearch = False
        colSMRGeneAutoFrame2GrilleDRE_DEST_REF.OptionsColumn.AllowMerge = DefaultBoolean.False
        colSMRGeneAutoFrame2GrilleDRE_DEST_REF.OptionsColumn.AllowMove = False
        colSMRGeneAutoFrame2GrilleDRE_DEST_REF.OptionsColumn.AllowSize = False
        colSMRGeneAutoFrame2GrilleDRE_DEST_REF.OptionsColumn.FixedWidth = True
        colSMRGeneAutoFrame2GrilleDRE_DEST_REF.OptionsColumn.ReadOnly = True
        colSMRGeneAutoFrame2GrilleDRE_DEST_REF.OptionsColumn.ShowCaption = False
        colSMRGeneAutoFrame2GrilleDRE_DEST_REF.OptionsColumn.ShowInCustomizationForm = False
        colSMRGeneAutoFrame2GrilleDRE_DEST_REF.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colSMRGeneAutoFrame2GrilleDRE_REF_ID
        '
        colSMRGeneAutoFrame2GrilleDRE_REF_ID.Caption = "Référence"
        ' DRE_REF_ID has VisibleIndex 8, making it the rightmost visible column. It opens at 144
        ' pixels and can be narrowed to 75.
        colSMRGeneAutoFrame2GrilleDRE_REF_ID.FieldName = "DRE_REF_ID"
        colSMRGeneAutoFrame2GrilleDRE_REF_ID.MinWidth = 75
        colSMRGeneAutoFrame2GrilleDRE_REF_ID.Name = "colSMRGeneAutoFrame2GrilleDRE_REF_ID"
        colSMRGeneAutoFrame2GrilleDRE_REF_ID.OptionsColumn.AllowEdit = False
        colSMRGeneAutoFrame2GrilleDRE_REF_ID.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSMRGeneAutoFrame2GrilleDRE_REF_ID.Visible = True
        colSMRGeneAutoFrame2GrilleDRE_REF_ID.VisibleIndex = 8
        colSMRGeneAutoFrame2GrilleDRE_REF_ID.Width = 144
        '
        'colSMRGeneAutoFrame2GrilleDRE_TEL
        '
        colSMRGeneAutoFrame2GrilleDRE_TEL.Caption = "DRE_TEL"
        ' DRE_TEL is a hidden String column without FixedWidth or ReadOnly, as noted at SOC_CODE.
        colSMRGeneAutoFrame2GrilleDRE_TEL.FieldName = "DRE_TEL"
        colSMRGeneAutoFrame2GrilleDRE_TEL.Name = "colSMRGeneAutoFrame2GrilleDRE_TEL"
        colSMRGeneAutoFrame2GrilleDRE_TEL.OptionsColumn.AllowEdit = False
        colSMRGeneAutoFrame2GrilleDRE_TEL.OptionsColumn.AllowFocus = False
        colSMRGeneAutoFrame2GrilleDRE_TEL.OptionsColumn.AllowGroup = DefaultBoolean.False
        colSMRGeneAutoFrame2GrilleDRE_TEL.OptionsColumn.AllowIncrementalSearch = False
        colSMRGeneAutoFrame2GrilleDRE_TEL.OptionsColumn.AllowMerge = DefaultBoolean.False
        colSMRGeneAutoFrame2GrilleDRE_TEL.OptionsColumn.AllowMove = False
        colSMRGeneAutoFrame2GrilleDRE_TEL.OptionsColumn.AllowSize = False
        colSMRGeneAutoFrame2GrilleDRE_TEL.OptionsColumn.ShowCaption = False
        colSMRGeneAutoFrame2GrilleDRE_TEL.OptionsColumn.ShowInCustomizationForm = False
        colSMRGeneAutoFrame2GrilleDRE_TEL.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colSMRGeneAutoFrame2GrilleDRE_DEST_CODEPAYS
        '
        colSMRGeneAutoFrame2GrilleDRE_DEST_CODEPAYS.Caption = "DRE_DEST_CODEPAYS"
        ' DRE_DEST_CODEPAYS is hidden with the full lock-down block. It is distinct from
        ' DRE_BQE_CODEPAYS and DRE_CODEPAYS_BDF further down.
        colSMRGeneAutoFrame2GrilleDRE_DEST_CODEPAYS.FieldName = "DRE_DEST_CODEPAYS"
        colSMRGeneAutoFrame2GrilleDRE_DEST_CODEPAYS.Name = "colSMRGeneAutoFrame2GrilleDRE_DEST_CODEPAYS"
        colSMRGeneAutoFrame2GrilleDRE_DEST_CODEPAYS.OptionsColumn.AllowEdit = False
        colSMRGeneAutoFrame2GrilleDRE_DEST_CODEPAYS.OptionsColumn.AllowFocus = False
        colSMRGeneAutoFrame2GrilleDRE_DEST_CODEPAYS.OptionsColumn.AllowGroup = DefaultBoolean.False
        colSMRGeneAutoFrame2GrilleDRE_DEST_CODEPAYS.OptionsColumn.AllowIncrementalSearch = False
        colSMRGeneAutoFrame2GrilleDRE_DEST_CODEPAYS.OptionsColumn.AllowMerge = DefaultBoolean.False
        colSMRGeneAutoFrame2GrilleDRE_DEST_CODEPAYS.OptionsColumn.AllowMove = False
        colSMRGeneAutoFrame2GrilleDRE_DEST_CODEPAYS.OptionsColumn.AllowSize = False
        colSMRGeneAutoFrame2GrilleDRE_DEST_CODEPAYS.OptionsColumn.FixedWidth = True
        colSMRGeneAutoFrame2GrilleDRE_DEST_CODEPAYS.OptionsColumn.ReadOnly = True
        colSMRGeneAutoFrame2GrilleDRE_DEST_CODEPAYS.OptionsColumn.ShowCaption = False
        colSMRGeneAutoFrame2GrilleDRE_DEST_CODEPAYS.OptionsColumn.ShowInCustomizationForm = False
        colSMRGeneAutoFrame2GrilleDRE_DEST_CODEPAYS.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colSMRGeneAutoFrame2GrilleDRE_RI
        '
        colSMRGeneAutoFrame2GrilleDRE_RI.Caption = "DRE_RI"
        ' DRE_RI is hidden and locked down. It is a String column read only by code.
        colSMRGeneAutoFrame2GrilleDRE_RI.FieldName = "DRE_RI"
        colSMRGeneAutoFrame2GrilleDRE_RI.Name = "colSMRGeneAutoFrame2GrilleDRE_RI"
        colSMRGeneAutoFrame2GrilleDRE_RI.OptionsColumn.AllowEdit = False
        colSMRGeneAutoFrame2GrilleDRE_RI.OptionsColumn.AllowFocus = False
        colSMRGeneAutoFrame2GrilleDRE_RI.OptionsColumn.AllowGroup = DefaultBoolean.False
        colSMRGeneAutoFrame2GrilleDRE_RI.OptionsColumn.AllowIncrementalSearch = False
        colSMRGeneAutoFrame2GrilleDRE_RI.OptionsColumn.AllowMerge = DefaultBoolean.False
        colSMRGeneAutoFrame2GrilleDRE_RI.OptionsColumn.AllowMove = False
        colSMRGeneAutoFrame2GrilleDRE_RI.OptionsColumn.AllowSize = False
        colSMRGeneAutoFrame2GrilleDRE_RI.OptionsColumn.FixedWidth = True
        colSMRGeneAutoFrame2GrilleDRE_RI.OptionsColumn.ReadOnly = True
        colSMRGeneAutoFrame2GrilleDRE_RI.OptionsColumn.ShowCaption = False
        colSMRGeneAutoFrame2GrilleDRE_RI.OptionsColumn.ShowInCustomizationForm = False
        colSMRGeneAutoFrame2GrilleDRE_RI.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colSMRGeneAutoFrame2GrilleDRE_BQE_BIC
        '
        colSMRGeneAutoFrame2GrilleDRE_BQE_BIC.Caption = "DRE_BQE_BIC"
        ' DRE_BQE_BIC is hidden and locked down with FixedWidth and ReadOnly, like
        ' DRE_BQE_CODEPAYS after it.
        colSMRGeneAutoFrame2GrilleDRE_BQE_BIC.FieldName = "DRE_BQE_BIC"
        colSMRGeneAutoFrame2GrilleDRE_BQE_BIC.Name = "colSMRGeneAutoFrame2GrilleDRE_BQE_BIC"
        colSMRGeneAutoFrame2GrilleDRE_BQE_BIC.OptionsColumn.AllowEdit = False
        colSMRGeneAutoFrame2GrilleDRE_BQE_BIC.OptionsColumn.AllowFocus = False
        colSMRGeneAutoFrame2GrilleDRE_BQE_BIC.OptionsColumn.AllowGroup = DefaultBoolean.False
        colSMRGeneAutoFrame2GrilleDRE_BQE_BIC.OptionsColumn.AllowIncrementalSearch = False
        colSMRGeneAutoFrame2GrilleDRE_BQE_BIC.OptionsColumn.AllowMerge = DefaultBoolean.False
        colSMRGeneAutoFrame2GrilleDRE_BQE_BIC.OptionsColumn.AllowMove = False
        colSMRGeneAutoFrame2GrilleDRE_BQE_BIC.OptionsColumn.AllowSize = False
        colSMRGeneAutoFrame2GrilleDRE_BQE_BIC.OptionsColumn.FixedWidth = True
        colSMRGeneAutoFrame2GrilleDRE_BQE_BIC.OptionsColumn.ReadOnly = True
        colSMRGeneAutoFrame2GrilleDRE_BQE_BIC.OptionsColumn.ShowCaption = False
        colSMRGeneAutoFrame2GrilleDRE_BQE_BIC.OptionsColumn.ShowInCustomizationForm = False
        colSMRGeneAutoFrame2GrilleDRE_BQE_BIC.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colSMRGeneAutoFrame2GrilleDRE_BQE_CODEPAYS
        '
        colSMRGeneAutoFrame2GrilleDRE_BQE_CODEPAYS.Caption = "DRE_BQE_CODEPAYS"
        colSMRGeneAutoFrame2GrilleDRE_BQE_CODEPAYS.FieldName = "DRE_BQE_CODEPAYS"
        colSMRGeneAutoFrame2GrilleDRE_BQE_CODEPAYS.Name = "colSMRGeneAutoFrame2GrilleDRE_BQE_CODEPAYS"
        colSMRGeneAutoFrame2GrilleDRE_BQE_CODEPAYS.OptionsColumn.AllowEdit = False
        colSMRGeneAutoFrame2GrilleDRE_BQE_CODEPAYS.OptionsColumn.AllowFocus = False
        colSMRGeneAutoFrame2GrilleDRE_BQE_CODEPAYS.OptionsColumn.AllowGroup = DefaultBoolean.False
        colSMRGeneAutoFrame2GrilleDRE_BQE_CODEPAYS.OptionsColumn.AllowIncrementalSearch = False
        colSMRGeneAutoFrame2GrilleDRE_BQE_CODEPAYS.OptionsColumn.AllowMerge = DefaultBoolean.False
        colSMRGeneAutoFrame2GrilleDRE_BQE_CODEPAYS.OptionsColumn.AllowMove = False
        colSMRGeneAutoFrame2GrilleDRE_BQE_CODEPAYS.OptionsColumn.AllowSize = False
        colSMRGeneAutoFrame2GrilleDRE_BQE_CODEPAYS.OptionsColumn.FixedWidth = True
        colSMRGeneAutoFrame2GrilleDRE_BQE_CODEPAYS.OptionsColumn.ReadOnly = True
        colSMRGeneAutoFrame2GrilleDRE_BQE_CODEPAYS.OptionsColumn.ShowCaption = False
        colSMRGeneAutoFrame2GrilleDRE_BQE_CODEPAYS.OptionsColumn.ShowInCustomizationForm = False
        colSMRGeneAutoFrame2GrilleDRE_BQE_CODEPAYS.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colSMRGeneAutoFrame2GrilleID_BANQUE
        '
        colSMRGeneAutoFrame2GrilleID_BANQUE.Caption = "ID_BANQUE"
        ' ID_BANQUE is hidden and Integer-typed. It is the last of the five columns that set
        ' neither FixedWidth nor ReadOnly.
        colSMRGeneAutoFrame2GrilleID_BANQUE.FieldName = "ID_BANQUE"
        colSMRGeneAutoFrame2GrilleID_BANQUE.Name = "colSMRGeneAutoFrame2GrilleID_BANQUE"
        colSMRGeneAutoFrame2GrilleID_BANQUE.OptionsColumn.AllowEdit = False
        colSMRGeneAutoFrame2GrilleID_BANQUE.OptionsColumn.AllowFocus = False
        colSMRGeneAutoFrame2GrilleID_BANQUE.OptionsColumn.AllowGroup = DefaultBoolean.False
        colSMRGeneAutoFrame2GrilleID_BANQUE.OptionsColumn.AllowIncrementalSearch = False
        colSMRGeneAutoFrame2GrilleID_BANQUE.OptionsColumn.AllowMerge = DefaultBoolean.False
        colSMRGeneAutoFrame2GrilleID_BANQUE.OptionsColumn.AllowMove = False
        colSMRGeneAutoFrame2GrilleID_BANQUE.OptionsColumn.AllowSize = False
        colSMRGeneAutoFrame2GrilleID_BANQUE.OptionsColumn.ShowCaption = False
        colSMRGeneAutoFrame2GrilleID_BANQUE.OptionsColumn.ShowInCustomizationForm = False
        colSMRGeneAutoFrame2GrilleID_BANQUE.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        '
        'colSMRGeneAutoFrame2GrilleDRE_ECO
        '
        colSMRGeneAutoFrame2GrilleDRE_ECO.Caption = "DRE_ECO"
        ' DRE_ECO is hidden with the full lock-down block.
        colSMRGeneAutoFrame2GrilleDRE_ECO.FieldName = "DRE_ECO"
        colSMRGeneAutoFrame2GrilleDRE_ECO.Name = "colSMRGeneAutoFrame2GrilleDRE_ECO"
        colSMRGeneAutoFrame2GrilleDRE_ECO.OptionsColumn.AllowEdit = False
        colSMRGeneAutoFrame2GrilleDRE_ECO.OptionsColumn.AllowFocus = False
        colSMRGeneAutoFrame2GrilleDRE_ECO.OptionsColumn.AllowGroup = DefaultBoolean.False
        colSMRGeneAutoFrame2GrilleDRE_ECO.OptionsColumn.AllowIncrementalSearch = False
        colSMRGeneAutoFrame2GrilleDRE_ECO.OptionsColumn.AllowMerge = DefaultBoolean.False
        colSMRGeneAutoFrame2GrilleDRE_ECO.OptionsColumn.AllowMove = False
        colSMRGeneAutoFrame2GrilleDRE_ECO.OptionsColumn.AllowSize = False
        colSMRGeneAutoFrame2GrilleDRE_ECO.OptionsColumn.FixedWidth = True
        colSMRGeneAutoFrame2GrilleDRE_ECO.OptionsColumn.ReadOnly = True
        colSMRGeneAutoFrame2GrilleDRE_ECO.OptionsColumn.ShowCaption = False
        colSMRGeneAutoFrame2GrilleDRE_ECO.OptionsColumn.ShowInCustomizationForm = False
        colSMRGeneAutoFrame2GrilleDRE_ECO.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colSMRGeneAutoFrame2GrilleDRE_CODEPAYS_BDF
        '
        colSMRGeneAutoFrame2GrilleDRE_CODEPAYS_BDF.Caption = "DRE_CODEPAYS_BDF"
        ' DRE_CODEPAYS_BDF is the last column added in the AddRange block, so it is last in the
        ' Columns collection. It is hidden and locked down like the others.
        colSMRGeneAutoFrame2GrilleDRE_CODEPAYS_BDF.FieldName = "DRE_CODEPAYS_BDF"
        colSMRGeneAutoFrame2GrilleDRE_CODEPAYS_BDF.Name = "colSMRGeneAutoFrame2GrilleDRE_CODEPAYS_BDF"
        colSMRGeneAutoFrame2GrilleDRE_CODEPAYS_BDF.OptionsColumn.AllowEdit = False
        colSMRGeneAutoFrame2GrilleDRE_CODEPAYS_BDF.OptionsColumn.AllowFocus = False
        colSMRGeneAutoFrame2GrilleDRE_CODEPAYS_BDF.OptionsColumn.AllowGroup = DefaultBoolean.False
        colSMRGeneAutoFrame2GrilleDRE_CODEPAYS_BDF.OptionsColumn.AllowIncrementalSearch = False
        colSMRGeneAutoFrame2GrilleDRE_CODEPAYS_BDF.OptionsColumn.AllowMerge = DefaultBoolean.False
        colSMRGeneAutoFrame2GrilleDRE_CODEPAYS_BDF.OptionsColumn.AllowMove = False
        colSMRGeneAutoFrame2GrilleDRE_CODEPAYS_BDF.OptionsColumn.AllowSize = False
        colSMRGeneAutoFrame2GrilleDRE_CODEPAYS_BDF.OptionsColumn.FixedWidth = True
        colSMRGeneAutoFrame2GrilleDRE_CODEPAYS_BDF.OptionsColumn.ReadOnly = True
        colSMRGeneAutoFrame2GrilleDRE_CODEPAYS_BDF.OptionsColumn.ShowCaption = False
        colSMRGeneAutoFrame2GrilleDRE_CODEPAYS_BDF.OptionsColumn.ShowInCustomizationForm = False
        colSMRGeneAutoFrame2GrilleDRE_CODEPAYS_BDF.UnboundType = DevExpress.Data.UnboundColumnType.String

        '
        'Ajout de la grille sur le control
        '
        gfrmMainForm.kpFrame2_SMR4.Controls.Add(gcFrame2SMRGeneAuto)

        ' EndInit runs after Controls.Add, so the grid applies its deferred settings while already
        ' parented and docked. The three EndInit calls mirror the three BeginInit calls in the
        ' same components.
        CType(gcFrame2SMRGeneAuto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame2SMRGeneAuto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RIICBSMRGeneAutoFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) performs the pending layout at once, and this is the point where the
        ' docked grid is sized to the panel's client area.
        gfrmMainForm.kpFrame2_SMR4.ResumeLayout(True)
    End Sub
#End Region

End Module
