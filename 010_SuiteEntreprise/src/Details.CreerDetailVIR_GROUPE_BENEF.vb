' Builds, in code, a read-only detail panel of thirteen empty value labels and hosts it in
' gfrmMainForm.kpFrame3_23. A DevExpress LayoutControl arranges the labels in two captioned
' groups: seven beneficiary rows on the left and six transfer rows on the right. A draggable
' splitter separates the two groups, and three empty-space items pad the layout. The single method
' first creates every component, then opens initialization and suspends layout on all of them. It
' then sets properties, places the panel in the host, and finally closes initialization and
' resumes layout. The labels are module-level fields and are given no text here.
Imports ADODB

Partial Module Details


    ''' <summary>
    ''' Needs gfrmMainForm and its kpFrame3_23 container to exist before the call, because both are
    ''' dereferenced without a check. Each call assigns new instances to every module field and adds
    ''' one more panel to kpFrame3_23. Any references held earlier in those fields are replaced
    ''' rather than reused.
    ''' </summary>
    Public Sub CreerDetailVIR_GROUPE_BENEF()
        ' Every component is instantiated before any of them is configured. The BeginInit block
        ' below needs all of them to exist, and later properties such as Root, Control and Items
        ' point from one object to another. Configuring an object before its partners exist would
        ' read an empty field.
        lcFrame3VirGroupeDeBenef = New DevExpress.XtraLayout.LayoutControl
        lblFrame3VirGroupeDeBenefEMail = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirGroupeDeBenefReference = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirGroupeDeBenefLibelle = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirGroupeDeBenefEquivalent = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirGroupeDeBenefMontant = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirGroupeDeBenefTelephone = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirGroupeDeBenefCpVille = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirGroupeDeBenefComplement = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirGroupeDeBenefAdresse = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirGroupeDeBenefRIB = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirGroupeDeBenefCompteBancaire = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirGroupeDeBenefNom = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirGroupeDeBenefCodeBenef = New DevExpress.XtraEditors.LabelControl
        ' The root group and the two inner groups form the layout tree. The EmptySpaceItems and
        ' the SplitterItem created next are siblings of the inner groups inside the root, not
        ' their children.
        lcgFrame3VirGroupeDeBenef = New DevExpress.XtraLayout.LayoutControlGroup
        esiFrame3VirGroupeDeBenef3 = New DevExpress.XtraLayout.EmptySpaceItem
        siFrame3VirGroupeDeBenef1 = New DevExpress.XtraLayout.SplitterItem
        esiFrame3VirGroupeDeBenef2 = New DevExpress.XtraLayout.EmptySpaceItem
        esiFrame3VirGroupeDeBenef1 = New DevExpress.XtraLayout.EmptySpaceItem
        lcgFrame3VirGroupeDeBenefDetailDuVirement = New DevExpress.XtraLayout.LayoutControlGroup
        ' Six layout items for the transfer group follow, then seven for the beneficiary group.
        ' Each one wraps exactly one of the labels above through its Control property.
        lciFrame3VirGroupeDeBenefMontant = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirGroupeDeBenefEquivalent = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirGroupeDeBenefLibelle = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirGroupeDeBenefReference = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirGroupeDeBenefCompteBancaire = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirGroupeDeBenefRIB = New DevExpress.XtraLayout.LayoutControlItem
        lcgFrame3VirGroupeDeBenefDetailDuBenef = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3VirGroupeDeBenefCodeBenef = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirGroupeDeBenefNom = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirGroupeDeBenefAdresse = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirGroupeDeBenefComplement = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirGroupeDeBenefCpVille = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirGroupeDeBenefTelephone = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirGroupeDeBenefEmail = New DevExpress.XtraLayout.LayoutControlItem
        ' The borderless panel is the outer container that is actually added to the host; the
        ' layout control sits inside it.
        pcFrame3VirGroupeDeBenef = New DevExpress.XtraEditors.PanelControl

        ' BeginInit on each ISupportInitialize component defers the handling of the interdependent
        ' properties set below until the matching EndInit. Items can therefore be sized and
        ' positioned in any order without intermediate relayouts.
        CType(lcFrame3VirGroupeDeBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        ' SuspendLayout here, and on the panel and host below, keeps WinForms from laying out
        ' children every time a control is added or resized. Each of these calls is paired with a
        ' ResumeLayout at the end of the method.
        lcFrame3VirGroupeDeBenef.SuspendLayout()
        CType(lcgFrame3VirGroupeDeBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3VirGroupeDeBenef3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(siFrame3VirGroupeDeBenef1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3VirGroupeDeBenef2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3VirGroupeDeBenef1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3VirGroupeDeBenefDetailDuVirement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirGroupeDeBenefMontant, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirGroupeDeBenefEquivalent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirGroupeDeBenefLibelle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirGroupeDeBenefReference, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirGroupeDeBenefCompteBancaire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirGroupeDeBenefRIB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3VirGroupeDeBenefDetailDuBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirGroupeDeBenefCodeBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirGroupeDeBenefNom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirGroupeDeBenefAdresse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirGroupeDeBenefComplement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirGroupeDeBenefCpVille, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirGroupeDeBenefTelephone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirGroupeDeBenefEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The panel gets both BeginInit and SuspendLayout. It is closed at the end by EndInit
        ' followed by ResumeLayout(True).
        CType(pcFrame3VirGroupeDeBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        pcFrame3VirGroupeDeBenef.SuspendLayout()
        ' The host is suspended too because the panel is added to its Controls collection further
        ' down. kpFrame3_23 must therefore already exist on gfrmMainForm.
        gfrmMainForm.kpFrame3_23.SuspendLayout()
        '
        'lcFrame3VirGroupeDeBenef
        '
        lcFrame3VirGroupeDeBenef.AllowCustomizationMenu = False
        ' Labels must be children of the layout control before the layout items can host them
        ' through their Control property. The customization menu is switched off just above, so
        ' users cannot open it to rearrange these items at run time.
        lcFrame3VirGroupeDeBenef.Controls.Add(lblFrame3VirGroupeDeBenefEMail)
        lcFrame3VirGroupeDeBenef.Controls.Add(lblFrame3VirGroupeDeBenefReference)
        lcFrame3VirGroupeDeBenef.Controls.Add(lblFrame3VirGroupeDeBenefLibelle)
        lcFrame3VirGroupeDeBenef.Controls.Add(lblFrame3VirGroupeDeBenefEquivalent)
        lcFrame3VirGroupeDeBenef.Controls.Add(lblFrame3VirGroupeDeBenefMontant)
        lcFrame3VirGroupeDeBenef.Controls.Add(lblFrame3VirGroupeDeBenefTelephone)
        lcFrame3VirGroupeDeBenef.Controls.Add(lblFrame3VirGroupeDeBenefCpVille)
        lcFrame3VirGroupeDeBenef.Controls.Add(lblFrame3VirGroupeDeBenefComplement)
        lcFrame3VirGroupeDeBenef.Controls.Add(lblFrame3VirGroupeDeBenefAdresse)
        lcFrame3VirGroupeDeBenef.Controls.Add(lblFrame3VirGroupeDeBenefRIB)
        lcFrame3VirGroupeDeBenef.Controls.Add(lblFrame3VirGroupeDeBenefCompteBancaire)
        lcFrame3VirGroupeDeBenef.Controls.Add(lblFrame3VirGroupeDeBenefNom)
        lcFrame3VirGroupeDeBenef.Controls.Add(lblFrame3VirGroupeDeBenefCodeBenef)
        ' Fill docking makes the 981 x 263 size only a starting value. The real size follows the
        ' panel, which itself fills kpFrame3_23, and the size constraints on the items decide how
        ' extra or missing space is shared.
        lcFrame3VirGroupeDeBenef.Dock = System.Windows.Forms.DockStyle.Fill
        lcFrame3VirGroupeDeBenef.Location = New System.Drawing.Point(0, 0)
        lcFrame3VirGroupeDeBenef.Name = "lcFrame3VirGroupeDeBenef"
        ' Root links the layout control to the group tree built below. Without it the labels added
        ' above would have no layout items placing them.
        lcFrame3VirGroupeDeBenef.Root = lcgFrame3VirGroupeDeBenef
        ' The layout control, its root group and the panel all use the same 981 x 263 design size,
        ' so nothing is stretched when the tree is first built.
        lcFrame3VirGroupeDeBenef.Size = New System.Drawing.Size(981, 263)
        lcFrame3VirGroupeDeBenef.TabIndex = 1
        lcFrame3VirGroupeDeBenef.Text = "LayoutControl1"
        '
        'lblFrame3VirGroupeDeBenefEMail
        '
        lblFrame3VirGroupeDeBenefEMail.Location = New System.Drawing.Point(146, 180)
        ' Label locations and sizes are governed by their layout items, and the values written
        ' here agree with them. Left-column labels sit at x = 146 and right-column ones at x =
        ' 653; the difference of 507 is exactly the transfer group's x offset. Rows step by 24
        ' pixels (36, 60, 84 and so on), the fixed item height.
        lblFrame3VirGroupeDeBenefEMail.Name = "lblFrame3VirGroupeDeBenefEMail"
        ' Widths follow the same rule on both sides: the 478 item width minus the 342 label width
        ' gives 136, and 450 minus 314 also gives 136. That 136 is the 128-pixel caption area set
        ' by TextSize plus the spacing between caption and value.
        lblFrame3VirGroupeDeBenefEMail.Size = New System.Drawing.Size(342, 20)
        ' StyleController makes each label draw with the appearance settings of the layout control
        ' instead of its own defaults.
        lblFrame3VirGroupeDeBenefEMail.StyleController = lcFrame3VirGroupeDeBenef
        lblFrame3VirGroupeDeBenefEMail.TabIndex = 17
        '
        'lblFrame3VirGroupeDeBenefReference
        '
        lblFrame3VirGroupeDeBenefReference.Location = New System.Drawing.Point(653, 156)
        lblFrame3VirGroupeDeBenefReference.Name = "lblFrame3VirGroupeDeBenefReference"
        lblFrame3VirGroupeDeBenefReference.Size = New System.Drawing.Size(314, 20)
        lblFrame3VirGroupeDeBenefReference.StyleController = lcFrame3VirGroupeDeBenef
        lblFrame3VirGroupeDeBenefReference.TabIndex = 16
        '
        'lblFrame3VirGroupeDeBenefLibelle
        '
        lblFrame3VirGroupeDeBenefLibelle.Location = New System.Drawing.Point(653, 132)
        lblFrame3VirGroupeDeBenefLibelle.Name = "lblFrame3VirGroupeDeBenefLibelle"
        lblFrame3VirGroupeDeBenefLibelle.Size = New System.Drawing.Size(314, 20)
        lblFrame3VirGroupeDeBenefLibelle.StyleController = lcFrame3VirGroupeDeBenef
        lblFrame3VirGroupeDeBenefLibelle.TabIndex = 15
        '
        'lblFrame3VirGroupeDeBenefEquivalent
        '
        lblFrame3VirGroupeDeBenefEquivalent.Location = New System.Drawing.Point(653, 108)
        lblFrame3VirGroupeDeBenefEquivalent.Name = "lblFrame3VirGroupeDeBenefEquivalent"
        lblFrame3VirGroupeDeBenefEquivalent.Size = New System.Drawing.Size(314, 20)
        lblFrame3VirGroupeDeBenefEquivalent.StyleController = lcFrame3VirGroupeDeBenef
        lblFrame3VirGroupeDeBenefEquivalent.TabIndex = 13
        '
        'lblFrame3VirGroupeDeBenefMontant
        '
        lblFrame3VirGroupeDeBenefMontant.Location = New System.Drawing.Point(653, 84)
        lblFrame3VirGroupeDeBenefMontant.Name = "lblFrame3VirGroupeDeBenefMontant"
        lblFrame3VirGroupeDeBenefMontant.Size = New System.Drawing.Size(314, 20)
        lblFrame3VirGroupeDeBenefMontant.StyleController = lcFrame3VirGroupeDeBenef
        lblFrame3VirGroupeDeBenefMontant.TabIndex = 12
        '
        'lblFrame3VirGroupeDeBenefTelephone
        '
        lblFrame3VirGroupeDeBenefTelephone.Location = New System.Drawing.Point(146, 156)
        lblFrame3VirGroupeDeBenefTelephone.Name = "lblFrame3VirGroupeDeBenefTelephone"
        lblFrame3VirGroupeDeBenefTelephone.Size = New System.Drawing.Size(342, 20)
        lblFrame3VirGroupeDeBenefTelephone.StyleController = lcFrame3VirGroupeDeBenef
        lblFrame3VirGroupeDeBenefTelephone.TabIndex = 11
        '
        'lblFrame3VirGroupeDeBenefCpVille
        '
        lblFrame3VirGroupeDeBenefCpVille.Location = New System.Drawing.Point(146, 132)
        lblFrame3VirGroupeDeBenefCpVille.Name = "lblFrame3VirGroupeDeBenefCpVille"
        lblFrame3VirGroupeDeBenefCpVille.Size = New System.Drawing.Size(342, 20)
        lblFrame3VirGroupeDeBenefCpVille.StyleController = lcFrame3VirGroupeDeBenef
        lblFrame3VirGroupeDeBenefCpVille.TabIndex = 10
        '
        'lblFrame3VirGroupeDeBenefComplement
        '
        lblFrame3VirGroupeDeBenefComplement.Location = New System.Drawing.Point(146, 108)
        lblFrame3VirGroupeDeBenefComplement.Name = "lblFrame3VirGroupeDeBenefComplement"
        lblFrame3VirGroupeDeBenefComplement.Size = New System.Drawing.Size(342, 20)
        lblFrame3VirGroupeDeBenefComplement.StyleController = lcFrame3VirGroupeDeBenef
        lblFrame3VirGroupeDeBenefComplement.TabIndex = 9
        '
        'lblFrame3VirGroupeDeBenefAdresse
        '
        lblFrame3VirGroupeDeBenefAdresse.Location = New System.Drawing.Point(146, 84)
        lblFrame3VirGroupeDeBenefAdresse.Name = "lblFrame3VirGroupeDeBenefAdresse"
        lblFrame3VirGroupeDeBenefAdresse.Size = New System.Drawing.Size(342, 20)
        lblFrame3VirGroupeDeBenefAdresse.StyleController = lcFrame3VirGroupeDeBenef
        lblFrame3VirGroupeDeBenefAdresse.TabIndex = 8
        '
        'lblFrame3VirGroupeDeBenefRIB
        '
        lblFrame3VirGroupeDeBenefRIB.Location = New System.Drawing.Point(653, 60)
        lblFrame3VirGroupeDeBenefRIB.Name = "lblFrame3VirGroupeDeBenefRIB"
        lblFrame3VirGroupeDeBenefRIB.Size = New System.Drawing.Size(314, 20)
        lblFrame3VirGroupeDeBenefRIB.StyleController = lcFrame3VirGroupeDeBenef
        lblFrame3VirGroupeDeBenefRIB.TabIndex = 7
        '
        'lblFrame3VirGroupeDeBenefCompteBancaire
        '
        lblFrame3VirGroupeDeBenefCompteBancaire.Location = New System.Drawing.Point(653, 36)
        lblFrame3VirGroupeDeBenefCompteBancaire.Name = "lblFrame3VirGroupeDeBenefCompteBancaire"
        lblFrame3VirGroupeDeBenefCompteBancaire.Size = New System.Drawing.Size(314, 20)
        lblFrame3VirGroupeDeBenefCompteBancaire.StyleController = lcFrame3VirGroupeDeBenef
        lblFrame3VirGroupeDeBenefCompteBancaire.TabIndex = 6
        '
        'lblFrame3VirGroupeDeBenefNom
        '
        lblFrame3VirGroupeDeBenefNom.Location = New System.Drawing.Point(146, 60)
        lblFrame3VirGroupeDeBenefNom.Name = "lblFrame3VirGroupeDeBenefNom"
        lblFrame3VirGroupeDeBenefNom.Size = New System.Drawing.Size(342, 20)
        lblFrame3VirGroupeDeBenefNom.StyleController = lcFrame3VirGroupeDeBenef
        lblFrame3VirGroupeDeBenefNom.TabIndex = 5
        '
        'lblFrame3VirGroupeDeBenefCodeBenef
        '
        lblFrame3VirGroupeDeBenefCodeBenef.Location = New System.Drawing.Point(146, 36)
        lblFrame3VirGroupeDeBenefCodeBenef.Name = "lblFrame3VirGroupeDeBenefCodeBenef"
        lblFrame3VirGroupeDeBenefCodeBenef.Size = New System.Drawing.Size(342, 20)
        lblFrame3VirGroupeDeBenefCodeBenef.StyleController = lcFrame3VirGroupeDeBenef
        lblFrame3VirGroupeDeBenefCodeBenef.TabIndex = 4
        '
        'lcgFrame3VirGroupeDeBenef
        '
        lcgFrame3VirGroupeDeBenef.CustomizationFormText = "Root"
        ' With group borders hidden, the root draws no frame or caption. Its six direct items
        ' therefore start flush at (0, 0) and tile the whole 981 x 263 area.
        lcgFrame3VirGroupeDeBenef.GroupBordersVisible = False
        ' The six root items tile the area with no gap. On the left, 4 (top strip) + 202
        ' (beneficiary group) + 57 (filler) = 263. On the right, 4 + 178 (transfer group) + 81
        ' (filler) = 263, and the splitter spans 4 + 259 = 263. Horizontally, 502 + 5 + 474 = 981.
        ' Any size change must keep these sums consistent.
        lcgFrame3VirGroupeDeBenef.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiFrame3VirGroupeDeBenef3, siFrame3VirGroupeDeBenef1, esiFrame3VirGroupeDeBenef2, esiFrame3VirGroupeDeBenef1, lcgFrame3VirGroupeDeBenefDetailDuVirement, lcgFrame3VirGroupeDeBenefDetailDuBenef})
        lcgFrame3VirGroupeDeBenef.Location = New System.Drawing.Point(0, 0)
        lcgFrame3VirGroupeDeBenef.Name = "Root"
        lcgFrame3VirGroupeDeBenef.Size = New System.Drawing.Size(981, 263)
        ' Zero spacing removes the gap the root would otherwise put between its items; the exact
        ' tiling above relies on this.
        lcgFrame3VirGroupeDeBenef.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3VirGroupeDeBenef.Text = "Root"
        lcgFrame3VirGroupeDeBenef.TextVisible = False
        '
        'esiFrame3VirGroupeDeBenef3
        '
        esiFrame3VirGroupeDeBenef3.CustomizationFormText = "EmptySpaceItem1"
        ' This filler sits below the transfer group, at x = 507 (502 plus the 5-pixel splitter)
        ' and y = 182 (4 + 178).
        esiFrame3VirGroupeDeBenef3.Location = New System.Drawing.Point(507, 182)
        ' A MinSize of 1 x 1 with Custom constraints lets this filler shrink almost to nothing. It
        ' can absorb or give up vertical space while the fixed-height rows above stay at 24 pixels
        ' each.
        esiFrame3VirGroupeDeBenef3.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3VirGroupeDeBenef3.Name = "esiFrame3VirGroupeDeBenef3"
        esiFrame3VirGroupeDeBenef3.Size = New System.Drawing.Size(474, 81)
        esiFrame3VirGroupeDeBenef3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3VirGroupeDeBenef3.Text = "esiFrame3VirGroupeDeBenef3"
        esiFrame3VirGroupeDeBenef3.TextSize = New System.Drawing.Size(0, 0)
        '
        'siFrame3VirGroupeDeBenef1
        '
        siFrame3VirGroupeDeBenef1.AllowHotTrack = True
        ' Hot tracking highlights the splitter under the mouse. Dragging it moves the boundary
        ' between the beneficiary column (x 0 to 502) and the transfer column (x 507 to 981).
        siFrame3VirGroupeDeBenef1.CustomizationFormText = "SplitterItem1"
        siFrame3VirGroupeDeBenef1.Location = New System.Drawing.Point(502, 4)
        siFrame3VirGroupeDeBenef1.Name = "siFrame3VirGroupeDeBenef1"
        ' The splitter is 5 pixels wide, exactly the gap between the left column ending at 502 and
        ' the right column starting at 507.
        siFrame3VirGroupeDeBenef1.Size = New System.Drawing.Size(5, 259)
        '
        'esiFrame3VirGroupeDeBenef2
        '
        esiFrame3VirGroupeDeBenef2.CustomizationFormText = "EmptySpaceItem2"
        ' The left filler takes what remains under the beneficiary group: y = 206 is 4 + 202, and
        ' 206 + 57 = 263.
        esiFrame3VirGroupeDeBenef2.Location = New System.Drawing.Point(0, 206)
        esiFrame3VirGroupeDeBenef2.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3VirGroupeDeBenef2.Name = "esiFrame3VirGroupeDeBenef2"
        esiFrame3VirGroupeDeBenef2.Size = New System.Drawing.Size(502, 57)
        esiFrame3VirGroupeDeBenef2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3VirGroupeDeBenef2.Text = "esiFrame3VirGroupeDeBenef2"
        esiFrame3VirGroupeDeBenef2.TextSize = New System.Drawing.Size(0, 0)
        '
        'esiFrame3VirGroupeDeBenef1
        '
        esiFrame3VirGroupeDeBenef1.CustomizationFormText = "esiFrame3VirGroupeDeBenef1"
        esiFrame3VirGroupeDeBenef1.Location = New System.Drawing.Point(0, 0)
        ' The top strip has a 3 x 3 minimum and is 4 pixels high, giving a thin margin above both
        ' groups. This is why both groups and the splitter start at y = 4.
        esiFrame3VirGroupeDeBenef1.MinSize = New System.Drawing.Size(3, 3)
        esiFrame3VirGroupeDeBenef1.Name = "esiFrame3VirGroupeDeBenef1"
        esiFrame3VirGroupeDeBenef1.Size = New System.Drawing.Size(981, 4)
        esiFrame3VirGroupeDeBenef1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3VirGroupeDeBenef1.Text = "esiFrame3VirGroupeDeBenef1"
        esiFrame3VirGroupeDeBenef1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgFrame3VirGroupeDeBenefDetailDuVirement
        '
        lcgFrame3VirGroupeDeBenefDetailDuVirement.CustomizationFormText = "Détail du virement sélectionné"
        ' Row order is set by Location, not by this array: CompteBancaire at y 0, RIB at 24,
        ' Montant at 48, Equivalent at 72, Libelle at 96 and Reference at 120. Six rows of 24 give
        ' 144, so the group's 178-pixel height leaves 34 for its caption and padding, the same
        ' overhead as the beneficiary group.
        lcgFrame3VirGroupeDeBenefDetailDuVirement.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3VirGroupeDeBenefMontant, lciFrame3VirGroupeDeBenefEquivalent, lciFrame3VirGroupeDeBenefLibelle, lciFrame3VirGroupeDeBenefReference, lciFrame3VirGroupeDeBenefCompteBancaire, lciFrame3VirGroupeDeBenefRIB})
        lcgFrame3VirGroupeDeBenefDetailDuVirement.Location = New System.Drawing.Point(507, 4)
        lcgFrame3VirGroupeDeBenefDetailDuVirement.Name = "lcgFrame3VirGroupeDeBenefDetailDuVirement"
        ' Padding(9, 9, 1, 1) keeps 9 pixels left and right but only 1 above and below. The rows
        ' therefore sit close to the caption and the bottom edge.
        lcgFrame3VirGroupeDeBenefDetailDuVirement.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcgFrame3VirGroupeDeBenefDetailDuVirement.Size = New System.Drawing.Size(474, 178)
        ' Only Text is drawn as the group header; CustomizationFormText is what the customization
        ' form shows, and here the two differ.
        lcgFrame3VirGroupeDeBenefDetailDuVirement.Text = "Détail du virement lié au bénéficiaire du groupe"
        '
        'lciFrame3VirGroupeDeBenefMontant
        '
        lciFrame3VirGroupeDeBenefMontant.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' UseFont must be True for the bold Tahoma font set just above to take effect; otherwise
        ' the caption keeps its default appearance.
        lciFrame3VirGroupeDeBenefMontant.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirGroupeDeBenefMontant.Control = lblFrame3VirGroupeDeBenefMontant
        lciFrame3VirGroupeDeBenefMontant.CustomizationFormText = "Montant :"
        lciFrame3VirGroupeDeBenefMontant.Location = New System.Drawing.Point(0, 48)
        ' A MaxSize width of 0 removes the width limit while the height stays pinned at 24. Rows
        ' therefore stretch horizontally with the splitter but never vertically. MinSize 285 stops
        ' a row from shrinking below that width, and both limits apply because SizeConstraintsType
        ' is Custom.
        lciFrame3VirGroupeDeBenefMontant.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirGroupeDeBenefMontant.MinSize = New System.Drawing.Size(285, 24)
        lciFrame3VirGroupeDeBenefMontant.Name = "lciFrame3VirGroupeDeBenefMontant"
        lciFrame3VirGroupeDeBenefMontant.Size = New System.Drawing.Size(450, 24)
        lciFrame3VirGroupeDeBenefMontant.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirGroupeDeBenefMontant.Text = "Montant :"
        ' Every item reserves the same 128 x 13 caption area. This lines up all value labels in
        ' each column on one vertical edge, whatever the caption length.
        lciFrame3VirGroupeDeBenefMontant.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirGroupeDeBenefEquivalent
        '
        lciFrame3VirGroupeDeBenefEquivalent.Control = lblFrame3VirGroupeDeBenefEquivalent
        ' The Equivalent row has no bold font and a caption of a single space, but its 128-pixel
        ' caption slot is still reserved. Its value therefore lines up directly under the Montant
        ' value with no visible heading.
        lciFrame3VirGroupeDeBenefEquivalent.CustomizationFormText = " "
        lciFrame3VirGroupeDeBenefEquivalent.Location = New System.Drawing.Point(0, 72)
        lciFrame3VirGroupeDeBenefEquivalent.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirGroupeDeBenefEquivalent.MinSize = New System.Drawing.Size(285, 24)
        lciFrame3VirGroupeDeBenefEquivalent.Name = "lciFrame3VirGroupeDeBenefEquivalent"
        lciFrame3VirGroupeDeBenefEquivalent.Size = New System.Drawing.Size(450, 24)
        lciFrame3VirGroupeDeBenefEquivalent.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirGroupeDeBenefEquivalent.Text = " "
        lciFrame3VirGroupeDeBenefEquivalent.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirGroupeDeBenefLibelle
        '
        lciFrame3VirGroupeDeBenefLibelle.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirGroupeDeBenefLibelle.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirGroupeDeBenefLibelle.Control = lblFrame3VirGroupeDeBenefLibelle
        lciFrame3VirGroupeDeBenefLibelle.CustomizationFormText = "Libellé :"
        lciFrame3VirGroupeDeBenefLibelle.Location = New System.Drawing.Point(0, 96)
        lciFrame3VirGroupeDeBenefLibelle.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirGroupeDeBenefLibelle.MinSize = New System.Drawing.Size(285, 24)
        lciFrame3VirGroupeDeBenefLibelle.Name = "lciFrame3VirGroupeDeBenefLibelle"
        lciFrame3VirGroupeDeBenefLibelle.Size = New System.Drawing.Size(450, 24)
        lciFrame3VirGroupeDeBenefLibelle.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirGroupeDeBenefLibelle.Text = "Libellé :"
        lciFrame3VirGroupeDeBenefLibelle.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirGroupeDeBenefReference
        '
        lciFrame3VirGroupeDeBenefReference.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirGroupeDeBenefReference.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirGroupeDeBenefReference.Control = lblFrame3VirGroupeDeBenefReference
        lciFrame3VirGroupeDeBenefReference.CustomizationFormText = "Référence :"
        ' At y 120 the Reference row is the sixth and last transfer row, ending at 144 inside the
        ' group.
        lciFrame3VirGroupeDeBenefReference.Location = New System.Drawing.Point(0, 120)
        lciFrame3VirGroupeDeBenefReference.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirGroupeDeBenefReference.MinSize = New System.Drawing.Size(285, 24)
        lciFrame3VirGroupeDeBenefReference.Name = "lciFrame3VirGroupeDeBenefReference"
        lciFrame3VirGroupeDeBenefReference.Size = New System.Drawing.Size(450, 24)
        lciFrame3VirGroupeDeBenefReference.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirGroupeDeBenefReference.Text = "Référence :"
        lciFrame3VirGroupeDeBenefReference.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirGroupeDeBenefCompteBancaire
        '
        lciFrame3VirGroupeDeBenefCompteBancaire.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirGroupeDeBenefCompteBancaire.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirGroupeDeBenefCompteBancaire.Control = lblFrame3VirGroupeDeBenefCompteBancaire
        lciFrame3VirGroupeDeBenefCompteBancaire.CustomizationFormText = "Compte bancaire"
        ' Location (0, 0) puts Compte bancaire in the first row of the transfer group, above RIB
        ' and Montant, even though it comes fifth in the group's item array. Its customization
        ' text also lacks the colon of the displayed Text below.
        lciFrame3VirGroupeDeBenefCompteBancaire.Location = New System.Drawing.Point(0, 0)
        lciFrame3VirGroupeDeBenefCompteBancaire.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirGroupeDeBenefCompteBancaire.MinSize = New System.Drawing.Size(285, 24)
        lciFrame3VirGroupeDeBenefCompteBancaire.Name = "lciFrame3VirGroupeDeBenefCompteBancaire"
        lciFrame3VirGroupeDeBenefCompteBancaire.Size = New System.Drawing.Size(450, 24)
        lciFrame3VirGroupeDeBenefCompteBancaire.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirGroupeDeBenefCompteBancaire.Text = "Compte bancaire :"
        lciFrame3VirGroupeDeBenefCompteBancaire.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirGroupeDeBenefRIB
        '
        lciFrame3VirGroupeDeBenefRIB.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirGroupeDeBenefRIB.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirGroupeDeBenefRIB.Control = lblFrame3VirGroupeDeBenefRIB
        lciFrame3VirGroupeDeBenefRIB.CustomizationFormText = "RIB :"
        ' RIB takes the second row at y 24, directly under Compte bancaire.
        lciFrame3VirGroupeDeBenefRIB.Location = New System.Drawing.Point(0, 24)
        lciFrame3VirGroupeDeBenefRIB.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirGroupeDeBenefRIB.MinSize = New System.Drawing.Size(285, 24)
        lciFrame3VirGroupeDeBenefRIB.Name = "lciFrame3VirGroupeDeBenefRIB"
        lciFrame3VirGroupeDeBenefRIB.Size = New System.Drawing.Size(450, 24)
        lciFrame3VirGroupeDeBenefRIB.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirGroupeDeBenefRIB.Text = "RIB :"
        lciFrame3VirGroupeDeBenefRIB.TextSize = New System.Drawing.Size(128, 13)
        '
        'lcgFrame3VirGroupeDeBenefDetailDuBenef
        '
        lcgFrame3VirGroupeDeBenefDetailDuBenef.CustomizationFormText = "Détail du bénéficiaire lié au virement sélectionné"
        ' Seven rows of 24, from CodeBenef at y 0 to Email at y 144, give 168. The group height of
        ' 202 leaves the same 34 pixels of caption and padding as the transfer group. Adding a row
        ' means growing this group by 24 and shrinking the filler below it by 24, so the column
        ' still sums to 263.
        lcgFrame3VirGroupeDeBenefDetailDuBenef.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3VirGroupeDeBenefCodeBenef, lciFrame3VirGroupeDeBenefNom, lciFrame3VirGroupeDeBenefAdresse, lciFrame3VirGroupeDeBenefComplement, lciFrame3VirGroupeDeBenefCpVille, lciFrame3VirGroupeDeBenefTelephone, lciFrame3VirGroupeDeBenefEmail})
        lcgFrame3VirGroupeDeBenefDetailDuBenef.Location = New System.Drawing.Point(0, 4)
        lcgFrame3VirGroupeDeBenefDetailDuBenef.Name = "lcgFrame3VirGroupeDeBenefDetailDuBenef"
        lcgFrame3VirGroupeDeBenefDetailDuBenef.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcgFrame3VirGroupeDeBenefDetailDuBenef.Size = New System.Drawing.Size(502, 202)
        lcgFrame3VirGroupeDeBenefDetailDuBenef.Text = "Détail du bénéficiaire sélectionné"
        '
        'lciFrame3VirGroupeDeBenefCodeBenef
        '
        lciFrame3VirGroupeDeBenefCodeBenef.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirGroupeDeBenefCodeBenef.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirGroupeDeBenefCodeBenef.Control = lblFrame3VirGroupeDeBenefCodeBenef
        lciFrame3VirGroupeDeBenefCodeBenef.CustomizationFormText = "Code bénéficiaire :"
        lciFrame3VirGroupeDeBenefCodeBenef.Location = New System.Drawing.Point(0, 0)
        lciFrame3VirGroupeDeBenefCodeBenef.MaxSize = New System.Drawing.Size(0, 24)
        ' Beneficiary rows have a larger minimum width, 300 against 285 for the transfer rows. The
        ' left column therefore stops shrinking a little sooner when the splitter is dragged
        ' toward it.
        lciFrame3VirGroupeDeBenefCodeBenef.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3VirGroupeDeBenefCodeBenef.Name = "lciFrame3VirGroupeDeBenefCodeBenef"
        lciFrame3VirGroupeDeBenefCodeBenef.Size = New System.Drawing.Size(478, 24)
        lciFrame3VirGroupeDeBenefCodeBenef.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirGroupeDeBenefCodeBenef.Text = "Code bénéficiaire :"
        lciFrame3VirGroupeDeBenefCodeBenef.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirGroupeDeBenefNom
        '
        lciFrame3VirGroupeDeBenefNom.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirGroupeDeBenefNom.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirGroupeDeBenefNom.Control = lblFrame3VirGroupeDeBenefNom
        lciFrame3VirGroupeDeBenefNom.CustomizationFormText = "Nom ou raison sociale :"
        lciFrame3VirGroupeDeBenefNom.Location = New System.Drawing.Point(0, 24)
        lciFrame3VirGroupeDeBenefNom.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirGroupeDeBenefNom.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3VirGroupeDeBenefNom.Name = "lciFrame3VirGroupeDeBenefNom"
        lciFrame3VirGroupeDeBenefNom.Size = New System.Drawing.Size(478, 24)
        lciFrame3VirGroupeDeBenefNom.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirGroupeDeBenefNom.Text = "Nom ou raison sociale :"
        lciFrame3VirGroupeDeBenefNom.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirGroupeDeBenefAdresse
        '
        lciFrame3VirGroupeDeBenefAdresse.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirGroupeDeBenefAdresse.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirGroupeDeBenefAdresse.Control = lblFrame3VirGroupeDeBenefAdresse
        lciFrame3VirGroupeDeBenefAdresse.CustomizationFormText = "Adresse :"
        lciFrame3VirGroupeDeBenefAdresse.Location = New System.Drawing.Point(0, 48)
        lciFrame3VirGroupeDeBenefAdresse.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirGroupeDeBenefAdresse.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3VirGroupeDeBenefAdresse.Name = "lciFrame3VirGroupeDeBenefAdresse"
        lciFrame3VirGroupeDeBenefAdresse.Size = New System.Drawing.Size(478, 24)
        lciFrame3VirGroupeDeBenefAdresse.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirGroupeDeBenefAdresse.Text = "Adresse :"
        lciFrame3VirGroupeDeBenefAdresse.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirGroupeDeBenefComplement
        '
        lciFrame3VirGroupeDeBenefComplement.Control = lblFrame3VirGroupeDeBenefComplement
        ' Like Equivalent, the Complement row uses a one-space caption with no bold font. It reads
        ' as a continuation of the Adresse row above it, with its value aligned under the Adresse
        ' value.
        lciFrame3VirGroupeDeBenefComplement.CustomizationFormText = " "
        lciFrame3VirGroupeDeBenefComplement.Location = New System.Drawing.Point(0, 72)
        lciFrame3VirGroupeDeBenefComplement.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirGroupeDeBenefComplement.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3VirGroupeDeBenefComplement.Name = "lciFrame3VirGroupeDeBenefComplement"
        lciFrame3VirGroupeDeBenefComplement.Size = New System.Drawing.Size(478, 24)
        lciFrame3VirGroupeDeBenefComplement.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirGroupeDeBenefComplement.Text = " "
        lciFrame3VirGroupeDeBenefComplement.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirGroupeDeBenefCpVille
        '
        lciFrame3VirGroupeDeBenefCpVille.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirGroupeDeBenefCpVille.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirGroupeDeBenefCpVille.Control = lblFrame3VirGroupeDeBenefCpVille
        lciFrame3VirGroupeDeBenefCpVille.CustomizationFormText = "CP - Ville :"
        lciFrame3VirGroupeDeBenefCpVille.Location = New System.Drawing.Point(0, 96)
        lciFrame3VirGroupeDeBenefCpVille.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirGroupeDeBenefCpVille.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3VirGroupeDeBenefCpVille.Name = "lciFrame3VirGroupeDeBenefCpVille"
        lciFrame3VirGroupeDeBenefCpVille.Size = New System.Drawing.Size(478, 24)
        lciFrame3VirGroupeDeBenefCpVille.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirGroupeDeBenefCpVille.Text = "CP - Ville :"
        lciFrame3VirGroupeDeBenefCpVille.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirGroupeDeBenefTelephone
        '
        lciFrame3VirGroupeDeBenefTelephone.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirGroupeDeBenefTelephone.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirGroupeDeBenefTelephone.Control = lblFrame3VirGroupeDeBenefTelephone
        lciFrame3VirGroupeDeBenefTelephone.CustomizationFormText = "Téléphone :"
        lciFrame3VirGroupeDeBenefTelephone.Location = New System.Drawing.Point(0, 120)
        lciFrame3VirGroupeDeBenefTelephone.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirGroupeDeBenefTelephone.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3VirGroupeDeBenefTelephone.Name = "lciFrame3VirGroupeDeBenefTelephone"
        lciFrame3VirGroupeDeBenefTelephone.Size = New System.Drawing.Size(478, 24)
        lciFrame3VirGroupeDeBenefTelephone.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirGroupeDeBenefTelephone.Text = "Téléphone :"
        lciFrame3VirGroupeDeBenefTelephone.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirGroupeDeBenefEmail
        '
        lciFrame3VirGroupeDeBenefEmail.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirGroupeDeBenefEmail.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirGroupeDeBenefEmail.Control = lblFrame3VirGroupeDeBenefEMail
        lciFrame3VirGroupeDeBenefEmail.CustomizationFormText = "E-mail :"
        ' At y 144 the E-mail row is the seventh and last beneficiary row, ending at 168 inside
        ' the group.
        lciFrame3VirGroupeDeBenefEmail.Location = New System.Drawing.Point(0, 144)
        lciFrame3VirGroupeDeBenefEmail.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirGroupeDeBenefEmail.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3VirGroupeDeBenefEmail.Name = "lciFrame3VirGroupeDeBenefEmail"
        lciFrame3VirGroupeDeBenefEmail.Size = New System.Drawing.Size(478, 24)
        lciFrame3VirGroupeDeBenefEmail.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirGroupeDeBenefEmail.Text = "E-mail :"
        lciFrame3VirGroupeDeBenefEmail.TextSize = New System.Drawing.Size(128, 13)
        '
        'pcFrame3VirGroupeDeBenef
        '
        pcFrame3VirGroupeDeBenef.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The layout control is the panel's only child and fills it, so the panel, the layout
        ' control and the root group share one size.
        pcFrame3VirGroupeDeBenef.Controls.Add(lcFrame3VirGroupeDeBenef)
        pcFrame3VirGroupeDeBenef.Dock = System.Windows.Forms.DockStyle.Fill
        pcFrame3VirGroupeDeBenef.Location = New System.Drawing.Point(0, 0)
        pcFrame3VirGroupeDeBenef.Name = "pcFrame3VirGroupeDeBenef"
        pcFrame3VirGroupeDeBenef.Size = New System.Drawing.Size(981, 263)
        pcFrame3VirGroupeDeBenef.TabIndex = 18
        '
        'kpFrame3_23
        '
        gfrmMainForm.kpFrame3_23.Controls.Add(pcFrame3VirGroupeDeBenef)


        ' By this point the panel has been added to kpFrame3_23 while every component was still
        ' suspended. The EndInit calls mirror the BeginInit list one for one. A component whose
        ' BeginInit had no matching EndInit would stay in its initializing state.
        CType(lcFrame3VirGroupeDeBenef, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(False) re-enables layout without forcing an immediate pass. The actual
        ' layout is left to the ResumeLayout(True) calls on the panel and the host that follow.
        lcFrame3VirGroupeDeBenef.ResumeLayout(False)
        CType(lcgFrame3VirGroupeDeBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3VirGroupeDeBenef3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(siFrame3VirGroupeDeBenef1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3VirGroupeDeBenef2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3VirGroupeDeBenef1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3VirGroupeDeBenefDetailDuVirement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirGroupeDeBenefMontant, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirGroupeDeBenefEquivalent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirGroupeDeBenefLibelle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirGroupeDeBenefReference, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirGroupeDeBenefCompteBancaire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirGroupeDeBenefRIB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3VirGroupeDeBenefDetailDuBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirGroupeDeBenefCodeBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirGroupeDeBenefNom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirGroupeDeBenefAdresse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirGroupeDeBenefComplement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirGroupeDeBenefCpVille, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirGroupeDeBenefTelephone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirGroupeDeBenefEmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcFrame3VirGroupeDeBenef, System.ComponentModel.ISupportInitialize).EndInit()
        ' The panel resumes with an immediate layout pass once all layout items are initialized,
        ' so its docked layout control receives its final size.
        pcFrame3VirGroupeDeBenef.ResumeLayout(True)
        ' Resuming the host last lays out the newly added panel within kpFrame3_23. That in turn
        ' sizes the layout control, which places all thirteen labels.
        gfrmMainForm.kpFrame3_23.ResumeLayout(True)

    End Sub

End Module
