' Builds the search panel for a transfer screen that works on a group of beneficiaries, and docks
' it into the main form's selection host kpSelection_23. A drop-down list for picking a group sits
' on the left. To its right, a collapsible "Rechercher vos bénéficiaires" group holds two
' code-range boxes, two name-range boxes and an "Activer" button. Every control is created fresh,
' arranged through a DevExpress LayoutControl and then attached to the host. The button and the
' combo box are declared here as WithEvents fields, so handlers bound with Handles follow
' whichever instance the builder last assigned. The builder neither fills the combo box nor reads
' any value typed into the boxes.
Partial Module Recherche

#Region "Déclaration des variables"

#Region "Déclaration des contrôles dans le panel RECHERCHE --> Virement groupe de bénéf"

    ''' <summary>
    ''' The "Activer" button. It is Nothing until RechercheCreerPanelRechercheVIR_GROUPE_BENEF runs,
    ''' and each run assigns a new instance. Because the field is WithEvents, that assignment
    ''' detaches any Handles-bound handler from the old button and attaches it to the new one.
    ''' </summary>
    Public WithEvents sbselectionVirementGroupeDeBenefActiver As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' The Krypton combo box in which the user picks a group. Like the button, it is Nothing before
    ''' the builder runs and is replaced on every run. It is set to DropDownList below, so its value
    ''' can only come from its item list, which this builder never fills.
    ''' </summary>
    Public WithEvents cboselectionVirementGroupeDeBenefSelectionnezUnGroupe As ComponentFactory.Krypton.Toolkit.KryptonComboBox
#End Region

#End Region

#Region "Fonctions & Sub"

#Region "Panel [PANEL RECHERCHE] --> Virement groupe de bénéf"

    ''' <summary>
    ''' Builds the panel in one pass. It instantiates every control and layout item, freezes
    ''' initialization and layout, sets properties and wires items into groups. It then adds the
    ''' panel to kpSelection_23 and releases everything. Each call creates a new set of controls and
    ''' adds one more panel to kpSelection_23 without removing an earlier one, so afterwards the
    ''' fields refer only to the newest set.
    ''' </summary>
    Private Sub RechercheCreerPanelRechercheVIR_GROUPE_BENEF()

        ' Layout control selection recherche (cadre blanchâtre)
        lcselectionVirementGroupeDeBenef = New DevExpress.XtraLayout.LayoutControl
        ' Every object is created before any BeginInit or SuspendLayout call below, because those
        ' calls, and the cross-references between items, need non-null instances.
        sbselectionVirementGroupeDeBenefActiver = New DevExpress.XtraEditors.SimpleButton
        teselectionVirementGroupeDeBenefCodeBeneficiaireMax = New ControlUtil.TextboxAlphaNum
        teselectionVirementGroupeDeBenefCodeBeneficiaireMin = New ControlUtil.TextboxAlphaNum
        teselectionVirementGroupeDeBenefNomMax = New ControlUtil.TextboxAlphaNum
        teselectionVirementGroupeDeBenefNomMin = New ControlUtil.TextboxAlphaNum
        cboselectionVirementGroupeDeBenefSelectionnezUnGroupe = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        lcgselectionVirementGroupeDeBenef = New DevExpress.XtraLayout.LayoutControlGroup
        lciselectionVirementGroupeDeBenefSelectionnezUnGroupe = New DevExpress.XtraLayout.LayoutControlItem
        esiselectionVirementGroupeDeBenef1 = New DevExpress.XtraLayout.EmptySpaceItem
        esiselectionVirementGroupeDeBenef2 = New DevExpress.XtraLayout.EmptySpaceItem
        lcgselectionVirementGroupeDeBenefRechercherVosBenef = New DevExpress.XtraLayout.LayoutControlGroup
        lciselectionVirementGroupeDeBenefCodeBeneficiaireMin = New DevExpress.XtraLayout.LayoutControlItem
        lciselectionVirementGroupeDeBenefCodeBeneficiaireMax = New DevExpress.XtraLayout.LayoutControlItem
        lciselectionVirementGroupeDeBenefBoutonActiver = New DevExpress.XtraLayout.LayoutControlItem
        lciselectionVirementGroupeDeBenefNomMax = New DevExpress.XtraLayout.LayoutControlItem
        lciselectionVirementGroupeDeBenefNomMin = New DevExpress.XtraLayout.LayoutControlItem
        pcselectionVirementGroupeDeBenef = New DevExpress.XtraEditors.PanelControl

        ' pcselectionVirementGroupeDeBenef
        ' 
        CType(lcselectionVirementGroupeDeBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        lcselectionVirementGroupeDeBenef.SuspendLayout()
        ' Each BeginInit in this block is matched by an EndInit further down, in the same order.
        ' Between the two, property changes are batched, so Items, Control, Location and Size can
        ' be set in any order without intermediate layout passes. The text boxes are initialized
        ' through their Properties object, which holds their editor settings.
        CType(teselectionVirementGroupeDeBenefCodeBeneficiaireMax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(teselectionVirementGroupeDeBenefCodeBeneficiaireMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(teselectionVirementGroupeDeBenefNomMax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(teselectionVirementGroupeDeBenefNomMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgselectionVirementGroupeDeBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionVirementGroupeDeBenefSelectionnezUnGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionVirementGroupeDeBenef1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionVirementGroupeDeBenef2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgselectionVirementGroupeDeBenefRechercherVosBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionVirementGroupeDeBenefCodeBeneficiaireMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionVirementGroupeDeBenefCodeBeneficiaireMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionVirementGroupeDeBenefBoutonActiver, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionVirementGroupeDeBenefNomMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionVirementGroupeDeBenefNomMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcselectionVirementGroupeDeBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        pcselectionVirementGroupeDeBenef.SuspendLayout()
        ' The host is suspended as well, so adding the finished panel to it at the end does not
        ' trigger a layout of its own. It is resumed with True as the very last step.
        gfrmMainForm.kpSelection_23.SuspendLayout()
        ' 
        ' lcselectionVirementGroupeDeBenef
        ' 
        lcselectionVirementGroupeDeBenef.AllowCustomizationMenu = False
        ' The six input controls become children of the layout control. The layout items further
        ' down bind to them through their Control property and decide their real placement, so the
        ' Location and Size given to each control below are only starting values.
        lcselectionVirementGroupeDeBenef.Controls.Add(sbselectionVirementGroupeDeBenefActiver)
        lcselectionVirementGroupeDeBenef.Controls.Add(teselectionVirementGroupeDeBenefCodeBeneficiaireMax)
        lcselectionVirementGroupeDeBenef.Controls.Add(teselectionVirementGroupeDeBenefCodeBeneficiaireMin)
        lcselectionVirementGroupeDeBenef.Controls.Add(teselectionVirementGroupeDeBenefNomMax)
        lcselectionVirementGroupeDeBenef.Controls.Add(teselectionVirementGroupeDeBenefNomMin)
        lcselectionVirementGroupeDeBenef.Controls.Add(cboselectionVirementGroupeDeBenefSelectionnezUnGroupe)
        ' Dock Fill makes the layout control fill pcselectionVirementGroupeDeBenef, which itself
        ' fills kpSelection_23. The fixed Location and 1070 x 109 Size therefore only hold until
        ' the host is resized.
        lcselectionVirementGroupeDeBenef.Dock = DockStyle.Fill
        lcselectionVirementGroupeDeBenef.Location = New Point(0, 0)
        lcselectionVirementGroupeDeBenef.Name = "lcselectionVirementGroupeDeBenef"
        ' The root group lcgselectionVirementGroupeDeBenef carries the four top-level items. Its
        ' size of 1070 x 109 matches the layout control's size.
        lcselectionVirementGroupeDeBenef.Root = lcgselectionVirementGroupeDeBenef
        lcselectionVirementGroupeDeBenef.Size = New Size(1070, 109)
        lcselectionVirementGroupeDeBenef.TabIndex = 2
        lcselectionVirementGroupeDeBenef.Text = "lcselectionVirementGroupeDeBenef"
        ' Automatic tab order is off, so the TabIndex values set below decide keyboard order:
        ' combo 1, code from 2, code to 3, name from 4, name to 5, button 6.
        lcselectionVirementGroupeDeBenef.OptionsFocus.EnableAutoTabOrder = False
        ' 
        ' sbselectionVirementGroupeDeBenefActiver
        ' 
        sbselectionVirementGroupeDeBenefActiver.Location = New Point(698, 32)
        sbselectionVirementGroupeDeBenefActiver.Name = "sbselectionVirementGroupeDeBenefActiver"
        sbselectionVirementGroupeDeBenefActiver.Size = New Size(87, 29)
        ' The StyleController links the button's appearance to the layout control, as is done for
        ' the four text boxes. The Krypton combo box gets none because it is not a DevExpress
        ' editor.
        sbselectionVirementGroupeDeBenefActiver.StyleController = lcselectionVirementGroupeDeBenef
        sbselectionVirementGroupeDeBenefActiver.TabIndex = 6
        sbselectionVirementGroupeDeBenefActiver.Text = "Activer"
        ' 
        ' teselectionVirementGroupeDeBenefCodeBeneficiaireMax
        ' 
        teselectionVirementGroupeDeBenefCodeBeneficiaireMax.AutoriserCaractEspace = True
        teselectionVirementGroupeDeBenefCodeBeneficiaireMax.AutoriserCaractNonAlphaNum = True
        teselectionVirementGroupeDeBenefCodeBeneficiaireMax.AutoriserCaractNonAlphaNumSEPA = False
        teselectionVirementGroupeDeBenefCodeBeneficiaireMax.AutoriserCaractSpeciaux = New String() {}
        ' Casing is set in two places. The wrapper's own CharacterCasing takes the string "1", and
        ' the inner editor's Properties.CharacterCasing is set to Upper, which turns typed letters
        ' into capitals.
        teselectionVirementGroupeDeBenefCodeBeneficiaireMax.CharacterCasing = "1"
        teselectionVirementGroupeDeBenefCodeBeneficiaireMax.Location = New Point(550, 35)
        ' The wrapper's MaxLength stays at 0, while Properties.MaxLength on the editor caps the
        ' text at 20 characters for both code boxes.
        teselectionVirementGroupeDeBenefCodeBeneficiaireMax.MaxLength = 0
        teselectionVirementGroupeDeBenefCodeBeneficiaireMax.Name = "teselectionVirementGroupeDeBenefCodeBeneficiaireMax"
        teselectionVirementGroupeDeBenefCodeBeneficiaireMax.PasswordChar = ChrW(0)
        teselectionVirementGroupeDeBenefCodeBeneficiaireMax.Properties.CharacterCasing = CharacterCasing.Upper
        teselectionVirementGroupeDeBenefCodeBeneficiaireMax.Properties.MaxLength = 20
        teselectionVirementGroupeDeBenefCodeBeneficiaireMax.ReadOnlyTexte = False
        ' The 144 width follows from its layout item: 162 wide minus left padding 5, right padding
        ' 2, the 6-pixel "à" caption and the 5-pixel caption gap gives 162 - 5 - 2 - 6 - 5 = 144.
        teselectionVirementGroupeDeBenefCodeBeneficiaireMax.Size = New Size(144, 20)
        teselectionVirementGroupeDeBenefCodeBeneficiaireMax.StyleController = lcselectionVirementGroupeDeBenef
        teselectionVirementGroupeDeBenefCodeBeneficiaireMax.TabIndex = 3
        teselectionVirementGroupeDeBenefCodeBeneficiaireMax.TextAlign = ""
        ' 
        ' teselectionVirementGroupeDeBenefCodeBeneficiaireMin
        ' 
        teselectionVirementGroupeDeBenefCodeBeneficiaireMin.AutoriserCaractEspace = True
        teselectionVirementGroupeDeBenefCodeBeneficiaireMin.AutoriserCaractNonAlphaNum = True
        teselectionVirementGroupeDeBenefCodeBeneficiaireMin.AutoriserCaractNonAlphaNumSEPA = False
        teselectionVirementGroupeDeBenefCodeBeneficiaireMin.AutoriserCaractSpeciaux = New String() {}
        teselectionVirementGroupeDeBenefCodeBeneficiaireMin.CharacterCasing = "1"
        ' The "from" box of the code range sits at x 380, and its "to" partner at x 550 on the
        ' same row (y 35). Both are later placed by their layout items.
        teselectionVirementGroupeDeBenefCodeBeneficiaireMin.Location = New Point(380, 35)
        teselectionVirementGroupeDeBenefCodeBeneficiaireMin.MaxLength = 0
        teselectionVirementGroupeDeBenefCodeBeneficiaireMin.Name = "teselectionVirementGroupeDeBenefCodeBeneficiaireMin"
        teselectionVirementGroupeDeBenefCodeBeneficiaireMin.PasswordChar = ChrW(0)
        teselectionVirementGroupeDeBenefCodeBeneficiaireMin.Properties.CharacterCasing = CharacterCasing.Upper
        teselectionVirementGroupeDeBenefCodeBeneficiaireMin.Properties.MaxLength = 20
        teselectionVirementGroupeDeBenefCodeBeneficiaireMin.ReadOnlyTexte = False
        teselectionVirementGroupeDeBenefCodeBeneficiaireMin.Size = New Size(152, 20)
        teselectionVirementGroupeDeBenefCodeBeneficiaireMin.StyleController = lcselectionVirementGroupeDeBenef
        teselectionVirementGroupeDeBenefCodeBeneficiaireMin.TabIndex = 2
        teselectionVirementGroupeDeBenefCodeBeneficiaireMin.TextAlign = ""
        ' 
        ' teselectionVirementGroupeDeBenefNomMax
        ' 
        teselectionVirementGroupeDeBenefNomMax.AutoriserCaractEspace = True
        teselectionVirementGroupeDeBenefNomMax.AutoriserCaractNonAlphaNum = True
        teselectionVirementGroupeDeBenefNomMax.AutoriserCaractNonAlphaNumSEPA = False
        teselectionVirementGroupeDeBenefNomMax.AutoriserCaractSpeciaux = New String() {}
        teselectionVirementGroupeDeBenefNomMax.CharacterCasing = "1"
        teselectionVirementGroupeDeBenefNomMax.Location = New Point(550, 66)
        teselectionVirementGroupeDeBenefNomMax.MaxLength = 0
        teselectionVirementGroupeDeBenefNomMax.Name = "teselectionVirementGroupeDeBenefNomMax"
        teselectionVirementGroupeDeBenefNomMax.PasswordChar = ChrW(0)
        teselectionVirementGroupeDeBenefNomMax.Properties.CharacterCasing = CharacterCasing.Upper
        ' Name boxes accept 24 characters, against 20 for the code boxes. Apart from that limit,
        ' they repeat the code boxes' settings on the second row (y 66).
        teselectionVirementGroupeDeBenefNomMax.Properties.MaxLength = 24
        teselectionVirementGroupeDeBenefNomMax.ReadOnlyTexte = False
        teselectionVirementGroupeDeBenefNomMax.Size = New Size(144, 20)
        teselectionVirementGroupeDeBenefNomMax.StyleController = lcselectionVirementGroupeDeBenef
        teselectionVirementGroupeDeBenefNomMax.TabIndex = 5
        teselectionVirementGroupeDeBenefNomMax.TextAlign = ""
        ' 
        ' teselectionVirementGroupeDeBenefNomMin
        ' 
        teselectionVirementGroupeDeBenefNomMin.AutoriserCaractEspace = True
        teselectionVirementGroupeDeBenefNomMin.AutoriserCaractNonAlphaNum = True
        teselectionVirementGroupeDeBenefNomMin.AutoriserCaractNonAlphaNumSEPA = False
        teselectionVirementGroupeDeBenefNomMin.AutoriserCaractSpeciaux = New String() {}
        teselectionVirementGroupeDeBenefNomMin.CharacterCasing = "1"
        ' The "from" box of the name range shares x 380 with the code "from" box. Both items use a
        ' 90-pixel caption, so the two columns line up.
        teselectionVirementGroupeDeBenefNomMin.Location = New Point(380, 66)
        teselectionVirementGroupeDeBenefNomMin.MaxLength = 0
        teselectionVirementGroupeDeBenefNomMin.Name = "teselectionVirementGroupeDeBenefNomMin"
        teselectionVirementGroupeDeBenefNomMin.PasswordChar = ChrW(0)
        teselectionVirementGroupeDeBenefNomMin.Properties.CharacterCasing = CharacterCasing.Upper
        teselectionVirementGroupeDeBenefNomMin.Properties.MaxLength = 24
        teselectionVirementGroupeDeBenefNomMin.ReadOnlyTexte = False
        teselectionVirementGroupeDeBenefNomMin.Size = New Size(152, 20)
        teselectionVirementGroupeDeBenefNomMin.StyleController = lcselectionVirementGroupeDeBenef
        teselectionVirementGroupeDeBenefNomMin.TabIndex = 4
        teselectionVirementGroupeDeBenefNomMin.TextAlign = ""
        ' 
        ' cboselectionVirementGroupeDeBenefSelectionnezUnGroupe
        ' 
        cboselectionVirementGroupeDeBenefSelectionnezUnGroupe.DropDownStyle = ComboBoxStyle.DropDownList
        cboselectionVirementGroupeDeBenefSelectionnezUnGroupe.DropDownWidth = 170
        cboselectionVirementGroupeDeBenefSelectionnezUnGroupe.FormattingEnabled = False
        ' These values follow from its layout item. Left is padding 5. Top is padding 0 plus the
        ' 20-pixel caption plus the 5-pixel gap, giving 25. Width is 272 - 5 - 15 = 252.
        cboselectionVirementGroupeDeBenefSelectionnezUnGroupe.Location = New Point(5, 25)
        cboselectionVirementGroupeDeBenefSelectionnezUnGroupe.Name = "cboselectionVirementGroupeDeBenefSelectionnezUnGroupe"
        cboselectionVirementGroupeDeBenefSelectionnezUnGroupe.Size = New Size(252, 21)
        cboselectionVirementGroupeDeBenefSelectionnezUnGroupe.TabIndex = 1
        ' 
        ' lcgselectionVirementGroupeDeBenef
        ' 
        lcgselectionVirementGroupeDeBenef.CustomizationFormText = "LayoutControlGroup29"
        ' The root group draws no border and no caption (TextVisible False below). Only the inner
        ' search group shows a frame.
        lcgselectionVirementGroupeDeBenef.GroupBordersVisible = False
        ' The four root items tile the 1070 x 109 area. The combo item spans x 0 to 272, the
        ' search group 272 to 799, and esiselectionVirementGroupeDeBenef2 799 to 1070.
        ' esiselectionVirementGroupeDeBenef1 fills y 96 to 109 under the search group.
        lcgselectionVirementGroupeDeBenef.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciselectionVirementGroupeDeBenefSelectionnezUnGroupe, esiselectionVirementGroupeDeBenef1, esiselectionVirementGroupeDeBenef2, lcgselectionVirementGroupeDeBenefRechercherVosBenef})
        lcgselectionVirementGroupeDeBenef.Location = New Point(0, 0)
        lcgselectionVirementGroupeDeBenef.Name = "lcgselectionVirementGroupeDeBenef"
        ' A top padding of 5 pushes all root content down by 5 pixels. Spacing 0 adds no extra gap
        ' between items.
        lcgselectionVirementGroupeDeBenef.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 5, 0)
        lcgselectionVirementGroupeDeBenef.Size = New Size(1070, 109)
        lcgselectionVirementGroupeDeBenef.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgselectionVirementGroupeDeBenef.Text = "lcgselectionVirementGroupeDeBenef"
        lcgselectionVirementGroupeDeBenef.TextVisible = False
        ' 
        ' lciselectionVirementGroupeDeBenefSelectionnezUnGroupe
        ' 
        lciselectionVirementGroupeDeBenefSelectionnezUnGroupe.AppearanceItemCaption.Font = New Font("Tahoma", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        lciselectionVirementGroupeDeBenefSelectionnezUnGroupe.AppearanceItemCaption.Options.UseFont = True
        lciselectionVirementGroupeDeBenefSelectionnezUnGroupe.Control = cboselectionVirementGroupeDeBenefSelectionnezUnGroupe
        lciselectionVirementGroupeDeBenefSelectionnezUnGroupe.CustomizationFormText = "Sélectionnez un groupe"
        lciselectionVirementGroupeDeBenefSelectionnezUnGroupe.Location = New Point(0, 0)
        ' With Custom constraints, this item can shrink down to 121 x 51 but starts at 272 x 109,
        ' the full height of the root.
        lciselectionVirementGroupeDeBenefSelectionnezUnGroupe.MinSize = New Size(121, 51)
        lciselectionVirementGroupeDeBenefSelectionnezUnGroupe.Name = "lciselectionVirementGroupeDeBenefSelectionnezUnGroupe"
        ' Padding 5 left, 15 right, 0 top and 5 bottom leaves the combo 252 pixels wide inside a
        ' 272-pixel item.
        lciselectionVirementGroupeDeBenefSelectionnezUnGroupe.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 15, 0, 5)
        lciselectionVirementGroupeDeBenefSelectionnezUnGroupe.Size = New Size(272, 109)
        lciselectionVirementGroupeDeBenefSelectionnezUnGroupe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionVirementGroupeDeBenefSelectionnezUnGroupe.Text = "Sélectionnez un groupe"
        ' CustomSize alignment fixes the caption box at the TextSize below (50 x 20), placed above
        ' the combo. This caption size drives the combo's top offset of 25.
        lciselectionVirementGroupeDeBenefSelectionnezUnGroupe.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        lciselectionVirementGroupeDeBenefSelectionnezUnGroupe.TextLocation = DevExpress.Utils.Locations.Top
        lciselectionVirementGroupeDeBenefSelectionnezUnGroupe.TextSize = New Size(50, 20)
        lciselectionVirementGroupeDeBenefSelectionnezUnGroupe.TextToControlDistance = 5
        ' 
        ' esiselectionVirementGroupeDeBenef1
        ' 
        esiselectionVirementGroupeDeBenef1.CustomizationFormText = "esiselectionVirementGroupeDeBenef1"
        ' Fills the strip under the search group: the group is 96 high and this spacer is 13, so
        ' 96 + 13 = 109, the full height.
        esiselectionVirementGroupeDeBenef1.Location = New Point(272, 96)
        esiselectionVirementGroupeDeBenef1.MinSize = New Size(1, 1)
        esiselectionVirementGroupeDeBenef1.Name = "esiselectionVirementGroupeDeBenef1"
        esiselectionVirementGroupeDeBenef1.Size = New Size(527, 13)
        esiselectionVirementGroupeDeBenef1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionVirementGroupeDeBenef1.Text = "esiselectionVirementGroupeDeBenef1"
        esiselectionVirementGroupeDeBenef1.TextSize = New Size(0, 0)
        ' 
        ' esiselectionVirementGroupeDeBenef2
        ' 
        esiselectionVirementGroupeDeBenef2.CustomizationFormText = "esiselectionVirementGroupeDeBenef2"
        ' Takes the remaining right-hand width: 1070 - 799 = 271. It runs the full 109 pixels
        ' high, so the search group does not stretch to the panel's right edge.
        esiselectionVirementGroupeDeBenef2.Location = New Point(799, 0)
        esiselectionVirementGroupeDeBenef2.MinSize = New Size(1, 1)
        esiselectionVirementGroupeDeBenef2.Name = "esiselectionVirementGroupeDeBenef2"
        esiselectionVirementGroupeDeBenef2.Size = New Size(271, 109)
        esiselectionVirementGroupeDeBenef2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionVirementGroupeDeBenef2.Text = "esiselectionVirementGroupeDeBenef2"
        esiselectionVirementGroupeDeBenef2.TextSize = New Size(0, 0)
        ' 
        ' lcgselectionVirementGroupeDeBenefRechercherVosBenef
        ' 
        lcgselectionVirementGroupeDeBenefRechercherVosBenef.CustomizationFormText = "Recherchez vos bénéficiaires"
        ' The expand button, drawn after the caption "Rechercher vos bénéficiaires", lets the user
        ' collapse the search group.
        lcgselectionVirementGroupeDeBenefRechercherVosBenef.ExpandButtonLocation = DevExpress.Utils.GroupElementLocation.AfterText
        lcgselectionVirementGroupeDeBenefRechercherVosBenef.ExpandButtonVisible = True
        ' The five items form two rows of 31 pixels. Code "from" and "to" sit on the first row,
        ' name "from" and "to" on the second, and the button spans both rows on the right.
        lcgselectionVirementGroupeDeBenefRechercherVosBenef.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciselectionVirementGroupeDeBenefCodeBeneficiaireMin, lciselectionVirementGroupeDeBenefCodeBeneficiaireMax, lciselectionVirementGroupeDeBenefBoutonActiver, lciselectionVirementGroupeDeBenefNomMax, lciselectionVirementGroupeDeBenefNomMin})
        lcgselectionVirementGroupeDeBenefRechercherVosBenef.Location = New Point(272, 0)
        lcgselectionVirementGroupeDeBenefRechercherVosBenef.Name = "lcgselectionVirementGroupeDeBenefRechercherVosBenef"
        ' The group's inner padding is 9 left and right and 1 top and bottom. Together with its
        ' caption, it sets where the range boxes begin inside the 527 x 96 group.
        lcgselectionVirementGroupeDeBenefRechercherVosBenef.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcgselectionVirementGroupeDeBenefRechercherVosBenef.Size = New Size(527, 96)
        lcgselectionVirementGroupeDeBenefRechercherVosBenef.Text = "Rechercher vos bénéficiaires"
        ' 
        ' lciselectionVirementGroupeDeBenefCodeBeneficiaireMin
        ' 
        lciselectionVirementGroupeDeBenefCodeBeneficiaireMin.Control = teselectionVirementGroupeDeBenefCodeBeneficiaireMin
        lciselectionVirementGroupeDeBenefCodeBeneficiaireMin.CustomizationFormText = "Code bénéficiaire :"
        lciselectionVirementGroupeDeBenefCodeBeneficiaireMin.Location = New Point(0, 0)
        ' Setting MinSize and MaxSize both to 250 x 31, with Custom constraints, locks this item
        ' at 250 x 31 whatever space the group gets.
        lciselectionVirementGroupeDeBenefCodeBeneficiaireMin.MaxSize = New Size(250, 31)
        lciselectionVirementGroupeDeBenefCodeBeneficiaireMin.MinSize = New Size(250, 31)
        lciselectionVirementGroupeDeBenefCodeBeneficiaireMin.Name = "lciselectionVirementGroupeDeBenefCodeBeneficiaireMin"
        ' Padding 2 left and right, 5 top and 2 bottom. The 5-pixel top keeps the box below the
        ' group's caption line.
        lciselectionVirementGroupeDeBenefCodeBeneficiaireMin.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        lciselectionVirementGroupeDeBenefCodeBeneficiaireMin.Size = New Size(250, 31)
        lciselectionVirementGroupeDeBenefCodeBeneficiaireMin.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' A bottom spacing of 2 adds a small gap under the code row before the name row.
        lciselectionVirementGroupeDeBenefCodeBeneficiaireMin.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 2)
        lciselectionVirementGroupeDeBenefCodeBeneficiaireMin.Text = "Code bénéficiaire :"
        lciselectionVirementGroupeDeBenefCodeBeneficiaireMin.TextSize = New Size(90, 13)
        ' 
        ' lciselectionVirementGroupeDeBenefCodeBeneficiaireMax
        ' 
        lciselectionVirementGroupeDeBenefCodeBeneficiaireMax.Control = teselectionVirementGroupeDeBenefCodeBeneficiaireMax
        lciselectionVirementGroupeDeBenefCodeBeneficiaireMax.CustomizationFormText = "à"
        ' Placed directly right of the "from" item (x 250), locked at 162 x 31 by equal MinSize
        ' and MaxSize.
        lciselectionVirementGroupeDeBenefCodeBeneficiaireMax.Location = New Point(250, 0)
        lciselectionVirementGroupeDeBenefCodeBeneficiaireMax.MaxSize = New Size(162, 31)
        lciselectionVirementGroupeDeBenefCodeBeneficiaireMax.MinSize = New Size(162, 31)
        lciselectionVirementGroupeDeBenefCodeBeneficiaireMax.Name = "lciselectionVirementGroupeDeBenefCodeBeneficiaireMax"
        lciselectionVirementGroupeDeBenefCodeBeneficiaireMax.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 5, 2)
        lciselectionVirementGroupeDeBenefCodeBeneficiaireMax.Size = New Size(162, 31)
        lciselectionVirementGroupeDeBenefCodeBeneficiaireMax.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionVirementGroupeDeBenefCodeBeneficiaireMax.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 2)
        lciselectionVirementGroupeDeBenefCodeBeneficiaireMax.Text = "à"
        ' AutoSize alignment sizes the caption to its text, so "à" takes only the 6 pixels given
        ' in TextSize. Add the 5-pixel gap set just after.
        lciselectionVirementGroupeDeBenefCodeBeneficiaireMax.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        lciselectionVirementGroupeDeBenefCodeBeneficiaireMax.TextSize = New Size(6, 13)
        lciselectionVirementGroupeDeBenefCodeBeneficiaireMax.TextToControlDistance = 5
        ' 
        ' lciselectionVirementGroupeDeBenefBoutonActiver
        ' 
        lciselectionVirementGroupeDeBenefBoutonActiver.Control = sbselectionVirementGroupeDeBenefActiver
        lciselectionVirementGroupeDeBenefBoutonActiver.CustomizationFormText = "lciselectionVirementGroupeDeBenefBoutonActiver"
        ' x 412 equals 250 + 162, immediately right of the code "to" item, on the first row.
        lciselectionVirementGroupeDeBenefBoutonActiver.Location = New Point(412, 0)
        lciselectionVirementGroupeDeBenefBoutonActiver.MaxSize = New Size(91, 33)
        lciselectionVirementGroupeDeBenefBoutonActiver.MinSize = New Size(91, 33)
        lciselectionVirementGroupeDeBenefBoutonActiver.Name = "lciselectionVirementGroupeDeBenefBoutonActiver"
        ' A height of 62 equals two rows of 31, so the button item spans both the code row and the
        ' name row.
        lciselectionVirementGroupeDeBenefBoutonActiver.Size = New Size(91, 62)
        lciselectionVirementGroupeDeBenefBoutonActiver.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionVirementGroupeDeBenefBoutonActiver.Text = "lciselectionVirementGroupeDeBenefBoutonActiver"
        lciselectionVirementGroupeDeBenefBoutonActiver.TextSize = New Size(0, 0)
        lciselectionVirementGroupeDeBenefBoutonActiver.TextToControlDistance = 0
        ' The caption is hidden and sized 0 with no gap, so the whole item goes to the button.
        lciselectionVirementGroupeDeBenefBoutonActiver.TextVisible = False
        ' 
        ' lciselectionVirementGroupeDeBenefNomMax
        ' 
        lciselectionVirementGroupeDeBenefNomMax.Control = teselectionVirementGroupeDeBenefNomMax
        lciselectionVirementGroupeDeBenefNomMax.CustomizationFormText = "à"
        ' Second row: y 31 sits right under the first 31-pixel row. x 250 keeps it aligned with
        ' the code "to" item.
        lciselectionVirementGroupeDeBenefNomMax.Location = New Point(250, 31)
        lciselectionVirementGroupeDeBenefNomMax.MaxSize = New Size(162, 31)
        lciselectionVirementGroupeDeBenefNomMax.MinSize = New Size(162, 31)
        lciselectionVirementGroupeDeBenefNomMax.Name = "lciselectionVirementGroupeDeBenefNomMax"
        lciselectionVirementGroupeDeBenefNomMax.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 5, 2)
        lciselectionVirementGroupeDeBenefNomMax.Size = New Size(162, 31)
        lciselectionVirementGroupeDeBenefNomMax.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionVirementGroupeDeBenefNomMax.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 2)
        lciselectionVirementGroupeDeBenefNomMax.Text = "à"
        lciselectionVirementGroupeDeBenefNomMax.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        lciselectionVirementGroupeDeBenefNomMax.TextSize = New Size(6, 13)
        lciselectionVirementGroupeDeBenefNomMax.TextToControlDistance = 5
        ' 
        ' lciselectionVirementGroupeDeBenefNomMin
        ' 
        lciselectionVirementGroupeDeBenefNomMin.Control = teselectionVirementGroupeDeBenefNomMin
        lciselectionVirementGroupeDeBenefNomMin.CustomizationFormText = "Nom :"
        ' Second row, column 0. It mirrors the code "from" item's fixed 250 x 31 size, padding and
        ' 90-pixel caption.
        lciselectionVirementGroupeDeBenefNomMin.Location = New Point(0, 31)
        lciselectionVirementGroupeDeBenefNomMin.MaxSize = New Size(250, 31)
        lciselectionVirementGroupeDeBenefNomMin.MinSize = New Size(250, 31)
        lciselectionVirementGroupeDeBenefNomMin.Name = "lciselectionVirementGroupeDeBenefNomMin"
        lciselectionVirementGroupeDeBenefNomMin.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        lciselectionVirementGroupeDeBenefNomMin.Size = New Size(250, 31)
        lciselectionVirementGroupeDeBenefNomMin.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionVirementGroupeDeBenefNomMin.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 2)
        lciselectionVirementGroupeDeBenefNomMin.Text = "Nom :"
        lciselectionVirementGroupeDeBenefNomMin.TextSize = New Size(90, 13)
        ' 
        ' pcselectionVirementGroupeDeBenef
        ' 
        pcselectionVirementGroupeDeBenef.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The holder panel owns the layout control. Both are docked Fill, so resizing
        ' kpSelection_23 resizes the whole layout.
        pcselectionVirementGroupeDeBenef.Controls.Add(lcselectionVirementGroupeDeBenef)
        pcselectionVirementGroupeDeBenef.Dock = DockStyle.Fill
        pcselectionVirementGroupeDeBenef.Location = New Point(0, 0)
        pcselectionVirementGroupeDeBenef.Name = "pcselectionVirementGroupeDeBenef"
        pcselectionVirementGroupeDeBenef.Size = New Size(1070, 109)
        pcselectionVirementGroupeDeBenef.TabIndex = 10
        ' Attaching to the host happens while host, panel and layout control are all still
        ' suspended. Each call to this builder adds one more holder panel here.
        gfrmMainForm.kpSelection_23.Controls.Add(pcselectionVirementGroupeDeBenef)
        ' EndInit calls follow the same order as the BeginInit calls above, which applies all
        ' batched property changes.
        CType(lcselectionVirementGroupeDeBenef, System.ComponentModel.ISupportInitialize).EndInit()
        ' False resumes the layout control without an immediate layout pass. The panel and the
        ' host, resumed with True below, then perform the layout with everything in place.
        lcselectionVirementGroupeDeBenef.ResumeLayout(False)
        CType(teselectionVirementGroupeDeBenefCodeBeneficiaireMax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(teselectionVirementGroupeDeBenefCodeBeneficiaireMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(teselectionVirementGroupeDeBenefNomMax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(teselectionVirementGroupeDeBenefNomMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgselectionVirementGroupeDeBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionVirementGroupeDeBenefSelectionnezUnGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionVirementGroupeDeBenef1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionVirementGroupeDeBenef2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgselectionVirementGroupeDeBenefRechercherVosBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionVirementGroupeDeBenefCodeBeneficiaireMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionVirementGroupeDeBenefCodeBeneficiaireMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionVirementGroupeDeBenefBoutonActiver, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionVirementGroupeDeBenefNomMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionVirementGroupeDeBenefNomMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcselectionVirementGroupeDeBenef, System.ComponentModel.ISupportInitialize).EndInit()
        ' True forces any layout deferred while the panel was suspended to run now.
        pcselectionVirementGroupeDeBenef.ResumeLayout(True)
        ' The host is resumed last, so it lays out once with the panel fully built and attached.
        gfrmMainForm.kpSelection_23.ResumeLayout(True)
    End Sub

#End Region

#End Region

End Module
