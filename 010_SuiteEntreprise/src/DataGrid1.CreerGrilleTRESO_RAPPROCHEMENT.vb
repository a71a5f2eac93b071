' Builds the bank-reconciliation ("rapprochement") tab of the main form at runtime: a split
' container whose left panel holds the EcrRel grid and whose right panel holds the EcrPrev grid.
' Both grids bind the same eight field names, group their rows by GROUPE_OPE and sort them by
' value date, and share the main form's cmsGCFrame2 context menu. CreerGrilleTRESO_RAPPROCHEMENT
' fills the module-level fields with new controls, views and columns and configures them between
' BeginInit/SuspendLayout and EndInit/ResumeLayout. Only then does it attach the split container
' to gfrmMainForm.kpFrame2_TRESORAPPRO, so gfrmMainForm, that panel and cmsGCFrame2 must exist
' before the call. Each call replaces the fields with fresh controls and adds another split
' container to the panel.
Partial Module DataGrid1

    ''' <summary>
    ''' Declared WithEvents so event handlers using Handles clauses stay wired when this method
    ''' assigns a new instance to the field.
    ''' </summary>
    Friend WithEvents SplitContainerControlRappro As DevExpress.XtraEditors.SplitContainerControl
    ''' <summary>
    ''' Left-hand grid, in Panel1 of the split container. Its main view is
    ''' gvFrame2TresoRapprochementEcrRel.
    ''' </summary>
    Friend WithEvents gcFrame2TresoRapprochementEcrRel As DevExpress.XtraGrid.GridControl

    ''' <summary>
    ''' Creates every control first, then sets the properties of the split container, both grids,
    ''' both views and the sixteen columns. It attaches the result to the main form's panel last, so
    ''' the user never sees a half-configured layout.
    ''' </summary>
    Sub CreerGrilleTRESO_RAPPROCHEMENT()
        SplitContainerControlRappro = New DevExpress.XtraEditors.SplitContainerControl
        gcFrame2TresoRapprochementEcrRel = New DevExpress.XtraGrid.GridControl
        gvFrame2TresoRapprochementEcrRel = New DevExpress.XtraGrid.Views.Grid.GridView
        gcFrame2TresoRapprochementEcrPrev = New DevExpress.XtraGrid.GridControl
        gvFrame2TresoRapprochementEcrPrev = New DevExpress.XtraGrid.Views.Grid.GridView
        ' Eight columns per grid. Each column on the left has a twin on the right bound to the
        ' same FieldName, though the visible order and the edit rights differ between the two
        ' sides.
        colTresoRapprochementEcrRelFrame2_DateValeur = New DevExpress.XtraGrid.Columns.GridColumn
        colTresoRapprochementEcrRelFrame2_Libelle = New DevExpress.XtraGrid.Columns.GridColumn
        colTresoRapprochementEcrRelFrame2_Montant = New DevExpress.XtraGrid.Columns.GridColumn
        colTresoRapprochementEcrRelFrame2_Rappro = New DevExpress.XtraGrid.Columns.GridColumn
        colTresoRapprochementEcrRelFrame2_LibelleGroupeOperation = New DevExpress.XtraGrid.Columns.GridColumn
        colTresoRapprochementEcrRelFrame2_Auto = New DevExpress.XtraGrid.Columns.GridColumn
        colTresoRapprochementEcrRelFrame2_DosCode = New DevExpress.XtraGrid.Columns.GridColumn
        colTresoRapprochementEcrRelFrame2_CodeOpe = New DevExpress.XtraGrid.Columns.GridColumn
        colTresoRapprochementEcrPrevFrame2_CodeOpe = New DevExpress.XtraGrid.Columns.GridColumn
        colTresoRapprochementEcrPrevFrame2_DateValeur = New DevExpress.XtraGrid.Columns.GridColumn
        colTresoRapprochementEcrPrevFrame2_Libelle = New DevExpress.XtraGrid.Columns.GridColumn
        colTresoRapprochementEcrPrevFrame2_Montant = New DevExpress.XtraGrid.Columns.GridColumn
        colTresoRapprochementEcrPrevFrame2_Rappro = New DevExpress.XtraGrid.Columns.GridColumn
        colTresoRapprochementEcrPrevFrame2_LibelleGroupeOperation = New DevExpress.XtraGrid.Columns.GridColumn
        colTresoRapprochementEcrPrevFrame2_Auto = New DevExpress.XtraGrid.Columns.GridColumn
        colTresoRapprochementEcrPrevFrame2_DosCode = New DevExpress.XtraGrid.Columns.GridColumn
        ' BeginInit defers processing of the column, grouping and sort settings below until the
        ' matching EndInit calls at the end of the method. Each BeginInit here has a paired
        ' EndInit, so an early exit added between them would leave these controls in their
        ' deferred-initialization state.
        CType(SplitContainerControlRappro, System.ComponentModel.ISupportInitialize).BeginInit()
        SplitContainerControlRappro.SuspendLayout()
        CType(gcFrame2TresoRapprochementEcrRel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2TresoRapprochementEcrRel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gcFrame2TresoRapprochementEcrPrev, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2TresoRapprochementEcrPrev, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The target panel's layout is suspended so that adding the split container later triggers
        ' a single layout pass rather than one per change.
        gfrmMainForm.kpFrame2_TRESORAPPRO.SuspendLayout()
        'SplitContainerControlRappro
        SplitContainerControlRappro.Dock = System.Windows.Forms.DockStyle.Fill
        ' With no fixed panel, neither side keeps a constant width when the container is resized.
        SplitContainerControlRappro.FixedPanel = DevExpress.XtraEditors.SplitFixedPanel.None
        SplitContainerControlRappro.Location = New System.Drawing.Point(0, 0)
        SplitContainerControlRappro.Name = "SplitContainerControlRappro"
        'SplitContainerControlRappro.Panel1
        SplitContainerControlRappro.Panel1.Controls.Add(gcFrame2TresoRapprochementEcrRel)
        SplitContainerControlRappro.Panel1.Text = "Panel1"
        'SplitContainerControlRappro.Panel2
        SplitContainerControlRappro.Panel2.Controls.Add(gcFrame2TresoRapprochementEcrPrev)
        SplitContainerControlRappro.Panel2.Text = "Panel2"
        ' Docking to Fill overrides this size at runtime. The design numbers still add up: the
        ' splitter at 494 gives the left grid 494 pixels, the right grid is 527, and 1027 - 494 -
        ' 527 leaves 6 pixels for the splitter bar.
        SplitContainerControlRappro.Size = New System.Drawing.Size(1027, 296)
        SplitContainerControlRappro.SplitterPosition = 494
        SplitContainerControlRappro.TabIndex = 7
        SplitContainerControlRappro.Text = "SplitContainerControlRappro"
        'gcFrame2TresoRapprochementEcrRel
        gcFrame2TresoRapprochementEcrRel.Dock = System.Windows.Forms.DockStyle.Fill
        gcFrame2TresoRapprochementEcrRel.Location = New System.Drawing.Point(0, 0)
        ' The grid and its view are linked three ways: MainView here, the ViewCollection entry
        ' below, and the view's GridControl property. All three point at the same pair.
        gcFrame2TresoRapprochementEcrRel.MainView = gvFrame2TresoRapprochementEcrRel
        gcFrame2TresoRapprochementEcrRel.Margin = New System.Windows.Forms.Padding(0)
        gcFrame2TresoRapprochementEcrRel.Name = "gcFrame2TresoRapprochementEcrRel"
        gcFrame2TresoRapprochementEcrRel.Size = New System.Drawing.Size(494, 296)
        gcFrame2TresoRapprochementEcrRel.TabIndex = 7
        gcFrame2TresoRapprochementEcrRel.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2TresoRapprochementEcrRel})
        ' Both grids use this same context menu, so any handler on it serves whichever grid the
        ' user right-clicked.
        gcFrame2TresoRapprochementEcrRel.ContextMenuStrip = gfrmMainForm.cmsGCFrame2
        'gvFrame2TresoRapprochementEcrRel
        gvFrame2TresoRapprochementEcrRel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The order in this array does not set the display order; VisibleIndex does. Here the
        ' visible order is CodeOpe 0, DateValeur 1, Libelle 2, Montant 3, Rappro 4, while
        ' GROUPE_OPE, AUTO and DOS_CODE get no VisibleIndex and stay hidden.
        gvFrame2TresoRapprochementEcrRel.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colTresoRapprochementEcrRelFrame2_DateValeur, colTresoRapprochementEcrRelFrame2_Libelle, colTresoRapprochementEcrRelFrame2_Montant, colTresoRapprochementEcrRelFrame2_Rappro, colTresoRapprochementEcrRelFrame2_LibelleGroupeOperation, colTresoRapprochementEcrRelFrame2_Auto, colTresoRapprochementEcrRelFrame2_DosCode, colTresoRapprochementEcrRelFrame2_CodeOpe})
        gvFrame2TresoRapprochementEcrRel.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        gvFrame2TresoRapprochementEcrRel.GridControl = gcFrame2TresoRapprochementEcrRel
        ' GroupCount = 1 turns the first entry of SortInfo below (GROUPE_OPE ascending) into the
        ' group column. Reordering the SortInfo entries would therefore change what the rows are
        ' grouped by.
        gvFrame2TresoRapprochementEcrRel.GroupCount = 1
        gvFrame2TresoRapprochementEcrRel.Name = "gvFrame2TresoRapprochementEcrRel"
        gvFrame2TresoRapprochementEcrRel.NewItemRowText = "Aucun élément n'est sélectionné"
        gvFrame2TresoRapprochementEcrRel.OptionsBehavior.AllowIncrementalSearch = True
        ' Editing is allowed at view level but switched off per column. On this grid only RAPPRO
        ' and the hidden AUTO keep the default AllowEdit, so the Lettrage column is the only
        ' visible cell a user can type into.
        gvFrame2TresoRapprochementEcrRel.OptionsBehavior.Editable = True
        gvFrame2TresoRapprochementEcrRel.OptionsCustomization.AllowFilter = False
        ' The layout version travels with saved layouts. Restoring a layout saved under a
        ' different version string makes the view raise its layout-upgrade event instead of
        ' applying it silently.
        gvFrame2TresoRapprochementEcrRel.OptionsLayout.LayoutVersion = "1"
        gvFrame2TresoRapprochementEcrRel.OptionsSelection.EnableAppearanceFocusedCell = False
        gvFrame2TresoRapprochementEcrRel.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        ' MultiSelect lets several rows be selected at once.
        gvFrame2TresoRapprochementEcrRel.OptionsSelection.MultiSelect = True
        gvFrame2TresoRapprochementEcrRel.OptionsView.ShowGroupPanel = False
        gvFrame2TresoRapprochementEcrRel.OptionsView.ShowIndicator = False
        gvFrame2TresoRapprochementEcrRel.PaintStyleName = "Skin"
        ' Rows are grouped by operation group in ascending order, and within each group sorted by
        ' value date, newest first. For example, in a group holding entries dated the 3rd and the
        ' 10th, the 10th is listed first.
        gvFrame2TresoRapprochementEcrRel.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colTresoRapprochementEcrRelFrame2_LibelleGroupeOperation, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colTresoRapprochementEcrRelFrame2_DateValeur, DevExpress.Data.ColumnSortOrder.Descending)})
        gvFrame2TresoRapprochementEcrRel.ViewCaption = "Portefeuille"
        gvFrame2TresoRapprochementEcrRel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        'gcFrame2TresoRapprochementEcrPrev
        gcFrame2TresoRapprochementEcrPrev.Dock = System.Windows.Forms.DockStyle.Fill
        gcFrame2TresoRapprochementEcrPrev.Location = New System.Drawing.Point(0, 0)
        ' Same three-way link between grid and view as on the left: MainView, ViewCollection and
        ' the view's GridControl.
        gcFrame2TresoRapprochementEcrPrev.MainView = gvFrame2TresoRapprochementEcrPrev
        gcFrame2TresoRapprochementEcrPrev.Margin = New System.Windows.Forms.Padding(0)
        gcFrame2TresoRapprochementEcrPrev.Name = "gcFrame2TresoRapprochementEcrPrev"
        ' 527 pixels wide, the share of the 1027-pixel container left after the 494-pixel left
        ' panel and the splitter bar.
        gcFrame2TresoRapprochementEcrPrev.Size = New System.Drawing.Size(527, 296)
        gcFrame2TresoRapprochementEcrPrev.TabIndex = 8
        gcFrame2TresoRapprochementEcrPrev.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2TresoRapprochementEcrPrev})
        gcFrame2TresoRapprochementEcrPrev.ContextMenuStrip = gfrmMainForm.cmsGCFrame2
        'gvFrame2TresoRapprochementEcrPrev
        gvFrame2TresoRapprochementEcrPrev.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' Visible order on this grid is Rappro 0, CodeOpe 1, DateValeur 2, Libelle 3, Montant 4.
        ' Because the left grid ends with Lettrage at index 4 and this one starts with Lettrage at
        ' index 0, the two lettering columns sit next to each other across the splitter.
        gvFrame2TresoRapprochementEcrPrev.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colTresoRapprochementEcrPrevFrame2_CodeOpe, colTresoRapprochementEcrPrevFrame2_DateValeur, colTresoRapprochementEcrPrevFrame2_Libelle, colTresoRapprochementEcrPrevFrame2_Montant, colTresoRapprochementEcrPrevFrame2_Rappro, colTresoRapprochementEcrPrevFrame2_LibelleGroupeOperation, colTresoRapprochementEcrPrevFrame2_Auto, colTresoRapprochementEcrPrevFrame2_DosCode})

        gvFrame2TresoRapprochementEcrPrev.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        gvFrame2TresoRapprochementEcrPrev.GridControl = gcFrame2TresoRapprochementEcrPrev
        ' Same grouping as the left grid: GroupCount = 1 plus the GROUPE_OPE-first SortInfo below.
        gvFrame2TresoRapprochementEcrPrev.GroupCount = 1
        gvFrame2TresoRapprochementEcrPrev.Name = "gvFrame2TresoRapprochementEcrPrev"
        gvFrame2TresoRapprochementEcrPrev.NewItemRowText = "Aucun élément n'est sélectionné"
        gvFrame2TresoRapprochementEcrPrev.OptionsBehavior.AllowIncrementalSearch = True
        ' Although editing is on, every visible column here except RAPPRO sets AllowEdit = False.
        ' The hidden GROUPE_OPE, AUTO and DOS_CODE columns keep the default.
        gvFrame2TresoRapprochementEcrPrev.OptionsBehavior.Editable = True
        gvFrame2TresoRapprochementEcrPrev.OptionsCustomization.AllowFilter = False
        gvFrame2TresoRapprochementEcrPrev.OptionsLayout.LayoutVersion = "1"
        gvFrame2TresoRapprochementEcrPrev.OptionsSelection.EnableAppearanceFocusedCell = False
        gvFrame2TresoRapprochementEcrPrev.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        gvFrame2TresoRapprochementEcrPrev.OptionsSelection.MultiSelect = True
        gvFrame2TresoRapprochementEcrPrev.OptionsView.ShowGroupPanel = False
        gvFrame2TresoRapprochementEcrPrev.OptionsView.ShowIndicator = False

        gvFrame2TresoRapprochementEcrPrev.PaintStyleName = "Skin"
        ' Identical sort to the left grid: group by GROUPE_OPE ascending, then ECR_DATEVAL
        ' descending within each group.
        gvFrame2TresoRapprochementEcrPrev.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colTresoRapprochementEcrPrevFrame2_LibelleGroupeOperation, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colTresoRapprochementEcrPrevFrame2_DateValeur, DevExpress.Data.ColumnSortOrder.Descending)})
        gvFrame2TresoRapprochementEcrPrev.ViewCaption = "Portefeuille"
        gvFrame2TresoRapprochementEcrPrev.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        'colTresoRapprochementEcrRelFrame2_DateValeur
        colTresoRapprochementEcrRelFrame2_DateValeur.Caption = "Date Valeur"
        ' FieldName ties the column to a field of the bound data. A source for either grid is
        ' expected to supply ECR_DATEVAL, ECR_LIBELLE, ECR_MONTANT_TRANSMIS, RAPPRO, GROUPE_OPE,
        ' AUTO, DOS_CODE and ECR_CODEOPE under these exact names.
        colTresoRapprochementEcrRelFrame2_DateValeur.FieldName = "ECR_DATEVAL"
        colTresoRapprochementEcrRelFrame2_DateValeur.Name = "colTresoRapprochementEcrRelFrame2_DateValeur"
        colTresoRapprochementEcrRelFrame2_DateValeur.OptionsColumn.AllowEdit = False
        colTresoRapprochementEcrRelFrame2_DateValeur.Visible = True
        ' The date comes second, after the operation code at index 0.
        colTresoRapprochementEcrRelFrame2_DateValeur.VisibleIndex = 1
        colTresoRapprochementEcrRelFrame2_DateValeur.Width = 77
        'colTresoRapprochementEcrRelFrame2_Libelle
        colTresoRapprochementEcrRelFrame2_Libelle.Caption = "Libellé"
        colTresoRapprochementEcrRelFrame2_Libelle.FieldName = "ECR_LIBELLE"
        colTresoRapprochementEcrRelFrame2_Libelle.Name = "colTresoRapprochementEcrRelFrame2_Libelle"
        colTresoRapprochementEcrRelFrame2_Libelle.OptionsColumn.AllowEdit = False
        colTresoRapprochementEcrRelFrame2_Libelle.Visible = True
        colTresoRapprochementEcrRelFrame2_Libelle.VisibleIndex = 2
        'colTresoRapprochementEcrRelFrame2_Montant
        colTresoRapprochementEcrRelFrame2_Montant.Caption = "Montant"
        ' In this .NET custom numeric format the spaces are literal separators between digit
        ' placeholders. The final 0 forces at least one integer digit, and .00 always shows two
        ' decimals, using the current culture's decimal separator.
        colTresoRapprochementEcrRelFrame2_Montant.DisplayFormat.FormatString = "### ### ##0.00"
        colTresoRapprochementEcrRelFrame2_Montant.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colTresoRapprochementEcrRelFrame2_Montant.FieldName = "ECR_MONTANT_TRANSMIS"
        colTresoRapprochementEcrRelFrame2_Montant.Name = "colTresoRapprochementEcrRelFrame2_Montant"
        colTresoRapprochementEcrRelFrame2_Montant.OptionsColumn.AllowEdit = False
        colTresoRapprochementEcrRelFrame2_Montant.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        colTresoRapprochementEcrRelFrame2_Montant.Visible = True
        colTresoRapprochementEcrRelFrame2_Montant.VisibleIndex = 3
        'colTresoRapprochementEcrRelFrame2_Rappro
        colTresoRapprochementEcrRelFrame2_Rappro.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        colTresoRapprochementEcrRelFrame2_Rappro.AppearanceCell.BackColor2 = System.Drawing.Color.WhiteSmoke
        colTresoRapprochementEcrRelFrame2_Rappro.AppearanceCell.Options.UseBackColor = True
        colTresoRapprochementEcrRelFrame2_Rappro.Caption = "Lettrage"
        ' RAPPRO sets no AllowEdit, so it keeps the default and remains the editable column of
        ' this grid.
        colTresoRapprochementEcrRelFrame2_Rappro.FieldName = "RAPPRO"
        colTresoRapprochementEcrRelFrame2_Rappro.Name = "colTresoRapprochementEcrRelFrame2_Rappro"
        colTresoRapprochementEcrRelFrame2_Rappro.Visible = True
        colTresoRapprochementEcrRelFrame2_Rappro.VisibleIndex = 4
        colTresoRapprochementEcrRelFrame2_Rappro.Width = 49
        'colTresoRapprochementEcrRelFrame2_LibelleGroupeOperation
        colTresoRapprochementEcrRelFrame2_LibelleGroupeOperation.Caption = "Groupe d'opérations"
        ' GROUPE_OPE serves as the group column through GroupCount and SortInfo, so its values
        ' appear in the group rows rather than as a regular column.
        colTresoRapprochementEcrRelFrame2_LibelleGroupeOperation.FieldName = "GROUPE_OPE"
        colTresoRapprochementEcrRelFrame2_LibelleGroupeOperation.Name = "colTresoRapprochementEcrRelFrame2_LibelleGroupeOperation"
        colTresoRapprochementEcrRelFrame2_LibelleGroupeOperation.OptionsColumn.AllowEdit = False
        colTresoRapprochementEcrRelFrame2_LibelleGroupeOperation.Width = 49
        'colTresoRapprochementEcrRelFrame2_Auto
        colTresoRapprochementEcrRelFrame2_Auto.Caption = "Automatique"
        ' AUTO has no Visible or VisibleIndex setting, so it stays hidden. Unlike its neighbours
        ' it keeps the default AllowEdit.
        colTresoRapprochementEcrRelFrame2_Auto.FieldName = "AUTO"
        colTresoRapprochementEcrRelFrame2_Auto.Name = "colTresoRapprochementEcrRelFrame2_Auto"
        colTresoRapprochementEcrRelFrame2_Auto.Width = 49
        'colTresoRapprochementEcrRelFrame2_DosCode
        colTresoRapprochementEcrRelFrame2_DosCode.Caption = "DOS_CODE"
        colTresoRapprochementEcrRelFrame2_DosCode.FieldName = "DOS_CODE"
        colTresoRapprochementEcrRelFrame2_DosCode.Name = "colTresoRapprochementEcrRelFrame2_DosCode"
        colTresoRapprochementEcrRelFrame2_DosCode.OptionsColumn.AllowEdit = False
        colTresoRapprochementEcrRelFrame2_DosCode.Width = 49
        'colTresoRapprochementEcrRelFrame2_CodeOpe
        colTresoRapprochementEcrRelFrame2_CodeOpe.Caption = "Code Ope."
        colTresoRapprochementEcrRelFrame2_CodeOpe.FieldName = "ECR_CODEOPE"
        colTresoRapprochementEcrRelFrame2_CodeOpe.Name = "colTresoRapprochementEcrRelFrame2_CodeOpe"
        colTresoRapprochementEcrRelFrame2_CodeOpe.OptionsColumn.AllowEdit = False
        colTresoRapprochementEcrRelFrame2_CodeOpe.Visible = True
        ' VisibleIndex 0 makes the operation code the first column on the left grid, whereas the
        ' right grid puts it second.
        colTresoRapprochementEcrRelFrame2_CodeOpe.VisibleIndex = 0
        colTresoRapprochementEcrRelFrame2_CodeOpe.Width = 57
        'colTresoRapprochementEcrPrevFrame2_CodeOpe
        colTresoRapprochementEcrPrevFrame2_CodeOpe.Caption = "Code Ope."
        colTresoRapprochementEcrPrevFrame2_CodeOpe.FieldName = "ECR_CODEOPE"
        colTresoRapprochementEcrPrevFrame2_CodeOpe.Name = "colTresoRapprochementEcrPrevFrame2_CodeOpe"
        colTresoRapprochementEcrPrevFrame2_CodeOpe.OptionsColumn.AllowEdit = False
        colTresoRapprochementEcrPrevFrame2_CodeOpe.Visible = True
        ' Second position on the right grid, because Lettrage takes index 0 here.
        colTresoRapprochementEcrPrevFrame2_CodeOpe.VisibleIndex = 1
        'colTresoRapprochementEcrPrevFrame2_DateValeur
        colTresoRapprochementEcrPrevFrame2_DateValeur.Caption = "Date Valeur"
        colTresoRapprochementEcrPrevFrame2_DateValeur.FieldName = "ECR_DATEVAL"
        colTresoRapprochementEcrPrevFrame2_DateValeur.Name = "colTresoRapprochementEcrPrevFrame2_DateValeur"
        colTresoRapprochementEcrPrevFrame2_DateValeur.OptionsColumn.AllowEdit = False
        colTresoRapprochementEcrPrevFrame2_DateValeur.Visible = True
        colTresoRapprochementEcrPrevFrame2_DateValeur.VisibleIndex = 2
        'colTresoRapprochementEcrPrevFrame2_Libelle
        colTresoRapprochementEcrPrevFrame2_Libelle.Caption = "Libellé"
        colTresoRapprochementEcrPrevFrame2_Libelle.FieldName = "ECR_LIBELLE"
        colTresoRapprochementEcrPrevFrame2_Libelle.Name = "colTresoRapprochementEcrPrevFrame2_Libelle"
        colTresoRapprochementEcrPrevFrame2_Libelle.OptionsColumn.AllowEdit = False
        colTresoRapprochementEcrPrevFrame2_Libelle.Visible = True
        colTresoRapprochementEcrPrevFrame2_Libelle.VisibleIndex = 3
        'colTresoRapprochementEcrPrevFrame2_Montant
        colTresoRapprochementEcrPrevFrame2_Montant.Caption = "Montant"
        ' Same display format as the left amount column, so the amounts on both sides line up
        ' digit for digit.
        colTresoRapprochementEcrPrevFrame2_Montant.DisplayFormat.FormatString = "### ### ##0.00"
        colTresoRapprochementEcrPrevFrame2_Montant.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colTresoRapprochementEcrPrevFrame2_Montant.FieldName = "ECR_MONTANT_TRANSMIS"
        colTresoRapprochementEcrPrevFrame2_Montant.Name = "colTresoRapprochementEcrPrevFrame2_Montant"
        colTresoRapprochementEcrPrevFrame2_Montant.OptionsColumn.AllowEdit = False
        colTresoRapprochementEcrPrevFrame2_Montant.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        colTresoRapprochementEcrPrevFrame2_Montant.Visible = True
        colTresoRapprochementEcrPrevFrame2_Montant.VisibleIndex = 4
        'colTresoRapprochementEcrPrevFrame2_Rappro
        colTresoRapprochementEcrPrevFrame2_Rappro.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        colTresoRapprochementEcrPrevFrame2_Rappro.AppearanceCell.BackColor2 = System.Drawing.Color.WhiteSmoke
        ' The same WhiteSmoke highlight as on the left, so the two lettering columns look alike on
        ' either side of the splitter.
        colTresoRapprochementEcrPrevFrame2_Rappro.AppearanceCell.Options.UseBackColor = True
        colTresoRapprochementEcrPrevFrame2_Rappro.Caption = "Lettrage"
        colTresoRapprochementEcrPrevFrame2_Rappro.FieldName = "RAPPRO"
        colTresoRapprochementEcrPrevFrame2_Rappro.Name = "colTresoRapprochementEcrPrevFrame2_Rappro"
        colTresoRapprochementEcrPrevFrame2_Rappro.Visible = True
        ' Index 0 places Lettrage at the splitter edge of the right grid.
        colTresoRapprochementEcrPrevFrame2_Rappro.VisibleIndex = 0
        'colTresoRapprochementEcrPrevFrame2_LibelleGroupeOperation
        colTresoRapprochementEcrPrevFrame2_LibelleGroupeOperation.Caption = "Groupe d'opérations"
        colTresoRapprochementEcrPrevFrame2_LibelleGroupeOperation.FieldName = "GROUPE_OPE"
        ' Unlike its left twin, this group column sets neither AllowEdit = False nor a Width; both
        ' keep their defaults.
        colTresoRapprochementEcrPrevFrame2_LibelleGroupeOperation.Name = "colTresoRapprochementEcrPrevFrame2_LibelleGroupeOperation"
        'colTresoRapprochementEcrPrevFrame2_Auto
        colTresoRapprochementEcrPrevFrame2_Auto.Caption = "Auto"
        ' Hidden like the left AUTO column. The caption differs ("Auto" versus "Automatique"), so
        ' code or saved layouts matching columns by caption would treat the two differently.
        colTresoRapprochementEcrPrevFrame2_Auto.FieldName = "AUTO"
        colTresoRapprochementEcrPrevFrame2_Auto.Name = "colTresoRapprochementEcrPrevFrame2_Auto"
        'colTresoRapprochementEcrPrevFrame2_DosCode
        colTresoRapprochementEcrPrevFrame2_DosCode.Caption = "DOS_CODE"
        colTresoRapprochementEcrPrevFrame2_DosCode.FieldName = "DOS_CODE"
        ' DOS_CODE is hidden on this grid too, and here it keeps the default AllowEdit.
        colTresoRapprochementEcrPrevFrame2_DosCode.Name = "colTresoRapprochementEcrPrevFrame2_DosCode"
        'kpFrame2_TRESORAPPRO
        gfrmMainForm.kpFrame2_TRESORAPPRO.Controls.Add(SplitContainerControlRappro)
        ' EndInit runs for the split container first and then for each grid and view, applying the
        ' deferred settings. ResumeLayout(False) skips an immediate pass on the container, because
        ' the panel's own resume below lays out all of its children at once.
        CType(SplitContainerControlRappro, System.ComponentModel.ISupportInitialize).EndInit()
        SplitContainerControlRappro.ResumeLayout(False)
        CType(gcFrame2TresoRapprochementEcrRel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame2TresoRapprochementEcrRel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gcFrame2TresoRapprochementEcrPrev, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame2TresoRapprochementEcrPrev, System.ComponentModel.ISupportInitialize).EndInit()
        ' True forces the pending layout to run now, sizing the docked split container and its two
        ' grids to the panel.
        gfrmMainForm.kpFrame2_TRESORAPPRO.ResumeLayout(True)
    End Sub

End Module
