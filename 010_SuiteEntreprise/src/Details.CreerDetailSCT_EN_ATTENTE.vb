' Builds, in code, a read-only detail area with two tabs and attaches it to
' gfrmMainForm.kpFrame3_SCT1. One tab shows a SEPA transfer's amount, planned execution,
' reference, country and economic codes, and reason. The other shows the beneficiary's identity,
' account and address, plus the beneficiary's bank. CreerDetailSCT_EN_ATTENTE creates every
' control and suspends initialization and layout. It then sets geometry and nests the pieces:
' labels into layout items, items into groups, groups into two layout controls, those into tab
' pages, and the tab control into a panel. Finally it resumes everything. No value text is set
' here; the labels and memo remain reachable through module-level variables once this call
' returns.
Imports System.Data.SqlClient
Imports System.Drawing.Printing

Imports Microsoft.VisualBasic
Imports System
Imports System.IO.File
Imports System.IO.StreamReader
Imports System.IO.StreamWriter
Imports System.Data.sql
Imports System.Windows.Forms

Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraCharts
Imports DevExpress.XtraReports
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraLayout
Imports DevExpress.XtraPrinting

Imports DevExpress.XtraEditors.TextEdit
Imports DevExpress.XtraEditors.GroupControl
Imports DevExpress.XtraTab
Imports DevExpress.XtraNavBar

Imports SuiteEntreprise.Support
Imports SuiteEntreprise.Formulaires


Partial Module Details

#Region "Frame 3 SCT"

#Region "ONGLET SCT EN ATTENTE"
    ''' <summary>
    ''' Takes no arguments and returns nothing; its whole effect is on module-level control
    ''' variables and on the children of gfrmMainForm.kpFrame3_SCT1. gfrmMainForm must already refer
    ''' to a form whose kpFrame3_SCT1 exists, or the first access to it throws before anything is
    ''' attached. Each call assigns fresh instances to every variable and adds one more panel to the
    ''' host. The panel from an earlier call is not removed here, and afterwards the variables point
    ''' only at the newest set.
    ''' </summary>
    Public Sub CreerDetailSCT_EN_ATTENTE()

        ' Every object is constructed before any property is set because the property blocks
        ' cross-reference one another. The tab control selects a page, layout items point at
        ' labels, groups list items, and every label names a layout control as its
        ' StyleController. Building everything first means each of those assignments receives a
        ' live object, whatever order the configuration blocks below run in. Adding a new field
        ' means adding its constructor call here as well as its configuration block.
        xtcFrame3SCTEnAttente = New DevExpress.XtraTab.XtraTabControl()
        xtpFrame3SCTEnAttenteDetailVirement = New DevExpress.XtraTab.XtraTabPage()
        lcFrame3SCTEnAttenteDetailVirement = New DevExpress.XtraLayout.LayoutControl()
        ' The reason memo is the only editor in the whole area; every other value holder on both
        ' tabs is a LabelControl. It must exist here so that its Properties object can receive
        ' BeginInit in the suspension block below.
        meFrame3SCTEnAttenteDetailVirementMotif = New DevExpress.XtraEditors.MemoEdit()
        lblFrame3SCTEnAttenteDetailVirementCodeEco = New DevExpress.XtraEditors.LabelControl()
        lblFrame3SCTEnAttenteDetailVirementCodePays = New DevExpress.XtraEditors.LabelControl()
        lblFrame3SCTEnAttenteDetailVirementReference = New DevExpress.XtraEditors.LabelControl()
        lblFrame3SCTEnAttenteDetailVirementExecutionPrev = New DevExpress.XtraEditors.LabelControl()
        lblFrame3SCTEnAttenteDetailVirementEquivalent = New DevExpress.XtraEditors.LabelControl()
        lblFrame3SCTEnAttenteDetailVirementMontant = New DevExpress.XtraEditors.LabelControl()
        ' Top-level group of the transfer page. It ends up holding just two items: the captioned
        ' detail group and a filler strip beneath it.
        lcgFrame3SCTEnAttenteDetailVirement = New DevExpress.XtraLayout.LayoutControlGroup()
        esiFrame3SCTEnAttenteDetailVirement4 = New DevExpress.XtraLayout.EmptySpaceItem()
        lcgFrame3SCTEnAttenteDetailVirementDetail = New DevExpress.XtraLayout.LayoutControlGroup()
        esiFrame3SCTEnAttenteDetailVirement3 = New DevExpress.XtraLayout.EmptySpaceItem()
        lciFrame3SCTEnAttenteDetailVirementCodeEco = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3SCTEnAttenteDetailVirementCodePays = New DevExpress.XtraLayout.LayoutControlItem()
        esiFrame3SCTEnAttenteDetailVirement2 = New DevExpress.XtraLayout.EmptySpaceItem()
        lciFrame3SCTEnAttenteDetailVirementReference = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3SCTEnAttenteDetailVirementExecutionPrev = New DevExpress.XtraLayout.LayoutControlItem()
        esiFrame3SCTEnAttenteDetailVirement1 = New DevExpress.XtraLayout.EmptySpaceItem()
        lciFrame3SCTEnAttenteDetailVirementEquivalent = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3SCTEnAttenteDetailVirementMontant = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3SCTEnAttenteDetailVirementMotif = New DevExpress.XtraLayout.LayoutControlItem()
        ' Second tab page, built from the same kinds of parts as the transfer page: a layout
        ' control with a borderless root group containing captioned groups of label rows. This
        ' page adds a splitter, so its root is arranged as two columns rather than one stack.
        xtpFrame3SCTEnAttenteDetailBenef = New DevExpress.XtraTab.XtraTabPage()
        lcFrame3SCTEnAttenteDetailBenef = New DevExpress.XtraLayout.LayoutControl()
        lblFrame3SCTEnAttenteDetailBenefCodePays = New DevExpress.XtraEditors.LabelControl()
        lblFrame3SCTEnAttenteDetailBenefBIC = New DevExpress.XtraEditors.LabelControl()
        lblFrame3SCTEnAttenteDetailBenefNomBanque = New DevExpress.XtraEditors.LabelControl()
        lblFrame3SCTEnAttenteDetailBenefCodePaysBDF = New DevExpress.XtraEditors.LabelControl()
        lblFrame3SCTEnAttenteDetailBenefReference = New DevExpress.XtraEditors.LabelControl()
        lblFrame3SCTEnAttenteDetailBenefEmail = New DevExpress.XtraEditors.LabelControl()
        lblFrame3SCTEnAttenteDetailBenefAdresseBenef2 = New DevExpress.XtraEditors.LabelControl()
        lblFrame3SCTEnAttenteDetailBenefAdresseBenef1 = New DevExpress.XtraEditors.LabelControl()
        lblFrame3SCTEnAttenteDetailBenefIBAN = New DevExpress.XtraEditors.LabelControl()
        lblFrame3SCTEnAttenteDetailBenefCompteBancaire = New DevExpress.XtraEditors.LabelControl()
        lblFrame3SCTEnAttenteDetailBenefNomBenef = New DevExpress.XtraEditors.LabelControl()
        lblFrame3SCTEnAttenteDetailBenefCodeBenef = New DevExpress.XtraEditors.LabelControl()
        lcgFrame3SCTEnAttenteDetailBenef = New DevExpress.XtraLayout.LayoutControlGroup()
        esiFrame3SCTEnAttenteDetailBenef4 = New DevExpress.XtraLayout.EmptySpaceItem()
        ' The only layout element in this file that the user can move at run time. It divides the
        ' beneficiary column from the bank column.
        siFrame3SCTEnAttenteDetailBenef1 = New DevExpress.XtraLayout.SplitterItem()
        esiFrame3SCTEnAttenteDetailBenef5 = New DevExpress.XtraLayout.EmptySpaceItem()
        lcgFrame3SCTEnAttenteDetailBenefDetailBanque = New DevExpress.XtraLayout.LayoutControlGroup()
        lciFrame3SCTEnAttenteDetailBenefNomBanque = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3SCTEnAttenteDetailBenefBIC = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3SCTEnAttenteDetailBenefCodePays = New DevExpress.XtraLayout.LayoutControlItem()
        lcgFrame3SCTEnAttenteDetailBenefDetailBenef = New DevExpress.XtraLayout.LayoutControlGroup()
        lciFrame3SCTEnAttenteDetailBenefCodeBenef = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3SCTEnAttenteDetailBenefNomBenef = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3SCTEnAttenteDetailBenefCompteBancaire = New DevExpress.XtraLayout.LayoutControlItem()
        esiFrame3SCTEnAttenteDetailBenef1 = New DevExpress.XtraLayout.EmptySpaceItem()
        lciFrame3SCTEnAttenteDetailBenefIBAN = New DevExpress.XtraLayout.LayoutControlItem()
        esiFrame3SCTEnAttenteDetailBenef2 = New DevExpress.XtraLayout.EmptySpaceItem()
        lciFrame3SCTEnAttenteDetailBenefAdresseBenef1 = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3SCTEnAttenteDetailBenefAdresseBenef2 = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3SCTEnAttenteDetailBenefEmail = New DevExpress.XtraLayout.LayoutControlItem()
        esiFrame3SCTEnAttenteDetailBenef3 = New DevExpress.XtraLayout.EmptySpaceItem()
        lciFrame3SCTEnAttenteDetailBenefReference = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3SCTEnAttenteDetailBenefCodePaysBDF = New DevExpress.XtraLayout.LayoutControlItem()
        ' Outer panel wrapping the tab control. It is the single control handed to the host, so
        ' this one object carries the whole detail area in and out of the host's Controls
        ' collection.
        pcFrame3SCTEnAttente = New DevExpress.XtraEditors.PanelControl()

        ' BeginInit on each ISupportInitialize component and SuspendLayout on each container defer
        ' validation and layout until all properties are set. Without this, each Size, Location or
        ' Items change could trigger its own layout pass, and the layout engine could move items
        ' while the tree is half built. Each BeginInit here has a matching EndInit in the closing
        ' block. Any component added to one list must be added to the other, or it stays in
        ' initialization mode.
        CType(xtcFrame3SCTEnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        xtcFrame3SCTEnAttente.SuspendLayout()
        xtpFrame3SCTEnAttenteDetailVirement.SuspendLayout()
        CType(lcFrame3SCTEnAttenteDetailVirement, System.ComponentModel.ISupportInitialize).BeginInit()
        lcFrame3SCTEnAttenteDetailVirement.SuspendLayout()
        ' BeginInit goes to the memo's Properties, its repository item, not to the memo control
        ' itself. The matching EndInit near the end targets the same Properties object.
        CType(meFrame3SCTEnAttenteDetailVirementMotif.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3SCTEnAttenteDetailVirement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SCTEnAttenteDetailVirement4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3SCTEnAttenteDetailVirementDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SCTEnAttenteDetailVirement3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SCTEnAttenteDetailVirementCodeEco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SCTEnAttenteDetailVirementCodePays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SCTEnAttenteDetailVirement2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SCTEnAttenteDetailVirementReference, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SCTEnAttenteDetailVirementExecutionPrev, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SCTEnAttenteDetailVirement1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SCTEnAttenteDetailVirementEquivalent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SCTEnAttenteDetailVirementMontant, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SCTEnAttenteDetailVirementMotif, System.ComponentModel.ISupportInitialize).BeginInit()
        xtpFrame3SCTEnAttenteDetailBenef.SuspendLayout()
        CType(lcFrame3SCTEnAttenteDetailBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        lcFrame3SCTEnAttenteDetailBenef.SuspendLayout()
        CType(lcgFrame3SCTEnAttenteDetailBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SCTEnAttenteDetailBenef4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(siFrame3SCTEnAttenteDetailBenef1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SCTEnAttenteDetailBenef5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3SCTEnAttenteDetailBenefDetailBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SCTEnAttenteDetailBenefNomBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SCTEnAttenteDetailBenefBIC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SCTEnAttenteDetailBenefCodePays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3SCTEnAttenteDetailBenefDetailBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SCTEnAttenteDetailBenefCodeBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SCTEnAttenteDetailBenefNomBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SCTEnAttenteDetailBenefCompteBancaire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SCTEnAttenteDetailBenef1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SCTEnAttenteDetailBenefIBAN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SCTEnAttenteDetailBenef2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SCTEnAttenteDetailBenefAdresseBenef1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SCTEnAttenteDetailBenefAdresseBenef2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SCTEnAttenteDetailBenefEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SCTEnAttenteDetailBenef3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SCTEnAttenteDetailBenefReference, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SCTEnAttenteDetailBenefCodePaysBDF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcFrame3SCTEnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        pcFrame3SCTEnAttente.SuspendLayout()
        ' The host is suspended as well, so adding the panel to its Controls collection does not
        ' lay the panel out before its own children are configured. The host's ResumeLayout(True)
        ' is the last statement of the method.
        gfrmMainForm.kpFrame3_SCT1.SuspendLayout()

        'xtcFrame3SCTEnAttente
        '
        xtcFrame3SCTEnAttente.Dock = System.Windows.Forms.DockStyle.Fill
        ' Tab headers are drawn along the bottom edge, so the two page captions appear below the
        ' detail content rather than above it.
        xtcFrame3SCTEnAttente.HeaderLocation = DevExpress.XtraTab.TabHeaderLocation.Bottom
        xtcFrame3SCTEnAttente.Location = New System.Drawing.Point(0, 0)
        xtcFrame3SCTEnAttente.Name = "xtcFrame3SCTEnAttente"
        ' Makes the transfer page the one visible when the area first appears; the beneficiary
        ' page shows only after its header is clicked.
        xtcFrame3SCTEnAttente.SelectedTabPage = xtpFrame3SCTEnAttenteDetailVirement
        ' This 996 by 318 size matches the panel it sits in. Because the control is docked with
        ' Fill, its real size follows the panel, and these numbers only matter until the first
        ' layout pass.
        xtcFrame3SCTEnAttente.Size = New System.Drawing.Size(996, 318)
        xtcFrame3SCTEnAttente.TabIndex = 3
        ' Array order fixes header order: transfer detail first, beneficiary detail second.
        ' Reordering this array moves the headers but does not change which page SelectedTabPage
        ' shows first.
        xtcFrame3SCTEnAttente.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {xtpFrame3SCTEnAttenteDetailVirement, xtpFrame3SCTEnAttenteDetailBenef})
        '
        'xtpFrame3SCTEnAttenteDetailVirement
        '
        xtpFrame3SCTEnAttenteDetailVirement.Controls.Add(lcFrame3SCTEnAttenteDetailVirement)
        xtpFrame3SCTEnAttenteDetailVirement.Name = "xtpFrame3SCTEnAttenteDetailVirement"
        ' The page is 988 by 289, which is 8 pixels narrower and 29 pixels shorter than the 996 by
        ' 318 tab control; that difference is taken by the tab control's frame and its bottom
        ' header strip. The layout control inside is given the same 988 by 289, and all
        ' transfer-page geometry below is worked out against that box.
        xtpFrame3SCTEnAttenteDetailVirement.Size = New System.Drawing.Size(988, 289)
        xtpFrame3SCTEnAttenteDetailVirement.Text = "Détail du virement SEPA"
        '
        'lcFrame3SCTEnAttenteDetailVirement
        '
        lcFrame3SCTEnAttenteDetailVirement.AllowCustomizationMenu = False
        ' AllowCustomizationMenu = False, set just above, stops users from opening the layout's
        ' customization menu, so rows cannot be hidden or rearranged at run time. Seven controls
        ' join the layout control's Controls collection here: the memo and six labels. Each is
        ' also bound to a layout item further down through that item's Control property, and that
        ' binding decides where it is drawn.
        lcFrame3SCTEnAttenteDetailVirement.Controls.Add(meFrame3SCTEnAttenteDetailVirementMotif)
        lcFrame3SCTEnAttenteDetailVirement.Controls.Add(lblFrame3SCTEnAttenteDetailVirementCodeEco)
        lcFrame3SCTEnAttenteDetailVirement.Controls.Add(lblFrame3SCTEnAttenteDetailVirementCodePays)
        lcFrame3SCTEnAttenteDetailVirement.Controls.Add(lblFrame3SCTEnAttenteDetailVirementReference)
        lcFrame3SCTEnAttenteDetailVirement.Controls.Add(lblFrame3SCTEnAttenteDetailVirementExecutionPrev)
        lcFrame3SCTEnAttenteDetailVirement.Controls.Add(lblFrame3SCTEnAttenteDetailVirementEquivalent)
        lcFrame3SCTEnAttenteDetailVirement.Controls.Add(lblFrame3SCTEnAttenteDetailVirementMontant)
        lcFrame3SCTEnAttenteDetailVirement.Dock = System.Windows.Forms.DockStyle.Fill
        lcFrame3SCTEnAttenteDetailVirement.Location = New System.Drawing.Point(0, 0)
        lcFrame3SCTEnAttenteDetailVirement.Name = "lcFrame3SCTEnAttenteDetailVirement"
        ' Root ties the layout control to its group tree. Every item Location set below is
        ' relative to its parent group, not to the page or the layout control.
        lcFrame3SCTEnAttenteDetailVirement.Root = lcgFrame3SCTEnAttenteDetailVirement
        lcFrame3SCTEnAttenteDetailVirement.Size = New System.Drawing.Size(988, 289)
        lcFrame3SCTEnAttenteDetailVirement.TabIndex = 0
        lcFrame3SCTEnAttenteDetailVirement.Text = "LayoutControl2"
        '
        'meFrame3SCTEnAttenteDetailVirementMotif
        '
        meFrame3SCTEnAttenteDetailVirementMotif.Location = New System.Drawing.Point(161, 201)
        meFrame3SCTEnAttenteDetailVirementMotif.Name = "meFrame3SCTEnAttenteDetailVirementMotif"
        ' Fixed pale blue background, RGB 227, 239, 255. The nested CType calls to Byte and then
        ' Integer just pass each component through unchanged.
        meFrame3SCTEnAttenteDetailVirementMotif.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        ' The background colour takes effect only when TurboDLL.General.gblnAfficherLogoTurbo is
        ' True. When the flag is False, UseBackColor is off and the memo keeps the default
        ' appearance even though BackColor was set. The flag is read once, here, so changing it
        ' later does not recolour an already built memo.
        meFrame3SCTEnAttenteDetailVirementMotif.Properties.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        meFrame3SCTEnAttenteDetailVirementMotif.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' ReadOnly, together with no border and no scroll bars, makes the memo look like the
        ' labels around it while still letting long reason text wrap over several lines. With
        ' ScrollBars None and a height of 43 pixels, any text needing more lines than fit is cut
        ' off, and no scroll bar appears to reach it.
        meFrame3SCTEnAttenteDetailVirementMotif.Properties.ReadOnly = True
        meFrame3SCTEnAttenteDetailVirementMotif.Properties.ScrollBars = System.Windows.Forms.ScrollBars.None
        ' The memo is 813 by 43 inside a layout item 47 pixels tall, leaving 4 pixels of item
        ' margin. Its y of 201 equals the item's y of 174 plus 27, the same offset every
        ' transfer-page value control has from its item.
        meFrame3SCTEnAttenteDetailVirementMotif.Size = New System.Drawing.Size(813, 43)
        ' Pointing StyleController at the layout control makes this control take its look from the
        ' layout control's shared styles. All seven transfer-page value controls use the same
        ' controller, so a look applied there reaches them all at once.
        meFrame3SCTEnAttenteDetailVirementMotif.StyleController = lcFrame3SCTEnAttenteDetailVirement
        meFrame3SCTEnAttenteDetailVirementMotif.TabIndex = 12
        '
        'lblFrame3SCTEnAttenteDetailVirementCodeEco
        '
        lblFrame3SCTEnAttenteDetailVirementCodeEco.Location = New System.Drawing.Point(161, 167)
        lblFrame3SCTEnAttenteDetailVirementCodeEco.Name = "lblFrame3SCTEnAttenteDetailVirementCodeEco"
        ' All six transfer-page labels share x 161 and width 813, ending at 974, so they form one
        ' value column to the right of the caption column. Each label's y is its item's y plus 27;
        ' this label's item sits at y 140, which puts the label at 167.
        lblFrame3SCTEnAttenteDetailVirementCodeEco.Size = New System.Drawing.Size(813, 20)
        lblFrame3SCTEnAttenteDetailVirementCodeEco.StyleController = lcFrame3SCTEnAttenteDetailVirement
        ' On this page, tab indices rise in visual order from top to bottom: amount 4, equivalent
        ' 5, execution 6, reference 7, country 8, economic code 9, reason memo 12. A row inserted
        ' between two others needs a number between theirs to keep that ordering.
        lblFrame3SCTEnAttenteDetailVirementCodeEco.TabIndex = 9
        '
        'lblFrame3SCTEnAttenteDetailVirementCodePays
        '
        lblFrame3SCTEnAttenteDetailVirementCodePays.Location = New System.Drawing.Point(161, 143)
        lblFrame3SCTEnAttenteDetailVirementCodePays.Name = "lblFrame3SCTEnAttenteDetailVirementCodePays"
        lblFrame3SCTEnAttenteDetailVirementCodePays.Size = New System.Drawing.Size(813, 20)
        lblFrame3SCTEnAttenteDetailVirementCodePays.StyleController = lcFrame3SCTEnAttenteDetailVirement
        lblFrame3SCTEnAttenteDetailVirementCodePays.TabIndex = 8
        '
        'lblFrame3SCTEnAttenteDetailVirementReference
        '
        lblFrame3SCTEnAttenteDetailVirementReference.Location = New System.Drawing.Point(161, 109)
        lblFrame3SCTEnAttenteDetailVirementReference.Name = "lblFrame3SCTEnAttenteDetailVirementReference"
        lblFrame3SCTEnAttenteDetailVirementReference.Size = New System.Drawing.Size(813, 20)
        lblFrame3SCTEnAttenteDetailVirementReference.StyleController = lcFrame3SCTEnAttenteDetailVirement
        lblFrame3SCTEnAttenteDetailVirementReference.TabIndex = 7
        '
        'lblFrame3SCTEnAttenteDetailVirementExecutionPrev
        '
        lblFrame3SCTEnAttenteDetailVirementExecutionPrev.Location = New System.Drawing.Point(161, 85)
        lblFrame3SCTEnAttenteDetailVirementExecutionPrev.Name = "lblFrame3SCTEnAttenteDetailVirementExecutionPrev"
        ' This label sits at y 85, which is its item's y of 58 plus 27. The equivalent label above
        ' it sits at 51, so the gap here is 34 pixels rather than the usual 24; the extra 10
        ' pixels are the spacer row esiFrame3SCTEnAttenteDetailVirement1 placed between the two
        ' rows.
        lblFrame3SCTEnAttenteDetailVirementExecutionPrev.Size = New System.Drawing.Size(813, 20)
        lblFrame3SCTEnAttenteDetailVirementExecutionPrev.StyleController = lcFrame3SCTEnAttenteDetailVirement
        lblFrame3SCTEnAttenteDetailVirementExecutionPrev.TabIndex = 6
        '
        'lblFrame3SCTEnAttenteDetailVirementEquivalent
        '
        lblFrame3SCTEnAttenteDetailVirementEquivalent.Location = New System.Drawing.Point(161, 51)
        lblFrame3SCTEnAttenteDetailVirementEquivalent.Name = "lblFrame3SCTEnAttenteDetailVirementEquivalent"
        lblFrame3SCTEnAttenteDetailVirementEquivalent.Size = New System.Drawing.Size(813, 20)
        lblFrame3SCTEnAttenteDetailVirementEquivalent.StyleController = lcFrame3SCTEnAttenteDetailVirement
        lblFrame3SCTEnAttenteDetailVirementEquivalent.TabIndex = 5
        '
        'lblFrame3SCTEnAttenteDetailVirementMontant
        '
        lblFrame3SCTEnAttenteDetailVirementMontant.Location = New System.Drawing.Point(161, 27)
        lblFrame3SCTEnAttenteDetailVirementMontant.Name = "lblFrame3SCTEnAttenteDetailVirementMontant"
        lblFrame3SCTEnAttenteDetailVirementMontant.Size = New System.Drawing.Size(813, 20)
        lblFrame3SCTEnAttenteDetailVirementMontant.StyleController = lcFrame3SCTEnAttenteDetailVirement
        lblFrame3SCTEnAttenteDetailVirementMontant.TabIndex = 4
        '
        'lcgFrame3SCTEnAttenteDetailVirement
        '
        lcgFrame3SCTEnAttenteDetailVirement.CustomizationFormText = "Root"
        ' GroupBordersVisible False, together with TextVisible False further down, means the root
        ' group draws neither a frame nor a caption. The captioned detail group inside it is
        ' therefore the only visible frame on the page. Spacing of 0 removes the gap the root
        ' would otherwise leave between its items.
        lcgFrame3SCTEnAttenteDetailVirement.GroupBordersVisible = False
        ' The root holds exactly two items, stacked vertically: the detail group from y 0 to 250
        ' and the filler from 250 to 289. Together they make up the root's 289 pixels. Changing
        ' either height means changing the other to keep the sum equal to the root's height.
        lcgFrame3SCTEnAttenteDetailVirement.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiFrame3SCTEnAttenteDetailVirement4, lcgFrame3SCTEnAttenteDetailVirementDetail})
        lcgFrame3SCTEnAttenteDetailVirement.Location = New System.Drawing.Point(0, 0)
        lcgFrame3SCTEnAttenteDetailVirement.Name = "lcgFrame3SCTEnAttenteDetailVirement"
        lcgFrame3SCTEnAttenteDetailVirement.Size = New System.Drawing.Size(988, 289)
        lcgFrame3SCTEnAttenteDetailVirement.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3SCTEnAttenteDetailVirement.Text = "lcgFrame3SCTEnAttenteDetailVirement"
        lcgFrame3SCTEnAttenteDetailVirement.TextVisible = False
        '
        'esiFrame3SCTEnAttenteDetailVirement4
        '
        esiFrame3SCTEnAttenteDetailVirement4.CustomizationFormText = "EmptySpaceItem1"
        ' The filler has only a 1 by 1 minimum and Custom constraints, which leaves it free to
        ' stretch or shrink vertically. By contrast, every row inside the detail group has its
        ' height pinned.
        esiFrame3SCTEnAttenteDetailVirement4.Location = New System.Drawing.Point(0, 250)
        esiFrame3SCTEnAttenteDetailVirement4.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3SCTEnAttenteDetailVirement4.Name = "esiFrame3SCTEnAttenteDetailVirement4"
        esiFrame3SCTEnAttenteDetailVirement4.Size = New System.Drawing.Size(988, 39)
        esiFrame3SCTEnAttenteDetailVirement4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3SCTEnAttenteDetailVirement4.Text = "esiFrame3SCTEnAttenteDetailVirement4"
        esiFrame3SCTEnAttenteDetailVirement4.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgFrame3SCTEnAttenteDetailVirementDetail
        '
        lcgFrame3SCTEnAttenteDetailVirementDetail.CustomizationFormText = "Détail du virement SEPA sélectionné"
        ' List order in this array does not decide placement; each item's Location does. Traced
        ' from top to bottom, the rows are: amount 0 to 24, equivalent 24 to 48, spacer 48 to 58,
        ' execution 58 to 82, reference 82 to 106, spacer 106 to 116, country 116 to 140, economic
        ' code 140 to 164, spacer 164 to 174, reason 174 to 221. The rows therefore end 29 pixels
        ' short of the group's height of 250.
        lcgFrame3SCTEnAttenteDetailVirementDetail.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiFrame3SCTEnAttenteDetailVirement3, lciFrame3SCTEnAttenteDetailVirementCodeEco, lciFrame3SCTEnAttenteDetailVirementCodePays, esiFrame3SCTEnAttenteDetailVirement2, lciFrame3SCTEnAttenteDetailVirementReference, lciFrame3SCTEnAttenteDetailVirementExecutionPrev, esiFrame3SCTEnAttenteDetailVirement1, lciFrame3SCTEnAttenteDetailVirementEquivalent, lciFrame3SCTEnAttenteDetailVirementMontant, lciFrame3SCTEnAttenteDetailVirementMotif})
        lcgFrame3SCTEnAttenteDetailVirementDetail.Location = New System.Drawing.Point(0, 0)
        lcgFrame3SCTEnAttenteDetailVirementDetail.Name = "lcgFrame3SCTEnAttenteDetailVirementDetail"
        ' Inner padding of 9 pixels left and right and 1 pixel top and bottom. The group is 988
        ' wide and its rows are 964 wide; every captioned group in this file keeps the same
        ' 24-pixel difference between its width and its rows' width.
        lcgFrame3SCTEnAttenteDetailVirementDetail.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcgFrame3SCTEnAttenteDetailVirementDetail.Size = New System.Drawing.Size(988, 250)
        lcgFrame3SCTEnAttenteDetailVirementDetail.Text = "Détail du virement SEPA sélectionné"
        '
        'esiFrame3SCTEnAttenteDetailVirement3
        '
        esiFrame3SCTEnAttenteDetailVirement3.CustomizationFormText = "EmptySpaceItem9"
        esiFrame3SCTEnAttenteDetailVirement3.Location = New System.Drawing.Point(0, 164)
        ' A MaxSize height equal to its MinSize height pins this spacer at 10 pixels. A MaxSize
        ' width of 0 places no upper limit on width, so the spacer spans the full row. This spacer
        ' separates the economic code row from the reason memo.
        esiFrame3SCTEnAttenteDetailVirement3.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3SCTEnAttenteDetailVirement3.MinSize = New System.Drawing.Size(1, 10)
        esiFrame3SCTEnAttenteDetailVirement3.Name = "esiFrame3SCTEnAttenteDetailVirement3"
        esiFrame3SCTEnAttenteDetailVirement3.Size = New System.Drawing.Size(964, 10)
        esiFrame3SCTEnAttenteDetailVirement3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3SCTEnAttenteDetailVirement3.Text = "esiFrame3SCTEnAttenteDetailVirement3"
        esiFrame3SCTEnAttenteDetailVirement3.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame3SCTEnAttenteDetailVirementCodeEco
        '
        lciFrame3SCTEnAttenteDetailVirementCodeEco.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' UseFont True is what makes the bold Tahoma 8.25 caption font, set just above, take
        ' effect; without it the item keeps the layout's default caption font. This pair of
        ' settings appears on every captioned row in both tabs except the equivalent row and the
        ' second address row.
        lciFrame3SCTEnAttenteDetailVirementCodeEco.AppearanceItemCaption.Options.UseFont = True
        ' Binding the item to its label places the label beside the caption "Code économique :".
        ' The label's Location and Size are then governed by this item's geometry, and the values
        ' coded earlier agree with it: item y 140 plus 27 gives label y 167.
        lciFrame3SCTEnAttenteDetailVirementCodeEco.Control = lblFrame3SCTEnAttenteDetailVirementCodeEco
        lciFrame3SCTEnAttenteDetailVirementCodeEco.CustomizationFormText = "LayoutControlItem22"
        lciFrame3SCTEnAttenteDetailVirementCodeEco.Location = New System.Drawing.Point(0, 140)
        lciFrame3SCTEnAttenteDetailVirementCodeEco.MaxSize = New System.Drawing.Size(0, 24)
        ' Minimum and maximum heights are both 24, which fixes the row's height. Width can grow
        ' without limit, since a MaxSize width of 0 means no limit, but it cannot shrink below 190
        ' pixels.
        lciFrame3SCTEnAttenteDetailVirementCodeEco.MinSize = New System.Drawing.Size(190, 24)
        lciFrame3SCTEnAttenteDetailVirementCodeEco.Name = "lciFrame3SCTEnAttenteDetailVirementCodeEco"
        lciFrame3SCTEnAttenteDetailVirementCodeEco.Size = New System.Drawing.Size(964, 24)
        ' Custom is the setting under which the MinSize and MaxSize given above are honoured.
        ' Under the default setting, the layout derives its own limits and these values have no
        ' effect.
        lciFrame3SCTEnAttenteDetailVirementCodeEco.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SCTEnAttenteDetailVirementCodeEco.Text = "Code économique :"
        ' Every transfer-page row has the same 143 by 13 caption size. That common width is why
        ' all the value labels start at the same x of 161.
        lciFrame3SCTEnAttenteDetailVirementCodeEco.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3SCTEnAttenteDetailVirementCodePays
        '
        lciFrame3SCTEnAttenteDetailVirementCodePays.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SCTEnAttenteDetailVirementCodePays.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SCTEnAttenteDetailVirementCodePays.Control = lblFrame3SCTEnAttenteDetailVirementCodePays
        lciFrame3SCTEnAttenteDetailVirementCodePays.CustomizationFormText = "LayoutControlItem21"
        lciFrame3SCTEnAttenteDetailVirementCodePays.Location = New System.Drawing.Point(0, 116)
        lciFrame3SCTEnAttenteDetailVirementCodePays.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SCTEnAttenteDetailVirementCodePays.MinSize = New System.Drawing.Size(190, 24)
        lciFrame3SCTEnAttenteDetailVirementCodePays.Name = "lciFrame3SCTEnAttenteDetailVirementCodePays"
        lciFrame3SCTEnAttenteDetailVirementCodePays.Size = New System.Drawing.Size(964, 24)
        lciFrame3SCTEnAttenteDetailVirementCodePays.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SCTEnAttenteDetailVirementCodePays.Text = "Code pays :"
        lciFrame3SCTEnAttenteDetailVirementCodePays.TextSize = New System.Drawing.Size(143, 13)
        '
        'esiFrame3SCTEnAttenteDetailVirement2
        '
        esiFrame3SCTEnAttenteDetailVirement2.CustomizationFormText = "EmptySpaceItem8"
        esiFrame3SCTEnAttenteDetailVirement2.Location = New System.Drawing.Point(0, 106)
        esiFrame3SCTEnAttenteDetailVirement2.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3SCTEnAttenteDetailVirement2.MinSize = New System.Drawing.Size(1, 10)
        esiFrame3SCTEnAttenteDetailVirement2.Name = "esiFrame3SCTEnAttenteDetailVirement2"
        esiFrame3SCTEnAttenteDetailVirement2.Size = New System.Drawing.Size(964, 10)
        esiFrame3SCTEnAttenteDetailVirement2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3SCTEnAttenteDetailVirement2.Text = "esiFrame3SCTEnAttenteDetailVirement2"
        esiFrame3SCTEnAttenteDetailVirement2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame3SCTEnAttenteDetailVirementReference
        '
        lciFrame3SCTEnAttenteDetailVirementReference.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SCTEnAttenteDetailVirementReference.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SCTEnAttenteDetailVirementReference.Control = lblFrame3SCTEnAttenteDetailVirementReference
        lciFrame3SCTEnAttenteDetailVirementReference.CustomizationFormText = "LayoutControlItem20"
        lciFrame3SCTEnAttenteDetailVirementReference.Location = New System.Drawing.Point(0, 82)
        lciFrame3SCTEnAttenteDetailVirementReference.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SCTEnAttenteDetailVirementReference.MinSize = New System.Drawing.Size(190, 24)
        lciFrame3SCTEnAttenteDetailVirementReference.Name = "lciFrame3SCTEnAttenteDetailVirementReference"
        lciFrame3SCTEnAttenteDetailVirementReference.Size = New System.Drawing.Size(964, 24)
        lciFrame3SCTEnAttenteDetailVirementReference.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SCTEnAttenteDetailVirementReference.Text = "Référence :"
        lciFrame3SCTEnAttenteDetailVirementReference.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3SCTEnAttenteDetailVirementExecutionPrev
        '
        lciFrame3SCTEnAttenteDetailVirementExecutionPrev.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SCTEnAttenteDetailVirementExecutionPrev.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SCTEnAttenteDetailVirementExecutionPrev.Control = lblFrame3SCTEnAttenteDetailVirementExecutionPrev
        lciFrame3SCTEnAttenteDetailVirementExecutionPrev.CustomizationFormText = "LayoutControlItem19"
        lciFrame3SCTEnAttenteDetailVirementExecutionPrev.Location = New System.Drawing.Point(0, 58)
        lciFrame3SCTEnAttenteDetailVirementExecutionPrev.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SCTEnAttenteDetailVirementExecutionPrev.MinSize = New System.Drawing.Size(190, 24)
        lciFrame3SCTEnAttenteDetailVirementExecutionPrev.Name = "lciFrame3SCTEnAttenteDetailVirementExecutionPrev"
        lciFrame3SCTEnAttenteDetailVirementExecutionPrev.Size = New System.Drawing.Size(964, 24)
        lciFrame3SCTEnAttenteDetailVirementExecutionPrev.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SCTEnAttenteDetailVirementExecutionPrev.Text = "Exécution prévisionnelle :"
        ' Caption width here is the same 143 used by the other rows, so this caption, which is
        ' longer than most, must fit in that width to display in full.
        lciFrame3SCTEnAttenteDetailVirementExecutionPrev.TextSize = New System.Drawing.Size(143, 13)
        '
        'esiFrame3SCTEnAttenteDetailVirement1
        '
        esiFrame3SCTEnAttenteDetailVirement1.CustomizationFormText = "EmptySpaceItem7"
        esiFrame3SCTEnAttenteDetailVirement1.Location = New System.Drawing.Point(0, 48)
        esiFrame3SCTEnAttenteDetailVirement1.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3SCTEnAttenteDetailVirement1.MinSize = New System.Drawing.Size(1, 10)
        esiFrame3SCTEnAttenteDetailVirement1.Name = "esiFrame3SCTEnAttenteDetailVirement1"
        esiFrame3SCTEnAttenteDetailVirement1.Size = New System.Drawing.Size(964, 10)
        esiFrame3SCTEnAttenteDetailVirement1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3SCTEnAttenteDetailVirement1.Text = "esiFrame3SCTEnAttenteDetailVirement1"
        esiFrame3SCTEnAttenteDetailVirement1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame3SCTEnAttenteDetailVirementEquivalent
        '
        lciFrame3SCTEnAttenteDetailVirementEquivalent.Control = lblFrame3SCTEnAttenteDetailVirementEquivalent
        lciFrame3SCTEnAttenteDetailVirementEquivalent.CustomizationFormText = "LayoutControlItem18"
        lciFrame3SCTEnAttenteDetailVirementEquivalent.Location = New System.Drawing.Point(0, 24)
        lciFrame3SCTEnAttenteDetailVirementEquivalent.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SCTEnAttenteDetailVirementEquivalent.MinSize = New System.Drawing.Size(190, 24)
        lciFrame3SCTEnAttenteDetailVirementEquivalent.Name = "lciFrame3SCTEnAttenteDetailVirementEquivalent"
        lciFrame3SCTEnAttenteDetailVirementEquivalent.Size = New System.Drawing.Size(964, 24)
        lciFrame3SCTEnAttenteDetailVirementEquivalent.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' The caption is a single space and, unlike its neighbours, is not set bold, so this row
        ' shows no caption of its own. Its 143-pixel caption size matches the other rows, which
        ' keeps its value in the value column directly below the amount.
        lciFrame3SCTEnAttenteDetailVirementEquivalent.Text = " "
        lciFrame3SCTEnAttenteDetailVirementEquivalent.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3SCTEnAttenteDetailVirementMontant
        '
        lciFrame3SCTEnAttenteDetailVirementMontant.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SCTEnAttenteDetailVirementMontant.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SCTEnAttenteDetailVirementMontant.Control = lblFrame3SCTEnAttenteDetailVirementMontant
        lciFrame3SCTEnAttenteDetailVirementMontant.CustomizationFormText = "LayoutControlItem17"
        lciFrame3SCTEnAttenteDetailVirementMontant.Location = New System.Drawing.Point(0, 0)
        lciFrame3SCTEnAttenteDetailVirementMontant.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SCTEnAttenteDetailVirementMontant.MinSize = New System.Drawing.Size(190, 24)
        lciFrame3SCTEnAttenteDetailVirementMontant.Name = "lciFrame3SCTEnAttenteDetailVirementMontant"
        lciFrame3SCTEnAttenteDetailVirementMontant.Size = New System.Drawing.Size(964, 24)
        lciFrame3SCTEnAttenteDetailVirementMontant.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SCTEnAttenteDetailVirementMontant.Text = "Montant :"
        lciFrame3SCTEnAttenteDetailVirementMontant.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3SCTEnAttenteDetailVirementMotif
        '
        lciFrame3SCTEnAttenteDetailVirementMotif.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SCTEnAttenteDetailVirementMotif.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SCTEnAttenteDetailVirementMotif.Control = meFrame3SCTEnAttenteDetailVirementMotif
        lciFrame3SCTEnAttenteDetailVirementMotif.CustomizationFormText = "Motif :"
        lciFrame3SCTEnAttenteDetailVirementMotif.Location = New System.Drawing.Point(0, 174)
        ' Both the minimum and maximum heights are 47, fixing the reason row at 47 pixels: the
        ' memo's 43 plus 4 pixels of margin. The row runs from 174 to 221. Its minimum width of
        ' 169 is lower than the 190 used by the label rows.
        lciFrame3SCTEnAttenteDetailVirementMotif.MaxSize = New System.Drawing.Size(0, 47)
        lciFrame3SCTEnAttenteDetailVirementMotif.MinSize = New System.Drawing.Size(169, 47)
        lciFrame3SCTEnAttenteDetailVirementMotif.Name = "lciFrame3SCTEnAttenteDetailVirementMotif"
        lciFrame3SCTEnAttenteDetailVirementMotif.Size = New System.Drawing.Size(964, 47)
        lciFrame3SCTEnAttenteDetailVirementMotif.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SCTEnAttenteDetailVirementMotif.Text = "Motif :"
        lciFrame3SCTEnAttenteDetailVirementMotif.TextSize = New System.Drawing.Size(143, 13)
        '
        'xtpFrame3SCTEnAttenteDetailBenef
        '
        xtpFrame3SCTEnAttenteDetailBenef.Controls.Add(lcFrame3SCTEnAttenteDetailBenef)
        xtpFrame3SCTEnAttenteDetailBenef.Name = "xtpFrame3SCTEnAttenteDetailBenef"
        ' This page is 984 by 285, slightly smaller than the 988 by 289 of the transfer page. Both
        ' pages fill the same tab control, so at run time each takes the tab control's actual
        ' client area. All beneficiary geometry below is worked out against 984 by 285.
        xtpFrame3SCTEnAttenteDetailBenef.Size = New System.Drawing.Size(984, 285)
        xtpFrame3SCTEnAttenteDetailBenef.Text = "Détail du bénéficiaire"
        '
        'lcFrame3SCTEnAttenteDetailBenef
        '
        lcFrame3SCTEnAttenteDetailBenef.AllowCustomizationMenu = False
        ' This layout control gets twelve labels and no editor, so every value on the beneficiary
        ' tab is shown as plain label text. As on the transfer page, AllowCustomizationMenu =
        ' False, set just above, keeps users from rearranging the rows.
        lcFrame3SCTEnAttenteDetailBenef.Controls.Add(lblFrame3SCTEnAttenteDetailBenefCodePays)
        lcFrame3SCTEnAttenteDetailBenef.Controls.Add(lblFrame3SCTEnAttenteDetailBenefBIC)
        lcFrame3SCTEnAttenteDetailBenef.Controls.Add(lblFrame3SCTEnAttenteDetailBenefNomBanque)
        lcFrame3SCTEnAttenteDetailBenef.Controls.Add(lblFrame3SCTEnAttenteDetailBenefCodePaysBDF)
        lcFrame3SCTEnAttenteDetailBenef.Controls.Add(lblFrame3SCTEnAttenteDetailBenefReference)
        lcFrame3SCTEnAttenteDetailBenef.Controls.Add(lblFrame3SCTEnAttenteDetailBenefEmail)
        lcFrame3SCTEnAttenteDetailBenef.Controls.Add(lblFrame3SCTEnAttenteDetailBenefAdresseBenef2)
        lcFrame3SCTEnAttenteDetailBenef.Controls.Add(lblFrame3SCTEnAttenteDetailBenefAdresseBenef1)
        lcFrame3SCTEnAttenteDetailBenef.Controls.Add(lblFrame3SCTEnAttenteDetailBenefIBAN)
        lcFrame3SCTEnAttenteDetailBenef.Controls.Add(lblFrame3SCTEnAttenteDetailBenefCompteBancaire)
        lcFrame3SCTEnAttenteDetailBenef.Controls.Add(lblFrame3SCTEnAttenteDetailBenefNomBenef)
        lcFrame3SCTEnAttenteDetailBenef.Controls.Add(lblFrame3SCTEnAttenteDetailBenefCodeBenef)
        lcFrame3SCTEnAttenteDetailBenef.Dock = System.Windows.Forms.DockStyle.Fill
        lcFrame3SCTEnAttenteDetailBenef.Location = New System.Drawing.Point(0, 0)
        lcFrame3SCTEnAttenteDetailBenef.Name = "lcFrame3SCTEnAttenteDetailBenef"
        ' Same root arrangement as the transfer page: a borderless group whose items are
        ' positioned relative to it.
        lcFrame3SCTEnAttenteDetailBenef.Root = lcgFrame3SCTEnAttenteDetailBenef
        lcFrame3SCTEnAttenteDetailBenef.Size = New System.Drawing.Size(984, 285)
        lcFrame3SCTEnAttenteDetailBenef.TabIndex = 1
        lcFrame3SCTEnAttenteDetailBenef.Text = "LayoutControl1"
        '
        'lblFrame3SCTEnAttenteDetailBenefCodePays
        '
        lblFrame3SCTEnAttenteDetailBenefCodePays.Location = New System.Drawing.Point(648, 80)
        lblFrame3SCTEnAttenteDetailBenefCodePays.Name = "lblFrame3SCTEnAttenteDetailBenefCodePays"
        ' The bank column's labels all sit at x 648 with width 322, ending at 970. The 648 comes
        ' from the bank group's x of 502 plus the same 146-pixel offset used by the left column.
        ' Their y is each item's y plus 32; the country row sits at item y 48, which puts this
        ' label at 80.
        lblFrame3SCTEnAttenteDetailBenefCodePays.Size = New System.Drawing.Size(322, 20)
        lblFrame3SCTEnAttenteDetailBenefCodePays.StyleController = lcFrame3SCTEnAttenteDetailBenef
        lblFrame3SCTEnAttenteDetailBenefCodePays.TabIndex = 19
        '
        'lblFrame3SCTEnAttenteDetailBenefBIC
        '
        lblFrame3SCTEnAttenteDetailBenefBIC.Location = New System.Drawing.Point(648, 56)
        lblFrame3SCTEnAttenteDetailBenefBIC.Name = "lblFrame3SCTEnAttenteDetailBenefBIC"
        lblFrame3SCTEnAttenteDetailBenefBIC.Size = New System.Drawing.Size(322, 20)
        lblFrame3SCTEnAttenteDetailBenefBIC.StyleController = lcFrame3SCTEnAttenteDetailBenef
        lblFrame3SCTEnAttenteDetailBenefBIC.TabIndex = 18
        '
        'lblFrame3SCTEnAttenteDetailBenefNomBanque
        '
        lblFrame3SCTEnAttenteDetailBenefNomBanque.Location = New System.Drawing.Point(648, 32)
        lblFrame3SCTEnAttenteDetailBenefNomBanque.Name = "lblFrame3SCTEnAttenteDetailBenefNomBanque"
        lblFrame3SCTEnAttenteDetailBenefNomBanque.Size = New System.Drawing.Size(322, 20)
        lblFrame3SCTEnAttenteDetailBenefNomBanque.StyleController = lcFrame3SCTEnAttenteDetailBenef
        lblFrame3SCTEnAttenteDetailBenefNomBanque.TabIndex = 14
        '
        'lblFrame3SCTEnAttenteDetailBenefCodePaysBDF
        '
        lblFrame3SCTEnAttenteDetailBenefCodePaysBDF.Location = New System.Drawing.Point(146, 254)
        lblFrame3SCTEnAttenteDetailBenefCodePaysBDF.Name = "lblFrame3SCTEnAttenteDetailBenefCodePaysBDF"
        ' Left-column labels are 337 wide starting at x 146, so they end at 483, inside the
        ' 497-pixel left group. This label sits at y 254, which is its item's y of 222 plus 32. On
        ' this page the offset is 32, whereas the transfer page uses 27.
        lblFrame3SCTEnAttenteDetailBenefCodePaysBDF.Size = New System.Drawing.Size(337, 20)
        lblFrame3SCTEnAttenteDetailBenefCodePaysBDF.StyleController = lcFrame3SCTEnAttenteDetailBenef
        lblFrame3SCTEnAttenteDetailBenefCodePaysBDF.TabIndex = 13
        '
        'lblFrame3SCTEnAttenteDetailBenefReference
        '
        lblFrame3SCTEnAttenteDetailBenefReference.Location = New System.Drawing.Point(146, 230)
        lblFrame3SCTEnAttenteDetailBenefReference.Name = "lblFrame3SCTEnAttenteDetailBenefReference"
        lblFrame3SCTEnAttenteDetailBenefReference.Size = New System.Drawing.Size(337, 20)
        lblFrame3SCTEnAttenteDetailBenefReference.StyleController = lcFrame3SCTEnAttenteDetailBenef
        lblFrame3SCTEnAttenteDetailBenefReference.TabIndex = 12
        '
        'lblFrame3SCTEnAttenteDetailBenefEmail
        '
        lblFrame3SCTEnAttenteDetailBenefEmail.Location = New System.Drawing.Point(146, 196)
        lblFrame3SCTEnAttenteDetailBenefEmail.Name = "lblFrame3SCTEnAttenteDetailBenefEmail"
        lblFrame3SCTEnAttenteDetailBenefEmail.Size = New System.Drawing.Size(337, 20)
        lblFrame3SCTEnAttenteDetailBenefEmail.StyleController = lcFrame3SCTEnAttenteDetailBenef
        lblFrame3SCTEnAttenteDetailBenefEmail.TabIndex = 11
        '
        'lblFrame3SCTEnAttenteDetailBenefAdresseBenef2
        '
        lblFrame3SCTEnAttenteDetailBenefAdresseBenef2.Location = New System.Drawing.Point(146, 172)
        lblFrame3SCTEnAttenteDetailBenefAdresseBenef2.Name = "lblFrame3SCTEnAttenteDetailBenefAdresseBenef2"
        lblFrame3SCTEnAttenteDetailBenefAdresseBenef2.Size = New System.Drawing.Size(337, 20)
        lblFrame3SCTEnAttenteDetailBenefAdresseBenef2.StyleController = lcFrame3SCTEnAttenteDetailBenef
        lblFrame3SCTEnAttenteDetailBenefAdresseBenef2.TabIndex = 9
        '
        'lblFrame3SCTEnAttenteDetailBenefAdresseBenef1
        '
        lblFrame3SCTEnAttenteDetailBenefAdresseBenef1.Location = New System.Drawing.Point(146, 148)
        lblFrame3SCTEnAttenteDetailBenefAdresseBenef1.Name = "lblFrame3SCTEnAttenteDetailBenefAdresseBenef1"
        lblFrame3SCTEnAttenteDetailBenefAdresseBenef1.Size = New System.Drawing.Size(337, 20)
        lblFrame3SCTEnAttenteDetailBenefAdresseBenef1.StyleController = lcFrame3SCTEnAttenteDetailBenef
        lblFrame3SCTEnAttenteDetailBenefAdresseBenef1.TabIndex = 8
        '
        'lblFrame3SCTEnAttenteDetailBenefIBAN
        '
        lblFrame3SCTEnAttenteDetailBenefIBAN.Location = New System.Drawing.Point(146, 114)
        lblFrame3SCTEnAttenteDetailBenefIBAN.Name = "lblFrame3SCTEnAttenteDetailBenefIBAN"
        lblFrame3SCTEnAttenteDetailBenefIBAN.Size = New System.Drawing.Size(337, 20)
        lblFrame3SCTEnAttenteDetailBenefIBAN.StyleController = lcFrame3SCTEnAttenteDetailBenef
        lblFrame3SCTEnAttenteDetailBenefIBAN.TabIndex = 7
        '
        'lblFrame3SCTEnAttenteDetailBenefCompteBancaire
        '
        lblFrame3SCTEnAttenteDetailBenefCompteBancaire.Location = New System.Drawing.Point(146, 90)
        lblFrame3SCTEnAttenteDetailBenefCompteBancaire.Name = "lblFrame3SCTEnAttenteDetailBenefCompteBancaire"
        lblFrame3SCTEnAttenteDetailBenefCompteBancaire.Size = New System.Drawing.Size(337, 20)
        lblFrame3SCTEnAttenteDetailBenefCompteBancaire.StyleController = lcFrame3SCTEnAttenteDetailBenef
        lblFrame3SCTEnAttenteDetailBenefCompteBancaire.TabIndex = 6
        '
        'lblFrame3SCTEnAttenteDetailBenefNomBenef
        '
        lblFrame3SCTEnAttenteDetailBenefNomBenef.Location = New System.Drawing.Point(146, 56)
        lblFrame3SCTEnAttenteDetailBenefNomBenef.Name = "lblFrame3SCTEnAttenteDetailBenefNomBenef"
        lblFrame3SCTEnAttenteDetailBenefNomBenef.Size = New System.Drawing.Size(337, 20)
        lblFrame3SCTEnAttenteDetailBenefNomBenef.StyleController = lcFrame3SCTEnAttenteDetailBenef
        lblFrame3SCTEnAttenteDetailBenefNomBenef.TabIndex = 5
        '
        'lblFrame3SCTEnAttenteDetailBenefCodeBenef
        '
        lblFrame3SCTEnAttenteDetailBenefCodeBenef.Location = New System.Drawing.Point(146, 32)
        lblFrame3SCTEnAttenteDetailBenefCodeBenef.Name = "lblFrame3SCTEnAttenteDetailBenefCodeBenef"
        lblFrame3SCTEnAttenteDetailBenefCodeBenef.Size = New System.Drawing.Size(337, 20)
        lblFrame3SCTEnAttenteDetailBenefCodeBenef.StyleController = lcFrame3SCTEnAttenteDetailBenef
        lblFrame3SCTEnAttenteDetailBenefCodeBenef.TabIndex = 4
        '
        'lcgFrame3SCTEnAttenteDetailBenef
        '
        lcgFrame3SCTEnAttenteDetailBenef.CustomizationFormText = "Root"
        ' No frame or caption for this root either; only the two captioned groups and the splitter
        ' are visible on the page.
        lcgFrame3SCTEnAttenteDetailBenef.GroupBordersVisible = False
        ' Five items split the root into two columns. The left column holds the beneficiary group
        ' from y 0 to 280 and a 5-pixel filler from 280 to 285. The splitter occupies x 497 to 502
        ' for the full height. The right column, from x 502 to 984, holds the bank group from y 0
        ' to 106 and a filler from 106 to 285.
        lcgFrame3SCTEnAttenteDetailBenef.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiFrame3SCTEnAttenteDetailBenef4, siFrame3SCTEnAttenteDetailBenef1, esiFrame3SCTEnAttenteDetailBenef5, lcgFrame3SCTEnAttenteDetailBenefDetailBanque, lcgFrame3SCTEnAttenteDetailBenefDetailBenef})
        lcgFrame3SCTEnAttenteDetailBenef.Location = New System.Drawing.Point(0, 0)
        lcgFrame3SCTEnAttenteDetailBenef.Name = "lcgFrame3SCTEnAttenteDetailBenef"
        lcgFrame3SCTEnAttenteDetailBenef.Size = New System.Drawing.Size(984, 285)
        lcgFrame3SCTEnAttenteDetailBenef.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3SCTEnAttenteDetailBenef.Text = "lcgFrame3SCTEnAttenteDetailBenef"
        lcgFrame3SCTEnAttenteDetailBenef.TextVisible = False
        '
        'esiFrame3SCTEnAttenteDetailBenef4
        '
        esiFrame3SCTEnAttenteDetailBenef4.CustomizationFormText = "EmptySpaceItem2"
        esiFrame3SCTEnAttenteDetailBenef4.Location = New System.Drawing.Point(0, 280)
        esiFrame3SCTEnAttenteDetailBenef4.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3SCTEnAttenteDetailBenef4.Name = "esiFrame3SCTEnAttenteDetailBenef4"
        ' The filler is 5 pixels tall and 497 wide, the width of the left column. It rounds the
        ' left column up to the root's height: 280 plus 5 gives 285. Its 1 by 1 minimum under
        ' Custom constraints leaves it free to resize.
        esiFrame3SCTEnAttenteDetailBenef4.Size = New System.Drawing.Size(497, 5)
        esiFrame3SCTEnAttenteDetailBenef4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3SCTEnAttenteDetailBenef4.Text = "esiFrame3SCTEnAttenteDetailBenef4"
        esiFrame3SCTEnAttenteDetailBenef4.TextSize = New System.Drawing.Size(0, 0)
        '
        'siFrame3SCTEnAttenteDetailBenef1
        '
        siFrame3SCTEnAttenteDetailBenef1.AllowHotTrack = True
        ' AllowHotTrack, set just above, highlights the splitter when the mouse passes over it.
        ' The splitter is 5 pixels wide and 285 tall, covering the full page height. Dragging it
        ' moves width between the beneficiary column and the bank column.
        siFrame3SCTEnAttenteDetailBenef1.CustomizationFormText = "SplitterItem1"
        siFrame3SCTEnAttenteDetailBenef1.Location = New System.Drawing.Point(497, 0)
        siFrame3SCTEnAttenteDetailBenef1.Name = "siFrame3SCTEnAttenteDetailBenef1"
        siFrame3SCTEnAttenteDetailBenef1.Size = New System.Drawing.Size(5, 285)
        '
        'esiFrame3SCTEnAttenteDetailBenef5
        '
        esiFrame3SCTEnAttenteDetailBenef5.CustomizationFormText = "EmptySpaceItem6"
        esiFrame3SCTEnAttenteDetailBenef5.Location = New System.Drawing.Point(502, 106)
        esiFrame3SCTEnAttenteDetailBenef5.Name = "esiFrame3SCTEnAttenteDetailBenef5"
        ' This filler is the only item on either page with no size constraints set. It takes
        ' whatever space lies under the bank group: 285 minus 106 leaves 179 pixels of height, and
        ' it spans the column's 482-pixel width.
        esiFrame3SCTEnAttenteDetailBenef5.Size = New System.Drawing.Size(482, 179)
        esiFrame3SCTEnAttenteDetailBenef5.Text = "esiFrame3SCTEnAttenteDetailBenef5"
        esiFrame3SCTEnAttenteDetailBenef5.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgFrame3SCTEnAttenteDetailBenefDetailBanque
        '
        lcgFrame3SCTEnAttenteDetailBenefDetailBanque.CustomizationFormText = "Détail de la banque du bénéficiaire"
        ' Three rows, at y 0, 24 and 48, ending at 72 within the group's 106 pixels. The right
        ' column needs far less height than the beneficiary column, which is why a filler sits
        ' beneath this group.
        lcgFrame3SCTEnAttenteDetailBenefDetailBanque.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3SCTEnAttenteDetailBenefNomBanque, lciFrame3SCTEnAttenteDetailBenefBIC, lciFrame3SCTEnAttenteDetailBenefCodePays})
        lcgFrame3SCTEnAttenteDetailBenefDetailBanque.Location = New System.Drawing.Point(502, 0)
        lcgFrame3SCTEnAttenteDetailBenefDetailBanque.Name = "lcgFrame3SCTEnAttenteDetailBenefDetailBanque"
        lcgFrame3SCTEnAttenteDetailBenefDetailBanque.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        ' A width of 482 takes the right column from x 502 to 984, the page's full width. The rows
        ' inside are 458 wide, 24 less than the group, the same margin the other captioned groups
        ' keep.
        lcgFrame3SCTEnAttenteDetailBenefDetailBanque.Size = New System.Drawing.Size(482, 106)
        lcgFrame3SCTEnAttenteDetailBenefDetailBanque.Text = "Détail de la banque du bénéficiaire"
        '
        'lciFrame3SCTEnAttenteDetailBenefNomBanque
        '
        lciFrame3SCTEnAttenteDetailBenefNomBanque.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SCTEnAttenteDetailBenefNomBanque.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SCTEnAttenteDetailBenefNomBanque.Control = lblFrame3SCTEnAttenteDetailBenefNomBanque
        lciFrame3SCTEnAttenteDetailBenefNomBanque.CustomizationFormText = "LayoutControlItem11"
        lciFrame3SCTEnAttenteDetailBenefNomBanque.Location = New System.Drawing.Point(0, 0)
        lciFrame3SCTEnAttenteDetailBenefNomBanque.MaxSize = New System.Drawing.Size(0, 24)
        ' Beneficiary and bank rows have a minimum width of 300, against 190 on the transfer page.
        ' The layout will not make them narrower than that, which limits how far the splitter can
        ' be dragged in either direction.
        lciFrame3SCTEnAttenteDetailBenefNomBanque.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3SCTEnAttenteDetailBenefNomBanque.Name = "lciFrame3SCTEnAttenteDetailBenefNomBanque"
        lciFrame3SCTEnAttenteDetailBenefNomBanque.Size = New System.Drawing.Size(458, 24)
        lciFrame3SCTEnAttenteDetailBenefNomBanque.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SCTEnAttenteDetailBenefNomBanque.Text = "Nom :"
        ' Caption size on this page is 128 by 13, narrower than the 143 used on the transfer tab.
        ' Every row in both beneficiary-page groups shares this size, so captions in the two
        ' columns are equally wide.
        lciFrame3SCTEnAttenteDetailBenefNomBanque.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3SCTEnAttenteDetailBenefBIC
        '
        lciFrame3SCTEnAttenteDetailBenefBIC.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SCTEnAttenteDetailBenefBIC.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SCTEnAttenteDetailBenefBIC.Control = lblFrame3SCTEnAttenteDetailBenefBIC
        lciFrame3SCTEnAttenteDetailBenefBIC.CustomizationFormText = "LayoutControlItem15"
        lciFrame3SCTEnAttenteDetailBenefBIC.Location = New System.Drawing.Point(0, 24)
        lciFrame3SCTEnAttenteDetailBenefBIC.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SCTEnAttenteDetailBenefBIC.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3SCTEnAttenteDetailBenefBIC.Name = "lciFrame3SCTEnAttenteDetailBenefBIC"
        lciFrame3SCTEnAttenteDetailBenefBIC.Size = New System.Drawing.Size(458, 24)
        lciFrame3SCTEnAttenteDetailBenefBIC.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SCTEnAttenteDetailBenefBIC.Text = "BIC :"
        lciFrame3SCTEnAttenteDetailBenefBIC.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3SCTEnAttenteDetailBenefCodePays
        '
        lciFrame3SCTEnAttenteDetailBenefCodePays.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SCTEnAttenteDetailBenefCodePays.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SCTEnAttenteDetailBenefCodePays.Control = lblFrame3SCTEnAttenteDetailBenefCodePays
        lciFrame3SCTEnAttenteDetailBenefCodePays.CustomizationFormText = "LayoutControlItem16"
        lciFrame3SCTEnAttenteDetailBenefCodePays.Location = New System.Drawing.Point(0, 48)
        lciFrame3SCTEnAttenteDetailBenefCodePays.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SCTEnAttenteDetailBenefCodePays.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3SCTEnAttenteDetailBenefCodePays.Name = "lciFrame3SCTEnAttenteDetailBenefCodePays"
        lciFrame3SCTEnAttenteDetailBenefCodePays.Size = New System.Drawing.Size(458, 24)
        lciFrame3SCTEnAttenteDetailBenefCodePays.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SCTEnAttenteDetailBenefCodePays.Text = "Code pays :"
        lciFrame3SCTEnAttenteDetailBenefCodePays.TextSize = New System.Drawing.Size(128, 13)
        '
        'lcgFrame3SCTEnAttenteDetailBenefDetailBenef
        '
        lcgFrame3SCTEnAttenteDetailBenefDetailBenef.CustomizationFormText = "Détail du bénéficiaire lié au vir. euro sélectionné"
        lcgFrame3SCTEnAttenteDetailBenefDetailBenef.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3SCTEnAttenteDetailBenefCodeBenef, lciFrame3SCTEnAttenteDetailBenefNomBenef, lciFrame3SCTEnAttenteDetailBenefCompteBancaire, esiFrame3SCTEnAttenteDetailBenef1, lciFrame3SCTEnAttenteDetailBenefIBAN, esiFrame3SCTEnAttenteDetailBenef2, lciFrame3SCTEnAttenteDetailBenefAdresseBenef1, lciFrame3SCTEnAttenteDetailBenefAdresseBenef2, lciFrame3SCTEnAttenteDetailBenefEmail, esiFrame3SCTEnAttenteDetailBenef3, lciFrame3SCTEnAttenteDetailBenefReference, lciFrame3SCTEnAttenteDetailBenefCodePaysBDF})
        lcgFrame3SCTEnAttenteDetailBenefDetailBenef.Location = New System.Drawing.Point(0, 0)
        lcgFrame3SCTEnAttenteDetailBenefDetailBenef.Name = "lcgFrame3SCTEnAttenteDetailBenefDetailBenef"
        lcgFrame3SCTEnAttenteDetailBenefDetailBenef.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcgFrame3SCTEnAttenteDetailBenefDetailBenef.Size = New System.Drawing.Size(497, 280)
        ' This Text is the caption actually displayed on the group. The CustomizationFormText set
        ' a few lines earlier is a different string, used only to name the group in the layout
        ' customization form. Changing the visible title therefore means editing this line.
        lcgFrame3SCTEnAttenteDetailBenefDetailBenef.Text = "Détail du bénéficiaire lié au virement SEPA sélectionné"
        '
        'lciFrame3SCTEnAttenteDetailBenefCodeBenef
        '
        lciFrame3SCTEnAttenteDetailBenefCodeBenef.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SCTEnAttenteDetailBenefCodeBenef.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SCTEnAttenteDetailBenefCodeBenef.Control = lblFrame3SCTEnAttenteDetailBenefCodeBenef
        lciFrame3SCTEnAttenteDetailBenefCodeBenef.CustomizationFormText = "LayoutControlItem1"
        lciFrame3SCTEnAttenteDetailBenefCodeBenef.Location = New System.Drawing.Point(0, 0)
        lciFrame3SCTEnAttenteDetailBenefCodeBenef.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SCTEnAttenteDetailBenefCodeBenef.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3SCTEnAttenteDetailBenefCodeBenef.Name = "lciFrame3SCTEnAttenteDetailBenefCodeBenef"
        ' Rows in this group are 473 wide, which is 24 less than the group's 497 pixels. 473 is
        ' above the 300-pixel minimum, so the row can narrow by up to 173 pixels when the splitter
        ' moves left.
        lciFrame3SCTEnAttenteDetailBenefCodeBenef.Size = New System.Drawing.Size(473, 24)
        lciFrame3SCTEnAttenteDetailBenefCodeBenef.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SCTEnAttenteDetailBenefCodeBenef.Text = "Code bénéficiaire :"
        lciFrame3SCTEnAttenteDetailBenefCodeBenef.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3SCTEnAttenteDetailBenefNomBenef
        '
        lciFrame3SCTEnAttenteDetailBenefNomBenef.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SCTEnAttenteDetailBenefNomBenef.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SCTEnAttenteDetailBenefNomBenef.Control = lblFrame3SCTEnAttenteDetailBenefNomBenef
        lciFrame3SCTEnAttenteDetailBenefNomBenef.CustomizationFormText = "LayoutControlItem2"
        lciFrame3SCTEnAttenteDetailBenefNomBenef.Location = New System.Drawing.Point(0, 24)
        lciFrame3SCTEnAttenteDetailBenefNomBenef.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SCTEnAttenteDetailBenefNomBenef.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3SCTEnAttenteDetailBenefNomBenef.Name = "lciFrame3SCTEnAttenteDetailBenefNomBenef"
        lciFrame3SCTEnAttenteDetailBenefNomBenef.Size = New System.Drawing.Size(473, 24)
        lciFrame3SCTEnAttenteDetailBenefNomBenef.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SCTEnAttenteDetailBenefNomBenef.Text = "Nom ou raison sociale :"
        lciFrame3SCTEnAttenteDetailBenefNomBenef.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3SCTEnAttenteDetailBenefCompteBancaire
        '
        lciFrame3SCTEnAttenteDetailBenefCompteBancaire.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SCTEnAttenteDetailBenefCompteBancaire.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SCTEnAttenteDetailBenefCompteBancaire.Control = lblFrame3SCTEnAttenteDetailBenefCompteBancaire
        lciFrame3SCTEnAttenteDetailBenefCompteBancaire.CustomizationFormText = "LayoutControlItem3"
        lciFrame3SCTEnAttenteDetailBenefCompteBancaire.Location = New System.Drawing.Point(0, 58)
        lciFrame3SCTEnAttenteDetailBenefCompteBancaire.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SCTEnAttenteDetailBenefCompteBancaire.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3SCTEnAttenteDetailBenefCompteBancaire.Name = "lciFrame3SCTEnAttenteDetailBenefCompteBancaire"
        lciFrame3SCTEnAttenteDetailBenefCompteBancaire.Size = New System.Drawing.Size(473, 24)
        lciFrame3SCTEnAttenteDetailBenefCompteBancaire.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SCTEnAttenteDetailBenefCompteBancaire.Text = "Compte bancaire :"
        lciFrame3SCTEnAttenteDetailBenefCompteBancaire.TextSize = New System.Drawing.Size(128, 13)
        '
        'esiFrame3SCTEnAttenteDetailBenef1
        '
        esiFrame3SCTEnAttenteDetailBenef1.CustomizationFormText = "EmptySpaceItem3"
        esiFrame3SCTEnAttenteDetailBenef1.Location = New System.Drawing.Point(0, 48)
        esiFrame3SCTEnAttenteDetailBenef1.MaxSize = New System.Drawing.Size(0, 10)
        ' The left column's spacers have a minimum width of 10, whereas the transfer page's
        ' spacers use 1. Either way, the spacer height is pinned at 10 pixels by equal minimum and
        ' maximum heights.
        esiFrame3SCTEnAttenteDetailBenef1.MinSize = New System.Drawing.Size(10, 10)
        esiFrame3SCTEnAttenteDetailBenef1.Name = "esiFrame3SCTEnAttenteDetailBenef1"
        esiFrame3SCTEnAttenteDetailBenef1.Size = New System.Drawing.Size(473, 10)
        esiFrame3SCTEnAttenteDetailBenef1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3SCTEnAttenteDetailBenef1.Text = "esiFrame3SCTEnAttenteDetailBenef1"
        esiFrame3SCTEnAttenteDetailBenef1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame3SCTEnAttenteDetailBenefIBAN
        '
        lciFrame3SCTEnAttenteDetailBenefIBAN.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SCTEnAttenteDetailBenefIBAN.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SCTEnAttenteDetailBenefIBAN.Control = lblFrame3SCTEnAttenteDetailBenefIBAN
        lciFrame3SCTEnAttenteDetailBenefIBAN.CustomizationFormText = "LayoutControlItem4"
        lciFrame3SCTEnAttenteDetailBenefIBAN.Location = New System.Drawing.Point(0, 82)
        lciFrame3SCTEnAttenteDetailBenefIBAN.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SCTEnAttenteDetailBenefIBAN.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3SCTEnAttenteDetailBenefIBAN.Name = "lciFrame3SCTEnAttenteDetailBenefIBAN"
        lciFrame3SCTEnAttenteDetailBenefIBAN.Size = New System.Drawing.Size(473, 24)
        lciFrame3SCTEnAttenteDetailBenefIBAN.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SCTEnAttenteDetailBenefIBAN.Text = "IBAN :"
        lciFrame3SCTEnAttenteDetailBenefIBAN.TextSize = New System.Drawing.Size(128, 13)
        '
        'esiFrame3SCTEnAttenteDetailBenef2
        '
        esiFrame3SCTEnAttenteDetailBenef2.CustomizationFormText = "EmptySpaceItem4"
        esiFrame3SCTEnAttenteDetailBenef2.Location = New System.Drawing.Point(0, 106)
        esiFrame3SCTEnAttenteDetailBenef2.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3SCTEnAttenteDetailBenef2.MinSize = New System.Drawing.Size(10, 10)
        esiFrame3SCTEnAttenteDetailBenef2.Name = "esiFrame3SCTEnAttenteDetailBenef2"
        esiFrame3SCTEnAttenteDetailBenef2.Size = New System.Drawing.Size(473, 10)
        esiFrame3SCTEnAttenteDetailBenef2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3SCTEnAttenteDetailBenef2.Text = "esiFrame3SCTEnAttenteDetailBenef2"
        esiFrame3SCTEnAttenteDetailBenef2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame3SCTEnAttenteDetailBenefAdresseBenef1
        '
        lciFrame3SCTEnAttenteDetailBenefAdresseBenef1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SCTEnAttenteDetailBenefAdresseBenef1.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SCTEnAttenteDetailBenefAdresseBenef1.Control = lblFrame3SCTEnAttenteDetailBenefAdresseBenef1
        lciFrame3SCTEnAttenteDetailBenefAdresseBenef1.CustomizationFormText = "LayoutControlItem5"
        lciFrame3SCTEnAttenteDetailBenefAdresseBenef1.Location = New System.Drawing.Point(0, 116)
        lciFrame3SCTEnAttenteDetailBenefAdresseBenef1.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SCTEnAttenteDetailBenefAdresseBenef1.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3SCTEnAttenteDetailBenefAdresseBenef1.Name = "lciFrame3SCTEnAttenteDetailBenefAdresseBenef1"
        lciFrame3SCTEnAttenteDetailBenefAdresseBenef1.Size = New System.Drawing.Size(473, 24)
        lciFrame3SCTEnAttenteDetailBenefAdresseBenef1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SCTEnAttenteDetailBenefAdresseBenef1.Text = "Adresse :"
        lciFrame3SCTEnAttenteDetailBenefAdresseBenef1.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3SCTEnAttenteDetailBenefAdresseBenef2
        '
        lciFrame3SCTEnAttenteDetailBenefAdresseBenef2.Control = lblFrame3SCTEnAttenteDetailBenefAdresseBenef2
        lciFrame3SCTEnAttenteDetailBenefAdresseBenef2.CustomizationFormText = "LayoutControlItem6"
        lciFrame3SCTEnAttenteDetailBenefAdresseBenef2.Location = New System.Drawing.Point(0, 140)
        lciFrame3SCTEnAttenteDetailBenefAdresseBenef2.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SCTEnAttenteDetailBenefAdresseBenef2.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3SCTEnAttenteDetailBenefAdresseBenef2.Name = "lciFrame3SCTEnAttenteDetailBenefAdresseBenef2"
        lciFrame3SCTEnAttenteDetailBenefAdresseBenef2.Size = New System.Drawing.Size(473, 24)
        lciFrame3SCTEnAttenteDetailBenefAdresseBenef2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' The caption is a single space and is not set bold, so the second address label sits
        ' directly under the first. It reads as the second line of the "Adresse :" field, and its
        ' value stays aligned with the first line's.
        lciFrame3SCTEnAttenteDetailBenefAdresseBenef2.Text = " "
        lciFrame3SCTEnAttenteDetailBenefAdresseBenef2.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3SCTEnAttenteDetailBenefEmail
        '
        lciFrame3SCTEnAttenteDetailBenefEmail.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SCTEnAttenteDetailBenefEmail.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SCTEnAttenteDetailBenefEmail.Control = lblFrame3SCTEnAttenteDetailBenefEmail
        lciFrame3SCTEnAttenteDetailBenefEmail.CustomizationFormText = "LayoutControlItem8"
        lciFrame3SCTEnAttenteDetailBenefEmail.Location = New System.Drawing.Point(0, 164)
        lciFrame3SCTEnAttenteDetailBenefEmail.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SCTEnAttenteDetailBenefEmail.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3SCTEnAttenteDetailBenefEmail.Name = "lciFrame3SCTEnAttenteDetailBenefEmail"
        lciFrame3SCTEnAttenteDetailBenefEmail.Size = New System.Drawing.Size(473, 24)
        lciFrame3SCTEnAttenteDetailBenefEmail.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SCTEnAttenteDetailBenefEmail.Text = "E-mail :"
        lciFrame3SCTEnAttenteDetailBenefEmail.TextSize = New System.Drawing.Size(128, 13)
        '
        'esiFrame3SCTEnAttenteDetailBenef3
        '
        esiFrame3SCTEnAttenteDetailBenef3.CustomizationFormText = "EmptySpaceItem5"
        ' The last spacer separates the contact rows from the reference and BDF country rows. It
        ' runs from 188 to 198, so the reference row starts at 198 rather than 188.
        esiFrame3SCTEnAttenteDetailBenef3.Location = New System.Drawing.Point(0, 188)
        esiFrame3SCTEnAttenteDetailBenef3.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3SCTEnAttenteDetailBenef3.MinSize = New System.Drawing.Size(10, 10)
        esiFrame3SCTEnAttenteDetailBenef3.Name = "esiFrame3SCTEnAttenteDetailBenef3"
        esiFrame3SCTEnAttenteDetailBenef3.Size = New System.Drawing.Size(473, 10)
        esiFrame3SCTEnAttenteDetailBenef3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3SCTEnAttenteDetailBenef3.Text = "esiFrame3SCTEnAttenteDetailBenef3"
        esiFrame3SCTEnAttenteDetailBenef3.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame3SCTEnAttenteDetailBenefReference
        '
        lciFrame3SCTEnAttenteDetailBenefReference.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SCTEnAttenteDetailBenefReference.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SCTEnAttenteDetailBenefReference.Control = lblFrame3SCTEnAttenteDetailBenefReference
        lciFrame3SCTEnAttenteDetailBenefReference.CustomizationFormText = "LayoutControlItem9"
        lciFrame3SCTEnAttenteDetailBenefReference.Location = New System.Drawing.Point(0, 198)
        lciFrame3SCTEnAttenteDetailBenefReference.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SCTEnAttenteDetailBenefReference.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3SCTEnAttenteDetailBenefReference.Name = "lciFrame3SCTEnAttenteDetailBenefReference"
        lciFrame3SCTEnAttenteDetailBenefReference.Size = New System.Drawing.Size(473, 24)
        lciFrame3SCTEnAttenteDetailBenefReference.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SCTEnAttenteDetailBenefReference.Text = "Référence :"
        lciFrame3SCTEnAttenteDetailBenefReference.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3SCTEnAttenteDetailBenefCodePaysBDF
        '
        lciFrame3SCTEnAttenteDetailBenefCodePaysBDF.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SCTEnAttenteDetailBenefCodePaysBDF.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SCTEnAttenteDetailBenefCodePaysBDF.Control = lblFrame3SCTEnAttenteDetailBenefCodePaysBDF
        lciFrame3SCTEnAttenteDetailBenefCodePaysBDF.CustomizationFormText = "LayoutControlItem10"
        ' This is the lowest row on the page, running from 222 to 246. The beneficiary group's
        ' 280-pixel height leaves 34 pixels beyond it.
        lciFrame3SCTEnAttenteDetailBenefCodePaysBDF.Location = New System.Drawing.Point(0, 222)
        lciFrame3SCTEnAttenteDetailBenefCodePaysBDF.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SCTEnAttenteDetailBenefCodePaysBDF.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3SCTEnAttenteDetailBenefCodePaysBDF.Name = "lciFrame3SCTEnAttenteDetailBenefCodePaysBDF"
        lciFrame3SCTEnAttenteDetailBenefCodePaysBDF.Size = New System.Drawing.Size(473, 24)
        lciFrame3SCTEnAttenteDetailBenefCodePaysBDF.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SCTEnAttenteDetailBenefCodePaysBDF.Text = "Code pays BDF :"
        lciFrame3SCTEnAttenteDetailBenefCodePaysBDF.TextSize = New System.Drawing.Size(128, 13)
        '
        'pcFrame3SCTEnAttente
        '
        pcFrame3SCTEnAttente.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The tab control is the panel's only child, and the panel is drawn without a border. The
        ' visible edge therefore comes from the tab control's own frame.
        pcFrame3SCTEnAttente.Controls.Add(xtcFrame3SCTEnAttente)
        pcFrame3SCTEnAttente.Dock = System.Windows.Forms.DockStyle.Fill
        pcFrame3SCTEnAttente.Location = New System.Drawing.Point(0, 0)
        pcFrame3SCTEnAttente.Name = "pcFrame3SCTEnAttente"
        pcFrame3SCTEnAttente.Size = New System.Drawing.Size(996, 318)
        pcFrame3SCTEnAttente.TabIndex = 13
        ' Adding the panel to the host is what puts the whole tree on the form. Because the host
        ' is still suspended, no layout runs until its ResumeLayout at the end. The panel docks
        ' with Fill; if the host already contains other docked children, their order in its
        ' Controls collection decides how space is shared.
        gfrmMainForm.kpFrame3_SCT1.Controls.Add(pcFrame3SCTEnAttente)

        ' Teardown runs in the same order as the suspension block at the top: each EndInit lets a
        ' component validate its final settings, and each ResumeLayout re-enables layout.
        CType(xtcFrame3SCTEnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(False) re-enables layout without forcing an immediate pass. The inner
        ' containers are laid out when their outer parents resume with True at the end, so each
        ' one is arranged once, in its final state.
        xtcFrame3SCTEnAttente.ResumeLayout(False)
        xtpFrame3SCTEnAttenteDetailVirement.ResumeLayout(False)
        CType(lcFrame3SCTEnAttenteDetailVirement, System.ComponentModel.ISupportInitialize).EndInit()
        lcFrame3SCTEnAttenteDetailVirement.ResumeLayout(False)
        ' EndInit on the memo's Properties completes the BeginInit that was applied to the same
        ' object near the top.
        CType(meFrame3SCTEnAttenteDetailVirementMotif.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3SCTEnAttenteDetailVirement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SCTEnAttenteDetailVirement4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3SCTEnAttenteDetailVirementDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SCTEnAttenteDetailVirement3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SCTEnAttenteDetailVirementCodeEco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SCTEnAttenteDetailVirementCodePays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SCTEnAttenteDetailVirement2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SCTEnAttenteDetailVirementReference, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SCTEnAttenteDetailVirementExecutionPrev, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SCTEnAttenteDetailVirement1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SCTEnAttenteDetailVirementEquivalent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SCTEnAttenteDetailVirementMontant, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SCTEnAttenteDetailVirementMotif, System.ComponentModel.ISupportInitialize).EndInit()
        ' The beneficiary page and its layout control resume in the same order as they were
        ' suspended: page first, then layout control. Their layout, too, is settled by the final
        ' resumes below.
        xtpFrame3SCTEnAttenteDetailBenef.ResumeLayout(False)
        CType(lcFrame3SCTEnAttenteDetailBenef, System.ComponentModel.ISupportInitialize).EndInit()
        lcFrame3SCTEnAttenteDetailBenef.ResumeLayout(False)
        CType(lcgFrame3SCTEnAttenteDetailBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SCTEnAttenteDetailBenef4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(siFrame3SCTEnAttenteDetailBenef1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SCTEnAttenteDetailBenef5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3SCTEnAttenteDetailBenefDetailBanque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SCTEnAttenteDetailBenefNomBanque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SCTEnAttenteDetailBenefBIC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SCTEnAttenteDetailBenefCodePays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3SCTEnAttenteDetailBenefDetailBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SCTEnAttenteDetailBenefCodeBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SCTEnAttenteDetailBenefNomBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SCTEnAttenteDetailBenefCompteBancaire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SCTEnAttenteDetailBenef1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SCTEnAttenteDetailBenefIBAN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SCTEnAttenteDetailBenef2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SCTEnAttenteDetailBenefAdresseBenef1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SCTEnAttenteDetailBenefAdresseBenef2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SCTEnAttenteDetailBenefEmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SCTEnAttenteDetailBenef3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SCTEnAttenteDetailBenefReference, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SCTEnAttenteDetailBenefCodePaysBDF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcFrame3SCTEnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        ' The panel resumes with True, which applies the layout deferred so far to its subtree.
        ' Docked size flows down from the panel to the tab control, its pages and their layout
        ' controls.
        pcFrame3SCTEnAttente.ResumeLayout(True)
        ' The host resumes last, also with True. This makes it lay out the newly added panel,
        ' which then fills the host's client area under its Fill docking.
        gfrmMainForm.kpFrame3_SCT1.ResumeLayout(True)

    End Sub

#End Region

#End Region

End Module
