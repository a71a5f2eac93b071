' Builds, in code, a read-only DevExpress grid whose rows carry a destination code, a name, an
' amount, an execution date, an IBAN and a reference, and docks it into the main form's panel
' kpFrame2_B2B5. A single procedure does all the work. It creates the grid control, its one
' GridView, twenty-nine columns and one image-combo editor, sets them up between BeginInit/EndInit
' and SuspendLayout/ResumeLayout, and then adds the grid to the panel. The results are stored in
' fields shared across the partial module DataGrid1, which is how other code reaches the grid
' afterwards. Ten columns are displayed; the others stay hidden but remain in the view's Columns
' collection, so their values can still be read row by row through the view.
Imports DevExpress.XtraGrid
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Base
Imports System.ComponentModel
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars

Partial Module DataGrid1
#Region "GENERATION_AUTOMATIQUE"
    ''' <summary>
    ''' Call this only after gfrmMainForm and its panel kpFrame2_B2B5 exist, because the grid
    ''' borrows that form's context menu and its icGrilles images. Each call creates fresh instances
    ''' for every field assigned below, replacing the previous references, and adds one more grid
    ''' control to the panel.
    ''' </summary>
    Public Sub CreerGrilleSDD_B2B_GENERATION_AUTOMATIQUE()
        ' The control and the view are created first because later steps wire them to each other.
        ' The control takes the view as MainView and ViewCollection entry, and the view takes the
        ' control as its GridControl.
        gcFrame2SDD_B2BGeneAuto = New DevExpress.XtraGrid.GridControl
        gvFrame2SDD_B2BGeneAuto = New DevExpress.XtraGrid.Views.Grid.GridView
        ' Columns are only instantiated here and belong to no view until Columns.AddRange below.
        ' The order in that call, not the order here, fixes each column's position in the Columns
        ' collection.
        colSDD_B2BGeneAutoFrame2GrilleDD_NUM = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BGeneAutoFrame2GrilleIMAGE = New DevExpress.XtraGrid.Columns.GridColumn
        ' This editor is drawn in every cell of the IMAGE column. It must be registered in the
        ' grid's RepositoryItems, done further down, before that column's ColumnEdit refers to it.
        RIICBSDD_B2BGeneAutoFrame2Grille_IMAGE = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        colSDD_B2BGeneAutoFrame2GrilleSOC_NOM = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BGeneAutoFrame2GrilleDEST_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BGeneAutoFrame2GrilleDD_RS = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BGeneAutoFrame2GrilleDD_EXECUTION = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BGeneAutoFrame2GrilleDD_MONTANT = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BGeneAutoFrame2GrilleDD_REPERE = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BGeneAutoFrame2GrilleDD_AGENCE = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BGeneAutoFrame2GrilleDD_IBAN_FORMAT = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BGeneAutoFrame2GrilleDD_IBAN = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BGeneAutoFrame2GrilleID_DEST = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BGeneAutoFrame2GrilleDD_AD1 = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BGeneAutoFrame2GrilleDD_AD2 = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BGeneAutoFrame2GrilleSOC_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BGeneAutoFrame2GrilleDOD_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BGeneAutoFrame2GrilleDD_DEST_MAIL = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BGeneAutoFrame2GrilleDD_DEST_REF = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BGeneAutoFrame2GrilleDD_REF_ID = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BGeneAutoFrame2GrilleDD_TEL = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BGeneAutoFrame2GrilleDD_BQE_NOM = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BGeneAutoFrame2GrilleDD_DEST_CODEPAYS = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BGeneAutoFrame2GrilleDD_RI = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BGeneAutoFrame2GrilleDD_BQE_BIC = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BGeneAutoFrame2GrilleDD_BQE_CODEPAYS = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BGeneAutoFrame2GrilleID_BANQUE = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BGeneAutoFrame2GrilleDD_ECO = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BGeneAutoFrame2GrilleDD_CODEPAYS_BDF = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BGeneAutoFrame2GrilleMANDAT_ICS = New DevExpress.XtraGrid.Columns.GridColumn

        ' BeginInit defers internal updates of the control, view and editor while dozens of
        ' properties are set. Each call is paired with an EndInit at the end of the procedure, in
        ' the same order, so the deferred settings are applied once.
        CType(gcFrame2SDD_B2BGeneAuto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2SDD_B2BGeneAuto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RIICBSDD_B2BGeneAutoFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Suspending the host panel's layout means adding and docking the grid costs a single
        ' layout pass at ResumeLayout(True) instead of one pass per change.
        gfrmMainForm.kpFrame2_B2B5.SuspendLayout()
        '
        'gcFrame2SDD_B2BGeneAuto
        '
        gcFrame2SDD_B2BGeneAuto.ContextMenuStrip = gfrmMainForm.cmsGCFrame2
        ' Dock Fill makes the grid take the whole client area of kpFrame2_B2B5, so the Location
        ' and Size set next only hold until the first layout pass. The context menu assigned just
        ' above is the main form's cmsGCFrame2 instance, not one created for this grid.
        gcFrame2SDD_B2BGeneAuto.Dock = System.Windows.Forms.DockStyle.Fill
        gcFrame2SDD_B2BGeneAuto.Location = New System.Drawing.Point(0, 0)
        ' MainView picks the view that is drawn; ViewCollection, set a few lines down, registers
        ' that same view as owned by this control. Both must name gvFrame2SDD_B2BGeneAuto.
        gcFrame2SDD_B2BGeneAuto.MainView = gvFrame2SDD_B2BGeneAuto
        gcFrame2SDD_B2BGeneAuto.Margin = New System.Windows.Forms.Padding(0)
        gcFrame2SDD_B2BGeneAuto.Name = "gcFrame2SDD_B2BGeneAuto"
        ' Once the control owns the image combo as a repository item, one editor definition is
        ' shared by every IMAGE cell instead of one editor per row.
        gcFrame2SDD_B2BGeneAuto.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {RIICBSDD_B2BGeneAutoFrame2Grille_IMAGE})
        ' These are design-time dimensions; after docking, the panel's size wins, so changing them
        ' has no visible effect.
        gcFrame2SDD_B2BGeneAuto.Size = New System.Drawing.Size(1042, 336)
        gcFrame2SDD_B2BGeneAuto.TabIndex = 6
        gcFrame2SDD_B2BGeneAuto.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2SDD_B2BGeneAuto})
        '
        'gvFrame2SDD_B2BGeneAuto
        '
        gvFrame2SDD_B2BGeneAuto.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' This array fixes the order of the Columns collection: index 0 is DD_NUM, 1 is IMAGE, 2
        ' is SOC_NOM, and so on up to 28 for MANDAT_ICS. Accessing Columns(i) by position follows
        ' this order, while on-screen order comes only from each column's VisibleIndex.
        gvFrame2SDD_B2BGeneAuto.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colSDD_B2BGeneAutoFrame2GrilleDD_NUM, colSDD_B2BGeneAutoFrame2GrilleIMAGE, colSDD_B2BGeneAutoFrame2GrilleSOC_NOM, colSDD_B2BGeneAutoFrame2GrilleDEST_CODE, colSDD_B2BGeneAutoFrame2GrilleDD_RS, colSDD_B2BGeneAutoFrame2GrilleDD_EXECUTION, colSDD_B2BGeneAutoFrame2GrilleDD_MONTANT, colSDD_B2BGeneAutoFrame2GrilleDD_REPERE, colSDD_B2BGeneAutoFrame2GrilleDD_AGENCE, colSDD_B2BGeneAutoFrame2GrilleDD_IBAN_FORMAT, colSDD_B2BGeneAutoFrame2GrilleDD_IBAN, colSDD_B2BGeneAutoFrame2GrilleID_DEST, colSDD_B2BGeneAutoFrame2GrilleDD_AD1, colSDD_B2BGeneAutoFrame2GrilleDD_AD2, colSDD_B2BGeneAutoFrame2GrilleSOC_CODE, colSDD_B2BGeneAutoFrame2GrilleDOD_CODE, colSDD_B2BGeneAutoFrame2GrilleDD_DEST_MAIL, colSDD_B2BGeneAutoFrame2GrilleDD_DEST_REF, colSDD_B2BGeneAutoFrame2GrilleDD_REF_ID, colSDD_B2BGeneAutoFrame2GrilleDD_TEL, colSDD_B2BGeneAutoFrame2GrilleDD_BQE_NOM, colSDD_B2BGeneAutoFrame2GrilleDD_DEST_CODEPAYS, colSDD_B2BGeneAutoFrame2GrilleDD_RI, colSDD_B2BGeneAutoFrame2GrilleDD_BQE_BIC, colSDD_B2BGeneAutoFrame2GrilleDD_BQE_CODEPAYS, colSDD_B2BGeneAutoFrame2GrilleID_BANQUE, colSDD_B2BGeneAutoFrame2GrilleDD_ECO, colSDD_B2BGeneAutoFrame2GrilleDD_CODEPAYS_BDF, colSDD_B2BGeneAutoFrame2GrilleMANDAT_ICS})
        ' RowFocus frames the whole focused row, and with EnableAppearanceFocusedCell turned off
        ' below, no single cell is highlighted inside it.
        gvFrame2SDD_B2BGeneAuto.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        gvFrame2SDD_B2BGeneAuto.GridControl = gcFrame2SDD_B2BGeneAuto
        ' Images supplies the pictures that header ImageIndex values point to, such as picture 3
        ' on the IMAGE header. The image combo also uses icGrilles for its small and large images,
        ' so headers and cells share one index numbering.
        gvFrame2SDD_B2BGeneAuto.Images = gfrmMainForm.icGrilles
        gvFrame2SDD_B2BGeneAuto.Name = "gvFrame2SDD_B2BGeneAuto"
        gvFrame2SDD_B2BGeneAuto.NewItemRowText = "Aucun élément n'est sélectionné"
        ' Incremental search jumps to a matching row as the user types in the focused column. The
        ' hidden columns also switch it off individually, and they cannot take focus anyway.
        gvFrame2SDD_B2BGeneAuto.OptionsBehavior.AllowIncrementalSearch = True
        ' Editable False makes the whole view read-only whatever the per-column flags say. The
        ' per-column AllowEdit and ReadOnly settings below only come into play if this is turned
        ' back on.
        gvFrame2SDD_B2BGeneAuto.OptionsBehavior.Editable = False
        ' With filtering disabled for the view, users get no filter buttons or filter editing on
        ' any column.
        gvFrame2SDD_B2BGeneAuto.OptionsCustomization.AllowFilter = False
        ' LayoutVersion tags layouts saved from this view. Raising it lets DevExpress tell older
        ' saved layouts apart when they are restored.
        gvFrame2SDD_B2BGeneAuto.OptionsLayout.LayoutVersion = "1"
        gvFrame2SDD_B2BGeneAuto.OptionsSelection.EnableAppearanceFocusedCell = False
        ' MultiSelect lets the user select several rows with Ctrl or Shift clicks. Any code that
        ' acts on the selection rather than the focused row must cope with zero, one or many
        ' selected rows.
        gvFrame2SDD_B2BGeneAuto.OptionsSelection.MultiSelect = True
        ' Removes the drag-to-group area above the headers, and ShowIndicator below removes the
        ' row-indicator strip, so the IMAGE column at VisibleIndex 0 is the first thing on each
        ' row.
        gvFrame2SDD_B2BGeneAuto.OptionsView.ShowGroupPanel = False
        gvFrame2SDD_B2BGeneAuto.OptionsView.ShowIndicator = False
        gvFrame2SDD_B2BGeneAuto.PaintStyleName = "Skin"
        ' Rows start sorted by DEST_CODE ascending. That column is typed String, so the sort is
        ' textual: a code "10" comes before "9".
        gvFrame2SDD_B2BGeneAuto.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colSDD_B2BGeneAutoFrame2GrilleDEST_CODE, DevExpress.Data.ColumnSortOrder.Ascending)})
        ' ViewCaption is the title DevExpress gives this view, for example in its caption bar when
        ' that bar is shown.
        gvFrame2SDD_B2BGeneAuto.ViewCaption = "Portefeuille"
        '
        'colSDD_B2BGeneAutoFrame2GrilleDD_NUM
        '
        colSDD_B2BGeneAutoFrame2GrilleDD_NUM.Caption = "DD_NUM"
        ' DD_NUM is carried as an Integer but never shown. Visible keeps its default False, and
        ' with AllowFocus, AllowMove and ShowInCustomizationForm all off, the user cannot bring it
        ' back from the column chooser; its value stays readable per row through the view.
        colSDD_B2BGeneAutoFrame2GrilleDD_NUM.FieldName = "DD_NUM"
        colSDD_B2BGeneAutoFrame2GrilleDD_NUM.Name = "colSDD_B2BGeneAutoFrame2GrilleDD_NUM"

        ' The same block of lock-down options recurs on most hidden columns below. AllowGroup and
        ' AllowMerge take DefaultBoolean.False rather than a plain Boolean, because DevExpress
        ' uses a three-state value for these options.
        colSDD_B2BGeneAutoFrame2GrilleDD_NUM.OptionsColumn.AllowEdit = False
        colSDD_B2BGeneAutoFrame2GrilleDD_NUM.OptionsColumn.AllowFocus = False
        colSDD_B2BGeneAutoFrame2GrilleDD_NUM.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BGeneAutoFrame2GrilleDD_NUM.OptionsColumn.AllowIncrementalSearch = False
        colSDD_B2BGeneAutoFrame2GrilleDD_NUM.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BGeneAutoFrame2GrilleDD_NUM.OptionsColumn.AllowMove = False
        colSDD_B2BGeneAutoFrame2GrilleDD_NUM.OptionsColumn.AllowSize = False
        colSDD_B2BGeneAutoFrame2GrilleDD_NUM.OptionsColumn.FixedWidth = True
        colSDD_B2BGeneAutoFrame2GrilleDD_NUM.OptionsColumn.ReadOnly = True
        colSDD_B2BGeneAutoFrame2GrilleDD_NUM.OptionsColumn.ShowCaption = False
        colSDD_B2BGeneAutoFrame2GrilleDD_NUM.OptionsColumn.ShowInCustomizationForm = False
        ' The Integer type makes sorting and comparison numeric on this column, so 9 orders before
        ' 10.
        colSDD_B2BGeneAutoFrame2GrilleDD_NUM.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        '
        'colSDD_B2BGeneAutoFrame2GrilleIMAGE
        '
        colSDD_B2BGeneAutoFrame2GrilleIMAGE.ColumnEdit = RIICBSDD_B2BGeneAutoFrame2Grille_IMAGE
        ' IMAGE is the leftmost visible column and shows an icon per row through the image-combo
        ' editor. Its header shows picture 3 of icGrilles, centred.
        colSDD_B2BGeneAutoFrame2GrilleIMAGE.FieldName = "IMAGE"
        colSDD_B2BGeneAutoFrame2GrilleIMAGE.ImageAlignment = System.Drawing.StringAlignment.Center
        colSDD_B2BGeneAutoFrame2GrilleIMAGE.ImageIndex = 3
        ' MinWidth and Width are both 50 and AllowSize is off, so the column keeps exactly 50
        ' pixels and cannot be resized.
        colSDD_B2BGeneAutoFrame2GrilleIMAGE.MinWidth = 50
        colSDD_B2BGeneAutoFrame2GrilleIMAGE.Name = "colSDD_B2BGeneAutoFrame2GrilleIMAGE"
        colSDD_B2BGeneAutoFrame2GrilleIMAGE.OptionsColumn.AllowEdit = False
        colSDD_B2BGeneAutoFrame2GrilleIMAGE.OptionsColumn.AllowSize = False
        ' The String type matches the editor item's value, which is the string "0" rather than a
        ' number.
        colSDD_B2BGeneAutoFrame2GrilleIMAGE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSDD_B2BGeneAutoFrame2GrilleIMAGE.Visible = True
        colSDD_B2BGeneAutoFrame2GrilleIMAGE.VisibleIndex = 0
        colSDD_B2BGeneAutoFrame2GrilleIMAGE.Width = 50
        '
        'RIICBSDD_B2BGeneAutoFrame2Grille_IMAGE
        '
        RIICBSDD_B2BGeneAutoFrame2Grille_IMAGE.AutoHeight = False
        ' A Combo button is declared, but ShowDropDown Never below means it never opens a list.
        RIICBSDD_B2BGeneAutoFrame2Grille_IMAGE.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        RIICBSDD_B2BGeneAutoFrame2Grille_IMAGE.CycleOnDblClick = False
        RIICBSDD_B2BGeneAutoFrame2Grille_IMAGE.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        ' The single item maps the cell value "0" to picture 4 of icGrilles with empty text, so a
        ' row holding "0" shows that icon alone. No item is defined for any other value.
        RIICBSDD_B2BGeneAutoFrame2Grille_IMAGE.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", "0", 4)})
        ' Large and small image lists point to the same collection, so index 4 resolves to the
        ' same picture whichever size the editor draws.
        RIICBSDD_B2BGeneAutoFrame2Grille_IMAGE.LargeImages = gfrmMainForm.icGrilles
        RIICBSDD_B2BGeneAutoFrame2Grille_IMAGE.Name = "RIICBSDD_B2BGeneAutoFrame2Grille_IMAGE"
        ' ReadOnly, ShowDropDown Never and CycleOnDblClick False together keep the user from
        ' changing the icon: no list opens, and double-clicking does not step to another item.
        RIICBSDD_B2BGeneAutoFrame2Grille_IMAGE.ReadOnly = True
        RIICBSDD_B2BGeneAutoFrame2Grille_IMAGE.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        RIICBSDD_B2BGeneAutoFrame2Grille_IMAGE.ShowPopupShadow = False
        RIICBSDD_B2BGeneAutoFrame2Grille_IMAGE.SmallImages = gfrmMainForm.icGrilles
        RIICBSDD_B2BGeneAutoFrame2Grille_IMAGE.UseCtrlScroll = False
        '
        'colSDD_B2BGeneAutoFrame2GrilleSOC_NOM
        '
        colSDD_B2BGeneAutoFrame2GrilleSOC_NOM.Caption = "SOC_NOM"
        ' SOC_NOM is a hidden String column with the same lock-down as DD_NUM: it cannot be
        ' focused, moved, sized, grouped or picked from the column chooser.
        colSDD_B2BGeneAutoFrame2GrilleSOC_NOM.FieldName = "SOC_NOM"
        colSDD_B2BGeneAutoFrame2GrilleSOC_NOM.Name = "colSDD_B2BGeneAutoFrame2GrilleSOC_NOM"

        colSDD_B2BGeneAutoFrame2GrilleSOC_NOM.OptionsColumn.AllowEdit = False
        colSDD_B2BGeneAutoFrame2GrilleSOC_NOM.OptionsColumn.AllowFocus = False
        colSDD_B2BGeneAutoFrame2GrilleSOC_NOM.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BGeneAutoFrame2GrilleSOC_NOM.OptionsColumn.AllowIncrementalSearch = False
        colSDD_B2BGeneAutoFrame2GrilleSOC_NOM.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BGeneAutoFrame2GrilleSOC_NOM.OptionsColumn.AllowMove = False
        colSDD_B2BGeneAutoFrame2GrilleSOC_NOM.OptionsColumn.AllowSize = False
        colSDD_B2BGeneAutoFrame2GrilleSOC_NOM.OptionsColumn.FixedWidth = True
        colSDD_B2BGeneAutoFrame2GrilleSOC_NOM.OptionsColumn.ReadOnly = True
        colSDD_B2BGeneAutoFrame2GrilleSOC_NOM.OptionsColumn.ShowCaption = False
        colSDD_B2BGeneAutoFrame2GrilleSOC_NOM.OptionsColumn.ShowInCustomizationForm = False
        colSDD_B2BGeneAutoFrame2GrilleSOC_NOM.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colSDD_B2BGeneAutoFrame2GrilleDEST_CODE
        '
        colSDD_B2BGeneAutoFrame2GrilleDEST_CODE.AppearanceCell.Options.UseTextOptions = True
        ' Near alignment only takes effect because UseTextOptions was set True just above. Without
        ' that flag the grid ignores HAlignment and falls back to its default text alignment.
        colSDD_B2BGeneAutoFrame2GrilleDEST_CODE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colSDD_B2BGeneAutoFrame2GrilleDEST_CODE.Caption = "Code destinataire"
        ' DEST_CODE is the view's sort key and sits at VisibleIndex 1, right after the icon.
        ' MinWidth and Width are both 110, so it opens at its minimum width.
        colSDD_B2BGeneAutoFrame2GrilleDEST_CODE.FieldName = "DEST_CODE"
        colSDD_B2BGeneAutoFrame2GrilleDEST_CODE.MinWidth = 110
        colSDD_B2BGeneAutoFrame2GrilleDEST_CODE.Name = "colSDD_B2BGeneAutoFrame2GrilleDEST_CODE"
        colSDD_B2BGeneAutoFrame2GrilleDEST_CODE.OptionsColumn.AllowEdit = False
        colSDD_B2BGeneAutoFrame2GrilleDEST_CODE.UnboundType = DevExpress.Data.UnboundColumnType.String

        colSDD_B2BGeneAutoFrame2GrilleDEST_CODE.Visible = True
        colSDD_B2BGeneAutoFrame2GrilleDEST_CODE.VisibleIndex = 1
        colSDD_B2BGeneAutoFrame2GrilleDEST_CODE.Width = 110
        '
        'colSDD_B2BGeneAutoFrame2GrilleDD_RS
        '
        colSDD_B2BGeneAutoFrame2GrilleDD_RS.Caption = "Nom ou raison sociale"
        ' The name column sits at VisibleIndex 2 and opens at its 130-pixel minimum. Unlike IMAGE,
        ' it can still be widened because AllowSize is left on.
        colSDD_B2BGeneAutoFrame2GrilleDD_RS.FieldName = "DD_RS"
        colSDD_B2BGeneAutoFrame2GrilleDD_RS.MinWidth = 130
        colSDD_B2BGeneAutoFrame2GrilleDD_RS.Name = "colSDD_B2BGeneAutoFrame2GrilleDD_RS"
        colSDD_B2BGeneAutoFrame2GrilleDD_RS.OptionsColumn.AllowEdit = False
        colSDD_B2BGeneAutoFrame2GrilleDD_RS.UnboundType = DevExpress.Data.UnboundColumnType.String

        colSDD_B2BGeneAutoFrame2GrilleDD_RS.Visible = True
        colSDD_B2BGeneAutoFrame2GrilleDD_RS.VisibleIndex = 2
        colSDD_B2BGeneAutoFrame2GrilleDD_RS.Width = 130
        '
        'colSDD_B2BGeneAutoFrame2GrilleDD_EXECUTION
        '
        colSDD_B2BGeneAutoFrame2GrilleDD_EXECUTION.Caption = "Exécution"
        ' FormatType DateTime with "d" draws the value in the current culture's short date pattern
        ' and drops any time part. The underlying value is unchanged, so sorting and code that
        ' reads the cell still see the full DateTime.
        colSDD_B2BGeneAutoFrame2GrilleDD_EXECUTION.DisplayFormat.FormatString = "d"
        colSDD_B2BGeneAutoFrame2GrilleDD_EXECUTION.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colSDD_B2BGeneAutoFrame2GrilleDD_EXECUTION.FieldName = "DD_EXECUTION"
        colSDD_B2BGeneAutoFrame2GrilleDD_EXECUTION.MinWidth = 75
        colSDD_B2BGeneAutoFrame2GrilleDD_EXECUTION.Name = "colSDD_B2BGeneAutoFrame2GrilleDD_EXECUTION"
        colSDD_B2BGeneAutoFrame2GrilleDD_EXECUTION.OptionsColumn.AllowEdit = False
        ' No Width is set, so the column opens at the grid's default width, bounded below by
        ' MinWidth 75. It sits at VisibleIndex 4, after the amount, even though it is declared
        ' before it.
        colSDD_B2BGeneAutoFrame2GrilleDD_EXECUTION.UnboundType = DevExpress.Data.UnboundColumnType.DateTime

        colSDD_B2BGeneAutoFrame2GrilleDD_EXECUTION.Visible = True
        colSDD_B2BGeneAutoFrame2GrilleDD_EXECUTION.VisibleIndex = 4
        '
        'colSDD_B2BGeneAutoFrame2GrilleDD_MONTANT
        '
        colSDD_B2BGeneAutoFrame2GrilleDD_MONTANT.AppearanceCell.Options.UseTextOptions = True
        ' Cells and header are both right-aligned so that digits line up under the caption. Each
        ' Appearance block needs its own UseTextOptions set True, or its HAlignment is ignored.
        colSDD_B2BGeneAutoFrame2GrilleDD_MONTANT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colSDD_B2BGeneAutoFrame2GrilleDD_MONTANT.AppearanceHeader.Options.UseTextOptions = True
        colSDD_B2BGeneAutoFrame2GrilleDD_MONTANT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colSDD_B2BGeneAutoFrame2GrilleDD_MONTANT.Caption = "Montant (EUR)"
        ' The "n" numeric format adds group separators and uses the current culture's default
        ' number of decimals. For example, with two decimals and a comma separator, 1234.5
        ' displays as 1,234.50, while the stored value keeps its full precision.
        colSDD_B2BGeneAutoFrame2GrilleDD_MONTANT.DisplayFormat.FormatString = "n"
        colSDD_B2BGeneAutoFrame2GrilleDD_MONTANT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colSDD_B2BGeneAutoFrame2GrilleDD_MONTANT.FieldName = "DD_MONTANT"
        colSDD_B2BGeneAutoFrame2GrilleDD_MONTANT.MinWidth = 100
        colSDD_B2BGeneAutoFrame2GrilleDD_MONTANT.Name = "colSDD_B2BGeneAutoFrame2GrilleDD_MONTANT"
        colSDD_B2BGeneAutoFrame2GrilleDD_MONTANT.OptionsColumn.AllowEdit = False
        ' The Decimal type makes ordering numeric: 99.99 sorts before 100.00, whereas a text
        ' comparison would put "100.00" first.
        colSDD_B2BGeneAutoFrame2GrilleDD_MONTANT.UnboundType = DevExpress.Data.UnboundColumnType.Decimal

        colSDD_B2BGeneAutoFrame2GrilleDD_MONTANT.Visible = True
        ' Visible order is IMAGE 0, DEST_CODE 1, DD_RS 2, DD_MONTANT 3, DD_EXECUTION 4, DD_REPERE
        ' 5, DD_RI 6, DD_IBAN 7, DD_REF_ID 8 and MANDAT_ICS 9. Each index is used once, so keep
        ' them unique and contiguous when moving a column.
        colSDD_B2BGeneAutoFrame2GrilleDD_MONTANT.VisibleIndex = 3
        colSDD_B2BGeneAutoFrame2GrilleDD_MONTANT.Width = 100
        '
        'colSDD_B2BGeneAutoFrame2GrilleDD_REPERE
        '
        colSDD_B2BGeneAutoFrame2GrilleDD_REPERE.Caption = "Groupe"
        ' The "Groupe" column shows DD_REPERE at VisibleIndex 5, opening at its 60-pixel minimum.
        colSDD_B2BGeneAutoFrame2GrilleDD_REPERE.FieldName = "DD_REPERE"
        colSDD_B2BGeneAutoFrame2GrilleDD_REPERE.MinWidth = 60
        colSDD_B2BGeneAutoFrame2GrilleDD_REPERE.Name = "colSDD_B2BGeneAutoFrame2GrilleDD_REPERE"
        colSDD_B2BGeneAutoFrame2GrilleDD_REPERE.OptionsColumn.AllowEdit = False
        colSDD_B2BGeneAutoFrame2GrilleDD_REPERE.UnboundType = DevExpress.Data.UnboundColumnType.String

        colSDD_B2BGeneAutoFrame2GrilleDD_REPERE.Visible = True
        colSDD_B2BGeneAutoFrame2GrilleDD_REPERE.VisibleIndex = 5
        colSDD_B2BGeneAutoFrame2GrilleDD_REPERE.Width = 60
        '
        'colSDD_B2BGeneAutoFrame2GrilleDD_AGENCE
        '
        colSDD_B2BGeneAutoFrame2GrilleDD_AGENCE.Caption = "DD_AGENCE"
        ' DD_AGENCE is a hidden String column, locked down like DD_NUM.
        colSDD_B2BGeneAutoFrame2GrilleDD_AGENCE.FieldName = "DD_AGENCE"
        colSDD_B2BGeneAutoFrame2GrilleDD_AGENCE.Name = "colSDD_B2BGeneAutoFrame2GrilleDD_AGENCE"
        colSDD_B2BGeneAutoFrame2GrilleDD_AGENCE.OptionsColumn.AllowEdit = False
        colSDD_B2BGeneAutoFrame2GrilleDD_AGENCE.OptionsColumn.AllowFocus = False
        colSDD_B2BGeneAutoFrame2GrilleDD_AGENCE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BGeneAutoFrame2GrilleDD_AGENCE.OptionsColumn.AllowIncrementalSearch = False
        colSDD_B2BGeneAutoFrame2GrilleDD_AGENCE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BGeneAutoFrame2GrilleDD_AGENCE.OptionsColumn.AllowMove = False
        colSDD_B2BGeneAutoFrame2GrilleDD_AGENCE.OptionsColumn.AllowSize = False
        colSDD_B2BGeneAutoFrame2GrilleDD_AGENCE.OptionsColumn.FixedWidth = True
        colSDD_B2BGeneAutoFrame2GrilleDD_AGENCE.OptionsColumn.ReadOnly = True
        colSDD_B2BGeneAutoFrame2GrilleDD_AGENCE.OptionsColumn.ShowCaption = False
        colSDD_B2BGeneAutoFrame2GrilleDD_AGENCE.OptionsColumn.ShowInCustomizationForm = False
        colSDD_B2BGeneAutoFrame2GrilleDD_AGENCE.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colSDD_B2BGeneAutoFrame2GrilleDD_IBAN_FORMAT
        '
        colSDD_B2BGeneAutoFrame2GrilleDD_IBAN_FORMAT.Caption = "DD_IBAN_FORMAT"
        ' Two IBAN fields travel with each row: DD_IBAN_FORMAT stays hidden and locked down, while
        ' DD_IBAN is the one displayed.
        colSDD_B2BGeneAutoFrame2GrilleDD_IBAN_FORMAT.FieldName = "DD_IBAN_FORMAT"
        colSDD_B2BGeneAutoFrame2GrilleDD_IBAN_FORMAT.Name = "colSDD_B2BGeneAutoFrame2GrilleDD_IBAN_FORMAT"
        colSDD_B2BGeneAutoFrame2GrilleDD_IBAN_FORMAT.OptionsColumn.AllowEdit = False
        colSDD_B2BGeneAutoFrame2GrilleDD_IBAN_FORMAT.OptionsColumn.AllowFocus = False
        colSDD_B2BGeneAutoFrame2GrilleDD_IBAN_FORMAT.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BGeneAutoFrame2GrilleDD_IBAN_FORMAT.OptionsColumn.AllowIncrementalSearch = False
        colSDD_B2BGeneAutoFrame2GrilleDD_IBAN_FORMAT.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BGeneAutoFrame2GrilleDD_IBAN_FORMAT.OptionsColumn.AllowMove = False
        colSDD_B2BGeneAutoFrame2GrilleDD_IBAN_FORMAT.OptionsColumn.AllowSize = False
        colSDD_B2BGeneAutoFrame2GrilleDD_IBAN_FORMAT.OptionsColumn.FixedWidth = True
        colSDD_B2BGeneAutoFrame2GrilleDD_IBAN_FORMAT.OptionsColumn.ReadOnly = True
        colSDD_B2BGeneAutoFrame2GrilleDD_IBAN_FORMAT.OptionsColumn.ShowCaption = False
        colSDD_B2BGeneAutoFrame2GrilleDD_IBAN_FORMAT.OptionsColumn.ShowInCustomizationForm = False
        colSDD_B2BGeneAutoFrame2GrilleDD_IBAN_FORMAT.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colSDD_B2BGeneAutoFrame2GrilleDD_IBAN
        '
        colSDD_B2BGeneAutoFrame2GrilleDD_IBAN.Caption = "IBAN"
        ' The IBAN column opens at 151 pixels, well above its MinWidth of 50, so the user can
        ' shrink it down to 50.
        colSDD_B2BGeneAutoFrame2GrilleDD_IBAN.FieldName = "DD_IBAN"
        colSDD_B2BGeneAutoFrame2GrilleDD_IBAN.MinWidth = 50
        colSDD_B2BGeneAutoFrame2GrilleDD_IBAN.Name = "colSDD_B2BGeneAutoFrame2GrilleDD_IBAN"
        colSDD_B2BGeneAutoFrame2GrilleDD_IBAN.OptionsColumn.AllowEdit = False
        colSDD_B2BGeneAutoFrame2GrilleDD_IBAN.UnboundType = DevExpress.Data.UnboundColumnType.String

        colSDD_B2BGeneAutoFrame2GrilleDD_IBAN.Visible = True
        colSDD_B2BGeneAutoFrame2GrilleDD_IBAN.VisibleIndex = 7
        colSDD_B2BGeneAutoFrame2GrilleDD_IBAN.Width = 151
        '
        'colSDD_B2BGeneAutoFrame2GrilleID_DEST
        '
        colSDD_B2BGeneAutoFrame2GrilleID_DEST.Caption = "ID_DEST"
        ' ID_DEST sets only caption, name and Integer type. It is hidden by default, but with no
        ' OptionsColumn restrictions it stays listed in the column chooser, which leaves
        ' ShowInCustomizationForm at its default.
        colSDD_B2BGeneAutoFrame2GrilleID_DEST.FieldName = "ID_DEST"
        colSDD_B2BGeneAutoFrame2GrilleID_DEST.Name = "colSDD_B2BGeneAutoFrame2GrilleID_DEST"
        colSDD_B2BGeneAutoFrame2GrilleID_DEST.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        '
        'colSDD_B2BGeneAutoFrame2GrilleDD_AD1
        '
        colSDD_B2BGeneAutoFrame2GrilleDD_AD1.Caption = "DD_AD1"
        ' The two address lines DD_AD1 and DD_AD2 are hidden String columns with the full
        ' lock-down set.
        colSDD_B2BGeneAutoFrame2GrilleDD_AD1.FieldName = "DD_AD1"
        colSDD_B2BGeneAutoFrame2GrilleDD_AD1.Name = "colSDD_B2BGeneAutoFrame2GrilleDD_AD1"
        colSDD_B2BGeneAutoFrame2GrilleDD_AD1.OptionsColumn.AllowEdit = False
        colSDD_B2BGeneAutoFrame2GrilleDD_AD1.OptionsColumn.AllowFocus = False
        colSDD_B2BGeneAutoFrame2GrilleDD_AD1.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BGeneAutoFrame2GrilleDD_AD1.OptionsColumn.AllowIncrementalSearch = False
        colSDD_B2BGeneAutoFrame2GrilleDD_AD1.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BGeneAutoFrame2GrilleDD_AD1.OptionsColumn.AllowMove = False
        colSDD_B2BGeneAutoFrame2GrilleDD_AD1.OptionsColumn.AllowSize = False
        colSDD_B2BGeneAutoFrame2GrilleDD_AD1.OptionsColumn.FixedWidth = True
        colSDD_B2BGeneAutoFrame2GrilleDD_AD1.OptionsColumn.ReadOnly = True
        colSDD_B2BGeneAutoFrame2GrilleDD_AD1.OptionsColumn.ShowCaption = False
        colSDD_B2BGeneAutoFrame2GrilleDD_AD1.OptionsColumn.ShowInCustomizationForm = False
        colSDD_B2BGeneAutoFrame2GrilleDD_AD1.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colSDD_B2BGeneAutoFrame2GrilleDD_AD2
        '
        colSDD_B2BGeneAutoFrame2GrilleDD_AD2.Caption = "DD_AD2"
        colSDD_B2BGeneAutoFrame2GrilleDD_AD2.FieldName = "DD_AD2"
        colSDD_B2BGeneAutoFrame2GrilleDD_AD2.Name = "colSDD_B2BGeneAutoFrame2GrilleDD_AD2"
        colSDD_B2BGeneAutoFrame2GrilleDD_AD2.OptionsColumn.AllowEdit = False
        colSDD_B2BGeneAutoFrame2GrilleDD_AD2.OptionsColumn.AllowFocus = False
        colSDD_B2BGeneAutoFrame2GrilleDD_AD2.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BGeneAutoFrame2GrilleDD_AD2.OptionsColumn.AllowIncrementalSearch = False
        colSDD_B2BGeneAutoFrame2GrilleDD_AD2.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BGeneAutoFrame2GrilleDD_AD2.OptionsColumn.AllowMove = False
        colSDD_B2BGeneAutoFrame2GrilleDD_AD2.OptionsColumn.AllowSize = False
        colSDD_B2BGeneAutoFrame2GrilleDD_AD2.OptionsColumn.FixedWidth = True
        colSDD_B2BGeneAutoFrame2GrilleDD_AD2.OptionsColumn.ReadOnly = True
        colSDD_B2BGeneAutoFrame2GrilleDD_AD2.OptionsColumn.ShowCaption = False
        colSDD_B2BGeneAutoFrame2GrilleDD_AD2.OptionsColumn.ShowInCustomizationForm = False
        colSDD_B2BGeneAutoFrame2GrilleDD_AD2.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colSDD_B2BGeneAutoFrame2GrilleSOC_CODE
        '
        colSDD_B2BGeneAutoFrame2GrilleSOC_CODE.Caption = "SOC_CODE"
        ' SOC_CODE is a hidden Integer column. Unlike the String columns above, it does not set
        ' FixedWidth or ReadOnly, which changes nothing while the column is hidden and the view is
        ' not editable.
        colSDD_B2BGeneAutoFrame2GrilleSOC_CODE.FieldName = "SOC_CODE"
        colSDD_B2BGeneAutoFrame2GrilleSOC_CODE.Name = "colSDD_B2BGeneAutoFrame2GrilleSOC_CODE"
        colSDD_B2BGeneAutoFrame2GrilleSOC_CODE.OptionsColumn.AllowEdit = False
        colSDD_B2BGeneAutoFrame2GrilleSOC_CODE.OptionsColumn.AllowFocus = False
        colSDD_B2BGeneAutoFrame2GrilleSOC_CODE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BGeneAutoFrame2GrilleSOC_CODE.OptionsColumn.AllowIncrementalSearch = False
        colSDD_B2BGeneAutoFrame2GrilleSOC_CODE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BGeneAutoFrame2GrilleSOC_CODE.OptionsColumn.AllowMove = False
        colSDD_B2BGeneAutoFrame2GrilleSOC_CODE.OptionsColumn.AllowSize = False
        colSDD_B2BGeneAutoFrame2GrilleSOC_CODE.OptionsColumn.ShowCaption = False
        colSDD_B2BGeneAutoFrame2GrilleSOC_CODE.OptionsColumn.ShowInCustomizationForm = False
        colSDD_B2BGeneAutoFrame2GrilleSOC_CODE.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        '
        'colSDD_B2BGeneAutoFrame2GrilleDOD_CODE
        '
        colSDD_B2BGeneAutoFrame2GrilleDOD_CODE.Caption = "DOD_CODE"
        ' DOD_CODE is a hidden Integer column with the same option set as SOC_CODE.
        colSDD_B2BGeneAutoFrame2GrilleDOD_CODE.FieldName = "DOD_CODE"
        colSDD_B2BGeneAutoFrame2GrilleDOD_CODE.Name = "colSDD_B2BGeneAutoFrame2GrilleDOD_CODE"
        colSDD_B2BGeneAutoFrame2GrilleDOD_CODE.OptionsColumn.AllowEdit = False
        colSDD_B2BGeneAutoFrame2GrilleDOD_CODE.OptionsColumn.AllowFocus = False
        colSDD_B2BGeneAutoFrame2GrilleDOD_CODE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BGeneAutoFrame2GrilleDOD_CODE.OptionsColumn.AllowIncrementalSearch = False
        colSDD_B2BGeneAutoFrame2GrilleDOD_CODE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BGeneAutoFrame2GrilleDOD_CODE.OptionsColumn.AllowMove = False
        colSDD_B2BGeneAutoFrame2GrilleDOD_CODE.OptionsColumn.AllowSize = False
        colSDD_B2BGeneAutoFrame2GrilleDOD_CODE.OptionsColumn.ShowCaption = False
        colSDD_B2BGeneAutoFrame2GrilleDOD_CODE.OptionsColumn.ShowInCustomizationForm = False
        colSDD_B2BGeneAutoFrame2GrilleDOD_CODE.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        '
        'colSDD_B2BGeneAutoFrame2GrilleDD_DEST_MAIL
        '
        colSDD_B2BGeneAutoFrame2GrilleDD_DEST_MAIL.Caption = "DD_DEST_MAIL"
        ' DD_DEST_MAIL is hidden text. Like SOC_CODE, it omits FixedWidth and ReadOnly but is
        ' otherwise locked down.
        colSDD_B2BGeneAutoFrame2GrilleDD_DEST_MAIL.FieldName = "DD_DEST_MAIL"
        colSDD_B2BGeneAutoFrame2GrilleDD_DEST_MAIL.Name = "colSDD_B2BGeneAutoFrame2GrilleDD_DEST_MAIL"
        colSDD_B2BGeneAutoFrame2GrilleDD_DEST_MAIL.OptionsColumn.AllowEdit = False
        colSDD_B2BGeneAutoFrame2GrilleDD_DEST_MAIL.OptionsColumn.AllowFocus = False
        colSDD_B2BGeneAutoFrame2GrilleDD_DEST_MAIL.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BGeneAutoFrame2GrilleDD_DEST_MAIL.OptionsColumn.AllowIncrementalSearch = False
        colSDD_B2BGeneAutoFrame2GrilleDD_DEST_MAIL.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BGeneAutoFrame2GrilleDD_DEST_MAIL.OptionsColumn.AllowMove = False
        colSDD_B2BGeneAutoFrame2GrilleDD_DEST_MAIL.OptionsColumn.AllowSize = False
        colSDD_B2BGeneAutoFrame2GrilleDD_DEST_MAIL.OptionsColumn.ShowCaption = False
        colSDD_B2BGeneAutoFrame2GrilleDD_DEST_MAIL.OptionsColumn.ShowInCustomizationForm = False
        colSDD_B2BGeneAutoFrame2GrilleDD_DEST_MAIL.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colSDD_B2BGeneAutoFrame2GrilleDD_DEST_REF
        '
        colSDD_B2BGeneAutoFrame2GrilleDD_DEST_REF.Caption = "DD_DEST_REF"
        ' DD_DEST_REF is a hidden String column with the full lock-down set, unlike DD_REF_ID,
        ' which is displayed.
        colSDD_B2BGeneAutoFrame2GrilleDD_DEST_REF.FieldName = "DD_DEST_REF"
        colSDD_B2BGeneAutoFrame2GrilleDD_DEST_REF.Name = "colSDD_B2BGeneAutoFrame2GrilleDD_DEST_REF"
        colSDD_B2BGeneAutoFrame2GrilleDD_DEST_REF.OptionsColumn.AllowEdit = False
        colSDD_B2BGeneAutoFrame2GrilleDD_DEST_REF.OptionsColumn.AllowFocus = False
        colSDD_B2BGeneAutoFrame2GrilleDD_DEST_REF.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BGeneAutoFrame2GrilleDD_DEST_REF.OptionsColumn.AllowIncrementalSearch = False
        colSDD_B2BGeneAutoFrame2GrilleDD_DEST_REF.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BGeneAutoFrame2GrilleDD_DEST_REF.OptionsColumn.AllowMove = False
        colSDD_B2BGeneAutoFrame2GrilleDD_DEST_REF.OptionsColumn.AllowSize = False
        colSDD_B2BGeneAutoFrame2GrilleDD_DEST_REF.OptionsColumn.FixedWidth = True
        colSDD_B2BGeneAutoFrame2GrilleDD_DEST_REF.OptionsColumn.ReadOnly = True
        colSDD_B2BGeneAutoFrame2GrilleDD_DEST_REF.OptionsColumn.ShowCaption = False
        colSDD_B2BGeneAutoFrame2GrilleDD_DEST_REF.OptionsColumn.ShowInCustomizationForm = False
        colSDD_B2BGeneAutoFrame2GrilleDD_DEST_REF.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colSDD_B2BGeneAutoFrame2GrilleDD_REF_ID
        '
        colSDD_B2BGeneAutoFrame2GrilleDD_REF_ID.Caption = "Référence"
        ' The reference column is shown at VisibleIndex 8 and opens at 144 pixels, above its
        ' MinWidth of 75.
        colSDD_B2BGeneAutoFrame2GrilleDD_REF_ID.FieldName = "DD_REF_ID"
        colSDD_B2BGeneAutoFrame2GrilleDD_REF_ID.MinWidth = 75
        colSDD_B2BGeneAutoFrame2GrilleDD_REF_ID.Name = "colSDD_B2BGeneAutoFrame2GrilleDD_REF_ID"
        colSDD_B2BGeneAutoFrame2GrilleDD_REF_ID.OptionsColumn.AllowEdit = False
        colSDD_B2BGeneAutoFrame2GrilleDD_REF_ID.UnboundType = DevExpress.Data.UnboundColumnType.String

        colSDD_B2BGeneAutoFrame2GrilleDD_REF_ID.Visible = True
        colSDD_B2BGeneAutoFrame2GrilleDD_REF_ID.VisibleIndex = 8
        colSDD_B2BGeneAutoFrame2GrilleDD_REF_ID.Width = 144
        '
        'colSDD_B2BGeneAutoFrame2GrilleDD_TEL
        '
        colSDD_B2BGeneAutoFrame2GrilleDD_TEL.Caption = "DD_TEL"
        ' DD_TEL is hidden text with the shorter option set used by SOC_CODE.
        colSDD_B2BGeneAutoFrame2GrilleDD_TEL.FieldName = "DD_TEL"
        colSDD_B2BGeneAutoFrame2GrilleDD_TEL.Name = "colSDD_B2BGeneAutoFrame2GrilleDD_TEL"
        colSDD_B2BGeneAutoFrame2GrilleDD_TEL.OptionsColumn.AllowEdit = False
        colSDD_B2BGeneAutoFrame2GrilleDD_TEL.OptionsColumn.AllowFocus = False
        colSDD_B2BGeneAutoFrame2GrilleDD_TEL.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BGeneAutoFrame2GrilleDD_TEL.OptionsColumn.AllowIncrementalSearch = False
        colSDD_B2BGeneAutoFrame2GrilleDD_TEL.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BGeneAutoFrame2GrilleDD_TEL.OptionsColumn.AllowMove = False
        colSDD_B2BGeneAutoFrame2GrilleDD_TEL.OptionsColumn.AllowSize = False
        colSDD_B2BGeneAutoFrame2GrilleDD_TEL.OptionsColumn.ShowCaption = False
        colSDD_B2BGeneAutoFrame2GrilleDD_TEL.OptionsColumn.ShowInCustomizationForm = False
        colSDD_B2BGeneAutoFrame2GrilleDD_TEL.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colSDD_B2BGeneAutoFrame2GrilleDD_BQE_NOM
        '
        colSDD_B2BGeneAutoFrame2GrilleDD_BQE_NOM.Caption = "Banque"
        ' DD_BQE_NOM is the one column set Visible False explicitly. It keeps focus, move and
        ' chooser options, so it stays available in the column chooser and reappears at its Width
        ' of 65.
        colSDD_B2BGeneAutoFrame2GrilleDD_BQE_NOM.FieldName = "DD_BQE_NOM"
        colSDD_B2BGeneAutoFrame2GrilleDD_BQE_NOM.MinWidth = 65
        colSDD_B2BGeneAutoFrame2GrilleDD_BQE_NOM.Name = "colSDD_B2BGeneAutoFrame2GrilleDD_BQE_NOM"
        colSDD_B2BGeneAutoFrame2GrilleDD_BQE_NOM.OptionsColumn.AllowEdit = False
        colSDD_B2BGeneAutoFrame2GrilleDD_BQE_NOM.UnboundType = DevExpress.Data.UnboundColumnType.String

        colSDD_B2BGeneAutoFrame2GrilleDD_BQE_NOM.Visible = False
        colSDD_B2BGeneAutoFrame2GrilleDD_BQE_NOM.Width = 65
        '
        'colSDD_B2BGeneAutoFrame2GrilleDD_DEST_CODEPAYS
        '
        colSDD_B2BGeneAutoFrame2GrilleDD_DEST_CODEPAYS.Caption = "DD_DEST_CODEPAYS"
        ' DD_DEST_CODEPAYS is a hidden String column with the full lock-down set.
        colSDD_B2BGeneAutoFrame2GrilleDD_DEST_CODEPAYS.FieldName = "DD_DEST_CODEPAYS"
        colSDD_B2BGeneAutoFrame2GrilleDD_DEST_CODEPAYS.Name = "colSDD_B2BGeneAutoFrame2GrilleDD_DEST_CODEPAYS"
        colSDD_B2BGeneAutoFrame2GrilleDD_DEST_CODEPAYS.OptionsColumn.AllowEdit = False
        colSDD_B2BGeneAutoFrame2GrilleDD_DEST_CODEPAYS.OptionsColumn.AllowFocus = False
        colSDD_B2BGeneAutoFrame2GrilleDD_DEST_CODEPAYS.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BGeneAutoFrame2GrilleDD_DEST_CODEPAYS.OptionsColumn.AllowIncrementalSearch = False
        colSDD_B2BGeneAutoFrame2GrilleDD_DEST_CODEPAYS.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BGeneAutoFrame2GrilleDD_DEST_CODEPAYS.OptionsColumn.AllowMove = False
        colSDD_B2BGeneAutoFrame2GrilleDD_DEST_CODEPAYS.OptionsColumn.AllowSize = False
        colSDD_B2BGeneAutoFrame2GrilleDD_DEST_CODEPAYS.OptionsColumn.FixedWidth = True
        colSDD_B2BGeneAutoFrame2GrilleDD_DEST_CODEPAYS.OptionsColumn.ReadOnly = True
        colSDD_B2BGeneAutoFrame2GrilleDD_DEST_CODEPAYS.OptionsColumn.ShowCaption = False
        colSDD_B2BGeneAutoFrame2GrilleDD_DEST_CODEPAYS.OptionsColumn.ShowInCustomizationForm = False
        colSDD_B2BGeneAutoFrame2GrilleDD_DEST_CODEPAYS.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colSDD_B2BGeneAutoFrame2GrilleDD_RI
        '
        colSDD_B2BGeneAutoFrame2GrilleDD_RI.Caption = "Motif"
        ' The "Motif" column sits at VisibleIndex 6, 117 pixels wide. Grouping and merging are
        ' off, but unlike the hidden columns it can still be focused, moved and resized.
        colSDD_B2BGeneAutoFrame2GrilleDD_RI.FieldName = "DD_RI"
        colSDD_B2BGeneAutoFrame2GrilleDD_RI.Name = "colSDD_B2B_GeneAutoFrame2GrilleDD_RI"
        colSDD_B2BGeneAutoFrame2GrilleDD_RI.OptionsColumn.AllowEdit = False
        colSDD_B2BGeneAutoFrame2GrilleDD_RI.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BGeneAutoFrame2GrilleDD_RI.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BGeneAutoFrame2GrilleDD_RI.OptionsColumn.ReadOnly = True
        colSDD_B2BGeneAutoFrame2GrilleDD_RI.UnboundType = DevExpress.Data.UnboundColumnType.String

        colSDD_B2BGeneAutoFrame2GrilleDD_RI.Visible = True
        colSDD_B2BGeneAutoFrame2GrilleDD_RI.VisibleIndex = 6
        colSDD_B2BGeneAutoFrame2GrilleDD_RI.Width = 117
        '
        'colSDD_B2BGeneAutoFrame2GrilleDD_BQE_BIC
        '
        colSDD_B2BGeneAutoFrame2GrilleDD_BQE_BIC.Caption = "DD_BQE_BIC"
        ' DD_BQE_BIC is a hidden String column with the full lock-down set.
        colSDD_B2BGeneAutoFrame2GrilleDD_BQE_BIC.FieldName = "DD_BQE_BIC"
        colSDD_B2BGeneAutoFrame2GrilleDD_BQE_BIC.Name = "colSDD_B2BGeneAutoFrame2GrilleDD_BQE_BIC"
        colSDD_B2BGeneAutoFrame2GrilleDD_BQE_BIC.OptionsColumn.AllowEdit = False
        colSDD_B2BGeneAutoFrame2GrilleDD_BQE_BIC.OptionsColumn.AllowFocus = False
        colSDD_B2BGeneAutoFrame2GrilleDD_BQE_BIC.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BGeneAutoFrame2GrilleDD_BQE_BIC.OptionsColumn.AllowIncrementalSearch = False
        colSDD_B2BGeneAutoFrame2GrilleDD_BQE_BIC.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BGeneAutoFrame2GrilleDD_BQE_BIC.OptionsColumn.AllowMove = False
        colSDD_B2BGeneAutoFrame2GrilleDD_BQE_BIC.OptionsColumn.AllowSize = False
        colSDD_B2BGeneAutoFrame2GrilleDD_BQE_BIC.OptionsColumn.FixedWidth = True
        colSDD_B2BGeneAutoFrame2GrilleDD_BQE_BIC.OptionsColumn.ReadOnly = True
        colSDD_B2BGeneAutoFrame2GrilleDD_BQE_BIC.OptionsColumn.ShowCaption = False
        colSDD_B2BGeneAutoFrame2GrilleDD_BQE_BIC.OptionsColumn.ShowInCustomizationForm = False
        colSDD_B2BGeneAutoFrame2GrilleDD_BQE_BIC.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colSDD_B2BGeneAutoFrame2GrilleDD_BQE_CODEPAYS
        '
        colSDD_B2BGeneAutoFrame2GrilleDD_BQE_CODEPAYS.Caption = "DD_BQE_CODEPAYS"
        ' DD_BQE_CODEPAYS is a hidden String column with the full lock-down set.
        colSDD_B2BGeneAutoFrame2GrilleDD_BQE_CODEPAYS.FieldName = "DD_BQE_CODEPAYS"
        colSDD_B2BGeneAutoFrame2GrilleDD_BQE_CODEPAYS.Name = "colSDD_B2BGeneAutoFrame2GrilleDD_BQE_CODEPAYS"
        colSDD_B2BGeneAutoFrame2GrilleDD_BQE_CODEPAYS.OptionsColumn.AllowEdit = False
        colSDD_B2BGeneAutoFrame2GrilleDD_BQE_CODEPAYS.OptionsColumn.AllowFocus = False
        colSDD_B2BGeneAutoFrame2GrilleDD_BQE_CODEPAYS.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BGeneAutoFrame2GrilleDD_BQE_CODEPAYS.OptionsColumn.AllowIncrementalSearch = False
        colSDD_B2BGeneAutoFrame2GrilleDD_BQE_CODEPAYS.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BGeneAutoFrame2GrilleDD_BQE_CODEPAYS.OptionsColumn.AllowMove = False
        colSDD_B2BGeneAutoFrame2GrilleDD_BQE_CODEPAYS.OptionsColumn.AllowSize = False
        colSDD_B2BGeneAutoFrame2GrilleDD_BQE_CODEPAYS.OptionsColumn.FixedWidth = True
        colSDD_B2BGeneAutoFrame2GrilleDD_BQE_CODEPAYS.OptionsColumn.ReadOnly = True
        colSDD_B2BGeneAutoFrame2GrilleDD_BQE_CODEPAYS.OptionsColumn.ShowCaption = False
        colSDD_B2BGeneAutoFrame2GrilleDD_BQE_CODEPAYS.OptionsColumn.ShowInCustomizationForm = False
        colSDD_B2BGeneAutoFrame2GrilleDD_BQE_CODEPAYS.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colSDD_B2BGeneAutoFrame2GrilleID_BANQUE
        '
        colSDD_B2BGeneAutoFrame2GrilleID_BANQUE.Caption = "ID_BANQUE"
        ' ID_BANQUE is a hidden Integer column with the shorter option set used by SOC_CODE.
        colSDD_B2BGeneAutoFrame2GrilleID_BANQUE.FieldName = "ID_BANQUE"
        colSDD_B2BGeneAutoFrame2GrilleID_BANQUE.Name = "colSDD_B2BGeneAutoFrame2GrilleID_BANQUE"
        colSDD_B2BGeneAutoFrame2GrilleID_BANQUE.OptionsColumn.AllowEdit = False
        colSDD_B2BGeneAutoFrame2GrilleID_BANQUE.OptionsColumn.AllowFocus = False
        colSDD_B2BGeneAutoFrame2GrilleID_BANQUE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BGeneAutoFrame2GrilleID_BANQUE.OptionsColumn.AllowIncrementalSearch = False
        colSDD_B2BGeneAutoFrame2GrilleID_BANQUE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BGeneAutoFrame2GrilleID_BANQUE.OptionsColumn.AllowMove = False
        colSDD_B2BGeneAutoFrame2GrilleID_BANQUE.OptionsColumn.AllowSize = False
        colSDD_B2BGeneAutoFrame2GrilleID_BANQUE.OptionsColumn.ShowCaption = False
        colSDD_B2BGeneAutoFrame2GrilleID_BANQUE.OptionsColumn.ShowInCustomizationForm = False
        colSDD_B2BGeneAutoFrame2GrilleID_BANQUE.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        '
        'colSDD_B2BGeneAutoFrame2GrilleDD_ECO
        '
        colSDD_B2BGeneAutoFrame2GrilleDD_ECO.Caption = "DD_ECO"
        ' DD_ECO is a hidden String column with the full lock-down set.
        colSDD_B2BGeneAutoFrame2GrilleDD_ECO.FieldName = "DD_ECO"
        colSDD_B2BGeneAutoFrame2GrilleDD_ECO.Name = "colSDD_B2BGeneAutoFrame2GrilleDD_ECO"
        colSDD_B2BGeneAutoFrame2GrilleDD_ECO.OptionsColumn.AllowEdit = False
        colSDD_B2BGeneAutoFrame2GrilleDD_ECO.OptionsColumn.AllowFocus = False
        colSDD_B2BGeneAutoFrame2GrilleDD_ECO.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BGeneAutoFrame2GrilleDD_ECO.OptionsColumn.AllowIncrementalSearch = False
        colSDD_B2BGeneAutoFrame2GrilleDD_ECO.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BGeneAutoFrame2GrilleDD_ECO.OptionsColumn.AllowMove = False
        colSDD_B2BGeneAutoFrame2GrilleDD_ECO.OptionsColumn.AllowSize = False
        colSDD_B2BGeneAutoFrame2GrilleDD_ECO.OptionsColumn.FixedWidth = True
        colSDD_B2BGeneAutoFrame2GrilleDD_ECO.OptionsColumn.ReadOnly = True
        colSDD_B2BGeneAutoFrame2GrilleDD_ECO.OptionsColumn.ShowCaption = False
        colSDD_B2BGeneAutoFrame2GrilleDD_ECO.OptionsColumn.ShowInCustomizationForm = False
        colSDD_B2BGeneAutoFrame2GrilleDD_ECO.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colSDD_B2BGeneAutoFrame2GrilleDD_CODEPAYS_BDF
        '
        colSDD_B2BGeneAutoFrame2GrilleDD_CODEPAYS_BDF.Caption = "DD_CODEPAYS_BDF"
        ' DD_CODEPAYS_BDF is a hidden String column with the full lock-down set.
        colSDD_B2BGeneAutoFrame2GrilleDD_CODEPAYS_BDF.FieldName = "DD_CODEPAYS_BDF"
        colSDD_B2BGeneAutoFrame2GrilleDD_CODEPAYS_BDF.Name = "colSDD_B2BGeneAutoFrame2GrilleDD_CODEPAYS_BDF"
        colSDD_B2BGeneAutoFrame2GrilleDD_CODEPAYS_BDF.OptionsColumn.AllowEdit = False
        colSDD_B2BGeneAutoFrame2GrilleDD_CODEPAYS_BDF.OptionsColumn.AllowFocus = False
        colSDD_B2BGeneAutoFrame2GrilleDD_CODEPAYS_BDF.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BGeneAutoFrame2GrilleDD_CODEPAYS_BDF.OptionsColumn.AllowIncrementalSearch = False
        colSDD_B2BGeneAutoFrame2GrilleDD_CODEPAYS_BDF.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BGeneAutoFrame2GrilleDD_CODEPAYS_BDF.OptionsColumn.AllowMove = False
        colSDD_B2BGeneAutoFrame2GrilleDD_CODEPAYS_BDF.OptionsColumn.AllowSize = False
        colSDD_B2BGeneAutoFrame2GrilleDD_CODEPAYS_BDF.OptionsColumn.FixedWidth = True
        colSDD_B2BGeneAutoFrame2GrilleDD_CODEPAYS_BDF.OptionsColumn.ReadOnly = True
        colSDD_B2BGeneAutoFrame2GrilleDD_CODEPAYS_BDF.OptionsColumn.ShowCaption = False
        colSDD_B2BGeneAutoFrame2GrilleDD_CODEPAYS_BDF.OptionsColumn.ShowInCustomizationForm = False
        colSDD_B2BGeneAutoFrame2GrilleDD_CODEPAYS_BDF.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colSDD_B2BGeneAutoFrame2GrilleMANDAT_ICS
        '
        colSDD_B2BGeneAutoFrame2GrilleMANDAT_ICS.Caption = "ICS"
        ' MANDAT_ICS is the only column without an UnboundType, so it is a bound column whose type
        ' comes from the data source field of that name. It is also the only visible column whose
        ' AllowEdit is left on, though Editable False on the view still keeps it read-only.
        colSDD_B2BGeneAutoFrame2GrilleMANDAT_ICS.FieldName = "MANDAT_ICS"
        colSDD_B2BGeneAutoFrame2GrilleMANDAT_ICS.Name = "colSDD_B2BGeneAutoFrame2GrilleMANDAT_ICS"

        ' It is shown last, at VisibleIndex 9, with a width of 157.
        colSDD_B2BGeneAutoFrame2GrilleMANDAT_ICS.Visible = True
        colSDD_B2BGeneAutoFrame2GrilleMANDAT_ICS.VisibleIndex = 9
        colSDD_B2BGeneAutoFrame2GrilleMANDAT_ICS.Width = 157

        ' The grid joins the panel while it is still inside BeginInit and the panel's layout is
        ' suspended, so docking is settled in a single pass at ResumeLayout.
        gfrmMainForm.kpFrame2_B2B5.Controls.Add(gcFrame2SDD_B2BGeneAuto)

        ' EndInit applies the settings deferred since BeginInit, for the control, view and editor
        ' in the same order they were begun.
        CType(gcFrame2SDD_B2BGeneAuto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame2SDD_B2BGeneAuto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RIICBSDD_B2BGeneAutoFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) resumes the panel and immediately performs the pending layout, so the
        ' grid fills the panel before this procedure returns.
        gfrmMainForm.kpFrame2_B2B5.ResumeLayout(True)
    End Sub
#End Region

End Module
