' Builds a DevExpress grid at run time and docks it into the main form's kpFrame2_RFT6 panel. The
' grid shows beneficiary code, name, bank, country code, amount, account label, IBAN and operation
' reference, plus a leading status image. A single procedure creates the GridControl, its
' GridView, forty columns and three repository editors, and stores each in a module-level
' variable. It configures all of them between BeginInit and EndInit while the panel's layout is
' suspended, then adds the control to the panel, ends initialisation and resumes layout. Nine
' columns are visible and the other thirty-one stay hidden inside the view, and only the amount
' and operation-reference columns leave editing at its default.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Base
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports System.Math
Partial Module DataGrid1
    ''' <summary>
    ''' Must run after gfrmMainForm exists, because the procedure reads its cmsGCFrame2 menu, its
    ''' icGrilles image collection and its kpFrame2_RFT6 panel. Each call assigns fresh instances to
    ''' every module-level grid, view, column and editor variable and adds one more grid control to
    ''' the panel. References taken before a call keep pointing at the earlier objects. No data
    ''' source is assigned here, so the grid has no rows until other code binds one.
    ''' </summary>
    Public Sub CreerGrilleMT101_VIREMENTS_GROUPES()
        ' The control and its view are created before anything else, because every later
        ' assignment (MainView, GridControl, Columns, RepositoryItems) links objects to these two
        ' instances.
        gcFrame2MT101MT101Groupes = New DevExpress.XtraGrid.GridControl
        gvFrame2MT101MT101Groupes = New DevExpress.XtraGrid.Views.Grid.GridView
        ' All forty column objects are created up front so that one Columns.AddRange call below
        ' can attach them together. The order of creation has no effect on display order, which
        ' comes only from VisibleIndex. Columns that never get a VisibleIndex stay hidden.
        colMT101MT101GroupesFrame2GrilleVIR_NUM = New DevExpress.XtraGrid.Columns.GridColumn
        colMT101MT101GroupesFrame2GrilleIMAGE = New DevExpress.XtraGrid.Columns.GridColumn
        ' This image combo editor is created here so it can be registered with the grid and
        ' assigned as the IMAGE column's editor before initialisation ends.
        RIICBMT101MT101GroupesFrame2Grille_IMAGE = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        colMT101MT101GroupesFrame2GrilleSOC_NOM = New DevExpress.XtraGrid.Columns.GridColumn
        colMT101MT101GroupesFrame2GrilleBENEF_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        colMT101MT101GroupesFrame2GrilleVIR_RS = New DevExpress.XtraGrid.Columns.GridColumn
        colMT101MT101GroupesFrame2GrilleVIR_MONTANT = New DevExpress.XtraGrid.Columns.GridColumn
        colMT101MT101GroupesFrame2GrilleVIR_REPERE = New DevExpress.XtraGrid.Columns.GridColumn
        colMT101MT101GroupesFrame2GrilleVIR_AGENCE = New DevExpress.XtraGrid.Columns.GridColumn
        colMT101MT101GroupesFrame2GrilleVIR_IBAN = New DevExpress.XtraGrid.Columns.GridColumn
        colMT101MT101GroupesFrame2GrilleVIR_REF_OPE = New DevExpress.XtraGrid.Columns.GridColumn
        colMT101MT101GroupesFrame2GrilleVIR_TEL = New DevExpress.XtraGrid.Columns.GridColumn
        colMT101MT101GroupesFrame2GrilleID_BENEF = New DevExpress.XtraGrid.Columns.GridColumn
        colMT101MT101GroupesFrame2GrilleVIR_AD1 = New DevExpress.XtraGrid.Columns.GridColumn
        colMT101MT101GroupesFrame2GrilleVIR_AD2 = New DevExpress.XtraGrid.Columns.GridColumn
        colMT101MT101GroupesFrame2GrilleVIR_AD3 = New DevExpress.XtraGrid.Columns.GridColumn
        colMT101MT101GroupesFrame2GrilleSOC_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        colMT101MT101GroupesFrame2GrilleDOB_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        colMT101MT101GroupesFrame2GrilleVIR_MAIL = New DevExpress.XtraGrid.Columns.GridColumn
        colMT101MT101GroupesFrame2GrilleVIR_BQE_NOM = New DevExpress.XtraGrid.Columns.GridColumn
        colMT101MT101GroupesFrame2GrilleVIR_BQE_AD1 = New DevExpress.XtraGrid.Columns.GridColumn
        colMT101MT101GroupesFrame2GrilleVIR_BQE_AD2 = New DevExpress.XtraGrid.Columns.GridColumn
        colMT101MT101GroupesFrame2GrilleVIR_BQE_AD3 = New DevExpress.XtraGrid.Columns.GridColumn
        colMT101MT101GroupesFrame2GrilleVIR_BQE_BIC = New DevExpress.XtraGrid.Columns.GridColumn
        colMT101MT101GroupesFrame2GrilleVIR_BQE_CODEPAYS = New DevExpress.XtraGrid.Columns.GridColumn
        colMT101MT101GroupesFrame2GrilleVIR_IDNAT = New DevExpress.XtraGrid.Columns.GridColumn
        colMT101MT101GroupesFrame2GrilleVIR_BENEF_CODEPAYS = New DevExpress.XtraGrid.Columns.GridColumn
        colMT101MT101GroupesFrame2GrilleVIR_MOTIF1 = New DevExpress.XtraGrid.Columns.GridColumn
        colMT101MT101GroupesFrame2GrilleVIR_MOTIF2 = New DevExpress.XtraGrid.Columns.GridColumn
        colMT101MT101GroupesFrame2GrilleVIR_MOTIF3 = New DevExpress.XtraGrid.Columns.GridColumn
        colMT101MT101GroupesFrame2GrilleVIR_MOTIF4 = New DevExpress.XtraGrid.Columns.GridColumn
        colMT101MT101GroupesFrame2GrilleVIR_CODEPAYS_BDF = New DevExpress.XtraGrid.Columns.GridColumn
        colMT101MT101GroupesFrame2GrilleVIR_EXECUTION = New DevExpress.XtraGrid.Columns.GridColumn
        colMT101MT101GroupesFrame2GrilleVIR_ECO = New DevExpress.XtraGrid.Columns.GridColumn
        colMT101MT101GroupesFrame2GrilleVIR_MODE_REG = New DevExpress.XtraGrid.Columns.GridColumn
        colMT101MT101GroupesFrame2GrilleVIR_FRAIS = New DevExpress.XtraGrid.Columns.GridColumn
        colMT101MT101GroupesFrame2GrilleVIR_DEVISE = New DevExpress.XtraGrid.Columns.GridColumn
        colMT101MT101GroupesFrame2GrilleVIR_NBDECIMALE = New DevExpress.XtraGrid.Columns.GridColumn
        colMT101MT101GroupesFrame2GrilleVIR_TYPE = New DevExpress.XtraGrid.Columns.GridColumn
        colMT101MT101GroupesFrame2GrilleVIR_IBAN_FORMAT = New DevExpress.XtraGrid.Columns.GridColumn
        colMT101MT101GroupesFrame2GrilleID_BANQUE = New DevExpress.XtraGrid.Columns.GridColumn
        ' These two masked text editors are created now so that their MaxLength and EditMask can
        ' be configured near the end of the procedure and registered with the grid in the same
        ' initialisation pass.
        RITEMT101MT101GroupesFrame2Grille_VIR_MONTANT = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        RITEMT101MT101GroupesFrame2Grille_VIR_REF_OPE = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit

        ' ISupportInitialize.BeginInit puts each object into initialisation mode, so the long run
        ' of property assignments below does not trigger a refresh or re-layout after each one.
        ' Every BeginInit here has a matching EndInit at the end of the procedure. Removing one
        ' side of a pair would leave that object stuck in initialisation or raise an imbalance.
        CType(gcFrame2MT101MT101Groupes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2MT101MT101Groupes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RIICBMT101MT101GroupesFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RITEMT101MT101GroupesFrame2Grille_VIR_MONTANT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RITEMT101MT101GroupesFrame2Grille_VIR_REF_OPE, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Suspending the panel's layout means the Dock = Fill request and the Controls.Add call
        ' are applied in a single layout pass when ResumeLayout runs, not as several intermediate
        ' resizes.
        gfrmMainForm.kpFrame2_RFT6.SuspendLayout()
        '
        'gcFrame2MT101MT101Groupes
        '
        gcFrame2MT101MT101Groupes.ContextMenuStrip = gfrmMainForm.cmsGCFrame2
        ' With Dock = Fill the panel sizes the grid to its whole client area, so the Location and
        ' Size assigned next only matter until the first layout pass after ResumeLayout.
        gcFrame2MT101MT101Groupes.Dock = DockStyle.Fill
        gcFrame2MT101MT101Groupes.Location = New System.Drawing.Point(0, 0)
        ' MainView decides which view the control displays. The same view is also added to
        ' ViewCollection below and back-linked through its GridControl property, so the control
        ' and the view reference each other consistently.
        gcFrame2MT101MT101Groupes.MainView = gvFrame2MT101MT101Groupes
        gcFrame2MT101MT101Groupes.Margin = New System.Windows.Forms.Padding(0)
        gcFrame2MT101MT101Groupes.Name = "gcFrame2MT101MT101Groupes"
        ' Registering the image combo and the two text editors in the control's own repository
        ' ties them to this grid. A column renders or edits through one of them only when its
        ' ColumnEdit points at it.
        gcFrame2MT101MT101Groupes.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {RIICBMT101MT101GroupesFrame2Grille_IMAGE, RITEMT101MT101GroupesFrame2Grille_VIR_MONTANT, RITEMT101MT101GroupesFrame2Grille_VIR_REF_OPE})
        ' This is an initial size only. Docking replaces it with the panel's client size (1009 by
        ' 336 pixels until then).
        gcFrame2MT101MT101Groupes.Size = New System.Drawing.Size(1009, 336)
        ' This sets the tab position among the panel's child controls.
        gcFrame2MT101MT101Groupes.TabIndex = 5
        ' ViewCollection must contain every view the control hosts. Here it holds only the main
        ' view.
        gcFrame2MT101MT101Groupes.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2MT101MT101Groupes})
        '
        'gvFrame2MT101MT101Groupes
        '
        gvFrame2MT101MT101Groupes.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The collection order here is the order of the view's Columns collection, not the display
        ' order. Of these forty columns, exactly nine set Visible = True with a VisibleIndex from
        ' 0 to 8. The remaining thirty-one stay hidden, yet their values per row remain reachable
        ' through the view by column or FieldName.
        gvFrame2MT101MT101Groupes.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colMT101MT101GroupesFrame2GrilleVIR_NUM, colMT101MT101GroupesFrame2GrilleIMAGE, colMT101MT101GroupesFrame2GrilleSOC_NOM, colMT101MT101GroupesFrame2GrilleBENEF_CODE, colMT101MT101GroupesFrame2GrilleVIR_RS, colMT101MT101GroupesFrame2GrilleVIR_MONTANT, colMT101MT101GroupesFrame2GrilleVIR_REPERE, colMT101MT101GroupesFrame2GrilleVIR_AGENCE, colMT101MT101GroupesFrame2GrilleVIR_IBAN, colMT101MT101GroupesFrame2GrilleVIR_REF_OPE, colMT101MT101GroupesFrame2GrilleVIR_TEL, colMT101MT101GroupesFrame2GrilleID_BENEF, colMT101MT101GroupesFrame2GrilleVIR_AD1, colMT101MT101GroupesFrame2GrilleVIR_AD2, colMT101MT101GroupesFrame2GrilleVIR_AD3, colMT101MT101GroupesFrame2GrilleSOC_CODE, colMT101MT101GroupesFrame2GrilleDOB_CODE, colMT101MT101GroupesFrame2GrilleVIR_MAIL, colMT101MT101GroupesFrame2GrilleVIR_BQE_NOM, colMT101MT101GroupesFrame2GrilleVIR_BQE_AD1, colMT101MT101GroupesFrame2GrilleVIR_BQE_AD2, colMT101MT101GroupesFrame2GrilleVIR_BQE_AD3, colMT101MT101GroupesFrame2GrilleVIR_BQE_BIC, colMT101MT101GroupesFrame2GrilleVIR_BQE_CODEPAYS, colMT101MT101GroupesFrame2GrilleVIR_IDNAT, colMT101MT101GroupesFrame2GrilleVIR_BENEF_CODEPAYS, colMT101MT101GroupesFrame2GrilleVIR_MOTIF1, colMT101MT101GroupesFrame2GrilleVIR_MOTIF2, colMT101MT101GroupesFrame2GrilleVIR_MOTIF3, colMT101MT101GroupesFrame2GrilleVIR_MOTIF4, colMT101MT101GroupesFrame2GrilleVIR_CODEPAYS_BDF, colMT101MT101GroupesFrame2GrilleVIR_EXECUTION, colMT101MT101GroupesFrame2GrilleVIR_ECO, colMT101MT101GroupesFrame2GrilleVIR_MODE_REG, colMT101MT101GroupesFrame2GrilleVIR_FRAIS, colMT101MT101GroupesFrame2GrilleVIR_DEVISE, colMT101MT101GroupesFrame2GrilleVIR_NBDECIMALE, colMT101MT101GroupesFrame2GrilleVIR_TYPE, colMT101MT101GroupesFrame2GrilleVIR_IBAN_FORMAT, colMT101MT101GroupesFrame2GrilleID_BANQUE})
        ' Focus is drawn around the single focused cell rather than the whole row.
        gvFrame2MT101MT101Groupes.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        gvFrame2MT101MT101Groupes.GridControl = gcFrame2MT101MT101Groupes
        ' The view's Images collection is where column header glyphs are looked up, so it is what
        ' lets the IMAGE column's ImageIndex of 3 draw a header icon from the shared icGrilles
        ' list.
        gvFrame2MT101MT101Groupes.Images = gfrmMainForm.icGrilles
        gvFrame2MT101MT101Groupes.Name = "gvFrame2MT101MT101Groupes"
        ' This is the text the view displays in its new-item row, which appears when the view
        ' shows that row.
        gvFrame2MT101MT101Groupes.NewItemRowText = "Aucun élément n'est sélectionné"
        ' Incremental search is enabled for the view as a whole. It works only in a focused column
        ' that does not opt out. The hidden columns all set AllowIncrementalSearch to False, while
        ' the visible focusable ones such as the beneficiary code keep the default, so typing
        ' while one of them is focused jumps to the matching row.
        gvFrame2MT101MT101Groupes.OptionsBehavior.AllowIncrementalSearch = True
        ' The layout version string is stored with any layout the view saves. When a saved layout
        ' is restored under a different version string, the view treats it as an older layout that
        ' needs upgrading.
        gvFrame2MT101MT101Groupes.OptionsLayout.LayoutVersion = "1"
        ' The same option is assigned again further down with True. Because both assignments
        ' happen inside BeginInit/EndInit, the later value is the one the view has when
        ' initialisation ends.
        gvFrame2MT101MT101Groupes.OptionsSelection.EnableAppearanceFocusedCell = False
        ' Multiple rows can be selected at once, so any code that acts on the selection has to
        ' handle several row handles, not just the focused row.
        gvFrame2MT101MT101Groupes.OptionsSelection.MultiSelect = True
        ' Hiding the group panel removes drag-to-group from the header area. Every hidden column
        ' also sets AllowGroup to False, so grouping is not offered for them through other means
        ' either.
        gvFrame2MT101MT101Groupes.OptionsView.ShowGroupPanel = False
        ' Without the row indicator, the view's content starts directly with the IMAGE column at
        ' VisibleIndex 0.
        gvFrame2MT101MT101Groupes.OptionsView.ShowIndicator = False
        ' Users cannot open filter menus on the column headers. Any row restriction has to come
        ' from the data source or from code.
        gvFrame2MT101MT101Groupes.OptionsCustomization.AllowFilter = False
        ' The view is drawn with the application's current skin, matching the other grids that
        ' share icGrilles and the main form's look.
        gvFrame2MT101MT101Groupes.PaintStyleName = "Skin"
        ' Rows are kept in ascending order of BENEF_CODE whatever order the data source supplies,
        ' and newly arriving rows are placed by the same rule. Because that column is declared as
        ' String, the comparison is textual: a code "A10" sorts before "A9", since the character
        ' '1' is lower than '9'.
        gvFrame2MT101MT101Groupes.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colMT101MT101GroupesFrame2GrilleBENEF_CODE, DevExpress.Data.ColumnSortOrder.Ascending)})
        ' This is the caption text attached to the view itself, separate from the column captions.
        gvFrame2MT101MT101Groupes.ViewCaption = "Portefeuille"
        ' An in-place editor opens when the mouse button is released over a cell rather than on
        ' press. This matters only for the two columns that leave editing enabled, namely the
        ' amount and the operation reference.
        gvFrame2MT101MT101Groupes.OptionsBehavior.EditorShowMode = EditorShowMode.MouseUp
        ' This assignment comes after the earlier False on the same option. It is therefore the
        ' value in effect once EndInit runs, and the focused cell is drawn with its own
        ' appearance.
        gvFrame2MT101MT101Groupes.OptionsSelection.EnableAppearanceFocusedCell = True
        '
        'colVIR_NUM
        '
        colMT101MT101GroupesFrame2GrilleVIR_NUM.Caption = "VIR_NUM"
        ' This block sets the pattern that every hidden column below repeats. The column has no
        ' Visible or VisibleIndex, so it takes no space. It cannot be focused, edited, grouped,
        ' merged, moved or resized, and ShowInCustomizationForm = False keeps it out of the column
        ' chooser, so a user cannot bring it back. The FieldName is what code uses to read or
        ' write its per-row value through the view.
        colMT101MT101GroupesFrame2GrilleVIR_NUM.FieldName = "VIR_NUM"
        colMT101MT101GroupesFrame2GrilleVIR_NUM.Name = "colMT101MT101GroupesFrame2GrilleVIR_NUM"
        colMT101MT101GroupesFrame2GrilleVIR_NUM.OptionsColumn.AllowEdit = False
        colMT101MT101GroupesFrame2GrilleVIR_NUM.OptionsColumn.AllowFocus = False
        colMT101MT101GroupesFrame2GrilleVIR_NUM.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101MT101GroupesFrame2GrilleVIR_NUM.OptionsColumn.AllowIncrementalSearch = False
        colMT101MT101GroupesFrame2GrilleVIR_NUM.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101MT101GroupesFrame2GrilleVIR_NUM.OptionsColumn.AllowMove = False
        colMT101MT101GroupesFrame2GrilleVIR_NUM.OptionsColumn.AllowSize = False
        ' FixedWidth and AllowSize = False together keep the width stable if the column is ever
        ' made visible by code, since neither user resizing nor auto-width redistribution changes
        ' it.
        colMT101MT101GroupesFrame2GrilleVIR_NUM.OptionsColumn.FixedWidth = True
        colMT101MT101GroupesFrame2GrilleVIR_NUM.OptionsColumn.ReadOnly = True
        ' The header caption is suppressed, so even if the column were shown by code its header
        ' would carry no text.
        colMT101MT101GroupesFrame2GrilleVIR_NUM.OptionsColumn.ShowCaption = False
        colMT101MT101GroupesFrame2GrilleVIR_NUM.OptionsColumn.ShowInCustomizationForm = False
        ' Declaring the unbound type as String makes the view treat values in this column as text
        ' for sorting, comparison and display formatting.
        colMT101MT101GroupesFrame2GrilleVIR_NUM.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colIMAGE
        '
        colMT101MT101GroupesFrame2GrilleIMAGE.ColumnEdit = RIICBMT101MT101GroupesFrame2Grille_IMAGE
        ' The IMAGE column shows a glyph, not text. Its cell value is passed to the image combo
        ' editor, which looks for an item whose value matches and draws that item's image.
        colMT101MT101GroupesFrame2GrilleIMAGE.FieldName = "IMAGE"
        colMT101MT101GroupesFrame2GrilleIMAGE.ImageAlignment = System.Drawing.StringAlignment.Center
        ' Header image 3 is taken from the view's Images collection (icGrilles), so the header
        ' shows an icon independently of what the cells draw.
        colMT101MT101GroupesFrame2GrilleIMAGE.ImageIndex = 3
        ' MinWidth equals the initial Width of 50. Because this column, unlike the hidden ones,
        ' allows resizing and is not fixed-width, a user can widen it but can never drag it
        ' narrower than 50 pixels.
        colMT101MT101GroupesFrame2GrilleIMAGE.MinWidth = 50
        colMT101MT101GroupesFrame2GrilleIMAGE.Name = "colMT101MT101GroupesFrame2GrilleIMAGE"
        colMT101MT101GroupesFrame2GrilleIMAGE.OptionsColumn.AllowEdit = False
        colMT101MT101GroupesFrame2GrilleIMAGE.OptionsColumn.AllowFocus = False
        colMT101MT101GroupesFrame2GrilleIMAGE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101MT101GroupesFrame2GrilleIMAGE.OptionsColumn.AllowIncrementalSearch = False
        colMT101MT101GroupesFrame2GrilleIMAGE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101MT101GroupesFrame2GrilleIMAGE.OptionsColumn.AllowMove = False
        ' Resizing is allowed here so the glyph column can be widened, while the MinWidth of 50
        ' still acts as the lower bound.
        colMT101MT101GroupesFrame2GrilleIMAGE.OptionsColumn.AllowSize = True
        colMT101MT101GroupesFrame2GrilleIMAGE.OptionsColumn.FixedWidth = False
        ' Read-only together with AllowEdit = False and AllowFocus = False means the glyph cell
        ' can neither receive focus nor open its editor. Clicking it therefore never changes the
        ' value.
        colMT101MT101GroupesFrame2GrilleIMAGE.OptionsColumn.ReadOnly = True
        colMT101MT101GroupesFrame2GrilleIMAGE.OptionsColumn.ShowCaption = True
        colMT101MT101GroupesFrame2GrilleIMAGE.OptionsColumn.ShowInCustomizationForm = False
        ' The value type is String to match the image combo item, whose value is the string "0". A
        ' row whose IMAGE value equals "0" is shown with image index 4.
        colMT101MT101GroupesFrame2GrilleIMAGE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colMT101MT101GroupesFrame2GrilleIMAGE.Visible = True
        ' VisibleIndex 0 makes the glyph the leftmost visible column.
        colMT101MT101GroupesFrame2GrilleIMAGE.VisibleIndex = 0
        colMT101MT101GroupesFrame2GrilleIMAGE.Width = 50
        '
        'RIICBMT101MT101GroupesFrame2Grille_IMAGE
        '
        RIICBMT101MT101GroupesFrame2Grille_IMAGE.AutoHeight = False
        ' An Up button is added to the editor's button collection. Since the editor is read-only
        ' and never shows its drop-down, the button does not open a list.
        RIICBMT101MT101GroupesFrame2Grille_IMAGE.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Up)})
        ' Turning off cycling stops a double-click from advancing the cell to the next item's
        ' value. That keeps the displayed glyph driven only by the row data.
        RIICBMT101MT101GroupesFrame2Grille_IMAGE.CycleOnDblClick = False
        RIICBMT101MT101GroupesFrame2Grille_IMAGE.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        ' The editor has exactly one item: an empty description, the value "0" and image index 4.
        ' The empty description means a matching cell shows only the centred glyph, with no text
        ' beside it.
        RIICBMT101MT101GroupesFrame2Grille_IMAGE.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", "0", 4)})
        ' Both the large and small image lists point at the same icGrilles collection, so index 4
        ' resolves to the same collection whichever image size the editor uses.
        RIICBMT101MT101GroupesFrame2Grille_IMAGE.LargeImages = gfrmMainForm.icGrilles
        RIICBMT101MT101GroupesFrame2Grille_IMAGE.Name = "RIICBMT101MT101GroupesFrame2Grille_IMAGE"
        ' Marking the repository item itself read-only means the value cannot change through this
        ' editor in any grid that uses it, in addition to the column-level AllowEdit = False.
        RIICBMT101MT101GroupesFrame2Grille_IMAGE.ReadOnly = True
        ' The list of items is never shown, so a user cannot pick a different glyph even if the
        ' editor were activated.
        RIICBMT101MT101GroupesFrame2Grille_IMAGE.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        RIICBMT101MT101GroupesFrame2Grille_IMAGE.ShowPopupShadow = False
        RIICBMT101MT101GroupesFrame2Grille_IMAGE.SmallImages = gfrmMainForm.icGrilles
        ' Ctrl+mouse-wheel does not scroll through item values, which closes the last way the
        ' editor could change a cell's value.
        RIICBMT101MT101GroupesFrame2Grille_IMAGE.UseCtrlScroll = False
        '
        'colSOC_NOM
        '
        colMT101MT101GroupesFrame2GrilleSOC_NOM.Caption = "SOC_NOM"
        ' This is a hidden company-name field. It follows the hidden-column pattern and has a
        ' stored width of 49 that takes effect only if code makes the column visible.
        colMT101MT101GroupesFrame2GrilleSOC_NOM.FieldName = "SOC_NOM"
        colMT101MT101GroupesFrame2GrilleSOC_NOM.Name = "colMT101MT101GroupesFrame2GrilleSOC_NOM"
        colMT101MT101GroupesFrame2GrilleSOC_NOM.OptionsColumn.AllowEdit = False
        colMT101MT101GroupesFrame2GrilleSOC_NOM.OptionsColumn.AllowFocus = False
        colMT101MT101GroupesFrame2GrilleSOC_NOM.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101MT101GroupesFrame2GrilleSOC_NOM.OptionsColumn.AllowIncrementalSearch = False
        colMT101MT101GroupesFrame2GrilleSOC_NOM.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101MT101GroupesFrame2GrilleSOC_NOM.OptionsColumn.AllowMove = False
        colMT101MT101GroupesFrame2GrilleSOC_NOM.OptionsColumn.AllowSize = False
        colMT101MT101GroupesFrame2GrilleSOC_NOM.OptionsColumn.FixedWidth = True
        colMT101MT101GroupesFrame2GrilleSOC_NOM.OptionsColumn.ReadOnly = True
        colMT101MT101GroupesFrame2GrilleSOC_NOM.OptionsColumn.ShowCaption = False
        colMT101MT101GroupesFrame2GrilleSOC_NOM.OptionsColumn.ShowInCustomizationForm = False
        colMT101MT101GroupesFrame2GrilleSOC_NOM.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colMT101MT101GroupesFrame2GrilleSOC_NOM.Width = 49
        '
        'colBENEF_CODE
        '
        colMT101MT101GroupesFrame2GrilleBENEF_CODE.AppearanceCell.Options.UseTextOptions = True
        ' UseTextOptions must be True for the HAlignment on the next line to apply. Here the
        ' beneficiary code is aligned to the near side (left in a left-to-right layout).
        colMT101MT101GroupesFrame2GrilleBENEF_CODE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colMT101MT101GroupesFrame2GrilleBENEF_CODE.Caption = "Code bénéficiaire"
        ' This FieldName is the key of the view's only sort rule, so renaming the field here
        ' without updating the data source would leave rows unsorted by code.
        colMT101MT101GroupesFrame2GrilleBENEF_CODE.FieldName = "BENEF_CODE"
        ' The minimum of 110 pixels is the floor for user resizing. The initial width of 172 is
        ' used until the user drags the border.
        colMT101MT101GroupesFrame2GrilleBENEF_CODE.MinWidth = 110
        colMT101MT101GroupesFrame2GrilleBENEF_CODE.Name = "colMT101MT101GroupesFrame2GrilleBENEF_CODE"
        ' Editing is disabled but focus is not. A user can therefore focus a beneficiary code cell
        ' and use incremental search on it, even though the value cannot be changed.
        colMT101MT101GroupesFrame2GrilleBENEF_CODE.OptionsColumn.AllowEdit = False
        colMT101MT101GroupesFrame2GrilleBENEF_CODE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colMT101MT101GroupesFrame2GrilleBENEF_CODE.Visible = True
        ' VisibleIndex 1 places the beneficiary code immediately after the glyph column.
        colMT101MT101GroupesFrame2GrilleBENEF_CODE.VisibleIndex = 1
        colMT101MT101GroupesFrame2GrilleBENEF_CODE.Width = 172
        '
        'colVIR_RS
        '
        colMT101MT101GroupesFrame2GrilleVIR_RS.Caption = "Nom ou raison sociale"
        ' This visible, non-editable column holds the beneficiary name or company name and sits at
        ' VisibleIndex 2.
        colMT101MT101GroupesFrame2GrilleVIR_RS.FieldName = "VIR_RS"
        ' The name column cannot be narrowed below 130 pixels and starts at 176.
        colMT101MT101GroupesFrame2GrilleVIR_RS.MinWidth = 130
        colMT101MT101GroupesFrame2GrilleVIR_RS.Name = "colMT101MT101GroupesFrame2GrilleVIR_RS"
        colMT101MT101GroupesFrame2GrilleVIR_RS.OptionsColumn.AllowEdit = False
        colMT101MT101GroupesFrame2GrilleVIR_RS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colMT101MT101GroupesFrame2GrilleVIR_RS.Visible = True
        colMT101MT101GroupesFrame2GrilleVIR_RS.VisibleIndex = 2
        colMT101MT101GroupesFrame2GrilleVIR_RS.Width = 176
        '
        'colVIR_MONTANT
        '
        colMT101MT101GroupesFrame2GrilleVIR_MONTANT.AppearanceCell.Options.UseTextOptions = True
        ' The amount is right-aligned in both cells and header, so the header text lines up with
        ' the digits beneath it. Each alignment needs its own UseTextOptions = True.
        colMT101MT101GroupesFrame2GrilleVIR_MONTANT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colMT101MT101GroupesFrame2GrilleVIR_MONTANT.AppearanceHeader.Options.UseTextOptions = True
        colMT101MT101GroupesFrame2GrilleVIR_MONTANT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colMT101MT101GroupesFrame2GrilleVIR_MONTANT.Caption = "Montant"
        ' The "n" numeric format uses the current culture with two decimals. For example, 1234.5
        ' is shown as "1,234.50" under en-US and as "1 234,50" under fr-FR.
        colMT101MT101GroupesFrame2GrilleVIR_MONTANT.DisplayFormat.FormatString = "n"
        colMT101MT101GroupesFrame2GrilleVIR_MONTANT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colMT101MT101GroupesFrame2GrilleVIR_MONTANT.FieldName = "VIR_MONTANT"
        colMT101MT101GroupesFrame2GrilleVIR_MONTANT.MinWidth = 100
        colMT101MT101GroupesFrame2GrilleVIR_MONTANT.Name = "colMT101MT101GroupesFrame2GrilleVIR_MONTANT"
        ' Declaring the column as Decimal makes sorting and formatting numeric. For example, 9.5
        ' sorts before 10, where a text comparison would put "10" first.
        colMT101MT101GroupesFrame2GrilleVIR_MONTANT.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        colMT101MT101GroupesFrame2GrilleVIR_MONTANT.Visible = True
        ' VisibleIndex 5 places the amount after the bank and country-code columns, even though
        ' those columns are created later.
        colMT101MT101GroupesFrame2GrilleVIR_MONTANT.VisibleIndex = 5
        colMT101MT101GroupesFrame2GrilleVIR_MONTANT.Width = 110
        ' The amount column is one of the two columns without AllowEdit = False. Its cells open
        ' the numeric masked editor configured near the end of the procedure, on mouse-up.
        colMT101MT101GroupesFrame2GrilleVIR_MONTANT.ColumnEdit = RITEMT101MT101GroupesFrame2Grille_VIR_MONTANT
        '
        'colVIR_REPERE
        '
        colMT101MT101GroupesFrame2GrilleVIR_REPERE.Caption = "VIR_REPERE"
        ' This is a hidden string field that follows the hidden-column pattern, with a stored
        ' width of 109 used only if it is ever shown.
        colMT101MT101GroupesFrame2GrilleVIR_REPERE.FieldName = "VIR_REPERE"
        colMT101MT101GroupesFrame2GrilleVIR_REPERE.Name = "colMT101MT101GroupesFrame2GrilleVIR_REPERE"
        colMT101MT101GroupesFrame2GrilleVIR_REPERE.OptionsColumn.AllowEdit = False
        colMT101MT101GroupesFrame2GrilleVIR_REPERE.OptionsColumn.AllowFocus = False
        colMT101MT101GroupesFrame2GrilleVIR_REPERE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101MT101GroupesFrame2GrilleVIR_REPERE.OptionsColumn.AllowIncrementalSearch = False
        colMT101MT101GroupesFrame2GrilleVIR_REPERE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101MT101GroupesFrame2GrilleVIR_REPERE.OptionsColumn.AllowMove = False
        colMT101MT101GroupesFrame2GrilleVIR_REPERE.OptionsColumn.AllowSize = False
        colMT101MT101GroupesFrame2GrilleVIR_REPERE.OptionsColumn.FixedWidth = True
        colMT101MT101GroupesFrame2GrilleVIR_REPERE.OptionsColumn.ReadOnly = True
        colMT101MT101GroupesFrame2GrilleVIR_REPERE.OptionsColumn.ShowCaption = False
        colMT101MT101GroupesFrame2GrilleVIR_REPERE.OptionsColumn.ShowInCustomizationForm = False
        colMT101MT101GroupesFrame2GrilleVIR_REPERE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colMT101MT101GroupesFrame2GrilleVIR_REPERE.Width = 109
        '
        'colVIR_AGENCE
        '
        colMT101MT101GroupesFrame2GrilleVIR_AGENCE.Caption = "Libellé du compte"
        ' The caption "Libellé du compte" labels the VIR_AGENCE field. The column is visible at
        ' index 6, read-only and excluded from cell merging, but still focusable.
        colMT101MT101GroupesFrame2GrilleVIR_AGENCE.FieldName = "VIR_AGENCE"
        colMT101MT101GroupesFrame2GrilleVIR_AGENCE.MinWidth = 110
        colMT101MT101GroupesFrame2GrilleVIR_AGENCE.Name = "colMT101MT101GroupesFrame2GrilleVIR_AGENCE"
        colMT101MT101GroupesFrame2GrilleVIR_AGENCE.OptionsColumn.AllowEdit = False
        colMT101MT101GroupesFrame2GrilleVIR_AGENCE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        ' ReadOnly and AllowEdit = False together block both opening an editor and writing a value
        ' through the column.
        colMT101MT101GroupesFrame2GrilleVIR_AGENCE.OptionsColumn.ReadOnly = True
        colMT101MT101GroupesFrame2GrilleVIR_AGENCE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colMT101MT101GroupesFrame2GrilleVIR_AGENCE.Visible = True
        colMT101MT101GroupesFrame2GrilleVIR_AGENCE.VisibleIndex = 6
        colMT101MT101GroupesFrame2GrilleVIR_AGENCE.Width = 110
        '
        'colVIR_IBAN
        '
        colMT101MT101GroupesFrame2GrilleVIR_IBAN.Caption = "IBAN"
        ' The IBAN is visible at index 7 but read-only. Its minimum width of 50 is well below its
        ' starting width of 98, so users can narrow it considerably.
        colMT101MT101GroupesFrame2GrilleVIR_IBAN.FieldName = "VIR_IBAN"
        colMT101MT101GroupesFrame2GrilleVIR_IBAN.MinWidth = 50
        colMT101MT101GroupesFrame2GrilleVIR_IBAN.Name = "colMT101MT101GroupesFrame2GrilleVIR_IBAN"
        colMT101MT101GroupesFrame2GrilleVIR_IBAN.OptionsColumn.AllowEdit = False
        colMT101MT101GroupesFrame2GrilleVIR_IBAN.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101MT101GroupesFrame2GrilleVIR_IBAN.OptionsColumn.ReadOnly = True
        colMT101MT101GroupesFrame2GrilleVIR_IBAN.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colMT101MT101GroupesFrame2GrilleVIR_IBAN.Visible = True
        colMT101MT101GroupesFrame2GrilleVIR_IBAN.VisibleIndex = 7
        colMT101MT101GroupesFrame2GrilleVIR_IBAN.Width = 98
        '
        'colVIR_REF_OPE
        '
        colMT101MT101GroupesFrame2GrilleVIR_REF_OPE.Caption = "Référence opération"
        ' The operation reference is the second of the two columns without AllowEdit = False, so
        ' users can edit it in place. It is the last visible column, at index 8.
        colMT101MT101GroupesFrame2GrilleVIR_REF_OPE.FieldName = "VIR_REF_OPE"
        ' MinWidth and Width are both 125, so the column starts at its minimum and can only be
        ' widened.
        colMT101MT101GroupesFrame2GrilleVIR_REF_OPE.MinWidth = 125
        colMT101MT101GroupesFrame2GrilleVIR_REF_OPE.Name = "colMT101MT101GroupesFrame2GrilleVIR_REF_OPE"
        colMT101MT101GroupesFrame2GrilleVIR_REF_OPE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colMT101MT101GroupesFrame2GrilleVIR_REF_OPE.Visible = True
        colMT101MT101GroupesFrame2GrilleVIR_REF_OPE.VisibleIndex = 8
        colMT101MT101GroupesFrame2GrilleVIR_REF_OPE.Width = 125
        '
        'colVIR_TEL
        '
        colMT101MT101GroupesFrame2GrilleVIR_TEL.Caption = "VIR_TEL"
        ' This is a hidden phone field that follows the hidden-column pattern, with a stored width
        ' of 49.
        colMT101MT101GroupesFrame2GrilleVIR_TEL.FieldName = "VIR_TEL"
        colMT101MT101GroupesFrame2GrilleVIR_TEL.Name = "colMT101MT101GroupesFrame2GrilleVIR_TEL"
        colMT101MT101GroupesFrame2GrilleVIR_TEL.OptionsColumn.AllowEdit = False
        colMT101MT101GroupesFrame2GrilleVIR_TEL.OptionsColumn.AllowFocus = False
        colMT101MT101GroupesFrame2GrilleVIR_TEL.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101MT101GroupesFrame2GrilleVIR_TEL.OptionsColumn.AllowIncrementalSearch = False
        colMT101MT101GroupesFrame2GrilleVIR_TEL.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101MT101GroupesFrame2GrilleVIR_TEL.OptionsColumn.AllowMove = False
        colMT101MT101GroupesFrame2GrilleVIR_TEL.OptionsColumn.AllowSize = False
        colMT101MT101GroupesFrame2GrilleVIR_TEL.OptionsColumn.FixedWidth = True
        colMT101MT101GroupesFrame2GrilleVIR_TEL.OptionsColumn.ReadOnly = True
        colMT101MT101GroupesFrame2GrilleVIR_TEL.OptionsColumn.ShowCaption = False
        colMT101MT101GroupesFrame2GrilleVIR_TEL.OptionsColumn.ShowInCustomizationForm = False
        colMT101MT101GroupesFrame2GrilleVIR_TEL.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colMT101MT101GroupesFrame2GrilleVIR_TEL.Width = 49
        '
        'colID_BENEF
        '
        colMT101MT101GroupesFrame2GrilleID_BENEF.Caption = "ID_BENEF"
        ' This is a hidden beneficiary identifier typed as Integer, so code reading it gets
        ' numeric comparison and a numeric value type.
        colMT101MT101GroupesFrame2GrilleID_BENEF.FieldName = "ID_BENEF"
        colMT101MT101GroupesFrame2GrilleID_BENEF.Name = "colMT101MT101GroupesFrame2GrilleID_BENEF"
        colMT101MT101GroupesFrame2GrilleID_BENEF.OptionsColumn.AllowEdit = False
        colMT101MT101GroupesFrame2GrilleID_BENEF.OptionsColumn.AllowFocus = False
        colMT101MT101GroupesFrame2GrilleID_BENEF.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101MT101GroupesFrame2GrilleID_BENEF.OptionsColumn.AllowIncrementalSearch = False
        colMT101MT101GroupesFrame2GrilleID_BENEF.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101MT101GroupesFrame2GrilleID_BENEF.OptionsColumn.AllowMove = False
        colMT101MT101GroupesFrame2GrilleID_BENEF.OptionsColumn.AllowSize = False
        colMT101MT101GroupesFrame2GrilleID_BENEF.OptionsColumn.FixedWidth = True
        colMT101MT101GroupesFrame2GrilleID_BENEF.OptionsColumn.ReadOnly = True
        colMT101MT101GroupesFrame2GrilleID_BENEF.OptionsColumn.ShowCaption = False
        colMT101MT101GroupesFrame2GrilleID_BENEF.OptionsColumn.ShowInCustomizationForm = False
        ' Declaring the type as Integer means identifiers compare numerically, so 9 sorts before
        ' 10.
        colMT101MT101GroupesFrame2GrilleID_BENEF.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        colMT101MT101GroupesFrame2GrilleID_BENEF.Width = 49
        '
        'colVIR_AD1
        '
        colMT101MT101GroupesFrame2GrilleVIR_AD1.Caption = "VIR_AD1"
        ' The beneficiary's address is split across three hidden string columns, AD1 to AD3, which
        ' all follow the hidden-column pattern.
        colMT101MT101GroupesFrame2GrilleVIR_AD1.FieldName = "VIR_AD1"
        colMT101MT101GroupesFrame2GrilleVIR_AD1.Name = "colMT101MT101GroupesFrame2GrilleVIR_AD1"
        colMT101MT101GroupesFrame2GrilleVIR_AD1.OptionsColumn.AllowEdit = False
        colMT101MT101GroupesFrame2GrilleVIR_AD1.OptionsColumn.AllowFocus = False
        colMT101MT101GroupesFrame2GrilleVIR_AD1.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101MT101GroupesFrame2GrilleVIR_AD1.OptionsColumn.AllowIncrementalSearch = False
        colMT101MT101GroupesFrame2GrilleVIR_AD1.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101MT101GroupesFrame2GrilleVIR_AD1.OptionsColumn.AllowMove = False
        colMT101MT101GroupesFrame2GrilleVIR_AD1.OptionsColumn.AllowSize = False
        colMT101MT101GroupesFrame2GrilleVIR_AD1.OptionsColumn.FixedWidth = True
        colMT101MT101GroupesFrame2GrilleVIR_AD1.OptionsColumn.ReadOnly = True
        colMT101MT101GroupesFrame2GrilleVIR_AD1.OptionsColumn.ShowCaption = False
        colMT101MT101GroupesFrame2GrilleVIR_AD1.OptionsColumn.ShowInCustomizationForm = False
        colMT101MT101GroupesFrame2GrilleVIR_AD1.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVIR_AD2
        '
        colMT101MT101GroupesFrame2GrilleVIR_AD2.Caption = "VIR_AD2"
        ' This is the second beneficiary address line, hidden like the first.
        colMT101MT101GroupesFrame2GrilleVIR_AD2.FieldName = "VIR_AD2"
        colMT101MT101GroupesFrame2GrilleVIR_AD2.Name = "colMT101MT101GroupesFrame2GrilleVIR_AD2"
        colMT101MT101GroupesFrame2GrilleVIR_AD2.OptionsColumn.AllowEdit = False
        colMT101MT101GroupesFrame2GrilleVIR_AD2.OptionsColumn.AllowFocus = False
        colMT101MT101GroupesFrame2GrilleVIR_AD2.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101MT101GroupesFrame2GrilleVIR_AD2.OptionsColumn.AllowIncrementalSearch = False
        colMT101MT101GroupesFrame2GrilleVIR_AD2.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101MT101GroupesFrame2GrilleVIR_AD2.OptionsColumn.AllowMove = False
        colMT101MT101GroupesFrame2GrilleVIR_AD2.OptionsColumn.AllowSize = False
        colMT101MT101GroupesFrame2GrilleVIR_AD2.OptionsColumn.FixedWidth = True
        colMT101MT101GroupesFrame2GrilleVIR_AD2.OptionsColumn.ReadOnly = True
        colMT101MT101GroupesFrame2GrilleVIR_AD2.OptionsColumn.ShowCaption = False
        colMT101MT101GroupesFrame2GrilleVIR_AD2.OptionsColumn.ShowInCustomizationForm = False
        colMT101MT101GroupesFrame2GrilleVIR_AD2.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVIR_AD3
        '
        colMT101MT101GroupesFrame2GrilleVIR_AD3.Caption = "VIR_AD3"
        ' This is the third beneficiary address line, hidden like the first two.
        colMT101MT101GroupesFrame2GrilleVIR_AD3.FieldName = "VIR_AD3"
        colMT101MT101GroupesFrame2GrilleVIR_AD3.Name = "colMT101MT101GroupesFrame2GrilleVIR_AD3"
        colMT101MT101GroupesFrame2GrilleVIR_AD3.OptionsColumn.AllowEdit = False
        colMT101MT101GroupesFrame2GrilleVIR_AD3.OptionsColumn.AllowFocus = False
        colMT101MT101GroupesFrame2GrilleVIR_AD3.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101MT101GroupesFrame2GrilleVIR_AD3.OptionsColumn.AllowIncrementalSearch = False
        colMT101MT101GroupesFrame2GrilleVIR_AD3.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101MT101GroupesFrame2GrilleVIR_AD3.OptionsColumn.AllowMove = False
        colMT101MT101GroupesFrame2GrilleVIR_AD3.OptionsColumn.AllowSize = False
        colMT101MT101GroupesFrame2GrilleVIR_AD3.OptionsColumn.FixedWidth = True
        colMT101MT101GroupesFrame2GrilleVIR_AD3.OptionsColumn.ReadOnly = True
        colMT101MT101GroupesFrame2GrilleVIR_AD3.OptionsColumn.ShowCaption = False
        colMT101MT101GroupesFrame2GrilleVIR_AD3.OptionsColumn.ShowInCustomizationForm = False
        colMT101MT101GroupesFrame2GrilleVIR_AD3.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colSOC_CODE
        '
        colMT101MT101GroupesFrame2GrilleSOC_CODE.Caption = "SOC_CODE"
        ' This is a hidden company code typed as Integer, with a stored width of 49.
        colMT101MT101GroupesFrame2GrilleSOC_CODE.FieldName = "SOC_CODE"
        colMT101MT101GroupesFrame2GrilleSOC_CODE.Name = "colMT101MT101GroupesFrame2GrilleSOC_CODE"
        colMT101MT101GroupesFrame2GrilleSOC_CODE.OptionsColumn.AllowEdit = False
        colMT101MT101GroupesFrame2GrilleSOC_CODE.OptionsColumn.AllowFocus = False
        colMT101MT101GroupesFrame2GrilleSOC_CODE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101MT101GroupesFrame2GrilleSOC_CODE.OptionsColumn.AllowIncrementalSearch = False
        colMT101MT101GroupesFrame2GrilleSOC_CODE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101MT101GroupesFrame2GrilleSOC_CODE.OptionsColumn.AllowMove = False
        colMT101MT101GroupesFrame2GrilleSOC_CODE.OptionsColumn.AllowSize = False
        colMT101MT101GroupesFrame2GrilleSOC_CODE.OptionsColumn.FixedWidth = True
        colMT101MT101GroupesFrame2GrilleSOC_CODE.OptionsColumn.ReadOnly = True
        colMT101MT101GroupesFrame2GrilleSOC_CODE.OptionsColumn.ShowCaption = False
        colMT101MT101GroupesFrame2GrilleSOC_CODE.OptionsColumn.ShowInCustomizationForm = False
        colMT101MT101GroupesFrame2GrilleSOC_CODE.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        colMT101MT101GroupesFrame2GrilleSOC_CODE.Width = 49
        '
        'colDOB_CODE
        '
        colMT101MT101GroupesFrame2GrilleDOB_CODE.Caption = "DOB_CODE"
        ' This is a hidden code typed as Integer, with a stored width of 49. Like the other hidden
        ' columns, it cannot be focused or selected in the column chooser.
        colMT101MT101GroupesFrame2GrilleDOB_CODE.FieldName = "DOB_CODE"
        colMT101MT101GroupesFrame2GrilleDOB_CODE.Name = "colMT101MT101GroupesFrame2GrilleDOB_CODE"
        colMT101MT101GroupesFrame2GrilleDOB_CODE.OptionsColumn.AllowEdit = False
        colMT101MT101GroupesFrame2GrilleDOB_CODE.OptionsColumn.AllowFocus = False
        colMT101MT101GroupesFrame2GrilleDOB_CODE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101MT101GroupesFrame2GrilleDOB_CODE.OptionsColumn.AllowIncrementalSearch = False
        colMT101MT101GroupesFrame2GrilleDOB_CODE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101MT101GroupesFrame2GrilleDOB_CODE.OptionsColumn.AllowMove = False
        colMT101MT101GroupesFrame2GrilleDOB_CODE.OptionsColumn.AllowSize = False
        colMT101MT101GroupesFrame2GrilleDOB_CODE.OptionsColumn.FixedWidth = True
        colMT101MT101GroupesFrame2GrilleDOB_CODE.OptionsColumn.ReadOnly = True
        colMT101MT101GroupesFrame2GrilleDOB_CODE.OptionsColumn.ShowCaption = False
        colMT101MT101GroupesFrame2GrilleDOB_CODE.OptionsColumn.ShowInCustomizationForm = False
        colMT101MT101GroupesFrame2GrilleDOB_CODE.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        colMT101MT101GroupesFrame2GrilleDOB_CODE.Width = 49
        '
        'colVIR_MAIL
        '
        colMT101MT101GroupesFrame2GrilleVIR_MAIL.Caption = "VIR_MAIL"
        ' This is a hidden e-mail field stored as a string, with a stored width of 64.
        colMT101MT101GroupesFrame2GrilleVIR_MAIL.FieldName = "VIR_MAIL"
        colMT101MT101GroupesFrame2GrilleVIR_MAIL.Name = "colMT101MT101GroupesFrame2GrilleVIR_MAIL"
        colMT101MT101GroupesFrame2GrilleVIR_MAIL.OptionsColumn.AllowEdit = False
        colMT101MT101GroupesFrame2GrilleVIR_MAIL.OptionsColumn.AllowFocus = False
        colMT101MT101GroupesFrame2GrilleVIR_MAIL.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101MT101GroupesFrame2GrilleVIR_MAIL.OptionsColumn.AllowIncrementalSearch = False
        colMT101MT101GroupesFrame2GrilleVIR_MAIL.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101MT101GroupesFrame2GrilleVIR_MAIL.OptionsColumn.AllowMove = False
        colMT101MT101GroupesFrame2GrilleVIR_MAIL.OptionsColumn.AllowSize = False
        colMT101MT101GroupesFrame2GrilleVIR_MAIL.OptionsColumn.FixedWidth = True
        colMT101MT101GroupesFrame2GrilleVIR_MAIL.OptionsColumn.ReadOnly = True
        colMT101MT101GroupesFrame2GrilleVIR_MAIL.OptionsColumn.ShowCaption = False
        colMT101MT101GroupesFrame2GrilleVIR_MAIL.OptionsColumn.ShowInCustomizationForm = False
        colMT101MT101GroupesFrame2GrilleVIR_MAIL.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colMT101MT101GroupesFrame2GrilleVIR_MAIL.Width = 64
        '
        'colVIR_BQE_NOM
        '
        colMT101MT101GroupesFrame2GrilleVIR_BQE_NOM.Caption = "Banque"
        ' The bank name is visible at index 3, between the beneficiary name and the country code.
        ' It is read-only through AllowEdit = False but can be focused for incremental search.
        colMT101MT101GroupesFrame2GrilleVIR_BQE_NOM.FieldName = "VIR_BQE_NOM"
        ' The bank column's minimum width is 65 and its starting width is 94.
        colMT101MT101GroupesFrame2GrilleVIR_BQE_NOM.MinWidth = 65
        colMT101MT101GroupesFrame2GrilleVIR_BQE_NOM.Name = "colMT101MT101GroupesFrame2GrilleVIR_BQE_NOM"
        colMT101MT101GroupesFrame2GrilleVIR_BQE_NOM.OptionsColumn.AllowEdit = False
        colMT101MT101GroupesFrame2GrilleVIR_BQE_NOM.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colMT101MT101GroupesFrame2GrilleVIR_BQE_NOM.Visible = True
        colMT101MT101GroupesFrame2GrilleVIR_BQE_NOM.VisibleIndex = 3
        colMT101MT101GroupesFrame2GrilleVIR_BQE_NOM.Width = 94
        '
        'colVIR_BQE_AD1
        '
        colMT101MT101GroupesFrame2GrilleVIR_BQE_AD1.Caption = "VIR_BQE_AD1"
        ' The bank address is split across three hidden string columns, BQE_AD1 to BQE_AD3,
        ' following the same pattern as the beneficiary address lines.
        colMT101MT101GroupesFrame2GrilleVIR_BQE_AD1.FieldName = "VIR_BQE_AD1"
        colMT101MT101GroupesFrame2GrilleVIR_BQE_AD1.Name = "colMT101MT101GroupesFrame2GrilleVIR_BQE_AD1"
        colMT101MT101GroupesFrame2GrilleVIR_BQE_AD1.OptionsColumn.AllowEdit = False
        colMT101MT101GroupesFrame2GrilleVIR_BQE_AD1.OptionsColumn.AllowFocus = False
        colMT101MT101GroupesFrame2GrilleVIR_BQE_AD1.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101MT101GroupesFrame2GrilleVIR_BQE_AD1.OptionsColumn.AllowIncrementalSearch = False
        colMT101MT101GroupesFrame2GrilleVIR_BQE_AD1.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101MT101GroupesFrame2GrilleVIR_BQE_AD1.OptionsColumn.AllowMove = False
        colMT101MT101GroupesFrame2GrilleVIR_BQE_AD1.OptionsColumn.AllowSize = False
        colMT101MT101GroupesFrame2GrilleVIR_BQE_AD1.OptionsColumn.FixedWidth = True
        colMT101MT101GroupesFrame2GrilleVIR_BQE_AD1.OptionsColumn.ReadOnly = True
        colMT101MT101GroupesFrame2GrilleVIR_BQE_AD1.OptionsColumn.ShowCaption = False
        colMT101MT101GroupesFrame2GrilleVIR_BQE_AD1.OptionsColumn.ShowInCustomizationForm = False
        colMT101MT101GroupesFrame2GrilleVIR_BQE_AD1.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVIR_BQE_AD2
        '
        colMT101MT101GroupesFrame2GrilleVIR_BQE_AD2.Caption = "VIR_BQE_AD2"
        ' This is the second bank address line, hidden.
        colMT101MT101GroupesFrame2GrilleVIR_BQE_AD2.FieldName = "VIR_BQE_AD2"
        colMT101MT101GroupesFrame2GrilleVIR_BQE_AD2.Name = "colMT101MT101GroupesFrame2GrilleVIR_BQE_AD2"
        colMT101MT101GroupesFrame2GrilleVIR_BQE_AD2.OptionsColumn.AllowEdit = False
        colMT101MT101GroupesFrame2GrilleVIR_BQE_AD2.OptionsColumn.AllowFocus = False
        colMT101MT101GroupesFrame2GrilleVIR_BQE_AD2.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101MT101GroupesFrame2GrilleVIR_BQE_AD2.OptionsColumn.AllowIncrementalSearch = False
        colMT101MT101GroupesFrame2GrilleVIR_BQE_AD2.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101MT101GroupesFrame2GrilleVIR_BQE_AD2.OptionsColumn.AllowMove = False
        colMT101MT101GroupesFrame2GrilleVIR_BQE_AD2.OptionsColumn.AllowSize = False
        colMT101MT101GroupesFrame2GrilleVIR_BQE_AD2.OptionsColumn.FixedWidth = True
        colMT101MT101GroupesFrame2GrilleVIR_BQE_AD2.OptionsColumn.ReadOnly = True
        colMT101MT101GroupesFrame2GrilleVIR_BQE_AD2.OptionsColumn.ShowCaption = False
        colMT101MT101GroupesFrame2GrilleVIR_BQE_AD2.OptionsColumn.ShowInCustomizationForm = False
        colMT101MT101GroupesFrame2GrilleVIR_BQE_AD2.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVIR_BQE_AD3
        '
        colMT101MT101GroupesFrame2GrilleVIR_BQE_AD3.Caption = "VIR_BQE_AD3"
        ' This is the third bank address line, hidden.
        colMT101MT101GroupesFrame2GrilleVIR_BQE_AD3.FieldName = "VIR_BQE_AD3"
        colMT101MT101GroupesFrame2GrilleVIR_BQE_AD3.Name = "colMT101MT101GroupesFrame2GrilleVIR_BQE_AD3"
        colMT101MT101GroupesFrame2GrilleVIR_BQE_AD3.OptionsColumn.AllowEdit = False
        colMT101MT101GroupesFrame2GrilleVIR_BQE_AD3.OptionsColumn.AllowFocus = False
        colMT101MT101GroupesFrame2GrilleVIR_BQE_AD3.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101MT101GroupesFrame2GrilleVIR_BQE_AD3.OptionsColumn.AllowIncrementalSearch = False
        colMT101MT101GroupesFrame2GrilleVIR_BQE_AD3.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101MT101GroupesFrame2GrilleVIR_BQE_AD3.OptionsColumn.AllowMove = False
        colMT101MT101GroupesFrame2GrilleVIR_BQE_AD3.OptionsColumn.AllowSize = False
        colMT101MT101GroupesFrame2GrilleVIR_BQE_AD3.OptionsColumn.FixedWidth = True
        colMT101MT101GroupesFrame2GrilleVIR_BQE_AD3.OptionsColumn.ReadOnly = True
        colMT101MT101GroupesFrame2GrilleVIR_BQE_AD3.OptionsColumn.ShowCaption = False
        colMT101MT101GroupesFrame2GrilleVIR_BQE_AD3.OptionsColumn.ShowInCustomizationForm = False
        colMT101MT101GroupesFrame2GrilleVIR_BQE_AD3.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVIR_BQE_BIC
        '
        colMT101MT101GroupesFrame2GrilleVIR_BQE_BIC.Caption = "VIR_BQE_BIC"
        ' This is a hidden bank BIC field stored as a string.
        colMT101MT101GroupesFrame2GrilleVIR_BQE_BIC.FieldName = "VIR_BQE_BIC"
        colMT101MT101GroupesFrame2GrilleVIR_BQE_BIC.Name = "colMT101MT101GroupesFrame2GrilleVIR_BQE_BIC"
        colMT101MT101GroupesFrame2GrilleVIR_BQE_BIC.OptionsColumn.AllowEdit = False
        colMT101MT101GroupesFrame2GrilleVIR_BQE_BIC.OptionsColumn.AllowFocus = False
        colMT101MT101GroupesFrame2GrilleVIR_BQE_BIC.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101MT101GroupesFrame2GrilleVIR_BQE_BIC.OptionsColumn.AllowIncrementalSearch = False
        colMT101MT101GroupesFrame2GrilleVIR_BQE_BIC.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101MT101GroupesFrame2GrilleVIR_BQE_BIC.OptionsColumn.AllowMove = False
        colMT101MT101GroupesFrame2GrilleVIR_BQE_BIC.OptionsColumn.AllowSize = False
        colMT101MT101GroupesFrame2GrilleVIR_BQE_BIC.OptionsColumn.FixedWidth = True
        colMT101MT101GroupesFrame2GrilleVIR_BQE_BIC.OptionsColumn.ReadOnly = True
        colMT101MT101GroupesFrame2GrilleVIR_BQE_BIC.OptionsColumn.ShowCaption = False
        colMT101MT101GroupesFrame2GrilleVIR_BQE_BIC.OptionsColumn.ShowInCustomizationForm = False
        colMT101MT101GroupesFrame2GrilleVIR_BQE_BIC.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVIR_BQE_CODEPAYS
        '
        colMT101MT101GroupesFrame2GrilleVIR_BQE_CODEPAYS.Caption = "VIR_BQE_CODEPAYS"
        ' This is a hidden bank country field. It is separate from VIR_CODEPAYS_BDF, which is the
        ' country code actually shown in the grid.
        colMT101MT101GroupesFrame2GrilleVIR_BQE_CODEPAYS.FieldName = "VIR_BQE_CODEPAYS"
        colMT101MT101GroupesFrame2GrilleVIR_BQE_CODEPAYS.Name = "colMT101MT101GroupesFrame2GrilleVIR_BQE_CODEPAYS"
        colMT101MT101GroupesFrame2GrilleVIR_BQE_CODEPAYS.OptionsColumn.AllowEdit = False
        colMT101MT101GroupesFrame2GrilleVIR_BQE_CODEPAYS.OptionsColumn.AllowFocus = False
        colMT101MT101GroupesFrame2GrilleVIR_BQE_CODEPAYS.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101MT101GroupesFrame2GrilleVIR_BQE_CODEPAYS.OptionsColumn.AllowIncrementalSearch = False
        colMT101MT101GroupesFrame2GrilleVIR_BQE_CODEPAYS.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101MT101GroupesFrame2GrilleVIR_BQE_CODEPAYS.OptionsColumn.AllowMove = False
        colMT101MT101GroupesFrame2GrilleVIR_BQE_CODEPAYS.OptionsColumn.AllowSize = False
        colMT101MT101GroupesFrame2GrilleVIR_BQE_CODEPAYS.OptionsColumn.FixedWidth = True
        colMT101MT101GroupesFrame2GrilleVIR_BQE_CODEPAYS.OptionsColumn.ReadOnly = True
        colMT101MT101GroupesFrame2GrilleVIR_BQE_CODEPAYS.OptionsColumn.ShowCaption = False
        colMT101MT101GroupesFrame2GrilleVIR_BQE_CODEPAYS.OptionsColumn.ShowInCustomizationForm = False
        colMT101MT101GroupesFrame2GrilleVIR_BQE_CODEPAYS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVIR_IDNAT
        '
        colMT101MT101GroupesFrame2GrilleVIR_IDNAT.Caption = "VIR_IDNAT"
        ' This is a hidden string field, VIR_IDNAT, following the hidden-column pattern.
        colMT101MT101GroupesFrame2GrilleVIR_IDNAT.FieldName = "VIR_IDNAT"
        colMT101MT101GroupesFrame2GrilleVIR_IDNAT.Name = "colMT101MT101GroupesFrame2GrilleVIR_IDNAT"
        colMT101MT101GroupesFrame2GrilleVIR_IDNAT.OptionsColumn.AllowEdit = False
        colMT101MT101GroupesFrame2GrilleVIR_IDNAT.OptionsColumn.AllowFocus = False
        colMT101MT101GroupesFrame2GrilleVIR_IDNAT.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101MT101GroupesFrame2GrilleVIR_IDNAT.OptionsColumn.AllowIncrementalSearch = False
        colMT101MT101GroupesFrame2GrilleVIR_IDNAT.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101MT101GroupesFrame2GrilleVIR_IDNAT.OptionsColumn.AllowMove = False
        colMT101MT101GroupesFrame2GrilleVIR_IDNAT.OptionsColumn.AllowSize = False
        colMT101MT101GroupesFrame2GrilleVIR_IDNAT.OptionsColumn.FixedWidth = True
        colMT101MT101GroupesFrame2GrilleVIR_IDNAT.OptionsColumn.ReadOnly = True
        colMT101MT101GroupesFrame2GrilleVIR_IDNAT.OptionsColumn.ShowCaption = False
        colMT101MT101GroupesFrame2GrilleVIR_IDNAT.OptionsColumn.ShowInCustomizationForm = False
        colMT101MT101GroupesFrame2GrilleVIR_IDNAT.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVIR_BENEF_CODEPAYS
        '
        colMT101MT101GroupesFrame2GrilleVIR_BENEF_CODEPAYS.Caption = "VIR_BENEF_CODEPAYS"
        ' This is a hidden beneficiary country field, distinct from both the bank country column
        ' and the visible country-code column.
        colMT101MT101GroupesFrame2GrilleVIR_BENEF_CODEPAYS.FieldName = "VIR_BENEF_CODEPAYS"
        colMT101MT101GroupesFrame2GrilleVIR_BENEF_CODEPAYS.Name = "colMT101MT101GroupesFrame2GrilleVIR_BENEF_CODEPAYS"
        colMT101MT101GroupesFrame2GrilleVIR_BENEF_CODEPAYS.OptionsColumn.AllowEdit = False
        colMT101MT101GroupesFrame2GrilleVIR_BENEF_CODEPAYS.OptionsColumn.AllowFocus = False
        colMT101MT101GroupesFrame2GrilleVIR_BENEF_CODEPAYS.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101MT101GroupesFrame2GrilleVIR_BENEF_CODEPAYS.OptionsColumn.AllowIncrementalSearch = False
        colMT101MT101GroupesFrame2GrilleVIR_BENEF_CODEPAYS.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101MT101GroupesFrame2GrilleVIR_BENEF_CODEPAYS.OptionsColumn.AllowMove = False
        colMT101MT101GroupesFrame2GrilleVIR_BENEF_CODEPAYS.OptionsColumn.AllowSize = False
        colMT101MT101GroupesFrame2GrilleVIR_BENEF_CODEPAYS.OptionsColumn.FixedWidth = True
        colMT101MT101GroupesFrame2GrilleVIR_BENEF_CODEPAYS.OptionsColumn.ReadOnly = True
        colMT101MT101GroupesFrame2GrilleVIR_BENEF_CODEPAYS.OptionsColumn.ShowCaption = False
        colMT101MT101GroupesFrame2GrilleVIR_BENEF_CODEPAYS.OptionsColumn.ShowInCustomizationForm = False
        colMT101MT101GroupesFrame2GrilleVIR_BENEF_CODEPAYS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVIR_MOTIF1
        '
        colMT101MT101GroupesFrame2GrilleVIR_MOTIF1.Caption = "VIR_MOTIF1"
        ' The transfer reason text is spread over four hidden string columns, MOTIF1 to MOTIF4,
        ' each following the hidden-column pattern.
        colMT101MT101GroupesFrame2GrilleVIR_MOTIF1.FieldName = "VIR_MOTIF1"
        colMT101MT101GroupesFrame2GrilleVIR_MOTIF1.Name = "colMT101MT101GroupesFrame2GrilleVIR_MOTIF1"
        colMT101MT101GroupesFrame2GrilleVIR_MOTIF1.OptionsColumn.AllowEdit = False
        colMT101MT101GroupesFrame2GrilleVIR_MOTIF1.OptionsColumn.AllowFocus = False
        colMT101MT101GroupesFrame2GrilleVIR_MOTIF1.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101MT101GroupesFrame2GrilleVIR_MOTIF1.OptionsColumn.AllowIncrementalSearch = False
        colMT101MT101GroupesFrame2GrilleVIR_MOTIF1.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101MT101GroupesFrame2GrilleVIR_MOTIF1.OptionsColumn.AllowMove = False
        colMT101MT101GroupesFrame2GrilleVIR_MOTIF1.OptionsColumn.AllowSize = False
        colMT101MT101GroupesFrame2GrilleVIR_MOTIF1.OptionsColumn.FixedWidth = True
        colMT101MT101GroupesFrame2GrilleVIR_MOTIF1.OptionsColumn.ReadOnly = True
        colMT101MT101GroupesFrame2GrilleVIR_MOTIF1.OptionsColumn.ShowCaption = False
        colMT101MT101GroupesFrame2GrilleVIR_MOTIF1.OptionsColumn.ShowInCustomizationForm = False
        colMT101MT101GroupesFrame2GrilleVIR_MOTIF1.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVIR_MOTIF2
        '
        colMT101MT101GroupesFrame2GrilleVIR_MOTIF2.Caption = "VIR_MOTIF2"
        ' This is the second reason line, hidden.
        colMT101MT101GroupesFrame2GrilleVIR_MOTIF2.FieldName = "VIR_MOTIF2"
        colMT101MT101GroupesFrame2GrilleVIR_MOTIF2.Name = "colMT101MT101GroupesFrame2GrilleVIR_MOTIF2"
        colMT101MT101GroupesFrame2GrilleVIR_MOTIF2.OptionsColumn.AllowEdit = False
        colMT101MT101GroupesFrame2GrilleVIR_MOTIF2.OptionsColumn.AllowFocus = False
        colMT101MT101GroupesFrame2GrilleVIR_MOTIF2.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101MT101GroupesFrame2GrilleVIR_MOTIF2.OptionsColumn.AllowIncrementalSearch = False
        colMT101MT101GroupesFrame2GrilleVIR_MOTIF2.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101MT101GroupesFrame2GrilleVIR_MOTIF2.OptionsColumn.AllowMove = False
        colMT101MT101GroupesFrame2GrilleVIR_MOTIF2.OptionsColumn.AllowSize = False
        colMT101MT101GroupesFrame2GrilleVIR_MOTIF2.OptionsColumn.FixedWidth = True
        colMT101MT101GroupesFrame2GrilleVIR_MOTIF2.OptionsColumn.ReadOnly = True
        colMT101MT101GroupesFrame2GrilleVIR_MOTIF2.OptionsColumn.ShowCaption = False
        colMT101MT101GroupesFrame2GrilleVIR_MOTIF2.OptionsColumn.ShowInCustomizationForm = False
        colMT101MT101GroupesFrame2GrilleVIR_MOTIF2.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVIR_MOTIF3
        '
        colMT101MT101GroupesFrame2GrilleVIR_MOTIF3.Caption = "VIR_MOTIF3"
        ' This is the third reason line, hidden.
        colMT101MT101GroupesFrame2GrilleVIR_MOTIF3.FieldName = "VIR_MOTIF3"
        colMT101MT101GroupesFrame2GrilleVIR_MOTIF3.Name = "colMT101MT101GroupesFrame2GrilleVIR_MOTIF3"
        colMT101MT101GroupesFrame2GrilleVIR_MOTIF3.OptionsColumn.AllowEdit = False
        colMT101MT101GroupesFrame2GrilleVIR_MOTIF3.OptionsColumn.AllowFocus = False
        colMT101MT101GroupesFrame2GrilleVIR_MOTIF3.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101MT101GroupesFrame2GrilleVIR_MOTIF3.OptionsColumn.AllowIncrementalSearch = False
        colMT101MT101GroupesFrame2GrilleVIR_MOTIF3.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101MT101GroupesFrame2GrilleVIR_MOTIF3.OptionsColumn.AllowMove = False
        colMT101MT101GroupesFrame2GrilleVIR_MOTIF3.OptionsColumn.AllowSize = False
        colMT101MT101GroupesFrame2GrilleVIR_MOTIF3.OptionsColumn.FixedWidth = True
        colMT101MT101GroupesFrame2GrilleVIR_MOTIF3.OptionsColumn.ReadOnly = True
        colMT101MT101GroupesFrame2GrilleVIR_MOTIF3.OptionsColumn.ShowCaption = False
        colMT101MT101GroupesFrame2GrilleVIR_MOTIF3.OptionsColumn.ShowInCustomizationForm = False
        colMT101MT101GroupesFrame2GrilleVIR_MOTIF3.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVIR_MOTIF4
        '
        colMT101MT101GroupesFrame2GrilleVIR_MOTIF4.Caption = "VIR_MOTIF4"
        ' This is the fourth reason line, hidden.
        colMT101MT101GroupesFrame2GrilleVIR_MOTIF4.FieldName = "VIR_MOTIF4"
        colMT101MT101GroupesFrame2GrilleVIR_MOTIF4.Name = "colMT101MT101GroupesFrame2GrilleVIR_MOTIF4"
        colMT101MT101GroupesFrame2GrilleVIR_MOTIF4.OptionsColumn.AllowEdit = False
        colMT101MT101GroupesFrame2GrilleVIR_MOTIF4.OptionsColumn.AllowFocus = False
        colMT101MT101GroupesFrame2GrilleVIR_MOTIF4.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101MT101GroupesFrame2GrilleVIR_MOTIF4.OptionsColumn.AllowIncrementalSearch = False
        colMT101MT101GroupesFrame2GrilleVIR_MOTIF4.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101MT101GroupesFrame2GrilleVIR_MOTIF4.OptionsColumn.AllowMove = False
        colMT101MT101GroupesFrame2GrilleVIR_MOTIF4.OptionsColumn.AllowSize = False
        colMT101MT101GroupesFrame2GrilleVIR_MOTIF4.OptionsColumn.FixedWidth = True
        colMT101MT101GroupesFrame2GrilleVIR_MOTIF4.OptionsColumn.ReadOnly = True
        colMT101MT101GroupesFrame2GrilleVIR_MOTIF4.OptionsColumn.ShowCaption = False
        colMT101MT101GroupesFrame2GrilleVIR_MOTIF4.OptionsColumn.ShowInCustomizationForm = False
        colMT101MT101GroupesFrame2GrilleVIR_MOTIF4.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVIR_CODEPAYS_BDF
        '
        colMT101MT101GroupesFrame2GrilleVIR_CODEPAYS_BDF.Caption = "Code pays"
        ' The country code shown in the grid comes from VIR_CODEPAYS_BDF. It is visible at index
        ' 4, read-only, not mergeable, and has a minimum width of 80 and a starting width of 98.
        colMT101MT101GroupesFrame2GrilleVIR_CODEPAYS_BDF.FieldName = "VIR_CODEPAYS_BDF"
        colMT101MT101GroupesFrame2GrilleVIR_CODEPAYS_BDF.MinWidth = 80
        colMT101MT101GroupesFrame2GrilleVIR_CODEPAYS_BDF.Name = "colMT101MT101GroupesFrame2GrilleVIR_CODEPAYS_BDF"
        colMT101MT101GroupesFrame2GrilleVIR_CODEPAYS_BDF.OptionsColumn.AllowEdit = False
        colMT101MT101GroupesFrame2GrilleVIR_CODEPAYS_BDF.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101MT101GroupesFrame2GrilleVIR_CODEPAYS_BDF.OptionsColumn.ReadOnly = True
        colMT101MT101GroupesFrame2GrilleVIR_CODEPAYS_BDF.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colMT101MT101GroupesFrame2GrilleVIR_CODEPAYS_BDF.Visible = True
        colMT101MT101GroupesFrame2GrilleVIR_CODEPAYS_BDF.VisibleIndex = 4
        colMT101MT101GroupesFrame2GrilleVIR_CODEPAYS_BDF.Width = 98
        '
        'colVIR_EXECUTION
        '
        colMT101MT101GroupesFrame2GrilleVIR_EXECUTION.Caption = "Exécution"
        ' The "d" format shows the value with the current culture's short date pattern. Combined
        ' with the DateTime type declared below, sorting follows chronological order, not text
        ' order. This applies only while the column is visible, which it is not by default.
        colMT101MT101GroupesFrame2GrilleVIR_EXECUTION.DisplayFormat.FormatString = "d"
        colMT101MT101GroupesFrame2GrilleVIR_EXECUTION.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colMT101MT101GroupesFrame2GrilleVIR_EXECUTION.FieldName = "VIR_EXECUTION"
        colMT101MT101GroupesFrame2GrilleVIR_EXECUTION.Name = "colMT101MT101GroupesFrame2GrilleVIR_EXECUTION"
        colMT101MT101GroupesFrame2GrilleVIR_EXECUTION.OptionsColumn.AllowEdit = False
        colMT101MT101GroupesFrame2GrilleVIR_EXECUTION.OptionsColumn.AllowFocus = False
        colMT101MT101GroupesFrame2GrilleVIR_EXECUTION.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101MT101GroupesFrame2GrilleVIR_EXECUTION.OptionsColumn.AllowIncrementalSearch = False
        colMT101MT101GroupesFrame2GrilleVIR_EXECUTION.OptionsColumn.AllowMove = False
        colMT101MT101GroupesFrame2GrilleVIR_EXECUTION.OptionsColumn.AllowSize = False
        colMT101MT101GroupesFrame2GrilleVIR_EXECUTION.OptionsColumn.FixedWidth = True
        colMT101MT101GroupesFrame2GrilleVIR_EXECUTION.OptionsColumn.ReadOnly = True
        colMT101MT101GroupesFrame2GrilleVIR_EXECUTION.OptionsColumn.ShowCaption = False
        colMT101MT101GroupesFrame2GrilleVIR_EXECUTION.OptionsColumn.ShowInCustomizationForm = False
        ' DateTime as the unbound type lets the column compare values as dates.
        colMT101MT101GroupesFrame2GrilleVIR_EXECUTION.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colMT101MT101GroupesFrame2GrilleVIR_EXECUTION.Width = 62
        '
        'colVIR_ECO
        '
        colMT101MT101GroupesFrame2GrilleVIR_ECO.Caption = "VIR_ECO"
        ' This is a hidden string field, VIR_ECO, following the hidden-column pattern.
        colMT101MT101GroupesFrame2GrilleVIR_ECO.FieldName = "VIR_ECO"
        colMT101MT101GroupesFrame2GrilleVIR_ECO.Name = "colMT101MT101GroupesFrame2GrilleVIR_ECO"
        colMT101MT101GroupesFrame2GrilleVIR_ECO.OptionsColumn.AllowEdit = False
        colMT101MT101GroupesFrame2GrilleVIR_ECO.OptionsColumn.AllowFocus = False
        colMT101MT101GroupesFrame2GrilleVIR_ECO.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101MT101GroupesFrame2GrilleVIR_ECO.OptionsColumn.AllowIncrementalSearch = False
        colMT101MT101GroupesFrame2GrilleVIR_ECO.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101MT101GroupesFrame2GrilleVIR_ECO.OptionsColumn.AllowMove = False
        colMT101MT101GroupesFrame2GrilleVIR_ECO.OptionsColumn.AllowSize = False
        colMT101MT101GroupesFrame2GrilleVIR_ECO.OptionsColumn.FixedWidth = True
        colMT101MT101GroupesFrame2GrilleVIR_ECO.OptionsColumn.ReadOnly = True
        colMT101MT101GroupesFrame2GrilleVIR_ECO.OptionsColumn.ShowCaption = False
        colMT101MT101GroupesFrame2GrilleVIR_ECO.OptionsColumn.ShowInCustomizationForm = False
        colMT101MT101GroupesFrame2GrilleVIR_ECO.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVIR_MODE_REG
        '
        colMT101MT101GroupesFrame2GrilleVIR_MODE_REG.Caption = "VIR_MODE_REG"
        ' This is a hidden string field, VIR_MODE_REG, following the hidden-column pattern.
        colMT101MT101GroupesFrame2GrilleVIR_MODE_REG.FieldName = "VIR_MODE_REG"
        colMT101MT101GroupesFrame2GrilleVIR_MODE_REG.Name = "colMT101MT101GroupesFrame2GrilleVIR_MODE_REG"
        colMT101MT101GroupesFrame2GrilleVIR_MODE_REG.OptionsColumn.AllowEdit = False
        colMT101MT101GroupesFrame2GrilleVIR_MODE_REG.OptionsColumn.AllowFocus = False
        colMT101MT101GroupesFrame2GrilleVIR_MODE_REG.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101MT101GroupesFrame2GrilleVIR_MODE_REG.OptionsColumn.AllowIncrementalSearch = False
        colMT101MT101GroupesFrame2GrilleVIR_MODE_REG.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101MT101GroupesFrame2GrilleVIR_MODE_REG.OptionsColumn.AllowMove = False
        colMT101MT101GroupesFrame2GrilleVIR_MODE_REG.OptionsColumn.AllowSize = False
        colMT101MT101GroupesFrame2GrilleVIR_MODE_REG.OptionsColumn.FixedWidth = True
        colMT101MT101GroupesFrame2GrilleVIR_MODE_REG.OptionsColumn.ReadOnly = True
        colMT101MT101GroupesFrame2GrilleVIR_MODE_REG.OptionsColumn.ShowCaption = False
        colMT101MT101GroupesFrame2GrilleVIR_MODE_REG.OptionsColumn.ShowInCustomizationForm = False
        colMT101MT101GroupesFrame2GrilleVIR_MODE_REG.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVIR_FRAIS
        '
        colMT101MT101GroupesFrame2GrilleVIR_FRAIS.Caption = "VIR_FRAIS"
        ' This is a hidden string field, VIR_FRAIS, following the hidden-column pattern.
        colMT101MT101GroupesFrame2GrilleVIR_FRAIS.FieldName = "VIR_FRAIS"
        colMT101MT101GroupesFrame2GrilleVIR_FRAIS.Name = "colMT101MT101GroupesFrame2GrilleVIR_FRAIS"
        colMT101MT101GroupesFrame2GrilleVIR_FRAIS.OptionsColumn.AllowEdit = False
        colMT101MT101GroupesFrame2GrilleVIR_FRAIS.OptionsColumn.AllowFocus = False
        colMT101MT101GroupesFrame2GrilleVIR_FRAIS.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101MT101GroupesFrame2GrilleVIR_FRAIS.OptionsColumn.AllowIncrementalSearch = False
        colMT101MT101GroupesFrame2GrilleVIR_FRAIS.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101MT101GroupesFrame2GrilleVIR_FRAIS.OptionsColumn.AllowMove = False
        colMT101MT101GroupesFrame2GrilleVIR_FRAIS.OptionsColumn.AllowSize = False
        colMT101MT101GroupesFrame2GrilleVIR_FRAIS.OptionsColumn.FixedWidth = True
        colMT101MT101GroupesFrame2GrilleVIR_FRAIS.OptionsColumn.ReadOnly = True
        colMT101MT101GroupesFrame2GrilleVIR_FRAIS.OptionsColumn.ShowCaption = False
        colMT101MT101GroupesFrame2GrilleVIR_FRAIS.OptionsColumn.ShowInCustomizationForm = False
        colMT101MT101GroupesFrame2GrilleVIR_FRAIS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVIR_DEVISE
        '
        colMT101MT101GroupesFrame2GrilleVIR_DEVISE.Caption = "VIR_DEVISE"
        ' This is a hidden field, VIR_DEVISE, with the same option settings as the other hidden
        ' columns.
        colMT101MT101GroupesFrame2GrilleVIR_DEVISE.FieldName = "VIR_DEVISE"
        colMT101MT101GroupesFrame2GrilleVIR_DEVISE.Name = "colMT101MT101GroupesFrame2GrilleVIR_DEVISE"
        colMT101MT101GroupesFrame2GrilleVIR_DEVISE.OptionsColumn.AllowEdit = False
        colMT101MT101GroupesFrame2GrilleVIR_DEVISE.OptionsColumn.AllowFocus = False
        colMT101MT101GroupesFrame2GrilleVIR_DEVISE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101MT101GroupesFrame2GrilleVIR_DEVISE.OptionsColumn.AllowIncrementalSearch = False
        colMT101MT101GroupesFrame2GrilleVIR_DEVISE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101MT101GroupesFrame2GrilleVIR_DEVISE.OptionsColumn.AllowMove = False
        colMT101MT101GroupesFrame2GrilleVIR_DEVISE.OptionsColumn.AllowSize = False
        colMT101MT101GroupesFrame2GrilleVIR_DEVISE.OptionsColumn.FixedWidth = True
        colMT101MT101GroupesFrame2GrilleVIR_DEVISE.OptionsColumn.ReadOnly = True
        colMT101MT101GroupesFrame2GrilleVIR_DEVISE.OptionsColumn.ShowCaption = False
        colMT101MT101GroupesFrame2GrilleVIR_DEVISE.OptionsColumn.ShowInCustomizationForm = False
        '
        'colVIR_NBDECIMALE
        '
        colMT101MT101GroupesFrame2GrilleVIR_NBDECIMALE.Caption = "VIR_NBDECIMALE"
        ' This is a hidden field, VIR_NBDECIMALE, typed as Integer so its per-row value compares
        ' numerically.
        colMT101MT101GroupesFrame2GrilleVIR_NBDECIMALE.FieldName = "VIR_NBDECIMALE"
        colMT101MT101GroupesFrame2GrilleVIR_NBDECIMALE.Name = "colMT101MT101GroupesFrame2GrilleVIR_NBDECIMALE"
        colMT101MT101GroupesFrame2GrilleVIR_NBDECIMALE.OptionsColumn.AllowEdit = False
        colMT101MT101GroupesFrame2GrilleVIR_NBDECIMALE.OptionsColumn.AllowFocus = False
        colMT101MT101GroupesFrame2GrilleVIR_NBDECIMALE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101MT101GroupesFrame2GrilleVIR_NBDECIMALE.OptionsColumn.AllowIncrementalSearch = False
        colMT101MT101GroupesFrame2GrilleVIR_NBDECIMALE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101MT101GroupesFrame2GrilleVIR_NBDECIMALE.OptionsColumn.AllowMove = False
        colMT101MT101GroupesFrame2GrilleVIR_NBDECIMALE.OptionsColumn.AllowSize = False
        colMT101MT101GroupesFrame2GrilleVIR_NBDECIMALE.OptionsColumn.FixedWidth = True
        colMT101MT101GroupesFrame2GrilleVIR_NBDECIMALE.OptionsColumn.ReadOnly = True
        colMT101MT101GroupesFrame2GrilleVIR_NBDECIMALE.OptionsColumn.ShowCaption = False
        colMT101MT101GroupesFrame2GrilleVIR_NBDECIMALE.OptionsColumn.ShowInCustomizationForm = False
        colMT101MT101GroupesFrame2GrilleVIR_NBDECIMALE.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        '
        'colVIR_TYPE
        '
        colMT101MT101GroupesFrame2GrilleVIR_TYPE.Caption = "VIR_TYPE"
        ' This is a hidden field, VIR_TYPE, with the same option settings as the other hidden
        ' columns.
        colMT101MT101GroupesFrame2GrilleVIR_TYPE.FieldName = "VIR_TYPE"
        colMT101MT101GroupesFrame2GrilleVIR_TYPE.Name = "colMT101MT101GroupesFrame2GrilleVIR_TYPE"
        colMT101MT101GroupesFrame2GrilleVIR_TYPE.OptionsColumn.AllowEdit = False
        colMT101MT101GroupesFrame2GrilleVIR_TYPE.OptionsColumn.AllowFocus = False
        colMT101MT101GroupesFrame2GrilleVIR_TYPE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101MT101GroupesFrame2GrilleVIR_TYPE.OptionsColumn.AllowIncrementalSearch = False
        colMT101MT101GroupesFrame2GrilleVIR_TYPE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101MT101GroupesFrame2GrilleVIR_TYPE.OptionsColumn.AllowMove = False
        colMT101MT101GroupesFrame2GrilleVIR_TYPE.OptionsColumn.AllowSize = False
        colMT101MT101GroupesFrame2GrilleVIR_TYPE.OptionsColumn.FixedWidth = True
        colMT101MT101GroupesFrame2GrilleVIR_TYPE.OptionsColumn.ReadOnly = True
        colMT101MT101GroupesFrame2GrilleVIR_TYPE.OptionsColumn.ShowCaption = False
        colMT101MT101GroupesFrame2GrilleVIR_TYPE.OptionsColumn.ShowInCustomizationForm = False
        '
        'colVIR_IBAN_FORMAT
        '
        colMT101MT101GroupesFrame2GrilleVIR_IBAN_FORMAT.Caption = "VIR_IBAN_FORMAT"
        ' This is a hidden string field, VIR_IBAN_FORMAT, following the hidden-column pattern.
        colMT101MT101GroupesFrame2GrilleVIR_IBAN_FORMAT.FieldName = "VIR_IBAN_FORMAT"
        colMT101MT101GroupesFrame2GrilleVIR_IBAN_FORMAT.Name = "colMT101MT101GroupesFrame2GrilleVIR_IBAN_FORMAT"
        colMT101MT101GroupesFrame2GrilleVIR_IBAN_FORMAT.OptionsColumn.AllowEdit = False
        colMT101MT101GroupesFrame2GrilleVIR_IBAN_FORMAT.OptionsColumn.AllowFocus = False
        colMT101MT101GroupesFrame2GrilleVIR_IBAN_FORMAT.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101MT101GroupesFrame2GrilleVIR_IBAN_FORMAT.OptionsColumn.AllowIncrementalSearch = False
        colMT101MT101GroupesFrame2GrilleVIR_IBAN_FORMAT.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101MT101GroupesFrame2GrilleVIR_IBAN_FORMAT.OptionsColumn.AllowMove = False
        colMT101MT101GroupesFrame2GrilleVIR_IBAN_FORMAT.OptionsColumn.AllowSize = False
        colMT101MT101GroupesFrame2GrilleVIR_IBAN_FORMAT.OptionsColumn.FixedWidth = True
        colMT101MT101GroupesFrame2GrilleVIR_IBAN_FORMAT.OptionsColumn.ReadOnly = True
        colMT101MT101GroupesFrame2GrilleVIR_IBAN_FORMAT.OptionsColumn.ShowCaption = False
        colMT101MT101GroupesFrame2GrilleVIR_IBAN_FORMAT.OptionsColumn.ShowInCustomizationForm = False
        colMT101MT101GroupesFrame2GrilleVIR_IBAN_FORMAT.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colID_BANQUE
        '
        colMT101MT101GroupesFrame2GrilleID_BANQUE.Caption = "ID_BANQUE"
        ' This is a hidden bank identifier typed as Integer. It is the last of the forty columns
        ' in the Columns collection.
        colMT101MT101GroupesFrame2GrilleID_BANQUE.FieldName = "ID_BANQUE"
        colMT101MT101GroupesFrame2GrilleID_BANQUE.Name = "colMT101MT101GroupesFrame2GrilleID_BANQUE"
        colMT101MT101GroupesFrame2GrilleID_BANQUE.OptionsColumn.AllowEdit = False
        colMT101MT101GroupesFrame2GrilleID_BANQUE.OptionsColumn.AllowFocus = False
        colMT101MT101GroupesFrame2GrilleID_BANQUE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101MT101GroupesFrame2GrilleID_BANQUE.OptionsColumn.AllowIncrementalSearch = False
        colMT101MT101GroupesFrame2GrilleID_BANQUE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101MT101GroupesFrame2GrilleID_BANQUE.OptionsColumn.AllowMove = False
        colMT101MT101GroupesFrame2GrilleID_BANQUE.OptionsColumn.AllowSize = False
        colMT101MT101GroupesFrame2GrilleID_BANQUE.OptionsColumn.FixedWidth = True
        colMT101MT101GroupesFrame2GrilleID_BANQUE.OptionsColumn.ReadOnly = True
        colMT101MT101GroupesFrame2GrilleID_BANQUE.OptionsColumn.ShowCaption = False
        colMT101MT101GroupesFrame2GrilleID_BANQUE.OptionsColumn.ShowInCustomizationForm = False
        colMT101MT101GroupesFrame2GrilleID_BANQUE.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        '
        'RITEMT101MT101GroupesFrame2Grille_VIR_MONTANT
        '
        RITEMT101MT101GroupesFrame2Grille_VIR_MONTANT.AutoHeight = False
        ' A numeric mask makes the amount editor accept input according to the numeric edit mask
        ' assigned two lines further down.
        RITEMT101MT101GroupesFrame2Grille_VIR_MONTANT.Mask.MaskType = Mask.MaskType.Numeric
        ' MaxLength has to be set before the next line, because that line reads it back to build
        ' the mask. Setting it afterwards would leave the mask built from the previous value.
        RITEMT101MT101GroupesFrame2Grille_VIR_MONTANT.MaxLength = 10
        ' The numeric edit mask is built by TurboDLL.General.setEditMaskMontant from the maximum
        ' length of 10 and the value 2. Changing MaxLength therefore also changes the mask the
        ' user types against.
        RITEMT101MT101GroupesFrame2Grille_VIR_MONTANT.Mask.EditMask = TurboDLL.General.setEditMaskMontant(RITEMT101MT101GroupesFrame2Grille_VIR_MONTANT.MaxLength, 2)
        RITEMT101MT101GroupesFrame2Grille_VIR_MONTANT.Name = "RITEMT101MT101GroupesFrame2Grille_VIR_MONTANT"
        '
        'RITEMT101MT101GroupesFrame2Grille_VIR_REF_OPE
        '
        RITEMT101MT101GroupesFrame2Grille_VIR_REF_OPE.AutoHeight = False
        ' RegEx mask type means the string assigned to EditMask below is interpreted as a regular
        ' expression that constrains what can be typed into the editor.
        RITEMT101MT101GroupesFrame2Grille_VIR_REF_OPE.Mask.MaskType = Mask.MaskType.RegEx
        ' The 16-character limit is set before the mask is built, because the next line passes
        ' MaxLength to setEditMask.
        RITEMT101MT101GroupesFrame2Grille_VIR_REF_OPE.MaxLength = 16
        ' setEditMask receives "CFONB" and the length of 16. Its result is read as a regular
        ' expression only because MaskType was set to RegEx above, so changing the mask type
        ' alters how this string is interpreted.
        RITEMT101MT101GroupesFrame2Grille_VIR_REF_OPE.Mask.EditMask = setEditMask("CFONB", RITEMT101MT101GroupesFrame2Grille_VIR_REF_OPE.MaxLength)
        RITEMT101MT101GroupesFrame2Grille_VIR_REF_OPE.Name = "RITEMT101MT101GroupesFrame2Grille_VIR_REF_OPE"

        ' The grid is added to the panel while both the grid and the panel are still suspended.
        ' The docking and the first layout of the control therefore happen once, at ResumeLayout.
        gfrmMainForm.kpFrame2_RFT6.Controls.Add(gcFrame2MT101MT101Groupes)

        ' EndInit is called for the same five objects that received BeginInit. At this point the
        ' grid applies its columns, sort and editors in one pass instead of after each assignment.
        CType(gcFrame2MT101MT101Groupes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame2MT101MT101Groupes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RIICBMT101MT101GroupesFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RITEMT101MT101GroupesFrame2Grille_VIR_MONTANT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RITEMT101MT101GroupesFrame2Grille_VIR_REF_OPE, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) re-enables layout on the panel and forces the pending layout
        ' immediately. This is the point where Dock = Fill sizes the grid to the panel's client
        ' area.
        gfrmMainForm.kpFrame2_RFT6.ResumeLayout(True)

    End Sub

End Module
