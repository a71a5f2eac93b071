' Builds in code a bank-account detail screen out of DevExpress layout objects and places it
' inside gfrmMainForm.kpFrame3_72. A single method creates the editors, the layout items that wrap
' them and three captioned groups, then joins them in one LayoutControl docked in a borderless
' PanelControl. The steps run in a fixed order: create every object, open initialization and
' suspend layout, set properties and links, attach the panel to the host, then close
' initialization and resume layout. Every object is held in module-level variables of Details, so
' the finished controls stay reachable from anywhere in the module after the call.
Imports ADODB
Imports DevExpress.XtraLayout
Imports DevExpress.XtraEditors

Partial Module Details

    ''' <summary>
    ''' Takes no arguments and returns nothing, and its whole effect is on module variables and on
    ''' the host container. Nothing is reused: each call constructs a new set of controls and adds
    ''' one more panel to kpFrame3_72, so the variables always refer to the most recently built set.
    ''' The design rectangle is 995 by 251 pixels. A 6-pixel splitter divides it into a left column
    ''' 538 wide and a right column 451 wide (538 + 6 + 451 = 995).
    ''' </summary>
    Public Sub CreerDetailSOC_COMPTE_BANCAIRE()

        ' Creation comes first and sets no properties, so every reference used later is already
        ' non-null when groups, items and Controls.Add calls link the objects together. This block
        ' creates ten CheckEdit, nine LabelControl, nineteen LayoutControlItem, four
        ' LayoutControlGroup, two EmptySpaceItem, one SplitterItem and one PanelControl, plus the
        ' LayoutControl itself.
        lcFrame3SocieteComptesBancaires = New DevExpress.XtraLayout.LayoutControl
        ceFrame3SocieteComptesBancairesActeDeSession = New DevExpress.XtraEditors.CheckEdit
        ceFrame3SocieteComptesBancairesAPPLEuroPrel = New DevExpress.XtraEditors.CheckEdit
        lblFrame3SocieteComptesBancairesNomFichier = New DevExpress.XtraEditors.LabelControl
        ceFrame3SocieteComptesBancairesAPPLMT101 = New DevExpress.XtraEditors.CheckEdit
        ceFrame3SocieteComptesBancairesAPPLVirInt = New DevExpress.XtraEditors.CheckEdit
        ceFrame3SocieteComptesBancairesAPPLEuroVir = New DevExpress.XtraEditors.CheckEdit
        ceFrame3SocieteComptesBancairesAPPLVirEuro = New DevExpress.XtraEditors.CheckEdit
        ceFrame3SocieteComptesBancairesAPPLReleve = New DevExpress.XtraEditors.CheckEdit
        ceFrame3SocieteComptesBancairesAPPLPrelevement = New DevExpress.XtraEditors.CheckEdit
        ceFrame3SocieteComptesBancairesAPPLPortefeuille = New DevExpress.XtraEditors.CheckEdit
        lblFrame3SocieteComptesBancairesNumFax = New DevExpress.XtraEditors.LabelControl
        lblFrame3SocieteComptesBancairesSiegeSocial = New DevExpress.XtraEditors.LabelControl
        lblFrame3SocieteComptesBancairesBanque = New DevExpress.XtraEditors.LabelControl
        ceFrame3SocieteComptesBancairesAPPLVirement = New DevExpress.XtraEditors.CheckEdit
        lblFrame3SocieteComptesBancairesDevise = New DevExpress.XtraEditors.LabelControl
        lblFrame3SocieteComptesBancairesBanqueAgence = New DevExpress.XtraEditors.LabelControl
        lblFrame3SocieteComptesBancairesIntituleDuCompte = New DevExpress.XtraEditors.LabelControl
        lblFrame3SocieteComptesBancairesRIBIBAN = New DevExpress.XtraEditors.LabelControl
        ' The root group is created together with the items. It becomes the LayoutControl's Root
        ' further down and holds the three captioned groups, the two spacers and the splitter.
        lcgFrame3SocieteComptesBancaires = New DevExpress.XtraLayout.LayoutControlGroup
        esiFrame3SocieteComptesBancaires2 = New DevExpress.XtraLayout.EmptySpaceItem
        esiFrame3SocieteComptesBancaires1 = New DevExpress.XtraLayout.EmptySpaceItem
        lcgFrame3SocieteComptesBancairesApplications = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3SocieteComptesBancairesNomFichier = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SocieteComptesBancairesAPPLVirInt = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SocieteComptesBancairesAPPLVirEuro = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SocieteComptesBancairesAPPLEuroVir = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SocieteComptesBancairesAPPLMT101 = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SocieteComptesBancairesAPPLReleve = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SocieteComptesBancairesAPPLPortefeuille = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SocieteComptesBancairesAPPLEuroPrel = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SocieteComptesBancairesActeDeSession = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SocieteComptesBancairesAPPLPrelevement = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SocieteComptesBancairesAPPLVirement = New DevExpress.XtraLayout.LayoutControlItem
        lcgFrame3SocieteComptesBancairesDetailCompte = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3SocieteComptesBancairesIntituleDuCompte = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SocieteComptesBancairesRIBIBAN = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SocieteComptesBancairesBanqueAgence = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SocieteComptesBancairesDevise = New DevExpress.XtraLayout.LayoutControlItem
        lcgFrame3SocieteComptesBancairesDetailBanque = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3SocieteComptesBancairesNumFax = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SocieteComptesBancairesSiegeSocial = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SocieteComptesBancairesBanque = New DevExpress.XtraLayout.LayoutControlItem
        ' The SplitterItem separates the left column of account and bank details from the right
        ' column of attached applications. It is the piece of the layout the user can drag at run
        ' time.
        siFrame3SocieteComptesBancaires1 = New DevExpress.XtraLayout.SplitterItem
        ' The PanelControl is the outer container that goes into kpFrame3_72. The LayoutControl is
        ' nested inside it and is not added to the host directly.
        pcFrame3SocieteComptesBancaires = New DevExpress.XtraEditors.PanelControl
        lblFrame3SocieteComptesBancairesICS = New DevExpress.XtraEditors.LabelControl
        lciFrame3SocieteComptesBancairesICS = New DevExpress.XtraLayout.LayoutControlItem
        ' BeginInit on each ISupportInitialize object defers validation and recalculation until
        ' the matching EndInit. The many property assignments below are therefore applied as one
        ' batch, without a relayout after each one. Every BeginInit in this block has an EndInit
        ' near the end of the method. An object added here without its EndInit would be left in
        ' initialization mode.
        CType(lcFrame3SocieteComptesBancaires, System.ComponentModel.ISupportInitialize).BeginInit()
        ' SuspendLayout stops the LayoutControl from arranging its children while items and
        ' controls are still being attached. It is balanced by ResumeLayout(False) once the host
        ' panel has received the container.
        lcFrame3SocieteComptesBancaires.SuspendLayout()
        ' For each CheckEdit the initialization target is its Properties object, which holds
        ' Caption and ReadOnly, not the editor itself. This matches the Properties assignments
        ' made further down.
        CType(ceFrame3SocieteComptesBancairesActeDeSession.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ceFrame3SocieteComptesBancairesAPPLEuroPrel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ceFrame3SocieteComptesBancairesAPPLMT101.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ceFrame3SocieteComptesBancairesAPPLVirInt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ceFrame3SocieteComptesBancairesAPPLEuroVir.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ceFrame3SocieteComptesBancairesAPPLVirEuro.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ceFrame3SocieteComptesBancairesAPPLReleve.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ceFrame3SocieteComptesBancairesAPPLPrelevement.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ceFrame3SocieteComptesBancairesAPPLPortefeuille.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ceFrame3SocieteComptesBancairesAPPLVirement.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Groups, spacers, items and the splitter are also initialized in batch. Their Location
        ' and Size values below depend on one another and only agree once all of them have been
        ' assigned.
        CType(lcgFrame3SocieteComptesBancaires, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SocieteComptesBancaires2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SocieteComptesBancaires1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3SocieteComptesBancairesApplications, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SocieteComptesBancairesNomFichier, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SocieteComptesBancairesAPPLVirInt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SocieteComptesBancairesAPPLVirEuro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SocieteComptesBancairesAPPLEuroVir, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SocieteComptesBancairesAPPLMT101, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SocieteComptesBancairesAPPLReleve, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SocieteComptesBancairesAPPLPortefeuille, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SocieteComptesBancairesAPPLEuroPrel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SocieteComptesBancairesActeDeSession, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SocieteComptesBancairesAPPLPrelevement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SocieteComptesBancairesAPPLVirement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3SocieteComptesBancairesDetailCompte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SocieteComptesBancairesIntituleDuCompte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SocieteComptesBancairesRIBIBAN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SocieteComptesBancairesBanqueAgence, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SocieteComptesBancairesDevise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3SocieteComptesBancairesDetailBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SocieteComptesBancairesNumFax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SocieteComptesBancairesSiegeSocial, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SocieteComptesBancairesBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(siFrame3SocieteComptesBancaires1, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The panel gets both BeginInit and SuspendLayout because it receives the LayoutControl as
        ' a child before layout is resumed.
        CType(pcFrame3SocieteComptesBancaires, System.ComponentModel.ISupportInitialize).BeginInit()
        pcFrame3SocieteComptesBancaires.SuspendLayout()
        CType(lciFrame3SocieteComptesBancairesICS, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The host container on the main form is suspended as well, so adding and docking the
        ' panel causes no intermediate layout passes. The matching ResumeLayout(True) is the last
        ' statement of the method.
        gfrmMainForm.kpFrame3_72.SuspendLayout()
        '
        'lcFrame3SocieteComptesBancaires
        '
        lcFrame3SocieteComptesBancaires.AllowCustomizationMenu = False
        ' All nineteen value controls become direct children of the LayoutControl. Each is also
        ' bound to exactly one layout item through that item's Control property, and the item
        ' decides where the control ends up. The nineteen items are split 12 in the applications
        ' group, 4 in the account group and 3 in the bank group.
        lcFrame3SocieteComptesBancaires.Controls.Add(lblFrame3SocieteComptesBancairesICS)
        lcFrame3SocieteComptesBancaires.Controls.Add(ceFrame3SocieteComptesBancairesActeDeSession)
        lcFrame3SocieteComptesBancaires.Controls.Add(ceFrame3SocieteComptesBancairesAPPLEuroPrel)
        lcFrame3SocieteComptesBancaires.Controls.Add(lblFrame3SocieteComptesBancairesNomFichier)
        lcFrame3SocieteComptesBancaires.Controls.Add(ceFrame3SocieteComptesBancairesAPPLMT101)
        lcFrame3SocieteComptesBancaires.Controls.Add(ceFrame3SocieteComptesBancairesAPPLVirInt)
        lcFrame3SocieteComptesBancaires.Controls.Add(ceFrame3SocieteComptesBancairesAPPLEuroVir)
        lcFrame3SocieteComptesBancaires.Controls.Add(ceFrame3SocieteComptesBancairesAPPLVirEuro)
        lcFrame3SocieteComptesBancaires.Controls.Add(ceFrame3SocieteComptesBancairesAPPLReleve)
        lcFrame3SocieteComptesBancaires.Controls.Add(ceFrame3SocieteComptesBancairesAPPLPrelevement)
        lcFrame3SocieteComptesBancaires.Controls.Add(ceFrame3SocieteComptesBancairesAPPLPortefeuille)
        lcFrame3SocieteComptesBancaires.Controls.Add(lblFrame3SocieteComptesBancairesNumFax)
        lcFrame3SocieteComptesBancaires.Controls.Add(lblFrame3SocieteComptesBancairesSiegeSocial)
        lcFrame3SocieteComptesBancaires.Controls.Add(lblFrame3SocieteComptesBancairesBanque)
        lcFrame3SocieteComptesBancaires.Controls.Add(ceFrame3SocieteComptesBancairesAPPLVirement)
        lcFrame3SocieteComptesBancaires.Controls.Add(lblFrame3SocieteComptesBancairesDevise)
        lcFrame3SocieteComptesBancaires.Controls.Add(lblFrame3SocieteComptesBancairesBanqueAgence)
        lcFrame3SocieteComptesBancaires.Controls.Add(lblFrame3SocieteComptesBancairesIntituleDuCompte)
        lcFrame3SocieteComptesBancaires.Controls.Add(lblFrame3SocieteComptesBancairesRIBIBAN)
        ' Dock Fill makes the LayoutControl follow the panel's size, and the panel is itself
        ' docked Fill in kpFrame3_72. The 995 by 251 size set just below, shared by panel,
        ' LayoutControl and root group, therefore holds only at design size. At run time the
        ' groups stretch within their item Min and Max limits.
        lcFrame3SocieteComptesBancaires.Dock = System.Windows.Forms.DockStyle.Fill
        lcFrame3SocieteComptesBancaires.Location = New System.Drawing.Point(0, 0)
        lcFrame3SocieteComptesBancaires.Name = "lcFrame3SocieteComptesBancaires"
        ' Assigning Root attaches the control to the group tree built below. Every item reaches
        ' the screen through this root, either directly or through one of its three captioned
        ' groups.
        lcFrame3SocieteComptesBancaires.Root = lcgFrame3SocieteComptesBancaires
        lcFrame3SocieteComptesBancaires.Size = New System.Drawing.Size(995, 251)
        lcFrame3SocieteComptesBancaires.TabIndex = 0
        lcFrame3SocieteComptesBancaires.Text = "LayoutControl1"
        '
        'ceFrame3SocieteComptesBancairesActeDeSession
        '
        ceFrame3SocieteComptesBancairesActeDeSession.Location = New System.Drawing.Point(699, 26)
        ceFrame3SocieteComptesBancairesActeDeSession.Name = "ceFrame3SocieteComptesBancairesActeDeSession"
        ' Of the ten check boxes, this is the only one not given ReadOnly = True, so it is the one
        ' check box in the panel the user can toggle. The nine boxes for attached applications
        ' only display their state.
        ceFrame3SocieteComptesBancairesActeDeSession.Properties.Caption = "Acte de cession de créance"
        ' Each editor is 4 pixels narrower than its item: 282 against 286 here, 137 against 141 in
        ' the left column. Each is 19 pixels tall inside a 29-pixel item.
        ceFrame3SocieteComptesBancairesActeDeSession.Size = New System.Drawing.Size(282, 19)
        ' StyleController points every editor and label at the LayoutControl, so their appearance
        ' comes from the layout's shared styling rather than from settings on each control.
        ceFrame3SocieteComptesBancairesActeDeSession.StyleController = lcFrame3SocieteComptesBancaires
        ceFrame3SocieteComptesBancairesActeDeSession.TabIndex = 21
        '
        'ceFrame3SocieteComptesBancairesAPPLEuroPrel
        '
        ceFrame3SocieteComptesBancairesAPPLEuroPrel.Location = New System.Drawing.Point(558, 142)
        ceFrame3SocieteComptesBancairesAPPLEuroPrel.Name = "ceFrame3SocieteComptesBancairesAPPLEuroPrel"
        ceFrame3SocieteComptesBancairesAPPLEuroPrel.Properties.Caption = "Prélèvement SEPA"
        ceFrame3SocieteComptesBancairesAPPLEuroPrel.Properties.ReadOnly = True
        ceFrame3SocieteComptesBancairesAPPLEuroPrel.Size = New System.Drawing.Size(137, 19)
        ceFrame3SocieteComptesBancairesAPPLEuroPrel.StyleController = lcFrame3SocieteComptesBancaires
        ceFrame3SocieteComptesBancairesAPPLEuroPrel.TabIndex = 20
        '
        'lblFrame3SocieteComptesBancairesNomFichier
        '
        lblFrame3SocieteComptesBancairesNomFichier.Location = New System.Drawing.Point(558, 187)
        lblFrame3SocieteComptesBancairesNomFichier.Name = "lblFrame3SocieteComptesBancairesNomFichier"
        ' A 20-pixel left padding indents the file name under its bold caption. The label's
        ' 35-pixel height is part of the item's fixed 55, and the rest of that height carries the
        ' caption.
        lblFrame3SocieteComptesBancairesNomFichier.Padding = New System.Windows.Forms.Padding(20, 0, 0, 0)
        lblFrame3SocieteComptesBancairesNomFichier.Size = New System.Drawing.Size(423, 35)
        lblFrame3SocieteComptesBancairesNomFichier.StyleController = lcFrame3SocieteComptesBancaires
        lblFrame3SocieteComptesBancairesNomFichier.TabIndex = 19
        '
        'ceFrame3SocieteComptesBancairesAPPLMT101
        '
        ceFrame3SocieteComptesBancairesAPPLMT101.Location = New System.Drawing.Point(699, 113)
        ceFrame3SocieteComptesBancairesAPPLMT101.Name = "ceFrame3SocieteComptesBancairesAPPLMT101"
        ceFrame3SocieteComptesBancairesAPPLMT101.Properties.Caption = "MT101 (SWIFT)"
        ceFrame3SocieteComptesBancairesAPPLMT101.Properties.ReadOnly = True
        ceFrame3SocieteComptesBancairesAPPLMT101.Size = New System.Drawing.Size(282, 19)
        ceFrame3SocieteComptesBancairesAPPLMT101.StyleController = lcFrame3SocieteComptesBancaires
        ceFrame3SocieteComptesBancairesAPPLMT101.TabIndex = 18
        '
        'ceFrame3SocieteComptesBancairesAPPLVirInt
        '
        ceFrame3SocieteComptesBancairesAPPLVirInt.Location = New System.Drawing.Point(558, 113)
        ceFrame3SocieteComptesBancairesAPPLVirInt.Name = "ceFrame3SocieteComptesBancairesAPPLVirInt"
        ceFrame3SocieteComptesBancairesAPPLVirInt.Properties.Caption = "Virement international"
        ceFrame3SocieteComptesBancairesAPPLVirInt.Properties.ReadOnly = True
        ceFrame3SocieteComptesBancairesAPPLVirInt.Size = New System.Drawing.Size(137, 19)
        ceFrame3SocieteComptesBancairesAPPLVirInt.StyleController = lcFrame3SocieteComptesBancaires
        ceFrame3SocieteComptesBancairesAPPLVirInt.TabIndex = 17
        '
        'ceFrame3SocieteComptesBancairesAPPLEuroVir
        '
        ceFrame3SocieteComptesBancairesAPPLEuroVir.Location = New System.Drawing.Point(699, 84)
        ceFrame3SocieteComptesBancairesAPPLEuroVir.Name = "ceFrame3SocieteComptesBancairesAPPLEuroVir"
        ceFrame3SocieteComptesBancairesAPPLEuroVir.Properties.Caption = "Virement SEPA"
        ceFrame3SocieteComptesBancairesAPPLEuroVir.Properties.ReadOnly = True
        ceFrame3SocieteComptesBancairesAPPLEuroVir.Size = New System.Drawing.Size(282, 19)
        ceFrame3SocieteComptesBancairesAPPLEuroVir.StyleController = lcFrame3SocieteComptesBancaires
        ceFrame3SocieteComptesBancairesAPPLEuroVir.TabIndex = 16
        '
        'ceFrame3SocieteComptesBancairesAPPLVirEuro
        '
        ceFrame3SocieteComptesBancairesAPPLVirEuro.Location = New System.Drawing.Point(558, 84)
        ceFrame3SocieteComptesBancairesAPPLVirEuro.Name = "ceFrame3SocieteComptesBancairesAPPLVirEuro"
        ceFrame3SocieteComptesBancairesAPPLVirEuro.Properties.Caption = "Virement européen"
        ceFrame3SocieteComptesBancairesAPPLVirEuro.Properties.ReadOnly = True
        ceFrame3SocieteComptesBancairesAPPLVirEuro.Size = New System.Drawing.Size(137, 19)
        ceFrame3SocieteComptesBancairesAPPLVirEuro.StyleController = lcFrame3SocieteComptesBancaires
        ceFrame3SocieteComptesBancairesAPPLVirEuro.TabIndex = 15
        '
        'ceFrame3SocieteComptesBancairesAPPLReleve
        '
        ceFrame3SocieteComptesBancairesAPPLReleve.Location = New System.Drawing.Point(558, 55)
        ceFrame3SocieteComptesBancairesAPPLReleve.Name = "ceFrame3SocieteComptesBancairesAPPLReleve"
        ceFrame3SocieteComptesBancairesAPPLReleve.Properties.Caption = "Relevé"
        ceFrame3SocieteComptesBancairesAPPLReleve.Properties.ReadOnly = True
        ceFrame3SocieteComptesBancairesAPPLReleve.Size = New System.Drawing.Size(137, 19)
        ceFrame3SocieteComptesBancairesAPPLReleve.StyleController = lcFrame3SocieteComptesBancaires
        ceFrame3SocieteComptesBancairesAPPLReleve.TabIndex = 14
        '
        'ceFrame3SocieteComptesBancairesAPPLPrelevement
        '
        ceFrame3SocieteComptesBancairesAPPLPrelevement.Location = New System.Drawing.Point(835, 55)
        ceFrame3SocieteComptesBancairesAPPLPrelevement.Name = "ceFrame3SocieteComptesBancairesAPPLPrelevement"
        ceFrame3SocieteComptesBancairesAPPLPrelevement.Properties.Caption = "Prélèvement"
        ceFrame3SocieteComptesBancairesAPPLPrelevement.Properties.ReadOnly = True
        ceFrame3SocieteComptesBancairesAPPLPrelevement.Size = New System.Drawing.Size(146, 19)
        ceFrame3SocieteComptesBancairesAPPLPrelevement.StyleController = lcFrame3SocieteComptesBancaires
        ceFrame3SocieteComptesBancairesAPPLPrelevement.TabIndex = 13
        '
        'ceFrame3SocieteComptesBancairesAPPLPortefeuille
        '
        ceFrame3SocieteComptesBancairesAPPLPortefeuille.Location = New System.Drawing.Point(558, 26)
        ceFrame3SocieteComptesBancairesAPPLPortefeuille.Name = "ceFrame3SocieteComptesBancairesAPPLPortefeuille"
        ceFrame3SocieteComptesBancairesAPPLPortefeuille.Properties.Caption = "Portefeuille"
        ceFrame3SocieteComptesBancairesAPPLPortefeuille.Properties.ReadOnly = True
        ceFrame3SocieteComptesBancairesAPPLPortefeuille.Size = New System.Drawing.Size(137, 19)
        ceFrame3SocieteComptesBancairesAPPLPortefeuille.StyleController = lcFrame3SocieteComptesBancaires
        ' Tab indexes on the LayoutControl's children run from 4 to 22. Account labels take 4 to 7
        ' and bank labels 8 to 10. Check boxes take 11 to 18 and 20 to 21, the file-name label
        ' takes 19 and the creditor id label takes 22.
        ceFrame3SocieteComptesBancairesAPPLPortefeuille.TabIndex = 11
        '
        'lblFrame3SocieteComptesBancairesNumFax
        '
        lblFrame3SocieteComptesBancairesNumFax.Location = New System.Drawing.Point(139, 198)
        lblFrame3SocieteComptesBancairesNumFax.Name = "lblFrame3SocieteComptesBancairesNumFax"
        lblFrame3SocieteComptesBancairesNumFax.Size = New System.Drawing.Size(385, 20)
        lblFrame3SocieteComptesBancairesNumFax.StyleController = lcFrame3SocieteComptesBancaires
        lblFrame3SocieteComptesBancairesNumFax.TabIndex = 10
        '
        'lblFrame3SocieteComptesBancairesSiegeSocial
        '
        lblFrame3SocieteComptesBancairesSiegeSocial.Location = New System.Drawing.Point(139, 174)
        lblFrame3SocieteComptesBancairesSiegeSocial.Name = "lblFrame3SocieteComptesBancairesSiegeSocial"
        lblFrame3SocieteComptesBancairesSiegeSocial.Size = New System.Drawing.Size(385, 20)
        lblFrame3SocieteComptesBancairesSiegeSocial.StyleController = lcFrame3SocieteComptesBancaires
        lblFrame3SocieteComptesBancairesSiegeSocial.TabIndex = 9
        '
        'lblFrame3SocieteComptesBancairesBanque
        '
        lblFrame3SocieteComptesBancairesBanque.Location = New System.Drawing.Point(139, 150)
        lblFrame3SocieteComptesBancairesBanque.Name = "lblFrame3SocieteComptesBancairesBanque"
        lblFrame3SocieteComptesBancairesBanque.Size = New System.Drawing.Size(385, 20)
        lblFrame3SocieteComptesBancairesBanque.StyleController = lcFrame3SocieteComptesBancaires
        lblFrame3SocieteComptesBancairesBanque.TabIndex = 8
        '
        'ceFrame3SocieteComptesBancairesAPPLVirement
        '
        ceFrame3SocieteComptesBancairesAPPLVirement.Location = New System.Drawing.Point(699, 55)
        ceFrame3SocieteComptesBancairesAPPLVirement.Name = "ceFrame3SocieteComptesBancairesAPPLVirement"
        ceFrame3SocieteComptesBancairesAPPLVirement.Properties.Caption = "Virement"
        ceFrame3SocieteComptesBancairesAPPLVirement.Properties.ReadOnly = True
        ceFrame3SocieteComptesBancairesAPPLVirement.Size = New System.Drawing.Size(132, 19)
        ceFrame3SocieteComptesBancairesAPPLVirement.StyleController = lcFrame3SocieteComptesBancaires
        ceFrame3SocieteComptesBancairesAPPLVirement.TabIndex = 12
        '
        'lblFrame3SocieteComptesBancairesDevise
        '
        lblFrame3SocieteComptesBancairesDevise.Location = New System.Drawing.Point(149, 98)
        lblFrame3SocieteComptesBancairesDevise.Name = "lblFrame3SocieteComptesBancairesDevise"
        lblFrame3SocieteComptesBancairesDevise.Size = New System.Drawing.Size(375, 20)
        lblFrame3SocieteComptesBancairesDevise.StyleController = lcFrame3SocieteComptesBancaires
        lblFrame3SocieteComptesBancairesDevise.TabIndex = 7
        '
        'lblFrame3SocieteComptesBancairesBanqueAgence
        '
        lblFrame3SocieteComptesBancairesBanqueAgence.Location = New System.Drawing.Point(149, 74)
        lblFrame3SocieteComptesBancairesBanqueAgence.Name = "lblFrame3SocieteComptesBancairesBanqueAgence"
        lblFrame3SocieteComptesBancairesBanqueAgence.Size = New System.Drawing.Size(375, 20)
        lblFrame3SocieteComptesBancairesBanqueAgence.StyleController = lcFrame3SocieteComptesBancaires
        lblFrame3SocieteComptesBancairesBanqueAgence.TabIndex = 6
        '
        'lblFrame3SocieteComptesBancairesIntituleDuCompte
        '
        lblFrame3SocieteComptesBancairesIntituleDuCompte.Location = New System.Drawing.Point(149, 26)
        lblFrame3SocieteComptesBancairesIntituleDuCompte.Name = "lblFrame3SocieteComptesBancairesIntituleDuCompte"
        lblFrame3SocieteComptesBancairesIntituleDuCompte.Size = New System.Drawing.Size(375, 20)
        lblFrame3SocieteComptesBancairesIntituleDuCompte.StyleController = lcFrame3SocieteComptesBancaires
        lblFrame3SocieteComptesBancairesIntituleDuCompte.TabIndex = 5
        '
        'lblFrame3SocieteComptesBancairesRIBIBAN
        '
        lblFrame3SocieteComptesBancairesRIBIBAN.Location = New System.Drawing.Point(149, 50)
        lblFrame3SocieteComptesBancairesRIBIBAN.Name = "lblFrame3SocieteComptesBancairesRIBIBAN"
        lblFrame3SocieteComptesBancairesRIBIBAN.Size = New System.Drawing.Size(375, 20)
        lblFrame3SocieteComptesBancairesRIBIBAN.StyleController = lcFrame3SocieteComptesBancaires
        lblFrame3SocieteComptesBancairesRIBIBAN.TabIndex = 4
        '
        'lcgFrame3SocieteComptesBancaires
        '
        lcgFrame3SocieteComptesBancaires.CustomizationFormText = "Root"
        lcgFrame3SocieteComptesBancaires.GroupBordersVisible = False
        ' Root children tile the whole 995 by 251 area with no gaps. On the left, account details
        ' (0,0, 538x124), bank details (0,124, 538x100) and spacer 1 (0,224, 538x27) add up to
        ' 251. The splitter spans x 538 to 544 over the full height. On the right, applications
        ' (544,0, 451x228) and spacer 2 (544,228, 451x23) also add up to 251. Changing one size
        ' means adjusting its neighbours to keep these sums.
        lcgFrame3SocieteComptesBancaires.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiFrame3SocieteComptesBancaires2, esiFrame3SocieteComptesBancaires1, lcgFrame3SocieteComptesBancairesApplications, lcgFrame3SocieteComptesBancairesDetailCompte, lcgFrame3SocieteComptesBancairesDetailBanque, siFrame3SocieteComptesBancaires1})
        lcgFrame3SocieteComptesBancaires.Location = New System.Drawing.Point(0, 0)
        lcgFrame3SocieteComptesBancaires.Name = "lcgFrame3SocieteComptesBancaires"
        lcgFrame3SocieteComptesBancaires.Size = New System.Drawing.Size(995, 251)
        lcgFrame3SocieteComptesBancaires.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3SocieteComptesBancaires.Text = "lcgFrame3SocieteComptesBancaires"
        lcgFrame3SocieteComptesBancaires.TextVisible = False
        '
        'esiFrame3SocieteComptesBancaires2
        '
        esiFrame3SocieteComptesBancaires2.CustomizationFormText = "EmptySpaceItem1"
        esiFrame3SocieteComptesBancaires2.Location = New System.Drawing.Point(544, 228)
        esiFrame3SocieteComptesBancaires2.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3SocieteComptesBancaires2.Name = "esiFrame3SocieteComptesBancaires2"
        esiFrame3SocieteComptesBancaires2.Size = New System.Drawing.Size(451, 23)
        esiFrame3SocieteComptesBancaires2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3SocieteComptesBancaires2.Text = "esiFrame3SocieteComptesBancaires2"
        esiFrame3SocieteComptesBancaires2.TextSize = New System.Drawing.Size(0, 0)
        '
        'esiFrame3SocieteComptesBancaires1
        '
        esiFrame3SocieteComptesBancaires1.CustomizationFormText = "EmptySpaceItem2"
        ' Spacer 1 takes the 27 pixels left under the bank group (224 + 27 = 251). Every detail
        ' row has a fixed 24-pixel height, so spare height in the left column goes here.
        esiFrame3SocieteComptesBancaires1.Location = New System.Drawing.Point(0, 224)
        esiFrame3SocieteComptesBancaires1.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3SocieteComptesBancaires1.Name = "esiFrame3SocieteComptesBancaires1"
        esiFrame3SocieteComptesBancaires1.Size = New System.Drawing.Size(538, 27)
        esiFrame3SocieteComptesBancaires1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3SocieteComptesBancaires1.Text = "esiFrame3SocieteComptesBancaires1"
        esiFrame3SocieteComptesBancaires1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgFrame3SocieteComptesBancairesApplications
        '
        lcgFrame3SocieteComptesBancairesApplications.CustomizationFormText = "Applications rattachées au compte bancaire"
        ' Twelve items form the applications group. Ten check boxes sit two or three per row over
        ' five rows of 29 pixels (item y 0, 29, 58, 87, 116). The creditor id item shares row five
        ' with the SEPA direct debit box. The file-name item spans the full width from y 145 to
        ' 200.
        lcgFrame3SocieteComptesBancairesApplications.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3SocieteComptesBancairesNomFichier, lciFrame3SocieteComptesBancairesAPPLVirInt, lciFrame3SocieteComptesBancairesAPPLVirEuro, lciFrame3SocieteComptesBancairesAPPLEuroVir, lciFrame3SocieteComptesBancairesAPPLMT101, lciFrame3SocieteComptesBancairesAPPLReleve, lciFrame3SocieteComptesBancairesAPPLPortefeuille, lciFrame3SocieteComptesBancairesActeDeSession, lciFrame3SocieteComptesBancairesAPPLPrelevement, lciFrame3SocieteComptesBancairesAPPLVirement, lciFrame3SocieteComptesBancairesAPPLEuroPrel, lciFrame3SocieteComptesBancairesICS})
        lcgFrame3SocieteComptesBancairesApplications.Location = New System.Drawing.Point(544, 0)
        lcgFrame3SocieteComptesBancairesApplications.Name = "lcgFrame3SocieteComptesBancairesApplications"
        ' Padding (9, 9, 1, 1) gives left, right, top and bottom spacing inside the group frame.
        ' All three captioned groups use the same padding, so their contents start at matching
        ' offsets.
        lcgFrame3SocieteComptesBancairesApplications.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcgFrame3SocieteComptesBancairesApplications.Size = New System.Drawing.Size(451, 228)
        lcgFrame3SocieteComptesBancairesApplications.Text = "Applications rattachées au compte bancaire"
        '
        'lciFrame3SocieteComptesBancairesNomFichier
        '
        lciFrame3SocieteComptesBancairesNomFichier.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SocieteComptesBancairesNomFichier.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SocieteComptesBancairesNomFichier.Control = lblFrame3SocieteComptesBancairesNomFichier
        lciFrame3SocieteComptesBancairesNomFichier.CustomizationFormText = "Nom du fichier généré à la création du fichier de remise : "
        ' The item starts at y 145, directly under the last check box row (116 + 29). Its 427
        ' width is the full inner width of the group, 141 + 286.
        lciFrame3SocieteComptesBancairesNomFichier.Location = New System.Drawing.Point(0, 145)
        ' A MaxSize width of 0 leaves the width unlimited. The height of 55 in both MaxSize and
        ' MinSize pins the item's height, and SizeConstraintsType Custom is what makes these
        ' limits apply. The minimum width of 330 keeps room for the 319-pixel caption.
        lciFrame3SocieteComptesBancairesNomFichier.MaxSize = New System.Drawing.Size(0, 55)
        lciFrame3SocieteComptesBancairesNomFichier.MinSize = New System.Drawing.Size(330, 55)
        lciFrame3SocieteComptesBancairesNomFichier.Name = "lciFrame3SocieteComptesBancairesNomFichier"
        lciFrame3SocieteComptesBancairesNomFichier.Size = New System.Drawing.Size(427, 55)
        lciFrame3SocieteComptesBancairesNomFichier.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SocieteComptesBancairesNomFichier.Text = "Nom du fichier généré à la création du fichier de remise : "
        ' TextLocation Top places the caption above the label instead of to its left. The
        ' 319-pixel caption then takes none of the label's width.
        lciFrame3SocieteComptesBancairesNomFichier.TextLocation = DevExpress.Utils.Locations.Top
        lciFrame3SocieteComptesBancairesNomFichier.TextSize = New System.Drawing.Size(319, 13)
        '
        'lciFrame3SocieteComptesBancairesAPPLVirInt
        '
        lciFrame3SocieteComptesBancairesAPPLVirInt.Control = ceFrame3SocieteComptesBancairesAPPLVirInt
        lciFrame3SocieteComptesBancairesAPPLVirInt.CustomizationFormText = "LayoutControlItem14"
        lciFrame3SocieteComptesBancairesAPPLVirInt.Location = New System.Drawing.Point(0, 87)
        ' Every check box item has its height locked at 29 and its width unbounded. When the right
        ' column widens or narrows, only widths change.
        lciFrame3SocieteComptesBancairesAPPLVirInt.MaxSize = New System.Drawing.Size(0, 29)
        lciFrame3SocieteComptesBancairesAPPLVirInt.MinSize = New System.Drawing.Size(135, 29)
        lciFrame3SocieteComptesBancairesAPPLVirInt.Name = "lciFrame3SocieteComptesBancairesAPPLVirInt"
        lciFrame3SocieteComptesBancairesAPPLVirInt.Size = New System.Drawing.Size(141, 29)
        lciFrame3SocieteComptesBancairesAPPLVirInt.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SocieteComptesBancairesAPPLVirInt.Text = "lciFrame3SocieteComptesBancairesAPPLVirInt"
        lciFrame3SocieteComptesBancairesAPPLVirInt.TextSize = New System.Drawing.Size(0, 0)
        lciFrame3SocieteComptesBancairesAPPLVirInt.TextToControlDistance = 0
        lciFrame3SocieteComptesBancairesAPPLVirInt.TextVisible = False
        '
        'lciFrame3SocieteComptesBancairesAPPLVirEuro
        '
        lciFrame3SocieteComptesBancairesAPPLVirEuro.Control = ceFrame3SocieteComptesBancairesAPPLVirEuro
        lciFrame3SocieteComptesBancairesAPPLVirEuro.CustomizationFormText = "LayoutControlItem12"
        lciFrame3SocieteComptesBancairesAPPLVirEuro.Location = New System.Drawing.Point(0, 58)
        lciFrame3SocieteComptesBancairesAPPLVirEuro.MaxSize = New System.Drawing.Size(0, 29)
        lciFrame3SocieteComptesBancairesAPPLVirEuro.MinSize = New System.Drawing.Size(135, 29)
        lciFrame3SocieteComptesBancairesAPPLVirEuro.Name = "lciFrame3SocieteComptesBancairesAPPLVirEuro"
        lciFrame3SocieteComptesBancairesAPPLVirEuro.Size = New System.Drawing.Size(141, 29)
        lciFrame3SocieteComptesBancairesAPPLVirEuro.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SocieteComptesBancairesAPPLVirEuro.Text = "lciFrame3SocieteComptesBancairesAPPLVirEuro"
        lciFrame3SocieteComptesBancairesAPPLVirEuro.TextSize = New System.Drawing.Size(0, 0)
        lciFrame3SocieteComptesBancairesAPPLVirEuro.TextToControlDistance = 0
        lciFrame3SocieteComptesBancairesAPPLVirEuro.TextVisible = False
        '
        'lciFrame3SocieteComptesBancairesAPPLEuroVir
        '
        lciFrame3SocieteComptesBancairesAPPLEuroVir.Control = ceFrame3SocieteComptesBancairesAPPLEuroVir
        lciFrame3SocieteComptesBancairesAPPLEuroVir.CustomizationFormText = "LayoutControlItem13"
        lciFrame3SocieteComptesBancairesAPPLEuroVir.Location = New System.Drawing.Point(141, 58)
        lciFrame3SocieteComptesBancairesAPPLEuroVir.MaxSize = New System.Drawing.Size(0, 29)
        lciFrame3SocieteComptesBancairesAPPLEuroVir.MinSize = New System.Drawing.Size(130, 29)
        lciFrame3SocieteComptesBancairesAPPLEuroVir.Name = "lciFrame3SocieteComptesBancairesAPPLEuroVir"
        lciFrame3SocieteComptesBancairesAPPLEuroVir.Size = New System.Drawing.Size(286, 29)
        lciFrame3SocieteComptesBancairesAPPLEuroVir.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SocieteComptesBancairesAPPLEuroVir.Text = "lciFrame3SocieteComptesBancairesAPPLEuroVir"
        lciFrame3SocieteComptesBancairesAPPLEuroVir.TextSize = New System.Drawing.Size(0, 0)
        lciFrame3SocieteComptesBancairesAPPLEuroVir.TextToControlDistance = 0
        lciFrame3SocieteComptesBancairesAPPLEuroVir.TextVisible = False
        '
        'lciFrame3SocieteComptesBancairesAPPLMT101
        '
        lciFrame3SocieteComptesBancairesAPPLMT101.Control = ceFrame3SocieteComptesBancairesAPPLMT101
        lciFrame3SocieteComptesBancairesAPPLMT101.CustomizationFormText = "LayoutControlItem15"
        lciFrame3SocieteComptesBancairesAPPLMT101.Location = New System.Drawing.Point(141, 87)
        lciFrame3SocieteComptesBancairesAPPLMT101.MaxSize = New System.Drawing.Size(0, 29)
        lciFrame3SocieteComptesBancairesAPPLMT101.MinSize = New System.Drawing.Size(130, 29)
        lciFrame3SocieteComptesBancairesAPPLMT101.Name = "lciFrame3SocieteComptesBancairesAPPLMT101"
        lciFrame3SocieteComptesBancairesAPPLMT101.Size = New System.Drawing.Size(286, 29)
        lciFrame3SocieteComptesBancairesAPPLMT101.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SocieteComptesBancairesAPPLMT101.Text = "lciFrame3SocieteComptesBancairesAPPLMT101"
        lciFrame3SocieteComptesBancairesAPPLMT101.TextSize = New System.Drawing.Size(0, 0)
        lciFrame3SocieteComptesBancairesAPPLMT101.TextToControlDistance = 0
        lciFrame3SocieteComptesBancairesAPPLMT101.TextVisible = False
        '
        'lciFrame3SocieteComptesBancairesAPPLReleve
        '
        lciFrame3SocieteComptesBancairesAPPLReleve.Control = ceFrame3SocieteComptesBancairesAPPLReleve
        lciFrame3SocieteComptesBancairesAPPLReleve.CustomizationFormText = "LayoutControlItem11"
        lciFrame3SocieteComptesBancairesAPPLReleve.Location = New System.Drawing.Point(0, 29)
        lciFrame3SocieteComptesBancairesAPPLReleve.MaxSize = New System.Drawing.Size(0, 29)
        lciFrame3SocieteComptesBancairesAPPLReleve.MinSize = New System.Drawing.Size(120, 29)
        lciFrame3SocieteComptesBancairesAPPLReleve.Name = "lciFrame3SocieteComptesBancairesAPPLReleve"
        lciFrame3SocieteComptesBancairesAPPLReleve.Size = New System.Drawing.Size(141, 29)
        lciFrame3SocieteComptesBancairesAPPLReleve.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SocieteComptesBancairesAPPLReleve.Text = "lciFrame3SocieteComptesBancairesAPPLReleve"
        lciFrame3SocieteComptesBancairesAPPLReleve.TextSize = New System.Drawing.Size(0, 0)
        lciFrame3SocieteComptesBancairesAPPLReleve.TextToControlDistance = 0
        lciFrame3SocieteComptesBancairesAPPLReleve.TextVisible = False
        '
        'lciFrame3SocieteComptesBancairesAPPLPortefeuille
        '
        lciFrame3SocieteComptesBancairesAPPLPortefeuille.Control = ceFrame3SocieteComptesBancairesAPPLPortefeuille
        ' Portefeuille occupies the top-left cell (0, 0) of the group. The cession item fills the
        ' rest of that row from x 141.
        lciFrame3SocieteComptesBancairesAPPLPortefeuille.CustomizationFormText = "LayoutControlItem8"
        lciFrame3SocieteComptesBancairesAPPLPortefeuille.Location = New System.Drawing.Point(0, 0)
        lciFrame3SocieteComptesBancairesAPPLPortefeuille.MaxSize = New System.Drawing.Size(0, 29)
        lciFrame3SocieteComptesBancairesAPPLPortefeuille.MinSize = New System.Drawing.Size(135, 29)
        lciFrame3SocieteComptesBancairesAPPLPortefeuille.Name = "lciFrame3SocieteComptesBancairesAPPLPortefeuille"
        lciFrame3SocieteComptesBancairesAPPLPortefeuille.Size = New System.Drawing.Size(141, 29)
        lciFrame3SocieteComptesBancairesAPPLPortefeuille.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SocieteComptesBancairesAPPLPortefeuille.Text = "lciFrame3SocieteComptesBancairesAPPLPortefeuille"
        lciFrame3SocieteComptesBancairesAPPLPortefeuille.TextSize = New System.Drawing.Size(0, 0)
        lciFrame3SocieteComptesBancairesAPPLPortefeuille.TextToControlDistance = 0
        lciFrame3SocieteComptesBancairesAPPLPortefeuille.TextVisible = False
        '
        'lciFrame3SocieteComptesBancairesAPPLEuroPrel
        '
        lciFrame3SocieteComptesBancairesAPPLEuroPrel.Control = ceFrame3SocieteComptesBancairesAPPLEuroPrel
        ' The SEPA direct debit box opens the fifth row at item y 116. The creditor id item sits
        ' beside it at x 141.
        lciFrame3SocieteComptesBancairesAPPLEuroPrel.CustomizationFormText = "LayoutControlItem17"
        lciFrame3SocieteComptesBancairesAPPLEuroPrel.Location = New System.Drawing.Point(0, 116)
        lciFrame3SocieteComptesBancairesAPPLEuroPrel.MaxSize = New System.Drawing.Size(0, 29)
        lciFrame3SocieteComptesBancairesAPPLEuroPrel.MinSize = New System.Drawing.Size(137, 29)
        lciFrame3SocieteComptesBancairesAPPLEuroPrel.Name = "lciFrame3SocieteComptesBancairesAPPLEuroPrel"
        lciFrame3SocieteComptesBancairesAPPLEuroPrel.Size = New System.Drawing.Size(141, 29)
        lciFrame3SocieteComptesBancairesAPPLEuroPrel.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SocieteComptesBancairesAPPLEuroPrel.Text = "lciFrame3SocieteComptesBancairesAPPLEuroPrel"
        lciFrame3SocieteComptesBancairesAPPLEuroPrel.TextSize = New System.Drawing.Size(0, 0)
        lciFrame3SocieteComptesBancairesAPPLEuroPrel.TextToControlDistance = 0
        lciFrame3SocieteComptesBancairesAPPLEuroPrel.TextVisible = False
        '
        'lciFrame3SocieteComptesBancairesActeDeSession
        '
        lciFrame3SocieteComptesBancairesActeDeSession.Control = ceFrame3SocieteComptesBancairesActeDeSession
        lciFrame3SocieteComptesBancairesActeDeSession.CustomizationFormText = "LayoutControlItem1"
        lciFrame3SocieteComptesBancairesActeDeSession.Location = New System.Drawing.Point(141, 0)
        lciFrame3SocieteComptesBancairesActeDeSession.MaxSize = New System.Drawing.Size(0, 29)
        lciFrame3SocieteComptesBancairesActeDeSession.MinSize = New System.Drawing.Size(250, 29)
        lciFrame3SocieteComptesBancairesActeDeSession.Name = "lciFrame3SocieteComptesBancairesActeDeSession"
        lciFrame3SocieteComptesBancairesActeDeSession.Size = New System.Drawing.Size(286, 29)
        lciFrame3SocieteComptesBancairesActeDeSession.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SocieteComptesBancairesActeDeSession.Text = "lciFrame3SocieteComptesBancairesActeDeSession"
        lciFrame3SocieteComptesBancairesActeDeSession.TextSize = New System.Drawing.Size(0, 0)
        lciFrame3SocieteComptesBancairesActeDeSession.TextToControlDistance = 0
        lciFrame3SocieteComptesBancairesActeDeSession.TextVisible = False
        '
        'lciFrame3SocieteComptesBancairesAPPLPrelevement
        '
        lciFrame3SocieteComptesBancairesAPPLPrelevement.Control = ceFrame3SocieteComptesBancairesAPPLPrelevement
        lciFrame3SocieteComptesBancairesAPPLPrelevement.CustomizationFormText = "LayoutControlItem10"
        lciFrame3SocieteComptesBancairesAPPLPrelevement.Location = New System.Drawing.Point(277, 29)
        lciFrame3SocieteComptesBancairesAPPLPrelevement.MaxSize = New System.Drawing.Size(0, 29)
        lciFrame3SocieteComptesBancairesAPPLPrelevement.MinSize = New System.Drawing.Size(145, 29)
        lciFrame3SocieteComptesBancairesAPPLPrelevement.Name = "lciFrame3SocieteComptesBancairesAPPLPrelevement"
        lciFrame3SocieteComptesBancairesAPPLPrelevement.Size = New System.Drawing.Size(150, 29)
        lciFrame3SocieteComptesBancairesAPPLPrelevement.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SocieteComptesBancairesAPPLPrelevement.Text = "lciFrame3SocieteComptesBancairesAPPLPrelevement"
        lciFrame3SocieteComptesBancairesAPPLPrelevement.TextSize = New System.Drawing.Size(0, 0)
        lciFrame3SocieteComptesBancairesAPPLPrelevement.TextToControlDistance = 0
        lciFrame3SocieteComptesBancairesAPPLPrelevement.TextVisible = False
        '
        'lciFrame3SocieteComptesBancairesAPPLVirement
        '
        lciFrame3SocieteComptesBancairesAPPLVirement.Control = ceFrame3SocieteComptesBancairesAPPLVirement
        lciFrame3SocieteComptesBancairesAPPLVirement.CustomizationFormText = "LayoutControlItem9"
        lciFrame3SocieteComptesBancairesAPPLVirement.Location = New System.Drawing.Point(141, 29)
        lciFrame3SocieteComptesBancairesAPPLVirement.MaxSize = New System.Drawing.Size(0, 29)
        lciFrame3SocieteComptesBancairesAPPLVirement.MinSize = New System.Drawing.Size(130, 29)
        lciFrame3SocieteComptesBancairesAPPLVirement.Name = "lciFrame3SocieteComptesBancairesAPPLVirement"
        lciFrame3SocieteComptesBancairesAPPLVirement.Size = New System.Drawing.Size(136, 29)
        lciFrame3SocieteComptesBancairesAPPLVirement.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SocieteComptesBancairesAPPLVirement.Text = "lciFrame3SocieteComptesBancairesAPPLVirement"
        lciFrame3SocieteComptesBancairesAPPLVirement.TextSize = New System.Drawing.Size(0, 0)
        lciFrame3SocieteComptesBancairesAPPLVirement.TextToControlDistance = 0
        lciFrame3SocieteComptesBancairesAPPLVirement.TextVisible = False
        '
        'lcgFrame3SocieteComptesBancairesDetailCompte
        '
        lcgFrame3SocieteComptesBancairesDetailCompte.CustomizationFormText = "Détail du compte bancaire sélectionné"
        ' The account group stacks four 24-pixel rows at y 0, 24, 48 and 72, for title, RIB/IBAN,
        ' bank/branch and currency. These 96 pixels of rows sit inside a group 124 tall.
        lcgFrame3SocieteComptesBancairesDetailCompte.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3SocieteComptesBancairesIntituleDuCompte, lciFrame3SocieteComptesBancairesRIBIBAN, lciFrame3SocieteComptesBancairesBanqueAgence, lciFrame3SocieteComptesBancairesDevise})
        lcgFrame3SocieteComptesBancairesDetailCompte.Location = New System.Drawing.Point(0, 0)
        lcgFrame3SocieteComptesBancairesDetailCompte.Name = "lcgFrame3SocieteComptesBancairesDetailCompte"
        lcgFrame3SocieteComptesBancairesDetailCompte.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcgFrame3SocieteComptesBancairesDetailCompte.Size = New System.Drawing.Size(538, 124)
        lcgFrame3SocieteComptesBancairesDetailCompte.Text = "Détail du compte bancaire sélectionné"
        '
        'lciFrame3SocieteComptesBancairesIntituleDuCompte
        '
        lciFrame3SocieteComptesBancairesIntituleDuCompte.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SocieteComptesBancairesIntituleDuCompte.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SocieteComptesBancairesIntituleDuCompte.Control = lblFrame3SocieteComptesBancairesIntituleDuCompte
        lciFrame3SocieteComptesBancairesIntituleDuCompte.CustomizationFormText = "Intitulé du compte :"
        lciFrame3SocieteComptesBancairesIntituleDuCompte.Location = New System.Drawing.Point(0, 0)
        ' MinSize 280 x 24 and MaxSize 0 x 24 fix each detail row at 24 pixels while the width
        ' follows the column. The 514 design width leaves 24 pixels of the group's 538.
        lciFrame3SocieteComptesBancairesIntituleDuCompte.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SocieteComptesBancairesIntituleDuCompte.MinSize = New System.Drawing.Size(280, 24)
        lciFrame3SocieteComptesBancairesIntituleDuCompte.Name = "lciFrame3SocieteComptesBancairesIntituleDuCompte"
        lciFrame3SocieteComptesBancairesIntituleDuCompte.Size = New System.Drawing.Size(514, 24)
        lciFrame3SocieteComptesBancairesIntituleDuCompte.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SocieteComptesBancairesIntituleDuCompte.Text = "Intitulé du compte :"
        lciFrame3SocieteComptesBancairesIntituleDuCompte.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        lciFrame3SocieteComptesBancairesIntituleDuCompte.TextSize = New System.Drawing.Size(130, 20)
        lciFrame3SocieteComptesBancairesIntituleDuCompte.TextToControlDistance = 5
        '
        'lciFrame3SocieteComptesBancairesRIBIBAN
        '
        lciFrame3SocieteComptesBancairesRIBIBAN.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SocieteComptesBancairesRIBIBAN.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SocieteComptesBancairesRIBIBAN.Control = lblFrame3SocieteComptesBancairesRIBIBAN
        lciFrame3SocieteComptesBancairesRIBIBAN.CustomizationFormText = "RIB / IBAN :"
        lciFrame3SocieteComptesBancairesRIBIBAN.Location = New System.Drawing.Point(0, 24)
        lciFrame3SocieteComptesBancairesRIBIBAN.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SocieteComptesBancairesRIBIBAN.MinSize = New System.Drawing.Size(280, 24)
        lciFrame3SocieteComptesBancairesRIBIBAN.Name = "lciFrame3SocieteComptesBancairesRIBIBAN"
        lciFrame3SocieteComptesBancairesRIBIBAN.Size = New System.Drawing.Size(514, 24)
        lciFrame3SocieteComptesBancairesRIBIBAN.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SocieteComptesBancairesRIBIBAN.Text = "RIB / IBAN :"
        lciFrame3SocieteComptesBancairesRIBIBAN.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        lciFrame3SocieteComptesBancairesRIBIBAN.TextSize = New System.Drawing.Size(130, 20)
        lciFrame3SocieteComptesBancairesRIBIBAN.TextToControlDistance = 5
        '
        'lciFrame3SocieteComptesBancairesBanqueAgence
        '
        lciFrame3SocieteComptesBancairesBanqueAgence.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SocieteComptesBancairesBanqueAgence.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SocieteComptesBancairesBanqueAgence.Control = lblFrame3SocieteComptesBancairesBanqueAgence
        lciFrame3SocieteComptesBancairesBanqueAgence.CustomizationFormText = "Banque / agence :"
        lciFrame3SocieteComptesBancairesBanqueAgence.Location = New System.Drawing.Point(0, 48)
        lciFrame3SocieteComptesBancairesBanqueAgence.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SocieteComptesBancairesBanqueAgence.MinSize = New System.Drawing.Size(280, 24)
        lciFrame3SocieteComptesBancairesBanqueAgence.Name = "lciFrame3SocieteComptesBancairesBanqueAgence"
        lciFrame3SocieteComptesBancairesBanqueAgence.Size = New System.Drawing.Size(514, 24)
        lciFrame3SocieteComptesBancairesBanqueAgence.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SocieteComptesBancairesBanqueAgence.Text = "Banque / agence :"
        lciFrame3SocieteComptesBancairesBanqueAgence.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        lciFrame3SocieteComptesBancairesBanqueAgence.TextSize = New System.Drawing.Size(130, 20)
        lciFrame3SocieteComptesBancairesBanqueAgence.TextToControlDistance = 5
        '
        'lciFrame3SocieteComptesBancairesDevise
        '
        lciFrame3SocieteComptesBancairesDevise.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SocieteComptesBancairesDevise.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SocieteComptesBancairesDevise.Control = lblFrame3SocieteComptesBancairesDevise
        lciFrame3SocieteComptesBancairesDevise.CustomizationFormText = "Devise :"
        lciFrame3SocieteComptesBancairesDevise.Location = New System.Drawing.Point(0, 72)
        lciFrame3SocieteComptesBancairesDevise.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SocieteComptesBancairesDevise.MinSize = New System.Drawing.Size(280, 24)
        lciFrame3SocieteComptesBancairesDevise.Name = "lciFrame3SocieteComptesBancairesDevise"
        lciFrame3SocieteComptesBancairesDevise.Size = New System.Drawing.Size(514, 24)
        lciFrame3SocieteComptesBancairesDevise.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SocieteComptesBancairesDevise.Text = "Devise :"
        lciFrame3SocieteComptesBancairesDevise.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        lciFrame3SocieteComptesBancairesDevise.TextSize = New System.Drawing.Size(130, 20)
        lciFrame3SocieteComptesBancairesDevise.TextToControlDistance = 5
        '
        'lcgFrame3SocieteComptesBancairesDetailBanque
        '
        lcgFrame3SocieteComptesBancairesDetailBanque.CustomizationFormText = "Détail de la banque liée au compte"
        ' The bank group lists its items as fax, head office, bank. Their Location values place
        ' them top-down as bank (0), head office (24) and fax (48), so vertical position comes
        ' from Location, not from Items order.
        lcgFrame3SocieteComptesBancairesDetailBanque.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3SocieteComptesBancairesNumFax, lciFrame3SocieteComptesBancairesSiegeSocial, lciFrame3SocieteComptesBancairesBanque})
        ' Starting at y 124 places this group directly under the 124-pixel account group. Its
        ' 100-pixel height holds three 24-pixel rows.
        lcgFrame3SocieteComptesBancairesDetailBanque.Location = New System.Drawing.Point(0, 124)
        lcgFrame3SocieteComptesBancairesDetailBanque.Name = "lcgFrame3SocieteComptesBancairesDetailBanque"
        lcgFrame3SocieteComptesBancairesDetailBanque.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcgFrame3SocieteComptesBancairesDetailBanque.Size = New System.Drawing.Size(538, 100)
        lcgFrame3SocieteComptesBancairesDetailBanque.Text = "Détail de la banque liée au compte"
        '
        'lciFrame3SocieteComptesBancairesNumFax
        '
        lciFrame3SocieteComptesBancairesNumFax.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SocieteComptesBancairesNumFax.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SocieteComptesBancairesNumFax.Control = lblFrame3SocieteComptesBancairesNumFax
        lciFrame3SocieteComptesBancairesNumFax.CustomizationFormText = "Numéro de fax :"
        lciFrame3SocieteComptesBancairesNumFax.Location = New System.Drawing.Point(0, 48)
        lciFrame3SocieteComptesBancairesNumFax.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SocieteComptesBancairesNumFax.MinSize = New System.Drawing.Size(280, 24)
        lciFrame3SocieteComptesBancairesNumFax.Name = "lciFrame3SocieteComptesBancairesNumFax"
        lciFrame3SocieteComptesBancairesNumFax.Size = New System.Drawing.Size(514, 24)
        lciFrame3SocieteComptesBancairesNumFax.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SocieteComptesBancairesNumFax.Text = "Numéro de fax :"
        lciFrame3SocieteComptesBancairesNumFax.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        ' Bank captions use a 120-pixel box instead of the 130 used in the account group. This is
        ' why these value labels start 10 pixels further left (139 against 149) and are 10 pixels
        ' wider (385 against 375).
        lciFrame3SocieteComptesBancairesNumFax.TextSize = New System.Drawing.Size(120, 20)
        lciFrame3SocieteComptesBancairesNumFax.TextToControlDistance = 5
        '
        'lciFrame3SocieteComptesBancairesSiegeSocial
        '
        lciFrame3SocieteComptesBancairesSiegeSocial.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SocieteComptesBancairesSiegeSocial.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SocieteComptesBancairesSiegeSocial.Control = lblFrame3SocieteComptesBancairesSiegeSocial
        lciFrame3SocieteComptesBancairesSiegeSocial.CustomizationFormText = "Siège social :"
        lciFrame3SocieteComptesBancairesSiegeSocial.Location = New System.Drawing.Point(0, 24)
        lciFrame3SocieteComptesBancairesSiegeSocial.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SocieteComptesBancairesSiegeSocial.MinSize = New System.Drawing.Size(280, 24)
        lciFrame3SocieteComptesBancairesSiegeSocial.Name = "lciFrame3SocieteComptesBancairesSiegeSocial"
        lciFrame3SocieteComptesBancairesSiegeSocial.Size = New System.Drawing.Size(514, 24)
        lciFrame3SocieteComptesBancairesSiegeSocial.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SocieteComptesBancairesSiegeSocial.Text = "Siège social :"
        lciFrame3SocieteComptesBancairesSiegeSocial.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        lciFrame3SocieteComptesBancairesSiegeSocial.TextSize = New System.Drawing.Size(120, 20)
        lciFrame3SocieteComptesBancairesSiegeSocial.TextToControlDistance = 5
        '
        'lciFrame3SocieteComptesBancairesBanque
        '
        lciFrame3SocieteComptesBancairesBanque.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SocieteComptesBancairesBanque.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SocieteComptesBancairesBanque.Control = lblFrame3SocieteComptesBancairesBanque
        lciFrame3SocieteComptesBancairesBanque.CustomizationFormText = "Banque :"
        lciFrame3SocieteComptesBancairesBanque.Location = New System.Drawing.Point(0, 0)
        lciFrame3SocieteComptesBancairesBanque.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SocieteComptesBancairesBanque.MinSize = New System.Drawing.Size(280, 24)
        lciFrame3SocieteComptesBancairesBanque.Name = "lciFrame3SocieteComptesBancairesBanque"
        lciFrame3SocieteComptesBancairesBanque.Size = New System.Drawing.Size(514, 24)
        lciFrame3SocieteComptesBancairesBanque.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SocieteComptesBancairesBanque.Text = "Banque :"
        lciFrame3SocieteComptesBancairesBanque.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        lciFrame3SocieteComptesBancairesBanque.TextSize = New System.Drawing.Size(120, 20)
        lciFrame3SocieteComptesBancairesBanque.TextToControlDistance = 5
        '
        'siFrame3SocieteComptesBancaires1
        '
        siFrame3SocieteComptesBancaires1.AllowHotTrack = True
        siFrame3SocieteComptesBancaires1.CustomizationFormText = "SplitterItem1"
        ' At x 538, 6 wide and 251 tall, the splitter fills exactly the gap between the left
        ' groups and the applications group at x 544.
        siFrame3SocieteComptesBancaires1.Location = New System.Drawing.Point(538, 0)
        siFrame3SocieteComptesBancaires1.Name = "siFrame3SocieteComptesBancaires1"
        siFrame3SocieteComptesBancaires1.Size = New System.Drawing.Size(6, 251)
        '
        'pcFrame3SocieteComptesBancaires
        '
        pcFrame3SocieteComptesBancaires.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        pcFrame3SocieteComptesBancaires.Controls.Add(lcFrame3SocieteComptesBancaires)
        pcFrame3SocieteComptesBancaires.Dock = System.Windows.Forms.DockStyle.Fill
        pcFrame3SocieteComptesBancaires.Location = New System.Drawing.Point(0, 0)
        pcFrame3SocieteComptesBancaires.Name = "pcFrame3SocieteComptesBancaires"
        pcFrame3SocieteComptesBancaires.Size = New System.Drawing.Size(995, 251)
        pcFrame3SocieteComptesBancaires.TabIndex = 22
        '
        'lblFrame3SocieteComptesBancairesICS
        '
        lblFrame3SocieteComptesBancairesICS.Appearance.Options.UseTextOptions = True
        lblFrame3SocieteComptesBancairesICS.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        lblFrame3SocieteComptesBancairesICS.AutoEllipsis = True
        lblFrame3SocieteComptesBancairesICS.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        ' The x of 790 is the cell start 699 plus the caption width 86 and distance 5 (699 + 91).
        ' The y of 144 is the row's 142 plus the item's 2-pixel top spacing. The width is 191 =
        ' 286 − 91 − 4.
        lblFrame3SocieteComptesBancairesICS.Location = New System.Drawing.Point(790, 144)
        lblFrame3SocieteComptesBancairesICS.Name = "lblFrame3SocieteComptesBancairesICS"
        lblFrame3SocieteComptesBancairesICS.Size = New System.Drawing.Size(191, 23)
        lblFrame3SocieteComptesBancairesICS.StyleController = lcFrame3SocieteComptesBancaires
        lblFrame3SocieteComptesBancairesICS.TabIndex = 22
        '
        'lciFrame3SocieteComptesBancairesICS
        '
        lciFrame3SocieteComptesBancairesICS.AppearanceItemCaption.Options.UseTextOptions = True
        lciFrame3SocieteComptesBancairesICS.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        lciFrame3SocieteComptesBancairesICS.Control = lblFrame3SocieteComptesBancairesICS
        lciFrame3SocieteComptesBancairesICS.CustomizationFormText = "Id. du créancier : "
        lciFrame3SocieteComptesBancairesICS.Location = New System.Drawing.Point(141, 116)
        ' Only MinSize (70 by 17) is set here, with no MaxSize. Unlike the check box items beside
        ' it, this item does not cap its own height at 29.
        lciFrame3SocieteComptesBancairesICS.MinSize = New System.Drawing.Size(70, 17)
        lciFrame3SocieteComptesBancairesICS.Name = "lciFrame3SocieteComptesBancairesICS"
        lciFrame3SocieteComptesBancairesICS.Size = New System.Drawing.Size(286, 29)
        lciFrame3SocieteComptesBancairesICS.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' A 2-pixel top spacing lowers caption and label by 2 pixels, which puts the label at y
        ' 144 next to the check box at 142.
        lciFrame3SocieteComptesBancairesICS.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 2, 0)
        lciFrame3SocieteComptesBancairesICS.Text = "Id. du créancier : "
        lciFrame3SocieteComptesBancairesICS.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        lciFrame3SocieteComptesBancairesICS.TextSize = New System.Drawing.Size(86, 13)
        lciFrame3SocieteComptesBancairesICS.TextToControlDistance = 5
        '
        'Frame3SocieteComptesBancaires
        '
        gfrmMainForm.kpFrame3_72.Controls.Add(pcFrame3SocieteComptesBancaires)
        ' EndInit runs in the same sequence as BeginInit, starting with the LayoutControl. Each
        ' call applies the properties batched since its matching BeginInit.
        CType(lcFrame3SocieteComptesBancaires, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(False) lifts the suspension without forcing an immediate layout pass. That
        ' pass comes from the host's ResumeLayout(True) at the end.
        lcFrame3SocieteComptesBancaires.ResumeLayout(False)
        CType(ceFrame3SocieteComptesBancairesActeDeSession.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ceFrame3SocieteComptesBancairesAPPLEuroPrel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ceFrame3SocieteComptesBancairesAPPLMT101.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ceFrame3SocieteComptesBancairesAPPLVirInt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ceFrame3SocieteComptesBancairesAPPLEuroVir.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ceFrame3SocieteComptesBancairesAPPLVirEuro.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ceFrame3SocieteComptesBancairesAPPLReleve.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ceFrame3SocieteComptesBancairesAPPLPrelevement.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ceFrame3SocieteComptesBancairesAPPLPortefeuille.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ceFrame3SocieteComptesBancairesAPPLVirement.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        ' Layout groups, spacers and items close their initialization after all ten editor
        ' Properties objects, in the same sequence in which they began.
        CType(lcgFrame3SocieteComptesBancaires, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SocieteComptesBancaires2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SocieteComptesBancaires1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3SocieteComptesBancairesApplications, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SocieteComptesBancairesNomFichier, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SocieteComptesBancairesAPPLVirInt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SocieteComptesBancairesAPPLVirEuro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SocieteComptesBancairesAPPLEuroVir, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SocieteComptesBancairesAPPLMT101, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SocieteComptesBancairesAPPLReleve, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SocieteComptesBancairesAPPLPortefeuille, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SocieteComptesBancairesAPPLEuroPrel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SocieteComptesBancairesActeDeSession, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SocieteComptesBancairesAPPLPrelevement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SocieteComptesBancairesAPPLVirement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3SocieteComptesBancairesDetailCompte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SocieteComptesBancairesIntituleDuCompte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SocieteComptesBancairesRIBIBAN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SocieteComptesBancairesBanqueAgence, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SocieteComptesBancairesDevise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3SocieteComptesBancairesDetailBanque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SocieteComptesBancairesNumFax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SocieteComptesBancairesSiegeSocial, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SocieteComptesBancairesBanque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(siFrame3SocieteComptesBancaires1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcFrame3SocieteComptesBancaires, System.ComponentModel.ISupportInitialize).EndInit()
        ' The panel resumes without an immediate layout pass, like the LayoutControl above.
        pcFrame3SocieteComptesBancaires.ResumeLayout(False)
        ' The creditor id item began initialization after the panel, and it is closed after the
        ' panel too, so each BeginInit and EndInit pair keeps the same relative position.
        CType(lciFrame3SocieteComptesBancairesICS, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) on the host lifts its suspension and performs layout at once. The
        ' docked panel and the LayoutControl inside it take their final size before the method
        ' returns.
        gfrmMainForm.kpFrame3_72.ResumeLayout(True)

    End Sub


End Module
