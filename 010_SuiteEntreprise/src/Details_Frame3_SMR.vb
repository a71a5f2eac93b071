' Builds, entirely in code, the detail area for a pending settlement request: a borderless panel
' that holds a two-page tab control. One page shows the request's amount, planned execution,
' reference and reason; the other shows the recipient and the recipient's bank, side by side
' behind a splitter. The single method creates every control and layout item, configures them
' between BeginInit/SuspendLayout and EndInit/ResumeLayout, and binds each value label to a
' LayoutControlItem that supplies its caption and size rules. It then adds the panel to
' kpFrame3_SMR1 on gfrmMainForm. No label Text is set here, so the value cells stay blank until
' something assigns them.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Docking
Imports System.Management
Imports DevExpress.XtraGauges.Core.Model
Imports DevExpress.XtraGauges.Core.Drawing
Imports DevExpress.XtraEditors.Repository
Imports ComponentFactory.Krypton.Toolkit
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils
Imports Microsoft.Win32.TaskScheduler
Imports TaskScheduler.TaskScheduler
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraLayout
Imports DevExpress.XtraTab
Imports DevExpress.XtraRichEdit.Model

Partial Module Details


    ''' <summary>
    ''' Builds the whole control tree and attaches it to gfrmMainForm.kpFrame3_SMR1. The form and
    ''' that container must already exist, because the method dereferences them both before and
    ''' after configuration. The targets of these assignments are not declared inside the method.
    ''' Each call therefore builds a fresh set of controls, overwrites the earlier references, and
    ''' adds one more panel to the container.
    ''' </summary>
    Public Sub CreerDetailSMR_EN_ATTENTE()

        'Frame3_SMR

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        'Frame3_SMR
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        xtcFrame3SMREnAttente = New DevExpress.XtraTab.XtraTabControl()
        ' The creation order has no visual effect. Placement comes later from each layout item's
        ' Location and from the group it is added to, not from the order of these New statements.
        xtpFrame3SMREnAttenteDetailVirement = New DevExpress.XtraTab.XtraTabPage()
        ' The LayoutControl hosts the four value labels of the request page, and its root group
        ' (lcg...DetailVirement) decides where they sit. Every label created for this page is
        ' added to this control and bound to one LayoutControlItem further down.
        lcFrame3SMREnAttenteDetailVirement = New DevExpress.XtraLayout.LayoutControl()
        lblFrame3SMREnAttenteDetailDREMotif = New DevExpress.XtraEditors.LabelControl()
        lblFrame3SMREnAttenteDetailVirementReference = New DevExpress.XtraEditors.LabelControl()
        lblFrame3SMREnAttenteDetailVirementExecutionPrev = New DevExpress.XtraEditors.LabelControl()
        lblFrame3SMREnAttenteDetailVirementMontant = New DevExpress.XtraEditors.LabelControl()
        lcgFrame3SMREnAttenteDetailVirement = New DevExpress.XtraLayout.LayoutControlGroup()
        ' The esi items are EmptySpaceItem spacers. They exist only to fill or pad areas of a
        ' layout group and carry no data.
        esiFrame3SMREnAttenteDetailVirement4 = New DevExpress.XtraLayout.EmptySpaceItem()
        lcgFrame3SMREnAttenteDetailVirementDetail = New DevExpress.XtraLayout.LayoutControlGroup()
        lciFrame3SMREnAttenteDetailVirementCodeEco = New DevExpress.XtraLayout.LayoutControlItem()
        esiFrame3SMREnAttenteDetailVirement2 = New DevExpress.XtraLayout.EmptySpaceItem()
        lciFrame3SMREnAttenteDetailVirementReference = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3SMREnAttenteDetailVirementExecutionPrev = New DevExpress.XtraLayout.LayoutControlItem()
        esiFrame3SMREnAttenteDetailVirement1 = New DevExpress.XtraLayout.EmptySpaceItem()
        lciFrame3SMREnAttenteDetailVirementMontant = New DevExpress.XtraLayout.LayoutControlItem()
        ' The second tab page uses the same pattern with a separate LayoutControl. Its twelve
        ' labels are split between a recipient group and a bank group.
        xtpFrame3SMREnAttenteDetailDest = New DevExpress.XtraTab.XtraTabPage()
        lcFrame3SMREnAttenteDetailDest = New DevExpress.XtraLayout.LayoutControl()
        lblFrame3SMREnAttenteDetailDestCodePays = New DevExpress.XtraEditors.LabelControl()
        lblFrame3SMREnAttenteDetailDestBIC = New DevExpress.XtraEditors.LabelControl()
        lblFrame3SMREnAttenteDetailDestNomBanque = New DevExpress.XtraEditors.LabelControl()
        lblFrame3SMREnAttenteDetailDestReference = New DevExpress.XtraEditors.LabelControl()
        lblFrame3SMREnAttenteDetailDestIBAN = New DevExpress.XtraEditors.LabelControl()
        lblFrame3SMREnAttenteDetailDestEmail = New DevExpress.XtraEditors.LabelControl()
        lblFrame3SMREnAttenteDetailDestAdresseDest2 = New DevExpress.XtraEditors.LabelControl()
        lblFrame3SMREnAttenteDetailDestAdresseDest1 = New DevExpress.XtraEditors.LabelControl()
        lblFrame3SMREnAttenteDetailDestQXBAN = New DevExpress.XtraEditors.LabelControl()
        lblFrame3SMREnAttenteDetailDestCompteBancaire = New DevExpress.XtraEditors.LabelControl()
        lblFrame3SMREnAttenteDetailDestNomDest = New DevExpress.XtraEditors.LabelControl()
        lblFrame3SMREnAttenteDetailDestCodeDest = New DevExpress.XtraEditors.LabelControl()
        lcgFrame3SMREnAttenteDetailDest = New DevExpress.XtraLayout.LayoutControlGroup()
        esiFrame3SMREnAttenteDetailDest4 = New DevExpress.XtraLayout.EmptySpaceItem()
        ' The SplitterItem lies between the recipient column and the bank column. It lets the user
        ' drag the boundary to trade width between the two columns at run time.
        siFrame3SMREnAttenteDetailDest1 = New DevExpress.XtraLayout.SplitterItem()
        esiFrame3SMREnAttenteDetailDest5 = New DevExpress.XtraLayout.EmptySpaceItem()
        lcgFrame3SMREnAttenteDetailDestDetailBanque = New DevExpress.XtraLayout.LayoutControlGroup()
        lciFrame3SMREnAttenteDetailDestNomBanque = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3SMREnAttenteDetailDestBIC = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3SMREnAttenteDetailDestCodePays = New DevExpress.XtraLayout.LayoutControlItem()
        lcgFrame3SMREnAttenteDetailDestDetailDest = New DevExpress.XtraLayout.LayoutControlGroup()
        lciFrame3SMREnAttenteDetailDestCodeDest = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3SMREnAttenteDetailDestNomDest = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3SMREnAttenteDetailDestCompteBancaire = New DevExpress.XtraLayout.LayoutControlItem()
        esiFrame3SMREnAttenteDetailDest1 = New DevExpress.XtraLayout.EmptySpaceItem()
        lciFrame3SMREnAttenteDetailDestQXBAN = New DevExpress.XtraLayout.LayoutControlItem()
        esiFrame3SMREnAttenteDetailDest2 = New DevExpress.XtraLayout.EmptySpaceItem()
        lciFrame3SMREnAttenteDetailDestAdresseDest1 = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3SMREnAttenteDetailDestAdresseDest2 = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3SMREnAttenteDetailDestEmail = New DevExpress.XtraLayout.LayoutControlItem()
        esiFrame3SMREnAttenteDetailDest3 = New DevExpress.XtraLayout.EmptySpaceItem()
        lciFrame3SMREnAttenteDetailDestReference = New DevExpress.XtraLayout.LayoutControlItem()
        ' Despite the BDF in its name, this item is later bound to
        ' lblFrame3SMREnAttenteDetailDestIBAN and captioned "IBAN :". Keep that pairing in mind
        ' when you look for where the IBAN row is defined.
        lciFrame3SMREnAttenteDetailDestCodePaysBDF = New DevExpress.XtraLayout.LayoutControlItem()
        ' The outer panel is the only control handed to kpFrame3_SMR1. Everything else reaches the
        ' form through it.
        pcFrame3SMREnAttente = New DevExpress.XtraEditors.PanelControl()

        ' BeginInit is called on every ISupportInitialize component so that property changes are
        ' batched until the matching EndInit near the end. Any layout item added to this method
        ' needs both a BeginInit here and an EndInit below, or its initialization stays open.
        CType(xtcFrame3SMREnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        xtcFrame3SMREnAttente.SuspendLayout()
        xtpFrame3SMREnAttenteDetailVirement.SuspendLayout()
        CType(lcFrame3SMREnAttenteDetailVirement, System.ComponentModel.ISupportInitialize).BeginInit()
        lcFrame3SMREnAttenteDetailVirement.SuspendLayout()
        CType(lcgFrame3SMREnAttenteDetailVirement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SMREnAttenteDetailVirement4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3SMREnAttenteDetailVirementDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SMREnAttenteDetailVirementCodeEco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SMREnAttenteDetailVirement2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SMREnAttenteDetailVirementReference, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SMREnAttenteDetailVirementExecutionPrev, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SMREnAttenteDetailVirement1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SMREnAttenteDetailVirementMontant, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The tab page is only suspended, not BeginInit'd, because the code treats it as a plain
        ' control. Its layout control and layout items below get both calls.
        xtpFrame3SMREnAttenteDetailDest.SuspendLayout()
        CType(lcFrame3SMREnAttenteDetailDest, System.ComponentModel.ISupportInitialize).BeginInit()
        lcFrame3SMREnAttenteDetailDest.SuspendLayout()
        CType(lcgFrame3SMREnAttenteDetailDest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SMREnAttenteDetailDest4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(siFrame3SMREnAttenteDetailDest1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SMREnAttenteDetailDest5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3SMREnAttenteDetailDestDetailBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SMREnAttenteDetailDestNomBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SMREnAttenteDetailDestBIC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SMREnAttenteDetailDestCodePays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3SMREnAttenteDetailDestDetailDest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SMREnAttenteDetailDestCodeDest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SMREnAttenteDetailDestNomDest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SMREnAttenteDetailDestCompteBancaire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SMREnAttenteDetailDest1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SMREnAttenteDetailDestQXBAN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SMREnAttenteDetailDest2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SMREnAttenteDetailDestAdresseDest1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SMREnAttenteDetailDestAdresseDest2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SMREnAttenteDetailDestEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SMREnAttenteDetailDest3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SMREnAttenteDetailDestReference, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SMREnAttenteDetailDestCodePaysBDF, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The panel gets both BeginInit and SuspendLayout, mirroring the EndInit and
        ' ResumeLayout(True) applied to it last.
        CType(pcFrame3SMREnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        pcFrame3SMREnAttente.SuspendLayout()
        ' The host container is suspended before the panel is added to it, so the add and the
        ' later Resume produce one layout pass instead of one per change.
        gfrmMainForm.kpFrame3_SMR1.SuspendLayout()
        '
        'xtcFrame3SMREnAttente
        '
        xtcFrame3SMREnAttente.Dock = System.Windows.Forms.DockStyle.Fill
        ' The tab headers sit at the bottom. That accounts for the height difference between the
        ' control (318) and each page (289): 29 pixels for the header strip.
        xtcFrame3SMREnAttente.HeaderLocation = DevExpress.XtraTab.TabHeaderLocation.Bottom
        xtcFrame3SMREnAttente.Location = New System.Drawing.Point(0, 0)
        xtcFrame3SMREnAttente.Name = "xtcFrame3SMREnAttente"
        ' The request-detail page is the one shown first. It is also first in the TabPages array,
        ' so it is the leftmost header.
        xtcFrame3SMREnAttente.SelectedTabPage = xtpFrame3SMREnAttenteDetailVirement
        xtcFrame3SMREnAttente.Size = New System.Drawing.Size(996, 318)
        xtcFrame3SMREnAttente.TabIndex = 3
        ' The order in this array is the order of the tab headers: request detail first, recipient
        ' detail second.
        xtcFrame3SMREnAttente.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {xtpFrame3SMREnAttenteDetailVirement, xtpFrame3SMREnAttenteDetailDest})
        '
        'xtpFrame3SMREnAttenteDetailVirement
        '
        xtpFrame3SMREnAttenteDetailVirement.Controls.Add(lcFrame3SMREnAttenteDetailVirement)
        ' The page's 989x289 size is the same as its docked layout control and root group, so the
        ' numbers below all work inside this 989x289 area.
        xtpFrame3SMREnAttenteDetailVirement.Name = "xtpFrame3SMREnAttenteDetailVirement"
        xtpFrame3SMREnAttenteDetailVirement.Size = New System.Drawing.Size(989, 289)
        xtpFrame3SMREnAttenteDetailVirement.Text = "Détail de la demande de règlement"
        '
        'lcFrame3SMREnAttenteDetailVirement
        '
        lcFrame3SMREnAttenteDetailVirement.AllowCustomizationMenu = False
        ' The labels are added as children of the layout control here. They are placed only when a
        ' layout item's Control property points at them further down.
        lcFrame3SMREnAttenteDetailVirement.Controls.Add(lblFrame3SMREnAttenteDetailDREMotif)
        lcFrame3SMREnAttenteDetailVirement.Controls.Add(lblFrame3SMREnAttenteDetailVirementReference)
        lcFrame3SMREnAttenteDetailVirement.Controls.Add(lblFrame3SMREnAttenteDetailVirementExecutionPrev)
        lcFrame3SMREnAttenteDetailVirement.Controls.Add(lblFrame3SMREnAttenteDetailVirementMontant)
        ' Filling the page means the root group grows and shrinks with the tab. Spacers and
        ' unconstrained widths absorb the difference.
        lcFrame3SMREnAttenteDetailVirement.Dock = System.Windows.Forms.DockStyle.Fill
        lcFrame3SMREnAttenteDetailVirement.Location = New System.Drawing.Point(0, 0)
        lcFrame3SMREnAttenteDetailVirement.Name = "lcFrame3SMREnAttenteDetailVirement"
        ' Setting Root ties the layout control to lcgFrame3SMREnAttenteDetailVirement. The items
        ' added to that group, and their nested group, define everything shown on this page.
        lcFrame3SMREnAttenteDetailVirement.Root = lcgFrame3SMREnAttenteDetailVirement
        lcFrame3SMREnAttenteDetailVirement.Size = New System.Drawing.Size(989, 289)
        ' TabIndex 0 puts this layout control first in focus order on its page. The labels' own
        ' TabIndex values (4, 6, 7, 9) follow their row order, from amount down to reason.
        lcFrame3SMREnAttenteDetailVirement.TabIndex = 0
        lcFrame3SMREnAttenteDetailVirement.Text = "LayoutControl2"
        '
        'lblFrame3SMREnAttenteDetailDREMotif
        '
        lblFrame3SMREnAttenteDetailDREMotif.Location = New System.Drawing.Point(161, 118)
        ' The reason label sits at (161, 118). x is 18 pixels plus the 143-pixel caption column,
        ' and y is 26 plus its item's Location.Y of 92, the same 26-pixel offset every row in this
        ' group shows.
        lblFrame3SMREnAttenteDetailDREMotif.Name = "lblFrame3SMREnAttenteDetailDREMotif"
        ' It is 814x120, the only multi-line cell on the page. Its item is 965x124, so the label
        ' takes 965 − 143 − 8 = 814 in width and 124 − 4 = 120 in height, the same subtraction the
        ' 20-pixel rows use.
        lblFrame3SMREnAttenteDetailDREMotif.Size = New System.Drawing.Size(814, 120)
        ' Aligning the text to the top keeps a short reason in the first line of the tall cell
        ' instead of floating in the middle, next to the top-aligned "Motif :" caption.
        lblFrame3SMREnAttenteDetailDREMotif.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        ' Using the layout control as StyleController makes the label take its appearance from the
        ' layout control rather than its own defaults, like every other label on the page.
        lblFrame3SMREnAttenteDetailDREMotif.StyleController = lcFrame3SMREnAttenteDetailVirement
        lblFrame3SMREnAttenteDetailDREMotif.TabIndex = 9
        '
        'lblFrame3SMREnAttenteDetailVirementReference
        '
        lblFrame3SMREnAttenteDetailVirementReference.Location = New System.Drawing.Point(161, 84)
        ' The reference row label sits at y 84, which is 26 plus its item's y of 58.
        lblFrame3SMREnAttenteDetailVirementReference.Name = "lblFrame3SMREnAttenteDetailVirementReference"
        lblFrame3SMREnAttenteDetailVirementReference.Size = New System.Drawing.Size(814, 20)
        lblFrame3SMREnAttenteDetailVirementReference.StyleController = lcFrame3SMREnAttenteDetailVirement
        lblFrame3SMREnAttenteDetailVirementReference.TabIndex = 7
        '
        'lblFrame3SMREnAttenteDetailVirementExecutionPrev
        '
        lblFrame3SMREnAttenteDetailVirementExecutionPrev.Location = New System.Drawing.Point(161, 60)
        ' The planned-execution label sits at y 60, which is 26 plus its item's y of 34.
        lblFrame3SMREnAttenteDetailVirementExecutionPrev.Name = "lblFrame3SMREnAttenteDetailVirementExecutionPrev"
        lblFrame3SMREnAttenteDetailVirementExecutionPrev.Size = New System.Drawing.Size(814, 20)
        lblFrame3SMREnAttenteDetailVirementExecutionPrev.StyleController = lcFrame3SMREnAttenteDetailVirement
        lblFrame3SMREnAttenteDetailVirementExecutionPrev.TabIndex = 6
        '
        'lblFrame3SMREnAttenteDetailVirementMontant
        '
        lblFrame3SMREnAttenteDetailVirementMontant.Location = New System.Drawing.Point(161, 26)
        ' The amount label sits at y 26, the first row of the group, because its item is at y 0.
        lblFrame3SMREnAttenteDetailVirementMontant.Name = "lblFrame3SMREnAttenteDetailVirementMontant"
        lblFrame3SMREnAttenteDetailVirementMontant.Size = New System.Drawing.Size(814, 20)
        lblFrame3SMREnAttenteDetailVirementMontant.StyleController = lcFrame3SMREnAttenteDetailVirement
        lblFrame3SMREnAttenteDetailVirementMontant.TabIndex = 4
        '
        'lcgFrame3SMREnAttenteDetailVirement
        '
        lcgFrame3SMREnAttenteDetailVirement.CustomizationFormText = "Root"
        ' The root group draws no frame, and with TextVisible False below it shows no caption.
        ' Only the nested detail group appears as a titled box.
        lcgFrame3SMREnAttenteDetailVirement.GroupBordersVisible = False
        ' The root holds two items: the titled detail group on top (y 0, height 244) and a spacer
        ' below it (y 244, height 45). Together they make 244 + 45 = 289, the page height.
        lcgFrame3SMREnAttenteDetailVirement.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiFrame3SMREnAttenteDetailVirement4, lcgFrame3SMREnAttenteDetailVirementDetail})
        lcgFrame3SMREnAttenteDetailVirement.Location = New System.Drawing.Point(0, 0)
        lcgFrame3SMREnAttenteDetailVirement.Name = "Root"
        lcgFrame3SMREnAttenteDetailVirement.Size = New System.Drawing.Size(989, 289)
        ' Zero spacing removes the default gaps between root items, which is why the two heights
        ' add up exactly to 289.
        lcgFrame3SMREnAttenteDetailVirement.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3SMREnAttenteDetailVirement.Text = "Root"
        lcgFrame3SMREnAttenteDetailVirement.TextVisible = False
        '
        'esiFrame3SMREnAttenteDetailVirement4
        '
        esiFrame3SMREnAttenteDetailVirement4.CustomizationFormText = "EmptySpaceItem1"
        ' The bottom spacer occupies y 244–289 across the full 989 width. It takes up whatever
        ' height the detail group does not need.
        esiFrame3SMREnAttenteDetailVirement4.Location = New System.Drawing.Point(0, 244)
        ' A 1x1 minimum under a Custom constraint lets this spacer shrink almost to nothing, so on
        ' a short page the detail group keeps its rows and the spacer gives way.
        esiFrame3SMREnAttenteDetailVirement4.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3SMREnAttenteDetailVirement4.Name = "esiFrame3SMREnAttenteDetailVirement4"
        esiFrame3SMREnAttenteDetailVirement4.Size = New System.Drawing.Size(989, 45)
        esiFrame3SMREnAttenteDetailVirement4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3SMREnAttenteDetailVirement4.Text = "esiFrame3SMREnAttenteDetailVirement4"
        esiFrame3SMREnAttenteDetailVirement4.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgFrame3SMREnAttenteDetailVirementDetail
        '
        lcgFrame3SMREnAttenteDetailVirementDetail.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lcgFrame3SMREnAttenteDetailVirementDetail.AppearanceGroup.Options.UseFont = True
        lcgFrame3SMREnAttenteDetailVirementDetail.CustomizationFormText = "Détail de la demande de réglement sélectionnée"
        ' Visual order comes from each item's Location.Y, not from this array. Traced: amount 0,
        ' spacer 24, execution 34, reference 58, spacer 82, reason 92. The reason row ends at 92 +
        ' 124 = 216, inside the group's 244 height.
        lcgFrame3SMREnAttenteDetailVirementDetail.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3SMREnAttenteDetailVirementCodeEco, esiFrame3SMREnAttenteDetailVirement2, lciFrame3SMREnAttenteDetailVirementReference, lciFrame3SMREnAttenteDetailVirementExecutionPrev, esiFrame3SMREnAttenteDetailVirement1, lciFrame3SMREnAttenteDetailVirementMontant})
        lcgFrame3SMREnAttenteDetailVirementDetail.Location = New System.Drawing.Point(0, 0)
        lcgFrame3SMREnAttenteDetailVirementDetail.Name = "lcgFrame3SMREnAttenteDetailVirementDetail"
        ' The 9-pixel side padding and 1-pixel top and bottom padding frame the rows inside the
        ' group border.
        lcgFrame3SMREnAttenteDetailVirementDetail.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcgFrame3SMREnAttenteDetailVirementDetail.Size = New System.Drawing.Size(989, 244)
        lcgFrame3SMREnAttenteDetailVirementDetail.Text = "Détail de la demande de règlement sélectionnée"
        '
        'lciFrame3SMREnAttenteDetailVirementCodeEco
        '
        lciFrame3SMREnAttenteDetailVirementCodeEco.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SMREnAttenteDetailVirementCodeEco.AppearanceItemCaption.Options.UseFont = True
        ' UseTextOptions must be True for the top alignment on the next line to apply. Together
        ' they pin "Motif :" to the top of the 124-pixel row instead of its vertical middle.
        lciFrame3SMREnAttenteDetailVirementCodeEco.AppearanceItemCaption.Options.UseTextOptions = True
        lciFrame3SMREnAttenteDetailVirementCodeEco.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        ' This item carries the reason label and the caption "Motif :". The CodeEco in its name
        ' does not match what it holds, so search by Control when tracing the reason row.
        lciFrame3SMREnAttenteDetailVirementCodeEco.Control = lblFrame3SMREnAttenteDetailDREMotif
        lciFrame3SMREnAttenteDetailVirementCodeEco.CustomizationFormText = "LayoutControlItem22"
        lciFrame3SMREnAttenteDetailVirementCodeEco.Location = New System.Drawing.Point(0, 92)
        ' MaxSize (0, 124) and MinSize (190, 24) under a Custom constraint leave the width
        ' unlimited (0 means no cap). The height can range from 24 to 124, so the reason row is
        ' the one that stretches or shrinks vertically.
        lciFrame3SMREnAttenteDetailVirementCodeEco.MaxSize = New System.Drawing.Size(0, 124)
        lciFrame3SMREnAttenteDetailVirementCodeEco.MinSize = New System.Drawing.Size(190, 24)
        lciFrame3SMREnAttenteDetailVirementCodeEco.Name = "lciFrame3SMREnAttenteDetailVirementCodeEco"
        lciFrame3SMREnAttenteDetailVirementCodeEco.Size = New System.Drawing.Size(965, 124)
        lciFrame3SMREnAttenteDetailVirementCodeEco.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SMREnAttenteDetailVirementCodeEco.Text = "Motif :"
        ' A 143-pixel caption column is used by all four rows on this page. That shared width
        ' makes every value label start at the same x of 161.
        lciFrame3SMREnAttenteDetailVirementCodeEco.TextSize = New System.Drawing.Size(143, 13)
        '
        'esiFrame3SMREnAttenteDetailVirement2
        '
        esiFrame3SMREnAttenteDetailVirement2.CustomizationFormText = "EmptySpaceItem8"
        ' The 10-pixel spacer spans y 82–92, separating the three single-line rows from the reason
        ' block.
        esiFrame3SMREnAttenteDetailVirement2.Location = New System.Drawing.Point(0, 82)
        ' MaxSize and MinSize both fix the height at 10 while leaving the width free, so the gap
        ' never grows when the page gets taller.
        esiFrame3SMREnAttenteDetailVirement2.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3SMREnAttenteDetailVirement2.MinSize = New System.Drawing.Size(1, 10)
        esiFrame3SMREnAttenteDetailVirement2.Name = "esiFrame3SMREnAttenteDetailVirement2"
        esiFrame3SMREnAttenteDetailVirement2.Size = New System.Drawing.Size(965, 10)
        esiFrame3SMREnAttenteDetailVirement2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3SMREnAttenteDetailVirement2.Text = "esiFrame3SMREnAttenteDetailVirement2"
        esiFrame3SMREnAttenteDetailVirement2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame3SMREnAttenteDetailVirementReference
        '
        lciFrame3SMREnAttenteDetailVirementReference.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SMREnAttenteDetailVirementReference.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SMREnAttenteDetailVirementReference.Control = lblFrame3SMREnAttenteDetailVirementReference
        lciFrame3SMREnAttenteDetailVirementReference.CustomizationFormText = "LayoutControlItem20"
        lciFrame3SMREnAttenteDetailVirementReference.Location = New System.Drawing.Point(0, 58)
        ' A height fixed at 24 (max and min) keeps single-line rows from stretching. Spare height
        ' therefore goes to the reason row and the bottom spacer instead.
        lciFrame3SMREnAttenteDetailVirementReference.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SMREnAttenteDetailVirementReference.MinSize = New System.Drawing.Size(190, 24)
        lciFrame3SMREnAttenteDetailVirementReference.Name = "lciFrame3SMREnAttenteDetailVirementReference"
        lciFrame3SMREnAttenteDetailVirementReference.Size = New System.Drawing.Size(965, 24)
        lciFrame3SMREnAttenteDetailVirementReference.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SMREnAttenteDetailVirementReference.Text = "Référence :"
        lciFrame3SMREnAttenteDetailVirementReference.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3SMREnAttenteDetailVirementExecutionPrev
        '
        lciFrame3SMREnAttenteDetailVirementExecutionPrev.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SMREnAttenteDetailVirementExecutionPrev.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SMREnAttenteDetailVirementExecutionPrev.Control = lblFrame3SMREnAttenteDetailVirementExecutionPrev
        lciFrame3SMREnAttenteDetailVirementExecutionPrev.CustomizationFormText = "LayoutControlItem19"
        ' The execution row sits at y 34, just below the 10-pixel spacer that spans 24–34.
        lciFrame3SMREnAttenteDetailVirementExecutionPrev.Location = New System.Drawing.Point(0, 34)
        lciFrame3SMREnAttenteDetailVirementExecutionPrev.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SMREnAttenteDetailVirementExecutionPrev.MinSize = New System.Drawing.Size(190, 24)
        lciFrame3SMREnAttenteDetailVirementExecutionPrev.Name = "lciFrame3SMREnAttenteDetailVirementExecutionPrev"
        lciFrame3SMREnAttenteDetailVirementExecutionPrev.Size = New System.Drawing.Size(965, 24)
        lciFrame3SMREnAttenteDetailVirementExecutionPrev.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SMREnAttenteDetailVirementExecutionPrev.Text = "Exécution prévisionnelle :"
        lciFrame3SMREnAttenteDetailVirementExecutionPrev.TextSize = New System.Drawing.Size(143, 13)
        '
        'esiFrame3SMREnAttenteDetailVirement1
        '
        esiFrame3SMREnAttenteDetailVirement1.CustomizationFormText = "EmptySpaceItem7"
        ' This spacer spans y 24–34 and separates the amount row from the execution and reference
        ' rows.
        esiFrame3SMREnAttenteDetailVirement1.Location = New System.Drawing.Point(0, 24)
        esiFrame3SMREnAttenteDetailVirement1.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3SMREnAttenteDetailVirement1.MinSize = New System.Drawing.Size(1, 10)
        esiFrame3SMREnAttenteDetailVirement1.Name = "esiFrame3SMREnAttenteDetailVirement1"
        esiFrame3SMREnAttenteDetailVirement1.Size = New System.Drawing.Size(965, 10)
        esiFrame3SMREnAttenteDetailVirement1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3SMREnAttenteDetailVirement1.Text = "esiFrame3SMREnAttenteDetailVirement1"
        esiFrame3SMREnAttenteDetailVirement1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame3SMREnAttenteDetailVirementMontant
        '
        lciFrame3SMREnAttenteDetailVirementMontant.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SMREnAttenteDetailVirementMontant.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SMREnAttenteDetailVirementMontant.Control = lblFrame3SMREnAttenteDetailVirementMontant
        lciFrame3SMREnAttenteDetailVirementMontant.CustomizationFormText = "LayoutControlItem17"
        ' The amount row is at the top of the group (y 0), matching its label at y 26.
        lciFrame3SMREnAttenteDetailVirementMontant.Location = New System.Drawing.Point(0, 0)
        lciFrame3SMREnAttenteDetailVirementMontant.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SMREnAttenteDetailVirementMontant.MinSize = New System.Drawing.Size(190, 24)
        lciFrame3SMREnAttenteDetailVirementMontant.Name = "lciFrame3SMREnAttenteDetailVirementMontant"
        lciFrame3SMREnAttenteDetailVirementMontant.Size = New System.Drawing.Size(965, 24)
        lciFrame3SMREnAttenteDetailVirementMontant.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SMREnAttenteDetailVirementMontant.Text = "Montant :"
        lciFrame3SMREnAttenteDetailVirementMontant.TextSize = New System.Drawing.Size(143, 13)
        '
        'xtpFrame3SMREnAttenteDetailDest
        '
        xtpFrame3SMREnAttenteDetailDest.Controls.Add(lcFrame3SMREnAttenteDetailDest)
        ' The recipient page has the same 989x289 size as the first page, so both tabs share one
        ' coordinate space.
        xtpFrame3SMREnAttenteDetailDest.Name = "xtpFrame3SMREnAttenteDetailDest"
        xtpFrame3SMREnAttenteDetailDest.Size = New System.Drawing.Size(989, 289)
        xtpFrame3SMREnAttenteDetailDest.Text = "Détail du destinataire"
        '
        'lcFrame3SMREnAttenteDetailDest
        '
        lcFrame3SMREnAttenteDetailDest.AllowCustomizationMenu = False
        ' Twelve labels are added here. Nine belong to the recipient column and three to the bank
        ' column, each bound below to one item of the matching group.
        lcFrame3SMREnAttenteDetailDest.Controls.Add(lblFrame3SMREnAttenteDetailDestCodePays)
        lcFrame3SMREnAttenteDetailDest.Controls.Add(lblFrame3SMREnAttenteDetailDestBIC)
        lcFrame3SMREnAttenteDetailDest.Controls.Add(lblFrame3SMREnAttenteDetailDestNomBanque)
        lcFrame3SMREnAttenteDetailDest.Controls.Add(lblFrame3SMREnAttenteDetailDestReference)
        lcFrame3SMREnAttenteDetailDest.Controls.Add(lblFrame3SMREnAttenteDetailDestIBAN)
        lcFrame3SMREnAttenteDetailDest.Controls.Add(lblFrame3SMREnAttenteDetailDestEmail)
        lcFrame3SMREnAttenteDetailDest.Controls.Add(lblFrame3SMREnAttenteDetailDestAdresseDest2)
        lcFrame3SMREnAttenteDetailDest.Controls.Add(lblFrame3SMREnAttenteDetailDestAdresseDest1)
        lcFrame3SMREnAttenteDetailDest.Controls.Add(lblFrame3SMREnAttenteDetailDestQXBAN)
        lcFrame3SMREnAttenteDetailDest.Controls.Add(lblFrame3SMREnAttenteDetailDestCompteBancaire)
        lcFrame3SMREnAttenteDetailDest.Controls.Add(lblFrame3SMREnAttenteDetailDestNomDest)
        lcFrame3SMREnAttenteDetailDest.Controls.Add(lblFrame3SMREnAttenteDetailDestCodeDest)
        lcFrame3SMREnAttenteDetailDest.Dock = System.Windows.Forms.DockStyle.Fill
        lcFrame3SMREnAttenteDetailDest.Location = New System.Drawing.Point(0, 0)
        lcFrame3SMREnAttenteDetailDest.Name = "lcFrame3SMREnAttenteDetailDest"
        lcFrame3SMREnAttenteDetailDest.Root = lcgFrame3SMREnAttenteDetailDest
        lcFrame3SMREnAttenteDetailDest.Size = New System.Drawing.Size(989, 289)
        ' TabIndex 1 comes from this layout control's own setting, and the label TabIndex values
        ' continue the row order inside it.
        lcFrame3SMREnAttenteDetailDest.TabIndex = 1
        lcFrame3SMREnAttenteDetailDest.Text = "LayoutControl1"
        '
        'lblFrame3SMREnAttenteDetailDestCodePays
        '
        lblFrame3SMREnAttenteDetailDestCodePays.Location = New System.Drawing.Point(652, 74)
        ' The country-code label sits at x 652: the bank group starts at 506, plus 18, plus the
        ' 128-pixel caption column. Its y of 74 is 26 plus its item's y of 48.
        lblFrame3SMREnAttenteDetailDestCodePays.Name = "lblFrame3SMREnAttenteDetailDestCodePays"
        ' 323 = 459 − 128 − 8: the item width minus the caption column and the same 8-pixel margin
        ' the request page uses.
        lblFrame3SMREnAttenteDetailDestCodePays.Size = New System.Drawing.Size(323, 20)
        lblFrame3SMREnAttenteDetailDestCodePays.StyleController = lcFrame3SMREnAttenteDetailDest
        lblFrame3SMREnAttenteDetailDestCodePays.TabIndex = 19
        '
        'lblFrame3SMREnAttenteDetailDestBIC
        '
        lblFrame3SMREnAttenteDetailDestBIC.Location = New System.Drawing.Point(652, 50)
        lblFrame3SMREnAttenteDetailDestBIC.Name = "lblFrame3SMREnAttenteDetailDestBIC"
        lblFrame3SMREnAttenteDetailDestBIC.Size = New System.Drawing.Size(323, 20)
        lblFrame3SMREnAttenteDetailDestBIC.StyleController = lcFrame3SMREnAttenteDetailDest
        lblFrame3SMREnAttenteDetailDestBIC.TabIndex = 18
        '
        'lblFrame3SMREnAttenteDetailDestNomBanque
        '
        lblFrame3SMREnAttenteDetailDestNomBanque.Location = New System.Drawing.Point(652, 26)
        ' The bank name is the first row of the bank group, at y 26 for an item at y 0.
        lblFrame3SMREnAttenteDetailDestNomBanque.Name = "lblFrame3SMREnAttenteDetailDestNomBanque"
        lblFrame3SMREnAttenteDetailDestNomBanque.Size = New System.Drawing.Size(323, 20)
        lblFrame3SMREnAttenteDetailDestNomBanque.StyleController = lcFrame3SMREnAttenteDetailDest
        lblFrame3SMREnAttenteDetailDestNomBanque.TabIndex = 14
        '
        'lblFrame3SMREnAttenteDetailDestReference
        '
        lblFrame3SMREnAttenteDetailDestReference.Location = New System.Drawing.Point(146, 248)
        ' At y 248 (26 + 222) this is the lowest value in the recipient column, below the e-mail
        ' row and the third spacer.
        lblFrame3SMREnAttenteDetailDestReference.Name = "lblFrame3SMREnAttenteDetailDestReference"
        ' Recipient-column labels are 340 wide, which is 476 − 128 − 8, following the same rule as
        ' the bank column.
        lblFrame3SMREnAttenteDetailDestReference.Size = New System.Drawing.Size(340, 20)
        lblFrame3SMREnAttenteDetailDestReference.StyleController = lcFrame3SMREnAttenteDetailDest
        lblFrame3SMREnAttenteDetailDestReference.TabIndex = 12
        '
        'lblFrame3SMREnAttenteDetailDestIBAN
        '
        lblFrame3SMREnAttenteDetailDestIBAN.Location = New System.Drawing.Point(146, 132)
        ' The IBAN label sits at y 132, which is 26 plus 106, the y of
        ' lciFrame3SMREnAttenteDetailDestCodePaysBDF, the item that hosts it.
        lblFrame3SMREnAttenteDetailDestIBAN.Name = "lblFrame3SMREnAttenteDetailDestIBAN"
        lblFrame3SMREnAttenteDetailDestIBAN.Size = New System.Drawing.Size(340, 20)
        lblFrame3SMREnAttenteDetailDestIBAN.StyleController = lcFrame3SMREnAttenteDetailDest
        lblFrame3SMREnAttenteDetailDestIBAN.TabIndex = 13
        '
        'lblFrame3SMREnAttenteDetailDestEmail
        '
        lblFrame3SMREnAttenteDetailDestEmail.Location = New System.Drawing.Point(146, 214)
        lblFrame3SMREnAttenteDetailDestEmail.Name = "lblFrame3SMREnAttenteDetailDestEmail"
        lblFrame3SMREnAttenteDetailDestEmail.Size = New System.Drawing.Size(340, 20)
        lblFrame3SMREnAttenteDetailDestEmail.StyleController = lcFrame3SMREnAttenteDetailDest
        lblFrame3SMREnAttenteDetailDestEmail.TabIndex = 11
        '
        'lblFrame3SMREnAttenteDetailDestAdresseDest2
        '
        lblFrame3SMREnAttenteDetailDestAdresseDest2.Location = New System.Drawing.Point(146, 190)
        ' The second address line sits at y 190 (26 + 164), directly under the first line at 166,
        ' with no spacer between them.
        lblFrame3SMREnAttenteDetailDestAdresseDest2.Name = "lblFrame3SMREnAttenteDetailDestAdresseDest2"
        lblFrame3SMREnAttenteDetailDestAdresseDest2.Size = New System.Drawing.Size(340, 20)
        lblFrame3SMREnAttenteDetailDestAdresseDest2.StyleController = lcFrame3SMREnAttenteDetailDest
        lblFrame3SMREnAttenteDetailDestAdresseDest2.TabIndex = 9
        '
        'lblFrame3SMREnAttenteDetailDestAdresseDest1
        '
        lblFrame3SMREnAttenteDetailDestAdresseDest1.Location = New System.Drawing.Point(146, 166)
        lblFrame3SMREnAttenteDetailDestAdresseDest1.Name = "lblFrame3SMREnAttenteDetailDestAdresseDest1"
        lblFrame3SMREnAttenteDetailDestAdresseDest1.Size = New System.Drawing.Size(340, 20)
        lblFrame3SMREnAttenteDetailDestAdresseDest1.StyleController = lcFrame3SMREnAttenteDetailDest
        lblFrame3SMREnAttenteDetailDestAdresseDest1.TabIndex = 8
        '
        'lblFrame3SMREnAttenteDetailDestQXBAN
        '
        lblFrame3SMREnAttenteDetailDestQXBAN.Location = New System.Drawing.Point(146, 108)
        ' The QXBAN label sits at y 108 (26 + 82), between the bank account row and the IBAN row.
        lblFrame3SMREnAttenteDetailDestQXBAN.Name = "lblFrame3SMREnAttenteDetailDestQXBAN"
        lblFrame3SMREnAttenteDetailDestQXBAN.Size = New System.Drawing.Size(340, 20)
        lblFrame3SMREnAttenteDetailDestQXBAN.StyleController = lcFrame3SMREnAttenteDetailDest
        lblFrame3SMREnAttenteDetailDestQXBAN.TabIndex = 7
        '
        'lblFrame3SMREnAttenteDetailDestCompteBancaire
        '
        lblFrame3SMREnAttenteDetailDestCompteBancaire.Location = New System.Drawing.Point(146, 84)
        lblFrame3SMREnAttenteDetailDestCompteBancaire.Name = "lblFrame3SMREnAttenteDetailDestCompteBancaire"
        lblFrame3SMREnAttenteDetailDestCompteBancaire.Size = New System.Drawing.Size(340, 20)
        lblFrame3SMREnAttenteDetailDestCompteBancaire.StyleController = lcFrame3SMREnAttenteDetailDest
        lblFrame3SMREnAttenteDetailDestCompteBancaire.TabIndex = 6
        '
        'lblFrame3SMREnAttenteDetailDestNomDest
        '
        lblFrame3SMREnAttenteDetailDestNomDest.Location = New System.Drawing.Point(146, 50)
        lblFrame3SMREnAttenteDetailDestNomDest.Name = "lblFrame3SMREnAttenteDetailDestNomDest"
        lblFrame3SMREnAttenteDetailDestNomDest.Size = New System.Drawing.Size(340, 20)
        lblFrame3SMREnAttenteDetailDestNomDest.StyleController = lcFrame3SMREnAttenteDetailDest
        lblFrame3SMREnAttenteDetailDestNomDest.TabIndex = 5
        '
        'lblFrame3SMREnAttenteDetailDestCodeDest
        '
        lblFrame3SMREnAttenteDetailDestCodeDest.Location = New System.Drawing.Point(146, 26)
        ' The recipient code is the top row of the recipient column, at y 26 for an item at y 0.
        lblFrame3SMREnAttenteDetailDestCodeDest.Name = "lblFrame3SMREnAttenteDetailDestCodeDest"
        lblFrame3SMREnAttenteDetailDestCodeDest.Size = New System.Drawing.Size(340, 20)
        lblFrame3SMREnAttenteDetailDestCodeDest.StyleController = lcFrame3SMREnAttenteDetailDest
        lblFrame3SMREnAttenteDetailDestCodeDest.TabIndex = 4
        '
        'lcgFrame3SMREnAttenteDetailDest
        '
        lcgFrame3SMREnAttenteDetailDest.CustomizationFormText = "Root"
        ' As on the request page, the root group has no border or caption. The two titled groups
        ' inside it provide the visible frames.
        lcgFrame3SMREnAttenteDetailDest.GroupBordersVisible = False
        ' Five root items form two columns. On the left are the recipient group (0, 0, 500x274)
        ' and a spacer below it. At x 500 is the splitter. On the right are the bank group (506,
        ' 0, 483x100) and a spacer below that.
        lcgFrame3SMREnAttenteDetailDest.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiFrame3SMREnAttenteDetailDest4, siFrame3SMREnAttenteDetailDest1, esiFrame3SMREnAttenteDetailDest5, lcgFrame3SMREnAttenteDetailDestDetailBanque, lcgFrame3SMREnAttenteDetailDestDetailDest})
        lcgFrame3SMREnAttenteDetailDest.Location = New System.Drawing.Point(0, 0)
        lcgFrame3SMREnAttenteDetailDest.Name = "lcgFrame3SMREnAttenteDetailDest"
        lcgFrame3SMREnAttenteDetailDest.Size = New System.Drawing.Size(989, 289)
        ' Zero spacing makes the columns meet exactly: 500 + 6 + 483 = 989, the page width.
        lcgFrame3SMREnAttenteDetailDest.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3SMREnAttenteDetailDest.Text = "lcgFrame3SMREnAttenteDetailDest"
        lcgFrame3SMREnAttenteDetailDest.TextVisible = False
        '
        'esiFrame3SMREnAttenteDetailDest4
        '
        esiFrame3SMREnAttenteDetailDest4.CustomizationFormText = "EmptySpaceItem2"
        ' This spacer fills y 274–289 under the recipient group, the 15 pixels between the group's
        ' 274 height and the page's 289.
        esiFrame3SMREnAttenteDetailDest4.Location = New System.Drawing.Point(0, 274)
        ' A 1x1 minimum under a Custom constraint lets this filler collapse almost to zero when
        ' the page is short.
        esiFrame3SMREnAttenteDetailDest4.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3SMREnAttenteDetailDest4.Name = "esiFrame3SMREnAttenteDetailDest4"
        esiFrame3SMREnAttenteDetailDest4.Size = New System.Drawing.Size(500, 15)
        esiFrame3SMREnAttenteDetailDest4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3SMREnAttenteDetailDest4.Text = "esiFrame3SMREnAttenteDetailDest4"
        esiFrame3SMREnAttenteDetailDest4.TextSize = New System.Drawing.Size(0, 0)
        '
        'siFrame3SMREnAttenteDetailDest1
        '
        siFrame3SMREnAttenteDetailDest1.AllowHotTrack = True
        siFrame3SMREnAttenteDetailDest1.CustomizationFormText = "SplitterItem1"
        ' At x 500, 6 wide and the full 289 tall, the splitter spans both rows of the left column,
        ' so dragging it resizes the recipient group and its filler together.
        siFrame3SMREnAttenteDetailDest1.Location = New System.Drawing.Point(500, 0)
        siFrame3SMREnAttenteDetailDest1.Name = "siFrame3SMREnAttenteDetailDest1"
        siFrame3SMREnAttenteDetailDest1.Size = New System.Drawing.Size(6, 289)
        '
        'esiFrame3SMREnAttenteDetailDest5
        '
        esiFrame3SMREnAttenteDetailDest5.CustomizationFormText = "EmptySpaceItem6"
        ' The right-hand filler covers y 100–289 (100 + 189) under the bank group. It sets no size
        ' constraints, so it takes whatever space the three fixed-height bank rows leave.
        esiFrame3SMREnAttenteDetailDest5.Location = New System.Drawing.Point(506, 100)
        esiFrame3SMREnAttenteDetailDest5.Name = "esiFrame3SMREnAttenteDetailDest5"
        esiFrame3SMREnAttenteDetailDest5.Size = New System.Drawing.Size(483, 189)
        esiFrame3SMREnAttenteDetailDest5.Text = "esiFrame3SMREnAttenteDetailDest5"
        esiFrame3SMREnAttenteDetailDest5.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgFrame3SMREnAttenteDetailDestDetailBanque
        '
        lcgFrame3SMREnAttenteDetailDestDetailBanque.CustomizationFormText = "Détail de la banque du destinataire"
        ' The bank group holds three 24-pixel rows (name, BIC, country code) at y 0, 24 and 48,
        ' ending at 72 inside a group 100 tall.
        lcgFrame3SMREnAttenteDetailDestDetailBanque.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3SMREnAttenteDetailDestNomBanque, lciFrame3SMREnAttenteDetailDestBIC, lciFrame3SMREnAttenteDetailDestCodePays})
        ' The group starts at x 506 because the splitter ends there, and its 483 width reaches the
        ' page's right edge at 989.
        lcgFrame3SMREnAttenteDetailDestDetailBanque.Location = New System.Drawing.Point(506, 0)
        lcgFrame3SMREnAttenteDetailDestDetailBanque.Name = "lcgFrame3SMREnAttenteDetailDestDetailBanque"
        lcgFrame3SMREnAttenteDetailDestDetailBanque.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcgFrame3SMREnAttenteDetailDestDetailBanque.Size = New System.Drawing.Size(483, 100)
        lcgFrame3SMREnAttenteDetailDestDetailBanque.Text = "Détail de la banque du destinataire"
        '
        'lciFrame3SMREnAttenteDetailDestNomBanque
        '
        lciFrame3SMREnAttenteDetailDestNomBanque.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SMREnAttenteDetailDestNomBanque.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SMREnAttenteDetailDestNomBanque.Control = lblFrame3SMREnAttenteDetailDestNomBanque
        lciFrame3SMREnAttenteDetailDestNomBanque.CustomizationFormText = "LayoutControlItem11"
        lciFrame3SMREnAttenteDetailDestNomBanque.Location = New System.Drawing.Point(0, 0)
        lciFrame3SMREnAttenteDetailDestNomBanque.MaxSize = New System.Drawing.Size(0, 24)
        ' Minimum widths here are 300, compared with 190 on the request page. That keeps a caption
        ' of 128 plus a readable value visible when the splitter narrows a column.
        lciFrame3SMREnAttenteDetailDestNomBanque.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3SMREnAttenteDetailDestNomBanque.Name = "lciFrame3SMREnAttenteDetailDestNomBanque"
        lciFrame3SMREnAttenteDetailDestNomBanque.Size = New System.Drawing.Size(459, 24)
        lciFrame3SMREnAttenteDetailDestNomBanque.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SMREnAttenteDetailDestNomBanque.Text = "Nom :"
        ' A 128-pixel caption column is shared by every captioned row on this page, which is why
        ' all left-column labels start at x 146 and all right-column labels at 652.
        lciFrame3SMREnAttenteDetailDestNomBanque.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3SMREnAttenteDetailDestBIC
        '
        lciFrame3SMREnAttenteDetailDestBIC.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SMREnAttenteDetailDestBIC.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SMREnAttenteDetailDestBIC.Control = lblFrame3SMREnAttenteDetailDestBIC
        lciFrame3SMREnAttenteDetailDestBIC.CustomizationFormText = "LayoutControlItem15"
        lciFrame3SMREnAttenteDetailDestBIC.Location = New System.Drawing.Point(0, 24)
        lciFrame3SMREnAttenteDetailDestBIC.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SMREnAttenteDetailDestBIC.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3SMREnAttenteDetailDestBIC.Name = "lciFrame3SMREnAttenteDetailDestBIC"
        lciFrame3SMREnAttenteDetailDestBIC.Size = New System.Drawing.Size(459, 24)
        lciFrame3SMREnAttenteDetailDestBIC.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SMREnAttenteDetailDestBIC.Text = "BIC :"
        lciFrame3SMREnAttenteDetailDestBIC.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3SMREnAttenteDetailDestCodePays
        '
        lciFrame3SMREnAttenteDetailDestCodePays.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SMREnAttenteDetailDestCodePays.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SMREnAttenteDetailDestCodePays.Control = lblFrame3SMREnAttenteDetailDestCodePays
        lciFrame3SMREnAttenteDetailDestCodePays.CustomizationFormText = "LayoutControlItem16"
        lciFrame3SMREnAttenteDetailDestCodePays.Location = New System.Drawing.Point(0, 48)
        lciFrame3SMREnAttenteDetailDestCodePays.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SMREnAttenteDetailDestCodePays.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3SMREnAttenteDetailDestCodePays.Name = "lciFrame3SMREnAttenteDetailDestCodePays"
        lciFrame3SMREnAttenteDetailDestCodePays.Size = New System.Drawing.Size(459, 24)
        lciFrame3SMREnAttenteDetailDestCodePays.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SMREnAttenteDetailDestCodePays.Text = "Code pays :"
        lciFrame3SMREnAttenteDetailDestCodePays.TextSize = New System.Drawing.Size(128, 13)
        '
        'lcgFrame3SMREnAttenteDetailDestDetailDest
        '
        lcgFrame3SMREnAttenteDetailDestDetailDest.CustomizationFormText = "Détail du destinataire lié à la demande de règlement sélectionnée"
        ' Twelve items make up the recipient column. Their Location.Y order is: code 0, name 24,
        ' spacer 48, account 58, QXBAN 82, IBAN 106, spacer 130, address 140 and 164, e-mail 188,
        ' spacer 212, reference 222. The last row ends at 246, within the group's 274.
        lcgFrame3SMREnAttenteDetailDestDetailDest.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3SMREnAttenteDetailDestCodeDest, lciFrame3SMREnAttenteDetailDestNomDest, lciFrame3SMREnAttenteDetailDestCompteBancaire, esiFrame3SMREnAttenteDetailDest1, lciFrame3SMREnAttenteDetailDestQXBAN, esiFrame3SMREnAttenteDetailDest2, lciFrame3SMREnAttenteDetailDestAdresseDest1, lciFrame3SMREnAttenteDetailDestAdresseDest2, lciFrame3SMREnAttenteDetailDestEmail, esiFrame3SMREnAttenteDetailDest3, lciFrame3SMREnAttenteDetailDestReference, lciFrame3SMREnAttenteDetailDestCodePaysBDF})
        lcgFrame3SMREnAttenteDetailDestDetailDest.Location = New System.Drawing.Point(0, 0)
        lcgFrame3SMREnAttenteDetailDestDetailDest.Name = "lcgFrame3SMREnAttenteDetailDestDetailDest"
        lcgFrame3SMREnAttenteDetailDestDetailDest.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        ' The group is 500 wide, which puts its right edge exactly at the splitter's x of 500.
        lcgFrame3SMREnAttenteDetailDestDetailDest.Size = New System.Drawing.Size(500, 274)
        lcgFrame3SMREnAttenteDetailDestDetailDest.Text = "Détail du destinataire lié à la demande de règlement sélectionnée"
        '
        'lciFrame3SMREnAttenteDetailDestCodeDest
        '
        lciFrame3SMREnAttenteDetailDestCodeDest.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SMREnAttenteDetailDestCodeDest.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SMREnAttenteDetailDestCodeDest.Control = lblFrame3SMREnAttenteDetailDestCodeDest
        lciFrame3SMREnAttenteDetailDestCodeDest.CustomizationFormText = "LayoutControlItem1"
        lciFrame3SMREnAttenteDetailDestCodeDest.Location = New System.Drawing.Point(0, 0)
        lciFrame3SMREnAttenteDetailDestCodeDest.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SMREnAttenteDetailDestCodeDest.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3SMREnAttenteDetailDestCodeDest.Name = "lciFrame3SMREnAttenteDetailDestCodeDest"
        lciFrame3SMREnAttenteDetailDestCodeDest.Size = New System.Drawing.Size(476, 24)
        lciFrame3SMREnAttenteDetailDestCodeDest.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SMREnAttenteDetailDestCodeDest.Text = "Code destinataire :"
        lciFrame3SMREnAttenteDetailDestCodeDest.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3SMREnAttenteDetailDestNomDest
        '
        lciFrame3SMREnAttenteDetailDestNomDest.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SMREnAttenteDetailDestNomDest.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SMREnAttenteDetailDestNomDest.Control = lblFrame3SMREnAttenteDetailDestNomDest
        lciFrame3SMREnAttenteDetailDestNomDest.CustomizationFormText = "LayoutControlItem2"
        lciFrame3SMREnAttenteDetailDestNomDest.Location = New System.Drawing.Point(0, 24)
        lciFrame3SMREnAttenteDetailDestNomDest.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SMREnAttenteDetailDestNomDest.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3SMREnAttenteDetailDestNomDest.Name = "lciFrame3SMREnAttenteDetailDestNomDest"
        lciFrame3SMREnAttenteDetailDestNomDest.Size = New System.Drawing.Size(476, 24)
        lciFrame3SMREnAttenteDetailDestNomDest.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SMREnAttenteDetailDestNomDest.Text = "Nom ou raison sociale :"
        lciFrame3SMREnAttenteDetailDestNomDest.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3SMREnAttenteDetailDestCompteBancaire
        '
        lciFrame3SMREnAttenteDetailDestCompteBancaire.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SMREnAttenteDetailDestCompteBancaire.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SMREnAttenteDetailDestCompteBancaire.Control = lblFrame3SMREnAttenteDetailDestCompteBancaire
        lciFrame3SMREnAttenteDetailDestCompteBancaire.CustomizationFormText = "LayoutControlItem3"
        lciFrame3SMREnAttenteDetailDestCompteBancaire.Location = New System.Drawing.Point(0, 58)
        lciFrame3SMREnAttenteDetailDestCompteBancaire.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SMREnAttenteDetailDestCompteBancaire.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3SMREnAttenteDetailDestCompteBancaire.Name = "lciFrame3SMREnAttenteDetailDestCompteBancaire"
        lciFrame3SMREnAttenteDetailDestCompteBancaire.Size = New System.Drawing.Size(476, 24)
        lciFrame3SMREnAttenteDetailDestCompteBancaire.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SMREnAttenteDetailDestCompteBancaire.Text = "Compte bancaire :"
        lciFrame3SMREnAttenteDetailDestCompteBancaire.TextSize = New System.Drawing.Size(128, 13)
        '
        'esiFrame3SMREnAttenteDetailDest1
        '
        esiFrame3SMREnAttenteDetailDest1.CustomizationFormText = "EmptySpaceItem3"
        ' This spacer separates the identity rows (code, name) from the account rows. Its minimum
        ' width is 10 rather than the 1 used on the request page, and its height is fixed at 10 as
        ' there.
        esiFrame3SMREnAttenteDetailDest1.Location = New System.Drawing.Point(0, 48)
        esiFrame3SMREnAttenteDetailDest1.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3SMREnAttenteDetailDest1.MinSize = New System.Drawing.Size(10, 10)
        esiFrame3SMREnAttenteDetailDest1.Name = "esiFrame3SMREnAttenteDetailDest1"
        esiFrame3SMREnAttenteDetailDest1.Size = New System.Drawing.Size(476, 10)
        esiFrame3SMREnAttenteDetailDest1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3SMREnAttenteDetailDest1.Text = "esiFrame3SMREnAttenteDetailDest1"
        esiFrame3SMREnAttenteDetailDest1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame3SMREnAttenteDetailDestQXBAN
        '
        lciFrame3SMREnAttenteDetailDestQXBAN.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SMREnAttenteDetailDestQXBAN.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SMREnAttenteDetailDestQXBAN.Control = lblFrame3SMREnAttenteDetailDestQXBAN
        lciFrame3SMREnAttenteDetailDestQXBAN.CustomizationFormText = "LayoutControlItem4"
        lciFrame3SMREnAttenteDetailDestQXBAN.Location = New System.Drawing.Point(0, 82)
        lciFrame3SMREnAttenteDetailDestQXBAN.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SMREnAttenteDetailDestQXBAN.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3SMREnAttenteDetailDestQXBAN.Name = "lciFrame3SMREnAttenteDetailDestQXBAN"
        lciFrame3SMREnAttenteDetailDestQXBAN.Size = New System.Drawing.Size(476, 24)
        lciFrame3SMREnAttenteDetailDestQXBAN.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SMREnAttenteDetailDestQXBAN.Text = "QXBAN :"
        lciFrame3SMREnAttenteDetailDestQXBAN.TextSize = New System.Drawing.Size(128, 13)
        '
        'esiFrame3SMREnAttenteDetailDest2
        '
        esiFrame3SMREnAttenteDetailDest2.CustomizationFormText = "EmptySpaceItem4"
        ' The spacer at 130 closes the account block (account, QXBAN, IBAN) before the address
        ' rows start at 140.
        esiFrame3SMREnAttenteDetailDest2.Location = New System.Drawing.Point(0, 130)
        esiFrame3SMREnAttenteDetailDest2.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3SMREnAttenteDetailDest2.MinSize = New System.Drawing.Size(10, 10)
        esiFrame3SMREnAttenteDetailDest2.Name = "esiFrame3SMREnAttenteDetailDest2"
        esiFrame3SMREnAttenteDetailDest2.Size = New System.Drawing.Size(476, 10)
        esiFrame3SMREnAttenteDetailDest2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3SMREnAttenteDetailDest2.Text = "esiFrame3SMREnAttenteDetailDest2"
        esiFrame3SMREnAttenteDetailDest2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame3SMREnAttenteDetailDestAdresseDest1
        '
        lciFrame3SMREnAttenteDetailDestAdresseDest1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SMREnAttenteDetailDestAdresseDest1.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SMREnAttenteDetailDestAdresseDest1.Control = lblFrame3SMREnAttenteDetailDestAdresseDest1
        lciFrame3SMREnAttenteDetailDestAdresseDest1.CustomizationFormText = "LayoutControlItem5"
        lciFrame3SMREnAttenteDetailDestAdresseDest1.Location = New System.Drawing.Point(0, 140)
        lciFrame3SMREnAttenteDetailDestAdresseDest1.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SMREnAttenteDetailDestAdresseDest1.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3SMREnAttenteDetailDestAdresseDest1.Name = "lciFrame3SMREnAttenteDetailDestAdresseDest1"
        lciFrame3SMREnAttenteDetailDestAdresseDest1.Size = New System.Drawing.Size(476, 24)
        lciFrame3SMREnAttenteDetailDestAdresseDest1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SMREnAttenteDetailDestAdresseDest1.Text = "Adresse :"
        lciFrame3SMREnAttenteDetailDestAdresseDest1.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3SMREnAttenteDetailDestAdresseDest2
        '
        lciFrame3SMREnAttenteDetailDestAdresseDest2.Control = lblFrame3SMREnAttenteDetailDestAdresseDest2
        lciFrame3SMREnAttenteDetailDestAdresseDest2.CustomizationFormText = "LayoutControlItem6"
        lciFrame3SMREnAttenteDetailDestAdresseDest2.Location = New System.Drawing.Point(0, 164)
        lciFrame3SMREnAttenteDetailDestAdresseDest2.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SMREnAttenteDetailDestAdresseDest2.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3SMREnAttenteDetailDestAdresseDest2.Name = "lciFrame3SMREnAttenteDetailDestAdresseDest2"
        lciFrame3SMREnAttenteDetailDestAdresseDest2.Size = New System.Drawing.Size(476, 24)
        lciFrame3SMREnAttenteDetailDestAdresseDest2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' A single-space caption still reserves the 128-pixel caption column, as the TextSize
        ' below shows. That keeps the second address line aligned under the first at x 146 instead
        ' of starting at the column edge.
        lciFrame3SMREnAttenteDetailDestAdresseDest2.Text = " "
        lciFrame3SMREnAttenteDetailDestAdresseDest2.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3SMREnAttenteDetailDestEmail
        '
        lciFrame3SMREnAttenteDetailDestEmail.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SMREnAttenteDetailDestEmail.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SMREnAttenteDetailDestEmail.Control = lblFrame3SMREnAttenteDetailDestEmail
        lciFrame3SMREnAttenteDetailDestEmail.CustomizationFormText = "LayoutControlItem8"
        lciFrame3SMREnAttenteDetailDestEmail.Location = New System.Drawing.Point(0, 188)
        lciFrame3SMREnAttenteDetailDestEmail.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SMREnAttenteDetailDestEmail.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3SMREnAttenteDetailDestEmail.Name = "lciFrame3SMREnAttenteDetailDestEmail"
        lciFrame3SMREnAttenteDetailDestEmail.Size = New System.Drawing.Size(476, 24)
        lciFrame3SMREnAttenteDetailDestEmail.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SMREnAttenteDetailDestEmail.Text = "E-mail :"
        lciFrame3SMREnAttenteDetailDestEmail.TextSize = New System.Drawing.Size(128, 13)
        '
        'esiFrame3SMREnAttenteDetailDest3
        '
        esiFrame3SMREnAttenteDetailDest3.CustomizationFormText = "EmptySpaceItem5"
        ' The spacer at 212 sets the reference row apart from the contact rows above it.
        esiFrame3SMREnAttenteDetailDest3.Location = New System.Drawing.Point(0, 212)
        esiFrame3SMREnAttenteDetailDest3.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3SMREnAttenteDetailDest3.MinSize = New System.Drawing.Size(10, 10)
        esiFrame3SMREnAttenteDetailDest3.Name = "esiFrame3SMREnAttenteDetailDest3"
        esiFrame3SMREnAttenteDetailDest3.Size = New System.Drawing.Size(476, 10)
        esiFrame3SMREnAttenteDetailDest3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3SMREnAttenteDetailDest3.Text = "esiFrame3SMREnAttenteDetailDest3"
        esiFrame3SMREnAttenteDetailDest3.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame3SMREnAttenteDetailDestReference
        '
        lciFrame3SMREnAttenteDetailDestReference.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SMREnAttenteDetailDestReference.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SMREnAttenteDetailDestReference.Control = lblFrame3SMREnAttenteDetailDestReference
        lciFrame3SMREnAttenteDetailDestReference.CustomizationFormText = "LayoutControlItem9"
        lciFrame3SMREnAttenteDetailDestReference.Location = New System.Drawing.Point(0, 222)
        lciFrame3SMREnAttenteDetailDestReference.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SMREnAttenteDetailDestReference.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3SMREnAttenteDetailDestReference.Name = "lciFrame3SMREnAttenteDetailDestReference"
        lciFrame3SMREnAttenteDetailDestReference.Size = New System.Drawing.Size(476, 24)
        lciFrame3SMREnAttenteDetailDestReference.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SMREnAttenteDetailDestReference.Text = "Référence :"
        lciFrame3SMREnAttenteDetailDestReference.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3SMREnAttenteDetailDestCodePaysBDF
        '
        lciFrame3SMREnAttenteDetailDestCodePaysBDF.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SMREnAttenteDetailDestCodePaysBDF.AppearanceItemCaption.Options.UseFont = True
        ' The IBAN label is placed by this item, and its "IBAN :" caption is set below. Both the
        ' label's position and its caption come from here, not from an item named after IBAN.
        lciFrame3SMREnAttenteDetailDestCodePaysBDF.Control = lblFrame3SMREnAttenteDetailDestIBAN
        lciFrame3SMREnAttenteDetailDestCodePaysBDF.CustomizationFormText = "LayoutControlItem10"
        ' At y 106 the IBAN row fits between QXBAN (82) and the spacer at 130, so the three
        ' account rows are contiguous.
        lciFrame3SMREnAttenteDetailDestCodePaysBDF.Location = New System.Drawing.Point(0, 106)
        lciFrame3SMREnAttenteDetailDestCodePaysBDF.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SMREnAttenteDetailDestCodePaysBDF.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3SMREnAttenteDetailDestCodePaysBDF.Name = "lciFrame3SMREnAttenteDetailDestCodePaysBDF"
        lciFrame3SMREnAttenteDetailDestCodePaysBDF.Size = New System.Drawing.Size(476, 24)
        lciFrame3SMREnAttenteDetailDestCodePaysBDF.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SMREnAttenteDetailDestCodePaysBDF.Text = "IBAN :"
        lciFrame3SMREnAttenteDetailDestCodePaysBDF.TextSize = New System.Drawing.Size(128, 13)
        '
        'pcFrame3SMREnAttente
        '
        pcFrame3SMREnAttente.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The panel is the tab control's direct parent. Both are 996x318, so the tab control's
        ' Fill dock simply tracks the panel.
        pcFrame3SMREnAttente.Controls.Add(xtcFrame3SMREnAttente)
        pcFrame3SMREnAttente.Dock = System.Windows.Forms.DockStyle.Fill
        pcFrame3SMREnAttente.Location = New System.Drawing.Point(0, 0)
        pcFrame3SMREnAttente.Name = "pcFrame3SMREnAttente"
        pcFrame3SMREnAttente.Size = New System.Drawing.Size(996, 318)
        pcFrame3SMREnAttente.TabIndex = 13
        '
        'Frame3_SMR
        '
        gfrmMainForm.kpFrame3_SMR1.Controls.Add(pcFrame3SMREnAttente)
        ' EndInit calls follow the same order as the BeginInit calls above and close every
        ' initialization opened there. A component left without EndInit keeps its initialization
        ' open.
        CType(xtcFrame3SMREnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(False) on inner controls re-enables layout without forcing an immediate
        ' pass. The outer panel and container resume with True last, which lays out the whole tree
        ' once.
        xtcFrame3SMREnAttente.ResumeLayout(False)
        xtpFrame3SMREnAttenteDetailVirement.ResumeLayout(False)
        CType(lcFrame3SMREnAttenteDetailVirement, System.ComponentModel.ISupportInitialize).EndInit()
        lcFrame3SMREnAttenteDetailVirement.ResumeLayout(False)
        CType(lcgFrame3SMREnAttenteDetailVirement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SMREnAttenteDetailVirement4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3SMREnAttenteDetailVirementDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SMREnAttenteDetailVirementCodeEco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SMREnAttenteDetailVirement2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SMREnAttenteDetailVirementReference, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SMREnAttenteDetailVirementExecutionPrev, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SMREnAttenteDetailVirement1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SMREnAttenteDetailVirementMontant, System.ComponentModel.ISupportInitialize).EndInit()
        xtpFrame3SMREnAttenteDetailDest.ResumeLayout(False)
        CType(lcFrame3SMREnAttenteDetailDest, System.ComponentModel.ISupportInitialize).EndInit()
        lcFrame3SMREnAttenteDetailDest.ResumeLayout(False)
        CType(lcgFrame3SMREnAttenteDetailDest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SMREnAttenteDetailDest4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(siFrame3SMREnAttenteDetailDest1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SMREnAttenteDetailDest5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3SMREnAttenteDetailDestDetailBanque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SMREnAttenteDetailDestNomBanque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SMREnAttenteDetailDestBIC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SMREnAttenteDetailDestCodePays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3SMREnAttenteDetailDestDetailDest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SMREnAttenteDetailDestCodeDest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SMREnAttenteDetailDestNomDest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SMREnAttenteDetailDestCompteBancaire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SMREnAttenteDetailDest1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SMREnAttenteDetailDestQXBAN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SMREnAttenteDetailDest2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SMREnAttenteDetailDestAdresseDest1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SMREnAttenteDetailDestAdresseDest2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SMREnAttenteDetailDestEmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SMREnAttenteDetailDest3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SMREnAttenteDetailDestReference, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SMREnAttenteDetailDestCodePaysBDF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcFrame3SMREnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) on the panel performs the pending layout of everything beneath it,
        ' now that all layout items have finished initializing.
        pcFrame3SMREnAttente.ResumeLayout(True)
        ' Resuming the host last, with True, lays out the newly added panel inside kpFrame3_SMR1.
        ' Until this line runs, the container's layout stays suspended.
        gfrmMainForm.kpFrame3_SMR1.ResumeLayout(True)

    End Sub


End Module
