' Builds at run time the read-only detail area for a pending SEPA B2B direct debit and docks it
' into gfrmMainForm.kpFrame3_B2B1. The area is a tab control with two pages: one for the debit
' itself (amount, planned execution, reference, country and economic codes, reason) and one for
' the recipient and the recipient's bank, all inside a borderless panel. The single routine works
' in a fixed order. It creates every control and layout item into module-level variables, then
' suspends initialization and layout on all of them. It then sets their properties, attaches the
' panel to the host, and finally ends initialization and resumes layout.
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraTabbedMdi
Imports DevExpress.XtraBars
Imports DevExpress.XtraNavBar

Partial Module Details

    ''' <summary>
    ''' Each call allocates a completely new set of controls and overwrites the module-level
    ''' references with them. It also adds one more panel to gfrmMainForm.kpFrame3_B2B1, so the main
    ''' form and that host must already exist when it runs. Nothing here loads data: every label is
    ''' created without text and the memo without content. The tabs therefore show only captions
    ''' until values are assigned to the controls held in these variables.
    ''' </summary>
    Public Sub CreerDetailSDD_B2B_EN_ATTENTE()
        '=====================================================
        ' Fonction qui crée le détail SDD_B2B en attente
        '=====================================================

        ' ----------- Frame3 -------------

        xtcFrame3SDD_B2BEnAttente = New DevExpress.XtraTab.XtraTabControl
        ' Everything for the first tab, the debit detail, is created here. That means its page,
        ' its layout control, one memo and six labels that will carry values, and the framed group
        ' that titles them. It also means the layout items and empty-space items that place each
        ' value beside its caption. The variables are assigned, not declared, in this routine, so
        ' they belong to the module and stay reachable after it returns.
        xtpFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B = New DevExpress.XtraTab.XtraTabPage
        lcFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B = New DevExpress.XtraLayout.LayoutControl
        ' The reason field is the only MemoEdit; every other value on both tabs is a LabelControl.
        ' The reason is the one value given a multi-line area, 43 pixels high against 20 for each
        ' label.
        meFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BMotif = New DevExpress.XtraEditors.MemoEdit
        lblFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BCodeEco = New DevExpress.XtraEditors.LabelControl
        lblFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BCodePays = New DevExpress.XtraEditors.LabelControl
        lblFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BReference = New DevExpress.XtraEditors.LabelControl
        lblFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BExecutionPrev = New DevExpress.XtraEditors.LabelControl
        lblFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BEquivalent = New DevExpress.XtraEditors.LabelControl
        lblFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BMontant = New DevExpress.XtraEditors.LabelControl
        lcgFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B = New DevExpress.XtraLayout.LayoutControlGroup
        ' The esi items hold no control. They are fixed-height gaps or growable fillers that the
        ' layout control treats like any other cell. Removing one means moving every item below it
        ' up by its height to keep the grid consistent.
        esiFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B4 = New DevExpress.XtraLayout.EmptySpaceItem
        lcgFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BDetail = New DevExpress.XtraLayout.LayoutControlGroup
        esiFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B3 = New DevExpress.XtraLayout.EmptySpaceItem
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BCodeEco = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BCodePays = New DevExpress.XtraLayout.LayoutControlItem
        esiFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B2 = New DevExpress.XtraLayout.EmptySpaceItem
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BReference = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BExecutionPrev = New DevExpress.XtraLayout.LayoutControlItem
        esiFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B1 = New DevExpress.XtraLayout.EmptySpaceItem
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BEquivalent = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BMontant = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BMotif = New DevExpress.XtraLayout.LayoutControlItem

        ' Second tab, recipient detail: twelve labels, nine in a left column for the recipient and
        ' three in a right column for the recipient's bank. A draggable splitter separates the two
        ' columns, and a filler sits under each one.
        xtpFrame3SDD_B2BEnAttenteDetailDest = New DevExpress.XtraTab.XtraTabPage
        lcFrame3SDD_B2BEnAttenteDetailDest = New DevExpress.XtraLayout.LayoutControl
        lblFrame3SDD_B2BEnAttenteDetailDestCodePays = New DevExpress.XtraEditors.LabelControl
        lblFrame3SDD_B2BEnAttenteDetailDestBIC = New DevExpress.XtraEditors.LabelControl
        lblFrame3SDD_B2BEnAttenteDetailDestNomBanque = New DevExpress.XtraEditors.LabelControl
        lblFrame3SDD_B2BEnAttenteDetailDestCodePaysBDF = New DevExpress.XtraEditors.LabelControl
        lblFrame3SDD_B2BEnAttenteDetailDestReference = New DevExpress.XtraEditors.LabelControl
        lblFrame3SDD_B2BEnAttenteDetailDestEmail = New DevExpress.XtraEditors.LabelControl
        lblFrame3SDD_B2BEnAttenteDetailDestAdresseDest2 = New DevExpress.XtraEditors.LabelControl
        lblFrame3SDD_B2BEnAttenteDetailDestAdresseDest1 = New DevExpress.XtraEditors.LabelControl
        lblFrame3SDD_B2BEnAttenteDetailDestIBAN = New DevExpress.XtraEditors.LabelControl
        lblFrame3SDD_B2BEnAttenteDetailDestCompteBancaire = New DevExpress.XtraEditors.LabelControl
        lblFrame3SDD_B2BEnAttenteDetailDestNomdEST = New DevExpress.XtraEditors.LabelControl
        lblFrame3SDD_B2BEnAttenteDetailDestCodeDest = New DevExpress.XtraEditors.LabelControl
        lcgFrame3SDD_B2BEnAttenteDetailDest = New DevExpress.XtraLayout.LayoutControlGroup
        esiFrame3SDD_B2BEnAttenteDetailDest4 = New DevExpress.XtraLayout.EmptySpaceItem
        ' The splitter is the only item on either tab that a user can move. It sits between the
        ' recipient column and the bank column and changes both their widths when dragged.
        siFrame3SDD_B2BEnAttente1 = New DevExpress.XtraLayout.SplitterItem
        esiFrame3SDD_B2BEnAttenteDetailDest5 = New DevExpress.XtraLayout.EmptySpaceItem
        lcgFrame3SDD_B2BEnAttenteDetailDestDetailBanque = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3SDD_B2BEnAttenteDetailDestNomBanque = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SDD_B2BEnAttenteDetailDestBIC = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SDD_B2BEnAttenteDetailDestCodePays = New DevExpress.XtraLayout.LayoutControlItem
        lcgFrame3SDD_B2BEnAttenteDetailDestDetailDest = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3SDD_B2BEnAttenteDetailDestCodeDest = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SDD_B2BEnAttenteDetailDestNomBenef = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SDD_B2BEnAttenteDetailDestCompteBancaire = New DevExpress.XtraLayout.LayoutControlItem
        esiFrame3SDD_B2BEnAttenteDetailDest1 = New DevExpress.XtraLayout.EmptySpaceItem
        lciFrame3SDD_B2BEnAttenteDetailDestIBAN = New DevExpress.XtraLayout.LayoutControlItem
        esiFrame3SDD_B2BEnAttenteDetailDest2 = New DevExpress.XtraLayout.EmptySpaceItem
        lciFrame3SDD_B2BEnAttenteDetailDestAdresseBenef1 = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SDD_B2BEnAttenteDetailDestAdresseBenef2 = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SDD_B2BEnAttenteDetailDestEmail = New DevExpress.XtraLayout.LayoutControlItem
        esiFrame3SDD_B2BEnAttenteDetailDest3 = New DevExpress.XtraLayout.EmptySpaceItem
        lciFrame3SDD_B2BEnAttenteDetailDestReference = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SDD_B2BEnAttenteDetailDestCodePaysBDF = New DevExpress.XtraLayout.LayoutControlItem

        ' Panel de la frame3
        pcFrame3SDD_B2BEnAttente = New DevExpress.XtraEditors.PanelControl

        ' From here down to the host's SuspendLayout, every new component that supports
        ' ISupportInitialize enters initialization mode and every container's layout is suspended,
        ' before any property is set. The layout controls can then accept locations, sizes and
        ' constraints that only agree with each other once all of them are in place. Otherwise
        ' they would recalculate after each assignment and shift items while the grid is half
        ' built. Each BeginInit here is matched by an EndInit after the panel is attached.
        CType(xtcFrame3SDD_B2BEnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        xtcFrame3SDD_B2BEnAttente.SuspendLayout()
        xtpFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B.SuspendLayout()
        CType(lcFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B, System.ComponentModel.ISupportInitialize).BeginInit()
        lcFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B.SuspendLayout()
        ' For the memo, the Properties object holds the editor's settings and implements
        ' ISupportInitialize, so the cast targets Properties rather than the editor itself.
        CType(meFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BMotif.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BCodeEco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BCodePays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BReference, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BExecutionPrev, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BEquivalent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BMontant, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BMotif, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Same preparation for the recipient tab. Its page and layout control are suspended, then
        ' its root group, both fillers, the splitter, both framed groups and every row item enter
        ' initialization.
        xtpFrame3SDD_B2BEnAttenteDetailDest.SuspendLayout()
        CType(lcFrame3SDD_B2BEnAttenteDetailDest, System.ComponentModel.ISupportInitialize).BeginInit()
        lcFrame3SDD_B2BEnAttenteDetailDest.SuspendLayout()
        CType(lcgFrame3SDD_B2BEnAttenteDetailDest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SDD_B2BEnAttenteDetailDest4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(siFrame3SDD_B2BEnAttente1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SDD_B2BEnAttenteDetailDest5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3SDD_B2BEnAttenteDetailDestDetailBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDD_B2BEnAttenteDetailDestNomBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDD_B2BEnAttenteDetailDestBIC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDD_B2BEnAttenteDetailDestCodePays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3SDD_B2BEnAttenteDetailDestDetailDest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDD_B2BEnAttenteDetailDestCodeDest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDD_B2BEnAttenteDetailDestNomBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDD_B2BEnAttenteDetailDestCompteBancaire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SDD_B2BEnAttenteDetailDest1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDD_B2BEnAttenteDetailDestIBAN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SDD_B2BEnAttenteDetailDest2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDD_B2BEnAttenteDetailDestAdresseBenef1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDD_B2BEnAttenteDetailDestAdresseBenef2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDD_B2BEnAttenteDetailDestEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SDD_B2BEnAttenteDetailDest3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDD_B2BEnAttenteDetailDestReference, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDD_B2BEnAttenteDetailDestCodePaysBDF, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The panel that will hold the whole tab control is initialized last among the new
        ' components, and its layout is suspended right after.
        CType(pcFrame3SDD_B2BEnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        pcFrame3SDD_B2BEnAttente.SuspendLayout()
        ' The host on the main form is suspended too, so adding the docked panel to it causes no
        ' intermediate layout pass. It is resumed with ResumeLayout(True) as the routine's last
        ' statement.
        gfrmMainForm.kpFrame3_B2B1.SuspendLayout()
        '
        'xtcFrame3SDD_B2BEnAttente
        '
        xtcFrame3SDD_B2BEnAttente.Dock = System.Windows.Forms.DockStyle.Fill
        xtcFrame3SDD_B2BEnAttente.HeaderLocation = CType(3, DevExpress.XtraTab.TabHeaderLocation)
        xtcFrame3SDD_B2BEnAttente.Location = New System.Drawing.Point(0, 0)
        xtcFrame3SDD_B2BEnAttente.Name = "xtcFrame3SDD_B2BEnAttente"
        ' Makes the debit-detail page the one shown first; it is also the first page in the
        ' TabPages range added below.
        xtcFrame3SDD_B2BEnAttente.SelectedTabPage = xtpFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B
        ' 967 by 325 is only a starting size, because with Dock set to Fill the tab control takes
        ' the size of the panel, which fills the host. The pages are 959 by 296: 8 pixels narrower
        ' and 29 lower than this control, the room its borders and tab headers take at this size.
        xtcFrame3SDD_B2BEnAttente.Size = New System.Drawing.Size(967, 325)
        xtcFrame3SDD_B2BEnAttente.TabIndex = 4
        ' The array order sets the order of the tab headers from left to right: debit detail
        ' first, recipient detail second.
        xtcFrame3SDD_B2BEnAttente.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {xtpFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B, xtpFrame3SDD_B2BEnAttenteDetailDest})
        '
        'xtpFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B
        '
        xtpFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B.Controls.Add(lcFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B)
        ' The page holds only its layout control, which fills it. Every visible element of the
        ' debit tab is positioned by that layout control, not by the page.
        xtpFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B.Name = "xtpFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B"
        ' 959 by 296 matches the layout control and its root group set below, so all three agree
        ' before the first layout pass.
        xtpFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B.Size = New System.Drawing.Size(959, 296)
        ' Text is the caption shown on this tab's header.
        xtpFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B.Text = "Détail du prélèvement SEPA"
        '
        'lcFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B
        '
        lcFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B.AllowCustomizationMenu = False
        ' Each value control must be in the layout control's Controls collection. A layout item
        ' below then claims it through its Control property, and from then on the layout control
        ' sets its bounds from that item. The order of these Add calls does not decide where a
        ' control appears on screen.
        lcFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B.Controls.Add(meFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BMotif)
        lcFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B.Controls.Add(lblFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BCodeEco)
        lcFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B.Controls.Add(lblFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BCodePays)
        lcFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B.Controls.Add(lblFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BReference)
        lcFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B.Controls.Add(lblFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BExecutionPrev)
        lcFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B.Controls.Add(lblFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BEquivalent)
        lcFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B.Controls.Add(lblFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BMontant)
        ' Fill docking makes the layout control follow the page size, so the item grid is
        ' recomputed whenever the tab is resized.
        lcFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B.Dock = System.Windows.Forms.DockStyle.Fill
        lcFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B.Location = New System.Drawing.Point(0, 0)
        lcFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B.Name = "lcFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B"
        ' Root is the top group of this tab's layout tree. Every row of the debit tab hangs
        ' beneath it, through the framed detail group.
        lcFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B.Root = lcgFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B
        lcFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B.Size = New System.Drawing.Size(959, 296)
        lcFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B.TabIndex = 0
        lcFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B.Text = "LayoutControl2"
        '
        'meFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BMotif
        '
        meFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BMotif.Location = New System.Drawing.Point(161, 206)
        meFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BMotif.Name = "meFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BMotif"
        ' A light blue background is prepared for the memo, but it only takes effect when
        ' UseBackColor is True.
        meFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BMotif.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(227, 239, 255)
        ' UseBackColor takes the value of the global flag TurboDLL.General.gblnAfficherLogoTurbo
        ' at the moment this routine runs. When the flag is True the memo gets the light blue
        ' background; when it is False the memo keeps its default appearance. The Boolean is
        ' copied once here, so changing the flag afterwards does not update this memo.
        meFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BMotif.Properties.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        ' No border, read-only and no scroll bars together make the memo look like a multi-line
        ' label. The user can read and select the reason but cannot change it, and only the memo's
        ' own height of text is visible.
        meFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BMotif.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        meFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BMotif.Properties.ReadOnly = True
        meFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BMotif.Properties.ScrollBars = System.Windows.Forms.ScrollBars.None
        ' 784 by 43 is the starting size. The reason row below is 47 high, so the memo fits inside
        ' it with a small margin. Its width matches the value labels on this tab, so all values
        ' share one right edge.
        meFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BMotif.Size = New System.Drawing.Size(784, 43)
        ' Using the layout control as style controller gives the memo the same look as the labels
        ' bound to the same layout control.
        meFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BMotif.StyleController = lcFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B
        meFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BMotif.TabIndex = 12
        '
        'lblFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BCodeEco
        '
        lblFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BCodeEco.Location = New System.Drawing.Point(161, 172)
        lblFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BCodeEco.Name = "lblFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BCodeEco"
        ' 784 is what the 935-wide row leaves for the value: 935 minus the 143-pixel caption
        ' column minus an 8-pixel gap. The layout control recomputes it whenever the row width
        ' changes.
        lblFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BCodeEco.Size = New System.Drawing.Size(784, 20)
        ' StyleController ties each label's appearance to the layout control, as for the memo, so
        ' changing the layout control's style changes every value on the tab together.
        lblFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BCodeEco.StyleController = lcFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B
        lblFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BCodeEco.TabIndex = 9
        '
        'lblFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BCodePays
        '
        lblFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BCodePays.Location = New System.Drawing.Point(161, 148)
        lblFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BCodePays.Name = "lblFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BCodePays"
        lblFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BCodePays.Size = New System.Drawing.Size(784, 20)
        lblFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BCodePays.StyleController = lcFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B
        lblFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BCodePays.TabIndex = 8
        '
        'lblFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BReference
        '
        lblFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BReference.Location = New System.Drawing.Point(161, 114)
        ' Each value label sits 32 pixels below the y of its layout item, the room taken above the
        ' rows by the root padding and the framed group's caption and padding. For example, the
        ' reference item at 82 gives label y 114, and the country-code item at 116 gives 148. x
        ' 161 is the 143-pixel caption column plus margins. If an item moves, the layout control
        ' moves its label with it.
        lblFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BReference.Name = "lblFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BReference"
        lblFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BReference.Size = New System.Drawing.Size(784, 20)
        lblFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BReference.StyleController = lcFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B
        ' Tab order values run 4 to 9 from the amount down to the economic code, with 12 for the
        ' reason. This follows the rows from top to bottom.
        lblFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BReference.TabIndex = 7
        '
        'lblFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BExecutionPrev
        '
        lblFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BExecutionPrev.Location = New System.Drawing.Point(161, 90)
        ' Planned-execution value, the first row after the first 10-pixel gap (item y 58 gives
        ' label y 90).
        lblFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BExecutionPrev.Name = "lblFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BExecutionPrev"
        lblFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BExecutionPrev.Size = New System.Drawing.Size(784, 20)
        lblFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BExecutionPrev.StyleController = lcFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B
        lblFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BExecutionPrev.TabIndex = 6
        '
        'lblFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BEquivalent
        '
        lblFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BEquivalent.Location = New System.Drawing.Point(161, 56)
        ' Value shown on the line right under the amount. Its row has a blank caption, see its
        ' layout item.
        lblFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BEquivalent.Name = "lblFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BEquivalent"
        lblFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BEquivalent.Size = New System.Drawing.Size(784, 20)
        lblFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BEquivalent.StyleController = lcFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B
        lblFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BEquivalent.TabIndex = 5
        '
        'lblFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BMontant
        '
        lblFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BMontant.Location = New System.Drawing.Point(161, 32)
        ' Amount value, the top value of the tab (item y 0 gives label y 32).
        lblFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BMontant.Name = "lblFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BMontant"
        lblFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BMontant.Size = New System.Drawing.Size(784, 20)
        lblFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BMontant.StyleController = lcFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B
        lblFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BMontant.TabIndex = 4
        '
        'lcgFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B
        '
        lcgFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B.CustomizationFormText = "Root"
        ' The root group is an invisible container: no borders, no caption, 1-pixel padding and no
        ' spacing. The only frame the user sees on this tab is the one drawn around the detail
        ' group.
        lcgFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B.GroupBordersVisible = False
        ' The root holds just two children stacked vertically. The framed detail group runs from y
        ' 0 to 255 and the filler from 255 to 296, which together cover the root's full height of
        ' 296.
        lcgFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B4, lcgFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BDetail})
        lcgFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B.Location = New System.Drawing.Point(0, 0)
        lcgFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B.Name = "lcgFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B"
        lcgFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        lcgFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B.Size = New System.Drawing.Size(959, 296)
        lcgFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B.Text = "lcgFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B"
        lcgFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B.TextVisible = False
        '
        'esiFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B4
        '
        esiFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B4.CustomizationFormText = "EmptySpaceItem1"
        ' The filler starts where the detail group ends, at 255, and its height of 41 brings the
        ' column to 296, the page height.
        esiFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B4.Location = New System.Drawing.Point(0, 255)
        ' With custom constraints, a 1 by 1 minimum and no maximum, this filler can grow or shrink
        ' with the page. The rows above all have fixed heights, so extra vertical space ends up
        ' here rather than stretching the value rows.
        esiFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B4.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B4.Name = "esiFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B4"
        esiFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B4.Size = New System.Drawing.Size(959, 41)
        esiFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B4.Text = "esiFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B4"
        esiFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B4.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BDetail
        '
        lcgFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BDetail.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' CustomizationFormText is only the name listed in the layout customization form. The
        ' caption the user sees over the group is Text, set further down to the same string.
        lcgFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BDetail.CustomizationFormText = "Détail du prélèvement SEPA sélectionné"
        ' Position inside this group comes from each item's Location, not from its place in this
        ' array: the amount row is listed ninth but sits at y 0. The rows stack as amount 0,
        ' equivalent 24, gap 48, planned execution 58, reference 82, gap 106, country code 116,
        ' economic code 140, gap 164, and reason from 174 to 221.
        lcgFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BDetail.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B3, lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BCodeEco, lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BCodePays, esiFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B2, lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BReference, lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BExecutionPrev, esiFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B1, lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BEquivalent, lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BMontant, lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BMotif})
        lcgFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BDetail.Location = New System.Drawing.Point(0, 0)
        lcgFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BDetail.Name = "lcgFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BDetail"
        ' Padding of 9 left and right and 1 top and bottom is the inner margin between the group
        ' frame and its rows. With the frame, this is why the rows are 935 wide inside a 959-wide
        ' group (24 pixels less).
        lcgFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BDetail.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        ' 255 pixels hold 221 pixels of rows plus 34 for the caption, padding and frame. The other
        ' framed groups keep the same 34-pixel overhead (280 over 246 and 106 over 72). Adding a
        ' row means raising this height and lowering the filler below by the same amount so the
        ' column still totals 296.
        lcgFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BDetail.Size = New System.Drawing.Size(959, 255)
        lcgFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BDetail.Text = "Détail du prélèvement SEPA sélectionné"
        '
        'esiFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B3
        '
        esiFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B3.CustomizationFormText = "EmptySpaceItem9"
        ' Separators are pinned to 10 pixels because their minimum and maximum heights are both
        ' 10. A maximum width of 0 leaves their width unrestricted so they span the row, while the
        ' minimum width is 1.
        esiFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B3.Location = New System.Drawing.Point(0, 164)
        esiFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B3.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B3.MinSize = New System.Drawing.Size(1, 10)
        esiFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B3.Name = "esiFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B3"
        esiFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B3.Size = New System.Drawing.Size(935, 10)
        esiFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B3.Text = "esiFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B3"
        esiFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B3.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BCodeEco
        '
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BCodeEco.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' UseFont marks the bold Tahoma 8.25 font assigned on the line above as the one in force
        ' for this caption. The same pair of lines is repeated for every bold caption on both
        ' tabs.
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BCodeEco.AppearanceItemCaption.Options.UseFont = True
        ' Control binds the value label to this row. From here on, the item, not the label's own
        ' Location, decides where the label is drawn.
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BCodeEco.Control = lblFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BCodeEco
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BCodeEco.CustomizationFormText = "LayoutControlItem22"
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BCodeEco.Location = New System.Drawing.Point(0, 140)
        ' Height is fixed at 24 because the minimum and maximum heights are both 24. The width has
        ' no upper limit (maximum 0) but will not go below 190. Every caption-and-label row on
        ' this tab shares these constraints.
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BCodeEco.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BCodeEco.MinSize = New System.Drawing.Size(190, 24)
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BCodeEco.Name = "lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BCodeEco"
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BCodeEco.Size = New System.Drawing.Size(935, 24)
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BCodeEco.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BCodeEco.Text = "Code économique :"
        ' Every caption on this tab is given a 143-pixel text width, so all values start in the
        ' same column whatever the caption length. A longer caption would need this width raised
        ' on every row to keep the values aligned.
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BCodeEco.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BCodePays
        '
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BCodePays.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BCodePays.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BCodePays.Control = lblFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BCodePays
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BCodePays.CustomizationFormText = "LayoutControlItem21"
        ' Country-code row, first in the third block right after the second gap (106 + 10 = 116).
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BCodePays.Location = New System.Drawing.Point(0, 116)
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BCodePays.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BCodePays.MinSize = New System.Drawing.Size(190, 24)
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BCodePays.Name = "lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BCodePays"
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BCodePays.Size = New System.Drawing.Size(935, 24)
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BCodePays.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BCodePays.Text = "Code pays :"
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BCodePays.TextSize = New System.Drawing.Size(143, 13)
        '
        'esiFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B2
        '
        esiFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B2.CustomizationFormText = "EmptySpaceItem8"
        esiFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B2.Location = New System.Drawing.Point(0, 106)
        esiFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B2.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B2.MinSize = New System.Drawing.Size(1, 10)
        esiFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B2.Name = "esiFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B2"
        esiFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B2.Size = New System.Drawing.Size(935, 10)
        esiFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B2.Text = "esiFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B2"
        esiFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BReference
        '
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BReference.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BReference.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BReference.Control = lblFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BReference
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BReference.CustomizationFormText = "LayoutControlItem20"
        ' Reference row at 82, directly under planned execution (58 + 24); the two form the middle
        ' block between the first and second gaps.
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BReference.Location = New System.Drawing.Point(0, 82)
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BReference.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BReference.MinSize = New System.Drawing.Size(190, 24)
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BReference.Name = "lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BReference"
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BReference.Size = New System.Drawing.Size(935, 24)
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BReference.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BReference.Text = "Référence :"
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BReference.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BExecutionPrev
        '
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BExecutionPrev.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BExecutionPrev.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BExecutionPrev.Control = lblFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BExecutionPrev
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BExecutionPrev.CustomizationFormText = "LayoutControlItem19"
        ' Planned execution starts at 58, which is the first gap's y of 48 plus its height of 10.
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BExecutionPrev.Location = New System.Drawing.Point(0, 58)
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BExecutionPrev.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BExecutionPrev.MinSize = New System.Drawing.Size(190, 24)
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BExecutionPrev.Name = "lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BExecutionPrev"
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BExecutionPrev.Size = New System.Drawing.Size(935, 24)
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BExecutionPrev.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BExecutionPrev.Text = "Exécution prévisionnelle :"
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BExecutionPrev.TextSize = New System.Drawing.Size(143, 13)
        '
        'esiFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B1
        '
        esiFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B1.CustomizationFormText = "EmptySpaceItem7"
        esiFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B1.Location = New System.Drawing.Point(0, 48)
        esiFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B1.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B1.MinSize = New System.Drawing.Size(1, 10)
        esiFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B1.Name = "esiFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B1"
        esiFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B1.Size = New System.Drawing.Size(935, 10)
        esiFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B1.Text = "esiFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B1"
        esiFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BEquivalent
        '
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BEquivalent.Control = lblFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BEquivalent
        ' Unlike the other rows on this tab, this one sets no bold caption font, which fits the
        ' fact that its caption is blank.
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BEquivalent.CustomizationFormText = "LayoutControlItem18"
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BEquivalent.Location = New System.Drawing.Point(0, 24)
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BEquivalent.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BEquivalent.MinSize = New System.Drawing.Size(190, 24)
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BEquivalent.Name = "lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BEquivalent"
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BEquivalent.Size = New System.Drawing.Size(935, 24)
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BEquivalent.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' The caption is a single space, so the row shows no visible caption but keeps the
        ' 143-pixel caption column from TextSize. Its value therefore lines up exactly under the
        ' amount value in the row above.
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BEquivalent.Text = " "
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BEquivalent.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BMontant
        '
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BMontant.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BMontant.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BMontant.Control = lblFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BMontant
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BMontant.CustomizationFormText = "LayoutControlItem17"
        ' The amount row at y 0 is the top of the detail group, followed directly by the
        ' blank-caption row at 24.
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BMontant.Location = New System.Drawing.Point(0, 0)
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BMontant.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BMontant.MinSize = New System.Drawing.Size(190, 24)
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BMontant.Name = "lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BMontant"
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BMontant.Size = New System.Drawing.Size(935, 24)
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BMontant.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BMontant.Text = "Montant :"
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BMontant.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BMotif
        '
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BMotif.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BMotif.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BMotif.Control = meFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BMotif
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BMotif.CustomizationFormText = "Motif :"
        ' The reason row starts at 174, just under the third gap (164 + 10), and is the last row:
        ' 174 + 47 = 221.
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BMotif.Location = New System.Drawing.Point(0, 174)
        ' Its height is fixed at 47, taller than the 24-pixel rows so that the 43-pixel memo fits.
        ' Its minimum width is 169 instead of the 190 used by the label rows.
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BMotif.MaxSize = New System.Drawing.Size(0, 47)
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BMotif.MinSize = New System.Drawing.Size(169, 47)
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BMotif.Name = "lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BMotif"
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BMotif.Size = New System.Drawing.Size(935, 47)
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BMotif.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BMotif.Text = "Motif :"
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BMotif.TextSize = New System.Drawing.Size(143, 13)
        '
        'xtpFrame3SDD_B2BEnAttenteDetailDest
        '
        xtpFrame3SDD_B2BEnAttenteDetailDest.Controls.Add(lcFrame3SDD_B2BEnAttenteDetailDest)
        xtpFrame3SDD_B2BEnAttenteDetailDest.Name = "xtpFrame3SDD_B2BEnAttenteDetailDest"
        ' Same 959 by 296 as the debit page, so both pages give their layout controls the same
        ' starting area.
        xtpFrame3SDD_B2BEnAttenteDetailDest.Size = New System.Drawing.Size(959, 296)
        ' Caption on the second tab header.
        xtpFrame3SDD_B2BEnAttenteDetailDest.Text = "Détail du destinataire"
        '
        'lcFrame3SDD_B2BEnAttenteDetailDest
        '
        lcFrame3SDD_B2BEnAttenteDetailDest.AllowCustomizationMenu = False
        ' The twelve labels of the recipient tab join its layout control. The layout items below
        ' bind the first three to the right-hand bank group and the other nine to the left-hand
        ' recipient group.
        lcFrame3SDD_B2BEnAttenteDetailDest.Controls.Add(lblFrame3SDD_B2BEnAttenteDetailDestCodePays)
        lcFrame3SDD_B2BEnAttenteDetailDest.Controls.Add(lblFrame3SDD_B2BEnAttenteDetailDestBIC)
        lcFrame3SDD_B2BEnAttenteDetailDest.Controls.Add(lblFrame3SDD_B2BEnAttenteDetailDestNomBanque)
        lcFrame3SDD_B2BEnAttenteDetailDest.Controls.Add(lblFrame3SDD_B2BEnAttenteDetailDestCodePaysBDF)
        lcFrame3SDD_B2BEnAttenteDetailDest.Controls.Add(lblFrame3SDD_B2BEnAttenteDetailDestReference)
        lcFrame3SDD_B2BEnAttenteDetailDest.Controls.Add(lblFrame3SDD_B2BEnAttenteDetailDestEmail)
        lcFrame3SDD_B2BEnAttenteDetailDest.Controls.Add(lblFrame3SDD_B2BEnAttenteDetailDestAdresseDest2)
        lcFrame3SDD_B2BEnAttenteDetailDest.Controls.Add(lblFrame3SDD_B2BEnAttenteDetailDestAdresseDest1)
        lcFrame3SDD_B2BEnAttenteDetailDest.Controls.Add(lblFrame3SDD_B2BEnAttenteDetailDestIBAN)
        lcFrame3SDD_B2BEnAttenteDetailDest.Controls.Add(lblFrame3SDD_B2BEnAttenteDetailDestCompteBancaire)
        lcFrame3SDD_B2BEnAttenteDetailDest.Controls.Add(lblFrame3SDD_B2BEnAttenteDetailDestNomdEST)
        lcFrame3SDD_B2BEnAttenteDetailDest.Controls.Add(lblFrame3SDD_B2BEnAttenteDetailDestCodeDest)
        ' Fill docking, as on the first tab, makes the grid follow the page size.
        lcFrame3SDD_B2BEnAttenteDetailDest.Dock = System.Windows.Forms.DockStyle.Fill
        lcFrame3SDD_B2BEnAttenteDetailDest.Location = New System.Drawing.Point(0, 0)
        lcFrame3SDD_B2BEnAttenteDetailDest.Name = "lcFrame3SDD_B2BEnAttenteDetailDest"
        ' Root of the recipient tab's layout tree; both columns, the splitter and the fillers hang
        ' beneath it.
        lcFrame3SDD_B2BEnAttenteDetailDest.Root = lcgFrame3SDD_B2BEnAttenteDetailDest
        lcFrame3SDD_B2BEnAttenteDetailDest.Size = New System.Drawing.Size(959, 296)
        lcFrame3SDD_B2BEnAttenteDetailDest.TabIndex = 1
        lcFrame3SDD_B2BEnAttenteDetailDest.Text = "LayoutControl1"
        '
        'lblFrame3SDD_B2BEnAttenteDetailDestCodePays
        '
        lblFrame3SDD_B2BEnAttenteDetailDestCodePays.Location = New System.Drawing.Point(636, 80)
        lblFrame3SDD_B2BEnAttenteDetailDestCodePays.Name = "lblFrame3SDD_B2BEnAttenteDetailDestCodePays"
        ' Bank labels sit at x 636, which is 490 (the start of the right column) plus the same 146
        ' offset used by the left-column labels. Their width of 309 is the 445-wide bank row minus
        ' the 128-pixel caption column minus an 8-pixel gap.
        lblFrame3SDD_B2BEnAttenteDetailDestCodePays.Size = New System.Drawing.Size(309, 20)
        lblFrame3SDD_B2BEnAttenteDetailDestCodePays.StyleController = lcFrame3SDD_B2BEnAttenteDetailDest
        ' The bank labels carry tab order values 14, 18 and 19, after the recipient labels' 4 to
        ' 13, so the left column comes first in that order.
        lblFrame3SDD_B2BEnAttenteDetailDestCodePays.TabIndex = 19
        '
        'lblFrame3SDD_B2BEnAttenteDetailDestBIC
        '
        lblFrame3SDD_B2BEnAttenteDetailDestBIC.Location = New System.Drawing.Point(636, 56)
        lblFrame3SDD_B2BEnAttenteDetailDestBIC.Name = "lblFrame3SDD_B2BEnAttenteDetailDestBIC"
        lblFrame3SDD_B2BEnAttenteDetailDestBIC.Size = New System.Drawing.Size(309, 20)
        lblFrame3SDD_B2BEnAttenteDetailDestBIC.StyleController = lcFrame3SDD_B2BEnAttenteDetailDest
        lblFrame3SDD_B2BEnAttenteDetailDestBIC.TabIndex = 18
        '
        'lblFrame3SDD_B2BEnAttenteDetailDestNomBanque
        '
        lblFrame3SDD_B2BEnAttenteDetailDestNomBanque.Location = New System.Drawing.Point(636, 32)
        lblFrame3SDD_B2BEnAttenteDetailDestNomBanque.Name = "lblFrame3SDD_B2BEnAttenteDetailDestNomBanque"
        lblFrame3SDD_B2BEnAttenteDetailDestNomBanque.Size = New System.Drawing.Size(309, 20)
        lblFrame3SDD_B2BEnAttenteDetailDestNomBanque.StyleController = lcFrame3SDD_B2BEnAttenteDetailDest
        lblFrame3SDD_B2BEnAttenteDetailDestNomBanque.TabIndex = 14
        '
        'lblFrame3SDD_B2BEnAttenteDetailDestCodePaysBDF
        '
        lblFrame3SDD_B2BEnAttenteDetailDestCodePaysBDF.Location = New System.Drawing.Point(146, 254)
        lblFrame3SDD_B2BEnAttenteDetailDestCodePaysBDF.Name = "lblFrame3SDD_B2BEnAttenteDetailDestCodePaysBDF"
        ' Left-column labels are 325 wide: the 461-wide recipient row minus the 128-pixel caption
        ' column minus an 8-pixel gap. x 146 is the caption column plus margins.
        lblFrame3SDD_B2BEnAttenteDetailDestCodePaysBDF.Size = New System.Drawing.Size(325, 20)
        lblFrame3SDD_B2BEnAttenteDetailDestCodePaysBDF.StyleController = lcFrame3SDD_B2BEnAttenteDetailDest
        lblFrame3SDD_B2BEnAttenteDetailDestCodePaysBDF.TabIndex = 13
        '
        'lblFrame3SDD_B2BEnAttenteDetailDestReference
        '
        lblFrame3SDD_B2BEnAttenteDetailDestReference.Location = New System.Drawing.Point(146, 230)
        ' Same 32-pixel rule as on the first tab: the reference item at 198 gives label y 230, and
        ' the BDF country-code item at 222 gives 254.
        lblFrame3SDD_B2BEnAttenteDetailDestReference.Name = "lblFrame3SDD_B2BEnAttenteDetailDestReference"
        lblFrame3SDD_B2BEnAttenteDetailDestReference.Size = New System.Drawing.Size(325, 20)
        lblFrame3SDD_B2BEnAttenteDetailDestReference.StyleController = lcFrame3SDD_B2BEnAttenteDetailDest
        lblFrame3SDD_B2BEnAttenteDetailDestReference.TabIndex = 12
        '
        'lblFrame3SDD_B2BEnAttenteDetailDestEmail
        '
        lblFrame3SDD_B2BEnAttenteDetailDestEmail.Location = New System.Drawing.Point(146, 196)
        ' E-mail value, item y 164 giving label y 196.
        lblFrame3SDD_B2BEnAttenteDetailDestEmail.Name = "lblFrame3SDD_B2BEnAttenteDetailDestEmail"
        lblFrame3SDD_B2BEnAttenteDetailDestEmail.Size = New System.Drawing.Size(325, 20)
        lblFrame3SDD_B2BEnAttenteDetailDestEmail.StyleController = lcFrame3SDD_B2BEnAttenteDetailDest
        lblFrame3SDD_B2BEnAttenteDetailDestEmail.TabIndex = 11
        '
        'lblFrame3SDD_B2BEnAttenteDetailDestAdresseDest2
        '
        lblFrame3SDD_B2BEnAttenteDetailDestAdresseDest2.Location = New System.Drawing.Point(146, 172)
        ' Second address line (item 140 gives label 172), shown directly under the first address
        ' line with a blank caption.
        lblFrame3SDD_B2BEnAttenteDetailDestAdresseDest2.Name = "lblFrame3SDD_B2BEnAttenteDetailDestAdresseDest2"
        lblFrame3SDD_B2BEnAttenteDetailDestAdresseDest2.Size = New System.Drawing.Size(325, 20)
        lblFrame3SDD_B2BEnAttenteDetailDestAdresseDest2.StyleController = lcFrame3SDD_B2BEnAttenteDetailDest
        lblFrame3SDD_B2BEnAttenteDetailDestAdresseDest2.TabIndex = 9
        '
        'lblFrame3SDD_B2BEnAttenteDetailDestAdresseDest1
        '
        lblFrame3SDD_B2BEnAttenteDetailDestAdresseDest1.Location = New System.Drawing.Point(146, 148)
        lblFrame3SDD_B2BEnAttenteDetailDestAdresseDest1.Name = "lblFrame3SDD_B2BEnAttenteDetailDestAdresseDest1"
        lblFrame3SDD_B2BEnAttenteDetailDestAdresseDest1.Size = New System.Drawing.Size(325, 20)
        lblFrame3SDD_B2BEnAttenteDetailDestAdresseDest1.StyleController = lcFrame3SDD_B2BEnAttenteDetailDest
        lblFrame3SDD_B2BEnAttenteDetailDestAdresseDest1.TabIndex = 8
        '
        'lblFrame3SDD_B2BEnAttenteDetailDestIBAN
        '
        lblFrame3SDD_B2BEnAttenteDetailDestIBAN.Location = New System.Drawing.Point(146, 114)
        lblFrame3SDD_B2BEnAttenteDetailDestIBAN.Name = "lblFrame3SDD_B2BEnAttenteDetailDestIBAN"
        lblFrame3SDD_B2BEnAttenteDetailDestIBAN.Size = New System.Drawing.Size(325, 20)
        lblFrame3SDD_B2BEnAttenteDetailDestIBAN.StyleController = lcFrame3SDD_B2BEnAttenteDetailDest
        lblFrame3SDD_B2BEnAttenteDetailDestIBAN.TabIndex = 7
        '
        'lblFrame3SDD_B2BEnAttenteDetailDestCompteBancaire
        '
        lblFrame3SDD_B2BEnAttenteDetailDestCompteBancaire.Location = New System.Drawing.Point(146, 90)
        lblFrame3SDD_B2BEnAttenteDetailDestCompteBancaire.Name = "lblFrame3SDD_B2BEnAttenteDetailDestCompteBancaire"
        lblFrame3SDD_B2BEnAttenteDetailDestCompteBancaire.Size = New System.Drawing.Size(325, 20)
        lblFrame3SDD_B2BEnAttenteDetailDestCompteBancaire.StyleController = lcFrame3SDD_B2BEnAttenteDetailDest
        lblFrame3SDD_B2BEnAttenteDetailDestCompteBancaire.TabIndex = 6
        '
        'lblFrame3SDD_B2BEnAttenteDetailDestNomdEST
        '
        lblFrame3SDD_B2BEnAttenteDetailDestNomdEST.Location = New System.Drawing.Point(146, 56)
        ' The Name string ends in "NomDest" while the variable is named NomdEST. Anything that
        ' finds this control by Name must use the string given here.
        lblFrame3SDD_B2BEnAttenteDetailDestNomdEST.Name = "lblFrame3SDD_B2BEnAttenteDetailDestNomDest"
        lblFrame3SDD_B2BEnAttenteDetailDestNomdEST.Size = New System.Drawing.Size(325, 20)
        lblFrame3SDD_B2BEnAttenteDetailDestNomdEST.StyleController = lcFrame3SDD_B2BEnAttenteDetailDest
        lblFrame3SDD_B2BEnAttenteDetailDestNomdEST.TabIndex = 5
        '
        'lblFrame3SDD_B2BEnAttenteDetailDestCodeDest
        '
        lblFrame3SDD_B2BEnAttenteDetailDestCodeDest.Location = New System.Drawing.Point(146, 32)
        ' Recipient-code value, the top of the left column (item 0 gives label 32).
        lblFrame3SDD_B2BEnAttenteDetailDestCodeDest.Name = "lblFrame3SDD_B2BEnAttenteDetailDestCodeDest"
        lblFrame3SDD_B2BEnAttenteDetailDestCodeDest.Size = New System.Drawing.Size(325, 20)
        lblFrame3SDD_B2BEnAttenteDetailDestCodeDest.StyleController = lcFrame3SDD_B2BEnAttenteDetailDest
        lblFrame3SDD_B2BEnAttenteDetailDestCodeDest.TabIndex = 4
        '
        'lcgFrame3SDD_B2BEnAttenteDetailDest
        '
        lcgFrame3SDD_B2BEnAttenteDetailDest.CustomizationFormText = "Root"
        ' The invisible root again: no borders, no caption, 1-pixel padding, no spacing. Only the
        ' two framed groups show a frame.
        lcgFrame3SDD_B2BEnAttenteDetailDest.GroupBordersVisible = False
        ' Five children in two columns. The recipient group and its filler fill the left (x 0 to
        ' 485), the splitter takes 485 to 490, and the bank group and its filler fill the right
        ' (490 to 959).
        lcgFrame3SDD_B2BEnAttenteDetailDest.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiFrame3SDD_B2BEnAttenteDetailDest4, siFrame3SDD_B2BEnAttente1, esiFrame3SDD_B2BEnAttenteDetailDest5, lcgFrame3SDD_B2BEnAttenteDetailDestDetailBanque, lcgFrame3SDD_B2BEnAttenteDetailDestDetailDest})
        lcgFrame3SDD_B2BEnAttenteDetailDest.Location = New System.Drawing.Point(0, 0)
        lcgFrame3SDD_B2BEnAttenteDetailDest.Name = "lcgFrame3SDD_B2BEnAttenteDetailDest"
        lcgFrame3SDD_B2BEnAttenteDetailDest.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        lcgFrame3SDD_B2BEnAttenteDetailDest.Size = New System.Drawing.Size(959, 296)
        lcgFrame3SDD_B2BEnAttenteDetailDest.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3SDD_B2BEnAttenteDetailDest.Text = "lcgFrame3SDD_B2BEnAttenteDetailDest"
        lcgFrame3SDD_B2BEnAttenteDetailDest.TextVisible = False
        '
        'esiFrame3SDD_B2BEnAttenteDetailDest4
        '
        esiFrame3SDD_B2BEnAttenteDetailDest4.CustomizationFormText = "EmptySpaceItem2"
        ' The left filler at y 280 closes the recipient column: the group's 280 plus these 16
        ' pixels reach the page height of 296. Its width of 485 matches the group above it.
        esiFrame3SDD_B2BEnAttenteDetailDest4.Location = New System.Drawing.Point(0, 280)
        ' A 1 by 1 minimum with no maximum lets this filler absorb extra height under the
        ' fixed-height recipient rows.
        esiFrame3SDD_B2BEnAttenteDetailDest4.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3SDD_B2BEnAttenteDetailDest4.Name = "esiFrame3SDD_B2BEnAttenteDetailDest4"
        esiFrame3SDD_B2BEnAttenteDetailDest4.Size = New System.Drawing.Size(485, 16)
        esiFrame3SDD_B2BEnAttenteDetailDest4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3SDD_B2BEnAttenteDetailDest4.Text = "esiFrame3SDD_B2BEnAttenteDetailDest4"
        esiFrame3SDD_B2BEnAttenteDetailDest4.TextSize = New System.Drawing.Size(0, 0)
        '
        'siFrame3SDD_B2BEnAttente1
        '
        siFrame3SDD_B2BEnAttente1.AllowHotTrack = True
        siFrame3SDD_B2BEnAttente1.CustomizationFormText = "SplitterItem1"
        ' The splitter starts where the 485-wide left column ends and is 5 wide, so the right
        ' column begins at 490. Dragging it trades width between the columns, limited by the
        ' 300-pixel minimum width of the rows on each side.
        siFrame3SDD_B2BEnAttente1.Location = New System.Drawing.Point(485, 0)
        siFrame3SDD_B2BEnAttente1.Name = "siFrame3SDD_B2BEnAttente1"
        ' Its height of 296 spans the whole page, so the two columns are separated from top to
        ' bottom.
        siFrame3SDD_B2BEnAttente1.Size = New System.Drawing.Size(5, 296)
        '
        'esiFrame3SDD_B2BEnAttenteDetailDest5
        '
        esiFrame3SDD_B2BEnAttenteDetailDest5.CustomizationFormText = "EmptySpaceItem6"
        ' The right filler covers the area under the bank group: y 106 + 190 = 296 and x 490 + 469
        ' = 959. Together with the bank group it fills the right column exactly.
        esiFrame3SDD_B2BEnAttenteDetailDest5.Location = New System.Drawing.Point(490, 106)
        ' Its 110 by 30 minimum keeps some empty space under the bank rows however small the page
        ' becomes.
        esiFrame3SDD_B2BEnAttenteDetailDest5.MinSize = New System.Drawing.Size(110, 30)
        esiFrame3SDD_B2BEnAttenteDetailDest5.Name = "esiFrame3SDD_B2BEnAttenteDetailDest5"
        esiFrame3SDD_B2BEnAttenteDetailDest5.Size = New System.Drawing.Size(469, 190)
        esiFrame3SDD_B2BEnAttenteDetailDest5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3SDD_B2BEnAttenteDetailDest5.Text = "esiFrame3SDD_B2BEnAttenteDetailDest5"
        esiFrame3SDD_B2BEnAttenteDetailDest5.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgFrame3SDD_B2BEnAttenteDetailDestDetailBanque
        '
        lcgFrame3SDD_B2BEnAttenteDetailDestDetailBanque.CustomizationFormText = "Détail de la banque du bénéficiaire"
        ' The bank group has three rows: name at 0, BIC at 24 and country code at 48, 72 pixels in
        ' all.
        lcgFrame3SDD_B2BEnAttenteDetailDestDetailBanque.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3SDD_B2BEnAttenteDetailDestNomBanque, lciFrame3SDD_B2BEnAttenteDetailDestBIC, lciFrame3SDD_B2BEnAttenteDetailDestCodePays})
        ' Top of the right column, immediately right of the splitter.
        lcgFrame3SDD_B2BEnAttenteDetailDestDetailBanque.Location = New System.Drawing.Point(490, 0)
        lcgFrame3SDD_B2BEnAttenteDetailDestDetailBanque.Name = "lcgFrame3SDD_B2BEnAttenteDetailDestDetailBanque"
        lcgFrame3SDD_B2BEnAttenteDetailDestDetailBanque.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        ' 469 by 106 fits 72 pixels of rows plus the same 34-pixel overhead as the other framed
        ' groups. Its width leaves 445 for the rows, 24 less, as in every framed group here.
        lcgFrame3SDD_B2BEnAttenteDetailDestDetailBanque.Size = New System.Drawing.Size(469, 106)
        ' Text is the caption drawn over the group; the CustomizationFormText above only names it
        ' in the customization form.
        lcgFrame3SDD_B2BEnAttenteDetailDestDetailBanque.Text = "Détail de la banque du destinataire"
        '
        'lciFrame3SDD_B2BEnAttenteDetailDestNomBanque
        '
        lciFrame3SDD_B2BEnAttenteDetailDestNomBanque.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDD_B2BEnAttenteDetailDestNomBanque.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDD_B2BEnAttenteDetailDestNomBanque.Control = lblFrame3SDD_B2BEnAttenteDetailDestNomBanque
        lciFrame3SDD_B2BEnAttenteDetailDestNomBanque.CustomizationFormText = "LayoutControlItem11"
        ' Bank-name row, the first row of the right column.
        lciFrame3SDD_B2BEnAttenteDetailDestNomBanque.Location = New System.Drawing.Point(0, 0)
        lciFrame3SDD_B2BEnAttenteDetailDestNomBanque.MaxSize = New System.Drawing.Size(0, 24)
        ' All recipient-tab rows share these constraints: height fixed at 24, minimum width 300,
        ' no maximum width. The minimum is larger than the 190 used on the first tab.
        lciFrame3SDD_B2BEnAttenteDetailDestNomBanque.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3SDD_B2BEnAttenteDetailDestNomBanque.Name = "lciFrame3SDD_B2BEnAttenteDetailDestNomBanque"
        lciFrame3SDD_B2BEnAttenteDetailDestNomBanque.Size = New System.Drawing.Size(445, 24)
        lciFrame3SDD_B2BEnAttenteDetailDestNomBanque.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDD_B2BEnAttenteDetailDestNomBanque.Text = "Nom :"
        ' This tab uses a 128-pixel caption column in both columns, narrower than the 143 of the
        ' first tab. The values within each column therefore start at the same x.
        lciFrame3SDD_B2BEnAttenteDetailDestNomBanque.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3SDD_B2BEnAttenteDetailDestBIC
        '
        lciFrame3SDD_B2BEnAttenteDetailDestBIC.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDD_B2BEnAttenteDetailDestBIC.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDD_B2BEnAttenteDetailDestBIC.Control = lblFrame3SDD_B2BEnAttenteDetailDestBIC
        lciFrame3SDD_B2BEnAttenteDetailDestBIC.CustomizationFormText = "LayoutControlItem15"
        ' BIC row at 24, directly under the bank name; the country-code row follows at 48.
        lciFrame3SDD_B2BEnAttenteDetailDestBIC.Location = New System.Drawing.Point(0, 24)
        lciFrame3SDD_B2BEnAttenteDetailDestBIC.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDD_B2BEnAttenteDetailDestBIC.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3SDD_B2BEnAttenteDetailDestBIC.Name = "lciFrame3SDD_B2BEnAttenteDetailDestBIC"
        lciFrame3SDD_B2BEnAttenteDetailDestBIC.Size = New System.Drawing.Size(445, 24)
        lciFrame3SDD_B2BEnAttenteDetailDestBIC.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDD_B2BEnAttenteDetailDestBIC.Text = "BIC :"
        lciFrame3SDD_B2BEnAttenteDetailDestBIC.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3SDD_B2BEnAttenteDetailDestCodePays
        '
        lciFrame3SDD_B2BEnAttenteDetailDestCodePays.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDD_B2BEnAttenteDetailDestCodePays.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDD_B2BEnAttenteDetailDestCodePays.Control = lblFrame3SDD_B2BEnAttenteDetailDestCodePays
        lciFrame3SDD_B2BEnAttenteDetailDestCodePays.CustomizationFormText = "LayoutControlItem16"
        lciFrame3SDD_B2BEnAttenteDetailDestCodePays.Location = New System.Drawing.Point(0, 48)
        lciFrame3SDD_B2BEnAttenteDetailDestCodePays.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDD_B2BEnAttenteDetailDestCodePays.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3SDD_B2BEnAttenteDetailDestCodePays.Name = "lciFrame3SDD_B2BEnAttenteDetailDestCodePays"
        lciFrame3SDD_B2BEnAttenteDetailDestCodePays.Size = New System.Drawing.Size(445, 24)
        lciFrame3SDD_B2BEnAttenteDetailDestCodePays.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDD_B2BEnAttenteDetailDestCodePays.Text = "Code pays :"
        lciFrame3SDD_B2BEnAttenteDetailDestCodePays.TextSize = New System.Drawing.Size(128, 13)
        '
        'lcgFrame3SDD_B2BEnAttenteDetailDestDetailDest
        '
        lcgFrame3SDD_B2BEnAttenteDetailDestDetailDest.CustomizationFormText = "Détail du bénéficiaire lié au vir. euro sélectionné"
        ' The left group's rows by Location are: code 0, name 24, gap 48, account 58, IBAN 82, gap
        ' 106, address 116, address continuation 140, e-mail 164, gap 188, reference 198, and BDF
        ' country code from 222 to 246.
        lcgFrame3SDD_B2BEnAttenteDetailDestDetailDest.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3SDD_B2BEnAttenteDetailDestCodeDest, lciFrame3SDD_B2BEnAttenteDetailDestNomBenef, lciFrame3SDD_B2BEnAttenteDetailDestCompteBancaire, esiFrame3SDD_B2BEnAttenteDetailDest1, lciFrame3SDD_B2BEnAttenteDetailDestIBAN, esiFrame3SDD_B2BEnAttenteDetailDest2, lciFrame3SDD_B2BEnAttenteDetailDestAdresseBenef1, lciFrame3SDD_B2BEnAttenteDetailDestAdresseBenef2, lciFrame3SDD_B2BEnAttenteDetailDestEmail, esiFrame3SDD_B2BEnAttenteDetailDest3, lciFrame3SDD_B2BEnAttenteDetailDestReference, lciFrame3SDD_B2BEnAttenteDetailDestCodePaysBDF})
        lcgFrame3SDD_B2BEnAttenteDetailDestDetailDest.Location = New System.Drawing.Point(0, 0)
        lcgFrame3SDD_B2BEnAttenteDetailDestDetailDest.Name = "lcgFrame3SDD_B2BEnAttenteDetailDestDetailDest"
        lcgFrame3SDD_B2BEnAttenteDetailDestDetailDest.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        ' 485 by 280 holds 246 pixels of rows plus the 34-pixel overhead. Its width leaves 461 for
        ' the rows, and the filler below adds the 16 pixels that complete the column to 296.
        lcgFrame3SDD_B2BEnAttenteDetailDestDetailDest.Size = New System.Drawing.Size(485, 280)
        lcgFrame3SDD_B2BEnAttenteDetailDestDetailDest.Text = "Détail du destinataire lié au prélèvement SEPA sélectionné"
        '
        'lciFrame3SDD_B2BEnAttenteDetailDestCodeDest
        '
        lciFrame3SDD_B2BEnAttenteDetailDestCodeDest.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDD_B2BEnAttenteDetailDestCodeDest.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDD_B2BEnAttenteDetailDestCodeDest.Control = lblFrame3SDD_B2BEnAttenteDetailDestCodeDest
        lciFrame3SDD_B2BEnAttenteDetailDestCodeDest.CustomizationFormText = "LayoutControlItem1"
        ' Recipient-code row at the top of the left column.
        lciFrame3SDD_B2BEnAttenteDetailDestCodeDest.Location = New System.Drawing.Point(0, 0)
        lciFrame3SDD_B2BEnAttenteDetailDestCodeDest.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDD_B2BEnAttenteDetailDestCodeDest.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3SDD_B2BEnAttenteDetailDestCodeDest.Name = "lciFrame3SDD_B2BEnAttenteDetailDestCodeDest"
        lciFrame3SDD_B2BEnAttenteDetailDestCodeDest.Size = New System.Drawing.Size(461, 24)
        lciFrame3SDD_B2BEnAttenteDetailDestCodeDest.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDD_B2BEnAttenteDetailDestCodeDest.Text = "Code destinataire :"
        lciFrame3SDD_B2BEnAttenteDetailDestCodeDest.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3SDD_B2BEnAttenteDetailDestNomBenef
        '
        lciFrame3SDD_B2BEnAttenteDetailDestNomBenef.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDD_B2BEnAttenteDetailDestNomBenef.AppearanceItemCaption.Options.UseFont = True
        ' This row item is named NomBenef but hosts the label variable NomdEST, so search for both
        ' names when tracing the recipient-name row.
        lciFrame3SDD_B2BEnAttenteDetailDestNomBenef.Control = lblFrame3SDD_B2BEnAttenteDetailDestNomdEST
        lciFrame3SDD_B2BEnAttenteDetailDestNomBenef.CustomizationFormText = "LayoutControlItem2"
        lciFrame3SDD_B2BEnAttenteDetailDestNomBenef.Location = New System.Drawing.Point(0, 24)
        lciFrame3SDD_B2BEnAttenteDetailDestNomBenef.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDD_B2BEnAttenteDetailDestNomBenef.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3SDD_B2BEnAttenteDetailDestNomBenef.Name = "lciFrame3SDD_B2BEnAttenteDetailDestNomBenef"
        lciFrame3SDD_B2BEnAttenteDetailDestNomBenef.Size = New System.Drawing.Size(461, 24)
        lciFrame3SDD_B2BEnAttenteDetailDestNomBenef.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDD_B2BEnAttenteDetailDestNomBenef.Text = "Nom ou raison sociale :"
        lciFrame3SDD_B2BEnAttenteDetailDestNomBenef.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3SDD_B2BEnAttenteDetailDestCompteBancaire
        '
        lciFrame3SDD_B2BEnAttenteDetailDestCompteBancaire.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDD_B2BEnAttenteDetailDestCompteBancaire.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDD_B2BEnAttenteDetailDestCompteBancaire.Control = lblFrame3SDD_B2BEnAttenteDetailDestCompteBancaire
        lciFrame3SDD_B2BEnAttenteDetailDestCompteBancaire.CustomizationFormText = "LayoutControlItem3"
        ' The bank account row starts at 58: the first gap's 48 plus its height of 10.
        lciFrame3SDD_B2BEnAttenteDetailDestCompteBancaire.Location = New System.Drawing.Point(0, 58)
        lciFrame3SDD_B2BEnAttenteDetailDestCompteBancaire.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDD_B2BEnAttenteDetailDestCompteBancaire.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3SDD_B2BEnAttenteDetailDestCompteBancaire.Name = "lciFrame3SDD_B2BEnAttenteDetailDestCompteBancaire"
        lciFrame3SDD_B2BEnAttenteDetailDestCompteBancaire.Size = New System.Drawing.Size(461, 24)
        lciFrame3SDD_B2BEnAttenteDetailDestCompteBancaire.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDD_B2BEnAttenteDetailDestCompteBancaire.Text = "Compte bancaire :"
        lciFrame3SDD_B2BEnAttenteDetailDestCompteBancaire.TextSize = New System.Drawing.Size(128, 13)
        '
        'esiFrame3SDD_B2BEnAttenteDetailDest1
        '
        esiFrame3SDD_B2BEnAttenteDetailDest1.CustomizationFormText = "EmptySpaceItem3"
        ' Separators on this tab have a minimum width of 10 rather than the 1 used on the first
        ' tab; height is fixed at 10 and width is unrestricted.
        esiFrame3SDD_B2BEnAttenteDetailDest1.Location = New System.Drawing.Point(0, 48)
        esiFrame3SDD_B2BEnAttenteDetailDest1.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3SDD_B2BEnAttenteDetailDest1.MinSize = New System.Drawing.Size(10, 10)
        esiFrame3SDD_B2BEnAttenteDetailDest1.Name = "esiFrame3SDD_B2BEnAttenteDetailDest1"
        esiFrame3SDD_B2BEnAttenteDetailDest1.Size = New System.Drawing.Size(461, 10)
        esiFrame3SDD_B2BEnAttenteDetailDest1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3SDD_B2BEnAttenteDetailDest1.Text = "esiFrame3SDD_B2BEnAttenteDetailDest1"
        esiFrame3SDD_B2BEnAttenteDetailDest1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame3SDD_B2BEnAttenteDetailDestIBAN
        '
        lciFrame3SDD_B2BEnAttenteDetailDestIBAN.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDD_B2BEnAttenteDetailDestIBAN.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDD_B2BEnAttenteDetailDestIBAN.Control = lblFrame3SDD_B2BEnAttenteDetailDestIBAN
        lciFrame3SDD_B2BEnAttenteDetailDestIBAN.CustomizationFormText = "LayoutControlItem4"
        ' IBAN row at 82, directly under the account row (58 + 24).
        lciFrame3SDD_B2BEnAttenteDetailDestIBAN.Location = New System.Drawing.Point(0, 82)
        lciFrame3SDD_B2BEnAttenteDetailDestIBAN.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDD_B2BEnAttenteDetailDestIBAN.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3SDD_B2BEnAttenteDetailDestIBAN.Name = "lciFrame3SDD_B2BEnAttenteDetailDestIBAN"
        lciFrame3SDD_B2BEnAttenteDetailDestIBAN.Size = New System.Drawing.Size(461, 24)
        lciFrame3SDD_B2BEnAttenteDetailDestIBAN.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDD_B2BEnAttenteDetailDestIBAN.Text = "IBAN :"
        lciFrame3SDD_B2BEnAttenteDetailDestIBAN.TextSize = New System.Drawing.Size(128, 13)
        '
        'esiFrame3SDD_B2BEnAttenteDetailDest2
        '
        esiFrame3SDD_B2BEnAttenteDetailDest2.CustomizationFormText = "EmptySpaceItem4"
        esiFrame3SDD_B2BEnAttenteDetailDest2.Location = New System.Drawing.Point(0, 106)
        esiFrame3SDD_B2BEnAttenteDetailDest2.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3SDD_B2BEnAttenteDetailDest2.MinSize = New System.Drawing.Size(10, 10)
        esiFrame3SDD_B2BEnAttenteDetailDest2.Name = "esiFrame3SDD_B2BEnAttenteDetailDest2"
        esiFrame3SDD_B2BEnAttenteDetailDest2.Size = New System.Drawing.Size(461, 10)
        esiFrame3SDD_B2BEnAttenteDetailDest2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3SDD_B2BEnAttenteDetailDest2.Text = "esiFrame3SDD_B2BEnAttenteDetailDest2"
        esiFrame3SDD_B2BEnAttenteDetailDest2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame3SDD_B2BEnAttenteDetailDestAdresseBenef1
        '
        lciFrame3SDD_B2BEnAttenteDetailDestAdresseBenef1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDD_B2BEnAttenteDetailDestAdresseBenef1.AppearanceItemCaption.Options.UseFont = True
        ' The first address row hosts the label AdresseDest1 even though the item is named
        ' AdresseBenef1. It starts at 116, right after the second gap.
        lciFrame3SDD_B2BEnAttenteDetailDestAdresseBenef1.Control = lblFrame3SDD_B2BEnAttenteDetailDestAdresseDest1
        lciFrame3SDD_B2BEnAttenteDetailDestAdresseBenef1.CustomizationFormText = "LayoutControlItem5"
        lciFrame3SDD_B2BEnAttenteDetailDestAdresseBenef1.Location = New System.Drawing.Point(0, 116)
        lciFrame3SDD_B2BEnAttenteDetailDestAdresseBenef1.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDD_B2BEnAttenteDetailDestAdresseBenef1.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3SDD_B2BEnAttenteDetailDestAdresseBenef1.Name = "lciFrame3SDD_B2BEnAttenteDetailDestAdresseBenef1"
        lciFrame3SDD_B2BEnAttenteDetailDestAdresseBenef1.Size = New System.Drawing.Size(461, 24)
        lciFrame3SDD_B2BEnAttenteDetailDestAdresseBenef1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDD_B2BEnAttenteDetailDestAdresseBenef1.Text = "Adresse :"
        lciFrame3SDD_B2BEnAttenteDetailDestAdresseBenef1.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3SDD_B2BEnAttenteDetailDestAdresseBenef2
        '
        lciFrame3SDD_B2BEnAttenteDetailDestAdresseBenef2.Control = lblFrame3SDD_B2BEnAttenteDetailDestAdresseDest2
        lciFrame3SDD_B2BEnAttenteDetailDestAdresseBenef2.CustomizationFormText = "LayoutControlItem6"
        lciFrame3SDD_B2BEnAttenteDetailDestAdresseBenef2.Location = New System.Drawing.Point(0, 140)
        lciFrame3SDD_B2BEnAttenteDetailDestAdresseBenef2.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDD_B2BEnAttenteDetailDestAdresseBenef2.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3SDD_B2BEnAttenteDetailDestAdresseBenef2.Name = "lciFrame3SDD_B2BEnAttenteDetailDestAdresseBenef2"
        lciFrame3SDD_B2BEnAttenteDetailDestAdresseBenef2.Size = New System.Drawing.Size(461, 24)
        lciFrame3SDD_B2BEnAttenteDetailDestAdresseBenef2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' A single-space caption hides the caption but keeps the 128-pixel column, so the second
        ' address line lines up under the first. This row also sets no bold font, since it has no
        ' visible caption.
        lciFrame3SDD_B2BEnAttenteDetailDestAdresseBenef2.Text = " "
        lciFrame3SDD_B2BEnAttenteDetailDestAdresseBenef2.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3SDD_B2BEnAttenteDetailDestEmail
        '
        lciFrame3SDD_B2BEnAttenteDetailDestEmail.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDD_B2BEnAttenteDetailDestEmail.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDD_B2BEnAttenteDetailDestEmail.Control = lblFrame3SDD_B2BEnAttenteDetailDestEmail
        lciFrame3SDD_B2BEnAttenteDetailDestEmail.CustomizationFormText = "LayoutControlItem8"
        ' E-mail row at 164, after the two address lines (116 + 24 + 24).
        lciFrame3SDD_B2BEnAttenteDetailDestEmail.Location = New System.Drawing.Point(0, 164)
        lciFrame3SDD_B2BEnAttenteDetailDestEmail.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDD_B2BEnAttenteDetailDestEmail.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3SDD_B2BEnAttenteDetailDestEmail.Name = "lciFrame3SDD_B2BEnAttenteDetailDestEmail"
        lciFrame3SDD_B2BEnAttenteDetailDestEmail.Size = New System.Drawing.Size(461, 24)
        lciFrame3SDD_B2BEnAttenteDetailDestEmail.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDD_B2BEnAttenteDetailDestEmail.Text = "E-mail :"
        lciFrame3SDD_B2BEnAttenteDetailDestEmail.TextSize = New System.Drawing.Size(128, 13)
        '
        'esiFrame3SDD_B2BEnAttenteDetailDest3
        '
        esiFrame3SDD_B2BEnAttenteDetailDest3.CustomizationFormText = "EmptySpaceItem5"
        ' The last gap runs from 188 to 198 and separates the contact rows from the reference
        ' block.
        esiFrame3SDD_B2BEnAttenteDetailDest3.Location = New System.Drawing.Point(0, 188)
        esiFrame3SDD_B2BEnAttenteDetailDest3.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3SDD_B2BEnAttenteDetailDest3.MinSize = New System.Drawing.Size(10, 10)
        esiFrame3SDD_B2BEnAttenteDetailDest3.Name = "esiFrame3SDD_B2BEnAttenteDetailDest3"
        esiFrame3SDD_B2BEnAttenteDetailDest3.Size = New System.Drawing.Size(461, 10)
        esiFrame3SDD_B2BEnAttenteDetailDest3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3SDD_B2BEnAttenteDetailDest3.Text = "esiFrame3SDD_B2BEnAttenteDetailDest3"
        esiFrame3SDD_B2BEnAttenteDetailDest3.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame3SDD_B2BEnAttenteDetailDestReference
        '
        lciFrame3SDD_B2BEnAttenteDetailDestReference.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDD_B2BEnAttenteDetailDestReference.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDD_B2BEnAttenteDetailDestReference.Control = lblFrame3SDD_B2BEnAttenteDetailDestReference
        lciFrame3SDD_B2BEnAttenteDetailDestReference.CustomizationFormText = "LayoutControlItem9"
        lciFrame3SDD_B2BEnAttenteDetailDestReference.Location = New System.Drawing.Point(0, 198)
        lciFrame3SDD_B2BEnAttenteDetailDestReference.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDD_B2BEnAttenteDetailDestReference.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3SDD_B2BEnAttenteDetailDestReference.Name = "lciFrame3SDD_B2BEnAttenteDetailDestReference"
        lciFrame3SDD_B2BEnAttenteDetailDestReference.Size = New System.Drawing.Size(461, 24)
        lciFrame3SDD_B2BEnAttenteDetailDestReference.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDD_B2BEnAttenteDetailDestReference.Text = "Référence :"
        lciFrame3SDD_B2BEnAttenteDetailDestReference.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3SDD_B2BEnAttenteDetailDestCodePaysBDF
        '
        lciFrame3SDD_B2BEnAttenteDetailDestCodePaysBDF.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDD_B2BEnAttenteDetailDestCodePaysBDF.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDD_B2BEnAttenteDetailDestCodePaysBDF.Control = lblFrame3SDD_B2BEnAttenteDetailDestCodePaysBDF
        lciFrame3SDD_B2BEnAttenteDetailDestCodePaysBDF.CustomizationFormText = "LayoutControlItem10"
        ' The BDF country-code row is the bottom row of the left group, from 222 to 246.
        lciFrame3SDD_B2BEnAttenteDetailDestCodePaysBDF.Location = New System.Drawing.Point(0, 222)
        lciFrame3SDD_B2BEnAttenteDetailDestCodePaysBDF.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDD_B2BEnAttenteDetailDestCodePaysBDF.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3SDD_B2BEnAttenteDetailDestCodePaysBDF.Name = "lciFrame3SDD_B2BEnAttenteDetailDestCodePaysBDF"
        lciFrame3SDD_B2BEnAttenteDetailDestCodePaysBDF.Size = New System.Drawing.Size(461, 24)
        lciFrame3SDD_B2BEnAttenteDetailDestCodePaysBDF.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDD_B2BEnAttenteDetailDestCodePaysBDF.Text = "Code pays BDF :"
        lciFrame3SDD_B2BEnAttenteDetailDestCodePaysBDF.TextSize = New System.Drawing.Size(128, 13)

        ' Panel de la frame3
        pcFrame3SDD_B2BEnAttente.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The panel wraps the whole tab control, so adding or removing this one panel brings the
        ' full two-tab detail in or out of the host.
        pcFrame3SDD_B2BEnAttente.Controls.Add(xtcFrame3SDD_B2BEnAttente)
        ' Fill docking makes the panel take the host's whole client area, and the tab control
        ' inside fills the panel in turn.
        pcFrame3SDD_B2BEnAttente.Dock = System.Windows.Forms.DockStyle.Fill
        pcFrame3SDD_B2BEnAttente.Location = New System.Drawing.Point(0, 0)
        pcFrame3SDD_B2BEnAttente.Name = "pcFrame3SDD_B2BEnAttente"
        ' Same 967 by 325 starting size as the tab control, so the two agree before the first real
        ' layout pass.
        pcFrame3SDD_B2BEnAttente.Size = New System.Drawing.Size(967, 325)
        pcFrame3SDD_B2BEnAttente.TabIndex = 2

        ' Attaching the panel to the host is what makes the detail appear on the main form. It
        ' happens while both are still suspended and before any EndInit, so the first real layout
        ' runs with every property already set.
        gfrmMainForm.kpFrame3_B2B1.Controls.Add(pcFrame3SDD_B2BEnAttente)

        ' EndInit calls now close the initialization opened above, in the same order as the
        ' BeginInit calls. Each component applies the settings it deferred, starting with the tab
        ' control.
        CType(xtcFrame3SDD_B2BEnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        ' Inner containers resume with False, so they do not lay out yet. The single layout pass
        ' is triggered at the top by the panel's and host's ResumeLayout(True).
        xtcFrame3SDD_B2BEnAttente.ResumeLayout(False)
        xtpFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B.ResumeLayout(False)
        ' Ending the layout control's initialization is the point where it applies its items'
        ' locations and constraints to the bound labels and the memo.
        CType(lcFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B, System.ComponentModel.ISupportInitialize).EndInit()
        lcFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B.ResumeLayout(False)
        ' The memo's settings held in Properties take effect here, including the read-only state
        ' and the background rule.
        CType(meFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BMotif.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BCodeEco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BCodePays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BReference, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BExecutionPrev, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BEquivalent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BMontant, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BMotif, System.ComponentModel.ISupportInitialize).EndInit()
        ' The recipient tab goes through the same sequence: page, layout control, root group,
        ' fillers, splitter, both groups and every row.
        xtpFrame3SDD_B2BEnAttenteDetailDest.ResumeLayout(False)
        CType(lcFrame3SDD_B2BEnAttenteDetailDest, System.ComponentModel.ISupportInitialize).EndInit()
        lcFrame3SDD_B2BEnAttenteDetailDest.ResumeLayout(False)
        CType(lcgFrame3SDD_B2BEnAttenteDetailDest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SDD_B2BEnAttenteDetailDest4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(siFrame3SDD_B2BEnAttente1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SDD_B2BEnAttenteDetailDest5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3SDD_B2BEnAttenteDetailDestDetailBanque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDD_B2BEnAttenteDetailDestNomBanque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDD_B2BEnAttenteDetailDestBIC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDD_B2BEnAttenteDetailDestCodePays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3SDD_B2BEnAttenteDetailDestDetailDest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDD_B2BEnAttenteDetailDestCodeDest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDD_B2BEnAttenteDetailDestNomBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDD_B2BEnAttenteDetailDestCompteBancaire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SDD_B2BEnAttenteDetailDest1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDD_B2BEnAttenteDetailDestIBAN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SDD_B2BEnAttenteDetailDest2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDD_B2BEnAttenteDetailDestAdresseBenef1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDD_B2BEnAttenteDetailDestAdresseBenef2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDD_B2BEnAttenteDetailDestEmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SDD_B2BEnAttenteDetailDest3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDD_B2BEnAttenteDetailDestReference, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDD_B2BEnAttenteDetailDestCodePaysBDF, System.ComponentModel.ISupportInitialize).EndInit()
        ' The panel ends initialization last among the new components, just before the layout
        ' passes are requested.
        CType(pcFrame3SDD_B2BEnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        ' True makes the panel lay out immediately, now that every child is initialized.
        pcFrame3SDD_B2BEnAttente.ResumeLayout(True)
        ' The host resumes last with True, so the docked panel is sized to the host and everything
        ' inside it is arranged in one pass.
        gfrmMainForm.kpFrame3_B2B1.ResumeLayout(True)

        ' End ----------- Frame3 -------------

    End Sub

End Module
