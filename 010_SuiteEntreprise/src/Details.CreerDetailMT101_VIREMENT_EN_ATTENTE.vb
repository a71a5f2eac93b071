' Builds the read-only detail panel for a pending MT101 order entirely in code and docks it into
' the main form's kpFrame3_RFT1 container. One procedure does all the work in three phases. It
' first creates every DevExpress control, then sets each control's properties between matching
' BeginInit/SuspendLayout and EndInit/ResumeLayout calls, and finally hands the finished panel to
' the host. The panel holds a tab control with its headers at the bottom and two pages: the order
' itself (amount, execution date, reference, codes, charges, settlement mode, reason, options and
' intermediary bank) and the beneficiary with the beneficiary's bank. Each page is a LayoutControl
' whose root group places a left column and a right column on either side of a draggable splitter.
' Every value is shown in an empty label or a read-only memo, and all of them are stored in
' variables the procedure assigns but does not declare, so they outlive the call.
Imports TurboDLL.Charte.ImportFichierErreur
Imports TurboDLL.General
Imports TurboDLL.Outils
Imports TurboDLL.Pass
Imports TurboDLL.DossierRem
Imports System.Data.SqlClient
Imports TurboDLL.Import
Imports TurboDLL.Banque
Imports ControlUtil

Partial Module Details
    ''' <summary>
    ''' Takes no arguments and returns nothing; its only effect is on the variables it assigns and
    ''' on gfrmMainForm.kpFrame3_RFT1. That form and that container must already exist, because the
    ''' procedure dereferences them during suspension and again when it adds the panel, and a null
    ''' reference there throws. Each call creates a complete new set of controls and adds one more
    ''' panel to the host. Nothing in this procedure removes a panel added by an earlier call, so
    ''' calling it a second time leaves both panels in kpFrame3_RFT1.Controls.
    ''' </summary>
    Public Sub CreerDetailMT101_VIREMENT_EN_ATTENTE()
        'Creation du controle des details
        xtcFrame3MT101EnAttente = New DevExpress.XtraTab.XtraTabControl
        ' This first phase only calls New; nothing is parented or sized yet. The parent/child tree
        ' is wired later through Controls.Add, Root, Items.AddRange and each item's Control
        ' property. The order of these New statements therefore has no effect on the final layout.
        ' What matters is that every object exists before the first property block below refers to
        ' it, because any variable still Nothing would throw there.
        xtpFrame3MT101EnAttenteDetailVirement = New DevExpress.XtraTab.XtraTabPage
        ' The virement page's LayoutControl owns both the label controls, as WinForms children,
        ' and the layout items that position them. The items decide where each label goes, so the
        ' Location and Size values given to the labels further down are starting values that the
        ' layout engine recomputes.
        lcFrame3MT101EnAttenteDetailVirement = New DevExpress.XtraLayout.LayoutControl
        lblFrame3MT101EnAttenteDetailVirementBICBqeInter = New DevExpress.XtraEditors.LabelControl
        lblFrame3MT101EnAttenteDetailVirementCodePaysBqeInter = New DevExpress.XtraEditors.LabelControl
        lblFrame3MT101EnAttenteDetailVirementAD3BqeInter = New DevExpress.XtraEditors.LabelControl
        lblFrame3MT101EnAttenteDetailVirementAD2BqeInter = New DevExpress.XtraEditors.LabelControl
        lblFrame3MT101EnAttenteDetailVirementAD1BqeInter = New DevExpress.XtraEditors.LabelControl
        lblFrame3MT101EnAttenteDetailVirementNomBqeInter = New DevExpress.XtraEditors.LabelControl
        lblFrame3MT101EnAttenteDetailVirementReseignementsCompl = New DevExpress.XtraEditors.LabelControl
        lblFrame3MT101EnAttenteDetailVirementAchatDevise = New DevExpress.XtraEditors.LabelControl
        ' The reason field is the only editor on either page; every other value is a LabelControl.
        ' A MemoEdit can show text on more than one line, which is why this one row is taller than
        ' the others, and it is made read-only further down.
        meFrame3MT101EnAttenteDetailVirementMotif = New DevExpress.XtraEditors.MemoEdit
        lblFrame3MT101EnAttenteDetailVirementModeReglement = New DevExpress.XtraEditors.LabelControl
        lblFrame3MT101EnAttenteDetailVirementFrais = New DevExpress.XtraEditors.LabelControl
        lblFrame3MT101EnAttenteDetailVirementCodeEco = New DevExpress.XtraEditors.LabelControl
        lblFrame3MT101EnAttenteDetailVirementCodePays = New DevExpress.XtraEditors.LabelControl
        lblFrame3MT101EnAttenteDetailVirementReference = New DevExpress.XtraEditors.LabelControl
        lblFrame3MT101EnAttenteDetailVirementExecutionPrev = New DevExpress.XtraEditors.LabelControl
        lblFrame3MT101EnAttenteDetailVirementEquivalent = New DevExpress.XtraEditors.LabelControl
        lblFrame3MT101EnAttenteDetailVirementMontant = New DevExpress.XtraEditors.LabelControl
        ' These three groups form the virement page's tree. The root group created here holds the
        ' Detail column on the left and the Option and BanqueIntermediaire groups on the right,
        ' and each of those groups holds the captioned items declared around it.
        lcgFrame3MT101EnAttenteDetailVirement = New DevExpress.XtraLayout.LayoutControlGroup
        esiFrame3MT101EnAttenteDetailVirement4 = New DevExpress.XtraLayout.EmptySpaceItem
        lcgFrame3MT101EnAttenteDetailVirementDetail = New DevExpress.XtraLayout.LayoutControlGroup
        esiFrame3MT101EnAttenteDetailVirement3 = New DevExpress.XtraLayout.EmptySpaceItem
        lciFrame3MT101EnAttenteDetailVirementModeReglement = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3MT101EnAttenteDetailVirementFrais = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3MT101EnAttenteDetailVirementCodeEco = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3MT101EnAttenteDetailVirementCodePays = New DevExpress.XtraLayout.LayoutControlItem
        esiFrame3MT101EnAttenteDetailVirement2 = New DevExpress.XtraLayout.EmptySpaceItem
        lciFrame3MT101EnAttenteDetailVirementReference = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3MT101EnAttenteDetailVirementExecutionPrev = New DevExpress.XtraLayout.LayoutControlItem
        esiFrame3MT101EnAttenteDetailVirement1 = New DevExpress.XtraLayout.EmptySpaceItem
        lciFrame3MT101EnAttenteDetailVirementEquivalent = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3MT101EnAttenteDetailVirementMontant = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3MT101EnAttenteDetailVirementMotif = New DevExpress.XtraLayout.LayoutControlItem
        ' siFrame3MT101EnAttente2 belongs to the virement page and siFrame3MT101EnAttente1 to the
        ' beneficiary page, even though the virement page is the first tab. The numeral in a
        ' splitter's name does not match the tab order.
        siFrame3MT101EnAttente2 = New DevExpress.XtraLayout.SplitterItem
        esiFrame3MT101EnAttenteDetailVirement5 = New DevExpress.XtraLayout.EmptySpaceItem
        lcgFrame3MT101EnAttenteDetailVirementOption = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3MT101EnAttenteDetailVirementReseignementsCompl = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3MT101EnAttenteDetailVirementAchatDevise = New DevExpress.XtraLayout.LayoutControlItem
        lcgFrame3MT101EnAttenteDetailVirementBanqueIntermediaire = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3MT101EnAttenteDetailVirementNomBqeInter = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3MT101EnAttenteDetailVirementAD1BqeInter = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3MT101EnAttenteDetailVirementAD2BqeInter = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3MT101EnAttenteDetailVirementAD3BqeInter = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3MT101EnAttenteDetailVirementCodePaysBqeInter = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3MT101EnAttenteDetailVirementBICBqeInter = New DevExpress.XtraLayout.LayoutControlItem
        ' From this point the objects belong to the second tab page. It has the same structure as
        ' the first, with a LayoutControl, a root group, two content groups, spacers and a
        ' splitter, but it uses its own caption width and its own column widths.
        xtpFrame3MT101EnAttenteDetailBenef = New DevExpress.XtraTab.XtraTabPage
        lcFrame3MT101EnAttenteDetailBenef = New DevExpress.XtraLayout.LayoutControl
        lblFrame3MT101EnAttenteDetailBenefCodePays = New DevExpress.XtraEditors.LabelControl
        lblFrame3MT101EnAttenteDetailBenefBIC = New DevExpress.XtraEditors.LabelControl
        lblFrame3MT101EnAttenteDetailBenefAdresseBanque3 = New DevExpress.XtraEditors.LabelControl
        lblFrame3MT101EnAttenteDetailBenefAdresseBanque2 = New DevExpress.XtraEditors.LabelControl
        lblFrame3MT101EnAttenteDetailBenefAdresseBanque1 = New DevExpress.XtraEditors.LabelControl
        lblFrame3MT101EnAttenteDetailBenefNomBanque = New DevExpress.XtraEditors.LabelControl
        lblFrame3MT101EnAttenteDetailBenefCodePaysBDF = New DevExpress.XtraEditors.LabelControl
        lblFrame3MT101EnAttenteDetailBenefIdentenfiantNational = New DevExpress.XtraEditors.LabelControl
        lblFrame3MT101EnAttenteDetailBenefTelephone = New DevExpress.XtraEditors.LabelControl
        lblFrame3MT101EnAttenteDetailBenefAdresseBenef3 = New DevExpress.XtraEditors.LabelControl
        lblFrame3MT101EnAttenteDetailBenefAdresseBenef2 = New DevExpress.XtraEditors.LabelControl
        lblFrame3MT101EnAttenteDetailBenefAdresseBenef1 = New DevExpress.XtraEditors.LabelControl
        lblFrame3MT101EnAttenteDetailBenefIBAN = New DevExpress.XtraEditors.LabelControl
        lblFrame3MT101EnAttenteDetailBenefCompteBancaire = New DevExpress.XtraEditors.LabelControl
        lblFrame3MT101EnAttenteDetailBenefNomBenef = New DevExpress.XtraEditors.LabelControl
        lblFrame3MT101EnAttenteDetailBenefCodeBenef = New DevExpress.XtraEditors.LabelControl
        lcgFrame3MT101EnAttenteDetailBenef = New DevExpress.XtraLayout.LayoutControlGroup
        esiFrame3MT101EnAttenteDetailBenef4 = New DevExpress.XtraLayout.EmptySpaceItem
        siFrame3MT101EnAttente1 = New DevExpress.XtraLayout.SplitterItem
        esiFrame3MT101EnAttenteDetailBenef5 = New DevExpress.XtraLayout.EmptySpaceItem
        lcgFrame3MT101EnAttenteDetailBenefDetailBanque = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3MT101EnAttenteDetailBenefNomBanque = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3MT101EnAttenteDetailBenefAdresseBanque1 = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3MT101EnAttenteDetailBenefAdresseBanque2 = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3MT101EnAttenteDetailBenefAdresseBanque3 = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3MT101EnAttenteDetailBenefBIC = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3MT101EnAttenteDetailBenefCodePays = New DevExpress.XtraLayout.LayoutControlItem
        lcgFrame3MT101EnAttenteDetailBenefDetailBenef = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3MT101EnAttenteDetailBenefCodeBenef = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3MT101EnAttenteDetailBenefNomBenef = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3MT101EnAttenteDetailBenefCompteBancaire = New DevExpress.XtraLayout.LayoutControlItem
        esiFrame3MT101EnAttenteDetailBenef1 = New DevExpress.XtraLayout.EmptySpaceItem
        lciFrame3MT101EnAttenteDetailBenefIBAN = New DevExpress.XtraLayout.LayoutControlItem
        esiFrame3MT101EnAttenteDetailBenef2 = New DevExpress.XtraLayout.EmptySpaceItem
        lciFrame3MT101EnAttenteDetailBenefAdresseBenef1 = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3MT101EnAttenteDetailBenefAdresseBenef2 = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3MT101EnAttenteDetailBenefAdresseBenef3 = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3MT101EnAttenteDetailBenefTelephone = New DevExpress.XtraLayout.LayoutControlItem
        esiFrame3MT101EnAttenteDetailBenef3 = New DevExpress.XtraLayout.EmptySpaceItem
        lciFrame3MT101EnAttenteDetailBenefIdentifiantNational = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3MT101EnAttenteDetailBenefCodePaysBDF = New DevExpress.XtraLayout.LayoutControlItem
        ' The PanelControl is the outermost object. It is the only control this procedure adds to
        ' the host container, and the tab control and everything inside it hang beneath it.
        pcFrame3MT101EnAttente = New DevExpress.XtraEditors.PanelControl
        ' ISupportInitialize.BeginInit tells each component that a batch of property assignments
        ' is starting, so it can defer validation and internal recalculation until the matching
        ' EndInit. Every object that receives BeginInit here receives EndInit in the closing
        ' block. Adding a new layout item means adding both calls; an unmatched BeginInit leaves
        ' that component in its initializing state.
        CType(xtcFrame3MT101EnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        ' SuspendLayout stops WinForms from running a layout pass every time a child is added or
        ' resized. Combined with BeginInit, this means the large number of property assignments
        ' below trigger no layout passes until the closing ResumeLayout calls.
        xtcFrame3MT101EnAttente.SuspendLayout()
        xtpFrame3MT101EnAttenteDetailVirement.SuspendLayout()
        CType(lcFrame3MT101EnAttenteDetailVirement, System.ComponentModel.ISupportInitialize).BeginInit()
        lcFrame3MT101EnAttenteDetailVirement.SuspendLayout()
        ' For a DevExpress editor the settings live in its Properties object, and that object has
        ' its own initialization bracket separate from the editor itself. This is why the memo's
        ' Properties is cast and initialized, and closed again with EndInit in the closing block.
        CType(meFrame3MT101EnAttenteDetailVirementMotif.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3MT101EnAttenteDetailVirement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3MT101EnAttenteDetailVirement4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3MT101EnAttenteDetailVirementDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3MT101EnAttenteDetailVirement3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101EnAttenteDetailVirementModeReglement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101EnAttenteDetailVirementFrais, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101EnAttenteDetailVirementCodeEco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101EnAttenteDetailVirementCodePays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3MT101EnAttenteDetailVirement2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101EnAttenteDetailVirementReference, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101EnAttenteDetailVirementExecutionPrev, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3MT101EnAttenteDetailVirement1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101EnAttenteDetailVirementEquivalent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101EnAttenteDetailVirementMontant, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101EnAttenteDetailVirementMotif, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(siFrame3MT101EnAttente2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3MT101EnAttenteDetailVirement5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3MT101EnAttenteDetailVirementOption, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101EnAttenteDetailVirementReseignementsCompl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101EnAttenteDetailVirementAchatDevise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3MT101EnAttenteDetailVirementBanqueIntermediaire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101EnAttenteDetailVirementNomBqeInter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101EnAttenteDetailVirementAD1BqeInter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101EnAttenteDetailVirementAD2BqeInter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101EnAttenteDetailVirementAD3BqeInter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101EnAttenteDetailVirementCodePaysBqeInter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101EnAttenteDetailVirementBICBqeInter, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The beneficiary page and its LayoutControl are suspended in the same way as the virement
        ' page. The pages are independent, but both sit under the tab control, so they are all
        ' resumed together at the end.
        xtpFrame3MT101EnAttenteDetailBenef.SuspendLayout()
        CType(lcFrame3MT101EnAttenteDetailBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        lcFrame3MT101EnAttenteDetailBenef.SuspendLayout()
        CType(lcgFrame3MT101EnAttenteDetailBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3MT101EnAttenteDetailBenef4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(siFrame3MT101EnAttente1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3MT101EnAttenteDetailBenef5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3MT101EnAttenteDetailBenefDetailBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101EnAttenteDetailBenefNomBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101EnAttenteDetailBenefAdresseBanque1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101EnAttenteDetailBenefAdresseBanque2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101EnAttenteDetailBenefAdresseBanque3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101EnAttenteDetailBenefBIC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101EnAttenteDetailBenefCodePays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3MT101EnAttenteDetailBenefDetailBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101EnAttenteDetailBenefCodeBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101EnAttenteDetailBenefNomBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101EnAttenteDetailBenefCompteBancaire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3MT101EnAttenteDetailBenef1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101EnAttenteDetailBenefIBAN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3MT101EnAttenteDetailBenef2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101EnAttenteDetailBenefAdresseBenef1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101EnAttenteDetailBenefAdresseBenef2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101EnAttenteDetailBenefAdresseBenef3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101EnAttenteDetailBenefTelephone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3MT101EnAttenteDetailBenef3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101EnAttenteDetailBenefIdentifiantNational, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101EnAttenteDetailBenefCodePaysBDF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcFrame3MT101EnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The panel is suspended after all of its descendants. The closing block reverses this by
        ' resuming the inner controls with ResumeLayout(False) and only the panel and the host
        ' with ResumeLayout(True).
        pcFrame3MT101EnAttente.SuspendLayout()
        ' The host container on the main form is suspended as well, because adding the panel to it
        ' would otherwise lay it out immediately. This is also the first place where gfrmMainForm
        ' is dereferenced, so a missing form fails here, before any control has been attached.
        gfrmMainForm.kpFrame3_RFT1.SuspendLayout()
        '
        'xtcFrame3MT101EnAttente
        '
        xtcFrame3MT101EnAttente.Dock = System.Windows.Forms.DockStyle.Fill
        ' With the headers at the bottom, the header strip takes part of the control's height. The
        ' tab control is 1009 by 350 and each page is 1001 by 321, leaving 29 px in height and 8
        ' px in width for the headers and the borders.
        xtcFrame3MT101EnAttente.HeaderLocation = DevExpress.XtraTab.TabHeaderLocation.Bottom
        xtcFrame3MT101EnAttente.Location = New System.Drawing.Point(0, 0)
        xtcFrame3MT101EnAttente.Name = "xtcFrame3MT101EnAttente"
        ' Makes the order-detail page the one shown when the panel first appears. The beneficiary
        ' page is only seen after the user clicks its header.
        xtcFrame3MT101EnAttente.SelectedTabPage = xtpFrame3MT101EnAttenteDetailVirement
        ' This size matches the panel's 1009 by 350. Because the control is docked Fill inside the
        ' panel, the panel's real size overrides this value once layout runs.
        xtcFrame3MT101EnAttente.Size = New System.Drawing.Size(1009, 350)
        xtcFrame3MT101EnAttente.TabIndex = 4
        ' The order of this array sets the order of the tab headers, with the order detail first
        ' and the beneficiary second. It is also the order of the TabPages collection, in case any
        ' code selects a page by index.
        xtcFrame3MT101EnAttente.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {xtpFrame3MT101EnAttenteDetailVirement, xtpFrame3MT101EnAttenteDetailBenef})
        '
        'xtpFrame3MT101EnAttenteDetailVirement
        '
        xtpFrame3MT101EnAttenteDetailVirement.Controls.Add(lcFrame3MT101EnAttenteDetailVirement)
        ' Setting Name makes the page findable by key, for example through Controls.Find, and this
        ' holds for every Name assignment in the procedure.
        xtpFrame3MT101EnAttenteDetailVirement.Name = "xtpFrame3MT101EnAttenteDetailVirement"
        xtpFrame3MT101EnAttenteDetailVirement.Size = New System.Drawing.Size(1001, 321)
        xtpFrame3MT101EnAttenteDetailVirement.Text = "Détail du MT101"
        '
        'lcFrame3MT101EnAttenteDetailVirement
        '
        lcFrame3MT101EnAttenteDetailVirement.AllowCustomizationMenu = False
        ' Each label has to be a child control of the LayoutControl before an item's Control
        ' property points at it. This list contains the 16 labels and the one memo of the virement
        ' page, and it matches the 17 captioned items defined below.
        lcFrame3MT101EnAttenteDetailVirement.Controls.Add(lblFrame3MT101EnAttenteDetailVirementBICBqeInter)
        lcFrame3MT101EnAttenteDetailVirement.Controls.Add(lblFrame3MT101EnAttenteDetailVirementCodePaysBqeInter)
        lcFrame3MT101EnAttenteDetailVirement.Controls.Add(lblFrame3MT101EnAttenteDetailVirementAD3BqeInter)
        lcFrame3MT101EnAttenteDetailVirement.Controls.Add(lblFrame3MT101EnAttenteDetailVirementAD2BqeInter)
        lcFrame3MT101EnAttenteDetailVirement.Controls.Add(lblFrame3MT101EnAttenteDetailVirementAD1BqeInter)
        lcFrame3MT101EnAttenteDetailVirement.Controls.Add(lblFrame3MT101EnAttenteDetailVirementNomBqeInter)
        lcFrame3MT101EnAttenteDetailVirement.Controls.Add(lblFrame3MT101EnAttenteDetailVirementReseignementsCompl)
        lcFrame3MT101EnAttenteDetailVirement.Controls.Add(lblFrame3MT101EnAttenteDetailVirementAchatDevise)
        lcFrame3MT101EnAttenteDetailVirement.Controls.Add(meFrame3MT101EnAttenteDetailVirementMotif)
        lcFrame3MT101EnAttenteDetailVirement.Controls.Add(lblFrame3MT101EnAttenteDetailVirementModeReglement)
        lcFrame3MT101EnAttenteDetailVirement.Controls.Add(lblFrame3MT101EnAttenteDetailVirementFrais)
        lcFrame3MT101EnAttenteDetailVirement.Controls.Add(lblFrame3MT101EnAttenteDetailVirementCodeEco)
        lcFrame3MT101EnAttenteDetailVirement.Controls.Add(lblFrame3MT101EnAttenteDetailVirementCodePays)
        lcFrame3MT101EnAttenteDetailVirement.Controls.Add(lblFrame3MT101EnAttenteDetailVirementReference)
        lcFrame3MT101EnAttenteDetailVirement.Controls.Add(lblFrame3MT101EnAttenteDetailVirementExecutionPrev)
        lcFrame3MT101EnAttenteDetailVirement.Controls.Add(lblFrame3MT101EnAttenteDetailVirementEquivalent)
        lcFrame3MT101EnAttenteDetailVirement.Controls.Add(lblFrame3MT101EnAttenteDetailVirementMontant)
        ' The LayoutControl fills its tab page. With the root group set next, its 1001 by 321 size
        ' equals the sum of the column widths and row heights the groups declare.
        lcFrame3MT101EnAttenteDetailVirement.Dock = System.Windows.Forms.DockStyle.Fill
        lcFrame3MT101EnAttenteDetailVirement.Location = New System.Drawing.Point(0, 0)
        lcFrame3MT101EnAttenteDetailVirement.Name = "lcFrame3MT101EnAttenteDetailVirement"
        ' The root group is the top of the item tree. Items only appear on screen once they have
        ' been added, directly or through nested groups, to this Root.
        lcFrame3MT101EnAttenteDetailVirement.Root = lcgFrame3MT101EnAttenteDetailVirement
        lcFrame3MT101EnAttenteDetailVirement.Size = New System.Drawing.Size(1001, 321)
        lcFrame3MT101EnAttenteDetailVirement.TabIndex = 0
        lcFrame3MT101EnAttenteDetailVirement.Text = "LayoutControl2"
        '
        'lblFrame3MT101EnAttenteDetailVirementBICBqeInter
        '
        lblFrame3MT101EnAttenteDetailVirementBICBqeInter.Location = New System.Drawing.Point(685, 234)
        lblFrame3MT101EnAttenteDetailVirementBICBqeInter.Name = "lblFrame3MT101EnAttenteDetailVirementBICBqeInter"
        ' The label width equals the item width minus the caption width minus 8, so 453 − 143 − 8
        ' = 302. The height is the 24 px row minus 4, giving 20. All the other labels follow the
        ' same rule, which is how their sizes below can be checked.
        lblFrame3MT101EnAttenteDetailVirementBICBqeInter.Size = New System.Drawing.Size(302, 20)
        ' Pointing StyleController at the LayoutControl lets the label take its look and feel from
        ' the layout control instead of carrying its own. Every label and the memo on this page
        ' use the same controller.
        lblFrame3MT101EnAttenteDetailVirementBICBqeInter.StyleController = lcFrame3MT101EnAttenteDetailVirement
        ' The TabIndex values of the virement labels run from 4 to 20. Labels are not normally
        ' focusable, so this numbering mainly keeps their sequence in the Controls collection
        ' predictable.
        lblFrame3MT101EnAttenteDetailVirementBICBqeInter.TabIndex = 20
        '
        'lblFrame3MT101EnAttenteDetailVirementCodePaysBqeInter
        '
        lblFrame3MT101EnAttenteDetailVirementCodePaysBqeInter.Location = New System.Drawing.Point(685, 210)
        lblFrame3MT101EnAttenteDetailVirementCodePaysBqeInter.Name = "lblFrame3MT101EnAttenteDetailVirementCodePaysBqeInter"
        lblFrame3MT101EnAttenteDetailVirementCodePaysBqeInter.Size = New System.Drawing.Size(302, 20)
        lblFrame3MT101EnAttenteDetailVirementCodePaysBqeInter.StyleController = lcFrame3MT101EnAttenteDetailVirement
        lblFrame3MT101EnAttenteDetailVirementCodePaysBqeInter.TabIndex = 19
        '
        'lblFrame3MT101EnAttenteDetailVirementAD3BqeInter
        '
        lblFrame3MT101EnAttenteDetailVirementAD3BqeInter.Location = New System.Drawing.Point(685, 186)
        lblFrame3MT101EnAttenteDetailVirementAD3BqeInter.Name = "lblFrame3MT101EnAttenteDetailVirementAD3BqeInter"
        lblFrame3MT101EnAttenteDetailVirementAD3BqeInter.Size = New System.Drawing.Size(302, 20)
        lblFrame3MT101EnAttenteDetailVirementAD3BqeInter.StyleController = lcFrame3MT101EnAttenteDetailVirement
        lblFrame3MT101EnAttenteDetailVirementAD3BqeInter.TabIndex = 18
        '
        'lblFrame3MT101EnAttenteDetailVirementAD2BqeInter
        '
        lblFrame3MT101EnAttenteDetailVirementAD2BqeInter.Location = New System.Drawing.Point(685, 162)
        lblFrame3MT101EnAttenteDetailVirementAD2BqeInter.Name = "lblFrame3MT101EnAttenteDetailVirementAD2BqeInter"
        lblFrame3MT101EnAttenteDetailVirementAD2BqeInter.Size = New System.Drawing.Size(302, 20)
        lblFrame3MT101EnAttenteDetailVirementAD2BqeInter.StyleController = lcFrame3MT101EnAttenteDetailVirement
        lblFrame3MT101EnAttenteDetailVirementAD2BqeInter.TabIndex = 17
        '
        'lblFrame3MT101EnAttenteDetailVirementAD1BqeInter
        '
        lblFrame3MT101EnAttenteDetailVirementAD1BqeInter.Location = New System.Drawing.Point(685, 138)
        lblFrame3MT101EnAttenteDetailVirementAD1BqeInter.Name = "lblFrame3MT101EnAttenteDetailVirementAD1BqeInter"
        lblFrame3MT101EnAttenteDetailVirementAD1BqeInter.Size = New System.Drawing.Size(302, 20)
        lblFrame3MT101EnAttenteDetailVirementAD1BqeInter.StyleController = lcFrame3MT101EnAttenteDetailVirement
        lblFrame3MT101EnAttenteDetailVirementAD1BqeInter.TabIndex = 16
        '
        'lblFrame3MT101EnAttenteDetailVirementNomBqeInter
        '
        lblFrame3MT101EnAttenteDetailVirementNomBqeInter.Location = New System.Drawing.Point(685, 114)
        lblFrame3MT101EnAttenteDetailVirementNomBqeInter.Name = "lblFrame3MT101EnAttenteDetailVirementNomBqeInter"
        lblFrame3MT101EnAttenteDetailVirementNomBqeInter.Size = New System.Drawing.Size(302, 20)
        lblFrame3MT101EnAttenteDetailVirementNomBqeInter.StyleController = lcFrame3MT101EnAttenteDetailVirement
        lblFrame3MT101EnAttenteDetailVirementNomBqeInter.TabIndex = 15
        '
        'lblFrame3MT101EnAttenteDetailVirementReseignementsCompl
        '
        lblFrame3MT101EnAttenteDetailVirementReseignementsCompl.Location = New System.Drawing.Point(685, 56)
        lblFrame3MT101EnAttenteDetailVirementReseignementsCompl.Name = "lblFrame3MT101EnAttenteDetailVirementReseignementsCompl"
        lblFrame3MT101EnAttenteDetailVirementReseignementsCompl.Size = New System.Drawing.Size(302, 20)
        lblFrame3MT101EnAttenteDetailVirementReseignementsCompl.StyleController = lcFrame3MT101EnAttenteDetailVirement
        lblFrame3MT101EnAttenteDetailVirementReseignementsCompl.TabIndex = 14
        '
        'lblFrame3MT101EnAttenteDetailVirementAchatDevise
        '
        lblFrame3MT101EnAttenteDetailVirementAchatDevise.Location = New System.Drawing.Point(685, 32)
        lblFrame3MT101EnAttenteDetailVirementAchatDevise.Name = "lblFrame3MT101EnAttenteDetailVirementAchatDevise"
        lblFrame3MT101EnAttenteDetailVirementAchatDevise.Size = New System.Drawing.Size(302, 20)
        lblFrame3MT101EnAttenteDetailVirementAchatDevise.StyleController = lcFrame3MT101EnAttenteDetailVirement
        lblFrame3MT101EnAttenteDetailVirementAchatDevise.TabIndex = 13
        '
        'meFrame3MT101EnAttenteDetailVirementMotif
        '
        meFrame3MT101EnAttenteDetailVirementMotif.Location = New System.Drawing.Point(161, 254)
        meFrame3MT101EnAttenteDetailVirementMotif.Name = "meFrame3MT101EnAttenteDetailVirementMotif"
        ' Sets a fixed RGB background color on the memo's appearance. The color only takes effect
        ' when the UseBackColor option on the next line is True.
        meFrame3MT101EnAttenteDetailVirementMotif.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(227, Byte), CType(239, Byte), CType(255, Byte))
        ' UseBackColor is tied to the global flag gblnAfficherLogoTurbo. The custom background is
        ' applied only when that flag is True; otherwise the memo keeps its skin's default
        ' background. The flag is read once, when the panel is built, so changing it later does
        ' not repaint an existing memo.
        meFrame3MT101EnAttenteDetailVirementMotif.Properties.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        ' Hiding the border and making the memo read-only makes it look like the neighboring
        ' labels while still allowing text on more than one line.
        meFrame3MT101EnAttenteDetailVirementMotif.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        meFrame3MT101EnAttenteDetailVirementMotif.Properties.ReadOnly = True
        ' No scroll bar is drawn, so text longer than the 43 px box has no scroll bar to reach the
        ' rest.
        meFrame3MT101EnAttenteDetailVirementMotif.Properties.ScrollBars = System.Windows.Forms.ScrollBars.None
        meFrame3MT101EnAttenteDetailVirementMotif.Size = New System.Drawing.Size(344, 43)
        meFrame3MT101EnAttenteDetailVirementMotif.StyleController = lcFrame3MT101EnAttenteDetailVirement
        meFrame3MT101EnAttenteDetailVirementMotif.TabIndex = 12
        '
        'lblFrame3MT101EnAttenteDetailVirementModeReglement
        '
        lblFrame3MT101EnAttenteDetailVirementModeReglement.Location = New System.Drawing.Point(161, 220)
        lblFrame3MT101EnAttenteDetailVirementModeReglement.Name = "lblFrame3MT101EnAttenteDetailVirementModeReglement"
        lblFrame3MT101EnAttenteDetailVirementModeReglement.Size = New System.Drawing.Size(344, 20)
        lblFrame3MT101EnAttenteDetailVirementModeReglement.StyleController = lcFrame3MT101EnAttenteDetailVirement
        lblFrame3MT101EnAttenteDetailVirementModeReglement.TabIndex = 11
        '
        'lblFrame3MT101EnAttenteDetailVirementFrais
        '
        lblFrame3MT101EnAttenteDetailVirementFrais.Location = New System.Drawing.Point(161, 196)
        lblFrame3MT101EnAttenteDetailVirementFrais.Name = "lblFrame3MT101EnAttenteDetailVirementFrais"
        lblFrame3MT101EnAttenteDetailVirementFrais.Size = New System.Drawing.Size(344, 20)
        lblFrame3MT101EnAttenteDetailVirementFrais.StyleController = lcFrame3MT101EnAttenteDetailVirement
        lblFrame3MT101EnAttenteDetailVirementFrais.TabIndex = 10
        '
        'lblFrame3MT101EnAttenteDetailVirementCodeEco
        '
        lblFrame3MT101EnAttenteDetailVirementCodeEco.Location = New System.Drawing.Point(161, 172)
        lblFrame3MT101EnAttenteDetailVirementCodeEco.Name = "lblFrame3MT101EnAttenteDetailVirementCodeEco"
        lblFrame3MT101EnAttenteDetailVirementCodeEco.Size = New System.Drawing.Size(344, 20)
        lblFrame3MT101EnAttenteDetailVirementCodeEco.StyleController = lcFrame3MT101EnAttenteDetailVirement
        lblFrame3MT101EnAttenteDetailVirementCodeEco.TabIndex = 9
        '
        'lblFrame3MT101EnAttenteDetailVirementCodePays
        '
        lblFrame3MT101EnAttenteDetailVirementCodePays.Location = New System.Drawing.Point(161, 148)
        lblFrame3MT101EnAttenteDetailVirementCodePays.Name = "lblFrame3MT101EnAttenteDetailVirementCodePays"
        lblFrame3MT101EnAttenteDetailVirementCodePays.Size = New System.Drawing.Size(344, 20)
        lblFrame3MT101EnAttenteDetailVirementCodePays.StyleController = lcFrame3MT101EnAttenteDetailVirement
        lblFrame3MT101EnAttenteDetailVirementCodePays.TabIndex = 8
        '
        'lblFrame3MT101EnAttenteDetailVirementReference
        '
        lblFrame3MT101EnAttenteDetailVirementReference.Location = New System.Drawing.Point(161, 114)
        lblFrame3MT101EnAttenteDetailVirementReference.Name = "lblFrame3MT101EnAttenteDetailVirementReference"
        lblFrame3MT101EnAttenteDetailVirementReference.Size = New System.Drawing.Size(344, 20)
        lblFrame3MT101EnAttenteDetailVirementReference.StyleController = lcFrame3MT101EnAttenteDetailVirement
        lblFrame3MT101EnAttenteDetailVirementReference.TabIndex = 7
        '
        'lblFrame3MT101EnAttenteDetailVirementExecutionPrev
        '
        lblFrame3MT101EnAttenteDetailVirementExecutionPrev.Location = New System.Drawing.Point(161, 90)
        lblFrame3MT101EnAttenteDetailVirementExecutionPrev.Name = "lblFrame3MT101EnAttenteDetailVirementExecutionPrev"
        lblFrame3MT101EnAttenteDetailVirementExecutionPrev.Size = New System.Drawing.Size(344, 20)
        lblFrame3MT101EnAttenteDetailVirementExecutionPrev.StyleController = lcFrame3MT101EnAttenteDetailVirement
        lblFrame3MT101EnAttenteDetailVirementExecutionPrev.TabIndex = 6
        '
        'lblFrame3MT101EnAttenteDetailVirementEquivalent
        '
        lblFrame3MT101EnAttenteDetailVirementEquivalent.Location = New System.Drawing.Point(161, 56)
        lblFrame3MT101EnAttenteDetailVirementEquivalent.Name = "lblFrame3MT101EnAttenteDetailVirementEquivalent"
        lblFrame3MT101EnAttenteDetailVirementEquivalent.Size = New System.Drawing.Size(344, 20)
        lblFrame3MT101EnAttenteDetailVirementEquivalent.StyleController = lcFrame3MT101EnAttenteDetailVirement
        lblFrame3MT101EnAttenteDetailVirementEquivalent.TabIndex = 5
        '
        'lblFrame3MT101EnAttenteDetailVirementMontant
        '
        lblFrame3MT101EnAttenteDetailVirementMontant.Location = New System.Drawing.Point(161, 32)
        lblFrame3MT101EnAttenteDetailVirementMontant.Name = "lblFrame3MT101EnAttenteDetailVirementMontant"
        lblFrame3MT101EnAttenteDetailVirementMontant.Size = New System.Drawing.Size(344, 20)
        lblFrame3MT101EnAttenteDetailVirementMontant.StyleController = lcFrame3MT101EnAttenteDetailVirement
        lblFrame3MT101EnAttenteDetailVirementMontant.TabIndex = 4
        '
        'lcgFrame3MT101EnAttenteDetailVirement
        '
        lcgFrame3MT101EnAttenteDetailVirement.CustomizationFormText = "Root"
        ' Without visible borders the root group draws no frame or caption of its own. Only the
        ' nested groups show titled frames.
        lcgFrame3MT101EnAttenteDetailVirement.GroupBordersVisible = False
        ' The root holds six children, which tile 1001 by 321 exactly. On the left are the Detail
        ' group (0,0, 519×303) and a spacer below it (0,303, 519×18). Then comes a splitter at x
        ' 519, 5 px wide. On the right are Options (524,0, 477×82), the intermediary bank (524,82,
        ' 477×178) and a spacer (524,260, 477×61). The widths add up as 519 + 5 + 477 = 1001.
        lcgFrame3MT101EnAttenteDetailVirement.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiFrame3MT101EnAttenteDetailVirement4, lcgFrame3MT101EnAttenteDetailVirementDetail, siFrame3MT101EnAttente2, esiFrame3MT101EnAttenteDetailVirement5, lcgFrame3MT101EnAttenteDetailVirementOption, lcgFrame3MT101EnAttenteDetailVirementBanqueIntermediaire})
        lcgFrame3MT101EnAttenteDetailVirement.Location = New System.Drawing.Point(0, 0)
        lcgFrame3MT101EnAttenteDetailVirement.Name = "Root"
        ' Must stay equal to the LayoutControl's client size, 1001 by 321. If any child's
        ' coordinates are changed, the column sums above have to be rebalanced so that the items
        ' neither overlap nor leave gaps.
        lcgFrame3MT101EnAttenteDetailVirement.Size = New System.Drawing.Size(1001, 321)
        ' Zero spacing removes the default gap between the root's children, which is what lets the
        ' coordinates meet exactly, for example the Detail group ending at 519 where the splitter
        ' begins.
        lcgFrame3MT101EnAttenteDetailVirement.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3MT101EnAttenteDetailVirement.Text = "Root"
        lcgFrame3MT101EnAttenteDetailVirement.TextVisible = False
        '
        'esiFrame3MT101EnAttenteDetailVirement4
        '
        esiFrame3MT101EnAttenteDetailVirement4.CustomizationFormText = "EmptySpaceItem1"
        ' Bottom filler of the left column: 303 + 18 = 321, the page height. Its 1 by 1 minimum
        ' lets it shrink to almost nothing or absorb extra height when the page is resized, so the
        ' Detail group keeps its fixed rows.
        esiFrame3MT101EnAttenteDetailVirement4.Location = New System.Drawing.Point(0, 303)
        esiFrame3MT101EnAttenteDetailVirement4.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3MT101EnAttenteDetailVirement4.Name = "esiFrame3MT101EnAttenteDetailVirement4"
        esiFrame3MT101EnAttenteDetailVirement4.Size = New System.Drawing.Size(519, 18)
        esiFrame3MT101EnAttenteDetailVirement4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3MT101EnAttenteDetailVirement4.Text = "esiFrame3MT101EnAttenteDetailVirement4"
        esiFrame3MT101EnAttenteDetailVirement4.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgFrame3MT101EnAttenteDetailVirementDetail
        '
        lcgFrame3MT101EnAttenteDetailVirementDetail.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lcgFrame3MT101EnAttenteDetailVirementDetail.CustomizationFormText = "Détail du virement sélectionné"
        ' Twelve items make up the left column, listed here in no particular order; their Location
        ' values decide the vertical sequence. From the top, the rows are amount at 0, second
        ' amount row at 24, spacer at 48, execution at 58, reference at 82, spacer at 106, country
        ' at 116, economic code at 140, charges at 164, settlement mode at 188, spacer at 212 and
        ' reason at 222 to 269.
        lcgFrame3MT101EnAttenteDetailVirementDetail.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiFrame3MT101EnAttenteDetailVirement3, lciFrame3MT101EnAttenteDetailVirementModeReglement, lciFrame3MT101EnAttenteDetailVirementFrais, lciFrame3MT101EnAttenteDetailVirementCodeEco, lciFrame3MT101EnAttenteDetailVirementCodePays, esiFrame3MT101EnAttenteDetailVirement2, lciFrame3MT101EnAttenteDetailVirementReference, lciFrame3MT101EnAttenteDetailVirementExecutionPrev, esiFrame3MT101EnAttenteDetailVirement1, lciFrame3MT101EnAttenteDetailVirementEquivalent, lciFrame3MT101EnAttenteDetailVirementMontant, lciFrame3MT101EnAttenteDetailVirementMotif})
        lcgFrame3MT101EnAttenteDetailVirementDetail.Location = New System.Drawing.Point(0, 0)
        lcgFrame3MT101EnAttenteDetailVirementDetail.Name = "lcgFrame3MT101EnAttenteDetailVirementDetail"
        ' Left, right, top and bottom padding of 9, 9, 1 and 1 px. Items inside are 24 px narrower
        ' than the group (519 − 24 = 495), and this relationship holds for every titled group in
        ' the procedure.
        lcgFrame3MT101EnAttenteDetailVirementDetail.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        ' Group height = total row height + 34. The rows end at 269 and 269 + 34 = 303, and the 34
        ' px is taken by the group's caption, padding and border. The Options (48 + 34 = 82) and
        ' intermediary-bank (144 + 34 = 178) groups follow the same rule.
        lcgFrame3MT101EnAttenteDetailVirementDetail.Size = New System.Drawing.Size(519, 303)
        ' Text is the caption the user sees above the frame. CustomizationFormText only names the
        ' group in DevExpress's customization list, so the two can differ without affecting the
        ' display.
        lcgFrame3MT101EnAttenteDetailVirementDetail.Text = "Détail du MT101 sélectionné"
        '
        'esiFrame3MT101EnAttenteDetailVirement3
        '
        esiFrame3MT101EnAttenteDetailVirement3.CustomizationFormText = "EmptySpaceItem9"
        ' A 10 px gap between settlement mode (188 + 24 = 212) and the reason memo at 222.
        ' Removing it without moving the memo up would leave items overlapping or a hole in the
        ' layout.
        esiFrame3MT101EnAttenteDetailVirement3.Location = New System.Drawing.Point(0, 212)
        ' Equal minimum and maximum heights of 10 pin the spacer's height. In DevExpress size
        ' constraints a zero MaxSize width means no upper limit, so the spacer can still stretch
        ' horizontally.
        esiFrame3MT101EnAttenteDetailVirement3.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3MT101EnAttenteDetailVirement3.MinSize = New System.Drawing.Size(1, 10)
        esiFrame3MT101EnAttenteDetailVirement3.Name = "esiFrame3MT101EnAttenteDetailVirement3"
        esiFrame3MT101EnAttenteDetailVirement3.Size = New System.Drawing.Size(495, 10)
        esiFrame3MT101EnAttenteDetailVirement3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3MT101EnAttenteDetailVirement3.Text = "esiFrame3MT101EnAttenteDetailVirement3"
        esiFrame3MT101EnAttenteDetailVirement3.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame3MT101EnAttenteDetailVirementModeReglement
        '
        lciFrame3MT101EnAttenteDetailVirementModeReglement.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3MT101EnAttenteDetailVirementModeReglement.AppearanceItemCaption.Options.UseFont = True
        ' Binds this layout item to the settlement-mode label. This link, and not the label's own
        ' Location, decides where the label is drawn.
        lciFrame3MT101EnAttenteDetailVirementModeReglement.Control = lblFrame3MT101EnAttenteDetailVirementModeReglement
        lciFrame3MT101EnAttenteDetailVirementModeReglement.CustomizationFormText = "LayoutControlItem24"
        ' Rows are stacked 24 px apart, so this row sits at 164 + 24 = 188, directly under
        ' charges.
        lciFrame3MT101EnAttenteDetailVirementModeReglement.Location = New System.Drawing.Point(0, 188)
        ' With MaxSize (0, 24) and MinSize (310, 24), the row is exactly 24 px tall and at least
        ' 310 px wide, with no upper limit on width. As a result the splitter cannot make the left
        ' column narrower than these rows allow.
        lciFrame3MT101EnAttenteDetailVirementModeReglement.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3MT101EnAttenteDetailVirementModeReglement.MinSize = New System.Drawing.Size(310, 24)
        lciFrame3MT101EnAttenteDetailVirementModeReglement.Name = "lciFrame3MT101EnAttenteDetailVirementModeReglement"
        lciFrame3MT101EnAttenteDetailVirementModeReglement.Size = New System.Drawing.Size(495, 24)
        ' Custom is the setting that makes the MinSize and MaxSize values above apply. With the
        ' default constraint type the item would size itself from its control.
        lciFrame3MT101EnAttenteDetailVirementModeReglement.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101EnAttenteDetailVirementModeReglement.Text = "Mode de règlement :"
        ' The caption column is fixed at 143 by 13. Every item on this page uses 143, so all
        ' values start at the same x (161) whatever the length of the caption text.
        lciFrame3MT101EnAttenteDetailVirementModeReglement.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3MT101EnAttenteDetailVirementFrais
        '
        lciFrame3MT101EnAttenteDetailVirementFrais.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3MT101EnAttenteDetailVirementFrais.AppearanceItemCaption.Options.UseFont = True
        lciFrame3MT101EnAttenteDetailVirementFrais.Control = lblFrame3MT101EnAttenteDetailVirementFrais
        lciFrame3MT101EnAttenteDetailVirementFrais.CustomizationFormText = "LayoutControlItem23"
        ' Charges row at 140 + 24 = 164. It has the same fixed 24 px height and 310 px minimum
        ' width as the rest of the left column.
        lciFrame3MT101EnAttenteDetailVirementFrais.Location = New System.Drawing.Point(0, 164)
        lciFrame3MT101EnAttenteDetailVirementFrais.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3MT101EnAttenteDetailVirementFrais.MinSize = New System.Drawing.Size(310, 24)
        lciFrame3MT101EnAttenteDetailVirementFrais.Name = "lciFrame3MT101EnAttenteDetailVirementFrais"
        lciFrame3MT101EnAttenteDetailVirementFrais.Size = New System.Drawing.Size(495, 24)
        lciFrame3MT101EnAttenteDetailVirementFrais.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101EnAttenteDetailVirementFrais.Text = "Frais :"
        lciFrame3MT101EnAttenteDetailVirementFrais.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3MT101EnAttenteDetailVirementCodeEco
        '
        lciFrame3MT101EnAttenteDetailVirementCodeEco.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3MT101EnAttenteDetailVirementCodeEco.AppearanceItemCaption.Options.UseFont = True
        lciFrame3MT101EnAttenteDetailVirementCodeEco.Control = lblFrame3MT101EnAttenteDetailVirementCodeEco
        lciFrame3MT101EnAttenteDetailVirementCodeEco.CustomizationFormText = "LayoutControlItem22"
        ' Economic-code row at 116 + 24 = 140.
        lciFrame3MT101EnAttenteDetailVirementCodeEco.Location = New System.Drawing.Point(0, 140)
        lciFrame3MT101EnAttenteDetailVirementCodeEco.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3MT101EnAttenteDetailVirementCodeEco.MinSize = New System.Drawing.Size(310, 24)
        lciFrame3MT101EnAttenteDetailVirementCodeEco.Name = "lciFrame3MT101EnAttenteDetailVirementCodeEco"
        lciFrame3MT101EnAttenteDetailVirementCodeEco.Size = New System.Drawing.Size(495, 24)
        lciFrame3MT101EnAttenteDetailVirementCodeEco.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101EnAttenteDetailVirementCodeEco.Text = "Code économique :"
        lciFrame3MT101EnAttenteDetailVirementCodeEco.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3MT101EnAttenteDetailVirementCodePays
        '
        lciFrame3MT101EnAttenteDetailVirementCodePays.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3MT101EnAttenteDetailVirementCodePays.AppearanceItemCaption.Options.UseFont = True
        lciFrame3MT101EnAttenteDetailVirementCodePays.Control = lblFrame3MT101EnAttenteDetailVirementCodePays
        lciFrame3MT101EnAttenteDetailVirementCodePays.CustomizationFormText = "LayoutControlItem21"
        ' Country-code row at 116. This follows the 10 px spacer that runs from 106 to 116, not
        ' another 24 px row.
        lciFrame3MT101EnAttenteDetailVirementCodePays.Location = New System.Drawing.Point(0, 116)
        lciFrame3MT101EnAttenteDetailVirementCodePays.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3MT101EnAttenteDetailVirementCodePays.MinSize = New System.Drawing.Size(310, 24)
        lciFrame3MT101EnAttenteDetailVirementCodePays.Name = "lciFrame3MT101EnAttenteDetailVirementCodePays"
        lciFrame3MT101EnAttenteDetailVirementCodePays.Size = New System.Drawing.Size(495, 24)
        lciFrame3MT101EnAttenteDetailVirementCodePays.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101EnAttenteDetailVirementCodePays.Text = "Code pays :"
        lciFrame3MT101EnAttenteDetailVirementCodePays.TextSize = New System.Drawing.Size(143, 13)
        '
        'esiFrame3MT101EnAttenteDetailVirement2
        '
        esiFrame3MT101EnAttenteDetailVirement2.CustomizationFormText = "EmptySpaceItem8"
        ' Second spacer, 106 to 116. It separates the reference row (82 to 106) from the
        ' country/economic/charges/settlement block.
        esiFrame3MT101EnAttenteDetailVirement2.Location = New System.Drawing.Point(0, 106)
        esiFrame3MT101EnAttenteDetailVirement2.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3MT101EnAttenteDetailVirement2.MinSize = New System.Drawing.Size(1, 10)
        esiFrame3MT101EnAttenteDetailVirement2.Name = "esiFrame3MT101EnAttenteDetailVirement2"
        esiFrame3MT101EnAttenteDetailVirement2.Size = New System.Drawing.Size(495, 10)
        esiFrame3MT101EnAttenteDetailVirement2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3MT101EnAttenteDetailVirement2.Text = "esiFrame3MT101EnAttenteDetailVirement2"
        esiFrame3MT101EnAttenteDetailVirement2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame3MT101EnAttenteDetailVirementReference
        '
        lciFrame3MT101EnAttenteDetailVirementReference.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3MT101EnAttenteDetailVirementReference.AppearanceItemCaption.Options.UseFont = True
        lciFrame3MT101EnAttenteDetailVirementReference.Control = lblFrame3MT101EnAttenteDetailVirementReference
        lciFrame3MT101EnAttenteDetailVirementReference.CustomizationFormText = "LayoutControlItem20"
        ' Reference row at 58 + 24 = 82.
        lciFrame3MT101EnAttenteDetailVirementReference.Location = New System.Drawing.Point(0, 82)
        lciFrame3MT101EnAttenteDetailVirementReference.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3MT101EnAttenteDetailVirementReference.MinSize = New System.Drawing.Size(310, 24)
        lciFrame3MT101EnAttenteDetailVirementReference.Name = "lciFrame3MT101EnAttenteDetailVirementReference"
        lciFrame3MT101EnAttenteDetailVirementReference.Size = New System.Drawing.Size(495, 24)
        lciFrame3MT101EnAttenteDetailVirementReference.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101EnAttenteDetailVirementReference.Text = "Référence :"
        lciFrame3MT101EnAttenteDetailVirementReference.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3MT101EnAttenteDetailVirementExecutionPrev
        '
        lciFrame3MT101EnAttenteDetailVirementExecutionPrev.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3MT101EnAttenteDetailVirementExecutionPrev.AppearanceItemCaption.Options.UseFont = True
        lciFrame3MT101EnAttenteDetailVirementExecutionPrev.Control = lblFrame3MT101EnAttenteDetailVirementExecutionPrev
        lciFrame3MT101EnAttenteDetailVirementExecutionPrev.CustomizationFormText = "LayoutControlItem19"
        ' Execution-date row at 58, directly after the first spacer, which runs from 48 to 58.
        lciFrame3MT101EnAttenteDetailVirementExecutionPrev.Location = New System.Drawing.Point(0, 58)
        lciFrame3MT101EnAttenteDetailVirementExecutionPrev.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3MT101EnAttenteDetailVirementExecutionPrev.MinSize = New System.Drawing.Size(310, 24)
        lciFrame3MT101EnAttenteDetailVirementExecutionPrev.Name = "lciFrame3MT101EnAttenteDetailVirementExecutionPrev"
        lciFrame3MT101EnAttenteDetailVirementExecutionPrev.Size = New System.Drawing.Size(495, 24)
        lciFrame3MT101EnAttenteDetailVirementExecutionPrev.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101EnAttenteDetailVirementExecutionPrev.Text = "Exécution prévisionnelle :"
        lciFrame3MT101EnAttenteDetailVirementExecutionPrev.TextSize = New System.Drawing.Size(143, 13)
        '
        'esiFrame3MT101EnAttenteDetailVirement1
        '
        esiFrame3MT101EnAttenteDetailVirement1.CustomizationFormText = "EmptySpaceItem7"
        ' First spacer, 48 to 58. It separates the two amount rows from the date and reference
        ' rows.
        esiFrame3MT101EnAttenteDetailVirement1.Location = New System.Drawing.Point(0, 48)
        esiFrame3MT101EnAttenteDetailVirement1.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3MT101EnAttenteDetailVirement1.MinSize = New System.Drawing.Size(1, 10)
        esiFrame3MT101EnAttenteDetailVirement1.Name = "esiFrame3MT101EnAttenteDetailVirement1"
        esiFrame3MT101EnAttenteDetailVirement1.Size = New System.Drawing.Size(495, 10)
        esiFrame3MT101EnAttenteDetailVirement1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3MT101EnAttenteDetailVirement1.Text = "esiFrame3MT101EnAttenteDetailVirement1"
        esiFrame3MT101EnAttenteDetailVirement1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame3MT101EnAttenteDetailVirementEquivalent
        '
        lciFrame3MT101EnAttenteDetailVirementEquivalent.Control = lblFrame3MT101EnAttenteDetailVirementEquivalent
        lciFrame3MT101EnAttenteDetailVirementEquivalent.CustomizationFormText = "LayoutControlItem18"
        lciFrame3MT101EnAttenteDetailVirementEquivalent.Location = New System.Drawing.Point(0, 24)
        lciFrame3MT101EnAttenteDetailVirementEquivalent.MaxSize = New System.Drawing.Size(0, 24)
        ' Its minimum width is 190 instead of the 310 used by the other left rows, so this row
        ' never forces the column to be wider than the captioned rows already do.
        lciFrame3MT101EnAttenteDetailVirementEquivalent.MinSize = New System.Drawing.Size(190, 24)
        lciFrame3MT101EnAttenteDetailVirementEquivalent.Name = "lciFrame3MT101EnAttenteDetailVirementEquivalent"
        lciFrame3MT101EnAttenteDetailVirementEquivalent.Size = New System.Drawing.Size(495, 24)
        lciFrame3MT101EnAttenteDetailVirementEquivalent.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' The text is one space rather than empty. Because the caption column is fixed at 143 px,
        ' the value stays aligned at x 161 in either case, and the space gives the item a
        ' non-empty caption.
        lciFrame3MT101EnAttenteDetailVirementEquivalent.Text = " "
        lciFrame3MT101EnAttenteDetailVirementEquivalent.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3MT101EnAttenteDetailVirementMontant
        '
        lciFrame3MT101EnAttenteDetailVirementMontant.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3MT101EnAttenteDetailVirementMontant.AppearanceItemCaption.Options.UseFont = True
        lciFrame3MT101EnAttenteDetailVirementMontant.Control = lblFrame3MT101EnAttenteDetailVirementMontant
        lciFrame3MT101EnAttenteDetailVirementMontant.CustomizationFormText = "LayoutControlItem17"
        ' Amount is the top row of the left column, at (0,0).
        lciFrame3MT101EnAttenteDetailVirementMontant.Location = New System.Drawing.Point(0, 0)
        lciFrame3MT101EnAttenteDetailVirementMontant.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3MT101EnAttenteDetailVirementMontant.MinSize = New System.Drawing.Size(310, 24)
        lciFrame3MT101EnAttenteDetailVirementMontant.Name = "lciFrame3MT101EnAttenteDetailVirementMontant"
        lciFrame3MT101EnAttenteDetailVirementMontant.Size = New System.Drawing.Size(495, 24)
        lciFrame3MT101EnAttenteDetailVirementMontant.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101EnAttenteDetailVirementMontant.Text = "Montant :"
        lciFrame3MT101EnAttenteDetailVirementMontant.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3MT101EnAttenteDetailVirementMotif
        '
        lciFrame3MT101EnAttenteDetailVirementMotif.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3MT101EnAttenteDetailVirementMotif.AppearanceItemCaption.Options.UseFont = True
        ' UseTextOptions must be True for the vertical alignment on the next line to take effect.
        lciFrame3MT101EnAttenteDetailVirementMotif.AppearanceItemCaption.Options.UseTextOptions = True
        ' Aligns the "Motif :" caption with the top of its 47 px row, next to the memo's first
        ' line, instead of centering it vertically.
        lciFrame3MT101EnAttenteDetailVirementMotif.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        lciFrame3MT101EnAttenteDetailVirementMotif.Control = meFrame3MT101EnAttenteDetailVirementMotif
        lciFrame3MT101EnAttenteDetailVirementMotif.CustomizationFormText = "Motif :"
        lciFrame3MT101EnAttenteDetailVirementMotif.Location = New System.Drawing.Point(0, 222)
        ' The only row taller than 24 px: 47 px fixed, since minimum and maximum heights are
        ' equal. It starts at 222 and ends at 269, the last occupied pixel row of the left column.
        lciFrame3MT101EnAttenteDetailVirementMotif.MaxSize = New System.Drawing.Size(0, 47)
        lciFrame3MT101EnAttenteDetailVirementMotif.MinSize = New System.Drawing.Size(310, 47)
        lciFrame3MT101EnAttenteDetailVirementMotif.Name = "lciFrame3MT101EnAttenteDetailVirementMotif"
        lciFrame3MT101EnAttenteDetailVirementMotif.Size = New System.Drawing.Size(495, 47)
        lciFrame3MT101EnAttenteDetailVirementMotif.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101EnAttenteDetailVirementMotif.Text = "Motif :"
        lciFrame3MT101EnAttenteDetailVirementMotif.TextSize = New System.Drawing.Size(143, 13)
        '
        'siFrame3MT101EnAttente2
        '
        siFrame3MT101EnAttente2.AllowHotTrack = True
        siFrame3MT101EnAttente2.CustomizationFormText = "SplitterItem2"
        ' The splitter sits where the left column ends (0 + 519), and the right column starts 5 px
        ' later, at 524.
        siFrame3MT101EnAttente2.Location = New System.Drawing.Point(519, 0)
        siFrame3MT101EnAttente2.Name = "siFrame3MT101EnAttente2"
        ' The splitter spans the full 321 px page height, so it divides both columns from top to
        ' bottom.
        siFrame3MT101EnAttente2.Size = New System.Drawing.Size(5, 321)
        '
        'esiFrame3MT101EnAttenteDetailVirement5
        '
        esiFrame3MT101EnAttenteDetailVirement5.CustomizationFormText = "EmptySpaceItem1"
        ' Bottom filler of the right column. Options (82) + intermediary bank (178) = 260, and 260
        ' + 61 = 321 fills the page.
        esiFrame3MT101EnAttenteDetailVirement5.Location = New System.Drawing.Point(524, 260)
        ' Unlike the left filler, this one keeps at least 110 by 30, which reserves some empty
        ' space below the intermediary-bank group even when the page is short.
        esiFrame3MT101EnAttenteDetailVirement5.MinSize = New System.Drawing.Size(110, 30)
        esiFrame3MT101EnAttenteDetailVirement5.Name = "esiFrame3MT101EnAttenteDetailVirement5"
        esiFrame3MT101EnAttenteDetailVirement5.Size = New System.Drawing.Size(477, 61)
        esiFrame3MT101EnAttenteDetailVirement5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3MT101EnAttenteDetailVirement5.Text = "esiFrame3MT101EnAttenteDetailVirement5"
        esiFrame3MT101EnAttenteDetailVirement5.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgFrame3MT101EnAttenteDetailVirementOption
        '
        lcgFrame3MT101EnAttenteDetailVirementOption.CustomizationFormText = "Options"
        ' The Options group holds two rows: currency purchase at 0 and additional information at
        ' 24.
        lcgFrame3MT101EnAttenteDetailVirementOption.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3MT101EnAttenteDetailVirementReseignementsCompl, lciFrame3MT101EnAttenteDetailVirementAchatDevise})
        ' Top of the right column, immediately after the 5 px splitter (519 + 5 = 524).
        lcgFrame3MT101EnAttenteDetailVirementOption.Location = New System.Drawing.Point(524, 0)
        lcgFrame3MT101EnAttenteDetailVirementOption.Name = "lcgFrame3MT101EnAttenteDetailVirementOption"
        lcgFrame3MT101EnAttenteDetailVirementOption.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        ' Width 477 = 1001 − 524. Height 82 = two 24 px rows plus the 34 px group allowance.
        lcgFrame3MT101EnAttenteDetailVirementOption.Size = New System.Drawing.Size(477, 82)
        lcgFrame3MT101EnAttenteDetailVirementOption.Text = "Options"
        '
        'lciFrame3MT101EnAttenteDetailVirementReseignementsCompl
        '
        lciFrame3MT101EnAttenteDetailVirementReseignementsCompl.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3MT101EnAttenteDetailVirementReseignementsCompl.AppearanceItemCaption.Options.UseFont = True
        lciFrame3MT101EnAttenteDetailVirementReseignementsCompl.Control = lblFrame3MT101EnAttenteDetailVirementReseignementsCompl
        lciFrame3MT101EnAttenteDetailVirementReseignementsCompl.CustomizationFormText = "Renseignements compl. :"
        ' Second options row, at 24. Its value label is the one placed at y 56.
        lciFrame3MT101EnAttenteDetailVirementReseignementsCompl.Location = New System.Drawing.Point(0, 24)
        lciFrame3MT101EnAttenteDetailVirementReseignementsCompl.MaxSize = New System.Drawing.Size(0, 24)
        ' The right-column rows have a 277 px minimum width against 310 on the left, so the
        ' splitter can move further right before the right column reaches its limit.
        lciFrame3MT101EnAttenteDetailVirementReseignementsCompl.MinSize = New System.Drawing.Size(277, 24)
        lciFrame3MT101EnAttenteDetailVirementReseignementsCompl.Name = "lciFrame3MT101EnAttenteDetailVirementReseignementsCompl"
        ' 453 = 477 − 24, following the group-padding rule. With a 143 px caption this leaves a
        ' 302 px value label.
        lciFrame3MT101EnAttenteDetailVirementReseignementsCompl.Size = New System.Drawing.Size(453, 24)
        lciFrame3MT101EnAttenteDetailVirementReseignementsCompl.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101EnAttenteDetailVirementReseignementsCompl.Text = "Renseignements compl. :"
        lciFrame3MT101EnAttenteDetailVirementReseignementsCompl.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3MT101EnAttenteDetailVirementAchatDevise
        '
        lciFrame3MT101EnAttenteDetailVirementAchatDevise.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3MT101EnAttenteDetailVirementAchatDevise.AppearanceItemCaption.Options.UseFont = True
        lciFrame3MT101EnAttenteDetailVirementAchatDevise.Control = lblFrame3MT101EnAttenteDetailVirementAchatDevise
        lciFrame3MT101EnAttenteDetailVirementAchatDevise.CustomizationFormText = "Achat devise :"
        ' First options row, at (0,0) inside its group.
        lciFrame3MT101EnAttenteDetailVirementAchatDevise.Location = New System.Drawing.Point(0, 0)
        lciFrame3MT101EnAttenteDetailVirementAchatDevise.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3MT101EnAttenteDetailVirementAchatDevise.MinSize = New System.Drawing.Size(277, 24)
        lciFrame3MT101EnAttenteDetailVirementAchatDevise.Name = "lciFrame3MT101EnAttenteDetailVirementAchatDevise"
        lciFrame3MT101EnAttenteDetailVirementAchatDevise.Size = New System.Drawing.Size(453, 24)
        lciFrame3MT101EnAttenteDetailVirementAchatDevise.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101EnAttenteDetailVirementAchatDevise.Text = "Achat devise :"
        lciFrame3MT101EnAttenteDetailVirementAchatDevise.TextSize = New System.Drawing.Size(143, 13)
        '
        'lcgFrame3MT101EnAttenteDetailVirementBanqueIntermediaire
        '
        lcgFrame3MT101EnAttenteDetailVirementBanqueIntermediaire.CustomizationFormText = "Banque intermédiaire"
        ' Six rows, in 24 px steps: name at 0, three address lines at 24, 48 and 72, country code
        ' at 96 and BIC at 120.
        lcgFrame3MT101EnAttenteDetailVirementBanqueIntermediaire.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3MT101EnAttenteDetailVirementNomBqeInter, lciFrame3MT101EnAttenteDetailVirementAD1BqeInter, lciFrame3MT101EnAttenteDetailVirementAD2BqeInter, lciFrame3MT101EnAttenteDetailVirementAD3BqeInter, lciFrame3MT101EnAttenteDetailVirementCodePaysBqeInter, lciFrame3MT101EnAttenteDetailVirementBICBqeInter})
        ' Placed directly under the Options group: 0 + 82 = 82. If Options gains or loses a row,
        ' this y and the filler below it must move by the same amount.
        lcgFrame3MT101EnAttenteDetailVirementBanqueIntermediaire.Location = New System.Drawing.Point(524, 82)
        lcgFrame3MT101EnAttenteDetailVirementBanqueIntermediaire.Name = "lcgFrame3MT101EnAttenteDetailVirementBanqueIntermediaire"
        lcgFrame3MT101EnAttenteDetailVirementBanqueIntermediaire.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        ' 178 = six rows of 24 (144) + 34.
        lcgFrame3MT101EnAttenteDetailVirementBanqueIntermediaire.Size = New System.Drawing.Size(477, 178)
        lcgFrame3MT101EnAttenteDetailVirementBanqueIntermediaire.Text = "Banque intermédiaire"
        '
        'lciFrame3MT101EnAttenteDetailVirementNomBqeInter
        '
        lciFrame3MT101EnAttenteDetailVirementNomBqeInter.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3MT101EnAttenteDetailVirementNomBqeInter.AppearanceItemCaption.Options.UseFont = True
        lciFrame3MT101EnAttenteDetailVirementNomBqeInter.Control = lblFrame3MT101EnAttenteDetailVirementNomBqeInter
        lciFrame3MT101EnAttenteDetailVirementNomBqeInter.CustomizationFormText = "Nom :"
        ' Name is the first row inside the group, at (0,0), at absolute y 82 on the page.
        lciFrame3MT101EnAttenteDetailVirementNomBqeInter.Location = New System.Drawing.Point(0, 0)
        lciFrame3MT101EnAttenteDetailVirementNomBqeInter.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3MT101EnAttenteDetailVirementNomBqeInter.MinSize = New System.Drawing.Size(277, 24)
        lciFrame3MT101EnAttenteDetailVirementNomBqeInter.Name = "lciFrame3MT101EnAttenteDetailVirementNomBqeInter"
        lciFrame3MT101EnAttenteDetailVirementNomBqeInter.Size = New System.Drawing.Size(453, 24)
        lciFrame3MT101EnAttenteDetailVirementNomBqeInter.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101EnAttenteDetailVirementNomBqeInter.Text = "Nom :"
        lciFrame3MT101EnAttenteDetailVirementNomBqeInter.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3MT101EnAttenteDetailVirementAD1BqeInter
        '
        lciFrame3MT101EnAttenteDetailVirementAD1BqeInter.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3MT101EnAttenteDetailVirementAD1BqeInter.AppearanceItemCaption.Options.UseFont = True
        lciFrame3MT101EnAttenteDetailVirementAD1BqeInter.Control = lblFrame3MT101EnAttenteDetailVirementAD1BqeInter
        lciFrame3MT101EnAttenteDetailVirementAD1BqeInter.CustomizationFormText = "Adresse :"
        ' Only the first address line has a bold "Adresse :" caption. The next two lines use blank
        ' captions so that the three lines read as one block.
        lciFrame3MT101EnAttenteDetailVirementAD1BqeInter.Location = New System.Drawing.Point(0, 24)
        lciFrame3MT101EnAttenteDetailVirementAD1BqeInter.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3MT101EnAttenteDetailVirementAD1BqeInter.MinSize = New System.Drawing.Size(277, 24)
        lciFrame3MT101EnAttenteDetailVirementAD1BqeInter.Name = "lciFrame3MT101EnAttenteDetailVirementAD1BqeInter"
        lciFrame3MT101EnAttenteDetailVirementAD1BqeInter.Size = New System.Drawing.Size(453, 24)
        lciFrame3MT101EnAttenteDetailVirementAD1BqeInter.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101EnAttenteDetailVirementAD1BqeInter.Text = "Adresse :"
        lciFrame3MT101EnAttenteDetailVirementAD1BqeInter.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3MT101EnAttenteDetailVirementAD2BqeInter
        '
        lciFrame3MT101EnAttenteDetailVirementAD2BqeInter.Control = lblFrame3MT101EnAttenteDetailVirementAD2BqeInter
        lciFrame3MT101EnAttenteDetailVirementAD2BqeInter.CustomizationFormText = " "
        lciFrame3MT101EnAttenteDetailVirementAD2BqeInter.Location = New System.Drawing.Point(0, 48)
        lciFrame3MT101EnAttenteDetailVirementAD2BqeInter.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3MT101EnAttenteDetailVirementAD2BqeInter.MinSize = New System.Drawing.Size(277, 24)
        lciFrame3MT101EnAttenteDetailVirementAD2BqeInter.Name = "lciFrame3MT101EnAttenteDetailVirementAD2BqeInter"
        lciFrame3MT101EnAttenteDetailVirementAD2BqeInter.Size = New System.Drawing.Size(453, 24)
        lciFrame3MT101EnAttenteDetailVirementAD2BqeInter.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' A blank caption keeps the value at the same x as the first address line, because the
        ' caption column stays 143 px wide.
        lciFrame3MT101EnAttenteDetailVirementAD2BqeInter.Text = " "
        lciFrame3MT101EnAttenteDetailVirementAD2BqeInter.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3MT101EnAttenteDetailVirementAD3BqeInter
        '
        lciFrame3MT101EnAttenteDetailVirementAD3BqeInter.Control = lblFrame3MT101EnAttenteDetailVirementAD3BqeInter
        lciFrame3MT101EnAttenteDetailVirementAD3BqeInter.CustomizationFormText = " "
        lciFrame3MT101EnAttenteDetailVirementAD3BqeInter.Location = New System.Drawing.Point(0, 72)
        lciFrame3MT101EnAttenteDetailVirementAD3BqeInter.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3MT101EnAttenteDetailVirementAD3BqeInter.MinSize = New System.Drawing.Size(277, 24)
        lciFrame3MT101EnAttenteDetailVirementAD3BqeInter.Name = "lciFrame3MT101EnAttenteDetailVirementAD3BqeInter"
        lciFrame3MT101EnAttenteDetailVirementAD3BqeInter.Size = New System.Drawing.Size(453, 24)
        lciFrame3MT101EnAttenteDetailVirementAD3BqeInter.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' Third address line, blank caption, row at 72.
        lciFrame3MT101EnAttenteDetailVirementAD3BqeInter.Text = " "
        lciFrame3MT101EnAttenteDetailVirementAD3BqeInter.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3MT101EnAttenteDetailVirementCodePaysBqeInter
        '
        lciFrame3MT101EnAttenteDetailVirementCodePaysBqeInter.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3MT101EnAttenteDetailVirementCodePaysBqeInter.AppearanceItemCaption.Options.UseFont = True
        lciFrame3MT101EnAttenteDetailVirementCodePaysBqeInter.Control = lblFrame3MT101EnAttenteDetailVirementCodePaysBqeInter
        lciFrame3MT101EnAttenteDetailVirementCodePaysBqeInter.CustomizationFormText = "Code pays :"
        ' Country code of the intermediary bank at 96. Its caption text is the same as the order's
        ' country-code row in the left column, but it is a separate item.
        lciFrame3MT101EnAttenteDetailVirementCodePaysBqeInter.Location = New System.Drawing.Point(0, 96)
        lciFrame3MT101EnAttenteDetailVirementCodePaysBqeInter.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3MT101EnAttenteDetailVirementCodePaysBqeInter.MinSize = New System.Drawing.Size(277, 24)
        lciFrame3MT101EnAttenteDetailVirementCodePaysBqeInter.Name = "lciFrame3MT101EnAttenteDetailVirementCodePaysBqeInter"
        lciFrame3MT101EnAttenteDetailVirementCodePaysBqeInter.Size = New System.Drawing.Size(453, 24)
        lciFrame3MT101EnAttenteDetailVirementCodePaysBqeInter.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101EnAttenteDetailVirementCodePaysBqeInter.Text = "Code pays :"
        lciFrame3MT101EnAttenteDetailVirementCodePaysBqeInter.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3MT101EnAttenteDetailVirementBICBqeInter
        '
        lciFrame3MT101EnAttenteDetailVirementBICBqeInter.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3MT101EnAttenteDetailVirementBICBqeInter.AppearanceItemCaption.Options.UseFont = True
        lciFrame3MT101EnAttenteDetailVirementBICBqeInter.Control = lblFrame3MT101EnAttenteDetailVirementBICBqeInter
        lciFrame3MT101EnAttenteDetailVirementBICBqeInter.CustomizationFormText = "BIC :"
        ' Last row of the group, at 120. 120 + 24 = 144 rows, plus 34, gives the 178 px group
        ' height.
        lciFrame3MT101EnAttenteDetailVirementBICBqeInter.Location = New System.Drawing.Point(0, 120)
        lciFrame3MT101EnAttenteDetailVirementBICBqeInter.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3MT101EnAttenteDetailVirementBICBqeInter.MinSize = New System.Drawing.Size(277, 24)
        lciFrame3MT101EnAttenteDetailVirementBICBqeInter.Name = "lciFrame3MT101EnAttenteDetailVirementBICBqeInter"
        lciFrame3MT101EnAttenteDetailVirementBICBqeInter.Size = New System.Drawing.Size(453, 24)
        lciFrame3MT101EnAttenteDetailVirementBICBqeInter.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101EnAttenteDetailVirementBICBqeInter.Text = "BIC :"
        lciFrame3MT101EnAttenteDetailVirementBICBqeInter.TextSize = New System.Drawing.Size(143, 13)
        '
        'xtpFrame3MT101EnAttenteDetailBenef
        '
        xtpFrame3MT101EnAttenteDetailBenef.Controls.Add(lcFrame3MT101EnAttenteDetailBenef)
        xtpFrame3MT101EnAttenteDetailBenef.Name = "xtpFrame3MT101EnAttenteDetailBenef"
        xtpFrame3MT101EnAttenteDetailBenef.Size = New System.Drawing.Size(1001, 321)
        xtpFrame3MT101EnAttenteDetailBenef.Text = "Détail du bénéficiaire"
        '
        'lcFrame3MT101EnAttenteDetailBenef
        '
        lcFrame3MT101EnAttenteDetailBenef.AllowCustomizationMenu = False
        ' The 16 labels of the beneficiary page become children of its LayoutControl here. There
        ' is no memo on this page, so every value is a LabelControl.
        lcFrame3MT101EnAttenteDetailBenef.Controls.Add(lblFrame3MT101EnAttenteDetailBenefCodePays)
        lcFrame3MT101EnAttenteDetailBenef.Controls.Add(lblFrame3MT101EnAttenteDetailBenefBIC)
        lcFrame3MT101EnAttenteDetailBenef.Controls.Add(lblFrame3MT101EnAttenteDetailBenefAdresseBanque3)
        lcFrame3MT101EnAttenteDetailBenef.Controls.Add(lblFrame3MT101EnAttenteDetailBenefAdresseBanque2)
        lcFrame3MT101EnAttenteDetailBenef.Controls.Add(lblFrame3MT101EnAttenteDetailBenefAdresseBanque1)
        lcFrame3MT101EnAttenteDetailBenef.Controls.Add(lblFrame3MT101EnAttenteDetailBenefNomBanque)
        lcFrame3MT101EnAttenteDetailBenef.Controls.Add(lblFrame3MT101EnAttenteDetailBenefCodePaysBDF)
        lcFrame3MT101EnAttenteDetailBenef.Controls.Add(lblFrame3MT101EnAttenteDetailBenefIdentenfiantNational)
        lcFrame3MT101EnAttenteDetailBenef.Controls.Add(lblFrame3MT101EnAttenteDetailBenefTelephone)
        lcFrame3MT101EnAttenteDetailBenef.Controls.Add(lblFrame3MT101EnAttenteDetailBenefAdresseBenef3)
        lcFrame3MT101EnAttenteDetailBenef.Controls.Add(lblFrame3MT101EnAttenteDetailBenefAdresseBenef2)
        lcFrame3MT101EnAttenteDetailBenef.Controls.Add(lblFrame3MT101EnAttenteDetailBenefAdresseBenef1)
        lcFrame3MT101EnAttenteDetailBenef.Controls.Add(lblFrame3MT101EnAttenteDetailBenefIBAN)
        lcFrame3MT101EnAttenteDetailBenef.Controls.Add(lblFrame3MT101EnAttenteDetailBenefCompteBancaire)
        lcFrame3MT101EnAttenteDetailBenef.Controls.Add(lblFrame3MT101EnAttenteDetailBenefNomBenef)
        lcFrame3MT101EnAttenteDetailBenef.Controls.Add(lblFrame3MT101EnAttenteDetailBenefCodeBenef)
        ' Docked to fill the 1001 by 321 page, which the root group below tiles exactly.
        lcFrame3MT101EnAttenteDetailBenef.Dock = System.Windows.Forms.DockStyle.Fill
        lcFrame3MT101EnAttenteDetailBenef.Location = New System.Drawing.Point(0, 0)
        lcFrame3MT101EnAttenteDetailBenef.Name = "lcFrame3MT101EnAttenteDetailBenef"
        ' The beneficiary page's root group. Unlike the first page's root, it keeps its variable
        ' name as Name.
        lcFrame3MT101EnAttenteDetailBenef.Root = lcgFrame3MT101EnAttenteDetailBenef
        lcFrame3MT101EnAttenteDetailBenef.Size = New System.Drawing.Size(1001, 321)
        ' TabIndex 1 on this LayoutControl and 0 on the virement one. Each lives on a different
        ' tab page, so the two values never compete.
        lcFrame3MT101EnAttenteDetailBenef.TabIndex = 1
        lcFrame3MT101EnAttenteDetailBenef.Text = "LayoutControl1"
        '
        'lblFrame3MT101EnAttenteDetailBenefCodePays
        '
        lblFrame3MT101EnAttenteDetailBenefCodePays.Location = New System.Drawing.Point(655, 154)
        lblFrame3MT101EnAttenteDetailBenefCodePays.Name = "lblFrame3MT101EnAttenteDetailBenefCodePays"
        ' 332 = 468 − 128 − 8. This is the same width rule as on the first page, applied to the
        ' bank group's 468 px items.
        lblFrame3MT101EnAttenteDetailBenefCodePays.Size = New System.Drawing.Size(332, 21)
        lblFrame3MT101EnAttenteDetailBenefCodePays.StyleController = lcFrame3MT101EnAttenteDetailBenef
        lblFrame3MT101EnAttenteDetailBenefCodePays.TabIndex = 19
        '
        'lblFrame3MT101EnAttenteDetailBenefBIC
        '
        lblFrame3MT101EnAttenteDetailBenefBIC.Location = New System.Drawing.Point(655, 130)
        lblFrame3MT101EnAttenteDetailBenefBIC.Name = "lblFrame3MT101EnAttenteDetailBenefBIC"
        lblFrame3MT101EnAttenteDetailBenefBIC.Size = New System.Drawing.Size(332, 20)
        lblFrame3MT101EnAttenteDetailBenefBIC.StyleController = lcFrame3MT101EnAttenteDetailBenef
        lblFrame3MT101EnAttenteDetailBenefBIC.TabIndex = 18
        '
        'lblFrame3MT101EnAttenteDetailBenefAdresseBanque3
        '
        lblFrame3MT101EnAttenteDetailBenefAdresseBanque3.Location = New System.Drawing.Point(655, 105)
        lblFrame3MT101EnAttenteDetailBenefAdresseBanque3.Name = "lblFrame3MT101EnAttenteDetailBenefAdresseBanque3"
        lblFrame3MT101EnAttenteDetailBenefAdresseBanque3.Size = New System.Drawing.Size(332, 21)
        lblFrame3MT101EnAttenteDetailBenefAdresseBanque3.StyleController = lcFrame3MT101EnAttenteDetailBenef
        lblFrame3MT101EnAttenteDetailBenefAdresseBanque3.TabIndex = 17
        '
        'lblFrame3MT101EnAttenteDetailBenefAdresseBanque2
        '
        lblFrame3MT101EnAttenteDetailBenefAdresseBanque2.Location = New System.Drawing.Point(655, 81)
        lblFrame3MT101EnAttenteDetailBenefAdresseBanque2.Name = "lblFrame3MT101EnAttenteDetailBenefAdresseBanque2"
        lblFrame3MT101EnAttenteDetailBenefAdresseBanque2.Size = New System.Drawing.Size(332, 20)
        lblFrame3MT101EnAttenteDetailBenefAdresseBanque2.StyleController = lcFrame3MT101EnAttenteDetailBenef
        lblFrame3MT101EnAttenteDetailBenefAdresseBanque2.TabIndex = 16
        '
        'lblFrame3MT101EnAttenteDetailBenefAdresseBanque1
        '
        lblFrame3MT101EnAttenteDetailBenefAdresseBanque1.Location = New System.Drawing.Point(655, 56)
        lblFrame3MT101EnAttenteDetailBenefAdresseBanque1.Name = "lblFrame3MT101EnAttenteDetailBenefAdresseBanque1"
        lblFrame3MT101EnAttenteDetailBenefAdresseBanque1.Size = New System.Drawing.Size(332, 21)
        lblFrame3MT101EnAttenteDetailBenefAdresseBanque1.StyleController = lcFrame3MT101EnAttenteDetailBenef
        lblFrame3MT101EnAttenteDetailBenefAdresseBanque1.TabIndex = 15
        '
        'lblFrame3MT101EnAttenteDetailBenefNomBanque
        '
        lblFrame3MT101EnAttenteDetailBenefNomBanque.Location = New System.Drawing.Point(655, 32)
        lblFrame3MT101EnAttenteDetailBenefNomBanque.Name = "lblFrame3MT101EnAttenteDetailBenefNomBanque"
        lblFrame3MT101EnAttenteDetailBenefNomBanque.Size = New System.Drawing.Size(332, 20)
        lblFrame3MT101EnAttenteDetailBenefNomBanque.StyleController = lcFrame3MT101EnAttenteDetailBenef
        lblFrame3MT101EnAttenteDetailBenefNomBanque.TabIndex = 14
        '
        'lblFrame3MT101EnAttenteDetailBenefCodePaysBDF
        '
        lblFrame3MT101EnAttenteDetailBenefCodePaysBDF.Location = New System.Drawing.Point(146, 278)
        lblFrame3MT101EnAttenteDetailBenefCodePaysBDF.Name = "lblFrame3MT101EnAttenteDetailBenefCodePaysBDF"
        lblFrame3MT101EnAttenteDetailBenefCodePaysBDF.Size = New System.Drawing.Size(344, 20)
        lblFrame3MT101EnAttenteDetailBenefCodePaysBDF.StyleController = lcFrame3MT101EnAttenteDetailBenef
        lblFrame3MT101EnAttenteDetailBenefCodePaysBDF.TabIndex = 13
        '
        'lblFrame3MT101EnAttenteDetailBenefIdentenfiantNational
        '
        lblFrame3MT101EnAttenteDetailBenefIdentenfiantNational.Location = New System.Drawing.Point(146, 254)
        lblFrame3MT101EnAttenteDetailBenefIdentenfiantNational.Name = "lblFrame3MT101EnAttenteDetailBenefIdentenfiantNational"
        lblFrame3MT101EnAttenteDetailBenefIdentenfiantNational.Size = New System.Drawing.Size(344, 20)
        lblFrame3MT101EnAttenteDetailBenefIdentenfiantNational.StyleController = lcFrame3MT101EnAttenteDetailBenef
        lblFrame3MT101EnAttenteDetailBenefIdentenfiantNational.TabIndex = 12
        '
        'lblFrame3MT101EnAttenteDetailBenefTelephone
        '
        lblFrame3MT101EnAttenteDetailBenefTelephone.Location = New System.Drawing.Point(146, 220)
        lblFrame3MT101EnAttenteDetailBenefTelephone.Name = "lblFrame3MT101EnAttenteDetailBenefTelephone"
        lblFrame3MT101EnAttenteDetailBenefTelephone.Size = New System.Drawing.Size(344, 20)
        lblFrame3MT101EnAttenteDetailBenefTelephone.StyleController = lcFrame3MT101EnAttenteDetailBenef
        lblFrame3MT101EnAttenteDetailBenefTelephone.TabIndex = 11
        '
        'lblFrame3MT101EnAttenteDetailBenefAdresseBenef3
        '
        lblFrame3MT101EnAttenteDetailBenefAdresseBenef3.Location = New System.Drawing.Point(146, 196)
        lblFrame3MT101EnAttenteDetailBenefAdresseBenef3.Name = "lblFrame3MT101EnAttenteDetailBenefAdresseBenef3"
        lblFrame3MT101EnAttenteDetailBenefAdresseBenef3.Size = New System.Drawing.Size(344, 20)
        lblFrame3MT101EnAttenteDetailBenefAdresseBenef3.StyleController = lcFrame3MT101EnAttenteDetailBenef
        lblFrame3MT101EnAttenteDetailBenefAdresseBenef3.TabIndex = 10
        '
        'lblFrame3MT101EnAttenteDetailBenefAdresseBenef2
        '
        lblFrame3MT101EnAttenteDetailBenefAdresseBenef2.Location = New System.Drawing.Point(146, 172)
        lblFrame3MT101EnAttenteDetailBenefAdresseBenef2.Name = "lblFrame3MT101EnAttenteDetailBenefAdresseBenef2"
        lblFrame3MT101EnAttenteDetailBenefAdresseBenef2.Size = New System.Drawing.Size(344, 20)
        lblFrame3MT101EnAttenteDetailBenefAdresseBenef2.StyleController = lcFrame3MT101EnAttenteDetailBenef
        lblFrame3MT101EnAttenteDetailBenefAdresseBenef2.TabIndex = 9
        '
        'lblFrame3MT101EnAttenteDetailBenefAdresseBenef1
        '
        lblFrame3MT101EnAttenteDetailBenefAdresseBenef1.Location = New System.Drawing.Point(146, 148)
        lblFrame3MT101EnAttenteDetailBenefAdresseBenef1.Name = "lblFrame3MT101EnAttenteDetailBenefAdresseBenef1"
        lblFrame3MT101EnAttenteDetailBenefAdresseBenef1.Size = New System.Drawing.Size(344, 20)
        lblFrame3MT101EnAttenteDetailBenefAdresseBenef1.StyleController = lcFrame3MT101EnAttenteDetailBenef
        lblFrame3MT101EnAttenteDetailBenefAdresseBenef1.TabIndex = 8
        '
        'lblFrame3MT101EnAttenteDetailBenefIBAN
        '
        lblFrame3MT101EnAttenteDetailBenefIBAN.Location = New System.Drawing.Point(146, 114)
        lblFrame3MT101EnAttenteDetailBenefIBAN.Name = "lblFrame3MT101EnAttenteDetailBenefIBAN"
        lblFrame3MT101EnAttenteDetailBenefIBAN.Size = New System.Drawing.Size(344, 20)
        lblFrame3MT101EnAttenteDetailBenefIBAN.StyleController = lcFrame3MT101EnAttenteDetailBenef
        lblFrame3MT101EnAttenteDetailBenefIBAN.TabIndex = 7
        '
        'lblFrame3MT101EnAttenteDetailBenefCompteBancaire
        '
        lblFrame3MT101EnAttenteDetailBenefCompteBancaire.Location = New System.Drawing.Point(146, 90)
        lblFrame3MT101EnAttenteDetailBenefCompteBancaire.Name = "lblFrame3MT101EnAttenteDetailBenefCompteBancaire"
        lblFrame3MT101EnAttenteDetailBenefCompteBancaire.Size = New System.Drawing.Size(344, 20)
        lblFrame3MT101EnAttenteDetailBenefCompteBancaire.StyleController = lcFrame3MT101EnAttenteDetailBenef
        lblFrame3MT101EnAttenteDetailBenefCompteBancaire.TabIndex = 6
        '
        'lblFrame3MT101EnAttenteDetailBenefNomBenef
        '
        lblFrame3MT101EnAttenteDetailBenefNomBenef.Location = New System.Drawing.Point(146, 56)
        lblFrame3MT101EnAttenteDetailBenefNomBenef.Name = "lblFrame3MT101EnAttenteDetailBenefNomBenef"
        lblFrame3MT101EnAttenteDetailBenefNomBenef.Size = New System.Drawing.Size(344, 20)
        lblFrame3MT101EnAttenteDetailBenefNomBenef.StyleController = lcFrame3MT101EnAttenteDetailBenef
        lblFrame3MT101EnAttenteDetailBenefNomBenef.TabIndex = 5
        '
        'lblFrame3MT101EnAttenteDetailBenefCodeBenef
        '
        lblFrame3MT101EnAttenteDetailBenefCodeBenef.Location = New System.Drawing.Point(146, 32)
        lblFrame3MT101EnAttenteDetailBenefCodeBenef.Name = "lblFrame3MT101EnAttenteDetailBenefCodeBenef"
        lblFrame3MT101EnAttenteDetailBenefCodeBenef.Size = New System.Drawing.Size(344, 20)
        lblFrame3MT101EnAttenteDetailBenefCodeBenef.StyleController = lcFrame3MT101EnAttenteDetailBenef
        lblFrame3MT101EnAttenteDetailBenefCodeBenef.TabIndex = 4
        '
        'lcgFrame3MT101EnAttenteDetailBenef
        '
        lcgFrame3MT101EnAttenteDetailBenef.CustomizationFormText = "Root"
        lcgFrame3MT101EnAttenteDetailBenef.GroupBordersVisible = False
        ' Five children tile the page. On the left are the beneficiary group (0,0, 504×304) and a
        ' spacer (0,304, 504×17). Then comes a splitter at 504, 5 px wide. On the right are the
        ' bank group (509,0, 492×181) and a spacer (509,181, 492×140). The widths add up as 504 +
        ' 5 + 492 = 1001 and the heights as 304 + 17 = 181 + 140 = 321.
        lcgFrame3MT101EnAttenteDetailBenef.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiFrame3MT101EnAttenteDetailBenef4, siFrame3MT101EnAttente1, esiFrame3MT101EnAttenteDetailBenef5, lcgFrame3MT101EnAttenteDetailBenefDetailBanque, lcgFrame3MT101EnAttenteDetailBenefDetailBenef})
        lcgFrame3MT101EnAttenteDetailBenef.Location = New System.Drawing.Point(0, 0)
        lcgFrame3MT101EnAttenteDetailBenef.Name = "lcgFrame3MT101EnAttenteDetailBenef"
        lcgFrame3MT101EnAttenteDetailBenef.Size = New System.Drawing.Size(1001, 321)
        lcgFrame3MT101EnAttenteDetailBenef.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3MT101EnAttenteDetailBenef.Text = "lcgFrame3MT101EnAttenteDetailBenef"
        lcgFrame3MT101EnAttenteDetailBenef.TextVisible = False
        '
        'esiFrame3MT101EnAttenteDetailBenef4
        '
        esiFrame3MT101EnAttenteDetailBenef4.CustomizationFormText = "EmptySpaceItem2"
        ' Bottom filler of the left column: 304 + 17 = 321. Its 1 by 1 minimum lets it absorb or
        ' give up height.
        esiFrame3MT101EnAttenteDetailBenef4.Location = New System.Drawing.Point(0, 304)
        esiFrame3MT101EnAttenteDetailBenef4.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3MT101EnAttenteDetailBenef4.Name = "esiFrame3MT101EnAttenteDetailBenef4"
        esiFrame3MT101EnAttenteDetailBenef4.Size = New System.Drawing.Size(504, 17)
        esiFrame3MT101EnAttenteDetailBenef4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3MT101EnAttenteDetailBenef4.Text = "esiFrame3MT101EnAttenteDetailBenef4"
        esiFrame3MT101EnAttenteDetailBenef4.TextSize = New System.Drawing.Size(0, 0)
        '
        'siFrame3MT101EnAttente1
        '
        siFrame3MT101EnAttente1.AllowHotTrack = True
        siFrame3MT101EnAttente1.CustomizationFormText = "SplitterItem1"
        siFrame3MT101EnAttente1.Location = New System.Drawing.Point(504, 0)
        siFrame3MT101EnAttente1.Name = "siFrame3MT101EnAttente1"
        siFrame3MT101EnAttente1.Size = New System.Drawing.Size(5, 321)
        '
        'esiFrame3MT101EnAttenteDetailBenef5
        '
        esiFrame3MT101EnAttenteDetailBenef5.CustomizationFormText = "EmptySpaceItem6"
        ' Fills the right column below the bank group, from 181 down to 321. With a 1 by 1 minimum
        ' it can shrink to almost nothing.
        esiFrame3MT101EnAttenteDetailBenef5.Location = New System.Drawing.Point(509, 181)
        esiFrame3MT101EnAttenteDetailBenef5.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3MT101EnAttenteDetailBenef5.Name = "esiFrame3MT101EnAttenteDetailBenef5"
        esiFrame3MT101EnAttenteDetailBenef5.Size = New System.Drawing.Size(492, 140)
        esiFrame3MT101EnAttenteDetailBenef5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3MT101EnAttenteDetailBenef5.Text = "esiFrame3MT101EnAttenteDetailBenef5"
        esiFrame3MT101EnAttenteDetailBenef5.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgFrame3MT101EnAttenteDetailBenefDetailBanque
        '
        lcgFrame3MT101EnAttenteDetailBenefDetailBanque.CustomizationFormText = "Détail de la banque du bénéficiaire"
        lcgFrame3MT101EnAttenteDetailBenefDetailBanque.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3MT101EnAttenteDetailBenefNomBanque, lciFrame3MT101EnAttenteDetailBenefAdresseBanque1, lciFrame3MT101EnAttenteDetailBenefAdresseBanque2, lciFrame3MT101EnAttenteDetailBenefAdresseBanque3, lciFrame3MT101EnAttenteDetailBenefBIC, lciFrame3MT101EnAttenteDetailBenefCodePays})
        ' Starts just after the splitter (504 + 5 = 509), at the top of the page.
        lcgFrame3MT101EnAttenteDetailBenefDetailBanque.Location = New System.Drawing.Point(509, 0)
        lcgFrame3MT101EnAttenteDetailBenefDetailBanque.Name = "lcgFrame3MT101EnAttenteDetailBenefDetailBanque"
        lcgFrame3MT101EnAttenteDetailBenefDetailBanque.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        ' 181 = 147 of rows + 34. 492 = 1001 − 509.
        lcgFrame3MT101EnAttenteDetailBenefDetailBanque.Size = New System.Drawing.Size(492, 181)
        lcgFrame3MT101EnAttenteDetailBenefDetailBanque.Text = "Détail de la banque du bénéficiaire"
        '
        'lciFrame3MT101EnAttenteDetailBenefNomBanque
        '
        lciFrame3MT101EnAttenteDetailBenefNomBanque.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3MT101EnAttenteDetailBenefNomBanque.AppearanceItemCaption.Options.UseFont = True
        lciFrame3MT101EnAttenteDetailBenefNomBanque.Control = lblFrame3MT101EnAttenteDetailBenefNomBanque
        lciFrame3MT101EnAttenteDetailBenefNomBanque.CustomizationFormText = "LayoutControlItem11"
        lciFrame3MT101EnAttenteDetailBenefNomBanque.Location = New System.Drawing.Point(0, 0)
        lciFrame3MT101EnAttenteDetailBenefNomBanque.MaxSize = New System.Drawing.Size(0, 24)
        ' This page uses a 330 px minimum row width, higher than the first page's 310 and 277.
        ' This limits how far the splitter can squeeze either column.
        lciFrame3MT101EnAttenteDetailBenefNomBanque.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3MT101EnAttenteDetailBenefNomBanque.Name = "lciFrame3MT101EnAttenteDetailBenefNomBanque"
        lciFrame3MT101EnAttenteDetailBenefNomBanque.Size = New System.Drawing.Size(468, 24)
        lciFrame3MT101EnAttenteDetailBenefNomBanque.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101EnAttenteDetailBenefNomBanque.Text = "Nom :"
        ' The 128 px caption column on this page is narrower than the 143 px on the first page, so
        ' values here begin 15 px further left.
        lciFrame3MT101EnAttenteDetailBenefNomBanque.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3MT101EnAttenteDetailBenefAdresseBanque1
        '
        lciFrame3MT101EnAttenteDetailBenefAdresseBanque1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3MT101EnAttenteDetailBenefAdresseBanque1.AppearanceItemCaption.Options.UseFont = True
        lciFrame3MT101EnAttenteDetailBenefAdresseBanque1.Control = lblFrame3MT101EnAttenteDetailBenefAdresseBanque1
        lciFrame3MT101EnAttenteDetailBenefAdresseBanque1.CustomizationFormText = "LayoutControlItem12"
        lciFrame3MT101EnAttenteDetailBenefAdresseBanque1.Location = New System.Drawing.Point(0, 24)
        ' The first bank address row is fixed at 25 px, not 24, which is why its label is 21 px
        ' tall and the next row starts at 49.
        lciFrame3MT101EnAttenteDetailBenefAdresseBanque1.MaxSize = New System.Drawing.Size(0, 25)
        lciFrame3MT101EnAttenteDetailBenefAdresseBanque1.MinSize = New System.Drawing.Size(330, 25)
        lciFrame3MT101EnAttenteDetailBenefAdresseBanque1.Name = "lciFrame3MT101EnAttenteDetailBenefAdresseBanque1"
        lciFrame3MT101EnAttenteDetailBenefAdresseBanque1.Size = New System.Drawing.Size(468, 25)
        lciFrame3MT101EnAttenteDetailBenefAdresseBanque1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101EnAttenteDetailBenefAdresseBanque1.Text = "Adresse :"
        lciFrame3MT101EnAttenteDetailBenefAdresseBanque1.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3MT101EnAttenteDetailBenefAdresseBanque2
        '
        lciFrame3MT101EnAttenteDetailBenefAdresseBanque2.Control = lblFrame3MT101EnAttenteDetailBenefAdresseBanque2
        lciFrame3MT101EnAttenteDetailBenefAdresseBanque2.CustomizationFormText = "LayoutControlItem13"
        lciFrame3MT101EnAttenteDetailBenefAdresseBanque2.Location = New System.Drawing.Point(0, 49)
        lciFrame3MT101EnAttenteDetailBenefAdresseBanque2.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3MT101EnAttenteDetailBenefAdresseBanque2.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3MT101EnAttenteDetailBenefAdresseBanque2.Name = "lciFrame3MT101EnAttenteDetailBenefAdresseBanque2"
        lciFrame3MT101EnAttenteDetailBenefAdresseBanque2.Size = New System.Drawing.Size(468, 24)
        lciFrame3MT101EnAttenteDetailBenefAdresseBanque2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101EnAttenteDetailBenefAdresseBanque2.Text = " "
        lciFrame3MT101EnAttenteDetailBenefAdresseBanque2.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3MT101EnAttenteDetailBenefAdresseBanque3
        '
        lciFrame3MT101EnAttenteDetailBenefAdresseBanque3.Control = lblFrame3MT101EnAttenteDetailBenefAdresseBanque3
        lciFrame3MT101EnAttenteDetailBenefAdresseBanque3.CustomizationFormText = "LayoutControlItem14"
        ' Third bank address line at 49 + 24 = 73, with a fixed height of 25.
        lciFrame3MT101EnAttenteDetailBenefAdresseBanque3.Location = New System.Drawing.Point(0, 73)
        lciFrame3MT101EnAttenteDetailBenefAdresseBanque3.MaxSize = New System.Drawing.Size(0, 25)
        lciFrame3MT101EnAttenteDetailBenefAdresseBanque3.MinSize = New System.Drawing.Size(330, 25)
        lciFrame3MT101EnAttenteDetailBenefAdresseBanque3.Name = "lciFrame3MT101EnAttenteDetailBenefAdresseBanque3"
        lciFrame3MT101EnAttenteDetailBenefAdresseBanque3.Size = New System.Drawing.Size(468, 25)
        lciFrame3MT101EnAttenteDetailBenefAdresseBanque3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101EnAttenteDetailBenefAdresseBanque3.Text = " "
        lciFrame3MT101EnAttenteDetailBenefAdresseBanque3.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3MT101EnAttenteDetailBenefBIC
        '
        lciFrame3MT101EnAttenteDetailBenefBIC.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3MT101EnAttenteDetailBenefBIC.AppearanceItemCaption.Options.UseFont = True
        lciFrame3MT101EnAttenteDetailBenefBIC.Control = lblFrame3MT101EnAttenteDetailBenefBIC
        lciFrame3MT101EnAttenteDetailBenefBIC.CustomizationFormText = "LayoutControlItem15"
        ' BIC row at 73 + 25 = 98, 24 px tall.
        lciFrame3MT101EnAttenteDetailBenefBIC.Location = New System.Drawing.Point(0, 98)
        lciFrame3MT101EnAttenteDetailBenefBIC.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3MT101EnAttenteDetailBenefBIC.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3MT101EnAttenteDetailBenefBIC.Name = "lciFrame3MT101EnAttenteDetailBenefBIC"
        lciFrame3MT101EnAttenteDetailBenefBIC.Size = New System.Drawing.Size(468, 24)
        lciFrame3MT101EnAttenteDetailBenefBIC.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101EnAttenteDetailBenefBIC.Text = "BIC :"
        lciFrame3MT101EnAttenteDetailBenefBIC.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3MT101EnAttenteDetailBenefCodePays
        '
        lciFrame3MT101EnAttenteDetailBenefCodePays.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3MT101EnAttenteDetailBenefCodePays.AppearanceItemCaption.Options.UseFont = True
        lciFrame3MT101EnAttenteDetailBenefCodePays.Control = lblFrame3MT101EnAttenteDetailBenefCodePays
        lciFrame3MT101EnAttenteDetailBenefCodePays.CustomizationFormText = "LayoutControlItem16"
        ' Country-code row at 98 + 24 = 122, 25 px tall, ending at 147, the bottom of the bank
        ' group's rows.
        lciFrame3MT101EnAttenteDetailBenefCodePays.Location = New System.Drawing.Point(0, 122)
        lciFrame3MT101EnAttenteDetailBenefCodePays.MaxSize = New System.Drawing.Size(0, 25)
        lciFrame3MT101EnAttenteDetailBenefCodePays.MinSize = New System.Drawing.Size(330, 25)
        lciFrame3MT101EnAttenteDetailBenefCodePays.Name = "lciFrame3MT101EnAttenteDetailBenefCodePays"
        lciFrame3MT101EnAttenteDetailBenefCodePays.Size = New System.Drawing.Size(468, 25)
        lciFrame3MT101EnAttenteDetailBenefCodePays.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101EnAttenteDetailBenefCodePays.Text = "Code pays :"
        lciFrame3MT101EnAttenteDetailBenefCodePays.TextSize = New System.Drawing.Size(128, 13)
        '
        'lcgFrame3MT101EnAttenteDetailBenefDetailBenef
        '
        lcgFrame3MT101EnAttenteDetailBenefDetailBenef.CustomizationFormText = "Détail du bénéficiaire lié au vir. int sélectionné"
        ' Thirteen items, placed by Location, not by list order: code 0, name 24, spacer 48,
        ' account 58, IBAN 82, spacer 106, address 116, 140 and 164, telephone 188, spacer 212,
        ' national identifier 222, BDF country code 246.
        lcgFrame3MT101EnAttenteDetailBenefDetailBenef.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3MT101EnAttenteDetailBenefCodeBenef, lciFrame3MT101EnAttenteDetailBenefNomBenef, lciFrame3MT101EnAttenteDetailBenefCompteBancaire, esiFrame3MT101EnAttenteDetailBenef1, lciFrame3MT101EnAttenteDetailBenefIBAN, esiFrame3MT101EnAttenteDetailBenef2, lciFrame3MT101EnAttenteDetailBenefAdresseBenef1, lciFrame3MT101EnAttenteDetailBenefAdresseBenef2, lciFrame3MT101EnAttenteDetailBenefAdresseBenef3, lciFrame3MT101EnAttenteDetailBenefTelephone, esiFrame3MT101EnAttenteDetailBenef3, lciFrame3MT101EnAttenteDetailBenefIdentifiantNational, lciFrame3MT101EnAttenteDetailBenefCodePaysBDF})
        lcgFrame3MT101EnAttenteDetailBenefDetailBenef.Location = New System.Drawing.Point(0, 0)
        lcgFrame3MT101EnAttenteDetailBenefDetailBenef.Name = "lcgFrame3MT101EnAttenteDetailBenefDetailBenef"
        lcgFrame3MT101EnAttenteDetailBenefDetailBenef.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        ' Height 304 = rows ending at 246 + 24 = 270, plus 34. Width 504 leaves items 480 px wide.
        lcgFrame3MT101EnAttenteDetailBenefDetailBenef.Size = New System.Drawing.Size(504, 304)
        lcgFrame3MT101EnAttenteDetailBenefDetailBenef.Text = "Détail du bénéficiaire lié au MT101 sélectionné"
        '
        'lciFrame3MT101EnAttenteDetailBenefCodeBenef
        '
        lciFrame3MT101EnAttenteDetailBenefCodeBenef.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3MT101EnAttenteDetailBenefCodeBenef.AppearanceItemCaption.Options.UseFont = True
        lciFrame3MT101EnAttenteDetailBenefCodeBenef.Control = lblFrame3MT101EnAttenteDetailBenefCodeBenef
        lciFrame3MT101EnAttenteDetailBenefCodeBenef.CustomizationFormText = "LayoutControlItem1"
        ' Top row of the beneficiary column, at (0,0).
        lciFrame3MT101EnAttenteDetailBenefCodeBenef.Location = New System.Drawing.Point(0, 0)
        lciFrame3MT101EnAttenteDetailBenefCodeBenef.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3MT101EnAttenteDetailBenefCodeBenef.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3MT101EnAttenteDetailBenefCodeBenef.Name = "lciFrame3MT101EnAttenteDetailBenefCodeBenef"
        ' 480 = 504 − 24. This is the same padding rule as the other groups; with the 128 px
        ' caption it gives the 344 px value labels.
        lciFrame3MT101EnAttenteDetailBenefCodeBenef.Size = New System.Drawing.Size(480, 24)
        lciFrame3MT101EnAttenteDetailBenefCodeBenef.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101EnAttenteDetailBenefCodeBenef.Text = "Code bénéficiaire :"
        lciFrame3MT101EnAttenteDetailBenefCodeBenef.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3MT101EnAttenteDetailBenefNomBenef
        '
        lciFrame3MT101EnAttenteDetailBenefNomBenef.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3MT101EnAttenteDetailBenefNomBenef.AppearanceItemCaption.Options.UseFont = True
        lciFrame3MT101EnAttenteDetailBenefNomBenef.Control = lblFrame3MT101EnAttenteDetailBenefNomBenef
        lciFrame3MT101EnAttenteDetailBenefNomBenef.CustomizationFormText = "LayoutControlItem2"
        ' Name row at 24, directly under the code. The two form a block that the first spacer
        ' closes at 48.
        lciFrame3MT101EnAttenteDetailBenefNomBenef.Location = New System.Drawing.Point(0, 24)
        lciFrame3MT101EnAttenteDetailBenefNomBenef.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3MT101EnAttenteDetailBenefNomBenef.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3MT101EnAttenteDetailBenefNomBenef.Name = "lciFrame3MT101EnAttenteDetailBenefNomBenef"
        lciFrame3MT101EnAttenteDetailBenefNomBenef.Size = New System.Drawing.Size(480, 24)
        lciFrame3MT101EnAttenteDetailBenefNomBenef.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101EnAttenteDetailBenefNomBenef.Text = "Nom ou raison sociale :"
        lciFrame3MT101EnAttenteDetailBenefNomBenef.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3MT101EnAttenteDetailBenefCompteBancaire
        '
        lciFrame3MT101EnAttenteDetailBenefCompteBancaire.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3MT101EnAttenteDetailBenefCompteBancaire.AppearanceItemCaption.Options.UseFont = True
        lciFrame3MT101EnAttenteDetailBenefCompteBancaire.Control = lblFrame3MT101EnAttenteDetailBenefCompteBancaire
        lciFrame3MT101EnAttenteDetailBenefCompteBancaire.CustomizationFormText = "LayoutControlItem3"
        ' Bank-account row at 58, after the 10 px spacer from 48 to 58.
        lciFrame3MT101EnAttenteDetailBenefCompteBancaire.Location = New System.Drawing.Point(0, 58)
        lciFrame3MT101EnAttenteDetailBenefCompteBancaire.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3MT101EnAttenteDetailBenefCompteBancaire.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3MT101EnAttenteDetailBenefCompteBancaire.Name = "lciFrame3MT101EnAttenteDetailBenefCompteBancaire"
        lciFrame3MT101EnAttenteDetailBenefCompteBancaire.Size = New System.Drawing.Size(480, 24)
        lciFrame3MT101EnAttenteDetailBenefCompteBancaire.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101EnAttenteDetailBenefCompteBancaire.Text = "Compte bancaire :"
        lciFrame3MT101EnAttenteDetailBenefCompteBancaire.TextSize = New System.Drawing.Size(128, 13)
        '
        'esiFrame3MT101EnAttenteDetailBenef1
        '
        esiFrame3MT101EnAttenteDetailBenef1.CustomizationFormText = "EmptySpaceItem3"
        ' First spacer of the beneficiary column, with its height fixed at 10 by equal minimum and
        ' maximum heights.
        esiFrame3MT101EnAttenteDetailBenef1.Location = New System.Drawing.Point(0, 48)
        esiFrame3MT101EnAttenteDetailBenef1.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3MT101EnAttenteDetailBenef1.MinSize = New System.Drawing.Size(1, 10)
        esiFrame3MT101EnAttenteDetailBenef1.Name = "esiFrame3MT101EnAttenteDetailBenef1"
        esiFrame3MT101EnAttenteDetailBenef1.Size = New System.Drawing.Size(480, 10)
        esiFrame3MT101EnAttenteDetailBenef1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3MT101EnAttenteDetailBenef1.Text = "esiFrame3MT101EnAttenteDetailBenef1"
        esiFrame3MT101EnAttenteDetailBenef1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame3MT101EnAttenteDetailBenefIBAN
        '
        lciFrame3MT101EnAttenteDetailBenefIBAN.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3MT101EnAttenteDetailBenefIBAN.AppearanceItemCaption.Options.UseFont = True
        lciFrame3MT101EnAttenteDetailBenefIBAN.Control = lblFrame3MT101EnAttenteDetailBenefIBAN
        lciFrame3MT101EnAttenteDetailBenefIBAN.CustomizationFormText = "LayoutControlItem4"
        ' IBAN/BBAN row at 82. Together with the account row above, it forms the banking block.
        lciFrame3MT101EnAttenteDetailBenefIBAN.Location = New System.Drawing.Point(0, 82)
        lciFrame3MT101EnAttenteDetailBenefIBAN.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3MT101EnAttenteDetailBenefIBAN.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3MT101EnAttenteDetailBenefIBAN.Name = "lciFrame3MT101EnAttenteDetailBenefIBAN"
        lciFrame3MT101EnAttenteDetailBenefIBAN.Size = New System.Drawing.Size(480, 24)
        lciFrame3MT101EnAttenteDetailBenefIBAN.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101EnAttenteDetailBenefIBAN.Text = "IBAN / BBAN :"
        lciFrame3MT101EnAttenteDetailBenefIBAN.TextSize = New System.Drawing.Size(128, 13)
        '
        'esiFrame3MT101EnAttenteDetailBenef2
        '
        esiFrame3MT101EnAttenteDetailBenef2.CustomizationFormText = "EmptySpaceItem4"
        ' Second spacer, 106 to 116, before the three address lines.
        esiFrame3MT101EnAttenteDetailBenef2.Location = New System.Drawing.Point(0, 106)
        esiFrame3MT101EnAttenteDetailBenef2.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3MT101EnAttenteDetailBenef2.MinSize = New System.Drawing.Size(1, 10)
        esiFrame3MT101EnAttenteDetailBenef2.Name = "esiFrame3MT101EnAttenteDetailBenef2"
        esiFrame3MT101EnAttenteDetailBenef2.Size = New System.Drawing.Size(480, 10)
        esiFrame3MT101EnAttenteDetailBenef2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3MT101EnAttenteDetailBenef2.Text = "esiFrame3MT101EnAttenteDetailBenef2"
        esiFrame3MT101EnAttenteDetailBenef2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame3MT101EnAttenteDetailBenefAdresseBenef1
        '
        lciFrame3MT101EnAttenteDetailBenefAdresseBenef1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3MT101EnAttenteDetailBenefAdresseBenef1.AppearanceItemCaption.Options.UseFont = True
        lciFrame3MT101EnAttenteDetailBenefAdresseBenef1.Control = lblFrame3MT101EnAttenteDetailBenefAdresseBenef1
        lciFrame3MT101EnAttenteDetailBenefAdresseBenef1.CustomizationFormText = "LayoutControlItem5"
        ' First address line with its bold caption, at 116.
        lciFrame3MT101EnAttenteDetailBenefAdresseBenef1.Location = New System.Drawing.Point(0, 116)
        lciFrame3MT101EnAttenteDetailBenefAdresseBenef1.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3MT101EnAttenteDetailBenefAdresseBenef1.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3MT101EnAttenteDetailBenefAdresseBenef1.Name = "lciFrame3MT101EnAttenteDetailBenefAdresseBenef1"
        lciFrame3MT101EnAttenteDetailBenefAdresseBenef1.Size = New System.Drawing.Size(480, 24)
        lciFrame3MT101EnAttenteDetailBenefAdresseBenef1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101EnAttenteDetailBenefAdresseBenef1.Text = "Adresse :"
        lciFrame3MT101EnAttenteDetailBenefAdresseBenef1.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3MT101EnAttenteDetailBenefAdresseBenef2
        '
        lciFrame3MT101EnAttenteDetailBenefAdresseBenef2.Control = lblFrame3MT101EnAttenteDetailBenefAdresseBenef2
        lciFrame3MT101EnAttenteDetailBenefAdresseBenef2.CustomizationFormText = "LayoutControlItem6"
        ' Second address line at 140, with a blank caption.
        lciFrame3MT101EnAttenteDetailBenefAdresseBenef2.Location = New System.Drawing.Point(0, 140)
        lciFrame3MT101EnAttenteDetailBenefAdresseBenef2.MaxSize = New System.Drawing.Size(0, 24)
        ' The two continuation address rows have a minimum width of 334, 4 px more than the other
        ' rows on this page. The widest minimum sets how far the splitter can narrow the column.
        lciFrame3MT101EnAttenteDetailBenefAdresseBenef2.MinSize = New System.Drawing.Size(334, 24)
        lciFrame3MT101EnAttenteDetailBenefAdresseBenef2.Name = "lciFrame3MT101EnAttenteDetailBenefAdresseBenef2"
        lciFrame3MT101EnAttenteDetailBenefAdresseBenef2.Size = New System.Drawing.Size(480, 24)
        lciFrame3MT101EnAttenteDetailBenefAdresseBenef2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101EnAttenteDetailBenefAdresseBenef2.Text = " "
        lciFrame3MT101EnAttenteDetailBenefAdresseBenef2.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3MT101EnAttenteDetailBenefAdresseBenef3
        '
        lciFrame3MT101EnAttenteDetailBenefAdresseBenef3.Control = lblFrame3MT101EnAttenteDetailBenefAdresseBenef3
        lciFrame3MT101EnAttenteDetailBenefAdresseBenef3.CustomizationFormText = "LayoutControlItem7"
        ' Third address line at 164, blank caption, minimum width 334.
        lciFrame3MT101EnAttenteDetailBenefAdresseBenef3.Location = New System.Drawing.Point(0, 164)
        lciFrame3MT101EnAttenteDetailBenefAdresseBenef3.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3MT101EnAttenteDetailBenefAdresseBenef3.MinSize = New System.Drawing.Size(334, 24)
        lciFrame3MT101EnAttenteDetailBenefAdresseBenef3.Name = "lciFrame3MT101EnAttenteDetailBenefAdresseBenef3"
        lciFrame3MT101EnAttenteDetailBenefAdresseBenef3.Size = New System.Drawing.Size(480, 24)
        lciFrame3MT101EnAttenteDetailBenefAdresseBenef3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101EnAttenteDetailBenefAdresseBenef3.Text = " "
        lciFrame3MT101EnAttenteDetailBenefAdresseBenef3.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3MT101EnAttenteDetailBenefTelephone
        '
        lciFrame3MT101EnAttenteDetailBenefTelephone.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3MT101EnAttenteDetailBenefTelephone.AppearanceItemCaption.Options.UseFont = True
        lciFrame3MT101EnAttenteDetailBenefTelephone.Control = lblFrame3MT101EnAttenteDetailBenefTelephone
        lciFrame3MT101EnAttenteDetailBenefTelephone.CustomizationFormText = "LayoutControlItem8"
        ' Telephone row at 188, ending at 212 where the third spacer begins.
        lciFrame3MT101EnAttenteDetailBenefTelephone.Location = New System.Drawing.Point(0, 188)
        lciFrame3MT101EnAttenteDetailBenefTelephone.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3MT101EnAttenteDetailBenefTelephone.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3MT101EnAttenteDetailBenefTelephone.Name = "lciFrame3MT101EnAttenteDetailBenefTelephone"
        lciFrame3MT101EnAttenteDetailBenefTelephone.Size = New System.Drawing.Size(480, 24)
        lciFrame3MT101EnAttenteDetailBenefTelephone.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101EnAttenteDetailBenefTelephone.Text = "Téléphone :"
        lciFrame3MT101EnAttenteDetailBenefTelephone.TextSize = New System.Drawing.Size(128, 13)
        '
        'esiFrame3MT101EnAttenteDetailBenef3
        '
        esiFrame3MT101EnAttenteDetailBenef3.CustomizationFormText = "EmptySpaceItem5"
        ' Third spacer, 212 to 222, separating the contact rows from the identifier rows.
        esiFrame3MT101EnAttenteDetailBenef3.Location = New System.Drawing.Point(0, 212)
        esiFrame3MT101EnAttenteDetailBenef3.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3MT101EnAttenteDetailBenef3.MinSize = New System.Drawing.Size(1, 10)
        esiFrame3MT101EnAttenteDetailBenef3.Name = "esiFrame3MT101EnAttenteDetailBenef3"
        esiFrame3MT101EnAttenteDetailBenef3.Size = New System.Drawing.Size(480, 10)
        esiFrame3MT101EnAttenteDetailBenef3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3MT101EnAttenteDetailBenef3.Text = "esiFrame3MT101EnAttenteDetailBenef3"
        esiFrame3MT101EnAttenteDetailBenef3.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame3MT101EnAttenteDetailBenefIdentifiantNational
        '
        lciFrame3MT101EnAttenteDetailBenefIdentifiantNational.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3MT101EnAttenteDetailBenefIdentifiantNational.AppearanceItemCaption.Options.UseFont = True
        ' This item, named with the IdentifiantNational spelling, hosts the label named with the
        ' IdentenfiantNational spelling.
        lciFrame3MT101EnAttenteDetailBenefIdentifiantNational.Control = lblFrame3MT101EnAttenteDetailBenefIdentenfiantNational
        lciFrame3MT101EnAttenteDetailBenefIdentifiantNational.CustomizationFormText = "LayoutControlItem9"
        lciFrame3MT101EnAttenteDetailBenefIdentifiantNational.Location = New System.Drawing.Point(0, 222)
        lciFrame3MT101EnAttenteDetailBenefIdentifiantNational.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3MT101EnAttenteDetailBenefIdentifiantNational.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3MT101EnAttenteDetailBenefIdentifiantNational.Name = "lciFrame3MT101EnAttenteDetailBenefIdentifiantNational"
        lciFrame3MT101EnAttenteDetailBenefIdentifiantNational.Size = New System.Drawing.Size(480, 24)
        lciFrame3MT101EnAttenteDetailBenefIdentifiantNational.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101EnAttenteDetailBenefIdentifiantNational.Text = "Identifiant national :"
        lciFrame3MT101EnAttenteDetailBenefIdentifiantNational.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3MT101EnAttenteDetailBenefCodePaysBDF
        '
        lciFrame3MT101EnAttenteDetailBenefCodePaysBDF.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3MT101EnAttenteDetailBenefCodePaysBDF.AppearanceItemCaption.Options.UseFont = True
        lciFrame3MT101EnAttenteDetailBenefCodePaysBDF.Control = lblFrame3MT101EnAttenteDetailBenefCodePaysBDF
        lciFrame3MT101EnAttenteDetailBenefCodePaysBDF.CustomizationFormText = "LayoutControlItem10"
        ' Last row of the column, at 246. 246 + 24 = 270 plus 34 gives the 304 px group height.
        lciFrame3MT101EnAttenteDetailBenefCodePaysBDF.Location = New System.Drawing.Point(0, 246)
        lciFrame3MT101EnAttenteDetailBenefCodePaysBDF.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3MT101EnAttenteDetailBenefCodePaysBDF.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3MT101EnAttenteDetailBenefCodePaysBDF.Name = "lciFrame3MT101EnAttenteDetailBenefCodePaysBDF"
        lciFrame3MT101EnAttenteDetailBenefCodePaysBDF.Size = New System.Drawing.Size(480, 24)
        lciFrame3MT101EnAttenteDetailBenefCodePaysBDF.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101EnAttenteDetailBenefCodePaysBDF.Text = "Code pays BDF :"
        lciFrame3MT101EnAttenteDetailBenefCodePaysBDF.TextSize = New System.Drawing.Size(128, 13)
        '
        'pcFrame3MT101EnAttente
        '
        pcFrame3MT101EnAttente.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The tab control becomes the panel's only child here, which completes the chain from host
        ' to panel to tab control to pages to layout controls.
        pcFrame3MT101EnAttente.Controls.Add(xtcFrame3MT101EnAttente)
        ' The panel fills kpFrame3_RFT1, so the 1009 by 350 size below is only a starting value;
        ' the host's size decides the real one.
        pcFrame3MT101EnAttente.Dock = System.Windows.Forms.DockStyle.Fill
        pcFrame3MT101EnAttente.Location = New System.Drawing.Point(0, 0)
        pcFrame3MT101EnAttente.Name = "pcFrame3MT101EnAttente"
        pcFrame3MT101EnAttente.Size = New System.Drawing.Size(1009, 350)
        pcFrame3MT101EnAttente.TabIndex = 5
        '
        'gfrmMainForm.kpFrame3_RFT1
        '
        gfrmMainForm.kpFrame3_RFT1.Controls.Add(pcFrame3MT101EnAttente)
        ' EndInit is called on the same components that received BeginInit, outermost first. Each
        ' component now applies the properties it deferred.
        CType(xtcFrame3MT101EnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(False) re-enables layout without running a pass yet. The inner controls are
        ' laid out once, when the panel and the host resume with True at the end.
        xtcFrame3MT101EnAttente.ResumeLayout(False)
        xtpFrame3MT101EnAttenteDetailVirement.ResumeLayout(False)
        ' The virement LayoutControl ends its initialization before its items. It receives EndInit
        ' and then ResumeLayout, mirroring the order in which it was suspended.
        CType(lcFrame3MT101EnAttenteDetailVirement, System.ComponentModel.ISupportInitialize).EndInit()
        lcFrame3MT101EnAttenteDetailVirement.ResumeLayout(False)
        ' Closes the memo's Properties bracket, which applies the deferred read-only, border,
        ' scroll-bar and back-color settings.
        CType(meFrame3MT101EnAttenteDetailVirementMotif.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3MT101EnAttenteDetailVirement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3MT101EnAttenteDetailVirement4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3MT101EnAttenteDetailVirementDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3MT101EnAttenteDetailVirement3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101EnAttenteDetailVirementModeReglement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101EnAttenteDetailVirementFrais, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101EnAttenteDetailVirementCodeEco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101EnAttenteDetailVirementCodePays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3MT101EnAttenteDetailVirement2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101EnAttenteDetailVirementReference, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101EnAttenteDetailVirementExecutionPrev, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3MT101EnAttenteDetailVirement1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101EnAttenteDetailVirementEquivalent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101EnAttenteDetailVirementMontant, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101EnAttenteDetailVirementMotif, System.ComponentModel.ISupportInitialize).EndInit()
        CType(siFrame3MT101EnAttente2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3MT101EnAttenteDetailVirement5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3MT101EnAttenteDetailVirementOption, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101EnAttenteDetailVirementReseignementsCompl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101EnAttenteDetailVirementAchatDevise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3MT101EnAttenteDetailVirementBanqueIntermediaire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101EnAttenteDetailVirementNomBqeInter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101EnAttenteDetailVirementAD1BqeInter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101EnAttenteDetailVirementAD2BqeInter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101EnAttenteDetailVirementAD3BqeInter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101EnAttenteDetailVirementCodePaysBqeInter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101EnAttenteDetailVirementBICBqeInter, System.ComponentModel.ISupportInitialize).EndInit()
        ' The beneficiary page and its layout objects are resumed the same way as the first page,
        ' still without a layout pass.
        xtpFrame3MT101EnAttenteDetailBenef.ResumeLayout(False)
        CType(lcFrame3MT101EnAttenteDetailBenef, System.ComponentModel.ISupportInitialize).EndInit()
        lcFrame3MT101EnAttenteDetailBenef.ResumeLayout(False)
        CType(lcgFrame3MT101EnAttenteDetailBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3MT101EnAttenteDetailBenef4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(siFrame3MT101EnAttente1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3MT101EnAttenteDetailBenef5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3MT101EnAttenteDetailBenefDetailBanque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101EnAttenteDetailBenefNomBanque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101EnAttenteDetailBenefAdresseBanque1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101EnAttenteDetailBenefAdresseBanque2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101EnAttenteDetailBenefAdresseBanque3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101EnAttenteDetailBenefBIC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101EnAttenteDetailBenefCodePays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3MT101EnAttenteDetailBenefDetailBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101EnAttenteDetailBenefCodeBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101EnAttenteDetailBenefNomBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101EnAttenteDetailBenefCompteBancaire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3MT101EnAttenteDetailBenef1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101EnAttenteDetailBenefIBAN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3MT101EnAttenteDetailBenef2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101EnAttenteDetailBenefAdresseBenef1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101EnAttenteDetailBenefAdresseBenef2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101EnAttenteDetailBenefAdresseBenef3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101EnAttenteDetailBenefTelephone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3MT101EnAttenteDetailBenef3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101EnAttenteDetailBenefIdentifiantNational, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101EnAttenteDetailBenefCodePaysBDF, System.ComponentModel.ISupportInitialize).EndInit()
        ' The panel's initialization bracket closes last among the panel and its descendants,
        ' after everything inside it is complete.
        CType(pcFrame3MT101EnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) runs the deferred layout pass for the panel and its subtree, so the
        ' tab control and both pages are sized to the panel.
        pcFrame3MT101EnAttente.ResumeLayout(True)
        ' Resuming the host last with a layout pass sizes the newly added panel to fill
        ' kpFrame3_RFT1. Moving this call earlier would lay out a panel whose children are not yet
        ' initialized.
        gfrmMainForm.kpFrame3_RFT1.ResumeLayout(True)

    End Sub


End Module
