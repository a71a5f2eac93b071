' Builds the mandate-detail part of a main-form page at run time: a layout control showing bold
' captions with three value labels and a bold "Historique du mandat" heading, above a read-only
' history grid with four columns, all inside a borderless panel that fills
' gfrmMainForm.kpFrame3_SDD9. The one method works in four fixed steps: it creates every object,
' opens initialization and suspends layout, sets properties and cross-references, then adds the
' panel to the page and closes initialization in the same order. Each call creates a fresh set of
' controls and adds another panel to the page.
Partial Module Details

    ''' <summary>
    ''' The order matters: every object is created before any property is set, because later steps
    ''' cross-reference them (Root, Items, Control, StyleController, MainView). Layout stays
    ''' suspended until the panel is on the page, so size and position are settled once at the end.
    ''' </summary>
    Public Sub CreerDetailSDD_GESTION_DES_MANDATS()

        '----- Construction des objets
        lblFrame3SDDGestionDesMandatsEtatMandat2 = New DevExpress.XtraEditors.LabelControl

        ' The layout control positions the four labels through the layout items created below, so
        ' the Location and Size values set on the labels are starting values that match the item
        ' grid.
        lcFrame3SDDGestionDesMandats = New DevExpress.XtraLayout.LayoutControl

        lblFrame3SDDGestionDesMandatsHistoMandat = New DevExpress.XtraEditors.LabelControl
        lblFrame3SDDGestionDesMandatsDerniereUtilisation = New DevExpress.XtraEditors.LabelControl
        lblFrame3SDDGestionDesMandatsEtatMandat1 = New DevExpress.XtraEditors.LabelControl

        ' The root group holds the top spacer, the titled detail group and the heading item. The
        ' detail group holds the three caption-and-value rows and a bottom spacer.
        lcgFrame3SDDGestionDesMandats = New DevExpress.XtraLayout.LayoutControlGroup
        esiFrame3SDDGestionDesMandats1 = New DevExpress.XtraLayout.EmptySpaceItem
        lcgFrame3SDDGestionDesMandatsDetail = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3SDDGestionDesMandatsEtatMandat1 = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SDDGestionDesMandatsEtatMandat2 = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SDDGestionDesMandatsDerniereUtilisation = New DevExpress.XtraLayout.LayoutControlItem
        esiFrame3SDDGestionDesMandats = New DevExpress.XtraLayout.EmptySpaceItem
        lciFrame3SDDGestionDesMandats = New DevExpress.XtraLayout.LayoutControlItem

        ' The panel is the only control added to the page. It holds both the layout control and
        ' the grid, so the two move and resize together.
        pcFrame3SDDGestionDesMandatsDetail = New DevExpress.XtraEditors.PanelControl
        gcFrame3SDDGestionDesMandats = New DevExpress.XtraGrid.GridControl
        gvFrame3SDDGestionDesMandats = New DevExpress.XtraGrid.Views.Grid.GridView
        colSDDGestionDesMandatsFrame3GrilleDateAction = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDGestionDesMandatsFrame3GrilleProfil = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDGestionDesMandatsFrame3GrilleAction = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDGestionDesMandatsFrame3GrilleConversion = New DevExpress.XtraGrid.Columns.GridColumn

        ' BeginInit and SuspendLayout let Root, Items and Control be assigned in any order without
        ' a layout pass after each one. The matching EndInit calls at the end apply everything at
        ' once.
        CType(lcFrame3SDDGestionDesMandats, System.ComponentModel.ISupportInitialize).BeginInit()
        lcFrame3SDDGestionDesMandats.SuspendLayout()
        CType(lcgFrame3SDDGestionDesMandats, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SDDGestionDesMandats1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3SDDGestionDesMandatsDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDDGestionDesMandatsEtatMandat1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDDGestionDesMandatsEtatMandat2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDDGestionDesMandatsDerniereUtilisation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SDDGestionDesMandats, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDDGestionDesMandats, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcFrame3SDDGestionDesMandatsDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        pcFrame3SDDGestionDesMandatsDetail.SuspendLayout()
        CType(gcFrame3SDDGestionDesMandats, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame3SDDGestionDesMandats, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The host page is suspended too, because the panel is added to it near the end. Its final
        ' ResumeLayout(True) then runs one layout pass for the whole tree.
        gfrmMainForm.kpFrame3_SDD9.SuspendLayout()

        '----- Paramétrage des objets
        'lblFrame3SDDGestionDesMandatsEtatMandat2
        '
        lblFrame3SDDGestionDesMandatsEtatMandat2.Location = New System.Drawing.Point(145, 53)
        ' The x of 145 matches the other two value labels. The three rows share a 127-wide caption
        ' column, so their values start in line. The y steps by the 24-pixel row height: 29, 53,
        ' 77.
        lblFrame3SDDGestionDesMandatsEtatMandat2.Name = "lblFrame3SDDGestionDesMandatsEtatMandat2"
        ' Height 20 is the 24-pixel item height minus 2 pixels of item padding at the top and
        ' bottom.
        lblFrame3SDDGestionDesMandatsEtatMandat2.Size = New System.Drawing.Size(727, 20)
        ' StyleController makes the label take its appearance settings from the layout control
        ' rather than standing alone.
        lblFrame3SDDGestionDesMandatsEtatMandat2.StyleController = lcFrame3SDDGestionDesMandats
        lblFrame3SDDGestionDesMandatsEtatMandat2.TabIndex = 6
        '
        'lcFrame3SDDGestionDesMandats
        '
        lcFrame3SDDGestionDesMandats.AllowCustomizationMenu = False
        ' Anchored left, top and right: the layout control widens with the panel but keeps its
        ' height of 134. The grid below it takes any extra height.
        lcFrame3SDDGestionDesMandats.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        ' A control added here is placed only once a layout item points at it through its Control
        ' property. Each of these four labels has such an item further down.
        lcFrame3SDDGestionDesMandats.Controls.Add(lblFrame3SDDGestionDesMandatsHistoMandat)
        lcFrame3SDDGestionDesMandats.Controls.Add(lblFrame3SDDGestionDesMandatsEtatMandat2)
        lcFrame3SDDGestionDesMandats.Controls.Add(lblFrame3SDDGestionDesMandatsDerniereUtilisation)
        lcFrame3SDDGestionDesMandats.Controls.Add(lblFrame3SDDGestionDesMandatsEtatMandat1)
        lcFrame3SDDGestionDesMandats.Location = New System.Drawing.Point(0, 0)
        lcFrame3SDDGestionDesMandats.Name = "lcFrame3SDDGestionDesMandats"
        ' Setting Root ties the group tree below to this control. Its 886x134 size equals the root
        ' group's size.
        lcFrame3SDDGestionDesMandats.Root = lcgFrame3SDDGestionDesMandats
        lcFrame3SDDGestionDesMandats.Size = New System.Drawing.Size(886, 134)
        lcFrame3SDDGestionDesMandats.TabIndex = 2
        lcFrame3SDDGestionDesMandats.Text = "LayoutControl1"
        '
        'lblFrame3SDDGestionDesMandatsHistoMandat
        '
        lblFrame3SDDGestionDesMandatsHistoMandat.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lblFrame3SDDGestionDesMandatsHistoMandat.Appearance.Options.UseFont = True
        ' (2,119) is the heading item's origin (0,117) plus 2 pixels of item padding. Likewise the
        ' 13-pixel height is the item's 17 minus 4.
        lblFrame3SDDGestionDesMandatsHistoMandat.Location = New System.Drawing.Point(2, 119)
        lblFrame3SDDGestionDesMandatsHistoMandat.Name = "lblFrame3SDDGestionDesMandatsHistoMandat"
        lblFrame3SDDGestionDesMandatsHistoMandat.Size = New System.Drawing.Size(122, 13)
        lblFrame3SDDGestionDesMandatsHistoMandat.StyleController = lcFrame3SDDGestionDesMandats
        lblFrame3SDDGestionDesMandatsHistoMandat.TabIndex = 9
        lblFrame3SDDGestionDesMandatsHistoMandat.Text = "Historique du mandat"
        '
        'lblFrame3SDDGestionDesMandatsDerniereUtilisation
        '
        lblFrame3SDDGestionDesMandatsDerniereUtilisation.Location = New System.Drawing.Point(145, 77)
        lblFrame3SDDGestionDesMandatsDerniereUtilisation.Name = "lblFrame3SDDGestionDesMandatsDerniereUtilisation"
        lblFrame3SDDGestionDesMandatsDerniereUtilisation.Size = New System.Drawing.Size(727, 20)
        lblFrame3SDDGestionDesMandatsDerniereUtilisation.StyleController = lcFrame3SDDGestionDesMandats
        lblFrame3SDDGestionDesMandatsDerniereUtilisation.TabIndex = 5
        '
        'lblFrame3SDDGestionDesMandatsEtatMandat1
        '
        lblFrame3SDDGestionDesMandatsEtatMandat1.Location = New System.Drawing.Point(145, 29)
        lblFrame3SDDGestionDesMandatsEtatMandat1.Name = "lblFrame3SDDGestionDesMandatsEtatMandat1"
        lblFrame3SDDGestionDesMandatsEtatMandat1.Size = New System.Drawing.Size(727, 20)
        lblFrame3SDDGestionDesMandatsEtatMandat1.StyleController = lcFrame3SDDGestionDesMandats
        lblFrame3SDDGestionDesMandatsEtatMandat1.TabIndex = 4
        '
        'lcgFrame3SDDGestionDesMandats
        '
        lcgFrame3SDDGestionDesMandats.CustomizationFormText = "lcgFrame3SDDGestionDesMandats"
        ' With borders hidden and Spacing at zero, the root group only stacks its children and
        ' draws nothing. The heights add up to the full 134: spacer 3, detail group 114, heading
        ' 17.
        lcgFrame3SDDGestionDesMandats.GroupBordersVisible = False
        lcgFrame3SDDGestionDesMandats.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiFrame3SDDGestionDesMandats1, lcgFrame3SDDGestionDesMandatsDetail, lciFrame3SDDGestionDesMandats})
        lcgFrame3SDDGestionDesMandats.Location = New System.Drawing.Point(0, 0)
        lcgFrame3SDDGestionDesMandats.Name = "lcgFrame3SDDGestionDesMandats"
        lcgFrame3SDDGestionDesMandats.Size = New System.Drawing.Size(886, 134)
        lcgFrame3SDDGestionDesMandats.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3SDDGestionDesMandats.Text = "lcgFrame3SDDGestionDesMandats"
        lcgFrame3SDDGestionDesMandats.TextVisible = False
        '
        'esiFrame3SDDGestionDesMandats1
        '
        esiFrame3SDDGestionDesMandats1.CustomizationFormText = "esiFrame3SDDGestionDesMandats1"
        esiFrame3SDDGestionDesMandats1.Location = New System.Drawing.Point(0, 0)
        ' A MaxSize width of 0 means no width limit, so the spacer stretches sideways while
        ' staying exactly 3 pixels tall. SizeConstraintsType must be Custom, or MinSize and
        ' MaxSize are not applied.
        esiFrame3SDDGestionDesMandats1.MaxSize = New System.Drawing.Size(0, 3)
        esiFrame3SDDGestionDesMandats1.MinSize = New System.Drawing.Size(3, 3)
        esiFrame3SDDGestionDesMandats1.Name = "esiFrame3SDDGestionDesMandats1"
        esiFrame3SDDGestionDesMandats1.Size = New System.Drawing.Size(886, 3)
        esiFrame3SDDGestionDesMandats1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3SDDGestionDesMandats1.Text = "esiFrame3SDDGestionDesMandats1"
        esiFrame3SDDGestionDesMandats1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgFrame3SDDGestionDesMandatsDetail
        '
        lcgFrame3SDDGestionDesMandatsDetail.CustomizationFormText = "Détail de la banque sélectionnée"
        ' The four items stack at y 0, 24, 48 and 72. The last one, a 14-pixel spacer, ends at 86,
        ' and the rest of the 114-pixel group goes to its caption and padding.
        lcgFrame3SDDGestionDesMandatsDetail.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3SDDGestionDesMandatsEtatMandat1, lciFrame3SDDGestionDesMandatsEtatMandat2, lciFrame3SDDGestionDesMandatsDerniereUtilisation, esiFrame3SDDGestionDesMandats})
        lcgFrame3SDDGestionDesMandatsDetail.Location = New System.Drawing.Point(0, 3)
        lcgFrame3SDDGestionDesMandatsDetail.Name = "lcgFrame3SDDGestionDesMandatsDetail"
        ' The padding of 9 left and right and 1 top and bottom sits between the group frame and
        ' its rows. Changing it shifts every value label, including their coded starting
        ' Locations.
        lcgFrame3SDDGestionDesMandatsDetail.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcgFrame3SDDGestionDesMandatsDetail.Size = New System.Drawing.Size(886, 114)
        lcgFrame3SDDGestionDesMandatsDetail.Text = "Détail du mandat sélectionné"
        '
        'lciFrame3SDDGestionDesMandatsEtatMandat1
        '
        lciFrame3SDDGestionDesMandatsEtatMandat1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDDGestionDesMandatsEtatMandat1.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDDGestionDesMandatsEtatMandat1.Control = lblFrame3SDDGestionDesMandatsEtatMandat1
        lciFrame3SDDGestionDesMandatsEtatMandat1.CustomizationFormText = "Etat mandat :"
        lciFrame3SDDGestionDesMandatsEtatMandat1.Location = New System.Drawing.Point(0, 0)
        ' MaxSize (0,24) leaves the width free but holds the row at 24 pixels. It takes effect
        ' only because SizeConstraintsType is Custom.
        lciFrame3SDDGestionDesMandatsEtatMandat1.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDDGestionDesMandatsEtatMandat1.MinSize = New System.Drawing.Size(11, 24)
        lciFrame3SDDGestionDesMandatsEtatMandat1.Name = "lciFrame3SDDGestionDesMandatsEtatMandat1"
        lciFrame3SDDGestionDesMandatsEtatMandat1.Size = New System.Drawing.Size(862, 24)
        lciFrame3SDDGestionDesMandatsEtatMandat1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDDGestionDesMandatsEtatMandat1.Text = "Etat du mandat :"
        ' All three rows use a 127-wide caption area. Keep them equal, or the value labels stop
        ' lining up at x 145.
        lciFrame3SDDGestionDesMandatsEtatMandat1.TextSize = New System.Drawing.Size(127, 13)
        '
        'lciFrame3SDDGestionDesMandatsEtatMandat2
        '
        lciFrame3SDDGestionDesMandatsEtatMandat2.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDDGestionDesMandatsEtatMandat2.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDDGestionDesMandatsEtatMandat2.Control = lblFrame3SDDGestionDesMandatsEtatMandat2
        ' CustomizationFormText only labels the item in the customization form. What appears on
        ' screen is the single-space Text below.
        lciFrame3SDDGestionDesMandatsEtatMandat2.CustomizationFormText = "Code BIC"
        lciFrame3SDDGestionDesMandatsEtatMandat2.Location = New System.Drawing.Point(0, 24)
        lciFrame3SDDGestionDesMandatsEtatMandat2.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDDGestionDesMandatsEtatMandat2.MinSize = New System.Drawing.Size(1, 24)
        lciFrame3SDDGestionDesMandatsEtatMandat2.Name = "lciFrame3SDDGestionDesMandatsEtatMandat2"
        lciFrame3SDDGestionDesMandatsEtatMandat2.Size = New System.Drawing.Size(862, 24)
        lciFrame3SDDGestionDesMandatsEtatMandat2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' The single-space caption keeps the bold 127-wide caption column reserved. The second
        ' value label therefore sits directly under the first, like a continuation line.
        lciFrame3SDDGestionDesMandatsEtatMandat2.Text = " "
        lciFrame3SDDGestionDesMandatsEtatMandat2.TextSize = New System.Drawing.Size(127, 13)
        '
        'lciFrame3SDDGestionDesMandatsDerniereUtilisation
        '
        lciFrame3SDDGestionDesMandatsDerniereUtilisation.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDDGestionDesMandatsDerniereUtilisation.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDDGestionDesMandatsDerniereUtilisation.Control = lblFrame3SDDGestionDesMandatsDerniereUtilisation
        lciFrame3SDDGestionDesMandatsDerniereUtilisation.CustomizationFormText = "Dernière utilisation le :"
        lciFrame3SDDGestionDesMandatsDerniereUtilisation.Location = New System.Drawing.Point(0, 48)
        lciFrame3SDDGestionDesMandatsDerniereUtilisation.MaxSize = New System.Drawing.Size(0, 24)
        ' A minimum width of 275 keeps the full caption and some of the value visible when the
        ' panel narrows.
        lciFrame3SDDGestionDesMandatsDerniereUtilisation.MinSize = New System.Drawing.Size(275, 24)
        lciFrame3SDDGestionDesMandatsDerniereUtilisation.Name = "lciFrame3SDDGestionDesMandatsDerniereUtilisation"
        lciFrame3SDDGestionDesMandatsDerniereUtilisation.Size = New System.Drawing.Size(862, 24)
        lciFrame3SDDGestionDesMandatsDerniereUtilisation.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDDGestionDesMandatsDerniereUtilisation.Text = "Dernière utilisation le :"
        lciFrame3SDDGestionDesMandatsDerniereUtilisation.TextSize = New System.Drawing.Size(127, 13)
        '
        'esiFrame3SDDGestionDesMandats
        '
        esiFrame3SDDGestionDesMandats.CustomizationFormText = "esiFrame3SDDGestionDesMandats"
        esiFrame3SDDGestionDesMandats.Location = New System.Drawing.Point(0, 72)
        esiFrame3SDDGestionDesMandats.Name = "esiFrame3SDDGestionDesMandats"
        ' With no size constraints set, this spacer can take up vertical slack inside the detail
        ' group below the three fixed 24-pixel rows.
        esiFrame3SDDGestionDesMandats.Size = New System.Drawing.Size(862, 14)
        esiFrame3SDDGestionDesMandats.Text = "esiFrame3SDDGestionDesMandats"
        esiFrame3SDDGestionDesMandats.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame3SDDGestionDesMandats
        '
        lciFrame3SDDGestionDesMandats.Control = lblFrame3SDDGestionDesMandatsHistoMandat
        lciFrame3SDDGestionDesMandats.CustomizationFormText = "lciFrame3SDDGestionDesMandats"
        lciFrame3SDDGestionDesMandats.Location = New System.Drawing.Point(0, 117)
        lciFrame3SDDGestionDesMandats.Name = "lciFrame3SDDGestionDesMandats"
        lciFrame3SDDGestionDesMandats.Size = New System.Drawing.Size(886, 17)
        lciFrame3SDDGestionDesMandats.Text = "lciFrame3SDDGestionDesMandats"
        lciFrame3SDDGestionDesMandats.TextSize = New System.Drawing.Size(0, 0)
        lciFrame3SDDGestionDesMandats.TextToControlDistance = 0
        lciFrame3SDDGestionDesMandats.TextVisible = False
        '
        'pcFrame3SDDGestionDesMandatsDetail
        '
        pcFrame3SDDGestionDesMandatsDetail.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        pcFrame3SDDGestionDesMandatsDetail.Controls.Add(gcFrame3SDDGestionDesMandats)
        pcFrame3SDDGestionDesMandatsDetail.Controls.Add(lcFrame3SDDGestionDesMandats)
        pcFrame3SDDGestionDesMandatsDetail.Dock = System.Windows.Forms.DockStyle.Fill
        pcFrame3SDDGestionDesMandatsDetail.Location = New System.Drawing.Point(0, 0)
        pcFrame3SDDGestionDesMandatsDetail.Name = "pcFrame3SDDGestionDesMandatsDetail"
        pcFrame3SDDGestionDesMandatsDetail.Size = New System.Drawing.Size(886, 296)
        pcFrame3SDDGestionDesMandatsDetail.TabIndex = 7
        '
        'gcFrame3SDDGestionDesMandats
        '
        gcFrame3SDDGestionDesMandats.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right Or System.Windows.Forms.AnchorStyles.Bottom
        gcFrame3SDDGestionDesMandats.Location = New System.Drawing.Point(2, 137)
        ' MainView, ViewCollection and the view's GridControl property all link this grid and its
        ' single GridView to each other.
        gcFrame3SDDGestionDesMandats.MainView = gvFrame3SDDGestionDesMandats
        gcFrame3SDDGestionDesMandats.Margin = New System.Windows.Forms.Padding(0)
        gcFrame3SDDGestionDesMandats.Name = "gcFrame3SDDGestionDesMandats"
        gcFrame3SDDGestionDesMandats.Size = New System.Drawing.Size(884, 159)
        gcFrame3SDDGestionDesMandats.TabIndex = 8
        gcFrame3SDDGestionDesMandats.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame3SDDGestionDesMandats})
        '
        'gvFrame3SDDGestionDesMandats
        '
        gvFrame3SDDGestionDesMandats.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        gvFrame3SDDGestionDesMandats.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colSDDGestionDesMandatsFrame3GrilleDateAction, colSDDGestionDesMandatsFrame3GrilleProfil, colSDDGestionDesMandatsFrame3GrilleAction, colSDDGestionDesMandatsFrame3GrilleConversion})
        ' CellFocus draws the focus frame around one cell. With focused-cell appearance off, that
        ' cell gets no separate highlight.
        gvFrame3SDDGestionDesMandats.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        gvFrame3SDDGestionDesMandats.GridControl = gcFrame3SDDGestionDesMandats
        gvFrame3SDDGestionDesMandats.Name = "gvFrame3SDDGestionDesMandats"
        gvFrame3SDDGestionDesMandats.NewItemRowText = "Aucun élément n'est sélectionné"
        gvFrame3SDDGestionDesMandats.OptionsBehavior.AllowIncrementalSearch = True
        ' The view is read-only (Editable False, and AllowEdit False on each column), while
        ' multi-select and incremental search still allow picking rows and finding text.
        gvFrame3SDDGestionDesMandats.OptionsBehavior.Editable = False
        gvFrame3SDDGestionDesMandats.OptionsCustomization.AllowFilter = False
        ' LayoutVersion is compared when a saved grid layout is restored, so raise it whenever the
        ' column set changes.
        gvFrame3SDDGestionDesMandats.OptionsLayout.LayoutVersion = "1"
        gvFrame3SDDGestionDesMandats.OptionsSelection.EnableAppearanceFocusedCell = False
        gvFrame3SDDGestionDesMandats.OptionsSelection.MultiSelect = True
        ' With filtering off and the filter and group panels hidden, users cannot filter or group
        ' the history.
        gvFrame3SDDGestionDesMandats.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        gvFrame3SDDGestionDesMandats.OptionsView.ShowGroupPanel = False
        gvFrame3SDDGestionDesMandats.OptionsView.ShowIndicator = False
        gvFrame3SDDGestionDesMandats.PaintStyleName = "Skin"
        gvFrame3SDDGestionDesMandats.ViewCaption = "Portefeuille"
        '
        'colSDDGestionDesMandatsFrame3GrilleDateAction
        '
        colSDDGestionDesMandatsFrame3GrilleDateAction.Caption = "Date"
        ' The date and time show with two-digit day, month and year and a 24-hour clock to the
        ' second.
        colSDDGestionDesMandatsFrame3GrilleDateAction.DisplayFormat.FormatString = "dd/MM/yy HH:mm:ss"
        colSDDGestionDesMandatsFrame3GrilleDateAction.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colSDDGestionDesMandatsFrame3GrilleDateAction.FieldName = "DATE_ENTREE"
        ' MaxWidth equal to Width keeps this column from growing. The column widths 121 + 164 +
        ' 446 + 153 add up to the grid's 884, and only Action has no MaxWidth, so it takes any
        ' extra width.
        colSDDGestionDesMandatsFrame3GrilleDateAction.MaxWidth = 121
        colSDDGestionDesMandatsFrame3GrilleDateAction.Name = "colSDDGestionDesMandatsFrame3GrilleDateAction"
        colSDDGestionDesMandatsFrame3GrilleDateAction.OptionsColumn.AllowEdit = False
        colSDDGestionDesMandatsFrame3GrilleDateAction.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colSDDGestionDesMandatsFrame3GrilleDateAction.Visible = True
        colSDDGestionDesMandatsFrame3GrilleDateAction.VisibleIndex = 0
        colSDDGestionDesMandatsFrame3GrilleDateAction.Width = 121
        '
        'colSDDGestionDesMandatsFrame3GrilleProfil
        '
        colSDDGestionDesMandatsFrame3GrilleProfil.Caption = "Profil"
        ' FieldName PROFIL_SE picks the source field that fills this column.
        colSDDGestionDesMandatsFrame3GrilleProfil.FieldName = "PROFIL_SE"
        colSDDGestionDesMandatsFrame3GrilleProfil.MaxWidth = 164
        colSDDGestionDesMandatsFrame3GrilleProfil.Name = "colSDDGestionDesMandatsFrame3GrilleProfil"
        colSDDGestionDesMandatsFrame3GrilleProfil.OptionsColumn.AllowEdit = False
        colSDDGestionDesMandatsFrame3GrilleProfil.Visible = True
        colSDDGestionDesMandatsFrame3GrilleProfil.VisibleIndex = 1
        colSDDGestionDesMandatsFrame3GrilleProfil.Width = 164
        '
        'colSDDGestionDesMandatsFrame3GrilleAction
        '
        colSDDGestionDesMandatsFrame3GrilleAction.Caption = "Action"
        ' Action is the only column with no MaxWidth, so a wider grid widens the LIBELLE text
        ' column alone.
        colSDDGestionDesMandatsFrame3GrilleAction.FieldName = "LIBELLE"
        colSDDGestionDesMandatsFrame3GrilleAction.Name = "colSDDGestionDesMandatsFrame3GrilleAction"
        colSDDGestionDesMandatsFrame3GrilleAction.OptionsColumn.AllowEdit = False
        colSDDGestionDesMandatsFrame3GrilleAction.Visible = True
        colSDDGestionDesMandatsFrame3GrilleAction.VisibleIndex = 2
        colSDDGestionDesMandatsFrame3GrilleAction.Width = 446
        '
        'colSDDGestionDesMandatsFrame3GrilleConversion
        '
        colSDDGestionDesMandatsFrame3GrilleConversion.Caption = "Type d'intervention"
        ' The column's caption, "Type d'intervention", differs from its field name, CONVERSION.
        colSDDGestionDesMandatsFrame3GrilleConversion.FieldName = "CONVERSION"
        colSDDGestionDesMandatsFrame3GrilleConversion.MaxWidth = 153
        colSDDGestionDesMandatsFrame3GrilleConversion.Name = "colSDDGestionDesMandatsFrame3GrilleConversion"
        colSDDGestionDesMandatsFrame3GrilleConversion.OptionsColumn.AllowEdit = False
        colSDDGestionDesMandatsFrame3GrilleConversion.Visible = True
        colSDDGestionDesMandatsFrame3GrilleConversion.VisibleIndex = 3
        colSDDGestionDesMandatsFrame3GrilleConversion.Width = 153
        '
        'Ajout dans la collection des pages
        '
        gfrmMainForm.kpFrame3_SDD9.Controls.Add(pcFrame3SDDGestionDesMandatsDetail)


        ' The EndInit calls close initialization in the order it was opened. The inner containers
        ' resume with ResumeLayout(False) so no layout runs early, and only the page's
        ' ResumeLayout(True) triggers the final pass.
        CType(lcFrame3SDDGestionDesMandats, System.ComponentModel.ISupportInitialize).EndInit()
        lcFrame3SDDGestionDesMandats.ResumeLayout(False)
        CType(lcgFrame3SDDGestionDesMandats, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SDDGestionDesMandats1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3SDDGestionDesMandatsDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDDGestionDesMandatsEtatMandat1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDDGestionDesMandatsEtatMandat2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDDGestionDesMandatsDerniereUtilisation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SDDGestionDesMandats, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDDGestionDesMandats, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcFrame3SDDGestionDesMandatsDetail, System.ComponentModel.ISupportInitialize).EndInit()
        pcFrame3SDDGestionDesMandatsDetail.ResumeLayout(False)
        CType(gcFrame3SDDGestionDesMandats, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame3SDDGestionDesMandats, System.ComponentModel.ISupportInitialize).EndInit()
        gfrmMainForm.kpFrame3_SDD9.ResumeLayout(True)

    End Sub

End Module
