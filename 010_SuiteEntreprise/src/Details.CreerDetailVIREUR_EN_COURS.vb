' Builds, in code, the detail panel for a pending European transfer: a DevExpress tab control with
' its tab strip at the bottom and two pages. The first page stacks the transfer's own fields in
' one captioned group. The second page shows the beneficiary on the left and the beneficiary's
' bank on the right, with a draggable splitter between them. Every control and layout item goes
' into a variable that lives beyond this procedure, so other code can reach the labels and the
' memo once the panel exists. The steps run in a fixed order: create every object, put them into
' initialization and suspended-layout state, set properties and parent them, add the tab control
' to the main form's kpFrame3_36 host, then end initialization and resume layout. The value
' controls are created empty; nothing here loads transfer data into them.
Imports SuiteEntreprise.Donnees
Imports System.Data.OleDb
Imports SuiteEntreprise.Formulaires
Imports TurboDLL
Imports SuiteEntreprise.Enumerations

Partial Module Details

#Region "Procedures Privees"

#Region "Creation"

    ''' <summary>
    ''' Création des objets graphiques pour la présentation détaillée des virements européens en cours.
    ''' </summary>
    Public Sub CreerDetailVIREUR_EN_COURS()

        ' All objects are created before any property is set because the property steps below
        ' point objects at one another: a layout item's Control names a label, a group's Items
        ' lists its items, a layout control's Root names a group, and the tab control's
        ' SelectedTabPage names a page. If an object were created after the step that references
        ' it, that step would store Nothing. Each call assigns fresh instances to these variables,
        ' replacing whatever objects they held before.
        xtcFrame3VirEuroEncours = New DevExpress.XtraTab.XtraTabControl
        xtpFrame3VirEuroEncoursDetailVirement = New DevExpress.XtraTab.XtraTabPage
        ' Layout control of the transfer page. It hosts ten value controls (nine labels and the
        ' motif memo). It places them through the item tree rooted at
        ' lcgFrame3VirEuroEncoursDetailVirement, not through the controls' own Location values.
        lcFrame3VirEuroEncoursDetailVirement = New DevExpress.XtraLayout.LayoutControl
        ' The transfer values are shown in LabelControls, so this page is display-only. The single
        ' multi-line value, the motif, uses a MemoEdit that is made read-only further down.
        lblFrame3VirEuroEncoursDetailVirementModeReglement = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEuroEncoursDetailVirementFrais = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEuroEncoursDetailVirementCodeEco = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEuroEncoursDetailVirementGroupe = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEuroEncoursDetailVirementExecutionPrev = New DevExpress.XtraEditors.LabelControl
        meFrame3VirEuroEncoursDetailVirementMotif = New DevExpress.XtraEditors.MemoEdit
        lblFrame3VirEuroEncoursDetailVirementCodePays = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEuroEncoursDetailVirementReference = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEuroEncoursDetailVirementEquivalent = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEuroEncoursDetailVirementMontant = New DevExpress.XtraEditors.LabelControl
        ' Three kinds of layout object are used. A LayoutControlGroup is a container that may draw
        ' a captioned frame. A LayoutControlItem pairs a caption with one hosted control. An
        ' EmptySpaceItem is a blank cell, used here either as a fixed-height gap between rows or
        ' as a filler that takes leftover space.
        lcgFrame3VirEuroEncoursDetailVirement = New DevExpress.XtraLayout.LayoutControlGroup
        esiFrame3VirEuroEncoursDetailVirement4 = New DevExpress.XtraLayout.EmptySpaceItem
        lcgFrame3VirEuroEncoursDetailVirementDetail = New DevExpress.XtraLayout.LayoutControlGroup
        esiFrame3VirEuroEncoursDetailVirement3 = New DevExpress.XtraLayout.EmptySpaceItem
        lciFrame3VirEuroEncoursDetailVirementCodePays = New DevExpress.XtraLayout.LayoutControlItem
        esiFrame3VirEuroEncoursDetailVirement2 = New DevExpress.XtraLayout.EmptySpaceItem
        lciFrame3VirEuroEncoursDetailVirementEquivalent = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirEuroEncoursDetailVirementMontant = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirEuroEncoursDetailVirementMotif = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirEuroEncoursDetailVirementExecutionPrev = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirEuroEncoursDetailVirementGroupe = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirEuroEncoursDetailVirementReference = New DevExpress.XtraLayout.LayoutControlItem
        esiFrame3VirEuroEncoursDetailVirement5 = New DevExpress.XtraLayout.EmptySpaceItem
        lciFrame3VirEuroEncoursDetailVirementCodeEco = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirEuroEncoursDetailVirementFrais = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirEuroEncoursDetailVirementModeReglement = New DevExpress.XtraLayout.LayoutControlItem
        ' The beneficiary page has its own layout control and item tree. Its sizes, caption widths
        ' and row minimums are therefore independent of the transfer page.
        xtpFrame3VirEuroEncoursDetailBenef = New DevExpress.XtraTab.XtraTabPage
        lcFrame3VirEuroEncoursDetailBenef = New DevExpress.XtraLayout.LayoutControl
        ' The beneficiary page holds seventeen value labels. Eleven belong to the beneficiary
        ' group on the left and six to the bank group on the right.
        lblFrame3VirEuroEncoursDetailBenefIbanBban = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEuroEncoursDetailBenefCompteBancaire = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEuroEncoursDetailBenefEmail = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEuroEncoursDetailBenefCodePays = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEuroEncoursDetailBenefBIC = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEuroEncoursDetailBenefAdresseBanque3 = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEuroEncoursDetailBenefAdresseBanque2 = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEuroEncoursDetailBenefAdresseBanque1 = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEuroEncoursDetailBenefNomBanque = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEuroEncoursDetailBenefCodePaysBDF = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEuroEncoursDetailBenefIdentenfiantNational = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEuroEncoursDetailBenefTelephone = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEuroEncoursDetailBenefAdresseBenef3 = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEuroEncoursDetailBenefAdresseBenef2 = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEuroEncoursDetailBenefAdresseBenef1 = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEuroEncoursDetailBenefNomBenef = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEuroEncoursDetailBenefCodeBenef = New DevExpress.XtraEditors.LabelControl
        lcgFrame3VirEuroEncoursDetailBenef = New DevExpress.XtraLayout.LayoutControlGroup
        esiFrame3VirEuroEncoursDetailBenef4 = New DevExpress.XtraLayout.EmptySpaceItem
        ' The splitter item sits on the root of the beneficiary page, between the two groups.
        ' Dragging it moves the boundary between the beneficiary column and the bank column.
        siFrame3VirEuroEncours1 = New DevExpress.XtraLayout.SplitterItem
        esiFrame3VirEuroEncoursDetailBenef5 = New DevExpress.XtraLayout.EmptySpaceItem
        ' Right-hand group, holding the bank's name, three address lines, BIC and country code.
        lcgFrame3VirEuroEncoursDetailBenefDetailBanque = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3VirEuroEncoursDetailBenefNomBanque = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirEuroEncoursDetailBenefAdresseBanque1 = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirEuroEncoursDetailBenefAdresseBanque2 = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirEuroEncoursDetailBenefAdresseBanque3 = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirEuroEncoursDetailBenefBIC = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirEuroEncoursDetailBenefCodePays = New DevExpress.XtraLayout.LayoutControlItem
        ' Left-hand group, holding the beneficiary's code, name, account, IBAN/BBAN, address,
        ' phone, e-mail, national identifier and country code.
        lcgFrame3VirEuroEncoursDetailBenefDetailBenef = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3VirEuroEncoursDetailBenefCodeBenef = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirEuroEncoursDetailBenefNomBenef = New DevExpress.XtraLayout.LayoutControlItem
        esiFrame3VirEuroEncoursDetailBenef1 = New DevExpress.XtraLayout.EmptySpaceItem
        lciFrame3VirEuroEncoursDetailBenefAdresseBenef1 = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirEuroEncoursDetailBenefAdresseBenef2 = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirEuroEncoursDetailBenefAdresseBenef3 = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirEuroEncoursDetailBenefTelephone = New DevExpress.XtraLayout.LayoutControlItem
        esiFrame3VirEuroEncoursDetailBenef3 = New DevExpress.XtraLayout.EmptySpaceItem
        lciFrame3VirEuroEncoursDetailBenefIdentifiantNational = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirEuroEncoursDetailBenefCodePaysBDF = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirEuroEncoursDetailBenefEmail = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirEuroEncoursDetailBenefCompteBancaire = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirEuroEncoursDetailBenefIbanBban = New DevExpress.XtraLayout.LayoutControlItem
        esiFrame3VirEuroEncoursDetailBenef6 = New DevExpress.XtraLayout.EmptySpaceItem

        ' BeginInit on each ISupportInitialize component defers its handling of property changes
        ' until the matching EndInit. The interdependent settings below are therefore applied as
        ' one batch rather than one at a time. Every BeginInit in this block has an EndInit in the
        ' closing block, listed in the same order; a component added later needs both calls.
        CType(xtcFrame3VirEuroEncours, System.ComponentModel.ISupportInitialize).BeginInit()
        ' SuspendLayout on the tab control, both pages and both layout controls stops WinForms
        ' from recalculating child layout after every change to size, location, dock or children.
        ' The ResumeLayout calls at the end release the suspension.
        xtcFrame3VirEuroEncours.SuspendLayout()
        xtpFrame3VirEuroEncoursDetailVirement.SuspendLayout()
        CType(lcFrame3VirEuroEncoursDetailVirement, System.ComponentModel.ISupportInitialize).BeginInit()
        lcFrame3VirEuroEncoursDetailVirement.SuspendLayout()
        ' The memo is initialized through its Properties object rather than the control itself.
        ' Its background, border, read-only and scroll-bar settings below are all made on
        ' Properties.
        CType(meFrame3VirEuroEncoursDetailVirementMotif.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3VirEuroEncoursDetailVirement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3VirEuroEncoursDetailVirement4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3VirEuroEncoursDetailVirementDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3VirEuroEncoursDetailVirement3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroEncoursDetailVirementCodePays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3VirEuroEncoursDetailVirement2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroEncoursDetailVirementEquivalent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroEncoursDetailVirementMontant, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroEncoursDetailVirementMotif, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroEncoursDetailVirementExecutionPrev, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroEncoursDetailVirementGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroEncoursDetailVirementReference, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3VirEuroEncoursDetailVirement5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroEncoursDetailVirementCodeEco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroEncoursDetailVirementFrais, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroEncoursDetailVirementModeReglement, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The beneficiary page and its layout control are suspended in the same way as the
        ' transfer page, just before their own items enter initialization.
        xtpFrame3VirEuroEncoursDetailBenef.SuspendLayout()
        CType(lcFrame3VirEuroEncoursDetailBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        lcFrame3VirEuroEncoursDetailBenef.SuspendLayout()
        ' From here to the end of this block, every layout item of the beneficiary page enters
        ' initialization: the root group, its two spacers, the splitter, both detail groups and
        ' all their items.
        CType(lcgFrame3VirEuroEncoursDetailBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3VirEuroEncoursDetailBenef4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(siFrame3VirEuroEncours1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3VirEuroEncoursDetailBenef5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3VirEuroEncoursDetailBenefDetailBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroEncoursDetailBenefNomBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroEncoursDetailBenefAdresseBanque1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroEncoursDetailBenefAdresseBanque2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroEncoursDetailBenefAdresseBanque3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroEncoursDetailBenefBIC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroEncoursDetailBenefCodePays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3VirEuroEncoursDetailBenefDetailBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroEncoursDetailBenefCodeBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroEncoursDetailBenefNomBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3VirEuroEncoursDetailBenef1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroEncoursDetailBenefAdresseBenef1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroEncoursDetailBenefAdresseBenef2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroEncoursDetailBenefAdresseBenef3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroEncoursDetailBenefTelephone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3VirEuroEncoursDetailBenef3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroEncoursDetailBenefIdentifiantNational, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroEncoursDetailBenefCodePaysBDF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroEncoursDetailBenefEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroEncoursDetailBenefCompteBancaire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroEncoursDetailBenefIbanBban, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3VirEuroEncoursDetailBenef6, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The main form's host is suspended last, because the tab control is added to its Controls
        ' near the end. It is also resumed last, with ResumeLayout(True), so the finished panel is
        ' laid out in a single pass.
        gfrmMainForm.kpFrame3_36.SuspendLayout()
        '
        'xtcFrame3VirEuroEncours
        '
        xtcFrame3VirEuroEncours.Dock = System.Windows.Forms.DockStyle.Fill
        ' Tab headers are drawn along the bottom edge. With Dock set to Fill, the control covers
        ' all of kpFrame3_36, so the Location and Size given next are replaced by the host's area
        ' once docking applies.
        xtcFrame3VirEuroEncours.HeaderLocation = DevExpress.XtraTab.TabHeaderLocation.Bottom
        xtcFrame3VirEuroEncours.Location = New System.Drawing.Point(0, 0)
        xtcFrame3VirEuroEncours.Name = "xtcFrame3VirEuroEncours"
        ' Selecting the transfer page here makes it the page shown when the panel first appears.
        ' This works only because the page object already exists from the creation block above.
        xtcFrame3VirEuroEncours.SelectedTabPage = xtpFrame3VirEuroEncoursDetailVirement
        ' The tab control is 1022 x 362 and each page below is 1014 x 333, a difference of 8 x 29
        ' px taken by the headers and borders. Every layout size on both pages is worked out from
        ' that 1014 x 333 page area.
        xtcFrame3VirEuroEncours.Size = New System.Drawing.Size(1022, 362)
        xtcFrame3VirEuroEncours.TabIndex = 6
        ' AddRange sets the header order: the transfer page comes first and the beneficiary page
        ' second.
        xtcFrame3VirEuroEncours.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {xtpFrame3VirEuroEncoursDetailVirement, xtpFrame3VirEuroEncoursDetailBenef})
        '
        'xtpFrame3VirEuroEncoursDetailVirement
        '
        xtpFrame3VirEuroEncoursDetailVirement.Controls.Add(lcFrame3VirEuroEncoursDetailVirement)
        ' The page holds nothing but its layout control, docked to fill it. All placement of the
        ' transfer fields is therefore done by the layout control, not by the page.
        xtpFrame3VirEuroEncoursDetailVirement.Name = "xtpFrame3VirEuroEncoursDetailVirement"
        xtpFrame3VirEuroEncoursDetailVirement.Size = New System.Drawing.Size(1014, 333)
        xtpFrame3VirEuroEncoursDetailVirement.Text = "Détail du virement international"
        '
        'lcFrame3VirEuroEncoursDetailVirement
        '
        lcFrame3VirEuroEncoursDetailVirement.AllowCustomizationMenu = False
        ' The value controls must be in the layout control's Controls collection before layout
        ' items can host them. The order of these Add calls does not decide where a control
        ' appears; the Location of its layout item does.
        lcFrame3VirEuroEncoursDetailVirement.Controls.Add(lblFrame3VirEuroEncoursDetailVirementModeReglement)
        lcFrame3VirEuroEncoursDetailVirement.Controls.Add(lblFrame3VirEuroEncoursDetailVirementFrais)
        lcFrame3VirEuroEncoursDetailVirement.Controls.Add(lblFrame3VirEuroEncoursDetailVirementCodeEco)
        lcFrame3VirEuroEncoursDetailVirement.Controls.Add(lblFrame3VirEuroEncoursDetailVirementGroupe)
        lcFrame3VirEuroEncoursDetailVirement.Controls.Add(lblFrame3VirEuroEncoursDetailVirementExecutionPrev)
        lcFrame3VirEuroEncoursDetailVirement.Controls.Add(meFrame3VirEuroEncoursDetailVirementMotif)
        lcFrame3VirEuroEncoursDetailVirement.Controls.Add(lblFrame3VirEuroEncoursDetailVirementCodePays)
        lcFrame3VirEuroEncoursDetailVirement.Controls.Add(lblFrame3VirEuroEncoursDetailVirementReference)
        lcFrame3VirEuroEncoursDetailVirement.Controls.Add(lblFrame3VirEuroEncoursDetailVirementEquivalent)
        lcFrame3VirEuroEncoursDetailVirement.Controls.Add(lblFrame3VirEuroEncoursDetailVirementMontant)
        lcFrame3VirEuroEncoursDetailVirement.Dock = System.Windows.Forms.DockStyle.Fill
        lcFrame3VirEuroEncoursDetailVirement.Location = New System.Drawing.Point(0, 0)
        lcFrame3VirEuroEncoursDetailVirement.Name = "lcFrame3VirEuroEncoursDetailVirement"
        ' Root ties the layout control to its top-level group. An item appears only if it can be
        ' reached from this root through the Items lists of groups.
        lcFrame3VirEuroEncoursDetailVirement.Root = lcgFrame3VirEuroEncoursDetailVirement
        lcFrame3VirEuroEncoursDetailVirement.Size = New System.Drawing.Size(1014, 333)
        lcFrame3VirEuroEncoursDetailVirement.TabIndex = 0
        lcFrame3VirEuroEncoursDetailVirement.Text = "LayoutControl2"
        '
        'lblFrame3VirEuroEncoursDetailVirementModeReglement
        '
        lblFrame3VirEuroEncoursDetailVirementModeReglement.Location = New System.Drawing.Point(158, 244)
        ' Every transfer value label sits at x 158 with width 842 and height 20. That puts it 18
        ' px past the 140 px caption column, and 158 + 842 = 1000 leaves 14 px before the 1014 px
        ' page edge. Its y of 244 is its layout item's y (212) plus 32, and the same +32 offset
        ' holds for every transfer value control. The layout control places hosted controls
        ' itself, so these values only need to agree with the item tree.
        lblFrame3VirEuroEncoursDetailVirementModeReglement.Name = "lblFrame3VirEuroEncoursDetailVirementModeReglement"
        lblFrame3VirEuroEncoursDetailVirementModeReglement.Size = New System.Drawing.Size(842, 20)
        ' Through StyleController the label takes its appearance defaults from the layout control.
        ' Every value on the page can then be restyled from one place instead of label by label.
        lblFrame3VirEuroEncoursDetailVirementModeReglement.StyleController = lcFrame3VirEuroEncoursDetailVirement
        lblFrame3VirEuroEncoursDetailVirementModeReglement.TabIndex = 17
        '
        'lblFrame3VirEuroEncoursDetailVirementFrais
        '
        lblFrame3VirEuroEncoursDetailVirementFrais.Location = New System.Drawing.Point(158, 220)
        ' Frais value, y 220 = item y 188 + 32, directly under Code économique.
        lblFrame3VirEuroEncoursDetailVirementFrais.Name = "lblFrame3VirEuroEncoursDetailVirementFrais"
        lblFrame3VirEuroEncoursDetailVirementFrais.Size = New System.Drawing.Size(842, 20)
        lblFrame3VirEuroEncoursDetailVirementFrais.StyleController = lcFrame3VirEuroEncoursDetailVirement
        lblFrame3VirEuroEncoursDetailVirementFrais.TabIndex = 16
        '
        'lblFrame3VirEuroEncoursDetailVirementCodeEco
        '
        lblFrame3VirEuroEncoursDetailVirementCodeEco.Location = New System.Drawing.Point(158, 196)
        ' Code économique value, y 196 = item y 164 + 32, directly under Code pays BDF.
        lblFrame3VirEuroEncoursDetailVirementCodeEco.Name = "lblFrame3VirEuroEncoursDetailVirementCodeEco"
        lblFrame3VirEuroEncoursDetailVirementCodeEco.Size = New System.Drawing.Size(842, 20)
        lblFrame3VirEuroEncoursDetailVirementCodeEco.StyleController = lcFrame3VirEuroEncoursDetailVirement
        lblFrame3VirEuroEncoursDetailVirementCodeEco.TabIndex = 15
        '
        'lblFrame3VirEuroEncoursDetailVirementGroupe
        '
        lblFrame3VirEuroEncoursDetailVirementGroupe.Location = New System.Drawing.Point(158, 138)
        ' Groupe value, y 138 = item y 106 + 32. It lies 34 px below the Référence value (104),
        ' not 24, because the 10 px spacer at item y 96 separates the two rows.
        lblFrame3VirEuroEncoursDetailVirementGroupe.Name = "lblFrame3VirEuroEncoursDetailVirementGroupe"
        lblFrame3VirEuroEncoursDetailVirementGroupe.Size = New System.Drawing.Size(842, 20)
        lblFrame3VirEuroEncoursDetailVirementGroupe.StyleController = lcFrame3VirEuroEncoursDetailVirement
        lblFrame3VirEuroEncoursDetailVirementGroupe.TabIndex = 14
        '
        'lblFrame3VirEuroEncoursDetailVirementExecutionPrev
        '
        lblFrame3VirEuroEncoursDetailVirementExecutionPrev.Location = New System.Drawing.Point(158, 80)
        ' Exécution prévisionnelle value, y 80 = item y 48 + 32, third row after Montant and the
        ' equivalent line.
        lblFrame3VirEuroEncoursDetailVirementExecutionPrev.Name = "lblFrame3VirEuroEncoursDetailVirementExecutionPrev"
        lblFrame3VirEuroEncoursDetailVirementExecutionPrev.Size = New System.Drawing.Size(842, 20)
        lblFrame3VirEuroEncoursDetailVirementExecutionPrev.StyleController = lcFrame3VirEuroEncoursDetailVirement
        lblFrame3VirEuroEncoursDetailVirementExecutionPrev.TabIndex = 13
        '
        'meFrame3VirEuroEncoursDetailVirementMotif
        '
        meFrame3VirEuroEncoursDetailVirementMotif.Location = New System.Drawing.Point(158, 278)
        ' The motif is the only value control taller than 20 px: 842 x 41 inside a 45 px item. Its
        ' y of 278 is item y 246 + 32, just after the spacer that ends at 246.
        meFrame3VirEuroEncoursDetailVirementMotif.Name = "meFrame3VirEuroEncoursDetailVirementMotif"
        ' A fixed background color is stored on the memo's appearance. Whether it is applied
        ' depends on UseBackColor, which is set from gblnAfficherLogoTurbo. When that flag is
        ' False, the color is ignored and the memo keeps the background it gets from its style
        ' controller.
        meFrame3VirEuroEncoursDetailVirementMotif.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        meFrame3VirEuroEncoursDetailVirementMotif.Properties.Appearance.Options.UseBackColor = gblnAfficherLogoTurbo
        meFrame3VirEuroEncoursDetailVirementMotif.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' With ReadOnly, no border and no scroll bars, the memo looks like the neighbouring labels
        ' but can still wrap text over several lines. No scroll bar is offered for text that does
        ' not fit in the 41 px height.
        meFrame3VirEuroEncoursDetailVirementMotif.Properties.ReadOnly = True
        meFrame3VirEuroEncoursDetailVirementMotif.Properties.ScrollBars = System.Windows.Forms.ScrollBars.None
        meFrame3VirEuroEncoursDetailVirementMotif.Size = New System.Drawing.Size(842, 41)
        meFrame3VirEuroEncoursDetailVirementMotif.StyleController = lcFrame3VirEuroEncoursDetailVirement
        meFrame3VirEuroEncoursDetailVirementMotif.TabIndex = 12
        '
        'lblFrame3VirEuroEncoursDetailVirementCodePays
        '
        lblFrame3VirEuroEncoursDetailVirementCodePays.Location = New System.Drawing.Point(158, 172)
        ' Code pays BDF value, y 172 = item y 140 + 32. Like Groupe, it sits 34 px below the
        ' previous value because a 10 px spacer (item y 130) comes first.
        lblFrame3VirEuroEncoursDetailVirementCodePays.Name = "lblFrame3VirEuroEncoursDetailVirementCodePays"
        lblFrame3VirEuroEncoursDetailVirementCodePays.Size = New System.Drawing.Size(842, 20)
        lblFrame3VirEuroEncoursDetailVirementCodePays.StyleController = lcFrame3VirEuroEncoursDetailVirement
        lblFrame3VirEuroEncoursDetailVirementCodePays.TabIndex = 8
        '
        'lblFrame3VirEuroEncoursDetailVirementReference
        '
        lblFrame3VirEuroEncoursDetailVirementReference.Location = New System.Drawing.Point(158, 104)
        ' Référence value, y 104 = item y 72 + 32. It is the last row of the first block, before
        ' the spacer at 96.
        lblFrame3VirEuroEncoursDetailVirementReference.Name = "lblFrame3VirEuroEncoursDetailVirementReference"
        lblFrame3VirEuroEncoursDetailVirementReference.Size = New System.Drawing.Size(842, 20)
        lblFrame3VirEuroEncoursDetailVirementReference.StyleController = lcFrame3VirEuroEncoursDetailVirement
        lblFrame3VirEuroEncoursDetailVirementReference.TabIndex = 7
        '
        'lblFrame3VirEuroEncoursDetailVirementEquivalent
        '
        lblFrame3VirEuroEncoursDetailVirementEquivalent.Location = New System.Drawing.Point(158, 56)
        ' Equivalent value, y 56 = item y 24 + 32, the row right under Montant.
        lblFrame3VirEuroEncoursDetailVirementEquivalent.Name = "lblFrame3VirEuroEncoursDetailVirementEquivalent"
        lblFrame3VirEuroEncoursDetailVirementEquivalent.Size = New System.Drawing.Size(842, 20)
        lblFrame3VirEuroEncoursDetailVirementEquivalent.StyleController = lcFrame3VirEuroEncoursDetailVirement
        lblFrame3VirEuroEncoursDetailVirementEquivalent.TabIndex = 5
        '
        'lblFrame3VirEuroEncoursDetailVirementMontant
        '
        lblFrame3VirEuroEncoursDetailVirementMontant.Location = New System.Drawing.Point(158, 32)
        ' Montant is the top value. Its y of 32 (item y 0 + 32) is the base offset that every
        ' other transfer value control follows; it covers the group caption and top padding above
        ' the first row.
        lblFrame3VirEuroEncoursDetailVirementMontant.Name = "lblFrame3VirEuroEncoursDetailVirementMontant"
        lblFrame3VirEuroEncoursDetailVirementMontant.Size = New System.Drawing.Size(842, 20)
        lblFrame3VirEuroEncoursDetailVirementMontant.StyleController = lcFrame3VirEuroEncoursDetailVirement
        lblFrame3VirEuroEncoursDetailVirementMontant.TabIndex = 4
        '
        'lcgFrame3VirEuroEncoursDetailVirement
        '
        lcgFrame3VirEuroEncoursDetailVirement.CustomizationFormText = "Root"
        ' The root group is an invisible container: borders hidden, caption hidden and spacing
        ' zero. The detail group and the bottom filler therefore fill the page edge to edge.
        lcgFrame3VirEuroEncoursDetailVirement.GroupBordersVisible = False
        ' The root holds two items stacked vertically. The detail group runs from 0 to 325 and the
        ' filler from 325 to 333, and 325 + 8 = 333 is the page height.
        lcgFrame3VirEuroEncoursDetailVirement.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiFrame3VirEuroEncoursDetailVirement4, lcgFrame3VirEuroEncoursDetailVirementDetail})
        lcgFrame3VirEuroEncoursDetailVirement.Location = New System.Drawing.Point(0, 0)
        ' Both pages name their root group "Root". Each root lives in its own layout control.
        lcgFrame3VirEuroEncoursDetailVirement.Name = "Root"
        lcgFrame3VirEuroEncoursDetailVirement.Size = New System.Drawing.Size(1014, 333)
        lcgFrame3VirEuroEncoursDetailVirement.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3VirEuroEncoursDetailVirement.Text = "Root"
        lcgFrame3VirEuroEncoursDetailVirement.TextVisible = False
        '
        'esiFrame3VirEuroEncoursDetailVirement4
        '
        esiFrame3VirEuroEncoursDetailVirement4.CustomizationFormText = "EmptySpaceItem1"
        ' This filler has a MinSize of 1 x 1 and no MaxSize, so it can shrink or grow. Every row
        ' in the detail group has a fixed height, so the group cannot absorb extra vertical space.
        ' When the page is taller or shorter than 333, the difference lands here.
        esiFrame3VirEuroEncoursDetailVirement4.Location = New System.Drawing.Point(0, 325)
        esiFrame3VirEuroEncoursDetailVirement4.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3VirEuroEncoursDetailVirement4.Name = "esiFrame3VirEuroEncoursDetailVirement4"
        esiFrame3VirEuroEncoursDetailVirement4.Size = New System.Drawing.Size(1014, 8)
        esiFrame3VirEuroEncoursDetailVirement4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3VirEuroEncoursDetailVirement4.Text = "esiFrame3VirEuroEncoursDetailVirement4"
        esiFrame3VirEuroEncoursDetailVirement4.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgFrame3VirEuroEncoursDetailVirementDetail
        '
        lcgFrame3VirEuroEncoursDetailVirementDetail.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lcgFrame3VirEuroEncoursDetailVirementDetail.CustomizationFormText = "Détail du virement sélectionné"
        ' The order of this list does not set the on-screen order; each item's Location does. Top
        ' to bottom the rows are: Montant 0, equivalent 24, Exécution 48, Référence 72, spacer 96,
        ' Groupe 106, spacer 130, Code pays BDF 140, Code économique 164, Frais 188, Mode de
        ' règlement 212, spacer 236, Motif 246. They end at 291.
        lcgFrame3VirEuroEncoursDetailVirementDetail.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiFrame3VirEuroEncoursDetailVirement3, lciFrame3VirEuroEncoursDetailVirementCodePays, esiFrame3VirEuroEncoursDetailVirement2, lciFrame3VirEuroEncoursDetailVirementEquivalent, lciFrame3VirEuroEncoursDetailVirementMontant, lciFrame3VirEuroEncoursDetailVirementMotif, lciFrame3VirEuroEncoursDetailVirementExecutionPrev, lciFrame3VirEuroEncoursDetailVirementGroupe, lciFrame3VirEuroEncoursDetailVirementReference, esiFrame3VirEuroEncoursDetailVirement5, lciFrame3VirEuroEncoursDetailVirementCodeEco, lciFrame3VirEuroEncoursDetailVirementFrais, lciFrame3VirEuroEncoursDetailVirementModeReglement})
        lcgFrame3VirEuroEncoursDetailVirementDetail.Location = New System.Drawing.Point(0, 0)
        lcgFrame3VirEuroEncoursDetailVirementDetail.Name = "lcgFrame3VirEuroEncoursDetailVirementDetail"
        ' The padding is 9 px on the left and right and 1 px at the top and bottom. Rows are 990
        ' px wide, 24 px narrower than the 1014 px group, to leave room for the side padding and
        ' frame.
        lcgFrame3VirEuroEncoursDetailVirementDetail.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        ' The group is 325 px high. Its rows end at 291, so the remaining 34 px go to the caption
        ' bar and padding. The beneficiary groups below show the same 34 px difference.
        lcgFrame3VirEuroEncoursDetailVirementDetail.Size = New System.Drawing.Size(1014, 325)
        lcgFrame3VirEuroEncoursDetailVirementDetail.Text = "Détail du virement européen sélectionné"
        '
        'esiFrame3VirEuroEncoursDetailVirement3
        '
        esiFrame3VirEuroEncoursDetailVirement3.CustomizationFormText = "EmptySpaceItem9"
        ' Gap between Mode de règlement and Motif, from 236 to 246. A MaxSize height of 10 and a
        ' MinSize height of 10 under Custom constraints pin the gap at exactly 10 px. A MaxSize
        ' width of 0 leaves its width unbounded.
        esiFrame3VirEuroEncoursDetailVirement3.Location = New System.Drawing.Point(0, 236)
        esiFrame3VirEuroEncoursDetailVirement3.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3VirEuroEncoursDetailVirement3.MinSize = New System.Drawing.Size(10, 10)
        esiFrame3VirEuroEncoursDetailVirement3.Name = "esiFrame3VirEuroEncoursDetailVirement3"
        esiFrame3VirEuroEncoursDetailVirement3.Size = New System.Drawing.Size(990, 10)
        esiFrame3VirEuroEncoursDetailVirement3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3VirEuroEncoursDetailVirement3.Text = "esiFrame3VirEuroEncoursDetailVirement3"
        esiFrame3VirEuroEncoursDetailVirement3.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame3VirEuroEncoursDetailVirementCodePays
        '
        lciFrame3VirEuroEncoursDetailVirementCodePays.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEuroEncoursDetailVirementCodePays.AppearanceItemCaption.Options.UseFont = True
        ' Linking the label to this item is what makes the layout control size and place the label
        ' inside this row.
        lciFrame3VirEuroEncoursDetailVirementCodePays.Control = lblFrame3VirEuroEncoursDetailVirementCodePays
        lciFrame3VirEuroEncoursDetailVirementCodePays.CustomizationFormText = "LayoutControlItem21"
        lciFrame3VirEuroEncoursDetailVirementCodePays.Location = New System.Drawing.Point(0, 140)
        ' With MaxSize (0, 24) and MinSize (356, 24) under Custom constraints, the row is fixed at
        ' 24 px high and its width has no upper bound. It can narrow to 356 px, which is 140 px of
        ' caption plus 216 px for the value.
        lciFrame3VirEuroEncoursDetailVirementCodePays.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEuroEncoursDetailVirementCodePays.MinSize = New System.Drawing.Size(356, 24)
        lciFrame3VirEuroEncoursDetailVirementCodePays.Name = "lciFrame3VirEuroEncoursDetailVirementCodePays"
        lciFrame3VirEuroEncoursDetailVirementCodePays.Size = New System.Drawing.Size(990, 24)
        lciFrame3VirEuroEncoursDetailVirementCodePays.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroEncoursDetailVirementCodePays.Text = "Code pays BDF :"
        ' Every transfer-page caption is given a 140 x 13 text area. The value column therefore
        ' starts at the same x on every row, and a different width on one row would shift only
        ' that row's value.
        lciFrame3VirEuroEncoursDetailVirementCodePays.TextSize = New System.Drawing.Size(140, 13)
        '
        'esiFrame3VirEuroEncoursDetailVirement2
        '
        esiFrame3VirEuroEncoursDetailVirement2.CustomizationFormText = "EmptySpaceItem8"
        ' Gap between Groupe and Code pays BDF, from 130 to 140, pinned at 10 px by its equal min
        ' and max height.
        esiFrame3VirEuroEncoursDetailVirement2.Location = New System.Drawing.Point(0, 130)
        esiFrame3VirEuroEncoursDetailVirement2.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3VirEuroEncoursDetailVirement2.MinSize = New System.Drawing.Size(10, 10)
        esiFrame3VirEuroEncoursDetailVirement2.Name = "esiFrame3VirEuroEncoursDetailVirement2"
        esiFrame3VirEuroEncoursDetailVirement2.Size = New System.Drawing.Size(990, 10)
        esiFrame3VirEuroEncoursDetailVirement2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3VirEuroEncoursDetailVirement2.Text = "esiFrame3VirEuroEncoursDetailVirement2"
        esiFrame3VirEuroEncoursDetailVirement2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame3VirEuroEncoursDetailVirementEquivalent
        '
        lciFrame3VirEuroEncoursDetailVirementEquivalent.Control = lblFrame3VirEuroEncoursDetailVirementEquivalent
        ' This row has no caption font and a single-space caption. The space still reserves the
        ' 140 px caption column, so the equivalent value lines up under the Montant value instead
        ' of starting at the left edge.
        lciFrame3VirEuroEncoursDetailVirementEquivalent.CustomizationFormText = "LayoutControlItem18"
        lciFrame3VirEuroEncoursDetailVirementEquivalent.Location = New System.Drawing.Point(0, 24)
        ' The row has the same fixed 24 px height and 356 px minimum width as the other
        ' single-line transfer rows.
        lciFrame3VirEuroEncoursDetailVirementEquivalent.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEuroEncoursDetailVirementEquivalent.MinSize = New System.Drawing.Size(356, 24)
        lciFrame3VirEuroEncoursDetailVirementEquivalent.Name = "lciFrame3VirEuroEncoursDetailVirementEquivalent"
        lciFrame3VirEuroEncoursDetailVirementEquivalent.Size = New System.Drawing.Size(990, 24)
        lciFrame3VirEuroEncoursDetailVirementEquivalent.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroEncoursDetailVirementEquivalent.Text = " "
        lciFrame3VirEuroEncoursDetailVirementEquivalent.TextSize = New System.Drawing.Size(140, 13)
        '
        'lciFrame3VirEuroEncoursDetailVirementMontant
        '
        lciFrame3VirEuroEncoursDetailVirementMontant.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' Montant caption in bold, like the other captioned rows.
        lciFrame3VirEuroEncoursDetailVirementMontant.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirEuroEncoursDetailVirementMontant.Control = lblFrame3VirEuroEncoursDetailVirementMontant
        lciFrame3VirEuroEncoursDetailVirementMontant.CustomizationFormText = "LayoutControlItem17"
        ' Montant occupies the first row of the group, at y 0.
        lciFrame3VirEuroEncoursDetailVirementMontant.Location = New System.Drawing.Point(0, 0)
        lciFrame3VirEuroEncoursDetailVirementMontant.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEuroEncoursDetailVirementMontant.MinSize = New System.Drawing.Size(356, 24)
        lciFrame3VirEuroEncoursDetailVirementMontant.Name = "lciFrame3VirEuroEncoursDetailVirementMontant"
        lciFrame3VirEuroEncoursDetailVirementMontant.Size = New System.Drawing.Size(990, 24)
        lciFrame3VirEuroEncoursDetailVirementMontant.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroEncoursDetailVirementMontant.Text = "Montant :"
        lciFrame3VirEuroEncoursDetailVirementMontant.TextSize = New System.Drawing.Size(140, 13)
        '
        'lciFrame3VirEuroEncoursDetailVirementMotif
        '
        lciFrame3VirEuroEncoursDetailVirementMotif.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEuroEncoursDetailVirementMotif.AppearanceItemCaption.Options.UseFont = True
        ' For the 45 px Motif row the caption is aligned to the top. "Motif :" then sits level
        ' with the first line of the memo instead of centred beside it; UseTextOptions must be
        ' True for the VAlignment to take effect.
        lciFrame3VirEuroEncoursDetailVirementMotif.AppearanceItemCaption.Options.UseTextOptions = True
        lciFrame3VirEuroEncoursDetailVirementMotif.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        lciFrame3VirEuroEncoursDetailVirementMotif.Control = meFrame3VirEuroEncoursDetailVirementMotif
        lciFrame3VirEuroEncoursDetailVirementMotif.CustomizationFormText = "Motif :"
        lciFrame3VirEuroEncoursDetailVirementMotif.Location = New System.Drawing.Point(0, 246)
        ' The Motif row is fixed at 45 px high, 4 px more than the memo's 41. Its minimum width is
        ' 166 instead of the 356 used by the single-line rows.
        lciFrame3VirEuroEncoursDetailVirementMotif.MaxSize = New System.Drawing.Size(0, 45)
        lciFrame3VirEuroEncoursDetailVirementMotif.MinSize = New System.Drawing.Size(166, 45)
        lciFrame3VirEuroEncoursDetailVirementMotif.Name = "lciFrame3VirEuroEncoursDetailVirementMotif"
        lciFrame3VirEuroEncoursDetailVirementMotif.Size = New System.Drawing.Size(990, 45)
        lciFrame3VirEuroEncoursDetailVirementMotif.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroEncoursDetailVirementMotif.Text = "Motif :"
        lciFrame3VirEuroEncoursDetailVirementMotif.TextSize = New System.Drawing.Size(140, 13)
        '
        'lciFrame3VirEuroEncoursDetailVirementExecutionPrev
        '
        lciFrame3VirEuroEncoursDetailVirementExecutionPrev.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEuroEncoursDetailVirementExecutionPrev.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirEuroEncoursDetailVirementExecutionPrev.Control = lblFrame3VirEuroEncoursDetailVirementExecutionPrev
        lciFrame3VirEuroEncoursDetailVirementExecutionPrev.CustomizationFormText = "Compte banque :"
        ' Exécution prévisionnelle row at y 48, directly below the equivalent row. Its label is
        ' sized and placed by this item.
        lciFrame3VirEuroEncoursDetailVirementExecutionPrev.Location = New System.Drawing.Point(0, 48)
        lciFrame3VirEuroEncoursDetailVirementExecutionPrev.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEuroEncoursDetailVirementExecutionPrev.MinSize = New System.Drawing.Size(356, 24)
        lciFrame3VirEuroEncoursDetailVirementExecutionPrev.Name = "lciFrame3VirEuroEncoursDetailVirementExecutionPrev"
        lciFrame3VirEuroEncoursDetailVirementExecutionPrev.Size = New System.Drawing.Size(990, 24)
        lciFrame3VirEuroEncoursDetailVirementExecutionPrev.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroEncoursDetailVirementExecutionPrev.Text = "Exécution prévsionnelle :"
        lciFrame3VirEuroEncoursDetailVirementExecutionPrev.TextSize = New System.Drawing.Size(140, 13)
        '
        'lciFrame3VirEuroEncoursDetailVirementGroupe
        '
        lciFrame3VirEuroEncoursDetailVirementGroupe.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEuroEncoursDetailVirementGroupe.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirEuroEncoursDetailVirementGroupe.Control = lblFrame3VirEuroEncoursDetailVirementGroupe
        lciFrame3VirEuroEncoursDetailVirementGroupe.CustomizationFormText = "IBAN :"
        ' Groupe row at y 106, immediately after the 10 px spacer that follows Référence.
        lciFrame3VirEuroEncoursDetailVirementGroupe.Location = New System.Drawing.Point(0, 106)
        lciFrame3VirEuroEncoursDetailVirementGroupe.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEuroEncoursDetailVirementGroupe.MinSize = New System.Drawing.Size(356, 24)
        lciFrame3VirEuroEncoursDetailVirementGroupe.Name = "lciFrame3VirEuroEncoursDetailVirementGroupe"
        lciFrame3VirEuroEncoursDetailVirementGroupe.Size = New System.Drawing.Size(990, 24)
        lciFrame3VirEuroEncoursDetailVirementGroupe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroEncoursDetailVirementGroupe.Text = "Groupe :"
        lciFrame3VirEuroEncoursDetailVirementGroupe.TextSize = New System.Drawing.Size(140, 13)
        '
        'lciFrame3VirEuroEncoursDetailVirementReference
        '
        lciFrame3VirEuroEncoursDetailVirementReference.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEuroEncoursDetailVirementReference.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirEuroEncoursDetailVirementReference.Control = lblFrame3VirEuroEncoursDetailVirementReference
        lciFrame3VirEuroEncoursDetailVirementReference.CustomizationFormText = "LayoutControlItem20"
        ' Référence row at y 72; the 10 px spacer at 96 follows it.
        lciFrame3VirEuroEncoursDetailVirementReference.Location = New System.Drawing.Point(0, 72)
        lciFrame3VirEuroEncoursDetailVirementReference.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEuroEncoursDetailVirementReference.MinSize = New System.Drawing.Size(356, 24)
        lciFrame3VirEuroEncoursDetailVirementReference.Name = "lciFrame3VirEuroEncoursDetailVirementReference"
        lciFrame3VirEuroEncoursDetailVirementReference.Size = New System.Drawing.Size(990, 24)
        lciFrame3VirEuroEncoursDetailVirementReference.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroEncoursDetailVirementReference.Text = "Référence :"
        lciFrame3VirEuroEncoursDetailVirementReference.TextSize = New System.Drawing.Size(140, 13)
        '
        'esiFrame3VirEuroEncoursDetailVirement5
        '
        esiFrame3VirEuroEncoursDetailVirement5.CustomizationFormText = "EmptySpaceItem1"
        ' Gap between Référence and Groupe, from 96 to 106. It splits the rows into a block for
        ' amount, date and reference and a block for the remaining attributes.
        esiFrame3VirEuroEncoursDetailVirement5.Location = New System.Drawing.Point(0, 96)
        esiFrame3VirEuroEncoursDetailVirement5.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3VirEuroEncoursDetailVirement5.MinSize = New System.Drawing.Size(10, 10)
        esiFrame3VirEuroEncoursDetailVirement5.Name = "esiFrame3VirEuroEncoursDetailVirement5"
        esiFrame3VirEuroEncoursDetailVirement5.Size = New System.Drawing.Size(990, 10)
        esiFrame3VirEuroEncoursDetailVirement5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3VirEuroEncoursDetailVirement5.Text = "esiFrame3VirEuroEncoursDetailVirement5"
        esiFrame3VirEuroEncoursDetailVirement5.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame3VirEuroEncoursDetailVirementCodeEco
        '
        lciFrame3VirEuroEncoursDetailVirementCodeEco.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEuroEncoursDetailVirementCodeEco.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirEuroEncoursDetailVirementCodeEco.Control = lblFrame3VirEuroEncoursDetailVirementCodeEco
        lciFrame3VirEuroEncoursDetailVirementCodeEco.CustomizationFormText = "Code économique :"
        ' Code économique row at y 164, directly below Code pays BDF.
        lciFrame3VirEuroEncoursDetailVirementCodeEco.Location = New System.Drawing.Point(0, 164)
        lciFrame3VirEuroEncoursDetailVirementCodeEco.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEuroEncoursDetailVirementCodeEco.MinSize = New System.Drawing.Size(356, 24)
        lciFrame3VirEuroEncoursDetailVirementCodeEco.Name = "lciFrame3VirEuroEncoursDetailVirementCodeEco"
        lciFrame3VirEuroEncoursDetailVirementCodeEco.Size = New System.Drawing.Size(990, 24)
        lciFrame3VirEuroEncoursDetailVirementCodeEco.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroEncoursDetailVirementCodeEco.Text = "Code économique :"
        lciFrame3VirEuroEncoursDetailVirementCodeEco.TextSize = New System.Drawing.Size(140, 13)
        '
        'lciFrame3VirEuroEncoursDetailVirementFrais
        '
        lciFrame3VirEuroEncoursDetailVirementFrais.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEuroEncoursDetailVirementFrais.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirEuroEncoursDetailVirementFrais.Control = lblFrame3VirEuroEncoursDetailVirementFrais
        lciFrame3VirEuroEncoursDetailVirementFrais.CustomizationFormText = "Frais :"
        ' Frais row at y 188.
        lciFrame3VirEuroEncoursDetailVirementFrais.Location = New System.Drawing.Point(0, 188)
        lciFrame3VirEuroEncoursDetailVirementFrais.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEuroEncoursDetailVirementFrais.MinSize = New System.Drawing.Size(356, 24)
        lciFrame3VirEuroEncoursDetailVirementFrais.Name = "lciFrame3VirEuroEncoursDetailVirementFrais"
        lciFrame3VirEuroEncoursDetailVirementFrais.Size = New System.Drawing.Size(990, 24)
        lciFrame3VirEuroEncoursDetailVirementFrais.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroEncoursDetailVirementFrais.Text = "Frais :"
        lciFrame3VirEuroEncoursDetailVirementFrais.TextSize = New System.Drawing.Size(140, 13)
        '
        'lciFrame3VirEuroEncoursDetailVirementModeReglement
        '
        lciFrame3VirEuroEncoursDetailVirementModeReglement.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEuroEncoursDetailVirementModeReglement.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirEuroEncoursDetailVirementModeReglement.Control = lblFrame3VirEuroEncoursDetailVirementModeReglement
        lciFrame3VirEuroEncoursDetailVirementModeReglement.CustomizationFormText = "Mode de règlement :"
        ' Mode de règlement row at y 212. It is the last single-line row; the 10 px gap and the
        ' Motif row follow.
        lciFrame3VirEuroEncoursDetailVirementModeReglement.Location = New System.Drawing.Point(0, 212)
        lciFrame3VirEuroEncoursDetailVirementModeReglement.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEuroEncoursDetailVirementModeReglement.MinSize = New System.Drawing.Size(356, 24)
        lciFrame3VirEuroEncoursDetailVirementModeReglement.Name = "lciFrame3VirEuroEncoursDetailVirementModeReglement"
        lciFrame3VirEuroEncoursDetailVirementModeReglement.Size = New System.Drawing.Size(990, 24)
        lciFrame3VirEuroEncoursDetailVirementModeReglement.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroEncoursDetailVirementModeReglement.Text = "Mode de règlement :"
        lciFrame3VirEuroEncoursDetailVirementModeReglement.TextSize = New System.Drawing.Size(140, 13)
        '
        'xtpFrame3VirEuroEncoursDetailBenef
        '
        xtpFrame3VirEuroEncoursDetailBenef.Controls.Add(lcFrame3VirEuroEncoursDetailBenef)
        ' The beneficiary page contains only its layout control, docked to fill it, just as the
        ' transfer page does.
        xtpFrame3VirEuroEncoursDetailBenef.Name = "xtpFrame3VirEuroEncoursDetailBenef"
        xtpFrame3VirEuroEncoursDetailBenef.Size = New System.Drawing.Size(1014, 333)
        xtpFrame3VirEuroEncoursDetailBenef.Text = "Détail du bénéficiaire"
        '
        'lcFrame3VirEuroEncoursDetailBenef
        '
        lcFrame3VirEuroEncoursDetailBenef.AllowCustomizationMenu = False
        ' All seventeen beneficiary and bank value labels are registered with this one layout
        ' control. Which group shows a label is decided by the layout item that hosts it, not by
        ' this list.
        lcFrame3VirEuroEncoursDetailBenef.Controls.Add(lblFrame3VirEuroEncoursDetailBenefIbanBban)
        lcFrame3VirEuroEncoursDetailBenef.Controls.Add(lblFrame3VirEuroEncoursDetailBenefCompteBancaire)
        lcFrame3VirEuroEncoursDetailBenef.Controls.Add(lblFrame3VirEuroEncoursDetailBenefEmail)
        lcFrame3VirEuroEncoursDetailBenef.Controls.Add(lblFrame3VirEuroEncoursDetailBenefCodePays)
        lcFrame3VirEuroEncoursDetailBenef.Controls.Add(lblFrame3VirEuroEncoursDetailBenefBIC)
        lcFrame3VirEuroEncoursDetailBenef.Controls.Add(lblFrame3VirEuroEncoursDetailBenefAdresseBanque3)
        lcFrame3VirEuroEncoursDetailBenef.Controls.Add(lblFrame3VirEuroEncoursDetailBenefAdresseBanque2)
        lcFrame3VirEuroEncoursDetailBenef.Controls.Add(lblFrame3VirEuroEncoursDetailBenefAdresseBanque1)
        lcFrame3VirEuroEncoursDetailBenef.Controls.Add(lblFrame3VirEuroEncoursDetailBenefNomBanque)
        lcFrame3VirEuroEncoursDetailBenef.Controls.Add(lblFrame3VirEuroEncoursDetailBenefCodePaysBDF)
        lcFrame3VirEuroEncoursDetailBenef.Controls.Add(lblFrame3VirEuroEncoursDetailBenefIdentenfiantNational)
        lcFrame3VirEuroEncoursDetailBenef.Controls.Add(lblFrame3VirEuroEncoursDetailBenefTelephone)
        lcFrame3VirEuroEncoursDetailBenef.Controls.Add(lblFrame3VirEuroEncoursDetailBenefAdresseBenef3)
        lcFrame3VirEuroEncoursDetailBenef.Controls.Add(lblFrame3VirEuroEncoursDetailBenefAdresseBenef2)
        lcFrame3VirEuroEncoursDetailBenef.Controls.Add(lblFrame3VirEuroEncoursDetailBenefAdresseBenef1)
        lcFrame3VirEuroEncoursDetailBenef.Controls.Add(lblFrame3VirEuroEncoursDetailBenefNomBenef)
        lcFrame3VirEuroEncoursDetailBenef.Controls.Add(lblFrame3VirEuroEncoursDetailBenefCodeBenef)
        lcFrame3VirEuroEncoursDetailBenef.Dock = System.Windows.Forms.DockStyle.Fill
        lcFrame3VirEuroEncoursDetailBenef.Location = New System.Drawing.Point(0, 0)
        lcFrame3VirEuroEncoursDetailBenef.Name = "lcFrame3VirEuroEncoursDetailBenef"
        ' The root group of this layout control, which holds both columns and the splitter.
        lcFrame3VirEuroEncoursDetailBenef.Root = lcgFrame3VirEuroEncoursDetailBenef
        lcFrame3VirEuroEncoursDetailBenef.Size = New System.Drawing.Size(1014, 333)
        lcFrame3VirEuroEncoursDetailBenef.TabIndex = 1
        lcFrame3VirEuroEncoursDetailBenef.Text = "LayoutControl1"
        '
        'lblFrame3VirEuroEncoursDetailBenefIbanBban
        '
        lblFrame3VirEuroEncoursDetailBenefIbanBban.Location = New System.Drawing.Point(146, 114)
        ' Beneficiary value labels sit at x 146, 18 px past their 128 px caption column, and are
        ' 341 px wide. 146 + 341 = 487 leaves 14 px before the 501 px column edge. This one's y of
        ' 114 is its item's y (82) plus the same 32 px offset used on the transfer page.
        lblFrame3VirEuroEncoursDetailBenefIbanBban.Name = "lblFrame3VirEuroEncoursDetailBenefIbanBban"
        lblFrame3VirEuroEncoursDetailBenefIbanBban.Size = New System.Drawing.Size(341, 20)
        lblFrame3VirEuroEncoursDetailBenefIbanBban.StyleController = lcFrame3VirEuroEncoursDetailBenef
        lblFrame3VirEuroEncoursDetailBenefIbanBban.TabIndex = 22
        '
        'lblFrame3VirEuroEncoursDetailBenefCompteBancaire
        '
        lblFrame3VirEuroEncoursDetailBenefCompteBancaire.Location = New System.Drawing.Point(146, 90)
        ' Compte bancaire value, y 90 = item y 58 + 32. It is the first row after the 10 px spacer
        ' at 48.
        lblFrame3VirEuroEncoursDetailBenefCompteBancaire.Name = "lblFrame3VirEuroEncoursDetailBenefCompteBancaire"
        lblFrame3VirEuroEncoursDetailBenefCompteBancaire.Size = New System.Drawing.Size(341, 20)
        lblFrame3VirEuroEncoursDetailBenefCompteBancaire.StyleController = lcFrame3VirEuroEncoursDetailBenef
        lblFrame3VirEuroEncoursDetailBenefCompteBancaire.TabIndex = 21
        '
        'lblFrame3VirEuroEncoursDetailBenefEmail
        '
        lblFrame3VirEuroEncoursDetailBenefEmail.Location = New System.Drawing.Point(146, 244)
        ' E-mail value, y 244 = item y 212 + 32, right after Téléphone.
        lblFrame3VirEuroEncoursDetailBenefEmail.Name = "lblFrame3VirEuroEncoursDetailBenefEmail"
        lblFrame3VirEuroEncoursDetailBenefEmail.Size = New System.Drawing.Size(341, 20)
        lblFrame3VirEuroEncoursDetailBenefEmail.StyleController = lcFrame3VirEuroEncoursDetailBenef
        lblFrame3VirEuroEncoursDetailBenefEmail.TabIndex = 20
        '
        'lblFrame3VirEuroEncoursDetailBenefCodePays
        '
        lblFrame3VirEuroEncoursDetailBenefCodePays.Location = New System.Drawing.Point(652, 154)
        ' Bank value labels start at x 652, the bank group's x of 506 plus the same 146 used in
        ' the left group. They are 348 px wide, and 652 + 348 = 1000 leaves 14 px to the page
        ' edge, as on the left. This label is 21 px high at y 154 (item y 122 + 32) because its
        ' row is 25 px high, one more than a 24 px row.
        lblFrame3VirEuroEncoursDetailBenefCodePays.Name = "lblFrame3VirEuroEncoursDetailBenefCodePays"
        lblFrame3VirEuroEncoursDetailBenefCodePays.Size = New System.Drawing.Size(348, 21)
        lblFrame3VirEuroEncoursDetailBenefCodePays.StyleController = lcFrame3VirEuroEncoursDetailBenef
        lblFrame3VirEuroEncoursDetailBenefCodePays.TabIndex = 19
        '
        'lblFrame3VirEuroEncoursDetailBenefBIC
        '
        lblFrame3VirEuroEncoursDetailBenefBIC.Location = New System.Drawing.Point(652, 130)
        ' BIC value, y 130 = item y 98 + 32, height 20 for a 24 px row.
        lblFrame3VirEuroEncoursDetailBenefBIC.Name = "lblFrame3VirEuroEncoursDetailBenefBIC"
        lblFrame3VirEuroEncoursDetailBenefBIC.Size = New System.Drawing.Size(348, 20)
        lblFrame3VirEuroEncoursDetailBenefBIC.StyleController = lcFrame3VirEuroEncoursDetailBenef
        lblFrame3VirEuroEncoursDetailBenefBIC.TabIndex = 18
        '
        'lblFrame3VirEuroEncoursDetailBenefAdresseBanque3
        '
        lblFrame3VirEuroEncoursDetailBenefAdresseBanque3.Location = New System.Drawing.Point(652, 105)
        ' Third bank address line, y 105 = item y 73 + 32, height 21 for its 25 px row.
        lblFrame3VirEuroEncoursDetailBenefAdresseBanque3.Name = "lblFrame3VirEuroEncoursDetailBenefAdresseBanque3"
        lblFrame3VirEuroEncoursDetailBenefAdresseBanque3.Size = New System.Drawing.Size(348, 21)
        lblFrame3VirEuroEncoursDetailBenefAdresseBanque3.StyleController = lcFrame3VirEuroEncoursDetailBenef
        lblFrame3VirEuroEncoursDetailBenefAdresseBanque3.TabIndex = 17
        '
        'lblFrame3VirEuroEncoursDetailBenefAdresseBanque2
        '
        lblFrame3VirEuroEncoursDetailBenefAdresseBanque2.Location = New System.Drawing.Point(652, 81)
        ' Second bank address line, y 81 = item y 49 + 32.
        lblFrame3VirEuroEncoursDetailBenefAdresseBanque2.Name = "lblFrame3VirEuroEncoursDetailBenefAdresseBanque2"
        lblFrame3VirEuroEncoursDetailBenefAdresseBanque2.Size = New System.Drawing.Size(348, 20)
        lblFrame3VirEuroEncoursDetailBenefAdresseBanque2.StyleController = lcFrame3VirEuroEncoursDetailBenef
        lblFrame3VirEuroEncoursDetailBenefAdresseBanque2.TabIndex = 16
        '
        'lblFrame3VirEuroEncoursDetailBenefAdresseBanque1
        '
        lblFrame3VirEuroEncoursDetailBenefAdresseBanque1.Location = New System.Drawing.Point(652, 56)
        ' First bank address line, y 56 = item y 24 + 32, height 21. It is taller than the Nom
        ' label above it because its row is 25 px.
        lblFrame3VirEuroEncoursDetailBenefAdresseBanque1.Name = "lblFrame3VirEuroEncoursDetailBenefAdresseBanque1"
        lblFrame3VirEuroEncoursDetailBenefAdresseBanque1.Size = New System.Drawing.Size(348, 21)
        lblFrame3VirEuroEncoursDetailBenefAdresseBanque1.StyleController = lcFrame3VirEuroEncoursDetailBenef
        lblFrame3VirEuroEncoursDetailBenefAdresseBanque1.TabIndex = 15
        '
        'lblFrame3VirEuroEncoursDetailBenefNomBanque
        '
        lblFrame3VirEuroEncoursDetailBenefNomBanque.Location = New System.Drawing.Point(652, 32)
        ' Bank name, the top value of the right column, at y 32 (item y 0 + 32).
        lblFrame3VirEuroEncoursDetailBenefNomBanque.Name = "lblFrame3VirEuroEncoursDetailBenefNomBanque"
        lblFrame3VirEuroEncoursDetailBenefNomBanque.Size = New System.Drawing.Size(348, 20)
        lblFrame3VirEuroEncoursDetailBenefNomBanque.StyleController = lcFrame3VirEuroEncoursDetailBenef
        lblFrame3VirEuroEncoursDetailBenefNomBanque.TabIndex = 14
        '
        'lblFrame3VirEuroEncoursDetailBenefCodePaysBDF
        '
        lblFrame3VirEuroEncoursDetailBenefCodePaysBDF.Location = New System.Drawing.Point(146, 302)
        ' Country code value of the beneficiary, y 302 = item y 270 + 32. It is the lowest value
        ' on the page.
        lblFrame3VirEuroEncoursDetailBenefCodePaysBDF.Name = "lblFrame3VirEuroEncoursDetailBenefCodePaysBDF"
        lblFrame3VirEuroEncoursDetailBenefCodePaysBDF.Size = New System.Drawing.Size(341, 20)
        lblFrame3VirEuroEncoursDetailBenefCodePaysBDF.StyleController = lcFrame3VirEuroEncoursDetailBenef
        lblFrame3VirEuroEncoursDetailBenefCodePaysBDF.TabIndex = 13
        '
        'lblFrame3VirEuroEncoursDetailBenefIdentenfiantNational
        '
        lblFrame3VirEuroEncoursDetailBenefIdentenfiantNational.Location = New System.Drawing.Point(146, 278)
        ' National identifier value, y 278 = item y 246 + 32, just after the spacer that ends at
        ' 246.
        lblFrame3VirEuroEncoursDetailBenefIdentenfiantNational.Name = "lblFrame3VirEuroEncoursDetailBenefIdentenfiantNational"
        lblFrame3VirEuroEncoursDetailBenefIdentenfiantNational.Size = New System.Drawing.Size(341, 20)
        lblFrame3VirEuroEncoursDetailBenefIdentenfiantNational.StyleController = lcFrame3VirEuroEncoursDetailBenef
        lblFrame3VirEuroEncoursDetailBenefIdentenfiantNational.TabIndex = 12
        '
        'lblFrame3VirEuroEncoursDetailBenefTelephone
        '
        lblFrame3VirEuroEncoursDetailBenefTelephone.Location = New System.Drawing.Point(146, 220)
        ' Telephone value, y 220 = item y 188 + 32.
        lblFrame3VirEuroEncoursDetailBenefTelephone.Name = "lblFrame3VirEuroEncoursDetailBenefTelephone"
        lblFrame3VirEuroEncoursDetailBenefTelephone.Size = New System.Drawing.Size(341, 20)
        lblFrame3VirEuroEncoursDetailBenefTelephone.StyleController = lcFrame3VirEuroEncoursDetailBenef
        lblFrame3VirEuroEncoursDetailBenefTelephone.TabIndex = 11
        '
        'lblFrame3VirEuroEncoursDetailBenefAdresseBenef3
        '
        lblFrame3VirEuroEncoursDetailBenefAdresseBenef3.Location = New System.Drawing.Point(146, 196)
        ' Third beneficiary address line, y 196 = item y 164 + 32.
        lblFrame3VirEuroEncoursDetailBenefAdresseBenef3.Name = "lblFrame3VirEuroEncoursDetailBenefAdresseBenef3"
        lblFrame3VirEuroEncoursDetailBenefAdresseBenef3.Size = New System.Drawing.Size(341, 20)
        lblFrame3VirEuroEncoursDetailBenefAdresseBenef3.StyleController = lcFrame3VirEuroEncoursDetailBenef
        lblFrame3VirEuroEncoursDetailBenefAdresseBenef3.TabIndex = 10
        '
        'lblFrame3VirEuroEncoursDetailBenefAdresseBenef2
        '
        lblFrame3VirEuroEncoursDetailBenefAdresseBenef2.Location = New System.Drawing.Point(146, 172)
        ' Second beneficiary address line, y 172 = item y 140 + 32.
        lblFrame3VirEuroEncoursDetailBenefAdresseBenef2.Name = "lblFrame3VirEuroEncoursDetailBenefAdresseBenef2"
        lblFrame3VirEuroEncoursDetailBenefAdresseBenef2.Size = New System.Drawing.Size(341, 20)
        lblFrame3VirEuroEncoursDetailBenefAdresseBenef2.StyleController = lcFrame3VirEuroEncoursDetailBenef
        lblFrame3VirEuroEncoursDetailBenefAdresseBenef2.TabIndex = 9
        '
        'lblFrame3VirEuroEncoursDetailBenefAdresseBenef1
        '
        lblFrame3VirEuroEncoursDetailBenefAdresseBenef1.Location = New System.Drawing.Point(146, 148)
        ' First beneficiary address line, y 148 = item y 116 + 32. It comes after the 10 px spacer
        ' at 106, so it sits 34 px below the IBAN/BBAN value.
        lblFrame3VirEuroEncoursDetailBenefAdresseBenef1.Name = "lblFrame3VirEuroEncoursDetailBenefAdresseBenef1"
        lblFrame3VirEuroEncoursDetailBenefAdresseBenef1.Size = New System.Drawing.Size(341, 20)
        lblFrame3VirEuroEncoursDetailBenefAdresseBenef1.StyleController = lcFrame3VirEuroEncoursDetailBenef
        lblFrame3VirEuroEncoursDetailBenefAdresseBenef1.TabIndex = 8
        '
        'lblFrame3VirEuroEncoursDetailBenefNomBenef
        '
        lblFrame3VirEuroEncoursDetailBenefNomBenef.Location = New System.Drawing.Point(146, 56)
        ' Beneficiary name, y 56 = item y 24 + 32.
        lblFrame3VirEuroEncoursDetailBenefNomBenef.Name = "lblFrame3VirEuroEncoursDetailBenefNomBenef"
        lblFrame3VirEuroEncoursDetailBenefNomBenef.Size = New System.Drawing.Size(341, 20)
        lblFrame3VirEuroEncoursDetailBenefNomBenef.StyleController = lcFrame3VirEuroEncoursDetailBenef
        lblFrame3VirEuroEncoursDetailBenefNomBenef.TabIndex = 5
        '
        'lblFrame3VirEuroEncoursDetailBenefCodeBenef
        '
        lblFrame3VirEuroEncoursDetailBenefCodeBenef.Location = New System.Drawing.Point(146, 32)
        ' Beneficiary code, the top value of the left column, at y 32.
        lblFrame3VirEuroEncoursDetailBenefCodeBenef.Name = "lblFrame3VirEuroEncoursDetailBenefCodeBenef"
        lblFrame3VirEuroEncoursDetailBenefCodeBenef.Size = New System.Drawing.Size(341, 20)
        lblFrame3VirEuroEncoursDetailBenefCodeBenef.StyleController = lcFrame3VirEuroEncoursDetailBenef
        lblFrame3VirEuroEncoursDetailBenefCodeBenef.TabIndex = 4
        '
        'lcgFrame3VirEuroEncoursDetailBenef
        '
        lcgFrame3VirEuroEncoursDetailBenef.CustomizationFormText = "Root"
        ' This root is also an invisible container, with no borders, no caption and zero spacing.
        ' Its five items tile the 1014 x 333 page. The left column runs from x 0 to 501, the
        ' splitter from 501 to 506 and the right column from 506 to 1014.
        lcgFrame3VirEuroEncoursDetailBenef.GroupBordersVisible = False
        ' The left column is the beneficiary group (0 to 328) over a filler (328 to 333). The
        ' right column is the bank group (0 to 181) over a larger filler (181 to 333). The
        ' splitter runs the full height between them.
        lcgFrame3VirEuroEncoursDetailBenef.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiFrame3VirEuroEncoursDetailBenef4, siFrame3VirEuroEncours1, esiFrame3VirEuroEncoursDetailBenef5, lcgFrame3VirEuroEncoursDetailBenefDetailBanque, lcgFrame3VirEuroEncoursDetailBenefDetailBenef})
        lcgFrame3VirEuroEncoursDetailBenef.Location = New System.Drawing.Point(0, 0)
        lcgFrame3VirEuroEncoursDetailBenef.Name = "Root"
        lcgFrame3VirEuroEncoursDetailBenef.Size = New System.Drawing.Size(1014, 333)
        lcgFrame3VirEuroEncoursDetailBenef.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3VirEuroEncoursDetailBenef.Text = "Root"
        lcgFrame3VirEuroEncoursDetailBenef.TextVisible = False
        '
        'esiFrame3VirEuroEncoursDetailBenef4
        '
        esiFrame3VirEuroEncoursDetailBenef4.CustomizationFormText = "EmptySpaceItem2"
        ' Filler under the beneficiary group: 328 + 5 = 333. Its MinSize of 1 x 1 and lack of a
        ' MaxSize let it take any change in page height, since every row above it has a fixed
        ' height.
        esiFrame3VirEuroEncoursDetailBenef4.Location = New System.Drawing.Point(0, 328)
        esiFrame3VirEuroEncoursDetailBenef4.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3VirEuroEncoursDetailBenef4.Name = "esiFrame3VirEuroEncoursDetailBenef4"
        esiFrame3VirEuroEncoursDetailBenef4.Size = New System.Drawing.Size(501, 5)
        esiFrame3VirEuroEncoursDetailBenef4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3VirEuroEncoursDetailBenef4.Text = "esiFrame3VirEuroEncoursDetailBenef4"
        esiFrame3VirEuroEncoursDetailBenef4.TextSize = New System.Drawing.Size(0, 0)
        '
        'siFrame3VirEuroEncours1
        '
        siFrame3VirEuroEncours1.AllowHotTrack = True
        ' The splitter is placed at x 501 with width 5 and spans the full 333 px height. Dragging
        ' it changes how the 1014 px width is shared between the columns. Rows stretch with their
        ' column because their MaxSize widths are 0 (unbounded), but they cannot narrow below
        ' their MinSize widths. AllowHotTrack highlights the splitter when the mouse is over it.
        siFrame3VirEuroEncours1.CustomizationFormText = "SplitterItem1"
        siFrame3VirEuroEncours1.Location = New System.Drawing.Point(501, 0)
        siFrame3VirEuroEncours1.Name = "siFrame3VirEuroEncours1"
        siFrame3VirEuroEncours1.Size = New System.Drawing.Size(5, 333)
        '
        'esiFrame3VirEuroEncoursDetailBenef5
        '
        esiFrame3VirEuroEncoursDetailBenef5.CustomizationFormText = "EmptySpaceItem6"
        ' Filler below the bank group, from y 181 to 333 (181 + 152) and from x 506 to 1014 (506 +
        ' 508). The bank rows have fixed heights, so all the height the bank group does not use
        ' collects here.
        esiFrame3VirEuroEncoursDetailBenef5.Location = New System.Drawing.Point(506, 181)
        esiFrame3VirEuroEncoursDetailBenef5.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3VirEuroEncoursDetailBenef5.Name = "esiFrame3VirEuroEncoursDetailBenef5"
        esiFrame3VirEuroEncoursDetailBenef5.Size = New System.Drawing.Size(508, 152)
        esiFrame3VirEuroEncoursDetailBenef5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3VirEuroEncoursDetailBenef5.Text = "esiFrame3VirEuroEncoursDetailBenef5"
        esiFrame3VirEuroEncoursDetailBenef5.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgFrame3VirEuroEncoursDetailBenefDetailBanque
        '
        lcgFrame3VirEuroEncoursDetailBenefDetailBanque.CustomizationFormText = "Détail de la banque du bénéficiaire"
        lcgFrame3VirEuroEncoursDetailBenefDetailBanque.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3VirEuroEncoursDetailBenefNomBanque, lciFrame3VirEuroEncoursDetailBenefAdresseBanque1, lciFrame3VirEuroEncoursDetailBenefAdresseBanque2, lciFrame3VirEuroEncoursDetailBenefAdresseBanque3, lciFrame3VirEuroEncoursDetailBenefBIC, lciFrame3VirEuroEncoursDetailBenefCodePays})
        lcgFrame3VirEuroEncoursDetailBenefDetailBanque.Location = New System.Drawing.Point(506, 0)
        lcgFrame3VirEuroEncoursDetailBenefDetailBanque.Name = "lcgFrame3VirEuroEncoursDetailBenefDetailBanque"
        ' Padding is 9 px on the sides and 1 px top and bottom, the same as the other detail
        ' groups.
        lcgFrame3VirEuroEncoursDetailBenefDetailBanque.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        ' The group is 508 x 181. Its rows are 484 px wide, 24 px narrower than the group. Its
        ' rows end at 147, so 34 px of the 181 go to the caption and padding.
        lcgFrame3VirEuroEncoursDetailBenefDetailBanque.Size = New System.Drawing.Size(508, 181)
        lcgFrame3VirEuroEncoursDetailBenefDetailBanque.Text = "Détail de la banque du bénéficiaire"
        '
        'lciFrame3VirEuroEncoursDetailBenefNomBanque
        '
        lciFrame3VirEuroEncoursDetailBenefNomBanque.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' Bank-side captions get the same bold Tahoma 8.25 through AppearanceItemCaption with
        ' UseFont.
        lciFrame3VirEuroEncoursDetailBenefNomBanque.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirEuroEncoursDetailBenefNomBanque.Control = lblFrame3VirEuroEncoursDetailBenefNomBanque
        lciFrame3VirEuroEncoursDetailBenefNomBanque.CustomizationFormText = "LayoutControlItem11"
        lciFrame3VirEuroEncoursDetailBenefNomBanque.Location = New System.Drawing.Point(0, 0)
        lciFrame3VirEuroEncoursDetailBenefNomBanque.MaxSize = New System.Drawing.Size(0, 24)
        ' Bank rows are fixed at 24 or 25 px high and can narrow to 330 px. That minimum caps how
        ' far the splitter can squeeze the right column.
        lciFrame3VirEuroEncoursDetailBenefNomBanque.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3VirEuroEncoursDetailBenefNomBanque.Name = "lciFrame3VirEuroEncoursDetailBenefNomBanque"
        lciFrame3VirEuroEncoursDetailBenefNomBanque.Size = New System.Drawing.Size(484, 24)
        lciFrame3VirEuroEncoursDetailBenefNomBanque.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroEncoursDetailBenefNomBanque.Text = "Nom :"
        ' Captions on the beneficiary page reserve 128 px, narrower than the 140 px used on the
        ' transfer page. Values in each column still align with one another.
        lciFrame3VirEuroEncoursDetailBenefNomBanque.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirEuroEncoursDetailBenefAdresseBanque1
        '
        lciFrame3VirEuroEncoursDetailBenefAdresseBanque1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEuroEncoursDetailBenefAdresseBanque1.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirEuroEncoursDetailBenefAdresseBanque1.Control = lblFrame3VirEuroEncoursDetailBenefAdresseBanque1
        lciFrame3VirEuroEncoursDetailBenefAdresseBanque1.CustomizationFormText = "LayoutControlItem12"
        lciFrame3VirEuroEncoursDetailBenefAdresseBanque1.Location = New System.Drawing.Point(0, 24)
        lciFrame3VirEuroEncoursDetailBenefAdresseBanque1.MaxSize = New System.Drawing.Size(0, 25)
        ' Adresse is a 25 px row, fixed by a min and max height of 25. It holds a 21 px label.
        lciFrame3VirEuroEncoursDetailBenefAdresseBanque1.MinSize = New System.Drawing.Size(330, 25)
        lciFrame3VirEuroEncoursDetailBenefAdresseBanque1.Name = "lciFrame3VirEuroEncoursDetailBenefAdresseBanque1"
        lciFrame3VirEuroEncoursDetailBenefAdresseBanque1.Size = New System.Drawing.Size(484, 25)
        lciFrame3VirEuroEncoursDetailBenefAdresseBanque1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroEncoursDetailBenefAdresseBanque1.Text = "Adresse :"
        lciFrame3VirEuroEncoursDetailBenefAdresseBanque1.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirEuroEncoursDetailBenefAdresseBanque2
        '
        lciFrame3VirEuroEncoursDetailBenefAdresseBanque2.Control = lblFrame3VirEuroEncoursDetailBenefAdresseBanque2
        ' Second bank address line. Its single-space caption keeps the 128 px caption column
        ' reserved, so the text lines up under the first line's value.
        lciFrame3VirEuroEncoursDetailBenefAdresseBanque2.CustomizationFormText = "LayoutControlItem13"
        lciFrame3VirEuroEncoursDetailBenefAdresseBanque2.Location = New System.Drawing.Point(0, 49)
        lciFrame3VirEuroEncoursDetailBenefAdresseBanque2.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEuroEncoursDetailBenefAdresseBanque2.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3VirEuroEncoursDetailBenefAdresseBanque2.Name = "lciFrame3VirEuroEncoursDetailBenefAdresseBanque2"
        lciFrame3VirEuroEncoursDetailBenefAdresseBanque2.Size = New System.Drawing.Size(484, 24)
        lciFrame3VirEuroEncoursDetailBenefAdresseBanque2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroEncoursDetailBenefAdresseBanque2.Text = " "
        lciFrame3VirEuroEncoursDetailBenefAdresseBanque2.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirEuroEncoursDetailBenefAdresseBanque3
        '
        lciFrame3VirEuroEncoursDetailBenefAdresseBanque3.Control = lblFrame3VirEuroEncoursDetailBenefAdresseBanque3
        ' Third bank address line, also with a blank caption, in a 25 px row.
        lciFrame3VirEuroEncoursDetailBenefAdresseBanque3.CustomizationFormText = "LayoutControlItem14"
        lciFrame3VirEuroEncoursDetailBenefAdresseBanque3.Location = New System.Drawing.Point(0, 73)
        lciFrame3VirEuroEncoursDetailBenefAdresseBanque3.MaxSize = New System.Drawing.Size(0, 25)
        lciFrame3VirEuroEncoursDetailBenefAdresseBanque3.MinSize = New System.Drawing.Size(330, 25)
        lciFrame3VirEuroEncoursDetailBenefAdresseBanque3.Name = "lciFrame3VirEuroEncoursDetailBenefAdresseBanque3"
        lciFrame3VirEuroEncoursDetailBenefAdresseBanque3.Size = New System.Drawing.Size(484, 25)
        lciFrame3VirEuroEncoursDetailBenefAdresseBanque3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroEncoursDetailBenefAdresseBanque3.Text = " "
        lciFrame3VirEuroEncoursDetailBenefAdresseBanque3.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirEuroEncoursDetailBenefBIC
        '
        lciFrame3VirEuroEncoursDetailBenefBIC.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEuroEncoursDetailBenefBIC.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirEuroEncoursDetailBenefBIC.Control = lblFrame3VirEuroEncoursDetailBenefBIC
        lciFrame3VirEuroEncoursDetailBenefBIC.CustomizationFormText = "LayoutControlItem15"
        ' BIC row at y 98, between the third address line and the country code.
        lciFrame3VirEuroEncoursDetailBenefBIC.Location = New System.Drawing.Point(0, 98)
        lciFrame3VirEuroEncoursDetailBenefBIC.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEuroEncoursDetailBenefBIC.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3VirEuroEncoursDetailBenefBIC.Name = "lciFrame3VirEuroEncoursDetailBenefBIC"
        lciFrame3VirEuroEncoursDetailBenefBIC.Size = New System.Drawing.Size(484, 24)
        lciFrame3VirEuroEncoursDetailBenefBIC.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroEncoursDetailBenefBIC.Text = "BIC :"
        lciFrame3VirEuroEncoursDetailBenefBIC.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirEuroEncoursDetailBenefCodePays
        '
        lciFrame3VirEuroEncoursDetailBenefCodePays.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEuroEncoursDetailBenefCodePays.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirEuroEncoursDetailBenefCodePays.Control = lblFrame3VirEuroEncoursDetailBenefCodePays
        lciFrame3VirEuroEncoursDetailBenefCodePays.CustomizationFormText = "LayoutControlItem16"
        ' Country code is the last bank row: y 122, 25 px high, ending at 147.
        lciFrame3VirEuroEncoursDetailBenefCodePays.Location = New System.Drawing.Point(0, 122)
        lciFrame3VirEuroEncoursDetailBenefCodePays.MaxSize = New System.Drawing.Size(0, 25)
        lciFrame3VirEuroEncoursDetailBenefCodePays.MinSize = New System.Drawing.Size(330, 25)
        lciFrame3VirEuroEncoursDetailBenefCodePays.Name = "lciFrame3VirEuroEncoursDetailBenefCodePays"
        lciFrame3VirEuroEncoursDetailBenefCodePays.Size = New System.Drawing.Size(484, 25)
        lciFrame3VirEuroEncoursDetailBenefCodePays.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroEncoursDetailBenefCodePays.Text = "Code pays :"
        lciFrame3VirEuroEncoursDetailBenefCodePays.TextSize = New System.Drawing.Size(128, 13)
        '
        'lcgFrame3VirEuroEncoursDetailBenefDetailBenef
        '
        lcgFrame3VirEuroEncoursDetailBenefDetailBenef.CustomizationFormText = "Détail du bénéficiaire lié au vir. euro sélectionné"
        ' Beneficiary rows top to bottom: code 0, name 24, spacer 48, bank account 58, IBAN/BBAN
        ' 82, spacer 106, address 116/140/164, telephone 188, e-mail 212, spacer 236, national
        ' identifier 246, country code 270. They end at 294.
        lcgFrame3VirEuroEncoursDetailBenefDetailBenef.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3VirEuroEncoursDetailBenefCodeBenef, lciFrame3VirEuroEncoursDetailBenefNomBenef, esiFrame3VirEuroEncoursDetailBenef1, lciFrame3VirEuroEncoursDetailBenefAdresseBenef1, lciFrame3VirEuroEncoursDetailBenefAdresseBenef2, lciFrame3VirEuroEncoursDetailBenefAdresseBenef3, lciFrame3VirEuroEncoursDetailBenefTelephone, esiFrame3VirEuroEncoursDetailBenef3, lciFrame3VirEuroEncoursDetailBenefIdentifiantNational, lciFrame3VirEuroEncoursDetailBenefCodePaysBDF, lciFrame3VirEuroEncoursDetailBenefEmail, lciFrame3VirEuroEncoursDetailBenefCompteBancaire, lciFrame3VirEuroEncoursDetailBenefIbanBban, esiFrame3VirEuroEncoursDetailBenef6})
        lcgFrame3VirEuroEncoursDetailBenefDetailBenef.Location = New System.Drawing.Point(0, 0)
        lcgFrame3VirEuroEncoursDetailBenefDetailBenef.Name = "lcgFrame3VirEuroEncoursDetailBenefDetailBenef"
        ' Padding is 9 px on the sides and 1 px top and bottom, as in the bank group.
        lcgFrame3VirEuroEncoursDetailBenefDetailBenef.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        ' The group is 501 x 328. Its rows are 477 px wide, 24 px narrower than the group. Its
        ' rows end at 294, leaving 34 px of the 328 for caption and padding, and the filler below
        ' makes up the remaining 5 px to 333.
        lcgFrame3VirEuroEncoursDetailBenefDetailBenef.Size = New System.Drawing.Size(501, 328)
        lcgFrame3VirEuroEncoursDetailBenefDetailBenef.Text = "Détail du bénéficiaire lié au vir. européen sélectionné"
        '
        'lciFrame3VirEuroEncoursDetailBenefCodeBenef
        '
        lciFrame3VirEuroEncoursDetailBenefCodeBenef.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEuroEncoursDetailBenefCodeBenef.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirEuroEncoursDetailBenefCodeBenef.Control = lblFrame3VirEuroEncoursDetailBenefCodeBenef
        lciFrame3VirEuroEncoursDetailBenefCodeBenef.CustomizationFormText = "LayoutControlItem1"
        ' The beneficiary code is the first row of the left column.
        lciFrame3VirEuroEncoursDetailBenefCodeBenef.Location = New System.Drawing.Point(0, 0)
        lciFrame3VirEuroEncoursDetailBenefCodeBenef.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEuroEncoursDetailBenefCodeBenef.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3VirEuroEncoursDetailBenefCodeBenef.Name = "lciFrame3VirEuroEncoursDetailBenefCodeBenef"
        lciFrame3VirEuroEncoursDetailBenefCodeBenef.Size = New System.Drawing.Size(477, 24)
        lciFrame3VirEuroEncoursDetailBenefCodeBenef.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroEncoursDetailBenefCodeBenef.Text = "Code bénéficiaire :"
        lciFrame3VirEuroEncoursDetailBenefCodeBenef.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirEuroEncoursDetailBenefNomBenef
        '
        lciFrame3VirEuroEncoursDetailBenefNomBenef.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEuroEncoursDetailBenefNomBenef.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirEuroEncoursDetailBenefNomBenef.Control = lblFrame3VirEuroEncoursDetailBenefNomBenef
        lciFrame3VirEuroEncoursDetailBenefNomBenef.CustomizationFormText = "LayoutControlItem2"
        ' The name row follows directly at y 24.
        lciFrame3VirEuroEncoursDetailBenefNomBenef.Location = New System.Drawing.Point(0, 24)
        lciFrame3VirEuroEncoursDetailBenefNomBenef.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEuroEncoursDetailBenefNomBenef.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3VirEuroEncoursDetailBenefNomBenef.Name = "lciFrame3VirEuroEncoursDetailBenefNomBenef"
        lciFrame3VirEuroEncoursDetailBenefNomBenef.Size = New System.Drawing.Size(477, 24)
        lciFrame3VirEuroEncoursDetailBenefNomBenef.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroEncoursDetailBenefNomBenef.Text = "Nom ou raison sociale :"
        lciFrame3VirEuroEncoursDetailBenefNomBenef.TextSize = New System.Drawing.Size(128, 13)
        '
        'esiFrame3VirEuroEncoursDetailBenef1
        '
        esiFrame3VirEuroEncoursDetailBenef1.CustomizationFormText = "EmptySpaceItem3"
        ' Gap between the name and the account rows, from 48 to 58. Its min and max height are
        ' both 10; its minimum width is 1 px instead of the 10 px used on the transfer page.
        esiFrame3VirEuroEncoursDetailBenef1.Location = New System.Drawing.Point(0, 48)
        esiFrame3VirEuroEncoursDetailBenef1.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3VirEuroEncoursDetailBenef1.MinSize = New System.Drawing.Size(1, 10)
        esiFrame3VirEuroEncoursDetailBenef1.Name = "esiFrame3VirEuroEncoursDetailBenef1"
        esiFrame3VirEuroEncoursDetailBenef1.Size = New System.Drawing.Size(477, 10)
        esiFrame3VirEuroEncoursDetailBenef1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3VirEuroEncoursDetailBenef1.Text = "esiFrame3VirEuroEncoursDetailBenef1"
        esiFrame3VirEuroEncoursDetailBenef1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame3VirEuroEncoursDetailBenefAdresseBenef1
        '
        lciFrame3VirEuroEncoursDetailBenefAdresseBenef1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEuroEncoursDetailBenefAdresseBenef1.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirEuroEncoursDetailBenefAdresseBenef1.Control = lblFrame3VirEuroEncoursDetailBenefAdresseBenef1
        lciFrame3VirEuroEncoursDetailBenefAdresseBenef1.CustomizationFormText = "LayoutControlItem5"
        ' First address row at y 116, after the spacer that ends at 116. It is the only address
        ' row with a visible, bold caption.
        lciFrame3VirEuroEncoursDetailBenefAdresseBenef1.Location = New System.Drawing.Point(0, 116)
        lciFrame3VirEuroEncoursDetailBenefAdresseBenef1.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEuroEncoursDetailBenefAdresseBenef1.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3VirEuroEncoursDetailBenefAdresseBenef1.Name = "lciFrame3VirEuroEncoursDetailBenefAdresseBenef1"
        lciFrame3VirEuroEncoursDetailBenefAdresseBenef1.Size = New System.Drawing.Size(477, 24)
        lciFrame3VirEuroEncoursDetailBenefAdresseBenef1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroEncoursDetailBenefAdresseBenef1.Text = "Adresse :"
        lciFrame3VirEuroEncoursDetailBenefAdresseBenef1.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirEuroEncoursDetailBenefAdresseBenef2
        '
        lciFrame3VirEuroEncoursDetailBenefAdresseBenef2.Control = lblFrame3VirEuroEncoursDetailBenefAdresseBenef2
        lciFrame3VirEuroEncoursDetailBenefAdresseBenef2.CustomizationFormText = "LayoutControlItem6"
        ' Second address row at y 140. Its blank caption keeps the value aligned under the first
        ' line. Its minimum width is 334, 4 px more than the 330 of most rows on this page.
        lciFrame3VirEuroEncoursDetailBenefAdresseBenef2.Location = New System.Drawing.Point(0, 140)
        lciFrame3VirEuroEncoursDetailBenefAdresseBenef2.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEuroEncoursDetailBenefAdresseBenef2.MinSize = New System.Drawing.Size(334, 24)
        lciFrame3VirEuroEncoursDetailBenefAdresseBenef2.Name = "lciFrame3VirEuroEncoursDetailBenefAdresseBenef2"
        lciFrame3VirEuroEncoursDetailBenefAdresseBenef2.Size = New System.Drawing.Size(477, 24)
        lciFrame3VirEuroEncoursDetailBenefAdresseBenef2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroEncoursDetailBenefAdresseBenef2.Text = " "
        lciFrame3VirEuroEncoursDetailBenefAdresseBenef2.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirEuroEncoursDetailBenefAdresseBenef3
        '
        lciFrame3VirEuroEncoursDetailBenefAdresseBenef3.Control = lblFrame3VirEuroEncoursDetailBenefAdresseBenef3
        lciFrame3VirEuroEncoursDetailBenefAdresseBenef3.CustomizationFormText = "LayoutControlItem7"
        ' Third address row at y 164, set up the same way as the second.
        lciFrame3VirEuroEncoursDetailBenefAdresseBenef3.Location = New System.Drawing.Point(0, 164)
        lciFrame3VirEuroEncoursDetailBenefAdresseBenef3.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEuroEncoursDetailBenefAdresseBenef3.MinSize = New System.Drawing.Size(334, 24)
        lciFrame3VirEuroEncoursDetailBenefAdresseBenef3.Name = "lciFrame3VirEuroEncoursDetailBenefAdresseBenef3"
        lciFrame3VirEuroEncoursDetailBenefAdresseBenef3.Size = New System.Drawing.Size(477, 24)
        lciFrame3VirEuroEncoursDetailBenefAdresseBenef3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroEncoursDetailBenefAdresseBenef3.Text = " "
        lciFrame3VirEuroEncoursDetailBenefAdresseBenef3.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirEuroEncoursDetailBenefTelephone
        '
        lciFrame3VirEuroEncoursDetailBenefTelephone.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEuroEncoursDetailBenefTelephone.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirEuroEncoursDetailBenefTelephone.Control = lblFrame3VirEuroEncoursDetailBenefTelephone
        lciFrame3VirEuroEncoursDetailBenefTelephone.CustomizationFormText = "LayoutControlItem8"
        ' Telephone row at y 188.
        lciFrame3VirEuroEncoursDetailBenefTelephone.Location = New System.Drawing.Point(0, 188)
        lciFrame3VirEuroEncoursDetailBenefTelephone.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEuroEncoursDetailBenefTelephone.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3VirEuroEncoursDetailBenefTelephone.Name = "lciFrame3VirEuroEncoursDetailBenefTelephone"
        lciFrame3VirEuroEncoursDetailBenefTelephone.Size = New System.Drawing.Size(477, 24)
        lciFrame3VirEuroEncoursDetailBenefTelephone.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroEncoursDetailBenefTelephone.Text = "Téléphone :"
        lciFrame3VirEuroEncoursDetailBenefTelephone.TextSize = New System.Drawing.Size(128, 13)
        '
        'esiFrame3VirEuroEncoursDetailBenef3
        '
        esiFrame3VirEuroEncoursDetailBenef3.CustomizationFormText = "EmptySpaceItem5"
        ' Gap between the e-mail and the national identifier rows, from 236 to 246, fixed at 10
        ' px.
        esiFrame3VirEuroEncoursDetailBenef3.Location = New System.Drawing.Point(0, 236)
        esiFrame3VirEuroEncoursDetailBenef3.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3VirEuroEncoursDetailBenef3.MinSize = New System.Drawing.Size(1, 10)
        esiFrame3VirEuroEncoursDetailBenef3.Name = "esiFrame3VirEuroEncoursDetailBenef3"
        esiFrame3VirEuroEncoursDetailBenef3.Size = New System.Drawing.Size(477, 10)
        esiFrame3VirEuroEncoursDetailBenef3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3VirEuroEncoursDetailBenef3.Text = "esiFrame3VirEuroEncoursDetailBenef3"
        esiFrame3VirEuroEncoursDetailBenef3.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame3VirEuroEncoursDetailBenefIdentifiantNational
        '
        lciFrame3VirEuroEncoursDetailBenefIdentifiantNational.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEuroEncoursDetailBenefIdentifiantNational.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirEuroEncoursDetailBenefIdentifiantNational.Control = lblFrame3VirEuroEncoursDetailBenefIdentenfiantNational
        lciFrame3VirEuroEncoursDetailBenefIdentifiantNational.CustomizationFormText = "LayoutControlItem9"
        ' National identifier row at y 246.
        lciFrame3VirEuroEncoursDetailBenefIdentifiantNational.Location = New System.Drawing.Point(0, 246)
        lciFrame3VirEuroEncoursDetailBenefIdentifiantNational.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEuroEncoursDetailBenefIdentifiantNational.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3VirEuroEncoursDetailBenefIdentifiantNational.Name = "lciFrame3VirEuroEncoursDetailBenefIdentifiantNational"
        lciFrame3VirEuroEncoursDetailBenefIdentifiantNational.Size = New System.Drawing.Size(477, 24)
        lciFrame3VirEuroEncoursDetailBenefIdentifiantNational.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroEncoursDetailBenefIdentifiantNational.Text = "Identifiant national :"
        lciFrame3VirEuroEncoursDetailBenefIdentifiantNational.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirEuroEncoursDetailBenefCodePaysBDF
        '
        lciFrame3VirEuroEncoursDetailBenefCodePaysBDF.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEuroEncoursDetailBenefCodePaysBDF.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirEuroEncoursDetailBenefCodePaysBDF.Control = lblFrame3VirEuroEncoursDetailBenefCodePaysBDF
        lciFrame3VirEuroEncoursDetailBenefCodePaysBDF.CustomizationFormText = "LayoutControlItem10"
        ' Country code row at y 270, the last beneficiary row, ending at 294.
        lciFrame3VirEuroEncoursDetailBenefCodePaysBDF.Location = New System.Drawing.Point(0, 270)
        lciFrame3VirEuroEncoursDetailBenefCodePaysBDF.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEuroEncoursDetailBenefCodePaysBDF.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3VirEuroEncoursDetailBenefCodePaysBDF.Name = "lciFrame3VirEuroEncoursDetailBenefCodePaysBDF"
        lciFrame3VirEuroEncoursDetailBenefCodePaysBDF.Size = New System.Drawing.Size(477, 24)
        lciFrame3VirEuroEncoursDetailBenefCodePaysBDF.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroEncoursDetailBenefCodePaysBDF.Text = "Code pays :"
        lciFrame3VirEuroEncoursDetailBenefCodePaysBDF.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirEuroEncoursDetailBenefEmail
        '
        lciFrame3VirEuroEncoursDetailBenefEmail.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEuroEncoursDetailBenefEmail.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirEuroEncoursDetailBenefEmail.Control = lblFrame3VirEuroEncoursDetailBenefEmail
        lciFrame3VirEuroEncoursDetailBenefEmail.CustomizationFormText = "E-mail :"
        ' E-mail row at y 212, between telephone and the spacer. Its minimum width of 77 is far
        ' below the 330 of most rows.
        lciFrame3VirEuroEncoursDetailBenefEmail.Location = New System.Drawing.Point(0, 212)
        lciFrame3VirEuroEncoursDetailBenefEmail.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEuroEncoursDetailBenefEmail.MinSize = New System.Drawing.Size(77, 24)
        lciFrame3VirEuroEncoursDetailBenefEmail.Name = "lciFrame3VirEuroEncoursDetailBenefEmail"
        lciFrame3VirEuroEncoursDetailBenefEmail.Size = New System.Drawing.Size(477, 24)
        lciFrame3VirEuroEncoursDetailBenefEmail.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroEncoursDetailBenefEmail.Text = "E-mail :"
        lciFrame3VirEuroEncoursDetailBenefEmail.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirEuroEncoursDetailBenefCompteBancaire
        '
        lciFrame3VirEuroEncoursDetailBenefCompteBancaire.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEuroEncoursDetailBenefCompteBancaire.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirEuroEncoursDetailBenefCompteBancaire.Control = lblFrame3VirEuroEncoursDetailBenefCompteBancaire
        lciFrame3VirEuroEncoursDetailBenefCompteBancaire.CustomizationFormText = "Compte bancaire :"
        ' Bank account row at y 58, right after the first spacer. It has a minimum width of 210.
        lciFrame3VirEuroEncoursDetailBenefCompteBancaire.Location = New System.Drawing.Point(0, 58)
        lciFrame3VirEuroEncoursDetailBenefCompteBancaire.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEuroEncoursDetailBenefCompteBancaire.MinSize = New System.Drawing.Size(210, 24)
        lciFrame3VirEuroEncoursDetailBenefCompteBancaire.Name = "lciFrame3VirEuroEncoursDetailBenefCompteBancaire"
        lciFrame3VirEuroEncoursDetailBenefCompteBancaire.Size = New System.Drawing.Size(477, 24)
        lciFrame3VirEuroEncoursDetailBenefCompteBancaire.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroEncoursDetailBenefCompteBancaire.Text = "Compte bancaire :"
        lciFrame3VirEuroEncoursDetailBenefCompteBancaire.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirEuroEncoursDetailBenefIbanBban
        '
        lciFrame3VirEuroEncoursDetailBenefIbanBban.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEuroEncoursDetailBenefIbanBban.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirEuroEncoursDetailBenefIbanBban.Control = lblFrame3VirEuroEncoursDetailBenefIbanBban
        lciFrame3VirEuroEncoursDetailBenefIbanBban.CustomizationFormText = "IBAN / BBAN :"
        ' IBAN/BBAN row at y 82, with the same 210 minimum width as the bank account row above it.
        lciFrame3VirEuroEncoursDetailBenefIbanBban.Location = New System.Drawing.Point(0, 82)
        lciFrame3VirEuroEncoursDetailBenefIbanBban.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEuroEncoursDetailBenefIbanBban.MinSize = New System.Drawing.Size(210, 24)
        lciFrame3VirEuroEncoursDetailBenefIbanBban.Name = "lciFrame3VirEuroEncoursDetailBenefIbanBban"
        lciFrame3VirEuroEncoursDetailBenefIbanBban.Size = New System.Drawing.Size(477, 24)
        lciFrame3VirEuroEncoursDetailBenefIbanBban.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroEncoursDetailBenefIbanBban.Text = "IBAN / BBAN :"
        lciFrame3VirEuroEncoursDetailBenefIbanBban.TextSize = New System.Drawing.Size(128, 13)
        '
        'esiFrame3VirEuroEncoursDetailBenef6
        '
        esiFrame3VirEuroEncoursDetailBenef6.CustomizationFormText = "esiFrame3VirEuroEncoursDetailBenef6"
        ' Gap between the IBAN/BBAN row and the first address row, from 106 to 116. It separates
        ' the account block from the address block.
        esiFrame3VirEuroEncoursDetailBenef6.Location = New System.Drawing.Point(0, 106)
        esiFrame3VirEuroEncoursDetailBenef6.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3VirEuroEncoursDetailBenef6.MinSize = New System.Drawing.Size(1, 10)
        esiFrame3VirEuroEncoursDetailBenef6.Name = "esiFrame3VirEuroEncoursDetailBenef6"
        esiFrame3VirEuroEncoursDetailBenef6.Size = New System.Drawing.Size(477, 10)
        esiFrame3VirEuroEncoursDetailBenef6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3VirEuroEncoursDetailBenef6.Text = "esiFrame3VirEuroEncoursDetailBenef6"
        esiFrame3VirEuroEncoursDetailBenef6.TextSize = New System.Drawing.Size(0, 0)
        '
        'kpFrame3_36
        '
        gfrmMainForm.kpFrame3_36.Controls.Add(xtcFrame3VirEuroEncours)
        ' Initialization ends only after every property is set and the tab control has been added
        ' to kpFrame3_36. The EndInit calls follow the same order as the BeginInit calls above,
        ' starting with the tab control.
        CType(xtcFrame3VirEuroEncours, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(False) lifts the suspension without forcing an immediate layout pass. The
        ' single pass is left to the host's ResumeLayout(True) at the end, so the nested controls
        ' are not laid out several times.
        xtcFrame3VirEuroEncours.ResumeLayout(False)
        xtpFrame3VirEuroEncoursDetailVirement.ResumeLayout(False)
        CType(lcFrame3VirEuroEncoursDetailVirement, System.ComponentModel.ISupportInitialize).EndInit()
        lcFrame3VirEuroEncoursDetailVirement.ResumeLayout(False)
        ' The memo's Properties object leaves initialization here. Its appearance, border,
        ' read-only and scroll-bar settings then take effect together.
        CType(meFrame3VirEuroEncoursDetailVirementMotif.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3VirEuroEncoursDetailVirement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3VirEuroEncoursDetailVirement4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3VirEuroEncoursDetailVirementDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3VirEuroEncoursDetailVirement3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroEncoursDetailVirementCodePays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3VirEuroEncoursDetailVirement2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroEncoursDetailVirementEquivalent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroEncoursDetailVirementMontant, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroEncoursDetailVirementMotif, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroEncoursDetailVirementExecutionPrev, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroEncoursDetailVirementGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroEncoursDetailVirementReference, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3VirEuroEncoursDetailVirement5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroEncoursDetailVirementCodeEco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroEncoursDetailVirementFrais, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroEncoursDetailVirementModeReglement, System.ComponentModel.ISupportInitialize).EndInit()
        ' The beneficiary page and its layout control are resumed the same way, again without an
        ' immediate layout pass.
        xtpFrame3VirEuroEncoursDetailBenef.ResumeLayout(False)
        CType(lcFrame3VirEuroEncoursDetailBenef, System.ComponentModel.ISupportInitialize).EndInit()
        lcFrame3VirEuroEncoursDetailBenef.ResumeLayout(False)
        ' Every beneficiary-page layout item leaves initialization in the same order it entered,
        ' from the root group down to the last spacer.
        CType(lcgFrame3VirEuroEncoursDetailBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3VirEuroEncoursDetailBenef4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(siFrame3VirEuroEncours1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3VirEuroEncoursDetailBenef5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3VirEuroEncoursDetailBenefDetailBanque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroEncoursDetailBenefNomBanque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroEncoursDetailBenefAdresseBanque1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroEncoursDetailBenefAdresseBanque2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroEncoursDetailBenefAdresseBanque3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroEncoursDetailBenefBIC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroEncoursDetailBenefCodePays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3VirEuroEncoursDetailBenefDetailBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroEncoursDetailBenefCodeBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroEncoursDetailBenefNomBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3VirEuroEncoursDetailBenef1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroEncoursDetailBenefAdresseBenef1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroEncoursDetailBenefAdresseBenef2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroEncoursDetailBenefAdresseBenef3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroEncoursDetailBenefTelephone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3VirEuroEncoursDetailBenef3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroEncoursDetailBenefIdentifiantNational, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroEncoursDetailBenefCodePaysBDF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroEncoursDetailBenefEmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroEncoursDetailBenefCompteBancaire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroEncoursDetailBenefIbanBban, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3VirEuroEncoursDetailBenef6, System.ComponentModel.ISupportInitialize).EndInit()
        ' Resuming the host with True runs one layout pass over the whole new panel. The tab
        ' control's Fill docking applies here, and both layout controls arrange their items to the
        ' real size.
        gfrmMainForm.kpFrame3_36.ResumeLayout(True)
    End Sub

#End Region

#End Region

End Module
