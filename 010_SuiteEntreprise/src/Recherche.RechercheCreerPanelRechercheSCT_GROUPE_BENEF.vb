' Builds at runtime the selection panel used to pick a group of beneficiaries and to enter search
' ranges. On the left is a drop-down list for the group. On the right is a collapsible group
' titled "Rechercher vos bénéficiaires", which holds three "from … à …" text-box pairs
' (beneficiary code, name, bank) and an "Activer" button. All of this sits in a DevExpress
' LayoutControl, which is wrapped in a borderless PanelControl and docked into
' gfrmMainForm.kpSelection_SCT4. The controls are stored in module-level fields rather than
' locals, so other code in the Recherche module can read them. The method wires no event handlers
' and adds no combo items.
Imports ComponentFactory.Krypton.Toolkit
Imports ControlUtil
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout
Imports TurboDLL
Imports System.Windows.Forms.Cursor




Imports ADODB
Imports System.Reflection
Imports DevExpress.XtraPrinting

Partial Module Recherche

#Region "Recherche"


    ''' <summary>
    ''' Creates, configures and attaches every control of the panel in one pass. It allocates new
    ''' instances on each call and adds another panel to kpSelection_SCT4, so the fields then refer
    ''' only to the newest set. It follows the designer pattern: first BeginInit/SuspendLayout, then
    ''' property setup, then parenting, then EndInit/ResumeLayout. Calling EndInit or ResumeLayout
    ''' earlier would make the layout engine recompute after each property change.
    ''' </summary>
    Private Sub RechercheCreerPanelRechercheSCT_GROUPE_BENEF()
        ' Création du caneva

        lcselectionEuroVirGroupesDeBenef = New LayoutControl
        ' The six TextboxAlphaNum fields form three Min/Max pairs. Each Min box gives the lower
        ' bound of a range and the matching Max box gives the upper bound, shown after the "à"
        ' caption.
        teselectionEuroVirGroupesDeBenefBanqueMax = New TextboxAlphaNum
        teselectionEuroVirGroupesDeBenefBanqueMin = New TextboxAlphaNum
        sbselectionEuroVirGroupesDeBenefBoutonActiver = New SimpleButton
        teselectionEuroVirGroupesDeBenefCodeBeneficiaireMax = New TextboxAlphaNum
        teselectionEuroVirGroupesDeBenefCodeBeneficiaireMin = New TextboxAlphaNum
        teselectionEuroVirGroupesDeBenefNomMax = New TextboxAlphaNum
        teselectionEuroVirGroupesDeBenefNomMin = New TextboxAlphaNum
        ' The group picker is a Krypton combo box, not a DevExpress editor. It is placed through a
        ' LayoutControlItem like the DevExpress editors.
        cboselectionEuroVirGroupesDeBenefPourLeGroupe = New KryptonComboBox
        ' The root group holds four items: the group picker, the nested search group and two
        ' empty-space fillers.
        lcgselectionEuroVirGroupesDeBenef = New LayoutControlGroup
        lciselectionEuroVirGroupesDeBenefPourLeGroupe = New LayoutControlItem
        ' The two EmptySpaceItems absorb the free area. The first fills the strip under the search
        ' group and the second fills everything to its right, so the real items keep their fixed
        ' sizes.
        esiselectionEuroVirGroupesDeBenef1 = New DevExpress.XtraLayout.EmptySpaceItem
        esiselectionEuroVirGroupesDeBenef2 = New DevExpress.XtraLayout.EmptySpaceItem
        ' This nested group carries its own caption and expand button and holds the six range
        ' items and the button.
        lcgselectionEuroVirGroupesDeBenefRechercherVosBenef = New DevExpress.XtraLayout.LayoutControlGroup
        lciselectionEuroVirGroupesDeBenefCodeBeneficiaireMin = New DevExpress.XtraLayout.LayoutControlItem
        lciselectionEuroVirGroupesDeBenefCodeBeneficiaireMax = New DevExpress.XtraLayout.LayoutControlItem
        lciselectionEuroVirGroupesDeBenefBoutonActiver = New DevExpress.XtraLayout.LayoutControlItem
        lciselectionEuroVirGroupesDeBenefNomMax = New DevExpress.XtraLayout.LayoutControlItem
        lciselectionEuroVirGroupesDeBenefNomMin = New DevExpress.XtraLayout.LayoutControlItem
        lciselectionEuroVirGroupesDeBenefBanqueMin = New DevExpress.XtraLayout.LayoutControlItem
        lciselectionEuroVirGroupesDeBenefBanqueMax = New DevExpress.XtraLayout.LayoutControlItem
        pcselectionEuroVirGroupesDeBenef = New DevExpress.XtraEditors.PanelControl

        ' ISupportInitialize.BeginInit makes each component defer validation and relayout until
        ' the matching EndInit further down. Every BeginInit here has its EndInit in the same
        ' order in the closing block, and an unmatched call would leave the component in
        ' initialisation mode.
        CType(lcselectionEuroVirGroupesDeBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        lcselectionEuroVirGroupesDeBenef.SuspendLayout()
        ' BeginInit is applied to the Properties object of each text box, so that the Upper casing
        ' and MaxLength values set on Properties below take effect together at EndInit.
        CType(teselectionEuroVirGroupesDeBenefBanqueMax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(teselectionEuroVirGroupesDeBenefBanqueMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(teselectionEuroVirGroupesDeBenefCodeBeneficiaireMax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(teselectionEuroVirGroupesDeBenefCodeBeneficiaireMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(teselectionEuroVirGroupesDeBenefNomMax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(teselectionEuroVirGroupesDeBenefNomMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgselectionEuroVirGroupesDeBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionEuroVirGroupesDeBenefPourLeGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionEuroVirGroupesDeBenef1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionEuroVirGroupesDeBenef2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgselectionEuroVirGroupesDeBenefRechercherVosBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionEuroVirGroupesDeBenefCodeBeneficiaireMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionEuroVirGroupesDeBenefCodeBeneficiaireMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionEuroVirGroupesDeBenefBoutonActiver, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionEuroVirGroupesDeBenefNomMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionEuroVirGroupesDeBenefNomMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionEuroVirGroupesDeBenefBanqueMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionEuroVirGroupesDeBenefBanqueMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcselectionEuroVirGroupesDeBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        pcselectionEuroVirGroupesDeBenef.SuspendLayout()
        ' The host panel is suspended as well, because the new PanelControl is added to it before
        ' the layouts are resumed.
        gfrmMainForm.kpSelection_SCT4.SuspendLayout()
        'lcselectionEuroVirGroupesDeBenef
        lcselectionEuroVirGroupesDeBenef.AllowCustomizationMenu = False
        ' Every editor must be a child control of the LayoutControl before a LayoutControlItem
        ' refers to it through its Control property further down.
        lcselectionEuroVirGroupesDeBenef.Controls.Add(teselectionEuroVirGroupesDeBenefBanqueMax)
        lcselectionEuroVirGroupesDeBenef.Controls.Add(teselectionEuroVirGroupesDeBenefBanqueMin)
        lcselectionEuroVirGroupesDeBenef.Controls.Add(sbselectionEuroVirGroupesDeBenefBoutonActiver)
        lcselectionEuroVirGroupesDeBenef.Controls.Add(teselectionEuroVirGroupesDeBenefCodeBeneficiaireMax)
        lcselectionEuroVirGroupesDeBenef.Controls.Add(teselectionEuroVirGroupesDeBenefCodeBeneficiaireMin)
        lcselectionEuroVirGroupesDeBenef.Controls.Add(teselectionEuroVirGroupesDeBenefNomMax)
        lcselectionEuroVirGroupesDeBenef.Controls.Add(teselectionEuroVirGroupesDeBenefNomMin)
        lcselectionEuroVirGroupesDeBenef.Controls.Add(cboselectionEuroVirGroupesDeBenefPourLeGroupe)
        ' Dock Fill makes the layout control follow the size of its PanelControl. The 1165 x 130
        ' size below is only the starting value and matches the root group and the panel.
        lcselectionEuroVirGroupesDeBenef.Dock = System.Windows.Forms.DockStyle.Fill
        lcselectionEuroVirGroupesDeBenef.Location = New System.Drawing.Point(0, 0)
        lcselectionEuroVirGroupesDeBenef.Name = "lcselectionEuroVirGroupesDeBenef"
        ' Root ties the layout control to its top-level group. The items added to that group
        ' decide where each child control appears.
        lcselectionEuroVirGroupesDeBenef.Root = lcgselectionEuroVirGroupesDeBenef
        lcselectionEuroVirGroupesDeBenef.Size = New System.Drawing.Size(1165, 130)
        lcselectionEuroVirGroupesDeBenef.TabIndex = 5
        lcselectionEuroVirGroupesDeBenef.Text = "lcselectionEuroVirGroupesDeBenef"
        ' Auto tab order is off, so the TabIndex values below define keyboard navigation: combo 1,
        ' code min 2, code max 3, name min 4, name max 5, bank min 6, bank max 7, button 8. This
        ' walks each row from left to right before the button.
        lcselectionEuroVirGroupesDeBenef.OptionsFocus.EnableAutoTabOrder = False
        'teselectionEuroVirGroupesDeBenefBanqueMax
        teselectionEuroVirGroupesDeBenefBanqueMax.AutoriserCaractEspace = True
        teselectionEuroVirGroupesDeBenefBanqueMax.AutoriserCaractNonAlphaNum = True
        teselectionEuroVirGroupesDeBenefBanqueMax.AutoriserCaractNonAlphaNumSEPA = False
        teselectionEuroVirGroupesDeBenefBanqueMax.AutoriserCaractSpeciaux = New String() {}
        ' Casing is forced to upper case on Properties (next lines). Properties is what the
        ' editor's casing and length limits are read from here.
        teselectionEuroVirGroupesDeBenefBanqueMax.CharacterCasing = Nothing
        ' Text boxes sit in two columns, Min at x = 323 and Max at x = 493. The rows are at y = 32
        ' (code), 59 (name) and 86 (bank), 27 pixels apart, which matches the 27-pixel height of
        ' each layout item.
        teselectionEuroVirGroupesDeBenefBanqueMax.Location = New System.Drawing.Point(493, 86)
        teselectionEuroVirGroupesDeBenefBanqueMax.MaxLength = 0
        teselectionEuroVirGroupesDeBenefBanqueMax.Name = "teselectionEuroVirGroupesDeBenefBanqueMax"
        ' ChrW(0), the null character, is the usual WinForms value for "no masking", so typed text
        ' is shown as entered.
        teselectionEuroVirGroupesDeBenefBanqueMax.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        teselectionEuroVirGroupesDeBenefBanqueMax.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        ' The bank bounds accept up to 35 characters, while the code and name bounds below accept
        ' up to 70.
        teselectionEuroVirGroupesDeBenefBanqueMax.Properties.MaxLength = 35
        teselectionEuroVirGroupesDeBenefBanqueMax.ReadOnlyTexte = False
        ' Max boxes are 144 wide and Min boxes 152. The Max items reserve room for the short "à"
        ' caption plus its 5-pixel gap and 5-pixel left padding inside a 162-pixel item.
        teselectionEuroVirGroupesDeBenefBanqueMax.Size = New System.Drawing.Size(144, 20)
        ' StyleController hands appearance settings to the layout control, so all editors in the
        ' panel share one look.
        teselectionEuroVirGroupesDeBenefBanqueMax.StyleController = lcselectionEuroVirGroupesDeBenef
        teselectionEuroVirGroupesDeBenefBanqueMax.TabIndex = 7
        teselectionEuroVirGroupesDeBenefBanqueMax.TextAlign = ""
        'teselectionEuroVirGroupesDeBenefBanqueMin
        teselectionEuroVirGroupesDeBenefBanqueMin.AutoriserCaractEspace = True
        teselectionEuroVirGroupesDeBenefBanqueMin.AutoriserCaractNonAlphaNum = True
        teselectionEuroVirGroupesDeBenefBanqueMin.AutoriserCaractNonAlphaNumSEPA = False
        teselectionEuroVirGroupesDeBenefBanqueMin.AutoriserCaractSpeciaux = New String() {}
        teselectionEuroVirGroupesDeBenefBanqueMin.CharacterCasing = Nothing
        teselectionEuroVirGroupesDeBenefBanqueMin.Location = New System.Drawing.Point(323, 86)
        teselectionEuroVirGroupesDeBenefBanqueMin.MaxLength = 0
        teselectionEuroVirGroupesDeBenefBanqueMin.Name = "teselectionEuroVirGroupesDeBenefBanqueMin"
        teselectionEuroVirGroupesDeBenefBanqueMin.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        teselectionEuroVirGroupesDeBenefBanqueMin.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        teselectionEuroVirGroupesDeBenefBanqueMin.Properties.MaxLength = 35
        teselectionEuroVirGroupesDeBenefBanqueMin.ReadOnlyTexte = False
        teselectionEuroVirGroupesDeBenefBanqueMin.Size = New System.Drawing.Size(152, 20)
        teselectionEuroVirGroupesDeBenefBanqueMin.StyleController = lcselectionEuroVirGroupesDeBenef
        teselectionEuroVirGroupesDeBenefBanqueMin.TabIndex = 6
        teselectionEuroVirGroupesDeBenefBanqueMin.TextAlign = ""
        'sbselectionEuroVirGroupesDeBenefBoutonActiver
        sbselectionEuroVirGroupesDeBenefBoutonActiver.Location = New System.Drawing.Point(641, 32)
        sbselectionEuroVirGroupesDeBenefBoutonActiver.Name = "sbselectionEuroVirGroupesDeBenefBoutonActiver"
        sbselectionEuroVirGroupesDeBenefBoutonActiver.Size = New System.Drawing.Size(87, 29)
        sbselectionEuroVirGroupesDeBenefBoutonActiver.StyleController = lcselectionEuroVirGroupesDeBenef
        sbselectionEuroVirGroupesDeBenefBoutonActiver.TabIndex = 8
        ' Only the caption is set here. No Click handler is attached in this method, so pressing
        ' the button does nothing unless a handler is added to this field.
        sbselectionEuroVirGroupesDeBenefBoutonActiver.Text = "Activer"
        'teselectionEuroVirGroupesDeBenefCodeBeneficiaireMax
        teselectionEuroVirGroupesDeBenefCodeBeneficiaireMax.AutoriserCaractEspace = True
        teselectionEuroVirGroupesDeBenefCodeBeneficiaireMax.AutoriserCaractNonAlphaNum = True
        teselectionEuroVirGroupesDeBenefCodeBeneficiaireMax.AutoriserCaractNonAlphaNumSEPA = False
        teselectionEuroVirGroupesDeBenefCodeBeneficiaireMax.AutoriserCaractSpeciaux = New String() {}
        teselectionEuroVirGroupesDeBenefCodeBeneficiaireMax.CharacterCasing = Nothing
        teselectionEuroVirGroupesDeBenefCodeBeneficiaireMax.Location = New System.Drawing.Point(493, 32)
        teselectionEuroVirGroupesDeBenefCodeBeneficiaireMax.MaxLength = 0
        teselectionEuroVirGroupesDeBenefCodeBeneficiaireMax.Name = "teselectionEuroVirGroupesDeBenefCodeBeneficiaireMax"
        teselectionEuroVirGroupesDeBenefCodeBeneficiaireMax.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        teselectionEuroVirGroupesDeBenefCodeBeneficiaireMax.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        ' Beneficiary code bounds allow 70 characters, twice the limit of the bank fields.
        teselectionEuroVirGroupesDeBenefCodeBeneficiaireMax.Properties.MaxLength = 70
        teselectionEuroVirGroupesDeBenefCodeBeneficiaireMax.ReadOnlyTexte = False
        teselectionEuroVirGroupesDeBenefCodeBeneficiaireMax.Size = New System.Drawing.Size(144, 20)
        teselectionEuroVirGroupesDeBenefCodeBeneficiaireMax.StyleController = lcselectionEuroVirGroupesDeBenef
        teselectionEuroVirGroupesDeBenefCodeBeneficiaireMax.TabIndex = 3
        teselectionEuroVirGroupesDeBenefCodeBeneficiaireMax.TextAlign = ""
        'teselectionEuroVirGroupesDeBenefCodeBeneficiaireMin
        teselectionEuroVirGroupesDeBenefCodeBeneficiaireMin.AutoriserCaractEspace = True
        teselectionEuroVirGroupesDeBenefCodeBeneficiaireMin.AutoriserCaractNonAlphaNum = True
        teselectionEuroVirGroupesDeBenefCodeBeneficiaireMin.AutoriserCaractNonAlphaNumSEPA = False
        teselectionEuroVirGroupesDeBenefCodeBeneficiaireMin.AutoriserCaractSpeciaux = New String() {}
        teselectionEuroVirGroupesDeBenefCodeBeneficiaireMin.CharacterCasing = Nothing
        ' The Min box sits in the first row at y = 32, level with the Max box at x = 493 and with
        ' the button's top edge.
        teselectionEuroVirGroupesDeBenefCodeBeneficiaireMin.Location = New System.Drawing.Point(323, 32)
        teselectionEuroVirGroupesDeBenefCodeBeneficiaireMin.MaxLength = 0
        teselectionEuroVirGroupesDeBenefCodeBeneficiaireMin.Name = "teselectionEuroVirGroupesDeBenefCodeBeneficiaireMin"
        teselectionEuroVirGroupesDeBenefCodeBeneficiaireMin.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        teselectionEuroVirGroupesDeBenefCodeBeneficiaireMin.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        teselectionEuroVirGroupesDeBenefCodeBeneficiaireMin.Properties.MaxLength = 70
        teselectionEuroVirGroupesDeBenefCodeBeneficiaireMin.ReadOnlyTexte = False
        teselectionEuroVirGroupesDeBenefCodeBeneficiaireMin.Size = New System.Drawing.Size(152, 20)
        teselectionEuroVirGroupesDeBenefCodeBeneficiaireMin.StyleController = lcselectionEuroVirGroupesDeBenef
        teselectionEuroVirGroupesDeBenefCodeBeneficiaireMin.TabIndex = 2
        teselectionEuroVirGroupesDeBenefCodeBeneficiaireMin.TextAlign = ""
        'teselectionEuroVirGroupesDeBenefNomMax
        teselectionEuroVirGroupesDeBenefNomMax.AutoriserCaractEspace = True
        teselectionEuroVirGroupesDeBenefNomMax.AutoriserCaractNonAlphaNum = True
        teselectionEuroVirGroupesDeBenefNomMax.AutoriserCaractNonAlphaNumSEPA = False
        teselectionEuroVirGroupesDeBenefNomMax.AutoriserCaractSpeciaux = New String() {}
        teselectionEuroVirGroupesDeBenefNomMax.CharacterCasing = Nothing
        ' The name row is the second row: y = 59 = 32 + 27.
        teselectionEuroVirGroupesDeBenefNomMax.Location = New System.Drawing.Point(493, 59)
        teselectionEuroVirGroupesDeBenefNomMax.MaxLength = 0
        teselectionEuroVirGroupesDeBenefNomMax.Name = "teselectionEuroVirGroupesDeBenefNomMax"
        teselectionEuroVirGroupesDeBenefNomMax.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        teselectionEuroVirGroupesDeBenefNomMax.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        teselectionEuroVirGroupesDeBenefNomMax.Properties.MaxLength = 70
        teselectionEuroVirGroupesDeBenefNomMax.ReadOnlyTexte = False
        teselectionEuroVirGroupesDeBenefNomMax.Size = New System.Drawing.Size(144, 20)
        teselectionEuroVirGroupesDeBenefNomMax.StyleController = lcselectionEuroVirGroupesDeBenef
        teselectionEuroVirGroupesDeBenefNomMax.TabIndex = 5
        teselectionEuroVirGroupesDeBenefNomMax.TextAlign = ""
        'teselectionEuroVirGroupesDeBenefNomMin
        teselectionEuroVirGroupesDeBenefNomMin.AutoriserCaractEspace = True
        teselectionEuroVirGroupesDeBenefNomMin.AutoriserCaractNonAlphaNum = True
        teselectionEuroVirGroupesDeBenefNomMin.AutoriserCaractNonAlphaNumSEPA = False
        teselectionEuroVirGroupesDeBenefNomMin.AutoriserCaractSpeciaux = New String() {}
        teselectionEuroVirGroupesDeBenefNomMin.CharacterCasing = Nothing
        ' The Min box of the name row shares x = 323 with the other Min boxes, so all three lower
        ' bounds line up in one column.
        teselectionEuroVirGroupesDeBenefNomMin.Location = New System.Drawing.Point(323, 59)
        teselectionEuroVirGroupesDeBenefNomMin.MaxLength = 0
        teselectionEuroVirGroupesDeBenefNomMin.Name = "teselectionEuroVirGroupesDeBenefNomMin"
        teselectionEuroVirGroupesDeBenefNomMin.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        teselectionEuroVirGroupesDeBenefNomMin.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        teselectionEuroVirGroupesDeBenefNomMin.Properties.MaxLength = 70
        teselectionEuroVirGroupesDeBenefNomMin.ReadOnlyTexte = False
        teselectionEuroVirGroupesDeBenefNomMin.Size = New System.Drawing.Size(152, 20)
        teselectionEuroVirGroupesDeBenefNomMin.StyleController = lcselectionEuroVirGroupesDeBenef
        teselectionEuroVirGroupesDeBenefNomMin.TabIndex = 4
        teselectionEuroVirGroupesDeBenefNomMin.TextAlign = ""
        'cboselectionEuroVirGroupesDeBenefPourLeGroupe
        cboselectionEuroVirGroupesDeBenefPourLeGroupe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ' The drop-down list opens 170 pixels wide, narrower than the 195-pixel box itself.
        cboselectionEuroVirGroupesDeBenefPourLeGroupe.DropDownWidth = 170
        cboselectionEuroVirGroupesDeBenefPourLeGroupe.FormattingEnabled = False
        ' The combo at (5, 25) follows from its layout item: x 5 is the item's left padding, and y
        ' 25 is the 20-pixel caption height plus the 5-pixel text-to-control distance, with no top
        ' padding.
        cboselectionEuroVirGroupesDeBenefPourLeGroupe.Location = New System.Drawing.Point(5, 25)
        cboselectionEuroVirGroupesDeBenefPourLeGroupe.Name = "cboselectionEuroVirGroupesDeBenefPourLeGroupe"
        cboselectionEuroVirGroupesDeBenefPourLeGroupe.Size = New System.Drawing.Size(195, 21)
        cboselectionEuroVirGroupesDeBenefPourLeGroupe.TabIndex = 1
        'lcgselectionEuroVirGroupesDeBenef
        lcgselectionEuroVirGroupesDeBenef.CustomizationFormText = "LayoutControlGroup29"
        lcgselectionEuroVirGroupesDeBenef.GroupBordersVisible = False
        ' The four root items tile the 1165 x 130 area. The picker takes x 0–215 over the full
        ' height. The search group takes x 215–742 with height 115, and the first spacer fills the
        ' remaining 15 pixels under it (115 + 15 = 130). The second spacer starts at 742 = 215 +
        ' 527 and is 423 wide, ending at 1165.
        lcgselectionEuroVirGroupesDeBenef.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciselectionEuroVirGroupesDeBenefPourLeGroupe, esiselectionEuroVirGroupesDeBenef1, esiselectionEuroVirGroupesDeBenef2, lcgselectionEuroVirGroupesDeBenefRechercherVosBenef})
        lcgselectionEuroVirGroupesDeBenef.Location = New System.Drawing.Point(0, 0)
        lcgselectionEuroVirGroupesDeBenef.Name = "Root"
        lcgselectionEuroVirGroupesDeBenef.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 5, 0)
        lcgselectionEuroVirGroupesDeBenef.Size = New System.Drawing.Size(1165, 130)
        lcgselectionEuroVirGroupesDeBenef.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgselectionEuroVirGroupesDeBenef.Text = "Root"
        lcgselectionEuroVirGroupesDeBenef.TextVisible = False
        'lciselectionEuroVirGroupesDeBenefPourLeGroupe
        lciselectionEuroVirGroupesDeBenefPourLeGroupe.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciselectionEuroVirGroupesDeBenefPourLeGroupe.AppearanceItemCaption.Options.UseFont = True
        lciselectionEuroVirGroupesDeBenefPourLeGroupe.Control = cboselectionEuroVirGroupesDeBenefPourLeGroupe
        lciselectionEuroVirGroupesDeBenefPourLeGroupe.CustomizationFormText = "Sélectionnez un groupe"
        lciselectionEuroVirGroupesDeBenefPourLeGroupe.Location = New System.Drawing.Point(0, 0)
        ' The item spans the full 130-pixel height but can shrink to 121 x 51 under the Custom
        ' size constraints.
        lciselectionEuroVirGroupesDeBenefPourLeGroupe.MinSize = New System.Drawing.Size(121, 51)
        lciselectionEuroVirGroupesDeBenefPourLeGroupe.Name = "lciselectionVirementGroupeDeBenefSelectionnezUnGroupe"
        ' Padding (5, 15, 0, 5) means 5 pixels on the left, 15 on the right towards the search
        ' group, none on top and 5 at the bottom.
        lciselectionEuroVirGroupesDeBenefPourLeGroupe.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 15, 0, 5)
        lciselectionEuroVirGroupesDeBenefPourLeGroupe.Size = New System.Drawing.Size(215, 130)
        lciselectionEuroVirGroupesDeBenefPourLeGroupe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionEuroVirGroupesDeBenefPourLeGroupe.Text = "Sélectionnez un groupe"
        ' CustomSize with TextLocation Top puts the caption in a fixed 50 x 20 box above the combo
        ' rather than beside it. This gives the y offset of 25 noted for the combo.
        lciselectionEuroVirGroupesDeBenefPourLeGroupe.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        lciselectionEuroVirGroupesDeBenefPourLeGroupe.TextLocation = DevExpress.Utils.Locations.Top
        lciselectionEuroVirGroupesDeBenefPourLeGroupe.TextSize = New System.Drawing.Size(50, 20)
        lciselectionEuroVirGroupesDeBenefPourLeGroupe.TextToControlDistance = 5
        'esiselectionEuroVirGroupesDeBenef1
        esiselectionEuroVirGroupesDeBenef1.CustomizationFormText = "esiselectionVirementGroupeDeBenef1"
        ' Placed at (215, 115), directly under the 115-pixel-high search group and exactly as wide
        ' (527).
        esiselectionEuroVirGroupesDeBenef1.Location = New System.Drawing.Point(215, 115)
        esiselectionEuroVirGroupesDeBenef1.MinSize = New System.Drawing.Size(1, 1)
        esiselectionEuroVirGroupesDeBenef1.Name = "esiselectionVirementGroupeDeBenef1"
        esiselectionEuroVirGroupesDeBenef1.Size = New System.Drawing.Size(527, 15)
        ' Custom constraints with a 1 x 1 minimum let these spacers shrink almost to nothing when
        ' the panel is narrow.
        esiselectionEuroVirGroupesDeBenef1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionEuroVirGroupesDeBenef1.Text = "esiselectionVirementGroupeDeBenef1"
        esiselectionEuroVirGroupesDeBenef1.TextSize = New System.Drawing.Size(0, 0)
        'esiselectionEuroVirGroupesDeBenef2
        esiselectionEuroVirGroupesDeBenef2.CustomizationFormText = "esiselectionVirementGroupeDeBenef2"
        ' Placed at x 742, right after the search group, over the full height. It takes up any
        ' extra width when the docked panel is wider than 1165.
        esiselectionEuroVirGroupesDeBenef2.Location = New System.Drawing.Point(742, 0)
        esiselectionEuroVirGroupesDeBenef2.MinSize = New System.Drawing.Size(1, 1)
        esiselectionEuroVirGroupesDeBenef2.Name = "esiselectionVirementGroupeDeBenef2"
        esiselectionEuroVirGroupesDeBenef2.Size = New System.Drawing.Size(423, 130)
        esiselectionEuroVirGroupesDeBenef2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionEuroVirGroupesDeBenef2.Text = "esiselectionVirementGroupeDeBenef2"
        esiselectionEuroVirGroupesDeBenef2.TextSize = New System.Drawing.Size(0, 0)
        'lcgselectionEuroVirGroupesDeBenefRechercherVosBenef
        lcgselectionEuroVirGroupesDeBenefRechercherVosBenef.CustomizationFormText = "Recherchez vos bénéficiaires"
        ' With the expand button visible after the caption, the user can collapse the search group
        ' and hide all range fields and the button at once.
        lcgselectionEuroVirGroupesDeBenefRechercherVosBenef.ExpandButtonLocation = DevExpress.Utils.GroupElementLocation.AfterText
        lcgselectionEuroVirGroupesDeBenefRechercherVosBenef.ExpandButtonVisible = True
        ' Inside the group the items form a grid. Min items are at x 0 (250 wide), Max items at x
        ' 250 (162 wide) and the button at x 412 = 250 + 162. The rows are at y 0, 27 and 54, so
        ' the three rows and the button span 81 pixels.
        lcgselectionEuroVirGroupesDeBenefRechercherVosBenef.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciselectionEuroVirGroupesDeBenefCodeBeneficiaireMin, lciselectionEuroVirGroupesDeBenefCodeBeneficiaireMax, lciselectionEuroVirGroupesDeBenefBoutonActiver, lciselectionEuroVirGroupesDeBenefNomMax, lciselectionEuroVirGroupesDeBenefNomMin, lciselectionEuroVirGroupesDeBenefBanqueMin, lciselectionEuroVirGroupesDeBenefBanqueMax})
        lcgselectionEuroVirGroupesDeBenefRechercherVosBenef.Location = New System.Drawing.Point(215, 0)
        lcgselectionEuroVirGroupesDeBenefRechercherVosBenef.Name = "lcgselectionVirementGroupeDeBenefRechercherVosBenef"
        ' Padding of 9 pixels left and right and 1 pixel top and bottom frames the 503-pixel-wide
        ' grid (250 + 162 + 91) inside the 527-pixel group.
        lcgselectionEuroVirGroupesDeBenefRechercherVosBenef.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcgselectionEuroVirGroupesDeBenefRechercherVosBenef.Size = New System.Drawing.Size(527, 115)
        lcgselectionEuroVirGroupesDeBenefRechercherVosBenef.Text = "Rechercher vos bénéficiaires"
        'lciselectionEuroVirGroupesDeBenefCodeBeneficiaireMin
        lciselectionEuroVirGroupesDeBenefCodeBeneficiaireMin.Control = teselectionEuroVirGroupesDeBenefCodeBeneficiaireMin
        lciselectionEuroVirGroupesDeBenefCodeBeneficiaireMin.CustomizationFormText = "Code bénéficiaire :"
        lciselectionEuroVirGroupesDeBenefCodeBeneficiaireMin.Location = New System.Drawing.Point(0, 0)
        ' MinSize equal to MaxSize, together with Custom constraints, pins the item at 250 x 27,
        ' so the range fields never stretch when the panel is resized.
        lciselectionEuroVirGroupesDeBenefCodeBeneficiaireMin.MaxSize = New System.Drawing.Size(250, 27)
        lciselectionEuroVirGroupesDeBenefCodeBeneficiaireMin.MinSize = New System.Drawing.Size(250, 27)
        lciselectionEuroVirGroupesDeBenefCodeBeneficiaireMin.Name = "lciselectionVirementGroupeDeBenefCodeBeneficiaireMin"
        lciselectionEuroVirGroupesDeBenefCodeBeneficiaireMin.Size = New System.Drawing.Size(250, 27)
        lciselectionEuroVirGroupesDeBenefCodeBeneficiaireMin.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' Spacing adds 3 pixels below each range item. Together with the 2-pixel editor margins,
        ' this separates the rows.
        lciselectionEuroVirGroupesDeBenefCodeBeneficiaireMin.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lciselectionEuroVirGroupesDeBenefCodeBeneficiaireMin.Text = "Code bénéficiaire :"
        lciselectionEuroVirGroupesDeBenefCodeBeneficiaireMin.TextSize = New System.Drawing.Size(90, 13)
        'lciselectionEuroVirGroupesDeBenefCodeBeneficiaireMax
        lciselectionEuroVirGroupesDeBenefCodeBeneficiaireMax.Control = teselectionEuroVirGroupesDeBenefCodeBeneficiaireMax
        ' The Max item shows only "à" between the two bounds, which reads as "from X to Y".
        lciselectionEuroVirGroupesDeBenefCodeBeneficiaireMax.CustomizationFormText = "à"
        lciselectionEuroVirGroupesDeBenefCodeBeneficiaireMax.Location = New System.Drawing.Point(250, 0)
        lciselectionEuroVirGroupesDeBenefCodeBeneficiaireMax.MaxSize = New System.Drawing.Size(162, 27)
        lciselectionEuroVirGroupesDeBenefCodeBeneficiaireMax.MinSize = New System.Drawing.Size(162, 27)
        lciselectionEuroVirGroupesDeBenefCodeBeneficiaireMax.Name = "lciselectionVirementGroupeDeBenefCodeBeneficiaireMax"
        ' Left padding of 5 pixels moves the "à" caption away from the Min box in front of it.
        lciselectionEuroVirGroupesDeBenefCodeBeneficiaireMax.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        lciselectionEuroVirGroupesDeBenefCodeBeneficiaireMax.Size = New System.Drawing.Size(162, 27)
        lciselectionEuroVirGroupesDeBenefCodeBeneficiaireMax.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionEuroVirGroupesDeBenefCodeBeneficiaireMax.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lciselectionEuroVirGroupesDeBenefCodeBeneficiaireMax.Text = "à"
        ' AutoSize sizes this caption to its own text (6 pixels) instead of aligning it with the
        ' 90-pixel captions of the Min column.
        lciselectionEuroVirGroupesDeBenefCodeBeneficiaireMax.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        lciselectionEuroVirGroupesDeBenefCodeBeneficiaireMax.TextSize = New System.Drawing.Size(6, 13)
        lciselectionEuroVirGroupesDeBenefCodeBeneficiaireMax.TextToControlDistance = 5
        'lciselectionEuroVirGroupesDeBenefBoutonActiver
        lciselectionEuroVirGroupesDeBenefBoutonActiver.Control = sbselectionEuroVirGroupesDeBenefBoutonActiver
        lciselectionEuroVirGroupesDeBenefBoutonActiver.CustomizationFormText = "lciselectionVirementGroupeDeBenefBoutonActiver"
        ' At x 412 the button sits directly right of the Max column, with its top edge on the
        ' first row.
        lciselectionEuroVirGroupesDeBenefBoutonActiver.Location = New System.Drawing.Point(412, 0)
        lciselectionEuroVirGroupesDeBenefBoutonActiver.MaxSize = New System.Drawing.Size(91, 33)
        lciselectionEuroVirGroupesDeBenefBoutonActiver.MinSize = New System.Drawing.Size(91, 33)
        lciselectionEuroVirGroupesDeBenefBoutonActiver.Name = "lciselectionVirementGroupeDeBenefBoutonActiver"
        lciselectionEuroVirGroupesDeBenefBoutonActiver.Size = New System.Drawing.Size(91, 81)
        lciselectionEuroVirGroupesDeBenefBoutonActiver.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionEuroVirGroupesDeBenefBoutonActiver.Text = "lciselectionVirementGroupeDeBenefBoutonActiver"
        lciselectionEuroVirGroupesDeBenefBoutonActiver.TextSize = New System.Drawing.Size(0, 0)
        ' Caption size, distance and visibility are all zeroed, so the button fills its item with
        ' no label space reserved.
        lciselectionEuroVirGroupesDeBenefBoutonActiver.TextToControlDistance = 0
        lciselectionEuroVirGroupesDeBenefBoutonActiver.TextVisible = False
        'lciselectionEuroVirGroupesDeBenefNomMax
        lciselectionEuroVirGroupesDeBenefNomMax.Control = teselectionEuroVirGroupesDeBenefNomMax
        lciselectionEuroVirGroupesDeBenefNomMax.CustomizationFormText = "à"
        ' The name row's Max item, at y 27 = one 27-pixel row below the code row.
        lciselectionEuroVirGroupesDeBenefNomMax.Location = New System.Drawing.Point(250, 27)
        lciselectionEuroVirGroupesDeBenefNomMax.MaxSize = New System.Drawing.Size(162, 27)
        lciselectionEuroVirGroupesDeBenefNomMax.MinSize = New System.Drawing.Size(162, 27)
        lciselectionEuroVirGroupesDeBenefNomMax.Name = "lciselectionVirementGroupeDeBenefNomMax"
        lciselectionEuroVirGroupesDeBenefNomMax.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        lciselectionEuroVirGroupesDeBenefNomMax.Size = New System.Drawing.Size(162, 27)
        lciselectionEuroVirGroupesDeBenefNomMax.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionEuroVirGroupesDeBenefNomMax.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lciselectionEuroVirGroupesDeBenefNomMax.Text = "à"
        lciselectionEuroVirGroupesDeBenefNomMax.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        lciselectionEuroVirGroupesDeBenefNomMax.TextSize = New System.Drawing.Size(6, 13)
        lciselectionEuroVirGroupesDeBenefNomMax.TextToControlDistance = 5
        'lciselectionEuroVirGroupesDeBenefNomMin
        lciselectionEuroVirGroupesDeBenefNomMin.Control = teselectionEuroVirGroupesDeBenefNomMin
        lciselectionEuroVirGroupesDeBenefNomMin.CustomizationFormText = "Nom :"
        ' The name row's Min item carries the caption "Nom :" at (0, 27).
        lciselectionEuroVirGroupesDeBenefNomMin.Location = New System.Drawing.Point(0, 27)
        lciselectionEuroVirGroupesDeBenefNomMin.MaxSize = New System.Drawing.Size(250, 27)
        lciselectionEuroVirGroupesDeBenefNomMin.MinSize = New System.Drawing.Size(250, 27)
        lciselectionEuroVirGroupesDeBenefNomMin.Name = "lciselectionVirementGroupeDeBenefNomMin"
        lciselectionEuroVirGroupesDeBenefNomMin.Size = New System.Drawing.Size(250, 27)
        lciselectionEuroVirGroupesDeBenefNomMin.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionEuroVirGroupesDeBenefNomMin.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lciselectionEuroVirGroupesDeBenefNomMin.Text = "Nom :"
        lciselectionEuroVirGroupesDeBenefNomMin.TextSize = New System.Drawing.Size(90, 13)
        'lciselectionEuroVirGroupesDeBenefBanqueMin
        lciselectionEuroVirGroupesDeBenefBanqueMin.Control = teselectionEuroVirGroupesDeBenefBanqueMin
        lciselectionEuroVirGroupesDeBenefBanqueMin.CustomizationFormText = "Banque :"
        ' The bank row is the third row: y 54 = 2 × 27.
        lciselectionEuroVirGroupesDeBenefBanqueMin.Location = New System.Drawing.Point(0, 54)
        lciselectionEuroVirGroupesDeBenefBanqueMin.MaxSize = New System.Drawing.Size(250, 27)
        lciselectionEuroVirGroupesDeBenefBanqueMin.MinSize = New System.Drawing.Size(250, 27)
        lciselectionEuroVirGroupesDeBenefBanqueMin.Name = "lciselectionVirementEuropeenGroupeDeBenefBanqueMin"
        lciselectionEuroVirGroupesDeBenefBanqueMin.Size = New System.Drawing.Size(250, 27)
        lciselectionEuroVirGroupesDeBenefBanqueMin.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionEuroVirGroupesDeBenefBanqueMin.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lciselectionEuroVirGroupesDeBenefBanqueMin.Text = "Banque :"
        lciselectionEuroVirGroupesDeBenefBanqueMin.TextSize = New System.Drawing.Size(90, 13)
        'lciselectionEuroVirGroupesDeBenefBanqueMax
        lciselectionEuroVirGroupesDeBenefBanqueMax.Control = teselectionEuroVirGroupesDeBenefBanqueMax
        lciselectionEuroVirGroupesDeBenefBanqueMax.CustomizationFormText = "à"
        ' The bank row's Max item, at (250, 54), closes the 3 × 2 grid.
        lciselectionEuroVirGroupesDeBenefBanqueMax.Location = New System.Drawing.Point(250, 54)
        lciselectionEuroVirGroupesDeBenefBanqueMax.MaxSize = New System.Drawing.Size(162, 27)
        lciselectionEuroVirGroupesDeBenefBanqueMax.MinSize = New System.Drawing.Size(162, 27)
        lciselectionEuroVirGroupesDeBenefBanqueMax.Name = "lciselectionVirementEuropeenGroupeDeBenefBanqueMax"
        lciselectionEuroVirGroupesDeBenefBanqueMax.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        lciselectionEuroVirGroupesDeBenefBanqueMax.Size = New System.Drawing.Size(162, 27)
        lciselectionEuroVirGroupesDeBenefBanqueMax.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionEuroVirGroupesDeBenefBanqueMax.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lciselectionEuroVirGroupesDeBenefBanqueMax.Text = "à"
        lciselectionEuroVirGroupesDeBenefBanqueMax.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        lciselectionEuroVirGroupesDeBenefBanqueMax.TextSize = New System.Drawing.Size(6, 13)
        lciselectionEuroVirGroupesDeBenefBanqueMax.TextToControlDistance = 5
        'pcselectionEuroVirGroupesDeBenef
        pcselectionEuroVirGroupesDeBenef.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        pcselectionEuroVirGroupesDeBenef.Controls.Add(lcselectionEuroVirGroupesDeBenef)
        pcselectionEuroVirGroupesDeBenef.Dock = System.Windows.Forms.DockStyle.Fill
        pcselectionEuroVirGroupesDeBenef.Location = New System.Drawing.Point(0, 0)
        pcselectionEuroVirGroupesDeBenef.Name = "pcselectionEuroVirGroupesDeBenef"
        pcselectionEuroVirGroupesDeBenef.Size = New System.Drawing.Size(1165, 130)
        pcselectionEuroVirGroupesDeBenef.TabIndex = 12
        'selection
        gfrmMainForm.kpSelection_SCT4.Controls.Add(pcselectionEuroVirGroupesDeBenef)

        ' EndInit calls come after all properties and parenting are set, in the same order as the
        ' BeginInit calls. The layout control resumes with ResumeLayout(False), so it does not lay
        ' out on its own here.
        CType(lcselectionEuroVirGroupesDeBenef, System.ComponentModel.ISupportInitialize).EndInit()
        lcselectionEuroVirGroupesDeBenef.ResumeLayout(False)
        CType(teselectionEuroVirGroupesDeBenefBanqueMax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(teselectionEuroVirGroupesDeBenefBanqueMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(teselectionEuroVirGroupesDeBenefCodeBeneficiaireMax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(teselectionEuroVirGroupesDeBenefCodeBeneficiaireMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(teselectionEuroVirGroupesDeBenefNomMax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(teselectionEuroVirGroupesDeBenefNomMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgselectionEuroVirGroupesDeBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionEuroVirGroupesDeBenefPourLeGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionEuroVirGroupesDeBenef1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionEuroVirGroupesDeBenef2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgselectionEuroVirGroupesDeBenefRechercherVosBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionEuroVirGroupesDeBenefCodeBeneficiaireMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionEuroVirGroupesDeBenefCodeBeneficiaireMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionEuroVirGroupesDeBenefBoutonActiver, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionEuroVirGroupesDeBenefNomMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionEuroVirGroupesDeBenefNomMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionEuroVirGroupesDeBenefBanqueMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionEuroVirGroupesDeBenefBanqueMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcselectionEuroVirGroupesDeBenef, System.ComponentModel.ISupportInitialize).EndInit()
        ' The panel and its host resume with ResumeLayout(True), which forces a layout pass. The
        ' docked panel and layout control then take their real size from kpSelection_SCT4 instead
        ' of the 1165 x 130 starting values.
        pcselectionEuroVirGroupesDeBenef.ResumeLayout(True)
        ' The host is resumed last, after its new child is fully initialised, so the first layout
        ' it performs includes the finished panel.
        gfrmMainForm.kpSelection_SCT4.ResumeLayout(True)
    End Sub

#End Region
End Module
