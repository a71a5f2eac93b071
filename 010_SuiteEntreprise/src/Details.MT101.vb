' Builds, in code, the two-tab detail panel for a selected MT101 entry in the beneficiary-group
' view and docks it into the kpFrame3_RFT5 container of the shared main form reached through
' General.gfrmMainForm. CreerDetailMT101_GROUPE_BENEF first instantiates every control into
' module-level fields. It then opens ISupportInitialize and suspends layout on them, and
' configures each one. Next it nests them: labels into layout controls, layout controls into tab
' pages, the tab control into a panel, and the panel into the host. Finally it closes
' initialization and resumes layout from the inside out. One tab lays out transfer fields in a
' single column, and the other lays out the beneficiary and the beneficiary's bank side by side
' with a draggable splitter between them. The routine sets no displayed values, so the value
' controls start without content and the fields are the handles through which values are shown.
Partial Module Details

#Region "MT101 GROUPE DE BENEFICIAIRE"




#Region "CreerDetailMT101_GROUPE_BENEF"

'Déclaration des controles

    Sub CreerDetailMT101_GROUPE_BENEF()
        ' Every control is constructed before any property is set, because the setup below
        ' cross-references them: the tab control names its pages, layout items name their labels,
        ' and layout controls name their root groups. Each call replaces whatever these
        ' module-level fields held with new instances. The final Controls.Add on the host adds one
        ' more panel, so calling the routine twice leaves two panels in kpFrame3_RFT5 while the
        ' fields point only at the newest set.
        xtcFrame3MT101GroupeDeBenef = New DevExpress.XtraTab.XtraTabControl
        xtpFrame3MT101GroupeDeBenefDetailVirement = New DevExpress.XtraTab.XtraTabPage
        lcFrame3MT101GroupeDeBenefDetailVirement = New DevExpress.XtraLayout.LayoutControl
        lblFrame3MT101GroupeDeBenefDetailVirementIBAN = New DevExpress.XtraEditors.LabelControl
        lblFrame3MT101GroupeDeBenefDetailVirementCompteBancaire = New DevExpress.XtraEditors.LabelControl
        meFrame3MT101GroupeDeBenefDetailVirementMotif = New DevExpress.XtraEditors.MemoEdit
        lblFrame3MT101GroupeDeBenefDetailVirementCodePays = New DevExpress.XtraEditors.LabelControl
        lblFrame3MT101GroupeDeBenefDetailVirementReference = New DevExpress.XtraEditors.LabelControl
        lblFrame3MT101GroupeDeBenefDetailVirementEquivalent = New DevExpress.XtraEditors.LabelControl
        lblFrame3MT101GroupeDeBenefDetailVirementMontant = New DevExpress.XtraEditors.LabelControl
        ' Root group of the transfer-detail layout, later assigned as Root of
        ' lcFrame3MT101GroupeDeBenefDetailVirement; it holds the titled detail group plus a bottom
        ' filler, while the empty space items created around it act purely as spacers between
        ' rows.
        lcgFrame3MT101GroupeDeBenefDetailVirement = New DevExpress.XtraLayout.LayoutControlGroup
        esiFrame3MT101GroupeDeBenefDetailVirement4 = New DevExpress.XtraLayout.EmptySpaceItem
        lcgFrame3MT101GroupeDeBenefDetailVirementDetail = New DevExpress.XtraLayout.LayoutControlGroup
        esiFrame3MT101GroupeDeBenefDetailVirement3 = New DevExpress.XtraLayout.EmptySpaceItem
        lciFrame3MT101GroupeDeBenefDetailVirementCodePays = New DevExpress.XtraLayout.LayoutControlItem
        esiFrame3MT101GroupeDeBenefDetailVirement2 = New DevExpress.XtraLayout.EmptySpaceItem
        lciFrame3MT101GroupeDeBenefDetailVirementEquivalent = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3MT101GroupeDeBenefDetailVirementMontant = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3MT101GroupeDeBenefDetailVirementMotif = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3MT101GroupeDeBenefDetailVirementReference = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3MT101GroupeDeBenefDetailVirementCompteBancaire = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3MT101GroupeDeBenefDetailVirementIBAN = New DevExpress.XtraLayout.LayoutControlItem
        ' Second tab page, for the beneficiary and the beneficiary's bank; it gets its own layout
        ' control lcFrame3MT101GroupeDeBenefDetailBenef, separate from the transfer tab's, so each
        ' tab is laid out independently and styles its labels through its own controller.
        xtpFrame3MT101GroupeDeBenefDetailBenef = New DevExpress.XtraTab.XtraTabPage
        lcFrame3MT101GroupeDeBenefDetailBenef = New DevExpress.XtraLayout.LayoutControl
        lblFrame3MT101GroupeDeBenefDetailBenefEmail = New DevExpress.XtraEditors.LabelControl
        lblFrame3MT101GroupeDeBenefDetailBenefCodePays = New DevExpress.XtraEditors.LabelControl
        lblFrame3MT101GroupeDeBenefDetailBenefBIC = New DevExpress.XtraEditors.LabelControl
        lblFrame3MT101GroupeDeBenefDetailBenefAdresseBanque3 = New DevExpress.XtraEditors.LabelControl
        lblFrame3MT101GroupeDeBenefDetailBenefAdresseBanque2 = New DevExpress.XtraEditors.LabelControl
        lblFrame3MT101GroupeDeBenefDetailBenefAdresseBanque1 = New DevExpress.XtraEditors.LabelControl
        lblFrame3MT101GroupeDeBenefDetailBenefNomBanque = New DevExpress.XtraEditors.LabelControl
        lblFrame3MT101GroupeDeBenefDetailBenefCodePaysBDF = New DevExpress.XtraEditors.LabelControl
        lblFrame3MT101GroupeDeBenefDetailBenefIdentenfiantNational = New DevExpress.XtraEditors.LabelControl
        lblFrame3MT101GroupeDeBenefDetailBenefTelephone = New DevExpress.XtraEditors.LabelControl
        lblFrame3MT101GroupeDeBenefDetailBenefAdresseBenef3 = New DevExpress.XtraEditors.LabelControl
        lblFrame3MT101GroupeDeBenefDetailBenefAdresseBenef2 = New DevExpress.XtraEditors.LabelControl
        lblFrame3MT101GroupeDeBenefDetailBenefAdresseBenef1 = New DevExpress.XtraEditors.LabelControl
        lblFrame3MT101GroupeDeBenefDetailBenefNomBenef = New DevExpress.XtraEditors.LabelControl
        lblFrame3MT101GroupeDeBenefDetailBenefCodeBenef = New DevExpress.XtraEditors.LabelControl
        lcgFrame3MT101GroupeDeBenefDetailBenef = New DevExpress.XtraLayout.LayoutControlGroup
        esiFrame3MT101GroupeDeBenefDetailBenef4 = New DevExpress.XtraLayout.EmptySpaceItem
        ' Splitter item placed between the beneficiary column and the bank column on the
        ' beneficiary tab; it is the one resizable divider built by this routine, and dragging it
        ' trades width between the two columns.
        siFrame3MT101GroupeDeBenef1 = New DevExpress.XtraLayout.SplitterItem
        esiFrame3MT101GroupeDeBenefDetailBenef5 = New DevExpress.XtraLayout.EmptySpaceItem
        lcgFrame3MT101GroupeDeBenefDetailBenefDetailBanque = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3MT101GroupeDeBenefDetailBenefNomBanque = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3MT101GroupeDeBenefDetailBenefAdresseBanque1 = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3MT101GroupeDeBenefDetailBenefAdresseBanque2 = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3MT101GroupeDeBenefDetailBenefAdresseBanque3 = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3MT101GroupeDeBenefDetailBenefBIC = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3MT101GroupeDeBenefDetailBenefCodePays = New DevExpress.XtraLayout.LayoutControlItem
        lcgFrame3MT101GroupeDeBenefDetailBenefDetailBenef = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3MT101GroupeDeBenefDetailBenefCodeBenef = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3MT101GroupeDeBenefDetailBenefNomBenef = New DevExpress.XtraLayout.LayoutControlItem
        esiFrame3MT101GroupeDeBenefDetailBenef1 = New DevExpress.XtraLayout.EmptySpaceItem
        lciFrame3MT101GroupeDeBenefDetailBenefAdresseBenef1 = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3MT101GroupeDeBenefDetailBenefAdresseBenef2 = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3MT101GroupeDeBenefDetailBenefAdresseBenef3 = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3MT101GroupeDeBenefDetailBenefTelephone = New DevExpress.XtraLayout.LayoutControlItem
        esiFrame3MT101GroupeDeBenefDetailBenef3 = New DevExpress.XtraLayout.EmptySpaceItem
        lciFrame3MT101GroupeDeBenefDetailBenefIdentifiantNational = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3MT101GroupeDeBenefDetailBenefCodePaysBDF = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3MT101GroupeDeBenefDetailBenefEmail = New DevExpress.XtraLayout.LayoutControlItem
        ' Borderless panel that wraps the tab control; it is the single control this routine adds
        ' to the host container, so hiding or removing this panel takes the whole detail view away
        ' at once.
        pcFrame3MT101GroupeDeBenef = New DevExpress.XtraEditors.PanelControl
        ' Initialization is opened on each component that implements ISupportInitialize before any
        ' property is set, so property changes are batched and only applied as a whole at the
        ' matching EndInit calls near the end. A component added to this routine needs both its
        ' BeginInit here and its EndInit below, or it is left in the initializing state.
        CType(xtcFrame3MT101GroupeDeBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Layout is suspended from the outside in: tab control, then each page and layout control,
        ' then the panel and finally the host. Docking and sizing below therefore do not trigger a
        ' relayout after every property; each SuspendLayout here is paired with a ResumeLayout in
        ' the closing block.
        xtcFrame3MT101GroupeDeBenef.SuspendLayout()
        xtpFrame3MT101GroupeDeBenefDetailVirement.SuspendLayout()
        CType(lcFrame3MT101GroupeDeBenefDetailVirement, System.ComponentModel.ISupportInitialize).BeginInit()
        lcFrame3MT101GroupeDeBenefDetailVirement.SuspendLayout()
        ' The memo edit itself is not cast here; its Properties object is the part initialized in
        ' a batch, matched later by an EndInit on the same Properties object.
        CType(meFrame3MT101GroupeDeBenefDetailVirementMotif.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3MT101GroupeDeBenefDetailVirement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3MT101GroupeDeBenefDetailVirement4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3MT101GroupeDeBenefDetailVirementDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3MT101GroupeDeBenefDetailVirement3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101GroupeDeBenefDetailVirementCodePays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3MT101GroupeDeBenefDetailVirement2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101GroupeDeBenefDetailVirementEquivalent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101GroupeDeBenefDetailVirementMontant, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101GroupeDeBenefDetailVirementMotif, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101GroupeDeBenefDetailVirementReference, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101GroupeDeBenefDetailVirementCompteBancaire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101GroupeDeBenefDetailVirementIBAN, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The beneficiary page and its layout control are suspended only after every transfer-tab
        ' component has been opened, mirroring the order in which the closing block resumes them.
        xtpFrame3MT101GroupeDeBenefDetailBenef.SuspendLayout()
        CType(lcFrame3MT101GroupeDeBenefDetailBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        lcFrame3MT101GroupeDeBenefDetailBenef.SuspendLayout()
        CType(lcgFrame3MT101GroupeDeBenefDetailBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3MT101GroupeDeBenefDetailBenef4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(siFrame3MT101GroupeDeBenef1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3MT101GroupeDeBenefDetailBenef5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3MT101GroupeDeBenefDetailBenefDetailBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101GroupeDeBenefDetailBenefNomBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101GroupeDeBenefDetailBenefAdresseBanque1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101GroupeDeBenefDetailBenefAdresseBanque2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101GroupeDeBenefDetailBenefAdresseBanque3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101GroupeDeBenefDetailBenefBIC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101GroupeDeBenefDetailBenefCodePays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3MT101GroupeDeBenefDetailBenefDetailBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101GroupeDeBenefDetailBenefCodeBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101GroupeDeBenefDetailBenefNomBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3MT101GroupeDeBenefDetailBenef1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101GroupeDeBenefDetailBenefAdresseBenef1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101GroupeDeBenefDetailBenefAdresseBenef2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101GroupeDeBenefDetailBenefAdresseBenef3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101GroupeDeBenefDetailBenefTelephone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3MT101GroupeDeBenefDetailBenef3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101GroupeDeBenefDetailBenefIdentifiantNational, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101GroupeDeBenefDetailBenefCodePaysBDF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101GroupeDeBenefDetailBenefEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcFrame3MT101GroupeDeBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The wrapping panel is opened last among the new controls, just before the host, and it
        ' is resumed last among them too, once everything inside it is configured.
        pcFrame3MT101GroupeDeBenef.SuspendLayout()
        ' The host container belongs to the main form reached through General.gfrmMainForm, so
        ' that form must already exist when this routine runs; suspending it holds back its layout
        ' until the panel has been added and all children are configured.
        General.gfrmMainForm.kpFrame3_RFT5.SuspendLayout()
        '
        'xtcFrame3MT101GroupeDeBenef
        '
        xtcFrame3MT101GroupeDeBenef.Dock = System.Windows.Forms.DockStyle.Fill
        ' Tab headers sit at the bottom of the tab control, leaving the top edge for the captions
        ' of the layout groups inside each page.
        xtcFrame3MT101GroupeDeBenef.HeaderLocation = DevExpress.XtraTab.TabHeaderLocation.Bottom
        xtcFrame3MT101GroupeDeBenef.Location = New System.Drawing.Point(0, 0)
        xtcFrame3MT101GroupeDeBenef.Name = "xtcFrame3MT101GroupeDeBenef"
        ' The transfer page is made the selected page even though it is second in the page array
        ' added just below, so the panel opens on transfer details while the beneficiary tab comes
        ' first in header order.
        xtcFrame3MT101GroupeDeBenef.SelectedTabPage = xtpFrame3MT101GroupeDeBenefDetailVirement
        ' Design size 1023 by 304; Dock Fill overrides it once the control is inside the panel.
        ' Each page reports 1015 by 275, the client area left after the tab control's borders and
        ' bottom headers.
        xtcFrame3MT101GroupeDeBenef.Size = New System.Drawing.Size(1023, 304)
        xtcFrame3MT101GroupeDeBenef.TabIndex = 5
        ' Pages are added beneficiary first, transfer second; header order follows this array, not
        ' the order in which the pages were created or configured above.
        xtcFrame3MT101GroupeDeBenef.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {xtpFrame3MT101GroupeDeBenefDetailBenef, xtpFrame3MT101GroupeDeBenefDetailVirement})
        '
        'xtpFrame3MT101GroupeDeBenefDetailVirement
        '
        xtpFrame3MT101GroupeDeBenefDetailVirement.Controls.Add(lcFrame3MT101GroupeDeBenefDetailVirement)
        xtpFrame3MT101GroupeDeBenefDetailVirement.Name = "xtpFrame3MT101GroupeDeBenefDetailVirement"
        ' Page size 1015 by 275 matches the layout control and its root group below; every width
        ' and height on this tab is derived from these two numbers.
        xtpFrame3MT101GroupeDeBenefDetailVirement.Size = New System.Drawing.Size(1015, 275)
        ' Header caption for the transfer page; the titled group inside uses a similar but
        ' separate string, so editing one leaves the other unchanged.
        xtpFrame3MT101GroupeDeBenefDetailVirement.Text = "Détail du MT101"
        '
        'lcFrame3MT101GroupeDeBenefDetailVirement
        '
        lcFrame3MT101GroupeDeBenefDetailVirement.AllowCustomizationMenu = False
        ' Each value control is added to the layout control's Controls collection before a layout
        ' item binds it through its Control property; the items further down refer to these same
        ' instances.
        lcFrame3MT101GroupeDeBenefDetailVirement.Controls.Add(lblFrame3MT101GroupeDeBenefDetailVirementIBAN)
        lcFrame3MT101GroupeDeBenefDetailVirement.Controls.Add(lblFrame3MT101GroupeDeBenefDetailVirementCompteBancaire)
        lcFrame3MT101GroupeDeBenefDetailVirement.Controls.Add(meFrame3MT101GroupeDeBenefDetailVirementMotif)
        lcFrame3MT101GroupeDeBenefDetailVirement.Controls.Add(lblFrame3MT101GroupeDeBenefDetailVirementCodePays)
        lcFrame3MT101GroupeDeBenefDetailVirement.Controls.Add(lblFrame3MT101GroupeDeBenefDetailVirementReference)
        lcFrame3MT101GroupeDeBenefDetailVirement.Controls.Add(lblFrame3MT101GroupeDeBenefDetailVirementEquivalent)
        lcFrame3MT101GroupeDeBenefDetailVirement.Controls.Add(lblFrame3MT101GroupeDeBenefDetailVirementMontant)
        ' Filling the page lets the layout control follow the tab's size, so the explicit Location
        ' and Size set next are starting values only.
        lcFrame3MT101GroupeDeBenefDetailVirement.Dock = System.Windows.Forms.DockStyle.Fill
        lcFrame3MT101GroupeDeBenefDetailVirement.Location = New System.Drawing.Point(0, 0)
        lcFrame3MT101GroupeDeBenefDetailVirement.Name = "lcFrame3MT101GroupeDeBenefDetailVirement"
        ' Assigning the root group ties the item tree to this control; from then on the items
        ' under lcgFrame3MT101GroupeDeBenefDetailVirement decide where the labels go, not the
        ' Location values written on the labels themselves.
        lcFrame3MT101GroupeDeBenefDetailVirement.Root = lcgFrame3MT101GroupeDeBenefDetailVirement
        lcFrame3MT101GroupeDeBenefDetailVirement.Size = New System.Drawing.Size(1015, 275)
        lcFrame3MT101GroupeDeBenefDetailVirement.TabIndex = 0
        lcFrame3MT101GroupeDeBenefDetailVirement.Text = "LayoutControl2"
        '
        'lblFrame3MT101GroupeDeBenefDetailVirementIBAN
        '
        lblFrame3MT101GroupeDeBenefDetailVirementIBAN.Location = New System.Drawing.Point(113, 104)
        lblFrame3MT101GroupeDeBenefDetailVirementIBAN.Name = "lblFrame3MT101GroupeDeBenefDetailVirementIBAN"
        ' Label width follows from its item: item width 991, minus the 95-pixel caption, minus 8
        ' pixels of spacing, gives 888, the width of every value control on this tab. The x of 113
        ' is likewise 95 plus 18.
        lblFrame3MT101GroupeDeBenefDetailVirementIBAN.Size = New System.Drawing.Size(888, 20)
        ' Using the layout control as style controller makes the label take its appearance from
        ' that control, so appearance changes are made once on the layout control rather than
        ' label by label.
        lblFrame3MT101GroupeDeBenefDetailVirementIBAN.StyleController = lcFrame3MT101GroupeDeBenefDetailVirement
        ' Tab indexes on this tab do not follow screen order: amount 4, equivalent 5, reference 7,
        ' country code 8, motif 12, account 13, IBAN 14, while the rows run amount, equivalent,
        ' account, IBAN, country code, reference, motif.
        lblFrame3MT101GroupeDeBenefDetailVirementIBAN.TabIndex = 14
        '
        'lblFrame3MT101GroupeDeBenefDetailVirementCompteBancaire
        '
        lblFrame3MT101GroupeDeBenefDetailVirementCompteBancaire.Location = New System.Drawing.Point(113, 80)
        lblFrame3MT101GroupeDeBenefDetailVirementCompteBancaire.Name = "lblFrame3MT101GroupeDeBenefDetailVirementCompteBancaire"
        lblFrame3MT101GroupeDeBenefDetailVirementCompteBancaire.Size = New System.Drawing.Size(888, 20)
        lblFrame3MT101GroupeDeBenefDetailVirementCompteBancaire.StyleController = lcFrame3MT101GroupeDeBenefDetailVirement
        lblFrame3MT101GroupeDeBenefDetailVirementCompteBancaire.TabIndex = 13
        '
        'meFrame3MT101GroupeDeBenefDetailVirementMotif
        '
        meFrame3MT101GroupeDeBenefDetailVirementMotif.Location = New System.Drawing.Point(113, 196)
        meFrame3MT101GroupeDeBenefDetailVirementMotif.Name = "meFrame3MT101GroupeDeBenefDetailVirementMotif"
        ' Fixed background color for the motif memo; it is painted only when UseBackColor on the
        ' next line is true, otherwise the memo keeps the background coming from its style
        ' controller.
        meFrame3MT101GroupeDeBenefDetailVirementMotif.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        ' Whether that color is used depends on the global flag
        ' TurboDLL.General.gblnAfficherLogoTurbo at the moment this routine runs; the Boolean is
        ' copied into the option here, so a later change to the flag does not affect this memo.
        meFrame3MT101GroupeDeBenefDetailVirementMotif.Properties.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        meFrame3MT101GroupeDeBenefDetailVirementMotif.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' Read-only so the motif shown cannot be edited from this detail view; a memo is used
        ' rather than a label so the text can wrap over more than one line inside the box.
        meFrame3MT101GroupeDeBenefDetailVirementMotif.Properties.ReadOnly = True
        ' With scroll bars off and a fixed height, motif text longer than the visible area cannot
        ' be scrolled into view inside the memo.
        meFrame3MT101GroupeDeBenefDetailVirementMotif.Properties.ScrollBars = System.Windows.Forms.ScrollBars.None
        ' Height 43 is the item height of 47 minus 4, the same 4-pixel difference as between the
        ' 24-pixel rows and their 20-pixel labels.
        meFrame3MT101GroupeDeBenefDetailVirementMotif.Size = New System.Drawing.Size(888, 43)
        meFrame3MT101GroupeDeBenefDetailVirementMotif.StyleController = lcFrame3MT101GroupeDeBenefDetailVirement
        meFrame3MT101GroupeDeBenefDetailVirementMotif.TabIndex = 12
        '
        'lblFrame3MT101GroupeDeBenefDetailVirementCodePays
        '
        lblFrame3MT101GroupeDeBenefDetailVirementCodePays.Location = New System.Drawing.Point(113, 138)
        lblFrame3MT101GroupeDeBenefDetailVirementCodePays.Name = "lblFrame3MT101GroupeDeBenefDetailVirementCodePays"
        lblFrame3MT101GroupeDeBenefDetailVirementCodePays.Size = New System.Drawing.Size(888, 20)
        lblFrame3MT101GroupeDeBenefDetailVirementCodePays.StyleController = lcFrame3MT101GroupeDeBenefDetailVirement
        lblFrame3MT101GroupeDeBenefDetailVirementCodePays.TabIndex = 8
        '
        'lblFrame3MT101GroupeDeBenefDetailVirementReference
        '
        lblFrame3MT101GroupeDeBenefDetailVirementReference.Location = New System.Drawing.Point(113, 162)
        lblFrame3MT101GroupeDeBenefDetailVirementReference.Name = "lblFrame3MT101GroupeDeBenefDetailVirementReference"
        lblFrame3MT101GroupeDeBenefDetailVirementReference.Size = New System.Drawing.Size(888, 20)
        lblFrame3MT101GroupeDeBenefDetailVirementReference.StyleController = lcFrame3MT101GroupeDeBenefDetailVirement
        lblFrame3MT101GroupeDeBenefDetailVirementReference.TabIndex = 7
        '
        'lblFrame3MT101GroupeDeBenefDetailVirementEquivalent
        '
        lblFrame3MT101GroupeDeBenefDetailVirementEquivalent.Location = New System.Drawing.Point(113, 56)
        lblFrame3MT101GroupeDeBenefDetailVirementEquivalent.Name = "lblFrame3MT101GroupeDeBenefDetailVirementEquivalent"
        lblFrame3MT101GroupeDeBenefDetailVirementEquivalent.Size = New System.Drawing.Size(888, 20)
        lblFrame3MT101GroupeDeBenefDetailVirementEquivalent.StyleController = lcFrame3MT101GroupeDeBenefDetailVirement
        lblFrame3MT101GroupeDeBenefDetailVirementEquivalent.TabIndex = 5
        '
        'lblFrame3MT101GroupeDeBenefDetailVirementMontant
        '
        lblFrame3MT101GroupeDeBenefDetailVirementMontant.Location = New System.Drawing.Point(113, 32)
        lblFrame3MT101GroupeDeBenefDetailVirementMontant.Name = "lblFrame3MT101GroupeDeBenefDetailVirementMontant"
        lblFrame3MT101GroupeDeBenefDetailVirementMontant.Size = New System.Drawing.Size(888, 20)
        lblFrame3MT101GroupeDeBenefDetailVirementMontant.StyleController = lcFrame3MT101GroupeDeBenefDetailVirement
        lblFrame3MT101GroupeDeBenefDetailVirementMontant.TabIndex = 4
        '
        'lcgFrame3MT101GroupeDeBenefDetailVirement
        '
        lcgFrame3MT101GroupeDeBenefDetailVirement.CustomizationFormText = "Root"
        ' The root group draws no border and no caption, so the titled detail group inside
        ' supplies the only visible frame on this tab.
        lcgFrame3MT101GroupeDeBenefDetailVirement.GroupBordersVisible = False
        ' Two children only: the titled detail group on top and a filler beneath it. The filler
        ' has no maximum size and can take up spare height when the page grows, while the detail
        ' rows keep their fixed heights.
        lcgFrame3MT101GroupeDeBenefDetailVirement.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiFrame3MT101GroupeDeBenefDetailVirement4, lcgFrame3MT101GroupeDeBenefDetailVirementDetail})
        lcgFrame3MT101GroupeDeBenefDetailVirement.Location = New System.Drawing.Point(0, 0)
        lcgFrame3MT101GroupeDeBenefDetailVirement.Name = "lcgFrame3MT101GroupeDeBenefDetailVirement"
        ' Root height 275 is the sum of its two stacked children: detail group 245 plus filler 30,
        ' the filler being placed at y 245.
        lcgFrame3MT101GroupeDeBenefDetailVirement.Size = New System.Drawing.Size(1015, 275)
        ' Zero spacing lets the children run right to the page edges, which is why both the detail
        ' group and the filler span the full 1015-pixel width.
        lcgFrame3MT101GroupeDeBenefDetailVirement.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3MT101GroupeDeBenefDetailVirement.Text = "lcgFrame3MT101GroupeDeBenefDetailVirement"
        lcgFrame3MT101GroupeDeBenefDetailVirement.TextVisible = False
        '
        'esiFrame3MT101GroupeDeBenefDetailVirement4
        '
        esiFrame3MT101GroupeDeBenefDetailVirement4.CustomizationFormText = "EmptySpaceItem1"
        ' Placed at y 245, directly under the 245-pixel detail group; these two values have to
        ' change together when either height is edited.
        esiFrame3MT101GroupeDeBenefDetailVirement4.Location = New System.Drawing.Point(0, 245)
        esiFrame3MT101GroupeDeBenefDetailVirement4.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3MT101GroupeDeBenefDetailVirement4.Name = "esiFrame3MT101GroupeDeBenefDetailVirement4"
        esiFrame3MT101GroupeDeBenefDetailVirement4.Size = New System.Drawing.Size(1015, 30)
        ' Custom constraints make the MinSize of 1 by 1 take effect, so this filler can shrink
        ' almost to nothing when the page is made short.
        esiFrame3MT101GroupeDeBenefDetailVirement4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3MT101GroupeDeBenefDetailVirement4.Text = "esiFrame3MT101GroupeDeBenefDetailVirement4"
        esiFrame3MT101GroupeDeBenefDetailVirement4.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgFrame3MT101GroupeDeBenefDetailVirementDetail
        '
        lcgFrame3MT101GroupeDeBenefDetailVirementDetail.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lcgFrame3MT101GroupeDeBenefDetailVirementDetail.CustomizationFormText = "Détail du virement sélectionné"
        ' Screen order comes from each item's Location, not from this array: top to bottom it is
        ' amount 0, equivalent 24, account 48, IBAN 72, spacer 96, country code 106, reference
        ' 130, spacer 154, motif 164.
        lcgFrame3MT101GroupeDeBenefDetailVirementDetail.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiFrame3MT101GroupeDeBenefDetailVirement3, lciFrame3MT101GroupeDeBenefDetailVirementCodePays, esiFrame3MT101GroupeDeBenefDetailVirement2, lciFrame3MT101GroupeDeBenefDetailVirementEquivalent, lciFrame3MT101GroupeDeBenefDetailVirementMontant, lciFrame3MT101GroupeDeBenefDetailVirementMotif, lciFrame3MT101GroupeDeBenefDetailVirementReference, lciFrame3MT101GroupeDeBenefDetailVirementCompteBancaire, lciFrame3MT101GroupeDeBenefDetailVirementIBAN})
        lcgFrame3MT101GroupeDeBenefDetailVirementDetail.Location = New System.Drawing.Point(0, 0)
        lcgFrame3MT101GroupeDeBenefDetailVirementDetail.Name = "lcgFrame3MT101GroupeDeBenefDetailVirementDetail"
        ' Padding of 9 left and right and 1 top and bottom; together with the group border and
        ' caption, this makes each item 24 pixels narrower than the group (1015 to 991) and puts
        ' each label 32 pixels below its item's y (amount item 0, label 32).
        lcgFrame3MT101GroupeDeBenefDetailVirementDetail.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        ' Height 245 is the last row's bottom edge plus 34: motif starts at 164 and is 47 high,
        ' ending at 211, and 211 + 34 = 245. The same 34-pixel allowance for caption and padding
        ' appears in both titled groups on the beneficiary tab.
        lcgFrame3MT101GroupeDeBenefDetailVirementDetail.Size = New System.Drawing.Size(1015, 245)
        ' Visible group title; CustomizationFormText above holds different wording that shows only
        ' in the layout customization form.
        lcgFrame3MT101GroupeDeBenefDetailVirementDetail.Text = "Détail du MT101 sélectionné"
        '
        'esiFrame3MT101GroupeDeBenefDetailVirement3
        '
        esiFrame3MT101GroupeDeBenefDetailVirement3.CustomizationFormText = "EmptySpaceItem9"
        esiFrame3MT101GroupeDeBenefDetailVirement3.Location = New System.Drawing.Point(0, 154)
        ' A max width of 0 leaves width unconstrained, while max and min height both at 10 pin
        ' this spacer to exactly 10 pixels, a fixed gap between the reference row and the motif
        ' row.
        esiFrame3MT101GroupeDeBenefDetailVirement3.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3MT101GroupeDeBenefDetailVirement3.MinSize = New System.Drawing.Size(1, 10)
        esiFrame3MT101GroupeDeBenefDetailVirement3.Name = "esiFrame3MT101GroupeDeBenefDetailVirement3"
        esiFrame3MT101GroupeDeBenefDetailVirement3.Size = New System.Drawing.Size(991, 10)
        ' Custom constraint type is what makes the MinSize and MaxSize set above apply; without it
        ' the spacer would fall back to default size constraints.
        esiFrame3MT101GroupeDeBenefDetailVirement3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3MT101GroupeDeBenefDetailVirement3.Text = "esiFrame3MT101GroupeDeBenefDetailVirement3"
        esiFrame3MT101GroupeDeBenefDetailVirement3.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame3MT101GroupeDeBenefDetailVirementCodePays
        '
        lciFrame3MT101GroupeDeBenefDetailVirementCodePays.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' UseFont must be true for the bold Tahoma caption font set just above to replace the
        ' inherited font; the same pair recurs on each item with a visible caption.
        lciFrame3MT101GroupeDeBenefDetailVirementCodePays.AppearanceItemCaption.Options.UseFont = True
        ' Binds this item to the label added to the layout control earlier; from here on the item,
        ' not the label's own Location, decides where the label appears.
        lciFrame3MT101GroupeDeBenefDetailVirementCodePays.Control = lblFrame3MT101GroupeDeBenefDetailVirementCodePays
        lciFrame3MT101GroupeDeBenefDetailVirementCodePays.CustomizationFormText = "LayoutControlItem21"
        ' y 106 is right below the 10-pixel spacer at 96; with this item 24 high, the reference
        ' row follows at 130.
        lciFrame3MT101GroupeDeBenefDetailVirementCodePays.Location = New System.Drawing.Point(0, 106)
        ' Max and min height both 24 fix the row height; a max width of 0 lets it widen freely,
        ' and the min width of 340 on the next line is the narrowest it can be squeezed to.
        lciFrame3MT101GroupeDeBenefDetailVirementCodePays.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3MT101GroupeDeBenefDetailVirementCodePays.MinSize = New System.Drawing.Size(340, 24)
        lciFrame3MT101GroupeDeBenefDetailVirementCodePays.Name = "lciFrame3MT101GroupeDeBenefDetailVirementCodePays"
        lciFrame3MT101GroupeDeBenefDetailVirementCodePays.Size = New System.Drawing.Size(991, 24)
        lciFrame3MT101GroupeDeBenefDetailVirementCodePays.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' Caption text shown beside the value; it differs in wording from the item and label
        ' names, so searching the screen text will not lead to these field names.
        lciFrame3MT101GroupeDeBenefDetailVirementCodePays.Text = "Code pays BDF :"
        ' Every caption on this tab reserves 95 by 13 pixels, which aligns all value controls at x
        ' 113 whatever the caption length.
        lciFrame3MT101GroupeDeBenefDetailVirementCodePays.TextSize = New System.Drawing.Size(95, 13)
        '
        'esiFrame3MT101GroupeDeBenefDetailVirement2
        '
        esiFrame3MT101GroupeDeBenefDetailVirement2.CustomizationFormText = "EmptySpaceItem8"
        esiFrame3MT101GroupeDeBenefDetailVirement2.Location = New System.Drawing.Point(0, 96)
        esiFrame3MT101GroupeDeBenefDetailVirement2.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3MT101GroupeDeBenefDetailVirement2.MinSize = New System.Drawing.Size(1, 10)
        esiFrame3MT101GroupeDeBenefDetailVirement2.Name = "esiFrame3MT101GroupeDeBenefDetailVirement2"
        esiFrame3MT101GroupeDeBenefDetailVirement2.Size = New System.Drawing.Size(991, 10)
        esiFrame3MT101GroupeDeBenefDetailVirement2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3MT101GroupeDeBenefDetailVirement2.Text = "esiFrame3MT101GroupeDeBenefDetailVirement2"
        esiFrame3MT101GroupeDeBenefDetailVirement2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame3MT101GroupeDeBenefDetailVirementEquivalent
        '
        lciFrame3MT101GroupeDeBenefDetailVirementEquivalent.Control = lblFrame3MT101GroupeDeBenefDetailVirementEquivalent
        lciFrame3MT101GroupeDeBenefDetailVirementEquivalent.CustomizationFormText = "LayoutControlItem18"
        lciFrame3MT101GroupeDeBenefDetailVirementEquivalent.Location = New System.Drawing.Point(0, 24)
        lciFrame3MT101GroupeDeBenefDetailVirementEquivalent.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3MT101GroupeDeBenefDetailVirementEquivalent.MinSize = New System.Drawing.Size(340, 24)
        lciFrame3MT101GroupeDeBenefDetailVirementEquivalent.Name = "lciFrame3MT101GroupeDeBenefDetailVirementEquivalent"
        lciFrame3MT101GroupeDeBenefDetailVirementEquivalent.Size = New System.Drawing.Size(991, 24)
        lciFrame3MT101GroupeDeBenefDetailVirementEquivalent.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' A single space instead of a caption leaves this row visually unlabeled, so the
        ' equivalent reads as a continuation of the amount row above, while the reserved 95-pixel
        ' caption width keeps its label at x 113. Having no visible text, the item also skips the
        ' bold font settings.
        lciFrame3MT101GroupeDeBenefDetailVirementEquivalent.Text = " "
        lciFrame3MT101GroupeDeBenefDetailVirementEquivalent.TextSize = New System.Drawing.Size(95, 13)
        '
        'lciFrame3MT101GroupeDeBenefDetailVirementMontant
        '
        lciFrame3MT101GroupeDeBenefDetailVirementMontant.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3MT101GroupeDeBenefDetailVirementMontant.AppearanceItemCaption.Options.UseFont = True
        lciFrame3MT101GroupeDeBenefDetailVirementMontant.Control = lblFrame3MT101GroupeDeBenefDetailVirementMontant
        lciFrame3MT101GroupeDeBenefDetailVirementMontant.CustomizationFormText = "LayoutControlItem17"
        ' Amount is the first row at y 0, and its label sits at y 32, the 32-pixel offset that
        ' each value control on this tab keeps from its item.
        lciFrame3MT101GroupeDeBenefDetailVirementMontant.Location = New System.Drawing.Point(0, 0)
        lciFrame3MT101GroupeDeBenefDetailVirementMontant.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3MT101GroupeDeBenefDetailVirementMontant.MinSize = New System.Drawing.Size(340, 24)
        lciFrame3MT101GroupeDeBenefDetailVirementMontant.Name = "lciFrame3MT101GroupeDeBenefDetailVirementMontant"
        lciFrame3MT101GroupeDeBenefDetailVirementMontant.Size = New System.Drawing.Size(991, 24)
        lciFrame3MT101GroupeDeBenefDetailVirementMontant.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101GroupeDeBenefDetailVirementMontant.Text = "Montant :"
        lciFrame3MT101GroupeDeBenefDetailVirementMontant.TextSize = New System.Drawing.Size(95, 13)
        '
        'lciFrame3MT101GroupeDeBenefDetailVirementMotif
        '
        lciFrame3MT101GroupeDeBenefDetailVirementMotif.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3MT101GroupeDeBenefDetailVirementMotif.AppearanceItemCaption.Options.UseFont = True
        ' UseTextOptions must be on for the vertical alignment on the next line to override the
        ' default alignment.
        lciFrame3MT101GroupeDeBenefDetailVirementMotif.AppearanceItemCaption.Options.UseTextOptions = True
        ' Top alignment keeps the caption level with the first line of the 47-pixel memo instead
        ' of centering it beside the whole box.
        lciFrame3MT101GroupeDeBenefDetailVirementMotif.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        lciFrame3MT101GroupeDeBenefDetailVirementMotif.Control = meFrame3MT101GroupeDeBenefDetailVirementMotif
        lciFrame3MT101GroupeDeBenefDetailVirementMotif.CustomizationFormText = "Motif :"
        ' Motif is the last row, at y 164, right after the second spacer at 154; the memo it hosts
        ' sits at y 196, again 32 below.
        lciFrame3MT101GroupeDeBenefDetailVirementMotif.Location = New System.Drawing.Point(0, 164)
        ' Height fixed at 47, nearly two normal rows, to give the memo room for more than one
        ' line; with scroll bars off, this box is all the motif text that can be seen.
        lciFrame3MT101GroupeDeBenefDetailVirementMotif.MaxSize = New System.Drawing.Size(0, 47)
        lciFrame3MT101GroupeDeBenefDetailVirementMotif.MinSize = New System.Drawing.Size(340, 47)
        lciFrame3MT101GroupeDeBenefDetailVirementMotif.Name = "lciFrame3MT101GroupeDeBenefDetailVirementMotif"
        lciFrame3MT101GroupeDeBenefDetailVirementMotif.Size = New System.Drawing.Size(991, 47)
        lciFrame3MT101GroupeDeBenefDetailVirementMotif.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101GroupeDeBenefDetailVirementMotif.Text = "Motif :"
        lciFrame3MT101GroupeDeBenefDetailVirementMotif.TextSize = New System.Drawing.Size(95, 13)
        '
        'lciFrame3MT101GroupeDeBenefDetailVirementReference
        '
        lciFrame3MT101GroupeDeBenefDetailVirementReference.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3MT101GroupeDeBenefDetailVirementReference.AppearanceItemCaption.Options.UseFont = True
        lciFrame3MT101GroupeDeBenefDetailVirementReference.Control = lblFrame3MT101GroupeDeBenefDetailVirementReference
        lciFrame3MT101GroupeDeBenefDetailVirementReference.CustomizationFormText = "LayoutControlItem20"
        lciFrame3MT101GroupeDeBenefDetailVirementReference.Location = New System.Drawing.Point(0, 130)
        lciFrame3MT101GroupeDeBenefDetailVirementReference.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3MT101GroupeDeBenefDetailVirementReference.MinSize = New System.Drawing.Size(340, 24)
        lciFrame3MT101GroupeDeBenefDetailVirementReference.Name = "lciFrame3MT101GroupeDeBenefDetailVirementReference"
        lciFrame3MT101GroupeDeBenefDetailVirementReference.Size = New System.Drawing.Size(991, 24)
        lciFrame3MT101GroupeDeBenefDetailVirementReference.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101GroupeDeBenefDetailVirementReference.Text = "Référence :"
        lciFrame3MT101GroupeDeBenefDetailVirementReference.TextSize = New System.Drawing.Size(95, 13)
        '
        'lciFrame3MT101GroupeDeBenefDetailVirementCompteBancaire
        '
        lciFrame3MT101GroupeDeBenefDetailVirementCompteBancaire.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3MT101GroupeDeBenefDetailVirementCompteBancaire.AppearanceItemCaption.Options.UseFont = True
        lciFrame3MT101GroupeDeBenefDetailVirementCompteBancaire.Control = lblFrame3MT101GroupeDeBenefDetailVirementCompteBancaire
        lciFrame3MT101GroupeDeBenefDetailVirementCompteBancaire.CustomizationFormText = "Compte banque :"
        ' The account row sits at y 48, directly under the equivalent row, even though it is
        ' configured after motif and reference; these Location values alone set the visual
        ' sequence.
        lciFrame3MT101GroupeDeBenefDetailVirementCompteBancaire.Location = New System.Drawing.Point(0, 48)
        lciFrame3MT101GroupeDeBenefDetailVirementCompteBancaire.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3MT101GroupeDeBenefDetailVirementCompteBancaire.MinSize = New System.Drawing.Size(340, 24)
        lciFrame3MT101GroupeDeBenefDetailVirementCompteBancaire.Name = "lciFrame3MT101GroupeDeBenefDetailVirementCompteBancaire"
        lciFrame3MT101GroupeDeBenefDetailVirementCompteBancaire.Size = New System.Drawing.Size(991, 24)
        lciFrame3MT101GroupeDeBenefDetailVirementCompteBancaire.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101GroupeDeBenefDetailVirementCompteBancaire.Text = "Compte banque :"
        lciFrame3MT101GroupeDeBenefDetailVirementCompteBancaire.TextSize = New System.Drawing.Size(95, 13)
        '
        'lciFrame3MT101GroupeDeBenefDetailVirementIBAN
        '
        lciFrame3MT101GroupeDeBenefDetailVirementIBAN.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3MT101GroupeDeBenefDetailVirementIBAN.AppearanceItemCaption.Options.UseFont = True
        lciFrame3MT101GroupeDeBenefDetailVirementIBAN.Control = lblFrame3MT101GroupeDeBenefDetailVirementIBAN
        lciFrame3MT101GroupeDeBenefDetailVirementIBAN.CustomizationFormText = "IBAN :"
        ' IBAN sits at y 72, the fourth 24-pixel row, closing the block of rows before the first
        ' spacer at 96.
        lciFrame3MT101GroupeDeBenefDetailVirementIBAN.Location = New System.Drawing.Point(0, 72)
        lciFrame3MT101GroupeDeBenefDetailVirementIBAN.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3MT101GroupeDeBenefDetailVirementIBAN.MinSize = New System.Drawing.Size(340, 24)
        lciFrame3MT101GroupeDeBenefDetailVirementIBAN.Name = "lciFrame3MT101GroupeDeBenefDetailVirementIBAN"
        lciFrame3MT101GroupeDeBenefDetailVirementIBAN.Size = New System.Drawing.Size(991, 24)
        lciFrame3MT101GroupeDeBenefDetailVirementIBAN.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101GroupeDeBenefDetailVirementIBAN.Text = "IBAN :"
        lciFrame3MT101GroupeDeBenefDetailVirementIBAN.TextSize = New System.Drawing.Size(95, 13)
        '
        'xtpFrame3MT101GroupeDeBenefDetailBenef
        '
        xtpFrame3MT101GroupeDeBenefDetailBenef.Controls.Add(lcFrame3MT101GroupeDeBenefDetailBenef)
        xtpFrame3MT101GroupeDeBenefDetailBenef.Name = "xtpFrame3MT101GroupeDeBenefDetailBenef"
        ' Same 1015 by 275 as the transfer page, since both pages share the tab control's client
        ' area.
        xtpFrame3MT101GroupeDeBenefDetailBenef.Size = New System.Drawing.Size(1015, 275)
        ' Caption of the first tab in header order, because the pages were added beneficiary
        ' first.
        xtpFrame3MT101GroupeDeBenefDetailBenef.Text = "Détail du bénéficiaire"
        '
        'lcFrame3MT101GroupeDeBenefDetailBenef
        '
        lcFrame3MT101GroupeDeBenefDetailBenef.AllowCustomizationMenu = False
        ' All fifteen value labels of the beneficiary tab, for the beneficiary column and the bank
        ' column alike, belong to this one layout control; the two columns are separated only by
        ' layout groups and the splitter, not by separate containers.
        lcFrame3MT101GroupeDeBenefDetailBenef.Controls.Add(lblFrame3MT101GroupeDeBenefDetailBenefEmail)
        lcFrame3MT101GroupeDeBenefDetailBenef.Controls.Add(lblFrame3MT101GroupeDeBenefDetailBenefCodePays)
        lcFrame3MT101GroupeDeBenefDetailBenef.Controls.Add(lblFrame3MT101GroupeDeBenefDetailBenefBIC)
        lcFrame3MT101GroupeDeBenefDetailBenef.Controls.Add(lblFrame3MT101GroupeDeBenefDetailBenefAdresseBanque3)
        lcFrame3MT101GroupeDeBenefDetailBenef.Controls.Add(lblFrame3MT101GroupeDeBenefDetailBenefAdresseBanque2)
        lcFrame3MT101GroupeDeBenefDetailBenef.Controls.Add(lblFrame3MT101GroupeDeBenefDetailBenefAdresseBanque1)
        lcFrame3MT101GroupeDeBenefDetailBenef.Controls.Add(lblFrame3MT101GroupeDeBenefDetailBenefNomBanque)
        lcFrame3MT101GroupeDeBenefDetailBenef.Controls.Add(lblFrame3MT101GroupeDeBenefDetailBenefCodePaysBDF)
        lcFrame3MT101GroupeDeBenefDetailBenef.Controls.Add(lblFrame3MT101GroupeDeBenefDetailBenefIdentenfiantNational)
        lcFrame3MT101GroupeDeBenefDetailBenef.Controls.Add(lblFrame3MT101GroupeDeBenefDetailBenefTelephone)
        lcFrame3MT101GroupeDeBenefDetailBenef.Controls.Add(lblFrame3MT101GroupeDeBenefDetailBenefAdresseBenef3)
        lcFrame3MT101GroupeDeBenefDetailBenef.Controls.Add(lblFrame3MT101GroupeDeBenefDetailBenefAdresseBenef2)
        lcFrame3MT101GroupeDeBenefDetailBenef.Controls.Add(lblFrame3MT101GroupeDeBenefDetailBenefAdresseBenef1)
        lcFrame3MT101GroupeDeBenefDetailBenef.Controls.Add(lblFrame3MT101GroupeDeBenefDetailBenefNomBenef)
        lcFrame3MT101GroupeDeBenefDetailBenef.Controls.Add(lblFrame3MT101GroupeDeBenefDetailBenefCodeBenef)
        lcFrame3MT101GroupeDeBenefDetailBenef.Dock = System.Windows.Forms.DockStyle.Fill
        lcFrame3MT101GroupeDeBenefDetailBenef.Location = New System.Drawing.Point(0, 0)
        lcFrame3MT101GroupeDeBenefDetailBenef.Name = "lcFrame3MT101GroupeDeBenefDetailBenef"
        ' Root assignment for the beneficiary tab; its children place both columns, the fillers
        ' under them and the splitter between them.
        lcFrame3MT101GroupeDeBenefDetailBenef.Root = lcgFrame3MT101GroupeDeBenefDetailBenef
        lcFrame3MT101GroupeDeBenefDetailBenef.Size = New System.Drawing.Size(1015, 275)
        lcFrame3MT101GroupeDeBenefDetailBenef.TabIndex = 1
        lcFrame3MT101GroupeDeBenefDetailBenef.Text = "LayoutControl1"
        '
        'lblFrame3MT101GroupeDeBenefDetailBenefEmail
        '
        lblFrame3MT101GroupeDeBenefDetailBenefEmail.Location = New System.Drawing.Point(146, 186)
        lblFrame3MT101GroupeDeBenefDetailBenefEmail.Name = "lblFrame3MT101GroupeDeBenefDetailBenefEmail"
        ' Left-column label width 365 is item width 501 minus the 128-pixel caption minus 8, and x
        ' 146 is 128 plus 18, the same arithmetic as the transfer tab with a wider caption.
        lblFrame3MT101GroupeDeBenefDetailBenefEmail.Size = New System.Drawing.Size(365, 20)
        lblFrame3MT101GroupeDeBenefDetailBenefEmail.StyleController = lcFrame3MT101GroupeDeBenefDetailBenef
        lblFrame3MT101GroupeDeBenefDetailBenefEmail.TabIndex = 20
        '
        'lblFrame3MT101GroupeDeBenefDetailBenefCodePays
        '
        lblFrame3MT101GroupeDeBenefDetailBenefCodePays.Location = New System.Drawing.Point(676, 154)
        lblFrame3MT101GroupeDeBenefDetailBenefCodePays.Name = "lblFrame3MT101GroupeDeBenefDetailBenefCodePays"
        ' Label heights in the bank column alternate between 20 and 21 because its items alternate
        ' between 24 and 25 pixels (this country code item is 25), keeping the 4-pixel difference
        ' between item and label.
        lblFrame3MT101GroupeDeBenefDetailBenefCodePays.Size = New System.Drawing.Size(325, 21)
        lblFrame3MT101GroupeDeBenefDetailBenefCodePays.StyleController = lcFrame3MT101GroupeDeBenefDetailBenef
        lblFrame3MT101GroupeDeBenefDetailBenefCodePays.TabIndex = 19
        '
        'lblFrame3MT101GroupeDeBenefDetailBenefBIC
        '
        lblFrame3MT101GroupeDeBenefDetailBenefBIC.Location = New System.Drawing.Point(676, 130)
        lblFrame3MT101GroupeDeBenefDetailBenefBIC.Name = "lblFrame3MT101GroupeDeBenefDetailBenefBIC"
        lblFrame3MT101GroupeDeBenefDetailBenefBIC.Size = New System.Drawing.Size(325, 20)
        lblFrame3MT101GroupeDeBenefDetailBenefBIC.StyleController = lcFrame3MT101GroupeDeBenefDetailBenef
        lblFrame3MT101GroupeDeBenefDetailBenefBIC.TabIndex = 18
        '
        'lblFrame3MT101GroupeDeBenefDetailBenefAdresseBanque3
        '
        lblFrame3MT101GroupeDeBenefDetailBenefAdresseBanque3.Location = New System.Drawing.Point(676, 105)
        lblFrame3MT101GroupeDeBenefDetailBenefAdresseBanque3.Name = "lblFrame3MT101GroupeDeBenefDetailBenefAdresseBanque3"
        lblFrame3MT101GroupeDeBenefDetailBenefAdresseBanque3.Size = New System.Drawing.Size(325, 21)
        lblFrame3MT101GroupeDeBenefDetailBenefAdresseBanque3.StyleController = lcFrame3MT101GroupeDeBenefDetailBenef
        lblFrame3MT101GroupeDeBenefDetailBenefAdresseBanque3.TabIndex = 17
        '
        'lblFrame3MT101GroupeDeBenefDetailBenefAdresseBanque2
        '
        lblFrame3MT101GroupeDeBenefDetailBenefAdresseBanque2.Location = New System.Drawing.Point(676, 81)
        lblFrame3MT101GroupeDeBenefDetailBenefAdresseBanque2.Name = "lblFrame3MT101GroupeDeBenefDetailBenefAdresseBanque2"
        lblFrame3MT101GroupeDeBenefDetailBenefAdresseBanque2.Size = New System.Drawing.Size(325, 20)
        lblFrame3MT101GroupeDeBenefDetailBenefAdresseBanque2.StyleController = lcFrame3MT101GroupeDeBenefDetailBenef
        lblFrame3MT101GroupeDeBenefDetailBenefAdresseBanque2.TabIndex = 16
        '
        'lblFrame3MT101GroupeDeBenefDetailBenefAdresseBanque1
        '
        lblFrame3MT101GroupeDeBenefDetailBenefAdresseBanque1.Location = New System.Drawing.Point(676, 56)
        lblFrame3MT101GroupeDeBenefDetailBenefAdresseBanque1.Name = "lblFrame3MT101GroupeDeBenefDetailBenefAdresseBanque1"
        lblFrame3MT101GroupeDeBenefDetailBenefAdresseBanque1.Size = New System.Drawing.Size(325, 21)
        lblFrame3MT101GroupeDeBenefDetailBenefAdresseBanque1.StyleController = lcFrame3MT101GroupeDeBenefDetailBenef
        lblFrame3MT101GroupeDeBenefDetailBenefAdresseBanque1.TabIndex = 15
        '
        'lblFrame3MT101GroupeDeBenefDetailBenefNomBanque
        '
        lblFrame3MT101GroupeDeBenefDetailBenefNomBanque.Location = New System.Drawing.Point(676, 32)
        lblFrame3MT101GroupeDeBenefDetailBenefNomBanque.Name = "lblFrame3MT101GroupeDeBenefDetailBenefNomBanque"
        lblFrame3MT101GroupeDeBenefDetailBenefNomBanque.Size = New System.Drawing.Size(325, 20)
        lblFrame3MT101GroupeDeBenefDetailBenefNomBanque.StyleController = lcFrame3MT101GroupeDeBenefDetailBenef
        lblFrame3MT101GroupeDeBenefDetailBenefNomBanque.TabIndex = 14
        '
        'lblFrame3MT101GroupeDeBenefDetailBenefCodePaysBDF
        '
        lblFrame3MT101GroupeDeBenefDetailBenefCodePaysBDF.Location = New System.Drawing.Point(146, 244)
        lblFrame3MT101GroupeDeBenefDetailBenefCodePaysBDF.Name = "lblFrame3MT101GroupeDeBenefDetailBenefCodePaysBDF"
        lblFrame3MT101GroupeDeBenefDetailBenefCodePaysBDF.Size = New System.Drawing.Size(365, 20)
        lblFrame3MT101GroupeDeBenefDetailBenefCodePaysBDF.StyleController = lcFrame3MT101GroupeDeBenefDetailBenef
        lblFrame3MT101GroupeDeBenefDetailBenefCodePaysBDF.TabIndex = 13
        '
        'lblFrame3MT101GroupeDeBenefDetailBenefIdentenfiantNational
        '
        lblFrame3MT101GroupeDeBenefDetailBenefIdentenfiantNational.Location = New System.Drawing.Point(146, 220)
        lblFrame3MT101GroupeDeBenefDetailBenefIdentenfiantNational.Name = "lblFrame3MT101GroupeDeBenefDetailBenefIdentenfiantNational"
        lblFrame3MT101GroupeDeBenefDetailBenefIdentenfiantNational.Size = New System.Drawing.Size(365, 20)
        lblFrame3MT101GroupeDeBenefDetailBenefIdentenfiantNational.StyleController = lcFrame3MT101GroupeDeBenefDetailBenef
        lblFrame3MT101GroupeDeBenefDetailBenefIdentenfiantNational.TabIndex = 12
        '
        'lblFrame3MT101GroupeDeBenefDetailBenefTelephone
        '
        lblFrame3MT101GroupeDeBenefDetailBenefTelephone.Location = New System.Drawing.Point(146, 162)
        lblFrame3MT101GroupeDeBenefDetailBenefTelephone.Name = "lblFrame3MT101GroupeDeBenefDetailBenefTelephone"
        lblFrame3MT101GroupeDeBenefDetailBenefTelephone.Size = New System.Drawing.Size(365, 20)
        lblFrame3MT101GroupeDeBenefDetailBenefTelephone.StyleController = lcFrame3MT101GroupeDeBenefDetailBenef
        lblFrame3MT101GroupeDeBenefDetailBenefTelephone.TabIndex = 11
        '
        'lblFrame3MT101GroupeDeBenefDetailBenefAdresseBenef3
        '
        lblFrame3MT101GroupeDeBenefDetailBenefAdresseBenef3.Location = New System.Drawing.Point(146, 138)
        lblFrame3MT101GroupeDeBenefDetailBenefAdresseBenef3.Name = "lblFrame3MT101GroupeDeBenefDetailBenefAdresseBenef3"
        lblFrame3MT101GroupeDeBenefDetailBenefAdresseBenef3.Size = New System.Drawing.Size(365, 20)
        lblFrame3MT101GroupeDeBenefDetailBenefAdresseBenef3.StyleController = lcFrame3MT101GroupeDeBenefDetailBenef
        lblFrame3MT101GroupeDeBenefDetailBenefAdresseBenef3.TabIndex = 10
        '
        'lblFrame3MT101GroupeDeBenefDetailBenefAdresseBenef2
        '
        lblFrame3MT101GroupeDeBenefDetailBenefAdresseBenef2.Location = New System.Drawing.Point(146, 114)
        lblFrame3MT101GroupeDeBenefDetailBenefAdresseBenef2.Name = "lblFrame3MT101GroupeDeBenefDetailBenefAdresseBenef2"
        lblFrame3MT101GroupeDeBenefDetailBenefAdresseBenef2.Size = New System.Drawing.Size(365, 20)
        lblFrame3MT101GroupeDeBenefDetailBenefAdresseBenef2.StyleController = lcFrame3MT101GroupeDeBenefDetailBenef
        lblFrame3MT101GroupeDeBenefDetailBenefAdresseBenef2.TabIndex = 9
        '
        'lblFrame3MT101GroupeDeBenefDetailBenefAdresseBenef1
        '
        lblFrame3MT101GroupeDeBenefDetailBenefAdresseBenef1.Location = New System.Drawing.Point(146, 90)
        lblFrame3MT101GroupeDeBenefDetailBenefAdresseBenef1.Name = "lblFrame3MT101GroupeDeBenefDetailBenefAdresseBenef1"
        lblFrame3MT101GroupeDeBenefDetailBenefAdresseBenef1.Size = New System.Drawing.Size(365, 20)
        lblFrame3MT101GroupeDeBenefDetailBenefAdresseBenef1.StyleController = lcFrame3MT101GroupeDeBenefDetailBenef
        lblFrame3MT101GroupeDeBenefDetailBenefAdresseBenef1.TabIndex = 8
        '
        'lblFrame3MT101GroupeDeBenefDetailBenefNomBenef
        '
        lblFrame3MT101GroupeDeBenefDetailBenefNomBenef.Location = New System.Drawing.Point(146, 56)
        lblFrame3MT101GroupeDeBenefDetailBenefNomBenef.Name = "lblFrame3MT101GroupeDeBenefDetailBenefNomBenef"
        lblFrame3MT101GroupeDeBenefDetailBenefNomBenef.Size = New System.Drawing.Size(365, 20)
        lblFrame3MT101GroupeDeBenefDetailBenefNomBenef.StyleController = lcFrame3MT101GroupeDeBenefDetailBenef
        lblFrame3MT101GroupeDeBenefDetailBenefNomBenef.TabIndex = 5
        '
        'lblFrame3MT101GroupeDeBenefDetailBenefCodeBenef
        '
        lblFrame3MT101GroupeDeBenefDetailBenefCodeBenef.Location = New System.Drawing.Point(146, 32)
        lblFrame3MT101GroupeDeBenefDetailBenefCodeBenef.Name = "lblFrame3MT101GroupeDeBenefDetailBenefCodeBenef"
        lblFrame3MT101GroupeDeBenefDetailBenefCodeBenef.Size = New System.Drawing.Size(365, 20)
        lblFrame3MT101GroupeDeBenefDetailBenefCodeBenef.StyleController = lcFrame3MT101GroupeDeBenefDetailBenef
        lblFrame3MT101GroupeDeBenefDetailBenefCodeBenef.TabIndex = 4
        '
        'lcgFrame3MT101GroupeDeBenefDetailBenef
        '
        lcgFrame3MT101GroupeDeBenefDetailBenef.CustomizationFormText = "Root"
        lcgFrame3MT101GroupeDeBenefDetailBenef.GroupBordersVisible = False
        ' Five children: the beneficiary group on the left, a 5-pixel filler under it, the
        ' splitter, the bank group on the right, and a filler under the bank group. Widths add up
        ' to the page: 525 + 5 + 485 = 1015.
        lcgFrame3MT101GroupeDeBenefDetailBenef.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiFrame3MT101GroupeDeBenefDetailBenef4, siFrame3MT101GroupeDeBenef1, esiFrame3MT101GroupeDeBenefDetailBenef5, lcgFrame3MT101GroupeDeBenefDetailBenefDetailBanque, lcgFrame3MT101GroupeDeBenefDetailBenefDetailBenef})
        lcgFrame3MT101GroupeDeBenefDetailBenef.Location = New System.Drawing.Point(0, 0)
        lcgFrame3MT101GroupeDeBenefDetailBenef.Name = "lcgFrame3MT101GroupeDeBenefDetailBenef"
        lcgFrame3MT101GroupeDeBenefDetailBenef.Size = New System.Drawing.Size(1015, 275)
        lcgFrame3MT101GroupeDeBenefDetailBenef.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3MT101GroupeDeBenefDetailBenef.Text = "lcgFrame3MT101GroupeDeBenefDetailBenef"
        lcgFrame3MT101GroupeDeBenefDetailBenef.TextVisible = False
        '
        'esiFrame3MT101GroupeDeBenefDetailBenef4
        '
        esiFrame3MT101GroupeDeBenefDetailBenef4.CustomizationFormText = "EmptySpaceItem2"
        ' The left filler starts at y 270, the bottom of the 270-pixel beneficiary group, and
        ' covers the remaining 5 pixels to reach 275.
        esiFrame3MT101GroupeDeBenefDetailBenef4.Location = New System.Drawing.Point(0, 270)
        esiFrame3MT101GroupeDeBenefDetailBenef4.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3MT101GroupeDeBenefDetailBenef4.Name = "esiFrame3MT101GroupeDeBenefDetailBenef4"
        esiFrame3MT101GroupeDeBenefDetailBenef4.Size = New System.Drawing.Size(525, 5)
        esiFrame3MT101GroupeDeBenefDetailBenef4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3MT101GroupeDeBenefDetailBenef4.Text = "esiFrame3MT101GroupeDeBenefDetailBenef4"
        esiFrame3MT101GroupeDeBenefDetailBenef4.TextSize = New System.Drawing.Size(0, 0)
        '
        'siFrame3MT101GroupeDeBenef1
        '
        siFrame3MT101GroupeDeBenef1.AllowHotTrack = True
        siFrame3MT101GroupeDeBenef1.CustomizationFormText = "SplitterItem1"
        ' x 525 is exactly the right edge of the 525-pixel beneficiary group, and the bank column
        ' begins at 530, right after the splitter's 5-pixel width.
        siFrame3MT101GroupeDeBenef1.Location = New System.Drawing.Point(525, 0)
        siFrame3MT101GroupeDeBenef1.Name = "siFrame3MT101GroupeDeBenef1"
        ' Full page height of 275, so the splitter runs beside both the left group with its filler
        ' and the right group with its filler.
        siFrame3MT101GroupeDeBenef1.Size = New System.Drawing.Size(5, 275)
        '
        'esiFrame3MT101GroupeDeBenefDetailBenef5
        '
        esiFrame3MT101GroupeDeBenefDetailBenef5.CustomizationFormText = "EmptySpaceItem6"
        ' Placed at (530, 181): same x as the bank group and directly under its 181-pixel height.
        esiFrame3MT101GroupeDeBenefDetailBenef5.Location = New System.Drawing.Point(530, 181)
        esiFrame3MT101GroupeDeBenefDetailBenef5.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3MT101GroupeDeBenefDetailBenef5.Name = "esiFrame3MT101GroupeDeBenefDetailBenef5"
        ' 94 pixels high so that 181 + 94 equals the 275-pixel page; the bank column is shorter
        ' than the beneficiary column, and this filler covers the difference.
        esiFrame3MT101GroupeDeBenefDetailBenef5.Size = New System.Drawing.Size(485, 94)
        esiFrame3MT101GroupeDeBenefDetailBenef5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3MT101GroupeDeBenefDetailBenef5.Text = "esiFrame3MT101GroupeDeBenefDetailBenef5"
        esiFrame3MT101GroupeDeBenefDetailBenef5.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgFrame3MT101GroupeDeBenefDetailBenefDetailBanque
        '
        lcgFrame3MT101GroupeDeBenefDetailBenefDetailBanque.CustomizationFormText = "Détail de la banque du bénéficiaire"
        lcgFrame3MT101GroupeDeBenefDetailBenefDetailBanque.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3MT101GroupeDeBenefDetailBenefNomBanque, lciFrame3MT101GroupeDeBenefDetailBenefAdresseBanque1, lciFrame3MT101GroupeDeBenefDetailBenefAdresseBanque2, lciFrame3MT101GroupeDeBenefDetailBenefAdresseBanque3, lciFrame3MT101GroupeDeBenefDetailBenefBIC, lciFrame3MT101GroupeDeBenefDetailBenefCodePays})
        ' The bank group starts at x 530, after the splitter; its labels sit at x 676, which is
        ' 530 plus the 146-pixel label offset used in the left column.
        lcgFrame3MT101GroupeDeBenefDetailBenefDetailBanque.Location = New System.Drawing.Point(530, 0)
        lcgFrame3MT101GroupeDeBenefDetailBenefDetailBanque.Name = "lcgFrame3MT101GroupeDeBenefDetailBenefDetailBanque"
        lcgFrame3MT101GroupeDeBenefDetailBenefDetailBanque.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        ' Height 181 is the last row's end, 122 + 25 = 147, plus the 34 pixels for caption and
        ' padding that each titled group here uses. Width 485 gives items of 461, again 24
        ' narrower than the group.
        lcgFrame3MT101GroupeDeBenefDetailBenefDetailBanque.Size = New System.Drawing.Size(485, 181)
        lcgFrame3MT101GroupeDeBenefDetailBenefDetailBanque.Text = "Détail de la banque du bénéficiaire"
        '
        'lciFrame3MT101GroupeDeBenefDetailBenefNomBanque
        '
        lciFrame3MT101GroupeDeBenefDetailBenefNomBanque.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3MT101GroupeDeBenefDetailBenefNomBanque.AppearanceItemCaption.Options.UseFont = True
        lciFrame3MT101GroupeDeBenefDetailBenefNomBanque.Control = lblFrame3MT101GroupeDeBenefDetailBenefNomBanque
        lciFrame3MT101GroupeDeBenefDetailBenefNomBanque.CustomizationFormText = "LayoutControlItem11"
        lciFrame3MT101GroupeDeBenefDetailBenefNomBanque.Location = New System.Drawing.Point(0, 0)
        lciFrame3MT101GroupeDeBenefDetailBenefNomBanque.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3MT101GroupeDeBenefDetailBenefNomBanque.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3MT101GroupeDeBenefDetailBenefNomBanque.Name = "lciFrame3MT101GroupeDeBenefDetailBenefNomBanque"
        lciFrame3MT101GroupeDeBenefDetailBenefNomBanque.Size = New System.Drawing.Size(461, 24)
        lciFrame3MT101GroupeDeBenefDetailBenefNomBanque.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101GroupeDeBenefDetailBenefNomBanque.Text = "Nom :"
        ' Captions on the beneficiary tab reserve 128 pixels rather than 95, room for longer
        ' captions such as the name-or-company one; this wider reservation is what moves labels to
        ' x 146.
        lciFrame3MT101GroupeDeBenefDetailBenefNomBanque.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3MT101GroupeDeBenefDetailBenefAdresseBanque1
        '
        lciFrame3MT101GroupeDeBenefDetailBenefAdresseBanque1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3MT101GroupeDeBenefDetailBenefAdresseBanque1.AppearanceItemCaption.Options.UseFont = True
        lciFrame3MT101GroupeDeBenefDetailBenefAdresseBanque1.Control = lblFrame3MT101GroupeDeBenefDetailBenefAdresseBanque1
        lciFrame3MT101GroupeDeBenefDetailBenefAdresseBanque1.CustomizationFormText = "LayoutControlItem12"
        lciFrame3MT101GroupeDeBenefDetailBenefAdresseBanque1.Location = New System.Drawing.Point(0, 24)
        lciFrame3MT101GroupeDeBenefDetailBenefAdresseBanque1.MaxSize = New System.Drawing.Size(0, 25)
        lciFrame3MT101GroupeDeBenefDetailBenefAdresseBanque1.MinSize = New System.Drawing.Size(330, 25)
        lciFrame3MT101GroupeDeBenefDetailBenefAdresseBanque1.Name = "lciFrame3MT101GroupeDeBenefDetailBenefAdresseBanque1"
        lciFrame3MT101GroupeDeBenefDetailBenefAdresseBanque1.Size = New System.Drawing.Size(461, 25)
        lciFrame3MT101GroupeDeBenefDetailBenefAdresseBanque1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101GroupeDeBenefDetailBenefAdresseBanque1.Text = "Adresse :"
        lciFrame3MT101GroupeDeBenefDetailBenefAdresseBanque1.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3MT101GroupeDeBenefDetailBenefAdresseBanque2
        '
        lciFrame3MT101GroupeDeBenefDetailBenefAdresseBanque2.Control = lblFrame3MT101GroupeDeBenefDetailBenefAdresseBanque2
        lciFrame3MT101GroupeDeBenefDetailBenefAdresseBanque2.CustomizationFormText = "LayoutControlItem13"
        lciFrame3MT101GroupeDeBenefDetailBenefAdresseBanque2.Location = New System.Drawing.Point(0, 49)
        lciFrame3MT101GroupeDeBenefDetailBenefAdresseBanque2.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3MT101GroupeDeBenefDetailBenefAdresseBanque2.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3MT101GroupeDeBenefDetailBenefAdresseBanque2.Name = "lciFrame3MT101GroupeDeBenefDetailBenefAdresseBanque2"
        lciFrame3MT101GroupeDeBenefDetailBenefAdresseBanque2.Size = New System.Drawing.Size(461, 24)
        lciFrame3MT101GroupeDeBenefDetailBenefAdresseBanque2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101GroupeDeBenefDetailBenefAdresseBanque2.Text = " "
        lciFrame3MT101GroupeDeBenefDetailBenefAdresseBanque2.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3MT101GroupeDeBenefDetailBenefAdresseBanque3
        '
        lciFrame3MT101GroupeDeBenefDetailBenefAdresseBanque3.Control = lblFrame3MT101GroupeDeBenefDetailBenefAdresseBanque3
        lciFrame3MT101GroupeDeBenefDetailBenefAdresseBanque3.CustomizationFormText = "LayoutControlItem14"
        lciFrame3MT101GroupeDeBenefDetailBenefAdresseBanque3.Location = New System.Drawing.Point(0, 73)
        lciFrame3MT101GroupeDeBenefDetailBenefAdresseBanque3.MaxSize = New System.Drawing.Size(0, 25)
        lciFrame3MT101GroupeDeBenefDetailBenefAdresseBanque3.MinSize = New System.Drawing.Size(330, 25)
        lciFrame3MT101GroupeDeBenefDetailBenefAdresseBanque3.Name = "lciFrame3MT101GroupeDeBenefDetailBenefAdresseBanque3"
        lciFrame3MT101GroupeDeBenefDetailBenefAdresseBanque3.Size = New System.Drawing.Size(461, 25)
        lciFrame3MT101GroupeDeBenefDetailBenefAdresseBanque3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101GroupeDeBenefDetailBenefAdresseBanque3.Text = " "
        lciFrame3MT101GroupeDeBenefDetailBenefAdresseBanque3.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3MT101GroupeDeBenefDetailBenefBIC
        '
        lciFrame3MT101GroupeDeBenefDetailBenefBIC.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3MT101GroupeDeBenefDetailBenefBIC.AppearanceItemCaption.Options.UseFont = True
        lciFrame3MT101GroupeDeBenefDetailBenefBIC.Control = lblFrame3MT101GroupeDeBenefDetailBenefBIC
        lciFrame3MT101GroupeDeBenefDetailBenefBIC.CustomizationFormText = "LayoutControlItem15"
        lciFrame3MT101GroupeDeBenefDetailBenefBIC.Location = New System.Drawing.Point(0, 98)
        lciFrame3MT101GroupeDeBenefDetailBenefBIC.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3MT101GroupeDeBenefDetailBenefBIC.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3MT101GroupeDeBenefDetailBenefBIC.Name = "lciFrame3MT101GroupeDeBenefDetailBenefBIC"
        lciFrame3MT101GroupeDeBenefDetailBenefBIC.Size = New System.Drawing.Size(461, 24)
        lciFrame3MT101GroupeDeBenefDetailBenefBIC.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101GroupeDeBenefDetailBenefBIC.Text = "BIC :"
        lciFrame3MT101GroupeDeBenefDetailBenefBIC.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3MT101GroupeDeBenefDetailBenefCodePays
        '
        lciFrame3MT101GroupeDeBenefDetailBenefCodePays.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3MT101GroupeDeBenefDetailBenefCodePays.AppearanceItemCaption.Options.UseFont = True
        lciFrame3MT101GroupeDeBenefDetailBenefCodePays.Control = lblFrame3MT101GroupeDeBenefDetailBenefCodePays
        lciFrame3MT101GroupeDeBenefDetailBenefCodePays.CustomizationFormText = "LayoutControlItem16"
        lciFrame3MT101GroupeDeBenefDetailBenefCodePays.Location = New System.Drawing.Point(0, 122)
        lciFrame3MT101GroupeDeBenefDetailBenefCodePays.MaxSize = New System.Drawing.Size(0, 25)
        lciFrame3MT101GroupeDeBenefDetailBenefCodePays.MinSize = New System.Drawing.Size(330, 25)
        lciFrame3MT101GroupeDeBenefDetailBenefCodePays.Name = "lciFrame3MT101GroupeDeBenefDetailBenefCodePays"
        lciFrame3MT101GroupeDeBenefDetailBenefCodePays.Size = New System.Drawing.Size(461, 25)
        lciFrame3MT101GroupeDeBenefDetailBenefCodePays.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101GroupeDeBenefDetailBenefCodePays.Text = "Code pays :"
        lciFrame3MT101GroupeDeBenefDetailBenefCodePays.TextSize = New System.Drawing.Size(128, 13)
        '
        'lcgFrame3MT101GroupeDeBenefDetailBenefDetailBenef
        '
        lcgFrame3MT101GroupeDeBenefDetailBenefDetailBenef.CustomizationFormText = "Détail du bénéficiaire lié au vir. euro sélectionné"
        ' Eleven items, placed by Location: code 0, name 24, spacer 48, address lines at 58, 82
        ' and 106, telephone 130, e-mail 154, spacer 178, national identifier 188, country code
        ' 212. The e-mail item comes last in this array but sits between telephone and the second
        ' spacer.
        lcgFrame3MT101GroupeDeBenefDetailBenefDetailBenef.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3MT101GroupeDeBenefDetailBenefCodeBenef, lciFrame3MT101GroupeDeBenefDetailBenefNomBenef, esiFrame3MT101GroupeDeBenefDetailBenef1, lciFrame3MT101GroupeDeBenefDetailBenefAdresseBenef1, lciFrame3MT101GroupeDeBenefDetailBenefAdresseBenef2, lciFrame3MT101GroupeDeBenefDetailBenefAdresseBenef3, lciFrame3MT101GroupeDeBenefDetailBenefTelephone, esiFrame3MT101GroupeDeBenefDetailBenef3, lciFrame3MT101GroupeDeBenefDetailBenefIdentifiantNational, lciFrame3MT101GroupeDeBenefDetailBenefCodePaysBDF, lciFrame3MT101GroupeDeBenefDetailBenefEmail})
        lcgFrame3MT101GroupeDeBenefDetailBenefDetailBenef.Location = New System.Drawing.Point(0, 0)
        lcgFrame3MT101GroupeDeBenefDetailBenefDetailBenef.Name = "lcgFrame3MT101GroupeDeBenefDetailBenefDetailBenef"
        lcgFrame3MT101GroupeDeBenefDetailBenefDetailBenef.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        ' Height 270: the last row, country code at 212 and 24 high, ends at 236, and 236 + 34 =
        ' 270. Width 525 minus 24 gives the 501-pixel items.
        lcgFrame3MT101GroupeDeBenefDetailBenefDetailBenef.Size = New System.Drawing.Size(525, 270)
        ' Visible group title; as on the transfer tab, CustomizationFormText above carries
        ' different wording that shows only in the customization form.
        lcgFrame3MT101GroupeDeBenefDetailBenefDetailBenef.Text = "Détail du bénéficiaire lié au MT101 sélectionné"
        '
        'lciFrame3MT101GroupeDeBenefDetailBenefCodeBenef
        '
        lciFrame3MT101GroupeDeBenefDetailBenefCodeBenef.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3MT101GroupeDeBenefDetailBenefCodeBenef.AppearanceItemCaption.Options.UseFont = True
        lciFrame3MT101GroupeDeBenefDetailBenefCodeBenef.Control = lblFrame3MT101GroupeDeBenefDetailBenefCodeBenef
        lciFrame3MT101GroupeDeBenefDetailBenefCodeBenef.CustomizationFormText = "LayoutControlItem1"
        lciFrame3MT101GroupeDeBenefDetailBenefCodeBenef.Location = New System.Drawing.Point(0, 0)
        lciFrame3MT101GroupeDeBenefDetailBenefCodeBenef.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3MT101GroupeDeBenefDetailBenefCodeBenef.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3MT101GroupeDeBenefDetailBenefCodeBenef.Name = "lciFrame3MT101GroupeDeBenefDetailBenefCodeBenef"
        lciFrame3MT101GroupeDeBenefDetailBenefCodeBenef.Size = New System.Drawing.Size(501, 24)
        lciFrame3MT101GroupeDeBenefDetailBenefCodeBenef.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101GroupeDeBenefDetailBenefCodeBenef.Text = "Code bénéficiaire :"
        lciFrame3MT101GroupeDeBenefDetailBenefCodeBenef.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3MT101GroupeDeBenefDetailBenefNomBenef
        '
        lciFrame3MT101GroupeDeBenefDetailBenefNomBenef.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3MT101GroupeDeBenefDetailBenefNomBenef.AppearanceItemCaption.Options.UseFont = True
        lciFrame3MT101GroupeDeBenefDetailBenefNomBenef.Control = lblFrame3MT101GroupeDeBenefDetailBenefNomBenef
        lciFrame3MT101GroupeDeBenefDetailBenefNomBenef.CustomizationFormText = "LayoutControlItem2"
        lciFrame3MT101GroupeDeBenefDetailBenefNomBenef.Location = New System.Drawing.Point(0, 24)
        lciFrame3MT101GroupeDeBenefDetailBenefNomBenef.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3MT101GroupeDeBenefDetailBenefNomBenef.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3MT101GroupeDeBenefDetailBenefNomBenef.Name = "lciFrame3MT101GroupeDeBenefDetailBenefNomBenef"
        lciFrame3MT101GroupeDeBenefDetailBenefNomBenef.Size = New System.Drawing.Size(501, 24)
        lciFrame3MT101GroupeDeBenefDetailBenefNomBenef.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101GroupeDeBenefDetailBenefNomBenef.Text = "Nom ou raison sociale :"
        lciFrame3MT101GroupeDeBenefDetailBenefNomBenef.TextSize = New System.Drawing.Size(128, 13)
        '
        'esiFrame3MT101GroupeDeBenefDetailBenef1
        '
        esiFrame3MT101GroupeDeBenefDetailBenef1.CustomizationFormText = "EmptySpaceItem3"
        esiFrame3MT101GroupeDeBenefDetailBenef1.Location = New System.Drawing.Point(0, 48)
        esiFrame3MT101GroupeDeBenefDetailBenef1.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3MT101GroupeDeBenefDetailBenef1.MinSize = New System.Drawing.Size(1, 10)
        esiFrame3MT101GroupeDeBenefDetailBenef1.Name = "esiFrame3MT101GroupeDeBenefDetailBenef1"
        esiFrame3MT101GroupeDeBenefDetailBenef1.Size = New System.Drawing.Size(501, 10)
        esiFrame3MT101GroupeDeBenefDetailBenef1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3MT101GroupeDeBenefDetailBenef1.Text = "esiFrame3MT101GroupeDeBenefDetailBenef1"
        esiFrame3MT101GroupeDeBenefDetailBenef1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame3MT101GroupeDeBenefDetailBenefAdresseBenef1
        '
        lciFrame3MT101GroupeDeBenefDetailBenefAdresseBenef1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3MT101GroupeDeBenefDetailBenefAdresseBenef1.AppearanceItemCaption.Options.UseFont = True
        lciFrame3MT101GroupeDeBenefDetailBenefAdresseBenef1.Control = lblFrame3MT101GroupeDeBenefDetailBenefAdresseBenef1
        lciFrame3MT101GroupeDeBenefDetailBenefAdresseBenef1.CustomizationFormText = "LayoutControlItem5"
        lciFrame3MT101GroupeDeBenefDetailBenefAdresseBenef1.Location = New System.Drawing.Point(0, 58)
        lciFrame3MT101GroupeDeBenefDetailBenefAdresseBenef1.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3MT101GroupeDeBenefDetailBenefAdresseBenef1.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3MT101GroupeDeBenefDetailBenefAdresseBenef1.Name = "lciFrame3MT101GroupeDeBenefDetailBenefAdresseBenef1"
        lciFrame3MT101GroupeDeBenefDetailBenefAdresseBenef1.Size = New System.Drawing.Size(501, 24)
        lciFrame3MT101GroupeDeBenefDetailBenefAdresseBenef1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101GroupeDeBenefDetailBenefAdresseBenef1.Text = "Adresse :"
        lciFrame3MT101GroupeDeBenefDetailBenefAdresseBenef1.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3MT101GroupeDeBenefDetailBenefAdresseBenef2
        '
        lciFrame3MT101GroupeDeBenefDetailBenefAdresseBenef2.Control = lblFrame3MT101GroupeDeBenefDetailBenefAdresseBenef2
        lciFrame3MT101GroupeDeBenefDetailBenefAdresseBenef2.CustomizationFormText = "LayoutControlItem6"
        lciFrame3MT101GroupeDeBenefDetailBenefAdresseBenef2.Location = New System.Drawing.Point(0, 82)
        lciFrame3MT101GroupeDeBenefDetailBenefAdresseBenef2.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3MT101GroupeDeBenefDetailBenefAdresseBenef2.MinSize = New System.Drawing.Size(334, 24)
        lciFrame3MT101GroupeDeBenefDetailBenefAdresseBenef2.Name = "lciFrame3MT101GroupeDeBenefDetailBenefAdresseBenef2"
        lciFrame3MT101GroupeDeBenefDetailBenefAdresseBenef2.Size = New System.Drawing.Size(501, 24)
        lciFrame3MT101GroupeDeBenefDetailBenefAdresseBenef2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101GroupeDeBenefDetailBenefAdresseBenef2.Text = " "
        lciFrame3MT101GroupeDeBenefDetailBenefAdresseBenef2.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3MT101GroupeDeBenefDetailBenefAdresseBenef3
        '
        lciFrame3MT101GroupeDeBenefDetailBenefAdresseBenef3.Control = lblFrame3MT101GroupeDeBenefDetailBenefAdresseBenef3
        lciFrame3MT101GroupeDeBenefDetailBenefAdresseBenef3.CustomizationFormText = "LayoutControlItem7"
        lciFrame3MT101GroupeDeBenefDetailBenefAdresseBenef3.Location = New System.Drawing.Point(0, 106)
        lciFrame3MT101GroupeDeBenefDetailBenefAdresseBenef3.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3MT101GroupeDeBenefDetailBenefAdresseBenef3.MinSize = New System.Drawing.Size(334, 24)
        lciFrame3MT101GroupeDeBenefDetailBenefAdresseBenef3.Name = "lciFrame3MT101GroupeDeBenefDetailBenefAdresseBenef3"
        lciFrame3MT101GroupeDeBenefDetailBenefAdresseBenef3.Size = New System.Drawing.Size(501, 24)
        lciFrame3MT101GroupeDeBenefDetailBenefAdresseBenef3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101GroupeDeBenefDetailBenefAdresseBenef3.Text = " "
        lciFrame3MT101GroupeDeBenefDetailBenefAdresseBenef3.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3MT101GroupeDeBenefDetailBenefTelephone
        '
        lciFrame3MT101GroupeDeBenefDetailBenefTelephone.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3MT101GroupeDeBenefDetailBenefTelephone.AppearanceItemCaption.Options.UseFont = True
        lciFrame3MT101GroupeDeBenefDetailBenefTelephone.Control = lblFrame3MT101GroupeDeBenefDetailBenefTelephone
        lciFrame3MT101GroupeDeBenefDetailBenefTelephone.CustomizationFormText = "LayoutControlItem8"
        lciFrame3MT101GroupeDeBenefDetailBenefTelephone.Location = New System.Drawing.Point(0, 130)
        lciFrame3MT101GroupeDeBenefDetailBenefTelephone.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3MT101GroupeDeBenefDetailBenefTelephone.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3MT101GroupeDeBenefDetailBenefTelephone.Name = "lciFrame3MT101GroupeDeBenefDetailBenefTelephone"
        lciFrame3MT101GroupeDeBenefDetailBenefTelephone.Size = New System.Drawing.Size(501, 24)
        lciFrame3MT101GroupeDeBenefDetailBenefTelephone.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101GroupeDeBenefDetailBenefTelephone.Text = "Téléphone :"
        lciFrame3MT101GroupeDeBenefDetailBenefTelephone.TextSize = New System.Drawing.Size(128, 13)
        '
        'esiFrame3MT101GroupeDeBenefDetailBenef3
        '
        esiFrame3MT101GroupeDeBenefDetailBenef3.CustomizationFormText = "EmptySpaceItem5"
        esiFrame3MT101GroupeDeBenefDetailBenef3.Location = New System.Drawing.Point(0, 178)
        esiFrame3MT101GroupeDeBenefDetailBenef3.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3MT101GroupeDeBenefDetailBenef3.MinSize = New System.Drawing.Size(1, 10)
        esiFrame3MT101GroupeDeBenefDetailBenef3.Name = "esiFrame3MT101GroupeDeBenefDetailBenef3"
        esiFrame3MT101GroupeDeBenefDetailBenef3.Size = New System.Drawing.Size(501, 10)
        esiFrame3MT101GroupeDeBenefDetailBenef3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3MT101GroupeDeBenefDetailBenef3.Text = "esiFrame3MT101GroupeDeBenefDetailBenef3"
        esiFrame3MT101GroupeDeBenefDetailBenef3.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame3MT101GroupeDeBenefDetailBenefIdentifiantNational
        '
        lciFrame3MT101GroupeDeBenefDetailBenefIdentifiantNational.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3MT101GroupeDeBenefDetailBenefIdentifiantNational.AppearanceItemCaption.Options.UseFont = True
        ' Hosts the label field lblFrame3MT101GroupeDeBenefDetailBenefIdentenfiantNational; the
        ' item and label names are spelled differently, so a search on one spelling will not find
        ' both.
        lciFrame3MT101GroupeDeBenefDetailBenefIdentifiantNational.Control = lblFrame3MT101GroupeDeBenefDetailBenefIdentenfiantNational
        lciFrame3MT101GroupeDeBenefDetailBenefIdentifiantNational.CustomizationFormText = "LayoutControlItem9"
        lciFrame3MT101GroupeDeBenefDetailBenefIdentifiantNational.Location = New System.Drawing.Point(0, 188)
        lciFrame3MT101GroupeDeBenefDetailBenefIdentifiantNational.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3MT101GroupeDeBenefDetailBenefIdentifiantNational.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3MT101GroupeDeBenefDetailBenefIdentifiantNational.Name = "lciFrame3MT101GroupeDeBenefDetailBenefIdentifiantNational"
        lciFrame3MT101GroupeDeBenefDetailBenefIdentifiantNational.Size = New System.Drawing.Size(501, 24)
        lciFrame3MT101GroupeDeBenefDetailBenefIdentifiantNational.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101GroupeDeBenefDetailBenefIdentifiantNational.Text = "Identifiant national :"
        lciFrame3MT101GroupeDeBenefDetailBenefIdentifiantNational.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3MT101GroupeDeBenefDetailBenefCodePaysBDF
        '
        lciFrame3MT101GroupeDeBenefDetailBenefCodePaysBDF.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3MT101GroupeDeBenefDetailBenefCodePaysBDF.AppearanceItemCaption.Options.UseFont = True
        lciFrame3MT101GroupeDeBenefDetailBenefCodePaysBDF.Control = lblFrame3MT101GroupeDeBenefDetailBenefCodePaysBDF
        lciFrame3MT101GroupeDeBenefDetailBenefCodePaysBDF.CustomizationFormText = "LayoutControlItem10"
        ' Country code is the last row, at y 212, and its label is at 244, following the same
        ' 32-pixel offset from its item.
        lciFrame3MT101GroupeDeBenefDetailBenefCodePaysBDF.Location = New System.Drawing.Point(0, 212)
        lciFrame3MT101GroupeDeBenefDetailBenefCodePaysBDF.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3MT101GroupeDeBenefDetailBenefCodePaysBDF.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3MT101GroupeDeBenefDetailBenefCodePaysBDF.Name = "lciFrame3MT101GroupeDeBenefDetailBenefCodePaysBDF"
        lciFrame3MT101GroupeDeBenefDetailBenefCodePaysBDF.Size = New System.Drawing.Size(501, 24)
        lciFrame3MT101GroupeDeBenefDetailBenefCodePaysBDF.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101GroupeDeBenefDetailBenefCodePaysBDF.Text = "Code pays :"
        lciFrame3MT101GroupeDeBenefDetailBenefCodePaysBDF.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3MT101GroupeDeBenefDetailBenefEmail
        '
        lciFrame3MT101GroupeDeBenefDetailBenefEmail.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3MT101GroupeDeBenefDetailBenefEmail.AppearanceItemCaption.Options.UseFont = True
        lciFrame3MT101GroupeDeBenefDetailBenefEmail.Control = lblFrame3MT101GroupeDeBenefDetailBenefEmail
        lciFrame3MT101GroupeDeBenefDetailBenefEmail.CustomizationFormText = "E-mail :"
        ' y 154 places e-mail right after telephone at 130; its label at y 186 is 154 + 32.
        lciFrame3MT101GroupeDeBenefDetailBenefEmail.Location = New System.Drawing.Point(0, 154)
        lciFrame3MT101GroupeDeBenefDetailBenefEmail.MaxSize = New System.Drawing.Size(0, 24)
        ' Minimum width 77 here instead of 330, so this one row on its own could be squeezed much
        ' narrower; the column's narrowest width is still held up by the other rows.
        lciFrame3MT101GroupeDeBenefDetailBenefEmail.MinSize = New System.Drawing.Size(77, 24)
        lciFrame3MT101GroupeDeBenefDetailBenefEmail.Name = "lciFrame3MT101GroupeDeBenefDetailBenefEmail"
        lciFrame3MT101GroupeDeBenefDetailBenefEmail.Size = New System.Drawing.Size(501, 24)
        lciFrame3MT101GroupeDeBenefDetailBenefEmail.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101GroupeDeBenefDetailBenefEmail.Text = "E-mail :"
        lciFrame3MT101GroupeDeBenefDetailBenefEmail.TextSize = New System.Drawing.Size(128, 13)
        '
        'pcFrame3MT101GroupeDeBenef
        '
        pcFrame3MT101GroupeDeBenef.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The tab control is the panel's one child, and the panel's Dock Fill on the next line
        ' makes the whole tab set follow the host's size.
        pcFrame3MT101GroupeDeBenef.Controls.Add(xtcFrame3MT101GroupeDeBenef)
        pcFrame3MT101GroupeDeBenef.Dock = System.Windows.Forms.DockStyle.Fill
        pcFrame3MT101GroupeDeBenef.Location = New System.Drawing.Point(0, 0)
        pcFrame3MT101GroupeDeBenef.Name = "pcFrame3MT101GroupeDeBenef"
        ' Same 1023 by 304 as the tab control, so before docking the panel and its contents
        ' coincide exactly.
        pcFrame3MT101GroupeDeBenef.Size = New System.Drawing.Size(1023, 304)
        pcFrame3MT101GroupeDeBenef.TabIndex = 6
        '
        'Frame3
        '
        General.gfrmMainForm.kpFrame3_RFT5.Controls.Add(pcFrame3MT101GroupeDeBenef)
        ' The closing sequence mirrors the opening one, with each EndInit matching a BeginInit
        ' above and each ResumeLayout a SuspendLayout; it runs only after the panel is inside the
        ' host, so the batched changes are applied in their final place.
        CType(xtcFrame3MT101GroupeDeBenef, System.ComponentModel.ISupportInitialize).EndInit()
        ' False defers the layout pass; pending work inside is carried out when the outer panel
        ' and the host resume with True at the end.
        xtcFrame3MT101GroupeDeBenef.ResumeLayout(False)
        xtpFrame3MT101GroupeDeBenefDetailVirement.ResumeLayout(False)
        CType(lcFrame3MT101GroupeDeBenefDetailVirement, System.ComponentModel.ISupportInitialize).EndInit()
        lcFrame3MT101GroupeDeBenefDetailVirement.ResumeLayout(False)
        ' Matching EndInit on the memo's Properties object, closing the batch opened by the
        ' BeginInit on that same object.
        CType(meFrame3MT101GroupeDeBenefDetailVirementMotif.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3MT101GroupeDeBenefDetailVirement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3MT101GroupeDeBenefDetailVirement4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3MT101GroupeDeBenefDetailVirementDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3MT101GroupeDeBenefDetailVirement3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101GroupeDeBenefDetailVirementCodePays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3MT101GroupeDeBenefDetailVirement2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101GroupeDeBenefDetailVirementEquivalent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101GroupeDeBenefDetailVirementMontant, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101GroupeDeBenefDetailVirementMotif, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101GroupeDeBenefDetailVirementReference, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101GroupeDeBenefDetailVirementCompteBancaire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101GroupeDeBenefDetailVirementIBAN, System.ComponentModel.ISupportInitialize).EndInit()
        xtpFrame3MT101GroupeDeBenefDetailBenef.ResumeLayout(False)
        CType(lcFrame3MT101GroupeDeBenefDetailBenef, System.ComponentModel.ISupportInitialize).EndInit()
        lcFrame3MT101GroupeDeBenefDetailBenef.ResumeLayout(False)
        CType(lcgFrame3MT101GroupeDeBenefDetailBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3MT101GroupeDeBenefDetailBenef4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(siFrame3MT101GroupeDeBenef1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3MT101GroupeDeBenefDetailBenef5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3MT101GroupeDeBenefDetailBenefDetailBanque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101GroupeDeBenefDetailBenefNomBanque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101GroupeDeBenefDetailBenefAdresseBanque1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101GroupeDeBenefDetailBenefAdresseBanque2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101GroupeDeBenefDetailBenefAdresseBanque3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101GroupeDeBenefDetailBenefBIC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101GroupeDeBenefDetailBenefCodePays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3MT101GroupeDeBenefDetailBenefDetailBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101GroupeDeBenefDetailBenefCodeBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101GroupeDeBenefDetailBenefNomBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3MT101GroupeDeBenefDetailBenef1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101GroupeDeBenefDetailBenefAdresseBenef1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101GroupeDeBenefDetailBenefAdresseBenef2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101GroupeDeBenefDetailBenefAdresseBenef3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101GroupeDeBenefDetailBenefTelephone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3MT101GroupeDeBenefDetailBenef3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101GroupeDeBenefDetailBenefIdentifiantNational, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101GroupeDeBenefDetailBenefCodePaysBDF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101GroupeDeBenefDetailBenefEmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcFrame3MT101GroupeDeBenef, System.ComponentModel.ISupportInitialize).EndInit()
        ' True forces the pending layout now, so the docked tab control and both layout trees are
        ' sized to the host in a single pass.
        pcFrame3MT101GroupeDeBenef.ResumeLayout(True)
        ' The host resumes last, after the panel is inside it and all children are initialized, so
        ' it lays out the finished panel rather than a partly configured one.
        General.gfrmMainForm.kpFrame3_RFT5.ResumeLayout(True)

    End Sub

#End Region


#End Region


End Module
