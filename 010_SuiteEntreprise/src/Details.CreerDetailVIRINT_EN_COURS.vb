' Builds in code a two-page DevExpress tab control that shows one international transfer awaiting
' execution, then docks it into a panel of the application's main form. Every control, layout item
' and layout group is first created into module-level variables. All of them then enter
' initialization mode and layout suspension, are configured one by one, and the tab control is
' added to the host panel before initialization and layout are resumed in the same order. The
' first page lays out read-only labels and a memo for the transfer itself; the second splits into
' a beneficiary column and a beneficiary-bank column separated by a splitter. No label receives a
' value here, so each stays blank until its Text is set through the same module-level variable.
Partial Module Details
    ''' <summary>
    ''' Takes no arguments and returns nothing; its only outside inputs are the global main-form
    ''' reference and the global flag read for the memo's colour. General.gfrmMainForm must already
    ''' be assigned: it is first dereferenced only after every BeginInit below has run, so a Nothing
    ''' reference would throw with all components still in initialization mode. Each call creates a
    ''' complete new set of controls, overwrites the module-level references to any earlier set and
    ''' adds one more tab control to the host panel.
    ''' </summary>
    Public Sub CreerDetailVIRINT_EN_COURS()
        '-----------------------------------------------------------------------------------------------------
        '-- Objectif  : Créeer un onglet de navigation permettant de visualiser les virements en attente --
        '-- d'exécution                                                                                   --
        '-----------------------------------------------------------------------------------------------------

        xtcFrame3VirIntEncours = New DevExpress.XtraTab.XtraTabControl()
        ' Creation phase: every object is instantiated before any property is set, because the
        ' configuration below cross-references them (a page's Controls.Add, a layout control's
        ' Root, an item's Control, a group's Items.AddRange). Creating them all first means none
        ' of those references is Nothing when the wiring starts. This first batch belongs to the
        ' transfer page: its layout control, nine value labels plus one memo, the root and
        ' captioned groups, ten layout items (one per value control) and four empty-space items.
        xtpFrame3VirIntEncoursDetailVirement = New DevExpress.XtraTab.XtraTabPage()
        lcFrame3VirIntEncoursDetailVirement = New DevExpress.XtraLayout.LayoutControl()
        lblFrame3VirIntEncoursDetailVirementModeReglement = New DevExpress.XtraEditors.LabelControl()
        lblFrame3VirIntEncoursDetailVirementFrais = New DevExpress.XtraEditors.LabelControl()
        lblFrame3VirIntEncoursDetailVirementCodeEco = New DevExpress.XtraEditors.LabelControl()
        lblFrame3VirIntEncoursDetailVirementGroupe = New DevExpress.XtraEditors.LabelControl()
        lblFrame3VirIntEncoursDetailVirementExecutionPrev = New DevExpress.XtraEditors.LabelControl()
        meFrame3VirIntEncoursDetailVirementMotif = New DevExpress.XtraEditors.MemoEdit()
        lblFrame3VirIntEncoursDetailVirementCodePays = New DevExpress.XtraEditors.LabelControl()
        lblFrame3VirIntEncoursDetailVirementReference = New DevExpress.XtraEditors.LabelControl()
        lblFrame3VirIntEncoursDetailVirementEquivalent = New DevExpress.XtraEditors.LabelControl()
        lblFrame3VirIntEncoursDetailVirementMontant = New DevExpress.XtraEditors.LabelControl()
        lcgFrame3VirIntEncoursDetailVirement = New DevExpress.XtraLayout.LayoutControlGroup()
        esiFrame3VirIntEncoursDetailVirement4 = New DevExpress.XtraLayout.EmptySpaceItem()
        lcgFrame3VirIntEncoursDetailVirementDetail = New DevExpress.XtraLayout.LayoutControlGroup()
        esiFrame3VirIntEncoursDetailVirement3 = New DevExpress.XtraLayout.EmptySpaceItem()
        lciFrame3VirIntEncoursDetailVirementCodePays = New DevExpress.XtraLayout.LayoutControlItem()
        esiFrame3VirIntEncoursDetailVirement2 = New DevExpress.XtraLayout.EmptySpaceItem()
        lciFrame3VirIntEncoursDetailVirementEquivalent = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3VirIntEncoursDetailVirementMontant = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3VirIntEncoursDetailVirementMotif = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3VirIntEncoursDetailVirementExecutionPrev = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3VirIntEncoursDetailVirementGroupe = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3VirIntEncoursDetailVirementReference = New DevExpress.XtraLayout.LayoutControlItem()
        esiFrame3VirIntEncoursDetailVirement5 = New DevExpress.XtraLayout.EmptySpaceItem()
        lciFrame3VirIntEncoursDetailVirementCodeEco = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3VirIntEncoursDetailVirementFrais = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3VirIntEncoursDetailVirementModeReglement = New DevExpress.XtraLayout.LayoutControlItem()
        ' Second batch, for the beneficiary page: a layout control, seventeen value labels, a
        ' borderless root group, two captioned groups, seventeen layout items (six in the bank
        ' group, eleven in the beneficiary group, one per label), five empty-space items and one
        ' splitter. The count of labels and of layout items must stay equal, since each item
        ' displays exactly one label through its Control property.
        xtpFrame3VirIntEncoursDetailBenef = New DevExpress.XtraTab.XtraTabPage()
        lcFrame3VirIntEncoursDetailBenef = New DevExpress.XtraLayout.LayoutControl()
        lblFrame3VirIntEncoursDetailBenefIbanBban = New DevExpress.XtraEditors.LabelControl()
        lblFrame3VirIntEncoursDetailBenefCompteBancaire = New DevExpress.XtraEditors.LabelControl()
        lblFrame3VirIntEncoursDetailBenefEmail = New DevExpress.XtraEditors.LabelControl()
        lblFrame3VirIntEncoursDetailBenefCodePays = New DevExpress.XtraEditors.LabelControl()
        lblFrame3VirIntEncoursDetailBenefBIC = New DevExpress.XtraEditors.LabelControl()
        lblFrame3VirIntEncoursDetailBenefAdresseBanque3 = New DevExpress.XtraEditors.LabelControl()
        lblFrame3VirIntEncoursDetailBenefAdresseBanque2 = New DevExpress.XtraEditors.LabelControl()
        lblFrame3VirIntEncoursDetailBenefAdresseBanque1 = New DevExpress.XtraEditors.LabelControl()
        lblFrame3VirIntEncoursDetailBenefNomBanque = New DevExpress.XtraEditors.LabelControl()
        lblFrame3VirIntEncoursDetailBenefCodePaysBDF = New DevExpress.XtraEditors.LabelControl()
        lblFrame3VirIntEncoursDetailBenefIdentenfiantNational = New DevExpress.XtraEditors.LabelControl()
        lblFrame3VirIntEncoursDetailBenefTelephone = New DevExpress.XtraEditors.LabelControl()
        lblFrame3VirIntEncoursDetailBenefAdresseBenef3 = New DevExpress.XtraEditors.LabelControl()
        lblFrame3VirIntEncoursDetailBenefAdresseBenef2 = New DevExpress.XtraEditors.LabelControl()
        lblFrame3VirIntEncoursDetailBenefAdresseBenef1 = New DevExpress.XtraEditors.LabelControl()
        lblFrame3VirIntEncoursDetailBenefNomBenef = New DevExpress.XtraEditors.LabelControl()
        lblFrame3VirIntEncoursDetailBenefCodeBenef = New DevExpress.XtraEditors.LabelControl()
        lcgFrame3VirIntEncoursDetailBenef = New DevExpress.XtraLayout.LayoutControlGroup()
        esiFrame3VirIntEncoursDetailBenef4 = New DevExpress.XtraLayout.EmptySpaceItem()
        siFrame3VirIntEncours1 = New DevExpress.XtraLayout.SplitterItem()
        esiFrame3VirIntEncoursDetailBenef5 = New DevExpress.XtraLayout.EmptySpaceItem()
        lcgFrame3VirIntEncoursDetailBenefDetailBanque = New DevExpress.XtraLayout.LayoutControlGroup()
        lciFrame3VirIntEncoursDetailBenefNomBanque = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3VirIntEncoursDetailBenefAdresseBanque1 = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3VirIntEncoursDetailBenefAdresseBanque2 = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3VirIntEncoursDetailBenefAdresseBanque3 = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3VirIntEncoursDetailBenefBIC = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3VirIntEncoursDetailBenefCodePays = New DevExpress.XtraLayout.LayoutControlItem()
        lcgFrame3VirIntEncoursDetailBenefDetailBenef = New DevExpress.XtraLayout.LayoutControlGroup()
        lciFrame3VirIntEncoursDetailBenefCodeBenef = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3VirIntEncoursDetailBenefNomBenef = New DevExpress.XtraLayout.LayoutControlItem()
        esiFrame3VirIntEncoursDetailBenef1 = New DevExpress.XtraLayout.EmptySpaceItem()
        lciFrame3VirIntEncoursDetailBenefAdresseBenef1 = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3VirIntEncoursDetailBenefAdresseBenef2 = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3VirIntEncoursDetailBenefAdresseBenef3 = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3VirIntEncoursDetailBenefTelephone = New DevExpress.XtraLayout.LayoutControlItem()
        esiFrame3VirIntEncoursDetailBenef3 = New DevExpress.XtraLayout.EmptySpaceItem()
        lciFrame3VirIntEncoursDetailBenefIdentifiantNational = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3VirIntEncoursDetailBenefCodePaysBDF = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3VirIntEncoursDetailBenefEmail = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3VirIntEncoursDetailBenefCompteBancaire = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3VirIntEncoursDetailBenefIbanBban = New DevExpress.XtraLayout.LayoutControlItem()
        esiFrame3VirIntEncoursDetailBenef6 = New DevExpress.XtraLayout.EmptySpaceItem()
        ' Initialization phase: each component implementing ISupportInitialize is told by
        ' BeginInit to defer validation and recalculation until EndInit, and each container stops
        ' arranging its children through SuspendLayout. This lets the many interdependent settings
        ' below (sizes, minimum and maximum constraints, parents, group membership) be applied in
        ' any order without intermediate layout passes against half-configured neighbours. Every
        ' BeginInit here has exactly one EndInit in the closing block, in the same sequence;
        ' adding or removing a component means editing both lists, or that component stays in
        ' initialization mode.
        CType(xtcFrame3VirIntEncours, System.ComponentModel.ISupportInitialize).BeginInit()
        xtcFrame3VirIntEncours.SuspendLayout()
        xtpFrame3VirIntEncoursDetailVirement.SuspendLayout()
        CType(lcFrame3VirIntEncoursDetailVirement, System.ComponentModel.ISupportInitialize).BeginInit()
        lcFrame3VirIntEncoursDetailVirement.SuspendLayout()
        ' For the memo the ISupportInitialize target is its Properties object rather than the
        ' editor itself, and the closing block ends initialization on that same object.
        CType(meFrame3VirIntEncoursDetailVirementMotif.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3VirIntEncoursDetailVirement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3VirIntEncoursDetailVirement4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3VirIntEncoursDetailVirementDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3VirIntEncoursDetailVirement3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntEncoursDetailVirementCodePays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3VirIntEncoursDetailVirement2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntEncoursDetailVirementEquivalent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntEncoursDetailVirementMontant, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntEncoursDetailVirementMotif, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntEncoursDetailVirementExecutionPrev, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntEncoursDetailVirementGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntEncoursDetailVirementReference, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3VirIntEncoursDetailVirement5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntEncoursDetailVirementCodeEco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntEncoursDetailVirementFrais, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntEncoursDetailVirementModeReglement, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The beneficiary page, its layout control and every group, item and the splitter of that
        ' page receive the same treatment as the transfer page, so nothing on either page is laid
        ' out before both are fully configured.
        xtpFrame3VirIntEncoursDetailBenef.SuspendLayout()
        CType(lcFrame3VirIntEncoursDetailBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        lcFrame3VirIntEncoursDetailBenef.SuspendLayout()
        CType(lcgFrame3VirIntEncoursDetailBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3VirIntEncoursDetailBenef4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(siFrame3VirIntEncours1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3VirIntEncoursDetailBenef5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3VirIntEncoursDetailBenefDetailBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntEncoursDetailBenefNomBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntEncoursDetailBenefAdresseBanque1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntEncoursDetailBenefAdresseBanque2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntEncoursDetailBenefAdresseBanque3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntEncoursDetailBenefBIC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntEncoursDetailBenefCodePays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3VirIntEncoursDetailBenefDetailBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntEncoursDetailBenefCodeBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntEncoursDetailBenefNomBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3VirIntEncoursDetailBenef1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntEncoursDetailBenefAdresseBenef1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntEncoursDetailBenefAdresseBenef2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntEncoursDetailBenefAdresseBenef3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntEncoursDetailBenefTelephone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3VirIntEncoursDetailBenef3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntEncoursDetailBenefIdentifiantNational, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntEncoursDetailBenefCodePaysBDF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntEncoursDetailBenefEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntEncoursDetailBenefCompteBancaire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntEncoursDetailBenefIbanBban, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3VirIntEncoursDetailBenef6, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The host panel on the main form is suspended last and resumed last, so the single layout
        ' pass on the host runs only after the whole tree is complete and attached to it.
        General.gfrmMainForm.kpFrame3_87.SuspendLayout()

        'Instanciation du contrôle de navigation
        With xtcFrame3VirIntEncours
            ' Docking to Fill makes the tab control occupy the host panel's whole client area; the
            ' Location and Size set here are only starting values that the dock replaces once the
            ' control is added. With the 1030 by 372 starting size and pages of 1022 by 343, the 8
            ' by 29 pixels of difference are taken by the tab control's borders and its header
            ' strip, which HeaderLocation places at the bottom.
            .Dock = DockStyle.Fill
            .HeaderLocation = DevExpress.XtraTab.TabHeaderLocation.Bottom
            .Location = New Point(0, 0)
            .Name = "xtcFrame3VirIntEncours"
            ' The transfer page is the one shown when the control first appears; the pages are
            ' added in the order transfer then beneficiary, which is the order of their headers.
            .SelectedTabPage = xtpFrame3VirIntEncoursDetailVirement
            .Size = New System.Drawing.Size(1030, 372)
            .TabIndex = 5
            .TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {xtpFrame3VirIntEncoursDetailVirement, xtpFrame3VirIntEncoursDetailBenef})
        End With

        'Instaciation de l'onglet "Virement"
        With xtpFrame3VirIntEncoursDetailVirement
            ' Each page holds a single child, its layout control, docked to fill the page; the
            ' page's Text is the caption shown on its header.
            .Controls.Add(lcFrame3VirIntEncoursDetailVirement)
            .Name = "xtpFrame3VirIntEncoursDetailVirement"
            .Size = New System.Drawing.Size(1022, 343)
            .Text = "Détail du virement international"
        End With

        'Instanciation du layout control de type détail des opérations
        With lcFrame3VirIntEncoursDetailVirement
            ' Disabling the customization menu stops users from opening the layout control's
            ' right-click customization and moving or hiding items at runtime, so the positions
            ' set below remain as built. The ten value displays become child controls here, but
            ' where each appears is decided by the layout item that points at it through its
            ' Control property.
            .AllowCustomizationMenu = False
            .Controls.Add(lblFrame3VirIntEncoursDetailVirementModeReglement)
            .Controls.Add(lblFrame3VirIntEncoursDetailVirementFrais)
            .Controls.Add(lblFrame3VirIntEncoursDetailVirementCodeEco)
            .Controls.Add(lblFrame3VirIntEncoursDetailVirementGroupe)
            .Controls.Add(lblFrame3VirIntEncoursDetailVirementExecutionPrev)
            .Controls.Add(meFrame3VirIntEncoursDetailVirementMotif)
            .Controls.Add(lblFrame3VirIntEncoursDetailVirementCodePays)
            .Controls.Add(lblFrame3VirIntEncoursDetailVirementReference)
            .Controls.Add(lblFrame3VirIntEncoursDetailVirementEquivalent)
            .Controls.Add(lblFrame3VirIntEncoursDetailVirementMontant)
            .Dock = DockStyle.Fill
            .Location = New Point(0, 0)
            .Name = "lcFrame3VirIntEncoursDetailVirement"
            ' Root is the top of this page's group tree; positions are computed from the groups
            ' and items reachable from it, not from the order of the Controls collection above.
            .Root = lcgFrame3VirIntEncoursDetailVirement
            .Size = New System.Drawing.Size(1022, 343)
            .TabIndex = 0
            .Text = "LayoutControl2"
        End With

        '
        'lblFrame3VirIntEncoursDetailVirementModeReglement
        '
        lblFrame3VirIntEncoursDetailVirementModeReglement.Location = New System.Drawing.Point(158, 244)
        ' Every value label's position and size follow from its layout item, with one rule on this
        ' page. Left edge = enclosing group left + 18 + caption width: 0 + 18 + 140 = 158. Width =
        ' item width − caption width − 8: 998 − 140 − 8 = 850. Top = item top + 32: the
        ' settlement-mode item sits at 212, giving 244. Height = item height − 4: 24 − 4 = 20.
        ' Moving an item or changing a caption width moves its label by the same rule.
        lblFrame3VirIntEncoursDetailVirementModeReglement.Name = "lblFrame3VirIntEncoursDetailVirementModeReglement"
        lblFrame3VirIntEncoursDetailVirementModeReglement.Size = New System.Drawing.Size(850, 20)
        ' StyleController makes the label take its appearance from the layout control, so labels
        ' on one page look alike without each setting its own style.
        lblFrame3VirIntEncoursDetailVirementModeReglement.StyleController = lcFrame3VirIntEncoursDetailVirement
        lblFrame3VirIntEncoursDetailVirementModeReglement.TabIndex = 17
        '
        'lblFrame3VirIntEncoursDetailVirementFrais
        '
        lblFrame3VirIntEncoursDetailVirementFrais.Location = New System.Drawing.Point(158, 220)
        ' Fees row: the item sits at 188, so the label top is 188 + 32 = 220, with the same 158
        ' left edge and 850 width as every other row on this page.
        lblFrame3VirIntEncoursDetailVirementFrais.Name = "lblFrame3VirIntEncoursDetailVirementFrais"
        lblFrame3VirIntEncoursDetailVirementFrais.Size = New System.Drawing.Size(850, 20)
        lblFrame3VirIntEncoursDetailVirementFrais.StyleController = lcFrame3VirIntEncoursDetailVirement
        lblFrame3VirIntEncoursDetailVirementFrais.TabIndex = 16
        '
        'lblFrame3VirIntEncoursDetailVirementCodeEco
        '
        lblFrame3VirIntEncoursDetailVirementCodeEco.Location = New System.Drawing.Point(158, 196)
        ' Economic code row: item at 164, label at 164 + 32 = 196; it directly follows the country
        ' code row with no gap.
        lblFrame3VirIntEncoursDetailVirementCodeEco.Name = "lblFrame3VirIntEncoursDetailVirementCodeEco"
        lblFrame3VirIntEncoursDetailVirementCodeEco.Size = New System.Drawing.Size(850, 20)
        lblFrame3VirIntEncoursDetailVirementCodeEco.StyleController = lcFrame3VirIntEncoursDetailVirement
        lblFrame3VirIntEncoursDetailVirementCodeEco.TabIndex = 15
        '
        'lblFrame3VirIntEncoursDetailVirementGroupe
        '
        lblFrame3VirIntEncoursDetailVirementGroupe.Location = New System.Drawing.Point(158, 138)
        ' Group row: it comes after the 10-pixel gap that starts at 96, so its item is at 106 and
        ' its label at 138, rather than the 128 a gapless 24-pixel step after the reference row
        ' would give.
        lblFrame3VirIntEncoursDetailVirementGroupe.Name = "lblFrame3VirIntEncoursDetailVirementGroupe"
        lblFrame3VirIntEncoursDetailVirementGroupe.Size = New System.Drawing.Size(850, 20)
        lblFrame3VirIntEncoursDetailVirementGroupe.StyleController = lcFrame3VirIntEncoursDetailVirement
        lblFrame3VirIntEncoursDetailVirementGroupe.TabIndex = 14
        '
        'lblFrame3VirIntEncoursDetailVirementExecutionPrev
        '
        lblFrame3VirIntEncoursDetailVirementExecutionPrev.Location = New System.Drawing.Point(158, 80)
        ' Planned execution row: item at 48, the third 24-pixel row after amount and equivalent,
        ' so the label sits at 80.
        lblFrame3VirIntEncoursDetailVirementExecutionPrev.Name = "lblFrame3VirIntEncoursDetailVirementExecutionPrev"
        lblFrame3VirIntEncoursDetailVirementExecutionPrev.Size = New System.Drawing.Size(850, 20)
        lblFrame3VirIntEncoursDetailVirementExecutionPrev.StyleController = lcFrame3VirIntEncoursDetailVirement
        lblFrame3VirIntEncoursDetailVirementExecutionPrev.TabIndex = 13
        '
        'meFrame3VirIntEncoursDetailVirementMotif
        '
        meFrame3VirIntEncoursDetailVirementMotif.Location = New System.Drawing.Point(158, 278)
        ' The reason memo is the only editor on this page. Its 43-pixel height is its item's fixed
        ' 47 minus 4, and its top of 278 is the item's 246 plus the usual 32.
        meFrame3VirIntEncoursDetailVirementMotif.Name = "meFrame3VirIntEncoursDetailVirementMotif"
        ' The back colour is always assigned but is drawn only when UseBackColor is True. That
        ' switch follows the global TurboDLL.General.gblnAfficherLogoTurbo flag, so when the flag
        ' is False the memo keeps the skin's default background despite this assignment.
        meFrame3VirIntEncoursDetailVirementMotif.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        meFrame3VirIntEncoursDetailVirementMotif.Properties.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        ' Read-only, no border and no scroll bars make the memo read like a multi-line label: the
        ' reason can be read but not edited, and text beyond the 43-pixel area has no scroll bar
        ' to bring it into view.
        meFrame3VirIntEncoursDetailVirementMotif.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        meFrame3VirIntEncoursDetailVirementMotif.Properties.ReadOnly = True
        meFrame3VirIntEncoursDetailVirementMotif.Properties.ScrollBars = System.Windows.Forms.ScrollBars.None
        meFrame3VirIntEncoursDetailVirementMotif.Size = New System.Drawing.Size(850, 43)
        meFrame3VirIntEncoursDetailVirementMotif.StyleController = lcFrame3VirIntEncoursDetailVirement
        meFrame3VirIntEncoursDetailVirementMotif.TabIndex = 12
        '
        'lblFrame3VirIntEncoursDetailVirementCodePays
        '
        lblFrame3VirIntEncoursDetailVirementCodePays.Location = New System.Drawing.Point(158, 172)
        ' Country code row: item at 140, immediately after the second 10-pixel gap (130 to 140),
        ' label at 172.
        lblFrame3VirIntEncoursDetailVirementCodePays.Name = "lblFrame3VirIntEncoursDetailVirementCodePays"
        lblFrame3VirIntEncoursDetailVirementCodePays.Size = New System.Drawing.Size(850, 20)
        lblFrame3VirIntEncoursDetailVirementCodePays.StyleController = lcFrame3VirIntEncoursDetailVirement
        lblFrame3VirIntEncoursDetailVirementCodePays.TabIndex = 8
        '
        'lblFrame3VirIntEncoursDetailVirementReference
        '
        lblFrame3VirIntEncoursDetailVirementReference.Location = New System.Drawing.Point(158, 104)
        ' Reference row: item at 72, the last row of the first block before the first gap, label
        ' at 104.
        lblFrame3VirIntEncoursDetailVirementReference.Name = "lblFrame3VirIntEncoursDetailVirementReference"
        lblFrame3VirIntEncoursDetailVirementReference.Size = New System.Drawing.Size(850, 20)
        lblFrame3VirIntEncoursDetailVirementReference.StyleController = lcFrame3VirIntEncoursDetailVirement
        lblFrame3VirIntEncoursDetailVirementReference.TabIndex = 7
        '
        'lblFrame3VirIntEncoursDetailVirementEquivalent
        '
        lblFrame3VirIntEncoursDetailVirementEquivalent.Location = New System.Drawing.Point(158, 56)
        ' Equivalent row: item at 24, directly under the amount, label at 56.
        lblFrame3VirIntEncoursDetailVirementEquivalent.Name = "lblFrame3VirIntEncoursDetailVirementEquivalent"
        lblFrame3VirIntEncoursDetailVirementEquivalent.Size = New System.Drawing.Size(850, 20)
        lblFrame3VirIntEncoursDetailVirementEquivalent.StyleController = lcFrame3VirIntEncoursDetailVirement
        lblFrame3VirIntEncoursDetailVirementEquivalent.TabIndex = 5
        '
        'lblFrame3VirIntEncoursDetailVirementMontant
        '
        lblFrame3VirIntEncoursDetailVirementMontant.Location = New System.Drawing.Point(158, 32)
        ' Amount row, the first in the group: item at 0, label at 32. The 32-pixel offset, used by
        ' every label on both pages, is the space above the first row inside a captioned group.
        lblFrame3VirIntEncoursDetailVirementMontant.Name = "lblFrame3VirIntEncoursDetailVirementMontant"
        lblFrame3VirIntEncoursDetailVirementMontant.Size = New System.Drawing.Size(850, 20)
        lblFrame3VirIntEncoursDetailVirementMontant.StyleController = lcFrame3VirIntEncoursDetailVirement
        lblFrame3VirIntEncoursDetailVirementMontant.TabIndex = 4
        '
        'lcgFrame3VirIntEncoursDetailVirement
        '
        lcgFrame3VirIntEncoursDetailVirement.CustomizationFormText = "Root"
        ' The root group draws no border and no caption and has zero spacing, so its two children
        ' reach the page edges: the captioned detail group at the top, 1022 by 327, and an
        ' empty-space item at 327 that is 16 high. 327 + 16 = 343, the page height.
        lcgFrame3VirIntEncoursDetailVirement.GroupBordersVisible = False
        ' An item's place comes from its Location, not from its position in this array.
        lcgFrame3VirIntEncoursDetailVirement.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiFrame3VirIntEncoursDetailVirement4, lcgFrame3VirIntEncoursDetailVirementDetail})
        lcgFrame3VirIntEncoursDetailVirement.Location = New System.Drawing.Point(0, 0)
        lcgFrame3VirIntEncoursDetailVirement.Name = "Root"
        lcgFrame3VirIntEncoursDetailVirement.Size = New System.Drawing.Size(1022, 343)
        lcgFrame3VirIntEncoursDetailVirement.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3VirIntEncoursDetailVirement.Text = "Root"
        lcgFrame3VirIntEncoursDetailVirement.TextVisible = False
        '
        'esiFrame3VirIntEncoursDetailVirement4
        '
        esiFrame3VirIntEncoursDetailVirement4.CustomizationFormText = "EmptySpaceItem1"
        ' Bottom filler: with a 1 by 1 minimum and no maximum it is the root item whose height is
        ' not pinned by fixed-height rows, so it is where height beyond the detail group can go.
        ' At the starting size it holds the 16 pixels left under the group, 343 − 327.
        esiFrame3VirIntEncoursDetailVirement4.Location = New System.Drawing.Point(0, 327)
        esiFrame3VirIntEncoursDetailVirement4.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3VirIntEncoursDetailVirement4.Name = "esiFrame3VirIntEncoursDetailVirement4"
        esiFrame3VirIntEncoursDetailVirement4.Size = New System.Drawing.Size(1022, 16)
        ' Custom constraints make the item use the MinSize and MaxSize values assigned to it;
        ' every constrained item on both pages sets this for that reason.
        esiFrame3VirIntEncoursDetailVirement4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3VirIntEncoursDetailVirement4.Text = "esiFrame3VirIntEncoursDetailVirement4"
        esiFrame3VirIntEncoursDetailVirement4.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgFrame3VirIntEncoursDetailVirementDetail
        '
        lcgFrame3VirIntEncoursDetailVirementDetail.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' The captioned group holding all rows. Its padding of 9 left and right and 1 top and
        ' bottom insets the rows. Rows are 998 wide in a 1022-wide group, 24 narrower; they end at
        ' 293 (reason row 246 + 47) in a 327-high group, leaving 34 for caption, borders and
        ' padding. The same 24 and 34 recur in both groups of the beneficiary page.
        lcgFrame3VirIntEncoursDetailVirementDetail.CustomizationFormText = "Détail du virement sélectionné"
        ' Rows from top, by Location: amount 0, equivalent 24, planned execution 48, reference 72,
        ' gap 96 (10 high), group 106, gap 130 (10), country code 140, economic code 164, fees
        ' 188, settlement mode 212, gap 236 (10), reason 246 (47 high). Each row starts where the
        ' previous one ends, so inserting a row means shifting the Location of every row below it,
        ' together with its label.
        lcgFrame3VirIntEncoursDetailVirementDetail.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiFrame3VirIntEncoursDetailVirement3, lciFrame3VirIntEncoursDetailVirementCodePays, esiFrame3VirIntEncoursDetailVirement2, lciFrame3VirIntEncoursDetailVirementEquivalent, lciFrame3VirIntEncoursDetailVirementMontant, lciFrame3VirIntEncoursDetailVirementMotif, lciFrame3VirIntEncoursDetailVirementExecutionPrev, lciFrame3VirIntEncoursDetailVirementGroupe, lciFrame3VirIntEncoursDetailVirementReference, esiFrame3VirIntEncoursDetailVirement5, lciFrame3VirIntEncoursDetailVirementCodeEco, lciFrame3VirIntEncoursDetailVirementFrais, lciFrame3VirIntEncoursDetailVirementModeReglement})
        lcgFrame3VirIntEncoursDetailVirementDetail.Location = New System.Drawing.Point(0, 0)
        lcgFrame3VirIntEncoursDetailVirementDetail.Name = "lcgFrame3VirIntEncoursDetailVirementDetail"
        lcgFrame3VirIntEncoursDetailVirementDetail.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcgFrame3VirIntEncoursDetailVirementDetail.Size = New System.Drawing.Size(1022, 327)
        lcgFrame3VirIntEncoursDetailVirementDetail.Text = "Détail du virement international sélectionné"
        '
        'esiFrame3VirIntEncoursDetailVirement3
        '
        esiFrame3VirIntEncoursDetailVirement3.CustomizationFormText = "EmptySpaceItem9"
        ' Fixed 10-pixel gap between settlement mode, which ends at 236, and the reason memo,
        ' which starts at 246; equal minimum and maximum heights pin it at 10.
        esiFrame3VirIntEncoursDetailVirement3.Location = New System.Drawing.Point(0, 236)
        ' In these constraints a 0 in MaxSize means no limit on that dimension, so (0, 10) caps
        ' only the height and the gap can still widen with the page.
        esiFrame3VirIntEncoursDetailVirement3.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3VirIntEncoursDetailVirement3.MinSize = New System.Drawing.Size(1, 10)
        esiFrame3VirIntEncoursDetailVirement3.Name = "esiFrame3VirIntEncoursDetailVirement3"
        esiFrame3VirIntEncoursDetailVirement3.Size = New System.Drawing.Size(998, 10)
        esiFrame3VirIntEncoursDetailVirement3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3VirIntEncoursDetailVirement3.Text = "esiFrame3VirIntEncoursDetailVirement3"
        esiFrame3VirIntEncoursDetailVirement3.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame3VirIntEncoursDetailVirementCodePays
        '
        lciFrame3VirIntEncoursDetailVirementCodePays.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' UseFont must be True for the bold caption font assigned just above to take effect; every
        ' row with a visible caption sets both, while the blank-caption rows set neither.
        lciFrame3VirIntEncoursDetailVirementCodePays.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirIntEncoursDetailVirementCodePays.Control = lblFrame3VirIntEncoursDetailVirementCodePays
        lciFrame3VirIntEncoursDetailVirementCodePays.CustomizationFormText = "LayoutControlItem21"
        lciFrame3VirIntEncoursDetailVirementCodePays.Location = New System.Drawing.Point(0, 140)
        lciFrame3VirIntEncoursDetailVirementCodePays.MaxSize = New System.Drawing.Size(0, 24)
        ' The 340 minimum width leaves room for the 140-pixel caption plus part of the value.
        ' Since all rows share one column, the column cannot get narrower than the largest minimum
        ' among them, which is this 340.
        lciFrame3VirIntEncoursDetailVirementCodePays.MinSize = New System.Drawing.Size(340, 24)
        lciFrame3VirIntEncoursDetailVirementCodePays.Name = "lciFrame3VirIntEncoursDetailVirementCodePays"
        lciFrame3VirIntEncoursDetailVirementCodePays.Size = New System.Drawing.Size(998, 24)
        lciFrame3VirIntEncoursDetailVirementCodePays.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntEncoursDetailVirementCodePays.Text = "Code pays BDF :"
        ' TextSize fixes the caption column at 140 pixels for every row on this page, which is
        ' what lines all value labels up at the same 158 left edge.
        lciFrame3VirIntEncoursDetailVirementCodePays.TextSize = New System.Drawing.Size(140, 13)
        '
        'esiFrame3VirIntEncoursDetailVirement2
        '
        esiFrame3VirIntEncoursDetailVirement2.CustomizationFormText = "EmptySpaceItem8"
        ' 10-pixel gap between the group row (106 to 130) and the country code row that starts at
        ' 140.
        esiFrame3VirIntEncoursDetailVirement2.Location = New System.Drawing.Point(0, 130)
        esiFrame3VirIntEncoursDetailVirement2.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3VirIntEncoursDetailVirement2.MinSize = New System.Drawing.Size(1, 10)
        esiFrame3VirIntEncoursDetailVirement2.Name = "esiFrame3VirIntEncoursDetailVirement2"
        esiFrame3VirIntEncoursDetailVirement2.Size = New System.Drawing.Size(998, 10)
        esiFrame3VirIntEncoursDetailVirement2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3VirIntEncoursDetailVirement2.Text = "esiFrame3VirIntEncoursDetailVirement2"
        esiFrame3VirIntEncoursDetailVirement2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame3VirIntEncoursDetailVirementEquivalent
        '
        lciFrame3VirIntEncoursDetailVirementEquivalent.Control = lblFrame3VirIntEncoursDetailVirementEquivalent
        lciFrame3VirIntEncoursDetailVirementEquivalent.CustomizationFormText = "LayoutControlItem18"
        lciFrame3VirIntEncoursDetailVirementEquivalent.Location = New System.Drawing.Point(0, 24)
        lciFrame3VirIntEncoursDetailVirementEquivalent.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirIntEncoursDetailVirementEquivalent.MinSize = New System.Drawing.Size(340, 24)
        lciFrame3VirIntEncoursDetailVirementEquivalent.Name = "lciFrame3VirIntEncoursDetailVirementEquivalent"
        lciFrame3VirIntEncoursDetailVirementEquivalent.Size = New System.Drawing.Size(998, 24)
        lciFrame3VirIntEncoursDetailVirementEquivalent.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' A single-space caption still reserves the 140-pixel caption column through TextSize, so
        ' the equivalent value starts at the same 158 left edge as the amount directly above it.
        ' No bold font is set because nothing visible is drawn there.
        lciFrame3VirIntEncoursDetailVirementEquivalent.Text = " "
        lciFrame3VirIntEncoursDetailVirementEquivalent.TextSize = New System.Drawing.Size(140, 13)
        '
        'lciFrame3VirIntEncoursDetailVirementMontant
        '
        lciFrame3VirIntEncoursDetailVirementMontant.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirIntEncoursDetailVirementMontant.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirIntEncoursDetailVirementMontant.Control = lblFrame3VirIntEncoursDetailVirementMontant
        lciFrame3VirIntEncoursDetailVirementMontant.CustomizationFormText = "LayoutControlItem17"
        ' The amount row occupies the very top of the group's content area; every other row's
        ' Location is counted from here.
        lciFrame3VirIntEncoursDetailVirementMontant.Location = New System.Drawing.Point(0, 0)
        lciFrame3VirIntEncoursDetailVirementMontant.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirIntEncoursDetailVirementMontant.MinSize = New System.Drawing.Size(340, 24)
        lciFrame3VirIntEncoursDetailVirementMontant.Name = "lciFrame3VirIntEncoursDetailVirementMontant"
        lciFrame3VirIntEncoursDetailVirementMontant.Size = New System.Drawing.Size(998, 24)
        lciFrame3VirIntEncoursDetailVirementMontant.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntEncoursDetailVirementMontant.Text = "Montant :"
        lciFrame3VirIntEncoursDetailVirementMontant.TextSize = New System.Drawing.Size(140, 13)
        '
        'lciFrame3VirIntEncoursDetailVirementMotif
        '
        lciFrame3VirIntEncoursDetailVirementMotif.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirIntEncoursDetailVirementMotif.AppearanceItemCaption.Options.UseFont = True
        ' UseTextOptions enables the vertical alignment set next; with it the caption sits at the
        ' top of the 47-pixel row, level with the memo's first line, instead of being centred
        ' against the taller block.
        lciFrame3VirIntEncoursDetailVirementMotif.AppearanceItemCaption.Options.UseTextOptions = True
        lciFrame3VirIntEncoursDetailVirementMotif.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        lciFrame3VirIntEncoursDetailVirementMotif.Control = meFrame3VirIntEncoursDetailVirementMotif
        lciFrame3VirIntEncoursDetailVirementMotif.CustomizationFormText = "Motif :"
        lciFrame3VirIntEncoursDetailVirementMotif.Location = New System.Drawing.Point(0, 246)
        ' This is the only row on the page pinned at 47 instead of 24, so the memo keeps a
        ' 43-pixel text area however long the reason is.
        lciFrame3VirIntEncoursDetailVirementMotif.MaxSize = New System.Drawing.Size(0, 47)
        lciFrame3VirIntEncoursDetailVirementMotif.MinSize = New System.Drawing.Size(340, 47)
        lciFrame3VirIntEncoursDetailVirementMotif.Name = "lciFrame3VirIntEncoursDetailVirementMotif"
        lciFrame3VirIntEncoursDetailVirementMotif.Size = New System.Drawing.Size(998, 47)
        lciFrame3VirIntEncoursDetailVirementMotif.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntEncoursDetailVirementMotif.Text = "Motif :"
        lciFrame3VirIntEncoursDetailVirementMotif.TextSize = New System.Drawing.Size(140, 13)
        '
        'lciFrame3VirIntEncoursDetailVirementExecutionPrev
        '
        lciFrame3VirIntEncoursDetailVirementExecutionPrev.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirIntEncoursDetailVirementExecutionPrev.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirIntEncoursDetailVirementExecutionPrev.Control = lblFrame3VirIntEncoursDetailVirementExecutionPrev
        lciFrame3VirIntEncoursDetailVirementExecutionPrev.CustomizationFormText = "Compte banque :"
        lciFrame3VirIntEncoursDetailVirementExecutionPrev.Location = New System.Drawing.Point(0, 48)
        lciFrame3VirIntEncoursDetailVirementExecutionPrev.MaxSize = New System.Drawing.Size(0, 24)
        ' Planned execution, group, economic code, fees and settlement-mode rows use a 148 minimum
        ' width, exactly the 140 caption plus 8 with no room for the value, while the other rows
        ' keep 340; in a shared column the larger figure is the one that limits shrinking.
        lciFrame3VirIntEncoursDetailVirementExecutionPrev.MinSize = New System.Drawing.Size(148, 24)
        lciFrame3VirIntEncoursDetailVirementExecutionPrev.Name = "lciFrame3VirIntEncoursDetailVirementExecutionPrev"
        lciFrame3VirIntEncoursDetailVirementExecutionPrev.Size = New System.Drawing.Size(998, 24)
        lciFrame3VirIntEncoursDetailVirementExecutionPrev.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntEncoursDetailVirementExecutionPrev.Text = "Exécution prévsionnelle :"
        lciFrame3VirIntEncoursDetailVirementExecutionPrev.TextSize = New System.Drawing.Size(140, 13)
        '
        'lciFrame3VirIntEncoursDetailVirementGroupe
        '
        lciFrame3VirIntEncoursDetailVirementGroupe.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirIntEncoursDetailVirementGroupe.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirIntEncoursDetailVirementGroupe.Control = lblFrame3VirIntEncoursDetailVirementGroupe
        lciFrame3VirIntEncoursDetailVirementGroupe.CustomizationFormText = "IBAN :"
        ' Group row at 106; its height is pinned at 24 like the other single-line rows, so the
        ' gaps above and below it stay exactly 10 pixels.
        lciFrame3VirIntEncoursDetailVirementGroupe.Location = New System.Drawing.Point(0, 106)
        lciFrame3VirIntEncoursDetailVirementGroupe.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirIntEncoursDetailVirementGroupe.MinSize = New System.Drawing.Size(148, 24)
        lciFrame3VirIntEncoursDetailVirementGroupe.Name = "lciFrame3VirIntEncoursDetailVirementGroupe"
        lciFrame3VirIntEncoursDetailVirementGroupe.Size = New System.Drawing.Size(998, 24)
        lciFrame3VirIntEncoursDetailVirementGroupe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntEncoursDetailVirementGroupe.Text = "Groupe :"
        lciFrame3VirIntEncoursDetailVirementGroupe.TextSize = New System.Drawing.Size(140, 13)
        '
        'lciFrame3VirIntEncoursDetailVirementReference
        '
        lciFrame3VirIntEncoursDetailVirementReference.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirIntEncoursDetailVirementReference.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirIntEncoursDetailVirementReference.Control = lblFrame3VirIntEncoursDetailVirementReference
        lciFrame3VirIntEncoursDetailVirementReference.CustomizationFormText = "LayoutControlItem20"
        ' Reference row at 72; it closes the first block of four 24-pixel rows, 4 × 24 = 96, which
        ' is where the first gap begins.
        lciFrame3VirIntEncoursDetailVirementReference.Location = New System.Drawing.Point(0, 72)
        lciFrame3VirIntEncoursDetailVirementReference.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirIntEncoursDetailVirementReference.MinSize = New System.Drawing.Size(340, 24)
        lciFrame3VirIntEncoursDetailVirementReference.Name = "lciFrame3VirIntEncoursDetailVirementReference"
        lciFrame3VirIntEncoursDetailVirementReference.Size = New System.Drawing.Size(998, 24)
        lciFrame3VirIntEncoursDetailVirementReference.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntEncoursDetailVirementReference.Text = "Référence :"
        lciFrame3VirIntEncoursDetailVirementReference.TextSize = New System.Drawing.Size(140, 13)
        '
        'esiFrame3VirIntEncoursDetailVirement5
        '
        esiFrame3VirIntEncoursDetailVirement5.CustomizationFormText = "EmptySpaceItem1"
        ' Gap at 96 separating the first block, amount to reference, from the group row. Its
        ' minimum width of 10 is still below the rows' minimums, so it does not change how narrow
        ' the column can get.
        esiFrame3VirIntEncoursDetailVirement5.Location = New System.Drawing.Point(0, 96)
        esiFrame3VirIntEncoursDetailVirement5.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3VirIntEncoursDetailVirement5.MinSize = New System.Drawing.Size(10, 10)
        esiFrame3VirIntEncoursDetailVirement5.Name = "esiFrame3VirIntEncoursDetailVirement5"
        esiFrame3VirIntEncoursDetailVirement5.Size = New System.Drawing.Size(998, 10)
        esiFrame3VirIntEncoursDetailVirement5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3VirIntEncoursDetailVirement5.Text = "esiFrame3VirIntEncoursDetailVirement5"
        esiFrame3VirIntEncoursDetailVirement5.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame3VirIntEncoursDetailVirementCodeEco
        '
        lciFrame3VirIntEncoursDetailVirementCodeEco.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirIntEncoursDetailVirementCodeEco.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirIntEncoursDetailVirementCodeEco.Control = lblFrame3VirIntEncoursDetailVirementCodeEco
        lciFrame3VirIntEncoursDetailVirementCodeEco.CustomizationFormText = "Code économique :"
        ' Economic code row at 164: country code at 140 plus 24.
        lciFrame3VirIntEncoursDetailVirementCodeEco.Location = New System.Drawing.Point(0, 164)
        lciFrame3VirIntEncoursDetailVirementCodeEco.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirIntEncoursDetailVirementCodeEco.MinSize = New System.Drawing.Size(148, 24)
        lciFrame3VirIntEncoursDetailVirementCodeEco.Name = "lciFrame3VirIntEncoursDetailVirementCodeEco"
        lciFrame3VirIntEncoursDetailVirementCodeEco.Size = New System.Drawing.Size(998, 24)
        lciFrame3VirIntEncoursDetailVirementCodeEco.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntEncoursDetailVirementCodeEco.Text = "Code économique :"
        lciFrame3VirIntEncoursDetailVirementCodeEco.TextSize = New System.Drawing.Size(140, 13)
        '
        'lciFrame3VirIntEncoursDetailVirementFrais
        '
        lciFrame3VirIntEncoursDetailVirementFrais.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirIntEncoursDetailVirementFrais.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirIntEncoursDetailVirementFrais.Control = lblFrame3VirIntEncoursDetailVirementFrais
        lciFrame3VirIntEncoursDetailVirementFrais.CustomizationFormText = "Frais :"
        ' Fees row at 188: economic code at 164 plus 24.
        lciFrame3VirIntEncoursDetailVirementFrais.Location = New System.Drawing.Point(0, 188)
        lciFrame3VirIntEncoursDetailVirementFrais.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirIntEncoursDetailVirementFrais.MinSize = New System.Drawing.Size(148, 24)
        lciFrame3VirIntEncoursDetailVirementFrais.Name = "lciFrame3VirIntEncoursDetailVirementFrais"
        lciFrame3VirIntEncoursDetailVirementFrais.Size = New System.Drawing.Size(998, 24)
        lciFrame3VirIntEncoursDetailVirementFrais.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntEncoursDetailVirementFrais.Text = "Frais :"
        lciFrame3VirIntEncoursDetailVirementFrais.TextSize = New System.Drawing.Size(140, 13)
        '
        'lciFrame3VirIntEncoursDetailVirementModeReglement
        '
        lciFrame3VirIntEncoursDetailVirementModeReglement.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirIntEncoursDetailVirementModeReglement.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirIntEncoursDetailVirementModeReglement.Control = lblFrame3VirIntEncoursDetailVirementModeReglement
        lciFrame3VirIntEncoursDetailVirementModeReglement.CustomizationFormText = "Mode de règlement :"
        ' Settlement-mode row at 212, the last 24-pixel row before the final gap at 236 and the
        ' reason memo.
        lciFrame3VirIntEncoursDetailVirementModeReglement.Location = New System.Drawing.Point(0, 212)
        lciFrame3VirIntEncoursDetailVirementModeReglement.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirIntEncoursDetailVirementModeReglement.MinSize = New System.Drawing.Size(148, 24)
        lciFrame3VirIntEncoursDetailVirementModeReglement.Name = "lciFrame3VirIntEncoursDetailVirementModeReglement"
        lciFrame3VirIntEncoursDetailVirementModeReglement.Size = New System.Drawing.Size(998, 24)
        lciFrame3VirIntEncoursDetailVirementModeReglement.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntEncoursDetailVirementModeReglement.Text = "Mode de règlement :"
        lciFrame3VirIntEncoursDetailVirementModeReglement.TextSize = New System.Drawing.Size(140, 13)
        '
        'xtpFrame3VirIntEncoursDetailBenef
        '
        xtpFrame3VirIntEncoursDetailBenef.Controls.Add(lcFrame3VirIntEncoursDetailBenef)
        ' Second page, the same 1022 by 343 as the first and likewise filled by a single layout
        ' control.
        xtpFrame3VirIntEncoursDetailBenef.Name = "xtpFrame3VirIntEncoursDetailBenef"
        xtpFrame3VirIntEncoursDetailBenef.Size = New System.Drawing.Size(1022, 343)
        xtpFrame3VirIntEncoursDetailBenef.Text = "Détail du bénéficiaire"
        '
        'lcFrame3VirIntEncoursDetailBenef
        '
        lcFrame3VirIntEncoursDetailBenef.AllowCustomizationMenu = False
        lcFrame3VirIntEncoursDetailBenef.Controls.Add(lblFrame3VirIntEncoursDetailBenefIbanBban)
        lcFrame3VirIntEncoursDetailBenef.Controls.Add(lblFrame3VirIntEncoursDetailBenefCompteBancaire)
        lcFrame3VirIntEncoursDetailBenef.Controls.Add(lblFrame3VirIntEncoursDetailBenefEmail)
        lcFrame3VirIntEncoursDetailBenef.Controls.Add(lblFrame3VirIntEncoursDetailBenefCodePays)
        lcFrame3VirIntEncoursDetailBenef.Controls.Add(lblFrame3VirIntEncoursDetailBenefBIC)
        lcFrame3VirIntEncoursDetailBenef.Controls.Add(lblFrame3VirIntEncoursDetailBenefAdresseBanque3)
        lcFrame3VirIntEncoursDetailBenef.Controls.Add(lblFrame3VirIntEncoursDetailBenefAdresseBanque2)
        lcFrame3VirIntEncoursDetailBenef.Controls.Add(lblFrame3VirIntEncoursDetailBenefAdresseBanque1)
        lcFrame3VirIntEncoursDetailBenef.Controls.Add(lblFrame3VirIntEncoursDetailBenefNomBanque)
        lcFrame3VirIntEncoursDetailBenef.Controls.Add(lblFrame3VirIntEncoursDetailBenefCodePaysBDF)
        lcFrame3VirIntEncoursDetailBenef.Controls.Add(lblFrame3VirIntEncoursDetailBenefIdentenfiantNational)
        lcFrame3VirIntEncoursDetailBenef.Controls.Add(lblFrame3VirIntEncoursDetailBenefTelephone)
        lcFrame3VirIntEncoursDetailBenef.Controls.Add(lblFrame3VirIntEncoursDetailBenefAdresseBenef3)
        lcFrame3VirIntEncoursDetailBenef.Controls.Add(lblFrame3VirIntEncoursDetailBenefAdresseBenef2)
        lcFrame3VirIntEncoursDetailBenef.Controls.Add(lblFrame3VirIntEncoursDetailBenefAdresseBenef1)
        lcFrame3VirIntEncoursDetailBenef.Controls.Add(lblFrame3VirIntEncoursDetailBenefNomBenef)
        lcFrame3VirIntEncoursDetailBenef.Controls.Add(lblFrame3VirIntEncoursDetailBenefCodeBenef)
        lcFrame3VirIntEncoursDetailBenef.Dock = System.Windows.Forms.DockStyle.Fill
        lcFrame3VirIntEncoursDetailBenef.Location = New System.Drawing.Point(0, 0)
        lcFrame3VirIntEncoursDetailBenef.Name = "lcFrame3VirIntEncoursDetailBenef"
        ' This page's group tree starts from its own root group, separate from the transfer page's
        ' tree.
        lcFrame3VirIntEncoursDetailBenef.Root = lcgFrame3VirIntEncoursDetailBenef
        lcFrame3VirIntEncoursDetailBenef.Size = New System.Drawing.Size(1022, 343)
        lcFrame3VirIntEncoursDetailBenef.TabIndex = 1
        lcFrame3VirIntEncoursDetailBenef.Text = "LayoutControl1"
        '
        'lblFrame3VirIntEncoursDetailBenefIbanBban
        '
        lblFrame3VirIntEncoursDetailBenefIbanBban.Location = New System.Drawing.Point(146, 114)
        ' Beneficiary-column labels use a 128-pixel caption: left = 0 + 18 + 128 = 146, width =
        ' 480 − 128 − 8 = 344, top = item top + 32 (the IBAN/BBAN item at 82 gives 114), height =
        ' 24 − 4 = 20.
        lblFrame3VirIntEncoursDetailBenefIbanBban.Name = "lblFrame3VirIntEncoursDetailBenefIbanBban"
        lblFrame3VirIntEncoursDetailBenefIbanBban.Size = New System.Drawing.Size(344, 20)
        lblFrame3VirIntEncoursDetailBenefIbanBban.StyleController = lcFrame3VirIntEncoursDetailBenef
        lblFrame3VirIntEncoursDetailBenefIbanBban.TabIndex = 22
        '
        'lblFrame3VirIntEncoursDetailBenefCompteBancaire
        '
        lblFrame3VirIntEncoursDetailBenefCompteBancaire.Location = New System.Drawing.Point(146, 90)
        ' Bank account row: item at 58, right after the first 10-pixel gap, so the label is at 90.
        lblFrame3VirIntEncoursDetailBenefCompteBancaire.Name = "lblFrame3VirIntEncoursDetailBenefCompteBancaire"
        lblFrame3VirIntEncoursDetailBenefCompteBancaire.Size = New System.Drawing.Size(344, 20)
        lblFrame3VirIntEncoursDetailBenefCompteBancaire.StyleController = lcFrame3VirIntEncoursDetailBenef
        lblFrame3VirIntEncoursDetailBenefCompteBancaire.TabIndex = 21
        '
        'lblFrame3VirIntEncoursDetailBenefEmail
        '
        lblFrame3VirIntEncoursDetailBenefEmail.Location = New System.Drawing.Point(146, 244)
        ' E-mail row: item at 212, so the label sits at 244 with the column's 146 left edge and
        ' 344 width.
        lblFrame3VirIntEncoursDetailBenefEmail.Name = "lblFrame3VirIntEncoursDetailBenefEmail"
        lblFrame3VirIntEncoursDetailBenefEmail.Size = New System.Drawing.Size(344, 20)
        lblFrame3VirIntEncoursDetailBenefEmail.StyleController = lcFrame3VirIntEncoursDetailBenef
        lblFrame3VirIntEncoursDetailBenefEmail.TabIndex = 20
        '
        'lblFrame3VirIntEncoursDetailBenefCodePays
        '
        lblFrame3VirIntEncoursDetailBenefCodePays.Location = New System.Drawing.Point(655, 154)
        ' Bank-column labels: the bank group starts at x 509, so left = 509 + 18 + 128 = 655 and
        ' width = 489 − 128 − 8 = 353. The country code item is 25 high at 122, which gives a
        ' 21-high label at 154.
        lblFrame3VirIntEncoursDetailBenefCodePays.Name = "lblFrame3VirIntEncoursDetailBenefCodePays"
        lblFrame3VirIntEncoursDetailBenefCodePays.Size = New System.Drawing.Size(353, 21)
        lblFrame3VirIntEncoursDetailBenefCodePays.StyleController = lcFrame3VirIntEncoursDetailBenef
        lblFrame3VirIntEncoursDetailBenefCodePays.TabIndex = 19
        '
        'lblFrame3VirIntEncoursDetailBenefBIC
        '
        lblFrame3VirIntEncoursDetailBenefBIC.Location = New System.Drawing.Point(655, 130)
        ' BIC row: item at 98 and 24 high, label at 130 and 20 high.
        lblFrame3VirIntEncoursDetailBenefBIC.Name = "lblFrame3VirIntEncoursDetailBenefBIC"
        lblFrame3VirIntEncoursDetailBenefBIC.Size = New System.Drawing.Size(353, 20)
        lblFrame3VirIntEncoursDetailBenefBIC.StyleController = lcFrame3VirIntEncoursDetailBenef
        lblFrame3VirIntEncoursDetailBenefBIC.TabIndex = 18
        '
        'lblFrame3VirIntEncoursDetailBenefAdresseBanque3
        '
        lblFrame3VirIntEncoursDetailBenefAdresseBanque3.Location = New System.Drawing.Point(655, 105)
        ' Third bank-address line: item at 73 and 25 high, label at 105 and 21 high.
        lblFrame3VirIntEncoursDetailBenefAdresseBanque3.Name = "lblFrame3VirIntEncoursDetailBenefAdresseBanque3"
        lblFrame3VirIntEncoursDetailBenefAdresseBanque3.Size = New System.Drawing.Size(353, 21)
        lblFrame3VirIntEncoursDetailBenefAdresseBanque3.StyleController = lcFrame3VirIntEncoursDetailBenef
        lblFrame3VirIntEncoursDetailBenefAdresseBanque3.TabIndex = 17
        '
        'lblFrame3VirIntEncoursDetailBenefAdresseBanque2
        '
        lblFrame3VirIntEncoursDetailBenefAdresseBanque2.Location = New System.Drawing.Point(655, 81)
        ' Second bank-address line: item at 49 and 24 high, label at 81 and 20 high.
        lblFrame3VirIntEncoursDetailBenefAdresseBanque2.Name = "lblFrame3VirIntEncoursDetailBenefAdresseBanque2"
        lblFrame3VirIntEncoursDetailBenefAdresseBanque2.Size = New System.Drawing.Size(353, 20)
        lblFrame3VirIntEncoursDetailBenefAdresseBanque2.StyleController = lcFrame3VirIntEncoursDetailBenef
        lblFrame3VirIntEncoursDetailBenefAdresseBanque2.TabIndex = 16
        '
        'lblFrame3VirIntEncoursDetailBenefAdresseBanque1
        '
        lblFrame3VirIntEncoursDetailBenefAdresseBanque1.Location = New System.Drawing.Point(655, 56)
        ' First bank-address line: item at 24 and 25 high, label at 56 and 21 high.
        lblFrame3VirIntEncoursDetailBenefAdresseBanque1.Name = "lblFrame3VirIntEncoursDetailBenefAdresseBanque1"
        lblFrame3VirIntEncoursDetailBenefAdresseBanque1.Size = New System.Drawing.Size(353, 21)
        lblFrame3VirIntEncoursDetailBenefAdresseBanque1.StyleController = lcFrame3VirIntEncoursDetailBenef
        lblFrame3VirIntEncoursDetailBenefAdresseBanque1.TabIndex = 15
        '
        'lblFrame3VirIntEncoursDetailBenefNomBanque
        '
        lblFrame3VirIntEncoursDetailBenefNomBanque.Location = New System.Drawing.Point(655, 32)
        ' Bank name row: item at 0, label at 32, the top row of the right column.
        lblFrame3VirIntEncoursDetailBenefNomBanque.Name = "lblFrame3VirIntEncoursDetailBenefNomBanque"
        lblFrame3VirIntEncoursDetailBenefNomBanque.Size = New System.Drawing.Size(353, 20)
        lblFrame3VirIntEncoursDetailBenefNomBanque.StyleController = lcFrame3VirIntEncoursDetailBenef
        lblFrame3VirIntEncoursDetailBenefNomBanque.TabIndex = 14
        '
        'lblFrame3VirIntEncoursDetailBenefCodePaysBDF
        '
        lblFrame3VirIntEncoursDetailBenefCodePaysBDF.Location = New System.Drawing.Point(146, 302)
        ' Country code row of the beneficiary: item at 270, the last row of the left column, label
        ' at 302.
        lblFrame3VirIntEncoursDetailBenefCodePaysBDF.Name = "lblFrame3VirIntEncoursDetailBenefCodePaysBDF"
        lblFrame3VirIntEncoursDetailBenefCodePaysBDF.Size = New System.Drawing.Size(344, 20)
        lblFrame3VirIntEncoursDetailBenefCodePaysBDF.StyleController = lcFrame3VirIntEncoursDetailBenef
        lblFrame3VirIntEncoursDetailBenefCodePaysBDF.TabIndex = 13
        '
        'lblFrame3VirIntEncoursDetailBenefIdentenfiantNational
        '
        lblFrame3VirIntEncoursDetailBenefIdentenfiantNational.Location = New System.Drawing.Point(146, 278)
        ' National identifier row: item at 246, right after the third gap, label at 278.
        lblFrame3VirIntEncoursDetailBenefIdentenfiantNational.Name = "lblFrame3VirIntEncoursDetailBenefIdentenfiantNational"
        lblFrame3VirIntEncoursDetailBenefIdentenfiantNational.Size = New System.Drawing.Size(344, 20)
        lblFrame3VirIntEncoursDetailBenefIdentenfiantNational.StyleController = lcFrame3VirIntEncoursDetailBenef
        lblFrame3VirIntEncoursDetailBenefIdentenfiantNational.TabIndex = 12
        '
        'lblFrame3VirIntEncoursDetailBenefTelephone
        '
        lblFrame3VirIntEncoursDetailBenefTelephone.Location = New System.Drawing.Point(146, 220)
        ' Telephone row: item at 188, label at 220.
        lblFrame3VirIntEncoursDetailBenefTelephone.Name = "lblFrame3VirIntEncoursDetailBenefTelephone"
        lblFrame3VirIntEncoursDetailBenefTelephone.Size = New System.Drawing.Size(344, 20)
        lblFrame3VirIntEncoursDetailBenefTelephone.StyleController = lcFrame3VirIntEncoursDetailBenef
        lblFrame3VirIntEncoursDetailBenefTelephone.TabIndex = 11
        '
        'lblFrame3VirIntEncoursDetailBenefAdresseBenef3
        '
        lblFrame3VirIntEncoursDetailBenefAdresseBenef3.Location = New System.Drawing.Point(146, 196)
        ' Third beneficiary-address line: item at 164, label at 196.
        lblFrame3VirIntEncoursDetailBenefAdresseBenef3.Name = "lblFrame3VirIntEncoursDetailBenefAdresseBenef3"
        lblFrame3VirIntEncoursDetailBenefAdresseBenef3.Size = New System.Drawing.Size(344, 20)
        lblFrame3VirIntEncoursDetailBenefAdresseBenef3.StyleController = lcFrame3VirIntEncoursDetailBenef
        lblFrame3VirIntEncoursDetailBenefAdresseBenef3.TabIndex = 10
        '
        'lblFrame3VirIntEncoursDetailBenefAdresseBenef2
        '
        lblFrame3VirIntEncoursDetailBenefAdresseBenef2.Location = New System.Drawing.Point(146, 172)
        ' Second beneficiary-address line: item at 140, label at 172.
        lblFrame3VirIntEncoursDetailBenefAdresseBenef2.Name = "lblFrame3VirIntEncoursDetailBenefAdresseBenef2"
        lblFrame3VirIntEncoursDetailBenefAdresseBenef2.Size = New System.Drawing.Size(344, 20)
        lblFrame3VirIntEncoursDetailBenefAdresseBenef2.StyleController = lcFrame3VirIntEncoursDetailBenef
        lblFrame3VirIntEncoursDetailBenefAdresseBenef2.TabIndex = 9
        '
        'lblFrame3VirIntEncoursDetailBenefAdresseBenef1
        '
        lblFrame3VirIntEncoursDetailBenefAdresseBenef1.Location = New System.Drawing.Point(146, 148)
        ' First beneficiary-address line: item at 116, right after the second gap, label at 148.
        lblFrame3VirIntEncoursDetailBenefAdresseBenef1.Name = "lblFrame3VirIntEncoursDetailBenefAdresseBenef1"
        lblFrame3VirIntEncoursDetailBenefAdresseBenef1.Size = New System.Drawing.Size(344, 20)
        lblFrame3VirIntEncoursDetailBenefAdresseBenef1.StyleController = lcFrame3VirIntEncoursDetailBenef
        lblFrame3VirIntEncoursDetailBenefAdresseBenef1.TabIndex = 8
        '
        'lblFrame3VirIntEncoursDetailBenefNomBenef
        '
        lblFrame3VirIntEncoursDetailBenefNomBenef.Location = New System.Drawing.Point(146, 56)
        ' Name row: item at 24, label at 56.
        lblFrame3VirIntEncoursDetailBenefNomBenef.Name = "lblFrame3VirIntEncoursDetailBenefNomBenef"
        lblFrame3VirIntEncoursDetailBenefNomBenef.Size = New System.Drawing.Size(344, 20)
        lblFrame3VirIntEncoursDetailBenefNomBenef.StyleController = lcFrame3VirIntEncoursDetailBenef
        lblFrame3VirIntEncoursDetailBenefNomBenef.TabIndex = 5
        '
        'lblFrame3VirIntEncoursDetailBenefCodeBenef
        '
        lblFrame3VirIntEncoursDetailBenefCodeBenef.Location = New System.Drawing.Point(146, 32)
        ' Beneficiary code row: item at 0, label at 32, the top row of the left column.
        lblFrame3VirIntEncoursDetailBenefCodeBenef.Name = "lblFrame3VirIntEncoursDetailBenefCodeBenef"
        lblFrame3VirIntEncoursDetailBenefCodeBenef.Size = New System.Drawing.Size(344, 20)
        lblFrame3VirIntEncoursDetailBenefCodeBenef.StyleController = lcFrame3VirIntEncoursDetailBenef
        lblFrame3VirIntEncoursDetailBenefCodeBenef.TabIndex = 4
        '
        'lcgFrame3VirIntEncoursDetailBenef
        '
        lcgFrame3VirIntEncoursDetailBenef.CustomizationFormText = "Root"
        ' Borderless, captionless root with zero spacing and five children in two columns divided
        ' by a splitter at x 504. Left: the beneficiary group (0,0, 504 by 328) over a 15-high
        ' filler, 328 + 15 = 343. Right: the bank group (509,0, 513 by 181) over a 162-high
        ' filler, 181 + 162 = 343. Widths add up as 504 + 5 + 513 = 1022, the page width.
        lcgFrame3VirIntEncoursDetailBenef.GroupBordersVisible = False
        lcgFrame3VirIntEncoursDetailBenef.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiFrame3VirIntEncoursDetailBenef4, siFrame3VirIntEncours1, esiFrame3VirIntEncoursDetailBenef5, lcgFrame3VirIntEncoursDetailBenefDetailBanque, lcgFrame3VirIntEncoursDetailBenefDetailBenef})
        lcgFrame3VirIntEncoursDetailBenef.Location = New System.Drawing.Point(0, 0)
        lcgFrame3VirIntEncoursDetailBenef.Name = "Root"
        lcgFrame3VirIntEncoursDetailBenef.Size = New System.Drawing.Size(1022, 343)
        lcgFrame3VirIntEncoursDetailBenef.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3VirIntEncoursDetailBenef.Text = "Root"
        lcgFrame3VirIntEncoursDetailBenef.TextVisible = False
        '
        'esiFrame3VirIntEncoursDetailBenef4
        '
        esiFrame3VirIntEncoursDetailBenef4.CustomizationFormText = "EmptySpaceItem2"
        ' Left-column filler under the beneficiary group; its 1 by 1 minimum and absent maximum
        ' let it take the height the fixed rows above do not use.
        esiFrame3VirIntEncoursDetailBenef4.Location = New System.Drawing.Point(0, 328)
        esiFrame3VirIntEncoursDetailBenef4.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3VirIntEncoursDetailBenef4.Name = "esiFrame3VirIntEncoursDetailBenef4"
        esiFrame3VirIntEncoursDetailBenef4.Size = New System.Drawing.Size(504, 15)
        esiFrame3VirIntEncoursDetailBenef4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3VirIntEncoursDetailBenef4.Text = "esiFrame3VirIntEncoursDetailBenef4"
        esiFrame3VirIntEncoursDetailBenef4.TextSize = New System.Drawing.Size(0, 0)
        '
        'siFrame3VirIntEncours1
        '
        siFrame3VirIntEncours1.AllowHotTrack = True
        siFrame3VirIntEncours1.CustomizationFormText = "SplitterItem1"
        siFrame3VirIntEncours1.Location = New System.Drawing.Point(504, 0)
        siFrame3VirIntEncours1.Name = "siFrame3VirIntEncours1"
        siFrame3VirIntEncours1.Size = New System.Drawing.Size(5, 343)
        '
        'esiFrame3VirIntEncoursDetailBenef5
        '
        esiFrame3VirIntEncoursDetailBenef5.CustomizationFormText = "EmptySpaceItem6"
        ' Right-column filler: the bank group has fewer rows and ends at 181, so this item holds
        ' the remaining 162 pixels and, with only a 1 by 1 minimum, any extra height.
        esiFrame3VirIntEncoursDetailBenef5.Location = New System.Drawing.Point(509, 181)
        esiFrame3VirIntEncoursDetailBenef5.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3VirIntEncoursDetailBenef5.Name = "esiFrame3VirIntEncoursDetailBenef5"
        esiFrame3VirIntEncoursDetailBenef5.Size = New System.Drawing.Size(513, 162)
        esiFrame3VirIntEncoursDetailBenef5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3VirIntEncoursDetailBenef5.Text = "esiFrame3VirIntEncoursDetailBenef5"
        esiFrame3VirIntEncoursDetailBenef5.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgFrame3VirIntEncoursDetailBenefDetailBanque
        '
        lcgFrame3VirIntEncoursDetailBenefDetailBanque.CustomizationFormText = "Détail de la banque du bénéficiaire"
        ' Bank rows by Location: name 0 (24 high), address 24 (25), address 49 (24), address 73
        ' (25), BIC 98 (24), country code 122 (25), ending at 147. The group is 181 high and rows
        ' 489 wide in 513, leaving the same 34 and 24 of overhead as the other captioned groups.
        lcgFrame3VirIntEncoursDetailBenefDetailBanque.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3VirIntEncoursDetailBenefNomBanque, lciFrame3VirIntEncoursDetailBenefAdresseBanque1, lciFrame3VirIntEncoursDetailBenefAdresseBanque2, lciFrame3VirIntEncoursDetailBenefAdresseBanque3, lciFrame3VirIntEncoursDetailBenefBIC, lciFrame3VirIntEncoursDetailBenefCodePays})
        lcgFrame3VirIntEncoursDetailBenefDetailBanque.Location = New System.Drawing.Point(509, 0)
        lcgFrame3VirIntEncoursDetailBenefDetailBanque.Name = "lcgFrame3VirIntEncoursDetailBenefDetailBanque"
        lcgFrame3VirIntEncoursDetailBenefDetailBanque.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcgFrame3VirIntEncoursDetailBenefDetailBanque.Size = New System.Drawing.Size(513, 181)
        lcgFrame3VirIntEncoursDetailBenefDetailBanque.Text = "Détail de la banque du bénéficiaire"
        '
        'lciFrame3VirIntEncoursDetailBenefNomBanque
        '
        lciFrame3VirIntEncoursDetailBenefNomBanque.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirIntEncoursDetailBenefNomBanque.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirIntEncoursDetailBenefNomBanque.Control = lblFrame3VirIntEncoursDetailBenefNomBanque
        lciFrame3VirIntEncoursDetailBenefNomBanque.CustomizationFormText = "LayoutControlItem11"
        lciFrame3VirIntEncoursDetailBenefNomBanque.Location = New System.Drawing.Point(0, 0)
        lciFrame3VirIntEncoursDetailBenefNomBanque.MaxSize = New System.Drawing.Size(0, 24)
        ' A 330 minimum width for bank rows, so the right column cannot be narrowed by the
        ' splitter below the width the widest minimum allows.
        lciFrame3VirIntEncoursDetailBenefNomBanque.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3VirIntEncoursDetailBenefNomBanque.Name = "lciFrame3VirIntEncoursDetailBenefNomBanque"
        lciFrame3VirIntEncoursDetailBenefNomBanque.Size = New System.Drawing.Size(489, 24)
        lciFrame3VirIntEncoursDetailBenefNomBanque.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntEncoursDetailBenefNomBanque.Text = "Nom :"
        ' Caption column of 128 for every row on this page, which gives both columns' labels their
        ' left edge 146 pixels from the group's left.
        lciFrame3VirIntEncoursDetailBenefNomBanque.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirIntEncoursDetailBenefAdresseBanque1
        '
        lciFrame3VirIntEncoursDetailBenefAdresseBanque1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirIntEncoursDetailBenefAdresseBanque1.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirIntEncoursDetailBenefAdresseBanque1.Control = lblFrame3VirIntEncoursDetailBenefAdresseBanque1
        lciFrame3VirIntEncoursDetailBenefAdresseBanque1.CustomizationFormText = "LayoutControlItem12"
        lciFrame3VirIntEncoursDetailBenefAdresseBanque1.Location = New System.Drawing.Point(0, 24)
        ' Rows pinned at 25 rather than 24 are the first and third address lines and the country
        ' code, which is why their labels are 21 high instead of 20.
        lciFrame3VirIntEncoursDetailBenefAdresseBanque1.MaxSize = New System.Drawing.Size(0, 25)
        lciFrame3VirIntEncoursDetailBenefAdresseBanque1.MinSize = New System.Drawing.Size(330, 25)
        lciFrame3VirIntEncoursDetailBenefAdresseBanque1.Name = "lciFrame3VirIntEncoursDetailBenefAdresseBanque1"
        lciFrame3VirIntEncoursDetailBenefAdresseBanque1.Size = New System.Drawing.Size(489, 25)
        lciFrame3VirIntEncoursDetailBenefAdresseBanque1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntEncoursDetailBenefAdresseBanque1.Text = "Adresse :"
        lciFrame3VirIntEncoursDetailBenefAdresseBanque1.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirIntEncoursDetailBenefAdresseBanque2
        '
        lciFrame3VirIntEncoursDetailBenefAdresseBanque2.Control = lblFrame3VirIntEncoursDetailBenefAdresseBanque2
        lciFrame3VirIntEncoursDetailBenefAdresseBanque2.CustomizationFormText = "LayoutControlItem13"
        lciFrame3VirIntEncoursDetailBenefAdresseBanque2.Location = New System.Drawing.Point(0, 49)
        lciFrame3VirIntEncoursDetailBenefAdresseBanque2.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirIntEncoursDetailBenefAdresseBanque2.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3VirIntEncoursDetailBenefAdresseBanque2.Name = "lciFrame3VirIntEncoursDetailBenefAdresseBanque2"
        lciFrame3VirIntEncoursDetailBenefAdresseBanque2.Size = New System.Drawing.Size(489, 24)
        lciFrame3VirIntEncoursDetailBenefAdresseBanque2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' Continuation address lines carry a single-space caption so they keep the 128-pixel
        ' caption column and line up under the first address line.
        lciFrame3VirIntEncoursDetailBenefAdresseBanque2.Text = " "
        lciFrame3VirIntEncoursDetailBenefAdresseBanque2.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirIntEncoursDetailBenefAdresseBanque3
        '
        lciFrame3VirIntEncoursDetailBenefAdresseBanque3.Control = lblFrame3VirIntEncoursDetailBenefAdresseBanque3
        lciFrame3VirIntEncoursDetailBenefAdresseBanque3.CustomizationFormText = "LayoutControlItem14"
        lciFrame3VirIntEncoursDetailBenefAdresseBanque3.Location = New System.Drawing.Point(0, 73)
        lciFrame3VirIntEncoursDetailBenefAdresseBanque3.MaxSize = New System.Drawing.Size(0, 25)
        lciFrame3VirIntEncoursDetailBenefAdresseBanque3.MinSize = New System.Drawing.Size(330, 25)
        lciFrame3VirIntEncoursDetailBenefAdresseBanque3.Name = "lciFrame3VirIntEncoursDetailBenefAdresseBanque3"
        lciFrame3VirIntEncoursDetailBenefAdresseBanque3.Size = New System.Drawing.Size(489, 25)
        lciFrame3VirIntEncoursDetailBenefAdresseBanque3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntEncoursDetailBenefAdresseBanque3.Text = " "
        lciFrame3VirIntEncoursDetailBenefAdresseBanque3.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirIntEncoursDetailBenefBIC
        '
        lciFrame3VirIntEncoursDetailBenefBIC.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirIntEncoursDetailBenefBIC.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirIntEncoursDetailBenefBIC.Control = lblFrame3VirIntEncoursDetailBenefBIC
        lciFrame3VirIntEncoursDetailBenefBIC.CustomizationFormText = "LayoutControlItem15"
        lciFrame3VirIntEncoursDetailBenefBIC.Location = New System.Drawing.Point(0, 98)
        lciFrame3VirIntEncoursDetailBenefBIC.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirIntEncoursDetailBenefBIC.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3VirIntEncoursDetailBenefBIC.Name = "lciFrame3VirIntEncoursDetailBenefBIC"
        lciFrame3VirIntEncoursDetailBenefBIC.Size = New System.Drawing.Size(489, 24)
        lciFrame3VirIntEncoursDetailBenefBIC.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' BIC row at 98, after the three address lines: 73 + 25.
        lciFrame3VirIntEncoursDetailBenefBIC.Text = "BIC :"
        lciFrame3VirIntEncoursDetailBenefBIC.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirIntEncoursDetailBenefCodePays
        '
        lciFrame3VirIntEncoursDetailBenefCodePays.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirIntEncoursDetailBenefCodePays.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirIntEncoursDetailBenefCodePays.Control = lblFrame3VirIntEncoursDetailBenefCodePays
        lciFrame3VirIntEncoursDetailBenefCodePays.CustomizationFormText = "LayoutControlItem16"
        lciFrame3VirIntEncoursDetailBenefCodePays.Location = New System.Drawing.Point(0, 122)
        lciFrame3VirIntEncoursDetailBenefCodePays.MaxSize = New System.Drawing.Size(0, 25)
        lciFrame3VirIntEncoursDetailBenefCodePays.MinSize = New System.Drawing.Size(330, 25)
        lciFrame3VirIntEncoursDetailBenefCodePays.Name = "lciFrame3VirIntEncoursDetailBenefCodePays"
        lciFrame3VirIntEncoursDetailBenefCodePays.Size = New System.Drawing.Size(489, 25)
        lciFrame3VirIntEncoursDetailBenefCodePays.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' Country code row at 122, the last bank row: 98 + 24; it ends at 147.
        lciFrame3VirIntEncoursDetailBenefCodePays.Text = "Code pays :"
        lciFrame3VirIntEncoursDetailBenefCodePays.TextSize = New System.Drawing.Size(128, 13)
        '
        'lcgFrame3VirIntEncoursDetailBenefDetailBenef
        '
        lcgFrame3VirIntEncoursDetailBenefDetailBenef.CustomizationFormText = "Détail du bénéficiaire lié au vir. euro sélectionné"
        ' Beneficiary rows by Location: code 0, name 24, gap 48 (10), bank account 58, IBAN/BBAN
        ' 82, gap 106 (10), address 116, 140, 164, telephone 188, e-mail 212, gap 236 (10),
        ' national identifier 246, country code 270, ending at 294. The group is 328 high, 34
        ' more, and 504 wide against 480 for the rows.
        lcgFrame3VirIntEncoursDetailBenefDetailBenef.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3VirIntEncoursDetailBenefCodeBenef, lciFrame3VirIntEncoursDetailBenefNomBenef, esiFrame3VirIntEncoursDetailBenef1, lciFrame3VirIntEncoursDetailBenefAdresseBenef1, lciFrame3VirIntEncoursDetailBenefAdresseBenef2, lciFrame3VirIntEncoursDetailBenefAdresseBenef3, lciFrame3VirIntEncoursDetailBenefTelephone, esiFrame3VirIntEncoursDetailBenef3, lciFrame3VirIntEncoursDetailBenefIdentifiantNational, lciFrame3VirIntEncoursDetailBenefCodePaysBDF, lciFrame3VirIntEncoursDetailBenefEmail, lciFrame3VirIntEncoursDetailBenefCompteBancaire, lciFrame3VirIntEncoursDetailBenefIbanBban, esiFrame3VirIntEncoursDetailBenef6})
        lcgFrame3VirIntEncoursDetailBenefDetailBenef.Location = New System.Drawing.Point(0, 0)
        lcgFrame3VirIntEncoursDetailBenefDetailBenef.Name = "lcgFrame3VirIntEncoursDetailBenefDetailBenef"
        lcgFrame3VirIntEncoursDetailBenefDetailBenef.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcgFrame3VirIntEncoursDetailBenefDetailBenef.Size = New System.Drawing.Size(504, 328)
        lcgFrame3VirIntEncoursDetailBenefDetailBenef.Text = "Détail du bénéficiaire lié au vir. international sélectionné"
        '
        'lciFrame3VirIntEncoursDetailBenefCodeBenef
        '
        lciFrame3VirIntEncoursDetailBenefCodeBenef.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirIntEncoursDetailBenefCodeBenef.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirIntEncoursDetailBenefCodeBenef.Control = lblFrame3VirIntEncoursDetailBenefCodeBenef
        lciFrame3VirIntEncoursDetailBenefCodeBenef.CustomizationFormText = "LayoutControlItem1"
        lciFrame3VirIntEncoursDetailBenefCodeBenef.Location = New System.Drawing.Point(0, 0)
        lciFrame3VirIntEncoursDetailBenefCodeBenef.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirIntEncoursDetailBenefCodeBenef.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3VirIntEncoursDetailBenefCodeBenef.Name = "lciFrame3VirIntEncoursDetailBenefCodeBenef"
        lciFrame3VirIntEncoursDetailBenefCodeBenef.Size = New System.Drawing.Size(480, 24)
        lciFrame3VirIntEncoursDetailBenefCodeBenef.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntEncoursDetailBenefCodeBenef.Text = "Code bénéficiaire :"
        lciFrame3VirIntEncoursDetailBenefCodeBenef.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirIntEncoursDetailBenefNomBenef
        '
        lciFrame3VirIntEncoursDetailBenefNomBenef.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirIntEncoursDetailBenefNomBenef.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirIntEncoursDetailBenefNomBenef.Control = lblFrame3VirIntEncoursDetailBenefNomBenef
        lciFrame3VirIntEncoursDetailBenefNomBenef.CustomizationFormText = "LayoutControlItem2"
        lciFrame3VirIntEncoursDetailBenefNomBenef.Location = New System.Drawing.Point(0, 24)
        lciFrame3VirIntEncoursDetailBenefNomBenef.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirIntEncoursDetailBenefNomBenef.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3VirIntEncoursDetailBenefNomBenef.Name = "lciFrame3VirIntEncoursDetailBenefNomBenef"
        lciFrame3VirIntEncoursDetailBenefNomBenef.Size = New System.Drawing.Size(480, 24)
        lciFrame3VirIntEncoursDetailBenefNomBenef.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntEncoursDetailBenefNomBenef.Text = "Nom ou raison sociale :"
        lciFrame3VirIntEncoursDetailBenefNomBenef.TextSize = New System.Drawing.Size(128, 13)
        '
        'esiFrame3VirIntEncoursDetailBenef1
        '
        esiFrame3VirIntEncoursDetailBenef1.CustomizationFormText = "EmptySpaceItem3"
        ' 10-pixel gap separating code and name (0 to 48) from the bank account details starting
        ' at 58.
        esiFrame3VirIntEncoursDetailBenef1.Location = New System.Drawing.Point(0, 48)
        esiFrame3VirIntEncoursDetailBenef1.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3VirIntEncoursDetailBenef1.MinSize = New System.Drawing.Size(1, 10)
        esiFrame3VirIntEncoursDetailBenef1.Name = "esiFrame3VirIntEncoursDetailBenef1"
        esiFrame3VirIntEncoursDetailBenef1.Size = New System.Drawing.Size(480, 10)
        esiFrame3VirIntEncoursDetailBenef1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3VirIntEncoursDetailBenef1.Text = "esiFrame3VirIntEncoursDetailBenef1"
        esiFrame3VirIntEncoursDetailBenef1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame3VirIntEncoursDetailBenefAdresseBenef1
        '
        lciFrame3VirIntEncoursDetailBenefAdresseBenef1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirIntEncoursDetailBenefAdresseBenef1.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirIntEncoursDetailBenefAdresseBenef1.Control = lblFrame3VirIntEncoursDetailBenefAdresseBenef1
        lciFrame3VirIntEncoursDetailBenefAdresseBenef1.CustomizationFormText = "LayoutControlItem5"
        lciFrame3VirIntEncoursDetailBenefAdresseBenef1.Location = New System.Drawing.Point(0, 116)
        lciFrame3VirIntEncoursDetailBenefAdresseBenef1.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirIntEncoursDetailBenefAdresseBenef1.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3VirIntEncoursDetailBenefAdresseBenef1.Name = "lciFrame3VirIntEncoursDetailBenefAdresseBenef1"
        lciFrame3VirIntEncoursDetailBenefAdresseBenef1.Size = New System.Drawing.Size(480, 24)
        lciFrame3VirIntEncoursDetailBenefAdresseBenef1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntEncoursDetailBenefAdresseBenef1.Text = "Adresse :"
        lciFrame3VirIntEncoursDetailBenefAdresseBenef1.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirIntEncoursDetailBenefAdresseBenef2
        '
        lciFrame3VirIntEncoursDetailBenefAdresseBenef2.Control = lblFrame3VirIntEncoursDetailBenefAdresseBenef2
        lciFrame3VirIntEncoursDetailBenefAdresseBenef2.CustomizationFormText = "LayoutControlItem6"
        lciFrame3VirIntEncoursDetailBenefAdresseBenef2.Location = New System.Drawing.Point(0, 140)
        lciFrame3VirIntEncoursDetailBenefAdresseBenef2.MaxSize = New System.Drawing.Size(0, 24)
        ' Address continuation lines ask for a 334 minimum width against 330 for the other rows;
        ' in a shared column that 334 becomes the left column's minimum.
        lciFrame3VirIntEncoursDetailBenefAdresseBenef2.MinSize = New System.Drawing.Size(334, 24)
        lciFrame3VirIntEncoursDetailBenefAdresseBenef2.Name = "lciFrame3VirIntEncoursDetailBenefAdresseBenef2"
        lciFrame3VirIntEncoursDetailBenefAdresseBenef2.Size = New System.Drawing.Size(480, 24)
        lciFrame3VirIntEncoursDetailBenefAdresseBenef2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' Blank caption for the same alignment reason as the bank-address continuation lines.
        lciFrame3VirIntEncoursDetailBenefAdresseBenef2.Text = " "
        lciFrame3VirIntEncoursDetailBenefAdresseBenef2.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirIntEncoursDetailBenefAdresseBenef3
        '
        lciFrame3VirIntEncoursDetailBenefAdresseBenef3.Control = lblFrame3VirIntEncoursDetailBenefAdresseBenef3
        lciFrame3VirIntEncoursDetailBenefAdresseBenef3.CustomizationFormText = "LayoutControlItem7"
        lciFrame3VirIntEncoursDetailBenefAdresseBenef3.Location = New System.Drawing.Point(0, 164)
        lciFrame3VirIntEncoursDetailBenefAdresseBenef3.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirIntEncoursDetailBenefAdresseBenef3.MinSize = New System.Drawing.Size(334, 24)
        lciFrame3VirIntEncoursDetailBenefAdresseBenef3.Name = "lciFrame3VirIntEncoursDetailBenefAdresseBenef3"
        lciFrame3VirIntEncoursDetailBenefAdresseBenef3.Size = New System.Drawing.Size(480, 24)
        lciFrame3VirIntEncoursDetailBenefAdresseBenef3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntEncoursDetailBenefAdresseBenef3.Text = " "
        lciFrame3VirIntEncoursDetailBenefAdresseBenef3.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirIntEncoursDetailBenefTelephone
        '
        lciFrame3VirIntEncoursDetailBenefTelephone.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirIntEncoursDetailBenefTelephone.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirIntEncoursDetailBenefTelephone.Control = lblFrame3VirIntEncoursDetailBenefTelephone
        lciFrame3VirIntEncoursDetailBenefTelephone.CustomizationFormText = "LayoutControlItem8"
        lciFrame3VirIntEncoursDetailBenefTelephone.Location = New System.Drawing.Point(0, 188)
        lciFrame3VirIntEncoursDetailBenefTelephone.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirIntEncoursDetailBenefTelephone.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3VirIntEncoursDetailBenefTelephone.Name = "lciFrame3VirIntEncoursDetailBenefTelephone"
        lciFrame3VirIntEncoursDetailBenefTelephone.Size = New System.Drawing.Size(480, 24)
        lciFrame3VirIntEncoursDetailBenefTelephone.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntEncoursDetailBenefTelephone.Text = "Téléphone :"
        lciFrame3VirIntEncoursDetailBenefTelephone.TextSize = New System.Drawing.Size(128, 13)
        '
        'esiFrame3VirIntEncoursDetailBenef3
        '
        esiFrame3VirIntEncoursDetailBenef3.CustomizationFormText = "EmptySpaceItem5"
        ' 10-pixel gap separating the contact rows, which end at 236, from the identifier rows
        ' starting at 246.
        esiFrame3VirIntEncoursDetailBenef3.Location = New System.Drawing.Point(0, 236)
        esiFrame3VirIntEncoursDetailBenef3.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3VirIntEncoursDetailBenef3.MinSize = New System.Drawing.Size(1, 10)
        esiFrame3VirIntEncoursDetailBenef3.Name = "esiFrame3VirIntEncoursDetailBenef3"
        esiFrame3VirIntEncoursDetailBenef3.Size = New System.Drawing.Size(480, 10)
        esiFrame3VirIntEncoursDetailBenef3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3VirIntEncoursDetailBenef3.Text = "esiFrame3VirIntEncoursDetailBenef3"
        esiFrame3VirIntEncoursDetailBenef3.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame3VirIntEncoursDetailBenefIdentifiantNational
        '
        lciFrame3VirIntEncoursDetailBenefIdentifiantNational.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirIntEncoursDetailBenefIdentifiantNational.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirIntEncoursDetailBenefIdentifiantNational.Control = lblFrame3VirIntEncoursDetailBenefIdentenfiantNational
        lciFrame3VirIntEncoursDetailBenefIdentifiantNational.CustomizationFormText = "LayoutControlItem9"
        lciFrame3VirIntEncoursDetailBenefIdentifiantNational.Location = New System.Drawing.Point(0, 246)
        lciFrame3VirIntEncoursDetailBenefIdentifiantNational.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirIntEncoursDetailBenefIdentifiantNational.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3VirIntEncoursDetailBenefIdentifiantNational.Name = "lciFrame3VirIntEncoursDetailBenefIdentifiantNational"
        lciFrame3VirIntEncoursDetailBenefIdentifiantNational.Size = New System.Drawing.Size(480, 24)
        lciFrame3VirIntEncoursDetailBenefIdentifiantNational.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntEncoursDetailBenefIdentifiantNational.Text = "Identifiant national :"
        lciFrame3VirIntEncoursDetailBenefIdentifiantNational.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirIntEncoursDetailBenefCodePaysBDF
        '
        lciFrame3VirIntEncoursDetailBenefCodePaysBDF.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirIntEncoursDetailBenefCodePaysBDF.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirIntEncoursDetailBenefCodePaysBDF.Control = lblFrame3VirIntEncoursDetailBenefCodePaysBDF
        lciFrame3VirIntEncoursDetailBenefCodePaysBDF.CustomizationFormText = "LayoutControlItem10"
        lciFrame3VirIntEncoursDetailBenefCodePaysBDF.Location = New System.Drawing.Point(0, 270)
        lciFrame3VirIntEncoursDetailBenefCodePaysBDF.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirIntEncoursDetailBenefCodePaysBDF.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3VirIntEncoursDetailBenefCodePaysBDF.Name = "lciFrame3VirIntEncoursDetailBenefCodePaysBDF"
        lciFrame3VirIntEncoursDetailBenefCodePaysBDF.Size = New System.Drawing.Size(480, 24)
        lciFrame3VirIntEncoursDetailBenefCodePaysBDF.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntEncoursDetailBenefCodePaysBDF.Text = "Code pays :"
        lciFrame3VirIntEncoursDetailBenefCodePaysBDF.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirIntEncoursDetailBenefEmail
        '
        lciFrame3VirIntEncoursDetailBenefEmail.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirIntEncoursDetailBenefEmail.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirIntEncoursDetailBenefEmail.Control = lblFrame3VirIntEncoursDetailBenefEmail
        lciFrame3VirIntEncoursDetailBenefEmail.CustomizationFormText = "E-mail :"
        ' E-mail row at 212, between telephone and the third gap; its 77 minimum width is below
        ' the column's other minimums, so it does not change the column's limit.
        lciFrame3VirIntEncoursDetailBenefEmail.Location = New System.Drawing.Point(0, 212)
        lciFrame3VirIntEncoursDetailBenefEmail.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirIntEncoursDetailBenefEmail.MinSize = New System.Drawing.Size(77, 24)
        lciFrame3VirIntEncoursDetailBenefEmail.Name = "lciFrame3VirIntEncoursDetailBenefEmail"
        lciFrame3VirIntEncoursDetailBenefEmail.Size = New System.Drawing.Size(480, 24)
        lciFrame3VirIntEncoursDetailBenefEmail.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntEncoursDetailBenefEmail.Text = "E-mail :"
        lciFrame3VirIntEncoursDetailBenefEmail.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirIntEncoursDetailBenefCompteBancaire
        '
        lciFrame3VirIntEncoursDetailBenefCompteBancaire.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirIntEncoursDetailBenefCompteBancaire.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirIntEncoursDetailBenefCompteBancaire.Control = lblFrame3VirIntEncoursDetailBenefCompteBancaire
        lciFrame3VirIntEncoursDetailBenefCompteBancaire.CustomizationFormText = "Compte bancaire :"
        ' Bank account row at 58, immediately after the first gap; its 210 minimum width, like the
        ' IBAN/BBAN row's, is exceeded by the column's 334.
        lciFrame3VirIntEncoursDetailBenefCompteBancaire.Location = New System.Drawing.Point(0, 58)
        lciFrame3VirIntEncoursDetailBenefCompteBancaire.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirIntEncoursDetailBenefCompteBancaire.MinSize = New System.Drawing.Size(210, 24)
        lciFrame3VirIntEncoursDetailBenefCompteBancaire.Name = "lciFrame3VirIntEncoursDetailBenefCompteBancaire"
        lciFrame3VirIntEncoursDetailBenefCompteBancaire.Size = New System.Drawing.Size(480, 24)
        lciFrame3VirIntEncoursDetailBenefCompteBancaire.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntEncoursDetailBenefCompteBancaire.Text = "Compte bancaire :"
        lciFrame3VirIntEncoursDetailBenefCompteBancaire.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirIntEncoursDetailBenefIbanBban
        '
        lciFrame3VirIntEncoursDetailBenefIbanBban.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirIntEncoursDetailBenefIbanBban.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirIntEncoursDetailBenefIbanBban.Control = lblFrame3VirIntEncoursDetailBenefIbanBban
        lciFrame3VirIntEncoursDetailBenefIbanBban.CustomizationFormText = "IBAN / BBAN :"
        lciFrame3VirIntEncoursDetailBenefIbanBban.Location = New System.Drawing.Point(0, 82)
        lciFrame3VirIntEncoursDetailBenefIbanBban.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirIntEncoursDetailBenefIbanBban.MinSize = New System.Drawing.Size(210, 24)
        lciFrame3VirIntEncoursDetailBenefIbanBban.Name = "lciFrame3VirIntEncoursDetailBenefIbanBban"
        lciFrame3VirIntEncoursDetailBenefIbanBban.Size = New System.Drawing.Size(480, 24)
        lciFrame3VirIntEncoursDetailBenefIbanBban.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntEncoursDetailBenefIbanBban.Text = "IBAN / BBAN :"
        lciFrame3VirIntEncoursDetailBenefIbanBban.TextSize = New System.Drawing.Size(128, 13)
        '
        'esiFrame3VirIntEncoursDetailBenef6
        '
        esiFrame3VirIntEncoursDetailBenef6.CustomizationFormText = "esiFrame3VirIntEncoursDetailBenef6"
        ' 10-pixel gap between the IBAN/BBAN row, ending at 106, and the first address line at
        ' 116.
        esiFrame3VirIntEncoursDetailBenef6.Location = New System.Drawing.Point(0, 106)
        esiFrame3VirIntEncoursDetailBenef6.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3VirIntEncoursDetailBenef6.MinSize = New System.Drawing.Size(1, 10)
        esiFrame3VirIntEncoursDetailBenef6.Name = "esiFrame3VirIntEncoursDetailBenef6"
        esiFrame3VirIntEncoursDetailBenef6.Size = New System.Drawing.Size(480, 10)
        esiFrame3VirIntEncoursDetailBenef6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3VirIntEncoursDetailBenef6.Text = "esiFrame3VirIntEncoursDetailBenef6"
        esiFrame3VirIntEncoursDetailBenef6.TextSize = New System.Drawing.Size(0, 0)
        '
        'Frame3VirIntEncours
        '
        General.gfrmMainForm.kpFrame3_87.Controls.Add(xtcFrame3VirIntEncours)
        ' The tab control has just been attached to the host panel, the one step that changes the
        ' main form's visible tree. EndInit now runs in the same order as BeginInit, starting with
        ' the tab control, so each component validates its settings once with its children and
        ' constraints already in place.
        CType(xtcFrame3VirIntEncours, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(False) re-enables layout on each container without forcing an immediate
        ' pass; the pending layout runs once, when the host is resumed at the end.
        xtcFrame3VirIntEncours.ResumeLayout(False)
        xtpFrame3VirIntEncoursDetailVirement.ResumeLayout(False)
        CType(lcFrame3VirIntEncoursDetailVirement, System.ComponentModel.ISupportInitialize).EndInit()
        lcFrame3VirIntEncoursDetailVirement.ResumeLayout(False)
        ' The memo's initialization is ended on its Properties object, matching where it was
        ' begun.
        CType(meFrame3VirIntEncoursDetailVirementMotif.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3VirIntEncoursDetailVirement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3VirIntEncoursDetailVirement4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3VirIntEncoursDetailVirementDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3VirIntEncoursDetailVirement3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntEncoursDetailVirementCodePays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3VirIntEncoursDetailVirement2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntEncoursDetailVirementEquivalent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntEncoursDetailVirementMontant, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntEncoursDetailVirementMotif, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntEncoursDetailVirementExecutionPrev, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntEncoursDetailVirementGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntEncoursDetailVirementReference, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3VirIntEncoursDetailVirement5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntEncoursDetailVirementCodeEco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntEncoursDetailVirementFrais, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntEncoursDetailVirementModeReglement, System.ComponentModel.ISupportInitialize).EndInit()
        ' The beneficiary page and its layout control resume in the same pattern as the transfer
        ' page, followed by its root, groups, items and splitter.
        xtpFrame3VirIntEncoursDetailBenef.ResumeLayout(False)
        CType(lcFrame3VirIntEncoursDetailBenef, System.ComponentModel.ISupportInitialize).EndInit()
        lcFrame3VirIntEncoursDetailBenef.ResumeLayout(False)
        CType(lcgFrame3VirIntEncoursDetailBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3VirIntEncoursDetailBenef4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(siFrame3VirIntEncours1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3VirIntEncoursDetailBenef5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3VirIntEncoursDetailBenefDetailBanque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntEncoursDetailBenefNomBanque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntEncoursDetailBenefAdresseBanque1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntEncoursDetailBenefAdresseBanque2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntEncoursDetailBenefAdresseBanque3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntEncoursDetailBenefBIC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntEncoursDetailBenefCodePays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3VirIntEncoursDetailBenefDetailBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntEncoursDetailBenefCodeBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntEncoursDetailBenefNomBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3VirIntEncoursDetailBenef1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntEncoursDetailBenefAdresseBenef1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntEncoursDetailBenefAdresseBenef2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntEncoursDetailBenefAdresseBenef3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntEncoursDetailBenefTelephone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3VirIntEncoursDetailBenef3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntEncoursDetailBenefIdentifiantNational, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntEncoursDetailBenefCodePaysBDF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntEncoursDetailBenefEmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntEncoursDetailBenefCompteBancaire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntEncoursDetailBenefIbanBban, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3VirIntEncoursDetailBenef6, System.ComponentModel.ISupportInitialize).EndInit()
        ' Resuming the host with True performs the deferred layout immediately; this is when the
        ' docked tab control takes the panel's real size and both layout controls place their
        ' items and labels according to the positions and constraints set above.
        General.gfrmMainForm.kpFrame3_87.ResumeLayout(True)

    End Sub
End Module
