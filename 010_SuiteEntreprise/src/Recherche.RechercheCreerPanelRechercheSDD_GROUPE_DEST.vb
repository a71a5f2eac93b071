' Builds the SEPA direct-debit recipient-group search panel in code and mounts it on
' gfrmMainForm.kpSelection_SDD4. The single method first creates every editor and layout object
' into module-level fields. It puts them in initialization and suspended-layout mode, sets their
' position, size, caption and input limits, and binds each editor to a layout item. The items
' belong to two groups: a borderless root, and a collapsible group holding three Min-to-Max range
' rows and an Activer button. The layout control goes into a borderless panel control, the panel
' goes into the host, and only then are EndInit and ResumeLayout called. The fields hold no
' controls until this runs; each further call replaces them with fresh controls and adds one more
' panel to the host, leaving earlier panels in place.
Partial Module Recherche

#Region "SEPA DIRECT DEBIT"

    '-- Groupe de destinataires SDD - Prélèvement européen
    Private Sub RechercheCreerPanelRechercheSDD_GROUPE_DEST()
        ' Each field receives a brand-new control on every call; nothing in this method disposes
        ' or detaches controls created by an earlier call, so those stay wherever they were added.
        lcselectionEuroPrelGroupesDeDest = New DevExpress.XtraLayout.LayoutControl
        ceselectionEuroPrelGroupesDeDestAfficherUniquement = New DevExpress.XtraEditors.CheckEdit
        ' The six range boxes come from ControlUtil.TextboxAlphaNum and are built in Max/Min pairs
        ' for bank, recipient code and name. They are configured identically apart from position,
        ' size, tab index and length limit.
        teselectionEuroPrelGroupesDeDestBanqueMax = New ControlUtil.TextboxAlphaNum
        teselectionEuroPrelGroupesDeDestBanqueMin = New ControlUtil.TextboxAlphaNum
        sbselectionEuroPrelGroupesDeDestBoutonActiver = New DevExpress.XtraEditors.SimpleButton
        teselectionEuroPrelGroupesDeDestCodeDestinataireMax = New ControlUtil.TextboxAlphaNum
        teselectionEuroPrelGroupesDeDestCodeDestinataireMin = New ControlUtil.TextboxAlphaNum
        teselectionEuroPrelGroupesDeDestNomMax = New ControlUtil.TextboxAlphaNum
        teselectionEuroPrelGroupesDeDestNomMin = New ControlUtil.TextboxAlphaNum
        ' The group selector is a Krypton combo box, not a DevExpress editor, so further down it
        ' gets no StyleController and no ISupportInitialize bracket.
        cboselectionEuroPrelGroupesDeDestGroupe = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        ' The LayoutControlGroup, LayoutControlItem and EmptySpaceItem objects created from here
        ' on hold no input themselves; they decide where the editors end up inside the layout
        ' control.
        lcgselectionEuroPrelGroupesDeDest = New DevExpress.XtraLayout.LayoutControlGroup
        lciselectionEuroPrelGroupesDeDestSelectionnezUnGroupe = New DevExpress.XtraLayout.LayoutControlItem
        esiselectionEuroPrelGroupesDeDest1 = New DevExpress.XtraLayout.EmptySpaceItem
        esiselectionEuroPrelGroupesDeDest3 = New DevExpress.XtraLayout.EmptySpaceItem
        ' This inner group becomes a child of the root group and owns the seven items of the range
        ' search area.
        lcgselectionEuroPrelGroupesDeDestRechercherVosDestinataires = New DevExpress.XtraLayout.LayoutControlGroup
        lciselectionEuroPrelGroupesDeDestCodeDestinataireMin = New DevExpress.XtraLayout.LayoutControlItem
        lciselectionEuroPrelGroupesDeDestCodeDestinataireMax = New DevExpress.XtraLayout.LayoutControlItem
        lciselectionEuroPrelGroupesDeDestBoutonAppliquer = New DevExpress.XtraLayout.LayoutControlItem
        lciselectionEuroPrelGroupesDeDestNomMax = New DevExpress.XtraLayout.LayoutControlItem
        lciselectionEuroPrelGroupesDeDestNomMin = New DevExpress.XtraLayout.LayoutControlItem
        lciselectionEuroPrelGroupesDeDestBanqueMin = New DevExpress.XtraLayout.LayoutControlItem
        lciselectionEuroPrelGroupesDeDestBanqueMax = New DevExpress.XtraLayout.LayoutControlItem
        lciselectionEuroPrelGroupesDeDestAfficherUniquement = New DevExpress.XtraLayout.LayoutControlItem
        ' Spacer 4 is created after the others but sits at the bottom of the left column; creation
        ' order does not affect placement, which comes from each item's Location and group
        ' membership.
        esiselectionEuroPrelGroupesDeDest4 = New DevExpress.XtraLayout.EmptySpaceItem
        ' The panel control is the outermost piece: it is what gets added to the host, with the
        ' layout control inside it.
        pcselectionEuroPrelGroupesDeDest = New DevExpress.XtraEditors.PanelControl
        ' Every DevExpress object is put in initialization mode before any property is set, so
        ' interdependent settings such as Root, Control and item sizes are not applied one at a
        ' time. Each BeginInit here has a matching EndInit at the end of the method.
        CType(lcselectionEuroPrelGroupesDeDest, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Layout is suspended as well, so the many Location and Size assignments below cause no
        ' intermediate layout passes.
        lcselectionEuroPrelGroupesDeDest.SuspendLayout()
        ' For the editors, the initialization bracket goes on their Properties object, where
        ' settings such as MaxLength and CharacterCasing are held, rather than on the editor
        ' itself.
        CType(ceselectionEuroPrelGroupesDeDestAfficherUniquement.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(teselectionEuroPrelGroupesDeDestBanqueMax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(teselectionEuroPrelGroupesDeDestBanqueMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(teselectionEuroPrelGroupesDeDestCodeDestinataireMax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(teselectionEuroPrelGroupesDeDestCodeDestinataireMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(teselectionEuroPrelGroupesDeDestNomMax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(teselectionEuroPrelGroupesDeDestNomMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The root group, the inner group, every layout item and every spacer are bracketed too,
        ' because their sizes and positions are only consistent once all of them are set.
        CType(lcgselectionEuroPrelGroupesDeDest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionEuroPrelGroupesDeDestSelectionnezUnGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionEuroPrelGroupesDeDest1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionEuroPrelGroupesDeDest3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgselectionEuroPrelGroupesDeDestRechercherVosDestinataires, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionEuroPrelGroupesDeDestCodeDestinataireMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionEuroPrelGroupesDeDestCodeDestinataireMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionEuroPrelGroupesDeDestBoutonAppliquer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionEuroPrelGroupesDeDestNomMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionEuroPrelGroupesDeDestNomMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionEuroPrelGroupesDeDestBanqueMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionEuroPrelGroupesDeDestBanqueMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionEuroPrelGroupesDeDestAfficherUniquement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionEuroPrelGroupesDeDest4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcselectionEuroPrelGroupesDeDest, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The panel and the host on the main form are suspended last, since the panel receives the
        ' layout control and the host receives the panel before layout resumes.
        pcselectionEuroPrelGroupesDeDest.SuspendLayout()
        ' kpSelection_SDD4 must already exist on gfrmMainForm when this runs; the method touches
        ' it here, again when adding the panel, and again when resuming layout.
        gfrmMainForm.kpSelection_SDD4.SuspendLayout()
        '
        'lcselectionEuroPrelGroupesDeDest
        '
        lcselectionEuroPrelGroupesDeDest.AllowCustomizationMenu = False
        ' The nine editors become children of the layout control. Their own Location values below
        ' are only starting points, since each is later bound to a layout item whose position and
        ' size govern the final placement.
        lcselectionEuroPrelGroupesDeDest.Controls.Add(ceselectionEuroPrelGroupesDeDestAfficherUniquement)
        lcselectionEuroPrelGroupesDeDest.Controls.Add(teselectionEuroPrelGroupesDeDestBanqueMax)
        lcselectionEuroPrelGroupesDeDest.Controls.Add(teselectionEuroPrelGroupesDeDestBanqueMin)
        lcselectionEuroPrelGroupesDeDest.Controls.Add(sbselectionEuroPrelGroupesDeDestBoutonActiver)
        lcselectionEuroPrelGroupesDeDest.Controls.Add(teselectionEuroPrelGroupesDeDestCodeDestinataireMax)
        lcselectionEuroPrelGroupesDeDest.Controls.Add(teselectionEuroPrelGroupesDeDestCodeDestinataireMin)
        lcselectionEuroPrelGroupesDeDest.Controls.Add(teselectionEuroPrelGroupesDeDestNomMax)
        lcselectionEuroPrelGroupesDeDest.Controls.Add(teselectionEuroPrelGroupesDeDestNomMin)
        ' The combo is added as a child like the DevExpress editors, so the layout control can
        ' place it through the Sélectionnez un groupe item.
        lcselectionEuroPrelGroupesDeDest.Controls.Add(cboselectionEuroPrelGroupesDeDestGroupe)
        ' Dock Fill makes the layout control take the whole panel, which itself fills the host;
        ' the 1063 by 128 size is therefore a starting size that follows the host.
        lcselectionEuroPrelGroupesDeDest.Dock = System.Windows.Forms.DockStyle.Fill
        lcselectionEuroPrelGroupesDeDest.Location = New System.Drawing.Point(0, 0)
        lcselectionEuroPrelGroupesDeDest.Name = "lcselectionEuroPrelGroupesDeDest"
        ' Root ties the layout control to the borderless group configured below; every layout item
        ' reaches the control only through this group tree.
        lcselectionEuroPrelGroupesDeDest.Root = lcgselectionEuroPrelGroupesDeDest
        lcselectionEuroPrelGroupesDeDest.Size = New System.Drawing.Size(1063, 128)
        lcselectionEuroPrelGroupesDeDest.TabIndex = 6
        lcselectionEuroPrelGroupesDeDest.Text = "lcselectionEuroPrelGroupesDeDest"
        '
        'ceselectionEuroPrelGroupesDeDestAfficherUniquement
        '
        ceselectionEuroPrelGroupesDeDestAfficherUniquement.Location = New System.Drawing.Point(2, 65)
        ceselectionEuroPrelGroupesDeDestAfficherUniquement.Name = "ceselectionEuroPrelGroupesDeDestAfficherUniquement"
        ' Text options are enabled so that word wrap applies: the long caption is split over lines
        ' to fit the 218 by 31 box instead of being cut off.
        ceselectionEuroPrelGroupesDeDestAfficherUniquement.Properties.Appearance.Options.UseTextOptions = True
        ceselectionEuroPrelGroupesDeDestAfficherUniquement.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        ceselectionEuroPrelGroupesDeDestAfficherUniquement.Properties.Caption = "Afficher uniquement les destinataires ayant des prélèvements SEPA auto."
        ceselectionEuroPrelGroupesDeDestAfficherUniquement.Size = New System.Drawing.Size(218, 31)
        ' StyleController points at the layout control, so the editor takes its look from the
        ' layout control's settings; the six range boxes and the button are set the same way.
        ceselectionEuroPrelGroupesDeDestAfficherUniquement.StyleController = lcselectionEuroPrelGroupesDeDest
        ' By TabIndex, focus runs combo 4, name 5 and 6, recipient code 7 and 8, button 9, bank 10
        ' and 11, checkbox 12, so the name row comes before the code row even though the code row
        ' is drawn above it.
        ceselectionEuroPrelGroupesDeDestAfficherUniquement.TabIndex = 12
        '
        'teselectionEuroPrelGroupesDeDestBanqueMax
        '
        teselectionEuroPrelGroupesDeDestBanqueMax.AutoriserCaractEspace = True
        ' The character options set here are identical on all six range boxes, so each Min and Max
        ' pair is configured alike.
        teselectionEuroPrelGroupesDeDestBanqueMax.AutoriserCaractNonAlphaNum = True
        teselectionEuroPrelGroupesDeDestBanqueMax.AutoriserCaractNonAlphaNumSEPA = False
        ' New String(-1) {} is an array whose upper bound is -1, that is, a String array of length
        ' zero, not Nothing.
        teselectionEuroPrelGroupesDeDestBanqueMax.AutoriserCaractSpeciaux = New String(-1) {}
        teselectionEuroPrelGroupesDeDestBanqueMax.CharacterCasing = Nothing
        ' Min boxes sit at x 332 and are 150 wide, Max boxes at x 500 and 144 wide, on rows y 32,
        ' 59 and 86. Those rows are 27 pixels apart, matching the 27-pixel item rows of the search
        ' group.
        teselectionEuroPrelGroupesDeDestBanqueMax.Location = New System.Drawing.Point(500, 86)
        teselectionEuroPrelGroupesDeDestBanqueMax.MaxLength = 0
        teselectionEuroPrelGroupesDeDestBanqueMax.Name = "teselectionEuroPrelGroupesDeDestBanqueMax"
        teselectionEuroPrelGroupesDeDestBanqueMax.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        ' On the editor's Properties, letters are forced to upper case; typing dupont shows
        ' DUPONT.
        teselectionEuroPrelGroupesDeDestBanqueMax.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        ' At most 35 characters are accepted in the bank boxes, so a 36th keystroke is refused.
        teselectionEuroPrelGroupesDeDestBanqueMax.Properties.MaxLength = 35
        teselectionEuroPrelGroupesDeDestBanqueMax.ReadOnlyTexte = False
        teselectionEuroPrelGroupesDeDestBanqueMax.Size = New System.Drawing.Size(144, 20)
        teselectionEuroPrelGroupesDeDestBanqueMax.StyleController = lcselectionEuroPrelGroupesDeDest
        teselectionEuroPrelGroupesDeDestBanqueMax.TabIndex = 11
        teselectionEuroPrelGroupesDeDestBanqueMax.TextAlign = ""
        '
        'teselectionEuroPrelGroupesDeDestBanqueMin
        '
        teselectionEuroPrelGroupesDeDestBanqueMin.AutoriserCaractEspace = True
        teselectionEuroPrelGroupesDeDestBanqueMin.AutoriserCaractNonAlphaNum = True
        teselectionEuroPrelGroupesDeDestBanqueMin.AutoriserCaractNonAlphaNumSEPA = False
        teselectionEuroPrelGroupesDeDestBanqueMin.AutoriserCaractSpeciaux = New String(-1) {}
        teselectionEuroPrelGroupesDeDestBanqueMin.CharacterCasing = Nothing
        teselectionEuroPrelGroupesDeDestBanqueMin.Location = New System.Drawing.Point(332, 86)
        teselectionEuroPrelGroupesDeDestBanqueMin.MaxLength = 0
        teselectionEuroPrelGroupesDeDestBanqueMin.Name = "teselectionEuroPrelGroupesDeDestBanqueMin"
        teselectionEuroPrelGroupesDeDestBanqueMin.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        teselectionEuroPrelGroupesDeDestBanqueMin.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        teselectionEuroPrelGroupesDeDestBanqueMin.Properties.MaxLength = 35
        teselectionEuroPrelGroupesDeDestBanqueMin.ReadOnlyTexte = False
        teselectionEuroPrelGroupesDeDestBanqueMin.Size = New System.Drawing.Size(150, 20)
        teselectionEuroPrelGroupesDeDestBanqueMin.StyleController = lcselectionEuroPrelGroupesDeDest
        teselectionEuroPrelGroupesDeDestBanqueMin.TabIndex = 10
        teselectionEuroPrelGroupesDeDestBanqueMin.TextAlign = ""
        '
        'sbselectionEuroPrelGroupesDeDestBoutonActiver
        '
        sbselectionEuroPrelGroupesDeDestBoutonActiver.Location = New System.Drawing.Point(648, 32)
        sbselectionEuroPrelGroupesDeDestBoutonActiver.Name = "sbselectionEuroPrelGroupesDeDestBoutonActiver"
        sbselectionEuroPrelGroupesDeDestBoutonActiver.Size = New System.Drawing.Size(87, 31)
        sbselectionEuroPrelGroupesDeDestBoutonActiver.StyleController = lcselectionEuroPrelGroupesDeDest
        sbselectionEuroPrelGroupesDeDestBoutonActiver.TabIndex = 9
        sbselectionEuroPrelGroupesDeDestBoutonActiver.Text = "Activer"
        '
        'teselectionEuroPrelGroupesDeDestCodeDestinataireMax
        '
        teselectionEuroPrelGroupesDeDestCodeDestinataireMax.AutoriserCaractEspace = True
        teselectionEuroPrelGroupesDeDestCodeDestinataireMax.AutoriserCaractNonAlphaNum = True
        teselectionEuroPrelGroupesDeDestCodeDestinataireMax.AutoriserCaractNonAlphaNumSEPA = False
        teselectionEuroPrelGroupesDeDestCodeDestinataireMax.AutoriserCaractSpeciaux = New String(-1) {}
        teselectionEuroPrelGroupesDeDestCodeDestinataireMax.CharacterCasing = Nothing
        teselectionEuroPrelGroupesDeDestCodeDestinataireMax.Location = New System.Drawing.Point(500, 32)
        teselectionEuroPrelGroupesDeDestCodeDestinataireMax.MaxLength = 0
        teselectionEuroPrelGroupesDeDestCodeDestinataireMax.Name = "teselectionEuroPrelGroupesDeDestCodeDestinataireMax"
        teselectionEuroPrelGroupesDeDestCodeDestinataireMax.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        teselectionEuroPrelGroupesDeDestCodeDestinataireMax.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        ' Recipient-code and name boxes accept up to 70 characters, twice the 35 allowed in the
        ' bank boxes.
        teselectionEuroPrelGroupesDeDestCodeDestinataireMax.Properties.MaxLength = 70
        teselectionEuroPrelGroupesDeDestCodeDestinataireMax.ReadOnlyTexte = False
        teselectionEuroPrelGroupesDeDestCodeDestinataireMax.Size = New System.Drawing.Size(144, 20)
        teselectionEuroPrelGroupesDeDestCodeDestinataireMax.StyleController = lcselectionEuroPrelGroupesDeDest
        teselectionEuroPrelGroupesDeDestCodeDestinataireMax.TabIndex = 8
        teselectionEuroPrelGroupesDeDestCodeDestinataireMax.TextAlign = ""
        '
        'teselectionEuroPrelGroupesDeDestCodeDestinataireMin
        '
        teselectionEuroPrelGroupesDeDestCodeDestinataireMin.AutoriserCaractEspace = True
        teselectionEuroPrelGroupesDeDestCodeDestinataireMin.AutoriserCaractNonAlphaNum = True
        teselectionEuroPrelGroupesDeDestCodeDestinataireMin.AutoriserCaractNonAlphaNumSEPA = False
        teselectionEuroPrelGroupesDeDestCodeDestinataireMin.AutoriserCaractSpeciaux = New String(-1) {}
        teselectionEuroPrelGroupesDeDestCodeDestinataireMin.CharacterCasing = Nothing
        teselectionEuroPrelGroupesDeDestCodeDestinataireMin.Location = New System.Drawing.Point(332, 32)
        teselectionEuroPrelGroupesDeDestCodeDestinataireMin.MaxLength = 0
        teselectionEuroPrelGroupesDeDestCodeDestinataireMin.Name = "teselectionEuroPrelGroupesDeDestCodeDestinataireMin"
        teselectionEuroPrelGroupesDeDestCodeDestinataireMin.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        teselectionEuroPrelGroupesDeDestCodeDestinataireMin.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        teselectionEuroPrelGroupesDeDestCodeDestinataireMin.Properties.MaxLength = 70
        teselectionEuroPrelGroupesDeDestCodeDestinataireMin.ReadOnlyTexte = False
        teselectionEuroPrelGroupesDeDestCodeDestinataireMin.Size = New System.Drawing.Size(150, 20)
        teselectionEuroPrelGroupesDeDestCodeDestinataireMin.StyleController = lcselectionEuroPrelGroupesDeDest
        teselectionEuroPrelGroupesDeDestCodeDestinataireMin.TabIndex = 7
        teselectionEuroPrelGroupesDeDestCodeDestinataireMin.TextAlign = ""
        '
        'teselectionEuroPrelGroupesDeDestNomMax
        '
        teselectionEuroPrelGroupesDeDestNomMax.AutoriserCaractEspace = True
        teselectionEuroPrelGroupesDeDestNomMax.AutoriserCaractNonAlphaNum = True
        teselectionEuroPrelGroupesDeDestNomMax.AutoriserCaractNonAlphaNumSEPA = False
        teselectionEuroPrelGroupesDeDestNomMax.AutoriserCaractSpeciaux = New String(-1) {}
        teselectionEuroPrelGroupesDeDestNomMax.CharacterCasing = Nothing
        teselectionEuroPrelGroupesDeDestNomMax.Location = New System.Drawing.Point(500, 59)
        teselectionEuroPrelGroupesDeDestNomMax.MaxLength = 0
        teselectionEuroPrelGroupesDeDestNomMax.Name = "teselectionEuroPrelGroupesDeDestNomMax"
        teselectionEuroPrelGroupesDeDestNomMax.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        teselectionEuroPrelGroupesDeDestNomMax.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        teselectionEuroPrelGroupesDeDestNomMax.Properties.MaxLength = 70
        teselectionEuroPrelGroupesDeDestNomMax.ReadOnlyTexte = False
        teselectionEuroPrelGroupesDeDestNomMax.Size = New System.Drawing.Size(144, 20)
        teselectionEuroPrelGroupesDeDestNomMax.StyleController = lcselectionEuroPrelGroupesDeDest
        teselectionEuroPrelGroupesDeDestNomMax.TabIndex = 6
        teselectionEuroPrelGroupesDeDestNomMax.TextAlign = ""
        '
        'teselectionEuroPrelGroupesDeDestNomMin
        '
        teselectionEuroPrelGroupesDeDestNomMin.AutoriserCaractEspace = True
        teselectionEuroPrelGroupesDeDestNomMin.AutoriserCaractNonAlphaNum = True
        teselectionEuroPrelGroupesDeDestNomMin.AutoriserCaractNonAlphaNumSEPA = False
        teselectionEuroPrelGroupesDeDestNomMin.AutoriserCaractSpeciaux = New String(-1) {}
        teselectionEuroPrelGroupesDeDestNomMin.CharacterCasing = Nothing
        teselectionEuroPrelGroupesDeDestNomMin.Location = New System.Drawing.Point(332, 59)
        teselectionEuroPrelGroupesDeDestNomMin.MaxLength = 0
        teselectionEuroPrelGroupesDeDestNomMin.Name = "teselectionEuroPrelGroupesDeDestNomMin"
        teselectionEuroPrelGroupesDeDestNomMin.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        teselectionEuroPrelGroupesDeDestNomMin.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        teselectionEuroPrelGroupesDeDestNomMin.Properties.MaxLength = 70
        teselectionEuroPrelGroupesDeDestNomMin.ReadOnlyTexte = False
        teselectionEuroPrelGroupesDeDestNomMin.Size = New System.Drawing.Size(150, 20)
        teselectionEuroPrelGroupesDeDestNomMin.StyleController = lcselectionEuroPrelGroupesDeDest
        teselectionEuroPrelGroupesDeDestNomMin.TabIndex = 5
        teselectionEuroPrelGroupesDeDestNomMin.TextAlign = ""
        '
        'cboselectionEuroPrelGroupesDeDestGroupe
        '
        cboselectionEuroPrelGroupesDeDestGroupe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cboselectionEuroPrelGroupesDeDestGroupe.DropDownWidth = 170
        cboselectionEuroPrelGroupesDeDestGroupe.FormattingEnabled = False
        cboselectionEuroPrelGroupesDeDestGroupe.Location = New System.Drawing.Point(5, 25)
        cboselectionEuroPrelGroupesDeDestGroupe.Name = "cboselectionEuroPrelGroupesDeDestGroupe"
        ' The combo's own height is 21; its layout item is 63 tall because it also holds the bold
        ' caption above the box plus padding.
        cboselectionEuroPrelGroupesDeDestGroupe.Size = New System.Drawing.Size(202, 21)
        cboselectionEuroPrelGroupesDeDestGroupe.TabIndex = 4
        '
        'lcgselectionEuroPrelGroupesDeDest
        '
        lcgselectionEuroPrelGroupesDeDest.CustomizationFormText = "LayoutControlGroup29"
        lcgselectionEuroPrelGroupesDeDest.GroupBordersVisible = False
        ' Root holds six items in three columns. Left, 222 wide: group selector 63 high at y 0,
        ' checkbox 44 high at y 63, spacer 4 21 high at y 107, totalling 128. Middle at x 222, 527
        ' wide: search group 115 high plus spacer 1 13 high at y 115, again 128. Right: spacer 3
        ' at x 749, 314 wide, full height; 222 + 527 + 314 = 1063.
        lcgselectionEuroPrelGroupesDeDest.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciselectionEuroPrelGroupesDeDestSelectionnezUnGroupe, esiselectionEuroPrelGroupesDeDest1, esiselectionEuroPrelGroupesDeDest3, lcgselectionEuroPrelGroupesDeDestRechercherVosDestinataires, lciselectionEuroPrelGroupesDeDestAfficherUniquement, esiselectionEuroPrelGroupesDeDest4})
        lcgselectionEuroPrelGroupesDeDest.Location = New System.Drawing.Point(0, 0)
        lcgselectionEuroPrelGroupesDeDest.Name = "Root"
        ' Five pixels of top padding keep the first row off the top edge, and zero Spacing lets
        ' items touch each other.
        lcgselectionEuroPrelGroupesDeDest.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 5, 0)
        lcgselectionEuroPrelGroupesDeDest.Size = New System.Drawing.Size(1063, 128)
        lcgselectionEuroPrelGroupesDeDest.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgselectionEuroPrelGroupesDeDest.Text = "Root"
        lcgselectionEuroPrelGroupesDeDest.TextVisible = False
        '
        'lciselectionEuroPrelGroupesDeDestSelectionnezUnGroupe
        '
        lciselectionEuroPrelGroupesDeDestSelectionnezUnGroupe.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciselectionEuroPrelGroupesDeDestSelectionnezUnGroupe.AppearanceItemCaption.Options.UseFont = True
        ' Binding Control makes the combo's size and position follow this item, overriding the
        ' combo's own Location and Size.
        lciselectionEuroPrelGroupesDeDestSelectionnezUnGroupe.Control = cboselectionEuroPrelGroupesDeDestGroupe
        lciselectionEuroPrelGroupesDeDestSelectionnezUnGroupe.CustomizationFormText = "Sélectionnez un groupe"
        lciselectionEuroPrelGroupesDeDestSelectionnezUnGroupe.Location = New System.Drawing.Point(0, 0)
        ' With SizeConstraintsType Custom, the item's width may vary between 121 and 260 pixels
        ' while its height stays at 63, since MinSize and MaxSize share that height.
        lciselectionEuroPrelGroupesDeDestSelectionnezUnGroupe.MaxSize = New System.Drawing.Size(260, 63)
        lciselectionEuroPrelGroupesDeDestSelectionnezUnGroupe.MinSize = New System.Drawing.Size(121, 63)
        ' Layout item names are separate from field names; code that finds items by Name must use
        ' these strings, not the field names.
        lciselectionEuroPrelGroupesDeDestSelectionnezUnGroupe.Name = "lciselectionVirementGroupeDeBenefSelectionnezUnGroupe"
        ' Padding of 5 on the left and 15 on the right gives the combo a margin against the search
        ' group to its right, plus 5 at the bottom.
        lciselectionEuroPrelGroupesDeDestSelectionnezUnGroupe.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 15, 0, 5)
        lciselectionEuroPrelGroupesDeDestSelectionnezUnGroupe.Size = New System.Drawing.Size(222, 63)
        lciselectionEuroPrelGroupesDeDestSelectionnezUnGroupe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionEuroPrelGroupesDeDestSelectionnezUnGroupe.Text = "Sélectionnez un groupe"
        lciselectionEuroPrelGroupesDeDestSelectionnezUnGroupe.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        ' TextLocation Top places the caption above the combo rather than beside it, with 5 pixels
        ' between caption and box.
        lciselectionEuroPrelGroupesDeDestSelectionnezUnGroupe.TextLocation = DevExpress.Utils.Locations.Top
        lciselectionEuroPrelGroupesDeDestSelectionnezUnGroupe.TextSize = New System.Drawing.Size(50, 20)
        lciselectionEuroPrelGroupesDeDestSelectionnezUnGroupe.TextToControlDistance = 5
        '
        'esiselectionEuroPrelGroupesDeDest1
        '
        esiselectionEuroPrelGroupesDeDest1.CustomizationFormText = "esiselectionVirementGroupeDeBenef1"
        ' Spacer 1 sits under the search group at x 222, y 115 and spans the group's full 527
        ' width for the remaining 13 pixels.
        esiselectionEuroPrelGroupesDeDest1.Location = New System.Drawing.Point(222, 115)
        esiselectionEuroPrelGroupesDeDest1.MinSize = New System.Drawing.Size(1, 1)
        esiselectionEuroPrelGroupesDeDest1.Name = "esiselectionVirementGroupeDeBenef1"
        esiselectionEuroPrelGroupesDeDest1.Size = New System.Drawing.Size(527, 13)
        esiselectionEuroPrelGroupesDeDest1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionEuroPrelGroupesDeDest1.Text = "esiselectionVirementGroupeDeBenef1"
        esiselectionEuroPrelGroupesDeDest1.TextSize = New System.Drawing.Size(0, 0)
        '
        'esiselectionEuroPrelGroupesDeDest3
        '
        esiselectionEuroPrelGroupesDeDest3.CustomizationFormText = "esiselectionVirementGroupeDeBenef2"
        ' Spacer 3 takes the whole right-hand strip, 314 wide and 128 high, to the right of both
        ' the search group and spacer 1.
        esiselectionEuroPrelGroupesDeDest3.Location = New System.Drawing.Point(749, 0)
        esiselectionEuroPrelGroupesDeDest3.MinSize = New System.Drawing.Size(1, 1)
        esiselectionEuroPrelGroupesDeDest3.Name = "esiselectionVirementGroupeDeBenef2"
        esiselectionEuroPrelGroupesDeDest3.Size = New System.Drawing.Size(314, 128)
        esiselectionEuroPrelGroupesDeDest3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionEuroPrelGroupesDeDest3.Text = "esiselectionVirementGroupeDeBenef2"
        esiselectionEuroPrelGroupesDeDest3.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgselectionEuroPrelGroupesDeDestRechercherVosDestinataires
        '
        lcgselectionEuroPrelGroupesDeDestRechercherVosDestinataires.CustomizationFormText = "Recherchez vos bénéficiaires"
        ' The expand button, drawn after the caption, lets the user collapse the search group down
        ' to its header.
        lcgselectionEuroPrelGroupesDeDestRechercherVosDestinataires.ExpandButtonLocation = DevExpress.Utils.GroupElementLocation.AfterText
        lcgselectionEuroPrelGroupesDeDestRechercherVosDestinataires.ExpandButtonVisible = True
        ' The seven items form three rows of 27 pixels at y 0, 27 and 54. Each row has a Min item
        ' at x 0 (250 wide) and a Max item at x 250 (162 wide), and the button item at x 412 spans
        ' all three rows, 81 = 3 × 27 high.
        lcgselectionEuroPrelGroupesDeDestRechercherVosDestinataires.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciselectionEuroPrelGroupesDeDestCodeDestinataireMin, lciselectionEuroPrelGroupesDeDestCodeDestinataireMax, lciselectionEuroPrelGroupesDeDestBoutonAppliquer, lciselectionEuroPrelGroupesDeDestNomMax, lciselectionEuroPrelGroupesDeDestNomMin, lciselectionEuroPrelGroupesDeDestBanqueMin, lciselectionEuroPrelGroupesDeDestBanqueMax})
        lcgselectionEuroPrelGroupesDeDestRechercherVosDestinataires.Location = New System.Drawing.Point(222, 0)
        lcgselectionEuroPrelGroupesDeDestRechercherVosDestinataires.Name = "lcgselectionVirementGroupeDeBenefRechercherVosBenef"
        ' Padding of 9 left and right and 1 top and bottom is the inner margin between the group
        ' frame and its rows.
        lcgselectionEuroPrelGroupesDeDestRechercherVosDestinataires.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcgselectionEuroPrelGroupesDeDestRechercherVosDestinataires.Size = New System.Drawing.Size(527, 115)
        lcgselectionEuroPrelGroupesDeDestRechercherVosDestinataires.Text = "Rechercher vos destinataires"
        '
        'lciselectionEuroPrelGroupesDeDestCodeDestinataireMin
        '
        lciselectionEuroPrelGroupesDeDestCodeDestinataireMin.Control = teselectionEuroPrelGroupesDeDestCodeDestinataireMin
        lciselectionEuroPrelGroupesDeDestCodeDestinataireMin.CustomizationFormText = "Code destinataire :"
        lciselectionEuroPrelGroupesDeDestCodeDestinataireMin.Location = New System.Drawing.Point(0, 0)
        lciselectionEuroPrelGroupesDeDestCodeDestinataireMin.MaxSize = New System.Drawing.Size(250, 27)
        lciselectionEuroPrelGroupesDeDestCodeDestinataireMin.MinSize = New System.Drawing.Size(250, 27)
        lciselectionEuroPrelGroupesDeDestCodeDestinataireMin.Name = "lciselectionVirementGroupeDeBenefCodeBeneficiaireMin"
        lciselectionEuroPrelGroupesDeDestCodeDestinataireMin.Size = New System.Drawing.Size(250, 27)
        lciselectionEuroPrelGroupesDeDestCodeDestinataireMin.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' Spacing adds 3 pixels below each range item.
        lciselectionEuroPrelGroupesDeDestCodeDestinataireMin.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lciselectionEuroPrelGroupesDeDestCodeDestinataireMin.Text = "Code destinataire :"
        ' All three Min items use a 92 by 13 caption area, so their editors start at the same x
        ' and the rows line up.
        lciselectionEuroPrelGroupesDeDestCodeDestinataireMin.TextSize = New System.Drawing.Size(92, 13)
        '
        'lciselectionEuroPrelGroupesDeDestCodeDestinataireMax
        '
        lciselectionEuroPrelGroupesDeDestCodeDestinataireMax.Control = teselectionEuroPrelGroupesDeDestCodeDestinataireMax
        ' Max items are captioned à and fixed at 162 by 27, each placed at x 250 in the same row
        ' as its Min partner.
        lciselectionEuroPrelGroupesDeDestCodeDestinataireMax.CustomizationFormText = "à"
        lciselectionEuroPrelGroupesDeDestCodeDestinataireMax.Location = New System.Drawing.Point(250, 0)
        lciselectionEuroPrelGroupesDeDestCodeDestinataireMax.MaxSize = New System.Drawing.Size(162, 27)
        lciselectionEuroPrelGroupesDeDestCodeDestinataireMax.MinSize = New System.Drawing.Size(162, 27)
        lciselectionEuroPrelGroupesDeDestCodeDestinataireMax.Name = "lciselectionVirementGroupeDeBenefCodeBeneficiaireMax"
        ' Padding of 5 on the left separates the à caption from the Min editor in the same row.
        lciselectionEuroPrelGroupesDeDestCodeDestinataireMax.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        lciselectionEuroPrelGroupesDeDestCodeDestinataireMax.Size = New System.Drawing.Size(162, 27)
        lciselectionEuroPrelGroupesDeDestCodeDestinataireMax.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionEuroPrelGroupesDeDestCodeDestinataireMax.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lciselectionEuroPrelGroupesDeDestCodeDestinataireMax.Text = "à"
        ' CustomSize keeps the à caption exactly 6 pixels wide with 5 pixels to the editor,
        ' instead of letting the text width decide.
        lciselectionEuroPrelGroupesDeDestCodeDestinataireMax.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        lciselectionEuroPrelGroupesDeDestCodeDestinataireMax.TextSize = New System.Drawing.Size(6, 13)
        lciselectionEuroPrelGroupesDeDestCodeDestinataireMax.TextToControlDistance = 5
        '
        'lciselectionEuroPrelGroupesDeDestBoutonAppliquer
        '
        lciselectionEuroPrelGroupesDeDestBoutonAppliquer.Control = sbselectionEuroPrelGroupesDeDestBoutonActiver
        lciselectionEuroPrelGroupesDeDestBoutonAppliquer.CustomizationFormText = "lciselectionVirementGroupeDeBenefBoutonActiver"
        ' x 412 is where the Max column ends: 250 + 162.
        lciselectionEuroPrelGroupesDeDestBoutonAppliquer.Location = New System.Drawing.Point(412, 0)
        lciselectionEuroPrelGroupesDeDestBoutonAppliquer.MaxSize = New System.Drawing.Size(91, 35)
        lciselectionEuroPrelGroupesDeDestBoutonAppliquer.MinSize = New System.Drawing.Size(91, 33)
        lciselectionEuroPrelGroupesDeDestBoutonAppliquer.Name = "lciselectionVirementGroupeDeBenefBoutonActiver"
        lciselectionEuroPrelGroupesDeDestBoutonAppliquer.Size = New System.Drawing.Size(91, 81)
        lciselectionEuroPrelGroupesDeDestBoutonAppliquer.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionEuroPrelGroupesDeDestBoutonAppliquer.Text = "lciselectionVirementGroupeDeBenefBoutonActiver"
        lciselectionEuroPrelGroupesDeDestBoutonAppliquer.TextSize = New System.Drawing.Size(0, 0)
        lciselectionEuroPrelGroupesDeDestBoutonAppliquer.TextToControlDistance = 0
        lciselectionEuroPrelGroupesDeDestBoutonAppliquer.TextVisible = False
        '
        'lciselectionEuroPrelGroupesDeDestNomMax
        '
        lciselectionEuroPrelGroupesDeDestNomMax.Control = teselectionEuroPrelGroupesDeDestNomMax
        lciselectionEuroPrelGroupesDeDestNomMax.CustomizationFormText = "à"
        ' Name row: y 27, one 27-pixel row below the recipient-code row.
        lciselectionEuroPrelGroupesDeDestNomMax.Location = New System.Drawing.Point(250, 27)
        lciselectionEuroPrelGroupesDeDestNomMax.MaxSize = New System.Drawing.Size(162, 27)
        lciselectionEuroPrelGroupesDeDestNomMax.MinSize = New System.Drawing.Size(162, 27)
        lciselectionEuroPrelGroupesDeDestNomMax.Name = "lciselectionVirementGroupeDeBenefNomMax"
        lciselectionEuroPrelGroupesDeDestNomMax.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        lciselectionEuroPrelGroupesDeDestNomMax.Size = New System.Drawing.Size(162, 27)
        lciselectionEuroPrelGroupesDeDestNomMax.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionEuroPrelGroupesDeDestNomMax.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lciselectionEuroPrelGroupesDeDestNomMax.Text = "à"
        lciselectionEuroPrelGroupesDeDestNomMax.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        lciselectionEuroPrelGroupesDeDestNomMax.TextSize = New System.Drawing.Size(6, 13)
        lciselectionEuroPrelGroupesDeDestNomMax.TextToControlDistance = 5
        '
        'lciselectionEuroPrelGroupesDeDestNomMin
        '
        lciselectionEuroPrelGroupesDeDestNomMin.Control = teselectionEuroPrelGroupesDeDestNomMin
        lciselectionEuroPrelGroupesDeDestNomMin.CustomizationFormText = "Nom :"
        lciselectionEuroPrelGroupesDeDestNomMin.Location = New System.Drawing.Point(0, 27)
        lciselectionEuroPrelGroupesDeDestNomMin.MaxSize = New System.Drawing.Size(250, 27)
        lciselectionEuroPrelGroupesDeDestNomMin.MinSize = New System.Drawing.Size(250, 27)
        lciselectionEuroPrelGroupesDeDestNomMin.Name = "lciselectionVirementGroupeDeBenefNomMin"
        lciselectionEuroPrelGroupesDeDestNomMin.Size = New System.Drawing.Size(250, 27)
        lciselectionEuroPrelGroupesDeDestNomMin.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionEuroPrelGroupesDeDestNomMin.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lciselectionEuroPrelGroupesDeDestNomMin.Text = "Nom :"
        lciselectionEuroPrelGroupesDeDestNomMin.TextSize = New System.Drawing.Size(92, 13)
        '
        'lciselectionEuroPrelGroupesDeDestBanqueMin
        '
        lciselectionEuroPrelGroupesDeDestBanqueMin.Control = teselectionEuroPrelGroupesDeDestBanqueMin
        lciselectionEuroPrelGroupesDeDestBanqueMin.CustomizationFormText = "Banque :"
        ' Bank row: y 54, the third and last row, so the rows end at 81, the height given to the
        ' button item.
        lciselectionEuroPrelGroupesDeDestBanqueMin.Location = New System.Drawing.Point(0, 54)
        lciselectionEuroPrelGroupesDeDestBanqueMin.MaxSize = New System.Drawing.Size(250, 27)
        lciselectionEuroPrelGroupesDeDestBanqueMin.MinSize = New System.Drawing.Size(250, 27)
        lciselectionEuroPrelGroupesDeDestBanqueMin.Name = "lciselectionVirementEuropeenGroupeDeBenefBanqueMin"
        lciselectionEuroPrelGroupesDeDestBanqueMin.Size = New System.Drawing.Size(250, 27)
        lciselectionEuroPrelGroupesDeDestBanqueMin.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionEuroPrelGroupesDeDestBanqueMin.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lciselectionEuroPrelGroupesDeDestBanqueMin.Text = "Banque :"
        lciselectionEuroPrelGroupesDeDestBanqueMin.TextSize = New System.Drawing.Size(92, 13)
        '
        'lciselectionEuroPrelGroupesDeDestBanqueMax
        '
        lciselectionEuroPrelGroupesDeDestBanqueMax.Control = teselectionEuroPrelGroupesDeDestBanqueMax
        lciselectionEuroPrelGroupesDeDestBanqueMax.CustomizationFormText = "à"
        lciselectionEuroPrelGroupesDeDestBanqueMax.Location = New System.Drawing.Point(250, 54)
        lciselectionEuroPrelGroupesDeDestBanqueMax.MaxSize = New System.Drawing.Size(162, 27)
        lciselectionEuroPrelGroupesDeDestBanqueMax.MinSize = New System.Drawing.Size(162, 27)
        lciselectionEuroPrelGroupesDeDestBanqueMax.Name = "lciselectionVirementEuropeenGroupeDeBenefBanqueMax"
        lciselectionEuroPrelGroupesDeDestBanqueMax.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        lciselectionEuroPrelGroupesDeDestBanqueMax.Size = New System.Drawing.Size(162, 27)
        lciselectionEuroPrelGroupesDeDestBanqueMax.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionEuroPrelGroupesDeDestBanqueMax.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lciselectionEuroPrelGroupesDeDestBanqueMax.Text = "à"
        lciselectionEuroPrelGroupesDeDestBanqueMax.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        lciselectionEuroPrelGroupesDeDestBanqueMax.TextSize = New System.Drawing.Size(6, 13)
        lciselectionEuroPrelGroupesDeDestBanqueMax.TextToControlDistance = 5
        '
        'lciselectionEuroPrelGroupesDeDestAfficherUniquement
        '
        lciselectionEuroPrelGroupesDeDestAfficherUniquement.Control = ceselectionEuroPrelGroupesDeDestAfficherUniquement
        lciselectionEuroPrelGroupesDeDestAfficherUniquement.CustomizationFormText = "lciselectionEuroPrelGroupesDeDestAfficherUniquement"
        lciselectionEuroPrelGroupesDeDestAfficherUniquement.Location = New System.Drawing.Point(0, 63)
        ' A MaxSize width of 0 sets no upper limit on width, while height is pinned at 44 by equal
        ' MinSize and MaxSize heights; width can shrink to 61.
        lciselectionEuroPrelGroupesDeDestAfficherUniquement.MaxSize = New System.Drawing.Size(0, 44)
        lciselectionEuroPrelGroupesDeDestAfficherUniquement.MinSize = New System.Drawing.Size(61, 44)
        lciselectionEuroPrelGroupesDeDestAfficherUniquement.Name = "lciselectionEuroPrelGroupesDeDestAfficherUniquement"
        lciselectionEuroPrelGroupesDeDestAfficherUniquement.Size = New System.Drawing.Size(222, 44)
        lciselectionEuroPrelGroupesDeDestAfficherUniquement.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionEuroPrelGroupesDeDestAfficherUniquement.Text = "lciselectionEuroPrelGroupesDeDestAfficherUniquement"
        lciselectionEuroPrelGroupesDeDestAfficherUniquement.TextSize = New System.Drawing.Size(0, 0)
        lciselectionEuroPrelGroupesDeDestAfficherUniquement.TextToControlDistance = 0
        ' The checkbox carries its own caption, so the item hides its text and adds none.
        lciselectionEuroPrelGroupesDeDestAfficherUniquement.TextVisible = False
        '
        'esiselectionEuroPrelGroupesDeDest4
        '
        esiselectionEuroPrelGroupesDeDest4.CustomizationFormText = "esiselectionEuroPrelGroupesDeDest4"
        ' y 107 = 63 + 44, and the 21-pixel height fills the left column to exactly 128.
        esiselectionEuroPrelGroupesDeDest4.Location = New System.Drawing.Point(0, 107)
        esiselectionEuroPrelGroupesDeDest4.MinSize = New System.Drawing.Size(1, 1)
        esiselectionEuroPrelGroupesDeDest4.Name = "esiselectionEuroPrelGroupesDeDest4"
        esiselectionEuroPrelGroupesDeDest4.Size = New System.Drawing.Size(222, 21)
        esiselectionEuroPrelGroupesDeDest4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionEuroPrelGroupesDeDest4.Text = "esiselectionEuroPrelGroupesDeDest4"
        esiselectionEuroPrelGroupesDeDest4.TextSize = New System.Drawing.Size(0, 0)
        '
        'pcselectionEuroPrelGroupesDeDest
        '
        pcselectionEuroPrelGroupesDeDest.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The layout control is added to the panel before either resumes layout, so the first real
        ' layout pass sees the complete tree.
        pcselectionEuroPrelGroupesDeDest.Controls.Add(lcselectionEuroPrelGroupesDeDest)
        pcselectionEuroPrelGroupesDeDest.Dock = System.Windows.Forms.DockStyle.Fill
        pcselectionEuroPrelGroupesDeDest.Location = New System.Drawing.Point(0, 0)
        pcselectionEuroPrelGroupesDeDest.Name = "pcselectionEuroPrelGroupesDeDest"
        pcselectionEuroPrelGroupesDeDest.Size = New System.Drawing.Size(1063, 128)
        pcselectionEuroPrelGroupesDeDest.TabIndex = 13
        '
        'gfrmMainForm.kpSelection_SDD4
        '
        gfrmMainForm.kpSelection_SDD4.Controls.Add(pcselectionEuroPrelGroupesDeDest)

        ' EndInit is called for each object that got BeginInit, in the same order; the groups and
        ' items only settle their final sizes once these calls complete.
        CType(lcselectionEuroPrelGroupesDeDest, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(False) resumes the layout control without an immediate pass; the pass
        ' happens when the panel and host resume with True at the end, after every EndInit.
        lcselectionEuroPrelGroupesDeDest.ResumeLayout(False)
        ' Editor Properties are ended right after the layout control, mirroring the order in which
        ' they were begun.
        CType(ceselectionEuroPrelGroupesDeDestAfficherUniquement.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(teselectionEuroPrelGroupesDeDestBanqueMax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(teselectionEuroPrelGroupesDeDestBanqueMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(teselectionEuroPrelGroupesDeDestCodeDestinataireMax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(teselectionEuroPrelGroupesDeDestCodeDestinataireMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(teselectionEuroPrelGroupesDeDestNomMax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(teselectionEuroPrelGroupesDeDestNomMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgselectionEuroPrelGroupesDeDest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionEuroPrelGroupesDeDestSelectionnezUnGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionEuroPrelGroupesDeDest1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionEuroPrelGroupesDeDest3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgselectionEuroPrelGroupesDeDestRechercherVosDestinataires, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionEuroPrelGroupesDeDestCodeDestinataireMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionEuroPrelGroupesDeDestCodeDestinataireMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionEuroPrelGroupesDeDestBoutonAppliquer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionEuroPrelGroupesDeDestNomMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionEuroPrelGroupesDeDestNomMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionEuroPrelGroupesDeDestBanqueMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionEuroPrelGroupesDeDestBanqueMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionEuroPrelGroupesDeDestAfficherUniquement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionEuroPrelGroupesDeDest4, System.ComponentModel.ISupportInitialize).EndInit()
        ' The panel's EndInit comes last among the DevExpress objects, matching where its
        ' BeginInit was called.
        CType(pcselectionEuroPrelGroupesDeDest, System.ComponentModel.ISupportInitialize).EndInit()
        ' True requests an immediate layout pass, so the panel and the docked layout control take
        ' their real size before the host resumes.
        pcselectionEuroPrelGroupesDeDest.ResumeLayout(True)
        ' The host resumes last, after the panel it contains, which triggers its own layout pass
        ' with the new panel in place.
        gfrmMainForm.kpSelection_SDD4.ResumeLayout(True)

    End Sub
#End Region

End Module
