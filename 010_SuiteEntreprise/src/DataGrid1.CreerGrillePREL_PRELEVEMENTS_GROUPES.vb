' Builds, at run time, a DevExpress grid control and its grid view, defines twenty-five columns
' over named data fields, and docks the result inside the main form's kpFrame2_45 panel. Eight
' columns are shown: an image column, destination code, name or company name, amount in euros,
' account label, RIB, label and reference. The other seventeen stay hidden but remain in the
' view's column collection, where code can still reach them by field name. Only the amount, label
' and reference columns can be edited, each through a masked text editor; every other column is
' read-only. Every control lands in a variable declared outside the method, so later code works
' with the grid through those variables. The whole setup runs between BeginInit/EndInit and
' SuspendLayout/ResumeLayout calls, so the grid is configured in one batch before it lays itself
' out.
Partial Module DataGrid1

    ''' <summary>
    ''' Expects gfrmMainForm to exist already, with its kpFrame2_45 panel and its icGrilles image
    ''' collection, because the method reads both without checking them. Each call assigns new
    ''' instances to every variable and adds the new grid control to the panel. The steps run in a
    ''' fixed order: create the objects, begin initialization, set properties, attach the grid to
    ''' the panel, then end initialization.
    ''' </summary>
    Sub CreerGrillePREL_PRELEVEMENTS_GROUPES()

        ' The control and the view are created first, together with every column and repository
        ' item. The property blocks below then cross-reference these objects: the MainView, the
        ' Columns and RepositoryItems lists, and each column's ColumnEdit. Each of those objects
        ' must therefore exist before any property is set.
        gcFrame2PrelPrelGroupes = New DevExpress.XtraGrid.GridControl
        gvFrame2PrelPrelGroupes = New DevExpress.XtraGrid.Views.Grid.GridView
        colPrelPrelGroupesFrame2GrillePREL_NUM = New DevExpress.XtraGrid.Columns.GridColumn
        colPrelPrelGroupesFrame2GrilleIMAGE = New DevExpress.XtraGrid.Columns.GridColumn
        ' This image combo box only paints a glyph in the IMAGE column's cells. It is registered
        ' on the grid and attached to that column further down.
        RIICBPrelPrelGroupesFrame2Grille_IMAGE = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        colPrelPrelGroupesFrame2GrilleSOC_NOM = New DevExpress.XtraGrid.Columns.GridColumn
        colPrelPrelGroupesFrame2GrilleDEST_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        colPrelPrelGroupesFrame2GrillePREL_RS = New DevExpress.XtraGrid.Columns.GridColumn
        colPrelPrelGroupesFrame2GrillePRE_MONTANT = New DevExpress.XtraGrid.Columns.GridColumn
        ' The amount column uses this text editor as its in-place editor, and its numeric mask
        ' decides what can be typed.
        RITEPrelPrelGroupesFrame2GrillePRE_MONTANT = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        colPrelPrelGroupesFrame2GrillePRE_EXECUTION = New DevExpress.XtraGrid.Columns.GridColumn
        colPrelPrelGroupesFrame2GrillePRE_REPERE = New DevExpress.XtraGrid.Columns.GridColumn
        colPrelPrelGroupesFrame2GrillePRE_AGENCE = New DevExpress.XtraGrid.Columns.GridColumn
        colPrelPrelGroupesFrame2GrilleRIB = New DevExpress.XtraGrid.Columns.GridColumn
        colPrelPrelGroupesFrame2GrillePRE_LIBELLE = New DevExpress.XtraGrid.Columns.GridColumn
        RITEPrelPrelGroupesFrame2GrillePRE_LIBELLE = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        colPrelPrelGroupesFrame2GrillePRE_CB = New DevExpress.XtraGrid.Columns.GridColumn
        colPrelPrelGroupesFrame2GrillePRE_CG = New DevExpress.XtraGrid.Columns.GridColumn
        colPrelPrelGroupesFrame2GrillePRE_COMPTE = New DevExpress.XtraGrid.Columns.GridColumn
        colPrelPrelGroupesFrame2GrillePRE_CLERIB = New DevExpress.XtraGrid.Columns.GridColumn
        colPrelPrelGroupesFrame2GrillePRE_TEL = New DevExpress.XtraGrid.Columns.GridColumn
        colPrelPrelGroupesFrame2GrilleID_DEST = New DevExpress.XtraGrid.Columns.GridColumn
        colPrelPrelGroupesFrame2GrillePRE_AD1 = New DevExpress.XtraGrid.Columns.GridColumn
        colPrelPrelGroupesFrame2GrillePRE_AD2 = New DevExpress.XtraGrid.Columns.GridColumn
        colPrelPrelGroupesFrame2GrillePRE_CP = New DevExpress.XtraGrid.Columns.GridColumn
        colPrelPrelGroupesFrame2GrillePRE_VILLE = New DevExpress.XtraGrid.Columns.GridColumn
        colPrelPrelGroupesFrame2GrilleSOC_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        colPrelPrelGroupesFrame2GrilleDOB_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        colPrelPrelGroupesFrame2GrillePRE_MAIL = New DevExpress.XtraGrid.Columns.GridColumn
        colPrelPrelGroupesFrame2GrillePRE_REF = New DevExpress.XtraGrid.Columns.GridColumn
        ' Label and reference each get their own text editor, because they need different maximum
        ' lengths (30 and 12) and each mask is built from that length.
        RITEPrelPrelGroupesFrame2GrillePRE_REFERENCE = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit

        ' With BeginInit, the grid, the view and the four repository items hold back internal
        ' updates while dozens of properties change. The matching EndInit calls at the end apply
        ' everything at once. If any EndInit is left out, that object stays in initialization
        ' mode.
        DirectCast(gcFrame2PrelPrelGroupes, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(gvFrame2PrelPrelGroupes, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(RIICBPrelPrelGroupesFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(RITEPrelPrelGroupesFrame2GrillePRE_MONTANT, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(RITEPrelPrelGroupesFrame2GrillePRE_LIBELLE, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(RITEPrelPrelGroupesFrame2GrillePRE_REFERENCE, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The panel's layout is suspended so that adding the docked grid does not lay the panel
        ' out before setup is complete. ResumeLayout(True) at the end performs the deferred
        ' layout.
        gfrmMainForm.kpFrame2_45.SuspendLayout()

        '
        'gcFrame2PrelPrelGroupes
        '
        gcFrame2PrelPrelGroupes.Dock = System.Windows.Forms.DockStyle.Fill
        ' Because Dock is Fill, the panel's bounds decide the grid's real position and size. This
        ' location, and the 1026 by 320 size set below, only matter until the docking layout runs.
        gcFrame2PrelPrelGroupes.Location = New System.Drawing.Point(0, 0)
        ' The grid draws and edits its data through MainView. The view is also added to
        ' ViewCollection, and its GridControl is pointed back at this control further down, so the
        ' two are linked in both directions.
        gcFrame2PrelPrelGroupes.MainView = gvFrame2PrelPrelGroupes
        gcFrame2PrelPrelGroupes.Margin = New System.Windows.Forms.Padding(0)
        gcFrame2PrelPrelGroupes.Name = "gcFrame2PrelPrelGroupes"
        ' The repository items are registered on this grid so that its columns can use them as
        ' ColumnEdit editors. All four are added here even though each one is attached to a single
        ' column below.
        gcFrame2PrelPrelGroupes.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {RIICBPrelPrelGroupesFrame2Grille_IMAGE, RITEPrelPrelGroupesFrame2GrillePRE_LIBELLE, RITEPrelPrelGroupesFrame2GrillePRE_REFERENCE, RITEPrelPrelGroupesFrame2GrillePRE_MONTANT})
        gcFrame2PrelPrelGroupes.Size = New System.Drawing.Size(1026, 320)
        gcFrame2PrelPrelGroupes.TabIndex = 4
        ' The view has to be in the grid's view collection as well as being MainView, so that the
        ' grid owns it and manages its lifetime.
        gcFrame2PrelPrelGroupes.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2PrelPrelGroupes})
        '
        'gvFrame2PrelPrelGroupes
        '
        gvFrame2PrelPrelGroupes.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The order of this array is only the collection order. On-screen order comes from each
        ' column's VisibleIndex, which runs from 0 to 7 across the eight visible columns. Columns
        ' that never get Visible = True stay out of the display but stay reachable here by name
        ' and field.
        gvFrame2PrelPrelGroupes.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colPrelPrelGroupesFrame2GrillePREL_NUM, colPrelPrelGroupesFrame2GrilleIMAGE, colPrelPrelGroupesFrame2GrilleSOC_NOM, colPrelPrelGroupesFrame2GrilleDEST_CODE, colPrelPrelGroupesFrame2GrillePREL_RS, colPrelPrelGroupesFrame2GrillePRE_MONTANT, colPrelPrelGroupesFrame2GrillePRE_EXECUTION, colPrelPrelGroupesFrame2GrillePRE_REPERE, colPrelPrelGroupesFrame2GrillePRE_AGENCE, colPrelPrelGroupesFrame2GrilleRIB, colPrelPrelGroupesFrame2GrillePRE_LIBELLE, colPrelPrelGroupesFrame2GrillePRE_CB, colPrelPrelGroupesFrame2GrillePRE_CG, colPrelPrelGroupesFrame2GrillePRE_COMPTE, colPrelPrelGroupesFrame2GrillePRE_CLERIB, colPrelPrelGroupesFrame2GrillePRE_TEL, colPrelPrelGroupesFrame2GrilleID_DEST, colPrelPrelGroupesFrame2GrillePRE_AD1, colPrelPrelGroupesFrame2GrillePRE_AD2, colPrelPrelGroupesFrame2GrillePRE_CP, colPrelPrelGroupesFrame2GrillePRE_VILLE, colPrelPrelGroupesFrame2GrilleSOC_CODE, colPrelPrelGroupesFrame2GrilleDOB_CODE, colPrelPrelGroupesFrame2GrillePRE_MAIL, colPrelPrelGroupesFrame2GrillePRE_REF})
        ' Draws the focus rectangle around the whole focused row rather than a single cell.
        gvFrame2PrelPrelGroupes.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        gvFrame2PrelPrelGroupes.GridControl = gcFrame2PrelPrelGroupes
        ' The view's image list supplies header glyphs: the IMAGE column uses ImageIndex 3 of this
        ' same icGrilles collection for its header.
        gvFrame2PrelPrelGroupes.Images = gfrmMainForm.icGrilles
        gvFrame2PrelPrelGroupes.Name = "gvFrame2PrelPrelGroupes"
        gvFrame2PrelPrelGroupes.NewItemRowText = "Aucun élément n'est sélectionné"
        ' With incremental search on, typing into a focused column jumps to a matching row. The
        ' hidden columns turn this off one by one through their own options.
        gvFrame2PrelPrelGroupes.OptionsBehavior.AllowIncrementalSearch = True
        ' Saved layouts carry this version string. Raising it tells DevExpress that a stored
        ' layout comes from an earlier column setup when that layout is restored.
        gvFrame2PrelPrelGroupes.OptionsLayout.LayoutVersion = "1"
        gvFrame2PrelPrelGroupes.OptionsSelection.EnableAppearanceFocusedCell = False
        ' Multiple rows can be selected at once, so code acting on a selection has to handle more
        ' than one row.
        gvFrame2PrelPrelGroupes.OptionsSelection.MultiSelect = True
        gvFrame2PrelPrelGroupes.OptionsView.ShowGroupPanel = False
        gvFrame2PrelPrelGroupes.OptionsView.ShowIndicator = False
        ' The user cannot open column filters, and the group panel and row indicator are hidden,
        ' so the grid shows only plain column headers and rows.
        gvFrame2PrelPrelGroupes.OptionsCustomization.AllowFilter = False
        gvFrame2PrelPrelGroupes.PaintStyleName = "Skin"
        ' Rows start sorted by destination code in ascending order. The sort key is DEST_CODE even
        ' though DEST_CODE is the second visible column, not the first.
        gvFrame2PrelPrelGroupes.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colPrelPrelGroupesFrame2GrilleDEST_CODE, DevExpress.Data.ColumnSortOrder.Ascending)})
        gvFrame2PrelPrelGroupes.ViewCaption = "Portefeuille"
        ' An in-place editor opens when the mouse button is released on a cell. This applies only
        ' to the three editable columns: amount, label and reference.
        gvFrame2PrelPrelGroupes.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.MouseUp
        ' This assignment comes last, so it is the one that takes effect over the False set among
        ' the selection options above. The focused cell is therefore painted with its own
        ' appearance.
        gvFrame2PrelPrelGroupes.OptionsSelection.EnableAppearanceFocusedCell = True
        '
        'colPrelPrelGroupesFrame2GrillePREL_NUM
        '
        colPrelPrelGroupesFrame2GrillePREL_NUM.Caption = "PREL_NUM"
        ' This column reads its value from the PREL_NUM field. It never receives Visible = True,
        ' so it stays hidden, can't be edited or focused, and is left out of the customization
        ' form.
        colPrelPrelGroupesFrame2GrillePREL_NUM.FieldName = "PREL_NUM"
        colPrelPrelGroupesFrame2GrillePREL_NUM.Name = "colPrelPrelGroupesFrame2GrillePREL_NUM"
        ' The hidden columns share the same block of locks: no edit, focus, grouping, search,
        ' merge, move or resize, and no caption. The user therefore cannot bring them back or
        ' change them from the grid's UI.
        colPrelPrelGroupesFrame2GrillePREL_NUM.OptionsColumn.AllowEdit = False
        colPrelPrelGroupesFrame2GrillePREL_NUM.OptionsColumn.AllowFocus = False
        colPrelPrelGroupesFrame2GrillePREL_NUM.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPrelPrelGroupesFrame2GrillePREL_NUM.OptionsColumn.AllowIncrementalSearch = False
        colPrelPrelGroupesFrame2GrillePREL_NUM.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPrelPrelGroupesFrame2GrillePREL_NUM.OptionsColumn.AllowMove = False
        colPrelPrelGroupesFrame2GrillePREL_NUM.OptionsColumn.AllowSize = False
        colPrelPrelGroupesFrame2GrillePREL_NUM.OptionsColumn.FixedWidth = True
        colPrelPrelGroupesFrame2GrillePREL_NUM.OptionsColumn.ReadOnly = True
        colPrelPrelGroupesFrame2GrillePREL_NUM.OptionsColumn.ShowCaption = False
        colPrelPrelGroupesFrame2GrillePREL_NUM.OptionsColumn.ShowInCustomizationForm = False
        ' The column is declared as an unbound column of Integer type, which fixes the type of
        ' value it holds.
        colPrelPrelGroupesFrame2GrillePREL_NUM.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        '
        'colPrelPrelGroupesFrame2GrilleIMAGE
        '
        colPrelPrelGroupesFrame2GrilleIMAGE.ColumnEdit = RIICBPrelPrelGroupesFrame2Grille_IMAGE
        ' The IMAGE column has no caption. Its header shows image 3 from icGrilles, centered by
        ' ImageAlignment, and it is the first visible column (VisibleIndex 0).
        colPrelPrelGroupesFrame2GrilleIMAGE.FieldName = "IMAGE"
        colPrelPrelGroupesFrame2GrilleIMAGE.ImageAlignment = System.Drawing.StringAlignment.Center
        ' The index points into the view's Images collection, which is icGrilles.
        colPrelPrelGroupesFrame2GrilleIMAGE.ImageIndex = 3
        colPrelPrelGroupesFrame2GrilleIMAGE.MinWidth = 50
        colPrelPrelGroupesFrame2GrilleIMAGE.Name = "colPrelPrelGroupesFrame2GrilleIMAGE"
        ' Because AllowEdit is False and AllowSize is False, and Width equals MinWidth, the column
        ' stays a fixed 50 pixels and its editor never opens.
        colPrelPrelGroupesFrame2GrilleIMAGE.OptionsColumn.AllowEdit = False
        colPrelPrelGroupesFrame2GrilleIMAGE.OptionsColumn.AllowSize = False
        ' The values are unbound strings, and they are compared against the combo box item values,
        ' which are strings too.
        colPrelPrelGroupesFrame2GrilleIMAGE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colPrelPrelGroupesFrame2GrilleIMAGE.Visible = True
        colPrelPrelGroupesFrame2GrilleIMAGE.VisibleIndex = 0
        colPrelPrelGroupesFrame2GrilleIMAGE.Width = 50
        '
        'RIICBPrelPrelGroupesFrame2Grille_IMAGE
        '
        RIICBPrelPrelGroupesFrame2Grille_IMAGE.AutoHeight = False
        ' A combo button is declared, but ShowDropDown is Never and the column can't be edited, so
        ' the editor only renders its glyph and no list ever opens.
        RIICBPrelPrelGroupesFrame2Grille_IMAGE.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ' Turning off CycleOnDblClick stops a double-click from stepping the value to the next
        ' item, which keeps the displayed image tied to the row's data.
        RIICBPrelPrelGroupesFrame2Grille_IMAGE.CycleOnDblClick = False
        RIICBPrelPrelGroupesFrame2Grille_IMAGE.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        ' This is the only item. A cell whose IMAGE value is the string "0" shows image 4 from
        ' icGrilles with an empty description. Any other value, such as "1" or an empty cell,
        ' matches no item, so no glyph from this list is drawn.
        RIICBPrelPrelGroupesFrame2Grille_IMAGE.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", "0", 4)})
        RIICBPrelPrelGroupesFrame2Grille_IMAGE.LargeImages = gfrmMainForm.icGrilles
        RIICBPrelPrelGroupesFrame2Grille_IMAGE.Name = "RIICBPrelPrelGroupesFrame2Grille_IMAGE"
        ' Because the editor is read-only, the image can't change even if an edit is started
        ' somewhere else in code.
        RIICBPrelPrelGroupesFrame2Grille_IMAGE.ReadOnly = True
        RIICBPrelPrelGroupesFrame2Grille_IMAGE.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        RIICBPrelPrelGroupesFrame2Grille_IMAGE.ShowPopupShadow = False
        ' Both large and small images point at the same icGrilles collection, so the item's image
        ' index 4 resolves to the same image whichever size the editor draws.
        RIICBPrelPrelGroupesFrame2Grille_IMAGE.SmallImages = gfrmMainForm.icGrilles
        RIICBPrelPrelGroupesFrame2Grille_IMAGE.UseCtrlScroll = False
        '
        'colPrelPrelGroupesFrame2GrilleSOC_NOM
        '
        colPrelPrelGroupesFrame2GrilleSOC_NOM.Caption = "SOC_NOM"
        ' Hidden column over the SOC_NOM field, locked the same way as the other hidden columns.
        colPrelPrelGroupesFrame2GrilleSOC_NOM.FieldName = "SOC_NOM"
        colPrelPrelGroupesFrame2GrilleSOC_NOM.Name = "colPrelPrelGroupesFrame2GrilleSOC_NOM"
        colPrelPrelGroupesFrame2GrilleSOC_NOM.OptionsColumn.AllowEdit = False
        colPrelPrelGroupesFrame2GrilleSOC_NOM.OptionsColumn.AllowFocus = False
        colPrelPrelGroupesFrame2GrilleSOC_NOM.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPrelPrelGroupesFrame2GrilleSOC_NOM.OptionsColumn.AllowIncrementalSearch = False
        colPrelPrelGroupesFrame2GrilleSOC_NOM.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPrelPrelGroupesFrame2GrilleSOC_NOM.OptionsColumn.AllowMove = False
        colPrelPrelGroupesFrame2GrilleSOC_NOM.OptionsColumn.AllowSize = False
        colPrelPrelGroupesFrame2GrilleSOC_NOM.OptionsColumn.FixedWidth = True
        colPrelPrelGroupesFrame2GrilleSOC_NOM.OptionsColumn.ReadOnly = True
        colPrelPrelGroupesFrame2GrilleSOC_NOM.OptionsColumn.ShowCaption = False
        colPrelPrelGroupesFrame2GrilleSOC_NOM.OptionsColumn.ShowInCustomizationForm = False
        ' Declared as an unbound column of Integer type.
        colPrelPrelGroupesFrame2GrilleSOC_NOM.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        '
        'colPrelPrelGroupesFrame2GrilleDEST_CODE
        '
        colPrelPrelGroupesFrame2GrilleDEST_CODE.AppearanceCell.Options.UseTextOptions = True
        ' Left-aligns the destination codes in their cells. UseTextOptions has to be True first,
        ' or the HAlignment setting is ignored.
        colPrelPrelGroupesFrame2GrilleDEST_CODE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colPrelPrelGroupesFrame2GrilleDEST_CODE.Caption = "Code destinataire"
        ' DEST_CODE is also the initial sort key set on the view, so rows appear in ascending
        ' order of this value.
        colPrelPrelGroupesFrame2GrilleDEST_CODE.FieldName = "DEST_CODE"
        ' The user can resize this column but not below 110 pixels. It starts at 163.
        colPrelPrelGroupesFrame2GrilleDEST_CODE.MinWidth = 110
        colPrelPrelGroupesFrame2GrilleDEST_CODE.Name = "colPrelPrelGroupesFrame2GrilleDEST_CODE"
        colPrelPrelGroupesFrame2GrilleDEST_CODE.OptionsColumn.AllowEdit = False
        colPrelPrelGroupesFrame2GrilleDEST_CODE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colPrelPrelGroupesFrame2GrilleDEST_CODE.Visible = True
        colPrelPrelGroupesFrame2GrilleDEST_CODE.VisibleIndex = 1
        colPrelPrelGroupesFrame2GrilleDEST_CODE.Width = 163
        '
        'colPrelPrelGroupesFrame2GrillePREL_RS
        '
        colPrelPrelGroupesFrame2GrillePREL_RS.Caption = "Nom ou raison sociale"
        ' Despite its variable name, this column reads the PRE_RS field and shows it under the
        ' header "Nom ou raison sociale".
        colPrelPrelGroupesFrame2GrillePREL_RS.FieldName = "PRE_RS"
        colPrelPrelGroupesFrame2GrillePREL_RS.MinWidth = 135
        colPrelPrelGroupesFrame2GrillePREL_RS.Name = "colPrelPrelGroupesFrame2GrillePREL_RS"
        colPrelPrelGroupesFrame2GrillePREL_RS.OptionsColumn.AllowEdit = False
        colPrelPrelGroupesFrame2GrillePREL_RS.UnboundType = DevExpress.Data.UnboundColumnType.String
        colPrelPrelGroupesFrame2GrillePREL_RS.Visible = True
        colPrelPrelGroupesFrame2GrillePREL_RS.VisibleIndex = 2
        colPrelPrelGroupesFrame2GrillePREL_RS.Width = 177
        '
        'colPrelPrelGroupesFrame2GrillePRE_MONTANT
        '
        colPrelPrelGroupesFrame2GrillePRE_MONTANT.AppearanceCell.Options.UseTextOptions = True
        ' The amount cells and header are both right-aligned, so numbers line up on their right
        ' edge.
        colPrelPrelGroupesFrame2GrillePRE_MONTANT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colPrelPrelGroupesFrame2GrillePRE_MONTANT.AppearanceHeader.Options.UseTextOptions = True
        colPrelPrelGroupesFrame2GrillePRE_MONTANT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colPrelPrelGroupesFrame2GrillePRE_MONTANT.Caption = "Montant (EUR)"
        ' Amount is one of the three columns without AllowEdit = False, so this masked text editor
        ' opens in its cells when the mouse is released over them.
        colPrelPrelGroupesFrame2GrillePRE_MONTANT.ColumnEdit = RITEPrelPrelGroupesFrame2GrillePRE_MONTANT
        ' The "n" numeric format adds group separators and decimals according to the current
        ' culture. For example, 1234.5 shows as 1,234.50 under en-US.
        colPrelPrelGroupesFrame2GrillePRE_MONTANT.DisplayFormat.FormatString = "n"
        colPrelPrelGroupesFrame2GrillePRE_MONTANT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colPrelPrelGroupesFrame2GrillePRE_MONTANT.FieldName = "PRE_MONTANT"
        colPrelPrelGroupesFrame2GrillePRE_MONTANT.MinWidth = 100
        colPrelPrelGroupesFrame2GrillePRE_MONTANT.Name = "colPrelPrelGroupesFrame2GrillePRE_MONTANT"
        ' Declared as an unbound column of Decimal type, which matches the numeric mask and the
        ' numeric display format.
        colPrelPrelGroupesFrame2GrillePRE_MONTANT.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        colPrelPrelGroupesFrame2GrillePRE_MONTANT.Visible = True
        colPrelPrelGroupesFrame2GrillePRE_MONTANT.VisibleIndex = 3
        colPrelPrelGroupesFrame2GrillePRE_MONTANT.Width = 100
        '
        'RITEPrelPrelGroupesFrame2GrillePRE_MONTANT
        '
        RITEPrelPrelGroupesFrame2GrillePRE_MONTANT.AutoHeight = False
        ' A numeric mask rejects non-numeric keystrokes in the amount editor.
        RITEPrelPrelGroupesFrame2GrillePRE_MONTANT.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        ' The length limit of 10 has to be set before the next line, because the mask is built by
        ' reading MaxLength. If the two lines were swapped, the mask would be built from the
        ' editor's default length.
        RITEPrelPrelGroupesFrame2GrillePRE_MONTANT.MaxLength = 10
        ' The edit mask comes from TurboDLL.General.setEditMaskMontant, called with the
        ' 10-character limit and the value 2. The pattern that comes back is what the numeric mask
        ' enforces.
        RITEPrelPrelGroupesFrame2GrillePRE_MONTANT.Mask.EditMask = TurboDLL.General.setEditMaskMontant(RITEPrelPrelGroupesFrame2GrillePRE_MONTANT.MaxLength, 2)
        RITEPrelPrelGroupesFrame2GrillePRE_MONTANT.Name = "RITEPrelPrelGroupesFrame2GrillePRE_MONTANT"
        ' With UseMaskAsDisplayFormat, the editor formats values by its mask when displaying them,
        ' not only while editing.
        RITEPrelPrelGroupesFrame2GrillePRE_MONTANT.Mask.UseMaskAsDisplayFormat = True
        '
        'colPrelPrelGroupesFrame2GrillePRE_EXECUTION
        '
        colPrelPrelGroupesFrame2GrillePRE_EXECUTION.Caption = "PRE_EXECUTION"
        ' Hidden column over the PRE_EXECUTION field. It also has AllowSort turned off, so it
        ' can't be used as a sort key from the UI.
        colPrelPrelGroupesFrame2GrillePRE_EXECUTION.FieldName = "PRE_EXECUTION"
        colPrelPrelGroupesFrame2GrillePRE_EXECUTION.Name = "colPrelPrelGroupesFrame2GrillePRE_EXECUTION"
        colPrelPrelGroupesFrame2GrillePRE_EXECUTION.OptionsColumn.AllowEdit = False
        colPrelPrelGroupesFrame2GrillePRE_EXECUTION.OptionsColumn.AllowFocus = False
        colPrelPrelGroupesFrame2GrillePRE_EXECUTION.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPrelPrelGroupesFrame2GrillePRE_EXECUTION.OptionsColumn.AllowIncrementalSearch = False
        colPrelPrelGroupesFrame2GrillePRE_EXECUTION.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPrelPrelGroupesFrame2GrillePRE_EXECUTION.OptionsColumn.AllowMove = False
        colPrelPrelGroupesFrame2GrillePRE_EXECUTION.OptionsColumn.AllowSize = False
        colPrelPrelGroupesFrame2GrillePRE_EXECUTION.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        colPrelPrelGroupesFrame2GrillePRE_EXECUTION.OptionsColumn.FixedWidth = True
        colPrelPrelGroupesFrame2GrillePRE_EXECUTION.OptionsColumn.ReadOnly = True
        colPrelPrelGroupesFrame2GrillePRE_EXECUTION.OptionsColumn.ShowCaption = False
        colPrelPrelGroupesFrame2GrillePRE_EXECUTION.OptionsColumn.ShowInCustomizationForm = False
        ' Declared as an unbound column of DateTime type.
        colPrelPrelGroupesFrame2GrillePRE_EXECUTION.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        '
        'colPrelPrelGroupesFrame2GrillePRE_REPERE
        '
        colPrelPrelGroupesFrame2GrillePRE_REPERE.Caption = "PRE_REPERE"
        colPrelPrelGroupesFrame2GrillePRE_REPERE.FieldName = "PRE_REPERE"
        colPrelPrelGroupesFrame2GrillePRE_REPERE.Name = "colPrelPrelGroupesFrame2GrillePRE_REPERE"
        colPrelPrelGroupesFrame2GrillePRE_REPERE.OptionsColumn.AllowEdit = False
        colPrelPrelGroupesFrame2GrillePRE_REPERE.OptionsColumn.AllowFocus = False
        colPrelPrelGroupesFrame2GrillePRE_REPERE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPrelPrelGroupesFrame2GrillePRE_REPERE.OptionsColumn.AllowIncrementalSearch = False
        colPrelPrelGroupesFrame2GrillePRE_REPERE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPrelPrelGroupesFrame2GrillePRE_REPERE.OptionsColumn.AllowMove = False
        colPrelPrelGroupesFrame2GrillePRE_REPERE.OptionsColumn.AllowSize = False
        colPrelPrelGroupesFrame2GrillePRE_REPERE.OptionsColumn.FixedWidth = True
        colPrelPrelGroupesFrame2GrillePRE_REPERE.OptionsColumn.ReadOnly = True
        colPrelPrelGroupesFrame2GrillePRE_REPERE.OptionsColumn.ShowCaption = False
        colPrelPrelGroupesFrame2GrillePRE_REPERE.OptionsColumn.ShowInCustomizationForm = False
        colPrelPrelGroupesFrame2GrillePRE_REPERE.UnboundType = DevExpress.Data.UnboundColumnType.String
        ' The 164-pixel width is set, but the column is not visible, so it has no effect on the
        ' display.
        colPrelPrelGroupesFrame2GrillePRE_REPERE.Width = 164
        '
        'colPrelPrelGroupesFrame2GrillePRE_AGENCE
        '
        colPrelPrelGroupesFrame2GrillePRE_AGENCE.Caption = "Libellé du compte"
        ' The header reads "Libellé du compte", but the data comes from the PRE_AGENCE field.
        colPrelPrelGroupesFrame2GrillePRE_AGENCE.FieldName = "PRE_AGENCE"
        colPrelPrelGroupesFrame2GrillePRE_AGENCE.MinWidth = 110
        colPrelPrelGroupesFrame2GrillePRE_AGENCE.Name = "colPrelPrelGroupesFrame2GrillePRE_AGENCE"
        colPrelPrelGroupesFrame2GrillePRE_AGENCE.OptionsColumn.AllowEdit = False
        ' The column is shown and read-only. Grouping and merging are disabled and it is kept out
        ' of the customization form, but, unlike the hidden columns, it can still be focused and
        ' moved.
        colPrelPrelGroupesFrame2GrillePRE_AGENCE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPrelPrelGroupesFrame2GrillePRE_AGENCE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPrelPrelGroupesFrame2GrillePRE_AGENCE.OptionsColumn.ReadOnly = True
        colPrelPrelGroupesFrame2GrillePRE_AGENCE.OptionsColumn.ShowInCustomizationForm = False
        colPrelPrelGroupesFrame2GrillePRE_AGENCE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colPrelPrelGroupesFrame2GrillePRE_AGENCE.Visible = True
        colPrelPrelGroupesFrame2GrillePRE_AGENCE.VisibleIndex = 4
        colPrelPrelGroupesFrame2GrillePRE_AGENCE.Width = 111
        '
        'colPrelPrelGroupesFrame2GrilleRIB
        '
        colPrelPrelGroupesFrame2GrilleRIB.Caption = "RIB"
        ' The RIB column is visible and read-only (AllowEdit False) and is fifth in display order
        ' (VisibleIndex 5).
        colPrelPrelGroupesFrame2GrilleRIB.FieldName = "RIB"
        colPrelPrelGroupesFrame2GrilleRIB.MinWidth = 60
        colPrelPrelGroupesFrame2GrilleRIB.Name = "colPrelPrelGroupesFrame2GrilleRIB"
        colPrelPrelGroupesFrame2GrilleRIB.OptionsColumn.AllowEdit = False
        colPrelPrelGroupesFrame2GrilleRIB.UnboundType = DevExpress.Data.UnboundColumnType.String
        colPrelPrelGroupesFrame2GrilleRIB.Visible = True
        colPrelPrelGroupesFrame2GrilleRIB.VisibleIndex = 5
        colPrelPrelGroupesFrame2GrilleRIB.Width = 129
        '
        'colPrelPrelGroupesFrame2GrillePRE_LIBELLE
        '
        colPrelPrelGroupesFrame2GrillePRE_LIBELLE.Caption = "Libellé"
        ' The label column is editable. Its cells open the masked text editor that is capped at 30
        ' characters below.
        colPrelPrelGroupesFrame2GrillePRE_LIBELLE.ColumnEdit = RITEPrelPrelGroupesFrame2GrillePRE_LIBELLE
        colPrelPrelGroupesFrame2GrillePRE_LIBELLE.FieldName = "PRE_LIBELLE"
        colPrelPrelGroupesFrame2GrillePRE_LIBELLE.MinWidth = 60
        colPrelPrelGroupesFrame2GrillePRE_LIBELLE.Name = "colPrelPrelGroupesFrame2GrillePRE_LIBELLE"
        ' Declared as an unbound column of String type, which is what the regular-expression mask
        ' edits.
        colPrelPrelGroupesFrame2GrillePRE_LIBELLE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colPrelPrelGroupesFrame2GrillePRE_LIBELLE.Visible = True
        colPrelPrelGroupesFrame2GrillePRE_LIBELLE.VisibleIndex = 6
        colPrelPrelGroupesFrame2GrillePRE_LIBELLE.Width = 149
        '
        'RITEPrelPrelGroupesFrame2GrillePRE_LIBELLE
        '
        RITEPrelPrelGroupesFrame2GrillePRE_LIBELLE.AutoHeight = False
        ' The 30-character limit is set before the next line, because setEditMask reads MaxLength
        ' to build the pattern.
        RITEPrelPrelGroupesFrame2GrillePRE_LIBELLE.MaxLength = 30
        ' The regular-expression pattern comes from setEditMask, called with the "CFONB" key and
        ' the length of 30. The label editor and the reference editor build their patterns the
        ' same way, differing only in length.
        RITEPrelPrelGroupesFrame2GrillePRE_LIBELLE.Mask.EditMask = setEditMask("CFONB", RITEPrelPrelGroupesFrame2GrillePRE_LIBELLE.MaxLength)
        ' Setting MaskType to RegEx makes the editor treat the pattern above as a regular
        ' expression that each typed value has to match.
        RITEPrelPrelGroupesFrame2GrillePRE_LIBELLE.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        RITEPrelPrelGroupesFrame2GrillePRE_LIBELLE.Name = "RITEPrelPrelGroupesFrame2GrillePRE_LIBELLE"
        '
        'colPrelPrelGroupesFrame2GrillePRE_CB
        '
        colPrelPrelGroupesFrame2GrillePRE_CB.Caption = "PRE_CB"
        ' Hidden, locked column over the PRE_CB field. PRE_CG, PRE_COMPTE and PRE_CLERIB below
        ' follow the same pattern.
        colPrelPrelGroupesFrame2GrillePRE_CB.FieldName = "PRE_CB"
        colPrelPrelGroupesFrame2GrillePRE_CB.Name = "colPrelPrelGroupesFrame2GrillePRE_CB"
        colPrelPrelGroupesFrame2GrillePRE_CB.OptionsColumn.AllowEdit = False
        colPrelPrelGroupesFrame2GrillePRE_CB.OptionsColumn.AllowFocus = False
        colPrelPrelGroupesFrame2GrillePRE_CB.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPrelPrelGroupesFrame2GrillePRE_CB.OptionsColumn.AllowIncrementalSearch = False
        colPrelPrelGroupesFrame2GrillePRE_CB.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPrelPrelGroupesFrame2GrillePRE_CB.OptionsColumn.AllowMove = False
        colPrelPrelGroupesFrame2GrillePRE_CB.OptionsColumn.AllowSize = False
        colPrelPrelGroupesFrame2GrillePRE_CB.OptionsColumn.FixedWidth = True
        colPrelPrelGroupesFrame2GrillePRE_CB.OptionsColumn.ReadOnly = True
        colPrelPrelGroupesFrame2GrillePRE_CB.OptionsColumn.ShowCaption = False
        colPrelPrelGroupesFrame2GrillePRE_CB.OptionsColumn.ShowInCustomizationForm = False
        colPrelPrelGroupesFrame2GrillePRE_CB.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colPrelPrelGroupesFrame2GrillePRE_CG
        '
        colPrelPrelGroupesFrame2GrillePRE_CG.Caption = "PRE_CG"
        colPrelPrelGroupesFrame2GrillePRE_CG.FieldName = "PRE_CG"
        colPrelPrelGroupesFrame2GrillePRE_CG.Name = "colPrelPrelGroupesFrame2GrillePRE_CG"
        colPrelPrelGroupesFrame2GrillePRE_CG.OptionsColumn.AllowEdit = False
        colPrelPrelGroupesFrame2GrillePRE_CG.OptionsColumn.AllowFocus = False
        colPrelPrelGroupesFrame2GrillePRE_CG.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPrelPrelGroupesFrame2GrillePRE_CG.OptionsColumn.AllowIncrementalSearch = False
        colPrelPrelGroupesFrame2GrillePRE_CG.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPrelPrelGroupesFrame2GrillePRE_CG.OptionsColumn.AllowMove = False
        colPrelPrelGroupesFrame2GrillePRE_CG.OptionsColumn.AllowSize = False
        colPrelPrelGroupesFrame2GrillePRE_CG.OptionsColumn.FixedWidth = True
        colPrelPrelGroupesFrame2GrillePRE_CG.OptionsColumn.ReadOnly = True
        colPrelPrelGroupesFrame2GrillePRE_CG.OptionsColumn.ShowCaption = False
        colPrelPrelGroupesFrame2GrillePRE_CG.OptionsColumn.ShowInCustomizationForm = False
        colPrelPrelGroupesFrame2GrillePRE_CG.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colPrelPrelGroupesFrame2GrillePRE_COMPTE
        '
        colPrelPrelGroupesFrame2GrillePRE_COMPTE.Caption = "PRE_COMPTE"
        colPrelPrelGroupesFrame2GrillePRE_COMPTE.FieldName = "PRE_COMPTE"
        colPrelPrelGroupesFrame2GrillePRE_COMPTE.Name = "colPrelPrelGroupesFrame2GrillePRE_COMPTE"
        colPrelPrelGroupesFrame2GrillePRE_COMPTE.OptionsColumn.AllowEdit = False
        colPrelPrelGroupesFrame2GrillePRE_COMPTE.OptionsColumn.AllowFocus = False
        colPrelPrelGroupesFrame2GrillePRE_COMPTE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPrelPrelGroupesFrame2GrillePRE_COMPTE.OptionsColumn.AllowIncrementalSearch = False
        colPrelPrelGroupesFrame2GrillePRE_COMPTE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPrelPrelGroupesFrame2GrillePRE_COMPTE.OptionsColumn.AllowMove = False
        colPrelPrelGroupesFrame2GrillePRE_COMPTE.OptionsColumn.AllowSize = False
        colPrelPrelGroupesFrame2GrillePRE_COMPTE.OptionsColumn.FixedWidth = True
        colPrelPrelGroupesFrame2GrillePRE_COMPTE.OptionsColumn.ReadOnly = True
        colPrelPrelGroupesFrame2GrillePRE_COMPTE.OptionsColumn.ShowCaption = False
        colPrelPrelGroupesFrame2GrillePRE_COMPTE.OptionsColumn.ShowInCustomizationForm = False
        colPrelPrelGroupesFrame2GrillePRE_COMPTE.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colPrelPrelGroupesFrame2GrillePRE_CLERIB
        '
        colPrelPrelGroupesFrame2GrillePRE_CLERIB.Caption = "PRE_CLERIB"
        colPrelPrelGroupesFrame2GrillePRE_CLERIB.FieldName = "PRE_CLERIB"
        colPrelPrelGroupesFrame2GrillePRE_CLERIB.Name = "colPrelPrelGroupesFrame2GrillePRE_CLERIB"
        colPrelPrelGroupesFrame2GrillePRE_CLERIB.OptionsColumn.AllowEdit = False
        colPrelPrelGroupesFrame2GrillePRE_CLERIB.OptionsColumn.AllowFocus = False
        colPrelPrelGroupesFrame2GrillePRE_CLERIB.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPrelPrelGroupesFrame2GrillePRE_CLERIB.OptionsColumn.AllowIncrementalSearch = False
        colPrelPrelGroupesFrame2GrillePRE_CLERIB.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPrelPrelGroupesFrame2GrillePRE_CLERIB.OptionsColumn.AllowMove = False
        colPrelPrelGroupesFrame2GrillePRE_CLERIB.OptionsColumn.AllowSize = False
        colPrelPrelGroupesFrame2GrillePRE_CLERIB.OptionsColumn.FixedWidth = True
        colPrelPrelGroupesFrame2GrillePRE_CLERIB.OptionsColumn.ReadOnly = True
        colPrelPrelGroupesFrame2GrillePRE_CLERIB.OptionsColumn.ShowCaption = False
        colPrelPrelGroupesFrame2GrillePRE_CLERIB.OptionsColumn.ShowInCustomizationForm = False
        colPrelPrelGroupesFrame2GrillePRE_CLERIB.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colPrelPrelGroupesFrame2GrillePRE_TEL
        '
        colPrelPrelGroupesFrame2GrillePRE_TEL.Caption = "PRE_TEL"
        ' PRE_TEL and the hidden columns that follow it are locked the same way, but no
        ' UnboundType is set on them.
        colPrelPrelGroupesFrame2GrillePRE_TEL.FieldName = "PRE_TEL"
        colPrelPrelGroupesFrame2GrillePRE_TEL.Name = "colPrelPrelGroupesFrame2GrillePRE_TEL"
        colPrelPrelGroupesFrame2GrillePRE_TEL.OptionsColumn.AllowEdit = False
        colPrelPrelGroupesFrame2GrillePRE_TEL.OptionsColumn.AllowFocus = False
        colPrelPrelGroupesFrame2GrillePRE_TEL.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPrelPrelGroupesFrame2GrillePRE_TEL.OptionsColumn.AllowIncrementalSearch = False
        colPrelPrelGroupesFrame2GrillePRE_TEL.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPrelPrelGroupesFrame2GrillePRE_TEL.OptionsColumn.AllowMove = False
        colPrelPrelGroupesFrame2GrillePRE_TEL.OptionsColumn.AllowSize = False
        colPrelPrelGroupesFrame2GrillePRE_TEL.OptionsColumn.FixedWidth = True
        colPrelPrelGroupesFrame2GrillePRE_TEL.OptionsColumn.ReadOnly = True
        colPrelPrelGroupesFrame2GrillePRE_TEL.OptionsColumn.ShowCaption = False
        colPrelPrelGroupesFrame2GrillePRE_TEL.OptionsColumn.ShowInCustomizationForm = False
        '
        'colPrelPrelGroupesFrame2GrilleID_DEST
        '
        colPrelPrelGroupesFrame2GrilleID_DEST.Caption = "ID_DEST"
        ' Hidden, locked column over the ID_DEST field. Code that needs a row's ID_DEST value can
        ' read this column even though the user never sees it.
        colPrelPrelGroupesFrame2GrilleID_DEST.FieldName = "ID_DEST"
        colPrelPrelGroupesFrame2GrilleID_DEST.Name = "colPrelPrelGroupesFrame2GrilleID_DEST"
        colPrelPrelGroupesFrame2GrilleID_DEST.OptionsColumn.AllowEdit = False
        colPrelPrelGroupesFrame2GrilleID_DEST.OptionsColumn.AllowFocus = False
        colPrelPrelGroupesFrame2GrilleID_DEST.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPrelPrelGroupesFrame2GrilleID_DEST.OptionsColumn.AllowIncrementalSearch = False
        colPrelPrelGroupesFrame2GrilleID_DEST.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPrelPrelGroupesFrame2GrilleID_DEST.OptionsColumn.AllowMove = False
        colPrelPrelGroupesFrame2GrilleID_DEST.OptionsColumn.AllowSize = False
        colPrelPrelGroupesFrame2GrilleID_DEST.OptionsColumn.FixedWidth = True
        colPrelPrelGroupesFrame2GrilleID_DEST.OptionsColumn.ReadOnly = True
        colPrelPrelGroupesFrame2GrilleID_DEST.OptionsColumn.ShowCaption = False
        colPrelPrelGroupesFrame2GrilleID_DEST.OptionsColumn.ShowInCustomizationForm = False
        '
        'colPrelPrelGroupesFrame2GrillePRE_AD1
        '
        colPrelPrelGroupesFrame2GrillePRE_AD1.Caption = "PRE_AD1"
        ' The address columns PRE_AD1, PRE_AD2, PRE_CP and PRE_VILLE are all hidden and locked,
        ' and none of them has an UnboundType.
        colPrelPrelGroupesFrame2GrillePRE_AD1.FieldName = "PRE_AD1"
        colPrelPrelGroupesFrame2GrillePRE_AD1.Name = "colPrelPrelGroupesFrame2GrillePRE_AD1"
        colPrelPrelGroupesFrame2GrillePRE_AD1.OptionsColumn.AllowEdit = False
        colPrelPrelGroupesFrame2GrillePRE_AD1.OptionsColumn.AllowFocus = False
        colPrelPrelGroupesFrame2GrillePRE_AD1.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPrelPrelGroupesFrame2GrillePRE_AD1.OptionsColumn.AllowIncrementalSearch = False
        colPrelPrelGroupesFrame2GrillePRE_AD1.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPrelPrelGroupesFrame2GrillePRE_AD1.OptionsColumn.AllowMove = False
        colPrelPrelGroupesFrame2GrillePRE_AD1.OptionsColumn.AllowSize = False
        colPrelPrelGroupesFrame2GrillePRE_AD1.OptionsColumn.FixedWidth = True
        colPrelPrelGroupesFrame2GrillePRE_AD1.OptionsColumn.ReadOnly = True
        colPrelPrelGroupesFrame2GrillePRE_AD1.OptionsColumn.ShowCaption = False
        colPrelPrelGroupesFrame2GrillePRE_AD1.OptionsColumn.ShowInCustomizationForm = False
        '
        'colPrelPrelGroupesFrame2GrillePRE_AD2
        '
        colPrelPrelGroupesFrame2GrillePRE_AD2.Caption = "PRE_AD2"
        colPrelPrelGroupesFrame2GrillePRE_AD2.FieldName = "PRE_AD2"
        colPrelPrelGroupesFrame2GrillePRE_AD2.Name = "colPrelPrelGroupesFrame2GrillePRE_AD2"
        colPrelPrelGroupesFrame2GrillePRE_AD2.OptionsColumn.AllowEdit = False
        colPrelPrelGroupesFrame2GrillePRE_AD2.OptionsColumn.AllowFocus = False
        colPrelPrelGroupesFrame2GrillePRE_AD2.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPrelPrelGroupesFrame2GrillePRE_AD2.OptionsColumn.AllowIncrementalSearch = False
        colPrelPrelGroupesFrame2GrillePRE_AD2.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPrelPrelGroupesFrame2GrillePRE_AD2.OptionsColumn.AllowMove = False
        colPrelPrelGroupesFrame2GrillePRE_AD2.OptionsColumn.AllowSize = False
        colPrelPrelGroupesFrame2GrillePRE_AD2.OptionsColumn.FixedWidth = True
        colPrelPrelGroupesFrame2GrillePRE_AD2.OptionsColumn.ReadOnly = True
        colPrelPrelGroupesFrame2GrillePRE_AD2.OptionsColumn.ShowCaption = False
        colPrelPrelGroupesFrame2GrillePRE_AD2.OptionsColumn.ShowInCustomizationForm = False
        '
        'colPrelPrelGroupesFrame2GrillePRE_CP
        '
        colPrelPrelGroupesFrame2GrillePRE_CP.Caption = "PRE_CP"
        colPrelPrelGroupesFrame2GrillePRE_CP.FieldName = "PRE_CP"
        colPrelPrelGroupesFrame2GrillePRE_CP.Name = "colPrelPrelGroupesFrame2GrillePRE_CP"
        colPrelPrelGroupesFrame2GrillePRE_CP.OptionsColumn.AllowEdit = False
        colPrelPrelGroupesFrame2GrillePRE_CP.OptionsColumn.AllowFocus = False
        colPrelPrelGroupesFrame2GrillePRE_CP.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPrelPrelGroupesFrame2GrillePRE_CP.OptionsColumn.AllowIncrementalSearch = False
        colPrelPrelGroupesFrame2GrillePRE_CP.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPrelPrelGroupesFrame2GrillePRE_CP.OptionsColumn.AllowMove = False
        colPrelPrelGroupesFrame2GrillePRE_CP.OptionsColumn.AllowSize = False
        colPrelPrelGroupesFrame2GrillePRE_CP.OptionsColumn.FixedWidth = True
        colPrelPrelGroupesFrame2GrillePRE_CP.OptionsColumn.ReadOnly = True
        colPrelPrelGroupesFrame2GrillePRE_CP.OptionsColumn.ShowCaption = False
        colPrelPrelGroupesFrame2GrillePRE_CP.OptionsColumn.ShowInCustomizationForm = False
        '
        'colPrelPrelGroupesFrame2GrillePRE_VILLE
        '
        colPrelPrelGroupesFrame2GrillePRE_VILLE.Caption = "PRE_VILLE"
        colPrelPrelGroupesFrame2GrillePRE_VILLE.FieldName = "PRE_VILLE"
        colPrelPrelGroupesFrame2GrillePRE_VILLE.Name = "colPrelPrelGroupesFrame2GrillePRE_VILLE"
        colPrelPrelGroupesFrame2GrillePRE_VILLE.OptionsColumn.AllowEdit = False
        colPrelPrelGroupesFrame2GrillePRE_VILLE.OptionsColumn.AllowFocus = False
        colPrelPrelGroupesFrame2GrillePRE_VILLE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPrelPrelGroupesFrame2GrillePRE_VILLE.OptionsColumn.AllowIncrementalSearch = False
        colPrelPrelGroupesFrame2GrillePRE_VILLE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPrelPrelGroupesFrame2GrillePRE_VILLE.OptionsColumn.AllowMove = False
        colPrelPrelGroupesFrame2GrillePRE_VILLE.OptionsColumn.AllowSize = False
        colPrelPrelGroupesFrame2GrillePRE_VILLE.OptionsColumn.FixedWidth = True
        colPrelPrelGroupesFrame2GrillePRE_VILLE.OptionsColumn.ReadOnly = True
        colPrelPrelGroupesFrame2GrillePRE_VILLE.OptionsColumn.ShowCaption = False
        colPrelPrelGroupesFrame2GrillePRE_VILLE.OptionsColumn.ShowInCustomizationForm = False
        '
        'colPrelPrelGroupesFrame2GrilleSOC_CODE
        '
        colPrelPrelGroupesFrame2GrilleSOC_CODE.Caption = "SOC_CODE"
        ' Hidden, locked column over the SOC_CODE field.
        colPrelPrelGroupesFrame2GrilleSOC_CODE.FieldName = "SOC_CODE"
        colPrelPrelGroupesFrame2GrilleSOC_CODE.Name = "colPrelPrelGroupesFrame2GrilleSOC_CODE"
        colPrelPrelGroupesFrame2GrilleSOC_CODE.OptionsColumn.AllowEdit = False
        colPrelPrelGroupesFrame2GrilleSOC_CODE.OptionsColumn.AllowFocus = False
        colPrelPrelGroupesFrame2GrilleSOC_CODE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPrelPrelGroupesFrame2GrilleSOC_CODE.OptionsColumn.AllowIncrementalSearch = False
        colPrelPrelGroupesFrame2GrilleSOC_CODE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPrelPrelGroupesFrame2GrilleSOC_CODE.OptionsColumn.AllowMove = False
        colPrelPrelGroupesFrame2GrilleSOC_CODE.OptionsColumn.AllowSize = False
        colPrelPrelGroupesFrame2GrilleSOC_CODE.OptionsColumn.FixedWidth = True
        colPrelPrelGroupesFrame2GrilleSOC_CODE.OptionsColumn.ReadOnly = True
        colPrelPrelGroupesFrame2GrilleSOC_CODE.OptionsColumn.ShowCaption = False
        colPrelPrelGroupesFrame2GrilleSOC_CODE.OptionsColumn.ShowInCustomizationForm = False
        '
        'colPrelPrelGroupesFrame2GrilleDOB_CODE
        '
        colPrelPrelGroupesFrame2GrilleDOB_CODE.FieldName = "DOB_CODE"
        ' Unlike the other hidden columns, this one gets no Caption. It still reads the DOB_CODE
        ' field and is locked the same way.
        colPrelPrelGroupesFrame2GrilleDOB_CODE.Name = "colPrelPrelGroupesFrame2GrilleDOB_CODE"
        colPrelPrelGroupesFrame2GrilleDOB_CODE.OptionsColumn.AllowEdit = False
        colPrelPrelGroupesFrame2GrilleDOB_CODE.OptionsColumn.AllowFocus = False
        colPrelPrelGroupesFrame2GrilleDOB_CODE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPrelPrelGroupesFrame2GrilleDOB_CODE.OptionsColumn.AllowIncrementalSearch = False
        colPrelPrelGroupesFrame2GrilleDOB_CODE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPrelPrelGroupesFrame2GrilleDOB_CODE.OptionsColumn.AllowMove = False
        colPrelPrelGroupesFrame2GrilleDOB_CODE.OptionsColumn.AllowSize = False
        colPrelPrelGroupesFrame2GrilleDOB_CODE.OptionsColumn.FixedWidth = True
        colPrelPrelGroupesFrame2GrilleDOB_CODE.OptionsColumn.ReadOnly = True
        colPrelPrelGroupesFrame2GrilleDOB_CODE.OptionsColumn.ShowCaption = False
        colPrelPrelGroupesFrame2GrilleDOB_CODE.OptionsColumn.ShowInCustomizationForm = False
        '
        'colPrelPrelGroupesFrame2GrillePRE_MAIL
        '
        colPrelPrelGroupesFrame2GrillePRE_MAIL.Caption = "PRE_MAIL"
        ' Hidden, locked column over the PRE_MAIL field.
        colPrelPrelGroupesFrame2GrillePRE_MAIL.FieldName = "PRE_MAIL"
        colPrelPrelGroupesFrame2GrillePRE_MAIL.Name = "colPrelPrelGroupesFrame2GrillePRE_MAIL"
        colPrelPrelGroupesFrame2GrillePRE_MAIL.OptionsColumn.AllowEdit = False
        colPrelPrelGroupesFrame2GrillePRE_MAIL.OptionsColumn.AllowFocus = False
        colPrelPrelGroupesFrame2GrillePRE_MAIL.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPrelPrelGroupesFrame2GrillePRE_MAIL.OptionsColumn.AllowIncrementalSearch = False
        colPrelPrelGroupesFrame2GrillePRE_MAIL.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPrelPrelGroupesFrame2GrillePRE_MAIL.OptionsColumn.AllowMove = False
        colPrelPrelGroupesFrame2GrillePRE_MAIL.OptionsColumn.AllowSize = False
        colPrelPrelGroupesFrame2GrillePRE_MAIL.OptionsColumn.FixedWidth = True
        colPrelPrelGroupesFrame2GrillePRE_MAIL.OptionsColumn.ReadOnly = True
        colPrelPrelGroupesFrame2GrillePRE_MAIL.OptionsColumn.ShowCaption = False
        colPrelPrelGroupesFrame2GrillePRE_MAIL.OptionsColumn.ShowInCustomizationForm = False
        '
        'colPrelPrelGroupesFrame2GrillePRE_REF
        '
        colPrelPrelGroupesFrame2GrillePRE_REF.Caption = "Référence"
        ' The reference column is the last visible one (VisibleIndex 7) and the third editable
        ' one. Its editor is capped at 12 characters.
        colPrelPrelGroupesFrame2GrillePRE_REF.ColumnEdit = RITEPrelPrelGroupesFrame2GrillePRE_REFERENCE
        colPrelPrelGroupesFrame2GrillePRE_REF.FieldName = "PRE_REF"
        colPrelPrelGroupesFrame2GrillePRE_REF.MinWidth = 70
        colPrelPrelGroupesFrame2GrillePRE_REF.Name = "colPrelPrelGroupesFrame2GrillePRE_REF"
        colPrelPrelGroupesFrame2GrillePRE_REF.UnboundType = DevExpress.Data.UnboundColumnType.String
        colPrelPrelGroupesFrame2GrillePRE_REF.Visible = True
        colPrelPrelGroupesFrame2GrillePRE_REF.VisibleIndex = 7
        colPrelPrelGroupesFrame2GrillePRE_REF.Width = 166
        '
        'RITEPrelPrelGroupesFrame2GrillePRE_REFERENCE
        '
        RITEPrelPrelGroupesFrame2GrillePRE_REFERENCE.AutoHeight = False
        ' MaxLength is set before the mask is built, for the same reason as in the label editor.
        ' Here the pattern comes from setEditMask with the same "CFONB" key and a length of 12.
        RITEPrelPrelGroupesFrame2GrillePRE_REFERENCE.MaxLength = 12
        RITEPrelPrelGroupesFrame2GrillePRE_REFERENCE.Mask.EditMask = setEditMask("CFONB", RITEPrelPrelGroupesFrame2GrillePRE_REFERENCE.MaxLength)
        ' A regular-expression mask, like the label editor's, so typed reference values have to
        ' match the pattern built above.
        RITEPrelPrelGroupesFrame2GrillePRE_REFERENCE.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        RITEPrelPrelGroupesFrame2GrillePRE_REFERENCE.Name = "RITEPrelPrelGroupesFrame2GrillePRE_REFERENCE"
        '
        'kpFrame2_45
        '
        gfrmMainForm.kpFrame2_45.Controls.Add(gcFrame2PrelPrelGroupes)

        ' Runs after the grid has been added to the panel's Controls. Every EndInit pairs with a
        ' BeginInit at the top of the method, and at this point the grid, the view and the
        ' repository items apply all their batched settings.
        DirectCast(gcFrame2PrelPrelGroupes, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(gvFrame2PrelPrelGroupes, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(RIICBPrelPrelGroupesFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(RITEPrelPrelGroupesFrame2GrillePRE_MONTANT, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(RITEPrelPrelGroupesFrame2GrillePRE_LIBELLE, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(RITEPrelPrelGroupesFrame2GrillePRE_REFERENCE, System.ComponentModel.ISupportInitialize).EndInit()
        ' Passing True makes the panel perform the layout it deferred, so the docked grid is sized
        ' to fill the panel right away.
        gfrmMainForm.kpFrame2_45.ResumeLayout(True)

    End Sub

End Module
