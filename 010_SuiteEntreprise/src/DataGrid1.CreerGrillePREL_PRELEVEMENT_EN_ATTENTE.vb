' Builds a new read-only DevExpress grid and places it in the main form's panel kpFrame2_41. The
' grid lists rows with a recipient code, name, amount in euros, execution date, label, reference
' and group, plus six columns that are never displayed. The new control, its single GridView,
' fourteen columns and one image combo editor are stored in module-level fields, so other code
' reaches this grid only after this method has run. The control, view and editor enter
' initialization mode and the panel's layout is suspended first. All properties are then set and
' the grid is added to the panel, and finally initialization and layout resume in that order. Rows
' open sorted by execution date, earliest first.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports DevExpress.XtraGrid.Columns
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.DXErrorProvider


Partial Module DataGrid1

    Public Sub CreerGrillePREL_PRELEVEMENT_EN_ATTENTE()

        ' Each call creates new instances and stores them in these fields, replacing whatever they
        ' referenced before; the panel receives a further control at the end, and nothing in this
        ' method removes a grid an earlier call put there.
        gcFrame2PrelEnAttente = New DevExpress.XtraGrid.GridControl
        gvFrame2PrelEnAttente = New DevExpress.XtraGrid.Views.Grid.GridView
        colPrelEnAttenteFrame2GrillePRE_NUM = New DevExpress.XtraGrid.Columns.GridColumn
        colPrelEnAttenteFrame2GrilleIMAGE = New DevExpress.XtraGrid.Columns.GridColumn
        ' The image combo editor is created with the columns because the IMAGE column uses it to
        ' draw its cells; it must exist before the grid's RepositoryItems and the column's
        ' ColumnEdit point at it.
        RIICBPrelEnAttenteFrame2Grille_IMAGE = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox

        colPrelEnAttenteFrame2GrilleDEST_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        colPrelEnAttenteFrame2GrillePRE_RS = New DevExpress.XtraGrid.Columns.GridColumn
        colPrelEnAttenteFrame2GrillePRE_MONTANT = New DevExpress.XtraGrid.Columns.GridColumn
        colPrelEnAttenteFrame2GrillePRE_EXECUTION = New DevExpress.XtraGrid.Columns.GridColumn
        colPrelEnAttenteFrame2GrillePRE_LIBELLE = New DevExpress.XtraGrid.Columns.GridColumn
        colPrelEnAttenteFrame2GrillePRE_REF = New DevExpress.XtraGrid.Columns.GridColumn
        colPrelEnAttenteFrame2GrillePRE_AGENCE = New DevExpress.XtraGrid.Columns.GridColumn
        colPrelEnAttenteFrame2GrillePRE_CB = New DevExpress.XtraGrid.Columns.GridColumn
        colPrelEnAttenteFrame2GrillePRE_CG = New DevExpress.XtraGrid.Columns.GridColumn
        colPrelEnAttenteFrame2GrillePRE_COMPTE = New DevExpress.XtraGrid.Columns.GridColumn
        colPrelEnAttenteFrame2GrillePRE_CLERIB = New DevExpress.XtraGrid.Columns.GridColumn
        colPrelEnAttenteFrame2GrillePRE_REPERE = New DevExpress.XtraGrid.Columns.GridColumn
        ' BeginInit defers each component's internal setup while the many properties below are
        ' assigned; the matching EndInit calls near the end close each one, and both halves must
        ' stay paired.
        DirectCast(gcFrame2PrelEnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(gvFrame2PrelEnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(RIICBPrelEnAttenteFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The host panel's layout is held until ResumeLayout(True) at the end, so adding the
        ' docked grid results in a single layout pass.
        General.gfrmMainForm.kpFrame2_41.SuspendLayout()
        '
        'gcFrame2PrelEnAttente
        '
        gcFrame2PrelEnAttente.Dock = System.Windows.Forms.DockStyle.Fill
        ' With Dock set to Fill, the panel sizes the grid to its own client area when it lays out,
        ' so this location and the 981 by 311 size below hold only until that pass.
        gcFrame2PrelEnAttente.Location = New System.Drawing.Point(0, 0)
        ' MainView links the control to the view; the view is also registered in ViewCollection
        ' and given its GridControl back-reference below, so the link is set in both directions.
        gcFrame2PrelEnAttente.MainView = gvFrame2PrelEnAttente
        gcFrame2PrelEnAttente.Margin = New System.Windows.Forms.Padding(0)
        gcFrame2PrelEnAttente.Name = "gcFrame2PrelEnAttente"
        ' Registering the editor in RepositoryItems puts it in this grid's repository, which the
        ' IMAGE column's ColumnEdit then refers to.
        gcFrame2PrelEnAttente.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {RIICBPrelEnAttenteFrame2Grille_IMAGE})
        gcFrame2PrelEnAttente.Size = New System.Drawing.Size(981, 311)
        gcFrame2PrelEnAttente.TabIndex = 3
        gcFrame2PrelEnAttente.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2PrelEnAttente})
        ' The context menu is an existing one taken from the main form, not created here, so its
        ' items and handlers are whatever the main form provides.
        gcFrame2PrelEnAttente.ContextMenuStrip = General.gfrmMainForm.cmsGCFrame2

        ' AllowDrop only lets the control accept drag-and-drop; no drag events are attached in
        ' this method.
        gcFrame2PrelEnAttente.AllowDrop = True

        '
        'gvFrame2PrelEnAttente
        '
        gvFrame2PrelEnAttente.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' All fourteen columns join the view here, but the on-screen order comes from each
        ' column's VisibleIndex, not this array: IMAGE is second here yet shows at index 0.
        ' Columns never given Visible = True stay out of the display while remaining in Columns.
        gvFrame2PrelEnAttente.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colPrelEnAttenteFrame2GrillePRE_NUM, colPrelEnAttenteFrame2GrilleIMAGE, colPrelEnAttenteFrame2GrilleDEST_CODE, colPrelEnAttenteFrame2GrillePRE_RS, colPrelEnAttenteFrame2GrillePRE_MONTANT, colPrelEnAttenteFrame2GrillePRE_EXECUTION, colPrelEnAttenteFrame2GrillePRE_LIBELLE, colPrelEnAttenteFrame2GrillePRE_REF, colPrelEnAttenteFrame2GrillePRE_AGENCE, colPrelEnAttenteFrame2GrillePRE_CB, colPrelEnAttenteFrame2GrillePRE_CG, colPrelEnAttenteFrame2GrillePRE_COMPTE, colPrelEnAttenteFrame2GrillePRE_CLERIB, colPrelEnAttenteFrame2GrillePRE_REPERE})
        ' Focus is drawn around a single cell, but the focused-cell appearance is turned off
        ' below, so the row's selection appearance is what stands out.
        gvFrame2PrelEnAttente.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        gvFrame2PrelEnAttente.GridControl = gcFrame2PrelEnAttente
        ' The main form's icGrilles collection serves as the view's image list; the IMAGE column
        ' header's ImageIndex indexes into it.
        gvFrame2PrelEnAttente.Images = General.gfrmMainForm.icGrilles
        gvFrame2PrelEnAttente.Name = "gvFrame2PrelEnAttente"
        gvFrame2PrelEnAttente.NewItemRowText = "Aucun élément n'est sélectionné"
        ' Incremental search lets typing jump to a matching value in the focused column; the
        ' hidden columns each opt out of it.
        gvFrame2PrelEnAttente.OptionsBehavior.AllowIncrementalSearch = True
        ' Editing is off for the whole view and AllowEdit is False on every column, so no cell
        ' editor opens for the user; the IMAGE column's editor serves only to paint its cells.
        gvFrame2PrelEnAttente.OptionsBehavior.Editable = False
        ' When a saved layout is restored, the view compares this string with the version stored
        ' in that layout; a mismatch goes through the view's layout-upgrade handling instead of a
        ' plain restore.
        gvFrame2PrelEnAttente.OptionsLayout.LayoutVersion = "1"
        gvFrame2PrelEnAttente.OptionsSelection.EnableAppearanceFocusedCell = False
        ' With MultiSelect on, any code reading the selection must handle zero, one or many
        ' selected rows.
        gvFrame2PrelEnAttente.OptionsSelection.MultiSelect = True
        gvFrame2PrelEnAttente.OptionsView.ShowGroupPanel = False
        gvFrame2PrelEnAttente.OptionsView.ShowIndicator = False

        ' Header filtering is disabled, and the group panel and row indicator are hidden above,
        ' which leaves sorting and search as the user's ways to sift rows.
        gvFrame2PrelEnAttente.OptionsCustomization.AllowFilter = False


        gvFrame2PrelEnAttente.PaintStyleName = "Skin"
        gvFrame2PrelEnAttente.ViewCaption = "Portefeuille"
        ' The initial sort is ascending on the execution column; because that column is typed
        ' DateTime, rows order by date value rather than by the formatted text.
        gvFrame2PrelEnAttente.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colPrelEnAttenteFrame2GrillePRE_EXECUTION, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colPrelEnAttenteFrame2GrillePRE_NUM
        '
        colPrelEnAttenteFrame2GrillePRE_NUM.Caption = "PRE_NUM"
        ' PRE_NUM, like PRE_AGENCE, PRE_CB, PRE_CG, PRE_COMPTE and PRE_CLERIB below, is never made
        ' visible, and ShowInCustomizationForm = False keeps it out of the column chooser; the
        ' other options lock focus, moving, sizing, grouping and merging.
        colPrelEnAttenteFrame2GrillePRE_NUM.FieldName = "PRE_NUM"
        colPrelEnAttenteFrame2GrillePRE_NUM.Name = "colPrelEnAttenteFrame2GrillePRE_NUM"
        colPrelEnAttenteFrame2GrillePRE_NUM.OptionsColumn.AllowEdit = False
        colPrelEnAttenteFrame2GrillePRE_NUM.OptionsColumn.AllowFocus = False
        colPrelEnAttenteFrame2GrillePRE_NUM.OptionsColumn.AllowGroup = DefaultBoolean.False
        colPrelEnAttenteFrame2GrillePRE_NUM.OptionsColumn.AllowIncrementalSearch = False
        colPrelEnAttenteFrame2GrillePRE_NUM.OptionsColumn.AllowMerge = DefaultBoolean.False
        colPrelEnAttenteFrame2GrillePRE_NUM.OptionsColumn.AllowMove = False
        colPrelEnAttenteFrame2GrillePRE_NUM.OptionsColumn.AllowSize = False
        colPrelEnAttenteFrame2GrillePRE_NUM.OptionsColumn.FixedWidth = True
        colPrelEnAttenteFrame2GrillePRE_NUM.OptionsColumn.ReadOnly = True
        colPrelEnAttenteFrame2GrillePRE_NUM.OptionsColumn.ShowCaption = False
        colPrelEnAttenteFrame2GrillePRE_NUM.OptionsColumn.ShowInCustomizationForm = False

        ' The Integer type fixes the value type the grid uses for this column when comparing and
        ' formatting its values.
        colPrelEnAttenteFrame2GrillePRE_NUM.UnboundType = DevExpress.Data.UnboundColumnType.Integer

        '
        'colPrelEnAttenteFrame2GrilleIMAGE
        '
        colPrelEnAttenteFrame2GrilleIMAGE.ColumnEdit = RIICBPrelEnAttenteFrame2Grille_IMAGE
        ' The IMAGE column holds a string key, which the image combo editor maps to a picture; the
        ' editor's single item matches the value "0".
        colPrelEnAttenteFrame2GrilleIMAGE.FieldName = "IMAGE"
        colPrelEnAttenteFrame2GrilleIMAGE.ImageAlignment = System.Drawing.StringAlignment.Center
        ' ImageIndex 3 is the header glyph, taken from the view's image list and centered by
        ' ImageAlignment; it is separate from the per-cell image chosen by the editor.
        colPrelEnAttenteFrame2GrilleIMAGE.ImageIndex = 3
        ' MinWidth and Width are both 50 and AllowSize is False, so this column stays 50 pixels
        ' wide.
        colPrelEnAttenteFrame2GrilleIMAGE.MinWidth = 50
        colPrelEnAttenteFrame2GrilleIMAGE.Name = "colPrelEnAttenteFrame2GrilleIMAGE"
        colPrelEnAttenteFrame2GrilleIMAGE.OptionsColumn.AllowEdit = False
        colPrelEnAttenteFrame2GrilleIMAGE.OptionsColumn.AllowSize = False

        colPrelEnAttenteFrame2GrilleIMAGE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colPrelEnAttenteFrame2GrilleIMAGE.Visible = True
        colPrelEnAttenteFrame2GrilleIMAGE.VisibleIndex = 0
        colPrelEnAttenteFrame2GrilleIMAGE.Width = 50
        '
        'RIICBPrelEnAttenteFrame2Grille_IMAGE
        '
        RIICBPrelEnAttenteFrame2Grille_IMAGE.AutoHeight = False
        ' A combo button is declared, but ReadOnly and ShowDropDown = Never below keep the list
        ' from opening, so the editor only paints the mapped image.
        RIICBPrelEnAttenteFrame2Grille_IMAGE.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ' With CycleOnDblClick off, a double click does not step the value to the next item, which
        ' would otherwise change the cell's key.
        RIICBPrelEnAttenteFrame2Grille_IMAGE.CycleOnDblClick = False
        RIICBPrelEnAttenteFrame2Grille_IMAGE.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        ' The single item maps the cell value "0" to image 4 of icGrilles with an empty
        ' description; a cell holding any other value matches no item, so no image from this list
        ' is drawn for it.
        RIICBPrelEnAttenteFrame2Grille_IMAGE.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", "0", 4)})
        RIICBPrelEnAttenteFrame2Grille_IMAGE.LargeImages = General.gfrmMainForm.icGrilles
        RIICBPrelEnAttenteFrame2Grille_IMAGE.Name = "RIICBPrelEnAttenteFrame2Grille_IMAGE"
        RIICBPrelEnAttenteFrame2Grille_IMAGE.ReadOnly = True
        RIICBPrelEnAttenteFrame2Grille_IMAGE.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never

        RIICBPrelEnAttenteFrame2Grille_IMAGE.ShowPopupShadow = False
        ' Small and large images point at the same icGrilles collection, so index 4 selects from
        ' it whichever size the editor draws.
        RIICBPrelEnAttenteFrame2Grille_IMAGE.SmallImages = General.gfrmMainForm.icGrilles
        RIICBPrelEnAttenteFrame2Grille_IMAGE.UseCtrlScroll = False

        '
        'colPrelEnAttenteFrame2GrilleDEST_CODE
        '
        colPrelEnAttenteFrame2GrilleDEST_CODE.AppearanceCell.Options.UseTextOptions = True
        ' The recipient code is aligned to the left edge, so codes of different lengths start at
        ' the same position.
        colPrelEnAttenteFrame2GrilleDEST_CODE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colPrelEnAttenteFrame2GrilleDEST_CODE.Caption = "Code destinataire"
        colPrelEnAttenteFrame2GrilleDEST_CODE.FieldName = "DEST_CODE"
        colPrelEnAttenteFrame2GrilleDEST_CODE.MinWidth = 110
        colPrelEnAttenteFrame2GrilleDEST_CODE.Name = "colPrelEnAttenteFrame2GrilleDEST_CODE"
        colPrelEnAttenteFrame2GrilleDEST_CODE.OptionsColumn.AllowEdit = False
        ' Like the other text columns, this column is typed String, so sorting compares text: "10"
        ' comes before "9".
        colPrelEnAttenteFrame2GrilleDEST_CODE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colPrelEnAttenteFrame2GrilleDEST_CODE.Visible = True
        colPrelEnAttenteFrame2GrilleDEST_CODE.VisibleIndex = 1
        colPrelEnAttenteFrame2GrilleDEST_CODE.Width = 165
        '
        'colPrelEnAttenteFrame2GrillePRE_RS
        '
        colPrelEnAttenteFrame2GrillePRE_RS.Caption = "Nom ou raison sociale"
        colPrelEnAttenteFrame2GrillePRE_RS.FieldName = "PRE_RS"
        colPrelEnAttenteFrame2GrillePRE_RS.MinWidth = 130
        colPrelEnAttenteFrame2GrillePRE_RS.Name = "colPrelEnAttenteFrame2GrillePRE_RS"
        colPrelEnAttenteFrame2GrillePRE_RS.OptionsColumn.AllowEdit = False
        colPrelEnAttenteFrame2GrillePRE_RS.UnboundType = DevExpress.Data.UnboundColumnType.String
        colPrelEnAttenteFrame2GrillePRE_RS.Visible = True
        colPrelEnAttenteFrame2GrillePRE_RS.VisibleIndex = 2
        colPrelEnAttenteFrame2GrillePRE_RS.Width = 204
        '
        'colPrelEnAttenteFrame2GrillePRE_MONTANT
        '
        colPrelEnAttenteFrame2GrillePRE_MONTANT.AppearanceCell.Options.UseTextOptions = True
        ' Cell and header are both right-aligned, so the caption sits over the right edge of the
        ' amounts.
        colPrelEnAttenteFrame2GrillePRE_MONTANT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colPrelEnAttenteFrame2GrillePRE_MONTANT.AppearanceHeader.Options.UseTextOptions = True
        colPrelEnAttenteFrame2GrillePRE_MONTANT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colPrelEnAttenteFrame2GrillePRE_MONTANT.Caption = "Montant (EUR)"
        ' Format "n" follows the current culture's number pattern with its default two decimals:
        ' 1234.5 shows as 1,234.50 under an English culture, and with space grouping and a comma
        ' decimal under French. Only the display changes, not the stored value.
        colPrelEnAttenteFrame2GrillePRE_MONTANT.DisplayFormat.FormatString = "n"
        colPrelEnAttenteFrame2GrillePRE_MONTANT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colPrelEnAttenteFrame2GrillePRE_MONTANT.FieldName = "PRE_MONTANT"

        colPrelEnAttenteFrame2GrillePRE_MONTANT.MinWidth = 95
        colPrelEnAttenteFrame2GrillePRE_MONTANT.Name = "colPrelEnAttenteFrame2GrillePRE_MONTANT"
        colPrelEnAttenteFrame2GrillePRE_MONTANT.OptionsColumn.AllowEdit = False
        ' Decimal typing makes the amounts sort numerically, 95.00 before 1200.00, and matches the
        ' numeric display format above.
        colPrelEnAttenteFrame2GrillePRE_MONTANT.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        colPrelEnAttenteFrame2GrillePRE_MONTANT.Visible = True
        colPrelEnAttenteFrame2GrillePRE_MONTANT.VisibleIndex = 3
        colPrelEnAttenteFrame2GrillePRE_MONTANT.Width = 95
        '
        'colPrelEnAttenteFrame2GrillePRE_EXECUTION
        '
        colPrelEnAttenteFrame2GrillePRE_EXECUTION.Caption = "Exécution"
        ' Format "d" is the current culture's short date pattern, so only the date part is
        ' displayed even when the value carries a time; under a French culture it reads
        ' day/month/year.
        colPrelEnAttenteFrame2GrillePRE_EXECUTION.DisplayFormat.FormatString = "d"
        colPrelEnAttenteFrame2GrillePRE_EXECUTION.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colPrelEnAttenteFrame2GrillePRE_EXECUTION.FieldName = "PRE_EXECUTION"
        colPrelEnAttenteFrame2GrillePRE_EXECUTION.MinWidth = 75
        colPrelEnAttenteFrame2GrillePRE_EXECUTION.Name = "colPrelEnAttenteFrame2GrillePRE_EXECUTION"
        colPrelEnAttenteFrame2GrillePRE_EXECUTION.OptionsColumn.AllowEdit = False
        ' The DateTime type is what lets the ascending sort set on the view order rows by date.
        colPrelEnAttenteFrame2GrillePRE_EXECUTION.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colPrelEnAttenteFrame2GrillePRE_EXECUTION.Visible = True
        ' No Width is assigned, so this column starts at the grid's default width and cannot be
        ' narrowed below MinWidth 75.
        colPrelEnAttenteFrame2GrillePRE_EXECUTION.VisibleIndex = 4
        '
        'colPrelEnAttenteFrame2GrillePRE_LIBELLE
        '
        colPrelEnAttenteFrame2GrillePRE_LIBELLE.Caption = "Libellé"
        colPrelEnAttenteFrame2GrillePRE_LIBELLE.FieldName = "PRE_LIBELLE"
        colPrelEnAttenteFrame2GrillePRE_LIBELLE.MinWidth = 60
        colPrelEnAttenteFrame2GrillePRE_LIBELLE.Name = "colPrelEnAttenteFrame2GrillePRE_LIBELLE"
        colPrelEnAttenteFrame2GrillePRE_LIBELLE.OptionsColumn.AllowEdit = False
        colPrelEnAttenteFrame2GrillePRE_LIBELLE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colPrelEnAttenteFrame2GrillePRE_LIBELLE.Visible = True
        colPrelEnAttenteFrame2GrillePRE_LIBELLE.VisibleIndex = 5
        colPrelEnAttenteFrame2GrillePRE_LIBELLE.Width = 123
        '
        'colPrelEnAttenteFrame2GrillePRE_REF
        '
        colPrelEnAttenteFrame2GrillePRE_REF.Caption = "Référence"
        colPrelEnAttenteFrame2GrillePRE_REF.FieldName = "PRE_REF"
        colPrelEnAttenteFrame2GrillePRE_REF.MinWidth = 75
        colPrelEnAttenteFrame2GrillePRE_REF.Name = "colPrelEnAttenteFrame2GrillePRE_REF"
        colPrelEnAttenteFrame2GrillePRE_REF.OptionsColumn.AllowEdit = False
        colPrelEnAttenteFrame2GrillePRE_REF.UnboundType = DevExpress.Data.UnboundColumnType.String
        colPrelEnAttenteFrame2GrillePRE_REF.Visible = True
        colPrelEnAttenteFrame2GrillePRE_REF.VisibleIndex = 6
        colPrelEnAttenteFrame2GrillePRE_REF.Width = 121

        ' PRE_AGENCE, PRE_CB, PRE_CG, PRE_COMPTE and PRE_CLERIB share one hidden, locked
        ' configuration: no focus, grouping, merging, moving, sizing or incremental search, fixed
        ' width and read-only. Changing one of them alone makes it behave differently from the
        ' rest if it is ever displayed.
        colPrelEnAttenteFrame2GrillePRE_AGENCE.Caption = "PRE_AGENCE"
        colPrelEnAttenteFrame2GrillePRE_AGENCE.FieldName = "PRE_AGENCE"
        colPrelEnAttenteFrame2GrillePRE_AGENCE.Name = "colPrelEnAttenteFrame2GrillePRE_AGENCE"
        colPrelEnAttenteFrame2GrillePRE_AGENCE.OptionsColumn.AllowEdit = False
        colPrelEnAttenteFrame2GrillePRE_AGENCE.OptionsColumn.AllowFocus = False
        colPrelEnAttenteFrame2GrillePRE_AGENCE.OptionsColumn.AllowGroup = DefaultBoolean.False
        colPrelEnAttenteFrame2GrillePRE_AGENCE.OptionsColumn.AllowIncrementalSearch = False
        colPrelEnAttenteFrame2GrillePRE_AGENCE.OptionsColumn.AllowMerge = DefaultBoolean.False
        colPrelEnAttenteFrame2GrillePRE_AGENCE.OptionsColumn.AllowMove = False
        colPrelEnAttenteFrame2GrillePRE_AGENCE.OptionsColumn.AllowSize = False
        colPrelEnAttenteFrame2GrillePRE_AGENCE.OptionsColumn.FixedWidth = True
        colPrelEnAttenteFrame2GrillePRE_AGENCE.OptionsColumn.ReadOnly = True
        colPrelEnAttenteFrame2GrillePRE_AGENCE.OptionsColumn.ShowCaption = False
        colPrelEnAttenteFrame2GrillePRE_AGENCE.OptionsColumn.ShowInCustomizationForm = False
        colPrelEnAttenteFrame2GrillePRE_AGENCE.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colPrelEnAttenteFrame2GrillePRE_CB
        '
        colPrelEnAttenteFrame2GrillePRE_CB.Caption = "PRE_CB"
        colPrelEnAttenteFrame2GrillePRE_CB.FieldName = "PRE_CB"
        colPrelEnAttenteFrame2GrillePRE_CB.Name = "colPrelEnAttenteFrame2GrillePRE_CB"
        colPrelEnAttenteFrame2GrillePRE_CB.OptionsColumn.AllowEdit = False
        colPrelEnAttenteFrame2GrillePRE_CB.OptionsColumn.AllowFocus = False
        colPrelEnAttenteFrame2GrillePRE_CB.OptionsColumn.AllowGroup = DefaultBoolean.False
        colPrelEnAttenteFrame2GrillePRE_CB.OptionsColumn.AllowIncrementalSearch = False
        colPrelEnAttenteFrame2GrillePRE_CB.OptionsColumn.AllowMerge = DefaultBoolean.False
        colPrelEnAttenteFrame2GrillePRE_CB.OptionsColumn.AllowMove = False
        colPrelEnAttenteFrame2GrillePRE_CB.OptionsColumn.AllowSize = False
        colPrelEnAttenteFrame2GrillePRE_CB.OptionsColumn.FixedWidth = True
        colPrelEnAttenteFrame2GrillePRE_CB.OptionsColumn.ReadOnly = True
        colPrelEnAttenteFrame2GrillePRE_CB.OptionsColumn.ShowCaption = False
        colPrelEnAttenteFrame2GrillePRE_CB.OptionsColumn.ShowInCustomizationForm = False
        colPrelEnAttenteFrame2GrillePRE_CB.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colPrelEnAttenteFrame2GrillePRE_CG
        '
        colPrelEnAttenteFrame2GrillePRE_CG.Caption = "PRE_CG"
        colPrelEnAttenteFrame2GrillePRE_CG.FieldName = "PRE_CG"
        colPrelEnAttenteFrame2GrillePRE_CG.Name = "colPrelEnAttenteFrame2GrillePRE_CG"
        colPrelEnAttenteFrame2GrillePRE_CG.OptionsColumn.AllowEdit = False
        colPrelEnAttenteFrame2GrillePRE_CG.OptionsColumn.AllowFocus = False
        colPrelEnAttenteFrame2GrillePRE_CG.OptionsColumn.AllowGroup = DefaultBoolean.False
        colPrelEnAttenteFrame2GrillePRE_CG.OptionsColumn.AllowIncrementalSearch = False
        colPrelEnAttenteFrame2GrillePRE_CG.OptionsColumn.AllowMerge = DefaultBoolean.False
        colPrelEnAttenteFrame2GrillePRE_CG.OptionsColumn.AllowMove = False
        colPrelEnAttenteFrame2GrillePRE_CG.OptionsColumn.AllowSize = False
        colPrelEnAttenteFrame2GrillePRE_CG.OptionsColumn.FixedWidth = True
        colPrelEnAttenteFrame2GrillePRE_CG.OptionsColumn.ReadOnly = True
        colPrelEnAttenteFrame2GrillePRE_CG.OptionsColumn.ShowCaption = False
        colPrelEnAttenteFrame2GrillePRE_CG.OptionsColumn.ShowInCustomizationForm = False
        colPrelEnAttenteFrame2GrillePRE_CG.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colPrelEnAttenteFrame2GrillePRE_COMPTE
        '
        colPrelEnAttenteFrame2GrillePRE_COMPTE.Caption = "PRE_COMPTE"
        colPrelEnAttenteFrame2GrillePRE_COMPTE.FieldName = "PRE_COMPTE"
        colPrelEnAttenteFrame2GrillePRE_COMPTE.Name = "colPrelEnAttenteFrame2GrillePRE_COMPTE"
        colPrelEnAttenteFrame2GrillePRE_COMPTE.OptionsColumn.AllowEdit = False
        colPrelEnAttenteFrame2GrillePRE_COMPTE.OptionsColumn.AllowFocus = False
        colPrelEnAttenteFrame2GrillePRE_COMPTE.OptionsColumn.AllowGroup = DefaultBoolean.False
        colPrelEnAttenteFrame2GrillePRE_COMPTE.OptionsColumn.AllowIncrementalSearch = False
        colPrelEnAttenteFrame2GrillePRE_COMPTE.OptionsColumn.AllowMerge = DefaultBoolean.False
        colPrelEnAttenteFrame2GrillePRE_COMPTE.OptionsColumn.AllowMove = False
        colPrelEnAttenteFrame2GrillePRE_COMPTE.OptionsColumn.AllowSize = False
        colPrelEnAttenteFrame2GrillePRE_COMPTE.OptionsColumn.FixedWidth = True
        colPrelEnAttenteFrame2GrillePRE_COMPTE.OptionsColumn.ReadOnly = True
        colPrelEnAttenteFrame2GrillePRE_COMPTE.OptionsColumn.ShowCaption = False
        colPrelEnAttenteFrame2GrillePRE_COMPTE.OptionsColumn.ShowInCustomizationForm = False
        colPrelEnAttenteFrame2GrillePRE_COMPTE.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colPrelEnAttenteFrame2GrillePRE_CLERIB
        '
        colPrelEnAttenteFrame2GrillePRE_CLERIB.Caption = "PRE_CLERIB"
        colPrelEnAttenteFrame2GrillePRE_CLERIB.FieldName = "PRE_CLERIB"
        colPrelEnAttenteFrame2GrillePRE_CLERIB.Name = "colPrelEnAttenteFrame2GrillePRE_CLERIB"
        colPrelEnAttenteFrame2GrillePRE_CLERIB.OptionsColumn.AllowEdit = False
        colPrelEnAttenteFrame2GrillePRE_CLERIB.OptionsColumn.AllowFocus = False
        colPrelEnAttenteFrame2GrillePRE_CLERIB.OptionsColumn.AllowGroup = DefaultBoolean.False
        colPrelEnAttenteFrame2GrillePRE_CLERIB.OptionsColumn.AllowIncrementalSearch = False
        colPrelEnAttenteFrame2GrillePRE_CLERIB.OptionsColumn.AllowMerge = DefaultBoolean.False
        colPrelEnAttenteFrame2GrillePRE_CLERIB.OptionsColumn.AllowMove = False
        colPrelEnAttenteFrame2GrillePRE_CLERIB.OptionsColumn.AllowSize = False
        colPrelEnAttenteFrame2GrillePRE_CLERIB.OptionsColumn.FixedWidth = True
        colPrelEnAttenteFrame2GrillePRE_CLERIB.OptionsColumn.ReadOnly = True
        colPrelEnAttenteFrame2GrillePRE_CLERIB.OptionsColumn.ShowCaption = False
        colPrelEnAttenteFrame2GrillePRE_CLERIB.OptionsColumn.ShowInCustomizationForm = False
        colPrelEnAttenteFrame2GrillePRE_CLERIB.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colPrelEnAttenteFrame2GrillePRE_REPERE
        '
        colPrelEnAttenteFrame2GrillePRE_REPERE.Caption = "Groupe"
        ' PRE_REPERE appears under the caption "Groupe" in last position, VisibleIndex 7, with its
        ' width starting at 164 and never below 60.
        colPrelEnAttenteFrame2GrillePRE_REPERE.FieldName = "PRE_REPERE"
        colPrelEnAttenteFrame2GrillePRE_REPERE.MinWidth = 60
        colPrelEnAttenteFrame2GrillePRE_REPERE.Name = "colPrelEnAttenteFrame2GrillePRE_REPERE"
        colPrelEnAttenteFrame2GrillePRE_REPERE.OptionsColumn.AllowEdit = False
        colPrelEnAttenteFrame2GrillePRE_REPERE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colPrelEnAttenteFrame2GrillePRE_REPERE.Visible = True
        colPrelEnAttenteFrame2GrillePRE_REPERE.VisibleIndex = 7
        colPrelEnAttenteFrame2GrillePRE_REPERE.Width = 164
        ' The grid joins the panel while its initialization is still open, so docking and layout
        ' take effect only once EndInit and ResumeLayout run below.
        General.gfrmMainForm.kpFrame2_41.Controls.Add(gcFrame2PrelEnAttente)
        ' EndInit runs on the control, view and editor in the same order as BeginInit; only after
        ' these calls do the deferred column, sort and editor settings take effect together.
        DirectCast(gcFrame2PrelEnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(gvFrame2PrelEnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(RIICBPrelEnAttenteFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) performs the held layout immediately, which is when Fill docking
        ' sizes the grid to the panel.
        General.gfrmMainForm.kpFrame2_41.ResumeLayout(True)

    End Sub

End Module
