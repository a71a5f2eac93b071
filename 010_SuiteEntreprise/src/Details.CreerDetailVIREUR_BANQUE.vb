' Builds, in code, a read-only detail panel for one bank: six label controls for the name, BIC
' code, three address lines and country code, each wrapped in a captioned layout item. The items
' sit in a titled group, which sits between two empty spacers in a borderless root group. A panel
' docks all of this into gfrmMainForm.kpFrame3_33. CreerDetailVIREUR_BANQUE follows the usual
' WinForms order: create every component, suspend initialisation and layout, set properties and
' parenting, then end initialisation and resume layout. No label text is set here, so the labels
' start empty, and the module-level fields keep references to the new controls.
Partial Module Details
    ''' <summary>
    ''' Each call creates a fresh set of controls, reassigns every module field and adds one more
    ''' panel to kpFrame3_33. gfrmMainForm and its kpFrame3_33 must already exist, because the
    ''' method suspends and fills that container without checking it.
    ''' </summary>
    Public Sub CreerDetailVIREUR_BANQUE()
        ' Only construction happens in this block. Nothing is parented or sized until all
        ' components exist, because later items refer to one another (Root, Control,
        ' StyleController).
        lcFrame3VirEuroBanques = New DevExpress.XtraLayout.LayoutControl()
        lblFrame3VirEuroBanquesAdresse3 = New DevExpress.XtraEditors.LabelControl()
        lblFrame3VirEuroBanquesAdresse2 = New DevExpress.XtraEditors.LabelControl()
        lblFrame3VirEuroBanquesAdresse1 = New DevExpress.XtraEditors.LabelControl()
        lblFrame3VirEuroBanquesCodeBic = New DevExpress.XtraEditors.LabelControl()
        lblFrame3VirEuroBanquesCodePays = New DevExpress.XtraEditors.LabelControl()
        lblFrame3VirEuroBanquesNom = New DevExpress.XtraEditors.LabelControl()
        lcgFrame3VirEuroBanques = New DevExpress.XtraLayout.LayoutControlGroup()
        esiFrame3VirEuroBanques1 = New DevExpress.XtraLayout.EmptySpaceItem()
        esiFrame3VirEuroBanques2 = New DevExpress.XtraLayout.EmptySpaceItem()
        lcgFrame3VirEuroBanquesDetail = New DevExpress.XtraLayout.LayoutControlGroup()
        lciFrame3VirEuroBanquesNom = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3VirEuroBanquesAdresse1 = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3VirEuroBanquesAdresse2 = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3VirEuroBanquesAdresse3 = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3VirEuroBanquesCodeBic = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3VirEuroBanquesCodePays = New DevExpress.XtraLayout.LayoutControlItem()
        pcFrame3VirEuroBanques = New DevExpress.XtraEditors.PanelControl()
        ' BeginInit and SuspendLayout on every ISupportInitialize component and container stop the
        ' layout engine from recalculating after each property below. All property values are then
        ' applied together when the matching EndInit and ResumeLayout calls run at the end of the
        ' method. Removing any of these pairs would trigger intermediate layouts on partly
        ' configured items.
        CType(lcFrame3VirEuroBanques, System.ComponentModel.ISupportInitialize).BeginInit()
        lcFrame3VirEuroBanques.SuspendLayout()
        CType(lcgFrame3VirEuroBanques, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3VirEuroBanques1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3VirEuroBanques2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3VirEuroBanquesDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroBanquesNom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroBanquesAdresse1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroBanquesAdresse2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroBanquesAdresse3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroBanquesCodeBic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroBanquesCodePays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcFrame3VirEuroBanques, System.ComponentModel.ISupportInitialize).BeginInit()
        pcFrame3VirEuroBanques.SuspendLayout()
        ' The host container is suspended as well, so adding pcFrame3VirEuroBanques near the end
        ' causes no layout pass before the panel's own children are ready.
        gfrmMainForm.kpFrame3_33.SuspendLayout()

        '
        'lcFrame3VirEuroBanques
        '
        lcFrame3VirEuroBanques.AllowCustomizationMenu = False
        ' The labels must be children of the layout control before the layout items below bind to
        ' them through their Control property.
        lcFrame3VirEuroBanques.Controls.Add(lblFrame3VirEuroBanquesAdresse3)
        lcFrame3VirEuroBanques.Controls.Add(lblFrame3VirEuroBanquesAdresse2)
        lcFrame3VirEuroBanques.Controls.Add(lblFrame3VirEuroBanquesAdresse1)
        lcFrame3VirEuroBanques.Controls.Add(lblFrame3VirEuroBanquesCodeBic)
        lcFrame3VirEuroBanques.Controls.Add(lblFrame3VirEuroBanquesCodePays)
        lcFrame3VirEuroBanques.Controls.Add(lblFrame3VirEuroBanquesNom)
        ' Fill docking lets this layout control take its size from pcFrame3VirEuroBanques. The 796
        ' x 208 size set here is the design size that the root group and spacers add up to.
        lcFrame3VirEuroBanques.Dock = System.Windows.Forms.DockStyle.Fill
        lcFrame3VirEuroBanques.Location = New System.Drawing.Point(0, 0)
        lcFrame3VirEuroBanques.Name = "lcFrame3VirEuroBanques"
        ' The root group assigned here holds every visible item. Its size, 796 x 208, equals the
        ' size of the layout control.
        lcFrame3VirEuroBanques.Root = lcgFrame3VirEuroBanques
        lcFrame3VirEuroBanques.Size = New System.Drawing.Size(796, 208)
        lcFrame3VirEuroBanques.TabIndex = 0
        lcFrame3VirEuroBanques.Text = "LayoutControl1"
        '
        'lblFrame3VirEuroBanquesAdresse3
        '
        lblFrame3VirEuroBanquesAdresse3.Location = New System.Drawing.Point(82, 131)
        lblFrame3VirEuroBanquesAdresse3.Name = "lblFrame3VirEuroBanquesAdresse3"
        lblFrame3VirEuroBanquesAdresse3.Size = New System.Drawing.Size(700, 20)
        ' Using the layout control as StyleController gives every label the layout control's
        ' shared appearance settings rather than its own.
        lblFrame3VirEuroBanquesAdresse3.StyleController = lcFrame3VirEuroBanques
        lblFrame3VirEuroBanquesAdresse3.TabIndex = 9
        '
        'lblFrame3VirEuroBanquesAdresse2
        '
        lblFrame3VirEuroBanquesAdresse2.Location = New System.Drawing.Point(82, 107)
        lblFrame3VirEuroBanquesAdresse2.Name = "lblFrame3VirEuroBanquesAdresse2"
        lblFrame3VirEuroBanquesAdresse2.Size = New System.Drawing.Size(700, 20)
        lblFrame3VirEuroBanquesAdresse2.StyleController = lcFrame3VirEuroBanques
        lblFrame3VirEuroBanquesAdresse2.TabIndex = 8
        '
        'lblFrame3VirEuroBanquesAdresse1
        '
        lblFrame3VirEuroBanquesAdresse1.Location = New System.Drawing.Point(82, 83)
        lblFrame3VirEuroBanquesAdresse1.Name = "lblFrame3VirEuroBanquesAdresse1"
        lblFrame3VirEuroBanquesAdresse1.Size = New System.Drawing.Size(700, 20)
        lblFrame3VirEuroBanquesAdresse1.StyleController = lcFrame3VirEuroBanques
        lblFrame3VirEuroBanquesAdresse1.TabIndex = 7
        '
        'lblFrame3VirEuroBanquesCodeBic
        '
        lblFrame3VirEuroBanquesCodeBic.Location = New System.Drawing.Point(82, 59)
        lblFrame3VirEuroBanquesCodeBic.Name = "lblFrame3VirEuroBanquesCodeBic"
        lblFrame3VirEuroBanquesCodeBic.Size = New System.Drawing.Size(700, 20)
        lblFrame3VirEuroBanquesCodeBic.StyleController = lcFrame3VirEuroBanques
        lblFrame3VirEuroBanquesCodeBic.TabIndex = 6
        '
        'lblFrame3VirEuroBanquesCodePays
        '
        lblFrame3VirEuroBanquesCodePays.Location = New System.Drawing.Point(82, 155)
        lblFrame3VirEuroBanquesCodePays.Name = "lblFrame3VirEuroBanquesCodePays"
        lblFrame3VirEuroBanquesCodePays.Size = New System.Drawing.Size(700, 20)
        lblFrame3VirEuroBanquesCodePays.StyleController = lcFrame3VirEuroBanques
        lblFrame3VirEuroBanquesCodePays.TabIndex = 5
        '
        'lblFrame3VirEuroBanquesNom
        '
        lblFrame3VirEuroBanquesNom.Location = New System.Drawing.Point(82, 35)
        lblFrame3VirEuroBanquesNom.Name = "lblFrame3VirEuroBanquesNom"
        lblFrame3VirEuroBanquesNom.Size = New System.Drawing.Size(700, 20)
        lblFrame3VirEuroBanquesNom.StyleController = lcFrame3VirEuroBanques
        lblFrame3VirEuroBanquesNom.TabIndex = 4
        '
        'lcgFrame3VirEuroBanques
        '
        lcgFrame3VirEuroBanques.CustomizationFormText = "lcgFrame3VirEuroBanques"
        lcgFrame3VirEuroBanques.GroupBordersVisible = False
        ' Item order in AddRange does not decide placement. Each item's Location does, so a new
        ' item needs a consistent Location and Size as well as a place in this array.
        lcgFrame3VirEuroBanques.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiFrame3VirEuroBanques1, esiFrame3VirEuroBanques2, lcgFrame3VirEuroBanquesDetail})
        lcgFrame3VirEuroBanques.Location = New System.Drawing.Point(0, 0)
        lcgFrame3VirEuroBanques.Name = "lcgFrame3VirEuroBanques"
        lcgFrame3VirEuroBanques.Size = New System.Drawing.Size(796, 208)
        lcgFrame3VirEuroBanques.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3VirEuroBanques.Text = "lcgFrame3VirEuroBanques"
        lcgFrame3VirEuroBanques.TextVisible = False
        '
        'esiFrame3VirEuroBanques1
        '
        esiFrame3VirEuroBanques1.CustomizationFormText = "esiFrame3VirEuroBanques1"
        ' MaxSize height 3 with MinSize 3 x 3 fixes this top spacer at 3 pixels tall. The max
        ' width of 0 lets it stretch across the full width under Custom constraints.
        esiFrame3VirEuroBanques1.Location = New System.Drawing.Point(0, 0)
        esiFrame3VirEuroBanques1.MaxSize = New System.Drawing.Size(0, 3)
        esiFrame3VirEuroBanques1.MinSize = New System.Drawing.Size(3, 3)
        esiFrame3VirEuroBanques1.Name = "esiFrame3VirEuroBanques1"
        esiFrame3VirEuroBanques1.Size = New System.Drawing.Size(796, 3)
        ' Custom is required for the MinSize and MaxSize values above to take effect. Without it,
        ' the layout control would apply its default constraints to the item.
        esiFrame3VirEuroBanques1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3VirEuroBanques1.Text = "esiFrame3VirEuroBanques1"
        esiFrame3VirEuroBanques1.TextSize = New System.Drawing.Size(0, 0)
        '
        'esiFrame3VirEuroBanques2
        '
        esiFrame3VirEuroBanques2.CustomizationFormText = "EmptySpaceItem2"
        ' This bottom spacer has only a 1 x 1 minimum and no maximum. The six detail items are all
        ' fixed at height 24, so when the panel grows taller the extra height goes here and the
        ' details stay packed at the top.
        esiFrame3VirEuroBanques2.Location = New System.Drawing.Point(0, 181)
        esiFrame3VirEuroBanques2.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3VirEuroBanques2.Name = "esiFrame3VirEuroBanques2"
        esiFrame3VirEuroBanques2.Size = New System.Drawing.Size(796, 27)
        esiFrame3VirEuroBanques2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3VirEuroBanques2.Text = "esiFrame3VirEuroBanques2"
        esiFrame3VirEuroBanques2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgFrame3VirEuroBanquesDetail
        '
        lcgFrame3VirEuroBanquesDetail.CustomizationFormText = "Détail de la banque sélectionnée"
        lcgFrame3VirEuroBanquesDetail.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3VirEuroBanquesNom, lciFrame3VirEuroBanquesAdresse1, lciFrame3VirEuroBanquesAdresse2, lciFrame3VirEuroBanquesAdresse3, lciFrame3VirEuroBanquesCodeBic, lciFrame3VirEuroBanquesCodePays})
        lcgFrame3VirEuroBanquesDetail.Location = New System.Drawing.Point(0, 3)
        lcgFrame3VirEuroBanquesDetail.Name = "lcgFrame3VirEuroBanquesDetail"
        ' Padding of 9 on left and right and 1 on top and bottom sets the inset of the rows inside
        ' the group frame. The 772-pixel item width is what remains of the 796 width after that
        ' inset and the frame.
        lcgFrame3VirEuroBanquesDetail.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcgFrame3VirEuroBanquesDetail.Size = New System.Drawing.Size(796, 178)
        lcgFrame3VirEuroBanquesDetail.Text = "Détail de la banque sélectionnée"
        '
        'lciFrame3VirEuroBanquesNom
        '
        lciFrame3VirEuroBanquesNom.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEuroBanquesNom.AppearanceItemCaption.Options.UseFont = True
        ' Binding Control ties this item to the name label, so the layout control sizes and places
        ' that label inside the item's area to the right of the caption.
        lciFrame3VirEuroBanquesNom.Control = lblFrame3VirEuroBanquesNom
        lciFrame3VirEuroBanquesNom.CustomizationFormText = "Nom :"
        lciFrame3VirEuroBanquesNom.Location = New System.Drawing.Point(0, 0)
        ' A MaxSize of (0, 24) means no width limit and a fixed height of 24. Together with
        ' MinSize 275 x 24, this lets a row shrink to 275 pixels wide but never change height.
        lciFrame3VirEuroBanquesNom.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEuroBanquesNom.MinSize = New System.Drawing.Size(275, 24)
        lciFrame3VirEuroBanquesNom.Name = "lciFrame3VirEuroBanquesNom"
        lciFrame3VirEuroBanquesNom.Size = New System.Drawing.Size(772, 24)
        lciFrame3VirEuroBanquesNom.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroBanquesNom.Text = "Nom :"
        ' Every item uses the same TextSize of 64 x 13, which keeps all captions in one 64-pixel
        ' column so the labels line up at x 82.
        lciFrame3VirEuroBanquesNom.TextSize = New System.Drawing.Size(64, 13)
        '
        'lciFrame3VirEuroBanquesAdresse1
        '
        lciFrame3VirEuroBanquesAdresse1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEuroBanquesAdresse1.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirEuroBanquesAdresse1.Control = lblFrame3VirEuroBanquesAdresse1
        lciFrame3VirEuroBanquesAdresse1.CustomizationFormText = "Adresse :"
        ' Adresse1 is placed at y 48, after Code BIC at y 24. The visual order is therefore Nom,
        ' Code BIC, Adresse, the two continuation lines and Code pays, not the order in which the
        ' items are configured in this method.
        lciFrame3VirEuroBanquesAdresse1.Location = New System.Drawing.Point(0, 48)
        lciFrame3VirEuroBanquesAdresse1.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEuroBanquesAdresse1.MinSize = New System.Drawing.Size(275, 24)
        lciFrame3VirEuroBanquesAdresse1.Name = "lciFrame3VirEuroBanquesAdresse1"
        lciFrame3VirEuroBanquesAdresse1.Size = New System.Drawing.Size(772, 24)
        lciFrame3VirEuroBanquesAdresse1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroBanquesAdresse1.Text = "Adresse :"
        lciFrame3VirEuroBanquesAdresse1.TextSize = New System.Drawing.Size(64, 13)
        '
        'lciFrame3VirEuroBanquesAdresse2
        '
        lciFrame3VirEuroBanquesAdresse2.Control = lblFrame3VirEuroBanquesAdresse2
        ' The single-space caption keeps this row's caption column present and 64 pixels wide, so
        ' the second address line lines up under the first one instead of starting at the left
        ' edge.
        lciFrame3VirEuroBanquesAdresse2.CustomizationFormText = " "
        lciFrame3VirEuroBanquesAdresse2.Location = New System.Drawing.Point(0, 72)
        lciFrame3VirEuroBanquesAdresse2.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEuroBanquesAdresse2.MinSize = New System.Drawing.Size(275, 24)
        lciFrame3VirEuroBanquesAdresse2.Name = "lciFrame3VirEuroBanquesAdresse2"
        lciFrame3VirEuroBanquesAdresse2.Size = New System.Drawing.Size(772, 24)
        lciFrame3VirEuroBanquesAdresse2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroBanquesAdresse2.Text = " "
        lciFrame3VirEuroBanquesAdresse2.TextSize = New System.Drawing.Size(64, 13)
        '
        'lciFrame3VirEuroBanquesAdresse3
        '
        lciFrame3VirEuroBanquesAdresse3.Control = lblFrame3VirEuroBanquesAdresse3
        lciFrame3VirEuroBanquesAdresse3.CustomizationFormText = " "
        lciFrame3VirEuroBanquesAdresse3.Location = New System.Drawing.Point(0, 96)
        lciFrame3VirEuroBanquesAdresse3.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEuroBanquesAdresse3.MinSize = New System.Drawing.Size(275, 24)
        lciFrame3VirEuroBanquesAdresse3.Name = "lciFrame3VirEuroBanquesAdresse3"
        lciFrame3VirEuroBanquesAdresse3.Size = New System.Drawing.Size(772, 24)
        lciFrame3VirEuroBanquesAdresse3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroBanquesAdresse3.Text = " "
        lciFrame3VirEuroBanquesAdresse3.TextSize = New System.Drawing.Size(64, 13)
        '
        'lciFrame3VirEuroBanquesCodeBic
        '
        lciFrame3VirEuroBanquesCodeBic.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEuroBanquesCodeBic.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirEuroBanquesCodeBic.Control = lblFrame3VirEuroBanquesCodeBic
        ' This caption has no trailing colon, unlike Nom, Adresse and Code pays. It still fits the
        ' shared 64-pixel caption column.
        lciFrame3VirEuroBanquesCodeBic.CustomizationFormText = "Code BIC"
        lciFrame3VirEuroBanquesCodeBic.Location = New System.Drawing.Point(0, 24)
        lciFrame3VirEuroBanquesCodeBic.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEuroBanquesCodeBic.MinSize = New System.Drawing.Size(275, 24)
        lciFrame3VirEuroBanquesCodeBic.Name = "lciFrame3VirEuroBanquesCodeBic"
        lciFrame3VirEuroBanquesCodeBic.Size = New System.Drawing.Size(772, 24)
        lciFrame3VirEuroBanquesCodeBic.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroBanquesCodeBic.Text = "Code BIC"
        lciFrame3VirEuroBanquesCodeBic.TextSize = New System.Drawing.Size(64, 13)
        '
        'lciFrame3VirEuroBanquesCodePays
        '
        lciFrame3VirEuroBanquesCodePays.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEuroBanquesCodePays.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirEuroBanquesCodePays.Control = lblFrame3VirEuroBanquesCodePays
        lciFrame3VirEuroBanquesCodePays.CustomizationFormText = "Code pays :"
        ' At y 120, Code pays is the sixth and last row: 5 rows × 24 = 120. Its bottom edge at 144
        ' is the content height that the group's 178 includes.
        lciFrame3VirEuroBanquesCodePays.Location = New System.Drawing.Point(0, 120)
        lciFrame3VirEuroBanquesCodePays.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEuroBanquesCodePays.MinSize = New System.Drawing.Size(275, 24)
        lciFrame3VirEuroBanquesCodePays.Name = "lciFrame3VirEuroBanquesCodePays"
        lciFrame3VirEuroBanquesCodePays.Size = New System.Drawing.Size(772, 24)
        lciFrame3VirEuroBanquesCodePays.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroBanquesCodePays.Text = "Code pays :"
        lciFrame3VirEuroBanquesCodePays.TextSize = New System.Drawing.Size(64, 13)
        '
        'pcFrame3VirEuroBanques
        '
        pcFrame3VirEuroBanques.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        pcFrame3VirEuroBanques.Controls.Add(lcFrame3VirEuroBanques)
        pcFrame3VirEuroBanques.Dock = System.Windows.Forms.DockStyle.Fill
        pcFrame3VirEuroBanques.Location = New System.Drawing.Point(0, 0)
        pcFrame3VirEuroBanques.Name = "pcFrame3VirEuroBanques"
        pcFrame3VirEuroBanques.Size = New System.Drawing.Size(796, 208)
        pcFrame3VirEuroBanques.TabIndex = 10
        '
        'Frame3
        '
        gfrmMainForm.kpFrame3_33.Controls.Add(pcFrame3VirEuroBanques)

        ' EndInit runs in the same order as BeginInit, starting with the layout control. The
        ' layout control resumes with False to skip an immediate pass, and the real layout happens
        ' when the outer containers resume.
        CType(lcFrame3VirEuroBanques, System.ComponentModel.ISupportInitialize).EndInit()
        lcFrame3VirEuroBanques.ResumeLayout(False)
        CType(lcgFrame3VirEuroBanques, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3VirEuroBanques1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3VirEuroBanques2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3VirEuroBanquesDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroBanquesNom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroBanquesAdresse1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroBanquesAdresse2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroBanquesAdresse3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroBanquesCodeBic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroBanquesCodePays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcFrame3VirEuroBanques, System.ComponentModel.ISupportInitialize).EndInit()
        ' Resuming the panel and then the host with True forces the final layout pass. Fill
        ' docking then sizes the panel to kpFrame3_33, and the layout control spreads the spacers
        ' and rows across that size.
        pcFrame3VirEuroBanques.ResumeLayout(True)
        gfrmMainForm.kpFrame3_33.ResumeLayout(True)
    End Sub

End Module
