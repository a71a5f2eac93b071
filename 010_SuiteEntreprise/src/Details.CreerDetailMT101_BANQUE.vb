' Builds, in code, the read-only detail area for a selected bank and docks it into the main form's
' container kpFrame3_RFT3. Six LabelControls (name, BIC code, three address lines, country code)
' are each hosted by a LayoutControlItem inside a captioned group. That group sits between two
' empty-space items in the borderless root group of a LayoutControl. The LayoutControl is docked
' into a PanelControl, and the panel is added to kpFrame3_RFT3. Every object goes into a
' module-level field of Details, and all settings are made between the BeginInit/SuspendLayout
' calls and the matching EndInit/ResumeLayout calls; no label text is set here.
Imports DevExpress.XtraLayout
Imports DevExpress.XtraEditors

Partial Module Details

    ''' <summary>
    ''' Each call creates a new set of controls, overwrites the module fields with them and adds one
    ''' more panel to kpFrame3_RFT3. The fields then point only to the newest set, while the host
    ''' keeps every panel added to it. gfrmMainForm and its kpFrame3_RFT3 must already exist, since
    ''' both are dereferenced without a check.
    ''' </summary>
    Public Sub CreerDetailMT101_BANQUE()

        ' Every object is created before the initialisation block below because the settings refer
        ' to one another: items point to labels, groups list items, and the layout control names
        ' its root group.
        lcFrame3MT101Banques = New LayoutControl
        lvlFrame3MT101BanquesAdresse3 = New LabelControl
        lvlFrame3MT101BanquesAdresse2 = New LabelControl
        lblFrame3MT101BanquesAdresse1 = New LabelControl
        lblFrame3MT101BanquesCodeBic = New LabelControl
        lblFrame3MT101BanquesCodePays = New LabelControl
        lblFrame3MT101BanquesNom = New LabelControl
        lcgFrame3MT101Banques = New LayoutControlGroup
        esiFrame3MT101Banques1 = New EmptySpaceItem
        esiFrame3MT101Banques2 = New EmptySpaceItem
        lcgFrame3MT101BanquesDetail = New LayoutControlGroup
        lciFrame3MT101BanquesNom = New LayoutControlItem
        lciFrame3MT101BanquesAdresse1 = New LayoutControlItem
        ' Despite its prefix, lvlFrame3MT101BanquesAdresse1 is a LayoutControlItem that hosts the
        ' label lvlFrame3MT101BanquesAdresse2, while lvlFrame3MT101BanquesAdresse2 and
        ' lvlFrame3MT101BanquesAdresse3 are LabelControls; check each field's type by its New, not
        ' by its name.
        lvlFrame3MT101BanquesAdresse1 = New LayoutControlItem
        lciFrame3MT101BanquesAdresse3 = New LayoutControlItem
        lciFrame3MT101BanquesCodeBic = New LayoutControlItem
        lciFrame3MT101BanquesCodePays = New LayoutControlItem
        pcFrame3MT101Banques = New DevExpress.XtraEditors.PanelControl
        ' BeginInit on each component and SuspendLayout on the containers stop the layout from
        ' being recalculated after every property set below. The EndInit and ResumeLayout calls at
        ' the end undo them, so a component added here must be added to both blocks.
        CType(lcFrame3MT101Banques, System.ComponentModel.ISupportInitialize).BeginInit()
        lcFrame3MT101Banques.SuspendLayout()
        CType(lcgFrame3MT101Banques, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3MT101Banques1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3MT101Banques2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3MT101BanquesDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101BanquesNom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101BanquesAdresse1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lvlFrame3MT101BanquesAdresse1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101BanquesAdresse3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101BanquesCodeBic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101BanquesCodePays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcFrame3MT101Banques, System.ComponentModel.ISupportInitialize).BeginInit()
        pcFrame3MT101Banques.SuspendLayout()

        ' The shared host is suspended as well, so adding the panel to it leads to a single layout
        ' pass at the end rather than one during construction.
        gfrmMainForm.kpFrame3_RFT3.SuspendLayout()

        '
        'lcFrame3MT101Banques
        '
        lcFrame3MT101Banques.AllowCustomizationMenu = False
        ' The labels become children of the layout control before any layout item refers to them
        ' through its Control property. The layout control then places them itself, so the
        ' Location and Size given to each label below are only starting values.
        Call lcFrame3MT101Banques.Controls.Add(lvlFrame3MT101BanquesAdresse3)
        Call lcFrame3MT101Banques.Controls.Add(lvlFrame3MT101BanquesAdresse2)
        Call lcFrame3MT101Banques.Controls.Add(lblFrame3MT101BanquesAdresse1)
        Call lcFrame3MT101Banques.Controls.Add(lblFrame3MT101BanquesCodeBic)
        Call lcFrame3MT101Banques.Controls.Add(lblFrame3MT101BanquesCodePays)
        Call lcFrame3MT101Banques.Controls.Add(lblFrame3MT101BanquesNom)
        ' Fill docking makes the layout control follow the size of pcFrame3MT101Banques; 1010 x
        ' 192 is the design size that the items below add up to.
        lcFrame3MT101Banques.Dock = System.Windows.Forms.DockStyle.Fill
        lcFrame3MT101Banques.Location = New System.Drawing.Point(0, 0)
        lcFrame3MT101Banques.Name = "lcFrame3MT101Banques"
        ' Root ties the layout control to its top-level group, and it is that group's items, not
        ' the Controls collection, that decide where each label appears.
        lcFrame3MT101Banques.Root = lcgFrame3MT101Banques
        lcFrame3MT101Banques.Size = New System.Drawing.Size(1010, 192)
        lcFrame3MT101Banques.TabIndex = 2
        lcFrame3MT101Banques.Text = "LayoutControl1"
        '
        'lvlFrame3MT101BanquesAdresse3
        '
        lvlFrame3MT101BanquesAdresse3.Location = New System.Drawing.Point(82, 131)
        lvlFrame3MT101BanquesAdresse3.Name = "lvlFrame3MT101BanquesAdresse3"
        lvlFrame3MT101BanquesAdresse3.Size = New System.Drawing.Size(914, 20)
        ' With the layout control as StyleController, the label takes its look from the layout
        ' control's styles rather than from settings of its own.
        lvlFrame3MT101BanquesAdresse3.StyleController = lcFrame3MT101Banques
        lvlFrame3MT101BanquesAdresse3.TabIndex = 9
        '
        'lvlFrame3MT101BanquesAdresse2
        '
        lvlFrame3MT101BanquesAdresse2.Location = New System.Drawing.Point(82, 107)
        lvlFrame3MT101BanquesAdresse2.Name = "lvlFrame3MT101BanquesAdresse2"
        lvlFrame3MT101BanquesAdresse2.Size = New System.Drawing.Size(914, 20)
        lvlFrame3MT101BanquesAdresse2.StyleController = lcFrame3MT101Banques
        lvlFrame3MT101BanquesAdresse2.TabIndex = 8
        '
        'lblFrame3MT101BanquesAdresse1
        '
        lblFrame3MT101BanquesAdresse1.Location = New System.Drawing.Point(82, 83)
        lblFrame3MT101BanquesAdresse1.Name = "lblFrame3MT101BanquesAdresse1"
        lblFrame3MT101BanquesAdresse1.Size = New System.Drawing.Size(914, 20)
        lblFrame3MT101BanquesAdresse1.StyleController = lcFrame3MT101Banques
        lblFrame3MT101BanquesAdresse1.TabIndex = 7
        '
        'lblFrame3MT101BanquesCodeBic
        '
        lblFrame3MT101BanquesCodeBic.Location = New System.Drawing.Point(82, 59)
        lblFrame3MT101BanquesCodeBic.Name = "lblFrame3MT101BanquesCodeBic"
        lblFrame3MT101BanquesCodeBic.Size = New System.Drawing.Size(914, 20)
        lblFrame3MT101BanquesCodeBic.StyleController = lcFrame3MT101Banques
        lblFrame3MT101BanquesCodeBic.TabIndex = 6
        '
        'lblFrame3MT101BanquesCodePays
        '
        lblFrame3MT101BanquesCodePays.Location = New System.Drawing.Point(82, 155)
        lblFrame3MT101BanquesCodePays.Name = "lblFrame3MT101BanquesCodePays"
        lblFrame3MT101BanquesCodePays.Size = New System.Drawing.Size(914, 20)
        lblFrame3MT101BanquesCodePays.StyleController = lcFrame3MT101Banques
        lblFrame3MT101BanquesCodePays.TabIndex = 5
        '
        'lblFrame3MT101BanquesNom
        '
        lblFrame3MT101BanquesNom.Location = New System.Drawing.Point(82, 35)
        lblFrame3MT101BanquesNom.Name = "lblFrame3MT101BanquesNom"
        lblFrame3MT101BanquesNom.Size = New System.Drawing.Size(914, 20)
        lblFrame3MT101BanquesNom.StyleController = lcFrame3MT101Banques
        lblFrame3MT101BanquesNom.TabIndex = 4
        '
        'lcgFrame3MT101Banques
        '
        lcgFrame3MT101Banques.CustomizationFormText = "lcgFrame3MT101Banques"
        ' Hidden borders, hidden caption and zero spacing turn the root group into an invisible
        ' frame, so only the inner detail group shows a caption and border.
        lcgFrame3MT101Banques.GroupBordersVisible = False
        ' Root items stack vertically. A 3-pixel strip sits at y 0, the detail group runs from y 3
        ' to y 181 (height 178), and the second empty space runs from 181 to 192. So 3 + 178 + 11
        ' = 192, the full height of the root group.
        lcgFrame3MT101Banques.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiFrame3MT101Banques1, esiFrame3MT101Banques2, lcgFrame3MT101BanquesDetail})
        lcgFrame3MT101Banques.Location = New System.Drawing.Point(0, 0)
        lcgFrame3MT101Banques.Name = "lcgFrame3MT101Banques"
        lcgFrame3MT101Banques.Size = New System.Drawing.Size(1010, 192)
        lcgFrame3MT101Banques.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3MT101Banques.Text = "lcgFrame3MT101Banques"
        lcgFrame3MT101Banques.TextVisible = False
        '
        'esiFrame3MT101Banques1
        '
        esiFrame3MT101Banques1.CustomizationFormText = "esiFrame3MT101Banques1"
        esiFrame3MT101Banques1.Location = New System.Drawing.Point(0, 0)
        ' MaxSize width 0 with Custom constraints leaves the width free, while MinSize and MaxSize
        ' both hold the height at 3. This keeps the strip a fixed 3-pixel gap above the detail
        ' group.
        esiFrame3MT101Banques1.MaxSize = New System.Drawing.Size(0, 3)
        esiFrame3MT101Banques1.MinSize = New System.Drawing.Size(3, 3)
        esiFrame3MT101Banques1.Name = "esiFrame3MT101Banques1"
        esiFrame3MT101Banques1.Size = New System.Drawing.Size(1010, 3)
        esiFrame3MT101Banques1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3MT101Banques1.Text = "esiFrame3MT101Banques1"
        esiFrame3MT101Banques1.TextSize = New System.Drawing.Size(0, 0)
        '
        'esiFrame3MT101Banques2
        '
        esiFrame3MT101Banques2.CustomizationFormText = "EmptySpaceItem2"
        esiFrame3MT101Banques2.Location = New System.Drawing.Point(0, 181)
        ' Unlike the top strip, this item has only a 1 x 1 minimum and no height cap. When the
        ' panel is taller than 192 pixels, extra height can go here while the label rows keep
        ' their fixed 24-pixel height.
        esiFrame3MT101Banques2.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3MT101Banques2.Name = "esiFrame3MT101Banques2"
        esiFrame3MT101Banques2.Size = New System.Drawing.Size(1010, 11)
        esiFrame3MT101Banques2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3MT101Banques2.Text = "esiFrame3MT101Banques2"
        esiFrame3MT101Banques2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgFrame3MT101BanquesDetail
        '
        lcgFrame3MT101BanquesDetail.CustomizationFormText = "Détail de la banque sélectionnée"
        ' The six items stack by their Location y values, not by their order in this array. Name
        ' is at 0, BIC code at 24, the first address line at 48, the second at 72, the third at 96
        ' and country code at 120. Each row is 24 pixels high, 144 in all, so 34 of the group's
        ' 178 pixels are left for its caption and padding.
        lcgFrame3MT101BanquesDetail.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3MT101BanquesNom, lciFrame3MT101BanquesAdresse1, lvlFrame3MT101BanquesAdresse1, lciFrame3MT101BanquesAdresse3, lciFrame3MT101BanquesCodeBic, lciFrame3MT101BanquesCodePays})
        lcgFrame3MT101BanquesDetail.Location = New System.Drawing.Point(0, 3)
        lcgFrame3MT101BanquesDetail.Name = "lcgFrame3MT101BanquesDetail"
        lcgFrame3MT101BanquesDetail.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcgFrame3MT101BanquesDetail.Size = New System.Drawing.Size(1010, 178)
        lcgFrame3MT101BanquesDetail.Text = "Détail de la banque sélectionnée"
        '
        'lciFrame3MT101BanquesNom
        '
        lciFrame3MT101BanquesNom.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3MT101BanquesNom.AppearanceItemCaption.Options.UseFont = True
        lciFrame3MT101BanquesNom.Control = lblFrame3MT101BanquesNom
        lciFrame3MT101BanquesNom.CustomizationFormText = "Nom :"
        lciFrame3MT101BanquesNom.Location = New System.Drawing.Point(0, 0)
        ' MinSize and MaxSize both hold the height at 24, and MaxSize width 0 leaves the width
        ' unbounded. The name row's minimum width is 11, whereas the other rows ask for 275.
        lciFrame3MT101BanquesNom.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3MT101BanquesNom.MinSize = New System.Drawing.Size(11, 24)
        lciFrame3MT101BanquesNom.Name = "lciFrame3MT101BanquesNom"
        lciFrame3MT101BanquesNom.Size = New System.Drawing.Size(986, 24)
        lciFrame3MT101BanquesNom.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101BanquesNom.Text = "Nom :"
        ' Every row uses a 64 x 13 caption TextSize, so the caption column has one width and the
        ' hosted labels all start at the same x, 82.
        lciFrame3MT101BanquesNom.TextSize = New System.Drawing.Size(64, 13)
        '
        'lciFrame3MT101BanquesAdresse1
        '
        lciFrame3MT101BanquesAdresse1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3MT101BanquesAdresse1.AppearanceItemCaption.Options.UseFont = True
        lciFrame3MT101BanquesAdresse1.Control = lblFrame3MT101BanquesAdresse1
        lciFrame3MT101BanquesAdresse1.CustomizationFormText = "Adresse :"
        lciFrame3MT101BanquesAdresse1.Location = New System.Drawing.Point(0, 48)
        lciFrame3MT101BanquesAdresse1.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3MT101BanquesAdresse1.MinSize = New System.Drawing.Size(275, 24)
        lciFrame3MT101BanquesAdresse1.Name = "lciFrame3MT101BanquesAdresse1"
        lciFrame3MT101BanquesAdresse1.Size = New System.Drawing.Size(986, 24)
        lciFrame3MT101BanquesAdresse1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101BanquesAdresse1.Text = "Adresse :"
        lciFrame3MT101BanquesAdresse1.TextSize = New System.Drawing.Size(64, 13)
        '
        'lvlFrame3MT101BanquesAdresse1
        '
        lvlFrame3MT101BanquesAdresse1.Control = lvlFrame3MT101BanquesAdresse2
        lvlFrame3MT101BanquesAdresse1.CustomizationFormText = " "
        lvlFrame3MT101BanquesAdresse1.Location = New System.Drawing.Point(0, 72)
        lvlFrame3MT101BanquesAdresse1.MaxSize = New System.Drawing.Size(0, 24)
        lvlFrame3MT101BanquesAdresse1.MinSize = New System.Drawing.Size(275, 24)
        lvlFrame3MT101BanquesAdresse1.Name = "lvlFrame3MT101BanquesAdresse1"
        lvlFrame3MT101BanquesAdresse1.Size = New System.Drawing.Size(986, 24)
        lvlFrame3MT101BanquesAdresse1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lvlFrame3MT101BanquesAdresse1.Text = " "
        lvlFrame3MT101BanquesAdresse1.TextSize = New System.Drawing.Size(64, 13)
        '
        'lciFrame3MT101BanquesAdresse3
        '
        lciFrame3MT101BanquesAdresse3.Control = lvlFrame3MT101BanquesAdresse3
        lciFrame3MT101BanquesAdresse3.CustomizationFormText = " "
        lciFrame3MT101BanquesAdresse3.Location = New System.Drawing.Point(0, 96)
        lciFrame3MT101BanquesAdresse3.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3MT101BanquesAdresse3.MinSize = New System.Drawing.Size(275, 24)
        lciFrame3MT101BanquesAdresse3.Name = "lciFrame3MT101BanquesAdresse3"
        lciFrame3MT101BanquesAdresse3.Size = New System.Drawing.Size(986, 24)
        lciFrame3MT101BanquesAdresse3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101BanquesAdresse3.Text = " "
        lciFrame3MT101BanquesAdresse3.TextSize = New System.Drawing.Size(64, 13)
        '
        'lciFrame3MT101BanquesCodeBic
        '
        lciFrame3MT101BanquesCodeBic.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3MT101BanquesCodeBic.AppearanceItemCaption.Options.UseFont = True
        lciFrame3MT101BanquesCodeBic.Control = lblFrame3MT101BanquesCodeBic
        lciFrame3MT101BanquesCodeBic.CustomizationFormText = "Code BIC"
        lciFrame3MT101BanquesCodeBic.Location = New System.Drawing.Point(0, 24)
        lciFrame3MT101BanquesCodeBic.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3MT101BanquesCodeBic.MinSize = New System.Drawing.Size(275, 24)
        lciFrame3MT101BanquesCodeBic.Name = "lciFrame3MT101BanquesCodeBic"
        lciFrame3MT101BanquesCodeBic.Size = New System.Drawing.Size(986, 24)
        lciFrame3MT101BanquesCodeBic.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101BanquesCodeBic.Text = "Code BIC"
        lciFrame3MT101BanquesCodeBic.TextSize = New System.Drawing.Size(64, 13)
        '
        'lciFrame3MT101BanquesCodePays
        '
        lciFrame3MT101BanquesCodePays.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3MT101BanquesCodePays.AppearanceItemCaption.Options.UseFont = True
        lciFrame3MT101BanquesCodePays.Control = lblFrame3MT101BanquesCodePays
        lciFrame3MT101BanquesCodePays.CustomizationFormText = "Code pays :"
        ' Country code is the bottom row at y 120, so its label's starting y of 155 comes after
        ' the third address line's 131. Each label's starting y is 24 below the one above it: 35,
        ' 59, 83, 107, 131, 155.
        lciFrame3MT101BanquesCodePays.Location = New System.Drawing.Point(0, 120)
        lciFrame3MT101BanquesCodePays.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3MT101BanquesCodePays.MinSize = New System.Drawing.Size(275, 24)
        lciFrame3MT101BanquesCodePays.Name = "lciFrame3MT101BanquesCodePays"
        lciFrame3MT101BanquesCodePays.Size = New System.Drawing.Size(986, 24)
        lciFrame3MT101BanquesCodePays.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101BanquesCodePays.Text = "Code pays :"
        lciFrame3MT101BanquesCodePays.TextSize = New System.Drawing.Size(64, 13)
        '
        'pcFrame3MT101Banques
        '
        pcFrame3MT101Banques.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The borderless panel fills its parent and holds the layout control, which fills the
        ' panel in turn. Resizing kpFrame3_RFT3 therefore resizes the whole detail area, and the
        ' panel is the one control this routine adds to that host.
        pcFrame3MT101Banques.Controls.Add(lcFrame3MT101Banques)
        pcFrame3MT101Banques.Dock = System.Windows.Forms.DockStyle.Fill
        pcFrame3MT101Banques.Location = New System.Drawing.Point(0, 0)
        pcFrame3MT101Banques.Name = "pcFrame3MT101Banques"
        pcFrame3MT101Banques.Size = New System.Drawing.Size(1010, 192)
        pcFrame3MT101Banques.TabIndex = 3
        '
        'Frame MT101 Banques
        '
        Call gfrmMainForm.kpFrame3_RFT3.Controls.Add(pcFrame3MT101Banques)

        ' EndInit runs in the same order as BeginInit above. The layout control resumes with
        ' False, so it does not lay out yet; the later ResumeLayout(True) calls on the panel and
        ' on kpFrame3_RFT3 carry out the pending layout once the panel is in place.
        CType(lcFrame3MT101Banques, System.ComponentModel.ISupportInitialize).EndInit()
        lcFrame3MT101Banques.ResumeLayout(False)
        CType(lcgFrame3MT101Banques, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3MT101Banques1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3MT101Banques2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3MT101BanquesDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101BanquesNom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101BanquesAdresse1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lvlFrame3MT101BanquesAdresse1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101BanquesAdresse3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101BanquesCodeBic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101BanquesCodePays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcFrame3MT101Banques, System.ComponentModel.ISupportInitialize).EndInit()
        pcFrame3MT101Banques.ResumeLayout(True)

        ' The host is resumed last, after the panel has been added to it, so the new panel is
        ' docked and sized in one pass together with the host's other contents.
        gfrmMainForm.kpFrame3_RFT3.ResumeLayout(True)


    End Sub

End Module
