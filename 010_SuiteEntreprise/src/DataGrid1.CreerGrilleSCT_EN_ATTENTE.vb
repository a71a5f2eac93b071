' Builds the read-only grid for the "EN ATTENTE" step of the SCT transfer workflow and docks it
' into the main form's panel kpFrame2_SCT1. The one method creates a GridControl, its GridView,
' twenty-six columns and one image combo editor, and stores them all in module-level fields of
' DataGrid1. It then sets their properties between BeginInit/SuspendLayout and
' EndInit/ResumeLayout, so the control applies them in one batch. Eight columns are shown on
' screen. The other eighteen stay hidden but keep their field names, so each row's values can
' still be read through the view. The context menu and image collection are shared objects taken
' from gfrmMainForm, so that form and its panel must exist before this runs.
Partial Module DataGrid1

#Region "------------------------------ WORKFLOW VIREMENTS: ENATTENTE"

    ''' <summary>
    ''' Must run on the UI thread once gfrmMainForm is built. Each call creates new instances,
    ''' overwrites the module fields and adds one more grid to the panel. Calling it once per form
    ''' keeps a single grid whose fields match what is on screen.
    ''' </summary>
    Public Sub CreerGrilleSCT_EN_ATTENTE()
        ' The control and view are created before anything else, because the later assignments
        ' (MainView, GridControl, column lists) need both references at hand. Both are
        ' module-level fields, so the rest of the partial module works on these same instances.
        gcFrame2SCTEnAttente = New DevExpress.XtraGrid.GridControl()
        gvFrame2SCTEnAttente = New DevExpress.XtraGrid.Views.Grid.GridView()

        ' Creating a GridColumn does not attach it to anything. A column joins the view only
        ' through the Columns.AddRange call further down, and a column left out of that array
        ' would be configured but never used.
        colSCTEnAttenteFrame2GrilleCT_NUM = New DevExpress.XtraGrid.Columns.GridColumn()
        colSCTEnAttenteFrame2GrilleIMAGE = New DevExpress.XtraGrid.Columns.GridColumn()
        ' This editor turns a cell value in the IMAGE column into a picture. It is created here
        ' with the columns so it can be registered in the grid's repository and given
        ' BeginInit/EndInit along with the control and view.
        RIICBSCTEnAttenteFrame2Grille_IMAGE = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        colSCTEnAttenteFrame2GrilleBENEF_CODE = New DevExpress.XtraGrid.Columns.GridColumn()
        colSCTEnAttenteFrame2GrilleCT_RS = New DevExpress.XtraGrid.Columns.GridColumn()
        colSCTEnAttenteFrame2GrilleCT_MONTANT = New DevExpress.XtraGrid.Columns.GridColumn()
        colSCTEnAttenteFrame2GrilleCT_EXECUTION = New DevExpress.XtraGrid.Columns.GridColumn()
        colSCTEnAttenteFrame2GrilleCT_REF_ID = New DevExpress.XtraGrid.Columns.GridColumn()
        colSCTEnAttenteFrame2GrilleCT_AGENCE = New DevExpress.XtraGrid.Columns.GridColumn()
        colSCTEnAttenteFrame2GrilleCT_IBAN = New DevExpress.XtraGrid.Columns.GridColumn()
        colSCTEnAttenteFrame2GrilleCT_BENEF_CODEPAYS = New DevExpress.XtraGrid.Columns.GridColumn()
        colSCTEnAttenteFrame2GrilleCT_BQE_BIC = New DevExpress.XtraGrid.Columns.GridColumn()
        colSCTEnAttenteFrame2GrilleCT_BQE_CODEPAYS = New DevExpress.XtraGrid.Columns.GridColumn()
        colSCTEnAttenteFrame2GrilleCT_AD1 = New DevExpress.XtraGrid.Columns.GridColumn()
        colSCTEnAttenteFrame2GrilleCT_AD2 = New DevExpress.XtraGrid.Columns.GridColumn()
        colSCTEnAttenteFrame2GrilleCT_IBAN_FORMAT = New DevExpress.XtraGrid.Columns.GridColumn()
        colSCTEnAttenteFrame2GrilleCT_REPERE = New DevExpress.XtraGrid.Columns.GridColumn()
        colSCTEnAttenteFrame2GrilleCT_RI = New DevExpress.XtraGrid.Columns.GridColumn()
        colSCTEnAttenteFrame2GrilleCT_ECO = New DevExpress.XtraGrid.Columns.GridColumn()
        colSCTEnAttenteFrame2GrilleCT_CODEPAYS_BDF = New DevExpress.XtraGrid.Columns.GridColumn()
        colSCTEnAttenteFrame2GrilleCT_BENEF_REF = New DevExpress.XtraGrid.Columns.GridColumn()
        colSCTEnAttenteFrame2GrilleCT_ULTCDT_RS = New DevExpress.XtraGrid.Columns.GridColumn()
        colSCTEnAttenteFrame2GrilleCT_ULTCDT_AD1 = New DevExpress.XtraGrid.Columns.GridColumn()
        colSCTEnAttenteFrame2GrilleCT_ULTCDT_AD2 = New DevExpress.XtraGrid.Columns.GridColumn()
        colSCTEnAttenteFrame2GrilleCT_ULTCDT_CODEPAYS = New DevExpress.XtraGrid.Columns.GridColumn()
        colSCTEnAttenteFrame2GrilleCT_ULTCDT_IDENT = New DevExpress.XtraGrid.Columns.GridColumn()
        colSCTEnAttenteFrame2GrilleCT_LIBELLE = New DevExpress.XtraGrid.Columns.GridColumn()
        ' BeginInit on the control, view and editor defers their internal updates until the
        ' matching EndInit calls at the end. The many property assignments below are then applied
        ' together, not one refresh per setting. Each of the three BeginInit calls must stay
        ' paired with its EndInit; an unmatched call leaves the object in initialization mode.
        CType(gcFrame2SCTEnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2SCTEnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RIICBSCTEnAttenteFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).BeginInit()
        ' SuspendLayout stops the panel from laying out its children while the grid is configured
        ' and added. ResumeLayout(True) at the end of the method releases it.
        gfrmMainForm.kpFrame2_SCT1.SuspendLayout()
        '
        'gcFrame2SCTEnAttente
        '
        gcFrame2SCTEnAttente.ContextMenuStrip = gfrmMainForm.cmsGCFrame2
        ' With Fill docking, the panel decides the grid's bounds. The Location and Size set below
        ' are only starting values, replaced when the panel lays out its docked child.
        gcFrame2SCTEnAttente.Dock = System.Windows.Forms.DockStyle.Fill
        gcFrame2SCTEnAttente.Location = New System.Drawing.Point(0, 0)
        ' MainView, ViewCollection and the view's GridControl property link the control and view
        ' in both directions. The grid displays a view only once it is the control's MainView, so
        ' all three links need to stay in place.
        gcFrame2SCTEnAttente.MainView = gvFrame2SCTEnAttente
        gcFrame2SCTEnAttente.Margin = New System.Windows.Forms.Padding(0)
        gcFrame2SCTEnAttente.Name = "gcFrame2SCTEnAttente"
        ' The image combo editor is registered in the grid's repository, which lets the IMAGE
        ' column refer to it through ColumnEdit. Repository items used by a column should live in
        ' the repository of the grid that owns the column.
        gcFrame2SCTEnAttente.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {RIICBSCTEnAttenteFrame2Grille_IMAGE})
        gcFrame2SCTEnAttente.Size = New System.Drawing.Size(1009, 361)
        gcFrame2SCTEnAttente.TabIndex = 4
        gcFrame2SCTEnAttente.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2SCTEnAttente})
        ' AllowDrop lets the control take part in Windows Forms drag-and-drop, raising DragEnter
        ' and DragDrop when something is dragged over it.
        gcFrame2SCTEnAttente.AllowDrop = True
        '
        'gvFrame2SCTEnAttente
        '
        gvFrame2SCTEnAttente.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The order of this array is the order of the Columns collection, not the order on screen.
        ' Screen order comes from Visible and VisibleIndex on each column: image, Code
        ' bénéficiaire, Nom ou raison sociale, Montant (EUR), Exécution, Libellé, Référence,
        ' Groupe. The eighteen columns that never set Visible stay hidden but remain in the
        ' collection.
        gvFrame2SCTEnAttente.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colSCTEnAttenteFrame2GrilleCT_NUM, colSCTEnAttenteFrame2GrilleIMAGE, colSCTEnAttenteFrame2GrilleBENEF_CODE, colSCTEnAttenteFrame2GrilleCT_RS, colSCTEnAttenteFrame2GrilleCT_MONTANT, colSCTEnAttenteFrame2GrilleCT_EXECUTION, colSCTEnAttenteFrame2GrilleCT_REF_ID, colSCTEnAttenteFrame2GrilleCT_AGENCE, colSCTEnAttenteFrame2GrilleCT_IBAN, colSCTEnAttenteFrame2GrilleCT_BENEF_CODEPAYS, colSCTEnAttenteFrame2GrilleCT_BQE_BIC, colSCTEnAttenteFrame2GrilleCT_BQE_CODEPAYS, colSCTEnAttenteFrame2GrilleCT_AD1, colSCTEnAttenteFrame2GrilleCT_AD2, colSCTEnAttenteFrame2GrilleCT_IBAN_FORMAT, colSCTEnAttenteFrame2GrilleCT_REPERE, colSCTEnAttenteFrame2GrilleCT_RI, colSCTEnAttenteFrame2GrilleCT_ECO, colSCTEnAttenteFrame2GrilleCT_CODEPAYS_BDF, colSCTEnAttenteFrame2GrilleCT_BENEF_REF, colSCTEnAttenteFrame2GrilleCT_ULTCDT_RS, colSCTEnAttenteFrame2GrilleCT_ULTCDT_AD1, colSCTEnAttenteFrame2GrilleCT_ULTCDT_AD2, colSCTEnAttenteFrame2GrilleCT_ULTCDT_CODEPAYS, colSCTEnAttenteFrame2GrilleCT_ULTCDT_IDENT, colSCTEnAttenteFrame2GrilleCT_LIBELLE})
        ' Row-focus drawing together with EnableAppearanceFocusedCell False marks the whole
        ' focused row instead of one highlighted cell. That matches a grid where no cell is ever
        ' edited.
        gvFrame2SCTEnAttente.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        gvFrame2SCTEnAttente.GridControl = gcFrame2SCTEnAttente
        ' Column header ImageIndex values point into the view's Images collection. The picture in
        ' the IMAGE column header is taken from icGrilles through this assignment.
        gvFrame2SCTEnAttente.Images = gfrmMainForm.icGrilles
        gvFrame2SCTEnAttente.Name = "gvFrame2SCTEnAttente"
        gvFrame2SCTEnAttente.NewItemRowText = "Aucun élément n'est sélectionné"
        ' With incremental search on, typing while the grid has focus moves the focus to the first
        ' row whose value in the focused column starts with the typed text. Columns that switch it
        ' off themselves are left out of this search.
        gvFrame2SCTEnAttente.OptionsBehavior.AllowIncrementalSearch = True
        ' Editable False at view level already blocks in-place editing, and every column also sets
        ' AllowEdit False. Enabling editing would therefore need both levels changed, plus the
        ' editor's ReadOnly for the IMAGE column.
        gvFrame2SCTEnAttente.OptionsBehavior.Editable = False
        ' Filtering is switched off, so header filter buttons and the filter editor are not
        ' offered. The user cannot narrow the list from within the grid.
        gvFrame2SCTEnAttente.OptionsCustomization.AllowFilter = False
        ' The layout version is stored whenever the view's layout is saved. When a saved layout
        ' with a different version is restored, DevExpress raises the view's LayoutUpgrade event,
        ' so raise this number when the column set changes.
        gvFrame2SCTEnAttente.OptionsLayout.LayoutVersion = "1"
        gvFrame2SCTEnAttente.OptionsSelection.EnableAppearanceFocusedCell = False
        ' Several rows can be selected at once with Ctrl or Shift. Code that acts on the selection
        ' has to read the view's selected rows; the focused row alone would miss the others.
        gvFrame2SCTEnAttente.OptionsSelection.MultiSelect = True
        ' Neither the group panel nor the row indicator is drawn, so the first visible column, the
        ' IMAGE column, starts right at the grid's left edge.
        gvFrame2SCTEnAttente.OptionsView.ShowGroupPanel = False
        gvFrame2SCTEnAttente.OptionsView.ShowIndicator = False
        ' The Skin paint style draws the view with the DevExpress skin active in the application,
        ' not a fixed style.
        gvFrame2SCTEnAttente.PaintStyleName = "Skin"
        ' Rows start sorted ascending on CT_EXECUTION, earliest execution first. Because that
        ' column is typed DateTime, the order is chronological, not alphabetical on the displayed
        ' short-date text, which in day-first cultures would put any "01" date ahead of all "02"
        ' dates whatever the month.
        gvFrame2SCTEnAttente.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colSCTEnAttenteFrame2GrilleCT_EXECUTION, DevExpress.Data.ColumnSortOrder.Ascending)})
        gvFrame2SCTEnAttente.ViewCaption = "Portefeuille"
        '
        'colSCTEnAttenteFrame2GrilleCT_NUM
        '
        colSCTEnAttenteFrame2GrilleCT_NUM.Caption = "CT_NUM"
        ' CT_NUM is hidden, has no caption, cannot be focused, moved or resized, and is kept out
        ' of the customization form. The user has no path to show or change it, yet it stays in
        ' the view so each row's value can be read.
        colSCTEnAttenteFrame2GrilleCT_NUM.FieldName = "CT_NUM"
        colSCTEnAttenteFrame2GrilleCT_NUM.Name = "colSCTEnAttenteFrame2GrilleCT_NUM"
        colSCTEnAttenteFrame2GrilleCT_NUM.OptionsColumn.AllowEdit = False
        colSCTEnAttenteFrame2GrilleCT_NUM.OptionsColumn.AllowFocus = False
        colSCTEnAttenteFrame2GrilleCT_NUM.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSCTEnAttenteFrame2GrilleCT_NUM.OptionsColumn.AllowIncrementalSearch = False
        colSCTEnAttenteFrame2GrilleCT_NUM.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSCTEnAttenteFrame2GrilleCT_NUM.OptionsColumn.AllowMove = False
        colSCTEnAttenteFrame2GrilleCT_NUM.OptionsColumn.AllowSize = False
        colSCTEnAttenteFrame2GrilleCT_NUM.OptionsColumn.FixedWidth = True
        colSCTEnAttenteFrame2GrilleCT_NUM.OptionsColumn.ReadOnly = True
        colSCTEnAttenteFrame2GrilleCT_NUM.OptionsColumn.ShowCaption = False
        colSCTEnAttenteFrame2GrilleCT_NUM.OptionsColumn.ShowInCustomizationForm = False
        ' The Integer unbound type makes the view treat these values as numbers. When sorting or
        ' comparing, 2 then comes before 10, where text order would put "10" before "2".
        colSCTEnAttenteFrame2GrilleCT_NUM.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        '
        'colSCTEnAttenteFrame2GrilleIMAGE
        '
        colSCTEnAttenteFrame2GrilleIMAGE.ColumnEdit = RIICBSCTEnAttenteFrame2Grille_IMAGE
        colSCTEnAttenteFrame2GrilleIMAGE.FieldName = "IMAGE"
        colSCTEnAttenteFrame2GrilleIMAGE.ImageAlignment = System.Drawing.StringAlignment.Center
        ' ImageIndex 3 draws image 3 of icGrilles in the column header, and ImageAlignment centres
        ' it there. Cells take their picture from the editor item instead, which uses index 4.
        colSCTEnAttenteFrame2GrilleIMAGE.ImageIndex = 3
        ' MinWidth and Width are both 50 and AllowSize is False. Together they give a column fixed
        ' at 50 pixels that the user cannot drag wider or narrower.
        colSCTEnAttenteFrame2GrilleIMAGE.MinWidth = 50
        colSCTEnAttenteFrame2GrilleIMAGE.Name = "colSCTEnAttenteFrame2GrilleIMAGE"
        colSCTEnAttenteFrame2GrilleIMAGE.OptionsColumn.AllowEdit = False
        colSCTEnAttenteFrame2GrilleIMAGE.OptionsColumn.AllowSize = False
        colSCTEnAttenteFrame2GrilleIMAGE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSCTEnAttenteFrame2GrilleIMAGE.Visible = True
        colSCTEnAttenteFrame2GrilleIMAGE.VisibleIndex = 0
        colSCTEnAttenteFrame2GrilleIMAGE.Width = 50
        '
        'RIICBSCTEnAttenteFrame2Grille_IMAGE
        '
        RIICBSCTEnAttenteFrame2Grille_IMAGE.AutoHeight = False
        ' A combo button is defined, but ShowDropDown Never and ReadOnly True further down keep
        ' the list from ever opening. The editor serves only to draw the image for a value.
        RIICBSCTEnAttenteFrame2Grille_IMAGE.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ' CycleOnDblClick and UseCtrlScroll are both off, so a double-click or Ctrl+mouse wheel
        ' cannot step the cell to another item and change the value the picture stands for.
        RIICBSCTEnAttenteFrame2Grille_IMAGE.CycleOnDblClick = False
        ' GlyphAlignment Center draws the picture in the middle of the 50-pixel cell.
        RIICBSCTEnAttenteFrame2Grille_IMAGE.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        ' The only item has an empty description, value "0" and image index 4. A cell whose value
        ' is the string "0" finds this item, and image 4 of icGrilles is drawn centred. A cell
        ' holding "1", or an empty value, finds no item in this list, so it gets no picture from
        ' it.
        RIICBSCTEnAttenteFrame2Grille_IMAGE.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", "0", 4)})
        ' Large and small images both point to icGrilles, so index 4 resolves to the same picture
        ' whichever size the editor asks for.
        RIICBSCTEnAttenteFrame2Grille_IMAGE.LargeImages = gfrmMainForm.icGrilles
        RIICBSCTEnAttenteFrame2Grille_IMAGE.Name = "RIICBSCTEnAttenteFrame2Grille_IMAGE"
        RIICBSCTEnAttenteFrame2Grille_IMAGE.ReadOnly = True
        RIICBSCTEnAttenteFrame2Grille_IMAGE.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        RIICBSCTEnAttenteFrame2Grille_IMAGE.ShowPopupShadow = False
        RIICBSCTEnAttenteFrame2Grille_IMAGE.SmallImages = gfrmMainForm.icGrilles
        RIICBSCTEnAttenteFrame2Grille_IMAGE.UseCtrlScroll = False
        '
        'colSCTEnAttenteFrame2GrilleBENEF_CODE
        '
        colSCTEnAttenteFrame2GrilleBENEF_CODE.AppearanceCell.Options.UseTextOptions = True
        ' UseTextOptions must be True, or the HAlignment that follows is ignored. Near alignment
        ' left-aligns the beneficiary code in its cells.
        colSCTEnAttenteFrame2GrilleBENEF_CODE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colSCTEnAttenteFrame2GrilleBENEF_CODE.Caption = "Code bénéficiaire"
        colSCTEnAttenteFrame2GrilleBENEF_CODE.FieldName = "BENEF_CODE"
        ' MinWidth 110 is the floor when the user resizes or the view fits columns to its width.
        ' Width 143 is only the starting size.
        colSCTEnAttenteFrame2GrilleBENEF_CODE.MinWidth = 110
        colSCTEnAttenteFrame2GrilleBENEF_CODE.Name = "colSCTEnAttenteFrame2GrilleBENEF_CODE"
        colSCTEnAttenteFrame2GrilleBENEF_CODE.OptionsColumn.AllowEdit = False
        colSCTEnAttenteFrame2GrilleBENEF_CODE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSCTEnAttenteFrame2GrilleBENEF_CODE.Visible = True
        colSCTEnAttenteFrame2GrilleBENEF_CODE.VisibleIndex = 1
        colSCTEnAttenteFrame2GrilleBENEF_CODE.Width = 143
        '
        'colSCTEnAttenteFrame2GrilleCT_RS
        '
        colSCTEnAttenteFrame2GrilleCT_RS.Caption = "Nom ou raison sociale"
        colSCTEnAttenteFrame2GrilleCT_RS.FieldName = "CT_RS"
        ' The minimum width of 130 keeps the name column from being squeezed below that, whatever
        ' the other columns take.
        colSCTEnAttenteFrame2GrilleCT_RS.MinWidth = 130
        colSCTEnAttenteFrame2GrilleCT_RS.Name = "colSCTEnAttenteFrame2GrilleCT_RS"
        colSCTEnAttenteFrame2GrilleCT_RS.OptionsColumn.AllowEdit = False
        colSCTEnAttenteFrame2GrilleCT_RS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSCTEnAttenteFrame2GrilleCT_RS.Visible = True
        colSCTEnAttenteFrame2GrilleCT_RS.VisibleIndex = 2
        colSCTEnAttenteFrame2GrilleCT_RS.Width = 203
        '
        'colSCTEnAttenteFrame2GrilleCT_MONTANT
        '
        colSCTEnAttenteFrame2GrilleCT_MONTANT.AppearanceCell.Options.UseTextOptions = True
        ' Cell text and header caption are both right-aligned. Amounts then line up on their last
        ' digit, and the caption sits above the digits.
        colSCTEnAttenteFrame2GrilleCT_MONTANT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colSCTEnAttenteFrame2GrilleCT_MONTANT.AppearanceHeader.Options.UseTextOptions = True
        colSCTEnAttenteFrame2GrilleCT_MONTANT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colSCTEnAttenteFrame2GrilleCT_MONTANT.Caption = "Montant (EUR)"
        ' The "n" format groups thousands and uses the current culture's decimal count. Under
        ' en-US, with 2 decimals, a value of 1234.5 shows as 1,234.50.
        colSCTEnAttenteFrame2GrilleCT_MONTANT.DisplayFormat.FormatString = "n"
        colSCTEnAttenteFrame2GrilleCT_MONTANT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colSCTEnAttenteFrame2GrilleCT_MONTANT.FieldName = "CT_MONTANT"
        colSCTEnAttenteFrame2GrilleCT_MONTANT.MinWidth = 100
        colSCTEnAttenteFrame2GrilleCT_MONTANT.Name = "colSCTEnAttenteFrame2GrilleCT_MONTANT"
        colSCTEnAttenteFrame2GrilleCT_MONTANT.OptionsColumn.AllowEdit = False
        ' The Decimal type keeps amounts exact when the view sorts or compares them, free of
        ' binary floating-point rounding.
        colSCTEnAttenteFrame2GrilleCT_MONTANT.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        colSCTEnAttenteFrame2GrilleCT_MONTANT.Visible = True
        colSCTEnAttenteFrame2GrilleCT_MONTANT.VisibleIndex = 3
        colSCTEnAttenteFrame2GrilleCT_MONTANT.Width = 127
        '
        'colSCTEnAttenteFrame2GrilleCT_EXECUTION
        '
        colSCTEnAttenteFrame2GrilleCT_EXECUTION.Caption = "Exécution"
        ' The "d" format uses the current culture's short date pattern, so any time-of-day part of
        ' the value is not shown.
        colSCTEnAttenteFrame2GrilleCT_EXECUTION.DisplayFormat.FormatString = "d"
        colSCTEnAttenteFrame2GrilleCT_EXECUTION.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colSCTEnAttenteFrame2GrilleCT_EXECUTION.FieldName = "CT_EXECUTION"
        colSCTEnAttenteFrame2GrilleCT_EXECUTION.MinWidth = 75
        colSCTEnAttenteFrame2GrilleCT_EXECUTION.Name = "colSCTEnAttenteFrame2GrilleCT_EXECUTION"
        colSCTEnAttenteFrame2GrilleCT_EXECUTION.OptionsColumn.AllowEdit = False
        ' The DateTime type is what makes the initial sort on this column chronological.
        colSCTEnAttenteFrame2GrilleCT_EXECUTION.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colSCTEnAttenteFrame2GrilleCT_EXECUTION.Visible = True
        ' Exécution sits at position 4. Positions 5 and 6 go to Libellé and Référence, which
        ' appear in the reverse of their order in the Columns array.
        colSCTEnAttenteFrame2GrilleCT_EXECUTION.VisibleIndex = 4
        colSCTEnAttenteFrame2GrilleCT_EXECUTION.Width = 94
        '
        'colSCTEnAttenteFrame2GrilleCT_REF_ID
        '
        colSCTEnAttenteFrame2GrilleCT_REF_ID.Caption = "Référence"
        colSCTEnAttenteFrame2GrilleCT_REF_ID.FieldName = "CT_REF_ID"
        colSCTEnAttenteFrame2GrilleCT_REF_ID.MinWidth = 75
        colSCTEnAttenteFrame2GrilleCT_REF_ID.Name = "colSCTEnAttenteFrame2GrilleCT_REF_ID"
        colSCTEnAttenteFrame2GrilleCT_REF_ID.OptionsColumn.AllowEdit = False
        colSCTEnAttenteFrame2GrilleCT_REF_ID.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSCTEnAttenteFrame2GrilleCT_REF_ID.Visible = True
        ' Référence sits at position 6, after Libellé, even though it comes earlier in the Columns
        ' array.
        colSCTEnAttenteFrame2GrilleCT_REF_ID.VisibleIndex = 6
        colSCTEnAttenteFrame2GrilleCT_REF_ID.Width = 112
        '
        'colSCTEnAttenteFrame2GrilleCT_AGENCE
        '
        colSCTEnAttenteFrame2GrilleCT_AGENCE.Caption = "CT_AGENCE"
        ' CT_AGENCE follows the same locked, hidden pattern as CT_NUM but holds text. Visible is
        ' never set, so it takes no screen space, yet its value stays readable through the view.
        colSCTEnAttenteFrame2GrilleCT_AGENCE.FieldName = "CT_AGENCE"
        colSCTEnAttenteFrame2GrilleCT_AGENCE.Name = "colSCTEnAttenteFrame2GrilleCT_AGENCE"
        colSCTEnAttenteFrame2GrilleCT_AGENCE.OptionsColumn.AllowEdit = False
        ' AllowFocus False makes keyboard and mouse navigation skip this column, so the focused
        ' cell can never land on it.
        colSCTEnAttenteFrame2GrilleCT_AGENCE.OptionsColumn.AllowFocus = False
        colSCTEnAttenteFrame2GrilleCT_AGENCE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSCTEnAttenteFrame2GrilleCT_AGENCE.OptionsColumn.AllowIncrementalSearch = False
        colSCTEnAttenteFrame2GrilleCT_AGENCE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSCTEnAttenteFrame2GrilleCT_AGENCE.OptionsColumn.AllowMove = False
        colSCTEnAttenteFrame2GrilleCT_AGENCE.OptionsColumn.AllowSize = False
        colSCTEnAttenteFrame2GrilleCT_AGENCE.OptionsColumn.FixedWidth = True
        colSCTEnAttenteFrame2GrilleCT_AGENCE.OptionsColumn.ReadOnly = True
        colSCTEnAttenteFrame2GrilleCT_AGENCE.OptionsColumn.ShowCaption = False
        ' ShowInCustomizationForm False keeps the column out of the column chooser. Hiding it
        ' therefore holds even for users who open customization.
        colSCTEnAttenteFrame2GrilleCT_AGENCE.OptionsColumn.ShowInCustomizationForm = False
        colSCTEnAttenteFrame2GrilleCT_AGENCE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colSCTEnAttenteFrame2GrilleCT_IBAN
        '
        colSCTEnAttenteFrame2GrilleCT_IBAN.Caption = "CT_IBAN"
        ' CT_IBAN is locked and hidden like CT_AGENCE. Its value is reachable only by field name
        ' through the view.
        colSCTEnAttenteFrame2GrilleCT_IBAN.FieldName = "CT_IBAN"
        colSCTEnAttenteFrame2GrilleCT_IBAN.Name = "colSCTEnAttenteFrame2GrilleCT_IBAN"
        colSCTEnAttenteFrame2GrilleCT_IBAN.OptionsColumn.AllowEdit = False
        colSCTEnAttenteFrame2GrilleCT_IBAN.OptionsColumn.AllowFocus = False
        colSCTEnAttenteFrame2GrilleCT_IBAN.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSCTEnAttenteFrame2GrilleCT_IBAN.OptionsColumn.AllowIncrementalSearch = False
        colSCTEnAttenteFrame2GrilleCT_IBAN.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSCTEnAttenteFrame2GrilleCT_IBAN.OptionsColumn.AllowMove = False
        colSCTEnAttenteFrame2GrilleCT_IBAN.OptionsColumn.AllowSize = False
        colSCTEnAttenteFrame2GrilleCT_IBAN.OptionsColumn.FixedWidth = True
        colSCTEnAttenteFrame2GrilleCT_IBAN.OptionsColumn.ReadOnly = True
        ' ShowCaption False leaves the header blank even if the column were made visible. The
        ' Caption then only names the column.
        colSCTEnAttenteFrame2GrilleCT_IBAN.OptionsColumn.ShowCaption = False
        colSCTEnAttenteFrame2GrilleCT_IBAN.OptionsColumn.ShowInCustomizationForm = False
        colSCTEnAttenteFrame2GrilleCT_IBAN.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colSCTEnAttenteFrame2GrilleCT_BENEF_CODEPAYS
        '
        colSCTEnAttenteFrame2GrilleCT_BENEF_CODEPAYS.Caption = "CT_BENEF_CODEPAYS"
        ' CT_BENEF_CODEPAYS is hidden and locked like the columns before it.
        colSCTEnAttenteFrame2GrilleCT_BENEF_CODEPAYS.FieldName = "CT_BENEF_CODEPAYS"
        colSCTEnAttenteFrame2GrilleCT_BENEF_CODEPAYS.Name = "colSCTEnAttenteFrame2GrilleCT_BENEF_CODEPAYS"
        colSCTEnAttenteFrame2GrilleCT_BENEF_CODEPAYS.OptionsColumn.AllowEdit = False
        colSCTEnAttenteFrame2GrilleCT_BENEF_CODEPAYS.OptionsColumn.AllowFocus = False
        ' AllowGroup False forbids grouping by this column. This matches the hidden group panel,
        ' which already removes the usual way to group.
        colSCTEnAttenteFrame2GrilleCT_BENEF_CODEPAYS.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSCTEnAttenteFrame2GrilleCT_BENEF_CODEPAYS.OptionsColumn.AllowIncrementalSearch = False
        colSCTEnAttenteFrame2GrilleCT_BENEF_CODEPAYS.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSCTEnAttenteFrame2GrilleCT_BENEF_CODEPAYS.OptionsColumn.AllowMove = False
        colSCTEnAttenteFrame2GrilleCT_BENEF_CODEPAYS.OptionsColumn.AllowSize = False
        colSCTEnAttenteFrame2GrilleCT_BENEF_CODEPAYS.OptionsColumn.FixedWidth = True
        colSCTEnAttenteFrame2GrilleCT_BENEF_CODEPAYS.OptionsColumn.ReadOnly = True
        colSCTEnAttenteFrame2GrilleCT_BENEF_CODEPAYS.OptionsColumn.ShowCaption = False
        colSCTEnAttenteFrame2GrilleCT_BENEF_CODEPAYS.OptionsColumn.ShowInCustomizationForm = False
        colSCTEnAttenteFrame2GrilleCT_BENEF_CODEPAYS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colSCTEnAttenteFrame2GrilleCT_BQE_BIC
        '
        colSCTEnAttenteFrame2GrilleCT_BQE_BIC.Caption = "CT_BQE_BIC"
        ' CT_BQE_BIC is hidden and locked with the same options as the other hidden text columns.
        colSCTEnAttenteFrame2GrilleCT_BQE_BIC.FieldName = "CT_BQE_BIC"
        colSCTEnAttenteFrame2GrilleCT_BQE_BIC.Name = "colSCTEnAttenteFrame2GrilleCT_BQE_BIC"
        colSCTEnAttenteFrame2GrilleCT_BQE_BIC.OptionsColumn.AllowEdit = False
        colSCTEnAttenteFrame2GrilleCT_BQE_BIC.OptionsColumn.AllowFocus = False
        colSCTEnAttenteFrame2GrilleCT_BQE_BIC.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        ' Incremental search is off for this column, so typed text is never matched against its
        ' values.
        colSCTEnAttenteFrame2GrilleCT_BQE_BIC.OptionsColumn.AllowIncrementalSearch = False
        colSCTEnAttenteFrame2GrilleCT_BQE_BIC.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSCTEnAttenteFrame2GrilleCT_BQE_BIC.OptionsColumn.AllowMove = False
        colSCTEnAttenteFrame2GrilleCT_BQE_BIC.OptionsColumn.AllowSize = False
        colSCTEnAttenteFrame2GrilleCT_BQE_BIC.OptionsColumn.FixedWidth = True
        colSCTEnAttenteFrame2GrilleCT_BQE_BIC.OptionsColumn.ReadOnly = True
        colSCTEnAttenteFrame2GrilleCT_BQE_BIC.OptionsColumn.ShowCaption = False
        colSCTEnAttenteFrame2GrilleCT_BQE_BIC.OptionsColumn.ShowInCustomizationForm = False
        colSCTEnAttenteFrame2GrilleCT_BQE_BIC.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colSCTEnAttenteFrame2GrilleCT_BQE_CODEPAYS
        '
        colSCTEnAttenteFrame2GrilleCT_BQE_CODEPAYS.Caption = "CT_BQE_CODEPAYS"
        ' CT_BQE_CODEPAYS is another hidden, locked text column.
        colSCTEnAttenteFrame2GrilleCT_BQE_CODEPAYS.FieldName = "CT_BQE_CODEPAYS"
        colSCTEnAttenteFrame2GrilleCT_BQE_CODEPAYS.Name = "colSCTEnAttenteFrame2GrilleCT_BQE_CODEPAYS"
        colSCTEnAttenteFrame2GrilleCT_BQE_CODEPAYS.OptionsColumn.AllowEdit = False
        colSCTEnAttenteFrame2GrilleCT_BQE_CODEPAYS.OptionsColumn.AllowFocus = False
        colSCTEnAttenteFrame2GrilleCT_BQE_CODEPAYS.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSCTEnAttenteFrame2GrilleCT_BQE_CODEPAYS.OptionsColumn.AllowIncrementalSearch = False
        ' AllowMerge False keeps equal adjacent values in separate cells, should cell merging ever
        ' be turned on for the view.
        colSCTEnAttenteFrame2GrilleCT_BQE_CODEPAYS.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSCTEnAttenteFrame2GrilleCT_BQE_CODEPAYS.OptionsColumn.AllowMove = False
        colSCTEnAttenteFrame2GrilleCT_BQE_CODEPAYS.OptionsColumn.AllowSize = False
        colSCTEnAttenteFrame2GrilleCT_BQE_CODEPAYS.OptionsColumn.FixedWidth = True
        colSCTEnAttenteFrame2GrilleCT_BQE_CODEPAYS.OptionsColumn.ReadOnly = True
        colSCTEnAttenteFrame2GrilleCT_BQE_CODEPAYS.OptionsColumn.ShowCaption = False
        colSCTEnAttenteFrame2GrilleCT_BQE_CODEPAYS.OptionsColumn.ShowInCustomizationForm = False
        colSCTEnAttenteFrame2GrilleCT_BQE_CODEPAYS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colSCTEnAttenteFrame2GrilleCT_AD1
        '
        colSCTEnAttenteFrame2GrilleCT_AD1.Caption = "CT_AD1"
        ' CT_AD1 is hidden and locked like the columns above.
        colSCTEnAttenteFrame2GrilleCT_AD1.FieldName = "CT_AD1"
        colSCTEnAttenteFrame2GrilleCT_AD1.Name = "colSCTEnAttenteFrame2GrilleCT_AD1"
        colSCTEnAttenteFrame2GrilleCT_AD1.OptionsColumn.AllowEdit = False
        colSCTEnAttenteFrame2GrilleCT_AD1.OptionsColumn.AllowFocus = False
        colSCTEnAttenteFrame2GrilleCT_AD1.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSCTEnAttenteFrame2GrilleCT_AD1.OptionsColumn.AllowIncrementalSearch = False
        colSCTEnAttenteFrame2GrilleCT_AD1.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        ' AllowMove False stops the column being dragged to a new position, so the screen order
        ' set by VisibleIndex holds.
        colSCTEnAttenteFrame2GrilleCT_AD1.OptionsColumn.AllowMove = False
        colSCTEnAttenteFrame2GrilleCT_AD1.OptionsColumn.AllowSize = False
        colSCTEnAttenteFrame2GrilleCT_AD1.OptionsColumn.FixedWidth = True
        colSCTEnAttenteFrame2GrilleCT_AD1.OptionsColumn.ReadOnly = True
        colSCTEnAttenteFrame2GrilleCT_AD1.OptionsColumn.ShowCaption = False
        colSCTEnAttenteFrame2GrilleCT_AD1.OptionsColumn.ShowInCustomizationForm = False
        colSCTEnAttenteFrame2GrilleCT_AD1.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colSCTEnAttenteFrame2GrilleCT_AD2
        '
        colSCTEnAttenteFrame2GrilleCT_AD2.Caption = "CT_AD2"
        ' CT_AD2 is hidden and locked with the same option set.
        colSCTEnAttenteFrame2GrilleCT_AD2.FieldName = "CT_AD2"
        colSCTEnAttenteFrame2GrilleCT_AD2.Name = "colSCTEnAttenteFrame2GrilleCT_AD2"
        colSCTEnAttenteFrame2GrilleCT_AD2.OptionsColumn.AllowEdit = False
        colSCTEnAttenteFrame2GrilleCT_AD2.OptionsColumn.AllowFocus = False
        colSCTEnAttenteFrame2GrilleCT_AD2.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSCTEnAttenteFrame2GrilleCT_AD2.OptionsColumn.AllowIncrementalSearch = False
        colSCTEnAttenteFrame2GrilleCT_AD2.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSCTEnAttenteFrame2GrilleCT_AD2.OptionsColumn.AllowMove = False
        colSCTEnAttenteFrame2GrilleCT_AD2.OptionsColumn.AllowSize = False
        ' FixedWidth True keeps this column's width out of the view's automatic width sharing.
        colSCTEnAttenteFrame2GrilleCT_AD2.OptionsColumn.FixedWidth = True
        colSCTEnAttenteFrame2GrilleCT_AD2.OptionsColumn.ReadOnly = True
        colSCTEnAttenteFrame2GrilleCT_AD2.OptionsColumn.ShowCaption = False
        colSCTEnAttenteFrame2GrilleCT_AD2.OptionsColumn.ShowInCustomizationForm = False
        colSCTEnAttenteFrame2GrilleCT_AD2.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colSCTEnAttenteFrame2GrilleCT_IBAN_FORMAT
        '
        colSCTEnAttenteFrame2GrilleCT_IBAN_FORMAT.Caption = "CT_IBAN_FORMAT"
        ' CT_IBAN_FORMAT is hidden and locked like the other text columns.
        colSCTEnAttenteFrame2GrilleCT_IBAN_FORMAT.FieldName = "CT_IBAN_FORMAT"
        colSCTEnAttenteFrame2GrilleCT_IBAN_FORMAT.Name = "colSCTEnAttenteFrame2GrilleCT_IBAN_FORMAT"
        colSCTEnAttenteFrame2GrilleCT_IBAN_FORMAT.OptionsColumn.AllowEdit = False
        colSCTEnAttenteFrame2GrilleCT_IBAN_FORMAT.OptionsColumn.AllowFocus = False
        colSCTEnAttenteFrame2GrilleCT_IBAN_FORMAT.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSCTEnAttenteFrame2GrilleCT_IBAN_FORMAT.OptionsColumn.AllowIncrementalSearch = False
        colSCTEnAttenteFrame2GrilleCT_IBAN_FORMAT.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSCTEnAttenteFrame2GrilleCT_IBAN_FORMAT.OptionsColumn.AllowMove = False
        colSCTEnAttenteFrame2GrilleCT_IBAN_FORMAT.OptionsColumn.AllowSize = False
        colSCTEnAttenteFrame2GrilleCT_IBAN_FORMAT.OptionsColumn.FixedWidth = True
        ' ReadOnly True refuses value changes through the grid, even if AllowEdit were switched
        ' back on.
        colSCTEnAttenteFrame2GrilleCT_IBAN_FORMAT.OptionsColumn.ReadOnly = True
        colSCTEnAttenteFrame2GrilleCT_IBAN_FORMAT.OptionsColumn.ShowCaption = False
        colSCTEnAttenteFrame2GrilleCT_IBAN_FORMAT.OptionsColumn.ShowInCustomizationForm = False
        colSCTEnAttenteFrame2GrilleCT_IBAN_FORMAT.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colSCTEnAttenteFrame2GrilleCT_REPERE
        '
        colSCTEnAttenteFrame2GrilleCT_REPERE.Caption = "Groupe"
        colSCTEnAttenteFrame2GrilleCT_REPERE.FieldName = "CT_REPERE"
        colSCTEnAttenteFrame2GrilleCT_REPERE.MinWidth = 60
        colSCTEnAttenteFrame2GrilleCT_REPERE.Name = "colSCTEnAttenteFrame2GrilleCT_REPERE"
        colSCTEnAttenteFrame2GrilleCT_REPERE.OptionsColumn.AllowEdit = False
        colSCTEnAttenteFrame2GrilleCT_REPERE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        ' Groupe is visible at position 7, the last column on the right, with a starting width of
        ' 164 and a floor of 60.
        colSCTEnAttenteFrame2GrilleCT_REPERE.Visible = True
        colSCTEnAttenteFrame2GrilleCT_REPERE.VisibleIndex = 7
        colSCTEnAttenteFrame2GrilleCT_REPERE.Width = 164
        '
        'colSCTEnAttenteFrame2GrilleCT_RI
        '
        colSCTEnAttenteFrame2GrilleCT_RI.Caption = "CT_RI"
        ' The hidden CT_RI column uses field name CT_RI, the same name the visible Libellé column
        ' binds to further down.
        colSCTEnAttenteFrame2GrilleCT_RI.FieldName = "CT_RI"
        colSCTEnAttenteFrame2GrilleCT_RI.Name = "colSCTEnAttenteFrame2GrilleCT_RI"
        colSCTEnAttenteFrame2GrilleCT_RI.OptionsColumn.AllowEdit = False
        colSCTEnAttenteFrame2GrilleCT_RI.OptionsColumn.AllowFocus = False
        colSCTEnAttenteFrame2GrilleCT_RI.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSCTEnAttenteFrame2GrilleCT_RI.OptionsColumn.AllowIncrementalSearch = False
        colSCTEnAttenteFrame2GrilleCT_RI.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSCTEnAttenteFrame2GrilleCT_RI.OptionsColumn.AllowMove = False
        colSCTEnAttenteFrame2GrilleCT_RI.OptionsColumn.AllowSize = False
        colSCTEnAttenteFrame2GrilleCT_RI.OptionsColumn.FixedWidth = True
        colSCTEnAttenteFrame2GrilleCT_RI.OptionsColumn.ReadOnly = True
        colSCTEnAttenteFrame2GrilleCT_RI.OptionsColumn.ShowCaption = False
        colSCTEnAttenteFrame2GrilleCT_RI.OptionsColumn.ShowInCustomizationForm = False
        colSCTEnAttenteFrame2GrilleCT_RI.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colSCTEnAttenteFrame2GrilleCT_ECO
        '
        colSCTEnAttenteFrame2GrilleCT_ECO.Caption = "CT_ECO"
        ' CT_ECO is hidden and locked like the other text columns.
        colSCTEnAttenteFrame2GrilleCT_ECO.FieldName = "CT_ECO"
        colSCTEnAttenteFrame2GrilleCT_ECO.Name = "colSCTEnAttenteFrame2GrilleCT_ECO"
        colSCTEnAttenteFrame2GrilleCT_ECO.OptionsColumn.AllowEdit = False
        colSCTEnAttenteFrame2GrilleCT_ECO.OptionsColumn.AllowFocus = False
        colSCTEnAttenteFrame2GrilleCT_ECO.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSCTEnAttenteFrame2GrilleCT_ECO.OptionsColumn.AllowIncrementalSearch = False
        colSCTEnAttenteFrame2GrilleCT_ECO.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSCTEnAttenteFrame2GrilleCT_ECO.OptionsColumn.AllowMove = False
        colSCTEnAttenteFrame2GrilleCT_ECO.OptionsColumn.AllowSize = False
        colSCTEnAttenteFrame2GrilleCT_ECO.OptionsColumn.FixedWidth = True
        colSCTEnAttenteFrame2GrilleCT_ECO.OptionsColumn.ReadOnly = True
        colSCTEnAttenteFrame2GrilleCT_ECO.OptionsColumn.ShowCaption = False
        colSCTEnAttenteFrame2GrilleCT_ECO.OptionsColumn.ShowInCustomizationForm = False
        ' Every hidden column is typed String, except CT_NUM, which is Integer.
        colSCTEnAttenteFrame2GrilleCT_ECO.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colSCTEnAttenteFrame2GrilleCT_CODEPAYS_BDF
        '
        colSCTEnAttenteFrame2GrilleCT_CODEPAYS_BDF.Caption = "CT_CODEPAYS_BDF"
        ' For every hidden column the caption equals the field name. Only the visible columns
        ' carry captions meant for display.
        colSCTEnAttenteFrame2GrilleCT_CODEPAYS_BDF.FieldName = "CT_CODEPAYS_BDF"
        colSCTEnAttenteFrame2GrilleCT_CODEPAYS_BDF.Name = "colSCTEnAttenteFrame2GrilleCT_CODEPAYS_BDF"
        colSCTEnAttenteFrame2GrilleCT_CODEPAYS_BDF.OptionsColumn.AllowEdit = False
        colSCTEnAttenteFrame2GrilleCT_CODEPAYS_BDF.OptionsColumn.AllowFocus = False
        colSCTEnAttenteFrame2GrilleCT_CODEPAYS_BDF.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSCTEnAttenteFrame2GrilleCT_CODEPAYS_BDF.OptionsColumn.AllowIncrementalSearch = False
        colSCTEnAttenteFrame2GrilleCT_CODEPAYS_BDF.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSCTEnAttenteFrame2GrilleCT_CODEPAYS_BDF.OptionsColumn.AllowMove = False
        colSCTEnAttenteFrame2GrilleCT_CODEPAYS_BDF.OptionsColumn.AllowSize = False
        colSCTEnAttenteFrame2GrilleCT_CODEPAYS_BDF.OptionsColumn.FixedWidth = True
        colSCTEnAttenteFrame2GrilleCT_CODEPAYS_BDF.OptionsColumn.ReadOnly = True
        colSCTEnAttenteFrame2GrilleCT_CODEPAYS_BDF.OptionsColumn.ShowCaption = False
        colSCTEnAttenteFrame2GrilleCT_CODEPAYS_BDF.OptionsColumn.ShowInCustomizationForm = False
        colSCTEnAttenteFrame2GrilleCT_CODEPAYS_BDF.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colSCTEnAttenteFrame2GrilleCT_BENEF_REF
        '
        colSCTEnAttenteFrame2GrilleCT_BENEF_REF.Caption = "CT_BENEF_REF"
        ' CT_BENEF_REF is hidden and locked like the other text columns.
        colSCTEnAttenteFrame2GrilleCT_BENEF_REF.FieldName = "CT_BENEF_REF"
        colSCTEnAttenteFrame2GrilleCT_BENEF_REF.Name = "colSCTEnAttenteFrame2GrilleCT_BENEF_REF"
        colSCTEnAttenteFrame2GrilleCT_BENEF_REF.OptionsColumn.AllowEdit = False
        colSCTEnAttenteFrame2GrilleCT_BENEF_REF.OptionsColumn.AllowFocus = False
        colSCTEnAttenteFrame2GrilleCT_BENEF_REF.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSCTEnAttenteFrame2GrilleCT_BENEF_REF.OptionsColumn.AllowIncrementalSearch = False
        colSCTEnAttenteFrame2GrilleCT_BENEF_REF.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSCTEnAttenteFrame2GrilleCT_BENEF_REF.OptionsColumn.AllowMove = False
        colSCTEnAttenteFrame2GrilleCT_BENEF_REF.OptionsColumn.AllowSize = False
        colSCTEnAttenteFrame2GrilleCT_BENEF_REF.OptionsColumn.FixedWidth = True
        colSCTEnAttenteFrame2GrilleCT_BENEF_REF.OptionsColumn.ReadOnly = True
        colSCTEnAttenteFrame2GrilleCT_BENEF_REF.OptionsColumn.ShowCaption = False
        colSCTEnAttenteFrame2GrilleCT_BENEF_REF.OptionsColumn.ShowInCustomizationForm = False
        colSCTEnAttenteFrame2GrilleCT_BENEF_REF.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colSCTEnAttenteFrame2GrilleCT_ULTCDT_RS
        '
        colSCTEnAttenteFrame2GrilleCT_ULTCDT_RS.Caption = "CT_ULTCDT_RS"
        ' The five CT_ULTCDT_ columns, from here to CT_ULTCDT_IDENT, share the same hidden, locked
        ' text setup and differ only in field and name.
        colSCTEnAttenteFrame2GrilleCT_ULTCDT_RS.FieldName = "CT_ULTCDT_RS"
        colSCTEnAttenteFrame2GrilleCT_ULTCDT_RS.Name = "colSCTEnAttenteFrame2GrilleCT_ULTCDT_RS"
        colSCTEnAttenteFrame2GrilleCT_ULTCDT_RS.OptionsColumn.AllowEdit = False
        colSCTEnAttenteFrame2GrilleCT_ULTCDT_RS.OptionsColumn.AllowFocus = False
        colSCTEnAttenteFrame2GrilleCT_ULTCDT_RS.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSCTEnAttenteFrame2GrilleCT_ULTCDT_RS.OptionsColumn.AllowIncrementalSearch = False
        colSCTEnAttenteFrame2GrilleCT_ULTCDT_RS.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSCTEnAttenteFrame2GrilleCT_ULTCDT_RS.OptionsColumn.AllowMove = False
        colSCTEnAttenteFrame2GrilleCT_ULTCDT_RS.OptionsColumn.AllowSize = False
        colSCTEnAttenteFrame2GrilleCT_ULTCDT_RS.OptionsColumn.FixedWidth = True
        colSCTEnAttenteFrame2GrilleCT_ULTCDT_RS.OptionsColumn.ReadOnly = True
        colSCTEnAttenteFrame2GrilleCT_ULTCDT_RS.OptionsColumn.ShowCaption = False
        colSCTEnAttenteFrame2GrilleCT_ULTCDT_RS.OptionsColumn.ShowInCustomizationForm = False
        colSCTEnAttenteFrame2GrilleCT_ULTCDT_RS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colSCTEnAttenteFrame2GrilleCT_ULTCDT_AD1
        '
        colSCTEnAttenteFrame2GrilleCT_ULTCDT_AD1.Caption = "CT_ULTCDT_AD1"
        colSCTEnAttenteFrame2GrilleCT_ULTCDT_AD1.FieldName = "CT_ULTCDT_AD1"
        colSCTEnAttenteFrame2GrilleCT_ULTCDT_AD1.Name = "colSCTEnAttenteFrame2GrilleCT_ULTCDT_AD1"
        colSCTEnAttenteFrame2GrilleCT_ULTCDT_AD1.OptionsColumn.AllowEdit = False
        colSCTEnAttenteFrame2GrilleCT_ULTCDT_AD1.OptionsColumn.AllowFocus = False
        colSCTEnAttenteFrame2GrilleCT_ULTCDT_AD1.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSCTEnAttenteFrame2GrilleCT_ULTCDT_AD1.OptionsColumn.AllowIncrementalSearch = False
        colSCTEnAttenteFrame2GrilleCT_ULTCDT_AD1.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSCTEnAttenteFrame2GrilleCT_ULTCDT_AD1.OptionsColumn.AllowMove = False
        colSCTEnAttenteFrame2GrilleCT_ULTCDT_AD1.OptionsColumn.AllowSize = False
        colSCTEnAttenteFrame2GrilleCT_ULTCDT_AD1.OptionsColumn.FixedWidth = True
        colSCTEnAttenteFrame2GrilleCT_ULTCDT_AD1.OptionsColumn.ReadOnly = True
        colSCTEnAttenteFrame2GrilleCT_ULTCDT_AD1.OptionsColumn.ShowCaption = False
        colSCTEnAttenteFrame2GrilleCT_ULTCDT_AD1.OptionsColumn.ShowInCustomizationForm = False
        colSCTEnAttenteFrame2GrilleCT_ULTCDT_AD1.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colSCTEnAttenteFrame2GrilleCT_ULTCDT_AD2
        '
        colSCTEnAttenteFrame2GrilleCT_ULTCDT_AD2.Caption = "CT_ULTCDT_AD2"
        colSCTEnAttenteFrame2GrilleCT_ULTCDT_AD2.FieldName = "CT_ULTCDT_AD2"
        colSCTEnAttenteFrame2GrilleCT_ULTCDT_AD2.Name = "colSCTEnAttenteFrame2GrilleCT_ULTCDT_AD2"
        colSCTEnAttenteFrame2GrilleCT_ULTCDT_AD2.OptionsColumn.AllowEdit = False
        colSCTEnAttenteFrame2GrilleCT_ULTCDT_AD2.OptionsColumn.AllowFocus = False
        colSCTEnAttenteFrame2GrilleCT_ULTCDT_AD2.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSCTEnAttenteFrame2GrilleCT_ULTCDT_AD2.OptionsColumn.AllowIncrementalSearch = False
        colSCTEnAttenteFrame2GrilleCT_ULTCDT_AD2.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSCTEnAttenteFrame2GrilleCT_ULTCDT_AD2.OptionsColumn.AllowMove = False
        colSCTEnAttenteFrame2GrilleCT_ULTCDT_AD2.OptionsColumn.AllowSize = False
        colSCTEnAttenteFrame2GrilleCT_ULTCDT_AD2.OptionsColumn.FixedWidth = True
        colSCTEnAttenteFrame2GrilleCT_ULTCDT_AD2.OptionsColumn.ReadOnly = True
        colSCTEnAttenteFrame2GrilleCT_ULTCDT_AD2.OptionsColumn.ShowCaption = False
        colSCTEnAttenteFrame2GrilleCT_ULTCDT_AD2.OptionsColumn.ShowInCustomizationForm = False
        colSCTEnAttenteFrame2GrilleCT_ULTCDT_AD2.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colSCTEnAttenteFrame2GrilleCT_ULTCDT_CODEPAYS
        '
        colSCTEnAttenteFrame2GrilleCT_ULTCDT_CODEPAYS.Caption = "CT_ULTCDT_CODEPAYS"
        colSCTEnAttenteFrame2GrilleCT_ULTCDT_CODEPAYS.FieldName = "CT_ULTCDT_CODEPAYS"
        colSCTEnAttenteFrame2GrilleCT_ULTCDT_CODEPAYS.Name = "colSCTEnAttenteFrame2GrilleCT_ULTCDT_CODEPAYS"
        colSCTEnAttenteFrame2GrilleCT_ULTCDT_CODEPAYS.OptionsColumn.AllowEdit = False
        colSCTEnAttenteFrame2GrilleCT_ULTCDT_CODEPAYS.OptionsColumn.AllowFocus = False
        colSCTEnAttenteFrame2GrilleCT_ULTCDT_CODEPAYS.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSCTEnAttenteFrame2GrilleCT_ULTCDT_CODEPAYS.OptionsColumn.AllowIncrementalSearch = False
        colSCTEnAttenteFrame2GrilleCT_ULTCDT_CODEPAYS.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSCTEnAttenteFrame2GrilleCT_ULTCDT_CODEPAYS.OptionsColumn.AllowMove = False
        colSCTEnAttenteFrame2GrilleCT_ULTCDT_CODEPAYS.OptionsColumn.AllowSize = False
        colSCTEnAttenteFrame2GrilleCT_ULTCDT_CODEPAYS.OptionsColumn.FixedWidth = True
        colSCTEnAttenteFrame2GrilleCT_ULTCDT_CODEPAYS.OptionsColumn.ReadOnly = True
        colSCTEnAttenteFrame2GrilleCT_ULTCDT_CODEPAYS.OptionsColumn.ShowCaption = False
        colSCTEnAttenteFrame2GrilleCT_ULTCDT_CODEPAYS.OptionsColumn.ShowInCustomizationForm = False
        colSCTEnAttenteFrame2GrilleCT_ULTCDT_CODEPAYS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colSCTEnAttenteFrame2GrilleCT_ULTCDT_IDENT
        '
        colSCTEnAttenteFrame2GrilleCT_ULTCDT_IDENT.Caption = "CT_ULTCDT_IDENT"
        ' CT_ULTCDT_IDENT is the last hidden column. Adding another hidden field means repeating
        ' this block and also listing the column in the Columns.AddRange array.
        colSCTEnAttenteFrame2GrilleCT_ULTCDT_IDENT.FieldName = "CT_ULTCDT_IDENT"
        colSCTEnAttenteFrame2GrilleCT_ULTCDT_IDENT.Name = "colSCTEnAttenteFrame2GrilleCT_ULTCDT_IDENT"
        colSCTEnAttenteFrame2GrilleCT_ULTCDT_IDENT.OptionsColumn.AllowEdit = False
        colSCTEnAttenteFrame2GrilleCT_ULTCDT_IDENT.OptionsColumn.AllowFocus = False
        colSCTEnAttenteFrame2GrilleCT_ULTCDT_IDENT.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSCTEnAttenteFrame2GrilleCT_ULTCDT_IDENT.OptionsColumn.AllowIncrementalSearch = False
        colSCTEnAttenteFrame2GrilleCT_ULTCDT_IDENT.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSCTEnAttenteFrame2GrilleCT_ULTCDT_IDENT.OptionsColumn.AllowMove = False
        colSCTEnAttenteFrame2GrilleCT_ULTCDT_IDENT.OptionsColumn.AllowSize = False
        colSCTEnAttenteFrame2GrilleCT_ULTCDT_IDENT.OptionsColumn.FixedWidth = True
        colSCTEnAttenteFrame2GrilleCT_ULTCDT_IDENT.OptionsColumn.ReadOnly = True
        colSCTEnAttenteFrame2GrilleCT_ULTCDT_IDENT.OptionsColumn.ShowCaption = False
        colSCTEnAttenteFrame2GrilleCT_ULTCDT_IDENT.OptionsColumn.ShowInCustomizationForm = False
        colSCTEnAttenteFrame2GrilleCT_ULTCDT_IDENT.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colSCTEnAttenteFrame2GrilleCT_LIBELLE
        '
        colSCTEnAttenteFrame2GrilleCT_LIBELLE.Caption = "Libellé"
        ' The "Libellé" column binds to field name CT_RI. It sets no UnboundType, so it stays a
        ' bound column that reads CT_RI from the data source.
        colSCTEnAttenteFrame2GrilleCT_LIBELLE.FieldName = "CT_RI"
        colSCTEnAttenteFrame2GrilleCT_LIBELLE.Name = "colSCTEnAttenteFrame2GrilleCT_LIBELLE"
        ' Beyond AllowEdit False, this column keeps the default options, so unlike the hidden
        ' columns it can be focused, resized and moved. No Width is set, so it starts at the
        ' default width.
        colSCTEnAttenteFrame2GrilleCT_LIBELLE.OptionsColumn.AllowEdit = False
        colSCTEnAttenteFrame2GrilleCT_LIBELLE.Visible = True
        ' Position 5 places Libellé between Exécution and Référence.
        colSCTEnAttenteFrame2GrilleCT_LIBELLE.VisibleIndex = 5
        '
        'SCTEnAttente
        '
        gfrmMainForm.kpFrame2_SCT1.Controls.Add(gcFrame2SCTEnAttente)
        ' The grid is added to the panel before EndInit while the panel's layout is still
        ' suspended. Docking is therefore worked out once, when layout resumes, and not with each
        ' change.
        CType(gcFrame2SCTEnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame2SCTEnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RIICBSCTEnAttenteFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).EndInit()
        ' Passing True runs the deferred layout at once, so the docked grid fills the panel right
        ' away and does not wait for the next layout pass.
        gfrmMainForm.kpFrame2_SCT1.ResumeLayout(True)

    End Sub

#End Region


End Module
