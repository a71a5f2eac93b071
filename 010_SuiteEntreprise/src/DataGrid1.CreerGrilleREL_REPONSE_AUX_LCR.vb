' Builds a read-only DevExpress grid at runtime and docks it in the panel kpFrame2_57 of the main
' form. It creates one GridControl, one GridView and 21 columns, then wires them together and
' configures them. Eight columns are shown and thirteen stay hidden, and one hidden column still
' sets the default sort order. All objects are stored in module-level fields, which is how other
' code in the module reaches this grid. The steps must run in this order: create every object,
' open the init and layout brackets, set the properties, add the control to the panel, then close
' the brackets.
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Repository
Imports DevExpress.Data
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors

Partial Module DataGrid1

#Region " CreerGrilleREL_REPONSE_AUX_LCR "
    ''' <summary>
    ''' Each call builds new objects and adds another control to the panel, so the module fields end
    ''' up pointing at the newest grid. The panel and the context menu must already exist on
    ''' General.gfrmMainForm, because both are used without a null check.
    ''' </summary>
    Public Sub CreerGrilleREL_REPONSE_AUX_LCR()

        ' The control and its view are created before anything is configured, because each one is
        ' assigned to the other (MainView and GridControl) further down.
        gcFrame2ReleveReponsesAuxLcrEnAttente = New DevExpress.XtraGrid.GridControl()
        gvFrame2ReleveReponsesAuxLcrEnAttente = New DevExpress.XtraGrid.Views.Grid.GridView()
        ' Every column is created first, because the view's column list and its sort list both
        ' refer to these fields before the per-column settings are applied.
        colReleveReponsesAuxLcrFrame2GrilleID_RELEVE_LCR = New DevExpress.XtraGrid.Columns.GridColumn()
        colReleveReponsesAuxLcrFrame2GrilleDOS_CODE = New DevExpress.XtraGrid.Columns.GridColumn()
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DATE_EXTRAIT = New DevExpress.XtraGrid.Columns.GridColumn()
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DATE_LIMITE = New DevExpress.XtraGrid.Columns.GridColumn()
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_NB_ECRITURES = New DevExpress.XtraGrid.Columns.GridColumn()
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DEVISE = New DevExpress.XtraGrid.Columns.GridColumn()
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_ID_REMISE = New DevExpress.XtraGrid.Columns.GridColumn()
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_NUM_RELEVE = New DevExpress.XtraGrid.Columns.GridColumn()
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CB_TIRE = New DevExpress.XtraGrid.Columns.GridColumn()
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CG_TIRE = New DevExpress.XtraGrid.Columns.GridColumn()
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_COMPTE_TIRE = New DevExpress.XtraGrid.Columns.GridColumn()
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CLERIB_TIRE = New DevExpress.XtraGrid.Columns.GridColumn()
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CODE_CENTRE = New DevExpress.XtraGrid.Columns.GridColumn()
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CODE_CHEF_FILE = New DevExpress.XtraGrid.Columns.GridColumn()
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_NOM_TIRE = New DevExpress.XtraGrid.Columns.GridColumn()
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DATE_VALEUR = New DevExpress.XtraGrid.Columns.GridColumn()
        colReleveReponsesAuxLcrFrame2GrilleRIBIBAN = New DevExpress.XtraGrid.Columns.GridColumn()
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_MONTANT_ACC = New DevExpress.XtraGrid.Columns.GridColumn()
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_MONTANT_REFUS = New DevExpress.XtraGrid.Columns.GridColumn()
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_MONTANT_INITIAL = New DevExpress.XtraGrid.Columns.GridColumn()
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DATE_REMISE = New DevExpress.XtraGrid.Columns.GridColumn()

        ' BeginInit on the control and on the view tells DevExpress to hold back its internal
        ' updates while dozens of properties change. Each call is matched by an EndInit after the
        ' control is added to the panel, and an unmatched pair would leave the grid in its
        ' initialising state.
        CType(gcFrame2ReleveReponsesAuxLcrEnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2ReleveReponsesAuxLcrEnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Suspends layout on the host panel so the docking below is worked out once, when
        ' ResumeLayout runs at the end.
        General.gfrmMainForm.kpFrame2_57.SuspendLayout()
        '
        'gcFrame2ReleveReponsesAuxLcrEnAttente
        '
        gcFrame2ReleveReponsesAuxLcrEnAttente.ContextMenuStrip = General.gfrmMainForm.cmsGCFrame2
        ' With Dock set to Fill, the panel decides the real bounds. The Location and Size set next
        ' only matter as a starting point and for the column-width total noted on the visible
        ' columns.
        gcFrame2ReleveReponsesAuxLcrEnAttente.Dock = System.Windows.Forms.DockStyle.Fill
        gcFrame2ReleveReponsesAuxLcrEnAttente.Location = New System.Drawing.Point(0, 0)
        ' The view is made the main view and is also added to ViewCollection. The control only
        ' paints and owns a view that is registered both ways.
        gcFrame2ReleveReponsesAuxLcrEnAttente.MainView = gvFrame2ReleveReponsesAuxLcrEnAttente
        gcFrame2ReleveReponsesAuxLcrEnAttente.Margin = New System.Windows.Forms.Padding(0)
        ' The Name strings match the field names. DevExpress uses names to match columns when a
        ' saved layout is restored, so renaming a column can make older saved layouts lose its
        ' settings.
        gcFrame2ReleveReponsesAuxLcrEnAttente.Name = "gcFrame2ReleveReponsesAuxLcrEnAttente"
        ' The width of 1048 equals the sum of the eight visible column widths
        ' (105+70+79+159+96+182+202+155), so at design width every visible column gets exactly its
        ' stated width.
        gcFrame2ReleveReponsesAuxLcrEnAttente.Size = New System.Drawing.Size(1048, 265)
        gcFrame2ReleveReponsesAuxLcrEnAttente.TabIndex = 5
        gcFrame2ReleveReponsesAuxLcrEnAttente.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2ReleveReponsesAuxLcrEnAttente})
        '
        'gvFrame2ReleveReponsesAuxLcrEnAttente
        '
        gvFrame2ReleveReponsesAuxLcrEnAttente.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The order in this list decides each column's position in the Columns collection. On
        ' screen, the order comes from VisibleIndex, which is set only on the eight visible
        ' columns.
        gvFrame2ReleveReponsesAuxLcrEnAttente.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colReleveReponsesAuxLcrFrame2GrilleID_RELEVE_LCR, colReleveReponsesAuxLcrFrame2GrilleDOS_CODE, colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DATE_EXTRAIT, colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DATE_LIMITE, colReleveReponsesAuxLcrFrame2GrilleREL_LCR_NB_ECRITURES, colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DEVISE, colReleveReponsesAuxLcrFrame2GrilleREL_LCR_ID_REMISE, colReleveReponsesAuxLcrFrame2GrilleREL_LCR_NUM_RELEVE, colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CB_TIRE, colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CG_TIRE, colReleveReponsesAuxLcrFrame2GrilleREL_LCR_COMPTE_TIRE, colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CLERIB_TIRE, colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CODE_CENTRE, colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CODE_CHEF_FILE, colReleveReponsesAuxLcrFrame2GrilleREL_LCR_NOM_TIRE, colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DATE_VALEUR, colReleveReponsesAuxLcrFrame2GrilleRIBIBAN, colReleveReponsesAuxLcrFrame2GrilleREL_LCR_MONTANT_ACC, colReleveReponsesAuxLcrFrame2GrilleREL_LCR_MONTANT_REFUS, colReleveReponsesAuxLcrFrame2GrilleREL_LCR_MONTANT_INITIAL, colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DATE_REMISE})
        ' The focus frame is drawn around the whole row. Together with turning off the
        ' focused-cell appearance below, the grid behaves as a row selector rather than a cell
        ' editor.
        gvFrame2ReleveReponsesAuxLcrEnAttente.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        gvFrame2ReleveReponsesAuxLcrEnAttente.GridControl = gcFrame2ReleveReponsesAuxLcrEnAttente
        gvFrame2ReleveReponsesAuxLcrEnAttente.Name = "gvFrame2ReleveReponsesAuxLcrEnAttente"
        ' This text appears in the new-item row only when that row is displayed. This method
        ' leaves the row's position at its default.
        gvFrame2ReleveReponsesAuxLcrEnAttente.NewItemRowText = "Aucun élément n'est sélectionné"
        ' Incremental search is on for the view but turned off on every hidden column. Typing
        ' therefore searches only the visible columns, and only those columns can take focus.
        gvFrame2ReleveReponsesAuxLcrEnAttente.OptionsBehavior.AllowIncrementalSearch = True
        ' The view is not editable, and each column also sets AllowEdit to False. Both flags must
        ' be changed before a cell can be edited.
        gvFrame2ReleveReponsesAuxLcrEnAttente.OptionsBehavior.Editable = False
        ' The layout version is stored with any saved layout. When a layout saved under a
        ' different version string is restored, the view raises its layout-upgrade handling.
        gvFrame2ReleveReponsesAuxLcrEnAttente.OptionsLayout.LayoutVersion = "1"
        gvFrame2ReleveReponsesAuxLcrEnAttente.OptionsSelection.EnableAppearanceFocusedCell = False
        ' Several rows can be selected at once. Code acting on the user's choice has to read the
        ' selected rows rather than only the focused row.
        gvFrame2ReleveReponsesAuxLcrEnAttente.OptionsSelection.MultiSelect = True
        ' The group panel, the row indicator and filtering are all hidden or disabled. The hidden
        ' columns also forbid grouping on their own.
        gvFrame2ReleveReponsesAuxLcrEnAttente.OptionsView.ShowGroupPanel = False
        gvFrame2ReleveReponsesAuxLcrEnAttente.OptionsView.ShowIndicator = False
        gvFrame2ReleveReponsesAuxLcrEnAttente.OptionsCustomization.AllowFilter = False
        ' The "Skin" paint style makes the view follow the application's active DevExpress skin.
        gvFrame2ReleveReponsesAuxLcrEnAttente.PaintStyleName = "Skin"
        ' Rows are sorted first by REL_LCR_DATE_VALEUR descending, then by REL_LCR_NUM_RELEVE
        ' ascending. Two rows with the same value date are ordered by relevé number, so 3 comes
        ' before 7, and a row with a later value date comes above both. The first key is a hidden
        ' column, so the column must stay in the view's Columns for this sort to work.
        gvFrame2ReleveReponsesAuxLcrEnAttente.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DATE_VALEUR, DevExpress.Data.ColumnSortOrder.Descending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colReleveReponsesAuxLcrFrame2GrilleREL_LCR_NUM_RELEVE, DevExpress.Data.ColumnSortOrder.Ascending)})
        ' The caption is only drawn when the view's caption option is on, and this method leaves
        ' that option at its default.
        gvFrame2ReleveReponsesAuxLcrEnAttente.ViewCaption = "Portefeuille"
        '
        'colReleveReponsesAuxLcrFrame2GrilleID_RELEVE_LCR
        '
        colReleveReponsesAuxLcrFrame2GrilleID_RELEVE_LCR.Caption = "ID_RELEVE_LCR"
        ' FieldName must match the data-source field exactly. A mismatch leaves the column empty
        ' and does not raise an error.
        colReleveReponsesAuxLcrFrame2GrilleID_RELEVE_LCR.FieldName = "ID_RELEVE_LCR"
        colReleveReponsesAuxLcrFrame2GrilleID_RELEVE_LCR.Name = "colReleveReponsesAuxLcrFrame2GrilleID_RELEVE_LCR"
        colReleveReponsesAuxLcrFrame2GrilleID_RELEVE_LCR.OptionsColumn.AllowEdit = False
        colReleveReponsesAuxLcrFrame2GrilleID_RELEVE_LCR.OptionsColumn.AllowFocus = False
        colReleveReponsesAuxLcrFrame2GrilleID_RELEVE_LCR.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colReleveReponsesAuxLcrFrame2GrilleID_RELEVE_LCR.OptionsColumn.AllowIncrementalSearch = False
        colReleveReponsesAuxLcrFrame2GrilleID_RELEVE_LCR.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colReleveReponsesAuxLcrFrame2GrilleID_RELEVE_LCR.OptionsColumn.AllowMove = False
        colReleveReponsesAuxLcrFrame2GrilleID_RELEVE_LCR.OptionsColumn.AllowSize = False
        colReleveReponsesAuxLcrFrame2GrilleID_RELEVE_LCR.OptionsColumn.FixedWidth = True
        ' Focus, grouping, merging, moving, resizing and search are all disabled, so the hidden
        ' column cannot be reached by keyboard or mouse even if it were shown later.
        colReleveReponsesAuxLcrFrame2GrilleID_RELEVE_LCR.OptionsColumn.ReadOnly = True
        colReleveReponsesAuxLcrFrame2GrilleID_RELEVE_LCR.OptionsColumn.ShowCaption = False
        colReleveReponsesAuxLcrFrame2GrilleID_RELEVE_LCR.OptionsColumn.ShowInCustomizationForm = False
        ' The unbound type is set to String here. Other hidden columns either set their own type
        ' or leave it unset.
        colReleveReponsesAuxLcrFrame2GrilleID_RELEVE_LCR.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colReleveReponsesAuxLcrFrame2GrilleDOS_CODE
        '
        colReleveReponsesAuxLcrFrame2GrilleDOS_CODE.Caption = "DOS_CODE"
        colReleveReponsesAuxLcrFrame2GrilleDOS_CODE.FieldName = "DOS_CODE"
        colReleveReponsesAuxLcrFrame2GrilleDOS_CODE.Name = "colReleveReponsesAuxLcrFrame2GrilleDOS_CODE"
        colReleveReponsesAuxLcrFrame2GrilleDOS_CODE.OptionsColumn.AllowEdit = False
        colReleveReponsesAuxLcrFrame2GrilleDOS_CODE.OptionsColumn.AllowFocus = False
        colReleveReponsesAuxLcrFrame2GrilleDOS_CODE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colReleveReponsesAuxLcrFrame2GrilleDOS_CODE.OptionsColumn.AllowIncrementalSearch = False
        colReleveReponsesAuxLcrFrame2GrilleDOS_CODE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colReleveReponsesAuxLcrFrame2GrilleDOS_CODE.OptionsColumn.AllowMove = False
        colReleveReponsesAuxLcrFrame2GrilleDOS_CODE.OptionsColumn.AllowSize = False
        colReleveReponsesAuxLcrFrame2GrilleDOS_CODE.OptionsColumn.FixedWidth = True
        colReleveReponsesAuxLcrFrame2GrilleDOS_CODE.OptionsColumn.ReadOnly = True
        colReleveReponsesAuxLcrFrame2GrilleDOS_CODE.OptionsColumn.ShowCaption = False
        colReleveReponsesAuxLcrFrame2GrilleDOS_CODE.OptionsColumn.ShowInCustomizationForm = False
        '
        'colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DATE_EXTRAIT
        '
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DATE_EXTRAIT.Caption = "REL_LCR_DATE_EXTRAIT"
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DATE_EXTRAIT.FieldName = "REL_LCR_DATE_EXTRAIT"
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DATE_EXTRAIT.Name = "colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DATE_EXTRAIT"
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DATE_EXTRAIT.OptionsColumn.AllowEdit = False
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DATE_EXTRAIT.OptionsColumn.AllowFocus = False
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DATE_EXTRAIT.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DATE_EXTRAIT.OptionsColumn.AllowIncrementalSearch = False
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DATE_EXTRAIT.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DATE_EXTRAIT.OptionsColumn.AllowMove = False
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DATE_EXTRAIT.OptionsColumn.AllowSize = False
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DATE_EXTRAIT.OptionsColumn.FixedWidth = True
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DATE_EXTRAIT.OptionsColumn.ReadOnly = True
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DATE_EXTRAIT.OptionsColumn.ShowCaption = False
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DATE_EXTRAIT.OptionsColumn.ShowInCustomizationForm = False
        ' Declared as DateTime, matching the other date columns, so any comparison or sort on it
        ' works on dates rather than text.
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DATE_EXTRAIT.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        '
        'colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DATE_LIMITE
        '
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DATE_LIMITE.Caption = "Date limite"
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DATE_LIMITE.DisplayFormat.FormatString = "d"
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DATE_LIMITE.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DATE_LIMITE.FieldName = "REL_LCR_DATE_LIMITE"
        ' MinWidth limits how far the column can shrink when the grid stretches columns to fit a
        ' narrower panel.
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DATE_LIMITE.MinWidth = 75
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DATE_LIMITE.Name = "colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DATE_LIMITE"
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DATE_LIMITE.OptionsColumn.AllowEdit = False
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DATE_LIMITE.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DATE_LIMITE.Visible = True
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DATE_LIMITE.VisibleIndex = 4
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DATE_LIMITE.Width = 96
        '
        'colReleveReponsesAuxLcrFrame2GrilleREL_LCR_NB_ECRITURES
        '
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_NB_ECRITURES.Caption = "Nb d'effet"
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_NB_ECRITURES.FieldName = "REL_LCR_NB_ECRITURES"
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_NB_ECRITURES.MinWidth = 75
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_NB_ECRITURES.Name = "colReleveReponsesAuxLcrFrame2GrilleREL_LCR_NB_ECRITURES"
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_NB_ECRITURES.OptionsColumn.AllowEdit = False
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_NB_ECRITURES.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_NB_ECRITURES.Visible = True
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_NB_ECRITURES.VisibleIndex = 2
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_NB_ECRITURES.Width = 79
        '
        'colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DEVISE
        '
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DEVISE.Caption = "REL_LCR_DEVISE"
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DEVISE.FieldName = "REL_LCR_DEVISE"
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DEVISE.Name = "colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DEVISE"
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DEVISE.OptionsColumn.AllowEdit = False
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DEVISE.OptionsColumn.AllowFocus = False
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DEVISE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DEVISE.OptionsColumn.AllowIncrementalSearch = False
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DEVISE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DEVISE.OptionsColumn.AllowMove = False
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DEVISE.OptionsColumn.AllowSize = False
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DEVISE.OptionsColumn.FixedWidth = True
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DEVISE.OptionsColumn.ReadOnly = True
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DEVISE.OptionsColumn.ShowCaption = False
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DEVISE.OptionsColumn.ShowInCustomizationForm = False
        '
        'colReleveReponsesAuxLcrFrame2GrilleREL_LCR_ID_REMISE
        '
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_ID_REMISE.Caption = "REL_LCR_ID_REMISE"
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_ID_REMISE.FieldName = "REL_LCR_ID_REMISE"
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_ID_REMISE.Name = "colReleveReponsesAuxLcrFrame2GrilleREL_LCR_ID_REMISE"
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_ID_REMISE.OptionsColumn.AllowEdit = False
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_ID_REMISE.OptionsColumn.AllowFocus = False
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_ID_REMISE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_ID_REMISE.OptionsColumn.AllowIncrementalSearch = False
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_ID_REMISE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_ID_REMISE.OptionsColumn.AllowMove = False
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_ID_REMISE.OptionsColumn.AllowSize = False
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_ID_REMISE.OptionsColumn.FixedWidth = True
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_ID_REMISE.OptionsColumn.ReadOnly = True
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_ID_REMISE.OptionsColumn.ShowCaption = False
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_ID_REMISE.OptionsColumn.ShowInCustomizationForm = False
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_ID_REMISE.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        '
        'colReleveReponsesAuxLcrFrame2GrilleREL_LCR_NUM_RELEVE
        '
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_NUM_RELEVE.Caption = "N° relevé"
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_NUM_RELEVE.FieldName = "REL_LCR_NUM_RELEVE"
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_NUM_RELEVE.MinWidth = 70
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_NUM_RELEVE.Name = "colReleveReponsesAuxLcrFrame2GrilleREL_LCR_NUM_RELEVE"
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_NUM_RELEVE.OptionsColumn.AllowEdit = False
        ' Declared as String, so values sorted on this column are compared as text.
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_NUM_RELEVE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_NUM_RELEVE.Visible = True
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_NUM_RELEVE.VisibleIndex = 1
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_NUM_RELEVE.Width = 70
        '
        'colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CB_TIRE
        '
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CB_TIRE.Caption = "REL_LCR_CB_TIRE"
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CB_TIRE.FieldName = "REL_LCR_CB_TIRE"
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CB_TIRE.Name = "colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CB_TIRE"
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CB_TIRE.OptionsColumn.AllowEdit = False
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CB_TIRE.OptionsColumn.AllowFocus = False
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CB_TIRE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CB_TIRE.OptionsColumn.AllowIncrementalSearch = False
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CB_TIRE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CB_TIRE.OptionsColumn.AllowMove = False
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CB_TIRE.OptionsColumn.AllowSize = False
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CB_TIRE.OptionsColumn.FixedWidth = True
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CB_TIRE.OptionsColumn.ReadOnly = True
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CB_TIRE.OptionsColumn.ShowCaption = False
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CB_TIRE.OptionsColumn.ShowInCustomizationForm = False
        '
        'colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CG_TIRE
        '
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CG_TIRE.Caption = "REL_LCR_CG_TIRE"
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CG_TIRE.FieldName = "REL_LCR_CG_TIRE"
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CG_TIRE.Name = "colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CG_TIRE"
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CG_TIRE.OptionsColumn.AllowEdit = False
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CG_TIRE.OptionsColumn.AllowFocus = False
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CG_TIRE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CG_TIRE.OptionsColumn.AllowIncrementalSearch = False
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CG_TIRE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CG_TIRE.OptionsColumn.AllowMove = False
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CG_TIRE.OptionsColumn.AllowSize = False
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CG_TIRE.OptionsColumn.FixedWidth = True
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CG_TIRE.OptionsColumn.ReadOnly = True
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CG_TIRE.OptionsColumn.ShowCaption = False
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CG_TIRE.OptionsColumn.ShowInCustomizationForm = False
        '
        'colReleveReponsesAuxLcrFrame2GrilleREL_LCR_COMPTE_TIRE
        '
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_COMPTE_TIRE.Caption = "REL_LCR_COMPTE_TIRE"
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_COMPTE_TIRE.FieldName = "REL_LCR_COMPTE_TIRE"
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_COMPTE_TIRE.Name = "colReleveReponsesAuxLcrFrame2GrilleREL_LCR_COMPTE_TIRE"
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_COMPTE_TIRE.OptionsColumn.AllowEdit = False
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_COMPTE_TIRE.OptionsColumn.AllowFocus = False
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_COMPTE_TIRE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_COMPTE_TIRE.OptionsColumn.AllowIncrementalSearch = False
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_COMPTE_TIRE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_COMPTE_TIRE.OptionsColumn.AllowMove = False
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_COMPTE_TIRE.OptionsColumn.AllowSize = False
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_COMPTE_TIRE.OptionsColumn.FixedWidth = True
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_COMPTE_TIRE.OptionsColumn.ReadOnly = True
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_COMPTE_TIRE.OptionsColumn.ShowCaption = False
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_COMPTE_TIRE.OptionsColumn.ShowInCustomizationForm = False
        '
        'colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CLERIB_TIRE
        '
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CLERIB_TIRE.Caption = "REL_LCR_CLERIB_TIRE"
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CLERIB_TIRE.FieldName = "REL_LCR_CLERIB_TIRE"
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CLERIB_TIRE.Name = "colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CLERIB_TIRE"
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CLERIB_TIRE.OptionsColumn.AllowEdit = False
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CLERIB_TIRE.OptionsColumn.AllowFocus = False
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CLERIB_TIRE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CLERIB_TIRE.OptionsColumn.AllowIncrementalSearch = False
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CLERIB_TIRE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CLERIB_TIRE.OptionsColumn.AllowMove = False
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CLERIB_TIRE.OptionsColumn.AllowSize = False
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CLERIB_TIRE.OptionsColumn.FixedWidth = True
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CLERIB_TIRE.OptionsColumn.ReadOnly = True
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CLERIB_TIRE.OptionsColumn.ShowCaption = False
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CLERIB_TIRE.OptionsColumn.ShowInCustomizationForm = False
        '
        'colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CODE_CENTRE
        '
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CODE_CENTRE.Caption = "REL_LCR_CODE_CENTRE"
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CODE_CENTRE.FieldName = "REL_LCR_CODE_CENTRE"
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CODE_CENTRE.Name = "colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CODE_CENTRE"
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CODE_CENTRE.OptionsColumn.AllowEdit = False
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CODE_CENTRE.OptionsColumn.AllowFocus = False
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CODE_CENTRE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CODE_CENTRE.OptionsColumn.AllowIncrementalSearch = False
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CODE_CENTRE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CODE_CENTRE.OptionsColumn.AllowMove = False
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CODE_CENTRE.OptionsColumn.AllowSize = False
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CODE_CENTRE.OptionsColumn.FixedWidth = True
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CODE_CENTRE.OptionsColumn.ReadOnly = True
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CODE_CENTRE.OptionsColumn.ShowCaption = False
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CODE_CENTRE.OptionsColumn.ShowInCustomizationForm = False
        '
        'colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CODE_CHEF_FILE
        '
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CODE_CHEF_FILE.Caption = "REL_LCR_CODE_CHEF_FILE"
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CODE_CHEF_FILE.FieldName = "REL_LCR_CODE_CHEF_FILE"
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CODE_CHEF_FILE.Name = "colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CODE_CHEF_FILE"
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CODE_CHEF_FILE.OptionsColumn.AllowEdit = False
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CODE_CHEF_FILE.OptionsColumn.AllowFocus = False
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CODE_CHEF_FILE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CODE_CHEF_FILE.OptionsColumn.AllowIncrementalSearch = False
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CODE_CHEF_FILE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CODE_CHEF_FILE.OptionsColumn.AllowMove = False
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CODE_CHEF_FILE.OptionsColumn.AllowSize = False
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CODE_CHEF_FILE.OptionsColumn.FixedWidth = True
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CODE_CHEF_FILE.OptionsColumn.ReadOnly = True
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CODE_CHEF_FILE.OptionsColumn.ShowCaption = False
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CODE_CHEF_FILE.OptionsColumn.ShowInCustomizationForm = False
        '
        'colReleveReponsesAuxLcrFrame2GrilleREL_LCR_NOM_TIRE
        '
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_NOM_TIRE.Caption = "REL_LCR_NOM_TIRE"
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_NOM_TIRE.FieldName = "REL_LCR_NOM_TIRE"
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_NOM_TIRE.Name = "colReleveReponsesAuxLcrFrame2GrilleREL_LCR_NOM_TIRE"
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_NOM_TIRE.OptionsColumn.AllowEdit = False
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_NOM_TIRE.OptionsColumn.AllowFocus = False
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_NOM_TIRE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_NOM_TIRE.OptionsColumn.AllowIncrementalSearch = False
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_NOM_TIRE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_NOM_TIRE.OptionsColumn.AllowMove = False
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_NOM_TIRE.OptionsColumn.AllowSize = False
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_NOM_TIRE.OptionsColumn.FixedWidth = True
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_NOM_TIRE.OptionsColumn.ReadOnly = True
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_NOM_TIRE.OptionsColumn.ShowCaption = False
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_NOM_TIRE.OptionsColumn.ShowInCustomizationForm = False
        '
        'colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DATE_VALEUR
        '
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DATE_VALEUR.Caption = "REL_LCR_DATE_VALEUR"
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DATE_VALEUR.FieldName = "REL_LCR_DATE_VALEUR"
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DATE_VALEUR.Name = "colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DATE_VALEUR"
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DATE_VALEUR.OptionsColumn.AllowEdit = False
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DATE_VALEUR.OptionsColumn.AllowFocus = False
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DATE_VALEUR.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DATE_VALEUR.OptionsColumn.AllowIncrementalSearch = False
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DATE_VALEUR.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DATE_VALEUR.OptionsColumn.AllowMove = False
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DATE_VALEUR.OptionsColumn.AllowSize = False
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DATE_VALEUR.OptionsColumn.FixedWidth = True
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DATE_VALEUR.OptionsColumn.ReadOnly = True
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DATE_VALEUR.OptionsColumn.ShowCaption = False
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DATE_VALEUR.OptionsColumn.ShowInCustomizationForm = False
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DATE_VALEUR.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        ' The width is set but has no effect while the column is hidden and cannot be resized.
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DATE_VALEUR.Width = 132
        '
        'colReleveReponsesAuxLcrFrame2GrilleRIBIBAN
        '
        colReleveReponsesAuxLcrFrame2GrilleRIBIBAN.Caption = "Compte"
        colReleveReponsesAuxLcrFrame2GrilleRIBIBAN.FieldName = "RIB"
        colReleveReponsesAuxLcrFrame2GrilleRIBIBAN.MinWidth = 65
        colReleveReponsesAuxLcrFrame2GrilleRIBIBAN.Name = "colReleveReponsesAuxLcrFrame2GrilleRIBIBAN"
        colReleveReponsesAuxLcrFrame2GrilleRIBIBAN.OptionsColumn.AllowEdit = False
        colReleveReponsesAuxLcrFrame2GrilleRIBIBAN.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colReleveReponsesAuxLcrFrame2GrilleRIBIBAN.Visible = True
        colReleveReponsesAuxLcrFrame2GrilleRIBIBAN.VisibleIndex = 3
        colReleveReponsesAuxLcrFrame2GrilleRIBIBAN.Width = 159
        '
        'colReleveReponsesAuxLcrFrame2GrilleREL_LCR_MONTANT_ACC
        '
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_MONTANT_ACC.AppearanceCell.Options.UseTextOptions = True
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_MONTANT_ACC.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_MONTANT_ACC.AppearanceHeader.Options.UseTextOptions = True
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_MONTANT_ACC.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_MONTANT_ACC.Caption = "Montant accepté (EUR)"
        ' The "n" format uses the current culture's group separator and decimal digits. For
        ' example, 1234.5 shows as 1 234,50 under a French culture.
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_MONTANT_ACC.DisplayFormat.FormatString = "n"
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_MONTANT_ACC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_MONTANT_ACC.FieldName = "REL_LCR_MONTANT_ACC"
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_MONTANT_ACC.MinWidth = 140
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_MONTANT_ACC.Name = "colReleveReponsesAuxLcrFrame2GrilleREL_LCR_MONTANT_ACC"
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_MONTANT_ACC.OptionsColumn.AllowEdit = False
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_MONTANT_ACC.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_MONTANT_ACC.Visible = True
        ' Visible in sixth position. This is the widest visible column here.
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_MONTANT_ACC.VisibleIndex = 5
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_MONTANT_ACC.Width = 182
        '
        'colReleveReponsesAuxLcrFrame2GrilleREL_LCR_MONTANT_REFUS
        '
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_MONTANT_REFUS.AppearanceCell.Options.UseTextOptions = True
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_MONTANT_REFUS.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_MONTANT_REFUS.AppearanceHeader.Options.UseTextOptions = True
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_MONTANT_REFUS.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_MONTANT_REFUS.Caption = "Montant refusé (EUR)"
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_MONTANT_REFUS.DisplayFormat.FormatString = "n"
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_MONTANT_REFUS.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_MONTANT_REFUS.FieldName = "REL_LCR_MONTANT_REFUS"
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_MONTANT_REFUS.MinWidth = 130
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_MONTANT_REFUS.Name = "colReleveReponsesAuxLcrFrame2GrilleREL_LCR_MONTANT_REFUS"
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_MONTANT_REFUS.OptionsColumn.AllowEdit = False
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_MONTANT_REFUS.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_MONTANT_REFUS.Visible = True
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_MONTANT_REFUS.VisibleIndex = 6
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_MONTANT_REFUS.Width = 202
        '
        'colReleveReponsesAuxLcrFrame2GrilleREL_LCR_MONTANT_INITIAL
        '
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_MONTANT_INITIAL.AppearanceCell.Options.UseTextOptions = True
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_MONTANT_INITIAL.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_MONTANT_INITIAL.AppearanceHeader.Options.UseTextOptions = True
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_MONTANT_INITIAL.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_MONTANT_INITIAL.Caption = "Montant à payer (EUR)"
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_MONTANT_INITIAL.DisplayFormat.FormatString = "n"
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_MONTANT_INITIAL.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_MONTANT_INITIAL.FieldName = "REL_LCR_MONTANT_INITIAL"
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_MONTANT_INITIAL.MinWidth = 140
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_MONTANT_INITIAL.Name = "colReleveReponsesAuxLcrFrame2GrilleREL_LCR_MONTANT_INITIAL"
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_MONTANT_INITIAL.OptionsColumn.AllowEdit = False
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_MONTANT_INITIAL.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_MONTANT_INITIAL.Visible = True
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_MONTANT_INITIAL.VisibleIndex = 7
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_MONTANT_INITIAL.Width = 155
        '
        'colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DATE_REMISE
        '
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DATE_REMISE.Caption = "Date de création"
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DATE_REMISE.DisplayFormat.FormatString = "d"
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DATE_REMISE.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DATE_REMISE.FieldName = "REL_LCR_DATE_REMISE"
        ' MinWidth equals Width, so this column keeps its 105 pixels when the grid narrows, while
        ' the others shrink.
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DATE_REMISE.MinWidth = 105
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DATE_REMISE.Name = "colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DATE_REMISE"
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DATE_REMISE.OptionsColumn.AllowEdit = False
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DATE_REMISE.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DATE_REMISE.Visible = True
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DATE_REMISE.VisibleIndex = 0
        colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DATE_REMISE.Width = 105
        '
        'kpFrame2_57
        '
        General.gfrmMainForm.kpFrame2_57.Controls.Add(gcFrame2ReleveReponsesAuxLcrEnAttente)
        ' EndInit runs on the control and then on the view, mirroring the earlier BeginInit calls.
        ' This applies the settings that were held back.
        CType(gcFrame2ReleveReponsesAuxLcrEnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame2ReleveReponsesAuxLcrEnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) forces an immediate layout pass, so the Fill docking sizes the grid
        ' to the panel at once.
        General.gfrmMainForm.kpFrame2_57.ResumeLayout(True)

    End Sub
#End Region

End Module
