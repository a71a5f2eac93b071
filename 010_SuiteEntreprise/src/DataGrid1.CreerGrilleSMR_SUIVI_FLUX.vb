' Builds the read-only grid that lists records with their state, recipient code, amount, date,
' reference, reason and amount paid, and docks it inside the main form's kpFrame2_SMR7 panel.
' CreerGrilleSMR_SUIVI_FLUX creates a grid control, its single GridView, the column objects and
' two image combo repository items, and stores each one in a module-level field so that other code
' in the module can reach them. Every property is set between BeginInit and EndInit calls and
' inside the panel's SuspendLayout/ResumeLayout pair, so the grid applies the whole configuration
' in one pass. The main form must already exist and hold kpFrame2_SMR7, cmsGCFrame2 and icGrilles
' before the method runs.
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Docking
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Partial Module DataGrid1

    ''' <summary>
    ''' The grid's only view, which holds the column layout, sort order and behaviour options;
    ''' WithEvents lets handlers attach to it through Handles clauses.
    ''' </summary>
    Friend WithEvents gvFrame2SMR_SuiviFlux As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colSMR_SuiviFluxFrame2GrilleDRE_NUM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMR_SuiviFluxFrame2GrillePAYE As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Shared image combo that draws an icon for state codes "0" to "5"; both the state column and
    ''' the paid column use it, so the two columns share one code-to-image mapping.
    ''' </summary>
    Friend WithEvents RIICBSMR_SuiviFluxFrame2Grille_ETAT_MANDAT As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents colSMR_SuiviFluxFrame2GrilleDEST_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMR_SuiviFluxFrame2GrilleDATE_DEMANDEE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMR_SuiviFluxFrame2GrilleDRE_MONTANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMR_SuiviFluxFrame2GrilleDRE_MONTANT_PAYE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMR_SuiviFluxFrame2GrilleREFERENCE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMR_SuiviFluxFrame2GrilleMOTIF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RIICBSMR_SuiviFluxFrame2GrilleMandatDemat As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents colSMR_SuiviFluxFrame2GrilleETAT_DRE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMR_SuiviFluxFrame2GrilleETAT_DRE_TXT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRHistoriqueFrame2GrilleCODE_OPE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRHistoriqueFrame2GrilleREDRE_ICQX As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Each call creates new instances, points the module fields at them and adds another grid to
    ''' the panel, so fields always refer to the most recently built grid.
    ''' </summary>
    Public Sub CreerGrilleSMR_SUIVI_FLUX()
        gcFrame2SMR_SuiviFlux = New DevExpress.XtraGrid.GridControl()
        gvFrame2SMR_SuiviFlux = New DevExpress.XtraGrid.Views.Grid.GridView()
        colSMR_SuiviFluxFrame2GrilleDRE_NUM = New DevExpress.XtraGrid.Columns.GridColumn()
        colSMR_SuiviFluxFrame2GrilleETAT_DRE = New DevExpress.XtraGrid.Columns.GridColumn()
        RIICBSMR_SuiviFluxFrame2Grille_ETAT_MANDAT = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        colSMR_SuiviFluxFrame2GrillePAYE = New DevExpress.XtraGrid.Columns.GridColumn()
        colSMR_SuiviFluxFrame2GrilleDEST_CODE = New DevExpress.XtraGrid.Columns.GridColumn()
        colSMR_SuiviFluxFrame2GrilleDATE_DEMANDEE = New DevExpress.XtraGrid.Columns.GridColumn()
        colSMR_SuiviFluxFrame2GrilleDRE_MONTANT = New DevExpress.XtraGrid.Columns.GridColumn()
        colSMR_SuiviFluxFrame2GrilleDRE_MONTANT_PAYE = New DevExpress.XtraGrid.Columns.GridColumn()
        colSMR_SuiviFluxFrame2GrilleREFERENCE = New DevExpress.XtraGrid.Columns.GridColumn()
        colSMR_SuiviFluxFrame2GrilleMOTIF = New DevExpress.XtraGrid.Columns.GridColumn()
        RIICBSMR_SuiviFluxFrame2GrilleMandatDemat = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        colSMR_SuiviFluxFrame2GrilleETAT_DRE_TXT = New DevExpress.XtraGrid.Columns.GridColumn()
        ' BeginInit defers the grid's internal updates until the matching EndInit calls, so the
        ' many property assignments below are applied together and not one at a time.
        CType(gcFrame2SMR_SuiviFlux, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2SMR_SuiviFlux, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RIICBSMR_SuiviFluxFrame2Grille_ETAT_MANDAT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RIICBSMR_SuiviFluxFrame2GrilleMandatDemat, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Suspending the host panel's layout stops it from re-laying out while the grid is
        ' configured and added; ResumeLayout(True) at the end performs the pending layout once.
        gfrmMainForm.kpFrame2_SMR7.SuspendLayout()
        '
        'gcFrame2SMR_SuiviFlux
        '
        gcFrame2SMR_SuiviFlux.ContextMenuStrip = gfrmMainForm.cmsGCFrame2
        ' With Fill docking the grid takes the whole client area of the panel, so the Location and
        ' Size set below only hold until the panel lays it out.
        gcFrame2SMR_SuiviFlux.Dock = System.Windows.Forms.DockStyle.Fill
        gcFrame2SMR_SuiviFlux.Location = New System.Drawing.Point(0, 0)
        gcFrame2SMR_SuiviFlux.MainView = gvFrame2SMR_SuiviFlux
        gcFrame2SMR_SuiviFlux.Margin = New System.Windows.Forms.Padding(0)
        gcFrame2SMR_SuiviFlux.Name = "gcFrame2SMR_SuiviFlux"
        ' Registering both repository items with the grid makes them available to the view's
        ' columns as editors.
        gcFrame2SMR_SuiviFlux.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {RIICBSMR_SuiviFluxFrame2Grille_ETAT_MANDAT, RIICBSMR_SuiviFluxFrame2GrilleMandatDemat})
        gcFrame2SMR_SuiviFlux.Size = New System.Drawing.Size(1014, 207)
        gcFrame2SMR_SuiviFlux.TabIndex = 6
        gcFrame2SMR_SuiviFlux.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2SMR_SuiviFlux})
        '
        'gvFrame2SMR_SuiviFlux
        '
        gvFrame2SMR_SuiviFlux.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The array order only sets the column collection order; the on-screen order comes from
        ' each column's VisibleIndex, and DRE_NUM is added without ever being made visible.
        gvFrame2SMR_SuiviFlux.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colSMR_SuiviFluxFrame2GrilleDRE_NUM, colSMR_SuiviFluxFrame2GrilleETAT_DRE, colSMR_SuiviFluxFrame2GrilleETAT_DRE_TXT, colSMR_SuiviFluxFrame2GrillePAYE, colSMR_SuiviFluxFrame2GrilleDEST_CODE, colSMR_SuiviFluxFrame2GrilleDATE_DEMANDEE, colSMR_SuiviFluxFrame2GrilleDRE_MONTANT, colSMR_SuiviFluxFrame2GrilleDRE_MONTANT_PAYE, colSMR_SuiviFluxFrame2GrilleREFERENCE, colSMR_SuiviFluxFrame2GrilleMOTIF})
        gvFrame2SMR_SuiviFlux.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        gvFrame2SMR_SuiviFlux.GridControl = gcFrame2SMR_SuiviFlux
        gvFrame2SMR_SuiviFlux.Name = "gvFrame2SMR_SuiviFlux"
        ' Text meant for the grid's new item row, which this view never shows.
        gvFrame2SMR_SuiviFlux.NewItemRowText = "Aucun élément n'est sélectionné"
        ' Lets the user type to jump to a matching cell in the focused column; DRE_NUM turns this
        ' off for itself.
        gvFrame2SMR_SuiviFlux.OptionsBehavior.AllowIncrementalSearch = True
        ' Makes the whole view read-only, which already blocks editing in every column whatever
        ' each column's own AllowEdit says.
        gvFrame2SMR_SuiviFlux.OptionsBehavior.Editable = False
        gvFrame2SMR_SuiviFlux.OptionsCustomization.AllowFilter = False
        ' Layout version compared with the version stored in a saved layout when that layout is
        ' restored, so changing it marks older saved layouts as out of date.
        gvFrame2SMR_SuiviFlux.OptionsLayout.LayoutVersion = "1"
        gvFrame2SMR_SuiviFlux.OptionsSelection.EnableAppearanceFocusedCell = False
        ' Several rows can be selected at once, so code reading the selection must handle more
        ' than one row.
        gvFrame2SMR_SuiviFlux.OptionsSelection.MultiSelect = True
        gvFrame2SMR_SuiviFlux.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        gvFrame2SMR_SuiviFlux.OptionsView.ShowGroupPanel = False
        gvFrame2SMR_SuiviFlux.OptionsView.ShowIndicator = False
        gvFrame2SMR_SuiviFlux.PaintStyleName = "Skin"
        ' Rows are sorted ascending by the column captioned "Date", whose data field is
        ' DRE_EXECUTION, so the oldest execution date shows first.
        gvFrame2SMR_SuiviFlux.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colSMR_SuiviFluxFrame2GrilleDATE_DEMANDEE, DevExpress.Data.ColumnSortOrder.Ascending)})
        gvFrame2SMR_SuiviFlux.ViewCaption = "Portefeuille"
        '
        'colSMR_SuiviFluxFrame2GrilleDRE_NUM
        '
        colSMR_SuiviFluxFrame2GrilleDRE_NUM.Caption = "DRE_NUM"
        colSMR_SuiviFluxFrame2GrilleDRE_NUM.FieldName = "DRE_NUM"
        colSMR_SuiviFluxFrame2GrilleDRE_NUM.Name = "colSMR_SuiviFluxFrame2GrilleDRE_NUM"
        colSMR_SuiviFluxFrame2GrilleDRE_NUM.OptionsColumn.AllowEdit = False
        colSMR_SuiviFluxFrame2GrilleDRE_NUM.OptionsColumn.AllowFocus = False
        colSMR_SuiviFluxFrame2GrilleDRE_NUM.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSMR_SuiviFluxFrame2GrilleDRE_NUM.OptionsColumn.AllowIncrementalSearch = False
        colSMR_SuiviFluxFrame2GrilleDRE_NUM.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSMR_SuiviFluxFrame2GrilleDRE_NUM.OptionsColumn.AllowMove = False
        colSMR_SuiviFluxFrame2GrilleDRE_NUM.OptionsColumn.AllowSize = False
        colSMR_SuiviFluxFrame2GrilleDRE_NUM.OptionsColumn.FixedWidth = True
        colSMR_SuiviFluxFrame2GrilleDRE_NUM.OptionsColumn.ReadOnly = True
        ' With no caption, no moving and no entry in the customization form, the user has no way
        ' to bring this column into view.
        colSMR_SuiviFluxFrame2GrilleDRE_NUM.OptionsColumn.ShowCaption = False
        colSMR_SuiviFluxFrame2GrilleDRE_NUM.OptionsColumn.ShowInCustomizationForm = False
        ' Declares the value type the column holds, here Integer, while every other typed column
        ' below declares String.
        colSMR_SuiviFluxFrame2GrilleDRE_NUM.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        '
        'colSMR_SuiviFluxFrame2GrilleETAT_DRE
        '
        colSMR_SuiviFluxFrame2GrilleETAT_DRE.Caption = "Etat"
        ' The cell shows the image of the combo item whose value equals the cell value; a value
        ' such as "3" draws image 33 from icGrilles, and a value matching no item draws none of
        ' these images.
        colSMR_SuiviFluxFrame2GrilleETAT_DRE.ColumnEdit = RIICBSMR_SuiviFluxFrame2Grille_ETAT_MANDAT
        colSMR_SuiviFluxFrame2GrilleETAT_DRE.FieldName = "ETAT_DRE"
        colSMR_SuiviFluxFrame2GrilleETAT_DRE.ImageAlignment = System.Drawing.StringAlignment.Center
        colSMR_SuiviFluxFrame2GrilleETAT_DRE.MinWidth = 100
        colSMR_SuiviFluxFrame2GrilleETAT_DRE.Name = "colSMR_SuiviFluxFrame2GrilleETAT_DRE"
        colSMR_SuiviFluxFrame2GrilleETAT_DRE.OptionsColumn.AllowEdit = False
        colSMR_SuiviFluxFrame2GrilleETAT_DRE.OptionsColumn.AllowSize = True
        colSMR_SuiviFluxFrame2GrilleETAT_DRE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSMR_SuiviFluxFrame2GrilleETAT_DRE.Visible = True
        ' Column order on screen follows ascending VisibleIndex: Etat (0), Commentaire (1), Code
        ' destinataire (2), Montant (3), Date (5), Référence (7), Motif (8), Payé (9), Montant
        ' Payé (10).
        colSMR_SuiviFluxFrame2GrilleETAT_DRE.VisibleIndex = 0
        colSMR_SuiviFluxFrame2GrilleETAT_DRE.Width = 104
        '
        'RIICBSMR_SuiviFluxFrame2Grille_ETAT_MANDAT
        '
        RIICBSMR_SuiviFluxFrame2Grille_ETAT_MANDAT.AutoHeight = False
        ' The predefined combo button is the editor's dropdown button; with the dropdown disabled
        ' below, the editor acts only as an icon display.
        RIICBSMR_SuiviFluxFrame2Grille_ETAT_MANDAT.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        RIICBSMR_SuiviFluxFrame2Grille_ETAT_MANDAT.CycleOnDblClick = False
        RIICBSMR_SuiviFluxFrame2Grille_ETAT_MANDAT.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        ' Each item pairs a description, a value and an image index into icGrilles. Values are
        ' strings, so a cell must hold a string such as "2" to match, and it then draws image 32.
        RIICBSMR_SuiviFluxFrame2Grille_ETAT_MANDAT.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("0", "0", 26), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("1", "1", 27), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("2", "2", 32), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("3", "3", 33), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("4", "4", 34), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("5", "5", 35)})
        ' The image indices above point into the main form's icGrilles list, so reordering that
        ' list changes the icons shown here.
        RIICBSMR_SuiviFluxFrame2Grille_ETAT_MANDAT.LargeImages = gfrmMainForm.icGrilles
        RIICBSMR_SuiviFluxFrame2Grille_ETAT_MANDAT.Name = "RIICBSMR_SuiviFluxFrame2Grille_ETAT_MANDAT"
        RIICBSMR_SuiviFluxFrame2Grille_ETAT_MANDAT.ReadOnly = True
        ' Read-only with no dropdown and no Ctrl+scroll, so the user can never change a state code
        ' through this editor.
        RIICBSMR_SuiviFluxFrame2Grille_ETAT_MANDAT.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        RIICBSMR_SuiviFluxFrame2Grille_ETAT_MANDAT.ShowPopupShadow = False
        RIICBSMR_SuiviFluxFrame2Grille_ETAT_MANDAT.UseCtrlScroll = False
        '
        'colSMR_SuiviFluxFrame2GrillePAYE
        '
        colSMR_SuiviFluxFrame2GrillePAYE.Caption = "Payé"
        ' Reuses the state editor, so paid values are matched against the same "0" to "5" codes
        ' and images as the state column.
        colSMR_SuiviFluxFrame2GrillePAYE.ColumnEdit = RIICBSMR_SuiviFluxFrame2Grille_ETAT_MANDAT
        colSMR_SuiviFluxFrame2GrillePAYE.FieldName = "PAYE"
        colSMR_SuiviFluxFrame2GrillePAYE.ImageAlignment = System.Drawing.StringAlignment.Center
        ' Later assignments override this one: MinWidth ends at 50, and with MaxWidth 50 and
        ' AllowSize False the column stays exactly 50 pixels wide.
        colSMR_SuiviFluxFrame2GrillePAYE.MinWidth = 100
        colSMR_SuiviFluxFrame2GrillePAYE.Name = "colSMR_SuiviFluxFrame2GrillePAYE"
        colSMR_SuiviFluxFrame2GrillePAYE.OptionsColumn.AllowEdit = False
        colSMR_SuiviFluxFrame2GrillePAYE.OptionsColumn.AllowSize = False
        colSMR_SuiviFluxFrame2GrillePAYE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSMR_SuiviFluxFrame2GrillePAYE.Visible = True
        colSMR_SuiviFluxFrame2GrillePAYE.VisibleIndex = 9
        colSMR_SuiviFluxFrame2GrillePAYE.MaxWidth = 50
        colSMR_SuiviFluxFrame2GrillePAYE.MinWidth = 50
        colSMR_SuiviFluxFrame2GrillePAYE.Width = 50
        '
        'colSMR_SuiviFluxFrame2GrilleDEST_CODE
        '
        colSMR_SuiviFluxFrame2GrilleDEST_CODE.AppearanceCell.Options.UseTextOptions = True
        ' UseTextOptions must be True for the near (left) alignment set below to take effect over
        ' the default cell appearance.
        colSMR_SuiviFluxFrame2GrilleDEST_CODE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colSMR_SuiviFluxFrame2GrilleDEST_CODE.Caption = "Code destinataire"
        colSMR_SuiviFluxFrame2GrilleDEST_CODE.FieldName = "DEST_CODE"
        colSMR_SuiviFluxFrame2GrilleDEST_CODE.MinWidth = 110
        colSMR_SuiviFluxFrame2GrilleDEST_CODE.Name = "colSMR_SuiviFluxFrame2GrilleDEST_CODE"
        colSMR_SuiviFluxFrame2GrilleDEST_CODE.OptionsColumn.AllowEdit = False
        colSMR_SuiviFluxFrame2GrilleDEST_CODE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSMR_SuiviFluxFrame2GrilleDEST_CODE.Visible = True
        colSMR_SuiviFluxFrame2GrilleDEST_CODE.VisibleIndex = 2
        colSMR_SuiviFluxFrame2GrilleDEST_CODE.Width = 110
        '
        'colSMR_SuiviFluxFrame2GrilleDATE_DEMANDEE
        '
        colSMR_SuiviFluxFrame2GrilleDATE_DEMANDEE.Caption = "Date"
        ' The caption reads "Date" and the field name says requested date, but the column binds to
        ' DRE_EXECUTION, and that field drives the grid's default sort.
        colSMR_SuiviFluxFrame2GrilleDATE_DEMANDEE.FieldName = "DRE_EXECUTION"
        colSMR_SuiviFluxFrame2GrilleDATE_DEMANDEE.MinWidth = 130
        colSMR_SuiviFluxFrame2GrilleDATE_DEMANDEE.Name = "colSMR_SuiviFluxFrame2GrilleDATE_DEMANDEE"
        colSMR_SuiviFluxFrame2GrilleDATE_DEMANDEE.OptionsColumn.AllowEdit = False
        colSMR_SuiviFluxFrame2GrilleDATE_DEMANDEE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSMR_SuiviFluxFrame2GrilleDATE_DEMANDEE.Visible = True
        colSMR_SuiviFluxFrame2GrilleDATE_DEMANDEE.VisibleIndex = 5
        colSMR_SuiviFluxFrame2GrilleDATE_DEMANDEE.Width = 130
        '
        'colSMR_SuiviFluxFrame2GrilleDRE_MONTANT
        '
        colSMR_SuiviFluxFrame2GrilleDRE_MONTANT.Caption = "Montant"
        colSMR_SuiviFluxFrame2GrilleDRE_MONTANT.FieldName = "DRE_MONTANT"
        colSMR_SuiviFluxFrame2GrilleDRE_MONTANT.MinWidth = 103
        colSMR_SuiviFluxFrame2GrilleDRE_MONTANT.Name = "colSMR_SuiviFluxFrame2GrilleDRE_MONTANT"
        ' The "n" format prints numbers with group separators and two decimals in the current
        ' culture, for example 1234.5 shows as 1 234,50 under French settings.
        colSMR_SuiviFluxFrame2GrilleDRE_MONTANT.DisplayFormat.FormatString = "n"
        colSMR_SuiviFluxFrame2GrilleDRE_MONTANT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colSMR_SuiviFluxFrame2GrilleDRE_MONTANT.OptionsColumn.AllowEdit = False
        colSMR_SuiviFluxFrame2GrilleDRE_MONTANT.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSMR_SuiviFluxFrame2GrilleDRE_MONTANT.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSMR_SuiviFluxFrame2GrilleDRE_MONTANT.OptionsColumn.ReadOnly = True
        colSMR_SuiviFluxFrame2GrilleDRE_MONTANT.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSMR_SuiviFluxFrame2GrilleDRE_MONTANT.Visible = True
        colSMR_SuiviFluxFrame2GrilleDRE_MONTANT.VisibleIndex = 3
        colSMR_SuiviFluxFrame2GrilleDRE_MONTANT.Width = 103
        '
        'colSMR_SuiviFluxFrame2GrilleDRE_MONTANT_PAYE
        '
        colSMR_SuiviFluxFrame2GrilleDRE_MONTANT_PAYE.Caption = "Montant Payé"
        ' The data field is MONTANT_PAYE, not the DRE_MONTANT_PAYE that the variable name
        ' suggests.
        colSMR_SuiviFluxFrame2GrilleDRE_MONTANT_PAYE.FieldName = "MONTANT_PAYE"
        colSMR_SuiviFluxFrame2GrilleDRE_MONTANT_PAYE.MinWidth = 103
        colSMR_SuiviFluxFrame2GrilleDRE_MONTANT_PAYE.Name = "colSMR_SuiviFluxFrame2GrilleDRE_MONTANT_PAYE"
        ' Same numeric "n" format as Montant, so both amounts line up with the same decimals.
        colSMR_SuiviFluxFrame2GrilleDRE_MONTANT_PAYE.DisplayFormat.FormatString = "n"
        colSMR_SuiviFluxFrame2GrilleDRE_MONTANT_PAYE.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colSMR_SuiviFluxFrame2GrilleDRE_MONTANT_PAYE.OptionsColumn.AllowEdit = False
        colSMR_SuiviFluxFrame2GrilleDRE_MONTANT_PAYE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSMR_SuiviFluxFrame2GrilleDRE_MONTANT_PAYE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSMR_SuiviFluxFrame2GrilleDRE_MONTANT_PAYE.OptionsColumn.ReadOnly = True
        colSMR_SuiviFluxFrame2GrilleDRE_MONTANT_PAYE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSMR_SuiviFluxFrame2GrilleDRE_MONTANT_PAYE.Visible = True
        colSMR_SuiviFluxFrame2GrilleDRE_MONTANT_PAYE.VisibleIndex = 10
        colSMR_SuiviFluxFrame2GrilleDRE_MONTANT_PAYE.Width = 103
        '
        'colSMR_SuiviFluxFrame2GrilleREFERENCE
        '
        colSMR_SuiviFluxFrame2GrilleREFERENCE.Caption = "Référence"
        ' Binds to DRE_REF_ID; like the Motif column it keeps the default column options, but the
        ' view's Editable False still keeps it read-only.
        colSMR_SuiviFluxFrame2GrilleREFERENCE.FieldName = "DRE_REF_ID"
        colSMR_SuiviFluxFrame2GrilleREFERENCE.MinWidth = 80
        colSMR_SuiviFluxFrame2GrilleREFERENCE.Name = "colSMR_SuiviFluxFrame2GrilleREFERENCE"
        colSMR_SuiviFluxFrame2GrilleREFERENCE.Visible = True
        colSMR_SuiviFluxFrame2GrilleREFERENCE.VisibleIndex = 7
        colSMR_SuiviFluxFrame2GrilleREFERENCE.Width = 80
        '
        'colSMR_SuiviFluxFrame2GrilleMOTIF
        '
        colSMR_SuiviFluxFrame2GrilleMOTIF.Caption = "Motif"
        ' Binds to DRE_RI and has no MinWidth, so the user can shrink it below its initial 129
        ' pixels.
        colSMR_SuiviFluxFrame2GrilleMOTIF.FieldName = "DRE_RI"
        colSMR_SuiviFluxFrame2GrilleMOTIF.Name = "colSMR_SuiviFluxFrame2GrilleMOTIF"
        colSMR_SuiviFluxFrame2GrilleMOTIF.Visible = True
        colSMR_SuiviFluxFrame2GrilleMOTIF.VisibleIndex = 8
        colSMR_SuiviFluxFrame2GrilleMOTIF.Width = 129
        '
        'RIICBSMR_SuiviFluxFrame2GrilleMandatDemat
        '
        RIICBSMR_SuiviFluxFrame2GrilleMandatDemat.AutoHeight = False
        RIICBSMR_SuiviFluxFrame2GrilleMandatDemat.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        RIICBSMR_SuiviFluxFrame2GrilleMandatDemat.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        ' Two items with empty descriptions and image index -1, so values "0" and "1" match but
        ' draw no image from icGrilles.
        RIICBSMR_SuiviFluxFrame2GrilleMandatDemat.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", "0", -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", "1", -1)})
        RIICBSMR_SuiviFluxFrame2GrilleMandatDemat.LargeImages = gfrmMainForm.icGrilles
        RIICBSMR_SuiviFluxFrame2GrilleMandatDemat.Name = "RIICBSMR_SuiviFluxFrame2GrilleMandatDemat"
        '
        'colSMR_SuiviFluxFrame2GrilleETAT_DRE_TXT
        '
        colSMR_SuiviFluxFrame2GrilleETAT_DRE_TXT.Caption = "Commentaire"
        ' Shown right after the state icon at VisibleIndex 1, so the text for a state sits next to
        ' its image.
        colSMR_SuiviFluxFrame2GrilleETAT_DRE_TXT.FieldName = "ETAT_DRE_TXT"
        colSMR_SuiviFluxFrame2GrilleETAT_DRE_TXT.Name = "colSMR_SuiviFluxFrame2GrilleETAT_DRE_TXT"
        colSMR_SuiviFluxFrame2GrilleETAT_DRE_TXT.Visible = True
        colSMR_SuiviFluxFrame2GrilleETAT_DRE_TXT.VisibleIndex = 1
        colSMR_SuiviFluxFrame2GrilleETAT_DRE_TXT.Width = 79
        '
        'kpFrame2_SMR7
        '
        gfrmMainForm.kpFrame2_SMR7.Controls.Add(gcFrame2SMR_SuiviFlux)
        ' EndInit calls must match the BeginInit calls made above; a missing one would leave that
        ' component in its deferred-update state.
        CType(gcFrame2SMR_SuiviFlux, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame2SMR_SuiviFlux, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RIICBSMR_SuiviFluxFrame2Grille_ETAT_MANDAT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RIICBSMR_SuiviFluxFrame2GrilleMandatDemat, System.ComponentModel.ISupportInitialize).EndInit()
        ' Passing True performs the panel's pending layout right away, sizing the docked grid to
        ' fill the panel.
        gfrmMainForm.kpFrame2_SMR7.ResumeLayout(True)
    End Sub
    ''' <summary>
    ''' Module-level field for the grid control; CreerGrilleSMR_SUIVI_FLUX replaces it on each call,
    ''' and WithEvents lets handlers attach through Handles clauses.
    ''' </summary>
    Friend WithEvents gcFrame2SMR_SuiviFlux As DevExpress.XtraGrid.GridControl
End Module
