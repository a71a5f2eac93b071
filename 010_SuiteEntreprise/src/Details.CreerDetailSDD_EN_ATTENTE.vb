' Builds the read-only detail area for one pending direct-debit line and docks it into the main
' form's kpFrame3_SDD1 container. A panel holds a tab control whose tabs sit at the bottom. The
' first page ("Détail du prélèvement SEPA") lists the debit's fields as captioned labels plus a
' memo for the motive. The second page ("Détail du destinataire") splits into a recipient column
' and a bank column separated by a draggable splitter. Every component is created first, then put
' into suspended initialisation, configured, attached, and finally released in one pass so the
' layout is computed once at the end.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout

Partial Module Details

#Region "Creation et remplissage"

    ''' <summary>
    ''' Creates a new set of controls, stores them in the Details module's fields and adds a new
    ''' panel to General.gfrmMainForm.kpFrame3_SDD1 on every call, so a second call stacks another
    ''' panel in that container and repoints the fields to the newest controls. The value labels get
    ''' positions and styles here but no text, so they show nothing until their Text is assigned
    ''' elsewhere. The main form and its kpFrame3_SDD1 member must already exist when this runs,
    ''' because the method dereferences them without a check.
    ''' </summary>
    Public Sub CreerDetailSDD_EN_ATTENTE()
        ' All objects are instantiated before any property is set because later steps
        ' cross-reference them: tab pages are added to the tab control, labels to layout controls,
        ' and layout items point at labels through Control and at groups through Root. Setting a
        ' reference to an object not yet created would pass Nothing and fail or leave the slot
        ' empty.
        xtcFrame3SDDEnAttente = New DevExpress.XtraTab.XtraTabControl()
        xtpFrame3SDDEnAttenteDetailEuroPrel = New DevExpress.XtraTab.XtraTabPage()
        lcFrame3SDDEnAttenteDetailEuroPrel = New DevExpress.XtraLayout.LayoutControl()
        meFrame3SDDEnAttenteDetailEuroPrelMotif = New DevExpress.XtraEditors.MemoEdit()
        lblFrame3SDDEnAttenteDetailEuroPrelCodeEco = New DevExpress.XtraEditors.LabelControl()
        lblFrame3SDDEnAttenteDetailEuroPrelCodePays = New DevExpress.XtraEditors.LabelControl()
        lblFrame3SDDEnAttenteDetailEuroPrelReference = New DevExpress.XtraEditors.LabelControl()
        lblFrame3SDDEnAttenteDetailEuroPrelExecutionPrev = New DevExpress.XtraEditors.LabelControl()
        lblFrame3SDDEnAttenteDetailEuroPrelEquivalent = New DevExpress.XtraEditors.LabelControl()
        lblFrame3SDDEnAttenteDetailEuroPrelMontant = New DevExpress.XtraEditors.LabelControl()
        lcgFrame3SDDEnAttenteDetailEuroPrel = New DevExpress.XtraLayout.LayoutControlGroup()
        esiFrame3SDDEnAttenteDetailEuroPrel4 = New DevExpress.XtraLayout.EmptySpaceItem()
        lcgFrame3SDDEnAttenteDetailEuroprelDetail = New DevExpress.XtraLayout.LayoutControlGroup()
        esiFrame3SDDEnAttenteDetailEuroPrel3 = New DevExpress.XtraLayout.EmptySpaceItem()
        lciFrame3SDDEnAttenteDetailEuroPrelCodeEco = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3SDDEnAttenteDetailEuroPrelCodePays = New DevExpress.XtraLayout.LayoutControlItem()
        esiFrame3SDDEnAttenteDetailEuroPrel2 = New DevExpress.XtraLayout.EmptySpaceItem()
        lciFrame3SDDEnAttenteDetailEuroPrelReference = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3SDDEnAttenteDetailEuroPrelExecutionPrev = New DevExpress.XtraLayout.LayoutControlItem()
        esiFrame3SDDEnAttenteDetailEuroPrel1 = New DevExpress.XtraLayout.EmptySpaceItem()
        lciFrame3SDDEnAttenteDetailEuroPrelEquivalent = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3SDDEnAttenteDetailEuroPrelMontant = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3SDDEnAttenteDetailEuroPrelMotif = New DevExpress.XtraLayout.LayoutControlItem()
        ' Objects for the recipient page: twelve value labels, a root group holding two captioned
        ' groups (recipient on the left, bank on the right), a splitter between them, and
        ' empty-space items that fill the leftover area.
        xtpFrame3SDDEnAttenteDetailDest = New DevExpress.XtraTab.XtraTabPage()
        lcFrame3SDDEnAttenteDetailDest = New DevExpress.XtraLayout.LayoutControl()
        lblFrame3SDDEnAttenteDetailDestCodePays = New DevExpress.XtraEditors.LabelControl()
        lblFrame3SDDEnAttenteDetailDestBIC = New DevExpress.XtraEditors.LabelControl()
        lblFrame3SDDEnAttenteDetailDestNomBanque = New DevExpress.XtraEditors.LabelControl()
        lblFrame3SDDEnAttenteDetailDestCodePaysBDF = New DevExpress.XtraEditors.LabelControl()
        lblFrame3SDDEnAttenteDetailDestReference = New DevExpress.XtraEditors.LabelControl()
        lblFrame3SDDEnAttenteDetailDestEmail = New DevExpress.XtraEditors.LabelControl()
        lblFrame3SDDEnAttenteDetailDestAdresseDest2 = New DevExpress.XtraEditors.LabelControl()
        lblFrame3SDDEnAttenteDetailDestAdresseDest1 = New DevExpress.XtraEditors.LabelControl()
        lblFrame3SDDEnAttenteDetailDestIBAN = New DevExpress.XtraEditors.LabelControl()
        lblFrame3SDDEnAttenteDetailDestCompteBancaire = New DevExpress.XtraEditors.LabelControl()
        lblFrame3SDDEnAttenteDetailDestNomdEST = New DevExpress.XtraEditors.LabelControl()
        lblFrame3SDDEnAttenteDetailDestCodeDest = New DevExpress.XtraEditors.LabelControl()
        lcgFrame3SDDEnAttenteDetailDest = New DevExpress.XtraLayout.LayoutControlGroup()
        esiFrame3SDDEnAttenteDetailDest4 = New DevExpress.XtraLayout.EmptySpaceItem()
        ' The splitter is the only item on either page that lets the user resize columns at run
        ' time; it sits between the recipient group and the bank column.
        siFrame3SDDEnAttente1 = New DevExpress.XtraLayout.SplitterItem()
        esiFrame3SDDEnAttenteDetailDest5 = New DevExpress.XtraLayout.EmptySpaceItem()
        lcgFrame3SDDEnAttenteDetailDestDetailBanque = New DevExpress.XtraLayout.LayoutControlGroup()
        lciFrame3SDDEnAttenteDetailDestNomBanque = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3SDDEnAttenteDetailDestBIC = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3SDDEnAttenteDetailDestCodePays = New DevExpress.XtraLayout.LayoutControlItem()
        lcgFrame3SDDEnAttenteDetailDestDetailDest = New DevExpress.XtraLayout.LayoutControlGroup()
        lciFrame3SDDEnAttenteDetailDestCodeDest = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3SDDEnAttenteDetailDestNomBenef = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3SDDEnAttenteDetailDestCompteBancaire = New DevExpress.XtraLayout.LayoutControlItem()
        esiFrame3SDDEnAttenteDetailDest1 = New DevExpress.XtraLayout.EmptySpaceItem()
        lciFrame3SDDEnAttenteDetailDestIBAN = New DevExpress.XtraLayout.LayoutControlItem()
        esiFrame3SDDEnAttenteDetailDest2 = New DevExpress.XtraLayout.EmptySpaceItem()
        lciFrame3SDDEnAttenteDetailDestAdresseBenef1 = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3SDDEnAttenteDetailDestAdresseBenef2 = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3SDDEnAttenteDetailDestEmail = New DevExpress.XtraLayout.LayoutControlItem()
        esiFrame3SDDEnAttenteDetailDest3 = New DevExpress.XtraLayout.EmptySpaceItem()
        lciFrame3SDDEnAttenteDetailDestReference = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3SDDEnAttenteDetailDestCodePaysBDF = New DevExpress.XtraLayout.LayoutControlItem()
        ' The outer panel hosts the whole tab control and is the one object handed to the main
        ' form's container, so removing or replacing this detail view means dealing with this
        ' panel alone.
        pcFrame3SDDEnAttente = New DevExpress.XtraEditors.PanelControl()
        ' BeginInit and SuspendLayout defer each component's internal recalculation until its
        ' matching EndInit and ResumeLayout further down. Without them, every Location, Size and
        ' MaxSize assignment would trigger a layout pass against a half-built tree, which costs
        ' time and can push items to positions other than the ones set below.
        CType(xtcFrame3SDDEnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        xtcFrame3SDDEnAttente.SuspendLayout()
        xtpFrame3SDDEnAttenteDetailEuroPrel.SuspendLayout()
        CType(lcFrame3SDDEnAttenteDetailEuroPrel, System.ComponentModel.ISupportInitialize).BeginInit()
        lcFrame3SDDEnAttenteDetailEuroPrel.SuspendLayout()
        ' The memo's Properties object has its own initialisation state, separate from the control
        ' itself, so it is opened here and closed again after the tab control's EndInit.
        CType(meFrame3SDDEnAttenteDetailEuroPrelMotif.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3SDDEnAttenteDetailEuroPrel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SDDEnAttenteDetailEuroPrel4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3SDDEnAttenteDetailEuroprelDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SDDEnAttenteDetailEuroPrel3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDDEnAttenteDetailEuroPrelCodeEco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDDEnAttenteDetailEuroPrelCodePays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SDDEnAttenteDetailEuroPrel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDDEnAttenteDetailEuroPrelReference, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDDEnAttenteDetailEuroPrelExecutionPrev, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SDDEnAttenteDetailEuroPrel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDDEnAttenteDetailEuroPrelEquivalent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDDEnAttenteDetailEuroPrelMontant, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDDEnAttenteDetailEuroPrelMotif, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The second page and its layout control are suspended the same way as the first, and each
        ' BeginInit here is matched by an EndInit in the closing block.
        xtpFrame3SDDEnAttenteDetailDest.SuspendLayout()
        CType(lcFrame3SDDEnAttenteDetailDest, System.ComponentModel.ISupportInitialize).BeginInit()
        lcFrame3SDDEnAttenteDetailDest.SuspendLayout()
        CType(lcgFrame3SDDEnAttenteDetailDest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SDDEnAttenteDetailDest4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(siFrame3SDDEnAttente1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SDDEnAttenteDetailDest5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3SDDEnAttenteDetailDestDetailBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDDEnAttenteDetailDestNomBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDDEnAttenteDetailDestBIC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDDEnAttenteDetailDestCodePays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3SDDEnAttenteDetailDestDetailDest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDDEnAttenteDetailDestCodeDest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDDEnAttenteDetailDestNomBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDDEnAttenteDetailDestCompteBancaire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SDDEnAttenteDetailDest1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDDEnAttenteDetailDestIBAN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SDDEnAttenteDetailDest2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDDEnAttenteDetailDestAdresseBenef1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDDEnAttenteDetailDestAdresseBenef2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDDEnAttenteDetailDestEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SDDEnAttenteDetailDest3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDDEnAttenteDetailDestReference, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDDEnAttenteDetailDestCodePaysBDF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcFrame3SDDEnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        pcFrame3SDDEnAttente.SuspendLayout()
        ' The host container on the main form is suspended too, because the panel is added to it
        ' below; it is resumed last, after everything inside has finished initialising.
        General.gfrmMainForm.kpFrame3_SDD1.SuspendLayout()
        '
        'xtcFrame3SDDEnAttente
        '
        xtcFrame3SDDEnAttente.Dock = System.Windows.Forms.DockStyle.Fill
        ' Tabs are drawn along the bottom edge. Dock Fill makes the tab control take the whole
        ' panel, which itself fills the form's container, so the displayed size comes from that
        ' container and not from the Size values written here.
        xtcFrame3SDDEnAttente.HeaderLocation = DevExpress.XtraTab.TabHeaderLocation.Bottom
        xtcFrame3SDDEnAttente.Location = New System.Drawing.Point(0, 0)
        xtcFrame3SDDEnAttente.Name = "xtcFrame3SDDEnAttente"
        ' The SEPA debit page is the one shown when the view first appears.
        xtcFrame3SDDEnAttente.SelectedTabPage = xtpFrame3SDDEnAttenteDetailEuroPrel
        ' The control is 967 by 325 while each page below is 959 by 296; the 8 px of width and 29
        ' px of height go to the tab control's own frame and its header strip.
        xtcFrame3SDDEnAttente.Size = New System.Drawing.Size(967, 325)
        xtcFrame3SDDEnAttente.TabIndex = 4
        ' Array order sets the tab order left to right: debit details first, recipient second.
        xtcFrame3SDDEnAttente.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {xtpFrame3SDDEnAttenteDetailEuroPrel, xtpFrame3SDDEnAttenteDetailDest})
        '
        'xtpFrame3SDDEnAttenteDetailEuroPrel
        '
        xtpFrame3SDDEnAttenteDetailEuroPrel.Controls.Add(lcFrame3SDDEnAttenteDetailEuroPrel)
        xtpFrame3SDDEnAttenteDetailEuroPrel.Name = "xtpFrame3SDDEnAttenteDetailEuroPrel"
        ' The page size equals its layout control and that layout control's root group (959 by
        ' 296), so the stored item coordinates below match the page at design size.
        xtpFrame3SDDEnAttenteDetailEuroPrel.Size = New System.Drawing.Size(959, 296)
        xtpFrame3SDDEnAttenteDetailEuroPrel.Text = "Détail du prélèvement SEPA"
        '
        'lcFrame3SDDEnAttenteDetailEuroPrel
        '
        lcFrame3SDDEnAttenteDetailEuroPrel.AllowCustomizationMenu = False
        ' The memo and six labels become children of the layout control here; each is then tied to
        ' a layout item through that item's Control property further down, which is what gives it
        ' a caption and a place in the grid.
        lcFrame3SDDEnAttenteDetailEuroPrel.Controls.Add(meFrame3SDDEnAttenteDetailEuroPrelMotif)
        lcFrame3SDDEnAttenteDetailEuroPrel.Controls.Add(lblFrame3SDDEnAttenteDetailEuroPrelCodeEco)
        lcFrame3SDDEnAttenteDetailEuroPrel.Controls.Add(lblFrame3SDDEnAttenteDetailEuroPrelCodePays)
        lcFrame3SDDEnAttenteDetailEuroPrel.Controls.Add(lblFrame3SDDEnAttenteDetailEuroPrelReference)
        lcFrame3SDDEnAttenteDetailEuroPrel.Controls.Add(lblFrame3SDDEnAttenteDetailEuroPrelExecutionPrev)
        lcFrame3SDDEnAttenteDetailEuroPrel.Controls.Add(lblFrame3SDDEnAttenteDetailEuroPrelEquivalent)
        lcFrame3SDDEnAttenteDetailEuroPrel.Controls.Add(lblFrame3SDDEnAttenteDetailEuroPrelMontant)
        lcFrame3SDDEnAttenteDetailEuroPrel.Dock = System.Windows.Forms.DockStyle.Fill
        lcFrame3SDDEnAttenteDetailEuroPrel.Location = New System.Drawing.Point(0, 0)
        lcFrame3SDDEnAttenteDetailEuroPrel.Name = "lcFrame3SDDEnAttenteDetailEuroPrel"
        ' Root names the group that holds every item of this page; the label and memo positions
        ' written below are the result of laying out that tree.
        lcFrame3SDDEnAttenteDetailEuroPrel.Root = lcgFrame3SDDEnAttenteDetailEuroPrel
        lcFrame3SDDEnAttenteDetailEuroPrel.Size = New System.Drawing.Size(959, 296)
        lcFrame3SDDEnAttenteDetailEuroPrel.TabIndex = 0
        lcFrame3SDDEnAttenteDetailEuroPrel.Text = "LayoutControl2"
        '
        'meFrame3SDDEnAttenteDetailEuroPrelMotif
        '
        meFrame3SDDEnAttenteDetailEuroPrelMotif.Location = New System.Drawing.Point(161, 206)
        meFrame3SDDEnAttenteDetailEuroPrelMotif.Name = "meFrame3SDDEnAttenteDetailEuroPrelMotif"
        meFrame3SDDEnAttenteDetailEuroPrelMotif.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(227, 239, 255)
        ' The back colour above takes effect only while TurboDLL.General.gblnAfficherLogoTurbo is
        ' True; with False the memo falls back to the appearance it gets from its style
        ' controller.
        meFrame3SDDEnAttenteDetailEuroPrelMotif.Properties.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        meFrame3SDDEnAttenteDetailEuroPrelMotif.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' Read-only with no border and no scroll bars, the memo looks like the labels around it
        ' but can wrap a long motive over several lines; text taller than its 43 px stays out of
        ' view since nothing can scroll it.
        meFrame3SDDEnAttenteDetailEuroPrelMotif.Properties.ReadOnly = True
        meFrame3SDDEnAttenteDetailEuroPrelMotif.Properties.ScrollBars = System.Windows.Forms.ScrollBars.None
        ' 784 by 43 is what is left of the 935 by 47 Motif item after the 143 px caption and 8 px
        ' of spacing (935 − 143 − 8 = 784) and 2 px above and below.
        meFrame3SDDEnAttenteDetailEuroPrelMotif.Size = New System.Drawing.Size(784, 43)
        ' Using the layout control as StyleController makes the memo follow the layout control's
        ' look and feel; the six labels on this page are set the same way.
        meFrame3SDDEnAttenteDetailEuroPrelMotif.StyleController = lcFrame3SDDEnAttenteDetailEuroPrel
        meFrame3SDDEnAttenteDetailEuroPrelMotif.TabIndex = 12
        '
        'lblFrame3SDDEnAttenteDetailEuroPrelCodeEco
        '
        lblFrame3SDDEnAttenteDetailEuroPrelCodeEco.Location = New System.Drawing.Point(161, 172)
        ' Location is in layout-control coordinates: the CodeEco item is at Y 140 inside the
        ' detail group, and adding the 32 px taken by the group caption and padding gives 172, so
        ' the label lands at (161, 172).
        lblFrame3SDDEnAttenteDetailEuroPrelCodeEco.Name = "lblFrame3SDDEnAttenteDetailEuroPrelCodeEco"
        ' Every value label on this page is 784 by 20, the control area of a 935 px wide, 24 px
        ' tall item once the 143 px caption and spacing are removed.
        lblFrame3SDDEnAttenteDetailEuroPrelCodeEco.Size = New System.Drawing.Size(784, 20)
        lblFrame3SDDEnAttenteDetailEuroPrelCodeEco.StyleController = lcFrame3SDDEnAttenteDetailEuroPrel
        lblFrame3SDDEnAttenteDetailEuroPrelCodeEco.TabIndex = 9
        '
        'lblFrame3SDDEnAttenteDetailEuroPrelCodePays
        '
        lblFrame3SDDEnAttenteDetailEuroPrelCodePays.Location = New System.Drawing.Point(161, 148)
        ' Country code item at group Y 116 plus the 32 px offset gives Y 148.
        lblFrame3SDDEnAttenteDetailEuroPrelCodePays.Name = "lblFrame3SDDEnAttenteDetailEuroPrelCodePays"
        lblFrame3SDDEnAttenteDetailEuroPrelCodePays.Size = New System.Drawing.Size(784, 20)
        lblFrame3SDDEnAttenteDetailEuroPrelCodePays.StyleController = lcFrame3SDDEnAttenteDetailEuroPrel
        lblFrame3SDDEnAttenteDetailEuroPrelCodePays.TabIndex = 8
        '
        'lblFrame3SDDEnAttenteDetailEuroPrelReference
        '
        lblFrame3SDDEnAttenteDetailEuroPrelReference.Location = New System.Drawing.Point(161, 114)
        ' Reference item at group Y 82 plus 32 gives Y 114; the 10 px jump from the previous label
        ' pair comes from the gap item esiFrame3SDDEnAttenteDetailEuroPrel2.
        lblFrame3SDDEnAttenteDetailEuroPrelReference.Name = "lblFrame3SDDEnAttenteDetailEuroPrelReference"
        lblFrame3SDDEnAttenteDetailEuroPrelReference.Size = New System.Drawing.Size(784, 20)
        lblFrame3SDDEnAttenteDetailEuroPrelReference.StyleController = lcFrame3SDDEnAttenteDetailEuroPrel
        lblFrame3SDDEnAttenteDetailEuroPrelReference.TabIndex = 7
        '
        'lblFrame3SDDEnAttenteDetailEuroPrelExecutionPrev
        '
        lblFrame3SDDEnAttenteDetailEuroPrelExecutionPrev.Location = New System.Drawing.Point(161, 90)
        ' Planned-execution item at group Y 58 plus 32 gives Y 90.
        lblFrame3SDDEnAttenteDetailEuroPrelExecutionPrev.Name = "lblFrame3SDDEnAttenteDetailEuroPrelExecutionPrev"
        lblFrame3SDDEnAttenteDetailEuroPrelExecutionPrev.Size = New System.Drawing.Size(784, 20)
        lblFrame3SDDEnAttenteDetailEuroPrelExecutionPrev.StyleController = lcFrame3SDDEnAttenteDetailEuroPrel
        lblFrame3SDDEnAttenteDetailEuroPrelExecutionPrev.TabIndex = 6
        '
        'lblFrame3SDDEnAttenteDetailEuroPrelEquivalent
        '
        lblFrame3SDDEnAttenteDetailEuroPrelEquivalent.Location = New System.Drawing.Point(161, 56)
        ' The unlabelled row under the amount, at group Y 24, lands at Y 56.
        lblFrame3SDDEnAttenteDetailEuroPrelEquivalent.Name = "lblFrame3SDDEnAttenteDetailEuroPrelEquivalent"
        lblFrame3SDDEnAttenteDetailEuroPrelEquivalent.Size = New System.Drawing.Size(784, 20)
        lblFrame3SDDEnAttenteDetailEuroPrelEquivalent.StyleController = lcFrame3SDDEnAttenteDetailEuroPrel
        lblFrame3SDDEnAttenteDetailEuroPrelEquivalent.TabIndex = 5
        '
        'lblFrame3SDDEnAttenteDetailEuroPrelMontant
        '
        lblFrame3SDDEnAttenteDetailEuroPrelMontant.Location = New System.Drawing.Point(161, 32)
        ' The amount row is first in the group (Y 0), so its label sits at the top of the content
        ' area, Y 32.
        lblFrame3SDDEnAttenteDetailEuroPrelMontant.Name = "lblFrame3SDDEnAttenteDetailEuroPrelMontant"
        lblFrame3SDDEnAttenteDetailEuroPrelMontant.Size = New System.Drawing.Size(784, 20)
        lblFrame3SDDEnAttenteDetailEuroPrelMontant.StyleController = lcFrame3SDDEnAttenteDetailEuroPrel
        ' TabIndex values on this page run from 4 for the amount upward to 12 for the memo,
        ' following the rows from top to bottom.
        lblFrame3SDDEnAttenteDetailEuroPrelMontant.TabIndex = 4
        '
        'lcgFrame3SDDEnAttenteDetailEuroPrel
        '
        lcgFrame3SDDEnAttenteDetailEuroPrel.CustomizationFormText = "Root"
        ' The root group has no visible border or caption; it only stacks the captioned detail
        ' group above a filler, with 1 px padding and no spacing between them.
        lcgFrame3SDDEnAttenteDetailEuroPrel.GroupBordersVisible = False
        ' Two children: the filler at the bottom and the detail group at the top. Their heights,
        ' 255 and 41, add up to the root's 296.
        lcgFrame3SDDEnAttenteDetailEuroPrel.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiFrame3SDDEnAttenteDetailEuroPrel4, lcgFrame3SDDEnAttenteDetailEuroprelDetail})
        lcgFrame3SDDEnAttenteDetailEuroPrel.Location = New System.Drawing.Point(0, 0)
        lcgFrame3SDDEnAttenteDetailEuroPrel.Name = "lcgFrame3SDDEnAttenteDetailEuroPrel"
        lcgFrame3SDDEnAttenteDetailEuroPrel.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        lcgFrame3SDDEnAttenteDetailEuroPrel.Size = New System.Drawing.Size(959, 296)
        lcgFrame3SDDEnAttenteDetailEuroPrel.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3SDDEnAttenteDetailEuroPrel.Text = "lcgFrame3SDDEnAttenteDetailEuroPrel"
        lcgFrame3SDDEnAttenteDetailEuroPrel.TextVisible = False
        '
        'esiFrame3SDDEnAttenteDetailEuroPrel4
        '
        esiFrame3SDDEnAttenteDetailEuroPrel4.CustomizationFormText = "EmptySpaceItem1"
        ' The filler starts where the detail group ends (Y 255) and takes the remaining 41 px.
        ' Every row inside the detail group is fixed in height, so that group cannot grow; when
        ' the page gets taller, the extra height has to go to this filler, whose minimum is just 1
        ' by 1.
        esiFrame3SDDEnAttenteDetailEuroPrel4.Location = New System.Drawing.Point(0, 255)
        esiFrame3SDDEnAttenteDetailEuroPrel4.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3SDDEnAttenteDetailEuroPrel4.Name = "esiFrame3SDDEnAttenteDetailEuroPrel4"
        esiFrame3SDDEnAttenteDetailEuroPrel4.Size = New System.Drawing.Size(959, 41)
        ' Custom size constraints tell the layout to use the MinSize and MaxSize set on the item
        ' instead of defaults computed from content.
        esiFrame3SDDEnAttenteDetailEuroPrel4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3SDDEnAttenteDetailEuroPrel4.Text = "esiFrame3SDDEnAttenteDetailEuroPrel4"
        esiFrame3SDDEnAttenteDetailEuroPrel4.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgFrame3SDDEnAttenteDetailEuroprelDetail
        '
        lcgFrame3SDDEnAttenteDetailEuroprelDetail.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lcgFrame3SDDEnAttenteDetailEuroprelDetail.CustomizationFormText = "Détail du prélèvement SEPA sélectionné"
        ' Ten items fill the group top to bottom by their Location values: amount, unlabelled row,
        ' gap, planned execution, reference, gap, country code, economic code, gap, motive.
        lcgFrame3SDDEnAttenteDetailEuroprelDetail.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiFrame3SDDEnAttenteDetailEuroPrel3, lciFrame3SDDEnAttenteDetailEuroPrelCodeEco, lciFrame3SDDEnAttenteDetailEuroPrelCodePays, esiFrame3SDDEnAttenteDetailEuroPrel2, lciFrame3SDDEnAttenteDetailEuroPrelReference, lciFrame3SDDEnAttenteDetailEuroPrelExecutionPrev, esiFrame3SDDEnAttenteDetailEuroPrel1, lciFrame3SDDEnAttenteDetailEuroPrelEquivalent, lciFrame3SDDEnAttenteDetailEuroPrelMontant, lciFrame3SDDEnAttenteDetailEuroPrelMotif})
        lcgFrame3SDDEnAttenteDetailEuroprelDetail.Location = New System.Drawing.Point(0, 0)
        lcgFrame3SDDEnAttenteDetailEuroprelDetail.Name = "lcgFrame3SDDEnAttenteDetailEuroprelDetail"
        ' Nine pixels of padding on the left and right, plus the group frame, explain why the
        ' inner items are 935 wide inside a 959 px group.
        lcgFrame3SDDEnAttenteDetailEuroprelDetail.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        ' The group is 255 tall: its last item, the motive, ends at 174 + 47 = 221 inside the
        ' content area, and the caption and padding take the other 34.
        lcgFrame3SDDEnAttenteDetailEuroprelDetail.Size = New System.Drawing.Size(959, 255)
        lcgFrame3SDDEnAttenteDetailEuroprelDetail.Text = "Détail du prélèvement SEPA sélectionné"
        '
        'esiFrame3SDDEnAttenteDetailEuroPrel3
        '
        esiFrame3SDDEnAttenteDetailEuroPrel3.CustomizationFormText = "EmptySpaceItem9"
        esiFrame3SDDEnAttenteDetailEuroPrel3.Location = New System.Drawing.Point(0, 164)
        esiFrame3SDDEnAttenteDetailEuroPrel3.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3SDDEnAttenteDetailEuroPrel3.MinSize = New System.Drawing.Size(1, 10)
        esiFrame3SDDEnAttenteDetailEuroPrel3.Name = "esiFrame3SDDEnAttenteDetailEuroPrel3"
        esiFrame3SDDEnAttenteDetailEuroPrel3.Size = New System.Drawing.Size(935, 10)
        esiFrame3SDDEnAttenteDetailEuroPrel3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3SDDEnAttenteDetailEuroPrel3.Text = "esiFrame3SDDEnAttenteDetailEuroPrel3"
        esiFrame3SDDEnAttenteDetailEuroPrel3.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame3SDDEnAttenteDetailEuroPrelCodeEco
        '
        lciFrame3SDDEnAttenteDetailEuroPrelCodeEco.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDDEnAttenteDetailEuroPrelCodeEco.AppearanceItemCaption.Options.UseFont = True
        ' Binding the label to this item is what places it in the layout and puts the "Code
        ' économique :" caption next to it.
        lciFrame3SDDEnAttenteDetailEuroPrelCodeEco.Control = lblFrame3SDDEnAttenteDetailEuroPrelCodeEco
        lciFrame3SDDEnAttenteDetailEuroPrelCodeEco.CustomizationFormText = "LayoutControlItem22"
        ' Y 140 is directly under the country code row (116 + 24), with no gap between these two
        ' rows.
        lciFrame3SDDEnAttenteDetailEuroPrelCodeEco.Location = New System.Drawing.Point(0, 140)
        ' MaxSize width 0 means no upper bound on width, while MinSize and MaxSize share height
        ' 24, so the row stretches sideways with the page but never changes height. The minimum
        ' width of 190 keeps the 143 px caption plus a sliver of value visible.
        lciFrame3SDDEnAttenteDetailEuroPrelCodeEco.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDDEnAttenteDetailEuroPrelCodeEco.MinSize = New System.Drawing.Size(190, 24)
        lciFrame3SDDEnAttenteDetailEuroPrelCodeEco.Name = "lciFrame3SDDEnAttenteDetailEuroPrelCodeEco"
        lciFrame3SDDEnAttenteDetailEuroPrelCodeEco.Size = New System.Drawing.Size(935, 24)
        lciFrame3SDDEnAttenteDetailEuroPrelCodeEco.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDDEnAttenteDetailEuroPrelCodeEco.Text = "Code économique :"
        ' All captions on this page get the same 143 px text width, which lines up every value in
        ' one column at X 161; changing one TextSize alone would shift that row's value out of
        ' line.
        lciFrame3SDDEnAttenteDetailEuroPrelCodeEco.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3SDDEnAttenteDetailEuroPrelCodePays
        '
        lciFrame3SDDEnAttenteDetailEuroPrelCodePays.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDDEnAttenteDetailEuroPrelCodePays.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDDEnAttenteDetailEuroPrelCodePays.Control = lblFrame3SDDEnAttenteDetailEuroPrelCodePays
        lciFrame3SDDEnAttenteDetailEuroPrelCodePays.CustomizationFormText = "LayoutControlItem21"
        ' Country code row at Y 116, right after the 10 px gap that ends at 106 + 10.
        lciFrame3SDDEnAttenteDetailEuroPrelCodePays.Location = New System.Drawing.Point(0, 116)
        lciFrame3SDDEnAttenteDetailEuroPrelCodePays.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDDEnAttenteDetailEuroPrelCodePays.MinSize = New System.Drawing.Size(190, 24)
        lciFrame3SDDEnAttenteDetailEuroPrelCodePays.Name = "lciFrame3SDDEnAttenteDetailEuroPrelCodePays"
        lciFrame3SDDEnAttenteDetailEuroPrelCodePays.Size = New System.Drawing.Size(935, 24)
        lciFrame3SDDEnAttenteDetailEuroPrelCodePays.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDDEnAttenteDetailEuroPrelCodePays.Text = "Code pays :"
        lciFrame3SDDEnAttenteDetailEuroPrelCodePays.TextSize = New System.Drawing.Size(143, 13)
        '
        'esiFrame3SDDEnAttenteDetailEuroPrel2
        '
        esiFrame3SDDEnAttenteDetailEuroPrel2.CustomizationFormText = "EmptySpaceItem8"
        esiFrame3SDDEnAttenteDetailEuroPrel2.Location = New System.Drawing.Point(0, 106)
        esiFrame3SDDEnAttenteDetailEuroPrel2.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3SDDEnAttenteDetailEuroPrel2.MinSize = New System.Drawing.Size(1, 10)
        esiFrame3SDDEnAttenteDetailEuroPrel2.Name = "esiFrame3SDDEnAttenteDetailEuroPrel2"
        esiFrame3SDDEnAttenteDetailEuroPrel2.Size = New System.Drawing.Size(935, 10)
        esiFrame3SDDEnAttenteDetailEuroPrel2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3SDDEnAttenteDetailEuroPrel2.Text = "esiFrame3SDDEnAttenteDetailEuroPrel2"
        esiFrame3SDDEnAttenteDetailEuroPrel2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame3SDDEnAttenteDetailEuroPrelReference
        '
        lciFrame3SDDEnAttenteDetailEuroPrelReference.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDDEnAttenteDetailEuroPrelReference.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDDEnAttenteDetailEuroPrelReference.Control = lblFrame3SDDEnAttenteDetailEuroPrelReference
        lciFrame3SDDEnAttenteDetailEuroPrelReference.CustomizationFormText = "LayoutControlItem20"
        ' Reference row at Y 82, right below planned execution (58 + 24).
        lciFrame3SDDEnAttenteDetailEuroPrelReference.Location = New System.Drawing.Point(0, 82)
        lciFrame3SDDEnAttenteDetailEuroPrelReference.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDDEnAttenteDetailEuroPrelReference.MinSize = New System.Drawing.Size(190, 24)
        lciFrame3SDDEnAttenteDetailEuroPrelReference.Name = "lciFrame3SDDEnAttenteDetailEuroPrelReference"
        lciFrame3SDDEnAttenteDetailEuroPrelReference.Size = New System.Drawing.Size(935, 24)
        lciFrame3SDDEnAttenteDetailEuroPrelReference.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDDEnAttenteDetailEuroPrelReference.Text = "Référence :"
        lciFrame3SDDEnAttenteDetailEuroPrelReference.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3SDDEnAttenteDetailEuroPrelExecutionPrev
        '
        lciFrame3SDDEnAttenteDetailEuroPrelExecutionPrev.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDDEnAttenteDetailEuroPrelExecutionPrev.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDDEnAttenteDetailEuroPrelExecutionPrev.Control = lblFrame3SDDEnAttenteDetailEuroPrelExecutionPrev
        lciFrame3SDDEnAttenteDetailEuroPrelExecutionPrev.CustomizationFormText = "LayoutControlItem19"
        ' Planned-execution row at Y 58, following the gap that runs from 48 to 58.
        lciFrame3SDDEnAttenteDetailEuroPrelExecutionPrev.Location = New System.Drawing.Point(0, 58)
        lciFrame3SDDEnAttenteDetailEuroPrelExecutionPrev.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDDEnAttenteDetailEuroPrelExecutionPrev.MinSize = New System.Drawing.Size(190, 24)
        lciFrame3SDDEnAttenteDetailEuroPrelExecutionPrev.Name = "lciFrame3SDDEnAttenteDetailEuroPrelExecutionPrev"
        lciFrame3SDDEnAttenteDetailEuroPrelExecutionPrev.Size = New System.Drawing.Size(935, 24)
        lciFrame3SDDEnAttenteDetailEuroPrelExecutionPrev.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDDEnAttenteDetailEuroPrelExecutionPrev.Text = "Exécution prévisionnelle :"
        lciFrame3SDDEnAttenteDetailEuroPrelExecutionPrev.TextSize = New System.Drawing.Size(143, 13)
        '
        'esiFrame3SDDEnAttenteDetailEuroPrel1
        '
        esiFrame3SDDEnAttenteDetailEuroPrel1.CustomizationFormText = "EmptySpaceItem7"
        esiFrame3SDDEnAttenteDetailEuroPrel1.Location = New System.Drawing.Point(0, 48)
        esiFrame3SDDEnAttenteDetailEuroPrel1.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3SDDEnAttenteDetailEuroPrel1.MinSize = New System.Drawing.Size(1, 10)
        esiFrame3SDDEnAttenteDetailEuroPrel1.Name = "esiFrame3SDDEnAttenteDetailEuroPrel1"
        esiFrame3SDDEnAttenteDetailEuroPrel1.Size = New System.Drawing.Size(935, 10)
        esiFrame3SDDEnAttenteDetailEuroPrel1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3SDDEnAttenteDetailEuroPrel1.Text = "esiFrame3SDDEnAttenteDetailEuroPrel1"
        esiFrame3SDDEnAttenteDetailEuroPrel1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame3SDDEnAttenteDetailEuroPrelEquivalent
        '
        lciFrame3SDDEnAttenteDetailEuroPrelEquivalent.Control = lblFrame3SDDEnAttenteDetailEuroPrelEquivalent
        ' This row sets no bold caption font, unlike its neighbours, and its caption text is a
        ' single space.
        lciFrame3SDDEnAttenteDetailEuroPrelEquivalent.CustomizationFormText = "LayoutControlItem18"
        lciFrame3SDDEnAttenteDetailEuroPrelEquivalent.Location = New System.Drawing.Point(0, 24)
        lciFrame3SDDEnAttenteDetailEuroPrelEquivalent.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDDEnAttenteDetailEuroPrelEquivalent.MinSize = New System.Drawing.Size(190, 24)
        lciFrame3SDDEnAttenteDetailEuroPrelEquivalent.Name = "lciFrame3SDDEnAttenteDetailEuroPrelEquivalent"
        lciFrame3SDDEnAttenteDetailEuroPrelEquivalent.Size = New System.Drawing.Size(935, 24)
        lciFrame3SDDEnAttenteDetailEuroPrelEquivalent.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' A caption of one space still reserves the 143 px text area, so the value stays in the
        ' same column as the captioned rows while showing it as a continuation of the amount row.
        lciFrame3SDDEnAttenteDetailEuroPrelEquivalent.Text = " "
        lciFrame3SDDEnAttenteDetailEuroPrelEquivalent.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3SDDEnAttenteDetailEuroPrelMontant
        '
        lciFrame3SDDEnAttenteDetailEuroPrelMontant.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDDEnAttenteDetailEuroPrelMontant.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDDEnAttenteDetailEuroPrelMontant.Control = lblFrame3SDDEnAttenteDetailEuroPrelMontant
        lciFrame3SDDEnAttenteDetailEuroPrelMontant.CustomizationFormText = "LayoutControlItem17"
        ' The amount row is the first item, at the top-left of the group's content area.
        lciFrame3SDDEnAttenteDetailEuroPrelMontant.Location = New System.Drawing.Point(0, 0)
        lciFrame3SDDEnAttenteDetailEuroPrelMontant.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDDEnAttenteDetailEuroPrelMontant.MinSize = New System.Drawing.Size(190, 24)
        lciFrame3SDDEnAttenteDetailEuroPrelMontant.Name = "lciFrame3SDDEnAttenteDetailEuroPrelMontant"
        lciFrame3SDDEnAttenteDetailEuroPrelMontant.Size = New System.Drawing.Size(935, 24)
        lciFrame3SDDEnAttenteDetailEuroPrelMontant.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDDEnAttenteDetailEuroPrelMontant.Text = "Montant :"
        lciFrame3SDDEnAttenteDetailEuroPrelMontant.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3SDDEnAttenteDetailEuroPrelMotif
        '
        lciFrame3SDDEnAttenteDetailEuroPrelMotif.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDDEnAttenteDetailEuroPrelMotif.AppearanceItemCaption.Options.UseFont = True
        ' The motive row is bound to the memo editor, not a label, because it has to show more
        ' than one line.
        lciFrame3SDDEnAttenteDetailEuroPrelMotif.Control = meFrame3SDDEnAttenteDetailEuroPrelMotif
        lciFrame3SDDEnAttenteDetailEuroPrelMotif.CustomizationFormText = "Motif :"
        lciFrame3SDDEnAttenteDetailEuroPrelMotif.Location = New System.Drawing.Point(0, 174)
        ' Fixed at 47 px high, which holds the 43 px memo plus 2 px above and below.
        lciFrame3SDDEnAttenteDetailEuroPrelMotif.MaxSize = New System.Drawing.Size(0, 47)
        ' The minimum width here, 169, is lower than the 190 of the other rows on this page.
        lciFrame3SDDEnAttenteDetailEuroPrelMotif.MinSize = New System.Drawing.Size(169, 47)
        lciFrame3SDDEnAttenteDetailEuroPrelMotif.Name = "lciFrame3SDDEnAttenteDetailEuroPrelMotif"
        lciFrame3SDDEnAttenteDetailEuroPrelMotif.Size = New System.Drawing.Size(935, 47)
        lciFrame3SDDEnAttenteDetailEuroPrelMotif.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDDEnAttenteDetailEuroPrelMotif.Text = "Motif :"
        ' Same 143 px caption width as the rows above, which keeps the memo in the value column at
        ' X 161.
        lciFrame3SDDEnAttenteDetailEuroPrelMotif.TextSize = New System.Drawing.Size(143, 13)
        '
        'xtpFrame3SDDEnAttenteDetailDest
        '
        xtpFrame3SDDEnAttenteDetailDest.Controls.Add(lcFrame3SDDEnAttenteDetailDest)
        xtpFrame3SDDEnAttenteDetailDest.Name = "xtpFrame3SDDEnAttenteDetailDest"
        ' Same 959 by 296 as the first page, so both pages share the size the tab control gives
        ' them.
        xtpFrame3SDDEnAttenteDetailDest.Size = New System.Drawing.Size(959, 296)
        xtpFrame3SDDEnAttenteDetailDest.Text = "Détail du destinataire"
        '
        'lcFrame3SDDEnAttenteDetailDest
        '
        lcFrame3SDDEnAttenteDetailDest.AllowCustomizationMenu = False
        ' Twelve value labels go into this layout control: three for the bank column, nine for the
        ' recipient column.
        lcFrame3SDDEnAttenteDetailDest.Controls.Add(lblFrame3SDDEnAttenteDetailDestCodePays)
        lcFrame3SDDEnAttenteDetailDest.Controls.Add(lblFrame3SDDEnAttenteDetailDestBIC)
        lcFrame3SDDEnAttenteDetailDest.Controls.Add(lblFrame3SDDEnAttenteDetailDestNomBanque)
        lcFrame3SDDEnAttenteDetailDest.Controls.Add(lblFrame3SDDEnAttenteDetailDestCodePaysBDF)
        lcFrame3SDDEnAttenteDetailDest.Controls.Add(lblFrame3SDDEnAttenteDetailDestReference)
        lcFrame3SDDEnAttenteDetailDest.Controls.Add(lblFrame3SDDEnAttenteDetailDestEmail)
        lcFrame3SDDEnAttenteDetailDest.Controls.Add(lblFrame3SDDEnAttenteDetailDestAdresseDest2)
        lcFrame3SDDEnAttenteDetailDest.Controls.Add(lblFrame3SDDEnAttenteDetailDestAdresseDest1)
        lcFrame3SDDEnAttenteDetailDest.Controls.Add(lblFrame3SDDEnAttenteDetailDestIBAN)
        lcFrame3SDDEnAttenteDetailDest.Controls.Add(lblFrame3SDDEnAttenteDetailDestCompteBancaire)
        lcFrame3SDDEnAttenteDetailDest.Controls.Add(lblFrame3SDDEnAttenteDetailDestNomdEST)
        lcFrame3SDDEnAttenteDetailDest.Controls.Add(lblFrame3SDDEnAttenteDetailDestCodeDest)
        lcFrame3SDDEnAttenteDetailDest.Dock = System.Windows.Forms.DockStyle.Fill
        lcFrame3SDDEnAttenteDetailDest.Location = New System.Drawing.Point(0, 0)
        lcFrame3SDDEnAttenteDetailDest.Name = "lcFrame3SDDEnAttenteDetailDest"
        ' Root points at the borderless group that holds the splitter, both captioned groups and
        ' two fillers.
        lcFrame3SDDEnAttenteDetailDest.Root = lcgFrame3SDDEnAttenteDetailDest
        lcFrame3SDDEnAttenteDetailDest.Size = New System.Drawing.Size(959, 296)
        lcFrame3SDDEnAttenteDetailDest.TabIndex = 1
        lcFrame3SDDEnAttenteDetailDest.Text = "LayoutControl1"
        '
        'lblFrame3SDDEnAttenteDetailDestCodePays
        '
        lblFrame3SDDEnAttenteDetailDestCodePays.Location = New System.Drawing.Point(636, 80)
        lblFrame3SDDEnAttenteDetailDestCodePays.Name = "lblFrame3SDDEnAttenteDetailDestCodePays"
        lblFrame3SDDEnAttenteDetailDestCodePays.Size = New System.Drawing.Size(309, 20)
        lblFrame3SDDEnAttenteDetailDestCodePays.StyleController = lcFrame3SDDEnAttenteDetailDest
        lblFrame3SDDEnAttenteDetailDestCodePays.TabIndex = 19
        '
        'lblFrame3SDDEnAttenteDetailDestBIC
        '
        lblFrame3SDDEnAttenteDetailDestBIC.Location = New System.Drawing.Point(636, 56)
        lblFrame3SDDEnAttenteDetailDestBIC.Name = "lblFrame3SDDEnAttenteDetailDestBIC"
        ' Bank values are 309 wide: the 445 px item minus the 128 px caption and 8 px of spacing.
        lblFrame3SDDEnAttenteDetailDestBIC.Size = New System.Drawing.Size(309, 20)
        lblFrame3SDDEnAttenteDetailDestBIC.StyleController = lcFrame3SDDEnAttenteDetailDest
        lblFrame3SDDEnAttenteDetailDestBIC.TabIndex = 18
        '
        'lblFrame3SDDEnAttenteDetailDestNomBanque
        '
        lblFrame3SDDEnAttenteDetailDestNomBanque.Location = New System.Drawing.Point(636, 32)
        ' Bank name item at Y 0 in its group, so its label is at the top of the content area, Y
        ' 32.
        lblFrame3SDDEnAttenteDetailDestNomBanque.Name = "lblFrame3SDDEnAttenteDetailDestNomBanque"
        lblFrame3SDDEnAttenteDetailDestNomBanque.Size = New System.Drawing.Size(309, 20)
        lblFrame3SDDEnAttenteDetailDestNomBanque.StyleController = lcFrame3SDDEnAttenteDetailDest
        lblFrame3SDDEnAttenteDetailDestNomBanque.TabIndex = 14
        '
        'lblFrame3SDDEnAttenteDetailDestCodePaysBDF
        '
        lblFrame3SDDEnAttenteDetailDestCodePaysBDF.Location = New System.Drawing.Point(146, 254)
        lblFrame3SDDEnAttenteDetailDestCodePaysBDF.Name = "lblFrame3SDDEnAttenteDetailDestCodePaysBDF"
        ' Recipient values are 325 wide: the 461 px item minus the 128 px caption and 8 px of
        ' spacing.
        lblFrame3SDDEnAttenteDetailDestCodePaysBDF.Size = New System.Drawing.Size(325, 20)
        lblFrame3SDDEnAttenteDetailDestCodePaysBDF.StyleController = lcFrame3SDDEnAttenteDetailDest
        lblFrame3SDDEnAttenteDetailDestCodePaysBDF.TabIndex = 13
        '
        'lblFrame3SDDEnAttenteDetailDestReference
        '
        lblFrame3SDDEnAttenteDetailDestReference.Location = New System.Drawing.Point(146, 230)
        lblFrame3SDDEnAttenteDetailDestReference.Name = "lblFrame3SDDEnAttenteDetailDestReference"
        lblFrame3SDDEnAttenteDetailDestReference.Size = New System.Drawing.Size(325, 20)
        lblFrame3SDDEnAttenteDetailDestReference.StyleController = lcFrame3SDDEnAttenteDetailDest
        lblFrame3SDDEnAttenteDetailDestReference.TabIndex = 12
        '
        'lblFrame3SDDEnAttenteDetailDestEmail
        '
        lblFrame3SDDEnAttenteDetailDestEmail.Location = New System.Drawing.Point(146, 196)
        lblFrame3SDDEnAttenteDetailDestEmail.Name = "lblFrame3SDDEnAttenteDetailDestEmail"
        lblFrame3SDDEnAttenteDetailDestEmail.Size = New System.Drawing.Size(325, 20)
        lblFrame3SDDEnAttenteDetailDestEmail.StyleController = lcFrame3SDDEnAttenteDetailDest
        lblFrame3SDDEnAttenteDetailDestEmail.TabIndex = 11
        '
        'lblFrame3SDDEnAttenteDetailDestAdresseDest2
        '
        lblFrame3SDDEnAttenteDetailDestAdresseDest2.Location = New System.Drawing.Point(146, 172)
        lblFrame3SDDEnAttenteDetailDestAdresseDest2.Name = "lblFrame3SDDEnAttenteDetailDestAdresseDest2"
        lblFrame3SDDEnAttenteDetailDestAdresseDest2.Size = New System.Drawing.Size(325, 20)
        lblFrame3SDDEnAttenteDetailDestAdresseDest2.StyleController = lcFrame3SDDEnAttenteDetailDest
        lblFrame3SDDEnAttenteDetailDestAdresseDest2.TabIndex = 9
        '
        'lblFrame3SDDEnAttenteDetailDestAdresseDest1
        '
        lblFrame3SDDEnAttenteDetailDestAdresseDest1.Location = New System.Drawing.Point(146, 148)
        lblFrame3SDDEnAttenteDetailDestAdresseDest1.Name = "lblFrame3SDDEnAttenteDetailDestAdresseDest1"
        lblFrame3SDDEnAttenteDetailDestAdresseDest1.Size = New System.Drawing.Size(325, 20)
        lblFrame3SDDEnAttenteDetailDestAdresseDest1.StyleController = lcFrame3SDDEnAttenteDetailDest
        lblFrame3SDDEnAttenteDetailDestAdresseDest1.TabIndex = 8
        '
        'lblFrame3SDDEnAttenteDetailDestIBAN
        '
        lblFrame3SDDEnAttenteDetailDestIBAN.Location = New System.Drawing.Point(146, 114)
        lblFrame3SDDEnAttenteDetailDestIBAN.Name = "lblFrame3SDDEnAttenteDetailDestIBAN"
        lblFrame3SDDEnAttenteDetailDestIBAN.Size = New System.Drawing.Size(325, 20)
        lblFrame3SDDEnAttenteDetailDestIBAN.StyleController = lcFrame3SDDEnAttenteDetailDest
        lblFrame3SDDEnAttenteDetailDestIBAN.TabIndex = 7
        '
        'lblFrame3SDDEnAttenteDetailDestCompteBancaire
        '
        lblFrame3SDDEnAttenteDetailDestCompteBancaire.Location = New System.Drawing.Point(146, 90)
        lblFrame3SDDEnAttenteDetailDestCompteBancaire.Name = "lblFrame3SDDEnAttenteDetailDestCompteBancaire"
        lblFrame3SDDEnAttenteDetailDestCompteBancaire.Size = New System.Drawing.Size(325, 20)
        lblFrame3SDDEnAttenteDetailDestCompteBancaire.StyleController = lcFrame3SDDEnAttenteDetailDest
        lblFrame3SDDEnAttenteDetailDestCompteBancaire.TabIndex = 6
        '
        'lblFrame3SDDEnAttenteDetailDestNomdEST
        '
        lblFrame3SDDEnAttenteDetailDestNomdEST.Location = New System.Drawing.Point(146, 56)
        ' The Name string is written with "NomDest" while the field is
        ' lblFrame3SDDEnAttenteDetailDestNomdEST; VB identifiers ignore case, but any lookup by
        ' Name string uses exactly "lblFrame3SDDEnAttenteDetailDestNomDest".
        lblFrame3SDDEnAttenteDetailDestNomdEST.Name = "lblFrame3SDDEnAttenteDetailDestNomDest"
        lblFrame3SDDEnAttenteDetailDestNomdEST.Size = New System.Drawing.Size(325, 20)
        lblFrame3SDDEnAttenteDetailDestNomdEST.StyleController = lcFrame3SDDEnAttenteDetailDest
        lblFrame3SDDEnAttenteDetailDestNomdEST.TabIndex = 5
        '
        'lblFrame3SDDEnAttenteDetailDestCodeDest
        '
        lblFrame3SDDEnAttenteDetailDestCodeDest.Location = New System.Drawing.Point(146, 32)
        lblFrame3SDDEnAttenteDetailDestCodeDest.Name = "lblFrame3SDDEnAttenteDetailDestCodeDest"
        lblFrame3SDDEnAttenteDetailDestCodeDest.Size = New System.Drawing.Size(325, 20)
        lblFrame3SDDEnAttenteDetailDestCodeDest.StyleController = lcFrame3SDDEnAttenteDetailDest
        lblFrame3SDDEnAttenteDetailDestCodeDest.TabIndex = 4
        '
        'lcgFrame3SDDEnAttenteDetailDest
        '
        lcgFrame3SDDEnAttenteDetailDest.CustomizationFormText = "Root"
        ' A borderless, captionless root, like the first page, with 1 px padding and no spacing.
        lcgFrame3SDDEnAttenteDetailDest.GroupBordersVisible = False
        ' Five items tile the page: the recipient group over a filler on the left, the splitter in
        ' the middle, and the bank group over a filler on the right.
        lcgFrame3SDDEnAttenteDetailDest.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiFrame3SDDEnAttenteDetailDest4, siFrame3SDDEnAttente1, esiFrame3SDDEnAttenteDetailDest5, lcgFrame3SDDEnAttenteDetailDestDetailBanque, lcgFrame3SDDEnAttenteDetailDestDetailDest})
        lcgFrame3SDDEnAttenteDetailDest.Location = New System.Drawing.Point(0, 0)
        lcgFrame3SDDEnAttenteDetailDest.Name = "lcgFrame3SDDEnAttenteDetailDest"
        lcgFrame3SDDEnAttenteDetailDest.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        lcgFrame3SDDEnAttenteDetailDest.Size = New System.Drawing.Size(959, 296)
        lcgFrame3SDDEnAttenteDetailDest.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3SDDEnAttenteDetailDest.Text = "lcgFrame3SDDEnAttenteDetailDest"
        lcgFrame3SDDEnAttenteDetailDest.TextVisible = False
        '
        'esiFrame3SDDEnAttenteDetailDest4
        '
        esiFrame3SDDEnAttenteDetailDest4.CustomizationFormText = "EmptySpaceItem2"
        ' Left filler starts where the recipient group ends (280) and takes the remaining 16 px of
        ' the 296 px height; its 1 by 1 minimum lets it take extra height when the page grows.
        esiFrame3SDDEnAttenteDetailDest4.Location = New System.Drawing.Point(0, 280)
        esiFrame3SDDEnAttenteDetailDest4.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3SDDEnAttenteDetailDest4.Name = "esiFrame3SDDEnAttenteDetailDest4"
        esiFrame3SDDEnAttenteDetailDest4.Size = New System.Drawing.Size(485, 16)
        esiFrame3SDDEnAttenteDetailDest4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3SDDEnAttenteDetailDest4.Text = "esiFrame3SDDEnAttenteDetailDest4"
        esiFrame3SDDEnAttenteDetailDest4.TextSize = New System.Drawing.Size(0, 0)
        '
        'siFrame3SDDEnAttente1
        '
        siFrame3SDDEnAttente1.AllowHotTrack = True
        ' The splitter is 5 px wide and placed at X 485, the right edge of the left column.
        ' Dragging it moves the border between the recipient column (485 wide) and the bank column
        ' (469 wide starting at X 490); 485 + 5 + 469 = 959. AllowHotTrack, set just above,
        ' highlights the splitter when the pointer is over it.
        siFrame3SDDEnAttente1.CustomizationFormText = "SplitterItem1"
        siFrame3SDDEnAttente1.Location = New System.Drawing.Point(485, 0)
        siFrame3SDDEnAttente1.Name = "siFrame3SDDEnAttente1"
        ' It runs the full 296 px height, so it splits both the groups and the fillers under them.
        siFrame3SDDEnAttente1.Size = New System.Drawing.Size(5, 296)
        '
        'esiFrame3SDDEnAttenteDetailDest5
        '
        esiFrame3SDDEnAttenteDetailDest5.CustomizationFormText = "EmptySpaceItem6"
        ' Right filler starts under the bank group, at Y 106, and fills the remaining 190 px (106
        ' + 190 = 296).
        esiFrame3SDDEnAttenteDetailDest5.Location = New System.Drawing.Point(490, 106)
        ' A minimum of 110 by 30 keeps at least that much space under the bank group, which limits
        ' how far the splitter can narrow the right column.
        esiFrame3SDDEnAttenteDetailDest5.MinSize = New System.Drawing.Size(110, 30)
        esiFrame3SDDEnAttenteDetailDest5.Name = "esiFrame3SDDEnAttenteDetailDest5"
        esiFrame3SDDEnAttenteDetailDest5.Size = New System.Drawing.Size(469, 190)
        esiFrame3SDDEnAttenteDetailDest5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3SDDEnAttenteDetailDest5.Text = "esiFrame3SDDEnAttenteDetailDest5"
        esiFrame3SDDEnAttenteDetailDest5.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgFrame3SDDEnAttenteDetailDestDetailBanque
        '
        lcgFrame3SDDEnAttenteDetailDestDetailBanque.CustomizationFormText = "Détail de la banque du bénéficiaire"
        ' Three rows, stacked 24 px apart: bank name, BIC and country code, from Y 0 to 72.
        lcgFrame3SDDEnAttenteDetailDestDetailBanque.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3SDDEnAttenteDetailDestNomBanque, lciFrame3SDDEnAttenteDetailDestBIC, lciFrame3SDDEnAttenteDetailDestCodePays})
        ' The bank group sits at X 490, just right of the splitter, and shares the top edge with
        ' the recipient group.
        lcgFrame3SDDEnAttenteDetailDestDetailBanque.Location = New System.Drawing.Point(490, 0)
        lcgFrame3SDDEnAttenteDetailDestDetailBanque.Name = "lcgFrame3SDDEnAttenteDetailDestDetailBanque"
        lcgFrame3SDDEnAttenteDetailDestDetailBanque.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        ' The bank group is 469 by 106: three 24 px rows end at 72, and caption and padding add
        ' 34, the same overhead as the debit group on the first page.
        lcgFrame3SDDEnAttenteDetailDestDetailBanque.Size = New System.Drawing.Size(469, 106)
        ' The caption shown in the group header comes from Text; CustomizationFormText is the name
        ' used in the layout customisation form, which is disabled for this control.
        lcgFrame3SDDEnAttenteDetailDestDetailBanque.Text = "Détail de la banque du destinataire"
        '
        'lciFrame3SDDEnAttenteDetailDestNomBanque
        '
        lciFrame3SDDEnAttenteDetailDestNomBanque.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDDEnAttenteDetailDestNomBanque.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDDEnAttenteDetailDestNomBanque.Control = lblFrame3SDDEnAttenteDetailDestNomBanque
        lciFrame3SDDEnAttenteDetailDestNomBanque.CustomizationFormText = "LayoutControlItem11"
        lciFrame3SDDEnAttenteDetailDestNomBanque.Location = New System.Drawing.Point(0, 0)
        lciFrame3SDDEnAttenteDetailDestNomBanque.MaxSize = New System.Drawing.Size(0, 24)
        ' Rows in both columns of this page need at least 300 px of width, wider than the 190 on
        ' the first page, so the splitter cannot squeeze these groups below that.
        lciFrame3SDDEnAttenteDetailDestNomBanque.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3SDDEnAttenteDetailDestNomBanque.Name = "lciFrame3SDDEnAttenteDetailDestNomBanque"
        ' Bank items are 445 wide: the 469 px group minus 24 px of padding and frame.
        lciFrame3SDDEnAttenteDetailDestNomBanque.Size = New System.Drawing.Size(445, 24)
        lciFrame3SDDEnAttenteDetailDestNomBanque.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDDEnAttenteDetailDestNomBanque.Text = "Nom :"
        ' Captions on this page take 128 px, narrower than the 143 px on the first page, which is
        ' why values here start at X 146 instead of 161.
        lciFrame3SDDEnAttenteDetailDestNomBanque.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3SDDEnAttenteDetailDestBIC
        '
        lciFrame3SDDEnAttenteDetailDestBIC.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDDEnAttenteDetailDestBIC.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDDEnAttenteDetailDestBIC.Control = lblFrame3SDDEnAttenteDetailDestBIC
        lciFrame3SDDEnAttenteDetailDestBIC.CustomizationFormText = "LayoutControlItem15"
        ' BIC row at Y 24, directly under the bank name.
        lciFrame3SDDEnAttenteDetailDestBIC.Location = New System.Drawing.Point(0, 24)
        lciFrame3SDDEnAttenteDetailDestBIC.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDDEnAttenteDetailDestBIC.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3SDDEnAttenteDetailDestBIC.Name = "lciFrame3SDDEnAttenteDetailDestBIC"
        lciFrame3SDDEnAttenteDetailDestBIC.Size = New System.Drawing.Size(445, 24)
        lciFrame3SDDEnAttenteDetailDestBIC.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDDEnAttenteDetailDestBIC.Text = "BIC :"
        lciFrame3SDDEnAttenteDetailDestBIC.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3SDDEnAttenteDetailDestCodePays
        '
        lciFrame3SDDEnAttenteDetailDestCodePays.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDDEnAttenteDetailDestCodePays.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDDEnAttenteDetailDestCodePays.Control = lblFrame3SDDEnAttenteDetailDestCodePays
        lciFrame3SDDEnAttenteDetailDestCodePays.CustomizationFormText = "LayoutControlItem16"
        ' Country code row at Y 48, the last of the three bank rows.
        lciFrame3SDDEnAttenteDetailDestCodePays.Location = New System.Drawing.Point(0, 48)
        lciFrame3SDDEnAttenteDetailDestCodePays.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDDEnAttenteDetailDestCodePays.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3SDDEnAttenteDetailDestCodePays.Name = "lciFrame3SDDEnAttenteDetailDestCodePays"
        lciFrame3SDDEnAttenteDetailDestCodePays.Size = New System.Drawing.Size(445, 24)
        lciFrame3SDDEnAttenteDetailDestCodePays.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDDEnAttenteDetailDestCodePays.Text = "Code pays :"
        lciFrame3SDDEnAttenteDetailDestCodePays.TextSize = New System.Drawing.Size(128, 13)
        '
        'lcgFrame3SDDEnAttenteDetailDestDetailDest
        '
        lcgFrame3SDDEnAttenteDetailDestDetailDest.CustomizationFormText = "Détail du bénéficiaire lié au vir. euro sélectionné"
        ' Twelve items stacked in three blocks with 10 px gaps: code, name; account, IBAN; first
        ' and second address line, e-mail; reference, BDF country code.
        lcgFrame3SDDEnAttenteDetailDestDetailDest.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3SDDEnAttenteDetailDestCodeDest, lciFrame3SDDEnAttenteDetailDestNomBenef, lciFrame3SDDEnAttenteDetailDestCompteBancaire, esiFrame3SDDEnAttenteDetailDest1, lciFrame3SDDEnAttenteDetailDestIBAN, esiFrame3SDDEnAttenteDetailDest2, lciFrame3SDDEnAttenteDetailDestAdresseBenef1, lciFrame3SDDEnAttenteDetailDestAdresseBenef2, lciFrame3SDDEnAttenteDetailDestEmail, esiFrame3SDDEnAttenteDetailDest3, lciFrame3SDDEnAttenteDetailDestReference, lciFrame3SDDEnAttenteDetailDestCodePaysBDF})
        lcgFrame3SDDEnAttenteDetailDestDetailDest.Location = New System.Drawing.Point(0, 0)
        lcgFrame3SDDEnAttenteDetailDestDetailDest.Name = "lcgFrame3SDDEnAttenteDetailDestDetailDest"
        lcgFrame3SDDEnAttenteDetailDestDetailDest.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        ' The recipient group is 485 by 280: its last row ends at 222 + 24 = 246, and the 34 px
        ' caption and padding overhead brings it to 280.
        lcgFrame3SDDEnAttenteDetailDestDetailDest.Size = New System.Drawing.Size(485, 280)
        lcgFrame3SDDEnAttenteDetailDestDetailDest.Text = "Détail du destinataire lié au prélèvement SEPA sélectionné"
        '
        'lciFrame3SDDEnAttenteDetailDestCodeDest
        '
        lciFrame3SDDEnAttenteDetailDestCodeDest.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDDEnAttenteDetailDestCodeDest.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDDEnAttenteDetailDestCodeDest.Control = lblFrame3SDDEnAttenteDetailDestCodeDest
        lciFrame3SDDEnAttenteDetailDestCodeDest.CustomizationFormText = "LayoutControlItem1"
        ' Recipient code is the first row, at Y 0 of the group.
        lciFrame3SDDEnAttenteDetailDestCodeDest.Location = New System.Drawing.Point(0, 0)
        lciFrame3SDDEnAttenteDetailDestCodeDest.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDDEnAttenteDetailDestCodeDest.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3SDDEnAttenteDetailDestCodeDest.Name = "lciFrame3SDDEnAttenteDetailDestCodeDest"
        lciFrame3SDDEnAttenteDetailDestCodeDest.Size = New System.Drawing.Size(461, 24)
        lciFrame3SDDEnAttenteDetailDestCodeDest.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDDEnAttenteDetailDestCodeDest.Text = "Code destinataire :"
        lciFrame3SDDEnAttenteDetailDestCodeDest.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3SDDEnAttenteDetailDestNomBenef
        '
        lciFrame3SDDEnAttenteDetailDestNomBenef.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDDEnAttenteDetailDestNomBenef.AppearanceItemCaption.Options.UseFont = True
        ' This item is named NomBenef but is bound to lblFrame3SDDEnAttenteDetailDestNomdEST; any
        ' code that fills the name must write to that label.
        lciFrame3SDDEnAttenteDetailDestNomBenef.Control = lblFrame3SDDEnAttenteDetailDestNomdEST
        lciFrame3SDDEnAttenteDetailDestNomBenef.CustomizationFormText = "LayoutControlItem2"
        lciFrame3SDDEnAttenteDetailDestNomBenef.Location = New System.Drawing.Point(0, 24)
        lciFrame3SDDEnAttenteDetailDestNomBenef.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDDEnAttenteDetailDestNomBenef.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3SDDEnAttenteDetailDestNomBenef.Name = "lciFrame3SDDEnAttenteDetailDestNomBenef"
        lciFrame3SDDEnAttenteDetailDestNomBenef.Size = New System.Drawing.Size(461, 24)
        lciFrame3SDDEnAttenteDetailDestNomBenef.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDDEnAttenteDetailDestNomBenef.Text = "Nom ou raison sociale :"
        lciFrame3SDDEnAttenteDetailDestNomBenef.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3SDDEnAttenteDetailDestCompteBancaire
        '
        lciFrame3SDDEnAttenteDetailDestCompteBancaire.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDDEnAttenteDetailDestCompteBancaire.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDDEnAttenteDetailDestCompteBancaire.Control = lblFrame3SDDEnAttenteDetailDestCompteBancaire
        lciFrame3SDDEnAttenteDetailDestCompteBancaire.CustomizationFormText = "LayoutControlItem3"
        ' The bank account row starts at 58, right after the gap from 48 to 58.
        lciFrame3SDDEnAttenteDetailDestCompteBancaire.Location = New System.Drawing.Point(0, 58)
        lciFrame3SDDEnAttenteDetailDestCompteBancaire.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDDEnAttenteDetailDestCompteBancaire.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3SDDEnAttenteDetailDestCompteBancaire.Name = "lciFrame3SDDEnAttenteDetailDestCompteBancaire"
        lciFrame3SDDEnAttenteDetailDestCompteBancaire.Size = New System.Drawing.Size(461, 24)
        lciFrame3SDDEnAttenteDetailDestCompteBancaire.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDDEnAttenteDetailDestCompteBancaire.Text = "Compte bancaire :"
        lciFrame3SDDEnAttenteDetailDestCompteBancaire.TextSize = New System.Drawing.Size(128, 13)
        '
        'esiFrame3SDDEnAttenteDetailDest1
        '
        esiFrame3SDDEnAttenteDetailDest1.CustomizationFormText = "EmptySpaceItem3"
        ' A 10 px gap after the code and name rows (0 to 48), fixed in height like the others.
        esiFrame3SDDEnAttenteDetailDest1.Location = New System.Drawing.Point(0, 48)
        esiFrame3SDDEnAttenteDetailDest1.MaxSize = New System.Drawing.Size(0, 10)
        ' Gaps in this column have a minimum width of 10, not the 1 used on the first page.
        esiFrame3SDDEnAttenteDetailDest1.MinSize = New System.Drawing.Size(10, 10)
        esiFrame3SDDEnAttenteDetailDest1.Name = "esiFrame3SDDEnAttenteDetailDest1"
        esiFrame3SDDEnAttenteDetailDest1.Size = New System.Drawing.Size(461, 10)
        esiFrame3SDDEnAttenteDetailDest1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3SDDEnAttenteDetailDest1.Text = "esiFrame3SDDEnAttenteDetailDest1"
        esiFrame3SDDEnAttenteDetailDest1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame3SDDEnAttenteDetailDestIBAN
        '
        lciFrame3SDDEnAttenteDetailDestIBAN.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDDEnAttenteDetailDestIBAN.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDDEnAttenteDetailDestIBAN.Control = lblFrame3SDDEnAttenteDetailDestIBAN
        lciFrame3SDDEnAttenteDetailDestIBAN.CustomizationFormText = "LayoutControlItem4"
        ' IBAN row at Y 82, right under the bank account row.
        lciFrame3SDDEnAttenteDetailDestIBAN.Location = New System.Drawing.Point(0, 82)
        lciFrame3SDDEnAttenteDetailDestIBAN.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDDEnAttenteDetailDestIBAN.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3SDDEnAttenteDetailDestIBAN.Name = "lciFrame3SDDEnAttenteDetailDestIBAN"
        lciFrame3SDDEnAttenteDetailDestIBAN.Size = New System.Drawing.Size(461, 24)
        lciFrame3SDDEnAttenteDetailDestIBAN.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDDEnAttenteDetailDestIBAN.Text = "IBAN :"
        lciFrame3SDDEnAttenteDetailDestIBAN.TextSize = New System.Drawing.Size(128, 13)
        '
        'esiFrame3SDDEnAttenteDetailDest2
        '
        esiFrame3SDDEnAttenteDetailDest2.CustomizationFormText = "EmptySpaceItem4"
        ' Gap from 106 to 116, splitting the banking rows from the address block.
        esiFrame3SDDEnAttenteDetailDest2.Location = New System.Drawing.Point(0, 106)
        esiFrame3SDDEnAttenteDetailDest2.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3SDDEnAttenteDetailDest2.MinSize = New System.Drawing.Size(10, 10)
        esiFrame3SDDEnAttenteDetailDest2.Name = "esiFrame3SDDEnAttenteDetailDest2"
        esiFrame3SDDEnAttenteDetailDest2.Size = New System.Drawing.Size(461, 10)
        esiFrame3SDDEnAttenteDetailDest2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3SDDEnAttenteDetailDest2.Text = "esiFrame3SDDEnAttenteDetailDest2"
        esiFrame3SDDEnAttenteDetailDest2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame3SDDEnAttenteDetailDestAdresseBenef1
        '
        lciFrame3SDDEnAttenteDetailDestAdresseBenef1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDDEnAttenteDetailDestAdresseBenef1.AppearanceItemCaption.Options.UseFont = True
        ' The item named AdresseBenef1 is bound to the label named AdresseDest1; item and label
        ' names do not follow the same pattern on this page.
        lciFrame3SDDEnAttenteDetailDestAdresseBenef1.Control = lblFrame3SDDEnAttenteDetailDestAdresseDest1
        lciFrame3SDDEnAttenteDetailDestAdresseBenef1.CustomizationFormText = "LayoutControlItem5"
        lciFrame3SDDEnAttenteDetailDestAdresseBenef1.Location = New System.Drawing.Point(0, 116)
        lciFrame3SDDEnAttenteDetailDestAdresseBenef1.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDDEnAttenteDetailDestAdresseBenef1.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3SDDEnAttenteDetailDestAdresseBenef1.Name = "lciFrame3SDDEnAttenteDetailDestAdresseBenef1"
        lciFrame3SDDEnAttenteDetailDestAdresseBenef1.Size = New System.Drawing.Size(461, 24)
        lciFrame3SDDEnAttenteDetailDestAdresseBenef1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDDEnAttenteDetailDestAdresseBenef1.Text = "Adresse :"
        lciFrame3SDDEnAttenteDetailDestAdresseBenef1.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3SDDEnAttenteDetailDestAdresseBenef2
        '
        lciFrame3SDDEnAttenteDetailDestAdresseBenef2.Control = lblFrame3SDDEnAttenteDetailDestAdresseDest2
        ' The second address row has no bold caption font and a single-space caption, so it reads
        ' as the continuation of "Adresse :" while its value stays aligned at X 146.
        lciFrame3SDDEnAttenteDetailDestAdresseBenef2.CustomizationFormText = "LayoutControlItem6"
        lciFrame3SDDEnAttenteDetailDestAdresseBenef2.Location = New System.Drawing.Point(0, 140)
        lciFrame3SDDEnAttenteDetailDestAdresseBenef2.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDDEnAttenteDetailDestAdresseBenef2.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3SDDEnAttenteDetailDestAdresseBenef2.Name = "lciFrame3SDDEnAttenteDetailDestAdresseBenef2"
        lciFrame3SDDEnAttenteDetailDestAdresseBenef2.Size = New System.Drawing.Size(461, 24)
        lciFrame3SDDEnAttenteDetailDestAdresseBenef2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDDEnAttenteDetailDestAdresseBenef2.Text = " "
        lciFrame3SDDEnAttenteDetailDestAdresseBenef2.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3SDDEnAttenteDetailDestEmail
        '
        lciFrame3SDDEnAttenteDetailDestEmail.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDDEnAttenteDetailDestEmail.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDDEnAttenteDetailDestEmail.Control = lblFrame3SDDEnAttenteDetailDestEmail
        lciFrame3SDDEnAttenteDetailDestEmail.CustomizationFormText = "LayoutControlItem8"
        ' E-mail row at Y 164, right after the second address line (140 + 24).
        lciFrame3SDDEnAttenteDetailDestEmail.Location = New System.Drawing.Point(0, 164)
        lciFrame3SDDEnAttenteDetailDestEmail.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDDEnAttenteDetailDestEmail.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3SDDEnAttenteDetailDestEmail.Name = "lciFrame3SDDEnAttenteDetailDestEmail"
        lciFrame3SDDEnAttenteDetailDestEmail.Size = New System.Drawing.Size(461, 24)
        lciFrame3SDDEnAttenteDetailDestEmail.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDDEnAttenteDetailDestEmail.Text = "E-mail :"
        lciFrame3SDDEnAttenteDetailDestEmail.TextSize = New System.Drawing.Size(128, 13)
        '
        'esiFrame3SDDEnAttenteDetailDest3
        '
        esiFrame3SDDEnAttenteDetailDest3.CustomizationFormText = "EmptySpaceItem5"
        ' Gap from 188 to 198, separating the contact rows from reference and BDF country code.
        esiFrame3SDDEnAttenteDetailDest3.Location = New System.Drawing.Point(0, 188)
        esiFrame3SDDEnAttenteDetailDest3.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3SDDEnAttenteDetailDest3.MinSize = New System.Drawing.Size(10, 10)
        esiFrame3SDDEnAttenteDetailDest3.Name = "esiFrame3SDDEnAttenteDetailDest3"
        esiFrame3SDDEnAttenteDetailDest3.Size = New System.Drawing.Size(461, 10)
        esiFrame3SDDEnAttenteDetailDest3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3SDDEnAttenteDetailDest3.Text = "esiFrame3SDDEnAttenteDetailDest3"
        esiFrame3SDDEnAttenteDetailDest3.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame3SDDEnAttenteDetailDestReference
        '
        lciFrame3SDDEnAttenteDetailDestReference.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDDEnAttenteDetailDestReference.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDDEnAttenteDetailDestReference.Control = lblFrame3SDDEnAttenteDetailDestReference
        lciFrame3SDDEnAttenteDetailDestReference.CustomizationFormText = "LayoutControlItem9"
        ' Reference row at Y 198, after the gap.
        lciFrame3SDDEnAttenteDetailDestReference.Location = New System.Drawing.Point(0, 198)
        lciFrame3SDDEnAttenteDetailDestReference.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDDEnAttenteDetailDestReference.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3SDDEnAttenteDetailDestReference.Name = "lciFrame3SDDEnAttenteDetailDestReference"
        lciFrame3SDDEnAttenteDetailDestReference.Size = New System.Drawing.Size(461, 24)
        lciFrame3SDDEnAttenteDetailDestReference.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDDEnAttenteDetailDestReference.Text = "Référence :"
        lciFrame3SDDEnAttenteDetailDestReference.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3SDDEnAttenteDetailDestCodePaysBDF
        '
        lciFrame3SDDEnAttenteDetailDestCodePaysBDF.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDDEnAttenteDetailDestCodePaysBDF.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDDEnAttenteDetailDestCodePaysBDF.Control = lblFrame3SDDEnAttenteDetailDestCodePaysBDF
        lciFrame3SDDEnAttenteDetailDestCodePaysBDF.CustomizationFormText = "LayoutControlItem10"
        ' The last recipient row, at Y 222, ending at 246 within the 280 px group.
        lciFrame3SDDEnAttenteDetailDestCodePaysBDF.Location = New System.Drawing.Point(0, 222)
        lciFrame3SDDEnAttenteDetailDestCodePaysBDF.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDDEnAttenteDetailDestCodePaysBDF.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3SDDEnAttenteDetailDestCodePaysBDF.Name = "lciFrame3SDDEnAttenteDetailDestCodePaysBDF"
        lciFrame3SDDEnAttenteDetailDestCodePaysBDF.Size = New System.Drawing.Size(461, 24)
        lciFrame3SDDEnAttenteDetailDestCodePaysBDF.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDDEnAttenteDetailDestCodePaysBDF.Text = "Code pays BDF :"
        lciFrame3SDDEnAttenteDetailDestCodePaysBDF.TextSize = New System.Drawing.Size(128, 13)
        '
        'pcFrame3SDDEnAttente
        '
        pcFrame3SDDEnAttente.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The panel has no border and holds only the tab control. The main form's container's size
        ' decides the panel's size through Dock Fill, so the 967 by 325 below is replaced as soon
        ' as layout resumes.
        pcFrame3SDDEnAttente.Controls.Add(xtcFrame3SDDEnAttente)
        pcFrame3SDDEnAttente.Dock = System.Windows.Forms.DockStyle.Fill
        pcFrame3SDDEnAttente.Location = New System.Drawing.Point(0, 0)
        pcFrame3SDDEnAttente.Name = "pcFrame3SDDEnAttente"
        pcFrame3SDDEnAttente.Size = New System.Drawing.Size(967, 325)
        pcFrame3SDDEnAttente.TabIndex = 2
        ' Adding the panel to kpFrame3_SDD1 is what makes the view appear on the main form. This
        ' happens while both are still suspended, so the panel is not laid out until the final
        ' ResumeLayout calls.
        General.gfrmMainForm.kpFrame3_SDD1.Controls.Add(pcFrame3SDDEnAttente)
        ' EndInit calls run in the same order as the BeginInit calls above. Each lets its
        ' component apply the values gathered while initialisation was open.
        CType(xtcFrame3SDDEnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(False) on the inner containers lifts the suspension without forcing a
        ' layout pass right away, so no pass runs at an intermediate size.
        xtcFrame3SDDEnAttente.ResumeLayout(False)
        xtpFrame3SDDEnAttenteDetailEuroPrel.ResumeLayout(False)
        ' Closing the layout control's initialisation lets it build its item tree from the Root
        ' group and the item Locations set above.
        CType(lcFrame3SDDEnAttenteDetailEuroPrel, System.ComponentModel.ISupportInitialize).EndInit()
        lcFrame3SDDEnAttenteDetailEuroPrel.ResumeLayout(False)
        ' The memo's Properties are closed after its layout control, mirroring the order in which
        ' they were opened.
        CType(meFrame3SDDEnAttenteDetailEuroPrelMotif.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3SDDEnAttenteDetailEuroPrel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SDDEnAttenteDetailEuroPrel4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3SDDEnAttenteDetailEuroprelDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SDDEnAttenteDetailEuroPrel3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDDEnAttenteDetailEuroPrelCodeEco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDDEnAttenteDetailEuroPrelCodePays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SDDEnAttenteDetailEuroPrel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDDEnAttenteDetailEuroPrelReference, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDDEnAttenteDetailEuroPrelExecutionPrev, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SDDEnAttenteDetailEuroPrel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDDEnAttenteDetailEuroPrelEquivalent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDDEnAttenteDetailEuroPrelMontant, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDDEnAttenteDetailEuroPrelMotif, System.ComponentModel.ISupportInitialize).EndInit()
        ' The recipient page and its layout are closed like the first page, in the same order as
        ' they were opened.
        xtpFrame3SDDEnAttenteDetailDest.ResumeLayout(False)
        CType(lcFrame3SDDEnAttenteDetailDest, System.ComponentModel.ISupportInitialize).EndInit()
        lcFrame3SDDEnAttenteDetailDest.ResumeLayout(False)
        CType(lcgFrame3SDDEnAttenteDetailDest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SDDEnAttenteDetailDest4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(siFrame3SDDEnAttente1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SDDEnAttenteDetailDest5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3SDDEnAttenteDetailDestDetailBanque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDDEnAttenteDetailDestNomBanque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDDEnAttenteDetailDestBIC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDDEnAttenteDetailDestCodePays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3SDDEnAttenteDetailDestDetailDest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDDEnAttenteDetailDestCodeDest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDDEnAttenteDetailDestNomBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDDEnAttenteDetailDestCompteBancaire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SDDEnAttenteDetailDest1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDDEnAttenteDetailDestIBAN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SDDEnAttenteDetailDest2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDDEnAttenteDetailDestAdresseBenef1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDDEnAttenteDetailDestAdresseBenef2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDDEnAttenteDetailDestEmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SDDEnAttenteDetailDest3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDDEnAttenteDetailDestReference, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDDEnAttenteDetailDestCodePaysBDF, System.ComponentModel.ISupportInitialize).EndInit()
        ' The outer panel is closed last among the new components, after everything it contains.
        CType(pcFrame3SDDEnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) forces a layout pass now, so the panel, tab control and both pages
        ' are sized to their actual docked space in one pass.
        pcFrame3SDDEnAttente.ResumeLayout(True)
        ' The main form's container resumes last, which lays out the new panel inside it and shows
        ' the finished view.
        General.gfrmMainForm.kpFrame3_SDD1.ResumeLayout(True)
    End Sub

#End Region

End Module
