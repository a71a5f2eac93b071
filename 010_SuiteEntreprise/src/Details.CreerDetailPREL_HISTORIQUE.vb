' Builds at run time a read-only history view for a batch of prélèvements and places it on the
' main form. The view has a two-line header, "Remise créée le" and "Nombre de prélèvement(s)",
' whose values start as "N.C", and a four-column grid below it. The controls are module-level
' WithEvents fields, so they outlive CreerDetailPREL_HISTORIQUE and can be used with Handles
' clauses. They are Nothing until that method runs. The method follows designer order: create
' every component, call BeginInit and SuspendLayout, set properties, attach the panel to
' kpFrame3_47, then call EndInit and ResumeLayout.
Partial Module Details
    Friend WithEvents gcFrame3PrelHistorique As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFrame3PrelHistorique As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colPrelHistoriqueFrame3GrillePRE_RS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPrelHistoriqueFrame3GrillePRE_MONTANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPrelHistoriqueFrame3GrillePRE_LIBELLE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPrelHistoriqueFrame3GrillePRE_REF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lcFrame3PrelHistorique As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lblFrame3PrelHistoriqueRemiseCreeeLe As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3PrelHistoriqueNombrePrel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcgFrame3PrelHistorique As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFrame3PrelHistoriqueNombrePrel As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3PrelHistoriqueRemiseCreeeLe As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pcFrame3PrelHistorique As DevExpress.XtraEditors.PanelControl
    ''' <summary>
    ''' Needs General.gfrmMainForm and its kpFrame3_47 to exist, or the first access throws
    ''' NullReferenceException. Each call creates new instances, overwrites the module fields and
    ''' adds one more panel to kpFrame3_47; earlier panels are not removed.
    ''' </summary>
    Public Sub CreerDetailPREL_HISTORIQUE()
        gcFrame3PrelHistorique = New DevExpress.XtraGrid.GridControl
        gvFrame3PrelHistorique = New DevExpress.XtraGrid.Views.Grid.GridView
        colPrelHistoriqueFrame3GrillePRE_RS = New DevExpress.XtraGrid.Columns.GridColumn
        colPrelHistoriqueFrame3GrillePRE_MONTANT = New DevExpress.XtraGrid.Columns.GridColumn
        colPrelHistoriqueFrame3GrillePRE_LIBELLE = New DevExpress.XtraGrid.Columns.GridColumn
        colPrelHistoriqueFrame3GrillePRE_REF = New DevExpress.XtraGrid.Columns.GridColumn
        lcFrame3PrelHistorique = New DevExpress.XtraLayout.LayoutControl
        lblFrame3PrelHistoriqueRemiseCreeeLe = New DevExpress.XtraEditors.LabelControl
        lblFrame3PrelHistoriqueNombrePrel = New DevExpress.XtraEditors.LabelControl
        lcgFrame3PrelHistorique = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3PrelHistoriqueNombrePrel = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3PrelHistoriqueRemiseCreeeLe = New DevExpress.XtraLayout.LayoutControlItem
        pcFrame3PrelHistorique = New DevExpress.XtraEditors.PanelControl
        ' BeginInit on each ISupportInitialize component defers its internal setup until the
        ' matching EndInit. Because of this, properties can be set in any order, for example
        ' MainView before the view has its columns.
        CType(gcFrame3PrelHistorique, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame3PrelHistorique, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcFrame3PrelHistorique, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Suspends the header's layout so the property changes below do not each trigger a
        ' relayout; it is resumed near the end.
        lcFrame3PrelHistorique.SuspendLayout()
        CType(lcgFrame3PrelHistorique, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PrelHistoriqueNombrePrel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PrelHistoriqueRemiseCreeeLe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcFrame3PrelHistorique, System.ComponentModel.ISupportInitialize).BeginInit()
        pcFrame3PrelHistorique.SuspendLayout()
        ' The host container is suspended as well, because the finished panel is added to it
        ' below. Its docking is then computed once when it resumes, not while the panel is still
        ' half configured.
        General.gfrmMainForm.kpFrame3_47.SuspendLayout()
        '
        'gcFrame3PrelHistorique
        '
        gcFrame3PrelHistorique.Dock = System.Windows.Forms.DockStyle.Fill
        ' With Dock Fill, the docking pass recomputes Location and Size. They still match the
        ' result: y 57 is the header height, and 271 is the panel's 328 minus that 57.
        gcFrame3PrelHistorique.Location = New System.Drawing.Point(0, 57)
        ' The grid draws through MainView. The same view is also registered in ViewCollection on
        ' the next statement; the two assignments go together.
        gcFrame3PrelHistorique.MainView = gvFrame3PrelHistorique
        gcFrame3PrelHistorique.Margin = New System.Windows.Forms.Padding(0)
        gcFrame3PrelHistorique.Name = "gcFrame3PrelHistorique"
        gcFrame3PrelHistorique.Size = New System.Drawing.Size(1018, 271)
        gcFrame3PrelHistorique.TabIndex = 12
        gcFrame3PrelHistorique.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame3PrelHistorique})
        '
        'gvFrame3PrelHistorique
        '
        gvFrame3PrelHistorique.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' Array order and VisibleIndex both give the order RS, MONTANT, LIBELLE, REF. The display
        ' order comes from VisibleIndex, so reordering this array alone does not move any column.
        gvFrame3PrelHistorique.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colPrelHistoriqueFrame3GrillePRE_RS, colPrelHistoriqueFrame3GrillePRE_MONTANT, colPrelHistoriqueFrame3GrillePRE_LIBELLE, colPrelHistoriqueFrame3GrillePRE_REF})
        gvFrame3PrelHistorique.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        gvFrame3PrelHistorique.GridControl = gcFrame3PrelHistorique
        gvFrame3PrelHistorique.Name = "gvFrame3PrelHistorique"
        gvFrame3PrelHistorique.NewItemRowText = "Aucun élément n'est sélectionné"
        gvFrame3PrelHistorique.OptionsBehavior.AllowIncrementalSearch = True
        ' Editable False on the view and AllowEdit False on every column keep the grid read-only.
        ' MultiSelect still lets the user select several rows, and incremental search still works
        ' by typing.
        gvFrame3PrelHistorique.OptionsBehavior.Editable = False
        gvFrame3PrelHistorique.OptionsLayout.LayoutVersion = "1"
        gvFrame3PrelHistorique.OptionsSelection.EnableAppearanceFocusedCell = False
        gvFrame3PrelHistorique.OptionsSelection.MultiSelect = True
        ' With the group panel, row indicator and filter customization all off, the grid shows
        ' only headers and rows.
        gvFrame3PrelHistorique.OptionsView.ShowGroupPanel = False
        gvFrame3PrelHistorique.OptionsView.ShowIndicator = False
        gvFrame3PrelHistorique.OptionsCustomization.AllowFilter = False
        gvFrame3PrelHistorique.PaintStyleName = "Skin"
        gvFrame3PrelHistorique.ViewCaption = "Portefeuille"
        '
        'colPrelHistoriqueFrame3GrillePRE_RS
        '
        colPrelHistoriqueFrame3GrillePRE_RS.Caption = "Nom ou raison sociale"
        ' FieldName is the key the grid uses to find each row's value. It must match the data
        ' field name exactly, here PRE_RS, or the column stays empty.
        colPrelHistoriqueFrame3GrillePRE_RS.FieldName = "PRE_RS"
        colPrelHistoriqueFrame3GrillePRE_RS.MinWidth = 130
        colPrelHistoriqueFrame3GrillePRE_RS.Name = "colPrelHistoriqueFrame3GrillePRE_RS"
        colPrelHistoriqueFrame3GrillePRE_RS.OptionsColumn.AllowEdit = False
        ' UnboundType gives the column a value type, String here and Decimal for the amount, which
        ' the grid uses for sorting and formatting.
        colPrelHistoriqueFrame3GrillePRE_RS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colPrelHistoriqueFrame3GrillePRE_RS.Visible = True
        colPrelHistoriqueFrame3GrillePRE_RS.VisibleIndex = 0
        colPrelHistoriqueFrame3GrillePRE_RS.Width = 259
        '
        'colPrelHistoriqueFrame3GrillePRE_MONTANT
        '
        colPrelHistoriqueFrame3GrillePRE_MONTANT.AppearanceCell.Options.UseTextOptions = True
        ' Cell and header are both right-aligned, so the amounts line up by their last digits and
        ' the caption sits over them.
        colPrelHistoriqueFrame3GrillePRE_MONTANT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colPrelHistoriqueFrame3GrillePRE_MONTANT.AppearanceHeader.Options.UseTextOptions = True
        colPrelHistoriqueFrame3GrillePRE_MONTANT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colPrelHistoriqueFrame3GrillePRE_MONTANT.Caption = "Montant (EUR)"
        ' The "n" numeric format shows group separators and two decimals in the current culture.
        ' For example, 1234.5 shows as "1 234,50" under fr-FR and as "1,234.50" under en-US.
        colPrelHistoriqueFrame3GrillePRE_MONTANT.DisplayFormat.FormatString = "n"
        colPrelHistoriqueFrame3GrillePRE_MONTANT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colPrelHistoriqueFrame3GrillePRE_MONTANT.FieldName = "PRE_MONTANT"
        colPrelHistoriqueFrame3GrillePRE_MONTANT.MinWidth = 100
        colPrelHistoriqueFrame3GrillePRE_MONTANT.Name = "colPrelHistoriqueFrame3GrillePRE_MONTANT"
        colPrelHistoriqueFrame3GrillePRE_MONTANT.OptionsColumn.AllowEdit = False
        colPrelHistoriqueFrame3GrillePRE_MONTANT.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        colPrelHistoriqueFrame3GrillePRE_MONTANT.Visible = True
        colPrelHistoriqueFrame3GrillePRE_MONTANT.VisibleIndex = 1
        colPrelHistoriqueFrame3GrillePRE_MONTANT.Width = 191
        '
        'colPrelHistoriqueFrame3GrillePRE_LIBELLE
        '
        colPrelHistoriqueFrame3GrillePRE_LIBELLE.AppearanceCell.Options.UseTextOptions = True
        ' Left alignment is set explicitly for the label text, in contrast to the amount column.
        colPrelHistoriqueFrame3GrillePRE_LIBELLE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colPrelHistoriqueFrame3GrillePRE_LIBELLE.Caption = "Libellé"
        colPrelHistoriqueFrame3GrillePRE_LIBELLE.FieldName = "PRE_LIBELLE"
        colPrelHistoriqueFrame3GrillePRE_LIBELLE.MinWidth = 70
        colPrelHistoriqueFrame3GrillePRE_LIBELLE.Name = "colPrelHistoriqueFrame3GrillePRE_LIBELLE"
        colPrelHistoriqueFrame3GrillePRE_LIBELLE.OptionsColumn.AllowEdit = False
        colPrelHistoriqueFrame3GrillePRE_LIBELLE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colPrelHistoriqueFrame3GrillePRE_LIBELLE.Visible = True
        colPrelHistoriqueFrame3GrillePRE_LIBELLE.VisibleIndex = 2
        colPrelHistoriqueFrame3GrillePRE_LIBELLE.Width = 283
        '
        'colPrelHistoriqueFrame3GrillePRE_REF
        '
        colPrelHistoriqueFrame3GrillePRE_REF.Caption = "Référence"
        colPrelHistoriqueFrame3GrillePRE_REF.FieldName = "PRE_REF"
        colPrelHistoriqueFrame3GrillePRE_REF.MinWidth = 80
        colPrelHistoriqueFrame3GrillePRE_REF.Name = "colPrelHistoriqueFrame3GrillePRE_REF"
        colPrelHistoriqueFrame3GrillePRE_REF.OptionsColumn.AllowEdit = False
        ' AllowSize False stops the user from resizing this column; its width stays 274.
        colPrelHistoriqueFrame3GrillePRE_REF.OptionsColumn.AllowSize = False
        ' With Custom sort mode, the view's CustomColumnSort event decides the row order when the
        ' user sorts by this column, instead of a plain string comparison.
        colPrelHistoriqueFrame3GrillePRE_REF.SortMode = DevExpress.XtraGrid.ColumnSortMode.Custom
        colPrelHistoriqueFrame3GrillePRE_REF.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colPrelHistoriqueFrame3GrillePRE_REF.Visible = True
        colPrelHistoriqueFrame3GrillePRE_REF.VisibleIndex = 3
        colPrelHistoriqueFrame3GrillePRE_REF.Width = 274
        '
        'lcFrame3PrelHistorique
        '
        lcFrame3PrelHistorique.AllowCustomizationMenu = False
        ' The two labels must be in the layout control's Controls before the layout items below
        ' can take them over through their Control property.
        lcFrame3PrelHistorique.Controls.Add(lblFrame3PrelHistoriqueRemiseCreeeLe)
        lcFrame3PrelHistorique.Controls.Add(lblFrame3PrelHistoriqueNombrePrel)
        ' Docked Top at height 57, the header keeps its height, and the grid fills whatever the
        ' panel has left below it.
        lcFrame3PrelHistorique.Dock = System.Windows.Forms.DockStyle.Top
        lcFrame3PrelHistorique.Location = New System.Drawing.Point(0, 0)
        lcFrame3PrelHistorique.Name = "lcFrame3PrelHistorique"
        lcFrame3PrelHistorique.Root = lcgFrame3PrelHistorique
        lcFrame3PrelHistorique.Size = New System.Drawing.Size(1018, 57)
        lcFrame3PrelHistorique.TabIndex = 11
        lcFrame3PrelHistorique.Text = "lcFrame2DemarrageSauvegarde"
        '
        'lblFrame3PrelHistoriqueRemiseCreeeLe
        '
        lblFrame3PrelHistoriqueRemiseCreeeLe.Location = New System.Drawing.Point(168, 2)
        lblFrame3PrelHistoriqueRemiseCreeeLe.Name = "lblFrame3PrelHistoriqueRemiseCreeeLe"
        lblFrame3PrelHistoriqueRemiseCreeeLe.Size = New System.Drawing.Size(848, 24)
        lblFrame3PrelHistoriqueRemiseCreeeLe.StyleController = lcFrame3PrelHistorique
        lblFrame3PrelHistoriqueRemiseCreeeLe.TabIndex = 8
        ' "N.C" stays visible until other code assigns the real creation information.
        lblFrame3PrelHistoriqueRemiseCreeeLe.Text = "N.C"
        '
        'lblFrame3PrelHistoriqueNombrePrel
        '
        lblFrame3PrelHistoriqueNombrePrel.Location = New System.Drawing.Point(168, 30)
        lblFrame3PrelHistoriqueNombrePrel.Name = "lblFrame3PrelHistoriqueNombrePrel"
        lblFrame3PrelHistoriqueNombrePrel.Size = New System.Drawing.Size(845, 25)
        lblFrame3PrelHistoriqueNombrePrel.StyleController = lcFrame3PrelHistorique
        lblFrame3PrelHistoriqueNombrePrel.TabIndex = 7
        lblFrame3PrelHistoriqueNombrePrel.Text = "N.C"
        '
        'lcgFrame3PrelHistorique
        '
        lcgFrame3PrelHistorique.CustomizationFormText = "Root"
        ' Hiding group borders and text leaves the root group invisible, so only its two items
        ' appear.
        lcgFrame3PrelHistorique.GroupBordersVisible = False
        ' Item positions come from each item's Location, not from this array: RemiseCreeeLe is at
        ' y 0 with height 28 and NombrePrel at y 28 with height 29. Together they fill exactly the
        ' 57-pixel header.
        lcgFrame3PrelHistorique.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3PrelHistoriqueNombrePrel, lciFrame3PrelHistoriqueRemiseCreeeLe})
        lcgFrame3PrelHistorique.Location = New System.Drawing.Point(0, 0)
        lcgFrame3PrelHistorique.Name = "lcgFrame3PrelHistorique"
        lcgFrame3PrelHistorique.Size = New System.Drawing.Size(1018, 57)
        lcgFrame3PrelHistorique.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3PrelHistorique.Text = "lcgFrame3PrelHistorique"
        lcgFrame3PrelHistorique.TextVisible = False
        '
        'lciFrame3PrelHistoriqueNombrePrel
        '
        lciFrame3PrelHistoriqueNombrePrel.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3PrelHistoriqueNombrePrel.AppearanceItemCaption.Options.UseFont = True
        lciFrame3PrelHistoriqueNombrePrel.Control = lblFrame3PrelHistoriqueNombrePrel
        lciFrame3PrelHistoriqueNombrePrel.CustomizationFormText = "LayoutControlItem1"
        lciFrame3PrelHistoriqueNombrePrel.Location = New System.Drawing.Point(0, 28)
        lciFrame3PrelHistoriqueNombrePrel.MinSize = New System.Drawing.Size(471, 24)
        lciFrame3PrelHistoriqueNombrePrel.Name = "lciFrame3PrelHistoriqueNombrePrel"
        lciFrame3PrelHistoriqueNombrePrel.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        lciFrame3PrelHistoriqueNombrePrel.Size = New System.Drawing.Size(1018, 29)
        ' MinSize and Size take effect only because SizeConstraintsType is Custom; with the
        ' default constraints the layout control would size the item on its own.
        lciFrame3PrelHistoriqueNombrePrel.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PrelHistoriqueNombrePrel.Text = "Nombre de prélèvement(s) :"
        ' Both items use the same 159-pixel caption width, so their values start at the same x and
        ' line up.
        lciFrame3PrelHistoriqueNombrePrel.TextSize = New System.Drawing.Size(159, 13)
        '
        'lciFrame3PrelHistoriqueRemiseCreeeLe
        '
        lciFrame3PrelHistoriqueRemiseCreeeLe.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3PrelHistoriqueRemiseCreeeLe.AppearanceItemCaption.Options.UseFont = True
        lciFrame3PrelHistoriqueRemiseCreeeLe.Control = lblFrame3PrelHistoriqueRemiseCreeeLe
        lciFrame3PrelHistoriqueRemiseCreeeLe.CustomizationFormText = "Remise créée le :"
        lciFrame3PrelHistoriqueRemiseCreeeLe.Location = New System.Drawing.Point(0, 0)
        lciFrame3PrelHistoriqueRemiseCreeeLe.MinSize = New System.Drawing.Size(77, 24)
        lciFrame3PrelHistoriqueRemiseCreeeLe.Name = "lciFrame3PrelHistoriqueRemiseCreeeLe"
        ' The right padding is 2 here and 5 on the other item, which explains the label widths.
        ' 1018 - 5 - 2 - 159 - 4 = 848 here, and 1018 - 5 - 5 - 159 - 4 = 845 for the count label.
        lciFrame3PrelHistoriqueRemiseCreeeLe.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        lciFrame3PrelHistoriqueRemiseCreeeLe.Size = New System.Drawing.Size(1018, 28)
        lciFrame3PrelHistoriqueRemiseCreeeLe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PrelHistoriqueRemiseCreeeLe.Text = "Remise créée le :"
        lciFrame3PrelHistoriqueRemiseCreeeLe.TextSize = New System.Drawing.Size(159, 13)
        '
        'pcFrame3PrelHistorique
        '
        pcFrame3PrelHistorique.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' WinForms docks controls from the back of the z-order to the front. The grid is added
        ' first, so it sits in front and docks last. The header then takes the top 57 pixels and
        ' the grid fills the 271 below; swapping these two adds would put the header over the top
        ' of the grid.
        pcFrame3PrelHistorique.Controls.Add(gcFrame3PrelHistorique)
        pcFrame3PrelHistorique.Controls.Add(lcFrame3PrelHistorique)
        pcFrame3PrelHistorique.Dock = System.Windows.Forms.DockStyle.Fill
        pcFrame3PrelHistorique.Location = New System.Drawing.Point(0, 0)
        pcFrame3PrelHistorique.Name = "pcFrame3PrelHistorique"
        ' 328 is the header's 57 plus the grid's 271. The panel fills kpFrame3_47, so these
        ' numbers only hold until the host resizes it.
        pcFrame3PrelHistorique.Size = New System.Drawing.Size(1018, 328)
        pcFrame3PrelHistorique.TabIndex = 13
        '
        'Add to pannel 3
        '
        General.gfrmMainForm.kpFrame3_47.Controls.Add(pcFrame3PrelHistorique)

        ' EndInit runs only after the panel is in its host, so each component completes its
        ' deferred setup in its final parent. The calls mirror the BeginInit sequence.
        CType(gcFrame3PrelHistorique, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame3PrelHistorique, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcFrame3PrelHistorique, System.ComponentModel.ISupportInitialize).EndInit()
        ' The header is resumed without an immediate layout. The panel and the host below are
        ' resumed with True, and those layouts also arrange the header.
        lcFrame3PrelHistorique.ResumeLayout(False)
        CType(lcgFrame3PrelHistorique, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PrelHistoriqueNombrePrel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PrelHistoriqueRemiseCreeeLe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcFrame3PrelHistorique, System.ComponentModel.ISupportInitialize).EndInit()
        pcFrame3PrelHistorique.ResumeLayout(True)
        ' The host is resumed last, so one layout pass docks the new panel at Fill and sizes
        ' everything inside it.
        General.gfrmMainForm.kpFrame3_47.ResumeLayout(True)
    End Sub
End Module
