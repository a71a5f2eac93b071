' Builds in code the search panel where the user picks a group of recipients from a drop-down and
' narrows the recipients by code, name and bank ranges, and places that panel inside the main
' form's kpSelection_B2B4 container. The one method stores every control and layout element in
' fields declared outside it, so other code in the module can reach the combo box, the six range
' text boxes, the button and the check box only after this method has run. The method works in
' four steps: it creates everything, calls BeginInit and SuspendLayout, sets positions, sizes,
' captions and input limits while it links each editor to a layout item and each item to a group,
' and then calls EndInit and ResumeLayout. Each call builds a fresh set of objects and adds one
' more panel to kpSelection_B2B4, and this method removes nothing from that container.
Partial Module Recherche

#Region "sdd b2b groupe dest"

  ''' <summary>
  ''' Creates the whole recipient-group search panel and attaches it to
  ''' General.gfrmMainForm.kpSelection_B2B4, so the main form must already exist when this runs. The
  ''' order of steps matters. Objects are created first so that BeginInit and SuspendLayout can be
  ''' called on them. Properties are set while initialization is suspended. Each BeginInit is closed
  ''' by a matching EndInit, and the closing layout passes happen only after the panel sits in its
  ''' container.
  ''' </summary>
  Private Sub RechercheCreerPanelRechercheSDD_B2B_GROUPE_DEST()

    ' Each assignment replaces whatever the field held before with a new instance. Code that kept
    ' a reference to an earlier control would therefore still point to the old object, not to the
    ' one this call puts on screen.
    lcselectionEuroPrel_B2BGroupesDeDest = New DevExpress.XtraLayout.LayoutControl
    ceselectionEuroPrel_B2BGroupesDeDestAfficherUniquement = New DevExpress.XtraEditors.CheckEdit
    teselectionEuroPrel_B2BGroupesDeDestBanqueMax = New ControlUtil.TextboxAlphaNum
    teselectionEuroPrel_B2BGroupesDeDestBanqueMin = New ControlUtil.TextboxAlphaNum
    sbselectionEuroPrel_B2BGroupesDeDestBoutonActiver = New DevExpress.XtraEditors.SimpleButton
    teselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMax = New ControlUtil.TextboxAlphaNum
    teselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMin = New ControlUtil.TextboxAlphaNum
    teselectionEuroPrel_B2BGroupesDeDestNomMax = New ControlUtil.TextboxAlphaNum
    teselectionEuroPrel_B2BGroupesDeDestNomMin = New ControlUtil.TextboxAlphaNum
    ' The group selector is a Krypton combo box, not a DevExpress editor. For that reason it gets
    ' no StyleController and no Properties BeginInit/EndInit below, unlike the other editors.
    cboselectionEuroPrel_B2BGroupesDeDestGroupe = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
    ' From here on the objects are layout groups, layout items and empty-space items. These are
    ' not Windows controls: they only describe where the controls added to the layout control are
    ' placed and how they are sized.
    lcgselectionEuroPrel_B2BGroupesDeDest = New DevExpress.XtraLayout.LayoutControlGroup
    lciselectionEuroPrel_B2BGroupesDeDestSelectionnezUnGroupe = New DevExpress.XtraLayout.LayoutControlItem
    esiselectionEuroPrel_B2BGroupesDeDest1 = New DevExpress.XtraLayout.EmptySpaceItem
    esiselectionEuroPrel_B2BGroupesDeDest3 = New DevExpress.XtraLayout.EmptySpaceItem
    lcgselectionEuroPrel_B2BGroupesDeDestRechercherVosDestinataires = New DevExpress.XtraLayout.LayoutControlGroup
    lciselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMin = New DevExpress.XtraLayout.LayoutControlItem
    lciselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMax = New DevExpress.XtraLayout.LayoutControlItem
    lciselectionEuroPrel_B2BGroupesDeDestBoutonAppliquer = New DevExpress.XtraLayout.LayoutControlItem
    lciselectionEuroPrel_B2BGroupesDeDestNomMax = New DevExpress.XtraLayout.LayoutControlItem
    lciselectionEuroPrel_B2BGroupesDeDestNomMin = New DevExpress.XtraLayout.LayoutControlItem
    lciselectionEuroPrel_B2BGroupesDeDestBanqueMin = New DevExpress.XtraLayout.LayoutControlItem
    lciselectionEuroPrel_B2BGroupesDeDestBanqueMax = New DevExpress.XtraLayout.LayoutControlItem
    lciselectionEuroPrel_B2BGroupesDeDestAfficherUniquement = New DevExpress.XtraLayout.LayoutControlItem
    esiselectionEuroPrel_B2BGroupesDeDest4 = New DevExpress.XtraLayout.EmptySpaceItem
    ' The plain panel control is the outer host. The layout control is docked inside it, and the
    ' panel is the only object added to kpSelection_B2B4.
    pcselectionEuroPrel_B2BGroupesDeDest = New DevExpress.XtraEditors.PanelControl
    ' BeginInit tells each component to hold back the effect of property changes until the
    ' matching EndInit. The EndInit calls at the end of the method come in the same order as the
    ' BeginInit calls here.
    CType(lcselectionEuroPrel_B2BGroupesDeDest, System.ComponentModel.ISupportInitialize).BeginInit()
    ' Suspending layout on the layout control avoids a layout pass each time one of its nine child
    ' controls is added or moved.
    lcselectionEuroPrel_B2BGroupesDeDest.SuspendLayout()
    ' For the DevExpress editors, BeginInit is called on their Properties object. That object
    ' holds their editing settings such as CharacterCasing, MaxLength and caption, which are set
    ' below through .Properties.
    CType(ceselectionEuroPrel_B2BGroupesDeDestAfficherUniquement.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(teselectionEuroPrel_B2BGroupesDeDestBanqueMax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(teselectionEuroPrel_B2BGroupesDeDestBanqueMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(teselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(teselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(teselectionEuroPrel_B2BGroupesDeDestNomMax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(teselectionEuroPrel_B2BGroupesDeDestNomMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    ' The layout group and the layout items also take part in ISupportInitialize, so their sizes
    ' and positions are applied together at EndInit rather than one by one.
    CType(lcgselectionEuroPrel_B2BGroupesDeDest, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(lciselectionEuroPrel_B2BGroupesDeDestSelectionnezUnGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(esiselectionEuroPrel_B2BGroupesDeDest1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(esiselectionEuroPrel_B2BGroupesDeDest3, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(lcgselectionEuroPrel_B2BGroupesDeDestRechercherVosDestinataires, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(lciselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMin, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(lciselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMax, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(lciselectionEuroPrel_B2BGroupesDeDestBoutonAppliquer, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(lciselectionEuroPrel_B2BGroupesDeDestNomMax, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(lciselectionEuroPrel_B2BGroupesDeDestNomMin, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(lciselectionEuroPrel_B2BGroupesDeDestBanqueMin, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(lciselectionEuroPrel_B2BGroupesDeDestBanqueMax, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(lciselectionEuroPrel_B2BGroupesDeDestAfficherUniquement, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(esiselectionEuroPrel_B2BGroupesDeDest4, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(pcselectionEuroPrel_B2BGroupesDeDest, System.ComponentModel.ISupportInitialize).BeginInit()
    ' The panel's layout is suspended because the layout control is added to it further down.
    pcselectionEuroPrel_B2BGroupesDeDest.SuspendLayout()
    ' The main form's container is suspended because the finished panel is added to it near the
    ' end. Its ResumeLayout(True) is the last statement of the method.
    General.gfrmMainForm.kpSelection_B2B4.SuspendLayout()
    '
    'lcselectionEuroPrel_B2BGroupesDeDest
    '
    lcselectionEuroPrel_B2BGroupesDeDest.AllowCustomizationMenu = False
    ' Every editor must be a child control of the layout control. The layout items below only
    ' point at these controls through their Control property. Nine controls are added: the check
    ' box, six range text boxes, the button and the combo box.
    lcselectionEuroPrel_B2BGroupesDeDest.Controls.Add(ceselectionEuroPrel_B2BGroupesDeDestAfficherUniquement)
    lcselectionEuroPrel_B2BGroupesDeDest.Controls.Add(teselectionEuroPrel_B2BGroupesDeDestBanqueMax)
    lcselectionEuroPrel_B2BGroupesDeDest.Controls.Add(teselectionEuroPrel_B2BGroupesDeDestBanqueMin)
    lcselectionEuroPrel_B2BGroupesDeDest.Controls.Add(sbselectionEuroPrel_B2BGroupesDeDestBoutonActiver)
    lcselectionEuroPrel_B2BGroupesDeDest.Controls.Add(teselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMax)
    lcselectionEuroPrel_B2BGroupesDeDest.Controls.Add(teselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMin)
    lcselectionEuroPrel_B2BGroupesDeDest.Controls.Add(teselectionEuroPrel_B2BGroupesDeDestNomMax)
    lcselectionEuroPrel_B2BGroupesDeDest.Controls.Add(teselectionEuroPrel_B2BGroupesDeDestNomMin)
    lcselectionEuroPrel_B2BGroupesDeDest.Controls.Add(cboselectionEuroPrel_B2BGroupesDeDestGroupe)
    ' Because the layout control is docked with Fill, its real size follows the panel. The 1063 by
    ' 128 size set below matches the panel's own size.
    lcselectionEuroPrel_B2BGroupesDeDest.Dock = System.Windows.Forms.DockStyle.Fill
    lcselectionEuroPrel_B2BGroupesDeDest.Location = New System.Drawing.Point(0, 0)
    lcselectionEuroPrel_B2BGroupesDeDest.Name = "lcselectionEuroPrel_B2BGroupesDeDest"
    ' The root group set here is the top of the item tree. Only the items placed in it, directly
    ' or through the nested search group, are shown.
    lcselectionEuroPrel_B2BGroupesDeDest.Root = lcgselectionEuroPrel_B2BGroupesDeDest
    lcselectionEuroPrel_B2BGroupesDeDest.Size = New System.Drawing.Size(1063, 128)
    ' TabIndex values inside the layout control set the keyboard order: combo 4, name range 5 and
    ' 6, code range 7 and 8, button 9, bank range 10 and 11, check box 12.
    lcselectionEuroPrel_B2BGroupesDeDest.TabIndex = 6
    lcselectionEuroPrel_B2BGroupesDeDest.Text = "lcselectionEuroPrel_B2BGroupesDeDest"
    '
    'ceselectionEuroPrel_B2BGroupesDeDestAfficherUniquement
    '
    ceselectionEuroPrel_B2BGroupesDeDestAfficherUniquement.Location = New System.Drawing.Point(2, 65)
    ceselectionEuroPrel_B2BGroupesDeDestAfficherUniquement.Name = "ceselectionEuroPrel_B2BGroupesDeDestAfficherUniquement"
    ' UseTextOptions must be True, otherwise the WordWrap setting on the next line is ignored and
    ' the default text options apply.
    ceselectionEuroPrel_B2BGroupesDeDestAfficherUniquement.Properties.Appearance.Options.UseTextOptions = True
    ceselectionEuroPrel_B2BGroupesDeDestAfficherUniquement.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
    ' The check box carries its own caption text. For that reason its layout item further down
    ' hides the item caption with TextVisible = False.
    ceselectionEuroPrel_B2BGroupesDeDestAfficherUniquement.Properties.Caption = "Afficher uniquement les destinataires ayant des prélèvements SEPA auto."
    ceselectionEuroPrel_B2BGroupesDeDestAfficherUniquement.Size = New System.Drawing.Size(218, 31)
    ' Setting the layout control as StyleController makes the editor take its appearance from the
    ' layout control instead of from its own defaults.
    ceselectionEuroPrel_B2BGroupesDeDestAfficherUniquement.StyleController = lcselectionEuroPrel_B2BGroupesDeDest
    ceselectionEuroPrel_B2BGroupesDeDestAfficherUniquement.TabIndex = 12
    '
    'teselectionEuroPrel_B2BGroupesDeDestBanqueMax
    '
    teselectionEuroPrel_B2BGroupesDeDestBanqueMax.AutoriserCaractEspace = True
    ' The four Autoriser… flags and the related properties are set to the same values on all six
    ' range text boxes. Only the position, the size, the TabIndex and Properties.MaxLength differ
    ' between them.
    teselectionEuroPrel_B2BGroupesDeDestBanqueMax.AutoriserCaractNonAlphaNum = True
    teselectionEuroPrel_B2BGroupesDeDestBanqueMax.AutoriserCaractNonAlphaNumSEPA = False
    ' New String(-1) {} creates an empty array with no elements, because an upper bound of -1
    ' gives zero entries. This is not Nothing, so code reading the property gets an array it can
    ' loop over.
    teselectionEuroPrel_B2BGroupesDeDestBanqueMax.AutoriserCaractSpeciaux = New String(-1) {}
    ' The upper-case conversion the user sees comes from Properties.CharacterCasing = Upper set a
    ' few lines below on the DevExpress editor, not from this wrapper property.
    teselectionEuroPrel_B2BGroupesDeDestBanqueMax.CharacterCasing = Nothing
    teselectionEuroPrel_B2BGroupesDeDestBanqueMax.Location = New System.Drawing.Point(500, 86)
    ' The length limit the DevExpress editor enforces comes from Properties.MaxLength set below:
    ' 35 for the two bank boxes and 70 for the code and name boxes.
    teselectionEuroPrel_B2BGroupesDeDestBanqueMax.MaxLength = 0
    teselectionEuroPrel_B2BGroupesDeDestBanqueMax.Name = "teselectionEuroPrel_B2BGroupesDeDestBanqueMax"
    ' ChrW(0) as the password character means the typed text is shown as-is, not masked.
    teselectionEuroPrel_B2BGroupesDeDestBanqueMax.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
    ' The DevExpress editor converts typed letters to upper case. All six range boxes use this
    ' setting, so their text is always upper case.
    teselectionEuroPrel_B2BGroupesDeDestBanqueMax.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
    teselectionEuroPrel_B2BGroupesDeDestBanqueMax.Properties.MaxLength = 35
    teselectionEuroPrel_B2BGroupesDeDestBanqueMax.ReadOnlyTexte = False
    ' The upper-bound boxes are narrower than the lower-bound ones because their layout items are
    ' only 162 wide. Worked out: 162 minus 5 left padding, minus 2 right padding, minus the
    ' 6-pixel "à" caption, minus the 5-pixel gap gives 144.
    teselectionEuroPrel_B2BGroupesDeDestBanqueMax.Size = New System.Drawing.Size(144, 20)
    teselectionEuroPrel_B2BGroupesDeDestBanqueMax.StyleController = lcselectionEuroPrel_B2BGroupesDeDest
    teselectionEuroPrel_B2BGroupesDeDestBanqueMax.TabIndex = 11
    teselectionEuroPrel_B2BGroupesDeDestBanqueMax.TextAlign = ""
    '
    'teselectionEuroPrel_B2BGroupesDeDestBanqueMin
    '
    teselectionEuroPrel_B2BGroupesDeDestBanqueMin.AutoriserCaractEspace = True
    teselectionEuroPrel_B2BGroupesDeDestBanqueMin.AutoriserCaractNonAlphaNum = True
    teselectionEuroPrel_B2BGroupesDeDestBanqueMin.AutoriserCaractNonAlphaNumSEPA = False
    teselectionEuroPrel_B2BGroupesDeDestBanqueMin.AutoriserCaractSpeciaux = New String(-1) {}
    teselectionEuroPrel_B2BGroupesDeDestBanqueMin.CharacterCasing = Nothing
    ' The three range rows sit 27 pixels apart, which matches the 27-pixel height of each layout
    ' item: code at y 32, name at 32 + 27 = 59, bank at 59 + 27 = 86.
    teselectionEuroPrel_B2BGroupesDeDestBanqueMin.Location = New System.Drawing.Point(332, 86)
    teselectionEuroPrel_B2BGroupesDeDestBanqueMin.MaxLength = 0
    teselectionEuroPrel_B2BGroupesDeDestBanqueMin.Name = "teselectionEuroPrel_B2BGroupesDeDestBanqueMin"
    teselectionEuroPrel_B2BGroupesDeDestBanqueMin.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
    teselectionEuroPrel_B2BGroupesDeDestBanqueMin.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
    ' Both bank bounds share the same 35-character limit, so a lower bound and an upper bound can
    ' never differ in maximum length.
    teselectionEuroPrel_B2BGroupesDeDestBanqueMin.Properties.MaxLength = 35
    teselectionEuroPrel_B2BGroupesDeDestBanqueMin.ReadOnlyTexte = False
    teselectionEuroPrel_B2BGroupesDeDestBanqueMin.Size = New System.Drawing.Size(150, 20)
    teselectionEuroPrel_B2BGroupesDeDestBanqueMin.StyleController = lcselectionEuroPrel_B2BGroupesDeDest
    teselectionEuroPrel_B2BGroupesDeDestBanqueMin.TabIndex = 10
    teselectionEuroPrel_B2BGroupesDeDestBanqueMin.TextAlign = ""
    '
    'sbselectionEuroPrel_B2BGroupesDeDestBoutonActiver
    '
    sbselectionEuroPrel_B2BGroupesDeDestBoutonActiver.Location = New System.Drawing.Point(648, 32)
    sbselectionEuroPrel_B2BGroupesDeDestBoutonActiver.Name = "sbselectionEuroPrel_B2BGroupesDeDestBoutonActiver"
    sbselectionEuroPrel_B2BGroupesDeDestBoutonActiver.Size = New System.Drawing.Size(87, 31)
    sbselectionEuroPrel_B2BGroupesDeDestBoutonActiver.StyleController = lcselectionEuroPrel_B2BGroupesDeDest
    sbselectionEuroPrel_B2BGroupesDeDestBoutonActiver.TabIndex = 9
    sbselectionEuroPrel_B2BGroupesDeDestBoutonActiver.Text = "Activer"
    '
    'teselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMax
    '
    teselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMax.AutoriserCaractEspace = True
    teselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMax.AutoriserCaractNonAlphaNum = True
    teselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMax.AutoriserCaractNonAlphaNumSEPA = False
    teselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMax.AutoriserCaractSpeciaux = New String(-1) {}
    teselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMax.CharacterCasing = Nothing
    ' The code range uses the same column positions as the other rows: x 332 for the lower bound
    ' and x 500 for the upper bound.
    teselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMax.Location = New System.Drawing.Point(500, 32)
    teselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMax.MaxLength = 0
    teselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMax.Name = "teselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMax"
    teselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMax.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
    teselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMax.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
    ' Code bounds accept up to 70 characters, twice the bank limit.
    teselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMax.Properties.MaxLength = 70
    teselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMax.ReadOnlyTexte = False
    teselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMax.Size = New System.Drawing.Size(144, 20)
    teselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMax.StyleController = lcselectionEuroPrel_B2BGroupesDeDest
    teselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMax.TabIndex = 8
    teselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMax.TextAlign = ""
    '
    'teselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMin
    '
    teselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMin.AutoriserCaractEspace = True
    teselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMin.AutoriserCaractNonAlphaNum = True
    teselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMin.AutoriserCaractNonAlphaNumSEPA = False
    teselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMin.AutoriserCaractSpeciaux = New String(-1) {}
    teselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMin.CharacterCasing = Nothing
    ' The lower-bound code box sits in the first row of the search group, at y 32. The combo box
    ' to its left sits at y 25, because its caption is drawn above it.
    teselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMin.Location = New System.Drawing.Point(332, 32)
    teselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMin.MaxLength = 0
    teselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMin.Name = "teselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMin"
    teselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMin.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
    teselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMin.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
    teselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMin.Properties.MaxLength = 70
    teselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMin.ReadOnlyTexte = False
    teselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMin.Size = New System.Drawing.Size(150, 20)
    teselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMin.StyleController = lcselectionEuroPrel_B2BGroupesDeDest
    teselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMin.TabIndex = 7
    teselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMin.TextAlign = ""
    '
    'teselectionEuroPrel_B2BGroupesDeDestNomMax
    '
    teselectionEuroPrel_B2BGroupesDeDestNomMax.AutoriserCaractEspace = True
    teselectionEuroPrel_B2BGroupesDeDestNomMax.AutoriserCaractNonAlphaNum = True
    teselectionEuroPrel_B2BGroupesDeDestNomMax.AutoriserCaractNonAlphaNumSEPA = False
    teselectionEuroPrel_B2BGroupesDeDestNomMax.AutoriserCaractSpeciaux = New String(-1) {}
    teselectionEuroPrel_B2BGroupesDeDestNomMax.CharacterCasing = Nothing
    ' The name row is the middle row. The name bounds are 5 and 6 in the tab order, before the
    ' code row at 7 and 8, even though the code row is drawn above the name row.
    teselectionEuroPrel_B2BGroupesDeDestNomMax.Location = New System.Drawing.Point(500, 59)
    teselectionEuroPrel_B2BGroupesDeDestNomMax.MaxLength = 0
    teselectionEuroPrel_B2BGroupesDeDestNomMax.Name = "teselectionEuroPrel_B2BGroupesDeDestNomMax"
    teselectionEuroPrel_B2BGroupesDeDestNomMax.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
    teselectionEuroPrel_B2BGroupesDeDestNomMax.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
    teselectionEuroPrel_B2BGroupesDeDestNomMax.Properties.MaxLength = 70
    teselectionEuroPrel_B2BGroupesDeDestNomMax.ReadOnlyTexte = False
    teselectionEuroPrel_B2BGroupesDeDestNomMax.Size = New System.Drawing.Size(144, 20)
    teselectionEuroPrel_B2BGroupesDeDestNomMax.StyleController = lcselectionEuroPrel_B2BGroupesDeDest
    teselectionEuroPrel_B2BGroupesDeDestNomMax.TabIndex = 6
    teselectionEuroPrel_B2BGroupesDeDestNomMax.TextAlign = ""
    '
    'teselectionEuroPrel_B2BGroupesDeDestNomMin
    '
    teselectionEuroPrel_B2BGroupesDeDestNomMin.AutoriserCaractEspace = True
    teselectionEuroPrel_B2BGroupesDeDestNomMin.AutoriserCaractNonAlphaNum = True
    teselectionEuroPrel_B2BGroupesDeDestNomMin.AutoriserCaractNonAlphaNumSEPA = False
    teselectionEuroPrel_B2BGroupesDeDestNomMin.AutoriserCaractSpeciaux = New String(-1) {}
    teselectionEuroPrel_B2BGroupesDeDestNomMin.CharacterCasing = Nothing
    teselectionEuroPrel_B2BGroupesDeDestNomMin.Location = New System.Drawing.Point(332, 59)
    teselectionEuroPrel_B2BGroupesDeDestNomMin.MaxLength = 0
    teselectionEuroPrel_B2BGroupesDeDestNomMin.Name = "teselectionEuroPrel_B2BGroupesDeDestNomMin"
    teselectionEuroPrel_B2BGroupesDeDestNomMin.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
    teselectionEuroPrel_B2BGroupesDeDestNomMin.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
    ' Name bounds share the 70-character limit with the code bounds.
    teselectionEuroPrel_B2BGroupesDeDestNomMin.Properties.MaxLength = 70
    teselectionEuroPrel_B2BGroupesDeDestNomMin.ReadOnlyTexte = False
    teselectionEuroPrel_B2BGroupesDeDestNomMin.Size = New System.Drawing.Size(150, 20)
    teselectionEuroPrel_B2BGroupesDeDestNomMin.StyleController = lcselectionEuroPrel_B2BGroupesDeDest
    teselectionEuroPrel_B2BGroupesDeDestNomMin.TabIndex = 5
    teselectionEuroPrel_B2BGroupesDeDestNomMin.TextAlign = ""
    '
    'cboselectionEuroPrel_B2BGroupesDeDestGroupe
    '
    cboselectionEuroPrel_B2BGroupesDeDestGroupe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    ' The drop-down list is 170 wide, which is narrower than the 202-pixel combo itself.
    cboselectionEuroPrel_B2BGroupesDeDestGroupe.DropDownWidth = 170
    cboselectionEuroPrel_B2BGroupesDeDestGroupe.FormattingEnabled = False
    cboselectionEuroPrel_B2BGroupesDeDestGroupe.Location = New System.Drawing.Point(5, 25)
    cboselectionEuroPrel_B2BGroupesDeDestGroupe.Name = "cboselectionEuroPrel_B2BGroupesDeDestGroupe"
    cboselectionEuroPrel_B2BGroupesDeDestGroupe.Size = New System.Drawing.Size(202, 21)
    cboselectionEuroPrel_B2BGroupesDeDestGroupe.TabIndex = 4
    '
    'lcgselectionEuroPrel_B2BGroupesDeDest
    '
    lcgselectionEuroPrel_B2BGroupesDeDest.CustomizationFormText = "LayoutControlGroup29"
    ' The root group draws no border and no caption (see TextVisible below), so only the nested
    ' search group shows a frame.
    lcgselectionEuroPrel_B2BGroupesDeDest.GroupBordersVisible = False
    ' The six root items tile the 1063 by 128 area in three columns. The left column holds the
    ' group selector (y 0 to 63), the check box (63 to 107) and a spacer (107 to 128). The middle
    ' column holds the search group (222 to 749 wide, 115 high) and a 13-pixel spacer below it.
    ' The right column is a spacer from x 749 to 1063.
    lcgselectionEuroPrel_B2BGroupesDeDest.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciselectionEuroPrel_B2BGroupesDeDestSelectionnezUnGroupe, esiselectionEuroPrel_B2BGroupesDeDest1, esiselectionEuroPrel_B2BGroupesDeDest3, lcgselectionEuroPrel_B2BGroupesDeDestRechercherVosDestinataires, lciselectionEuroPrel_B2BGroupesDeDestAfficherUniquement, esiselectionEuroPrel_B2BGroupesDeDest4})
    lcgselectionEuroPrel_B2BGroupesDeDest.Location = New System.Drawing.Point(0, 0)
    lcgselectionEuroPrel_B2BGroupesDeDest.Name = "Root"
    ' The root adds 5 pixels of padding at the top and none on the other sides.
    lcgselectionEuroPrel_B2BGroupesDeDest.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 5, 0)
    lcgselectionEuroPrel_B2BGroupesDeDest.Size = New System.Drawing.Size(1063, 128)
    lcgselectionEuroPrel_B2BGroupesDeDest.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
    lcgselectionEuroPrel_B2BGroupesDeDest.Text = "Root"
    lcgselectionEuroPrel_B2BGroupesDeDest.TextVisible = False
    '
    'lciselectionEuroPrel_B2BGroupesDeDestSelectionnezUnGroupe
    '
    lciselectionEuroPrel_B2BGroupesDeDestSelectionnezUnGroupe.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    ' UseFont must be True for the bold Tahoma caption font set on the line above to take effect.
    lciselectionEuroPrel_B2BGroupesDeDestSelectionnezUnGroupe.AppearanceItemCaption.Options.UseFont = True
    lciselectionEuroPrel_B2BGroupesDeDestSelectionnezUnGroupe.Control = cboselectionEuroPrel_B2BGroupesDeDestGroupe
    lciselectionEuroPrel_B2BGroupesDeDestSelectionnezUnGroupe.CustomizationFormText = "Sélectionnez un groupe"
    lciselectionEuroPrel_B2BGroupesDeDestSelectionnezUnGroupe.Location = New System.Drawing.Point(0, 0)
    ' The item height is fixed at 63 because MinSize and MaxSize share that height. The width can
    ' range from 121 to 260 and is 222 here.
    lciselectionEuroPrel_B2BGroupesDeDestSelectionnezUnGroupe.MaxSize = New System.Drawing.Size(260, 63)
    lciselectionEuroPrel_B2BGroupesDeDestSelectionnezUnGroupe.MinSize = New System.Drawing.Size(121, 63)
    ' The Name string differs from the field name. Code that looks an item up by name must use
    ' this string, not the field name.
    lciselectionEuroPrel_B2BGroupesDeDestSelectionnezUnGroupe.Name = "lciselectionVirementGroupeDeBenefSelectionnezUnGroupe"
    ' Five pixels of padding on the left and 15 on the right keep the 202-pixel combo box clear of
    ' the search group that starts at x 222.
    lciselectionEuroPrel_B2BGroupesDeDestSelectionnezUnGroupe.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 15, 0, 5)
    lciselectionEuroPrel_B2BGroupesDeDestSelectionnezUnGroupe.Size = New System.Drawing.Size(222, 63)
    ' Custom size constraints are needed for the MinSize and MaxSize values above to be applied
    ' instead of the defaults.
    lciselectionEuroPrel_B2BGroupesDeDestSelectionnezUnGroupe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    lciselectionEuroPrel_B2BGroupesDeDestSelectionnezUnGroupe.Text = "Sélectionnez un groupe"
    lciselectionEuroPrel_B2BGroupesDeDestSelectionnezUnGroupe.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
    ' The caption is drawn above the combo box rather than beside it, which is why this item is 63
    ' high while the combo box is only 21 high.
    lciselectionEuroPrel_B2BGroupesDeDestSelectionnezUnGroupe.TextLocation = DevExpress.Utils.Locations.Top
    lciselectionEuroPrel_B2BGroupesDeDestSelectionnezUnGroupe.TextSize = New System.Drawing.Size(50, 20)
    lciselectionEuroPrel_B2BGroupesDeDestSelectionnezUnGroupe.TextToControlDistance = 5
    '
    'esiselectionEuroPrel_B2BGroupesDeDest1
    '
    esiselectionEuroPrel_B2BGroupesDeDest1.CustomizationFormText = "esiselectionVirementGroupeDeBenef1"
    ' This spacer fills the gap under the search group. The group is 115 high, and the spacer's 13
    ' pixels bring the column to the full 128.
    esiselectionEuroPrel_B2BGroupesDeDest1.Location = New System.Drawing.Point(222, 115)
    esiselectionEuroPrel_B2BGroupesDeDest1.MinSize = New System.Drawing.Size(1, 1)
    esiselectionEuroPrel_B2BGroupesDeDest1.Name = "esiselectionVirementGroupeDeBenef1"
    esiselectionEuroPrel_B2BGroupesDeDest1.Size = New System.Drawing.Size(527, 13)
    esiselectionEuroPrel_B2BGroupesDeDest1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    esiselectionEuroPrel_B2BGroupesDeDest1.Text = "esiselectionVirementGroupeDeBenef1"
    esiselectionEuroPrel_B2BGroupesDeDest1.TextSize = New System.Drawing.Size(0, 0)
    '
    'esiselectionEuroPrel_B2BGroupesDeDest3
    '
    esiselectionEuroPrel_B2BGroupesDeDest3.CustomizationFormText = "esiselectionVirementGroupeDeBenef2"
    ' This spacer takes the remaining width to the right: 1063 minus 749 gives 314, over the full
    ' 128-pixel height.
    esiselectionEuroPrel_B2BGroupesDeDest3.Location = New System.Drawing.Point(749, 0)
    esiselectionEuroPrel_B2BGroupesDeDest3.MinSize = New System.Drawing.Size(1, 1)
    esiselectionEuroPrel_B2BGroupesDeDest3.Name = "esiselectionVirementGroupeDeBenef2"
    esiselectionEuroPrel_B2BGroupesDeDest3.Size = New System.Drawing.Size(314, 128)
    esiselectionEuroPrel_B2BGroupesDeDest3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    esiselectionEuroPrel_B2BGroupesDeDest3.Text = "esiselectionVirementGroupeDeBenef2"
    esiselectionEuroPrel_B2BGroupesDeDest3.TextSize = New System.Drawing.Size(0, 0)
    '
    'lcgselectionEuroPrel_B2BGroupesDeDestRechercherVosDestinataires
    '
    lcgselectionEuroPrel_B2BGroupesDeDestRechercherVosDestinataires.CustomizationFormText = "Recherchez vos bénéficiaires"
    ' The expand button placed after the caption lets the user collapse the search group to its
    ' caption bar.
    lcgselectionEuroPrel_B2BGroupesDeDestRechercherVosDestinataires.ExpandButtonLocation = DevExpress.Utils.GroupElementLocation.AfterText
    lcgselectionEuroPrel_B2BGroupesDeDestRechercherVosDestinataires.ExpandButtonVisible = True
    ' The search group holds seven items: three rows, each with a lower-bound and an upper-bound
    ' item, and the button item to their right.
    lcgselectionEuroPrel_B2BGroupesDeDestRechercherVosDestinataires.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMin, lciselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMax, lciselectionEuroPrel_B2BGroupesDeDestBoutonAppliquer, lciselectionEuroPrel_B2BGroupesDeDestNomMax, lciselectionEuroPrel_B2BGroupesDeDestNomMin, lciselectionEuroPrel_B2BGroupesDeDestBanqueMin, lciselectionEuroPrel_B2BGroupesDeDestBanqueMax})
    lcgselectionEuroPrel_B2BGroupesDeDestRechercherVosDestinataires.Location = New System.Drawing.Point(222, 0)
    lcgselectionEuroPrel_B2BGroupesDeDestRechercherVosDestinataires.Name = "lcgselectionVirementGroupeDeBenefRechercherVosBenef"
    ' Nine pixels of padding on the left and right and one pixel at the top and bottom sit between
    ' the group frame and its items.
    lcgselectionEuroPrel_B2BGroupesDeDestRechercherVosDestinataires.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
    lcgselectionEuroPrel_B2BGroupesDeDestRechercherVosDestinataires.Size = New System.Drawing.Size(527, 115)
    lcgselectionEuroPrel_B2BGroupesDeDestRechercherVosDestinataires.Text = "Rechercher vos destinataires"
    '
    'lciselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMin
    '
    lciselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMin.Control = teselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMin
    ' The customization text differs from the caption shown to the user. The visible caption is
    ' the Text property set below.
    lciselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMin.CustomizationFormText = "Code bénéficiaire :"
    lciselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMin.Location = New System.Drawing.Point(0, 0)
    lciselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMin.MaxSize = New System.Drawing.Size(250, 27)
    lciselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMin.MinSize = New System.Drawing.Size(250, 27)
    lciselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMin.Name = "lciselectionVirementGroupeDeBenefCodeBeneficiaireMin"
    lciselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMin.Size = New System.Drawing.Size(250, 27)
    lciselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMin.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    ' Three pixels of spacing at the bottom separate this row from the one below it.
    lciselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMin.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
    lciselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMin.Text = "Code destinataire :"
    ' All three lower-bound items use a 92-pixel caption width, so the code, name and bank boxes
    ' line up in one column.
    lciselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMin.TextSize = New System.Drawing.Size(92, 13)
    '
    'lciselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMax
    '
    lciselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMax.Control = teselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMax
    lciselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMax.CustomizationFormText = "à"
    lciselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMax.Location = New System.Drawing.Point(250, 0)
    lciselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMax.MaxSize = New System.Drawing.Size(162, 27)
    lciselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMax.MinSize = New System.Drawing.Size(162, 27)
    lciselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMax.Name = "lciselectionVirementGroupeDeBenefCodeBeneficiaireMax"
    lciselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMax.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
    lciselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMax.Size = New System.Drawing.Size(162, 27)
    lciselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMax.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    lciselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMax.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
    lciselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMax.Text = "à"
    ' CustomSize makes the item use its own 6-pixel caption width from TextSize, instead of the
    ' wider caption width used by the other items in the group.
    lciselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMax.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    lciselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMax.TextSize = New System.Drawing.Size(6, 13)
    lciselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMax.TextToControlDistance = 5
    '
    'lciselectionEuroPrel_B2BGroupesDeDestBoutonAppliquer
    '
    lciselectionEuroPrel_B2BGroupesDeDestBoutonAppliquer.Control = sbselectionEuroPrel_B2BGroupesDeDestBoutonActiver
    lciselectionEuroPrel_B2BGroupesDeDestBoutonAppliquer.CustomizationFormText = "lciselectionVirementGroupeDeBenefBoutonActiver"
    lciselectionEuroPrel_B2BGroupesDeDestBoutonAppliquer.Location = New System.Drawing.Point(412, 0)
    lciselectionEuroPrel_B2BGroupesDeDestBoutonAppliquer.MaxSize = New System.Drawing.Size(91, 35)
    lciselectionEuroPrel_B2BGroupesDeDestBoutonAppliquer.MinSize = New System.Drawing.Size(91, 33)
    lciselectionEuroPrel_B2BGroupesDeDestBoutonAppliquer.Name = "lciselectionVirementGroupeDeBenefBoutonActiver"
    lciselectionEuroPrel_B2BGroupesDeDestBoutonAppliquer.Size = New System.Drawing.Size(91, 81)
    lciselectionEuroPrel_B2BGroupesDeDestBoutonAppliquer.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    lciselectionEuroPrel_B2BGroupesDeDestBoutonAppliquer.Text = "lciselectionVirementGroupeDeBenefBoutonActiver"
    lciselectionEuroPrel_B2BGroupesDeDestBoutonAppliquer.TextSize = New System.Drawing.Size(0, 0)
    lciselectionEuroPrel_B2BGroupesDeDestBoutonAppliquer.TextToControlDistance = 0
    ' The button item shows no caption of its own. The button's "Activer" text is its only label.
    lciselectionEuroPrel_B2BGroupesDeDestBoutonAppliquer.TextVisible = False
    '
    'lciselectionEuroPrel_B2BGroupesDeDestNomMax
    '
    lciselectionEuroPrel_B2BGroupesDeDestNomMax.Control = teselectionEuroPrel_B2BGroupesDeDestNomMax
    lciselectionEuroPrel_B2BGroupesDeDestNomMax.CustomizationFormText = "à"
    ' The name upper bound is at (250, 27), directly below the code upper bound.
    lciselectionEuroPrel_B2BGroupesDeDestNomMax.Location = New System.Drawing.Point(250, 27)
    lciselectionEuroPrel_B2BGroupesDeDestNomMax.MaxSize = New System.Drawing.Size(162, 27)
    lciselectionEuroPrel_B2BGroupesDeDestNomMax.MinSize = New System.Drawing.Size(162, 27)
    lciselectionEuroPrel_B2BGroupesDeDestNomMax.Name = "lciselectionVirementGroupeDeBenefNomMax"
    lciselectionEuroPrel_B2BGroupesDeDestNomMax.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
    lciselectionEuroPrel_B2BGroupesDeDestNomMax.Size = New System.Drawing.Size(162, 27)
    lciselectionEuroPrel_B2BGroupesDeDestNomMax.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    lciselectionEuroPrel_B2BGroupesDeDestNomMax.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
    lciselectionEuroPrel_B2BGroupesDeDestNomMax.Text = "à"
    lciselectionEuroPrel_B2BGroupesDeDestNomMax.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    lciselectionEuroPrel_B2BGroupesDeDestNomMax.TextSize = New System.Drawing.Size(6, 13)
    lciselectionEuroPrel_B2BGroupesDeDestNomMax.TextToControlDistance = 5
    '
    'lciselectionEuroPrel_B2BGroupesDeDestNomMin
    '
    lciselectionEuroPrel_B2BGroupesDeDestNomMin.Control = teselectionEuroPrel_B2BGroupesDeDestNomMin
    lciselectionEuroPrel_B2BGroupesDeDestNomMin.CustomizationFormText = "Nom :"
    ' The name lower bound is at (0, 27), in the second row of the 27-pixel grid.
    lciselectionEuroPrel_B2BGroupesDeDestNomMin.Location = New System.Drawing.Point(0, 27)
    lciselectionEuroPrel_B2BGroupesDeDestNomMin.MaxSize = New System.Drawing.Size(250, 27)
    lciselectionEuroPrel_B2BGroupesDeDestNomMin.MinSize = New System.Drawing.Size(250, 27)
    lciselectionEuroPrel_B2BGroupesDeDestNomMin.Name = "lciselectionVirementGroupeDeBenefNomMin"
    lciselectionEuroPrel_B2BGroupesDeDestNomMin.Size = New System.Drawing.Size(250, 27)
    lciselectionEuroPrel_B2BGroupesDeDestNomMin.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    lciselectionEuroPrel_B2BGroupesDeDestNomMin.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
    lciselectionEuroPrel_B2BGroupesDeDestNomMin.Text = "Nom :"
    lciselectionEuroPrel_B2BGroupesDeDestNomMin.TextSize = New System.Drawing.Size(92, 13)
    '
    'lciselectionEuroPrel_B2BGroupesDeDestBanqueMin
    '
    lciselectionEuroPrel_B2BGroupesDeDestBanqueMin.Control = teselectionEuroPrel_B2BGroupesDeDestBanqueMin
    lciselectionEuroPrel_B2BGroupesDeDestBanqueMin.CustomizationFormText = "Banque :"
    ' The bank lower bound is at (0, 54), the third and last row, since 2 × 27 = 54.
    lciselectionEuroPrel_B2BGroupesDeDestBanqueMin.Location = New System.Drawing.Point(0, 54)
    lciselectionEuroPrel_B2BGroupesDeDestBanqueMin.MaxSize = New System.Drawing.Size(250, 27)
    lciselectionEuroPrel_B2BGroupesDeDestBanqueMin.MinSize = New System.Drawing.Size(250, 27)
    lciselectionEuroPrel_B2BGroupesDeDestBanqueMin.Name = "lciselectionVirementEuropeenGroupeDeBenefBanqueMin"
    lciselectionEuroPrel_B2BGroupesDeDestBanqueMin.Size = New System.Drawing.Size(250, 27)
    lciselectionEuroPrel_B2BGroupesDeDestBanqueMin.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    lciselectionEuroPrel_B2BGroupesDeDestBanqueMin.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
    lciselectionEuroPrel_B2BGroupesDeDestBanqueMin.Text = "Banque :"
    lciselectionEuroPrel_B2BGroupesDeDestBanqueMin.TextSize = New System.Drawing.Size(92, 13)
    '
    'lciselectionEuroPrel_B2BGroupesDeDestBanqueMax
    '
    lciselectionEuroPrel_B2BGroupesDeDestBanqueMax.Control = teselectionEuroPrel_B2BGroupesDeDestBanqueMax
    lciselectionEuroPrel_B2BGroupesDeDestBanqueMax.CustomizationFormText = "à"
    ' The bank upper bound closes the grid at (250, 54). Its bottom edge at 54 + 27 = 81 lines up
    ' with the bottom of the button item.
    lciselectionEuroPrel_B2BGroupesDeDestBanqueMax.Location = New System.Drawing.Point(250, 54)
    lciselectionEuroPrel_B2BGroupesDeDestBanqueMax.MaxSize = New System.Drawing.Size(162, 27)
    lciselectionEuroPrel_B2BGroupesDeDestBanqueMax.MinSize = New System.Drawing.Size(162, 27)
    lciselectionEuroPrel_B2BGroupesDeDestBanqueMax.Name = "lciselectionVirementEuropeenGroupeDeBenefBanqueMax"
    lciselectionEuroPrel_B2BGroupesDeDestBanqueMax.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
    lciselectionEuroPrel_B2BGroupesDeDestBanqueMax.Size = New System.Drawing.Size(162, 27)
    lciselectionEuroPrel_B2BGroupesDeDestBanqueMax.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    lciselectionEuroPrel_B2BGroupesDeDestBanqueMax.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
    lciselectionEuroPrel_B2BGroupesDeDestBanqueMax.Text = "à"
    lciselectionEuroPrel_B2BGroupesDeDestBanqueMax.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    lciselectionEuroPrel_B2BGroupesDeDestBanqueMax.TextSize = New System.Drawing.Size(6, 13)
    lciselectionEuroPrel_B2BGroupesDeDestBanqueMax.TextToControlDistance = 5
    '
    'lciselectionEuroPrel_B2BGroupesDeDestAfficherUniquement
    '
    lciselectionEuroPrel_B2BGroupesDeDestAfficherUniquement.Control = ceselectionEuroPrel_B2BGroupesDeDestAfficherUniquement
    lciselectionEuroPrel_B2BGroupesDeDestAfficherUniquement.CustomizationFormText = "lciselectionEuroPrel_B2BGroupesDeDestAfficherUniquement"
    lciselectionEuroPrel_B2BGroupesDeDestAfficherUniquement.Location = New System.Drawing.Point(0, 63)
    ' A MaxSize width of 0 sets no width limit, while the height is held at 44 by the equal
    ' MinSize and MaxSize heights.
    lciselectionEuroPrel_B2BGroupesDeDestAfficherUniquement.MaxSize = New System.Drawing.Size(0, 44)
    lciselectionEuroPrel_B2BGroupesDeDestAfficherUniquement.MinSize = New System.Drawing.Size(61, 44)
    lciselectionEuroPrel_B2BGroupesDeDestAfficherUniquement.Name = "lciselectionEuroPrel_B2BGroupesDeDestAfficherUniquement"
    lciselectionEuroPrel_B2BGroupesDeDestAfficherUniquement.Size = New System.Drawing.Size(222, 44)
    lciselectionEuroPrel_B2BGroupesDeDestAfficherUniquement.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    lciselectionEuroPrel_B2BGroupesDeDestAfficherUniquement.Text = "lciselectionEuroPrel_B2BGroupesDeDestAfficherUniquement"
    lciselectionEuroPrel_B2BGroupesDeDestAfficherUniquement.TextSize = New System.Drawing.Size(0, 0)
    lciselectionEuroPrel_B2BGroupesDeDestAfficherUniquement.TextToControlDistance = 0
    ' The item caption is hidden because the check box displays its own caption text.
    lciselectionEuroPrel_B2BGroupesDeDestAfficherUniquement.TextVisible = False
    '
    'esiselectionEuroPrel_B2BGroupesDeDest4
    '
    esiselectionEuroPrel_B2BGroupesDeDest4.CustomizationFormText = "esiselectionEuroPrel_B2BGroupesDeDest4"
    ' The bottom-left spacer starts at 63 + 44 = 107 and is 21 high, which brings the left column
    ' to 128.
    esiselectionEuroPrel_B2BGroupesDeDest4.Location = New System.Drawing.Point(0, 107)
    esiselectionEuroPrel_B2BGroupesDeDest4.MinSize = New System.Drawing.Size(1, 1)
    esiselectionEuroPrel_B2BGroupesDeDest4.Name = "esiselectionEuroPrel_B2BGroupesDeDest4"
    esiselectionEuroPrel_B2BGroupesDeDest4.Size = New System.Drawing.Size(222, 21)
    esiselectionEuroPrel_B2BGroupesDeDest4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    esiselectionEuroPrel_B2BGroupesDeDest4.Text = "esiselectionEuroPrel_B2BGroupesDeDest4"
    esiselectionEuroPrel_B2BGroupesDeDest4.TextSize = New System.Drawing.Size(0, 0)
    '
    'pcselectionEuroPrel_B2BGroupesDeDest
    '
    pcselectionEuroPrel_B2BGroupesDeDest.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
    ' The panel draws no border and holds only the layout control, so the visible frame comes from
    ' the search group alone.
    pcselectionEuroPrel_B2BGroupesDeDest.Controls.Add(lcselectionEuroPrel_B2BGroupesDeDest)
    ' Docking with Fill makes the panel take the whole client area of kpSelection_B2B4, and the
    ' layout control then fills the panel in turn.
    pcselectionEuroPrel_B2BGroupesDeDest.Dock = System.Windows.Forms.DockStyle.Fill
    pcselectionEuroPrel_B2BGroupesDeDest.Location = New System.Drawing.Point(0, 0)
    pcselectionEuroPrel_B2BGroupesDeDest.Name = "pcselectionEuroPrel_B2BGroupesDeDest"
    pcselectionEuroPrel_B2BGroupesDeDest.Size = New System.Drawing.Size(1063, 128)
    pcselectionEuroPrel_B2BGroupesDeDest.TabIndex = 13
    '
    'kpSelection_B2B4
    '
    General.gfrmMainForm.kpSelection_B2B4.Controls.Add(pcselectionEuroPrel_B2BGroupesDeDest)
    ' EndInit is called only after every property is set and the panel has been added to its
    ' container. Each component then applies its pending settings once, in the same order as the
    ' BeginInit calls.
    CType(lcselectionEuroPrel_B2BGroupesDeDest, System.ComponentModel.ISupportInitialize).EndInit()
    ' ResumeLayout(False) does not force an immediate layout of the layout control. The
    ' ResumeLayout(True) calls on the panel and the container at the end of the method trigger the
    ' pending pass.
    lcselectionEuroPrel_B2BGroupesDeDest.ResumeLayout(False)
    CType(ceselectionEuroPrel_B2BGroupesDeDestAfficherUniquement.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(teselectionEuroPrel_B2BGroupesDeDestBanqueMax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(teselectionEuroPrel_B2BGroupesDeDestBanqueMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(teselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(teselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(teselectionEuroPrel_B2BGroupesDeDestNomMax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(teselectionEuroPrel_B2BGroupesDeDestNomMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    ' The root group, the nested search group and all items end initialization after the editors,
    ' which matches the order of the BeginInit calls above.
    CType(lcgselectionEuroPrel_B2BGroupesDeDest, System.ComponentModel.ISupportInitialize).EndInit()
    CType(lciselectionEuroPrel_B2BGroupesDeDestSelectionnezUnGroupe, System.ComponentModel.ISupportInitialize).EndInit()
    CType(esiselectionEuroPrel_B2BGroupesDeDest1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(esiselectionEuroPrel_B2BGroupesDeDest3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(lcgselectionEuroPrel_B2BGroupesDeDestRechercherVosDestinataires, System.ComponentModel.ISupportInitialize).EndInit()
    CType(lciselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMin, System.ComponentModel.ISupportInitialize).EndInit()
    CType(lciselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMax, System.ComponentModel.ISupportInitialize).EndInit()
    CType(lciselectionEuroPrel_B2BGroupesDeDestBoutonAppliquer, System.ComponentModel.ISupportInitialize).EndInit()
    CType(lciselectionEuroPrel_B2BGroupesDeDestNomMax, System.ComponentModel.ISupportInitialize).EndInit()
    CType(lciselectionEuroPrel_B2BGroupesDeDestNomMin, System.ComponentModel.ISupportInitialize).EndInit()
    CType(lciselectionEuroPrel_B2BGroupesDeDestBanqueMin, System.ComponentModel.ISupportInitialize).EndInit()
    CType(lciselectionEuroPrel_B2BGroupesDeDestBanqueMax, System.ComponentModel.ISupportInitialize).EndInit()
    CType(lciselectionEuroPrel_B2BGroupesDeDestAfficherUniquement, System.ComponentModel.ISupportInitialize).EndInit()
    CType(esiselectionEuroPrel_B2BGroupesDeDest4, System.ComponentModel.ISupportInitialize).EndInit()
    CType(pcselectionEuroPrel_B2BGroupesDeDest, System.ComponentModel.ISupportInitialize).EndInit()
    ' ResumeLayout(True) makes the panel lay out its pending changes now, which places the docked
    ' layout control.
    pcselectionEuroPrel_B2BGroupesDeDest.ResumeLayout(True)
    ' Resuming the main form's container last makes the new panel appear at its docked size in a
    ' single layout pass.
    General.gfrmMainForm.kpSelection_B2B4.ResumeLayout(True)

  End Sub

#End Region


End Module
