' Builds a read-only DevExpress grid at run time, places it inside the panel
' gfrmMainForm.kpFrame2_B2B1, and keeps every piece in module-level fields of DataGrid1 so the
' rest of the module can reach the grid, its view and its columns by name.
' CreerGrilleSDD_B2B_EN_ATTENTE creates the GridControl, its GridView, 27 columns and one image
' combo box editor first. It then configures them between BeginInit/EndInit and
' SuspendLayout/ResumeLayout, and adds the grid to the panel before closing both brackets. Nine
' columns are shown, ordered by VisibleIndex and sorted ascending on DD_EXECUTION; the rest stay
' hidden but remain in the view as per-row values. Header and cell images come from
' gfrmMainForm.icGrilles, and the context menu comes from gfrmMainForm.cmsGCFrame2; both are
' referenced from the main form rather than created here.
Imports DevExpress.XtraPrinting

Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Card
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
imports DevExpress.Utils.Drawing
imports DevExpress.XtraEditors.Repository

Partial Module DataGrid1


    ''' <summary>
    ''' Requires gfrmMainForm to be set, because the sub reads kpFrame2_B2B1, cmsGCFrame2 and
    ''' icGrilles from it. If the main form is Nothing, the first access (the SuspendLayout call)
    ''' throws a NullReferenceException after BeginInit has already run on the new grid, view and
    ''' editor, and their EndInit calls are never reached.
    ''' </summary>
    Public Sub CreerGrilleSDD_B2B_EN_ATTENTE()

        ' All objects are created before any property is set because later assignments
        ' cross-reference them: the grid's MainView, the view's GridControl and the IMAGE column's
        ' ColumnEdit. Setting one of those before its target exists would store Nothing.
        gcFrame2SDD_B2BEnAttente = New DevExpress.XtraGrid.GridControl
        gvFrame2SDD_B2BEnAttente = New DevExpress.XtraGrid.Views.Grid.GridView
        ' Each column is held in a module-level field. A second call overwrites these references
        ' with new objects and adds another grid to kpFrame2_B2B1, while any grid built by an
        ' earlier call stays in the panel.
        colSDD_B2BEnAttenteFrame2GrilleDD_NUM = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BEnAttenteFrame2GrilleIMAGE = New DevExpress.XtraGrid.Columns.GridColumn
        ' This repository item is the in-place editor that draws IMAGE cells. It must be both
        ' registered in the grid's RepositoryItems and assigned to the column's ColumnEdit before
        ' it is used.
        RIICBSDD_B2BEnAttenteFrame2Grille_IMAGE = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        colSDD_B2BEnAttenteFrame2GrilleDEST_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BEnAttenteFrame2GrilleDD_RS = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BEnAttenteFrame2GrilleDD_MONTANT = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BEnAttenteFrame2GrilleDD_EXECUTION = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BEnAttenteFrame2GrilleDD_BQE_NOM = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BEnAttenteFrame2GrilleDD_REF_ID = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BEnAttenteFrame2GrilleDD_AGENCE = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BEnAttenteFrame2GrilleDD_IBAN = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BEnAttenteFrame2GrilleDD_DEST_CODEPAYS = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BEnAttenteFrame2GrilleDD_BQE_BIC = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BEnAttenteFrame2GrilleDD_BQE_CODEPAYS = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BEnAttenteFrame2GrilleDD_AD1 = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BEnAttenteFrame2GrilleDD_AD2 = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BEnAttenteFrame2GrilleDD_IBAN_FORMAT = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BEnAttenteFrame2GrilleDD_REPERE = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BEnAttenteFrame2GrilleDD_RI = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BEnAttenteFrame2GrilleDD_ECO = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BEnAttenteFrame2GrilleDD_CODEPAYS_BDF = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BEnAttenteFrame2GrilleDD_DEST_REF = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_RS = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_AD1 = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_AD2 = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_CODEPAYS = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_IDENT = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BEnAttenteFrame2GrilleMANDAT_ICS = New DevExpress.XtraGrid.Columns.GridColumn

        ' BeginInit tells the grid, the view and the editor that a batch of property assignments
        ' follows. They defer recalculating columns, sorting and painting until the matching
        ' EndInit calls at the end, so properties can be set in any order in between.
        DirectCast(gcFrame2SDD_B2BEnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(gvFrame2SDD_B2BEnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(RIICBSDD_B2BEnAttenteFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Suspending the host panel's layout stops it from re-laying out its children each time
        ' the grid is docked or added. ResumeLayout(True) at the end performs the pending layout
        ' once.
        gfrmMainForm.kpFrame2_B2B1.SuspendLayout()

        ' The strip is shared with the main form, so right-clicking this grid opens the same
        ' ContextMenuStrip instance that gfrmMainForm holds. Changing items on that strip changes
        ' this grid's menu too.
        gcFrame2SDD_B2BEnAttente.ContextMenuStrip = gfrmMainForm.cmsGCFrame2
        ' Dock Fill makes the grid take the whole client area of kpFrame2_B2B1 once added. The
        ' Location and the 974 by 259 Size set below only apply until the panel lays the grid out.
        gcFrame2SDD_B2BEnAttente.Dock = System.Windows.Forms.DockStyle.Fill
        gcFrame2SDD_B2BEnAttente.Location = New System.Drawing.Point(0, 0)
        ' MainView and the ViewCollection entry below must name the same GridView. MainView is the
        ' view the grid actually displays, and ViewCollection is where the grid keeps its views.
        gcFrame2SDD_B2BEnAttente.MainView = gvFrame2SDD_B2BEnAttente
        gcFrame2SDD_B2BEnAttente.Margin = New System.Windows.Forms.Padding(0)
        gcFrame2SDD_B2BEnAttente.Name = "gcFrame2SDD_B2BEnAttente"
        ' Registering the image combo box here lets the grid manage one shared editor definition
        ' for every IMAGE cell, rather than one editor per cell.
        gcFrame2SDD_B2BEnAttente.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() { _
            RIICBSDD_B2BEnAttenteFrame2Grille_IMAGE})
        gcFrame2SDD_B2BEnAttente.Size = New System.Drawing.Size(974, 259)
        gcFrame2SDD_B2BEnAttente.TabIndex = 5
        gcFrame2SDD_B2BEnAttente.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() { _
            gvFrame2SDD_B2BEnAttente})
        ' AllowDrop lets the control receive Windows Forms drag-and-drop events. If it were False,
        ' DragEnter and DragDrop would never be raised on this grid.
        gcFrame2SDD_B2BEnAttente.AllowDrop = True

        gvFrame2SDD_B2BEnAttente.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The order of this array sets each column's position in the view's Columns collection,
        ' which matters only for access by index. The on-screen order comes separately from each
        ' column's VisibleIndex, so DD_RI (index 6) is shown before DD_REPERE (index 7) even
        ' though it is added after it.
        gvFrame2SDD_B2BEnAttente.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() { _
            colSDD_B2BEnAttenteFrame2GrilleDD_NUM, _
            colSDD_B2BEnAttenteFrame2GrilleIMAGE, _
            colSDD_B2BEnAttenteFrame2GrilleDEST_CODE, _
            colSDD_B2BEnAttenteFrame2GrilleDD_RS, _
            colSDD_B2BEnAttenteFrame2GrilleDD_MONTANT, _
            colSDD_B2BEnAttenteFrame2GrilleDD_EXECUTION, _
            colSDD_B2BEnAttenteFrame2GrilleDD_BQE_NOM, _
            colSDD_B2BEnAttenteFrame2GrilleDD_REF_ID, _
            colSDD_B2BEnAttenteFrame2GrilleDD_AGENCE, _
            colSDD_B2BEnAttenteFrame2GrilleDD_IBAN, _
            colSDD_B2BEnAttenteFrame2GrilleDD_DEST_CODEPAYS, _
            colSDD_B2BEnAttenteFrame2GrilleDD_BQE_BIC, _
            colSDD_B2BEnAttenteFrame2GrilleDD_BQE_CODEPAYS, _
            colSDD_B2BEnAttenteFrame2GrilleDD_AD1, _
            colSDD_B2BEnAttenteFrame2GrilleDD_AD2, _
            colSDD_B2BEnAttenteFrame2GrilleDD_IBAN_FORMAT, _
            colSDD_B2BEnAttenteFrame2GrilleDD_REPERE, _
            colSDD_B2BEnAttenteFrame2GrilleDD_RI, _
            colSDD_B2BEnAttenteFrame2GrilleDD_ECO, _
            colSDD_B2BEnAttenteFrame2GrilleDD_CODEPAYS_BDF, _
            colSDD_B2BEnAttenteFrame2GrilleDD_DEST_REF, _
            colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_RS, _
            colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_AD1, _
            colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_AD2, _
            colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_CODEPAYS, _
            colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_IDENT, _
            colSDD_B2BEnAttenteFrame2GrilleMANDAT_ICS})
        ' CellFocus draws the focus rectangle around the single focused cell rather than the whole
        ' row. Since no cell can be edited, it only marks the keyboard position.
        gvFrame2SDD_B2BEnAttente.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        gvFrame2SDD_B2BEnAttente.GridControl = gcFrame2SDD_B2BEnAttente
        ' The view's Images list is what header ImageIndex values refer to, so the IMAGE column's
        ' ImageIndex of 3 picks the fourth image of gfrmMainForm.icGrilles (the index is
        ' zero-based).
        gvFrame2SDD_B2BEnAttente.Images = gfrmMainForm.icGrilles
        gvFrame2SDD_B2BEnAttente.Name = "gvFrame2SDD_B2BEnAttente"
        gvFrame2SDD_B2BEnAttente.NewItemRowText = "Aucun élément n'est sélectionné"
        ' Incremental search lets the user type while a cell is focused to jump to the next row
        ' whose value in that column starts with the typed text. Every hidden column switches it
        ' off for itself.
        gvFrame2SDD_B2BEnAttente.OptionsBehavior.AllowIncrementalSearch = True
        ' Editable False on the view makes every cell read-only whatever the column options say.
        ' This includes MANDAT_ICS, which sets no AllowEdit of its own.
        gvFrame2SDD_B2BEnAttente.OptionsBehavior.Editable = False
        ' AllowFilter False removes the header filter buttons. Row order then comes from the sort
        ' declared below and from header-click sorting, which keeps its default and stays
        ' available.
        gvFrame2SDD_B2BEnAttente.OptionsCustomization.AllowFilter = False
        ' LayoutVersion is saved with any stored layout of this view. When a restored layout
        ' carries a different value, the grid raises its LayoutUpgrade event, so changing this
        ' string is how a column change can be signalled to previously saved layouts.
        gvFrame2SDD_B2BEnAttente.OptionsLayout.LayoutVersion = "1"
        ' With EnableAppearanceFocusedCell False, the focused cell is painted like the rest of its
        ' row. Only the row highlight and the focus rectangle then show the position.
        gvFrame2SDD_B2BEnAttente.OptionsSelection.EnableAppearanceFocusedCell = False
        ' MultiSelect lets the user select several rows with Ctrl or Shift. Any action on the
        ' selection has to read every selected row, not just the focused one.
        gvFrame2SDD_B2BEnAttente.OptionsSelection.MultiSelect = True
        ' Without the group panel there is no area to drag headers into for grouping.
        ' ShowIndicator False, on the next line, removes the row indicator strip on the left edge.
        gvFrame2SDD_B2BEnAttente.OptionsView.ShowGroupPanel = False
        gvFrame2SDD_B2BEnAttente.OptionsView.ShowIndicator = False
        gvFrame2SDD_B2BEnAttente.PaintStyleName = "Skin"
        ' Rows sort ascending on DD_EXECUTION, whose UnboundType is DateTime, so values compare
        ' chronologically rather than as displayed text. The earlier of two execution dates lists
        ' first whatever its short-date text looks like, and two rows on the same day order by
        ' their time part.
        gvFrame2SDD_B2BEnAttente.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() { _
            New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colSDD_B2BEnAttenteFrame2GrilleDD_EXECUTION, DevExpress.Data.ColumnSortOrder.Ascending)})
        gvFrame2SDD_B2BEnAttente.ViewCaption = "Portefeuille"

        ' DD_NUM introduces the hidden data column pattern used by most columns here. It has no
        ' header text, focus, sizing, moving, grouping, merging or incremental search, and is
        ' absent from the customization form, so the user can neither see it nor bring it back.
        colSDD_B2BEnAttenteFrame2GrilleDD_NUM.Caption = "DD_NUM"
        colSDD_B2BEnAttenteFrame2GrilleDD_NUM.FieldName = "DD_NUM"
        colSDD_B2BEnAttenteFrame2GrilleDD_NUM.Name = "colSDD_B2BEnAttenteFrame2GrilleDD_NUM"
        colSDD_B2BEnAttenteFrame2GrilleDD_NUM.OptionsColumn.AllowEdit = False
        colSDD_B2BEnAttenteFrame2GrilleDD_NUM.OptionsColumn.AllowFocus = False
        colSDD_B2BEnAttenteFrame2GrilleDD_NUM.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BEnAttenteFrame2GrilleDD_NUM.OptionsColumn.AllowIncrementalSearch = False
        colSDD_B2BEnAttenteFrame2GrilleDD_NUM.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BEnAttenteFrame2GrilleDD_NUM.OptionsColumn.AllowMove = False
        colSDD_B2BEnAttenteFrame2GrilleDD_NUM.OptionsColumn.AllowSize = False
        colSDD_B2BEnAttenteFrame2GrilleDD_NUM.OptionsColumn.FixedWidth = True
        colSDD_B2BEnAttenteFrame2GrilleDD_NUM.OptionsColumn.ReadOnly = True
        colSDD_B2BEnAttenteFrame2GrilleDD_NUM.OptionsColumn.ShowCaption = False
        ' Leaving the column out of the customization form is what keeps it hidden from the user,
        ' because that form is where a hidden column is normally dragged back into view. The
        ' remaining options only matter if code makes the column visible.
        colSDD_B2BEnAttenteFrame2GrilleDD_NUM.OptionsColumn.ShowInCustomizationForm = False
        ' UnboundType Integer makes the grid treat DD_NUM as an unbound column typed Integer, so
        ' sorting and comparisons on it are numeric: 9 orders before 10, whereas as strings "10"
        ' would come first.
        colSDD_B2BEnAttenteFrame2GrilleDD_NUM.UnboundType = DevExpress.Data.UnboundColumnType.Integer

        ' ColumnEdit makes every IMAGE cell render through the image combo box configured below
        ' instead of as plain text.
        colSDD_B2BEnAttenteFrame2GrilleIMAGE.ColumnEdit = RIICBSDD_B2BEnAttenteFrame2Grille_IMAGE
        colSDD_B2BEnAttenteFrame2GrilleIMAGE.FieldName = "IMAGE"
        colSDD_B2BEnAttenteFrame2GrilleIMAGE.ImageAlignment = System.Drawing.StringAlignment.Center
        ' ImageIndex 3 puts an image from the view's Images list into this column's header, and
        ' ImageAlignment Center centres it horizontally.
        colSDD_B2BEnAttenteFrame2GrilleIMAGE.ImageIndex = 3
        ' MinWidth 50 stops auto-width from shrinking the column below its 50-pixel width.
        ' AllowSize False, a few lines down, stops the user from resizing it by dragging the
        ' header edge.
        colSDD_B2BEnAttenteFrame2GrilleIMAGE.MinWidth = 50
        colSDD_B2BEnAttenteFrame2GrilleIMAGE.Name = "colSDD_B2BEnAttenteFrame2GrilleIMAGE"
        colSDD_B2BEnAttenteFrame2GrilleIMAGE.OptionsColumn.AllowEdit = False
        colSDD_B2BEnAttenteFrame2GrilleIMAGE.OptionsColumn.AllowSize = False
        ' String typing matches the editor item's value, which is the string "0". The image combo
        ' box finds items by value equality, so a cell holding the Integer 0 would not equal the
        ' String "0" item and would show no image.
        colSDD_B2BEnAttenteFrame2GrilleIMAGE.UnboundType = DevExpress.Data.UnboundColumnType.String
        ' VisibleIndex 0 makes the image the leftmost shown column. Visible columns in this sub
        ' are numbered 0 to 8 with no gaps, so inserting a new visible column means renumbering
        ' the ones after it.
        colSDD_B2BEnAttenteFrame2GrilleIMAGE.Visible = True
        colSDD_B2BEnAttenteFrame2GrilleIMAGE.VisibleIndex = 0
        colSDD_B2BEnAttenteFrame2GrilleIMAGE.Width = 50

        ' AutoHeight False lets the row height, not the editor's own content, decide how tall the
        ' in-place editor is drawn.
        RIICBSDD_B2BEnAttenteFrame2Grille_IMAGE.AutoHeight = False
        RIICBSDD_B2BEnAttenteFrame2Grille_IMAGE.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() { _
            New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        ' CycleOnDblClick False stops a double-click from stepping the cell to the next item,
        ' which would otherwise change the image shown.
        RIICBSDD_B2BEnAttenteFrame2Grille_IMAGE.CycleOnDblClick = False
        RIICBSDD_B2BEnAttenteFrame2Grille_IMAGE.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        ' The only item maps the value "0" to image index 4 with an empty description. A cell
        ' whose IMAGE value is "0" therefore shows the fifth image of gfrmMainForm.icGrilles with
        ' no text, centred by GlyphAlignment, while any other value has no matching item.
        RIICBSDD_B2BEnAttenteFrame2Grille_IMAGE.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", "0", 4)})
        ' Large and small images both point at icGrilles, so whichever list the editor draws from,
        ' index 4 resolves in the same collection that the header's index 3 uses.
        RIICBSDD_B2BEnAttenteFrame2Grille_IMAGE.LargeImages = gfrmMainForm.icGrilles
        RIICBSDD_B2BEnAttenteFrame2Grille_IMAGE.Name = "RIICBSDD_B2BEnAttenteFrame2Grille_IMAGE"
        ' ReadOnly together with ShowDropDown Never makes the editor display-only: its list never
        ' opens and its value cannot be changed in place, which matches the non-editable view.
        RIICBSDD_B2BEnAttenteFrame2Grille_IMAGE.ReadOnly = True
        RIICBSDD_B2BEnAttenteFrame2Grille_IMAGE.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        RIICBSDD_B2BEnAttenteFrame2Grille_IMAGE.ShowPopupShadow = False
        RIICBSDD_B2BEnAttenteFrame2Grille_IMAGE.SmallImages = gfrmMainForm.icGrilles
        ' UseCtrlScroll False stops Ctrl plus the mouse wheel from cycling the item value while
        ' the editor is active.
        RIICBSDD_B2BEnAttenteFrame2Grille_IMAGE.UseCtrlScroll = False

        ' UseTextOptions must be True, or the HAlignment on the next line is ignored and the
        ' default alignment applies.
        colSDD_B2BEnAttenteFrame2GrilleDEST_CODE.AppearanceCell.Options.UseTextOptions = True
        colSDD_B2BEnAttenteFrame2GrilleDEST_CODE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colSDD_B2BEnAttenteFrame2GrilleDEST_CODE.Caption = "Code destinataire"
        colSDD_B2BEnAttenteFrame2GrilleDEST_CODE.FieldName = "DEST_CODE"
        ' MinWidth 110 is the floor below which auto-width cannot squeeze the destination code.
        ' The 129 width is only its starting share of the panel.
        colSDD_B2BEnAttenteFrame2GrilleDEST_CODE.MinWidth = 110
        colSDD_B2BEnAttenteFrame2GrilleDEST_CODE.Name = "colSDD_B2BEnAttenteFrame2GrilleDEST_CODE"
        colSDD_B2BEnAttenteFrame2GrilleDEST_CODE.OptionsColumn.AllowEdit = False
        colSDD_B2BEnAttenteFrame2GrilleDEST_CODE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSDD_B2BEnAttenteFrame2GrilleDEST_CODE.Visible = True
        colSDD_B2BEnAttenteFrame2GrilleDEST_CODE.VisibleIndex = 1
        colSDD_B2BEnAttenteFrame2GrilleDEST_CODE.Width = 129
        '
        'colSDD_B2BEnAttenteFrame2GrilleDD_RS
        '
        colSDD_B2BEnAttenteFrame2GrilleDD_RS.Caption = "Nom ou raison sociale"
        ' This is the widest visible column at 183 pixels, with a 130-pixel minimum.
        colSDD_B2BEnAttenteFrame2GrilleDD_RS.FieldName = "DD_RS"
        colSDD_B2BEnAttenteFrame2GrilleDD_RS.MinWidth = 130
        colSDD_B2BEnAttenteFrame2GrilleDD_RS.Name = "colSDD_B2BEnAttenteFrame2GrilleDD_RS"
        colSDD_B2BEnAttenteFrame2GrilleDD_RS.OptionsColumn.AllowEdit = False
        colSDD_B2BEnAttenteFrame2GrilleDD_RS.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSDD_B2BEnAttenteFrame2GrilleDD_RS.Visible = True
        colSDD_B2BEnAttenteFrame2GrilleDD_RS.VisibleIndex = 2
        colSDD_B2BEnAttenteFrame2GrilleDD_RS.Width = 183
        '
        'colSDD_B2BEnAttenteFrame2GrilleDD_MONTANT
        '
        colSDD_B2BEnAttenteFrame2GrilleDD_MONTANT.AppearanceCell.Options.UseTextOptions = True
        ' Amounts are right-aligned in both the cell and the header so digits and header text
        ' share the same edge. Each Appearance needs its own UseTextOptions True for that
        ' alignment to apply.
        colSDD_B2BEnAttenteFrame2GrilleDD_MONTANT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colSDD_B2BEnAttenteFrame2GrilleDD_MONTANT.AppearanceHeader.Options.UseTextOptions = True
        colSDD_B2BEnAttenteFrame2GrilleDD_MONTANT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colSDD_B2BEnAttenteFrame2GrilleDD_MONTANT.Caption = "Montant (EUR)"
        ' Format "n" with the Numeric type shows group separators and the current culture's
        ' default decimals. For example, 1234.5 displays as 1,234.50 under en-US or 1 234,50 under
        ' fr-FR; only the display changes, not the stored value.
        colSDD_B2BEnAttenteFrame2GrilleDD_MONTANT.DisplayFormat.FormatString = "n"
        colSDD_B2BEnAttenteFrame2GrilleDD_MONTANT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colSDD_B2BEnAttenteFrame2GrilleDD_MONTANT.FieldName = "DD_MONTANT"
        colSDD_B2BEnAttenteFrame2GrilleDD_MONTANT.MinWidth = 100
        colSDD_B2BEnAttenteFrame2GrilleDD_MONTANT.Name = "colSDD_B2BEnAttenteFrame2GrilleDD_MONTANT"
        colSDD_B2BEnAttenteFrame2GrilleDD_MONTANT.OptionsColumn.AllowEdit = False
        ' Decimal typing keeps amounts exact in sorting and arithmetic: 0.1 plus 0.2 stays exactly
        ' 0.3, where Double would not.
        colSDD_B2BEnAttenteFrame2GrilleDD_MONTANT.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        colSDD_B2BEnAttenteFrame2GrilleDD_MONTANT.Visible = True
        colSDD_B2BEnAttenteFrame2GrilleDD_MONTANT.VisibleIndex = 3
        colSDD_B2BEnAttenteFrame2GrilleDD_MONTANT.Width = 114
        '
        'colSDD_B2BEnAttenteFrame2GrilleDD_EXECUTION
        '
        colSDD_B2BEnAttenteFrame2GrilleDD_EXECUTION.Caption = "Exécution"
        ' "d" with the DateTime type displays the current culture's short date pattern and drops
        ' the time part. Sorting still uses the full DateTime value.
        colSDD_B2BEnAttenteFrame2GrilleDD_EXECUTION.DisplayFormat.FormatString = "d"
        colSDD_B2BEnAttenteFrame2GrilleDD_EXECUTION.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colSDD_B2BEnAttenteFrame2GrilleDD_EXECUTION.FieldName = "DD_EXECUTION"
        colSDD_B2BEnAttenteFrame2GrilleDD_EXECUTION.MinWidth = 75
        colSDD_B2BEnAttenteFrame2GrilleDD_EXECUTION.Name = "colSDD_B2BEnAttenteFrame2GrilleDD_EXECUTION"
        colSDD_B2BEnAttenteFrame2GrilleDD_EXECUTION.OptionsColumn.AllowEdit = False
        colSDD_B2BEnAttenteFrame2GrilleDD_EXECUTION.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colSDD_B2BEnAttenteFrame2GrilleDD_EXECUTION.Visible = True
        colSDD_B2BEnAttenteFrame2GrilleDD_EXECUTION.VisibleIndex = 4
        colSDD_B2BEnAttenteFrame2GrilleDD_EXECUTION.Width = 85
        '
        'colSDD_B2BEnAttenteFrame2GrilleDD_BQE_NOM
        '
        colSDD_B2BEnAttenteFrame2GrilleDD_BQE_NOM.Caption = "Banque"
        colSDD_B2BEnAttenteFrame2GrilleDD_BQE_NOM.FieldName = "DD_BQE_NOM"
        colSDD_B2BEnAttenteFrame2GrilleDD_BQE_NOM.MinWidth = 60
        colSDD_B2BEnAttenteFrame2GrilleDD_BQE_NOM.Name = "colSDD_B2BEnAttenteFrame2GrilleDD_BQE_NOM"
        colSDD_B2BEnAttenteFrame2GrilleDD_BQE_NOM.OptionsColumn.AllowEdit = False
        colSDD_B2BEnAttenteFrame2GrilleDD_BQE_NOM.UnboundType = DevExpress.Data.UnboundColumnType.String
        ' Banque has a caption and widths but is set Visible False with no VisibleIndex, so it
        ' starts hidden. Unlike the DD_NUM-style columns, it keeps ShowInCustomizationForm at its
        ' default, so a user can still bring it into view from the customization form.
        colSDD_B2BEnAttenteFrame2GrilleDD_BQE_NOM.Visible = False
        colSDD_B2BEnAttenteFrame2GrilleDD_BQE_NOM.Width = 98
        '
        'colSDD_B2BEnAttenteFrame2GrilleDD_REF_ID
        '
        colSDD_B2BEnAttenteFrame2GrilleDD_REF_ID.Caption = "Référence"
        ' Référence is shown at VisibleIndex 5, after the execution date and before Motif.
        colSDD_B2BEnAttenteFrame2GrilleDD_REF_ID.FieldName = "DD_REF_ID"
        colSDD_B2BEnAttenteFrame2GrilleDD_REF_ID.MinWidth = 75
        colSDD_B2BEnAttenteFrame2GrilleDD_REF_ID.Name = "colSDD_B2BEnAttenteFrame2GrilleDD_REF_ID"
        colSDD_B2BEnAttenteFrame2GrilleDD_REF_ID.OptionsColumn.AllowEdit = False
        colSDD_B2BEnAttenteFrame2GrilleDD_REF_ID.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSDD_B2BEnAttenteFrame2GrilleDD_REF_ID.Visible = True
        colSDD_B2BEnAttenteFrame2GrilleDD_REF_ID.VisibleIndex = 5
        colSDD_B2BEnAttenteFrame2GrilleDD_REF_ID.Width = 101
        '
        'colSDD_B2BEnAttenteFrame2GrilleDD_AGENCE
        '
        colSDD_B2BEnAttenteFrame2GrilleDD_AGENCE.Caption = "DD_AGENCE"
        ' DD_AGENCE repeats the DD_NUM hidden pattern, typed String. Visible is never set, and a
        ' new GridColumn starts hidden, so it stays off screen.
        colSDD_B2BEnAttenteFrame2GrilleDD_AGENCE.FieldName = "DD_AGENCE"
        colSDD_B2BEnAttenteFrame2GrilleDD_AGENCE.Name = "colSDD_B2BEnAttenteFrame2GrilleDD_AGENCE"
        colSDD_B2BEnAttenteFrame2GrilleDD_AGENCE.OptionsColumn.AllowEdit = False
        colSDD_B2BEnAttenteFrame2GrilleDD_AGENCE.OptionsColumn.AllowFocus = False
        colSDD_B2BEnAttenteFrame2GrilleDD_AGENCE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BEnAttenteFrame2GrilleDD_AGENCE.OptionsColumn.AllowIncrementalSearch = False
        ' AllowMerge False keeps equal adjacent values in this column from being merged into one
        ' cell if cell merging is ever turned on for the view.
        colSDD_B2BEnAttenteFrame2GrilleDD_AGENCE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BEnAttenteFrame2GrilleDD_AGENCE.OptionsColumn.AllowMove = False
        colSDD_B2BEnAttenteFrame2GrilleDD_AGENCE.OptionsColumn.AllowSize = False
        ' FixedWidth True excludes the column from auto-width stretching, so if code ever shows
        ' it, it keeps its own width while the visible columns share the rest of the panel.
        colSDD_B2BEnAttenteFrame2GrilleDD_AGENCE.OptionsColumn.FixedWidth = True
        colSDD_B2BEnAttenteFrame2GrilleDD_AGENCE.OptionsColumn.ReadOnly = True
        colSDD_B2BEnAttenteFrame2GrilleDD_AGENCE.OptionsColumn.ShowCaption = False
        colSDD_B2BEnAttenteFrame2GrilleDD_AGENCE.OptionsColumn.ShowInCustomizationForm = False
        colSDD_B2BEnAttenteFrame2GrilleDD_AGENCE.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colSDD_B2BEnAttenteFrame2GrilleDD_IBAN
        '
        colSDD_B2BEnAttenteFrame2GrilleDD_IBAN.Caption = "DD_IBAN"
        ' DD_IBAN is hidden the same way. A hidden column still holds a value for each row, so
        ' code can read a row's DD_IBAN through the view even though the user never sees it.
        colSDD_B2BEnAttenteFrame2GrilleDD_IBAN.FieldName = "DD_IBAN"
        colSDD_B2BEnAttenteFrame2GrilleDD_IBAN.Name = "colSDD_B2BEnAttenteFrame2GrilleDD_IBAN"
        colSDD_B2BEnAttenteFrame2GrilleDD_IBAN.OptionsColumn.AllowEdit = False
        colSDD_B2BEnAttenteFrame2GrilleDD_IBAN.OptionsColumn.AllowFocus = False
        colSDD_B2BEnAttenteFrame2GrilleDD_IBAN.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BEnAttenteFrame2GrilleDD_IBAN.OptionsColumn.AllowIncrementalSearch = False
        colSDD_B2BEnAttenteFrame2GrilleDD_IBAN.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BEnAttenteFrame2GrilleDD_IBAN.OptionsColumn.AllowMove = False
        colSDD_B2BEnAttenteFrame2GrilleDD_IBAN.OptionsColumn.AllowSize = False
        colSDD_B2BEnAttenteFrame2GrilleDD_IBAN.OptionsColumn.FixedWidth = True
        colSDD_B2BEnAttenteFrame2GrilleDD_IBAN.OptionsColumn.ReadOnly = True
        colSDD_B2BEnAttenteFrame2GrilleDD_IBAN.OptionsColumn.ShowCaption = False
        colSDD_B2BEnAttenteFrame2GrilleDD_IBAN.OptionsColumn.ShowInCustomizationForm = False
        colSDD_B2BEnAttenteFrame2GrilleDD_IBAN.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colSDD_B2BEnAttenteFrame2GrilleDD_DEST_CODEPAYS
        '
        colSDD_B2BEnAttenteFrame2GrilleDD_DEST_CODEPAYS.Caption = "DD_DEST_CODEPAYS"
        colSDD_B2BEnAttenteFrame2GrilleDD_DEST_CODEPAYS.FieldName = "DD_DEST_CODEPAYS"
        colSDD_B2BEnAttenteFrame2GrilleDD_DEST_CODEPAYS.Name = "colSDD_B2BEnAttenteFrame2GrilleDD_DEST_CODEPAYS"
        colSDD_B2BEnAttenteFrame2GrilleDD_DEST_CODEPAYS.OptionsColumn.AllowEdit = False
        colSDD_B2BEnAttenteFrame2GrilleDD_DEST_CODEPAYS.OptionsColumn.AllowFocus = False
        ' AllowGroup DefaultBoolean.False on this column overrides the view-level default, so
        ' grouping by DD_DEST_CODEPAYS is refused even if the column were shown and grouping
        ' requested from its header menu.
        colSDD_B2BEnAttenteFrame2GrilleDD_DEST_CODEPAYS.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BEnAttenteFrame2GrilleDD_DEST_CODEPAYS.OptionsColumn.AllowIncrementalSearch = False
        colSDD_B2BEnAttenteFrame2GrilleDD_DEST_CODEPAYS.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BEnAttenteFrame2GrilleDD_DEST_CODEPAYS.OptionsColumn.AllowMove = False
        colSDD_B2BEnAttenteFrame2GrilleDD_DEST_CODEPAYS.OptionsColumn.AllowSize = False
        colSDD_B2BEnAttenteFrame2GrilleDD_DEST_CODEPAYS.OptionsColumn.FixedWidth = True
        colSDD_B2BEnAttenteFrame2GrilleDD_DEST_CODEPAYS.OptionsColumn.ReadOnly = True
        colSDD_B2BEnAttenteFrame2GrilleDD_DEST_CODEPAYS.OptionsColumn.ShowCaption = False
        colSDD_B2BEnAttenteFrame2GrilleDD_DEST_CODEPAYS.OptionsColumn.ShowInCustomizationForm = False
        colSDD_B2BEnAttenteFrame2GrilleDD_DEST_CODEPAYS.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colSDD_B2BEnAttenteFrame2GrilleDD_BQE_BIC
        '
        colSDD_B2BEnAttenteFrame2GrilleDD_BQE_BIC.Caption = "DD_BQE_BIC"
        colSDD_B2BEnAttenteFrame2GrilleDD_BQE_BIC.FieldName = "DD_BQE_BIC"
        colSDD_B2BEnAttenteFrame2GrilleDD_BQE_BIC.Name = "colSDD_B2BEnAttenteFrame2GrilleDD_BQE_BIC"
        colSDD_B2BEnAttenteFrame2GrilleDD_BQE_BIC.OptionsColumn.AllowEdit = False
        colSDD_B2BEnAttenteFrame2GrilleDD_BQE_BIC.OptionsColumn.AllowFocus = False
        colSDD_B2BEnAttenteFrame2GrilleDD_BQE_BIC.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        ' AllowIncrementalSearch False keeps the view-wide incremental search from ever running
        ' against DD_BQE_BIC, as it does for every hidden column.
        colSDD_B2BEnAttenteFrame2GrilleDD_BQE_BIC.OptionsColumn.AllowIncrementalSearch = False
        colSDD_B2BEnAttenteFrame2GrilleDD_BQE_BIC.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BEnAttenteFrame2GrilleDD_BQE_BIC.OptionsColumn.AllowMove = False
        colSDD_B2BEnAttenteFrame2GrilleDD_BQE_BIC.OptionsColumn.AllowSize = False
        colSDD_B2BEnAttenteFrame2GrilleDD_BQE_BIC.OptionsColumn.FixedWidth = True
        colSDD_B2BEnAttenteFrame2GrilleDD_BQE_BIC.OptionsColumn.ReadOnly = True
        colSDD_B2BEnAttenteFrame2GrilleDD_BQE_BIC.OptionsColumn.ShowCaption = False
        colSDD_B2BEnAttenteFrame2GrilleDD_BQE_BIC.OptionsColumn.ShowInCustomizationForm = False
        colSDD_B2BEnAttenteFrame2GrilleDD_BQE_BIC.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colSDD_B2BEnAttenteFrame2GrilleDD_BQE_CODEPAYS
        '
        colSDD_B2BEnAttenteFrame2GrilleDD_BQE_CODEPAYS.Caption = "DD_BQE_CODEPAYS"
        colSDD_B2BEnAttenteFrame2GrilleDD_BQE_CODEPAYS.FieldName = "DD_BQE_CODEPAYS"
        colSDD_B2BEnAttenteFrame2GrilleDD_BQE_CODEPAYS.Name = "colSDD_B2BEnAttenteFrame2GrilleDD_BQE_CODEPAYS"
        colSDD_B2BEnAttenteFrame2GrilleDD_BQE_CODEPAYS.OptionsColumn.AllowEdit = False
        colSDD_B2BEnAttenteFrame2GrilleDD_BQE_CODEPAYS.OptionsColumn.AllowFocus = False
        colSDD_B2BEnAttenteFrame2GrilleDD_BQE_CODEPAYS.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BEnAttenteFrame2GrilleDD_BQE_CODEPAYS.OptionsColumn.AllowIncrementalSearch = False
        colSDD_B2BEnAttenteFrame2GrilleDD_BQE_CODEPAYS.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BEnAttenteFrame2GrilleDD_BQE_CODEPAYS.OptionsColumn.AllowMove = False
        colSDD_B2BEnAttenteFrame2GrilleDD_BQE_CODEPAYS.OptionsColumn.AllowSize = False
        colSDD_B2BEnAttenteFrame2GrilleDD_BQE_CODEPAYS.OptionsColumn.FixedWidth = True
        colSDD_B2BEnAttenteFrame2GrilleDD_BQE_CODEPAYS.OptionsColumn.ReadOnly = True
        colSDD_B2BEnAttenteFrame2GrilleDD_BQE_CODEPAYS.OptionsColumn.ShowCaption = False
        colSDD_B2BEnAttenteFrame2GrilleDD_BQE_CODEPAYS.OptionsColumn.ShowInCustomizationForm = False
        colSDD_B2BEnAttenteFrame2GrilleDD_BQE_CODEPAYS.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colSDD_B2BEnAttenteFrame2GrilleDD_AD1
        '
        colSDD_B2BEnAttenteFrame2GrilleDD_AD1.Caption = "DD_AD1"
        colSDD_B2BEnAttenteFrame2GrilleDD_AD1.FieldName = "DD_AD1"
        colSDD_B2BEnAttenteFrame2GrilleDD_AD1.Name = "colSDD_B2BEnAttenteFrame2GrilleDD_AD1"
        colSDD_B2BEnAttenteFrame2GrilleDD_AD1.OptionsColumn.AllowEdit = False
        colSDD_B2BEnAttenteFrame2GrilleDD_AD1.OptionsColumn.AllowFocus = False
        colSDD_B2BEnAttenteFrame2GrilleDD_AD1.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BEnAttenteFrame2GrilleDD_AD1.OptionsColumn.AllowIncrementalSearch = False
        colSDD_B2BEnAttenteFrame2GrilleDD_AD1.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        ' AllowMove False keeps DD_AD1 out of header drag-reordering. Together with AllowSize
        ' False, it leaves the user no way to act on this column's header.
        colSDD_B2BEnAttenteFrame2GrilleDD_AD1.OptionsColumn.AllowMove = False
        colSDD_B2BEnAttenteFrame2GrilleDD_AD1.OptionsColumn.AllowSize = False
        colSDD_B2BEnAttenteFrame2GrilleDD_AD1.OptionsColumn.FixedWidth = True
        colSDD_B2BEnAttenteFrame2GrilleDD_AD1.OptionsColumn.ReadOnly = True
        colSDD_B2BEnAttenteFrame2GrilleDD_AD1.OptionsColumn.ShowCaption = False
        colSDD_B2BEnAttenteFrame2GrilleDD_AD1.OptionsColumn.ShowInCustomizationForm = False
        colSDD_B2BEnAttenteFrame2GrilleDD_AD1.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colSDD_B2BEnAttenteFrame2GrilleDD_AD2
        '
        colSDD_B2BEnAttenteFrame2GrilleDD_AD2.Caption = "DD_AD2"
        colSDD_B2BEnAttenteFrame2GrilleDD_AD2.FieldName = "DD_AD2"
        colSDD_B2BEnAttenteFrame2GrilleDD_AD2.Name = "colSDD_B2BEnAttenteFrame2GrilleDD_AD2"
        colSDD_B2BEnAttenteFrame2GrilleDD_AD2.OptionsColumn.AllowEdit = False
        colSDD_B2BEnAttenteFrame2GrilleDD_AD2.OptionsColumn.AllowFocus = False
        colSDD_B2BEnAttenteFrame2GrilleDD_AD2.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BEnAttenteFrame2GrilleDD_AD2.OptionsColumn.AllowIncrementalSearch = False
        colSDD_B2BEnAttenteFrame2GrilleDD_AD2.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BEnAttenteFrame2GrilleDD_AD2.OptionsColumn.AllowMove = False
        colSDD_B2BEnAttenteFrame2GrilleDD_AD2.OptionsColumn.AllowSize = False
        colSDD_B2BEnAttenteFrame2GrilleDD_AD2.OptionsColumn.FixedWidth = True
        colSDD_B2BEnAttenteFrame2GrilleDD_AD2.OptionsColumn.ReadOnly = True
        colSDD_B2BEnAttenteFrame2GrilleDD_AD2.OptionsColumn.ShowCaption = False
        colSDD_B2BEnAttenteFrame2GrilleDD_AD2.OptionsColumn.ShowInCustomizationForm = False
        colSDD_B2BEnAttenteFrame2GrilleDD_AD2.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colSDD_B2BEnAttenteFrame2GrilleDD_IBAN_FORMAT
        '
        colSDD_B2BEnAttenteFrame2GrilleDD_IBAN_FORMAT.Caption = "DD_IBAN_FORMAT"
        colSDD_B2BEnAttenteFrame2GrilleDD_IBAN_FORMAT.FieldName = "DD_IBAN_FORMAT"
        colSDD_B2BEnAttenteFrame2GrilleDD_IBAN_FORMAT.Name = "colSDD_B2BEnAttenteFrame2GrilleDD_IBAN_FORMAT"
        ' AllowEdit False here, the ReadOnly True set a few lines below, and the view's Editable
        ' False all block editing. All three would have to change before DD_IBAN_FORMAT could be
        ' edited in place.
        colSDD_B2BEnAttenteFrame2GrilleDD_IBAN_FORMAT.OptionsColumn.AllowEdit = False
        colSDD_B2BEnAttenteFrame2GrilleDD_IBAN_FORMAT.OptionsColumn.AllowFocus = False
        colSDD_B2BEnAttenteFrame2GrilleDD_IBAN_FORMAT.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BEnAttenteFrame2GrilleDD_IBAN_FORMAT.OptionsColumn.AllowIncrementalSearch = False
        colSDD_B2BEnAttenteFrame2GrilleDD_IBAN_FORMAT.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BEnAttenteFrame2GrilleDD_IBAN_FORMAT.OptionsColumn.AllowMove = False
        colSDD_B2BEnAttenteFrame2GrilleDD_IBAN_FORMAT.OptionsColumn.AllowSize = False
        colSDD_B2BEnAttenteFrame2GrilleDD_IBAN_FORMAT.OptionsColumn.FixedWidth = True
        colSDD_B2BEnAttenteFrame2GrilleDD_IBAN_FORMAT.OptionsColumn.ReadOnly = True
        colSDD_B2BEnAttenteFrame2GrilleDD_IBAN_FORMAT.OptionsColumn.ShowCaption = False
        colSDD_B2BEnAttenteFrame2GrilleDD_IBAN_FORMAT.OptionsColumn.ShowInCustomizationForm = False
        colSDD_B2BEnAttenteFrame2GrilleDD_IBAN_FORMAT.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colSDD_B2BEnAttenteFrame2GrilleDD_REPERE
        '
        colSDD_B2BEnAttenteFrame2GrilleDD_REPERE.Caption = "Groupe"
        ' Groupe is shown at VisibleIndex 7 even though it is configured before Motif. AllowSize
        ' keeps its default, so the user may widen it beyond its starting 148 pixels.
        colSDD_B2BEnAttenteFrame2GrilleDD_REPERE.FieldName = "DD_REPERE"
        colSDD_B2BEnAttenteFrame2GrilleDD_REPERE.MinWidth = 60
        colSDD_B2BEnAttenteFrame2GrilleDD_REPERE.Name = "colSDD_B2BEnAttenteFrame2GrilleDD_REPERE"
        colSDD_B2BEnAttenteFrame2GrilleDD_REPERE.OptionsColumn.AllowEdit = False
        colSDD_B2BEnAttenteFrame2GrilleDD_REPERE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSDD_B2BEnAttenteFrame2GrilleDD_REPERE.Visible = True
        colSDD_B2BEnAttenteFrame2GrilleDD_REPERE.VisibleIndex = 7
        colSDD_B2BEnAttenteFrame2GrilleDD_REPERE.Width = 148
        '
        'colSDD_B2BEnAttenteFrame2GrilleDD_RI
        '
        colSDD_B2BEnAttenteFrame2GrilleDD_RI.Caption = "Motif"
        ' Motif sits at VisibleIndex 6, between Référence and Groupe. With no Width or MinWidth
        ' set, it uses the column defaults and can be narrowed by auto-width.
        colSDD_B2BEnAttenteFrame2GrilleDD_RI.FieldName = "DD_RI"
        colSDD_B2BEnAttenteFrame2GrilleDD_RI.Name = "colSDD_B2B_EnAttenteFrame2GrilleDD_RI"
        colSDD_B2BEnAttenteFrame2GrilleDD_RI.OptionsColumn.AllowEdit = False
        colSDD_B2BEnAttenteFrame2GrilleDD_RI.OptionsColumn.ReadOnly = True
        colSDD_B2BEnAttenteFrame2GrilleDD_RI.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSDD_B2BEnAttenteFrame2GrilleDD_RI.Visible = True
        colSDD_B2BEnAttenteFrame2GrilleDD_RI.VisibleIndex = 6
        '
        'colSDD_B2BEnAttenteFrame2GrilleDD_ECO
        '
        colSDD_B2BEnAttenteFrame2GrilleDD_ECO.Caption = "DD_ECO"
        ' DD_ECO and DD_CODEPAYS_BDF below use the hidden pattern again. Each column's Name must
        ' stay unique within the view, because saved layouts match columns by Name when they are
        ' restored.
        colSDD_B2BEnAttenteFrame2GrilleDD_ECO.FieldName = "DD_ECO"
        colSDD_B2BEnAttenteFrame2GrilleDD_ECO.Name = "colSDD_B2BEnAttenteFrame2GrilleDD_ECO"
        colSDD_B2BEnAttenteFrame2GrilleDD_ECO.OptionsColumn.AllowEdit = False
        colSDD_B2BEnAttenteFrame2GrilleDD_ECO.OptionsColumn.AllowFocus = False
        colSDD_B2BEnAttenteFrame2GrilleDD_ECO.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BEnAttenteFrame2GrilleDD_ECO.OptionsColumn.AllowIncrementalSearch = False
        colSDD_B2BEnAttenteFrame2GrilleDD_ECO.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BEnAttenteFrame2GrilleDD_ECO.OptionsColumn.AllowMove = False
        colSDD_B2BEnAttenteFrame2GrilleDD_ECO.OptionsColumn.AllowSize = False
        colSDD_B2BEnAttenteFrame2GrilleDD_ECO.OptionsColumn.FixedWidth = True
        colSDD_B2BEnAttenteFrame2GrilleDD_ECO.OptionsColumn.ReadOnly = True
        colSDD_B2BEnAttenteFrame2GrilleDD_ECO.OptionsColumn.ShowCaption = False
        colSDD_B2BEnAttenteFrame2GrilleDD_ECO.OptionsColumn.ShowInCustomizationForm = False
        colSDD_B2BEnAttenteFrame2GrilleDD_ECO.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colSDD_B2BEnAttenteFrame2GrilleDD_CODEPAYS_BDF
        '
        colSDD_B2BEnAttenteFrame2GrilleDD_CODEPAYS_BDF.Caption = "DD_CODEPAYS_BDF"
        colSDD_B2BEnAttenteFrame2GrilleDD_CODEPAYS_BDF.FieldName = "DD_CODEPAYS_BDF"
        colSDD_B2BEnAttenteFrame2GrilleDD_CODEPAYS_BDF.Name = "colSDD_B2BEnAttenteFrame2GrilleDD_CODEPAYS_BDF"
        colSDD_B2BEnAttenteFrame2GrilleDD_CODEPAYS_BDF.OptionsColumn.AllowEdit = False
        colSDD_B2BEnAttenteFrame2GrilleDD_CODEPAYS_BDF.OptionsColumn.AllowFocus = False
        colSDD_B2BEnAttenteFrame2GrilleDD_CODEPAYS_BDF.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BEnAttenteFrame2GrilleDD_CODEPAYS_BDF.OptionsColumn.AllowIncrementalSearch = False
        colSDD_B2BEnAttenteFrame2GrilleDD_CODEPAYS_BDF.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BEnAttenteFrame2GrilleDD_CODEPAYS_BDF.OptionsColumn.AllowMove = False
        colSDD_B2BEnAttenteFrame2GrilleDD_CODEPAYS_BDF.OptionsColumn.AllowSize = False
        colSDD_B2BEnAttenteFrame2GrilleDD_CODEPAYS_BDF.OptionsColumn.FixedWidth = True
        colSDD_B2BEnAttenteFrame2GrilleDD_CODEPAYS_BDF.OptionsColumn.ReadOnly = True
        colSDD_B2BEnAttenteFrame2GrilleDD_CODEPAYS_BDF.OptionsColumn.ShowCaption = False
        colSDD_B2BEnAttenteFrame2GrilleDD_CODEPAYS_BDF.OptionsColumn.ShowInCustomizationForm = False
        colSDD_B2BEnAttenteFrame2GrilleDD_CODEPAYS_BDF.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colSDD_B2BEnAttenteFrame2GrilleDD_DEST_REF
        '
        colSDD_B2BEnAttenteFrame2GrilleDD_DEST_REF.Caption = "DD_DEST_REF"
        ' DD_DEST_REF's FieldName is the key used to read its value from a row. Renaming it breaks
        ' those reads even though nothing changes on screen, because the column is hidden.
        colSDD_B2BEnAttenteFrame2GrilleDD_DEST_REF.FieldName = "DD_DEST_REF"
        colSDD_B2BEnAttenteFrame2GrilleDD_DEST_REF.Name = "colSDD_B2BEnAttenteFrame2GrilleDD_DEST_REF"
        colSDD_B2BEnAttenteFrame2GrilleDD_DEST_REF.OptionsColumn.AllowEdit = False
        colSDD_B2BEnAttenteFrame2GrilleDD_DEST_REF.OptionsColumn.AllowFocus = False
        colSDD_B2BEnAttenteFrame2GrilleDD_DEST_REF.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BEnAttenteFrame2GrilleDD_DEST_REF.OptionsColumn.AllowIncrementalSearch = False
        colSDD_B2BEnAttenteFrame2GrilleDD_DEST_REF.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BEnAttenteFrame2GrilleDD_DEST_REF.OptionsColumn.AllowMove = False
        colSDD_B2BEnAttenteFrame2GrilleDD_DEST_REF.OptionsColumn.AllowSize = False
        colSDD_B2BEnAttenteFrame2GrilleDD_DEST_REF.OptionsColumn.FixedWidth = True
        colSDD_B2BEnAttenteFrame2GrilleDD_DEST_REF.OptionsColumn.ReadOnly = True
        colSDD_B2BEnAttenteFrame2GrilleDD_DEST_REF.OptionsColumn.ShowCaption = False
        colSDD_B2BEnAttenteFrame2GrilleDD_DEST_REF.OptionsColumn.ShowInCustomizationForm = False
        colSDD_B2BEnAttenteFrame2GrilleDD_DEST_REF.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_RS
        '
        colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_RS.Caption = "DD_ULTCDT_RS"
        ' The five DD_ULTCDT_ columns from here on form a block configured identically, each typed
        ' String and held only as row data. A change meant for all of them has to be repeated in
        ' every block.
        colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_RS.FieldName = "DD_ULTCDT_RS"
        colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_RS.Name = "colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_RS"
        colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_RS.OptionsColumn.AllowEdit = False
        colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_RS.OptionsColumn.AllowFocus = False
        colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_RS.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_RS.OptionsColumn.AllowIncrementalSearch = False
        colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_RS.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_RS.OptionsColumn.AllowMove = False
        colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_RS.OptionsColumn.AllowSize = False
        colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_RS.OptionsColumn.FixedWidth = True
        colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_RS.OptionsColumn.ReadOnly = True
        colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_RS.OptionsColumn.ShowCaption = False
        colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_RS.OptionsColumn.ShowInCustomizationForm = False
        colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_RS.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_AD1
        '
        colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_AD1.Caption = "DD_ULTCDT_AD1"
        colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_AD1.FieldName = "DD_ULTCDT_AD1"
        colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_AD1.Name = "colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_AD1"
        colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_AD1.OptionsColumn.AllowEdit = False
        colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_AD1.OptionsColumn.AllowFocus = False
        colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_AD1.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_AD1.OptionsColumn.AllowIncrementalSearch = False
        colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_AD1.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_AD1.OptionsColumn.AllowMove = False
        colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_AD1.OptionsColumn.AllowSize = False
        colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_AD1.OptionsColumn.FixedWidth = True
        colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_AD1.OptionsColumn.ReadOnly = True
        colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_AD1.OptionsColumn.ShowCaption = False
        colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_AD1.OptionsColumn.ShowInCustomizationForm = False
        colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_AD1.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_AD2
        '
        colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_AD2.Caption = "DD_ULTCDT_AD2"
        colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_AD2.FieldName = "DD_ULTCDT_AD2"
        colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_AD2.Name = "colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_AD2"
        colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_AD2.OptionsColumn.AllowEdit = False
        colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_AD2.OptionsColumn.AllowFocus = False
        colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_AD2.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_AD2.OptionsColumn.AllowIncrementalSearch = False
        colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_AD2.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_AD2.OptionsColumn.AllowMove = False
        colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_AD2.OptionsColumn.AllowSize = False
        colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_AD2.OptionsColumn.FixedWidth = True
        colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_AD2.OptionsColumn.ReadOnly = True
        colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_AD2.OptionsColumn.ShowCaption = False
        colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_AD2.OptionsColumn.ShowInCustomizationForm = False
        colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_AD2.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_CODEPAYS
        '
        colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_CODEPAYS.Caption = "DD_ULTCDT_CODEPAYS"
        colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_CODEPAYS.FieldName = "DD_ULTCDT_CODEPAYS"
        colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_CODEPAYS.Name = "colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_CODEPAYS"
        colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_CODEPAYS.OptionsColumn.AllowEdit = False
        colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_CODEPAYS.OptionsColumn.AllowFocus = False
        colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_CODEPAYS.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_CODEPAYS.OptionsColumn.AllowIncrementalSearch = False
        colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_CODEPAYS.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_CODEPAYS.OptionsColumn.AllowMove = False
        colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_CODEPAYS.OptionsColumn.AllowSize = False
        colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_CODEPAYS.OptionsColumn.FixedWidth = True
        colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_CODEPAYS.OptionsColumn.ReadOnly = True
        colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_CODEPAYS.OptionsColumn.ShowCaption = False
        colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_CODEPAYS.OptionsColumn.ShowInCustomizationForm = False
        colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_CODEPAYS.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_IDENT
        '
        colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_IDENT.Caption = "DD_ULTCDT_IDENT"
        colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_IDENT.FieldName = "DD_ULTCDT_IDENT"
        colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_IDENT.Name = "colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_IDENT"
        colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_IDENT.OptionsColumn.AllowEdit = False
        colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_IDENT.OptionsColumn.AllowFocus = False
        colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_IDENT.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_IDENT.OptionsColumn.AllowIncrementalSearch = False
        colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_IDENT.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_IDENT.OptionsColumn.AllowMove = False
        colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_IDENT.OptionsColumn.AllowSize = False
        colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_IDENT.OptionsColumn.FixedWidth = True
        colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_IDENT.OptionsColumn.ReadOnly = True
        colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_IDENT.OptionsColumn.ShowCaption = False
        colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_IDENT.OptionsColumn.ShowInCustomizationForm = False
        colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_IDENT.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colSDD_B2BEnAttenteFrame2GrilleMANDAT_ICS
        '
        colSDD_B2BEnAttenteFrame2GrilleMANDAT_ICS.Caption = "ICS"
        ' MANDAT_ICS is the only column without an UnboundType, so the grid treats it as bound and
        ' takes its values from the data source field of that name. Its value type then follows
        ' whatever the source supplies.
        colSDD_B2BEnAttenteFrame2GrilleMANDAT_ICS.FieldName = "MANDAT_ICS"
        colSDD_B2BEnAttenteFrame2GrilleMANDAT_ICS.Name = "colSDD_B2BEnAttenteFrame2GrilleMANDAT_ICS"
        ' VisibleIndex 8 makes ICS the rightmost shown column, 125 pixels wide. With no MinWidth
        ' set, auto-width may narrow it.
        colSDD_B2BEnAttenteFrame2GrilleMANDAT_ICS.Visible = True
        colSDD_B2BEnAttenteFrame2GrilleMANDAT_ICS.VisibleIndex = 8
        colSDD_B2BEnAttenteFrame2GrilleMANDAT_ICS.Width = 125

        ' The grid is added to the panel while layout is still suspended and before EndInit, so
        ' docking takes effect in the single layout pass that ResumeLayout(True) triggers.
        gfrmMainForm.kpFrame2_B2B1.Controls.Add(gcFrame2SDD_B2BEnAttente)

        ' EndInit releases the work deferred by BeginInit, in the same order: grid, then view,
        ' then editor. Without any one of these calls, that object would stay in its initializing
        ' state, with column, sort and paint updates still pending.
        DirectCast(gcFrame2SDD_B2BEnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(gvFrame2SDD_B2BEnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(RIICBSDD_B2BEnAttenteFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) lays the panel out immediately, so the docked grid fills it before
        ' the next paint. With False, that layout would wait until the next layout request.
        gfrmMainForm.kpFrame2_B2B1.ResumeLayout(True)
    End Sub

End Module
