' Builds in code a read-only view of euro transfers for the main form: a two-row caption header
' (remise creation date and transfer count) above a four-column grid (name, amount in EUR,
' execution date, reference). CreerDetailVIREUR_HISTORIQUE creates every control into the
' module-level fields, configures it, nests the header layout and the grid in one panel, and adds
' that panel to gfrmMainForm.kpFrame3_37. Because the controls live in shared WithEvents fields,
' they are Nothing until that method has run, and any code that reads them must run after it. The
' method sets no data source for the grid, and both header labels start with the text "N.C".
Partial Module Details

#Region "Déclaration des variables Control pour la partie gauche "

    '=========================
    'Gestion du DetailVIREUR_HISTORIQUE
    '=========================

    Friend WithEvents gcFrame3VirEuroHistorique As DevExpress.XtraGrid.GridControl
    ''' <summary>
    ''' The view is the grid's MainView and owns the column objects below, so these five fields are
    ''' the grid's whole structure. WithEvents lets Handles clauses follow whichever instance is
    ''' assigned, including the new ones created on each call.
    ''' </summary>
    Friend WithEvents gvFrame3VirEuroHistorique As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' Each column shows the data field that its FieldName names, so a column stays empty unless
    ''' the bound rows expose VIR_RS, VIR_MONTANT, VIR_EXECUTION and VIR_REF_OPE.
    ''' </summary>
    Friend WithEvents colVirEuroHistoriqueFrame3GrilleVIR_RS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroHistoriqueFrame3GrilleVIR_MONTANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroHistoriqueFrame3GrilleVIR_EXECUTION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroHistoriqueFrame3GrilleVIR_REF_OPE As DevExpress.XtraGrid.Columns.GridColumn

    'Pour tous un layoutcontrol en haut puis le grilleControl

    '=============================================
    'FIN Gestion du DetailVIREUR_HISTORIQUE
    '=============================================


#End Region

#Region "Création des control pour la partie droite du detail"

#Region "La grille du DetailVIREUR_HISTORIQUE"

    ''' <summary>
    ''' Every call creates fresh instances, overwrites all the fields above, and adds another panel
    ''' to kpFrame3_37. The work sits between BeginInit/SuspendLayout and EndInit/ResumeLayout so
    ''' that property changes do not trigger a layout or view rebuild before the whole tree is
    ''' wired.
    ''' </summary>
    Public Sub CreerDetailVIREUR_HISTORIQUE()
        'Les objet du tableau
        gcFrame3VirEuroHistorique = New DevExpress.XtraGrid.GridControl
        gvFrame3VirEuroHistorique = New DevExpress.XtraGrid.Views.Grid.GridView
        colVirEuroHistoriqueFrame3GrilleVIR_RS = New DevExpress.XtraGrid.Columns.GridColumn
        colVirEuroHistoriqueFrame3GrilleVIR_MONTANT = New DevExpress.XtraGrid.Columns.GridColumn
        colVirEuroHistoriqueFrame3GrilleVIR_EXECUTION = New DevExpress.XtraGrid.Columns.GridColumn
        colVirEuroHistoriqueFrame3GrilleVIR_REF_OPE = New DevExpress.XtraGrid.Columns.GridColumn

        ' The header objects are assigned here alongside the grid objects, so the panel built
        ' below always pairs a header and a grid from the same call.
        lcFrame3VirEuroHistorique = New DevExpress.XtraLayout.LayoutControl
        lblFrame3VirEuroHistoriqueRemiseCreeeLe = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEuroHistoriqueNombreVirements = New DevExpress.XtraEditors.LabelControl
        lcgFrame3VirEuroHistorique = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3VirEuroHistoriqueNombreVirements = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirEuroHistoriqueRemiseCreeeLe = New DevExpress.XtraLayout.LayoutControlItem
        pcFrame3VirEuroHistorique = New DevExpress.XtraEditors.PanelControl

        'Début
        CType(gcFrame3VirEuroHistorique, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Each BeginInit here has a matching EndInit at the end of the method, and each
        ' SuspendLayout has a matching ResumeLayout. If an EndInit is missing, that control stays
        ' in its initializing state and ignores later updates.
        CType(gvFrame3VirEuroHistorique, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcFrame3VirEuroHistorique, System.ComponentModel.ISupportInitialize).BeginInit()
        lcFrame3VirEuroHistorique.SuspendLayout()
        CType(lcgFrame3VirEuroHistorique, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroHistoriqueNombreVirements, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroHistoriqueRemiseCreeeLe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcFrame3VirEuroHistorique, System.ComponentModel.ISupportInitialize).BeginInit()
        pcFrame3VirEuroHistorique.SuspendLayout()
        ' The target container is suspended as well, so adding the panel later does not lay out
        ' the form while the panel is still half built.
        gfrmMainForm.kpFrame3_37.SuspendLayout()

        '
        'gcFrame3VirEuroHistorique
        '
        gcFrame3VirEuroHistorique.Dock = DockStyle.Fill
        ' Dock Fill overrides this location and size. After the 57-pixel header docks at the top
        ' of the 403-pixel panel, the grid gets the rest, 403 - 57 = 346, starting at y = 57,
        ' which is what these design values already reflect.
        gcFrame3VirEuroHistorique.Location = New System.Drawing.Point(0, 57)
        gcFrame3VirEuroHistorique.MainView = gvFrame3VirEuroHistorique
        gcFrame3VirEuroHistorique.Margin = New System.Windows.Forms.Padding(0)
        gcFrame3VirEuroHistorique.Name = "gcFrame3VirEuroHistorique"
        gcFrame3VirEuroHistorique.Size = New System.Drawing.Size(1057, 346)
        gcFrame3VirEuroHistorique.TabIndex = 12
        ' The main view must also be in ViewCollection, or the grid does not manage it as one of
        ' its own views.
        gcFrame3VirEuroHistorique.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame3VirEuroHistorique})

        '
        'gvFrame3VirEuroHistorique
        '
        gvFrame3VirEuroHistorique.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The order in this array only registers the columns. On-screen order comes from each
        ' column's VisibleIndex, which runs from 0 to 3 below.
        gvFrame3VirEuroHistorique.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colVirEuroHistoriqueFrame3GrilleVIR_RS, colVirEuroHistoriqueFrame3GrilleVIR_MONTANT, colVirEuroHistoriqueFrame3GrilleVIR_EXECUTION, colVirEuroHistoriqueFrame3GrilleVIR_REF_OPE})
        gvFrame3VirEuroHistorique.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        gvFrame3VirEuroHistorique.GridControl = gcFrame3VirEuroHistorique
        gvFrame3VirEuroHistorique.Name = "gvFrame3VirEuroHistorique"
        gvFrame3VirEuroHistorique.NewItemRowText = "Aucun élément n'est sélectionné"
        gvFrame3VirEuroHistorique.OptionsBehavior.AllowIncrementalSearch = True
        ' Editing is turned off at the view level and again on each column through AllowEdit, so
        ' cells stay read-only even if one of those settings is changed.
        gvFrame3VirEuroHistorique.OptionsBehavior.Editable = False
        gvFrame3VirEuroHistorique.OptionsLayout.LayoutVersion = "1"
        gvFrame3VirEuroHistorique.OptionsSelection.EnableAppearanceFocusedCell = False
        ' With multi-select enabled, code that reads the selection has to handle several selected
        ' rows, not only the focused row.
        gvFrame3VirEuroHistorique.OptionsSelection.MultiSelect = True
        gvFrame3VirEuroHistorique.OptionsView.ShowGroupPanel = False
        gvFrame3VirEuroHistorique.OptionsView.ShowIndicator = False
        'Ne pas afficher le filtre
        gvFrame3VirEuroHistorique.OptionsCustomization.AllowFilter = False
        gvFrame3VirEuroHistorique.PaintStyleName = "Skin"
        gvFrame3VirEuroHistorique.ViewCaption = "Portefeuille"
        '
        'colVirEuroHistoriqueFrame3GrilleVIR_RS
        '
        colVirEuroHistoriqueFrame3GrilleVIR_RS.Caption = "Nom ou raison sociale"
        ' UnboundType tells the grid to treat this column's values as strings for display, sorting
        ' and comparison.
        colVirEuroHistoriqueFrame3GrilleVIR_RS.FieldName = "VIR_RS"
        colVirEuroHistoriqueFrame3GrilleVIR_RS.MinWidth = 130
        colVirEuroHistoriqueFrame3GrilleVIR_RS.Name = "colVirEuroHistoriqueFrame3GrilleVIR_RS"
        colVirEuroHistoriqueFrame3GrilleVIR_RS.OptionsColumn.AllowEdit = False
        colVirEuroHistoriqueFrame3GrilleVIR_RS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colVirEuroHistoriqueFrame3GrilleVIR_RS.Visible = True
        colVirEuroHistoriqueFrame3GrilleVIR_RS.VisibleIndex = 0
        colVirEuroHistoriqueFrame3GrilleVIR_RS.Width = 259
        '
        'colVirEuroHistoriqueFrame3GrilleVIR_MONTANT
        '
        colVirEuroHistoriqueFrame3GrilleVIR_MONTANT.AppearanceCell.Options.UseTextOptions = True
        ' Amounts are right-aligned in both the cells and the header, so the digits line up under
        ' the caption.
        colVirEuroHistoriqueFrame3GrilleVIR_MONTANT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colVirEuroHistoriqueFrame3GrilleVIR_MONTANT.AppearanceHeader.Options.UseTextOptions = True
        colVirEuroHistoriqueFrame3GrilleVIR_MONTANT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colVirEuroHistoriqueFrame3GrilleVIR_MONTANT.Caption = "Montant (EUR)"
        ' The standard .NET "n" format adds group separators and uses the current culture's
        ' default number of decimals. For example, 1234.5 shows as "1 234,50" under French
        ' culture.
        colVirEuroHistoriqueFrame3GrilleVIR_MONTANT.DisplayFormat.FormatString = "n"
        colVirEuroHistoriqueFrame3GrilleVIR_MONTANT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colVirEuroHistoriqueFrame3GrilleVIR_MONTANT.FieldName = "VIR_MONTANT"
        colVirEuroHistoriqueFrame3GrilleVIR_MONTANT.MinWidth = 100
        colVirEuroHistoriqueFrame3GrilleVIR_MONTANT.Name = "colVirEuroHistoriqueFrame3GrilleVIR_MONTANT"
        colVirEuroHistoriqueFrame3GrilleVIR_MONTANT.OptionsColumn.AllowEdit = False
        ' With a Decimal value type the column sorts numerically, so 100 comes after 20. A string
        ' column would put "100" before "20".
        colVirEuroHistoriqueFrame3GrilleVIR_MONTANT.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        colVirEuroHistoriqueFrame3GrilleVIR_MONTANT.Visible = True
        colVirEuroHistoriqueFrame3GrilleVIR_MONTANT.VisibleIndex = 1
        colVirEuroHistoriqueFrame3GrilleVIR_MONTANT.Width = 191
        '
        'colVirEuroHistoriqueFrame3GrilleVIR_EXECUTION
        '
        colVirEuroHistoriqueFrame3GrilleVIR_EXECUTION.AppearanceCell.Options.UseTextOptions = True
        colVirEuroHistoriqueFrame3GrilleVIR_EXECUTION.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colVirEuroHistoriqueFrame3GrilleVIR_EXECUTION.Caption = "Date d'execution"
        colVirEuroHistoriqueFrame3GrilleVIR_EXECUTION.FieldName = "VIR_EXECUTION"
        colVirEuroHistoriqueFrame3GrilleVIR_EXECUTION.MinWidth = 110
        colVirEuroHistoriqueFrame3GrilleVIR_EXECUTION.Name = "colVirEuroHistoriqueFrame3GrilleVIR_EXECUTION"
        colVirEuroHistoriqueFrame3GrilleVIR_EXECUTION.OptionsColumn.AllowEdit = False
        ' As a DateTime column, execution dates sort in time order rather than as text.
        colVirEuroHistoriqueFrame3GrilleVIR_EXECUTION.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colVirEuroHistoriqueFrame3GrilleVIR_EXECUTION.Visible = True
        colVirEuroHistoriqueFrame3GrilleVIR_EXECUTION.VisibleIndex = 2
        colVirEuroHistoriqueFrame3GrilleVIR_EXECUTION.Width = 283
        '
        'colVirEuroHistoriqueFrame3GrilleVIR_REF_OPE
        '
        colVirEuroHistoriqueFrame3GrilleVIR_REF_OPE.Caption = "Référence"
        colVirEuroHistoriqueFrame3GrilleVIR_REF_OPE.FieldName = "VIR_REF_OPE"
        colVirEuroHistoriqueFrame3GrilleVIR_REF_OPE.MinWidth = 70
        colVirEuroHistoriqueFrame3GrilleVIR_REF_OPE.Name = "colVirEuroHistoriqueFrame3GrilleVIR_REF_OPE"
        colVirEuroHistoriqueFrame3GrilleVIR_REF_OPE.OptionsColumn.AllowEdit = False
        ' Users cannot resize this column by dragging, unlike the other three.
        colVirEuroHistoriqueFrame3GrilleVIR_REF_OPE.OptionsColumn.AllowSize = False
        ' With Custom sort mode, the view raises its custom column sort event for this column, so
        ' the row order comes from that event handler's comparison and not from a plain string
        ' comparison.
        colVirEuroHistoriqueFrame3GrilleVIR_REF_OPE.SortMode = DevExpress.XtraGrid.ColumnSortMode.Custom
        colVirEuroHistoriqueFrame3GrilleVIR_REF_OPE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colVirEuroHistoriqueFrame3GrilleVIR_REF_OPE.Visible = True
        colVirEuroHistoriqueFrame3GrilleVIR_REF_OPE.VisibleIndex = 3
        colVirEuroHistoriqueFrame3GrilleVIR_REF_OPE.Width = 274

        'LayoutControl
        'lcFrame3VirEuroHistorique
        '
        lcFrame3VirEuroHistorique.AllowCustomizationMenu = False
        ' Both labels must be child controls of the layout control before layout items can host
        ' them through their Control property.
        lcFrame3VirEuroHistorique.Controls.Add(lblFrame3VirEuroHistoriqueRemiseCreeeLe)
        lcFrame3VirEuroHistorique.Controls.Add(lblFrame3VirEuroHistoriqueNombreVirements)
        ' The layout control docks at the top with a height of 57, which is exactly the two rows
        ' of 28 and 29 pixels defined by the layout items below.
        lcFrame3VirEuroHistorique.Dock = DockStyle.Top
        lcFrame3VirEuroHistorique.Location = New System.Drawing.Point(0, 0)
        lcFrame3VirEuroHistorique.Name = "lcFrame3VirEuroHistorique"
        lcFrame3VirEuroHistorique.Root = lcgFrame3VirEuroHistorique
        lcFrame3VirEuroHistorique.Size = New System.Drawing.Size(1057, 57)
        lcFrame3VirEuroHistorique.TabIndex = 11
        lcFrame3VirEuroHistorique.Text = "lcFrame2DemarrageSauvegarde"
        '
        'lblFrame3VirEuroHistoriqueRemiseCreeeLe
        '
        lblFrame3VirEuroHistoriqueRemiseCreeeLe.Location = New System.Drawing.Point(147, 2)
        lblFrame3VirEuroHistoriqueRemiseCreeeLe.Name = "lblFrame3VirEuroHistoriqueRemiseCreeeLe"
        lblFrame3VirEuroHistoriqueRemiseCreeeLe.Size = New System.Drawing.Size(908, 24)
        ' StyleController makes the label take its appearance from the layout control, so it
        ' matches the look of the caption it sits next to.
        lblFrame3VirEuroHistoriqueRemiseCreeeLe.StyleController = lcFrame3VirEuroHistorique
        lblFrame3VirEuroHistoriqueRemiseCreeeLe.TabIndex = 8
        ' "N.C" stays visible until other code assigns a real value to the label.
        lblFrame3VirEuroHistoriqueRemiseCreeeLe.Text = "N.C"
        '
        'lblFrame3VirEuroHistoriqueNombreVirements
        '
        lblFrame3VirEuroHistoriqueNombreVirements.Location = New System.Drawing.Point(147, 30)
        lblFrame3VirEuroHistoriqueNombreVirements.Name = "lblFrame3VirEuroHistoriqueNombreVirements"
        lblFrame3VirEuroHistoriqueNombreVirements.Size = New System.Drawing.Size(905, 25)
        lblFrame3VirEuroHistoriqueNombreVirements.StyleController = lcFrame3VirEuroHistorique
        lblFrame3VirEuroHistoriqueNombreVirements.TabIndex = 7
        lblFrame3VirEuroHistoriqueNombreVirements.Text = "N.C"
        '
        'lcgFrame3VirEuroHistorique
        '
        lcgFrame3VirEuroHistorique.CustomizationFormText = "Root"
        lcgFrame3VirEuroHistorique.GroupBordersVisible = False
        ' The root group holds only these two items, stacked vertically. The remise item is at y =
        ' 0 with height 28, and the count item is at y = 28 with height 29, for 57 in total.
        lcgFrame3VirEuroHistorique.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3VirEuroHistoriqueNombreVirements, lciFrame3VirEuroHistoriqueRemiseCreeeLe})
        lcgFrame3VirEuroHistorique.Location = New System.Drawing.Point(0, 0)
        lcgFrame3VirEuroHistorique.Name = "lcgFrame3VirEuroHistorique"
        lcgFrame3VirEuroHistorique.Size = New System.Drawing.Size(1057, 57)
        ' Zero spacing in the root group stops the two rows from taking more than the 57 pixels
        ' the header has.
        lcgFrame3VirEuroHistorique.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3VirEuroHistorique.Text = "lcgFrame3VirEuroHistorique"
        lcgFrame3VirEuroHistorique.TextVisible = False
        '
        'lciFrame3VirEuroHistoriqueNombreVirements
        '
        lciFrame3VirEuroHistoriqueNombreVirements.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEuroHistoriqueNombreVirements.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirEuroHistoriqueNombreVirements.Control = lblFrame3VirEuroHistoriqueNombreVirements
        lciFrame3VirEuroHistoriqueNombreVirements.CustomizationFormText = "LayoutControlItem1"
        lciFrame3VirEuroHistoriqueNombreVirements.Location = New System.Drawing.Point(0, 28)
        ' SizeConstraintsType Custom makes the layout respect this MinSize. The count row can
        ' therefore not shrink below 471 pixels wide, while the remise row allows 77.
        lciFrame3VirEuroHistoriqueNombreVirements.MinSize = New System.Drawing.Size(471, 24)
        lciFrame3VirEuroHistoriqueNombreVirements.Name = "lciFrame3VirEuroHistoriqueNombreVirements"
        lciFrame3VirEuroHistoriqueNombreVirements.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        lciFrame3VirEuroHistoriqueNombreVirements.Size = New System.Drawing.Size(1057, 29)
        lciFrame3VirEuroHistoriqueNombreVirements.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroHistoriqueNombreVirements.Text = "Nombre de virement(s) :"
        ' Both items use the same 138-pixel caption width. That is what lines up their value
        ' labels in one column at x = 147.
        lciFrame3VirEuroHistoriqueNombreVirements.TextSize = New System.Drawing.Size(138, 13)
        '
        'lciFrame3VirEuroHistoriqueRemiseCreeeLe
        '
        lciFrame3VirEuroHistoriqueRemiseCreeeLe.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEuroHistoriqueRemiseCreeeLe.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirEuroHistoriqueRemiseCreeeLe.Control = lblFrame3VirEuroHistoriqueRemiseCreeeLe
        lciFrame3VirEuroHistoriqueRemiseCreeeLe.CustomizationFormText = "Remise créée le :"
        lciFrame3VirEuroHistoriqueRemiseCreeeLe.Location = New System.Drawing.Point(0, 0)
        lciFrame3VirEuroHistoriqueRemiseCreeeLe.MinSize = New System.Drawing.Size(77, 24)
        lciFrame3VirEuroHistoriqueRemiseCreeeLe.Name = "lciFrame3VirEuroHistoriqueRemiseCreeeLe"
        ' This item has a right padding of 2, while the count item has 5. That is why the remise
        ' label is 908 pixels wide and the count label is 905.
        lciFrame3VirEuroHistoriqueRemiseCreeeLe.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        lciFrame3VirEuroHistoriqueRemiseCreeeLe.Size = New System.Drawing.Size(1057, 28)
        lciFrame3VirEuroHistoriqueRemiseCreeeLe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroHistoriqueRemiseCreeeLe.Text = "Remise créée le :"
        lciFrame3VirEuroHistoriqueRemiseCreeeLe.TextSize = New System.Drawing.Size(138, 13)
        '
        'pcFrame3VirEuroHistorique
        '
        pcFrame3VirEuroHistorique.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' Controls are docked in reverse of the order in which they were added. The layout
        ' control, added second, takes the top strip first, and then the grid, added first, fills
        ' what remains. Swapping these two Add calls would let the grid cover the header area.
        pcFrame3VirEuroHistorique.Controls.Add(gcFrame3VirEuroHistorique)
        pcFrame3VirEuroHistorique.Controls.Add(lcFrame3VirEuroHistorique)
        pcFrame3VirEuroHistorique.Dock = DockStyle.Fill
        pcFrame3VirEuroHistorique.Location = New System.Drawing.Point(0, 0)
        pcFrame3VirEuroHistorique.Name = "pcFrame3VirEuroHistorique"
        pcFrame3VirEuroHistorique.Size = New System.Drawing.Size(1057, 403)
        pcFrame3VirEuroHistorique.TabIndex = 13
        ' The finished panel fills kpFrame3_37. Each call adds one more such panel to that
        ' container.
        gfrmMainForm.kpFrame3_37.Controls.Add(pcFrame3VirEuroHistorique)

        'Fin
        CType(gcFrame3VirEuroHistorique, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame3VirEuroHistorique, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcFrame3VirEuroHistorique, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(False) re-enables layout without running it right away. The pending layout
        ' is carried out when the panel and the container resume with True below.
        lcFrame3VirEuroHistorique.ResumeLayout(False)
        CType(lcgFrame3VirEuroHistorique, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroHistoriqueNombreVirements, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroHistoriqueRemiseCreeeLe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcFrame3VirEuroHistorique, System.ComponentModel.ISupportInitialize).EndInit()
        ' The inner panel resumes before the outer container, so the container's single layout
        ' pass sees a panel whose docked children are already set.
        pcFrame3VirEuroHistorique.ResumeLayout(True)
        gfrmMainForm.kpFrame3_37.ResumeLayout(True)

    End Sub
#End Region

#End Region


#Region "Encours Detail "

    ''' <summary>
    ''' These WithEvents layout items are only declared in this module, so they hold Nothing until
    ''' some code assigns them, and handlers attached through Handles take effect only from that
    ''' assignment onward.
    ''' </summary>
    Friend WithEvents lciFrame3VirEuroEncoursDetailBenefCompteBancaire As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirEuroEncoursDetailBenefIbanBban As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiFrame3VirEuroEncoursDetailBenef6 As DevExpress.XtraLayout.EmptySpaceItem

#End Region


End Module
