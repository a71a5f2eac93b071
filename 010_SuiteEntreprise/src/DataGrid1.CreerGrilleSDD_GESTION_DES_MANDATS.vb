' Builds the read-only grid that lists SDD mandates and places it in the kpFrame2_SDD9 panel of
' the main form. The single method creates a DevExpress GridControl, its GridView, thirteen
' columns and two image combo box editors. It assigns them to module variables rather than locals,
' so other code can still reach the grid after the call. Every property is set between BeginInit
' and EndInit and between SuspendLayout and ResumeLayout, so the grid settles only once, after the
' whole configuration is in place. gfrmMainForm and its cmsGCFrame2, icGrilles and kpFrame2_SDD9
' members must already exist when it runs, and each call builds new instances and adds another
' grid to the panel.
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Partial Module DataGrid1

#Region "Grille du frame 2 - Page 8 : SDD"

#Region "SDD - Gestion des mandats"

    ''' <summary>
    ''' Creates the components first, then configures them, then attaches the grid to the panel. The
    ''' creation block must come first because later property settings reference objects across
    ''' components, such as ColumnEdit pointing at a repository item and SortInfo pointing at a
    ''' column.
    ''' </summary>
    Public Sub CreerGrilleSDD_GESTION_DES_MANDATS()

        ' DevExpress.XtraGrid.GridControl
        gcFrame2SDDGestionDesMandats = New DevExpress.XtraGrid.GridControl
        ' DevExpress.XtraGrid.Views.Grid.GridView
        gvFrame2SDDGestionDesMandats = New DevExpress.XtraGrid.Views.Grid.GridView
        ' DevExpress.XtraGrid.Columns.GridColumn
        colSDDGestionDesMandatsFrame2GrilleID_MANDAT = New DevExpress.XtraGrid.Columns.GridColumn
        ' The state column and its image combo repository are created next to each other because
        ' the column's ColumnEdit is bound to that editor when it is configured.
        colSDDGestionDesMandatsFrame2GrilleETAT_MANDAT = New DevExpress.XtraGrid.Columns.GridColumn
        ' Repositories
        RIICBSDDGestionDesMandatsFrame2Grille_ETAT_MANDAT = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        ' DevExpress.XtraGrid.Columns.GridColumn
        colSDDGestionDesMandatsFrame2GrilleDEST_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDGestionDesMandatsFrame2GrilleMANDAT_REF = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDGestionDesMandatsFrame2GrilleMANDAT_DATE_SIGN = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDGestionDesMandatsFrame2GrilleMANDAT_TYPE = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDGestionDesMandatsFrame2GrilleDEST_RS = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDGestionDesMandatsFrame2GrilleMIGRATION = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDGestionDesMandatsFrame2GrilleSEQUENCE_MANDAT = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDGestionDesMandatsFrame2GrilleMANDAT_ICS = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDGestionDesMandatsFrame2GrilleMANDAT_DEMAT = New DevExpress.XtraGrid.Columns.GridColumn
        ' Second image combo editor, used only by the MANDAT_DEMAT column through its ColumnEdit.
        RIICBSDDGestionDesMandatsFrame2GrilleMandatDemat = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        colSDDGestionDesMandatsFrame2GrilleDateCreation = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDGestionDesMandatsFrame2GrilleDateDerniereUtilisation = New DevExpress.XtraGrid.Columns.GridColumn

        ' ISupportInitialize.BeginInit defers each component's internal processing until the
        ' matching EndInit. This lets properties that depend on each other, such as MainView,
        ' Columns and SortInfo, be set in any order without intermediate recalculation.
        CType(gcFrame2SDDGestionDesMandats, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2SDDGestionDesMandats, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RIICBSDDGestionDesMandatsFrame2Grille_ETAT_MANDAT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RIICBSDDGestionDesMandatsFrame2GrilleMandatDemat, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Suspends the panel's layout so adding the docked grid does not trigger a relayout before
        ' configuration is finished. It is paired with ResumeLayout(True) at the end of the
        ' method.
        gfrmMainForm.kpFrame2_SDD9.SuspendLayout()

        '
        'gcFrame2SDDGestionDesMandats
        '
        gcFrame2SDDGestionDesMandats.ContextMenuStrip = gfrmMainForm.cmsGCFrame2
        ' With Dock set to Fill, the panel decides the grid's bounds. Location (0,0) and Size
        ' 1014x207 are only initial values that are overridden once layout resumes.
        gcFrame2SDDGestionDesMandats.Dock = System.Windows.Forms.DockStyle.Fill
        gcFrame2SDDGestionDesMandats.Location = New System.Drawing.Point(0, 0)
        ' MainView, the ViewCollection entry and the view's GridControl property all point at the
        ' same pair of objects. Together they make gvFrame2SDDGestionDesMandats the view that
        ' draws this grid.
        gcFrame2SDDGestionDesMandats.MainView = gvFrame2SDDGestionDesMandats
        gcFrame2SDDGestionDesMandats.Margin = New System.Windows.Forms.Padding(0)
        gcFrame2SDDGestionDesMandats.Name = "gcFrame2SDDGestionDesMandats"
        ' Both image combo editors are registered in the grid's repository so the columns whose
        ' ColumnEdit references them can use them. An editor that is not added here is not owned
        ' by this grid.
        gcFrame2SDDGestionDesMandats.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {RIICBSDDGestionDesMandatsFrame2Grille_ETAT_MANDAT, RIICBSDDGestionDesMandatsFrame2GrilleMandatDemat})
        gcFrame2SDDGestionDesMandats.Size = New System.Drawing.Size(1014, 207)
        gcFrame2SDDGestionDesMandats.TabIndex = 6
        gcFrame2SDDGestionDesMandats.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2SDDGestionDesMandats})

        '
        'gvFrame2SDDGestionDesMandats
        '
        gvFrame2SDDGestionDesMandats.BorderStyle = 0
        ' The array order is only the collection order; on-screen order comes from each column's
        ' VisibleIndex. Ten columns get VisibleIndex 0 to 9. ID_MANDAT, DateCreation and
        ' DateDerniereUtilisation never set Visible, so they start hidden but their data still
        ' belongs to the view.
        gvFrame2SDDGestionDesMandats.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colSDDGestionDesMandatsFrame2GrilleID_MANDAT, colSDDGestionDesMandatsFrame2GrilleETAT_MANDAT, colSDDGestionDesMandatsFrame2GrilleDEST_CODE, colSDDGestionDesMandatsFrame2GrilleMANDAT_REF, colSDDGestionDesMandatsFrame2GrilleMANDAT_DATE_SIGN, colSDDGestionDesMandatsFrame2GrilleMANDAT_TYPE, colSDDGestionDesMandatsFrame2GrilleDEST_RS, colSDDGestionDesMandatsFrame2GrilleSEQUENCE_MANDAT, colSDDGestionDesMandatsFrame2GrilleMIGRATION, colSDDGestionDesMandatsFrame2GrilleMANDAT_ICS, colSDDGestionDesMandatsFrame2GrilleMANDAT_DEMAT, colSDDGestionDesMandatsFrame2GrilleDateCreation, colSDDGestionDesMandatsFrame2GrilleDateDerniereUtilisation})
        ' The focus rectangle is drawn around the single focused cell. EnableAppearanceFocusedCell
        ' set to False below keeps that cell from getting its own highlight colours.
        gvFrame2SDDGestionDesMandats.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        gvFrame2SDDGestionDesMandats.GridControl = gcFrame2SDDGestionDesMandats
        gvFrame2SDDGestionDesMandats.Name = "gvFrame2SDDGestionDesMandats"
        ' This text appears only when the view shows its new-item row, and this method does not
        ' turn that row on.
        gvFrame2SDDGestionDesMandats.NewItemRowText = "Aucun élément n'est sélectionné"
        gvFrame2SDDGestionDesMandats.OptionsBehavior.AllowIncrementalSearch = True
        ' Editable False disables editing for the whole view. The per-column AllowEdit False and
        ' ReadOnly settings repeat the same restriction column by column, so editing stays blocked
        ' even if only one of the two levels is changed.
        gvFrame2SDDGestionDesMandats.OptionsBehavior.Editable = False
        gvFrame2SDDGestionDesMandats.OptionsCustomization.AllowFilter = False
        ' DevExpress compares this string with the version stored in a saved layout when that
        ' layout is restored. It should be raised when the column set changes so that older saved
        ' layouts can be told apart.
        gvFrame2SDDGestionDesMandats.OptionsLayout.LayoutVersion = "1"
        gvFrame2SDDGestionDesMandats.OptionsSelection.EnableAppearanceFocusedCell = False
        ' Lets the user select several mandate rows at once. Code that reads the view's selected
        ' rows therefore receives a set of rows rather than only the focused one.
        gvFrame2SDDGestionDesMandats.OptionsSelection.MultiSelect = True
        ' The filter panel is never shown, which matches AllowFilter False above. Users have no
        ' built-in way to filter this grid.
        gvFrame2SDDGestionDesMandats.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        gvFrame2SDDGestionDesMandats.OptionsView.ShowGroupPanel = False
        gvFrame2SDDGestionDesMandats.OptionsView.ShowIndicator = False
        gvFrame2SDDGestionDesMandats.PaintStyleName = "Skin"
        ' Default sort on the mandate state, ascending by value. With the state values "0", "1"
        ' and "2", rows in state "0" come first, then "1", then "2". ETAT_MANDAT keeps the default
        ' value sort mode, so the image shown does not affect this order.
        gvFrame2SDDGestionDesMandats.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colSDDGestionDesMandatsFrame2GrilleETAT_MANDAT, DevExpress.Data.ColumnSortOrder.Ascending)})
        gvFrame2SDDGestionDesMandats.ViewCaption = "Portefeuille"

        '
        'colSDDGestionDesMandatsFrame2GrilleID_MANDAT
        '
        colSDDGestionDesMandatsFrame2GrilleID_MANDAT.Caption = "ID_MANDAT"
        colSDDGestionDesMandatsFrame2GrilleID_MANDAT.FieldName = "ID_MANDAT"
        colSDDGestionDesMandatsFrame2GrilleID_MANDAT.Name = "colSDDGestionDesMandatsFrame2GrilleID_MANDAT"
        colSDDGestionDesMandatsFrame2GrilleID_MANDAT.OptionsColumn.AllowEdit = False
        colSDDGestionDesMandatsFrame2GrilleID_MANDAT.OptionsColumn.AllowFocus = False
        colSDDGestionDesMandatsFrame2GrilleID_MANDAT.OptionsColumn.AllowGroup = DefaultBoolean.False
        colSDDGestionDesMandatsFrame2GrilleID_MANDAT.OptionsColumn.AllowIncrementalSearch = False
        colSDDGestionDesMandatsFrame2GrilleID_MANDAT.OptionsColumn.AllowMerge = DefaultBoolean.False
        colSDDGestionDesMandatsFrame2GrilleID_MANDAT.OptionsColumn.AllowMove = False
        colSDDGestionDesMandatsFrame2GrilleID_MANDAT.OptionsColumn.AllowSize = False
        colSDDGestionDesMandatsFrame2GrilleID_MANDAT.OptionsColumn.FixedWidth = True
        colSDDGestionDesMandatsFrame2GrilleID_MANDAT.OptionsColumn.ReadOnly = True
        colSDDGestionDesMandatsFrame2GrilleID_MANDAT.OptionsColumn.ShowCaption = False
        colSDDGestionDesMandatsFrame2GrilleID_MANDAT.OptionsColumn.ShowInCustomizationForm = False
        ' The identifier column is fully locked down: not visible, no caption, fixed width, no
        ' move or resize, no search, and excluded from the customization form. The user can never
        ' show it, but the ID_MANDAT value stays available to code working with the view's rows.
        colSDDGestionDesMandatsFrame2GrilleID_MANDAT.UnboundType = UnboundColumnType.Integer

        '
        'colSDDGestionDesMandatsFrame2GrilleETAT_MANDAT
        '
        colSDDGestionDesMandatsFrame2GrilleETAT_MANDAT.Caption = "Etat du mandat"
        ' The image combo editor replaces the raw state value with an icon from icGrilles, centred
        ' in the cell by ImageAlignment.
        colSDDGestionDesMandatsFrame2GrilleETAT_MANDAT.ColumnEdit = RIICBSDDGestionDesMandatsFrame2Grille_ETAT_MANDAT
        colSDDGestionDesMandatsFrame2GrilleETAT_MANDAT.FieldName = "ETAT_MANDAT"
        colSDDGestionDesMandatsFrame2GrilleETAT_MANDAT.ImageAlignment = System.Drawing.StringAlignment.Center
        colSDDGestionDesMandatsFrame2GrilleETAT_MANDAT.MinWidth = 100
        colSDDGestionDesMandatsFrame2GrilleETAT_MANDAT.Name = "colSDDGestionDesMandatsFrame2GrilleETAT_MANDAT"
        colSDDGestionDesMandatsFrame2GrilleETAT_MANDAT.OptionsColumn.AllowEdit = False
        ' The user may resize this column, but only down to its MinWidth of 100, which is also its
        ' starting width.
        colSDDGestionDesMandatsFrame2GrilleETAT_MANDAT.OptionsColumn.AllowSize = True
        colSDDGestionDesMandatsFrame2GrilleETAT_MANDAT.UnboundType = UnboundColumnType.String
        colSDDGestionDesMandatsFrame2GrilleETAT_MANDAT.Visible = True
        colSDDGestionDesMandatsFrame2GrilleETAT_MANDAT.VisibleIndex = 0
        colSDDGestionDesMandatsFrame2GrilleETAT_MANDAT.Width = 100

        '
        'RIICBSDDGestionDesMandatsFrame2Grille_ETAT_MANDAT
        '
        RIICBSDDGestionDesMandatsFrame2Grille_ETAT_MANDAT.AutoHeight = False
        RIICBSDDGestionDesMandatsFrame2Grille_ETAT_MANDAT.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ' CycleOnDblClick False, ReadOnly True and ShowDropDown Never together turn this combo
        ' into a pure display of the state icon. A double-click or the combo button cannot change
        ' or list the values.
        RIICBSDDGestionDesMandatsFrame2Grille_ETAT_MANDAT.CycleOnDblClick = False
        RIICBSDDGestionDesMandatsFrame2Grille_ETAT_MANDAT.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        ' Each item is built from a description, a value and an image index. A cell value of "0"
        ' shows icGrilles image 27, "1" shows image 26's neighbour 25, and "2" shows image 26. The
        ' values are strings, so a cell gets an icon only when its value equals one of these
        ' strings.
        RIICBSDDGestionDesMandatsFrame2Grille_ETAT_MANDAT.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("0", "0", 27), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("1", "1", 25), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("2", "2", 26)})
        ' Large and small image lists are the same collection, so the indices 25 to 27 above
        ' always refer to positions in gfrmMainForm.icGrilles.
        RIICBSDDGestionDesMandatsFrame2Grille_ETAT_MANDAT.LargeImages = gfrmMainForm.icGrilles
        RIICBSDDGestionDesMandatsFrame2Grille_ETAT_MANDAT.SmallImages = gfrmMainForm.icGrilles
        RIICBSDDGestionDesMandatsFrame2Grille_ETAT_MANDAT.Name = "RIICBSDDGestionDesMandatsFrame2Grille_ETAT_MANDAT"
        RIICBSDDGestionDesMandatsFrame2Grille_ETAT_MANDAT.ReadOnly = True
        RIICBSDDGestionDesMandatsFrame2Grille_ETAT_MANDAT.ShowDropDown = ShowDropDown.Never
        RIICBSDDGestionDesMandatsFrame2Grille_ETAT_MANDAT.ShowPopupShadow = False
        RIICBSDDGestionDesMandatsFrame2Grille_ETAT_MANDAT.UseCtrlScroll = False

        '
        'colSDDGestionDesMandatsFrame2GrilleDEST_CODE
        '
        colSDDGestionDesMandatsFrame2GrilleDEST_CODE.AppearanceCell.Options.UseTextOptions = True
        ' UseTextOptions must be True for the HAlignment below to take effect. Near aligns the
        ' destination code to the start of the cell.
        colSDDGestionDesMandatsFrame2GrilleDEST_CODE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colSDDGestionDesMandatsFrame2GrilleDEST_CODE.Caption = "Code destinataire"
        colSDDGestionDesMandatsFrame2GrilleDEST_CODE.FieldName = "DEST_CODE"
        colSDDGestionDesMandatsFrame2GrilleDEST_CODE.MinWidth = 110
        colSDDGestionDesMandatsFrame2GrilleDEST_CODE.Name = "colSDDGestionDesMandatsFrame2GrilleDEST_CODE"
        colSDDGestionDesMandatsFrame2GrilleDEST_CODE.OptionsColumn.AllowEdit = False
        colSDDGestionDesMandatsFrame2GrilleDEST_CODE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSDDGestionDesMandatsFrame2GrilleDEST_CODE.Visible = True
        colSDDGestionDesMandatsFrame2GrilleDEST_CODE.VisibleIndex = 2
        ' Width 111 is one pixel above MinWidth 110. The same one-pixel pattern is used for
        ' MANDAT_REF, MANDAT_DATE_SIGN, MANDAT_TYPE and DEST_RS.
        colSDDGestionDesMandatsFrame2GrilleDEST_CODE.Width = 111

        '
        'colSDDGestionDesMandatsFrame2GrilleMANDAT_REF
        '
        colSDDGestionDesMandatsFrame2GrilleMANDAT_REF.Caption = "Référence du mandat"
        colSDDGestionDesMandatsFrame2GrilleMANDAT_REF.FieldName = "MANDAT_REF"
        colSDDGestionDesMandatsFrame2GrilleMANDAT_REF.MinWidth = 130
        colSDDGestionDesMandatsFrame2GrilleMANDAT_REF.Name = "colSDDGestionDesMandatsFrame2GrilleMANDAT_REF"
        colSDDGestionDesMandatsFrame2GrilleMANDAT_REF.OptionsColumn.AllowEdit = False
        colSDDGestionDesMandatsFrame2GrilleMANDAT_REF.UnboundType = UnboundColumnType.String
        colSDDGestionDesMandatsFrame2GrilleMANDAT_REF.Visible = True
        colSDDGestionDesMandatsFrame2GrilleMANDAT_REF.VisibleIndex = 4
        colSDDGestionDesMandatsFrame2GrilleMANDAT_REF.Width = 131

        '
        'colSDDGestionDesMandatsFrame2GrilleMANDAT_DATE_SIGN
        '
        colSDDGestionDesMandatsFrame2GrilleMANDAT_DATE_SIGN.Caption = "Date de signature"
        colSDDGestionDesMandatsFrame2GrilleMANDAT_DATE_SIGN.FieldName = "MANDAT_DATE_SIGN"
        colSDDGestionDesMandatsFrame2GrilleMANDAT_DATE_SIGN.MinWidth = 111
        colSDDGestionDesMandatsFrame2GrilleMANDAT_DATE_SIGN.Name = "colSDDGestionDesMandatsFrame2GrilleMANDAT_DATE_SIGN"
        colSDDGestionDesMandatsFrame2GrilleMANDAT_DATE_SIGN.OptionsColumn.AllowEdit = False
        colSDDGestionDesMandatsFrame2GrilleMANDAT_DATE_SIGN.OptionsColumn.AllowGroup = DefaultBoolean.False
        colSDDGestionDesMandatsFrame2GrilleMANDAT_DATE_SIGN.OptionsColumn.AllowMerge = DefaultBoolean.False
        ' Only the signature date, type and recipient name columns also block grouping and cell
        ' merging. Other visible columns keep the view's defaults for these options.
        colSDDGestionDesMandatsFrame2GrilleMANDAT_DATE_SIGN.OptionsColumn.ReadOnly = True
        colSDDGestionDesMandatsFrame2GrilleMANDAT_DATE_SIGN.UnboundType = UnboundColumnType.DateTime
        colSDDGestionDesMandatsFrame2GrilleMANDAT_DATE_SIGN.Visible = True
        colSDDGestionDesMandatsFrame2GrilleMANDAT_DATE_SIGN.VisibleIndex = 5
        colSDDGestionDesMandatsFrame2GrilleMANDAT_DATE_SIGN.Width = 112

        '
        'colSDDGestionDesMandatsFrame2GrilleMANDAT_TYPE
        '
        colSDDGestionDesMandatsFrame2GrilleMANDAT_TYPE.Caption = "Type du mandat"
        colSDDGestionDesMandatsFrame2GrilleMANDAT_TYPE.FieldName = "MANDAT_TYPE"
        colSDDGestionDesMandatsFrame2GrilleMANDAT_TYPE.MinWidth = 103
        colSDDGestionDesMandatsFrame2GrilleMANDAT_TYPE.Name = "colSDDGestionDesMandatsFrame2GrilleMANDAT_TYPE"
        colSDDGestionDesMandatsFrame2GrilleMANDAT_TYPE.OptionsColumn.AllowEdit = False
        colSDDGestionDesMandatsFrame2GrilleMANDAT_TYPE.OptionsColumn.AllowGroup = DefaultBoolean.False
        colSDDGestionDesMandatsFrame2GrilleMANDAT_TYPE.OptionsColumn.AllowMerge = DefaultBoolean.False
        colSDDGestionDesMandatsFrame2GrilleMANDAT_TYPE.OptionsColumn.ReadOnly = True
        colSDDGestionDesMandatsFrame2GrilleMANDAT_TYPE.UnboundType = UnboundColumnType.String
        colSDDGestionDesMandatsFrame2GrilleMANDAT_TYPE.Visible = True
        colSDDGestionDesMandatsFrame2GrilleMANDAT_TYPE.VisibleIndex = 6
        colSDDGestionDesMandatsFrame2GrilleMANDAT_TYPE.Width = 104

        '
        'colSDDGestionDesMandatsFrame2GrilleDEST_RS
        '
        colSDDGestionDesMandatsFrame2GrilleDEST_RS.Caption = "Nom destinataire"
        colSDDGestionDesMandatsFrame2GrilleDEST_RS.FieldName = "DEST_RS"
        colSDDGestionDesMandatsFrame2GrilleDEST_RS.MinWidth = 140
        colSDDGestionDesMandatsFrame2GrilleDEST_RS.Name = "colSDDGestionDesMandatsFrame2GrilleDEST_RS"
        colSDDGestionDesMandatsFrame2GrilleDEST_RS.OptionsColumn.AllowEdit = False
        colSDDGestionDesMandatsFrame2GrilleDEST_RS.OptionsColumn.AllowGroup = DefaultBoolean.False
        colSDDGestionDesMandatsFrame2GrilleDEST_RS.OptionsColumn.AllowMerge = DefaultBoolean.False
        colSDDGestionDesMandatsFrame2GrilleDEST_RS.OptionsColumn.ReadOnly = True
        ' The recipient name column is kept out of the customization form, so while it is visible
        ' the user cannot hide it through that form.
        colSDDGestionDesMandatsFrame2GrilleDEST_RS.OptionsColumn.ShowInCustomizationForm = False
        colSDDGestionDesMandatsFrame2GrilleDEST_RS.UnboundType = UnboundColumnType.String
        colSDDGestionDesMandatsFrame2GrilleDEST_RS.Visible = True
        colSDDGestionDesMandatsFrame2GrilleDEST_RS.VisibleIndex = 3
        colSDDGestionDesMandatsFrame2GrilleDEST_RS.Width = 141

        '
        'colSDDGestionDesMandatsFrame2GrilleMIGRATION
        '
        colSDDGestionDesMandatsFrame2GrilleMIGRATION.Caption = "Issu d'un AVP"
        ' The variable and Name say MIGRATION, but the column reads field ISSU_AVP and is
        ' captioned "Issu d'un AVP". Code that looks the column up by field name must use
        ' ISSU_AVP.
        colSDDGestionDesMandatsFrame2GrilleMIGRATION.FieldName = "ISSU_AVP"
        colSDDGestionDesMandatsFrame2GrilleMIGRATION.MinWidth = 80
        colSDDGestionDesMandatsFrame2GrilleMIGRATION.Name = "colSDDGestionDesMandatsFrame2GrilleMIGRATION"
        colSDDGestionDesMandatsFrame2GrilleMIGRATION.Visible = True
        colSDDGestionDesMandatsFrame2GrilleMIGRATION.VisibleIndex = 7
        colSDDGestionDesMandatsFrame2GrilleMIGRATION.Width = 80

        '
        'colSDDGestionDesMandatsFrame2GrilleSEQUENCE_MANDAT
        '
        colSDDGestionDesMandatsFrame2GrilleSEQUENCE_MANDAT.Caption = "Etat"
        ' Captioned "Etat" but bound to SDD_SEQUENCE_MANDAT. It is a different column from
        ' ETAT_MANDAT, whose caption is "Etat du mandat".
        colSDDGestionDesMandatsFrame2GrilleSEQUENCE_MANDAT.FieldName = "SDD_SEQUENCE_MANDAT"
        colSDDGestionDesMandatsFrame2GrilleSEQUENCE_MANDAT.MinWidth = 80
        colSDDGestionDesMandatsFrame2GrilleSEQUENCE_MANDAT.Name = "colSDDGestionDesMandatsFrame2GrilleSEQUENCE_MANDAT"
        colSDDGestionDesMandatsFrame2GrilleSEQUENCE_MANDAT.Visible = True
        colSDDGestionDesMandatsFrame2GrilleSEQUENCE_MANDAT.VisibleIndex = 8
        colSDDGestionDesMandatsFrame2GrilleSEQUENCE_MANDAT.Width = 80

        '
        'colSDDGestionDesMandatsFrame2GrilleMANDAT_ICS
        '
        colSDDGestionDesMandatsFrame2GrilleMANDAT_ICS.Caption = "ICS"
        ' No MinWidth is set here, so unlike the columns before it, the ICS column has no lower
        ' limit when resized.
        colSDDGestionDesMandatsFrame2GrilleMANDAT_ICS.FieldName = "MANDAT_ICS"
        colSDDGestionDesMandatsFrame2GrilleMANDAT_ICS.Name = "colSDDGestionDesMandatsFrame2GrilleMANDAT_ICS"
        colSDDGestionDesMandatsFrame2GrilleMANDAT_ICS.Visible = True
        colSDDGestionDesMandatsFrame2GrilleMANDAT_ICS.VisibleIndex = 9
        colSDDGestionDesMandatsFrame2GrilleMANDAT_ICS.Width = 163

        '
        'colSDDGestionDesMandatsFrame2GrilleMANDAT_DEMAT
        '
        colSDDGestionDesMandatsFrame2GrilleMANDAT_DEMAT.Caption = "Mdt. Demat."
        colSDDGestionDesMandatsFrame2GrilleMANDAT_DEMAT.ColumnEdit = RIICBSDDGestionDesMandatsFrame2GrilleMandatDemat
        ' Bound to field DEMAT. The editor items below use integer values 0 and 1, which matches
        ' the Integer UnboundType declared for this column.
        colSDDGestionDesMandatsFrame2GrilleMANDAT_DEMAT.FieldName = "DEMAT"
        colSDDGestionDesMandatsFrame2GrilleMANDAT_DEMAT.ImageAlignment = System.Drawing.StringAlignment.Center
        colSDDGestionDesMandatsFrame2GrilleMANDAT_DEMAT.Name = "colSDDGestionDesMandatsFrame2GrilleMANDAT_DEMAT"
        colSDDGestionDesMandatsFrame2GrilleMANDAT_DEMAT.OptionsColumn.AllowEdit = False
        ' Sorting on this column compares the text shown in the cell rather than the underlying
        ' integer value.
        colSDDGestionDesMandatsFrame2GrilleMANDAT_DEMAT.SortMode = DevExpress.XtraGrid.ColumnSortMode.DisplayText
        colSDDGestionDesMandatsFrame2GrilleMANDAT_DEMAT.UnboundType = UnboundColumnType.Integer
        colSDDGestionDesMandatsFrame2GrilleMANDAT_DEMAT.Visible = True
        ' VisibleIndex 1 places this column right after the state column, even though it comes
        ' eleventh in the Columns array.
        colSDDGestionDesMandatsFrame2GrilleMANDAT_DEMAT.VisibleIndex = 1
        colSDDGestionDesMandatsFrame2GrilleMANDAT_DEMAT.Width = 67

        '
        'RIICBSDDGestionDesMandatsFrame2GrilleMandatDemat
        '
        RIICBSDDGestionDesMandatsFrame2GrilleMandatDemat.AutoHeight = False
        RIICBSDDGestionDesMandatsFrame2GrilleMandatDemat.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ' Value 0 maps to image index -1, which shows no image. Value 1 maps to image 0 of
        ' icGrilles. So only rows whose DEMAT equals 1 show an icon.
        RIICBSDDGestionDesMandatsFrame2GrilleMandatDemat.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 0, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 1, 0)})
        RIICBSDDGestionDesMandatsFrame2GrilleMandatDemat.LargeImages = gfrmMainForm.icGrilles
        RIICBSDDGestionDesMandatsFrame2GrilleMandatDemat.SmallImages = gfrmMainForm.icGrilles
        ' GlyphAlignment centres the icon inside the editor. The column's ImageAlignment set above
        ' centres it within the cell.
        RIICBSDDGestionDesMandatsFrame2GrilleMandatDemat.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        RIICBSDDGestionDesMandatsFrame2GrilleMandatDemat.Name = "RIICBSDDGestionDesMandatsFrame2GrilleMandatDemat"

        '
        'colSDDGestionDesMandatsFrame2GrilleDateCreation
        '
        colSDDGestionDesMandatsFrame2GrilleDateCreation.Caption = "Date de création"
        ' Shows day, month and two-digit year, then 24-hour time with seconds. Because the column
        ' never sets Visible, this format applies only once the column is shown through
        ' customization.
        colSDDGestionDesMandatsFrame2GrilleDateCreation.DisplayFormat.FormatString = "dd/MM/yy HH:mm:ss"
        colSDDGestionDesMandatsFrame2GrilleDateCreation.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colSDDGestionDesMandatsFrame2GrilleDateCreation.FieldName = "DATE_CREATION"
        colSDDGestionDesMandatsFrame2GrilleDateCreation.Name = "colSDDGestionDesMandatsFrame2GrilleDateCreation"
        colSDDGestionDesMandatsFrame2GrilleDateCreation.OptionsColumn.AllowEdit = False
        ' The auto-filter is disabled here, and ShowFilterPanelMode and AllowFilter already block
        ' filtering at view level.
        colSDDGestionDesMandatsFrame2GrilleDateCreation.OptionsFilter.AllowAutoFilter = False
        colSDDGestionDesMandatsFrame2GrilleDateCreation.UnboundType = UnboundColumnType.DateTime

        '
        'colSDDGestionDesMandatsFrame2GrilleDateDerniereUtilisation
        '
        colSDDGestionDesMandatsFrame2GrilleDateDerniereUtilisation.Caption = "Date dernière utilisation"
        ' Last-use dates show only day, month and two-digit year, with no time part, unlike the
        ' creation date column.
        colSDDGestionDesMandatsFrame2GrilleDateDerniereUtilisation.DisplayFormat.FormatString = "dd/MM/yy"
        colSDDGestionDesMandatsFrame2GrilleDateDerniereUtilisation.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colSDDGestionDesMandatsFrame2GrilleDateDerniereUtilisation.FieldName = "MANDAT_LAST_DATE_USE"
        colSDDGestionDesMandatsFrame2GrilleDateDerniereUtilisation.Name = "colSDDGestionDesMandatsFrame2GrilleDateDerniereUtilisation"
        ' This column sets no UnboundType and no Visible or VisibleIndex, so it starts hidden and
        ' takes the type of its MANDAT_LAST_DATE_USE data.
        colSDDGestionDesMandatsFrame2GrilleDateDerniereUtilisation.OptionsColumn.AllowEdit = False

        ' The grid is added to the panel while layout is still suspended, so Dock Fill is applied
        ' once, against the panel's size, when layout resumes.
        gfrmMainForm.kpFrame2_SDD9.Controls.Add(gcFrame2SDDGestionDesMandats)

        ' EndInit is called in the same order as BeginInit. Once initialization ends, the view
        ' processes its columns, sort info and repository links together.
        CType(gcFrame2SDDGestionDesMandats, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame2SDDGestionDesMandats, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RIICBSDDGestionDesMandatsFrame2Grille_ETAT_MANDAT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RIICBSDDGestionDesMandatsFrame2GrilleMandatDemat, System.ComponentModel.ISupportInitialize).EndInit()

        ' Passing True performs the pending layout immediately, so the docked grid fills
        ' kpFrame2_SDD9 as soon as the method returns.
        gfrmMainForm.kpFrame2_SDD9.ResumeLayout(True)

    End Sub

#End Region

#End Region

End Module
