' Builds the two-tab detail panel for an international transfer in code and adds it to
' gfrmMainForm.kpFrame3_81. One tab shows the selected transfer: amount, planned execution, codes,
' fees, settlement mode, reason, options and intermediary bank. The other tab shows the
' beneficiary and the beneficiary's bank. Each tab holds a DevExpress LayoutControl whose root
' group splits into two columns around a draggable splitter, with captioned groups of label rows
' and empty-space fillers. The method creates every object, suspends layout and begins
' initialisation, sets properties, attaches the tab control to the host, then ends initialisation
' and resumes layout, with the host running the final layout pass.
Partial Module Details

    ''' <summary>
    ''' Takes no arguments and returns nothing. Its whole effect is the module fields it assigns and
    ''' the tab control it adds to gfrmMainForm.kpFrame3_81, so that host must be reachable when it
    ''' is called. Every call builds brand-new instances and overwrites the fields. No label
    ''' receives Text here, so code that displays a transfer must run after this method and write
    ''' into these same field instances.
    ''' </summary>
    Public Sub CreerDetailVIRINT_VIREMENT_EN_ATTENTE()

        ' The tab control is the only object handed to the host container at the end. Both tab
        ' pages, their layout controls and every label hang beneath it, so attaching or detaching
        ' it moves the whole panel at once.
        xtcFrame3VirIntEnAttente = New DevExpress.XtraTab.XtraTabControl
        ' The first tab page carries the transfer itself. It is also the page selected on open,
        ' through SelectedTabPage further down.
        xtpFrame3VirIntEnAttenteDetailVirement = New DevExpress.XtraTab.XtraTabPage
        ' Each tab page gets its own LayoutControl. A value label belongs to the layout control
        ' whose Controls collection it joins and whose StyleController it uses, so a new field
        ' must be registered with the matching tab's layout control, not the other one.
        lcFrame3VirIntEnAttenteDetailVirement = New DevExpress.XtraLayout.LayoutControl
        ' Each LabelControl is a bare value cell. Its visible caption lives on the
        ' LayoutControlItem that wraps it (the lci fields), not on the label. The pair is tied
        ' together only through the item's Control property further down.
        lblFrame3VirIntEnAttenteDetailVirementBICBqeInter = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirIntEnAttenteDetailVirementCodePaysBqeInter = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirIntEnAttenteDetailVirementAD3BqeInter = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirIntEnAttenteDetailVirementAD2BqeInter = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirIntEnAttenteDetailVirementAD1BqeInter = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirIntEnAttenteDetailVirementNomBqeInter = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirIntEnAttenteDetailVirementReseignementsCompl = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirIntEnAttenteDetailVirementAchatDevise = New DevExpress.XtraEditors.LabelControl
        ' Motif is the only editor in the panel. It is a MemoEdit made read-only further down,
        ' which lets a long reason wrap across its box instead of being cut to one label line.
        meFrame3VirIntEnAttenteDetailVirementMotif = New DevExpress.XtraEditors.MemoEdit
        lblFrame3VirIntEnAttenteDetailVirementModeReglement = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirIntEnAttenteDetailVirementFrais = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirIntEnAttenteDetailVirementCodeEco = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirIntEnAttenteDetailVirementCodePays = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirIntEnAttenteDetailVirementReference = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirIntEnAttenteDetailVirementExecutionPrev = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirIntEnAttenteDetailVirementEquivalent = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirIntEnAttenteDetailVirementMontant = New DevExpress.XtraEditors.LabelControl
        ' Root group of the transfer tab. The nested groups, splitter and empty-space items
        ' created below are added to it, and their Locations are measured from its origin.
        lcgFrame3VirIntEnAttenteDetailVirement = New DevExpress.XtraLayout.LayoutControlGroup
        ' Empty-space items reserve area with no control. They either absorb leftover height under
        ' a group or add fixed gaps between rows, so the captioned groups keep a stable shape when
        ' the tab is resized.
        esiFrame3VirIntEnAttenteDetailVirement4 = New DevExpress.XtraLayout.EmptySpaceItem
        lcgFrame3VirIntEnAttenteDetailVirementDetail = New DevExpress.XtraLayout.LayoutControlGroup
        esiFrame3VirIntEnAttenteDetailVirement3 = New DevExpress.XtraLayout.EmptySpaceItem
        lciFrame3VirIntEnAttenteDetailVirementModeReglement = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirIntEnAttenteDetailVirementFrais = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirIntEnAttenteDetailVirementCodeEco = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirIntEnAttenteDetailVirementCodePays = New DevExpress.XtraLayout.LayoutControlItem
        esiFrame3VirIntEnAttenteDetailVirement2 = New DevExpress.XtraLayout.EmptySpaceItem
        lciFrame3VirIntEnAttenteDetailVirementReference = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirIntEnAttenteDetailVirementExecutionPrev = New DevExpress.XtraLayout.LayoutControlItem
        esiFrame3VirIntEnAttenteDetailVirement1 = New DevExpress.XtraLayout.EmptySpaceItem
        lciFrame3VirIntEnAttenteDetailVirementEquivalent = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirIntEnAttenteDetailVirementMontant = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirIntEnAttenteDetailVirementMotif = New DevExpress.XtraLayout.LayoutControlItem
        ' Splitter items let the user drag the border between the left and right columns. There is
        ' one per tab: this one for the transfer tab and siFrame3VirIntEnAttente1 for the
        ' beneficiary tab.
        siFrame3VirIntEnAttente2 = New DevExpress.XtraLayout.SplitterItem
        esiFrame3VirIntEnAttenteDetailVirement5 = New DevExpress.XtraLayout.EmptySpaceItem
        lcgFrame3VirIntEnAttenteDetailVirementOption = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3VirIntEnAttenteDetailVirementReseignementsCompl = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirIntEnAttenteDetailVirementAchatDevise = New DevExpress.XtraLayout.LayoutControlItem
        lcgFrame3VirIntEnAttenteDetailVirementBanqueIntermediaire = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3VirIntEnAttenteDetailVirementNomBqeInter = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirIntEnAttenteDetailVirementAD1BqeInter = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirIntEnAttenteDetailVirementAD2BqeInter = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirIntEnAttenteDetailVirementAD3BqeInter = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirIntEnAttenteDetailVirementCodePaysBqeInter = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirIntEnAttenteDetailVirementBICBqeInter = New DevExpress.XtraLayout.LayoutControlItem
        ' The second tab page holds the beneficiary and the beneficiary's bank. It is built the
        ' same way as the first page, with its own layout control, root group and fillers.
        xtpFrame3VirIntEnAttenteDetailBenef = New DevExpress.XtraTab.XtraTabPage
        lcFrame3VirIntEnAttenteDetailBenef = New DevExpress.XtraLayout.LayoutControl
        lblFrame3VirIntEnAttenteDetailBenefCodePays = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirIntEnAttenteDetailBenefBIC = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirIntEnAttenteDetailBenefAdresseBanque3 = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirIntEnAttenteDetailBenefAdresseBanque2 = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirIntEnAttenteDetailBenefAdresseBanque1 = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirIntEnAttenteDetailBenefNomBanque = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirIntEnAttenteDetailBenefCodePaysBDF = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirIntEnAttenteDetailBenefIdentenfiantNational = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirIntEnAttenteDetailBenefTelephone = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirIntEnAttenteDetailBenefAdresseBenef3 = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirIntEnAttenteDetailBenefAdresseBenef2 = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirIntEnAttenteDetailBenefAdresseBenef1 = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirIntEnAttenteDetailBenefIBAN = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirIntEnAttenteDetailBenefCompteBancaire = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirIntEnAttenteDetailBenefNomBenef = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirIntEnAttenteDetailBenefCodeBenef = New DevExpress.XtraEditors.LabelControl
        ' Root group of the beneficiary tab. Its Name is set to its field name further down, while
        ' the transfer tab's root is named Root.
        lcgFrame3VirIntEnAttenteDetailBenef = New DevExpress.XtraLayout.LayoutControlGroup
        esiFrame3VirIntEnAttenteDetailBenef4 = New DevExpress.XtraLayout.EmptySpaceItem
        siFrame3VirIntEnAttente1 = New DevExpress.XtraLayout.SplitterItem
        esiFrame3VirIntEnAttenteDetailBenef5 = New DevExpress.XtraLayout.EmptySpaceItem
        lcgFrame3VirIntEnAttenteDetailBenefDetailBanque = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3VirIntEnAttenteDetailBenefNomBanque = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirIntEnAttenteDetailBenefAdresseBanque1 = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirIntEnAttenteDetailBenefAdresseBanque2 = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirIntEnAttenteDetailBenefAdresseBanque3 = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirIntEnAttenteDetailBenefBIC = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirIntEnAttenteDetailBenefCodePays = New DevExpress.XtraLayout.LayoutControlItem
        lcgFrame3VirIntEnAttenteDetailBenefDetailBenef = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3VirIntEnAttenteDetailBenefCodeBenef = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirIntEnAttenteDetailBenefNomBenef = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirIntEnAttenteDetailBenefCompteBancaire = New DevExpress.XtraLayout.LayoutControlItem
        esiFrame3VirIntEnAttenteDetailBenef1 = New DevExpress.XtraLayout.EmptySpaceItem
        lciFrame3VirIntEnAttenteDetailBenefIBAN = New DevExpress.XtraLayout.LayoutControlItem
        esiFrame3VirIntEnAttenteDetailBenef2 = New DevExpress.XtraLayout.EmptySpaceItem
        lciFrame3VirIntEnAttenteDetailBenefAdresseBenef1 = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirIntEnAttenteDetailBenefAdresseBenef2 = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirIntEnAttenteDetailBenefAdresseBenef3 = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirIntEnAttenteDetailBenefTelephone = New DevExpress.XtraLayout.LayoutControlItem
        esiFrame3VirIntEnAttenteDetailBenef3 = New DevExpress.XtraLayout.EmptySpaceItem
        lciFrame3VirIntEnAttenteDetailBenefIdentifiantNational = New DevExpress.XtraLayout.LayoutControlItem
        ' Last object created; nothing new is instantiated after this point. Every field
        ' configured below must therefore appear in this list, or its property assignments would
        ' run against whatever the field held before, possibly Nothing.
        lciFrame3VirIntEnAttenteDetailBenefCodePaysBDF = New DevExpress.XtraLayout.LayoutControlItem

        ' Initialisation is opened on each component that implements ISupportInitialize before any
        ' property is set. The assignments below are then applied as a batch at EndInit instead of
        ' reacting to each change. Every BeginInit here has a matching EndInit near the end of the
        ' method, and the pairs must stay balanced when items are added or removed.
        CType(xtcFrame3VirIntEnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        ' SuspendLayout on the tab control, each page and each layout control stops Windows Forms
        ' layout while Dock, Size and children change. Each such call is paired with a
        ' ResumeLayout at the end.
        xtcFrame3VirIntEnAttente.SuspendLayout()
        xtpFrame3VirIntEnAttenteDetailVirement.SuspendLayout()
        CType(lcFrame3VirIntEnAttenteDetailVirement, System.ComponentModel.ISupportInitialize).BeginInit()
        lcFrame3VirIntEnAttenteDetailVirement.SuspendLayout()
        ' The memo's Properties object is initialised on its own, which is why it, rather than the
        ' MemoEdit, is cast to ISupportInitialize here and again in the matching EndInit.
        CType(meFrame3VirIntEnAttenteDetailVirementMotif.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3VirIntEnAttenteDetailVirement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3VirIntEnAttenteDetailVirement4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3VirIntEnAttenteDetailVirementDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3VirIntEnAttenteDetailVirement3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntEnAttenteDetailVirementModeReglement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntEnAttenteDetailVirementFrais, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntEnAttenteDetailVirementCodeEco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntEnAttenteDetailVirementCodePays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3VirIntEnAttenteDetailVirement2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntEnAttenteDetailVirementReference, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntEnAttenteDetailVirementExecutionPrev, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3VirIntEnAttenteDetailVirement1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntEnAttenteDetailVirementEquivalent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntEnAttenteDetailVirementMontant, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntEnAttenteDetailVirementMotif, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(siFrame3VirIntEnAttente2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3VirIntEnAttenteDetailVirement5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3VirIntEnAttenteDetailVirementOption, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntEnAttenteDetailVirementReseignementsCompl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntEnAttenteDetailVirementAchatDevise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3VirIntEnAttenteDetailVirementBanqueIntermediaire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntEnAttenteDetailVirementNomBqeInter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntEnAttenteDetailVirementAD1BqeInter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntEnAttenteDetailVirementAD2BqeInter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntEnAttenteDetailVirementAD3BqeInter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntEnAttenteDetailVirementCodePaysBqeInter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntEnAttenteDetailVirementBICBqeInter, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The beneficiary tab's components enter the same suspended, initialising state as the
        ' transfer tab's, in the same order: page, layout control, root group, then its items.
        xtpFrame3VirIntEnAttenteDetailBenef.SuspendLayout()
        CType(lcFrame3VirIntEnAttenteDetailBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        lcFrame3VirIntEnAttenteDetailBenef.SuspendLayout()
        CType(lcgFrame3VirIntEnAttenteDetailBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3VirIntEnAttenteDetailBenef4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(siFrame3VirIntEnAttente1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3VirIntEnAttenteDetailBenef5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3VirIntEnAttenteDetailBenefDetailBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntEnAttenteDetailBenefNomBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntEnAttenteDetailBenefAdresseBanque1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntEnAttenteDetailBenefAdresseBanque2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntEnAttenteDetailBenefAdresseBanque3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntEnAttenteDetailBenefBIC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntEnAttenteDetailBenefCodePays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3VirIntEnAttenteDetailBenefDetailBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntEnAttenteDetailBenefCodeBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntEnAttenteDetailBenefNomBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntEnAttenteDetailBenefCompteBancaire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3VirIntEnAttenteDetailBenef1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntEnAttenteDetailBenefIBAN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3VirIntEnAttenteDetailBenef2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntEnAttenteDetailBenefAdresseBenef1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntEnAttenteDetailBenefAdresseBenef2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntEnAttenteDetailBenefAdresseBenef3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntEnAttenteDetailBenefTelephone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3VirIntEnAttenteDetailBenef3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntEnAttenteDetailBenefIdentifiantNational, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntEnAttenteDetailBenefCodePaysBDF, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The host container is suspended and, at the very end, resumed last. The layout pass that
        ' places the finished tab control therefore runs only after everything beneath it is
        ' complete.
        gfrmMainForm.kpFrame3_81.SuspendLayout()

        '
        'xtcFrame3VirIntEnAttente
        '
        xtcFrame3VirIntEnAttente.Dock = System.Windows.Forms.DockStyle.Fill
        ' Tab headers are drawn below the pages, so page content starts at the top of the control.
        ' The header row at the bottom is part of why each page is shorter than the tab control,
        ' 330 against 359.
        xtcFrame3VirIntEnAttente.HeaderLocation = DevExpress.XtraTab.TabHeaderLocation.Bottom
        xtcFrame3VirIntEnAttente.Location = New System.Drawing.Point(0, 0)
        xtcFrame3VirIntEnAttente.Name = "xtcFrame3VirIntEnAttente"
        ' Makes the transfer tab the one shown first. Reordering the TabPages array alone would
        ' not change which page opens, because the selection is set explicitly here.
        xtcFrame3VirIntEnAttente.SelectedTabPage = xtpFrame3VirIntEnAttenteDetailVirement
        ' This is only an initial size, because Dock Fill makes the control take the size of
        ' kpFrame3_81 once layout resumes. The page size of 1047 × 330 is 8 pixels narrower and 29
        ' shorter, the room left for the border and the bottom header row.
        xtcFrame3VirIntEnAttente.Size = New System.Drawing.Size(1055, 359)
        xtcFrame3VirIntEnAttente.TabIndex = 3
        ' TabPages order sets the order of the headers: transfer detail first, beneficiary second.
        ' A page created above but missing from this array is never shown.
        xtcFrame3VirIntEnAttente.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {xtpFrame3VirIntEnAttenteDetailVirement, xtpFrame3VirIntEnAttenteDetailBenef})
        '
        'xtpFrame3VirIntEnAttenteDetailVirement
        '
        xtpFrame3VirIntEnAttenteDetailVirement.Controls.Add(lcFrame3VirIntEnAttenteDetailVirement)
        xtpFrame3VirIntEnAttenteDetailVirement.Name = "xtpFrame3VirIntEnAttenteDetailVirement"
        xtpFrame3VirIntEnAttenteDetailVirement.Size = New System.Drawing.Size(1047, 330)
        ' Header text of the first tab. The groups inside the page carry their own captions, so
        ' this text only labels the tab header.
        xtpFrame3VirIntEnAttenteDetailVirement.Text = "Détail du virement international"
        '
        'lcFrame3VirIntEnAttenteDetailVirement
        '
        lcFrame3VirIntEnAttenteDetailVirement.AllowCustomizationMenu = False
        ' Seventeen controls are registered with this layout control: sixteen value labels and the
        ' Motif memo. Each one is also bound to a layout item through Control further down, and
        ' both steps must be kept in step when a field is added or removed.
        lcFrame3VirIntEnAttenteDetailVirement.Controls.Add(lblFrame3VirIntEnAttenteDetailVirementBICBqeInter)
        lcFrame3VirIntEnAttenteDetailVirement.Controls.Add(lblFrame3VirIntEnAttenteDetailVirementCodePaysBqeInter)
        lcFrame3VirIntEnAttenteDetailVirement.Controls.Add(lblFrame3VirIntEnAttenteDetailVirementAD3BqeInter)
        lcFrame3VirIntEnAttenteDetailVirement.Controls.Add(lblFrame3VirIntEnAttenteDetailVirementAD2BqeInter)
        lcFrame3VirIntEnAttenteDetailVirement.Controls.Add(lblFrame3VirIntEnAttenteDetailVirementAD1BqeInter)
        lcFrame3VirIntEnAttenteDetailVirement.Controls.Add(lblFrame3VirIntEnAttenteDetailVirementNomBqeInter)
        lcFrame3VirIntEnAttenteDetailVirement.Controls.Add(lblFrame3VirIntEnAttenteDetailVirementReseignementsCompl)
        lcFrame3VirIntEnAttenteDetailVirement.Controls.Add(lblFrame3VirIntEnAttenteDetailVirementAchatDevise)
        lcFrame3VirIntEnAttenteDetailVirement.Controls.Add(meFrame3VirIntEnAttenteDetailVirementMotif)
        lcFrame3VirIntEnAttenteDetailVirement.Controls.Add(lblFrame3VirIntEnAttenteDetailVirementModeReglement)
        lcFrame3VirIntEnAttenteDetailVirement.Controls.Add(lblFrame3VirIntEnAttenteDetailVirementFrais)
        lcFrame3VirIntEnAttenteDetailVirement.Controls.Add(lblFrame3VirIntEnAttenteDetailVirementCodeEco)
        lcFrame3VirIntEnAttenteDetailVirement.Controls.Add(lblFrame3VirIntEnAttenteDetailVirementCodePays)
        lcFrame3VirIntEnAttenteDetailVirement.Controls.Add(lblFrame3VirIntEnAttenteDetailVirementReference)
        lcFrame3VirIntEnAttenteDetailVirement.Controls.Add(lblFrame3VirIntEnAttenteDetailVirementExecutionPrev)
        lcFrame3VirIntEnAttenteDetailVirement.Controls.Add(lblFrame3VirIntEnAttenteDetailVirementEquivalent)
        lcFrame3VirIntEnAttenteDetailVirement.Controls.Add(lblFrame3VirIntEnAttenteDetailVirementMontant)
        ' Fill docking makes the layout control cover the whole page. The root group's 1047 × 330
        ' size therefore tracks the page when the window is resized.
        lcFrame3VirIntEnAttenteDetailVirement.Dock = System.Windows.Forms.DockStyle.Fill
        lcFrame3VirIntEnAttenteDetailVirement.Location = New System.Drawing.Point(0, 0)
        lcFrame3VirIntEnAttenteDetailVirement.Name = "lcFrame3VirIntEnAttenteDetailVirement"
        ' Root ties the control to its top-level group. All group and item positions below are
        ' measured from this group's origin at (0, 0).
        lcFrame3VirIntEnAttenteDetailVirement.Root = lcgFrame3VirIntEnAttenteDetailVirement
        lcFrame3VirIntEnAttenteDetailVirement.Size = New System.Drawing.Size(1047, 330)
        lcFrame3VirIntEnAttenteDetailVirement.TabIndex = 0
        lcFrame3VirIntEnAttenteDetailVirement.Text = "LayoutControl2"
        '
        'lblFrame3VirIntEnAttenteDetailVirementBICBqeInter
        '
        lblFrame3VirIntEnAttenteDetailVirementBICBqeInter.Location = New System.Drawing.Point(709, 234)
        ' The Location just set follows a rule: x is the column start plus the caption width plus
        ' 18, and y is the group top plus the item top plus 32. Here 548 + 143 + 18 = 709 and 82 +
        ' 120 + 32 = 234, matching the BIC item at (0, 120) inside the intermediary-bank group at
        ' (548, 82).
        lblFrame3VirIntEnAttenteDetailVirementBICBqeInter.Name = "lblFrame3VirIntEnAttenteDetailVirementBICBqeInter"
        ' Right-column labels take width = item width − caption width − 8, so 475 − 143 − 8 = 324,
        ' and height = item height − 4, so 24 − 4 = 20. These stored values match what the layout
        ' derives from the item geometry, so they should be updated together with any item resize.
        lblFrame3VirIntEnAttenteDetailVirementBICBqeInter.Size = New System.Drawing.Size(324, 20)
        ' StyleController links the label's appearance to the hosting layout control. Appearance
        ' settings made on lcFrame3VirIntEnAttenteDetailVirement therefore reach every value cell
        ' of this tab.
        lblFrame3VirIntEnAttenteDetailVirementBICBqeInter.StyleController = lcFrame3VirIntEnAttenteDetailVirement
        ' TabIndex values run from 20 down to 4 in the same order the controls are added to the
        ' layout control, starting with the right column and ending with Montant.
        lblFrame3VirIntEnAttenteDetailVirementBICBqeInter.TabIndex = 20
        '
        'lblFrame3VirIntEnAttenteDetailVirementCodePaysBqeInter
        '
        lblFrame3VirIntEnAttenteDetailVirementCodePaysBqeInter.Location = New System.Drawing.Point(709, 210)
        lblFrame3VirIntEnAttenteDetailVirementCodePaysBqeInter.Name = "lblFrame3VirIntEnAttenteDetailVirementCodePaysBqeInter"
        lblFrame3VirIntEnAttenteDetailVirementCodePaysBqeInter.Size = New System.Drawing.Size(324, 20)
        lblFrame3VirIntEnAttenteDetailVirementCodePaysBqeInter.StyleController = lcFrame3VirIntEnAttenteDetailVirement
        ' Intermediary-bank labels are spaced 24 pixels apart, one per 24-pixel item: name at 114,
        ' address lines at 138, 162 and 186, country code at 210, BIC at 234.
        lblFrame3VirIntEnAttenteDetailVirementCodePaysBqeInter.TabIndex = 19
        '
        'lblFrame3VirIntEnAttenteDetailVirementAD3BqeInter
        '
        lblFrame3VirIntEnAttenteDetailVirementAD3BqeInter.Location = New System.Drawing.Point(709, 186)
        lblFrame3VirIntEnAttenteDetailVirementAD3BqeInter.Name = "lblFrame3VirIntEnAttenteDetailVirementAD3BqeInter"
        lblFrame3VirIntEnAttenteDetailVirementAD3BqeInter.Size = New System.Drawing.Size(324, 20)
        lblFrame3VirIntEnAttenteDetailVirementAD3BqeInter.StyleController = lcFrame3VirIntEnAttenteDetailVirement
        lblFrame3VirIntEnAttenteDetailVirementAD3BqeInter.TabIndex = 18
        '
        'lblFrame3VirIntEnAttenteDetailVirementAD2BqeInter
        '
        lblFrame3VirIntEnAttenteDetailVirementAD2BqeInter.Location = New System.Drawing.Point(709, 162)
        lblFrame3VirIntEnAttenteDetailVirementAD2BqeInter.Name = "lblFrame3VirIntEnAttenteDetailVirementAD2BqeInter"
        lblFrame3VirIntEnAttenteDetailVirementAD2BqeInter.Size = New System.Drawing.Size(324, 20)
        lblFrame3VirIntEnAttenteDetailVirementAD2BqeInter.StyleController = lcFrame3VirIntEnAttenteDetailVirement
        lblFrame3VirIntEnAttenteDetailVirementAD2BqeInter.TabIndex = 17
        '
        'lblFrame3VirIntEnAttenteDetailVirementAD1BqeInter
        '
        lblFrame3VirIntEnAttenteDetailVirementAD1BqeInter.Location = New System.Drawing.Point(709, 138)
        lblFrame3VirIntEnAttenteDetailVirementAD1BqeInter.Name = "lblFrame3VirIntEnAttenteDetailVirementAD1BqeInter"
        lblFrame3VirIntEnAttenteDetailVirementAD1BqeInter.Size = New System.Drawing.Size(324, 20)
        lblFrame3VirIntEnAttenteDetailVirementAD1BqeInter.StyleController = lcFrame3VirIntEnAttenteDetailVirement
        lblFrame3VirIntEnAttenteDetailVirementAD1BqeInter.TabIndex = 16
        '
        'lblFrame3VirIntEnAttenteDetailVirementNomBqeInter
        '
        lblFrame3VirIntEnAttenteDetailVirementNomBqeInter.Location = New System.Drawing.Point(709, 114)
        lblFrame3VirIntEnAttenteDetailVirementNomBqeInter.Name = "lblFrame3VirIntEnAttenteDetailVirementNomBqeInter"
        lblFrame3VirIntEnAttenteDetailVirementNomBqeInter.Size = New System.Drawing.Size(324, 20)
        lblFrame3VirIntEnAttenteDetailVirementNomBqeInter.StyleController = lcFrame3VirIntEnAttenteDetailVirement
        lblFrame3VirIntEnAttenteDetailVirementNomBqeInter.TabIndex = 15
        '
        'lblFrame3VirIntEnAttenteDetailVirementReseignementsCompl
        '
        lblFrame3VirIntEnAttenteDetailVirementReseignementsCompl.Location = New System.Drawing.Point(709, 56)
        ' The Options group starts at the top of the right column. Its two labels therefore sit at
        ' y = 0 + 24 + 32 = 56 (this one) and 0 + 0 + 32 = 32 (Achat devise). The field and its
        ' layout item are both spelled Reseignements and must be referenced that way.
        lblFrame3VirIntEnAttenteDetailVirementReseignementsCompl.Name = "lblFrame3VirIntEnAttenteDetailVirementReseignementsCompl"
        lblFrame3VirIntEnAttenteDetailVirementReseignementsCompl.Size = New System.Drawing.Size(324, 20)
        lblFrame3VirIntEnAttenteDetailVirementReseignementsCompl.StyleController = lcFrame3VirIntEnAttenteDetailVirement
        lblFrame3VirIntEnAttenteDetailVirementReseignementsCompl.TabIndex = 14
        '
        'lblFrame3VirIntEnAttenteDetailVirementAchatDevise
        '
        lblFrame3VirIntEnAttenteDetailVirementAchatDevise.Location = New System.Drawing.Point(709, 32)
        lblFrame3VirIntEnAttenteDetailVirementAchatDevise.Name = "lblFrame3VirIntEnAttenteDetailVirementAchatDevise"
        lblFrame3VirIntEnAttenteDetailVirementAchatDevise.Size = New System.Drawing.Size(324, 20)
        lblFrame3VirIntEnAttenteDetailVirementAchatDevise.StyleController = lcFrame3VirIntEnAttenteDetailVirement
        lblFrame3VirIntEnAttenteDetailVirementAchatDevise.TabIndex = 13
        '
        'meFrame3VirIntEnAttenteDetailVirementMotif
        '
        meFrame3VirIntEnAttenteDetailVirementMotif.Location = New System.Drawing.Point(161, 254)
        meFrame3VirIntEnAttenteDetailVirementMotif.Name = "meFrame3VirIntEnAttenteDetailVirementMotif"
        ' Sets a fixed RGB background colour on the memo. It only takes effect when UseBackColor
        ' is True in the next assignment.
        meFrame3VirIntEnAttenteDetailVirementMotif.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        ' UseBackColor is driven by TurboDLL.General.gblnAfficherLogoTurbo, read once at build
        ' time. When that flag is True the memo shows the colour above; when False it keeps the
        ' default background. Nothing here reads the flag again, so a later change does not alter
        ' this memo.
        meFrame3VirIntEnAttenteDetailVirementMotif.Properties.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        meFrame3VirIntEnAttenteDetailVirementMotif.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' ReadOnly keeps the memo display-only, like the labels around it, so the reason text
        ' cannot be changed from this panel.
        meFrame3VirIntEnAttenteDetailVirementMotif.Properties.ReadOnly = True
        ' No scroll bars are drawn, so the box looks like the plain value labels around it. Its
        ' visible height is bounded by the Motif item's fixed 47-pixel height.
        meFrame3VirIntEnAttenteDetailVirementMotif.Properties.ScrollBars = System.Windows.Forms.ScrollBars.None
        ' Follows the same size rule as the labels: 519 − 143 − 8 = 368 wide and 47 − 4 = 43 high.
        meFrame3VirIntEnAttenteDetailVirementMotif.Size = New System.Drawing.Size(368, 43)
        meFrame3VirIntEnAttenteDetailVirementMotif.StyleController = lcFrame3VirIntEnAttenteDetailVirement
        meFrame3VirIntEnAttenteDetailVirementMotif.TabIndex = 12
        '
        'lblFrame3VirIntEnAttenteDetailVirementModeReglement
        '
        lblFrame3VirIntEnAttenteDetailVirementModeReglement.Location = New System.Drawing.Point(161, 220)
        lblFrame3VirIntEnAttenteDetailVirementModeReglement.Name = "lblFrame3VirIntEnAttenteDetailVirementModeReglement"
        ' Left-column labels are 368 wide, from item width 519 − caption width 143 − 8. Their x is
        ' 0 + 143 + 18 = 161 because the detail group starts at the left edge of the tab.
        lblFrame3VirIntEnAttenteDetailVirementModeReglement.Size = New System.Drawing.Size(368, 20)
        lblFrame3VirIntEnAttenteDetailVirementModeReglement.StyleController = lcFrame3VirIntEnAttenteDetailVirement
        lblFrame3VirIntEnAttenteDetailVirementModeReglement.TabIndex = 11
        '
        'lblFrame3VirIntEnAttenteDetailVirementFrais
        '
        lblFrame3VirIntEnAttenteDetailVirementFrais.Location = New System.Drawing.Point(161, 196)
        lblFrame3VirIntEnAttenteDetailVirementFrais.Name = "lblFrame3VirIntEnAttenteDetailVirementFrais"
        lblFrame3VirIntEnAttenteDetailVirementFrais.Size = New System.Drawing.Size(368, 20)
        lblFrame3VirIntEnAttenteDetailVirementFrais.StyleController = lcFrame3VirIntEnAttenteDetailVirement
        lblFrame3VirIntEnAttenteDetailVirementFrais.TabIndex = 10
        '
        'lblFrame3VirIntEnAttenteDetailVirementCodeEco
        '
        lblFrame3VirIntEnAttenteDetailVirementCodeEco.Location = New System.Drawing.Point(161, 172)
        lblFrame3VirIntEnAttenteDetailVirementCodeEco.Name = "lblFrame3VirIntEnAttenteDetailVirementCodeEco"
        lblFrame3VirIntEnAttenteDetailVirementCodeEco.Size = New System.Drawing.Size(368, 20)
        lblFrame3VirIntEnAttenteDetailVirementCodeEco.StyleController = lcFrame3VirIntEnAttenteDetailVirement
        lblFrame3VirIntEnAttenteDetailVirementCodeEco.TabIndex = 9
        '
        'lblFrame3VirIntEnAttenteDetailVirementCodePays
        '
        lblFrame3VirIntEnAttenteDetailVirementCodePays.Location = New System.Drawing.Point(161, 148)
        lblFrame3VirIntEnAttenteDetailVirementCodePays.Name = "lblFrame3VirIntEnAttenteDetailVirementCodePays"
        lblFrame3VirIntEnAttenteDetailVirementCodePays.Size = New System.Drawing.Size(368, 20)
        lblFrame3VirIntEnAttenteDetailVirementCodePays.StyleController = lcFrame3VirIntEnAttenteDetailVirement
        lblFrame3VirIntEnAttenteDetailVirementCodePays.TabIndex = 8
        '
        'lblFrame3VirIntEnAttenteDetailVirementReference
        '
        lblFrame3VirIntEnAttenteDetailVirementReference.Location = New System.Drawing.Point(161, 114)
        lblFrame3VirIntEnAttenteDetailVirementReference.Name = "lblFrame3VirIntEnAttenteDetailVirementReference"
        lblFrame3VirIntEnAttenteDetailVirementReference.Size = New System.Drawing.Size(368, 20)
        lblFrame3VirIntEnAttenteDetailVirementReference.StyleController = lcFrame3VirIntEnAttenteDetailVirement
        lblFrame3VirIntEnAttenteDetailVirementReference.TabIndex = 7
        '
        'lblFrame3VirIntEnAttenteDetailVirementExecutionPrev
        '
        lblFrame3VirIntEnAttenteDetailVirementExecutionPrev.Location = New System.Drawing.Point(161, 90)
        ' Label y values on the left jump by 10 wherever a spacer sits between rows. Equivalent is
        ' at 56, but planned execution is at 90 rather than 80, because the spacer at item y 48
        ' adds 10 before the next 24-pixel row.
        lblFrame3VirIntEnAttenteDetailVirementExecutionPrev.Name = "lblFrame3VirIntEnAttenteDetailVirementExecutionPrev"
        lblFrame3VirIntEnAttenteDetailVirementExecutionPrev.Size = New System.Drawing.Size(368, 20)
        lblFrame3VirIntEnAttenteDetailVirementExecutionPrev.StyleController = lcFrame3VirIntEnAttenteDetailVirement
        lblFrame3VirIntEnAttenteDetailVirementExecutionPrev.TabIndex = 6
        '
        'lblFrame3VirIntEnAttenteDetailVirementEquivalent
        '
        lblFrame3VirIntEnAttenteDetailVirementEquivalent.Location = New System.Drawing.Point(161, 56)
        lblFrame3VirIntEnAttenteDetailVirementEquivalent.Name = "lblFrame3VirIntEnAttenteDetailVirementEquivalent"
        lblFrame3VirIntEnAttenteDetailVirementEquivalent.Size = New System.Drawing.Size(368, 20)
        lblFrame3VirIntEnAttenteDetailVirementEquivalent.StyleController = lcFrame3VirIntEnAttenteDetailVirement
        lblFrame3VirIntEnAttenteDetailVirementEquivalent.TabIndex = 5
        '
        'lblFrame3VirIntEnAttenteDetailVirementMontant
        '
        lblFrame3VirIntEnAttenteDetailVirementMontant.Location = New System.Drawing.Point(161, 32)
        ' Montant is the first row of the left column, with its item at (0, 0). Its label
        ' therefore lands at (0 + 143 + 18, 0 + 0 + 32) = (161, 32).
        lblFrame3VirIntEnAttenteDetailVirementMontant.Name = "lblFrame3VirIntEnAttenteDetailVirementMontant"
        lblFrame3VirIntEnAttenteDetailVirementMontant.Size = New System.Drawing.Size(368, 20)
        lblFrame3VirIntEnAttenteDetailVirementMontant.StyleController = lcFrame3VirIntEnAttenteDetailVirement
        lblFrame3VirIntEnAttenteDetailVirementMontant.TabIndex = 4
        '
        'lcgFrame3VirIntEnAttenteDetailVirement
        '
        lcgFrame3VirIntEnAttenteDetailVirement.CustomizationFormText = "Root"
        ' The root draws no border, and with TextVisible False below it shows no caption either.
        ' The visible frames and titles come only from the nested groups.
        lcgFrame3VirIntEnAttenteDetailVirement.GroupBordersVisible = False
        ' Six items fill the transfer tab. On the left, the detail group sits over an empty space;
        ' the splitter divides the columns; on the right, the Options group, the intermediary-bank
        ' group and an empty space are stacked. Screen position comes from each item's Location
        ' set further down, not from the order of this array.
        lcgFrame3VirIntEnAttenteDetailVirement.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiFrame3VirIntEnAttenteDetailVirement4, lcgFrame3VirIntEnAttenteDetailVirementDetail, siFrame3VirIntEnAttente2, esiFrame3VirIntEnAttenteDetailVirement5, lcgFrame3VirIntEnAttenteDetailVirementOption, lcgFrame3VirIntEnAttenteDetailVirementBanqueIntermediaire})
        lcgFrame3VirIntEnAttenteDetailVirement.Location = New System.Drawing.Point(0, 0)
        lcgFrame3VirIntEnAttenteDetailVirement.Name = "Root"
        ' The 1047 width is the left column (543) plus the splitter (5) plus the right column
        ' (499). The 330 height is 303 + 27 on the left and 82 + 178 + 70 on the right.
        lcgFrame3VirIntEnAttenteDetailVirement.Size = New System.Drawing.Size(1047, 330)
        ' Zero spacing around the root's children is what lets the column sizes add up exactly to
        ' 1047 × 330, with no gaps between neighbouring items.
        lcgFrame3VirIntEnAttenteDetailVirement.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3VirIntEnAttenteDetailVirement.Text = "Root"
        lcgFrame3VirIntEnAttenteDetailVirement.TextVisible = False
        '
        'esiFrame3VirIntEnAttenteDetailVirement4
        '
        esiFrame3VirIntEnAttenteDetailVirement4.CustomizationFormText = "EmptySpaceItem1"
        ' Placed directly under the detail group at y 303 and as wide as it (543), this empty
        ' space takes whatever height is left: 330 − 303 = 27.
        esiFrame3VirIntEnAttenteDetailVirement4.Location = New System.Drawing.Point(0, 303)
        ' A 1 × 1 minimum lets this filler shrink almost to nothing on a short tab. The detail
        ' group above keeps its rows instead of being squeezed.
        esiFrame3VirIntEnAttenteDetailVirement4.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3VirIntEnAttenteDetailVirement4.Name = "esiFrame3VirIntEnAttenteDetailVirement4"
        esiFrame3VirIntEnAttenteDetailVirement4.Size = New System.Drawing.Size(543, 27)
        ' Custom size constraints make the MinSize and MaxSize values on an item take effect. The
        ' same setting appears on every item whose size is bounded in this method.
        esiFrame3VirIntEnAttenteDetailVirement4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3VirIntEnAttenteDetailVirement4.Text = "esiFrame3VirIntEnAttenteDetailVirement4"
        esiFrame3VirIntEnAttenteDetailVirement4.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgFrame3VirIntEnAttenteDetailVirementDetail
        '
        lcgFrame3VirIntEnAttenteDetailVirementDetail.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' CustomizationFormText equals the caption here, while many items below keep a generic
        ' LayoutControlItem name. It only appears in the layout customization form, which
        ' AllowCustomizationMenu False keeps out of the right-click menu.
        lcgFrame3VirIntEnAttenteDetailVirementDetail.CustomizationFormText = "Détail du virement sélectionné"
        ' Twelve items stack in the left column as four blocks separated by three 10-pixel
        ' spacers. The blocks are: Montant and its equivalent; planned execution and reference;
        ' country code, economic code, fees and settlement mode; and finally the taller Motif row.
        lcgFrame3VirIntEnAttenteDetailVirementDetail.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiFrame3VirIntEnAttenteDetailVirement3, lciFrame3VirIntEnAttenteDetailVirementModeReglement, lciFrame3VirIntEnAttenteDetailVirementFrais, lciFrame3VirIntEnAttenteDetailVirementCodeEco, lciFrame3VirIntEnAttenteDetailVirementCodePays, esiFrame3VirIntEnAttenteDetailVirement2, lciFrame3VirIntEnAttenteDetailVirementReference, lciFrame3VirIntEnAttenteDetailVirementExecutionPrev, esiFrame3VirIntEnAttenteDetailVirement1, lciFrame3VirIntEnAttenteDetailVirementEquivalent, lciFrame3VirIntEnAttenteDetailVirementMontant, lciFrame3VirIntEnAttenteDetailVirementMotif})
        lcgFrame3VirIntEnAttenteDetailVirementDetail.Location = New System.Drawing.Point(0, 0)
        lcgFrame3VirIntEnAttenteDetailVirementDetail.Name = "lcgFrame3VirIntEnAttenteDetailVirementDetail"
        ' Padding (9, 9, 1, 1) gives left, right, top and bottom space inside the group frame.
        ' Every captioned group in this method uses it, and each such group ends up 24 wider than
        ' its items, here 543 − 519.
        lcgFrame3VirIntEnAttenteDetailVirementDetail.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        ' The 303 height is the rows ending at 269 (Motif at 222 + 47) plus 34 for caption and
        ' padding. Every captioned group here is its content height plus 34; for example, Options
        ' is 48 + 34 = 82.
        lcgFrame3VirIntEnAttenteDetailVirementDetail.Size = New System.Drawing.Size(543, 303)
        lcgFrame3VirIntEnAttenteDetailVirementDetail.Text = "Détail du virement sélectionné"
        '
        'esiFrame3VirIntEnAttenteDetailVirement3
        '
        esiFrame3VirIntEnAttenteDetailVirement3.CustomizationFormText = "EmptySpaceItem9"
        ' Third spacer, between the fees and settlement block ending at 212 and the Motif row
        ' starting at 222.
        esiFrame3VirIntEnAttenteDetailVirement3.Location = New System.Drawing.Point(0, 212)
        ' MaxSize (0, 10) with MinSize (1, 10) pins the height to 10, while a 0 width sets no
        ' upper bound. The spacer therefore stretches with the column but never grows taller.
        esiFrame3VirIntEnAttenteDetailVirement3.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3VirIntEnAttenteDetailVirement3.MinSize = New System.Drawing.Size(1, 10)
        esiFrame3VirIntEnAttenteDetailVirement3.Name = "esiFrame3VirIntEnAttenteDetailVirement3"
        esiFrame3VirIntEnAttenteDetailVirement3.Size = New System.Drawing.Size(519, 10)
        esiFrame3VirIntEnAttenteDetailVirement3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3VirIntEnAttenteDetailVirement3.Text = "esiFrame3VirIntEnAttenteDetailVirement3"
        esiFrame3VirIntEnAttenteDetailVirement3.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame3VirIntEnAttenteDetailVirementModeReglement
        '
        lciFrame3VirIntEnAttenteDetailVirementModeReglement.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' UseFont must be True for the bold Tahoma caption font to override the default
        ' appearance. Without it, the Font assignment above has no visible effect.
        lciFrame3VirIntEnAttenteDetailVirementModeReglement.AppearanceItemCaption.Options.UseFont = True
        ' Control binds the value label to this item. From then on the item, not the label's own
        ' Location, decides where the label sits and how large it is.
        lciFrame3VirIntEnAttenteDetailVirementModeReglement.Control = lblFrame3VirIntEnAttenteDetailVirementModeReglement
        lciFrame3VirIntEnAttenteDetailVirementModeReglement.CustomizationFormText = "LayoutControlItem24"
        ' Settlement mode is the last row of the third block: 116 + 3 × 24 = 188.
        lciFrame3VirIntEnAttenteDetailVirementModeReglement.Location = New System.Drawing.Point(0, 188)
        ' The row has a fixed 24-pixel height and no width limit. It keeps its height as the
        ' window grows and widens with the column when the splitter moves.
        lciFrame3VirIntEnAttenteDetailVirementModeReglement.MaxSize = New System.Drawing.Size(0, 24)
        ' The 310-pixel minimum width leaves 310 − 143 = 167 pixels for the value beside the
        ' 143-pixel caption when the column is narrowed.
        lciFrame3VirIntEnAttenteDetailVirementModeReglement.MinSize = New System.Drawing.Size(310, 24)
        lciFrame3VirIntEnAttenteDetailVirementModeReglement.Name = "lciFrame3VirIntEnAttenteDetailVirementModeReglement"
        lciFrame3VirIntEnAttenteDetailVirementModeReglement.Size = New System.Drawing.Size(519, 24)
        lciFrame3VirIntEnAttenteDetailVirementModeReglement.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntEnAttenteDetailVirementModeReglement.Text = "Mode de règlement :"
        ' Every caption on this tab is 143 wide, which is why all values start at the same x. A
        ' longer caption needs this width raised on every item of the tab, or the value columns
        ' stop lining up.
        lciFrame3VirIntEnAttenteDetailVirementModeReglement.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3VirIntEnAttenteDetailVirementFrais
        '
        lciFrame3VirIntEnAttenteDetailVirementFrais.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirIntEnAttenteDetailVirementFrais.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirIntEnAttenteDetailVirementFrais.Control = lblFrame3VirIntEnAttenteDetailVirementFrais
        lciFrame3VirIntEnAttenteDetailVirementFrais.CustomizationFormText = "LayoutControlItem23"
        ' Fees sit one row above settlement mode: 188 − 24 = 164.
        lciFrame3VirIntEnAttenteDetailVirementFrais.Location = New System.Drawing.Point(0, 164)
        lciFrame3VirIntEnAttenteDetailVirementFrais.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirIntEnAttenteDetailVirementFrais.MinSize = New System.Drawing.Size(310, 24)
        lciFrame3VirIntEnAttenteDetailVirementFrais.Name = "lciFrame3VirIntEnAttenteDetailVirementFrais"
        lciFrame3VirIntEnAttenteDetailVirementFrais.Size = New System.Drawing.Size(519, 24)
        lciFrame3VirIntEnAttenteDetailVirementFrais.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntEnAttenteDetailVirementFrais.Text = "Frais :"
        lciFrame3VirIntEnAttenteDetailVirementFrais.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3VirIntEnAttenteDetailVirementCodeEco
        '
        lciFrame3VirIntEnAttenteDetailVirementCodeEco.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirIntEnAttenteDetailVirementCodeEco.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirIntEnAttenteDetailVirementCodeEco.Control = lblFrame3VirIntEnAttenteDetailVirementCodeEco
        lciFrame3VirIntEnAttenteDetailVirementCodeEco.CustomizationFormText = "LayoutControlItem22"
        ' Economic code sits at 140 = 116 + 24, the second row of the third block.
        lciFrame3VirIntEnAttenteDetailVirementCodeEco.Location = New System.Drawing.Point(0, 140)
        lciFrame3VirIntEnAttenteDetailVirementCodeEco.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirIntEnAttenteDetailVirementCodeEco.MinSize = New System.Drawing.Size(310, 24)
        lciFrame3VirIntEnAttenteDetailVirementCodeEco.Name = "lciFrame3VirIntEnAttenteDetailVirementCodeEco"
        lciFrame3VirIntEnAttenteDetailVirementCodeEco.Size = New System.Drawing.Size(519, 24)
        lciFrame3VirIntEnAttenteDetailVirementCodeEco.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntEnAttenteDetailVirementCodeEco.Text = "Code économique :"
        lciFrame3VirIntEnAttenteDetailVirementCodeEco.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3VirIntEnAttenteDetailVirementCodePays
        '
        lciFrame3VirIntEnAttenteDetailVirementCodePays.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirIntEnAttenteDetailVirementCodePays.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirIntEnAttenteDetailVirementCodePays.Control = lblFrame3VirIntEnAttenteDetailVirementCodePays
        lciFrame3VirIntEnAttenteDetailVirementCodePays.CustomizationFormText = "LayoutControlItem21"
        ' Country code opens the third block at 116: the spacer at 106 plus its 10-pixel height.
        lciFrame3VirIntEnAttenteDetailVirementCodePays.Location = New System.Drawing.Point(0, 116)
        lciFrame3VirIntEnAttenteDetailVirementCodePays.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirIntEnAttenteDetailVirementCodePays.MinSize = New System.Drawing.Size(310, 24)
        lciFrame3VirIntEnAttenteDetailVirementCodePays.Name = "lciFrame3VirIntEnAttenteDetailVirementCodePays"
        lciFrame3VirIntEnAttenteDetailVirementCodePays.Size = New System.Drawing.Size(519, 24)
        lciFrame3VirIntEnAttenteDetailVirementCodePays.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntEnAttenteDetailVirementCodePays.Text = "Code pays :"
        lciFrame3VirIntEnAttenteDetailVirementCodePays.TextSize = New System.Drawing.Size(143, 13)
        '
        'esiFrame3VirIntEnAttenteDetailVirement2
        '
        esiFrame3VirIntEnAttenteDetailVirement2.CustomizationFormText = "EmptySpaceItem8"
        ' Second spacer. The reference row ends at 106 and the country-code row begins at 116.
        esiFrame3VirIntEnAttenteDetailVirement2.Location = New System.Drawing.Point(0, 106)
        esiFrame3VirIntEnAttenteDetailVirement2.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3VirIntEnAttenteDetailVirement2.MinSize = New System.Drawing.Size(1, 10)
        esiFrame3VirIntEnAttenteDetailVirement2.Name = "esiFrame3VirIntEnAttenteDetailVirement2"
        esiFrame3VirIntEnAttenteDetailVirement2.Size = New System.Drawing.Size(519, 10)
        esiFrame3VirIntEnAttenteDetailVirement2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3VirIntEnAttenteDetailVirement2.Text = "esiFrame3VirIntEnAttenteDetailVirement2"
        esiFrame3VirIntEnAttenteDetailVirement2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame3VirIntEnAttenteDetailVirementReference
        '
        lciFrame3VirIntEnAttenteDetailVirementReference.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirIntEnAttenteDetailVirementReference.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirIntEnAttenteDetailVirementReference.Control = lblFrame3VirIntEnAttenteDetailVirementReference
        lciFrame3VirIntEnAttenteDetailVirementReference.CustomizationFormText = "LayoutControlItem20"
        ' Reference sits at 82 = 58 + 24, directly under the planned-execution row.
        lciFrame3VirIntEnAttenteDetailVirementReference.Location = New System.Drawing.Point(0, 82)
        lciFrame3VirIntEnAttenteDetailVirementReference.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirIntEnAttenteDetailVirementReference.MinSize = New System.Drawing.Size(310, 24)
        lciFrame3VirIntEnAttenteDetailVirementReference.Name = "lciFrame3VirIntEnAttenteDetailVirementReference"
        lciFrame3VirIntEnAttenteDetailVirementReference.Size = New System.Drawing.Size(519, 24)
        lciFrame3VirIntEnAttenteDetailVirementReference.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntEnAttenteDetailVirementReference.Text = "Référence :"
        lciFrame3VirIntEnAttenteDetailVirementReference.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3VirIntEnAttenteDetailVirementExecutionPrev
        '
        lciFrame3VirIntEnAttenteDetailVirementExecutionPrev.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirIntEnAttenteDetailVirementExecutionPrev.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirIntEnAttenteDetailVirementExecutionPrev.Control = lblFrame3VirIntEnAttenteDetailVirementExecutionPrev
        lciFrame3VirIntEnAttenteDetailVirementExecutionPrev.CustomizationFormText = "LayoutControlItem19"
        ' Planned execution opens the second block at 58: 48 for the two amount rows plus the
        ' 10-pixel spacer.
        lciFrame3VirIntEnAttenteDetailVirementExecutionPrev.Location = New System.Drawing.Point(0, 58)
        lciFrame3VirIntEnAttenteDetailVirementExecutionPrev.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirIntEnAttenteDetailVirementExecutionPrev.MinSize = New System.Drawing.Size(310, 24)
        lciFrame3VirIntEnAttenteDetailVirementExecutionPrev.Name = "lciFrame3VirIntEnAttenteDetailVirementExecutionPrev"
        lciFrame3VirIntEnAttenteDetailVirementExecutionPrev.Size = New System.Drawing.Size(519, 24)
        lciFrame3VirIntEnAttenteDetailVirementExecutionPrev.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntEnAttenteDetailVirementExecutionPrev.Text = "Exécution prévisionnelle :"
        lciFrame3VirIntEnAttenteDetailVirementExecutionPrev.TextSize = New System.Drawing.Size(143, 13)
        '
        'esiFrame3VirIntEnAttenteDetailVirement1
        '
        esiFrame3VirIntEnAttenteDetailVirement1.CustomizationFormText = "EmptySpaceItem7"
        ' First spacer, placed right after the Montant and equivalent rows (2 × 24 = 48).
        esiFrame3VirIntEnAttenteDetailVirement1.Location = New System.Drawing.Point(0, 48)
        esiFrame3VirIntEnAttenteDetailVirement1.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3VirIntEnAttenteDetailVirement1.MinSize = New System.Drawing.Size(1, 10)
        esiFrame3VirIntEnAttenteDetailVirement1.Name = "esiFrame3VirIntEnAttenteDetailVirement1"
        esiFrame3VirIntEnAttenteDetailVirement1.Size = New System.Drawing.Size(519, 10)
        esiFrame3VirIntEnAttenteDetailVirement1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3VirIntEnAttenteDetailVirement1.Text = "esiFrame3VirIntEnAttenteDetailVirement1"
        esiFrame3VirIntEnAttenteDetailVirement1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame3VirIntEnAttenteDetailVirementEquivalent
        '
        lciFrame3VirIntEnAttenteDetailVirementEquivalent.Control = lblFrame3VirIntEnAttenteDetailVirementEquivalent
        lciFrame3VirIntEnAttenteDetailVirementEquivalent.CustomizationFormText = "LayoutControlItem18"
        ' The equivalent row sits directly under Montant and has no bold caption font. It reads as
        ' a continuation of the amount rather than a field of its own.
        lciFrame3VirIntEnAttenteDetailVirementEquivalent.Location = New System.Drawing.Point(0, 24)
        lciFrame3VirIntEnAttenteDetailVirementEquivalent.MaxSize = New System.Drawing.Size(0, 24)
        ' Its minimum width is 190, lower than the 310 used by the other left-column rows, so this
        ' continuation row is the last to constrain how narrow the column can go.
        lciFrame3VirIntEnAttenteDetailVirementEquivalent.MinSize = New System.Drawing.Size(190, 24)
        lciFrame3VirIntEnAttenteDetailVirementEquivalent.Name = "lciFrame3VirIntEnAttenteDetailVirementEquivalent"
        lciFrame3VirIntEnAttenteDetailVirementEquivalent.Size = New System.Drawing.Size(519, 24)
        lciFrame3VirIntEnAttenteDetailVirementEquivalent.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' A single-space caption hides the caption text, while TextSize still reserves the
        ' 143-pixel caption column. The equivalent value therefore lines up under the Montant
        ' value. The second and third address lines on both tabs use the same device.
        lciFrame3VirIntEnAttenteDetailVirementEquivalent.Text = " "
        lciFrame3VirIntEnAttenteDetailVirementEquivalent.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3VirIntEnAttenteDetailVirementMontant
        '
        lciFrame3VirIntEnAttenteDetailVirementMontant.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirIntEnAttenteDetailVirementMontant.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirIntEnAttenteDetailVirementMontant.Control = lblFrame3VirIntEnAttenteDetailVirementMontant
        lciFrame3VirIntEnAttenteDetailVirementMontant.CustomizationFormText = "LayoutControlItem17"
        lciFrame3VirIntEnAttenteDetailVirementMontant.Location = New System.Drawing.Point(0, 0)
        lciFrame3VirIntEnAttenteDetailVirementMontant.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirIntEnAttenteDetailVirementMontant.MinSize = New System.Drawing.Size(310, 24)
        lciFrame3VirIntEnAttenteDetailVirementMontant.Name = "lciFrame3VirIntEnAttenteDetailVirementMontant"
        lciFrame3VirIntEnAttenteDetailVirementMontant.Size = New System.Drawing.Size(519, 24)
        lciFrame3VirIntEnAttenteDetailVirementMontant.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntEnAttenteDetailVirementMontant.Text = "Montant :"
        lciFrame3VirIntEnAttenteDetailVirementMontant.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3VirIntEnAttenteDetailVirementMotif
        '
        lciFrame3VirIntEnAttenteDetailVirementMotif.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirIntEnAttenteDetailVirementMotif.AppearanceItemCaption.Options.UseFont = True
        ' UseTextOptions must be True for the vertical alignment below to apply, the same rule
        ' UseFont follows for the font.
        lciFrame3VirIntEnAttenteDetailVirementMotif.AppearanceItemCaption.Options.UseTextOptions = True
        ' Top alignment keeps the Motif caption level with the first line of the memo, instead of
        ' centring it in the 47-pixel row.
        lciFrame3VirIntEnAttenteDetailVirementMotif.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        ' This is the only item bound to an editor rather than a label. Both the memo's Properties
        ' and this item take part in the BeginInit and EndInit pairs.
        lciFrame3VirIntEnAttenteDetailVirementMotif.Control = meFrame3VirIntEnAttenteDetailVirementMotif
        lciFrame3VirIntEnAttenteDetailVirementMotif.CustomizationFormText = "Motif :"
        ' Motif follows the third spacer at 212 + 10 = 222. Its 47-pixel height ends the column's
        ' content at 269.
        lciFrame3VirIntEnAttenteDetailVirementMotif.Location = New System.Drawing.Point(0, 222)
        ' The height is pinned at 47, roughly two label rows, and the width has no limit.
        lciFrame3VirIntEnAttenteDetailVirementMotif.MaxSize = New System.Drawing.Size(0, 47)
        lciFrame3VirIntEnAttenteDetailVirementMotif.MinSize = New System.Drawing.Size(310, 47)
        lciFrame3VirIntEnAttenteDetailVirementMotif.Name = "lciFrame3VirIntEnAttenteDetailVirementMotif"
        lciFrame3VirIntEnAttenteDetailVirementMotif.Size = New System.Drawing.Size(519, 47)
        lciFrame3VirIntEnAttenteDetailVirementMotif.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntEnAttenteDetailVirementMotif.Text = "Motif :"
        lciFrame3VirIntEnAttenteDetailVirementMotif.TextSize = New System.Drawing.Size(143, 13)
        '
        'siFrame3VirIntEnAttente2
        '
        siFrame3VirIntEnAttente2.AllowHotTrack = True
        siFrame3VirIntEnAttente2.CustomizationFormText = "SplitterItem2"
        ' The splitter starts where the left column ends (x 543) and is 5 wide, so the right
        ' column begins at 548. Moving the splitter shifts this boundary for every item on both
        ' sides.
        siFrame3VirIntEnAttente2.Location = New System.Drawing.Point(543, 0)
        siFrame3VirIntEnAttente2.Name = "siFrame3VirIntEnAttente2"
        ' A height of 330 spans the full tab. Dragging it resizes the detail group and its filler
        ' on the left together with all three right-column items.
        siFrame3VirIntEnAttente2.Size = New System.Drawing.Size(5, 330)
        '
        'esiFrame3VirIntEnAttenteDetailVirement5
        '
        esiFrame3VirIntEnAttenteDetailVirement5.CustomizationFormText = "EmptySpaceItem1"
        ' The right-column filler begins where the intermediary-bank group ends, at 82 + 178 =
        ' 260, and fills the remaining 330 − 260 = 70.
        esiFrame3VirIntEnAttenteDetailVirement5.Location = New System.Drawing.Point(548, 260)
        ' Its 110 × 30 minimum is larger than the left filler's 1 × 1, so at least 30 pixels of
        ' blank space stay below the bank group.
        esiFrame3VirIntEnAttenteDetailVirement5.MinSize = New System.Drawing.Size(110, 30)
        esiFrame3VirIntEnAttenteDetailVirement5.Name = "esiFrame3VirIntEnAttenteDetailVirement5"
        esiFrame3VirIntEnAttenteDetailVirement5.Size = New System.Drawing.Size(499, 70)
        esiFrame3VirIntEnAttenteDetailVirement5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3VirIntEnAttenteDetailVirement5.Text = "esiFrame3VirIntEnAttenteDetailVirement5"
        esiFrame3VirIntEnAttenteDetailVirement5.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgFrame3VirIntEnAttenteDetailVirementOption
        '
        lcgFrame3VirIntEnAttenteDetailVirementOption.CustomizationFormText = "Options"
        ' Two rows: Achat devise at the top (y 0), with additional information below it (y 24).
        lcgFrame3VirIntEnAttenteDetailVirementOption.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3VirIntEnAttenteDetailVirementReseignementsCompl, lciFrame3VirIntEnAttenteDetailVirementAchatDevise})
        ' Top of the right column, at x 548 = 543 + 5.
        lcgFrame3VirIntEnAttenteDetailVirementOption.Location = New System.Drawing.Point(548, 0)
        lcgFrame3VirIntEnAttenteDetailVirementOption.Name = "lcgFrame3VirIntEnAttenteDetailVirementOption"
        lcgFrame3VirIntEnAttenteDetailVirementOption.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        ' Height 82 = 2 rows × 24 + 34; width 499 = 475 item width + 24, the same margins as the
        ' left group.
        lcgFrame3VirIntEnAttenteDetailVirementOption.Size = New System.Drawing.Size(499, 82)
        lcgFrame3VirIntEnAttenteDetailVirementOption.Text = "Options"
        '
        'lciFrame3VirIntEnAttenteDetailVirementReseignementsCompl
        '
        lciFrame3VirIntEnAttenteDetailVirementReseignementsCompl.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirIntEnAttenteDetailVirementReseignementsCompl.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirIntEnAttenteDetailVirementReseignementsCompl.Control = lblFrame3VirIntEnAttenteDetailVirementReseignementsCompl
        lciFrame3VirIntEnAttenteDetailVirementReseignementsCompl.CustomizationFormText = "Renseignements compl. :"
        lciFrame3VirIntEnAttenteDetailVirementReseignementsCompl.Location = New System.Drawing.Point(0, 24)
        lciFrame3VirIntEnAttenteDetailVirementReseignementsCompl.MaxSize = New System.Drawing.Size(0, 24)
        ' Right-column rows use a 277 minimum width, against 310 on the left, leaving 277 − 143 =
        ' 134 pixels for the value.
        lciFrame3VirIntEnAttenteDetailVirementReseignementsCompl.MinSize = New System.Drawing.Size(277, 24)
        lciFrame3VirIntEnAttenteDetailVirementReseignementsCompl.Name = "lciFrame3VirIntEnAttenteDetailVirementReseignementsCompl"
        lciFrame3VirIntEnAttenteDetailVirementReseignementsCompl.Size = New System.Drawing.Size(475, 24)
        lciFrame3VirIntEnAttenteDetailVirementReseignementsCompl.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntEnAttenteDetailVirementReseignementsCompl.Text = "Renseignements compl. :"
        lciFrame3VirIntEnAttenteDetailVirementReseignementsCompl.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3VirIntEnAttenteDetailVirementAchatDevise
        '
        lciFrame3VirIntEnAttenteDetailVirementAchatDevise.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirIntEnAttenteDetailVirementAchatDevise.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirIntEnAttenteDetailVirementAchatDevise.Control = lblFrame3VirIntEnAttenteDetailVirementAchatDevise
        lciFrame3VirIntEnAttenteDetailVirementAchatDevise.CustomizationFormText = "Achat devise :"
        lciFrame3VirIntEnAttenteDetailVirementAchatDevise.Location = New System.Drawing.Point(0, 0)
        lciFrame3VirIntEnAttenteDetailVirementAchatDevise.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirIntEnAttenteDetailVirementAchatDevise.MinSize = New System.Drawing.Size(277, 24)
        lciFrame3VirIntEnAttenteDetailVirementAchatDevise.Name = "lciFrame3VirIntEnAttenteDetailVirementAchatDevise"
        lciFrame3VirIntEnAttenteDetailVirementAchatDevise.Size = New System.Drawing.Size(475, 24)
        lciFrame3VirIntEnAttenteDetailVirementAchatDevise.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntEnAttenteDetailVirementAchatDevise.Text = "Achat devise :"
        lciFrame3VirIntEnAttenteDetailVirementAchatDevise.TextSize = New System.Drawing.Size(143, 13)
        '
        'lcgFrame3VirIntEnAttenteDetailVirementBanqueIntermediaire
        '
        lcgFrame3VirIntEnAttenteDetailVirementBanqueIntermediaire.CustomizationFormText = "Banque intermédiaire"
        ' Six rows in order: name, three address lines, country code, BIC. Only the first address
        ' line carries the Adresse caption; the next two are blank continuation rows.
        lcgFrame3VirIntEnAttenteDetailVirementBanqueIntermediaire.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3VirIntEnAttenteDetailVirementNomBqeInter, lciFrame3VirIntEnAttenteDetailVirementAD1BqeInter, lciFrame3VirIntEnAttenteDetailVirementAD2BqeInter, lciFrame3VirIntEnAttenteDetailVirementAD3BqeInter, lciFrame3VirIntEnAttenteDetailVirementCodePaysBqeInter, lciFrame3VirIntEnAttenteDetailVirementBICBqeInter})
        ' Placed directly under the Options group, at y 82, which equals that group's height.
        lcgFrame3VirIntEnAttenteDetailVirementBanqueIntermediaire.Location = New System.Drawing.Point(548, 82)
        lcgFrame3VirIntEnAttenteDetailVirementBanqueIntermediaire.Name = "lcgFrame3VirIntEnAttenteDetailVirementBanqueIntermediaire"
        lcgFrame3VirIntEnAttenteDetailVirementBanqueIntermediaire.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        ' Height 178 = 6 rows × 24 + 34.
        lcgFrame3VirIntEnAttenteDetailVirementBanqueIntermediaire.Size = New System.Drawing.Size(499, 178)
        lcgFrame3VirIntEnAttenteDetailVirementBanqueIntermediaire.Text = "Banque intermédiaire"
        '
        'lciFrame3VirIntEnAttenteDetailVirementNomBqeInter
        '
        lciFrame3VirIntEnAttenteDetailVirementNomBqeInter.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirIntEnAttenteDetailVirementNomBqeInter.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirIntEnAttenteDetailVirementNomBqeInter.Control = lblFrame3VirIntEnAttenteDetailVirementNomBqeInter
        lciFrame3VirIntEnAttenteDetailVirementNomBqeInter.CustomizationFormText = "Nom :"
        lciFrame3VirIntEnAttenteDetailVirementNomBqeInter.Location = New System.Drawing.Point(0, 0)
        lciFrame3VirIntEnAttenteDetailVirementNomBqeInter.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirIntEnAttenteDetailVirementNomBqeInter.MinSize = New System.Drawing.Size(277, 24)
        lciFrame3VirIntEnAttenteDetailVirementNomBqeInter.Name = "lciFrame3VirIntEnAttenteDetailVirementNomBqeInter"
        lciFrame3VirIntEnAttenteDetailVirementNomBqeInter.Size = New System.Drawing.Size(475, 24)
        lciFrame3VirIntEnAttenteDetailVirementNomBqeInter.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntEnAttenteDetailVirementNomBqeInter.Text = "Nom :"
        lciFrame3VirIntEnAttenteDetailVirementNomBqeInter.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3VirIntEnAttenteDetailVirementAD1BqeInter
        '
        lciFrame3VirIntEnAttenteDetailVirementAD1BqeInter.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirIntEnAttenteDetailVirementAD1BqeInter.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirIntEnAttenteDetailVirementAD1BqeInter.Control = lblFrame3VirIntEnAttenteDetailVirementAD1BqeInter
        lciFrame3VirIntEnAttenteDetailVirementAD1BqeInter.CustomizationFormText = "Adresse :"
        ' First address line at 24, directly under the name.
        lciFrame3VirIntEnAttenteDetailVirementAD1BqeInter.Location = New System.Drawing.Point(0, 24)
        lciFrame3VirIntEnAttenteDetailVirementAD1BqeInter.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirIntEnAttenteDetailVirementAD1BqeInter.MinSize = New System.Drawing.Size(277, 24)
        lciFrame3VirIntEnAttenteDetailVirementAD1BqeInter.Name = "lciFrame3VirIntEnAttenteDetailVirementAD1BqeInter"
        lciFrame3VirIntEnAttenteDetailVirementAD1BqeInter.Size = New System.Drawing.Size(475, 24)
        lciFrame3VirIntEnAttenteDetailVirementAD1BqeInter.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntEnAttenteDetailVirementAD1BqeInter.Text = "Adresse :"
        lciFrame3VirIntEnAttenteDetailVirementAD1BqeInter.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3VirIntEnAttenteDetailVirementAD2BqeInter
        '
        lciFrame3VirIntEnAttenteDetailVirementAD2BqeInter.Control = lblFrame3VirIntEnAttenteDetailVirementAD2BqeInter
        ' Even the customization-form text is a single space. This row and the third address line
        ' show no caption anywhere.
        lciFrame3VirIntEnAttenteDetailVirementAD2BqeInter.CustomizationFormText = " "
        ' Second address line at 48 = 2 × 24.
        lciFrame3VirIntEnAttenteDetailVirementAD2BqeInter.Location = New System.Drawing.Point(0, 48)
        lciFrame3VirIntEnAttenteDetailVirementAD2BqeInter.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirIntEnAttenteDetailVirementAD2BqeInter.MinSize = New System.Drawing.Size(277, 24)
        lciFrame3VirIntEnAttenteDetailVirementAD2BqeInter.Name = "lciFrame3VirIntEnAttenteDetailVirementAD2BqeInter"
        lciFrame3VirIntEnAttenteDetailVirementAD2BqeInter.Size = New System.Drawing.Size(475, 24)
        lciFrame3VirIntEnAttenteDetailVirementAD2BqeInter.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' No bold font is set on this item, unlike the captioned rows, because its caption is
        ' blank.
        lciFrame3VirIntEnAttenteDetailVirementAD2BqeInter.Text = " "
        lciFrame3VirIntEnAttenteDetailVirementAD2BqeInter.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3VirIntEnAttenteDetailVirementAD3BqeInter
        '
        lciFrame3VirIntEnAttenteDetailVirementAD3BqeInter.Control = lblFrame3VirIntEnAttenteDetailVirementAD3BqeInter
        lciFrame3VirIntEnAttenteDetailVirementAD3BqeInter.CustomizationFormText = " "
        ' Third address line at 72 = 3 × 24.
        lciFrame3VirIntEnAttenteDetailVirementAD3BqeInter.Location = New System.Drawing.Point(0, 72)
        lciFrame3VirIntEnAttenteDetailVirementAD3BqeInter.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirIntEnAttenteDetailVirementAD3BqeInter.MinSize = New System.Drawing.Size(277, 24)
        lciFrame3VirIntEnAttenteDetailVirementAD3BqeInter.Name = "lciFrame3VirIntEnAttenteDetailVirementAD3BqeInter"
        lciFrame3VirIntEnAttenteDetailVirementAD3BqeInter.Size = New System.Drawing.Size(475, 24)
        lciFrame3VirIntEnAttenteDetailVirementAD3BqeInter.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntEnAttenteDetailVirementAD3BqeInter.Text = " "
        lciFrame3VirIntEnAttenteDetailVirementAD3BqeInter.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3VirIntEnAttenteDetailVirementCodePaysBqeInter
        '
        lciFrame3VirIntEnAttenteDetailVirementCodePaysBqeInter.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirIntEnAttenteDetailVirementCodePaysBqeInter.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirIntEnAttenteDetailVirementCodePaysBqeInter.Control = lblFrame3VirIntEnAttenteDetailVirementCodePaysBqeInter
        lciFrame3VirIntEnAttenteDetailVirementCodePaysBqeInter.CustomizationFormText = "Code pays :"
        ' Country code at 96 = 4 × 24.
        lciFrame3VirIntEnAttenteDetailVirementCodePaysBqeInter.Location = New System.Drawing.Point(0, 96)
        lciFrame3VirIntEnAttenteDetailVirementCodePaysBqeInter.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirIntEnAttenteDetailVirementCodePaysBqeInter.MinSize = New System.Drawing.Size(277, 24)
        lciFrame3VirIntEnAttenteDetailVirementCodePaysBqeInter.Name = "lciFrame3VirIntEnAttenteDetailVirementCodePaysBqeInter"
        lciFrame3VirIntEnAttenteDetailVirementCodePaysBqeInter.Size = New System.Drawing.Size(475, 24)
        lciFrame3VirIntEnAttenteDetailVirementCodePaysBqeInter.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntEnAttenteDetailVirementCodePaysBqeInter.Text = "Code pays :"
        lciFrame3VirIntEnAttenteDetailVirementCodePaysBqeInter.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3VirIntEnAttenteDetailVirementBICBqeInter
        '
        lciFrame3VirIntEnAttenteDetailVirementBICBqeInter.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirIntEnAttenteDetailVirementBICBqeInter.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirIntEnAttenteDetailVirementBICBqeInter.Control = lblFrame3VirIntEnAttenteDetailVirementBICBqeInter
        lciFrame3VirIntEnAttenteDetailVirementBICBqeInter.CustomizationFormText = "BIC :"
        ' BIC is the last row, ending the content at 120 + 24 = 144, which the group's 178 height
        ' covers with the usual 34.
        lciFrame3VirIntEnAttenteDetailVirementBICBqeInter.Location = New System.Drawing.Point(0, 120)
        lciFrame3VirIntEnAttenteDetailVirementBICBqeInter.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirIntEnAttenteDetailVirementBICBqeInter.MinSize = New System.Drawing.Size(277, 24)
        lciFrame3VirIntEnAttenteDetailVirementBICBqeInter.Name = "lciFrame3VirIntEnAttenteDetailVirementBICBqeInter"
        lciFrame3VirIntEnAttenteDetailVirementBICBqeInter.Size = New System.Drawing.Size(475, 24)
        lciFrame3VirIntEnAttenteDetailVirementBICBqeInter.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntEnAttenteDetailVirementBICBqeInter.Text = "BIC :"
        lciFrame3VirIntEnAttenteDetailVirementBICBqeInter.TextSize = New System.Drawing.Size(143, 13)
        '
        'xtpFrame3VirIntEnAttenteDetailBenef
        '
        xtpFrame3VirIntEnAttenteDetailBenef.Controls.Add(lcFrame3VirIntEnAttenteDetailBenef)
        xtpFrame3VirIntEnAttenteDetailBenef.Name = "xtpFrame3VirIntEnAttenteDetailBenef"
        ' Same size as the first page, 1047 × 330, so both layouts are built against one page
        ' size.
        xtpFrame3VirIntEnAttenteDetailBenef.Size = New System.Drawing.Size(1047, 330)
        ' Header text of the second tab, shown after the transfer tab because of the TabPages
        ' order.
        xtpFrame3VirIntEnAttenteDetailBenef.Text = "Détail du bénéficiaire"
        '
        'lcFrame3VirIntEnAttenteDetailBenef
        '
        lcFrame3VirIntEnAttenteDetailBenef.AllowCustomizationMenu = False
        ' Sixteen labels are registered with this tab's layout control. There is no editor on this
        ' tab, so every value cell here is a plain label.
        lcFrame3VirIntEnAttenteDetailBenef.Controls.Add(lblFrame3VirIntEnAttenteDetailBenefCodePays)
        lcFrame3VirIntEnAttenteDetailBenef.Controls.Add(lblFrame3VirIntEnAttenteDetailBenefBIC)
        lcFrame3VirIntEnAttenteDetailBenef.Controls.Add(lblFrame3VirIntEnAttenteDetailBenefAdresseBanque3)
        lcFrame3VirIntEnAttenteDetailBenef.Controls.Add(lblFrame3VirIntEnAttenteDetailBenefAdresseBanque2)
        lcFrame3VirIntEnAttenteDetailBenef.Controls.Add(lblFrame3VirIntEnAttenteDetailBenefAdresseBanque1)
        lcFrame3VirIntEnAttenteDetailBenef.Controls.Add(lblFrame3VirIntEnAttenteDetailBenefNomBanque)
        lcFrame3VirIntEnAttenteDetailBenef.Controls.Add(lblFrame3VirIntEnAttenteDetailBenefCodePaysBDF)
        lcFrame3VirIntEnAttenteDetailBenef.Controls.Add(lblFrame3VirIntEnAttenteDetailBenefIdentenfiantNational)
        lcFrame3VirIntEnAttenteDetailBenef.Controls.Add(lblFrame3VirIntEnAttenteDetailBenefTelephone)
        lcFrame3VirIntEnAttenteDetailBenef.Controls.Add(lblFrame3VirIntEnAttenteDetailBenefAdresseBenef3)
        lcFrame3VirIntEnAttenteDetailBenef.Controls.Add(lblFrame3VirIntEnAttenteDetailBenefAdresseBenef2)
        lcFrame3VirIntEnAttenteDetailBenef.Controls.Add(lblFrame3VirIntEnAttenteDetailBenefAdresseBenef1)
        lcFrame3VirIntEnAttenteDetailBenef.Controls.Add(lblFrame3VirIntEnAttenteDetailBenefIBAN)
        lcFrame3VirIntEnAttenteDetailBenef.Controls.Add(lblFrame3VirIntEnAttenteDetailBenefCompteBancaire)
        lcFrame3VirIntEnAttenteDetailBenef.Controls.Add(lblFrame3VirIntEnAttenteDetailBenefNomBenef)
        lcFrame3VirIntEnAttenteDetailBenef.Controls.Add(lblFrame3VirIntEnAttenteDetailBenefCodeBenef)
        ' Fill docking makes this layout control follow the page size, just as on the first tab.
        lcFrame3VirIntEnAttenteDetailBenef.Dock = System.Windows.Forms.DockStyle.Fill
        lcFrame3VirIntEnAttenteDetailBenef.Location = New System.Drawing.Point(0, 0)
        lcFrame3VirIntEnAttenteDetailBenef.Name = "lcFrame3VirIntEnAttenteDetailBenef"
        ' The root group for this tab. The two captioned groups, the splitter and the fillers are
        ' added to it below.
        lcFrame3VirIntEnAttenteDetailBenef.Root = lcgFrame3VirIntEnAttenteDetailBenef
        lcFrame3VirIntEnAttenteDetailBenef.Size = New System.Drawing.Size(1047, 330)
        lcFrame3VirIntEnAttenteDetailBenef.TabIndex = 1
        lcFrame3VirIntEnAttenteDetailBenef.Text = "LayoutControl1"
        '
        'lblFrame3VirIntEnAttenteDetailBenefCodePays
        '
        lblFrame3VirIntEnAttenteDetailBenefCodePays.Location = New System.Drawing.Point(678, 154)
        ' Bank-group labels are 355 wide, from 491 − 128 − 8, and sit at x = 532 + 128 + 18 = 678.
        ' The caption column on this tab is 128 rather than 143.
        lblFrame3VirIntEnAttenteDetailBenefCodePays.Name = "lblFrame3VirIntEnAttenteDetailBenefCodePays"
        ' Height 21 rather than 20, because the matching country-code item is 25 high: 25 − 4 =
        ' 21. Rows of 24 and 25 alternate in the bank group, so these label heights alternate 20
        ' and 21.
        lblFrame3VirIntEnAttenteDetailBenefCodePays.Size = New System.Drawing.Size(355, 21)
        lblFrame3VirIntEnAttenteDetailBenefCodePays.StyleController = lcFrame3VirIntEnAttenteDetailBenef
        lblFrame3VirIntEnAttenteDetailBenefCodePays.TabIndex = 19
        '
        'lblFrame3VirIntEnAttenteDetailBenefBIC
        '
        lblFrame3VirIntEnAttenteDetailBenefBIC.Location = New System.Drawing.Point(678, 130)
        ' BIC label y = 0 + 98 + 32 = 130.
        lblFrame3VirIntEnAttenteDetailBenefBIC.Name = "lblFrame3VirIntEnAttenteDetailBenefBIC"
        lblFrame3VirIntEnAttenteDetailBenefBIC.Size = New System.Drawing.Size(355, 20)
        lblFrame3VirIntEnAttenteDetailBenefBIC.StyleController = lcFrame3VirIntEnAttenteDetailBenef
        lblFrame3VirIntEnAttenteDetailBenefBIC.TabIndex = 18
        '
        'lblFrame3VirIntEnAttenteDetailBenefAdresseBanque3
        '
        lblFrame3VirIntEnAttenteDetailBenefAdresseBanque3.Location = New System.Drawing.Point(678, 105)
        ' Third bank-address label at 105 = 73 + 32.
        lblFrame3VirIntEnAttenteDetailBenefAdresseBanque3.Name = "lblFrame3VirIntEnAttenteDetailBenefAdresseBanque3"
        lblFrame3VirIntEnAttenteDetailBenefAdresseBanque3.Size = New System.Drawing.Size(355, 21)
        lblFrame3VirIntEnAttenteDetailBenefAdresseBanque3.StyleController = lcFrame3VirIntEnAttenteDetailBenef
        lblFrame3VirIntEnAttenteDetailBenefAdresseBanque3.TabIndex = 17
        '
        'lblFrame3VirIntEnAttenteDetailBenefAdresseBanque2
        '
        lblFrame3VirIntEnAttenteDetailBenefAdresseBanque2.Location = New System.Drawing.Point(678, 81)
        lblFrame3VirIntEnAttenteDetailBenefAdresseBanque2.Name = "lblFrame3VirIntEnAttenteDetailBenefAdresseBanque2"
        lblFrame3VirIntEnAttenteDetailBenefAdresseBanque2.Size = New System.Drawing.Size(355, 20)
        lblFrame3VirIntEnAttenteDetailBenefAdresseBanque2.StyleController = lcFrame3VirIntEnAttenteDetailBenef
        lblFrame3VirIntEnAttenteDetailBenefAdresseBanque2.TabIndex = 16
        '
        'lblFrame3VirIntEnAttenteDetailBenefAdresseBanque1
        '
        lblFrame3VirIntEnAttenteDetailBenefAdresseBanque1.Location = New System.Drawing.Point(678, 56)
        ' First bank address at 56 = 24 + 32. It is one pixel taller than the name label above it
        ' because its row is 25 high.
        lblFrame3VirIntEnAttenteDetailBenefAdresseBanque1.Name = "lblFrame3VirIntEnAttenteDetailBenefAdresseBanque1"
        lblFrame3VirIntEnAttenteDetailBenefAdresseBanque1.Size = New System.Drawing.Size(355, 21)
        lblFrame3VirIntEnAttenteDetailBenefAdresseBanque1.StyleController = lcFrame3VirIntEnAttenteDetailBenef
        lblFrame3VirIntEnAttenteDetailBenefAdresseBanque1.TabIndex = 15
        '
        'lblFrame3VirIntEnAttenteDetailBenefNomBanque
        '
        lblFrame3VirIntEnAttenteDetailBenefNomBanque.Location = New System.Drawing.Point(678, 32)
        ' The bank name opens the right column at (678, 32).
        lblFrame3VirIntEnAttenteDetailBenefNomBanque.Name = "lblFrame3VirIntEnAttenteDetailBenefNomBanque"
        lblFrame3VirIntEnAttenteDetailBenefNomBanque.Size = New System.Drawing.Size(355, 20)
        lblFrame3VirIntEnAttenteDetailBenefNomBanque.StyleController = lcFrame3VirIntEnAttenteDetailBenef
        lblFrame3VirIntEnAttenteDetailBenefNomBanque.TabIndex = 14
        '
        'lblFrame3VirIntEnAttenteDetailBenefCodePaysBDF
        '
        lblFrame3VirIntEnAttenteDetailBenefCodePaysBDF.Location = New System.Drawing.Point(146, 278)
        ' Left-column labels on this tab are 367 wide, from 503 − 128 − 8, and sit at x = 0 + 128
        ' + 18 = 146. This row is at 278 = 246 + 32.
        lblFrame3VirIntEnAttenteDetailBenefCodePaysBDF.Name = "lblFrame3VirIntEnAttenteDetailBenefCodePaysBDF"
        lblFrame3VirIntEnAttenteDetailBenefCodePaysBDF.Size = New System.Drawing.Size(367, 20)
        lblFrame3VirIntEnAttenteDetailBenefCodePaysBDF.StyleController = lcFrame3VirIntEnAttenteDetailBenef
        lblFrame3VirIntEnAttenteDetailBenefCodePaysBDF.TabIndex = 13
        '
        'lblFrame3VirIntEnAttenteDetailBenefIdentenfiantNational
        '
        lblFrame3VirIntEnAttenteDetailBenefIdentenfiantNational.Location = New System.Drawing.Point(146, 254)
        ' The label field is spelled Identenfiant, while the layout item that shows it is spelled
        ' IdentifiantNational. A search for one spelling will not find the other. Its y is 254 =
        ' 222 + 32.
        lblFrame3VirIntEnAttenteDetailBenefIdentenfiantNational.Name = "lblFrame3VirIntEnAttenteDetailBenefIdentenfiantNational"
        lblFrame3VirIntEnAttenteDetailBenefIdentenfiantNational.Size = New System.Drawing.Size(367, 20)
        lblFrame3VirIntEnAttenteDetailBenefIdentenfiantNational.StyleController = lcFrame3VirIntEnAttenteDetailBenef
        lblFrame3VirIntEnAttenteDetailBenefIdentenfiantNational.TabIndex = 12
        '
        'lblFrame3VirIntEnAttenteDetailBenefTelephone
        '
        lblFrame3VirIntEnAttenteDetailBenefTelephone.Location = New System.Drawing.Point(146, 220)
        ' Telephone at 220 = 188 + 32, the last row before the third spacer.
        lblFrame3VirIntEnAttenteDetailBenefTelephone.Name = "lblFrame3VirIntEnAttenteDetailBenefTelephone"
        lblFrame3VirIntEnAttenteDetailBenefTelephone.Size = New System.Drawing.Size(367, 20)
        lblFrame3VirIntEnAttenteDetailBenefTelephone.StyleController = lcFrame3VirIntEnAttenteDetailBenef
        lblFrame3VirIntEnAttenteDetailBenefTelephone.TabIndex = 11
        '
        'lblFrame3VirIntEnAttenteDetailBenefAdresseBenef3
        '
        lblFrame3VirIntEnAttenteDetailBenefAdresseBenef3.Location = New System.Drawing.Point(146, 196)
        lblFrame3VirIntEnAttenteDetailBenefAdresseBenef3.Name = "lblFrame3VirIntEnAttenteDetailBenefAdresseBenef3"
        lblFrame3VirIntEnAttenteDetailBenefAdresseBenef3.Size = New System.Drawing.Size(367, 20)
        lblFrame3VirIntEnAttenteDetailBenefAdresseBenef3.StyleController = lcFrame3VirIntEnAttenteDetailBenef
        lblFrame3VirIntEnAttenteDetailBenefAdresseBenef3.TabIndex = 10
        '
        'lblFrame3VirIntEnAttenteDetailBenefAdresseBenef2
        '
        lblFrame3VirIntEnAttenteDetailBenefAdresseBenef2.Location = New System.Drawing.Point(146, 172)
        lblFrame3VirIntEnAttenteDetailBenefAdresseBenef2.Name = "lblFrame3VirIntEnAttenteDetailBenefAdresseBenef2"
        lblFrame3VirIntEnAttenteDetailBenefAdresseBenef2.Size = New System.Drawing.Size(367, 20)
        lblFrame3VirIntEnAttenteDetailBenefAdresseBenef2.StyleController = lcFrame3VirIntEnAttenteDetailBenef
        lblFrame3VirIntEnAttenteDetailBenefAdresseBenef2.TabIndex = 9
        '
        'lblFrame3VirIntEnAttenteDetailBenefAdresseBenef1
        '
        lblFrame3VirIntEnAttenteDetailBenefAdresseBenef1.Location = New System.Drawing.Point(146, 148)
        ' Address labels at 148, 172 and 196 step by 24, following their items at 116, 140 and
        ' 164.
        lblFrame3VirIntEnAttenteDetailBenefAdresseBenef1.Name = "lblFrame3VirIntEnAttenteDetailBenefAdresseBenef1"
        lblFrame3VirIntEnAttenteDetailBenefAdresseBenef1.Size = New System.Drawing.Size(367, 20)
        lblFrame3VirIntEnAttenteDetailBenefAdresseBenef1.StyleController = lcFrame3VirIntEnAttenteDetailBenef
        lblFrame3VirIntEnAttenteDetailBenefAdresseBenef1.TabIndex = 8
        '
        'lblFrame3VirIntEnAttenteDetailBenefIBAN
        '
        lblFrame3VirIntEnAttenteDetailBenefIBAN.Location = New System.Drawing.Point(146, 114)
        ' IBAN label at 114 = 82 + 32. The spacer at 48 is why the account rows start at 58 + 32 =
        ' 90 rather than 80.
        lblFrame3VirIntEnAttenteDetailBenefIBAN.Name = "lblFrame3VirIntEnAttenteDetailBenefIBAN"
        lblFrame3VirIntEnAttenteDetailBenefIBAN.Size = New System.Drawing.Size(367, 20)
        lblFrame3VirIntEnAttenteDetailBenefIBAN.StyleController = lcFrame3VirIntEnAttenteDetailBenef
        lblFrame3VirIntEnAttenteDetailBenefIBAN.TabIndex = 7
        '
        'lblFrame3VirIntEnAttenteDetailBenefCompteBancaire
        '
        lblFrame3VirIntEnAttenteDetailBenefCompteBancaire.Location = New System.Drawing.Point(146, 90)
        lblFrame3VirIntEnAttenteDetailBenefCompteBancaire.Name = "lblFrame3VirIntEnAttenteDetailBenefCompteBancaire"
        lblFrame3VirIntEnAttenteDetailBenefCompteBancaire.Size = New System.Drawing.Size(367, 20)
        lblFrame3VirIntEnAttenteDetailBenefCompteBancaire.StyleController = lcFrame3VirIntEnAttenteDetailBenef
        lblFrame3VirIntEnAttenteDetailBenefCompteBancaire.TabIndex = 6
        '
        'lblFrame3VirIntEnAttenteDetailBenefNomBenef
        '
        lblFrame3VirIntEnAttenteDetailBenefNomBenef.Location = New System.Drawing.Point(146, 56)
        ' Name at 56 = 24 + 32.
        lblFrame3VirIntEnAttenteDetailBenefNomBenef.Name = "lblFrame3VirIntEnAttenteDetailBenefNomBenef"
        lblFrame3VirIntEnAttenteDetailBenefNomBenef.Size = New System.Drawing.Size(367, 20)
        lblFrame3VirIntEnAttenteDetailBenefNomBenef.StyleController = lcFrame3VirIntEnAttenteDetailBenef
        lblFrame3VirIntEnAttenteDetailBenefNomBenef.TabIndex = 5
        '
        'lblFrame3VirIntEnAttenteDetailBenefCodeBenef
        '
        lblFrame3VirIntEnAttenteDetailBenefCodeBenef.Location = New System.Drawing.Point(146, 32)
        ' The beneficiary code is the first row of the left column, at (146, 32).
        lblFrame3VirIntEnAttenteDetailBenefCodeBenef.Name = "lblFrame3VirIntEnAttenteDetailBenefCodeBenef"
        lblFrame3VirIntEnAttenteDetailBenefCodeBenef.Size = New System.Drawing.Size(367, 20)
        lblFrame3VirIntEnAttenteDetailBenefCodeBenef.StyleController = lcFrame3VirIntEnAttenteDetailBenef
        lblFrame3VirIntEnAttenteDetailBenefCodeBenef.TabIndex = 4
        '
        'lcgFrame3VirIntEnAttenteDetailBenef
        '
        lcgFrame3VirIntEnAttenteDetailBenef.CustomizationFormText = "Root"
        ' As on the first tab, the root draws no frame or caption; only the nested groups are
        ' titled.
        lcgFrame3VirIntEnAttenteDetailBenef.GroupBordersVisible = False
        ' Five items: the beneficiary group and its filler on the left, the splitter, and the bank
        ' group and its filler on the right. This tab has no options or intermediary groups.
        lcgFrame3VirIntEnAttenteDetailBenef.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiFrame3VirIntEnAttenteDetailBenef4, siFrame3VirIntEnAttente1, esiFrame3VirIntEnAttenteDetailBenef5, lcgFrame3VirIntEnAttenteDetailBenefDetailBanque, lcgFrame3VirIntEnAttenteDetailBenefDetailBenef})
        lcgFrame3VirIntEnAttenteDetailBenef.Location = New System.Drawing.Point(0, 0)
        lcgFrame3VirIntEnAttenteDetailBenef.Name = "lcgFrame3VirIntEnAttenteDetailBenef"
        lcgFrame3VirIntEnAttenteDetailBenef.Size = New System.Drawing.Size(1047, 330)
        ' Zero spacing again lets the parts add up exactly: 527 + 5 + 515 = 1047 wide.
        lcgFrame3VirIntEnAttenteDetailBenef.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3VirIntEnAttenteDetailBenef.Text = "lcgFrame3VirIntEnAttenteDetailBenef"
        lcgFrame3VirIntEnAttenteDetailBenef.TextVisible = False
        '
        'esiFrame3VirIntEnAttenteDetailBenef4
        '
        esiFrame3VirIntEnAttenteDetailBenef4.CustomizationFormText = "EmptySpaceItem2"
        ' Sits under the beneficiary group (304 high) and fills 330 − 304 = 26.
        esiFrame3VirIntEnAttenteDetailBenef4.Location = New System.Drawing.Point(0, 304)
        esiFrame3VirIntEnAttenteDetailBenef4.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3VirIntEnAttenteDetailBenef4.Name = "esiFrame3VirIntEnAttenteDetailBenef4"
        ' Width 527 matches the beneficiary group, so this filler spans only the left column.
        esiFrame3VirIntEnAttenteDetailBenef4.Size = New System.Drawing.Size(527, 26)
        esiFrame3VirIntEnAttenteDetailBenef4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3VirIntEnAttenteDetailBenef4.Text = "esiFrame3VirIntEnAttenteDetailBenef4"
        esiFrame3VirIntEnAttenteDetailBenef4.TextSize = New System.Drawing.Size(0, 0)
        '
        'siFrame3VirIntEnAttente1
        '
        siFrame3VirIntEnAttente1.AllowHotTrack = True
        siFrame3VirIntEnAttente1.CustomizationFormText = "SplitterItem1"
        ' The splitter is at x 527, so the right column starts at 532. The two tabs' splitters are
        ' placed independently; the first tab's is at 543.
        siFrame3VirIntEnAttente1.Location = New System.Drawing.Point(527, 0)
        siFrame3VirIntEnAttente1.Name = "siFrame3VirIntEnAttente1"
        siFrame3VirIntEnAttente1.Size = New System.Drawing.Size(5, 330)
        '
        'esiFrame3VirIntEnAttenteDetailBenef5
        '
        esiFrame3VirIntEnAttenteDetailBenef5.CustomizationFormText = "EmptySpaceItem6"
        ' Begins under the bank group at y 181 and takes the remaining 330 − 181 = 149.
        esiFrame3VirIntEnAttenteDetailBenef5.Location = New System.Drawing.Point(532, 181)
        ' A 1 × 1 minimum here, unlike the first tab's right filler at 110 × 30, so this blank
        ' area can shrink almost entirely.
        esiFrame3VirIntEnAttenteDetailBenef5.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3VirIntEnAttenteDetailBenef5.Name = "esiFrame3VirIntEnAttenteDetailBenef5"
        esiFrame3VirIntEnAttenteDetailBenef5.Size = New System.Drawing.Size(515, 149)
        esiFrame3VirIntEnAttenteDetailBenef5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3VirIntEnAttenteDetailBenef5.Text = "esiFrame3VirIntEnAttenteDetailBenef5"
        esiFrame3VirIntEnAttenteDetailBenef5.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgFrame3VirIntEnAttenteDetailBenefDetailBanque
        '
        lcgFrame3VirIntEnAttenteDetailBenefDetailBanque.CustomizationFormText = "Détail de la banque du bénéficiaire"
        ' Six rows from top to bottom: bank name, three address lines, BIC, country code.
        lcgFrame3VirIntEnAttenteDetailBenefDetailBanque.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3VirIntEnAttenteDetailBenefNomBanque, lciFrame3VirIntEnAttenteDetailBenefAdresseBanque1, lciFrame3VirIntEnAttenteDetailBenefAdresseBanque2, lciFrame3VirIntEnAttenteDetailBenefAdresseBanque3, lciFrame3VirIntEnAttenteDetailBenefBIC, lciFrame3VirIntEnAttenteDetailBenefCodePays})
        ' Top of the right column, at x 532.
        lcgFrame3VirIntEnAttenteDetailBenefDetailBanque.Location = New System.Drawing.Point(532, 0)
        lcgFrame3VirIntEnAttenteDetailBenefDetailBanque.Name = "lcgFrame3VirIntEnAttenteDetailBenefDetailBanque"
        lcgFrame3VirIntEnAttenteDetailBenefDetailBanque.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        ' Height 181 = content 147 (last row at 122 + 25) + 34; width 515 = 491 + 24.
        lcgFrame3VirIntEnAttenteDetailBenefDetailBanque.Size = New System.Drawing.Size(515, 181)
        lcgFrame3VirIntEnAttenteDetailBenefDetailBanque.Text = "Détail de la banque du bénéficiaire"
        '
        'lciFrame3VirIntEnAttenteDetailBenefNomBanque
        '
        lciFrame3VirIntEnAttenteDetailBenefNomBanque.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirIntEnAttenteDetailBenefNomBanque.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirIntEnAttenteDetailBenefNomBanque.Control = lblFrame3VirIntEnAttenteDetailBenefNomBanque
        lciFrame3VirIntEnAttenteDetailBenefNomBanque.CustomizationFormText = "LayoutControlItem11"
        lciFrame3VirIntEnAttenteDetailBenefNomBanque.Location = New System.Drawing.Point(0, 0)
        lciFrame3VirIntEnAttenteDetailBenefNomBanque.MaxSize = New System.Drawing.Size(0, 24)
        ' Rows on this tab use a 330 minimum width with a 128 caption, leaving 202 pixels for the
        ' value.
        lciFrame3VirIntEnAttenteDetailBenefNomBanque.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3VirIntEnAttenteDetailBenefNomBanque.Name = "lciFrame3VirIntEnAttenteDetailBenefNomBanque"
        lciFrame3VirIntEnAttenteDetailBenefNomBanque.Size = New System.Drawing.Size(491, 24)
        lciFrame3VirIntEnAttenteDetailBenefNomBanque.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntEnAttenteDetailBenefNomBanque.Text = "Nom :"
        ' The caption column is 128 for every item on this tab, narrower than the 143 used on the
        ' transfer tab. Changing it on one item alone misaligns that value.
        lciFrame3VirIntEnAttenteDetailBenefNomBanque.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirIntEnAttenteDetailBenefAdresseBanque1
        '
        lciFrame3VirIntEnAttenteDetailBenefAdresseBanque1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirIntEnAttenteDetailBenefAdresseBanque1.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirIntEnAttenteDetailBenefAdresseBanque1.Control = lblFrame3VirIntEnAttenteDetailBenefAdresseBanque1
        lciFrame3VirIntEnAttenteDetailBenefAdresseBanque1.CustomizationFormText = "LayoutControlItem12"
        lciFrame3VirIntEnAttenteDetailBenefAdresseBanque1.Location = New System.Drawing.Point(0, 24)
        ' This row is 25 high, one pixel more than its neighbours. Heights alternate 24 and 25
        ' down the bank group, giving positions 0, 24, 49, 73, 98 and 122.
        lciFrame3VirIntEnAttenteDetailBenefAdresseBanque1.MaxSize = New System.Drawing.Size(0, 25)
        lciFrame3VirIntEnAttenteDetailBenefAdresseBanque1.MinSize = New System.Drawing.Size(330, 25)
        lciFrame3VirIntEnAttenteDetailBenefAdresseBanque1.Name = "lciFrame3VirIntEnAttenteDetailBenefAdresseBanque1"
        lciFrame3VirIntEnAttenteDetailBenefAdresseBanque1.Size = New System.Drawing.Size(491, 25)
        lciFrame3VirIntEnAttenteDetailBenefAdresseBanque1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntEnAttenteDetailBenefAdresseBanque1.Text = "Adresse :"
        lciFrame3VirIntEnAttenteDetailBenefAdresseBanque1.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirIntEnAttenteDetailBenefAdresseBanque2
        '
        lciFrame3VirIntEnAttenteDetailBenefAdresseBanque2.Control = lblFrame3VirIntEnAttenteDetailBenefAdresseBanque2
        lciFrame3VirIntEnAttenteDetailBenefAdresseBanque2.CustomizationFormText = "LayoutControlItem13"
        ' 49 = 24 + 25, below the 25-pixel first address row.
        lciFrame3VirIntEnAttenteDetailBenefAdresseBanque2.Location = New System.Drawing.Point(0, 49)
        lciFrame3VirIntEnAttenteDetailBenefAdresseBanque2.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirIntEnAttenteDetailBenefAdresseBanque2.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3VirIntEnAttenteDetailBenefAdresseBanque2.Name = "lciFrame3VirIntEnAttenteDetailBenefAdresseBanque2"
        lciFrame3VirIntEnAttenteDetailBenefAdresseBanque2.Size = New System.Drawing.Size(491, 24)
        lciFrame3VirIntEnAttenteDetailBenefAdresseBanque2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntEnAttenteDetailBenefAdresseBanque2.Text = " "
        ' Blank caption, as on the intermediary bank's continuation lines, keeping the value
        ' aligned under the first address.
        lciFrame3VirIntEnAttenteDetailBenefAdresseBanque2.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirIntEnAttenteDetailBenefAdresseBanque3
        '
        lciFrame3VirIntEnAttenteDetailBenefAdresseBanque3.Control = lblFrame3VirIntEnAttenteDetailBenefAdresseBanque3
        lciFrame3VirIntEnAttenteDetailBenefAdresseBanque3.CustomizationFormText = "LayoutControlItem14"
        ' 73 = 49 + 24.
        lciFrame3VirIntEnAttenteDetailBenefAdresseBanque3.Location = New System.Drawing.Point(0, 73)
        lciFrame3VirIntEnAttenteDetailBenefAdresseBanque3.MaxSize = New System.Drawing.Size(0, 25)
        lciFrame3VirIntEnAttenteDetailBenefAdresseBanque3.MinSize = New System.Drawing.Size(330, 25)
        lciFrame3VirIntEnAttenteDetailBenefAdresseBanque3.Name = "lciFrame3VirIntEnAttenteDetailBenefAdresseBanque3"
        lciFrame3VirIntEnAttenteDetailBenefAdresseBanque3.Size = New System.Drawing.Size(491, 25)
        lciFrame3VirIntEnAttenteDetailBenefAdresseBanque3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntEnAttenteDetailBenefAdresseBanque3.Text = " "
        lciFrame3VirIntEnAttenteDetailBenefAdresseBanque3.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirIntEnAttenteDetailBenefBIC
        '
        lciFrame3VirIntEnAttenteDetailBenefBIC.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirIntEnAttenteDetailBenefBIC.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirIntEnAttenteDetailBenefBIC.Control = lblFrame3VirIntEnAttenteDetailBenefBIC
        lciFrame3VirIntEnAttenteDetailBenefBIC.CustomizationFormText = "LayoutControlItem15"
        ' 98 = 73 + 25.
        lciFrame3VirIntEnAttenteDetailBenefBIC.Location = New System.Drawing.Point(0, 98)
        lciFrame3VirIntEnAttenteDetailBenefBIC.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirIntEnAttenteDetailBenefBIC.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3VirIntEnAttenteDetailBenefBIC.Name = "lciFrame3VirIntEnAttenteDetailBenefBIC"
        lciFrame3VirIntEnAttenteDetailBenefBIC.Size = New System.Drawing.Size(491, 24)
        lciFrame3VirIntEnAttenteDetailBenefBIC.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntEnAttenteDetailBenefBIC.Text = "BIC :"
        lciFrame3VirIntEnAttenteDetailBenefBIC.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirIntEnAttenteDetailBenefCodePays
        '
        lciFrame3VirIntEnAttenteDetailBenefCodePays.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirIntEnAttenteDetailBenefCodePays.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirIntEnAttenteDetailBenefCodePays.Control = lblFrame3VirIntEnAttenteDetailBenefCodePays
        lciFrame3VirIntEnAttenteDetailBenefCodePays.CustomizationFormText = "LayoutControlItem16"
        ' 122 = 98 + 24. This 25-pixel row ends the group's content at 147.
        lciFrame3VirIntEnAttenteDetailBenefCodePays.Location = New System.Drawing.Point(0, 122)
        lciFrame3VirIntEnAttenteDetailBenefCodePays.MaxSize = New System.Drawing.Size(0, 25)
        lciFrame3VirIntEnAttenteDetailBenefCodePays.MinSize = New System.Drawing.Size(330, 25)
        lciFrame3VirIntEnAttenteDetailBenefCodePays.Name = "lciFrame3VirIntEnAttenteDetailBenefCodePays"
        lciFrame3VirIntEnAttenteDetailBenefCodePays.Size = New System.Drawing.Size(491, 25)
        lciFrame3VirIntEnAttenteDetailBenefCodePays.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntEnAttenteDetailBenefCodePays.Text = "Code pays :"
        lciFrame3VirIntEnAttenteDetailBenefCodePays.TextSize = New System.Drawing.Size(128, 13)
        '
        'lcgFrame3VirIntEnAttenteDetailBenefDetailBenef
        '
        lcgFrame3VirIntEnAttenteDetailBenefDetailBenef.CustomizationFormText = "Détail du bénéficiaire lié au vir. int sélectionné"
        ' Thirteen items form four blocks separated by three 10-pixel spacers: code and name;
        ' account and IBAN; the address lines and telephone; national identifier and BDF country
        ' code.
        lcgFrame3VirIntEnAttenteDetailBenefDetailBenef.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3VirIntEnAttenteDetailBenefCodeBenef, lciFrame3VirIntEnAttenteDetailBenefNomBenef, lciFrame3VirIntEnAttenteDetailBenefCompteBancaire, esiFrame3VirIntEnAttenteDetailBenef1, lciFrame3VirIntEnAttenteDetailBenefIBAN, esiFrame3VirIntEnAttenteDetailBenef2, lciFrame3VirIntEnAttenteDetailBenefAdresseBenef1, lciFrame3VirIntEnAttenteDetailBenefAdresseBenef2, lciFrame3VirIntEnAttenteDetailBenefAdresseBenef3, lciFrame3VirIntEnAttenteDetailBenefTelephone, esiFrame3VirIntEnAttenteDetailBenef3, lciFrame3VirIntEnAttenteDetailBenefIdentifiantNational, lciFrame3VirIntEnAttenteDetailBenefCodePaysBDF})
        lcgFrame3VirIntEnAttenteDetailBenefDetailBenef.Location = New System.Drawing.Point(0, 0)
        lcgFrame3VirIntEnAttenteDetailBenefDetailBenef.Name = "lcgFrame3VirIntEnAttenteDetailBenefDetailBenef"
        lcgFrame3VirIntEnAttenteDetailBenefDetailBenef.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        ' Height 304 = content 270 (BDF row at 246 + 24) + 34; width 527 = 503 + 24.
        lcgFrame3VirIntEnAttenteDetailBenefDetailBenef.Size = New System.Drawing.Size(527, 304)
        ' The caption spells out international, while the CustomizationFormText above uses the
        ' shorter vir. int. Only this Text appears on the group frame.
        lcgFrame3VirIntEnAttenteDetailBenefDetailBenef.Text = "Détail du bénéficiaire lié au vir. international sélectionné"
        '
        'lciFrame3VirIntEnAttenteDetailBenefCodeBenef
        '
        lciFrame3VirIntEnAttenteDetailBenefCodeBenef.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirIntEnAttenteDetailBenefCodeBenef.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirIntEnAttenteDetailBenefCodeBenef.Control = lblFrame3VirIntEnAttenteDetailBenefCodeBenef
        lciFrame3VirIntEnAttenteDetailBenefCodeBenef.CustomizationFormText = "LayoutControlItem1"
        lciFrame3VirIntEnAttenteDetailBenefCodeBenef.Location = New System.Drawing.Point(0, 0)
        lciFrame3VirIntEnAttenteDetailBenefCodeBenef.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirIntEnAttenteDetailBenefCodeBenef.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3VirIntEnAttenteDetailBenefCodeBenef.Name = "lciFrame3VirIntEnAttenteDetailBenefCodeBenef"
        lciFrame3VirIntEnAttenteDetailBenefCodeBenef.Size = New System.Drawing.Size(503, 24)
        lciFrame3VirIntEnAttenteDetailBenefCodeBenef.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntEnAttenteDetailBenefCodeBenef.Text = "Code bénéficiaire :"
        lciFrame3VirIntEnAttenteDetailBenefCodeBenef.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirIntEnAttenteDetailBenefNomBenef
        '
        lciFrame3VirIntEnAttenteDetailBenefNomBenef.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirIntEnAttenteDetailBenefNomBenef.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirIntEnAttenteDetailBenefNomBenef.Control = lblFrame3VirIntEnAttenteDetailBenefNomBenef
        lciFrame3VirIntEnAttenteDetailBenefNomBenef.CustomizationFormText = "LayoutControlItem2"
        ' Name at 24, directly under the code.
        lciFrame3VirIntEnAttenteDetailBenefNomBenef.Location = New System.Drawing.Point(0, 24)
        lciFrame3VirIntEnAttenteDetailBenefNomBenef.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirIntEnAttenteDetailBenefNomBenef.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3VirIntEnAttenteDetailBenefNomBenef.Name = "lciFrame3VirIntEnAttenteDetailBenefNomBenef"
        lciFrame3VirIntEnAttenteDetailBenefNomBenef.Size = New System.Drawing.Size(503, 24)
        lciFrame3VirIntEnAttenteDetailBenefNomBenef.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntEnAttenteDetailBenefNomBenef.Text = "Nom ou raison sociale :"
        lciFrame3VirIntEnAttenteDetailBenefNomBenef.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirIntEnAttenteDetailBenefCompteBancaire
        '
        lciFrame3VirIntEnAttenteDetailBenefCompteBancaire.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirIntEnAttenteDetailBenefCompteBancaire.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirIntEnAttenteDetailBenefCompteBancaire.Control = lblFrame3VirIntEnAttenteDetailBenefCompteBancaire
        lciFrame3VirIntEnAttenteDetailBenefCompteBancaire.CustomizationFormText = "LayoutControlItem3"
        ' Account opens the second block at 58 = 48 + 10.
        lciFrame3VirIntEnAttenteDetailBenefCompteBancaire.Location = New System.Drawing.Point(0, 58)
        lciFrame3VirIntEnAttenteDetailBenefCompteBancaire.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirIntEnAttenteDetailBenefCompteBancaire.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3VirIntEnAttenteDetailBenefCompteBancaire.Name = "lciFrame3VirIntEnAttenteDetailBenefCompteBancaire"
        lciFrame3VirIntEnAttenteDetailBenefCompteBancaire.Size = New System.Drawing.Size(503, 24)
        lciFrame3VirIntEnAttenteDetailBenefCompteBancaire.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntEnAttenteDetailBenefCompteBancaire.Text = "Compte bancaire :"
        lciFrame3VirIntEnAttenteDetailBenefCompteBancaire.TextSize = New System.Drawing.Size(128, 13)
        '
        'esiFrame3VirIntEnAttenteDetailBenef1
        '
        esiFrame3VirIntEnAttenteDetailBenef1.CustomizationFormText = "EmptySpaceItem3"
        ' Spacer from 48 to 58, after the two identity rows.
        esiFrame3VirIntEnAttenteDetailBenef1.Location = New System.Drawing.Point(0, 48)
        esiFrame3VirIntEnAttenteDetailBenef1.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3VirIntEnAttenteDetailBenef1.MinSize = New System.Drawing.Size(1, 10)
        esiFrame3VirIntEnAttenteDetailBenef1.Name = "esiFrame3VirIntEnAttenteDetailBenef1"
        esiFrame3VirIntEnAttenteDetailBenef1.Size = New System.Drawing.Size(503, 10)
        esiFrame3VirIntEnAttenteDetailBenef1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3VirIntEnAttenteDetailBenef1.Text = "esiFrame3VirIntEnAttenteDetailBenef1"
        esiFrame3VirIntEnAttenteDetailBenef1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame3VirIntEnAttenteDetailBenefIBAN
        '
        lciFrame3VirIntEnAttenteDetailBenefIBAN.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirIntEnAttenteDetailBenefIBAN.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirIntEnAttenteDetailBenefIBAN.Control = lblFrame3VirIntEnAttenteDetailBenefIBAN
        lciFrame3VirIntEnAttenteDetailBenefIBAN.CustomizationFormText = "LayoutControlItem4"
        ' IBAN at 82 = 58 + 24. One label holds the value under the IBAN / BBAN caption.
        lciFrame3VirIntEnAttenteDetailBenefIBAN.Location = New System.Drawing.Point(0, 82)
        lciFrame3VirIntEnAttenteDetailBenefIBAN.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirIntEnAttenteDetailBenefIBAN.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3VirIntEnAttenteDetailBenefIBAN.Name = "lciFrame3VirIntEnAttenteDetailBenefIBAN"
        lciFrame3VirIntEnAttenteDetailBenefIBAN.Size = New System.Drawing.Size(503, 24)
        lciFrame3VirIntEnAttenteDetailBenefIBAN.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntEnAttenteDetailBenefIBAN.Text = "IBAN / BBAN :"
        lciFrame3VirIntEnAttenteDetailBenefIBAN.TextSize = New System.Drawing.Size(128, 13)
        '
        'esiFrame3VirIntEnAttenteDetailBenef2
        '
        esiFrame3VirIntEnAttenteDetailBenef2.CustomizationFormText = "EmptySpaceItem4"
        ' Spacer from 106 to 116, between the IBAN row and the address block.
        esiFrame3VirIntEnAttenteDetailBenef2.Location = New System.Drawing.Point(0, 106)
        esiFrame3VirIntEnAttenteDetailBenef2.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3VirIntEnAttenteDetailBenef2.MinSize = New System.Drawing.Size(1, 10)
        esiFrame3VirIntEnAttenteDetailBenef2.Name = "esiFrame3VirIntEnAttenteDetailBenef2"
        esiFrame3VirIntEnAttenteDetailBenef2.Size = New System.Drawing.Size(503, 10)
        esiFrame3VirIntEnAttenteDetailBenef2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3VirIntEnAttenteDetailBenef2.Text = "esiFrame3VirIntEnAttenteDetailBenef2"
        esiFrame3VirIntEnAttenteDetailBenef2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame3VirIntEnAttenteDetailBenefAdresseBenef1
        '
        lciFrame3VirIntEnAttenteDetailBenefAdresseBenef1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirIntEnAttenteDetailBenefAdresseBenef1.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirIntEnAttenteDetailBenefAdresseBenef1.Control = lblFrame3VirIntEnAttenteDetailBenefAdresseBenef1
        lciFrame3VirIntEnAttenteDetailBenefAdresseBenef1.CustomizationFormText = "LayoutControlItem5"
        ' The address block starts at 116 = 106 + 10.
        lciFrame3VirIntEnAttenteDetailBenefAdresseBenef1.Location = New System.Drawing.Point(0, 116)
        lciFrame3VirIntEnAttenteDetailBenefAdresseBenef1.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirIntEnAttenteDetailBenefAdresseBenef1.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3VirIntEnAttenteDetailBenefAdresseBenef1.Name = "lciFrame3VirIntEnAttenteDetailBenefAdresseBenef1"
        lciFrame3VirIntEnAttenteDetailBenefAdresseBenef1.Size = New System.Drawing.Size(503, 24)
        lciFrame3VirIntEnAttenteDetailBenefAdresseBenef1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntEnAttenteDetailBenefAdresseBenef1.Text = "Adresse :"
        lciFrame3VirIntEnAttenteDetailBenefAdresseBenef1.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirIntEnAttenteDetailBenefAdresseBenef2
        '
        lciFrame3VirIntEnAttenteDetailBenefAdresseBenef2.Control = lblFrame3VirIntEnAttenteDetailBenefAdresseBenef2
        lciFrame3VirIntEnAttenteDetailBenefAdresseBenef2.CustomizationFormText = "LayoutControlItem6"
        lciFrame3VirIntEnAttenteDetailBenefAdresseBenef2.Location = New System.Drawing.Point(0, 140)
        lciFrame3VirIntEnAttenteDetailBenefAdresseBenef2.MaxSize = New System.Drawing.Size(0, 24)
        ' Minimum width is 334 for the two continuation lines, against 330 elsewhere in this
        ' group.
        lciFrame3VirIntEnAttenteDetailBenefAdresseBenef2.MinSize = New System.Drawing.Size(334, 24)
        lciFrame3VirIntEnAttenteDetailBenefAdresseBenef2.Name = "lciFrame3VirIntEnAttenteDetailBenefAdresseBenef2"
        lciFrame3VirIntEnAttenteDetailBenefAdresseBenef2.Size = New System.Drawing.Size(503, 24)
        lciFrame3VirIntEnAttenteDetailBenefAdresseBenef2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntEnAttenteDetailBenefAdresseBenef2.Text = " "
        lciFrame3VirIntEnAttenteDetailBenefAdresseBenef2.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirIntEnAttenteDetailBenefAdresseBenef3
        '
        lciFrame3VirIntEnAttenteDetailBenefAdresseBenef3.Control = lblFrame3VirIntEnAttenteDetailBenefAdresseBenef3
        lciFrame3VirIntEnAttenteDetailBenefAdresseBenef3.CustomizationFormText = "LayoutControlItem7"
        ' Third address line at 164 = 140 + 24.
        lciFrame3VirIntEnAttenteDetailBenefAdresseBenef3.Location = New System.Drawing.Point(0, 164)
        lciFrame3VirIntEnAttenteDetailBenefAdresseBenef3.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirIntEnAttenteDetailBenefAdresseBenef3.MinSize = New System.Drawing.Size(334, 24)
        lciFrame3VirIntEnAttenteDetailBenefAdresseBenef3.Name = "lciFrame3VirIntEnAttenteDetailBenefAdresseBenef3"
        lciFrame3VirIntEnAttenteDetailBenefAdresseBenef3.Size = New System.Drawing.Size(503, 24)
        lciFrame3VirIntEnAttenteDetailBenefAdresseBenef3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntEnAttenteDetailBenefAdresseBenef3.Text = " "
        lciFrame3VirIntEnAttenteDetailBenefAdresseBenef3.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirIntEnAttenteDetailBenefTelephone
        '
        lciFrame3VirIntEnAttenteDetailBenefTelephone.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirIntEnAttenteDetailBenefTelephone.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirIntEnAttenteDetailBenefTelephone.Control = lblFrame3VirIntEnAttenteDetailBenefTelephone
        lciFrame3VirIntEnAttenteDetailBenefTelephone.CustomizationFormText = "LayoutControlItem8"
        ' Telephone at 188 closes the third block, which ends at 212.
        lciFrame3VirIntEnAttenteDetailBenefTelephone.Location = New System.Drawing.Point(0, 188)
        lciFrame3VirIntEnAttenteDetailBenefTelephone.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirIntEnAttenteDetailBenefTelephone.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3VirIntEnAttenteDetailBenefTelephone.Name = "lciFrame3VirIntEnAttenteDetailBenefTelephone"
        lciFrame3VirIntEnAttenteDetailBenefTelephone.Size = New System.Drawing.Size(503, 24)
        lciFrame3VirIntEnAttenteDetailBenefTelephone.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntEnAttenteDetailBenefTelephone.Text = "Téléphone :"
        lciFrame3VirIntEnAttenteDetailBenefTelephone.TextSize = New System.Drawing.Size(128, 13)
        '
        'esiFrame3VirIntEnAttenteDetailBenef3
        '
        esiFrame3VirIntEnAttenteDetailBenef3.CustomizationFormText = "EmptySpaceItem5"
        ' Spacer from 212 to 222, before the identifier block.
        esiFrame3VirIntEnAttenteDetailBenef3.Location = New System.Drawing.Point(0, 212)
        esiFrame3VirIntEnAttenteDetailBenef3.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3VirIntEnAttenteDetailBenef3.MinSize = New System.Drawing.Size(1, 10)
        esiFrame3VirIntEnAttenteDetailBenef3.Name = "esiFrame3VirIntEnAttenteDetailBenef3"
        esiFrame3VirIntEnAttenteDetailBenef3.Size = New System.Drawing.Size(503, 10)
        esiFrame3VirIntEnAttenteDetailBenef3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3VirIntEnAttenteDetailBenef3.Text = "esiFrame3VirIntEnAttenteDetailBenef3"
        esiFrame3VirIntEnAttenteDetailBenef3.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame3VirIntEnAttenteDetailBenefIdentifiantNational
        '
        lciFrame3VirIntEnAttenteDetailBenefIdentifiantNational.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirIntEnAttenteDetailBenefIdentifiantNational.AppearanceItemCaption.Options.UseFont = True
        ' Binds the label field spelled Identenfiant. Renaming either that field or this item
        ' means updating this reference too.
        lciFrame3VirIntEnAttenteDetailBenefIdentifiantNational.Control = lblFrame3VirIntEnAttenteDetailBenefIdentenfiantNational
        lciFrame3VirIntEnAttenteDetailBenefIdentifiantNational.CustomizationFormText = "LayoutControlItem9"
        ' 222 = 212 + 10.
        lciFrame3VirIntEnAttenteDetailBenefIdentifiantNational.Location = New System.Drawing.Point(0, 222)
        lciFrame3VirIntEnAttenteDetailBenefIdentifiantNational.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirIntEnAttenteDetailBenefIdentifiantNational.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3VirIntEnAttenteDetailBenefIdentifiantNational.Name = "lciFrame3VirIntEnAttenteDetailBenefIdentifiantNational"
        lciFrame3VirIntEnAttenteDetailBenefIdentifiantNational.Size = New System.Drawing.Size(503, 24)
        lciFrame3VirIntEnAttenteDetailBenefIdentifiantNational.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntEnAttenteDetailBenefIdentifiantNational.Text = "Identifiant national :"
        lciFrame3VirIntEnAttenteDetailBenefIdentifiantNational.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirIntEnAttenteDetailBenefCodePaysBDF
        '
        lciFrame3VirIntEnAttenteDetailBenefCodePaysBDF.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirIntEnAttenteDetailBenefCodePaysBDF.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirIntEnAttenteDetailBenefCodePaysBDF.Control = lblFrame3VirIntEnAttenteDetailBenefCodePaysBDF
        lciFrame3VirIntEnAttenteDetailBenefCodePaysBDF.CustomizationFormText = "LayoutControlItem10"
        ' 246 = 222 + 24. Its end at 270 is the content height of the beneficiary group.
        lciFrame3VirIntEnAttenteDetailBenefCodePaysBDF.Location = New System.Drawing.Point(0, 246)
        lciFrame3VirIntEnAttenteDetailBenefCodePaysBDF.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirIntEnAttenteDetailBenefCodePaysBDF.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3VirIntEnAttenteDetailBenefCodePaysBDF.Name = "lciFrame3VirIntEnAttenteDetailBenefCodePaysBDF"
        lciFrame3VirIntEnAttenteDetailBenefCodePaysBDF.Size = New System.Drawing.Size(503, 24)
        lciFrame3VirIntEnAttenteDetailBenefCodePaysBDF.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntEnAttenteDetailBenefCodePaysBDF.Text = "Code pays BDF :"
        lciFrame3VirIntEnAttenteDetailBenefCodePaysBDF.TextSize = New System.Drawing.Size(128, 13)
        ' The tab control is attached to the host before EndInit and ResumeLayout run. When layout
        ' resumes, it docks to the host's real size instead of keeping its 1055 × 359 starting
        ' size.
        gfrmMainForm.kpFrame3_81.Controls.Add(xtcFrame3VirIntEnAttente)

        ' EndInit closes the initialisation opened at the start, in the same order as the
        ' BeginInit calls, beginning with the outer tab control.
        CType(xtcFrame3VirIntEnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(False) re-enables layout without forcing an immediate pass. The pass runs
        ' when the host resumes with True at the end.
        xtcFrame3VirIntEnAttente.ResumeLayout(False)
        xtpFrame3VirIntEnAttenteDetailVirement.ResumeLayout(False)
        CType(lcFrame3VirIntEnAttenteDetailVirement, System.ComponentModel.ISupportInitialize).EndInit()
        lcFrame3VirIntEnAttenteDetailVirement.ResumeLayout(False)
        ' Closes the memo properties' initialisation, so the read-only setting, border, scroll
        ' bars and colour take effect together.
        CType(meFrame3VirIntEnAttenteDetailVirementMotif.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3VirIntEnAttenteDetailVirement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3VirIntEnAttenteDetailVirement4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3VirIntEnAttenteDetailVirementDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3VirIntEnAttenteDetailVirement3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntEnAttenteDetailVirementModeReglement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntEnAttenteDetailVirementFrais, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntEnAttenteDetailVirementCodeEco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntEnAttenteDetailVirementCodePays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3VirIntEnAttenteDetailVirement2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntEnAttenteDetailVirementReference, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntEnAttenteDetailVirementExecutionPrev, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3VirIntEnAttenteDetailVirement1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntEnAttenteDetailVirementEquivalent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntEnAttenteDetailVirementMontant, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntEnAttenteDetailVirementMotif, System.ComponentModel.ISupportInitialize).EndInit()
        CType(siFrame3VirIntEnAttente2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3VirIntEnAttenteDetailVirement5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3VirIntEnAttenteDetailVirementOption, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntEnAttenteDetailVirementReseignementsCompl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntEnAttenteDetailVirementAchatDevise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3VirIntEnAttenteDetailVirementBanqueIntermediaire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntEnAttenteDetailVirementNomBqeInter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntEnAttenteDetailVirementAD1BqeInter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntEnAttenteDetailVirementAD2BqeInter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntEnAttenteDetailVirementAD3BqeInter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntEnAttenteDetailVirementCodePaysBqeInter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntEnAttenteDetailVirementBICBqeInter, System.ComponentModel.ISupportInitialize).EndInit()
        ' The beneficiary tab's page, layout control and items leave the initialising state, in
        ' the same order used for the transfer tab.
        xtpFrame3VirIntEnAttenteDetailBenef.ResumeLayout(False)
        CType(lcFrame3VirIntEnAttenteDetailBenef, System.ComponentModel.ISupportInitialize).EndInit()
        ' The beneficiary layout control resumes without an immediate pass; its arrangement is
        ' computed during the host's final pass.
        lcFrame3VirIntEnAttenteDetailBenef.ResumeLayout(False)
        CType(lcgFrame3VirIntEnAttenteDetailBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3VirIntEnAttenteDetailBenef4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(siFrame3VirIntEnAttente1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3VirIntEnAttenteDetailBenef5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3VirIntEnAttenteDetailBenefDetailBanque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntEnAttenteDetailBenefNomBanque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntEnAttenteDetailBenefAdresseBanque1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntEnAttenteDetailBenefAdresseBanque2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntEnAttenteDetailBenefAdresseBanque3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntEnAttenteDetailBenefBIC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntEnAttenteDetailBenefCodePays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3VirIntEnAttenteDetailBenefDetailBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntEnAttenteDetailBenefCodeBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntEnAttenteDetailBenefNomBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntEnAttenteDetailBenefCompteBancaire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3VirIntEnAttenteDetailBenef1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntEnAttenteDetailBenefIBAN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3VirIntEnAttenteDetailBenef2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntEnAttenteDetailBenefAdresseBenef1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntEnAttenteDetailBenefAdresseBenef2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntEnAttenteDetailBenefAdresseBenef3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntEnAttenteDetailBenefTelephone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3VirIntEnAttenteDetailBenef3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntEnAttenteDetailBenefIdentifiantNational, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntEnAttenteDetailBenefCodePaysBDF, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) on the host runs the layout pass that sizes the docked tab control
        ' and, through it, both layout controls to the container. It must stay the last call so
        ' every EndInit has run before layout is computed.
        gfrmMainForm.kpFrame3_81.ResumeLayout(True)
    End Sub

End Module
