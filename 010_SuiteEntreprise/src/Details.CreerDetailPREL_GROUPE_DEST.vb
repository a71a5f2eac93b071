' Builds at run time a display-only panel in gfrmMainForm.kpFrame3_43 with two columns: the
' selected destination (code, name, address, phone, e-mail) and its linked direct debit (account,
' RIB, amount, label, reference, plus a nested scheduling group). CreerDetailPREL_GROUPE_DEST
' first creates every control into module-level fields. It then brackets all configuration between
' BeginInit/SuspendLayout and EndInit/ResumeLayout. Labels go into layout items, items into
' groups, groups into the root, the layout control into a borderless panel and that panel into the
' host. No label text is set here; the 18 value labels stay reachable through the shared module
' fields.
Partial Module Details

    ''' <summary>
    ''' Each call creates new instances into the module fields and adds one more panel to
    ''' gfrmMainForm.kpFrame3_43. A second call therefore leaves the first panel in the host while
    ''' the fields refer only to the new controls. gfrmMainForm and its kpFrame3_43 must already
    ''' exist, because kpFrame3_43 is dereferenced at the suspend step with no check, and Nothing
    ''' there raises a NullReferenceException.
    ''' </summary>
    Public Sub CreerDetailPREL_GROUPE_DEST()
        ' All objects are created before any property is set, because the configuration blocks
        ' below refer to each other crosswise. An item's Control, a group's Items and the layout
        ' control's Root all name other fields, and a field not yet created would be passed as
        ' Nothing.
        lciFrame3PreGroupeDeDestLibelle = New DevExpress.XtraLayout.LayoutControlItem
        lblFrame3PreGroupeDeDestLibelle = New DevExpress.XtraEditors.LabelControl
        ' This layout control owns the positioning of every value label: it is their parent, their
        ' StyleController, and the host of the item tree rooted at lcgFrame3PreGroupeDeDest.
        lcFrame3PreGroupeDeDest = New DevExpress.XtraLayout.LayoutControl
        ' These LabelControls only display values; their Text is never assigned in this method, so
        ' whatever fills them reaches them through these module fields after this method has run.
        lblFrame3PreGroupeDeDestPrelPermanent = New DevExpress.XtraEditors.LabelControl
        lblFrame3PreGroupeDeDestNbDeDest = New DevExpress.XtraEditors.LabelControl
        lblFrame3PreGroupeDeDestDatePremierPrel = New DevExpress.XtraEditors.LabelControl
        lblFrame3PreGroupeDeDestDateDernierPrel = New DevExpress.XtraEditors.LabelControl
        lblFrame3PreGroupeDeDestPeriodicite = New DevExpress.XtraEditors.LabelControl
        lblFrame3PreGroupeDeDestEMail = New DevExpress.XtraEditors.LabelControl
        lblFrame3PreGroupeDeDestReference = New DevExpress.XtraEditors.LabelControl
        lblFrame3PreGroupeDeDestEquivalent = New DevExpress.XtraEditors.LabelControl
        lblFrame3PreGroupeDeDestMontant = New DevExpress.XtraEditors.LabelControl
        lblFrame3PreGroupeDeDestTelephone = New DevExpress.XtraEditors.LabelControl
        lblFrame3PreGroupeDeDestCpVille = New DevExpress.XtraEditors.LabelControl
        lblFrame3PreGroupeDeDestComplement = New DevExpress.XtraEditors.LabelControl
        lblFrame3PreGroupeDeDestAdresse = New DevExpress.XtraEditors.LabelControl
        lblFrame3PreGroupeDeDestRIB = New DevExpress.XtraEditors.LabelControl
        lblFrame3PreGroupeDeDestNom = New DevExpress.XtraEditors.LabelControl
        lblFrame3PreGroupeDeDestCodeDest = New DevExpress.XtraEditors.LabelControl
        lblFrame3PreGroupeDeDestCompteBancaire = New DevExpress.XtraEditors.LabelControl
        ' The root group is made invisible further down; it holds the two titled groups plus three
        ' spacers and one splitter that make its grid fill edge to edge.
        lcgFrame3PreGroupeDeDest = New DevExpress.XtraLayout.LayoutControlGroup
        esiFrame3PreGroupeDeDest3 = New DevExpress.XtraLayout.EmptySpaceItem
        ' The splitter lies between the destination column and the direct-debit column, and the
        ' spacers fill the space each column leaves below its group.
        siFrame3PreGroupeDeDest1 = New DevExpress.XtraLayout.SplitterItem
        esiFrame3PreGroupeDeDest2 = New DevExpress.XtraLayout.EmptySpaceItem
        esiFrame3PreGroupeDeDest1 = New DevExpress.XtraLayout.EmptySpaceItem
        ' This right-hand titled group holds the direct-debit rows and also contains
        ' lcgFrame3PreGroupeDeDestAutomatisation, so this side of the layout nests two group
        ' levels deep.
        lcgFrame3PreGroupeDeDestDetailDuVirement = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3PreGroupeDeDestMontant = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3PreGroupeDeDestEquivalent = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3PreGroupeDeDestCompteBancaire = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3PreGroupeDeDestRIB = New DevExpress.XtraLayout.LayoutControlItem
        lcgFrame3PreGroupeDeDestAutomatisation = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3PreGroupeDeDestPeriodicite = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3PreGroupeDeDestDatePremierPrel = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3PreGroupeDeDestPrelPermanent = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3PreGroupeDeDestNbDePrel = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3PreGroupeDeDestDateDernierPrel = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3PreGroupeDeDestReference = New DevExpress.XtraLayout.LayoutControlItem
        ' This left-hand titled group holds the seven destination rows, with no nested group.
        lcgFrame3PreGroupeDeDestDetailDuDest = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3PreGroupeDeDestCodeDest = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3PreGroupeDeDestNom = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3PreGroupeDeDestAdresse = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3PreGroupeDeDestComplement = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3PreGroupeDeDestCpVille = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3PreGroupeDeDestTelephone = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3PreGroupeDeDestEmail = New DevExpress.XtraLayout.LayoutControlItem
        ' The borderless panel is the single child that this method adds to the host, and it
        ' carries the whole layout control inside it.
        pcFrame3PreGroupeDeDest = New DevExpress.XtraEditors.PanelControl
        ' BeginInit makes each component defer applying interdependent properties until its
        ' matching EndInit in the closing block. All 28 non-label components get one BeginInit
        ' here and one EndInit there, so a new layout item or group added to this method needs
        ' both calls in the same relative order.
        CType(lciFrame3PreGroupeDeDestLibelle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcFrame3PreGroupeDeDest, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Layout passes of the layout control are held off while its 18 children and the item tree
        ' are filled in. The matching ResumeLayout(False) near the end re-enables layout without
        ' forcing a pass.
        lcFrame3PreGroupeDeDest.SuspendLayout()
        CType(lcgFrame3PreGroupeDeDest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3PreGroupeDeDest3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(siFrame3PreGroupeDeDest1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3PreGroupeDeDest2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3PreGroupeDeDest1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3PreGroupeDeDestDetailDuVirement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PreGroupeDeDestMontant, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PreGroupeDeDestEquivalent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PreGroupeDeDestCompteBancaire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PreGroupeDeDestRIB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3PreGroupeDeDestAutomatisation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PreGroupeDeDestPeriodicite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PreGroupeDeDestDatePremierPrel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PreGroupeDeDestPrelPermanent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PreGroupeDeDestNbDePrel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PreGroupeDeDestDateDernierPrel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PreGroupeDeDestReference, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3PreGroupeDeDestDetailDuDest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PreGroupeDeDestCodeDest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PreGroupeDeDestNom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PreGroupeDeDestAdresse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PreGroupeDeDestComplement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PreGroupeDeDestCpVille, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PreGroupeDeDestTelephone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PreGroupeDeDestEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcFrame3PreGroupeDeDest, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The panel and the host container on the main form are suspended as well, so adding the
        ' panel and its docked child does not trigger intermediate layouts of kpFrame3_43 before
        ' everything is configured.
        pcFrame3PreGroupeDeDest.SuspendLayout()
        gfrmMainForm.kpFrame3_43.SuspendLayout()
        '
        'lciFrame3PreGroupeDeDestLibelle
        '
        lciFrame3PreGroupeDeDestLibelle.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' The bold Tahoma 8.25 pt font set just above only takes effect because UseFont is True.
        ' Every captioned item repeats this pair, while the blank-caption Equivalent and
        ' Complement rows leave it out.
        lciFrame3PreGroupeDeDestLibelle.AppearanceItemCaption.Options.UseFont = True
        ' Binding the label to this item hands its bounds to the layout control. The Location and
        ' Size written on the label further down are therefore replaced by the item's cell when
        ' the layout is computed.
        lciFrame3PreGroupeDeDestLibelle.Control = lblFrame3PreGroupeDeDestLibelle
        ' The on-screen caption comes from Text; CustomizationFormText is only what the layout
        ' customization form lists. AllowCustomizationMenu = False on the layout control removes
        ' the right-click route to that form.
        lciFrame3PreGroupeDeDestLibelle.CustomizationFormText = "Libellé :"
        ' y = 96 makes this the fifth row of the direct-debit group, after compte bancaire at 0,
        ' RIB at 24, montant at 48 and the blank row at 72, each 24 pixels high.
        lciFrame3PreGroupeDeDestLibelle.Location = New System.Drawing.Point(0, 96)
        ' MaxSize (0, 24) with a MinSize height of 24 pins the row at 24 pixels, while the zero
        ' maximum width leaves width unbounded. These limits apply only because
        ' SizeConstraintsType is Custom. A minimum width of 4 lets this row narrow far below the
        ' 285 of its siblings.
        lciFrame3PreGroupeDeDestLibelle.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3PreGroupeDeDestLibelle.MinSize = New System.Drawing.Size(4, 24)
        lciFrame3PreGroupeDeDestLibelle.Name = "lciFrame3PreGroupeDeDestLibelle"
        lciFrame3PreGroupeDeDestLibelle.Size = New System.Drawing.Size(487, 24)
        lciFrame3PreGroupeDeDestLibelle.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PreGroupeDeDestLibelle.Text = "Libellé :"
        ' Every item in this method reserves the same 170-pixel caption column, which lines up all
        ' value labels at one x within each group. In the left group that x is 188; in the right
        ' group it is 700, that is 512 + 188.
        lciFrame3PreGroupeDeDestLibelle.TextSize = New System.Drawing.Size(170, 13)
        '
        'lblFrame3PreGroupeDeDestLibelle
        '
        lblFrame3PreGroupeDeDestLibelle.Location = New System.Drawing.Point(700, 131)
        lblFrame3PreGroupeDeDestLibelle.Name = "lblFrame3PreGroupeDeDestLibelle"
        ' These are designer bounds. x = 700 is the right group's origin 512 plus the 188 caption
        ' offset, and y = 131 is this row's offset 96 plus the 35 pixels above the first row
        ' (Montant's row 48 appears at 83).
        lblFrame3PreGroupeDeDestLibelle.Size = New System.Drawing.Size(309, 20)
        ' Each label takes its appearance from the layout control through StyleController, so
        ' fonts and colours for values are governed there rather than per label.
        lblFrame3PreGroupeDeDestLibelle.StyleController = lcFrame3PreGroupeDeDest
        lblFrame3PreGroupeDeDestLibelle.TabIndex = 15
        '
        'lcFrame3PreGroupeDeDest
        '
        lcFrame3PreGroupeDeDest.AllowCustomizationMenu = False
        ' All 18 value labels become children of the layout control. The order of these Add calls
        ' does not decide where they appear; each label is placed by the single layout item whose
        ' Control names it.
        lcFrame3PreGroupeDeDest.Controls.Add(lblFrame3PreGroupeDeDestPrelPermanent)
        lcFrame3PreGroupeDeDest.Controls.Add(lblFrame3PreGroupeDeDestNbDeDest)
        lcFrame3PreGroupeDeDest.Controls.Add(lblFrame3PreGroupeDeDestDatePremierPrel)
        lcFrame3PreGroupeDeDest.Controls.Add(lblFrame3PreGroupeDeDestDateDernierPrel)
        lcFrame3PreGroupeDeDest.Controls.Add(lblFrame3PreGroupeDeDestPeriodicite)
        lcFrame3PreGroupeDeDest.Controls.Add(lblFrame3PreGroupeDeDestEMail)
        lcFrame3PreGroupeDeDest.Controls.Add(lblFrame3PreGroupeDeDestReference)
        lcFrame3PreGroupeDeDest.Controls.Add(lblFrame3PreGroupeDeDestLibelle)
        lcFrame3PreGroupeDeDest.Controls.Add(lblFrame3PreGroupeDeDestEquivalent)
        lcFrame3PreGroupeDeDest.Controls.Add(lblFrame3PreGroupeDeDestMontant)
        lcFrame3PreGroupeDeDest.Controls.Add(lblFrame3PreGroupeDeDestTelephone)
        lcFrame3PreGroupeDeDest.Controls.Add(lblFrame3PreGroupeDeDestCpVille)
        lcFrame3PreGroupeDeDest.Controls.Add(lblFrame3PreGroupeDeDestComplement)
        lcFrame3PreGroupeDeDest.Controls.Add(lblFrame3PreGroupeDeDestAdresse)
        lcFrame3PreGroupeDeDest.Controls.Add(lblFrame3PreGroupeDeDestRIB)
        lcFrame3PreGroupeDeDest.Controls.Add(lblFrame3PreGroupeDeDestNom)
        lcFrame3PreGroupeDeDest.Controls.Add(lblFrame3PreGroupeDeDestCodeDest)
        lcFrame3PreGroupeDeDest.Controls.Add(lblFrame3PreGroupeDeDestCompteBancaire)
        ' Dock = Fill makes the layout control follow the panel. The 1023 x 337 size below is only
        ' the starting size from which the root grid's numbers are derived.
        lcFrame3PreGroupeDeDest.Dock = System.Windows.Forms.DockStyle.Fill
        lcFrame3PreGroupeDeDest.Location = New System.Drawing.Point(0, 0)
        lcFrame3PreGroupeDeDest.Name = "lcFrame3PreGroupeDeDest"
        ' Root names the invisible top group whose Items are set further down, and the whole item
        ' tree hangs from it.
        lcFrame3PreGroupeDeDest.Root = lcgFrame3PreGroupeDeDest
        lcFrame3PreGroupeDeDest.Size = New System.Drawing.Size(1023, 337)
        lcFrame3PreGroupeDeDest.TabIndex = 2
        lcFrame3PreGroupeDeDest.Text = "LayoutControl1"
        '
        'lblFrame3PreGroupeDeDestPrelPermanent
        '
        lblFrame3PreGroupeDeDestPrelPermanent.Location = New System.Drawing.Point(712, 257)
        lblFrame3PreGroupeDeDestPrelPermanent.Name = "lblFrame3PreGroupeDeDestPrelPermanent"
        ' Labels inside the Automatisation group sit at x = 712, twelve pixels right of the other
        ' right-column labels at 700, because that nested group adds its own frame and padding.
        ' Their width of 285 is likewise narrower than the 309 used outside it.
        lblFrame3PreGroupeDeDestPrelPermanent.Size = New System.Drawing.Size(285, 20)
        lblFrame3PreGroupeDeDestPrelPermanent.StyleController = lcFrame3PreGroupeDeDest
        lblFrame3PreGroupeDeDestPrelPermanent.TabIndex = 22
        '
        'lblFrame3PreGroupeDeDestNbDeDest
        '
        lblFrame3PreGroupeDeDestNbDeDest.Location = New System.Drawing.Point(712, 281)
        lblFrame3PreGroupeDeDestNbDeDest.Name = "lblFrame3PreGroupeDeDestNbDeDest"
        lblFrame3PreGroupeDeDestNbDeDest.Size = New System.Drawing.Size(285, 20)
        lblFrame3PreGroupeDeDestNbDeDest.StyleController = lcFrame3PreGroupeDeDest
        lblFrame3PreGroupeDeDestNbDeDest.TabIndex = 21
        '
        'lblFrame3PreGroupeDeDestDatePremierPrel
        '
        lblFrame3PreGroupeDeDestDatePremierPrel.Location = New System.Drawing.Point(712, 233)
        lblFrame3PreGroupeDeDestDatePremierPrel.Name = "lblFrame3PreGroupeDeDestDatePremierPrel"
        lblFrame3PreGroupeDeDestDatePremierPrel.Size = New System.Drawing.Size(285, 20)
        lblFrame3PreGroupeDeDestDatePremierPrel.StyleController = lcFrame3PreGroupeDeDest
        lblFrame3PreGroupeDeDestDatePremierPrel.TabIndex = 20
        '
        'lblFrame3PreGroupeDeDestDateDernierPrel
        '
        lblFrame3PreGroupeDeDestDateDernierPrel.Location = New System.Drawing.Point(712, 305)
        lblFrame3PreGroupeDeDestDateDernierPrel.Name = "lblFrame3PreGroupeDeDestDateDernierPrel"
        lblFrame3PreGroupeDeDestDateDernierPrel.Size = New System.Drawing.Size(285, 20)
        lblFrame3PreGroupeDeDestDateDernierPrel.StyleController = lcFrame3PreGroupeDeDest
        lblFrame3PreGroupeDeDestDateDernierPrel.TabIndex = 19
        '
        'lblFrame3PreGroupeDeDestPeriodicite
        '
        lblFrame3PreGroupeDeDestPeriodicite.Location = New System.Drawing.Point(712, 209)
        ' The scheduling labels step 24 pixels apart at y = 209, 233, 257, 281 and 305. In that
        ' order they are périodicité, premier prélèvement, permanent, nombre restant and dernier
        ' prélèvement, matching their items' offsets 0 to 96.
        lblFrame3PreGroupeDeDestPeriodicite.Name = "lblFrame3PreGroupeDeDestPeriodicite"
        lblFrame3PreGroupeDeDestPeriodicite.Size = New System.Drawing.Size(285, 20)
        lblFrame3PreGroupeDeDestPeriodicite.StyleController = lcFrame3PreGroupeDeDest
        lblFrame3PreGroupeDeDestPeriodicite.TabIndex = 18
        '
        'lblFrame3PreGroupeDeDestEMail
        '
        lblFrame3PreGroupeDeDestEMail.Location = New System.Drawing.Point(188, 179)
        ' Left-column labels sit at x = 188 and step 24 pixels from y = 35 (code) to y = 179
        ' (e-mail). These seven rows match item offsets 0 to 144, and their width of 305 is four
        ' pixels narrower than the right column's 309.
        lblFrame3PreGroupeDeDestEMail.Name = "lblFrame3PreGroupeDeDestEMail"
        lblFrame3PreGroupeDeDestEMail.Size = New System.Drawing.Size(305, 20)
        lblFrame3PreGroupeDeDestEMail.StyleController = lcFrame3PreGroupeDeDest
        lblFrame3PreGroupeDeDestEMail.TabIndex = 17
        '
        'lblFrame3PreGroupeDeDestReference
        '
        lblFrame3PreGroupeDeDestReference.Location = New System.Drawing.Point(700, 155)
        ' At y = 155 this is the sixth right-hand row: 35 + 120, directly above where the
        ' Automatisation group starts.
        lblFrame3PreGroupeDeDestReference.Name = "lblFrame3PreGroupeDeDestReference"
        lblFrame3PreGroupeDeDestReference.Size = New System.Drawing.Size(309, 20)
        lblFrame3PreGroupeDeDestReference.StyleController = lcFrame3PreGroupeDeDest
        lblFrame3PreGroupeDeDestReference.TabIndex = 16
        '
        'lblFrame3PreGroupeDeDestEquivalent
        '
        lblFrame3PreGroupeDeDestEquivalent.Location = New System.Drawing.Point(700, 107)
        ' This row sits under the amount on the same 24-pixel grid. Its item has a blank caption,
        ' so the value appears as a continuation line under Montant.
        lblFrame3PreGroupeDeDestEquivalent.Name = "lblFrame3PreGroupeDeDestEquivalent"
        lblFrame3PreGroupeDeDestEquivalent.Size = New System.Drawing.Size(309, 20)
        lblFrame3PreGroupeDeDestEquivalent.StyleController = lcFrame3PreGroupeDeDest
        lblFrame3PreGroupeDeDestEquivalent.TabIndex = 13
        '
        'lblFrame3PreGroupeDeDestMontant
        '
        lblFrame3PreGroupeDeDestMontant.Location = New System.Drawing.Point(700, 83)
        lblFrame3PreGroupeDeDestMontant.Name = "lblFrame3PreGroupeDeDestMontant"
        lblFrame3PreGroupeDeDestMontant.Size = New System.Drawing.Size(309, 20)
        lblFrame3PreGroupeDeDestMontant.StyleController = lcFrame3PreGroupeDeDest
        lblFrame3PreGroupeDeDestMontant.TabIndex = 12
        '
        'lblFrame3PreGroupeDeDestTelephone
        '
        lblFrame3PreGroupeDeDestTelephone.Location = New System.Drawing.Point(188, 155)
        lblFrame3PreGroupeDeDestTelephone.Name = "lblFrame3PreGroupeDeDestTelephone"
        lblFrame3PreGroupeDeDestTelephone.Size = New System.Drawing.Size(305, 20)
        lblFrame3PreGroupeDeDestTelephone.StyleController = lcFrame3PreGroupeDeDest
        lblFrame3PreGroupeDeDestTelephone.TabIndex = 11
        '
        'lblFrame3PreGroupeDeDestCpVille
        '
        lblFrame3PreGroupeDeDestCpVille.Location = New System.Drawing.Point(188, 131)
        lblFrame3PreGroupeDeDestCpVille.Name = "lblFrame3PreGroupeDeDestCpVille"
        lblFrame3PreGroupeDeDestCpVille.Size = New System.Drawing.Size(305, 20)
        lblFrame3PreGroupeDeDestCpVille.StyleController = lcFrame3PreGroupeDeDest
        lblFrame3PreGroupeDeDestCpVille.TabIndex = 10
        '
        'lblFrame3PreGroupeDeDestComplement
        '
        lblFrame3PreGroupeDeDestComplement.Location = New System.Drawing.Point(188, 107)
        ' This row continues the address line: it sits at y = 107, one 24-pixel step under Adresse
        ' at 83, and has a blank caption.
        lblFrame3PreGroupeDeDestComplement.Name = "lblFrame3PreGroupeDeDestComplement"
        lblFrame3PreGroupeDeDestComplement.Size = New System.Drawing.Size(305, 20)
        lblFrame3PreGroupeDeDestComplement.StyleController = lcFrame3PreGroupeDeDest
        lblFrame3PreGroupeDeDestComplement.TabIndex = 9
        '
        'lblFrame3PreGroupeDeDestAdresse
        '
        lblFrame3PreGroupeDeDestAdresse.Location = New System.Drawing.Point(188, 83)
        lblFrame3PreGroupeDeDestAdresse.Name = "lblFrame3PreGroupeDeDestAdresse"
        lblFrame3PreGroupeDeDestAdresse.Size = New System.Drawing.Size(305, 20)
        lblFrame3PreGroupeDeDestAdresse.StyleController = lcFrame3PreGroupeDeDest
        lblFrame3PreGroupeDeDestAdresse.TabIndex = 8
        '
        'lblFrame3PreGroupeDeDestRIB
        '
        lblFrame3PreGroupeDeDestRIB.Location = New System.Drawing.Point(700, 59)
        lblFrame3PreGroupeDeDestRIB.Name = "lblFrame3PreGroupeDeDestRIB"
        lblFrame3PreGroupeDeDestRIB.Size = New System.Drawing.Size(309, 20)
        lblFrame3PreGroupeDeDestRIB.StyleController = lcFrame3PreGroupeDeDest
        lblFrame3PreGroupeDeDestRIB.TabIndex = 7
        '
        'lblFrame3PreGroupeDeDestNom
        '
        lblFrame3PreGroupeDeDestNom.Location = New System.Drawing.Point(188, 59)
        lblFrame3PreGroupeDeDestNom.Name = "lblFrame3PreGroupeDeDestNom"
        lblFrame3PreGroupeDeDestNom.Size = New System.Drawing.Size(305, 20)
        lblFrame3PreGroupeDeDestNom.StyleController = lcFrame3PreGroupeDeDest
        lblFrame3PreGroupeDeDestNom.TabIndex = 5
        '
        'lblFrame3PreGroupeDeDestCodeDest
        '
        lblFrame3PreGroupeDeDestCodeDest.Location = New System.Drawing.Point(188, 35)
        lblFrame3PreGroupeDeDestCodeDest.Name = "lblFrame3PreGroupeDeDestCodeDest"
        lblFrame3PreGroupeDeDestCodeDest.Size = New System.Drawing.Size(305, 20)
        lblFrame3PreGroupeDeDestCodeDest.StyleController = lcFrame3PreGroupeDeDest
        lblFrame3PreGroupeDeDestCodeDest.TabIndex = 4
        '
        'lblFrame3PreGroupeDeDestCompteBancaire
        '
        lblFrame3PreGroupeDeDestCompteBancaire.Location = New System.Drawing.Point(700, 35)
        lblFrame3PreGroupeDeDestCompteBancaire.Name = "lblFrame3PreGroupeDeDestCompteBancaire"
        lblFrame3PreGroupeDeDestCompteBancaire.Size = New System.Drawing.Size(309, 20)
        lblFrame3PreGroupeDeDestCompteBancaire.StyleController = lcFrame3PreGroupeDeDest
        ' Tab indices interleave the two columns rather than running down one: code 4, nom 5,
        ' compte bancaire 6, RIB 7, adresse 8.
        lblFrame3PreGroupeDeDestCompteBancaire.TabIndex = 6
        '
        'lcgFrame3PreGroupeDeDest
        '
        lcgFrame3PreGroupeDeDest.CustomizationFormText = "Root"
        ' GroupBordersVisible False, TextVisible False and zero Spacing turn the root into an
        ' invisible frame, so the spacers and the two titled groups meet edge to edge with no
        ' added gap.
        lcgFrame3PreGroupeDeDest.GroupBordersVisible = False
        ' Six items tile the 1023 x 337 root. A 1023 x 3 strip runs across the top. On the left,
        ' the destination group (507 x 202 at 0,3) sits over a 507 x 132 spacer (3 + 202 + 132 =
        ' 337). A 5-pixel splitter sits at x = 507. On the right, the direct-debit group (511 x
        ' 332 at 512,3) sits over a 511 x 2 spacer (3 + 332 + 2 = 337). Across, 507 + 5 + 511 =
        ' 1023.
        lcgFrame3PreGroupeDeDest.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiFrame3PreGroupeDeDest3, siFrame3PreGroupeDeDest1, esiFrame3PreGroupeDeDest2, esiFrame3PreGroupeDeDest1, lcgFrame3PreGroupeDeDestDetailDuVirement, lcgFrame3PreGroupeDeDestDetailDuDest})
        lcgFrame3PreGroupeDeDest.Location = New System.Drawing.Point(0, 0)
        lcgFrame3PreGroupeDeDest.Name = "Root"
        lcgFrame3PreGroupeDeDest.Size = New System.Drawing.Size(1023, 337)
        lcgFrame3PreGroupeDeDest.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3PreGroupeDeDest.Text = "Root"
        lcgFrame3PreGroupeDeDest.TextVisible = False
        '
        'esiFrame3PreGroupeDeDest3
        '
        esiFrame3PreGroupeDeDest3.CustomizationFormText = "EmptySpaceItem1"
        ' This spacer sits right under the direct-debit group at 3 + 332 = 335 and fills the last
        ' 2 pixels to the root's bottom edge.
        esiFrame3PreGroupeDeDest3.Location = New System.Drawing.Point(512, 335)
        ' A 1 x 1 minimum under Custom constraints lets this spacer shrink almost to nothing when
        ' the column is resized.
        esiFrame3PreGroupeDeDest3.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3PreGroupeDeDest3.Name = "esiFrame3PreGroupeDeDest3"
        esiFrame3PreGroupeDeDest3.Size = New System.Drawing.Size(511, 2)
        esiFrame3PreGroupeDeDest3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3PreGroupeDeDest3.Text = "esiFrame3PreGroupeDeDest3"
        esiFrame3PreGroupeDeDest3.TextSize = New System.Drawing.Size(0, 0)
        '
        'siFrame3PreGroupeDeDest1
        '
        siFrame3PreGroupeDeDest1.AllowHotTrack = True
        ' AllowHotTrack highlights the splitter under the mouse. Dragging it moves the boundary
        ' between the 507-pixel left column and the 511-pixel right column.
        siFrame3PreGroupeDeDest1.CustomizationFormText = "SplitterItem1"
        ' The splitter starts under the 3-pixel top strip and runs 334 pixels, 3 + 334 = 337, the
        ' whole remaining height.
        siFrame3PreGroupeDeDest1.Location = New System.Drawing.Point(507, 3)
        siFrame3PreGroupeDeDest1.Name = "siFrame3PreGroupeDeDest1"
        siFrame3PreGroupeDeDest1.Size = New System.Drawing.Size(5, 334)
        '
        'esiFrame3PreGroupeDeDest2
        '
        esiFrame3PreGroupeDeDest2.CustomizationFormText = "EmptySpaceItem2"
        ' This spacer fills the left column under the destination group, from y = 205 (3 + 202)
        ' down 132 pixels to 337, because that group is shorter than the direct-debit group beside
        ' it.
        esiFrame3PreGroupeDeDest2.Location = New System.Drawing.Point(0, 205)
        esiFrame3PreGroupeDeDest2.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3PreGroupeDeDest2.Name = "esiFrame3PreGroupeDeDest2"
        esiFrame3PreGroupeDeDest2.Size = New System.Drawing.Size(507, 132)
        esiFrame3PreGroupeDeDest2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3PreGroupeDeDest2.Text = "esiFrame3PreGroupeDeDest2"
        esiFrame3PreGroupeDeDest2.TextSize = New System.Drawing.Size(0, 0)
        '
        'esiFrame3PreGroupeDeDest1
        '
        esiFrame3PreGroupeDeDest1.CustomizationFormText = "esiFrame3PreGroupeDeDest1"
        ' This strip spans both columns across the full 1023 width. Its 3 x 3 minimum keeps a
        ' 3-pixel gap above the two groups, which is why the groups and the splitter all start at
        ' y = 3.
        esiFrame3PreGroupeDeDest1.Location = New System.Drawing.Point(0, 0)
        esiFrame3PreGroupeDeDest1.MinSize = New System.Drawing.Size(3, 3)
        esiFrame3PreGroupeDeDest1.Name = "esiFrame3PreGroupeDeDest1"
        esiFrame3PreGroupeDeDest1.Size = New System.Drawing.Size(1023, 3)
        esiFrame3PreGroupeDeDest1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3PreGroupeDeDest1.Text = "esiFrame3PreGroupeDeDest1"
        esiFrame3PreGroupeDeDest1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgFrame3PreGroupeDeDestDetailDuVirement
        '
        lcgFrame3PreGroupeDeDestDetailDuVirement.CustomizationFormText = "Détail du virement sélectionné"
        ' By Location, the seven entries stack as compte bancaire 0, RIB 24, montant 48, blank row
        ' 72, libellé 96, référence 120, then the nested Automatisation group at 144. That group's
        ' 154-pixel height brings the content to 298 of the group's 332, leaving 34 pixels for the
        ' group's own caption and padding.
        lcgFrame3PreGroupeDeDestDetailDuVirement.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3PreGroupeDeDestMontant, lciFrame3PreGroupeDeDestEquivalent, lciFrame3PreGroupeDeDestCompteBancaire, lciFrame3PreGroupeDeDestRIB, lcgFrame3PreGroupeDeDestAutomatisation, lciFrame3PreGroupeDeDestLibelle, lciFrame3PreGroupeDeDestReference})
        lcgFrame3PreGroupeDeDestDetailDuVirement.Location = New System.Drawing.Point(512, 3)
        lcgFrame3PreGroupeDeDestDetailDuVirement.Name = "lcgFrame3PreGroupeDeDestDetailDuVirement"
        ' DevExpress Padding takes left, right, top, bottom. This gives 9 pixels on each side and
        ' 1 pixel above and below, and the three titled groups all use the same values.
        lcgFrame3PreGroupeDeDestDetailDuVirement.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcgFrame3PreGroupeDeDestDetailDuVirement.Size = New System.Drawing.Size(511, 332)
        ' This Text is the title shown above the group; the differing CustomizationFormText above
        ' appears only in the customization form.
        lcgFrame3PreGroupeDeDestDetailDuVirement.Text = "Détail du prélèvement lié au destinataire du groupe"
        '
        'lciFrame3PreGroupeDeDestMontant
        '
        lciFrame3PreGroupeDeDestMontant.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3PreGroupeDeDestMontant.AppearanceItemCaption.Options.UseFont = True
        lciFrame3PreGroupeDeDestMontant.Control = lblFrame3PreGroupeDeDestMontant
        lciFrame3PreGroupeDeDestMontant.CustomizationFormText = "Montant :"
        lciFrame3PreGroupeDeDestMontant.Location = New System.Drawing.Point(0, 48)
        lciFrame3PreGroupeDeDestMontant.MaxSize = New System.Drawing.Size(0, 24)
        ' Right-column rows cannot shrink below 285 pixels. With the fixed 170-pixel caption
        ' column, that leaves at least 115 pixels for the value.
        lciFrame3PreGroupeDeDestMontant.MinSize = New System.Drawing.Size(285, 24)
        lciFrame3PreGroupeDeDestMontant.Name = "lciFrame3PreGroupeDeDestMontant"
        lciFrame3PreGroupeDeDestMontant.Size = New System.Drawing.Size(487, 24)
        lciFrame3PreGroupeDeDestMontant.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PreGroupeDeDestMontant.Text = "Montant :"
        lciFrame3PreGroupeDeDestMontant.TextSize = New System.Drawing.Size(170, 13)
        '
        'lciFrame3PreGroupeDeDestEquivalent
        '
        lciFrame3PreGroupeDeDestEquivalent.Control = lblFrame3PreGroupeDeDestEquivalent
        ' The caption is a single space and the bold-font pair is omitted, so no label shows.
        ' TextSize still reserves the 170-pixel caption column, which keeps this value aligned
        ' under Montant's.
        lciFrame3PreGroupeDeDestEquivalent.CustomizationFormText = " "
        lciFrame3PreGroupeDeDestEquivalent.Location = New System.Drawing.Point(0, 72)
        lciFrame3PreGroupeDeDestEquivalent.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3PreGroupeDeDestEquivalent.MinSize = New System.Drawing.Size(285, 24)
        lciFrame3PreGroupeDeDestEquivalent.Name = "lciFrame3PreGroupeDeDestEquivalent"
        lciFrame3PreGroupeDeDestEquivalent.Size = New System.Drawing.Size(487, 24)
        lciFrame3PreGroupeDeDestEquivalent.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PreGroupeDeDestEquivalent.Text = " "
        lciFrame3PreGroupeDeDestEquivalent.TextSize = New System.Drawing.Size(170, 13)
        '
        'lciFrame3PreGroupeDeDestCompteBancaire
        '
        lciFrame3PreGroupeDeDestCompteBancaire.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3PreGroupeDeDestCompteBancaire.AppearanceItemCaption.Options.UseFont = True
        lciFrame3PreGroupeDeDestCompteBancaire.Control = lblFrame3PreGroupeDeDestCompteBancaire
        lciFrame3PreGroupeDeDestCompteBancaire.CustomizationFormText = "Compte bancaire"
        lciFrame3PreGroupeDeDestCompteBancaire.Location = New System.Drawing.Point(0, 0)
        lciFrame3PreGroupeDeDestCompteBancaire.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3PreGroupeDeDestCompteBancaire.MinSize = New System.Drawing.Size(285, 24)
        lciFrame3PreGroupeDeDestCompteBancaire.Name = "lciFrame3PreGroupeDeDestCompteBancaire"
        lciFrame3PreGroupeDeDestCompteBancaire.Size = New System.Drawing.Size(487, 24)
        lciFrame3PreGroupeDeDestCompteBancaire.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' The visible caption ends with " :" like its neighbours, while CustomizationFormText
        ' lacks the colon; only Text reaches the screen.
        lciFrame3PreGroupeDeDestCompteBancaire.Text = "Compte bancaire :"
        lciFrame3PreGroupeDeDestCompteBancaire.TextSize = New System.Drawing.Size(170, 13)
        '
        'lciFrame3PreGroupeDeDestRIB
        '
        lciFrame3PreGroupeDeDestRIB.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3PreGroupeDeDestRIB.AppearanceItemCaption.Options.UseFont = True
        lciFrame3PreGroupeDeDestRIB.Control = lblFrame3PreGroupeDeDestRIB
        lciFrame3PreGroupeDeDestRIB.CustomizationFormText = "RIB :"
        lciFrame3PreGroupeDeDestRIB.Location = New System.Drawing.Point(0, 24)
        lciFrame3PreGroupeDeDestRIB.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3PreGroupeDeDestRIB.MinSize = New System.Drawing.Size(285, 24)
        lciFrame3PreGroupeDeDestRIB.Name = "lciFrame3PreGroupeDeDestRIB"
        lciFrame3PreGroupeDeDestRIB.Size = New System.Drawing.Size(487, 24)
        lciFrame3PreGroupeDeDestRIB.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PreGroupeDeDestRIB.Text = "RIB :"
        lciFrame3PreGroupeDeDestRIB.TextSize = New System.Drawing.Size(170, 13)
        '
        'lcgFrame3PreGroupeDeDestAutomatisation
        '
        lcgFrame3PreGroupeDeDestAutomatisation.CustomizationFormText = "Automatisation"
        ' Five rows at y 0, 24, 48, 72 and 96 give 120 pixels of content inside this 154-pixel
        ' group. The group itself sits at y = 144 in its parent, directly under Référence at 120 +
        ' 24.
        lcgFrame3PreGroupeDeDestAutomatisation.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3PreGroupeDeDestPeriodicite, lciFrame3PreGroupeDeDestDatePremierPrel, lciFrame3PreGroupeDeDestPrelPermanent, lciFrame3PreGroupeDeDestNbDePrel, lciFrame3PreGroupeDeDestDateDernierPrel})
        lcgFrame3PreGroupeDeDestAutomatisation.Location = New System.Drawing.Point(0, 144)
        lcgFrame3PreGroupeDeDestAutomatisation.Name = "lcgFrame3PreGroupeDeDestAutomatisation"
        lcgFrame3PreGroupeDeDestAutomatisation.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcgFrame3PreGroupeDeDestAutomatisation.Size = New System.Drawing.Size(487, 154)
        lcgFrame3PreGroupeDeDestAutomatisation.Text = "Automatisation"
        '
        'lciFrame3PreGroupeDeDestPeriodicite
        '
        lciFrame3PreGroupeDeDestPeriodicite.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3PreGroupeDeDestPeriodicite.AppearanceItemCaption.Options.UseFont = True
        lciFrame3PreGroupeDeDestPeriodicite.Control = lblFrame3PreGroupeDeDestPeriodicite
        lciFrame3PreGroupeDeDestPeriodicite.CustomizationFormText = "Périodicité :"
        lciFrame3PreGroupeDeDestPeriodicite.Location = New System.Drawing.Point(0, 0)
        lciFrame3PreGroupeDeDestPeriodicite.MaxSize = New System.Drawing.Size(0, 24)
        ' Scheduling rows may narrow to 210, below the 285 of the rows around their group. That
        ' leaves 40 pixels for the value beside the 170-pixel caption.
        lciFrame3PreGroupeDeDestPeriodicite.MinSize = New System.Drawing.Size(210, 24)
        lciFrame3PreGroupeDeDestPeriodicite.Name = "lciFrame3PreGroupeDeDestPeriodicite"
        ' Each nesting level removes 24 pixels of width: the outer group is 511, its rows and the
        ' Automatisation group are 487, and the rows inside Automatisation are 463.
        lciFrame3PreGroupeDeDestPeriodicite.Size = New System.Drawing.Size(463, 24)
        lciFrame3PreGroupeDeDestPeriodicite.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PreGroupeDeDestPeriodicite.Text = "Périodicité :"
        lciFrame3PreGroupeDeDestPeriodicite.TextSize = New System.Drawing.Size(170, 13)
        '
        'lciFrame3PreGroupeDeDestDatePremierPrel
        '
        lciFrame3PreGroupeDeDestDatePremierPrel.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3PreGroupeDeDestDatePremierPrel.AppearanceItemCaption.Options.UseFont = True
        lciFrame3PreGroupeDeDestDatePremierPrel.Control = lblFrame3PreGroupeDeDestDatePremierPrel
        lciFrame3PreGroupeDeDestDatePremierPrel.CustomizationFormText = "Date du 1er prélèvement :"
        lciFrame3PreGroupeDeDestDatePremierPrel.Location = New System.Drawing.Point(0, 24)
        lciFrame3PreGroupeDeDestDatePremierPrel.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3PreGroupeDeDestDatePremierPrel.MinSize = New System.Drawing.Size(210, 24)
        lciFrame3PreGroupeDeDestDatePremierPrel.Name = "lciFrame3PreGroupeDeDestDatePremierPrel"
        lciFrame3PreGroupeDeDestDatePremierPrel.Size = New System.Drawing.Size(463, 24)
        lciFrame3PreGroupeDeDestDatePremierPrel.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PreGroupeDeDestDatePremierPrel.Text = "Date du 1er prélèvement :"
        lciFrame3PreGroupeDeDestDatePremierPrel.TextSize = New System.Drawing.Size(170, 13)
        '
        'lciFrame3PreGroupeDeDestPrelPermanent
        '
        lciFrame3PreGroupeDeDestPrelPermanent.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3PreGroupeDeDestPrelPermanent.AppearanceItemCaption.Options.UseFont = True
        lciFrame3PreGroupeDeDestPrelPermanent.Control = lblFrame3PreGroupeDeDestPrelPermanent
        lciFrame3PreGroupeDeDestPrelPermanent.CustomizationFormText = "Prélèvement permanent :"
        lciFrame3PreGroupeDeDestPrelPermanent.Location = New System.Drawing.Point(0, 48)
        lciFrame3PreGroupeDeDestPrelPermanent.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3PreGroupeDeDestPrelPermanent.MinSize = New System.Drawing.Size(210, 24)
        lciFrame3PreGroupeDeDestPrelPermanent.Name = "lciFrame3PreGroupeDeDestPrelPermanent"
        lciFrame3PreGroupeDeDestPrelPermanent.Size = New System.Drawing.Size(463, 24)
        lciFrame3PreGroupeDeDestPrelPermanent.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PreGroupeDeDestPrelPermanent.Text = "Prélèvement permanent :"
        lciFrame3PreGroupeDeDestPrelPermanent.TextSize = New System.Drawing.Size(170, 13)
        '
        'lciFrame3PreGroupeDeDestNbDePrel
        '
        lciFrame3PreGroupeDeDestNbDePrel.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3PreGroupeDeDestNbDePrel.AppearanceItemCaption.Options.UseFont = True
        ' This item, captioned as the count of remaining direct debits, is bound to
        ' lblFrame3PreGroupeDeDestNbDeDest. Writing that value must therefore target the NbDeDest
        ' label, whatever the suffix suggests.
        lciFrame3PreGroupeDeDestNbDePrel.Control = lblFrame3PreGroupeDeDestNbDeDest
        lciFrame3PreGroupeDeDestNbDePrel.CustomizationFormText = "Nb de prélèvements restant :"
        lciFrame3PreGroupeDeDestNbDePrel.Location = New System.Drawing.Point(0, 72)
        lciFrame3PreGroupeDeDestNbDePrel.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3PreGroupeDeDestNbDePrel.MinSize = New System.Drawing.Size(210, 24)
        lciFrame3PreGroupeDeDestNbDePrel.Name = "lciFrame3PreGroupeDeDestNbDePrel"
        lciFrame3PreGroupeDeDestNbDePrel.Size = New System.Drawing.Size(463, 24)
        lciFrame3PreGroupeDeDestNbDePrel.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PreGroupeDeDestNbDePrel.Text = "Nb de prélèvements restant :"
        lciFrame3PreGroupeDeDestNbDePrel.TextSize = New System.Drawing.Size(170, 13)
        '
        'lciFrame3PreGroupeDeDestDateDernierPrel
        '
        lciFrame3PreGroupeDeDestDateDernierPrel.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3PreGroupeDeDestDateDernierPrel.AppearanceItemCaption.Options.UseFont = True
        lciFrame3PreGroupeDeDestDateDernierPrel.Control = lblFrame3PreGroupeDeDestDateDernierPrel
        lciFrame3PreGroupeDeDestDateDernierPrel.CustomizationFormText = "Date du dernier prélèvement :"
        lciFrame3PreGroupeDeDestDateDernierPrel.Location = New System.Drawing.Point(0, 96)
        lciFrame3PreGroupeDeDestDateDernierPrel.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3PreGroupeDeDestDateDernierPrel.MinSize = New System.Drawing.Size(210, 24)
        lciFrame3PreGroupeDeDestDateDernierPrel.Name = "lciFrame3PreGroupeDeDestDateDernierPrel"
        lciFrame3PreGroupeDeDestDateDernierPrel.Size = New System.Drawing.Size(463, 24)
        lciFrame3PreGroupeDeDestDateDernierPrel.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PreGroupeDeDestDateDernierPrel.Text = "Date du dernier prélèvement :"
        lciFrame3PreGroupeDeDestDateDernierPrel.TextSize = New System.Drawing.Size(170, 13)
        '
        'lciFrame3PreGroupeDeDestReference
        '
        lciFrame3PreGroupeDeDestReference.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3PreGroupeDeDestReference.AppearanceItemCaption.Options.UseFont = True
        lciFrame3PreGroupeDeDestReference.Control = lblFrame3PreGroupeDeDestReference
        lciFrame3PreGroupeDeDestReference.CustomizationFormText = "Référence :"
        lciFrame3PreGroupeDeDestReference.Location = New System.Drawing.Point(0, 120)
        lciFrame3PreGroupeDeDestReference.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3PreGroupeDeDestReference.MinSize = New System.Drawing.Size(285, 24)
        lciFrame3PreGroupeDeDestReference.Name = "lciFrame3PreGroupeDeDestReference"
        lciFrame3PreGroupeDeDestReference.Size = New System.Drawing.Size(487, 24)
        lciFrame3PreGroupeDeDestReference.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PreGroupeDeDestReference.Text = "Référence :"
        lciFrame3PreGroupeDeDestReference.TextSize = New System.Drawing.Size(170, 13)
        '
        'lcgFrame3PreGroupeDeDestDetailDuDest
        '
        lcgFrame3PreGroupeDeDestDetailDuDest.CustomizationFormText = "Détail du bénéficiaire lié au virement sélectionné"
        ' Seven rows from 0 to 144 in 24-pixel steps fill 168 of this group's 202 pixels. In order
        ' they are code, nom, adresse, blank complément, CP-ville, téléphone and e-mail.
        lcgFrame3PreGroupeDeDestDetailDuDest.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3PreGroupeDeDestCodeDest, lciFrame3PreGroupeDeDestNom, lciFrame3PreGroupeDeDestAdresse, lciFrame3PreGroupeDeDestComplement, lciFrame3PreGroupeDeDestCpVille, lciFrame3PreGroupeDeDestTelephone, lciFrame3PreGroupeDeDestEmail})
        lcgFrame3PreGroupeDeDestDetailDuDest.Location = New System.Drawing.Point(0, 3)
        lcgFrame3PreGroupeDeDestDetailDuDest.Name = "lcgFrame3PreGroupeDeDestDetailDuDest"
        lcgFrame3PreGroupeDeDestDetailDuDest.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        ' Rows are 483 wide, 507 − 24, following the same per-level width reduction as the right
        ' column.
        lcgFrame3PreGroupeDeDestDetailDuDest.Size = New System.Drawing.Size(507, 202)
        ' The title shown comes from this Text, not from the differing CustomizationFormText
        ' above, which only the customization form lists.
        lcgFrame3PreGroupeDeDestDetailDuDest.Text = "Détail du destinataire sélectionné"
        '
        'lciFrame3PreGroupeDeDestCodeDest
        '
        lciFrame3PreGroupeDeDestCodeDest.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3PreGroupeDeDestCodeDest.AppearanceItemCaption.Options.UseFont = True
        lciFrame3PreGroupeDeDestCodeDest.Control = lblFrame3PreGroupeDeDestCodeDest
        lciFrame3PreGroupeDeDestCodeDest.CustomizationFormText = "Code bénéficiaire :"
        lciFrame3PreGroupeDeDestCodeDest.Location = New System.Drawing.Point(0, 0)
        lciFrame3PreGroupeDeDestCodeDest.MaxSize = New System.Drawing.Size(0, 24)
        ' Left-column rows keep at least 300 pixels, which leaves 130 for the value next to the
        ' 170-pixel caption.
        lciFrame3PreGroupeDeDestCodeDest.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3PreGroupeDeDestCodeDest.Name = "lciFrame3PreGroupeDeDestCodeDest"
        lciFrame3PreGroupeDeDestCodeDest.Size = New System.Drawing.Size(483, 24)
        lciFrame3PreGroupeDeDestCodeDest.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' The on-screen caption reads "Code destinataire :", while CustomizationFormText says
        ' "Code bénéficiaire :"; only Text is displayed.
        lciFrame3PreGroupeDeDestCodeDest.Text = "Code destinataire :"
        lciFrame3PreGroupeDeDestCodeDest.TextSize = New System.Drawing.Size(170, 13)
        '
        'lciFrame3PreGroupeDeDestNom
        '
        lciFrame3PreGroupeDeDestNom.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3PreGroupeDeDestNom.AppearanceItemCaption.Options.UseFont = True
        lciFrame3PreGroupeDeDestNom.Control = lblFrame3PreGroupeDeDestNom
        lciFrame3PreGroupeDeDestNom.CustomizationFormText = "Nom ou raison sociale :"
        lciFrame3PreGroupeDeDestNom.Location = New System.Drawing.Point(0, 24)
        lciFrame3PreGroupeDeDestNom.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3PreGroupeDeDestNom.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3PreGroupeDeDestNom.Name = "lciFrame3PreGroupeDeDestNom"
        lciFrame3PreGroupeDeDestNom.Size = New System.Drawing.Size(483, 24)
        lciFrame3PreGroupeDeDestNom.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PreGroupeDeDestNom.Text = "Nom ou raison sociale :"
        lciFrame3PreGroupeDeDestNom.TextSize = New System.Drawing.Size(170, 13)
        '
        'lciFrame3PreGroupeDeDestAdresse
        '
        lciFrame3PreGroupeDeDestAdresse.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3PreGroupeDeDestAdresse.AppearanceItemCaption.Options.UseFont = True
        lciFrame3PreGroupeDeDestAdresse.Control = lblFrame3PreGroupeDeDestAdresse
        lciFrame3PreGroupeDeDestAdresse.CustomizationFormText = "Adresse :"
        lciFrame3PreGroupeDeDestAdresse.Location = New System.Drawing.Point(0, 48)
        lciFrame3PreGroupeDeDestAdresse.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3PreGroupeDeDestAdresse.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3PreGroupeDeDestAdresse.Name = "lciFrame3PreGroupeDeDestAdresse"
        lciFrame3PreGroupeDeDestAdresse.Size = New System.Drawing.Size(483, 24)
        lciFrame3PreGroupeDeDestAdresse.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PreGroupeDeDestAdresse.Text = "Adresse :"
        lciFrame3PreGroupeDeDestAdresse.TextSize = New System.Drawing.Size(170, 13)
        '
        'lciFrame3PreGroupeDeDestComplement
        '
        lciFrame3PreGroupeDeDestComplement.Control = lblFrame3PreGroupeDeDestComplement
        ' This row is a blank-caption continuation under Adresse at y = 72, aligned by the
        ' reserved 170-pixel caption column like the Equivalent row.
        lciFrame3PreGroupeDeDestComplement.CustomizationFormText = " "
        lciFrame3PreGroupeDeDestComplement.Location = New System.Drawing.Point(0, 72)
        lciFrame3PreGroupeDeDestComplement.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3PreGroupeDeDestComplement.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3PreGroupeDeDestComplement.Name = "lciFrame3PreGroupeDeDestComplement"
        lciFrame3PreGroupeDeDestComplement.Size = New System.Drawing.Size(483, 24)
        lciFrame3PreGroupeDeDestComplement.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PreGroupeDeDestComplement.Text = " "
        lciFrame3PreGroupeDeDestComplement.TextSize = New System.Drawing.Size(170, 13)
        '
        'lciFrame3PreGroupeDeDestCpVille
        '
        lciFrame3PreGroupeDeDestCpVille.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3PreGroupeDeDestCpVille.AppearanceItemCaption.Options.UseFont = True
        lciFrame3PreGroupeDeDestCpVille.Control = lblFrame3PreGroupeDeDestCpVille
        lciFrame3PreGroupeDeDestCpVille.CustomizationFormText = "CP - Ville :"
        lciFrame3PreGroupeDeDestCpVille.Location = New System.Drawing.Point(0, 96)
        lciFrame3PreGroupeDeDestCpVille.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3PreGroupeDeDestCpVille.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3PreGroupeDeDestCpVille.Name = "lciFrame3PreGroupeDeDestCpVille"
        lciFrame3PreGroupeDeDestCpVille.Size = New System.Drawing.Size(483, 24)
        lciFrame3PreGroupeDeDestCpVille.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PreGroupeDeDestCpVille.Text = "CP - Ville :"
        lciFrame3PreGroupeDeDestCpVille.TextSize = New System.Drawing.Size(170, 13)
        '
        'lciFrame3PreGroupeDeDestTelephone
        '
        lciFrame3PreGroupeDeDestTelephone.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3PreGroupeDeDestTelephone.AppearanceItemCaption.Options.UseFont = True
        lciFrame3PreGroupeDeDestTelephone.Control = lblFrame3PreGroupeDeDestTelephone
        lciFrame3PreGroupeDeDestTelephone.CustomizationFormText = "Téléphone :"
        lciFrame3PreGroupeDeDestTelephone.Location = New System.Drawing.Point(0, 120)
        lciFrame3PreGroupeDeDestTelephone.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3PreGroupeDeDestTelephone.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3PreGroupeDeDestTelephone.Name = "lciFrame3PreGroupeDeDestTelephone"
        lciFrame3PreGroupeDeDestTelephone.Size = New System.Drawing.Size(483, 24)
        lciFrame3PreGroupeDeDestTelephone.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PreGroupeDeDestTelephone.Text = "Téléphone :"
        lciFrame3PreGroupeDeDestTelephone.TextSize = New System.Drawing.Size(170, 13)
        '
        'lciFrame3PreGroupeDeDestEmail
        '
        lciFrame3PreGroupeDeDestEmail.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3PreGroupeDeDestEmail.AppearanceItemCaption.Options.UseFont = True
        ' The item is spelled Email but binds lblFrame3PreGroupeDeDestEMail with a capital M; both
        ' names must be kept as they are.
        lciFrame3PreGroupeDeDestEmail.Control = lblFrame3PreGroupeDeDestEMail
        lciFrame3PreGroupeDeDestEmail.CustomizationFormText = "E-mail :"
        lciFrame3PreGroupeDeDestEmail.Location = New System.Drawing.Point(0, 144)
        lciFrame3PreGroupeDeDestEmail.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3PreGroupeDeDestEmail.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3PreGroupeDeDestEmail.Name = "lciFrame3PreGroupeDeDestEmail"
        lciFrame3PreGroupeDeDestEmail.Size = New System.Drawing.Size(483, 24)
        lciFrame3PreGroupeDeDestEmail.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PreGroupeDeDestEmail.Text = "E-mail :"
        lciFrame3PreGroupeDeDestEmail.TextSize = New System.Drawing.Size(170, 13)
        '
        'pcFrame3PreGroupeDeDest
        '
        pcFrame3PreGroupeDeDest.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The layout control is the panel's only child and fills it. The borderless panel in turn
        ' fills the host, so the whole grid resizes with kpFrame3_43.
        pcFrame3PreGroupeDeDest.Controls.Add(lcFrame3PreGroupeDeDest)
        pcFrame3PreGroupeDeDest.Dock = System.Windows.Forms.DockStyle.Fill
        pcFrame3PreGroupeDeDest.Location = New System.Drawing.Point(0, 0)
        pcFrame3PreGroupeDeDest.Name = "pcFrame3PreGroupeDeDest"
        pcFrame3PreGroupeDeDest.Size = New System.Drawing.Size(1023, 337)
        pcFrame3PreGroupeDeDest.TabIndex = 23
        '
        'gfrmMainForm.kpFrame3_43
        '
        gfrmMainForm.kpFrame3_43.Controls.Add(pcFrame3PreGroupeDeDest)

        ' The panel has just been added to kpFrame3_43 while layout was still suspended. EndInit
        ' now runs in the same order as BeginInit, letting each component apply the properties it
        ' deferred.
        CType(lciFrame3PreGroupeDeDestLibelle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcFrame3PreGroupeDeDest, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(False) re-enables layout on the layout control without forcing an immediate
        ' pass. The pass is triggered by the panel and host resumes below, which pass True.
        lcFrame3PreGroupeDeDest.ResumeLayout(False)
        CType(lcgFrame3PreGroupeDeDest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3PreGroupeDeDest3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(siFrame3PreGroupeDeDest1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3PreGroupeDeDest2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3PreGroupeDeDest1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3PreGroupeDeDestDetailDuVirement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PreGroupeDeDestMontant, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PreGroupeDeDestEquivalent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PreGroupeDeDestCompteBancaire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PreGroupeDeDestRIB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3PreGroupeDeDestAutomatisation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PreGroupeDeDestPeriodicite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PreGroupeDeDestDatePremierPrel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PreGroupeDeDestPrelPermanent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PreGroupeDeDestNbDePrel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PreGroupeDeDestDateDernierPrel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PreGroupeDeDestReference, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3PreGroupeDeDestDetailDuDest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PreGroupeDeDestCodeDest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PreGroupeDeDestNom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PreGroupeDeDestAdresse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PreGroupeDeDestComplement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PreGroupeDeDestCpVille, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PreGroupeDeDestTelephone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PreGroupeDeDestEmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcFrame3PreGroupeDeDest, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) forces the pending layout of the panel first, so its docked layout
        ' control picks up the panel's real size before the host lays out.
        pcFrame3PreGroupeDeDest.ResumeLayout(True)
        ' The host is resumed last with an immediate layout, which sizes the newly added panel to
        ' kpFrame3_43 and the grid inside it along with it.
        gfrmMainForm.kpFrame3_43.ResumeLayout(True)

    End Sub

End Module
