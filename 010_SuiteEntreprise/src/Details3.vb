' Builds, in code, the read-only detail area for the MT101 item in progress. It is a panel docked
' into gfrmMainForm.kpFrame3_RFT7 that holds a tab control with two pages: one for the transfer's
' own fields, and one for the beneficiary and the beneficiary's bank. Each page carries a
' DevExpress LayoutControl whose borderless root group arranges caption-and-value rows, using
' empty space items as fixed gaps or as fillers, plus one splitter between the two beneficiary
' columns. The routine follows the designer pattern: create every object, suspend initialization
' and layout, set properties and wire the hierarchy, then end initialization and resume layout in
' mirror order. Every value control starts with no text.
Imports TurboDLL.FonctionsGeneral
Imports TurboDLL.RequettesSQL
Imports TurboDLL
Imports Logging
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports ControlUtil

Partial Module Details
#Region "Détail du MT101 en Cours"

    ''' <summary>
    ''' Each call assigns fresh instances to the module-level fields and adds another panel to
    ''' kpFrame3_RFT7, so the fields point at the newest set. gfrmMainForm and its kpFrame3_RFT7
    ''' container must already exist, because the routine dereferences them both to suspend layout
    ''' and to add the panel.
    ''' </summary>
    Public Sub CreerDetailMT101_EN_COURS()
        ' Every control and layout item is created before any property is set, because later steps
        ' cross-reference them. SelectedTabPage needs the page object, each layout item's Control
        ' needs its label, and each group's Items list needs its children. Moving a New below the
        ' first use of that field would wire in the field's previous value instead, which is
        ' Nothing on a first call.
        xtcFrame3MT101Encours = New DevExpress.XtraTab.XtraTabControl()
        xtpFrame3MT101EncoursDetailVirement = New DevExpress.XtraTab.XtraTabPage()
        lcFrame3MT101EncoursDetailVirement = New DevExpress.XtraLayout.LayoutControl()
        lblFrame3MT101EncoursDetailVirementModeReglement = New DevExpress.XtraEditors.LabelControl()
        lblFrame3MT101EncoursDetailVirementFrais = New DevExpress.XtraEditors.LabelControl()
        lblFrame3MT101EncoursDetailVirementCodeEco = New DevExpress.XtraEditors.LabelControl()
        lblFrame3MT101EncoursDetailVirementGroupe = New DevExpress.XtraEditors.LabelControl()
        lblFrame3MT101EncoursDetailVirementExecutionPrev = New DevExpress.XtraEditors.LabelControl()
        ' The motif is the only editor on either page; every other value is shown by a
        ' LabelControl, so this MemoEdit is the one field that can show several lines in its row.
        meFrame3MT101EncoursDetailVirementMotif = New DevExpress.XtraEditors.MemoEdit()
        lblFrame3MT101EncoursDetailVirementCodePays = New DevExpress.XtraEditors.LabelControl()
        lblFrame3MT101EncoursDetailVirementReference = New DevExpress.XtraEditors.LabelControl()
        lblFrame3MT101EncoursDetailVirementEquivalent = New DevExpress.XtraEditors.LabelControl()
        lblFrame3MT101EncoursDetailVirementMontant = New DevExpress.XtraEditors.LabelControl()
        ' The transfer page has two group levels: lcgFrame3MT101EncoursDetailVirement is the
        ' borderless root, and lcgFrame3MT101EncoursDetailVirementDetail is the captioned frame
        ' inside it. The layout items created after it are that frame's ten caption rows and three
        ' fixed gaps, plus the filler that sits under the frame in the root.
        lcgFrame3MT101EncoursDetailVirement = New DevExpress.XtraLayout.LayoutControlGroup()
        esiFrame3MT101EncoursDetailVirement4 = New DevExpress.XtraLayout.EmptySpaceItem()
        lcgFrame3MT101EncoursDetailVirementDetail = New DevExpress.XtraLayout.LayoutControlGroup()
        esiFrame3MT101EncoursDetailVirement3 = New DevExpress.XtraLayout.EmptySpaceItem()
        lciFrame3MT101EncoursDetailVirementCodePays = New DevExpress.XtraLayout.LayoutControlItem()
        esiFrame3MT101EncoursDetailVirement2 = New DevExpress.XtraLayout.EmptySpaceItem()
        lciFrame3MT101EncoursDetailVirementEquivalent = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3MT101EncoursDetailVirementMontant = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3MT101EncoursDetailVirementMotif = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3MT101EncoursDetailVirementExecutionPrev = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3MT101EncoursDetailVirementGroupe = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3MT101EncoursDetailVirementReference = New DevExpress.XtraLayout.LayoutControlItem()
        esiFrame3MT101EncoursDetailVirement5 = New DevExpress.XtraLayout.EmptySpaceItem()
        lciFrame3MT101EncoursDetailVirementCodeEco = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3MT101EncoursDetailVirementFrais = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3MT101EncoursDetailVirementModeReglement = New DevExpress.XtraLayout.LayoutControlItem()
        ' The beneficiary page repeats the same pattern with a richer root. Instead of one group,
        ' it holds two side-by-side groups (beneficiary on the left, the beneficiary's bank on the
        ' right), a splitter between them and one filler under each.
        xtpFrame3MT101EncoursDetailBenef = New DevExpress.XtraTab.XtraTabPage()
        lcFrame3MT101EncoursDetailBenef = New DevExpress.XtraLayout.LayoutControl()
        lblFrame3MT101EncoursDetailBenefIbanBban = New DevExpress.XtraEditors.LabelControl()
        lblFrame3MT101EncoursDetailBenefCompteBancaire = New DevExpress.XtraEditors.LabelControl()
        lblFrame3MT101EncoursDetailBenefEmail = New DevExpress.XtraEditors.LabelControl()
        lblFrame3MT101EncoursDetailBenefCodePays = New DevExpress.XtraEditors.LabelControl()
        lblFrame3MT101EncoursDetailBenefBIC = New DevExpress.XtraEditors.LabelControl()
        lblFrame3MT101EncoursDetailBenefAdresseBanque3 = New DevExpress.XtraEditors.LabelControl()
        lblFrame3MT101EncoursDetailBenefAdresseBanque2 = New DevExpress.XtraEditors.LabelControl()
        lblFrame3MT101EncoursDetailBenefAdresseBanque1 = New DevExpress.XtraEditors.LabelControl()
        lblFrame3MT101EncoursDetailBenefNomBanque = New DevExpress.XtraEditors.LabelControl()
        lblFrame3MT101EncoursDetailBenefCodePaysBDF = New DevExpress.XtraEditors.LabelControl()
        lblFrame3MT101EncoursDetailBenefIdentenfiantNational = New DevExpress.XtraEditors.LabelControl()
        lblFrame3MT101EncoursDetailBenefTelephone = New DevExpress.XtraEditors.LabelControl()
        lblFrame3MT101EncoursDetailBenefAdresseBenef3 = New DevExpress.XtraEditors.LabelControl()
        lblFrame3MT101EncoursDetailBenefAdresseBenef2 = New DevExpress.XtraEditors.LabelControl()
        lblFrame3MT101EncoursDetailBenefAdresseBenef1 = New DevExpress.XtraEditors.LabelControl()
        lblFrame3MT101EncoursDetailBenefNomBenef = New DevExpress.XtraEditors.LabelControl()
        lblFrame3MT101EncoursDetailBenefCodeBenef = New DevExpress.XtraEditors.LabelControl()
        lcgFrame3MT101EncoursDetailBenef = New DevExpress.XtraLayout.LayoutControlGroup()
        esiFrame3MT101EncoursDetailBenef4 = New DevExpress.XtraLayout.EmptySpaceItem()
        ' This is the only SplitterItem here; it sits between the beneficiary and bank columns and
        ' lets the user shift width from one column to the other at run time.
        siFrame3MT101Encours1 = New DevExpress.XtraLayout.SplitterItem()
        esiFrame3MT101EncoursDetailBenef5 = New DevExpress.XtraLayout.EmptySpaceItem()
        lcgFrame3MT101EncoursDetailBenefDetailBanque = New DevExpress.XtraLayout.LayoutControlGroup()
        lciFrame3MT101EncoursDetailBenefNomBanque = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3MT101EncoursDetailBenefAdresseBanque1 = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3MT101EncoursDetailBenefAdresseBanque2 = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3MT101EncoursDetailBenefAdresseBanque3 = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3MT101EncoursDetailBenefBIC = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3MT101EncoursDetailBenefCodePays = New DevExpress.XtraLayout.LayoutControlItem()
        lcgFrame3MT101EncoursDetailBenefDetailBenef = New DevExpress.XtraLayout.LayoutControlGroup()
        lciFrame3MT101EncoursDetailBenefCodeBenef = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3MT101EncoursDetailBenefNomBenef = New DevExpress.XtraLayout.LayoutControlItem()
        esiFrame3MT101EncoursDetailBenef1 = New DevExpress.XtraLayout.EmptySpaceItem()
        lciFrame3MT101EncoursDetailBenefAdresseBenef1 = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3MT101EncoursDetailBenefAdresseBenef2 = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3MT101EncoursDetailBenefAdresseBenef3 = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3MT101EncoursDetailBenefTelephone = New DevExpress.XtraLayout.LayoutControlItem()
        esiFrame3MT101EncoursDetailBenef3 = New DevExpress.XtraLayout.EmptySpaceItem()
        lciFrame3MT101EncoursDetailBenefIdentifiantNational = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3MT101EncoursDetailBenefCodePaysBDF = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3MT101EncoursDetailBenefEmail = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3MT101EncoursDetailBenefCompteBancaire = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3MT101EncoursDetailBenefIbanBban = New DevExpress.XtraLayout.LayoutControlItem()
        esiFrame3MT101EncoursDetailBenef6 = New DevExpress.XtraLayout.EmptySpaceItem()
        ' The panel is the outermost control. It contains the tab control and is the one control
        ' this routine adds to the host container.
        pcFrame3MT101Encours = New DevExpress.XtraEditors.PanelControl()

        ' Each BeginInit here has a matching EndInit in the closing block, and each SuspendLayout
        ' has a matching ResumeLayout. While suspended, changes such as Size, Location and Items
        ' are recorded without a layout pass for every assignment. Any control or layout item
        ' added to this routine needs the same pairs, placed in the same relative order, or it is
        ' left in its initializing state when the routine ends.
        CType(xtcFrame3MT101Encours, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The tab control gets both BeginInit and SuspendLayout, since it is an initializable
        ' component and also a container whose child pages are added below.
        xtcFrame3MT101Encours.SuspendLayout()
        xtpFrame3MT101EncoursDetailVirement.SuspendLayout()
        CType(lcFrame3MT101EncoursDetailVirement, System.ComponentModel.ISupportInitialize).BeginInit()
        lcFrame3MT101EncoursDetailVirement.SuspendLayout()
        ' The MemoEdit's Properties object has its own ISupportInitialize, separate from the
        ' editor itself, because the appearance, border, read-only and scroll-bar settings below
        ' are all made on Properties.
        CType(meFrame3MT101EncoursDetailVirementMotif.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3MT101EncoursDetailVirement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3MT101EncoursDetailVirement4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3MT101EncoursDetailVirementDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3MT101EncoursDetailVirement3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101EncoursDetailVirementCodePays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3MT101EncoursDetailVirement2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101EncoursDetailVirementEquivalent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101EncoursDetailVirementMontant, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101EncoursDetailVirementMotif, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101EncoursDetailVirementExecutionPrev, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101EncoursDetailVirementGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101EncoursDetailVirementReference, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3MT101EncoursDetailVirement5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101EncoursDetailVirementCodeEco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101EncoursDetailVirementFrais, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101EncoursDetailVirementModeReglement, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The beneficiary page, like the transfer page, is only suspended with no BeginInit; its
        ' layout control and every item inside it get both calls.
        xtpFrame3MT101EncoursDetailBenef.SuspendLayout()
        CType(lcFrame3MT101EncoursDetailBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        lcFrame3MT101EncoursDetailBenef.SuspendLayout()
        CType(lcgFrame3MT101EncoursDetailBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3MT101EncoursDetailBenef4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(siFrame3MT101Encours1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3MT101EncoursDetailBenef5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3MT101EncoursDetailBenefDetailBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101EncoursDetailBenefNomBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101EncoursDetailBenefAdresseBanque1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101EncoursDetailBenefAdresseBanque2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101EncoursDetailBenefAdresseBanque3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101EncoursDetailBenefBIC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101EncoursDetailBenefCodePays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3MT101EncoursDetailBenefDetailBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101EncoursDetailBenefCodeBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101EncoursDetailBenefNomBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3MT101EncoursDetailBenef1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101EncoursDetailBenefAdresseBenef1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101EncoursDetailBenefAdresseBenef2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101EncoursDetailBenefAdresseBenef3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101EncoursDetailBenefTelephone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3MT101EncoursDetailBenef3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101EncoursDetailBenefIdentifiantNational, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101EncoursDetailBenefCodePaysBDF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101EncoursDetailBenefEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101EncoursDetailBenefCompteBancaire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101EncoursDetailBenefIbanBban, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3MT101EncoursDetailBenef6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcFrame3MT101Encours, System.ComponentModel.ISupportInitialize).BeginInit()
        pcFrame3MT101Encours.SuspendLayout()
        ' The host container is suspended last, after every new object. Adding the panel near the
        ' end therefore does not lay out kpFrame3_RFT7 until its ResumeLayout(True) closes the
        ' routine.
        gfrmMainForm.kpFrame3_RFT7.SuspendLayout()
        '
        'xtcFrame3MT101Encours
        '
        xtcFrame3MT101Encours.Dock = System.Windows.Forms.DockStyle.Fill
        ' Tab headers are placed on the right edge of the tab control instead of along the top, so
        ' the two page captions stand beside the detail content.
        xtcFrame3MT101Encours.HeaderLocation = DevExpress.XtraTab.TabHeaderLocation.Right
        xtcFrame3MT101Encours.Location = New System.Drawing.Point(0, 0)
        xtcFrame3MT101Encours.Name = "xtcFrame3MT101Encours"
        ' The transfer page is the one shown when the control first appears; the beneficiary page
        ' is reached through its header.
        xtcFrame3MT101Encours.SelectedTabPage = xtpFrame3MT101EncoursDetailVirement
        ' The 1004 x 374 size is only a starting value. The tab control is docked Fill inside
        ' pcFrame3MT101Encours, which is itself docked Fill in the host, so the real size follows
        ' kpFrame3_RFT7 once layout resumes.
        xtcFrame3MT101Encours.Size = New System.Drawing.Size(1004, 374)
        xtcFrame3MT101Encours.TabIndex = 6
        ' AddRange order sets header order: the transfer page first, the beneficiary page second.
        xtcFrame3MT101Encours.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {xtpFrame3MT101EncoursDetailVirement, xtpFrame3MT101EncoursDetailBenef})
        '
        'xtpFrame3MT101EncoursDetailVirement
        '
        xtpFrame3MT101EncoursDetailVirement.Controls.Add(lcFrame3MT101EncoursDetailVirement)
        xtpFrame3MT101EncoursDetailVirement.Name = "xtpFrame3MT101EncoursDetailVirement"
        xtpFrame3MT101EncoursDetailVirement.Size = New System.Drawing.Size(996, 345)
        ' The page text is its tab header caption; the captioned group inside the page carries a
        ' longer title of its own.
        xtpFrame3MT101EncoursDetailVirement.Text = "Détail du MT101"
        '
        'lcFrame3MT101EncoursDetailVirement
        '
        lcFrame3MT101EncoursDetailVirement.AllowCustomizationMenu = False
        ' With the customization menu turned off just above, users cannot open the run-time layout
        ' menu to rearrange these rows. Each value control is added to the layout control's
        ' Controls here and then bound to a layout item below through that item's Control
        ' property; both steps are needed for a value to appear in its row.
        lcFrame3MT101EncoursDetailVirement.Controls.Add(lblFrame3MT101EncoursDetailVirementModeReglement)
        lcFrame3MT101EncoursDetailVirement.Controls.Add(lblFrame3MT101EncoursDetailVirementFrais)
        lcFrame3MT101EncoursDetailVirement.Controls.Add(lblFrame3MT101EncoursDetailVirementCodeEco)
        lcFrame3MT101EncoursDetailVirement.Controls.Add(lblFrame3MT101EncoursDetailVirementGroupe)
        lcFrame3MT101EncoursDetailVirement.Controls.Add(lblFrame3MT101EncoursDetailVirementExecutionPrev)
        lcFrame3MT101EncoursDetailVirement.Controls.Add(meFrame3MT101EncoursDetailVirementMotif)
        lcFrame3MT101EncoursDetailVirement.Controls.Add(lblFrame3MT101EncoursDetailVirementCodePays)
        lcFrame3MT101EncoursDetailVirement.Controls.Add(lblFrame3MT101EncoursDetailVirementReference)
        lcFrame3MT101EncoursDetailVirement.Controls.Add(lblFrame3MT101EncoursDetailVirementEquivalent)
        lcFrame3MT101EncoursDetailVirement.Controls.Add(lblFrame3MT101EncoursDetailVirementMontant)
        ' Dock Fill makes the layout control cover the whole page. Its root group then stretches
        ' with the page, which is what lets the rows below grow wider than their 972-pixel
        ' starting width.
        lcFrame3MT101EncoursDetailVirement.Dock = System.Windows.Forms.DockStyle.Fill
        lcFrame3MT101EncoursDetailVirement.Location = New System.Drawing.Point(0, 0)
        lcFrame3MT101EncoursDetailVirement.Name = "lcFrame3MT101EncoursDetailVirement"
        ' Root names the borderless top group. Everything on this page hangs from it, so the
        ' detail group and the bottom filler must both be in its Items list to be shown.
        lcFrame3MT101EncoursDetailVirement.Root = lcgFrame3MT101EncoursDetailVirement
        lcFrame3MT101EncoursDetailVirement.Size = New System.Drawing.Size(996, 345)
        lcFrame3MT101EncoursDetailVirement.TabIndex = 0
        lcFrame3MT101EncoursDetailVirement.Text = "LayoutControl2"
        '
        'lblFrame3MT101EncoursDetailVirementModeReglement
        '
        lblFrame3MT101EncoursDetailVirementModeReglement.Location = New System.Drawing.Point(158, 216)
        lblFrame3MT101EncoursDetailVirementModeReglement.Name = "lblFrame3MT101EncoursDetailVirementModeReglement"
        ' The label spans x 158 to 982 (158 + 824). The 158 pixels to its left hold the group's
        ' padding and frame plus the 140-pixel caption column. Each item is 4 pixels taller than
        ' its control, on every row of both pages: 17-high items carry 13-high labels, 24-high
        ' items 20-high labels, 25-high items 21-high labels, and the 47-high motif row a 43-high
        ' memo.
        lblFrame3MT101EncoursDetailVirementModeReglement.Size = New System.Drawing.Size(824, 13)
        ' StyleController ties the label's look to its layout control, so appearance set on the
        ' layout control reaches every value label on this page without styling each label
        ' separately.
        lblFrame3MT101EncoursDetailVirementModeReglement.StyleController = lcFrame3MT101EncoursDetailVirement
        lblFrame3MT101EncoursDetailVirementModeReglement.TabIndex = 17
        '
        'lblFrame3MT101EncoursDetailVirementFrais
        '
        lblFrame3MT101EncoursDetailVirementFrais.Location = New System.Drawing.Point(158, 199)
        lblFrame3MT101EncoursDetailVirementFrais.Name = "lblFrame3MT101EncoursDetailVirementFrais"
        lblFrame3MT101EncoursDetailVirementFrais.Size = New System.Drawing.Size(824, 13)
        lblFrame3MT101EncoursDetailVirementFrais.StyleController = lcFrame3MT101EncoursDetailVirement
        lblFrame3MT101EncoursDetailVirementFrais.TabIndex = 16
        '
        'lblFrame3MT101EncoursDetailVirementCodeEco
        '
        lblFrame3MT101EncoursDetailVirementCodeEco.Location = New System.Drawing.Point(158, 182)
        lblFrame3MT101EncoursDetailVirementCodeEco.Name = "lblFrame3MT101EncoursDetailVirementCodeEco"
        lblFrame3MT101EncoursDetailVirementCodeEco.Size = New System.Drawing.Size(824, 13)
        lblFrame3MT101EncoursDetailVirementCodeEco.StyleController = lcFrame3MT101EncoursDetailVirement
        lblFrame3MT101EncoursDetailVirementCodeEco.TabIndex = 15
        '
        'lblFrame3MT101EncoursDetailVirementGroupe
        '
        lblFrame3MT101EncoursDetailVirementGroupe.Location = New System.Drawing.Point(158, 131)
        lblFrame3MT101EncoursDetailVirementGroupe.Name = "lblFrame3MT101EncoursDetailVirementGroupe"
        lblFrame3MT101EncoursDetailVirementGroupe.Size = New System.Drawing.Size(824, 13)
        lblFrame3MT101EncoursDetailVirementGroupe.StyleController = lcFrame3MT101EncoursDetailVirement
        lblFrame3MT101EncoursDetailVirementGroupe.TabIndex = 14
        '
        'lblFrame3MT101EncoursDetailVirementExecutionPrev
        '
        lblFrame3MT101EncoursDetailVirementExecutionPrev.Location = New System.Drawing.Point(158, 80)
        lblFrame3MT101EncoursDetailVirementExecutionPrev.Name = "lblFrame3MT101EncoursDetailVirementExecutionPrev"
        lblFrame3MT101EncoursDetailVirementExecutionPrev.Size = New System.Drawing.Size(824, 13)
        lblFrame3MT101EncoursDetailVirementExecutionPrev.StyleController = lcFrame3MT101EncoursDetailVirement
        lblFrame3MT101EncoursDetailVirementExecutionPrev.TabIndex = 13
        '
        'meFrame3MT101EncoursDetailVirementMotif
        '
        meFrame3MT101EncoursDetailVirementMotif.Location = New System.Drawing.Point(158, 243)
        meFrame3MT101EncoursDetailVirementMotif.Name = "meFrame3MT101EncoursDetailVirementMotif"
        ' The memo's background colour is set on its Properties appearance. It only takes effect
        ' when the UseBackColor option on the next line is True.
        meFrame3MT101EncoursDetailVirementMotif.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        ' UseBackColor follows the global gblnAfficherLogoTurbo as it stands when this routine
        ' runs. The custom background shows when that flag is True, and the default background
        ' shows otherwise. The flag is read once here, so changing it later does not change this
        ' memo.
        meFrame3MT101EncoursDetailVirementMotif.Properties.Appearance.Options.UseBackColor = gblnAfficherLogoTurbo
        ' With no border, the memo blends into its row the way the surrounding labels do.
        meFrame3MT101EncoursDetailVirementMotif.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' ReadOnly keeps the motif from being edited while still leaving its text selectable for
        ' copying.
        meFrame3MT101EncoursDetailVirementMotif.Properties.ReadOnly = True
        ' No scroll bars are drawn, so only what fits in the memo's 43-pixel height is visible:
        ' about three lines at the 13-pixel text height used by the other rows (43 / 13 ≈ 3.3).
        meFrame3MT101EncoursDetailVirementMotif.Properties.ScrollBars = System.Windows.Forms.ScrollBars.None
        ' 43 is the 47-high motif row minus the 4-pixel item margin. The 824 width matches every
        ' other value on this page, so all values form one column from x 158.
        meFrame3MT101EncoursDetailVirementMotif.Size = New System.Drawing.Size(824, 43)
        meFrame3MT101EncoursDetailVirementMotif.StyleController = lcFrame3MT101EncoursDetailVirement
        meFrame3MT101EncoursDetailVirementMotif.TabIndex = 12
        '
        'lblFrame3MT101EncoursDetailVirementCodePays
        '
        lblFrame3MT101EncoursDetailVirementCodePays.Location = New System.Drawing.Point(158, 158)
        lblFrame3MT101EncoursDetailVirementCodePays.Name = "lblFrame3MT101EncoursDetailVirementCodePays"
        ' This label is 20 high rather than 13 because its item is locked at 24 by equal min and
        ' max heights. The same holds for the reference, equivalent and amount rows. The 17-high
        ' rows (planned execution, group, economic code, fees, settlement mode) keep default
        ' constraints and size to their text.
        lblFrame3MT101EncoursDetailVirementCodePays.Size = New System.Drawing.Size(824, 20)
        lblFrame3MT101EncoursDetailVirementCodePays.StyleController = lcFrame3MT101EncoursDetailVirement
        lblFrame3MT101EncoursDetailVirementCodePays.TabIndex = 8
        '
        'lblFrame3MT101EncoursDetailVirementReference
        '
        lblFrame3MT101EncoursDetailVirementReference.Location = New System.Drawing.Point(158, 97)
        lblFrame3MT101EncoursDetailVirementReference.Name = "lblFrame3MT101EncoursDetailVirementReference"
        lblFrame3MT101EncoursDetailVirementReference.Size = New System.Drawing.Size(824, 20)
        lblFrame3MT101EncoursDetailVirementReference.StyleController = lcFrame3MT101EncoursDetailVirement
        lblFrame3MT101EncoursDetailVirementReference.TabIndex = 7
        '
        'lblFrame3MT101EncoursDetailVirementEquivalent
        '
        lblFrame3MT101EncoursDetailVirementEquivalent.Location = New System.Drawing.Point(158, 56)
        lblFrame3MT101EncoursDetailVirementEquivalent.Name = "lblFrame3MT101EncoursDetailVirementEquivalent"
        lblFrame3MT101EncoursDetailVirementEquivalent.Size = New System.Drawing.Size(824, 20)
        lblFrame3MT101EncoursDetailVirementEquivalent.StyleController = lcFrame3MT101EncoursDetailVirement
        lblFrame3MT101EncoursDetailVirementEquivalent.TabIndex = 5
        '
        'lblFrame3MT101EncoursDetailVirementMontant
        '
        lblFrame3MT101EncoursDetailVirementMontant.Location = New System.Drawing.Point(158, 32)
        lblFrame3MT101EncoursDetailVirementMontant.Name = "lblFrame3MT101EncoursDetailVirementMontant"
        lblFrame3MT101EncoursDetailVirementMontant.Size = New System.Drawing.Size(824, 20)
        lblFrame3MT101EncoursDetailVirementMontant.StyleController = lcFrame3MT101EncoursDetailVirement
        lblFrame3MT101EncoursDetailVirementMontant.TabIndex = 4
        '
        'lcgFrame3MT101EncoursDetailVirement
        '
        lcgFrame3MT101EncoursDetailVirement.CustomizationFormText = "Root"
        lcgFrame3MT101EncoursDetailVirement.GroupBordersVisible = False
        ' The root holds the detail group at the top and esiFrame3MT101EncoursDetailVirement4
        ' below it. Their heights, 292 + 53 = 345, make up the full page height, and the filler is
        ' the item that takes up height the detail rows do not use.
        lcgFrame3MT101EncoursDetailVirement.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiFrame3MT101EncoursDetailVirement4, lcgFrame3MT101EncoursDetailVirementDetail})
        lcgFrame3MT101EncoursDetailVirement.Location = New System.Drawing.Point(0, 0)
        lcgFrame3MT101EncoursDetailVirement.Name = "Root"
        lcgFrame3MT101EncoursDetailVirement.Size = New System.Drawing.Size(996, 345)
        ' Zero spacing lets the detail group and the filler reach the page edges. With the root's
        ' border and caption hidden, the captioned detail group is the first visible frame on the
        ' page.
        lcgFrame3MT101EncoursDetailVirement.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3MT101EncoursDetailVirement.Text = "Root"
        lcgFrame3MT101EncoursDetailVirement.TextVisible = False
        '
        'esiFrame3MT101EncoursDetailVirement4
        '
        esiFrame3MT101EncoursDetailVirement4.CustomizationFormText = "EmptySpaceItem1"
        ' Placed at y 292, directly under the 292-high detail group. Under Custom constraints with
        ' only a 1 x 1 minimum and no maximum, it can shrink almost to nothing on a short page or
        ' grow on a tall one.
        esiFrame3MT101EncoursDetailVirement4.Location = New System.Drawing.Point(0, 292)
        esiFrame3MT101EncoursDetailVirement4.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3MT101EncoursDetailVirement4.Name = "esiFrame3MT101EncoursDetailVirement4"
        esiFrame3MT101EncoursDetailVirement4.Size = New System.Drawing.Size(996, 53)
        ' Custom is what makes the MinSize above, and any MaxSize, apply to this item; without it,
        ' the layout's default size rules would be used instead.
        esiFrame3MT101EncoursDetailVirement4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3MT101EncoursDetailVirement4.Text = "esiFrame3MT101EncoursDetailVirement4"
        esiFrame3MT101EncoursDetailVirement4.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgFrame3MT101EncoursDetailVirementDetail
        '
        lcgFrame3MT101EncoursDetailVirementDetail.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lcgFrame3MT101EncoursDetailVirementDetail.CustomizationFormText = "Détail du virement sélectionné"
        ' The Items array only sets membership; each item's Location sets where it appears. Rows
        ' stack downward: amount 0, equivalent 24, planned execution 48, reference 65, gap 89,
        ' group 99, gap 116, BDF country code 126, economic code 150, fees 167, settlement mode
        ' 184, gap 201, motif 211, ending at 258. Each Location is the previous Location plus that
        ' item's height (e.g. 65 + 24 = 89), so changing one height means shifting every later row
        ' by the same amount.
        lcgFrame3MT101EncoursDetailVirementDetail.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiFrame3MT101EncoursDetailVirement3, lciFrame3MT101EncoursDetailVirementCodePays, esiFrame3MT101EncoursDetailVirement2, lciFrame3MT101EncoursDetailVirementEquivalent, lciFrame3MT101EncoursDetailVirementMontant, lciFrame3MT101EncoursDetailVirementMotif, lciFrame3MT101EncoursDetailVirementExecutionPrev, lciFrame3MT101EncoursDetailVirementGroupe, lciFrame3MT101EncoursDetailVirementReference, esiFrame3MT101EncoursDetailVirement5, lciFrame3MT101EncoursDetailVirementCodeEco, lciFrame3MT101EncoursDetailVirementFrais, lciFrame3MT101EncoursDetailVirementModeReglement})
        lcgFrame3MT101EncoursDetailVirementDetail.Location = New System.Drawing.Point(0, 0)
        lcgFrame3MT101EncoursDetailVirementDetail.Name = "lcgFrame3MT101EncoursDetailVirementDetail"
        ' Padding is left, right, top, bottom inside the group frame. The horizontal 9 + 9 = 18 is
        ' most of the 24 pixels between the 996-wide group and its 972-wide rows; the frame border
        ' takes the rest.
        lcgFrame3MT101EncoursDetailVirementDetail.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        ' 292 high for 258 of stacked rows leaves 34 for the caption bar, frame and 1-pixel
        ' padding. Every value label's y in control coordinates is its item's y plus 32 (amount 0
        ' → 32, motif 211 → 243), the distance from the page top to the group's content area.
        lcgFrame3MT101EncoursDetailVirementDetail.Size = New System.Drawing.Size(996, 292)
        lcgFrame3MT101EncoursDetailVirementDetail.Text = "Détail du MT101 sélectionné"
        '
        'esiFrame3MT101EncoursDetailVirement3
        '
        esiFrame3MT101EncoursDetailVirement3.CustomizationFormText = "EmptySpaceItem9"
        esiFrame3MT101EncoursDetailVirement3.Location = New System.Drawing.Point(0, 201)
        ' Equal min and max heights of 10 lock this gap at 10 pixels. A max width of 0 sets no
        ' upper limit on width, so the gap stretches with the rows beside it.
        esiFrame3MT101EncoursDetailVirement3.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3MT101EncoursDetailVirement3.MinSize = New System.Drawing.Size(1, 10)
        esiFrame3MT101EncoursDetailVirement3.Name = "esiFrame3MT101EncoursDetailVirement3"
        esiFrame3MT101EncoursDetailVirement3.Size = New System.Drawing.Size(972, 10)
        esiFrame3MT101EncoursDetailVirement3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3MT101EncoursDetailVirement3.Text = "esiFrame3MT101EncoursDetailVirement3"
        esiFrame3MT101EncoursDetailVirement3.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame3MT101EncoursDetailVirementCodePays
        '
        lciFrame3MT101EncoursDetailVirementCodePays.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3MT101EncoursDetailVirementCodePays.AppearanceItemCaption.Options.UseFont = True
        lciFrame3MT101EncoursDetailVirementCodePays.Control = lblFrame3MT101EncoursDetailVirementCodePays
        lciFrame3MT101EncoursDetailVirementCodePays.CustomizationFormText = "LayoutControlItem21"
        lciFrame3MT101EncoursDetailVirementCodePays.Location = New System.Drawing.Point(0, 126)
        ' A MaxSize width of 0 removes the width ceiling, while the 24 height equals the MinSize
        ' height. Under Custom constraints this row therefore grows sideways with the page but
        ' never changes height.
        lciFrame3MT101EncoursDetailVirementCodePays.MaxSize = New System.Drawing.Size(0, 24)
        ' The 340-pixel width floor covers the 140-pixel caption plus room for the value. Because
        ' the rows share one column, the group cannot be made narrower than the widest floor among
        ' them, which on this page is 340.
        lciFrame3MT101EncoursDetailVirementCodePays.MinSize = New System.Drawing.Size(340, 24)
        lciFrame3MT101EncoursDetailVirementCodePays.Name = "lciFrame3MT101EncoursDetailVirementCodePays"
        lciFrame3MT101EncoursDetailVirementCodePays.Size = New System.Drawing.Size(972, 24)
        lciFrame3MT101EncoursDetailVirementCodePays.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101EncoursDetailVirementCodePays.Text = "Code pays BDF :"
        ' All items on this page use a 140-pixel caption column, which is why every value starts
        ' at the same x of 158.
        lciFrame3MT101EncoursDetailVirementCodePays.TextSize = New System.Drawing.Size(140, 13)
        '
        'esiFrame3MT101EncoursDetailVirement2
        '
        esiFrame3MT101EncoursDetailVirement2.CustomizationFormText = "EmptySpaceItem8"
        esiFrame3MT101EncoursDetailVirement2.Location = New System.Drawing.Point(0, 116)
        esiFrame3MT101EncoursDetailVirement2.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3MT101EncoursDetailVirement2.MinSize = New System.Drawing.Size(1, 10)
        esiFrame3MT101EncoursDetailVirement2.Name = "esiFrame3MT101EncoursDetailVirement2"
        esiFrame3MT101EncoursDetailVirement2.Size = New System.Drawing.Size(972, 10)
        esiFrame3MT101EncoursDetailVirement2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3MT101EncoursDetailVirement2.Text = "esiFrame3MT101EncoursDetailVirement2"
        esiFrame3MT101EncoursDetailVirement2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame3MT101EncoursDetailVirementEquivalent
        '
        lciFrame3MT101EncoursDetailVirementEquivalent.Control = lblFrame3MT101EncoursDetailVirementEquivalent
        lciFrame3MT101EncoursDetailVirementEquivalent.CustomizationFormText = "LayoutControlItem18"
        lciFrame3MT101EncoursDetailVirementEquivalent.Location = New System.Drawing.Point(0, 24)
        lciFrame3MT101EncoursDetailVirementEquivalent.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3MT101EncoursDetailVirementEquivalent.MinSize = New System.Drawing.Size(340, 24)
        lciFrame3MT101EncoursDetailVirementEquivalent.Name = "lciFrame3MT101EncoursDetailVirementEquivalent"
        lciFrame3MT101EncoursDetailVirementEquivalent.Size = New System.Drawing.Size(972, 24)
        lciFrame3MT101EncoursDetailVirementEquivalent.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' The caption is a single space, which draws nothing while the row keeps the 140-pixel
        ' caption column. This places the equivalent value directly under the amount's value. With
        ' no caption to show, the row sets no bold font either.
        lciFrame3MT101EncoursDetailVirementEquivalent.Text = " "
        lciFrame3MT101EncoursDetailVirementEquivalent.TextSize = New System.Drawing.Size(140, 13)
        '
        'lciFrame3MT101EncoursDetailVirementMontant
        '
        lciFrame3MT101EncoursDetailVirementMontant.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' UseFont True is what makes the bold caption font on the previous line take effect, since
        ' DevExpress appearance objects ignore a Font whose UseFont option is off. Every captioned
        ' row on both pages sets this pair; the blank-caption continuation rows set neither.
        lciFrame3MT101EncoursDetailVirementMontant.AppearanceItemCaption.Options.UseFont = True
        lciFrame3MT101EncoursDetailVirementMontant.Control = lblFrame3MT101EncoursDetailVirementMontant
        lciFrame3MT101EncoursDetailVirementMontant.CustomizationFormText = "LayoutControlItem17"
        lciFrame3MT101EncoursDetailVirementMontant.Location = New System.Drawing.Point(0, 0)
        lciFrame3MT101EncoursDetailVirementMontant.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3MT101EncoursDetailVirementMontant.MinSize = New System.Drawing.Size(340, 24)
        lciFrame3MT101EncoursDetailVirementMontant.Name = "lciFrame3MT101EncoursDetailVirementMontant"
        lciFrame3MT101EncoursDetailVirementMontant.Size = New System.Drawing.Size(972, 24)
        lciFrame3MT101EncoursDetailVirementMontant.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101EncoursDetailVirementMontant.Text = "Montant :"
        lciFrame3MT101EncoursDetailVirementMontant.TextSize = New System.Drawing.Size(140, 13)
        '
        'lciFrame3MT101EncoursDetailVirementMotif
        '
        lciFrame3MT101EncoursDetailVirementMotif.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3MT101EncoursDetailVirementMotif.AppearanceItemCaption.Options.UseFont = True
        ' UseTextOptions must be True for the vertical alignment on the next line to apply, the
        ' same way UseFont gates the font.
        lciFrame3MT101EncoursDetailVirementMotif.AppearanceItemCaption.Options.UseTextOptions = True
        ' Top alignment keeps "Motif :" level with the first line of the memo inside the tall
        ' 47-pixel row.
        lciFrame3MT101EncoursDetailVirementMotif.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        lciFrame3MT101EncoursDetailVirementMotif.Control = meFrame3MT101EncoursDetailVirementMotif
        lciFrame3MT101EncoursDetailVirementMotif.CustomizationFormText = "Motif :"
        lciFrame3MT101EncoursDetailVirementMotif.Location = New System.Drawing.Point(0, 211)
        ' Equal min and max heights of 47 fix the motif row's height; its 340 width floor matches
        ' the other locked rows on this page.
        lciFrame3MT101EncoursDetailVirementMotif.MaxSize = New System.Drawing.Size(0, 47)
        lciFrame3MT101EncoursDetailVirementMotif.MinSize = New System.Drawing.Size(340, 47)
        lciFrame3MT101EncoursDetailVirementMotif.Name = "lciFrame3MT101EncoursDetailVirementMotif"
        lciFrame3MT101EncoursDetailVirementMotif.Size = New System.Drawing.Size(972, 47)
        lciFrame3MT101EncoursDetailVirementMotif.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101EncoursDetailVirementMotif.Text = "Motif :"
        lciFrame3MT101EncoursDetailVirementMotif.TextSize = New System.Drawing.Size(140, 13)
        '
        'lciFrame3MT101EncoursDetailVirementExecutionPrev
        '
        lciFrame3MT101EncoursDetailVirementExecutionPrev.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3MT101EncoursDetailVirementExecutionPrev.AppearanceItemCaption.Options.UseFont = True
        lciFrame3MT101EncoursDetailVirementExecutionPrev.Control = lblFrame3MT101EncoursDetailVirementExecutionPrev
        lciFrame3MT101EncoursDetailVirementExecutionPrev.CustomizationFormText = "Compte banque :"
        ' This row, and the group, economic code, fees and settlement mode rows, set no Min/Max
        ' size and no SizeConstraintsType. They keep the layout's default constraints and a
        ' 17-pixel height, which fits a 13-pixel label plus the 4-pixel margin. The 24-pixel rows
        ' are the ones held by Custom constraints.
        lciFrame3MT101EncoursDetailVirementExecutionPrev.Location = New System.Drawing.Point(0, 48)
        lciFrame3MT101EncoursDetailVirementExecutionPrev.Name = "lciFrame3MT101EncoursDetailVirementExecutionPrev"
        ' 17 high: 48 + 17 = 65 is where the reference row starts.
        lciFrame3MT101EncoursDetailVirementExecutionPrev.Size = New System.Drawing.Size(972, 17)
        lciFrame3MT101EncoursDetailVirementExecutionPrev.Text = "Exécution prévsionnelle :"
        lciFrame3MT101EncoursDetailVirementExecutionPrev.TextSize = New System.Drawing.Size(140, 13)
        '
        'lciFrame3MT101EncoursDetailVirementGroupe
        '
        lciFrame3MT101EncoursDetailVirementGroupe.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3MT101EncoursDetailVirementGroupe.AppearanceItemCaption.Options.UseFont = True
        lciFrame3MT101EncoursDetailVirementGroupe.Control = lblFrame3MT101EncoursDetailVirementGroupe
        lciFrame3MT101EncoursDetailVirementGroupe.CustomizationFormText = "IBAN :"
        ' At y 99 this row sits between two 10-pixel gaps (89–99 and 116–126), which set it apart
        ' from the reference row above and the country-code row below.
        lciFrame3MT101EncoursDetailVirementGroupe.Location = New System.Drawing.Point(0, 99)
        lciFrame3MT101EncoursDetailVirementGroupe.Name = "lciFrame3MT101EncoursDetailVirementGroupe"
        lciFrame3MT101EncoursDetailVirementGroupe.Size = New System.Drawing.Size(972, 17)
        lciFrame3MT101EncoursDetailVirementGroupe.Text = "Groupe :"
        lciFrame3MT101EncoursDetailVirementGroupe.TextSize = New System.Drawing.Size(140, 13)
        '
        'lciFrame3MT101EncoursDetailVirementReference
        '
        lciFrame3MT101EncoursDetailVirementReference.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3MT101EncoursDetailVirementReference.AppearanceItemCaption.Options.UseFont = True
        lciFrame3MT101EncoursDetailVirementReference.Control = lblFrame3MT101EncoursDetailVirementReference
        lciFrame3MT101EncoursDetailVirementReference.CustomizationFormText = "LayoutControlItem20"
        lciFrame3MT101EncoursDetailVirementReference.Location = New System.Drawing.Point(0, 65)
        lciFrame3MT101EncoursDetailVirementReference.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3MT101EncoursDetailVirementReference.MinSize = New System.Drawing.Size(340, 24)
        lciFrame3MT101EncoursDetailVirementReference.Name = "lciFrame3MT101EncoursDetailVirementReference"
        lciFrame3MT101EncoursDetailVirementReference.Size = New System.Drawing.Size(972, 24)
        lciFrame3MT101EncoursDetailVirementReference.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101EncoursDetailVirementReference.Text = "Référence :"
        lciFrame3MT101EncoursDetailVirementReference.TextSize = New System.Drawing.Size(140, 13)
        '
        'esiFrame3MT101EncoursDetailVirement5
        '
        esiFrame3MT101EncoursDetailVirement5.CustomizationFormText = "EmptySpaceItem1"
        ' Of the three fixed gaps on this page, this one sits highest, at 89, right after the
        ' reference row (65 + 24).
        esiFrame3MT101EncoursDetailVirement5.Location = New System.Drawing.Point(0, 89)
        esiFrame3MT101EncoursDetailVirement5.MaxSize = New System.Drawing.Size(0, 10)
        ' Its width floor is 10 rather than the 1 used by the other gaps. Every row beside it
        ' already needs 340, so this floor does not limit the group's width.
        esiFrame3MT101EncoursDetailVirement5.MinSize = New System.Drawing.Size(10, 10)
        esiFrame3MT101EncoursDetailVirement5.Name = "esiFrame3MT101EncoursDetailVirement5"
        esiFrame3MT101EncoursDetailVirement5.Size = New System.Drawing.Size(972, 10)
        esiFrame3MT101EncoursDetailVirement5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3MT101EncoursDetailVirement5.Text = "esiFrame3MT101EncoursDetailVirement5"
        esiFrame3MT101EncoursDetailVirement5.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame3MT101EncoursDetailVirementCodeEco
        '
        lciFrame3MT101EncoursDetailVirementCodeEco.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3MT101EncoursDetailVirementCodeEco.AppearanceItemCaption.Options.UseFont = True
        lciFrame3MT101EncoursDetailVirementCodeEco.Control = lblFrame3MT101EncoursDetailVirementCodeEco
        lciFrame3MT101EncoursDetailVirementCodeEco.CustomizationFormText = "Code économique :"
        ' Economic code, fees and settlement mode follow one another with no gap: 150 + 17 = 167,
        ' 167 + 17 = 184, and 184 + 17 = 201, where the gap before the motif begins.
        lciFrame3MT101EncoursDetailVirementCodeEco.Location = New System.Drawing.Point(0, 150)
        lciFrame3MT101EncoursDetailVirementCodeEco.Name = "lciFrame3MT101EncoursDetailVirementCodeEco"
        lciFrame3MT101EncoursDetailVirementCodeEco.Size = New System.Drawing.Size(972, 17)
        lciFrame3MT101EncoursDetailVirementCodeEco.Text = "Code économique :"
        lciFrame3MT101EncoursDetailVirementCodeEco.TextSize = New System.Drawing.Size(140, 13)
        '
        'lciFrame3MT101EncoursDetailVirementFrais
        '
        lciFrame3MT101EncoursDetailVirementFrais.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3MT101EncoursDetailVirementFrais.AppearanceItemCaption.Options.UseFont = True
        lciFrame3MT101EncoursDetailVirementFrais.Control = lblFrame3MT101EncoursDetailVirementFrais
        lciFrame3MT101EncoursDetailVirementFrais.CustomizationFormText = "Frais :"
        lciFrame3MT101EncoursDetailVirementFrais.Location = New System.Drawing.Point(0, 167)
        lciFrame3MT101EncoursDetailVirementFrais.Name = "lciFrame3MT101EncoursDetailVirementFrais"
        lciFrame3MT101EncoursDetailVirementFrais.Size = New System.Drawing.Size(972, 17)
        lciFrame3MT101EncoursDetailVirementFrais.Text = "Frais :"
        lciFrame3MT101EncoursDetailVirementFrais.TextSize = New System.Drawing.Size(140, 13)
        '
        'lciFrame3MT101EncoursDetailVirementModeReglement
        '
        lciFrame3MT101EncoursDetailVirementModeReglement.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3MT101EncoursDetailVirementModeReglement.AppearanceItemCaption.Options.UseFont = True
        lciFrame3MT101EncoursDetailVirementModeReglement.Control = lblFrame3MT101EncoursDetailVirementModeReglement
        lciFrame3MT101EncoursDetailVirementModeReglement.CustomizationFormText = "Mode de règlement :"
        ' The last 17-pixel row. Below it, the 10-pixel gap at 201 and the motif at 211 complete
        ' the stack.
        lciFrame3MT101EncoursDetailVirementModeReglement.Location = New System.Drawing.Point(0, 184)
        lciFrame3MT101EncoursDetailVirementModeReglement.Name = "lciFrame3MT101EncoursDetailVirementModeReglement"
        lciFrame3MT101EncoursDetailVirementModeReglement.Size = New System.Drawing.Size(972, 17)
        lciFrame3MT101EncoursDetailVirementModeReglement.Text = "Mode de règlement :"
        lciFrame3MT101EncoursDetailVirementModeReglement.TextSize = New System.Drawing.Size(140, 13)
        '
        'xtpFrame3MT101EncoursDetailBenef
        '
        xtpFrame3MT101EncoursDetailBenef.Controls.Add(lcFrame3MT101EncoursDetailBenef)
        xtpFrame3MT101EncoursDetailBenef.Name = "xtpFrame3MT101EncoursDetailBenef"
        ' Same 996 x 345 size as the transfer page, so both pages of the tab control start with
        ' one shared geometry.
        xtpFrame3MT101EncoursDetailBenef.Size = New System.Drawing.Size(996, 345)
        xtpFrame3MT101EncoursDetailBenef.Text = "Détail du bénéficiaire"
        '
        'lcFrame3MT101EncoursDetailBenef
        '
        lcFrame3MT101EncoursDetailBenef.AllowCustomizationMenu = False
        ' With the customization menu turned off just above, seventeen value labels go into this
        ' layout control: eleven beneficiary fields for the left column and six bank fields for
        ' the right. As on the first page, each is then bound to one layout item through that
        ' item's Control property.
        lcFrame3MT101EncoursDetailBenef.Controls.Add(lblFrame3MT101EncoursDetailBenefIbanBban)
        lcFrame3MT101EncoursDetailBenef.Controls.Add(lblFrame3MT101EncoursDetailBenefCompteBancaire)
        lcFrame3MT101EncoursDetailBenef.Controls.Add(lblFrame3MT101EncoursDetailBenefEmail)
        lcFrame3MT101EncoursDetailBenef.Controls.Add(lblFrame3MT101EncoursDetailBenefCodePays)
        lcFrame3MT101EncoursDetailBenef.Controls.Add(lblFrame3MT101EncoursDetailBenefBIC)
        lcFrame3MT101EncoursDetailBenef.Controls.Add(lblFrame3MT101EncoursDetailBenefAdresseBanque3)
        lcFrame3MT101EncoursDetailBenef.Controls.Add(lblFrame3MT101EncoursDetailBenefAdresseBanque2)
        lcFrame3MT101EncoursDetailBenef.Controls.Add(lblFrame3MT101EncoursDetailBenefAdresseBanque1)
        lcFrame3MT101EncoursDetailBenef.Controls.Add(lblFrame3MT101EncoursDetailBenefNomBanque)
        lcFrame3MT101EncoursDetailBenef.Controls.Add(lblFrame3MT101EncoursDetailBenefCodePaysBDF)
        lcFrame3MT101EncoursDetailBenef.Controls.Add(lblFrame3MT101EncoursDetailBenefIdentenfiantNational)
        lcFrame3MT101EncoursDetailBenef.Controls.Add(lblFrame3MT101EncoursDetailBenefTelephone)
        lcFrame3MT101EncoursDetailBenef.Controls.Add(lblFrame3MT101EncoursDetailBenefAdresseBenef3)
        lcFrame3MT101EncoursDetailBenef.Controls.Add(lblFrame3MT101EncoursDetailBenefAdresseBenef2)
        lcFrame3MT101EncoursDetailBenef.Controls.Add(lblFrame3MT101EncoursDetailBenefAdresseBenef1)
        lcFrame3MT101EncoursDetailBenef.Controls.Add(lblFrame3MT101EncoursDetailBenefNomBenef)
        lcFrame3MT101EncoursDetailBenef.Controls.Add(lblFrame3MT101EncoursDetailBenefCodeBenef)
        ' As on the transfer page, the layout control is docked Fill with its root group as
        ' layout; the root's children below add up to 996 x 345.
        lcFrame3MT101EncoursDetailBenef.Dock = System.Windows.Forms.DockStyle.Fill
        lcFrame3MT101EncoursDetailBenef.Location = New System.Drawing.Point(0, 0)
        lcFrame3MT101EncoursDetailBenef.Name = "lcFrame3MT101EncoursDetailBenef"
        lcFrame3MT101EncoursDetailBenef.Root = lcgFrame3MT101EncoursDetailBenef
        lcFrame3MT101EncoursDetailBenef.Size = New System.Drawing.Size(996, 345)
        lcFrame3MT101EncoursDetailBenef.TabIndex = 1
        lcFrame3MT101EncoursDetailBenef.Text = "LayoutControl1"
        '
        'lblFrame3MT101EncoursDetailBenefIbanBban
        '
        lblFrame3MT101EncoursDetailBenefIbanBban.Location = New System.Drawing.Point(146, 114)
        lblFrame3MT101EncoursDetailBenefIbanBban.Name = "lblFrame3MT101EncoursDetailBenefIbanBban"
        ' Left-column labels start at x 146 and are 331 wide, ending at 477. 146 is the 128-pixel
        ' caption column plus 18 for padding and frame; the caption column here is 12 pixels
        ' narrower than the 140 used on the transfer page.
        lblFrame3MT101EncoursDetailBenefIbanBban.Size = New System.Drawing.Size(331, 20)
        lblFrame3MT101EncoursDetailBenefIbanBban.StyleController = lcFrame3MT101EncoursDetailBenef
        lblFrame3MT101EncoursDetailBenefIbanBban.TabIndex = 22
        '
        'lblFrame3MT101EncoursDetailBenefCompteBancaire
        '
        lblFrame3MT101EncoursDetailBenefCompteBancaire.Location = New System.Drawing.Point(146, 90)
        lblFrame3MT101EncoursDetailBenefCompteBancaire.Name = "lblFrame3MT101EncoursDetailBenefCompteBancaire"
        lblFrame3MT101EncoursDetailBenefCompteBancaire.Size = New System.Drawing.Size(331, 20)
        lblFrame3MT101EncoursDetailBenefCompteBancaire.StyleController = lcFrame3MT101EncoursDetailBenef
        lblFrame3MT101EncoursDetailBenefCompteBancaire.TabIndex = 21
        '
        'lblFrame3MT101EncoursDetailBenefEmail
        '
        lblFrame3MT101EncoursDetailBenefEmail.Location = New System.Drawing.Point(146, 244)
        lblFrame3MT101EncoursDetailBenefEmail.Name = "lblFrame3MT101EncoursDetailBenefEmail"
        lblFrame3MT101EncoursDetailBenefEmail.Size = New System.Drawing.Size(331, 20)
        lblFrame3MT101EncoursDetailBenefEmail.StyleController = lcFrame3MT101EncoursDetailBenef
        lblFrame3MT101EncoursDetailBenefEmail.TabIndex = 20
        '
        'lblFrame3MT101EncoursDetailBenefCodePays
        '
        lblFrame3MT101EncoursDetailBenefCodePays.Location = New System.Drawing.Point(642, 154)
        lblFrame3MT101EncoursDetailBenefCodePays.Name = "lblFrame3MT101EncoursDetailBenefCodePays"
        ' Bank labels start at x 642, which is 496 + 146: the bank group begins at x 496, and the
        ' same 146-pixel offset as the left column applies inside it. Bank rows alternate 24 and
        ' 25 high, so their labels alternate 20 and 21 high, with label tops at 32, 56, 81, 105,
        ' 130 and 154. This 21-high label belongs to a 25-high row.
        lblFrame3MT101EncoursDetailBenefCodePays.Size = New System.Drawing.Size(340, 21)
        lblFrame3MT101EncoursDetailBenefCodePays.StyleController = lcFrame3MT101EncoursDetailBenef
        lblFrame3MT101EncoursDetailBenefCodePays.TabIndex = 19
        '
        'lblFrame3MT101EncoursDetailBenefBIC
        '
        lblFrame3MT101EncoursDetailBenefBIC.Location = New System.Drawing.Point(642, 130)
        lblFrame3MT101EncoursDetailBenefBIC.Name = "lblFrame3MT101EncoursDetailBenefBIC"
        lblFrame3MT101EncoursDetailBenefBIC.Size = New System.Drawing.Size(340, 20)
        lblFrame3MT101EncoursDetailBenefBIC.StyleController = lcFrame3MT101EncoursDetailBenef
        lblFrame3MT101EncoursDetailBenefBIC.TabIndex = 18
        '
        'lblFrame3MT101EncoursDetailBenefAdresseBanque3
        '
        lblFrame3MT101EncoursDetailBenefAdresseBanque3.Location = New System.Drawing.Point(642, 105)
        lblFrame3MT101EncoursDetailBenefAdresseBanque3.Name = "lblFrame3MT101EncoursDetailBenefAdresseBanque3"
        lblFrame3MT101EncoursDetailBenefAdresseBanque3.Size = New System.Drawing.Size(340, 21)
        lblFrame3MT101EncoursDetailBenefAdresseBanque3.StyleController = lcFrame3MT101EncoursDetailBenef
        lblFrame3MT101EncoursDetailBenefAdresseBanque3.TabIndex = 17
        '
        'lblFrame3MT101EncoursDetailBenefAdresseBanque2
        '
        lblFrame3MT101EncoursDetailBenefAdresseBanque2.Location = New System.Drawing.Point(642, 81)
        lblFrame3MT101EncoursDetailBenefAdresseBanque2.Name = "lblFrame3MT101EncoursDetailBenefAdresseBanque2"
        lblFrame3MT101EncoursDetailBenefAdresseBanque2.Size = New System.Drawing.Size(340, 20)
        lblFrame3MT101EncoursDetailBenefAdresseBanque2.StyleController = lcFrame3MT101EncoursDetailBenef
        lblFrame3MT101EncoursDetailBenefAdresseBanque2.TabIndex = 16
        '
        'lblFrame3MT101EncoursDetailBenefAdresseBanque1
        '
        lblFrame3MT101EncoursDetailBenefAdresseBanque1.Location = New System.Drawing.Point(642, 56)
        lblFrame3MT101EncoursDetailBenefAdresseBanque1.Name = "lblFrame3MT101EncoursDetailBenefAdresseBanque1"
        lblFrame3MT101EncoursDetailBenefAdresseBanque1.Size = New System.Drawing.Size(340, 21)
        lblFrame3MT101EncoursDetailBenefAdresseBanque1.StyleController = lcFrame3MT101EncoursDetailBenef
        lblFrame3MT101EncoursDetailBenefAdresseBanque1.TabIndex = 15
        '
        'lblFrame3MT101EncoursDetailBenefNomBanque
        '
        lblFrame3MT101EncoursDetailBenefNomBanque.Location = New System.Drawing.Point(642, 32)
        lblFrame3MT101EncoursDetailBenefNomBanque.Name = "lblFrame3MT101EncoursDetailBenefNomBanque"
        lblFrame3MT101EncoursDetailBenefNomBanque.Size = New System.Drawing.Size(340, 20)
        lblFrame3MT101EncoursDetailBenefNomBanque.StyleController = lcFrame3MT101EncoursDetailBenef
        lblFrame3MT101EncoursDetailBenefNomBanque.TabIndex = 14
        '
        'lblFrame3MT101EncoursDetailBenefCodePaysBDF
        '
        lblFrame3MT101EncoursDetailBenefCodePaysBDF.Location = New System.Drawing.Point(146, 302)
        ' This is the lowest value on the left, at y 302: its item's y of 270 plus the same
        ' 32-pixel offset from item to control coordinates found on every label of both pages.
        lblFrame3MT101EncoursDetailBenefCodePaysBDF.Name = "lblFrame3MT101EncoursDetailBenefCodePaysBDF"
        lblFrame3MT101EncoursDetailBenefCodePaysBDF.Size = New System.Drawing.Size(331, 20)
        lblFrame3MT101EncoursDetailBenefCodePaysBDF.StyleController = lcFrame3MT101EncoursDetailBenef
        lblFrame3MT101EncoursDetailBenefCodePaysBDF.TabIndex = 13
        '
        'lblFrame3MT101EncoursDetailBenefIdentenfiantNational
        '
        lblFrame3MT101EncoursDetailBenefIdentenfiantNational.Location = New System.Drawing.Point(146, 278)
        lblFrame3MT101EncoursDetailBenefIdentenfiantNational.Name = "lblFrame3MT101EncoursDetailBenefIdentenfiantNational"
        lblFrame3MT101EncoursDetailBenefIdentenfiantNational.Size = New System.Drawing.Size(331, 20)
        lblFrame3MT101EncoursDetailBenefIdentenfiantNational.StyleController = lcFrame3MT101EncoursDetailBenef
        lblFrame3MT101EncoursDetailBenefIdentenfiantNational.TabIndex = 12
        '
        'lblFrame3MT101EncoursDetailBenefTelephone
        '
        lblFrame3MT101EncoursDetailBenefTelephone.Location = New System.Drawing.Point(146, 220)
        lblFrame3MT101EncoursDetailBenefTelephone.Name = "lblFrame3MT101EncoursDetailBenefTelephone"
        lblFrame3MT101EncoursDetailBenefTelephone.Size = New System.Drawing.Size(331, 20)
        lblFrame3MT101EncoursDetailBenefTelephone.StyleController = lcFrame3MT101EncoursDetailBenef
        lblFrame3MT101EncoursDetailBenefTelephone.TabIndex = 11
        '
        'lblFrame3MT101EncoursDetailBenefAdresseBenef3
        '
        lblFrame3MT101EncoursDetailBenefAdresseBenef3.Location = New System.Drawing.Point(146, 196)
        lblFrame3MT101EncoursDetailBenefAdresseBenef3.Name = "lblFrame3MT101EncoursDetailBenefAdresseBenef3"
        lblFrame3MT101EncoursDetailBenefAdresseBenef3.Size = New System.Drawing.Size(331, 20)
        lblFrame3MT101EncoursDetailBenefAdresseBenef3.StyleController = lcFrame3MT101EncoursDetailBenef
        lblFrame3MT101EncoursDetailBenefAdresseBenef3.TabIndex = 10
        '
        'lblFrame3MT101EncoursDetailBenefAdresseBenef2
        '
        lblFrame3MT101EncoursDetailBenefAdresseBenef2.Location = New System.Drawing.Point(146, 172)
        lblFrame3MT101EncoursDetailBenefAdresseBenef2.Name = "lblFrame3MT101EncoursDetailBenefAdresseBenef2"
        lblFrame3MT101EncoursDetailBenefAdresseBenef2.Size = New System.Drawing.Size(331, 20)
        lblFrame3MT101EncoursDetailBenefAdresseBenef2.StyleController = lcFrame3MT101EncoursDetailBenef
        lblFrame3MT101EncoursDetailBenefAdresseBenef2.TabIndex = 9
        '
        'lblFrame3MT101EncoursDetailBenefAdresseBenef1
        '
        lblFrame3MT101EncoursDetailBenefAdresseBenef1.Location = New System.Drawing.Point(146, 148)
        lblFrame3MT101EncoursDetailBenefAdresseBenef1.Name = "lblFrame3MT101EncoursDetailBenefAdresseBenef1"
        lblFrame3MT101EncoursDetailBenefAdresseBenef1.Size = New System.Drawing.Size(331, 20)
        lblFrame3MT101EncoursDetailBenefAdresseBenef1.StyleController = lcFrame3MT101EncoursDetailBenef
        lblFrame3MT101EncoursDetailBenefAdresseBenef1.TabIndex = 8
        '
        'lblFrame3MT101EncoursDetailBenefNomBenef
        '
        lblFrame3MT101EncoursDetailBenefNomBenef.Location = New System.Drawing.Point(146, 56)
        lblFrame3MT101EncoursDetailBenefNomBenef.Name = "lblFrame3MT101EncoursDetailBenefNomBenef"
        lblFrame3MT101EncoursDetailBenefNomBenef.Size = New System.Drawing.Size(331, 20)
        lblFrame3MT101EncoursDetailBenefNomBenef.StyleController = lcFrame3MT101EncoursDetailBenef
        lblFrame3MT101EncoursDetailBenefNomBenef.TabIndex = 5
        '
        'lblFrame3MT101EncoursDetailBenefCodeBenef
        '
        lblFrame3MT101EncoursDetailBenefCodeBenef.Location = New System.Drawing.Point(146, 32)
        lblFrame3MT101EncoursDetailBenefCodeBenef.Name = "lblFrame3MT101EncoursDetailBenefCodeBenef"
        lblFrame3MT101EncoursDetailBenefCodeBenef.Size = New System.Drawing.Size(331, 20)
        lblFrame3MT101EncoursDetailBenefCodeBenef.StyleController = lcFrame3MT101EncoursDetailBenef
        lblFrame3MT101EncoursDetailBenefCodeBenef.TabIndex = 4
        '
        'lcgFrame3MT101EncoursDetailBenef
        '
        lcgFrame3MT101EncoursDetailBenef.CustomizationFormText = "Root"
        ' Root border and caption are hidden as on the first page, so the two captioned groups are
        ' the visible frames.
        lcgFrame3MT101EncoursDetailBenef.GroupBordersVisible = False
        ' Five items split the page into two columns around the splitter. On the left, the
        ' beneficiary group (0,0, 491 x 328) sits over esiFrame3MT101EncoursDetailBenef4 (0,328,
        ' 491 x 17). On the right, the bank group (496,0, 500 x 181) sits over
        ' esiFrame3MT101EncoursDetailBenef5 (496,181, 500 x 164). Each column sums to 345 (328 +
        ' 17, 181 + 164), and the widths sum to 996 (491 + 5 + 500).
        lcgFrame3MT101EncoursDetailBenef.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiFrame3MT101EncoursDetailBenef4, siFrame3MT101Encours1, esiFrame3MT101EncoursDetailBenef5, lcgFrame3MT101EncoursDetailBenefDetailBanque, lcgFrame3MT101EncoursDetailBenefDetailBenef})
        lcgFrame3MT101EncoursDetailBenef.Location = New System.Drawing.Point(0, 0)
        lcgFrame3MT101EncoursDetailBenef.Name = "Root"
        lcgFrame3MT101EncoursDetailBenef.Size = New System.Drawing.Size(996, 345)
        lcgFrame3MT101EncoursDetailBenef.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3MT101EncoursDetailBenef.Text = "Root"
        lcgFrame3MT101EncoursDetailBenef.TextVisible = False
        '
        'esiFrame3MT101EncoursDetailBenef4
        '
        esiFrame3MT101EncoursDetailBenef4.CustomizationFormText = "EmptySpaceItem2"
        ' Directly below the 328-high beneficiary group. With a 1 x 1 minimum under Custom
        ' constraints, this filler takes the left column's leftover height.
        esiFrame3MT101EncoursDetailBenef4.Location = New System.Drawing.Point(0, 328)
        esiFrame3MT101EncoursDetailBenef4.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3MT101EncoursDetailBenef4.Name = "esiFrame3MT101EncoursDetailBenef4"
        esiFrame3MT101EncoursDetailBenef4.Size = New System.Drawing.Size(491, 17)
        esiFrame3MT101EncoursDetailBenef4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3MT101EncoursDetailBenef4.Text = "esiFrame3MT101EncoursDetailBenef4"
        esiFrame3MT101EncoursDetailBenef4.TextSize = New System.Drawing.Size(0, 0)
        '
        'siFrame3MT101Encours1
        '
        siFrame3MT101Encours1.AllowHotTrack = True
        ' Hot tracking, enabled on the line above, highlights the splitter when the mouse passes
        ' over it, which shows the user it can be dragged.
        siFrame3MT101Encours1.CustomizationFormText = "SplitterItem1"
        ' At x 491 the splitter starts exactly where the 491-wide left column ends, and the bank
        ' column starts after its 5-pixel width, at 496.
        siFrame3MT101Encours1.Location = New System.Drawing.Point(491, 0)
        siFrame3MT101Encours1.Name = "siFrame3MT101Encours1"
        ' Spanning the full 345-pixel height, the splitter divides the whole page. Dragging it
        ' moves width between the columns, within the minimum widths of the rows in each group.
        siFrame3MT101Encours1.Size = New System.Drawing.Size(5, 345)
        '
        'esiFrame3MT101EncoursDetailBenef5
        '
        esiFrame3MT101EncoursDetailBenef5.CustomizationFormText = "EmptySpaceItem6"
        ' 164 = 345 − 181: this filler under the shorter bank group fills the right column down to
        ' the page bottom.
        esiFrame3MT101EncoursDetailBenef5.Location = New System.Drawing.Point(496, 181)
        esiFrame3MT101EncoursDetailBenef5.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3MT101EncoursDetailBenef5.Name = "esiFrame3MT101EncoursDetailBenef5"
        esiFrame3MT101EncoursDetailBenef5.Size = New System.Drawing.Size(500, 164)
        esiFrame3MT101EncoursDetailBenef5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3MT101EncoursDetailBenef5.Text = "esiFrame3MT101EncoursDetailBenef5"
        esiFrame3MT101EncoursDetailBenef5.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgFrame3MT101EncoursDetailBenefDetailBanque
        '
        lcgFrame3MT101EncoursDetailBenefDetailBanque.CustomizationFormText = "Détail de la banque du bénéficiaire"
        ' Bank rows stack at 0, 24, 49, 73, 98 and 122, ending at 147. The second and third
        ' address rows are blank-caption continuations of the first, as on the transfer page.
        lcgFrame3MT101EncoursDetailBenefDetailBanque.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3MT101EncoursDetailBenefNomBanque, lciFrame3MT101EncoursDetailBenefAdresseBanque1, lciFrame3MT101EncoursDetailBenefAdresseBanque2, lciFrame3MT101EncoursDetailBenefAdresseBanque3, lciFrame3MT101EncoursDetailBenefBIC, lciFrame3MT101EncoursDetailBenefCodePays})
        ' The bank group starts at x 496, just right of the splitter, and at y 0, level with the
        ' beneficiary group.
        lcgFrame3MT101EncoursDetailBenefDetailBanque.Location = New System.Drawing.Point(496, 0)
        lcgFrame3MT101EncoursDetailBenefDetailBanque.Name = "lcgFrame3MT101EncoursDetailBenefDetailBanque"
        lcgFrame3MT101EncoursDetailBenefDetailBanque.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        ' 181 high for 147 of rows leaves 34 for caption bar, frame and 1-pixel padding. That is
        ' the same 34 found on the transfer group (292 − 258) and the beneficiary group (328 −
        ' 294).
        lcgFrame3MT101EncoursDetailBenefDetailBanque.Size = New System.Drawing.Size(500, 181)
        lcgFrame3MT101EncoursDetailBenefDetailBanque.Text = "Détail de la banque du bénéficiaire"
        '
        'lciFrame3MT101EncoursDetailBenefNomBanque
        '
        lciFrame3MT101EncoursDetailBenefNomBanque.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3MT101EncoursDetailBenefNomBanque.AppearanceItemCaption.Options.UseFont = True
        lciFrame3MT101EncoursDetailBenefNomBanque.Control = lblFrame3MT101EncoursDetailBenefNomBanque
        lciFrame3MT101EncoursDetailBenefNomBanque.CustomizationFormText = "LayoutControlItem11"
        lciFrame3MT101EncoursDetailBenefNomBanque.Location = New System.Drawing.Point(0, 0)
        ' As on the transfer page, a max width of 0 sets no width limit, and equal min and max
        ' heights lock the row. Bank rows use 24 or 25 where the transfer rows use 24 or 17.
        lciFrame3MT101EncoursDetailBenefNomBanque.MaxSize = New System.Drawing.Size(0, 24)
        ' All six bank rows share a 330 width floor, so the bank column cannot be dragged narrower
        ' than that plus its padding and frame.
        lciFrame3MT101EncoursDetailBenefNomBanque.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3MT101EncoursDetailBenefNomBanque.Name = "lciFrame3MT101EncoursDetailBenefNomBanque"
        lciFrame3MT101EncoursDetailBenefNomBanque.Size = New System.Drawing.Size(476, 24)
        lciFrame3MT101EncoursDetailBenefNomBanque.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101EncoursDetailBenefNomBanque.Text = "Nom :"
        ' Every item on this page uses a 128-pixel caption column, which is why all left labels
        ' start at x 146 and all bank labels at x 642.
        lciFrame3MT101EncoursDetailBenefNomBanque.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3MT101EncoursDetailBenefAdresseBanque1
        '
        lciFrame3MT101EncoursDetailBenefAdresseBanque1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3MT101EncoursDetailBenefAdresseBanque1.AppearanceItemCaption.Options.UseFont = True
        lciFrame3MT101EncoursDetailBenefAdresseBanque1.Control = lblFrame3MT101EncoursDetailBenefAdresseBanque1
        lciFrame3MT101EncoursDetailBenefAdresseBanque1.CustomizationFormText = "LayoutControlItem12"
        lciFrame3MT101EncoursDetailBenefAdresseBanque1.Location = New System.Drawing.Point(0, 24)
        ' 25-high rows have 25 as both min and max height. The alternation with 24-high rows is
        ' what makes the bank labels 20 and 21 pixels high in turn.
        lciFrame3MT101EncoursDetailBenefAdresseBanque1.MaxSize = New System.Drawing.Size(0, 25)
        lciFrame3MT101EncoursDetailBenefAdresseBanque1.MinSize = New System.Drawing.Size(330, 25)
        lciFrame3MT101EncoursDetailBenefAdresseBanque1.Name = "lciFrame3MT101EncoursDetailBenefAdresseBanque1"
        lciFrame3MT101EncoursDetailBenefAdresseBanque1.Size = New System.Drawing.Size(476, 25)
        lciFrame3MT101EncoursDetailBenefAdresseBanque1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101EncoursDetailBenefAdresseBanque1.Text = "Adresse :"
        lciFrame3MT101EncoursDetailBenefAdresseBanque1.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3MT101EncoursDetailBenefAdresseBanque2
        '
        lciFrame3MT101EncoursDetailBenefAdresseBanque2.Control = lblFrame3MT101EncoursDetailBenefAdresseBanque2
        lciFrame3MT101EncoursDetailBenefAdresseBanque2.CustomizationFormText = "LayoutControlItem13"
        lciFrame3MT101EncoursDetailBenefAdresseBanque2.Location = New System.Drawing.Point(0, 49)
        lciFrame3MT101EncoursDetailBenefAdresseBanque2.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3MT101EncoursDetailBenefAdresseBanque2.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3MT101EncoursDetailBenefAdresseBanque2.Name = "lciFrame3MT101EncoursDetailBenefAdresseBanque2"
        lciFrame3MT101EncoursDetailBenefAdresseBanque2.Size = New System.Drawing.Size(476, 24)
        lciFrame3MT101EncoursDetailBenefAdresseBanque2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' Blank caption: the second bank address line sits beneath the first address value, with
        ' no caption of its own and no bold font set.
        lciFrame3MT101EncoursDetailBenefAdresseBanque2.Text = " "
        lciFrame3MT101EncoursDetailBenefAdresseBanque2.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3MT101EncoursDetailBenefAdresseBanque3
        '
        lciFrame3MT101EncoursDetailBenefAdresseBanque3.Control = lblFrame3MT101EncoursDetailBenefAdresseBanque3
        lciFrame3MT101EncoursDetailBenefAdresseBanque3.CustomizationFormText = "LayoutControlItem14"
        lciFrame3MT101EncoursDetailBenefAdresseBanque3.Location = New System.Drawing.Point(0, 73)
        lciFrame3MT101EncoursDetailBenefAdresseBanque3.MaxSize = New System.Drawing.Size(0, 25)
        lciFrame3MT101EncoursDetailBenefAdresseBanque3.MinSize = New System.Drawing.Size(330, 25)
        lciFrame3MT101EncoursDetailBenefAdresseBanque3.Name = "lciFrame3MT101EncoursDetailBenefAdresseBanque3"
        lciFrame3MT101EncoursDetailBenefAdresseBanque3.Size = New System.Drawing.Size(476, 25)
        lciFrame3MT101EncoursDetailBenefAdresseBanque3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101EncoursDetailBenefAdresseBanque3.Text = " "
        lciFrame3MT101EncoursDetailBenefAdresseBanque3.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3MT101EncoursDetailBenefBIC
        '
        lciFrame3MT101EncoursDetailBenefBIC.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3MT101EncoursDetailBenefBIC.AppearanceItemCaption.Options.UseFont = True
        lciFrame3MT101EncoursDetailBenefBIC.Control = lblFrame3MT101EncoursDetailBenefBIC
        lciFrame3MT101EncoursDetailBenefBIC.CustomizationFormText = "LayoutControlItem15"
        lciFrame3MT101EncoursDetailBenefBIC.Location = New System.Drawing.Point(0, 98)
        lciFrame3MT101EncoursDetailBenefBIC.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3MT101EncoursDetailBenefBIC.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3MT101EncoursDetailBenefBIC.Name = "lciFrame3MT101EncoursDetailBenefBIC"
        lciFrame3MT101EncoursDetailBenefBIC.Size = New System.Drawing.Size(476, 24)
        lciFrame3MT101EncoursDetailBenefBIC.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101EncoursDetailBenefBIC.Text = "BIC :"
        lciFrame3MT101EncoursDetailBenefBIC.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3MT101EncoursDetailBenefCodePays
        '
        lciFrame3MT101EncoursDetailBenefCodePays.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3MT101EncoursDetailBenefCodePays.AppearanceItemCaption.Options.UseFont = True
        lciFrame3MT101EncoursDetailBenefCodePays.Control = lblFrame3MT101EncoursDetailBenefCodePays
        lciFrame3MT101EncoursDetailBenefCodePays.CustomizationFormText = "LayoutControlItem16"
        lciFrame3MT101EncoursDetailBenefCodePays.Location = New System.Drawing.Point(0, 122)
        lciFrame3MT101EncoursDetailBenefCodePays.MaxSize = New System.Drawing.Size(0, 25)
        lciFrame3MT101EncoursDetailBenefCodePays.MinSize = New System.Drawing.Size(330, 25)
        lciFrame3MT101EncoursDetailBenefCodePays.Name = "lciFrame3MT101EncoursDetailBenefCodePays"
        lciFrame3MT101EncoursDetailBenefCodePays.Size = New System.Drawing.Size(476, 25)
        lciFrame3MT101EncoursDetailBenefCodePays.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101EncoursDetailBenefCodePays.Text = "Code pays :"
        lciFrame3MT101EncoursDetailBenefCodePays.TextSize = New System.Drawing.Size(128, 13)
        '
        'lcgFrame3MT101EncoursDetailBenefDetailBenef
        '
        lcgFrame3MT101EncoursDetailBenefDetailBenef.CustomizationFormText = "Détail du bénéficiaire lié au vir. euro sélectionné"
        ' The Items array lists members in a different order from the screen; Location alone
        ' places them. The rows stack: code 0, name 24, gap 48, bank account 58, IBAN/BBAN 82, gap
        ' 106, address 116, 140 and 164, telephone 188, e-mail 212, gap 236, national identifier
        ' 246, country code 270, ending at 294.
        lcgFrame3MT101EncoursDetailBenefDetailBenef.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3MT101EncoursDetailBenefCodeBenef, lciFrame3MT101EncoursDetailBenefNomBenef, esiFrame3MT101EncoursDetailBenef1, lciFrame3MT101EncoursDetailBenefAdresseBenef1, lciFrame3MT101EncoursDetailBenefAdresseBenef2, lciFrame3MT101EncoursDetailBenefAdresseBenef3, lciFrame3MT101EncoursDetailBenefTelephone, esiFrame3MT101EncoursDetailBenef3, lciFrame3MT101EncoursDetailBenefIdentifiantNational, lciFrame3MT101EncoursDetailBenefCodePaysBDF, lciFrame3MT101EncoursDetailBenefEmail, lciFrame3MT101EncoursDetailBenefCompteBancaire, lciFrame3MT101EncoursDetailBenefIbanBban, esiFrame3MT101EncoursDetailBenef6})
        lcgFrame3MT101EncoursDetailBenefDetailBenef.Location = New System.Drawing.Point(0, 0)
        lcgFrame3MT101EncoursDetailBenefDetailBenef.Name = "lcgFrame3MT101EncoursDetailBenefDetailBenef"
        lcgFrame3MT101EncoursDetailBenefDetailBenef.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        ' 328 = 294 of rows + 34 for caption, frame and padding; the 17-high filler below brings
        ' the left column to 345.
        lcgFrame3MT101EncoursDetailBenefDetailBenef.Size = New System.Drawing.Size(491, 328)
        lcgFrame3MT101EncoursDetailBenefDetailBenef.Text = "Détail du bénéficiaire lié au MT101 sélectionné"
        '
        'lciFrame3MT101EncoursDetailBenefCodeBenef
        '
        lciFrame3MT101EncoursDetailBenefCodeBenef.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3MT101EncoursDetailBenefCodeBenef.AppearanceItemCaption.Options.UseFont = True
        lciFrame3MT101EncoursDetailBenefCodeBenef.Control = lblFrame3MT101EncoursDetailBenefCodeBenef
        lciFrame3MT101EncoursDetailBenefCodeBenef.CustomizationFormText = "LayoutControlItem1"
        lciFrame3MT101EncoursDetailBenefCodeBenef.Location = New System.Drawing.Point(0, 0)
        lciFrame3MT101EncoursDetailBenefCodeBenef.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3MT101EncoursDetailBenefCodeBenef.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3MT101EncoursDetailBenefCodeBenef.Name = "lciFrame3MT101EncoursDetailBenefCodeBenef"
        ' 467 = 491 − 24. This is the same 24-pixel reduction for padding and frame seen on the
        ' transfer page (996 − 972) and in the bank column (500 − 476).
        lciFrame3MT101EncoursDetailBenefCodeBenef.Size = New System.Drawing.Size(467, 24)
        lciFrame3MT101EncoursDetailBenefCodeBenef.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101EncoursDetailBenefCodeBenef.Text = "Code bénéficiaire :"
        lciFrame3MT101EncoursDetailBenefCodeBenef.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3MT101EncoursDetailBenefNomBenef
        '
        lciFrame3MT101EncoursDetailBenefNomBenef.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3MT101EncoursDetailBenefNomBenef.AppearanceItemCaption.Options.UseFont = True
        lciFrame3MT101EncoursDetailBenefNomBenef.Control = lblFrame3MT101EncoursDetailBenefNomBenef
        lciFrame3MT101EncoursDetailBenefNomBenef.CustomizationFormText = "LayoutControlItem2"
        lciFrame3MT101EncoursDetailBenefNomBenef.Location = New System.Drawing.Point(0, 24)
        lciFrame3MT101EncoursDetailBenefNomBenef.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3MT101EncoursDetailBenefNomBenef.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3MT101EncoursDetailBenefNomBenef.Name = "lciFrame3MT101EncoursDetailBenefNomBenef"
        lciFrame3MT101EncoursDetailBenefNomBenef.Size = New System.Drawing.Size(467, 24)
        lciFrame3MT101EncoursDetailBenefNomBenef.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101EncoursDetailBenefNomBenef.Text = "Nom ou raison sociale :"
        lciFrame3MT101EncoursDetailBenefNomBenef.TextSize = New System.Drawing.Size(128, 13)
        '
        'esiFrame3MT101EncoursDetailBenef1
        '
        esiFrame3MT101EncoursDetailBenef1.CustomizationFormText = "EmptySpaceItem3"
        esiFrame3MT101EncoursDetailBenef1.Location = New System.Drawing.Point(0, 48)
        esiFrame3MT101EncoursDetailBenef1.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3MT101EncoursDetailBenef1.MinSize = New System.Drawing.Size(1, 10)
        esiFrame3MT101EncoursDetailBenef1.Name = "esiFrame3MT101EncoursDetailBenef1"
        esiFrame3MT101EncoursDetailBenef1.Size = New System.Drawing.Size(467, 10)
        esiFrame3MT101EncoursDetailBenef1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3MT101EncoursDetailBenef1.Text = "esiFrame3MT101EncoursDetailBenef1"
        esiFrame3MT101EncoursDetailBenef1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame3MT101EncoursDetailBenefAdresseBenef1
        '
        lciFrame3MT101EncoursDetailBenefAdresseBenef1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3MT101EncoursDetailBenefAdresseBenef1.AppearanceItemCaption.Options.UseFont = True
        lciFrame3MT101EncoursDetailBenefAdresseBenef1.Control = lblFrame3MT101EncoursDetailBenefAdresseBenef1
        lciFrame3MT101EncoursDetailBenefAdresseBenef1.CustomizationFormText = "LayoutControlItem5"
        lciFrame3MT101EncoursDetailBenefAdresseBenef1.Location = New System.Drawing.Point(0, 116)
        lciFrame3MT101EncoursDetailBenefAdresseBenef1.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3MT101EncoursDetailBenefAdresseBenef1.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3MT101EncoursDetailBenefAdresseBenef1.Name = "lciFrame3MT101EncoursDetailBenefAdresseBenef1"
        lciFrame3MT101EncoursDetailBenefAdresseBenef1.Size = New System.Drawing.Size(467, 24)
        lciFrame3MT101EncoursDetailBenefAdresseBenef1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101EncoursDetailBenefAdresseBenef1.Text = "Adresse :"
        lciFrame3MT101EncoursDetailBenefAdresseBenef1.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3MT101EncoursDetailBenefAdresseBenef2
        '
        lciFrame3MT101EncoursDetailBenefAdresseBenef2.Control = lblFrame3MT101EncoursDetailBenefAdresseBenef2
        lciFrame3MT101EncoursDetailBenefAdresseBenef2.CustomizationFormText = "LayoutControlItem6"
        lciFrame3MT101EncoursDetailBenefAdresseBenef2.Location = New System.Drawing.Point(0, 140)
        lciFrame3MT101EncoursDetailBenefAdresseBenef2.MaxSize = New System.Drawing.Size(0, 24)
        ' The second and third beneficiary address rows have a 334 width floor, 4 more than the
        ' 330 of the other full rows. Because the column's rows share one width, these two set the
        ' narrowest width the left column's rows can reach.
        lciFrame3MT101EncoursDetailBenefAdresseBenef2.MinSize = New System.Drawing.Size(334, 24)
        lciFrame3MT101EncoursDetailBenefAdresseBenef2.Name = "lciFrame3MT101EncoursDetailBenefAdresseBenef2"
        lciFrame3MT101EncoursDetailBenefAdresseBenef2.Size = New System.Drawing.Size(467, 24)
        lciFrame3MT101EncoursDetailBenefAdresseBenef2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101EncoursDetailBenefAdresseBenef2.Text = " "
        lciFrame3MT101EncoursDetailBenefAdresseBenef2.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3MT101EncoursDetailBenefAdresseBenef3
        '
        lciFrame3MT101EncoursDetailBenefAdresseBenef3.Control = lblFrame3MT101EncoursDetailBenefAdresseBenef3
        lciFrame3MT101EncoursDetailBenefAdresseBenef3.CustomizationFormText = "LayoutControlItem7"
        lciFrame3MT101EncoursDetailBenefAdresseBenef3.Location = New System.Drawing.Point(0, 164)
        lciFrame3MT101EncoursDetailBenefAdresseBenef3.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3MT101EncoursDetailBenefAdresseBenef3.MinSize = New System.Drawing.Size(334, 24)
        lciFrame3MT101EncoursDetailBenefAdresseBenef3.Name = "lciFrame3MT101EncoursDetailBenefAdresseBenef3"
        lciFrame3MT101EncoursDetailBenefAdresseBenef3.Size = New System.Drawing.Size(467, 24)
        lciFrame3MT101EncoursDetailBenefAdresseBenef3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101EncoursDetailBenefAdresseBenef3.Text = " "
        lciFrame3MT101EncoursDetailBenefAdresseBenef3.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3MT101EncoursDetailBenefTelephone
        '
        lciFrame3MT101EncoursDetailBenefTelephone.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3MT101EncoursDetailBenefTelephone.AppearanceItemCaption.Options.UseFont = True
        lciFrame3MT101EncoursDetailBenefTelephone.Control = lblFrame3MT101EncoursDetailBenefTelephone
        lciFrame3MT101EncoursDetailBenefTelephone.CustomizationFormText = "LayoutControlItem8"
        lciFrame3MT101EncoursDetailBenefTelephone.Location = New System.Drawing.Point(0, 188)
        lciFrame3MT101EncoursDetailBenefTelephone.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3MT101EncoursDetailBenefTelephone.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3MT101EncoursDetailBenefTelephone.Name = "lciFrame3MT101EncoursDetailBenefTelephone"
        lciFrame3MT101EncoursDetailBenefTelephone.Size = New System.Drawing.Size(467, 24)
        lciFrame3MT101EncoursDetailBenefTelephone.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101EncoursDetailBenefTelephone.Text = "Téléphone :"
        lciFrame3MT101EncoursDetailBenefTelephone.TextSize = New System.Drawing.Size(128, 13)
        '
        'esiFrame3MT101EncoursDetailBenef3
        '
        esiFrame3MT101EncoursDetailBenef3.CustomizationFormText = "EmptySpaceItem5"
        esiFrame3MT101EncoursDetailBenef3.Location = New System.Drawing.Point(0, 236)
        esiFrame3MT101EncoursDetailBenef3.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3MT101EncoursDetailBenef3.MinSize = New System.Drawing.Size(1, 10)
        esiFrame3MT101EncoursDetailBenef3.Name = "esiFrame3MT101EncoursDetailBenef3"
        esiFrame3MT101EncoursDetailBenef3.Size = New System.Drawing.Size(467, 10)
        esiFrame3MT101EncoursDetailBenef3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3MT101EncoursDetailBenef3.Text = "esiFrame3MT101EncoursDetailBenef3"
        esiFrame3MT101EncoursDetailBenef3.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame3MT101EncoursDetailBenefIdentifiantNational
        '
        lciFrame3MT101EncoursDetailBenefIdentifiantNational.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3MT101EncoursDetailBenefIdentifiantNational.AppearanceItemCaption.Options.UseFont = True
        lciFrame3MT101EncoursDetailBenefIdentifiantNational.Control = lblFrame3MT101EncoursDetailBenefIdentenfiantNational
        lciFrame3MT101EncoursDetailBenefIdentifiantNational.CustomizationFormText = "LayoutControlItem9"
        lciFrame3MT101EncoursDetailBenefIdentifiantNational.Location = New System.Drawing.Point(0, 246)
        lciFrame3MT101EncoursDetailBenefIdentifiantNational.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3MT101EncoursDetailBenefIdentifiantNational.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3MT101EncoursDetailBenefIdentifiantNational.Name = "lciFrame3MT101EncoursDetailBenefIdentifiantNational"
        lciFrame3MT101EncoursDetailBenefIdentifiantNational.Size = New System.Drawing.Size(467, 24)
        lciFrame3MT101EncoursDetailBenefIdentifiantNational.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101EncoursDetailBenefIdentifiantNational.Text = "Identifiant national :"
        lciFrame3MT101EncoursDetailBenefIdentifiantNational.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3MT101EncoursDetailBenefCodePaysBDF
        '
        lciFrame3MT101EncoursDetailBenefCodePaysBDF.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3MT101EncoursDetailBenefCodePaysBDF.AppearanceItemCaption.Options.UseFont = True
        lciFrame3MT101EncoursDetailBenefCodePaysBDF.Control = lblFrame3MT101EncoursDetailBenefCodePaysBDF
        lciFrame3MT101EncoursDetailBenefCodePaysBDF.CustomizationFormText = "LayoutControlItem10"
        lciFrame3MT101EncoursDetailBenefCodePaysBDF.Location = New System.Drawing.Point(0, 270)
        lciFrame3MT101EncoursDetailBenefCodePaysBDF.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3MT101EncoursDetailBenefCodePaysBDF.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3MT101EncoursDetailBenefCodePaysBDF.Name = "lciFrame3MT101EncoursDetailBenefCodePaysBDF"
        lciFrame3MT101EncoursDetailBenefCodePaysBDF.Size = New System.Drawing.Size(467, 24)
        lciFrame3MT101EncoursDetailBenefCodePaysBDF.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101EncoursDetailBenefCodePaysBDF.Text = "Code pays :"
        lciFrame3MT101EncoursDetailBenefCodePaysBDF.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3MT101EncoursDetailBenefEmail
        '
        lciFrame3MT101EncoursDetailBenefEmail.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3MT101EncoursDetailBenefEmail.AppearanceItemCaption.Options.UseFont = True
        lciFrame3MT101EncoursDetailBenefEmail.Control = lblFrame3MT101EncoursDetailBenefEmail
        lciFrame3MT101EncoursDetailBenefEmail.CustomizationFormText = "E-mail :"
        lciFrame3MT101EncoursDetailBenefEmail.Location = New System.Drawing.Point(0, 212)
        lciFrame3MT101EncoursDetailBenefEmail.MaxSize = New System.Drawing.Size(0, 24)
        ' E-mail's width floor is only 77, smaller than its 128-pixel caption. In a shared column,
        ' the 330 and 334 floors of other rows decide the minimum instead.
        lciFrame3MT101EncoursDetailBenefEmail.MinSize = New System.Drawing.Size(77, 24)
        lciFrame3MT101EncoursDetailBenefEmail.Name = "lciFrame3MT101EncoursDetailBenefEmail"
        lciFrame3MT101EncoursDetailBenefEmail.Size = New System.Drawing.Size(467, 24)
        lciFrame3MT101EncoursDetailBenefEmail.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101EncoursDetailBenefEmail.Text = "E-mail :"
        lciFrame3MT101EncoursDetailBenefEmail.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3MT101EncoursDetailBenefCompteBancaire
        '
        lciFrame3MT101EncoursDetailBenefCompteBancaire.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3MT101EncoursDetailBenefCompteBancaire.AppearanceItemCaption.Options.UseFont = True
        lciFrame3MT101EncoursDetailBenefCompteBancaire.Control = lblFrame3MT101EncoursDetailBenefCompteBancaire
        lciFrame3MT101EncoursDetailBenefCompteBancaire.CustomizationFormText = "Compte bancaire :"
        ' Bank account and IBAN/BBAN sit between two 10-pixel gaps (48–58 and 106–116), which
        ' separate the two account rows from the name above and the address block below.
        lciFrame3MT101EncoursDetailBenefCompteBancaire.Location = New System.Drawing.Point(0, 58)
        lciFrame3MT101EncoursDetailBenefCompteBancaire.MaxSize = New System.Drawing.Size(0, 24)
        ' The two account rows have a 210 width floor, below the 330 of the name and address rows,
        ' so like e-mail they do not set the column's minimum.
        lciFrame3MT101EncoursDetailBenefCompteBancaire.MinSize = New System.Drawing.Size(210, 24)
        lciFrame3MT101EncoursDetailBenefCompteBancaire.Name = "lciFrame3MT101EncoursDetailBenefCompteBancaire"
        lciFrame3MT101EncoursDetailBenefCompteBancaire.Size = New System.Drawing.Size(467, 24)
        lciFrame3MT101EncoursDetailBenefCompteBancaire.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101EncoursDetailBenefCompteBancaire.Text = "Compte bancaire :"
        lciFrame3MT101EncoursDetailBenefCompteBancaire.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3MT101EncoursDetailBenefIbanBban
        '
        lciFrame3MT101EncoursDetailBenefIbanBban.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3MT101EncoursDetailBenefIbanBban.AppearanceItemCaption.Options.UseFont = True
        lciFrame3MT101EncoursDetailBenefIbanBban.Control = lblFrame3MT101EncoursDetailBenefIbanBban
        lciFrame3MT101EncoursDetailBenefIbanBban.CustomizationFormText = "IBAN / BBAN :"
        lciFrame3MT101EncoursDetailBenefIbanBban.Location = New System.Drawing.Point(0, 82)
        lciFrame3MT101EncoursDetailBenefIbanBban.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3MT101EncoursDetailBenefIbanBban.MinSize = New System.Drawing.Size(210, 24)
        lciFrame3MT101EncoursDetailBenefIbanBban.Name = "lciFrame3MT101EncoursDetailBenefIbanBban"
        lciFrame3MT101EncoursDetailBenefIbanBban.Size = New System.Drawing.Size(467, 24)
        lciFrame3MT101EncoursDetailBenefIbanBban.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101EncoursDetailBenefIbanBban.Text = "IBAN / BBAN :"
        lciFrame3MT101EncoursDetailBenefIbanBban.TextSize = New System.Drawing.Size(128, 13)
        '
        'esiFrame3MT101EncoursDetailBenef6
        '
        esiFrame3MT101EncoursDetailBenef6.CustomizationFormText = "esiFrame3MT101EncoursDetailBenef6"
        ' The gap at 106 comes right after IBAN/BBAN (82 + 24) and is locked at 10 high like the
        ' other gaps; the address block starts below it at 116.
        esiFrame3MT101EncoursDetailBenef6.Location = New System.Drawing.Point(0, 106)
        esiFrame3MT101EncoursDetailBenef6.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3MT101EncoursDetailBenef6.MinSize = New System.Drawing.Size(1, 10)
        esiFrame3MT101EncoursDetailBenef6.Name = "esiFrame3MT101EncoursDetailBenef6"
        esiFrame3MT101EncoursDetailBenef6.Size = New System.Drawing.Size(467, 10)
        esiFrame3MT101EncoursDetailBenef6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3MT101EncoursDetailBenef6.Text = "esiFrame3MT101EncoursDetailBenef6"
        esiFrame3MT101EncoursDetailBenef6.TextSize = New System.Drawing.Size(0, 0)
        '
        'pcFrame3MT101Encours
        '
        pcFrame3MT101Encours.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The tab control is the panel's only child, so everything built above reaches the screen
        ' through this Add and the host's Add of the panel that follows.
        pcFrame3MT101Encours.Controls.Add(xtcFrame3MT101Encours)
        ' No border and Dock Fill make the panel an invisible frame that follows kpFrame3_RFT7's
        ' size.
        pcFrame3MT101Encours.Dock = System.Windows.Forms.DockStyle.Fill
        pcFrame3MT101Encours.Location = New System.Drawing.Point(0, 0)
        pcFrame3MT101Encours.Name = "pcFrame3MT101Encours"
        ' Same starting size as the tab control. Both are docked Fill, so this value gives way to
        ' the host's size when layout resumes.
        pcFrame3MT101Encours.Size = New System.Drawing.Size(1004, 374)
        pcFrame3MT101Encours.TabIndex = 7
        '
        'kpFrame3_RFT7
        '
        gfrmMainForm.kpFrame3_RFT7.Controls.Add(pcFrame3MT101Encours)
        ' The panel has now been added to kpFrame3_RFT7 while that container is still suspended.
        ' The EndInit calls run in the same order as the BeginInit calls above, tab control first
        ' and panel last, each completing initialization of an object whose properties are all set
        ' by now.
        CType(xtcFrame3MT101Encours, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(False) re-enables layout on the inner containers without forcing an
        ' immediate pass. The pass happens once at the end, when the panel and host resume with
        ' True.
        xtcFrame3MT101Encours.ResumeLayout(False)
        xtpFrame3MT101EncoursDetailVirement.ResumeLayout(False)
        CType(lcFrame3MT101EncoursDetailVirement, System.ComponentModel.ISupportInitialize).EndInit()
        lcFrame3MT101EncoursDetailVirement.ResumeLayout(False)
        ' The motif memo's Properties end initialization before the layout items that place the
        ' memo, mirroring the BeginInit sequence.
        CType(meFrame3MT101EncoursDetailVirementMotif.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3MT101EncoursDetailVirement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3MT101EncoursDetailVirement4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3MT101EncoursDetailVirementDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3MT101EncoursDetailVirement3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101EncoursDetailVirementCodePays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3MT101EncoursDetailVirement2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101EncoursDetailVirementEquivalent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101EncoursDetailVirementMontant, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101EncoursDetailVirementMotif, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101EncoursDetailVirementExecutionPrev, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101EncoursDetailVirementGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101EncoursDetailVirementReference, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3MT101EncoursDetailVirement5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101EncoursDetailVirementCodeEco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101EncoursDetailVirementFrais, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101EncoursDetailVirementModeReglement, System.ComponentModel.ISupportInitialize).EndInit()
        ' The beneficiary page resumes layout before its layout control ends initialization, the
        ' same order used for the transfer page.
        xtpFrame3MT101EncoursDetailBenef.ResumeLayout(False)
        CType(lcFrame3MT101EncoursDetailBenef, System.ComponentModel.ISupportInitialize).EndInit()
        lcFrame3MT101EncoursDetailBenef.ResumeLayout(False)
        CType(lcgFrame3MT101EncoursDetailBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3MT101EncoursDetailBenef4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(siFrame3MT101Encours1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3MT101EncoursDetailBenef5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3MT101EncoursDetailBenefDetailBanque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101EncoursDetailBenefNomBanque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101EncoursDetailBenefAdresseBanque1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101EncoursDetailBenefAdresseBanque2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101EncoursDetailBenefAdresseBanque3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101EncoursDetailBenefBIC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101EncoursDetailBenefCodePays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3MT101EncoursDetailBenefDetailBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101EncoursDetailBenefCodeBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101EncoursDetailBenefNomBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3MT101EncoursDetailBenef1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101EncoursDetailBenefAdresseBenef1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101EncoursDetailBenefAdresseBenef2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101EncoursDetailBenefAdresseBenef3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101EncoursDetailBenefTelephone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3MT101EncoursDetailBenef3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101EncoursDetailBenefIdentifiantNational, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101EncoursDetailBenefCodePaysBDF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101EncoursDetailBenefEmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101EncoursDetailBenefCompteBancaire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101EncoursDetailBenefIbanBban, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3MT101EncoursDetailBenef6, System.ComponentModel.ISupportInitialize).EndInit()
        ' The panel ends initialization last among the new objects, after every layout item inside
        ' it is complete.
        CType(pcFrame3MT101Encours, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) lays the panel out immediately, sizing the docked tab control to fill
        ' it.
        pcFrame3MT101Encours.ResumeLayout(True)
        ' The host resumes last with an immediate layout pass. This docks the new panel to
        ' kpFrame3_RFT7's size and, through the chain of Fill docking, sizes the tab control, both
        ' pages and both layout controls in one pass.
        gfrmMainForm.kpFrame3_RFT7.ResumeLayout(True)
    End Sub
#End Region

End Module
