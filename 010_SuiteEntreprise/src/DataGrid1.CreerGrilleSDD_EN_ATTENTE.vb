' Builds a read-only DevExpress GridControl in code, with one GridView and 28 columns, and docks
' it in the main form's kpFrame2_SDD1 panel. Each new object is stored in the module's shared
' fields, and later code reaches the grid, the view and the columns through those fields. All
' property assignments sit between BeginInit and EndInit and between SuspendLayout and
' ResumeLayout, so the grid processes its settings and the panel lays out once, at the end. Ten
' columns are shown and the rest hold row values without being displayed. Rows start sorted by
' DD_EXECUTION, earliest first. gfrmMainForm must already exist with kpFrame2_SDD1, cmsGCFrame2
' and icGrilles before this runs.
Partial Module DataGrid1

#Region "CreerGrilleSDD_EN_ATTENTE"
    ''' <summary>
    ''' Returns nothing, and callers use the shared fields afterwards. Each call creates fresh
    ''' instances, overwrites those fields and adds one more grid to kpFrame2_SDD1. Grids added by
    ''' earlier calls stay in the panel's Controls collection, but the fields then refer only to the
    ''' newest one.
    ''' </summary>
    Public Sub CreerGrilleSDD_EN_ATTENTE()
        ' Every object is created before any property is set. The AddRange calls further down, and
        ' the ColumnEdit and SortInfo assignments, need every column and the repository item to
        ' exist already.
        gcFrame2SDDEnAttente = New DevExpress.XtraGrid.GridControl
        gvFrame2SDDEnAttente = New DevExpress.XtraGrid.Views.Grid.GridView
        colSDDEnAttenteFrame2GrilleDD_NUM = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDEnAttenteFrame2GrilleIMAGE = New DevExpress.XtraGrid.Columns.GridColumn
        ' This repository item is the editor definition that paints the IMAGE column. It has to be
        ' registered in the grid's RepositoryItems and linked through ColumnEdit before EndInit,
        ' which is why it is created with the columns.
        RIICBSDDEnAttenteFrame2Grille_IMAGE = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        colSDDEnAttenteFrame2GrilleDEST_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDEnAttenteFrame2GrilleDD_RS = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDEnAttenteFrame2GrilleDD_MONTANT = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDEnAttenteFrame2GrilleDD_EXECUTION = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDEnAttenteFrame2GrilleDD_BQE_NOM = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDEnAttenteFrame2GrilleDD_REF_ID = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDEnAttenteFrame2GrilleDD_AGENCE = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDEnAttenteFrame2GrilleDD_IBAN = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDEnAttenteFrame2GrilleDD_DEST_CODEPAYS = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDEnAttenteFrame2GrilleDD_BQE_BIC = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDEnAttenteFrame2GrilleDD_BQE_CODEPAYS = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDEnAttenteFrame2GrilleDD_AD1 = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDEnAttenteFrame2GrilleDD_AD2 = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDEnAttenteFrame2GrilleDD_IBAN_FORMAT = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDEnAttenteFrame2GrilleDD_REPERE = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDEnAttenteFrame2GrilleDD_RI = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDEnAttenteFrame2GrilleDD_ECO = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDEnAttenteFrame2GrilleDD_CODEPAYS_BDF = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDEnAttenteFrame2GrilleDD_DEST_REF = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_RS = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_AD1 = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_AD2 = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_CODEPAYS = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_IDENT = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDEnAttenteFrame2GrilleMANDAT_ICS = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDEnAttenteFrame2GrilleDD_ETAT_MANDAT = New DevExpress.XtraGrid.Columns.GridColumn
        ' BeginInit on the grid, the view and the repository item holds back their internal
        ' processing while dozens of properties are set, so a single setting does not trigger its
        ' own refresh. The matching EndInit calls at the end apply everything at once. Each
        ' BeginInit here must keep its EndInit, or that component stays in initialization mode.
        CType(gcFrame2SDDEnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2SDDEnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RIICBSDDEnAttenteFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).BeginInit()
        ' SuspendLayout on the host panel postpones layout while the docked grid is configured and
        ' added. ResumeLayout(True) at the end performs that pending layout in one pass.
        gfrmMainForm.kpFrame2_SDD1.SuspendLayout()
        '
        'gcFrame2SDDEnAttente
        '
        gcFrame2SDDEnAttente.ContextMenuStrip = gfrmMainForm.cmsGCFrame2
        ' With Dock set to Fill, the grid takes the whole client area of kpFrame2_SDD1. The
        ' Location and the 974 by 259 Size set next only hold until the panel lays out its
        ' children. The context menu assigned just above belongs to the main form, not to this
        ' grid.
        gcFrame2SDDEnAttente.Dock = System.Windows.Forms.DockStyle.Fill
        gcFrame2SDDEnAttente.Location = New System.Drawing.Point(0, 0)
        ' MainView, the ViewCollection entry below and the view's own GridControl property all tie
        ' gcFrame2SDDEnAttente and gvFrame2SDDEnAttente together in both directions. Replacing the
        ' view means updating all three.
        gcFrame2SDDEnAttente.MainView = gvFrame2SDDEnAttente
        gcFrame2SDDEnAttente.Margin = New System.Windows.Forms.Padding(0)
        gcFrame2SDDEnAttente.Name = "gcFrame2SDDEnAttente"
        ' Registering the image combo here makes it one of the grid's repository items. The IMAGE
        ' column then refers to it through ColumnEdit instead of creating an editor of its own.
        gcFrame2SDDEnAttente.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {RIICBSDDEnAttenteFrame2Grille_IMAGE})
        gcFrame2SDDEnAttente.Size = New System.Drawing.Size(974, 259)
        gcFrame2SDDEnAttente.TabIndex = 5
        gcFrame2SDDEnAttente.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2SDDEnAttente})
        ' AllowDrop lets this control raise the standard WinForms drag-and-drop events such as
        ' DragEnter and DragDrop. Without it those events do not fire for the grid.
        gcFrame2SDDEnAttente.AllowDrop = True
        '
        'gvFrame2SDDEnAttente
        '
        gvFrame2SDDEnAttente.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder

        ' The order of this array is the order of the Columns collection, not the order on screen.
        ' What the user sees is set by each column's Visible and VisibleIndex below. Only ten
        ' columns are made visible. The others are never set to Visible True, and DD_BQE_NOM is
        ' hidden explicitly.
        gvFrame2SDDEnAttente.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colSDDEnAttenteFrame2GrilleDD_NUM, colSDDEnAttenteFrame2GrilleIMAGE, _
             colSDDEnAttenteFrame2GrilleDEST_CODE, _
         colSDDEnAttenteFrame2GrilleDD_RS, _
        colSDDEnAttenteFrame2GrilleDD_MONTANT, _
        colSDDEnAttenteFrame2GrilleDD_EXECUTION, _
        colSDDEnAttenteFrame2GrilleDD_BQE_NOM, _
        colSDDEnAttenteFrame2GrilleDD_REF_ID, _
        colSDDEnAttenteFrame2GrilleDD_AGENCE, _
        colSDDEnAttenteFrame2GrilleDD_IBAN, _
        colSDDEnAttenteFrame2GrilleDD_DEST_CODEPAYS, _
        colSDDEnAttenteFrame2GrilleDD_BQE_BIC, _
        colSDDEnAttenteFrame2GrilleDD_BQE_CODEPAYS, _
        colSDDEnAttenteFrame2GrilleDD_AD1, _
        colSDDEnAttenteFrame2GrilleDD_AD2, _
        colSDDEnAttenteFrame2GrilleDD_IBAN_FORMAT, _
        colSDDEnAttenteFrame2GrilleDD_REPERE, _
        colSDDEnAttenteFrame2GrilleDD_RI, _
        colSDDEnAttenteFrame2GrilleDD_ECO, _
        colSDDEnAttenteFrame2GrilleDD_CODEPAYS_BDF, _
        colSDDEnAttenteFrame2GrilleDD_DEST_REF, _
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_RS, _
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_AD1, _
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_AD2, _
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_CODEPAYS, _
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_IDENT, _
        colSDDEnAttenteFrame2GrilleMANDAT_ICS, _
        colSDDEnAttenteFrame2GrilleDD_ETAT_MANDAT})

        ' CellFocus draws a focus rectangle around the current cell. EnableAppearanceFocusedCell
        ' False, a few lines down, stops that cell from getting its own focused-cell colours, so
        ' the rectangle and the row focus styling are what mark it.
        gvFrame2SDDEnAttente.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        gvFrame2SDDEnAttente.GridControl = gcFrame2SDDEnAttente
        ' The view's Images and the repository item's image lists are the same icGrilles
        ' collection. Header image 3 of the IMAGE column and cell image 4 of the combo both index
        ' into it, so reordering icGrilles changes both pictures.
        gvFrame2SDDEnAttente.Images = gfrmMainForm.icGrilles
        gvFrame2SDDEnAttente.Name = "gvFrame2SDDEnAttente"
        ' This text only appears when the view shows a new-item row. NewItemRowPosition is not set
        ' here, and its default keeps that row hidden.
        gvFrame2SDDEnAttente.NewItemRowText = "Aucun élément n'est sélectionné"
        ' Incremental search lets the user type to jump to a matching row in the focused column.
        ' The hidden columns also turn off AllowFocus and AllowIncrementalSearch, so searching
        ' only runs through visible columns.
        gvFrame2SDDEnAttente.OptionsBehavior.AllowIncrementalSearch = True
        ' Editable False makes the whole view read-only. The per-column AllowEdit False settings
        ' below are therefore a second layer, not the thing that blocks editing.
        gvFrame2SDDEnAttente.OptionsBehavior.Editable = False
        gvFrame2SDDEnAttente.OptionsCustomization.AllowFilter = False
        ' When a saved layout is restored, its stored version is compared with this value, and the
        ' view raises LayoutUpgrade if they differ. Raising this number after changing the column
        ' set lets code notice layouts saved with the old columns.
        gvFrame2SDDEnAttente.OptionsLayout.LayoutVersion = "1"
        gvFrame2SDDEnAttente.OptionsSelection.EnableAppearanceFocusedCell = False
        ' With MultiSelect on, several rows can be selected at once. Code that reads the selection
        ' has to handle a set of rows, not only the focused row.
        gvFrame2SDDEnAttente.OptionsSelection.MultiSelect = True
        ' Together with AllowFilter False above and ShowIndicator False next, the user cannot
        ' filter from column headers, has no group panel to drag headers into, and sees no row
        ' indicator strip. Sorting by clicking a header is still allowed, because AllowSort is
        ' left at its default.
        gvFrame2SDDEnAttente.OptionsView.ShowGroupPanel = False
        gvFrame2SDDEnAttente.OptionsView.ShowIndicator = False
        ' The Skin paint style makes the view follow the application's active DevExpress skin
        ' instead of a fixed flat or 3D look.
        gvFrame2SDDEnAttente.PaintStyleName = "Skin"
        ' Rows start in ascending DD_EXECUTION order. Because that column declares a DateTime
        ' UnboundType, values are compared as dates, not as text. With a day-first short date
        ' format, a text sort would put the second day of a later month ahead of the tenth day of
        ' an earlier month, while a date sort puts the earlier month first.
        gvFrame2SDDEnAttente.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colSDDEnAttenteFrame2GrilleDD_EXECUTION, DevExpress.Data.ColumnSortOrder.Ascending)})
        ' This caption is only drawn when the view's caption panel is shown, and ShowViewCaption
        ' is not turned on here.
        gvFrame2SDDEnAttente.ViewCaption = "Portefeuille"

        '
        'colDD_NUM
        '
        colSDDEnAttenteFrame2GrilleDD_NUM.Caption = "DD_NUM"
        ' Each of the 28 columns binds to row data through its FieldName. Renaming one breaks its
        ' link to the field of that name, so the column shows empty cells.
        colSDDEnAttenteFrame2GrilleDD_NUM.FieldName = "DD_NUM"
        colSDDEnAttenteFrame2GrilleDD_NUM.Name = "colSDDEnAttenteFrame2GrilleDD_NUM"
        colSDDEnAttenteFrame2GrilleDD_NUM.OptionsColumn.AllowEdit = False
        colSDDEnAttenteFrame2GrilleDD_NUM.OptionsColumn.AllowFocus = False
        colSDDEnAttenteFrame2GrilleDD_NUM.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDDEnAttenteFrame2GrilleDD_NUM.OptionsColumn.AllowIncrementalSearch = False
        colSDDEnAttenteFrame2GrilleDD_NUM.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        ' AllowMove and AllowSize False, together with FixedWidth True on the next lines, stop the
        ' user from dragging or resizing the column. They also stop automatic column-width
        ' adjustment from stretching it.
        colSDDEnAttenteFrame2GrilleDD_NUM.OptionsColumn.AllowMove = False
        colSDDEnAttenteFrame2GrilleDD_NUM.OptionsColumn.AllowSize = False
        colSDDEnAttenteFrame2GrilleDD_NUM.OptionsColumn.FixedWidth = True
        colSDDEnAttenteFrame2GrilleDD_NUM.OptionsColumn.ReadOnly = True
        ' ShowCaption False leaves the header blank even though Caption is set.
        ' ShowInCustomizationForm False keeps the column out of the column chooser, so the user
        ' has no way to display DD_NUM.
        colSDDEnAttenteFrame2GrilleDD_NUM.OptionsColumn.ShowCaption = False
        colSDDEnAttenteFrame2GrilleDD_NUM.OptionsColumn.ShowInCustomizationForm = False
        ' DD_NUM is the only column declared as Integer, so comparisons on it are numeric: 10
        ' sorts after 9. As String it would sort before 9, because text compares "1" with "9"
        ' first.
        colSDDEnAttenteFrame2GrilleDD_NUM.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        '
        'colImage
        '
        colSDDEnAttenteFrame2GrilleIMAGE.ColumnEdit = RIICBSDDEnAttenteFrame2Grille_IMAGE
        ' The IMAGE column has no Caption. Its header shows image 3 of icGrilles, centred by
        ' ImageAlignment, and its cells are painted by the image combo, so each cell shows a
        ' picture chosen by its value instead of text.
        colSDDEnAttenteFrame2GrilleIMAGE.FieldName = "IMAGE"
        colSDDEnAttenteFrame2GrilleIMAGE.ImageAlignment = System.Drawing.StringAlignment.Center
        colSDDEnAttenteFrame2GrilleIMAGE.ImageIndex = 3
        ' MinWidth and Width are both 50 and AllowSize is False. The user cannot resize this
        ' column, and it never shrinks below 50 pixels.
        colSDDEnAttenteFrame2GrilleIMAGE.MinWidth = 50
        colSDDEnAttenteFrame2GrilleIMAGE.Name = "colSDDEnAttenteFrame2GrilleIMAGE"
        colSDDEnAttenteFrame2GrilleIMAGE.OptionsColumn.AllowEdit = False
        colSDDEnAttenteFrame2GrilleIMAGE.OptionsColumn.AllowSize = False
        ' The String type keeps values as text, which matters for matching the combo's single
        ' item, whose value is the string "0". A cell holding "0" shows image 4. A value that does
        ' not equal "0" matches no item and shows no picture.
        colSDDEnAttenteFrame2GrilleIMAGE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSDDEnAttenteFrame2GrilleIMAGE.Visible = True
        ' VisibleIndex 0 puts the image at the far left. The visible order then runs DEST_CODE 1,
        ' DD_RS 2, DD_MONTANT 3, DD_EXECUTION 4, DD_REF_ID 6, DD_REPERE 7, MANDAT_ICS 8,
        ' DD_ETAT_MANDAT 9 and DD_RI 10. No column takes 5, and the grid orders columns by these
        ' numbers, so DD_REF_ID follows DD_EXECUTION directly.
        colSDDEnAttenteFrame2GrilleIMAGE.VisibleIndex = 0
        colSDDEnAttenteFrame2GrilleIMAGE.Width = 50
        '
        'RIICBSDDEnAttenteFrame2Grille_IMAGE
        '
        RIICBSDDEnAttenteFrame2Grille_IMAGE.AutoHeight = False
        ' A Combo button is declared, but ShowDropDown Never and ReadOnly True below keep the list
        ' from ever opening. The editor only paints the glyph that matches the cell value.
        RIICBSDDEnAttenteFrame2Grille_IMAGE.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ' With CycleOnDblClick False, a double-click does not step the value to the next item, so
        ' double-clicking the picture leaves the cell as it is.
        RIICBSDDEnAttenteFrame2Grille_IMAGE.CycleOnDblClick = False
        RIICBSDDEnAttenteFrame2Grille_IMAGE.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        ' The single item has an empty description, the value "0" and image index 4, so a matching
        ' cell shows only the picture. To show another value, add an item here with its own value
        ' and image index into icGrilles.
        RIICBSDDEnAttenteFrame2Grille_IMAGE.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", "0", 4)})
        ' LargeImages and SmallImages both point at icGrilles, so image index 4 resolves in the
        ' same collection whichever image size the editor uses.
        RIICBSDDEnAttenteFrame2Grille_IMAGE.LargeImages = gfrmMainForm.icGrilles
        RIICBSDDEnAttenteFrame2Grille_IMAGE.Name = "RIICBSDDEnAttenteFrame2Grille_IMAGE"
        RIICBSDDEnAttenteFrame2Grille_IMAGE.ReadOnly = True
        RIICBSDDEnAttenteFrame2Grille_IMAGE.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        RIICBSDDEnAttenteFrame2Grille_IMAGE.ShowPopupShadow = False
        RIICBSDDEnAttenteFrame2Grille_IMAGE.SmallImages = gfrmMainForm.icGrilles
        ' UseCtrlScroll False stops Ctrl plus the mouse wheel from stepping through the combo
        ' items over a cell.
        RIICBSDDEnAttenteFrame2Grille_IMAGE.UseCtrlScroll = False
        '
        'colDEST_CODE
        '
        colSDDEnAttenteFrame2GrilleDEST_CODE.AppearanceCell.Options.UseTextOptions = True
        ' UseTextOptions True, on the line above, is what makes this HAlignment take effect.
        ' Without it the cell ignores TextOptions and uses its default alignment.
        colSDDEnAttenteFrame2GrilleDEST_CODE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colSDDEnAttenteFrame2GrilleDEST_CODE.Caption = "Code destinataire"
        colSDDEnAttenteFrame2GrilleDEST_CODE.FieldName = "DEST_CODE"
        ' MinWidth 110 against Width 129 leaves 19 pixels to give up before this column stops
        ' shrinking when the view fits columns into the grid width.
        colSDDEnAttenteFrame2GrilleDEST_CODE.MinWidth = 110
        colSDDEnAttenteFrame2GrilleDEST_CODE.Name = "colSDDEnAttenteFrame2GrilleDEST_CODE"
        colSDDEnAttenteFrame2GrilleDEST_CODE.OptionsColumn.AllowEdit = False
        colSDDEnAttenteFrame2GrilleDEST_CODE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSDDEnAttenteFrame2GrilleDEST_CODE.Visible = True
        colSDDEnAttenteFrame2GrilleDEST_CODE.VisibleIndex = 1
        colSDDEnAttenteFrame2GrilleDEST_CODE.Width = 129

        '
        'colDD_RS
        '
        colSDDEnAttenteFrame2GrilleDD_RS.Caption = "Nom ou raison sociale"
        ' DD_RS is shown third. At a starting width of 183 it is the widest visible column, and
        ' MinWidth 130 keeps it readable when columns are squeezed.
        colSDDEnAttenteFrame2GrilleDD_RS.FieldName = "DD_RS"
        colSDDEnAttenteFrame2GrilleDD_RS.MinWidth = 130
        colSDDEnAttenteFrame2GrilleDD_RS.Name = "colSDDEnAttenteFrame2GrilleDD_RS"
        colSDDEnAttenteFrame2GrilleDD_RS.OptionsColumn.AllowEdit = False
        colSDDEnAttenteFrame2GrilleDD_RS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSDDEnAttenteFrame2GrilleDD_RS.Visible = True
        colSDDEnAttenteFrame2GrilleDD_RS.VisibleIndex = 2
        colSDDEnAttenteFrame2GrilleDD_RS.Width = 183


        '
        'colDD_MONTANT
        '
        colSDDEnAttenteFrame2GrilleDD_MONTANT.AppearanceCell.Options.UseTextOptions = True
        ' Cells and header are both right-aligned so amounts line up under their caption. Each of
        ' the two alignments needs its own UseTextOptions flag set to True.
        colSDDEnAttenteFrame2GrilleDD_MONTANT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colSDDEnAttenteFrame2GrilleDD_MONTANT.AppearanceHeader.Options.UseTextOptions = True
        colSDDEnAttenteFrame2GrilleDD_MONTANT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colSDDEnAttenteFrame2GrilleDD_MONTANT.Caption = "Montant (EUR)"
        ' "n" is the standard .NET numeric format: group separators plus the culture's default
        ' number of decimals. For example, 1234.5 shows as 1 234,50 under fr-FR and as 1,234.50
        ' under en-US. This affects display only, and sorting still uses the underlying value.
        colSDDEnAttenteFrame2GrilleDD_MONTANT.DisplayFormat.FormatString = "n"
        colSDDEnAttenteFrame2GrilleDD_MONTANT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colSDDEnAttenteFrame2GrilleDD_MONTANT.FieldName = "DD_MONTANT"
        colSDDEnAttenteFrame2GrilleDD_MONTANT.MinWidth = 100
        colSDDEnAttenteFrame2GrilleDD_MONTANT.Name = "colSDDEnAttenteFrame2GrilleDD_MONTANT"
        colSDDEnAttenteFrame2GrilleDD_MONTANT.OptionsColumn.AllowEdit = False
        ' Decimal keeps amounts exact, lets the "n" format apply, and sorts by value. As String,
        ' 900 would sort after 1234.5, because text compares the leading characters "9" and "1".
        colSDDEnAttenteFrame2GrilleDD_MONTANT.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        colSDDEnAttenteFrame2GrilleDD_MONTANT.Visible = True
        colSDDEnAttenteFrame2GrilleDD_MONTANT.VisibleIndex = 3
        colSDDEnAttenteFrame2GrilleDD_MONTANT.Width = 114
        '
        'colDD_EXECUTION
        '
        colSDDEnAttenteFrame2GrilleDD_EXECUTION.Caption = "Exécution"
        ' "d" is the culture's short date pattern, so any time of day held in the value is not
        ' displayed. Two entries on the same day with different times look identical, although the
        ' DateTime sort still orders them by time.
        colSDDEnAttenteFrame2GrilleDD_EXECUTION.DisplayFormat.FormatString = "d"
        colSDDEnAttenteFrame2GrilleDD_EXECUTION.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colSDDEnAttenteFrame2GrilleDD_EXECUTION.FieldName = "DD_EXECUTION"
        colSDDEnAttenteFrame2GrilleDD_EXECUTION.MinWidth = 75
        colSDDEnAttenteFrame2GrilleDD_EXECUTION.Name = "colSDDEnAttenteFrame2GrilleDD_EXECUTION"
        colSDDEnAttenteFrame2GrilleDD_EXECUTION.OptionsColumn.AllowEdit = False
        ' Declaring DateTime here is what makes the initial sort on this column chronological, and
        ' what lets the "d" format apply.
        colSDDEnAttenteFrame2GrilleDD_EXECUTION.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colSDDEnAttenteFrame2GrilleDD_EXECUTION.Visible = True
        colSDDEnAttenteFrame2GrilleDD_EXECUTION.VisibleIndex = 4
        colSDDEnAttenteFrame2GrilleDD_EXECUTION.Width = 85
        '
        'colDD_BQE_NOM
        '
        colSDDEnAttenteFrame2GrilleDD_BQE_NOM.Caption = "Banque"
        ' DD_BQE_NOM has a caption and widths but is hidden, with VisibleIndex -1. Unlike the
        ' locked hidden columns, it keeps the default ShowInCustomizationForm, so a user can bring
        ' it back from the column chooser with the caption Banque.
        colSDDEnAttenteFrame2GrilleDD_BQE_NOM.FieldName = "DD_BQE_NOM"
        colSDDEnAttenteFrame2GrilleDD_BQE_NOM.MinWidth = 60
        colSDDEnAttenteFrame2GrilleDD_BQE_NOM.Name = "colSDDEnAttenteFrame2GrilleDD_BQE_NOM"
        colSDDEnAttenteFrame2GrilleDD_BQE_NOM.OptionsColumn.AllowEdit = False
        colSDDEnAttenteFrame2GrilleDD_BQE_NOM.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSDDEnAttenteFrame2GrilleDD_BQE_NOM.Visible = False
        colSDDEnAttenteFrame2GrilleDD_BQE_NOM.VisibleIndex = -1
        colSDDEnAttenteFrame2GrilleDD_BQE_NOM.Width = 98
        '
        'colDD_REF_ID
        '
        colSDDEnAttenteFrame2GrilleDD_REF_ID.Caption = "Référence"
        colSDDEnAttenteFrame2GrilleDD_REF_ID.FieldName = "DD_REF_ID"
        colSDDEnAttenteFrame2GrilleDD_REF_ID.MinWidth = 75
        colSDDEnAttenteFrame2GrilleDD_REF_ID.Name = "colSDDEnAttenteFrame2GrilleDD_REF_ID"
        colSDDEnAttenteFrame2GrilleDD_REF_ID.OptionsColumn.AllowEdit = False
        colSDDEnAttenteFrame2GrilleDD_REF_ID.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSDDEnAttenteFrame2GrilleDD_REF_ID.Visible = True
        colSDDEnAttenteFrame2GrilleDD_REF_ID.VisibleIndex = 6
        ' DD_REF_ID starts at 101 pixels with a floor of 75, and takes the sixth place on screen
        ' because hidden DD_BQE_NOM holds no position.
        colSDDEnAttenteFrame2GrilleDD_REF_ID.Width = 101
        '
        'colSDDEnAttenteFrame2GrilleDD_AGENCE
        '
        colSDDEnAttenteFrame2GrilleDD_AGENCE.Caption = "DD_AGENCE"
        ' From DD_AGENCE through DD_ULTCDT_IDENT, every column except DD_REPERE and DD_RI repeats
        ' the lock-down used for DD_NUM. Each is hidden, cannot be focused, moved, sized, grouped,
        ' merged or searched, shows no caption and is left out of the column chooser. A new column
        ' meant to stay out of the user's reach must copy all of these options.
        colSDDEnAttenteFrame2GrilleDD_AGENCE.FieldName = "DD_AGENCE"
        colSDDEnAttenteFrame2GrilleDD_AGENCE.Name = "colSDDEnAttenteFrame2GrilleDD_AGENCE"
        colSDDEnAttenteFrame2GrilleDD_AGENCE.OptionsColumn.AllowEdit = False
        colSDDEnAttenteFrame2GrilleDD_AGENCE.OptionsColumn.AllowFocus = False
        colSDDEnAttenteFrame2GrilleDD_AGENCE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDDEnAttenteFrame2GrilleDD_AGENCE.OptionsColumn.AllowIncrementalSearch = False
        colSDDEnAttenteFrame2GrilleDD_AGENCE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDDEnAttenteFrame2GrilleDD_AGENCE.OptionsColumn.AllowMove = False
        colSDDEnAttenteFrame2GrilleDD_AGENCE.OptionsColumn.AllowSize = False
        colSDDEnAttenteFrame2GrilleDD_AGENCE.OptionsColumn.FixedWidth = True
        colSDDEnAttenteFrame2GrilleDD_AGENCE.OptionsColumn.ReadOnly = True
        colSDDEnAttenteFrame2GrilleDD_AGENCE.OptionsColumn.ShowCaption = False
        colSDDEnAttenteFrame2GrilleDD_AGENCE.OptionsColumn.ShowInCustomizationForm = False
        ' The String type makes any comparison on this value textual, so a code with leading zeros
        ' keeps them and compares character by character.
        colSDDEnAttenteFrame2GrilleDD_AGENCE.UnboundType = DevExpress.Data.UnboundColumnType.[String]

        '
        'colSDDEnAttenteFrame2GrilleDD_IBAN
        '
        colSDDEnAttenteFrame2GrilleDD_IBAN.Caption = "DD_IBAN"
        colSDDEnAttenteFrame2GrilleDD_IBAN.FieldName = "DD_IBAN"
        colSDDEnAttenteFrame2GrilleDD_IBAN.Name = "colSDDEnAttenteFrame2GrilleDD_IBAN"
        colSDDEnAttenteFrame2GrilleDD_IBAN.OptionsColumn.AllowEdit = False
        colSDDEnAttenteFrame2GrilleDD_IBAN.OptionsColumn.AllowFocus = False
        colSDDEnAttenteFrame2GrilleDD_IBAN.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDDEnAttenteFrame2GrilleDD_IBAN.OptionsColumn.AllowIncrementalSearch = False
        colSDDEnAttenteFrame2GrilleDD_IBAN.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDDEnAttenteFrame2GrilleDD_IBAN.OptionsColumn.AllowMove = False
        colSDDEnAttenteFrame2GrilleDD_IBAN.OptionsColumn.AllowSize = False
        colSDDEnAttenteFrame2GrilleDD_IBAN.OptionsColumn.FixedWidth = True
        colSDDEnAttenteFrame2GrilleDD_IBAN.OptionsColumn.ReadOnly = True
        colSDDEnAttenteFrame2GrilleDD_IBAN.OptionsColumn.ShowCaption = False
        colSDDEnAttenteFrame2GrilleDD_IBAN.OptionsColumn.ShowInCustomizationForm = False
        ' DD_IBAN is held as text, so the grid neither checks nor reformats it. The value stays
        ' exactly as it arrives in the row.
        colSDDEnAttenteFrame2GrilleDD_IBAN.UnboundType = DevExpress.Data.UnboundColumnType.[String]

        '
        'colSDDEnAttenteFrame2GrilleDD_DEST_CODEPAYS
        '
        colSDDEnAttenteFrame2GrilleDD_DEST_CODEPAYS.Caption = "DD_DEST_CODEPAYS"
        colSDDEnAttenteFrame2GrilleDD_DEST_CODEPAYS.FieldName = "DD_DEST_CODEPAYS"
        colSDDEnAttenteFrame2GrilleDD_DEST_CODEPAYS.Name = "colSDDEnAttenteFrame2GrilleDD_DEST_CODEPAYS"
        colSDDEnAttenteFrame2GrilleDD_DEST_CODEPAYS.OptionsColumn.AllowEdit = False
        colSDDEnAttenteFrame2GrilleDD_DEST_CODEPAYS.OptionsColumn.AllowFocus = False
        colSDDEnAttenteFrame2GrilleDD_DEST_CODEPAYS.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDDEnAttenteFrame2GrilleDD_DEST_CODEPAYS.OptionsColumn.AllowIncrementalSearch = False
        colSDDEnAttenteFrame2GrilleDD_DEST_CODEPAYS.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDDEnAttenteFrame2GrilleDD_DEST_CODEPAYS.OptionsColumn.AllowMove = False
        colSDDEnAttenteFrame2GrilleDD_DEST_CODEPAYS.OptionsColumn.AllowSize = False
        colSDDEnAttenteFrame2GrilleDD_DEST_CODEPAYS.OptionsColumn.FixedWidth = True
        colSDDEnAttenteFrame2GrilleDD_DEST_CODEPAYS.OptionsColumn.ReadOnly = True
        colSDDEnAttenteFrame2GrilleDD_DEST_CODEPAYS.OptionsColumn.ShowCaption = False
        colSDDEnAttenteFrame2GrilleDD_DEST_CODEPAYS.OptionsColumn.ShowInCustomizationForm = False
        ' The country-code columns DD_DEST_CODEPAYS, DD_BQE_CODEPAYS, DD_CODEPAYS_BDF and
        ' DD_ULTCDT_CODEPAYS are separate fields. Each is locked and hidden in the same way, and
        ' none is derived from another inside the grid.
        colSDDEnAttenteFrame2GrilleDD_DEST_CODEPAYS.UnboundType = DevExpress.Data.UnboundColumnType.[String]

        '
        'colSDDEnAttenteFrame2GrilleDD_BQE_BIC
        '
        colSDDEnAttenteFrame2GrilleDD_BQE_BIC.Caption = "DD_BQE_BIC"
        colSDDEnAttenteFrame2GrilleDD_BQE_BIC.FieldName = "DD_BQE_BIC"
        colSDDEnAttenteFrame2GrilleDD_BQE_BIC.Name = "colSDDEnAttenteFrame2GrilleDD_BQE_BIC"
        colSDDEnAttenteFrame2GrilleDD_BQE_BIC.OptionsColumn.AllowEdit = False
        colSDDEnAttenteFrame2GrilleDD_BQE_BIC.OptionsColumn.AllowFocus = False
        colSDDEnAttenteFrame2GrilleDD_BQE_BIC.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDDEnAttenteFrame2GrilleDD_BQE_BIC.OptionsColumn.AllowIncrementalSearch = False
        colSDDEnAttenteFrame2GrilleDD_BQE_BIC.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDDEnAttenteFrame2GrilleDD_BQE_BIC.OptionsColumn.AllowMove = False
        colSDDEnAttenteFrame2GrilleDD_BQE_BIC.OptionsColumn.AllowSize = False
        colSDDEnAttenteFrame2GrilleDD_BQE_BIC.OptionsColumn.FixedWidth = True
        colSDDEnAttenteFrame2GrilleDD_BQE_BIC.OptionsColumn.ReadOnly = True
        colSDDEnAttenteFrame2GrilleDD_BQE_BIC.OptionsColumn.ShowCaption = False
        colSDDEnAttenteFrame2GrilleDD_BQE_BIC.OptionsColumn.ShowInCustomizationForm = False
        ' DD_BQE_BIC is hidden, but its value stays available per row like that of every other
        ' hidden column.
        colSDDEnAttenteFrame2GrilleDD_BQE_BIC.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colSDDEnAttenteFrame2GrilleDD_BQE_CODEPAYS
        '
        colSDDEnAttenteFrame2GrilleDD_BQE_CODEPAYS.Caption = "DD_BQE_CODEPAYS"
        colSDDEnAttenteFrame2GrilleDD_BQE_CODEPAYS.FieldName = "DD_BQE_CODEPAYS"
        colSDDEnAttenteFrame2GrilleDD_BQE_CODEPAYS.Name = "colSDDEnAttenteFrame2GrilleDD_BQE_CODEPAYS"
        colSDDEnAttenteFrame2GrilleDD_BQE_CODEPAYS.OptionsColumn.AllowEdit = False
        colSDDEnAttenteFrame2GrilleDD_BQE_CODEPAYS.OptionsColumn.AllowFocus = False
        colSDDEnAttenteFrame2GrilleDD_BQE_CODEPAYS.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDDEnAttenteFrame2GrilleDD_BQE_CODEPAYS.OptionsColumn.AllowIncrementalSearch = False
        colSDDEnAttenteFrame2GrilleDD_BQE_CODEPAYS.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDDEnAttenteFrame2GrilleDD_BQE_CODEPAYS.OptionsColumn.AllowMove = False
        colSDDEnAttenteFrame2GrilleDD_BQE_CODEPAYS.OptionsColumn.AllowSize = False
        colSDDEnAttenteFrame2GrilleDD_BQE_CODEPAYS.OptionsColumn.FixedWidth = True
        colSDDEnAttenteFrame2GrilleDD_BQE_CODEPAYS.OptionsColumn.ReadOnly = True
        colSDDEnAttenteFrame2GrilleDD_BQE_CODEPAYS.OptionsColumn.ShowCaption = False
        colSDDEnAttenteFrame2GrilleDD_BQE_CODEPAYS.OptionsColumn.ShowInCustomizationForm = False
        colSDDEnAttenteFrame2GrilleDD_BQE_CODEPAYS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colSDDEnAttenteFrame2GrilleDD_AD1
        '
        colSDDEnAttenteFrame2GrilleDD_AD1.Caption = "DD_AD1"
        colSDDEnAttenteFrame2GrilleDD_AD1.FieldName = "DD_AD1"
        colSDDEnAttenteFrame2GrilleDD_AD1.Name = "colSDDEnAttenteFrame2GrilleDD_AD1"
        colSDDEnAttenteFrame2GrilleDD_AD1.OptionsColumn.AllowEdit = False
        colSDDEnAttenteFrame2GrilleDD_AD1.OptionsColumn.AllowFocus = False
        colSDDEnAttenteFrame2GrilleDD_AD1.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDDEnAttenteFrame2GrilleDD_AD1.OptionsColumn.AllowIncrementalSearch = False
        colSDDEnAttenteFrame2GrilleDD_AD1.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDDEnAttenteFrame2GrilleDD_AD1.OptionsColumn.AllowMove = False
        colSDDEnAttenteFrame2GrilleDD_AD1.OptionsColumn.AllowSize = False
        colSDDEnAttenteFrame2GrilleDD_AD1.OptionsColumn.FixedWidth = True
        colSDDEnAttenteFrame2GrilleDD_AD1.OptionsColumn.ReadOnly = True
        colSDDEnAttenteFrame2GrilleDD_AD1.OptionsColumn.ShowCaption = False
        colSDDEnAttenteFrame2GrilleDD_AD1.OptionsColumn.ShowInCustomizationForm = False
        ' DD_AD1 and DD_AD2 are two independent hidden text fields. The grid does not join them
        ' into one displayed value.
        colSDDEnAttenteFrame2GrilleDD_AD1.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colSDDEnAttenteFrame2GrilleDD_AD2
        '
        colSDDEnAttenteFrame2GrilleDD_AD2.Caption = "DD_AD2"
        colSDDEnAttenteFrame2GrilleDD_AD2.FieldName = "DD_AD2"
        colSDDEnAttenteFrame2GrilleDD_AD2.Name = "colSDDEnAttenteFrame2GrilleDD_AD2"
        colSDDEnAttenteFrame2GrilleDD_AD2.OptionsColumn.AllowEdit = False
        colSDDEnAttenteFrame2GrilleDD_AD2.OptionsColumn.AllowFocus = False
        colSDDEnAttenteFrame2GrilleDD_AD2.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDDEnAttenteFrame2GrilleDD_AD2.OptionsColumn.AllowIncrementalSearch = False
        colSDDEnAttenteFrame2GrilleDD_AD2.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDDEnAttenteFrame2GrilleDD_AD2.OptionsColumn.AllowMove = False
        colSDDEnAttenteFrame2GrilleDD_AD2.OptionsColumn.AllowSize = False
        colSDDEnAttenteFrame2GrilleDD_AD2.OptionsColumn.FixedWidth = True
        colSDDEnAttenteFrame2GrilleDD_AD2.OptionsColumn.ReadOnly = True
        colSDDEnAttenteFrame2GrilleDD_AD2.OptionsColumn.ShowCaption = False
        colSDDEnAttenteFrame2GrilleDD_AD2.OptionsColumn.ShowInCustomizationForm = False
        colSDDEnAttenteFrame2GrilleDD_AD2.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colSDDEnAttenteFrame2GrilleDD_IBAN_FORMAT
        '
        colSDDEnAttenteFrame2GrilleDD_IBAN_FORMAT.Caption = "DD_IBAN_FORMAT"
        colSDDEnAttenteFrame2GrilleDD_IBAN_FORMAT.FieldName = "DD_IBAN_FORMAT"
        colSDDEnAttenteFrame2GrilleDD_IBAN_FORMAT.Name = "colSDDEnAttenteFrame2GrilleDD_IBAN_FORMAT"
        colSDDEnAttenteFrame2GrilleDD_IBAN_FORMAT.OptionsColumn.AllowEdit = False
        colSDDEnAttenteFrame2GrilleDD_IBAN_FORMAT.OptionsColumn.AllowFocus = False
        colSDDEnAttenteFrame2GrilleDD_IBAN_FORMAT.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDDEnAttenteFrame2GrilleDD_IBAN_FORMAT.OptionsColumn.AllowIncrementalSearch = False
        colSDDEnAttenteFrame2GrilleDD_IBAN_FORMAT.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDDEnAttenteFrame2GrilleDD_IBAN_FORMAT.OptionsColumn.AllowMove = False
        colSDDEnAttenteFrame2GrilleDD_IBAN_FORMAT.OptionsColumn.AllowSize = False
        colSDDEnAttenteFrame2GrilleDD_IBAN_FORMAT.OptionsColumn.FixedWidth = True
        colSDDEnAttenteFrame2GrilleDD_IBAN_FORMAT.OptionsColumn.ReadOnly = True
        colSDDEnAttenteFrame2GrilleDD_IBAN_FORMAT.OptionsColumn.ShowCaption = False
        colSDDEnAttenteFrame2GrilleDD_IBAN_FORMAT.OptionsColumn.ShowInCustomizationForm = False
        ' DD_IBAN_FORMAT is a field of its own next to DD_IBAN. The grid does not compute it from
        ' DD_IBAN, and both arrive as text.
        colSDDEnAttenteFrame2GrilleDD_IBAN_FORMAT.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colDD_REPERE
        '
        colSDDEnAttenteFrame2GrilleDD_REPERE.Caption = "Groupe"
        ' DD_REPERE, captioned Groupe, is a visible text column in position 7. Its caption does
        ' not group rows, and the view hides its group panel.
        colSDDEnAttenteFrame2GrilleDD_REPERE.FieldName = "DD_REPERE"
        colSDDEnAttenteFrame2GrilleDD_REPERE.MinWidth = 60
        colSDDEnAttenteFrame2GrilleDD_REPERE.Name = "colSDDEnAttenteFrame2GrilleDD_REPERE"
        colSDDEnAttenteFrame2GrilleDD_REPERE.OptionsColumn.AllowEdit = False
        colSDDEnAttenteFrame2GrilleDD_REPERE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSDDEnAttenteFrame2GrilleDD_REPERE.Visible = True
        colSDDEnAttenteFrame2GrilleDD_REPERE.VisibleIndex = 7
        colSDDEnAttenteFrame2GrilleDD_REPERE.Width = 148
        '
        'colSDDEnAttenteFrame2GrilleDD_ECO
        '
        colSDDEnAttenteFrame2GrilleDD_ECO.Caption = "DD_ECO"
        colSDDEnAttenteFrame2GrilleDD_ECO.FieldName = "DD_ECO"
        colSDDEnAttenteFrame2GrilleDD_ECO.Name = "colSDDEnAttenteFrame2GrilleDD_ECO"
        colSDDEnAttenteFrame2GrilleDD_ECO.OptionsColumn.AllowEdit = False
        colSDDEnAttenteFrame2GrilleDD_ECO.OptionsColumn.AllowFocus = False
        colSDDEnAttenteFrame2GrilleDD_ECO.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDDEnAttenteFrame2GrilleDD_ECO.OptionsColumn.AllowIncrementalSearch = False
        colSDDEnAttenteFrame2GrilleDD_ECO.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDDEnAttenteFrame2GrilleDD_ECO.OptionsColumn.AllowMove = False
        colSDDEnAttenteFrame2GrilleDD_ECO.OptionsColumn.AllowSize = False
        colSDDEnAttenteFrame2GrilleDD_ECO.OptionsColumn.FixedWidth = True
        colSDDEnAttenteFrame2GrilleDD_ECO.OptionsColumn.ReadOnly = True
        colSDDEnAttenteFrame2GrilleDD_ECO.OptionsColumn.ShowCaption = False
        colSDDEnAttenteFrame2GrilleDD_ECO.OptionsColumn.ShowInCustomizationForm = False
        ' DD_ECO and DD_CODEPAYS_BDF follow the same hidden, locked, String pattern as the columns
        ' before them.
        colSDDEnAttenteFrame2GrilleDD_ECO.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colSDDEnAttenteFrame2GrilleDD_CODEPAYS_BDF
        '
        colSDDEnAttenteFrame2GrilleDD_CODEPAYS_BDF.Caption = "DD_CODEPAYS_BDF"
        colSDDEnAttenteFrame2GrilleDD_CODEPAYS_BDF.FieldName = "DD_CODEPAYS_BDF"
        colSDDEnAttenteFrame2GrilleDD_CODEPAYS_BDF.Name = "colSDDEnAttenteFrame2GrilleDD_CODEPAYS_BDF"
        colSDDEnAttenteFrame2GrilleDD_CODEPAYS_BDF.OptionsColumn.AllowEdit = False
        colSDDEnAttenteFrame2GrilleDD_CODEPAYS_BDF.OptionsColumn.AllowFocus = False
        colSDDEnAttenteFrame2GrilleDD_CODEPAYS_BDF.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDDEnAttenteFrame2GrilleDD_CODEPAYS_BDF.OptionsColumn.AllowIncrementalSearch = False
        colSDDEnAttenteFrame2GrilleDD_CODEPAYS_BDF.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDDEnAttenteFrame2GrilleDD_CODEPAYS_BDF.OptionsColumn.AllowMove = False
        colSDDEnAttenteFrame2GrilleDD_CODEPAYS_BDF.OptionsColumn.AllowSize = False
        colSDDEnAttenteFrame2GrilleDD_CODEPAYS_BDF.OptionsColumn.FixedWidth = True
        colSDDEnAttenteFrame2GrilleDD_CODEPAYS_BDF.OptionsColumn.ReadOnly = True
        colSDDEnAttenteFrame2GrilleDD_CODEPAYS_BDF.OptionsColumn.ShowCaption = False
        colSDDEnAttenteFrame2GrilleDD_CODEPAYS_BDF.OptionsColumn.ShowInCustomizationForm = False
        colSDDEnAttenteFrame2GrilleDD_CODEPAYS_BDF.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colSDDEnAttenteFrame2GrilleDD_DEST_REF
        '
        colSDDEnAttenteFrame2GrilleDD_DEST_REF.Caption = "DD_DEST_REF"
        colSDDEnAttenteFrame2GrilleDD_DEST_REF.FieldName = "DD_DEST_REF"
        colSDDEnAttenteFrame2GrilleDD_DEST_REF.Name = "colSDDEnAttenteFrame2GrilleDD_DEST_REF"
        colSDDEnAttenteFrame2GrilleDD_DEST_REF.OptionsColumn.AllowEdit = False
        colSDDEnAttenteFrame2GrilleDD_DEST_REF.OptionsColumn.AllowFocus = False
        colSDDEnAttenteFrame2GrilleDD_DEST_REF.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDDEnAttenteFrame2GrilleDD_DEST_REF.OptionsColumn.AllowIncrementalSearch = False
        colSDDEnAttenteFrame2GrilleDD_DEST_REF.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDDEnAttenteFrame2GrilleDD_DEST_REF.OptionsColumn.AllowMove = False
        colSDDEnAttenteFrame2GrilleDD_DEST_REF.OptionsColumn.AllowSize = False
        colSDDEnAttenteFrame2GrilleDD_DEST_REF.OptionsColumn.FixedWidth = True
        colSDDEnAttenteFrame2GrilleDD_DEST_REF.OptionsColumn.ReadOnly = True
        colSDDEnAttenteFrame2GrilleDD_DEST_REF.OptionsColumn.ShowCaption = False
        colSDDEnAttenteFrame2GrilleDD_DEST_REF.OptionsColumn.ShowInCustomizationForm = False
        ' DD_DEST_REF is a separate hidden field from the visible DD_REF_ID. Their values are not
        ' linked inside the grid.
        colSDDEnAttenteFrame2GrilleDD_DEST_REF.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colSDDEnAttenteFrame2GrilleDD_ULTCDT_RS
        '
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_RS.Caption = "DD_ULTCDT_RS"
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_RS.FieldName = "DD_ULTCDT_RS"
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_RS.Name = "colSDDEnAttenteFrame2GrilleDD_ULTCDT_RS"
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_RS.OptionsColumn.AllowEdit = False
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_RS.OptionsColumn.AllowFocus = False
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_RS.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_RS.OptionsColumn.AllowIncrementalSearch = False
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_RS.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_RS.OptionsColumn.AllowMove = False
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_RS.OptionsColumn.AllowSize = False
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_RS.OptionsColumn.FixedWidth = True
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_RS.OptionsColumn.ReadOnly = True
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_RS.OptionsColumn.ShowCaption = False
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_RS.OptionsColumn.ShowInCustomizationForm = False
        ' The five DD_ULTCDT_ columns share the locked, hidden String pattern. The view keeps
        ' their values per row without ever drawing them.
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_RS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colSDDEnAttenteFrame2GrilleDD_ULTCDT_AD1
        '
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_AD1.Caption = "DD_ULTCDT_AD1"
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_AD1.FieldName = "DD_ULTCDT_AD1"
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_AD1.Name = "colSDDEnAttenteFrame2GrilleDD_ULTCDT_AD1"
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_AD1.OptionsColumn.AllowEdit = False
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_AD1.OptionsColumn.AllowFocus = False
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_AD1.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_AD1.OptionsColumn.AllowIncrementalSearch = False
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_AD1.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_AD1.OptionsColumn.AllowMove = False
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_AD1.OptionsColumn.AllowSize = False
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_AD1.OptionsColumn.FixedWidth = True
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_AD1.OptionsColumn.ReadOnly = True
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_AD1.OptionsColumn.ShowCaption = False
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_AD1.OptionsColumn.ShowInCustomizationForm = False
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_AD1.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colSDDEnAttenteFrame2GrilleDD_ULTCDT_AD2
        '
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_AD2.Caption = "DD_ULTCDT_AD2"
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_AD2.FieldName = "DD_ULTCDT_AD2"
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_AD2.Name = "colSDDEnAttenteFrame2GrilleDD_ULTCDT_AD2"
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_AD2.OptionsColumn.AllowEdit = False
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_AD2.OptionsColumn.AllowFocus = False
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_AD2.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_AD2.OptionsColumn.AllowIncrementalSearch = False
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_AD2.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_AD2.OptionsColumn.AllowMove = False
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_AD2.OptionsColumn.AllowSize = False
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_AD2.OptionsColumn.FixedWidth = True
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_AD2.OptionsColumn.ReadOnly = True
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_AD2.OptionsColumn.ShowCaption = False
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_AD2.OptionsColumn.ShowInCustomizationForm = False
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_AD2.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colSDDEnAttenteFrame2GrilleDD_ULTCDT_CODEPAYS
        '
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_CODEPAYS.Caption = "DD_ULTCDT_CODEPAYS"
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_CODEPAYS.FieldName = "DD_ULTCDT_CODEPAYS"
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_CODEPAYS.Name = "colSDDEnAttenteFrame2GrilleDD_ULTCDT_CODEPAYS"
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_CODEPAYS.OptionsColumn.AllowEdit = False
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_CODEPAYS.OptionsColumn.AllowFocus = False
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_CODEPAYS.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_CODEPAYS.OptionsColumn.AllowIncrementalSearch = False
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_CODEPAYS.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_CODEPAYS.OptionsColumn.AllowMove = False
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_CODEPAYS.OptionsColumn.AllowSize = False
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_CODEPAYS.OptionsColumn.FixedWidth = True
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_CODEPAYS.OptionsColumn.ReadOnly = True
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_CODEPAYS.OptionsColumn.ShowCaption = False
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_CODEPAYS.OptionsColumn.ShowInCustomizationForm = False
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_CODEPAYS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colSDDEnAttenteFrame2GrilleDD_ULTCDT_IDENT
        '
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_IDENT.Caption = "DD_ULTCDT_IDENT"
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_IDENT.FieldName = "DD_ULTCDT_IDENT"
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_IDENT.Name = "colSDDEnAttenteFrame2GrilleDD_ULTCDT_IDENT"
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_IDENT.OptionsColumn.AllowEdit = False
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_IDENT.OptionsColumn.AllowFocus = False
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_IDENT.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_IDENT.OptionsColumn.AllowIncrementalSearch = False
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_IDENT.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_IDENT.OptionsColumn.AllowMove = False
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_IDENT.OptionsColumn.AllowSize = False
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_IDENT.OptionsColumn.FixedWidth = True
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_IDENT.OptionsColumn.ReadOnly = True
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_IDENT.OptionsColumn.ShowCaption = False
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_IDENT.OptionsColumn.ShowInCustomizationForm = False
        ' DD_ULTCDT_IDENT is the last locked hidden column. The columns configured after it are
        ' all visible.
        colSDDEnAttenteFrame2GrilleDD_ULTCDT_IDENT.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colSDDEnAttenteFrame2GrilleMANDAT_ICS
        '
        colSDDEnAttenteFrame2GrilleMANDAT_ICS.Caption = "ICS"
        colSDDEnAttenteFrame2GrilleMANDAT_ICS.FieldName = "MANDAT_ICS"
        colSDDEnAttenteFrame2GrilleMANDAT_ICS.Name = "colSDDEnAttenteFrame2GrilleMANDAT_ICS"
        ' Unlike the other visible columns, MANDAT_ICS and DD_ETAT_MANDAT declare no UnboundType.
        ' They take their values and value type directly from the data field of the same name.
        ' This column also leaves AllowEdit at its default, and it still cannot be edited because
        ' the view is not editable.
        colSDDEnAttenteFrame2GrilleMANDAT_ICS.Visible = True
        colSDDEnAttenteFrame2GrilleMANDAT_ICS.VisibleIndex = 8
        colSDDEnAttenteFrame2GrilleMANDAT_ICS.Width = 60
        '
        'colDD_RI
        '
        colSDDEnAttenteFrame2GrilleDD_RI.Caption = "Libellé / Motif"
        colSDDEnAttenteFrame2GrilleDD_RI.FieldName = "DD_RI"
        colSDDEnAttenteFrame2GrilleDD_RI.MinWidth = 60
        colSDDEnAttenteFrame2GrilleDD_RI.Name = "colSDDEnAttenteFrame2GrilleDD_RI"
        colSDDEnAttenteFrame2GrilleDD_RI.OptionsColumn.AllowEdit = False
        colSDDEnAttenteFrame2GrilleDD_RI.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSDDEnAttenteFrame2GrilleDD_RI.Visible = True
        ' DD_RI is configured before DD_ETAT_MANDAT but has VisibleIndex 10, so it appears last,
        ' after Etat at 9. Width and MinWidth are both 60, so it starts at its narrowest.
        colSDDEnAttenteFrame2GrilleDD_RI.VisibleIndex = 10
        colSDDEnAttenteFrame2GrilleDD_RI.Width = 60
        '
        'colEtat
        '
        colSDDEnAttenteFrame2GrilleDD_ETAT_MANDAT.Caption = "Etat"
        colSDDEnAttenteFrame2GrilleDD_ETAT_MANDAT.FieldName = "DD_ETAT_MANDAT"
        colSDDEnAttenteFrame2GrilleDD_ETAT_MANDAT.Name = "colSDDEnAttenteFrame2GrilleDD_ETAT_MANDAT"
        colSDDEnAttenteFrame2GrilleDD_ETAT_MANDAT.OptionsColumn.AllowEdit = False
        colSDDEnAttenteFrame2GrilleDD_ETAT_MANDAT.Visible = True
        ' No Width or MinWidth is set here, so DD_ETAT_MANDAT starts at the grid's default column
        ' width.
        colSDDEnAttenteFrame2GrilleDD_ETAT_MANDAT.VisibleIndex = 9

        '
        'kpFrame2_SDD1
        '
        gfrmMainForm.kpFrame2_SDD1.Controls.Add(gcFrame2SDDEnAttente)
        ' The grid is already in the panel's Controls collection when initialization ends. Its
        ' first real processing therefore happens with every column, the repository item and every
        ' view setting in place. The EndInit calls follow the same order as the BeginInit calls.
        CType(gcFrame2SDDEnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame2SDDEnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RIICBSDDEnAttenteFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) performs the layout postponed at the start. This sizes the docked
        ' grid to fill kpFrame2_SDD1 in a single pass.
        gfrmMainForm.kpFrame2_SDD1.ResumeLayout(True)
    End Sub
#End Region

End Module
