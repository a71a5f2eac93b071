' Builds in code the two-tab detail panel that sits inside the main form's panel kpFrame3_85. One
' tab shows the fields of a selected international transfer. The other shows the beneficiary on
' the left and the beneficiary's bank on the right, with a draggable splitter between them. The
' single method creates every control and layout item into module-level variables and sets all
' their properties between BeginInit/SuspendLayout and EndInit/ResumeLayout. It then attaches the
' finished tab control to the panel. No value label gets text here, so data has to be written into
' these labels after this method has run.
Partial Module Details


    ''' <summary>
    ''' Needs gfrmMainForm and its panel kpFrame3_85 to exist already, because the panel is
    ''' suspended, filled and resumed below. Each call assigns brand-new instances to the
    ''' module-level variables and adds one more tab control to the panel. Nothing here removes a
    ''' set built by an earlier call, so the earlier set stays in the panel's Controls while the
    ''' variables point only at the new one.
    ''' </summary>
    Public Sub CreerDetailVIRINT_GROUPE_BENEF()

        ' All components are created before any property is set, because the property blocks below
        ' refer to one another. The tab control selects a page, each layout control names its root
        ' group, and each item names the label or memo it hosts. If a creation were moved below
        ' its first use, that reference would pick up Nothing, or whatever the variable held from
        ' an earlier call.
        xtcFrame3VirIntGroupeDeBenef = New DevExpress.XtraTab.XtraTabControl
        xtpFrame3VirIntGroupeDeBenefDetailVirement = New DevExpress.XtraTab.XtraTabPage
        lcFrame3VirIntGroupeDeBenefDetailVirement = New DevExpress.XtraLayout.LayoutControl
        ' The transfer tab has six read-only value labels and one memo. Each is paired below with
        ' exactly one layout item, which supplies its caption and its slot in the grid.
        lblFrame3VirIntGroupeDeBenefDetailVirementIBAN = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirIntGroupeDeBenefDetailVirementCompteBancaire = New DevExpress.XtraEditors.LabelControl
        meFrame3VirIntGroupeDeBenefDetailVirementMotif = New DevExpress.XtraEditors.MemoEdit
        lblFrame3VirIntGroupeDeBenefDetailVirementCodePays = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirIntGroupeDeBenefDetailVirementReference = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirIntGroupeDeBenefDetailVirementEquivalent = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirIntGroupeDeBenefDetailVirementMontant = New DevExpress.XtraEditors.LabelControl
        ' The transfer tab's layout tree is a borderless root group holding a titled detail group
        ' and a filler beneath it. The detail group holds seven captioned items (the six labels
        ' and the memo) separated into three bands by two fixed-height spacers.
        lcgFrame3VirIntGroupeDeBenefDetailVirement = New DevExpress.XtraLayout.LayoutControlGroup
        esiFrame3VirIntGroupeDeBenefDetailVirement4 = New DevExpress.XtraLayout.EmptySpaceItem
        lcgFrame3VirIntGroupeDeBenefDetailVirementDetail = New DevExpress.XtraLayout.LayoutControlGroup
        esiFrame3VirIntGroupeDeBenefDetailVirement3 = New DevExpress.XtraLayout.EmptySpaceItem
        lciFrame3VirIntGroupeDeBenefDetailVirementCodePays = New DevExpress.XtraLayout.LayoutControlItem
        esiFrame3VirIntGroupeDeBenefDetailVirement2 = New DevExpress.XtraLayout.EmptySpaceItem
        lciFrame3VirIntGroupeDeBenefDetailVirementEquivalent = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirIntGroupeDeBenefDetailVirementMontant = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirIntGroupeDeBenefDetailVirementMotif = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirIntGroupeDeBenefDetailVirementReference = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirIntGroupeDeBenefDetailVirementCompteBancaire = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirIntGroupeDeBenefDetailVirementIBAN = New DevExpress.XtraLayout.LayoutControlItem
        ' Start of the beneficiary tab. Its layout control, fifteen value labels and their groups,
        ' items, spacers and splitter are created in the lines that follow.
        xtpFrame3VirIntGroupeDeBenefDetailBenef = New DevExpress.XtraTab.XtraTabPage
        lcFrame3VirIntGroupeDeBenefDetailBenef = New DevExpress.XtraLayout.LayoutControl
        ' Fifteen value labels feed the beneficiary tab. Six go to the bank group (name, three
        ' address lines, BIC, country code) and nine go to the beneficiary group (code, name,
        ' three address lines, phone, e-mail, national identifier, BDF country code).
        lblFrame3VirIntGroupeDeBenefDetailBenefEmail = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirIntGroupeDeBenefDetailBenefCodePays = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirIntGroupeDeBenefDetailBenefBIC = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque3 = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque2 = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque1 = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirIntGroupeDeBenefDetailBenefNomBanque = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirIntGroupeDeBenefDetailBenefCodePaysBDF = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirIntGroupeDeBenefDetailBenefIdentenfiantNational = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirIntGroupeDeBenefDetailBenefTelephone = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef3 = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef2 = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef1 = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirIntGroupeDeBenefDetailBenefNomBenef = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirIntGroupeDeBenefDetailBenefCodeBenef = New DevExpress.XtraEditors.LabelControl
        ' The beneficiary tab's root is divided into a left column (beneficiary group over a
        ' filler), a splitter, and a right column (bank group over a filler).
        lcgFrame3VirIntGroupeDeBenefDetailBenef = New DevExpress.XtraLayout.LayoutControlGroup
        esiFrame3VirIntGroupeDeBenefDetailBenef4 = New DevExpress.XtraLayout.EmptySpaceItem
        siFrame3VirIntGroupeDeBenef1 = New DevExpress.XtraLayout.SplitterItem
        esiFrame3VirIntGroupeDeBenefDetailBenef5 = New DevExpress.XtraLayout.EmptySpaceItem
        lcgFrame3VirIntGroupeDeBenefDetailBenefDetailBanque = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3VirIntGroupeDeBenefDetailBenefNomBanque = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque1 = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque2 = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque3 = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirIntGroupeDeBenefDetailBenefBIC = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirIntGroupeDeBenefDetailBenefCodePays = New DevExpress.XtraLayout.LayoutControlItem
        lcgFrame3VirIntGroupeDeBenefDetailBenefDetailBenef = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3VirIntGroupeDeBenefDetailBenefCodeBenef = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirIntGroupeDeBenefDetailBenefNomBenef = New DevExpress.XtraLayout.LayoutControlItem
        esiFrame3VirIntGroupeDeBenefDetailBenef1 = New DevExpress.XtraLayout.EmptySpaceItem
        lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef1 = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef2 = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef3 = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirIntGroupeDeBenefDetailBenefTelephone = New DevExpress.XtraLayout.LayoutControlItem
        esiFrame3VirIntGroupeDeBenefDetailBenef3 = New DevExpress.XtraLayout.EmptySpaceItem
        lciFrame3VirIntGroupeDeBenefDetailBenefIdentifiantNational = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirIntGroupeDeBenefDetailBenefCodePaysBDF = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirIntGroupeDeBenefDetailBenefEmail = New DevExpress.XtraLayout.LayoutControlItem
        ' The tab control, both layout controls, the memo's Properties and all layout groups,
        ' items, spacers and the splitter are put into initialization mode. The containers have
        ' layout suspended. This happens before any property is set, so the many assignments below
        ' do not each trigger a layout pass against half-built state. Each BeginInit here is
        ' matched by an EndInit near the end of the method. A component added to this screen needs
        ' both calls, or it is left in initialization mode.
        CType(xtcFrame3VirIntGroupeDeBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        xtcFrame3VirIntGroupeDeBenef.SuspendLayout()
        xtpFrame3VirIntGroupeDeBenefDetailVirement.SuspendLayout()
        CType(lcFrame3VirIntGroupeDeBenefDetailVirement, System.ComponentModel.ISupportInitialize).BeginInit()
        lcFrame3VirIntGroupeDeBenefDetailVirement.SuspendLayout()
        ' For the memo, BeginInit goes to its Properties object, since that object carries the
        ' read-only, border, scroll-bar and appearance settings applied further down.
        CType(meFrame3VirIntGroupeDeBenefDetailVirementMotif.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3VirIntGroupeDeBenefDetailVirement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3VirIntGroupeDeBenefDetailVirement4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3VirIntGroupeDeBenefDetailVirementDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3VirIntGroupeDeBenefDetailVirement3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntGroupeDeBenefDetailVirementCodePays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3VirIntGroupeDeBenefDetailVirement2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntGroupeDeBenefDetailVirementEquivalent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntGroupeDeBenefDetailVirementMontant, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntGroupeDeBenefDetailVirementMotif, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntGroupeDeBenefDetailVirementReference, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntGroupeDeBenefDetailVirementCompteBancaire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntGroupeDeBenefDetailVirementIBAN, System.ComponentModel.ISupportInitialize).BeginInit()
        xtpFrame3VirIntGroupeDeBenefDetailBenef.SuspendLayout()
        CType(lcFrame3VirIntGroupeDeBenefDetailBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        lcFrame3VirIntGroupeDeBenefDetailBenef.SuspendLayout()
        CType(lcgFrame3VirIntGroupeDeBenefDetailBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3VirIntGroupeDeBenefDetailBenef4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(siFrame3VirIntGroupeDeBenef1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3VirIntGroupeDeBenefDetailBenef5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3VirIntGroupeDeBenefDetailBenefDetailBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntGroupeDeBenefDetailBenefNomBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntGroupeDeBenefDetailBenefBIC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntGroupeDeBenefDetailBenefCodePays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3VirIntGroupeDeBenefDetailBenefDetailBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntGroupeDeBenefDetailBenefCodeBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntGroupeDeBenefDetailBenefNomBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3VirIntGroupeDeBenefDetailBenef1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntGroupeDeBenefDetailBenefTelephone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3VirIntGroupeDeBenefDetailBenef3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntGroupeDeBenefDetailBenefIdentifiantNational, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntGroupeDeBenefDetailBenefCodePaysBDF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntGroupeDeBenefDetailBenefEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The host panel on the main form is suspended too. Adding the tab control to it near the
        ' end therefore causes no layout until the final ResumeLayout(True). This line is the
        ' first that depends on gfrmMainForm being set; with it unset, the method stops here with
        ' a null reference after every component has already been created.
        gfrmMainForm.kpFrame3_85.SuspendLayout()
        '
        'xtcFrame3VirIntGroupeDeBenef
        '
        xtcFrame3VirIntGroupeDeBenef.Dock = System.Windows.Forms.DockStyle.Fill
        ' The tab headers are drawn along the bottom edge, leaving the top of each page to the
        ' group captions.
        xtcFrame3VirIntGroupeDeBenef.HeaderLocation = DevExpress.XtraTab.TabHeaderLocation.Bottom
        xtcFrame3VirIntGroupeDeBenef.Location = New System.Drawing.Point(0, 0)
        xtcFrame3VirIntGroupeDeBenef.Name = "xtcFrame3VirIntGroupeDeBenef"
        ' The transfer tab is the one shown first, even though the AddRange below lists the
        ' beneficiary tab first. Header order and initial selection are set independently, and
        ' changing one does not change the other.
        xtcFrame3VirIntGroupeDeBenef.SelectedTabPage = xtpFrame3VirIntGroupeDeBenefDetailVirement
        ' Because the control is docked with Fill, this size and the (0, 0) location only hold
        ' until the panel lays it out. Its real extent is the panel's client area.
        xtcFrame3VirIntGroupeDeBenef.Size = New System.Drawing.Size(1025, 312)
        xtcFrame3VirIntGroupeDeBenef.TabIndex = 4
        ' The order of the pages in this array is the left-to-right order of the headers, so the
        ' beneficiary header comes first.
        xtcFrame3VirIntGroupeDeBenef.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {xtpFrame3VirIntGroupeDeBenefDetailBenef, xtpFrame3VirIntGroupeDeBenefDetailVirement})
        '
        'xtpFrame3VirIntGroupeDeBenefDetailVirement
        '
        xtpFrame3VirIntGroupeDeBenefDetailVirement.Controls.Add(lcFrame3VirIntGroupeDeBenefDetailVirement)
        xtpFrame3VirIntGroupeDeBenefDetailVirement.Name = "xtpFrame3VirIntGroupeDeBenefDetailVirement"
        ' The page is 1017 by 283, which is 8 pixels narrower and 29 pixels shorter than the tab
        ' control's stored 1025 by 312. That difference is what the control's frame and its bottom
        ' header strip occupy. The root group below uses the same 1017 by 283.
        xtpFrame3VirIntGroupeDeBenefDetailVirement.Size = New System.Drawing.Size(1017, 283)
        ' This is the header caption the user clicks to reach the transfer fields.
        xtpFrame3VirIntGroupeDeBenefDetailVirement.Text = "Détail du virement international"
        '
        'lcFrame3VirIntGroupeDeBenefDetailVirement
        '
        lcFrame3VirIntGroupeDeBenefDetailVirement.AllowCustomizationMenu = False
        ' The labels and the memo must be children of the layout control before an item can host
        ' them. The order of these Add calls does not decide where they appear; the item Locations
        ' further down do.
        lcFrame3VirIntGroupeDeBenefDetailVirement.Controls.Add(lblFrame3VirIntGroupeDeBenefDetailVirementIBAN)
        lcFrame3VirIntGroupeDeBenefDetailVirement.Controls.Add(lblFrame3VirIntGroupeDeBenefDetailVirementCompteBancaire)
        lcFrame3VirIntGroupeDeBenefDetailVirement.Controls.Add(meFrame3VirIntGroupeDeBenefDetailVirementMotif)
        lcFrame3VirIntGroupeDeBenefDetailVirement.Controls.Add(lblFrame3VirIntGroupeDeBenefDetailVirementCodePays)
        lcFrame3VirIntGroupeDeBenefDetailVirement.Controls.Add(lblFrame3VirIntGroupeDeBenefDetailVirementReference)
        lcFrame3VirIntGroupeDeBenefDetailVirement.Controls.Add(lblFrame3VirIntGroupeDeBenefDetailVirementEquivalent)
        lcFrame3VirIntGroupeDeBenefDetailVirement.Controls.Add(lblFrame3VirIntGroupeDeBenefDetailVirementMontant)
        lcFrame3VirIntGroupeDeBenefDetailVirement.Dock = System.Windows.Forms.DockStyle.Fill
        lcFrame3VirIntGroupeDeBenefDetailVirement.Location = New System.Drawing.Point(0, 0)
        lcFrame3VirIntGroupeDeBenefDetailVirement.Name = "lcFrame3VirIntGroupeDeBenefDetailVirement"
        ' The root group assigned here is what ties the items to this control. The groups and
        ' items configured below only affect the screen through this assignment.
        lcFrame3VirIntGroupeDeBenefDetailVirement.Root = lcgFrame3VirIntGroupeDeBenefDetailVirement
        lcFrame3VirIntGroupeDeBenefDetailVirement.Size = New System.Drawing.Size(1017, 283)
        lcFrame3VirIntGroupeDeBenefDetailVirement.TabIndex = 0
        lcFrame3VirIntGroupeDeBenefDetailVirement.Text = "LayoutControl2"
        '
        'lblFrame3VirIntGroupeDeBenefDetailVirementIBAN
        '
        lblFrame3VirIntGroupeDeBenefDetailVirementIBAN.Location = New System.Drawing.Point(113, 104)
        lblFrame3VirIntGroupeDeBenefDetailVirementIBAN.Name = "lblFrame3VirIntGroupeDeBenefDetailVirementIBAN"
        ' The width 890 ends the label at 113 + 890 = 1003, which is 14 pixels short of the
        ' 1017-pixel page. The same 14-pixel right margin appears for every value label on both
        ' tabs.
        lblFrame3VirIntGroupeDeBenefDetailVirementIBAN.Size = New System.Drawing.Size(890, 20)
        ' The layout control is set as the label's style controller, so the label takes its look
        ' from that control rather than from settings of its own.
        lblFrame3VirIntGroupeDeBenefDetailVirementIBAN.StyleController = lcFrame3VirIntGroupeDeBenefDetailVirement
        ' The TabIndex values on this tab do not follow the visual top-to-bottom order. Montant is
        ' 4, Equivalent 5, Reference 7, code pays 8, motif 12, compte 13 and IBAN 14, even though
        ' compte and IBAN are drawn right under Equivalent. Any change to keyboard order has to
        ' edit these numbers.
        lblFrame3VirIntGroupeDeBenefDetailVirementIBAN.TabIndex = 14
        '
        'lblFrame3VirIntGroupeDeBenefDetailVirementCompteBancaire
        '
        lblFrame3VirIntGroupeDeBenefDetailVirementCompteBancaire.Location = New System.Drawing.Point(113, 80)
        lblFrame3VirIntGroupeDeBenefDetailVirementCompteBancaire.Name = "lblFrame3VirIntGroupeDeBenefDetailVirementCompteBancaire"
        lblFrame3VirIntGroupeDeBenefDetailVirementCompteBancaire.Size = New System.Drawing.Size(890, 20)
        lblFrame3VirIntGroupeDeBenefDetailVirementCompteBancaire.StyleController = lcFrame3VirIntGroupeDeBenefDetailVirement
        lblFrame3VirIntGroupeDeBenefDetailVirementCompteBancaire.TabIndex = 13
        '
        'meFrame3VirIntGroupeDeBenefDetailVirementMotif
        '
        meFrame3VirIntGroupeDeBenefDetailVirementMotif.Location = New System.Drawing.Point(113, 196)
        meFrame3VirIntGroupeDeBenefDetailVirementMotif.Name = "meFrame3VirIntGroupeDeBenefDetailVirementMotif"
        ' Fixed RGB background stored in the memo's appearance. The next line decides whether it
        ' is actually used.
        meFrame3VirIntGroupeDeBenefDetailVirementMotif.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        ' The background above only takes effect when this shared Boolean flag is True, because
        ' UseBackColor is what activates an appearance's BackColor. When the flag is False, the
        ' memo keeps the default editor background. The flag is read once, at build time, so a
        ' later change to it does not repaint the memo.
        meFrame3VirIntGroupeDeBenefDetailVirementMotif.Properties.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        ' The memo has no border and is read-only, so it reads as display text like the labels
        ' around it. Unlike a label, it can wrap a long reason over several lines.
        meFrame3VirIntGroupeDeBenefDetailVirementMotif.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        meFrame3VirIntGroupeDeBenefDetailVirementMotif.Properties.ReadOnly = True
        ' With no scroll bars, any text taller than the memo's 43 pixels has no bar to scroll it
        ' into view.
        meFrame3VirIntGroupeDeBenefDetailVirementMotif.Properties.ScrollBars = System.Windows.Forms.ScrollBars.None
        meFrame3VirIntGroupeDeBenefDetailVirementMotif.Size = New System.Drawing.Size(890, 43)
        meFrame3VirIntGroupeDeBenefDetailVirementMotif.StyleController = lcFrame3VirIntGroupeDeBenefDetailVirement
        meFrame3VirIntGroupeDeBenefDetailVirementMotif.TabIndex = 12
        '
        'lblFrame3VirIntGroupeDeBenefDetailVirementCodePays
        '
        lblFrame3VirIntGroupeDeBenefDetailVirementCodePays.Location = New System.Drawing.Point(113, 138)
        lblFrame3VirIntGroupeDeBenefDetailVirementCodePays.Name = "lblFrame3VirIntGroupeDeBenefDetailVirementCodePays"
        lblFrame3VirIntGroupeDeBenefDetailVirementCodePays.Size = New System.Drawing.Size(890, 20)
        lblFrame3VirIntGroupeDeBenefDetailVirementCodePays.StyleController = lcFrame3VirIntGroupeDeBenefDetailVirement
        lblFrame3VirIntGroupeDeBenefDetailVirementCodePays.TabIndex = 8
        '
        'lblFrame3VirIntGroupeDeBenefDetailVirementReference
        '
        lblFrame3VirIntGroupeDeBenefDetailVirementReference.Location = New System.Drawing.Point(113, 162)
        lblFrame3VirIntGroupeDeBenefDetailVirementReference.Name = "lblFrame3VirIntGroupeDeBenefDetailVirementReference"
        lblFrame3VirIntGroupeDeBenefDetailVirementReference.Size = New System.Drawing.Size(890, 20)
        lblFrame3VirIntGroupeDeBenefDetailVirementReference.StyleController = lcFrame3VirIntGroupeDeBenefDetailVirement
        lblFrame3VirIntGroupeDeBenefDetailVirementReference.TabIndex = 7
        '
        'lblFrame3VirIntGroupeDeBenefDetailVirementEquivalent
        '
        lblFrame3VirIntGroupeDeBenefDetailVirementEquivalent.Location = New System.Drawing.Point(113, 56)
        lblFrame3VirIntGroupeDeBenefDetailVirementEquivalent.Name = "lblFrame3VirIntGroupeDeBenefDetailVirementEquivalent"
        lblFrame3VirIntGroupeDeBenefDetailVirementEquivalent.Size = New System.Drawing.Size(890, 20)
        lblFrame3VirIntGroupeDeBenefDetailVirementEquivalent.StyleController = lcFrame3VirIntGroupeDeBenefDetailVirement
        lblFrame3VirIntGroupeDeBenefDetailVirementEquivalent.TabIndex = 5
        '
        'lblFrame3VirIntGroupeDeBenefDetailVirementMontant
        '
        lblFrame3VirIntGroupeDeBenefDetailVirementMontant.Location = New System.Drawing.Point(113, 32)
        lblFrame3VirIntGroupeDeBenefDetailVirementMontant.Name = "lblFrame3VirIntGroupeDeBenefDetailVirementMontant"
        lblFrame3VirIntGroupeDeBenefDetailVirementMontant.Size = New System.Drawing.Size(890, 20)
        lblFrame3VirIntGroupeDeBenefDetailVirementMontant.StyleController = lcFrame3VirIntGroupeDeBenefDetailVirement
        lblFrame3VirIntGroupeDeBenefDetailVirementMontant.TabIndex = 4
        '
        'lcgFrame3VirIntGroupeDeBenefDetailVirement
        '
        lcgFrame3VirIntGroupeDeBenefDetailVirement.CustomizationFormText = "Root"
        ' The root group draws no frame or caption, so the only visible box on this tab is the
        ' titled detail group inside it.
        lcgFrame3VirIntGroupeDeBenefDetailVirement.GroupBordersVisible = False
        ' The root holds exactly two entries: the detail group at the top and a filler below it.
        ' Any extra block for this tab must be added to this array and given a Location that does
        ' not overlap these two.
        lcgFrame3VirIntGroupeDeBenefDetailVirement.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiFrame3VirIntGroupeDeBenefDetailVirement4, lcgFrame3VirIntGroupeDeBenefDetailVirementDetail})
        lcgFrame3VirIntGroupeDeBenefDetailVirement.Location = New System.Drawing.Point(0, 0)
        lcgFrame3VirIntGroupeDeBenefDetailVirement.Name = "lcgFrame3VirIntGroupeDeBenefDetailVirement"
        ' The root's 283-pixel height is the detail group's 245 plus the filler's 38. If the
        ' detail group grows, the filler's height has to shrink by the same amount to keep that
        ' sum.
        lcgFrame3VirIntGroupeDeBenefDetailVirement.Size = New System.Drawing.Size(1017, 283)
        ' Zero spacing lets the detail group and the filler touch the root's edges and each other,
        ' so there is no gap between them.
        lcgFrame3VirIntGroupeDeBenefDetailVirement.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3VirIntGroupeDeBenefDetailVirement.Text = "lcgFrame3VirIntGroupeDeBenefDetailVirement"
        lcgFrame3VirIntGroupeDeBenefDetailVirement.TextVisible = False
        '
        'esiFrame3VirIntGroupeDeBenefDetailVirement4
        '
        esiFrame3VirIntGroupeDeBenefDetailVirement4.CustomizationFormText = "EmptySpaceItem1"
        ' The filler takes the last 38 pixels below the detail group, from 245 to 283. Its only
        ' constraint is a 1-by-1 minimum, with no maximum, so when the panel is taller than
        ' stored, the extra height goes here instead of stretching the fixed-height rows above.
        esiFrame3VirIntGroupeDeBenefDetailVirement4.Location = New System.Drawing.Point(0, 245)
        esiFrame3VirIntGroupeDeBenefDetailVirement4.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3VirIntGroupeDeBenefDetailVirement4.Name = "esiFrame3VirIntGroupeDeBenefDetailVirement4"
        esiFrame3VirIntGroupeDeBenefDetailVirement4.Size = New System.Drawing.Size(1017, 38)
        esiFrame3VirIntGroupeDeBenefDetailVirement4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3VirIntGroupeDeBenefDetailVirement4.Text = "esiFrame3VirIntGroupeDeBenefDetailVirement4"
        esiFrame3VirIntGroupeDeBenefDetailVirement4.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgFrame3VirIntGroupeDeBenefDetailVirementDetail
        '
        lcgFrame3VirIntGroupeDeBenefDetailVirementDetail.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lcgFrame3VirIntGroupeDeBenefDetailVirementDetail.CustomizationFormText = "Détail du virement sélectionné"
        ' The order of this array does not decide the screen order. The Location of each item
        ' does, stacking them as amount 0–24, second amount 24–48, account 48–72, IBAN 72–96,
        ' spacer 96–106, country code 106–130, reference 130–154, spacer 154–164 and motif
        ' 164–211.
        lcgFrame3VirIntGroupeDeBenefDetailVirementDetail.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiFrame3VirIntGroupeDeBenefDetailVirement3, lciFrame3VirIntGroupeDeBenefDetailVirementCodePays, esiFrame3VirIntGroupeDeBenefDetailVirement2, lciFrame3VirIntGroupeDeBenefDetailVirementEquivalent, lciFrame3VirIntGroupeDeBenefDetailVirementMontant, lciFrame3VirIntGroupeDeBenefDetailVirementMotif, lciFrame3VirIntGroupeDeBenefDetailVirementReference, lciFrame3VirIntGroupeDeBenefDetailVirementCompteBancaire, lciFrame3VirIntGroupeDeBenefDetailVirementIBAN})
        lcgFrame3VirIntGroupeDeBenefDetailVirementDetail.Location = New System.Drawing.Point(0, 0)
        lcgFrame3VirIntGroupeDeBenefDetailVirementDetail.Name = "lcgFrame3VirIntGroupeDeBenefDetailVirementDetail"
        ' Padding of 9 pixels left and right and 1 pixel top and bottom inside the group frame.
        ' This padding is part of the 18-pixel gap between caption width and value x seen in the
        ' labels' locations.
        lcgFrame3VirIntGroupeDeBenefDetailVirementDetail.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        ' The height is 245: the stacked items end at 211, and the remaining 34 pixels are the
        ' group's caption band, frame and padding. The beneficiary tab's two groups show the same
        ' 34-pixel overhead.
        lcgFrame3VirIntGroupeDeBenefDetailVirementDetail.Size = New System.Drawing.Size(1017, 245)
        ' The text is the title drawn on the group's caption bar. The customization text set above
        ' is separate from it and is not what appears on screen.
        lcgFrame3VirIntGroupeDeBenefDetailVirementDetail.Text = "Détail du virement international sélectionné"
        '
        'esiFrame3VirIntGroupeDeBenefDetailVirement3
        '
        esiFrame3VirIntGroupeDeBenefDetailVirement3.CustomizationFormText = "EmptySpaceItem9"
        ' The spacer separates the reference row from the motif. Min and max heights of 10 fix it
        ' at exactly 10 pixels, and the max width of 0 places no limit on width, so it stretches
        ' with the group.
        esiFrame3VirIntGroupeDeBenefDetailVirement3.Location = New System.Drawing.Point(0, 154)
        esiFrame3VirIntGroupeDeBenefDetailVirement3.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3VirIntGroupeDeBenefDetailVirement3.MinSize = New System.Drawing.Size(1, 10)
        esiFrame3VirIntGroupeDeBenefDetailVirement3.Name = "esiFrame3VirIntGroupeDeBenefDetailVirement3"
        esiFrame3VirIntGroupeDeBenefDetailVirement3.Size = New System.Drawing.Size(993, 10)
        esiFrame3VirIntGroupeDeBenefDetailVirement3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3VirIntGroupeDeBenefDetailVirement3.Text = "esiFrame3VirIntGroupeDeBenefDetailVirement3"
        esiFrame3VirIntGroupeDeBenefDetailVirement3.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame3VirIntGroupeDeBenefDetailVirementCodePays
        '
        lciFrame3VirIntGroupeDeBenefDetailVirementCodePays.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirIntGroupeDeBenefDetailVirementCodePays.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirIntGroupeDeBenefDetailVirementCodePays.Control = lblFrame3VirIntGroupeDeBenefDetailVirementCodePays
        lciFrame3VirIntGroupeDeBenefDetailVirementCodePays.CustomizationFormText = "LayoutControlItem21"
        ' The item's vertical offset 106 inside the detail group sets its row. Moving a row means
        ' shifting the offsets of every item below it by the same amount, and adjusting the group
        ' height.
        lciFrame3VirIntGroupeDeBenefDetailVirementCodePays.Location = New System.Drawing.Point(0, 106)
        ' A MaxSize width of 0 means no width limit, while both heights are 24, so the row
        ' stretches sideways but never changes height. SizeConstraintsType Custom is what makes
        ' these Min and Max sizes take effect.
        lciFrame3VirIntGroupeDeBenefDetailVirementCodePays.MaxSize = New System.Drawing.Size(0, 24)
        ' The minimum width of 340 is the narrowest this row may be squeezed before the layout
        ' control stops shrinking it.
        lciFrame3VirIntGroupeDeBenefDetailVirementCodePays.MinSize = New System.Drawing.Size(340, 24)
        lciFrame3VirIntGroupeDeBenefDetailVirementCodePays.Name = "lciFrame3VirIntGroupeDeBenefDetailVirementCodePays"
        lciFrame3VirIntGroupeDeBenefDetailVirementCodePays.Size = New System.Drawing.Size(993, 24)
        lciFrame3VirIntGroupeDeBenefDetailVirementCodePays.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' The caption reads "Code pays BDF :", while the beneficiary tab uses the plain "Code pays
        ' :" for two different labels.
        lciFrame3VirIntGroupeDeBenefDetailVirementCodePays.Text = "Code pays BDF :"
        ' Every captioned item in this group records the same 95-by-13 caption size, so their
        ' value controls start in one column at x = 113.
        lciFrame3VirIntGroupeDeBenefDetailVirementCodePays.TextSize = New System.Drawing.Size(95, 13)
        '
        'esiFrame3VirIntGroupeDeBenefDetailVirement2
        '
        esiFrame3VirIntGroupeDeBenefDetailVirement2.CustomizationFormText = "EmptySpaceItem8"
        ' The first spacer separates the IBAN row, which ends at 96, from the country code, which
        ' starts at 106, splitting the amounts and accounts from the country code and reference.
        esiFrame3VirIntGroupeDeBenefDetailVirement2.Location = New System.Drawing.Point(0, 96)
        esiFrame3VirIntGroupeDeBenefDetailVirement2.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3VirIntGroupeDeBenefDetailVirement2.MinSize = New System.Drawing.Size(1, 10)
        esiFrame3VirIntGroupeDeBenefDetailVirement2.Name = "esiFrame3VirIntGroupeDeBenefDetailVirement2"
        esiFrame3VirIntGroupeDeBenefDetailVirement2.Size = New System.Drawing.Size(993, 10)
        esiFrame3VirIntGroupeDeBenefDetailVirement2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3VirIntGroupeDeBenefDetailVirement2.Text = "esiFrame3VirIntGroupeDeBenefDetailVirement2"
        esiFrame3VirIntGroupeDeBenefDetailVirement2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame3VirIntGroupeDeBenefDetailVirementEquivalent
        '
        lciFrame3VirIntGroupeDeBenefDetailVirementEquivalent.Control = lblFrame3VirIntGroupeDeBenefDetailVirementEquivalent
        lciFrame3VirIntGroupeDeBenefDetailVirementEquivalent.CustomizationFormText = "LayoutControlItem18"
        ' The row is placed at offset 24, right under the amount row at 0–24. It is the only
        ' captioned item on this tab left without the bold caption font, since its caption is
        ' blank.
        lciFrame3VirIntGroupeDeBenefDetailVirementEquivalent.Location = New System.Drawing.Point(0, 24)
        lciFrame3VirIntGroupeDeBenefDetailVirementEquivalent.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirIntGroupeDeBenefDetailVirementEquivalent.MinSize = New System.Drawing.Size(340, 24)
        lciFrame3VirIntGroupeDeBenefDetailVirementEquivalent.Name = "lciFrame3VirIntGroupeDeBenefDetailVirementEquivalent"
        lciFrame3VirIntGroupeDeBenefDetailVirementEquivalent.Size = New System.Drawing.Size(993, 24)
        lciFrame3VirIntGroupeDeBenefDetailVirementEquivalent.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' The caption is a single space rather than empty text, so the item keeps its 95-pixel
        ' caption column and its value lines up under the amount instead of starting at the left
        ' edge.
        lciFrame3VirIntGroupeDeBenefDetailVirementEquivalent.Text = " "
        lciFrame3VirIntGroupeDeBenefDetailVirementEquivalent.TextSize = New System.Drawing.Size(95, 13)
        '
        'lciFrame3VirIntGroupeDeBenefDetailVirementMontant
        '
        lciFrame3VirIntGroupeDeBenefDetailVirementMontant.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirIntGroupeDeBenefDetailVirementMontant.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirIntGroupeDeBenefDetailVirementMontant.Control = lblFrame3VirIntGroupeDeBenefDetailVirementMontant
        lciFrame3VirIntGroupeDeBenefDetailVirementMontant.CustomizationFormText = "LayoutControlItem17"
        ' The amount row sits at offset 0, the top of the detail group. Every later row's offset
        ' counts from here.
        lciFrame3VirIntGroupeDeBenefDetailVirementMontant.Location = New System.Drawing.Point(0, 0)
        lciFrame3VirIntGroupeDeBenefDetailVirementMontant.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirIntGroupeDeBenefDetailVirementMontant.MinSize = New System.Drawing.Size(340, 24)
        lciFrame3VirIntGroupeDeBenefDetailVirementMontant.Name = "lciFrame3VirIntGroupeDeBenefDetailVirementMontant"
        lciFrame3VirIntGroupeDeBenefDetailVirementMontant.Size = New System.Drawing.Size(993, 24)
        lciFrame3VirIntGroupeDeBenefDetailVirementMontant.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntGroupeDeBenefDetailVirementMontant.Text = "Montant :"
        lciFrame3VirIntGroupeDeBenefDetailVirementMontant.TextSize = New System.Drawing.Size(95, 13)
        '
        'lciFrame3VirIntGroupeDeBenefDetailVirementMotif
        '
        lciFrame3VirIntGroupeDeBenefDetailVirementMotif.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirIntGroupeDeBenefDetailVirementMotif.AppearanceItemCaption.Options.UseFont = True
        ' UseTextOptions activates the vertical alignment set on the next line. The Top alignment
        ' keeps "Motif :" level with the first line of the multi-line memo instead of centring it
        ' against the 47-pixel height.
        lciFrame3VirIntGroupeDeBenefDetailVirementMotif.AppearanceItemCaption.Options.UseTextOptions = True
        lciFrame3VirIntGroupeDeBenefDetailVirementMotif.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        lciFrame3VirIntGroupeDeBenefDetailVirementMotif.Control = meFrame3VirIntGroupeDeBenefDetailVirementMotif
        lciFrame3VirIntGroupeDeBenefDetailVirementMotif.CustomizationFormText = "Motif :"
        lciFrame3VirIntGroupeDeBenefDetailVirementMotif.Location = New System.Drawing.Point(0, 164)
        ' This row is pinned to 47 pixels high, taller than the 24-pixel rows, so the memo can
        ' show a little more than one line. The memo's own 43-pixel height inside it must change
        ' together with these numbers.
        lciFrame3VirIntGroupeDeBenefDetailVirementMotif.MaxSize = New System.Drawing.Size(0, 47)
        lciFrame3VirIntGroupeDeBenefDetailVirementMotif.MinSize = New System.Drawing.Size(340, 47)
        lciFrame3VirIntGroupeDeBenefDetailVirementMotif.Name = "lciFrame3VirIntGroupeDeBenefDetailVirementMotif"
        lciFrame3VirIntGroupeDeBenefDetailVirementMotif.Size = New System.Drawing.Size(993, 47)
        lciFrame3VirIntGroupeDeBenefDetailVirementMotif.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntGroupeDeBenefDetailVirementMotif.Text = "Motif :"
        lciFrame3VirIntGroupeDeBenefDetailVirementMotif.TextSize = New System.Drawing.Size(95, 13)
        '
        'lciFrame3VirIntGroupeDeBenefDetailVirementReference
        '
        lciFrame3VirIntGroupeDeBenefDetailVirementReference.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirIntGroupeDeBenefDetailVirementReference.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirIntGroupeDeBenefDetailVirementReference.Control = lblFrame3VirIntGroupeDeBenefDetailVirementReference
        lciFrame3VirIntGroupeDeBenefDetailVirementReference.CustomizationFormText = "LayoutControlItem20"
        ' The reference row sits at offset 130, right under the country code at 106–130, and ends
        ' at 154, where the second spacer begins.
        lciFrame3VirIntGroupeDeBenefDetailVirementReference.Location = New System.Drawing.Point(0, 130)
        lciFrame3VirIntGroupeDeBenefDetailVirementReference.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirIntGroupeDeBenefDetailVirementReference.MinSize = New System.Drawing.Size(340, 24)
        lciFrame3VirIntGroupeDeBenefDetailVirementReference.Name = "lciFrame3VirIntGroupeDeBenefDetailVirementReference"
        lciFrame3VirIntGroupeDeBenefDetailVirementReference.Size = New System.Drawing.Size(993, 24)
        lciFrame3VirIntGroupeDeBenefDetailVirementReference.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntGroupeDeBenefDetailVirementReference.Text = "Référence :"
        lciFrame3VirIntGroupeDeBenefDetailVirementReference.TextSize = New System.Drawing.Size(95, 13)
        '
        'lciFrame3VirIntGroupeDeBenefDetailVirementCompteBancaire
        '
        lciFrame3VirIntGroupeDeBenefDetailVirementCompteBancaire.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirIntGroupeDeBenefDetailVirementCompteBancaire.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirIntGroupeDeBenefDetailVirementCompteBancaire.Control = lblFrame3VirIntGroupeDeBenefDetailVirementCompteBancaire
        lciFrame3VirIntGroupeDeBenefDetailVirementCompteBancaire.CustomizationFormText = "Compte banque :"
        lciFrame3VirIntGroupeDeBenefDetailVirementCompteBancaire.Location = New System.Drawing.Point(0, 48)
        lciFrame3VirIntGroupeDeBenefDetailVirementCompteBancaire.MaxSize = New System.Drawing.Size(0, 24)
        ' The account and IBAN rows have a minimum width of 103 instead of the 340 used by the
        ' other rows here, so they can shrink further before the layout control stops them.
        lciFrame3VirIntGroupeDeBenefDetailVirementCompteBancaire.MinSize = New System.Drawing.Size(103, 24)
        lciFrame3VirIntGroupeDeBenefDetailVirementCompteBancaire.Name = "lciFrame3VirIntGroupeDeBenefDetailVirementCompteBancaire"
        lciFrame3VirIntGroupeDeBenefDetailVirementCompteBancaire.Size = New System.Drawing.Size(993, 24)
        lciFrame3VirIntGroupeDeBenefDetailVirementCompteBancaire.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntGroupeDeBenefDetailVirementCompteBancaire.Text = "Compte banque :"
        lciFrame3VirIntGroupeDeBenefDetailVirementCompteBancaire.TextSize = New System.Drawing.Size(95, 13)
        '
        'lciFrame3VirIntGroupeDeBenefDetailVirementIBAN
        '
        lciFrame3VirIntGroupeDeBenefDetailVirementIBAN.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirIntGroupeDeBenefDetailVirementIBAN.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirIntGroupeDeBenefDetailVirementIBAN.Control = lblFrame3VirIntGroupeDeBenefDetailVirementIBAN
        lciFrame3VirIntGroupeDeBenefDetailVirementIBAN.CustomizationFormText = "IBAN :"
        ' The IBAN row is placed at offset 72, directly below the account row at 48–72, and ends
        ' at 96, where the first spacer starts.
        lciFrame3VirIntGroupeDeBenefDetailVirementIBAN.Location = New System.Drawing.Point(0, 72)
        lciFrame3VirIntGroupeDeBenefDetailVirementIBAN.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirIntGroupeDeBenefDetailVirementIBAN.MinSize = New System.Drawing.Size(103, 24)
        lciFrame3VirIntGroupeDeBenefDetailVirementIBAN.Name = "lciFrame3VirIntGroupeDeBenefDetailVirementIBAN"
        lciFrame3VirIntGroupeDeBenefDetailVirementIBAN.Size = New System.Drawing.Size(993, 24)
        lciFrame3VirIntGroupeDeBenefDetailVirementIBAN.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntGroupeDeBenefDetailVirementIBAN.Text = "IBAN :"
        lciFrame3VirIntGroupeDeBenefDetailVirementIBAN.TextSize = New System.Drawing.Size(95, 13)
        '
        'xtpFrame3VirIntGroupeDeBenefDetailBenef
        '
        xtpFrame3VirIntGroupeDeBenefDetailBenef.Controls.Add(lcFrame3VirIntGroupeDeBenefDetailBenef)
        xtpFrame3VirIntGroupeDeBenefDetailBenef.Name = "xtpFrame3VirIntGroupeDeBenefDetailBenef"
        xtpFrame3VirIntGroupeDeBenefDetailBenef.Size = New System.Drawing.Size(1017, 283)
        xtpFrame3VirIntGroupeDeBenefDetailBenef.Text = "Détail du bénéficiaire"
        '
        'lcFrame3VirIntGroupeDeBenefDetailBenef
        '
        lcFrame3VirIntGroupeDeBenefDetailBenef.AllowCustomizationMenu = False
        lcFrame3VirIntGroupeDeBenefDetailBenef.Controls.Add(lblFrame3VirIntGroupeDeBenefDetailBenefEmail)
        lcFrame3VirIntGroupeDeBenefDetailBenef.Controls.Add(lblFrame3VirIntGroupeDeBenefDetailBenefCodePays)
        lcFrame3VirIntGroupeDeBenefDetailBenef.Controls.Add(lblFrame3VirIntGroupeDeBenefDetailBenefBIC)
        lcFrame3VirIntGroupeDeBenefDetailBenef.Controls.Add(lblFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque3)
        lcFrame3VirIntGroupeDeBenefDetailBenef.Controls.Add(lblFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque2)
        lcFrame3VirIntGroupeDeBenefDetailBenef.Controls.Add(lblFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque1)
        lcFrame3VirIntGroupeDeBenefDetailBenef.Controls.Add(lblFrame3VirIntGroupeDeBenefDetailBenefNomBanque)
        lcFrame3VirIntGroupeDeBenefDetailBenef.Controls.Add(lblFrame3VirIntGroupeDeBenefDetailBenefCodePaysBDF)
        lcFrame3VirIntGroupeDeBenefDetailBenef.Controls.Add(lblFrame3VirIntGroupeDeBenefDetailBenefIdentenfiantNational)
        lcFrame3VirIntGroupeDeBenefDetailBenef.Controls.Add(lblFrame3VirIntGroupeDeBenefDetailBenefTelephone)
        lcFrame3VirIntGroupeDeBenefDetailBenef.Controls.Add(lblFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef3)
        lcFrame3VirIntGroupeDeBenefDetailBenef.Controls.Add(lblFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef2)
        lcFrame3VirIntGroupeDeBenefDetailBenef.Controls.Add(lblFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef1)
        lcFrame3VirIntGroupeDeBenefDetailBenef.Controls.Add(lblFrame3VirIntGroupeDeBenefDetailBenefNomBenef)
        lcFrame3VirIntGroupeDeBenefDetailBenef.Controls.Add(lblFrame3VirIntGroupeDeBenefDetailBenefCodeBenef)
        lcFrame3VirIntGroupeDeBenefDetailBenef.Dock = System.Windows.Forms.DockStyle.Fill
        lcFrame3VirIntGroupeDeBenefDetailBenef.Location = New System.Drawing.Point(0, 0)
        lcFrame3VirIntGroupeDeBenefDetailBenef.Name = "lcFrame3VirIntGroupeDeBenefDetailBenef"
        ' The root group assigned here is what ties the five blocks of this tab (two groups, two
        ' fillers and the splitter) to this control.
        lcFrame3VirIntGroupeDeBenefDetailBenef.Root = lcgFrame3VirIntGroupeDeBenefDetailBenef
        lcFrame3VirIntGroupeDeBenefDetailBenef.Size = New System.Drawing.Size(1017, 283)
        lcFrame3VirIntGroupeDeBenefDetailBenef.TabIndex = 1
        lcFrame3VirIntGroupeDeBenefDetailBenef.Text = "LayoutControl1"
        '
        'lblFrame3VirIntGroupeDeBenefDetailBenefEmail
        '
        lblFrame3VirIntGroupeDeBenefDetailBenefEmail.Location = New System.Drawing.Point(146, 186)
        lblFrame3VirIntGroupeDeBenefDetailBenefEmail.Name = "lblFrame3VirIntGroupeDeBenefDetailBenefEmail"
        ' The width 366 ends the label at 146 + 366 = 512, which is 14 pixels inside the 526-pixel
        ' left column, the same right margin used elsewhere.
        lblFrame3VirIntGroupeDeBenefDetailBenefEmail.Size = New System.Drawing.Size(366, 20)
        lblFrame3VirIntGroupeDeBenefDetailBenefEmail.StyleController = lcFrame3VirIntGroupeDeBenefDetailBenef
        ' On this tab the TabIndex values run from 4 to 20. The e-mail label gets 20, the highest,
        ' even though it is drawn between the phone and the national identifier.
        lblFrame3VirIntGroupeDeBenefDetailBenefEmail.TabIndex = 20
        '
        'lblFrame3VirIntGroupeDeBenefDetailBenefCodePays
        '
        lblFrame3VirIntGroupeDeBenefDetailBenefCodePays.Location = New System.Drawing.Point(677, 154)
        lblFrame3VirIntGroupeDeBenefDetailBenefCodePays.Name = "lblFrame3VirIntGroupeDeBenefDetailBenefCodePays"
        lblFrame3VirIntGroupeDeBenefDetailBenefCodePays.Size = New System.Drawing.Size(326, 21)
        lblFrame3VirIntGroupeDeBenefDetailBenefCodePays.StyleController = lcFrame3VirIntGroupeDeBenefDetailBenef
        lblFrame3VirIntGroupeDeBenefDetailBenefCodePays.TabIndex = 19
        '
        'lblFrame3VirIntGroupeDeBenefDetailBenefBIC
        '
        lblFrame3VirIntGroupeDeBenefDetailBenefBIC.Location = New System.Drawing.Point(677, 130)
        lblFrame3VirIntGroupeDeBenefDetailBenefBIC.Name = "lblFrame3VirIntGroupeDeBenefDetailBenefBIC"
        lblFrame3VirIntGroupeDeBenefDetailBenefBIC.Size = New System.Drawing.Size(326, 20)
        lblFrame3VirIntGroupeDeBenefDetailBenefBIC.StyleController = lcFrame3VirIntGroupeDeBenefDetailBenef
        lblFrame3VirIntGroupeDeBenefDetailBenefBIC.TabIndex = 18
        '
        'lblFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque3
        '
        lblFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque3.Location = New System.Drawing.Point(677, 105)
        lblFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque3.Name = "lblFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque3"
        ' The bank's third address line is also 21 high, matching its 25-pixel item. In the bank
        ' group, label heights alternate 20 and 21 with item heights of 24 and 25.
        lblFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque3.Size = New System.Drawing.Size(326, 21)
        lblFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque3.StyleController = lcFrame3VirIntGroupeDeBenefDetailBenef
        lblFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque3.TabIndex = 17
        '
        'lblFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque2
        '
        lblFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque2.Location = New System.Drawing.Point(677, 81)
        lblFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque2.Name = "lblFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque2"
        lblFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque2.Size = New System.Drawing.Size(326, 20)
        lblFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque2.StyleController = lcFrame3VirIntGroupeDeBenefDetailBenef
        lblFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque2.TabIndex = 16
        '
        'lblFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque1
        '
        lblFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque1.Location = New System.Drawing.Point(677, 56)
        lblFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque1.Name = "lblFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque1"
        lblFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque1.Size = New System.Drawing.Size(326, 21)
        lblFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque1.StyleController = lcFrame3VirIntGroupeDeBenefDetailBenef
        lblFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque1.TabIndex = 15
        '
        'lblFrame3VirIntGroupeDeBenefDetailBenefNomBanque
        '
        lblFrame3VirIntGroupeDeBenefDetailBenefNomBanque.Location = New System.Drawing.Point(677, 32)
        lblFrame3VirIntGroupeDeBenefDetailBenefNomBanque.Name = "lblFrame3VirIntGroupeDeBenefDetailBenefNomBanque"
        lblFrame3VirIntGroupeDeBenefDetailBenefNomBanque.Size = New System.Drawing.Size(326, 20)
        lblFrame3VirIntGroupeDeBenefDetailBenefNomBanque.StyleController = lcFrame3VirIntGroupeDeBenefDetailBenef
        lblFrame3VirIntGroupeDeBenefDetailBenefNomBanque.TabIndex = 14
        '
        'lblFrame3VirIntGroupeDeBenefDetailBenefCodePaysBDF
        '
        lblFrame3VirIntGroupeDeBenefDetailBenefCodePaysBDF.Location = New System.Drawing.Point(146, 244)
        lblFrame3VirIntGroupeDeBenefDetailBenefCodePaysBDF.Name = "lblFrame3VirIntGroupeDeBenefDetailBenefCodePaysBDF"
        lblFrame3VirIntGroupeDeBenefDetailBenefCodePaysBDF.Size = New System.Drawing.Size(366, 20)
        lblFrame3VirIntGroupeDeBenefDetailBenefCodePaysBDF.StyleController = lcFrame3VirIntGroupeDeBenefDetailBenef
        lblFrame3VirIntGroupeDeBenefDetailBenefCodePaysBDF.TabIndex = 13
        '
        'lblFrame3VirIntGroupeDeBenefDetailBenefIdentenfiantNational
        '
        lblFrame3VirIntGroupeDeBenefDetailBenefIdentenfiantNational.Location = New System.Drawing.Point(146, 220)
        lblFrame3VirIntGroupeDeBenefDetailBenefIdentenfiantNational.Name = "lblFrame3VirIntGroupeDeBenefDetailBenefIdentenfiantNational"
        lblFrame3VirIntGroupeDeBenefDetailBenefIdentenfiantNational.Size = New System.Drawing.Size(366, 20)
        lblFrame3VirIntGroupeDeBenefDetailBenefIdentenfiantNational.StyleController = lcFrame3VirIntGroupeDeBenefDetailBenef
        lblFrame3VirIntGroupeDeBenefDetailBenefIdentenfiantNational.TabIndex = 12
        '
        'lblFrame3VirIntGroupeDeBenefDetailBenefTelephone
        '
        lblFrame3VirIntGroupeDeBenefDetailBenefTelephone.Location = New System.Drawing.Point(146, 162)
        lblFrame3VirIntGroupeDeBenefDetailBenefTelephone.Name = "lblFrame3VirIntGroupeDeBenefDetailBenefTelephone"
        lblFrame3VirIntGroupeDeBenefDetailBenefTelephone.Size = New System.Drawing.Size(366, 20)
        lblFrame3VirIntGroupeDeBenefDetailBenefTelephone.StyleController = lcFrame3VirIntGroupeDeBenefDetailBenef
        lblFrame3VirIntGroupeDeBenefDetailBenefTelephone.TabIndex = 11
        '
        'lblFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef3
        '
        lblFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef3.Location = New System.Drawing.Point(146, 138)
        lblFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef3.Name = "lblFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef3"
        lblFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef3.Size = New System.Drawing.Size(366, 20)
        lblFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef3.StyleController = lcFrame3VirIntGroupeDeBenefDetailBenef
        lblFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef3.TabIndex = 10
        '
        'lblFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef2
        '
        lblFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef2.Location = New System.Drawing.Point(146, 114)
        lblFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef2.Name = "lblFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef2"
        lblFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef2.Size = New System.Drawing.Size(366, 20)
        lblFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef2.StyleController = lcFrame3VirIntGroupeDeBenefDetailBenef
        lblFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef2.TabIndex = 9
        '
        'lblFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef1
        '
        lblFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef1.Location = New System.Drawing.Point(146, 90)
        lblFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef1.Name = "lblFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef1"
        lblFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef1.Size = New System.Drawing.Size(366, 20)
        lblFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef1.StyleController = lcFrame3VirIntGroupeDeBenefDetailBenef
        lblFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef1.TabIndex = 8
        '
        'lblFrame3VirIntGroupeDeBenefDetailBenefNomBenef
        '
        lblFrame3VirIntGroupeDeBenefDetailBenefNomBenef.Location = New System.Drawing.Point(146, 56)
        lblFrame3VirIntGroupeDeBenefDetailBenefNomBenef.Name = "lblFrame3VirIntGroupeDeBenefDetailBenefNomBenef"
        lblFrame3VirIntGroupeDeBenefDetailBenefNomBenef.Size = New System.Drawing.Size(366, 20)
        lblFrame3VirIntGroupeDeBenefDetailBenefNomBenef.StyleController = lcFrame3VirIntGroupeDeBenefDetailBenef
        lblFrame3VirIntGroupeDeBenefDetailBenefNomBenef.TabIndex = 5
        '
        'lblFrame3VirIntGroupeDeBenefDetailBenefCodeBenef
        '
        lblFrame3VirIntGroupeDeBenefDetailBenefCodeBenef.Location = New System.Drawing.Point(146, 32)
        lblFrame3VirIntGroupeDeBenefDetailBenefCodeBenef.Name = "lblFrame3VirIntGroupeDeBenefDetailBenefCodeBenef"
        lblFrame3VirIntGroupeDeBenefDetailBenefCodeBenef.Size = New System.Drawing.Size(366, 20)
        lblFrame3VirIntGroupeDeBenefDetailBenefCodeBenef.StyleController = lcFrame3VirIntGroupeDeBenefDetailBenef
        lblFrame3VirIntGroupeDeBenefDetailBenefCodeBenef.TabIndex = 4
        '
        'lcgFrame3VirIntGroupeDeBenefDetailBenef
        '
        lcgFrame3VirIntGroupeDeBenefDetailBenef.CustomizationFormText = "Root"
        ' As on the transfer tab, the root draws no frame or caption. Only the two titled groups
        ' show borders.
        lcgFrame3VirIntGroupeDeBenefDetailBenef.GroupBordersVisible = False
        ' The five root entries form two columns. The left column holds the beneficiary group
        ' above one filler; the right column holds the bank group above another filler. A splitter
        ' separates them.
        lcgFrame3VirIntGroupeDeBenefDetailBenef.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiFrame3VirIntGroupeDeBenefDetailBenef4, siFrame3VirIntGroupeDeBenef1, esiFrame3VirIntGroupeDeBenefDetailBenef5, lcgFrame3VirIntGroupeDeBenefDetailBenefDetailBanque, lcgFrame3VirIntGroupeDeBenefDetailBenefDetailBenef})
        lcgFrame3VirIntGroupeDeBenefDetailBenef.Location = New System.Drawing.Point(0, 0)
        lcgFrame3VirIntGroupeDeBenefDetailBenef.Name = "lcgFrame3VirIntGroupeDeBenefDetailBenef"
        ' The widths add up across the tab: left column 526, plus splitter 5, plus right column
        ' 486, gives 1017. Any width change in one column has to be taken from the other or from
        ' the splitter position to keep that total.
        lcgFrame3VirIntGroupeDeBenefDetailBenef.Size = New System.Drawing.Size(1017, 283)
        lcgFrame3VirIntGroupeDeBenefDetailBenef.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3VirIntGroupeDeBenefDetailBenef.Text = "lcgFrame3VirIntGroupeDeBenefDetailBenef"
        lcgFrame3VirIntGroupeDeBenefDetailBenef.TextVisible = False
        '
        'esiFrame3VirIntGroupeDeBenefDetailBenef4
        '
        esiFrame3VirIntGroupeDeBenefDetailBenef4.CustomizationFormText = "EmptySpaceItem2"
        ' The left filler runs from 270 to 283 under the beneficiary group. With only a 1-by-1
        ' minimum it takes up extra height, so the group's fixed rows stay put when the tab is
        ' taller.
        esiFrame3VirIntGroupeDeBenefDetailBenef4.Location = New System.Drawing.Point(0, 270)
        esiFrame3VirIntGroupeDeBenefDetailBenef4.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3VirIntGroupeDeBenefDetailBenef4.Name = "esiFrame3VirIntGroupeDeBenefDetailBenef4"
        esiFrame3VirIntGroupeDeBenefDetailBenef4.Size = New System.Drawing.Size(526, 13)
        esiFrame3VirIntGroupeDeBenefDetailBenef4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3VirIntGroupeDeBenefDetailBenef4.Text = "esiFrame3VirIntGroupeDeBenefDetailBenef4"
        esiFrame3VirIntGroupeDeBenefDetailBenef4.TextSize = New System.Drawing.Size(0, 0)
        '
        'siFrame3VirIntGroupeDeBenef1
        '
        siFrame3VirIntGroupeDeBenef1.AllowHotTrack = True
        siFrame3VirIntGroupeDeBenef1.CustomizationFormText = "SplitterItem1"
        ' The splitter is 5 pixels wide, from x = 526 to 531, and spans the full 283-pixel height,
        ' so a drag resizes both whole columns, fillers included.
        siFrame3VirIntGroupeDeBenef1.Location = New System.Drawing.Point(526, 0)
        siFrame3VirIntGroupeDeBenef1.Name = "siFrame3VirIntGroupeDeBenef1"
        siFrame3VirIntGroupeDeBenef1.Size = New System.Drawing.Size(5, 283)
        '
        'esiFrame3VirIntGroupeDeBenefDetailBenef5
        '
        esiFrame3VirIntGroupeDeBenefDetailBenef5.CustomizationFormText = "EmptySpaceItem6"
        ' The right filler fills the 102 pixels below the bank group, from 181 to 283, so both
        ' columns reach the bottom of the tab even though the bank group is shorter.
        esiFrame3VirIntGroupeDeBenefDetailBenef5.Location = New System.Drawing.Point(531, 181)
        esiFrame3VirIntGroupeDeBenefDetailBenef5.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3VirIntGroupeDeBenefDetailBenef5.Name = "esiFrame3VirIntGroupeDeBenefDetailBenef5"
        esiFrame3VirIntGroupeDeBenefDetailBenef5.Size = New System.Drawing.Size(486, 102)
        esiFrame3VirIntGroupeDeBenefDetailBenef5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3VirIntGroupeDeBenefDetailBenef5.Text = "esiFrame3VirIntGroupeDeBenefDetailBenef5"
        esiFrame3VirIntGroupeDeBenefDetailBenef5.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgFrame3VirIntGroupeDeBenefDetailBenefDetailBanque
        '
        lcgFrame3VirIntGroupeDeBenefDetailBenefDetailBanque.CustomizationFormText = "Détail de la banque du bénéficiaire"
        lcgFrame3VirIntGroupeDeBenefDetailBenefDetailBanque.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3VirIntGroupeDeBenefDetailBenefNomBanque, lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque1, lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque2, lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque3, lciFrame3VirIntGroupeDeBenefDetailBenefBIC, lciFrame3VirIntGroupeDeBenefDetailBenefCodePays})
        ' The group starts at x = 531, just right of the splitter. Its labels' x values are this
        ' offset plus 146.
        lcgFrame3VirIntGroupeDeBenefDetailBenefDetailBanque.Location = New System.Drawing.Point(531, 0)
        lcgFrame3VirIntGroupeDeBenefDetailBenefDetailBanque.Name = "lcgFrame3VirIntGroupeDeBenefDetailBenefDetailBanque"
        ' The bank group uses the same 9-pixel side padding and 1-pixel top and bottom padding as
        ' the other titled groups, so its captions and values line up in the same way.
        lcgFrame3VirIntGroupeDeBenefDetailBenefDetailBanque.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        ' The group is 181 high: 147 pixels of rows plus the 34-pixel caption and frame overhead
        ' found on every titled group here.
        lcgFrame3VirIntGroupeDeBenefDetailBenefDetailBanque.Size = New System.Drawing.Size(486, 181)
        lcgFrame3VirIntGroupeDeBenefDetailBenefDetailBanque.Text = "Détail de la banque du bénéficiaire"
        '
        'lciFrame3VirIntGroupeDeBenefDetailBenefNomBanque
        '
        lciFrame3VirIntGroupeDeBenefDetailBenefNomBanque.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirIntGroupeDeBenefDetailBenefNomBanque.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirIntGroupeDeBenefDetailBenefNomBanque.Control = lblFrame3VirIntGroupeDeBenefDetailBenefNomBanque
        lciFrame3VirIntGroupeDeBenefDetailBenefNomBanque.CustomizationFormText = "LayoutControlItem11"
        lciFrame3VirIntGroupeDeBenefDetailBenefNomBanque.Location = New System.Drawing.Point(0, 0)
        lciFrame3VirIntGroupeDeBenefDetailBenefNomBanque.MaxSize = New System.Drawing.Size(0, 24)
        ' The rows in the beneficiary tab use a minimum width of 330. A few rows use other
        ' minimums (334 for the continuation address lines, 77 for e-mail), so they stop shrinking
        ' at different widths.
        lciFrame3VirIntGroupeDeBenefDetailBenefNomBanque.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3VirIntGroupeDeBenefDetailBenefNomBanque.Name = "lciFrame3VirIntGroupeDeBenefDetailBenefNomBanque"
        lciFrame3VirIntGroupeDeBenefDetailBenefNomBanque.Size = New System.Drawing.Size(462, 24)
        lciFrame3VirIntGroupeDeBenefDetailBenefNomBanque.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntGroupeDeBenefDetailBenefNomBanque.Text = "Nom :"
        ' Both groups on this tab record a 128-by-13 caption size, wider than the transfer tab's
        ' 95, so the left and right columns keep value columns at the same internal x of 146.
        lciFrame3VirIntGroupeDeBenefDetailBenefNomBanque.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque1
        '
        lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque1.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque1.Control = lblFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque1
        lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque1.CustomizationFormText = "LayoutControlItem12"
        ' This first address row is 25 pixels high, fixed by min and max heights of 25. The
        ' heights in this group alternate 24 and 25, which is why the running offsets are 24, 49,
        ' 73, 98 and 122 rather than multiples of 24.
        lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque1.Location = New System.Drawing.Point(0, 24)
        lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque1.MaxSize = New System.Drawing.Size(0, 25)
        lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque1.MinSize = New System.Drawing.Size(330, 25)
        lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque1.Name = "lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque1"
        lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque1.Size = New System.Drawing.Size(462, 25)
        lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque1.Text = "Adresse :"
        lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque1.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque2
        '
        lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque2.Control = lblFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque2
        lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque2.CustomizationFormText = "LayoutControlItem13"
        lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque2.Location = New System.Drawing.Point(0, 49)
        lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque2.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque2.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque2.Name = "lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque2"
        lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque2.Size = New System.Drawing.Size(462, 24)
        lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' A single-space caption keeps the 128-pixel caption column, so the second address line
        ' appears under the first with no repeated title. The third line below works the same way.
        lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque2.Text = " "
        lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque2.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque3
        '
        lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque3.Control = lblFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque3
        lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque3.CustomizationFormText = "LayoutControlItem14"
        lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque3.Location = New System.Drawing.Point(0, 73)
        lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque3.MaxSize = New System.Drawing.Size(0, 25)
        lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque3.MinSize = New System.Drawing.Size(330, 25)
        lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque3.Name = "lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque3"
        lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque3.Size = New System.Drawing.Size(462, 25)
        lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque3.Text = " "
        lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque3.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirIntGroupeDeBenefDetailBenefBIC
        '
        lciFrame3VirIntGroupeDeBenefDetailBenefBIC.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirIntGroupeDeBenefDetailBenefBIC.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirIntGroupeDeBenefDetailBenefBIC.Control = lblFrame3VirIntGroupeDeBenefDetailBenefBIC
        lciFrame3VirIntGroupeDeBenefDetailBenefBIC.CustomizationFormText = "LayoutControlItem15"
        ' The BIC row occupies 98–122, between the third address line and the country code.
        lciFrame3VirIntGroupeDeBenefDetailBenefBIC.Location = New System.Drawing.Point(0, 98)
        lciFrame3VirIntGroupeDeBenefDetailBenefBIC.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirIntGroupeDeBenefDetailBenefBIC.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3VirIntGroupeDeBenefDetailBenefBIC.Name = "lciFrame3VirIntGroupeDeBenefDetailBenefBIC"
        lciFrame3VirIntGroupeDeBenefDetailBenefBIC.Size = New System.Drawing.Size(462, 24)
        lciFrame3VirIntGroupeDeBenefDetailBenefBIC.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntGroupeDeBenefDetailBenefBIC.Text = "BIC :"
        lciFrame3VirIntGroupeDeBenefDetailBenefBIC.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirIntGroupeDeBenefDetailBenefCodePays
        '
        lciFrame3VirIntGroupeDeBenefDetailBenefCodePays.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirIntGroupeDeBenefDetailBenefCodePays.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirIntGroupeDeBenefDetailBenefCodePays.Control = lblFrame3VirIntGroupeDeBenefDetailBenefCodePays
        lciFrame3VirIntGroupeDeBenefDetailBenefCodePays.CustomizationFormText = "LayoutControlItem16"
        ' The country code is the last bank row, ending at 147. Adding a row beneath it means
        ' raising the group's 181-pixel height and shrinking the right filler by the same amount.
        lciFrame3VirIntGroupeDeBenefDetailBenefCodePays.Location = New System.Drawing.Point(0, 122)
        lciFrame3VirIntGroupeDeBenefDetailBenefCodePays.MaxSize = New System.Drawing.Size(0, 25)
        lciFrame3VirIntGroupeDeBenefDetailBenefCodePays.MinSize = New System.Drawing.Size(330, 25)
        lciFrame3VirIntGroupeDeBenefDetailBenefCodePays.Name = "lciFrame3VirIntGroupeDeBenefDetailBenefCodePays"
        lciFrame3VirIntGroupeDeBenefDetailBenefCodePays.Size = New System.Drawing.Size(462, 25)
        lciFrame3VirIntGroupeDeBenefDetailBenefCodePays.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntGroupeDeBenefDetailBenefCodePays.Text = "Code pays :"
        ' This caption, "Code pays :", is also used by the beneficiary group's CodePaysBDF row. On
        ' screen the two are told apart only by which column they are in.
        lciFrame3VirIntGroupeDeBenefDetailBenefCodePays.TextSize = New System.Drawing.Size(128, 13)
        '
        'lcgFrame3VirIntGroupeDeBenefDetailBenefDetailBenef
        '
        lcgFrame3VirIntGroupeDeBenefDetailBenefDetailBenef.CustomizationFormText = "Détail du bénéficiaire lié au vir. euro sélectionné"
        lcgFrame3VirIntGroupeDeBenefDetailBenefDetailBenef.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3VirIntGroupeDeBenefDetailBenefCodeBenef, lciFrame3VirIntGroupeDeBenefDetailBenefNomBenef, esiFrame3VirIntGroupeDeBenefDetailBenef1, lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef1, lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef2, lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef3, lciFrame3VirIntGroupeDeBenefDetailBenefTelephone, esiFrame3VirIntGroupeDeBenefDetailBenef3, lciFrame3VirIntGroupeDeBenefDetailBenefIdentifiantNational, lciFrame3VirIntGroupeDeBenefDetailBenefCodePaysBDF, lciFrame3VirIntGroupeDeBenefDetailBenefEmail})
        lcgFrame3VirIntGroupeDeBenefDetailBenefDetailBenef.Location = New System.Drawing.Point(0, 0)
        lcgFrame3VirIntGroupeDeBenefDetailBenefDetailBenef.Name = "lcgFrame3VirIntGroupeDeBenefDetailBenefDetailBenef"
        lcgFrame3VirIntGroupeDeBenefDetailBenefDetailBenef.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        ' The group is 270 high: 236 pixels of rows plus the 34-pixel overhead. The left filler's
        ' 13 pixels bring the column to 283.
        lcgFrame3VirIntGroupeDeBenefDetailBenefDetailBenef.Size = New System.Drawing.Size(526, 270)
        ' This is the title drawn above the left column. The customization text set above holds a
        ' different string, and only this Text is displayed.
        lcgFrame3VirIntGroupeDeBenefDetailBenefDetailBenef.Text = "Détail du bénéficiaire lié au vir. international sélectionné"
        '
        'lciFrame3VirIntGroupeDeBenefDetailBenefCodeBenef
        '
        lciFrame3VirIntGroupeDeBenefDetailBenefCodeBenef.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirIntGroupeDeBenefDetailBenefCodeBenef.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirIntGroupeDeBenefDetailBenefCodeBenef.Control = lblFrame3VirIntGroupeDeBenefDetailBenefCodeBenef
        lciFrame3VirIntGroupeDeBenefDetailBenefCodeBenef.CustomizationFormText = "LayoutControlItem1"
        lciFrame3VirIntGroupeDeBenefDetailBenefCodeBenef.Location = New System.Drawing.Point(0, 0)
        lciFrame3VirIntGroupeDeBenefDetailBenefCodeBenef.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirIntGroupeDeBenefDetailBenefCodeBenef.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3VirIntGroupeDeBenefDetailBenefCodeBenef.Name = "lciFrame3VirIntGroupeDeBenefDetailBenefCodeBenef"
        lciFrame3VirIntGroupeDeBenefDetailBenefCodeBenef.Size = New System.Drawing.Size(502, 24)
        lciFrame3VirIntGroupeDeBenefDetailBenefCodeBenef.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntGroupeDeBenefDetailBenefCodeBenef.Text = "Code bénéficiaire :"
        lciFrame3VirIntGroupeDeBenefDetailBenefCodeBenef.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirIntGroupeDeBenefDetailBenefNomBenef
        '
        lciFrame3VirIntGroupeDeBenefDetailBenefNomBenef.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirIntGroupeDeBenefDetailBenefNomBenef.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirIntGroupeDeBenefDetailBenefNomBenef.Control = lblFrame3VirIntGroupeDeBenefDetailBenefNomBenef
        lciFrame3VirIntGroupeDeBenefDetailBenefNomBenef.CustomizationFormText = "LayoutControlItem2"
        lciFrame3VirIntGroupeDeBenefDetailBenefNomBenef.Location = New System.Drawing.Point(0, 24)
        lciFrame3VirIntGroupeDeBenefDetailBenefNomBenef.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirIntGroupeDeBenefDetailBenefNomBenef.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3VirIntGroupeDeBenefDetailBenefNomBenef.Name = "lciFrame3VirIntGroupeDeBenefDetailBenefNomBenef"
        lciFrame3VirIntGroupeDeBenefDetailBenefNomBenef.Size = New System.Drawing.Size(502, 24)
        lciFrame3VirIntGroupeDeBenefDetailBenefNomBenef.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntGroupeDeBenefDetailBenefNomBenef.Text = "Nom ou raison sociale :"
        lciFrame3VirIntGroupeDeBenefDetailBenefNomBenef.TextSize = New System.Drawing.Size(128, 13)
        '
        'esiFrame3VirIntGroupeDeBenefDetailBenef1
        '
        esiFrame3VirIntGroupeDeBenefDetailBenef1.CustomizationFormText = "EmptySpaceItem3"
        ' The 10-pixel spacer between the name (ends 48) and the first address line (starts 58)
        ' separates identity from address.
        esiFrame3VirIntGroupeDeBenefDetailBenef1.Location = New System.Drawing.Point(0, 48)
        esiFrame3VirIntGroupeDeBenefDetailBenef1.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3VirIntGroupeDeBenefDetailBenef1.MinSize = New System.Drawing.Size(1, 10)
        esiFrame3VirIntGroupeDeBenefDetailBenef1.Name = "esiFrame3VirIntGroupeDeBenefDetailBenef1"
        esiFrame3VirIntGroupeDeBenefDetailBenef1.Size = New System.Drawing.Size(502, 10)
        esiFrame3VirIntGroupeDeBenefDetailBenef1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3VirIntGroupeDeBenefDetailBenef1.Text = "esiFrame3VirIntGroupeDeBenefDetailBenef1"
        esiFrame3VirIntGroupeDeBenefDetailBenef1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef1
        '
        lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef1.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef1.Control = lblFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef1
        lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef1.CustomizationFormText = "LayoutControlItem5"
        ' The first address line starts at 58, right after the spacer. It is the only one of the
        ' three address rows with a visible caption.
        lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef1.Location = New System.Drawing.Point(0, 58)
        lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef1.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef1.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef1.Name = "lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef1"
        lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef1.Size = New System.Drawing.Size(502, 24)
        lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef1.Text = "Adresse :"
        lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef1.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef2
        '
        lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef2.Control = lblFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef2
        lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef2.CustomizationFormText = "LayoutControlItem6"
        lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef2.Location = New System.Drawing.Point(0, 82)
        lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef2.MaxSize = New System.Drawing.Size(0, 24)
        ' The continuation address lines have a minimum width of 334, four pixels more than the
        ' 330 on the other rows of this group.
        lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef2.MinSize = New System.Drawing.Size(334, 24)
        lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef2.Name = "lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef2"
        lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef2.Size = New System.Drawing.Size(502, 24)
        lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef2.Text = " "
        lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef2.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef3
        '
        lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef3.Control = lblFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef3
        lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef3.CustomizationFormText = "LayoutControlItem7"
        lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef3.Location = New System.Drawing.Point(0, 106)
        lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef3.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef3.MinSize = New System.Drawing.Size(334, 24)
        lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef3.Name = "lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef3"
        lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef3.Size = New System.Drawing.Size(502, 24)
        lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef3.Text = " "
        lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef3.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirIntGroupeDeBenefDetailBenefTelephone
        '
        lciFrame3VirIntGroupeDeBenefDetailBenefTelephone.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirIntGroupeDeBenefDetailBenefTelephone.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirIntGroupeDeBenefDetailBenefTelephone.Control = lblFrame3VirIntGroupeDeBenefDetailBenefTelephone
        lciFrame3VirIntGroupeDeBenefDetailBenefTelephone.CustomizationFormText = "LayoutControlItem8"
        lciFrame3VirIntGroupeDeBenefDetailBenefTelephone.Location = New System.Drawing.Point(0, 130)
        lciFrame3VirIntGroupeDeBenefDetailBenefTelephone.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirIntGroupeDeBenefDetailBenefTelephone.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3VirIntGroupeDeBenefDetailBenefTelephone.Name = "lciFrame3VirIntGroupeDeBenefDetailBenefTelephone"
        lciFrame3VirIntGroupeDeBenefDetailBenefTelephone.Size = New System.Drawing.Size(502, 24)
        lciFrame3VirIntGroupeDeBenefDetailBenefTelephone.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntGroupeDeBenefDetailBenefTelephone.Text = "Téléphone :"
        lciFrame3VirIntGroupeDeBenefDetailBenefTelephone.TextSize = New System.Drawing.Size(128, 13)
        '
        'esiFrame3VirIntGroupeDeBenefDetailBenef3
        '
        esiFrame3VirIntGroupeDeBenefDetailBenef3.CustomizationFormText = "EmptySpaceItem5"
        ' The second spacer sits at 178–188, between the e-mail and the national identifier,
        ' separating contact details from identifiers.
        esiFrame3VirIntGroupeDeBenefDetailBenef3.Location = New System.Drawing.Point(0, 178)
        esiFrame3VirIntGroupeDeBenefDetailBenef3.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3VirIntGroupeDeBenefDetailBenef3.MinSize = New System.Drawing.Size(1, 10)
        esiFrame3VirIntGroupeDeBenefDetailBenef3.Name = "esiFrame3VirIntGroupeDeBenefDetailBenef3"
        esiFrame3VirIntGroupeDeBenefDetailBenef3.Size = New System.Drawing.Size(502, 10)
        esiFrame3VirIntGroupeDeBenefDetailBenef3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3VirIntGroupeDeBenefDetailBenef3.Text = "esiFrame3VirIntGroupeDeBenefDetailBenef3"
        esiFrame3VirIntGroupeDeBenefDetailBenef3.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame3VirIntGroupeDeBenefDetailBenefIdentifiantNational
        '
        lciFrame3VirIntGroupeDeBenefDetailBenefIdentifiantNational.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirIntGroupeDeBenefDetailBenefIdentifiantNational.AppearanceItemCaption.Options.UseFont = True
        ' The hosted control is chosen by this reference alone. Renaming either variable has to
        ' keep this assignment pointing at the matching label.
        lciFrame3VirIntGroupeDeBenefDetailBenefIdentifiantNational.Control = lblFrame3VirIntGroupeDeBenefDetailBenefIdentenfiantNational
        lciFrame3VirIntGroupeDeBenefDetailBenefIdentifiantNational.CustomizationFormText = "LayoutControlItem9"
        lciFrame3VirIntGroupeDeBenefDetailBenefIdentifiantNational.Location = New System.Drawing.Point(0, 188)
        lciFrame3VirIntGroupeDeBenefDetailBenefIdentifiantNational.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirIntGroupeDeBenefDetailBenefIdentifiantNational.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3VirIntGroupeDeBenefDetailBenefIdentifiantNational.Name = "lciFrame3VirIntGroupeDeBenefDetailBenefIdentifiantNational"
        lciFrame3VirIntGroupeDeBenefDetailBenefIdentifiantNational.Size = New System.Drawing.Size(502, 24)
        lciFrame3VirIntGroupeDeBenefDetailBenefIdentifiantNational.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntGroupeDeBenefDetailBenefIdentifiantNational.Text = "Identifiant national :"
        lciFrame3VirIntGroupeDeBenefDetailBenefIdentifiantNational.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirIntGroupeDeBenefDetailBenefCodePaysBDF
        '
        lciFrame3VirIntGroupeDeBenefDetailBenefCodePaysBDF.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirIntGroupeDeBenefDetailBenefCodePaysBDF.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirIntGroupeDeBenefDetailBenefCodePaysBDF.Control = lblFrame3VirIntGroupeDeBenefDetailBenefCodePaysBDF
        lciFrame3VirIntGroupeDeBenefDetailBenefCodePaysBDF.CustomizationFormText = "LayoutControlItem10"
        ' This is the bottom row of the beneficiary group, at 212–236. Adding a row under it means
        ' raising the group's 270-pixel height and shrinking the left filler's 13 pixels by the
        ' same amount.
        lciFrame3VirIntGroupeDeBenefDetailBenefCodePaysBDF.Location = New System.Drawing.Point(0, 212)
        lciFrame3VirIntGroupeDeBenefDetailBenefCodePaysBDF.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirIntGroupeDeBenefDetailBenefCodePaysBDF.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3VirIntGroupeDeBenefDetailBenefCodePaysBDF.Name = "lciFrame3VirIntGroupeDeBenefDetailBenefCodePaysBDF"
        lciFrame3VirIntGroupeDeBenefDetailBenefCodePaysBDF.Size = New System.Drawing.Size(502, 24)
        lciFrame3VirIntGroupeDeBenefDetailBenefCodePaysBDF.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' The caption matches the bank group's country-code row. The national-identifier row above
        ' is what places this one in the beneficiary column.
        lciFrame3VirIntGroupeDeBenefDetailBenefCodePaysBDF.Text = "Code pays :"
        lciFrame3VirIntGroupeDeBenefDetailBenefCodePaysBDF.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirIntGroupeDeBenefDetailBenefEmail
        '
        lciFrame3VirIntGroupeDeBenefDetailBenefEmail.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirIntGroupeDeBenefDetailBenefEmail.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirIntGroupeDeBenefDetailBenefEmail.Control = lblFrame3VirIntGroupeDeBenefDetailBenefEmail
        lciFrame3VirIntGroupeDeBenefDetailBenefEmail.CustomizationFormText = "E-mail :"
        ' This item is configured last but is placed at 154, between the phone and the second
        ' spacer. On-screen order comes from Location, not from the order of these property
        ' blocks.
        lciFrame3VirIntGroupeDeBenefDetailBenefEmail.Location = New System.Drawing.Point(0, 154)
        lciFrame3VirIntGroupeDeBenefDetailBenefEmail.MaxSize = New System.Drawing.Size(0, 24)
        ' The e-mail row may shrink to 77 pixels wide, far below the 330 minimum of its
        ' neighbours.
        lciFrame3VirIntGroupeDeBenefDetailBenefEmail.MinSize = New System.Drawing.Size(77, 24)
        lciFrame3VirIntGroupeDeBenefDetailBenefEmail.Name = "lciFrame3VirIntGroupeDeBenefDetailBenefEmail"
        lciFrame3VirIntGroupeDeBenefDetailBenefEmail.Size = New System.Drawing.Size(502, 24)
        lciFrame3VirIntGroupeDeBenefDetailBenefEmail.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntGroupeDeBenefDetailBenefEmail.Text = "E-mail :"
        lciFrame3VirIntGroupeDeBenefDetailBenefEmail.TextSize = New System.Drawing.Size(128, 13)
        '
        'gfrmMainForm.kpFrame3_85
        '
        gfrmMainForm.kpFrame3_85.Controls.Add(xtcFrame3VirIntGroupeDeBenef)
        ' EndInit runs in the same order as BeginInit, starting with the tab control and its
        ' transfer page, then the beneficiary page's components. Only here do the components apply
        ' the settings accumulated while in initialization mode.
        CType(xtcFrame3VirIntGroupeDeBenef, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(False) re-enables layout without forcing an immediate pass. The single
        ' layout pass is left to the host panel's ResumeLayout(True) at the end.
        xtcFrame3VirIntGroupeDeBenef.ResumeLayout(False)
        xtpFrame3VirIntGroupeDeBenefDetailVirement.ResumeLayout(False)
        CType(lcFrame3VirIntGroupeDeBenefDetailVirement, System.ComponentModel.ISupportInitialize).EndInit()
        lcFrame3VirIntGroupeDeBenefDetailVirement.ResumeLayout(False)
        ' The memo's Properties leave initialization mode here, applying its read-only, border,
        ' scroll-bar and background settings together.
        CType(meFrame3VirIntGroupeDeBenefDetailVirementMotif.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3VirIntGroupeDeBenefDetailVirement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3VirIntGroupeDeBenefDetailVirement4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3VirIntGroupeDeBenefDetailVirementDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3VirIntGroupeDeBenefDetailVirement3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntGroupeDeBenefDetailVirementCodePays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3VirIntGroupeDeBenefDetailVirement2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntGroupeDeBenefDetailVirementEquivalent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntGroupeDeBenefDetailVirementMontant, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntGroupeDeBenefDetailVirementMotif, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntGroupeDeBenefDetailVirementReference, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntGroupeDeBenefDetailVirementCompteBancaire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntGroupeDeBenefDetailVirementIBAN, System.ComponentModel.ISupportInitialize).EndInit()
        ' The beneficiary page and its layout control resume in the same False-then-EndInit
        ' sequence as the transfer page above.
        xtpFrame3VirIntGroupeDeBenefDetailBenef.ResumeLayout(False)
        CType(lcFrame3VirIntGroupeDeBenefDetailBenef, System.ComponentModel.ISupportInitialize).EndInit()
        lcFrame3VirIntGroupeDeBenefDetailBenef.ResumeLayout(False)
        CType(lcgFrame3VirIntGroupeDeBenefDetailBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3VirIntGroupeDeBenefDetailBenef4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(siFrame3VirIntGroupeDeBenef1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3VirIntGroupeDeBenefDetailBenef5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3VirIntGroupeDeBenefDetailBenefDetailBanque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntGroupeDeBenefDetailBenefNomBanque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntGroupeDeBenefDetailBenefBIC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntGroupeDeBenefDetailBenefCodePays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3VirIntGroupeDeBenefDetailBenefDetailBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntGroupeDeBenefDetailBenefCodeBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntGroupeDeBenefDetailBenefNomBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3VirIntGroupeDeBenefDetailBenef1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntGroupeDeBenefDetailBenefTelephone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3VirIntGroupeDeBenefDetailBenef3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntGroupeDeBenefDetailBenefIdentifiantNational, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntGroupeDeBenefDetailBenefCodePaysBDF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntGroupeDeBenefDetailBenefEmail, System.ComponentModel.ISupportInitialize).EndInit()
        ' Resuming the host panel with True performs the one real layout pass. The docked tab
        ' control takes the panel's size, and both layout controls recompute all item and label
        ' positions from the values set above.
        gfrmMainForm.kpFrame3_85.ResumeLayout(True)

    End Sub

End Module
