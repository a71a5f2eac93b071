' Builds the selection panel for the region titled "Recherche Virement Interne Groupe de
' bénéficiaires" and places it in the kpSelection_85 host of General.gfrmMainForm. The single
' procedure creates a DevExpress LayoutControl holding a Krypton drop-down list for the group,
' three pairs of lower and upper bound text boxes for code, name and bank, and an Activer button.
' Each of these is stored in a module-level field of Recherche, so the rest of the module can
' reach it. The procedure puts every component into initialisation mode and suspends its layout,
' then configures each one, links it to a layout item and parents it. Only after that are the
' components ended and resumed, so the layout engine computes the final arrangement in one pass.
Imports ComponentFactory.Krypton.Toolkit
Imports ComponentFactory.Krypton.Navigator
Imports Outils

Partial Module Recherche

#Region "Recherche  Virement Interne Groupe de bénéficiaires"

    ''' <summary>
    ''' Each call creates a fresh set of controls, overwrites the module fields and adds another
    ''' panel to kpSelection_85. A second call therefore leaves two panels in the host, with the
    ''' fields pointing only at the newer one. General.gfrmMainForm and its kpSelection_85 panel
    ''' must already exist before this runs.
    ''' </summary>
    Private Sub RechercheCreerPanelRechercheVIRINT_GROUPE_BENEF()
        ' Every control and layout item is created before any property is set, because later
        ' assignments cross-reference them through Root, Control, StyleController and
        ' Items.AddRange.
        lcselectionVirIntGroupeDeBenef = New DevExpress.XtraLayout.LayoutControl
        teselectionVirIntGroupeDeBenefBanqueMax = New ControlUtil.TextboxAlphaNum
        teselectionVirIntGroupeDeBenefBanqueMin = New ControlUtil.TextboxAlphaNum
        sbselectionVirIntGroupeDeBenefBoutonActiver = New DevExpress.XtraEditors.SimpleButton
        teselectionVirIntGroupeDeBenefCodeBenefMax = New ControlUtil.TextboxAlphaNum
        teselectionVirIntGroupeDeBenefCodeBenefMin = New ControlUtil.TextboxAlphaNum
        teselectionVirIntGroupeDeBenefNomMax = New ControlUtil.TextboxAlphaNum
        teselectionVirIntGroupeDeBenefNomMin = New ControlUtil.TextboxAlphaNum
        cboselectionVirIntGroupeDeBenefSelectionnezUnGroupe = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        lcgselectionVirIntGroupeDeBenef = New DevExpress.XtraLayout.LayoutControlGroup
        lciselectionVirIntGroupeDeBenefSelectionnezUnGroupe = New DevExpress.XtraLayout.LayoutControlItem
        esiselectionVirIntGroupeDeBenef1 = New DevExpress.XtraLayout.EmptySpaceItem
        esiselectionVirIntGroupeDeBenef2 = New DevExpress.XtraLayout.EmptySpaceItem
        lcgselectionVirIntGroupeDeBenefRechercherVosBenef = New DevExpress.XtraLayout.LayoutControlGroup
        lciselectionVirIntGroupeDeBenefCodeBenefMin = New DevExpress.XtraLayout.LayoutControlItem
        lciselectionVirIntGroupeDeBenefCodeBenefMax = New DevExpress.XtraLayout.LayoutControlItem
        lciselectionVirIntGroupeDeBenefBoutonActiver = New DevExpress.XtraLayout.LayoutControlItem
        lciselectionVirIntGroupeDeBenefNomMax = New DevExpress.XtraLayout.LayoutControlItem
        lciselectionVirIntGroupeDeBenefNomMin = New DevExpress.XtraLayout.LayoutControlItem
        lciselectionVirIntGroupeDeBenefBanqueMin = New DevExpress.XtraLayout.LayoutControlItem
        lciselectionVirIntGroupeDeBenefBanqueMax = New DevExpress.XtraLayout.LayoutControlItem
        pcselectionVirIntGroupeDeBenef = New DevExpress.XtraEditors.PanelControl
        ' BeginInit defers internal updates until the matching EndInit at the end of the
        ' procedure. It is called on the layout control, on each text box's Properties object, on
        ' every layout item and on the outer panel. Any component added here needs both calls, or
        ' it is left in initialisation mode.
        CType(lcselectionVirIntGroupeDeBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        ' SuspendLayout is applied to the layout control, the outer panel and the host. It stops
        ' each one from rearranging its children while dozens of sizes and locations are assigned.
        ' All three are resumed at the end.
        lcselectionVirIntGroupeDeBenef.SuspendLayout()
        CType(teselectionVirIntGroupeDeBenefBanqueMax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(teselectionVirIntGroupeDeBenefBanqueMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(teselectionVirIntGroupeDeBenefCodeBenefMax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(teselectionVirIntGroupeDeBenefCodeBenefMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(teselectionVirIntGroupeDeBenefNomMax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(teselectionVirIntGroupeDeBenefNomMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgselectionVirIntGroupeDeBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionVirIntGroupeDeBenefSelectionnezUnGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionVirIntGroupeDeBenef1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionVirIntGroupeDeBenef2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgselectionVirIntGroupeDeBenefRechercherVosBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionVirIntGroupeDeBenefCodeBenefMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionVirIntGroupeDeBenefCodeBenefMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionVirIntGroupeDeBenefBoutonActiver, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionVirIntGroupeDeBenefNomMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionVirIntGroupeDeBenefNomMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionVirIntGroupeDeBenefBanqueMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionVirIntGroupeDeBenefBanqueMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcselectionVirIntGroupeDeBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        pcselectionVirIntGroupeDeBenef.SuspendLayout()
        ' The main form and its kpSelection_85 panel are dereferenced directly, so if the form is
        ' Nothing a NullReferenceException is raised before any control is attached.
        General.gfrmMainForm.kpSelection_85.SuspendLayout()
        '
        'lcselectionVirIntGroupeDeBenef
        '
        lcselectionVirIntGroupeDeBenef.AllowCustomizationMenu = False
        ' Eight controls are parented to the layout control: six text boxes, the button and the
        ' combo box. Each is later bound to its layout item through that item's Control property.
        lcselectionVirIntGroupeDeBenef.Controls.Add(teselectionVirIntGroupeDeBenefBanqueMax)
        lcselectionVirIntGroupeDeBenef.Controls.Add(teselectionVirIntGroupeDeBenefBanqueMin)
        lcselectionVirIntGroupeDeBenef.Controls.Add(sbselectionVirIntGroupeDeBenefBoutonActiver)
        lcselectionVirIntGroupeDeBenef.Controls.Add(teselectionVirIntGroupeDeBenefCodeBenefMax)
        lcselectionVirIntGroupeDeBenef.Controls.Add(teselectionVirIntGroupeDeBenefCodeBenefMin)
        lcselectionVirIntGroupeDeBenef.Controls.Add(teselectionVirIntGroupeDeBenefNomMax)
        lcselectionVirIntGroupeDeBenef.Controls.Add(teselectionVirIntGroupeDeBenefNomMin)
        lcselectionVirIntGroupeDeBenef.Controls.Add(cboselectionVirIntGroupeDeBenefSelectionnezUnGroupe)
        ' Dock Fill makes the layout control take the whole client area of the panel, so this Size
        ' is only an initial value. 1169 by 128 matches both the root group and the outer panel.
        lcselectionVirIntGroupeDeBenef.Dock = System.Windows.Forms.DockStyle.Fill
        lcselectionVirIntGroupeDeBenef.Location = New System.Drawing.Point(0, 0)
        lcselectionVirIntGroupeDeBenef.Name = "lcselectionVirIntGroupeDeBenef"
        ' Every other layout item hangs from this root group. Items take part in layout only once
        ' they are added to the root or to its nested search group.
        lcselectionVirIntGroupeDeBenef.Root = lcgselectionVirIntGroupeDeBenef
        lcselectionVirIntGroupeDeBenef.Size = New System.Drawing.Size(1169, 128)
        lcselectionVirIntGroupeDeBenef.TabIndex = 4
        lcselectionVirIntGroupeDeBenef.Text = "lcselectionVirIntGroupeDeBenef"
        ' Automatic tab order is off, so the TabIndex values set below decide focus order. The
        ' group list is 1, code from and to are 2 and 3, name is 4 and 5, and bank is 6 and 7.
        ' Activer is 8, which puts the button last even though it sits at the top right of the
        ' search group.
        lcselectionVirIntGroupeDeBenef.OptionsFocus.EnableAutoTabOrder = False
        '
        'teselectionVirIntGroupeDeBenefBanqueMax
        '
        teselectionVirIntGroupeDeBenefBanqueMax.AutoriserCaractEspace = True
        teselectionVirIntGroupeDeBenefBanqueMax.AutoriserCaractNonAlphaNum = True
        teselectionVirIntGroupeDeBenefBanqueMax.AutoriserCaractNonAlphaNumSEPA = False
        teselectionVirIntGroupeDeBenefBanqueMax.AutoriserCaractSpeciaux = New String() {}
        teselectionVirIntGroupeDeBenefBanqueMax.CharacterCasing = Nothing
        ' Hosted controls are positioned by their layout items, so Location is only an initial
        ' value. The rows are 31 pixels apart (y 35, 66 and 97), matching the 31-pixel item
        ' height. Lower bounds start at x 363 and upper bounds at x 533.
        teselectionVirIntGroupeDeBenefBanqueMax.Location = New System.Drawing.Point(533, 97)
        ' The direct MaxLength is 0 while Properties.MaxLength carries the limit. Bank bounds get
        ' 35 characters, codes 20 and names 24, and the two boxes of each pair share the same
        ' limit so both accept the same values.
        teselectionVirIntGroupeDeBenefBanqueMax.MaxLength = 0
        teselectionVirIntGroupeDeBenefBanqueMax.Name = "teselectionVirIntGroupeDeBenefBanqueMax"
        teselectionVirIntGroupeDeBenefBanqueMax.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        ' Properties.CharacterCasing Upper turns typed letters into capitals, so range values are
        ' entered in upper case; the direct CharacterCasing is left at Nothing.
        teselectionVirIntGroupeDeBenefBanqueMax.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        teselectionVirIntGroupeDeBenefBanqueMax.Properties.MaxLength = 35
        teselectionVirIntGroupeDeBenefBanqueMax.ReadOnlyTexte = False
        ' Upper bound boxes are 144 wide. Their item is 162 wide, minus 5 left and 2 right
        ' padding, the 6-pixel "à" caption and the 5-pixel caption-to-editor distance: 162 − 7 − 6
        ' − 5 = 144.
        teselectionVirIntGroupeDeBenefBanqueMax.Size = New System.Drawing.Size(144, 20)
        ' Pointing StyleController at the layout control makes the editor take its appearance
        ' settings from the layout control. The Krypton combo box gets no StyleController.
        teselectionVirIntGroupeDeBenefBanqueMax.StyleController = lcselectionVirIntGroupeDeBenef
        teselectionVirIntGroupeDeBenefBanqueMax.TabIndex = 7
        teselectionVirIntGroupeDeBenefBanqueMax.TextAlign = ""
        '
        'teselectionVirIntGroupeDeBenefBanqueMin
        '
        teselectionVirIntGroupeDeBenefBanqueMin.AutoriserCaractEspace = True
        teselectionVirIntGroupeDeBenefBanqueMin.AutoriserCaractNonAlphaNum = True
        teselectionVirIntGroupeDeBenefBanqueMin.AutoriserCaractNonAlphaNumSEPA = False
        teselectionVirIntGroupeDeBenefBanqueMin.AutoriserCaractSpeciaux = New String() {}
        teselectionVirIntGroupeDeBenefBanqueMin.CharacterCasing = Nothing
        teselectionVirIntGroupeDeBenefBanqueMin.Location = New System.Drawing.Point(363, 97)
        teselectionVirIntGroupeDeBenefBanqueMin.MaxLength = 0
        teselectionVirIntGroupeDeBenefBanqueMin.Name = "teselectionVirIntGroupeDeBenefBanqueMin"
        teselectionVirIntGroupeDeBenefBanqueMin.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        teselectionVirIntGroupeDeBenefBanqueMin.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        teselectionVirIntGroupeDeBenefBanqueMin.Properties.MaxLength = 35
        teselectionVirIntGroupeDeBenefBanqueMin.ReadOnlyTexte = False
        ' Lower bound boxes are wider, at 152, because their items are 250 wide but spend 90
        ' pixels on a caption width shared by all three rows.
        teselectionVirIntGroupeDeBenefBanqueMin.Size = New System.Drawing.Size(152, 20)
        teselectionVirIntGroupeDeBenefBanqueMin.StyleController = lcselectionVirIntGroupeDeBenef
        teselectionVirIntGroupeDeBenefBanqueMin.TabIndex = 6
        teselectionVirIntGroupeDeBenefBanqueMin.TextAlign = ""
        '
        'sbselectionVirIntGroupeDeBenefBoutonActiver
        '
        sbselectionVirIntGroupeDeBenefBoutonActiver.Location = New System.Drawing.Point(681, 32)
        sbselectionVirIntGroupeDeBenefBoutonActiver.Name = "sbselectionVirIntGroupeDeBenefBoutonActiver"
        sbselectionVirIntGroupeDeBenefBoutonActiver.Size = New System.Drawing.Size(87, 29)
        sbselectionVirIntGroupeDeBenefBoutonActiver.StyleController = lcselectionVirIntGroupeDeBenef
        sbselectionVirIntGroupeDeBenefBoutonActiver.TabIndex = 8
        sbselectionVirIntGroupeDeBenefBoutonActiver.Text = "Activer"
        '
        'teselectionVirIntGroupeDeBenefCodeBenefMax
        '
        teselectionVirIntGroupeDeBenefCodeBenefMax.AutoriserCaractEspace = True
        teselectionVirIntGroupeDeBenefCodeBenefMax.AutoriserCaractNonAlphaNum = True
        teselectionVirIntGroupeDeBenefCodeBenefMax.AutoriserCaractNonAlphaNumSEPA = False
        teselectionVirIntGroupeDeBenefCodeBenefMax.AutoriserCaractSpeciaux = New String() {}
        teselectionVirIntGroupeDeBenefCodeBenefMax.CharacterCasing = Nothing
        teselectionVirIntGroupeDeBenefCodeBenefMax.Location = New System.Drawing.Point(533, 35)
        teselectionVirIntGroupeDeBenefCodeBenefMax.MaxLength = 0
        teselectionVirIntGroupeDeBenefCodeBenefMax.Name = "teselectionVirIntGroupeDeBenefCodeBenefMax"
        teselectionVirIntGroupeDeBenefCodeBenefMax.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        teselectionVirIntGroupeDeBenefCodeBenefMax.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        teselectionVirIntGroupeDeBenefCodeBenefMax.Properties.MaxLength = 20
        teselectionVirIntGroupeDeBenefCodeBenefMax.ReadOnlyTexte = False
        teselectionVirIntGroupeDeBenefCodeBenefMax.Size = New System.Drawing.Size(144, 20)
        teselectionVirIntGroupeDeBenefCodeBenefMax.StyleController = lcselectionVirIntGroupeDeBenef
        teselectionVirIntGroupeDeBenefCodeBenefMax.TabIndex = 3
        teselectionVirIntGroupeDeBenefCodeBenefMax.TextAlign = ""
        '
        'teselectionVirIntGroupeDeBenefCodeBenefMin
        '
        teselectionVirIntGroupeDeBenefCodeBenefMin.AutoriserCaractEspace = True
        teselectionVirIntGroupeDeBenefCodeBenefMin.AutoriserCaractNonAlphaNum = True
        teselectionVirIntGroupeDeBenefCodeBenefMin.AutoriserCaractNonAlphaNumSEPA = False
        teselectionVirIntGroupeDeBenefCodeBenefMin.AutoriserCaractSpeciaux = New String() {}
        teselectionVirIntGroupeDeBenefCodeBenefMin.CharacterCasing = Nothing
        teselectionVirIntGroupeDeBenefCodeBenefMin.Location = New System.Drawing.Point(363, 35)
        teselectionVirIntGroupeDeBenefCodeBenefMin.MaxLength = 0
        teselectionVirIntGroupeDeBenefCodeBenefMin.Name = "teselectionVirIntGroupeDeBenefCodeBenefMin"
        teselectionVirIntGroupeDeBenefCodeBenefMin.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        teselectionVirIntGroupeDeBenefCodeBenefMin.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        teselectionVirIntGroupeDeBenefCodeBenefMin.Properties.MaxLength = 20
        teselectionVirIntGroupeDeBenefCodeBenefMin.ReadOnlyTexte = False
        teselectionVirIntGroupeDeBenefCodeBenefMin.Size = New System.Drawing.Size(152, 20)
        teselectionVirIntGroupeDeBenefCodeBenefMin.StyleController = lcselectionVirIntGroupeDeBenef
        teselectionVirIntGroupeDeBenefCodeBenefMin.TabIndex = 2
        teselectionVirIntGroupeDeBenefCodeBenefMin.TextAlign = ""
        '
        'teselectionVirIntGroupeDeBenefNomMax
        '
        teselectionVirIntGroupeDeBenefNomMax.AutoriserCaractEspace = True
        teselectionVirIntGroupeDeBenefNomMax.AutoriserCaractNonAlphaNum = True
        teselectionVirIntGroupeDeBenefNomMax.AutoriserCaractNonAlphaNumSEPA = False
        teselectionVirIntGroupeDeBenefNomMax.AutoriserCaractSpeciaux = New String() {}
        teselectionVirIntGroupeDeBenefNomMax.CharacterCasing = Nothing
        teselectionVirIntGroupeDeBenefNomMax.Location = New System.Drawing.Point(533, 66)
        teselectionVirIntGroupeDeBenefNomMax.MaxLength = 0
        teselectionVirIntGroupeDeBenefNomMax.Name = "teselectionVirIntGroupeDeBenefNomMax"
        teselectionVirIntGroupeDeBenefNomMax.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        teselectionVirIntGroupeDeBenefNomMax.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        teselectionVirIntGroupeDeBenefNomMax.Properties.MaxLength = 24
        teselectionVirIntGroupeDeBenefNomMax.ReadOnlyTexte = False
        teselectionVirIntGroupeDeBenefNomMax.Size = New System.Drawing.Size(144, 20)
        teselectionVirIntGroupeDeBenefNomMax.StyleController = lcselectionVirIntGroupeDeBenef
        teselectionVirIntGroupeDeBenefNomMax.TabIndex = 5
        teselectionVirIntGroupeDeBenefNomMax.TextAlign = ""
        '
        'teselectionVirIntGroupeDeBenefNomMin
        '
        teselectionVirIntGroupeDeBenefNomMin.AutoriserCaractEspace = True
        teselectionVirIntGroupeDeBenefNomMin.AutoriserCaractNonAlphaNum = True
        teselectionVirIntGroupeDeBenefNomMin.AutoriserCaractNonAlphaNumSEPA = False
        teselectionVirIntGroupeDeBenefNomMin.AutoriserCaractSpeciaux = New String() {}
        teselectionVirIntGroupeDeBenefNomMin.CharacterCasing = Nothing
        teselectionVirIntGroupeDeBenefNomMin.Location = New System.Drawing.Point(363, 66)
        teselectionVirIntGroupeDeBenefNomMin.MaxLength = 0
        teselectionVirIntGroupeDeBenefNomMin.Name = "teselectionVirIntGroupeDeBenefNomMin"
        teselectionVirIntGroupeDeBenefNomMin.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        teselectionVirIntGroupeDeBenefNomMin.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        teselectionVirIntGroupeDeBenefNomMin.Properties.MaxLength = 24
        teselectionVirIntGroupeDeBenefNomMin.ReadOnlyTexte = False
        teselectionVirIntGroupeDeBenefNomMin.Size = New System.Drawing.Size(152, 20)
        teselectionVirIntGroupeDeBenefNomMin.StyleController = lcselectionVirIntGroupeDeBenef
        teselectionVirIntGroupeDeBenefNomMin.TabIndex = 4
        teselectionVirIntGroupeDeBenefNomMin.TextAlign = ""
        '
        'cboselectionVirIntGroupeDeBenefSelectionnezUnGroupe
        '
        cboselectionVirIntGroupeDeBenefSelectionnezUnGroupe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cboselectionVirIntGroupeDeBenefSelectionnezUnGroupe.DropDownWidth = 170
        cboselectionVirIntGroupeDeBenefSelectionnezUnGroupe.FormattingEnabled = False
        ' The x position of 5 matches the left padding of the item that hosts the combo box; the
        ' item places it under its caption.
        cboselectionVirIntGroupeDeBenefSelectionnezUnGroupe.Location = New System.Drawing.Point(5, 25)
        cboselectionVirIntGroupeDeBenefSelectionnezUnGroupe.Name = "cboselectionVirIntGroupeDeBenefSelectionnezUnGroupe"
        cboselectionVirIntGroupeDeBenefSelectionnezUnGroupe.Size = New System.Drawing.Size(235, 21)
        cboselectionVirIntGroupeDeBenefSelectionnezUnGroupe.TabIndex = 1
        '
        'lcgselectionVirIntGroupeDeBenef
        '
        lcgselectionVirIntGroupeDeBenef.CustomizationFormText = "LayoutControlGroup29"
        lcgselectionVirIntGroupeDeBenef.GroupBordersVisible = False
        ' The root holds four items that tile its 1169 by 128 area. The group list item at x 0 is
        ' 255 wide. The search group at x 255 is 527 wide and 127 high, with an empty item at
        ' (255, 127) filling the 1-pixel row below it. A second empty item at x 782 (255 + 527)
        ' takes the last 387 pixels (782 + 387 = 1169).
        lcgselectionVirIntGroupeDeBenef.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciselectionVirIntGroupeDeBenefSelectionnezUnGroupe, esiselectionVirIntGroupeDeBenef1, esiselectionVirIntGroupeDeBenef2, lcgselectionVirIntGroupeDeBenefRechercherVosBenef})
        lcgselectionVirIntGroupeDeBenef.Location = New System.Drawing.Point(0, 0)
        lcgselectionVirIntGroupeDeBenef.Name = "lcgselectionVirIntGroupeDeBenef"
        lcgselectionVirIntGroupeDeBenef.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 5, 0)
        lcgselectionVirIntGroupeDeBenef.Size = New System.Drawing.Size(1169, 128)
        lcgselectionVirIntGroupeDeBenef.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgselectionVirIntGroupeDeBenef.Text = "lcgselectionVirIntGroupeDeBenef"
        lcgselectionVirIntGroupeDeBenef.TextVisible = False
        '
        'lciselectionVirIntGroupeDeBenefSelectionnezUnGroupe
        '
        lciselectionVirIntGroupeDeBenefSelectionnezUnGroupe.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciselectionVirIntGroupeDeBenefSelectionnezUnGroupe.AppearanceItemCaption.Options.UseFont = True
        lciselectionVirIntGroupeDeBenefSelectionnezUnGroupe.Control = cboselectionVirIntGroupeDeBenefSelectionnezUnGroupe
        lciselectionVirIntGroupeDeBenefSelectionnezUnGroupe.CustomizationFormText = "Sélectionnez un groupe"
        lciselectionVirIntGroupeDeBenefSelectionnezUnGroupe.Location = New System.Drawing.Point(0, 0)
        ' Custom size constraints make MinSize 121 by 51 effective. The item itself is 255 by 128,
        ' the full height of the root.
        lciselectionVirIntGroupeDeBenefSelectionnezUnGroupe.MinSize = New System.Drawing.Size(121, 51)
        lciselectionVirIntGroupeDeBenefSelectionnezUnGroupe.Name = "lciselectionVirementGroupeDeBenefSelectionnezUnGroupe"
        ' Padding is 5 left, 15 right, 0 top and 5 bottom, which leaves a 15-pixel gap between the
        ' list and the search group.
        lciselectionVirIntGroupeDeBenefSelectionnezUnGroupe.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 15, 0, 5)
        lciselectionVirIntGroupeDeBenefSelectionnezUnGroupe.Size = New System.Drawing.Size(255, 128)
        lciselectionVirIntGroupeDeBenefSelectionnezUnGroupe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionVirIntGroupeDeBenefSelectionnezUnGroupe.Text = "Sélectionnez un groupe"
        ' CustomSize with TextLocation Top reserves a fixed 50 by 20 caption area above the combo
        ' box, 5 pixels from it, as set by TextToControlDistance.
        lciselectionVirIntGroupeDeBenefSelectionnezUnGroupe.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        lciselectionVirIntGroupeDeBenefSelectionnezUnGroupe.TextLocation = DevExpress.Utils.Locations.Top
        lciselectionVirIntGroupeDeBenefSelectionnezUnGroupe.TextSize = New System.Drawing.Size(50, 20)
        lciselectionVirIntGroupeDeBenefSelectionnezUnGroupe.TextToControlDistance = 5
        '
        'esiselectionVirIntGroupeDeBenef1
        '
        esiselectionVirIntGroupeDeBenef1.CustomizationFormText = "esiselectionVirementGroupeDeBenef1"
        ' This empty item fills the single pixel row under the search group (127 + 1 = 128), so
        ' the root rectangle has no gap. It has no caption, since TextSize is 0.
        esiselectionVirIntGroupeDeBenef1.Location = New System.Drawing.Point(255, 127)
        esiselectionVirIntGroupeDeBenef1.MinSize = New System.Drawing.Size(1, 1)
        esiselectionVirIntGroupeDeBenef1.Name = "esiselectionVirementGroupeDeBenef1"
        esiselectionVirIntGroupeDeBenef1.Size = New System.Drawing.Size(527, 1)
        esiselectionVirIntGroupeDeBenef1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionVirIntGroupeDeBenef1.Text = "esiselectionVirementGroupeDeBenef1"
        esiselectionVirIntGroupeDeBenef1.TextSize = New System.Drawing.Size(0, 0)
        '
        'esiselectionVirIntGroupeDeBenef2
        '
        esiselectionVirIntGroupeDeBenef2.CustomizationFormText = "esiselectionVirementGroupeDeBenef2"
        ' The editor items below have equal MinSize and MaxSize, so they cannot stretch. This
        ' empty item, with MinSize 1 by 1, is the one that can take up width changes on the right.
        esiselectionVirIntGroupeDeBenef2.Location = New System.Drawing.Point(782, 0)
        esiselectionVirIntGroupeDeBenef2.MinSize = New System.Drawing.Size(1, 1)
        esiselectionVirIntGroupeDeBenef2.Name = "esiselectionVirementGroupeDeBenef2"
        esiselectionVirIntGroupeDeBenef2.Size = New System.Drawing.Size(387, 128)
        esiselectionVirIntGroupeDeBenef2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionVirIntGroupeDeBenef2.Text = "esiselectionVirementGroupeDeBenef2"
        esiselectionVirIntGroupeDeBenef2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgselectionVirIntGroupeDeBenefRechercherVosBenef
        '
        lcgselectionVirIntGroupeDeBenefRechercherVosBenef.CustomizationFormText = "Recherchez vos bénéficiaires"
        ' The expand button after the group caption lets the user collapse the six bound fields
        ' and the Activer button.
        lcgselectionVirIntGroupeDeBenefRechercherVosBenef.ExpandButtonLocation = DevExpress.Utils.GroupElementLocation.AfterText
        lcgselectionVirIntGroupeDeBenefRechercherVosBenef.ExpandButtonVisible = True
        ' The seven items form a three-row grid. Lower bounds sit in column x 0 (250 wide) and
        ' upper bounds in column x 250 (162 wide). The Activer item is in column x 412 (250 +
        ' 162), and its 93-pixel height equals three 31-pixel rows.
        lcgselectionVirIntGroupeDeBenefRechercherVosBenef.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciselectionVirIntGroupeDeBenefCodeBenefMin, lciselectionVirIntGroupeDeBenefCodeBenefMax, lciselectionVirIntGroupeDeBenefBoutonActiver, lciselectionVirIntGroupeDeBenefNomMax, lciselectionVirIntGroupeDeBenefNomMin, lciselectionVirIntGroupeDeBenefBanqueMin, lciselectionVirIntGroupeDeBenefBanqueMax})
        lcgselectionVirIntGroupeDeBenefRechercherVosBenef.Location = New System.Drawing.Point(255, 0)
        lcgselectionVirIntGroupeDeBenefRechercherVosBenef.Name = "lcgselectionVirementGroupeDeBenefRechercherVosBenef"
        ' The padding of 9 left and right and 1 top and bottom surrounds the grid inside the group
        ' frame.
        lcgselectionVirIntGroupeDeBenefRechercherVosBenef.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcgselectionVirIntGroupeDeBenefRechercherVosBenef.Size = New System.Drawing.Size(527, 127)
        lcgselectionVirIntGroupeDeBenefRechercherVosBenef.Text = "Rechercher vos bénéficiaires"
        '
        'lciselectionVirIntGroupeDeBenefCodeBenefMin
        '
        lciselectionVirIntGroupeDeBenefCodeBenefMin.Control = teselectionVirIntGroupeDeBenefCodeBenefMin
        lciselectionVirIntGroupeDeBenefCodeBenefMin.CustomizationFormText = "Code bénéficiaire :"
        lciselectionVirIntGroupeDeBenefCodeBenefMin.Location = New System.Drawing.Point(0, 0)
        ' Equal MinSize and MaxSize of 250 by 31 under Custom constraints pin this item, so the
        ' grid keeps its width when the window is resized.
        lciselectionVirIntGroupeDeBenefCodeBenefMin.MaxSize = New System.Drawing.Size(250, 31)
        lciselectionVirIntGroupeDeBenefCodeBenefMin.MinSize = New System.Drawing.Size(250, 31)
        ' Several layout item Name strings use different wording from their field names, such as
        ' Virement, CodeBeneficiaire or VirementEuropeen. Any lookup by Name must use these exact
        ' strings.
        lciselectionVirIntGroupeDeBenefCodeBenefMin.Name = "lciselectionVirementGroupeDeBenefCodeBeneficiaireMin"
        lciselectionVirIntGroupeDeBenefCodeBenefMin.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        lciselectionVirIntGroupeDeBenefCodeBenefMin.Size = New System.Drawing.Size(250, 31)
        lciselectionVirIntGroupeDeBenefCodeBenefMin.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionVirIntGroupeDeBenefCodeBenefMin.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 2)
        lciselectionVirIntGroupeDeBenefCodeBenefMin.Text = "Code bénéficiaire :"
        ' All three lower bound items share a TextSize of 90 by 13. Their captions therefore take
        ' the same width, and the lower bound boxes line up in one column.
        lciselectionVirIntGroupeDeBenefCodeBenefMin.TextSize = New System.Drawing.Size(90, 13)
        '
        'lciselectionVirIntGroupeDeBenefCodeBenefMax
        '
        lciselectionVirIntGroupeDeBenefCodeBenefMax.Control = teselectionVirIntGroupeDeBenefCodeBenefMax
        lciselectionVirIntGroupeDeBenefCodeBenefMax.CustomizationFormText = "à"
        lciselectionVirIntGroupeDeBenefCodeBenefMax.Location = New System.Drawing.Point(250, 0)
        lciselectionVirIntGroupeDeBenefCodeBenefMax.MaxSize = New System.Drawing.Size(162, 31)
        lciselectionVirIntGroupeDeBenefCodeBenefMax.MinSize = New System.Drawing.Size(162, 31)
        lciselectionVirIntGroupeDeBenefCodeBenefMax.Name = "lciselectionVirementGroupeDeBenefCodeBeneficiaireMax"
        lciselectionVirIntGroupeDeBenefCodeBenefMax.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 5, 2)
        lciselectionVirIntGroupeDeBenefCodeBenefMax.Size = New System.Drawing.Size(162, 31)
        lciselectionVirIntGroupeDeBenefCodeBenefMax.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionVirIntGroupeDeBenefCodeBenefMax.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 2)
        lciselectionVirIntGroupeDeBenefCodeBenefMax.Text = "à"
        ' AutoSize alignment sizes this caption to its own text "à" rather than the shared
        ' 90-pixel width, keeping the upper bound box close to the lower one.
        lciselectionVirIntGroupeDeBenefCodeBenefMax.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        lciselectionVirIntGroupeDeBenefCodeBenefMax.TextSize = New System.Drawing.Size(6, 13)
        lciselectionVirIntGroupeDeBenefCodeBenefMax.TextToControlDistance = 5
        '
        'lciselectionVirIntGroupeDeBenefBoutonActiver
        '
        lciselectionVirIntGroupeDeBenefBoutonActiver.Control = sbselectionVirIntGroupeDeBenefBoutonActiver
        lciselectionVirIntGroupeDeBenefBoutonActiver.CustomizationFormText = "lciselectionVirementGroupeDeBenefBoutonActiver"
        ' The Activer item sits at x 412, right after the code upper bound (250 + 162). Its
        ' 91-pixel width is fixed by equal MinSize and MaxSize.
        lciselectionVirIntGroupeDeBenefBoutonActiver.Location = New System.Drawing.Point(412, 0)
        lciselectionVirIntGroupeDeBenefBoutonActiver.MaxSize = New System.Drawing.Size(91, 33)
        lciselectionVirIntGroupeDeBenefBoutonActiver.MinSize = New System.Drawing.Size(91, 33)
        lciselectionVirIntGroupeDeBenefBoutonActiver.Name = "lciselectionVirementGroupeDeBenefBoutonActiver"
        lciselectionVirIntGroupeDeBenefBoutonActiver.Size = New System.Drawing.Size(91, 93)
        lciselectionVirIntGroupeDeBenefBoutonActiver.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionVirIntGroupeDeBenefBoutonActiver.Text = "lciselectionVirementGroupeDeBenefBoutonActiver"
        ' Because the caption is hidden with zero size and zero distance, the whole item area goes
        ' to the button.
        lciselectionVirIntGroupeDeBenefBoutonActiver.TextSize = New System.Drawing.Size(0, 0)
        lciselectionVirIntGroupeDeBenefBoutonActiver.TextToControlDistance = 0
        lciselectionVirIntGroupeDeBenefBoutonActiver.TextVisible = False
        '
        'lciselectionVirIntGroupeDeBenefNomMax
        '
        lciselectionVirIntGroupeDeBenefNomMax.Control = teselectionVirIntGroupeDeBenefNomMax
        lciselectionVirIntGroupeDeBenefNomMax.CustomizationFormText = "à"
        lciselectionVirIntGroupeDeBenefNomMax.Location = New System.Drawing.Point(250, 31)
        lciselectionVirIntGroupeDeBenefNomMax.MaxSize = New System.Drawing.Size(162, 31)
        lciselectionVirIntGroupeDeBenefNomMax.MinSize = New System.Drawing.Size(162, 31)
        lciselectionVirIntGroupeDeBenefNomMax.Name = "lciselectionVirementGroupeDeBenefNomMax"
        lciselectionVirIntGroupeDeBenefNomMax.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 5, 2)
        lciselectionVirIntGroupeDeBenefNomMax.Size = New System.Drawing.Size(162, 31)
        lciselectionVirIntGroupeDeBenefNomMax.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionVirIntGroupeDeBenefNomMax.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 2)
        lciselectionVirIntGroupeDeBenefNomMax.Text = "à"
        lciselectionVirIntGroupeDeBenefNomMax.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        lciselectionVirIntGroupeDeBenefNomMax.TextSize = New System.Drawing.Size(6, 13)
        lciselectionVirIntGroupeDeBenefNomMax.TextToControlDistance = 5
        '
        'lciselectionVirIntGroupeDeBenefNomMin
        '
        lciselectionVirIntGroupeDeBenefNomMin.Control = teselectionVirIntGroupeDeBenefNomMin
        lciselectionVirIntGroupeDeBenefNomMin.CustomizationFormText = "Nom :"
        ' This is the second row, at y 31, the height of the first row.
        lciselectionVirIntGroupeDeBenefNomMin.Location = New System.Drawing.Point(0, 31)
        lciselectionVirIntGroupeDeBenefNomMin.MaxSize = New System.Drawing.Size(250, 31)
        lciselectionVirIntGroupeDeBenefNomMin.MinSize = New System.Drawing.Size(250, 31)
        lciselectionVirIntGroupeDeBenefNomMin.Name = "lciselectionVirementGroupeDeBenefNomMin"
        lciselectionVirIntGroupeDeBenefNomMin.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        lciselectionVirIntGroupeDeBenefNomMin.Size = New System.Drawing.Size(250, 31)
        lciselectionVirIntGroupeDeBenefNomMin.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionVirIntGroupeDeBenefNomMin.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 2)
        lciselectionVirIntGroupeDeBenefNomMin.Text = "Nom :"
        lciselectionVirIntGroupeDeBenefNomMin.TextSize = New System.Drawing.Size(90, 13)
        '
        'lciselectionVirIntGroupeDeBenefBanqueMin
        '
        lciselectionVirIntGroupeDeBenefBanqueMin.Control = teselectionVirIntGroupeDeBenefBanqueMin
        lciselectionVirIntGroupeDeBenefBanqueMin.CustomizationFormText = "Banque :"
        ' This is the third row, at y 62 (2 × 31).
        lciselectionVirIntGroupeDeBenefBanqueMin.Location = New System.Drawing.Point(0, 62)
        lciselectionVirIntGroupeDeBenefBanqueMin.MaxSize = New System.Drawing.Size(250, 31)
        lciselectionVirIntGroupeDeBenefBanqueMin.MinSize = New System.Drawing.Size(250, 31)
        lciselectionVirIntGroupeDeBenefBanqueMin.Name = "lciselectionVirementEuropeenGroupeDeBenefBanqueMin"
        lciselectionVirIntGroupeDeBenefBanqueMin.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        lciselectionVirIntGroupeDeBenefBanqueMin.Size = New System.Drawing.Size(250, 31)
        lciselectionVirIntGroupeDeBenefBanqueMin.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionVirIntGroupeDeBenefBanqueMin.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 2)
        lciselectionVirIntGroupeDeBenefBanqueMin.Text = "Banque :"
        lciselectionVirIntGroupeDeBenefBanqueMin.TextSize = New System.Drawing.Size(90, 13)
        '
        'lciselectionVirIntGroupeDeBenefBanqueMax
        '
        lciselectionVirIntGroupeDeBenefBanqueMax.Control = teselectionVirIntGroupeDeBenefBanqueMax
        lciselectionVirIntGroupeDeBenefBanqueMax.CustomizationFormText = "à"
        lciselectionVirIntGroupeDeBenefBanqueMax.Location = New System.Drawing.Point(250, 62)
        lciselectionVirIntGroupeDeBenefBanqueMax.MaxSize = New System.Drawing.Size(162, 31)
        lciselectionVirIntGroupeDeBenefBanqueMax.MinSize = New System.Drawing.Size(162, 31)
        lciselectionVirIntGroupeDeBenefBanqueMax.Name = "lciselectionVirementEuropeenGroupeDeBenefBanqueMax"
        lciselectionVirIntGroupeDeBenefBanqueMax.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 5, 2)
        lciselectionVirIntGroupeDeBenefBanqueMax.Size = New System.Drawing.Size(162, 31)
        lciselectionVirIntGroupeDeBenefBanqueMax.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionVirIntGroupeDeBenefBanqueMax.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 2)
        lciselectionVirIntGroupeDeBenefBanqueMax.Text = "à"
        lciselectionVirIntGroupeDeBenefBanqueMax.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        lciselectionVirIntGroupeDeBenefBanqueMax.TextSize = New System.Drawing.Size(6, 13)
        lciselectionVirIntGroupeDeBenefBanqueMax.TextToControlDistance = 5
        '
        'pcselectionVirIntGroupeDeBenef
        '
        pcselectionVirIntGroupeDeBenef.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        pcselectionVirIntGroupeDeBenef.Controls.Add(lcselectionVirIntGroupeDeBenef)
        pcselectionVirIntGroupeDeBenef.Dock = System.Windows.Forms.DockStyle.Fill
        pcselectionVirIntGroupeDeBenef.Location = New System.Drawing.Point(0, 0)
        pcselectionVirIntGroupeDeBenef.Name = "pcselectionVirIntGroupeDeBenef"
        pcselectionVirIntGroupeDeBenef.Size = New System.Drawing.Size(1169, 128)
        pcselectionVirIntGroupeDeBenef.TabIndex = 12
        ' The panel joins kpSelection_85 while layouts are still suspended and before the EndInit
        ' calls, so it arrives with all its children already configured.
        General.gfrmMainForm.kpSelection_85.Controls.Add(pcselectionVirIntGroupeDeBenef)
        ' EndInit follows the same order as BeginInit: the layout control first, then the editors'
        ' Properties, the layout items and the panel. ResumeLayout(False) on the layout control
        ' does not force an immediate layout pass at this point.
        CType(lcselectionVirIntGroupeDeBenef, System.ComponentModel.ISupportInitialize).EndInit()
        lcselectionVirIntGroupeDeBenef.ResumeLayout(False)
        CType(teselectionVirIntGroupeDeBenefBanqueMax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(teselectionVirIntGroupeDeBenefBanqueMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(teselectionVirIntGroupeDeBenefCodeBenefMax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(teselectionVirIntGroupeDeBenefCodeBenefMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(teselectionVirIntGroupeDeBenefNomMax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(teselectionVirIntGroupeDeBenefNomMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgselectionVirIntGroupeDeBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionVirIntGroupeDeBenefSelectionnezUnGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionVirIntGroupeDeBenef1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionVirIntGroupeDeBenef2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgselectionVirIntGroupeDeBenefRechercherVosBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionVirIntGroupeDeBenefCodeBenefMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionVirIntGroupeDeBenefCodeBenefMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionVirIntGroupeDeBenefBoutonActiver, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionVirIntGroupeDeBenefNomMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionVirIntGroupeDeBenefNomMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionVirIntGroupeDeBenefBanqueMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionVirIntGroupeDeBenefBanqueMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcselectionVirIntGroupeDeBenef, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) runs any pending layout at once, first on the panel and then on the
        ' host. The host goes last, so it measures the finished panel.
        pcselectionVirIntGroupeDeBenef.ResumeLayout(True)
        General.gfrmMainForm.kpSelection_85.ResumeLayout(True)
    End Sub

#End Region

End Module
