' Builds the two-tab detail pane that sits inside General.gfrmMainForm.kpFrame3_34 for the
' selected European transfer. The first tab in order shows the linked beneficiary's identity and
' contact lines beside their bank's name, address, BIC and country code. The second tab shows the
' transfer's amount, equivalent, bank account, IBAN, country code, reference and reason.
' CreerDetailVIREUR_GROUPE_BENEF creates every control and layout item and freezes them with
' BeginInit and SuspendLayout. It then sets their properties and links them into layout groups,
' attaches the tab control to the panel, and releases everything with EndInit and ResumeLayout. It
' assigns no displayed values, but the fields it sets keep a reference to every control after it
' returns.
Imports DevExpress.XtraCharts
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Collections.Generic
Imports DevExpress.XtraLayout
Imports DevExpress.XtraEditors
Imports System.Data.OleDb
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports ComponentFactory.Krypton.Toolkit
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraPrinting
Imports Microsoft.Office.Interop
Imports TurboDLL
Imports TurboComptaUtil
Imports SuiteEntreprise.ConstantesGlobales
Imports DevExpress.XtraScheduler
Imports totalcmd
Imports System.Net.Mail

Partial Module Details

    ''' <summary>
    ''' Creates the whole control tree from scratch on every call by assigning new instances to the
    ''' same fields, so any earlier instances are no longer reachable through them. Nothing here
    ''' removes children already present in kpFrame3_34. The order of steps is create, freeze,
    ''' configure and link, attach to the panel, then unfreeze.
    ''' </summary>
    Public Sub CreerDetailVIREUR_GROUPE_BENEF()
        ' Root of the pane. The tab control is docked into kpFrame3_34 near the end and holds both
        ' tab pages.
        xtcFrame3VirEuroGroupeDeBenef = New DevExpress.XtraTab.XtraTabControl
        xtpFrame3VirEuroGroupeDeBenefDetailVirement = New DevExpress.XtraTab.XtraTabPage
        lcFrame3VirEuroGroupeDeBenefDetailVirement = New DevExpress.XtraLayout.LayoutControl
        ' The transfer-tab values are all shown in LabelControl instances except the reason, which
        ' uses a MemoEdit so that several lines fit. This method gives none of them any text.
        lblFrame3VirEuroGroupeDeBenefDetailVirementIBAN = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEuroGroupeDeBenefDetailVirementCompteBancaire = New DevExpress.XtraEditors.LabelControl
        ' The reason field is the only editor in the pane, and it is made read-only further down.
        meFrame3VirEuroGroupeDeBenefDetailVirementMotif = New DevExpress.XtraEditors.MemoEdit
        lblFrame3VirEuroGroupeDeBenefDetailVirementCodePays = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEuroGroupeDeBenefDetailVirementReference = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEuroGroupeDeBenefDetailVirementEquivalent = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEuroGroupeDeBenefDetailVirementMontant = New DevExpress.XtraEditors.LabelControl
        ' Each tab page gets its own LayoutControl with an invisible root group, a visible
        ' captioned group for the fields, and spacer items that soak up leftover height.
        lcgFrame3VirEuroGroupeDeBenefDetailVirement = New DevExpress.XtraLayout.LayoutControlGroup
        ' EmptySpaceItem instances either make fixed 10-pixel gaps between field blocks or fill
        ' the space left under a group when the page grows.
        esiFrame3VirEuroGroupeDeBenefDetailVirement4 = New DevExpress.XtraLayout.EmptySpaceItem
        lcgFrame3VirEuroGroupeDeBenefDetailVirementDetail = New DevExpress.XtraLayout.LayoutControlGroup
        esiFrame3VirEuroGroupeDeBenefDetailVirement3 = New DevExpress.XtraLayout.EmptySpaceItem
        ' Each LayoutControlItem pairs one caption with one label or memo. Its Location and Size
        ' inside its group decide where that control ends up.
        lciFrame3VirEuroGroupeDeBenefDetailVirementCodePays = New DevExpress.XtraLayout.LayoutControlItem
        esiFrame3VirEuroGroupeDeBenefDetailVirement2 = New DevExpress.XtraLayout.EmptySpaceItem
        lciFrame3VirEuroGroupeDeBenefDetailVirementEquivalent = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirEuroGroupeDeBenefDetailVirementMontant = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirEuroGroupeDeBenefDetailVirementMotif = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirEuroGroupeDeBenefDetailVirementReference = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirEuroGroupeDeBenefDetailVirementCompteBancaire = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirEuroGroupeDeBenefDetailVirementIBAN = New DevExpress.XtraLayout.LayoutControlItem
        ' The beneficiary page mirrors the transfer page's structure, but splits its root into two
        ' columns divided by a splitter.
        xtpFrame3VirEuroGroupeDeBenefDetailBenef = New DevExpress.XtraTab.XtraTabPage
        lcFrame3VirEuroGroupeDeBenefDetailBenef = New DevExpress.XtraLayout.LayoutControl
        lblFrame3VirEuroGroupeDeBenefDetailBenefEmail = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEuroGroupeDeBenefDetailBenefCodePays = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEuroGroupeDeBenefDetailBenefBIC = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque3 = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque2 = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque1 = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEuroGroupeDeBenefDetailBenefNomBanque = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEuroGroupeDeBenefDetailBenefCodePaysBDF = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEuroGroupeDeBenefDetailBenefIdentenfiantNational = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEuroGroupeDeBenefDetailBenefTelephone = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef3 = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef2 = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef1 = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEuroGroupeDeBenefDetailBenefNomBenef = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEuroGroupeDeBenefDetailBenefCodeBenef = New DevExpress.XtraEditors.LabelControl
        lcgFrame3VirEuroGroupeDeBenefDetailBenef = New DevExpress.XtraLayout.LayoutControlGroup
        esiFrame3VirEuroGroupeDeBenefDetailBenef4 = New DevExpress.XtraLayout.EmptySpaceItem
        ' The only SplitterItem in the pane sits between the beneficiary column and the bank
        ' column.
        siFrame3VirEuroGroupeDeBenef = New DevExpress.XtraLayout.SplitterItem
        esiFrame3VirEuroGroupeDeBenefDetailBenef5 = New DevExpress.XtraLayout.EmptySpaceItem
        lcgFrame3VirEuroGroupeDeBenefDetailBenefDetailBanque = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3VirEuroGroupeDeBenefDetailBenefNomBanque = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque1 = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque2 = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque3 = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirEuroGroupeDeBenefDetailBenefBIC = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirEuroGroupeDeBenefDetailBenefCodePays = New DevExpress.XtraLayout.LayoutControlItem
        lcgFrame3VirEuroGroupeDeBenefDetailBenefDetailBenef = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3VirEuroGroupeDeBenefDetailBenefCodeBenef = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirEuroGroupeDeBenefDetailBenefNomBenef = New DevExpress.XtraLayout.LayoutControlItem
        esiFrame3VirEuroGroupeDeBenefDetailBenef1 = New DevExpress.XtraLayout.EmptySpaceItem
        lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef1 = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef2 = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef3 = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirEuroGroupeDeBenefDetailBenefTelephone = New DevExpress.XtraLayout.LayoutControlItem
        esiFrame3VirEuroGroupeDeBenefDetailBenef3 = New DevExpress.XtraLayout.EmptySpaceItem
        lciFrame3VirEuroGroupeDeBenefDetailBenefIdentifiantNational = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirEuroGroupeDeBenefDetailBenefCodePaysBDF = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirEuroGroupeDeBenefDetailBenefEmail = New DevExpress.XtraLayout.LayoutControlItem
        ' BeginInit on every ISupportInitialize component defers each one's internal
        ' initialization until the matching EndInit. Property values set in between may therefore
        ' refer to objects that are not yet fully wired, such as pages not yet in TabPages.
        CType(xtcFrame3VirEuroGroupeDeBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        ' SuspendLayout on the tab control, the pages and both layout controls stops layout passes
        ' while dozens of Location and Size values change. It is paired with ResumeLayout at the
        ' end of the method.
        xtcFrame3VirEuroGroupeDeBenef.SuspendLayout()
        xtpFrame3VirEuroGroupeDeBenefDetailVirement.SuspendLayout()
        CType(lcFrame3VirEuroGroupeDeBenefDetailVirement, System.ComponentModel.ISupportInitialize).BeginInit()
        lcFrame3VirEuroGroupeDeBenefDetailVirement.SuspendLayout()
        ' The memo's Properties object has its own BeginInit and EndInit pair, separate from the
        ' memo control itself.
        CType(meFrame3VirEuroGroupeDeBenefDetailVirementMotif.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3VirEuroGroupeDeBenefDetailVirement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3VirEuroGroupeDeBenefDetailVirement4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3VirEuroGroupeDeBenefDetailVirementDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3VirEuroGroupeDeBenefDetailVirement3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroGroupeDeBenefDetailVirementCodePays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3VirEuroGroupeDeBenefDetailVirement2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroGroupeDeBenefDetailVirementEquivalent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroGroupeDeBenefDetailVirementMontant, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroGroupeDeBenefDetailVirementMotif, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroGroupeDeBenefDetailVirementReference, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroGroupeDeBenefDetailVirementCompteBancaire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroGroupeDeBenefDetailVirementIBAN, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The beneficiary page and its layout control are frozen after the transfer page's whole
        ' item set, following the same per-page order used for EndInit later.
        xtpFrame3VirEuroGroupeDeBenefDetailBenef.SuspendLayout()
        CType(lcFrame3VirEuroGroupeDeBenefDetailBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        lcFrame3VirEuroGroupeDeBenefDetailBenef.SuspendLayout()
        CType(lcgFrame3VirEuroGroupeDeBenefDetailBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3VirEuroGroupeDeBenefDetailBenef4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(siFrame3VirEuroGroupeDeBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3VirEuroGroupeDeBenefDetailBenef5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3VirEuroGroupeDeBenefDetailBenefDetailBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroGroupeDeBenefDetailBenefNomBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroGroupeDeBenefDetailBenefBIC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroGroupeDeBenefDetailBenefCodePays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3VirEuroGroupeDeBenefDetailBenefDetailBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroGroupeDeBenefDetailBenefCodeBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroGroupeDeBenefDetailBenefNomBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3VirEuroGroupeDeBenefDetailBenef1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroGroupeDeBenefDetailBenefTelephone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3VirEuroGroupeDeBenefDetailBenef3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroGroupeDeBenefDetailBenefIdentifiantNational, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroGroupeDeBenefDetailBenefCodePaysBDF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroGroupeDeBenefDetailBenefEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The host panel is frozen as well, so adding the tab control to it later does not trigger
        ' a layout before the whole tree is unfrozen.
        General.gfrmMainForm.kpFrame3_34.SuspendLayout()
        '
        'xtcFrame3VirEuroGroupeDeBenef
        '
        xtcFrame3VirEuroGroupeDeBenef.Dock = System.Windows.Forms.DockStyle.Fill
        ' Tab headers sit on the right edge instead of the top, which is why the page height (283)
        ' is close to the control's, while the width shrinks from 842 to 834.
        xtcFrame3VirEuroGroupeDeBenef.HeaderLocation = DevExpress.XtraTab.TabHeaderLocation.Right
        xtcFrame3VirEuroGroupeDeBenef.Location = New System.Drawing.Point(0, 0)
        xtcFrame3VirEuroGroupeDeBenef.Name = "xtcFrame3VirEuroGroupeDeBenef"
        ' The transfer page is chosen as the selected page, although TabPages.AddRange below
        ' places it second. The assignment happens while the control is still between BeginInit
        ' and EndInit.
        xtcFrame3VirEuroGroupeDeBenef.SelectedTabPage = xtpFrame3VirEuroGroupeDeBenefDetailVirement
        ' Initial size only. Dock Fill makes the control take the size of kpFrame3_34 once layout
        ' resumes.
        xtcFrame3VirEuroGroupeDeBenef.Size = New System.Drawing.Size(842, 312)
        xtcFrame3VirEuroGroupeDeBenef.TabIndex = 3
        ' The array order sets tab order: the beneficiary page is index 0 and the transfer page
        ' index 1.
        xtcFrame3VirEuroGroupeDeBenef.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {xtpFrame3VirEuroGroupeDeBenefDetailBenef, xtpFrame3VirEuroGroupeDeBenefDetailVirement})
        '
        'xtpFrame3VirEuroGroupeDeBenefDetailVirement
        '
        xtpFrame3VirEuroGroupeDeBenefDetailVirement.Controls.Add(lcFrame3VirEuroGroupeDeBenefDetailVirement)
        xtpFrame3VirEuroGroupeDeBenefDetailVirement.Name = "xtpFrame3VirEuroGroupeDeBenefDetailVirement"
        xtpFrame3VirEuroGroupeDeBenefDetailVirement.Size = New System.Drawing.Size(834, 283)
        ' Tab header caption for the transfer page.
        xtpFrame3VirEuroGroupeDeBenefDetailVirement.Text = "Détail du virement européen"
        '
        'lcFrame3VirEuroGroupeDeBenefDetailVirement
        '
        lcFrame3VirEuroGroupeDeBenefDetailVirement.AllowCustomizationMenu = False
        ' Every label and the memo must be children of the layout control before a
        ' LayoutControlItem can host them through its Control property. The order of these Add
        ' calls does not decide where they appear.
        lcFrame3VirEuroGroupeDeBenefDetailVirement.Controls.Add(lblFrame3VirEuroGroupeDeBenefDetailVirementIBAN)
        lcFrame3VirEuroGroupeDeBenefDetailVirement.Controls.Add(lblFrame3VirEuroGroupeDeBenefDetailVirementCompteBancaire)
        lcFrame3VirEuroGroupeDeBenefDetailVirement.Controls.Add(meFrame3VirEuroGroupeDeBenefDetailVirementMotif)
        lcFrame3VirEuroGroupeDeBenefDetailVirement.Controls.Add(lblFrame3VirEuroGroupeDeBenefDetailVirementCodePays)
        lcFrame3VirEuroGroupeDeBenefDetailVirement.Controls.Add(lblFrame3VirEuroGroupeDeBenefDetailVirementReference)
        lcFrame3VirEuroGroupeDeBenefDetailVirement.Controls.Add(lblFrame3VirEuroGroupeDeBenefDetailVirementEquivalent)
        lcFrame3VirEuroGroupeDeBenefDetailVirement.Controls.Add(lblFrame3VirEuroGroupeDeBenefDetailVirementMontant)
        ' Filling the page means the root group is resized with the page, and the bottom filler
        ' item takes up any extra height.
        lcFrame3VirEuroGroupeDeBenefDetailVirement.Dock = System.Windows.Forms.DockStyle.Fill
        lcFrame3VirEuroGroupeDeBenefDetailVirement.Location = New System.Drawing.Point(0, 0)
        lcFrame3VirEuroGroupeDeBenefDetailVirement.Name = "lcFrame3VirEuroGroupeDeBenefDetailVirement"
        ' Root links the layout control to its top group. Every item below hangs from this group,
        ' directly or through the captioned detail group.
        lcFrame3VirEuroGroupeDeBenefDetailVirement.Root = lcgFrame3VirEuroGroupeDeBenefDetailVirement
        lcFrame3VirEuroGroupeDeBenefDetailVirement.Size = New System.Drawing.Size(834, 283)
        lcFrame3VirEuroGroupeDeBenefDetailVirement.TabIndex = 0
        ' Internal text of the layout control. It is not shown as a caption.
        lcFrame3VirEuroGroupeDeBenefDetailVirement.Text = "LayoutControl2"
        '
        'lblFrame3VirEuroGroupeDeBenefDetailVirementIBAN
        '
        lblFrame3VirEuroGroupeDeBenefDetailVirementIBAN.Location = New System.Drawing.Point(113, 104)
        lblFrame3VirEuroGroupeDeBenefDetailVirementIBAN.Name = "lblFrame3VirEuroGroupeDeBenefDetailVirementIBAN"
        ' The layout control recomputes this bounds rectangle from the owning item. A label that
        ' ends at 113 + 707 = 820 stays inside the 834-pixel page.
        lblFrame3VirEuroGroupeDeBenefDetailVirementIBAN.Size = New System.Drawing.Size(707, 20)
        ' Setting StyleController to the layout control makes the label take its appearance from
        ' the layout control. Every label and the memo in this tab do the same.
        lblFrame3VirEuroGroupeDeBenefDetailVirementIBAN.StyleController = lcFrame3VirEuroGroupeDeBenefDetailVirement
        ' TabIndex values on labels run from 4 to 14 here. They follow creation order, not
        ' on-screen order.
        lblFrame3VirEuroGroupeDeBenefDetailVirementIBAN.TabIndex = 14
        '
        'lblFrame3VirEuroGroupeDeBenefDetailVirementCompteBancaire
        '
        lblFrame3VirEuroGroupeDeBenefDetailVirementCompteBancaire.Location = New System.Drawing.Point(113, 80)
        lblFrame3VirEuroGroupeDeBenefDetailVirementCompteBancaire.Name = "lblFrame3VirEuroGroupeDeBenefDetailVirementCompteBancaire"
        lblFrame3VirEuroGroupeDeBenefDetailVirementCompteBancaire.Size = New System.Drawing.Size(707, 20)
        lblFrame3VirEuroGroupeDeBenefDetailVirementCompteBancaire.StyleController = lcFrame3VirEuroGroupeDeBenefDetailVirement
        lblFrame3VirEuroGroupeDeBenefDetailVirementCompteBancaire.TabIndex = 13
        '
        'meFrame3VirEuroGroupeDeBenefDetailVirementMotif
        '
        meFrame3VirEuroGroupeDeBenefDetailVirementMotif.Location = New System.Drawing.Point(113, 196)
        meFrame3VirEuroGroupeDeBenefDetailVirementMotif.Name = "meFrame3VirEuroGroupeDeBenefDetailVirementMotif"
        ' Light background color for the reason memo. The value is stored here, but the next line
        ' decides whether it is applied.
        meFrame3VirEuroGroupeDeBenefDetailVirementMotif.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        ' UseBackColor follows TurboDLL.General.gblnAfficherLogoTurbo at the moment this method
        ' runs. The custom background appears only when that flag is True, and a later change of
        ' the flag does not update this memo.
        meFrame3VirEuroGroupeDeBenefDetailVirementMotif.Properties.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        meFrame3VirEuroGroupeDeBenefDetailVirementMotif.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' Read-only, so the memo displays the reason without letting the user edit it from this
        ' pane.
        meFrame3VirEuroGroupeDeBenefDetailVirementMotif.Properties.ReadOnly = True
        ' No scroll bars and no border. Text taller than the 43-pixel area is clipped rather than
        ' scrolled.
        meFrame3VirEuroGroupeDeBenefDetailVirementMotif.Properties.ScrollBars = System.Windows.Forms.ScrollBars.None
        ' Height 43 fits inside the 47-pixel reason item, leaving 2 pixels of item padding above
        ' and below, like the 20-pixel labels in 24-pixel items.
        meFrame3VirEuroGroupeDeBenefDetailVirementMotif.Size = New System.Drawing.Size(707, 43)
        meFrame3VirEuroGroupeDeBenefDetailVirementMotif.StyleController = lcFrame3VirEuroGroupeDeBenefDetailVirement
        meFrame3VirEuroGroupeDeBenefDetailVirementMotif.TabIndex = 12
        '
        'lblFrame3VirEuroGroupeDeBenefDetailVirementCodePays
        '
        lblFrame3VirEuroGroupeDeBenefDetailVirementCodePays.Location = New System.Drawing.Point(113, 138)
        lblFrame3VirEuroGroupeDeBenefDetailVirementCodePays.Name = "lblFrame3VirEuroGroupeDeBenefDetailVirementCodePays"
        lblFrame3VirEuroGroupeDeBenefDetailVirementCodePays.Size = New System.Drawing.Size(707, 20)
        lblFrame3VirEuroGroupeDeBenefDetailVirementCodePays.StyleController = lcFrame3VirEuroGroupeDeBenefDetailVirement
        lblFrame3VirEuroGroupeDeBenefDetailVirementCodePays.TabIndex = 8
        '
        'lblFrame3VirEuroGroupeDeBenefDetailVirementReference
        '
        lblFrame3VirEuroGroupeDeBenefDetailVirementReference.Location = New System.Drawing.Point(113, 162)
        lblFrame3VirEuroGroupeDeBenefDetailVirementReference.Name = "lblFrame3VirEuroGroupeDeBenefDetailVirementReference"
        lblFrame3VirEuroGroupeDeBenefDetailVirementReference.Size = New System.Drawing.Size(707, 20)
        lblFrame3VirEuroGroupeDeBenefDetailVirementReference.StyleController = lcFrame3VirEuroGroupeDeBenefDetailVirement
        lblFrame3VirEuroGroupeDeBenefDetailVirementReference.TabIndex = 7
        '
        'lblFrame3VirEuroGroupeDeBenefDetailVirementEquivalent
        '
        lblFrame3VirEuroGroupeDeBenefDetailVirementEquivalent.Location = New System.Drawing.Point(113, 56)
        lblFrame3VirEuroGroupeDeBenefDetailVirementEquivalent.Name = "lblFrame3VirEuroGroupeDeBenefDetailVirementEquivalent"
        lblFrame3VirEuroGroupeDeBenefDetailVirementEquivalent.Size = New System.Drawing.Size(707, 20)
        lblFrame3VirEuroGroupeDeBenefDetailVirementEquivalent.StyleController = lcFrame3VirEuroGroupeDeBenefDetailVirement
        lblFrame3VirEuroGroupeDeBenefDetailVirementEquivalent.TabIndex = 5
        '
        'lblFrame3VirEuroGroupeDeBenefDetailVirementMontant
        '
        lblFrame3VirEuroGroupeDeBenefDetailVirementMontant.Location = New System.Drawing.Point(113, 32)
        lblFrame3VirEuroGroupeDeBenefDetailVirementMontant.Name = "lblFrame3VirEuroGroupeDeBenefDetailVirementMontant"
        lblFrame3VirEuroGroupeDeBenefDetailVirementMontant.Size = New System.Drawing.Size(707, 20)
        lblFrame3VirEuroGroupeDeBenefDetailVirementMontant.StyleController = lcFrame3VirEuroGroupeDeBenefDetailVirement
        lblFrame3VirEuroGroupeDeBenefDetailVirementMontant.TabIndex = 4
        '
        'lcgFrame3VirEuroGroupeDeBenefDetailVirement
        '
        lcgFrame3VirEuroGroupeDeBenefDetailVirement.CustomizationFormText = "Root"
        ' Hidden borders and caption make the root group an invisible container. The visible frame
        ' comes from the nested detail group.
        lcgFrame3VirEuroGroupeDeBenefDetailVirement.GroupBordersVisible = False
        ' The root holds two items stacked vertically: the captioned detail group from y 0 to 245
        ' and a filler from 245 to 283.
        lcgFrame3VirEuroGroupeDeBenefDetailVirement.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiFrame3VirEuroGroupeDeBenefDetailVirement4, lcgFrame3VirEuroGroupeDeBenefDetailVirementDetail})
        lcgFrame3VirEuroGroupeDeBenefDetailVirement.Location = New System.Drawing.Point(0, 0)
        lcgFrame3VirEuroGroupeDeBenefDetailVirement.Name = "lcgFrame3VirEuroGroupeDeBenefDetailVirement"
        lcgFrame3VirEuroGroupeDeBenefDetailVirement.Size = New System.Drawing.Size(834, 283)
        ' Zero spacing removes the gap between the root's items, so the two heights add up
        ' exactly: 245 + 38 = 283, the page height.
        lcgFrame3VirEuroGroupeDeBenefDetailVirement.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3VirEuroGroupeDeBenefDetailVirement.Text = "lcgFrame3VirEuroGroupeDeBenefDetailVirement"
        ' Together with the hidden borders, this keeps the root group from drawing any title.
        lcgFrame3VirEuroGroupeDeBenefDetailVirement.TextVisible = False
        '
        'esiFrame3VirEuroGroupeDeBenefDetailVirement4
        '
        esiFrame3VirEuroGroupeDeBenefDetailVirement4.CustomizationFormText = "EmptySpaceItem1"
        ' The filler starts where the detail group ends (245). Because it has no maximum size,
        ' extra page height goes here instead of stretching the fixed-height field rows.
        esiFrame3VirEuroGroupeDeBenefDetailVirement4.Location = New System.Drawing.Point(0, 245)
        ' A 1-by-1 minimum lets the filler shrink almost to nothing when the page gets shorter.
        esiFrame3VirEuroGroupeDeBenefDetailVirement4.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3VirEuroGroupeDeBenefDetailVirement4.Name = "esiFrame3VirEuroGroupeDeBenefDetailVirement4"
        esiFrame3VirEuroGroupeDeBenefDetailVirement4.Size = New System.Drawing.Size(834, 38)
        ' Custom constraints make the MinSize and MaxSize values on an item take effect. Every
        ' sized item in this method uses this setting.
        esiFrame3VirEuroGroupeDeBenefDetailVirement4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3VirEuroGroupeDeBenefDetailVirement4.Text = "esiFrame3VirEuroGroupeDeBenefDetailVirement4"
        esiFrame3VirEuroGroupeDeBenefDetailVirement4.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgFrame3VirEuroGroupeDeBenefDetailVirementDetail
        '
        lcgFrame3VirEuroGroupeDeBenefDetailVirementDetail.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lcgFrame3VirEuroGroupeDeBenefDetailVirementDetail.CustomizationFormText = "Détail du virement sélectionné"
        ' The array order does not decide where the items appear; their Location values inside the
        ' group do. Amount 0, equivalent 24, account 48, IBAN 72, spacer 96, country code 106,
        ' reference 130, spacer 154, reason 164.
        lcgFrame3VirEuroGroupeDeBenefDetailVirementDetail.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiFrame3VirEuroGroupeDeBenefDetailVirement3, lciFrame3VirEuroGroupeDeBenefDetailVirementCodePays, esiFrame3VirEuroGroupeDeBenefDetailVirement2, lciFrame3VirEuroGroupeDeBenefDetailVirementEquivalent, lciFrame3VirEuroGroupeDeBenefDetailVirementMontant, lciFrame3VirEuroGroupeDeBenefDetailVirementMotif, lciFrame3VirEuroGroupeDeBenefDetailVirementReference, lciFrame3VirEuroGroupeDeBenefDetailVirementCompteBancaire, lciFrame3VirEuroGroupeDeBenefDetailVirementIBAN})
        lcgFrame3VirEuroGroupeDeBenefDetailVirementDetail.Location = New System.Drawing.Point(0, 0)
        lcgFrame3VirEuroGroupeDeBenefDetailVirementDetail.Name = "lcgFrame3VirEuroGroupeDeBenefDetailVirementDetail"
        ' Padding of 9 on the left and right and 1 on the top and bottom. The same padding is used
        ' by the two captioned groups on the beneficiary page.
        lcgFrame3VirEuroGroupeDeBenefDetailVirementDetail.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        ' The 245-pixel height is the items' 211 pixels (reason ends at 164 + 47) plus 34 pixels
        ' for caption and padding. The beneficiary group (236 + 34 = 270) and the bank group (147
        ' + 34 = 181) show the same 34-pixel overhead.
        lcgFrame3VirEuroGroupeDeBenefDetailVirementDetail.Size = New System.Drawing.Size(834, 245)
        ' Visible caption of the transfer group. It differs slightly from CustomizationFormText
        ' above, and only this Text is displayed.
        lcgFrame3VirEuroGroupeDeBenefDetailVirementDetail.Text = "Détail du virement européen sélectionné"
        '
        'esiFrame3VirEuroGroupeDeBenefDetailVirement3
        '
        esiFrame3VirEuroGroupeDeBenefDetailVirement3.CustomizationFormText = "EmptySpaceItem9"
        ' A fixed 10-pixel gap between the reference line (ending at 154) and the reason block
        ' (starting at 164).
        esiFrame3VirEuroGroupeDeBenefDetailVirement3.Location = New System.Drawing.Point(0, 154)
        ' A MaxSize width of 0 means no width limit. With MinSize height also 10, the height is
        ' pinned at exactly 10 whatever size the page takes.
        esiFrame3VirEuroGroupeDeBenefDetailVirement3.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3VirEuroGroupeDeBenefDetailVirement3.MinSize = New System.Drawing.Size(1, 10)
        esiFrame3VirEuroGroupeDeBenefDetailVirement3.Name = "esiFrame3VirEuroGroupeDeBenefDetailVirement3"
        esiFrame3VirEuroGroupeDeBenefDetailVirement3.Size = New System.Drawing.Size(810, 10)
        esiFrame3VirEuroGroupeDeBenefDetailVirement3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3VirEuroGroupeDeBenefDetailVirement3.Text = "esiFrame3VirEuroGroupeDeBenefDetailVirement3"
        esiFrame3VirEuroGroupeDeBenefDetailVirement3.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame3VirEuroGroupeDeBenefDetailVirementCodePays
        '
        lciFrame3VirEuroGroupeDeBenefDetailVirementCodePays.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' UseFont tells the item's caption appearance to use the Font assigned above instead of
        ' the inherited one.
        lciFrame3VirEuroGroupeDeBenefDetailVirementCodePays.AppearanceItemCaption.Options.UseFont = True
        ' Binding the label through Control puts it under this item's caption, so the layout
        ' control moves and sizes it with the item.
        lciFrame3VirEuroGroupeDeBenefDetailVirementCodePays.Control = lblFrame3VirEuroGroupeDeBenefDetailVirementCodePays
        lciFrame3VirEuroGroupeDeBenefDetailVirementCodePays.CustomizationFormText = "LayoutControlItem21"
        ' The country-code row sits at 106, that is IBAN at 72 + 24 + the 10-pixel spacer.
        lciFrame3VirEuroGroupeDeBenefDetailVirementCodePays.Location = New System.Drawing.Point(0, 106)
        ' Width unlimited and height fixed at 24 (MaxSize height 24 equals MinSize height 24), so
        ' rows stretch sideways but never grow taller.
        lciFrame3VirEuroGroupeDeBenefDetailVirementCodePays.MaxSize = New System.Drawing.Size(0, 24)
        ' The 340-pixel minimum width stops the row from shrinking below 95 pixels of caption plus
        ' a usable value area.
        lciFrame3VirEuroGroupeDeBenefDetailVirementCodePays.MinSize = New System.Drawing.Size(340, 24)
        lciFrame3VirEuroGroupeDeBenefDetailVirementCodePays.Name = "lciFrame3VirEuroGroupeDeBenefDetailVirementCodePays"
        lciFrame3VirEuroGroupeDeBenefDetailVirementCodePays.Size = New System.Drawing.Size(810, 24)
        lciFrame3VirEuroGroupeDeBenefDetailVirementCodePays.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' Caption shown to the user for this row. CustomizationFormText above is only the
        ' customization-form name.
        lciFrame3VirEuroGroupeDeBenefDetailVirementCodePays.Text = "Code pays BDF :"
        ' Every caption on the transfer tab uses a width of 95, which lines their values up in a
        ' single column starting at x 113.
        lciFrame3VirEuroGroupeDeBenefDetailVirementCodePays.TextSize = New System.Drawing.Size(95, 13)
        '
        'esiFrame3VirEuroGroupeDeBenefDetailVirement2
        '
        esiFrame3VirEuroGroupeDeBenefDetailVirement2.CustomizationFormText = "EmptySpaceItem8"
        ' A fixed 10-pixel gap between the IBAN row (ending at 96) and the country-code row
        ' (starting at 106).
        esiFrame3VirEuroGroupeDeBenefDetailVirement2.Location = New System.Drawing.Point(0, 96)
        esiFrame3VirEuroGroupeDeBenefDetailVirement2.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3VirEuroGroupeDeBenefDetailVirement2.MinSize = New System.Drawing.Size(1, 10)
        esiFrame3VirEuroGroupeDeBenefDetailVirement2.Name = "esiFrame3VirEuroGroupeDeBenefDetailVirement2"
        esiFrame3VirEuroGroupeDeBenefDetailVirement2.Size = New System.Drawing.Size(810, 10)
        esiFrame3VirEuroGroupeDeBenefDetailVirement2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3VirEuroGroupeDeBenefDetailVirement2.Text = "esiFrame3VirEuroGroupeDeBenefDetailVirement2"
        esiFrame3VirEuroGroupeDeBenefDetailVirement2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame3VirEuroGroupeDeBenefDetailVirementEquivalent
        '
        lciFrame3VirEuroGroupeDeBenefDetailVirementEquivalent.Control = lblFrame3VirEuroGroupeDeBenefDetailVirementEquivalent
        lciFrame3VirEuroGroupeDeBenefDetailVirementEquivalent.CustomizationFormText = "LayoutControlItem18"
        lciFrame3VirEuroGroupeDeBenefDetailVirementEquivalent.Location = New System.Drawing.Point(0, 24)
        lciFrame3VirEuroGroupeDeBenefDetailVirementEquivalent.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEuroGroupeDeBenefDetailVirementEquivalent.MinSize = New System.Drawing.Size(340, 24)
        lciFrame3VirEuroGroupeDeBenefDetailVirementEquivalent.Name = "lciFrame3VirEuroGroupeDeBenefDetailVirementEquivalent"
        lciFrame3VirEuroGroupeDeBenefDetailVirementEquivalent.Size = New System.Drawing.Size(810, 24)
        lciFrame3VirEuroGroupeDeBenefDetailVirementEquivalent.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' A single space keeps the caption area reserved. The value lines up under the amount
        ' above it without a visible caption of its own.
        lciFrame3VirEuroGroupeDeBenefDetailVirementEquivalent.Text = " "
        lciFrame3VirEuroGroupeDeBenefDetailVirementEquivalent.TextSize = New System.Drawing.Size(95, 13)
        '
        'lciFrame3VirEuroGroupeDeBenefDetailVirementMontant
        '
        lciFrame3VirEuroGroupeDeBenefDetailVirementMontant.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEuroGroupeDeBenefDetailVirementMontant.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirEuroGroupeDeBenefDetailVirementMontant.Control = lblFrame3VirEuroGroupeDeBenefDetailVirementMontant
        lciFrame3VirEuroGroupeDeBenefDetailVirementMontant.CustomizationFormText = "LayoutControlItem17"
        ' The amount row is first in the group, at y 0.
        lciFrame3VirEuroGroupeDeBenefDetailVirementMontant.Location = New System.Drawing.Point(0, 0)
        lciFrame3VirEuroGroupeDeBenefDetailVirementMontant.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEuroGroupeDeBenefDetailVirementMontant.MinSize = New System.Drawing.Size(340, 24)
        lciFrame3VirEuroGroupeDeBenefDetailVirementMontant.Name = "lciFrame3VirEuroGroupeDeBenefDetailVirementMontant"
        lciFrame3VirEuroGroupeDeBenefDetailVirementMontant.Size = New System.Drawing.Size(810, 24)
        lciFrame3VirEuroGroupeDeBenefDetailVirementMontant.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroGroupeDeBenefDetailVirementMontant.Text = "Montant :"
        lciFrame3VirEuroGroupeDeBenefDetailVirementMontant.TextSize = New System.Drawing.Size(95, 13)
        '
        'lciFrame3VirEuroGroupeDeBenefDetailVirementMotif
        '
        lciFrame3VirEuroGroupeDeBenefDetailVirementMotif.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEuroGroupeDeBenefDetailVirementMotif.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirEuroGroupeDeBenefDetailVirementMotif.AppearanceItemCaption.Options.UseTextOptions = True
        ' Top vertical alignment puts the caption level with the first line of the 43-pixel memo
        ' instead of centered beside it.
        lciFrame3VirEuroGroupeDeBenefDetailVirementMotif.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        lciFrame3VirEuroGroupeDeBenefDetailVirementMotif.Control = meFrame3VirEuroGroupeDeBenefDetailVirementMotif
        lciFrame3VirEuroGroupeDeBenefDetailVirementMotif.CustomizationFormText = "Motif :"
        ' The reason row starts at 164, that is reference at 130 + 24 + the 10-pixel spacer.
        lciFrame3VirEuroGroupeDeBenefDetailVirementMotif.Location = New System.Drawing.Point(0, 164)
        ' Height fixed at 47, taller than the 24-pixel rows, to give the memo room for more than
        ' one line.
        lciFrame3VirEuroGroupeDeBenefDetailVirementMotif.MaxSize = New System.Drawing.Size(0, 47)
        lciFrame3VirEuroGroupeDeBenefDetailVirementMotif.MinSize = New System.Drawing.Size(340, 47)
        lciFrame3VirEuroGroupeDeBenefDetailVirementMotif.Name = "lciFrame3VirEuroGroupeDeBenefDetailVirementMotif"
        lciFrame3VirEuroGroupeDeBenefDetailVirementMotif.Size = New System.Drawing.Size(810, 47)
        lciFrame3VirEuroGroupeDeBenefDetailVirementMotif.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroGroupeDeBenefDetailVirementMotif.Text = "Motif :"
        lciFrame3VirEuroGroupeDeBenefDetailVirementMotif.TextSize = New System.Drawing.Size(95, 13)
        '
        'lciFrame3VirEuroGroupeDeBenefDetailVirementReference
        '
        lciFrame3VirEuroGroupeDeBenefDetailVirementReference.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEuroGroupeDeBenefDetailVirementReference.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirEuroGroupeDeBenefDetailVirementReference.Control = lblFrame3VirEuroGroupeDeBenefDetailVirementReference
        lciFrame3VirEuroGroupeDeBenefDetailVirementReference.CustomizationFormText = "LayoutControlItem20"
        ' The reference row at 130 follows the country-code row at 106 + 24.
        lciFrame3VirEuroGroupeDeBenefDetailVirementReference.Location = New System.Drawing.Point(0, 130)
        lciFrame3VirEuroGroupeDeBenefDetailVirementReference.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEuroGroupeDeBenefDetailVirementReference.MinSize = New System.Drawing.Size(340, 24)
        lciFrame3VirEuroGroupeDeBenefDetailVirementReference.Name = "lciFrame3VirEuroGroupeDeBenefDetailVirementReference"
        lciFrame3VirEuroGroupeDeBenefDetailVirementReference.Size = New System.Drawing.Size(810, 24)
        lciFrame3VirEuroGroupeDeBenefDetailVirementReference.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroGroupeDeBenefDetailVirementReference.Text = "Référence :"
        lciFrame3VirEuroGroupeDeBenefDetailVirementReference.TextSize = New System.Drawing.Size(95, 13)
        '
        'lciFrame3VirEuroGroupeDeBenefDetailVirementCompteBancaire
        '
        lciFrame3VirEuroGroupeDeBenefDetailVirementCompteBancaire.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEuroGroupeDeBenefDetailVirementCompteBancaire.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirEuroGroupeDeBenefDetailVirementCompteBancaire.Control = lblFrame3VirEuroGroupeDeBenefDetailVirementCompteBancaire
        lciFrame3VirEuroGroupeDeBenefDetailVirementCompteBancaire.CustomizationFormText = "Compte banque :"
        lciFrame3VirEuroGroupeDeBenefDetailVirementCompteBancaire.Location = New System.Drawing.Point(0, 48)
        lciFrame3VirEuroGroupeDeBenefDetailVirementCompteBancaire.MaxSize = New System.Drawing.Size(0, 24)
        ' This row and the IBAN row allow narrowing down to 103 pixels, far below the 340 minimum
        ' of the other transfer rows.
        lciFrame3VirEuroGroupeDeBenefDetailVirementCompteBancaire.MinSize = New System.Drawing.Size(103, 24)
        lciFrame3VirEuroGroupeDeBenefDetailVirementCompteBancaire.Name = "lciFrame3VirEuroGroupeDeBenefDetailVirementCompteBancaire"
        lciFrame3VirEuroGroupeDeBenefDetailVirementCompteBancaire.Size = New System.Drawing.Size(810, 24)
        lciFrame3VirEuroGroupeDeBenefDetailVirementCompteBancaire.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroGroupeDeBenefDetailVirementCompteBancaire.Text = "Compte banque :"
        lciFrame3VirEuroGroupeDeBenefDetailVirementCompteBancaire.TextSize = New System.Drawing.Size(95, 13)
        '
        'lciFrame3VirEuroGroupeDeBenefDetailVirementIBAN
        '
        lciFrame3VirEuroGroupeDeBenefDetailVirementIBAN.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEuroGroupeDeBenefDetailVirementIBAN.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirEuroGroupeDeBenefDetailVirementIBAN.Control = lblFrame3VirEuroGroupeDeBenefDetailVirementIBAN
        lciFrame3VirEuroGroupeDeBenefDetailVirementIBAN.CustomizationFormText = "IBAN :"
        ' The IBAN row at 72 follows the account row at 48 + 24. It is the last row before the
        ' first 10-pixel spacer.
        lciFrame3VirEuroGroupeDeBenefDetailVirementIBAN.Location = New System.Drawing.Point(0, 72)
        lciFrame3VirEuroGroupeDeBenefDetailVirementIBAN.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEuroGroupeDeBenefDetailVirementIBAN.MinSize = New System.Drawing.Size(103, 24)
        lciFrame3VirEuroGroupeDeBenefDetailVirementIBAN.Name = "lciFrame3VirEuroGroupeDeBenefDetailVirementIBAN"
        lciFrame3VirEuroGroupeDeBenefDetailVirementIBAN.Size = New System.Drawing.Size(810, 24)
        lciFrame3VirEuroGroupeDeBenefDetailVirementIBAN.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroGroupeDeBenefDetailVirementIBAN.Text = "IBAN :"
        lciFrame3VirEuroGroupeDeBenefDetailVirementIBAN.TextSize = New System.Drawing.Size(95, 13)
        '
        'xtpFrame3VirEuroGroupeDeBenefDetailBenef
        '
        xtpFrame3VirEuroGroupeDeBenefDetailBenef.Controls.Add(lcFrame3VirEuroGroupeDeBenefDetailBenef)
        xtpFrame3VirEuroGroupeDeBenefDetailBenef.Name = "xtpFrame3VirEuroGroupeDeBenefDetailBenef"
        xtpFrame3VirEuroGroupeDeBenefDetailBenef.Size = New System.Drawing.Size(834, 283)
        ' Tab header caption for the beneficiary page, which is the first tab in TabPages order.
        xtpFrame3VirEuroGroupeDeBenefDetailBenef.Text = "Détail du bénéficiaire"
        '
        'lcFrame3VirEuroGroupeDeBenefDetailBenef
        '
        lcFrame3VirEuroGroupeDeBenefDetailBenef.AllowCustomizationMenu = False
        lcFrame3VirEuroGroupeDeBenefDetailBenef.Controls.Add(lblFrame3VirEuroGroupeDeBenefDetailBenefEmail)
        lcFrame3VirEuroGroupeDeBenefDetailBenef.Controls.Add(lblFrame3VirEuroGroupeDeBenefDetailBenefCodePays)
        lcFrame3VirEuroGroupeDeBenefDetailBenef.Controls.Add(lblFrame3VirEuroGroupeDeBenefDetailBenefBIC)
        lcFrame3VirEuroGroupeDeBenefDetailBenef.Controls.Add(lblFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque3)
        lcFrame3VirEuroGroupeDeBenefDetailBenef.Controls.Add(lblFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque2)
        lcFrame3VirEuroGroupeDeBenefDetailBenef.Controls.Add(lblFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque1)
        lcFrame3VirEuroGroupeDeBenefDetailBenef.Controls.Add(lblFrame3VirEuroGroupeDeBenefDetailBenefNomBanque)
        lcFrame3VirEuroGroupeDeBenefDetailBenef.Controls.Add(lblFrame3VirEuroGroupeDeBenefDetailBenefCodePaysBDF)
        lcFrame3VirEuroGroupeDeBenefDetailBenef.Controls.Add(lblFrame3VirEuroGroupeDeBenefDetailBenefIdentenfiantNational)
        lcFrame3VirEuroGroupeDeBenefDetailBenef.Controls.Add(lblFrame3VirEuroGroupeDeBenefDetailBenefTelephone)
        lcFrame3VirEuroGroupeDeBenefDetailBenef.Controls.Add(lblFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef3)
        lcFrame3VirEuroGroupeDeBenefDetailBenef.Controls.Add(lblFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef2)
        lcFrame3VirEuroGroupeDeBenefDetailBenef.Controls.Add(lblFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef1)
        lcFrame3VirEuroGroupeDeBenefDetailBenef.Controls.Add(lblFrame3VirEuroGroupeDeBenefDetailBenefNomBenef)
        lcFrame3VirEuroGroupeDeBenefDetailBenef.Controls.Add(lblFrame3VirEuroGroupeDeBenefDetailBenefCodeBenef)
        ' Filling the page lets both columns and the splitter between them resize with the page.
        lcFrame3VirEuroGroupeDeBenefDetailBenef.Dock = System.Windows.Forms.DockStyle.Fill
        lcFrame3VirEuroGroupeDeBenefDetailBenef.Location = New System.Drawing.Point(0, 0)
        lcFrame3VirEuroGroupeDeBenefDetailBenef.Name = "lcFrame3VirEuroGroupeDeBenefDetailBenef"
        ' The beneficiary root group becomes the top of this layout control's item tree.
        lcFrame3VirEuroGroupeDeBenefDetailBenef.Root = lcgFrame3VirEuroGroupeDeBenefDetailBenef
        lcFrame3VirEuroGroupeDeBenefDetailBenef.Size = New System.Drawing.Size(834, 283)
        lcFrame3VirEuroGroupeDeBenefDetailBenef.TabIndex = 1
        lcFrame3VirEuroGroupeDeBenefDetailBenef.Text = "LayoutControl1"
        '
        'lblFrame3VirEuroGroupeDeBenefDetailBenefEmail
        '
        lblFrame3VirEuroGroupeDeBenefDetailBenefEmail.Location = New System.Drawing.Point(146, 186)
        lblFrame3VirEuroGroupeDeBenefDetailBenefEmail.Name = "lblFrame3VirEuroGroupeDeBenefDetailBenefEmail"
        lblFrame3VirEuroGroupeDeBenefDetailBenefEmail.Size = New System.Drawing.Size(271, 20)
        lblFrame3VirEuroGroupeDeBenefDetailBenefEmail.StyleController = lcFrame3VirEuroGroupeDeBenefDetailBenef
        lblFrame3VirEuroGroupeDeBenefDetailBenefEmail.TabIndex = 20
        '
        'lblFrame3VirEuroGroupeDeBenefDetailBenefCodePays
        '
        lblFrame3VirEuroGroupeDeBenefDetailBenefCodePays.Location = New System.Drawing.Point(582, 154)
        lblFrame3VirEuroGroupeDeBenefDetailBenefCodePays.Name = "lblFrame3VirEuroGroupeDeBenefDetailBenefCodePays"
        ' Bank labels alternate between 21 and 20 pixels high because their items alternate
        ' between 25 and 24.
        lblFrame3VirEuroGroupeDeBenefDetailBenefCodePays.Size = New System.Drawing.Size(238, 21)
        lblFrame3VirEuroGroupeDeBenefDetailBenefCodePays.StyleController = lcFrame3VirEuroGroupeDeBenefDetailBenef
        lblFrame3VirEuroGroupeDeBenefDetailBenefCodePays.TabIndex = 19
        '
        'lblFrame3VirEuroGroupeDeBenefDetailBenefBIC
        '
        lblFrame3VirEuroGroupeDeBenefDetailBenefBIC.Location = New System.Drawing.Point(582, 130)
        lblFrame3VirEuroGroupeDeBenefDetailBenefBIC.Name = "lblFrame3VirEuroGroupeDeBenefDetailBenefBIC"
        lblFrame3VirEuroGroupeDeBenefDetailBenefBIC.Size = New System.Drawing.Size(238, 20)
        lblFrame3VirEuroGroupeDeBenefDetailBenefBIC.StyleController = lcFrame3VirEuroGroupeDeBenefDetailBenef
        lblFrame3VirEuroGroupeDeBenefDetailBenefBIC.TabIndex = 18
        '
        'lblFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque3
        '
        lblFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque3.Location = New System.Drawing.Point(582, 105)
        lblFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque3.Name = "lblFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque3"
        lblFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque3.Size = New System.Drawing.Size(238, 21)
        lblFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque3.StyleController = lcFrame3VirEuroGroupeDeBenefDetailBenef
        lblFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque3.TabIndex = 17
        '
        'lblFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque2
        '
        lblFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque2.Location = New System.Drawing.Point(582, 81)
        lblFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque2.Name = "lblFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque2"
        lblFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque2.Size = New System.Drawing.Size(238, 20)
        lblFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque2.StyleController = lcFrame3VirEuroGroupeDeBenefDetailBenef
        lblFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque2.TabIndex = 16
        '
        'lblFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque1
        '
        lblFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque1.Location = New System.Drawing.Point(582, 56)
        lblFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque1.Name = "lblFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque1"
        lblFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque1.Size = New System.Drawing.Size(238, 21)
        lblFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque1.StyleController = lcFrame3VirEuroGroupeDeBenefDetailBenef
        lblFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque1.TabIndex = 15
        '
        'lblFrame3VirEuroGroupeDeBenefDetailBenefNomBanque
        '
        lblFrame3VirEuroGroupeDeBenefDetailBenefNomBanque.Location = New System.Drawing.Point(582, 32)
        lblFrame3VirEuroGroupeDeBenefDetailBenefNomBanque.Name = "lblFrame3VirEuroGroupeDeBenefDetailBenefNomBanque"
        lblFrame3VirEuroGroupeDeBenefDetailBenefNomBanque.Size = New System.Drawing.Size(238, 20)
        lblFrame3VirEuroGroupeDeBenefDetailBenefNomBanque.StyleController = lcFrame3VirEuroGroupeDeBenefDetailBenef
        lblFrame3VirEuroGroupeDeBenefDetailBenefNomBanque.TabIndex = 14
        '
        'lblFrame3VirEuroGroupeDeBenefDetailBenefCodePaysBDF
        '
        lblFrame3VirEuroGroupeDeBenefDetailBenefCodePaysBDF.Location = New System.Drawing.Point(146, 244)
        lblFrame3VirEuroGroupeDeBenefDetailBenefCodePaysBDF.Name = "lblFrame3VirEuroGroupeDeBenefDetailBenefCodePaysBDF"
        lblFrame3VirEuroGroupeDeBenefDetailBenefCodePaysBDF.Size = New System.Drawing.Size(271, 20)
        lblFrame3VirEuroGroupeDeBenefDetailBenefCodePaysBDF.StyleController = lcFrame3VirEuroGroupeDeBenefDetailBenef
        lblFrame3VirEuroGroupeDeBenefDetailBenefCodePaysBDF.TabIndex = 13
        '
        'lblFrame3VirEuroGroupeDeBenefDetailBenefIdentenfiantNational
        '
        lblFrame3VirEuroGroupeDeBenefDetailBenefIdentenfiantNational.Location = New System.Drawing.Point(146, 220)
        lblFrame3VirEuroGroupeDeBenefDetailBenefIdentenfiantNational.Name = "lblFrame3VirEuroGroupeDeBenefDetailBenefIdentenfiantNational"
        lblFrame3VirEuroGroupeDeBenefDetailBenefIdentenfiantNational.Size = New System.Drawing.Size(271, 20)
        lblFrame3VirEuroGroupeDeBenefDetailBenefIdentenfiantNational.StyleController = lcFrame3VirEuroGroupeDeBenefDetailBenef
        lblFrame3VirEuroGroupeDeBenefDetailBenefIdentenfiantNational.TabIndex = 12
        '
        'lblFrame3VirEuroGroupeDeBenefDetailBenefTelephone
        '
        lblFrame3VirEuroGroupeDeBenefDetailBenefTelephone.Location = New System.Drawing.Point(146, 162)
        lblFrame3VirEuroGroupeDeBenefDetailBenefTelephone.Name = "lblFrame3VirEuroGroupeDeBenefDetailBenefTelephone"
        lblFrame3VirEuroGroupeDeBenefDetailBenefTelephone.Size = New System.Drawing.Size(271, 20)
        lblFrame3VirEuroGroupeDeBenefDetailBenefTelephone.StyleController = lcFrame3VirEuroGroupeDeBenefDetailBenef
        lblFrame3VirEuroGroupeDeBenefDetailBenefTelephone.TabIndex = 11
        '
        'lblFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef3
        '
        lblFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef3.Location = New System.Drawing.Point(146, 138)
        lblFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef3.Name = "lblFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef3"
        lblFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef3.Size = New System.Drawing.Size(271, 20)
        lblFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef3.StyleController = lcFrame3VirEuroGroupeDeBenefDetailBenef
        lblFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef3.TabIndex = 10
        '
        'lblFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef2
        '
        lblFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef2.Location = New System.Drawing.Point(146, 114)
        lblFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef2.Name = "lblFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef2"
        lblFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef2.Size = New System.Drawing.Size(271, 20)
        lblFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef2.StyleController = lcFrame3VirEuroGroupeDeBenefDetailBenef
        lblFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef2.TabIndex = 9
        '
        'lblFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef1
        '
        lblFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef1.Location = New System.Drawing.Point(146, 90)
        lblFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef1.Name = "lblFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef1"
        lblFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef1.Size = New System.Drawing.Size(271, 20)
        lblFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef1.StyleController = lcFrame3VirEuroGroupeDeBenefDetailBenef
        lblFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef1.TabIndex = 8
        '
        'lblFrame3VirEuroGroupeDeBenefDetailBenefNomBenef
        '
        lblFrame3VirEuroGroupeDeBenefDetailBenefNomBenef.Location = New System.Drawing.Point(146, 56)
        lblFrame3VirEuroGroupeDeBenefDetailBenefNomBenef.Name = "lblFrame3VirEuroGroupeDeBenefDetailBenefNomBenef"
        lblFrame3VirEuroGroupeDeBenefDetailBenefNomBenef.Size = New System.Drawing.Size(271, 20)
        lblFrame3VirEuroGroupeDeBenefDetailBenefNomBenef.StyleController = lcFrame3VirEuroGroupeDeBenefDetailBenef
        lblFrame3VirEuroGroupeDeBenefDetailBenefNomBenef.TabIndex = 5
        '
        'lblFrame3VirEuroGroupeDeBenefDetailBenefCodeBenef
        '
        lblFrame3VirEuroGroupeDeBenefDetailBenefCodeBenef.Location = New System.Drawing.Point(146, 32)
        lblFrame3VirEuroGroupeDeBenefDetailBenefCodeBenef.Name = "lblFrame3VirEuroGroupeDeBenefDetailBenefCodeBenef"
        lblFrame3VirEuroGroupeDeBenefDetailBenefCodeBenef.Size = New System.Drawing.Size(271, 20)
        lblFrame3VirEuroGroupeDeBenefDetailBenefCodeBenef.StyleController = lcFrame3VirEuroGroupeDeBenefDetailBenef
        lblFrame3VirEuroGroupeDeBenefDetailBenefCodeBenef.TabIndex = 4
        '
        'lcgFrame3VirEuroGroupeDeBenefDetailBenef
        '
        lcgFrame3VirEuroGroupeDeBenefDetailBenef.CustomizationFormText = "Root"
        ' Like the transfer root, this root group is invisible. The visible frames are the two
        ' captioned groups.
        lcgFrame3VirEuroGroupeDeBenefDetailBenef.GroupBordersVisible = False
        ' Five items: beneficiary group and its bottom filler on the left, splitter in the middle,
        ' bank group and its filler on the right.
        lcgFrame3VirEuroGroupeDeBenefDetailBenef.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiFrame3VirEuroGroupeDeBenefDetailBenef4, siFrame3VirEuroGroupeDeBenef, esiFrame3VirEuroGroupeDeBenefDetailBenef5, lcgFrame3VirEuroGroupeDeBenefDetailBenefDetailBanque, lcgFrame3VirEuroGroupeDeBenefDetailBenefDetailBenef})
        lcgFrame3VirEuroGroupeDeBenefDetailBenef.Location = New System.Drawing.Point(0, 0)
        lcgFrame3VirEuroGroupeDeBenefDetailBenef.Name = "lcgFrame3VirEuroGroupeDeBenefDetailBenef"
        lcgFrame3VirEuroGroupeDeBenefDetailBenef.Size = New System.Drawing.Size(834, 283)
        lcgFrame3VirEuroGroupeDeBenefDetailBenef.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3VirEuroGroupeDeBenefDetailBenef.Text = "lcgFrame3VirEuroGroupeDeBenefDetailBenef"
        lcgFrame3VirEuroGroupeDeBenefDetailBenef.TextVisible = False
        '
        'esiFrame3VirEuroGroupeDeBenefDetailBenef4
        '
        esiFrame3VirEuroGroupeDeBenefDetailBenef4.CustomizationFormText = "EmptySpaceItem2"
        ' The left filler fills from 270 to 283 under the beneficiary group. It takes any extra
        ' height on that side.
        esiFrame3VirEuroGroupeDeBenefDetailBenef4.Location = New System.Drawing.Point(0, 270)
        esiFrame3VirEuroGroupeDeBenefDetailBenef4.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3VirEuroGroupeDeBenefDetailBenef4.Name = "esiFrame3VirEuroGroupeDeBenefDetailBenef4"
        esiFrame3VirEuroGroupeDeBenefDetailBenef4.Size = New System.Drawing.Size(431, 13)
        esiFrame3VirEuroGroupeDeBenefDetailBenef4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3VirEuroGroupeDeBenefDetailBenef4.Text = "esiFrame3VirEuroGroupeDeBenefDetailBenef4"
        esiFrame3VirEuroGroupeDeBenefDetailBenef4.TextSize = New System.Drawing.Size(0, 0)
        '
        'siFrame3VirEuroGroupeDeBenef
        '
        siFrame3VirEuroGroupeDeBenef.AllowHotTrack = True
        siFrame3VirEuroGroupeDeBenef.CustomizationFormText = "SplitterItem1"
        ' The splitter starts at 431, exactly where the 431-pixel beneficiary group ends.
        siFrame3VirEuroGroupeDeBenef.Location = New System.Drawing.Point(431, 0)
        siFrame3VirEuroGroupeDeBenef.Name = "siFrame3VirEuroGroupeDeBenef"
        ' At 5 pixels wide and full page height (283), it separates the columns from top to
        ' bottom. 431 + 5 = 436, where the bank group begins.
        siFrame3VirEuroGroupeDeBenef.Size = New System.Drawing.Size(5, 283)
        '
        'esiFrame3VirEuroGroupeDeBenefDetailBenef5
        '
        esiFrame3VirEuroGroupeDeBenefDetailBenef5.CustomizationFormText = "EmptySpaceItem6"
        ' The right filler starts at 181, under the bank group, and takes the unused height on
        ' that side.
        esiFrame3VirEuroGroupeDeBenefDetailBenef5.Location = New System.Drawing.Point(436, 181)
        esiFrame3VirEuroGroupeDeBenefDetailBenef5.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3VirEuroGroupeDeBenefDetailBenef5.Name = "esiFrame3VirEuroGroupeDeBenefDetailBenef5"
        ' Width 398 = 834 - 436, so the right column reaches the page edge. Height 102 = 283 -
        ' 181.
        esiFrame3VirEuroGroupeDeBenefDetailBenef5.Size = New System.Drawing.Size(398, 102)
        esiFrame3VirEuroGroupeDeBenefDetailBenef5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3VirEuroGroupeDeBenefDetailBenef5.Text = "esiFrame3VirEuroGroupeDeBenefDetailBenef5"
        esiFrame3VirEuroGroupeDeBenefDetailBenef5.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgFrame3VirEuroGroupeDeBenefDetailBenefDetailBanque
        '
        lcgFrame3VirEuroGroupeDeBenefDetailBenefDetailBanque.CustomizationFormText = "Détail de la banque du bénéficiaire"
        lcgFrame3VirEuroGroupeDeBenefDetailBenefDetailBanque.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3VirEuroGroupeDeBenefDetailBenefNomBanque, lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque1, lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque2, lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque3, lciFrame3VirEuroGroupeDeBenefDetailBenefBIC, lciFrame3VirEuroGroupeDeBenefDetailBenefCodePays})
        ' The bank group starts right after the splitter at x 436.
        lcgFrame3VirEuroGroupeDeBenefDetailBenefDetailBanque.Location = New System.Drawing.Point(436, 0)
        lcgFrame3VirEuroGroupeDeBenefDetailBenefDetailBanque.Name = "lcgFrame3VirEuroGroupeDeBenefDetailBenefDetailBanque"
        lcgFrame3VirEuroGroupeDeBenefDetailBenefDetailBanque.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        ' Height 181 is the rows' 147 pixels (122 + 25) plus the same 34 pixels of caption and
        ' padding seen in the other groups.
        lcgFrame3VirEuroGroupeDeBenefDetailBenefDetailBanque.Size = New System.Drawing.Size(398, 181)
        lcgFrame3VirEuroGroupeDeBenefDetailBenefDetailBanque.Text = "Détail de la banque du bénéficiaire"
        '
        'lciFrame3VirEuroGroupeDeBenefDetailBenefNomBanque
        '
        lciFrame3VirEuroGroupeDeBenefDetailBenefNomBanque.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEuroGroupeDeBenefDetailBenefNomBanque.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirEuroGroupeDeBenefDetailBenefNomBanque.Control = lblFrame3VirEuroGroupeDeBenefDetailBenefNomBanque
        lciFrame3VirEuroGroupeDeBenefDetailBenefNomBanque.CustomizationFormText = "LayoutControlItem11"
        ' The bank name row is the first row of the bank group.
        lciFrame3VirEuroGroupeDeBenefDetailBenefNomBanque.Location = New System.Drawing.Point(0, 0)
        lciFrame3VirEuroGroupeDeBenefDetailBenefNomBanque.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEuroGroupeDeBenefDetailBenefNomBanque.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3VirEuroGroupeDeBenefDetailBenefNomBanque.Name = "lciFrame3VirEuroGroupeDeBenefDetailBenefNomBanque"
        ' Row width 374 is the bank group's 398 minus the 24 pixels taken by its frame and
        ' padding.
        lciFrame3VirEuroGroupeDeBenefDetailBenefNomBanque.Size = New System.Drawing.Size(374, 24)
        lciFrame3VirEuroGroupeDeBenefDetailBenefNomBanque.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroGroupeDeBenefDetailBenefNomBanque.Text = "Nom :"
        ' Captions in both beneficiary-page groups use a width of 128, wider than the 95 on the
        ' transfer tab, to fit longer captions such as the beneficiary name caption.
        lciFrame3VirEuroGroupeDeBenefDetailBenefNomBanque.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque1
        '
        lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque1.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque1.Control = lblFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque1
        lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque1.CustomizationFormText = "LayoutControlItem12"
        lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque1.Location = New System.Drawing.Point(0, 24)
        ' The first bank address row is fixed at 25 pixels high, one more than the 24-pixel name
        ' and BIC rows.
        lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque1.MaxSize = New System.Drawing.Size(0, 25)
        lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque1.MinSize = New System.Drawing.Size(330, 25)
        lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque1.Name = "lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque1"
        lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque1.Size = New System.Drawing.Size(374, 25)
        lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque1.Text = "Adresse :"
        lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque1.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque2
        '
        lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque2.Control = lblFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque2
        lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque2.CustomizationFormText = "LayoutControlItem13"
        ' The second address line starts at 49, that is 24 + 25 from the row above.
        lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque2.Location = New System.Drawing.Point(0, 49)
        lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque2.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque2.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque2.Name = "lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque2"
        lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque2.Size = New System.Drawing.Size(374, 24)
        lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' A blank-space caption keeps the continuation address line aligned under the first,
        ' without repeating the caption.
        lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque2.Text = " "
        lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque2.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque3
        '
        lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque3.Control = lblFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque3
        lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque3.CustomizationFormText = "LayoutControlItem14"
        lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque3.Location = New System.Drawing.Point(0, 73)
        lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque3.MaxSize = New System.Drawing.Size(0, 25)
        lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque3.MinSize = New System.Drawing.Size(330, 25)
        lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque3.Name = "lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque3"
        lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque3.Size = New System.Drawing.Size(374, 25)
        lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque3.Text = " "
        lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque3.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirEuroGroupeDeBenefDetailBenefBIC
        '
        lciFrame3VirEuroGroupeDeBenefDetailBenefBIC.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEuroGroupeDeBenefDetailBenefBIC.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirEuroGroupeDeBenefDetailBenefBIC.Control = lblFrame3VirEuroGroupeDeBenefDetailBenefBIC
        lciFrame3VirEuroGroupeDeBenefDetailBenefBIC.CustomizationFormText = "LayoutControlItem15"
        ' BIC at 98 follows the third address line at 73 + 25.
        lciFrame3VirEuroGroupeDeBenefDetailBenefBIC.Location = New System.Drawing.Point(0, 98)
        lciFrame3VirEuroGroupeDeBenefDetailBenefBIC.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEuroGroupeDeBenefDetailBenefBIC.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3VirEuroGroupeDeBenefDetailBenefBIC.Name = "lciFrame3VirEuroGroupeDeBenefDetailBenefBIC"
        lciFrame3VirEuroGroupeDeBenefDetailBenefBIC.Size = New System.Drawing.Size(374, 24)
        lciFrame3VirEuroGroupeDeBenefDetailBenefBIC.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroGroupeDeBenefDetailBenefBIC.Text = "BIC :"
        lciFrame3VirEuroGroupeDeBenefDetailBenefBIC.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirEuroGroupeDeBenefDetailBenefCodePays
        '
        lciFrame3VirEuroGroupeDeBenefDetailBenefCodePays.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEuroGroupeDeBenefDetailBenefCodePays.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirEuroGroupeDeBenefDetailBenefCodePays.Control = lblFrame3VirEuroGroupeDeBenefDetailBenefCodePays
        lciFrame3VirEuroGroupeDeBenefDetailBenefCodePays.CustomizationFormText = "LayoutControlItem16"
        ' The bank country code at 122 is the last bank row and ends at 147.
        lciFrame3VirEuroGroupeDeBenefDetailBenefCodePays.Location = New System.Drawing.Point(0, 122)
        lciFrame3VirEuroGroupeDeBenefDetailBenefCodePays.MaxSize = New System.Drawing.Size(0, 25)
        lciFrame3VirEuroGroupeDeBenefDetailBenefCodePays.MinSize = New System.Drawing.Size(330, 25)
        lciFrame3VirEuroGroupeDeBenefDetailBenefCodePays.Name = "lciFrame3VirEuroGroupeDeBenefDetailBenefCodePays"
        lciFrame3VirEuroGroupeDeBenefDetailBenefCodePays.Size = New System.Drawing.Size(374, 25)
        lciFrame3VirEuroGroupeDeBenefDetailBenefCodePays.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroGroupeDeBenefDetailBenefCodePays.Text = "Code pays :"
        lciFrame3VirEuroGroupeDeBenefDetailBenefCodePays.TextSize = New System.Drawing.Size(128, 13)
        '
        'lcgFrame3VirEuroGroupeDeBenefDetailBenefDetailBenef
        '
        lcgFrame3VirEuroGroupeDeBenefDetailBenefDetailBenef.CustomizationFormText = "Détail du bénéficiaire lié au vir. euro sélectionné"
        ' Beneficiary rows by y: code 0, name 24, spacer 48, address 58, 82, 106, telephone 130,
        ' e-mail 154, spacer 178, identifier 188, country code 212.
        lcgFrame3VirEuroGroupeDeBenefDetailBenefDetailBenef.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3VirEuroGroupeDeBenefDetailBenefCodeBenef, lciFrame3VirEuroGroupeDeBenefDetailBenefNomBenef, esiFrame3VirEuroGroupeDeBenefDetailBenef1, lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef1, lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef2, lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef3, lciFrame3VirEuroGroupeDeBenefDetailBenefTelephone, esiFrame3VirEuroGroupeDeBenefDetailBenef3, lciFrame3VirEuroGroupeDeBenefDetailBenefIdentifiantNational, lciFrame3VirEuroGroupeDeBenefDetailBenefCodePaysBDF, lciFrame3VirEuroGroupeDeBenefDetailBenefEmail})
        lcgFrame3VirEuroGroupeDeBenefDetailBenefDetailBenef.Location = New System.Drawing.Point(0, 0)
        lcgFrame3VirEuroGroupeDeBenefDetailBenefDetailBenef.Name = "lcgFrame3VirEuroGroupeDeBenefDetailBenefDetailBenef"
        lcgFrame3VirEuroGroupeDeBenefDetailBenefDetailBenef.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        ' Width 431 ends where the splitter begins. Height 270 is the rows' 236 pixels (212 + 24)
        ' plus 34.
        lcgFrame3VirEuroGroupeDeBenefDetailBenefDetailBenef.Size = New System.Drawing.Size(431, 270)
        ' Visible caption of the beneficiary group. It differs from its CustomizationFormText, and
        ' only this Text is displayed.
        lcgFrame3VirEuroGroupeDeBenefDetailBenefDetailBenef.Text = "Détail du bénéficiaire lié au vir. européen sélectionné"
        '
        'lciFrame3VirEuroGroupeDeBenefDetailBenefCodeBenef
        '
        lciFrame3VirEuroGroupeDeBenefDetailBenefCodeBenef.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEuroGroupeDeBenefDetailBenefCodeBenef.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirEuroGroupeDeBenefDetailBenefCodeBenef.Control = lblFrame3VirEuroGroupeDeBenefDetailBenefCodeBenef
        lciFrame3VirEuroGroupeDeBenefDetailBenefCodeBenef.CustomizationFormText = "LayoutControlItem1"
        ' The beneficiary code row is at the top of the left column.
        lciFrame3VirEuroGroupeDeBenefDetailBenefCodeBenef.Location = New System.Drawing.Point(0, 0)
        lciFrame3VirEuroGroupeDeBenefDetailBenefCodeBenef.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEuroGroupeDeBenefDetailBenefCodeBenef.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3VirEuroGroupeDeBenefDetailBenefCodeBenef.Name = "lciFrame3VirEuroGroupeDeBenefDetailBenefCodeBenef"
        ' Row width 407 is the group's 431 minus 24 for frame and padding, the same 24-pixel
        ' difference as in the bank group.
        lciFrame3VirEuroGroupeDeBenefDetailBenefCodeBenef.Size = New System.Drawing.Size(407, 24)
        lciFrame3VirEuroGroupeDeBenefDetailBenefCodeBenef.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroGroupeDeBenefDetailBenefCodeBenef.Text = "Code bénéficiaire :"
        lciFrame3VirEuroGroupeDeBenefDetailBenefCodeBenef.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirEuroGroupeDeBenefDetailBenefNomBenef
        '
        lciFrame3VirEuroGroupeDeBenefDetailBenefNomBenef.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEuroGroupeDeBenefDetailBenefNomBenef.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirEuroGroupeDeBenefDetailBenefNomBenef.Control = lblFrame3VirEuroGroupeDeBenefDetailBenefNomBenef
        lciFrame3VirEuroGroupeDeBenefDetailBenefNomBenef.CustomizationFormText = "LayoutControlItem2"
        lciFrame3VirEuroGroupeDeBenefDetailBenefNomBenef.Location = New System.Drawing.Point(0, 24)
        lciFrame3VirEuroGroupeDeBenefDetailBenefNomBenef.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEuroGroupeDeBenefDetailBenefNomBenef.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3VirEuroGroupeDeBenefDetailBenefNomBenef.Name = "lciFrame3VirEuroGroupeDeBenefDetailBenefNomBenef"
        lciFrame3VirEuroGroupeDeBenefDetailBenefNomBenef.Size = New System.Drawing.Size(407, 24)
        lciFrame3VirEuroGroupeDeBenefDetailBenefNomBenef.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroGroupeDeBenefDetailBenefNomBenef.Text = "Nom ou raison sociale :"
        lciFrame3VirEuroGroupeDeBenefDetailBenefNomBenef.TextSize = New System.Drawing.Size(128, 13)
        '
        'esiFrame3VirEuroGroupeDeBenefDetailBenef1
        '
        esiFrame3VirEuroGroupeDeBenefDetailBenef1.CustomizationFormText = "EmptySpaceItem3"
        ' A fixed 10-pixel gap between the name row (ending at 48) and the address block (starting
        ' at 58).
        esiFrame3VirEuroGroupeDeBenefDetailBenef1.Location = New System.Drawing.Point(0, 48)
        esiFrame3VirEuroGroupeDeBenefDetailBenef1.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3VirEuroGroupeDeBenefDetailBenef1.MinSize = New System.Drawing.Size(1, 10)
        esiFrame3VirEuroGroupeDeBenefDetailBenef1.Name = "esiFrame3VirEuroGroupeDeBenefDetailBenef1"
        esiFrame3VirEuroGroupeDeBenefDetailBenef1.Size = New System.Drawing.Size(407, 10)
        esiFrame3VirEuroGroupeDeBenefDetailBenef1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3VirEuroGroupeDeBenefDetailBenef1.Text = "esiFrame3VirEuroGroupeDeBenefDetailBenef1"
        esiFrame3VirEuroGroupeDeBenefDetailBenef1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef1
        '
        lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef1.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef1.Control = lblFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef1
        lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef1.CustomizationFormText = "LayoutControlItem5"
        ' The address block starts at 58, that is 48 + the 10-pixel spacer.
        lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef1.Location = New System.Drawing.Point(0, 58)
        lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef1.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef1.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef1.Name = "lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef1"
        lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef1.Size = New System.Drawing.Size(407, 24)
        lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef1.Text = "Adresse :"
        lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef1.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef2
        '
        lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef2.Control = lblFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef2
        lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef2.CustomizationFormText = "LayoutControlItem6"
        lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef2.Location = New System.Drawing.Point(0, 82)
        lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef2.MaxSize = New System.Drawing.Size(0, 24)
        ' The two continuation address lines have a 334 minimum width, while the other beneficiary
        ' rows use 330.
        lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef2.MinSize = New System.Drawing.Size(334, 24)
        lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef2.Name = "lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef2"
        lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef2.Size = New System.Drawing.Size(407, 24)
        lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef2.Text = " "
        lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef2.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef3
        '
        lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef3.Control = lblFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef3
        lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef3.CustomizationFormText = "LayoutControlItem7"
        lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef3.Location = New System.Drawing.Point(0, 106)
        lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef3.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef3.MinSize = New System.Drawing.Size(334, 24)
        lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef3.Name = "lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef3"
        lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef3.Size = New System.Drawing.Size(407, 24)
        lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef3.Text = " "
        lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef3.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirEuroGroupeDeBenefDetailBenefTelephone
        '
        lciFrame3VirEuroGroupeDeBenefDetailBenefTelephone.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEuroGroupeDeBenefDetailBenefTelephone.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirEuroGroupeDeBenefDetailBenefTelephone.Control = lblFrame3VirEuroGroupeDeBenefDetailBenefTelephone
        lciFrame3VirEuroGroupeDeBenefDetailBenefTelephone.CustomizationFormText = "LayoutControlItem8"
        ' The telephone row at 130 follows the third address line at 106 + 24.
        lciFrame3VirEuroGroupeDeBenefDetailBenefTelephone.Location = New System.Drawing.Point(0, 130)
        lciFrame3VirEuroGroupeDeBenefDetailBenefTelephone.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEuroGroupeDeBenefDetailBenefTelephone.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3VirEuroGroupeDeBenefDetailBenefTelephone.Name = "lciFrame3VirEuroGroupeDeBenefDetailBenefTelephone"
        lciFrame3VirEuroGroupeDeBenefDetailBenefTelephone.Size = New System.Drawing.Size(407, 24)
        lciFrame3VirEuroGroupeDeBenefDetailBenefTelephone.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroGroupeDeBenefDetailBenefTelephone.Text = "Téléphone :"
        lciFrame3VirEuroGroupeDeBenefDetailBenefTelephone.TextSize = New System.Drawing.Size(128, 13)
        '
        'esiFrame3VirEuroGroupeDeBenefDetailBenef3
        '
        esiFrame3VirEuroGroupeDeBenefDetailBenef3.CustomizationFormText = "EmptySpaceItem5"
        ' A fixed 10-pixel gap between the e-mail row (ending at 178) and the identifier row
        ' (starting at 188).
        esiFrame3VirEuroGroupeDeBenefDetailBenef3.Location = New System.Drawing.Point(0, 178)
        esiFrame3VirEuroGroupeDeBenefDetailBenef3.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3VirEuroGroupeDeBenefDetailBenef3.MinSize = New System.Drawing.Size(1, 10)
        esiFrame3VirEuroGroupeDeBenefDetailBenef3.Name = "esiFrame3VirEuroGroupeDeBenefDetailBenef3"
        esiFrame3VirEuroGroupeDeBenefDetailBenef3.Size = New System.Drawing.Size(407, 10)
        esiFrame3VirEuroGroupeDeBenefDetailBenef3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3VirEuroGroupeDeBenefDetailBenef3.Text = "esiFrame3VirEuroGroupeDeBenefDetailBenef3"
        esiFrame3VirEuroGroupeDeBenefDetailBenef3.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame3VirEuroGroupeDeBenefDetailBenefIdentifiantNational
        '
        lciFrame3VirEuroGroupeDeBenefDetailBenefIdentifiantNational.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEuroGroupeDeBenefDetailBenefIdentifiantNational.AppearanceItemCaption.Options.UseFont = True
        ' The bound label is lblFrame3VirEuroGroupeDeBenefDetailBenefIdentenfiantNational. Its
        ' name is spelled differently from this item's, so a text search for one will not find the
        ' other.
        lciFrame3VirEuroGroupeDeBenefDetailBenefIdentifiantNational.Control = lblFrame3VirEuroGroupeDeBenefDetailBenefIdentenfiantNational
        lciFrame3VirEuroGroupeDeBenefDetailBenefIdentifiantNational.CustomizationFormText = "LayoutControlItem9"
        ' The identifier row at 188 follows the 10-pixel spacer at 178.
        lciFrame3VirEuroGroupeDeBenefDetailBenefIdentifiantNational.Location = New System.Drawing.Point(0, 188)
        lciFrame3VirEuroGroupeDeBenefDetailBenefIdentifiantNational.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEuroGroupeDeBenefDetailBenefIdentifiantNational.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3VirEuroGroupeDeBenefDetailBenefIdentifiantNational.Name = "lciFrame3VirEuroGroupeDeBenefDetailBenefIdentifiantNational"
        lciFrame3VirEuroGroupeDeBenefDetailBenefIdentifiantNational.Size = New System.Drawing.Size(407, 24)
        lciFrame3VirEuroGroupeDeBenefDetailBenefIdentifiantNational.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroGroupeDeBenefDetailBenefIdentifiantNational.Text = "Identifiant national :"
        lciFrame3VirEuroGroupeDeBenefDetailBenefIdentifiantNational.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirEuroGroupeDeBenefDetailBenefCodePaysBDF
        '
        lciFrame3VirEuroGroupeDeBenefDetailBenefCodePaysBDF.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEuroGroupeDeBenefDetailBenefCodePaysBDF.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirEuroGroupeDeBenefDetailBenefCodePaysBDF.Control = lblFrame3VirEuroGroupeDeBenefDetailBenefCodePaysBDF
        lciFrame3VirEuroGroupeDeBenefDetailBenefCodePaysBDF.CustomizationFormText = "LayoutControlItem10"
        ' The country-code row at 212 is the last beneficiary row and ends at 236.
        lciFrame3VirEuroGroupeDeBenefDetailBenefCodePaysBDF.Location = New System.Drawing.Point(0, 212)
        lciFrame3VirEuroGroupeDeBenefDetailBenefCodePaysBDF.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEuroGroupeDeBenefDetailBenefCodePaysBDF.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3VirEuroGroupeDeBenefDetailBenefCodePaysBDF.Name = "lciFrame3VirEuroGroupeDeBenefDetailBenefCodePaysBDF"
        lciFrame3VirEuroGroupeDeBenefDetailBenefCodePaysBDF.Size = New System.Drawing.Size(407, 24)
        lciFrame3VirEuroGroupeDeBenefDetailBenefCodePaysBDF.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' Caption shown for the beneficiary's country code. It is the same caption text as the
        ' bank country-code row in the other column.
        lciFrame3VirEuroGroupeDeBenefDetailBenefCodePaysBDF.Text = "Code pays :"
        lciFrame3VirEuroGroupeDeBenefDetailBenefCodePaysBDF.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirEuroGroupeDeBenefDetailBenefEmail
        '
        lciFrame3VirEuroGroupeDeBenefDetailBenefEmail.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEuroGroupeDeBenefDetailBenefEmail.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirEuroGroupeDeBenefDetailBenefEmail.Control = lblFrame3VirEuroGroupeDeBenefDetailBenefEmail
        lciFrame3VirEuroGroupeDeBenefDetailBenefEmail.CustomizationFormText = "E-mail :"
        ' The e-mail row at 154 comes after telephone (130 + 24) and before the spacer at 178,
        ' despite its label being the first control added to this layout control.
        lciFrame3VirEuroGroupeDeBenefDetailBenefEmail.Location = New System.Drawing.Point(0, 154)
        lciFrame3VirEuroGroupeDeBenefDetailBenefEmail.MaxSize = New System.Drawing.Size(0, 24)
        ' The e-mail row allows shrinking down to 77 pixels wide, the smallest minimum in the
        ' beneficiary column.
        lciFrame3VirEuroGroupeDeBenefDetailBenefEmail.MinSize = New System.Drawing.Size(77, 24)
        lciFrame3VirEuroGroupeDeBenefDetailBenefEmail.Name = "lciFrame3VirEuroGroupeDeBenefDetailBenefEmail"
        lciFrame3VirEuroGroupeDeBenefDetailBenefEmail.Size = New System.Drawing.Size(407, 24)
        lciFrame3VirEuroGroupeDeBenefDetailBenefEmail.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroGroupeDeBenefDetailBenefEmail.Text = "E-mail :"
        lciFrame3VirEuroGroupeDeBenefDetailBenefEmail.TextSize = New System.Drawing.Size(128, 13)
        '
        'gfrmMainForm.kpFrame3_34
        '
        General.gfrmMainForm.kpFrame3_34.Controls.Add(xtcFrame3VirEuroGroupeDeBenef)
        ' EndInit on the tab control comes first, after its pages were added. This finishes
        ' initialization of the selected page chosen earlier.
        CType(xtcFrame3VirEuroGroupeDeBenef, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(False) re-enables layout without forcing an immediate pass. The inner
        ' containers are laid out together when the panel resumes at the end.
        xtcFrame3VirEuroGroupeDeBenef.ResumeLayout(False)
        xtpFrame3VirEuroGroupeDeBenefDetailVirement.ResumeLayout(False)
        ' EndInit on the layout control comes before ResumeLayout on it and before its items are
        ' released, following the order used for BeginInit.
        CType(lcFrame3VirEuroGroupeDeBenefDetailVirement, System.ComponentModel.ISupportInitialize).EndInit()
        lcFrame3VirEuroGroupeDeBenefDetailVirement.ResumeLayout(False)
        ' Completes the memo's Properties initialization, matching the earlier BeginInit on the
        ' same object.
        CType(meFrame3VirEuroGroupeDeBenefDetailVirementMotif.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        ' Each layout group, spacer and item gets EndInit in the same sequence as its BeginInit.
        ' Skipping one would leave that component in its initializing state.
        CType(lcgFrame3VirEuroGroupeDeBenefDetailVirement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3VirEuroGroupeDeBenefDetailVirement4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3VirEuroGroupeDeBenefDetailVirementDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3VirEuroGroupeDeBenefDetailVirement3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroGroupeDeBenefDetailVirementCodePays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3VirEuroGroupeDeBenefDetailVirement2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroGroupeDeBenefDetailVirementEquivalent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroGroupeDeBenefDetailVirementMontant, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroGroupeDeBenefDetailVirementMotif, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroGroupeDeBenefDetailVirementReference, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroGroupeDeBenefDetailVirementCompteBancaire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroGroupeDeBenefDetailVirementIBAN, System.ComponentModel.ISupportInitialize).EndInit()
        ' The beneficiary page is released only after every transfer-page item, mirroring the
        ' order in which the two pages were frozen.
        xtpFrame3VirEuroGroupeDeBenefDetailBenef.ResumeLayout(False)
        CType(lcFrame3VirEuroGroupeDeBenefDetailBenef, System.ComponentModel.ISupportInitialize).EndInit()
        lcFrame3VirEuroGroupeDeBenefDetailBenef.ResumeLayout(False)
        ' EndInit on the beneficiary root group, then its filler, splitter, bank group and their
        ' rows.
        CType(lcgFrame3VirEuroGroupeDeBenefDetailBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3VirEuroGroupeDeBenefDetailBenef4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(siFrame3VirEuroGroupeDeBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3VirEuroGroupeDeBenefDetailBenef5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3VirEuroGroupeDeBenefDetailBenefDetailBanque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroGroupeDeBenefDetailBenefNomBanque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroGroupeDeBenefDetailBenefBIC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroGroupeDeBenefDetailBenefCodePays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3VirEuroGroupeDeBenefDetailBenefDetailBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroGroupeDeBenefDetailBenefCodeBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroGroupeDeBenefDetailBenefNomBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3VirEuroGroupeDeBenefDetailBenef1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroGroupeDeBenefDetailBenefTelephone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3VirEuroGroupeDeBenefDetailBenef3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroGroupeDeBenefDetailBenefIdentifiantNational, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroGroupeDeBenefDetailBenefCodePaysBDF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroGroupeDeBenefDetailBenefEmail, System.ComponentModel.ISupportInitialize).EndInit()
        ' The last call uses True, so the panel performs the pending layout at once. The docked
        ' tab control and both layout trees are then positioned from the sizes and locations set
        ' above.
        General.gfrmMainForm.kpFrame3_34.ResumeLayout(True)

    End Sub
End Module
