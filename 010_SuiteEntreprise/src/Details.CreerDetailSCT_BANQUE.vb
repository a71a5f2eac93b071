' Builds a read-only bank detail panel at runtime and docks it into the main form's kpFrame3_SCT3
' container. Three label controls for the name, BIC code and country code sit in a DevExpress
' layout control, each wrapped in a bold-captioned layout item. Those items are grouped under the
' caption "Détail de la banque sélectionnée", with a spacer above and below the group. The layout
' control fills a borderless panel, and that panel is added to the host. The single method creates
' every component first, suspends initialization and layout, sets the properties, and then resumes
' everything in a matched order.
Partial Module Details

    ''' <summary>
    ''' Module-level WithEvents fields hold the generated controls so that code elsewhere in the
    ''' assembly can reach them; they stay Nothing until CreerDetailSCT_BANQUE runs.
    ''' </summary>
    Friend WithEvents lciFrame3SCTBanquesNom As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblFrame3SCTBanquesNom As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcFrame3SCTBanques As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lblFrame3SCTBanquesCodeBic As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SCTBanquesCodePays As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcgFrame3SCTBanques As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents esiFrame3SCTBanques1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esiFrame3SCTBanques2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcgFrame3SCTBanquesDetail As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFrame3SCTBanquesCodeBic As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SCTBanquesCodePays As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pcFrame3SCTBanques As DevExpress.XtraEditors.PanelControl
    Public Sub CreerDetailSCT_BANQUE()
        ' Every instance is created before any property is set, because later assignments refer to
        ' each other (Control, StyleController, Root, Items) and would otherwise meet Nothing.
        lciFrame3SCTBanquesNom = New DevExpress.XtraLayout.LayoutControlItem()
        lblFrame3SCTBanquesNom = New DevExpress.XtraEditors.LabelControl()
        lcFrame3SCTBanques = New DevExpress.XtraLayout.LayoutControl()
        lblFrame3SCTBanquesCodeBic = New DevExpress.XtraEditors.LabelControl()
        lblFrame3SCTBanquesCodePays = New DevExpress.XtraEditors.LabelControl()
        lcgFrame3SCTBanques = New DevExpress.XtraLayout.LayoutControlGroup()
        esiFrame3SCTBanques1 = New DevExpress.XtraLayout.EmptySpaceItem()
        esiFrame3SCTBanques2 = New DevExpress.XtraLayout.EmptySpaceItem()
        lcgFrame3SCTBanquesDetail = New DevExpress.XtraLayout.LayoutControlGroup()
        lciFrame3SCTBanquesCodeBic = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3SCTBanquesCodePays = New DevExpress.XtraLayout.LayoutControlItem()
        pcFrame3SCTBanques = New DevExpress.XtraEditors.PanelControl()
        ' Each BeginInit or SuspendLayout here is matched by an EndInit or ResumeLayout at the end
        ' of the method, so no layout pass runs while the properties are half set.
        CType(lciFrame3SCTBanquesNom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcFrame3SCTBanques, System.ComponentModel.ISupportInitialize).BeginInit()
        lcFrame3SCTBanques.SuspendLayout()
        CType(lcgFrame3SCTBanques, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SCTBanques1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SCTBanques2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3SCTBanquesDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SCTBanquesCodeBic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SCTBanquesCodePays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcFrame3SCTBanques, System.ComponentModel.ISupportInitialize).BeginInit()
        pcFrame3SCTBanques.SuspendLayout()

        ' The host container is suspended too, so adding the panel triggers no layout pass before
        ' the final ResumeLayout(True).
        General.gfrmMainForm.kpFrame3_SCT3.SuspendLayout()

        '
        'lciFrame3SCTBanquesNom
        '
        lciFrame3SCTBanquesNom.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' Without UseFont the bold Tahoma font assigned above would be ignored and the caption
        ' would keep the default appearance.
        lciFrame3SCTBanquesNom.AppearanceItemCaption.Options.UseFont = True
        ' Binding the label as the item's Control lets the layout control position and size it, so
        ' the label's own Location and Size below are overridden.
        lciFrame3SCTBanquesNom.Control = lblFrame3SCTBanquesNom
        lciFrame3SCTBanquesNom.CustomizationFormText = "Nom :"
        lciFrame3SCTBanquesNom.Location = New System.Drawing.Point(0, 0)
        ' With SizeConstraintsType.Custom the Min/Max sizes take effect: a width of 0 in MaxSize
        ' leaves the width unbounded, and min and max height are both 24, which fixes the row at
        ' 24 pixels.
        lciFrame3SCTBanquesNom.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SCTBanquesNom.MinSize = New System.Drawing.Size(4, 24)
        lciFrame3SCTBanquesNom.Name = "lciFrame3SCTBanquesNom"
        lciFrame3SCTBanquesNom.Size = New System.Drawing.Size(1033, 24)
        lciFrame3SCTBanquesNom.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SCTBanquesNom.Text = "Nom :"
        ' All three items share a 64x13 caption size, so their captions align and the labels all
        ' start at the same x (82).
        lciFrame3SCTBanquesNom.TextSize = New System.Drawing.Size(64, 13)
        '
        'lblFrame3SCTBanquesNom
        '
        lblFrame3SCTBanquesNom.Location = New System.Drawing.Point(82, 35)
        lblFrame3SCTBanquesNom.Name = "lblFrame3SCTBanquesNom"
        lblFrame3SCTBanquesNom.Size = New System.Drawing.Size(961, 20)
        ' StyleController makes the label take its look from the layout control.
        lblFrame3SCTBanquesNom.StyleController = lcFrame3SCTBanques
        ' Tab indices are Nom 4, CodePays 5, CodeBic 6, so the tab order visits the country code
        ' before the BIC, even though the BIC row is drawn above it.
        lblFrame3SCTBanquesNom.TabIndex = 4
        '
        'lcFrame3SCTBanques
        '
        lcFrame3SCTBanques.AllowCustomizationMenu = False

        ' The labels must be children of the layout control for the layout items bound to them to
        ' display them.
        lcFrame3SCTBanques.Controls.Add(lblFrame3SCTBanquesCodeBic)
        lcFrame3SCTBanques.Controls.Add(lblFrame3SCTBanquesCodePays)
        lcFrame3SCTBanques.Controls.Add(lblFrame3SCTBanquesNom)

        lcFrame3SCTBanques.Dock = System.Windows.Forms.DockStyle.Fill

        lcFrame3SCTBanques.Location = New System.Drawing.Point(0, 0)
        lcFrame3SCTBanques.Name = "lcFrame3SCTBanques"
        ' Root is the outer group that holds the spacers and the captioned detail group.
        lcFrame3SCTBanques.Root = lcgFrame3SCTBanques
        lcFrame3SCTBanques.Size = New System.Drawing.Size(1057, 124)
        lcFrame3SCTBanques.TabIndex = 1
        lcFrame3SCTBanques.Text = "LayoutControl1"
        '
        'lblFrame3SCTBanquesCodeBic
        '
        lblFrame3SCTBanquesCodeBic.Location = New System.Drawing.Point(82, 59)
        lblFrame3SCTBanquesCodeBic.Name = "lblFrame3SCTBanquesCodeBic"
        lblFrame3SCTBanquesCodeBic.Size = New System.Drawing.Size(961, 20)
        lblFrame3SCTBanquesCodeBic.StyleController = lcFrame3SCTBanques
        lblFrame3SCTBanquesCodeBic.TabIndex = 6
        '
        'lblFrame3SCTBanquesCodePays
        '
        lblFrame3SCTBanquesCodePays.Location = New System.Drawing.Point(82, 83)
        lblFrame3SCTBanquesCodePays.Name = "lblFrame3SCTBanquesCodePays"
        lblFrame3SCTBanquesCodePays.Size = New System.Drawing.Size(961, 20)
        lblFrame3SCTBanquesCodePays.StyleController = lcFrame3SCTBanques
        lblFrame3SCTBanquesCodePays.TabIndex = 5
        '
        'lcgFrame3SCTBanques
        '
        lcgFrame3SCTBanques.CustomizationFormText = "lcgFrame3SCTBanques"
        ' Hiding the borders makes the outer group an invisible container, so only the inner
        ' detail group shows a frame and caption.
        lcgFrame3SCTBanques.GroupBordersVisible = False

        ' The outer group stacks three items vertically: a spacer at y 0 and 3 pixels tall, the
        ' detail group at y 3 and 106 tall, and a spacer at y 109 and 15 tall. That gives 3 + 106
        ' + 15 = 124, the height of the layout control.
        lcgFrame3SCTBanques.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiFrame3SCTBanques1, esiFrame3SCTBanques2, lcgFrame3SCTBanquesDetail})

        lcgFrame3SCTBanques.Location = New System.Drawing.Point(0, 0)
        lcgFrame3SCTBanques.Name = "lcgFrame3SCTBanques"
        lcgFrame3SCTBanques.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        lcgFrame3SCTBanques.Size = New System.Drawing.Size(1057, 124)
        lcgFrame3SCTBanques.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3SCTBanques.Text = "lcgFrame3SCTBanques"
        lcgFrame3SCTBanques.TextVisible = False

        '
        'esiFrame3SCTBanques1
        '
        esiFrame3SCTBanques1.CustomizationFormText = "esiFrame3SCTBanques1"
        esiFrame3SCTBanques1.Location = New System.Drawing.Point(0, 0)
        ' Min and max height are both 3, which fixes a 3-pixel gap above the detail group.
        esiFrame3SCTBanques1.MaxSize = New System.Drawing.Size(0, 3)
        esiFrame3SCTBanques1.MinSize = New System.Drawing.Size(3, 3)
        esiFrame3SCTBanques1.Name = "esiFrame3SCTBanques1"
        esiFrame3SCTBanques1.Size = New System.Drawing.Size(1057, 3)
        esiFrame3SCTBanques1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3SCTBanques1.Text = "esiFrame3SCTBanques1"
        esiFrame3SCTBanques1.TextSize = New System.Drawing.Size(0, 0)
        '
        'esiFrame3SCTBanques2
        '
        esiFrame3SCTBanques2.CustomizationFormText = "EmptySpaceItem2"
        ' Only a minimum of 1x1 is set for the lower spacer, so it can shrink toward 1 pixel.
        esiFrame3SCTBanques2.Location = New System.Drawing.Point(0, 109)
        esiFrame3SCTBanques2.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3SCTBanques2.Name = "esiFrame3SCTBanques2"
        esiFrame3SCTBanques2.Size = New System.Drawing.Size(1057, 15)
        esiFrame3SCTBanques2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3SCTBanques2.Text = "esiFrame3SCTBanques2"
        esiFrame3SCTBanques2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgFrame3SCTBanquesDetail
        '
        lcgFrame3SCTBanquesDetail.CustomizationFormText = "Détail de la banque sélectionnée"
        ' The three rows sit at y 0, 24 and 48 inside the group, one below the other, taking 72
        ' pixels.
        lcgFrame3SCTBanquesDetail.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3SCTBanquesNom, lciFrame3SCTBanquesCodeBic, lciFrame3SCTBanquesCodePays})
        lcgFrame3SCTBanquesDetail.Location = New System.Drawing.Point(0, 3)
        lcgFrame3SCTBanquesDetail.Name = "lcgFrame3SCTBanquesDetail"
        ' Side padding of 9 pixels on each side indents the rows from the group frame; top and
        ' bottom padding are 1.
        lcgFrame3SCTBanquesDetail.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcgFrame3SCTBanquesDetail.Size = New System.Drawing.Size(1057, 106)
        lcgFrame3SCTBanquesDetail.Text = "Détail de la banque sélectionnée"
        '
        'lciFrame3SCTBanquesCodeBic
        '
        lciFrame3SCTBanquesCodeBic.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SCTBanquesCodeBic.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SCTBanquesCodeBic.Control = lblFrame3SCTBanquesCodeBic
        lciFrame3SCTBanquesCodeBic.CustomizationFormText = "Code BIC"
        lciFrame3SCTBanquesCodeBic.Location = New System.Drawing.Point(0, 24)
        lciFrame3SCTBanquesCodeBic.MaxSize = New System.Drawing.Size(0, 24)
        ' The BIC and country rows require at least 275 pixels of width, while the name row
        ' accepts as little as 4.
        lciFrame3SCTBanquesCodeBic.MinSize = New System.Drawing.Size(275, 24)
        lciFrame3SCTBanquesCodeBic.Name = "lciFrame3SCTBanquesCodeBic"
        lciFrame3SCTBanquesCodeBic.Size = New System.Drawing.Size(1033, 24)
        lciFrame3SCTBanquesCodeBic.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SCTBanquesCodeBic.Text = "Code BIC"
        lciFrame3SCTBanquesCodeBic.TextSize = New System.Drawing.Size(64, 13)
        '
        'lciFrame3SCTBanquesCodePays
        '
        lciFrame3SCTBanquesCodePays.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SCTBanquesCodePays.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SCTBanquesCodePays.Control = lblFrame3SCTBanquesCodePays
        lciFrame3SCTBanquesCodePays.CustomizationFormText = "Code pays :"
        lciFrame3SCTBanquesCodePays.Location = New System.Drawing.Point(0, 48)
        lciFrame3SCTBanquesCodePays.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SCTBanquesCodePays.MinSize = New System.Drawing.Size(275, 24)
        lciFrame3SCTBanquesCodePays.Name = "lciFrame3SCTBanquesCodePays"
        lciFrame3SCTBanquesCodePays.Size = New System.Drawing.Size(1033, 24)
        lciFrame3SCTBanquesCodePays.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SCTBanquesCodePays.Text = "Code pays :"
        lciFrame3SCTBanquesCodePays.TextSize = New System.Drawing.Size(64, 13)
        '
        'pcFrame3SCTBanques
        '
        pcFrame3SCTBanques.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        pcFrame3SCTBanques.Controls.Add(lcFrame3SCTBanques)
        pcFrame3SCTBanques.Dock = System.Windows.Forms.DockStyle.Fill
        pcFrame3SCTBanques.Location = New System.Drawing.Point(0, 0)
        pcFrame3SCTBanques.Name = "pcFrame3SCTBanques"
        pcFrame3SCTBanques.Size = New System.Drawing.Size(1057, 124)
        pcFrame3SCTBanques.TabIndex = 7

        ' This line needs General.gfrmMainForm and its kpFrame3_SCT3 to exist already; otherwise
        ' it throws a NullReferenceException.
        General.gfrmMainForm.kpFrame3_SCT3.Controls.Add(pcFrame3SCTBanques)

        ' EndInit is called on the same components in the same order as BeginInit.
        CType(lciFrame3SCTBanquesNom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcFrame3SCTBanques, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(False) does not force an immediate layout pass; the host's final
        ' ResumeLayout(True) performs it.
        lcFrame3SCTBanques.ResumeLayout(False)
        CType(lcgFrame3SCTBanques, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SCTBanques1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SCTBanques2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3SCTBanquesDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SCTBanquesCodeBic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SCTBanquesCodePays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcFrame3SCTBanques, System.ComponentModel.ISupportInitialize).EndInit()
        pcFrame3SCTBanques.ResumeLayout(False)

        ' Passing True runs the pending layout at once, so the whole new panel is laid out in one
        ' pass after everything is attached.
        General.gfrmMainForm.kpFrame3_SCT3.ResumeLayout(True)
    End Sub
End Module
