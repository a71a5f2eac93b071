' Builds a read-only detail pane at run time for a selected SEPA transfer and its beneficiary,
' then docks it into gfrmMainForm.kpFrame3_SCT4. CreerDetailSCT_GROUPE_BENEF creates the labels,
' one memo, and the layout items and groups, and assigns them to module-level fields of the
' partial module Details, so other code in the module reaches them through those fields. It wraps
' all configuration between BeginInit/SuspendLayout and the matching EndInit/ResumeLayout calls.
' The rows go into three captioned groups, which a splitter divides into two columns. The layout
' control sits in a borderless panel that is added to the host. The method assigns no display text
' to any value label or to the memo.
Imports DevExpress.XtraEditors

Partial Module Details

    ''' <summary>
    ''' Each call creates a fresh set of controls, overwrites the module fields with them and adds
    ''' one more panel to kpFrame3_SCT4; nothing here removes or disposes an earlier set.
    ''' gfrmMainForm and its kpFrame3_SCT4 must already exist, because the method suspends and fills
    ''' that host directly.
    ''' </summary>
    Public Sub CreerDetailSCT_GROUPE_BENEF()
        ' Every control and layout object is created before any BeginInit call. The BeginInit
        ' block below casts each field to ISupportInitialize and calls it, so a field still
        ' Nothing at that point would throw. Only the memo and the labels become real child
        ' controls; the Layout* objects describe where those controls go.
        lcFrame3SCTGroupeDeBenefDetailBenef = New DevExpress.XtraLayout.LayoutControl
        ' The memo is the only editor in the pane. It holds the Motif text and is hosted by the
        ' 54-pixel-high row at the bottom of the right-hand group.
        meFrame3SCTGroupeDeBenefDetailEurovirMotif = New DevExpress.XtraEditors.MemoEdit
        ' Fourteen labels are created. Five belong to the transfer column (Reference, IBAN,
        ' CompteBancaire, Equivalent, Montant), six to the beneficiary group and three to the bank
        ' group.
        lblFrame3SCTGroupeDeBenefDetailEurovirReference = New DevExpress.XtraEditors.LabelControl
        lblFrame3SCTGroupeDeBenefDetailEurovirIBAN = New DevExpress.XtraEditors.LabelControl
        lblFrame3SCTGroupeDeBenefDetailEurovirCompteBancaire = New DevExpress.XtraEditors.LabelControl
        lblFrame3SCTGroupeDeBenefDetailEurovirEquivalent = New DevExpress.XtraEditors.LabelControl
        lblFrame3SCTGroupeDeBenefDetailEurovirMontant = New DevExpress.XtraEditors.LabelControl
        lblFrame3SCTGroupeDeBenefDetailBenefEmail = New DevExpress.XtraEditors.LabelControl
        lblFrame3SCTGroupeDeBenefDetailBenefCodePays = New DevExpress.XtraEditors.LabelControl
        lblFrame3SCTGroupeDeBenefDetailBenefBIC = New DevExpress.XtraEditors.LabelControl
        lblFrame3SCTGroupeDeBenefDetailBenefNomBanque = New DevExpress.XtraEditors.LabelControl
        lblFrame3SCTGroupeDeBenefDetailBenefCodePaysBDF = New DevExpress.XtraEditors.LabelControl
        lblFrame3SCTGroupeDeBenefDetailBenefAdresseBenef2 = New DevExpress.XtraEditors.LabelControl
        lblFrame3SCTGroupeDeBenefDetailBenefAdresseBenef1 = New DevExpress.XtraEditors.LabelControl
        lblFrame3SCTGroupeDeBenefDetailBenefNomBenef = New DevExpress.XtraEditors.LabelControl
        lblFrame3SCTGroupeDeBenefDetailBenefCodeBenef = New DevExpress.XtraEditors.LabelControl
        ' Root of the layout tree; it has no visible caption or border and holds the two filler
        ' spaces, the splitter and the three captioned groups created below.
        lcgFrame3SCTGroupeDeBenefDetailBenef = New DevExpress.XtraLayout.LayoutControlGroup
        ' The two EmptySpaceItems fill what the groups leave of each column's 293-pixel height: 8
        ' pixels under the left column and 85 under the right one.
        esiFrame3SCTGroupeDeBenefDetailBenef4 = New DevExpress.XtraLayout.EmptySpaceItem
        ' The splitter is the only item between the two columns and is what lets the user move the
        ' boundary between them.
        siFrame3SCTGroupeDeBenef1 = New DevExpress.XtraLayout.SplitterItem
        esiFrame3SCTGroupeDeBenefDetailBenef5 = New DevExpress.XtraLayout.EmptySpaceItem
        ' Three captioned groups: beneficiary and bank stacked in the left column, transfer detail
        ' alone in the right column.
        lcgFrame3SCTGroupeDeBenefDetailBenefDetailBenef = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3SCTGroupeDeBenefDetailBenefCodeBenef = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SCTGroupeDeBenefDetailBenefNomBenef = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SCTGroupeDeBenefDetailBenefAdresseBenef1 = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SCTGroupeDeBenefDetailBenefAdresseBenef2 = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SCTGroupeDeBenefDetailBenefCodePaysBDF = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SCTGroupeDeBenefDetailBenefEmail = New DevExpress.XtraLayout.LayoutControlItem
        lcgFrame3SCTGroupeDeBenefDetailBenefDetailBanque = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3SCTGroupeDeBenefDetailBenefNomBanque = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SCTGroupeDeBenefDetailBenefBIC = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SCTGroupeDeBenefDetailBenefCodePays = New DevExpress.XtraLayout.LayoutControlItem
        lcgFrame3SCTGroupeDeBenefDetailEurovirDetail = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3SCTGroupeDeBenefDetailEurovirReference = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SCTGroupeDeBenefDetailEurovirIBAN = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SCTGroupeDeBenefDetailEurovirCompteBancaire = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SCTGroupeDeBenefDetailEurovirEquivalent = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SCTGroupeDeBenefDetailEurovirMontat = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SCTGroupeDeBenefDetailEurovirMotif = New DevExpress.XtraLayout.LayoutControlItem
        ' The panel is the outer container that gets added to the host; the layout control is
        ' docked inside it.
        pcFrame3SCTGroupeDeBenef = New DevExpress.XtraEditors.PanelControl
        ' Each BeginInit here has a matching EndInit after the host receives the panel. A layout
        ' object added to this method needs a line in both lists, or it is left between BeginInit
        ' and EndInit.
        CType(lcFrame3SCTGroupeDeBenefDetailBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Layout is suspended on the layout control, the panel and the host, so the many property
        ' assignments below don't each trigger a relayout; all three are resumed at the end in the
        ' same order.
        lcFrame3SCTGroupeDeBenefDetailBenef.SuspendLayout()
        ' The memo's Properties object gets its own BeginInit, so the repository settings assigned
        ' to it below are batched as well.
        CType(meFrame3SCTGroupeDeBenefDetailEurovirMotif.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3SCTGroupeDeBenefDetailBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SCTGroupeDeBenefDetailBenef4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(siFrame3SCTGroupeDeBenef1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SCTGroupeDeBenefDetailBenef5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3SCTGroupeDeBenefDetailBenefDetailBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SCTGroupeDeBenefDetailBenefCodeBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SCTGroupeDeBenefDetailBenefNomBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SCTGroupeDeBenefDetailBenefAdresseBenef1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SCTGroupeDeBenefDetailBenefAdresseBenef2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SCTGroupeDeBenefDetailBenefCodePaysBDF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SCTGroupeDeBenefDetailBenefEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3SCTGroupeDeBenefDetailBenefDetailBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SCTGroupeDeBenefDetailBenefNomBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SCTGroupeDeBenefDetailBenefBIC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SCTGroupeDeBenefDetailBenefCodePays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3SCTGroupeDeBenefDetailEurovirDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SCTGroupeDeBenefDetailEurovirReference, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SCTGroupeDeBenefDetailEurovirIBAN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SCTGroupeDeBenefDetailEurovirCompteBancaire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SCTGroupeDeBenefDetailEurovirEquivalent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SCTGroupeDeBenefDetailEurovirMontat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SCTGroupeDeBenefDetailEurovirMotif, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcFrame3SCTGroupeDeBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The panel is suspended after its own BeginInit and before the layout control is added to
        ' it.
        pcFrame3SCTGroupeDeBenef.SuspendLayout()
        ' The host is suspended last, just before the panel is added to it, and is resumed last.
        gfrmMainForm.kpFrame3_SCT4.SuspendLayout()
        '
        'lcFrame3SCTGroupeDeBenefDetailBenef
        '
        lcFrame3SCTGroupeDeBenefDetailBenef.AllowCustomizationMenu = False
        ' These fifteen controls, the memo and all fourteen labels, are the only ones parented to
        ' the layout control. The LayoutControlItems below bind each one to a row through their
        ' Control property, and a row can only show a control listed here.
        lcFrame3SCTGroupeDeBenefDetailBenef.Controls.Add(meFrame3SCTGroupeDeBenefDetailEurovirMotif)
        lcFrame3SCTGroupeDeBenefDetailBenef.Controls.Add(lblFrame3SCTGroupeDeBenefDetailEurovirReference)
        lcFrame3SCTGroupeDeBenefDetailBenef.Controls.Add(lblFrame3SCTGroupeDeBenefDetailEurovirIBAN)
        lcFrame3SCTGroupeDeBenefDetailBenef.Controls.Add(lblFrame3SCTGroupeDeBenefDetailEurovirCompteBancaire)
        lcFrame3SCTGroupeDeBenefDetailBenef.Controls.Add(lblFrame3SCTGroupeDeBenefDetailEurovirEquivalent)
        lcFrame3SCTGroupeDeBenefDetailBenef.Controls.Add(lblFrame3SCTGroupeDeBenefDetailEurovirMontant)
        lcFrame3SCTGroupeDeBenefDetailBenef.Controls.Add(lblFrame3SCTGroupeDeBenefDetailBenefEmail)
        lcFrame3SCTGroupeDeBenefDetailBenef.Controls.Add(lblFrame3SCTGroupeDeBenefDetailBenefCodePays)
        lcFrame3SCTGroupeDeBenefDetailBenef.Controls.Add(lblFrame3SCTGroupeDeBenefDetailBenefBIC)
        lcFrame3SCTGroupeDeBenefDetailBenef.Controls.Add(lblFrame3SCTGroupeDeBenefDetailBenefNomBanque)
        lcFrame3SCTGroupeDeBenefDetailBenef.Controls.Add(lblFrame3SCTGroupeDeBenefDetailBenefCodePaysBDF)
        lcFrame3SCTGroupeDeBenefDetailBenef.Controls.Add(lblFrame3SCTGroupeDeBenefDetailBenefAdresseBenef2)
        lcFrame3SCTGroupeDeBenefDetailBenef.Controls.Add(lblFrame3SCTGroupeDeBenefDetailBenefAdresseBenef1)
        lcFrame3SCTGroupeDeBenefDetailBenef.Controls.Add(lblFrame3SCTGroupeDeBenefDetailBenefNomBenef)
        lcFrame3SCTGroupeDeBenefDetailBenef.Controls.Add(lblFrame3SCTGroupeDeBenefDetailBenefCodeBenef)
        ' Dock Fill makes the layout control follow the panel's size, so the 908 x 293 below is
        ' only the starting size. The splitter and the rows' Min/Max sizes decide how extra space
        ' is shared.
        lcFrame3SCTGroupeDeBenefDetailBenef.Dock = System.Windows.Forms.DockStyle.Fill
        lcFrame3SCTGroupeDeBenefDetailBenef.Location = New System.Drawing.Point(0, 0)
        lcFrame3SCTGroupeDeBenefDetailBenef.Name = "lcFrame3SCTGroupeDeBenefDetailBenef"
        ' Root connects the layout control to the group tree; the rows reach the screen only
        ' through this root and its nested groups.
        lcFrame3SCTGroupeDeBenefDetailBenef.Root = lcgFrame3SCTGroupeDeBenefDetailBenef
        ' 908 x 293 is also the size of the root group and the panel, and every column total below
        ' is checked against these two numbers.
        lcFrame3SCTGroupeDeBenefDetailBenef.Size = New System.Drawing.Size(908, 293)
        lcFrame3SCTGroupeDeBenefDetailBenef.TabIndex = 2
        lcFrame3SCTGroupeDeBenefDetailBenef.Text = "LayoutControl1"
        '
        'meFrame3SCTGroupeDeBenefDetailEurovirMotif
        '
        meFrame3SCTGroupeDeBenefDetailEurovirMotif.Location = New System.Drawing.Point(610, 152)
        meFrame3SCTGroupeDeBenefDetailEurovirMotif.Name = "meFrame3SCTGroupeDeBenefDetailEurovirMotif"
        ' This light blue is only a stored value; whether it shows depends on UseBackColor on the
        ' next line.
        meFrame3SCTGroupeDeBenefDetailEurovirMotif.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        ' The back color takes effect only while TurboDLL.General.gblnAfficherLogoTurbo is True;
        ' when it is False the memo keeps its default background. The flag is read once, at this
        ' assignment, so changing it afterwards leaves this memo as it was.
        meFrame3SCTGroupeDeBenefDetailEurovirMotif.Properties.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        meFrame3SCTGroupeDeBenefDetailEurovirMotif.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' ReadOnly together with NoBorder makes the memo look like the labels around it, while its
        ' scroll bar still lets a long Motif be read.
        meFrame3SCTGroupeDeBenefDetailEurovirMotif.Properties.ReadOnly = True
        ' A vertical scroll bar is set. The memo is 50 pixels high, its item's 54 less 4.
        meFrame3SCTGroupeDeBenefDetailEurovirMotif.Properties.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        ' Width 284 is the Motif row's 420 minus its 128-pixel caption column and an 8-pixel gap,
        ' the same split every right-hand value uses. Location 610,152 is the group's x 464 plus
        ' 146 across, and the row's y 120 plus 32 down.
        meFrame3SCTGroupeDeBenefDetailEurovirMotif.Size = New System.Drawing.Size(284, 50)
        ' StyleController makes the layout control the source of the memo's shared appearance
        ' settings, as it is for every label in this pane.
        meFrame3SCTGroupeDeBenefDetailEurovirMotif.StyleController = lcFrame3SCTGroupeDeBenefDetailBenef
        meFrame3SCTGroupeDeBenefDetailEurovirMotif.TabIndex = 26
        '
        'lblFrame3SCTGroupeDeBenefDetailEurovirReference
        '
        lblFrame3SCTGroupeDeBenefDetailEurovirReference.Location = New System.Drawing.Point(610, 128)
        lblFrame3SCTGroupeDeBenefDetailEurovirReference.Name = "lblFrame3SCTGroupeDeBenefDetailEurovirReference"
        ' Every right-hand label is 284 x 20: the row's 420 minus 136 for caption and gap, and the
        ' row's 24 in height minus 4. The y values 32, 56, 80, 104 and 128 are each row's y plus
        ' 32, so moving a row means these starting coordinates no longer match.
        lblFrame3SCTGroupeDeBenefDetailEurovirReference.Size = New System.Drawing.Size(284, 20)
        lblFrame3SCTGroupeDeBenefDetailEurovirReference.StyleController = lcFrame3SCTGroupeDeBenefDetailBenef
        lblFrame3SCTGroupeDeBenefDetailEurovirReference.TabIndex = 25
        '
        'lblFrame3SCTGroupeDeBenefDetailEurovirIBAN
        '
        lblFrame3SCTGroupeDeBenefDetailEurovirIBAN.Location = New System.Drawing.Point(610, 104)
        lblFrame3SCTGroupeDeBenefDetailEurovirIBAN.Name = "lblFrame3SCTGroupeDeBenefDetailEurovirIBAN"
        lblFrame3SCTGroupeDeBenefDetailEurovirIBAN.Size = New System.Drawing.Size(284, 20)
        lblFrame3SCTGroupeDeBenefDetailEurovirIBAN.StyleController = lcFrame3SCTGroupeDeBenefDetailBenef
        lblFrame3SCTGroupeDeBenefDetailEurovirIBAN.TabIndex = 24
        '
        'lblFrame3SCTGroupeDeBenefDetailEurovirCompteBancaire
        '
        lblFrame3SCTGroupeDeBenefDetailEurovirCompteBancaire.Location = New System.Drawing.Point(610, 80)
        lblFrame3SCTGroupeDeBenefDetailEurovirCompteBancaire.Name = "lblFrame3SCTGroupeDeBenefDetailEurovirCompteBancaire"
        lblFrame3SCTGroupeDeBenefDetailEurovirCompteBancaire.Size = New System.Drawing.Size(284, 20)
        lblFrame3SCTGroupeDeBenefDetailEurovirCompteBancaire.StyleController = lcFrame3SCTGroupeDeBenefDetailBenef
        lblFrame3SCTGroupeDeBenefDetailEurovirCompteBancaire.TabIndex = 23
        '
        'lblFrame3SCTGroupeDeBenefDetailEurovirEquivalent
        '
        lblFrame3SCTGroupeDeBenefDetailEurovirEquivalent.Location = New System.Drawing.Point(610, 56)
        lblFrame3SCTGroupeDeBenefDetailEurovirEquivalent.Name = "lblFrame3SCTGroupeDeBenefDetailEurovirEquivalent"
        lblFrame3SCTGroupeDeBenefDetailEurovirEquivalent.Size = New System.Drawing.Size(284, 20)
        lblFrame3SCTGroupeDeBenefDetailEurovirEquivalent.StyleController = lcFrame3SCTGroupeDeBenefDetailBenef
        lblFrame3SCTGroupeDeBenefDetailEurovirEquivalent.TabIndex = 22
        '
        'lblFrame3SCTGroupeDeBenefDetailEurovirMontant
        '
        lblFrame3SCTGroupeDeBenefDetailEurovirMontant.Location = New System.Drawing.Point(610, 32)
        lblFrame3SCTGroupeDeBenefDetailEurovirMontant.Name = "lblFrame3SCTGroupeDeBenefDetailEurovirMontant"
        lblFrame3SCTGroupeDeBenefDetailEurovirMontant.Size = New System.Drawing.Size(284, 20)
        lblFrame3SCTGroupeDeBenefDetailEurovirMontant.StyleController = lcFrame3SCTGroupeDeBenefDetailBenef
        lblFrame3SCTGroupeDeBenefDetailEurovirMontant.TabIndex = 21
        '
        'lblFrame3SCTGroupeDeBenefDetailBenefEmail
        '
        lblFrame3SCTGroupeDeBenefDetailBenefEmail.Location = New System.Drawing.Point(146, 128)
        lblFrame3SCTGroupeDeBenefDetailBenefEmail.Name = "lblFrame3SCTGroupeDeBenefDetailBenefEmail"
        ' The nine left-hand labels are 299 wide, which is the 435-pixel row minus the same 136
        ' for caption and gap. Their x of 146 is the same offset from the column edge as 610 is
        ' from the right column's 464.
        lblFrame3SCTGroupeDeBenefDetailBenefEmail.Size = New System.Drawing.Size(299, 20)
        lblFrame3SCTGroupeDeBenefDetailBenefEmail.StyleController = lcFrame3SCTGroupeDeBenefDetailBenef
        ' TabIndex values in this pane run from 4 to 26 but do not follow the top-to-bottom order
        ' on screen. For example, Email has 20 while the country-code row drawn below it has 13.
        lblFrame3SCTGroupeDeBenefDetailBenefEmail.TabIndex = 20
        '
        'lblFrame3SCTGroupeDeBenefDetailBenefCodePays
        '
        lblFrame3SCTGroupeDeBenefDetailBenefCodePays.Location = New System.Drawing.Point(146, 258)
        lblFrame3SCTGroupeDeBenefDetailBenefCodePays.Name = "lblFrame3SCTGroupeDeBenefDetailBenefCodePays"
        ' Height 21, one more than its neighbours, follows from its row being 25 high instead of
        ' 24; it is the only row of that height.
        lblFrame3SCTGroupeDeBenefDetailBenefCodePays.Size = New System.Drawing.Size(299, 21)
        lblFrame3SCTGroupeDeBenefDetailBenefCodePays.StyleController = lcFrame3SCTGroupeDeBenefDetailBenef
        lblFrame3SCTGroupeDeBenefDetailBenefCodePays.TabIndex = 19
        '
        'lblFrame3SCTGroupeDeBenefDetailBenefBIC
        '
        lblFrame3SCTGroupeDeBenefDetailBenefBIC.Location = New System.Drawing.Point(146, 234)
        lblFrame3SCTGroupeDeBenefDetailBenefBIC.Name = "lblFrame3SCTGroupeDeBenefDetailBenefBIC"
        lblFrame3SCTGroupeDeBenefDetailBenefBIC.Size = New System.Drawing.Size(299, 20)
        lblFrame3SCTGroupeDeBenefDetailBenefBIC.StyleController = lcFrame3SCTGroupeDeBenefDetailBenef
        lblFrame3SCTGroupeDeBenefDetailBenefBIC.TabIndex = 18
        '
        'lblFrame3SCTGroupeDeBenefDetailBenefNomBanque
        '
        lblFrame3SCTGroupeDeBenefDetailBenefNomBanque.Location = New System.Drawing.Point(146, 210)
        lblFrame3SCTGroupeDeBenefDetailBenefNomBanque.Name = "lblFrame3SCTGroupeDeBenefDetailBenefNomBanque"
        lblFrame3SCTGroupeDeBenefDetailBenefNomBanque.Size = New System.Drawing.Size(299, 20)
        lblFrame3SCTGroupeDeBenefDetailBenefNomBanque.StyleController = lcFrame3SCTGroupeDeBenefDetailBenef
        lblFrame3SCTGroupeDeBenefDetailBenefNomBanque.TabIndex = 14
        '
        'lblFrame3SCTGroupeDeBenefDetailBenefCodePaysBDF
        '
        lblFrame3SCTGroupeDeBenefDetailBenefCodePaysBDF.Location = New System.Drawing.Point(146, 152)
        lblFrame3SCTGroupeDeBenefDetailBenefCodePaysBDF.Name = "lblFrame3SCTGroupeDeBenefDetailBenefCodePaysBDF"
        lblFrame3SCTGroupeDeBenefDetailBenefCodePaysBDF.Size = New System.Drawing.Size(299, 20)
        lblFrame3SCTGroupeDeBenefDetailBenefCodePaysBDF.StyleController = lcFrame3SCTGroupeDeBenefDetailBenef
        lblFrame3SCTGroupeDeBenefDetailBenefCodePaysBDF.TabIndex = 13
        '
        'lblFrame3SCTGroupeDeBenefDetailBenefAdresseBenef2
        '
        lblFrame3SCTGroupeDeBenefDetailBenefAdresseBenef2.Location = New System.Drawing.Point(146, 104)
        lblFrame3SCTGroupeDeBenefDetailBenefAdresseBenef2.Name = "lblFrame3SCTGroupeDeBenefDetailBenefAdresseBenef2"
        lblFrame3SCTGroupeDeBenefDetailBenefAdresseBenef2.Size = New System.Drawing.Size(299, 20)
        lblFrame3SCTGroupeDeBenefDetailBenefAdresseBenef2.StyleController = lcFrame3SCTGroupeDeBenefDetailBenef
        lblFrame3SCTGroupeDeBenefDetailBenefAdresseBenef2.TabIndex = 9
        '
        'lblFrame3SCTGroupeDeBenefDetailBenefAdresseBenef1
        '
        lblFrame3SCTGroupeDeBenefDetailBenefAdresseBenef1.Location = New System.Drawing.Point(146, 80)
        lblFrame3SCTGroupeDeBenefDetailBenefAdresseBenef1.Name = "lblFrame3SCTGroupeDeBenefDetailBenefAdresseBenef1"
        lblFrame3SCTGroupeDeBenefDetailBenefAdresseBenef1.Size = New System.Drawing.Size(299, 20)
        lblFrame3SCTGroupeDeBenefDetailBenefAdresseBenef1.StyleController = lcFrame3SCTGroupeDeBenefDetailBenef
        lblFrame3SCTGroupeDeBenefDetailBenefAdresseBenef1.TabIndex = 8
        '
        'lblFrame3SCTGroupeDeBenefDetailBenefNomBenef
        '
        lblFrame3SCTGroupeDeBenefDetailBenefNomBenef.Location = New System.Drawing.Point(146, 56)
        lblFrame3SCTGroupeDeBenefDetailBenefNomBenef.Name = "lblFrame3SCTGroupeDeBenefDetailBenefNomBenef"
        lblFrame3SCTGroupeDeBenefDetailBenefNomBenef.Size = New System.Drawing.Size(299, 20)
        lblFrame3SCTGroupeDeBenefDetailBenefNomBenef.StyleController = lcFrame3SCTGroupeDeBenefDetailBenef
        lblFrame3SCTGroupeDeBenefDetailBenefNomBenef.TabIndex = 5
        '
        'lblFrame3SCTGroupeDeBenefDetailBenefCodeBenef
        '
        lblFrame3SCTGroupeDeBenefDetailBenefCodeBenef.Location = New System.Drawing.Point(146, 32)
        lblFrame3SCTGroupeDeBenefDetailBenefCodeBenef.Name = "lblFrame3SCTGroupeDeBenefDetailBenefCodeBenef"
        lblFrame3SCTGroupeDeBenefDetailBenefCodeBenef.Size = New System.Drawing.Size(299, 20)
        lblFrame3SCTGroupeDeBenefDetailBenefCodeBenef.StyleController = lcFrame3SCTGroupeDeBenefDetailBenef
        lblFrame3SCTGroupeDeBenefDetailBenefCodeBenef.TabIndex = 4
        '
        'lcgFrame3SCTGroupeDeBenefDetailBenef
        '
        lcgFrame3SCTGroupeDeBenefDetailBenef.CustomizationFormText = "Root"
        ' Hiding the root's borders and caption, together with zero Spacing below, lets the
        ' columns sit edge to edge. 459 for the left column, 5 for the splitter and 444 for the
        ' right column add up to exactly 908.
        lcgFrame3SCTGroupeDeBenefDetailBenef.GroupBordersVisible = False
        ' The root has six direct children: three groups, the splitter and two empty spaces. The
        ' individual rows belong to the groups, not to the root.
        lcgFrame3SCTGroupeDeBenefDetailBenef.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiFrame3SCTGroupeDeBenefDetailBenef4, siFrame3SCTGroupeDeBenef1, esiFrame3SCTGroupeDeBenefDetailBenef5, lcgFrame3SCTGroupeDeBenefDetailBenefDetailBenef, lcgFrame3SCTGroupeDeBenefDetailBenefDetailBanque, lcgFrame3SCTGroupeDeBenefDetailEurovirDetail})
        lcgFrame3SCTGroupeDeBenefDetailBenef.Location = New System.Drawing.Point(0, 0)
        lcgFrame3SCTGroupeDeBenefDetailBenef.Name = "lcgFrame3SCTGroupeDeBenefDetailBenef"
        ' The root's 908 x 293 must equal the column sums checked in the items below, or the
        ' layout control redistributes the difference itself.
        lcgFrame3SCTGroupeDeBenefDetailBenef.Size = New System.Drawing.Size(908, 293)
        lcgFrame3SCTGroupeDeBenefDetailBenef.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3SCTGroupeDeBenefDetailBenef.Text = "lcgFrame3SCTGroupeDeBenefDetailBenef"
        ' With TextVisible False the root reserves no caption band, so its children start at y 0.
        lcgFrame3SCTGroupeDeBenefDetailBenef.TextVisible = False
        '
        'esiFrame3SCTGroupeDeBenefDetailBenef4
        '
        esiFrame3SCTGroupeDeBenefDetailBenef4.CustomizationFormText = "EmptySpaceItem2"
        ' esi4 starts at y 285 because the beneficiary group (178) and the bank group (107) above
        ' it end there; its 8 pixels bring the left column to 293.
        esiFrame3SCTGroupeDeBenefDetailBenef4.Location = New System.Drawing.Point(0, 285)
        esiFrame3SCTGroupeDeBenefDetailBenef4.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3SCTGroupeDeBenefDetailBenef4.Name = "esiFrame3SCTGroupeDeBenefDetailBenef4"
        esiFrame3SCTGroupeDeBenefDetailBenef4.Size = New System.Drawing.Size(459, 8)
        ' With SizeConstraintsType set to Custom, the 1 x 1 MinSize above applies, so this filler
        ' can shrink almost to nothing when the pane loses height.
        esiFrame3SCTGroupeDeBenefDetailBenef4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3SCTGroupeDeBenefDetailBenef4.Text = "esiFrame3SCTGroupeDeBenefDetailBenef4"
        esiFrame3SCTGroupeDeBenefDetailBenef4.TextSize = New System.Drawing.Size(0, 0)
        '
        'siFrame3SCTGroupeDeBenef1
        '
        siFrame3SCTGroupeDeBenef1.AllowHotTrack = True
        siFrame3SCTGroupeDeBenef1.CustomizationFormText = "SplitterItem1"
        ' The splitter sits right after the left column at x 459 and spans the full 293 pixels.
        ' AllowHotTrack above highlights it under the mouse. Dragging it moves the boundary
        ' between the columns, within the limits set by the rows' MinSize widths.
        siFrame3SCTGroupeDeBenef1.Location = New System.Drawing.Point(459, 0)
        siFrame3SCTGroupeDeBenef1.Name = "siFrame3SCTGroupeDeBenef1"
        siFrame3SCTGroupeDeBenef1.Size = New System.Drawing.Size(5, 293)
        '
        'esiFrame3SCTGroupeDeBenefDetailBenef5
        '
        esiFrame3SCTGroupeDeBenefDetailBenef5.CustomizationFormText = "EmptySpaceItem6"
        ' esi5 starts at y 208, where the transfer group ends, and takes the remaining 85 pixels,
        ' so the right column also totals 293.
        esiFrame3SCTGroupeDeBenefDetailBenef5.Location = New System.Drawing.Point(464, 208)
        esiFrame3SCTGroupeDeBenefDetailBenef5.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3SCTGroupeDeBenefDetailBenef5.Name = "esiFrame3SCTGroupeDeBenefDetailBenef5"
        ' Width 444 matches the transfer group above it, so both right-hand items span the whole
        ' column from x 464 to 908.
        esiFrame3SCTGroupeDeBenefDetailBenef5.Size = New System.Drawing.Size(444, 85)
        esiFrame3SCTGroupeDeBenefDetailBenef5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3SCTGroupeDeBenefDetailBenef5.Text = "esiFrame3SCTGroupeDeBenefDetailBenef5"
        esiFrame3SCTGroupeDeBenefDetailBenef5.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgFrame3SCTGroupeDeBenefDetailBenefDetailBenef
        '
        lcgFrame3SCTGroupeDeBenefDetailBenefDetailBenef.CustomizationFormText = "Détail du bénéficiaire lié au vir. euro sélectionné"
        ' AddRange order is not the display order; each row's own Location decides where it
        ' appears. That puts Email at y 96, between the second address line and the country code.
        lcgFrame3SCTGroupeDeBenefDetailBenefDetailBenef.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3SCTGroupeDeBenefDetailBenefCodeBenef, lciFrame3SCTGroupeDeBenefDetailBenefNomBenef, lciFrame3SCTGroupeDeBenefDetailBenefAdresseBenef1, lciFrame3SCTGroupeDeBenefDetailBenefAdresseBenef2, lciFrame3SCTGroupeDeBenefDetailBenefCodePaysBDF, lciFrame3SCTGroupeDeBenefDetailBenefEmail})
        lcgFrame3SCTGroupeDeBenefDetailBenefDetailBenef.Location = New System.Drawing.Point(0, 0)
        lcgFrame3SCTGroupeDeBenefDetailBenefDetailBenef.Name = "lcgFrame3SCTGroupeDeBenefDetailBenefDetailBenef"
        ' Padding is left, right, top, bottom: 9 pixels on each side and 1 at top and bottom. All
        ' three captioned groups use the same values.
        lcgFrame3SCTGroupeDeBenefDetailBenefDetailBenef.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        ' Height 178 is six 24-pixel rows (144) plus 34 for the group's caption and frame. The
        ' bank group (73 + 34 = 107) and the transfer group (174 + 34 = 208) follow the same rule,
        ' and each group is 24 pixels wider than its rows.
        lcgFrame3SCTGroupeDeBenefDetailBenefDetailBenef.Size = New System.Drawing.Size(459, 178)
        ' Text is the caption drawn on the group. CustomizationFormText above is a separate string
        ' and differs from it.
        lcgFrame3SCTGroupeDeBenefDetailBenefDetailBenef.Text = "Détail du bénéficiaire lié au virement SEPA sélectionné"
        '
        'lciFrame3SCTGroupeDeBenefDetailBenefCodeBenef
        '
        lciFrame3SCTGroupeDeBenefDetailBenefCodeBenef.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' UseFont must be True for the bold Tahoma font above to replace the default caption font.
        ' Every captioned row repeats this pair; only the two blank-caption rows leave it out.
        lciFrame3SCTGroupeDeBenefDetailBenefCodeBenef.AppearanceItemCaption.Options.UseFont = True
        ' Control binds this row to its label. The label must also be in the layout control's
        ' Controls collection, as added at the top.
        lciFrame3SCTGroupeDeBenefDetailBenefCodeBenef.Control = lblFrame3SCTGroupeDeBenefDetailBenefCodeBenef
        lciFrame3SCTGroupeDeBenefDetailBenefCodeBenef.CustomizationFormText = "LayoutControlItem1"
        lciFrame3SCTGroupeDeBenefDetailBenefCodeBenef.Location = New System.Drawing.Point(0, 0)
        ' A MaxSize width of 0 leaves the width unbounded while fixing the height at 24, so rows
        ' stretch sideways with the column but never grow taller. MaxSize and MinSize only take
        ' effect because SizeConstraintsType is Custom.
        lciFrame3SCTGroupeDeBenefDetailBenefCodeBenef.MaxSize = New System.Drawing.Size(0, 24)
        ' MinSize 330 keeps this row from narrowing below 330 pixels, 128 of which are caption.
        lciFrame3SCTGroupeDeBenefDetailBenefCodeBenef.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3SCTGroupeDeBenefDetailBenefCodeBenef.Name = "lciFrame3SCTGroupeDeBenefDetailBenefCodeBenef"
        lciFrame3SCTGroupeDeBenefDetailBenefCodeBenef.Size = New System.Drawing.Size(435, 24)
        lciFrame3SCTGroupeDeBenefDetailBenefCodeBenef.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SCTGroupeDeBenefDetailBenefCodeBenef.Text = "Code bénéficiaire :"
        ' TextSize fixes the caption column at 128 x 13 on every row, so all values start at the
        ' same x whatever the caption's length.
        lciFrame3SCTGroupeDeBenefDetailBenefCodeBenef.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3SCTGroupeDeBenefDetailBenefNomBenef
        '
        lciFrame3SCTGroupeDeBenefDetailBenefNomBenef.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SCTGroupeDeBenefDetailBenefNomBenef.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SCTGroupeDeBenefDetailBenefNomBenef.Control = lblFrame3SCTGroupeDeBenefDetailBenefNomBenef
        lciFrame3SCTGroupeDeBenefDetailBenefNomBenef.CustomizationFormText = "LayoutControlItem2"
        lciFrame3SCTGroupeDeBenefDetailBenefNomBenef.Location = New System.Drawing.Point(0, 24)
        lciFrame3SCTGroupeDeBenefDetailBenefNomBenef.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SCTGroupeDeBenefDetailBenefNomBenef.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3SCTGroupeDeBenefDetailBenefNomBenef.Name = "lciFrame3SCTGroupeDeBenefDetailBenefNomBenef"
        lciFrame3SCTGroupeDeBenefDetailBenefNomBenef.Size = New System.Drawing.Size(435, 24)
        lciFrame3SCTGroupeDeBenefDetailBenefNomBenef.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SCTGroupeDeBenefDetailBenefNomBenef.Text = "Nom ou raison sociale :"
        lciFrame3SCTGroupeDeBenefDetailBenefNomBenef.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3SCTGroupeDeBenefDetailBenefAdresseBenef1
        '
        lciFrame3SCTGroupeDeBenefDetailBenefAdresseBenef1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SCTGroupeDeBenefDetailBenefAdresseBenef1.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SCTGroupeDeBenefDetailBenefAdresseBenef1.Control = lblFrame3SCTGroupeDeBenefDetailBenefAdresseBenef1
        lciFrame3SCTGroupeDeBenefDetailBenefAdresseBenef1.CustomizationFormText = "LayoutControlItem5"
        lciFrame3SCTGroupeDeBenefDetailBenefAdresseBenef1.Location = New System.Drawing.Point(0, 48)
        lciFrame3SCTGroupeDeBenefDetailBenefAdresseBenef1.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SCTGroupeDeBenefDetailBenefAdresseBenef1.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3SCTGroupeDeBenefDetailBenefAdresseBenef1.Name = "lciFrame3SCTGroupeDeBenefDetailBenefAdresseBenef1"
        lciFrame3SCTGroupeDeBenefDetailBenefAdresseBenef1.Size = New System.Drawing.Size(435, 24)
        lciFrame3SCTGroupeDeBenefDetailBenefAdresseBenef1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SCTGroupeDeBenefDetailBenefAdresseBenef1.Text = "Adresse :"
        lciFrame3SCTGroupeDeBenefDetailBenefAdresseBenef1.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3SCTGroupeDeBenefDetailBenefAdresseBenef2
        '
        lciFrame3SCTGroupeDeBenefDetailBenefAdresseBenef2.Control = lblFrame3SCTGroupeDeBenefDetailBenefAdresseBenef2
        lciFrame3SCTGroupeDeBenefDetailBenefAdresseBenef2.CustomizationFormText = "LayoutControlItem6"
        lciFrame3SCTGroupeDeBenefDetailBenefAdresseBenef2.Location = New System.Drawing.Point(0, 72)
        lciFrame3SCTGroupeDeBenefDetailBenefAdresseBenef2.MaxSize = New System.Drawing.Size(0, 24)
        ' The minimum width here is 334, against 330 on the other left-hand rows apart from Email;
        ' the row still starts at 435 wide.
        lciFrame3SCTGroupeDeBenefDetailBenefAdresseBenef2.MinSize = New System.Drawing.Size(334, 24)
        lciFrame3SCTGroupeDeBenefDetailBenefAdresseBenef2.Name = "lciFrame3SCTGroupeDeBenefDetailBenefAdresseBenef2"
        lciFrame3SCTGroupeDeBenefDetailBenefAdresseBenef2.Size = New System.Drawing.Size(435, 24)
        lciFrame3SCTGroupeDeBenefDetailBenefAdresseBenef2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' The one-space caption, with no bold font, makes this row read as a second address line
        ' under Adresse. Its 128-pixel TextSize keeps its value aligned with the line above.
        lciFrame3SCTGroupeDeBenefDetailBenefAdresseBenef2.Text = " "
        lciFrame3SCTGroupeDeBenefDetailBenefAdresseBenef2.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3SCTGroupeDeBenefDetailBenefCodePaysBDF
        '
        lciFrame3SCTGroupeDeBenefDetailBenefCodePaysBDF.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SCTGroupeDeBenefDetailBenefCodePaysBDF.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SCTGroupeDeBenefDetailBenefCodePaysBDF.Control = lblFrame3SCTGroupeDeBenefDetailBenefCodePaysBDF
        lciFrame3SCTGroupeDeBenefDetailBenefCodePaysBDF.CustomizationFormText = "LayoutControlItem10"
        ' The country-code row sits at y 120, below Email at 96, so it is the last row of the
        ' group even though AddRange lists it before Email.
        lciFrame3SCTGroupeDeBenefDetailBenefCodePaysBDF.Location = New System.Drawing.Point(0, 120)
        lciFrame3SCTGroupeDeBenefDetailBenefCodePaysBDF.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SCTGroupeDeBenefDetailBenefCodePaysBDF.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3SCTGroupeDeBenefDetailBenefCodePaysBDF.Name = "lciFrame3SCTGroupeDeBenefDetailBenefCodePaysBDF"
        lciFrame3SCTGroupeDeBenefDetailBenefCodePaysBDF.Size = New System.Drawing.Size(435, 24)
        lciFrame3SCTGroupeDeBenefDetailBenefCodePaysBDF.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SCTGroupeDeBenefDetailBenefCodePaysBDF.Text = "Code pays :"
        lciFrame3SCTGroupeDeBenefDetailBenefCodePaysBDF.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3SCTGroupeDeBenefDetailBenefEmail
        '
        lciFrame3SCTGroupeDeBenefDetailBenefEmail.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SCTGroupeDeBenefDetailBenefEmail.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SCTGroupeDeBenefDetailBenefEmail.Control = lblFrame3SCTGroupeDeBenefDetailBenefEmail
        lciFrame3SCTGroupeDeBenefDetailBenefEmail.CustomizationFormText = "E-mail :"
        lciFrame3SCTGroupeDeBenefDetailBenefEmail.Location = New System.Drawing.Point(0, 96)
        lciFrame3SCTGroupeDeBenefDetailBenefEmail.MaxSize = New System.Drawing.Size(0, 24)
        ' Email's MinSize width is 77, far below the 330 or 334 of the other left-hand rows, so
        ' only this row could narrow that far on its own.
        lciFrame3SCTGroupeDeBenefDetailBenefEmail.MinSize = New System.Drawing.Size(77, 24)
        lciFrame3SCTGroupeDeBenefDetailBenefEmail.Name = "lciFrame3SCTGroupeDeBenefDetailBenefEmail"
        lciFrame3SCTGroupeDeBenefDetailBenefEmail.Size = New System.Drawing.Size(435, 24)
        lciFrame3SCTGroupeDeBenefDetailBenefEmail.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SCTGroupeDeBenefDetailBenefEmail.Text = "E-mail :"
        lciFrame3SCTGroupeDeBenefDetailBenefEmail.TextSize = New System.Drawing.Size(128, 13)
        '
        'lcgFrame3SCTGroupeDeBenefDetailBenefDetailBanque
        '
        lcgFrame3SCTGroupeDeBenefDetailBenefDetailBanque.CustomizationFormText = "Détail de la banque du bénéficiaire"
        ' The bank group has three rows: name, BIC and country code, at y 0, 24 and 48.
        lcgFrame3SCTGroupeDeBenefDetailBenefDetailBanque.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3SCTGroupeDeBenefDetailBenefNomBanque, lciFrame3SCTGroupeDeBenefDetailBenefBIC, lciFrame3SCTGroupeDeBenefDetailBenefCodePays})
        ' y 178 places this group directly under the 178-pixel beneficiary group, with no gap
        ' between them.
        lcgFrame3SCTGroupeDeBenefDetailBenefDetailBanque.Location = New System.Drawing.Point(0, 178)
        lcgFrame3SCTGroupeDeBenefDetailBenefDetailBanque.Name = "lcgFrame3SCTGroupeDeBenefDetailBenefDetailBanque"
        lcgFrame3SCTGroupeDeBenefDetailBenefDetailBanque.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcgFrame3SCTGroupeDeBenefDetailBenefDetailBanque.Size = New System.Drawing.Size(459, 107)
        lcgFrame3SCTGroupeDeBenefDetailBenefDetailBanque.Text = "Détail de la banque du bénéficiaire"
        '
        'lciFrame3SCTGroupeDeBenefDetailBenefNomBanque
        '
        lciFrame3SCTGroupeDeBenefDetailBenefNomBanque.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SCTGroupeDeBenefDetailBenefNomBanque.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SCTGroupeDeBenefDetailBenefNomBanque.Control = lblFrame3SCTGroupeDeBenefDetailBenefNomBanque
        lciFrame3SCTGroupeDeBenefDetailBenefNomBanque.CustomizationFormText = "LayoutControlItem11"
        lciFrame3SCTGroupeDeBenefDetailBenefNomBanque.Location = New System.Drawing.Point(0, 0)
        lciFrame3SCTGroupeDeBenefDetailBenefNomBanque.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SCTGroupeDeBenefDetailBenefNomBanque.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3SCTGroupeDeBenefDetailBenefNomBanque.Name = "lciFrame3SCTGroupeDeBenefDetailBenefNomBanque"
        lciFrame3SCTGroupeDeBenefDetailBenefNomBanque.Size = New System.Drawing.Size(435, 24)
        lciFrame3SCTGroupeDeBenefDetailBenefNomBanque.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SCTGroupeDeBenefDetailBenefNomBanque.Text = "Nom :"
        lciFrame3SCTGroupeDeBenefDetailBenefNomBanque.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3SCTGroupeDeBenefDetailBenefBIC
        '
        lciFrame3SCTGroupeDeBenefDetailBenefBIC.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SCTGroupeDeBenefDetailBenefBIC.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SCTGroupeDeBenefDetailBenefBIC.Control = lblFrame3SCTGroupeDeBenefDetailBenefBIC
        lciFrame3SCTGroupeDeBenefDetailBenefBIC.CustomizationFormText = "LayoutControlItem15"
        lciFrame3SCTGroupeDeBenefDetailBenefBIC.Location = New System.Drawing.Point(0, 24)
        lciFrame3SCTGroupeDeBenefDetailBenefBIC.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SCTGroupeDeBenefDetailBenefBIC.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3SCTGroupeDeBenefDetailBenefBIC.Name = "lciFrame3SCTGroupeDeBenefDetailBenefBIC"
        lciFrame3SCTGroupeDeBenefDetailBenefBIC.Size = New System.Drawing.Size(435, 24)
        lciFrame3SCTGroupeDeBenefDetailBenefBIC.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SCTGroupeDeBenefDetailBenefBIC.Text = "BIC :"
        lciFrame3SCTGroupeDeBenefDetailBenefBIC.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3SCTGroupeDeBenefDetailBenefCodePays
        '
        lciFrame3SCTGroupeDeBenefDetailBenefCodePays.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SCTGroupeDeBenefDetailBenefCodePays.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SCTGroupeDeBenefDetailBenefCodePays.Control = lblFrame3SCTGroupeDeBenefDetailBenefCodePays
        lciFrame3SCTGroupeDeBenefDetailBenefCodePays.CustomizationFormText = "LayoutControlItem16"
        lciFrame3SCTGroupeDeBenefDetailBenefCodePays.Location = New System.Drawing.Point(0, 48)
        ' This row is 25 high instead of 24 in MaxSize, MinSize and Size alike, so the three bank
        ' rows total 24 + 24 + 25 = 73.
        lciFrame3SCTGroupeDeBenefDetailBenefCodePays.MaxSize = New System.Drawing.Size(0, 25)
        lciFrame3SCTGroupeDeBenefDetailBenefCodePays.MinSize = New System.Drawing.Size(330, 25)
        lciFrame3SCTGroupeDeBenefDetailBenefCodePays.Name = "lciFrame3SCTGroupeDeBenefDetailBenefCodePays"
        lciFrame3SCTGroupeDeBenefDetailBenefCodePays.Size = New System.Drawing.Size(435, 25)
        lciFrame3SCTGroupeDeBenefDetailBenefCodePays.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SCTGroupeDeBenefDetailBenefCodePays.Text = "Code pays :"
        lciFrame3SCTGroupeDeBenefDetailBenefCodePays.TextSize = New System.Drawing.Size(128, 13)
        '
        'lcgFrame3SCTGroupeDeBenefDetailEurovirDetail
        '
        lcgFrame3SCTGroupeDeBenefDetailEurovirDetail.CustomizationFormText = "LayoutControlGroup1"
        ' AddRange lists Reference through Motif, but the rows' Locations put Montat at y 0 on
        ' top, then Equivalent, CompteBancaire, IBAN, Reference and Motif at y 120.
        lcgFrame3SCTGroupeDeBenefDetailEurovirDetail.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3SCTGroupeDeBenefDetailEurovirReference, lciFrame3SCTGroupeDeBenefDetailEurovirIBAN, lciFrame3SCTGroupeDeBenefDetailEurovirCompteBancaire, lciFrame3SCTGroupeDeBenefDetailEurovirEquivalent, lciFrame3SCTGroupeDeBenefDetailEurovirMontat, lciFrame3SCTGroupeDeBenefDetailEurovirMotif})
        ' x 464 is 459 for the left column plus 5 for the splitter.
        lcgFrame3SCTGroupeDeBenefDetailEurovirDetail.Location = New System.Drawing.Point(464, 0)
        lcgFrame3SCTGroupeDeBenefDetailEurovirDetail.Name = "lcgFrame3SCTGroupeDeBenefDetailEurovirDetail"
        lcgFrame3SCTGroupeDeBenefDetailEurovirDetail.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        ' 444 wide and 208 high, leaving the 85 pixels below it to esi5.
        lcgFrame3SCTGroupeDeBenefDetailEurovirDetail.Size = New System.Drawing.Size(444, 208)
        lcgFrame3SCTGroupeDeBenefDetailEurovirDetail.Text = "Détail du virement SEPA sélectionné"
        '
        'lciFrame3SCTGroupeDeBenefDetailEurovirReference
        '
        lciFrame3SCTGroupeDeBenefDetailEurovirReference.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SCTGroupeDeBenefDetailEurovirReference.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SCTGroupeDeBenefDetailEurovirReference.Control = lblFrame3SCTGroupeDeBenefDetailEurovirReference
        lciFrame3SCTGroupeDeBenefDetailEurovirReference.CustomizationFormText = "Référence :"
        lciFrame3SCTGroupeDeBenefDetailEurovirReference.Location = New System.Drawing.Point(0, 96)
        lciFrame3SCTGroupeDeBenefDetailEurovirReference.MaxSize = New System.Drawing.Size(0, 24)
        ' Right-hand rows allow a minimum width of 210, lower than the 330 of most left-hand rows.
        lciFrame3SCTGroupeDeBenefDetailEurovirReference.MinSize = New System.Drawing.Size(210, 24)
        lciFrame3SCTGroupeDeBenefDetailEurovirReference.Name = "lciFrame3SCTGroupeDeBenefDetailEurovirReference"
        lciFrame3SCTGroupeDeBenefDetailEurovirReference.Size = New System.Drawing.Size(420, 24)
        lciFrame3SCTGroupeDeBenefDetailEurovirReference.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SCTGroupeDeBenefDetailEurovirReference.Text = "Référence :"
        lciFrame3SCTGroupeDeBenefDetailEurovirReference.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3SCTGroupeDeBenefDetailEurovirIBAN
        '
        lciFrame3SCTGroupeDeBenefDetailEurovirIBAN.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SCTGroupeDeBenefDetailEurovirIBAN.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SCTGroupeDeBenefDetailEurovirIBAN.Control = lblFrame3SCTGroupeDeBenefDetailEurovirIBAN
        lciFrame3SCTGroupeDeBenefDetailEurovirIBAN.CustomizationFormText = "IBAN :"
        lciFrame3SCTGroupeDeBenefDetailEurovirIBAN.Location = New System.Drawing.Point(0, 72)
        lciFrame3SCTGroupeDeBenefDetailEurovirIBAN.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SCTGroupeDeBenefDetailEurovirIBAN.MinSize = New System.Drawing.Size(210, 24)
        lciFrame3SCTGroupeDeBenefDetailEurovirIBAN.Name = "lciFrame3SCTGroupeDeBenefDetailEurovirIBAN"
        lciFrame3SCTGroupeDeBenefDetailEurovirIBAN.Size = New System.Drawing.Size(420, 24)
        lciFrame3SCTGroupeDeBenefDetailEurovirIBAN.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SCTGroupeDeBenefDetailEurovirIBAN.Text = "IBAN :"
        lciFrame3SCTGroupeDeBenefDetailEurovirIBAN.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3SCTGroupeDeBenefDetailEurovirCompteBancaire
        '
        lciFrame3SCTGroupeDeBenefDetailEurovirCompteBancaire.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SCTGroupeDeBenefDetailEurovirCompteBancaire.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SCTGroupeDeBenefDetailEurovirCompteBancaire.Control = lblFrame3SCTGroupeDeBenefDetailEurovirCompteBancaire
        lciFrame3SCTGroupeDeBenefDetailEurovirCompteBancaire.CustomizationFormText = "Compte bancaire :"
        lciFrame3SCTGroupeDeBenefDetailEurovirCompteBancaire.Location = New System.Drawing.Point(0, 48)
        lciFrame3SCTGroupeDeBenefDetailEurovirCompteBancaire.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SCTGroupeDeBenefDetailEurovirCompteBancaire.MinSize = New System.Drawing.Size(210, 24)
        lciFrame3SCTGroupeDeBenefDetailEurovirCompteBancaire.Name = "lciFrame3SCTGroupeDeBenefDetailEurovirCompteBancaire"
        lciFrame3SCTGroupeDeBenefDetailEurovirCompteBancaire.Size = New System.Drawing.Size(420, 24)
        lciFrame3SCTGroupeDeBenefDetailEurovirCompteBancaire.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SCTGroupeDeBenefDetailEurovirCompteBancaire.Text = "Compte bancaire :"
        lciFrame3SCTGroupeDeBenefDetailEurovirCompteBancaire.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3SCTGroupeDeBenefDetailEurovirEquivalent
        '
        lciFrame3SCTGroupeDeBenefDetailEurovirEquivalent.Control = lblFrame3SCTGroupeDeBenefDetailEurovirEquivalent
        ' The Equivalent row mirrors the second address row. It has a blank caption and the
        ' default font, and it sits directly under Montant at y 24, so it reads as a continuation
        ' of the amount.
        lciFrame3SCTGroupeDeBenefDetailEurovirEquivalent.CustomizationFormText = " "
        lciFrame3SCTGroupeDeBenefDetailEurovirEquivalent.Location = New System.Drawing.Point(0, 24)
        lciFrame3SCTGroupeDeBenefDetailEurovirEquivalent.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SCTGroupeDeBenefDetailEurovirEquivalent.MinSize = New System.Drawing.Size(210, 24)
        lciFrame3SCTGroupeDeBenefDetailEurovirEquivalent.Name = "lciFrame3SCTGroupeDeBenefDetailEurovirEquivalent"
        lciFrame3SCTGroupeDeBenefDetailEurovirEquivalent.Size = New System.Drawing.Size(420, 24)
        lciFrame3SCTGroupeDeBenefDetailEurovirEquivalent.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SCTGroupeDeBenefDetailEurovirEquivalent.Text = " "
        lciFrame3SCTGroupeDeBenefDetailEurovirEquivalent.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3SCTGroupeDeBenefDetailEurovirMontat
        '
        lciFrame3SCTGroupeDeBenefDetailEurovirMontat.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SCTGroupeDeBenefDetailEurovirMontat.AppearanceItemCaption.Options.UseFont = True
        ' lciFrame3SCTGroupeDeBenefDetailEurovirMontat hosts
        ' lblFrame3SCTGroupeDeBenefDetailEurovirMontant; any code referring to either one must use
        ' these exact spellings.
        lciFrame3SCTGroupeDeBenefDetailEurovirMontat.Control = lblFrame3SCTGroupeDeBenefDetailEurovirMontant
        lciFrame3SCTGroupeDeBenefDetailEurovirMontat.CustomizationFormText = "Montant :"
        ' Montant is at y 0, so it is the top row of the transfer group even though AddRange lists
        ' it fifth.
        lciFrame3SCTGroupeDeBenefDetailEurovirMontat.Location = New System.Drawing.Point(0, 0)
        lciFrame3SCTGroupeDeBenefDetailEurovirMontat.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SCTGroupeDeBenefDetailEurovirMontat.MinSize = New System.Drawing.Size(210, 24)
        lciFrame3SCTGroupeDeBenefDetailEurovirMontat.Name = "lciFrame3SCTGroupeDeBenefDetailEurovirMontat"
        lciFrame3SCTGroupeDeBenefDetailEurovirMontat.Size = New System.Drawing.Size(420, 24)
        lciFrame3SCTGroupeDeBenefDetailEurovirMontat.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SCTGroupeDeBenefDetailEurovirMontat.Text = "Montant :"
        lciFrame3SCTGroupeDeBenefDetailEurovirMontat.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3SCTGroupeDeBenefDetailEurovirMotif
        '
        lciFrame3SCTGroupeDeBenefDetailEurovirMotif.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SCTGroupeDeBenefDetailEurovirMotif.AppearanceItemCaption.Options.UseFont = True
        ' The Motif row is the only row that hosts the memo rather than a label.
        lciFrame3SCTGroupeDeBenefDetailEurovirMotif.Control = meFrame3SCTGroupeDeBenefDetailEurovirMotif
        lciFrame3SCTGroupeDeBenefDetailEurovirMotif.CustomizationFormText = "Motif :"
        lciFrame3SCTGroupeDeBenefDetailEurovirMotif.Location = New System.Drawing.Point(0, 120)
        ' MaxSize and MinSize both use height 54, which pins the row's height so only its width
        ' follows the column. Its rows give 120 + 54 = 174 pixels, and adding 34 gives the group's
        ' 208.
        lciFrame3SCTGroupeDeBenefDetailEurovirMotif.MaxSize = New System.Drawing.Size(0, 54)
        ' MinSize width 154 lets this row narrow further than the other right-hand rows, which
        ' stop at 210.
        lciFrame3SCTGroupeDeBenefDetailEurovirMotif.MinSize = New System.Drawing.Size(154, 54)
        lciFrame3SCTGroupeDeBenefDetailEurovirMotif.Name = "lciFrame3SCTGroupeDeBenefDetailEurovirMotif"
        lciFrame3SCTGroupeDeBenefDetailEurovirMotif.Size = New System.Drawing.Size(420, 54)
        lciFrame3SCTGroupeDeBenefDetailEurovirMotif.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SCTGroupeDeBenefDetailEurovirMotif.Text = "Motif :"
        lciFrame3SCTGroupeDeBenefDetailEurovirMotif.TextSize = New System.Drawing.Size(128, 13)
        '
        'pcFrame3SCTGroupeDeBenef
        '
        pcFrame3SCTGroupeDeBenef.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The layout control is the panel's only child, and the panel, drawn without a border, is
        ' the only control this method adds to the host.
        pcFrame3SCTGroupeDeBenef.Controls.Add(lcFrame3SCTGroupeDeBenefDetailBenef)
        ' Dock Fill makes the panel take the host's full client area, and the docked layout
        ' control in turn takes the panel's.
        pcFrame3SCTGroupeDeBenef.Dock = System.Windows.Forms.DockStyle.Fill
        pcFrame3SCTGroupeDeBenef.Location = New System.Drawing.Point(0, 0)
        pcFrame3SCTGroupeDeBenef.Name = "pcFrame3SCTGroupeDeBenef"
        pcFrame3SCTGroupeDeBenef.Size = New System.Drawing.Size(908, 293)
        pcFrame3SCTGroupeDeBenef.TabIndex = 27
        '
        'gfrmMainForm.kpFrame3_SCT4
        '
        gfrmMainForm.kpFrame3_SCT4.Controls.Add(pcFrame3SCTGroupeDeBenef)
        ' EndInit runs in the same order as BeginInit, starting with the layout control and ending
        ' with the panel.
        CType(lcFrame3SCTGroupeDeBenefDetailBenef, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(False) resumes the layout control without forcing an immediate layout pass.
        ' The panel and the host below are resumed with True, and the docked layout control is
        ' resized as they lay out.
        lcFrame3SCTGroupeDeBenefDetailBenef.ResumeLayout(False)
        CType(meFrame3SCTGroupeDeBenefDetailEurovirMotif.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3SCTGroupeDeBenefDetailBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SCTGroupeDeBenefDetailBenef4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(siFrame3SCTGroupeDeBenef1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SCTGroupeDeBenefDetailBenef5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3SCTGroupeDeBenefDetailBenefDetailBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SCTGroupeDeBenefDetailBenefCodeBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SCTGroupeDeBenefDetailBenefNomBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SCTGroupeDeBenefDetailBenefAdresseBenef1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SCTGroupeDeBenefDetailBenefAdresseBenef2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SCTGroupeDeBenefDetailBenefCodePaysBDF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SCTGroupeDeBenefDetailBenefEmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3SCTGroupeDeBenefDetailBenefDetailBanque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SCTGroupeDeBenefDetailBenefNomBanque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SCTGroupeDeBenefDetailBenefBIC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SCTGroupeDeBenefDetailBenefCodePays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3SCTGroupeDeBenefDetailEurovirDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SCTGroupeDeBenefDetailEurovirReference, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SCTGroupeDeBenefDetailEurovirIBAN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SCTGroupeDeBenefDetailEurovirCompteBancaire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SCTGroupeDeBenefDetailEurovirEquivalent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SCTGroupeDeBenefDetailEurovirMontat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SCTGroupeDeBenefDetailEurovirMotif, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcFrame3SCTGroupeDeBenef, System.ComponentModel.ISupportInitialize).EndInit()
        ' Resuming the panel with True performs its pending layout, which sizes the docked layout
        ' control to the panel.
        pcFrame3SCTGroupeDeBenef.ResumeLayout(True)
        ' The host is resumed last and lays out at once, so the new panel takes its docked size
        ' within kpFrame3_SCT4 before the method returns.
        gfrmMainForm.kpFrame3_SCT4.ResumeLayout(True)

    End Sub

End Module
