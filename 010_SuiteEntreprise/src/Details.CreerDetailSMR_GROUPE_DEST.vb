' Builds the read-only detail area for a selected destinataire and its demande de règlement, then
' mounts it into the main form's host container kpFrame3_SMR3. The one routine creates DevExpress
' controls into module-level fields of Details and places every component in ISupportInitialize
' BeginInit or SuspendLayout before any property is set. It nests them as panel, tab control, two
' tab pages, one LayoutControl per page, then groups, items and value labels or a memo. It ends
' initialization and resumes layout in the same order at the end. No displayed value is set here,
' so the value labels come out without Text, and the host form field must exist before the call.
Partial Module Details

#Region "Frame3SMRGroupeDeDest"

    ''' <summary>
    ''' Runs start to finish with no parameters and no return value: the result is a side effect on
    ''' module fields and on gfrmMainForm.kpFrame3_SMR3. Each call creates a fresh set of controls,
    ''' overwrites the module's fields and adds another panel to the host, so the fields always
    ''' refer to the most recent set. The four phases are create, begin-init, configure and
    ''' end-init, and they must stay in that order. Setting properties on an item before it exists
    ''' would throw, and ending init before configuring would trigger layout passes for every
    ''' property change.
    ''' </summary>
    Public Sub CreerDetailSMR_GROUPE_DEST()

        ' The tab control is the top visual element inside the panel. Its two pages are created
        ' next, each with its own LayoutControl, so the two halves of the detail never share a
        ' layout tree and can be sized independently.
        xctFrame3SMRGroupeDeDest = New DevExpress.XtraTab.XtraTabControl
        xtpFrame3SMRGroupeDeDestDetailDestinataire = New DevExpress.XtraTab.XtraTabPage
        lcFrame3SMRGroupeDeDestDetailDest = New DevExpress.XtraLayout.LayoutControl
        lblFrame3SMRGroupeDeDestDetailDestEmail = New DevExpress.XtraEditors.LabelControl
        lblFrame3SMRGroupeDeDestDetailDestCodePays = New DevExpress.XtraEditors.LabelControl
        lblFrame3SMRGroupeDeDestDetailDestBIC = New DevExpress.XtraEditors.LabelControl
        lblFrame3SMRGroupeDeDestDetailDestNomBanque = New DevExpress.XtraEditors.LabelControl
        lblFrame3SMRGroupeDeDestDetailDestCodePaysBDF = New DevExpress.XtraEditors.LabelControl
        lblFrame3SMRGroupeDeDestDetailDestAdresseDest2 = New DevExpress.XtraEditors.LabelControl
        lblFrame3SMRGroupeDeDestDetailDestAdresseDest1 = New DevExpress.XtraEditors.LabelControl
        lblFrame3SMRGroupeDeDestDetailDestNomDest = New DevExpress.XtraEditors.LabelControl
        lblFrame3SMRGroupeDeDestDetailDestCodeDest = New DevExpress.XtraEditors.LabelControl
        ' A LayoutControlGroup created here is only a description of arrangement; it becomes
        ' visible once it is assigned as a LayoutControl's Root further down. Groups and items are
        ' not WinForms controls and are never added to a Controls collection.
        lcgFrame3SMRGroupeDeDestDetailDest = New DevExpress.XtraLayout.LayoutControlGroup
        esiFrame3SMRGroupeDeDestDetailDest4 = New DevExpress.XtraLayout.EmptySpaceItem
        lcgFrame3SMRGroupeDeDestDetailDestDetailDest = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3SMRGroupeDeDestDetailDestCodeDest = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SMRGroupeDeDestDetailDestNomDest = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SMRGroupeDeDestDetailDestAdresseDest1 = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SMRGroupeDeDestDetailDestAdresseDest2 = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SMRGroupeDeDestDetailDestCodePaysBDF = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SMRGroupeDeDestDetailDestEmail = New DevExpress.XtraLayout.LayoutControlItem
        lcgFrame3SMRGroupeDeDestDetailDestDetailBanque = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3SMRGroupeDeDestDetailDestNomBanque = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SMRGroupeDeDestDetailDestBIC = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SMRGroupeDeDestDetailDestCodePays = New DevExpress.XtraLayout.LayoutControlItem
        esiFrame3SMRGroupeDeDestDetailDest1 = New DevExpress.XtraLayout.EmptySpaceItem
        ' The splitter is a layout item, not a control: placed between two groups in the same
        ' root, it lets the user drag the boundary and trade width between the destinataire column
        ' and the bank column.
        siFrame3SMRGroupeDeDest1 = New DevExpress.XtraLayout.SplitterItem
        xtpFrame3SMRGroupeDeDestDetailSMR = New DevExpress.XtraTab.XtraTabPage
        lcFrame3SMRGroupeDeDestDestinataire = New DevExpress.XtraLayout.LayoutControl
        lblFrame3SMRGroupeDeDestDetailSMRDateDernierDemandeReglement = New DevExpress.XtraEditors.LabelControl
        lblFrame3SMRGroupeDeDestDetailSMRNBDemandeReglement = New DevExpress.XtraEditors.LabelControl
        lblFrame3SMRGroupeDeDestDetailSMRDemandeReglementPermanent = New DevExpress.XtraEditors.LabelControl
        lblFrame3SMRGroupeDeDestDetailSMRPeriodicite = New DevExpress.XtraEditors.LabelControl
        ' The motif is the only MemoEdit in the routine, and every other value field is a
        ' LabelControl. That is why only its Properties object gets a separate BeginInit and
        ' EndInit pair further down.
        meFrame3SMRGroupeDeDestDetailSMRMotif = New DevExpress.XtraEditors.MemoEdit
        lblFrame3SMRGroupeDeDestDetailSMRReference = New DevExpress.XtraEditors.LabelControl
        lblFrame3SMRGroupeDeDestDetailSMRIBAN = New DevExpress.XtraEditors.LabelControl
        lblFrame3SMRGroupeDeDestDetailSMRDatePremierDemandeReglement = New DevExpress.XtraEditors.LabelControl
        lblFrame3SMRGroupeDeDestDetailSMRCompteBancaire = New DevExpress.XtraEditors.LabelControl
        lblFrame3SMRGroupeDeDestDetailSMRQXBAN = New DevExpress.XtraEditors.LabelControl
        lblFrame3SMRGroupeDeDestDetailSMRMontant = New DevExpress.XtraEditors.LabelControl
        lcgFrame3SMRGroupeDeDestDestinataire = New DevExpress.XtraLayout.LayoutControlGroup
        esiFrame3SMRGroupeDeDestDetailDest5 = New DevExpress.XtraLayout.EmptySpaceItem
        lcgFrame3SMRGroupeDeDestDetailSMRDetail = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3SMRGroupeDeDestDetailSMRReference = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SMRGroupeDeDestDetailSMRIBAN = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SMRGroupeDeDestDetailSMRCompteBancaire = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SMRGroupeDeDestDetailSMREquivalent = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SMRGroupeDeDestDetailSMRMontant = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SMRGroupeDeDestDetailSMRMotif = New DevExpress.XtraLayout.LayoutControlItem
        siFrame3SMRGroupeDeDest2 = New DevExpress.XtraLayout.SplitterItem
        esiFrame3SMRGroupeDeDestDetailDest6 = New DevExpress.XtraLayout.EmptySpaceItem
        lcgFrame3SMRGroupeDeDestDetailSMRAutomatisation = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3SMRGroupeDeDestDetailSMRDateDernierDemandeReglement = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SMRGroupeDeDestDetailSMRNBDemandeReglement = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SMRGroupeDeDestDetailSMRDemandeReglementPermanent = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SMRGroupeDeDestDetailSMRDatePremierDemandeReglement = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SMRGroupeDeDestDetailSMRPeriodicite = New DevExpress.XtraLayout.LayoutControlItem
        ' The PanelControl is the outermost control built here and the only one handed to the host
        ' form. Everything else reaches the screen through it.
        pcFrame3SMRGroupeDeDest = New DevExpress.XtraEditors.PanelControl
        LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem
        ' BeginInit on each ISupportInitialize component defers internal recalculation until the
        ' matching EndInit at the end. Every component that gets BeginInit here gets exactly one
        ' EndInit below, and any new layout item added to this routine needs both calls to keep
        ' the pairs balanced.
        CType(xctFrame3SMRGroupeDeDest, System.ComponentModel.ISupportInitialize).BeginInit()
        ' SuspendLayout stops WinForms from running layout while Dock, Size and Location are set
        ' one by one. Without it, each assignment to a docked child would trigger an intermediate
        ' layout of the whole tab control.
        xctFrame3SMRGroupeDeDest.SuspendLayout()
        xtpFrame3SMRGroupeDeDestDetailDestinataire.SuspendLayout()
        CType(lcFrame3SMRGroupeDeDestDetailDest, System.ComponentModel.ISupportInitialize).BeginInit()
        lcFrame3SMRGroupeDeDestDetailDest.SuspendLayout()
        CType(lcgFrame3SMRGroupeDeDestDetailDest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SMRGroupeDeDestDetailDest4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3SMRGroupeDeDestDetailDestDetailDest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SMRGroupeDeDestDetailDestCodeDest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SMRGroupeDeDestDetailDestNomDest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SMRGroupeDeDestDetailDestAdresseDest1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SMRGroupeDeDestDetailDestAdresseDest2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SMRGroupeDeDestDetailDestCodePaysBDF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SMRGroupeDeDestDetailDestEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3SMRGroupeDeDestDetailDestDetailBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SMRGroupeDeDestDetailDestNomBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SMRGroupeDeDestDetailDestBIC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SMRGroupeDeDestDetailDestCodePays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SMRGroupeDeDestDetailDest1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(siFrame3SMRGroupeDeDest1, System.ComponentModel.ISupportInitialize).BeginInit()
        xtpFrame3SMRGroupeDeDestDetailSMR.SuspendLayout()
        CType(lcFrame3SMRGroupeDeDestDestinataire, System.ComponentModel.ISupportInitialize).BeginInit()
        lcFrame3SMRGroupeDeDestDestinataire.SuspendLayout()
        ' The memo's settings live on its Properties repository item, which implements
        ' ISupportInitialize itself. Initializing the MemoEdit alone would leave those property
        ' changes applied one at a time.
        CType(meFrame3SMRGroupeDeDestDetailSMRMotif.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3SMRGroupeDeDestDestinataire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SMRGroupeDeDestDetailDest5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3SMRGroupeDeDestDetailSMRDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SMRGroupeDeDestDetailSMRReference, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SMRGroupeDeDestDetailSMRIBAN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SMRGroupeDeDestDetailSMRCompteBancaire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SMRGroupeDeDestDetailSMREquivalent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SMRGroupeDeDestDetailSMRMontant, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SMRGroupeDeDestDetailSMRMotif, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(siFrame3SMRGroupeDeDest2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SMRGroupeDeDestDetailDest6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3SMRGroupeDeDestDetailSMRAutomatisation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SMRGroupeDeDestDetailSMRDateDernierDemandeReglement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SMRGroupeDeDestDetailSMRNBDemandeReglement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SMRGroupeDeDestDetailSMRDemandeReglementPermanent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SMRGroupeDeDestDetailSMRDatePremierDemandeReglement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SMRGroupeDeDestDetailSMRPeriodicite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcFrame3SMRGroupeDeDest, System.ComponentModel.ISupportInitialize).BeginInit()
        pcFrame3SMRGroupeDeDest.SuspendLayout()
        CType(LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        ' This line needs gfrmMainForm and its kpFrame3_SMR3 container to exist already. If they
        ' do not, the call fails here with a null reference, after all the controls above have
        ' been created but before anything has been attached.
        gfrmMainForm.kpFrame3_SMR3.SuspendLayout()
        '
        'xctFrame3SMRGroupeDeDest
        '
        xctFrame3SMRGroupeDeDest.Dock = System.Windows.Forms.DockStyle.Fill
        ' Tab headers sit at the bottom, so the page content starts at the top edge of the tab
        ' control.
        xctFrame3SMRGroupeDeDest.HeaderLocation = DevExpress.XtraTab.TabHeaderLocation.Bottom
        xctFrame3SMRGroupeDeDest.Location = New System.Drawing.Point(0, 0)
        xctFrame3SMRGroupeDeDest.Name = "xctFrame3SMRGroupeDeDest"
        ' The destinataire page is selected first, so that page is what shows when the area first
        ' appears. The règlement page is shown only after the user switches tabs or other code
        ' changes SelectedTabPage.
        xctFrame3SMRGroupeDeDest.SelectedTabPage = xtpFrame3SMRGroupeDeDestDetailDestinataire
        ' The 972 x 244 size matches the panel's size below. Each page is recorded as 965 x 215,
        ' so the header strip and borders take 7 px of width and 29 px of height. With Dock Fill
        ' these numbers are only starting values, and the host's size decides the final size.
        xctFrame3SMRGroupeDeDest.Size = New System.Drawing.Size(972, 244)
        xctFrame3SMRGroupeDeDest.TabIndex = 0
        ' The order in this array is the order of the tabs: destinataire detail first, règlement
        ' detail second. Swapping the two would change which header comes first, but not which
        ' page is selected, because SelectedTabPage names the page object.
        xctFrame3SMRGroupeDeDest.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {xtpFrame3SMRGroupeDeDestDetailDestinataire, xtpFrame3SMRGroupeDeDestDetailSMR})
        '
        'xtpFrame3SMRGroupeDeDestDetailDestinataire
        '
        xtpFrame3SMRGroupeDeDestDetailDestinataire.Controls.Add(lcFrame3SMRGroupeDeDestDetailDest)
        xtpFrame3SMRGroupeDeDestDetailDestinataire.Name = "xtpFrame3SMRGroupeDeDestDetailDestinataire"
        xtpFrame3SMRGroupeDeDestDetailDestinataire.Size = New System.Drawing.Size(965, 215)
        ' The page caption is the text on the bottom tab header. Like all other captions here, it
        ' is a fixed French string and not a resource lookup.
        xtpFrame3SMRGroupeDeDestDetailDestinataire.Text = "Détail du destinataire sélectionné"
        '
        'lcFrame3SMRGroupeDeDestDetailDest
        '
        lcFrame3SMRGroupeDeDestDetailDest.AllowCustomizationMenu = False
        ' A control must be in the LayoutControl's Controls collection before a layout item can
        ' host it through its Control property. The nine labels added here are exactly the
        ' controls that the nine items of this page refer to.
        lcFrame3SMRGroupeDeDestDetailDest.Controls.Add(lblFrame3SMRGroupeDeDestDetailDestEmail)
        lcFrame3SMRGroupeDeDestDetailDest.Controls.Add(lblFrame3SMRGroupeDeDestDetailDestCodePays)
        lcFrame3SMRGroupeDeDestDetailDest.Controls.Add(lblFrame3SMRGroupeDeDestDetailDestBIC)
        lcFrame3SMRGroupeDeDestDetailDest.Controls.Add(lblFrame3SMRGroupeDeDestDetailDestNomBanque)
        lcFrame3SMRGroupeDeDestDetailDest.Controls.Add(lblFrame3SMRGroupeDeDestDetailDestCodePaysBDF)
        lcFrame3SMRGroupeDeDestDetailDest.Controls.Add(lblFrame3SMRGroupeDeDestDetailDestAdresseDest2)
        lcFrame3SMRGroupeDeDestDetailDest.Controls.Add(lblFrame3SMRGroupeDeDestDetailDestAdresseDest1)
        lcFrame3SMRGroupeDeDestDetailDest.Controls.Add(lblFrame3SMRGroupeDeDestDetailDestNomDest)
        lcFrame3SMRGroupeDeDestDetailDest.Controls.Add(lblFrame3SMRGroupeDeDestDetailDestCodeDest)
        lcFrame3SMRGroupeDeDestDetailDest.Dock = System.Windows.Forms.DockStyle.Fill
        lcFrame3SMRGroupeDeDestDetailDest.Location = New System.Drawing.Point(0, 0)
        lcFrame3SMRGroupeDeDestDetailDest.Name = "lcFrame3SMRGroupeDeDestDetailDest"
        ' Assigning Root links the control to its group tree. The group's Items arrays define what
        ' appears, and the controls added above appear only through the items that point to them.
        lcFrame3SMRGroupeDeDestDetailDest.Root = lcgFrame3SMRGroupeDeDestDetailDest
        ' 965 x 215 equals the page size, and Dock Fill keeps them equal when the page resizes.
        lcFrame3SMRGroupeDeDestDetailDest.Size = New System.Drawing.Size(965, 215)
        lcFrame3SMRGroupeDeDestDetailDest.TabIndex = 3
        lcFrame3SMRGroupeDeDestDetailDest.Text = "LayoutControl1"
        '
        'lblFrame3SMRGroupeDeDestDetailDestEmail
        '
        lblFrame3SMRGroupeDeDestDetailDestEmail.Location = New System.Drawing.Point(146, 122)
        lblFrame3SMRGroupeDeDestDetailDestEmail.Name = "lblFrame3SMRGroupeDeDestDetailDestEmail"
        ' The label is 336 px wide inside a 472 px item, which leaves 136 px: the 128 px caption
        ' area plus an 8 px gap. That same gap of 8 shows up on both pages. In the bank column,
        ' 439 − 128 − 303 = 8.
        lblFrame3SMRGroupeDeDestDetailDestEmail.Size = New System.Drawing.Size(336, 20)
        ' With the StyleController set to its LayoutControl, the label takes its look from the
        ' layout's style settings and not from properties of its own.
        lblFrame3SMRGroupeDeDestDetailDestEmail.StyleController = lcFrame3SMRGroupeDeDestDetailDest
        lblFrame3SMRGroupeDeDestDetailDestEmail.TabIndex = 20
        '
        'lblFrame3SMRGroupeDeDestDetailDestCodePays
        '
        lblFrame3SMRGroupeDeDestDetailDestCodePays.Location = New System.Drawing.Point(648, 74)
        lblFrame3SMRGroupeDeDestDetailDestCodePays.Name = "lblFrame3SMRGroupeDeDestDetailDestCodePays"
        lblFrame3SMRGroupeDeDestDetailDestCodePays.Size = New System.Drawing.Size(303, 21)
        lblFrame3SMRGroupeDeDestDetailDestCodePays.StyleController = lcFrame3SMRGroupeDeDestDetailDest
        lblFrame3SMRGroupeDeDestDetailDestCodePays.TabIndex = 19
        '
        'lblFrame3SMRGroupeDeDestDetailDestBIC
        '
        lblFrame3SMRGroupeDeDestDetailDestBIC.Location = New System.Drawing.Point(648, 50)
        lblFrame3SMRGroupeDeDestDetailDestBIC.Name = "lblFrame3SMRGroupeDeDestDetailDestBIC"
        lblFrame3SMRGroupeDeDestDetailDestBIC.Size = New System.Drawing.Size(303, 20)
        lblFrame3SMRGroupeDeDestDetailDestBIC.StyleController = lcFrame3SMRGroupeDeDestDetailDest
        lblFrame3SMRGroupeDeDestDetailDestBIC.TabIndex = 18
        '
        'lblFrame3SMRGroupeDeDestDetailDestNomBanque
        '
        lblFrame3SMRGroupeDeDestDetailDestNomBanque.Location = New System.Drawing.Point(648, 26)
        lblFrame3SMRGroupeDeDestDetailDestNomBanque.Name = "lblFrame3SMRGroupeDeDestDetailDestNomBanque"
        lblFrame3SMRGroupeDeDestDetailDestNomBanque.Size = New System.Drawing.Size(303, 20)
        lblFrame3SMRGroupeDeDestDetailDestNomBanque.StyleController = lcFrame3SMRGroupeDeDestDetailDest
        lblFrame3SMRGroupeDeDestDetailDestNomBanque.TabIndex = 14
        '
        'lblFrame3SMRGroupeDeDestDetailDestCodePaysBDF
        '
        lblFrame3SMRGroupeDeDestDetailDestCodePaysBDF.Location = New System.Drawing.Point(146, 146)
        lblFrame3SMRGroupeDeDestDetailDestCodePaysBDF.Name = "lblFrame3SMRGroupeDeDestDetailDestCodePaysBDF"
        lblFrame3SMRGroupeDeDestDetailDestCodePaysBDF.Size = New System.Drawing.Size(336, 20)
        lblFrame3SMRGroupeDeDestDetailDestCodePaysBDF.StyleController = lcFrame3SMRGroupeDeDestDetailDest
        lblFrame3SMRGroupeDeDestDetailDestCodePaysBDF.TabIndex = 13
        '
        'lblFrame3SMRGroupeDeDestDetailDestAdresseDest2
        '
        lblFrame3SMRGroupeDeDestDetailDestAdresseDest2.Location = New System.Drawing.Point(146, 98)
        lblFrame3SMRGroupeDeDestDetailDestAdresseDest2.Name = "lblFrame3SMRGroupeDeDestDetailDestAdresseDest2"
        lblFrame3SMRGroupeDeDestDetailDestAdresseDest2.Size = New System.Drawing.Size(336, 20)
        lblFrame3SMRGroupeDeDestDetailDestAdresseDest2.StyleController = lcFrame3SMRGroupeDeDestDetailDest
        lblFrame3SMRGroupeDeDestDetailDestAdresseDest2.TabIndex = 9
        '
        'lblFrame3SMRGroupeDeDestDetailDestAdresseDest1
        '
        lblFrame3SMRGroupeDeDestDetailDestAdresseDest1.Location = New System.Drawing.Point(146, 74)
        lblFrame3SMRGroupeDeDestDetailDestAdresseDest1.Name = "lblFrame3SMRGroupeDeDestDetailDestAdresseDest1"
        lblFrame3SMRGroupeDeDestDetailDestAdresseDest1.Size = New System.Drawing.Size(336, 20)
        lblFrame3SMRGroupeDeDestDetailDestAdresseDest1.StyleController = lcFrame3SMRGroupeDeDestDetailDest
        lblFrame3SMRGroupeDeDestDetailDestAdresseDest1.TabIndex = 8
        '
        'lblFrame3SMRGroupeDeDestDetailDestNomDest
        '
        lblFrame3SMRGroupeDeDestDetailDestNomDest.Location = New System.Drawing.Point(146, 50)
        lblFrame3SMRGroupeDeDestDetailDestNomDest.Name = "lblFrame3SMRGroupeDeDestDetailDestNomDest"
        lblFrame3SMRGroupeDeDestDetailDestNomDest.Size = New System.Drawing.Size(336, 20)
        lblFrame3SMRGroupeDeDestDetailDestNomDest.StyleController = lcFrame3SMRGroupeDeDestDetailDest
        lblFrame3SMRGroupeDeDestDetailDestNomDest.TabIndex = 5
        '
        'lblFrame3SMRGroupeDeDestDetailDestCodeDest
        '
        lblFrame3SMRGroupeDeDestDetailDestCodeDest.Location = New System.Drawing.Point(146, 26)
        lblFrame3SMRGroupeDeDestDetailDestCodeDest.Name = "lblFrame3SMRGroupeDeDestDetailDestCodeDest"
        lblFrame3SMRGroupeDeDestDetailDestCodeDest.Size = New System.Drawing.Size(336, 20)
        lblFrame3SMRGroupeDeDestDetailDestCodeDest.StyleController = lcFrame3SMRGroupeDeDestDetailDest
        lblFrame3SMRGroupeDeDestDetailDestCodeDest.TabIndex = 4
        '
        'lcgFrame3SMRGroupeDeDestDetailDest
        '
        lcgFrame3SMRGroupeDeDestDetailDest.CustomizationFormText = "Root"
        ' The root group draws no border or caption. Only the two inner groups show framed titles,
        ' and the root exists only to arrange them, the splitter and the empty space.
        lcgFrame3SMRGroupeDeDestDetailDest.GroupBordersVisible = False
        ' The root holds four items that tile the 965 x 215 page exactly. The destinataire group
        ' (496 wide) plus the splitter (6) plus the bank group (463) make 965 across. The 172 px
        ' height of the groups plus the 43 px empty space make 215 down.
        lcgFrame3SMRGroupeDeDestDetailDest.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiFrame3SMRGroupeDeDestDetailDest4, lcgFrame3SMRGroupeDeDestDetailDestDetailDest, lcgFrame3SMRGroupeDeDestDetailDestDetailBanque, siFrame3SMRGroupeDeDest1})
        lcgFrame3SMRGroupeDeDestDetailDest.Location = New System.Drawing.Point(0, 0)
        lcgFrame3SMRGroupeDeDestDetailDest.Name = "Root"
        ' One pixel of root padding on each side keeps the group frames off the LayoutControl
        ' edge. Spacing is zeroed next so that no extra gap is added between the root's items.
        lcgFrame3SMRGroupeDeDestDetailDest.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        lcgFrame3SMRGroupeDeDestDetailDest.Size = New System.Drawing.Size(965, 215)
        lcgFrame3SMRGroupeDeDestDetailDest.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3SMRGroupeDeDestDetailDest.Text = "Root"
        lcgFrame3SMRGroupeDeDestDetailDest.TextVisible = False
        '
        'esiFrame3SMRGroupeDeDestDetailDest4
        '
        esiFrame3SMRGroupeDeDestDetailDest4.CustomizationFormText = "EmptySpaceItem2"
        ' The empty space starts at y 172, right under both groups, and is 43 px high, which fills
        ' the page to 215. It takes up vertical slack so the framed groups keep their own heights.
        esiFrame3SMRGroupeDeDestDetailDest4.Location = New System.Drawing.Point(0, 172)
        esiFrame3SMRGroupeDeDestDetailDest4.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3SMRGroupeDeDestDetailDest4.Name = "esiFrame3SMRGroupeDeDestDetailDest4"
        esiFrame3SMRGroupeDeDestDetailDest4.Size = New System.Drawing.Size(965, 43)
        ' Custom constraints make the MinSize of 1 x 1 binding. The empty space can shrink to a
        ' single pixel when the host is short, so the groups above keep their size as long as
        ' possible.
        esiFrame3SMRGroupeDeDestDetailDest4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3SMRGroupeDeDestDetailDest4.Text = "esiFrame3SMRGroupeDeDestDetailDest4"
        esiFrame3SMRGroupeDeDestDetailDest4.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgFrame3SMRGroupeDeDestDetailDestDetailDest
        '
        lcgFrame3SMRGroupeDeDestDetailDestDetailDest.CustomizationFormText = "Détail du bénéficiaire lié au vir. euro sélectionné"
        ' The Items array order is not the visual order: the e-mail item is listed last but drawn
        ' at y 96, above code pays at y 120. When editing, go by each item's Location, not by its
        ' place in this array.
        lcgFrame3SMRGroupeDeDestDetailDestDetailDest.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3SMRGroupeDeDestDetailDestCodeDest, lciFrame3SMRGroupeDeDestDetailDestNomDest, lciFrame3SMRGroupeDeDestDetailDestAdresseDest1, lciFrame3SMRGroupeDeDestDetailDestAdresseDest2, lciFrame3SMRGroupeDeDestDetailDestCodePaysBDF, lciFrame3SMRGroupeDeDestDetailDestEmail})
        lcgFrame3SMRGroupeDeDestDetailDestDetailDest.Location = New System.Drawing.Point(0, 0)
        lcgFrame3SMRGroupeDeDestDetailDestDetailDest.Name = "lcgFrame3SMRGroupeDeDestDetailDestDetailDest"
        ' The padding is 9 px left and right and 1 px top and bottom. This padding, together with
        ' the group frame and caption, is why the 472 px items fit inside a 496 px group.
        lcgFrame3SMRGroupeDeDestDetailDestDetailDest.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        ' The group is 172 px high. Its six rows of 24 px take 144 px, and the rest is the frame
        ' and the caption "Détail du destinataire".
        lcgFrame3SMRGroupeDeDestDetailDestDetailDest.Size = New System.Drawing.Size(496, 172)
        lcgFrame3SMRGroupeDeDestDetailDestDetailDest.Text = "Détail du destinataire"
        '
        'lciFrame3SMRGroupeDeDestDetailDestCodeDest
        '
        lciFrame3SMRGroupeDeDestDetailDestCodeDest.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' UseFont must be True for the Font on AppearanceItemCaption to take effect. Without it,
        ' DevExpress keeps the default caption font even though a font has been assigned.
        lciFrame3SMRGroupeDeDestDetailDestCodeDest.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SMRGroupeDeDestDetailDestCodeDest.Control = lblFrame3SMRGroupeDeDestDetailDestCodeDest
        lciFrame3SMRGroupeDeDestDetailDestCodeDest.CustomizationFormText = "LayoutControlItem1"
        lciFrame3SMRGroupeDeDestDetailDestCodeDest.Location = New System.Drawing.Point(0, 0)
        ' A zero width in MaxSize leaves the width free, while the matching 24 px in MaxSize and
        ' MinSize pins the row height. Items stretch sideways with the splitter and the host, but
        ' never grow taller.
        lciFrame3SMRGroupeDeDestDetailDestCodeDest.MaxSize = New System.Drawing.Size(0, 24)
        ' The minimum width of 330 px stops the row from being squeezed when the splitter is
        ' dragged toward it. Together with the other items' minimum widths, it limits how far the
        ' splitter can move to the left.
        lciFrame3SMRGroupeDeDestDetailDestCodeDest.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3SMRGroupeDeDestDetailDestCodeDest.Name = "lciFrame3SMRGroupeDeDestDetailDestCodeDest"
        ' 472 x 24 is the starting size. Six such rows stacked at y 0, 24, 48, 72, 96 and 120 fill
        ' the group's 144 px of content.
        lciFrame3SMRGroupeDeDestDetailDestCodeDest.Size = New System.Drawing.Size(472, 24)
        lciFrame3SMRGroupeDeDestDetailDestCodeDest.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SMRGroupeDeDestDetailDestCodeDest.Text = "Code destinataire :"
        ' Every item in this group records a caption area 128 px wide. This keeps all value labels
        ' in one column at x 146 no matter how long each caption is.
        lciFrame3SMRGroupeDeDestDetailDestCodeDest.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3SMRGroupeDeDestDetailDestNomDest
        '
        lciFrame3SMRGroupeDeDestDetailDestNomDest.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SMRGroupeDeDestDetailDestNomDest.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SMRGroupeDeDestDetailDestNomDest.Control = lblFrame3SMRGroupeDeDestDetailDestNomDest
        lciFrame3SMRGroupeDeDestDetailDestNomDest.CustomizationFormText = "LayoutControlItem2"
        ' Rows advance by exactly 24 px. The nom item sits at 24, directly under the code item at
        ' 0, and any inserted row must shift every later row down by its height.
        lciFrame3SMRGroupeDeDestDetailDestNomDest.Location = New System.Drawing.Point(0, 24)
        lciFrame3SMRGroupeDeDestDetailDestNomDest.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SMRGroupeDeDestDetailDestNomDest.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3SMRGroupeDeDestDetailDestNomDest.Name = "lciFrame3SMRGroupeDeDestDetailDestNomDest"
        lciFrame3SMRGroupeDeDestDetailDestNomDest.Size = New System.Drawing.Size(472, 24)
        lciFrame3SMRGroupeDeDestDetailDestNomDest.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SMRGroupeDeDestDetailDestNomDest.Text = "Nom ou raison sociale :"
        lciFrame3SMRGroupeDeDestDetailDestNomDest.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3SMRGroupeDeDestDetailDestAdresseDest1
        '
        lciFrame3SMRGroupeDeDestDetailDestAdresseDest1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SMRGroupeDeDestDetailDestAdresseDest1.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SMRGroupeDeDestDetailDestAdresseDest1.Control = lblFrame3SMRGroupeDeDestDetailDestAdresseDest1
        lciFrame3SMRGroupeDeDestDetailDestAdresseDest1.CustomizationFormText = "LayoutControlItem5"
        lciFrame3SMRGroupeDeDestDetailDestAdresseDest1.Location = New System.Drawing.Point(0, 48)
        lciFrame3SMRGroupeDeDestDetailDestAdresseDest1.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SMRGroupeDeDestDetailDestAdresseDest1.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3SMRGroupeDeDestDetailDestAdresseDest1.Name = "lciFrame3SMRGroupeDeDestDetailDestAdresseDest1"
        lciFrame3SMRGroupeDeDestDetailDestAdresseDest1.Size = New System.Drawing.Size(472, 24)
        lciFrame3SMRGroupeDeDestDetailDestAdresseDest1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SMRGroupeDeDestDetailDestAdresseDest1.Text = "Adresse :"
        lciFrame3SMRGroupeDeDestDetailDestAdresseDest1.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3SMRGroupeDeDestDetailDestAdresseDest2
        '
        lciFrame3SMRGroupeDeDestDetailDestAdresseDest2.Control = lblFrame3SMRGroupeDeDestDetailDestAdresseDest2
        lciFrame3SMRGroupeDeDestDetailDestAdresseDest2.CustomizationFormText = "LayoutControlItem6"
        lciFrame3SMRGroupeDeDestDetailDestAdresseDest2.Location = New System.Drawing.Point(0, 72)
        lciFrame3SMRGroupeDeDestDetailDestAdresseDest2.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SMRGroupeDeDestDetailDestAdresseDest2.MinSize = New System.Drawing.Size(334, 24)
        lciFrame3SMRGroupeDeDestDetailDestAdresseDest2.Name = "lciFrame3SMRGroupeDeDestDetailDestAdresseDest2"
        lciFrame3SMRGroupeDeDestDetailDestAdresseDest2.Size = New System.Drawing.Size(472, 24)
        lciFrame3SMRGroupeDeDestDetailDestAdresseDest2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' The single space gives an empty-looking caption while keeping a caption area in place.
        ' The 128 px TextSize below holds the width.
        lciFrame3SMRGroupeDeDestDetailDestAdresseDest2.Text = " "
        lciFrame3SMRGroupeDeDestDetailDestAdresseDest2.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3SMRGroupeDeDestDetailDestCodePaysBDF
        '
        lciFrame3SMRGroupeDeDestDetailDestCodePaysBDF.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SMRGroupeDeDestDetailDestCodePaysBDF.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SMRGroupeDeDestDetailDestCodePaysBDF.Control = lblFrame3SMRGroupeDeDestDetailDestCodePaysBDF
        lciFrame3SMRGroupeDeDestDetailDestCodePaysBDF.CustomizationFormText = "LayoutControlItem10"
        ' Code pays is the last row, at y 120, under the e-mail row at 96. Its bottom edge, 120 +
        ' 24 = 144, is the bottom of the group's content.
        lciFrame3SMRGroupeDeDestDetailDestCodePaysBDF.Location = New System.Drawing.Point(0, 120)
        lciFrame3SMRGroupeDeDestDetailDestCodePaysBDF.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SMRGroupeDeDestDetailDestCodePaysBDF.MinSize = New System.Drawing.Size(11, 24)
        lciFrame3SMRGroupeDeDestDetailDestCodePaysBDF.Name = "lciFrame3SMRGroupeDeDestDetailDestCodePaysBDF"
        lciFrame3SMRGroupeDeDestDetailDestCodePaysBDF.Size = New System.Drawing.Size(472, 24)
        lciFrame3SMRGroupeDeDestDetailDestCodePaysBDF.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SMRGroupeDeDestDetailDestCodePaysBDF.Text = "Code pays :"
        lciFrame3SMRGroupeDeDestDetailDestCodePaysBDF.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3SMRGroupeDeDestDetailDestEmail
        '
        lciFrame3SMRGroupeDeDestDetailDestEmail.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SMRGroupeDeDestDetailDestEmail.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SMRGroupeDeDestDetailDestEmail.Control = lblFrame3SMRGroupeDeDestDetailDestEmail
        lciFrame3SMRGroupeDeDestDetailDestEmail.CustomizationFormText = "E-mail :"
        ' The e-mail row sits at y 96, between the second address line (72) and code pays (120).
        lciFrame3SMRGroupeDeDestDetailDestEmail.Location = New System.Drawing.Point(0, 96)
        lciFrame3SMRGroupeDeDestDetailDestEmail.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SMRGroupeDeDestDetailDestEmail.MinSize = New System.Drawing.Size(77, 24)
        lciFrame3SMRGroupeDeDestDetailDestEmail.Name = "lciFrame3SMRGroupeDeDestDetailDestEmail"
        lciFrame3SMRGroupeDeDestDetailDestEmail.Size = New System.Drawing.Size(472, 24)
        lciFrame3SMRGroupeDeDestDetailDestEmail.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SMRGroupeDeDestDetailDestEmail.Text = "E-mail :"
        lciFrame3SMRGroupeDeDestDetailDestEmail.TextSize = New System.Drawing.Size(128, 13)
        '
        'lcgFrame3SMRGroupeDeDestDetailDestDetailBanque
        '
        lcgFrame3SMRGroupeDeDestDetailDestDetailBanque.CustomizationFormText = "Détail de la banque du bénéficiaire"
        lcgFrame3SMRGroupeDeDestDetailDestDetailBanque.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3SMRGroupeDeDestDetailDestNomBanque, lciFrame3SMRGroupeDeDestDetailDestBIC, lciFrame3SMRGroupeDeDestDetailDestCodePays, esiFrame3SMRGroupeDeDestDetailDest1})
        ' The bank group starts at x 502, which is the destinataire group's 496 px plus the
        ' splitter's 6 px. It shares the top edge at y 0 and the 172 px height with the group on
        ' its left.
        lcgFrame3SMRGroupeDeDestDetailDestDetailBanque.Location = New System.Drawing.Point(502, 0)
        lcgFrame3SMRGroupeDeDestDetailDestDetailBanque.Name = "lcgFrame3SMRGroupeDeDestDetailDestDetailBanque"
        lcgFrame3SMRGroupeDeDestDetailDestDetailBanque.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        ' The bank group is 463 px wide, so 496 + 6 + 463 = 965. Its 439 px items follow from the
        ' same 9 px side padding and frame as the left group (463 − 24 = 439, matching 496 − 24 =
        ' 472).
        lcgFrame3SMRGroupeDeDestDetailDestDetailBanque.Size = New System.Drawing.Size(463, 172)
        lcgFrame3SMRGroupeDeDestDetailDestDetailBanque.Text = "Détail de la banque du destinataire"
        '
        'lciFrame3SMRGroupeDeDestDetailDestNomBanque
        '
        lciFrame3SMRGroupeDeDestDetailDestNomBanque.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SMRGroupeDeDestDetailDestNomBanque.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SMRGroupeDeDestDetailDestNomBanque.Control = lblFrame3SMRGroupeDeDestDetailDestNomBanque
        lciFrame3SMRGroupeDeDestDetailDestNomBanque.CustomizationFormText = "LayoutControlItem11"
        lciFrame3SMRGroupeDeDestDetailDestNomBanque.Location = New System.Drawing.Point(0, 0)
        lciFrame3SMRGroupeDeDestDetailDestNomBanque.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SMRGroupeDeDestDetailDestNomBanque.MinSize = New System.Drawing.Size(144, 24)
        lciFrame3SMRGroupeDeDestDetailDestNomBanque.Name = "lciFrame3SMRGroupeDeDestDetailDestNomBanque"
        lciFrame3SMRGroupeDeDestDetailDestNomBanque.Size = New System.Drawing.Size(439, 24)
        lciFrame3SMRGroupeDeDestDetailDestNomBanque.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SMRGroupeDeDestDetailDestNomBanque.Text = "Nom :"
        lciFrame3SMRGroupeDeDestDetailDestNomBanque.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3SMRGroupeDeDestDetailDestBIC
        '
        lciFrame3SMRGroupeDeDestDetailDestBIC.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SMRGroupeDeDestDetailDestBIC.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SMRGroupeDeDestDetailDestBIC.Control = lblFrame3SMRGroupeDeDestDetailDestBIC
        lciFrame3SMRGroupeDeDestDetailDestBIC.CustomizationFormText = "LayoutControlItem15"
        lciFrame3SMRGroupeDeDestDetailDestBIC.Location = New System.Drawing.Point(0, 24)
        lciFrame3SMRGroupeDeDestDetailDestBIC.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SMRGroupeDeDestDetailDestBIC.MinSize = New System.Drawing.Size(144, 24)
        lciFrame3SMRGroupeDeDestDetailDestBIC.Name = "lciFrame3SMRGroupeDeDestDetailDestBIC"
        lciFrame3SMRGroupeDeDestDetailDestBIC.Size = New System.Drawing.Size(439, 24)
        lciFrame3SMRGroupeDeDestDetailDestBIC.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SMRGroupeDeDestDetailDestBIC.Text = "BIC :"
        lciFrame3SMRGroupeDeDestDetailDestBIC.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3SMRGroupeDeDestDetailDestCodePays
        '
        lciFrame3SMRGroupeDeDestDetailDestCodePays.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SMRGroupeDeDestDetailDestCodePays.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SMRGroupeDeDestDetailDestCodePays.Control = lblFrame3SMRGroupeDeDestDetailDestCodePays
        lciFrame3SMRGroupeDeDestDetailDestCodePays.CustomizationFormText = "LayoutControlItem16"
        lciFrame3SMRGroupeDeDestDetailDestCodePays.Location = New System.Drawing.Point(0, 48)
        ' This row is 25 px high instead of 24. That gives a bank column content height of 24 + 24
        ' + 25 = 73 before the empty space.
        lciFrame3SMRGroupeDeDestDetailDestCodePays.MaxSize = New System.Drawing.Size(0, 25)
        lciFrame3SMRGroupeDeDestDetailDestCodePays.MinSize = New System.Drawing.Size(144, 25)
        lciFrame3SMRGroupeDeDestDetailDestCodePays.Name = "lciFrame3SMRGroupeDeDestDetailDestCodePays"
        lciFrame3SMRGroupeDeDestDetailDestCodePays.Size = New System.Drawing.Size(439, 25)
        lciFrame3SMRGroupeDeDestDetailDestCodePays.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SMRGroupeDeDestDetailDestCodePays.Text = "Code pays :"
        lciFrame3SMRGroupeDeDestDetailDestCodePays.TextSize = New System.Drawing.Size(128, 13)
        '
        'esiFrame3SMRGroupeDeDestDetailDest1
        '
        esiFrame3SMRGroupeDeDestDetailDest1.CustomizationFormText = "EmptySpaceItem1"
        ' The empty space starts at y 73, where the code pays row ends, and is 71 px high. 73 + 71
        ' = 144, the same content height as the left group, so both framed groups end at the same
        ' line.
        esiFrame3SMRGroupeDeDestDetailDest1.Location = New System.Drawing.Point(0, 73)
        esiFrame3SMRGroupeDeDestDetailDest1.Name = "esiFrame3SMRGroupeDeDestDetailDest1"
        esiFrame3SMRGroupeDeDestDetailDest1.Size = New System.Drawing.Size(439, 71)
        esiFrame3SMRGroupeDeDestDetailDest1.Text = "esiFrame3SMRGroupeDeDestDetailDest1"
        esiFrame3SMRGroupeDeDestDetailDest1.TextSize = New System.Drawing.Size(0, 0)
        '
        'siFrame3SMRGroupeDeDest1
        '
        siFrame3SMRGroupeDeDest1.AllowHotTrack = True
        siFrame3SMRGroupeDeDest1.CustomizationFormText = "SplitterItem1"
        ' The splitter sits at x 496, the right edge of the destinataire group. It is 6 px wide
        ' and 172 px high, matching the groups and not reaching into the empty space below.
        siFrame3SMRGroupeDeDest1.Location = New System.Drawing.Point(496, 0)
        siFrame3SMRGroupeDeDest1.Name = "siFrame3SMRGroupeDeDest1"
        siFrame3SMRGroupeDeDest1.Size = New System.Drawing.Size(6, 172)
        '
        'xtpFrame3SMRGroupeDeDestDetailSMR
        '
        xtpFrame3SMRGroupeDeDestDetailSMR.Controls.Add(lcFrame3SMRGroupeDeDestDestinataire)
        xtpFrame3SMRGroupeDeDestDetailSMR.Name = "xtpFrame3SMRGroupeDeDestDetailSMR"
        xtpFrame3SMRGroupeDeDestDetailSMR.Size = New System.Drawing.Size(965, 215)
        ' This caption is the second tab header at the bottom of the tab control.
        xtpFrame3SMRGroupeDeDestDetailSMR.Text = "Détail de la demande de règlement"
        '
        'lcFrame3SMRGroupeDeDestDestinataire
        '
        lcFrame3SMRGroupeDeDestDestinataire.AllowCustomizationMenu = False
        lcFrame3SMRGroupeDeDestDestinataire.Controls.Add(lblFrame3SMRGroupeDeDestDetailSMRDateDernierDemandeReglement)
        lcFrame3SMRGroupeDeDestDestinataire.Controls.Add(lblFrame3SMRGroupeDeDestDetailSMRNBDemandeReglement)
        lcFrame3SMRGroupeDeDestDestinataire.Controls.Add(lblFrame3SMRGroupeDeDestDetailSMRDemandeReglementPermanent)
        lcFrame3SMRGroupeDeDestDestinataire.Controls.Add(lblFrame3SMRGroupeDeDestDetailSMRPeriodicite)
        lcFrame3SMRGroupeDeDestDestinataire.Controls.Add(meFrame3SMRGroupeDeDestDetailSMRMotif)
        lcFrame3SMRGroupeDeDestDestinataire.Controls.Add(lblFrame3SMRGroupeDeDestDetailSMRReference)
        lcFrame3SMRGroupeDeDestDestinataire.Controls.Add(lblFrame3SMRGroupeDeDestDetailSMRIBAN)
        lcFrame3SMRGroupeDeDestDestinataire.Controls.Add(lblFrame3SMRGroupeDeDestDetailSMRDatePremierDemandeReglement)
        lcFrame3SMRGroupeDeDestDestinataire.Controls.Add(lblFrame3SMRGroupeDeDestDetailSMRCompteBancaire)
        lcFrame3SMRGroupeDeDestDestinataire.Controls.Add(lblFrame3SMRGroupeDeDestDetailSMRQXBAN)
        lcFrame3SMRGroupeDeDestDestinataire.Controls.Add(lblFrame3SMRGroupeDeDestDetailSMRMontant)
        lcFrame3SMRGroupeDeDestDestinataire.Dock = System.Windows.Forms.DockStyle.Fill
        lcFrame3SMRGroupeDeDestDestinataire.Location = New System.Drawing.Point(0, 0)
        lcFrame3SMRGroupeDeDestDestinataire.Name = "lcFrame3SMRGroupeDeDestDestinataire"
        lcFrame3SMRGroupeDeDestDestinataire.Root = lcgFrame3SMRGroupeDeDestDestinataire
        lcFrame3SMRGroupeDeDestDestinataire.Size = New System.Drawing.Size(965, 215)
        lcFrame3SMRGroupeDeDestDestinataire.TabIndex = 3
        lcFrame3SMRGroupeDeDestDestinataire.Text = "LayoutControl1"
        '
        'lblFrame3SMRGroupeDeDestDetailSMRDateDernierDemandeReglement
        '
        lblFrame3SMRGroupeDeDestDetailSMRDateDernierDemandeReglement.Location = New System.Drawing.Point(785, 122)
        lblFrame3SMRGroupeDeDestDetailSMRDateDernierDemandeReglement.Name = "lblFrame3SMRGroupeDeDestDetailSMRDateDernierDemandeReglement"
        ' This label is 21 px high because its row is 25 px high, the same 4 px rule as the bank
        ' code pays label on the first page.
        lblFrame3SMRGroupeDeDestDetailSMRDateDernierDemandeReglement.Size = New System.Drawing.Size(166, 21)
        lblFrame3SMRGroupeDeDestDetailSMRDateDernierDemandeReglement.StyleController = lcFrame3SMRGroupeDeDestDestinataire
        lblFrame3SMRGroupeDeDestDetailSMRDateDernierDemandeReglement.TabIndex = 31
        '
        'lblFrame3SMRGroupeDeDestDetailSMRNBDemandeReglement
        '
        lblFrame3SMRGroupeDeDestDetailSMRNBDemandeReglement.Location = New System.Drawing.Point(785, 98)
        lblFrame3SMRGroupeDeDestDetailSMRNBDemandeReglement.Name = "lblFrame3SMRGroupeDeDestDetailSMRNBDemandeReglement"
        lblFrame3SMRGroupeDeDestDetailSMRNBDemandeReglement.Size = New System.Drawing.Size(166, 20)
        lblFrame3SMRGroupeDeDestDetailSMRNBDemandeReglement.StyleController = lcFrame3SMRGroupeDeDestDestinataire
        lblFrame3SMRGroupeDeDestDetailSMRNBDemandeReglement.TabIndex = 30
        '
        'lblFrame3SMRGroupeDeDestDetailSMRDemandeReglementPermanent
        '
        lblFrame3SMRGroupeDeDestDetailSMRDemandeReglementPermanent.Location = New System.Drawing.Point(785, 74)
        lblFrame3SMRGroupeDeDestDetailSMRDemandeReglementPermanent.Name = "lblFrame3SMRGroupeDeDestDetailSMRDemandeReglementPermanent"
        lblFrame3SMRGroupeDeDestDetailSMRDemandeReglementPermanent.Size = New System.Drawing.Size(166, 20)
        lblFrame3SMRGroupeDeDestDetailSMRDemandeReglementPermanent.StyleController = lcFrame3SMRGroupeDeDestDestinataire
        lblFrame3SMRGroupeDeDestDetailSMRDemandeReglementPermanent.TabIndex = 29
        '
        'lblFrame3SMRGroupeDeDestDetailSMRPeriodicite
        '
        lblFrame3SMRGroupeDeDestDetailSMRPeriodicite.Location = New System.Drawing.Point(785, 26)
        lblFrame3SMRGroupeDeDestDetailSMRPeriodicite.Name = "lblFrame3SMRGroupeDeDestDetailSMRPeriodicite"
        lblFrame3SMRGroupeDeDestDetailSMRPeriodicite.Size = New System.Drawing.Size(166, 20)
        lblFrame3SMRGroupeDeDestDetailSMRPeriodicite.StyleController = lcFrame3SMRGroupeDeDestDestinataire
        lblFrame3SMRGroupeDeDestDetailSMRPeriodicite.TabIndex = 27
        '
        'meFrame3SMRGroupeDeDestDetailSMRMotif
        '
        meFrame3SMRGroupeDeDestDetailSMRMotif.EditValue = ""
        meFrame3SMRGroupeDeDestDetailSMRMotif.Location = New System.Drawing.Point(324, 146)
        meFrame3SMRGroupeDeDestDetailSMRMotif.Name = "meFrame3SMRGroupeDeDestDetailSMRMotif"
        ' The memo background is set to RGB (227, 239, 255). It applies only when the option below
        ' is on; otherwise the memo uses its default background.
        meFrame3SMRGroupeDeDestDetailSMRMotif.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        ' Whether the custom background is used depends on the run-time value of
        ' TurboDLL.General.gblnAfficherLogoTurbo when this line runs. A change to that flag later
        ' does not affect a memo that has already been built.
        meFrame3SMRGroupeDeDestDetailSMRMotif.Properties.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        ' No border and read-only together make the memo look like the surrounding labels. The
        ' difference is that it can show several lines and scroll.
        meFrame3SMRGroupeDeDestDetailSMRMotif.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        meFrame3SMRGroupeDeDestDetailSMRMotif.Properties.ReadOnly = True
        ' A vertical scroll bar is offered. Because the row height is pinned, a long reason is
        ' scrolled within the memo.
        meFrame3SMRGroupeDeDestDetailSMRMotif.Properties.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        meFrame3SMRGroupeDeDestDetailSMRMotif.Size = New System.Drawing.Size(117, 50)
        meFrame3SMRGroupeDeDestDetailSMRMotif.StyleController = lcFrame3SMRGroupeDeDestDestinataire
        meFrame3SMRGroupeDeDestDetailSMRMotif.TabIndex = 26
        '
        'lblFrame3SMRGroupeDeDestDetailSMRReference
        '
        lblFrame3SMRGroupeDeDestDetailSMRReference.Location = New System.Drawing.Point(324, 122)
        lblFrame3SMRGroupeDeDestDetailSMRReference.Name = "lblFrame3SMRGroupeDeDestDetailSMRReference"
        lblFrame3SMRGroupeDeDestDetailSMRReference.Size = New System.Drawing.Size(117, 20)
        lblFrame3SMRGroupeDeDestDetailSMRReference.StyleController = lcFrame3SMRGroupeDeDestDestinataire
        lblFrame3SMRGroupeDeDestDetailSMRReference.TabIndex = 25
        '
        'lblFrame3SMRGroupeDeDestDetailSMRIBAN
        '
        lblFrame3SMRGroupeDeDestDetailSMRIBAN.Location = New System.Drawing.Point(324, 74)
        lblFrame3SMRGroupeDeDestDetailSMRIBAN.Name = "lblFrame3SMRGroupeDeDestDetailSMRIBAN"
        lblFrame3SMRGroupeDeDestDetailSMRIBAN.Size = New System.Drawing.Size(117, 20)
        lblFrame3SMRGroupeDeDestDetailSMRIBAN.StyleController = lcFrame3SMRGroupeDeDestDestinataire
        lblFrame3SMRGroupeDeDestDetailSMRIBAN.TabIndex = 24
        '
        'lblFrame3SMRGroupeDeDestDetailSMRDatePremierDemandeReglement
        '
        lblFrame3SMRGroupeDeDestDetailSMRDatePremierDemandeReglement.Location = New System.Drawing.Point(785, 50)
        lblFrame3SMRGroupeDeDestDetailSMRDatePremierDemandeReglement.Name = "lblFrame3SMRGroupeDeDestDetailSMRDatePremierDemandeReglement"
        lblFrame3SMRGroupeDeDestDetailSMRDatePremierDemandeReglement.Size = New System.Drawing.Size(166, 20)
        lblFrame3SMRGroupeDeDestDetailSMRDatePremierDemandeReglement.StyleController = lcFrame3SMRGroupeDeDestDestinataire
        lblFrame3SMRGroupeDeDestDetailSMRDatePremierDemandeReglement.TabIndex = 28
        '
        'lblFrame3SMRGroupeDeDestDetailSMRCompteBancaire
        '
        lblFrame3SMRGroupeDeDestDetailSMRCompteBancaire.Location = New System.Drawing.Point(324, 50)
        lblFrame3SMRGroupeDeDestDetailSMRCompteBancaire.Name = "lblFrame3SMRGroupeDeDestDetailSMRCompteBancaire"
        lblFrame3SMRGroupeDeDestDetailSMRCompteBancaire.Size = New System.Drawing.Size(117, 20)
        lblFrame3SMRGroupeDeDestDetailSMRCompteBancaire.StyleController = lcFrame3SMRGroupeDeDestDestinataire
        lblFrame3SMRGroupeDeDestDetailSMRCompteBancaire.TabIndex = 23
        '
        'lblFrame3SMRGroupeDeDestDetailSMRQXBAN
        '
        lblFrame3SMRGroupeDeDestDetailSMRQXBAN.Location = New System.Drawing.Point(324, 98)
        lblFrame3SMRGroupeDeDestDetailSMRQXBAN.Name = "lblFrame3SMRGroupeDeDestDetailSMRQXBAN"
        lblFrame3SMRGroupeDeDestDetailSMRQXBAN.Size = New System.Drawing.Size(117, 20)
        lblFrame3SMRGroupeDeDestDetailSMRQXBAN.StyleController = lcFrame3SMRGroupeDeDestDestinataire
        lblFrame3SMRGroupeDeDestDetailSMRQXBAN.TabIndex = 22
        '
        'lblFrame3SMRGroupeDeDestDetailSMRMontant
        '
        lblFrame3SMRGroupeDeDestDetailSMRMontant.Location = New System.Drawing.Point(324, 26)
        lblFrame3SMRGroupeDeDestDetailSMRMontant.Name = "lblFrame3SMRGroupeDeDestDetailSMRMontant"
        lblFrame3SMRGroupeDeDestDetailSMRMontant.Size = New System.Drawing.Size(117, 20)
        lblFrame3SMRGroupeDeDestDetailSMRMontant.StyleController = lcFrame3SMRGroupeDeDestDestinataire
        lblFrame3SMRGroupeDeDestDetailSMRMontant.TabIndex = 21
        '
        'lcgFrame3SMRGroupeDeDestDestinataire
        '
        lcgFrame3SMRGroupeDeDestDestinataire.CustomizationFormText = "Root"
        ' As on the first page, the root draws no frame, and only the inner groups show titles.
        lcgFrame3SMRGroupeDeDestDestinataire.GroupBordersVisible = False
        ' The five root items tile 965 x 215. The detail group (455 x 202) has empty space under
        ' it (455 x 13, since 202 + 13 = 215). The splitter is 6 px wide and runs the full 215 px
        ' height. The automatisation group (504 x 149) has empty space under it (504 x 66, since
        ' 149 + 66 = 215), and 455 + 6 + 504 = 965 across.
        lcgFrame3SMRGroupeDeDestDestinataire.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiFrame3SMRGroupeDeDestDetailDest5, lcgFrame3SMRGroupeDeDestDetailSMRDetail, siFrame3SMRGroupeDeDest2, esiFrame3SMRGroupeDeDestDetailDest6, lcgFrame3SMRGroupeDeDestDetailSMRAutomatisation})
        lcgFrame3SMRGroupeDeDestDestinataire.Location = New System.Drawing.Point(0, 0)
        lcgFrame3SMRGroupeDeDestDestinataire.Name = "Root"
        lcgFrame3SMRGroupeDeDestDestinataire.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        lcgFrame3SMRGroupeDeDestDestinataire.Size = New System.Drawing.Size(965, 215)
        lcgFrame3SMRGroupeDeDestDestinataire.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3SMRGroupeDeDestDestinataire.Text = "Root"
        lcgFrame3SMRGroupeDeDestDestinataire.TextVisible = False
        '
        'esiFrame3SMRGroupeDeDestDetailDest5
        '
        esiFrame3SMRGroupeDeDestDetailDest5.CustomizationFormText = "EmptySpaceItem6"
        ' This empty space sits under the left group at y 202 and is only 13 px high. Its 1 x 1
        ' minimum lets it shrink almost away before the detail group has to give up height.
        esiFrame3SMRGroupeDeDestDetailDest5.Location = New System.Drawing.Point(0, 202)
        esiFrame3SMRGroupeDeDestDetailDest5.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3SMRGroupeDeDestDetailDest5.Name = "esiFrame3SMRGroupeDeDestDetailDest5"
        esiFrame3SMRGroupeDeDestDetailDest5.Size = New System.Drawing.Size(455, 13)
        esiFrame3SMRGroupeDeDestDetailDest5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3SMRGroupeDeDestDetailDest5.Text = "esiFrame3SMRGroupeDeDestDetailDest5"
        esiFrame3SMRGroupeDeDestDetailDest5.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgFrame3SMRGroupeDeDestDetailSMRDetail
        '
        lcgFrame3SMRGroupeDeDestDetailSMRDetail.CustomizationFormText = "LayoutControlGroup1"
        ' As before, the array order is not the order on screen. By Location, the rows run montant
        ' (0), compte bancaire (24), IBAN (48), QXBAN (72), référence (96), then motif (120, 54 px
        ' high), for 174 px of content.
        lcgFrame3SMRGroupeDeDestDetailSMRDetail.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3SMRGroupeDeDestDetailSMRReference, lciFrame3SMRGroupeDeDestDetailSMRIBAN, lciFrame3SMRGroupeDeDestDetailSMRCompteBancaire, lciFrame3SMRGroupeDeDestDetailSMRMontant, lciFrame3SMRGroupeDeDestDetailSMRMotif, lciFrame3SMRGroupeDeDestDetailSMREquivalent})
        lcgFrame3SMRGroupeDeDestDetailSMRDetail.Location = New System.Drawing.Point(0, 0)
        lcgFrame3SMRGroupeDeDestDetailSMRDetail.Name = "lcgFrame3SMRGroupeDeDestDetailSMRDetail"
        lcgFrame3SMRGroupeDeDestDetailSMRDetail.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        ' The group is 202 px high, enough for the 174 px of rows plus its frame and long caption.
        lcgFrame3SMRGroupeDeDestDetailSMRDetail.Size = New System.Drawing.Size(455, 202)
        lcgFrame3SMRGroupeDeDestDetailSMRDetail.Text = "Détail de la demande de règlement du destinataire sélectionné"
        '
        'lciFrame3SMRGroupeDeDestDetailSMRReference
        '
        lciFrame3SMRGroupeDeDestDetailSMRReference.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SMRGroupeDeDestDetailSMRReference.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SMRGroupeDeDestDetailSMRReference.Control = lblFrame3SMRGroupeDeDestDetailSMRReference
        lciFrame3SMRGroupeDeDestDetailSMRReference.CustomizationFormText = "Référence :"
        ' Référence is at y 96, so its label is at y 122 (26 + 96), the same 26 px offset as on
        ' the first page. The motif memo follows at y 146 (26 + 120).
        lciFrame3SMRGroupeDeDestDetailSMRReference.Location = New System.Drawing.Point(0, 96)
        lciFrame3SMRGroupeDeDestDetailSMRReference.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SMRGroupeDeDestDetailSMRReference.MinSize = New System.Drawing.Size(210, 24)
        lciFrame3SMRGroupeDeDestDetailSMRReference.Name = "lciFrame3SMRGroupeDeDestDetailSMRReference"
        lciFrame3SMRGroupeDeDestDetailSMRReference.Size = New System.Drawing.Size(431, 24)
        lciFrame3SMRGroupeDeDestDetailSMRReference.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SMRGroupeDeDestDetailSMRReference.Text = "Référence :"
        ' A 306 px caption area is shared by every item on this page, even short captions like
        ' "IBAN :". The value column then starts at x 324 in this group and at x 785 in the
        ' automatisation group, and 431 − 306 − 117 = 8 leaves the same 8 px gap used elsewhere.
        lciFrame3SMRGroupeDeDestDetailSMRReference.TextSize = New System.Drawing.Size(306, 13)
        '
        'lciFrame3SMRGroupeDeDestDetailSMRIBAN
        '
        lciFrame3SMRGroupeDeDestDetailSMRIBAN.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SMRGroupeDeDestDetailSMRIBAN.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SMRGroupeDeDestDetailSMRIBAN.Control = lblFrame3SMRGroupeDeDestDetailSMRIBAN
        lciFrame3SMRGroupeDeDestDetailSMRIBAN.CustomizationFormText = "IBAN :"
        lciFrame3SMRGroupeDeDestDetailSMRIBAN.Location = New System.Drawing.Point(0, 48)
        lciFrame3SMRGroupeDeDestDetailSMRIBAN.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SMRGroupeDeDestDetailSMRIBAN.MinSize = New System.Drawing.Size(210, 24)
        lciFrame3SMRGroupeDeDestDetailSMRIBAN.Name = "lciFrame3SMRGroupeDeDestDetailSMRIBAN"
        lciFrame3SMRGroupeDeDestDetailSMRIBAN.Size = New System.Drawing.Size(431, 24)
        lciFrame3SMRGroupeDeDestDetailSMRIBAN.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SMRGroupeDeDestDetailSMRIBAN.Text = "IBAN :"
        lciFrame3SMRGroupeDeDestDetailSMRIBAN.TextSize = New System.Drawing.Size(306, 13)
        '
        'lciFrame3SMRGroupeDeDestDetailSMRCompteBancaire
        '
        lciFrame3SMRGroupeDeDestDetailSMRCompteBancaire.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SMRGroupeDeDestDetailSMRCompteBancaire.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SMRGroupeDeDestDetailSMRCompteBancaire.Control = lblFrame3SMRGroupeDeDestDetailSMRCompteBancaire
        lciFrame3SMRGroupeDeDestDetailSMRCompteBancaire.CustomizationFormText = "Compte bancaire :"
        lciFrame3SMRGroupeDeDestDetailSMRCompteBancaire.Location = New System.Drawing.Point(0, 24)
        lciFrame3SMRGroupeDeDestDetailSMRCompteBancaire.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SMRGroupeDeDestDetailSMRCompteBancaire.MinSize = New System.Drawing.Size(210, 24)
        lciFrame3SMRGroupeDeDestDetailSMRCompteBancaire.Name = "lciFrame3SMRGroupeDeDestDetailSMRCompteBancaire"
        lciFrame3SMRGroupeDeDestDetailSMRCompteBancaire.Size = New System.Drawing.Size(431, 24)
        lciFrame3SMRGroupeDeDestDetailSMRCompteBancaire.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SMRGroupeDeDestDetailSMRCompteBancaire.Text = "Compte bancaire :"
        lciFrame3SMRGroupeDeDestDetailSMRCompteBancaire.TextSize = New System.Drawing.Size(306, 13)
        '
        'lciFrame3SMRGroupeDeDestDetailSMREquivalent
        '
        lciFrame3SMRGroupeDeDestDetailSMREquivalent.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lciFrame3SMRGroupeDeDestDetailSMREquivalent.AppearanceItemCaption.Options.UseFont = True
        ' The item named Equivalent hosts the QXBAN label and is captioned "QXBAN :". Match it by
        ' its Control property, not by its name, when changing that row.
        lciFrame3SMRGroupeDeDestDetailSMREquivalent.Control = lblFrame3SMRGroupeDeDestDetailSMRQXBAN
        lciFrame3SMRGroupeDeDestDetailSMREquivalent.CustomizationFormText = "QXBAN :"
        lciFrame3SMRGroupeDeDestDetailSMREquivalent.Location = New System.Drawing.Point(0, 72)
        lciFrame3SMRGroupeDeDestDetailSMREquivalent.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SMRGroupeDeDestDetailSMREquivalent.MinSize = New System.Drawing.Size(210, 24)
        lciFrame3SMRGroupeDeDestDetailSMREquivalent.Name = "lciFrame3SMRGroupeDeDestDetailSMREquivalent"
        lciFrame3SMRGroupeDeDestDetailSMREquivalent.Size = New System.Drawing.Size(431, 24)
        lciFrame3SMRGroupeDeDestDetailSMREquivalent.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SMRGroupeDeDestDetailSMREquivalent.Text = "QXBAN :"
        lciFrame3SMRGroupeDeDestDetailSMREquivalent.TextSize = New System.Drawing.Size(306, 13)
        '
        'lciFrame3SMRGroupeDeDestDetailSMRMontant
        '
        lciFrame3SMRGroupeDeDestDetailSMRMontant.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SMRGroupeDeDestDetailSMRMontant.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SMRGroupeDeDestDetailSMRMontant.Control = lblFrame3SMRGroupeDeDestDetailSMRMontant
        lciFrame3SMRGroupeDeDestDetailSMRMontant.CustomizationFormText = "Montant :"
        lciFrame3SMRGroupeDeDestDetailSMRMontant.Location = New System.Drawing.Point(0, 0)
        lciFrame3SMRGroupeDeDestDetailSMRMontant.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SMRGroupeDeDestDetailSMRMontant.MinSize = New System.Drawing.Size(210, 24)
        lciFrame3SMRGroupeDeDestDetailSMRMontant.Name = "lciFrame3SMRGroupeDeDestDetailSMRMontant"
        lciFrame3SMRGroupeDeDestDetailSMRMontant.Size = New System.Drawing.Size(431, 24)
        lciFrame3SMRGroupeDeDestDetailSMRMontant.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SMRGroupeDeDestDetailSMRMontant.Text = "Montant :"
        lciFrame3SMRGroupeDeDestDetailSMRMontant.TextSize = New System.Drawing.Size(306, 13)
        '
        'lciFrame3SMRGroupeDeDestDetailSMRMotif
        '
        lciFrame3SMRGroupeDeDestDetailSMRMotif.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SMRGroupeDeDestDetailSMRMotif.AppearanceItemCaption.Options.UseFont = True
        ' UseTextOptions must be True for the alignment on the next line to apply. Without it, the
        ' caption is centred vertically in the 54 px row.
        lciFrame3SMRGroupeDeDestDetailSMRMotif.AppearanceItemCaption.Options.UseTextOptions = True
        ' With the caption aligned to the top, "Motif :" lines up with the memo's first line of
        ' text instead of floating in the middle of the taller row.
        lciFrame3SMRGroupeDeDestDetailSMRMotif.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        lciFrame3SMRGroupeDeDestDetailSMRMotif.Control = meFrame3SMRGroupeDeDestDetailSMRMotif
        lciFrame3SMRGroupeDeDestDetailSMRMotif.CustomizationFormText = "Motif :"
        lciFrame3SMRGroupeDeDestDetailSMRMotif.Location = New System.Drawing.Point(0, 120)
        ' Equal maximum and minimum heights of 54 px fix the motif row height, which is why the
        ' memo's vertical scroll bar is what shows a long motif. Width stays free through the zero
        ' in MaxSize.
        lciFrame3SMRGroupeDeDestDetailSMRMotif.MaxSize = New System.Drawing.Size(0, 54)
        lciFrame3SMRGroupeDeDestDetailSMRMotif.MinSize = New System.Drawing.Size(154, 54)
        lciFrame3SMRGroupeDeDestDetailSMRMotif.Name = "lciFrame3SMRGroupeDeDestDetailSMRMotif"
        lciFrame3SMRGroupeDeDestDetailSMRMotif.Size = New System.Drawing.Size(431, 54)
        lciFrame3SMRGroupeDeDestDetailSMRMotif.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SMRGroupeDeDestDetailSMRMotif.Text = "Motif :"
        lciFrame3SMRGroupeDeDestDetailSMRMotif.TextSize = New System.Drawing.Size(306, 13)
        '
        'siFrame3SMRGroupeDeDest2
        '
        siFrame3SMRGroupeDeDest2.AllowHotTrack = True
        siFrame3SMRGroupeDeDest2.CustomizationFormText = "SplitterItem2"
        ' The splitter is at x 455, the right edge of the detail group. It is 6 px wide, so the
        ' automatisation group starts at 461.
        siFrame3SMRGroupeDeDest2.Location = New System.Drawing.Point(455, 0)
        siFrame3SMRGroupeDeDest2.Name = "siFrame3SMRGroupeDeDest2"
        ' This splitter is 215 px high, the full page height, because here both groups have empty
        ' space under them inside the root. On the first page the splitter is only as tall as the
        ' groups.
        siFrame3SMRGroupeDeDest2.Size = New System.Drawing.Size(6, 215)
        '
        'esiFrame3SMRGroupeDeDestDetailDest6
        '
        esiFrame3SMRGroupeDeDestDetailDest6.CustomizationFormText = "EmptySpaceItem2"
        ' This empty space fills the area under the automatisation group, from y 149 to 215 and
        ' from x 461 to 965.
        esiFrame3SMRGroupeDeDestDetailDest6.Location = New System.Drawing.Point(461, 149)
        esiFrame3SMRGroupeDeDestDetailDest6.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3SMRGroupeDeDestDetailDest6.Name = "esiFrame3SMRGroupeDeDestDetailDest6"
        esiFrame3SMRGroupeDeDestDetailDest6.Size = New System.Drawing.Size(504, 66)
        esiFrame3SMRGroupeDeDestDetailDest6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3SMRGroupeDeDestDetailDest6.Text = "esiFrame3SMRGroupeDeDestDetailDest6"
        esiFrame3SMRGroupeDeDestDetailDest6.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgFrame3SMRGroupeDeDestDetailSMRAutomatisation
        '
        lcgFrame3SMRGroupeDeDestDetailSMRAutomatisation.CustomizationFormText = "Automatisation"
        lcgFrame3SMRGroupeDeDestDetailSMRAutomatisation.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3SMRGroupeDeDestDetailSMRDateDernierDemandeReglement, lciFrame3SMRGroupeDeDestDetailSMRNBDemandeReglement, lciFrame3SMRGroupeDeDestDetailSMRDemandeReglementPermanent, lciFrame3SMRGroupeDeDestDetailSMRDatePremierDemandeReglement, lciFrame3SMRGroupeDeDestDetailSMRPeriodicite})
        ' The automatisation group sits to the right of the splitter at x 461. By Location, its
        ' rows run périodicité (0), première date (24), permanente (48), nombre restant (72), then
        ' dernière date (96, 25 px high), for 121 px of content.
        lcgFrame3SMRGroupeDeDestDetailSMRAutomatisation.Location = New System.Drawing.Point(461, 0)
        lcgFrame3SMRGroupeDeDestDetailSMRAutomatisation.Name = "lcgFrame3SMRGroupeDeDestDetailSMRAutomatisation"
        lcgFrame3SMRGroupeDeDestDetailSMRAutomatisation.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        ' The group is 504 px wide, and its items are 480 px, the same 24 px left for padding and
        ' frame as in the other groups. 480 − 306 − 166 = 8 gives the same gap between caption and
        ' value.
        lcgFrame3SMRGroupeDeDestDetailSMRAutomatisation.Size = New System.Drawing.Size(504, 149)
        lcgFrame3SMRGroupeDeDestDetailSMRAutomatisation.Text = "Automatisation"
        '
        'lciFrame3SMRGroupeDeDestDetailSMRDateDernierDemandeReglement
        '
        lciFrame3SMRGroupeDeDestDetailSMRDateDernierDemandeReglement.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SMRGroupeDeDestDetailSMRDateDernierDemandeReglement.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SMRGroupeDeDestDetailSMRDateDernierDemandeReglement.Control = lblFrame3SMRGroupeDeDestDetailSMRDateDernierDemandeReglement
        lciFrame3SMRGroupeDeDestDetailSMRDateDernierDemandeReglement.CustomizationFormText = "Date du dernier europrelevement effectué :"
        lciFrame3SMRGroupeDeDestDetailSMRDateDernierDemandeReglement.Location = New System.Drawing.Point(0, 96)
        lciFrame3SMRGroupeDeDestDetailSMRDateDernierDemandeReglement.MaxSize = New System.Drawing.Size(0, 25)
        lciFrame3SMRGroupeDeDestDetailSMRDateDernierDemandeReglement.MinSize = New System.Drawing.Size(184, 25)
        lciFrame3SMRGroupeDeDestDetailSMRDateDernierDemandeReglement.Name = "lciFrame3SMRGroupeDeDestDetailSMRDateDernierDemandeReglement"
        lciFrame3SMRGroupeDeDestDetailSMRDateDernierDemandeReglement.Size = New System.Drawing.Size(480, 25)
        lciFrame3SMRGroupeDeDestDetailSMRDateDernierDemandeReglement.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SMRGroupeDeDestDetailSMRDateDernierDemandeReglement.Text = "Date de la dernière demande de règlement effectuée :"
        ' This is the longest caption in the routine. The 306 px caption area used across the
        ' whole page is wide enough for it, and the shorter captions in both groups share that
        ' width so the columns align.
        lciFrame3SMRGroupeDeDestDetailSMRDateDernierDemandeReglement.TextSize = New System.Drawing.Size(306, 13)
        '
        'lciFrame3SMRGroupeDeDestDetailSMRNBDemandeReglement
        '
        lciFrame3SMRGroupeDeDestDetailSMRNBDemandeReglement.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SMRGroupeDeDestDetailSMRNBDemandeReglement.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SMRGroupeDeDestDetailSMRNBDemandeReglement.Control = lblFrame3SMRGroupeDeDestDetailSMRNBDemandeReglement
        lciFrame3SMRGroupeDeDestDetailSMRNBDemandeReglement.CustomizationFormText = "Nb d'europrélèvements restant :"
        lciFrame3SMRGroupeDeDestDetailSMRNBDemandeReglement.Location = New System.Drawing.Point(0, 72)
        lciFrame3SMRGroupeDeDestDetailSMRNBDemandeReglement.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SMRGroupeDeDestDetailSMRNBDemandeReglement.MinSize = New System.Drawing.Size(184, 24)
        lciFrame3SMRGroupeDeDestDetailSMRNBDemandeReglement.Name = "lciFrame3SMRGroupeDeDestDetailSMRNBDemandeReglement"
        lciFrame3SMRGroupeDeDestDetailSMRNBDemandeReglement.Size = New System.Drawing.Size(480, 24)
        lciFrame3SMRGroupeDeDestDetailSMRNBDemandeReglement.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SMRGroupeDeDestDetailSMRNBDemandeReglement.Text = "Nb de demandes de règlement restantes :"
        lciFrame3SMRGroupeDeDestDetailSMRNBDemandeReglement.TextSize = New System.Drawing.Size(306, 13)
        '
        'lciFrame3SMRGroupeDeDestDetailSMRDemandeReglementPermanent
        '
        lciFrame3SMRGroupeDeDestDetailSMRDemandeReglementPermanent.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SMRGroupeDeDestDetailSMRDemandeReglementPermanent.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SMRGroupeDeDestDetailSMRDemandeReglementPermanent.Control = lblFrame3SMRGroupeDeDestDetailSMRDemandeReglementPermanent
        lciFrame3SMRGroupeDeDestDetailSMRDemandeReglementPermanent.CustomizationFormText = "Europrélèvement permanent :"
        lciFrame3SMRGroupeDeDestDetailSMRDemandeReglementPermanent.Location = New System.Drawing.Point(0, 48)
        lciFrame3SMRGroupeDeDestDetailSMRDemandeReglementPermanent.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SMRGroupeDeDestDetailSMRDemandeReglementPermanent.MinSize = New System.Drawing.Size(184, 24)
        lciFrame3SMRGroupeDeDestDetailSMRDemandeReglementPermanent.Name = "lciFrame3SMRGroupeDeDestDetailSMRDemandeReglementPermanent"
        lciFrame3SMRGroupeDeDestDetailSMRDemandeReglementPermanent.Size = New System.Drawing.Size(480, 24)
        lciFrame3SMRGroupeDeDestDetailSMRDemandeReglementPermanent.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SMRGroupeDeDestDetailSMRDemandeReglementPermanent.Text = "Demande de règlement permanente :"
        lciFrame3SMRGroupeDeDestDetailSMRDemandeReglementPermanent.TextSize = New System.Drawing.Size(306, 13)
        '
        'lciFrame3SMRGroupeDeDestDetailSMRDatePremierDemandeReglement
        '
        lciFrame3SMRGroupeDeDestDetailSMRDatePremierDemandeReglement.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SMRGroupeDeDestDetailSMRDatePremierDemandeReglement.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SMRGroupeDeDestDetailSMRDatePremierDemandeReglement.Control = lblFrame3SMRGroupeDeDestDetailSMRDatePremierDemandeReglement
        lciFrame3SMRGroupeDeDestDetailSMRDatePremierDemandeReglement.CustomizationFormText = "Date du 1er europrélèvement :"
        lciFrame3SMRGroupeDeDestDetailSMRDatePremierDemandeReglement.Location = New System.Drawing.Point(0, 24)
        lciFrame3SMRGroupeDeDestDetailSMRDatePremierDemandeReglement.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SMRGroupeDeDestDetailSMRDatePremierDemandeReglement.MinSize = New System.Drawing.Size(184, 24)
        lciFrame3SMRGroupeDeDestDetailSMRDatePremierDemandeReglement.Name = "lciFrame3SMRGroupeDeDestDetailSMRDatePremierDemandeReglement"
        lciFrame3SMRGroupeDeDestDetailSMRDatePremierDemandeReglement.Size = New System.Drawing.Size(480, 24)
        lciFrame3SMRGroupeDeDestDetailSMRDatePremierDemandeReglement.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SMRGroupeDeDestDetailSMRDatePremierDemandeReglement.Text = "Date de la première demande de règlement :"
        lciFrame3SMRGroupeDeDestDetailSMRDatePremierDemandeReglement.TextSize = New System.Drawing.Size(306, 13)
        '
        'lciFrame3SMRGroupeDeDestDetailSMRPeriodicite
        '
        lciFrame3SMRGroupeDeDestDetailSMRPeriodicite.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SMRGroupeDeDestDetailSMRPeriodicite.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SMRGroupeDeDestDetailSMRPeriodicite.Control = lblFrame3SMRGroupeDeDestDetailSMRPeriodicite
        lciFrame3SMRGroupeDeDestDetailSMRPeriodicite.CustomizationFormText = "Périodicité :"
        lciFrame3SMRGroupeDeDestDetailSMRPeriodicite.Location = New System.Drawing.Point(0, 0)
        lciFrame3SMRGroupeDeDestDetailSMRPeriodicite.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SMRGroupeDeDestDetailSMRPeriodicite.MinSize = New System.Drawing.Size(184, 24)
        lciFrame3SMRGroupeDeDestDetailSMRPeriodicite.Name = "lciFrame3SMRGroupeDeDestDetailSMRPeriodicite"
        lciFrame3SMRGroupeDeDestDetailSMRPeriodicite.Size = New System.Drawing.Size(480, 24)
        lciFrame3SMRGroupeDeDestDetailSMRPeriodicite.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SMRGroupeDeDestDetailSMRPeriodicite.Text = "Périodicité :"
        lciFrame3SMRGroupeDeDestDetailSMRPeriodicite.TextSize = New System.Drawing.Size(306, 13)
        '
        'pcFrame3SMRGroupeDeDest
        '
        pcFrame3SMRGroupeDeDest.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The tab control becomes the panel's only child. With both docked Fill, resizing the host
        ' resizes the tab control and, through it, both LayoutControls.
        pcFrame3SMRGroupeDeDest.Controls.Add(xctFrame3SMRGroupeDeDest)
        ' Dock Fill makes the panel follow kpFrame3_SMR3's client area, so the 972 x 244 size
        ' below is only the starting size.
        pcFrame3SMRGroupeDeDest.Dock = System.Windows.Forms.DockStyle.Fill
        pcFrame3SMRGroupeDeDest.Location = New System.Drawing.Point(0, 0)
        pcFrame3SMRGroupeDeDest.Name = "pcFrame3SMRGroupeDeDest"
        pcFrame3SMRGroupeDeDest.Size = New System.Drawing.Size(972, 244)
        pcFrame3SMRGroupeDeDest.TabIndex = 2
        '
        'LayoutControlItem1
        '
        LayoutControlItem1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LayoutControlItem1.AppearanceItemCaption.Options.UseFont = True
        LayoutControlItem1.Control = lblFrame3SMRGroupeDeDestDetailSMRIBAN
        LayoutControlItem1.CustomizationFormText = "IBAN :"
        LayoutControlItem1.Location = New System.Drawing.Point(0, 72)
        LayoutControlItem1.MaxSize = New System.Drawing.Size(0, 24)
        LayoutControlItem1.MinSize = New System.Drawing.Size(210, 24)
        LayoutControlItem1.Name = "lciFrame3SMRGroupeDeDestDetailSMRIBAN"
        LayoutControlItem1.Size = New System.Drawing.Size(489, 24)
        LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        LayoutControlItem1.Text = "IBAN :"
        LayoutControlItem1.TextSize = New System.Drawing.Size(306, 13)
        LayoutControlItem1.TextToControlDistance = 5
        '
        'gfrmMainForm.kpFrame3_SMR3
        '
        gfrmMainForm.kpFrame3_SMR3.Controls.Add(pcFrame3SMRGroupeDeDest)
        ' EndInit calls follow the same order as the BeginInit calls: tab control, first page
        ' tree, second page tree, memo properties, then panel. Each component ends initialization
        ' only after all of its settings are in place.
        CType(xctFrame3SMRGroupeDeDest, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(False) re-enables layout without forcing an immediate pass for this
        ' control. The pending layout is carried out when an outer container resumes with True.
        xctFrame3SMRGroupeDeDest.ResumeLayout(False)
        xtpFrame3SMRGroupeDeDestDetailDestinataire.ResumeLayout(False)
        CType(lcFrame3SMRGroupeDeDestDetailDest, System.ComponentModel.ISupportInitialize).EndInit()
        lcFrame3SMRGroupeDeDestDetailDest.ResumeLayout(False)
        CType(lcgFrame3SMRGroupeDeDestDetailDest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SMRGroupeDeDestDetailDest4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3SMRGroupeDeDestDetailDestDetailDest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SMRGroupeDeDestDetailDestCodeDest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SMRGroupeDeDestDetailDestNomDest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SMRGroupeDeDestDetailDestAdresseDest1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SMRGroupeDeDestDetailDestAdresseDest2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SMRGroupeDeDestDetailDestCodePaysBDF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SMRGroupeDeDestDetailDestEmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3SMRGroupeDeDestDetailDestDetailBanque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SMRGroupeDeDestDetailDestNomBanque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SMRGroupeDeDestDetailDestBIC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SMRGroupeDeDestDetailDestCodePays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SMRGroupeDeDestDetailDest1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(siFrame3SMRGroupeDeDest1, System.ComponentModel.ISupportInitialize).EndInit()
        xtpFrame3SMRGroupeDeDestDetailSMR.ResumeLayout(False)
        CType(lcFrame3SMRGroupeDeDestDestinataire, System.ComponentModel.ISupportInitialize).EndInit()
        lcFrame3SMRGroupeDeDestDestinataire.ResumeLayout(False)
        CType(meFrame3SMRGroupeDeDestDetailSMRMotif.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3SMRGroupeDeDestDestinataire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SMRGroupeDeDestDetailDest5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3SMRGroupeDeDestDetailSMRDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SMRGroupeDeDestDetailSMRReference, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SMRGroupeDeDestDetailSMRIBAN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SMRGroupeDeDestDetailSMRCompteBancaire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SMRGroupeDeDestDetailSMREquivalent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SMRGroupeDeDestDetailSMRMontant, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SMRGroupeDeDestDetailSMRMotif, System.ComponentModel.ISupportInitialize).EndInit()
        CType(siFrame3SMRGroupeDeDest2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SMRGroupeDeDestDetailDest6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3SMRGroupeDeDestDetailSMRAutomatisation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SMRGroupeDeDestDetailSMRDateDernierDemandeReglement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SMRGroupeDeDestDetailSMRNBDemandeReglement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SMRGroupeDeDestDetailSMRDemandeReglementPermanent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SMRGroupeDeDestDetailSMRDatePremierDemandeReglement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SMRGroupeDeDestDetailSMRPeriodicite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcFrame3SMRGroupeDeDest, System.ComponentModel.ISupportInitialize).EndInit()
        ' The panel resumes with True, which forces the layout pass that was held back. This sizes
        ' the tab control and pages to the panel's actual size.
        pcFrame3SMRGroupeDeDest.ResumeLayout(True)
        CType(LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        ' The host resumes last, also with True, so the new panel is laid out within kpFrame3_SMR3
        ' once every nested component has finished initialization.
        gfrmMainForm.kpFrame3_SMR3.ResumeLayout(True)

    End Sub

#End Region

End Module
