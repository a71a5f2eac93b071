' Builds a DevExpress grid by hand, written in the style of designer-generated code, and docks it
' into the main form's kpFrame2_31 panel. The grid has one GridView, 32 columns and one
' image-combo cell editor. The method first creates every object and stores it in a module-level
' field. It then configures them between BeginInit/EndInit and SuspendLayout/ResumeLayout, so
' nothing initialises or lays out until the whole grid is assembled. Eight columns are shown:
' status icon, beneficiary code, name, euro amount, execution date, bank, reference and group. The
' other 24 are hidden, non-focusable fields. The view is read-only, sorted by execution date and
' allows multi-row selection. The method sets no data source.
Partial Module DataGrid1

    ''' <summary>
    ''' Builds and attaches the pending-transfer grid in one pass, and takes no arguments. It needs
    ''' General.gfrmMainForm to exist already, because it reads that form's kpFrame2_31 panel,
    ''' cmsGCFrame2 menu and icGrilles image collection. A null form would throw on the first of
    ''' these reads. Each call creates fresh objects and adds another grid to the panel without
    ''' removing an earlier one, so a caller that wants a single grid there must call it only once.
    ''' </summary>
    Public Sub CreerGrilleVIREUR_VIREMENT_EN_ATTENTE()
        ' The control, the view and every column are assigned to module-level fields rather than
        ' locals. Other code in the module can therefore reach them by name after this method
        ' returns. A second call overwrites these references with the new instances.
        gcFrame2VirEuroEnAttente = New DevExpress.XtraGrid.GridControl()
        gvFrame2VirEuroEnAttente = New DevExpress.XtraGrid.Views.Grid.GridView()
        colVirEuroEnAttenteFrame2GrilleVIR_NUM = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEuroEnAttenteFrame2GrilleIMAGE = New DevExpress.XtraGrid.Columns.GridColumn()
        ' The image combo is a repository item, not a control. It is shared through the grid's
        ' RepositoryItems collection and attached to a column through ColumnEdit, so one instance
        ' can serve every cell of the icon column.
        RIICBVirEuroEnAttenteFrame2Grille_IMAGE = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        colVirEuroEnAttenteFrame2GrilleBENEF_CODE = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEuroEnAttenteFrame2GrilleVIR_RS = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEuroEnAttenteFrame2GrilleVIR_MONTANT = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEuroEnAttenteFrame2GrilleVIR_EXECUTION = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_NOM = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEuroEnAttenteFrame2GrilleVIR_REF_OPE = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEuroEnAttenteFrame2GrilleVIR_AGENCE = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEuroEnAttenteFrame2GrilleVIR_IBAN = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEuroEnAttenteFrame2GrilleVIR_BENEF_CODEPAYS = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEuroEnAttenteFrame2GrilleVIR_IDNAT = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEuroEnAttenteFrame2GrilleVIR_CODEPAYS_BDF = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEuroEnAttenteFrame2GrilleVIR_ECO = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEuroEnAttenteFrame2GrilleVIR_FRAIS = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEuroEnAttenteFrame2GrilleVIR_MODE_REG = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEuroEnAttenteFrame2GrilleVIR_MOTIF1 = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEuroEnAttenteFrame2GrilleVIR_MOTIF2 = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEuroEnAttenteFrame2GrilleVIR_MOTIF3 = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEuroEnAttenteFrame2GrilleVIR_MOTIF4 = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_AD1 = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_AD2 = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_AD3 = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_BIC = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_CODEPAYS = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEuroEnAttenteFrame2GrilleVIR_AD1 = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEuroEnAttenteFrame2GrilleVIR_AD2 = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEuroEnAttenteFrame2GrilleVIR_AD3 = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEuroEnAttenteFrame2GrilleVIR_IBAN_FORMAT = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEuroEnAttenteFrame2GrilleVIR_MODE_REG_TEXT = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEuroEnAttenteFrame2GrilleVIR_FRAIS_TEXT = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEuroEnAttenteFrame2GrilleVIR_REPERE = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(gcFrame2VirEuroEnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2VirEuroEnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RIICBVirEuroEnAttenteFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Suspending the host panel's layout defers docking and sizing until ResumeLayout at the
        ' end. Without it, the panel could recalculate layout while the grid is only half
        ' configured.
        General.gfrmMainForm.kpFrame2_31.SuspendLayout()
        '
        'gcFrame2VirEuroEnAttente
        '
        gcFrame2VirEuroEnAttente.ContextMenuStrip = General.gfrmMainForm.cmsGCFrame2
        ' With Dock set to Fill, the panel decides the grid's bounds once layout resumes. The
        ' Location and Size values below therefore only hold until the first layout pass. The grid
        ' then takes the panel's whole client area.
        gcFrame2VirEuroEnAttente.Dock = System.Windows.Forms.DockStyle.Fill
        gcFrame2VirEuroEnAttente.Location = New System.Drawing.Point(0, 0)
        gcFrame2VirEuroEnAttente.MainView = gvFrame2VirEuroEnAttente
        gcFrame2VirEuroEnAttente.Margin = New System.Windows.Forms.Padding(0)
        ' These Name strings are what DevExpress layout save and restore uses to match objects.
        ' Renaming a column or view Name would stop a previously saved layout from being
        ' re-applied to it.
        gcFrame2VirEuroEnAttente.Name = "gcFrame2VirEuroEnAttente"
        ' Registering the image-combo editor with this control makes it part of the grid's own
        ' editor set. That is the editor the icon column later uses through ColumnEdit.
        gcFrame2VirEuroEnAttente.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {RIICBVirEuroEnAttenteFrame2Grille_IMAGE})
        gcFrame2VirEuroEnAttente.Size = New System.Drawing.Size(951, 313)
        gcFrame2VirEuroEnAttente.TabIndex = 3
        ' The grid lists its views in ViewCollection. Only one view is added here, and it is also
        ' the MainView.
        gcFrame2VirEuroEnAttente.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2VirEuroEnAttente})
        ' Marks the grid as a drop target for Windows Forms drag and drop. The method attaches no
        ' drag or drop handlers, so this line only makes the control eligible to receive those
        ' events.
        gcFrame2VirEuroEnAttente.AllowDrop = True
        '
        'gvFrame2VirEuroEnAttente
        '
        gvFrame2VirEuroEnAttente.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' Adds all 32 columns in one call. This order sets each column's position in the Columns
        ' collection, not its on-screen order, which comes only from VisibleIndex. For example,
        ' VIR_NUM is first in the collection but never gets a VisibleIndex, while IMAGE is second
        ' and is displayed first.
        gvFrame2VirEuroEnAttente.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colVirEuroEnAttenteFrame2GrilleVIR_NUM, colVirEuroEnAttenteFrame2GrilleIMAGE, colVirEuroEnAttenteFrame2GrilleBENEF_CODE, colVirEuroEnAttenteFrame2GrilleVIR_RS, colVirEuroEnAttenteFrame2GrilleVIR_MONTANT, colVirEuroEnAttenteFrame2GrilleVIR_EXECUTION, colVirEuroEnAttenteFrame2GrilleVIR_BQE_NOM, colVirEuroEnAttenteFrame2GrilleVIR_REF_OPE, colVirEuroEnAttenteFrame2GrilleVIR_AGENCE, colVirEuroEnAttenteFrame2GrilleVIR_IBAN, colVirEuroEnAttenteFrame2GrilleVIR_BENEF_CODEPAYS, colVirEuroEnAttenteFrame2GrilleVIR_IDNAT, colVirEuroEnAttenteFrame2GrilleVIR_CODEPAYS_BDF, colVirEuroEnAttenteFrame2GrilleVIR_ECO, colVirEuroEnAttenteFrame2GrilleVIR_FRAIS, colVirEuroEnAttenteFrame2GrilleVIR_MODE_REG, colVirEuroEnAttenteFrame2GrilleVIR_MOTIF1, colVirEuroEnAttenteFrame2GrilleVIR_MOTIF2, colVirEuroEnAttenteFrame2GrilleVIR_MOTIF3, colVirEuroEnAttenteFrame2GrilleVIR_MOTIF4, colVirEuroEnAttenteFrame2GrilleVIR_BQE_AD1, colVirEuroEnAttenteFrame2GrilleVIR_BQE_AD2, colVirEuroEnAttenteFrame2GrilleVIR_BQE_AD3, colVirEuroEnAttenteFrame2GrilleVIR_BQE_BIC, colVirEuroEnAttenteFrame2GrilleVIR_BQE_CODEPAYS, colVirEuroEnAttenteFrame2GrilleVIR_AD1, colVirEuroEnAttenteFrame2GrilleVIR_AD2, colVirEuroEnAttenteFrame2GrilleVIR_AD3, colVirEuroEnAttenteFrame2GrilleVIR_IBAN_FORMAT, colVirEuroEnAttenteFrame2GrilleVIR_MODE_REG_TEXT, colVirEuroEnAttenteFrame2GrilleVIR_FRAIS_TEXT, colVirEuroEnAttenteFrame2GrilleVIR_REPERE})
        gvFrame2VirEuroEnAttente.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        gvFrame2VirEuroEnAttente.GridControl = gcFrame2VirEuroEnAttente
        gvFrame2VirEuroEnAttente.Images = General.gfrmMainForm.icGrilles
        gvFrame2VirEuroEnAttente.Name = "gvFrame2VirEuroEnAttente"
        gvFrame2VirEuroEnAttente.NewItemRowText = "Aucun élément n'est sélectionné"
        ' Lets users type to jump to a matching row in the focused column. The hidden columns turn
        ' this off for themselves and also cannot take focus, so typing only searches the visible
        ' text columns that can be focused.
        gvFrame2VirEuroEnAttente.OptionsBehavior.AllowIncrementalSearch = True
        ' Editable set to False makes the whole view read-only. The per-column AllowEdit and
        ' ReadOnly settings below repeat this at column level, so turning editing back on for the
        ' view alone would still leave every column non-editable.
        gvFrame2VirEuroEnAttente.OptionsBehavior.Editable = False
        ' The layout version is stored with any saved layout. When DevExpress restores a layout
        ' whose saved version differs from "1", it treats the restore as an upgrade. Changing this
        ' string is the way to mark older saved layouts as outdated.
        gvFrame2VirEuroEnAttente.OptionsLayout.LayoutVersion = "1"
        gvFrame2VirEuroEnAttente.OptionsSelection.EnableAppearanceFocusedCell = False
        ' Allows selecting several rows at once, for example with Ctrl-click or Shift-click. Code
        ' that acts on the grid must read the whole selection, not just the focused row.
        gvFrame2VirEuroEnAttente.OptionsSelection.MultiSelect = True
        ' Hides the drag-to-group area above the headers. Users therefore have no panel to drop a
        ' column header into for grouping.
        gvFrame2VirEuroEnAttente.OptionsView.ShowGroupPanel = False
        ' Removes the row indicator column on the left, so the icon column at VisibleIndex 0 sits
        ' at the grid's left edge.
        gvFrame2VirEuroEnAttente.OptionsView.ShowIndicator = False
        ' Users get no filter buttons or filter editing in the column headers. Any filtering of
        ' the rows has to be done in code.
        gvFrame2VirEuroEnAttente.OptionsCustomization.AllowFilter = False
        ' "Skin" makes the view draw with the application's current DevExpress skin, so its look
        ' follows any global skin change.
        gvFrame2VirEuroEnAttente.PaintStyleName = "Skin"
        gvFrame2VirEuroEnAttente.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colVirEuroEnAttenteFrame2GrilleVIR_EXECUTION, DevExpress.Data.ColumnSortOrder.Ascending)})
        gvFrame2VirEuroEnAttente.ViewCaption = "Portefeuille"
        '
        'colVirEuroEnAttenteFrame2GrilleVIR_NUM
        '
        colVirEuroEnAttenteFrame2GrilleVIR_NUM.Caption = "VIR_NUM"
        ' The transfer number column, which carries a value for each row but is never displayed.
        ' It gets no Visible or VisibleIndex setting, and a GridColumn created in code stays
        ' hidden until one is given.
        colVirEuroEnAttenteFrame2GrilleVIR_NUM.FieldName = "VIR_NUM"
        colVirEuroEnAttenteFrame2GrilleVIR_NUM.Name = "colVirEuroEnAttenteFrame2GrilleVIR_NUM"
        ' The hidden columns all share this block of options: no editing, no focus, no grouping,
        ' no search, no cell merging, no moving or resizing, and a fixed width. Users cannot bring
        ' them into view or interact with them, yet their values stay readable through the view by
        ' field name.
        colVirEuroEnAttenteFrame2GrilleVIR_NUM.OptionsColumn.AllowEdit = False
        colVirEuroEnAttenteFrame2GrilleVIR_NUM.OptionsColumn.AllowFocus = False
        colVirEuroEnAttenteFrame2GrilleVIR_NUM.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirEuroEnAttenteFrame2GrilleVIR_NUM.OptionsColumn.AllowIncrementalSearch = False
        colVirEuroEnAttenteFrame2GrilleVIR_NUM.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirEuroEnAttenteFrame2GrilleVIR_NUM.OptionsColumn.AllowMove = False
        colVirEuroEnAttenteFrame2GrilleVIR_NUM.OptionsColumn.AllowSize = False
        ' FixedWidth set to True makes this column keep its own width when the view sizes columns
        ' to fit, instead of being stretched or shrunk in proportion.
        colVirEuroEnAttenteFrame2GrilleVIR_NUM.OptionsColumn.FixedWidth = True
        colVirEuroEnAttenteFrame2GrilleVIR_NUM.OptionsColumn.ReadOnly = True
        colVirEuroEnAttenteFrame2GrilleVIR_NUM.OptionsColumn.ShowCaption = False
        ' Keeping the column out of the customization form removes the Column Chooser route to
        ' showing it. With moving also disabled, a user has no way to add it to the visible
        ' columns.
        colVirEuroEnAttenteFrame2GrilleVIR_NUM.OptionsColumn.ShowInCustomizationForm = False
        ' Setting an UnboundType other than Bound makes DevExpress treat the column as unbound,
        ' here typed Integer. Values compare numerically, so transfer number 9 sorts before 10. As
        ' text, "10" would come before "9".
        colVirEuroEnAttenteFrame2GrilleVIR_NUM.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        '
        'colVirEuroEnAttenteFrame2GrilleIMAGE
        '
        colVirEuroEnAttenteFrame2GrilleIMAGE.ColumnEdit = RIICBVirEuroEnAttenteFrame2Grille_IMAGE
        colVirEuroEnAttenteFrame2GrilleIMAGE.FieldName = "IMAGE"
        colVirEuroEnAttenteFrame2GrilleIMAGE.ImageAlignment = System.Drawing.StringAlignment.Center
        colVirEuroEnAttenteFrame2GrilleIMAGE.ImageIndex = 3
        ' MinWidth and Width are both 50 and resizing is turned off, so the icon column stays 50
        ' pixels wide however the other columns are sized.
        colVirEuroEnAttenteFrame2GrilleIMAGE.MinWidth = 50
        colVirEuroEnAttenteFrame2GrilleIMAGE.Name = "colVirEuroEnAttenteFrame2GrilleIMAGE"
        colVirEuroEnAttenteFrame2GrilleIMAGE.OptionsColumn.AllowEdit = False
        colVirEuroEnAttenteFrame2GrilleIMAGE.OptionsColumn.AllowSize = False
        ' The String type matters for matching the combo item. Item values are compared by
        ' equality, so the string "0" matches the item value "0". An Integer 0 stored in a column
        ' of another type would not match.
        colVirEuroEnAttenteFrame2GrilleIMAGE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colVirEuroEnAttenteFrame2GrilleIMAGE.Visible = True
        ' VisibleIndex 0 puts the status icon first on screen, although it is second in the
        ' Columns collection.
        colVirEuroEnAttenteFrame2GrilleIMAGE.VisibleIndex = 0
        colVirEuroEnAttenteFrame2GrilleIMAGE.Width = 50
        '
        'RIICBVirEuroEnAttenteFrame2Grille_IMAGE
        '
        RIICBVirEuroEnAttenteFrame2Grille_IMAGE.AutoHeight = False
        RIICBVirEuroEnAttenteFrame2Grille_IMAGE.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ' Turns off double-click cycling through the items, so a double-click on the icon never
        ' steps the cell to another value.
        RIICBVirEuroEnAttenteFrame2Grille_IMAGE.CycleOnDblClick = False
        RIICBVirEuroEnAttenteFrame2Grille_IMAGE.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        ' The only item maps the value "0" to image 4 of icGrilles, with an empty description so
        ' no text appears beside the glyph. Any other cell value matches no item.
        RIICBVirEuroEnAttenteFrame2Grille_IMAGE.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", "0", 4)})
        ' Large and small image lists both point to the same icGrilles collection, so image index
        ' 4 resolves to the same picture whichever size the editor asks for.
        RIICBVirEuroEnAttenteFrame2Grille_IMAGE.LargeImages = General.gfrmMainForm.icGrilles
        RIICBVirEuroEnAttenteFrame2Grille_IMAGE.Name = "RIICBVirEuroEnAttenteFrame2Grille_IMAGE"
        ' Makes the repository item read-only, so even a user who reached the cell's editor could
        ' not change the icon value.
        RIICBVirEuroEnAttenteFrame2Grille_IMAGE.ReadOnly = True
        ' The dropdown list never opens, which keeps users from choosing another icon value in any
        ' view that uses this editor.
        RIICBVirEuroEnAttenteFrame2Grille_IMAGE.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        RIICBVirEuroEnAttenteFrame2Grille_IMAGE.ShowPopupShadow = False
        RIICBVirEuroEnAttenteFrame2Grille_IMAGE.SmallImages = General.gfrmMainForm.icGrilles
        ' Turns off Ctrl plus mouse wheel changing the value, another path by which a combo editor
        ' could cycle items.
        RIICBVirEuroEnAttenteFrame2Grille_IMAGE.UseCtrlScroll = False
        '
        'colVirEuroEnAttenteFrame2GrilleBENEF_CODE
        '
        colVirEuroEnAttenteFrame2GrilleBENEF_CODE.AppearanceCell.Options.UseTextOptions = True
        ' The text alignment only takes effect because UseTextOptions is turned on in the line
        ' above. It pins the beneficiary code to the near (left) edge regardless of the skin's
        ' default.
        colVirEuroEnAttenteFrame2GrilleBENEF_CODE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colVirEuroEnAttenteFrame2GrilleBENEF_CODE.Caption = "Code bénéficiaire"
        colVirEuroEnAttenteFrame2GrilleBENEF_CODE.FieldName = "BENEF_CODE"
        ' The 110-pixel floor keeps the code readable when the view narrows columns to fit. The
        ' eight visible columns have minimum widths of 50, 110, 130, 100, 75, 65, 75 and 60, which
        ' total 665 pixels.
        colVirEuroEnAttenteFrame2GrilleBENEF_CODE.MinWidth = 110
        colVirEuroEnAttenteFrame2GrilleBENEF_CODE.Name = "colVirEuroEnAttenteFrame2GrilleBENEF_CODE"
        colVirEuroEnAttenteFrame2GrilleBENEF_CODE.OptionsColumn.AllowEdit = False
        colVirEuroEnAttenteFrame2GrilleBENEF_CODE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colVirEuroEnAttenteFrame2GrilleBENEF_CODE.Visible = True
        colVirEuroEnAttenteFrame2GrilleBENEF_CODE.VisibleIndex = 1
        ' 147 is the preferred width. The visible preferred widths (50, 147, 175, 134, 77, 128,
        ' 133, 115) add up to 959 pixels, slightly more than the grid's starting width of 951.
        colVirEuroEnAttenteFrame2GrilleBENEF_CODE.Width = 147
        '
        'colVirEuroEnAttenteFrame2GrilleVIR_RS
        '
        colVirEuroEnAttenteFrame2GrilleVIR_RS.Caption = "Nom ou raison sociale"
        colVirEuroEnAttenteFrame2GrilleVIR_RS.FieldName = "VIR_RS"
        ' The name column has the largest minimum width, 130 pixels, so long names keep the most
        ' room when the grid is narrow.
        colVirEuroEnAttenteFrame2GrilleVIR_RS.MinWidth = 130
        colVirEuroEnAttenteFrame2GrilleVIR_RS.Name = "colVirEuroEnAttenteFrame2GrilleVIR_RS"
        colVirEuroEnAttenteFrame2GrilleVIR_RS.OptionsColumn.AllowEdit = False
        colVirEuroEnAttenteFrame2GrilleVIR_RS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colVirEuroEnAttenteFrame2GrilleVIR_RS.Visible = True
        colVirEuroEnAttenteFrame2GrilleVIR_RS.VisibleIndex = 2
        ' Preferred width 175 is also the largest among the visible columns, so this column takes
        ' the biggest share of the grid's width.
        colVirEuroEnAttenteFrame2GrilleVIR_RS.Width = 175
        '
        'colVirEuroEnAttenteFrame2GrilleVIR_MONTANT
        '
        colVirEuroEnAttenteFrame2GrilleVIR_MONTANT.AppearanceCell.Options.UseTextOptions = True
        ' Right-aligning amounts lines up their decimal separators from row to row. UseTextOptions
        ' must be True for the HAlignment below to apply.
        colVirEuroEnAttenteFrame2GrilleVIR_MONTANT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colVirEuroEnAttenteFrame2GrilleVIR_MONTANT.AppearanceHeader.Options.UseTextOptions = True
        ' The header is right-aligned too, so the caption sits over the figures rather than over
        ' the empty left side of the cell.
        colVirEuroEnAttenteFrame2GrilleVIR_MONTANT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colVirEuroEnAttenteFrame2GrilleVIR_MONTANT.Caption = "Montant (EUR)"
        ' The .NET "n" format adds group separators and uses the current culture's decimal digits,
        ' which is two for common cultures. For example, 1234.5 shows as "1,234.50" under en-US
        ' and as "1 234,50" under fr-FR.
        colVirEuroEnAttenteFrame2GrilleVIR_MONTANT.DisplayFormat.FormatString = "n"
        ' FormatType Numeric tells the grid to apply the "n" string as a number format. Without
        ' it, the format string would not be used the same way on the cell value.
        colVirEuroEnAttenteFrame2GrilleVIR_MONTANT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colVirEuroEnAttenteFrame2GrilleVIR_MONTANT.FieldName = "VIR_MONTANT"
        colVirEuroEnAttenteFrame2GrilleVIR_MONTANT.MinWidth = 100
        colVirEuroEnAttenteFrame2GrilleVIR_MONTANT.Name = "colVirEuroEnAttenteFrame2GrilleVIR_MONTANT"
        colVirEuroEnAttenteFrame2GrilleVIR_MONTANT.OptionsColumn.AllowEdit = False
        ' The Decimal type makes amounts sort numerically and exactly: 95.00 comes before 1200.00.
        ' As strings, "1200.00" would sort first.
        colVirEuroEnAttenteFrame2GrilleVIR_MONTANT.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        colVirEuroEnAttenteFrame2GrilleVIR_MONTANT.Visible = True
        colVirEuroEnAttenteFrame2GrilleVIR_MONTANT.VisibleIndex = 3
        ' 134 pixels preferred, against a minimum of 100, gives formatted amounts with group
        ' separators room before they are clipped.
        colVirEuroEnAttenteFrame2GrilleVIR_MONTANT.Width = 134
        '
        'colVirEuroEnAttenteFrame2GrilleVIR_EXECUTION
        '
        colVirEuroEnAttenteFrame2GrilleVIR_EXECUTION.Caption = "Exécution"
        colVirEuroEnAttenteFrame2GrilleVIR_EXECUTION.DisplayFormat.FormatString = "d"
        ' FormatType DateTime makes the grid apply "d" as a date format rather than as a numeric
        ' or custom one.
        colVirEuroEnAttenteFrame2GrilleVIR_EXECUTION.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colVirEuroEnAttenteFrame2GrilleVIR_EXECUTION.FieldName = "VIR_EXECUTION"
        colVirEuroEnAttenteFrame2GrilleVIR_EXECUTION.MinWidth = 75
        colVirEuroEnAttenteFrame2GrilleVIR_EXECUTION.Name = "colVirEuroEnAttenteFrame2GrilleVIR_EXECUTION"
        colVirEuroEnAttenteFrame2GrilleVIR_EXECUTION.OptionsColumn.AllowEdit = False
        colVirEuroEnAttenteFrame2GrilleVIR_EXECUTION.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colVirEuroEnAttenteFrame2GrilleVIR_EXECUTION.Visible = True
        colVirEuroEnAttenteFrame2GrilleVIR_EXECUTION.VisibleIndex = 4
        ' Width 77 is only two pixels above its 75-pixel minimum, so the date column barely
        ' narrows when the grid shrinks.
        colVirEuroEnAttenteFrame2GrilleVIR_EXECUTION.Width = 77
        '
        'colVirEuroEnAttenteFrame2GrilleVIR_BQE_NOM
        '
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_NOM.Caption = "Banque"
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_NOM.FieldName = "VIR_BQE_NOM"
        ' The bank column has the smallest text minimum among the visible columns, 65 pixels. It
        ' is the first to lose width when the grid is narrowed.
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_NOM.MinWidth = 65
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_NOM.Name = "colVirEuroEnAttenteFrame2GrilleVIR_BQE_NOM"
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_NOM.OptionsColumn.AllowEdit = False
        ' Like every visible text column, the bank name is an unbound String. Sorting on it
        ' compares the text, not any underlying bank identifier.
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_NOM.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_NOM.Visible = True
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_NOM.VisibleIndex = 5
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_NOM.Width = 128
        '
        'colVirEuroEnAttenteFrame2GrilleVIR_REF_OPE
        '
        colVirEuroEnAttenteFrame2GrilleVIR_REF_OPE.Caption = "Référence"
        colVirEuroEnAttenteFrame2GrilleVIR_REF_OPE.FieldName = "VIR_REF_OPE"
        ' The reference column shares the execution date's 75-pixel minimum, but its preferred
        ' width of 133 lets it shrink much further before reaching that floor.
        colVirEuroEnAttenteFrame2GrilleVIR_REF_OPE.MinWidth = 75
        colVirEuroEnAttenteFrame2GrilleVIR_REF_OPE.Name = "colVirEuroEnAttenteFrame2GrilleVIR_REF_OPE"
        colVirEuroEnAttenteFrame2GrilleVIR_REF_OPE.OptionsColumn.AllowEdit = False
        colVirEuroEnAttenteFrame2GrilleVIR_REF_OPE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        ' VisibleIndex 6 makes the reference the last column before the group column, the only
        ' visible column declared after the block of hidden ones.
        colVirEuroEnAttenteFrame2GrilleVIR_REF_OPE.Visible = True
        colVirEuroEnAttenteFrame2GrilleVIR_REF_OPE.VisibleIndex = 6
        colVirEuroEnAttenteFrame2GrilleVIR_REF_OPE.Width = 133
        '
        'colVirEuroEnAttenteFrame2GrilleVIR_AGENCE
        '
        colVirEuroEnAttenteFrame2GrilleVIR_AGENCE.Caption = "VIR_AGENCE"
        ' VIR_AGENCE opens a run of 23 hidden String columns declared one after another down to
        ' VIR_FRAIS_TEXT, each with the same option set. Within that run, only the field name and
        ' column name change, and the caption is always the field name.
        colVirEuroEnAttenteFrame2GrilleVIR_AGENCE.FieldName = "VIR_AGENCE"
        colVirEuroEnAttenteFrame2GrilleVIR_AGENCE.Name = "colVirEuroEnAttenteFrame2GrilleVIR_AGENCE"
        colVirEuroEnAttenteFrame2GrilleVIR_AGENCE.OptionsColumn.AllowEdit = False
        colVirEuroEnAttenteFrame2GrilleVIR_AGENCE.OptionsColumn.AllowFocus = False
        colVirEuroEnAttenteFrame2GrilleVIR_AGENCE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirEuroEnAttenteFrame2GrilleVIR_AGENCE.OptionsColumn.AllowIncrementalSearch = False
        colVirEuroEnAttenteFrame2GrilleVIR_AGENCE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirEuroEnAttenteFrame2GrilleVIR_AGENCE.OptionsColumn.AllowMove = False
        colVirEuroEnAttenteFrame2GrilleVIR_AGENCE.OptionsColumn.AllowSize = False
        colVirEuroEnAttenteFrame2GrilleVIR_AGENCE.OptionsColumn.FixedWidth = True
        colVirEuroEnAttenteFrame2GrilleVIR_AGENCE.OptionsColumn.ReadOnly = True
        ' Hiding the caption matters only if the column is ever shown. Its header would then be
        ' blank instead of showing the raw field name.
        colVirEuroEnAttenteFrame2GrilleVIR_AGENCE.OptionsColumn.ShowCaption = False
        colVirEuroEnAttenteFrame2GrilleVIR_AGENCE.OptionsColumn.ShowInCustomizationForm = False
        colVirEuroEnAttenteFrame2GrilleVIR_AGENCE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVirEuroEnAttenteFrame2GrilleVIR_IBAN
        '
        colVirEuroEnAttenteFrame2GrilleVIR_IBAN.Caption = "VIR_IBAN"
        colVirEuroEnAttenteFrame2GrilleVIR_IBAN.FieldName = "VIR_IBAN"
        colVirEuroEnAttenteFrame2GrilleVIR_IBAN.Name = "colVirEuroEnAttenteFrame2GrilleVIR_IBAN"
        colVirEuroEnAttenteFrame2GrilleVIR_IBAN.OptionsColumn.AllowEdit = False
        ' AllowFocus set to False keeps keyboard and mouse navigation from landing on this hidden
        ' IBAN column, so the focused column is always one of the visible ones.
        colVirEuroEnAttenteFrame2GrilleVIR_IBAN.OptionsColumn.AllowFocus = False
        colVirEuroEnAttenteFrame2GrilleVIR_IBAN.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirEuroEnAttenteFrame2GrilleVIR_IBAN.OptionsColumn.AllowIncrementalSearch = False
        colVirEuroEnAttenteFrame2GrilleVIR_IBAN.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirEuroEnAttenteFrame2GrilleVIR_IBAN.OptionsColumn.AllowMove = False
        colVirEuroEnAttenteFrame2GrilleVIR_IBAN.OptionsColumn.AllowSize = False
        colVirEuroEnAttenteFrame2GrilleVIR_IBAN.OptionsColumn.FixedWidth = True
        colVirEuroEnAttenteFrame2GrilleVIR_IBAN.OptionsColumn.ReadOnly = True
        colVirEuroEnAttenteFrame2GrilleVIR_IBAN.OptionsColumn.ShowCaption = False
        colVirEuroEnAttenteFrame2GrilleVIR_IBAN.OptionsColumn.ShowInCustomizationForm = False
        ' The IBAN value is carried as an unbound String. Letters and leading characters are kept
        ' as text, with no numeric conversion.
        colVirEuroEnAttenteFrame2GrilleVIR_IBAN.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVirEuroEnAttenteFrame2GrilleVIR_BENEF_CODEPAYS
        '
        colVirEuroEnAttenteFrame2GrilleVIR_BENEF_CODEPAYS.Caption = "VIR_BENEF_CODEPAYS"
        colVirEuroEnAttenteFrame2GrilleVIR_BENEF_CODEPAYS.FieldName = "VIR_BENEF_CODEPAYS"
        colVirEuroEnAttenteFrame2GrilleVIR_BENEF_CODEPAYS.Name = "colVirEuroEnAttenteFrame2GrilleVIR_BENEF_CODEPAYS"
        colVirEuroEnAttenteFrame2GrilleVIR_BENEF_CODEPAYS.OptionsColumn.AllowEdit = False
        colVirEuroEnAttenteFrame2GrilleVIR_BENEF_CODEPAYS.OptionsColumn.AllowFocus = False
        ' AllowGroup set to False, together with the missing group panel, means these hidden
        ' fields cannot become grouping keys through the column's own options.
        colVirEuroEnAttenteFrame2GrilleVIR_BENEF_CODEPAYS.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirEuroEnAttenteFrame2GrilleVIR_BENEF_CODEPAYS.OptionsColumn.AllowIncrementalSearch = False
        colVirEuroEnAttenteFrame2GrilleVIR_BENEF_CODEPAYS.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirEuroEnAttenteFrame2GrilleVIR_BENEF_CODEPAYS.OptionsColumn.AllowMove = False
        colVirEuroEnAttenteFrame2GrilleVIR_BENEF_CODEPAYS.OptionsColumn.AllowSize = False
        colVirEuroEnAttenteFrame2GrilleVIR_BENEF_CODEPAYS.OptionsColumn.FixedWidth = True
        colVirEuroEnAttenteFrame2GrilleVIR_BENEF_CODEPAYS.OptionsColumn.ReadOnly = True
        colVirEuroEnAttenteFrame2GrilleVIR_BENEF_CODEPAYS.OptionsColumn.ShowCaption = False
        colVirEuroEnAttenteFrame2GrilleVIR_BENEF_CODEPAYS.OptionsColumn.ShowInCustomizationForm = False
        colVirEuroEnAttenteFrame2GrilleVIR_BENEF_CODEPAYS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVirEuroEnAttenteFrame2GrilleVIR_IDNAT
        '
        colVirEuroEnAttenteFrame2GrilleVIR_IDNAT.Caption = "VIR_IDNAT"
        colVirEuroEnAttenteFrame2GrilleVIR_IDNAT.FieldName = "VIR_IDNAT"
        colVirEuroEnAttenteFrame2GrilleVIR_IDNAT.Name = "colVirEuroEnAttenteFrame2GrilleVIR_IDNAT"
        colVirEuroEnAttenteFrame2GrilleVIR_IDNAT.OptionsColumn.AllowEdit = False
        colVirEuroEnAttenteFrame2GrilleVIR_IDNAT.OptionsColumn.AllowFocus = False
        colVirEuroEnAttenteFrame2GrilleVIR_IDNAT.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        ' With incremental search off for this column, typing in the grid never matches rows on
        ' the hidden identifier text.
        colVirEuroEnAttenteFrame2GrilleVIR_IDNAT.OptionsColumn.AllowIncrementalSearch = False
        colVirEuroEnAttenteFrame2GrilleVIR_IDNAT.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirEuroEnAttenteFrame2GrilleVIR_IDNAT.OptionsColumn.AllowMove = False
        colVirEuroEnAttenteFrame2GrilleVIR_IDNAT.OptionsColumn.AllowSize = False
        colVirEuroEnAttenteFrame2GrilleVIR_IDNAT.OptionsColumn.FixedWidth = True
        colVirEuroEnAttenteFrame2GrilleVIR_IDNAT.OptionsColumn.ReadOnly = True
        colVirEuroEnAttenteFrame2GrilleVIR_IDNAT.OptionsColumn.ShowCaption = False
        colVirEuroEnAttenteFrame2GrilleVIR_IDNAT.OptionsColumn.ShowInCustomizationForm = False
        ' VIR_IDNAT is carried as text. Sorting or comparing on it would therefore be character by
        ' character, so "10" comes before "9".
        colVirEuroEnAttenteFrame2GrilleVIR_IDNAT.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVirEuroEnAttenteFrame2GrilleVIR_CODEPAYS_BDF
        '
        colVirEuroEnAttenteFrame2GrilleVIR_CODEPAYS_BDF.Caption = "VIR_CODEPAYS_BDF"
        colVirEuroEnAttenteFrame2GrilleVIR_CODEPAYS_BDF.FieldName = "VIR_CODEPAYS_BDF"
        colVirEuroEnAttenteFrame2GrilleVIR_CODEPAYS_BDF.Name = "colVirEuroEnAttenteFrame2GrilleVIR_CODEPAYS_BDF"
        colVirEuroEnAttenteFrame2GrilleVIR_CODEPAYS_BDF.OptionsColumn.AllowEdit = False
        colVirEuroEnAttenteFrame2GrilleVIR_CODEPAYS_BDF.OptionsColumn.AllowFocus = False
        colVirEuroEnAttenteFrame2GrilleVIR_CODEPAYS_BDF.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirEuroEnAttenteFrame2GrilleVIR_CODEPAYS_BDF.OptionsColumn.AllowIncrementalSearch = False
        ' AllowMerge set to False stops adjacent equal values from being merged into one cell if
        ' cell merging is ever switched on for the view.
        colVirEuroEnAttenteFrame2GrilleVIR_CODEPAYS_BDF.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirEuroEnAttenteFrame2GrilleVIR_CODEPAYS_BDF.OptionsColumn.AllowMove = False
        colVirEuroEnAttenteFrame2GrilleVIR_CODEPAYS_BDF.OptionsColumn.AllowSize = False
        colVirEuroEnAttenteFrame2GrilleVIR_CODEPAYS_BDF.OptionsColumn.FixedWidth = True
        colVirEuroEnAttenteFrame2GrilleVIR_CODEPAYS_BDF.OptionsColumn.ReadOnly = True
        colVirEuroEnAttenteFrame2GrilleVIR_CODEPAYS_BDF.OptionsColumn.ShowCaption = False
        colVirEuroEnAttenteFrame2GrilleVIR_CODEPAYS_BDF.OptionsColumn.ShowInCustomizationForm = False
        ' VIR_CODEPAYS_BDF is kept as a separate string column from both the beneficiary and bank
        ' country code columns. All three can hold different values on the same row.
        colVirEuroEnAttenteFrame2GrilleVIR_CODEPAYS_BDF.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVirEuroEnAttenteFrame2GrilleVIR_ECO
        '
        colVirEuroEnAttenteFrame2GrilleVIR_ECO.Caption = "VIR_ECO"
        colVirEuroEnAttenteFrame2GrilleVIR_ECO.FieldName = "VIR_ECO"
        colVirEuroEnAttenteFrame2GrilleVIR_ECO.Name = "colVirEuroEnAttenteFrame2GrilleVIR_ECO"
        colVirEuroEnAttenteFrame2GrilleVIR_ECO.OptionsColumn.AllowEdit = False
        colVirEuroEnAttenteFrame2GrilleVIR_ECO.OptionsColumn.AllowFocus = False
        colVirEuroEnAttenteFrame2GrilleVIR_ECO.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirEuroEnAttenteFrame2GrilleVIR_ECO.OptionsColumn.AllowIncrementalSearch = False
        colVirEuroEnAttenteFrame2GrilleVIR_ECO.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        ' AllowMove set to False stops the column from being dragged to another position or out of
        ' the header area.
        colVirEuroEnAttenteFrame2GrilleVIR_ECO.OptionsColumn.AllowMove = False
        colVirEuroEnAttenteFrame2GrilleVIR_ECO.OptionsColumn.AllowSize = False
        colVirEuroEnAttenteFrame2GrilleVIR_ECO.OptionsColumn.FixedWidth = True
        colVirEuroEnAttenteFrame2GrilleVIR_ECO.OptionsColumn.ReadOnly = True
        colVirEuroEnAttenteFrame2GrilleVIR_ECO.OptionsColumn.ShowCaption = False
        colVirEuroEnAttenteFrame2GrilleVIR_ECO.OptionsColumn.ShowInCustomizationForm = False
        ' VIR_ECO is a hidden string field with the same locked-down options as its neighbours.
        colVirEuroEnAttenteFrame2GrilleVIR_ECO.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVirEuroEnAttenteFrame2GrilleVIR_FRAIS
        '
        colVirEuroEnAttenteFrame2GrilleVIR_FRAIS.Caption = "VIR_FRAIS"
        colVirEuroEnAttenteFrame2GrilleVIR_FRAIS.FieldName = "VIR_FRAIS"
        colVirEuroEnAttenteFrame2GrilleVIR_FRAIS.Name = "colVirEuroEnAttenteFrame2GrilleVIR_FRAIS"
        colVirEuroEnAttenteFrame2GrilleVIR_FRAIS.OptionsColumn.AllowEdit = False
        colVirEuroEnAttenteFrame2GrilleVIR_FRAIS.OptionsColumn.AllowFocus = False
        colVirEuroEnAttenteFrame2GrilleVIR_FRAIS.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirEuroEnAttenteFrame2GrilleVIR_FRAIS.OptionsColumn.AllowIncrementalSearch = False
        colVirEuroEnAttenteFrame2GrilleVIR_FRAIS.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirEuroEnAttenteFrame2GrilleVIR_FRAIS.OptionsColumn.AllowMove = False
        ' AllowSize set to False and FixedWidth set to True both freeze the width, so showing this
        ' column later would also need these options changed before users could resize it.
        colVirEuroEnAttenteFrame2GrilleVIR_FRAIS.OptionsColumn.AllowSize = False
        colVirEuroEnAttenteFrame2GrilleVIR_FRAIS.OptionsColumn.FixedWidth = True
        colVirEuroEnAttenteFrame2GrilleVIR_FRAIS.OptionsColumn.ReadOnly = True
        colVirEuroEnAttenteFrame2GrilleVIR_FRAIS.OptionsColumn.ShowCaption = False
        colVirEuroEnAttenteFrame2GrilleVIR_FRAIS.OptionsColumn.ShowInCustomizationForm = False
        colVirEuroEnAttenteFrame2GrilleVIR_FRAIS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVirEuroEnAttenteFrame2GrilleVIR_MODE_REG
        '
        colVirEuroEnAttenteFrame2GrilleVIR_MODE_REG.Caption = "VIR_MODE_REG"
        colVirEuroEnAttenteFrame2GrilleVIR_MODE_REG.FieldName = "VIR_MODE_REG"
        colVirEuroEnAttenteFrame2GrilleVIR_MODE_REG.Name = "colVirEuroEnAttenteFrame2GrilleVIR_MODE_REG"
        colVirEuroEnAttenteFrame2GrilleVIR_MODE_REG.OptionsColumn.AllowEdit = False
        colVirEuroEnAttenteFrame2GrilleVIR_MODE_REG.OptionsColumn.AllowFocus = False
        colVirEuroEnAttenteFrame2GrilleVIR_MODE_REG.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirEuroEnAttenteFrame2GrilleVIR_MODE_REG.OptionsColumn.AllowIncrementalSearch = False
        colVirEuroEnAttenteFrame2GrilleVIR_MODE_REG.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirEuroEnAttenteFrame2GrilleVIR_MODE_REG.OptionsColumn.AllowMove = False
        colVirEuroEnAttenteFrame2GrilleVIR_MODE_REG.OptionsColumn.AllowSize = False
        colVirEuroEnAttenteFrame2GrilleVIR_MODE_REG.OptionsColumn.FixedWidth = True
        ' ReadOnly here is a second barrier alongside AllowEdit set to False and the view-wide
        ' Editable set to False. Re-enabling editing would mean changing all three.
        colVirEuroEnAttenteFrame2GrilleVIR_MODE_REG.OptionsColumn.ReadOnly = True
        colVirEuroEnAttenteFrame2GrilleVIR_MODE_REG.OptionsColumn.ShowCaption = False
        colVirEuroEnAttenteFrame2GrilleVIR_MODE_REG.OptionsColumn.ShowInCustomizationForm = False
        colVirEuroEnAttenteFrame2GrilleVIR_MODE_REG.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVirEuroEnAttenteFrame2GrilleVIR_MOTIF1
        '
        colVirEuroEnAttenteFrame2GrilleVIR_MOTIF1.Caption = "VIR_MOTIF1"
        ' VIR_MOTIF1 to VIR_MOTIF4 are four independent string columns, not one field split by the
        ' grid. Each has its own field name and can be read on its own.
        colVirEuroEnAttenteFrame2GrilleVIR_MOTIF1.FieldName = "VIR_MOTIF1"
        colVirEuroEnAttenteFrame2GrilleVIR_MOTIF1.Name = "colVirEuroEnAttenteFrame2GrilleVIR_MOTIF1"
        colVirEuroEnAttenteFrame2GrilleVIR_MOTIF1.OptionsColumn.AllowEdit = False
        colVirEuroEnAttenteFrame2GrilleVIR_MOTIF1.OptionsColumn.AllowFocus = False
        colVirEuroEnAttenteFrame2GrilleVIR_MOTIF1.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirEuroEnAttenteFrame2GrilleVIR_MOTIF1.OptionsColumn.AllowIncrementalSearch = False
        colVirEuroEnAttenteFrame2GrilleVIR_MOTIF1.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirEuroEnAttenteFrame2GrilleVIR_MOTIF1.OptionsColumn.AllowMove = False
        colVirEuroEnAttenteFrame2GrilleVIR_MOTIF1.OptionsColumn.AllowSize = False
        colVirEuroEnAttenteFrame2GrilleVIR_MOTIF1.OptionsColumn.FixedWidth = True
        colVirEuroEnAttenteFrame2GrilleVIR_MOTIF1.OptionsColumn.ReadOnly = True
        colVirEuroEnAttenteFrame2GrilleVIR_MOTIF1.OptionsColumn.ShowCaption = False
        colVirEuroEnAttenteFrame2GrilleVIR_MOTIF1.OptionsColumn.ShowInCustomizationForm = False
        ' Typed String like the other MOTIF columns, so each of the four values is kept as text
        ' exactly as supplied.
        colVirEuroEnAttenteFrame2GrilleVIR_MOTIF1.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVirEuroEnAttenteFrame2GrilleVIR_MOTIF2
        '
        colVirEuroEnAttenteFrame2GrilleVIR_MOTIF2.Caption = "VIR_MOTIF2"
        colVirEuroEnAttenteFrame2GrilleVIR_MOTIF2.FieldName = "VIR_MOTIF2"
        ' The Name strings follow the colVirEuroEnAttenteFrame2Grille prefix plus field name. A
        ' saved layout finds each column by this Name, not by its position in the collection.
        colVirEuroEnAttenteFrame2GrilleVIR_MOTIF2.Name = "colVirEuroEnAttenteFrame2GrilleVIR_MOTIF2"
        colVirEuroEnAttenteFrame2GrilleVIR_MOTIF2.OptionsColumn.AllowEdit = False
        colVirEuroEnAttenteFrame2GrilleVIR_MOTIF2.OptionsColumn.AllowFocus = False
        colVirEuroEnAttenteFrame2GrilleVIR_MOTIF2.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirEuroEnAttenteFrame2GrilleVIR_MOTIF2.OptionsColumn.AllowIncrementalSearch = False
        colVirEuroEnAttenteFrame2GrilleVIR_MOTIF2.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirEuroEnAttenteFrame2GrilleVIR_MOTIF2.OptionsColumn.AllowMove = False
        colVirEuroEnAttenteFrame2GrilleVIR_MOTIF2.OptionsColumn.AllowSize = False
        colVirEuroEnAttenteFrame2GrilleVIR_MOTIF2.OptionsColumn.FixedWidth = True
        colVirEuroEnAttenteFrame2GrilleVIR_MOTIF2.OptionsColumn.ReadOnly = True
        colVirEuroEnAttenteFrame2GrilleVIR_MOTIF2.OptionsColumn.ShowCaption = False
        colVirEuroEnAttenteFrame2GrilleVIR_MOTIF2.OptionsColumn.ShowInCustomizationForm = False
        colVirEuroEnAttenteFrame2GrilleVIR_MOTIF2.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVirEuroEnAttenteFrame2GrilleVIR_MOTIF3
        '
        colVirEuroEnAttenteFrame2GrilleVIR_MOTIF3.Caption = "VIR_MOTIF3"
        ' Because FieldName is how the view identifies a column's data, code can read this hidden
        ' value for a row by asking the view for "VIR_MOTIF3".
        colVirEuroEnAttenteFrame2GrilleVIR_MOTIF3.FieldName = "VIR_MOTIF3"
        colVirEuroEnAttenteFrame2GrilleVIR_MOTIF3.Name = "colVirEuroEnAttenteFrame2GrilleVIR_MOTIF3"
        colVirEuroEnAttenteFrame2GrilleVIR_MOTIF3.OptionsColumn.AllowEdit = False
        colVirEuroEnAttenteFrame2GrilleVIR_MOTIF3.OptionsColumn.AllowFocus = False
        colVirEuroEnAttenteFrame2GrilleVIR_MOTIF3.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirEuroEnAttenteFrame2GrilleVIR_MOTIF3.OptionsColumn.AllowIncrementalSearch = False
        colVirEuroEnAttenteFrame2GrilleVIR_MOTIF3.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirEuroEnAttenteFrame2GrilleVIR_MOTIF3.OptionsColumn.AllowMove = False
        colVirEuroEnAttenteFrame2GrilleVIR_MOTIF3.OptionsColumn.AllowSize = False
        colVirEuroEnAttenteFrame2GrilleVIR_MOTIF3.OptionsColumn.FixedWidth = True
        colVirEuroEnAttenteFrame2GrilleVIR_MOTIF3.OptionsColumn.ReadOnly = True
        colVirEuroEnAttenteFrame2GrilleVIR_MOTIF3.OptionsColumn.ShowCaption = False
        colVirEuroEnAttenteFrame2GrilleVIR_MOTIF3.OptionsColumn.ShowInCustomizationForm = False
        colVirEuroEnAttenteFrame2GrilleVIR_MOTIF3.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVirEuroEnAttenteFrame2GrilleVIR_MOTIF4
        '
        colVirEuroEnAttenteFrame2GrilleVIR_MOTIF4.Caption = "VIR_MOTIF4"
        ' The last of the four MOTIF columns. Its options match MOTIF1 to MOTIF3, so the four
        ' behave identically if any of them is shown.
        colVirEuroEnAttenteFrame2GrilleVIR_MOTIF4.FieldName = "VIR_MOTIF4"
        colVirEuroEnAttenteFrame2GrilleVIR_MOTIF4.Name = "colVirEuroEnAttenteFrame2GrilleVIR_MOTIF4"
        colVirEuroEnAttenteFrame2GrilleVIR_MOTIF4.OptionsColumn.AllowEdit = False
        colVirEuroEnAttenteFrame2GrilleVIR_MOTIF4.OptionsColumn.AllowFocus = False
        colVirEuroEnAttenteFrame2GrilleVIR_MOTIF4.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirEuroEnAttenteFrame2GrilleVIR_MOTIF4.OptionsColumn.AllowIncrementalSearch = False
        colVirEuroEnAttenteFrame2GrilleVIR_MOTIF4.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirEuroEnAttenteFrame2GrilleVIR_MOTIF4.OptionsColumn.AllowMove = False
        colVirEuroEnAttenteFrame2GrilleVIR_MOTIF4.OptionsColumn.AllowSize = False
        colVirEuroEnAttenteFrame2GrilleVIR_MOTIF4.OptionsColumn.FixedWidth = True
        colVirEuroEnAttenteFrame2GrilleVIR_MOTIF4.OptionsColumn.ReadOnly = True
        colVirEuroEnAttenteFrame2GrilleVIR_MOTIF4.OptionsColumn.ShowCaption = False
        colVirEuroEnAttenteFrame2GrilleVIR_MOTIF4.OptionsColumn.ShowInCustomizationForm = False
        colVirEuroEnAttenteFrame2GrilleVIR_MOTIF4.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVirEuroEnAttenteFrame2GrilleVIR_BQE_AD1
        '
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_AD1.Caption = "VIR_BQE_AD1"
        ' VIR_BQE_AD1 to VIR_BQE_AD3 are three separate bank address columns. They are distinct
        ' from the VIR_AD1 to VIR_AD3 columns declared further down.
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_AD1.FieldName = "VIR_BQE_AD1"
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_AD1.Name = "colVirEuroEnAttenteFrame2GrilleVIR_BQE_AD1"
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_AD1.OptionsColumn.AllowEdit = False
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_AD1.OptionsColumn.AllowFocus = False
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_AD1.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_AD1.OptionsColumn.AllowIncrementalSearch = False
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_AD1.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_AD1.OptionsColumn.AllowMove = False
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_AD1.OptionsColumn.AllowSize = False
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_AD1.OptionsColumn.FixedWidth = True
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_AD1.OptionsColumn.ReadOnly = True
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_AD1.OptionsColumn.ShowCaption = False
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_AD1.OptionsColumn.ShowInCustomizationForm = False
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_AD1.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVirEuroEnAttenteFrame2GrilleVIR_BQE_AD2
        '
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_AD2.Caption = "VIR_BQE_AD2"
        ' Second bank address field, with the same hidden, unfocusable, fixed-width settings as
        ' the first.
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_AD2.FieldName = "VIR_BQE_AD2"
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_AD2.Name = "colVirEuroEnAttenteFrame2GrilleVIR_BQE_AD2"
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_AD2.OptionsColumn.AllowEdit = False
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_AD2.OptionsColumn.AllowFocus = False
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_AD2.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_AD2.OptionsColumn.AllowIncrementalSearch = False
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_AD2.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_AD2.OptionsColumn.AllowMove = False
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_AD2.OptionsColumn.AllowSize = False
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_AD2.OptionsColumn.FixedWidth = True
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_AD2.OptionsColumn.ReadOnly = True
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_AD2.OptionsColumn.ShowCaption = False
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_AD2.OptionsColumn.ShowInCustomizationForm = False
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_AD2.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVirEuroEnAttenteFrame2GrilleVIR_BQE_AD3
        '
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_AD3.Caption = "VIR_BQE_AD3"
        ' Third and last bank address field. Its caption and field name follow the same numbering
        ' as the two before it.
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_AD3.FieldName = "VIR_BQE_AD3"
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_AD3.Name = "colVirEuroEnAttenteFrame2GrilleVIR_BQE_AD3"
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_AD3.OptionsColumn.AllowEdit = False
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_AD3.OptionsColumn.AllowFocus = False
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_AD3.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_AD3.OptionsColumn.AllowIncrementalSearch = False
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_AD3.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_AD3.OptionsColumn.AllowMove = False
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_AD3.OptionsColumn.AllowSize = False
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_AD3.OptionsColumn.FixedWidth = True
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_AD3.OptionsColumn.ReadOnly = True
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_AD3.OptionsColumn.ShowCaption = False
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_AD3.OptionsColumn.ShowInCustomizationForm = False
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_AD3.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVirEuroEnAttenteFrame2GrilleVIR_BQE_BIC
        '
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_BIC.Caption = "VIR_BQE_BIC"
        ' The bank BIC is kept as a hidden text column next to the bank name, which is shown in
        ' the visible Banque column.
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_BIC.FieldName = "VIR_BQE_BIC"
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_BIC.Name = "colVirEuroEnAttenteFrame2GrilleVIR_BQE_BIC"
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_BIC.OptionsColumn.AllowEdit = False
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_BIC.OptionsColumn.AllowFocus = False
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_BIC.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_BIC.OptionsColumn.AllowIncrementalSearch = False
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_BIC.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_BIC.OptionsColumn.AllowMove = False
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_BIC.OptionsColumn.AllowSize = False
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_BIC.OptionsColumn.FixedWidth = True
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_BIC.OptionsColumn.ReadOnly = True
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_BIC.OptionsColumn.ShowCaption = False
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_BIC.OptionsColumn.ShowInCustomizationForm = False
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_BIC.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVirEuroEnAttenteFrame2GrilleVIR_BQE_CODEPAYS
        '
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_CODEPAYS.Caption = "VIR_BQE_CODEPAYS"
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_CODEPAYS.FieldName = "VIR_BQE_CODEPAYS"
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_CODEPAYS.Name = "colVirEuroEnAttenteFrame2GrilleVIR_BQE_CODEPAYS"
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_CODEPAYS.OptionsColumn.AllowEdit = False
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_CODEPAYS.OptionsColumn.AllowFocus = False
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_CODEPAYS.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_CODEPAYS.OptionsColumn.AllowIncrementalSearch = False
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_CODEPAYS.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_CODEPAYS.OptionsColumn.AllowMove = False
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_CODEPAYS.OptionsColumn.AllowSize = False
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_CODEPAYS.OptionsColumn.FixedWidth = True
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_CODEPAYS.OptionsColumn.ReadOnly = True
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_CODEPAYS.OptionsColumn.ShowCaption = False
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_CODEPAYS.OptionsColumn.ShowInCustomizationForm = False
        colVirEuroEnAttenteFrame2GrilleVIR_BQE_CODEPAYS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVirEuroEnAttenteFrame2GrilleVIR_AD1
        '
        colVirEuroEnAttenteFrame2GrilleVIR_AD1.Caption = "VIR_AD1"
        ' VIR_AD1 to VIR_AD3 are three hidden address columns separate from the bank address set,
        ' each a String with no display settings of its own.
        colVirEuroEnAttenteFrame2GrilleVIR_AD1.FieldName = "VIR_AD1"
        colVirEuroEnAttenteFrame2GrilleVIR_AD1.Name = "colVirEuroEnAttenteFrame2GrilleVIR_AD1"
        colVirEuroEnAttenteFrame2GrilleVIR_AD1.OptionsColumn.AllowEdit = False
        colVirEuroEnAttenteFrame2GrilleVIR_AD1.OptionsColumn.AllowFocus = False
        colVirEuroEnAttenteFrame2GrilleVIR_AD1.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirEuroEnAttenteFrame2GrilleVIR_AD1.OptionsColumn.AllowIncrementalSearch = False
        colVirEuroEnAttenteFrame2GrilleVIR_AD1.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirEuroEnAttenteFrame2GrilleVIR_AD1.OptionsColumn.AllowMove = False
        colVirEuroEnAttenteFrame2GrilleVIR_AD1.OptionsColumn.AllowSize = False
        colVirEuroEnAttenteFrame2GrilleVIR_AD1.OptionsColumn.FixedWidth = True
        colVirEuroEnAttenteFrame2GrilleVIR_AD1.OptionsColumn.ReadOnly = True
        colVirEuroEnAttenteFrame2GrilleVIR_AD1.OptionsColumn.ShowCaption = False
        colVirEuroEnAttenteFrame2GrilleVIR_AD1.OptionsColumn.ShowInCustomizationForm = False
        colVirEuroEnAttenteFrame2GrilleVIR_AD1.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVirEuroEnAttenteFrame2GrilleVIR_AD2
        '
        colVirEuroEnAttenteFrame2GrilleVIR_AD2.Caption = "VIR_AD2"
        ' Second of the three address columns. It is configured exactly like VIR_AD1, so the three
        ' can be handled in the same way.
        colVirEuroEnAttenteFrame2GrilleVIR_AD2.FieldName = "VIR_AD2"
        colVirEuroEnAttenteFrame2GrilleVIR_AD2.Name = "colVirEuroEnAttenteFrame2GrilleVIR_AD2"
        colVirEuroEnAttenteFrame2GrilleVIR_AD2.OptionsColumn.AllowEdit = False
        colVirEuroEnAttenteFrame2GrilleVIR_AD2.OptionsColumn.AllowFocus = False
        colVirEuroEnAttenteFrame2GrilleVIR_AD2.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirEuroEnAttenteFrame2GrilleVIR_AD2.OptionsColumn.AllowIncrementalSearch = False
        colVirEuroEnAttenteFrame2GrilleVIR_AD2.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirEuroEnAttenteFrame2GrilleVIR_AD2.OptionsColumn.AllowMove = False
        colVirEuroEnAttenteFrame2GrilleVIR_AD2.OptionsColumn.AllowSize = False
        colVirEuroEnAttenteFrame2GrilleVIR_AD2.OptionsColumn.FixedWidth = True
        colVirEuroEnAttenteFrame2GrilleVIR_AD2.OptionsColumn.ReadOnly = True
        colVirEuroEnAttenteFrame2GrilleVIR_AD2.OptionsColumn.ShowCaption = False
        colVirEuroEnAttenteFrame2GrilleVIR_AD2.OptionsColumn.ShowInCustomizationForm = False
        colVirEuroEnAttenteFrame2GrilleVIR_AD2.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVirEuroEnAttenteFrame2GrilleVIR_AD3
        '
        colVirEuroEnAttenteFrame2GrilleVIR_AD3.Caption = "VIR_AD3"
        ' Third address column, closing the VIR_AD set.
        colVirEuroEnAttenteFrame2GrilleVIR_AD3.FieldName = "VIR_AD3"
        colVirEuroEnAttenteFrame2GrilleVIR_AD3.Name = "colVirEuroEnAttenteFrame2GrilleVIR_AD3"
        colVirEuroEnAttenteFrame2GrilleVIR_AD3.OptionsColumn.AllowEdit = False
        colVirEuroEnAttenteFrame2GrilleVIR_AD3.OptionsColumn.AllowFocus = False
        colVirEuroEnAttenteFrame2GrilleVIR_AD3.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirEuroEnAttenteFrame2GrilleVIR_AD3.OptionsColumn.AllowIncrementalSearch = False
        colVirEuroEnAttenteFrame2GrilleVIR_AD3.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirEuroEnAttenteFrame2GrilleVIR_AD3.OptionsColumn.AllowMove = False
        colVirEuroEnAttenteFrame2GrilleVIR_AD3.OptionsColumn.AllowSize = False
        colVirEuroEnAttenteFrame2GrilleVIR_AD3.OptionsColumn.FixedWidth = True
        colVirEuroEnAttenteFrame2GrilleVIR_AD3.OptionsColumn.ReadOnly = True
        colVirEuroEnAttenteFrame2GrilleVIR_AD3.OptionsColumn.ShowCaption = False
        colVirEuroEnAttenteFrame2GrilleVIR_AD3.OptionsColumn.ShowInCustomizationForm = False
        colVirEuroEnAttenteFrame2GrilleVIR_AD3.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVirEuroEnAttenteFrame2GrilleVIR_IBAN_FORMAT
        '
        colVirEuroEnAttenteFrame2GrilleVIR_IBAN_FORMAT.Caption = "VIR_IBAN_FORMAT"
        colVirEuroEnAttenteFrame2GrilleVIR_IBAN_FORMAT.FieldName = "VIR_IBAN_FORMAT"
        colVirEuroEnAttenteFrame2GrilleVIR_IBAN_FORMAT.Name = "colVirEuroEnAttenteFrame2GrilleVIR_IBAN_FORMAT"
        colVirEuroEnAttenteFrame2GrilleVIR_IBAN_FORMAT.OptionsColumn.AllowEdit = False
        colVirEuroEnAttenteFrame2GrilleVIR_IBAN_FORMAT.OptionsColumn.AllowFocus = False
        colVirEuroEnAttenteFrame2GrilleVIR_IBAN_FORMAT.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirEuroEnAttenteFrame2GrilleVIR_IBAN_FORMAT.OptionsColumn.AllowIncrementalSearch = False
        colVirEuroEnAttenteFrame2GrilleVIR_IBAN_FORMAT.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirEuroEnAttenteFrame2GrilleVIR_IBAN_FORMAT.OptionsColumn.AllowMove = False
        colVirEuroEnAttenteFrame2GrilleVIR_IBAN_FORMAT.OptionsColumn.AllowSize = False
        colVirEuroEnAttenteFrame2GrilleVIR_IBAN_FORMAT.OptionsColumn.FixedWidth = True
        colVirEuroEnAttenteFrame2GrilleVIR_IBAN_FORMAT.OptionsColumn.ReadOnly = True
        colVirEuroEnAttenteFrame2GrilleVIR_IBAN_FORMAT.OptionsColumn.ShowCaption = False
        colVirEuroEnAttenteFrame2GrilleVIR_IBAN_FORMAT.OptionsColumn.ShowInCustomizationForm = False
        colVirEuroEnAttenteFrame2GrilleVIR_IBAN_FORMAT.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVirEuroEnAttenteFrame2GrilleVIR_MODE_REG_TEXT
        '
        colVirEuroEnAttenteFrame2GrilleVIR_MODE_REG_TEXT.Caption = "VIR_MODE_REG_TEXT"
        ' Text counterpart of VIR_MODE_REG, held as its own hidden string column.
        colVirEuroEnAttenteFrame2GrilleVIR_MODE_REG_TEXT.FieldName = "VIR_MODE_REG_TEXT"
        colVirEuroEnAttenteFrame2GrilleVIR_MODE_REG_TEXT.Name = "colVirEuroEnAttenteFrame2GrilleVIR_MODE_REG_TEXT"
        colVirEuroEnAttenteFrame2GrilleVIR_MODE_REG_TEXT.OptionsColumn.AllowEdit = False
        colVirEuroEnAttenteFrame2GrilleVIR_MODE_REG_TEXT.OptionsColumn.AllowFocus = False
        colVirEuroEnAttenteFrame2GrilleVIR_MODE_REG_TEXT.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirEuroEnAttenteFrame2GrilleVIR_MODE_REG_TEXT.OptionsColumn.AllowIncrementalSearch = False
        colVirEuroEnAttenteFrame2GrilleVIR_MODE_REG_TEXT.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirEuroEnAttenteFrame2GrilleVIR_MODE_REG_TEXT.OptionsColumn.AllowMove = False
        colVirEuroEnAttenteFrame2GrilleVIR_MODE_REG_TEXT.OptionsColumn.AllowSize = False
        colVirEuroEnAttenteFrame2GrilleVIR_MODE_REG_TEXT.OptionsColumn.FixedWidth = True
        colVirEuroEnAttenteFrame2GrilleVIR_MODE_REG_TEXT.OptionsColumn.ReadOnly = True
        colVirEuroEnAttenteFrame2GrilleVIR_MODE_REG_TEXT.OptionsColumn.ShowCaption = False
        colVirEuroEnAttenteFrame2GrilleVIR_MODE_REG_TEXT.OptionsColumn.ShowInCustomizationForm = False
        colVirEuroEnAttenteFrame2GrilleVIR_MODE_REG_TEXT.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVirEuroEnAttenteFrame2GrilleVIR_FRAIS_TEXT
        '
        colVirEuroEnAttenteFrame2GrilleVIR_FRAIS_TEXT.Caption = "VIR_FRAIS_TEXT"
        ' Text counterpart of VIR_FRAIS and the last of the 23 hidden string columns in the run.
        colVirEuroEnAttenteFrame2GrilleVIR_FRAIS_TEXT.FieldName = "VIR_FRAIS_TEXT"
        colVirEuroEnAttenteFrame2GrilleVIR_FRAIS_TEXT.Name = "colVirEuroEnAttenteFrame2GrilleVIR_FRAIS_TEXT"
        colVirEuroEnAttenteFrame2GrilleVIR_FRAIS_TEXT.OptionsColumn.AllowEdit = False
        colVirEuroEnAttenteFrame2GrilleVIR_FRAIS_TEXT.OptionsColumn.AllowFocus = False
        colVirEuroEnAttenteFrame2GrilleVIR_FRAIS_TEXT.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirEuroEnAttenteFrame2GrilleVIR_FRAIS_TEXT.OptionsColumn.AllowIncrementalSearch = False
        colVirEuroEnAttenteFrame2GrilleVIR_FRAIS_TEXT.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirEuroEnAttenteFrame2GrilleVIR_FRAIS_TEXT.OptionsColumn.AllowMove = False
        colVirEuroEnAttenteFrame2GrilleVIR_FRAIS_TEXT.OptionsColumn.AllowSize = False
        colVirEuroEnAttenteFrame2GrilleVIR_FRAIS_TEXT.OptionsColumn.FixedWidth = True
        colVirEuroEnAttenteFrame2GrilleVIR_FRAIS_TEXT.OptionsColumn.ReadOnly = True
        colVirEuroEnAttenteFrame2GrilleVIR_FRAIS_TEXT.OptionsColumn.ShowCaption = False
        colVirEuroEnAttenteFrame2GrilleVIR_FRAIS_TEXT.OptionsColumn.ShowInCustomizationForm = False
        ' As with every hidden column, the String type only decides how values compare and sort.
        ' The value is never drawn, because the column has no VisibleIndex.
        colVirEuroEnAttenteFrame2GrilleVIR_FRAIS_TEXT.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVirEuroEnAttenteFrame2GrilleVIR_REPERE
        '
        colVirEuroEnAttenteFrame2GrilleVIR_REPERE.Caption = "Groupe"
        colVirEuroEnAttenteFrame2GrilleVIR_REPERE.FieldName = "VIR_REPERE"
        ' The 60-pixel minimum is the lowest floor among the visible text columns, so the Groupe
        ' column can narrow more than any other visible text column.
        colVirEuroEnAttenteFrame2GrilleVIR_REPERE.MinWidth = 60
        colVirEuroEnAttenteFrame2GrilleVIR_REPERE.Name = "colVirEuroEnAttenteFrame2GrilleVIR_REPERE"
        colVirEuroEnAttenteFrame2GrilleVIR_REPERE.OptionsColumn.AllowEdit = False
        colVirEuroEnAttenteFrame2GrilleVIR_REPERE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colVirEuroEnAttenteFrame2GrilleVIR_REPERE.Visible = True
        ' VisibleIndex 7 makes Groupe the rightmost visible column, even though it is declared
        ' last and follows the hidden columns in the collection.
        colVirEuroEnAttenteFrame2GrilleVIR_REPERE.VisibleIndex = 7
        ' Preferred width 115 completes the visible total of 959 pixels: 50, 147, 175, 134, 77,
        ' 128, 133 and this 115.
        colVirEuroEnAttenteFrame2GrilleVIR_REPERE.Width = 115
        '
        'gcFrame2VirEuroEnAttente
        '
        General.gfrmMainForm.kpFrame2_31.Controls.Add(gcFrame2VirEuroEnAttente)
        CType(gcFrame2VirEuroEnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame2VirEuroEnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        ' Ends initialisation of the image-combo editor last. Its settings are then applied
        ' together to every cell of the icon column that uses it.
        CType(RIICBVirEuroEnAttenteFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout with True performs the deferred layout immediately. That is when Dock.Fill
        ' takes effect and the grid is resized from its 951 by 313 starting size to fill
        ' kpFrame2_31.
        General.gfrmMainForm.kpFrame2_31.ResumeLayout(True)
    End Sub
End Module
