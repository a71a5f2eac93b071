' Builds, in code, a read-only detail view for one bank and places it in the main form's container
' kpFrame3_83. The view is a DevExpress layout with bold captions and empty label controls for the
' name, the BIC code, three address lines and the country code. CreerDetailVIRINT_BANQUE creates
' every component and wraps the property setup between BeginInit/SuspendLayout and
' EndInit/ResumeLayout. It wires the chain panel → layout control → invisible root group →
' captioned detail group → six 24-pixel rows. The labels get no text here, so they show empty
' until their Text is set, and gfrmMainForm must already exist when the method runs.
Partial Module Details


    ''' <summary>
    ''' Each call creates a fresh set of components, overwrites the references held in the module's
    ''' fields and adds one more panel to kpFrame3_83. Panels added by an earlier call stay in that
    ''' container. The layout is designed at 1026 by 197 pixels and then stretched to the container
    ''' by docking.
    ''' </summary>
    Public Sub CreerDetailVIRINT_BANQUE()

        ' Every object must exist before the property block below, because items and groups
        ' reference one another. For example, the Nom item points at its label, and the detail
        ' group lists the row items.
        lciFrame3VirIntBanquesNom = New DevExpress.XtraLayout.LayoutControlItem()
        lblFrame3VirIntBanquesNom = New DevExpress.XtraEditors.LabelControl()
        lcFrame3VirIntBanques = New DevExpress.XtraLayout.LayoutControl()
        lvlFrame3VirIntBanquesAdresse3 = New DevExpress.XtraEditors.LabelControl()
        lvlFrame3VirIntBanquesAdresse2 = New DevExpress.XtraEditors.LabelControl()
        lblFrame3VirIntBanquesAdresse1 = New DevExpress.XtraEditors.LabelControl()
        lblFrame3VirIntBanquesCodeBic = New DevExpress.XtraEditors.LabelControl()
        lblFrame3VirIntBanquesCodePays = New DevExpress.XtraEditors.LabelControl()
        lcgFrame3VirIntBanques = New DevExpress.XtraLayout.LayoutControlGroup()
        esiFrame3VirIntBanques1 = New DevExpress.XtraLayout.EmptySpaceItem()
        esiFrame3VirIntBanques2 = New DevExpress.XtraLayout.EmptySpaceItem()
        lcgFrame3VirIntBanquesDetail = New DevExpress.XtraLayout.LayoutControlGroup()
        lciFrame3VirIntBanquesAdresse1 = New DevExpress.XtraLayout.LayoutControlItem()
        lvlFrame3VirIntBanquesAdresse1 = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3VirIntBanquesAdresse3 = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3VirIntBanquesCodeBic = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3VirIntBanquesCodePays = New DevExpress.XtraLayout.LayoutControlItem()
        pcFrame3VirIntBanques = New DevExpress.XtraEditors.PanelControl()

        ' BeginInit on each ISupportInitialize component defers layout and validation until all
        ' properties are set, as does SuspendLayout on the layout control, the panel and the host
        ' container. Without them, each assignment could trigger a relayout of half-wired items.
        ' Each BeginInit here is matched by an EndInit near the end of the method, in the same
        ' order.
        CType(lciFrame3VirIntBanquesNom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcFrame3VirIntBanques, System.ComponentModel.ISupportInitialize).BeginInit()
        lcFrame3VirIntBanques.SuspendLayout()
        CType(lcgFrame3VirIntBanques, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3VirIntBanques1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3VirIntBanques2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3VirIntBanquesDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntBanquesAdresse1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lvlFrame3VirIntBanquesAdresse1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntBanquesAdresse3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntBanquesCodeBic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntBanquesCodePays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcFrame3VirIntBanques, System.ComponentModel.ISupportInitialize).BeginInit()
        pcFrame3VirIntBanques.SuspendLayout()
        gfrmMainForm.kpFrame3_83.SuspendLayout()

        ' Row captions use bold Tahoma 8.25 pt, and UseFont = True makes this appearance font
        ' override the default caption font. Only the four rows with a real caption (Nom, Adresse,
        ' Code BIC, Code pays) get it; the two continuation address rows keep the regular font.
        lciFrame3VirIntBanquesNom.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirIntBanquesNom.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirIntBanquesNom.Control = lblFrame3VirIntBanquesNom
        lciFrame3VirIntBanquesNom.CustomizationFormText = "Nom :"
        lciFrame3VirIntBanquesNom.Location = New System.Drawing.Point(0, 0)
        ' With SizeConstraintsType.Custom, a MaxSize width of 0 leaves the width unbounded, while
        ' a height of 24 in both MinSize and MaxSize pins the row at 24 pixels. Rows can therefore
        ' stretch horizontally only. Every row item repeats this 0/24 pattern.
        lciFrame3VirIntBanquesNom.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirIntBanquesNom.MinSize = New System.Drawing.Size(4, 24)
        lciFrame3VirIntBanquesNom.Name = "lciFrame3VirIntBanquesNom"
        lciFrame3VirIntBanquesNom.Size = New System.Drawing.Size(1002, 24)
        lciFrame3VirIntBanquesNom.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntBanquesNom.Text = "Nom :"
        ' All six rows share a TextSize of 64 by 13, so the caption column has a single width and
        ' the values line up vertically.
        lciFrame3VirIntBanquesNom.TextSize = New System.Drawing.Size(64, 13)
        ' Label coordinates follow the row grid: x is 82, and each label's y is its row item's y
        ' plus 35. For example, the Nom row at 0 gives 35, Code BIC at 24 gives 59, and Code pays
        ' at 120 gives 155. With a width of 930, the labels end at 1012, inside the 1026-pixel
        ' control.
        lblFrame3VirIntBanquesNom.Location = New System.Drawing.Point(82, 35)
        lblFrame3VirIntBanquesNom.Name = "lblFrame3VirIntBanquesNom"
        lblFrame3VirIntBanquesNom.Size = New System.Drawing.Size(930, 20)
        lblFrame3VirIntBanquesNom.StyleController = lcFrame3VirIntBanques
        lblFrame3VirIntBanquesNom.TabIndex = 4
        ' With the customization menu disabled, users can't open the layout's context menu to
        ' rearrange or hide items at runtime.
        lcFrame3VirIntBanques.AllowCustomizationMenu = False
        ' All six labels are parented to the layout control here. The row each label occupies is
        ' set by the Control property of the layout items below, not by the order of these Add
        ' calls.
        lcFrame3VirIntBanques.Controls.Add(lvlFrame3VirIntBanquesAdresse3)
        lcFrame3VirIntBanques.Controls.Add(lvlFrame3VirIntBanquesAdresse2)
        lcFrame3VirIntBanques.Controls.Add(lblFrame3VirIntBanquesAdresse1)
        lcFrame3VirIntBanques.Controls.Add(lblFrame3VirIntBanquesCodeBic)
        lcFrame3VirIntBanques.Controls.Add(lblFrame3VirIntBanquesCodePays)
        lcFrame3VirIntBanques.Controls.Add(lblFrame3VirIntBanquesNom)
        lcFrame3VirIntBanques.Dock = System.Windows.Forms.DockStyle.Fill
        lcFrame3VirIntBanques.Location = New System.Drawing.Point(0, 0)
        lcFrame3VirIntBanques.Name = "lcFrame3VirIntBanques"
        ' The root is an invisible top group with no borders, no caption and zero spacing, so only
        ' the captioned detail group shows a frame.
        lcFrame3VirIntBanques.Root = lcgFrame3VirIntBanques
        lcFrame3VirIntBanques.Size = New System.Drawing.Size(1026, 197)
        lcFrame3VirIntBanques.TabIndex = 1
        lcFrame3VirIntBanques.Text = "LayoutControl1"
        lvlFrame3VirIntBanquesAdresse3.Location = New System.Drawing.Point(82, 131)
        lvlFrame3VirIntBanquesAdresse3.Name = "lvlFrame3VirIntBanquesAdresse3"
        lvlFrame3VirIntBanquesAdresse3.Size = New System.Drawing.Size(930, 20)
        lvlFrame3VirIntBanquesAdresse3.StyleController = lcFrame3VirIntBanques
        lvlFrame3VirIntBanquesAdresse3.TabIndex = 9
        lvlFrame3VirIntBanquesAdresse2.Location = New System.Drawing.Point(82, 107)
        lvlFrame3VirIntBanquesAdresse2.Name = "lvlFrame3VirIntBanquesAdresse2"
        lvlFrame3VirIntBanquesAdresse2.Size = New System.Drawing.Size(930, 20)
        lvlFrame3VirIntBanquesAdresse2.StyleController = lcFrame3VirIntBanques
        lvlFrame3VirIntBanquesAdresse2.TabIndex = 8
        lblFrame3VirIntBanquesAdresse1.Location = New System.Drawing.Point(82, 83)
        lblFrame3VirIntBanquesAdresse1.Name = "lblFrame3VirIntBanquesAdresse1"
        lblFrame3VirIntBanquesAdresse1.Size = New System.Drawing.Size(930, 20)
        lblFrame3VirIntBanquesAdresse1.StyleController = lcFrame3VirIntBanques
        lblFrame3VirIntBanquesAdresse1.TabIndex = 7
        lblFrame3VirIntBanquesCodeBic.Location = New System.Drawing.Point(82, 59)
        lblFrame3VirIntBanquesCodeBic.Name = "lblFrame3VirIntBanquesCodeBic"
        lblFrame3VirIntBanquesCodeBic.Size = New System.Drawing.Size(930, 20)
        lblFrame3VirIntBanquesCodeBic.StyleController = lcFrame3VirIntBanques
        lblFrame3VirIntBanquesCodeBic.TabIndex = 6
        lblFrame3VirIntBanquesCodePays.Location = New System.Drawing.Point(82, 155)
        lblFrame3VirIntBanquesCodePays.Name = "lblFrame3VirIntBanquesCodePays"
        lblFrame3VirIntBanquesCodePays.Size = New System.Drawing.Size(930, 20)
        lblFrame3VirIntBanquesCodePays.StyleController = lcFrame3VirIntBanques
        lblFrame3VirIntBanquesCodePays.TabIndex = 5
        lcgFrame3VirIntBanques.CustomizationFormText = "lcgFrame3VirIntBanques"
        lcgFrame3VirIntBanques.GroupBordersVisible = False
        ' The root stacks three items vertically: a 3-pixel spacer at y 0, the detail group at y 3
        ' with height 178, and a second spacer at y 181 with height 16. Since 3 + 178 + 16 = 197,
        ' they fill the control's full height.
        lcgFrame3VirIntBanques.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiFrame3VirIntBanques1, esiFrame3VirIntBanques2, lcgFrame3VirIntBanquesDetail})
        lcgFrame3VirIntBanques.Location = New System.Drawing.Point(0, 0)
        lcgFrame3VirIntBanques.Name = "lcgFrame3VirIntBanques"
        lcgFrame3VirIntBanques.Size = New System.Drawing.Size(1026, 197)
        lcgFrame3VirIntBanques.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3VirIntBanques.Text = "lcgFrame3VirIntBanques"
        lcgFrame3VirIntBanques.TextVisible = False
        esiFrame3VirIntBanques1.CustomizationFormText = "esiFrame3VirIntBanques1"
        esiFrame3VirIntBanques1.Location = New System.Drawing.Point(0, 0)
        ' Equal min and max heights of 3 keep this top spacer a fixed 3-pixel gap, while the max
        ' width of 0 lets it span the full width.
        esiFrame3VirIntBanques1.MaxSize = New System.Drawing.Size(0, 3)
        esiFrame3VirIntBanques1.MinSize = New System.Drawing.Size(3, 3)
        esiFrame3VirIntBanques1.Name = "esiFrame3VirIntBanques1"
        esiFrame3VirIntBanques1.Size = New System.Drawing.Size(1026, 3)
        esiFrame3VirIntBanques1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3VirIntBanques1.Text = "esiFrame3VirIntBanques1"
        esiFrame3VirIntBanques1.TextSize = New System.Drawing.Size(0, 0)
        esiFrame3VirIntBanques2.CustomizationFormText = "EmptySpaceItem2"
        esiFrame3VirIntBanques2.Location = New System.Drawing.Point(0, 181)
        ' This bottom spacer has only a 1 by 1 minimum and no MaxSize, so unlike the pinned rows
        ' and the top spacer it is not held at a fixed height.
        esiFrame3VirIntBanques2.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3VirIntBanques2.Name = "esiFrame3VirIntBanques2"
        esiFrame3VirIntBanques2.Size = New System.Drawing.Size(1026, 16)
        esiFrame3VirIntBanques2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3VirIntBanques2.Text = "esiFrame3VirIntBanques2"
        esiFrame3VirIntBanques2.TextSize = New System.Drawing.Size(0, 0)
        lcgFrame3VirIntBanquesDetail.CustomizationFormText = "Détail de la banque sélectionnée"
        ' Row positions step by 24 pixels: Nom at 0, Code BIC at 24, Adresse at 48, the second
        ' address line at 72, the third at 96 and Code pays at 120. That makes six rows totalling
        ' 144 pixels inside the 178-pixel group.
        lcgFrame3VirIntBanquesDetail.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3VirIntBanquesNom, lciFrame3VirIntBanquesAdresse1, lvlFrame3VirIntBanquesAdresse1, lciFrame3VirIntBanquesAdresse3, lciFrame3VirIntBanquesCodeBic, lciFrame3VirIntBanquesCodePays})
        lcgFrame3VirIntBanquesDetail.Location = New System.Drawing.Point(0, 3)
        lcgFrame3VirIntBanquesDetail.Name = "lcgFrame3VirIntBanquesDetail"
        ' Padding of 9 on the left and right and 1 on the top and bottom sets the inner margin
        ' between the captioned group's frame and its rows.
        lcgFrame3VirIntBanquesDetail.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcgFrame3VirIntBanquesDetail.Size = New System.Drawing.Size(1026, 178)
        lcgFrame3VirIntBanquesDetail.Text = "Détail de la banque sélectionnée"
        lciFrame3VirIntBanquesAdresse1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirIntBanquesAdresse1.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirIntBanquesAdresse1.Control = lblFrame3VirIntBanquesAdresse1
        lciFrame3VirIntBanquesAdresse1.CustomizationFormText = "Adresse :"
        lciFrame3VirIntBanquesAdresse1.Location = New System.Drawing.Point(0, 48)
        lciFrame3VirIntBanquesAdresse1.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirIntBanquesAdresse1.MinSize = New System.Drawing.Size(275, 24)
        lciFrame3VirIntBanquesAdresse1.Name = "lciFrame3VirIntBanquesAdresse1"
        lciFrame3VirIntBanquesAdresse1.Size = New System.Drawing.Size(1002, 24)
        lciFrame3VirIntBanquesAdresse1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntBanquesAdresse1.Text = "Adresse :"
        lciFrame3VirIntBanquesAdresse1.TextSize = New System.Drawing.Size(64, 13)
        ' The item named lvlFrame3VirIntBanquesAdresse1 hosts the label
        ' lvlFrame3VirIntBanquesAdresse2, giving the second address line at y 72. Its blank
        ' caption, together with the shared 64-pixel TextSize, keeps this value aligned under the
        ' first address line.
        lvlFrame3VirIntBanquesAdresse1.Control = lvlFrame3VirIntBanquesAdresse2
        lvlFrame3VirIntBanquesAdresse1.CustomizationFormText = " "
        lvlFrame3VirIntBanquesAdresse1.Location = New System.Drawing.Point(0, 72)
        lvlFrame3VirIntBanquesAdresse1.MaxSize = New System.Drawing.Size(0, 24)
        lvlFrame3VirIntBanquesAdresse1.MinSize = New System.Drawing.Size(275, 24)
        lvlFrame3VirIntBanquesAdresse1.Name = "lvlFrame3VirIntBanquesAdresse1"
        lvlFrame3VirIntBanquesAdresse1.Size = New System.Drawing.Size(1002, 24)
        lvlFrame3VirIntBanquesAdresse1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lvlFrame3VirIntBanquesAdresse1.Text = " "
        lvlFrame3VirIntBanquesAdresse1.TextSize = New System.Drawing.Size(64, 13)
        ' This third address row hosts lvlFrame3VirIntBanquesAdresse3 at y 96, with the same blank
        ' caption and regular font as the second line.
        lciFrame3VirIntBanquesAdresse3.Control = lvlFrame3VirIntBanquesAdresse3
        lciFrame3VirIntBanquesAdresse3.CustomizationFormText = " "
        lciFrame3VirIntBanquesAdresse3.Location = New System.Drawing.Point(0, 96)
        lciFrame3VirIntBanquesAdresse3.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirIntBanquesAdresse3.MinSize = New System.Drawing.Size(275, 24)
        lciFrame3VirIntBanquesAdresse3.Name = "lciFrame3VirIntBanquesAdresse3"
        lciFrame3VirIntBanquesAdresse3.Size = New System.Drawing.Size(1002, 24)
        lciFrame3VirIntBanquesAdresse3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntBanquesAdresse3.Text = " "
        lciFrame3VirIntBanquesAdresse3.TextSize = New System.Drawing.Size(64, 13)
        ' Code BIC sits at y 24, directly under Nom, even though its label's TabIndex comes after
        ' Code pays.
        lciFrame3VirIntBanquesCodeBic.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirIntBanquesCodeBic.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirIntBanquesCodeBic.Control = lblFrame3VirIntBanquesCodeBic
        lciFrame3VirIntBanquesCodeBic.CustomizationFormText = "Code BIC"
        lciFrame3VirIntBanquesCodeBic.Location = New System.Drawing.Point(0, 24)
        lciFrame3VirIntBanquesCodeBic.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirIntBanquesCodeBic.MinSize = New System.Drawing.Size(275, 24)
        lciFrame3VirIntBanquesCodeBic.Name = "lciFrame3VirIntBanquesCodeBic"
        lciFrame3VirIntBanquesCodeBic.Size = New System.Drawing.Size(1002, 24)
        lciFrame3VirIntBanquesCodeBic.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntBanquesCodeBic.Text = "Code BIC"
        lciFrame3VirIntBanquesCodeBic.TextSize = New System.Drawing.Size(64, 13)
        lciFrame3VirIntBanquesCodePays.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirIntBanquesCodePays.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirIntBanquesCodePays.Control = lblFrame3VirIntBanquesCodePays
        lciFrame3VirIntBanquesCodePays.CustomizationFormText = "Code pays :"
        ' Code pays is placed last, at y 120, so the row ends at 144, the bottom of the six-row
        ' block.
        lciFrame3VirIntBanquesCodePays.Location = New System.Drawing.Point(0, 120)
        lciFrame3VirIntBanquesCodePays.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirIntBanquesCodePays.MinSize = New System.Drawing.Size(275, 24)
        lciFrame3VirIntBanquesCodePays.Name = "lciFrame3VirIntBanquesCodePays"
        lciFrame3VirIntBanquesCodePays.Size = New System.Drawing.Size(1002, 24)
        lciFrame3VirIntBanquesCodePays.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntBanquesCodePays.Text = "Code pays :"
        lciFrame3VirIntBanquesCodePays.TextSize = New System.Drawing.Size(64, 13)
        ' The panel has no border and fills kpFrame3_83, and the layout control in turn fills the
        ' panel. The detail view therefore occupies the container's whole client area.
        pcFrame3VirIntBanques.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        pcFrame3VirIntBanques.Controls.Add(lcFrame3VirIntBanques)
        pcFrame3VirIntBanques.Dock = System.Windows.Forms.DockStyle.Fill
        pcFrame3VirIntBanques.Location = New System.Drawing.Point(0, 0)
        pcFrame3VirIntBanques.Name = "pcFrame3VirIntBanques"
        pcFrame3VirIntBanques.Size = New System.Drawing.Size(1026, 197)
        pcFrame3VirIntBanques.TabIndex = 10
        ' Adding the panel to kpFrame3_83 is what puts the view on the main form. The panel is
        ' added while both it and the container are still suspended, so its layout is applied when
        ' they resume below.
        gfrmMainForm.kpFrame3_83.Controls.Add(pcFrame3VirIntBanques)
        ' The EndInit calls mirror the BeginInit order. The layout control resumes with
        ' ResumeLayout(False), which doesn't force an immediate layout, whereas the panel and the
        ' host use ResumeLayout(True). The last call, on kpFrame3_83, performs the pending layout
        ' for the whole tree.
        CType(lciFrame3VirIntBanquesNom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcFrame3VirIntBanques, System.ComponentModel.ISupportInitialize).EndInit()
        lcFrame3VirIntBanques.ResumeLayout(False)
        CType(lcgFrame3VirIntBanques, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3VirIntBanques1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3VirIntBanques2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3VirIntBanquesDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntBanquesAdresse1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lvlFrame3VirIntBanquesAdresse1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntBanquesAdresse3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntBanquesCodeBic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntBanquesCodePays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcFrame3VirIntBanques, System.ComponentModel.ISupportInitialize).EndInit()
        pcFrame3VirIntBanques.ResumeLayout(True)
        gfrmMainForm.kpFrame3_83.ResumeLayout(True)

    End Sub

End Module
