' Builds the read-only detail panel for a pending European transfer. It creates a DevExpress tab
' control with a transfer page and a beneficiary page, and each page holds a LayoutControl whose
' items pair bold captions with value labels. The Sub creates every component first, then puts all
' of them into initialization and layout suspension, then configures them, then attaches the tab
' control to a host panel on the main form, and finally releases them in the order they were
' suspended. No text is given to the value labels here, so they stay blank until something assigns
' them.
Imports TurboDll.General
Imports TurboDll.SQL
Imports ComponentFactory.Krypton.Toolkit
Imports ComponentFactory.Krypton.Navigator

Partial Module Details

#Region "Création Détail des VIREUR_VIREMENT_EN_ATTENTE"
    ''' <summary>
    ''' Takes no arguments and returns nothing. Its whole effect is to assign fresh component
    ''' instances to the variables named below and to add the resulting tab control to
    ''' gfrmMainForm.kpFrame3_31. Controls.Add appends, so a second call adds another Fill-docked
    ''' tab control to the same panel and points the variables at the new instances. The four phases
    ''' (create, suspend, configure, resume) must stay in that order, because property setters below
    ''' assume every referenced object already exists.
    ''' </summary>
    Public Sub CreerDetailVIREUR_VIREMENT_EN_ATTENTE()

        ' None of these names is declared inside the Sub. Assigning them here makes every later
        ' reference in the Sub point at these new instances, including cross-references such as
        ' Root, Control and SelectedTabPage. Creating all of them up front lets the configuration
        ' code wire any component to any other, whatever order the blocks appear in.
        xtcFrame3VirEuroEnattente = New DevExpress.XtraTab.XtraTabControl
        xtpFrame3VirEuroEnattenteDetailVirement = New DevExpress.XtraTab.XtraTabPage
        lcFrame3VirEuroEnAttenteDetailVirement = New DevExpress.XtraLayout.LayoutControl
        ' The memo editor is the only editor on either page; every other value holder is a
        ' LabelControl. The memo exists so the multi-line reason text can wrap over several lines
        ' within one fixed-height row.
        meFrame3VirEuroEnAttenteDetailVirementMotif = New DevExpress.XtraEditors.MemoEdit
        lblFrame3VirEuroEnAttenteDetailVirementModeReglement = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEuroEnAttenteDetailVirementFrais = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEuroEnAttenteDetailVirementCodeEco = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEuroEnAttenteDetailVirementCodePays = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEuroEnAttenteDetailVirementReference = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEuroEnAttenteDetailVirementExecutionPrev = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEuroEnAttenteDetailVirementEquivalent = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEuroEnAttenteDetailVirementMontant = New DevExpress.XtraEditors.LabelControl
        ' Layout groups, layout items and empty space items are not windows. They describe where
        ' the real controls go. Each LayoutControlItem is tied to one control further down, and
        ' each group lists its children through Items.AddRange.
        lcgFrame3VirEuroEnAttenteDetailVirement = New DevExpress.XtraLayout.LayoutControlGroup
        esiFrame3VirEuroEnAttenteDetailVirement4 = New DevExpress.XtraLayout.EmptySpaceItem
        lcgFrame3VirEuroEnAttenteDetailVirementDetail = New DevExpress.XtraLayout.LayoutControlGroup
        esiFrame3VirEuroEnAttenteDetailVirement3 = New DevExpress.XtraLayout.EmptySpaceItem
        lciFrame3VirEuroEnAttenteDetailVirementModeReglement = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirEuroEnAttenteDetailVirementFrais = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirEuroEnAttenteDetailVirementCodeEco = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirEuroEnAttenteDetailVirementCodePays = New DevExpress.XtraLayout.LayoutControlItem
        esiFrame3VirEuroEnAttenteDetailVirement2 = New DevExpress.XtraLayout.EmptySpaceItem
        lciFrame3VirEuroEnAttenteDetailVirementReference = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirEuroEnAttenteDetailVirementExecutionPrev = New DevExpress.XtraLayout.LayoutControlItem
        esiFrame3VirEuroEnAttenteDetailVirement1 = New DevExpress.XtraLayout.EmptySpaceItem
        lciFrame3VirEuroEnAttenteDetailVirementEquivalent = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirEuroEnAttenteDetailVirementMontant = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirEuroEnAttenteDetailVirementMotif = New DevExpress.XtraLayout.LayoutControlItem
        ' This second batch builds the beneficiary page. It has two side-by-side groups,
        ' beneficiary details on the left and the beneficiary's bank on the right, separated by a
        ' draggable splitter.
        xtpFrame3VirEuroEnattenteDetailBenef = New DevExpress.XtraTab.XtraTabPage
        lcFrame3VirEuroEnAttenteDetailBenef = New DevExpress.XtraLayout.LayoutControl
        lblFrame3VirEuroEnAttenteDetailBenefCodePays = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEuroEnAttenteDetailBenefBIC = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEuroEnAttenteDetailBenefAdresseBanque3 = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEuroEnAttenteDetailBenefAdresseBanque2 = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEuroEnAttenteDetailBenefAdresseBanque1 = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEuroEnAttenteDetailBenefNomBanque = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEuroEnAttenteDetailBenefCodePaysBDF = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEuroEnAttenteDetailBenefIdentenfiantNational = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEuroEnAttenteDetailBenefTelephone = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEuroEnAttenteDetailBenefAdresseBenef3 = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEuroEnAttenteDetailBenefAdresseBenef2 = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEuroEnAttenteDetailBenefAdresseBenef1 = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEuroEnAttenteDetailBenefIBAN = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEuroEnAttenteDetailBenefCompteBancaire = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEuroEnAttenteDetailBenefNomBenef = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEuroEnAttenteDetailBenefCodeBenef = New DevExpress.XtraEditors.LabelControl
        lcgFrame3VirEuroEnAttenteDetailBenef = New DevExpress.XtraLayout.LayoutControlGroup
        esiFrame3VirEuroEnAttenteDetailBenef4 = New DevExpress.XtraLayout.EmptySpaceItem
        ' The splitter item is what lets the user trade width between the beneficiary group and
        ' the bank group on this page.
        siFrame3VirEuroEnAttente1 = New DevExpress.XtraLayout.SplitterItem
        esiFrame3VirEuroEnAttenteDetailBenef5 = New DevExpress.XtraLayout.EmptySpaceItem
        lcgFrame3VirEuroEnAttenteDetailBenefDetailBanque = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3VirEuroEnAttenteDetailBenefNomBanque = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirEuroEnAttenteDetailBenefAdresseBanque1 = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirEuroEnAttenteDetailBenefAdresseBanque2 = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirEuroEnAttenteDetailBenefAdresseBanque3 = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirEuroEnAttenteDetailBenefBIC = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirEuroEnAttenteDetailBenefCodePays = New DevExpress.XtraLayout.LayoutControlItem
        lcgFrame3VirEuroEnAttenteDetailBenefDetailBenef = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3VirEuroEnAttenteDetailBenefCodeBenef = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirEuroEnAttenteDetailBenefNomBenef = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirEuroEnAttenteDetailBenefCompteBancaire = New DevExpress.XtraLayout.LayoutControlItem
        esiFrame3VirEuroEnAttenteDetailBenef1 = New DevExpress.XtraLayout.EmptySpaceItem
        lciFrame3VirEuroEnAttenteDetailBenefIBAN = New DevExpress.XtraLayout.LayoutControlItem
        esiFrame3VirEuroEnAttenteDetailBenef2 = New DevExpress.XtraLayout.EmptySpaceItem
        lciFrame3VirEuroEnAttenteDetailBenefAdresseBenef1 = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirEuroEnAttenteDetailBenefAdresseBenef2 = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirEuroEnAttenteDetailBenefAdresseBenef3 = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirEuroEnAttenteDetailBenefTelephone = New DevExpress.XtraLayout.LayoutControlItem
        esiFrame3VirEuroEnAttenteDetailBenef3 = New DevExpress.XtraLayout.EmptySpaceItem
        lciFrame3VirEuroEnAttenteDetailBenefIdentifiantNational = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirEuroEnAttenteDetailBenefCodePaysBDF = New DevExpress.XtraLayout.LayoutControlItem

        ' BeginInit puts each component into initialization mode, and SuspendLayout stops layout
        ' passes. Together they let the property block below set Root, Control, Items and sizes
        ' without a recalculation after every assignment. Every call here has a matching EndInit
        ' or ResumeLayout near the end of the Sub. Adding a component without pairing both calls
        ' would leave it partly initialized.
        CType(xtcFrame3VirEuroEnattente, System.ComponentModel.ISupportInitialize).BeginInit()
        xtcFrame3VirEuroEnattente.SuspendLayout()
        xtpFrame3VirEuroEnattenteDetailVirement.SuspendLayout()
        CType(lcFrame3VirEuroEnAttenteDetailVirement, System.ComponentModel.ISupportInitialize).BeginInit()
        lcFrame3VirEuroEnAttenteDetailVirement.SuspendLayout()
        ' The memo's Properties object is initialized separately from the memo itself, so
        ' appearance, ReadOnly and ScrollBars are applied as one batch when its own EndInit runs.
        CType(meFrame3VirEuroEnAttenteDetailVirementMotif.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3VirEuroEnAttenteDetailVirement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3VirEuroEnAttenteDetailVirement4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3VirEuroEnAttenteDetailVirementDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3VirEuroEnAttenteDetailVirement3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroEnAttenteDetailVirementModeReglement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroEnAttenteDetailVirementFrais, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroEnAttenteDetailVirementCodeEco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroEnAttenteDetailVirementCodePays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3VirEuroEnAttenteDetailVirement2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroEnAttenteDetailVirementReference, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroEnAttenteDetailVirementExecutionPrev, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3VirEuroEnAttenteDetailVirement1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroEnAttenteDetailVirementEquivalent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroEnAttenteDetailVirementMontant, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroEnAttenteDetailVirementMotif, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Suspension for the beneficiary page follows the same pattern as the transfer page: the
        ' page, its layout control, and then each group and item in turn.
        xtpFrame3VirEuroEnattenteDetailBenef.SuspendLayout()
        CType(lcFrame3VirEuroEnAttenteDetailBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        lcFrame3VirEuroEnAttenteDetailBenef.SuspendLayout()
        CType(lcgFrame3VirEuroEnAttenteDetailBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3VirEuroEnAttenteDetailBenef4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(siFrame3VirEuroEnAttente1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3VirEuroEnAttenteDetailBenef5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3VirEuroEnAttenteDetailBenefDetailBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroEnAttenteDetailBenefNomBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroEnAttenteDetailBenefAdresseBanque1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroEnAttenteDetailBenefAdresseBanque2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroEnAttenteDetailBenefAdresseBanque3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroEnAttenteDetailBenefBIC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroEnAttenteDetailBenefCodePays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3VirEuroEnAttenteDetailBenefDetailBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroEnAttenteDetailBenefCodeBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroEnAttenteDetailBenefNomBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroEnAttenteDetailBenefCompteBancaire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3VirEuroEnAttenteDetailBenef1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroEnAttenteDetailBenefIBAN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3VirEuroEnAttenteDetailBenef2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroEnAttenteDetailBenefAdresseBenef1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroEnAttenteDetailBenefAdresseBenef2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroEnAttenteDetailBenefAdresseBenef3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroEnAttenteDetailBenefTelephone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3VirEuroEnAttenteDetailBenef3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroEnAttenteDetailBenefIdentifiantNational, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroEnAttenteDetailBenefCodePaysBDF, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The host panel on the main form is also suspended, so adding the tab control to it does
        ' not trigger a layout pass until the single ResumeLayout(True) at the very end.
        gfrmMainForm.kpFrame3_31.SuspendLayout()
        '
        'xtcFrame3VirEuroEnattente
        '
        xtcFrame3VirEuroEnattente.Dock = System.Windows.Forms.DockStyle.Fill
        ' Putting the tab headers on the right side keeps the full height of the panel for the two
        ' detail pages.
        xtcFrame3VirEuroEnattente.HeaderLocation = DevExpress.XtraTab.TabHeaderLocation.Right
        xtcFrame3VirEuroEnattente.Location = New System.Drawing.Point(0, 0)
        xtcFrame3VirEuroEnattente.Name = "xtcFrame3VirEuroEnattente"
        ' The tab control opens on the transfer detail page. The beneficiary page is shown only
        ' when the user picks its header.
        xtcFrame3VirEuroEnattente.SelectedTabPage = xtpFrame3VirEuroEnattenteDetailVirement
        ' Because the control is docked with Fill, this 1050 by 335 size only holds until the host
        ' panel lays it out. After that, the panel's client area decides the real size.
        xtcFrame3VirEuroEnattente.Size = New System.Drawing.Size(1050, 335)
        xtcFrame3VirEuroEnattente.TabIndex = 2
        ' Pages appear in the order of this array: transfer detail first, beneficiary detail
        ' second.
        xtcFrame3VirEuroEnattente.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {xtpFrame3VirEuroEnattenteDetailVirement, xtpFrame3VirEuroEnattenteDetailBenef})
        '
        'xtpFrame3VirEuroEnattenteDetailVirement
        '
        xtpFrame3VirEuroEnattenteDetailVirement.Controls.Add(lcFrame3VirEuroEnAttenteDetailVirement)
        ' The page is 1042 by 306, which matches the layout control and the root group it hosts,
        ' so the layout starts without any stretching.
        xtpFrame3VirEuroEnattenteDetailVirement.Name = "xtpFrame3VirEuroEnattenteDetailVirement"
        xtpFrame3VirEuroEnattenteDetailVirement.Size = New System.Drawing.Size(1042, 306)
        ' This caption is what the user sees on the right-hand tab header for the first page.
        xtpFrame3VirEuroEnattenteDetailVirement.Text = "Détail du virement européen"
        '
        'lcFrame3VirEuroEnAttenteDetailVirement
        '
        lcFrame3VirEuroEnAttenteDetailVirement.AllowCustomizationMenu = False
        ' Each control must be added to the layout control's Controls collection and also named as
        ' the Control of a LayoutControlItem below. Otherwise it is either not shown or not
        ' positioned by the layout.
        lcFrame3VirEuroEnAttenteDetailVirement.Controls.Add(meFrame3VirEuroEnAttenteDetailVirementMotif)
        lcFrame3VirEuroEnAttenteDetailVirement.Controls.Add(lblFrame3VirEuroEnAttenteDetailVirementModeReglement)
        lcFrame3VirEuroEnAttenteDetailVirement.Controls.Add(lblFrame3VirEuroEnAttenteDetailVirementFrais)
        lcFrame3VirEuroEnAttenteDetailVirement.Controls.Add(lblFrame3VirEuroEnAttenteDetailVirementCodeEco)
        lcFrame3VirEuroEnAttenteDetailVirement.Controls.Add(lblFrame3VirEuroEnAttenteDetailVirementCodePays)
        lcFrame3VirEuroEnAttenteDetailVirement.Controls.Add(lblFrame3VirEuroEnAttenteDetailVirementReference)
        lcFrame3VirEuroEnAttenteDetailVirement.Controls.Add(lblFrame3VirEuroEnAttenteDetailVirementExecutionPrev)
        lcFrame3VirEuroEnAttenteDetailVirement.Controls.Add(lblFrame3VirEuroEnAttenteDetailVirementEquivalent)
        lcFrame3VirEuroEnAttenteDetailVirement.Controls.Add(lblFrame3VirEuroEnAttenteDetailVirementMontant)
        ' Fill docking makes the layout control follow the page's size. The root group's empty
        ' space items then absorb any extra height.
        lcFrame3VirEuroEnAttenteDetailVirement.Dock = System.Windows.Forms.DockStyle.Fill
        lcFrame3VirEuroEnAttenteDetailVirement.Location = New System.Drawing.Point(0, 0)
        lcFrame3VirEuroEnAttenteDetailVirement.Name = "lcFrame3VirEuroEnAttenteDetailVirement"
        ' Root makes the borderless group configured further down the top of this layout's tree.
        ' Everything on the transfer page hangs from that group.
        lcFrame3VirEuroEnAttenteDetailVirement.Root = lcgFrame3VirEuroEnAttenteDetailVirement
        ' The 1042 by 306 size equals the page size and the root group size, so the design-time
        ' coordinates of the items below hold exactly when the page first shows.
        lcFrame3VirEuroEnAttenteDetailVirement.Size = New System.Drawing.Size(1042, 306)
        lcFrame3VirEuroEnAttenteDetailVirement.TabIndex = 0
        lcFrame3VirEuroEnAttenteDetailVirement.Text = "LayoutControl2"
        '
        'meFrame3VirEuroEnAttenteDetailVirementMotif
        '
        meFrame3VirEuroEnAttenteDetailVirementMotif.Location = New System.Drawing.Point(161, 254)
        meFrame3VirEuroEnAttenteDetailVirementMotif.Name = "meFrame3VirEuroEnAttenteDetailVirementMotif"
        ' The three bytes are the red, green and blue components of a background color. The color
        ' is stored here, but whether it is used depends on the next line.
        meFrame3VirEuroEnAttenteDetailVirementMotif.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        ' UseBackColor follows the global gblnAfficherLogoTurbo. When that flag is False, the memo
        ' keeps the layout's default background and the color above is ignored.
        meFrame3VirEuroEnAttenteDetailVirementMotif.Properties.Appearance.Options.UseBackColor = gblnAfficherLogoTurbo
        meFrame3VirEuroEnAttenteDetailVirementMotif.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' ReadOnly keeps the memo display-only, in line with the labels on the page. The user can
        ' select its text but cannot change it.
        meFrame3VirEuroEnAttenteDetailVirementMotif.Properties.ReadOnly = True
        ' With no scrollbars and a 43-pixel-high box, the memo shows only as many lines as fit in
        ' that height.
        meFrame3VirEuroEnAttenteDetailVirementMotif.Properties.ScrollBars = System.Windows.Forms.ScrollBars.None
        ' 867 is the 1018-pixel row width minus the 143-pixel caption column and 8 pixels of item
        ' spacing (1018 − 143 − 8 = 867). The same arithmetic gives every value label on this page
        ' the same width.
        meFrame3VirEuroEnAttenteDetailVirementMotif.Size = New System.Drawing.Size(867, 43)
        ' StyleController makes the memo take its look from the layout control, so it matches the
        ' labels around it.
        meFrame3VirEuroEnAttenteDetailVirementMotif.StyleController = lcFrame3VirEuroEnAttenteDetailVirement
        meFrame3VirEuroEnAttenteDetailVirementMotif.TabIndex = 12
        '
        'lblFrame3VirEuroEnAttenteDetailVirementModeReglement
        '
        lblFrame3VirEuroEnAttenteDetailVirementModeReglement.Location = New System.Drawing.Point(161, 220)
        lblFrame3VirEuroEnAttenteDetailVirementModeReglement.Name = "lblFrame3VirEuroEnAttenteDetailVirementModeReglement"
        ' Each value label is 20 pixels high inside a 24-pixel row. The 4-pixel difference is the
        ' item's own padding around its control.
        lblFrame3VirEuroEnAttenteDetailVirementModeReglement.Size = New System.Drawing.Size(867, 20)
        lblFrame3VirEuroEnAttenteDetailVirementModeReglement.StyleController = lcFrame3VirEuroEnAttenteDetailVirement
        ' Tab order on this page runs from 4 for Montant down to 12 for the memo, following the
        ' top-to-bottom order of the rows.
        lblFrame3VirEuroEnAttenteDetailVirementModeReglement.TabIndex = 11
        '
        'lblFrame3VirEuroEnAttenteDetailVirementFrais
        '
        lblFrame3VirEuroEnAttenteDetailVirementFrais.Location = New System.Drawing.Point(161, 196)
        lblFrame3VirEuroEnAttenteDetailVirementFrais.Name = "lblFrame3VirEuroEnAttenteDetailVirementFrais"
        lblFrame3VirEuroEnAttenteDetailVirementFrais.Size = New System.Drawing.Size(867, 20)
        lblFrame3VirEuroEnAttenteDetailVirementFrais.StyleController = lcFrame3VirEuroEnAttenteDetailVirement
        lblFrame3VirEuroEnAttenteDetailVirementFrais.TabIndex = 10
        '
        'lblFrame3VirEuroEnAttenteDetailVirementCodeEco
        '
        lblFrame3VirEuroEnAttenteDetailVirementCodeEco.Location = New System.Drawing.Point(161, 172)
        lblFrame3VirEuroEnAttenteDetailVirementCodeEco.Name = "lblFrame3VirEuroEnAttenteDetailVirementCodeEco"
        lblFrame3VirEuroEnAttenteDetailVirementCodeEco.Size = New System.Drawing.Size(867, 20)
        lblFrame3VirEuroEnAttenteDetailVirementCodeEco.StyleController = lcFrame3VirEuroEnAttenteDetailVirement
        lblFrame3VirEuroEnAttenteDetailVirementCodeEco.TabIndex = 9
        '
        'lblFrame3VirEuroEnAttenteDetailVirementCodePays
        '
        lblFrame3VirEuroEnAttenteDetailVirementCodePays.Location = New System.Drawing.Point(161, 148)
        ' The layout control places every control from its item. Each label's y is its item's y
        ' plus 32, for example Code pays at row 116 gives 148. Its x is the 143-pixel caption plus
        ' 18, giving 161. Changing one without the other only shifts the control at the first
        ' layout pass.
        lblFrame3VirEuroEnAttenteDetailVirementCodePays.Name = "lblFrame3VirEuroEnAttenteDetailVirementCodePays"
        lblFrame3VirEuroEnAttenteDetailVirementCodePays.Size = New System.Drawing.Size(867, 20)
        lblFrame3VirEuroEnAttenteDetailVirementCodePays.StyleController = lcFrame3VirEuroEnAttenteDetailVirement
        lblFrame3VirEuroEnAttenteDetailVirementCodePays.TabIndex = 8
        '
        'lblFrame3VirEuroEnAttenteDetailVirementReference
        '
        lblFrame3VirEuroEnAttenteDetailVirementReference.Location = New System.Drawing.Point(161, 114)
        lblFrame3VirEuroEnAttenteDetailVirementReference.Name = "lblFrame3VirEuroEnAttenteDetailVirementReference"
        lblFrame3VirEuroEnAttenteDetailVirementReference.Size = New System.Drawing.Size(867, 20)
        lblFrame3VirEuroEnAttenteDetailVirementReference.StyleController = lcFrame3VirEuroEnAttenteDetailVirement
        lblFrame3VirEuroEnAttenteDetailVirementReference.TabIndex = 7
        '
        'lblFrame3VirEuroEnAttenteDetailVirementExecutionPrev
        '
        lblFrame3VirEuroEnAttenteDetailVirementExecutionPrev.Location = New System.Drawing.Point(161, 90)
        lblFrame3VirEuroEnAttenteDetailVirementExecutionPrev.Name = "lblFrame3VirEuroEnAttenteDetailVirementExecutionPrev"
        lblFrame3VirEuroEnAttenteDetailVirementExecutionPrev.Size = New System.Drawing.Size(867, 20)
        lblFrame3VirEuroEnAttenteDetailVirementExecutionPrev.StyleController = lcFrame3VirEuroEnAttenteDetailVirement
        lblFrame3VirEuroEnAttenteDetailVirementExecutionPrev.TabIndex = 6
        '
        'lblFrame3VirEuroEnAttenteDetailVirementEquivalent
        '
        lblFrame3VirEuroEnAttenteDetailVirementEquivalent.Location = New System.Drawing.Point(161, 56)
        lblFrame3VirEuroEnAttenteDetailVirementEquivalent.Name = "lblFrame3VirEuroEnAttenteDetailVirementEquivalent"
        lblFrame3VirEuroEnAttenteDetailVirementEquivalent.Size = New System.Drawing.Size(867, 20)
        lblFrame3VirEuroEnAttenteDetailVirementEquivalent.StyleController = lcFrame3VirEuroEnAttenteDetailVirement
        lblFrame3VirEuroEnAttenteDetailVirementEquivalent.TabIndex = 5
        '
        'lblFrame3VirEuroEnAttenteDetailVirementMontant
        '
        lblFrame3VirEuroEnAttenteDetailVirementMontant.Location = New System.Drawing.Point(161, 32)
        lblFrame3VirEuroEnAttenteDetailVirementMontant.Name = "lblFrame3VirEuroEnAttenteDetailVirementMontant"
        lblFrame3VirEuroEnAttenteDetailVirementMontant.Size = New System.Drawing.Size(867, 20)
        lblFrame3VirEuroEnAttenteDetailVirementMontant.StyleController = lcFrame3VirEuroEnAttenteDetailVirement
        lblFrame3VirEuroEnAttenteDetailVirementMontant.TabIndex = 4
        '
        'lcgFrame3VirEuroEnAttenteDetailVirement
        '
        lcgFrame3VirEuroEnAttenteDetailVirement.CustomizationFormText = "Root"
        ' Hiding the root group's borders, together with TextVisible False below, leaves only the
        ' captioned detail group visible on the page.
        lcgFrame3VirEuroEnAttenteDetailVirement.GroupBordersVisible = False
        ' The root holds just two children stacked vertically. The captioned detail group fills
        ' the top, and a thin empty space item sits under it.
        lcgFrame3VirEuroEnAttenteDetailVirement.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiFrame3VirEuroEnAttenteDetailVirement4, lcgFrame3VirEuroEnAttenteDetailVirementDetail})
        lcgFrame3VirEuroEnAttenteDetailVirement.Location = New System.Drawing.Point(0, 0)
        lcgFrame3VirEuroEnAttenteDetailVirement.Name = "lcgFrame3VirEuroEnAttenteDetailVirement"
        lcgFrame3VirEuroEnAttenteDetailVirement.Size = New System.Drawing.Size(1042, 306)
        ' With zero spacing on the root, the detail group height (303) and the bottom spacer
        ' height (3) add up exactly to the root's 306 pixels.
        lcgFrame3VirEuroEnAttenteDetailVirement.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3VirEuroEnAttenteDetailVirement.Text = "lcgFrame3VirEuroEnAttenteDetailVirement"
        ' No caption is drawn for the root, so the visible title on this page is the detail
        ' group's text.
        lcgFrame3VirEuroEnAttenteDetailVirement.TextVisible = False
        '
        'esiFrame3VirEuroEnAttenteDetailVirement4
        '
        esiFrame3VirEuroEnAttenteDetailVirement4.CustomizationFormText = "EmptySpaceItem1"
        ' The spacer starts at y 303, right where the 303-pixel detail group ends, and runs to
        ' 306, the root's bottom edge.
        esiFrame3VirEuroEnAttenteDetailVirement4.Location = New System.Drawing.Point(0, 303)
        ' With a 1 by 1 minimum and no maximum, this spacer is the part of the root that can grow.
        ' Extra page height lands here instead of stretching the fixed-height rows.
        esiFrame3VirEuroEnAttenteDetailVirement4.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3VirEuroEnAttenteDetailVirement4.Name = "esiFrame3VirEuroEnAttenteDetailVirement4"
        esiFrame3VirEuroEnAttenteDetailVirement4.Size = New System.Drawing.Size(1042, 3)
        ' SizeConstraintsType.Custom makes the layout honor the MinSize and MaxSize set on the
        ' item. Without it the layout uses its own defaults for empty space.
        esiFrame3VirEuroEnAttenteDetailVirement4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3VirEuroEnAttenteDetailVirement4.Text = "esiFrame3VirEuroEnAttenteDetailVirement4"
        esiFrame3VirEuroEnAttenteDetailVirement4.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgFrame3VirEuroEnAttenteDetailVirementDetail
        '
        lcgFrame3VirEuroEnAttenteDetailVirementDetail.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lcgFrame3VirEuroEnAttenteDetailVirementDetail.CustomizationFormText = "Détail du virement sélectionné"
        ' The array lists members in no particular order; each member's Location decides where it
        ' appears. From top to bottom: Montant, Equivalent, gap, Exécution prévisionnelle,
        ' Référence, gap, Code pays, Code économique, Frais, Mode de règlement, gap, Motif.
        lcgFrame3VirEuroEnAttenteDetailVirementDetail.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiFrame3VirEuroEnAttenteDetailVirement3, lciFrame3VirEuroEnAttenteDetailVirementModeReglement, lciFrame3VirEuroEnAttenteDetailVirementFrais, lciFrame3VirEuroEnAttenteDetailVirementCodeEco, lciFrame3VirEuroEnAttenteDetailVirementCodePays, esiFrame3VirEuroEnAttenteDetailVirement2, lciFrame3VirEuroEnAttenteDetailVirementReference, lciFrame3VirEuroEnAttenteDetailVirementExecutionPrev, esiFrame3VirEuroEnAttenteDetailVirement1, lciFrame3VirEuroEnAttenteDetailVirementEquivalent, lciFrame3VirEuroEnAttenteDetailVirementMontant, lciFrame3VirEuroEnAttenteDetailVirementMotif})
        lcgFrame3VirEuroEnAttenteDetailVirementDetail.Location = New System.Drawing.Point(0, 0)
        lcgFrame3VirEuroEnAttenteDetailVirementDetail.Name = "lcgFrame3VirEuroEnAttenteDetailVirementDetail"
        ' Padding of 9 on the left and right and 1 on the top and bottom sets the inner margin.
        ' Together with the group border it makes the rows 1018 wide inside the 1042-pixel group.
        lcgFrame3VirEuroEnAttenteDetailVirementDetail.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        ' The group is 303 high while its rows end at 269 (the Motif row starts at 222 and is 47
        ' high). The 34-pixel difference is the group's caption and padding, and the same 34
        ' appears in every captioned group in this Sub.
        lcgFrame3VirEuroEnAttenteDetailVirementDetail.Size = New System.Drawing.Size(1042, 303)
        ' This is the caption drawn on the group's header.
        lcgFrame3VirEuroEnAttenteDetailVirementDetail.Text = "Détail du virement européen sélectionné"
        '
        'esiFrame3VirEuroEnAttenteDetailVirement3
        '
        esiFrame3VirEuroEnAttenteDetailVirement3.CustomizationFormText = "EmptySpaceItem9"
        ' This 10-pixel gap at y 212 separates the Mode de règlement row, which ends at 188 + 24,
        ' from the Motif row at 222.
        esiFrame3VirEuroEnAttenteDetailVirement3.Location = New System.Drawing.Point(0, 212)
        ' A maximum height of 10 paired with a minimum height of 10 pins the gap at exactly 10
        ' pixels. The 0 width in MaxSize means the width is unlimited, so the gap stretches
        ' horizontally with the group.
        esiFrame3VirEuroEnAttenteDetailVirement3.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3VirEuroEnAttenteDetailVirement3.MinSize = New System.Drawing.Size(1, 10)
        esiFrame3VirEuroEnAttenteDetailVirement3.Name = "esiFrame3VirEuroEnAttenteDetailVirement3"
        esiFrame3VirEuroEnAttenteDetailVirement3.Size = New System.Drawing.Size(1018, 10)
        esiFrame3VirEuroEnAttenteDetailVirement3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3VirEuroEnAttenteDetailVirement3.Text = "esiFrame3VirEuroEnAttenteDetailVirement3"
        esiFrame3VirEuroEnAttenteDetailVirement3.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame3VirEuroEnAttenteDetailVirementModeReglement
        '
        lciFrame3VirEuroEnAttenteDetailVirementModeReglement.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' UseFont must be True for the caption font above to override the font the layout control
        ' would otherwise apply.
        lciFrame3VirEuroEnAttenteDetailVirementModeReglement.AppearanceItemCaption.Options.UseFont = True
        ' This ties the item to its value label. The caption text of the item is drawn to the
        ' left, and the label fills the rest of the row.
        lciFrame3VirEuroEnAttenteDetailVirementModeReglement.Control = lblFrame3VirEuroEnAttenteDetailVirementModeReglement
        ' CustomizationFormText is only the name shown in the layout customization form. It is
        ' never drawn on the page.
        lciFrame3VirEuroEnAttenteDetailVirementModeReglement.CustomizationFormText = "LayoutControlItem24"
        ' Row positions are relative to the detail group's content area. 188 is the previous row's
        ' 164 plus its 24-pixel height.
        lciFrame3VirEuroEnAttenteDetailVirementModeReglement.Location = New System.Drawing.Point(0, 188)
        ' MaxSize (0, 24) and MinSize (190, 24) fix the row at 24 pixels high. The 0 width means
        ' there is no upper limit, so the row widens with the panel but never narrows below 190.
        lciFrame3VirEuroEnAttenteDetailVirementModeReglement.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEuroEnAttenteDetailVirementModeReglement.MinSize = New System.Drawing.Size(190, 24)
        lciFrame3VirEuroEnAttenteDetailVirementModeReglement.Name = "lciFrame3VirEuroEnAttenteDetailVirementModeReglement"
        ' 1018 is the width left inside the 1042-pixel group after its 9-pixel side paddings and
        ' borders (1042 − 24 = 1018). Every row in this group uses it.
        lciFrame3VirEuroEnAttenteDetailVirementModeReglement.Size = New System.Drawing.Size(1018, 24)
        lciFrame3VirEuroEnAttenteDetailVirementModeReglement.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroEnAttenteDetailVirementModeReglement.Text = "Mode de règlement :"
        ' A fixed 143-pixel caption width gives all captions on this page the same column, so all
        ' value labels start at the same x, 161.
        lciFrame3VirEuroEnAttenteDetailVirementModeReglement.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3VirEuroEnAttenteDetailVirementFrais
        '
        lciFrame3VirEuroEnAttenteDetailVirementFrais.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEuroEnAttenteDetailVirementFrais.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirEuroEnAttenteDetailVirementFrais.Control = lblFrame3VirEuroEnAttenteDetailVirementFrais
        lciFrame3VirEuroEnAttenteDetailVirementFrais.CustomizationFormText = "LayoutControlItem23"
        ' The Frais row sits at 164, directly after the Code économique row at 140 + 24. The four
        ' rows from Code pays to Mode de règlement form one block with no gaps.
        lciFrame3VirEuroEnAttenteDetailVirementFrais.Location = New System.Drawing.Point(0, 164)
        lciFrame3VirEuroEnAttenteDetailVirementFrais.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEuroEnAttenteDetailVirementFrais.MinSize = New System.Drawing.Size(190, 24)
        lciFrame3VirEuroEnAttenteDetailVirementFrais.Name = "lciFrame3VirEuroEnAttenteDetailVirementFrais"
        lciFrame3VirEuroEnAttenteDetailVirementFrais.Size = New System.Drawing.Size(1018, 24)
        lciFrame3VirEuroEnAttenteDetailVirementFrais.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroEnAttenteDetailVirementFrais.Text = "Frais :"
        lciFrame3VirEuroEnAttenteDetailVirementFrais.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3VirEuroEnAttenteDetailVirementCodeEco
        '
        lciFrame3VirEuroEnAttenteDetailVirementCodeEco.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEuroEnAttenteDetailVirementCodeEco.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirEuroEnAttenteDetailVirementCodeEco.Control = lblFrame3VirEuroEnAttenteDetailVirementCodeEco
        lciFrame3VirEuroEnAttenteDetailVirementCodeEco.CustomizationFormText = "LayoutControlItem22"
        ' The Code économique row follows Code pays at 116 + 24 = 140.
        lciFrame3VirEuroEnAttenteDetailVirementCodeEco.Location = New System.Drawing.Point(0, 140)
        lciFrame3VirEuroEnAttenteDetailVirementCodeEco.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEuroEnAttenteDetailVirementCodeEco.MinSize = New System.Drawing.Size(190, 24)
        lciFrame3VirEuroEnAttenteDetailVirementCodeEco.Name = "lciFrame3VirEuroEnAttenteDetailVirementCodeEco"
        lciFrame3VirEuroEnAttenteDetailVirementCodeEco.Size = New System.Drawing.Size(1018, 24)
        lciFrame3VirEuroEnAttenteDetailVirementCodeEco.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroEnAttenteDetailVirementCodeEco.Text = "Code économique :"
        lciFrame3VirEuroEnAttenteDetailVirementCodeEco.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3VirEuroEnAttenteDetailVirementCodePays
        '
        lciFrame3VirEuroEnAttenteDetailVirementCodePays.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEuroEnAttenteDetailVirementCodePays.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirEuroEnAttenteDetailVirementCodePays.Control = lblFrame3VirEuroEnAttenteDetailVirementCodePays
        lciFrame3VirEuroEnAttenteDetailVirementCodePays.CustomizationFormText = "LayoutControlItem21"
        ' The Code pays row starts at 116, right after the 10-pixel gap at 106 (106 + 10 = 116),
        ' and opens the second block of rows.
        lciFrame3VirEuroEnAttenteDetailVirementCodePays.Location = New System.Drawing.Point(0, 116)
        lciFrame3VirEuroEnAttenteDetailVirementCodePays.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEuroEnAttenteDetailVirementCodePays.MinSize = New System.Drawing.Size(190, 24)
        lciFrame3VirEuroEnAttenteDetailVirementCodePays.Name = "lciFrame3VirEuroEnAttenteDetailVirementCodePays"
        lciFrame3VirEuroEnAttenteDetailVirementCodePays.Size = New System.Drawing.Size(1018, 24)
        lciFrame3VirEuroEnAttenteDetailVirementCodePays.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroEnAttenteDetailVirementCodePays.Text = "Code pays :"
        lciFrame3VirEuroEnAttenteDetailVirementCodePays.TextSize = New System.Drawing.Size(143, 13)
        '
        'esiFrame3VirEuroEnAttenteDetailVirement2
        '
        esiFrame3VirEuroEnAttenteDetailVirement2.CustomizationFormText = "EmptySpaceItem8"
        esiFrame3VirEuroEnAttenteDetailVirement2.Location = New System.Drawing.Point(0, 106)
        esiFrame3VirEuroEnAttenteDetailVirement2.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3VirEuroEnAttenteDetailVirement2.MinSize = New System.Drawing.Size(1, 10)
        esiFrame3VirEuroEnAttenteDetailVirement2.Name = "esiFrame3VirEuroEnAttenteDetailVirement2"
        esiFrame3VirEuroEnAttenteDetailVirement2.Size = New System.Drawing.Size(1018, 10)
        esiFrame3VirEuroEnAttenteDetailVirement2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3VirEuroEnAttenteDetailVirement2.Text = "esiFrame3VirEuroEnAttenteDetailVirement2"
        esiFrame3VirEuroEnAttenteDetailVirement2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame3VirEuroEnAttenteDetailVirementReference
        '
        lciFrame3VirEuroEnAttenteDetailVirementReference.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEuroEnAttenteDetailVirementReference.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirEuroEnAttenteDetailVirementReference.Control = lblFrame3VirEuroEnAttenteDetailVirementReference
        lciFrame3VirEuroEnAttenteDetailVirementReference.CustomizationFormText = "LayoutControlItem20"
        ' The Référence row at 82 follows Exécution prévisionnelle at 58 + 24. The gap after it
        ' starts at 106.
        lciFrame3VirEuroEnAttenteDetailVirementReference.Location = New System.Drawing.Point(0, 82)
        lciFrame3VirEuroEnAttenteDetailVirementReference.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEuroEnAttenteDetailVirementReference.MinSize = New System.Drawing.Size(190, 24)
        lciFrame3VirEuroEnAttenteDetailVirementReference.Name = "lciFrame3VirEuroEnAttenteDetailVirementReference"
        lciFrame3VirEuroEnAttenteDetailVirementReference.Size = New System.Drawing.Size(1018, 24)
        lciFrame3VirEuroEnAttenteDetailVirementReference.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroEnAttenteDetailVirementReference.Text = "Référence :"
        lciFrame3VirEuroEnAttenteDetailVirementReference.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3VirEuroEnAttenteDetailVirementExecutionPrev
        '
        lciFrame3VirEuroEnAttenteDetailVirementExecutionPrev.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEuroEnAttenteDetailVirementExecutionPrev.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirEuroEnAttenteDetailVirementExecutionPrev.Control = lblFrame3VirEuroEnAttenteDetailVirementExecutionPrev
        lciFrame3VirEuroEnAttenteDetailVirementExecutionPrev.CustomizationFormText = "LayoutControlItem19"
        ' The Exécution prévisionnelle row at 58 follows the first 10-pixel gap, which starts at
        ' 48 (48 + 10 = 58).
        lciFrame3VirEuroEnAttenteDetailVirementExecutionPrev.Location = New System.Drawing.Point(0, 58)
        lciFrame3VirEuroEnAttenteDetailVirementExecutionPrev.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEuroEnAttenteDetailVirementExecutionPrev.MinSize = New System.Drawing.Size(190, 24)
        lciFrame3VirEuroEnAttenteDetailVirementExecutionPrev.Name = "lciFrame3VirEuroEnAttenteDetailVirementExecutionPrev"
        lciFrame3VirEuroEnAttenteDetailVirementExecutionPrev.Size = New System.Drawing.Size(1018, 24)
        lciFrame3VirEuroEnAttenteDetailVirementExecutionPrev.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroEnAttenteDetailVirementExecutionPrev.Text = "Exécution prévisionnelle :"
        lciFrame3VirEuroEnAttenteDetailVirementExecutionPrev.TextSize = New System.Drawing.Size(143, 13)
        '
        'esiFrame3VirEuroEnAttenteDetailVirement1
        '
        esiFrame3VirEuroEnAttenteDetailVirement1.CustomizationFormText = "EmptySpaceItem7"
        esiFrame3VirEuroEnAttenteDetailVirement1.Location = New System.Drawing.Point(0, 48)
        esiFrame3VirEuroEnAttenteDetailVirement1.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3VirEuroEnAttenteDetailVirement1.MinSize = New System.Drawing.Size(1, 10)
        esiFrame3VirEuroEnAttenteDetailVirement1.Name = "esiFrame3VirEuroEnAttenteDetailVirement1"
        esiFrame3VirEuroEnAttenteDetailVirement1.Size = New System.Drawing.Size(1018, 10)
        esiFrame3VirEuroEnAttenteDetailVirement1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3VirEuroEnAttenteDetailVirement1.Text = "esiFrame3VirEuroEnAttenteDetailVirement1"
        esiFrame3VirEuroEnAttenteDetailVirement1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame3VirEuroEnAttenteDetailVirementEquivalent
        '
        lciFrame3VirEuroEnAttenteDetailVirementEquivalent.Control = lblFrame3VirEuroEnAttenteDetailVirementEquivalent
        lciFrame3VirEuroEnAttenteDetailVirementEquivalent.CustomizationFormText = "LayoutControlItem18"
        lciFrame3VirEuroEnAttenteDetailVirementEquivalent.Location = New System.Drawing.Point(0, 24)
        lciFrame3VirEuroEnAttenteDetailVirementEquivalent.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEuroEnAttenteDetailVirementEquivalent.MinSize = New System.Drawing.Size(190, 24)
        lciFrame3VirEuroEnAttenteDetailVirementEquivalent.Name = "lciFrame3VirEuroEnAttenteDetailVirementEquivalent"
        lciFrame3VirEuroEnAttenteDetailVirementEquivalent.Size = New System.Drawing.Size(1018, 24)
        lciFrame3VirEuroEnAttenteDetailVirementEquivalent.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' A caption of one space leaves the caption column blank while still reserving its 143
        ' pixels. The value label therefore lines up exactly under the Montant value as a second
        ' line of the amount block.
        lciFrame3VirEuroEnAttenteDetailVirementEquivalent.Text = " "
        lciFrame3VirEuroEnAttenteDetailVirementEquivalent.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3VirEuroEnAttenteDetailVirementMontant
        '
        lciFrame3VirEuroEnAttenteDetailVirementMontant.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEuroEnAttenteDetailVirementMontant.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirEuroEnAttenteDetailVirementMontant.Control = lblFrame3VirEuroEnAttenteDetailVirementMontant
        lciFrame3VirEuroEnAttenteDetailVirementMontant.CustomizationFormText = "LayoutControlItem17"
        ' Montant is the top row, at y 0 of the group's content area. Its label lands at y 32 in
        ' layout control coordinates.
        lciFrame3VirEuroEnAttenteDetailVirementMontant.Location = New System.Drawing.Point(0, 0)
        lciFrame3VirEuroEnAttenteDetailVirementMontant.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEuroEnAttenteDetailVirementMontant.MinSize = New System.Drawing.Size(190, 24)
        lciFrame3VirEuroEnAttenteDetailVirementMontant.Name = "lciFrame3VirEuroEnAttenteDetailVirementMontant"
        lciFrame3VirEuroEnAttenteDetailVirementMontant.Size = New System.Drawing.Size(1018, 24)
        lciFrame3VirEuroEnAttenteDetailVirementMontant.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroEnAttenteDetailVirementMontant.Text = "Montant :"
        lciFrame3VirEuroEnAttenteDetailVirementMontant.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3VirEuroEnAttenteDetailVirementMotif
        '
        lciFrame3VirEuroEnAttenteDetailVirementMotif.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEuroEnAttenteDetailVirementMotif.AppearanceItemCaption.Options.UseFont = True
        ' UseTextOptions must be True for the vertical alignment on the next line to take effect
        ' on this caption.
        lciFrame3VirEuroEnAttenteDetailVirementMotif.AppearanceItemCaption.Options.UseTextOptions = True
        ' Top alignment keeps the Motif caption level with the first line of the multi-line memo
        ' instead of centered on the 47-pixel row.
        lciFrame3VirEuroEnAttenteDetailVirementMotif.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        lciFrame3VirEuroEnAttenteDetailVirementMotif.Control = meFrame3VirEuroEnAttenteDetailVirementMotif
        lciFrame3VirEuroEnAttenteDetailVirementMotif.CustomizationFormText = "Motif :"
        ' Motif is the last row, at 222, after the gap at 212. With its 47-pixel height the rows
        ' end at 269.
        lciFrame3VirEuroEnAttenteDetailVirementMotif.Location = New System.Drawing.Point(0, 222)
        ' The Motif row is fixed at 47 pixels high: the 43-pixel memo plus the same 4 pixels of
        ' item padding the 20-pixel labels get in 24-pixel rows.
        lciFrame3VirEuroEnAttenteDetailVirementMotif.MaxSize = New System.Drawing.Size(0, 47)
        ' This row's minimum width is 169 rather than the 190 used by the single-line rows.
        lciFrame3VirEuroEnAttenteDetailVirementMotif.MinSize = New System.Drawing.Size(169, 47)
        lciFrame3VirEuroEnAttenteDetailVirementMotif.Name = "lciFrame3VirEuroEnAttenteDetailVirementMotif"
        lciFrame3VirEuroEnAttenteDetailVirementMotif.Size = New System.Drawing.Size(1018, 47)
        lciFrame3VirEuroEnAttenteDetailVirementMotif.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroEnAttenteDetailVirementMotif.Text = "Motif :"
        lciFrame3VirEuroEnAttenteDetailVirementMotif.TextSize = New System.Drawing.Size(143, 13)
        '
        'xtpFrame3VirEuroEnattenteDetailBenef
        '
        xtpFrame3VirEuroEnattenteDetailBenef.Controls.Add(lcFrame3VirEuroEnAttenteDetailBenef)
        xtpFrame3VirEuroEnattenteDetailBenef.Name = "xtpFrame3VirEuroEnattenteDetailBenef"
        xtpFrame3VirEuroEnattenteDetailBenef.Size = New System.Drawing.Size(1042, 306)
        ' This caption appears on the second tab header.
        xtpFrame3VirEuroEnattenteDetailBenef.Text = "Détail du bénéficiaire"
        '
        'lcFrame3VirEuroEnAttenteDetailBenef
        '
        lcFrame3VirEuroEnAttenteDetailBenef.AllowCustomizationMenu = False
        ' Sixteen value labels go into this layout control, six for the bank group and ten for the
        ' beneficiary group. Each one is also bound to an item below.
        lcFrame3VirEuroEnAttenteDetailBenef.Controls.Add(lblFrame3VirEuroEnAttenteDetailBenefCodePays)
        lcFrame3VirEuroEnAttenteDetailBenef.Controls.Add(lblFrame3VirEuroEnAttenteDetailBenefBIC)
        lcFrame3VirEuroEnAttenteDetailBenef.Controls.Add(lblFrame3VirEuroEnAttenteDetailBenefAdresseBanque3)
        lcFrame3VirEuroEnAttenteDetailBenef.Controls.Add(lblFrame3VirEuroEnAttenteDetailBenefAdresseBanque2)
        lcFrame3VirEuroEnAttenteDetailBenef.Controls.Add(lblFrame3VirEuroEnAttenteDetailBenefAdresseBanque1)
        lcFrame3VirEuroEnAttenteDetailBenef.Controls.Add(lblFrame3VirEuroEnAttenteDetailBenefNomBanque)
        lcFrame3VirEuroEnAttenteDetailBenef.Controls.Add(lblFrame3VirEuroEnAttenteDetailBenefCodePaysBDF)
        lcFrame3VirEuroEnAttenteDetailBenef.Controls.Add(lblFrame3VirEuroEnAttenteDetailBenefIdentenfiantNational)
        lcFrame3VirEuroEnAttenteDetailBenef.Controls.Add(lblFrame3VirEuroEnAttenteDetailBenefTelephone)
        lcFrame3VirEuroEnAttenteDetailBenef.Controls.Add(lblFrame3VirEuroEnAttenteDetailBenefAdresseBenef3)
        lcFrame3VirEuroEnAttenteDetailBenef.Controls.Add(lblFrame3VirEuroEnAttenteDetailBenefAdresseBenef2)
        lcFrame3VirEuroEnAttenteDetailBenef.Controls.Add(lblFrame3VirEuroEnAttenteDetailBenefAdresseBenef1)
        lcFrame3VirEuroEnAttenteDetailBenef.Controls.Add(lblFrame3VirEuroEnAttenteDetailBenefIBAN)
        lcFrame3VirEuroEnAttenteDetailBenef.Controls.Add(lblFrame3VirEuroEnAttenteDetailBenefCompteBancaire)
        lcFrame3VirEuroEnAttenteDetailBenef.Controls.Add(lblFrame3VirEuroEnAttenteDetailBenefNomBenef)
        lcFrame3VirEuroEnAttenteDetailBenef.Controls.Add(lblFrame3VirEuroEnAttenteDetailBenefCodeBenef)
        lcFrame3VirEuroEnAttenteDetailBenef.Dock = System.Windows.Forms.DockStyle.Fill
        lcFrame3VirEuroEnAttenteDetailBenef.Location = New System.Drawing.Point(0, 0)
        lcFrame3VirEuroEnAttenteDetailBenef.Name = "lcFrame3VirEuroEnAttenteDetailBenef"
        ' The beneficiary layout hangs from its own root group, which is configured further down
        ' and arranges two columns around a splitter.
        lcFrame3VirEuroEnAttenteDetailBenef.Root = lcgFrame3VirEuroEnAttenteDetailBenef
        lcFrame3VirEuroEnAttenteDetailBenef.Size = New System.Drawing.Size(1042, 306)
        ' TabIndex 1 on this layout control only matters inside its own page, since each page
        ' hosts a single layout control.
        lcFrame3VirEuroEnAttenteDetailBenef.TabIndex = 1
        lcFrame3VirEuroEnAttenteDetailBenef.Text = "LayoutControl1"
        '
        'lblFrame3VirEuroEnAttenteDetailBenefCodePays
        '
        lblFrame3VirEuroEnAttenteDetailBenefCodePays.Location = New System.Drawing.Point(717, 154)
        lblFrame3VirEuroEnAttenteDetailBenefCodePays.Name = "lblFrame3VirEuroEnAttenteDetailBenefCodePays"
        ' Heights of 21 for the bank labels come from the 25-pixel rows those items use. The
        ' 20-pixel labels sit in 24-pixel rows, so the same 4-pixel padding holds in both.
        lblFrame3VirEuroEnAttenteDetailBenefCodePays.Size = New System.Drawing.Size(311, 21)
        lblFrame3VirEuroEnAttenteDetailBenefCodePays.StyleController = lcFrame3VirEuroEnAttenteDetailBenef
        lblFrame3VirEuroEnAttenteDetailBenefCodePays.TabIndex = 19
        '
        'lblFrame3VirEuroEnAttenteDetailBenefBIC
        '
        lblFrame3VirEuroEnAttenteDetailBenefBIC.Location = New System.Drawing.Point(717, 130)
        ' The bank column labels sit at x 717, which is the bank group's x of 571 plus the same
        ' 146 used by the left column (128-pixel caption plus 18).
        lblFrame3VirEuroEnAttenteDetailBenefBIC.Name = "lblFrame3VirEuroEnAttenteDetailBenefBIC"
        lblFrame3VirEuroEnAttenteDetailBenefBIC.Size = New System.Drawing.Size(311, 20)
        lblFrame3VirEuroEnAttenteDetailBenefBIC.StyleController = lcFrame3VirEuroEnAttenteDetailBenef
        lblFrame3VirEuroEnAttenteDetailBenefBIC.TabIndex = 18
        '
        'lblFrame3VirEuroEnAttenteDetailBenefAdresseBanque3
        '
        lblFrame3VirEuroEnAttenteDetailBenefAdresseBanque3.Location = New System.Drawing.Point(717, 105)
        lblFrame3VirEuroEnAttenteDetailBenefAdresseBanque3.Name = "lblFrame3VirEuroEnAttenteDetailBenefAdresseBanque3"
        lblFrame3VirEuroEnAttenteDetailBenefAdresseBanque3.Size = New System.Drawing.Size(311, 21)
        lblFrame3VirEuroEnAttenteDetailBenefAdresseBanque3.StyleController = lcFrame3VirEuroEnAttenteDetailBenef
        lblFrame3VirEuroEnAttenteDetailBenefAdresseBanque3.TabIndex = 17
        '
        'lblFrame3VirEuroEnAttenteDetailBenefAdresseBanque2
        '
        lblFrame3VirEuroEnAttenteDetailBenefAdresseBanque2.Location = New System.Drawing.Point(717, 81)
        lblFrame3VirEuroEnAttenteDetailBenefAdresseBanque2.Name = "lblFrame3VirEuroEnAttenteDetailBenefAdresseBanque2"
        lblFrame3VirEuroEnAttenteDetailBenefAdresseBanque2.Size = New System.Drawing.Size(311, 20)
        lblFrame3VirEuroEnAttenteDetailBenefAdresseBanque2.StyleController = lcFrame3VirEuroEnAttenteDetailBenef
        lblFrame3VirEuroEnAttenteDetailBenefAdresseBanque2.TabIndex = 16
        '
        'lblFrame3VirEuroEnAttenteDetailBenefAdresseBanque1
        '
        lblFrame3VirEuroEnAttenteDetailBenefAdresseBanque1.Location = New System.Drawing.Point(717, 56)
        lblFrame3VirEuroEnAttenteDetailBenefAdresseBanque1.Name = "lblFrame3VirEuroEnAttenteDetailBenefAdresseBanque1"
        lblFrame3VirEuroEnAttenteDetailBenefAdresseBanque1.Size = New System.Drawing.Size(311, 21)
        lblFrame3VirEuroEnAttenteDetailBenefAdresseBanque1.StyleController = lcFrame3VirEuroEnAttenteDetailBenef
        lblFrame3VirEuroEnAttenteDetailBenefAdresseBanque1.TabIndex = 15
        '
        'lblFrame3VirEuroEnAttenteDetailBenefNomBanque
        '
        lblFrame3VirEuroEnAttenteDetailBenefNomBanque.Location = New System.Drawing.Point(717, 32)
        lblFrame3VirEuroEnAttenteDetailBenefNomBanque.Name = "lblFrame3VirEuroEnAttenteDetailBenefNomBanque"
        lblFrame3VirEuroEnAttenteDetailBenefNomBanque.Size = New System.Drawing.Size(311, 20)
        lblFrame3VirEuroEnAttenteDetailBenefNomBanque.StyleController = lcFrame3VirEuroEnAttenteDetailBenef
        lblFrame3VirEuroEnAttenteDetailBenefNomBanque.TabIndex = 14
        '
        'lblFrame3VirEuroEnAttenteDetailBenefCodePaysBDF
        '
        lblFrame3VirEuroEnAttenteDetailBenefCodePaysBDF.Location = New System.Drawing.Point(146, 278)
        lblFrame3VirEuroEnAttenteDetailBenefCodePaysBDF.Name = "lblFrame3VirEuroEnAttenteDetailBenefCodePaysBDF"
        ' 406 is the 542-pixel row width minus the 128-pixel caption and 8 pixels of spacing. The
        ' right column's 311 (447 − 128 − 8) follows the same rule.
        lblFrame3VirEuroEnAttenteDetailBenefCodePaysBDF.Size = New System.Drawing.Size(406, 20)
        lblFrame3VirEuroEnAttenteDetailBenefCodePaysBDF.StyleController = lcFrame3VirEuroEnAttenteDetailBenef
        lblFrame3VirEuroEnAttenteDetailBenefCodePaysBDF.TabIndex = 13
        '
        'lblFrame3VirEuroEnAttenteDetailBenefIdentenfiantNational
        '
        lblFrame3VirEuroEnAttenteDetailBenefIdentenfiantNational.Location = New System.Drawing.Point(146, 254)
        ' This label's variable is spelled IdentenfiantNational, while its layout item is spelled
        ' IdentifiantNational. Both spellings are used as written, so a rename has to change each
        ' reference separately.
        lblFrame3VirEuroEnAttenteDetailBenefIdentenfiantNational.Name = "lblFrame3VirEuroEnAttenteDetailBenefIdentenfiantNational"
        lblFrame3VirEuroEnAttenteDetailBenefIdentenfiantNational.Size = New System.Drawing.Size(406, 20)
        lblFrame3VirEuroEnAttenteDetailBenefIdentenfiantNational.StyleController = lcFrame3VirEuroEnAttenteDetailBenef
        lblFrame3VirEuroEnAttenteDetailBenefIdentenfiantNational.TabIndex = 12
        '
        'lblFrame3VirEuroEnAttenteDetailBenefTelephone
        '
        lblFrame3VirEuroEnAttenteDetailBenefTelephone.Location = New System.Drawing.Point(146, 220)
        lblFrame3VirEuroEnAttenteDetailBenefTelephone.Name = "lblFrame3VirEuroEnAttenteDetailBenefTelephone"
        lblFrame3VirEuroEnAttenteDetailBenefTelephone.Size = New System.Drawing.Size(406, 20)
        lblFrame3VirEuroEnAttenteDetailBenefTelephone.StyleController = lcFrame3VirEuroEnAttenteDetailBenef
        lblFrame3VirEuroEnAttenteDetailBenefTelephone.TabIndex = 11
        '
        'lblFrame3VirEuroEnAttenteDetailBenefAdresseBenef3
        '
        lblFrame3VirEuroEnAttenteDetailBenefAdresseBenef3.Location = New System.Drawing.Point(146, 196)
        lblFrame3VirEuroEnAttenteDetailBenefAdresseBenef3.Name = "lblFrame3VirEuroEnAttenteDetailBenefAdresseBenef3"
        lblFrame3VirEuroEnAttenteDetailBenefAdresseBenef3.Size = New System.Drawing.Size(406, 20)
        lblFrame3VirEuroEnAttenteDetailBenefAdresseBenef3.StyleController = lcFrame3VirEuroEnAttenteDetailBenef
        lblFrame3VirEuroEnAttenteDetailBenefAdresseBenef3.TabIndex = 10
        '
        'lblFrame3VirEuroEnAttenteDetailBenefAdresseBenef2
        '
        lblFrame3VirEuroEnAttenteDetailBenefAdresseBenef2.Location = New System.Drawing.Point(146, 172)
        lblFrame3VirEuroEnAttenteDetailBenefAdresseBenef2.Name = "lblFrame3VirEuroEnAttenteDetailBenefAdresseBenef2"
        lblFrame3VirEuroEnAttenteDetailBenefAdresseBenef2.Size = New System.Drawing.Size(406, 20)
        lblFrame3VirEuroEnAttenteDetailBenefAdresseBenef2.StyleController = lcFrame3VirEuroEnAttenteDetailBenef
        lblFrame3VirEuroEnAttenteDetailBenefAdresseBenef2.TabIndex = 9
        '
        'lblFrame3VirEuroEnAttenteDetailBenefAdresseBenef1
        '
        lblFrame3VirEuroEnAttenteDetailBenefAdresseBenef1.Location = New System.Drawing.Point(146, 148)
        lblFrame3VirEuroEnAttenteDetailBenefAdresseBenef1.Name = "lblFrame3VirEuroEnAttenteDetailBenefAdresseBenef1"
        lblFrame3VirEuroEnAttenteDetailBenefAdresseBenef1.Size = New System.Drawing.Size(406, 20)
        lblFrame3VirEuroEnAttenteDetailBenefAdresseBenef1.StyleController = lcFrame3VirEuroEnAttenteDetailBenef
        lblFrame3VirEuroEnAttenteDetailBenefAdresseBenef1.TabIndex = 8
        '
        'lblFrame3VirEuroEnAttenteDetailBenefIBAN
        '
        lblFrame3VirEuroEnAttenteDetailBenefIBAN.Location = New System.Drawing.Point(146, 114)
        lblFrame3VirEuroEnAttenteDetailBenefIBAN.Name = "lblFrame3VirEuroEnAttenteDetailBenefIBAN"
        lblFrame3VirEuroEnAttenteDetailBenefIBAN.Size = New System.Drawing.Size(406, 20)
        lblFrame3VirEuroEnAttenteDetailBenefIBAN.StyleController = lcFrame3VirEuroEnAttenteDetailBenef
        lblFrame3VirEuroEnAttenteDetailBenefIBAN.TabIndex = 7
        '
        'lblFrame3VirEuroEnAttenteDetailBenefCompteBancaire
        '
        lblFrame3VirEuroEnAttenteDetailBenefCompteBancaire.Location = New System.Drawing.Point(146, 90)
        lblFrame3VirEuroEnAttenteDetailBenefCompteBancaire.Name = "lblFrame3VirEuroEnAttenteDetailBenefCompteBancaire"
        lblFrame3VirEuroEnAttenteDetailBenefCompteBancaire.Size = New System.Drawing.Size(406, 20)
        lblFrame3VirEuroEnAttenteDetailBenefCompteBancaire.StyleController = lcFrame3VirEuroEnAttenteDetailBenef
        lblFrame3VirEuroEnAttenteDetailBenefCompteBancaire.TabIndex = 6
        '
        'lblFrame3VirEuroEnAttenteDetailBenefNomBenef
        '
        lblFrame3VirEuroEnAttenteDetailBenefNomBenef.Location = New System.Drawing.Point(146, 56)
        lblFrame3VirEuroEnAttenteDetailBenefNomBenef.Name = "lblFrame3VirEuroEnAttenteDetailBenefNomBenef"
        lblFrame3VirEuroEnAttenteDetailBenefNomBenef.Size = New System.Drawing.Size(406, 20)
        lblFrame3VirEuroEnAttenteDetailBenefNomBenef.StyleController = lcFrame3VirEuroEnAttenteDetailBenef
        lblFrame3VirEuroEnAttenteDetailBenefNomBenef.TabIndex = 5
        '
        'lblFrame3VirEuroEnAttenteDetailBenefCodeBenef
        '
        lblFrame3VirEuroEnAttenteDetailBenefCodeBenef.Location = New System.Drawing.Point(146, 32)
        lblFrame3VirEuroEnAttenteDetailBenefCodeBenef.Name = "lblFrame3VirEuroEnAttenteDetailBenefCodeBenef"
        lblFrame3VirEuroEnAttenteDetailBenefCodeBenef.Size = New System.Drawing.Size(406, 20)
        lblFrame3VirEuroEnAttenteDetailBenefCodeBenef.StyleController = lcFrame3VirEuroEnAttenteDetailBenef
        lblFrame3VirEuroEnAttenteDetailBenefCodeBenef.TabIndex = 4
        '
        'lcgFrame3VirEuroEnAttenteDetailBenef
        '
        lcgFrame3VirEuroEnAttenteDetailBenef.CustomizationFormText = "Root"
        lcgFrame3VirEuroEnAttenteDetailBenef.GroupBordersVisible = False
        ' The root arranges five children: the beneficiary group on the left with a 2-pixel spacer
        ' under it, the splitter, and the bank group on the right with a spacer under it.
        lcgFrame3VirEuroEnAttenteDetailBenef.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiFrame3VirEuroEnAttenteDetailBenef4, siFrame3VirEuroEnAttente1, esiFrame3VirEuroEnAttenteDetailBenef5, lcgFrame3VirEuroEnAttenteDetailBenefDetailBanque, lcgFrame3VirEuroEnAttenteDetailBenefDetailBenef})
        lcgFrame3VirEuroEnAttenteDetailBenef.Location = New System.Drawing.Point(0, 0)
        lcgFrame3VirEuroEnAttenteDetailBenef.Name = "lcgFrame3VirEuroEnAttenteDetailBenef"
        ' The beneficiary root uses padding of 9 on all sides, while the transfer page's root sets
        ' only Spacing. The captioned groups on both pages still start at y 0 of their root.
        lcgFrame3VirEuroEnAttenteDetailBenef.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 9, 9)
        lcgFrame3VirEuroEnAttenteDetailBenef.Size = New System.Drawing.Size(1042, 306)
        lcgFrame3VirEuroEnAttenteDetailBenef.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3VirEuroEnAttenteDetailBenef.Text = "lcgFrame3VirEuroEnAttenteDetailBenef"
        lcgFrame3VirEuroEnAttenteDetailBenef.TextVisible = False
        '
        'esiFrame3VirEuroEnAttenteDetailBenef4
        '
        esiFrame3VirEuroEnAttenteDetailBenef4.CustomizationFormText = "EmptySpaceItem2"
        ' The left spacer starts at 304, the bottom of the 304-pixel beneficiary group, and runs
        ' to the root's height of 306 (304 + 2).
        esiFrame3VirEuroEnAttenteDetailBenef4.Location = New System.Drawing.Point(0, 304)
        esiFrame3VirEuroEnAttenteDetailBenef4.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3VirEuroEnAttenteDetailBenef4.Name = "esiFrame3VirEuroEnAttenteDetailBenef4"
        esiFrame3VirEuroEnAttenteDetailBenef4.Size = New System.Drawing.Size(566, 2)
        esiFrame3VirEuroEnAttenteDetailBenef4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3VirEuroEnAttenteDetailBenef4.Text = "esiFrame3VirEuroEnAttenteDetailBenef4"
        esiFrame3VirEuroEnAttenteDetailBenef4.TextSize = New System.Drawing.Size(0, 0)
        '
        'siFrame3VirEuroEnAttente1
        '
        siFrame3VirEuroEnAttente1.AllowHotTrack = True
        siFrame3VirEuroEnAttente1.CustomizationFormText = "SplitterItem1"
        ' The splitter starts at x 566, the right edge of the 566-pixel beneficiary group.
        ' Dragging it resizes the two columns on either side.
        siFrame3VirEuroEnAttente1.Location = New System.Drawing.Point(566, 0)
        siFrame3VirEuroEnAttente1.Name = "siFrame3VirEuroEnAttente1"
        ' At 5 pixels wide, the splitter puts the right column at 566 + 5 = 571. At 306 high it
        ' spans the full root height beside both columns.
        siFrame3VirEuroEnAttente1.Size = New System.Drawing.Size(5, 306)
        '
        'esiFrame3VirEuroEnAttenteDetailBenef5
        '
        esiFrame3VirEuroEnAttenteDetailBenef5.CustomizationFormText = "EmptySpaceItem6"
        ' Under the bank group, this spacer runs from y 181 to 306 (181 + 125). It takes the
        ' height the shorter bank group leaves unused and grows with the page thanks to its 1 by 1
        ' minimum and no maximum.
        esiFrame3VirEuroEnAttenteDetailBenef5.Location = New System.Drawing.Point(571, 181)
        esiFrame3VirEuroEnAttenteDetailBenef5.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3VirEuroEnAttenteDetailBenef5.Name = "esiFrame3VirEuroEnAttenteDetailBenef5"
        esiFrame3VirEuroEnAttenteDetailBenef5.Size = New System.Drawing.Size(471, 125)
        esiFrame3VirEuroEnAttenteDetailBenef5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3VirEuroEnAttenteDetailBenef5.Text = "esiFrame3VirEuroEnAttenteDetailBenef5"
        esiFrame3VirEuroEnAttenteDetailBenef5.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgFrame3VirEuroEnAttenteDetailBenefDetailBanque
        '
        lcgFrame3VirEuroEnAttenteDetailBenefDetailBanque.CustomizationFormText = "Détail de la banque du bénéficiaire"
        lcgFrame3VirEuroEnAttenteDetailBenefDetailBanque.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3VirEuroEnAttenteDetailBenefNomBanque, lciFrame3VirEuroEnAttenteDetailBenefAdresseBanque1, lciFrame3VirEuroEnAttenteDetailBenefAdresseBanque2, lciFrame3VirEuroEnAttenteDetailBenefAdresseBanque3, lciFrame3VirEuroEnAttenteDetailBenefBIC, lciFrame3VirEuroEnAttenteDetailBenefCodePays})
        ' The bank group starts at 571 and is 471 wide, so its right edge is at 571 + 471 = 1042,
        ' the full root width.
        lcgFrame3VirEuroEnAttenteDetailBenefDetailBanque.Location = New System.Drawing.Point(571, 0)
        lcgFrame3VirEuroEnAttenteDetailBenefDetailBanque.Name = "lcgFrame3VirEuroEnAttenteDetailBenefDetailBanque"
        lcgFrame3VirEuroEnAttenteDetailBenefDetailBanque.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        ' The bank group is 181 high: its rows end at 147 (CodePays at 122, 25 high), plus the 34
        ' pixels of caption and padding.
        lcgFrame3VirEuroEnAttenteDetailBenefDetailBanque.Size = New System.Drawing.Size(471, 181)
        lcgFrame3VirEuroEnAttenteDetailBenefDetailBanque.Text = "Détail de la banque du bénéficiaire"
        '
        'lciFrame3VirEuroEnAttenteDetailBenefNomBanque
        '
        lciFrame3VirEuroEnAttenteDetailBenefNomBanque.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEuroEnAttenteDetailBenefNomBanque.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirEuroEnAttenteDetailBenefNomBanque.Control = lblFrame3VirEuroEnAttenteDetailBenefNomBanque
        lciFrame3VirEuroEnAttenteDetailBenefNomBanque.CustomizationFormText = "LayoutControlItem11"
        lciFrame3VirEuroEnAttenteDetailBenefNomBanque.Location = New System.Drawing.Point(0, 0)
        lciFrame3VirEuroEnAttenteDetailBenefNomBanque.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEuroEnAttenteDetailBenefNomBanque.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3VirEuroEnAttenteDetailBenefNomBanque.Name = "lciFrame3VirEuroEnAttenteDetailBenefNomBanque"
        ' 447 is the 471-pixel group width less 24 for padding and borders, the same 24 the other
        ' groups subtract.
        lciFrame3VirEuroEnAttenteDetailBenefNomBanque.Size = New System.Drawing.Size(447, 24)
        lciFrame3VirEuroEnAttenteDetailBenefNomBanque.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroEnAttenteDetailBenefNomBanque.Text = "Nom :"
        ' Both beneficiary-page groups use a 128-pixel caption column, narrower than the 143 on
        ' the transfer page. That is why the value labels here start at 146 instead of 161.
        lciFrame3VirEuroEnAttenteDetailBenefNomBanque.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirEuroEnAttenteDetailBenefAdresseBanque1
        '
        lciFrame3VirEuroEnAttenteDetailBenefAdresseBanque1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEuroEnAttenteDetailBenefAdresseBanque1.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirEuroEnAttenteDetailBenefAdresseBanque1.Control = lblFrame3VirEuroEnAttenteDetailBenefAdresseBanque1
        lciFrame3VirEuroEnAttenteDetailBenefAdresseBanque1.CustomizationFormText = "LayoutControlItem12"
        lciFrame3VirEuroEnAttenteDetailBenefAdresseBanque1.Location = New System.Drawing.Point(0, 24)
        ' The bank rows alternate between 24 and 25 pixels high (24, 25, 24, 25, 24, 25). That
        ' alternation accounts for the 20 and 21 label heights and the row positions 0, 24, 49,
        ' 73, 98, 122.
        lciFrame3VirEuroEnAttenteDetailBenefAdresseBanque1.MaxSize = New System.Drawing.Size(0, 25)
        lciFrame3VirEuroEnAttenteDetailBenefAdresseBanque1.MinSize = New System.Drawing.Size(330, 25)
        lciFrame3VirEuroEnAttenteDetailBenefAdresseBanque1.Name = "lciFrame3VirEuroEnAttenteDetailBenefAdresseBanque1"
        lciFrame3VirEuroEnAttenteDetailBenefAdresseBanque1.Size = New System.Drawing.Size(447, 25)
        lciFrame3VirEuroEnAttenteDetailBenefAdresseBanque1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroEnAttenteDetailBenefAdresseBanque1.Text = "Adresse :"
        lciFrame3VirEuroEnAttenteDetailBenefAdresseBanque1.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirEuroEnAttenteDetailBenefAdresseBanque2
        '
        lciFrame3VirEuroEnAttenteDetailBenefAdresseBanque2.Control = lblFrame3VirEuroEnAttenteDetailBenefAdresseBanque2
        lciFrame3VirEuroEnAttenteDetailBenefAdresseBanque2.CustomizationFormText = "LayoutControlItem13"
        lciFrame3VirEuroEnAttenteDetailBenefAdresseBanque2.Location = New System.Drawing.Point(0, 49)
        lciFrame3VirEuroEnAttenteDetailBenefAdresseBanque2.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEuroEnAttenteDetailBenefAdresseBanque2.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3VirEuroEnAttenteDetailBenefAdresseBanque2.Name = "lciFrame3VirEuroEnAttenteDetailBenefAdresseBanque2"
        lciFrame3VirEuroEnAttenteDetailBenefAdresseBanque2.Size = New System.Drawing.Size(447, 24)
        lciFrame3VirEuroEnAttenteDetailBenefAdresseBanque2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' A one-space caption, with no bold font, makes this row read as the second line of the
        ' bank address that begins with "Adresse :" above it. The third address row does the same.
        lciFrame3VirEuroEnAttenteDetailBenefAdresseBanque2.Text = " "
        lciFrame3VirEuroEnAttenteDetailBenefAdresseBanque2.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirEuroEnAttenteDetailBenefAdresseBanque3
        '
        lciFrame3VirEuroEnAttenteDetailBenefAdresseBanque3.Control = lblFrame3VirEuroEnAttenteDetailBenefAdresseBanque3
        lciFrame3VirEuroEnAttenteDetailBenefAdresseBanque3.CustomizationFormText = "LayoutControlItem14"
        lciFrame3VirEuroEnAttenteDetailBenefAdresseBanque3.Location = New System.Drawing.Point(0, 73)
        lciFrame3VirEuroEnAttenteDetailBenefAdresseBanque3.MaxSize = New System.Drawing.Size(0, 25)
        lciFrame3VirEuroEnAttenteDetailBenefAdresseBanque3.MinSize = New System.Drawing.Size(330, 25)
        lciFrame3VirEuroEnAttenteDetailBenefAdresseBanque3.Name = "lciFrame3VirEuroEnAttenteDetailBenefAdresseBanque3"
        lciFrame3VirEuroEnAttenteDetailBenefAdresseBanque3.Size = New System.Drawing.Size(447, 25)
        lciFrame3VirEuroEnAttenteDetailBenefAdresseBanque3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroEnAttenteDetailBenefAdresseBanque3.Text = " "
        lciFrame3VirEuroEnAttenteDetailBenefAdresseBanque3.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirEuroEnAttenteDetailBenefBIC
        '
        lciFrame3VirEuroEnAttenteDetailBenefBIC.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEuroEnAttenteDetailBenefBIC.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirEuroEnAttenteDetailBenefBIC.Control = lblFrame3VirEuroEnAttenteDetailBenefBIC
        lciFrame3VirEuroEnAttenteDetailBenefBIC.CustomizationFormText = "LayoutControlItem15"
        lciFrame3VirEuroEnAttenteDetailBenefBIC.Location = New System.Drawing.Point(0, 98)
        lciFrame3VirEuroEnAttenteDetailBenefBIC.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEuroEnAttenteDetailBenefBIC.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3VirEuroEnAttenteDetailBenefBIC.Name = "lciFrame3VirEuroEnAttenteDetailBenefBIC"
        lciFrame3VirEuroEnAttenteDetailBenefBIC.Size = New System.Drawing.Size(447, 24)
        lciFrame3VirEuroEnAttenteDetailBenefBIC.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroEnAttenteDetailBenefBIC.Text = "BIC :"
        lciFrame3VirEuroEnAttenteDetailBenefBIC.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirEuroEnAttenteDetailBenefCodePays
        '
        lciFrame3VirEuroEnAttenteDetailBenefCodePays.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEuroEnAttenteDetailBenefCodePays.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirEuroEnAttenteDetailBenefCodePays.Control = lblFrame3VirEuroEnAttenteDetailBenefCodePays
        lciFrame3VirEuroEnAttenteDetailBenefCodePays.CustomizationFormText = "LayoutControlItem16"
        lciFrame3VirEuroEnAttenteDetailBenefCodePays.Location = New System.Drawing.Point(0, 122)
        lciFrame3VirEuroEnAttenteDetailBenefCodePays.MaxSize = New System.Drawing.Size(0, 25)
        lciFrame3VirEuroEnAttenteDetailBenefCodePays.MinSize = New System.Drawing.Size(330, 25)
        lciFrame3VirEuroEnAttenteDetailBenefCodePays.Name = "lciFrame3VirEuroEnAttenteDetailBenefCodePays"
        lciFrame3VirEuroEnAttenteDetailBenefCodePays.Size = New System.Drawing.Size(447, 25)
        lciFrame3VirEuroEnAttenteDetailBenefCodePays.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroEnAttenteDetailBenefCodePays.Text = "Code pays :"
        lciFrame3VirEuroEnAttenteDetailBenefCodePays.TextSize = New System.Drawing.Size(128, 13)
        '
        'lcgFrame3VirEuroEnAttenteDetailBenefDetailBenef
        '
        lcgFrame3VirEuroEnAttenteDetailBenefDetailBenef.CustomizationFormText = "Détail du bénéficiaire lié au vir. euro sélectionné"
        ' From top to bottom the beneficiary group shows: code, name, gap, bank account, IBAN,
        ' gap, three address lines, telephone, gap, national identifier, BDF country code.
        lcgFrame3VirEuroEnAttenteDetailBenefDetailBenef.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3VirEuroEnAttenteDetailBenefCodeBenef, lciFrame3VirEuroEnAttenteDetailBenefNomBenef, lciFrame3VirEuroEnAttenteDetailBenefCompteBancaire, esiFrame3VirEuroEnAttenteDetailBenef1, lciFrame3VirEuroEnAttenteDetailBenefIBAN, esiFrame3VirEuroEnAttenteDetailBenef2, lciFrame3VirEuroEnAttenteDetailBenefAdresseBenef1, lciFrame3VirEuroEnAttenteDetailBenefAdresseBenef2, lciFrame3VirEuroEnAttenteDetailBenefAdresseBenef3, lciFrame3VirEuroEnAttenteDetailBenefTelephone, esiFrame3VirEuroEnAttenteDetailBenef3, lciFrame3VirEuroEnAttenteDetailBenefIdentifiantNational, lciFrame3VirEuroEnAttenteDetailBenefCodePaysBDF})
        lcgFrame3VirEuroEnAttenteDetailBenefDetailBenef.Location = New System.Drawing.Point(0, 0)
        lcgFrame3VirEuroEnAttenteDetailBenefDetailBenef.Name = "lcgFrame3VirEuroEnAttenteDetailBenefDetailBenef"
        lcgFrame3VirEuroEnAttenteDetailBenefDetailBenef.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        ' The beneficiary group is 566 by 304. Its rows end at 270 (246 + 24), which leaves the
        ' same 34 pixels for caption and padding as the other groups.
        lcgFrame3VirEuroEnAttenteDetailBenefDetailBenef.Size = New System.Drawing.Size(566, 304)
        lcgFrame3VirEuroEnAttenteDetailBenefDetailBenef.Text = "Détail du bénéficiaire lié au vir. européen sélectionné"
        '
        'lciFrame3VirEuroEnAttenteDetailBenefCodeBenef
        '
        lciFrame3VirEuroEnAttenteDetailBenefCodeBenef.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEuroEnAttenteDetailBenefCodeBenef.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirEuroEnAttenteDetailBenefCodeBenef.Control = lblFrame3VirEuroEnAttenteDetailBenefCodeBenef
        lciFrame3VirEuroEnAttenteDetailBenefCodeBenef.CustomizationFormText = "LayoutControlItem1"
        lciFrame3VirEuroEnAttenteDetailBenefCodeBenef.Location = New System.Drawing.Point(0, 0)
        lciFrame3VirEuroEnAttenteDetailBenefCodeBenef.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEuroEnAttenteDetailBenefCodeBenef.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3VirEuroEnAttenteDetailBenefCodeBenef.Name = "lciFrame3VirEuroEnAttenteDetailBenefCodeBenef"
        ' 542 is the 566-pixel group width minus 24, the same padding-and-border deduction the
        ' other groups use.
        lciFrame3VirEuroEnAttenteDetailBenefCodeBenef.Size = New System.Drawing.Size(542, 24)
        lciFrame3VirEuroEnAttenteDetailBenefCodeBenef.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroEnAttenteDetailBenefCodeBenef.Text = "Code bénéficiaire :"
        lciFrame3VirEuroEnAttenteDetailBenefCodeBenef.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirEuroEnAttenteDetailBenefNomBenef
        '
        lciFrame3VirEuroEnAttenteDetailBenefNomBenef.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEuroEnAttenteDetailBenefNomBenef.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirEuroEnAttenteDetailBenefNomBenef.Control = lblFrame3VirEuroEnAttenteDetailBenefNomBenef
        lciFrame3VirEuroEnAttenteDetailBenefNomBenef.CustomizationFormText = "LayoutControlItem2"
        lciFrame3VirEuroEnAttenteDetailBenefNomBenef.Location = New System.Drawing.Point(0, 24)
        lciFrame3VirEuroEnAttenteDetailBenefNomBenef.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEuroEnAttenteDetailBenefNomBenef.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3VirEuroEnAttenteDetailBenefNomBenef.Name = "lciFrame3VirEuroEnAttenteDetailBenefNomBenef"
        lciFrame3VirEuroEnAttenteDetailBenefNomBenef.Size = New System.Drawing.Size(542, 24)
        lciFrame3VirEuroEnAttenteDetailBenefNomBenef.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroEnAttenteDetailBenefNomBenef.Text = "Nom ou raison sociale :"
        lciFrame3VirEuroEnAttenteDetailBenefNomBenef.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirEuroEnAttenteDetailBenefCompteBancaire
        '
        lciFrame3VirEuroEnAttenteDetailBenefCompteBancaire.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEuroEnAttenteDetailBenefCompteBancaire.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirEuroEnAttenteDetailBenefCompteBancaire.Control = lblFrame3VirEuroEnAttenteDetailBenefCompteBancaire
        lciFrame3VirEuroEnAttenteDetailBenefCompteBancaire.CustomizationFormText = "LayoutControlItem3"
        ' Compte bancaire starts at 58, after the gap at 48 that follows the name row (24 + 24 =
        ' 48, and 48 + 10 = 58).
        lciFrame3VirEuroEnAttenteDetailBenefCompteBancaire.Location = New System.Drawing.Point(0, 58)
        lciFrame3VirEuroEnAttenteDetailBenefCompteBancaire.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEuroEnAttenteDetailBenefCompteBancaire.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3VirEuroEnAttenteDetailBenefCompteBancaire.Name = "lciFrame3VirEuroEnAttenteDetailBenefCompteBancaire"
        lciFrame3VirEuroEnAttenteDetailBenefCompteBancaire.Size = New System.Drawing.Size(542, 24)
        lciFrame3VirEuroEnAttenteDetailBenefCompteBancaire.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroEnAttenteDetailBenefCompteBancaire.Text = "Compte bancaire :"
        lciFrame3VirEuroEnAttenteDetailBenefCompteBancaire.TextSize = New System.Drawing.Size(128, 13)
        '
        'esiFrame3VirEuroEnAttenteDetailBenef1
        '
        esiFrame3VirEuroEnAttenteDetailBenef1.CustomizationFormText = "EmptySpaceItem3"
        esiFrame3VirEuroEnAttenteDetailBenef1.Location = New System.Drawing.Point(0, 48)
        esiFrame3VirEuroEnAttenteDetailBenef1.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3VirEuroEnAttenteDetailBenef1.MinSize = New System.Drawing.Size(1, 10)
        esiFrame3VirEuroEnAttenteDetailBenef1.Name = "esiFrame3VirEuroEnAttenteDetailBenef1"
        esiFrame3VirEuroEnAttenteDetailBenef1.Size = New System.Drawing.Size(542, 10)
        esiFrame3VirEuroEnAttenteDetailBenef1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3VirEuroEnAttenteDetailBenef1.Text = "esiFrame3VirEuroEnAttenteDetailBenef1"
        esiFrame3VirEuroEnAttenteDetailBenef1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame3VirEuroEnAttenteDetailBenefIBAN
        '
        lciFrame3VirEuroEnAttenteDetailBenefIBAN.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEuroEnAttenteDetailBenefIBAN.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirEuroEnAttenteDetailBenefIBAN.Control = lblFrame3VirEuroEnAttenteDetailBenefIBAN
        lciFrame3VirEuroEnAttenteDetailBenefIBAN.CustomizationFormText = "LayoutControlItem4"
        lciFrame3VirEuroEnAttenteDetailBenefIBAN.Location = New System.Drawing.Point(0, 82)
        lciFrame3VirEuroEnAttenteDetailBenefIBAN.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEuroEnAttenteDetailBenefIBAN.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3VirEuroEnAttenteDetailBenefIBAN.Name = "lciFrame3VirEuroEnAttenteDetailBenefIBAN"
        lciFrame3VirEuroEnAttenteDetailBenefIBAN.Size = New System.Drawing.Size(542, 24)
        lciFrame3VirEuroEnAttenteDetailBenefIBAN.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroEnAttenteDetailBenefIBAN.Text = "IBAN :"
        lciFrame3VirEuroEnAttenteDetailBenefIBAN.TextSize = New System.Drawing.Size(128, 13)
        '
        'esiFrame3VirEuroEnAttenteDetailBenef2
        '
        esiFrame3VirEuroEnAttenteDetailBenef2.CustomizationFormText = "EmptySpaceItem4"
        esiFrame3VirEuroEnAttenteDetailBenef2.Location = New System.Drawing.Point(0, 106)
        esiFrame3VirEuroEnAttenteDetailBenef2.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3VirEuroEnAttenteDetailBenef2.MinSize = New System.Drawing.Size(1, 10)
        esiFrame3VirEuroEnAttenteDetailBenef2.Name = "esiFrame3VirEuroEnAttenteDetailBenef2"
        esiFrame3VirEuroEnAttenteDetailBenef2.Size = New System.Drawing.Size(542, 10)
        esiFrame3VirEuroEnAttenteDetailBenef2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3VirEuroEnAttenteDetailBenef2.Text = "esiFrame3VirEuroEnAttenteDetailBenef2"
        esiFrame3VirEuroEnAttenteDetailBenef2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame3VirEuroEnAttenteDetailBenefAdresseBenef1
        '
        lciFrame3VirEuroEnAttenteDetailBenefAdresseBenef1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEuroEnAttenteDetailBenefAdresseBenef1.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirEuroEnAttenteDetailBenefAdresseBenef1.Control = lblFrame3VirEuroEnAttenteDetailBenefAdresseBenef1
        lciFrame3VirEuroEnAttenteDetailBenefAdresseBenef1.CustomizationFormText = "LayoutControlItem5"
        lciFrame3VirEuroEnAttenteDetailBenefAdresseBenef1.Location = New System.Drawing.Point(0, 116)
        lciFrame3VirEuroEnAttenteDetailBenefAdresseBenef1.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEuroEnAttenteDetailBenefAdresseBenef1.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3VirEuroEnAttenteDetailBenefAdresseBenef1.Name = "lciFrame3VirEuroEnAttenteDetailBenefAdresseBenef1"
        lciFrame3VirEuroEnAttenteDetailBenefAdresseBenef1.Size = New System.Drawing.Size(542, 24)
        lciFrame3VirEuroEnAttenteDetailBenefAdresseBenef1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroEnAttenteDetailBenefAdresseBenef1.Text = "Adresse :"
        lciFrame3VirEuroEnAttenteDetailBenefAdresseBenef1.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirEuroEnAttenteDetailBenefAdresseBenef2
        '
        lciFrame3VirEuroEnAttenteDetailBenefAdresseBenef2.Control = lblFrame3VirEuroEnAttenteDetailBenefAdresseBenef2
        lciFrame3VirEuroEnAttenteDetailBenefAdresseBenef2.CustomizationFormText = "LayoutControlItem6"
        lciFrame3VirEuroEnAttenteDetailBenefAdresseBenef2.Location = New System.Drawing.Point(0, 140)
        lciFrame3VirEuroEnAttenteDetailBenefAdresseBenef2.MaxSize = New System.Drawing.Size(0, 24)
        ' The second and third beneficiary address rows have a minimum width of 334 instead of the
        ' 330 used by the other rows in this group. They are also the only two here whose captions
        ' are a single space.
        lciFrame3VirEuroEnAttenteDetailBenefAdresseBenef2.MinSize = New System.Drawing.Size(334, 24)
        lciFrame3VirEuroEnAttenteDetailBenefAdresseBenef2.Name = "lciFrame3VirEuroEnAttenteDetailBenefAdresseBenef2"
        lciFrame3VirEuroEnAttenteDetailBenefAdresseBenef2.Size = New System.Drawing.Size(542, 24)
        lciFrame3VirEuroEnAttenteDetailBenefAdresseBenef2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroEnAttenteDetailBenefAdresseBenef2.Text = " "
        lciFrame3VirEuroEnAttenteDetailBenefAdresseBenef2.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirEuroEnAttenteDetailBenefAdresseBenef3
        '
        lciFrame3VirEuroEnAttenteDetailBenefAdresseBenef3.Control = lblFrame3VirEuroEnAttenteDetailBenefAdresseBenef3
        lciFrame3VirEuroEnAttenteDetailBenefAdresseBenef3.CustomizationFormText = "LayoutControlItem7"
        lciFrame3VirEuroEnAttenteDetailBenefAdresseBenef3.Location = New System.Drawing.Point(0, 164)
        lciFrame3VirEuroEnAttenteDetailBenefAdresseBenef3.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEuroEnAttenteDetailBenefAdresseBenef3.MinSize = New System.Drawing.Size(334, 24)
        lciFrame3VirEuroEnAttenteDetailBenefAdresseBenef3.Name = "lciFrame3VirEuroEnAttenteDetailBenefAdresseBenef3"
        lciFrame3VirEuroEnAttenteDetailBenefAdresseBenef3.Size = New System.Drawing.Size(542, 24)
        lciFrame3VirEuroEnAttenteDetailBenefAdresseBenef3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroEnAttenteDetailBenefAdresseBenef3.Text = " "
        lciFrame3VirEuroEnAttenteDetailBenefAdresseBenef3.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirEuroEnAttenteDetailBenefTelephone
        '
        lciFrame3VirEuroEnAttenteDetailBenefTelephone.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEuroEnAttenteDetailBenefTelephone.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirEuroEnAttenteDetailBenefTelephone.Control = lblFrame3VirEuroEnAttenteDetailBenefTelephone
        lciFrame3VirEuroEnAttenteDetailBenefTelephone.CustomizationFormText = "LayoutControlItem8"
        lciFrame3VirEuroEnAttenteDetailBenefTelephone.Location = New System.Drawing.Point(0, 188)
        lciFrame3VirEuroEnAttenteDetailBenefTelephone.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEuroEnAttenteDetailBenefTelephone.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3VirEuroEnAttenteDetailBenefTelephone.Name = "lciFrame3VirEuroEnAttenteDetailBenefTelephone"
        lciFrame3VirEuroEnAttenteDetailBenefTelephone.Size = New System.Drawing.Size(542, 24)
        lciFrame3VirEuroEnAttenteDetailBenefTelephone.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroEnAttenteDetailBenefTelephone.Text = "Téléphone :"
        lciFrame3VirEuroEnAttenteDetailBenefTelephone.TextSize = New System.Drawing.Size(128, 13)
        '
        'esiFrame3VirEuroEnAttenteDetailBenef3
        '
        esiFrame3VirEuroEnAttenteDetailBenef3.CustomizationFormText = "EmptySpaceItem5"
        esiFrame3VirEuroEnAttenteDetailBenef3.Location = New System.Drawing.Point(0, 212)
        esiFrame3VirEuroEnAttenteDetailBenef3.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3VirEuroEnAttenteDetailBenef3.MinSize = New System.Drawing.Size(1, 10)
        esiFrame3VirEuroEnAttenteDetailBenef3.Name = "esiFrame3VirEuroEnAttenteDetailBenef3"
        esiFrame3VirEuroEnAttenteDetailBenef3.Size = New System.Drawing.Size(542, 10)
        esiFrame3VirEuroEnAttenteDetailBenef3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3VirEuroEnAttenteDetailBenef3.Text = "esiFrame3VirEuroEnAttenteDetailBenef3"
        esiFrame3VirEuroEnAttenteDetailBenef3.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame3VirEuroEnAttenteDetailBenefIdentifiantNational
        '
        lciFrame3VirEuroEnAttenteDetailBenefIdentifiantNational.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEuroEnAttenteDetailBenefIdentifiantNational.AppearanceItemCaption.Options.UseFont = True
        ' The item is bound to the label spelled IdentenfiantNational. The two names differ, but
        ' this line is what links them, so the label is shown and positioned through this item.
        lciFrame3VirEuroEnAttenteDetailBenefIdentifiantNational.Control = lblFrame3VirEuroEnAttenteDetailBenefIdentenfiantNational
        lciFrame3VirEuroEnAttenteDetailBenefIdentifiantNational.CustomizationFormText = "LayoutControlItem9"
        lciFrame3VirEuroEnAttenteDetailBenefIdentifiantNational.Location = New System.Drawing.Point(0, 222)
        lciFrame3VirEuroEnAttenteDetailBenefIdentifiantNational.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEuroEnAttenteDetailBenefIdentifiantNational.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3VirEuroEnAttenteDetailBenefIdentifiantNational.Name = "lciFrame3VirEuroEnAttenteDetailBenefIdentifiantNational"
        lciFrame3VirEuroEnAttenteDetailBenefIdentifiantNational.Size = New System.Drawing.Size(542, 24)
        lciFrame3VirEuroEnAttenteDetailBenefIdentifiantNational.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroEnAttenteDetailBenefIdentifiantNational.Text = "Identifiant national :"
        lciFrame3VirEuroEnAttenteDetailBenefIdentifiantNational.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirEuroEnAttenteDetailBenefCodePaysBDF
        '
        lciFrame3VirEuroEnAttenteDetailBenefCodePaysBDF.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEuroEnAttenteDetailBenefCodePaysBDF.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirEuroEnAttenteDetailBenefCodePaysBDF.Control = lblFrame3VirEuroEnAttenteDetailBenefCodePaysBDF
        lciFrame3VirEuroEnAttenteDetailBenefCodePaysBDF.CustomizationFormText = "LayoutControlItem10"
        ' Code pays BDF is the last row, at 246. It ends at 270, and its label sits at 278 (246 +
        ' 32).
        lciFrame3VirEuroEnAttenteDetailBenefCodePaysBDF.Location = New System.Drawing.Point(0, 246)
        lciFrame3VirEuroEnAttenteDetailBenefCodePaysBDF.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEuroEnAttenteDetailBenefCodePaysBDF.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3VirEuroEnAttenteDetailBenefCodePaysBDF.Name = "lciFrame3VirEuroEnAttenteDetailBenefCodePaysBDF"
        lciFrame3VirEuroEnAttenteDetailBenefCodePaysBDF.Size = New System.Drawing.Size(542, 24)
        lciFrame3VirEuroEnAttenteDetailBenefCodePaysBDF.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroEnAttenteDetailBenefCodePaysBDF.Text = "Code pays BDF :"
        lciFrame3VirEuroEnAttenteDetailBenefCodePaysBDF.TextSize = New System.Drawing.Size(128, 13)
        '
        'gfrmMainForm.kpFrame3_31
        '
        gfrmMainForm.kpFrame3_31.Controls.Add(xtcFrame3VirEuroEnattente)
        ' Initialization ends in the same order it began, starting with the tab control, which by
        ' now is already attached to the host panel by the Add just before this line.
        CType(xtcFrame3VirEuroEnattente, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(False) re-enables layout without forcing a pass at once. The one pass for
        ' the whole tree comes from the host panel's ResumeLayout(True) at the end.
        xtcFrame3VirEuroEnattente.ResumeLayout(False)
        xtpFrame3VirEuroEnattenteDetailVirement.ResumeLayout(False)
        CType(lcFrame3VirEuroEnAttenteDetailVirement, System.ComponentModel.ISupportInitialize).EndInit()
        lcFrame3VirEuroEnAttenteDetailVirement.ResumeLayout(False)
        ' Ending the memo's Properties initialization is what applies the read-only, borderless,
        ' no-scrollbar settings as one batch.
        CType(meFrame3VirEuroEnAttenteDetailVirementMotif.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3VirEuroEnAttenteDetailVirement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3VirEuroEnAttenteDetailVirement4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3VirEuroEnAttenteDetailVirementDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3VirEuroEnAttenteDetailVirement3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroEnAttenteDetailVirementModeReglement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroEnAttenteDetailVirementFrais, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroEnAttenteDetailVirementCodeEco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroEnAttenteDetailVirementCodePays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3VirEuroEnAttenteDetailVirement2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroEnAttenteDetailVirementReference, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroEnAttenteDetailVirementExecutionPrev, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3VirEuroEnAttenteDetailVirement1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroEnAttenteDetailVirementEquivalent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroEnAttenteDetailVirementMontant, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroEnAttenteDetailVirementMotif, System.ComponentModel.ISupportInitialize).EndInit()
        ' The beneficiary page and its layout control are released only after all of the transfer
        ' page's components, mirroring the suspension order.
        xtpFrame3VirEuroEnattenteDetailBenef.ResumeLayout(False)
        CType(lcFrame3VirEuroEnAttenteDetailBenef, System.ComponentModel.ISupportInitialize).EndInit()
        lcFrame3VirEuroEnAttenteDetailBenef.ResumeLayout(False)
        CType(lcgFrame3VirEuroEnAttenteDetailBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3VirEuroEnAttenteDetailBenef4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(siFrame3VirEuroEnAttente1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3VirEuroEnAttenteDetailBenef5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3VirEuroEnAttenteDetailBenefDetailBanque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroEnAttenteDetailBenefNomBanque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroEnAttenteDetailBenefAdresseBanque1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroEnAttenteDetailBenefAdresseBanque2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroEnAttenteDetailBenefAdresseBanque3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroEnAttenteDetailBenefBIC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroEnAttenteDetailBenefCodePays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3VirEuroEnAttenteDetailBenefDetailBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroEnAttenteDetailBenefCodeBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroEnAttenteDetailBenefNomBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroEnAttenteDetailBenefCompteBancaire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3VirEuroEnAttenteDetailBenef1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroEnAttenteDetailBenefIBAN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3VirEuroEnAttenteDetailBenef2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroEnAttenteDetailBenefAdresseBenef1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroEnAttenteDetailBenefAdresseBenef2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroEnAttenteDetailBenefAdresseBenef3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroEnAttenteDetailBenefTelephone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3VirEuroEnAttenteDetailBenef3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroEnAttenteDetailBenefIdentifiantNational, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroEnAttenteDetailBenefCodePaysBDF, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) on the host panel runs one pending layout pass over the whole new
        ' tree. That pass sizes the Fill-docked tab control to the panel and places every control
        ' from its layout item.
        gfrmMainForm.kpFrame3_31.ResumeLayout(True)

    End Sub
#End Region

End Module
