' Builds, once, the read-only grid control and its single grid view that show the cash-flow
' statement (relevé tableau de trésorerie) inside the main form's panel kpFrame2_54, then docks it
' there. The control, view and all 33 column objects are kept in variables that this code assigns
' without declaring, so they outlive the call and the same instances are reached through those
' names afterwards. The work runs in a strict order: create every object, open the BeginInit and
' SuspendLayout brackets, configure the grid, view and columns, add the grid to the panel, then
' close the brackets. Ten columns are shown: company, account title, currency and seven date
' columns. The other columns stay hidden but still hold each row's field values, and the hidden
' COLONNE_TRIE column fixes the initial row order.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Columns
''' <summary>
''' The Module makes its procedures shared, so the builder below can be called by name from anywhere
''' in the project without creating an instance.
''' </summary>
Module DataGrid1

    ''' <summary>
    ''' Precondition: gfrmMainForm and its panel kpFrame2_54 must already exist. The first statement
    ''' that touches them, SuspendLayout, dereferences both, so a Nothing form or panel raises
    ''' NullReferenceException there. By that point every grid object has already been created and
    ''' reassigned. The routine needs no arguments and returns nothing; its whole effect lands in
    ''' the shared variables and in the panel's Controls collection.
    ''' </summary>
    Public Sub CreerGrilleREL_TABLEAU_DE_TRESORERIE()

        ' Idempotence guard. The routine skips all work only when a grid already exists and is
        ' parented. If the grid variable is Nothing, as on the first call, or the grid exists but
        ' has been detached from its container (Parent is Nothing), the routine falls through and
        ' builds a completely new grid. Because the grid gets its parent from Controls.Add near
        ' the end, a second call after a normal first call exits here at once.
        If gcFrame2ReleveTableauTreso IsNot Nothing AndAlso gcFrame2ReleveTableauTreso.Parent IsNot Nothing Then Exit Sub

        ' A new instance replaces whatever the variable held before. On a rebuild after
        ' detachment, the earlier grid is simply no longer referenced by this variable; nothing
        ' here disposes of it.
        gcFrame2ReleveTableauTreso = New GridControl

        ' The view is created separately from the grid. It is tied to the grid later in three
        ' places: MainView, ViewCollection and the view's GridControl property.
        gvFrame2ReleveTableauTreso = New GridView

        ' Each column gets a fresh GridColumn on every build. Any code holding these variables
        ' therefore sees the new instances after a rebuild, and the old ones belong to the
        ' discarded view.
        colReleveTableauTresoFrame2GrilleID_LIGNE = New DevExpress.XtraGrid.Columns.GridColumn

        ' The SOC_CODE and DOS_CODE columns are created here but are never made visible below.
        ' They exist so each row's codes can be read through the view.
        colReleveTableauTresoFrame2GrilleSOC_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveTableauTresoFrame2GrilleDOS_CODE = New DevExpress.XtraGrid.Columns.GridColumn

        ' The seven date columns come in pairs: each displayed DATEn column has a hidden
        ' DATEn_COMPL companion. A third hidden DATEn_IMP column for the same n is created further
        ' down. Together the three groups give 21 date-related columns.
        colReleveTableauTresoFrame2GrilleDATE1 = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveTableauTresoFrame2GrilleDATE1_COMPL = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveTableauTresoFrame2GrilleDATE2 = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveTableauTresoFrame2GrilleDATE2_COMPL = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveTableauTresoFrame2GrilleDATE3 = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveTableauTresoFrame2GrilleDATE3_COMPL = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveTableauTresoFrame2GrilleDATE4 = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveTableauTresoFrame2GrilleDATE4_COMPL = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveTableauTresoFrame2GrilleDATE5 = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveTableauTresoFrame2GrilleDATE5_COMPL = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveTableauTresoFrame2GrilleDATE6 = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveTableauTresoFrame2GrilleDATE6_COMPL = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveTableauTresoFrame2GrilleDATE7 = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveTableauTresoFrame2GrilleDATE7_COMPL = New DevExpress.XtraGrid.Columns.GridColumn

        ' The currency column is one of the ten that get a VisibleIndex below; it sits at position
        ' 2, after the company and account-title columns.
        colReleveTableauTresoFrame2GrilleDEVISE = New DevExpress.XtraGrid.Columns.GridColumn

        ' The company-name and account-title columns are created next; their VisibleIndex values 0
        ' and 1 place them at the left edge of the grid.
        colReleveTableauTresoFrame2GrilleSOC_NOM = New DevExpress.XtraGrid.Columns.GridColumn

        colReleveTableauTresoFrame2GrilleDOS_INTITULE = New DevExpress.XtraGrid.Columns.GridColumn

        ' The branch and RIB/IBAN columns are created here but stay hidden. Their values remain
        ' available per row through the view.
        colReleveTableauTresoFrame2GrilleDOS_AGENCE = New DevExpress.XtraGrid.Columns.GridColumn

        colReleveTableauTresoFrame2GrilleRIBIBAN = New DevExpress.XtraGrid.Columns.GridColumn

        ' TYPE_LIGNE, DOS_INTITULE_IMP and TYPE_SOLDE are hidden data columns; none of them is
        ' given a VisibleIndex.
        colReleveTableauTresoFrame2GrilleTYPE_LIGNE = New DevExpress.XtraGrid.Columns.GridColumn

        colReleveTableauTresoFrame2GrilleDOS_INTITULE_IMP = New DevExpress.XtraGrid.Columns.GridColumn

        colReleveTableauTresoFrame2GrilleTYPE_SOLDE = New DevExpress.XtraGrid.Columns.GridColumn

        ' COLONNE_TRIE is the hidden key that the view's SortInfo sorts ascending on. It decides
        ' the initial row order even though the user never sees it.
        colReleveTableauTresoFrame2GrilleCOLONNE_TRIE = New DevExpress.XtraGrid.Columns.GridColumn

        ' The seven DATEn_IMP columns mirror DATE1..DATE7 by number and are all hidden.
        colReleveTableauTresoFrame2GrilleDATE1_IMP = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveTableauTresoFrame2GrilleDATE2_IMP = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveTableauTresoFrame2GrilleDATE3_IMP = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveTableauTresoFrame2GrilleDATE4_IMP = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveTableauTresoFrame2GrilleDATE5_IMP = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveTableauTresoFrame2GrilleDATE6_IMP = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveTableauTresoFrame2GrilleDATE7_IMP = New DevExpress.XtraGrid.Columns.GridColumn

        ' BeginInit on both the grid and the view defers their internal initialization while
        ' dozens of properties are set. Each BeginInit must be matched by an EndInit, which
        ' happens only after the grid is added to the panel. Setting properties outside this
        ' bracket would make the grid react to each change one at a time.
        CType(gcFrame2ReleveTableauTreso, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2ReleveTableauTreso, System.ComponentModel.ISupportInitialize).BeginInit()

        ' The panel's layout is suspended so that docking and adding the grid do not trigger
        ' repeated layout passes. The matching ResumeLayout(True) at the end applies the pending
        ' layout in one pass.
        gfrmMainForm.kpFrame2_54.SuspendLayout()


        'Configuration de la grille
        '
        'gcFrame2ReleveTableauTreso
        '
        gcFrame2ReleveTableauTreso.Dock = System.Windows.Forms.DockStyle.Fill
        ' With Dock set to Fill, the parent panel overrides Location and Size once the grid is
        ' added. The 985 x 243 size is only a starting value. The 985 matches the visible column
        ' widths: 121 + 102 + 46 + 6 × 102 + 104 = 985.
        gcFrame2ReleveTableauTreso.Location = New System.Drawing.Point(0, 0)
        ' MainView chooses which view the grid displays. The same view is also registered in
        ' ViewCollection and points back through its own GridControl property, so all three links
        ' refer to one object.
        gcFrame2ReleveTableauTreso.MainView = gvFrame2ReleveTableauTreso
        gcFrame2ReleveTableauTreso.Margin = New System.Windows.Forms.Padding(0)
        gcFrame2ReleveTableauTreso.Name = "gcFrame2ReleveTableauTreso"

        gcFrame2ReleveTableauTreso.Size = New System.Drawing.Size(985, 243)

        ' TabIndex 13 sets the grid's place in the keyboard tab order among the controls of
        ' kpFrame2_54.
        gcFrame2ReleveTableauTreso.TabIndex = 13
        ' Registering the view in ViewCollection makes the grid own it as one of its views,
        ' alongside being its MainView.
        gcFrame2ReleveTableauTreso.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2ReleveTableauTreso})
        '
        'gvFrame2ReleveTableauTreso
        '
        gvFrame2ReleveTableauTreso.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' All 33 columns are attached in a single AddRange. The order of this list does not decide
        ' display order; that comes from each column's VisibleIndex. Columns that are never given
        ' Visible = True and a VisibleIndex remain in the collection as hidden data columns.
        gvFrame2ReleveTableauTreso.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colReleveTableauTresoFrame2GrilleID_LIGNE, _
                    colReleveTableauTresoFrame2GrilleSOC_CODE, _
                    colReleveTableauTresoFrame2GrilleDOS_CODE, _
                    colReleveTableauTresoFrame2GrilleDATE1, _
                    colReleveTableauTresoFrame2GrilleDATE1_COMPL, _
                    colReleveTableauTresoFrame2GrilleDATE2, _
                    colReleveTableauTresoFrame2GrilleDATE2_COMPL, _
                    colReleveTableauTresoFrame2GrilleDATE3, _
                    colReleveTableauTresoFrame2GrilleDATE3_COMPL, _
                    colReleveTableauTresoFrame2GrilleDATE4, _
                    colReleveTableauTresoFrame2GrilleDATE4_COMPL, _
                    colReleveTableauTresoFrame2GrilleDATE5, _
                    colReleveTableauTresoFrame2GrilleDATE5_COMPL, _
                    colReleveTableauTresoFrame2GrilleDATE6, _
                    colReleveTableauTresoFrame2GrilleDATE6_COMPL, _
                    colReleveTableauTresoFrame2GrilleDATE7, _
                    colReleveTableauTresoFrame2GrilleDATE7_COMPL, _
                    colReleveTableauTresoFrame2GrilleDEVISE, _
                    colReleveTableauTresoFrame2GrilleSOC_NOM, _
                    colReleveTableauTresoFrame2GrilleDOS_INTITULE, _
                    colReleveTableauTresoFrame2GrilleDOS_AGENCE, _
                    colReleveTableauTresoFrame2GrilleRIBIBAN, _
                    colReleveTableauTresoFrame2GrilleTYPE_LIGNE, _
                    colReleveTableauTresoFrame2GrilleDOS_INTITULE_IMP, _
                    colReleveTableauTresoFrame2GrilleTYPE_SOLDE, _
                    colReleveTableauTresoFrame2GrilleCOLONNE_TRIE, _
                    colReleveTableauTresoFrame2GrilleDATE1_IMP, _
                    colReleveTableauTresoFrame2GrilleDATE2_IMP, _
                    colReleveTableauTresoFrame2GrilleDATE3_IMP, _
                    colReleveTableauTresoFrame2GrilleDATE4_IMP, _
                    colReleveTableauTresoFrame2GrilleDATE5_IMP, _
                    colReleveTableauTresoFrame2GrilleDATE6_IMP, _
                    colReleveTableauTresoFrame2GrilleDATE7_IMP})
        ' Focus is drawn around the whole row. EnableAppearanceFocusedCell = False below keeps the
        ' single cell from being highlighted. Together they make the grid behave like a row list,
        ' not a cell editor.
        gvFrame2ReleveTableauTreso.FocusRectStyle = DrawFocusRectStyle.RowFocus

        ' This back-reference from view to grid completes the pairing started by MainView and
        ' ViewCollection.
        gvFrame2ReleveTableauTreso.GridControl = gcFrame2ReleveTableauTreso
        gvFrame2ReleveTableauTreso.Name = "gvFrame2ReleveTableauTreso"

        ' This is the text the view draws in its new-item row when that row is displayed.
        gvFrame2ReleveTableauTreso.NewItemRowText = "Aucun élément n'est sélectionné"
        ' Incremental search lets typing in a focused column jump to the first row whose value
        ' starts with the typed text. The hidden columns switch it off one by one. The visible
        ' columns leave their own option at the default, so search works through them.
        gvFrame2ReleveTableauTreso.OptionsBehavior.AllowIncrementalSearch = True

        ' Editing is blocked at three levels: the view is not Editable, every column sets
        ' AllowEdit = False, and every visible column is also ReadOnly. Re-enabling editing would
        ' require changing all three.
        gvFrame2ReleveTableauTreso.OptionsBehavior.Editable = False

        ' LayoutVersion tags any layout saved from this view. When a stored layout with a
        ' different version string is restored, the view raises its LayoutUpgrade event, so
        ' changing this value is how a layout change can be detected.
        gvFrame2ReleveTableauTreso.OptionsLayout.LayoutVersion = "1"

        gvFrame2ReleveTableauTreso.OptionsSelection.EnableAppearanceFocusedCell = False

        ' MultiSelect allows several rows to be selected at once. Any code reading the selection
        ' must therefore expect more than one row handle.
        gvFrame2ReleveTableauTreso.OptionsSelection.MultiSelect = True

        ' The group panel and the row indicator column are hidden, and filtering is disabled. The
        ' grid therefore shows only the column headers and the rows, with no drag-to-group area
        ' and no filter buttons.
        gvFrame2ReleveTableauTreso.OptionsView.ShowGroupPanel = False
        gvFrame2ReleveTableauTreso.OptionsView.ShowIndicator = False
        gvFrame2ReleveTableauTreso.OptionsCustomization.AllowFilter = False
        ' The "Skin" paint style draws the view with the application's active skin rather than a
        ' fixed look.
        gvFrame2ReleveTableauTreso.PaintStyleName = "Skin"

        ' The initial order sorts ascending on the hidden COLONNE_TRIE column, not on any
        ' displayed value. For example, rows whose COLONNE_TRIE values are 3, 1 and 2 appear in
        ' the order 1, 2, 3, whatever their dates or amounts. Because the date, currency, company
        ' and account columns set AllowSort = True, a header click can replace this order with one
        ' on a visible column.
        gvFrame2ReleveTableauTreso.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colReleveTableauTresoFrame2GrilleCOLONNE_TRIE, DevExpress.Data.ColumnSortOrder.Ascending)})
        ' With automatic column width turned off, each column keeps its own Width instead of being
        ' stretched to fill the grid. If the panel is narrower than 985 pixels, the view scrolls
        ' horizontally rather than shrinking columns.
        gvFrame2ReleveTableauTreso.OptionsView.ColumnAutoWidth = False

        'Déclaration des colonnes de la grille

        'Invisible

        'colID_LIGNE
        '
        colReleveTableauTresoFrame2GrilleID_LIGNE.Caption = "ID_LIGNE"
        ' The hidden-column recipe below is repeated for every non-displayed field. AllowFocus =
        ' False keeps keyboard navigation from landing on it. AllowMove and AllowSize = False,
        ' together with FixedWidth, freeze its geometry. ShowCaption = False blanks its header.
        ' ShowInCustomizationForm = False keeps it out of the column chooser, so a user cannot
        ' bring it back on screen.
        colReleveTableauTresoFrame2GrilleID_LIGNE.FieldName = "ID_LIGNE"
        colReleveTableauTresoFrame2GrilleID_LIGNE.Name = "colReleveTableauTresoFrame2GrilleID_LIGNE"
        colReleveTableauTresoFrame2GrilleID_LIGNE.OptionsColumn.AllowEdit = False
        colReleveTableauTresoFrame2GrilleID_LIGNE.OptionsColumn.AllowFocus = False
        colReleveTableauTresoFrame2GrilleID_LIGNE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        colReleveTableauTresoFrame2GrilleID_LIGNE.OptionsColumn.AllowIncrementalSearch = False
        colReleveTableauTresoFrame2GrilleID_LIGNE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.True
        colReleveTableauTresoFrame2GrilleID_LIGNE.OptionsColumn.AllowMove = False
        colReleveTableauTresoFrame2GrilleID_LIGNE.OptionsColumn.AllowSize = False
        colReleveTableauTresoFrame2GrilleID_LIGNE.OptionsColumn.FixedWidth = True
        colReleveTableauTresoFrame2GrilleID_LIGNE.OptionsColumn.ShowCaption = False
        colReleveTableauTresoFrame2GrilleID_LIGNE.OptionsColumn.ShowInCustomizationForm = False
        ' ID_LIGNE is the only column typed Integer; the other columns given an UnboundType use
        ' String.
        colReleveTableauTresoFrame2GrilleID_LIGNE.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        '
        'colSOC_CODE()
        '
        colReleveTableauTresoFrame2GrilleSOC_CODE.AppearanceCell.Options.UseTextOptions = True
        ' The UseTextOptions flag set just above must be True, or this horizontal alignment is
        ' ignored and the default appearance applies. Near (left) alignment only matters if the
        ' column is ever made visible.
        colReleveTableauTresoFrame2GrilleSOC_CODE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near

        colReleveTableauTresoFrame2GrilleSOC_CODE.Caption = "SOC_CODE"
        colReleveTableauTresoFrame2GrilleSOC_CODE.FieldName = "SOC_CODE"
        colReleveTableauTresoFrame2GrilleSOC_CODE.Name = "colReleveTableauTresoFrame2GrilleSOC_CODE"
        colReleveTableauTresoFrame2GrilleSOC_CODE.OptionsColumn.AllowEdit = False
        colReleveTableauTresoFrame2GrilleSOC_CODE.OptionsColumn.AllowFocus = False
        colReleveTableauTresoFrame2GrilleSOC_CODE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        colReleveTableauTresoFrame2GrilleSOC_CODE.OptionsColumn.AllowIncrementalSearch = False
        colReleveTableauTresoFrame2GrilleSOC_CODE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.True
        colReleveTableauTresoFrame2GrilleSOC_CODE.OptionsColumn.AllowMove = False
        colReleveTableauTresoFrame2GrilleSOC_CODE.OptionsColumn.AllowSize = False
        colReleveTableauTresoFrame2GrilleSOC_CODE.OptionsColumn.FixedWidth = True
        colReleveTableauTresoFrame2GrilleSOC_CODE.OptionsColumn.ShowCaption = False
        colReleveTableauTresoFrame2GrilleSOC_CODE.OptionsColumn.ShowInCustomizationForm = False
        colReleveTableauTresoFrame2GrilleSOC_CODE.UnboundType = DevExpress.Data.UnboundColumnType.String
        ' This 483-pixel width does not count toward the visible total of 985, because the column
        ' is never shown. It would apply only if the column were made visible.
        colReleveTableauTresoFrame2GrilleSOC_CODE.Width = 483

        '
        'colDOS_CODE()
        '
        colReleveTableauTresoFrame2GrilleDOS_CODE.Caption = "DOS_CODE"
        ' DOS_CODE follows the same hidden recipe as SOC_CODE but sets no cell alignment and no
        ' width.
        colReleveTableauTresoFrame2GrilleDOS_CODE.FieldName = "DOS_CODE"
        colReleveTableauTresoFrame2GrilleDOS_CODE.Name = "colReleveTableauTresoFrame2GrilleDOS_CODE"
        colReleveTableauTresoFrame2GrilleDOS_CODE.OptionsColumn.AllowEdit = False
        colReleveTableauTresoFrame2GrilleDOS_CODE.OptionsColumn.AllowFocus = False
        colReleveTableauTresoFrame2GrilleDOS_CODE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        colReleveTableauTresoFrame2GrilleDOS_CODE.OptionsColumn.AllowIncrementalSearch = False
        colReleveTableauTresoFrame2GrilleDOS_CODE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.True
        colReleveTableauTresoFrame2GrilleDOS_CODE.OptionsColumn.AllowMove = False
        colReleveTableauTresoFrame2GrilleDOS_CODE.OptionsColumn.AllowSize = False
        colReleveTableauTresoFrame2GrilleDOS_CODE.OptionsColumn.FixedWidth = True
        colReleveTableauTresoFrame2GrilleDOS_CODE.OptionsColumn.ShowCaption = False
        colReleveTableauTresoFrame2GrilleDOS_CODE.OptionsColumn.ShowInCustomizationForm = False
        colReleveTableauTresoFrame2GrilleDOS_CODE.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colDATE1
        '
        colReleveTableauTresoFrame2GrilleDATE1.AppearanceCell.Options.UseTextOptions = True
        ' DATE1 is right-aligned (Far). As with the other appearance settings, the matching
        ' Options.UseTextOptions flag must be True for the alignment to take effect.
        colReleveTableauTresoFrame2GrilleDATE1.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colReleveTableauTresoFrame2GrilleDATE1.AppearanceHeader.Options.UseTextOptions = True

        ' The header is right-aligned as well, so the DATE_1 caption lines up over the
        ' right-aligned cell values beneath it.
        colReleveTableauTresoFrame2GrilleDATE1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far

        ' The header text "DATE_1" differs from the field name "DATE1". The header shows this
        ' caption as written for as long as it is not changed.
        colReleveTableauTresoFrame2GrilleDATE1.Caption = "DATE_1"
        colReleveTableauTresoFrame2GrilleDATE1.FieldName = "DATE1"
        ' MinWidth 100 against Width 102 means the user can narrow this column by at most 2
        ' pixels. AllowSize is left at its default here, so resizing stays possible, unlike on the
        ' hidden columns.
        colReleveTableauTresoFrame2GrilleDATE1.MinWidth = 100
        colReleveTableauTresoFrame2GrilleDATE1.Name = "colReleveTableauTresoFrame2GrilleDATE1"
        colReleveTableauTresoFrame2GrilleDATE1.OptionsColumn.AllowEdit = False
        colReleveTableauTresoFrame2GrilleDATE1.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        colReleveTableauTresoFrame2GrilleDATE1.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.True
        colReleveTableauTresoFrame2GrilleDATE1.OptionsColumn.AllowMove = False
        ' AllowSort = True lets the user sort by clicking this header, which can override the
        ' initial COLONNE_TRIE order set in SortInfo.
        colReleveTableauTresoFrame2GrilleDATE1.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        ' ReadOnly is set on top of AllowEdit = False, so even a programmatically opened editor
        ' cannot change the value.
        colReleveTableauTresoFrame2GrilleDATE1.OptionsColumn.ReadOnly = True
        colReleveTableauTresoFrame2GrilleDATE1.OptionsColumn.ShowInCustomizationForm = False
        ' Typing the column as String means sorting and comparison follow text rules, not number
        ' or date rules. For example, the text "10" sorts before "9".
        colReleveTableauTresoFrame2GrilleDATE1.UnboundType = DevExpress.Data.UnboundColumnType.String
        colReleveTableauTresoFrame2GrilleDATE1.Visible = True
        ' Visible positions run from 0 to 9 with no gaps: Société 0, Intitulé du compte 1, Devise
        ' 2, then DATE1 to DATE7 at 3 to 9. Changing one index means shifting the others to keep
        ' the sequence.
        colReleveTableauTresoFrame2GrilleDATE1.VisibleIndex = 3
        ' Six date columns use 102 pixels and DATE7 uses 104. That 2-pixel difference brings the
        ' visible total to exactly 985.
        colReleveTableauTresoFrame2GrilleDATE1.Width = 102
        '
        'colDATE1_COMPL
        '
        colReleveTableauTresoFrame2GrilleDATE1_COMPL.Caption = "DATE1_COMPL"
        ' DATE1_COMPL is the hidden companion of DATE1. It sets no UnboundType, so its value type
        ' is whatever the bound field supplies.
        colReleveTableauTresoFrame2GrilleDATE1_COMPL.FieldName = "DATE1_COMPL"
        colReleveTableauTresoFrame2GrilleDATE1_COMPL.Name = "colReleveTableauTresoFrame2GrilleDATE1_COMPL"
        colReleveTableauTresoFrame2GrilleDATE1_COMPL.OptionsColumn.AllowEdit = False
        colReleveTableauTresoFrame2GrilleDATE1_COMPL.OptionsColumn.AllowFocus = False
        colReleveTableauTresoFrame2GrilleDATE1_COMPL.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        colReleveTableauTresoFrame2GrilleDATE1_COMPL.OptionsColumn.AllowIncrementalSearch = False
        colReleveTableauTresoFrame2GrilleDATE1_COMPL.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.True
        colReleveTableauTresoFrame2GrilleDATE1_COMPL.OptionsColumn.AllowMove = False
        colReleveTableauTresoFrame2GrilleDATE1_COMPL.OptionsColumn.AllowSize = False
        colReleveTableauTresoFrame2GrilleDATE1_COMPL.OptionsColumn.FixedWidth = True
        colReleveTableauTresoFrame2GrilleDATE1_COMPL.OptionsColumn.ShowCaption = False
        colReleveTableauTresoFrame2GrilleDATE1_COMPL.OptionsColumn.ShowInCustomizationForm = False
        '
        'colDATE2
        '
        colReleveTableauTresoFrame2GrilleDATE2.AppearanceCell.Options.UseTextOptions = True
        colReleveTableauTresoFrame2GrilleDATE2.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colReleveTableauTresoFrame2GrilleDATE2.AppearanceHeader.Options.UseTextOptions = True
        colReleveTableauTresoFrame2GrilleDATE2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colReleveTableauTresoFrame2GrilleDATE2.Caption = "DATE_2"

        ' DATE2 repeats the DATE1 setup: right-aligned cell and header, MinWidth 100, Width 102,
        ' read-only and sortable.
        colReleveTableauTresoFrame2GrilleDATE2.FieldName = "DATE2"
        colReleveTableauTresoFrame2GrilleDATE2.MinWidth = 100
        colReleveTableauTresoFrame2GrilleDATE2.Name = "colReleveTableauTresoFrame2GrilleDATE2"
        colReleveTableauTresoFrame2GrilleDATE2.OptionsColumn.AllowEdit = False
        colReleveTableauTresoFrame2GrilleDATE2.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        colReleveTableauTresoFrame2GrilleDATE2.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.True
        colReleveTableauTresoFrame2GrilleDATE2.OptionsColumn.AllowMove = False
        colReleveTableauTresoFrame2GrilleDATE2.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        colReleveTableauTresoFrame2GrilleDATE2.OptionsColumn.ReadOnly = True
        colReleveTableauTresoFrame2GrilleDATE2.OptionsColumn.ShowInCustomizationForm = False
        colReleveTableauTresoFrame2GrilleDATE2.UnboundType = DevExpress.Data.UnboundColumnType.String
        colReleveTableauTresoFrame2GrilleDATE2.Visible = True
        ' Position 4 places DATE2 directly after DATE1.
        colReleveTableauTresoFrame2GrilleDATE2.VisibleIndex = 4
        colReleveTableauTresoFrame2GrilleDATE2.Width = 102
        '
        'colDATE2_COMPL
        '

        colReleveTableauTresoFrame2GrilleDATE2_COMPL.FieldName = "DATE2_COMPL"
        ' Unlike the other DATEn_COMPL columns, this one sets no Caption. Since it is hidden and
        ' ShowCaption is False, no header text is ever drawn for it.
        colReleveTableauTresoFrame2GrilleDATE2_COMPL.Name = "colReleveTableauTresoFrame2GrilleDATE2_COMPL"
        colReleveTableauTresoFrame2GrilleDATE2_COMPL.OptionsColumn.AllowEdit = False
        colReleveTableauTresoFrame2GrilleDATE2_COMPL.OptionsColumn.AllowFocus = False
        colReleveTableauTresoFrame2GrilleDATE2_COMPL.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        colReleveTableauTresoFrame2GrilleDATE2_COMPL.OptionsColumn.AllowIncrementalSearch = False
        colReleveTableauTresoFrame2GrilleDATE2_COMPL.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.True
        colReleveTableauTresoFrame2GrilleDATE2_COMPL.OptionsColumn.AllowMove = False
        colReleveTableauTresoFrame2GrilleDATE2_COMPL.OptionsColumn.AllowSize = False
        colReleveTableauTresoFrame2GrilleDATE2_COMPL.OptionsColumn.FixedWidth = True
        colReleveTableauTresoFrame2GrilleDATE2_COMPL.OptionsColumn.ShowCaption = False
        colReleveTableauTresoFrame2GrilleDATE2_COMPL.OptionsColumn.ShowInCustomizationForm = False
        '
        'colDATE3
        '
        colReleveTableauTresoFrame2GrilleDATE3.AppearanceCell.Options.UseTextOptions = True
        colReleveTableauTresoFrame2GrilleDATE3.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colReleveTableauTresoFrame2GrilleDATE3.AppearanceHeader.Options.UseTextOptions = True
        colReleveTableauTresoFrame2GrilleDATE3.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colReleveTableauTresoFrame2GrilleDATE3.Caption = "DATE_3"
        ' Unlike DATE1 and DATE2, DATE3 and the later date columns set no UnboundType, so their
        ' value type comes from the bound field.
        colReleveTableauTresoFrame2GrilleDATE3.FieldName = "DATE3"
        colReleveTableauTresoFrame2GrilleDATE3.MinWidth = 100
        colReleveTableauTresoFrame2GrilleDATE3.Name = "colReleveTableauTresoFrame2GrilleDATE3"
        colReleveTableauTresoFrame2GrilleDATE3.OptionsColumn.AllowEdit = False
        colReleveTableauTresoFrame2GrilleDATE3.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        colReleveTableauTresoFrame2GrilleDATE3.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.True
        colReleveTableauTresoFrame2GrilleDATE3.OptionsColumn.AllowMove = False
        colReleveTableauTresoFrame2GrilleDATE3.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        colReleveTableauTresoFrame2GrilleDATE3.OptionsColumn.ReadOnly = True
        colReleveTableauTresoFrame2GrilleDATE3.OptionsColumn.ShowInCustomizationForm = False
        colReleveTableauTresoFrame2GrilleDATE3.Visible = True
        ' Position 5 places DATE3 after DATE2.
        colReleveTableauTresoFrame2GrilleDATE3.VisibleIndex = 5
        colReleveTableauTresoFrame2GrilleDATE3.Width = 102
        '
        'colDATE3_COMPL
        '
        colReleveTableauTresoFrame2GrilleDATE3_COMPL.Caption = "DATE3_COMPL"
        ' DATE3_COMPL uses the same hidden recipe as the other companion columns.
        colReleveTableauTresoFrame2GrilleDATE3_COMPL.FieldName = "DATE3_COMPL"
        colReleveTableauTresoFrame2GrilleDATE3_COMPL.Name = "colReleveTableauTresoFrame2GrilleDATE3_COMPL"
        colReleveTableauTresoFrame2GrilleDATE3_COMPL.OptionsColumn.AllowEdit = False
        colReleveTableauTresoFrame2GrilleDATE3_COMPL.OptionsColumn.AllowFocus = False
        colReleveTableauTresoFrame2GrilleDATE3_COMPL.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        colReleveTableauTresoFrame2GrilleDATE3_COMPL.OptionsColumn.AllowIncrementalSearch = False
        colReleveTableauTresoFrame2GrilleDATE3_COMPL.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.True
        colReleveTableauTresoFrame2GrilleDATE3_COMPL.OptionsColumn.AllowMove = False
        colReleveTableauTresoFrame2GrilleDATE3_COMPL.OptionsColumn.AllowSize = False
        colReleveTableauTresoFrame2GrilleDATE3_COMPL.OptionsColumn.FixedWidth = True
        colReleveTableauTresoFrame2GrilleDATE3_COMPL.OptionsColumn.ShowCaption = False
        colReleveTableauTresoFrame2GrilleDATE3_COMPL.OptionsColumn.ShowInCustomizationForm = False
        '
        'colDATE4
        '
        colReleveTableauTresoFrame2GrilleDATE4.AppearanceCell.Options.UseTextOptions = True
        colReleveTableauTresoFrame2GrilleDATE4.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colReleveTableauTresoFrame2GrilleDATE4.AppearanceHeader.Options.UseTextOptions = True
        colReleveTableauTresoFrame2GrilleDATE4.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colReleveTableauTresoFrame2GrilleDATE4.Caption = "DATE_4"
        ' DATE4 uses the same right-aligned, read-only, sortable setup as the earlier date
        ' columns.
        colReleveTableauTresoFrame2GrilleDATE4.FieldName = "DATE4"
        colReleveTableauTresoFrame2GrilleDATE4.MinWidth = 100
        colReleveTableauTresoFrame2GrilleDATE4.Name = "colReleveTableauTresoFrame2GrilleDATE4"
        colReleveTableauTresoFrame2GrilleDATE4.OptionsColumn.AllowEdit = False
        colReleveTableauTresoFrame2GrilleDATE4.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        colReleveTableauTresoFrame2GrilleDATE4.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.True
        colReleveTableauTresoFrame2GrilleDATE4.OptionsColumn.AllowMove = False
        colReleveTableauTresoFrame2GrilleDATE4.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        colReleveTableauTresoFrame2GrilleDATE4.OptionsColumn.ReadOnly = True
        colReleveTableauTresoFrame2GrilleDATE4.OptionsColumn.ShowInCustomizationForm = False
        colReleveTableauTresoFrame2GrilleDATE4.Visible = True
        ' Position 6 places DATE4 after DATE3.
        colReleveTableauTresoFrame2GrilleDATE4.VisibleIndex = 6
        colReleveTableauTresoFrame2GrilleDATE4.Width = 102
        '
        'colDATE4_COMPL
        '
        colReleveTableauTresoFrame2GrilleDATE4_COMPL.Caption = "DATE4_COMPL"
        ' DATE4_COMPL is hidden and its width is frozen like the other companion columns.
        colReleveTableauTresoFrame2GrilleDATE4_COMPL.FieldName = "DATE4_COMPL"
        colReleveTableauTresoFrame2GrilleDATE4_COMPL.Name = "colReleveTableauTresoFrame2GrilleDATE4_COMPL"
        colReleveTableauTresoFrame2GrilleDATE4_COMPL.OptionsColumn.AllowEdit = False
        colReleveTableauTresoFrame2GrilleDATE4_COMPL.OptionsColumn.AllowFocus = False
        colReleveTableauTresoFrame2GrilleDATE4_COMPL.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        colReleveTableauTresoFrame2GrilleDATE4_COMPL.OptionsColumn.AllowIncrementalSearch = False
        colReleveTableauTresoFrame2GrilleDATE4_COMPL.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.True
        colReleveTableauTresoFrame2GrilleDATE4_COMPL.OptionsColumn.AllowMove = False
        colReleveTableauTresoFrame2GrilleDATE4_COMPL.OptionsColumn.AllowSize = False
        colReleveTableauTresoFrame2GrilleDATE4_COMPL.OptionsColumn.FixedWidth = True
        colReleveTableauTresoFrame2GrilleDATE4_COMPL.OptionsColumn.ShowCaption = False
        colReleveTableauTresoFrame2GrilleDATE4_COMPL.OptionsColumn.ShowInCustomizationForm = False
        '
        'colDATE5
        '
        colReleveTableauTresoFrame2GrilleDATE5.AppearanceCell.Options.UseTextOptions = True
        colReleveTableauTresoFrame2GrilleDATE5.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colReleveTableauTresoFrame2GrilleDATE5.AppearanceHeader.Options.UseTextOptions = True
        colReleveTableauTresoFrame2GrilleDATE5.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colReleveTableauTresoFrame2GrilleDATE5.Caption = "DATE_5"
        ' DATE5 follows the same date-column pattern.
        colReleveTableauTresoFrame2GrilleDATE5.FieldName = "DATE5"
        colReleveTableauTresoFrame2GrilleDATE5.MinWidth = 100
        colReleveTableauTresoFrame2GrilleDATE5.Name = "colReleveTableauTresoFrame2GrilleDATE5"
        colReleveTableauTresoFrame2GrilleDATE5.OptionsColumn.AllowEdit = False
        colReleveTableauTresoFrame2GrilleDATE5.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        colReleveTableauTresoFrame2GrilleDATE5.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.True
        colReleveTableauTresoFrame2GrilleDATE5.OptionsColumn.AllowMove = False
        colReleveTableauTresoFrame2GrilleDATE5.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        colReleveTableauTresoFrame2GrilleDATE5.OptionsColumn.ReadOnly = True
        colReleveTableauTresoFrame2GrilleDATE5.OptionsColumn.ShowInCustomizationForm = False
        colReleveTableauTresoFrame2GrilleDATE5.Visible = True
        ' Position 7 places DATE5 after DATE4.
        colReleveTableauTresoFrame2GrilleDATE5.VisibleIndex = 7
        colReleveTableauTresoFrame2GrilleDATE5.Width = 102
        '
        'colDATE5_COMPL
        '
        colReleveTableauTresoFrame2GrilleDATE5_COMPL.Caption = "DATE5_COMPL"
        ' DATE5_COMPL is the hidden companion of DATE5.
        colReleveTableauTresoFrame2GrilleDATE5_COMPL.FieldName = "DATE5_COMPL"
        colReleveTableauTresoFrame2GrilleDATE5_COMPL.Name = "colReleveTableauTresoFrame2GrilleDATE5_COMPL"
        colReleveTableauTresoFrame2GrilleDATE5_COMPL.OptionsColumn.AllowEdit = False
        colReleveTableauTresoFrame2GrilleDATE5_COMPL.OptionsColumn.AllowFocus = False
        colReleveTableauTresoFrame2GrilleDATE5_COMPL.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        colReleveTableauTresoFrame2GrilleDATE5_COMPL.OptionsColumn.AllowIncrementalSearch = False
        colReleveTableauTresoFrame2GrilleDATE5_COMPL.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.True
        colReleveTableauTresoFrame2GrilleDATE5_COMPL.OptionsColumn.AllowMove = False
        colReleveTableauTresoFrame2GrilleDATE5_COMPL.OptionsColumn.AllowSize = False
        colReleveTableauTresoFrame2GrilleDATE5_COMPL.OptionsColumn.FixedWidth = True
        colReleveTableauTresoFrame2GrilleDATE5_COMPL.OptionsColumn.ShowCaption = False
        colReleveTableauTresoFrame2GrilleDATE5_COMPL.OptionsColumn.ShowInCustomizationForm = False
        '
        'colDATE6
        '
        colReleveTableauTresoFrame2GrilleDATE6.AppearanceCell.Options.UseTextOptions = True
        colReleveTableauTresoFrame2GrilleDATE6.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colReleveTableauTresoFrame2GrilleDATE6.AppearanceHeader.Options.UseTextOptions = True
        colReleveTableauTresoFrame2GrilleDATE6.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colReleveTableauTresoFrame2GrilleDATE6.Caption = "DATE_6"
        ' DATE6 follows the same date-column pattern.
        colReleveTableauTresoFrame2GrilleDATE6.FieldName = "DATE6"
        colReleveTableauTresoFrame2GrilleDATE6.MinWidth = 100
        colReleveTableauTresoFrame2GrilleDATE6.Name = "colReleveTableauTresoFrame2GrilleDATE6"
        colReleveTableauTresoFrame2GrilleDATE6.OptionsColumn.AllowEdit = False
        colReleveTableauTresoFrame2GrilleDATE6.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        colReleveTableauTresoFrame2GrilleDATE6.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.True
        colReleveTableauTresoFrame2GrilleDATE6.OptionsColumn.AllowMove = False
        colReleveTableauTresoFrame2GrilleDATE6.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        colReleveTableauTresoFrame2GrilleDATE6.OptionsColumn.ReadOnly = True
        colReleveTableauTresoFrame2GrilleDATE6.OptionsColumn.ShowInCustomizationForm = False
        colReleveTableauTresoFrame2GrilleDATE6.Visible = True
        ' Position 8 places DATE6 after DATE5.
        colReleveTableauTresoFrame2GrilleDATE6.VisibleIndex = 8
        colReleveTableauTresoFrame2GrilleDATE6.Width = 102
        '
        'colDATE6_COMPL
        '
        colReleveTableauTresoFrame2GrilleDATE6_COMPL.Caption = "DATE6_COMPL"
        ' DATE6_COMPL is the hidden companion of DATE6.
        colReleveTableauTresoFrame2GrilleDATE6_COMPL.FieldName = "DATE6_COMPL"
        colReleveTableauTresoFrame2GrilleDATE6_COMPL.Name = "colReleveTableauTresoFrame2GrilleDATE6_COMPL"
        colReleveTableauTresoFrame2GrilleDATE6_COMPL.OptionsColumn.AllowEdit = False
        colReleveTableauTresoFrame2GrilleDATE6_COMPL.OptionsColumn.AllowFocus = False
        colReleveTableauTresoFrame2GrilleDATE6_COMPL.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        colReleveTableauTresoFrame2GrilleDATE6_COMPL.OptionsColumn.AllowIncrementalSearch = False
        colReleveTableauTresoFrame2GrilleDATE6_COMPL.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.True
        colReleveTableauTresoFrame2GrilleDATE6_COMPL.OptionsColumn.AllowMove = False
        colReleveTableauTresoFrame2GrilleDATE6_COMPL.OptionsColumn.AllowSize = False
        colReleveTableauTresoFrame2GrilleDATE6_COMPL.OptionsColumn.FixedWidth = True
        colReleveTableauTresoFrame2GrilleDATE6_COMPL.OptionsColumn.ShowCaption = False
        colReleveTableauTresoFrame2GrilleDATE6_COMPL.OptionsColumn.ShowInCustomizationForm = False
        '
        'colDATE7
        '
        colReleveTableauTresoFrame2GrilleDATE7.AppearanceCell.Options.UseTextOptions = True
        colReleveTableauTresoFrame2GrilleDATE7.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colReleveTableauTresoFrame2GrilleDATE7.AppearanceHeader.Options.UseTextOptions = True
        colReleveTableauTresoFrame2GrilleDATE7.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colReleveTableauTresoFrame2GrilleDATE7.Caption = "DATE_7"
        ' DATE7 is the last displayed date column.
        colReleveTableauTresoFrame2GrilleDATE7.FieldName = "DATE7"
        colReleveTableauTresoFrame2GrilleDATE7.MinWidth = 100
        colReleveTableauTresoFrame2GrilleDATE7.Name = "colReleveTableauTresoFrame2GrilleDATE7"
        colReleveTableauTresoFrame2GrilleDATE7.OptionsColumn.AllowEdit = False
        colReleveTableauTresoFrame2GrilleDATE7.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        colReleveTableauTresoFrame2GrilleDATE7.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.True
        colReleveTableauTresoFrame2GrilleDATE7.OptionsColumn.AllowMove = False
        colReleveTableauTresoFrame2GrilleDATE7.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        colReleveTableauTresoFrame2GrilleDATE7.OptionsColumn.ReadOnly = True
        colReleveTableauTresoFrame2GrilleDATE7.OptionsColumn.ShowInCustomizationForm = False
        colReleveTableauTresoFrame2GrilleDATE7.Visible = True
        ' Position 9 is the last visible slot, so DATE7 is the rightmost column.
        colReleveTableauTresoFrame2GrilleDATE7.VisibleIndex = 9
        ' At 104 pixels, DATE7 is 2 pixels wider than the other date columns, which completes the
        ' 985-pixel total.
        colReleveTableauTresoFrame2GrilleDATE7.Width = 104
        '
        'colDATE7_COMPL
        '
        colReleveTableauTresoFrame2GrilleDATE7_COMPL.Caption = "DATE7_COMPL"
        ' DATE7_COMPL is the last of the seven hidden companion columns.
        colReleveTableauTresoFrame2GrilleDATE7_COMPL.FieldName = "DATE7_COMPL"
        colReleveTableauTresoFrame2GrilleDATE7_COMPL.Name = "colReleveTableauTresoFrame2GrilleDATE7_COMPL"
        colReleveTableauTresoFrame2GrilleDATE7_COMPL.OptionsColumn.AllowEdit = False
        colReleveTableauTresoFrame2GrilleDATE7_COMPL.OptionsColumn.AllowFocus = False
        colReleveTableauTresoFrame2GrilleDATE7_COMPL.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        colReleveTableauTresoFrame2GrilleDATE7_COMPL.OptionsColumn.AllowIncrementalSearch = False
        colReleveTableauTresoFrame2GrilleDATE7_COMPL.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.True
        colReleveTableauTresoFrame2GrilleDATE7_COMPL.OptionsColumn.AllowMove = False
        colReleveTableauTresoFrame2GrilleDATE7_COMPL.OptionsColumn.AllowSize = False
        colReleveTableauTresoFrame2GrilleDATE7_COMPL.OptionsColumn.FixedWidth = True
        colReleveTableauTresoFrame2GrilleDATE7_COMPL.OptionsColumn.ShowCaption = False
        colReleveTableauTresoFrame2GrilleDATE7_COMPL.OptionsColumn.ShowInCustomizationForm = False
        '
        'colDEVISE
        '
        colReleveTableauTresoFrame2GrilleDEVISE.Caption = "Devise"
        ' The currency column gets MinWidth 45 and Width 46, so it can be narrowed by only 1
        ' pixel. It is the narrowest visible column.
        colReleveTableauTresoFrame2GrilleDEVISE.FieldName = "DEVISE"
        colReleveTableauTresoFrame2GrilleDEVISE.MinWidth = 45
        colReleveTableauTresoFrame2GrilleDEVISE.Name = "colReleveTableauTresoFrame2GrilleDEVISE"
        colReleveTableauTresoFrame2GrilleDEVISE.OptionsColumn.AllowEdit = False
        colReleveTableauTresoFrame2GrilleDEVISE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        colReleveTableauTresoFrame2GrilleDEVISE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.True
        colReleveTableauTresoFrame2GrilleDEVISE.OptionsColumn.AllowMove = False
        colReleveTableauTresoFrame2GrilleDEVISE.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        colReleveTableauTresoFrame2GrilleDEVISE.OptionsColumn.ReadOnly = True
        colReleveTableauTresoFrame2GrilleDEVISE.OptionsColumn.ShowInCustomizationForm = False
        colReleveTableauTresoFrame2GrilleDEVISE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colReleveTableauTresoFrame2GrilleDEVISE.Visible = True
        ' Position 2 places the currency between the account title and the first date column.
        colReleveTableauTresoFrame2GrilleDEVISE.VisibleIndex = 2
        colReleveTableauTresoFrame2GrilleDEVISE.Width = 46
        '
        'colSOC_NOM
        '
        colReleveTableauTresoFrame2GrilleSOC_NOM.Caption = "Société"
        ' The company column has MinWidth 50 and Width 121, making it the widest visible column
        ' and the one that can be narrowed the most, by up to 71 pixels.
        colReleveTableauTresoFrame2GrilleSOC_NOM.FieldName = "SOC_NOM"
        colReleveTableauTresoFrame2GrilleSOC_NOM.MinWidth = 50
        colReleveTableauTresoFrame2GrilleSOC_NOM.Name = "colReleveTableauTresoFrame2GrilleSOC_NOM"
        colReleveTableauTresoFrame2GrilleSOC_NOM.OptionsColumn.AllowEdit = False
        colReleveTableauTresoFrame2GrilleSOC_NOM.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        colReleveTableauTresoFrame2GrilleSOC_NOM.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.True
        colReleveTableauTresoFrame2GrilleSOC_NOM.OptionsColumn.AllowMove = False
        colReleveTableauTresoFrame2GrilleSOC_NOM.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        colReleveTableauTresoFrame2GrilleSOC_NOM.OptionsColumn.ReadOnly = True
        colReleveTableauTresoFrame2GrilleSOC_NOM.OptionsColumn.ShowInCustomizationForm = False
        colReleveTableauTresoFrame2GrilleSOC_NOM.UnboundType = DevExpress.Data.UnboundColumnType.String
        colReleveTableauTresoFrame2GrilleSOC_NOM.Visible = True
        ' Index 0 makes the company name the leftmost column.
        colReleveTableauTresoFrame2GrilleSOC_NOM.VisibleIndex = 0
        colReleveTableauTresoFrame2GrilleSOC_NOM.Width = 121
        '
        'colDOS_INTITULE
        '
        colReleveTableauTresoFrame2GrilleDOS_INTITULE.Caption = "Intitulé du compte"
        ' The account-title column is shown at index 1, with MinWidth 100 against Width 102.
        colReleveTableauTresoFrame2GrilleDOS_INTITULE.FieldName = "DOS_INTITULE"
        colReleveTableauTresoFrame2GrilleDOS_INTITULE.MinWidth = 100
        colReleveTableauTresoFrame2GrilleDOS_INTITULE.Name = "colReleveTableauTresoFrame2GrilleDOS_INTITULE"
        colReleveTableauTresoFrame2GrilleDOS_INTITULE.OptionsColumn.AllowEdit = False
        colReleveTableauTresoFrame2GrilleDOS_INTITULE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        colReleveTableauTresoFrame2GrilleDOS_INTITULE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.True
        colReleveTableauTresoFrame2GrilleDOS_INTITULE.OptionsColumn.AllowMove = False
        colReleveTableauTresoFrame2GrilleDOS_INTITULE.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        colReleveTableauTresoFrame2GrilleDOS_INTITULE.OptionsColumn.ReadOnly = True
        colReleveTableauTresoFrame2GrilleDOS_INTITULE.OptionsColumn.ShowInCustomizationForm = False
        colReleveTableauTresoFrame2GrilleDOS_INTITULE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colReleveTableauTresoFrame2GrilleDOS_INTITULE.Visible = True
        colReleveTableauTresoFrame2GrilleDOS_INTITULE.VisibleIndex = 1
        colReleveTableauTresoFrame2GrilleDOS_INTITULE.Width = 102
        '
        'colDOS_AGENCE
        '
        colReleveTableauTresoFrame2GrilleDOS_AGENCE.Caption = "DOS_AGENCE"
        ' DOS_AGENCE is hidden but typed String, like the other code columns.
        colReleveTableauTresoFrame2GrilleDOS_AGENCE.FieldName = "DOS_AGENCE"
        colReleveTableauTresoFrame2GrilleDOS_AGENCE.Name = "colReleveTableauTresoFrame2GrilleDOS_AGENCE"
        colReleveTableauTresoFrame2GrilleDOS_AGENCE.OptionsColumn.AllowEdit = False
        colReleveTableauTresoFrame2GrilleDOS_AGENCE.OptionsColumn.AllowFocus = False
        colReleveTableauTresoFrame2GrilleDOS_AGENCE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        colReleveTableauTresoFrame2GrilleDOS_AGENCE.OptionsColumn.AllowIncrementalSearch = False
        colReleveTableauTresoFrame2GrilleDOS_AGENCE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.True
        colReleveTableauTresoFrame2GrilleDOS_AGENCE.OptionsColumn.AllowMove = False
        colReleveTableauTresoFrame2GrilleDOS_AGENCE.OptionsColumn.AllowSize = False
        colReleveTableauTresoFrame2GrilleDOS_AGENCE.OptionsColumn.FixedWidth = True
        colReleveTableauTresoFrame2GrilleDOS_AGENCE.OptionsColumn.ShowCaption = False
        colReleveTableauTresoFrame2GrilleDOS_AGENCE.OptionsColumn.ShowInCustomizationForm = False
        colReleveTableauTresoFrame2GrilleDOS_AGENCE.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colRIBIBAN
        '
        colReleveTableauTresoFrame2GrilleRIBIBAN.Caption = "RIB_IBAN"
        ' The caption "RIB_IBAN" differs from the field name "RIBIBAN". Because the column is
        ' hidden and ShowCaption is False, the caption is never drawn.
        colReleveTableauTresoFrame2GrilleRIBIBAN.FieldName = "RIBIBAN"
        colReleveTableauTresoFrame2GrilleRIBIBAN.Name = "colReleveTableauTresoFrame2GrilleRIBIBAN"
        colReleveTableauTresoFrame2GrilleRIBIBAN.OptionsColumn.AllowEdit = False
        colReleveTableauTresoFrame2GrilleRIBIBAN.OptionsColumn.AllowFocus = False
        colReleveTableauTresoFrame2GrilleRIBIBAN.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        colReleveTableauTresoFrame2GrilleRIBIBAN.OptionsColumn.AllowIncrementalSearch = False
        colReleveTableauTresoFrame2GrilleRIBIBAN.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.True
        colReleveTableauTresoFrame2GrilleRIBIBAN.OptionsColumn.AllowMove = False
        colReleveTableauTresoFrame2GrilleRIBIBAN.OptionsColumn.AllowSize = False
        colReleveTableauTresoFrame2GrilleRIBIBAN.OptionsColumn.FixedWidth = True
        colReleveTableauTresoFrame2GrilleRIBIBAN.OptionsColumn.ShowCaption = False
        colReleveTableauTresoFrame2GrilleRIBIBAN.OptionsColumn.ShowInCustomizationForm = False

        '
        'colTYPE_LIGNE
        '
        colReleveTableauTresoFrame2GrilleTYPE_LIGNE.Caption = "TYPE_LIGNE"
        ' TYPE_LIGNE is a hidden per-row field. Its value is readable through the view like any
        ' other column.
        colReleveTableauTresoFrame2GrilleTYPE_LIGNE.FieldName = "TYPE_LIGNE"
        colReleveTableauTresoFrame2GrilleTYPE_LIGNE.Name = "colReleveTableauTresoFrame2GrilleTYPE_LIGNE"
        colReleveTableauTresoFrame2GrilleTYPE_LIGNE.OptionsColumn.AllowEdit = False
        colReleveTableauTresoFrame2GrilleTYPE_LIGNE.OptionsColumn.AllowFocus = False
        colReleveTableauTresoFrame2GrilleTYPE_LIGNE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        colReleveTableauTresoFrame2GrilleTYPE_LIGNE.OptionsColumn.AllowIncrementalSearch = False
        colReleveTableauTresoFrame2GrilleTYPE_LIGNE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.True
        colReleveTableauTresoFrame2GrilleTYPE_LIGNE.OptionsColumn.AllowMove = False
        colReleveTableauTresoFrame2GrilleTYPE_LIGNE.OptionsColumn.AllowSize = False
        colReleveTableauTresoFrame2GrilleTYPE_LIGNE.OptionsColumn.FixedWidth = True
        colReleveTableauTresoFrame2GrilleTYPE_LIGNE.OptionsColumn.ShowCaption = False
        colReleveTableauTresoFrame2GrilleTYPE_LIGNE.OptionsColumn.ShowInCustomizationForm = False

        '
        'colDOS_INTITULE_IMP
        '
        colReleveTableauTresoFrame2GrilleDOS_INTITULE_IMP.Caption = "DOS_INTITULE_IMP"
        ' DOS_INTITULE_IMP is a hidden field that sits alongside the visible DOS_INTITULE column.
        colReleveTableauTresoFrame2GrilleDOS_INTITULE_IMP.FieldName = "DOS_INTITULE_IMP"
        colReleveTableauTresoFrame2GrilleDOS_INTITULE_IMP.Name = "colReleveTableauTresoFrame2GrilleDOS_INTITULE_IMP"
        colReleveTableauTresoFrame2GrilleDOS_INTITULE_IMP.OptionsColumn.AllowEdit = False
        colReleveTableauTresoFrame2GrilleDOS_INTITULE_IMP.OptionsColumn.AllowFocus = False
        colReleveTableauTresoFrame2GrilleDOS_INTITULE_IMP.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        colReleveTableauTresoFrame2GrilleDOS_INTITULE_IMP.OptionsColumn.AllowIncrementalSearch = False
        colReleveTableauTresoFrame2GrilleDOS_INTITULE_IMP.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.True
        colReleveTableauTresoFrame2GrilleDOS_INTITULE_IMP.OptionsColumn.AllowMove = False
        colReleveTableauTresoFrame2GrilleDOS_INTITULE_IMP.OptionsColumn.AllowSize = False
        colReleveTableauTresoFrame2GrilleDOS_INTITULE_IMP.OptionsColumn.FixedWidth = True
        colReleveTableauTresoFrame2GrilleDOS_INTITULE_IMP.OptionsColumn.ShowCaption = False
        colReleveTableauTresoFrame2GrilleDOS_INTITULE_IMP.OptionsColumn.ShowInCustomizationForm = False

        '
        'colTYPE_SOLDE
        '
        colReleveTableauTresoFrame2GrilleTYPE_SOLDE.Caption = "TYPE_SOLDE"
        ' TYPE_SOLDE is another hidden per-row field.
        colReleveTableauTresoFrame2GrilleTYPE_SOLDE.FieldName = "TYPE_SOLDE"
        colReleveTableauTresoFrame2GrilleTYPE_SOLDE.Name = "colReleveTableauTresoFrame2GrilleTYPE_SOLDE"
        colReleveTableauTresoFrame2GrilleTYPE_SOLDE.OptionsColumn.AllowEdit = False
        colReleveTableauTresoFrame2GrilleTYPE_SOLDE.OptionsColumn.AllowFocus = False
        colReleveTableauTresoFrame2GrilleTYPE_SOLDE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        colReleveTableauTresoFrame2GrilleTYPE_SOLDE.OptionsColumn.AllowIncrementalSearch = False
        colReleveTableauTresoFrame2GrilleTYPE_SOLDE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.True
        colReleveTableauTresoFrame2GrilleTYPE_SOLDE.OptionsColumn.AllowMove = False
        colReleveTableauTresoFrame2GrilleTYPE_SOLDE.OptionsColumn.AllowSize = False
        ' TYPE_SOLDE is the only hidden column that sets AllowSort = True. Since it has no visible
        ' header, it can be sorted only through code.
        colReleveTableauTresoFrame2GrilleTYPE_SOLDE.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        colReleveTableauTresoFrame2GrilleTYPE_SOLDE.OptionsColumn.FixedWidth = True
        colReleveTableauTresoFrame2GrilleTYPE_SOLDE.OptionsColumn.ShowCaption = False
        colReleveTableauTresoFrame2GrilleTYPE_SOLDE.OptionsColumn.ShowInCustomizationForm = False
        ' TYPE_SOLDE is the only column where Visible = False is written out explicitly. The other
        ' hidden columns are simply never given Visible = True.
        colReleveTableauTresoFrame2GrilleTYPE_SOLDE.Visible = False


        '
        'colCOLONNE_TRIE
        '
        colReleveTableauTresoFrame2GrilleCOLONNE_TRIE.Caption = "COLONNE_TRIE"
        ' COLONNE_TRIE is bound by its FieldName and referenced by the view's SortInfo. Renaming
        ' the field or removing this column changes the initial row order. If the data source has
        ' no such field, every row ties on the sort key.
        colReleveTableauTresoFrame2GrilleCOLONNE_TRIE.FieldName = "COLONNE_TRIE"
        colReleveTableauTresoFrame2GrilleCOLONNE_TRIE.Name = "colReleveTableauTresoFrame2GrilleCOLONNE_TRIE"
        colReleveTableauTresoFrame2GrilleCOLONNE_TRIE.OptionsColumn.AllowEdit = False
        colReleveTableauTresoFrame2GrilleCOLONNE_TRIE.OptionsColumn.AllowFocus = False
        colReleveTableauTresoFrame2GrilleCOLONNE_TRIE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        colReleveTableauTresoFrame2GrilleCOLONNE_TRIE.OptionsColumn.AllowIncrementalSearch = False
        colReleveTableauTresoFrame2GrilleCOLONNE_TRIE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.True
        colReleveTableauTresoFrame2GrilleCOLONNE_TRIE.OptionsColumn.AllowMove = False
        colReleveTableauTresoFrame2GrilleCOLONNE_TRIE.OptionsColumn.AllowSize = False
        colReleveTableauTresoFrame2GrilleCOLONNE_TRIE.OptionsColumn.FixedWidth = True
        colReleveTableauTresoFrame2GrilleCOLONNE_TRIE.OptionsColumn.ShowCaption = False
        colReleveTableauTresoFrame2GrilleCOLONNE_TRIE.OptionsColumn.ShowInCustomizationForm = False

        '
        'colDATE1_IMP
        '
        colReleveTableauTresoFrame2GrilleDATE1_IMP.Caption = "DATE1_IMP"
        ' DATE1_IMP pairs by number with DATE1. The seven _IMP columns that follow all use the
        ' same hidden recipe.
        colReleveTableauTresoFrame2GrilleDATE1_IMP.FieldName = "DATE1_IMP"
        colReleveTableauTresoFrame2GrilleDATE1_IMP.Name = "colReleveTableauTresoFrame2GrilleDATE1_IMP"
        colReleveTableauTresoFrame2GrilleDATE1_IMP.OptionsColumn.AllowEdit = False
        colReleveTableauTresoFrame2GrilleDATE1_IMP.OptionsColumn.AllowFocus = False
        colReleveTableauTresoFrame2GrilleDATE1_IMP.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        colReleveTableauTresoFrame2GrilleDATE1_IMP.OptionsColumn.AllowIncrementalSearch = False
        colReleveTableauTresoFrame2GrilleDATE1_IMP.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.True
        colReleveTableauTresoFrame2GrilleDATE1_IMP.OptionsColumn.AllowMove = False
        colReleveTableauTresoFrame2GrilleDATE1_IMP.OptionsColumn.AllowSize = False
        colReleveTableauTresoFrame2GrilleDATE1_IMP.OptionsColumn.FixedWidth = True
        colReleveTableauTresoFrame2GrilleDATE1_IMP.OptionsColumn.ShowCaption = False
        colReleveTableauTresoFrame2GrilleDATE1_IMP.OptionsColumn.ShowInCustomizationForm = False
        '
        'colDATE2_IMP
        '
        colReleveTableauTresoFrame2GrilleDATE2_IMP.Caption = "DATE2_IMP"
        ' DATE2_IMP pairs with DATE2.
        colReleveTableauTresoFrame2GrilleDATE2_IMP.FieldName = "DATE2_IMP"
        colReleveTableauTresoFrame2GrilleDATE2_IMP.Name = "colReleveTableauTresoFrame2GrilleDATE2_IMP"
        colReleveTableauTresoFrame2GrilleDATE2_IMP.OptionsColumn.AllowEdit = False
        colReleveTableauTresoFrame2GrilleDATE2_IMP.OptionsColumn.AllowFocus = False
        colReleveTableauTresoFrame2GrilleDATE2_IMP.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        colReleveTableauTresoFrame2GrilleDATE2_IMP.OptionsColumn.AllowIncrementalSearch = False
        colReleveTableauTresoFrame2GrilleDATE2_IMP.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.True
        colReleveTableauTresoFrame2GrilleDATE2_IMP.OptionsColumn.AllowMove = False
        colReleveTableauTresoFrame2GrilleDATE2_IMP.OptionsColumn.AllowSize = False
        colReleveTableauTresoFrame2GrilleDATE2_IMP.OptionsColumn.FixedWidth = True
        colReleveTableauTresoFrame2GrilleDATE2_IMP.OptionsColumn.ShowCaption = False
        colReleveTableauTresoFrame2GrilleDATE2_IMP.OptionsColumn.ShowInCustomizationForm = False
        '
        'colDATE3_IMP
        '
        colReleveTableauTresoFrame2GrilleDATE3_IMP.Caption = "DATE3_IMP"
        ' DATE3_IMP pairs with DATE3.
        colReleveTableauTresoFrame2GrilleDATE3_IMP.FieldName = "DATE3_IMP"
        colReleveTableauTresoFrame2GrilleDATE3_IMP.Name = "colReleveTableauTresoFrame2GrilleDATE3_IMP"
        colReleveTableauTresoFrame2GrilleDATE3_IMP.OptionsColumn.AllowEdit = False
        colReleveTableauTresoFrame2GrilleDATE3_IMP.OptionsColumn.AllowFocus = False
        colReleveTableauTresoFrame2GrilleDATE3_IMP.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        colReleveTableauTresoFrame2GrilleDATE3_IMP.OptionsColumn.AllowIncrementalSearch = False
        colReleveTableauTresoFrame2GrilleDATE3_IMP.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.True
        colReleveTableauTresoFrame2GrilleDATE3_IMP.OptionsColumn.AllowMove = False
        colReleveTableauTresoFrame2GrilleDATE3_IMP.OptionsColumn.AllowSize = False
        colReleveTableauTresoFrame2GrilleDATE3_IMP.OptionsColumn.FixedWidth = True
        colReleveTableauTresoFrame2GrilleDATE3_IMP.OptionsColumn.ShowCaption = False
        colReleveTableauTresoFrame2GrilleDATE3_IMP.OptionsColumn.ShowInCustomizationForm = False
        '
        'colDATE4_IMP
        '
        colReleveTableauTresoFrame2GrilleDATE4_IMP.Caption = "DATE4_IMP"
        ' DATE4_IMP pairs with DATE4.
        colReleveTableauTresoFrame2GrilleDATE4_IMP.FieldName = "DATE4_IMP"
        colReleveTableauTresoFrame2GrilleDATE4_IMP.Name = "colReleveTableauTresoFrame2GrilleDATE4_IMP"
        colReleveTableauTresoFrame2GrilleDATE4_IMP.OptionsColumn.AllowEdit = False
        colReleveTableauTresoFrame2GrilleDATE4_IMP.OptionsColumn.AllowFocus = False
        colReleveTableauTresoFrame2GrilleDATE4_IMP.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        colReleveTableauTresoFrame2GrilleDATE4_IMP.OptionsColumn.AllowIncrementalSearch = False
        colReleveTableauTresoFrame2GrilleDATE4_IMP.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.True
        colReleveTableauTresoFrame2GrilleDATE4_IMP.OptionsColumn.AllowMove = False
        colReleveTableauTresoFrame2GrilleDATE4_IMP.OptionsColumn.AllowSize = False
        colReleveTableauTresoFrame2GrilleDATE4_IMP.OptionsColumn.FixedWidth = True
        colReleveTableauTresoFrame2GrilleDATE4_IMP.OptionsColumn.ShowCaption = False
        colReleveTableauTresoFrame2GrilleDATE4_IMP.OptionsColumn.ShowInCustomizationForm = False

        '
        'colDATE5_IMP
        '
        colReleveTableauTresoFrame2GrilleDATE5_IMP.Caption = "DATE5_IMP"
        ' DATE5_IMP pairs with DATE5.
        colReleveTableauTresoFrame2GrilleDATE5_IMP.FieldName = "DATE5_IMP"
        colReleveTableauTresoFrame2GrilleDATE5_IMP.Name = "colReleveTableauTresoFrame2GrilleDATE5_IMP"
        colReleveTableauTresoFrame2GrilleDATE5_IMP.OptionsColumn.AllowEdit = False
        colReleveTableauTresoFrame2GrilleDATE5_IMP.OptionsColumn.AllowFocus = False
        colReleveTableauTresoFrame2GrilleDATE5_IMP.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        colReleveTableauTresoFrame2GrilleDATE5_IMP.OptionsColumn.AllowIncrementalSearch = False
        colReleveTableauTresoFrame2GrilleDATE5_IMP.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.True
        colReleveTableauTresoFrame2GrilleDATE5_IMP.OptionsColumn.AllowMove = False
        colReleveTableauTresoFrame2GrilleDATE5_IMP.OptionsColumn.AllowSize = False
        colReleveTableauTresoFrame2GrilleDATE5_IMP.OptionsColumn.FixedWidth = True
        colReleveTableauTresoFrame2GrilleDATE5_IMP.OptionsColumn.ShowCaption = False
        colReleveTableauTresoFrame2GrilleDATE5_IMP.OptionsColumn.ShowInCustomizationForm = False
        '
        'colDATE6_IMP
        '
        colReleveTableauTresoFrame2GrilleDATE6_IMP.Caption = "DATE6_IMP"
        ' DATE6_IMP pairs with DATE6.
        colReleveTableauTresoFrame2GrilleDATE6_IMP.FieldName = "DATE6_IMP"
        colReleveTableauTresoFrame2GrilleDATE6_IMP.Name = "colReleveTableauTresoFrame2GrilleDATE6_IMP"
        colReleveTableauTresoFrame2GrilleDATE6_IMP.OptionsColumn.AllowEdit = False
        colReleveTableauTresoFrame2GrilleDATE6_IMP.OptionsColumn.AllowFocus = False
        colReleveTableauTresoFrame2GrilleDATE6_IMP.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        colReleveTableauTresoFrame2GrilleDATE6_IMP.OptionsColumn.AllowIncrementalSearch = False
        colReleveTableauTresoFrame2GrilleDATE6_IMP.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.True
        colReleveTableauTresoFrame2GrilleDATE6_IMP.OptionsColumn.AllowMove = False
        colReleveTableauTresoFrame2GrilleDATE6_IMP.OptionsColumn.AllowSize = False
        colReleveTableauTresoFrame2GrilleDATE6_IMP.OptionsColumn.FixedWidth = True
        colReleveTableauTresoFrame2GrilleDATE6_IMP.OptionsColumn.ShowCaption = False
        colReleveTableauTresoFrame2GrilleDATE6_IMP.OptionsColumn.ShowInCustomizationForm = False
        '
        'colDATE7_IMP
        '

        colReleveTableauTresoFrame2GrilleDATE7_IMP.Caption = "DATE7_IMP"

        ' DATE7_IMP is the last of the 33 columns configured here.
        colReleveTableauTresoFrame2GrilleDATE7_IMP.FieldName = "DATE7_IMP"
        colReleveTableauTresoFrame2GrilleDATE7_IMP.Name = "colReleveTableauTresoFrame2GrilleDATE7_IMP"
        colReleveTableauTresoFrame2GrilleDATE7_IMP.OptionsColumn.AllowEdit = False
        colReleveTableauTresoFrame2GrilleDATE7_IMP.OptionsColumn.AllowFocus = False
        colReleveTableauTresoFrame2GrilleDATE7_IMP.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        colReleveTableauTresoFrame2GrilleDATE7_IMP.OptionsColumn.AllowIncrementalSearch = False
        colReleveTableauTresoFrame2GrilleDATE7_IMP.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.True
        colReleveTableauTresoFrame2GrilleDATE7_IMP.OptionsColumn.AllowMove = False
        colReleveTableauTresoFrame2GrilleDATE7_IMP.OptionsColumn.AllowSize = False
        colReleveTableauTresoFrame2GrilleDATE7_IMP.OptionsColumn.FixedWidth = True
        colReleveTableauTresoFrame2GrilleDATE7_IMP.OptionsColumn.ShowCaption = False
        colReleveTableauTresoFrame2GrilleDATE7_IMP.OptionsColumn.ShowInCustomizationForm = False

        ' Adding the grid to the panel gives it a Parent. That is what makes the guard at the top
        ' return early on later calls. It is also what lets Dock = Fill size the grid to the
        ' panel.
        gfrmMainForm.kpFrame2_54.Controls.Add(gcFrame2ReleveTableauTreso)

        ' The EndInit calls close the brackets opened by BeginInit. The grid and view apply the
        ' deferred configuration now, after the grid is already parented.
        CType(gcFrame2ReleveTableauTreso, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame2ReleveTableauTreso, System.ComponentModel.ISupportInitialize).EndInit()

        ' Passing True makes the panel run its pending layout immediately, so the docked grid
        ' takes the panel's current size before control returns to the caller.
        gfrmMainForm.kpFrame2_54.ResumeLayout(True)

    End Sub

End Module
