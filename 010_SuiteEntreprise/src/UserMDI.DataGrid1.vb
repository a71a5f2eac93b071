' Builds, at run time, a read-only DevExpress grid that lists account entries with operation and
' value dates, a label, a document number, debit and credit amounts and a currency, then docks it
' into the main form's kpFrame2_53 panel. The single routine creates every column, the grid
' control, its view and an image-combo editor as module-level fields. It configures them between
' BeginInit/EndInit and SuspendLayout/ResumeLayout, then adds the grid to the panel. Eight columns
' are displayed. The others stay hidden and hold flags that style rows through format conditions
' or order them through the view's five-key sort. Code that fills or reads these fields needs this
' routine to have run first.
Partial Module DataGrid1
    ''' <summary>
    ''' Each call creates new column, view, grid and editor objects, assigns them to the
    ''' module-level fields and adds one more grid control to kpFrame2_53. Any earlier grid stays in
    ''' the panel, but these fields no longer point to it. The routine takes no data: it only shapes
    ''' the grid, and rows arrive when a data source is bound later.
    ''' </summary>
    Public Sub CreerGrilleREL_ECRITURES()

        ' These three hidden columns are created first, but only the references matter: all
        ' columns must exist before the format conditions and the Columns.AddRange call further
        ' down refer to them.
        colReleveEcrituresFrame2GrilleECR_05 = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveEcrituresFrame2GrilleECR_PREV = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveEcrituresFrame2GrilleECR_COMMENTAIRE = New DevExpress.XtraGrid.Columns.GridColumn

        ' The grid control is the Windows Forms control placed on the panel. The GridView below is
        ' the view that actually draws the rows, and the two are linked in both directions later
        ' on.
        gcFrame2ReleveEcritures = New DevExpress.XtraGrid.GridControl
        ' Every column, format condition, sort key and view option set below belongs to this view,
        ' so a layout change for the entries list is made here rather than on the grid control.
        gvFrame2ReleveEcritures = New DevExpress.XtraGrid.Views.Grid.GridView
        ' ECR_NUM is hidden. It is declared as an integer unbound column, so it can hold a per-row
        ' number without a matching visible cell.
        colReleveEcrituresFrame2GrilleECR_NUM = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveEcrituresFrame2GrilleIMAGE = New DevExpress.XtraGrid.Columns.GridColumn
        ' The image combo repository item turns the string codes in the IMAGE column into glyphs.
        ' It is registered with the grid control before a column uses it as its editor.
        RIICBReleveEcrituresFrame2Grille_IMAGE = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        colReleveEcrituresFrame2GrilleECR_DATE_OPE = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveEcrituresFrame2GrilleLIBREF = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveEcrituresFrame2GrilleECR_NUMPIECE = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveEcrituresFrame2GrilleECR_DATEVAL = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveEcrituresFrame2GrilleECR_MONTANT_DEBIT = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveEcrituresFrame2GrilleECR_MONTANT_CREDIT = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveEcrituresFrame2GrilleMONNAIE = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveEcrituresFrame2GrilleECR_COMPL = New DevExpress.XtraGrid.Columns.GridColumn
        ' DOS_CODE, ECR_CODEOPE, ECR_MOTIF_REJET and ECR_EXO get no UnboundType further down, so
        ' they stay bound to data-source fields of the same name. All other columns here are
        ' declared as typed unbound columns.
        colReleveEcrituresFrame2GrilleDOS_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveEcrituresFrame2GrilleECR_LIBELLE = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveEcrituresFrame2GrilleECR_REF = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveEcrituresFrame2GrilleECR_MONTANT_TRANSMIS = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveEcrituresFrame2GrilleECR_CODEOPE = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveEcrituresFrame2GrilleECR_MOTIF_REJET = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveEcrituresFrame2GrilleECR_EXO = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveEcrituresFrame2GrilleREL_NUM = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveEcrituresFrame2GrilleECR_NUM_04 = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveEcrituresFrame2GrilleREL_TYPE_RELEVE = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveEcrituresFrame2GrilleECR_05_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveEcrituresFrame2GrilleID_LIAISON_ECR = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveEcrituresFrame2GrilleLIBELLE_LIAISON_ECR = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveEcrituresFrame2GrilleECR_COULEUR = New DevExpress.XtraGrid.Columns.GridColumn
        ' The six _HIDE columns mirror visible fields such as the operation code, dates, label,
        ' document number and currency. They are hidden, and five of them keep default options, so
        ' unlike the other hidden columns they are not excluded from the column chooser.
        colReleveEcrituresFrame2GrilleECR_CODEOPE_HIDE = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveEcrituresFrame2GrilleECR_DATEOPE_HIDE = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveEcrituresFrame2GrilleLIBREF_HIDE = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveEcrituresFrame2GrilleECR_NUMPIECE_HIDE = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveEcrituresFrame2GrilleECR_DATEVAL_HIDE = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveEcrituresFrame2GrilleMONNAIE_HIDE = New DevExpress.XtraGrid.Columns.GridColumn
        ' BeginInit on the grid, the view and the editor defers their internal processing until
        ' the matching EndInit calls. Columns, repository items and views can then be wired in any
        ' order without the grid rebuilding itself after each property change.
        CType(gcFrame2ReleveEcritures, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2ReleveEcritures, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RIICBReleveEcrituresFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Suspending the panel's layout stops it from re-laying out its children for each change.
        ' ResumeLayout(True) at the end performs the pending layout once, which is when Dock.Fill
        ' sizes the grid.
        gfrmMainForm.kpFrame2_53.SuspendLayout()

        '
        'colReleveEcrituresFrame2GrilleECR_05
        '
        colReleveEcrituresFrame2GrilleECR_05.Caption = "ECR_05"
        ' ECR_05 is never displayed. It only feeds the italic row format condition, which compares
        ' its Boolean value to True.
        colReleveEcrituresFrame2GrilleECR_05.FieldName = "ECR_05"
        colReleveEcrituresFrame2GrilleECR_05.Name = "colReleveEcrituresFrame2GrilleECR_05"
        ' With AllowEdit and AllowFocus off, the cell can be neither edited nor focused by
        ' keyboard navigation. ReadOnly below adds a further guard even if editing were enabled at
        ' view level.
        colReleveEcrituresFrame2GrilleECR_05.OptionsColumn.AllowEdit = False
        colReleveEcrituresFrame2GrilleECR_05.OptionsColumn.AllowFocus = False
        ' Grouping and cell merging are explicitly permitted for this column. Merging of equal
        ' adjacent cells only has an effect if the view itself turns cell merging on, which this
        ' routine does not do.
        colReleveEcrituresFrame2GrilleECR_05.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        colReleveEcrituresFrame2GrilleECR_05.OptionsColumn.AllowIncrementalSearch = False
        colReleveEcrituresFrame2GrilleECR_05.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[True]
        ' AllowMove and AllowSize stop the user dragging or resizing the column. FixedWidth keeps
        ' its width out of automatic column-width adjustments.
        colReleveEcrituresFrame2GrilleECR_05.OptionsColumn.AllowMove = False
        colReleveEcrituresFrame2GrilleECR_05.OptionsColumn.AllowSize = False
        colReleveEcrituresFrame2GrilleECR_05.OptionsColumn.FixedWidth = True
        colReleveEcrituresFrame2GrilleECR_05.OptionsColumn.ReadOnly = True
        ' No header caption is drawn, and the column is kept out of the customization form. Users
        ' therefore cannot drag this technical flag into the visible layout from the column
        ' chooser.
        colReleveEcrituresFrame2GrilleECR_05.OptionsColumn.ShowCaption = False
        colReleveEcrituresFrame2GrilleECR_05.OptionsColumn.ShowInCustomizationForm = False
        ' Declaring a Boolean unbound type makes the column's values typed as Boolean. This is
        ' needed because the italic condition's Value1 is True: a text or integer value would not
        ' compare equal to it.
        colReleveEcrituresFrame2GrilleECR_05.UnboundType = DevExpress.Data.UnboundColumnType.[Boolean]

        '
        'colReleveEcrituresFrame2GrilleECR_PREV
        '
        colReleveEcrituresFrame2GrilleECR_PREV.Caption = "ECR_PREV"
        ' ECR_PREV is a hidden flag that drives the bold row format condition. It uses the same
        ' locked-down options as ECR_05.
        colReleveEcrituresFrame2GrilleECR_PREV.FieldName = "ECR_PREV"
        colReleveEcrituresFrame2GrilleECR_PREV.Name = "colReleveEcrituresFrame2GrilleECR_PREV"
        colReleveEcrituresFrame2GrilleECR_PREV.OptionsColumn.AllowEdit = False
        colReleveEcrituresFrame2GrilleECR_PREV.OptionsColumn.AllowFocus = False
        colReleveEcrituresFrame2GrilleECR_PREV.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        colReleveEcrituresFrame2GrilleECR_PREV.OptionsColumn.AllowIncrementalSearch = False
        colReleveEcrituresFrame2GrilleECR_PREV.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[True]
        colReleveEcrituresFrame2GrilleECR_PREV.OptionsColumn.AllowMove = False
        colReleveEcrituresFrame2GrilleECR_PREV.OptionsColumn.AllowSize = False
        colReleveEcrituresFrame2GrilleECR_PREV.OptionsColumn.FixedWidth = True
        colReleveEcrituresFrame2GrilleECR_PREV.OptionsColumn.ReadOnly = True
        colReleveEcrituresFrame2GrilleECR_PREV.OptionsColumn.ShowCaption = False
        colReleveEcrituresFrame2GrilleECR_PREV.OptionsColumn.ShowInCustomizationForm = False
        ' Integer typing matches the condition's Value1 of 1. For example, a row whose ECR_PREV is
        ' 1 is drawn bold, while 0 or any other number leaves the row's font unchanged.
        colReleveEcrituresFrame2GrilleECR_PREV.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]

        '
        'colReleveEcrituresFrame2GrilleECR_COMMENTAIRE
        '
        colReleveEcrituresFrame2GrilleECR_COMMENTAIRE.Caption = "ECR_COMMENTAIRE"
        ' ECR_COMMENTAIRE is a hidden Boolean flag. It both drives a bold row condition and serves
        ' as the fourth sort key of the view.
        colReleveEcrituresFrame2GrilleECR_COMMENTAIRE.FieldName = "ECR_COMMENTAIRE"
        colReleveEcrituresFrame2GrilleECR_COMMENTAIRE.Name = "colReleveEcrituresFrame2GrilleECR_COMMENTAIRE"
        colReleveEcrituresFrame2GrilleECR_COMMENTAIRE.OptionsColumn.AllowEdit = False
        colReleveEcrituresFrame2GrilleECR_COMMENTAIRE.OptionsColumn.AllowFocus = False
        colReleveEcrituresFrame2GrilleECR_COMMENTAIRE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        colReleveEcrituresFrame2GrilleECR_COMMENTAIRE.OptionsColumn.AllowIncrementalSearch = False
        colReleveEcrituresFrame2GrilleECR_COMMENTAIRE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[True]
        colReleveEcrituresFrame2GrilleECR_COMMENTAIRE.OptionsColumn.AllowMove = False
        colReleveEcrituresFrame2GrilleECR_COMMENTAIRE.OptionsColumn.AllowSize = False
        colReleveEcrituresFrame2GrilleECR_COMMENTAIRE.OptionsColumn.FixedWidth = True
        colReleveEcrituresFrame2GrilleECR_COMMENTAIRE.OptionsColumn.ReadOnly = True
        colReleveEcrituresFrame2GrilleECR_COMMENTAIRE.OptionsColumn.ShowCaption = False
        colReleveEcrituresFrame2GrilleECR_COMMENTAIRE.OptionsColumn.ShowInCustomizationForm = False
        ' As a Boolean it sorts False before True in ascending order. Among entries that tie on
        ' the earlier sort keys, those without the flag are listed first.
        colReleveEcrituresFrame2GrilleECR_COMMENTAIRE.UnboundType = DevExpress.Data.UnboundColumnType.[Boolean]

        '
        'gcFrame2ReleveEcritures
        '
        gcFrame2ReleveEcritures.ContextMenuStrip = gfrmMainForm.cmsGCFrame2
        ' Dock.Fill makes the grid take the whole client area of kpFrame2_53 once it is added. The
        ' Location and Size values below are then overridden by the docking layout.
        gcFrame2ReleveEcritures.Dock = System.Windows.Forms.DockStyle.Fill
        ' The position and the 965×304 size are only initial values, replaced as soon as the panel
        ' lays out its docked child.
        gcFrame2ReleveEcritures.Location = New System.Drawing.Point(0, 0)
        ' MainView tells the control which view to draw. Together with ViewCollection and the
        ' view's GridControl property below, it links control and view both ways.
        gcFrame2ReleveEcritures.MainView = gvFrame2ReleveEcritures
        gcFrame2ReleveEcritures.Margin = New System.Windows.Forms.Padding(0)
        gcFrame2ReleveEcritures.Name = "gcFrame2ReleveEcritures"
        ' Adding the image combo to the control's RepositoryItems makes the grid own the editor,
        ' so the IMAGE column can reference it through ColumnEdit.
        gcFrame2ReleveEcritures.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {RIICBReleveEcrituresFrame2Grille_IMAGE})
        ' The size only matters before layout resumes, because docking then stretches the grid to
        ' the panel.
        gcFrame2ReleveEcritures.Size = New System.Drawing.Size(965, 304)
        gcFrame2ReleveEcritures.TabIndex = 4
        ' The view must also be in ViewCollection for the control to manage it, in addition to
        ' being set as MainView.
        gcFrame2ReleveEcritures.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2ReleveEcritures})
        '
        'gvFrame2ReleveEcritures
        '
        gvFrame2ReleveEcritures.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[NoBorder]
        ' The order of this array is only the collection order. What is displayed and in which
        ' order is decided by each column's Visible and VisibleIndex, so the IMAGE column shows
        ' first even though ECR_NUM comes first here.
        gvFrame2ReleveEcritures.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colReleveEcrituresFrame2GrilleECR_NUM, colReleveEcrituresFrame2GrilleIMAGE, colReleveEcrituresFrame2GrilleECR_DATE_OPE, colReleveEcrituresFrame2GrilleLIBREF, colReleveEcrituresFrame2GrilleECR_NUMPIECE, colReleveEcrituresFrame2GrilleECR_DATEVAL, colReleveEcrituresFrame2GrilleECR_MONTANT_DEBIT, colReleveEcrituresFrame2GrilleECR_MONTANT_CREDIT, colReleveEcrituresFrame2GrilleMONNAIE, colReleveEcrituresFrame2GrilleECR_05, colReleveEcrituresFrame2GrilleECR_COMPL, colReleveEcrituresFrame2GrilleECR_PREV, colReleveEcrituresFrame2GrilleDOS_CODE, colReleveEcrituresFrame2GrilleECR_LIBELLE, colReleveEcrituresFrame2GrilleECR_REF, colReleveEcrituresFrame2GrilleECR_MONTANT_TRANSMIS, colReleveEcrituresFrame2GrilleECR_CODEOPE, colReleveEcrituresFrame2GrilleECR_MOTIF_REJET, colReleveEcrituresFrame2GrilleECR_EXO, colReleveEcrituresFrame2GrilleREL_NUM, colReleveEcrituresFrame2GrilleECR_NUM_04, colReleveEcrituresFrame2GrilleREL_TYPE_RELEVE, colReleveEcrituresFrame2GrilleECR_05_CODE, colReleveEcrituresFrame2GrilleECR_COMMENTAIRE, colReleveEcrituresFrame2GrilleID_LIAISON_ECR, colReleveEcrituresFrame2GrilleLIBELLE_LIAISON_ECR, colReleveEcrituresFrame2GrilleECR_COULEUR, colReleveEcrituresFrame2GrilleECR_CODEOPE_HIDE, colReleveEcrituresFrame2GrilleECR_DATEOPE_HIDE, colReleveEcrituresFrame2GrilleLIBREF_HIDE, colReleveEcrituresFrame2GrilleECR_NUMPIECE_HIDE, colReleveEcrituresFrame2GrilleECR_DATEVAL_HIDE, colReleveEcrituresFrame2GrilleMONNAIE_HIDE})
        ' RowFocus draws the focus rectangle around the whole focused row instead of a single
        ' cell. This fits a view in which cells are never edited.
        gvFrame2ReleveEcritures.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus


        ' This first condition renders the whole row in italic Tahoma 8.25 pt when the hidden
        ' ECR_05 column equals True.
        Dim StyleFormatCondition_Arrierre_Plan As New DevExpress.XtraGrid.StyleFormatCondition()
        StyleFormatCondition_Arrierre_Plan.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        StyleFormatCondition_Arrierre_Plan.Appearance.Options.UseFont = True
        ' ApplyToRow extends the appearance from the ECR_05 cell to every cell of the row. This is
        ' needed because ECR_05 itself is never displayed.
        StyleFormatCondition_Arrierre_Plan.ApplyToRow = True
        StyleFormatCondition_Arrierre_Plan.Column = colReleveEcrituresFrame2GrilleECR_05
        StyleFormatCondition_Arrierre_Plan.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        ' The Boolean True matches the column's Boolean unbound type, so a row with ECR_05 = True
        ' gets the italic font and a False or empty value does not.
        StyleFormatCondition_Arrierre_Plan.Value1 = True

        ' The second condition makes the row bold when the hidden ECR_PREV column equals the
        ' integer 1.
        Dim StyleFormatCondition_Previsionnelle As New DevExpress.XtraGrid.StyleFormatCondition()
        StyleFormatCondition_Previsionnelle.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        StyleFormatCondition_Previsionnelle.Appearance.Options.UseFont = True
        StyleFormatCondition_Previsionnelle.ApplyToRow = True
        StyleFormatCondition_Previsionnelle.Column = colReleveEcrituresFrame2GrilleECR_PREV
        StyleFormatCondition_Previsionnelle.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        ' The Integer 1 here matches ECR_PREV's Integer unbound type. For example, a value of 2
        ' does not match and the row keeps its normal font.
        StyleFormatCondition_Previsionnelle.Value1 = 1

        ' The third condition also applies a bold font, but it tests the hidden Boolean
        ' ECR_COMMENTAIRE column.
        Dim StyleFormatCondition_Commentaire As New DevExpress.XtraGrid.StyleFormatCondition()
        StyleFormatCondition_Commentaire.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        StyleFormatCondition_Commentaire.Appearance.Options.UseFont = True
        StyleFormatCondition_Commentaire.ApplyToRow = True
        StyleFormatCondition_Commentaire.Column = colReleveEcrituresFrame2GrilleECR_COMMENTAIRE
        StyleFormatCondition_Commentaire.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        ' A row whose ECR_COMMENTAIRE is True is drawn bold, the same look as an ECR_PREV row, so
        ' the two cases cannot be told apart by font alone.
        StyleFormatCondition_Commentaire.Value1 = True

        ' The fourth condition sets only a background colour, not a font. It keys on the hidden
        ' integer ECR_COULEUR column.
        Dim StyleFormatCondition_Couleur_Fond As New DevExpress.XtraGrid.StyleFormatCondition()
        StyleFormatCondition_Couleur_Fond.Appearance.BackColor = System.Drawing.Color.Lavender
        ' UseBackColor must be on for the Lavender colour to be applied. Without it, the
        ' appearance's BackColor would be ignored.
        StyleFormatCondition_Couleur_Fond.Appearance.Options.UseBackColor = True
        StyleFormatCondition_Couleur_Fond.ApplyToRow = True
        StyleFormatCondition_Couleur_Fond.Column = colReleveEcrituresFrame2GrilleECR_COULEUR
        StyleFormatCondition_Couleur_Fond.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        ' Only the exact value 1 gives the Lavender background. For example, ECR_COULEUR = 0 or 2
        ' leaves the default skin colour.
        StyleFormatCondition_Couleur_Fond.Value1 = 1

        ' All four conditions are registered on the view in this order. Each of them keys on a
        ' column that is never displayed, so row styling depends entirely on the data filling
        ' those hidden columns.
        gvFrame2ReleveEcritures.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition_Arrierre_Plan, StyleFormatCondition_Previsionnelle, StyleFormatCondition_Commentaire, StyleFormatCondition_Couleur_Fond})
        ' This sets the view's side of the link to its grid control, matching MainView and
        ' ViewCollection set on the control.
        gvFrame2ReleveEcritures.GridControl = gcFrame2ReleveEcritures
        ' The view's image collection is the main form's icGrilles. The IMAGE column's ImageIndex
        ' below selects its header glyph from this collection.
        gvFrame2ReleveEcritures.Images = gfrmMainForm.icGrilles
        gvFrame2ReleveEcritures.Name = "gvFrame2ReleveEcritures"
        ' This is the prompt text the view uses for its new-item row.
        gvFrame2ReleveEcritures.NewItemRowText = "Aucun élément n'est sélectionné"
        ' Incremental search is enabled for the view as a whole: typing while the grid has focus
        ' searches within columns that allow it. The hidden columns opt out individually.
        gvFrame2ReleveEcritures.OptionsBehavior.AllowIncrementalSearch = True
        ' Turning off Editable makes the whole view read-only, whatever an individual column's
        ' AllowEdit says.
        gvFrame2ReleveEcritures.OptionsBehavior.Editable = False
        ' LayoutVersion tags layouts saved from this view. When a stored layout with a different
        ' version is restored, the view treats it as an upgrade case instead of a plain reload.
        gvFrame2ReleveEcritures.OptionsLayout.LayoutVersion = "1"
        ' With the focused-cell appearance disabled, the focused cell is painted like the rest of
        ' the focused row, in line with RowFocus above.
        gvFrame2ReleveEcritures.OptionsSelection.EnableAppearanceFocusedCell = False
        ' MultiSelect lets the user select several rows at once, for example with Ctrl or Shift
        ' clicks. Code acting on the selection must therefore expect more than one row.
        gvFrame2ReleveEcritures.OptionsSelection.MultiSelect = True
        ' The filter panel is never shown. With AllowFilter off below, the user has no filtering
        ' UI at all on this view.
        gvFrame2ReleveEcritures.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        ' The group panel is hidden, so users cannot drag headers there to group rows, even though
        ' many columns allow grouping.
        gvFrame2ReleveEcritures.OptionsView.ShowGroupPanel = False
        ' Hiding the row indicator removes the narrow left margin that normally marks the focused
        ' row.
        gvFrame2ReleveEcritures.OptionsView.ShowIndicator = False
        ' Turning off AllowFilter removes the filter buttons from column headers, so filtering can
        ' only come from code.
        gvFrame2ReleveEcritures.OptionsCustomization.AllowFilter = False
        ' The Skin paint style draws the view with the application's current skin rather than a
        ' flat or classic style.
        gvFrame2ReleveEcritures.PaintStyleName = "Skin"
        ' This is a five-key sort: operation date descending, then ECR_NUM_04, ECR_05_CODE,
        ' ECR_COMMENTAIRE and ID_LIAISON_ECR ascending. For example, two entries on the same
        ' operation date with ECR_NUM_04 values 2 and 5 are listed 2 above 5, and only full ties
        ' fall through to the later keys. Most of these keys are hidden columns.
        gvFrame2ReleveEcritures.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colReleveEcrituresFrame2GrilleECR_DATE_OPE, DevExpress.Data.ColumnSortOrder.Descending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colReleveEcrituresFrame2GrilleECR_NUM_04, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colReleveEcrituresFrame2GrilleECR_05_CODE, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colReleveEcrituresFrame2GrilleECR_COMMENTAIRE, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colReleveEcrituresFrame2GrilleID_LIAISON_ECR, DevExpress.Data.ColumnSortOrder.Ascending)})
        ' The view caption only appears where the view shows a caption bar. It does not affect the
        ' column headers.
        gvFrame2ReleveEcritures.ViewCaption = "Portefeuille"


        '
        'colReleveEcrituresFrame2GrilleECR_NUM
        '
        colReleveEcrituresFrame2GrilleECR_NUM.Caption = "ECR_NUM"
        ' ECR_NUM is hidden and locked like the other technical columns, and it takes no part in
        ' the sort or the format conditions set here.
        colReleveEcrituresFrame2GrilleECR_NUM.FieldName = "ECR_NUM"
        colReleveEcrituresFrame2GrilleECR_NUM.Name = "colReleveEcrituresFrame2GrilleECR_NUM"
        colReleveEcrituresFrame2GrilleECR_NUM.OptionsColumn.AllowEdit = False
        colReleveEcrituresFrame2GrilleECR_NUM.OptionsColumn.AllowFocus = False
        colReleveEcrituresFrame2GrilleECR_NUM.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        colReleveEcrituresFrame2GrilleECR_NUM.OptionsColumn.AllowIncrementalSearch = False
        colReleveEcrituresFrame2GrilleECR_NUM.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[True]
        colReleveEcrituresFrame2GrilleECR_NUM.OptionsColumn.AllowMove = False
        colReleveEcrituresFrame2GrilleECR_NUM.OptionsColumn.AllowSize = False
        colReleveEcrituresFrame2GrilleECR_NUM.OptionsColumn.FixedWidth = True
        colReleveEcrituresFrame2GrilleECR_NUM.OptionsColumn.ReadOnly = True
        colReleveEcrituresFrame2GrilleECR_NUM.OptionsColumn.ShowCaption = False
        colReleveEcrituresFrame2GrilleECR_NUM.OptionsColumn.ShowInCustomizationForm = False
        ' The Integer unbound type makes the column hold numeric values, so any sorting or
        ' comparison on it is numeric rather than text-based.
        colReleveEcrituresFrame2GrilleECR_NUM.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        '
        'colReleveEcrituresFrame2GrilleIMAGE
        '
        colReleveEcrituresFrame2GrilleIMAGE.ColumnEdit = RIICBReleveEcrituresFrame2Grille_IMAGE
        ' The IMAGE column shows a glyph per row, chosen by the image combo from the row's IMAGE
        ' code.
        colReleveEcrituresFrame2GrilleIMAGE.FieldName = "IMAGE"
        colReleveEcrituresFrame2GrilleIMAGE.ImageAlignment = System.Drawing.StringAlignment.Center
        ' ImageIndex 3 selects the header glyph from the view's Images collection, icGrilles. The
        ' alignment above centres it in the header.
        colReleveEcrituresFrame2GrilleIMAGE.ImageIndex = 3
        ' MinWidth and Width are both 50, and AllowSize is off, so this column stays 50 pixels
        ' wide.
        colReleveEcrituresFrame2GrilleIMAGE.MinWidth = 50
        colReleveEcrituresFrame2GrilleIMAGE.Name = "colReleveEcrituresFrame2GrilleIMAGE"
        colReleveEcrituresFrame2GrilleIMAGE.OptionsColumn.AllowEdit = False
        colReleveEcrituresFrame2GrilleIMAGE.OptionsColumn.AllowSize = False
        ' The String unbound type is needed because the image combo items use the string values
        ' "1", "3" and "2". An integer value 1 would not match the item whose value is "1".
        colReleveEcrituresFrame2GrilleIMAGE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colReleveEcrituresFrame2GrilleIMAGE.Visible = True
        ' VisibleIndex 0 puts the glyph column first. The visible order then runs operation date,
        ' value date, label/reference, document number, debit, credit and currency.
        colReleveEcrituresFrame2GrilleIMAGE.VisibleIndex = 0
        colReleveEcrituresFrame2GrilleIMAGE.Width = 50
        '
        'RIICBReleveEcrituresFrame2Grille_IMAGE
        '
        RIICBReleveEcrituresFrame2Grille_IMAGE.AutoHeight = False
        ' A single Combo button is defined. With the dropdown disabled and the editor read-only,
        ' it only affects how the editor looks.
        RIICBReleveEcrituresFrame2Grille_IMAGE.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ' With CycleOnDblClick off, double-clicking a cell does not step to the next item, so the
        ' user cannot change an image code by clicking.
        RIICBReleveEcrituresFrame2Grille_IMAGE.CycleOnDblClick = False
        ' GlyphAlignment centres the glyph in the cell, matching the centred header image.
        RIICBReleveEcrituresFrame2Grille_IMAGE.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        ' Each item maps a string value to an image in icGrilles with an empty description, so
        ' only the glyph is shown: "1" shows image 22, "3" shows image 23 and "2" shows image 24.
        RIICBReleveEcrituresFrame2Grille_IMAGE.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", "1", 22), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", "3", 23), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", "2", 24)})
        ' The large and small image lists are both icGrilles, so the item indices 22–24 resolve to
        ' the same collection whichever size the editor uses.
        RIICBReleveEcrituresFrame2Grille_IMAGE.LargeImages = gfrmMainForm.icGrilles
        RIICBReleveEcrituresFrame2Grille_IMAGE.Name = "RIICBReleveEcrituresFrame2Grille_IMAGE"
        ' ReadOnly prevents any change through the editor, in addition to the view being
        ' non-editable.
        RIICBReleveEcrituresFrame2Grille_IMAGE.ReadOnly = True
        ' ShowDropDown Never means the item list never opens, so the editor acts purely as a
        ' value-to-glyph display.
        RIICBReleveEcrituresFrame2Grille_IMAGE.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        RIICBReleveEcrituresFrame2Grille_IMAGE.ShowPopupShadow = False
        RIICBReleveEcrituresFrame2Grille_IMAGE.SmallImages = gfrmMainForm.icGrilles
        RIICBReleveEcrituresFrame2Grille_IMAGE.UseCtrlScroll = False
        '
        'colReleveEcrituresFrame2GrilleECR_DATE_OPE
        '
        colReleveEcrituresFrame2GrilleECR_DATE_OPE.Caption = "Date d'opération"
        ' The "d" format string shows the short date pattern of the current culture, so the time
        ' part of a DateTime value is not displayed.
        colReleveEcrituresFrame2GrilleECR_DATE_OPE.DisplayFormat.FormatString = "d"
        colReleveEcrituresFrame2GrilleECR_DATE_OPE.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        ' The field name is ECR_DATEOPE while the column's own name says DATE_OPE. Code that reads
        ' cell values must use the FieldName, not the column name.
        colReleveEcrituresFrame2GrilleECR_DATE_OPE.FieldName = "ECR_DATEOPE"
        ' MinWidth 110 equals the starting width, so an automatic width adjustment cannot shrink
        ' the date column below its initial size.
        colReleveEcrituresFrame2GrilleECR_DATE_OPE.MinWidth = 110
        colReleveEcrituresFrame2GrilleECR_DATE_OPE.Name = "colReleveEcrituresFrame2GrilleECR_DATE_OPE"
        colReleveEcrituresFrame2GrilleECR_DATE_OPE.OptionsColumn.AllowEdit = False
        ' DateTime typing gives the first sort key a chronological order. With text values, a
        ' descending sort would compare characters instead of dates.
        colReleveEcrituresFrame2GrilleECR_DATE_OPE.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colReleveEcrituresFrame2GrilleECR_DATE_OPE.Visible = True
        ' VisibleIndex 1 places the operation date right after the glyph column.
        colReleveEcrituresFrame2GrilleECR_DATE_OPE.VisibleIndex = 1
        colReleveEcrituresFrame2GrilleECR_DATE_OPE.Width = 110
        '
        'colReleveEcrituresFrame2GrilleLIBREF
        '
        colReleveEcrituresFrame2GrilleLIBREF.Caption = "Libellé / référence"
        ' LIBREF holds the combined label/reference text shown to the user. The hidden ECR_LIBELLE
        ' and ECR_REF columns carry the separate parts.
        colReleveEcrituresFrame2GrilleLIBREF.FieldName = "LIBREF"
        colReleveEcrituresFrame2GrilleLIBREF.MinWidth = 115
        colReleveEcrituresFrame2GrilleLIBREF.Name = "colReleveEcrituresFrame2GrilleLIBREF"
        colReleveEcrituresFrame2GrilleLIBREF.OptionsColumn.AllowEdit = False
        colReleveEcrituresFrame2GrilleLIBREF.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colReleveEcrituresFrame2GrilleLIBREF.Visible = True
        ' Although this column is set up before the value date column, VisibleIndex 3 shows it
        ' after the value date, which has index 2.
        colReleveEcrituresFrame2GrilleLIBREF.VisibleIndex = 3
        colReleveEcrituresFrame2GrilleLIBREF.Width = 165
        ' With the Custom sort mode, a user sort on this column is decided through the view's
        ' custom column-sort event rather than by comparing the cell text directly.
        colReleveEcrituresFrame2GrilleLIBREF.SortMode = DevExpress.XtraGrid.ColumnSortMode.Custom
        '
        'colReleveEcrituresFrame2GrilleECR_NUMPIECE
        '
        colReleveEcrituresFrame2GrilleECR_NUMPIECE.Caption = "N° pièce"
        ' The document number is typed as String, so "10" sorts before "9" if the user sorts on
        ' it.
        colReleveEcrituresFrame2GrilleECR_NUMPIECE.FieldName = "ECR_NUMPIECE"
        colReleveEcrituresFrame2GrilleECR_NUMPIECE.MinWidth = 65
        colReleveEcrituresFrame2GrilleECR_NUMPIECE.Name = "colReleveEcrituresFrame2GrilleECR_NUMPIECE"
        colReleveEcrituresFrame2GrilleECR_NUMPIECE.OptionsColumn.AllowEdit = False
        colReleveEcrituresFrame2GrilleECR_NUMPIECE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colReleveEcrituresFrame2GrilleECR_NUMPIECE.Visible = True
        ' VisibleIndex 4 puts the document number after the label/reference column.
        colReleveEcrituresFrame2GrilleECR_NUMPIECE.VisibleIndex = 4
        colReleveEcrituresFrame2GrilleECR_NUMPIECE.Width = 65
        '
        'colReleveEcrituresFrame2GrilleECR_DATEVAL
        '
        colReleveEcrituresFrame2GrilleECR_DATEVAL.Caption = "Date de valeur"
        ' The value date uses the same culture short-date format as the operation date.
        colReleveEcrituresFrame2GrilleECR_DATEVAL.DisplayFormat.FormatString = "d"
        colReleveEcrituresFrame2GrilleECR_DATEVAL.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colReleveEcrituresFrame2GrilleECR_DATEVAL.FieldName = "ECR_DATEVAL"
        colReleveEcrituresFrame2GrilleECR_DATEVAL.MinWidth = 100
        colReleveEcrituresFrame2GrilleECR_DATEVAL.Name = "colReleveEcrituresFrame2GrilleECR_DATEVAL"
        colReleveEcrituresFrame2GrilleECR_DATEVAL.OptionsColumn.AllowEdit = False
        colReleveEcrituresFrame2GrilleECR_DATEVAL.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colReleveEcrituresFrame2GrilleECR_DATEVAL.Visible = True
        ' VisibleIndex 2 shows the value date right after the operation date, even though its
        ' setup comes after the label/reference column.
        colReleveEcrituresFrame2GrilleECR_DATEVAL.VisibleIndex = 2
        colReleveEcrituresFrame2GrilleECR_DATEVAL.Width = 100
        '
        'colReleveEcrituresFrame2GrilleECR_MONTANT_DEBIT
        '
        colReleveEcrituresFrame2GrilleECR_MONTANT_DEBIT.AppearanceCell.Options.UseTextOptions = True
        ' Far alignment right-aligns both cell text and header, so the decimal positions of
        ' amounts line up vertically.
        colReleveEcrituresFrame2GrilleECR_MONTANT_DEBIT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colReleveEcrituresFrame2GrilleECR_MONTANT_DEBIT.AppearanceHeader.Options.UseTextOptions = True
        colReleveEcrituresFrame2GrilleECR_MONTANT_DEBIT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colReleveEcrituresFrame2GrilleECR_MONTANT_DEBIT.Caption = "Débit"
        ' The "n" format uses group separators and two decimals of the current culture. For
        ' example, 1234.5 shows as "1,234.50" under en-US and as "1 234,50" under a French
        ' culture.
        colReleveEcrituresFrame2GrilleECR_MONTANT_DEBIT.DisplayFormat.FormatString = "n"
        colReleveEcrituresFrame2GrilleECR_MONTANT_DEBIT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colReleveEcrituresFrame2GrilleECR_MONTANT_DEBIT.FieldName = "ECR_MONTANT_DEBIT"
        colReleveEcrituresFrame2GrilleECR_MONTANT_DEBIT.MinWidth = 50
        colReleveEcrituresFrame2GrilleECR_MONTANT_DEBIT.Name = "colReleveEcrituresFrame2GrilleECR_MONTANT_DEBIT"
        colReleveEcrituresFrame2GrilleECR_MONTANT_DEBIT.OptionsColumn.AllowEdit = False
        ' Decimal typing keeps amounts exact instead of binary floating point, and the numeric
        ' format above applies to the value.
        colReleveEcrituresFrame2GrilleECR_MONTANT_DEBIT.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        colReleveEcrituresFrame2GrilleECR_MONTANT_DEBIT.Visible = True
        ' Debit and credit are separate columns at visible positions 5 and 6, so each row fills
        ' one of them rather than a single signed amount.
        colReleveEcrituresFrame2GrilleECR_MONTANT_DEBIT.VisibleIndex = 5
        colReleveEcrituresFrame2GrilleECR_MONTANT_DEBIT.Width = 57
        '
        'colReleveEcrituresFrame2GrilleECR_MONTANT_CREDIT
        '
        colReleveEcrituresFrame2GrilleECR_MONTANT_CREDIT.AppearanceCell.Options.UseTextOptions = True
        ' The credit column uses the same right alignment as debit, so the two amount columns read
        ' consistently.
        colReleveEcrituresFrame2GrilleECR_MONTANT_CREDIT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colReleveEcrituresFrame2GrilleECR_MONTANT_CREDIT.AppearanceHeader.Options.UseTextOptions = True
        colReleveEcrituresFrame2GrilleECR_MONTANT_CREDIT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colReleveEcrituresFrame2GrilleECR_MONTANT_CREDIT.Caption = "Crédit"
        ' Credit amounts use the same "n" culture format as debit, giving two decimals and group
        ' separators.
        colReleveEcrituresFrame2GrilleECR_MONTANT_CREDIT.DisplayFormat.FormatString = "n"
        colReleveEcrituresFrame2GrilleECR_MONTANT_CREDIT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colReleveEcrituresFrame2GrilleECR_MONTANT_CREDIT.FieldName = "ECR_MONTANT_CREDIT"
        ' The minimum width is 55 here against 50 for debit, and the starting widths differ too
        ' (66 against 57).
        colReleveEcrituresFrame2GrilleECR_MONTANT_CREDIT.MinWidth = 55
        colReleveEcrituresFrame2GrilleECR_MONTANT_CREDIT.Name = "colReleveEcrituresFrame2GrilleECR_MONTANT_CREDIT"
        colReleveEcrituresFrame2GrilleECR_MONTANT_CREDIT.OptionsColumn.AllowEdit = False
        colReleveEcrituresFrame2GrilleECR_MONTANT_CREDIT.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        colReleveEcrituresFrame2GrilleECR_MONTANT_CREDIT.Visible = True
        colReleveEcrituresFrame2GrilleECR_MONTANT_CREDIT.VisibleIndex = 6
        ' Only the starting width is set. This column does not set AllowSize, so users may still
        ' resize it.
        colReleveEcrituresFrame2GrilleECR_MONTANT_CREDIT.Width = 66
        '
        'colReleveEcrituresFrame2GrilleMONNAIE
        '
        colReleveEcrituresFrame2GrilleMONNAIE.Caption = "Devise"
        ' The currency code is a plain string column, shown last at VisibleIndex 7.
        colReleveEcrituresFrame2GrilleMONNAIE.FieldName = "MONNAIE"
        colReleveEcrituresFrame2GrilleMONNAIE.MinWidth = 65
        colReleveEcrituresFrame2GrilleMONNAIE.Name = "colReleveEcrituresFrame2GrilleMONNAIE"
        colReleveEcrituresFrame2GrilleMONNAIE.OptionsColumn.AllowEdit = False
        colReleveEcrituresFrame2GrilleMONNAIE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colReleveEcrituresFrame2GrilleMONNAIE.Visible = True
        colReleveEcrituresFrame2GrilleMONNAIE.VisibleIndex = 7
        colReleveEcrituresFrame2GrilleMONNAIE.Width = 76
        '
        'colReleveEcrituresFrame2GrilleECR_COMPL
        '
        colReleveEcrituresFrame2GrilleECR_COMPL.Caption = "ECR_COMPL"
        ' ECR_COMPL is a hidden string column with the same locked-down options as the other
        ' technical columns.
        colReleveEcrituresFrame2GrilleECR_COMPL.FieldName = "ECR_COMPL"
        colReleveEcrituresFrame2GrilleECR_COMPL.Name = "colReleveEcrituresFrame2GrilleECR_COMPL"
        colReleveEcrituresFrame2GrilleECR_COMPL.OptionsColumn.AllowEdit = False
        colReleveEcrituresFrame2GrilleECR_COMPL.OptionsColumn.AllowFocus = False
        colReleveEcrituresFrame2GrilleECR_COMPL.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        colReleveEcrituresFrame2GrilleECR_COMPL.OptionsColumn.AllowIncrementalSearch = False
        colReleveEcrituresFrame2GrilleECR_COMPL.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[True]
        colReleveEcrituresFrame2GrilleECR_COMPL.OptionsColumn.AllowMove = False
        colReleveEcrituresFrame2GrilleECR_COMPL.OptionsColumn.AllowSize = False
        colReleveEcrituresFrame2GrilleECR_COMPL.OptionsColumn.FixedWidth = True
        colReleveEcrituresFrame2GrilleECR_COMPL.OptionsColumn.ReadOnly = True
        colReleveEcrituresFrame2GrilleECR_COMPL.OptionsColumn.ShowCaption = False
        colReleveEcrituresFrame2GrilleECR_COMPL.OptionsColumn.ShowInCustomizationForm = False
        colReleveEcrituresFrame2GrilleECR_COMPL.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colReleveEcrituresFrame2GrilleDOS_CODE
        '
        colReleveEcrituresFrame2GrilleDOS_CODE.Caption = "DOS_CODE"
        ' DOS_CODE sets no UnboundType, so it stays bound to the data-source field named DOS_CODE
        ' and takes its type from that field.
        colReleveEcrituresFrame2GrilleDOS_CODE.FieldName = "DOS_CODE"
        colReleveEcrituresFrame2GrilleDOS_CODE.Name = "colReleveEcrituresFrame2GrilleDOS_CODE"
        colReleveEcrituresFrame2GrilleDOS_CODE.OptionsColumn.AllowEdit = False
        colReleveEcrituresFrame2GrilleDOS_CODE.OptionsColumn.AllowFocus = False
        colReleveEcrituresFrame2GrilleDOS_CODE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        colReleveEcrituresFrame2GrilleDOS_CODE.OptionsColumn.AllowIncrementalSearch = False
        colReleveEcrituresFrame2GrilleDOS_CODE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[True]
        colReleveEcrituresFrame2GrilleDOS_CODE.OptionsColumn.AllowMove = False
        colReleveEcrituresFrame2GrilleDOS_CODE.OptionsColumn.AllowSize = False
        colReleveEcrituresFrame2GrilleDOS_CODE.OptionsColumn.FixedWidth = True
        colReleveEcrituresFrame2GrilleDOS_CODE.OptionsColumn.ReadOnly = True
        colReleveEcrituresFrame2GrilleDOS_CODE.OptionsColumn.ShowCaption = False
        colReleveEcrituresFrame2GrilleDOS_CODE.OptionsColumn.ShowInCustomizationForm = False
        '
        'colReleveEcrituresFrame2GrilleECR_LIBELLE
        '
        colReleveEcrituresFrame2GrilleECR_LIBELLE.Caption = "ECR_LIBELLE"
        ' ECR_LIBELLE is a hidden string column, alongside ECR_REF. Both are kept apart from the
        ' combined LIBREF text that is displayed.
        colReleveEcrituresFrame2GrilleECR_LIBELLE.FieldName = "ECR_LIBELLE"
        colReleveEcrituresFrame2GrilleECR_LIBELLE.Name = "colReleveEcrituresFrame2GrilleECR_LIBELLE"
        colReleveEcrituresFrame2GrilleECR_LIBELLE.OptionsColumn.AllowEdit = False
        colReleveEcrituresFrame2GrilleECR_LIBELLE.OptionsColumn.AllowFocus = False
        colReleveEcrituresFrame2GrilleECR_LIBELLE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        colReleveEcrituresFrame2GrilleECR_LIBELLE.OptionsColumn.AllowIncrementalSearch = False
        colReleveEcrituresFrame2GrilleECR_LIBELLE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[True]
        colReleveEcrituresFrame2GrilleECR_LIBELLE.OptionsColumn.AllowMove = False
        colReleveEcrituresFrame2GrilleECR_LIBELLE.OptionsColumn.AllowSize = False
        colReleveEcrituresFrame2GrilleECR_LIBELLE.OptionsColumn.FixedWidth = True
        colReleveEcrituresFrame2GrilleECR_LIBELLE.OptionsColumn.ReadOnly = True
        colReleveEcrituresFrame2GrilleECR_LIBELLE.OptionsColumn.ShowCaption = False
        colReleveEcrituresFrame2GrilleECR_LIBELLE.OptionsColumn.ShowInCustomizationForm = False
        colReleveEcrituresFrame2GrilleECR_LIBELLE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colReleveEcrituresFrame2GrilleECR_REF
        '
        colReleveEcrituresFrame2GrilleECR_REF.Caption = "ECR_REF"
        ' ECR_REF is hidden and typed as String. It is not involved in the sort keys or conditions
        ' set here.
        colReleveEcrituresFrame2GrilleECR_REF.FieldName = "ECR_REF"
        colReleveEcrituresFrame2GrilleECR_REF.Name = "colReleveEcrituresFrame2GrilleECR_REF"
        colReleveEcrituresFrame2GrilleECR_REF.OptionsColumn.AllowEdit = False
        colReleveEcrituresFrame2GrilleECR_REF.OptionsColumn.AllowFocus = False
        colReleveEcrituresFrame2GrilleECR_REF.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        colReleveEcrituresFrame2GrilleECR_REF.OptionsColumn.AllowIncrementalSearch = False
        colReleveEcrituresFrame2GrilleECR_REF.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[True]
        colReleveEcrituresFrame2GrilleECR_REF.OptionsColumn.AllowMove = False
        colReleveEcrituresFrame2GrilleECR_REF.OptionsColumn.AllowSize = False
        colReleveEcrituresFrame2GrilleECR_REF.OptionsColumn.FixedWidth = True
        colReleveEcrituresFrame2GrilleECR_REF.OptionsColumn.ReadOnly = True
        colReleveEcrituresFrame2GrilleECR_REF.OptionsColumn.ShowCaption = False
        colReleveEcrituresFrame2GrilleECR_REF.OptionsColumn.ShowInCustomizationForm = False
        colReleveEcrituresFrame2GrilleECR_REF.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colReleveEcrituresFrame2GrilleECR_MONTANT_TRANSMIS
        '
        colReleveEcrituresFrame2GrilleECR_MONTANT_TRANSMIS.Caption = "ECR_MONTANT_TRANSMIS"
        ' The transmitted amount is a hidden Decimal column, typed like the debit and credit
        ' amounts but never displayed.
        colReleveEcrituresFrame2GrilleECR_MONTANT_TRANSMIS.FieldName = "ECR_MONTANT_TRANSMIS"
        colReleveEcrituresFrame2GrilleECR_MONTANT_TRANSMIS.Name = "colReleveEcrituresFrame2GrilleECR_MONTANT_TRANSMIS"
        colReleveEcrituresFrame2GrilleECR_MONTANT_TRANSMIS.OptionsColumn.AllowEdit = False
        colReleveEcrituresFrame2GrilleECR_MONTANT_TRANSMIS.OptionsColumn.AllowFocus = False
        colReleveEcrituresFrame2GrilleECR_MONTANT_TRANSMIS.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        colReleveEcrituresFrame2GrilleECR_MONTANT_TRANSMIS.OptionsColumn.AllowIncrementalSearch = False
        colReleveEcrituresFrame2GrilleECR_MONTANT_TRANSMIS.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[True]
        colReleveEcrituresFrame2GrilleECR_MONTANT_TRANSMIS.OptionsColumn.AllowMove = False
        colReleveEcrituresFrame2GrilleECR_MONTANT_TRANSMIS.OptionsColumn.AllowSize = False
        colReleveEcrituresFrame2GrilleECR_MONTANT_TRANSMIS.OptionsColumn.FixedWidth = True
        colReleveEcrituresFrame2GrilleECR_MONTANT_TRANSMIS.OptionsColumn.ReadOnly = True
        colReleveEcrituresFrame2GrilleECR_MONTANT_TRANSMIS.OptionsColumn.ShowCaption = False
        colReleveEcrituresFrame2GrilleECR_MONTANT_TRANSMIS.OptionsColumn.ShowInCustomizationForm = False
        colReleveEcrituresFrame2GrilleECR_MONTANT_TRANSMIS.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        '
        'colReleveEcrituresFrame2GrilleECR_CODEOPE
        '
        colReleveEcrituresFrame2GrilleECR_CODEOPE.Caption = "ECR_CODEOPE"
        ' ECR_CODEOPE has no UnboundType and stays bound to its data-source field. The separate
        ' ECR_CODEOPE_HIDE column is a distinct unbound string column.
        colReleveEcrituresFrame2GrilleECR_CODEOPE.FieldName = "ECR_CODEOPE"
        colReleveEcrituresFrame2GrilleECR_CODEOPE.Name = "colReleveEcrituresFrame2GrilleECR_CODEOPE"
        colReleveEcrituresFrame2GrilleECR_CODEOPE.OptionsColumn.AllowEdit = False
        colReleveEcrituresFrame2GrilleECR_CODEOPE.OptionsColumn.AllowFocus = False
        colReleveEcrituresFrame2GrilleECR_CODEOPE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        colReleveEcrituresFrame2GrilleECR_CODEOPE.OptionsColumn.AllowIncrementalSearch = False
        colReleveEcrituresFrame2GrilleECR_CODEOPE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[True]
        colReleveEcrituresFrame2GrilleECR_CODEOPE.OptionsColumn.AllowMove = False
        colReleveEcrituresFrame2GrilleECR_CODEOPE.OptionsColumn.AllowSize = False
        colReleveEcrituresFrame2GrilleECR_CODEOPE.OptionsColumn.FixedWidth = True
        colReleveEcrituresFrame2GrilleECR_CODEOPE.OptionsColumn.ReadOnly = True
        colReleveEcrituresFrame2GrilleECR_CODEOPE.OptionsColumn.ShowCaption = False
        colReleveEcrituresFrame2GrilleECR_CODEOPE.OptionsColumn.ShowInCustomizationForm = False
        '
        'colReleveEcrituresFrame2GrilleECR_MOTIF_REJET
        '
        colReleveEcrituresFrame2GrilleECR_MOTIF_REJET.Caption = "ECR_MOTIF_REJET"
        ' ECR_MOTIF_REJET is hidden and bound to the data-source field of the same name, since no
        ' unbound type is declared.
        colReleveEcrituresFrame2GrilleECR_MOTIF_REJET.FieldName = "ECR_MOTIF_REJET"
        colReleveEcrituresFrame2GrilleECR_MOTIF_REJET.Name = "colReleveEcrituresFrame2GrilleECR_MOTIF_REJET"
        colReleveEcrituresFrame2GrilleECR_MOTIF_REJET.OptionsColumn.AllowEdit = False
        colReleveEcrituresFrame2GrilleECR_MOTIF_REJET.OptionsColumn.AllowFocus = False
        colReleveEcrituresFrame2GrilleECR_MOTIF_REJET.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        colReleveEcrituresFrame2GrilleECR_MOTIF_REJET.OptionsColumn.AllowIncrementalSearch = False
        colReleveEcrituresFrame2GrilleECR_MOTIF_REJET.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[True]
        colReleveEcrituresFrame2GrilleECR_MOTIF_REJET.OptionsColumn.AllowMove = False
        colReleveEcrituresFrame2GrilleECR_MOTIF_REJET.OptionsColumn.AllowSize = False
        colReleveEcrituresFrame2GrilleECR_MOTIF_REJET.OptionsColumn.FixedWidth = True
        colReleveEcrituresFrame2GrilleECR_MOTIF_REJET.OptionsColumn.ReadOnly = True
        colReleveEcrituresFrame2GrilleECR_MOTIF_REJET.OptionsColumn.ShowCaption = False
        colReleveEcrituresFrame2GrilleECR_MOTIF_REJET.OptionsColumn.ShowInCustomizationForm = False
        '
        'colReleveEcrituresFrame2GrilleECR_EXO
        '
        colReleveEcrituresFrame2GrilleECR_EXO.Caption = "ECR_EXO"
        ' ECR_EXO is also a hidden bound column, locked against focus, moving and sizing like the
        ' rest.
        colReleveEcrituresFrame2GrilleECR_EXO.FieldName = "ECR_EXO"
        colReleveEcrituresFrame2GrilleECR_EXO.Name = "colReleveEcrituresFrame2GrilleECR_EXO"
        colReleveEcrituresFrame2GrilleECR_EXO.OptionsColumn.AllowEdit = False
        colReleveEcrituresFrame2GrilleECR_EXO.OptionsColumn.AllowFocus = False
        colReleveEcrituresFrame2GrilleECR_EXO.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        colReleveEcrituresFrame2GrilleECR_EXO.OptionsColumn.AllowIncrementalSearch = False
        colReleveEcrituresFrame2GrilleECR_EXO.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[True]
        colReleveEcrituresFrame2GrilleECR_EXO.OptionsColumn.AllowMove = False
        colReleveEcrituresFrame2GrilleECR_EXO.OptionsColumn.AllowSize = False
        colReleveEcrituresFrame2GrilleECR_EXO.OptionsColumn.FixedWidth = True
        colReleveEcrituresFrame2GrilleECR_EXO.OptionsColumn.ReadOnly = True
        colReleveEcrituresFrame2GrilleECR_EXO.OptionsColumn.ShowCaption = False
        colReleveEcrituresFrame2GrilleECR_EXO.OptionsColumn.ShowInCustomizationForm = False
        '
        'colReleveEcrituresFrame2GrilleREL_NUM
        '
        colReleveEcrituresFrame2GrilleREL_NUM.Caption = "REL_NUM"
        ' REL_NUM is hidden and typed as String.
        colReleveEcrituresFrame2GrilleREL_NUM.FieldName = "REL_NUM"
        colReleveEcrituresFrame2GrilleREL_NUM.Name = "colReleveEcrituresFrame2GrilleREL_NUM"
        colReleveEcrituresFrame2GrilleREL_NUM.OptionsColumn.AllowEdit = False
        colReleveEcrituresFrame2GrilleREL_NUM.OptionsColumn.AllowFocus = False
        colReleveEcrituresFrame2GrilleREL_NUM.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        colReleveEcrituresFrame2GrilleREL_NUM.OptionsColumn.AllowIncrementalSearch = False
        colReleveEcrituresFrame2GrilleREL_NUM.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[True]
        colReleveEcrituresFrame2GrilleREL_NUM.OptionsColumn.AllowMove = False
        colReleveEcrituresFrame2GrilleREL_NUM.OptionsColumn.AllowSize = False
        colReleveEcrituresFrame2GrilleREL_NUM.OptionsColumn.FixedWidth = True
        colReleveEcrituresFrame2GrilleREL_NUM.OptionsColumn.ReadOnly = True
        colReleveEcrituresFrame2GrilleREL_NUM.OptionsColumn.ShowCaption = False
        colReleveEcrituresFrame2GrilleREL_NUM.OptionsColumn.ShowInCustomizationForm = False
        colReleveEcrituresFrame2GrilleREL_NUM.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colReleveEcrituresFrame2GrilleECR_NUM_04
        '
        colReleveEcrituresFrame2GrilleECR_NUM_04.Caption = "ECR_NUM_04"
        ' ECR_NUM_04 is the second sort key, ascending. Its Integer type orders 2 before 10, which
        ' a text comparison would reverse.
        colReleveEcrituresFrame2GrilleECR_NUM_04.FieldName = "ECR_NUM_04"
        colReleveEcrituresFrame2GrilleECR_NUM_04.Name = "colReleveEcrituresFrame2GrilleECR_NUM_04"
        colReleveEcrituresFrame2GrilleECR_NUM_04.OptionsColumn.AllowEdit = False
        colReleveEcrituresFrame2GrilleECR_NUM_04.OptionsColumn.AllowFocus = False
        colReleveEcrituresFrame2GrilleECR_NUM_04.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        colReleveEcrituresFrame2GrilleECR_NUM_04.OptionsColumn.AllowIncrementalSearch = False
        colReleveEcrituresFrame2GrilleECR_NUM_04.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[True]
        colReleveEcrituresFrame2GrilleECR_NUM_04.OptionsColumn.AllowMove = False
        colReleveEcrituresFrame2GrilleECR_NUM_04.OptionsColumn.AllowSize = False
        colReleveEcrituresFrame2GrilleECR_NUM_04.OptionsColumn.FixedWidth = True
        colReleveEcrituresFrame2GrilleECR_NUM_04.OptionsColumn.ReadOnly = True
        colReleveEcrituresFrame2GrilleECR_NUM_04.OptionsColumn.ShowCaption = False
        colReleveEcrituresFrame2GrilleECR_NUM_04.OptionsColumn.ShowInCustomizationForm = False
        colReleveEcrituresFrame2GrilleECR_NUM_04.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        '
        'colReleveEcrituresFrame2GrilleREL_TYPE_RELEVE
        '
        colReleveEcrituresFrame2GrilleREL_TYPE_RELEVE.Caption = "REL_TYPE_RELEVE"
        ' REL_TYPE_RELEVE is a hidden Integer column that no sort key or format condition uses
        ' here.
        colReleveEcrituresFrame2GrilleREL_TYPE_RELEVE.FieldName = "REL_TYPE_RELEVE"
        colReleveEcrituresFrame2GrilleREL_TYPE_RELEVE.Name = "colReleveEcrituresFrame2GrilleREL_TYPE_RELEVE"
        colReleveEcrituresFrame2GrilleREL_TYPE_RELEVE.OptionsColumn.AllowEdit = False
        colReleveEcrituresFrame2GrilleREL_TYPE_RELEVE.OptionsColumn.AllowFocus = False
        colReleveEcrituresFrame2GrilleREL_TYPE_RELEVE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        colReleveEcrituresFrame2GrilleREL_TYPE_RELEVE.OptionsColumn.AllowIncrementalSearch = False
        colReleveEcrituresFrame2GrilleREL_TYPE_RELEVE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[True]
        colReleveEcrituresFrame2GrilleREL_TYPE_RELEVE.OptionsColumn.AllowMove = False
        colReleveEcrituresFrame2GrilleREL_TYPE_RELEVE.OptionsColumn.AllowSize = False
        colReleveEcrituresFrame2GrilleREL_TYPE_RELEVE.OptionsColumn.FixedWidth = True
        colReleveEcrituresFrame2GrilleREL_TYPE_RELEVE.OptionsColumn.ReadOnly = True
        colReleveEcrituresFrame2GrilleREL_TYPE_RELEVE.OptionsColumn.ShowCaption = False
        colReleveEcrituresFrame2GrilleREL_TYPE_RELEVE.OptionsColumn.ShowInCustomizationForm = False
        colReleveEcrituresFrame2GrilleREL_TYPE_RELEVE.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        '
        'colReleveEcrituresFrame2GrilleECR_05_CODE
        '
        colReleveEcrituresFrame2GrilleECR_05_CODE.Caption = "ECR_05_CODE"
        ' ECR_05_CODE is the third sort key. It is a separate Integer column from the Boolean
        ' ECR_05 used for italics, so ordering and styling can differ.
        colReleveEcrituresFrame2GrilleECR_05_CODE.FieldName = "ECR_05_CODE"
        colReleveEcrituresFrame2GrilleECR_05_CODE.Name = "colReleveEcrituresFrame2GrilleECR_05_CODE"
        colReleveEcrituresFrame2GrilleECR_05_CODE.OptionsColumn.AllowEdit = False
        colReleveEcrituresFrame2GrilleECR_05_CODE.OptionsColumn.AllowFocus = False
        colReleveEcrituresFrame2GrilleECR_05_CODE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        colReleveEcrituresFrame2GrilleECR_05_CODE.OptionsColumn.AllowIncrementalSearch = False
        colReleveEcrituresFrame2GrilleECR_05_CODE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[True]
        colReleveEcrituresFrame2GrilleECR_05_CODE.OptionsColumn.AllowMove = False
        colReleveEcrituresFrame2GrilleECR_05_CODE.OptionsColumn.AllowSize = False
        colReleveEcrituresFrame2GrilleECR_05_CODE.OptionsColumn.FixedWidth = True
        colReleveEcrituresFrame2GrilleECR_05_CODE.OptionsColumn.ReadOnly = True
        colReleveEcrituresFrame2GrilleECR_05_CODE.OptionsColumn.ShowCaption = False
        colReleveEcrituresFrame2GrilleECR_05_CODE.OptionsColumn.ShowInCustomizationForm = False
        colReleveEcrituresFrame2GrilleECR_05_CODE.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        '
        'colReleveEcrituresFrame2GrilleID_LIAISON_ECR
        '
        colReleveEcrituresFrame2GrilleID_LIAISON_ECR.Caption = "ID_LIAISON_ECR"
        ' ID_LIAISON_ECR is the last sort key, ascending. Unlike most hidden columns, it sets
        ' neither FixedWidth nor ReadOnly.
        colReleveEcrituresFrame2GrilleID_LIAISON_ECR.FieldName = "ID_LIAISON_ECR"
        colReleveEcrituresFrame2GrilleID_LIAISON_ECR.Name = "colReleveEcrituresFrame2GrilleID_LIAISON_ECR"
        colReleveEcrituresFrame2GrilleID_LIAISON_ECR.OptionsColumn.AllowEdit = False
        colReleveEcrituresFrame2GrilleID_LIAISON_ECR.OptionsColumn.AllowFocus = False
        colReleveEcrituresFrame2GrilleID_LIAISON_ECR.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        colReleveEcrituresFrame2GrilleID_LIAISON_ECR.OptionsColumn.AllowIncrementalSearch = False
        colReleveEcrituresFrame2GrilleID_LIAISON_ECR.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[True]
        colReleveEcrituresFrame2GrilleID_LIAISON_ECR.OptionsColumn.AllowMove = False
        colReleveEcrituresFrame2GrilleID_LIAISON_ECR.OptionsColumn.AllowSize = False
        colReleveEcrituresFrame2GrilleID_LIAISON_ECR.OptionsColumn.ShowCaption = False
        colReleveEcrituresFrame2GrilleID_LIAISON_ECR.OptionsColumn.ShowInCustomizationForm = False
        colReleveEcrituresFrame2GrilleID_LIAISON_ECR.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        '
        'colReleveEcrituresFrame2GrilleLIBELLE_LIAISON_ECR
        '
        colReleveEcrituresFrame2GrilleLIBELLE_LIAISON_ECR.Caption = "LIBELLE_LIAISON_ECR"
        ' LIBELLE_LIAISON_ECR is a hidden string column paired with ID_LIAISON_ECR, with the same
        ' reduced option set.
        colReleveEcrituresFrame2GrilleLIBELLE_LIAISON_ECR.FieldName = "LIBELLE_LIAISON_ECR"
        colReleveEcrituresFrame2GrilleLIBELLE_LIAISON_ECR.Name = "colReleveEcrituresFrame2GrilleLIBELLE_LIAISON_ECR"
        colReleveEcrituresFrame2GrilleLIBELLE_LIAISON_ECR.OptionsColumn.AllowEdit = False
        colReleveEcrituresFrame2GrilleLIBELLE_LIAISON_ECR.OptionsColumn.AllowFocus = False
        colReleveEcrituresFrame2GrilleLIBELLE_LIAISON_ECR.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        colReleveEcrituresFrame2GrilleLIBELLE_LIAISON_ECR.OptionsColumn.AllowIncrementalSearch = False
        colReleveEcrituresFrame2GrilleLIBELLE_LIAISON_ECR.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[True]
        colReleveEcrituresFrame2GrilleLIBELLE_LIAISON_ECR.OptionsColumn.AllowMove = False
        colReleveEcrituresFrame2GrilleLIBELLE_LIAISON_ECR.OptionsColumn.AllowSize = False
        colReleveEcrituresFrame2GrilleLIBELLE_LIAISON_ECR.OptionsColumn.ShowCaption = False
        colReleveEcrituresFrame2GrilleLIBELLE_LIAISON_ECR.OptionsColumn.ShowInCustomizationForm = False
        colReleveEcrituresFrame2GrilleLIBELLE_LIAISON_ECR.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colReleveEcrituresFrame2GrilleECR_COULEUR
        '
        colReleveEcrituresFrame2GrilleECR_COULEUR.Caption = "ECR_COULEUR"
        ' ECR_COULEUR is the hidden key for the Lavender background condition.
        colReleveEcrituresFrame2GrilleECR_COULEUR.FieldName = "ECR_COULEUR"
        colReleveEcrituresFrame2GrilleECR_COULEUR.Name = "colReleveEcrituresFrame2GrilleECR_COULEUR"
        colReleveEcrituresFrame2GrilleECR_COULEUR.OptionsColumn.AllowEdit = False
        colReleveEcrituresFrame2GrilleECR_COULEUR.OptionsColumn.AllowFocus = False
        colReleveEcrituresFrame2GrilleECR_COULEUR.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        colReleveEcrituresFrame2GrilleECR_COULEUR.OptionsColumn.AllowIncrementalSearch = False
        colReleveEcrituresFrame2GrilleECR_COULEUR.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[True]
        colReleveEcrituresFrame2GrilleECR_COULEUR.OptionsColumn.AllowMove = False
        colReleveEcrituresFrame2GrilleECR_COULEUR.OptionsColumn.AllowSize = False
        colReleveEcrituresFrame2GrilleECR_COULEUR.OptionsColumn.ShowCaption = False
        colReleveEcrituresFrame2GrilleECR_COULEUR.OptionsColumn.ShowInCustomizationForm = False
        ' Integer typing is needed so that the condition's Value1 of 1 matches. A value of 1 gives
        ' Lavender, and any other integer leaves the skin background.
        colReleveEcrituresFrame2GrilleECR_COULEUR.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        '
        'colReleveEcrituresFrame2GrilleECR_CODEOPE_HIDE
        '
        colReleveEcrituresFrame2GrilleECR_CODEOPE_HIDE.Caption = " "
        ' A single-space caption gives these _HIDE columns a blank header wherever they appear,
        ' such as in the column chooser, which they are not excluded from.
        colReleveEcrituresFrame2GrilleECR_CODEOPE_HIDE.FieldName = "ECR_CODEOPE_HIDE"
        colReleveEcrituresFrame2GrilleECR_CODEOPE_HIDE.Name = "colReleveEcrituresFrame2GrilleECR_CODEOPE_HIDE"
        colReleveEcrituresFrame2GrilleECR_CODEOPE_HIDE.OptionsColumn.AllowEdit = False
        colReleveEcrituresFrame2GrilleECR_CODEOPE_HIDE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colReleveEcrituresFrame2GrilleECR_DATEOPE_HIDE
        '
        colReleveEcrituresFrame2GrilleECR_DATEOPE_HIDE.Caption = " "
        ' ECR_DATEOPE_HIDE is typed DateTime, like the operation date it mirrors, but it has no
        ' display format set.
        colReleveEcrituresFrame2GrilleECR_DATEOPE_HIDE.FieldName = "ECR_DATEOPE_HIDE"
        colReleveEcrituresFrame2GrilleECR_DATEOPE_HIDE.Name = "colReleveEcrituresFrame2GrilleECR_DATEOPE_HIDE"
        colReleveEcrituresFrame2GrilleECR_DATEOPE_HIDE.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        '
        'colReleveEcrituresFrame2GrilleLIBREF_HIDE
        '
        colReleveEcrituresFrame2GrilleLIBREF_HIDE.Caption = " "
        ' LIBREF_HIDE is a hidden string column, separate from the custom-sorted LIBREF column
        ' that is displayed.
        colReleveEcrituresFrame2GrilleLIBREF_HIDE.FieldName = "LIBREF_HIDE"
        colReleveEcrituresFrame2GrilleLIBREF_HIDE.Name = "colReleveEcrituresFrame2GrilleLIBREF_HIDE"
        colReleveEcrituresFrame2GrilleLIBREF_HIDE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colReleveEcrituresFrame2GrilleECR_NUMPIECE_HIDE
        '
        colReleveEcrituresFrame2GrilleECR_NUMPIECE_HIDE.Caption = " "
        ' ECR_NUMPIECE_HIDE mirrors the document number as a hidden string. It keeps default
        ' options, so it stays editable at column level, although the view itself is not editable.
        colReleveEcrituresFrame2GrilleECR_NUMPIECE_HIDE.FieldName = "ECR_NUMPIECE_HIDE"
        colReleveEcrituresFrame2GrilleECR_NUMPIECE_HIDE.Name = "colReleveEcrituresFrame2GrilleECR_NUMPIECE_HIDE"
        colReleveEcrituresFrame2GrilleECR_NUMPIECE_HIDE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colReleveEcrituresFrame2GrilleECR_DATEVAL_HIDE
        '
        colReleveEcrituresFrame2GrilleECR_DATEVAL_HIDE.Caption = " "
        ' ECR_DATEVAL_HIDE is typed DateTime, matching the visible value date column.
        colReleveEcrituresFrame2GrilleECR_DATEVAL_HIDE.FieldName = "ECR_DATEVAL_HIDE"
        colReleveEcrituresFrame2GrilleECR_DATEVAL_HIDE.Name = "colReleveEcrituresFrame2GrilleECR_DATEVAL_HIDE"
        colReleveEcrituresFrame2GrilleECR_DATEVAL_HIDE.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        '
        'colReleveEcrituresFrame2GrilleMONNAIE_HIDE
        '
        colReleveEcrituresFrame2GrilleMONNAIE_HIDE.Caption = " "
        ' MONNAIE_HIDE is the hidden string counterpart of the visible currency column.
        colReleveEcrituresFrame2GrilleMONNAIE_HIDE.FieldName = "MONNAIE_HIDE"
        colReleveEcrituresFrame2GrilleMONNAIE_HIDE.Name = "colReleveEcrituresFrame2GrilleMONNAIE_HIDE"
        colReleveEcrituresFrame2GrilleMONNAIE_HIDE.UnboundType = DevExpress.Data.UnboundColumnType.[String]

        ' The grid is added to kpFrame2_53 while the panel's layout is still suspended, so docking
        ' is applied only once, when ResumeLayout runs.
        gfrmMainForm.kpFrame2_53.Controls.Add(gcFrame2ReleveEcritures)
        ' EndInit is called in the same order as BeginInit. Only now do the grid, the view and the
        ' editor apply the deferred settings as a whole.
        CType(gcFrame2ReleveEcritures, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame2ReleveEcritures, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RIICBReleveEcrituresFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).EndInit()

        ' ResumeLayout(True) runs the pending layout at once, so the grid is sized to fill the
        ' panel before the next paint.
        gfrmMainForm.kpFrame2_53.ResumeLayout(True)
    End Sub
End Module
