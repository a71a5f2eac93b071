' Builds the read-only DevExpress grid that lists destinataires with their SDD data and hosts it,
' filling the whole area, inside the main form's kpFrame2_SDD4 panel. The grid control, its single
' GridView, seventeen columns and an image-combo editor are created fresh and stored in
' module-level variables shared with other code. They are then configured between the
' BeginInit/EndInit and SuspendLayout/ResumeLayout pairs, so the grid and panel apply every
' setting in one pass. Ten columns are shown, ordered by their VisibleIndex values. The others
' carry identifiers and codes that stay hidden from the user but remain part of each row. Rows
' sort ascending by destination code, several rows can be selected at once, and no cell can be
' edited.
Partial Module DataGrid1

    '======================================================================
    '====================== SDD_GROUPE_DEST ===============================
    '======================================================================
    'Ici on affiche les destinataires avec leur SDD
    '======================================================================
    '======================================================================

    Public Sub CreerGrilleSDD_GROUPE_DEST()

        ' Each call replaces the shared module-level grid, view, column and editor variables with
        ' new instances, so code elsewhere that reads these variables sees only the objects from
        ' the latest call.
        gcFrame2SDDGroupeDeDest = New DevExpress.XtraGrid.GridControl()
        gvFrame2SDDGroupeDeDest = New DevExpress.XtraGrid.Views.Grid.GridView
        ' Every column is created before any property is set, because the view's Columns.AddRange
        ' and the SortInfo entry below refer to these objects, and those references must not be
        ' Nothing when they run.
        colSDDGroupeDeDestFrame2GrilleID_LIGNE = New DevExpress.XtraGrid.Columns.GridColumn()
        ' The image combo editor must exist before the grid's RepositoryItems.AddRange call, which
        ' registers it so that columns of this grid can use it as a cell editor.
        RIICBSDDGroupeDeDestFrame2Grille_IMAGE = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        colSDDGroupeDeDestFrame2GrilleDEST_CODEPAYS = New DevExpress.XtraGrid.Columns.GridColumn()
        colSDDGroupeDeDestFrame2GrilleDEST_CODE = New DevExpress.XtraGrid.Columns.GridColumn()
        colSDDGroupeDeDestFrame2GrilleDD_RS = New DevExpress.XtraGrid.Columns.GridColumn()
        colSDDGroupeDeDestFrame2GrilleICS = New DevExpress.XtraGrid.Columns.GridColumn()
        colSDDGroupeDeDestFrame2GrilleMANDAT_REF = New DevExpress.XtraGrid.Columns.GridColumn()
        colSDDGroupeDeDestFrame2GrilleDD_MONTANT = New DevExpress.XtraGrid.Columns.GridColumn()
        colSDDGroupeDeDestFrame2GrilleDD_REPERE = New DevExpress.XtraGrid.Columns.GridColumn()
        colSDDGroupeDeDestFrame2GrilleDD_AGENCE = New DevExpress.XtraGrid.Columns.GridColumn()
        colSDDGroupeDeDestFrame2GrilleDOD_IBAN = New DevExpress.XtraGrid.Columns.GridColumn()
        colSDDGroupeDeDestFrame2GrilleDEST_REF_ID = New DevExpress.XtraGrid.Columns.GridColumn()
        colSDDGroupeDeDestFrame2GrilleID_DEST = New DevExpress.XtraGrid.Columns.GridColumn()
        colSDDGroupeDeDestFrame2GrilleDOD_CODE = New DevExpress.XtraGrid.Columns.GridColumn()
        colSDDGroupeDeDestFrame2GrilleBQE_NOM = New DevExpress.XtraGrid.Columns.GridColumn()
        colSDDGroupeDeDestFrame2GrilleID_BANQUE = New DevExpress.XtraGrid.Columns.GridColumn()
        colSDDGroupeDeDestFrame2GrilleDD_RI = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDGroupeDeDestFrame2GrilleDD_AUTO = New DevExpress.XtraGrid.Columns.GridColumn

        ' BeginInit on the control, view and editor delays their internal initialisation until the
        ' matching EndInit calls at the end. Properties that depend on each other, such as
        ' MainView, the column list and the sort order, can then be set in any order without the
        ' grid rebuilding in between.
        CType(gcFrame2SDDGroupeDeDest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2SDDGroupeDeDest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RIICBSDDGroupeDeDestFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Suspending the host panel's layout stops it from repositioning children while the docked
        ' grid is added, and the layout is recalculated once by ResumeLayout at the end.
        gfrmMainForm.kpFrame2_SDD4.SuspendLayout()

        '
        'gcFrame2SDDGroupeDeDest
        '
        gcFrame2SDDGroupeDeDest.ContextMenuStrip = gfrmMainForm.cmsGCFrame2
        ' Dock Fill makes the panel size the grid to its whole client area, so the Location and
        ' Size values set below are overridden once layout resumes.
        gcFrame2SDDGroupeDeDest.Dock = System.Windows.Forms.DockStyle.Fill
        gcFrame2SDDGroupeDeDest.Location = New System.Drawing.Point(0, 0)
        ' MainView names the view that displays the data; the same view is also added to
        ' ViewCollection and given this control as its GridControl, so the two objects point at
        ' each other.
        gcFrame2SDDGroupeDeDest.MainView = gvFrame2SDDGroupeDeDest
        gcFrame2SDDGroupeDeDest.Margin = New System.Windows.Forms.Padding(0)
        gcFrame2SDDGroupeDeDest.Name = "gcFrame2SDDGroupeDeDest"
        ' Adding the editor to the grid's own repository scopes it to this grid, so only this
        ' grid's columns can reference it as a ColumnEdit.
        gcFrame2SDDGroupeDeDest.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {RIICBSDDGroupeDeDestFrame2Grille_IMAGE})
        gcFrame2SDDGroupeDeDest.Size = New System.Drawing.Size(999, 294)
        gcFrame2SDDGroupeDeDest.TabIndex = 6
        ' AllowDrop lets the grid raise the standard WinForms drag-and-drop events (DragEnter,
        ' DragDrop). This method attaches no handlers to them.
        gcFrame2SDDGroupeDeDest.AllowDrop = True
        gcFrame2SDDGroupeDeDest.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2SDDGroupeDeDest})
        '
        'gvFrame2SDDGroupeDeDest
        '
        gvFrame2SDDGroupeDeDest.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The array order here sets the column collection order, not the on-screen order. The
        ' displayed order comes only from each column's VisibleIndex, and a column with no
        ' VisibleIndex set and Visible left False stays out of view.
        gvFrame2SDDGroupeDeDest.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colSDDGroupeDeDestFrame2GrilleID_LIGNE, colSDDGroupeDeDestFrame2GrilleDEST_CODE, colSDDGroupeDeDestFrame2GrilleDD_RS, colSDDGroupeDeDestFrame2GrilleDEST_CODEPAYS, colSDDGroupeDeDestFrame2GrilleBQE_NOM, colSDDGroupeDeDestFrame2GrilleDD_MONTANT, colSDDGroupeDeDestFrame2GrilleDD_AGENCE, colSDDGroupeDeDestFrame2GrilleDOD_IBAN, colSDDGroupeDeDestFrame2GrilleDEST_REF_ID, colSDDGroupeDeDestFrame2GrilleID_DEST, colSDDGroupeDeDestFrame2GrilleDOD_CODE, colSDDGroupeDeDestFrame2GrilleDD_REPERE, colSDDGroupeDeDestFrame2GrilleID_BANQUE, colSDDGroupeDeDestFrame2GrilleICS, colSDDGroupeDeDestFrame2GrilleMANDAT_REF, colSDDGroupeDeDestFrame2GrilleDD_RI, colSDDGroupeDeDestFrame2GrilleDD_AUTO})
        ' CellFocus draws the focus rectangle around the single focused cell. Because
        ' EnableAppearanceFocusedCell is False below, that cell gets no separate colour from the
        ' rest of the focused row.
        gvFrame2SDDGroupeDeDest.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        gvFrame2SDDGroupeDeDest.GridControl = gcFrame2SDDGroupeDeDest
        gvFrame2SDDGroupeDeDest.Name = "gvFrame2SDDGroupeDeDest"
        ' NewItemRowText is shown only when the view displays its new-item row. With Editable
        ' False, rows cannot be added through the grid.
        gvFrame2SDDGroupeDeDest.NewItemRowText = "Aucun élément n'est sélectionné"
        ' Incremental search lets the user type characters to jump to the first matching row in
        ' the focused column. The hidden columns opt out, so they cannot be searched even by code
        ' that focuses them.
        gvFrame2SDDGroupeDeDest.OptionsBehavior.AllowIncrementalSearch = True
        ' Editable False at view level makes every cell read-only regardless of column settings.
        ' The per-column AllowEdit False lines keep columns read-only even if this flag is later
        ' turned on.
        gvFrame2SDDGroupeDeDest.OptionsBehavior.Editable = False
        ' LayoutVersion is compared with the version stored in any saved layout that is restored
        ' into this view. When they differ, the view raises its LayoutUpgrade event, so this
        ' string must change whenever the column set changes in a way old saved layouts should not
        ' silently override.
        gvFrame2SDDGroupeDeDest.OptionsLayout.LayoutVersion = "1"
        gvFrame2SDDGroupeDeDest.OptionsSelection.EnableAppearanceFocusedCell = False
        ' MultiSelect lets the user select several rows with Ctrl or Shift. Code reading the
        ' selection must use the view's selected-rows list rather than only the focused row.
        gvFrame2SDDGroupeDeDest.OptionsSelection.MultiSelect = True
        ' Hiding the group panel, together with AllowGroup False on the hidden columns, keeps the
        ' user from regrouping the list by dragging headers there.
        gvFrame2SDDGroupeDeDest.OptionsView.ShowGroupPanel = False
        gvFrame2SDDGroupeDeDest.OptionsView.ShowIndicator = False
        ' AllowFilter False removes the filter buttons from column headers, so the user always
        ' sees every row the data source supplies.
        gvFrame2SDDGroupeDeDest.OptionsCustomization.AllowFilter = False
        gvFrame2SDDGroupeDeDest.PaintStyleName = "Skin"
        ' The default sort is ascending on DEST_CODE. For example, rows with codes "B12", "A07"
        ' and "A10" display as A07, A10, B12, compared as strings because the column's type is
        ' String, so "A10" sorts before "A9".
        gvFrame2SDDGroupeDeDest.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colSDDGroupeDeDestFrame2GrilleDEST_CODE, DevExpress.Data.ColumnSortOrder.Ascending)})
        ' ViewCaption text appears only if the view's caption bar is switched on, which this
        ' method does not do.
        gvFrame2SDDGroupeDeDest.ViewCaption = "Portefeuille"
        '
        'colSDDGroupeDeDestFrame2GrilleID_LIGNE
        '
        colSDDGroupeDeDestFrame2GrilleID_LIGNE.Caption = "ID_LIGNE"
        ' FieldName is the key used to fetch this column's value from each row, and the same name
        ' is used when code reads a cell by field. Caption is only the header text.
        colSDDGroupeDeDestFrame2GrilleID_LIGNE.FieldName = "ID_LIGNE"
        colSDDGroupeDeDestFrame2GrilleID_LIGNE.Name = "colSDDGroupeDeDestFrame2GrilleID_LIGNE"
        ' The ID_LIGNE column is locked down on every axis: it cannot be focused, grouped, merged,
        ' moved, resized or searched. With Visible never set and ShowInCustomizationForm False,
        ' the user has no way to bring it on screen, yet its value stays available in each row.
        colSDDGroupeDeDestFrame2GrilleID_LIGNE.OptionsColumn.AllowEdit = False
        colSDDGroupeDeDestFrame2GrilleID_LIGNE.OptionsColumn.AllowFocus = False
        colSDDGroupeDeDestFrame2GrilleID_LIGNE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSDDGroupeDeDestFrame2GrilleID_LIGNE.OptionsColumn.AllowIncrementalSearch = False
        colSDDGroupeDeDestFrame2GrilleID_LIGNE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSDDGroupeDeDestFrame2GrilleID_LIGNE.OptionsColumn.AllowMove = False
        colSDDGroupeDeDestFrame2GrilleID_LIGNE.OptionsColumn.AllowSize = False
        colSDDGroupeDeDestFrame2GrilleID_LIGNE.OptionsColumn.FixedWidth = True
        colSDDGroupeDeDestFrame2GrilleID_LIGNE.OptionsColumn.ReadOnly = True
        ' ShowCaption False and ShowInCustomizationForm False keep this identifier out of both the
        ' header area and the column chooser.
        colSDDGroupeDeDestFrame2GrilleID_LIGNE.OptionsColumn.ShowCaption = False
        colSDDGroupeDeDestFrame2GrilleID_LIGNE.OptionsColumn.ShowInCustomizationForm = False
        ' UnboundType Integer fixes the value type the grid uses for this column when sorting and
        ' comparing, so 10 sorts after 9 rather than before it as text would.
        colSDDGroupeDeDestFrame2GrilleID_LIGNE.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        '
        'RIICBSDDGroupeDeDestFrame2Grille_IMAGE
        '
        RIICBSDDGroupeDeDestFrame2Grille_IMAGE.AutoHeight = False
        ' A single Combo button is declared, but ShowDropDown Never below means pressing it opens
        ' no list.
        RIICBSDDGroupeDeDestFrame2Grille_IMAGE.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        RIICBSDDGroupeDeDestFrame2Grille_IMAGE.CycleOnDblClick = False
        RIICBSDDGroupeDeDestFrame2Grille_IMAGE.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        ' The editor has one item: stored value "0" shows image index 4 with an empty description.
        ' Any other cell value matches no item and is drawn without that image.
        RIICBSDDGroupeDeDestFrame2Grille_IMAGE.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", "0", 4)})
        RIICBSDDGroupeDeDestFrame2Grille_IMAGE.Name = "RIICBSDDGroupeDeDestFrame2Grille_IMAGE"
        ' ReadOnly on the editor blocks value changes even if a column using it were made
        ' editable. CycleOnDblClick False stops a double-click from stepping through item values.
        RIICBSDDGroupeDeDestFrame2Grille_IMAGE.ReadOnly = True
        ' Never showing the dropdown, together with UseCtrlScroll False, leaves the editor purely
        ' as a value-to-image display.
        RIICBSDDGroupeDeDestFrame2Grille_IMAGE.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        RIICBSDDGroupeDeDestFrame2Grille_IMAGE.ShowPopupShadow = False
        RIICBSDDGroupeDeDestFrame2Grille_IMAGE.UseCtrlScroll = False
        '
        'colSDDGroupeDeDestFrame2GrilleDEST_CODEPAYS
        '
        colSDDGroupeDeDestFrame2GrilleDEST_CODEPAYS.Caption = "DEST_CODEPAYS"
        ' DEST_CODEPAYS follows the same hidden, locked pattern as ID_LIGNE. Its Width of 49
        ' applies only if the column is made visible.
        colSDDGroupeDeDestFrame2GrilleDEST_CODEPAYS.FieldName = "DEST_CODEPAYS"
        colSDDGroupeDeDestFrame2GrilleDEST_CODEPAYS.Name = "colSDDGroupeDeDestFrame2GrilleDEST_CODEPAYS"
        colSDDGroupeDeDestFrame2GrilleDEST_CODEPAYS.OptionsColumn.AllowEdit = False
        colSDDGroupeDeDestFrame2GrilleDEST_CODEPAYS.OptionsColumn.AllowFocus = False
        colSDDGroupeDeDestFrame2GrilleDEST_CODEPAYS.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSDDGroupeDeDestFrame2GrilleDEST_CODEPAYS.OptionsColumn.AllowIncrementalSearch = False
        colSDDGroupeDeDestFrame2GrilleDEST_CODEPAYS.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSDDGroupeDeDestFrame2GrilleDEST_CODEPAYS.OptionsColumn.AllowMove = False
        colSDDGroupeDeDestFrame2GrilleDEST_CODEPAYS.OptionsColumn.AllowSize = False
        colSDDGroupeDeDestFrame2GrilleDEST_CODEPAYS.OptionsColumn.FixedWidth = True
        colSDDGroupeDeDestFrame2GrilleDEST_CODEPAYS.OptionsColumn.ReadOnly = True
        colSDDGroupeDeDestFrame2GrilleDEST_CODEPAYS.OptionsColumn.ShowCaption = False
        colSDDGroupeDeDestFrame2GrilleDEST_CODEPAYS.OptionsColumn.ShowInCustomizationForm = False
        colSDDGroupeDeDestFrame2GrilleDEST_CODEPAYS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        ' FixedWidth and AllowSize False pin this width, so best-fit and user resizing do not
        ' change it once it is shown.
        colSDDGroupeDeDestFrame2GrilleDEST_CODEPAYS.Width = 49
        '
        'colSDDGroupeDeDestFrame2GrilleDEST_CODE
        '
        colSDDGroupeDeDestFrame2GrilleDEST_CODE.AppearanceCell.Options.UseTextOptions = True
        ' UseTextOptions must be True, or the HAlignment on the next line is ignored and the cell
        ' keeps the skin's default alignment.
        colSDDGroupeDeDestFrame2GrilleDEST_CODE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colSDDGroupeDeDestFrame2GrilleDEST_CODE.Caption = "Code destinataire"
        colSDDGroupeDeDestFrame2GrilleDEST_CODE.FieldName = "DEST_CODE"
        ' MinWidth sets a floor below which neither the user nor automatic column sizing can
        ' shrink the column. Width 120 is the starting width and respects that floor.
        colSDDGroupeDeDestFrame2GrilleDEST_CODE.MinWidth = 110
        colSDDGroupeDeDestFrame2GrilleDEST_CODE.Name = "colSDDGroupeDeDestFrame2GrilleDEST_CODE"
        colSDDGroupeDeDestFrame2GrilleDEST_CODE.OptionsColumn.AllowEdit = False
        colSDDGroupeDeDestFrame2GrilleDEST_CODE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSDDGroupeDeDestFrame2GrilleDEST_CODE.Visible = True
        ' VisibleIndex 0 puts the destination code in the leftmost position, which is also the
        ' sort column set on the view.
        colSDDGroupeDeDestFrame2GrilleDEST_CODE.VisibleIndex = 0
        colSDDGroupeDeDestFrame2GrilleDEST_CODE.Width = 120
        '
        'colSDDGroupeDeDestFrame2GrilleDD_RS
        '
        colSDDGroupeDeDestFrame2GrilleDD_RS.Caption = "Nom ou raison sociale"
        ' DD_RS is shown under a name or company-name caption, placed second from the left with
        ' VisibleIndex 1.
        colSDDGroupeDeDestFrame2GrilleDD_RS.FieldName = "DD_RS"
        colSDDGroupeDeDestFrame2GrilleDD_RS.MinWidth = 130
        colSDDGroupeDeDestFrame2GrilleDD_RS.Name = "colSDDGroupeDeDestFrame2GrilleDD_RS"
        colSDDGroupeDeDestFrame2GrilleDD_RS.OptionsColumn.AllowEdit = False
        colSDDGroupeDeDestFrame2GrilleDD_RS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSDDGroupeDeDestFrame2GrilleDD_RS.Visible = True
        colSDDGroupeDeDestFrame2GrilleDD_RS.VisibleIndex = 1
        colSDDGroupeDeDestFrame2GrilleDD_RS.Width = 156
        '
        'colSDDGroupeDeDestFrame2GrilleICS
        '
        colSDDGroupeDeDestFrame2GrilleICS.Caption = "ICS pour ce groupe"
        ' The column's variable name ends in ICS, but its FieldName is MANDAT_ICS. Code that reads
        ' cell values must use "MANDAT_ICS", not "ICS".
        colSDDGroupeDeDestFrame2GrilleICS.FieldName = "MANDAT_ICS"
        colSDDGroupeDeDestFrame2GrilleICS.MinWidth = 130
        colSDDGroupeDeDestFrame2GrilleICS.Name = "colSDDGroupeDeDestFrame2GrilleICS"
        colSDDGroupeDeDestFrame2GrilleICS.OptionsColumn.AllowEdit = False
        colSDDGroupeDeDestFrame2GrilleICS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSDDGroupeDeDestFrame2GrilleICS.Visible = True
        ' VisibleIndex 15 and the 16 given to MANDAT_REF are the highest indexes in this grid, so
        ' these two columns appear after every other visible column.
        colSDDGroupeDeDestFrame2GrilleICS.VisibleIndex = 15
        colSDDGroupeDeDestFrame2GrilleICS.Width = 156
        '
        'colSDDGroupeDeDestFrame2GrilleMANDAT_REF
        '
        colSDDGroupeDeDestFrame2GrilleMANDAT_REF.Caption = "Référence Mandat pour ce groupe"
        ' MANDAT_REF is shown per row with its mandate reference caption. It is read-only like
        ' every column here.
        colSDDGroupeDeDestFrame2GrilleMANDAT_REF.FieldName = "MANDAT_REF"
        colSDDGroupeDeDestFrame2GrilleMANDAT_REF.MinWidth = 130
        colSDDGroupeDeDestFrame2GrilleMANDAT_REF.Name = "colSDDGroupeDeDestFrame2GrilleMANDAT_REF"
        colSDDGroupeDeDestFrame2GrilleMANDAT_REF.OptionsColumn.AllowEdit = False
        colSDDGroupeDeDestFrame2GrilleMANDAT_REF.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSDDGroupeDeDestFrame2GrilleMANDAT_REF.Visible = True
        ' VisibleIndex 16 places the mandate reference rightmost of all visible columns.
        colSDDGroupeDeDestFrame2GrilleMANDAT_REF.VisibleIndex = 16
        colSDDGroupeDeDestFrame2GrilleMANDAT_REF.Width = 156
        '
        'colSDDGroupeDeDestFrame2GrilleDD_MONTANT
        '
        colSDDGroupeDeDestFrame2GrilleDD_MONTANT.AppearanceCell.Options.UseTextOptions = True
        ' Both cell and header are right-aligned, so amounts line up on their decimal separator
        ' under a header aligned the same way.
        colSDDGroupeDeDestFrame2GrilleDD_MONTANT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colSDDGroupeDeDestFrame2GrilleDD_MONTANT.AppearanceHeader.Options.UseTextOptions = True
        colSDDGroupeDeDestFrame2GrilleDD_MONTANT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colSDDGroupeDeDestFrame2GrilleDD_MONTANT.Caption = "Montant (EUR)"
        ' The standard .NET "n" numeric format adds group separators and the culture's default
        ' number of decimals. For example, 1234.5 displays as "1,234.50" under en-US and as "1
        ' 234,50" under fr-FR; the sort still uses the numeric value.
        colSDDGroupeDeDestFrame2GrilleDD_MONTANT.DisplayFormat.FormatString = "n"
        colSDDGroupeDeDestFrame2GrilleDD_MONTANT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colSDDGroupeDeDestFrame2GrilleDD_MONTANT.FieldName = "DD_MONTANT"
        colSDDGroupeDeDestFrame2GrilleDD_MONTANT.MinWidth = 100
        colSDDGroupeDeDestFrame2GrilleDD_MONTANT.Name = "colSDDGroupeDeDestFrame2GrilleDD_MONTANT"
        colSDDGroupeDeDestFrame2GrilleDD_MONTANT.OptionsColumn.AllowEdit = False
        ' A Decimal type keeps amounts exact for sorting and display, so 0.1 plus 0.2 is held as
        ' 0.3 rather than a binary floating-point approximation.
        colSDDGroupeDeDestFrame2GrilleDD_MONTANT.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        colSDDGroupeDeDestFrame2GrilleDD_MONTANT.Visible = True
        ' VisibleIndex 4 sets the amount column's position relative to the other visible columns.
        ' Indexes 2 and 3 belong to no visible column, so the amount follows the name column
        ' directly.
        colSDDGroupeDeDestFrame2GrilleDD_MONTANT.VisibleIndex = 4
        colSDDGroupeDeDestFrame2GrilleDD_MONTANT.Width = 116
        '
        'colSDDGroupeDeDestFrame2GrilleDD_REPERE
        '
        colSDDGroupeDeDestFrame2GrilleDD_REPERE.Caption = "DD_REPERE"
        ' DD_REPERE is another hidden, non-focusable column whose value is kept in the row but
        ' never shown to the user.
        colSDDGroupeDeDestFrame2GrilleDD_REPERE.FieldName = "DD_REPERE"
        colSDDGroupeDeDestFrame2GrilleDD_REPERE.Name = "colSDDGroupeDeDestFrame2GrilleDD_REPERE"
        colSDDGroupeDeDestFrame2GrilleDD_REPERE.OptionsColumn.AllowEdit = False
        colSDDGroupeDeDestFrame2GrilleDD_REPERE.OptionsColumn.AllowFocus = False
        colSDDGroupeDeDestFrame2GrilleDD_REPERE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSDDGroupeDeDestFrame2GrilleDD_REPERE.OptionsColumn.AllowIncrementalSearch = False
        colSDDGroupeDeDestFrame2GrilleDD_REPERE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSDDGroupeDeDestFrame2GrilleDD_REPERE.OptionsColumn.AllowMove = False
        colSDDGroupeDeDestFrame2GrilleDD_REPERE.OptionsColumn.AllowSize = False
        colSDDGroupeDeDestFrame2GrilleDD_REPERE.OptionsColumn.FixedWidth = True
        colSDDGroupeDeDestFrame2GrilleDD_REPERE.OptionsColumn.ReadOnly = True
        colSDDGroupeDeDestFrame2GrilleDD_REPERE.OptionsColumn.ShowCaption = False
        colSDDGroupeDeDestFrame2GrilleDD_REPERE.OptionsColumn.ShowInCustomizationForm = False
        colSDDGroupeDeDestFrame2GrilleDD_REPERE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        ' The Width of 109 matters only if the column is later made visible, and FixedWidth then
        ' holds it at that size.
        colSDDGroupeDeDestFrame2GrilleDD_REPERE.Width = 109
        '
        'colSDDGroupeDeDestFrame2GrilleDD_AGENCE
        '
        colSDDGroupeDeDestFrame2GrilleDD_AGENCE.Caption = "Libellé du compte"
        ' The field DD_AGENCE is shown under the caption "Libellé du compte". Anything matching
        ' this column by header text rather than FieldName must use that caption.
        colSDDGroupeDeDestFrame2GrilleDD_AGENCE.FieldName = "DD_AGENCE"
        colSDDGroupeDeDestFrame2GrilleDD_AGENCE.MinWidth = 130
        colSDDGroupeDeDestFrame2GrilleDD_AGENCE.Name = "colSDDGroupeDeDestFrame2GrilleDD_AGENCE"
        colSDDGroupeDeDestFrame2GrilleDD_AGENCE.OptionsColumn.AllowEdit = False
        ' AllowMerge False keeps adjacent equal values in separate cells if cell merging is ever
        ' enabled on the view.
        colSDDGroupeDeDestFrame2GrilleDD_AGENCE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSDDGroupeDeDestFrame2GrilleDD_AGENCE.OptionsColumn.ReadOnly = True
        colSDDGroupeDeDestFrame2GrilleDD_AGENCE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSDDGroupeDeDestFrame2GrilleDD_AGENCE.Visible = True
        ' DD_AGENCE takes VisibleIndex 6; DD_RI is also given 6 further down, and the grid settles
        ' their final order when initialisation ends.
        colSDDGroupeDeDestFrame2GrilleDD_AGENCE.VisibleIndex = 6
        colSDDGroupeDeDestFrame2GrilleDD_AGENCE.Width = 130
        '
        'colSDDGroupeDeDestFrame2GrilleDOD_IBAN
        '
        colSDDGroupeDeDestFrame2GrilleDOD_IBAN.Caption = "IBAN"
        ' The IBAN column has a small MinWidth of 50 and a starting Width of 93, so long IBANs may
        ' be cut off unless the user widens the column.
        colSDDGroupeDeDestFrame2GrilleDOD_IBAN.FieldName = "DOD_IBAN"
        colSDDGroupeDeDestFrame2GrilleDOD_IBAN.MinWidth = 50
        colSDDGroupeDeDestFrame2GrilleDOD_IBAN.Name = "colSDDGroupeDeDestFrame2GrilleDOD_IBAN"
        colSDDGroupeDeDestFrame2GrilleDOD_IBAN.OptionsColumn.AllowEdit = False
        colSDDGroupeDeDestFrame2GrilleDOD_IBAN.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSDDGroupeDeDestFrame2GrilleDOD_IBAN.OptionsColumn.ReadOnly = True
        colSDDGroupeDeDestFrame2GrilleDOD_IBAN.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSDDGroupeDeDestFrame2GrilleDOD_IBAN.Visible = True
        colSDDGroupeDeDestFrame2GrilleDOD_IBAN.VisibleIndex = 7
        colSDDGroupeDeDestFrame2GrilleDOD_IBAN.Width = 93
        '
        'colSDDGroupeDeDestFrame2GrilleDEST_REF_ID
        '
        colSDDGroupeDeDestFrame2GrilleDEST_REF_ID.Caption = "Référence opération"
        ' DEST_REF_ID is shown under an operation-reference caption, with MinWidth equal to Width,
        ' so the column can only widen from its start size.
        colSDDGroupeDeDestFrame2GrilleDEST_REF_ID.FieldName = "DEST_REF_ID"
        colSDDGroupeDeDestFrame2GrilleDEST_REF_ID.MinWidth = 125
        colSDDGroupeDeDestFrame2GrilleDEST_REF_ID.Name = "colSDDGroupeDeDestFrame2GrilleDEST_REF_ID"
        colSDDGroupeDeDestFrame2GrilleDEST_REF_ID.OptionsColumn.AllowEdit = False
        colSDDGroupeDeDestFrame2GrilleDEST_REF_ID.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSDDGroupeDeDestFrame2GrilleDEST_REF_ID.Visible = True
        colSDDGroupeDeDestFrame2GrilleDEST_REF_ID.VisibleIndex = 8
        colSDDGroupeDeDestFrame2GrilleDEST_REF_ID.Width = 125
        '
        'colSDDGroupeDeDestFrame2GrilleID_DEST
        '
        colSDDGroupeDeDestFrame2GrilleID_DEST.Caption = "ID_DEST"
        ' ID_DEST uses the hidden, locked pattern with Integer type, keeping the destination
        ' identifier in each row for code that reads the selected rows.
        colSDDGroupeDeDestFrame2GrilleID_DEST.FieldName = "ID_DEST"
        colSDDGroupeDeDestFrame2GrilleID_DEST.Name = "colSDDGroupeDeDestFrame2GrilleID_DEST"
        colSDDGroupeDeDestFrame2GrilleID_DEST.OptionsColumn.AllowEdit = False
        colSDDGroupeDeDestFrame2GrilleID_DEST.OptionsColumn.AllowFocus = False
        colSDDGroupeDeDestFrame2GrilleID_DEST.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSDDGroupeDeDestFrame2GrilleID_DEST.OptionsColumn.AllowIncrementalSearch = False
        colSDDGroupeDeDestFrame2GrilleID_DEST.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSDDGroupeDeDestFrame2GrilleID_DEST.OptionsColumn.AllowMove = False
        colSDDGroupeDeDestFrame2GrilleID_DEST.OptionsColumn.AllowSize = False
        colSDDGroupeDeDestFrame2GrilleID_DEST.OptionsColumn.FixedWidth = True
        colSDDGroupeDeDestFrame2GrilleID_DEST.OptionsColumn.ReadOnly = True
        colSDDGroupeDeDestFrame2GrilleID_DEST.OptionsColumn.ShowCaption = False
        colSDDGroupeDeDestFrame2GrilleID_DEST.OptionsColumn.ShowInCustomizationForm = False
        colSDDGroupeDeDestFrame2GrilleID_DEST.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        colSDDGroupeDeDestFrame2GrilleID_DEST.Width = 49
        '
        'colSDDGroupeDeDestFrame2GrilleDOD_CODE
        '
        colSDDGroupeDeDestFrame2GrilleDOD_CODE.Caption = "DOD_CODE"
        ' DOD_CODE is hidden and typed Integer like ID_DEST, so comparisons on it are numeric
        ' rather than textual.
        colSDDGroupeDeDestFrame2GrilleDOD_CODE.FieldName = "DOD_CODE"
        colSDDGroupeDeDestFrame2GrilleDOD_CODE.Name = "colSDDGroupeDeDestFrame2GrilleDOD_CODE"
        colSDDGroupeDeDestFrame2GrilleDOD_CODE.OptionsColumn.AllowEdit = False
        colSDDGroupeDeDestFrame2GrilleDOD_CODE.OptionsColumn.AllowFocus = False
        colSDDGroupeDeDestFrame2GrilleDOD_CODE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSDDGroupeDeDestFrame2GrilleDOD_CODE.OptionsColumn.AllowIncrementalSearch = False
        colSDDGroupeDeDestFrame2GrilleDOD_CODE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSDDGroupeDeDestFrame2GrilleDOD_CODE.OptionsColumn.AllowMove = False
        colSDDGroupeDeDestFrame2GrilleDOD_CODE.OptionsColumn.AllowSize = False
        colSDDGroupeDeDestFrame2GrilleDOD_CODE.OptionsColumn.FixedWidth = True
        colSDDGroupeDeDestFrame2GrilleDOD_CODE.OptionsColumn.ReadOnly = True
        colSDDGroupeDeDestFrame2GrilleDOD_CODE.OptionsColumn.ShowCaption = False
        colSDDGroupeDeDestFrame2GrilleDOD_CODE.OptionsColumn.ShowInCustomizationForm = False
        colSDDGroupeDeDestFrame2GrilleDOD_CODE.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        colSDDGroupeDeDestFrame2GrilleDOD_CODE.Width = 49
        '
        'colSDDGroupeDeDestFrame2GrilleBQE_NOM
        '
        colSDDGroupeDeDestFrame2GrilleBQE_NOM.Caption = "Banque"
        ' BQE_NOM keeps normal column options, unlike the hidden identifier columns, so it still
        ' appears in the column chooser and the user can bring it on screen.
        colSDDGroupeDeDestFrame2GrilleBQE_NOM.FieldName = "BQE_NOM"
        colSDDGroupeDeDestFrame2GrilleBQE_NOM.MinWidth = 65
        colSDDGroupeDeDestFrame2GrilleBQE_NOM.Name = "colSDDGroupeDeDestFrame2GrilleBQE_NOM"
        colSDDGroupeDeDestFrame2GrilleBQE_NOM.OptionsColumn.AllowEdit = False
        colSDDGroupeDeDestFrame2GrilleBQE_NOM.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        ' VisibleIndex is assigned first and Visible False second. Hiding a column resets its
        ' visible position, so with this order the bank name column ends up hidden.
        colSDDGroupeDeDestFrame2GrilleBQE_NOM.VisibleIndex = 2
        colSDDGroupeDeDestFrame2GrilleBQE_NOM.Visible = False
        colSDDGroupeDeDestFrame2GrilleBQE_NOM.Width = 93
        '
        'colSDDGroupeDeDestFrame2GrilleID_BANQUE
        '
        colSDDGroupeDeDestFrame2GrilleID_BANQUE.Caption = "ID_BANQUE"
        ' ID_BANQUE is hidden and locked with Integer type. No Width is set, so the grid's default
        ' width applies if it is ever shown.
        colSDDGroupeDeDestFrame2GrilleID_BANQUE.FieldName = "ID_BANQUE"
        colSDDGroupeDeDestFrame2GrilleID_BANQUE.Name = "colSDDGroupeDeDestFrame2GrilleID_BANQUE"
        colSDDGroupeDeDestFrame2GrilleID_BANQUE.OptionsColumn.AllowEdit = False
        colSDDGroupeDeDestFrame2GrilleID_BANQUE.OptionsColumn.AllowFocus = False
        colSDDGroupeDeDestFrame2GrilleID_BANQUE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSDDGroupeDeDestFrame2GrilleID_BANQUE.OptionsColumn.AllowIncrementalSearch = False
        colSDDGroupeDeDestFrame2GrilleID_BANQUE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSDDGroupeDeDestFrame2GrilleID_BANQUE.OptionsColumn.AllowMove = False
        colSDDGroupeDeDestFrame2GrilleID_BANQUE.OptionsColumn.AllowSize = False
        colSDDGroupeDeDestFrame2GrilleID_BANQUE.OptionsColumn.FixedWidth = True
        colSDDGroupeDeDestFrame2GrilleID_BANQUE.OptionsColumn.ReadOnly = True
        colSDDGroupeDeDestFrame2GrilleID_BANQUE.OptionsColumn.ShowCaption = False
        colSDDGroupeDeDestFrame2GrilleID_BANQUE.OptionsColumn.ShowInCustomizationForm = False
        colSDDGroupeDeDestFrame2GrilleID_BANQUE.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        '
        'colSDDGroupeDeDestFrame2GrilleDD_RI
        '
        colSDDGroupeDeDestFrame2GrilleDD_RI.Caption = "Motif"
        ' DD_RI is shown under the caption "Motif". With no Width or MinWidth set, it uses the
        ' grid's default sizing.
        colSDDGroupeDeDestFrame2GrilleDD_RI.FieldName = "DD_RI"
        colSDDGroupeDeDestFrame2GrilleDD_RI.Name = "colSDDGroupeDeDestFrame2GrilleDD_RI"
        colSDDGroupeDeDestFrame2GrilleDD_RI.OptionsColumn.AllowEdit = False
        colSDDGroupeDeDestFrame2GrilleDD_RI.OptionsColumn.ReadOnly = True
        colSDDGroupeDeDestFrame2GrilleDD_RI.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSDDGroupeDeDestFrame2GrilleDD_RI.Visible = True
        ' VisibleIndex 6 is also the value given to DD_AGENCE above. The resulting left-to-right
        ' order of the two is whatever the view settles on when EndInit runs.
        colSDDGroupeDeDestFrame2GrilleDD_RI.VisibleIndex = 6
        '
        'colSDDGroupeDeDestFrame2GrilleDD_AUTO
        '
        colSDDGroupeDeDestFrame2GrilleDD_AUTO.Caption = "Type"
        ' DD_AUTO is displayed under the caption "Type" as a String, so its raw values appear as
        ' text with no image or lookup editor attached.
        colSDDGroupeDeDestFrame2GrilleDD_AUTO.FieldName = "DD_AUTO"
        colSDDGroupeDeDestFrame2GrilleDD_AUTO.Name = "colSDDGroupeDeDestFrame2GrilleDD_AUTO"
        colSDDGroupeDeDestFrame2GrilleDD_AUTO.OptionsColumn.AllowEdit = False
        colSDDGroupeDeDestFrame2GrilleDD_AUTO.OptionsColumn.ReadOnly = True
        colSDDGroupeDeDestFrame2GrilleDD_AUTO.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSDDGroupeDeDestFrame2GrilleDD_AUTO.Visible = True
        ' VisibleIndex 7 matches the one given to DOD_IBAN, in the same way DD_RI shares 6 with
        ' DD_AGENCE.
        colSDDGroupeDeDestFrame2GrilleDD_AUTO.VisibleIndex = 7

        ' The grid is added to the panel while the panel's layout is still suspended. Docking
        ' takes effect only when ResumeLayout runs.
        gfrmMainForm.kpFrame2_SDD4.Controls.Add(gcFrame2SDDGroupeDeDest)
        ' EndInit is called in the same order as BeginInit: control, view, then editor. The view
        ' commits its columns, sort order and visible positions only at this point.
        CType(gcFrame2SDDGroupeDeDest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame2SDDGroupeDeDest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RIICBSDDGroupeDeDestFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) immediately performs the layout queued since SuspendLayout, so the
        ' docked grid is sized to the panel before the method returns.
        gfrmMainForm.kpFrame2_SDD4.ResumeLayout(True)

    End Sub

End Module
