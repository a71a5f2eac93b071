' Builds, in code, the grid showing rows with a beneficiary code, a name, a euro amount and bank
' details on the main form's panel kpFrame2_24: one GridControl, its single GridView, 25 columns
' and four in-place editors. Eight columns are shown. The other 17 stay hidden, so their field
' values remain readable through the view without taking screen space. Only the amount, libellé
' and reference columns can be edited, each through a masked text editor. All objects are created
' first and frozen with BeginInit and SuspendLayout, then configured and attached to the panel.
' EndInit and ResumeLayout then release them, so the grid applies its full configuration in one
' pass.
Imports System
Imports System.Threading.Thread
Imports System.Data.OleDb
Imports System.ComponentModel
Imports System.Drawing
Imports System.Math
Imports System.Windows.Forms
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
Imports System.Net.Mail
Imports System.Data.Odbc
Imports System.IO.Ports

''' <summary>
''' The routine below returns nothing. It stores every object it creates in shared variables, so
''' other code reaches the grid, the view, the columns and the editors through those names.
''' </summary>
Module DataGrid1

#Region "Déclaration des grilles"


#Region "Variables Frame_2"

    ''' <summary>
    ''' Creates and wires the whole grid in one pass. gfrmMainForm must already exist, because its
    ''' panel kpFrame2_24 and its image collection icGrilles are used directly. Each call replaces
    ''' the shared references with new objects and adds another GridControl to the panel, since
    ''' nothing here removes a grid added by an earlier call. No DataSource is assigned here, so the
    ''' grid stays empty until one is set on gcFrame2VirVirGroupes.
    ''' </summary>
    Public Sub CreerGrilleVIR_VIREMENTS_GROUPES()
        ' Every object is created before any BeginInit call. This way the ISupportInitialize casts
        ' below never act on Nothing, and every column exists when the view's column array is
        ' built.
        gcFrame2VirVirGroupes = New DevExpress.XtraGrid.GridControl
        gvFrame2VirVirGroupes = New DevExpress.XtraGrid.Views.Grid.GridView
        colVirVirGroupesFrame2GrilleVIR_NUM = New DevExpress.XtraGrid.Columns.GridColumn
        colVirVirGroupesFrame2GrilleIMAGE = New DevExpress.XtraGrid.Columns.GridColumn
        ' This image combo box draws the IMAGE column as a picture instead of text. It is
        ' registered with the grid further down.
        RIICBVirVirGroupesFrame2Grille_IMAGE = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        colVirVirGroupesFrame2GrilleSOC_NOM = New DevExpress.XtraGrid.Columns.GridColumn
        colVirVirGroupesFrame2GrilleBENEF_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        colVirVirGroupesFrame2GrilleVIR_RS = New DevExpress.XtraGrid.Columns.GridColumn
        colVirVirGroupesFrame2GrilleVIR_MONTANT = New DevExpress.XtraGrid.Columns.GridColumn
        ' Masked editor for the amount column. Its mask is computed from its MaxLength, which is
        ' why MaxLength is assigned before the mask further down.
        RITEVirVirGroupesFrame2GrilleVIR_MONTANT = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        colVirVirGroupesFrame2GrilleVIR_EXECUTION = New DevExpress.XtraGrid.Columns.GridColumn
        colVirVirGroupesFrame2GrilleVIR_REPERE = New DevExpress.XtraGrid.Columns.GridColumn
        colVirVirGroupesFrame2GrilleVIR_AGENCE = New DevExpress.XtraGrid.Columns.GridColumn
        colVirVirGroupesFrame2GrilleRIB = New DevExpress.XtraGrid.Columns.GridColumn
        colVirVirGroupesFrame2GrilleVIR_LIBELLE = New DevExpress.XtraGrid.Columns.GridColumn
        colVirVirGroupesFrame2GrilleVIR_CB = New DevExpress.XtraGrid.Columns.GridColumn
        colVirVirGroupesFrame2GrilleVIR_CG = New DevExpress.XtraGrid.Columns.GridColumn
        colVirVirGroupesFrame2GrilleVIR_COMPTE = New DevExpress.XtraGrid.Columns.GridColumn
        colVirVirGroupesFrame2GrilleVIR_CLERIB = New DevExpress.XtraGrid.Columns.GridColumn
        colVirVirGroupesFrame2GrilleVIR_TEL = New DevExpress.XtraGrid.Columns.GridColumn
        colVirVirGroupesFrame2GrilleID_BENEF = New DevExpress.XtraGrid.Columns.GridColumn
        colVirVirGroupesFrame2GrilleVIR_AD1 = New DevExpress.XtraGrid.Columns.GridColumn
        colVirVirGroupesFrame2GrilleVIR_AD2 = New DevExpress.XtraGrid.Columns.GridColumn
        colVirVirGroupesFrame2GrilleVIR_CP = New DevExpress.XtraGrid.Columns.GridColumn
        colVirVirGroupesFrame2GrilleVIR_VILLE = New DevExpress.XtraGrid.Columns.GridColumn
        colVirVirGroupesFrame2GrilleSOC_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        colVirVirGroupesFrame2GrilleDOB_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        colVirVirGroupesFrame2GrilleVIR_MAIL = New DevExpress.XtraGrid.Columns.GridColumn
        colVirVirGroupesFrame2GrilleVIR_REF = New DevExpress.XtraGrid.Columns.GridColumn
        ' Editors for the two editable text columns, libellé and reference. Each gets a
        ' length-based regular-expression mask.
        RITEVirVirGroupesFrame2GrilleVIR_LIBELLE = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        RITEVirVirGroupesFrame2GrilleVIR_REF = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        ' BeginInit on the grid, the view and each repository item defers their internal updates.
        ' The many property assignments below are then applied as one batch at the matching
        ' EndInit calls, rather than causing a refresh after each one.
        CType(gcFrame2VirVirGroupes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2VirVirGroupes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RIICBVirVirGroupesFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RITEVirVirGroupesFrame2GrilleVIR_MONTANT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RITEVirVirGroupesFrame2GrilleVIR_LIBELLE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RITEVirVirGroupesFrame2GrilleVIR_REF, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Suspending the host panel's layout keeps the docked grid from triggering intermediate
        ' layout passes while it is added. ResumeLayout(True) at the end performs a single pass.
        gfrmMainForm.kpFrame2_24.SuspendLayout()
        '
        'gcFrame2VirVirGroupes
        '
        gcFrame2VirVirGroupes.Dock = System.Windows.Forms.DockStyle.Fill
        ' With Fill docking set just above, the panel positions and sizes the grid. This Location
        ' and the Size below are therefore only starting values, which the panel overrides on its
        ' next layout.
        gcFrame2VirVirGroupes.Location = New System.Drawing.Point(0, 0)
        ' MainView names the view the grid displays. The same view is also added to ViewCollection
        ' below and pointed back at the grid through its GridControl property; the grid needs all
        ' three links.
        gcFrame2VirVirGroupes.MainView = gvFrame2VirVirGroupes
        gcFrame2VirVirGroupes.Margin = New System.Windows.Forms.Padding(0)
        gcFrame2VirVirGroupes.Name = "gcFrame2VirVirGroupes"
        ' Registering the four editors in this grid's RepositoryItems makes them part of this
        ' grid. Columns can then use them through ColumnEdit.
        gcFrame2VirVirGroupes.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {RIICBVirVirGroupesFrame2Grille_IMAGE, RITEVirVirGroupesFrame2GrilleVIR_MONTANT, RITEVirVirGroupesFrame2GrilleVIR_LIBELLE, RITEVirVirGroupesFrame2GrilleVIR_REF})
        gcFrame2VirVirGroupes.Size = New System.Drawing.Size(1042, 311)
        gcFrame2VirVirGroupes.TabIndex = 3
        ' MainView only says which view is shown, while ViewCollection holds the views the grid
        ' owns. The view therefore has to be added here as well.
        gcFrame2VirVirGroupes.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2VirVirGroupes})
        '
        'gvFrame2VirVirGroupes
        '
        gvFrame2VirVirGroupes.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' All 25 columns are added in this array order, but on-screen order comes only from each
        ' visible column's VisibleIndex, from 0 to 7. Columns never given Visible = True stay in
        ' the collection as hidden data carriers.
        gvFrame2VirVirGroupes.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colVirVirGroupesFrame2GrilleVIR_NUM, colVirVirGroupesFrame2GrilleIMAGE, colVirVirGroupesFrame2GrilleSOC_NOM, colVirVirGroupesFrame2GrilleBENEF_CODE, colVirVirGroupesFrame2GrilleVIR_RS, colVirVirGroupesFrame2GrilleVIR_MONTANT, colVirVirGroupesFrame2GrilleVIR_EXECUTION, colVirVirGroupesFrame2GrilleVIR_REPERE, colVirVirGroupesFrame2GrilleVIR_AGENCE, colVirVirGroupesFrame2GrilleRIB, colVirVirGroupesFrame2GrilleVIR_LIBELLE, colVirVirGroupesFrame2GrilleVIR_CB, colVirVirGroupesFrame2GrilleVIR_CG, colVirVirGroupesFrame2GrilleVIR_COMPTE, colVirVirGroupesFrame2GrilleVIR_CLERIB, colVirVirGroupesFrame2GrilleVIR_TEL, colVirVirGroupesFrame2GrilleID_BENEF, colVirVirGroupesFrame2GrilleVIR_AD1, colVirVirGroupesFrame2GrilleVIR_AD2, colVirVirGroupesFrame2GrilleVIR_CP, colVirVirGroupesFrame2GrilleVIR_VILLE, colVirVirGroupesFrame2GrilleSOC_CODE, colVirVirGroupesFrame2GrilleDOB_CODE, colVirVirGroupesFrame2GrilleVIR_MAIL, colVirVirGroupesFrame2GrilleVIR_REF})
        ' A focus rectangle is drawn around the focused cell. EnableAppearanceFocusedCell, turned
        ' off below, removes the separate cell highlight, so the focused row keeps one uniform
        ' look with only the rectangle marking the cell.
        gvFrame2VirVirGroupes.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        gvFrame2VirVirGroupes.GridControl = gcFrame2VirVirGroupes
        ' The view's image list supplies the header picture chosen by ImageIndex on the IMAGE
        ' column. The image combo box uses the same icGrilles collection, so image indexes in both
        ' places refer to one list.
        gvFrame2VirVirGroupes.Images = gfrmMainForm.icGrilles
        gvFrame2VirVirGroupes.Name = "gvFrame2VirVirGroupes"
        ' This is the prompt of the view's new-item row, which is only seen if that row is shown;
        ' nothing here turns it on.
        gvFrame2VirVirGroupes.NewItemRowText = "Aucun élément n'est sélectionné"
        ' Typing in the focused column jumps to a matching row. The hidden columns opt out
        ' individually and also refuse focus, so the search in practice runs over visible columns.
        gvFrame2VirVirGroupes.OptionsBehavior.AllowIncrementalSearch = True
        ' The view is editable as a whole, but every column except amount, libellé and reference
        ' sets AllowEdit to False. Those three are therefore the only cells that open an editor.
        gvFrame2VirVirGroupes.OptionsBehavior.Editable = True
        ' LayoutVersion is stored with any layout saved from this view. Restoring a saved layout
        ' with a different version raises the view's LayoutUpgrade event. Changing this string is
        ' the way to mark earlier saved layouts as outdated after the columns change.
        gvFrame2VirVirGroupes.OptionsLayout.LayoutVersion = "1"
        gvFrame2VirVirGroupes.OptionsSelection.EnableAppearanceFocusedCell = False
        ' Several rows can be selected at once. Code acting on the selection must handle zero, one
        ' or many selected rows, not just the focused row.
        gvFrame2VirVirGroupes.OptionsSelection.MultiSelect = True
        ' The group panel and the row indicator column are hidden, which leaves more width for the
        ' eight visible columns.
        gvFrame2VirVirGroupes.OptionsView.ShowGroupPanel = False
        gvFrame2VirVirGroupes.OptionsView.ShowIndicator = False
        ' Column filtering is off for the whole view, so users cannot hide rows. Every row of the
        ' bound data stays listed.
        gvFrame2VirVirGroupes.OptionsCustomization.AllowFilter = False
        gvFrame2VirVirGroupes.PaintStyleName = "Skin"
        ' Rows start sorted ascending by beneficiary code, so codes C, A and B are shown as A, B,
        ' C. The sort only affects the view, not the bound data. Once sorting moves rows, row
        ' handles no longer match data source indexes.
        gvFrame2VirVirGroupes.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colVirVirGroupesFrame2GrilleBENEF_CODE, DevExpress.Data.ColumnSortOrder.Ascending)})
        gvFrame2VirVirGroupes.ViewCaption = "Portefeuille"
        ' The in-place editor opens only when the mouse button is released. Pressing and dragging
        ' across rows to build a multi-row selection therefore does not first open an editor in an
        ' amount, libellé or reference cell.
        gvFrame2VirVirGroupes.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.MouseUp
        '
        'colVirVirGroupesFrame2GrilleVIR_NUM
        '
        colVirVirGroupesFrame2GrilleVIR_NUM.Caption = "VIR_NUM"
        ' VIR_NUM sets the pattern for the hidden columns. It is never made visible and refuses
        ' focus, editing, grouping, merging, moving and resizing. Its caption is hidden and it is
        ' kept out of the customization form, while its value stays readable through the view by
        ' field name.
        colVirVirGroupesFrame2GrilleVIR_NUM.FieldName = "VIR_NUM"
        colVirVirGroupesFrame2GrilleVIR_NUM.Name = "colVirVirGroupesFrame2GrilleVIR_NUM"
        colVirVirGroupesFrame2GrilleVIR_NUM.OptionsColumn.AllowEdit = False
        colVirVirGroupesFrame2GrilleVIR_NUM.OptionsColumn.AllowFocus = False
        colVirVirGroupesFrame2GrilleVIR_NUM.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirVirGroupesFrame2GrilleVIR_NUM.OptionsColumn.AllowIncrementalSearch = False
        colVirVirGroupesFrame2GrilleVIR_NUM.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirVirGroupesFrame2GrilleVIR_NUM.OptionsColumn.AllowMove = False
        colVirVirGroupesFrame2GrilleVIR_NUM.OptionsColumn.AllowSize = False
        colVirVirGroupesFrame2GrilleVIR_NUM.OptionsColumn.FixedWidth = True
        colVirVirGroupesFrame2GrilleVIR_NUM.OptionsColumn.ReadOnly = True
        colVirVirGroupesFrame2GrilleVIR_NUM.OptionsColumn.ShowCaption = False
        ' Keeping the column out of the customization form is what stops a user from bringing it
        ' back through the column chooser. Without this line, hidden data columns could appear on
        ' screen.
        colVirVirGroupesFrame2GrilleVIR_NUM.OptionsColumn.ShowInCustomizationForm = False
        colVirVirGroupesFrame2GrilleVIR_NUM.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        '
        'colVirVirGroupesFrame2GrilleIMAGE
        '
        colVirVirGroupesFrame2GrilleIMAGE.ColumnEdit = RIICBVirVirGroupesFrame2Grille_IMAGE
        ' The IMAGE column is the leftmost visible column. Its cell value is matched against the
        ' image combo box items, so the string "0" draws picture 4 of icGrilles. The column's
        ' String type matters here: an Integer 0 would not equal the item's String value "0".
        colVirVirGroupesFrame2GrilleIMAGE.FieldName = "IMAGE"
        colVirVirGroupesFrame2GrilleIMAGE.ImageAlignment = System.Drawing.StringAlignment.Center
        ' The column header shows picture 3 of the view's Images, centered by the ImageAlignment
        ' set just above.
        colVirVirGroupesFrame2GrilleIMAGE.ImageIndex = 3
        ' MinWidth and Width are both 50 and resizing is disabled, so the column stays exactly 50
        ' pixels wide.
        colVirVirGroupesFrame2GrilleIMAGE.MinWidth = 50
        colVirVirGroupesFrame2GrilleIMAGE.Name = "colVirVirGroupesFrame2GrilleIMAGE"
        ' AllowEdit False on the column, together with ReadOnly on its editor, means the picture
        ' cannot be changed from the grid. It reflects only the row's data.
        colVirVirGroupesFrame2GrilleIMAGE.OptionsColumn.AllowEdit = False
        colVirVirGroupesFrame2GrilleIMAGE.OptionsColumn.AllowSize = False
        colVirVirGroupesFrame2GrilleIMAGE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colVirVirGroupesFrame2GrilleIMAGE.Visible = True
        colVirVirGroupesFrame2GrilleIMAGE.VisibleIndex = 0
        colVirVirGroupesFrame2GrilleIMAGE.Width = 50
        '
        'RIICBVirVirGroupesFrame2Grille_IMAGE
        '
        RIICBVirVirGroupesFrame2Grille_IMAGE.AutoHeight = False
        ' The glyph button and centered GlyphAlignment draw the picture in the middle of the cell.
        ' AutoHeight False, set just above, lets the editor follow the row height rather than its
        ' own preferred height.
        RIICBVirVirGroupesFrame2Grille_IMAGE.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        ' Double-click cycling is off, and the drop-down is disabled below, so clicks never step
        ' the value to another item or open a list.
        RIICBVirVirGroupesFrame2Grille_IMAGE.CycleOnDblClick = False
        RIICBVirVirGroupesFrame2Grille_IMAGE.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        ' The single item maps value "0" to image index 4 with an empty description, so only the
        ' picture is drawn. A value with no matching item gets no picture from this list.
        RIICBVirVirGroupesFrame2Grille_IMAGE.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", "0", 4)})
        ' Large and small image lists both point at icGrilles, so index 4 resolves to the same
        ' collection whichever size the editor uses.
        RIICBVirVirGroupesFrame2Grille_IMAGE.LargeImages = gfrmMainForm.icGrilles
        RIICBVirVirGroupesFrame2Grille_IMAGE.Name = "RIICBVirVirGroupesFrame2Grille_IMAGE"
        RIICBVirVirGroupesFrame2Grille_IMAGE.ReadOnly = True
        RIICBVirVirGroupesFrame2Grille_IMAGE.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        RIICBVirVirGroupesFrame2Grille_IMAGE.ShowPopupShadow = False
        RIICBVirVirGroupesFrame2Grille_IMAGE.SmallImages = gfrmMainForm.icGrilles
        RIICBVirVirGroupesFrame2Grille_IMAGE.UseCtrlScroll = False
        '
        'colVirVirGroupesFrame2GrilleSOC_NOM
        '
        colVirVirGroupesFrame2GrilleSOC_NOM.Caption = "SOC_NOM"
        ' SOC_NOM is hidden the same way as VIR_NUM. Its value stays reachable through the view
        ' even though it is never displayed.
        colVirVirGroupesFrame2GrilleSOC_NOM.FieldName = "SOC_NOM"
        colVirVirGroupesFrame2GrilleSOC_NOM.Name = "colVirVirGroupesFrame2GrilleSOC_NOM"
        colVirVirGroupesFrame2GrilleSOC_NOM.OptionsColumn.AllowEdit = False
        colVirVirGroupesFrame2GrilleSOC_NOM.OptionsColumn.AllowFocus = False
        colVirVirGroupesFrame2GrilleSOC_NOM.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirVirGroupesFrame2GrilleSOC_NOM.OptionsColumn.AllowIncrementalSearch = False
        colVirVirGroupesFrame2GrilleSOC_NOM.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirVirGroupesFrame2GrilleSOC_NOM.OptionsColumn.AllowMove = False
        colVirVirGroupesFrame2GrilleSOC_NOM.OptionsColumn.AllowSize = False
        colVirVirGroupesFrame2GrilleSOC_NOM.OptionsColumn.FixedWidth = True
        colVirVirGroupesFrame2GrilleSOC_NOM.OptionsColumn.ReadOnly = True
        colVirVirGroupesFrame2GrilleSOC_NOM.OptionsColumn.ShowCaption = False
        colVirVirGroupesFrame2GrilleSOC_NOM.OptionsColumn.ShowInCustomizationForm = False
        colVirVirGroupesFrame2GrilleSOC_NOM.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        '
        'colVirVirGroupesFrame2GrilleBENEF_CODE
        '
        colVirVirGroupesFrame2GrilleBENEF_CODE.AppearanceCell.Options.UseTextOptions = True
        ' Beneficiary codes are left-aligned. UseTextOptions, set just above, must be True,
        ' otherwise this HAlignment is ignored in favour of the default appearance.
        colVirVirGroupesFrame2GrilleBENEF_CODE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colVirVirGroupesFrame2GrilleBENEF_CODE.Caption = "Code bénéficiaire"
        colVirVirGroupesFrame2GrilleBENEF_CODE.FieldName = "BENEF_CODE"
        ' MinWidth 110, with a starting Width of 175, stops the column from being squeezed below
        ' 110 pixels when the user resizes it or the grid shrinks.
        colVirVirGroupesFrame2GrilleBENEF_CODE.MinWidth = 110
        colVirVirGroupesFrame2GrilleBENEF_CODE.Name = "colVirVirGroupesFrame2GrilleBENEF_CODE"
        ' The column is read-only, but its values decide row order, because the view's initial
        ' sort uses it.
        colVirVirGroupesFrame2GrilleBENEF_CODE.OptionsColumn.AllowEdit = False
        colVirVirGroupesFrame2GrilleBENEF_CODE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colVirVirGroupesFrame2GrilleBENEF_CODE.Visible = True
        colVirVirGroupesFrame2GrilleBENEF_CODE.VisibleIndex = 1
        colVirVirGroupesFrame2GrilleBENEF_CODE.Width = 175
        '
        'colVirVirGroupesFrame2GrilleVIR_RS
        '
        colVirVirGroupesFrame2GrilleVIR_RS.Caption = "Nom ou raison sociale"
        ' The name column sits at visible position 2 and is read-only. MinWidth 130 keeps it
        ' readable when other columns take space.
        colVirVirGroupesFrame2GrilleVIR_RS.FieldName = "VIR_RS"
        colVirVirGroupesFrame2GrilleVIR_RS.MinWidth = 130
        colVirVirGroupesFrame2GrilleVIR_RS.Name = "colVirVirGroupesFrame2GrilleVIR_RS"
        colVirVirGroupesFrame2GrilleVIR_RS.OptionsColumn.AllowEdit = False
        colVirVirGroupesFrame2GrilleVIR_RS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colVirVirGroupesFrame2GrilleVIR_RS.Visible = True
        colVirVirGroupesFrame2GrilleVIR_RS.VisibleIndex = 2
        colVirVirGroupesFrame2GrilleVIR_RS.Width = 163
        '
        'colVirVirGroupesFrame2GrilleVIR_MONTANT
        '
        colVirVirGroupesFrame2GrilleVIR_MONTANT.AppearanceCell.Options.UseTextOptions = True
        ' Amount cells and header are both right-aligned, so the header sits over the digits. Each
        ' alignment needs its own UseTextOptions flag to take effect.
        colVirVirGroupesFrame2GrilleVIR_MONTANT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colVirVirGroupesFrame2GrilleVIR_MONTANT.AppearanceHeader.Options.UseTextOptions = True
        colVirVirGroupesFrame2GrilleVIR_MONTANT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colVirVirGroupesFrame2GrilleVIR_MONTANT.Caption = "Montant (EUR)"
        ' Typing in this column goes through the numeric masked editor set here. It is one of the
        ' three columns without AllowEdit False, so the view-wide Editable setting applies to it.
        colVirVirGroupesFrame2GrilleVIR_MONTANT.ColumnEdit = RITEVirVirGroupesFrame2GrilleVIR_MONTANT
        ' Format "n" is the standard numeric format with group separators and the culture's
        ' default decimals; for example, 1234.5 shows as 1,234.50 under an English culture.
        colVirVirGroupesFrame2GrilleVIR_MONTANT.DisplayFormat.FormatString = "n"
        colVirVirGroupesFrame2GrilleVIR_MONTANT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colVirVirGroupesFrame2GrilleVIR_MONTANT.FieldName = "VIR_MONTANT"
        ' MinWidth equals the starting Width of 100, so the amount column can widen but never
        ' shrink below its initial size.
        colVirVirGroupesFrame2GrilleVIR_MONTANT.MinWidth = 100
        colVirVirGroupesFrame2GrilleVIR_MONTANT.Name = "colVirVirGroupesFrame2GrilleVIR_MONTANT"
        ' Amounts are typed Decimal, which keeps them free of the binary rounding a floating-point
        ' type would introduce.
        colVirVirGroupesFrame2GrilleVIR_MONTANT.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        colVirVirGroupesFrame2GrilleVIR_MONTANT.Visible = True
        colVirVirGroupesFrame2GrilleVIR_MONTANT.VisibleIndex = 3
        colVirVirGroupesFrame2GrilleVIR_MONTANT.Width = 100
        '
        'RITEVirVirGroupesFrame2GrilleVIR_MONTANT
        '
        RITEVirVirGroupesFrame2GrilleVIR_MONTANT.AutoHeight = False
        ' The numeric mask type is set before the mask string, so that string is read as a numeric
        ' pattern.
        RITEVirVirGroupesFrame2GrilleVIR_MONTANT.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        ' MaxLength must be assigned before the next statement, because the mask is built by
        ' reading this property. If this line were moved after it, the mask would be built from
        ' the editor's default MaxLength.
        RITEVirVirGroupesFrame2GrilleVIR_MONTANT.MaxLength = 10
        ' setEditMaskMontant receives the length limit of 10 and the value 2 and returns the mask
        ' pattern used for typing amounts. Changing MaxLength therefore also changes which amounts
        ' the mask accepts.
        RITEVirVirGroupesFrame2GrilleVIR_MONTANT.Mask.EditMask = TurboDLL.General.setEditMaskMontant(RITEVirVirGroupesFrame2GrilleVIR_MONTANT.MaxLength, 2)
        RITEVirVirGroupesFrame2GrilleVIR_MONTANT.Name = "RITEVirVirGroupesFrame2GrilleVIR_MONTANT"
        ' With UseMaskAsDisplayFormat, cells not being edited are also formatted by the mask, so
        ' displayed and typed amounts look alike.
        RITEVirVirGroupesFrame2GrilleVIR_MONTANT.Mask.UseMaskAsDisplayFormat = True
        '
        'colVirVirGroupesFrame2GrilleVIR_EXECUTION
        '
        colVirVirGroupesFrame2GrilleVIR_EXECUTION.Caption = "VIR_EXECUTION"
        ' VIR_EXECUTION is another hidden carrier, typed DateTime. Unlike the other hidden
        ' columns, it also disables sorting on itself.
        colVirVirGroupesFrame2GrilleVIR_EXECUTION.FieldName = "VIR_EXECUTION"
        colVirVirGroupesFrame2GrilleVIR_EXECUTION.Name = "colVirVirGroupesFrame2GrilleVIR_EXECUTION"
        colVirVirGroupesFrame2GrilleVIR_EXECUTION.OptionsColumn.AllowEdit = False
        colVirVirGroupesFrame2GrilleVIR_EXECUTION.OptionsColumn.AllowFocus = False
        colVirVirGroupesFrame2GrilleVIR_EXECUTION.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirVirGroupesFrame2GrilleVIR_EXECUTION.OptionsColumn.AllowIncrementalSearch = False
        colVirVirGroupesFrame2GrilleVIR_EXECUTION.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirVirGroupesFrame2GrilleVIR_EXECUTION.OptionsColumn.AllowMove = False
        colVirVirGroupesFrame2GrilleVIR_EXECUTION.OptionsColumn.AllowSize = False
        colVirVirGroupesFrame2GrilleVIR_EXECUTION.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        colVirVirGroupesFrame2GrilleVIR_EXECUTION.OptionsColumn.FixedWidth = True
        colVirVirGroupesFrame2GrilleVIR_EXECUTION.OptionsColumn.ReadOnly = True
        colVirVirGroupesFrame2GrilleVIR_EXECUTION.OptionsColumn.ShowCaption = False
        colVirVirGroupesFrame2GrilleVIR_EXECUTION.OptionsColumn.ShowInCustomizationForm = False
        colVirVirGroupesFrame2GrilleVIR_EXECUTION.UnboundType = DevExpress.Data.UnboundColumnType.[DateTime]
        '
        'colVirVirGroupesFrame2GrilleVIR_REPERE
        '
        colVirVirGroupesFrame2GrilleVIR_REPERE.FieldName = "VIR_REPERE"
        ' VIR_REPERE is hidden like the others but sets no Caption. Its Width of 164 has no
        ' visible effect while the column stays hidden.
        colVirVirGroupesFrame2GrilleVIR_REPERE.Name = "colVirVirGroupesFrame2GrilleVIR_REPERE"
        colVirVirGroupesFrame2GrilleVIR_REPERE.OptionsColumn.AllowEdit = False
        colVirVirGroupesFrame2GrilleVIR_REPERE.OptionsColumn.AllowFocus = False
        colVirVirGroupesFrame2GrilleVIR_REPERE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirVirGroupesFrame2GrilleVIR_REPERE.OptionsColumn.AllowIncrementalSearch = False
        colVirVirGroupesFrame2GrilleVIR_REPERE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirVirGroupesFrame2GrilleVIR_REPERE.OptionsColumn.AllowMove = False
        colVirVirGroupesFrame2GrilleVIR_REPERE.OptionsColumn.AllowSize = False
        colVirVirGroupesFrame2GrilleVIR_REPERE.OptionsColumn.FixedWidth = True
        colVirVirGroupesFrame2GrilleVIR_REPERE.OptionsColumn.ReadOnly = True
        colVirVirGroupesFrame2GrilleVIR_REPERE.OptionsColumn.ShowCaption = False
        colVirVirGroupesFrame2GrilleVIR_REPERE.OptionsColumn.ShowInCustomizationForm = False
        colVirVirGroupesFrame2GrilleVIR_REPERE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colVirVirGroupesFrame2GrilleVIR_REPERE.Width = 164
        '
        'colVirVirGroupesFrame2GrilleVIR_AGENCE
        '
        colVirVirGroupesFrame2GrilleVIR_AGENCE.Caption = "Libellé du compte"
        ' The VIR_AGENCE field appears at visible position 4 under the header "Libellé du compte".
        ' Code must refer to it by field name VIR_AGENCE, not by the header text.
        colVirVirGroupesFrame2GrilleVIR_AGENCE.FieldName = "VIR_AGENCE"
        colVirVirGroupesFrame2GrilleVIR_AGENCE.MinWidth = 110
        colVirVirGroupesFrame2GrilleVIR_AGENCE.Name = "colVirVirGroupesFrame2GrilleVIR_AGENCE"
        ' The column is read-only and cannot be grouped or merged. Unlike the hidden columns, it
        ' can take focus and keeps incremental search, so users can land on it and type to find a
        ' row.
        colVirVirGroupesFrame2GrilleVIR_AGENCE.OptionsColumn.AllowEdit = False
        colVirVirGroupesFrame2GrilleVIR_AGENCE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirVirGroupesFrame2GrilleVIR_AGENCE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirVirGroupesFrame2GrilleVIR_AGENCE.OptionsColumn.ReadOnly = True
        colVirVirGroupesFrame2GrilleVIR_AGENCE.OptionsColumn.ShowInCustomizationForm = False
        colVirVirGroupesFrame2GrilleVIR_AGENCE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colVirVirGroupesFrame2GrilleVIR_AGENCE.Visible = True
        colVirVirGroupesFrame2GrilleVIR_AGENCE.VisibleIndex = 4
        colVirVirGroupesFrame2GrilleVIR_AGENCE.Width = 195
        '
        'colVirVirGroupesFrame2GrilleRIB
        '
        colVirVirGroupesFrame2GrilleRIB.Caption = "RIB"
        ' The RIB column is shown read-only at visible position 5, with a minimum width of 60.
        colVirVirGroupesFrame2GrilleRIB.FieldName = "RIB"
        colVirVirGroupesFrame2GrilleRIB.MinWidth = 60
        colVirVirGroupesFrame2GrilleRIB.Name = "colVirVirGroupesFrame2GrilleRIB"
        colVirVirGroupesFrame2GrilleRIB.OptionsColumn.AllowEdit = False
        colVirVirGroupesFrame2GrilleRIB.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colVirVirGroupesFrame2GrilleRIB.Visible = True
        colVirVirGroupesFrame2GrilleRIB.VisibleIndex = 5
        colVirVirGroupesFrame2GrilleRIB.Width = 167
        '
        'colVirVirGroupesFrame2GrilleVIR_LIBELLE
        '
        colVirVirGroupesFrame2GrilleVIR_LIBELLE.Caption = "Libellé"
        ' The libellé column, at visible position 6, is editable. The 30-character
        ' regular-expression editor bound here decides what users can type.
        colVirVirGroupesFrame2GrilleVIR_LIBELLE.ColumnEdit = RITEVirVirGroupesFrame2GrilleVIR_LIBELLE
        colVirVirGroupesFrame2GrilleVIR_LIBELLE.FieldName = "VIR_LIBELLE"
        colVirVirGroupesFrame2GrilleVIR_LIBELLE.MinWidth = 65
        colVirVirGroupesFrame2GrilleVIR_LIBELLE.Name = "colVirVirGroupesFrame2GrilleVIR_LIBELLE"
        colVirVirGroupesFrame2GrilleVIR_LIBELLE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colVirVirGroupesFrame2GrilleVIR_LIBELLE.Visible = True
        colVirVirGroupesFrame2GrilleVIR_LIBELLE.VisibleIndex = 6
        colVirVirGroupesFrame2GrilleVIR_LIBELLE.Width = 104
        '
        'colVirVirGroupesFrame2GrilleVIR_CB
        '
        colVirVirGroupesFrame2GrilleVIR_CB.Caption = "VIR_CB"
        ' VIR_CB, VIR_CG, VIR_COMPTE and VIR_CLERIB are four hidden columns set up like VIR_NUM
        ' but typed String. Their values travel with each row without taking screen space.
        colVirVirGroupesFrame2GrilleVIR_CB.FieldName = "VIR_CB"
        colVirVirGroupesFrame2GrilleVIR_CB.Name = "colVirVirGroupesFrame2GrilleVIR_CB"
        colVirVirGroupesFrame2GrilleVIR_CB.OptionsColumn.AllowEdit = False
        colVirVirGroupesFrame2GrilleVIR_CB.OptionsColumn.AllowFocus = False
        colVirVirGroupesFrame2GrilleVIR_CB.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirVirGroupesFrame2GrilleVIR_CB.OptionsColumn.AllowIncrementalSearch = False
        colVirVirGroupesFrame2GrilleVIR_CB.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirVirGroupesFrame2GrilleVIR_CB.OptionsColumn.AllowMove = False
        colVirVirGroupesFrame2GrilleVIR_CB.OptionsColumn.AllowSize = False
        colVirVirGroupesFrame2GrilleVIR_CB.OptionsColumn.FixedWidth = True
        colVirVirGroupesFrame2GrilleVIR_CB.OptionsColumn.ReadOnly = True
        colVirVirGroupesFrame2GrilleVIR_CB.OptionsColumn.ShowCaption = False
        colVirVirGroupesFrame2GrilleVIR_CB.OptionsColumn.ShowInCustomizationForm = False
        colVirVirGroupesFrame2GrilleVIR_CB.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVirVirGroupesFrame2GrilleVIR_CG
        '
        colVirVirGroupesFrame2GrilleVIR_CG.Caption = "VIR_CG"
        colVirVirGroupesFrame2GrilleVIR_CG.FieldName = "VIR_CG"
        colVirVirGroupesFrame2GrilleVIR_CG.Name = "colVirVirGroupesFrame2GrilleVIR_CG"
        colVirVirGroupesFrame2GrilleVIR_CG.OptionsColumn.AllowEdit = False
        colVirVirGroupesFrame2GrilleVIR_CG.OptionsColumn.AllowFocus = False
        colVirVirGroupesFrame2GrilleVIR_CG.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirVirGroupesFrame2GrilleVIR_CG.OptionsColumn.AllowIncrementalSearch = False
        colVirVirGroupesFrame2GrilleVIR_CG.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirVirGroupesFrame2GrilleVIR_CG.OptionsColumn.AllowMove = False
        colVirVirGroupesFrame2GrilleVIR_CG.OptionsColumn.AllowSize = False
        colVirVirGroupesFrame2GrilleVIR_CG.OptionsColumn.FixedWidth = True
        colVirVirGroupesFrame2GrilleVIR_CG.OptionsColumn.ReadOnly = True
        colVirVirGroupesFrame2GrilleVIR_CG.OptionsColumn.ShowCaption = False
        colVirVirGroupesFrame2GrilleVIR_CG.OptionsColumn.ShowInCustomizationForm = False
        colVirVirGroupesFrame2GrilleVIR_CG.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVirVirGroupesFrame2GrilleVIR_COMPTE
        '
        colVirVirGroupesFrame2GrilleVIR_COMPTE.Caption = "VIR_COMPTE"
        colVirVirGroupesFrame2GrilleVIR_COMPTE.FieldName = "VIR_COMPTE"
        colVirVirGroupesFrame2GrilleVIR_COMPTE.Name = "colVirVirGroupesFrame2GrilleVIR_COMPTE"
        colVirVirGroupesFrame2GrilleVIR_COMPTE.OptionsColumn.AllowEdit = False
        colVirVirGroupesFrame2GrilleVIR_COMPTE.OptionsColumn.AllowFocus = False
        colVirVirGroupesFrame2GrilleVIR_COMPTE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirVirGroupesFrame2GrilleVIR_COMPTE.OptionsColumn.AllowIncrementalSearch = False
        colVirVirGroupesFrame2GrilleVIR_COMPTE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirVirGroupesFrame2GrilleVIR_COMPTE.OptionsColumn.AllowMove = False
        colVirVirGroupesFrame2GrilleVIR_COMPTE.OptionsColumn.AllowSize = False
        colVirVirGroupesFrame2GrilleVIR_COMPTE.OptionsColumn.FixedWidth = True
        colVirVirGroupesFrame2GrilleVIR_COMPTE.OptionsColumn.ReadOnly = True
        colVirVirGroupesFrame2GrilleVIR_COMPTE.OptionsColumn.ShowCaption = False
        colVirVirGroupesFrame2GrilleVIR_COMPTE.OptionsColumn.ShowInCustomizationForm = False
        colVirVirGroupesFrame2GrilleVIR_COMPTE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVirVirGroupesFrame2GrilleVIR_CLERIB
        '
        colVirVirGroupesFrame2GrilleVIR_CLERIB.Caption = "VIR_CLERIB"
        colVirVirGroupesFrame2GrilleVIR_CLERIB.FieldName = "VIR_CLERIB"
        colVirVirGroupesFrame2GrilleVIR_CLERIB.Name = "colVirVirGroupesFrame2GrilleVIR_CLERIB"
        colVirVirGroupesFrame2GrilleVIR_CLERIB.OptionsColumn.AllowEdit = False
        colVirVirGroupesFrame2GrilleVIR_CLERIB.OptionsColumn.AllowFocus = False
        colVirVirGroupesFrame2GrilleVIR_CLERIB.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirVirGroupesFrame2GrilleVIR_CLERIB.OptionsColumn.AllowIncrementalSearch = False
        colVirVirGroupesFrame2GrilleVIR_CLERIB.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirVirGroupesFrame2GrilleVIR_CLERIB.OptionsColumn.AllowMove = False
        colVirVirGroupesFrame2GrilleVIR_CLERIB.OptionsColumn.AllowSize = False
        colVirVirGroupesFrame2GrilleVIR_CLERIB.OptionsColumn.FixedWidth = True
        colVirVirGroupesFrame2GrilleVIR_CLERIB.OptionsColumn.ReadOnly = True
        colVirVirGroupesFrame2GrilleVIR_CLERIB.OptionsColumn.ShowCaption = False
        colVirVirGroupesFrame2GrilleVIR_CLERIB.OptionsColumn.ShowInCustomizationForm = False
        colVirVirGroupesFrame2GrilleVIR_CLERIB.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVirVirGroupesFrame2GrilleVIR_TEL
        '
        colVirVirGroupesFrame2GrilleVIR_TEL.Caption = "VIR_TEL"
        ' From VIR_TEL to VIR_MAIL, the hidden columns repeat the same option set, but unlike the
        ' hidden columns above them they assign no UnboundType.
        colVirVirGroupesFrame2GrilleVIR_TEL.FieldName = "VIR_TEL"
        colVirVirGroupesFrame2GrilleVIR_TEL.Name = "colVirVirGroupesFrame2GrilleVIR_TEL"
        colVirVirGroupesFrame2GrilleVIR_TEL.OptionsColumn.AllowEdit = False
        colVirVirGroupesFrame2GrilleVIR_TEL.OptionsColumn.AllowFocus = False
        colVirVirGroupesFrame2GrilleVIR_TEL.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirVirGroupesFrame2GrilleVIR_TEL.OptionsColumn.AllowIncrementalSearch = False
        colVirVirGroupesFrame2GrilleVIR_TEL.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirVirGroupesFrame2GrilleVIR_TEL.OptionsColumn.AllowMove = False
        colVirVirGroupesFrame2GrilleVIR_TEL.OptionsColumn.AllowSize = False
        colVirVirGroupesFrame2GrilleVIR_TEL.OptionsColumn.FixedWidth = True
        colVirVirGroupesFrame2GrilleVIR_TEL.OptionsColumn.ReadOnly = True
        colVirVirGroupesFrame2GrilleVIR_TEL.OptionsColumn.ShowCaption = False
        colVirVirGroupesFrame2GrilleVIR_TEL.OptionsColumn.ShowInCustomizationForm = False
        '
        'colVirVirGroupesFrame2GrilleID_BENEF
        '
        colVirVirGroupesFrame2GrilleID_BENEF.Caption = "ID_BENEF"
        ' ID_BENEF cannot be focused and is absent from the customization form, so it is reachable
        ' only from code through the view.
        colVirVirGroupesFrame2GrilleID_BENEF.FieldName = "ID_BENEF"
        colVirVirGroupesFrame2GrilleID_BENEF.Name = "colVirVirGroupesFrame2GrilleID_BENEF"
        colVirVirGroupesFrame2GrilleID_BENEF.OptionsColumn.AllowEdit = False
        colVirVirGroupesFrame2GrilleID_BENEF.OptionsColumn.AllowFocus = False
        colVirVirGroupesFrame2GrilleID_BENEF.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirVirGroupesFrame2GrilleID_BENEF.OptionsColumn.AllowIncrementalSearch = False
        colVirVirGroupesFrame2GrilleID_BENEF.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirVirGroupesFrame2GrilleID_BENEF.OptionsColumn.AllowMove = False
        colVirVirGroupesFrame2GrilleID_BENEF.OptionsColumn.AllowSize = False
        colVirVirGroupesFrame2GrilleID_BENEF.OptionsColumn.FixedWidth = True
        colVirVirGroupesFrame2GrilleID_BENEF.OptionsColumn.ReadOnly = True
        colVirVirGroupesFrame2GrilleID_BENEF.OptionsColumn.ShowCaption = False
        colVirVirGroupesFrame2GrilleID_BENEF.OptionsColumn.ShowInCustomizationForm = False
        '
        'colVirVirGroupesFrame2GrilleVIR_AD1
        '
        colVirVirGroupesFrame2GrilleVIR_AD1.Caption = "VIR_AD1"
        ' VIR_AD1, VIR_AD2, VIR_CP and VIR_VILLE are four consecutive hidden columns with
        ' identical options.
        colVirVirGroupesFrame2GrilleVIR_AD1.FieldName = "VIR_AD1"
        colVirVirGroupesFrame2GrilleVIR_AD1.Name = "colVirVirGroupesFrame2GrilleVIR_AD1"
        colVirVirGroupesFrame2GrilleVIR_AD1.OptionsColumn.AllowEdit = False
        colVirVirGroupesFrame2GrilleVIR_AD1.OptionsColumn.AllowFocus = False
        colVirVirGroupesFrame2GrilleVIR_AD1.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirVirGroupesFrame2GrilleVIR_AD1.OptionsColumn.AllowIncrementalSearch = False
        colVirVirGroupesFrame2GrilleVIR_AD1.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirVirGroupesFrame2GrilleVIR_AD1.OptionsColumn.AllowMove = False
        colVirVirGroupesFrame2GrilleVIR_AD1.OptionsColumn.AllowSize = False
        colVirVirGroupesFrame2GrilleVIR_AD1.OptionsColumn.FixedWidth = True
        colVirVirGroupesFrame2GrilleVIR_AD1.OptionsColumn.ReadOnly = True
        colVirVirGroupesFrame2GrilleVIR_AD1.OptionsColumn.ShowCaption = False
        colVirVirGroupesFrame2GrilleVIR_AD1.OptionsColumn.ShowInCustomizationForm = False
        '
        'colVirVirGroupesFrame2GrilleVIR_AD2
        '
        colVirVirGroupesFrame2GrilleVIR_AD2.Caption = "VIR_AD2"
        colVirVirGroupesFrame2GrilleVIR_AD2.FieldName = "VIR_AD2"
        colVirVirGroupesFrame2GrilleVIR_AD2.Name = "colVirVirGroupesFrame2GrilleVIR_AD2"
        colVirVirGroupesFrame2GrilleVIR_AD2.OptionsColumn.AllowEdit = False
        colVirVirGroupesFrame2GrilleVIR_AD2.OptionsColumn.AllowFocus = False
        colVirVirGroupesFrame2GrilleVIR_AD2.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirVirGroupesFrame2GrilleVIR_AD2.OptionsColumn.AllowIncrementalSearch = False
        colVirVirGroupesFrame2GrilleVIR_AD2.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirVirGroupesFrame2GrilleVIR_AD2.OptionsColumn.AllowMove = False
        colVirVirGroupesFrame2GrilleVIR_AD2.OptionsColumn.AllowSize = False
        colVirVirGroupesFrame2GrilleVIR_AD2.OptionsColumn.FixedWidth = True
        colVirVirGroupesFrame2GrilleVIR_AD2.OptionsColumn.ReadOnly = True
        colVirVirGroupesFrame2GrilleVIR_AD2.OptionsColumn.ShowCaption = False
        colVirVirGroupesFrame2GrilleVIR_AD2.OptionsColumn.ShowInCustomizationForm = False
        '
        'colVirVirGroupesFrame2GrilleVIR_CP
        '
        colVirVirGroupesFrame2GrilleVIR_CP.Caption = "VIR_CP"
        colVirVirGroupesFrame2GrilleVIR_CP.FieldName = "VIR_CP"
        colVirVirGroupesFrame2GrilleVIR_CP.Name = "colVirVirGroupesFrame2GrilleVIR_CP"
        colVirVirGroupesFrame2GrilleVIR_CP.OptionsColumn.AllowEdit = False
        colVirVirGroupesFrame2GrilleVIR_CP.OptionsColumn.AllowFocus = False
        colVirVirGroupesFrame2GrilleVIR_CP.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirVirGroupesFrame2GrilleVIR_CP.OptionsColumn.AllowIncrementalSearch = False
        colVirVirGroupesFrame2GrilleVIR_CP.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirVirGroupesFrame2GrilleVIR_CP.OptionsColumn.AllowMove = False
        colVirVirGroupesFrame2GrilleVIR_CP.OptionsColumn.AllowSize = False
        colVirVirGroupesFrame2GrilleVIR_CP.OptionsColumn.FixedWidth = True
        colVirVirGroupesFrame2GrilleVIR_CP.OptionsColumn.ReadOnly = True
        colVirVirGroupesFrame2GrilleVIR_CP.OptionsColumn.ShowCaption = False
        colVirVirGroupesFrame2GrilleVIR_CP.OptionsColumn.ShowInCustomizationForm = False
        '
        'colVirVirGroupesFrame2GrilleVIR_VILLE
        '
        colVirVirGroupesFrame2GrilleVIR_VILLE.Caption = "VIR_VILLE"
        colVirVirGroupesFrame2GrilleVIR_VILLE.FieldName = "VIR_VILLE"
        colVirVirGroupesFrame2GrilleVIR_VILLE.Name = "colVirVirGroupesFrame2GrilleVIR_VILLE"
        colVirVirGroupesFrame2GrilleVIR_VILLE.OptionsColumn.AllowEdit = False
        colVirVirGroupesFrame2GrilleVIR_VILLE.OptionsColumn.AllowFocus = False
        colVirVirGroupesFrame2GrilleVIR_VILLE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirVirGroupesFrame2GrilleVIR_VILLE.OptionsColumn.AllowIncrementalSearch = False
        colVirVirGroupesFrame2GrilleVIR_VILLE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirVirGroupesFrame2GrilleVIR_VILLE.OptionsColumn.AllowMove = False
        colVirVirGroupesFrame2GrilleVIR_VILLE.OptionsColumn.AllowSize = False
        colVirVirGroupesFrame2GrilleVIR_VILLE.OptionsColumn.FixedWidth = True
        colVirVirGroupesFrame2GrilleVIR_VILLE.OptionsColumn.ReadOnly = True
        colVirVirGroupesFrame2GrilleVIR_VILLE.OptionsColumn.ShowCaption = False
        colVirVirGroupesFrame2GrilleVIR_VILLE.OptionsColumn.ShowInCustomizationForm = False
        '
        'colVirVirGroupesFrame2GrilleSOC_CODE
        '
        colVirVirGroupesFrame2GrilleSOC_CODE.Caption = "SOC_CODE"
        colVirVirGroupesFrame2GrilleSOC_CODE.FieldName = "SOC_CODE"
        colVirVirGroupesFrame2GrilleSOC_CODE.Name = "colVirVirGroupesFrame2GrilleSOC_CODE"
        colVirVirGroupesFrame2GrilleSOC_CODE.OptionsColumn.AllowEdit = False
        colVirVirGroupesFrame2GrilleSOC_CODE.OptionsColumn.AllowFocus = False
        colVirVirGroupesFrame2GrilleSOC_CODE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirVirGroupesFrame2GrilleSOC_CODE.OptionsColumn.AllowIncrementalSearch = False
        colVirVirGroupesFrame2GrilleSOC_CODE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirVirGroupesFrame2GrilleSOC_CODE.OptionsColumn.AllowMove = False
        colVirVirGroupesFrame2GrilleSOC_CODE.OptionsColumn.AllowSize = False
        colVirVirGroupesFrame2GrilleSOC_CODE.OptionsColumn.FixedWidth = True
        colVirVirGroupesFrame2GrilleSOC_CODE.OptionsColumn.ReadOnly = True
        colVirVirGroupesFrame2GrilleSOC_CODE.OptionsColumn.ShowCaption = False
        colVirVirGroupesFrame2GrilleSOC_CODE.OptionsColumn.ShowInCustomizationForm = False
        '
        'colVirVirGroupesFrame2GrilleDOB_CODE
        '
        colVirVirGroupesFrame2GrilleDOB_CODE.FieldName = "DOB_CODE"
        ' Apart from VIR_REPERE, DOB_CODE is the only hidden column that sets no Caption.
        colVirVirGroupesFrame2GrilleDOB_CODE.Name = "colVirVirGroupesFrame2GrilleDOB_CODE"
        colVirVirGroupesFrame2GrilleDOB_CODE.OptionsColumn.AllowEdit = False
        colVirVirGroupesFrame2GrilleDOB_CODE.OptionsColumn.AllowFocus = False
        colVirVirGroupesFrame2GrilleDOB_CODE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirVirGroupesFrame2GrilleDOB_CODE.OptionsColumn.AllowIncrementalSearch = False
        colVirVirGroupesFrame2GrilleDOB_CODE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirVirGroupesFrame2GrilleDOB_CODE.OptionsColumn.AllowMove = False
        colVirVirGroupesFrame2GrilleDOB_CODE.OptionsColumn.AllowSize = False
        colVirVirGroupesFrame2GrilleDOB_CODE.OptionsColumn.FixedWidth = True
        colVirVirGroupesFrame2GrilleDOB_CODE.OptionsColumn.ReadOnly = True
        colVirVirGroupesFrame2GrilleDOB_CODE.OptionsColumn.ShowCaption = False
        colVirVirGroupesFrame2GrilleDOB_CODE.OptionsColumn.ShowInCustomizationForm = False
        '
        'colVirVirGroupesFrame2GrilleVIR_MAIL
        '
        colVirVirGroupesFrame2GrilleVIR_MAIL.Caption = "VIR_MAIL"
        ' VIR_MAIL is the last of the 17 hidden columns. Together with the eight visible ones, it
        ' makes up the 25 columns added to the view.
        colVirVirGroupesFrame2GrilleVIR_MAIL.FieldName = "VIR_MAIL"
        colVirVirGroupesFrame2GrilleVIR_MAIL.Name = "colVirVirGroupesFrame2GrilleVIR_MAIL"
        colVirVirGroupesFrame2GrilleVIR_MAIL.OptionsColumn.AllowEdit = False
        colVirVirGroupesFrame2GrilleVIR_MAIL.OptionsColumn.AllowFocus = False
        colVirVirGroupesFrame2GrilleVIR_MAIL.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirVirGroupesFrame2GrilleVIR_MAIL.OptionsColumn.AllowIncrementalSearch = False
        colVirVirGroupesFrame2GrilleVIR_MAIL.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirVirGroupesFrame2GrilleVIR_MAIL.OptionsColumn.AllowMove = False
        colVirVirGroupesFrame2GrilleVIR_MAIL.OptionsColumn.AllowSize = False
        colVirVirGroupesFrame2GrilleVIR_MAIL.OptionsColumn.FixedWidth = True
        colVirVirGroupesFrame2GrilleVIR_MAIL.OptionsColumn.ReadOnly = True
        colVirVirGroupesFrame2GrilleVIR_MAIL.OptionsColumn.ShowCaption = False
        colVirVirGroupesFrame2GrilleVIR_MAIL.OptionsColumn.ShowInCustomizationForm = False
        '
        'colVirVirGroupesFrame2GrilleVIR_REF
        '
        colVirVirGroupesFrame2GrilleVIR_REF.Caption = "Référence"
        ' The reference column is the third editable column and the last visible one, at
        ' VisibleIndex 7. Its 12-character regular-expression editor restricts what can be typed.
        colVirVirGroupesFrame2GrilleVIR_REF.ColumnEdit = RITEVirVirGroupesFrame2GrilleVIR_REF
        colVirVirGroupesFrame2GrilleVIR_REF.FieldName = "VIR_REF"
        colVirVirGroupesFrame2GrilleVIR_REF.MinWidth = 70
        colVirVirGroupesFrame2GrilleVIR_REF.Name = "colVirVirGroupesFrame2GrilleVIR_REF"
        colVirVirGroupesFrame2GrilleVIR_REF.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colVirVirGroupesFrame2GrilleVIR_REF.Visible = True
        colVirVirGroupesFrame2GrilleVIR_REF.VisibleIndex = 7
        colVirVirGroupesFrame2GrilleVIR_REF.Width = 104
        '
        'RITEVirVirGroupesFrame2GrilleVIR_LIBELLE
        '
        RITEVirVirGroupesFrame2GrilleVIR_LIBELLE.AutoHeight = False
        ' MaxLength 30 is set before the mask because setEditMask reads this property to build the
        ' pattern. The reference editor below follows the same order for the same reason.
        RITEVirVirGroupesFrame2GrilleVIR_LIBELLE.MaxLength = 30
        ' setEditMask receives the rule name "CFONB" and the length limit, and its result becomes
        ' a regular-expression mask. Any libellé text typed must match that pattern.
        RITEVirVirGroupesFrame2GrilleVIR_LIBELLE.Mask.EditMask = General.setEditMask("CFONB", RITEVirVirGroupesFrame2GrilleVIR_LIBELLE.MaxLength)
        ' MaskType RegEx tells the editor to read the mask string set just above as a regular
        ' expression.
        RITEVirVirGroupesFrame2GrilleVIR_LIBELLE.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        RITEVirVirGroupesFrame2GrilleVIR_LIBELLE.Name = "RITEVirVirGroupesFrame2GrilleVIR_LIBELLE"
        '
        'RITEVirVirGroupesFrame2GrilleVIR_REF
        '
        RITEVirVirGroupesFrame2GrilleVIR_REF.AutoHeight = False
        ' The reference editor is built exactly like the libellé editor but with a 12-character
        ' limit. Both columns accept the same kind of characters and differ only in length.
        RITEVirVirGroupesFrame2GrilleVIR_REF.MaxLength = 12
        RITEVirVirGroupesFrame2GrilleVIR_REF.Mask.EditMask = General.setEditMask("CFONB", RITEVirVirGroupesFrame2GrilleVIR_REF.MaxLength)
        RITEVirVirGroupesFrame2GrilleVIR_REF.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        RITEVirVirGroupesFrame2GrilleVIR_REF.Name = "RITEVirVirGroupesFrame2GrilleVIR_REF"
        '
        'gfrmMainForm.kpFrame2_24
        '
        gfrmMainForm.kpFrame2_24.Controls.Add(gcFrame2VirVirGroupes)
        ' The grid was added to the panel just above. The EndInit calls then run in the same order
        ' as the BeginInit calls, so the grid, the view and each editor apply their batched
        ' settings once, with the control already parented.
        CType(gcFrame2VirVirGroupes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame2VirVirGroupes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RIICBVirVirGroupesFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RITEVirVirGroupesFrame2GrilleVIR_MONTANT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RITEVirVirGroupesFrame2GrilleVIR_LIBELLE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RITEVirVirGroupesFrame2GrilleVIR_REF, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) releases the panel's layout and forces an immediate layout pass. That
        ' pass is when Fill docking sizes the grid to the panel.
        gfrmMainForm.kpFrame2_24.ResumeLayout(True)

    End Sub

#End Region

#End Region
End Module
