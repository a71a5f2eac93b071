' Builds, at run time, a read-only DevExpress grid that lists rows with fields named BENEF_CODE,
' VIR_MONTANT, VIR_EXECUTION and others, and docks it into the main form's kpFrame2_21 panel. The
' single routine creates the GridControl, its GridView, fourteen columns and one image-combo
' editor, and stores each in a module-level field of DataGrid1 before wiring them together. The
' steps run in a fixed order: create the objects, call BeginInit and SuspendLayout, set the
' properties, then add the grid to the panel and call EndInit and ResumeLayout. This lets the
' controls apply their settings once, after all of them are assigned. The main form gfrmMainForm,
' with its panel, context menu and image collection, must already exist when this is called.
Imports DevExpress
Imports DevExpress.Data
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.TextEdit
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Card
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Printing
Imports System
Imports System.Collections.Generic
Imports System.Drawing
Imports System.Security.Permissions
Imports System.Windows.Forms

Partial Module DataGrid1

    ''' <summary>
    ''' Each call assigns new instances to every field and adds one more grid to kpFrame2_21. The
    ''' routine does not remove a grid built by an earlier call, so after a second call the first
    ''' grid is still in the panel while the fields refer to the second one.
    ''' </summary>
    Public Sub CreerGrilleVIR_VIREMENT_EN_ATTENTE()
        ' The control and its view are kept in module fields rather than locals, so the objects
        ' stay reachable by name after this routine returns.
        gcFrame2VirEnAttente = New DevExpress.XtraGrid.GridControl
        gvFrame2VirEnAttente = New DevExpress.XtraGrid.Views.Grid.GridView
        colVirEnAttenteFrame2GrilleIMAGE = New DevExpress.XtraGrid.Columns.GridColumn()
        ' The editor is only usable by the IMAGE column once it is registered in the grid's
        ' RepositoryItems and assigned as that column's ColumnEdit further down.
        RIICBVirEnAttenteFrame2Grille_IMAGE = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        colVirEnAttenteFrame2GrilleVIR_NUM = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEnAttenteFrame2GrilleBENEF_CODE = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEnAttenteFrame2GrilleVIR_RS = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEnAttenteFrame2GrilleVIR_MONTANT = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEnAttenteFrame2GrilleVIR_EXECUTION = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEnAttenteFrame2GrilleVIR_LIBELLE = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEnAttenteFrame2GrilleVIR_REF = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEnAttenteFrame2GrilleVIR_REPERE = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEnAttenteFrame2GrilleVIR_AGENCE = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEnAttenteFrame2GrilleVIR_CB = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEnAttenteFrame2GrilleVIR_CG = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEnAttenteFrame2GrilleVIR_COMPTE = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEnAttenteFrame2GrilleVIR_CLERIB = New DevExpress.XtraGrid.Columns.GridColumn()
        ' BeginInit on the grid, the view and the editor holds back their internal initialization
        ' until the matching EndInit calls. Links that point both ways, such as MainView and the
        ' view's GridControl, can therefore be set in any order without intermediate updates.
        CType(gcFrame2VirEnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2VirEnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RIICBVirEnAttenteFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Suspending the panel's layout stops the docked grid from being laid out repeatedly
        ' during setup. ResumeLayout(True) at the end performs the pending layout in a single
        ' pass.
        gfrmMainForm.kpFrame2_21.SuspendLayout()
        '
        'gcFrame2VirEnAttente
        '
        gcFrame2VirEnAttente.Dock = System.Windows.Forms.DockStyle.Fill
        ' Because Dock is Fill, the panel sizes the grid to its client area once layout resumes,
        ' so this Location and the Size below only matter until then.
        gcFrame2VirEnAttente.Location = New System.Drawing.Point(0, 0)
        ' The view is set as MainView, added to ViewCollection and pointed back at the grid
        ' through its GridControl property further down. Together these links make it the view
        ' that displays the grid's rows.
        gcFrame2VirEnAttente.MainView = gvFrame2VirEnAttente
        gcFrame2VirEnAttente.Margin = New System.Windows.Forms.Padding(0)
        gcFrame2VirEnAttente.Name = "gcFrame2VirEnAttente"
        ' Registering the editor in the grid's own repository ties it to this grid, which is what
        ' lets the IMAGE column use it as ColumnEdit.
        gcFrame2VirEnAttente.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {RIICBVirEnAttenteFrame2Grille_IMAGE})
        gcFrame2VirEnAttente.Size = New System.Drawing.Size(989, 297)
        gcFrame2VirEnAttente.TabIndex = 2
        gcFrame2VirEnAttente.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2VirEnAttente})
        ' Right clicks on the grid open the main form's cmsGCFrame2 menu instead of a menu of its
        ' own.
        gcFrame2VirEnAttente.ContextMenuStrip = gfrmMainForm.cmsGCFrame2
        ' AllowDrop must be True for Windows Forms to raise drag-and-drop events such as DragEnter
        ' and DragDrop on this control.
        gcFrame2VirEnAttente.AllowDrop = True
        '
        'gvFrame2VirEnAttente
        '
        gvFrame2VirEnAttente.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The order of this array is not the display order; each column's VisibleIndex sets that,
        ' from 0 for IMAGE to 7 for VIR_REPERE. The six columns never given Visible = True stay
        ' hidden but are still part of the view.
        gvFrame2VirEnAttente.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colVirEnAttenteFrame2GrilleIMAGE, colVirEnAttenteFrame2GrilleVIR_NUM, colVirEnAttenteFrame2GrilleBENEF_CODE, colVirEnAttenteFrame2GrilleVIR_RS, colVirEnAttenteFrame2GrilleVIR_MONTANT, colVirEnAttenteFrame2GrilleVIR_EXECUTION, colVirEnAttenteFrame2GrilleVIR_LIBELLE, colVirEnAttenteFrame2GrilleVIR_REF, colVirEnAttenteFrame2GrilleVIR_REPERE, colVirEnAttenteFrame2GrilleVIR_AGENCE, colVirEnAttenteFrame2GrilleVIR_CB, colVirEnAttenteFrame2GrilleVIR_CG, colVirEnAttenteFrame2GrilleVIR_COMPTE, colVirEnAttenteFrame2GrilleVIR_CLERIB})
        ' The focus rectangle is drawn around a single cell. EnableAppearanceFocusedCell = False
        ' below stops that cell from getting its own highlight colours, so the focused row looks
        ' uniform.
        gvFrame2VirEnAttente.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        gvFrame2VirEnAttente.GridControl = gcFrame2VirEnAttente
        ' The view's Images collection supplies the column header icons, and the IMAGE column's
        ' ImageIndex 3 is looked up here.
        gvFrame2VirEnAttente.Images = gfrmMainForm.icGrilles
        gvFrame2VirEnAttente.Name = "gvFrame2VirEnAttente"
        gvFrame2VirEnAttente.NewItemRowText = "Aucun élément n'est sélectionné"
        ' Incremental search lets the user type to jump to a matching value in the focused column.
        ' The hidden columns each opt out of it in their own blocks.
        gvFrame2VirEnAttente.OptionsBehavior.AllowIncrementalSearch = True
        ' With Editable False no in-place editor opens for any cell. The per-column AllowEdit =
        ' False settings and the editor's ReadOnly still block editing if this flag is ever
        ' switched on.
        gvFrame2VirEnAttente.OptionsBehavior.Editable = False
        ' DevExpress compares LayoutVersion with the version stored in a saved layout when
        ' restoring it. Changing this string when the column set changes lets older saved layouts
        ' be recognised as such.
        gvFrame2VirEnAttente.OptionsLayout.LayoutVersion = "1"
        gvFrame2VirEnAttente.OptionsSelection.EnableAppearanceFocusedCell = False
        ' MultiSelect lets several rows be selected at once with Ctrl or Shift, so code reading
        ' the selection must expect more than one row handle.
        gvFrame2VirEnAttente.OptionsSelection.MultiSelect = True
        ' The group panel, the row indicator column and the column filter menus are all switched
        ' off in these lines. That leaves header-click sorting and incremental search as the
        ' user's ways to reorder or find rows.
        gvFrame2VirEnAttente.OptionsView.ShowGroupPanel = False
        gvFrame2VirEnAttente.OptionsView.ShowIndicator = False
        gvFrame2VirEnAttente.OptionsCustomization.AllowFilter = False
        gvFrame2VirEnAttente.PaintStyleName = "Skin"
        ' The initial sort is ascending on the BENEF_CODE column. Because that column's type is
        ' String, the comparison is textual: codes "A10", "A2" and "B1" appear in that order.
        gvFrame2VirEnAttente.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colVirEnAttenteFrame2GrilleBENEF_CODE, DevExpress.Data.ColumnSortOrder.Ascending)})
        gvFrame2VirEnAttente.ViewCaption = "Portefeuille"
        '
        'colVirEnAttenteFrame2GrilleIMAGE
        '
        colVirEnAttenteFrame2GrilleIMAGE.ColumnEdit = RIICBVirEnAttenteFrame2Grille_IMAGE
        ' FieldName "IMAGE" is the key the grid uses to obtain this column's cell value.
        colVirEnAttenteFrame2GrilleIMAGE.FieldName = "IMAGE"
        colVirEnAttenteFrame2GrilleIMAGE.ImageAlignment = System.Drawing.StringAlignment.Center
        ' ImageIndex 3 places an icon from icGrilles in the column header, centred by
        ' ImageAlignment. The cells get their icon separately, through the editor item that maps
        ' to image index 4.
        colVirEnAttenteFrame2GrilleIMAGE.ImageIndex = 3
        colVirEnAttenteFrame2GrilleIMAGE.MinWidth = 50
        colVirEnAttenteFrame2GrilleIMAGE.Name = "colVirEnAttenteFrame2GrilleIMAGE"
        colVirEnAttenteFrame2GrilleIMAGE.OptionsColumn.AllowEdit = False
        ' AllowSize False, together with Width and MinWidth of 50, keeps the icon column at a
        ' fixed 50 pixels that the user cannot drag to another width.
        colVirEnAttenteFrame2GrilleIMAGE.OptionsColumn.AllowSize = False
        ' String is required here because the editor's only item has the string value "0". A cell
        ' holding the text "0" shows image 4, whereas an Integer 0 would not equal that string and
        ' would match no item.
        colVirEnAttenteFrame2GrilleIMAGE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colVirEnAttenteFrame2GrilleIMAGE.Visible = True
        colVirEnAttenteFrame2GrilleIMAGE.VisibleIndex = 0
        colVirEnAttenteFrame2GrilleIMAGE.Width = 50
        '
        'RIICBVirEnAttenteFrame2Grille_IMAGE
        '
        RIICBVirEnAttenteFrame2Grille_IMAGE.AutoHeight = False
        ' A combo button is declared, but because ShowDropDown is set to Never below, its list
        ' never opens.
        RIICBVirEnAttenteFrame2Grille_IMAGE.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        RIICBVirEnAttenteFrame2Grille_IMAGE.CycleOnDblClick = False
        ' Centring the glyph, with an empty item description, makes the cell show just the image
        ' in the middle.
        RIICBVirEnAttenteFrame2Grille_IMAGE.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        ' The single item has an empty description, the value "0" and image index 4. Any other
        ' cell value has no matching item.
        RIICBVirEnAttenteFrame2Grille_IMAGE.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", "0", 4)})
        ' LargeImages and SmallImages both point at icGrilles, so index 4 resolves to the same
        ' picture whichever size the editor asks for.
        RIICBVirEnAttenteFrame2Grille_IMAGE.LargeImages = gfrmMainForm.icGrilles
        RIICBVirEnAttenteFrame2Grille_IMAGE.Name = "RIICBVirEnAttenteFrame2Grille_IMAGE"
        ' ReadOnly, Never for the drop-down, no double-click cycling and no Ctrl+wheel scrolling
        ' together remove every way to change a value through this editor. It acts only as an icon
        ' renderer.
        RIICBVirEnAttenteFrame2Grille_IMAGE.ReadOnly = True
        RIICBVirEnAttenteFrame2Grille_IMAGE.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        RIICBVirEnAttenteFrame2Grille_IMAGE.ShowPopupShadow = False
        RIICBVirEnAttenteFrame2Grille_IMAGE.SmallImages = gfrmMainForm.icGrilles
        RIICBVirEnAttenteFrame2Grille_IMAGE.UseCtrlScroll = False
        '
        'colVirEnAttenteFrame2GrilleVIR_NUM
        '
        colVirEnAttenteFrame2GrilleVIR_NUM.Caption = "VIR_NUM"
        ' VIR_NUM is part of the view but hidden, because Visible is never set.
        ' ShowInCustomizationForm False keeps the user from bringing it back through the column
        ' chooser, while code can still read its value from the rows.
        colVirEnAttenteFrame2GrilleVIR_NUM.FieldName = "VIR_NUM"
        colVirEnAttenteFrame2GrilleVIR_NUM.Name = "colVirEnAttenteFrame2GrilleVIR_NUM"
        colVirEnAttenteFrame2GrilleVIR_NUM.OptionsColumn.AllowEdit = False
        ' AllowFocus False makes keyboard navigation skip this column. The same block of options
        ' appears for VIR_AGENCE, VIR_CB, VIR_CG, VIR_COMPTE and VIR_CLERIB, which are hidden in
        ' the same way.
        colVirEnAttenteFrame2GrilleVIR_NUM.OptionsColumn.AllowFocus = False
        colVirEnAttenteFrame2GrilleVIR_NUM.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirEnAttenteFrame2GrilleVIR_NUM.OptionsColumn.AllowIncrementalSearch = False
        colVirEnAttenteFrame2GrilleVIR_NUM.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirEnAttenteFrame2GrilleVIR_NUM.OptionsColumn.AllowMove = False
        colVirEnAttenteFrame2GrilleVIR_NUM.OptionsColumn.AllowSize = False
        colVirEnAttenteFrame2GrilleVIR_NUM.OptionsColumn.FixedWidth = True
        colVirEnAttenteFrame2GrilleVIR_NUM.OptionsColumn.ReadOnly = True
        colVirEnAttenteFrame2GrilleVIR_NUM.OptionsColumn.ShowCaption = False
        colVirEnAttenteFrame2GrilleVIR_NUM.OptionsColumn.ShowInCustomizationForm = False
        ' The Integer type makes VIR_NUM compare numerically, so 10 sorts after 9 rather than
        ' between 1 and 2 as it would as text.
        colVirEnAttenteFrame2GrilleVIR_NUM.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        '
        'colVirEnAttenteFrame2GrilleBENEF_CODE
        '
        colVirEnAttenteFrame2GrilleBENEF_CODE.AppearanceCell.Options.UseTextOptions = True
        ' UseTextOptions must be True, or the Near (left) alignment set on the next line is
        ' ignored.
        colVirEnAttenteFrame2GrilleBENEF_CODE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colVirEnAttenteFrame2GrilleBENEF_CODE.Caption = "Code bénéficiaire"
        colVirEnAttenteFrame2GrilleBENEF_CODE.FieldName = "BENEF_CODE"
        ' MinWidth 110 stops the column from being shrunk below 110 pixels, whether by the user or
        ' by automatic fitting. Width 173 is its starting width.
        colVirEnAttenteFrame2GrilleBENEF_CODE.MinWidth = 110
        colVirEnAttenteFrame2GrilleBENEF_CODE.Name = "colVirEnAttenteFrame2GrilleBENEF_CODE"
        colVirEnAttenteFrame2GrilleBENEF_CODE.OptionsColumn.AllowEdit = False
        colVirEnAttenteFrame2GrilleBENEF_CODE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colVirEnAttenteFrame2GrilleBENEF_CODE.Visible = True
        colVirEnAttenteFrame2GrilleBENEF_CODE.VisibleIndex = 1
        colVirEnAttenteFrame2GrilleBENEF_CODE.Width = 173
        '
        'colVirEnAttenteFrame2GrilleVIR_RS
        '
        colVirEnAttenteFrame2GrilleVIR_RS.Caption = "Nom ou raison sociale"
        colVirEnAttenteFrame2GrilleVIR_RS.FieldName = "VIR_RS"
        colVirEnAttenteFrame2GrilleVIR_RS.MinWidth = 130
        colVirEnAttenteFrame2GrilleVIR_RS.Name = "colVirEnAttenteFrame2GrilleVIR_RS"
        colVirEnAttenteFrame2GrilleVIR_RS.OptionsColumn.AllowEdit = False
        colVirEnAttenteFrame2GrilleVIR_RS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colVirEnAttenteFrame2GrilleVIR_RS.Visible = True
        colVirEnAttenteFrame2GrilleVIR_RS.VisibleIndex = 2
        colVirEnAttenteFrame2GrilleVIR_RS.Width = 164
        '
        'colVirEnAttenteFrame2GrilleVIR_MONTANT
        '
        colVirEnAttenteFrame2GrilleVIR_MONTANT.AppearanceCell.Options.UseTextOptions = True
        ' Both the amount cells and their header are right-aligned (Far), so the heading sits over
        ' the edge where the digits line up.
        colVirEnAttenteFrame2GrilleVIR_MONTANT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colVirEnAttenteFrame2GrilleVIR_MONTANT.AppearanceHeader.Options.UseTextOptions = True
        colVirEnAttenteFrame2GrilleVIR_MONTANT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colVirEnAttenteFrame2GrilleVIR_MONTANT.Caption = "Montant (EUR)"
        ' Format "n" shows a number with group separators and two decimals in the current culture.
        ' For example, 1234.5 displays as 1,234.50 under en-US and as 1 234,50 under fr-FR.
        colVirEnAttenteFrame2GrilleVIR_MONTANT.DisplayFormat.FormatString = "n"
        colVirEnAttenteFrame2GrilleVIR_MONTANT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colVirEnAttenteFrame2GrilleVIR_MONTANT.FieldName = "VIR_MONTANT"
        colVirEnAttenteFrame2GrilleVIR_MONTANT.MinWidth = 100
        colVirEnAttenteFrame2GrilleVIR_MONTANT.Name = "colVirEnAttenteFrame2GrilleVIR_MONTANT"
        colVirEnAttenteFrame2GrilleVIR_MONTANT.OptionsColumn.AllowEdit = False
        ' The Decimal type keeps the amount numeric, so the "n" format applies and sorting follows
        ' value rather than text: 99.90 comes before 100.00.
        colVirEnAttenteFrame2GrilleVIR_MONTANT.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        colVirEnAttenteFrame2GrilleVIR_MONTANT.Visible = True
        colVirEnAttenteFrame2GrilleVIR_MONTANT.VisibleIndex = 3
        colVirEnAttenteFrame2GrilleVIR_MONTANT.Width = 100
        '
        'colVirEnAttenteFrame2GrilleVIR_EXECUTION
        '
        colVirEnAttenteFrame2GrilleVIR_EXECUTION.Caption = "Exécution"
        ' Format "d" shows the current culture's short date pattern with no time part. The
        ' DateTime type below is what makes this format apply and makes the rows sort
        ' chronologically.
        colVirEnAttenteFrame2GrilleVIR_EXECUTION.DisplayFormat.FormatString = "d"
        colVirEnAttenteFrame2GrilleVIR_EXECUTION.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colVirEnAttenteFrame2GrilleVIR_EXECUTION.FieldName = "VIR_EXECUTION"
        colVirEnAttenteFrame2GrilleVIR_EXECUTION.MinWidth = 75
        colVirEnAttenteFrame2GrilleVIR_EXECUTION.Name = "colVirEnAttenteFrame2GrilleVIR_EXECUTION"
        colVirEnAttenteFrame2GrilleVIR_EXECUTION.OptionsColumn.AllowEdit = False
        colVirEnAttenteFrame2GrilleVIR_EXECUTION.UnboundType = DevExpress.Data.UnboundColumnType.[DateTime]
        colVirEnAttenteFrame2GrilleVIR_EXECUTION.Visible = True
        ' No Width is set for this column, so it keeps the library's default width, unlike the
        ' visible columns around it.
        colVirEnAttenteFrame2GrilleVIR_EXECUTION.VisibleIndex = 4
        '
        'colVirEnAttenteFrame2GrilleVIR_LIBELLE
        '
        colVirEnAttenteFrame2GrilleVIR_LIBELLE.Caption = "Libellé"
        colVirEnAttenteFrame2GrilleVIR_LIBELLE.FieldName = "VIR_LIBELLE"
        colVirEnAttenteFrame2GrilleVIR_LIBELLE.MinWidth = 60
        colVirEnAttenteFrame2GrilleVIR_LIBELLE.Name = "colVirEnAttenteFrame2GrilleVIR_LIBELLE"
        colVirEnAttenteFrame2GrilleVIR_LIBELLE.OptionsColumn.AllowEdit = False
        colVirEnAttenteFrame2GrilleVIR_LIBELLE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colVirEnAttenteFrame2GrilleVIR_LIBELLE.Visible = True
        colVirEnAttenteFrame2GrilleVIR_LIBELLE.VisibleIndex = 5
        colVirEnAttenteFrame2GrilleVIR_LIBELLE.Width = 138
        '
        'colVirEnAttenteFrame2GrilleVIR_REF
        '
        colVirEnAttenteFrame2GrilleVIR_REF.Caption = "Référence"
        colVirEnAttenteFrame2GrilleVIR_REF.FieldName = "VIR_REF"
        colVirEnAttenteFrame2GrilleVIR_REF.MinWidth = 85
        colVirEnAttenteFrame2GrilleVIR_REF.Name = "colVirEnAttenteFrame2GrilleVIR_REF"
        colVirEnAttenteFrame2GrilleVIR_REF.OptionsColumn.AllowEdit = False
        colVirEnAttenteFrame2GrilleVIR_REF.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colVirEnAttenteFrame2GrilleVIR_REF.Visible = True
        colVirEnAttenteFrame2GrilleVIR_REF.VisibleIndex = 6
        colVirEnAttenteFrame2GrilleVIR_REF.Width = 117
        '
        'colVirEnAttenteFrame2GrilleVIR_REPERE
        '
        colVirEnAttenteFrame2GrilleVIR_REPERE.Caption = "Groupe"
        ' The heading reads "Groupe" while the data field is VIR_REPERE, so code that looks up
        ' this column must use the field name or the column field, not the caption.
        colVirEnAttenteFrame2GrilleVIR_REPERE.FieldName = "VIR_REPERE"
        colVirEnAttenteFrame2GrilleVIR_REPERE.MinWidth = 75
        colVirEnAttenteFrame2GrilleVIR_REPERE.Name = "colVirEnAttenteFrame2GrilleVIR_REPERE"
        colVirEnAttenteFrame2GrilleVIR_REPERE.OptionsColumn.AllowEdit = False
        colVirEnAttenteFrame2GrilleVIR_REPERE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colVirEnAttenteFrame2GrilleVIR_REPERE.Visible = True
        colVirEnAttenteFrame2GrilleVIR_REPERE.VisibleIndex = 7
        colVirEnAttenteFrame2GrilleVIR_REPERE.Width = 192
        '
        'colVirEnAttenteFrame2GrilleVIR_AGENCE
        '
        colVirEnAttenteFrame2GrilleVIR_AGENCE.Caption = "VIR_AGENCE"
        ' VIR_AGENCE has the same hidden, unfocusable, read-only options as VIR_NUM but is typed
        ' as String. A value such as "00123" therefore keeps its leading zeros and sorts as text.
        colVirEnAttenteFrame2GrilleVIR_AGENCE.FieldName = "VIR_AGENCE"
        colVirEnAttenteFrame2GrilleVIR_AGENCE.Name = "colVirEnAttenteFrame2GrilleVIR_AGENCE"
        colVirEnAttenteFrame2GrilleVIR_AGENCE.OptionsColumn.AllowEdit = False
        colVirEnAttenteFrame2GrilleVIR_AGENCE.OptionsColumn.AllowFocus = False
        colVirEnAttenteFrame2GrilleVIR_AGENCE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirEnAttenteFrame2GrilleVIR_AGENCE.OptionsColumn.AllowIncrementalSearch = False
        colVirEnAttenteFrame2GrilleVIR_AGENCE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirEnAttenteFrame2GrilleVIR_AGENCE.OptionsColumn.AllowMove = False
        colVirEnAttenteFrame2GrilleVIR_AGENCE.OptionsColumn.AllowSize = False
        colVirEnAttenteFrame2GrilleVIR_AGENCE.OptionsColumn.FixedWidth = True
        colVirEnAttenteFrame2GrilleVIR_AGENCE.OptionsColumn.ReadOnly = True
        colVirEnAttenteFrame2GrilleVIR_AGENCE.OptionsColumn.ShowCaption = False
        colVirEnAttenteFrame2GrilleVIR_AGENCE.OptionsColumn.ShowInCustomizationForm = False
        colVirEnAttenteFrame2GrilleVIR_AGENCE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVirEnAttenteFrame2GrilleVIR_CB
        '
        colVirEnAttenteFrame2GrilleVIR_CB.Caption = "VIR_CB"
        colVirEnAttenteFrame2GrilleVIR_CB.FieldName = "VIR_CB"
        colVirEnAttenteFrame2GrilleVIR_CB.Name = "colVirEnAttenteFrame2GrilleVIR_CB"
        colVirEnAttenteFrame2GrilleVIR_CB.OptionsColumn.AllowEdit = False
        colVirEnAttenteFrame2GrilleVIR_CB.OptionsColumn.AllowFocus = False
        colVirEnAttenteFrame2GrilleVIR_CB.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirEnAttenteFrame2GrilleVIR_CB.OptionsColumn.AllowIncrementalSearch = False
        colVirEnAttenteFrame2GrilleVIR_CB.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirEnAttenteFrame2GrilleVIR_CB.OptionsColumn.AllowMove = False
        colVirEnAttenteFrame2GrilleVIR_CB.OptionsColumn.AllowSize = False
        colVirEnAttenteFrame2GrilleVIR_CB.OptionsColumn.FixedWidth = True
        colVirEnAttenteFrame2GrilleVIR_CB.OptionsColumn.ReadOnly = True
        colVirEnAttenteFrame2GrilleVIR_CB.OptionsColumn.ShowCaption = False
        colVirEnAttenteFrame2GrilleVIR_CB.OptionsColumn.ShowInCustomizationForm = False
        colVirEnAttenteFrame2GrilleVIR_CB.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVirEnAttenteFrame2GrilleVIR_CG
        '
        colVirEnAttenteFrame2GrilleVIR_CG.Caption = "VIR_CG"
        colVirEnAttenteFrame2GrilleVIR_CG.FieldName = "VIR_CG"
        colVirEnAttenteFrame2GrilleVIR_CG.Name = "colVirEnAttenteFrame2GrilleVIR_CG"
        colVirEnAttenteFrame2GrilleVIR_CG.OptionsColumn.AllowEdit = False
        colVirEnAttenteFrame2GrilleVIR_CG.OptionsColumn.AllowFocus = False
        colVirEnAttenteFrame2GrilleVIR_CG.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirEnAttenteFrame2GrilleVIR_CG.OptionsColumn.AllowIncrementalSearch = False
        colVirEnAttenteFrame2GrilleVIR_CG.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirEnAttenteFrame2GrilleVIR_CG.OptionsColumn.AllowMove = False
        colVirEnAttenteFrame2GrilleVIR_CG.OptionsColumn.AllowSize = False
        colVirEnAttenteFrame2GrilleVIR_CG.OptionsColumn.FixedWidth = True
        colVirEnAttenteFrame2GrilleVIR_CG.OptionsColumn.ReadOnly = True
        colVirEnAttenteFrame2GrilleVIR_CG.OptionsColumn.ShowCaption = False
        colVirEnAttenteFrame2GrilleVIR_CG.OptionsColumn.ShowInCustomizationForm = False
        colVirEnAttenteFrame2GrilleVIR_CG.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVirEnAttenteFrame2GrilleVIR_COMPTE
        '
        colVirEnAttenteFrame2GrilleVIR_COMPTE.Caption = "VIR_COMPTE"
        colVirEnAttenteFrame2GrilleVIR_COMPTE.FieldName = "VIR_COMPTE"
        colVirEnAttenteFrame2GrilleVIR_COMPTE.Name = "colVirEnAttenteFrame2GrilleVIR_COMPTE"
        colVirEnAttenteFrame2GrilleVIR_COMPTE.OptionsColumn.AllowEdit = False
        colVirEnAttenteFrame2GrilleVIR_COMPTE.OptionsColumn.AllowFocus = False
        colVirEnAttenteFrame2GrilleVIR_COMPTE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirEnAttenteFrame2GrilleVIR_COMPTE.OptionsColumn.AllowIncrementalSearch = False
        colVirEnAttenteFrame2GrilleVIR_COMPTE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirEnAttenteFrame2GrilleVIR_COMPTE.OptionsColumn.AllowMove = False
        colVirEnAttenteFrame2GrilleVIR_COMPTE.OptionsColumn.AllowSize = False
        colVirEnAttenteFrame2GrilleVIR_COMPTE.OptionsColumn.FixedWidth = True
        colVirEnAttenteFrame2GrilleVIR_COMPTE.OptionsColumn.ReadOnly = True
        colVirEnAttenteFrame2GrilleVIR_COMPTE.OptionsColumn.ShowCaption = False
        colVirEnAttenteFrame2GrilleVIR_COMPTE.OptionsColumn.ShowInCustomizationForm = False
        colVirEnAttenteFrame2GrilleVIR_COMPTE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVirEnAttenteFrame2GrilleVIR_CLERIB
        '
        colVirEnAttenteFrame2GrilleVIR_CLERIB.Caption = "VIR_CLERIB"
        ' This is the last of the hidden String columns. Like the others, it stays in the view's
        ' Columns collection, so its value remains available per row to code that reads it.
        colVirEnAttenteFrame2GrilleVIR_CLERIB.FieldName = "VIR_CLERIB"
        colVirEnAttenteFrame2GrilleVIR_CLERIB.Name = "colVirEnAttenteFrame2GrilleVIR_CLERIB"
        colVirEnAttenteFrame2GrilleVIR_CLERIB.OptionsColumn.AllowEdit = False
        colVirEnAttenteFrame2GrilleVIR_CLERIB.OptionsColumn.AllowFocus = False
        colVirEnAttenteFrame2GrilleVIR_CLERIB.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirEnAttenteFrame2GrilleVIR_CLERIB.OptionsColumn.AllowIncrementalSearch = False
        colVirEnAttenteFrame2GrilleVIR_CLERIB.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirEnAttenteFrame2GrilleVIR_CLERIB.OptionsColumn.AllowMove = False
        colVirEnAttenteFrame2GrilleVIR_CLERIB.OptionsColumn.AllowSize = False
        colVirEnAttenteFrame2GrilleVIR_CLERIB.OptionsColumn.FixedWidth = True
        colVirEnAttenteFrame2GrilleVIR_CLERIB.OptionsColumn.ReadOnly = True
        colVirEnAttenteFrame2GrilleVIR_CLERIB.OptionsColumn.ShowCaption = False
        colVirEnAttenteFrame2GrilleVIR_CLERIB.OptionsColumn.ShowInCustomizationForm = False
        colVirEnAttenteFrame2GrilleVIR_CLERIB.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'kpFrame2_21
        '
        gfrmMainForm.kpFrame2_21.Controls.Add(gcFrame2VirEnAttente)
        ' The grid is added to kpFrame2_21 just before this line. EndInit then runs in the same
        ' order as BeginInit, so the grid, the view and the editor apply their collected settings
        ' with everything already in place.
        CType(gcFrame2VirEnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame2VirEnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RIICBVirEnAttenteFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) runs the pending layout immediately, and that is when Dock Fill sizes
        ' the grid to the panel.
        gfrmMainForm.kpFrame2_21.ResumeLayout(True)
    End Sub

End Module
