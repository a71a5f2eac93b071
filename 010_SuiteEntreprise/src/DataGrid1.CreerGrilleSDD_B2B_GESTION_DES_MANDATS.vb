' Builds the read-only DevExpress grid that lists B2B direct-debit mandates and docks it in the
' main form panel kpFrame2_B2B9. It creates a GridControl, its single GridView, thirteen columns
' and two image-combo editors, then sets them all up between paired BeginInit and EndInit calls.
' The editors draw icons for the mandate state and the dematerialised flag, using images from
' gfrmMainForm.icGrilles. The grid also uses the form's shared context menu cmsGCFrame2, so
' gfrmMainForm must exist before this runs. Each call builds fresh instances and adds them to the
' panel.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports RawPrinterHelper
Imports DevExpress.Utils
Imports DevExpress.Skins
Imports ClassImpression
Imports System.Reflection
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid
Imports SuiteEntreprise.ReflectionTools
Imports SuiteEntreprise.CommercialBDD
Imports SuiteEntreprise.SDD_B2B_BDD
Imports System.Net.Mail
Imports SuiteEntreprise.CFONB
Imports SuiteEntreprise.BDDFichier

Partial Module DataGrid1

    '------------------------------------------------------------------------------------------
    'Cette procédure crée les composants de la partie B2B - Gestion des mandats
    '------------------------------------------------------------------------------------------
    Public Sub CreerGrilleSDD_B2B_GESTION_DES_MANDATS()

        '
        'gcFrame2SDD_B2BGestionDesMandats
        '
        gcFrame2SDD_B2BGestionDesMandats = New DevExpress.XtraGrid.GridControl()

        '
        'gvFrame2SDD_B2BGestionDesMandats
        '
        gvFrame2SDD_B2BGestionDesMandats = New DevExpress.XtraGrid.Views.Grid.GridView()

        '
        'colSDD_B2BGestionDesMandatsFrame2GrilleID_MANDAT
        '
        colSDD_B2BGestionDesMandatsFrame2GrilleID_MANDAT = New DevExpress.XtraGrid.Columns.GridColumn()

        '
        'colSDD_B2BGestionDesMandatsFrame2GrilleETAT_MANDAT
        '
        colSDD_B2BGestionDesMandatsFrame2GrilleETAT_MANDAT = New DevExpress.XtraGrid.Columns.GridColumn()

        '
        'RIICBSDD_B2BGestionDesMandatsFrame2Grille_ETAT_MANDAT
        '
        RIICBSDD_B2BGestionDesMandatsFrame2Grille_ETAT_MANDAT = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()

        '
        'colSDD_B2BGestionDesMandatsFrame2GrilleDEST_CODE
        '
        colSDD_B2BGestionDesMandatsFrame2GrilleDEST_CODE = New DevExpress.XtraGrid.Columns.GridColumn()

        '
        'colSDD_B2BGestionDesMandatsFrame2GrilleMANDAT_REF
        '
        colSDD_B2BGestionDesMandatsFrame2GrilleMANDAT_REF = New DevExpress.XtraGrid.Columns.GridColumn()

        '
        'colSDD_B2BGestionDesMandatsFrame2GrilleMANDAT_DATE_SIGN
        '
        colSDD_B2BGestionDesMandatsFrame2GrilleMANDAT_DATE_SIGN = New DevExpress.XtraGrid.Columns.GridColumn()

        '
        'colSDD_B2BGestionDesMandatsFrame2GrilleMANDAT_TYPE
        '
        colSDD_B2BGestionDesMandatsFrame2GrilleMANDAT_TYPE = New DevExpress.XtraGrid.Columns.GridColumn()

        '
        'colSDD_B2BGestionDesMandatsFrame2GrilleDEST_RS
        '
        colSDD_B2BGestionDesMandatsFrame2GrilleDEST_RS = New DevExpress.XtraGrid.Columns.GridColumn()

        '
        'colSDD_B2BGestionDesMandatsFrame2GrilleSEQUENCE_MANDAT
        '
        colSDD_B2BGestionDesMandatsFrame2GrilleSEQUENCE_MANDAT = New DevExpress.XtraGrid.Columns.GridColumn()
        ' The remaining columns and the second editor are also created before BeginInit, so every
        ' object exists before cross-references such as ColumnEdit, SortInfo and the column array
        ' are set.
        colSDD_B2BGestionDesMandatsFrame2GrilleMIGRATION = New DevExpress.XtraGrid.Columns.GridColumn()

        colSDD_B2BGestionDesMandatsFrame2GrilleMANDAT_ICS = New DevExpress.XtraGrid.Columns.GridColumn()
        colSDD_B2BGestionDesMandatsFrame2GrilleMANDAT_DEMAT = New DevExpress.XtraGrid.Columns.GridColumn()
        RIICBSDD_B2BGestionDesMandatsFrame2GrilleMandatDemat = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        colSDD_B2BGestionDesMandatsFrame2GrilleDateCreation = New DevExpress.XtraGrid.Columns.GridColumn()
        colSDD_B2BGestionDesMandatsFrame2GrilleDateDerniereUtilisation = New DevExpress.XtraGrid.Columns.GridColumn()

        ' BeginInit holds back internal updates on the grid, the view and both editors until the
        ' matching EndInit at the end of the procedure; the two groups of four calls must stay
        ' paired if a component is added or removed.
        DirectCast(gcFrame2SDD_B2BGestionDesMandats, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(gvFrame2SDD_B2BGestionDesMandats, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(RIICBSDD_B2BGestionDesMandatsFrame2Grille_ETAT_MANDAT, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(RIICBSDD_B2BGestionDesMandatsFrame2GrilleMandatDemat, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Suspending the host panel's layout stops it from re-arranging while the grid is being
        ' set up and added; the ResumeLayout(True) at the end then runs a single layout pass.
        gfrmMainForm.kpFrame2_B2B9.SuspendLayout()
        '
        'gcFrame2SDD_B2BGestionDesMandats
        '
        gcFrame2SDD_B2BGestionDesMandats.ContextMenuStrip = gfrmMainForm.cmsGCFrame2
        ' Dock Fill makes the grid take the panel's whole client area, so the Location and Size
        ' set below are only starting values that the docking replaces.
        gcFrame2SDD_B2BGestionDesMandats.Dock = System.Windows.Forms.DockStyle.Fill
        gcFrame2SDD_B2BGestionDesMandats.Location = New System.Drawing.Point(0, 0)
        gcFrame2SDD_B2BGestionDesMandats.MainView = gvFrame2SDD_B2BGestionDesMandats
        gcFrame2SDD_B2BGestionDesMandats.Margin = New System.Windows.Forms.Padding(0)
        gcFrame2SDD_B2BGestionDesMandats.Name = "gcFrame2SDD_B2BGestionDesMandats"
        ' Registers both image-combo editors with this grid, so the ETAT_MANDAT and DEMAT columns
        ' that point at them through ColumnEdit can use them to paint their cells.
        gcFrame2SDD_B2BGestionDesMandats.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {RIICBSDD_B2BGestionDesMandatsFrame2Grille_ETAT_MANDAT, RIICBSDD_B2BGestionDesMandatsFrame2GrilleMandatDemat})
        gcFrame2SDD_B2BGestionDesMandats.Size = New System.Drawing.Size(1014, 207)
        gcFrame2SDD_B2BGestionDesMandats.TabIndex = 6
        ' The view is both the MainView and the only entry in ViewCollection, so the grid has no
        ' detail or alternate views.
        gcFrame2SDD_B2BGestionDesMandats.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2SDD_B2BGestionDesMandats})
        '
        'gvFrame2SDD_B2BGestionDesMandats
        '
        gvFrame2SDD_B2BGestionDesMandats.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' This array order is not the display order, which comes from each column's VisibleIndex:
        ' Etat du mandat 0, Mdt. Demat. 1, Code destinataire 2, Nom destinataire 3, Référence du
        ' mandat 4, Date de signature 5, Type du mandat 6, Issu d'un AVP 7, ICS 8, Etat 9.
        ' ID_MANDAT and the two creation and last-use date columns are never made visible here, so
        ' they start hidden.
        gvFrame2SDD_B2BGestionDesMandats.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colSDD_B2BGestionDesMandatsFrame2GrilleID_MANDAT, colSDD_B2BGestionDesMandatsFrame2GrilleETAT_MANDAT, colSDD_B2BGestionDesMandatsFrame2GrilleDEST_CODE, colSDD_B2BGestionDesMandatsFrame2GrilleMANDAT_REF, colSDD_B2BGestionDesMandatsFrame2GrilleMANDAT_DATE_SIGN, colSDD_B2BGestionDesMandatsFrame2GrilleMANDAT_TYPE, colSDD_B2BGestionDesMandatsFrame2GrilleDEST_RS, colSDD_B2BGestionDesMandatsFrame2GrilleSEQUENCE_MANDAT, colSDD_B2BGestionDesMandatsFrame2GrilleMIGRATION, colSDD_B2BGestionDesMandatsFrame2GrilleMANDAT_ICS, colSDD_B2BGestionDesMandatsFrame2GrilleMANDAT_DEMAT, colSDD_B2BGestionDesMandatsFrame2GrilleDateCreation, colSDD_B2BGestionDesMandatsFrame2GrilleDateDerniereUtilisation})
        ' The focus rectangle is drawn around the whole row, and with EnableAppearanceFocusedCell
        ' off no single cell is highlighted, which suits a grid where cells are never edited.
        gvFrame2SDD_B2BGestionDesMandats.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        gvFrame2SDD_B2BGestionDesMandats.GridControl = gcFrame2SDD_B2BGestionDesMandats
        gvFrame2SDD_B2BGestionDesMandats.Name = "gvFrame2SDD_B2BGestionDesMandats"
        gvFrame2SDD_B2BGestionDesMandats.NewItemRowText = "Aucun élément n'est sélectionné"
        gvFrame2SDD_B2BGestionDesMandats.OptionsBehavior.AllowIncrementalSearch = True
        ' View-level Editable False, together with each column's AllowEdit False, keeps every cell
        ' display-only, including columns that set no edit option of their own.
        gvFrame2SDD_B2BGestionDesMandats.OptionsBehavior.Editable = False

        ' Filtering is disabled in the column menus, and the filter panel is never shown, so users
        ' cannot narrow the rows from the grid itself.
        gvFrame2SDD_B2BGestionDesMandats.OptionsCustomization.AllowFilter = False

        ' Saved layouts record this version string; changing it makes the grid treat layouts saved
        ' under "1" as coming from an older version when they are restored.
        gvFrame2SDD_B2BGestionDesMandats.OptionsLayout.LayoutVersion = "1"
        gvFrame2SDD_B2BGestionDesMandats.OptionsSelection.EnableAppearanceFocusedCell = False
        ' MultiSelect lets the user select several mandates at once, so anything reading the
        ' selection must handle more than one row.
        gvFrame2SDD_B2BGestionDesMandats.OptionsSelection.MultiSelect = True
        gvFrame2SDD_B2BGestionDesMandats.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        ' The group panel and the row indicator strip are both hidden, leaving only the column
        ' headers and data rows.
        gvFrame2SDD_B2BGestionDesMandats.OptionsView.ShowGroupPanel = False
        gvFrame2SDD_B2BGestionDesMandats.OptionsView.ShowIndicator = False
        gvFrame2SDD_B2BGestionDesMandats.PaintStyleName = "Skin"
        ' The default sort is ascending on ETAT_MANDAT, whose editor values are the strings "0",
        ' "1" and "2". Rows are therefore ordered "0", then "1", then "2". This matches numeric
        ' order only while the codes stay single digits, since a string "10" would sort between
        ' "1" and "2".
        gvFrame2SDD_B2BGestionDesMandats.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colSDD_B2BGestionDesMandatsFrame2GrilleETAT_MANDAT, DevExpress.Data.ColumnSortOrder.Ascending)})
        gvFrame2SDD_B2BGestionDesMandats.ViewCaption = "Portefeuille"
        '
        'colSDD_B2BGestionDesMandatsFrame2GrilleID_MANDAT
        '
        colSDD_B2BGestionDesMandatsFrame2GrilleID_MANDAT.Caption = "ID_MANDAT"
        ' ID_MANDAT is never shown. ShowInCustomizationForm False keeps it out of the column
        ' chooser, so users cannot display it. Focus, move, resize, merge, group and incremental
        ' search are all disabled, so the column only carries the value in the view's rows.
        colSDD_B2BGestionDesMandatsFrame2GrilleID_MANDAT.FieldName = "ID_MANDAT"
        colSDD_B2BGestionDesMandatsFrame2GrilleID_MANDAT.Name = "colSDD_B2BGestionDesMandatsFrame2GrilleID_MANDAT"
        colSDD_B2BGestionDesMandatsFrame2GrilleID_MANDAT.OptionsColumn.AllowEdit = False
        colSDD_B2BGestionDesMandatsFrame2GrilleID_MANDAT.OptionsColumn.AllowFocus = False
        colSDD_B2BGestionDesMandatsFrame2GrilleID_MANDAT.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BGestionDesMandatsFrame2GrilleID_MANDAT.OptionsColumn.AllowIncrementalSearch = False
        colSDD_B2BGestionDesMandatsFrame2GrilleID_MANDAT.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BGestionDesMandatsFrame2GrilleID_MANDAT.OptionsColumn.AllowMove = False
        colSDD_B2BGestionDesMandatsFrame2GrilleID_MANDAT.OptionsColumn.AllowSize = False
        colSDD_B2BGestionDesMandatsFrame2GrilleID_MANDAT.OptionsColumn.FixedWidth = True
        colSDD_B2BGestionDesMandatsFrame2GrilleID_MANDAT.OptionsColumn.ReadOnly = True
        colSDD_B2BGestionDesMandatsFrame2GrilleID_MANDAT.OptionsColumn.ShowCaption = False
        colSDD_B2BGestionDesMandatsFrame2GrilleID_MANDAT.OptionsColumn.ShowInCustomizationForm = False
        ' The Integer unbound type fixes the value type the grid assumes for this column.
        colSDD_B2BGestionDesMandatsFrame2GrilleID_MANDAT.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        '
        'colSDD_B2BGestionDesMandatsFrame2GrilleETAT_MANDAT
        '
        colSDD_B2BGestionDesMandatsFrame2GrilleETAT_MANDAT.Caption = "Etat du mandat"
        ' The image-combo editor makes each cell draw an icon instead of the raw state code;
        ' ImageAlignment centres any header image.
        colSDD_B2BGestionDesMandatsFrame2GrilleETAT_MANDAT.ColumnEdit = RIICBSDD_B2BGestionDesMandatsFrame2Grille_ETAT_MANDAT
        colSDD_B2BGestionDesMandatsFrame2GrilleETAT_MANDAT.FieldName = "ETAT_MANDAT"
        colSDD_B2BGestionDesMandatsFrame2GrilleETAT_MANDAT.ImageAlignment = System.Drawing.StringAlignment.Center
        ' AllowSize is True with MinWidth and Width both 100, so users can widen this column but
        ' never narrow it below its starting width.
        colSDD_B2BGestionDesMandatsFrame2GrilleETAT_MANDAT.MinWidth = 100
        colSDD_B2BGestionDesMandatsFrame2GrilleETAT_MANDAT.Name = "colSDD_B2BGestionDesMandatsFrame2GrilleETAT_MANDAT"
        colSDD_B2BGestionDesMandatsFrame2GrilleETAT_MANDAT.OptionsColumn.AllowEdit = False
        colSDD_B2BGestionDesMandatsFrame2GrilleETAT_MANDAT.OptionsColumn.AllowSize = True
        colSDD_B2BGestionDesMandatsFrame2GrilleETAT_MANDAT.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSDD_B2BGestionDesMandatsFrame2GrilleETAT_MANDAT.Visible = True
        colSDD_B2BGestionDesMandatsFrame2GrilleETAT_MANDAT.VisibleIndex = 0
        colSDD_B2BGestionDesMandatsFrame2GrilleETAT_MANDAT.Width = 100
        '
        'RIICBSDD_B2BGestionDesMandatsFrame2Grille_ETAT_MANDAT
        '
        RIICBSDD_B2BGestionDesMandatsFrame2Grille_ETAT_MANDAT.AutoHeight = False
        ' The combo button belongs to the editor definition, but ShowDropDown Never keeps the list
        ' from opening.
        RIICBSDD_B2BGestionDesMandatsFrame2Grille_ETAT_MANDAT.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        RIICBSDD_B2BGestionDesMandatsFrame2Grille_ETAT_MANDAT.CycleOnDblClick = False
        RIICBSDD_B2BGestionDesMandatsFrame2Grille_ETAT_MANDAT.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        ' Maps state codes to images in gfrmMainForm.icGrilles: "0" to 27, "1" to 25, "2" to 26.
        ' For example, a cell holding "2" draws image 26. The indices depend on the order of
        ' images in icGrilles, so reordering that collection changes the icons here.
        RIICBSDD_B2BGestionDesMandatsFrame2Grille_ETAT_MANDAT.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("0", CType("0", Object), 27), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("1", CType("1", Object), 25), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("2", CType("2", Object), 26)})
        RIICBSDD_B2BGestionDesMandatsFrame2Grille_ETAT_MANDAT.LargeImages = gfrmMainForm.icGrilles
        RIICBSDD_B2BGestionDesMandatsFrame2Grille_ETAT_MANDAT.SmallImages = gfrmMainForm.icGrilles
        RIICBSDD_B2BGestionDesMandatsFrame2Grille_ETAT_MANDAT.Name = "RIICBSDD_B2BGestionDesMandatsFrame2Grille_ETAT_MANDAT"
        ' ReadOnly, no drop-down, and CycleOnDblClick False mean a double-click does not step to
        ' the next state, so the editor only paints.
        RIICBSDD_B2BGestionDesMandatsFrame2Grille_ETAT_MANDAT.ReadOnly = True
        RIICBSDD_B2BGestionDesMandatsFrame2Grille_ETAT_MANDAT.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        RIICBSDD_B2BGestionDesMandatsFrame2Grille_ETAT_MANDAT.ShowPopupShadow = False
        RIICBSDD_B2BGestionDesMandatsFrame2Grille_ETAT_MANDAT.UseCtrlScroll = False
        '
        'colSDD_B2BGestionDesMandatsFrame2GrilleDEST_CODE
        '
        colSDD_B2BGestionDesMandatsFrame2GrilleDEST_CODE.AppearanceCell.Options.UseTextOptions = True
        ' UseTextOptions must be True for the Near alignment to take effect, so codes are
        ' left-aligned whatever the default alignment for their type.
        colSDD_B2BGestionDesMandatsFrame2GrilleDEST_CODE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colSDD_B2BGestionDesMandatsFrame2GrilleDEST_CODE.Caption = "Code destinataire"
        colSDD_B2BGestionDesMandatsFrame2GrilleDEST_CODE.FieldName = "DEST_CODE"
        ' The width is set one pixel above MinWidth, as in most columns here (130/131, 111/112,
        ' 103/104, 140/141), so each column starts just above its floor.
        colSDD_B2BGestionDesMandatsFrame2GrilleDEST_CODE.MinWidth = 110
        colSDD_B2BGestionDesMandatsFrame2GrilleDEST_CODE.Name = "colSDD_B2BGestionDesMandatsFrame2GrilleDEST_CODE"
        colSDD_B2BGestionDesMandatsFrame2GrilleDEST_CODE.OptionsColumn.AllowEdit = False
        colSDD_B2BGestionDesMandatsFrame2GrilleDEST_CODE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSDD_B2BGestionDesMandatsFrame2GrilleDEST_CODE.Visible = True
        colSDD_B2BGestionDesMandatsFrame2GrilleDEST_CODE.VisibleIndex = 2
        colSDD_B2BGestionDesMandatsFrame2GrilleDEST_CODE.Width = 111
        '
        'colSDD_B2BGestionDesMandatsFrame2GrilleMANDAT_REF
        '
        colSDD_B2BGestionDesMandatsFrame2GrilleMANDAT_REF.Caption = "Référence du mandat"
        ' The reference is shown at position 4, after the recipient's code and name, even though
        ' it comes earlier in the column array.
        colSDD_B2BGestionDesMandatsFrame2GrilleMANDAT_REF.FieldName = "MANDAT_REF"
        colSDD_B2BGestionDesMandatsFrame2GrilleMANDAT_REF.MinWidth = 130
        colSDD_B2BGestionDesMandatsFrame2GrilleMANDAT_REF.Name = "colSDD_B2BGestionDesMandatsFrame2GrilleMANDAT_REF"
        colSDD_B2BGestionDesMandatsFrame2GrilleMANDAT_REF.OptionsColumn.AllowEdit = False
        colSDD_B2BGestionDesMandatsFrame2GrilleMANDAT_REF.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSDD_B2BGestionDesMandatsFrame2GrilleMANDAT_REF.Visible = True
        colSDD_B2BGestionDesMandatsFrame2GrilleMANDAT_REF.VisibleIndex = 4
        colSDD_B2BGestionDesMandatsFrame2GrilleMANDAT_REF.Width = 131
        '
        'colSDD_B2BGestionDesMandatsFrame2GrilleMANDAT_DATE_SIGN
        '
        colSDD_B2BGestionDesMandatsFrame2GrilleMANDAT_DATE_SIGN.Caption = "Date de signature"
        colSDD_B2BGestionDesMandatsFrame2GrilleMANDAT_DATE_SIGN.FieldName = "MANDAT_DATE_SIGN"
        colSDD_B2BGestionDesMandatsFrame2GrilleMANDAT_DATE_SIGN.MinWidth = 111
        colSDD_B2BGestionDesMandatsFrame2GrilleMANDAT_DATE_SIGN.Name = "colSDD_B2BGestionDesMandatsFrame2GrilleMANDAT_DATE_SIGN"
        colSDD_B2BGestionDesMandatsFrame2GrilleMANDAT_DATE_SIGN.OptionsColumn.AllowEdit = False
        ' Grouping and cell merging are disabled, so identical signature dates in adjacent rows
        ' stay separate cells and cannot become a group.
        colSDD_B2BGestionDesMandatsFrame2GrilleMANDAT_DATE_SIGN.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BGestionDesMandatsFrame2GrilleMANDAT_DATE_SIGN.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BGestionDesMandatsFrame2GrilleMANDAT_DATE_SIGN.OptionsColumn.ReadOnly = True
        ' The DateTime unbound type makes the grid treat values here as dates, both for display
        ' and for sorting.
        colSDD_B2BGestionDesMandatsFrame2GrilleMANDAT_DATE_SIGN.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colSDD_B2BGestionDesMandatsFrame2GrilleMANDAT_DATE_SIGN.Visible = True
        colSDD_B2BGestionDesMandatsFrame2GrilleMANDAT_DATE_SIGN.VisibleIndex = 5
        colSDD_B2BGestionDesMandatsFrame2GrilleMANDAT_DATE_SIGN.Width = 112
        '
        'colSDD_B2BGestionDesMandatsFrame2GrilleMANDAT_TYPE
        '
        colSDD_B2BGestionDesMandatsFrame2GrilleMANDAT_TYPE.Caption = "Type du mandat"
        colSDD_B2BGestionDesMandatsFrame2GrilleMANDAT_TYPE.FieldName = "MANDAT_TYPE"
        colSDD_B2BGestionDesMandatsFrame2GrilleMANDAT_TYPE.MinWidth = 103
        colSDD_B2BGestionDesMandatsFrame2GrilleMANDAT_TYPE.Name = "colSDD_B2BGestionDesMandatsFrame2GrilleMANDAT_TYPE"
        colSDD_B2BGestionDesMandatsFrame2GrilleMANDAT_TYPE.OptionsColumn.AllowEdit = False
        ' The mandate type has the same locked-down options as the other descriptive columns: no
        ' editing, grouping or merging.
        colSDD_B2BGestionDesMandatsFrame2GrilleMANDAT_TYPE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BGestionDesMandatsFrame2GrilleMANDAT_TYPE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BGestionDesMandatsFrame2GrilleMANDAT_TYPE.OptionsColumn.ReadOnly = True
        colSDD_B2BGestionDesMandatsFrame2GrilleMANDAT_TYPE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSDD_B2BGestionDesMandatsFrame2GrilleMANDAT_TYPE.Visible = True
        colSDD_B2BGestionDesMandatsFrame2GrilleMANDAT_TYPE.VisibleIndex = 6
        colSDD_B2BGestionDesMandatsFrame2GrilleMANDAT_TYPE.Width = 104
        '
        'colSDD_B2BGestionDesMandatsFrame2GrilleDEST_RS
        '
        colSDD_B2BGestionDesMandatsFrame2GrilleDEST_RS.Caption = "Nom destinataire"
        colSDD_B2BGestionDesMandatsFrame2GrilleDEST_RS.FieldName = "DEST_RS"
        colSDD_B2BGestionDesMandatsFrame2GrilleDEST_RS.MinWidth = 140
        colSDD_B2BGestionDesMandatsFrame2GrilleDEST_RS.Name = "colSDD_B2BGestionDesMandatsFrame2GrilleDEST_RS"
        colSDD_B2BGestionDesMandatsFrame2GrilleDEST_RS.OptionsColumn.AllowEdit = False
        colSDD_B2BGestionDesMandatsFrame2GrilleDEST_RS.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BGestionDesMandatsFrame2GrilleDEST_RS.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BGestionDesMandatsFrame2GrilleDEST_RS.OptionsColumn.ReadOnly = True
        ' This column is visible but left out of the customization form, so if a user drags it off
        ' the header row, the column chooser cannot bring it back.
        colSDD_B2BGestionDesMandatsFrame2GrilleDEST_RS.OptionsColumn.ShowInCustomizationForm = False
        colSDD_B2BGestionDesMandatsFrame2GrilleDEST_RS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSDD_B2BGestionDesMandatsFrame2GrilleDEST_RS.Visible = True
        colSDD_B2BGestionDesMandatsFrame2GrilleDEST_RS.VisibleIndex = 3
        colSDD_B2BGestionDesMandatsFrame2GrilleDEST_RS.Width = 141
        '
        'colSDD_B2BGestionDesMandatsFrame2GrilleSEQUENCE_MANDAT
        '
        colSDD_B2BGestionDesMandatsFrame2GrilleSEQUENCE_MANDAT.Caption = "Etat"
        ' Despite its variable name, this column reads the ETAT_MANDAT_TXT field under the caption
        ' "Etat" and sits last, at index 9. It shows as plain text the state that the first column
        ' shows as an icon from ETAT_MANDAT.
        colSDD_B2BGestionDesMandatsFrame2GrilleSEQUENCE_MANDAT.FieldName = "ETAT_MANDAT_TXT"
        colSDD_B2BGestionDesMandatsFrame2GrilleSEQUENCE_MANDAT.MinWidth = 140
        colSDD_B2BGestionDesMandatsFrame2GrilleSEQUENCE_MANDAT.Name = "colSDD_B2BGestionDesMandatsFrame2GrilleSEQUENCE_MANDAT"
        colSDD_B2BGestionDesMandatsFrame2GrilleSEQUENCE_MANDAT.OptionsColumn.AllowEdit = False
        colSDD_B2BGestionDesMandatsFrame2GrilleSEQUENCE_MANDAT.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BGestionDesMandatsFrame2GrilleSEQUENCE_MANDAT.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BGestionDesMandatsFrame2GrilleSEQUENCE_MANDAT.OptionsColumn.ReadOnly = True
        ' Like DEST_RS, it is visible but missing from the customization form, so removing it from
        ' the header cannot be undone from the column chooser.
        colSDD_B2BGestionDesMandatsFrame2GrilleSEQUENCE_MANDAT.OptionsColumn.ShowInCustomizationForm = False
        colSDD_B2BGestionDesMandatsFrame2GrilleSEQUENCE_MANDAT.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSDD_B2BGestionDesMandatsFrame2GrilleSEQUENCE_MANDAT.Visible = True
        colSDD_B2BGestionDesMandatsFrame2GrilleSEQUENCE_MANDAT.VisibleIndex = 9
        colSDD_B2BGestionDesMandatsFrame2GrilleSEQUENCE_MANDAT.Width = 141
        '
        'colSDD_B2BGestionDesMandatsFrame2GrilleMIGRATION
        '
        colSDD_B2BGestionDesMandatsFrame2GrilleMIGRATION.Caption = "Issu d'un AVP"
        ' The column named MIGRATION reads the ISSU_AVP field. It sets no edit options, so only
        ' the view-level Editable False keeps it read-only.
        colSDD_B2BGestionDesMandatsFrame2GrilleMIGRATION.FieldName = "ISSU_AVP"
        colSDD_B2BGestionDesMandatsFrame2GrilleMIGRATION.MinWidth = 80
        colSDD_B2BGestionDesMandatsFrame2GrilleMIGRATION.Name = "colSDD_B2BGestionDesMandatsFrame2GrilleMIGRATION"
        colSDD_B2BGestionDesMandatsFrame2GrilleMIGRATION.Visible = True
        colSDD_B2BGestionDesMandatsFrame2GrilleMIGRATION.VisibleIndex = 7
        colSDD_B2BGestionDesMandatsFrame2GrilleMIGRATION.Width = 80
        '
        'colSDD_B2BGestionDesMandatsFrame2GrilleMANDAT_ICS
        '
        colSDD_B2BGestionDesMandatsFrame2GrilleMANDAT_ICS.Caption = "ICS"
        ' No MinWidth is set, so unlike most columns this one can be narrowed freely from its
        ' initial 163 pixels.
        colSDD_B2BGestionDesMandatsFrame2GrilleMANDAT_ICS.FieldName = "MANDAT_ICS"
        colSDD_B2BGestionDesMandatsFrame2GrilleMANDAT_ICS.Name = "colSDD_B2BGestionDesMandatsFrame2GrilleMANDAT_ICS"
        colSDD_B2BGestionDesMandatsFrame2GrilleMANDAT_ICS.Visible = True
        colSDD_B2BGestionDesMandatsFrame2GrilleMANDAT_ICS.VisibleIndex = 8
        colSDD_B2BGestionDesMandatsFrame2GrilleMANDAT_ICS.Width = 163
        '
        'colSDD_B2BGestionDesMandatsFrame2GrilleMANDAT_DEMAT
        '
        colSDD_B2BGestionDesMandatsFrame2GrilleMANDAT_DEMAT.Caption = "Mdt. Demat."
        ' The second image-combo editor paints DEMAT as an icon, in the narrow 67-pixel column
        ' shown second.
        colSDD_B2BGestionDesMandatsFrame2GrilleMANDAT_DEMAT.ColumnEdit = RIICBSDD_B2BGestionDesMandatsFrame2GrilleMandatDemat
        colSDD_B2BGestionDesMandatsFrame2GrilleMANDAT_DEMAT.FieldName = "DEMAT"
        colSDD_B2BGestionDesMandatsFrame2GrilleMANDAT_DEMAT.ImageAlignment = System.Drawing.StringAlignment.Center
        colSDD_B2BGestionDesMandatsFrame2GrilleMANDAT_DEMAT.Name = "colSDD_B2BGestionDesMandatsFrame2GrilleMANDAT_DEMAT"
        colSDD_B2BGestionDesMandatsFrame2GrilleMANDAT_DEMAT.OptionsColumn.AllowEdit = False
        ' Both editor items have empty captions, so sorting by display text would treat every row
        ' as equal; sorting by Value orders 0 before 1.
        colSDD_B2BGestionDesMandatsFrame2GrilleMANDAT_DEMAT.SortMode = DevExpress.XtraGrid.ColumnSortMode.Value
        ' Integer matches the editor's item values, which are the integers 0 and 1, whereas the
        ' ETAT_MANDAT editor uses the strings "0" to "2".
        colSDD_B2BGestionDesMandatsFrame2GrilleMANDAT_DEMAT.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        colSDD_B2BGestionDesMandatsFrame2GrilleMANDAT_DEMAT.Visible = True
        colSDD_B2BGestionDesMandatsFrame2GrilleMANDAT_DEMAT.VisibleIndex = 1
        colSDD_B2BGestionDesMandatsFrame2GrilleMANDAT_DEMAT.Width = 67
        '
        'RIICBSDD_B2BGestionDesMandatsFrame2GrilleMandatDemat
        '
        RIICBSDD_B2BGestionDesMandatsFrame2GrilleMandatDemat.AutoHeight = False
        RIICBSDD_B2BGestionDesMandatsFrame2GrilleMandatDemat.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ' Value 0 maps to image index -1, which draws nothing, and value 1 maps to image 0 of
        ' icGrilles. With empty descriptions, a DEMAT of 1 shows only that icon and a DEMAT of 0
        ' leaves the cell blank.
        RIICBSDD_B2BGestionDesMandatsFrame2GrilleMandatDemat.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", CType(0, Object), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", CType(1, Object), 0)})
        RIICBSDD_B2BGestionDesMandatsFrame2GrilleMandatDemat.LargeImages = gfrmMainForm.icGrilles
        RIICBSDD_B2BGestionDesMandatsFrame2GrilleMandatDemat.SmallImages = gfrmMainForm.icGrilles
        ' The glyph is centred to line up with the column's centred ImageAlignment.
        RIICBSDD_B2BGestionDesMandatsFrame2GrilleMandatDemat.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        RIICBSDD_B2BGestionDesMandatsFrame2GrilleMandatDemat.Name = "RIICBSDD_B2BGestionDesMandatsFrame2GrilleMandatDemat"
        '
        'colSDD_B2BGestionDesMandatsFrame2GrilleDateCreation
        '
        colSDD_B2BGestionDesMandatsFrame2GrilleDateCreation.Caption = "Date de création"
        ' Shows two-digit day, month and year followed by 24-hour time with seconds; FormatType
        ' DateTime is needed for the string to be read as a date pattern.
        colSDD_B2BGestionDesMandatsFrame2GrilleDateCreation.DisplayFormat.FormatString = "dd/MM/yy HH:mm:ss"
        colSDD_B2BGestionDesMandatsFrame2GrilleDateCreation.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colSDD_B2BGestionDesMandatsFrame2GrilleDateCreation.FieldName = "DATE_CREATION"
        colSDD_B2BGestionDesMandatsFrame2GrilleDateCreation.Name = "colSDD_B2BGestionDesMandatsFrame2GrilleDateCreation"
        colSDD_B2BGestionDesMandatsFrame2GrilleDateCreation.OptionsColumn.AllowEdit = False
        ' Auto-filtering is switched off for this column even though it starts hidden, so it stays
        ' unfilterable if a user shows it.
        colSDD_B2BGestionDesMandatsFrame2GrilleDateCreation.OptionsFilter.AllowAutoFilter = False
        colSDD_B2BGestionDesMandatsFrame2GrilleDateCreation.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        '
        'colSDD_B2BGestionDesMandatsFrame2GrilleDateDerniereUtilisation
        '
        colSDD_B2BGestionDesMandatsFrame2GrilleDateDerniereUtilisation.Caption = "Date dernière utilisation"
        ' Only the day, month and two-digit year are shown, so any time part of the last-use value
        ' is hidden.
        colSDD_B2BGestionDesMandatsFrame2GrilleDateDerniereUtilisation.DisplayFormat.FormatString = "dd/MM/yy"
        colSDD_B2BGestionDesMandatsFrame2GrilleDateDerniereUtilisation.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colSDD_B2BGestionDesMandatsFrame2GrilleDateDerniereUtilisation.FieldName = "MANDAT_LAST_DATE_USE"
        colSDD_B2BGestionDesMandatsFrame2GrilleDateDerniereUtilisation.Name = "colSDD_B2BGestionDesMandatsFrame2GrilleDateDerniereUtilisation"
        ' This column sets no UnboundType and no VisibleIndex, so it starts hidden with the
        ' field's own type.
        colSDD_B2BGestionDesMandatsFrame2GrilleDateDerniereUtilisation.OptionsColumn.AllowEdit = False
        '
        'kpFrame2_B2B9
        '
        gfrmMainForm.kpFrame2_B2B9.Controls.Add(gcFrame2SDD_B2BGestionDesMandats)


        ' EndInit runs only after the grid has been added to the panel, so the deferred settings
        ' are applied once in the grid's final parent. The grid, view and both editors are ended
        ' in the same order they were begun.
        DirectCast(gcFrame2SDD_B2BGestionDesMandats, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(gvFrame2SDD_B2BGestionDesMandats, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(RIICBSDD_B2BGestionDesMandatsFrame2Grille_ETAT_MANDAT, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(RIICBSDD_B2BGestionDesMandatsFrame2GrilleMandatDemat, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) runs the pending layout at once, so the docked grid is sized to the
        ' panel as soon as this procedure returns.
        gfrmMainForm.kpFrame2_B2B9.ResumeLayout(True)
    End Sub
End Module
