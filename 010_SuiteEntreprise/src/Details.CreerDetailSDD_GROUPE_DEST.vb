' Builds a read-only detail panel for the selected recipient of a SEPA direct-debit group and
' docks it inside gfrmMainForm.kpFrame3_SDD4. A tab control with headers on the right holds two
' pages, each laid out by its own LayoutControl in two columns: recipient identity beside bank
' details, then debit details beside scheduling. Every value sits in a LabelControl or a read-only
' MemoEdit whose Text is never set here, so the panel starts blank. The routine follows the
' designer pattern: create every object, freeze initialisation and layout, set properties, attach
' to the host, then unfreeze.
Imports System
Imports System.ComponentModel
Imports System.Data.OleDb
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Data
Imports System.Runtime.InteropServices.Marshal
Imports DevExpress.XtraTab
Imports DevExpress.XtraTree

Partial Module Details

    ''' <summary>
    ''' Takes no arguments and returns nothing; its whole effect is to assign the module-level
    ''' control variables and add one new panel to kpFrame3_SDD4. Each call builds a complete fresh
    ''' tree of controls, overwrites the module variables that held the previous tree, and adds
    ''' another panel to the host's Controls collection. Code that later writes into these labels
    ''' reaches them through the module variables, so it only sees the controls from the most recent
    ''' call.
    ''' </summary>
    Public Sub CreerDetailSDD_GROUPE_DEST()
        '*********************************************
        'Création du contrôle pour le prélèvement SEPA
        '*********************************************
        xctFrame3SDDGroupeDeDest = New DevExpress.XtraTab.XtraTabControl()
        ' Every object is created before any property is set. Later assignments cross-reference
        ' one another, for example a layout item's Control pointing at a label, or a layout
        ' control's Root pointing at a group, and both ends must already exist for these
        ' assignments to work.
        xtpFrame3SDDGroupeDeDestDetailDestinataire = New DevExpress.XtraTab.XtraTabPage()
        lcFrame3SDDGroupeDeDestDetailDest = New DevExpress.XtraLayout.LayoutControl()
        lblFrame3SDDGroupeDeDestDetailDestEmail = New DevExpress.XtraEditors.LabelControl()
        lblFrame3SDDGroupeDeDestDetailDestCodePays = New DevExpress.XtraEditors.LabelControl()
        lblFrame3SDDGroupeDeDestDetailDestBIC = New DevExpress.XtraEditors.LabelControl()
        lblFrame3SDDGroupeDeDestDetailDestNomBanque = New DevExpress.XtraEditors.LabelControl()
        lblFrame3SDDGroupeDeDestDetailDestCodePaysBDF = New DevExpress.XtraEditors.LabelControl()
        lblFrame3SDDGroupeDeDestDetailDestAdresseDest2 = New DevExpress.XtraEditors.LabelControl()
        lblFrame3SDDGroupeDeDestDetailDestAdresseDest1 = New DevExpress.XtraEditors.LabelControl()
        lblFrame3SDDGroupeDeDestDetailDestNomDest = New DevExpress.XtraEditors.LabelControl()
        lblFrame3SDDGroupeDeDestDetailDestCodeDest = New DevExpress.XtraEditors.LabelControl()
        ' Root group of the first page. It owns the identity group, the bank group, the splitter
        ' between them and the filler strip below them, so those four items are created here even
        ' though they only get their geometry further down.
        lcgFrame3SDDGroupeDeDestDetailDest = New DevExpress.XtraLayout.LayoutControlGroup()
        esiFrame3SDDGroupeDeDestDetailDest4 = New DevExpress.XtraLayout.EmptySpaceItem()
        lcgFrame3SDDGroupeDeDestDetailDestDetailDest = New DevExpress.XtraLayout.LayoutControlGroup()
        lciFrame3SDDGroupeDeDestDetailDestCodeDest = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3SDDGroupeDeDestDetailDestNomDest = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3SDDGroupeDeDestDetailDestAdresseDest1 = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3SDDGroupeDeDestDetailDestAdresseDest2 = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3SDDGroupeDeDestDetailDestCodePaysBDF = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3SDDGroupeDeDestDetailDestEmail = New DevExpress.XtraLayout.LayoutControlItem()
        lcgFrame3SDDGroupeDeDestDetailDestDetailBanque = New DevExpress.XtraLayout.LayoutControlGroup()
        lciFrame3SDDGroupeDeDestDetailDestNomBanque = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3SDDGroupeDeDestDetailDestBIC = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3SDDGroupeDeDestDetailDestCodePays = New DevExpress.XtraLayout.LayoutControlItem()
        esiFrame3SDDGroupeDeDestDetailDest1 = New DevExpress.XtraLayout.EmptySpaceItem()
        ' A SplitterItem is a draggable bar in the layout. The first page gets one between its two
        ' columns, and the second page gets its own (siFrame3SDDGroupeDeDest2), so the user can
        ' widen either column at runtime.
        siFrame3SDDGroupeDeDest1 = New DevExpress.XtraLayout.SplitterItem()
        ' Second tab page. It is built with the same recipe as the first: a page, one docked
        ' LayoutControl, a root group without borders, two captioned groups separated by a
        ' splitter, and empty-space items that pad the columns to full height.
        xtpFrame3SDDGroupeDeDestDetailEuroprel = New DevExpress.XtraTab.XtraTabPage()
        ' Despite its name, this layout control is placed on the debit-detail page
        ' (xtpFrame3SDDGroupeDeDestDetailEuroprel), not on the recipient page. Every
        ' StyleController and Root assignment below for the second page points at this object.
        lcFrame3SDDGroupeDeDestDestinataire = New DevExpress.XtraLayout.LayoutControl()
        lblFrame3SDDGroupeDeDestDetailEuroprelDateDernierEuroPrel = New DevExpress.XtraEditors.LabelControl()
        lblFrame3SDDGroupeDeDestDetailEuroprelNBEuroPrel = New DevExpress.XtraEditors.LabelControl()
        lblFrame3SDDGroupeDeDestDetailEuroprelEuroPrelPermanent = New DevExpress.XtraEditors.LabelControl()
        lblFrame3SDDGroupeDeDestDetailEuroprelPeriodicite = New DevExpress.XtraEditors.LabelControl()
        ' The reason ("Motif") uses a MemoEdit rather than a label, because it may run over
        ' several lines. It is the only editor in the panel; every other value is a LabelControl.
        meFrame3SDDGroupeDeDestDetailEuroprelMotif = New DevExpress.XtraEditors.MemoEdit()
        lblFrame3SDDGroupeDeDestDetailEuroprelReference = New DevExpress.XtraEditors.LabelControl()
        lblFrame3SDDGroupeDeDestDetailEuroprelIBAN = New DevExpress.XtraEditors.LabelControl()
        lblFrame3SDDGroupeDeDestDetailEuroprelDatePremierPrel = New DevExpress.XtraEditors.LabelControl()
        lblFrame3SDDGroupeDeDestDetailEuroprelCompteBancaire = New DevExpress.XtraEditors.LabelControl()
        lblFrame3SDDGroupeDeDestDetailEuroprelEquivalent = New DevExpress.XtraEditors.LabelControl()
        lblFrame3SDDGroupeDeDestDetailEuroprelMontant = New DevExpress.XtraEditors.LabelControl()
        lcgFrame3SDDGroupeDeDestDestinataire = New DevExpress.XtraLayout.LayoutControlGroup()
        esiFrame3SDDGroupeDeDestDetailDest5 = New DevExpress.XtraLayout.EmptySpaceItem()
        lcgFrame3SDDGroupeDeDestDetailEuroprelDetail = New DevExpress.XtraLayout.LayoutControlGroup()
        lciFrame3SDDGroupeDeDestDetailEuroprelReference = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3SDDGroupeDeDestDetailEuroprelIBAN = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3SDDGroupeDeDestDetailEuroprelCompteBancaire = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3SDDGroupeDeDestDetailEuroprelEquivalent = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3SDDGroupeDeDestDetailEuroprelMontant = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3SDDGroupeDeDestDetailEuroprelMotif = New DevExpress.XtraLayout.LayoutControlItem()
        siFrame3SDDGroupeDeDest2 = New DevExpress.XtraLayout.SplitterItem()
        esiFrame3SDDGroupeDeDestDetailDest6 = New DevExpress.XtraLayout.EmptySpaceItem()
        lcgFrame3SDDGroupeDeDestDetailEuroprelAutomatisation = New DevExpress.XtraLayout.LayoutControlGroup()
        lciFrame3SDDGroupeDeDestDetailEuroprelDateDernierEuroPrel = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3SDDGroupeDeDestDetailEuroprelNBEuroPrel = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3SDDGroupeDeDestDetailEuroprelEuroPrelPermanent = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3SDDGroupeDeDestDetailEuroprelDatePremierPrel = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3SDDGroupeDeDestDetailEuroprelPeriodicite = New DevExpress.XtraLayout.LayoutControlItem()
        ' Outer borderless panel. It wraps the tab control, and it is the only object this routine
        ' adds directly to the host container.
        pcFrame3SDDGroupeDeDest = New DevExpress.XtraEditors.PanelControl()
        ' The ISupportInitialize.BeginInit calls from here on tell each component to postpone work
        ' that depends on several properties until its matching EndInit. Without them, every
        ' individual Size or Location assignment could trigger intermediate recalculation against
        ' half-configured neighbours.
        CType(xctFrame3SDDGroupeDeDest, System.ComponentModel.ISupportInitialize).BeginInit()
        ' SuspendLayout on each container stops WinForms from running layout logic while children
        ' are added and resized. The matching ResumeLayout calls near the end must all be reached,
        ' or the containers keep deferring layout.
        xctFrame3SDDGroupeDeDest.SuspendLayout()
        xtpFrame3SDDGroupeDeDestDetailDestinataire.SuspendLayout()
        CType(lcFrame3SDDGroupeDeDestDetailDest, System.ComponentModel.ISupportInitialize).BeginInit()
        lcFrame3SDDGroupeDeDestDetailDest.SuspendLayout()
        CType(lcgFrame3SDDGroupeDeDestDetailDest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SDDGroupeDeDestDetailDest4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3SDDGroupeDeDestDetailDestDetailDest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDDGroupeDeDestDetailDestCodeDest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDDGroupeDeDestDetailDestNomDest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDDGroupeDeDestDetailDestAdresseDest1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDDGroupeDeDestDetailDestAdresseDest2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDDGroupeDeDestDetailDestCodePaysBDF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDDGroupeDeDestDetailDestEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3SDDGroupeDeDestDetailDestDetailBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDDGroupeDeDestDetailDestNomBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDDGroupeDeDestDetailDestBIC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDDGroupeDeDestDetailDestCodePays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SDDGroupeDeDestDetailDest1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(siFrame3SDDGroupeDeDest1, System.ComponentModel.ISupportInitialize).BeginInit()
        xtpFrame3SDDGroupeDeDestDetailEuroprel.SuspendLayout()
        CType(lcFrame3SDDGroupeDeDestDestinataire, System.ComponentModel.ISupportInitialize).BeginInit()
        lcFrame3SDDGroupeDeDestDestinataire.SuspendLayout()
        ' A MemoEdit keeps its editor settings in a separate Properties object, which has its own
        ' initialisation cycle. That object is wrapped in BeginInit/EndInit alongside the editor's
        ' other components.
        CType(meFrame3SDDGroupeDeDestDetailEuroprelMotif.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3SDDGroupeDeDestDestinataire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SDDGroupeDeDestDetailDest5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3SDDGroupeDeDestDetailEuroprelDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDDGroupeDeDestDetailEuroprelReference, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDDGroupeDeDestDetailEuroprelIBAN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDDGroupeDeDestDetailEuroprelCompteBancaire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDDGroupeDeDestDetailEuroprelEquivalent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDDGroupeDeDestDetailEuroprelMontant, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDDGroupeDeDestDetailEuroprelMotif, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(siFrame3SDDGroupeDeDest2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SDDGroupeDeDestDetailDest6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3SDDGroupeDeDestDetailEuroprelAutomatisation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDDGroupeDeDestDetailEuroprelDateDernierEuroPrel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDDGroupeDeDestDetailEuroprelNBEuroPrel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDDGroupeDeDestDetailEuroprelEuroPrelPermanent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDDGroupeDeDestDetailEuroprelDatePremierPrel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDDGroupeDeDestDetailEuroprelPeriodicite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcFrame3SDDGroupeDeDest, System.ComponentModel.ISupportInitialize).BeginInit()
        pcFrame3SDDGroupeDeDest.SuspendLayout()
        ' The host container belongs to the main form, not to this module, yet it is suspended as
        ' well. Adding the outer panel therefore does not trigger a layout pass on the form until
        ' the routine is finished.
        gfrmMainForm.kpFrame3_SDD4.SuspendLayout()
        '
        'xctFrame3SDDGroupeDeDest
        '
        xctFrame3SDDGroupeDeDest.Dock = System.Windows.Forms.DockStyle.Fill
        ' Putting the tab headers on the right edge leaves the full height for page content, which
        ' is limited to 215 pixels here.
        xctFrame3SDDGroupeDeDest.HeaderLocation = DevExpress.XtraTab.TabHeaderLocation.Right
        xctFrame3SDDGroupeDeDest.Location = New System.Drawing.Point(0, 0)
        xctFrame3SDDGroupeDeDest.Name = "xctFrame3SDDGroupeDeDest"
        ' The recipient page is selected when the panel is built, so it is the page that appears
        ' first.
        xctFrame3SDDGroupeDeDest.SelectedTabPage = xtpFrame3SDDGroupeDeDestDetailDestinataire
        ' These are design-time sizes only. The tab control, the panels and both layout controls
        ' are docked with Fill, so their real size follows the host at runtime. The page sizes are
        ' 8 pixels narrower (972 − 964) and 29 pixels shorter (244 − 215) than the tab control,
        ' which accounts for the tab control's own frame and header area.
        xctFrame3SDDGroupeDeDest.Size = New System.Drawing.Size(972, 244)
        xctFrame3SDDGroupeDeDest.TabIndex = 0
        ' The order in this array sets the order of the tab headers: recipient detail first, debit
        ' detail second.
        xctFrame3SDDGroupeDeDest.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {xtpFrame3SDDGroupeDeDestDetailDestinataire, xtpFrame3SDDGroupeDeDestDetailEuroprel})
        '
        'xtpFrame3SDDGroupeDeDestDetailDestinataire
        '
        xtpFrame3SDDGroupeDeDestDetailDestinataire.Controls.Add(lcFrame3SDDGroupeDeDestDetailDest)
        xtpFrame3SDDGroupeDeDestDetailDestinataire.Name = "xtpFrame3SDDGroupeDeDestDetailDestinataire"
        ' Both pages are 964 by 215, and every width and height inside the two layout trees below
        ' adds up to exactly those figures.
        xtpFrame3SDDGroupeDeDestDetailDestinataire.Size = New System.Drawing.Size(964, 215)
        xtpFrame3SDDGroupeDeDestDetailDestinataire.Text = "Détail du destinataire sélectionné"
        '
        'lcFrame3SDDGroupeDeDestDetailDest
        '
        lcFrame3SDDGroupeDeDestDetailDest.AllowCustomizationMenu = False
        ' All nine value labels are made children of the layout control before the layout items
        ' bind to them. A LayoutControlItem can only position a control that belongs to its own
        ' LayoutControl.
        lcFrame3SDDGroupeDeDestDetailDest.Controls.Add(lblFrame3SDDGroupeDeDestDetailDestEmail)
        lcFrame3SDDGroupeDeDestDetailDest.Controls.Add(lblFrame3SDDGroupeDeDestDetailDestCodePays)
        lcFrame3SDDGroupeDeDestDetailDest.Controls.Add(lblFrame3SDDGroupeDeDestDetailDestBIC)
        lcFrame3SDDGroupeDeDestDetailDest.Controls.Add(lblFrame3SDDGroupeDeDestDetailDestNomBanque)
        lcFrame3SDDGroupeDeDestDetailDest.Controls.Add(lblFrame3SDDGroupeDeDestDetailDestCodePaysBDF)
        lcFrame3SDDGroupeDeDestDetailDest.Controls.Add(lblFrame3SDDGroupeDeDestDetailDestAdresseDest2)
        lcFrame3SDDGroupeDeDestDetailDest.Controls.Add(lblFrame3SDDGroupeDeDestDetailDestAdresseDest1)
        lcFrame3SDDGroupeDeDestDetailDest.Controls.Add(lblFrame3SDDGroupeDeDestDetailDestNomDest)
        lcFrame3SDDGroupeDeDestDetailDest.Controls.Add(lblFrame3SDDGroupeDeDestDetailDestCodeDest)
        ' Docking with Fill lets the layout control take over the whole page. The layout engine
        ' then redistributes the 964 by 215 design size whenever the page is resized.
        lcFrame3SDDGroupeDeDestDetailDest.Dock = System.Windows.Forms.DockStyle.Fill
        lcFrame3SDDGroupeDeDestDetailDest.Location = New System.Drawing.Point(0, 0)
        lcFrame3SDDGroupeDeDestDetailDest.Name = "lcFrame3SDDGroupeDeDestDetailDest"
        ' The root group is the top of the layout tree. All items reach the screen only through
        ' this group, its child groups, and their items.
        lcFrame3SDDGroupeDeDestDetailDest.Root = lcgFrame3SDDGroupeDeDestDetailDest
        lcFrame3SDDGroupeDeDestDetailDest.Size = New System.Drawing.Size(964, 215)
        ' TabIndex here and on the labels orders keyboard navigation. The label indexes (4, 5, 8,
        ' 9, 13, 14, 18, 19, 20) do not follow the on-screen rows, so they are not a guide to
        ' visual order.
        lcFrame3SDDGroupeDeDestDetailDest.TabIndex = 3
        lcFrame3SDDGroupeDeDestDetailDest.Text = "LayoutControl1"
        '
        'lblFrame3SDDGroupeDeDestDetailDestEmail
        '
        lblFrame3SDDGroupeDeDestDetailDestEmail.Location = New System.Drawing.Point(146, 128)
        lblFrame3SDDGroupeDeDestDetailDestEmail.Name = "lblFrame3SDDGroupeDeDestDetailDestEmail"
        lblFrame3SDDGroupeDeDestDetailDestEmail.Size = New System.Drawing.Size(335, 20)
        ' Setting StyleController to the layout control makes the label take its appearance
        ' defaults from that control. The same applies to every other label and to the memo, each
        ' tied to its own page's layout control.
        lblFrame3SDDGroupeDeDestDetailDestEmail.StyleController = lcFrame3SDDGroupeDeDestDetailDest
        lblFrame3SDDGroupeDeDestDetailDestEmail.TabIndex = 20
        '
        'lblFrame3SDDGroupeDeDestDetailDestCodePays
        '
        lblFrame3SDDGroupeDeDestDetailDestCodePays.Location = New System.Drawing.Point(646, 80)
        lblFrame3SDDGroupeDeDestDetailDestCodePays.Name = "lblFrame3SDDGroupeDeDestDetailDestCodePays"
        ' This label is 21 pixels tall rather than 20, because its row in the bank group is 25
        ' pixels high instead of 24. In every row the label is 4 pixels shorter than its row.
        lblFrame3SDDGroupeDeDestDetailDestCodePays.Size = New System.Drawing.Size(304, 21)
        lblFrame3SDDGroupeDeDestDetailDestCodePays.StyleController = lcFrame3SDDGroupeDeDestDetailDest
        lblFrame3SDDGroupeDeDestDetailDestCodePays.TabIndex = 19
        '
        'lblFrame3SDDGroupeDeDestDetailDestBIC
        '
        lblFrame3SDDGroupeDeDestDetailDestBIC.Location = New System.Drawing.Point(646, 56)
        lblFrame3SDDGroupeDeDestDetailDestBIC.Name = "lblFrame3SDDGroupeDeDestDetailDestBIC"
        lblFrame3SDDGroupeDeDestDetailDestBIC.Size = New System.Drawing.Size(304, 20)
        lblFrame3SDDGroupeDeDestDetailDestBIC.StyleController = lcFrame3SDDGroupeDeDestDetailDest
        lblFrame3SDDGroupeDeDestDetailDestBIC.TabIndex = 18
        '
        'lblFrame3SDDGroupeDeDestDetailDestNomBanque
        '
        lblFrame3SDDGroupeDeDestDetailDestNomBanque.Location = New System.Drawing.Point(646, 32)
        lblFrame3SDDGroupeDeDestDetailDestNomBanque.Name = "lblFrame3SDDGroupeDeDestDetailDestNomBanque"
        lblFrame3SDDGroupeDeDestDetailDestNomBanque.Size = New System.Drawing.Size(304, 20)
        lblFrame3SDDGroupeDeDestDetailDestNomBanque.StyleController = lcFrame3SDDGroupeDeDestDetailDest
        lblFrame3SDDGroupeDeDestDetailDestNomBanque.TabIndex = 14
        '
        'lblFrame3SDDGroupeDeDestDetailDestCodePaysBDF
        '
        lblFrame3SDDGroupeDeDestDetailDestCodePaysBDF.Location = New System.Drawing.Point(146, 152)
        ' This label sits at y 152 while the e-mail label sits at y 128. On screen the country
        ' code is therefore the last row of the left column, below the e-mail, even though both
        ' appear in a different order in the item lists.
        lblFrame3SDDGroupeDeDestDetailDestCodePaysBDF.Name = "lblFrame3SDDGroupeDeDestDetailDestCodePaysBDF"
        lblFrame3SDDGroupeDeDestDetailDestCodePaysBDF.Size = New System.Drawing.Size(335, 20)
        lblFrame3SDDGroupeDeDestDetailDestCodePaysBDF.StyleController = lcFrame3SDDGroupeDeDestDetailDest
        lblFrame3SDDGroupeDeDestDetailDestCodePaysBDF.TabIndex = 13
        '
        'lblFrame3SDDGroupeDeDestDetailDestAdresseDest2
        '
        lblFrame3SDDGroupeDeDestDetailDestAdresseDest2.Location = New System.Drawing.Point(146, 104)
        lblFrame3SDDGroupeDeDestDetailDestAdresseDest2.Name = "lblFrame3SDDGroupeDeDestDetailDestAdresseDest2"
        lblFrame3SDDGroupeDeDestDetailDestAdresseDest2.Size = New System.Drawing.Size(335, 20)
        lblFrame3SDDGroupeDeDestDetailDestAdresseDest2.StyleController = lcFrame3SDDGroupeDeDestDetailDest
        lblFrame3SDDGroupeDeDestDetailDestAdresseDest2.TabIndex = 9
        '
        'lblFrame3SDDGroupeDeDestDetailDestAdresseDest1
        '
        lblFrame3SDDGroupeDeDestDetailDestAdresseDest1.Location = New System.Drawing.Point(146, 80)
        lblFrame3SDDGroupeDeDestDetailDestAdresseDest1.Name = "lblFrame3SDDGroupeDeDestDetailDestAdresseDest1"
        lblFrame3SDDGroupeDeDestDetailDestAdresseDest1.Size = New System.Drawing.Size(335, 20)
        lblFrame3SDDGroupeDeDestDetailDestAdresseDest1.StyleController = lcFrame3SDDGroupeDeDestDetailDest
        lblFrame3SDDGroupeDeDestDetailDestAdresseDest1.TabIndex = 8
        '
        'lblFrame3SDDGroupeDeDestDetailDestNomDest
        '
        lblFrame3SDDGroupeDeDestDetailDestNomDest.Location = New System.Drawing.Point(146, 56)
        lblFrame3SDDGroupeDeDestDetailDestNomDest.Name = "lblFrame3SDDGroupeDeDestDetailDestNomDest"
        lblFrame3SDDGroupeDeDestDetailDestNomDest.Size = New System.Drawing.Size(335, 20)
        lblFrame3SDDGroupeDeDestDetailDestNomDest.StyleController = lcFrame3SDDGroupeDeDestDetailDest
        lblFrame3SDDGroupeDeDestDetailDestNomDest.TabIndex = 5
        '
        'lblFrame3SDDGroupeDeDestDetailDestCodeDest
        '
        lblFrame3SDDGroupeDeDestDetailDestCodeDest.Location = New System.Drawing.Point(146, 32)
        lblFrame3SDDGroupeDeDestDetailDestCodeDest.Name = "lblFrame3SDDGroupeDeDestDetailDestCodeDest"
        lblFrame3SDDGroupeDeDestDetailDestCodeDest.Size = New System.Drawing.Size(335, 20)
        lblFrame3SDDGroupeDeDestDetailDestCodeDest.StyleController = lcFrame3SDDGroupeDeDestDetailDest
        lblFrame3SDDGroupeDeDestDetailDestCodeDest.TabIndex = 4
        '
        'lcgFrame3SDDGroupeDeDestDetailDest
        '
        lcgFrame3SDDGroupeDeDestDetailDest.CustomizationFormText = "Root"
        ' Hiding the root group's border and caption (also see TextVisible below) leaves only the
        ' two titled inner groups visible as frames.
        lcgFrame3SDDGroupeDeDestDetailDest.GroupBordersVisible = False
        ' The root's children fill the page exactly. Horizontally, the identity group (0 to 495),
        ' the 5-pixel splitter (495 to 500) and the bank group (500 to 964) give 495 + 5 + 464 =
        ' 964. Vertically, the groups are 178 tall and the filler strip below them is 37 tall, so
        ' 178 + 37 = 215.
        lcgFrame3SDDGroupeDeDestDetailDest.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiFrame3SDDGroupeDeDestDetailDest4, lcgFrame3SDDGroupeDeDestDetailDestDetailDest, lcgFrame3SDDGroupeDeDestDetailDestDetailBanque, siFrame3SDDGroupeDeDest1})
        lcgFrame3SDDGroupeDeDestDetailDest.Location = New System.Drawing.Point(0, 0)
        lcgFrame3SDDGroupeDeDestDetailDest.Name = "Root"
        ' A one-pixel padding and zero spacing keep the groups almost flush with the page edges.
        ' The item coordinates below assume these values, so changing them would shift every
        ' position.
        lcgFrame3SDDGroupeDeDestDetailDest.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        lcgFrame3SDDGroupeDeDestDetailDest.Size = New System.Drawing.Size(964, 215)
        lcgFrame3SDDGroupeDeDestDetailDest.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3SDDGroupeDeDestDetailDest.Text = "Root"
        lcgFrame3SDDGroupeDeDestDetailDest.TextVisible = False
        '
        'esiFrame3SDDGroupeDeDestDetailDest4
        '
        esiFrame3SDDGroupeDeDestDetailDest4.CustomizationFormText = "EmptySpaceItem2"
        ' This filler takes the strip under both columns, from y 178 down to 215 (37 pixels),
        ' across the full 964 width. Because it can shrink to the 1 by 1 pixel minimum set in the
        ' next line, it absorbs changes in page height while the groups above keep their fixed row
        ' heights.
        esiFrame3SDDGroupeDeDestDetailDest4.Location = New System.Drawing.Point(0, 178)
        esiFrame3SDDGroupeDeDestDetailDest4.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3SDDGroupeDeDestDetailDest4.Name = "esiFrame3SDDGroupeDeDestDetailDest4"
        esiFrame3SDDGroupeDeDestDetailDest4.Size = New System.Drawing.Size(964, 37)
        ' With SizeConstraintsType Custom the layout engine uses the MinSize and MaxSize set on
        ' the item instead of sizes derived from its content. Every item in this routine that sets
        ' MinSize or MaxSize uses Custom for this reason.
        esiFrame3SDDGroupeDeDestDetailDest4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3SDDGroupeDeDestDetailDest4.Text = "esiFrame3SDDGroupeDeDestDetailDest4"
        esiFrame3SDDGroupeDeDestDetailDest4.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgFrame3SDDGroupeDeDestDetailDestDetailDest
        '
        lcgFrame3SDDGroupeDeDestDetailDestDetailDest.CustomizationFormText = "Détail du bénéficiaire lié au vir. euro sélectionné"
        ' The order in this list does not decide where the items appear; each item's Location
        ' does. The rows run: code at 0, name at 24, address at 48, second address line at 72,
        ' e-mail at 96, country code at 120.
        lcgFrame3SDDGroupeDeDestDetailDestDetailDest.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3SDDGroupeDeDestDetailDestCodeDest, lciFrame3SDDGroupeDeDestDetailDestNomDest, lciFrame3SDDGroupeDeDestDetailDestAdresseDest1, lciFrame3SDDGroupeDeDestDetailDestAdresseDest2, lciFrame3SDDGroupeDeDestDetailDestCodePaysBDF, lciFrame3SDDGroupeDeDestDetailDestEmail})
        lcgFrame3SDDGroupeDeDestDetailDestDetailDest.Location = New System.Drawing.Point(0, 0)
        lcgFrame3SDDGroupeDeDestDetailDestDetailDest.Name = "lcgFrame3SDDGroupeDeDestDetailDestDetailDest"
        ' A padding of 9 on the left and right gives each item a width 24 pixels less than its
        ' group: 495 − 24 = 471 here. The same gap appears in the other groups: 464 → 440, 512 →
        ' 488, 447 → 423.
        lcgFrame3SDDGroupeDeDestDetailDestDetailDest.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        ' The height is 178 because six rows of 24 take 144 pixels, and the group caption, frame
        ' and padding take the remaining 34. The other groups keep the same 34-pixel overhead: 73
        ' + 71 + 34 = 178 for the bank group, 174 + 34 = 208 and 121 + 34 = 155 on the second
        ' page.
        lcgFrame3SDDGroupeDeDestDetailDestDetailDest.Size = New System.Drawing.Size(495, 178)
        lcgFrame3SDDGroupeDeDestDetailDestDetailDest.Text = "Détail du destinataire"
        '
        'lciFrame3SDDGroupeDeDestDetailDestCodeDest
        '
        lciFrame3SDDGroupeDeDestDetailDestCodeDest.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDDGroupeDeDestDetailDestCodeDest.AppearanceItemCaption.Options.UseFont = True
        ' Binding the item to its label is what places the label. The label's Location and Size
        ' written earlier are then recalculated by the layout engine from the item's position, its
        ' caption width and its padding.
        lciFrame3SDDGroupeDeDestDetailDestCodeDest.Control = lblFrame3SDDGroupeDeDestDetailDestCodeDest
        lciFrame3SDDGroupeDeDestDetailDestCodeDest.CustomizationFormText = "LayoutControlItem1"
        lciFrame3SDDGroupeDeDestDetailDestCodeDest.Location = New System.Drawing.Point(0, 0)
        ' A MaxSize width of 0 leaves the width unconstrained, while the height is pinned at 24
        ' because MinSize and MaxSize share that height. The row can stretch sideways with the
        ' splitter but never grows taller.
        lciFrame3SDDGroupeDeDestDetailDestCodeDest.MaxSize = New System.Drawing.Size(0, 24)
        ' The minimum width of 330 stops the splitter from squeezing this row below that value.
        ' Together with the other rows of this group, it sets the minimum width of the left
        ' column.
        lciFrame3SDDGroupeDeDestDetailDestCodeDest.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3SDDGroupeDeDestDetailDestCodeDest.Name = "lciFrame3SDDGroupeDeDestDetailDestCodeDest"
        lciFrame3SDDGroupeDeDestDetailDestCodeDest.Size = New System.Drawing.Size(471, 24)
        lciFrame3SDDGroupeDeDestDetailDestCodeDest.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDDGroupeDeDestDetailDestCodeDest.Text = "Code destinataire :"
        ' Every caption in this group gets a fixed 128-pixel column, so all values start at the
        ' same x. The label x of 146 is 128 plus 18 pixels of offset. The second page repeats this
        ' pattern: 246 + 18 = 264.
        lciFrame3SDDGroupeDeDestDetailDestCodeDest.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3SDDGroupeDeDestDetailDestNomDest
        '
        lciFrame3SDDGroupeDeDestDetailDestNomDest.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDDGroupeDeDestDetailDestNomDest.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDDGroupeDeDestDetailDestNomDest.Control = lblFrame3SDDGroupeDeDestDetailDestNomDest
        lciFrame3SDDGroupeDeDestDetailDestNomDest.CustomizationFormText = "LayoutControlItem2"
        lciFrame3SDDGroupeDeDestDetailDestNomDest.Location = New System.Drawing.Point(0, 24)
        lciFrame3SDDGroupeDeDestDetailDestNomDest.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDDGroupeDeDestDetailDestNomDest.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3SDDGroupeDeDestDetailDestNomDest.Name = "lciFrame3SDDGroupeDeDestDetailDestNomDest"
        lciFrame3SDDGroupeDeDestDetailDestNomDest.Size = New System.Drawing.Size(471, 24)
        lciFrame3SDDGroupeDeDestDetailDestNomDest.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDDGroupeDeDestDetailDestNomDest.Text = "Nom ou raison sociale :"
        lciFrame3SDDGroupeDeDestDetailDestNomDest.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3SDDGroupeDeDestDetailDestAdresseDest1
        '
        lciFrame3SDDGroupeDeDestDetailDestAdresseDest1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDDGroupeDeDestDetailDestAdresseDest1.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDDGroupeDeDestDetailDestAdresseDest1.Control = lblFrame3SDDGroupeDeDestDetailDestAdresseDest1
        lciFrame3SDDGroupeDeDestDetailDestAdresseDest1.CustomizationFormText = "LayoutControlItem5"
        lciFrame3SDDGroupeDeDestDetailDestAdresseDest1.Location = New System.Drawing.Point(0, 48)
        lciFrame3SDDGroupeDeDestDetailDestAdresseDest1.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDDGroupeDeDestDetailDestAdresseDest1.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3SDDGroupeDeDestDetailDestAdresseDest1.Name = "lciFrame3SDDGroupeDeDestDetailDestAdresseDest1"
        lciFrame3SDDGroupeDeDestDetailDestAdresseDest1.Size = New System.Drawing.Size(471, 24)
        lciFrame3SDDGroupeDeDestDetailDestAdresseDest1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDDGroupeDeDestDetailDestAdresseDest1.Text = "Adresse :"
        lciFrame3SDDGroupeDeDestDetailDestAdresseDest1.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3SDDGroupeDeDestDetailDestAdresseDest2
        '
        lciFrame3SDDGroupeDeDestDetailDestAdresseDest2.Control = lblFrame3SDDGroupeDeDestDetailDestAdresseDest2
        lciFrame3SDDGroupeDeDestDetailDestAdresseDest2.CustomizationFormText = "LayoutControlItem6"
        lciFrame3SDDGroupeDeDestDetailDestAdresseDest2.Location = New System.Drawing.Point(0, 72)
        lciFrame3SDDGroupeDeDestDetailDestAdresseDest2.MaxSize = New System.Drawing.Size(0, 24)
        ' This minimum width is 334, slightly different from the 330 used by the rows above. The
        ' column's minimum width is decided by the largest minimum among its rows.
        lciFrame3SDDGroupeDeDestDetailDestAdresseDest2.MinSize = New System.Drawing.Size(334, 24)
        lciFrame3SDDGroupeDeDestDetailDestAdresseDest2.Name = "lciFrame3SDDGroupeDeDestDetailDestAdresseDest2"
        lciFrame3SDDGroupeDeDestDetailDestAdresseDest2.Size = New System.Drawing.Size(471, 24)
        lciFrame3SDDGroupeDeDestDetailDestAdresseDest2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' The caption is a space, not an empty string, so the item still reserves its 128-pixel
        ' caption column and its value aligns with the labels above it.
        lciFrame3SDDGroupeDeDestDetailDestAdresseDest2.Text = " "
        lciFrame3SDDGroupeDeDestDetailDestAdresseDest2.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3SDDGroupeDeDestDetailDestCodePaysBDF
        '
        lciFrame3SDDGroupeDeDestDetailDestCodePaysBDF.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDDGroupeDeDestDetailDestCodePaysBDF.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDDGroupeDeDestDetailDestCodePaysBDF.Control = lblFrame3SDDGroupeDeDestDetailDestCodePaysBDF
        lciFrame3SDDGroupeDeDestDetailDestCodePaysBDF.CustomizationFormText = "LayoutControlItem10"
        ' Location y 120 makes this the sixth and last row of the identity group. With the 144
        ' pixels of rows starting at 0, it ends exactly where the 34-pixel overhead begins.
        lciFrame3SDDGroupeDeDestDetailDestCodePaysBDF.Location = New System.Drawing.Point(0, 120)
        lciFrame3SDDGroupeDeDestDetailDestCodePaysBDF.MaxSize = New System.Drawing.Size(0, 24)
        ' A minimum width of 11, like the 77 used for the e-mail row, imposes almost no limit of
        ' its own. The 330 and 334 minimums of the other rows decide how narrow the column can
        ' get.
        lciFrame3SDDGroupeDeDestDetailDestCodePaysBDF.MinSize = New System.Drawing.Size(11, 24)
        lciFrame3SDDGroupeDeDestDetailDestCodePaysBDF.Name = "lciFrame3SDDGroupeDeDestDetailDestCodePaysBDF"
        lciFrame3SDDGroupeDeDestDetailDestCodePaysBDF.Size = New System.Drawing.Size(471, 24)
        lciFrame3SDDGroupeDeDestDetailDestCodePaysBDF.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDDGroupeDeDestDetailDestCodePaysBDF.Text = "Code pays :"
        lciFrame3SDDGroupeDeDestDetailDestCodePaysBDF.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3SDDGroupeDeDestDetailDestEmail
        '
        lciFrame3SDDGroupeDeDestDetailDestEmail.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDDGroupeDeDestDetailDestEmail.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDDGroupeDeDestDetailDestEmail.Control = lblFrame3SDDGroupeDeDestDetailDestEmail
        lciFrame3SDDGroupeDeDestDetailDestEmail.CustomizationFormText = "E-mail :"
        ' The e-mail row comes fifth (y 96), just after the two address lines and before the
        ' country code.
        lciFrame3SDDGroupeDeDestDetailDestEmail.Location = New System.Drawing.Point(0, 96)
        lciFrame3SDDGroupeDeDestDetailDestEmail.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDDGroupeDeDestDetailDestEmail.MinSize = New System.Drawing.Size(77, 24)
        lciFrame3SDDGroupeDeDestDetailDestEmail.Name = "lciFrame3SDDGroupeDeDestDetailDestEmail"
        lciFrame3SDDGroupeDeDestDetailDestEmail.Size = New System.Drawing.Size(471, 24)
        lciFrame3SDDGroupeDeDestDetailDestEmail.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDDGroupeDeDestDetailDestEmail.Text = "E-mail :"
        lciFrame3SDDGroupeDeDestDetailDestEmail.TextSize = New System.Drawing.Size(128, 13)
        '
        'lcgFrame3SDDGroupeDeDestDetailDestDetailBanque
        '
        lcgFrame3SDDGroupeDeDestDetailDestDetailBanque.CustomizationFormText = "Détail de la banque du bénéficiaire"
        ' The bank column has three value rows of 24, 24 and 25 pixels (73 in total) and a
        ' 71-pixel filler. 73 + 71 = 144, the same height as the six rows of the identity column,
        ' so both groups end at 178.
        lcgFrame3SDDGroupeDeDestDetailDestDetailBanque.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3SDDGroupeDeDestDetailDestNomBanque, lciFrame3SDDGroupeDeDestDetailDestBIC, lciFrame3SDDGroupeDeDestDetailDestCodePays, esiFrame3SDDGroupeDeDestDetailDest1})
        ' The bank group starts at x 500, right after the splitter at 495 to 500. Its labels start
        ' at x 646, which is 500 + 146, the same inner offset as in the left column.
        lcgFrame3SDDGroupeDeDestDetailDestDetailBanque.Location = New System.Drawing.Point(500, 0)
        lcgFrame3SDDGroupeDeDestDetailDestDetailBanque.Name = "lcgFrame3SDDGroupeDeDestDetailDestDetailBanque"
        lcgFrame3SDDGroupeDeDestDetailDestDetailBanque.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcgFrame3SDDGroupeDeDestDetailDestDetailBanque.Size = New System.Drawing.Size(464, 178)
        lcgFrame3SDDGroupeDeDestDetailDestDetailBanque.Text = "Détail de la banque du destinataire"
        '
        'lciFrame3SDDGroupeDeDestDetailDestNomBanque
        '
        lciFrame3SDDGroupeDeDestDetailDestNomBanque.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDDGroupeDeDestDetailDestNomBanque.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDDGroupeDeDestDetailDestNomBanque.Control = lblFrame3SDDGroupeDeDestDetailDestNomBanque
        lciFrame3SDDGroupeDeDestDetailDestNomBanque.CustomizationFormText = "LayoutControlItem11"
        lciFrame3SDDGroupeDeDestDetailDestNomBanque.Location = New System.Drawing.Point(0, 0)
        lciFrame3SDDGroupeDeDestDetailDestNomBanque.MaxSize = New System.Drawing.Size(0, 24)
        ' A minimum of 144 lets the right column become much narrower than the left one (minimum
        ' 330) when the splitter is dragged.
        lciFrame3SDDGroupeDeDestDetailDestNomBanque.MinSize = New System.Drawing.Size(144, 24)
        lciFrame3SDDGroupeDeDestDetailDestNomBanque.Name = "lciFrame3SDDGroupeDeDestDetailDestNomBanque"
        lciFrame3SDDGroupeDeDestDetailDestNomBanque.Size = New System.Drawing.Size(440, 24)
        lciFrame3SDDGroupeDeDestDetailDestNomBanque.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDDGroupeDeDestDetailDestNomBanque.Text = "Nom :"
        lciFrame3SDDGroupeDeDestDetailDestNomBanque.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3SDDGroupeDeDestDetailDestBIC
        '
        lciFrame3SDDGroupeDeDestDetailDestBIC.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDDGroupeDeDestDetailDestBIC.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDDGroupeDeDestDetailDestBIC.Control = lblFrame3SDDGroupeDeDestDetailDestBIC
        lciFrame3SDDGroupeDeDestDetailDestBIC.CustomizationFormText = "LayoutControlItem15"
        lciFrame3SDDGroupeDeDestDetailDestBIC.Location = New System.Drawing.Point(0, 24)
        lciFrame3SDDGroupeDeDestDetailDestBIC.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDDGroupeDeDestDetailDestBIC.MinSize = New System.Drawing.Size(144, 24)
        lciFrame3SDDGroupeDeDestDetailDestBIC.Name = "lciFrame3SDDGroupeDeDestDetailDestBIC"
        lciFrame3SDDGroupeDeDestDetailDestBIC.Size = New System.Drawing.Size(440, 24)
        lciFrame3SDDGroupeDeDestDetailDestBIC.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDDGroupeDeDestDetailDestBIC.Text = "BIC :"
        lciFrame3SDDGroupeDeDestDetailDestBIC.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3SDDGroupeDeDestDetailDestCodePays
        '
        lciFrame3SDDGroupeDeDestDetailDestCodePays.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDDGroupeDeDestDetailDestCodePays.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDDGroupeDeDestDetailDestCodePays.Control = lblFrame3SDDGroupeDeDestDetailDestCodePays
        lciFrame3SDDGroupeDeDestDetailDestCodePays.CustomizationFormText = "LayoutControlItem16"
        lciFrame3SDDGroupeDeDestDetailDestCodePays.Location = New System.Drawing.Point(0, 48)
        ' This row is 25 pixels tall instead of 24, which is why its label is 21 pixels tall. The
        ' rows of the bank group add up to 24 + 24 + 25 = 73, which is where the filler item
        ' starts.
        lciFrame3SDDGroupeDeDestDetailDestCodePays.MaxSize = New System.Drawing.Size(0, 25)
        lciFrame3SDDGroupeDeDestDetailDestCodePays.MinSize = New System.Drawing.Size(144, 25)
        lciFrame3SDDGroupeDeDestDetailDestCodePays.Name = "lciFrame3SDDGroupeDeDestDetailDestCodePays"
        lciFrame3SDDGroupeDeDestDetailDestCodePays.Size = New System.Drawing.Size(440, 25)
        lciFrame3SDDGroupeDeDestDetailDestCodePays.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDDGroupeDeDestDetailDestCodePays.Text = "Code pays :"
        lciFrame3SDDGroupeDeDestDetailDestCodePays.TextSize = New System.Drawing.Size(128, 13)
        '
        'esiFrame3SDDGroupeDeDestDetailDest1
        '
        esiFrame3SDDGroupeDeDestDetailDest1.CustomizationFormText = "EmptySpaceItem1"
        ' This filler fills the group from y 73 to 144. It keeps its default size constraints,
        ' unlike the fillers that set MinSize and Custom.
        esiFrame3SDDGroupeDeDestDetailDest1.Location = New System.Drawing.Point(0, 73)
        esiFrame3SDDGroupeDeDestDetailDest1.Name = "esiFrame3SDDGroupeDeDestDetailDest1"
        esiFrame3SDDGroupeDeDestDetailDest1.Size = New System.Drawing.Size(440, 71)
        esiFrame3SDDGroupeDeDestDetailDest1.Text = "esiFrame3SDDGroupeDeDestDetailDest1"
        esiFrame3SDDGroupeDeDestDetailDest1.TextSize = New System.Drawing.Size(0, 0)
        '
        'siFrame3SDDGroupeDeDest1
        '
        siFrame3SDDGroupeDeDest1.AllowHotTrack = True
        siFrame3SDDGroupeDeDest1.CustomizationFormText = "SplitterItem1"
        ' The splitter is 5 pixels wide and only 178 tall. It separates the two groups but does
        ' not reach into the 37-pixel filler strip, which spans the whole width.
        siFrame3SDDGroupeDeDest1.Location = New System.Drawing.Point(495, 0)
        siFrame3SDDGroupeDeDest1.Name = "siFrame3SDDGroupeDeDest1"
        siFrame3SDDGroupeDeDest1.Size = New System.Drawing.Size(5, 178)
        '
        'xtpFrame3SDDGroupeDeDestDetailEuroprel
        '
        xtpFrame3SDDGroupeDeDestDetailEuroprel.Controls.Add(lcFrame3SDDGroupeDeDestDestinataire)
        ' This page shows the debit itself: amount, equivalent line, bank account, IBAN, reference
        ' and reason on the left, and the schedule settings on the right.
        xtpFrame3SDDGroupeDeDestDetailEuroprel.Name = "xtpFrame3SDDGroupeDeDestDetailEuroprel"
        xtpFrame3SDDGroupeDeDestDetailEuroprel.Size = New System.Drawing.Size(964, 215)
        xtpFrame3SDDGroupeDeDestDetailEuroprel.Text = "Détail du prélèvement SEPA"
        '
        'lcFrame3SDDGroupeDeDestDestinataire
        '
        lcFrame3SDDGroupeDeDestDestinataire.AllowCustomizationMenu = False
        ' Ten labels and the reason memo become children of this layout control. The second page
        ' offers the memo as its only scrollable value.
        lcFrame3SDDGroupeDeDestDestinataire.Controls.Add(lblFrame3SDDGroupeDeDestDetailEuroprelDateDernierEuroPrel)
        lcFrame3SDDGroupeDeDestDestinataire.Controls.Add(lblFrame3SDDGroupeDeDestDetailEuroprelNBEuroPrel)
        lcFrame3SDDGroupeDeDestDestinataire.Controls.Add(lblFrame3SDDGroupeDeDestDetailEuroprelEuroPrelPermanent)
        lcFrame3SDDGroupeDeDestDestinataire.Controls.Add(lblFrame3SDDGroupeDeDestDetailEuroprelPeriodicite)
        lcFrame3SDDGroupeDeDestDestinataire.Controls.Add(meFrame3SDDGroupeDeDestDetailEuroprelMotif)
        lcFrame3SDDGroupeDeDestDestinataire.Controls.Add(lblFrame3SDDGroupeDeDestDetailEuroprelReference)
        lcFrame3SDDGroupeDeDestDestinataire.Controls.Add(lblFrame3SDDGroupeDeDestDetailEuroprelIBAN)
        lcFrame3SDDGroupeDeDestDestinataire.Controls.Add(lblFrame3SDDGroupeDeDestDetailEuroprelDatePremierPrel)
        lcFrame3SDDGroupeDeDestDestinataire.Controls.Add(lblFrame3SDDGroupeDeDestDetailEuroprelCompteBancaire)
        lcFrame3SDDGroupeDeDestDestinataire.Controls.Add(lblFrame3SDDGroupeDeDestDetailEuroprelEquivalent)
        lcFrame3SDDGroupeDeDestDestinataire.Controls.Add(lblFrame3SDDGroupeDeDestDetailEuroprelMontant)
        lcFrame3SDDGroupeDeDestDestinataire.Dock = System.Windows.Forms.DockStyle.Fill
        lcFrame3SDDGroupeDeDestDestinataire.Location = New System.Drawing.Point(0, 0)
        lcFrame3SDDGroupeDeDestDestinataire.Name = "lcFrame3SDDGroupeDeDestDestinataire"
        ' The second page's root group follows the same conventions as the first: no border, no
        ' caption, 1-pixel padding and zero spacing.
        lcFrame3SDDGroupeDeDestDestinataire.Root = lcgFrame3SDDGroupeDeDestDestinataire
        lcFrame3SDDGroupeDeDestDestinataire.Size = New System.Drawing.Size(964, 215)
        lcFrame3SDDGroupeDeDestDestinataire.TabIndex = 3
        lcFrame3SDDGroupeDeDestDestinataire.Text = "LayoutControl1"
        '
        'lblFrame3SDDGroupeDeDestDetailEuroprelDateDernierEuroPrel
        '
        lblFrame3SDDGroupeDeDestDetailEuroprelDateDernierEuroPrel.Location = New System.Drawing.Point(781, 128)
        lblFrame3SDDGroupeDeDestDetailEuroprelDateDernierEuroPrel.Name = "lblFrame3SDDGroupeDeDestDetailEuroprelDateDernierEuroPrel"
        lblFrame3SDDGroupeDeDestDetailEuroprelDateDernierEuroPrel.Size = New System.Drawing.Size(169, 21)
        lblFrame3SDDGroupeDeDestDetailEuroprelDateDernierEuroPrel.StyleController = lcFrame3SDDGroupeDeDestDestinataire
        lblFrame3SDDGroupeDeDestDetailEuroprelDateDernierEuroPrel.TabIndex = 31
        '
        'lblFrame3SDDGroupeDeDestDetailEuroprelNBEuroPrel
        '
        lblFrame3SDDGroupeDeDestDetailEuroprelNBEuroPrel.Location = New System.Drawing.Point(781, 104)
        lblFrame3SDDGroupeDeDestDetailEuroprelNBEuroPrel.Name = "lblFrame3SDDGroupeDeDestDetailEuroprelNBEuroPrel"
        lblFrame3SDDGroupeDeDestDetailEuroprelNBEuroPrel.Size = New System.Drawing.Size(169, 20)
        lblFrame3SDDGroupeDeDestDetailEuroprelNBEuroPrel.StyleController = lcFrame3SDDGroupeDeDestDestinataire
        lblFrame3SDDGroupeDeDestDetailEuroprelNBEuroPrel.TabIndex = 30
        '
        'lblFrame3SDDGroupeDeDestDetailEuroprelEuroPrelPermanent
        '
        lblFrame3SDDGroupeDeDestDetailEuroprelEuroPrelPermanent.Location = New System.Drawing.Point(781, 80)
        lblFrame3SDDGroupeDeDestDetailEuroprelEuroPrelPermanent.Name = "lblFrame3SDDGroupeDeDestDetailEuroprelEuroPrelPermanent"
        lblFrame3SDDGroupeDeDestDetailEuroprelEuroPrelPermanent.Size = New System.Drawing.Size(169, 20)
        lblFrame3SDDGroupeDeDestDetailEuroprelEuroPrelPermanent.StyleController = lcFrame3SDDGroupeDeDestDestinataire
        lblFrame3SDDGroupeDeDestDetailEuroprelEuroPrelPermanent.TabIndex = 29
        '
        'lblFrame3SDDGroupeDeDestDetailEuroprelPeriodicite
        '
        lblFrame3SDDGroupeDeDestDetailEuroprelPeriodicite.Location = New System.Drawing.Point(781, 32)
        lblFrame3SDDGroupeDeDestDetailEuroprelPeriodicite.Name = "lblFrame3SDDGroupeDeDestDetailEuroprelPeriodicite"
        lblFrame3SDDGroupeDeDestDetailEuroprelPeriodicite.Size = New System.Drawing.Size(169, 20)
        lblFrame3SDDGroupeDeDestDetailEuroprelPeriodicite.StyleController = lcFrame3SDDGroupeDeDestDestinataire
        lblFrame3SDDGroupeDeDestDetailEuroprelPeriodicite.TabIndex = 27
        '
        'meFrame3SDDGroupeDeDestDetailEuroprelMotif
        '
        meFrame3SDDGroupeDeDestDetailEuroprelMotif.Location = New System.Drawing.Point(264, 152)
        meFrame3SDDGroupeDeDestDetailEuroprelMotif.Name = "meFrame3SDDGroupeDeDestDetailEuroprelMotif"
        ' The background is the RGB color 227, 239, 255. It applies only when the next line turns
        ' on UseBackColor; otherwise the memo keeps its default background.
        meFrame3SDDGroupeDeDestDetailEuroprelMotif.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        ' Whether the custom background is used is decided at build time by a Boolean global from
        ' another module. Changing that flag later has no effect on a panel that was already
        ' built.
        meFrame3SDDGroupeDeDestDetailEuroprelMotif.Properties.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        ' With no border and ReadOnly, the memo looks like the surrounding labels, yet its text
        ' can still be scrolled and selected.
        meFrame3SDDGroupeDeDestDetailEuroprelMotif.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        meFrame3SDDGroupeDeDestDetailEuroprelMotif.Properties.ReadOnly = True
        ' A vertical scroll bar is offered, so text beyond the 50-pixel height can be reached.
        meFrame3SDDGroupeDeDestDetailEuroprelMotif.Properties.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        ' The memo is 50 pixels tall inside a 54-pixel row, the same 4-pixel margin the labels
        ' have in their 24-pixel rows.
        meFrame3SDDGroupeDeDestDetailEuroprelMotif.Size = New System.Drawing.Size(234, 50)
        meFrame3SDDGroupeDeDestDetailEuroprelMotif.StyleController = lcFrame3SDDGroupeDeDestDestinataire
        meFrame3SDDGroupeDeDestDetailEuroprelMotif.TabIndex = 26
        '
        'lblFrame3SDDGroupeDeDestDetailEuroprelReference
        '
        lblFrame3SDDGroupeDeDestDetailEuroprelReference.Location = New System.Drawing.Point(264, 128)
        lblFrame3SDDGroupeDeDestDetailEuroprelReference.Name = "lblFrame3SDDGroupeDeDestDetailEuroprelReference"
        ' Value widths equal the item width minus the caption column and 8 pixels: 488 − 246 − 8 =
        ' 234 here, 471 − 128 − 8 = 335 on the first page, and 423 − 246 − 8 = 169 in the
        ' automation group.
        lblFrame3SDDGroupeDeDestDetailEuroprelReference.Size = New System.Drawing.Size(234, 20)
        lblFrame3SDDGroupeDeDestDetailEuroprelReference.StyleController = lcFrame3SDDGroupeDeDestDestinataire
        lblFrame3SDDGroupeDeDestDetailEuroprelReference.TabIndex = 25
        '
        'lblFrame3SDDGroupeDeDestDetailEuroprelIBAN
        '
        lblFrame3SDDGroupeDeDestDetailEuroprelIBAN.Location = New System.Drawing.Point(264, 104)
        lblFrame3SDDGroupeDeDestDetailEuroprelIBAN.Name = "lblFrame3SDDGroupeDeDestDetailEuroprelIBAN"
        lblFrame3SDDGroupeDeDestDetailEuroprelIBAN.Size = New System.Drawing.Size(234, 20)
        lblFrame3SDDGroupeDeDestDetailEuroprelIBAN.StyleController = lcFrame3SDDGroupeDeDestDestinataire
        lblFrame3SDDGroupeDeDestDetailEuroprelIBAN.TabIndex = 24
        '
        'lblFrame3SDDGroupeDeDestDetailEuroprelDatePremierPrel
        '
        lblFrame3SDDGroupeDeDestDetailEuroprelDatePremierPrel.Location = New System.Drawing.Point(781, 56)
        lblFrame3SDDGroupeDeDestDetailEuroprelDatePremierPrel.Name = "lblFrame3SDDGroupeDeDestDetailEuroprelDatePremierPrel"
        lblFrame3SDDGroupeDeDestDetailEuroprelDatePremierPrel.Size = New System.Drawing.Size(169, 20)
        lblFrame3SDDGroupeDeDestDetailEuroprelDatePremierPrel.StyleController = lcFrame3SDDGroupeDeDestDestinataire
        lblFrame3SDDGroupeDeDestDetailEuroprelDatePremierPrel.TabIndex = 28
        '
        'lblFrame3SDDGroupeDeDestDetailEuroprelCompteBancaire
        '
        lblFrame3SDDGroupeDeDestDetailEuroprelCompteBancaire.Location = New System.Drawing.Point(264, 80)
        lblFrame3SDDGroupeDeDestDetailEuroprelCompteBancaire.Name = "lblFrame3SDDGroupeDeDestDetailEuroprelCompteBancaire"
        lblFrame3SDDGroupeDeDestDetailEuroprelCompteBancaire.Size = New System.Drawing.Size(234, 20)
        lblFrame3SDDGroupeDeDestDetailEuroprelCompteBancaire.StyleController = lcFrame3SDDGroupeDeDestDestinataire
        lblFrame3SDDGroupeDeDestDetailEuroprelCompteBancaire.TabIndex = 23
        '
        'lblFrame3SDDGroupeDeDestDetailEuroprelEquivalent
        '
        lblFrame3SDDGroupeDeDestDetailEuroprelEquivalent.Location = New System.Drawing.Point(264, 56)
        lblFrame3SDDGroupeDeDestDetailEuroprelEquivalent.Name = "lblFrame3SDDGroupeDeDestDetailEuroprelEquivalent"
        lblFrame3SDDGroupeDeDestDetailEuroprelEquivalent.Size = New System.Drawing.Size(234, 20)
        lblFrame3SDDGroupeDeDestDetailEuroprelEquivalent.StyleController = lcFrame3SDDGroupeDeDestDestinataire
        lblFrame3SDDGroupeDeDestDetailEuroprelEquivalent.TabIndex = 22
        '
        'lblFrame3SDDGroupeDeDestDetailEuroprelMontant
        '
        lblFrame3SDDGroupeDeDestDetailEuroprelMontant.Location = New System.Drawing.Point(264, 32)
        lblFrame3SDDGroupeDeDestDetailEuroprelMontant.Name = "lblFrame3SDDGroupeDeDestDetailEuroprelMontant"
        lblFrame3SDDGroupeDeDestDetailEuroprelMontant.Size = New System.Drawing.Size(234, 20)
        lblFrame3SDDGroupeDeDestDetailEuroprelMontant.StyleController = lcFrame3SDDGroupeDeDestDestinataire
        lblFrame3SDDGroupeDeDestDetailEuroprelMontant.TabIndex = 21
        '
        'lcgFrame3SDDGroupeDeDestDestinataire
        '
        lcgFrame3SDDGroupeDeDestDestinataire.CustomizationFormText = "Root"
        lcgFrame3SDDGroupeDeDestDestinataire.GroupBordersVisible = False
        ' The root's children fill the page exactly. Horizontally, 512 for the detail group, 5 for
        ' the splitter and 447 for the right-hand column give 964. Vertically, the left column is
        ' 208 + 7 = 215 and the right column is 155 + 60 = 215.
        lcgFrame3SDDGroupeDeDestDestinataire.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiFrame3SDDGroupeDeDestDetailDest5, lcgFrame3SDDGroupeDeDestDetailEuroprelDetail, siFrame3SDDGroupeDeDest2, esiFrame3SDDGroupeDeDestDetailDest6, lcgFrame3SDDGroupeDeDestDetailEuroprelAutomatisation})
        lcgFrame3SDDGroupeDeDestDestinataire.Location = New System.Drawing.Point(0, 0)
        lcgFrame3SDDGroupeDeDestDestinataire.Name = "lcgFrame3SDDGroupeDeDestDestinataire"
        lcgFrame3SDDGroupeDeDestDestinataire.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        lcgFrame3SDDGroupeDeDestDestinataire.Size = New System.Drawing.Size(964, 215)
        lcgFrame3SDDGroupeDeDestDestinataire.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3SDDGroupeDeDestDestinataire.Text = "lcgFrame3SDDGroupeDeDestDestinataire"
        lcgFrame3SDDGroupeDeDestDestinataire.TextVisible = False
        '
        'esiFrame3SDDGroupeDeDestDetailDest5
        '
        esiFrame3SDDGroupeDeDestDetailDest5.CustomizationFormText = "EmptySpaceItem6"
        ' This filler occupies only the strip under the left group, from y 208 to 215 and 512
        ' pixels wide. The right column has its own, taller filler.
        esiFrame3SDDGroupeDeDestDetailDest5.Location = New System.Drawing.Point(0, 208)
        esiFrame3SDDGroupeDeDestDetailDest5.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3SDDGroupeDeDestDetailDest5.Name = "esiFrame3SDDGroupeDeDestDetailDest5"
        esiFrame3SDDGroupeDeDestDetailDest5.Size = New System.Drawing.Size(512, 7)
        esiFrame3SDDGroupeDeDestDetailDest5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3SDDGroupeDeDestDetailDest5.Text = "esiFrame3SDDGroupeDeDestDetailDest5"
        esiFrame3SDDGroupeDeDestDetailDest5.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgFrame3SDDGroupeDeDestDetailEuroprelDetail
        '
        lcgFrame3SDDGroupeDeDestDetailEuroprelDetail.CustomizationFormText = "LayoutControlGroup1"
        ' The rows of this group run top to bottom: amount at 0, equivalent at 24, bank account at
        ' 48, IBAN at 72, reference at 96, and reason at 120 with a 54-pixel row. 5 × 24 + 54 =
        ' 174 pixels.
        lcgFrame3SDDGroupeDeDestDetailEuroprelDetail.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3SDDGroupeDeDestDetailEuroprelReference, lciFrame3SDDGroupeDeDestDetailEuroprelIBAN, lciFrame3SDDGroupeDeDestDetailEuroprelCompteBancaire, lciFrame3SDDGroupeDeDestDetailEuroprelEquivalent, lciFrame3SDDGroupeDeDestDetailEuroprelMontant, lciFrame3SDDGroupeDeDestDetailEuroprelMotif})
        lcgFrame3SDDGroupeDeDestDetailEuroprelDetail.Location = New System.Drawing.Point(0, 0)
        lcgFrame3SDDGroupeDeDestDetailEuroprelDetail.Name = "lcgFrame3SDDGroupeDeDestDetailEuroprelDetail"
        lcgFrame3SDDGroupeDeDestDetailEuroprelDetail.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        ' The height of 208 is 174 pixels of rows plus the same 34 pixels of caption, frame and
        ' padding used by every other titled group.
        lcgFrame3SDDGroupeDeDestDetailEuroprelDetail.Size = New System.Drawing.Size(512, 208)
        lcgFrame3SDDGroupeDeDestDetailEuroprelDetail.Text = "Détail du prélèvement SEPA du destinataire sélectionné"
        '
        'lciFrame3SDDGroupeDeDestDetailEuroprelReference
        '
        lciFrame3SDDGroupeDeDestDetailEuroprelReference.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDDGroupeDeDestDetailEuroprelReference.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDDGroupeDeDestDetailEuroprelReference.Control = lblFrame3SDDGroupeDeDestDetailEuroprelReference
        lciFrame3SDDGroupeDeDestDetailEuroprelReference.CustomizationFormText = "Référence :"
        ' Reference is the fifth row, even though it comes first in the group's item list.
        lciFrame3SDDGroupeDeDestDetailEuroprelReference.Location = New System.Drawing.Point(0, 96)
        lciFrame3SDDGroupeDeDestDetailEuroprelReference.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDDGroupeDeDestDetailEuroprelReference.MinSize = New System.Drawing.Size(210, 24)
        lciFrame3SDDGroupeDeDestDetailEuroprelReference.Name = "lciFrame3SDDGroupeDeDestDetailEuroprelReference"
        lciFrame3SDDGroupeDeDestDetailEuroprelReference.Size = New System.Drawing.Size(488, 24)
        lciFrame3SDDGroupeDeDestDetailEuroprelReference.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDDGroupeDeDestDetailEuroprelReference.Text = "Référence :"
        ' Captions on this page are 246 pixels wide, almost twice the 128 used on the first page,
        ' to fit the longer schedule captions in the right-hand column. The same width is used in
        ' the left group so both columns follow one pattern.
        lciFrame3SDDGroupeDeDestDetailEuroprelReference.TextSize = New System.Drawing.Size(246, 13)
        '
        'lciFrame3SDDGroupeDeDestDetailEuroprelIBAN
        '
        lciFrame3SDDGroupeDeDestDetailEuroprelIBAN.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDDGroupeDeDestDetailEuroprelIBAN.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDDGroupeDeDestDetailEuroprelIBAN.Control = lblFrame3SDDGroupeDeDestDetailEuroprelIBAN
        lciFrame3SDDGroupeDeDestDetailEuroprelIBAN.CustomizationFormText = "IBAN :"
        lciFrame3SDDGroupeDeDestDetailEuroprelIBAN.Location = New System.Drawing.Point(0, 72)
        lciFrame3SDDGroupeDeDestDetailEuroprelIBAN.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDDGroupeDeDestDetailEuroprelIBAN.MinSize = New System.Drawing.Size(210, 24)
        lciFrame3SDDGroupeDeDestDetailEuroprelIBAN.Name = "lciFrame3SDDGroupeDeDestDetailEuroprelIBAN"
        lciFrame3SDDGroupeDeDestDetailEuroprelIBAN.Size = New System.Drawing.Size(488, 24)
        lciFrame3SDDGroupeDeDestDetailEuroprelIBAN.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDDGroupeDeDestDetailEuroprelIBAN.Text = "IBAN :"
        lciFrame3SDDGroupeDeDestDetailEuroprelIBAN.TextSize = New System.Drawing.Size(246, 13)
        '
        'lciFrame3SDDGroupeDeDestDetailEuroprelCompteBancaire
        '
        lciFrame3SDDGroupeDeDestDetailEuroprelCompteBancaire.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDDGroupeDeDestDetailEuroprelCompteBancaire.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDDGroupeDeDestDetailEuroprelCompteBancaire.Control = lblFrame3SDDGroupeDeDestDetailEuroprelCompteBancaire
        lciFrame3SDDGroupeDeDestDetailEuroprelCompteBancaire.CustomizationFormText = "Compte bancaire :"
        lciFrame3SDDGroupeDeDestDetailEuroprelCompteBancaire.Location = New System.Drawing.Point(0, 48)
        lciFrame3SDDGroupeDeDestDetailEuroprelCompteBancaire.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDDGroupeDeDestDetailEuroprelCompteBancaire.MinSize = New System.Drawing.Size(210, 24)
        lciFrame3SDDGroupeDeDestDetailEuroprelCompteBancaire.Name = "lciFrame3SDDGroupeDeDestDetailEuroprelCompteBancaire"
        lciFrame3SDDGroupeDeDestDetailEuroprelCompteBancaire.Size = New System.Drawing.Size(488, 24)
        lciFrame3SDDGroupeDeDestDetailEuroprelCompteBancaire.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDDGroupeDeDestDetailEuroprelCompteBancaire.Text = "Compte bancaire :"
        lciFrame3SDDGroupeDeDestDetailEuroprelCompteBancaire.TextSize = New System.Drawing.Size(246, 13)
        '
        'lciFrame3SDDGroupeDeDestDetailEuroprelEquivalent
        '
        lciFrame3SDDGroupeDeDestDetailEuroprelEquivalent.Control = lblFrame3SDDGroupeDeDestDetailEuroprelEquivalent
        ' The equivalent line has a single-space caption and no bold font, so its value hangs
        ' under the amount with an empty caption column of the same 246 pixels.
        lciFrame3SDDGroupeDeDestDetailEuroprelEquivalent.CustomizationFormText = " "
        lciFrame3SDDGroupeDeDestDetailEuroprelEquivalent.Location = New System.Drawing.Point(0, 24)
        lciFrame3SDDGroupeDeDestDetailEuroprelEquivalent.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDDGroupeDeDestDetailEuroprelEquivalent.MinSize = New System.Drawing.Size(210, 24)
        lciFrame3SDDGroupeDeDestDetailEuroprelEquivalent.Name = "lciFrame3SDDGroupeDeDestDetailEuroprelEquivalent"
        lciFrame3SDDGroupeDeDestDetailEuroprelEquivalent.Size = New System.Drawing.Size(488, 24)
        lciFrame3SDDGroupeDeDestDetailEuroprelEquivalent.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDDGroupeDeDestDetailEuroprelEquivalent.Text = " "
        lciFrame3SDDGroupeDeDestDetailEuroprelEquivalent.TextSize = New System.Drawing.Size(246, 13)
        '
        'lciFrame3SDDGroupeDeDestDetailEuroprelMontant
        '
        lciFrame3SDDGroupeDeDestDetailEuroprelMontant.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDDGroupeDeDestDetailEuroprelMontant.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDDGroupeDeDestDetailEuroprelMontant.Control = lblFrame3SDDGroupeDeDestDetailEuroprelMontant
        lciFrame3SDDGroupeDeDestDetailEuroprelMontant.CustomizationFormText = "Montant :"
        ' The amount is the first row of the detail group, at y 0.
        lciFrame3SDDGroupeDeDestDetailEuroprelMontant.Location = New System.Drawing.Point(0, 0)
        lciFrame3SDDGroupeDeDestDetailEuroprelMontant.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDDGroupeDeDestDetailEuroprelMontant.MinSize = New System.Drawing.Size(210, 24)
        lciFrame3SDDGroupeDeDestDetailEuroprelMontant.Name = "lciFrame3SDDGroupeDeDestDetailEuroprelMontant"
        lciFrame3SDDGroupeDeDestDetailEuroprelMontant.Size = New System.Drawing.Size(488, 24)
        lciFrame3SDDGroupeDeDestDetailEuroprelMontant.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDDGroupeDeDestDetailEuroprelMontant.Text = "Montant :"
        lciFrame3SDDGroupeDeDestDetailEuroprelMontant.TextSize = New System.Drawing.Size(246, 13)
        '
        'lciFrame3SDDGroupeDeDestDetailEuroprelMotif
        '
        lciFrame3SDDGroupeDeDestDetailEuroprelMotif.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDDGroupeDeDestDetailEuroprelMotif.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDDGroupeDeDestDetailEuroprelMotif.Control = meFrame3SDDGroupeDeDestDetailEuroprelMotif
        lciFrame3SDDGroupeDeDestDetailEuroprelMotif.CustomizationFormText = "Motif :"
        lciFrame3SDDGroupeDeDestDetailEuroprelMotif.Location = New System.Drawing.Point(0, 120)
        ' The reason row is fixed at 54 pixels, the memo's 50 plus the usual 4-pixel margin. A
        ' taller memo would need changes to MinSize, MaxSize and Size together, and to the group
        ' height of 208.
        lciFrame3SDDGroupeDeDestDetailEuroprelMotif.MaxSize = New System.Drawing.Size(0, 54)
        lciFrame3SDDGroupeDeDestDetailEuroprelMotif.MinSize = New System.Drawing.Size(154, 54)
        lciFrame3SDDGroupeDeDestDetailEuroprelMotif.Name = "lciFrame3SDDGroupeDeDestDetailEuroprelMotif"
        lciFrame3SDDGroupeDeDestDetailEuroprelMotif.Size = New System.Drawing.Size(488, 54)
        lciFrame3SDDGroupeDeDestDetailEuroprelMotif.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDDGroupeDeDestDetailEuroprelMotif.Text = "Motif :"
        lciFrame3SDDGroupeDeDestDetailEuroprelMotif.TextSize = New System.Drawing.Size(246, 13)
        '
        'siFrame3SDDGroupeDeDest2
        '
        siFrame3SDDGroupeDeDest2.AllowHotTrack = True
        siFrame3SDDGroupeDeDest2.CustomizationFormText = "SplitterItem2"
        ' This splitter runs the full 215-pixel height. On this page no filler spans both columns;
        ' each column has its own filler.
        siFrame3SDDGroupeDeDest2.Location = New System.Drawing.Point(512, 0)
        siFrame3SDDGroupeDeDest2.Name = "siFrame3SDDGroupeDeDest2"
        siFrame3SDDGroupeDeDest2.Size = New System.Drawing.Size(5, 215)
        '
        'esiFrame3SDDGroupeDeDestDetailDest6
        '
        esiFrame3SDDGroupeDeDestDetailDest6.CustomizationFormText = "EmptySpaceItem2"
        ' This filler fills the right column under the automation group, from y 155 to 215 (60
        ' pixels) and across the column's 447 pixels. Its 1 by 1 minimum lets it absorb changes in
        ' height.
        esiFrame3SDDGroupeDeDestDetailDest6.Location = New System.Drawing.Point(517, 155)
        esiFrame3SDDGroupeDeDestDetailDest6.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3SDDGroupeDeDestDetailDest6.Name = "esiFrame3SDDGroupeDeDestDetailDest6"
        esiFrame3SDDGroupeDeDestDetailDest6.Size = New System.Drawing.Size(447, 60)
        esiFrame3SDDGroupeDeDestDetailDest6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3SDDGroupeDeDestDetailDest6.Text = "esiFrame3SDDGroupeDeDestDetailDest6"
        esiFrame3SDDGroupeDeDestDetailDest6.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgFrame3SDDGroupeDeDestDetailEuroprelAutomatisation
        '
        lcgFrame3SDDGroupeDeDestDetailEuroprelAutomatisation.CustomizationFormText = "Automatisation"
        lcgFrame3SDDGroupeDeDestDetailEuroprelAutomatisation.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3SDDGroupeDeDestDetailEuroprelDateDernierEuroPrel, lciFrame3SDDGroupeDeDestDetailEuroprelNBEuroPrel, lciFrame3SDDGroupeDeDestDetailEuroprelEuroPrelPermanent, lciFrame3SDDGroupeDeDestDetailEuroprelDatePremierPrel, lciFrame3SDDGroupeDeDestDetailEuroprelPeriodicite})
        ' The schedule group starts at x 517, just past the splitter at 512 to 517. It is 447
        ' wide, so it ends at 964, the page width.
        lcgFrame3SDDGroupeDeDestDetailEuroprelAutomatisation.Location = New System.Drawing.Point(517, 0)
        lcgFrame3SDDGroupeDeDestDetailEuroprelAutomatisation.Name = "lcgFrame3SDDGroupeDeDestDetailEuroprelAutomatisation"
        lcgFrame3SDDGroupeDeDestDetailEuroprelAutomatisation.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        ' The height is 155: four rows of 24 plus one of 25 give 121, and the group's 34-pixel
        ' overhead brings it to 155. The visible title is the Text value, "Automatisation".
        lcgFrame3SDDGroupeDeDestDetailEuroprelAutomatisation.Size = New System.Drawing.Size(447, 155)
        lcgFrame3SDDGroupeDeDestDetailEuroprelAutomatisation.Text = "Automatisation"
        '
        'lciFrame3SDDGroupeDeDestDetailEuroprelDateDernierEuroPrel
        '
        lciFrame3SDDGroupeDeDestDetailEuroprelDateDernierEuroPrel.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDDGroupeDeDestDetailEuroprelDateDernierEuroPrel.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDDGroupeDeDestDetailEuroprelDateDernierEuroPrel.Control = lblFrame3SDDGroupeDeDestDetailEuroprelDateDernierEuroPrel
        ' Here too CustomizationFormText differs from the caption actually shown. Only the Text
        ' value on this item reaches the screen.
        lciFrame3SDDGroupeDeDestDetailEuroprelDateDernierEuroPrel.CustomizationFormText = "Date du dernier europrelevement effectué :"
        lciFrame3SDDGroupeDeDestDetailEuroprelDateDernierEuroPrel.Location = New System.Drawing.Point(0, 96)
        ' This last schedule row is 25 pixels tall, which is why its label was given a height of
        ' 21.
        lciFrame3SDDGroupeDeDestDetailEuroprelDateDernierEuroPrel.MaxSize = New System.Drawing.Size(0, 25)
        lciFrame3SDDGroupeDeDestDetailEuroprelDateDernierEuroPrel.MinSize = New System.Drawing.Size(184, 25)
        lciFrame3SDDGroupeDeDestDetailEuroprelDateDernierEuroPrel.Name = "lciFrame3SDDGroupeDeDestDetailEuroprelDateDernierEuroPrel"
        lciFrame3SDDGroupeDeDestDetailEuroprelDateDernierEuroPrel.Size = New System.Drawing.Size(423, 25)
        lciFrame3SDDGroupeDeDestDetailEuroprelDateDernierEuroPrel.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDDGroupeDeDestDetailEuroprelDateDernierEuroPrel.Text = "Date du dernier prelevement effectué :"
        lciFrame3SDDGroupeDeDestDetailEuroprelDateDernierEuroPrel.TextSize = New System.Drawing.Size(246, 13)
        '
        'lciFrame3SDDGroupeDeDestDetailEuroprelNBEuroPrel
        '
        lciFrame3SDDGroupeDeDestDetailEuroprelNBEuroPrel.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDDGroupeDeDestDetailEuroprelNBEuroPrel.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDDGroupeDeDestDetailEuroprelNBEuroPrel.Control = lblFrame3SDDGroupeDeDestDetailEuroprelNBEuroPrel
        ' Again, only the Text set below is shown on screen; CustomizationFormText appears only in
        ' the customization form.
        lciFrame3SDDGroupeDeDestDetailEuroprelNBEuroPrel.CustomizationFormText = "Nb de prélèvements restant :"
        lciFrame3SDDGroupeDeDestDetailEuroprelNBEuroPrel.Location = New System.Drawing.Point(0, 72)
        lciFrame3SDDGroupeDeDestDetailEuroprelNBEuroPrel.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDDGroupeDeDestDetailEuroprelNBEuroPrel.MinSize = New System.Drawing.Size(184, 24)
        lciFrame3SDDGroupeDeDestDetailEuroprelNBEuroPrel.Name = "lciFrame3SDDGroupeDeDestDetailEuroprelNBEuroPrel"
        lciFrame3SDDGroupeDeDestDetailEuroprelNBEuroPrel.Size = New System.Drawing.Size(423, 24)
        lciFrame3SDDGroupeDeDestDetailEuroprelNBEuroPrel.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDDGroupeDeDestDetailEuroprelNBEuroPrel.Text = "Nb de prélèvements SEPA restant :"
        lciFrame3SDDGroupeDeDestDetailEuroprelNBEuroPrel.TextSize = New System.Drawing.Size(246, 13)
        '
        'lciFrame3SDDGroupeDeDestDetailEuroprelEuroPrelPermanent
        '
        lciFrame3SDDGroupeDeDestDetailEuroprelEuroPrelPermanent.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDDGroupeDeDestDetailEuroprelEuroPrelPermanent.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDDGroupeDeDestDetailEuroprelEuroPrelPermanent.Control = lblFrame3SDDGroupeDeDestDetailEuroprelEuroPrelPermanent
        lciFrame3SDDGroupeDeDestDetailEuroprelEuroPrelPermanent.CustomizationFormText = "Prélèvement SEPA permanent :"
        lciFrame3SDDGroupeDeDestDetailEuroprelEuroPrelPermanent.Location = New System.Drawing.Point(0, 48)
        lciFrame3SDDGroupeDeDestDetailEuroprelEuroPrelPermanent.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDDGroupeDeDestDetailEuroprelEuroPrelPermanent.MinSize = New System.Drawing.Size(184, 24)
        lciFrame3SDDGroupeDeDestDetailEuroprelEuroPrelPermanent.Name = "lciFrame3SDDGroupeDeDestDetailEuroprelEuroPrelPermanent"
        lciFrame3SDDGroupeDeDestDetailEuroprelEuroPrelPermanent.Size = New System.Drawing.Size(423, 24)
        lciFrame3SDDGroupeDeDestDetailEuroprelEuroPrelPermanent.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDDGroupeDeDestDetailEuroprelEuroPrelPermanent.Text = "Prélèvement permanent :"
        lciFrame3SDDGroupeDeDestDetailEuroprelEuroPrelPermanent.TextSize = New System.Drawing.Size(246, 13)
        '
        'lciFrame3SDDGroupeDeDestDetailEuroprelDatePremierPrel
        '
        lciFrame3SDDGroupeDeDestDetailEuroprelDatePremierPrel.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDDGroupeDeDestDetailEuroprelDatePremierPrel.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDDGroupeDeDestDetailEuroprelDatePremierPrel.Control = lblFrame3SDDGroupeDeDestDetailEuroprelDatePremierPrel
        lciFrame3SDDGroupeDeDestDetailEuroprelDatePremierPrel.CustomizationFormText = "Date du 1er prélèvement :"
        lciFrame3SDDGroupeDeDestDetailEuroprelDatePremierPrel.Location = New System.Drawing.Point(0, 24)
        lciFrame3SDDGroupeDeDestDetailEuroprelDatePremierPrel.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDDGroupeDeDestDetailEuroprelDatePremierPrel.MinSize = New System.Drawing.Size(184, 24)
        lciFrame3SDDGroupeDeDestDetailEuroprelDatePremierPrel.Name = "lciFrame3SDDGroupeDeDestDetailEuroprelDatePremierPrel"
        lciFrame3SDDGroupeDeDestDetailEuroprelDatePremierPrel.Size = New System.Drawing.Size(423, 24)
        lciFrame3SDDGroupeDeDestDetailEuroprelDatePremierPrel.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDDGroupeDeDestDetailEuroprelDatePremierPrel.Text = "Date du 1er prélèvement :"
        lciFrame3SDDGroupeDeDestDetailEuroprelDatePremierPrel.TextSize = New System.Drawing.Size(246, 13)
        '
        'lciFrame3SDDGroupeDeDestDetailEuroprelPeriodicite
        '
        lciFrame3SDDGroupeDeDestDetailEuroprelPeriodicite.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDDGroupeDeDestDetailEuroprelPeriodicite.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDDGroupeDeDestDetailEuroprelPeriodicite.Control = lblFrame3SDDGroupeDeDestDetailEuroprelPeriodicite
        lciFrame3SDDGroupeDeDestDetailEuroprelPeriodicite.CustomizationFormText = "Périodicité :"
        ' Periodicity is the top schedule row. Below it come the first debit date, the permanent
        ' flag, the remaining count and the last debit date, at y 24, 48, 72 and 96.
        lciFrame3SDDGroupeDeDestDetailEuroprelPeriodicite.Location = New System.Drawing.Point(0, 0)
        lciFrame3SDDGroupeDeDestDetailEuroprelPeriodicite.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDDGroupeDeDestDetailEuroprelPeriodicite.MinSize = New System.Drawing.Size(184, 24)
        lciFrame3SDDGroupeDeDestDetailEuroprelPeriodicite.Name = "lciFrame3SDDGroupeDeDestDetailEuroprelPeriodicite"
        lciFrame3SDDGroupeDeDestDetailEuroprelPeriodicite.Size = New System.Drawing.Size(423, 24)
        lciFrame3SDDGroupeDeDestDetailEuroprelPeriodicite.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDDGroupeDeDestDetailEuroprelPeriodicite.Text = "Périodicité :"
        lciFrame3SDDGroupeDeDestDetailEuroprelPeriodicite.TextSize = New System.Drawing.Size(246, 13)
        '
        'pcFrame3SDDGroupeDeDest
        '
        pcFrame3SDDGroupeDeDest.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The tab control goes into the outer panel, which fills the host. Docking at both levels
        ' means the whole tree follows the host's size.
        pcFrame3SDDGroupeDeDest.Controls.Add(xctFrame3SDDGroupeDeDest)
        pcFrame3SDDGroupeDeDest.Dock = System.Windows.Forms.DockStyle.Fill
        pcFrame3SDDGroupeDeDest.Location = New System.Drawing.Point(0, 0)
        pcFrame3SDDGroupeDeDest.Name = "pcFrame3SDDGroupeDeDest"
        pcFrame3SDDGroupeDeDest.Size = New System.Drawing.Size(972, 244)
        pcFrame3SDDGroupeDeDest.TabIndex = 2
        ' The panel is added to the host while every component is still suspended. The EndInit and
        ' ResumeLayout calls below then settle the final layout in one pass, not after each
        ' addition.
        gfrmMainForm.kpFrame3_SDD4.Controls.Add(pcFrame3SDDGroupeDeDest)
        ' The EndInit calls follow the same order as the BeginInit calls above. Each component
        ' then applies the settings it had postponed, now that all its children and references are
        ' in place.
        CType(xctFrame3SDDGroupeDeDest, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(False) re-enables layout without running it immediately. For the inner
        ' containers this avoids a layout pass each, because the outer panel and host perform one
        ' at the end.
        xctFrame3SDDGroupeDeDest.ResumeLayout(False)
        xtpFrame3SDDGroupeDeDestDetailDestinataire.ResumeLayout(False)
        CType(lcFrame3SDDGroupeDeDestDetailDest, System.ComponentModel.ISupportInitialize).EndInit()
        lcFrame3SDDGroupeDeDestDetailDest.ResumeLayout(False)
        CType(lcgFrame3SDDGroupeDeDestDetailDest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SDDGroupeDeDestDetailDest4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3SDDGroupeDeDestDetailDestDetailDest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDDGroupeDeDestDetailDestCodeDest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDDGroupeDeDestDetailDestNomDest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDDGroupeDeDestDetailDestAdresseDest1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDDGroupeDeDestDetailDestAdresseDest2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDDGroupeDeDestDetailDestCodePaysBDF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDDGroupeDeDestDetailDestEmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3SDDGroupeDeDestDetailDestDetailBanque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDDGroupeDeDestDetailDestNomBanque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDDGroupeDeDestDetailDestBIC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDDGroupeDeDestDetailDestCodePays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SDDGroupeDeDestDetailDest1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(siFrame3SDDGroupeDeDest1, System.ComponentModel.ISupportInitialize).EndInit()
        xtpFrame3SDDGroupeDeDestDetailEuroprel.ResumeLayout(False)
        CType(lcFrame3SDDGroupeDeDestDestinataire, System.ComponentModel.ISupportInitialize).EndInit()
        lcFrame3SDDGroupeDeDestDestinataire.ResumeLayout(False)
        ' The memo's Properties object ends its initialisation cycle here. Only then are the
        ' read-only mode, border style, scroll bars and background applied together.
        CType(meFrame3SDDGroupeDeDestDetailEuroprelMotif.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3SDDGroupeDeDestDestinataire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SDDGroupeDeDestDetailDest5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3SDDGroupeDeDestDetailEuroprelDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDDGroupeDeDestDetailEuroprelReference, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDDGroupeDeDestDetailEuroprelIBAN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDDGroupeDeDestDetailEuroprelCompteBancaire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDDGroupeDeDestDetailEuroprelEquivalent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDDGroupeDeDestDetailEuroprelMontant, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDDGroupeDeDestDetailEuroprelMotif, System.ComponentModel.ISupportInitialize).EndInit()
        CType(siFrame3SDDGroupeDeDest2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SDDGroupeDeDestDetailDest6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3SDDGroupeDeDestDetailEuroprelAutomatisation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDDGroupeDeDestDetailEuroprelDateDernierEuroPrel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDDGroupeDeDestDetailEuroprelNBEuroPrel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDDGroupeDeDestDetailEuroprelEuroPrelPermanent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDDGroupeDeDestDetailEuroprelDatePremierPrel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDDGroupeDeDestDetailEuroprelPeriodicite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcFrame3SDDGroupeDeDest, System.ComponentModel.ISupportInitialize).EndInit()
        ' The outer panel resumes with True, which runs any pending layout at once. The panel then
        ' fits the host before the host itself is laid out.
        pcFrame3SDDGroupeDeDest.ResumeLayout(True)
        ' Resuming the host last, again with True, lays out the main form's container with the new
        ' panel in place. This is the point where the panel gets its final size on screen.
        gfrmMainForm.kpFrame3_SDD4.ResumeLayout(True)
    End Sub

End Module
