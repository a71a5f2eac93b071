' Builds the detail panel for the selected mandate and docks it into the main form's kpFrame3_B2B9
' container. The panel has two stacked parts: at the top, a DevExpress layout control with three
' bold-captioned value labels and a "Historique du mandat" heading; below it, a read-only grid
' whose four columns are bound to DATE_ENTREE, PROFIL_SE, LIBELLE and CONVERSION. Every control is
' assigned to a module-level field so that other code can fill the labels and the grid's data
' source later. gfrmMainForm must already exist before this runs. Each call creates fresh
' instances and adds another panel, and nothing here removes earlier ones.
Partial Module Details

    Public Sub CreerDetailSDD_B2B_GESTION_DES_MANDATS()
        ' New instances replace whatever these module fields held before, so any handlers or data
        ' bound to the previous controls are not carried over.
        lblFrame3SDD_B2BGestionDesMandatsEtatMandat2 = New DevExpress.XtraEditors.LabelControl
        lcFrame3SDD_B2BGestionDesMandats = New DevExpress.XtraLayout.LayoutControl
        lblFrame3SDD_B2BGestionDesMandatsHistoMandat = New DevExpress.XtraEditors.LabelControl
        lblFrame3SDD_B2BGestionDesMandatsDerniereUtilisation = New DevExpress.XtraEditors.LabelControl
        lblFrame3SDD_B2BGestionDesMandatsEtatMandat1 = New DevExpress.XtraEditors.LabelControl
        lcgFrame3SDD_B2BGestionDesMandats = New DevExpress.XtraLayout.LayoutControlGroup
        esiFrame3SDD_B2BGestionDesMandats1 = New DevExpress.XtraLayout.EmptySpaceItem
        lcgFrame3SDD_B2BGestionDesMandatsDetail = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3SDD_B2BGestionDesMandatsEtatMandat1 = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SDD_B2BGestionDesMandatsEtatMandat2 = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SDD_B2BGestionDesMandatsDerniereUtilisation = New DevExpress.XtraLayout.LayoutControlItem
        esiFrame3SDD_B2BGestionDesMandats = New DevExpress.XtraLayout.EmptySpaceItem
        lciFrame3SDD_B2BGestionDesMandats = New DevExpress.XtraLayout.LayoutControlItem
        ' The panel is the single container that is added to the host at the end; the layout
        ' control and the grid are its only two children.
        pcFrame3SDD_B2BGestionDesMandatsDetail = New DevExpress.XtraEditors.PanelControl
        gcFrame3SDD_B2BGestionDesMandats = New DevExpress.XtraGrid.GridControl
        gvFrame3SDD_B2BGestionDesMandats = New DevExpress.XtraGrid.Views.Grid.GridView
        colSDD_B2BGestionDesMandatsFrame3GrilleDateAction = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BGestionDesMandatsFrame3GrilleProfil = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BGestionDesMandatsFrame3GrilleAction = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BGestionDesMandatsFrame3GrilleConversion = New DevExpress.XtraGrid.Columns.GridColumn
        ' Initialisation and layout are suspended on every component before any property is set.
        ' This stops the layout control and grid from recalculating after each assignment; the
        ' matching EndInit and ResumeLayout calls at the end of the method must stay paired with
        ' these.
        CType(lcFrame3SDD_B2BGestionDesMandats, System.ComponentModel.ISupportInitialize).BeginInit()
        lcFrame3SDD_B2BGestionDesMandats.SuspendLayout()
        CType(lcgFrame3SDD_B2BGestionDesMandats, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SDD_B2BGestionDesMandats1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3SDD_B2BGestionDesMandatsDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDD_B2BGestionDesMandatsEtatMandat1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDD_B2BGestionDesMandatsEtatMandat2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDD_B2BGestionDesMandatsDerniereUtilisation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SDD_B2BGestionDesMandats, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDD_B2BGestionDesMandats, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcFrame3SDD_B2BGestionDesMandatsDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        pcFrame3SDD_B2BGestionDesMandatsDetail.SuspendLayout()
        CType(gcFrame3SDD_B2BGestionDesMandats, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame3SDD_B2BGestionDesMandats, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The host container is also suspended, so adding the panel near the end does not trigger
        ' a layout pass before everything is configured.
        gfrmMainForm.kpFrame3_B2B9.SuspendLayout()
        'lblFrame3SDD_B2BGestionDesMandatsEtatMandat2
        lblFrame3SDD_B2BGestionDesMandatsEtatMandat2.Location = New System.Drawing.Point(145, 53)
        lblFrame3SDD_B2BGestionDesMandatsEtatMandat2.Name = "lblFrame3SDD_B2BGestionDesMandatsEtatMandat2"
        lblFrame3SDD_B2BGestionDesMandatsEtatMandat2.Size = New System.Drawing.Size(727, 20)
        ' With StyleController pointing at the layout control, the label takes its appearance from
        ' the layout control and not from its own defaults.
        lblFrame3SDD_B2BGestionDesMandatsEtatMandat2.StyleController = lcFrame3SDD_B2BGestionDesMandats
        lblFrame3SDD_B2BGestionDesMandatsEtatMandat2.TabIndex = 6
        'lcFrame3SDD_B2BGestionDesMandats
        lcFrame3SDD_B2BGestionDesMandats.AllowCustomizationMenu = False
        ' The anchor omits Bottom, so the layout control widens with the panel but keeps its
        ' 134-pixel height; all extra height goes to the grid below it.
        lcFrame3SDD_B2BGestionDesMandats.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ' Controls must belong to the layout control before layout items can host them through
        ' their Control property further down.
        lcFrame3SDD_B2BGestionDesMandats.Controls.Add(lblFrame3SDD_B2BGestionDesMandatsHistoMandat)
        lcFrame3SDD_B2BGestionDesMandats.Controls.Add(lblFrame3SDD_B2BGestionDesMandatsEtatMandat2)
        lcFrame3SDD_B2BGestionDesMandats.Controls.Add(lblFrame3SDD_B2BGestionDesMandatsDerniereUtilisation)
        lcFrame3SDD_B2BGestionDesMandats.Controls.Add(lblFrame3SDD_B2BGestionDesMandatsEtatMandat1)
        lcFrame3SDD_B2BGestionDesMandats.Location = New System.Drawing.Point(0, 0)
        lcFrame3SDD_B2BGestionDesMandats.Name = "lcFrame3SDD_B2BGestionDesMandats"
        ' The root group is the top of the item tree. Its three children, stacked vertically, are
        ' a 3-pixel spacer, the detail group and the history heading, and their heights add up to
        ' the control's 134 (3 + 114 + 17).
        lcFrame3SDD_B2BGestionDesMandats.Root = lcgFrame3SDD_B2BGestionDesMandats
        lcFrame3SDD_B2BGestionDesMandats.Size = New System.Drawing.Size(886, 134)
        lcFrame3SDD_B2BGestionDesMandats.TabIndex = 2
        lcFrame3SDD_B2BGestionDesMandats.Text = "LayoutControl1"
        'lblFrame3SDD_B2BGestionDesMandatsHistoMandat
        lblFrame3SDD_B2BGestionDesMandatsHistoMandat.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lblFrame3SDD_B2BGestionDesMandatsHistoMandat.Appearance.Options.UseFont = True
        lblFrame3SDD_B2BGestionDesMandatsHistoMandat.Location = New System.Drawing.Point(2, 119)
        lblFrame3SDD_B2BGestionDesMandatsHistoMandat.Name = "lblFrame3SDD_B2BGestionDesMandatsHistoMandat"
        lblFrame3SDD_B2BGestionDesMandatsHistoMandat.Size = New System.Drawing.Size(122, 13)
        lblFrame3SDD_B2BGestionDesMandatsHistoMandat.StyleController = lcFrame3SDD_B2BGestionDesMandats
        lblFrame3SDD_B2BGestionDesMandatsHistoMandat.TabIndex = 9
        lblFrame3SDD_B2BGestionDesMandatsHistoMandat.Text = "Historique du mandat"
        'lblFrame3SDD_B2BGestionDesMandatsDerniereUtilisation
        lblFrame3SDD_B2BGestionDesMandatsDerniereUtilisation.Location = New System.Drawing.Point(145, 77)
        lblFrame3SDD_B2BGestionDesMandatsDerniereUtilisation.Name = "lblFrame3SDD_B2BGestionDesMandatsDerniereUtilisation"
        lblFrame3SDD_B2BGestionDesMandatsDerniereUtilisation.Size = New System.Drawing.Size(727, 20)
        lblFrame3SDD_B2BGestionDesMandatsDerniereUtilisation.StyleController = lcFrame3SDD_B2BGestionDesMandats
        lblFrame3SDD_B2BGestionDesMandatsDerniereUtilisation.TabIndex = 5
        'lblFrame3SDD_B2BGestionDesMandatsEtatMandat1
        lblFrame3SDD_B2BGestionDesMandatsEtatMandat1.Location = New System.Drawing.Point(145, 29)
        lblFrame3SDD_B2BGestionDesMandatsEtatMandat1.Name = "lblFrame3SDD_B2BGestionDesMandatsEtatMandat1"
        lblFrame3SDD_B2BGestionDesMandatsEtatMandat1.Size = New System.Drawing.Size(727, 20)
        lblFrame3SDD_B2BGestionDesMandatsEtatMandat1.StyleController = lcFrame3SDD_B2BGestionDesMandats
        lblFrame3SDD_B2BGestionDesMandatsEtatMandat1.TabIndex = 4
        'lcgFrame3SDD_B2BGestionDesMandats
        lcgFrame3SDD_B2BGestionDesMandats.CustomizationFormText = "lcgFrame3SDD_B2BGestionDesMandats"
        ' The root group has no border, caption or spacing, so only the inner detail group draws a
        ' visible frame.
        lcgFrame3SDD_B2BGestionDesMandats.GroupBordersVisible = False
        ' The order of the items matters less than their Location values, which set the vertical
        ' stack: 0, 3 and 117.
        lcgFrame3SDD_B2BGestionDesMandats.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiFrame3SDD_B2BGestionDesMandats1, lcgFrame3SDD_B2BGestionDesMandatsDetail, lciFrame3SDD_B2BGestionDesMandats})
        lcgFrame3SDD_B2BGestionDesMandats.Location = New System.Drawing.Point(0, 0)
        lcgFrame3SDD_B2BGestionDesMandats.Name = "lcgFrame3SDD_B2BGestionDesMandats"
        lcgFrame3SDD_B2BGestionDesMandats.Size = New System.Drawing.Size(886, 134)
        lcgFrame3SDD_B2BGestionDesMandats.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3SDD_B2BGestionDesMandats.Text = "lcgFrame3SDD_B2BGestionDesMandats"
        lcgFrame3SDD_B2BGestionDesMandats.TextVisible = False
        'esiFrame3SDD_B2BGestionDesMandats1
        esiFrame3SDD_B2BGestionDesMandats1.CustomizationFormText = "esiFrame3SDD_B2BGestionDesMandats1"
        esiFrame3SDD_B2BGestionDesMandats1.Location = New System.Drawing.Point(0, 0)
        ' MaxSize and MinSize both have a height of 3, so with Custom constraints the spacer's
        ' height is fixed at 3 pixels. A max width of 0 leaves the width unconstrained, so the
        ' spacer spans the full 886 pixels.
        esiFrame3SDD_B2BGestionDesMandats1.MaxSize = New System.Drawing.Size(0, 3)
        esiFrame3SDD_B2BGestionDesMandats1.MinSize = New System.Drawing.Size(3, 3)
        esiFrame3SDD_B2BGestionDesMandats1.Name = "esiFrame3SDD_B2BGestionDesMandats1"
        esiFrame3SDD_B2BGestionDesMandats1.Size = New System.Drawing.Size(886, 3)
        esiFrame3SDD_B2BGestionDesMandats1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3SDD_B2BGestionDesMandats1.Text = "esiFrame3SDD_B2BGestionDesMandats1"
        esiFrame3SDD_B2BGestionDesMandats1.TextSize = New System.Drawing.Size(0, 0)
        'lcgFrame3SDD_B2BGestionDesMandatsDetail
        lcgFrame3SDD_B2BGestionDesMandatsDetail.CustomizationFormText = "Détail de la banque sélectionnée"
        ' The detail group holds the three caption/value rows and a trailing spacer at Y = 0, 24,
        ' 48 and 72. The spacer's 14 pixels bring the rows to 86, and the rest of the group's
        ' 114-pixel height is taken by its caption and padding.
        lcgFrame3SDD_B2BGestionDesMandatsDetail.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3SDD_B2BGestionDesMandatsEtatMandat1, lciFrame3SDD_B2BGestionDesMandatsEtatMandat2, lciFrame3SDD_B2BGestionDesMandatsDerniereUtilisation, esiFrame3SDD_B2BGestionDesMandats})
        lcgFrame3SDD_B2BGestionDesMandatsDetail.Location = New System.Drawing.Point(0, 3)
        lcgFrame3SDD_B2BGestionDesMandatsDetail.Name = "lcgFrame3SDD_B2BGestionDesMandatsDetail"
        ' Padding of 9 pixels on the left and right and 1 pixel on the top and bottom tightens the
        ' group's frame around its rows. This is part of why the 862-pixel-wide items fit inside
        ' the 886-pixel group.
        lcgFrame3SDD_B2BGestionDesMandatsDetail.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcgFrame3SDD_B2BGestionDesMandatsDetail.Size = New System.Drawing.Size(886, 114)
        ' This caption is the visible frame title of the detail area.
        lcgFrame3SDD_B2BGestionDesMandatsDetail.Text = "Détail du mandat sélectionné"
        'lciFrame3SDD_B2BGestionDesMandatsEtatMandat1
        lciFrame3SDD_B2BGestionDesMandatsEtatMandat1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDD_B2BGestionDesMandatsEtatMandat1.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDD_B2BGestionDesMandatsEtatMandat1.Control = lblFrame3SDD_B2BGestionDesMandatsEtatMandat1
        lciFrame3SDD_B2BGestionDesMandatsEtatMandat1.CustomizationFormText = "Etat mandat :"
        lciFrame3SDD_B2BGestionDesMandatsEtatMandat1.Location = New System.Drawing.Point(0, 0)
        ' Custom constraints with a minimum and maximum height of 24 lock each row at 24 pixels,
        ' while a max width of 0 lets it stretch. Changing only one of these heights would let the
        ' rows grow when the panel is resized.
        lciFrame3SDD_B2BGestionDesMandatsEtatMandat1.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDD_B2BGestionDesMandatsEtatMandat1.MinSize = New System.Drawing.Size(11, 24)
        lciFrame3SDD_B2BGestionDesMandatsEtatMandat1.Name = "lciFrame3SDD_B2BGestionDesMandatsEtatMandat1"
        lciFrame3SDD_B2BGestionDesMandatsEtatMandat1.Size = New System.Drawing.Size(862, 24)
        lciFrame3SDD_B2BGestionDesMandatsEtatMandat1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDD_B2BGestionDesMandatsEtatMandat1.Text = "Etat du mandat :"
        ' A fixed caption width of 127 on all three rows aligns their value labels in one column.
        lciFrame3SDD_B2BGestionDesMandatsEtatMandat1.TextSize = New System.Drawing.Size(127, 13)
        'lciFrame3SDD_B2BGestionDesMandatsEtatMandat2
        lciFrame3SDD_B2BGestionDesMandatsEtatMandat2.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDD_B2BGestionDesMandatsEtatMandat2.AppearanceItemCaption.Options.UseFont = True
        ' The second state row exists to show a second line of state text under the first.
        lciFrame3SDD_B2BGestionDesMandatsEtatMandat2.Control = lblFrame3SDD_B2BGestionDesMandatsEtatMandat2
        lciFrame3SDD_B2BGestionDesMandatsEtatMandat2.CustomizationFormText = "Code BIC"
        lciFrame3SDD_B2BGestionDesMandatsEtatMandat2.Location = New System.Drawing.Point(0, 24)
        lciFrame3SDD_B2BGestionDesMandatsEtatMandat2.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDD_B2BGestionDesMandatsEtatMandat2.MinSize = New System.Drawing.Size(1, 24)
        lciFrame3SDD_B2BGestionDesMandatsEtatMandat2.Name = "lciFrame3SDD_B2BGestionDesMandatsEtatMandat2"
        lciFrame3SDD_B2BGestionDesMandatsEtatMandat2.Size = New System.Drawing.Size(862, 24)
        lciFrame3SDD_B2BGestionDesMandatsEtatMandat2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' A single space as the caption leaves the row visually untitled. The 127-pixel TextSize
        ' still reserves the caption column, so the value lines up under "Etat du mandat :".
        lciFrame3SDD_B2BGestionDesMandatsEtatMandat2.Text = " "
        lciFrame3SDD_B2BGestionDesMandatsEtatMandat2.TextSize = New System.Drawing.Size(127, 13)
        'lciFrame3SDD_B2BGestionDesMandatsDerniereUtilisation
        lciFrame3SDD_B2BGestionDesMandatsDerniereUtilisation.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDD_B2BGestionDesMandatsDerniereUtilisation.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDD_B2BGestionDesMandatsDerniereUtilisation.Control = lblFrame3SDD_B2BGestionDesMandatsDerniereUtilisation
        lciFrame3SDD_B2BGestionDesMandatsDerniereUtilisation.CustomizationFormText = "Dernière utilisation le :"
        lciFrame3SDD_B2BGestionDesMandatsDerniereUtilisation.Location = New System.Drawing.Point(0, 48)
        lciFrame3SDD_B2BGestionDesMandatsDerniereUtilisation.MaxSize = New System.Drawing.Size(0, 24)
        ' The minimum width of 275 is larger than the other rows' minimums, so this row, and with
        ' it the group, cannot shrink below that width.
        lciFrame3SDD_B2BGestionDesMandatsDerniereUtilisation.MinSize = New System.Drawing.Size(275, 24)
        lciFrame3SDD_B2BGestionDesMandatsDerniereUtilisation.Name = "lciFrame3SDD_B2BGestionDesMandatsDerniereUtilisation"
        lciFrame3SDD_B2BGestionDesMandatsDerniereUtilisation.Size = New System.Drawing.Size(862, 24)
        lciFrame3SDD_B2BGestionDesMandatsDerniereUtilisation.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDD_B2BGestionDesMandatsDerniereUtilisation.Text = "Dernière utilisation le :"
        lciFrame3SDD_B2BGestionDesMandatsDerniereUtilisation.TextSize = New System.Drawing.Size(127, 13)
        'esiFrame3SDD_B2BGestionDesMandats
        esiFrame3SDD_B2BGestionDesMandats.CustomizationFormText = "esiFrame3SDD_B2BGestionDesMandats"
        ' This spacer is not size-constrained, so it absorbs spare height inside the detail group
        ' below the three rows.
        esiFrame3SDD_B2BGestionDesMandats.Location = New System.Drawing.Point(0, 72)
        esiFrame3SDD_B2BGestionDesMandats.Name = "esiFrame3SDD_B2BGestionDesMandats"
        esiFrame3SDD_B2BGestionDesMandats.Size = New System.Drawing.Size(862, 14)
        esiFrame3SDD_B2BGestionDesMandats.Text = "esiFrame3SDD_B2BGestionDesMandats"
        esiFrame3SDD_B2BGestionDesMandats.TextSize = New System.Drawing.Size(0, 0)
        'lciFrame3SDD_B2BGestionDesMandats
        lciFrame3SDD_B2BGestionDesMandats.Control = lblFrame3SDD_B2BGestionDesMandatsHistoMandat
        lciFrame3SDD_B2BGestionDesMandats.CustomizationFormText = "lciFrame3SDD_B2BGestionDesMandats"
        lciFrame3SDD_B2BGestionDesMandats.Location = New System.Drawing.Point(0, 117)
        lciFrame3SDD_B2BGestionDesMandats.Name = "lciFrame3SDD_B2BGestionDesMandats"
        lciFrame3SDD_B2BGestionDesMandats.Size = New System.Drawing.Size(886, 17)
        lciFrame3SDD_B2BGestionDesMandats.Text = "lciFrame3SDD_B2BGestionDesMandats"
        lciFrame3SDD_B2BGestionDesMandats.TextSize = New System.Drawing.Size(0, 0)
        lciFrame3SDD_B2BGestionDesMandats.TextToControlDistance = 0
        lciFrame3SDD_B2BGestionDesMandats.TextVisible = False
        'pcFrame3SDD_B2BGestionDesMandatsDetail
        pcFrame3SDD_B2BGestionDesMandatsDetail.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        pcFrame3SDD_B2BGestionDesMandatsDetail.Controls.Add(gcFrame3SDD_B2BGestionDesMandats)
        pcFrame3SDD_B2BGestionDesMandatsDetail.Controls.Add(lcFrame3SDD_B2BGestionDesMandats)
        ' Fill docking makes the panel track the host's size; the 886×296 size below only applies
        ' until the host lays it out.
        pcFrame3SDD_B2BGestionDesMandatsDetail.Dock = System.Windows.Forms.DockStyle.Fill
        pcFrame3SDD_B2BGestionDesMandatsDetail.Location = New System.Drawing.Point(0, 0)
        pcFrame3SDD_B2BGestionDesMandatsDetail.Name = "pcFrame3SDD_B2BGestionDesMandatsDetail"
        pcFrame3SDD_B2BGestionDesMandatsDetail.Size = New System.Drawing.Size(886, 296)
        pcFrame3SDD_B2BGestionDesMandatsDetail.TabIndex = 7
        'gcFrame3SDD_B2BGestionDesMandats
        gcFrame3SDD_B2BGestionDesMandats.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ' The grid starts at Y = 137, just below the 134-pixel layout control, and is 884 × 159.
        ' So 2 + 884 = 886 and 137 + 159 = 296 fill the panel exactly, and anchoring on all four
        ' sides keeps it filling the panel as the panel resizes.
        gcFrame3SDD_B2BGestionDesMandats.Location = New System.Drawing.Point(2, 137)
        ' The grid shows its data through this single GridView, which is also registered in
        ' ViewCollection so that both are initialised together.
        gcFrame3SDD_B2BGestionDesMandats.MainView = gvFrame3SDD_B2BGestionDesMandats
        gcFrame3SDD_B2BGestionDesMandats.Margin = New System.Windows.Forms.Padding(0)
        gcFrame3SDD_B2BGestionDesMandats.Name = "gcFrame3SDD_B2BGestionDesMandats"
        gcFrame3SDD_B2BGestionDesMandats.Size = New System.Drawing.Size(884, 159)
        gcFrame3SDD_B2BGestionDesMandats.TabIndex = 8
        gcFrame3SDD_B2BGestionDesMandats.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame3SDD_B2BGestionDesMandats})
        'gvFrame3SDD_B2BGestionDesMandats
        gvFrame3SDD_B2BGestionDesMandats.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The four column widths sum to the grid width: 121 + 164 + 446 + 153 = 884. The Action
        ' column is the only one without MaxWidth, so it is the one that can grow when the grid
        ' widens.
        gvFrame3SDD_B2BGestionDesMandats.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colSDD_B2BGestionDesMandatsFrame3GrilleDateAction, colSDD_B2BGestionDesMandatsFrame3GrilleProfil, colSDD_B2BGestionDesMandatsFrame3GrilleAction, colSDD_B2BGestionDesMandatsFrame3GrilleConversion})
        gvFrame3SDD_B2BGestionDesMandats.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        gvFrame3SDD_B2BGestionDesMandats.GridControl = gcFrame3SDD_B2BGestionDesMandats
        gvFrame3SDD_B2BGestionDesMandats.Name = "gvFrame3SDD_B2BGestionDesMandats"
        gvFrame3SDD_B2BGestionDesMandats.NewItemRowText = "Aucun élément n'est sélectionné"
        gvFrame3SDD_B2BGestionDesMandats.OptionsBehavior.AllowIncrementalSearch = True
        ' The view is read-only at the view level, and each column also sets AllowEdit to False.
        ' Enabling editing later therefore requires changing both.
        gvFrame3SDD_B2BGestionDesMandats.OptionsBehavior.Editable = False
        gvFrame3SDD_B2BGestionDesMandats.OptionsCustomization.AllowFilter = False
        gvFrame3SDD_B2BGestionDesMandats.OptionsLayout.LayoutVersion = "1"
        gvFrame3SDD_B2BGestionDesMandats.OptionsSelection.EnableAppearanceFocusedCell = False
        ' Multi-row selection is enabled while the focused-cell highlight is off, so focus is
        ' drawn as a whole-row rectangle (RowFocus) rather than on a single cell.
        gvFrame3SDD_B2BGestionDesMandats.OptionsSelection.MultiSelect = True
        ' Users cannot filter or group: the filter panel is never shown, the customization filter
        ' is disabled, and the group panel and row indicator are hidden.
        gvFrame3SDD_B2BGestionDesMandats.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        gvFrame3SDD_B2BGestionDesMandats.OptionsView.ShowGroupPanel = False
        gvFrame3SDD_B2BGestionDesMandats.OptionsView.ShowIndicator = False
        gvFrame3SDD_B2BGestionDesMandats.PaintStyleName = "Skin"
        gvFrame3SDD_B2BGestionDesMandats.ViewCaption = "Portefeuille"
        'colSDD_B2BGestionDesMandatsFrame3GrilleDateAction
        colSDD_B2BGestionDesMandatsFrame3GrilleDateAction.Caption = "Date"
        ' Values are shown as a two-digit day, month and year followed by a 24-hour time with
        ' seconds. The format only takes effect because FormatType is DateTime.
        colSDD_B2BGestionDesMandatsFrame3GrilleDateAction.DisplayFormat.FormatString = "dd/MM/yy HH:mm:ss"
        colSDD_B2BGestionDesMandatsFrame3GrilleDateAction.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        ' FieldName names the data-source member each column reads; whatever code assigns the
        ' grid's data source must expose DATE_ENTREE, PROFIL_SE, LIBELLE and CONVERSION under
        ' exactly these names.
        colSDD_B2BGestionDesMandatsFrame3GrilleDateAction.FieldName = "DATE_ENTREE"
        colSDD_B2BGestionDesMandatsFrame3GrilleDateAction.MaxWidth = 121
        colSDD_B2BGestionDesMandatsFrame3GrilleDateAction.Name = "colSDD_B2BGestionDesMandatsFrame3GrilleDateAction"
        colSDD_B2BGestionDesMandatsFrame3GrilleDateAction.OptionsColumn.AllowEdit = False
        ' UnboundType is set to DateTime on this column only; the other three columns keep the
        ' default.
        colSDD_B2BGestionDesMandatsFrame3GrilleDateAction.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colSDD_B2BGestionDesMandatsFrame3GrilleDateAction.Visible = True
        colSDD_B2BGestionDesMandatsFrame3GrilleDateAction.VisibleIndex = 0
        colSDD_B2BGestionDesMandatsFrame3GrilleDateAction.Width = 121
        'colSDD_B2BGestionDesMandatsFrame3GrilleProfil
        colSDD_B2BGestionDesMandatsFrame3GrilleProfil.Caption = "Profil"
        colSDD_B2BGestionDesMandatsFrame3GrilleProfil.FieldName = "PROFIL_SE"
        colSDD_B2BGestionDesMandatsFrame3GrilleProfil.MaxWidth = 164
        colSDD_B2BGestionDesMandatsFrame3GrilleProfil.Name = "colSDD_B2BGestionDesMandatsFrame3GrilleProfil"
        colSDD_B2BGestionDesMandatsFrame3GrilleProfil.OptionsColumn.AllowEdit = False
        colSDD_B2BGestionDesMandatsFrame3GrilleProfil.Visible = True
        colSDD_B2BGestionDesMandatsFrame3GrilleProfil.VisibleIndex = 1
        colSDD_B2BGestionDesMandatsFrame3GrilleProfil.Width = 164
        'colSDD_B2BGestionDesMandatsFrame3GrilleAction
        colSDD_B2BGestionDesMandatsFrame3GrilleAction.Caption = "Action"
        ' The Action caption displays the LIBELLE field.
        colSDD_B2BGestionDesMandatsFrame3GrilleAction.FieldName = "LIBELLE"
        colSDD_B2BGestionDesMandatsFrame3GrilleAction.Name = "colSDD_B2BGestionDesMandatsFrame3GrilleAction"
        colSDD_B2BGestionDesMandatsFrame3GrilleAction.OptionsColumn.AllowEdit = False
        colSDD_B2BGestionDesMandatsFrame3GrilleAction.Visible = True
        colSDD_B2BGestionDesMandatsFrame3GrilleAction.VisibleIndex = 2
        ' VisibleIndex values 0 to 3 fix the left-to-right order as Date, Profil, Action and Type
        ' d'intervention.
        colSDD_B2BGestionDesMandatsFrame3GrilleAction.Width = 446
        'colSDD_B2BGestionDesMandatsFrame3GrilleConversion
        colSDD_B2BGestionDesMandatsFrame3GrilleConversion.Caption = "Type d'intervention"
        ' The "Type d'intervention" caption displays the CONVERSION field.
        colSDD_B2BGestionDesMandatsFrame3GrilleConversion.FieldName = "CONVERSION"
        colSDD_B2BGestionDesMandatsFrame3GrilleConversion.MaxWidth = 153
        colSDD_B2BGestionDesMandatsFrame3GrilleConversion.Name = "colSDD_B2BGestionDesMandatsFrame3GrilleConversion"
        colSDD_B2BGestionDesMandatsFrame3GrilleConversion.OptionsColumn.AllowEdit = False
        colSDD_B2BGestionDesMandatsFrame3GrilleConversion.Visible = True
        colSDD_B2BGestionDesMandatsFrame3GrilleConversion.VisibleIndex = 3
        colSDD_B2BGestionDesMandatsFrame3GrilleConversion.Width = 153
        'kpFrame3_B2B9
        gfrmMainForm.kpFrame3_B2B9.Controls.Add(pcFrame3SDD_B2BGestionDesMandatsDetail)
        ' Initialisation ends in the same order it began, so each component leaves its
        ' batch-update state and applies its settings. Leaving one BeginInit without its EndInit
        ' would keep that component from finishing initialisation.
        CType(lcFrame3SDD_B2BGestionDesMandats, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(False) re-enables layout on the inner containers without forcing an
        ' immediate pass; the single pass comes from the host below.
        lcFrame3SDD_B2BGestionDesMandats.ResumeLayout(False)
        CType(lcgFrame3SDD_B2BGestionDesMandats, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SDD_B2BGestionDesMandats1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3SDD_B2BGestionDesMandatsDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDD_B2BGestionDesMandatsEtatMandat1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDD_B2BGestionDesMandatsEtatMandat2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDD_B2BGestionDesMandatsDerniereUtilisation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SDD_B2BGestionDesMandats, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDD_B2BGestionDesMandats, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcFrame3SDD_B2BGestionDesMandatsDetail, System.ComponentModel.ISupportInitialize).EndInit()
        pcFrame3SDD_B2BGestionDesMandatsDetail.ResumeLayout(False)
        CType(gcFrame3SDD_B2BGestionDesMandats, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame3SDD_B2BGestionDesMandats, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) on the host performs one layout pass for the whole new panel tree,
        ' sizing the docked panel and, through the anchors, the layout control and grid.
        gfrmMainForm.kpFrame3_B2B9.ResumeLayout(True)
    End Sub

End Module
