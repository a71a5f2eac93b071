' Builds the read-only grid that fills the main form's panel kpFrame2_44: one grid control, one
' grid view and 25 columns, of which ten are displayed and fifteen stay hidden. The hidden columns
' still carry field names, so code can read their values for each row. A single sub creates every
' object into module-level fields and configures it inside BeginInit/EndInit and
' SuspendLayout/ResumeLayout brackets, so the grid and the panel settle only once, after the last
' setting. Rows are sorted by DEST_CODE, then by PRE_EXECUTION. An image combo editor turns the
' IMAGE value into an icon from the main form's image list. No data source is set here, so the
' grid shows no rows until one is bound to it.
Imports SuiteEntreprise.DataGrid1

Partial Module DataGrid1

#Region "Création des grilles"

    ''' <summary>
    ''' Must run after gfrmMainForm exists with kpFrame2_44, cmsGCFrame2 and icGrilles in place,
    ''' because each is read directly and a Nothing reference throws. Each call builds fresh objects
    ''' and adds another grid to kpFrame2_44. A grid from an earlier call stays in the panel, but
    ''' the fields then point only to the newest one, so the sub is meant to run once for the panel.
    ''' </summary>
    Public Sub CreerGrillePREL_GENERATION_AUTOMATIQUE()
        'Formater les tables
        'Grille de portefeuille
        gcFrame2PrelGenerationAuto = New DevExpress.XtraGrid.GridControl
        ' The control and its view go into module fields rather than locals so that other routines
        ' can bind data, read the selection or save the layout through them after this sub
        ' returns.
        gvFrame2PrelGenerationAuto = New DevExpress.XtraGrid.Views.Grid.GridView

        ' All columns are created before any is configured because the view's column array, the
        ' sort list and the IMAGE column's editor link all refer to these objects. Setting a
        ' property on a field that has not been assigned yet would throw.
        colPrelGenerationAutoFrame2GrillePRE_NUM = New DevExpress.XtraGrid.Columns.GridColumn
        colPrelGenerationAutoFrame2GrilleIMAGE = New DevExpress.XtraGrid.Columns.GridColumn
        ' This is the only repository editor in the grid. It is registered with the grid control
        ' when the control is set up and is then attached to the IMAGE column as its cell editor.
        RIICBPrelGenerationAutoFrame2Grille_IMAGE = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        colPrelGenerationAutoFrame2GrilleSOC_NOM = New DevExpress.XtraGrid.Columns.GridColumn
        colPrelGenerationAutoFrame2GrilleDEST_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        colPrelGenerationAutoFrame2GrillePRE_RS = New DevExpress.XtraGrid.Columns.GridColumn
        colPrelGenerationAutoFrame2GrillePRE_MONTANT = New DevExpress.XtraGrid.Columns.GridColumn
        colPrelGenerationAutoFrame2GrillePRE_EXECUTION = New DevExpress.XtraGrid.Columns.GridColumn
        colPrelGenerationAutoFrame2GrillePRE_REPERE = New DevExpress.XtraGrid.Columns.GridColumn
        colPrelGenerationAutoFrame2GrillePRE_AGENCE = New DevExpress.XtraGrid.Columns.GridColumn
        colPrelGenerationAutoFrame2GrilleRIB = New DevExpress.XtraGrid.Columns.GridColumn
        colPrelGenerationAutoFrame2GrillePRE_LIBELLE = New DevExpress.XtraGrid.Columns.GridColumn
        colPrelGenerationAutoFrame2GrillePRE_CB = New DevExpress.XtraGrid.Columns.GridColumn
        colPrelGenerationAutoFrame2GrillePRE_CG = New DevExpress.XtraGrid.Columns.GridColumn
        colPrelGenerationAutoFrame2GrillePRE_COMPTE = New DevExpress.XtraGrid.Columns.GridColumn
        colPrelGenerationAutoFrame2GrillePRE_CLERIB = New DevExpress.XtraGrid.Columns.GridColumn
        colPrelGenerationAutoFrame2GrillePRE_TEL = New DevExpress.XtraGrid.Columns.GridColumn
        colPrelGenerationAutoFrame2GrilleID_DEST = New DevExpress.XtraGrid.Columns.GridColumn
        colPrelGenerationAutoFrame2GrillePRE_AD1 = New DevExpress.XtraGrid.Columns.GridColumn
        colPrelGenerationAutoFrame2GrillePRE_AD2 = New DevExpress.XtraGrid.Columns.GridColumn
        colPrelGenerationAutoFrame2GrillePRE_CP = New DevExpress.XtraGrid.Columns.GridColumn
        colPrelGenerationAutoFrame2GrillePRE_VILLE = New DevExpress.XtraGrid.Columns.GridColumn
        colPrelGenerationAutoFrame2GrilleSOC_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        colPrelGenerationAutoFrame2GrilleDOB_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        colPrelGenerationAutoFrame2GrillePRE_MAIL = New DevExpress.XtraGrid.Columns.GridColumn
        colPrelGenerationAutoFrame2GrillePRE_REF = New DevExpress.XtraGrid.Columns.GridColumn

        ' BeginInit defers each component's internal updates until the matching EndInit calls at
        ' the end. Without it, every property set could trigger a refresh, and settings that
        ' depend on each other (MainView, the column list, SortInfo, the editor link) could be
        ' applied while the grid is only half built. Each BeginInit here must keep its paired
        ' EndInit.
        CType(gcFrame2PrelGenerationAuto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2PrelGenerationAuto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RIICBPrelGenerationAutoFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Suspending the panel's layout keeps the docked grid from being laid out while it is
        ' still being configured. ResumeLayout(True) at the end applies the pending layout in one
        ' pass.
        gfrmMainForm.kpFrame2_44.SuspendLayout()

        ' 
        ' gcFrame2PrelGenerationAuto
        ' 
        gcFrame2PrelGenerationAuto.Dock = System.Windows.Forms.DockStyle.Fill
        ' Location and the Size set below are only starting values. With Dock set to Fill, the
        ' panel resizes the grid to its own client area once layout runs, so changing these
        ' numbers has no visible effect.
        gcFrame2PrelGenerationAuto.Location = New System.Drawing.Point(0, 0)
        ' The control and the view are linked in three places: MainView picks the view to draw,
        ' ViewCollection owns it, and the view's GridControl points back to this control. If any
        ' of the three is removed, the view is no longer tied to the control.
        gcFrame2PrelGenerationAuto.MainView = gvFrame2PrelGenerationAuto
        gcFrame2PrelGenerationAuto.Margin = New System.Windows.Forms.Padding(0)
        gcFrame2PrelGenerationAuto.Name = "gcFrame2PrelGenerationAuto"
        ' Registering the image combo editor with this control makes the editor belong to this
        ' grid. That lets the IMAGE column use it as its cell editor.
        gcFrame2PrelGenerationAuto.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {RIICBPrelGenerationAutoFrame2Grille_IMAGE})
        gcFrame2PrelGenerationAuto.Size = New System.Drawing.Size(1029, 170)
        gcFrame2PrelGenerationAuto.TabIndex = 4
        gcFrame2PrelGenerationAuto.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2PrelGenerationAuto})
        ' The context menu comes from the main form, so its item handlers live there. Whatever
        ' those handlers do with the grid, they reach it through these module fields.
        gcFrame2PrelGenerationAuto.ContextMenuStrip = gfrmMainForm.cmsGCFrame2

        ' 
        ' gvFrame2PrelGenerationAuto
        ' 
        gvFrame2PrelGenerationAuto.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The order of this array is the order of the Columns collection, not the display order.
        ' Display order comes from each column's VisibleIndex, 0 to 9. Columns that never get
        ' Visible = True are left off the screen, which is ten shown and fifteen hidden here.
        gvFrame2PrelGenerationAuto.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colPrelGenerationAutoFrame2GrillePRE_NUM, colPrelGenerationAutoFrame2GrilleIMAGE, colPrelGenerationAutoFrame2GrilleSOC_NOM, colPrelGenerationAutoFrame2GrilleDEST_CODE, colPrelGenerationAutoFrame2GrillePRE_RS, colPrelGenerationAutoFrame2GrillePRE_MONTANT, colPrelGenerationAutoFrame2GrillePRE_EXECUTION, colPrelGenerationAutoFrame2GrillePRE_REPERE, colPrelGenerationAutoFrame2GrillePRE_AGENCE, colPrelGenerationAutoFrame2GrilleRIB, colPrelGenerationAutoFrame2GrillePRE_LIBELLE, colPrelGenerationAutoFrame2GrillePRE_CB, colPrelGenerationAutoFrame2GrillePRE_CG, colPrelGenerationAutoFrame2GrillePRE_COMPTE, colPrelGenerationAutoFrame2GrillePRE_CLERIB, colPrelGenerationAutoFrame2GrillePRE_TEL, colPrelGenerationAutoFrame2GrilleID_DEST, colPrelGenerationAutoFrame2GrillePRE_AD1, colPrelGenerationAutoFrame2GrillePRE_AD2, colPrelGenerationAutoFrame2GrillePRE_CP, colPrelGenerationAutoFrame2GrillePRE_VILLE, colPrelGenerationAutoFrame2GrilleSOC_CODE, colPrelGenerationAutoFrame2GrilleDOB_CODE, colPrelGenerationAutoFrame2GrillePRE_MAIL, colPrelGenerationAutoFrame2GrillePRE_REF})
        ' Row focus, together with EnableAppearanceFocusedCell = False below, highlights the whole
        ' focused row and never a single cell, which suits a grid where nothing can be edited.
        gvFrame2PrelGenerationAuto.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        gvFrame2PrelGenerationAuto.GridControl = gcFrame2PrelGenerationAuto
        ' The view shares the main form's icGrilles image list. The IMAGE column's ImageIndex is
        ' an index into this list.
        gvFrame2PrelGenerationAuto.Images = gfrmMainForm.icGrilles
        gvFrame2PrelGenerationAuto.Name = "gvFrame2PrelGenerationAuto"
        gvFrame2PrelGenerationAuto.NewItemRowText = "Aucun élément n'est sélectionné"
        ' Typing while the grid has focus searches the focused column for a matching row. The
        ' hidden columns switch this off one by one, but they also refuse focus, so only the
        ' displayed columns take part.
        gvFrame2PrelGenerationAuto.OptionsBehavior.AllowIncrementalSearch = True
        ' Editable = False makes the whole view read-only, whatever the column options say. Each
        ' column's AllowEdit = False repeats the rule, so allowing edits later means changing both
        ' the view and the column.
        gvFrame2PrelGenerationAuto.OptionsBehavior.Editable = False
        ' When a saved layout is restored, this string is compared with the version stored in that
        ' layout. Raising it after the column set changes lets older layouts be told apart from
        ' current ones.
        gvFrame2PrelGenerationAuto.OptionsLayout.LayoutVersion = "1"
        gvFrame2PrelGenerationAuto.OptionsSelection.EnableAppearanceFocusedCell = False
        ' Several rows can be selected at once. Code that acts on the selection must handle one
        ' row, several rows or none.
        gvFrame2PrelGenerationAuto.OptionsSelection.MultiSelect = True
        ' The group panel, the row indicator and the column filter are all turned off, leaving a
        ' plain list with the header row only.
        gvFrame2PrelGenerationAuto.OptionsView.ShowGroupPanel = False
        gvFrame2PrelGenerationAuto.OptionsView.ShowIndicator = False
        gvFrame2PrelGenerationAuto.OptionsCustomization.AllowFilter = False
        gvFrame2PrelGenerationAuto.PaintStyleName = "Skin"
        ' This is a two-level ascending sort: rows are ordered by DEST_CODE, and rows with the
        ' same code are ordered by PRE_EXECUTION. For example, rows (B, earlier), (A, later) and
        ' (A, earlier) display as (A, earlier), (A, later), (B, earlier). The sort refers to
        ' column objects, so it has to come after the columns are added to this view.
        gvFrame2PrelGenerationAuto.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colPrelGenerationAutoFrame2GrilleDEST_CODE, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colPrelGenerationAutoFrame2GrillePRE_EXECUTION, DevExpress.Data.ColumnSortOrder.Ascending)})
        gvFrame2PrelGenerationAuto.ViewCaption = "Portefeuille"
        ' 
        ' colPrelGenerationAutoFrame2GrillePRE_NUM
        ' 
        colPrelGenerationAutoFrame2GrillePRE_NUM.Caption = "PRE_NUM"
        ' The FieldName is the key the grid uses to find this column's value in each row. Without
        ' Visible = True the column is not drawn. ShowInCustomizationForm = False keeps users from
        ' bringing it back through the column chooser, and AllowFocus = False makes keyboard
        ' navigation skip it. Code can still read its value for any row through the view.
        colPrelGenerationAutoFrame2GrillePRE_NUM.FieldName = "PRE_NUM"
        colPrelGenerationAutoFrame2GrillePRE_NUM.Name = "colPrelGenerationAutoFrame2GrillePRE_NUM"
        colPrelGenerationAutoFrame2GrillePRE_NUM.OptionsColumn.AllowEdit = False
        colPrelGenerationAutoFrame2GrillePRE_NUM.OptionsColumn.AllowFocus = False
        colPrelGenerationAutoFrame2GrillePRE_NUM.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colPrelGenerationAutoFrame2GrillePRE_NUM.OptionsColumn.AllowIncrementalSearch = False
        colPrelGenerationAutoFrame2GrillePRE_NUM.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colPrelGenerationAutoFrame2GrillePRE_NUM.OptionsColumn.AllowMove = False
        colPrelGenerationAutoFrame2GrillePRE_NUM.OptionsColumn.AllowSize = False
        colPrelGenerationAutoFrame2GrillePRE_NUM.OptionsColumn.FixedWidth = True
        colPrelGenerationAutoFrame2GrillePRE_NUM.OptionsColumn.ReadOnly = True
        colPrelGenerationAutoFrame2GrillePRE_NUM.OptionsColumn.ShowCaption = False
        colPrelGenerationAutoFrame2GrillePRE_NUM.OptionsColumn.ShowInCustomizationForm = False
        ' This is the only hidden column typed as Integer. Every other hidden column in this grid
        ' is typed as String.
        colPrelGenerationAutoFrame2GrillePRE_NUM.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]

        ' 
        ' colPrelGenerationAutoFrame2GrilleIMAGE
        ' 
        colPrelGenerationAutoFrame2GrilleIMAGE.ColumnEdit = RIICBPrelGenerationAutoFrame2Grille_IMAGE
        ' The value in this field is matched against the editor's item values to choose the
        ' picture. The one item's value is the string "0", the same type this column declares with
        ' its String UnboundType.
        colPrelGenerationAutoFrame2GrilleIMAGE.FieldName = "IMAGE"
        colPrelGenerationAutoFrame2GrilleIMAGE.ImageAlignment = StringAlignment.Center
        ' Together with ImageAlignment above, this puts image 3 of icGrilles (the view's Images
        ' list) centered in the column header.
        colPrelGenerationAutoFrame2GrilleIMAGE.ImageIndex = 3
        ' MinWidth is the floor for the column's width. Because AllowSize is False, users cannot
        ' drag the column wider or narrower.
        colPrelGenerationAutoFrame2GrilleIMAGE.MinWidth = 50
        colPrelGenerationAutoFrame2GrilleIMAGE.Name = "colPrelGenerationAutoFrame2GrilleIMAGE"
        colPrelGenerationAutoFrame2GrilleIMAGE.OptionsColumn.AllowEdit = False
        colPrelGenerationAutoFrame2GrilleIMAGE.OptionsColumn.AllowSize = False
        colPrelGenerationAutoFrame2GrilleIMAGE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colPrelGenerationAutoFrame2GrilleIMAGE.Visible = True
        ' VisibleIndex 0 makes this icon column the leftmost displayed column.
        colPrelGenerationAutoFrame2GrilleIMAGE.VisibleIndex = 0
        colPrelGenerationAutoFrame2GrilleIMAGE.Width = 31

        ' 
        ' RIICBPrelGenerationAutoFrame2Grille_IMAGE
        ' 
        RIICBPrelGenerationAutoFrame2Grille_IMAGE.AutoHeight = False
        ' The editor gets a combo button, but ShowDropDown = Never and ReadOnly = True below mean
        ' no list ever opens and the value never changes. The editor only paints the item's glyph.
        RIICBPrelGenerationAutoFrame2Grille_IMAGE.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ' Turning off cycle-on-double-click keeps a double-click in the cell from stepping the
        ' value to the next item.
        RIICBPrelGenerationAutoFrame2Grille_IMAGE.CycleOnDblClick = False
        RIICBPrelGenerationAutoFrame2Grille_IMAGE.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        ' The single item has an empty description, the value "0" and image index 4 in icGrilles.
        ' A cell whose IMAGE value equals "0" shows that image, centered by GlyphAlignment, with
        ' no text. Any other value matches no item.
        RIICBPrelGenerationAutoFrame2Grille_IMAGE.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", "0", 4)})
        ' Large and small images both point to icGrilles, so index 4 resolves to the same list
        ' whichever size the editor draws.
        RIICBPrelGenerationAutoFrame2Grille_IMAGE.LargeImages = gfrmMainForm.icGrilles
        RIICBPrelGenerationAutoFrame2Grille_IMAGE.Name = "RIICBPrelGenerationAutoFrame2Grille_IMAGE"
        RIICBPrelGenerationAutoFrame2Grille_IMAGE.ReadOnly = True
        RIICBPrelGenerationAutoFrame2Grille_IMAGE.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        RIICBPrelGenerationAutoFrame2Grille_IMAGE.ShowPopupShadow = False
        RIICBPrelGenerationAutoFrame2Grille_IMAGE.SmallImages = gfrmMainForm.icGrilles
        ' With UseCtrlScroll off, Ctrl plus the mouse wheel does not scroll through the editor's
        ' items, so the value cannot change that way either.
        RIICBPrelGenerationAutoFrame2Grille_IMAGE.UseCtrlScroll = False
        ' 
        ' colPrelGenerationAutoFrame2GrilleSOC_NOM
        ' 
        colPrelGenerationAutoFrame2GrilleSOC_NOM.Caption = "SOC_NOM"
        ' This is a hidden, unfocusable String column like PRE_NUM. It exists so each row's
        ' SOC_NOM value can be read from code without being shown.
        colPrelGenerationAutoFrame2GrilleSOC_NOM.FieldName = "SOC_NOM"
        colPrelGenerationAutoFrame2GrilleSOC_NOM.Name = "colPrelGenerationAutoFrame2GrilleSOC_NOM"
        colPrelGenerationAutoFrame2GrilleSOC_NOM.OptionsColumn.AllowEdit = False
        colPrelGenerationAutoFrame2GrilleSOC_NOM.OptionsColumn.AllowFocus = False
        colPrelGenerationAutoFrame2GrilleSOC_NOM.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colPrelGenerationAutoFrame2GrilleSOC_NOM.OptionsColumn.AllowIncrementalSearch = False
        colPrelGenerationAutoFrame2GrilleSOC_NOM.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colPrelGenerationAutoFrame2GrilleSOC_NOM.OptionsColumn.AllowMove = False
        colPrelGenerationAutoFrame2GrilleSOC_NOM.OptionsColumn.AllowSize = False
        colPrelGenerationAutoFrame2GrilleSOC_NOM.OptionsColumn.FixedWidth = True
        colPrelGenerationAutoFrame2GrilleSOC_NOM.OptionsColumn.ReadOnly = True
        colPrelGenerationAutoFrame2GrilleSOC_NOM.OptionsColumn.ShowCaption = False
        colPrelGenerationAutoFrame2GrilleSOC_NOM.OptionsColumn.ShowInCustomizationForm = False
        colPrelGenerationAutoFrame2GrilleSOC_NOM.UnboundType = DevExpress.Data.UnboundColumnType.[String]

        ' 
        ' colPrelGenerationAutoFrame2GrilleDEST_CODE
        ' 
        colPrelGenerationAutoFrame2GrilleDEST_CODE.AppearanceCell.Options.UseTextOptions = True
        colPrelGenerationAutoFrame2GrilleDEST_CODE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Near]
        colPrelGenerationAutoFrame2GrilleDEST_CODE.Caption = "Code destinataire"
        ' DEST_CODE is the first sort key. The sort list holds this column object, so renaming the
        ' FieldName keeps the sort but changes which data value the column shows and sorts on.
        colPrelGenerationAutoFrame2GrilleDEST_CODE.FieldName = "DEST_CODE"
        colPrelGenerationAutoFrame2GrilleDEST_CODE.MinWidth = 110
        colPrelGenerationAutoFrame2GrilleDEST_CODE.Name = "colPrelGenerationAutoFrame2GrilleDEST_CODE"
        colPrelGenerationAutoFrame2GrilleDEST_CODE.OptionsColumn.AllowEdit = False
        colPrelGenerationAutoFrame2GrilleDEST_CODE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colPrelGenerationAutoFrame2GrilleDEST_CODE.Visible = True
        colPrelGenerationAutoFrame2GrilleDEST_CODE.VisibleIndex = 1
        ' Width 172 is the starting width, and the column cannot shrink below its MinWidth of 110.
        colPrelGenerationAutoFrame2GrilleDEST_CODE.Width = 172

        ' 
        ' colPrelGenerationAutoFrame2GrillePRE_RS
        ' 
        colPrelGenerationAutoFrame2GrillePRE_RS.Caption = "Nom ou raison sociale"
        ' The header shows "Nom ou raison sociale", but code that looks up this column's value
        ' uses the field name PRE_RS.
        colPrelGenerationAutoFrame2GrillePRE_RS.FieldName = "PRE_RS"
        colPrelGenerationAutoFrame2GrillePRE_RS.MinWidth = 130
        colPrelGenerationAutoFrame2GrillePRE_RS.Name = "colPrelGenerationAutoFrame2GrillePRE_RS"
        colPrelGenerationAutoFrame2GrillePRE_RS.OptionsColumn.AllowEdit = False
        colPrelGenerationAutoFrame2GrillePRE_RS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colPrelGenerationAutoFrame2GrillePRE_RS.Visible = True
        colPrelGenerationAutoFrame2GrillePRE_RS.VisibleIndex = 2
        colPrelGenerationAutoFrame2GrillePRE_RS.Width = 130

        ' 
        ' colPrelGenerationAutoFrame2GrillePRE_MONTANT
        ' 
        colPrelGenerationAutoFrame2GrillePRE_MONTANT.AppearanceCell.Options.UseTextOptions = True
        ' Both the cell and the header are right-aligned so the caption sits above the
        ' right-aligned numbers. The cell and the header each need their own UseTextOptions flag
        ' for the alignment to apply.
        colPrelGenerationAutoFrame2GrillePRE_MONTANT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colPrelGenerationAutoFrame2GrillePRE_MONTANT.AppearanceHeader.Options.UseTextOptions = True
        colPrelGenerationAutoFrame2GrillePRE_MONTANT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colPrelGenerationAutoFrame2GrillePRE_MONTANT.Caption = "Montant (EUR)"
        ' The "n" format shows the number with the current culture's group separator and two
        ' decimals: 1234.5 becomes "1,234.50" under en-US and "1 234,50" under fr-FR. It changes
        ' only the display; sorting uses the Decimal value. No currency symbol is added; "EUR"
        ' appears only in the caption.
        colPrelGenerationAutoFrame2GrillePRE_MONTANT.DisplayFormat.FormatString = "n"
        colPrelGenerationAutoFrame2GrillePRE_MONTANT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colPrelGenerationAutoFrame2GrillePRE_MONTANT.FieldName = "PRE_MONTANT"
        colPrelGenerationAutoFrame2GrillePRE_MONTANT.MinWidth = 100
        colPrelGenerationAutoFrame2GrillePRE_MONTANT.Name = "colPrelGenerationAutoFrame2GrillePRE_MONTANT"
        colPrelGenerationAutoFrame2GrillePRE_MONTANT.OptionsColumn.AllowEdit = False
        colPrelGenerationAutoFrame2GrillePRE_MONTANT.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        colPrelGenerationAutoFrame2GrillePRE_MONTANT.Visible = True
        colPrelGenerationAutoFrame2GrillePRE_MONTANT.VisibleIndex = 3
        colPrelGenerationAutoFrame2GrillePRE_MONTANT.Width = 100

        ' 
        ' colPrelGenerationAutoFrame2GrillePRE_EXECUTION
        ' 
        colPrelGenerationAutoFrame2GrillePRE_EXECUTION.Caption = "Exécution"
        ' The "d" format shows the current culture's short date, so any time part stays hidden on
        ' screen. The full DateTime value still takes part in the second sort key.
        colPrelGenerationAutoFrame2GrillePRE_EXECUTION.DisplayFormat.FormatString = "d"
        colPrelGenerationAutoFrame2GrillePRE_EXECUTION.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colPrelGenerationAutoFrame2GrillePRE_EXECUTION.FieldName = "PRE_EXECUTION"
        ' MinWidth 75 and Width 76 keep this column just wide enough for a short date.
        colPrelGenerationAutoFrame2GrillePRE_EXECUTION.MinWidth = 75
        colPrelGenerationAutoFrame2GrillePRE_EXECUTION.Name = "colPrelGenerationAutoFrame2GrillePRE_EXECUTION"
        colPrelGenerationAutoFrame2GrillePRE_EXECUTION.OptionsColumn.AllowEdit = False
        colPrelGenerationAutoFrame2GrillePRE_EXECUTION.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colPrelGenerationAutoFrame2GrillePRE_EXECUTION.Visible = True
        colPrelGenerationAutoFrame2GrillePRE_EXECUTION.VisibleIndex = 4
        colPrelGenerationAutoFrame2GrillePRE_EXECUTION.Width = 76

        ' 
        ' colPrelGenerationAutoFrame2GrillePRE_REPERE
        ' 
        colPrelGenerationAutoFrame2GrillePRE_REPERE.Caption = "Groupe"
        ' The header reads "Groupe", but this is an ordinary text column. Code refers to it by the
        ' field name PRE_REPERE.
        colPrelGenerationAutoFrame2GrillePRE_REPERE.FieldName = "PRE_REPERE"
        colPrelGenerationAutoFrame2GrillePRE_REPERE.MinWidth = 60
        colPrelGenerationAutoFrame2GrillePRE_REPERE.Name = "colPrelGenerationAutoFrame2GrillePRE_REPERE"
        colPrelGenerationAutoFrame2GrillePRE_REPERE.OptionsColumn.AllowEdit = False
        colPrelGenerationAutoFrame2GrillePRE_REPERE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colPrelGenerationAutoFrame2GrillePRE_REPERE.Visible = True
        colPrelGenerationAutoFrame2GrillePRE_REPERE.VisibleIndex = 5
        colPrelGenerationAutoFrame2GrillePRE_REPERE.Width = 97

        ' 
        ' colPrelGenerationAutoFrame2GrillePRE_AGENCE
        ' 
        colPrelGenerationAutoFrame2GrillePRE_AGENCE.Caption = "Libellé du compte"
        ' The caption "Libellé du compte" differs from the field name PRE_AGENCE. Searching the
        ' code by caption will not find where this value is read.
        colPrelGenerationAutoFrame2GrillePRE_AGENCE.FieldName = "PRE_AGENCE"
        colPrelGenerationAutoFrame2GrillePRE_AGENCE.MinWidth = 110
        colPrelGenerationAutoFrame2GrillePRE_AGENCE.Name = "colPrelGenerationAutoFrame2GrillePRE_AGENCE"
        colPrelGenerationAutoFrame2GrillePRE_AGENCE.OptionsColumn.AllowEdit = False
        colPrelGenerationAutoFrame2GrillePRE_AGENCE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colPrelGenerationAutoFrame2GrillePRE_AGENCE.Visible = True
        colPrelGenerationAutoFrame2GrillePRE_AGENCE.VisibleIndex = 6
        colPrelGenerationAutoFrame2GrillePRE_AGENCE.Width = 125

        ' 
        ' colPrelGenerationAutoFrame2GrilleRIB
        ' 
        colPrelGenerationAutoFrame2GrilleRIB.Caption = "RIB"
        ' This column is displayed at index 7, with text values read from the RIB field.
        colPrelGenerationAutoFrame2GrilleRIB.FieldName = "RIB"
        colPrelGenerationAutoFrame2GrilleRIB.MinWidth = 50
        colPrelGenerationAutoFrame2GrilleRIB.Name = "colPrelGenerationAutoFrame2GrilleRIB"
        colPrelGenerationAutoFrame2GrilleRIB.OptionsColumn.AllowEdit = False
        colPrelGenerationAutoFrame2GrilleRIB.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colPrelGenerationAutoFrame2GrilleRIB.Visible = True
        colPrelGenerationAutoFrame2GrilleRIB.VisibleIndex = 7
        colPrelGenerationAutoFrame2GrilleRIB.Width = 91

        ' 
        ' colPrelGenerationAutoFrame2GrillePRE_LIBELLE
        ' 
        colPrelGenerationAutoFrame2GrillePRE_LIBELLE.Caption = "Libellé"
        ' PRE_LIBELLE is displayed at index 8. It sits between RIB and PRE_REF, the last displayed
        ' column.
        colPrelGenerationAutoFrame2GrillePRE_LIBELLE.FieldName = "PRE_LIBELLE"
        colPrelGenerationAutoFrame2GrillePRE_LIBELLE.MinWidth = 60
        colPrelGenerationAutoFrame2GrillePRE_LIBELLE.Name = "colPrelGenerationAutoFrame2GrillePRE_LIBELLE"
        colPrelGenerationAutoFrame2GrillePRE_LIBELLE.OptionsColumn.AllowEdit = False
        colPrelGenerationAutoFrame2GrillePRE_LIBELLE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colPrelGenerationAutoFrame2GrillePRE_LIBELLE.Visible = True
        colPrelGenerationAutoFrame2GrillePRE_LIBELLE.VisibleIndex = 8
        colPrelGenerationAutoFrame2GrillePRE_LIBELLE.Width = 91

        ' 
        ' colPrelGenerationAutoFrame2GrillePRE_CB
        ' 
        colPrelGenerationAutoFrame2GrillePRE_CB.Caption = "PRE_CB"
        ' This is another hidden, unfocusable String column. Its value is available to code for
        ' each row but is never drawn, and it cannot be regrouped or moved.
        colPrelGenerationAutoFrame2GrillePRE_CB.FieldName = "PRE_CB"
        colPrelGenerationAutoFrame2GrillePRE_CB.Name = "colPrelGenerationAutoFrame2GrillePRE_CB"
        colPrelGenerationAutoFrame2GrillePRE_CB.OptionsColumn.AllowEdit = False
        colPrelGenerationAutoFrame2GrillePRE_CB.OptionsColumn.AllowFocus = False
        colPrelGenerationAutoFrame2GrillePRE_CB.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colPrelGenerationAutoFrame2GrillePRE_CB.OptionsColumn.AllowIncrementalSearch = False
        colPrelGenerationAutoFrame2GrillePRE_CB.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colPrelGenerationAutoFrame2GrillePRE_CB.OptionsColumn.AllowMove = False
        colPrelGenerationAutoFrame2GrillePRE_CB.OptionsColumn.AllowSize = False
        colPrelGenerationAutoFrame2GrillePRE_CB.OptionsColumn.FixedWidth = True
        colPrelGenerationAutoFrame2GrillePRE_CB.OptionsColumn.ReadOnly = True
        colPrelGenerationAutoFrame2GrillePRE_CB.OptionsColumn.ShowCaption = False
        colPrelGenerationAutoFrame2GrillePRE_CB.OptionsColumn.ShowInCustomizationForm = False
        colPrelGenerationAutoFrame2GrillePRE_CB.UnboundType = DevExpress.Data.UnboundColumnType.[String]

        ' 
        ' colPrelGenerationAutoFrame2GrillePRE_CG
        ' 
        colPrelGenerationAutoFrame2GrillePRE_CG.Caption = "PRE_CG"
        ' PRE_CG is hidden and locked the same way as PRE_CB. Its Caption would only show if code
        ' made the column visible, and even then ShowCaption = False leaves the header text blank.
        colPrelGenerationAutoFrame2GrillePRE_CG.FieldName = "PRE_CG"
        colPrelGenerationAutoFrame2GrillePRE_CG.Name = "colPrelGenerationAutoFrame2GrillePRE_CG"
        colPrelGenerationAutoFrame2GrillePRE_CG.OptionsColumn.AllowEdit = False
        colPrelGenerationAutoFrame2GrillePRE_CG.OptionsColumn.AllowFocus = False
        colPrelGenerationAutoFrame2GrillePRE_CG.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colPrelGenerationAutoFrame2GrillePRE_CG.OptionsColumn.AllowIncrementalSearch = False
        colPrelGenerationAutoFrame2GrillePRE_CG.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colPrelGenerationAutoFrame2GrillePRE_CG.OptionsColumn.AllowMove = False
        colPrelGenerationAutoFrame2GrillePRE_CG.OptionsColumn.AllowSize = False
        colPrelGenerationAutoFrame2GrillePRE_CG.OptionsColumn.FixedWidth = True
        colPrelGenerationAutoFrame2GrillePRE_CG.OptionsColumn.ReadOnly = True
        colPrelGenerationAutoFrame2GrillePRE_CG.OptionsColumn.ShowCaption = False
        colPrelGenerationAutoFrame2GrillePRE_CG.OptionsColumn.ShowInCustomizationForm = False
        colPrelGenerationAutoFrame2GrillePRE_CG.UnboundType = DevExpress.Data.UnboundColumnType.[String]

        ' 
        ' colPrelGenerationAutoFrame2GrillePRE_COMPTE
        ' 
        colPrelGenerationAutoFrame2GrillePRE_COMPTE.Caption = "PRE_COMPTE"
        ' PRE_COMPTE is hidden and locked. Like all hidden columns here, it is left out of the
        ' column chooser, so users cannot bring it onto the screen.
        colPrelGenerationAutoFrame2GrillePRE_COMPTE.FieldName = "PRE_COMPTE"
        colPrelGenerationAutoFrame2GrillePRE_COMPTE.Name = "colPrelGenerationAutoFrame2GrillePRE_COMPTE"
        colPrelGenerationAutoFrame2GrillePRE_COMPTE.OptionsColumn.AllowEdit = False
        colPrelGenerationAutoFrame2GrillePRE_COMPTE.OptionsColumn.AllowFocus = False
        colPrelGenerationAutoFrame2GrillePRE_COMPTE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colPrelGenerationAutoFrame2GrillePRE_COMPTE.OptionsColumn.AllowIncrementalSearch = False
        colPrelGenerationAutoFrame2GrillePRE_COMPTE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colPrelGenerationAutoFrame2GrillePRE_COMPTE.OptionsColumn.AllowMove = False
        colPrelGenerationAutoFrame2GrillePRE_COMPTE.OptionsColumn.AllowSize = False
        colPrelGenerationAutoFrame2GrillePRE_COMPTE.OptionsColumn.FixedWidth = True
        colPrelGenerationAutoFrame2GrillePRE_COMPTE.OptionsColumn.ReadOnly = True
        colPrelGenerationAutoFrame2GrillePRE_COMPTE.OptionsColumn.ShowCaption = False
        colPrelGenerationAutoFrame2GrillePRE_COMPTE.OptionsColumn.ShowInCustomizationForm = False
        colPrelGenerationAutoFrame2GrillePRE_COMPTE.UnboundType = DevExpress.Data.UnboundColumnType.[String]

        ' 
        ' colPrelGenerationAutoFrame2GrillePRE_CLERIB
        ' 
        colPrelGenerationAutoFrame2GrillePRE_CLERIB.Caption = "PRE_CLERIB"
        ' PRE_CLERIB is hidden and locked like the other non-displayed columns. Its value is
        ' reached only from code, through the view, by this field name.
        colPrelGenerationAutoFrame2GrillePRE_CLERIB.FieldName = "PRE_CLERIB"
        colPrelGenerationAutoFrame2GrillePRE_CLERIB.Name = "colPrelGenerationAutoFrame2GrillePRE_CLERIB"
        colPrelGenerationAutoFrame2GrillePRE_CLERIB.OptionsColumn.AllowEdit = False
        colPrelGenerationAutoFrame2GrillePRE_CLERIB.OptionsColumn.AllowFocus = False
        colPrelGenerationAutoFrame2GrillePRE_CLERIB.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colPrelGenerationAutoFrame2GrillePRE_CLERIB.OptionsColumn.AllowIncrementalSearch = False
        colPrelGenerationAutoFrame2GrillePRE_CLERIB.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colPrelGenerationAutoFrame2GrillePRE_CLERIB.OptionsColumn.AllowMove = False
        colPrelGenerationAutoFrame2GrillePRE_CLERIB.OptionsColumn.AllowSize = False
        colPrelGenerationAutoFrame2GrillePRE_CLERIB.OptionsColumn.FixedWidth = True
        colPrelGenerationAutoFrame2GrillePRE_CLERIB.OptionsColumn.ReadOnly = True
        colPrelGenerationAutoFrame2GrillePRE_CLERIB.OptionsColumn.ShowCaption = False
        colPrelGenerationAutoFrame2GrillePRE_CLERIB.OptionsColumn.ShowInCustomizationForm = False
        colPrelGenerationAutoFrame2GrillePRE_CLERIB.UnboundType = DevExpress.Data.UnboundColumnType.[String]

        ' 
        ' colPrelGenerationAutoFrame2GrillePRE_TEL
        ' 
        colPrelGenerationAutoFrame2GrillePRE_TEL.Caption = "PRE_TEL"
        ' PRE_TEL is hidden and locked with the same option set as every other hidden column.
        ' Changing it means repeating each option that differs from the defaults.
        colPrelGenerationAutoFrame2GrillePRE_TEL.FieldName = "PRE_TEL"
        colPrelGenerationAutoFrame2GrillePRE_TEL.Name = "colPrelGenerationAutoFrame2GrillePRE_TEL"
        colPrelGenerationAutoFrame2GrillePRE_TEL.OptionsColumn.AllowEdit = False
        colPrelGenerationAutoFrame2GrillePRE_TEL.OptionsColumn.AllowFocus = False
        colPrelGenerationAutoFrame2GrillePRE_TEL.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colPrelGenerationAutoFrame2GrillePRE_TEL.OptionsColumn.AllowIncrementalSearch = False
        colPrelGenerationAutoFrame2GrillePRE_TEL.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colPrelGenerationAutoFrame2GrillePRE_TEL.OptionsColumn.AllowMove = False
        colPrelGenerationAutoFrame2GrillePRE_TEL.OptionsColumn.AllowSize = False
        colPrelGenerationAutoFrame2GrillePRE_TEL.OptionsColumn.FixedWidth = True
        colPrelGenerationAutoFrame2GrillePRE_TEL.OptionsColumn.ReadOnly = True
        colPrelGenerationAutoFrame2GrillePRE_TEL.OptionsColumn.ShowCaption = False
        colPrelGenerationAutoFrame2GrillePRE_TEL.OptionsColumn.ShowInCustomizationForm = False
        colPrelGenerationAutoFrame2GrillePRE_TEL.UnboundType = DevExpress.Data.UnboundColumnType.[String]

        ' 
        ' colPrelGenerationAutoFrame2GrilleID_DEST
        ' 
        colPrelGenerationAutoFrame2GrilleID_DEST.Caption = "ID_DEST"
        ' ID_DEST is hidden and typed as String. Because it cannot be focused, clicks and keyboard
        ' navigation never land on it.
        colPrelGenerationAutoFrame2GrilleID_DEST.FieldName = "ID_DEST"
        colPrelGenerationAutoFrame2GrilleID_DEST.Name = "colPrelGenerationAutoFrame2GrilleID_DEST"
        colPrelGenerationAutoFrame2GrilleID_DEST.OptionsColumn.AllowEdit = False
        colPrelGenerationAutoFrame2GrilleID_DEST.OptionsColumn.AllowFocus = False
        colPrelGenerationAutoFrame2GrilleID_DEST.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colPrelGenerationAutoFrame2GrilleID_DEST.OptionsColumn.AllowIncrementalSearch = False
        colPrelGenerationAutoFrame2GrilleID_DEST.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colPrelGenerationAutoFrame2GrilleID_DEST.OptionsColumn.AllowMove = False
        colPrelGenerationAutoFrame2GrilleID_DEST.OptionsColumn.AllowSize = False
        colPrelGenerationAutoFrame2GrilleID_DEST.OptionsColumn.FixedWidth = True
        colPrelGenerationAutoFrame2GrilleID_DEST.OptionsColumn.ReadOnly = True
        colPrelGenerationAutoFrame2GrilleID_DEST.OptionsColumn.ShowCaption = False
        colPrelGenerationAutoFrame2GrilleID_DEST.OptionsColumn.ShowInCustomizationForm = False
        colPrelGenerationAutoFrame2GrilleID_DEST.UnboundType = DevExpress.Data.UnboundColumnType.[String]

        ' 
        ' colPrelGenerationAutoFrame2GrillePRE_AD1
        ' 
        colPrelGenerationAutoFrame2GrillePRE_AD1.Caption = "PRE_AD1"
        ' PRE_AD1 is the first of four hidden columns, PRE_AD1, PRE_AD2, PRE_CP and PRE_VILLE,
        ' that share the same locked, invisible set of options.
        colPrelGenerationAutoFrame2GrillePRE_AD1.FieldName = "PRE_AD1"
        colPrelGenerationAutoFrame2GrillePRE_AD1.Name = "colPrelGenerationAutoFrame2GrillePRE_AD1"
        colPrelGenerationAutoFrame2GrillePRE_AD1.OptionsColumn.AllowEdit = False
        colPrelGenerationAutoFrame2GrillePRE_AD1.OptionsColumn.AllowFocus = False
        colPrelGenerationAutoFrame2GrillePRE_AD1.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colPrelGenerationAutoFrame2GrillePRE_AD1.OptionsColumn.AllowIncrementalSearch = False
        colPrelGenerationAutoFrame2GrillePRE_AD1.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colPrelGenerationAutoFrame2GrillePRE_AD1.OptionsColumn.AllowMove = False
        colPrelGenerationAutoFrame2GrillePRE_AD1.OptionsColumn.AllowSize = False
        colPrelGenerationAutoFrame2GrillePRE_AD1.OptionsColumn.FixedWidth = True
        colPrelGenerationAutoFrame2GrillePRE_AD1.OptionsColumn.ReadOnly = True
        colPrelGenerationAutoFrame2GrillePRE_AD1.OptionsColumn.ShowCaption = False
        colPrelGenerationAutoFrame2GrillePRE_AD1.OptionsColumn.ShowInCustomizationForm = False
        colPrelGenerationAutoFrame2GrillePRE_AD1.UnboundType = DevExpress.Data.UnboundColumnType.[String]

        ' 
        ' colPrelGenerationAutoFrame2GrillePRE_AD2
        ' 
        colPrelGenerationAutoFrame2GrillePRE_AD2.Caption = "PRE_AD2"
        ' PRE_AD2 is hidden, unfocusable and cannot be resized or moved, exactly like PRE_AD1
        ' above.
        colPrelGenerationAutoFrame2GrillePRE_AD2.FieldName = "PRE_AD2"
        colPrelGenerationAutoFrame2GrillePRE_AD2.Name = "colPrelGenerationAutoFrame2GrillePRE_AD2"
        colPrelGenerationAutoFrame2GrillePRE_AD2.OptionsColumn.AllowEdit = False
        colPrelGenerationAutoFrame2GrillePRE_AD2.OptionsColumn.AllowFocus = False
        colPrelGenerationAutoFrame2GrillePRE_AD2.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colPrelGenerationAutoFrame2GrillePRE_AD2.OptionsColumn.AllowIncrementalSearch = False
        colPrelGenerationAutoFrame2GrillePRE_AD2.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colPrelGenerationAutoFrame2GrillePRE_AD2.OptionsColumn.AllowMove = False
        colPrelGenerationAutoFrame2GrillePRE_AD2.OptionsColumn.AllowSize = False
        colPrelGenerationAutoFrame2GrillePRE_AD2.OptionsColumn.FixedWidth = True
        colPrelGenerationAutoFrame2GrillePRE_AD2.OptionsColumn.ReadOnly = True
        colPrelGenerationAutoFrame2GrillePRE_AD2.OptionsColumn.ShowCaption = False
        colPrelGenerationAutoFrame2GrillePRE_AD2.OptionsColumn.ShowInCustomizationForm = False
        colPrelGenerationAutoFrame2GrillePRE_AD2.UnboundType = DevExpress.Data.UnboundColumnType.[String]

        ' 
        ' colPrelGenerationAutoFrame2GrillePRE_CP
        ' 
        colPrelGenerationAutoFrame2GrillePRE_CP.Caption = "PRE_CP"
        ' PRE_CP is hidden with a String type. Whatever the data source supplies under this field
        ' name is handled as a String value.
        colPrelGenerationAutoFrame2GrillePRE_CP.FieldName = "PRE_CP"
        colPrelGenerationAutoFrame2GrillePRE_CP.Name = "colPrelGenerationAutoFrame2GrillePRE_CP"
        colPrelGenerationAutoFrame2GrillePRE_CP.OptionsColumn.AllowEdit = False
        colPrelGenerationAutoFrame2GrillePRE_CP.OptionsColumn.AllowFocus = False
        colPrelGenerationAutoFrame2GrillePRE_CP.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colPrelGenerationAutoFrame2GrillePRE_CP.OptionsColumn.AllowIncrementalSearch = False
        colPrelGenerationAutoFrame2GrillePRE_CP.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colPrelGenerationAutoFrame2GrillePRE_CP.OptionsColumn.AllowMove = False
        colPrelGenerationAutoFrame2GrillePRE_CP.OptionsColumn.AllowSize = False
        colPrelGenerationAutoFrame2GrillePRE_CP.OptionsColumn.FixedWidth = True
        colPrelGenerationAutoFrame2GrillePRE_CP.OptionsColumn.ReadOnly = True
        colPrelGenerationAutoFrame2GrillePRE_CP.OptionsColumn.ShowCaption = False
        colPrelGenerationAutoFrame2GrillePRE_CP.OptionsColumn.ShowInCustomizationForm = False
        colPrelGenerationAutoFrame2GrillePRE_CP.UnboundType = DevExpress.Data.UnboundColumnType.[String]

        ' 
        ' colPrelGenerationAutoFrame2GrillePRE_VILLE
        ' 
        colPrelGenerationAutoFrame2GrillePRE_VILLE.Caption = "PRE_VILLE"
        ' PRE_VILLE is the last of the four hidden columns that share this option set.
        colPrelGenerationAutoFrame2GrillePRE_VILLE.FieldName = "PRE_VILLE"
        colPrelGenerationAutoFrame2GrillePRE_VILLE.Name = "colPrelGenerationAutoFrame2GrillePRE_VILLE"
        colPrelGenerationAutoFrame2GrillePRE_VILLE.OptionsColumn.AllowEdit = False
        colPrelGenerationAutoFrame2GrillePRE_VILLE.OptionsColumn.AllowFocus = False
        colPrelGenerationAutoFrame2GrillePRE_VILLE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colPrelGenerationAutoFrame2GrillePRE_VILLE.OptionsColumn.AllowIncrementalSearch = False
        colPrelGenerationAutoFrame2GrillePRE_VILLE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colPrelGenerationAutoFrame2GrillePRE_VILLE.OptionsColumn.AllowMove = False
        colPrelGenerationAutoFrame2GrillePRE_VILLE.OptionsColumn.AllowSize = False
        colPrelGenerationAutoFrame2GrillePRE_VILLE.OptionsColumn.FixedWidth = True
        colPrelGenerationAutoFrame2GrillePRE_VILLE.OptionsColumn.ReadOnly = True
        colPrelGenerationAutoFrame2GrillePRE_VILLE.OptionsColumn.ShowCaption = False
        colPrelGenerationAutoFrame2GrillePRE_VILLE.OptionsColumn.ShowInCustomizationForm = False
        colPrelGenerationAutoFrame2GrillePRE_VILLE.UnboundType = DevExpress.Data.UnboundColumnType.[String]

        ' 
        ' colPrelGenerationAutoFrame2GrilleSOC_CODE
        ' 
        colPrelGenerationAutoFrame2GrilleSOC_CODE.Caption = "SOC_CODE"
        ' SOC_CODE is hidden like SOC_NOM. Each row's value is available to code through this
        ' field name.
        colPrelGenerationAutoFrame2GrilleSOC_CODE.FieldName = "SOC_CODE"
        colPrelGenerationAutoFrame2GrilleSOC_CODE.Name = "colPrelGenerationAutoFrame2GrilleSOC_CODE"
        colPrelGenerationAutoFrame2GrilleSOC_CODE.OptionsColumn.AllowEdit = False
        colPrelGenerationAutoFrame2GrilleSOC_CODE.OptionsColumn.AllowFocus = False
        colPrelGenerationAutoFrame2GrilleSOC_CODE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colPrelGenerationAutoFrame2GrilleSOC_CODE.OptionsColumn.AllowIncrementalSearch = False
        colPrelGenerationAutoFrame2GrilleSOC_CODE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colPrelGenerationAutoFrame2GrilleSOC_CODE.OptionsColumn.AllowMove = False
        colPrelGenerationAutoFrame2GrilleSOC_CODE.OptionsColumn.AllowSize = False
        colPrelGenerationAutoFrame2GrilleSOC_CODE.OptionsColumn.FixedWidth = True
        colPrelGenerationAutoFrame2GrilleSOC_CODE.OptionsColumn.ReadOnly = True
        colPrelGenerationAutoFrame2GrilleSOC_CODE.OptionsColumn.ShowCaption = False
        colPrelGenerationAutoFrame2GrilleSOC_CODE.OptionsColumn.ShowInCustomizationForm = False
        colPrelGenerationAutoFrame2GrilleSOC_CODE.UnboundType = DevExpress.Data.UnboundColumnType.[String]

        ' 
        ' colPrelGenerationAutoFrame2GrilleDOB_CODE
        ' 
        colPrelGenerationAutoFrame2GrilleDOB_CODE.Caption = "DOB_CODE"
        ' DOB_CODE is hidden and locked. It is read from row data by field name and never shown.
        colPrelGenerationAutoFrame2GrilleDOB_CODE.FieldName = "DOB_CODE"
        colPrelGenerationAutoFrame2GrilleDOB_CODE.Name = "colPrelGenerationAutoFrame2GrilleDOB_CODE"
        colPrelGenerationAutoFrame2GrilleDOB_CODE.OptionsColumn.AllowEdit = False
        colPrelGenerationAutoFrame2GrilleDOB_CODE.OptionsColumn.AllowFocus = False
        colPrelGenerationAutoFrame2GrilleDOB_CODE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colPrelGenerationAutoFrame2GrilleDOB_CODE.OptionsColumn.AllowIncrementalSearch = False
        colPrelGenerationAutoFrame2GrilleDOB_CODE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colPrelGenerationAutoFrame2GrilleDOB_CODE.OptionsColumn.AllowMove = False
        colPrelGenerationAutoFrame2GrilleDOB_CODE.OptionsColumn.AllowSize = False
        colPrelGenerationAutoFrame2GrilleDOB_CODE.OptionsColumn.FixedWidth = True
        colPrelGenerationAutoFrame2GrilleDOB_CODE.OptionsColumn.ReadOnly = True
        colPrelGenerationAutoFrame2GrilleDOB_CODE.OptionsColumn.ShowCaption = False
        colPrelGenerationAutoFrame2GrilleDOB_CODE.OptionsColumn.ShowInCustomizationForm = False
        colPrelGenerationAutoFrame2GrilleDOB_CODE.UnboundType = DevExpress.Data.UnboundColumnType.[String]

        ' 
        ' colPrelGenerationAutoFrame2GrillePRE_MAIL
        ' 
        colPrelGenerationAutoFrame2GrillePRE_MAIL.Caption = "PRE_MAIL"
        ' PRE_MAIL is the last hidden column in the array and has the same locked, invisible
        ' options as the others.
        colPrelGenerationAutoFrame2GrillePRE_MAIL.FieldName = "PRE_MAIL"
        colPrelGenerationAutoFrame2GrillePRE_MAIL.Name = "colPrelGenerationAutoFrame2GrillePRE_MAIL"
        colPrelGenerationAutoFrame2GrillePRE_MAIL.OptionsColumn.AllowEdit = False
        colPrelGenerationAutoFrame2GrillePRE_MAIL.OptionsColumn.AllowFocus = False
        colPrelGenerationAutoFrame2GrillePRE_MAIL.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colPrelGenerationAutoFrame2GrillePRE_MAIL.OptionsColumn.AllowIncrementalSearch = False
        colPrelGenerationAutoFrame2GrillePRE_MAIL.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colPrelGenerationAutoFrame2GrillePRE_MAIL.OptionsColumn.AllowMove = False
        colPrelGenerationAutoFrame2GrillePRE_MAIL.OptionsColumn.AllowSize = False
        colPrelGenerationAutoFrame2GrillePRE_MAIL.OptionsColumn.FixedWidth = True
        colPrelGenerationAutoFrame2GrillePRE_MAIL.OptionsColumn.ReadOnly = True
        colPrelGenerationAutoFrame2GrillePRE_MAIL.OptionsColumn.ShowCaption = False
        colPrelGenerationAutoFrame2GrillePRE_MAIL.OptionsColumn.ShowInCustomizationForm = False
        colPrelGenerationAutoFrame2GrillePRE_MAIL.UnboundType = DevExpress.Data.UnboundColumnType.[String]

        ' 
        ' colPrelGenerationAutoFrame2GrillePRE_REF
        ' 
        colPrelGenerationAutoFrame2GrillePRE_REF.Caption = "Référence"
        ' PRE_REF is the only displayed column placed after the hidden ones in the array. Its
        ' VisibleIndex of 9 still makes it the rightmost displayed column, because display order
        ' follows VisibleIndex and not the array order.
        colPrelGenerationAutoFrame2GrillePRE_REF.FieldName = "PRE_REF"
        colPrelGenerationAutoFrame2GrillePRE_REF.MinWidth = 70
        colPrelGenerationAutoFrame2GrillePRE_REF.Name = "colPrelGenerationAutoFrame2GrillePRE_REF"
        colPrelGenerationAutoFrame2GrillePRE_REF.OptionsColumn.AllowEdit = False
        colPrelGenerationAutoFrame2GrillePRE_REF.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colPrelGenerationAutoFrame2GrillePRE_REF.Visible = True
        colPrelGenerationAutoFrame2GrillePRE_REF.VisibleIndex = 9
        colPrelGenerationAutoFrame2GrillePRE_REF.Width = 116
        ' The grid is added to the panel only after it is fully configured and while layout is
        ' still suspended, so Dock = Fill takes effect in the single layout pass at the end.
        gfrmMainForm.kpFrame2_44.Controls.Add(gcFrame2PrelGenerationAuto)

        ' EndInit runs in the same order as BeginInit and applies the deferred settings, such as
        ' the sort list, the editor link and the main view, in one step.
        CType(gcFrame2PrelGenerationAuto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame2PrelGenerationAuto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RIICBPrelGenerationAutoFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).EndInit()
        ' Passing True performs the pending layout immediately, so the docked grid takes the
        ' panel's size now rather than at the panel's next layout.
        gfrmMainForm.kpFrame2_44.ResumeLayout(True)

    End Sub


#End Region

End Module
