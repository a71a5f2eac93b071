' Builds, at run time, a read-only detail pane with two tabs for a group of SEPA B2B direct-debit
' recipients, and docks it into kpFrame3_B2B4 on gfrmMainForm. One procedure creates every
' control, layout group, layout item, splitter and filler into module-level fields. All property
' setting is wrapped between BeginInit/SuspendLayout and EndInit/ResumeLayout, so DevExpress and
' WinForms hold back layout until the whole tree exists. The first tab shows the recipient's
' identity and bank, and the second shows the debit's amount, account, reason and scheduling. Each
' row is a bold caption from its layout item beside a value control. No value text is set here, so
' every value starts blank.
Imports System.Drawing.Printing
Imports System.Printing
Imports System.Windows.Forms

Imports ADODB
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraTab

Imports ComponentFactory.Krypton.Toolkit

Imports TurboDLL.General
Imports TurboDLL.DataAdapters
Imports TurboDLL.Convert
Imports TurboDLL.DataTables
Imports TurboDLL.FileSystem


Imports System.Security.Cryptography.X509Certificates
Imports System.Web
Imports System.IdentityModel.Tokens
Imports System.Math
Imports System.Security.Principal

Imports EbicsSecurityClientNet
Imports EbicsSecurityClientNet.Ebics
Imports EbicsSecurityClientNet.Ebics.Exceptions
Imports EbicsSecurityClientNet.Signature
Imports EbicsSecurityClientNet.Utils
Imports EbicsSecurityClientNet.Crypt

Imports System.Reflection

Partial Module Details

#Region "Prélèvement européen SEPA"

    ''' <summary>
    ''' Builds the whole pane in a single pass and finishes by adding it to
    ''' gfrmMainForm.kpFrame3_B2B4. Each object is stored in a module-level field of Details, so
    ''' other members of the module can reach the labels by name. There is no check for an existing
    ''' pane. A second call builds a fresh set of objects, rebinds every field to the new ones and
    ''' adds a second panel to the host. The method therefore belongs on a path that runs once.
    ''' </summary>
    Public Sub CreerDetailSDD_B2B_GROUPE_DEST()
        ' Début On crée dynamiquement les contrôles
        xctFrame3SDD_B2BGroupeDeDest = New XtraTabControl()
        ' First tab page. Its layout control shows who the selected recipient is and which bank
        ' holds their account.
        xtpFrame3SDD_B2BGroupeDeDestDetailDestinataire = New XtraTabPage()
        ' Layout control for the first tab. The nine value labels below are positioned by layout
        ' items, not by their own Location values, which only record the design-time result.
        lcFrame3SDD_B2BGroupeDeDestDetailDest = New LayoutControl()
        ' Value labels are created without text. The caption beside each one comes from its layout
        ' item, so only the value side must be written to show a recipient.
        lblFrame3SDD_B2BGroupeDeDestDetailDestEmail = New LabelControl()
        lblFrame3SDD_B2BGroupeDeDestDetailDestCodePays = New LabelControl()
        lblFrame3SDD_B2BGroupeDeDestDetailDestBIC = New LabelControl()
        lblFrame3SDD_B2BGroupeDeDestDetailDestNomBanque = New LabelControl()
        lblFrame3SDD_B2BGroupeDeDestDetailDestCodePaysBDF = New LabelControl()
        lblFrame3SDD_B2BGroupeDeDestDetailDestAdresseDest2 = New LabelControl()
        lblFrame3SDD_B2BGroupeDeDestDetailDestAdresseDest1 = New LabelControl()
        lblFrame3SDD_B2BGroupeDeDestDetailDestNomDest = New LabelControl()
        lblFrame3SDD_B2BGroupeDeDestDetailDestCodeDest = New LabelControl()
        ' Root group of the first tab, followed by its two framed sub-groups (recipient and bank)
        ' and the filler and splitter items that complete the 964 by 215 grid.
        lcgFrame3SDD_B2BGroupeDeDestDetailDest = New LayoutControlGroup()
        esiFrame3SDD_B2BGroupeDeDestDetailDest4 = New EmptySpaceItem()
        lcgFrame3SDD_B2BGroupeDeDestDetailDestDetailDest = New LayoutControlGroup()
        lciFrame3SDD_B2BGroupeDeDestDetailDestCodeDest = New LayoutControlItem()
        lciFrame3SDD_B2BGroupeDeDestDetailDestNomDest = New LayoutControlItem()
        lciFrame3SDD_B2BGroupeDeDestDetailDestAdresseDest1 = New LayoutControlItem()
        lciFrame3SDD_B2BGroupeDeDestDetailDestAdresseDest2 = New LayoutControlItem()
        lciFrame3SDD_B2BGroupeDeDestDetailDestCodePaysBDF = New LayoutControlItem()
        lciFrame3SDD_B2BGroupeDeDestDetailDestEmail = New LayoutControlItem()
        lcgFrame3SDD_B2BGroupeDeDestDetailDestDetailBanque = New LayoutControlGroup()
        lciFrame3SDD_B2BGroupeDeDestDetailDestNomBanque = New LayoutControlItem()
        lciFrame3SDD_B2BGroupeDeDestDetailDestBIC = New LayoutControlItem()
        lciFrame3SDD_B2BGroupeDeDestDetailDestCodePays = New LayoutControlItem()
        esiFrame3SDD_B2BGroupeDeDestDetailDest1 = New EmptySpaceItem()
        ' Splitter between the recipient and bank groups on the first tab. Dragging it moves width
        ' from one group to the other.
        siFrame3SDD_B2BGroupeDeDest1 = New SplitterItem()
        ' Second tab page. Its layout control, lcFrame3SDD_B2BGroupeDeDestDestinataire, carries
        ' the debit amount, account, reason and scheduling values rather than the recipient's
        ' identity.
        xtpFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2B = New XtraTabPage()
        lcFrame3SDD_B2BGroupeDeDestDestinataire = New LayoutControl()
        lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BDateDernierEuroPrel_B2B = New LabelControl()
        lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BNBEuroPrel_B2B = New LabelControl()
        lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BEuroPrel_B2BPermanent = New LabelControl()
        lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BPeriodicite = New LabelControl()
        ' The reason is the only MemoEdit among plain labels. It is made read-only and borderless
        ' further down, so it displays text and never accepts input.
        meFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BMotif = New MemoEdit()
        lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BReference = New LabelControl()
        lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BIBAN = New LabelControl()
        lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BDatePremierPrel = New LabelControl()
        lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BCompteBancaire = New LabelControl()
        lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BEquivalent = New LabelControl()
        lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BMontant = New LabelControl()
        ' Root and sub-groups of the second tab: a detail group on the left, an Automatisation
        ' group on the right, a splitter between them and one filler under each column.
        lcgFrame3SDD_B2BGroupeDeDestDestinataire = New LayoutControlGroup()
        esiFrame3SDD_B2BGroupeDeDestDetailDest5 = New EmptySpaceItem()
        lcgFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BDetail = New LayoutControlGroup()
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BReference = New LayoutControlItem()
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BIBAN = New LayoutControlItem()
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BCompteBancaire = New LayoutControlItem()
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BEquivalent = New LayoutControlItem()
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BMontant = New LayoutControlItem()
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BMotif = New LayoutControlItem()
        siFrame3SDD_B2BGroupeDeDest2 = New SplitterItem()
        esiFrame3SDD_B2BGroupeDeDestDetailDest6 = New EmptySpaceItem()
        lcgFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BAutomatisation = New LayoutControlGroup()
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BDateDernierEuroPrel_B2B = New LayoutControlItem()
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BNBEuroPrel_B2B = New LayoutControlItem()
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BEuroPrel_B2BPermanent = New LayoutControlItem()
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BDatePremierPrel = New LayoutControlItem()
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BPeriodicite = New LayoutControlItem()
        ' Borderless panel that becomes the single child added to kpFrame3_B2B4. The tab control
        ' and everything under it hang from this panel.
        pcFrame3SDD_B2BGroupeDeDest = New PanelControl()
        ' BeginInit tells each ISupportInitialize component that its properties are being set in
        ' bulk. The component then defers its own checks and layout until the matching EndInit
        ' near the end of the method. Every BeginInit here has a partner EndInit later. Dropping
        ' one half would leave that component either stuck in initialization or never entering it.
        CType(xctFrame3SDD_B2BGroupeDeDest, System.ComponentModel.ISupportInitialize).BeginInit()
        ' SuspendLayout on each container stops WinForms layout passes while children are added
        ' and sizes change. Without it, each Controls.Add or Size assignment could relayout a tree
        ' that is only half built.
        xctFrame3SDD_B2BGroupeDeDest.SuspendLayout()
        xtpFrame3SDD_B2BGroupeDeDestDetailDestinataire.SuspendLayout()
        CType(lcFrame3SDD_B2BGroupeDeDestDetailDest, System.ComponentModel.ISupportInitialize).BeginInit()
        lcFrame3SDD_B2BGroupeDeDestDetailDest.SuspendLayout()
        CType(lcgFrame3SDD_B2BGroupeDeDestDetailDest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SDD_B2BGroupeDeDestDetailDest4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3SDD_B2BGroupeDeDestDetailDestDetailDest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDD_B2BGroupeDeDestDetailDestCodeDest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDD_B2BGroupeDeDestDetailDestNomDest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDD_B2BGroupeDeDestDetailDestAdresseDest1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDD_B2BGroupeDeDestDetailDestAdresseDest2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDD_B2BGroupeDeDestDetailDestCodePaysBDF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDD_B2BGroupeDeDestDetailDestEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3SDD_B2BGroupeDeDestDetailDestDetailBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDD_B2BGroupeDeDestDetailDestNomBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDD_B2BGroupeDeDestDetailDestBIC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDD_B2BGroupeDeDestDetailDestCodePays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SDD_B2BGroupeDeDestDetailDest1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(siFrame3SDD_B2BGroupeDeDest1, System.ComponentModel.ISupportInitialize).BeginInit()
        xtpFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2B.SuspendLayout()
        CType(lcFrame3SDD_B2BGroupeDeDestDestinataire, System.ComponentModel.ISupportInitialize).BeginInit()
        lcFrame3SDD_B2BGroupeDeDestDestinataire.SuspendLayout()
        ' BeginInit is called on the memo's Properties object, not on the memo itself. The EndInit
        ' further down targets the same Properties object, so the pair matches.
        CType(meFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BMotif.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3SDD_B2BGroupeDeDestDestinataire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SDD_B2BGroupeDeDestDetailDest5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BReference, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BIBAN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BCompteBancaire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BEquivalent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BMontant, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BMotif, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(siFrame3SDD_B2BGroupeDeDest2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SDD_B2BGroupeDeDestDetailDest6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BAutomatisation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BDateDernierEuroPrel_B2B, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BNBEuroPrel_B2B, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BEuroPrel_B2BPermanent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BDatePremierPrel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BPeriodicite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcFrame3SDD_B2BGroupeDeDest, System.ComponentModel.ISupportInitialize).BeginInit()
        pcFrame3SDD_B2BGroupeDeDest.SuspendLayout()
        ' The host panel on the main form is suspended too. Adding pcFrame3SDD_B2BGroupeDeDest
        ' therefore causes no layout until the host's ResumeLayout(True) at the very end.
        gfrmMainForm.kpFrame3_B2B4.SuspendLayout()
        '
        'xctFrame3SDD_B2BGroupeDeDest
        '
        xctFrame3SDD_B2BGroupeDeDest.Dock = DockStyle.Fill
        ' Tab headers sit on the right edge of the control. The control is docked to fill its
        ' panel, so the 972 by 244 design size below only holds until the panel is laid out.
        xctFrame3SDD_B2BGroupeDeDest.HeaderLocation = TabHeaderLocation.Right
        xctFrame3SDD_B2BGroupeDeDest.Location = New Point(0, 0)
        xctFrame3SDD_B2BGroupeDeDest.Name = "xctFrame3SDD_B2BGroupeDeDest"
        ' The recipient tab is selected at creation, so it is the page shown first. The debit tab
        ' appears only when the user picks its header.
        xctFrame3SDD_B2BGroupeDeDest.SelectedTabPage = xtpFrame3SDD_B2BGroupeDeDestDetailDestinataire
        xctFrame3SDD_B2BGroupeDeDest.Size = New Size(972, 244)
        xctFrame3SDD_B2BGroupeDeDest.TabIndex = 0
        ' AddRange sets the header order: recipient detail first, SEPA debit detail second.
        xctFrame3SDD_B2BGroupeDeDest.TabPages.AddRange(New XtraTabPage() {xtpFrame3SDD_B2BGroupeDeDestDetailDestinataire, xtpFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2B})
        '
        'xtpFrame3SDD_B2BGroupeDeDestDetailDestinataire
        '
        xtpFrame3SDD_B2BGroupeDeDestDetailDestinataire.Controls.Add(lcFrame3SDD_B2BGroupeDeDestDetailDest)
        ' The page is 964 by 215 inside the 972 by 244 tab control. The rest of that area goes to
        ' the headers and borders.
        xtpFrame3SDD_B2BGroupeDeDestDetailDestinataire.Name = "xtpFrame3SDD_B2BGroupeDeDestDetailDestinataire"
        xtpFrame3SDD_B2BGroupeDeDestDetailDestinataire.Size = New Size(964, 215)
        ' Header caption of the first tab.
        xtpFrame3SDD_B2BGroupeDeDestDetailDestinataire.Text = "Détail du destinataire sélectionné"
        '
        'lcFrame3SDD_B2BGroupeDeDestDetailDest
        '
        lcFrame3SDD_B2BGroupeDeDestDetailDest.AllowCustomizationMenu = False
        ' AllowCustomizationMenu, set just above, is off, so users cannot open the runtime
        ' customization menu and drag these rows around. The order in which the nine labels join
        ' Controls does not decide where they appear. The layout items' Location values do that.
        lcFrame3SDD_B2BGroupeDeDestDetailDest.Controls.Add(lblFrame3SDD_B2BGroupeDeDestDetailDestEmail)
        lcFrame3SDD_B2BGroupeDeDestDetailDest.Controls.Add(lblFrame3SDD_B2BGroupeDeDestDetailDestCodePays)
        lcFrame3SDD_B2BGroupeDeDestDetailDest.Controls.Add(lblFrame3SDD_B2BGroupeDeDestDetailDestBIC)
        lcFrame3SDD_B2BGroupeDeDestDetailDest.Controls.Add(lblFrame3SDD_B2BGroupeDeDestDetailDestNomBanque)
        lcFrame3SDD_B2BGroupeDeDestDetailDest.Controls.Add(lblFrame3SDD_B2BGroupeDeDestDetailDestCodePaysBDF)
        lcFrame3SDD_B2BGroupeDeDestDetailDest.Controls.Add(lblFrame3SDD_B2BGroupeDeDestDetailDestAdresseDest2)
        lcFrame3SDD_B2BGroupeDeDestDetailDest.Controls.Add(lblFrame3SDD_B2BGroupeDeDestDetailDestAdresseDest1)
        lcFrame3SDD_B2BGroupeDeDestDetailDest.Controls.Add(lblFrame3SDD_B2BGroupeDeDestDetailDestNomDest)
        lcFrame3SDD_B2BGroupeDeDestDetailDest.Controls.Add(lblFrame3SDD_B2BGroupeDeDestDetailDestCodeDest)
        ' Dock Fill makes the layout control take the whole tab page. Its root group is then
        ' resized along with the page, and the 964 by 215 size below is only the starting point.
        lcFrame3SDD_B2BGroupeDeDestDetailDest.Dock = DockStyle.Fill
        lcFrame3SDD_B2BGroupeDeDestDetailDest.Location = New Point(0, 0)
        lcFrame3SDD_B2BGroupeDeDestDetailDest.Name = "lcFrame3SDD_B2BGroupeDeDestDetailDest"
        ' Root links this layout control to its top group. Every item reaches the screen through
        ' that group tree, starting from lcgFrame3SDD_B2BGroupeDeDestDetailDest.
        lcFrame3SDD_B2BGroupeDeDestDetailDest.Root = lcgFrame3SDD_B2BGroupeDeDestDetailDest
        lcFrame3SDD_B2BGroupeDeDestDetailDest.Size = New Size(964, 215)
        lcFrame3SDD_B2BGroupeDeDestDetailDest.TabIndex = 3
        lcFrame3SDD_B2BGroupeDeDestDetailDest.Text = "LayoutControl1"
        '
        'lblFrame3SDD_B2BGroupeDeDestDetailDestEmail
        '
        lblFrame3SDD_B2BGroupeDeDestDetailDestEmail.Location = New Point(146, 128)
        ' The email label sits at y 128, and the country-code label sits below it at y 152. On
        ' screen, the first column therefore runs code, name, address, second address line, email,
        ' country code, at 24-pixel steps from y 32. This order matches the items' Location
        ' values, not the order of the Controls.Add calls above.
        lblFrame3SDD_B2BGroupeDeDestDetailDestEmail.Name = "lblFrame3SDD_B2BGroupeDeDestDetailDestEmail"
        ' Width 335 follows from its item: 471 item width minus the 128-pixel caption column minus
        ' 8 pixels of spacing. The same rule gives 304 for the bank labels (440 − 128 − 8).
        lblFrame3SDD_B2BGroupeDeDestDetailDestEmail.Size = New Size(335, 20)
        ' StyleController ties the label's appearance to the layout control, so appearance
        ' settings made on the layout control carry over to the label.
        lblFrame3SDD_B2BGroupeDeDestDetailDestEmail.StyleController = lcFrame3SDD_B2BGroupeDeDestDetailDest
        lblFrame3SDD_B2BGroupeDeDestDetailDestEmail.TabIndex = 20
        '
        'lblFrame3SDD_B2BGroupeDeDestDetailDestCodePays
        '
        lblFrame3SDD_B2BGroupeDeDestDetailDestCodePays.Location = New Point(646, 80)
        ' Bank-side labels start at x 646. That is the bank group's x of 500 plus the 146-pixel
        ' offset every value label on this tab has from its group's left edge (the 128-pixel
        ' caption plus 18).
        lblFrame3SDD_B2BGroupeDeDestDetailDestCodePays.Name = "lblFrame3SDD_B2BGroupeDeDestDetailDestCodePays"
        ' Height 21 instead of 20, because this row's layout item is 25 pixels tall instead of 24.
        ' Each value control is 4 pixels shorter than the row that holds it.
        lblFrame3SDD_B2BGroupeDeDestDetailDestCodePays.Size = New Size(304, 21)
        lblFrame3SDD_B2BGroupeDeDestDetailDestCodePays.StyleController = lcFrame3SDD_B2BGroupeDeDestDetailDest
        lblFrame3SDD_B2BGroupeDeDestDetailDestCodePays.TabIndex = 19
        '
        'lblFrame3SDD_B2BGroupeDeDestDetailDestBIC
        '
        lblFrame3SDD_B2BGroupeDeDestDetailDestBIC.Location = New Point(646, 56)
        ' BIC value, second row of the bank group at y 56, below the bank name.
        lblFrame3SDD_B2BGroupeDeDestDetailDestBIC.Name = "lblFrame3SDD_B2BGroupeDeDestDetailDestBIC"
        lblFrame3SDD_B2BGroupeDeDestDetailDestBIC.Size = New Size(304, 20)
        lblFrame3SDD_B2BGroupeDeDestDetailDestBIC.StyleController = lcFrame3SDD_B2BGroupeDeDestDetailDest
        lblFrame3SDD_B2BGroupeDeDestDetailDestBIC.TabIndex = 18
        '
        'lblFrame3SDD_B2BGroupeDeDestDetailDestNomBanque
        '
        lblFrame3SDD_B2BGroupeDeDestDetailDestNomBanque.Location = New Point(646, 32)
        ' Bank name, BIC and country code stack at y 32, 56 and 80. That matches their items at y
        ' 0, 24 and 48 inside the bank group, shifted down by the 32 pixels taken above the first
        ' row by the group caption and padding.
        lblFrame3SDD_B2BGroupeDeDestDetailDestNomBanque.Name = "lblFrame3SDD_B2BGroupeDeDestDetailDestNomBanque"
        lblFrame3SDD_B2BGroupeDeDestDetailDestNomBanque.Size = New Size(304, 20)
        lblFrame3SDD_B2BGroupeDeDestDetailDestNomBanque.StyleController = lcFrame3SDD_B2BGroupeDeDestDetailDest
        lblFrame3SDD_B2BGroupeDeDestDetailDestNomBanque.TabIndex = 14
        '
        'lblFrame3SDD_B2BGroupeDeDestDetailDestCodePaysBDF
        '
        lblFrame3SDD_B2BGroupeDeDestDetailDestCodePaysBDF.Location = New Point(146, 152)
        ' Country-code value at the bottom of the recipient column, at y 152, under the email.
        lblFrame3SDD_B2BGroupeDeDestDetailDestCodePaysBDF.Name = "lblFrame3SDD_B2BGroupeDeDestDetailDestCodePaysBDF"
        lblFrame3SDD_B2BGroupeDeDestDetailDestCodePaysBDF.Size = New Size(335, 20)
        lblFrame3SDD_B2BGroupeDeDestDetailDestCodePaysBDF.StyleController = lcFrame3SDD_B2BGroupeDeDestDetailDest
        lblFrame3SDD_B2BGroupeDeDestDetailDestCodePaysBDF.TabIndex = 13
        '
        'lblFrame3SDD_B2BGroupeDeDestDetailDestAdresseDest2
        '
        lblFrame3SDD_B2BGroupeDeDestDetailDestAdresseDest2.Location = New Point(146, 104)
        ' The second address line is its own label, so an address can show on two rows. Its layout
        ' item has no visible caption of its own.
        lblFrame3SDD_B2BGroupeDeDestDetailDestAdresseDest2.Name = "lblFrame3SDD_B2BGroupeDeDestDetailDestAdresseDest2"
        lblFrame3SDD_B2BGroupeDeDestDetailDestAdresseDest2.Size = New Size(335, 20)
        lblFrame3SDD_B2BGroupeDeDestDetailDestAdresseDest2.StyleController = lcFrame3SDD_B2BGroupeDeDestDetailDest
        lblFrame3SDD_B2BGroupeDeDestDetailDestAdresseDest2.TabIndex = 9
        '
        'lblFrame3SDD_B2BGroupeDeDestDetailDestAdresseDest1
        '
        lblFrame3SDD_B2BGroupeDeDestDetailDestAdresseDest1.Location = New Point(146, 80)
        ' First address line at y 80, under the name.
        lblFrame3SDD_B2BGroupeDeDestDetailDestAdresseDest1.Name = "lblFrame3SDD_B2BGroupeDeDestDetailDestAdresseDest1"
        lblFrame3SDD_B2BGroupeDeDestDetailDestAdresseDest1.Size = New Size(335, 20)
        lblFrame3SDD_B2BGroupeDeDestDetailDestAdresseDest1.StyleController = lcFrame3SDD_B2BGroupeDeDestDetailDest
        lblFrame3SDD_B2BGroupeDeDestDetailDestAdresseDest1.TabIndex = 8
        '
        'lblFrame3SDD_B2BGroupeDeDestDetailDestNomDest
        '
        lblFrame3SDD_B2BGroupeDeDestDetailDestNomDest.Location = New Point(146, 56)
        ' Name or company name at y 56, directly under the recipient code.
        lblFrame3SDD_B2BGroupeDeDestDetailDestNomDest.Name = "lblFrame3SDD_B2BGroupeDeDestDetailDestNomDest"
        lblFrame3SDD_B2BGroupeDeDestDetailDestNomDest.Size = New Size(335, 20)
        lblFrame3SDD_B2BGroupeDeDestDetailDestNomDest.StyleController = lcFrame3SDD_B2BGroupeDeDestDetailDest
        lblFrame3SDD_B2BGroupeDeDestDetailDestNomDest.TabIndex = 5
        '
        'lblFrame3SDD_B2BGroupeDeDestDetailDestCodeDest
        '
        lblFrame3SDD_B2BGroupeDeDestDetailDestCodeDest.Location = New Point(146, 32)
        ' Recipient code, the topmost value of the first tab at y 32.
        lblFrame3SDD_B2BGroupeDeDestDetailDestCodeDest.Name = "lblFrame3SDD_B2BGroupeDeDestDetailDestCodeDest"
        lblFrame3SDD_B2BGroupeDeDestDetailDestCodeDest.Size = New Size(335, 20)
        lblFrame3SDD_B2BGroupeDeDestDetailDestCodeDest.StyleController = lcFrame3SDD_B2BGroupeDeDestDetailDest
        lblFrame3SDD_B2BGroupeDeDestDetailDestCodeDest.TabIndex = 4
        '
        'lcgFrame3SDD_B2BGroupeDeDestDetailDest
        '
        lcgFrame3SDD_B2BGroupeDeDestDetailDest.CustomizationFormText = "Root"
        lcgFrame3SDD_B2BGroupeDeDestDetailDest.GroupBordersVisible = False
        ' The root holds four items. Across the top, the recipient group (x 0, width 495), the
        ' splitter (x 495, width 5) and the bank group (x 500, width 464) add up to 964, the full
        ' root width. The filler at y 178 with height 37 brings the height to 178 + 37 = 215.
        lcgFrame3SDD_B2BGroupeDeDestDetailDest.Items.AddRange(New BaseLayoutItem() {esiFrame3SDD_B2BGroupeDeDestDetailDest4, lcgFrame3SDD_B2BGroupeDeDestDetailDestDetailDest, lcgFrame3SDD_B2BGroupeDeDestDetailDestDetailBanque, siFrame3SDD_B2BGroupeDeDest1})
        lcgFrame3SDD_B2BGroupeDeDestDetailDest.Location = New Point(0, 0)
        lcgFrame3SDD_B2BGroupeDeDestDetailDest.Name = "Root"
        ' Padding of 1 and zero Spacing keep the two groups almost flush with the tab page edges.
        lcgFrame3SDD_B2BGroupeDeDestDetailDest.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        lcgFrame3SDD_B2BGroupeDeDestDetailDest.Size = New Size(964, 215)
        lcgFrame3SDD_B2BGroupeDeDestDetailDest.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3SDD_B2BGroupeDeDestDetailDest.Text = "Root"
        lcgFrame3SDD_B2BGroupeDeDestDetailDest.TextVisible = False
        '
        'esiFrame3SDD_B2BGroupeDeDestDetailDest4
        '
        esiFrame3SDD_B2BGroupeDeDestDetailDest4.CustomizationFormText = "EmptySpaceItem2"
        ' The bottom filler takes the vertical space left under the two groups. MinSize 1 by 1
        ' with Custom constraints lets it shrink to a single pixel when the page gets shorter,
        ' instead of forcing a minimum height on the page.
        esiFrame3SDD_B2BGroupeDeDestDetailDest4.Location = New Point(0, 178)
        esiFrame3SDD_B2BGroupeDeDestDetailDest4.MinSize = New Size(1, 1)
        esiFrame3SDD_B2BGroupeDeDestDetailDest4.Name = "esiFrame3SDD_B2BGroupeDeDestDetailDest4"
        esiFrame3SDD_B2BGroupeDeDestDetailDest4.Size = New Size(964, 37)
        esiFrame3SDD_B2BGroupeDeDestDetailDest4.SizeConstraintsType = SizeConstraintsType.Custom
        esiFrame3SDD_B2BGroupeDeDestDetailDest4.Text = "esiFrame3SDD_B2BGroupeDeDestDetailDest4"
        esiFrame3SDD_B2BGroupeDeDestDetailDest4.TextSize = New Size(0, 0)
        '
        'lcgFrame3SDD_B2BGroupeDeDestDetailDestDetailDest
        '
        lcgFrame3SDD_B2BGroupeDeDestDetailDestDetailDest.CustomizationFormText = "Détail du bénéficiaire lié au vir. euro sélectionné"
        ' Six rows, each 24 pixels high, stacked at y 0, 24, 48, 72, 96 and 120, give 144 pixels
        ' of content inside a group 178 high. The list order in AddRange differs from the display
        ' order, which follows the Location values.
        lcgFrame3SDD_B2BGroupeDeDestDetailDestDetailDest.Items.AddRange(New BaseLayoutItem() {lciFrame3SDD_B2BGroupeDeDestDetailDestCodeDest, lciFrame3SDD_B2BGroupeDeDestDetailDestNomDest, lciFrame3SDD_B2BGroupeDeDestDetailDestAdresseDest1, lciFrame3SDD_B2BGroupeDeDestDetailDestAdresseDest2, lciFrame3SDD_B2BGroupeDeDestDetailDestCodePaysBDF, lciFrame3SDD_B2BGroupeDeDestDetailDestEmail})
        lcgFrame3SDD_B2BGroupeDeDestDetailDestDetailDest.Location = New Point(0, 0)
        lcgFrame3SDD_B2BGroupeDeDestDetailDestDetailDest.Name = "lcgFrame3SDD_B2BGroupeDeDestDetailDestDetailDest"
        ' Each row item is 24 pixels narrower than its group (495 − 471). The 9-pixel side padding
        ' set here accounts for part of that margin. The same 24-pixel gap holds for every group
        ' in both tabs.
        lcgFrame3SDD_B2BGroupeDeDestDetailDestDetailDest.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcgFrame3SDD_B2BGroupeDeDestDetailDestDetailDest.Size = New Size(495, 178)
        ' Caption drawn in the frame of the recipient group.
        lcgFrame3SDD_B2BGroupeDeDestDetailDestDetailDest.Text = "Détail du destinataire"
        '
        'lciFrame3SDD_B2BGroupeDeDestDetailDestCodeDest
        '
        lciFrame3SDD_B2BGroupeDeDestDetailDestCodeDest.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDD_B2BGroupeDeDestDetailDestCodeDest.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDD_B2BGroupeDeDestDetailDestCodeDest.Control = lblFrame3SDD_B2BGroupeDeDestDetailDestCodeDest
        lciFrame3SDD_B2BGroupeDeDestDetailDestCodeDest.CustomizationFormText = "LayoutControlItem1"
        lciFrame3SDD_B2BGroupeDeDestDetailDestCodeDest.Location = New Point(0, 0)
        ' A MaxSize width of 0 leaves the width unlimited, while equal MinSize and MaxSize heights
        ' of 24 fix the row height. These limits take effect only because SizeConstraintsType is
        ' Custom. For example, widening the page stretches this row sideways but never makes it
        ' taller than 24.
        lciFrame3SDD_B2BGroupeDeDestDetailDestCodeDest.MaxSize = New Size(0, 24)
        ' MinSize width 330 stops the row from being squeezed below 330 pixels. After the
        ' 128-pixel caption and 8 pixels of spacing, at least 194 pixels remain for the code
        ' value.
        lciFrame3SDD_B2BGroupeDeDestDetailDestCodeDest.MinSize = New Size(330, 24)
        lciFrame3SDD_B2BGroupeDeDestDetailDestCodeDest.Name = "lciFrame3SDD_B2BGroupeDeDestDetailDestCodeDest"
        lciFrame3SDD_B2BGroupeDeDestDetailDestCodeDest.Size = New Size(471, 24)
        lciFrame3SDD_B2BGroupeDeDestDetailDestCodeDest.SizeConstraintsType = SizeConstraintsType.Custom
        lciFrame3SDD_B2BGroupeDeDestDetailDestCodeDest.Text = "Code destinataire :"
        ' TextSize 128 is the caption column width. Every row on this tab uses 128, which is why
        ' all first-tab value labels line up at 146 pixels from their group's edge.
        lciFrame3SDD_B2BGroupeDeDestDetailDestCodeDest.TextSize = New Size(128, 13)
        '
        'lciFrame3SDD_B2BGroupeDeDestDetailDestNomDest
        '
        lciFrame3SDD_B2BGroupeDeDestDetailDestNomDest.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDD_B2BGroupeDeDestDetailDestNomDest.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDD_B2BGroupeDeDestDetailDestNomDest.Control = lblFrame3SDD_B2BGroupeDeDestDetailDestNomDest
        lciFrame3SDD_B2BGroupeDeDestDetailDestNomDest.CustomizationFormText = "LayoutControlItem2"
        ' Name row at y 24, directly below the code row.
        lciFrame3SDD_B2BGroupeDeDestDetailDestNomDest.Location = New Point(0, 24)
        lciFrame3SDD_B2BGroupeDeDestDetailDestNomDest.MaxSize = New Size(0, 24)
        lciFrame3SDD_B2BGroupeDeDestDetailDestNomDest.MinSize = New Size(330, 24)
        lciFrame3SDD_B2BGroupeDeDestDetailDestNomDest.Name = "lciFrame3SDD_B2BGroupeDeDestDetailDestNomDest"
        lciFrame3SDD_B2BGroupeDeDestDetailDestNomDest.Size = New Size(471, 24)
        lciFrame3SDD_B2BGroupeDeDestDetailDestNomDest.SizeConstraintsType = SizeConstraintsType.Custom
        lciFrame3SDD_B2BGroupeDeDestDetailDestNomDest.Text = "Nom ou raison sociale :"
        ' Captions end with a colon and are drawn in the 128-pixel column. A caption wider than
        ' that column would not widen it, because TextSize fixes the width.
        lciFrame3SDD_B2BGroupeDeDestDetailDestNomDest.TextSize = New Size(128, 13)
        '
        'lciFrame3SDD_B2BGroupeDeDestDetailDestAdresseDest1
        '
        lciFrame3SDD_B2BGroupeDeDestDetailDestAdresseDest1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDD_B2BGroupeDeDestDetailDestAdresseDest1.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDD_B2BGroupeDeDestDetailDestAdresseDest1.Control = lblFrame3SDD_B2BGroupeDeDestDetailDestAdresseDest1
        lciFrame3SDD_B2BGroupeDeDestDetailDestAdresseDest1.CustomizationFormText = "LayoutControlItem5"
        ' Address row at y 48. The second address line follows immediately at y 72.
        lciFrame3SDD_B2BGroupeDeDestDetailDestAdresseDest1.Location = New Point(0, 48)
        lciFrame3SDD_B2BGroupeDeDestDetailDestAdresseDest1.MaxSize = New Size(0, 24)
        lciFrame3SDD_B2BGroupeDeDestDetailDestAdresseDest1.MinSize = New Size(330, 24)
        lciFrame3SDD_B2BGroupeDeDestDetailDestAdresseDest1.Name = "lciFrame3SDD_B2BGroupeDeDestDetailDestAdresseDest1"
        lciFrame3SDD_B2BGroupeDeDestDetailDestAdresseDest1.Size = New Size(471, 24)
        lciFrame3SDD_B2BGroupeDeDestDetailDestAdresseDest1.SizeConstraintsType = SizeConstraintsType.Custom
        lciFrame3SDD_B2BGroupeDeDestDetailDestAdresseDest1.Text = "Adresse :"
        lciFrame3SDD_B2BGroupeDeDestDetailDestAdresseDest1.TextSize = New Size(128, 13)
        '
        'lciFrame3SDD_B2BGroupeDeDestDetailDestAdresseDest2
        '
        lciFrame3SDD_B2BGroupeDeDestDetailDestAdresseDest2.Control = lblFrame3SDD_B2BGroupeDeDestDetailDestAdresseDest2
        lciFrame3SDD_B2BGroupeDeDestDetailDestAdresseDest2.CustomizationFormText = "LayoutControlItem6"
        lciFrame3SDD_B2BGroupeDeDestDetailDestAdresseDest2.Location = New Point(0, 72)
        lciFrame3SDD_B2BGroupeDeDestDetailDestAdresseDest2.MaxSize = New Size(0, 24)
        ' Its MinSize width is 334, against 330 for the rows above. This only sets how far the row
        ' can be squeezed, not its normal width.
        lciFrame3SDD_B2BGroupeDeDestDetailDestAdresseDest2.MinSize = New Size(334, 24)
        lciFrame3SDD_B2BGroupeDeDestDetailDestAdresseDest2.Name = "lciFrame3SDD_B2BGroupeDeDestDetailDestAdresseDest2"
        lciFrame3SDD_B2BGroupeDeDestDetailDestAdresseDest2.Size = New Size(471, 24)
        lciFrame3SDD_B2BGroupeDeDestDetailDestAdresseDest2.SizeConstraintsType = SizeConstraintsType.Custom
        lciFrame3SDD_B2BGroupeDeDestDetailDestAdresseDest2.Text = " "
        lciFrame3SDD_B2BGroupeDeDestDetailDestAdresseDest2.TextSize = New Size(128, 13)
        '
        'lciFrame3SDD_B2BGroupeDeDestDetailDestCodePaysBDF
        '
        lciFrame3SDD_B2BGroupeDeDestDetailDestCodePaysBDF.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDD_B2BGroupeDeDestDetailDestCodePaysBDF.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDD_B2BGroupeDeDestDetailDestCodePaysBDF.Control = lblFrame3SDD_B2BGroupeDeDestDetailDestCodePaysBDF
        lciFrame3SDD_B2BGroupeDeDestDetailDestCodePaysBDF.CustomizationFormText = "LayoutControlItem10"
        ' The country-code row is placed last at y 120, although its item is listed before Email
        ' in the group's AddRange. Email sits at y 96.
        lciFrame3SDD_B2BGroupeDeDestDetailDestCodePaysBDF.Location = New Point(0, 120)
        lciFrame3SDD_B2BGroupeDeDestDetailDestCodePaysBDF.MaxSize = New Size(0, 24)
        ' MinSize widths of 11 here and 77 for Email are far below the 330 of the upper rows.
        ' Because all rows share one column, the larger minimums of the rows above still limit how
        ' narrow the column can become.
        lciFrame3SDD_B2BGroupeDeDestDetailDestCodePaysBDF.MinSize = New Size(11, 24)
        lciFrame3SDD_B2BGroupeDeDestDetailDestCodePaysBDF.Name = "lciFrame3SDD_B2BGroupeDeDestDetailDestCodePaysBDF"
        lciFrame3SDD_B2BGroupeDeDestDetailDestCodePaysBDF.Size = New Size(471, 24)
        lciFrame3SDD_B2BGroupeDeDestDetailDestCodePaysBDF.SizeConstraintsType = SizeConstraintsType.Custom
        lciFrame3SDD_B2BGroupeDeDestDetailDestCodePaysBDF.Text = "Code pays :"
        lciFrame3SDD_B2BGroupeDeDestDetailDestCodePaysBDF.TextSize = New Size(128, 13)
        '
        'lciFrame3SDD_B2BGroupeDeDestDetailDestEmail
        '
        lciFrame3SDD_B2BGroupeDeDestDetailDestEmail.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDD_B2BGroupeDeDestDetailDestEmail.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDD_B2BGroupeDeDestDetailDestEmail.Control = lblFrame3SDD_B2BGroupeDeDestDetailDestEmail
        lciFrame3SDD_B2BGroupeDeDestDetailDestEmail.CustomizationFormText = "E-mail :"
        ' Email row at y 96, between the second address line and the country code.
        lciFrame3SDD_B2BGroupeDeDestDetailDestEmail.Location = New Point(0, 96)
        lciFrame3SDD_B2BGroupeDeDestDetailDestEmail.MaxSize = New Size(0, 24)
        lciFrame3SDD_B2BGroupeDeDestDetailDestEmail.MinSize = New Size(77, 24)
        lciFrame3SDD_B2BGroupeDeDestDetailDestEmail.Name = "lciFrame3SDD_B2BGroupeDeDestDetailDestEmail"
        lciFrame3SDD_B2BGroupeDeDestDetailDestEmail.Size = New Size(471, 24)
        lciFrame3SDD_B2BGroupeDeDestDetailDestEmail.SizeConstraintsType = SizeConstraintsType.Custom
        lciFrame3SDD_B2BGroupeDeDestDetailDestEmail.Text = "E-mail :"
        lciFrame3SDD_B2BGroupeDeDestDetailDestEmail.TextSize = New Size(128, 13)
        '
        'lcgFrame3SDD_B2BGroupeDeDestDetailDestDetailBanque
        '
        lcgFrame3SDD_B2BGroupeDeDestDetailDestDetailBanque.CustomizationFormText = "Détail de la banque du bénéficiaire"
        ' The bank group holds three rows (24 + 24 + 25 = 73 pixels) and a filler from y 73 with
        ' height 71. Its content therefore also totals 144 pixels, the same as the recipient group
        ' beside it, and both groups end at y 178.
        lcgFrame3SDD_B2BGroupeDeDestDetailDestDetailBanque.Items.AddRange(New BaseLayoutItem() {lciFrame3SDD_B2BGroupeDeDestDetailDestNomBanque, lciFrame3SDD_B2BGroupeDeDestDetailDestBIC, lciFrame3SDD_B2BGroupeDeDestDetailDestCodePays, esiFrame3SDD_B2BGroupeDeDestDetailDest1})
        ' Placed at x 500, just right of the 5-pixel splitter at x 495.
        lcgFrame3SDD_B2BGroupeDeDestDetailDestDetailBanque.Location = New Point(500, 0)
        lcgFrame3SDD_B2BGroupeDeDestDetailDestDetailBanque.Name = "lcgFrame3SDD_B2BGroupeDeDestDetailDestDetailBanque"
        lcgFrame3SDD_B2BGroupeDeDestDetailDestDetailBanque.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        ' Width 464 = 964 − 500, so the bank group reaches the right edge of the root.
        lcgFrame3SDD_B2BGroupeDeDestDetailDestDetailBanque.Size = New Size(464, 178)
        lcgFrame3SDD_B2BGroupeDeDestDetailDestDetailBanque.Text = "Détail de la banque du destinataire"
        '
        'lciFrame3SDD_B2BGroupeDeDestDetailDestNomBanque
        '
        lciFrame3SDD_B2BGroupeDeDestDetailDestNomBanque.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDD_B2BGroupeDeDestDetailDestNomBanque.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDD_B2BGroupeDeDestDetailDestNomBanque.Control = lblFrame3SDD_B2BGroupeDeDestDetailDestNomBanque
        lciFrame3SDD_B2BGroupeDeDestDetailDestNomBanque.CustomizationFormText = "LayoutControlItem11"
        lciFrame3SDD_B2BGroupeDeDestDetailDestNomBanque.Location = New Point(0, 0)
        lciFrame3SDD_B2BGroupeDeDestDetailDestNomBanque.MaxSize = New Size(0, 24)
        lciFrame3SDD_B2BGroupeDeDestDetailDestNomBanque.MinSize = New Size(144, 24)
        lciFrame3SDD_B2BGroupeDeDestDetailDestNomBanque.Name = "lciFrame3SDD_B2BGroupeDeDestDetailDestNomBanque"
        ' Bank rows are 440 wide, 24 less than the 464-pixel group, the same margin as on the
        ' recipient side.
        lciFrame3SDD_B2BGroupeDeDestDetailDestNomBanque.Size = New Size(440, 24)
        lciFrame3SDD_B2BGroupeDeDestDetailDestNomBanque.SizeConstraintsType = SizeConstraintsType.Custom
        lciFrame3SDD_B2BGroupeDeDestDetailDestNomBanque.Text = "Nom :"
        lciFrame3SDD_B2BGroupeDeDestDetailDestNomBanque.TextSize = New Size(128, 13)
        '
        'lciFrame3SDD_B2BGroupeDeDestDetailDestBIC
        '
        lciFrame3SDD_B2BGroupeDeDestDetailDestBIC.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDD_B2BGroupeDeDestDetailDestBIC.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDD_B2BGroupeDeDestDetailDestBIC.Control = lblFrame3SDD_B2BGroupeDeDestDetailDestBIC
        lciFrame3SDD_B2BGroupeDeDestDetailDestBIC.CustomizationFormText = "LayoutControlItem15"
        lciFrame3SDD_B2BGroupeDeDestDetailDestBIC.Location = New Point(0, 24)
        lciFrame3SDD_B2BGroupeDeDestDetailDestBIC.MaxSize = New Size(0, 24)
        ' MinSize width 144 keeps room for the 128-pixel caption plus a sliver of value. The bank
        ' column can therefore be squeezed much further than the recipient column when the
        ' splitter is dragged right.
        lciFrame3SDD_B2BGroupeDeDestDetailDestBIC.MinSize = New Size(144, 24)
        lciFrame3SDD_B2BGroupeDeDestDetailDestBIC.Name = "lciFrame3SDD_B2BGroupeDeDestDetailDestBIC"
        lciFrame3SDD_B2BGroupeDeDestDetailDestBIC.Size = New Size(440, 24)
        lciFrame3SDD_B2BGroupeDeDestDetailDestBIC.SizeConstraintsType = SizeConstraintsType.Custom
        lciFrame3SDD_B2BGroupeDeDestDetailDestBIC.Text = "BIC :"
        lciFrame3SDD_B2BGroupeDeDestDetailDestBIC.TextSize = New Size(128, 13)
        '
        'lciFrame3SDD_B2BGroupeDeDestDetailDestCodePays
        '
        lciFrame3SDD_B2BGroupeDeDestDetailDestCodePays.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDD_B2BGroupeDeDestDetailDestCodePays.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDD_B2BGroupeDeDestDetailDestCodePays.Control = lblFrame3SDD_B2BGroupeDeDestDetailDestCodePays
        lciFrame3SDD_B2BGroupeDeDestDetailDestCodePays.CustomizationFormText = "LayoutControlItem16"
        lciFrame3SDD_B2BGroupeDeDestDetailDestCodePays.Location = New Point(0, 48)
        ' The bank country-code row is 25 high instead of 24, fixed by equal MinSize and MaxSize
        ' heights. The label inside is 21 high to match, and the filler below starts at y 73
        ' rather than 72.
        lciFrame3SDD_B2BGroupeDeDestDetailDestCodePays.MaxSize = New Size(0, 25)
        lciFrame3SDD_B2BGroupeDeDestDetailDestCodePays.MinSize = New Size(144, 25)
        lciFrame3SDD_B2BGroupeDeDestDetailDestCodePays.Name = "lciFrame3SDD_B2BGroupeDeDestDetailDestCodePays"
        lciFrame3SDD_B2BGroupeDeDestDetailDestCodePays.Size = New Size(440, 25)
        lciFrame3SDD_B2BGroupeDeDestDetailDestCodePays.SizeConstraintsType = SizeConstraintsType.Custom
        lciFrame3SDD_B2BGroupeDeDestDetailDestCodePays.Text = "Code pays :"
        lciFrame3SDD_B2BGroupeDeDestDetailDestCodePays.TextSize = New Size(128, 13)
        '
        'esiFrame3SDD_B2BGroupeDeDestDetailDest1
        '
        esiFrame3SDD_B2BGroupeDeDestDetailDest1.CustomizationFormText = "EmptySpaceItem1"
        ' Unlike the other fillers, this one keeps default size constraints. It fills the 71
        ' pixels under the three bank rows, so the bank group's bottom lines up with the recipient
        ' group's.
        esiFrame3SDD_B2BGroupeDeDestDetailDest1.Location = New Point(0, 73)
        esiFrame3SDD_B2BGroupeDeDestDetailDest1.Name = "esiFrame3SDD_B2BGroupeDeDestDetailDest1"
        esiFrame3SDD_B2BGroupeDeDestDetailDest1.Size = New Size(440, 71)
        esiFrame3SDD_B2BGroupeDeDestDetailDest1.Text = "esiFrame3SDD_B2BGroupeDeDestDetailDest1"
        esiFrame3SDD_B2BGroupeDeDestDetailDest1.TextSize = New Size(0, 0)
        '
        'siFrame3SDD_B2BGroupeDeDest1
        '
        siFrame3SDD_B2BGroupeDeDest1.AllowHotTrack = True
        ' AllowHotTrack, set just above, highlights the splitter under the mouse to show it can be
        ' dragged. Its height of 178 matches the two groups, so the filler at y 178 runs under the
        ' splitter across the full 964-pixel width.
        siFrame3SDD_B2BGroupeDeDest1.CustomizationFormText = "SplitterItem1"
        siFrame3SDD_B2BGroupeDeDest1.Location = New Point(495, 0)
        siFrame3SDD_B2BGroupeDeDest1.Name = "siFrame3SDD_B2BGroupeDeDest1"
        siFrame3SDD_B2BGroupeDeDest1.Size = New Size(5, 178)
        '
        'xtpFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2B
        '
        xtpFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2B.Controls.Add(lcFrame3SDD_B2BGroupeDeDestDestinataire)
        ' The second page has the same 964 by 215 size as the first, so switching tabs does not
        ' change the pane's footprint.
        xtpFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2B.Name = "xtpFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2B"
        xtpFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2B.Size = New Size(964, 215)
        ' Header caption of the second tab.
        xtpFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2B.Text = "Détail du prélèvement SEPA"
        '
        'lcFrame3SDD_B2BGroupeDeDestDestinataire
        '
        lcFrame3SDD_B2BGroupeDeDestDestinataire.AllowCustomizationMenu = False
        ' Eleven value controls: ten labels and the reason memo. The five scheduling labels sit at
        ' x 781. The five detail labels and the memo sit at x 264.
        lcFrame3SDD_B2BGroupeDeDestDestinataire.Controls.Add(lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BDateDernierEuroPrel_B2B)
        lcFrame3SDD_B2BGroupeDeDestDestinataire.Controls.Add(lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BNBEuroPrel_B2B)
        lcFrame3SDD_B2BGroupeDeDestDestinataire.Controls.Add(lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BEuroPrel_B2BPermanent)
        lcFrame3SDD_B2BGroupeDeDestDestinataire.Controls.Add(lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BPeriodicite)
        lcFrame3SDD_B2BGroupeDeDestDestinataire.Controls.Add(meFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BMotif)
        lcFrame3SDD_B2BGroupeDeDestDestinataire.Controls.Add(lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BReference)
        lcFrame3SDD_B2BGroupeDeDestDestinataire.Controls.Add(lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BIBAN)
        lcFrame3SDD_B2BGroupeDeDestDestinataire.Controls.Add(lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BDatePremierPrel)
        lcFrame3SDD_B2BGroupeDeDestDestinataire.Controls.Add(lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BCompteBancaire)
        lcFrame3SDD_B2BGroupeDeDestDestinataire.Controls.Add(lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BEquivalent)
        lcFrame3SDD_B2BGroupeDeDestDestinataire.Controls.Add(lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BMontant)
        ' Fills the second tab page, in the same way the first layout control fills its page.
        lcFrame3SDD_B2BGroupeDeDestDestinataire.Dock = DockStyle.Fill
        lcFrame3SDD_B2BGroupeDeDestDestinataire.Location = New Point(0, 0)
        lcFrame3SDD_B2BGroupeDeDestDestinataire.Name = "lcFrame3SDD_B2BGroupeDeDestDestinataire"
        ' Root links the second layout control to lcgFrame3SDD_B2BGroupeDeDestDestinataire, the
        ' group whose items place all eleven value controls.
        lcFrame3SDD_B2BGroupeDeDestDestinataire.Root = lcgFrame3SDD_B2BGroupeDeDestDestinataire
        lcFrame3SDD_B2BGroupeDeDestDestinataire.Size = New Size(964, 215)
        lcFrame3SDD_B2BGroupeDeDestDestinataire.TabIndex = 3
        lcFrame3SDD_B2BGroupeDeDestDestinataire.Text = "LayoutControl1"
        '
        'lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BDateDernierEuroPrel_B2B
        '
        lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BDateDernierEuroPrel_B2B.Location = New Point(781, 128)
        ' The last-debit date label is 21 high at y 128, because its row is 25 pixels. The other
        ' scheduling labels run at y 32, 56, 80 and 104 in rows of 24.
        lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BDateDernierEuroPrel_B2B.Name = "lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BDateDernierEuroPrel_B2B"
        ' Width 169 = 423 item width − 246 caption − 8, the same rule used on the first tab.
        lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BDateDernierEuroPrel_B2B.Size = New Size(169, 21)
        lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BDateDernierEuroPrel_B2B.StyleController = lcFrame3SDD_B2BGroupeDeDestDestinataire
        lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BDateDernierEuroPrel_B2B.TabIndex = 31
        '
        'lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BNBEuroPrel_B2B
        '
        lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BNBEuroPrel_B2B.Location = New Point(781, 104)
        ' Remaining-count label at y 104, between the permanent flag and the last-debit date.
        lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BNBEuroPrel_B2B.Name = "lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BNBEuroPrel_B2B"
        lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BNBEuroPrel_B2B.Size = New Size(169, 20)
        lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BNBEuroPrel_B2B.StyleController = lcFrame3SDD_B2BGroupeDeDestDestinataire
        lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BNBEuroPrel_B2B.TabIndex = 30
        '
        'lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BEuroPrel_B2BPermanent
        '
        lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BEuroPrel_B2BPermanent.Location = New Point(781, 80)
        ' Permanent-flag label at y 80. It is a label like the others, so the flag is shown as
        ' text rather than as a check box.
        lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BEuroPrel_B2BPermanent.Name = "lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BEuroPrel_B2BPermanent"
        lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BEuroPrel_B2BPermanent.Size = New Size(169, 20)
        lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BEuroPrel_B2BPermanent.StyleController = lcFrame3SDD_B2BGroupeDeDestDestinataire
        lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BEuroPrel_B2BPermanent.TabIndex = 29
        '
        'lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BPeriodicite
        '
        lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BPeriodicite.Location = New Point(781, 32)
        ' Periodicity is the top of the scheduling column at y 32, matching its item at y 0 inside
        ' the Automatisation group.
        lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BPeriodicite.Name = "lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BPeriodicite"
        lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BPeriodicite.Size = New Size(169, 20)
        lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BPeriodicite.StyleController = lcFrame3SDD_B2BGroupeDeDestDestinataire
        lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BPeriodicite.TabIndex = 27
        '
        'meFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BMotif
        '
        meFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BMotif.Location = New Point(264, 152)
        ' The memo starts at y 152, under the reference at y 128. Its 50-pixel height fits inside
        ' the 54-pixel row of its layout item with the same 4-pixel margin as the labels.
        meFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BMotif.Name = "meFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BMotif"
        ' Light blue back colour (RGB 227, 239, 255). It is applied only when the global
        ' gblnAfficherLogoTurbo is True, because UseBackColor on the next line takes that flag's
        ' value. When the flag is False, the memo keeps its default background.
        meFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BMotif.Properties.Appearance.BackColor = Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        meFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BMotif.Properties.Appearance.Options.UseBackColor = gblnAfficherLogoTurbo
        ' No border and ReadOnly make the memo blend with the surrounding labels while its text
        ' can still be scrolled.
        meFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BMotif.Properties.BorderStyle = BorderStyles.NoBorder
        meFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BMotif.Properties.ReadOnly = True
        ' A vertical scroll bar is offered, so the reason text scrolls within the fixed 50-pixel
        ' height.
        meFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BMotif.Properties.ScrollBars = ScrollBars.Vertical
        ' 234 wide like the other detail values: 488 item width − 246 caption − 8.
        meFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BMotif.Size = New Size(234, 50)
        meFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BMotif.StyleController = lcFrame3SDD_B2BGroupeDeDestDestinataire
        meFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BMotif.TabIndex = 26
        '
        'lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BReference
        '
        lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BReference.Location = New Point(264, 128)
        ' Reference label at y 128, directly above the memo.
        lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BReference.Name = "lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BReference"
        lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BReference.Size = New Size(234, 20)
        lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BReference.StyleController = lcFrame3SDD_B2BGroupeDeDestDestinataire
        lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BReference.TabIndex = 25
        '
        'lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BIBAN
        '
        lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BIBAN.Location = New Point(264, 104)
        ' IBAN label at y 104, between the bank account and the reference.
        lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BIBAN.Name = "lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BIBAN"
        lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BIBAN.Size = New Size(234, 20)
        lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BIBAN.StyleController = lcFrame3SDD_B2BGroupeDeDestDestinataire
        lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BIBAN.TabIndex = 24
        '
        'lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BDatePremierPrel
        '
        lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BDatePremierPrel.Location = New Point(781, 56)
        ' The first-debit date label belongs to the scheduling column at x 781, not the detail
        ' column, even though it was created among the detail controls. It sits at y 56, under the
        ' periodicity.
        lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BDatePremierPrel.Name = "lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BDatePremierPrel"
        lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BDatePremierPrel.Size = New Size(169, 20)
        lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BDatePremierPrel.StyleController = lcFrame3SDD_B2BGroupeDeDestDestinataire
        lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BDatePremierPrel.TabIndex = 28
        '
        'lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BCompteBancaire
        '
        lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BCompteBancaire.Location = New Point(264, 80)
        ' Bank-account label at y 80, third row of the detail column.
        lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BCompteBancaire.Name = "lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BCompteBancaire"
        lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BCompteBancaire.Size = New Size(234, 20)
        lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BCompteBancaire.StyleController = lcFrame3SDD_B2BGroupeDeDestDestinataire
        lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BCompteBancaire.TabIndex = 23
        '
        'lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BEquivalent
        '
        lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BEquivalent.Location = New Point(264, 56)
        ' The equivalent label sits on the second row at y 56, right under the amount. Its item
        ' has a one-space caption, so it reads as a continuation of the amount row.
        lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BEquivalent.Name = "lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BEquivalent"
        lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BEquivalent.Size = New Size(234, 20)
        lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BEquivalent.StyleController = lcFrame3SDD_B2BGroupeDeDestDestinataire
        lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BEquivalent.TabIndex = 22
        '
        'lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BMontant
        '
        lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BMontant.Location = New Point(264, 32)
        ' Amount is the top detail value at y 32.
        lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BMontant.Name = "lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BMontant"
        lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BMontant.Size = New Size(234, 20)
        lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BMontant.StyleController = lcFrame3SDD_B2BGroupeDeDestDestinataire
        lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BMontant.TabIndex = 21
        '
        'lcgFrame3SDD_B2BGroupeDeDestDestinataire
        '
        lcgFrame3SDD_B2BGroupeDeDestDestinataire.CustomizationFormText = "Root"
        ' Root of the second tab, also without borders or a visible caption, so only its two
        ' titled sub-groups are framed.
        lcgFrame3SDD_B2BGroupeDeDestDestinataire.GroupBordersVisible = False
        ' Five items. Across the top, the detail group (x 0, width 512), the splitter (x 512,
        ' width 5) and the Automatisation group (x 517, width 447) add up to 964. Under the detail
        ' group, a filler from y 208 with height 7 gives 215. Under the Automatisation group, a
        ' filler from y 155 with height 60 also gives 215.
        lcgFrame3SDD_B2BGroupeDeDestDestinataire.Items.AddRange(New BaseLayoutItem() {esiFrame3SDD_B2BGroupeDeDestDetailDest5, lcgFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BDetail, siFrame3SDD_B2BGroupeDeDest2, esiFrame3SDD_B2BGroupeDeDestDetailDest6, lcgFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BAutomatisation})
        lcgFrame3SDD_B2BGroupeDeDestDestinataire.Location = New Point(0, 0)
        lcgFrame3SDD_B2BGroupeDeDestDestinataire.Name = "lcgFrame3SDD_B2BGroupeDeDestDestinataire"
        lcgFrame3SDD_B2BGroupeDeDestDestinataire.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        lcgFrame3SDD_B2BGroupeDeDestDestinataire.Size = New Size(964, 215)
        lcgFrame3SDD_B2BGroupeDeDestDestinataire.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3SDD_B2BGroupeDeDestDestinataire.Text = "lcgFrame3SDD_B2BGroupeDeDestDestinataire"
        lcgFrame3SDD_B2BGroupeDeDestDestinataire.TextVisible = False
        '
        'esiFrame3SDD_B2BGroupeDeDestDetailDest5
        '
        esiFrame3SDD_B2BGroupeDeDestDetailDest5.CustomizationFormText = "EmptySpaceItem6"
        ' This filler is only 512 wide, the width of the detail group. The splitter on this tab
        ' runs the full 215-pixel height, so it separates the two bottom fillers as well as the
        ' groups.
        esiFrame3SDD_B2BGroupeDeDestDetailDest5.Location = New Point(0, 208)
        esiFrame3SDD_B2BGroupeDeDestDetailDest5.MinSize = New Size(1, 1)
        esiFrame3SDD_B2BGroupeDeDestDetailDest5.Name = "esiFrame3SDD_B2BGroupeDeDestDetailDest5"
        esiFrame3SDD_B2BGroupeDeDestDetailDest5.Size = New Size(512, 7)
        esiFrame3SDD_B2BGroupeDeDestDetailDest5.SizeConstraintsType = SizeConstraintsType.Custom
        esiFrame3SDD_B2BGroupeDeDestDetailDest5.Text = "esiFrame3SDD_B2BGroupeDeDestDetailDest5"
        esiFrame3SDD_B2BGroupeDeDestDetailDest5.TextSize = New Size(0, 0)
        '
        'lcgFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BDetail
        '
        lcgFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BDetail.CustomizationFormText = "LayoutControlGroup1"
        ' Rows: amount at 0, equivalent at 24, bank account at 48, IBAN at 72, reference at 96 and
        ' reason at 120 (54 high). That makes 174 pixels of content inside a 208-pixel group.
        lcgFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BDetail.Items.AddRange(New BaseLayoutItem() {lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BReference, lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BIBAN, lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BCompteBancaire, lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BEquivalent, lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BMontant, lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BMotif})
        lcgFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BDetail.Location = New Point(0, 0)
        lcgFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BDetail.Name = "lcgFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BDetail"
        lcgFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BDetail.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        ' Width 512 leaves 488 for the rows, the same 24-pixel margin as every other group.
        lcgFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BDetail.Size = New Size(512, 208)
        ' Caption drawn in the frame of the detail group.
        lcgFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BDetail.Text = "Détail du prélèvement SEPA du destinataire sélectionné"
        '
        'lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BReference
        '
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BReference.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BReference.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BReference.Control = lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BReference
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BReference.CustomizationFormText = "Référence :"
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BReference.Location = New Point(0, 96)
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BReference.MaxSize = New Size(0, 24)
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BReference.MinSize = New Size(210, 24)
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BReference.Name = "lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BReference"
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BReference.Size = New Size(488, 24)
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BReference.SizeConstraintsType = SizeConstraintsType.Custom
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BReference.Text = "Référence :"
        ' TextSize 246 is the caption column for every row on this tab, wide enough for captions
        ' such as the last-debit date text. Value controls therefore start at 246 + 18 = 264 from
        ' their group's edge, against 146 on the first tab.
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BReference.TextSize = New Size(246, 13)
        '
        'lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BIBAN
        '
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BIBAN.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BIBAN.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BIBAN.Control = lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BIBAN
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BIBAN.CustomizationFormText = "IBAN :"
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BIBAN.Location = New Point(0, 72)
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BIBAN.MaxSize = New Size(0, 24)
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BIBAN.MinSize = New Size(210, 24)
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BIBAN.Name = "lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BIBAN"
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BIBAN.Size = New Size(488, 24)
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BIBAN.SizeConstraintsType = SizeConstraintsType.Custom
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BIBAN.Text = "IBAN :"
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BIBAN.TextSize = New Size(246, 13)
        '
        'lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BCompteBancaire
        '
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BCompteBancaire.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BCompteBancaire.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BCompteBancaire.Control = lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BCompteBancaire
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BCompteBancaire.CustomizationFormText = "Compte bancaire :"
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BCompteBancaire.Location = New Point(0, 48)
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BCompteBancaire.MaxSize = New Size(0, 24)
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BCompteBancaire.MinSize = New Size(210, 24)
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BCompteBancaire.Name = "lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BCompteBancaire"
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BCompteBancaire.Size = New Size(488, 24)
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BCompteBancaire.SizeConstraintsType = SizeConstraintsType.Custom
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BCompteBancaire.Text = "Compte bancaire :"
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BCompteBancaire.TextSize = New Size(246, 13)
        '
        'lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BEquivalent
        '
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BEquivalent.Control = lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BEquivalent
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BEquivalent.CustomizationFormText = " "
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BEquivalent.Location = New Point(0, 24)
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BEquivalent.MaxSize = New Size(0, 24)
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BEquivalent.MinSize = New Size(210, 24)
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BEquivalent.Name = "lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BEquivalent"
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BEquivalent.Size = New Size(488, 24)
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BEquivalent.SizeConstraintsType = SizeConstraintsType.Custom
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BEquivalent.Text = " "
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BEquivalent.TextSize = New Size(246, 13)
        '
        'lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BMontant
        '
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BMontant.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BMontant.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BMontant.Control = lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BMontant
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BMontant.CustomizationFormText = "Montant :"
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BMontant.Location = New Point(0, 0)
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BMontant.MaxSize = New Size(0, 24)
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BMontant.MinSize = New Size(210, 24)
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BMontant.Name = "lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BMontant"
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BMontant.Size = New Size(488, 24)
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BMontant.SizeConstraintsType = SizeConstraintsType.Custom
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BMontant.Text = "Montant :"
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BMontant.TextSize = New Size(246, 13)
        '
        'lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BMotif
        '
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BMotif.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BMotif.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BMotif.Control = meFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BMotif
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BMotif.CustomizationFormText = "Motif :"
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BMotif.Location = New Point(0, 120)
        ' The reason row is 54 pixels high, fixed by equal MinSize and MaxSize heights, against 24
        ' for the other rows. Its bottom edge is at 120 + 54 = 174.
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BMotif.MaxSize = New Size(0, 54)
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BMotif.MinSize = New Size(154, 54)
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BMotif.Name = "lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BMotif"
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BMotif.Size = New Size(488, 54)
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BMotif.SizeConstraintsType = SizeConstraintsType.Custom
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BMotif.Text = "Motif :"
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BMotif.TextSize = New Size(246, 13)
        '
        'siFrame3SDD_B2BGroupeDeDest2
        '
        siFrame3SDD_B2BGroupeDeDest2.AllowHotTrack = True
        ' Hot-tracked splitter at x 512, spanning the full 215-pixel height. It divides both
        ' columns and their fillers, unlike the first tab's splitter, which stops at 178.
        siFrame3SDD_B2BGroupeDeDest2.CustomizationFormText = "SplitterItem2"
        siFrame3SDD_B2BGroupeDeDest2.Location = New Point(512, 0)
        siFrame3SDD_B2BGroupeDeDest2.Name = "siFrame3SDD_B2BGroupeDeDest2"
        siFrame3SDD_B2BGroupeDeDest2.Size = New Size(5, 215)
        '
        'esiFrame3SDD_B2BGroupeDeDestDetailDest6
        '
        esiFrame3SDD_B2BGroupeDeDestDetailDest6.CustomizationFormText = "EmptySpaceItem2"
        ' Filler under the Automatisation group, from y 155 with height 60 and width 447. It
        ' matches the group's width and brings that column to 215.
        esiFrame3SDD_B2BGroupeDeDestDetailDest6.Location = New Point(517, 155)
        esiFrame3SDD_B2BGroupeDeDestDetailDest6.MinSize = New Size(1, 1)
        esiFrame3SDD_B2BGroupeDeDestDetailDest6.Name = "esiFrame3SDD_B2BGroupeDeDestDetailDest6"
        esiFrame3SDD_B2BGroupeDeDestDetailDest6.Size = New Size(447, 60)
        esiFrame3SDD_B2BGroupeDeDestDetailDest6.SizeConstraintsType = SizeConstraintsType.Custom
        esiFrame3SDD_B2BGroupeDeDestDetailDest6.Text = "esiFrame3SDD_B2BGroupeDeDestDetailDest6"
        esiFrame3SDD_B2BGroupeDeDestDetailDest6.TextSize = New Size(0, 0)
        '
        'lcgFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BAutomatisation
        '
        lcgFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BAutomatisation.CustomizationFormText = "Automatisation"
        ' Five rows: periodicity at 0, first-debit date at 24, permanent flag at 48, remaining
        ' count at 72 and last-debit date at 96 (25 high). The rows end at 121 inside the
        ' 155-pixel group.
        lcgFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BAutomatisation.Items.AddRange(New BaseLayoutItem() {lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BDateDernierEuroPrel_B2B, lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BNBEuroPrel_B2B, lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BEuroPrel_B2BPermanent, lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BDatePremierPrel, lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BPeriodicite})
        ' Starts at x 517, just right of the splitter (512 + 5).
        lcgFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BAutomatisation.Location = New Point(517, 0)
        lcgFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BAutomatisation.Name = "lcgFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BAutomatisation"
        lcgFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BAutomatisation.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcgFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BAutomatisation.Size = New Size(447, 155)
        lcgFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BAutomatisation.Text = "Automatisation"
        '
        'lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BDateDernierEuroPrel_B2B
        '
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BDateDernierEuroPrel_B2B.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BDateDernierEuroPrel_B2B.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BDateDernierEuroPrel_B2B.Control = lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BDateDernierEuroPrel_B2B
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BDateDernierEuroPrel_B2B.CustomizationFormText = "Date du dernier EuroPrel_B2Bevement effectué :"
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BDateDernierEuroPrel_B2B.Location = New Point(0, 96)
        ' A 25-pixel row, matching the 21-pixel label it holds. It is the only scheduling row
        ' taller than 24.
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BDateDernierEuroPrel_B2B.MaxSize = New Size(0, 25)
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BDateDernierEuroPrel_B2B.MinSize = New Size(184, 25)
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BDateDernierEuroPrel_B2B.Name = "lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BDateDernierEuroPrel_B2B"
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BDateDernierEuroPrel_B2B.Size = New Size(423, 25)
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BDateDernierEuroPrel_B2B.SizeConstraintsType = SizeConstraintsType.Custom
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BDateDernierEuroPrel_B2B.Text = "Date du dernier prelevement effectué :"
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BDateDernierEuroPrel_B2B.TextSize = New Size(246, 13)
        '
        'lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BNBEuroPrel_B2B
        '
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BNBEuroPrel_B2B.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BNBEuroPrel_B2B.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BNBEuroPrel_B2B.Control = lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BNBEuroPrel_B2B
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BNBEuroPrel_B2B.CustomizationFormText = "Nb de prélèvements restant :"
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BNBEuroPrel_B2B.Location = New Point(0, 72)
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BNBEuroPrel_B2B.MaxSize = New Size(0, 24)
        ' MinSize width 184 for the scheduling rows is below the 246-pixel caption column. When
        ' squeezed, these rows give up value width first.
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BNBEuroPrel_B2B.MinSize = New Size(184, 24)
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BNBEuroPrel_B2B.Name = "lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BNBEuroPrel_B2B"
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BNBEuroPrel_B2B.Size = New Size(423, 24)
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BNBEuroPrel_B2B.SizeConstraintsType = SizeConstraintsType.Custom
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BNBEuroPrel_B2B.Text = "Nb de prélèvements SEPA restant :"
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BNBEuroPrel_B2B.TextSize = New Size(246, 13)
        '
        'lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BEuroPrel_B2BPermanent
        '
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BEuroPrel_B2BPermanent.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BEuroPrel_B2BPermanent.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BEuroPrel_B2BPermanent.Control = lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BEuroPrel_B2BPermanent
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BEuroPrel_B2BPermanent.CustomizationFormText = "Prélèvement SEPA permanent :"
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BEuroPrel_B2BPermanent.Location = New Point(0, 48)
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BEuroPrel_B2BPermanent.MaxSize = New Size(0, 24)
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BEuroPrel_B2BPermanent.MinSize = New Size(184, 24)
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BEuroPrel_B2BPermanent.Name = "lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BEuroPrel_B2BPermanent"
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BEuroPrel_B2BPermanent.Size = New Size(423, 24)
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BEuroPrel_B2BPermanent.SizeConstraintsType = SizeConstraintsType.Custom
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BEuroPrel_B2BPermanent.Text = "Prélèvement permanent :"
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BEuroPrel_B2BPermanent.TextSize = New Size(246, 13)
        '
        'lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BDatePremierPrel
        '
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BDatePremierPrel.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BDatePremierPrel.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BDatePremierPrel.Control = lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BDatePremierPrel
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BDatePremierPrel.CustomizationFormText = "Date du 1er prélèvement :"
        ' First-debit date row at y 24 inside the group. Its label sits at y 56 once the 32-pixel
        ' offset above the first row is added.
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BDatePremierPrel.Location = New Point(0, 24)
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BDatePremierPrel.MaxSize = New Size(0, 24)
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BDatePremierPrel.MinSize = New Size(184, 24)
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BDatePremierPrel.Name = "lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BDatePremierPrel"
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BDatePremierPrel.Size = New Size(423, 24)
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BDatePremierPrel.SizeConstraintsType = SizeConstraintsType.Custom
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BDatePremierPrel.Text = "Date du 1er prélèvement :"
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BDatePremierPrel.TextSize = New Size(246, 13)
        '
        'lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BPeriodicite
        '
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BPeriodicite.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BPeriodicite.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BPeriodicite.Control = lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BPeriodicite
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BPeriodicite.CustomizationFormText = "Périodicité :"
        ' Periodicity row at y 0, the first row of the Automatisation group.
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BPeriodicite.Location = New Point(0, 0)
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BPeriodicite.MaxSize = New Size(0, 24)
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BPeriodicite.MinSize = New Size(184, 24)
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BPeriodicite.Name = "lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BPeriodicite"
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BPeriodicite.Size = New Size(423, 24)
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BPeriodicite.SizeConstraintsType = SizeConstraintsType.Custom
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BPeriodicite.Text = "Périodicité :"
        lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BPeriodicite.TextSize = New Size(246, 13)
        '
        'pcFrame3SDD_B2BGroupeDeDest
        '
        pcFrame3SDD_B2BGroupeDeDest.BorderStyle = BorderStyles.NoBorder
        ' The panel has no border and fills its parent, so the tab control docked inside it fills
        ' kpFrame3_B2B4 edge to edge.
        pcFrame3SDD_B2BGroupeDeDest.Controls.Add(xctFrame3SDD_B2BGroupeDeDest)
        pcFrame3SDD_B2BGroupeDeDest.Dock = DockStyle.Fill
        pcFrame3SDD_B2BGroupeDeDest.Location = New Point(0, 0)
        pcFrame3SDD_B2BGroupeDeDest.Name = "pcFrame3SDD_B2BGroupeDeDest"
        ' 972 by 244 matches the tab control's design size. Both are replaced by the host's size
        ' once docking takes effect.
        pcFrame3SDD_B2BGroupeDeDest.Size = New Size(972, 244)
        pcFrame3SDD_B2BGroupeDeDest.TabIndex = 2
        '
        'gfrmMainForm.kpFrame3_B2B4
        '
        gfrmMainForm.kpFrame3_B2B4.Controls.Add(pcFrame3SDD_B2BGroupeDeDest)
        ' Fin On crée dynamiquement les contrôles
        CType(xctFrame3SDD_B2BGroupeDeDest, System.ComponentModel.ISupportInitialize).EndInit()
        ' EndInit calls run in the same order as the BeginInit calls above. ResumeLayout(False) on
        ' the inner containers ends suspension without forcing an immediate layout, so the real
        ' layout happens once, when the outer panel and the host call ResumeLayout(True) at the
        ' end.
        xctFrame3SDD_B2BGroupeDeDest.ResumeLayout(False)
        xtpFrame3SDD_B2BGroupeDeDestDetailDestinataire.ResumeLayout(False)
        CType(lcFrame3SDD_B2BGroupeDeDestDetailDest, System.ComponentModel.ISupportInitialize).EndInit()
        lcFrame3SDD_B2BGroupeDeDestDetailDest.ResumeLayout(False)
        CType(lcgFrame3SDD_B2BGroupeDeDestDetailDest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SDD_B2BGroupeDeDestDetailDest4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3SDD_B2BGroupeDeDestDetailDestDetailDest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDD_B2BGroupeDeDestDetailDestCodeDest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDD_B2BGroupeDeDestDetailDestNomDest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDD_B2BGroupeDeDestDetailDestAdresseDest1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDD_B2BGroupeDeDestDetailDestAdresseDest2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDD_B2BGroupeDeDestDetailDestCodePaysBDF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDD_B2BGroupeDeDestDetailDestEmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3SDD_B2BGroupeDeDestDetailDestDetailBanque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDD_B2BGroupeDeDestDetailDestNomBanque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDD_B2BGroupeDeDestDetailDestBIC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDD_B2BGroupeDeDestDetailDestCodePays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SDD_B2BGroupeDeDestDetailDest1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(siFrame3SDD_B2BGroupeDeDest1, System.ComponentModel.ISupportInitialize).EndInit()
        xtpFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2B.ResumeLayout(False)
        CType(lcFrame3SDD_B2BGroupeDeDestDestinataire, System.ComponentModel.ISupportInitialize).EndInit()
        lcFrame3SDD_B2BGroupeDeDestDestinataire.ResumeLayout(False)
        ' The memo's Properties object gets its EndInit here, pairing the BeginInit made on the
        ' same object earlier.
        CType(meFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BMotif.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3SDD_B2BGroupeDeDestDestinataire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SDD_B2BGroupeDeDestDetailDest5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BReference, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BIBAN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BCompteBancaire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BEquivalent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BMontant, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BMotif, System.ComponentModel.ISupportInitialize).EndInit()
        CType(siFrame3SDD_B2BGroupeDeDest2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SDD_B2BGroupeDeDestDetailDest6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BAutomatisation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BDateDernierEuroPrel_B2B, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BNBEuroPrel_B2B, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BEuroPrel_B2BPermanent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BDatePremierPrel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BPeriodicite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcFrame3SDD_B2BGroupeDeDest, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) on the panel performs the pending layout for the whole tree under it,
        ' now that every component has left initialization.
        pcFrame3SDD_B2BGroupeDeDest.ResumeLayout(True)
        ' The host is resumed last, so the new panel is laid out into kpFrame3_B2B4 only after
        ' every component has finished EndInit. Resuming it earlier would lay out a tree whose
        ' components were still deferring their own layout.
        gfrmMainForm.kpFrame3_B2B4.ResumeLayout(True)
    End Sub

#End Region

End Module
