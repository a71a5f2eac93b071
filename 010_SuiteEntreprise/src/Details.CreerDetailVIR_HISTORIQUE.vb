' Builds, at run time, a read-only view of a transfer history and attaches it to the host panel
' kpFrame3_26 of gfrmMainForm. The view has a four-column grid (name, amount, label, reference)
' filling a panel, with a two-line layout docked above it showing "Remise créée le :" and "Nombre
' de virement(s) :" captions next to labels that start as "N.C". CreerDetailVIR_HISTORIQUE creates
' every control, configures it between BeginInit/SuspendLayout and EndInit/ResumeLayout, and only
' then lets layout run. The controls are module-level Friend WithEvents fields, so other code in
' Details can bind data to the grid and set the label texts after this method has run. Each call
' creates new instances and adds another panel to kpFrame3_26, leaving the fields pointing at the
' latest set.
Imports ADODB
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Data
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid
Imports DevExpress.XtraCharts
Imports System.Math


Partial Module Details
#Region "Détail frame reglements des salaires"
    'Déclaration des variables de détail salaire
#Region "Declaration"


    'Panel Page Virements
    Friend WithEvents pcFrame3VirHistorique As DevExpress.XtraEditors.PanelControl
    'grille portefeuille
    Friend WithEvents gcFrame3VirHistorique As DevExpress.XtraGrid.GridControl
    ''' <summary>
    ''' Main grid view of gcFrame3VirHistorique. It is made read-only and multi-select in
    ''' CreerDetailVIR_HISTORIQUE, and it owns the four columns declared below.
    ''' </summary>
    Friend WithEvents gvFrame3VirHistorique As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' The four grid columns. Their FieldName values (VIR_MONTANT, VIR_LIBELLE, VIR_RS, VIR_REF)
    ''' are the keys the view uses to look up each cell's value, so they must match the names
    ''' supplied by whatever fills the grid.
    ''' </summary>
    Friend WithEvents colVirHistoriqueFrame3GrilleVIR_MONTANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirHistoriqueFrame3GrilleVIR_LIBELLE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirHistoriqueFrame3GrilleVIR_RS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirHistoriqueFrame3GrilleVIR_REF As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Layout control docked at the top of the panel; it hosts the two header labels and arranges
    ''' them through its root group lcgFrame3VirHistorique.
    ''' </summary>
    Friend WithEvents lcFrame3VirHistorique As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgFrame3VirHistorique As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' Layout items pairing a bold caption with each header label; their heights (30 and 27)
    ''' together set the 57-pixel header height.
    ''' </summary>
    Friend WithEvents lciFrame3VirHistoriqueNombreVirements As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirHistoriqueRemiseCreeeLe As DevExpress.XtraLayout.LayoutControlItem
#End Region

    ''' <summary>
    ''' Creates and wires all controls for the transfer history panel. It must run before any code
    ''' reads or fills these fields, because they stay Nothing until this method assigns them.
    ''' </summary>
    Public Sub CreerDetailVIR_HISTORIQUE()

        'Création de la grille pour afficher l'historique des virements
        '------------------------------------------------------------
        gcFrame3VirHistorique = New DevExpress.XtraGrid.GridControl
        gvFrame3VirHistorique = New DevExpress.XtraGrid.Views.Grid.GridView
        colVirHistoriqueFrame3GrilleVIR_RS = New DevExpress.XtraGrid.Columns.GridColumn
        colVirHistoriqueFrame3GrilleVIR_MONTANT = New DevExpress.XtraGrid.Columns.GridColumn
        colVirHistoriqueFrame3GrilleVIR_LIBELLE = New DevExpress.XtraGrid.Columns.GridColumn
        colVirHistoriqueFrame3GrilleVIR_REF = New DevExpress.XtraGrid.Columns.GridColumn
        lblFrame3VirHistoriqueRemiseCreeeLe = New DevExpress.XtraEditors.LabelControl
        lcFrame3VirHistorique = New DevExpress.XtraLayout.LayoutControl
        lblFrame3VirHistoriqueNombreVirements = New DevExpress.XtraEditors.LabelControl
        lcgFrame3VirHistorique = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3VirHistoriqueNombreVirements = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirHistoriqueRemiseCreeeLe = New DevExpress.XtraLayout.LayoutControlItem
        pcFrame3VirHistorique = New DevExpress.XtraEditors.PanelControl

        ' BeginInit batches property changes so the grid and layout do not rebuild after every
        ' assignment below; each call is matched by an EndInit at the end of the method, in the
        ' same order.
        CType(gcFrame3VirHistorique, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame3VirHistorique, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcFrame3VirHistorique, System.ComponentModel.ISupportInitialize).BeginInit()
        lcFrame3VirHistorique.SuspendLayout()
        CType(lcgFrame3VirHistorique, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirHistoriqueNombreVirements, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirHistoriqueRemiseCreeeLe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcFrame3VirHistorique, System.ComponentModel.ISupportInitialize).BeginInit()
        pcFrame3VirHistorique.SuspendLayout()
        ' The host panel is suspended too, because the new panel is added to it further down and
        ' should be laid out only once, after everything is configured.
        gfrmMainForm.kpFrame3_26.SuspendLayout()

        'gcFrame3VirHistorique
        '------------------
        gcFrame3VirHistorique.Dock = System.Windows.Forms.DockStyle.Fill
        ' With Dock set to Fill, Location and Size are recalculated by docking; the values mirror
        ' the final result: y 57 is the header height, and 57 + 245 = 302, the panel height.
        gcFrame3VirHistorique.Location = New System.Drawing.Point(0, 57)
        ' The view becomes the grid's main view and is also registered in ViewCollection, so the
        ' grid both displays and owns it.
        gcFrame3VirHistorique.MainView = gvFrame3VirHistorique
        gcFrame3VirHistorique.Margin = New System.Windows.Forms.Padding(0)
        gcFrame3VirHistorique.Name = "gcFrame3VirHistorique"
        gcFrame3VirHistorique.Size = New System.Drawing.Size(1007, 245)
        gcFrame3VirHistorique.TabIndex = 10
        gcFrame3VirHistorique.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame3VirHistorique})

        'gvFrame3VirHistorique
        '------------------
        gvFrame3VirHistorique.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' Collection order does not decide display order; VisibleIndex 0 to 3 on each column does,
        ' giving name, amount, label, reference from left to right.
        gvFrame3VirHistorique.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colVirHistoriqueFrame3GrilleVIR_RS, colVirHistoriqueFrame3GrilleVIR_MONTANT, colVirHistoriqueFrame3GrilleVIR_LIBELLE, colVirHistoriqueFrame3GrilleVIR_REF})
        gvFrame3VirHistorique.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        gvFrame3VirHistorique.GridControl = gcFrame3VirHistorique
        gvFrame3VirHistorique.Name = "gvFrame3VirHistorique"

        gvFrame3VirHistorique.NewItemRowText = "Aucun élément n'est sélectionné"
        gvFrame3VirHistorique.OptionsBehavior.AllowIncrementalSearch = True
        ' Editing is disabled at view level and again per column through AllowEdit, so cells never
        ' open an editor; MultiSelect lets the user select several rows at once.
        gvFrame3VirHistorique.OptionsBehavior.Editable = False
        ' LayoutVersion is compared by DevExpress when a saved layout is restored; a stored layout
        ' with a different version triggers the view's layout upgrade handling instead of being
        ' applied as is.
        gvFrame3VirHistorique.OptionsLayout.LayoutVersion = "1"
        ' With the focused-cell appearance off and RowFocus as the focus style, the whole focused
        ' row is highlighted rather than one cell.
        gvFrame3VirHistorique.OptionsSelection.EnableAppearanceFocusedCell = False
        gvFrame3VirHistorique.OptionsSelection.MultiSelect = True
        ' Hiding the group panel, the row indicator and filter buttons keeps the grid to a plain
        ' list: users can't group or filter rows from the UI.
        gvFrame3VirHistorique.OptionsView.ShowGroupPanel = False
        gvFrame3VirHistorique.OptionsView.ShowIndicator = False
        gvFrame3VirHistorique.OptionsCustomization.AllowFilter = False
        gvFrame3VirHistorique.PaintStyleName = "Skin"
        gvFrame3VirHistorique.ViewCaption = "Portefeuille"

        'colVirHistoriqueFrame3GrilleVIR_RS
        '---------------------------------
        colVirHistoriqueFrame3GrilleVIR_RS.Caption = "Nom ou raison sociale"
        colVirHistoriqueFrame3GrilleVIR_RS.FieldName = "VIR_RS"
        colVirHistoriqueFrame3GrilleVIR_RS.MinWidth = 130
        colVirHistoriqueFrame3GrilleVIR_RS.Name = "colVirHistoriqueFrame3GrilleVIR_RS"
        colVirHistoriqueFrame3GrilleVIR_RS.OptionsColumn.AllowEdit = False
        colVirHistoriqueFrame3GrilleVIR_RS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colVirHistoriqueFrame3GrilleVIR_RS.Visible = True
        colVirHistoriqueFrame3GrilleVIR_RS.VisibleIndex = 0
        colVirHistoriqueFrame3GrilleVIR_RS.Width = 259

        'colVirHistoriqueFrame3GrilleVIR_MONTANT
        '------------------------------
        colVirHistoriqueFrame3GrilleVIR_MONTANT.AppearanceCell.Options.UseTextOptions = True
        ' Far alignment right-aligns both the amounts and their header, so decimal points line up
        ' down the column.
        colVirHistoriqueFrame3GrilleVIR_MONTANT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colVirHistoriqueFrame3GrilleVIR_MONTANT.AppearanceHeader.Options.UseTextOptions = True
        colVirHistoriqueFrame3GrilleVIR_MONTANT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colVirHistoriqueFrame3GrilleVIR_MONTANT.Caption = "Montant (EUR)"
        ' The "#.00" numeric format always shows two decimals and drops a leading zero: 1234.5
        ' displays as "1234.50", 0.5 as ".50" and 0 as ".00".
        colVirHistoriqueFrame3GrilleVIR_MONTANT.DisplayFormat.FormatString = "#.00"
        colVirHistoriqueFrame3GrilleVIR_MONTANT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colVirHistoriqueFrame3GrilleVIR_MONTANT.FieldName = "VIR_MONTANT"
        colVirHistoriqueFrame3GrilleVIR_MONTANT.MinWidth = 100
        colVirHistoriqueFrame3GrilleVIR_MONTANT.Name = "colVirHistoriqueFrame3GrilleVIR_MONTANT"
        colVirHistoriqueFrame3GrilleVIR_MONTANT.OptionsColumn.AllowEdit = False
        colVirHistoriqueFrame3GrilleVIR_MONTANT.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        colVirHistoriqueFrame3GrilleVIR_MONTANT.Visible = True
        colVirHistoriqueFrame3GrilleVIR_MONTANT.VisibleIndex = 1
        colVirHistoriqueFrame3GrilleVIR_MONTANT.Width = 191

        'colVirHistoriqueFrame3GrilleVIR_LIBELLE
        '------------------------------
        colVirHistoriqueFrame3GrilleVIR_LIBELLE.AppearanceCell.Options.UseTextOptions = True
        colVirHistoriqueFrame3GrilleVIR_LIBELLE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colVirHistoriqueFrame3GrilleVIR_LIBELLE.Caption = "Libellé"
        colVirHistoriqueFrame3GrilleVIR_LIBELLE.FieldName = "VIR_LIBELLE"
        colVirHistoriqueFrame3GrilleVIR_LIBELLE.MinWidth = 70
        colVirHistoriqueFrame3GrilleVIR_LIBELLE.Name = "colVirHistoriqueFrame3GrilleVIR_LIBELLE"
        colVirHistoriqueFrame3GrilleVIR_LIBELLE.OptionsColumn.AllowEdit = False
        colVirHistoriqueFrame3GrilleVIR_LIBELLE.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        colVirHistoriqueFrame3GrilleVIR_LIBELLE.Visible = True
        colVirHistoriqueFrame3GrilleVIR_LIBELLE.VisibleIndex = 2
        colVirHistoriqueFrame3GrilleVIR_LIBELLE.Width = 283

        'colVirHistoriqueFrame3GrilleVIR_REF
        '------------------------------
        colVirHistoriqueFrame3GrilleVIR_REF.Caption = "Référence"
        colVirHistoriqueFrame3GrilleVIR_REF.FieldName = "VIR_REF"
        colVirHistoriqueFrame3GrilleVIR_REF.MinWidth = 70
        colVirHistoriqueFrame3GrilleVIR_REF.Name = "colVirHistoriqueFrame3GrilleVIR_REF"
        colVirHistoriqueFrame3GrilleVIR_REF.OptionsColumn.AllowEdit = False
        ' The reference column has a fixed width of 274 because resizing is turned off.
        colVirHistoriqueFrame3GrilleVIR_REF.OptionsColumn.AllowSize = False
        ' With Custom sort mode, sorting this column goes through the view's CustomColumnSort
        ' event instead of comparing cell values directly.
        colVirHistoriqueFrame3GrilleVIR_REF.SortMode = DevExpress.XtraGrid.ColumnSortMode.Custom
        colVirHistoriqueFrame3GrilleVIR_REF.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colVirHistoriqueFrame3GrilleVIR_REF.Visible = True
        colVirHistoriqueFrame3GrilleVIR_REF.VisibleIndex = 3
        colVirHistoriqueFrame3GrilleVIR_REF.Width = 274

        'lblFrame3VirHistoriqueRemiseCreeeLe
        '----------------------------------
        lblFrame3VirHistoriqueRemiseCreeeLe.Location = New System.Drawing.Point(147, 2)
        lblFrame3VirHistoriqueRemiseCreeeLe.Name = "lblFrame3VirHistoriqueRemiseCreeeLe"
        lblFrame3VirHistoriqueRemiseCreeeLe.Size = New System.Drawing.Size(858, 23)
        lblFrame3VirHistoriqueRemiseCreeeLe.StyleController = lcFrame3VirHistorique
        lblFrame3VirHistoriqueRemiseCreeeLe.TabIndex = 8
        ' "N.C" is the text shown until other code writes the actual creation date into this
        ' label.
        lblFrame3VirHistoriqueRemiseCreeeLe.Text = "N.C"

        'lcFrame3VirHistorique
        '----------------
        lcFrame3VirHistorique.AllowCustomizationMenu = False
        ' Both labels must be in the layout control's Controls before the layout items reference
        ' them through their Control property.
        lcFrame3VirHistorique.Controls.Add(lblFrame3VirHistoriqueRemiseCreeeLe)
        lcFrame3VirHistorique.Controls.Add(lblFrame3VirHistoriqueNombreVirements)
        ' Docked at the top with a height of 57, which equals the two stacked items: 27 for the
        ' date row plus 30 for the count row.
        lcFrame3VirHistorique.Dock = System.Windows.Forms.DockStyle.Top
        lcFrame3VirHistorique.Location = New System.Drawing.Point(0, 0)
        lcFrame3VirHistorique.Name = "lcFrame3VirHistorique"
        lcFrame3VirHistorique.Root = lcgFrame3VirHistorique
        lcFrame3VirHistorique.Size = New System.Drawing.Size(1007, 57)
        lcFrame3VirHistorique.TabIndex = 9
        lcFrame3VirHistorique.Text = "lcFrame2DemarrageSauvegarde"
        '
        'lblFrame3VirHistoriqueNombreVirements
        '
        lblFrame3VirHistoriqueNombreVirements.Location = New System.Drawing.Point(147, 29)
        lblFrame3VirHistoriqueNombreVirements.Name = "lblFrame3VirHistoriqueNombreVirements"
        lblFrame3VirHistoriqueNombreVirements.Size = New System.Drawing.Size(855, 26)
        lblFrame3VirHistoriqueNombreVirements.StyleController = lcFrame3VirHistorique
        lblFrame3VirHistoriqueNombreVirements.TabIndex = 7
        ' Like the date label, this keeps "N.C" until other code writes the number of transfers.
        lblFrame3VirHistoriqueNombreVirements.Text = "N.C"
        '
        'lcgFrame3VirHistorique
        '
        lcgFrame3VirHistorique.CustomizationFormText = "Root"
        ' The root group draws no border and has zero spacing, so its two items fill the full 1007
        ' by 57 area edge to edge.
        lcgFrame3VirHistorique.GroupBordersVisible = False
        ' The items stack vertically: the date item at y 0 (height 27) and the count item at y 27
        ' (height 30). Both span the full width of 1007, so each occupies its own row.
        lcgFrame3VirHistorique.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3VirHistoriqueNombreVirements, lciFrame3VirHistoriqueRemiseCreeeLe})
        lcgFrame3VirHistorique.Location = New System.Drawing.Point(0, 0)
        lcgFrame3VirHistorique.Name = "lcgFrame3VirHistorique"
        lcgFrame3VirHistorique.Size = New System.Drawing.Size(1007, 57)
        lcgFrame3VirHistorique.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3VirHistorique.Text = "lcgFrame3VirHistorique"
        lcgFrame3VirHistorique.TextVisible = False
        '
        'lciFrame3VirHistoriqueNombreVirements
        '
        lciFrame3VirHistoriqueNombreVirements.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirHistoriqueNombreVirements.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirHistoriqueNombreVirements.Control = lblFrame3VirHistoriqueNombreVirements
        lciFrame3VirHistoriqueNombreVirements.CustomizationFormText = "LayoutControlItem1"
        lciFrame3VirHistoriqueNombreVirements.Location = New System.Drawing.Point(0, 27)
        lciFrame3VirHistoriqueNombreVirements.MinSize = New System.Drawing.Size(471, 24)
        lciFrame3VirHistoriqueNombreVirements.Name = "lciFrame3VirHistoriqueNombreVirements"
        lciFrame3VirHistoriqueNombreVirements.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        lciFrame3VirHistoriqueNombreVirements.Size = New System.Drawing.Size(1007, 30)
        ' Custom size constraints make the MinSize above apply. Both items use a caption TextSize
        ' of 138 pixels, so the two labels start in the same column (x 147).
        lciFrame3VirHistoriqueNombreVirements.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirHistoriqueNombreVirements.Text = "Nombre de virement(s) :"
        lciFrame3VirHistoriqueNombreVirements.TextSize = New System.Drawing.Size(138, 13)
        '
        'lciFrame3VirHistoriqueRemiseCreeeLe
        '
        lciFrame3VirHistoriqueRemiseCreeeLe.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirHistoriqueRemiseCreeeLe.AppearanceItemCaption.Options.UseFont = True
        ' The date item is placed at the top of the group, above the count item, even though it is
        ' listed second in Items.
        lciFrame3VirHistoriqueRemiseCreeeLe.Control = lblFrame3VirHistoriqueRemiseCreeeLe
        lciFrame3VirHistoriqueRemiseCreeeLe.CustomizationFormText = "Remise créée le :"
        lciFrame3VirHistoriqueRemiseCreeeLe.Location = New System.Drawing.Point(0, 0)
        lciFrame3VirHistoriqueRemiseCreeeLe.MinSize = New System.Drawing.Size(77, 24)
        lciFrame3VirHistoriqueRemiseCreeeLe.Name = "lciFrame3VirHistoriqueRemiseCreeeLe"
        lciFrame3VirHistoriqueRemiseCreeeLe.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        lciFrame3VirHistoriqueRemiseCreeeLe.Size = New System.Drawing.Size(1007, 27)
        lciFrame3VirHistoriqueRemiseCreeeLe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirHistoriqueRemiseCreeeLe.Text = "Remise créée le :"
        lciFrame3VirHistoriqueRemiseCreeeLe.TextSize = New System.Drawing.Size(138, 13)
        'pcFrame3VirHistorique
        '-------------
        pcFrame3VirHistorique.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The grid is added before the layout control on purpose: WinForms docks controls from the
        ' back of the z-order, so the later-added layout control takes its top strip first and the
        ' grid then fills the remaining 245 pixels. Reversing the order would make the grid fill
        ' the whole panel under the header.
        pcFrame3VirHistorique.Controls.Add(gcFrame3VirHistorique)
        pcFrame3VirHistorique.Controls.Add(lcFrame3VirHistorique)
        pcFrame3VirHistorique.Dock = System.Windows.Forms.DockStyle.Fill
        pcFrame3VirHistorique.Location = New System.Drawing.Point(0, 0)
        pcFrame3VirHistorique.Name = "pcFrame3VirHistorique"
        pcFrame3VirHistorique.Size = New System.Drawing.Size(1007, 302)
        pcFrame3VirHistorique.TabIndex = 9
        ' The panel fills kpFrame3_26; this is the only place the new controls join the visible
        ' form.
        gfrmMainForm.kpFrame3_26.Controls.Add(pcFrame3VirHistorique)

        ' EndInit calls follow the same order as the BeginInit calls, so each control applies its
        ' batched settings once all related controls are fully configured.
        CType(gcFrame3VirHistorique, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame3VirHistorique, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcFrame3VirHistorique, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(False) on the layout control defers its layout pass to the
        ' ResumeLayout(True) calls on the panel and host that follow.
        lcFrame3VirHistorique.ResumeLayout(False)
        CType(lcgFrame3VirHistorique, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirHistoriqueNombreVirements, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirHistoriqueRemiseCreeeLe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcFrame3VirHistorique, System.ComponentModel.ISupportInitialize).EndInit()
        pcFrame3VirHistorique.ResumeLayout(True)
        ' Resuming the host last with True forces a layout pass now, so docking of the panel,
        ' header and grid is applied before the form is next painted.
        gfrmMainForm.kpFrame3_26.ResumeLayout(True)

    End Sub


#End Region

    
End Module
