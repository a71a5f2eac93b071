' Builds the selection panel for outstanding receivables and attaches it to the main form's
' kpSelection_131 host. First it creates every control and layout object and stores each one in a
' module-level field rather than a local. It then opens initialization and suspends layout on
' each, and sets each control's properties. Next it wires the layout tree: editors into
' lcselectionPortEncours, layout items into the root group lcgselectionPortEncours, the layout
' control into pcselectionPortEncours, and that panel into the host. Finally it closes
' initialization and resumes layout from the innermost container outward.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports System.Math
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraBars
Imports DevExpress.XtraTab
Imports DevExpress.XtraLayout
Imports ComponentFactory.Krypton.Toolkit



Partial Module Recherche


#Region "Panel Recherche Port. en cours"

    ''' <summary>
    ''' Builds the outstanding-receivables selection panel and docks it into
    ''' gfrmMainForm.kpSelection_131, so gfrmMainForm and kpSelection_131 must already exist. Each
    ''' call creates new controls, reassigns the module fields, and adds one more panel to
    ''' kpSelection_131.
    ''' </summary>
    Private Sub RechercheCreerPanelRecherchePORT_EN_COURS()

        ' Every object is created before any initialization call, because the BeginInit and
        ' SuspendLayout block that follows needs all the instances to exist. The layout control
        ' comes first here, but the order of creation has no effect on the result. The nesting is
        ' decided later by the Controls.Add calls, the Control assignments on the layout items and
        ' the single Items.AddRange on the root group.
        lcselectionPortEncours = New DevExpress.XtraLayout.LayoutControl
        cboselectionPortEncoursTypeRemise = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        teselectionPortEncoursCleRib = New DevExpress.XtraEditors.TextEdit
        teselectionPortEncoursCodeAgence = New DevExpress.XtraEditors.TextEdit
        teselectionPortEncoursNumCompte = New DevExpress.XtraEditors.TextEdit
        teselectionPortEncoursCodeBanque = New DevExpress.XtraEditors.TextEdit
        lblselectionPortEncoursMontantNonRemis = New DevExpress.XtraEditors.LabelControl
        lblselectionPortEncoursMontantremisEtNonEchus = New DevExpress.XtraEditors.LabelControl
        lblselectionPortEncoursMontantRemisEtEchus = New DevExpress.XtraEditors.LabelControl
        ' The three status check edits are created here in reverse order of their rows. Where each
        ' one appears on screen comes only from the y value of its layout item, not from this
        ' order.
        ceselectionPortEncoursRemisEtEchus = New DevExpress.XtraEditors.CheckEdit
        ceselectionPortEncoursRemisEtNonEchus = New DevExpress.XtraEditors.CheckEdit
        ceselectionPortEncoursNonRemis = New DevExpress.XtraEditors.CheckEdit
        cboselectionPortEncoursCompteBancaire = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        ceselectionPortEncoursCompteBancaire = New DevExpress.XtraEditors.CheckEdit
        cboselectionPortEncoursCodeClient = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        ceselectionPortEncoursCodeClient = New DevExpress.XtraEditors.CheckEdit
        ' From here down to the spacers and the caption item, the objects are layout items rather
        ' than Windows controls. They never enter a Controls collection. They are placed by the
        ' root group's Items.AddRange, and they position the real controls through their Control
        ' property together with their own Location and Size.
        lcgselectionPortEncours = New DevExpress.XtraLayout.LayoutControlGroup
        esiselectionPortEncoursSelectionnezVosCriteres = New DevExpress.XtraLayout.EmptySpaceItem
        lciselectionPortEncourslblCodeClient = New DevExpress.XtraLayout.LayoutControlItem
        lciselectionPortEncourscboCodeClient = New DevExpress.XtraLayout.LayoutControlItem
        lciselectionPortEncourslblCompteBancaire = New DevExpress.XtraLayout.LayoutControlItem
        lciselectionPortEncourscboCompteBancaire = New DevExpress.XtraLayout.LayoutControlItem
        lciselectionPortEncoursNonRemis = New DevExpress.XtraLayout.LayoutControlItem
        lciselectionPortEncoursRemisEtNonEchus = New DevExpress.XtraLayout.LayoutControlItem
        lciselectionPortEncoursRemisEtEchus = New DevExpress.XtraLayout.LayoutControlItem
        lciselectionPortEncoursMontantRemisEtEchus = New DevExpress.XtraLayout.LayoutControlItem
        lciselectionPortEncoursMontantRemisNonEtEchus = New DevExpress.XtraLayout.LayoutControlItem
        lciselectionPortEncoursMontantNonRemis = New DevExpress.XtraLayout.LayoutControlItem
        lciselectionPortEncoursCodeBanque = New DevExpress.XtraLayout.LayoutControlItem
        lciselectionPortEncoursNumCompte = New DevExpress.XtraLayout.LayoutControlItem
        lciselectionPortEncoursCodeAgence = New DevExpress.XtraLayout.LayoutControlItem
        lciselectionPortEncoursCleRib = New DevExpress.XtraLayout.LayoutControlItem
        lciselectionPortEncourscboTypeDeRemise = New DevExpress.XtraLayout.LayoutControlItem
        esiselectionPortEncours2 = New DevExpress.XtraLayout.EmptySpaceItem
        esiselectionPortEncours1 = New DevExpress.XtraLayout.EmptySpaceItem
        esiselectionPortEncours3 = New DevExpress.XtraLayout.EmptySpaceItem
        lblselectionPortEncoursTypeDeRemise = New DevExpress.XtraLayout.SimpleLabelItem
        ' The panel control is the outermost piece built here. It receives the layout control and
        ' is itself added to kpSelection_131, so containment runs host, then this panel, then the
        ' layout control, then the fifteen editors and labels.
        pcselectionPortEncours = New DevExpress.XtraEditors.PanelControl

        ' Every BeginInit and SuspendLayout here is paired with an EndInit or ResumeLayout at the
        ' end of the method. This way properties and layout are applied once, after everything is
        ' set. Adding or removing a control means adding or removing both halves of its pair.
        CType(lcselectionPortEncours, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Layout is suspended on the layout control as well as being put into initialization. Both
        ' are lifted at the end, EndInit first and then ResumeLayout(False).
        lcselectionPortEncours.SuspendLayout()
        ' For the DevExpress editors, initialization is opened on the Properties object rather
        ' than on the editor, because that is where ReadOnly, Appearance, AutoHeight, Caption and
        ' RadioGroupIndex are set below. The Krypton combos and the LabelControl amount fields get
        ' no BeginInit, so their assignments take effect one statement at a time.
        CType(teselectionPortEncoursCleRib.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(teselectionPortEncoursCodeAgence.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(teselectionPortEncoursNumCompte.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(teselectionPortEncoursCodeBanque.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ceselectionPortEncoursRemisEtEchus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ceselectionPortEncoursRemisEtNonEchus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ceselectionPortEncoursNonRemis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ceselectionPortEncoursCompteBancaire.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ceselectionPortEncoursCodeClient.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The root group and each layout item are also put into initialization. Their MinSize,
        ' MaxSize, Size and SizeConstraintsType are set in separate statements, and holding the
        ' items in this state lets those values be applied together at EndInit rather than after
        ' each single assignment.
        CType(lcgselectionPortEncours, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionPortEncoursSelectionnezVosCriteres, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionPortEncourslblCodeClient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionPortEncourscboCodeClient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionPortEncourslblCompteBancaire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionPortEncourscboCompteBancaire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionPortEncoursNonRemis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionPortEncoursRemisEtNonEchus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionPortEncoursRemisEtEchus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionPortEncoursMontantRemisEtEchus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionPortEncoursMontantRemisNonEtEchus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionPortEncoursMontantNonRemis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionPortEncoursCodeBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionPortEncoursNumCompte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionPortEncoursCodeAgence, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionPortEncoursCleRib, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionPortEncourscboTypeDeRemise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionPortEncours2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionPortEncours1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionPortEncours3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lblselectionPortEncoursTypeDeRemise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcselectionPortEncours, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The panel's layout is suspended because the layout control is added to its Controls
        ' collection further down. Resuming it at the end handles that addition in one pass.
        pcselectionPortEncours.SuspendLayout()
        ' The host is suspended too, because the panel is added to it below. It is resumed last,
        ' with a layout pass.
        gfrmMainForm.kpSelection_131.SuspendLayout()
        '
        'lcselectionPortEncours
        '
        lcselectionPortEncours.AllowCustomizationMenu = False
        ' Adding a control here only makes lcselectionPortEncours its parent. Each of these
        ' fifteen controls is also named by exactly one layout item through that item's Control
        ' property, and that item decides where the control is drawn. A new editor therefore needs
        ' three changes: an entry here, a layout item pointing at it, and that item listed in
        ' Items.AddRange.
        lcselectionPortEncours.Controls.Add(cboselectionPortEncoursTypeRemise)
        lcselectionPortEncours.Controls.Add(teselectionPortEncoursCleRib)
        lcselectionPortEncours.Controls.Add(teselectionPortEncoursCodeAgence)
        lcselectionPortEncours.Controls.Add(teselectionPortEncoursNumCompte)
        lcselectionPortEncours.Controls.Add(teselectionPortEncoursCodeBanque)
        lcselectionPortEncours.Controls.Add(lblselectionPortEncoursMontantNonRemis)
        lcselectionPortEncours.Controls.Add(lblselectionPortEncoursMontantremisEtNonEchus)
        lcselectionPortEncours.Controls.Add(lblselectionPortEncoursMontantRemisEtEchus)
        lcselectionPortEncours.Controls.Add(ceselectionPortEncoursRemisEtEchus)
        lcselectionPortEncours.Controls.Add(ceselectionPortEncoursRemisEtNonEchus)
        lcselectionPortEncours.Controls.Add(ceselectionPortEncoursNonRemis)
        lcselectionPortEncours.Controls.Add(cboselectionPortEncoursCompteBancaire)
        lcselectionPortEncours.Controls.Add(ceselectionPortEncoursCompteBancaire)
        lcselectionPortEncours.Controls.Add(cboselectionPortEncoursCodeClient)
        lcselectionPortEncours.Controls.Add(ceselectionPortEncoursCodeClient)
        ' Dock Fill replaces the 850x139 Size below with the size of the host panel at run time.
        lcselectionPortEncours.Dock = System.Windows.Forms.DockStyle.Fill
        lcselectionPortEncours.Location = New System.Drawing.Point(0, 0)
        lcselectionPortEncours.Name = "lcselectionPortEncours"
        ' Positions come from the layout items in this root group, not from the Location values
        ' set on the controls below.
        lcselectionPortEncours.Root = lcgselectionPortEncours
        lcselectionPortEncours.Size = New System.Drawing.Size(850, 139)
        lcselectionPortEncours.TabIndex = 1
        lcselectionPortEncours.Text = "lcselectionPortEncours"
        '
        'OptionsFocus
        '
        lcselectionPortEncours.OptionsFocus.EnableAutoTabOrder = False
        '
        'cboselectionPortEncoursTypeRemise
        '
        cboselectionPortEncoursTypeRemise.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ' The style above is DropDownList, so only listed items can be chosen. The list opens
        ' 250px wide, next to a 257px box.
        cboselectionPortEncoursTypeRemise.DropDownWidth = 250
        ' With formatting disabled, the combo shows each item as plain text, with no format string
        ' or Format event applied. All three combos use the same setting.
        cboselectionPortEncoursTypeRemise.FormattingEnabled = False
        ' As with the bank boxes, this Location is recomputed from the owning item. The item at
        ' 402,92 sized 261x31 places the combo 2px inside it, at 404,94, with a width of 261 - 2 -
        ' 2 = 257. The 25px height fits inside the 31px item height.
        cboselectionPortEncoursTypeRemise.Location = New System.Drawing.Point(404, 94)
        cboselectionPortEncoursTypeRemise.Name = "cboselectionPortEncoursTypeRemise"
        cboselectionPortEncoursTypeRemise.Size = New System.Drawing.Size(257, 25)
        cboselectionPortEncoursTypeRemise.TabIndex = 8
        '
        'teselectionPortEncoursCleRib
        '
        teselectionPortEncoursCleRib.EditValue = ""
        ' The layout control recomputes this Location from the owning item. The item at 623,61
        ' sized 40x31 places the control 2px inside it, at 625,63, with a width of 36.
        teselectionPortEncoursCleRib.Location = New System.Drawing.Point(625, 63)
        teselectionPortEncoursCleRib.Name = "teselectionPortEncoursCleRib"
        ' UseTextOptions must be True, or the HAlignment on the next line is ignored.
        teselectionPortEncoursCleRib.Properties.Appearance.Options.UseTextOptions = True
        ' Center alignment is applied to all four bank boxes, so short codes sit in the middle of
        ' their fixed-width fields instead of against the left edge.
        teselectionPortEncoursCleRib.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        ' The four bank detail boxes are read-only displays. The user chooses through the combos,
        ' not by typing here.
        teselectionPortEncoursCleRib.Properties.ReadOnly = True
        teselectionPortEncoursCleRib.Size = New System.Drawing.Size(36, 20)
        ' StyleController ties this editor's appearance to the layout control, so a look applied
        ' to lcselectionPortEncours reaches every DevExpress editor that points at it. The Krypton
        ' combos are not DevExpress editors and have no StyleController set, so they keep their
        ' own Krypton styling.
        teselectionPortEncoursCleRib.StyleController = lcselectionPortEncours
        teselectionPortEncoursCleRib.TabIndex = 17
        '
        'teselectionPortEncoursCodeAgence
        '
        teselectionPortEncoursCodeAgence.EditValue = ""
        ' The CodeAgence item at 462,61 sized 61x31 places this box at 464,63, with a width of 61
        ' - 4 = 57.
        teselectionPortEncoursCodeAgence.Location = New System.Drawing.Point(464, 63)
        teselectionPortEncoursCodeAgence.Name = "teselectionPortEncoursCodeAgence"
        teselectionPortEncoursCodeAgence.Properties.Appearance.Options.UseTextOptions = True
        teselectionPortEncoursCodeAgence.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        teselectionPortEncoursCodeAgence.Properties.ReadOnly = True
        teselectionPortEncoursCodeAgence.Size = New System.Drawing.Size(57, 20)
        teselectionPortEncoursCodeAgence.StyleController = lcselectionPortEncours
        teselectionPortEncoursCodeAgence.TabIndex = 16
        '
        'teselectionPortEncoursNumCompte
        '
        teselectionPortEncoursNumCompte.EditValue = ""
        ' The NumCompte item at 523,61 sized 100x31 places this box at 525,63, with a width of 100
        ' - 4 = 96. It is the widest of the four bank boxes.
        teselectionPortEncoursNumCompte.Location = New System.Drawing.Point(525, 63)
        teselectionPortEncoursNumCompte.Name = "teselectionPortEncoursNumCompte"
        teselectionPortEncoursNumCompte.Properties.Appearance.Options.UseTextOptions = True
        teselectionPortEncoursNumCompte.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        teselectionPortEncoursNumCompte.Properties.ReadOnly = True
        teselectionPortEncoursNumCompte.Size = New System.Drawing.Size(96, 20)
        teselectionPortEncoursNumCompte.StyleController = lcselectionPortEncours
        teselectionPortEncoursNumCompte.TabIndex = 15
        '
        'teselectionPortEncoursCodeBanque
        '
        teselectionPortEncoursCodeBanque.Location = New System.Drawing.Point(404, 63)
        teselectionPortEncoursCodeBanque.Name = "teselectionPortEncoursCodeBanque"
        teselectionPortEncoursCodeBanque.Properties.Appearance.Options.UseTextOptions = True
        teselectionPortEncoursCodeBanque.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        ' MaxLength 5 limits typed input in this box to five characters. Of the four bank boxes,
        ' only this one has a length limit set here.
        teselectionPortEncoursCodeBanque.Properties.MaxLength = 5
        teselectionPortEncoursCodeBanque.Properties.ReadOnly = True
        ' The CodeBanque item at 402,61 sized 60x31 gives 404,63 and a width of 60 - 4 = 56. This
        ' lines the box's left edge up at x 404 with the two combos above and below it.
        teselectionPortEncoursCodeBanque.Size = New System.Drawing.Size(56, 20)
        teselectionPortEncoursCodeBanque.StyleController = lcselectionPortEncours
        teselectionPortEncoursCodeBanque.TabIndex = 14
        '
        'lblselectionPortEncoursMontantNonRemis
        '
        lblselectionPortEncoursMontantNonRemis.Appearance.Options.UseTextOptions = True
        ' Far alignment right-aligns the amounts so the three figures line up on their last digit.
        lblselectionPortEncoursMontantNonRemis.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        lblselectionPortEncoursMontantNonRemis.Location = New System.Drawing.Point(145, 61)
        lblselectionPortEncoursMontantNonRemis.Name = "lblselectionPortEncoursMontantNonRemis"
        ' The label is 24 high, the full item height, because its item has zero top and bottom
        ' padding. Its 143px width comes from the 5px side padding on the item.
        lblselectionPortEncoursMontantNonRemis.Size = New System.Drawing.Size(143, 24)
        lblselectionPortEncoursMontantNonRemis.StyleController = lcselectionPortEncours
        lblselectionPortEncoursMontantNonRemis.TabIndex = 13
        ' "N.C EUR" is the text shown until an amount is written into this label.
        lblselectionPortEncoursMontantNonRemis.Text = "N.C EUR"
        '
        'lblselectionPortEncoursMontantremisEtNonEchus
        '
        lblselectionPortEncoursMontantremisEtNonEchus.Appearance.Options.UseTextOptions = True
        ' The same Far alignment is repeated on each amount label. Any one of them without
        ' UseTextOptions True would fall back to its default alignment and lose the right edge the
        ' three figures share.
        lblselectionPortEncoursMontantremisEtNonEchus.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        lblselectionPortEncoursMontantremisEtNonEchus.Location = New System.Drawing.Point(145, 85)
        lblselectionPortEncoursMontantremisEtNonEchus.Name = "lblselectionPortEncoursMontantremisEtNonEchus"
        lblselectionPortEncoursMontantremisEtNonEchus.Size = New System.Drawing.Size(143, 24)
        lblselectionPortEncoursMontantremisEtNonEchus.StyleController = lcselectionPortEncours
        lblselectionPortEncoursMontantremisEtNonEchus.TabIndex = 12
        lblselectionPortEncoursMontantremisEtNonEchus.Text = "N.C EUR"
        '
        'lblselectionPortEncoursMontantRemisEtEchus
        '
        lblselectionPortEncoursMontantRemisEtEchus.Appearance.Options.UseTextOptions = True
        lblselectionPortEncoursMontantRemisEtEchus.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        lblselectionPortEncoursMontantRemisEtEchus.Location = New System.Drawing.Point(145, 109)
        lblselectionPortEncoursMontantRemisEtEchus.Name = "lblselectionPortEncoursMontantRemisEtEchus"
        lblselectionPortEncoursMontantRemisEtEchus.Size = New System.Drawing.Size(143, 24)
        lblselectionPortEncoursMontantRemisEtEchus.StyleController = lcselectionPortEncours
        lblselectionPortEncoursMontantRemisEtEchus.TabIndex = 11
        lblselectionPortEncoursMontantRemisEtEchus.Text = "N.C EUR"
        '
        'ceselectionPortEncoursRemisEtEchus
        '
        ceselectionPortEncoursRemisEtEchus.Location = New System.Drawing.Point(20, 109)
        ceselectionPortEncoursRemisEtEchus.Name = "ceselectionPortEncoursRemisEtEchus"
        ' AutoHeight False lets the 24px height hold. It matches the fixed 24px item height, so
        ' the status rows stack at 61, 85 and 109.
        ceselectionPortEncoursRemisEtEchus.Properties.AutoHeight = False
        ' The check edit draws its own caption, which is why its layout item keeps TextVisible
        ' False. Turning the item text on would add the item's Text string beside the box as a
        ' second label.
        ceselectionPortEncoursRemisEtEchus.Properties.Caption = "Remis et échus"
        ceselectionPortEncoursRemisEtEchus.Size = New System.Drawing.Size(115, 24)
        ceselectionPortEncoursRemisEtEchus.StyleController = lcselectionPortEncours
        ceselectionPortEncoursRemisEtEchus.TabIndex = 5
        '
        'ceselectionPortEncoursRemisEtNonEchus
        '
        ceselectionPortEncoursRemisEtNonEchus.Location = New System.Drawing.Point(20, 85)
        ceselectionPortEncoursRemisEtNonEchus.Name = "ceselectionPortEncoursRemisEtNonEchus"
        ceselectionPortEncoursRemisEtNonEchus.Properties.AutoHeight = False
        ceselectionPortEncoursRemisEtNonEchus.Properties.Caption = "Remis et non échus"
        ceselectionPortEncoursRemisEtNonEchus.Size = New System.Drawing.Size(115, 24)
        ceselectionPortEncoursRemisEtNonEchus.StyleController = lcselectionPortEncours
        ceselectionPortEncoursRemisEtNonEchus.TabIndex = 4
        '
        'ceselectionPortEncoursNonRemis
        '
        ceselectionPortEncoursNonRemis.EditValue = True
        ' Non remis starts checked and the other two statuses unchecked, so the panel first opens
        ' with only that status selected. Unlike the two selector check edits, none of the three
        ' status check edits sets a RadioGroupIndex. They are independent, so any combination,
        ' including all three or none, can be checked.
        ceselectionPortEncoursNonRemis.Location = New System.Drawing.Point(20, 61)
        ceselectionPortEncoursNonRemis.Name = "ceselectionPortEncoursNonRemis"
        ceselectionPortEncoursNonRemis.Properties.AutoHeight = False
        ceselectionPortEncoursNonRemis.Properties.Caption = "Non remis"
        ceselectionPortEncoursNonRemis.Size = New System.Drawing.Size(115, 24)
        ceselectionPortEncoursNonRemis.StyleController = lcselectionPortEncours
        ceselectionPortEncoursNonRemis.TabIndex = 3
        '
        'cboselectionPortEncoursCompteBancaire
        '
        cboselectionPortEncoursCompteBancaire.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ' This combo is also DropDownList, so only listed accounts can be chosen.
        cboselectionPortEncoursCompteBancaire.DropDownWidth = 250
        cboselectionPortEncoursCompteBancaire.FormattingEnabled = False
        ' The item at 402,30 sized 261x31 places this combo at 404,32 with a width of 257. That is
        ' the same x and width as the remittance type combo, so both combos and the bank boxes
        ' between them share the column from 402 to 663.
        cboselectionPortEncoursCompteBancaire.Location = New System.Drawing.Point(404, 32)
        cboselectionPortEncoursCompteBancaire.Name = "cboselectionPortEncoursCompteBancaire"
        cboselectionPortEncoursCompteBancaire.Size = New System.Drawing.Size(257, 25)
        cboselectionPortEncoursCompteBancaire.TabIndex = 7
        '
        'ceselectionPortEncoursCompteBancaire
        '
        ceselectionPortEncoursCompteBancaire.Location = New System.Drawing.Point(295, 32)
        ceselectionPortEncoursCompteBancaire.Name = "ceselectionPortEncoursCompteBancaire"
        ceselectionPortEncoursCompteBancaire.Properties.Caption = "Compte bancaire"
        ceselectionPortEncoursCompteBancaire.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        ' Both selector check edits share RadioGroupIndex 1, so checking one unchecks the other.
        ' The group is scoped to the parent, so both must stay inside lcselectionPortEncours.
        ceselectionPortEncoursCompteBancaire.Properties.RadioGroupIndex = 1
        ' The item for this check edit is 109 wide at 293,30, so the control sits at 295,32 with a
        ' width of 109 - 4 = 105. Unlike the three status check edits, AutoHeight is not switched
        ' off here, and the stored height is 19 rather than the item's 62.
        ceselectionPortEncoursCompteBancaire.Size = New System.Drawing.Size(105, 19)
        ceselectionPortEncoursCompteBancaire.StyleController = lcselectionPortEncours
        ceselectionPortEncoursCompteBancaire.TabIndex = 6
        ' TabStop True keeps this selector in the Tab sequence at position 6, between the last
        ' status check edit and the account combo.
        ceselectionPortEncoursCompteBancaire.TabStop = True
        '
        'cboselectionPortEncoursCodeClient
        '
        cboselectionPortEncoursCodeClient.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ' The list opens 157px wide, 8px wider than the 149px box.
        cboselectionPortEncoursCodeClient.DropDownWidth = 157
        cboselectionPortEncoursCodeClient.FormattingEnabled = False
        ' The item at 140,30 sized 153x31 gives 142,32 and a width of 153 - 4 = 149. That is the
        ' box width the 157px drop-down list is measured against.
        cboselectionPortEncoursCodeClient.Location = New System.Drawing.Point(142, 32)
        cboselectionPortEncoursCodeClient.Name = "cboselectionPortEncoursCodeClient"
        cboselectionPortEncoursCodeClient.Size = New System.Drawing.Size(149, 25)
        cboselectionPortEncoursCodeClient.TabIndex = 2
        '
        'ceselectionPortEncoursCodeClient
        '
        ceselectionPortEncoursCodeClient.EditValue = True
        ' The item at 0,30 sized 140x31 gives 2,32 and a width of 140 - 4 = 136, the same 2px
        ' inset used for every control in this panel.
        ceselectionPortEncoursCodeClient.Location = New System.Drawing.Point(2, 32)
        ceselectionPortEncoursCodeClient.Name = "ceselectionPortEncoursCodeClient"
        ceselectionPortEncoursCodeClient.Properties.Caption = "Code client"
        ceselectionPortEncoursCodeClient.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        ' This is in the same radio group as the bank account selector. With EditValue True above,
        ' client code is the selection mode the panel opens with.
        ceselectionPortEncoursCodeClient.Properties.RadioGroupIndex = 1
        ceselectionPortEncoursCodeClient.Size = New System.Drawing.Size(136, 19)
        ceselectionPortEncoursCodeClient.StyleController = lcselectionPortEncours
        ' Auto tab order is turned off on the layout control, so these TabIndex values set the
        ' order. Client code is 1, the client combo 2, the three statuses 3 to 5, bank account 6,
        ' the account combo 7 and the remittance type 8.
        ceselectionPortEncoursCodeClient.TabIndex = 1
        '
        'lcgselectionPortEncours
        '
        lcgselectionPortEncours.CustomizationFormText = "Root"
        ' With group borders hidden, the root group draws no frame and no caption, so its Text and
        ' the TextVisible False set below never show on screen.
        lcgselectionPortEncours.GroupBordersVisible = False
        ' The items must tile the 850x139 area without overlap. Across the width, the check column
        ' is 140, the amounts 153 (to x 293), the captions 109 (to x 402) and the combos and bank
        ' fields 261 (to x 663). The right spacer fills from 663 to 850. Resizing one item means
        ' shifting its neighbours.
        lcgselectionPortEncours.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiselectionPortEncoursSelectionnezVosCriteres, lciselectionPortEncourslblCodeClient, lciselectionPortEncourscboCodeClient, lciselectionPortEncourslblCompteBancaire, lciselectionPortEncourscboCompteBancaire, lciselectionPortEncoursNonRemis, lciselectionPortEncoursRemisEtNonEchus, lciselectionPortEncoursRemisEtEchus, lciselectionPortEncoursMontantRemisEtEchus, lciselectionPortEncoursMontantRemisNonEtEchus, lciselectionPortEncoursMontantNonRemis, lciselectionPortEncoursCodeBanque, lciselectionPortEncoursNumCompte, lciselectionPortEncoursCodeAgence, lciselectionPortEncoursCleRib, lciselectionPortEncourscboTypeDeRemise, esiselectionPortEncours2, esiselectionPortEncours1, esiselectionPortEncours3, lblselectionPortEncoursTypeDeRemise})
        lcgselectionPortEncours.Location = New System.Drawing.Point(0, 0)
        lcgselectionPortEncours.Name = "lcgselectionPortEncours"
        lcgselectionPortEncours.Size = New System.Drawing.Size(850, 139)
        ' Zero spacing and hidden group borders let the first items sit at 0,0 and let the group
        ' cover the whole control.
        lcgselectionPortEncours.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgselectionPortEncours.Text = "lcgselectionPortEncours"
        lcgselectionPortEncours.TextVisible = False
        '
        'esiselectionPortEncoursSelectionnezVosCriteres
        '
        esiselectionPortEncoursSelectionnezVosCriteres.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' UseFont must be True, or the bold font on the previous line is ignored and the heading
        ' uses the normal font.
        esiselectionPortEncoursSelectionnezVosCriteres.AppearanceItemCaption.Options.UseFont = True
        esiselectionPortEncoursSelectionnezVosCriteres.CustomizationFormText = "Sélectionnez vos critères de visualisation"
        esiselectionPortEncoursSelectionnezVosCriteres.Location = New System.Drawing.Point(0, 0)
        ' A MaxSize width of 0 leaves the width unlimited, while equal min and max heights fix the
        ' height at 30. These limits only apply because SizeConstraintsType is Custom below.
        esiselectionPortEncoursSelectionnezVosCriteres.MaxSize = New System.Drawing.Size(0, 30)
        ' A MinSize width of 212 is the narrowest the heading row may become when the host
        ' shrinks.
        esiselectionPortEncoursSelectionnezVosCriteres.MinSize = New System.Drawing.Size(212, 30)
        esiselectionPortEncoursSelectionnezVosCriteres.Name = "esiselectionPortEncoursSelectionnezVosCriteres"
        ' Padding of 5 on the left and 2 on the other sides indents the heading text slightly from
        ' the panel's left edge.
        esiselectionPortEncoursSelectionnezVosCriteres.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        ' The heading is 663 wide, the sum of the four criteria columns: 140 + 153 + 109 + 261 =
        ' 663. It ends where the right spacer begins, so the two together cover the first 30px row
        ' across the full 850.
        esiselectionPortEncoursSelectionnezVosCriteres.Size = New System.Drawing.Size(663, 30)
        esiselectionPortEncoursSelectionnezVosCriteres.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionPortEncoursSelectionnezVosCriteres.Text = "Sélectionnez vos critères de visualisation"
        esiselectionPortEncoursSelectionnezVosCriteres.TextSize = New System.Drawing.Size(73, 0)
        ' An empty space item shows no text by default. Turning its text on makes it a
        ' caption-only row with no control behind it, and this row carries the criteria heading.
        esiselectionPortEncoursSelectionnezVosCriteres.TextVisible = True
        '
        'lciselectionPortEncourslblCodeClient
        '
        lciselectionPortEncourslblCodeClient.Control = ceselectionPortEncoursCodeClient
        lciselectionPortEncourslblCodeClient.CustomizationFormText = "lciselectionPortEncourslblCodeClient"
        ' y 30 is just below the 30px heading row. The selector row spans 30 to 61.
        lciselectionPortEncourslblCodeClient.Location = New System.Drawing.Point(0, 30)
        ' A MaxSize width of 0 lets this column widen when the host is wider than 850. MinSize
        ' keeps it at 140 or more, and the two together fix the height at 31.
        lciselectionPortEncourslblCodeClient.MaxSize = New System.Drawing.Size(0, 31)
        lciselectionPortEncourslblCodeClient.MinSize = New System.Drawing.Size(140, 31)
        lciselectionPortEncourslblCodeClient.Name = "lciselectionPortEncourslblCodeClient"
        lciselectionPortEncourslblCodeClient.Size = New System.Drawing.Size(140, 31)
        lciselectionPortEncourslblCodeClient.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionPortEncourslblCodeClient.Text = "lciselectionPortEncourslblCodeClient"
        lciselectionPortEncourslblCodeClient.TextSize = New System.Drawing.Size(0, 0)
        lciselectionPortEncourslblCodeClient.TextToControlDistance = 0
        ' TextSize 0, TextToControlDistance 0 and TextVisible False together reserve no caption
        ' area, so the full item width less padding goes to the control. Every control item in
        ' this panel repeats that same triple.
        lciselectionPortEncourslblCodeClient.TextVisible = False
        '
        'lciselectionPortEncourscboCodeClient
        '
        lciselectionPortEncourscboCodeClient.Control = cboselectionPortEncoursCodeClient
        lciselectionPortEncourscboCodeClient.CustomizationFormText = "lciselectionPortEncourscboCodeClient"
        ' x 140 is the right edge of the check column, so the client combo begins right after the
        ' Code client selector.
        lciselectionPortEncourscboCodeClient.Location = New System.Drawing.Point(140, 30)
        lciselectionPortEncourscboCodeClient.MaxSize = New System.Drawing.Size(0, 31)
        ' MinSize 111 lets this column shrink below its 153 design width, down to 111, when
        ' horizontal space runs short.
        lciselectionPortEncourscboCodeClient.MinSize = New System.Drawing.Size(111, 31)
        lciselectionPortEncourscboCodeClient.Name = "lciselectionPortEncourscboCodeClient"
        lciselectionPortEncourscboCodeClient.Size = New System.Drawing.Size(153, 31)
        lciselectionPortEncourscboCodeClient.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionPortEncourscboCodeClient.Text = "lciselectionPortEncourscboCodeClient"
        lciselectionPortEncourscboCodeClient.TextSize = New System.Drawing.Size(0, 0)
        lciselectionPortEncourscboCodeClient.TextToControlDistance = 0
        lciselectionPortEncourscboCodeClient.TextVisible = False
        '
        'lciselectionPortEncourslblCompteBancaire
        '
        lciselectionPortEncourslblCompteBancaire.Control = ceselectionPortEncoursCompteBancaire
        lciselectionPortEncourslblCompteBancaire.CustomizationFormText = "lciselectionPortEncourslblCompteBancaire"
        ' x 293 is 140 + 153, the right edge of the client combo column and of the amount column
        ' below it.
        lciselectionPortEncourslblCompteBancaire.Location = New System.Drawing.Point(293, 30)
        ' This item is 62px high, covering both the combo row (30 to 61) and the bank details row
        ' (61 to 92). That is why "Type de remise" starts at 30 + 62 = 92.
        lciselectionPortEncourslblCompteBancaire.MaxSize = New System.Drawing.Size(0, 62)
        lciselectionPortEncourslblCompteBancaire.MinSize = New System.Drawing.Size(109, 62)
        lciselectionPortEncourslblCompteBancaire.Name = "lciselectionPortEncourslblCompteBancaire"
        lciselectionPortEncourslblCompteBancaire.Size = New System.Drawing.Size(109, 62)
        lciselectionPortEncourslblCompteBancaire.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionPortEncourslblCompteBancaire.Text = "lciselectionPortEncourslblCompteBancaire"
        lciselectionPortEncourslblCompteBancaire.TextSize = New System.Drawing.Size(0, 0)
        lciselectionPortEncourslblCompteBancaire.TextToControlDistance = 0
        lciselectionPortEncourslblCompteBancaire.TextVisible = False
        '
        'lciselectionPortEncourscboCompteBancaire
        '
        lciselectionPortEncourscboCompteBancaire.Control = cboselectionPortEncoursCompteBancaire
        lciselectionPortEncourscboCompteBancaire.CustomizationFormText = "lciselectionPortEncourscboCompteBancaire"
        ' x 402 is 293 + 109, the right edge of the caption column. That column holds the Compte
        ' bancaire selector and, lower down, the Type de remise label.
        lciselectionPortEncourscboCompteBancaire.Location = New System.Drawing.Point(402, 30)
        ' Equal MinSize and MaxSize fix this item at 261x31. That equals the four bank fields
        ' together: 60 + 61 + 100 + 40 = 261.
        lciselectionPortEncourscboCompteBancaire.MaxSize = New System.Drawing.Size(261, 31)
        lciselectionPortEncourscboCompteBancaire.MinSize = New System.Drawing.Size(261, 31)
        lciselectionPortEncourscboCompteBancaire.Name = "lciselectionPortEncourscboCompteBancaire"
        lciselectionPortEncourscboCompteBancaire.Size = New System.Drawing.Size(261, 31)
        lciselectionPortEncourscboCompteBancaire.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionPortEncourscboCompteBancaire.Text = "lciselectionPortEncourscboCompteBancaire"
        lciselectionPortEncourscboCompteBancaire.TextSize = New System.Drawing.Size(0, 0)
        lciselectionPortEncourscboCompteBancaire.TextToControlDistance = 0
        lciselectionPortEncourscboCompteBancaire.TextVisible = False
        '
        'lciselectionPortEncoursNonRemis
        '
        lciselectionPortEncoursNonRemis.Control = ceselectionPortEncoursNonRemis
        lciselectionPortEncoursNonRemis.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        lciselectionPortEncoursNonRemis.CustomizationFormText = "lciselectionPortEncoursNonRemis"
        ' y 61 is 30 + 31, the bottom of the selector row. The three status rows follow in 24px
        ' steps.
        lciselectionPortEncoursNonRemis.Location = New System.Drawing.Point(0, 61)
        lciselectionPortEncoursNonRemis.MaxSize = New System.Drawing.Size(0, 24)
        lciselectionPortEncoursNonRemis.MinSize = New System.Drawing.Size(76, 24)
        lciselectionPortEncoursNonRemis.Name = "lciselectionPortEncoursNonRemis"
        ' The 20px left padding indents the status check edits under the client code selector. The
        ' control width becomes 140 - 20 - 5 = 115.
        lciselectionPortEncoursNonRemis.Padding = New DevExpress.XtraLayout.Utils.Padding(20, 5, 0, 0)
        ' This item is 140 wide like the Code client item above it, so all three status rows sit
        ' under the same check column.
        lciselectionPortEncoursNonRemis.Size = New System.Drawing.Size(140, 24)
        lciselectionPortEncoursNonRemis.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionPortEncoursNonRemis.Text = "lciselectionPortEncoursNonRemis"
        lciselectionPortEncoursNonRemis.TextSize = New System.Drawing.Size(0, 0)
        lciselectionPortEncoursNonRemis.TextToControlDistance = 0
        lciselectionPortEncoursNonRemis.TextVisible = False
        '
        'lciselectionPortEncoursRemisEtNonEchus
        '
        lciselectionPortEncoursRemisEtNonEchus.Control = ceselectionPortEncoursRemisEtNonEchus
        lciselectionPortEncoursRemisEtNonEchus.CustomizationFormText = "lciselectionPortEncoursRemisEtNonEchus"
        lciselectionPortEncoursRemisEtNonEchus.Location = New System.Drawing.Point(0, 85)
        lciselectionPortEncoursRemisEtNonEchus.MaxSize = New System.Drawing.Size(0, 24)
        lciselectionPortEncoursRemisEtNonEchus.MinSize = New System.Drawing.Size(76, 24)
        lciselectionPortEncoursRemisEtNonEchus.Name = "lciselectionPortEncoursRemisEtNonEchus"
        lciselectionPortEncoursRemisEtNonEchus.Padding = New DevExpress.XtraLayout.Utils.Padding(20, 5, 0, 0)
        lciselectionPortEncoursRemisEtNonEchus.Size = New System.Drawing.Size(140, 24)
        lciselectionPortEncoursRemisEtNonEchus.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionPortEncoursRemisEtNonEchus.Text = "lciselectionPortEncoursRemisEtNonEchus"
        lciselectionPortEncoursRemisEtNonEchus.TextSize = New System.Drawing.Size(0, 0)
        lciselectionPortEncoursRemisEtNonEchus.TextToControlDistance = 0
        lciselectionPortEncoursRemisEtNonEchus.TextVisible = False
        '
        'lciselectionPortEncoursRemisEtEchus
        '
        lciselectionPortEncoursRemisEtEchus.Control = ceselectionPortEncoursRemisEtEchus
        lciselectionPortEncoursRemisEtEchus.CustomizationFormText = "lciselectionPortEncoursRemisEtEchus"
        lciselectionPortEncoursRemisEtEchus.Location = New System.Drawing.Point(0, 109)
        lciselectionPortEncoursRemisEtEchus.MaxSize = New System.Drawing.Size(0, 24)
        lciselectionPortEncoursRemisEtEchus.MinSize = New System.Drawing.Size(76, 24)
        lciselectionPortEncoursRemisEtEchus.Name = "lciselectionPortEncoursRemisEtEchus"
        lciselectionPortEncoursRemisEtEchus.Padding = New DevExpress.XtraLayout.Utils.Padding(20, 5, 0, 0)
        lciselectionPortEncoursRemisEtEchus.Size = New System.Drawing.Size(140, 24)
        lciselectionPortEncoursRemisEtEchus.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionPortEncoursRemisEtEchus.Text = "lciselectionPortEncoursRemisEtEchus"
        lciselectionPortEncoursRemisEtEchus.TextSize = New System.Drawing.Size(0, 0)
        lciselectionPortEncoursRemisEtEchus.TextToControlDistance = 0
        lciselectionPortEncoursRemisEtEchus.TextVisible = False
        '
        'lciselectionPortEncoursMontantRemisEtEchus
        '
        lciselectionPortEncoursMontantRemisEtEchus.Control = lblselectionPortEncoursMontantRemisEtEchus
        lciselectionPortEncoursMontantRemisEtEchus.CustomizationFormText = "lciselectionPortEncoursMontantRemisEtEchus"
        ' The amount items are declared bottom-up, but each one's y matches a status check edit on
        ' the same row: y 109 here with Remis et échus, y 85 with Remis et non échus and y 61 with
        ' Non remis. Moving a row means changing the y of both its check item and its amount item.
        lciselectionPortEncoursMontantRemisEtEchus.Location = New System.Drawing.Point(140, 109)
        lciselectionPortEncoursMontantRemisEtEchus.MaxSize = New System.Drawing.Size(0, 24)
        lciselectionPortEncoursMontantRemisEtEchus.MinSize = New System.Drawing.Size(77, 24)
        lciselectionPortEncoursMontantRemisEtEchus.Name = "lciselectionPortEncoursMontantRemisEtEchus"
        ' Left and right padding of 5 leave the amount label 153 - 5 - 5 = 143 wide, starting at x
        ' 145.
        lciselectionPortEncoursMontantRemisEtEchus.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 0, 0)
        lciselectionPortEncoursMontantRemisEtEchus.Size = New System.Drawing.Size(153, 24)
        lciselectionPortEncoursMontantRemisEtEchus.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionPortEncoursMontantRemisEtEchus.Text = "lciselectionPortEncoursMontantRemisEtEchus"
        lciselectionPortEncoursMontantRemisEtEchus.TextSize = New System.Drawing.Size(0, 0)
        lciselectionPortEncoursMontantRemisEtEchus.TextToControlDistance = 0
        lciselectionPortEncoursMontantRemisEtEchus.TextVisible = False
        '
        'lciselectionPortEncoursMontantRemisNonEtEchus
        '
        lciselectionPortEncoursMontantRemisNonEtEchus.Control = lblselectionPortEncoursMontantremisEtNonEchus
        ' This item is named lciselectionPortEncoursMontantRemisNonEtEchus but holds
        ' lblselectionPortEncoursMontantremisEtNonEchus. The two names differ in word order and
        ' case and are used as they stand, so a search for one will not find the other.
        lciselectionPortEncoursMontantRemisNonEtEchus.CustomizationFormText = "lciselectionPortEncoursMontantRemisNonEtEchus"
        lciselectionPortEncoursMontantRemisNonEtEchus.Location = New System.Drawing.Point(140, 85)
        lciselectionPortEncoursMontantRemisNonEtEchus.MaxSize = New System.Drawing.Size(0, 24)
        lciselectionPortEncoursMontantRemisNonEtEchus.MinSize = New System.Drawing.Size(83, 24)
        lciselectionPortEncoursMontantRemisNonEtEchus.Name = "lciselectionPortEncoursMontantRemisNonEtEchus"
        lciselectionPortEncoursMontantRemisNonEtEchus.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 0, 0)
        lciselectionPortEncoursMontantRemisNonEtEchus.Size = New System.Drawing.Size(153, 24)
        lciselectionPortEncoursMontantRemisNonEtEchus.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionPortEncoursMontantRemisNonEtEchus.Text = "lciselectionPortEncoursMontantRemisNonEtEchus"
        lciselectionPortEncoursMontantRemisNonEtEchus.TextSize = New System.Drawing.Size(0, 0)
        lciselectionPortEncoursMontantRemisNonEtEchus.TextToControlDistance = 0
        lciselectionPortEncoursMontantRemisNonEtEchus.TextVisible = False
        '
        'lciselectionPortEncoursMontantNonRemis
        '
        lciselectionPortEncoursMontantNonRemis.Control = lblselectionPortEncoursMontantNonRemis
        lciselectionPortEncoursMontantNonRemis.CustomizationFormText = "lciselectionPortEncoursMontantNonRemis"
        lciselectionPortEncoursMontantNonRemis.Location = New System.Drawing.Point(140, 61)
        lciselectionPortEncoursMontantNonRemis.MaxSize = New System.Drawing.Size(0, 24)
        lciselectionPortEncoursMontantNonRemis.MinSize = New System.Drawing.Size(83, 24)
        lciselectionPortEncoursMontantNonRemis.Name = "lciselectionPortEncoursMontantNonRemis"
        lciselectionPortEncoursMontantNonRemis.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 0, 0)
        lciselectionPortEncoursMontantNonRemis.Size = New System.Drawing.Size(153, 24)
        lciselectionPortEncoursMontantNonRemis.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionPortEncoursMontantNonRemis.Text = "lciselectionPortEncoursMontantNonRemis"
        lciselectionPortEncoursMontantNonRemis.TextSize = New System.Drawing.Size(0, 0)
        lciselectionPortEncoursMontantNonRemis.TextToControlDistance = 0
        lciselectionPortEncoursMontantNonRemis.TextVisible = False
        '
        'lciselectionPortEncoursCodeBanque
        '
        lciselectionPortEncoursCodeBanque.Control = teselectionPortEncoursCodeBanque
        lciselectionPortEncoursCodeBanque.CustomizationFormText = "lciselectionPortEncoursCodeBanque"
        ' The four bank boxes tile the row from 61 to 92 under the account combo: 402 + 60 = 462,
        ' 462 + 61 = 523, 523 + 100 = 623 and 623 + 40 = 663. These match the x of the next three
        ' items and of the right spacer.
        lciselectionPortEncoursCodeBanque.Location = New System.Drawing.Point(402, 61)
        ' Equal MinSize and MaxSize fix each bank box item. If one width changes, the x values of
        ' the items after it and the 261 total shared with the combos must change too.
        lciselectionPortEncoursCodeBanque.MaxSize = New System.Drawing.Size(60, 31)
        lciselectionPortEncoursCodeBanque.MinSize = New System.Drawing.Size(60, 31)
        lciselectionPortEncoursCodeBanque.Name = "lciselectionPortEncoursCodeBanque"
        lciselectionPortEncoursCodeBanque.Size = New System.Drawing.Size(60, 31)
        lciselectionPortEncoursCodeBanque.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionPortEncoursCodeBanque.Text = "lciselectionPortEncoursCodeBanque"
        lciselectionPortEncoursCodeBanque.TextSize = New System.Drawing.Size(0, 0)
        lciselectionPortEncoursCodeBanque.TextToControlDistance = 0
        lciselectionPortEncoursCodeBanque.TextVisible = False
        '
        'lciselectionPortEncoursNumCompte
        '
        lciselectionPortEncoursNumCompte.Control = teselectionPortEncoursNumCompte
        lciselectionPortEncoursNumCompte.CustomizationFormText = "lciselectionPortEncoursNumCompte"
        lciselectionPortEncoursNumCompte.Location = New System.Drawing.Point(523, 61)
        lciselectionPortEncoursNumCompte.MaxSize = New System.Drawing.Size(100, 31)
        lciselectionPortEncoursNumCompte.MinSize = New System.Drawing.Size(100, 31)
        lciselectionPortEncoursNumCompte.Name = "lciselectionPortEncoursNumCompte"
        lciselectionPortEncoursNumCompte.Size = New System.Drawing.Size(100, 31)
        lciselectionPortEncoursNumCompte.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionPortEncoursNumCompte.Text = "lciselectionPortEncoursNumCompte"
        lciselectionPortEncoursNumCompte.TextSize = New System.Drawing.Size(0, 0)
        lciselectionPortEncoursNumCompte.TextToControlDistance = 0
        lciselectionPortEncoursNumCompte.TextVisible = False
        '
        'lciselectionPortEncoursCodeAgence
        '
        lciselectionPortEncoursCodeAgence.Control = teselectionPortEncoursCodeAgence
        lciselectionPortEncoursCodeAgence.CustomizationFormText = "lciselectionPortEncoursCodeAgence"
        lciselectionPortEncoursCodeAgence.Location = New System.Drawing.Point(462, 61)
        lciselectionPortEncoursCodeAgence.MaxSize = New System.Drawing.Size(61, 31)
        lciselectionPortEncoursCodeAgence.MinSize = New System.Drawing.Size(61, 31)
        lciselectionPortEncoursCodeAgence.Name = "lciselectionPortEncoursCodeAgence"
        lciselectionPortEncoursCodeAgence.Size = New System.Drawing.Size(61, 31)
        lciselectionPortEncoursCodeAgence.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionPortEncoursCodeAgence.Text = "lciselectionPortEncoursCodeAgence"
        lciselectionPortEncoursCodeAgence.TextSize = New System.Drawing.Size(0, 0)
        lciselectionPortEncoursCodeAgence.TextToControlDistance = 0
        lciselectionPortEncoursCodeAgence.TextVisible = False
        '
        'lciselectionPortEncoursCleRib
        '
        lciselectionPortEncoursCleRib.Control = teselectionPortEncoursCleRib
        lciselectionPortEncoursCleRib.CustomizationFormText = "lciselectionPortEncoursCleRib"
        lciselectionPortEncoursCleRib.Location = New System.Drawing.Point(623, 61)
        lciselectionPortEncoursCleRib.MaxSize = New System.Drawing.Size(40, 31)
        lciselectionPortEncoursCleRib.MinSize = New System.Drawing.Size(40, 31)
        lciselectionPortEncoursCleRib.Name = "lciselectionPortEncoursCleRib"
        lciselectionPortEncoursCleRib.Size = New System.Drawing.Size(40, 31)
        lciselectionPortEncoursCleRib.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionPortEncoursCleRib.Text = "lciselectionPortEncoursCleRib"
        lciselectionPortEncoursCleRib.TextSize = New System.Drawing.Size(0, 0)
        lciselectionPortEncoursCleRib.TextToControlDistance = 0
        lciselectionPortEncoursCleRib.TextVisible = False
        '
        'lciselectionPortEncourscboTypeDeRemise
        '
        lciselectionPortEncourscboTypeDeRemise.Control = cboselectionPortEncoursTypeRemise
        lciselectionPortEncourscboTypeDeRemise.CustomizationFormText = "lciselectionPortEncourscboTypeDeRemise"
        ' This row runs from 92 to 92 + 31 = 123, where the bottom spacer esiselectionPortEncours2
        ' begins.
        lciselectionPortEncourscboTypeDeRemise.Location = New System.Drawing.Point(402, 92)
        lciselectionPortEncourscboTypeDeRemise.MaxSize = New System.Drawing.Size(261, 31)
        lciselectionPortEncourscboTypeDeRemise.MinSize = New System.Drawing.Size(261, 31)
        lciselectionPortEncourscboTypeDeRemise.Name = "lciselectionPortEncourscboTypeDeRemise"
        lciselectionPortEncourscboTypeDeRemise.Size = New System.Drawing.Size(261, 31)
        lciselectionPortEncourscboTypeDeRemise.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionPortEncourscboTypeDeRemise.Text = "lciselectionPortEncourscboTypeDeRemise"
        lciselectionPortEncourscboTypeDeRemise.TextSize = New System.Drawing.Size(0, 0)
        lciselectionPortEncourscboTypeDeRemise.TextToControlDistance = 0
        lciselectionPortEncourscboTypeDeRemise.TextVisible = False
        '
        'esiselectionPortEncours2
        '
        esiselectionPortEncours2.CustomizationFormText = "esiselectionPortEncours2"
        ' The spacer starts at x 293 and is 370 wide, which is 109 + 261, so it ends at 663 under
        ' both the caption column and the combo column.
        esiselectionPortEncours2.Location = New System.Drawing.Point(293, 123)
        ' MinSize 110x1 lets this spacer's height shrink to a single pixel. Because
        ' SizeConstraintsType is Custom, this bound replaces the default minimum.
        esiselectionPortEncours2.MinSize = New System.Drawing.Size(110, 1)
        esiselectionPortEncours2.Name = "esiselectionPortEncours2"
        ' This spacer sits under the remittance type row and runs to the bottom of the panel: 123
        ' + 16 = 139.
        esiselectionPortEncours2.Size = New System.Drawing.Size(370, 16)
        esiselectionPortEncours2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionPortEncours2.Text = "esiselectionPortEncours2"
        esiselectionPortEncours2.TextSize = New System.Drawing.Size(0, 0)
        '
        'esiselectionPortEncours1
        '
        esiselectionPortEncours1.CustomizationFormText = "esiselectionPortEncours1"
        ' This spacer fills the left columns below the last status row: 109 + 24 = 133, plus 6
        ' reaches 139.
        esiselectionPortEncours1.Location = New System.Drawing.Point(0, 133)
        esiselectionPortEncours1.MinSize = New System.Drawing.Size(110, 1)
        esiselectionPortEncours1.Name = "esiselectionPortEncours1"
        ' The width 293 is 140 + 153, the check and amount columns together, so this spacer closes
        ' the left part of the panel under the last status row.
        esiselectionPortEncours1.Size = New System.Drawing.Size(293, 6)
        esiselectionPortEncours1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionPortEncours1.Text = "esiselectionPortEncours1"
        esiselectionPortEncours1.TextSize = New System.Drawing.Size(0, 0)
        '
        'esiselectionPortEncours3
        '
        esiselectionPortEncours3.CustomizationFormText = "esiselectionPortEncours3"
        ' This spacer takes the width to the right of the criteria, 850 - 663 = 187 at design
        ' size, over the full 139px height.
        esiselectionPortEncours3.Location = New System.Drawing.Point(663, 0)
        ' Only this right spacer spans the full height from 0 to 139. It is the one item that sits
        ' beside every row.
        esiselectionPortEncours3.MinSize = New System.Drawing.Size(110, 1)
        esiselectionPortEncours3.Name = "esiselectionPortEncours3"
        esiselectionPortEncours3.Size = New System.Drawing.Size(187, 139)
        esiselectionPortEncours3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionPortEncours3.Text = "esiselectionPortEncours3"
        esiselectionPortEncours3.TextSize = New System.Drawing.Size(0, 0)
        '
        'lblselectionPortEncoursTypeDeRemise
        '
        lblselectionPortEncoursTypeDeRemise.CustomizationFormText = "Type de remise"
        ' The Type de remise caption is a SimpleLabelItem, which draws its own text and hosts no
        ' control. It sits in the caption column at x 293, on the same 92 to 123 row as the combo
        ' it labels.
        lblselectionPortEncoursTypeDeRemise.Location = New System.Drawing.Point(293, 92)
        lblselectionPortEncoursTypeDeRemise.MaxSize = New System.Drawing.Size(0, 31)
        lblselectionPortEncoursTypeDeRemise.MinSize = New System.Drawing.Size(83, 31)
        lblselectionPortEncoursTypeDeRemise.Name = "lblselectionPortEncoursTypeDeRemise"
        ' It is 109 wide, the same as the Compte bancaire selector item above it, which keeps the
        ' caption column straight.
        lblselectionPortEncoursTypeDeRemise.Size = New System.Drawing.Size(109, 31)
        lblselectionPortEncoursTypeDeRemise.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' This Spacing adds 4px below the item, outside its text area.
        lblselectionPortEncoursTypeDeRemise.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 4)
        lblselectionPortEncoursTypeDeRemise.Text = "Type de remise"
        lblselectionPortEncoursTypeDeRemise.TextSize = New System.Drawing.Size(73, 13)
        '
        'pcselectionPortEncours
        '
        pcselectionPortEncours.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The layout control is this panel's only child. With the panel's border turned off, it
        ' fills the panel edge to edge.
        pcselectionPortEncours.Controls.Add(lcselectionPortEncours)
        ' Docked Fill inside the host, the panel takes the host's size, and the layout control
        ' docked Fill inside it follows. The 850x139 values on both are therefore design sizes
        ' only.
        pcselectionPortEncours.Dock = System.Windows.Forms.DockStyle.Fill
        pcselectionPortEncours.Location = New System.Drawing.Point(0, 0)
        pcselectionPortEncours.Name = "pcselectionPortEncours"
        pcselectionPortEncours.Size = New System.Drawing.Size(850, 139)
        ' Right after this, the panel is added to kpSelection_131 while the host's layout is still
        ' suspended. The host receives it with all its content and items already configured.
        pcselectionPortEncours.TabIndex = 19
        '
        'kpSelection_131
        '
        gfrmMainForm.kpSelection_131.Controls.Add(pcselectionPortEncours)

        ' This EndInit list mirrors the BeginInit list above. A control left in initialization
        ' keeps deferring its updates.
        CType(lcselectionPortEncours, System.ComponentModel.ISupportInitialize).EndInit()
        ' The EndInit calls run in the same order as the BeginInit calls, starting with the layout
        ' control and then the editors' Properties.
        lcselectionPortEncours.ResumeLayout(False)
        CType(teselectionPortEncoursCleRib.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(teselectionPortEncoursCodeAgence.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(teselectionPortEncoursNumCompte.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(teselectionPortEncoursCodeBanque.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ceselectionPortEncoursRemisEtEchus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ceselectionPortEncoursRemisEtNonEchus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ceselectionPortEncoursNonRemis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ceselectionPortEncoursCompteBancaire.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ceselectionPortEncoursCodeClient.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgselectionPortEncours, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionPortEncoursSelectionnezVosCriteres, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionPortEncourslblCodeClient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionPortEncourscboCodeClient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionPortEncourslblCompteBancaire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionPortEncourscboCompteBancaire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionPortEncoursNonRemis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionPortEncoursRemisEtNonEchus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionPortEncoursRemisEtEchus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionPortEncoursMontantRemisEtEchus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionPortEncoursMontantRemisNonEtEchus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionPortEncoursMontantNonRemis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionPortEncoursCodeBanque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionPortEncoursNumCompte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionPortEncoursCodeAgence, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionPortEncoursCleRib, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionPortEncourscboTypeDeRemise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionPortEncours2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionPortEncours1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionPortEncours3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lblselectionPortEncoursTypeDeRemise, System.ComponentModel.ISupportInitialize).EndInit()
        ' The panel is closed last. Its layout and then the host's layout are resumed right after,
        ' working outward from the innermost container.
        CType(pcselectionPortEncours, System.ComponentModel.ISupportInitialize).EndInit()
        pcselectionPortEncours.ResumeLayout(False)
        ' True makes the host lay out now that the panel is attached. The inner
        ' ResumeLayout(False) calls leave the layout pass to this call.
        gfrmMainForm.kpSelection_131.ResumeLayout(True)
    End Sub

#End Region




End Module
