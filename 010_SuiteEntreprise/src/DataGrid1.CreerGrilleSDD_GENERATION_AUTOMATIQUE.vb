' Builds the direct-debit grid shown on the main form's kpFrame2_SDD5 panel, entirely in code, so
' one call yields a read-only, multi-select grid with its columns and one image editor. The
' routine creates every grid object, sets properties inside a BeginInit/EndInit and
' SuspendLayout/ResumeLayout bracket, docks the grid in the panel, and only then ends
' initialization. Eleven columns are visible and ordered by VisibleIndex, while the rest stay
' hidden but still carry row values that other code can read through the view. Every call replaces
' the module's grid fields with new objects and adds one more control to the panel.
Partial Module DataGrid1
    '-----------------------------------------------------------------------------
    '   DATAGRID SDD GENERATION AUTOMATIQUE
    '-----------------------------------------------------------------------------
    Sub CreerGrilleSDD_GENERATION_AUTOMATIQUE()
        ' Creates the control, its single view, 30 columns and one image-combo repository item,
        ' and assigns them to module-level fields so later code can reach them by name. Any
        ' references held to objects from an earlier call keep pointing at those old objects.
        gcFrame2SDDGeneAuto = New DevExpress.XtraGrid.GridControl
        gvFrame2SDDGeneAuto = New DevExpress.XtraGrid.Views.Grid.GridView
        colSDDGeneAutoFrame2GrilleDD_NUM = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDGeneAutoFrame2GrilleIMAGE = New DevExpress.XtraGrid.Columns.GridColumn
        RIICBSDDGeneAutoFrame2Grille_IMAGE = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        colSDDGeneAutoFrame2GrilleSOC_NOM = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDGeneAutoFrame2GrilleDEST_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDGeneAutoFrame2GrilleDD_RS = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDGeneAutoFrame2GrilleDD_EXECUTION = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDGeneAutoFrame2GrilleDD_MONTANT = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDGeneAutoFrame2GrilleDD_REPERE = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDGeneAutoFrame2GrilleDD_AGENCE = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDGeneAutoFrame2GrilleDD_IBAN_FORMAT = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDGeneAutoFrame2GrilleDD_IBAN = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDGeneAutoFrame2GrilleID_DEST = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDGeneAutoFrame2GrilleDD_AD1 = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDGeneAutoFrame2GrilleDD_AD2 = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDGeneAutoFrame2GrilleSOC_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDGeneAutoFrame2GrilleDOD_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDGeneAutoFrame2GrilleDD_DEST_MAIL = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDGeneAutoFrame2GrilleDD_DEST_REF = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDGeneAutoFrame2GrilleDD_REF_ID = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDGeneAutoFrame2GrilleDD_TEL = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDGeneAutoFrame2GrilleDD_BQE_NOM = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDGeneAutoFrame2GrilleDD_DEST_CODEPAYS = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDGeneAutoFrame2GrilleDD_RI = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDGeneAutoFrame2GrilleDD_BQE_BIC = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDGeneAutoFrame2GrilleDD_BQE_CODEPAYS = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDGeneAutoFrame2GrilleID_BANQUE = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDGeneAutoFrame2GrilleDD_ECO = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDGeneAutoFrame2GrilleDD_CODEPAYS_BDF = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDGeneAutoFrame2GrilleMANDAT_ICS = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDGeneAutoFrame2GrilleMANDAT_REF = New DevExpress.XtraGrid.Columns.GridColumn

        ' BeginInit on the control, the view and the repository item defers their internal updates
        ' while dozens of properties are set. Each call is matched by an EndInit after the control
        ' is added to the panel; a missing EndInit would leave the grid uninitialized and not
        ' repainting.
        CType(gcFrame2SDDGeneAuto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2SDDGeneAuto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RIICBSDDGeneAutoFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Suspending the target panel's layout keeps it from re-arranging its children while the
        ' grid is configured and added, so the dock is computed once when layout resumes.
        gfrmMainForm.kpFrame2_SDD5.SuspendLayout()

        'gcFrame2SDDGeneAuto
        gcFrame2SDDGeneAuto.ContextMenuStrip = gfrmMainForm.cmsGCFrame2
        ' With DockStyle.Fill the panel's client area decides the grid's bounds, so the Location
        ' and Size set next are only starting values that the first layout pass overrides.
        gcFrame2SDDGeneAuto.Dock = System.Windows.Forms.DockStyle.Fill
        gcFrame2SDDGeneAuto.Location = New System.Drawing.Point(0, 0)
        ' MainView is the view the control displays; together with the ViewCollection entry below
        ' and the view's own GridControl assignment, it links control and view in both directions.
        gcFrame2SDDGeneAuto.MainView = gvFrame2SDDGeneAuto
        gcFrame2SDDGeneAuto.Margin = New System.Windows.Forms.Padding(0)
        gcFrame2SDDGeneAuto.Name = "gcFrame2SDDGeneAuto"
        ' Registering the image-combo item in the control's RepositoryItems makes it owned by this
        ' grid, which lets the IMAGE column use it as its ColumnEdit further down.
        gcFrame2SDDGeneAuto.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {RIICBSDDGeneAutoFrame2Grille_IMAGE})
        gcFrame2SDDGeneAuto.Size = New System.Drawing.Size(1042, 336)
        gcFrame2SDDGeneAuto.TabIndex = 6
        ' Adding the view to ViewCollection ties its lifetime to the control; MainView alone does
        ' not put it in that collection.
        gcFrame2SDDGeneAuto.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2SDDGeneAuto})

        'gvFrame2SDDGeneAuto
        gvFrame2SDDGeneAuto.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' This array sets the order of the view's Columns collection, which is not the display
        ' order: only columns given Visible = True appear, placed by their VisibleIndex. A column
        ' created above but left out of this array would never belong to the view.
        gvFrame2SDDGeneAuto.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colSDDGeneAutoFrame2GrilleDD_NUM, colSDDGeneAutoFrame2GrilleIMAGE, colSDDGeneAutoFrame2GrilleSOC_NOM, colSDDGeneAutoFrame2GrilleDEST_CODE, colSDDGeneAutoFrame2GrilleDD_RS, colSDDGeneAutoFrame2GrilleDD_EXECUTION, colSDDGeneAutoFrame2GrilleDD_MONTANT, colSDDGeneAutoFrame2GrilleDD_REPERE, colSDDGeneAutoFrame2GrilleDD_AGENCE, colSDDGeneAutoFrame2GrilleDD_IBAN_FORMAT, colSDDGeneAutoFrame2GrilleDD_IBAN, colSDDGeneAutoFrame2GrilleID_DEST, colSDDGeneAutoFrame2GrilleDD_AD1, colSDDGeneAutoFrame2GrilleDD_AD2, colSDDGeneAutoFrame2GrilleSOC_CODE, colSDDGeneAutoFrame2GrilleDOD_CODE, colSDDGeneAutoFrame2GrilleDD_DEST_MAIL, colSDDGeneAutoFrame2GrilleDD_DEST_REF, colSDDGeneAutoFrame2GrilleDD_REF_ID, colSDDGeneAutoFrame2GrilleDD_TEL, colSDDGeneAutoFrame2GrilleDD_BQE_NOM, colSDDGeneAutoFrame2GrilleDD_DEST_CODEPAYS, colSDDGeneAutoFrame2GrilleDD_RI, colSDDGeneAutoFrame2GrilleDD_BQE_BIC, colSDDGeneAutoFrame2GrilleDD_BQE_CODEPAYS, colSDDGeneAutoFrame2GrilleID_BANQUE, colSDDGeneAutoFrame2GrilleDD_ECO, colSDDGeneAutoFrame2GrilleDD_CODEPAYS_BDF, colSDDGeneAutoFrame2GrilleMANDAT_ICS, colSDDGeneAutoFrame2GrilleMANDAT_REF})
        ' RowFocus draws the focus frame around the whole row, and with the focused-cell
        ' appearance turned off below, the row reads as the selection unit even though a column
        ' still holds focus.
        gvFrame2SDDGeneAuto.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        gvFrame2SDDGeneAuto.GridControl = gcFrame2SDDGeneAuto
        ' The view's Images collection supplies header glyphs, so a column ImageIndex such as the
        ' 3 used by the IMAGE column refers to this list of the main form.
        gvFrame2SDDGeneAuto.Images = gfrmMainForm.icGrilles
        gvFrame2SDDGeneAuto.Name = "gvFrame2SDDGeneAuto"
        gvFrame2SDDGeneAuto.NewItemRowText = "Aucun élément n'est sélectionné"
        ' Turning off quick hiding stops users from dragging a visible column off the header,
        ' which with ShowInCustomizationForm = False on most hidden columns keeps the shown column
        ' set fixed.
        gvFrame2SDDGeneAuto.OptionsCustomization.AllowQuickHideColumns = False
        ' Incremental search lets typing jump to a row whose focused-column text starts with the
        ' typed characters. Hidden columns also turn it off for themselves and cannot take focus,
        ' so the search only runs on visible columns.
        gvFrame2SDDGeneAuto.OptionsBehavior.AllowIncrementalSearch = True
        ' The whole view is non-editable, so cells cannot be changed even on the ICS and
        ' mandate-reference columns, which do not set AllowEdit = False themselves.
        gvFrame2SDDGeneAuto.OptionsBehavior.Editable = False
        gvFrame2SDDGeneAuto.OptionsCustomization.AllowFilter = False
        ' LayoutVersion is compared with the version stored in a saved layout when one is
        ' restored; raising it marks earlier saved layouts as an older version for the
        ' layout-upgrade handling.
        gvFrame2SDDGeneAuto.OptionsLayout.LayoutVersion = "1"
        gvFrame2SDDGeneAuto.OptionsSelection.EnableAppearanceFocusedCell = False
        ' MultiSelect lets the user select several rows at once with Ctrl or Shift, so code
        ' reading the selection has to expect more than one row, or none.
        gvFrame2SDDGeneAuto.OptionsSelection.MultiSelect = True
        ' Hiding the group panel removes drag-to-group from the header area, and hiding the
        ' indicator removes the row-marker column on the left, so the IMAGE column is the leftmost
        ' cell.
        gvFrame2SDDGeneAuto.OptionsView.ShowGroupPanel = False
        gvFrame2SDDGeneAuto.OptionsView.ShowIndicator = False
        gvFrame2SDDGeneAuto.PaintStyleName = "Skin"
        ' The grid starts sorted ascending by the destination-code column. For example, codes B2,
        ' A7 and A10 appear as A10, A2... as text order puts A10 before A7, because the column's
        ' value type is String.
        gvFrame2SDDGeneAuto.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colSDDGeneAutoFrame2GrilleDEST_CODE, DevExpress.Data.ColumnSortOrder.Ascending)})
        gvFrame2SDDGeneAuto.ViewCaption = "Portefeuille"

        ' DD_NUM follows the pattern used for most hidden columns: not visible, not focusable, not
        ' movable, sizable, mergeable or groupable, and left out of the customization form. Its
        ' values stay readable through the view even though the user never sees them.
        colSDDGeneAutoFrame2GrilleDD_NUM.Caption = "DD_NUM"
        colSDDGeneAutoFrame2GrilleDD_NUM.FieldName = "DD_NUM"
        colSDDGeneAutoFrame2GrilleDD_NUM.Name = "colSDDGeneAutoFrame2GrilleDD_NUM"
        colSDDGeneAutoFrame2GrilleDD_NUM.OptionsColumn.AllowEdit = False
        colSDDGeneAutoFrame2GrilleDD_NUM.OptionsColumn.AllowFocus = False
        colSDDGeneAutoFrame2GrilleDD_NUM.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDDGeneAutoFrame2GrilleDD_NUM.OptionsColumn.AllowIncrementalSearch = False
        colSDDGeneAutoFrame2GrilleDD_NUM.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDDGeneAutoFrame2GrilleDD_NUM.OptionsColumn.AllowMove = False
        colSDDGeneAutoFrame2GrilleDD_NUM.OptionsColumn.AllowSize = False
        colSDDGeneAutoFrame2GrilleDD_NUM.OptionsColumn.FixedWidth = True
        colSDDGeneAutoFrame2GrilleDD_NUM.OptionsColumn.ReadOnly = True
        colSDDGeneAutoFrame2GrilleDD_NUM.OptionsColumn.ShowCaption = False
        colSDDGeneAutoFrame2GrilleDD_NUM.OptionsColumn.ShowInCustomizationForm = False
        ' UnboundType marks the column as unbound with Integer values, so the view treats its
        ' cells as numbers for sorting and comparison rather than as text.
        colSDDGeneAutoFrame2GrilleDD_NUM.UnboundType = DevExpress.Data.UnboundColumnType.Integer

        ' The IMAGE column shows its cells through the image-combo editor configured below instead
        ' of as text, and is the first visible column (VisibleIndex 0).
        colSDDGeneAutoFrame2GrilleIMAGE.ColumnEdit = RIICBSDDGeneAutoFrame2Grille_IMAGE
        colSDDGeneAutoFrame2GrilleIMAGE.FieldName = "IMAGE"
        colSDDGeneAutoFrame2GrilleIMAGE.ImageAlignment = System.Drawing.StringAlignment.Center
        ' The header shows image 3 from the main form's grid image list instead of a caption text.
        colSDDGeneAutoFrame2GrilleIMAGE.ImageIndex = 3
        ' MinWidth and Width both equal 50 and resizing is off, so the column always stays exactly
        ' 50 pixels wide.
        colSDDGeneAutoFrame2GrilleIMAGE.MinWidth = 50
        colSDDGeneAutoFrame2GrilleIMAGE.Name = "colSDDGeneAutoFrame2GrilleIMAGE"
        colSDDGeneAutoFrame2GrilleIMAGE.OptionsColumn.AllowEdit = False
        colSDDGeneAutoFrame2GrilleIMAGE.OptionsColumn.AllowSize = False
        ' The String value type matches the item value "0" declared on the editor; a cell holding
        ' the string "0" is the one that maps to an image.
        colSDDGeneAutoFrame2GrilleIMAGE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSDDGeneAutoFrame2GrilleIMAGE.Visible = True
        colSDDGeneAutoFrame2GrilleIMAGE.VisibleIndex = 0
        colSDDGeneAutoFrame2GrilleIMAGE.Width = 50

        ' AutoHeight off keeps the editor from forcing row height to its own preferred size, so
        ' rows keep the view's default height.
        RIICBSDDGeneAutoFrame2Grille_IMAGE.AutoHeight = False
        ' The predefined Combo button is added to the item's Buttons, but ShowDropDown = Never
        ' further down keeps any popup from opening.
        RIICBSDDGeneAutoFrame2Grille_IMAGE.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ' Disabling CycleOnDblClick stops a double-click from stepping the cell to the next item,
        ' which together with ReadOnly keeps the displayed image tied to the row's data.
        RIICBSDDGeneAutoFrame2Grille_IMAGE.CycleOnDblClick = False
        RIICBSDDGeneAutoFrame2Grille_IMAGE.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        ' The only item maps the value "0" to image 4 with an empty description, so such a cell
        ' shows just that glyph, centred by GlyphAlignment; a value matching no item has no image
        ' to show.
        RIICBSDDGeneAutoFrame2Grille_IMAGE.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", "0", 4)})
        ' Large and small image lists both point at the same main-form collection, so the image
        ' index 4 above resolves to the same picture whichever list the editor uses.
        RIICBSDDGeneAutoFrame2Grille_IMAGE.LargeImages = gfrmMainForm.icGrilles
        RIICBSDDGeneAutoFrame2Grille_IMAGE.Name = "RIICBSDDGeneAutoFrame2Grille_IMAGE"
        RIICBSDDGeneAutoFrame2Grille_IMAGE.ReadOnly = True
        ' Never showing the dropdown and dropping the popup shadow makes the editor a pure display
        ' device for the cell value.
        RIICBSDDGeneAutoFrame2Grille_IMAGE.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        RIICBSDDGeneAutoFrame2Grille_IMAGE.ShowPopupShadow = False
        RIICBSDDGeneAutoFrame2Grille_IMAGE.SmallImages = gfrmMainForm.icGrilles
        RIICBSDDGeneAutoFrame2Grille_IMAGE.UseCtrlScroll = False

        ' SOC_NOM is another hidden, non-focusable column; its String value stays readable through
        ' the view for other code.
        colSDDGeneAutoFrame2GrilleSOC_NOM.Caption = "SOC_NOM"
        colSDDGeneAutoFrame2GrilleSOC_NOM.FieldName = "SOC_NOM"
        colSDDGeneAutoFrame2GrilleSOC_NOM.Name = "colSDDGeneAutoFrame2GrilleSOC_NOM"
        colSDDGeneAutoFrame2GrilleSOC_NOM.OptionsColumn.AllowEdit = False
        colSDDGeneAutoFrame2GrilleSOC_NOM.OptionsColumn.AllowFocus = False
        colSDDGeneAutoFrame2GrilleSOC_NOM.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDDGeneAutoFrame2GrilleSOC_NOM.OptionsColumn.AllowIncrementalSearch = False
        colSDDGeneAutoFrame2GrilleSOC_NOM.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDDGeneAutoFrame2GrilleSOC_NOM.OptionsColumn.AllowMove = False
        colSDDGeneAutoFrame2GrilleSOC_NOM.OptionsColumn.AllowSize = False
        colSDDGeneAutoFrame2GrilleSOC_NOM.OptionsColumn.FixedWidth = True
        colSDDGeneAutoFrame2GrilleSOC_NOM.OptionsColumn.ReadOnly = True
        colSDDGeneAutoFrame2GrilleSOC_NOM.OptionsColumn.ShowCaption = False
        colSDDGeneAutoFrame2GrilleSOC_NOM.OptionsColumn.ShowInCustomizationForm = False
        colSDDGeneAutoFrame2GrilleSOC_NOM.UnboundType = DevExpress.Data.UnboundColumnType.String

        ' Text options must be enabled through UseTextOptions for the Near alignment to take
        ' effect; this is also the column used by the initial ascending sort.
        colSDDGeneAutoFrame2GrilleDEST_CODE.AppearanceCell.Options.UseTextOptions = True
        colSDDGeneAutoFrame2GrilleDEST_CODE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        ' Visible at index 1 right after the image column, with width held at least 110.
        colSDDGeneAutoFrame2GrilleDEST_CODE.Caption = "Code destinataire"
        colSDDGeneAutoFrame2GrilleDEST_CODE.FieldName = "DEST_CODE"
        colSDDGeneAutoFrame2GrilleDEST_CODE.MinWidth = 110
        colSDDGeneAutoFrame2GrilleDEST_CODE.Name = "colSDDGeneAutoFrame2GrilleDEST_CODE"
        colSDDGeneAutoFrame2GrilleDEST_CODE.OptionsColumn.AllowEdit = False
        colSDDGeneAutoFrame2GrilleDEST_CODE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSDDGeneAutoFrame2GrilleDEST_CODE.Visible = True
        colSDDGeneAutoFrame2GrilleDEST_CODE.VisibleIndex = 1
        colSDDGeneAutoFrame2GrilleDEST_CODE.Width = 110

        ' Shows the name column at index 2 with a minimum width of 130 pixels; users can still
        ' widen it.
        colSDDGeneAutoFrame2GrilleDD_RS.Caption = "Nom ou raison sociale"
        colSDDGeneAutoFrame2GrilleDD_RS.FieldName = "DD_RS"
        colSDDGeneAutoFrame2GrilleDD_RS.MinWidth = 130
        colSDDGeneAutoFrame2GrilleDD_RS.Name = "colSDDGeneAutoFrame2GrilleDD_RS"
        colSDDGeneAutoFrame2GrilleDD_RS.OptionsColumn.AllowEdit = False
        colSDDGeneAutoFrame2GrilleDD_RS.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSDDGeneAutoFrame2GrilleDD_RS.Visible = True
        colSDDGeneAutoFrame2GrilleDD_RS.VisibleIndex = 2
        colSDDGeneAutoFrame2GrilleDD_RS.Width = 130

        colSDDGeneAutoFrame2GrilleDD_EXECUTION.Caption = "Exécution"
        ' Format "d" is the current culture's short date, so an execution date of 5 March shows as
        ' 05/03/yyyy under a French culture and 3/5/yyyy under US English; the DateTime value type
        ' lets the format apply.
        colSDDGeneAutoFrame2GrilleDD_EXECUTION.DisplayFormat.FormatString = "d"
        colSDDGeneAutoFrame2GrilleDD_EXECUTION.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colSDDGeneAutoFrame2GrilleDD_EXECUTION.FieldName = "DD_EXECUTION"
        colSDDGeneAutoFrame2GrilleDD_EXECUTION.MinWidth = 75
        colSDDGeneAutoFrame2GrilleDD_EXECUTION.Name = "colSDDGeneAutoFrame2GrilleDD_EXECUTION"
        colSDDGeneAutoFrame2GrilleDD_EXECUTION.OptionsColumn.AllowEdit = False
        colSDDGeneAutoFrame2GrilleDD_EXECUTION.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colSDDGeneAutoFrame2GrilleDD_EXECUTION.Visible = True
        colSDDGeneAutoFrame2GrilleDD_EXECUTION.VisibleIndex = 4

        ' Both the cell and the header are right-aligned so the caption lines up with the figures
        ' beneath it.
        colSDDGeneAutoFrame2GrilleDD_MONTANT.AppearanceCell.Options.UseTextOptions = True
        colSDDGeneAutoFrame2GrilleDD_MONTANT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colSDDGeneAutoFrame2GrilleDD_MONTANT.AppearanceHeader.Options.UseTextOptions = True
        colSDDGeneAutoFrame2GrilleDD_MONTANT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colSDDGeneAutoFrame2GrilleDD_MONTANT.Caption = "Montant (EUR)"
        ' Format "n" uses the culture's group separator and its default two decimals, so 1234.5
        ' shows as "1 234,50" in French and "1,234.50" in US English; this needs the Decimal value
        ' type set below.
        colSDDGeneAutoFrame2GrilleDD_MONTANT.DisplayFormat.FormatString = "n"
        colSDDGeneAutoFrame2GrilleDD_MONTANT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colSDDGeneAutoFrame2GrilleDD_MONTANT.FieldName = "DD_MONTANT"
        colSDDGeneAutoFrame2GrilleDD_MONTANT.MinWidth = 100
        colSDDGeneAutoFrame2GrilleDD_MONTANT.Name = "colSDDGeneAutoFrame2GrilleDD_MONTANT"
        colSDDGeneAutoFrame2GrilleDD_MONTANT.OptionsColumn.AllowEdit = False
        colSDDGeneAutoFrame2GrilleDD_MONTANT.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        colSDDGeneAutoFrame2GrilleDD_MONTANT.Visible = True
        ' Index 3 places the amount before the execution date (index 4), although the date column
        ' comes earlier in the Columns array.
        colSDDGeneAutoFrame2GrilleDD_MONTANT.VisibleIndex = 3
        colSDDGeneAutoFrame2GrilleDD_MONTANT.Width = 100

        ' DD_REPERE is shown as the column titled Groupe at index 5 with a 60-pixel width.
        colSDDGeneAutoFrame2GrilleDD_REPERE.Caption = "Groupe"
        colSDDGeneAutoFrame2GrilleDD_REPERE.FieldName = "DD_REPERE"
        colSDDGeneAutoFrame2GrilleDD_REPERE.MinWidth = 60
        colSDDGeneAutoFrame2GrilleDD_REPERE.Name = "colSDDGeneAutoFrame2GrilleDD_REPERE"
        colSDDGeneAutoFrame2GrilleDD_REPERE.OptionsColumn.AllowEdit = False
        colSDDGeneAutoFrame2GrilleDD_REPERE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSDDGeneAutoFrame2GrilleDD_REPERE.Visible = True
        colSDDGeneAutoFrame2GrilleDD_REPERE.VisibleIndex = 5
        colSDDGeneAutoFrame2GrilleDD_REPERE.Width = 60

        ' DD_AGENCE is hidden with the same option set as DD_NUM, including fixed width and
        ' read-only.
        colSDDGeneAutoFrame2GrilleDD_AGENCE.Caption = "DD_AGENCE"
        colSDDGeneAutoFrame2GrilleDD_AGENCE.FieldName = "DD_AGENCE"
        colSDDGeneAutoFrame2GrilleDD_AGENCE.Name = "colSDDGeneAutoFrame2GrilleDD_AGENCE"
        colSDDGeneAutoFrame2GrilleDD_AGENCE.OptionsColumn.AllowEdit = False
        colSDDGeneAutoFrame2GrilleDD_AGENCE.OptionsColumn.AllowFocus = False
        colSDDGeneAutoFrame2GrilleDD_AGENCE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDDGeneAutoFrame2GrilleDD_AGENCE.OptionsColumn.AllowIncrementalSearch = False
        colSDDGeneAutoFrame2GrilleDD_AGENCE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDDGeneAutoFrame2GrilleDD_AGENCE.OptionsColumn.AllowMove = False
        colSDDGeneAutoFrame2GrilleDD_AGENCE.OptionsColumn.AllowSize = False
        colSDDGeneAutoFrame2GrilleDD_AGENCE.OptionsColumn.FixedWidth = True
        colSDDGeneAutoFrame2GrilleDD_AGENCE.OptionsColumn.ReadOnly = True
        colSDDGeneAutoFrame2GrilleDD_AGENCE.OptionsColumn.ShowCaption = False
        colSDDGeneAutoFrame2GrilleDD_AGENCE.OptionsColumn.ShowInCustomizationForm = False
        colSDDGeneAutoFrame2GrilleDD_AGENCE.UnboundType = DevExpress.Data.UnboundColumnType.String

        ' DD_IBAN_FORMAT stays hidden while the visible IBAN column next shows DD_IBAN, so the two
        ' values can be read separately from a row.
        colSDDGeneAutoFrame2GrilleDD_IBAN_FORMAT.Caption = "DD_IBAN_FORMAT"
        colSDDGeneAutoFrame2GrilleDD_IBAN_FORMAT.FieldName = "DD_IBAN_FORMAT"
        colSDDGeneAutoFrame2GrilleDD_IBAN_FORMAT.Name = "colSDDGeneAutoFrame2GrilleDD_IBAN_FORMAT"
        colSDDGeneAutoFrame2GrilleDD_IBAN_FORMAT.OptionsColumn.AllowEdit = False
        colSDDGeneAutoFrame2GrilleDD_IBAN_FORMAT.OptionsColumn.AllowFocus = False
        colSDDGeneAutoFrame2GrilleDD_IBAN_FORMAT.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDDGeneAutoFrame2GrilleDD_IBAN_FORMAT.OptionsColumn.AllowIncrementalSearch = False
        colSDDGeneAutoFrame2GrilleDD_IBAN_FORMAT.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDDGeneAutoFrame2GrilleDD_IBAN_FORMAT.OptionsColumn.AllowMove = False
        colSDDGeneAutoFrame2GrilleDD_IBAN_FORMAT.OptionsColumn.AllowSize = False
        colSDDGeneAutoFrame2GrilleDD_IBAN_FORMAT.OptionsColumn.FixedWidth = True
        colSDDGeneAutoFrame2GrilleDD_IBAN_FORMAT.OptionsColumn.ReadOnly = True
        colSDDGeneAutoFrame2GrilleDD_IBAN_FORMAT.OptionsColumn.ShowCaption = False
        colSDDGeneAutoFrame2GrilleDD_IBAN_FORMAT.OptionsColumn.ShowInCustomizationForm = False
        colSDDGeneAutoFrame2GrilleDD_IBAN_FORMAT.UnboundType = DevExpress.Data.UnboundColumnType.String

        ' The IBAN column is visible at index 7 and starts at 151 pixels but may shrink to 50.
        colSDDGeneAutoFrame2GrilleDD_IBAN.Caption = "IBAN"
        colSDDGeneAutoFrame2GrilleDD_IBAN.FieldName = "DD_IBAN"
        colSDDGeneAutoFrame2GrilleDD_IBAN.MinWidth = 50
        colSDDGeneAutoFrame2GrilleDD_IBAN.Name = "colSDDGeneAutoFrame2GrilleDD_IBAN"
        colSDDGeneAutoFrame2GrilleDD_IBAN.OptionsColumn.AllowEdit = False
        colSDDGeneAutoFrame2GrilleDD_IBAN.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSDDGeneAutoFrame2GrilleDD_IBAN.Visible = True
        colSDDGeneAutoFrame2GrilleDD_IBAN.VisibleIndex = 7
        colSDDGeneAutoFrame2GrilleDD_IBAN.Width = 151

        ' ID_DEST sets only caption, field name and Integer type, so unlike the other hidden
        ' columns it is not excluded from the customization form.
        colSDDGeneAutoFrame2GrilleID_DEST.Caption = "ID_DEST"
        colSDDGeneAutoFrame2GrilleID_DEST.FieldName = "ID_DEST"
        colSDDGeneAutoFrame2GrilleID_DEST.Name = "colSDDGeneAutoFrame2GrilleID_DEST"
        colSDDGeneAutoFrame2GrilleID_DEST.UnboundType = DevExpress.Data.UnboundColumnType.Integer

        ' DD_AD1 and DD_AD2 are hidden String columns with the full read-only, non-focusable
        ' option set.
        colSDDGeneAutoFrame2GrilleDD_AD1.Caption = "DD_AD1"
        colSDDGeneAutoFrame2GrilleDD_AD1.FieldName = "DD_AD1"
        colSDDGeneAutoFrame2GrilleDD_AD1.Name = "colSDDGeneAutoFrame2GrilleDD_AD1"
        colSDDGeneAutoFrame2GrilleDD_AD1.OptionsColumn.AllowEdit = False
        colSDDGeneAutoFrame2GrilleDD_AD1.OptionsColumn.AllowFocus = False
        colSDDGeneAutoFrame2GrilleDD_AD1.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDDGeneAutoFrame2GrilleDD_AD1.OptionsColumn.AllowIncrementalSearch = False
        colSDDGeneAutoFrame2GrilleDD_AD1.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDDGeneAutoFrame2GrilleDD_AD1.OptionsColumn.AllowMove = False
        colSDDGeneAutoFrame2GrilleDD_AD1.OptionsColumn.AllowSize = False
        colSDDGeneAutoFrame2GrilleDD_AD1.OptionsColumn.FixedWidth = True
        colSDDGeneAutoFrame2GrilleDD_AD1.OptionsColumn.ReadOnly = True
        colSDDGeneAutoFrame2GrilleDD_AD1.OptionsColumn.ShowCaption = False
        colSDDGeneAutoFrame2GrilleDD_AD1.OptionsColumn.ShowInCustomizationForm = False
        colSDDGeneAutoFrame2GrilleDD_AD1.UnboundType = DevExpress.Data.UnboundColumnType.String

        colSDDGeneAutoFrame2GrilleDD_AD2.Caption = "DD_AD2"
        colSDDGeneAutoFrame2GrilleDD_AD2.FieldName = "DD_AD2"
        colSDDGeneAutoFrame2GrilleDD_AD2.Name = "colSDDGeneAutoFrame2GrilleDD_AD2"
        colSDDGeneAutoFrame2GrilleDD_AD2.OptionsColumn.AllowEdit = False
        colSDDGeneAutoFrame2GrilleDD_AD2.OptionsColumn.AllowFocus = False
        colSDDGeneAutoFrame2GrilleDD_AD2.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDDGeneAutoFrame2GrilleDD_AD2.OptionsColumn.AllowIncrementalSearch = False
        colSDDGeneAutoFrame2GrilleDD_AD2.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDDGeneAutoFrame2GrilleDD_AD2.OptionsColumn.AllowMove = False
        colSDDGeneAutoFrame2GrilleDD_AD2.OptionsColumn.AllowSize = False
        colSDDGeneAutoFrame2GrilleDD_AD2.OptionsColumn.FixedWidth = True
        colSDDGeneAutoFrame2GrilleDD_AD2.OptionsColumn.ReadOnly = True
        colSDDGeneAutoFrame2GrilleDD_AD2.OptionsColumn.ShowCaption = False
        colSDDGeneAutoFrame2GrilleDD_AD2.OptionsColumn.ShowInCustomizationForm = False
        colSDDGeneAutoFrame2GrilleDD_AD2.UnboundType = DevExpress.Data.UnboundColumnType.String

        ' SOC_CODE, DOD_CODE, DD_DEST_MAIL, DD_TEL and ID_BANQUE omit FixedWidth and ReadOnly,
        ' which has no visible effect since they are hidden and the view forbids editing.
        colSDDGeneAutoFrame2GrilleSOC_CODE.Caption = "SOC_CODE"
        colSDDGeneAutoFrame2GrilleSOC_CODE.FieldName = "SOC_CODE"
        colSDDGeneAutoFrame2GrilleSOC_CODE.Name = "colSDDGeneAutoFrame2GrilleSOC_CODE"
        colSDDGeneAutoFrame2GrilleSOC_CODE.OptionsColumn.AllowEdit = False
        colSDDGeneAutoFrame2GrilleSOC_CODE.OptionsColumn.AllowFocus = False
        colSDDGeneAutoFrame2GrilleSOC_CODE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDDGeneAutoFrame2GrilleSOC_CODE.OptionsColumn.AllowIncrementalSearch = False
        colSDDGeneAutoFrame2GrilleSOC_CODE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDDGeneAutoFrame2GrilleSOC_CODE.OptionsColumn.AllowMove = False
        colSDDGeneAutoFrame2GrilleSOC_CODE.OptionsColumn.AllowSize = False
        colSDDGeneAutoFrame2GrilleSOC_CODE.OptionsColumn.ShowCaption = False
        colSDDGeneAutoFrame2GrilleSOC_CODE.OptionsColumn.ShowInCustomizationForm = False
        colSDDGeneAutoFrame2GrilleSOC_CODE.UnboundType = DevExpress.Data.UnboundColumnType.Integer

        colSDDGeneAutoFrame2GrilleDOD_CODE.Caption = "DOD_CODE"
        colSDDGeneAutoFrame2GrilleDOD_CODE.FieldName = "DOD_CODE"
        colSDDGeneAutoFrame2GrilleDOD_CODE.Name = "colSDDGeneAutoFrame2GrilleDOD_CODE"
        colSDDGeneAutoFrame2GrilleDOD_CODE.OptionsColumn.AllowEdit = False
        colSDDGeneAutoFrame2GrilleDOD_CODE.OptionsColumn.AllowFocus = False
        colSDDGeneAutoFrame2GrilleDOD_CODE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDDGeneAutoFrame2GrilleDOD_CODE.OptionsColumn.AllowIncrementalSearch = False
        colSDDGeneAutoFrame2GrilleDOD_CODE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDDGeneAutoFrame2GrilleDOD_CODE.OptionsColumn.AllowMove = False
        colSDDGeneAutoFrame2GrilleDOD_CODE.OptionsColumn.AllowSize = False
        colSDDGeneAutoFrame2GrilleDOD_CODE.OptionsColumn.ShowCaption = False
        colSDDGeneAutoFrame2GrilleDOD_CODE.OptionsColumn.ShowInCustomizationForm = False
        colSDDGeneAutoFrame2GrilleDOD_CODE.UnboundType = DevExpress.Data.UnboundColumnType.Integer

        colSDDGeneAutoFrame2GrilleDD_DEST_MAIL.Caption = "DD_DEST_MAIL"
        colSDDGeneAutoFrame2GrilleDD_DEST_MAIL.FieldName = "DD_DEST_MAIL"
        colSDDGeneAutoFrame2GrilleDD_DEST_MAIL.Name = "colSDDGeneAutoFrame2GrilleDD_DEST_MAIL"
        colSDDGeneAutoFrame2GrilleDD_DEST_MAIL.OptionsColumn.AllowEdit = False
        colSDDGeneAutoFrame2GrilleDD_DEST_MAIL.OptionsColumn.AllowFocus = False
        colSDDGeneAutoFrame2GrilleDD_DEST_MAIL.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDDGeneAutoFrame2GrilleDD_DEST_MAIL.OptionsColumn.AllowIncrementalSearch = False
        colSDDGeneAutoFrame2GrilleDD_DEST_MAIL.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDDGeneAutoFrame2GrilleDD_DEST_MAIL.OptionsColumn.AllowMove = False
        colSDDGeneAutoFrame2GrilleDD_DEST_MAIL.OptionsColumn.AllowSize = False
        colSDDGeneAutoFrame2GrilleDD_DEST_MAIL.OptionsColumn.ShowCaption = False
        colSDDGeneAutoFrame2GrilleDD_DEST_MAIL.OptionsColumn.ShowInCustomizationForm = False
        colSDDGeneAutoFrame2GrilleDD_DEST_MAIL.UnboundType = DevExpress.Data.UnboundColumnType.String

        ' DD_DEST_REF is hidden, whereas the Référence column shown at index 8 takes its values
        ' from DD_REF_ID.
        colSDDGeneAutoFrame2GrilleDD_DEST_REF.Caption = "DD_DEST_REF"
        colSDDGeneAutoFrame2GrilleDD_DEST_REF.FieldName = "DD_DEST_REF"
        colSDDGeneAutoFrame2GrilleDD_DEST_REF.Name = "colSDDGeneAutoFrame2GrilleDD_DEST_REF"
        colSDDGeneAutoFrame2GrilleDD_DEST_REF.OptionsColumn.AllowEdit = False
        colSDDGeneAutoFrame2GrilleDD_DEST_REF.OptionsColumn.AllowFocus = False
        colSDDGeneAutoFrame2GrilleDD_DEST_REF.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDDGeneAutoFrame2GrilleDD_DEST_REF.OptionsColumn.AllowIncrementalSearch = False
        colSDDGeneAutoFrame2GrilleDD_DEST_REF.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDDGeneAutoFrame2GrilleDD_DEST_REF.OptionsColumn.AllowMove = False
        colSDDGeneAutoFrame2GrilleDD_DEST_REF.OptionsColumn.AllowSize = False
        colSDDGeneAutoFrame2GrilleDD_DEST_REF.OptionsColumn.FixedWidth = True
        colSDDGeneAutoFrame2GrilleDD_DEST_REF.OptionsColumn.ReadOnly = True
        colSDDGeneAutoFrame2GrilleDD_DEST_REF.OptionsColumn.ShowCaption = False
        colSDDGeneAutoFrame2GrilleDD_DEST_REF.OptionsColumn.ShowInCustomizationForm = False
        colSDDGeneAutoFrame2GrilleDD_DEST_REF.UnboundType = DevExpress.Data.UnboundColumnType.String

        ' Visible at index 8, starting at 144 pixels with a 75-pixel minimum.
        colSDDGeneAutoFrame2GrilleDD_REF_ID.Caption = "Référence"
        colSDDGeneAutoFrame2GrilleDD_REF_ID.FieldName = "DD_REF_ID"
        colSDDGeneAutoFrame2GrilleDD_REF_ID.MinWidth = 75
        colSDDGeneAutoFrame2GrilleDD_REF_ID.Name = "colSDDGeneAutoFrame2GrilleDD_REF_ID"
        colSDDGeneAutoFrame2GrilleDD_REF_ID.OptionsColumn.AllowEdit = False
        colSDDGeneAutoFrame2GrilleDD_REF_ID.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSDDGeneAutoFrame2GrilleDD_REF_ID.Visible = True
        colSDDGeneAutoFrame2GrilleDD_REF_ID.VisibleIndex = 8
        colSDDGeneAutoFrame2GrilleDD_REF_ID.Width = 144

        colSDDGeneAutoFrame2GrilleDD_TEL.Caption = "DD_TEL"
        colSDDGeneAutoFrame2GrilleDD_TEL.FieldName = "DD_TEL"
        colSDDGeneAutoFrame2GrilleDD_TEL.Name = "colSDDGeneAutoFrame2GrilleDD_TEL"
        colSDDGeneAutoFrame2GrilleDD_TEL.OptionsColumn.AllowEdit = False
        colSDDGeneAutoFrame2GrilleDD_TEL.OptionsColumn.AllowFocus = False
        colSDDGeneAutoFrame2GrilleDD_TEL.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDDGeneAutoFrame2GrilleDD_TEL.OptionsColumn.AllowIncrementalSearch = False
        colSDDGeneAutoFrame2GrilleDD_TEL.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDDGeneAutoFrame2GrilleDD_TEL.OptionsColumn.AllowMove = False
        colSDDGeneAutoFrame2GrilleDD_TEL.OptionsColumn.AllowSize = False
        colSDDGeneAutoFrame2GrilleDD_TEL.OptionsColumn.ShowCaption = False
        colSDDGeneAutoFrame2GrilleDD_TEL.OptionsColumn.ShowInCustomizationForm = False
        colSDDGeneAutoFrame2GrilleDD_TEL.UnboundType = DevExpress.Data.UnboundColumnType.String

        ' DD_BQE_NOM is the only column whose hiding is spelled out through Visible = False and
        ' VisibleIndex = -1; since it keeps ShowInCustomizationForm at its default, it can be
        ' listed in the customization form if that form is opened.
        colSDDGeneAutoFrame2GrilleDD_BQE_NOM.Caption = "Banque"
        colSDDGeneAutoFrame2GrilleDD_BQE_NOM.FieldName = "DD_BQE_NOM"
        colSDDGeneAutoFrame2GrilleDD_BQE_NOM.MinWidth = 65
        colSDDGeneAutoFrame2GrilleDD_BQE_NOM.Name = "colSDDGeneAutoFrame2GrilleDD_BQE_NOM"
        colSDDGeneAutoFrame2GrilleDD_BQE_NOM.OptionsColumn.AllowEdit = False
        colSDDGeneAutoFrame2GrilleDD_BQE_NOM.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSDDGeneAutoFrame2GrilleDD_BQE_NOM.Visible = False
        colSDDGeneAutoFrame2GrilleDD_BQE_NOM.VisibleIndex = -1
        colSDDGeneAutoFrame2GrilleDD_BQE_NOM.Width = 65

        ' DD_DEST_CODEPAYS is hidden with the full read-only option set, like DD_BQE_CODEPAYS and
        ' DD_CODEPAYS_BDF below.
        colSDDGeneAutoFrame2GrilleDD_DEST_CODEPAYS.Caption = "DD_DEST_CODEPAYS"
        colSDDGeneAutoFrame2GrilleDD_DEST_CODEPAYS.FieldName = "DD_DEST_CODEPAYS"
        colSDDGeneAutoFrame2GrilleDD_DEST_CODEPAYS.Name = "colSDDGeneAutoFrame2GrilleDD_DEST_CODEPAYS"
        colSDDGeneAutoFrame2GrilleDD_DEST_CODEPAYS.OptionsColumn.AllowEdit = False
        colSDDGeneAutoFrame2GrilleDD_DEST_CODEPAYS.OptionsColumn.AllowFocus = False
        colSDDGeneAutoFrame2GrilleDD_DEST_CODEPAYS.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDDGeneAutoFrame2GrilleDD_DEST_CODEPAYS.OptionsColumn.AllowIncrementalSearch = False
        colSDDGeneAutoFrame2GrilleDD_DEST_CODEPAYS.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDDGeneAutoFrame2GrilleDD_DEST_CODEPAYS.OptionsColumn.AllowMove = False
        colSDDGeneAutoFrame2GrilleDD_DEST_CODEPAYS.OptionsColumn.AllowSize = False
        colSDDGeneAutoFrame2GrilleDD_DEST_CODEPAYS.OptionsColumn.FixedWidth = True
        colSDDGeneAutoFrame2GrilleDD_DEST_CODEPAYS.OptionsColumn.ReadOnly = True
        colSDDGeneAutoFrame2GrilleDD_DEST_CODEPAYS.OptionsColumn.ShowCaption = False
        colSDDGeneAutoFrame2GrilleDD_DEST_CODEPAYS.OptionsColumn.ShowInCustomizationForm = False
        colSDDGeneAutoFrame2GrilleDD_DEST_CODEPAYS.UnboundType = DevExpress.Data.UnboundColumnType.String

        ' The Motif column is visible at index 6 and can be focused for incremental search, but
        ' cannot be grouped or merged and is read-only.
        colSDDGeneAutoFrame2GrilleDD_RI.Caption = "Motif"
        colSDDGeneAutoFrame2GrilleDD_RI.FieldName = "DD_RI"
        colSDDGeneAutoFrame2GrilleDD_RI.Name = "colSDDGeneAutoFrame2GrilleDD_RI"
        colSDDGeneAutoFrame2GrilleDD_RI.OptionsColumn.AllowEdit = False
        colSDDGeneAutoFrame2GrilleDD_RI.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDDGeneAutoFrame2GrilleDD_RI.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDDGeneAutoFrame2GrilleDD_RI.OptionsColumn.ReadOnly = True
        colSDDGeneAutoFrame2GrilleDD_RI.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSDDGeneAutoFrame2GrilleDD_RI.Visible = True
        colSDDGeneAutoFrame2GrilleDD_RI.VisibleIndex = 6
        colSDDGeneAutoFrame2GrilleDD_RI.Width = 117

        ' DD_BQE_BIC is kept hidden; with the IBAN and bank columns it leaves the bank details of
        ' each row available to code reading the view.
        colSDDGeneAutoFrame2GrilleDD_BQE_BIC.Caption = "DD_BQE_BIC"
        colSDDGeneAutoFrame2GrilleDD_BQE_BIC.FieldName = "DD_BQE_BIC"
        colSDDGeneAutoFrame2GrilleDD_BQE_BIC.Name = "colSDDGeneAutoFrame2GrilleDD_BQE_BIC"
        colSDDGeneAutoFrame2GrilleDD_BQE_BIC.OptionsColumn.AllowEdit = False
        colSDDGeneAutoFrame2GrilleDD_BQE_BIC.OptionsColumn.AllowFocus = False
        colSDDGeneAutoFrame2GrilleDD_BQE_BIC.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDDGeneAutoFrame2GrilleDD_BQE_BIC.OptionsColumn.AllowIncrementalSearch = False
        colSDDGeneAutoFrame2GrilleDD_BQE_BIC.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDDGeneAutoFrame2GrilleDD_BQE_BIC.OptionsColumn.AllowMove = False
        colSDDGeneAutoFrame2GrilleDD_BQE_BIC.OptionsColumn.AllowSize = False
        colSDDGeneAutoFrame2GrilleDD_BQE_BIC.OptionsColumn.FixedWidth = True
        colSDDGeneAutoFrame2GrilleDD_BQE_BIC.OptionsColumn.ReadOnly = True
        colSDDGeneAutoFrame2GrilleDD_BQE_BIC.OptionsColumn.ShowCaption = False
        colSDDGeneAutoFrame2GrilleDD_BQE_BIC.OptionsColumn.ShowInCustomizationForm = False
        colSDDGeneAutoFrame2GrilleDD_BQE_BIC.UnboundType = DevExpress.Data.UnboundColumnType.String

        colSDDGeneAutoFrame2GrilleDD_BQE_CODEPAYS.Caption = "DD_BQE_CODEPAYS"
        colSDDGeneAutoFrame2GrilleDD_BQE_CODEPAYS.FieldName = "DD_BQE_CODEPAYS"
        colSDDGeneAutoFrame2GrilleDD_BQE_CODEPAYS.Name = "colSDDGeneAutoFrame2GrilleDD_BQE_CODEPAYS"
        colSDDGeneAutoFrame2GrilleDD_BQE_CODEPAYS.OptionsColumn.AllowEdit = False
        colSDDGeneAutoFrame2GrilleDD_BQE_CODEPAYS.OptionsColumn.AllowFocus = False
        colSDDGeneAutoFrame2GrilleDD_BQE_CODEPAYS.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDDGeneAutoFrame2GrilleDD_BQE_CODEPAYS.OptionsColumn.AllowIncrementalSearch = False
        colSDDGeneAutoFrame2GrilleDD_BQE_CODEPAYS.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDDGeneAutoFrame2GrilleDD_BQE_CODEPAYS.OptionsColumn.AllowMove = False
        colSDDGeneAutoFrame2GrilleDD_BQE_CODEPAYS.OptionsColumn.AllowSize = False
        colSDDGeneAutoFrame2GrilleDD_BQE_CODEPAYS.OptionsColumn.FixedWidth = True
        colSDDGeneAutoFrame2GrilleDD_BQE_CODEPAYS.OptionsColumn.ReadOnly = True
        colSDDGeneAutoFrame2GrilleDD_BQE_CODEPAYS.OptionsColumn.ShowCaption = False
        colSDDGeneAutoFrame2GrilleDD_BQE_CODEPAYS.OptionsColumn.ShowInCustomizationForm = False
        colSDDGeneAutoFrame2GrilleDD_BQE_CODEPAYS.UnboundType = DevExpress.Data.UnboundColumnType.String

        ' ID_BANQUE holds an Integer value and is hidden and non-focusable like the other
        ' identifier columns.
        colSDDGeneAutoFrame2GrilleID_BANQUE.Caption = "ID_BANQUE"
        colSDDGeneAutoFrame2GrilleID_BANQUE.FieldName = "ID_BANQUE"
        colSDDGeneAutoFrame2GrilleID_BANQUE.Name = "colSDDGeneAutoFrame2GrilleID_BANQUE"
        colSDDGeneAutoFrame2GrilleID_BANQUE.OptionsColumn.AllowEdit = False
        colSDDGeneAutoFrame2GrilleID_BANQUE.OptionsColumn.AllowFocus = False
        colSDDGeneAutoFrame2GrilleID_BANQUE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDDGeneAutoFrame2GrilleID_BANQUE.OptionsColumn.AllowIncrementalSearch = False
        colSDDGeneAutoFrame2GrilleID_BANQUE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDDGeneAutoFrame2GrilleID_BANQUE.OptionsColumn.AllowMove = False
        colSDDGeneAutoFrame2GrilleID_BANQUE.OptionsColumn.AllowSize = False
        colSDDGeneAutoFrame2GrilleID_BANQUE.OptionsColumn.ShowCaption = False
        colSDDGeneAutoFrame2GrilleID_BANQUE.OptionsColumn.ShowInCustomizationForm = False
        colSDDGeneAutoFrame2GrilleID_BANQUE.UnboundType = DevExpress.Data.UnboundColumnType.Integer

        ' DD_ECO is a hidden String column configured exactly like DD_AGENCE.
        colSDDGeneAutoFrame2GrilleDD_ECO.Caption = "DD_ECO"
        colSDDGeneAutoFrame2GrilleDD_ECO.FieldName = "DD_ECO"
        colSDDGeneAutoFrame2GrilleDD_ECO.Name = "colSDDGeneAutoFrame2GrilleDD_ECO"
        colSDDGeneAutoFrame2GrilleDD_ECO.OptionsColumn.AllowEdit = False
        colSDDGeneAutoFrame2GrilleDD_ECO.OptionsColumn.AllowFocus = False
        colSDDGeneAutoFrame2GrilleDD_ECO.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDDGeneAutoFrame2GrilleDD_ECO.OptionsColumn.AllowIncrementalSearch = False
        colSDDGeneAutoFrame2GrilleDD_ECO.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDDGeneAutoFrame2GrilleDD_ECO.OptionsColumn.AllowMove = False
        colSDDGeneAutoFrame2GrilleDD_ECO.OptionsColumn.AllowSize = False
        colSDDGeneAutoFrame2GrilleDD_ECO.OptionsColumn.FixedWidth = True
        colSDDGeneAutoFrame2GrilleDD_ECO.OptionsColumn.ReadOnly = True
        colSDDGeneAutoFrame2GrilleDD_ECO.OptionsColumn.ShowCaption = False
        colSDDGeneAutoFrame2GrilleDD_ECO.OptionsColumn.ShowInCustomizationForm = False
        colSDDGeneAutoFrame2GrilleDD_ECO.UnboundType = DevExpress.Data.UnboundColumnType.String

        colSDDGeneAutoFrame2GrilleDD_CODEPAYS_BDF.Caption = "DD_CODEPAYS_BDF"
        colSDDGeneAutoFrame2GrilleDD_CODEPAYS_BDF.FieldName = "DD_CODEPAYS_BDF"
        colSDDGeneAutoFrame2GrilleDD_CODEPAYS_BDF.Name = "colSDDGeneAutoFrame2GrilleDD_CODEPAYS_BDF"
        colSDDGeneAutoFrame2GrilleDD_CODEPAYS_BDF.OptionsColumn.AllowEdit = False
        colSDDGeneAutoFrame2GrilleDD_CODEPAYS_BDF.OptionsColumn.AllowFocus = False
        colSDDGeneAutoFrame2GrilleDD_CODEPAYS_BDF.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDDGeneAutoFrame2GrilleDD_CODEPAYS_BDF.OptionsColumn.AllowIncrementalSearch = False
        colSDDGeneAutoFrame2GrilleDD_CODEPAYS_BDF.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDDGeneAutoFrame2GrilleDD_CODEPAYS_BDF.OptionsColumn.AllowMove = False
        colSDDGeneAutoFrame2GrilleDD_CODEPAYS_BDF.OptionsColumn.AllowSize = False
        colSDDGeneAutoFrame2GrilleDD_CODEPAYS_BDF.OptionsColumn.FixedWidth = True
        colSDDGeneAutoFrame2GrilleDD_CODEPAYS_BDF.OptionsColumn.ReadOnly = True
        colSDDGeneAutoFrame2GrilleDD_CODEPAYS_BDF.OptionsColumn.ShowCaption = False
        colSDDGeneAutoFrame2GrilleDD_CODEPAYS_BDF.OptionsColumn.ShowInCustomizationForm = False
        colSDDGeneAutoFrame2GrilleDD_CODEPAYS_BDF.UnboundType = DevExpress.Data.UnboundColumnType.String

        ' Leaving UnboundType at its default makes this a bound column that reads the MANDAT_ICS
        ' field of the data source directly; it is visible at index 9.
        colSDDGeneAutoFrame2GrilleMANDAT_ICS.Caption = "ICS"
        colSDDGeneAutoFrame2GrilleMANDAT_ICS.FieldName = "MANDAT_ICS"
        colSDDGeneAutoFrame2GrilleMANDAT_ICS.Name = "colSDDGeneAutoFrame2GrilleMANDAT_ICS"
        colSDDGeneAutoFrame2GrilleMANDAT_ICS.Visible = True
        colSDDGeneAutoFrame2GrilleMANDAT_ICS.VisibleIndex = 9
        colSDDGeneAutoFrame2GrilleMANDAT_ICS.Width = 157

        colSDDGeneAutoFrame2GrilleMANDAT_REF.Caption = "Référence Mandat"
        ' The FieldName is DD_MANDAT_REF even though the column object is named MANDAT_REF, so the
        ' data source must expose DD_MANDAT_REF for this visible column (index 10) to show values.
        colSDDGeneAutoFrame2GrilleMANDAT_REF.FieldName = "DD_MANDAT_REF"
        colSDDGeneAutoFrame2GrilleMANDAT_REF.Name = "colSDDGeneAutoFrame2GrilleMANDAT_REF"
        colSDDGeneAutoFrame2GrilleMANDAT_REF.Visible = True
        colSDDGeneAutoFrame2GrilleMANDAT_REF.VisibleIndex = 10
        colSDDGeneAutoFrame2GrilleMANDAT_REF.Width = 157

        ' Adding the grid to the panel while its layout is suspended lets Dock Fill take effect in
        ' one pass when layout resumes.
        General.gfrmMainForm.kpFrame2_SDD5.Controls.Add(gcFrame2SDDGeneAuto)
        ' EndInit runs after the grid has joined the panel and every property is set, so the
        ' control, view and editor apply their deferred settings together.
        CType(gcFrame2SDDGeneAuto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame2SDDGeneAuto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RIICBSDDGeneAutoFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) lays the panel out at once, sizing the docked grid to fill it before
        ' the panel is next shown.
        General.gfrmMainForm.kpFrame2_SDD5.ResumeLayout(True)

    End Sub
    '-----------------------------------------------------------------------------
    '   FIN DATAGRID PRELEVEMENT GENERATION AUTO
    '-----------------------------------------------------------------------------
End Module
