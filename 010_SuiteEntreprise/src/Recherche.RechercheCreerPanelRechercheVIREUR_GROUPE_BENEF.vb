' Builds, entirely in code, the selection panel where the user picks a beneficiary group from a
' drop-down and types from/to bounds for beneficiary code, name and bank, next to an Activer
' button. One procedure creates every editor and layout item and stores each in a field. It lays
' them out in a DevExpress LayoutControl inside a borderless PanelControl, then docks that panel
' in gfrmMainForm.kpSelection_34. It follows the Windows Forms designer order: instantiate,
' BeginInit and SuspendLayout, set properties and parent-child links, then EndInit and
' ResumeLayout. No list items, event handlers or values are loaded here, so every editor starts
' empty.
Imports System.Windows.Forms
Imports ComponentFactory.Krypton.Toolkit
Imports ComponentFactory.Krypton.Navigator
Imports System.ComponentModel
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraLayout
Imports DevExpress.XtraCharts
Imports DevExpress.XtraCharts.Designer
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports DevExpress.XtraPrinting
Imports ControlUtil

Partial Module Recherche


    ''' <summary>
    ''' Each call creates a fresh set of controls and adds one more panel to kpSelection_34. Run it
    ''' once per main form: a second call would overwrite the fields while the first panel stays in
    ''' the container. gfrmMainForm and its kpSelection_34 must already exist, because the method
    ''' suspends, fills and resumes that container.
    ''' </summary>
    Private Sub RechercheCreerPanelRechercheVIREUR_GROUPE_BENEF()

        ' The created controls go into fields, not locals, so they outlive this call and other
        ' code can read the chosen group and the typed bounds afterwards. The layout control hosts
        ' every editor and is the StyleController of the text boxes and the button.
        lcselectionVirEuroGroupeDeBenef = New DevExpress.XtraLayout.LayoutControl()
        ' TextboxAlphaNum serves all six bound fields. They come in Min/Max pairs, one pair per
        ' criterion: bank, beneficiary code and name.
        teselectionVirEuroGroupeDeBenefBanqueMax = New TextboxAlphaNum()
        teselectionVirEuroGroupeDeBenefBanqueMin = New TextboxAlphaNum()
        sbselectionVirEuroGroupeDeBenefBoutonActiver = New DevExpress.XtraEditors.SimpleButton()
        teselectionVirEuroGroupeDeBenefCodeBenefMax = New TextboxAlphaNum()
        teselectionVirEuroGroupeDeBenefCodeBenefMin = New TextboxAlphaNum()
        teselectionVirEuroGroupeDeBenefNomMax = New TextboxAlphaNum()
        teselectionVirEuroGroupeDeBenefNomMin = New TextboxAlphaNum()
        cboselectionVirEuroGroupeDeBenefSelectionnezUnGroupe = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        ' The root group holds the group-picker item, two empty spacers and the nested search
        ' group. The search group in turn holds the six bound items and the button item, so
        ' changing the hierarchy means editing both AddRange calls below.
        lcgselectionVirEuroGroupeDeBenef = New DevExpress.XtraLayout.LayoutControlGroup()
        lciselectionVirEuroGroupeDeBenefSelectionnezUnGroupe = New DevExpress.XtraLayout.LayoutControlItem()
        esiselectionVirEuroGroupeDeBenef1 = New DevExpress.XtraLayout.EmptySpaceItem()
        esiselectionVirEuroGroupeDeBenef2 = New DevExpress.XtraLayout.EmptySpaceItem()
        lcgselectionVirEuroGroupeDeBenefRechercherVosBenef = New DevExpress.XtraLayout.LayoutControlGroup()
        lciselectionVirEuroGroupeDeBenefCodeBenefMin = New DevExpress.XtraLayout.LayoutControlItem()
        lciselectionVirEuroGroupeDeBenefCodeBenefMax = New DevExpress.XtraLayout.LayoutControlItem()
        lciselectionVirEuroGroupeDeBenefBoutonActiver = New DevExpress.XtraLayout.LayoutControlItem()
        lciselectionVirEuroGroupeDeBenefNomMax = New DevExpress.XtraLayout.LayoutControlItem()
        lciselectionVirEuroGroupeDeBenefNomMin = New DevExpress.XtraLayout.LayoutControlItem()
        lciselectionVirEuroGroupeDeBenefBanqueMin = New DevExpress.XtraLayout.LayoutControlItem()
        lciselectionVirEuroGroupeDeBenefBanqueMax = New DevExpress.XtraLayout.LayoutControlItem()
        pcselectionVirEuroGroupeDeBenef = New DevExpress.XtraEditors.PanelControl()
        ' ISupportInitialize.BeginInit marks the start of a batch of property changes, so the many
        ' settings below are applied together at EndInit rather than one by one. The BeginInit
        ' list here and the EndInit list at the end cover the same twenty objects in the same
        ' order, so any added component needs both calls.
        CType(lcselectionVirEuroGroupeDeBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Layout is suspended on the layout control, the outer panel and the host container. This
        ' stops layout passes while dozens of sizes and locations change; all three are resumed
        ' only after the whole tree is assembled.
        lcselectionVirEuroGroupeDeBenef.SuspendLayout()
        CType(teselectionVirEuroGroupeDeBenefBanqueMax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(teselectionVirEuroGroupeDeBenefBanqueMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(teselectionVirEuroGroupeDeBenefCodeBenefMax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(teselectionVirEuroGroupeDeBenefCodeBenefMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(teselectionVirEuroGroupeDeBenefNomMax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(teselectionVirEuroGroupeDeBenefNomMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgselectionVirEuroGroupeDeBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionVirEuroGroupeDeBenefSelectionnezUnGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionVirEuroGroupeDeBenef1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionVirEuroGroupeDeBenef2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgselectionVirEuroGroupeDeBenefRechercherVosBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionVirEuroGroupeDeBenefCodeBenefMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionVirEuroGroupeDeBenefCodeBenefMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionVirEuroGroupeDeBenefBoutonActiver, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionVirEuroGroupeDeBenefNomMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionVirEuroGroupeDeBenefNomMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionVirEuroGroupeDeBenefBanqueMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionVirEuroGroupeDeBenefBanqueMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcselectionVirEuroGroupeDeBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        pcselectionVirEuroGroupeDeBenef.SuspendLayout()
        ' The host container is suspended as well because the panel is added to it near the end.
        ' Without this, it could lay itself out as soon as the panel arrives, before the inner
        ' layout is finished.
        gfrmMainForm.kpSelection_34.SuspendLayout()
        '
        'lcselectionVirEuroGroupeDeBenef 
        '
        lcselectionVirEuroGroupeDeBenef.AllowCustomizationMenu = False
        ' Each editor must be a child of the layout control before a layout item can point at it
        ' through its Control property. The eight controls added here are exactly the ones linked
        ' to items further down.
        lcselectionVirEuroGroupeDeBenef.Controls.Add(teselectionVirEuroGroupeDeBenefBanqueMax)
        lcselectionVirEuroGroupeDeBenef.Controls.Add(teselectionVirEuroGroupeDeBenefBanqueMin)
        lcselectionVirEuroGroupeDeBenef.Controls.Add(sbselectionVirEuroGroupeDeBenefBoutonActiver)
        lcselectionVirEuroGroupeDeBenef.Controls.Add(teselectionVirEuroGroupeDeBenefCodeBenefMax)
        lcselectionVirEuroGroupeDeBenef.Controls.Add(teselectionVirEuroGroupeDeBenefCodeBenefMin)
        lcselectionVirEuroGroupeDeBenef.Controls.Add(teselectionVirEuroGroupeDeBenefNomMax)
        lcselectionVirEuroGroupeDeBenef.Controls.Add(teselectionVirEuroGroupeDeBenefNomMin)
        lcselectionVirEuroGroupeDeBenef.Controls.Add(cboselectionVirEuroGroupeDeBenefSelectionnezUnGroupe)
        ' Docked Fill inside a panel that is also docked Fill, so the layout control takes the
        ' whole area of kpSelection_34; 1088x131 is only the starting size.
        lcselectionVirEuroGroupeDeBenef.Dock = System.Windows.Forms.DockStyle.Fill
        lcselectionVirEuroGroupeDeBenef.Location = New System.Drawing.Point(0, 0)
        lcselectionVirEuroGroupeDeBenef.Name = "lcselectionVirEuroGroupeDeBenef"
        ' Root binds the control to the group that describes every cell, and all item locations
        ' below are measured from it.
        lcselectionVirEuroGroupeDeBenef.Root = lcgselectionVirEuroGroupeDeBenef
        lcselectionVirEuroGroupeDeBenef.Size = New System.Drawing.Size(1088, 131)
        lcselectionVirEuroGroupeDeBenef.TabIndex = 3
        lcselectionVirEuroGroupeDeBenef.Text = "LayoutControl11"
        ' With automatic tab order off, the explicit TabIndex values set the keyboard order: group
        ' combo 1, code from/to 2 and 3, name from/to 4 and 5, bank from/to 6 and 7, Activer
        ' button 8. Adding a field or moving one means renumbering these by hand.
        lcselectionVirEuroGroupeDeBenef.OptionsFocus.EnableAutoTabOrder = False
        '
        'teselectionVirEuroGroupeDeBenefBanqueMax
        '
        teselectionVirEuroGroupeDeBenefBanqueMax.AutoriserCaractEspace = True
        teselectionVirEuroGroupeDeBenefBanqueMax.AutoriserCaractNonAlphaNum = True
        teselectionVirEuroGroupeDeBenefBanqueMax.AutoriserCaractNonAlphaNumSEPA = False
        ' New String(-1) {} is an empty String array, so the list of special characters given to
        ' this box has no entries.
        teselectionVirEuroGroupeDeBenefBanqueMax.AutoriserCaractSpeciaux = New String(-1) {}
        teselectionVirEuroGroupeDeBenefBanqueMax.CharacterCasing = Nothing
        ' From-boxes sit at x 390 and to-boxes at x 560. Rows are 31 pixels apart (y 35 for code,
        ' 66 for name, 97 for bank), matching the 31-pixel height of each layout item in the
        ' search group.
        teselectionVirEuroGroupeDeBenefBanqueMax.Location = New System.Drawing.Point(560, 97)
        teselectionVirEuroGroupeDeBenefBanqueMax.MaxLength = 0
        teselectionVirEuroGroupeDeBenefBanqueMax.Name = "teselectionVirEuroGroupeDeBenefBanqueMax"
        teselectionVirEuroGroupeDeBenefBanqueMax.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        ' Casing and length are set on Properties, the DevExpress editor settings, so typed
        ' letters appear in upper case. Bank bounds take at most 35 characters, code bounds 20 and
        ' name bounds 24. Each from/to pair shares its limit, so whatever fits in one box of a
        ' pair also fits in the other.
        teselectionVirEuroGroupeDeBenefBanqueMax.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        teselectionVirEuroGroupeDeBenefBanqueMax.Properties.MaxLength = 35
        teselectionVirEuroGroupeDeBenefBanqueMax.ReadOnlyTexte = False
        ' To-boxes are 144 wide and from-boxes 152 wide; the to-box width is worked out at the
        ' to-item padding further down.
        teselectionVirEuroGroupeDeBenefBanqueMax.Size = New System.Drawing.Size(144, 20)
        ' StyleController hands the box's look to the layout control, so appearance changes made
        ' there reach all six text boxes and the button together.
        teselectionVirEuroGroupeDeBenefBanqueMax.StyleController = lcselectionVirEuroGroupeDeBenef
        ' Tab stop 7: the last text box, just before the Activer button.
        teselectionVirEuroGroupeDeBenefBanqueMax.TabIndex = 7
        teselectionVirEuroGroupeDeBenefBanqueMax.TextAlign = ""
        '
        'teselectionVirEuroGroupeDeBenefBanqueMin
        '
        teselectionVirEuroGroupeDeBenefBanqueMin.AutoriserCaractEspace = True
        teselectionVirEuroGroupeDeBenefBanqueMin.AutoriserCaractNonAlphaNum = True
        teselectionVirEuroGroupeDeBenefBanqueMin.AutoriserCaractNonAlphaNumSEPA = False
        teselectionVirEuroGroupeDeBenefBanqueMin.AutoriserCaractSpeciaux = New String(-1) {}
        teselectionVirEuroGroupeDeBenefBanqueMin.CharacterCasing = Nothing
        ' Bank lower bound, third row (y 97) of the from-column at x 390, tab stop 6.
        teselectionVirEuroGroupeDeBenefBanqueMin.Location = New System.Drawing.Point(390, 97)
        teselectionVirEuroGroupeDeBenefBanqueMin.MaxLength = 0
        teselectionVirEuroGroupeDeBenefBanqueMin.Name = "teselectionVirEuroGroupeDeBenefBanqueMin"
        teselectionVirEuroGroupeDeBenefBanqueMin.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        teselectionVirEuroGroupeDeBenefBanqueMin.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        ' Same 35-character limit as the bank upper bound.
        teselectionVirEuroGroupeDeBenefBanqueMin.Properties.MaxLength = 35
        teselectionVirEuroGroupeDeBenefBanqueMin.ReadOnlyTexte = False
        teselectionVirEuroGroupeDeBenefBanqueMin.Size = New System.Drawing.Size(152, 20)
        teselectionVirEuroGroupeDeBenefBanqueMin.StyleController = lcselectionVirEuroGroupeDeBenef
        teselectionVirEuroGroupeDeBenefBanqueMin.TabIndex = 6
        teselectionVirEuroGroupeDeBenefBanqueMin.TextAlign = ""
        '
        'sbselectionVirEuroGroupeDeBenefBoutonActiver
        '
        sbselectionVirEuroGroupeDeBenefBoutonActiver.Location = New System.Drawing.Point(708, 32)
        sbselectionVirEuroGroupeDeBenefBoutonActiver.Name = "sbselectionVirEuroGroupeDeBenefBoutonActiver"
        sbselectionVirEuroGroupeDeBenefBoutonActiver.Size = New System.Drawing.Size(87, 29)
        sbselectionVirEuroGroupeDeBenefBoutonActiver.StyleController = lcselectionVirEuroGroupeDeBenef
        sbselectionVirEuroGroupeDeBenefBoutonActiver.TabIndex = 8
        ' No Click handler is attached in this method; what Activer triggers depends on whatever
        ' code subscribes to this button's Click event.
        sbselectionVirEuroGroupeDeBenefBoutonActiver.Text = "Activer"
        '
        'teselectionVirEuroGroupeDeBenefCodeBenefMax
        '
        teselectionVirEuroGroupeDeBenefCodeBenefMax.AutoriserCaractEspace = True
        teselectionVirEuroGroupeDeBenefCodeBenefMax.AutoriserCaractNonAlphaNum = True
        teselectionVirEuroGroupeDeBenefCodeBenefMax.AutoriserCaractNonAlphaNumSEPA = False
        teselectionVirEuroGroupeDeBenefCodeBenefMax.AutoriserCaractSpeciaux = New String(-1) {}
        teselectionVirEuroGroupeDeBenefCodeBenefMax.CharacterCasing = Nothing
        ' Beneficiary code upper bound, first row (y 35), right of its lower bound at x 390.
        teselectionVirEuroGroupeDeBenefCodeBenefMax.Location = New System.Drawing.Point(560, 35)
        teselectionVirEuroGroupeDeBenefCodeBenefMax.MaxLength = 0
        teselectionVirEuroGroupeDeBenefCodeBenefMax.Name = "teselectionVirEuroGroupeDeBenefCodeBenefMax"
        teselectionVirEuroGroupeDeBenefCodeBenefMax.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        teselectionVirEuroGroupeDeBenefCodeBenefMax.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        ' Code bounds accept 20 characters, same as the code lower bound.
        teselectionVirEuroGroupeDeBenefCodeBenefMax.Properties.MaxLength = 20
        teselectionVirEuroGroupeDeBenefCodeBenefMax.ReadOnlyTexte = False
        teselectionVirEuroGroupeDeBenefCodeBenefMax.Size = New System.Drawing.Size(144, 20)
        teselectionVirEuroGroupeDeBenefCodeBenefMax.StyleController = lcselectionVirEuroGroupeDeBenef
        teselectionVirEuroGroupeDeBenefCodeBenefMax.TabIndex = 3
        teselectionVirEuroGroupeDeBenefCodeBenefMax.TextAlign = ""
        '
        'teselectionVirEuroGroupeDeBenefCodeBenefMin
        '
        teselectionVirEuroGroupeDeBenefCodeBenefMin.AutoriserCaractEspace = True
        teselectionVirEuroGroupeDeBenefCodeBenefMin.AutoriserCaractNonAlphaNum = True
        teselectionVirEuroGroupeDeBenefCodeBenefMin.AutoriserCaractNonAlphaNumSEPA = False
        teselectionVirEuroGroupeDeBenefCodeBenefMin.AutoriserCaractSpeciaux = New String(-1) {}
        teselectionVirEuroGroupeDeBenefCodeBenefMin.CharacterCasing = Nothing
        ' Code lower bound: first text box in tab order (2), right after the group combo.
        teselectionVirEuroGroupeDeBenefCodeBenefMin.Location = New System.Drawing.Point(390, 35)
        teselectionVirEuroGroupeDeBenefCodeBenefMin.MaxLength = 0
        teselectionVirEuroGroupeDeBenefCodeBenefMin.Name = "teselectionVirEuroGroupeDeBenefCodeBenefMin"
        teselectionVirEuroGroupeDeBenefCodeBenefMin.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        teselectionVirEuroGroupeDeBenefCodeBenefMin.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        teselectionVirEuroGroupeDeBenefCodeBenefMin.Properties.MaxLength = 20
        teselectionVirEuroGroupeDeBenefCodeBenefMin.ReadOnlyTexte = False
        teselectionVirEuroGroupeDeBenefCodeBenefMin.Size = New System.Drawing.Size(152, 20)
        teselectionVirEuroGroupeDeBenefCodeBenefMin.StyleController = lcselectionVirEuroGroupeDeBenef
        teselectionVirEuroGroupeDeBenefCodeBenefMin.TabIndex = 2
        teselectionVirEuroGroupeDeBenefCodeBenefMin.TextAlign = ""
        '
        'teselectionVirEuroGroupeDeBenefNomMax
        '
        teselectionVirEuroGroupeDeBenefNomMax.AutoriserCaractEspace = True
        teselectionVirEuroGroupeDeBenefNomMax.AutoriserCaractNonAlphaNum = True
        teselectionVirEuroGroupeDeBenefNomMax.AutoriserCaractNonAlphaNumSEPA = False
        teselectionVirEuroGroupeDeBenefNomMax.AutoriserCaractSpeciaux = New String(-1) {}
        teselectionVirEuroGroupeDeBenefNomMax.CharacterCasing = Nothing
        ' Name upper bound on the second row (y 66), 31 pixels below the code row.
        teselectionVirEuroGroupeDeBenefNomMax.Location = New System.Drawing.Point(560, 66)
        teselectionVirEuroGroupeDeBenefNomMax.MaxLength = 0
        teselectionVirEuroGroupeDeBenefNomMax.Name = "teselectionVirEuroGroupeDeBenefNomMax"
        teselectionVirEuroGroupeDeBenefNomMax.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        teselectionVirEuroGroupeDeBenefNomMax.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        ' Name bounds accept 24 characters on both sides of the pair.
        teselectionVirEuroGroupeDeBenefNomMax.Properties.MaxLength = 24
        teselectionVirEuroGroupeDeBenefNomMax.ReadOnlyTexte = False
        teselectionVirEuroGroupeDeBenefNomMax.Size = New System.Drawing.Size(144, 20)
        teselectionVirEuroGroupeDeBenefNomMax.StyleController = lcselectionVirEuroGroupeDeBenef
        teselectionVirEuroGroupeDeBenefNomMax.TabIndex = 5
        teselectionVirEuroGroupeDeBenefNomMax.TextAlign = ""
        '
        'teselectionVirEuroGroupeDeBenefNomMin
        '
        teselectionVirEuroGroupeDeBenefNomMin.AutoriserCaractEspace = True
        teselectionVirEuroGroupeDeBenefNomMin.AutoriserCaractNonAlphaNum = True
        teselectionVirEuroGroupeDeBenefNomMin.AutoriserCaractNonAlphaNumSEPA = False
        teselectionVirEuroGroupeDeBenefNomMin.AutoriserCaractSpeciaux = New String(-1) {}
        teselectionVirEuroGroupeDeBenefNomMin.CharacterCasing = Nothing
        ' Name lower bound, tab stop 4, between the code pair and the bank pair.
        teselectionVirEuroGroupeDeBenefNomMin.Location = New System.Drawing.Point(390, 66)
        teselectionVirEuroGroupeDeBenefNomMin.MaxLength = 0
        teselectionVirEuroGroupeDeBenefNomMin.Name = "teselectionVirEuroGroupeDeBenefNomMin"
        teselectionVirEuroGroupeDeBenefNomMin.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        teselectionVirEuroGroupeDeBenefNomMin.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        teselectionVirEuroGroupeDeBenefNomMin.Properties.MaxLength = 24
        teselectionVirEuroGroupeDeBenefNomMin.ReadOnlyTexte = False
        teselectionVirEuroGroupeDeBenefNomMin.Size = New System.Drawing.Size(152, 20)
        teselectionVirEuroGroupeDeBenefNomMin.StyleController = lcselectionVirEuroGroupeDeBenef
        teselectionVirEuroGroupeDeBenefNomMin.TabIndex = 4
        teselectionVirEuroGroupeDeBenefNomMin.TextAlign = ""
        '
        'cboselectionVirEuroGroupeDeBenefSelectionnezUnGroupe
        '
        cboselectionVirEuroGroupeDeBenefSelectionnezUnGroupe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cboselectionVirEuroGroupeDeBenefSelectionnezUnGroupe.DropDownWidth = 170
        cboselectionVirEuroGroupeDeBenefSelectionnezUnGroupe.FormattingEnabled = False
        ' The combo's location follows from its layout item. Left padding 5 gives x 5, and a top
        ' caption of height 20 plus a 5-pixel caption-to-control gap gives y 20 + 5 = 25.
        cboselectionVirEuroGroupeDeBenefSelectionnezUnGroupe.Location = New System.Drawing.Point(5, 25)
        cboselectionVirEuroGroupeDeBenefSelectionnezUnGroupe.Name = "cboselectionVirEuroGroupeDeBenefSelectionnezUnGroupe"
        cboselectionVirEuroGroupeDeBenefSelectionnezUnGroupe.Size = New System.Drawing.Size(262, 21)
        ' Tab stop 1: the group choice is the first field reached by keyboard.
        cboselectionVirEuroGroupeDeBenefSelectionnezUnGroupe.TabIndex = 1
        '
        'lcgselectionVirEuroGroupeDeBenef 
        '
        lcgselectionVirEuroGroupeDeBenef.CustomizationFormText = "LayoutControlGroup29"
        ' The root draws neither border nor caption (GroupBordersVisible and TextVisible both
        ' False), so the search group's frame is the only one visible.
        lcgselectionVirEuroGroupeDeBenef.GroupBordersVisible = False
        ' The 1088-pixel width is split into three parts: group picker 282 wide at x 0, search
        ' group 527 wide at x 282, and right spacer 279 wide at x 809, since 282 + 527 + 279 =
        ' 1088. Spacer 1 fills the 4 pixels under the search group, from y 127 to 127 + 4 = 131.
        lcgselectionVirEuroGroupeDeBenef.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciselectionVirEuroGroupeDeBenefSelectionnezUnGroupe, esiselectionVirEuroGroupeDeBenef1, esiselectionVirEuroGroupeDeBenef2, lcgselectionVirEuroGroupeDeBenefRechercherVosBenef})
        lcgselectionVirEuroGroupeDeBenef.Location = New System.Drawing.Point(0, 0)
        lcgselectionVirEuroGroupeDeBenef.Name = "lcgselectionVirEuroGroupeDeBenef"
        ' DevExpress layout Padding takes (left, right, top, bottom): the root keeps 5 pixels at
        ' the top and zero spacing between its items.
        lcgselectionVirEuroGroupeDeBenef.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 5, 0)
        lcgselectionVirEuroGroupeDeBenef.Size = New System.Drawing.Size(1088, 131)
        lcgselectionVirEuroGroupeDeBenef.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgselectionVirEuroGroupeDeBenef.Text = "lcgselectionVirEuroGroupeDeBenef"
        lcgselectionVirEuroGroupeDeBenef.TextVisible = False
        '
        'lciselectionVirementGroupeDeBenefSelectionnezUnGroupe
        '
        lciselectionVirEuroGroupeDeBenefSelectionnezUnGroupe.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciselectionVirEuroGroupeDeBenefSelectionnezUnGroupe.AppearanceItemCaption.Options.UseFont = True
        ' Control links this item to the combo added to the layout control above; the item, not
        ' the combo, decides the final size and place.
        lciselectionVirEuroGroupeDeBenefSelectionnezUnGroupe.Control = cboselectionVirEuroGroupeDeBenefSelectionnezUnGroupe
        lciselectionVirEuroGroupeDeBenefSelectionnezUnGroupe.CustomizationFormText = "Sélectionnez un groupe"
        lciselectionVirEuroGroupeDeBenefSelectionnezUnGroupe.Location = New System.Drawing.Point(0, 0)
        ' Custom constraints with MinSize 121x51 keep the item from shrinking below that, while
        ' its starting size is 282x131, the full panel height.
        lciselectionVirEuroGroupeDeBenefSelectionnezUnGroupe.MinSize = New System.Drawing.Size(121, 51)
        ' The Name string spells 'Virement' while the field says 'VirEuro'. Code that looks items
        ' up by Name must use this string, not the field name; several items and spacers below
        ' follow the same pattern.
        lciselectionVirEuroGroupeDeBenefSelectionnezUnGroupe.Name = "lciselectionVirementGroupeDeBenefSelectionnezUnGroupe"
        ' Padding (5, 15, 0, 5): 5 on the left, 15 on the right as a gap before the search group,
        ' 5 at the bottom. 282 - 5 - 15 = 262, exactly the combo's width.
        lciselectionVirEuroGroupeDeBenefSelectionnezUnGroupe.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 15, 0, 5)
        lciselectionVirEuroGroupeDeBenefSelectionnezUnGroupe.Size = New System.Drawing.Size(282, 131)
        lciselectionVirEuroGroupeDeBenefSelectionnezUnGroupe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionVirEuroGroupeDeBenefSelectionnezUnGroupe.Text = "Sélectionnez un groupe"
        ' CustomSize with TextLocation Top puts the caption above the combo in a fixed 50x20 text
        ' area, separated from the combo by the 5-pixel distance set on the next lines.
        lciselectionVirEuroGroupeDeBenefSelectionnezUnGroupe.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        lciselectionVirEuroGroupeDeBenefSelectionnezUnGroupe.TextLocation = DevExpress.Utils.Locations.Top
        lciselectionVirEuroGroupeDeBenefSelectionnezUnGroupe.TextSize = New System.Drawing.Size(50, 20)
        lciselectionVirEuroGroupeDeBenefSelectionnezUnGroupe.TextToControlDistance = 5
        '
        'esiselectionVirementGroupeDeBenef1
        '
        esiselectionVirEuroGroupeDeBenef1.CustomizationFormText = "esiselectionVirementGroupeDeBenef1"
        ' Spacer 1 occupies the strip under the search group: it starts at y 127, where that
        ' 127-high group ends, and is 527 wide like it.
        esiselectionVirEuroGroupeDeBenef1.Location = New System.Drawing.Point(282, 127)
        esiselectionVirEuroGroupeDeBenef1.MinSize = New System.Drawing.Size(1, 1)
        esiselectionVirEuroGroupeDeBenef1.Name = "esiselectionVirementGroupeDeBenef1"
        esiselectionVirEuroGroupeDeBenef1.Size = New System.Drawing.Size(527, 4)
        ' MinSize 1x1 under custom constraints lets this spacer shrink to a single pixel when
        ' space is short.
        esiselectionVirEuroGroupeDeBenef1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionVirEuroGroupeDeBenef1.Text = "esiselectionVirementGroupeDeBenef1"
        esiselectionVirEuroGroupeDeBenef1.TextSize = New System.Drawing.Size(0, 0)
        '
        'esiselectionVirementGroupeDeBenef2
        '
        esiselectionVirEuroGroupeDeBenef2.CustomizationFormText = "esiselectionVirementGroupeDeBenef2"
        ' Spacer 2 takes the remainder from x 809 to 1088 at full height. The criteria items are
        ' pinned by equal minimum and maximum sizes, so this spacer and the group-picker item are
        ' the only root items left to take up the room.
        esiselectionVirEuroGroupeDeBenef2.Location = New System.Drawing.Point(809, 0)
        esiselectionVirEuroGroupeDeBenef2.MinSize = New System.Drawing.Size(1, 1)
        esiselectionVirEuroGroupeDeBenef2.Name = "esiselectionVirementGroupeDeBenef2"
        esiselectionVirEuroGroupeDeBenef2.Size = New System.Drawing.Size(279, 131)
        esiselectionVirEuroGroupeDeBenef2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionVirEuroGroupeDeBenef2.Text = "esiselectionVirementGroupeDeBenef2"
        esiselectionVirEuroGroupeDeBenef2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgselectionVirementGroupeDeBenefRechercherVosBenef
        '
        lcgselectionVirEuroGroupeDeBenefRechercherVosBenef.CustomizationFormText = "Recherchez vos bénéficiaires"
        ' The expand button placed after the caption lets the user collapse or reopen the search
        ' criteria group.
        lcgselectionVirEuroGroupeDeBenefRechercherVosBenef.ExpandButtonLocation = DevExpress.Utils.GroupElementLocation.AfterText
        lcgselectionVirEuroGroupeDeBenefRechercherVosBenef.ExpandButtonVisible = True
        ' The search group's items form a grid. From-items sit in column x 0 (250 wide), to-items
        ' in column x 250 (162 wide), and the button item in column x 412 = 250 + 162 (91 wide).
        ' Rows at y 0, 31 and 62 hold code, name and bank.
        lcgselectionVirEuroGroupeDeBenefRechercherVosBenef.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciselectionVirEuroGroupeDeBenefCodeBenefMin, lciselectionVirEuroGroupeDeBenefCodeBenefMax, lciselectionVirEuroGroupeDeBenefBoutonActiver, lciselectionVirEuroGroupeDeBenefNomMax, lciselectionVirEuroGroupeDeBenefNomMin, lciselectionVirEuroGroupeDeBenefBanqueMin, lciselectionVirEuroGroupeDeBenefBanqueMax})
        lcgselectionVirEuroGroupeDeBenefRechercherVosBenef.Location = New System.Drawing.Point(282, 0)
        lcgselectionVirEuroGroupeDeBenefRechercherVosBenef.Name = "lcgselectionVirementGroupeDeBenefRechercherVosBenef"
        ' Group padding (9, 9, 1, 1): 9 pixels on each side and 1 at top and bottom inside the
        ' frame.
        lcgselectionVirEuroGroupeDeBenefRechercherVosBenef.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcgselectionVirEuroGroupeDeBenefRechercherVosBenef.Size = New System.Drawing.Size(527, 127)
        ' Text is the caption drawn on the group frame; CustomizationFormText is only shown in the
        ' customization form, which is disabled for this control.
        lcgselectionVirEuroGroupeDeBenefRechercherVosBenef.Text = "Rechercher vos bénéficiaires"
        '
        'lciselectionVirementGroupeDeBenefCodeBeneficiaireMin
        '
        lciselectionVirEuroGroupeDeBenefCodeBenefMin.Control = teselectionVirEuroGroupeDeBenefCodeBenefMin
        lciselectionVirEuroGroupeDeBenefCodeBenefMin.CustomizationFormText = "Code bénéficiaire :"
        lciselectionVirEuroGroupeDeBenefCodeBenefMin.Location = New System.Drawing.Point(0, 0)
        ' Equal MinSize and MaxSize under Custom constraints pin each from-item at 250x31 and each
        ' to-item at 162x31, so the criteria rows keep their geometry whatever the panel width.
        lciselectionVirEuroGroupeDeBenefCodeBenefMin.MaxSize = New System.Drawing.Size(250, 31)
        lciselectionVirEuroGroupeDeBenefCodeBenefMin.MinSize = New System.Drawing.Size(250, 31)
        lciselectionVirEuroGroupeDeBenefCodeBenefMin.Name = "lciselectionVirementGroupeDeBenefCodeBeneficiaireMin"
        ' Padding (2, 2, 5, 2) with 2 pixels of bottom spacing is repeated on every criteria item.
        ' That gives each row the same vertical offsets, which is why the boxes sit at y 35, 66
        ' and 97.
        lciselectionVirEuroGroupeDeBenefCodeBenefMin.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        lciselectionVirEuroGroupeDeBenefCodeBenefMin.Size = New System.Drawing.Size(250, 31)
        lciselectionVirEuroGroupeDeBenefCodeBenefMin.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionVirEuroGroupeDeBenefCodeBenefMin.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 2)
        lciselectionVirEuroGroupeDeBenefCodeBenefMin.Text = "Code bénéficiaire :"
        ' From-item captions ('Code bénéficiaire :', 'Nom :', 'Banque :') share a fixed 90x13 text
        ' area, so the three lower-bound boxes start at the same x and line up vertically.
        lciselectionVirEuroGroupeDeBenefCodeBenefMin.TextSize = New System.Drawing.Size(90, 13)
        '
        'lciselectionVirementGroupeDeBenefCodeBeneficiaireMax
        '
        lciselectionVirEuroGroupeDeBenefCodeBenefMax.Control = teselectionVirEuroGroupeDeBenefCodeBenefMax
        ' The 'à' caption pairs each to-item with its from-item on the same row, so each row reads
        ' as a from/to range.
        lciselectionVirEuroGroupeDeBenefCodeBenefMax.CustomizationFormText = "à"
        lciselectionVirEuroGroupeDeBenefCodeBenefMax.Location = New System.Drawing.Point(250, 0)
        lciselectionVirEuroGroupeDeBenefCodeBenefMax.MaxSize = New System.Drawing.Size(162, 31)
        lciselectionVirEuroGroupeDeBenefCodeBenefMax.MinSize = New System.Drawing.Size(162, 31)
        lciselectionVirEuroGroupeDeBenefCodeBenefMax.Name = "lciselectionVirementGroupeDeBenefCodeBeneficiaireMax"
        ' Left padding 5 separates 'à' from the lower-bound box. The to-box width follows: 162 - 5
        ' (left padding) - 2 (right padding) - 6 (caption) - 5 (caption gap) = 144.
        lciselectionVirEuroGroupeDeBenefCodeBenefMax.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 5, 2)
        lciselectionVirEuroGroupeDeBenefCodeBenefMax.Size = New System.Drawing.Size(162, 31)
        lciselectionVirEuroGroupeDeBenefCodeBenefMax.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionVirEuroGroupeDeBenefCodeBenefMax.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 2)
        lciselectionVirEuroGroupeDeBenefCodeBenefMax.Text = "à"
        ' AutoSize alignment sizes this caption to its own text (6x13) instead of a shared column
        ' width like the 90-pixel from-captions.
        lciselectionVirEuroGroupeDeBenefCodeBenefMax.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        lciselectionVirEuroGroupeDeBenefCodeBenefMax.TextSize = New System.Drawing.Size(6, 13)
        lciselectionVirEuroGroupeDeBenefCodeBenefMax.TextToControlDistance = 5
        '
        'lciselectionVirementGroupeDeBenefBoutonActiver
        '
        lciselectionVirEuroGroupeDeBenefBoutonActiver.Control = sbselectionVirEuroGroupeDeBenefBoutonActiver
        lciselectionVirEuroGroupeDeBenefBoutonActiver.CustomizationFormText = "lciselectionVirementGroupeDeBenefBoutonActiver"
        lciselectionVirEuroGroupeDeBenefBoutonActiver.Location = New System.Drawing.Point(412, 0)
        ' Minimum and maximum are both 91x33, leaving 4 pixels in each direction around the 87x29
        ' button.
        lciselectionVirEuroGroupeDeBenefBoutonActiver.MaxSize = New System.Drawing.Size(91, 33)
        lciselectionVirEuroGroupeDeBenefBoutonActiver.MinSize = New System.Drawing.Size(91, 33)
        lciselectionVirEuroGroupeDeBenefBoutonActiver.Name = "lciselectionVirementGroupeDeBenefBoutonActiver"
        lciselectionVirEuroGroupeDeBenefBoutonActiver.Size = New System.Drawing.Size(91, 93)
        lciselectionVirEuroGroupeDeBenefBoutonActiver.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionVirEuroGroupeDeBenefBoutonActiver.Text = "lciselectionVirementGroupeDeBenefBoutonActiver"
        ' No caption: zero text size, zero distance and TextVisible False leave the whole item to
        ' the button.
        lciselectionVirEuroGroupeDeBenefBoutonActiver.TextSize = New System.Drawing.Size(0, 0)
        lciselectionVirEuroGroupeDeBenefBoutonActiver.TextToControlDistance = 0
        lciselectionVirEuroGroupeDeBenefBoutonActiver.TextVisible = False
        '
        'lciselectionVirementGroupeDeBenefNomMax
        '
        lciselectionVirEuroGroupeDeBenefNomMax.Control = teselectionVirEuroGroupeDeBenefNomMax
        lciselectionVirEuroGroupeDeBenefNomMax.CustomizationFormText = "à"
        ' Name upper-bound item, second row (y 31), copying the code row's to-item size, padding
        ' and caption.
        lciselectionVirEuroGroupeDeBenefNomMax.Location = New System.Drawing.Point(250, 31)
        lciselectionVirEuroGroupeDeBenefNomMax.MaxSize = New System.Drawing.Size(162, 31)
        lciselectionVirEuroGroupeDeBenefNomMax.MinSize = New System.Drawing.Size(162, 31)
        lciselectionVirEuroGroupeDeBenefNomMax.Name = "lciselectionVirementGroupeDeBenefNomMax"
        lciselectionVirEuroGroupeDeBenefNomMax.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 5, 2)
        lciselectionVirEuroGroupeDeBenefNomMax.Size = New System.Drawing.Size(162, 31)
        lciselectionVirEuroGroupeDeBenefNomMax.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionVirEuroGroupeDeBenefNomMax.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 2)
        lciselectionVirEuroGroupeDeBenefNomMax.Text = "à"
        lciselectionVirEuroGroupeDeBenefNomMax.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        lciselectionVirEuroGroupeDeBenefNomMax.TextSize = New System.Drawing.Size(6, 13)
        lciselectionVirEuroGroupeDeBenefNomMax.TextToControlDistance = 5
        '
        'lciselectionVirementGroupeDeBenefNomMin
        '
        lciselectionVirEuroGroupeDeBenefNomMin.Control = teselectionVirEuroGroupeDeBenefNomMin
        ' Name lower-bound item, second row at x 0, same fixed 250x31 shape as the code lower
        ' bound.
        lciselectionVirEuroGroupeDeBenefNomMin.CustomizationFormText = "Nom :"
        lciselectionVirEuroGroupeDeBenefNomMin.Location = New System.Drawing.Point(0, 31)
        lciselectionVirEuroGroupeDeBenefNomMin.MaxSize = New System.Drawing.Size(250, 31)
        lciselectionVirEuroGroupeDeBenefNomMin.MinSize = New System.Drawing.Size(250, 31)
        lciselectionVirEuroGroupeDeBenefNomMin.Name = "lciselectionVirementGroupeDeBenefNomMin"
        lciselectionVirEuroGroupeDeBenefNomMin.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        lciselectionVirEuroGroupeDeBenefNomMin.Size = New System.Drawing.Size(250, 31)
        lciselectionVirEuroGroupeDeBenefNomMin.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionVirEuroGroupeDeBenefNomMin.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 2)
        lciselectionVirEuroGroupeDeBenefNomMin.Text = "Nom :"
        lciselectionVirEuroGroupeDeBenefNomMin.TextSize = New System.Drawing.Size(90, 13)
        '
        'lciselectionVirEuroGroupeDeBenefBanqueMin
        '
        lciselectionVirEuroGroupeDeBenefBanqueMin.Control = teselectionVirEuroGroupeDeBenefBanqueMin
        lciselectionVirEuroGroupeDeBenefBanqueMin.CustomizationFormText = "Banque :"
        ' Bank lower-bound item on the third row (y 62), below the name pair.
        lciselectionVirEuroGroupeDeBenefBanqueMin.Location = New System.Drawing.Point(0, 62)
        lciselectionVirEuroGroupeDeBenefBanqueMin.MaxSize = New System.Drawing.Size(250, 31)
        lciselectionVirEuroGroupeDeBenefBanqueMin.MinSize = New System.Drawing.Size(250, 31)
        lciselectionVirEuroGroupeDeBenefBanqueMin.Name = "lciselectionVirEuroGroupeDeBenefBanqueMin"
        lciselectionVirEuroGroupeDeBenefBanqueMin.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        lciselectionVirEuroGroupeDeBenefBanqueMin.Size = New System.Drawing.Size(250, 31)
        lciselectionVirEuroGroupeDeBenefBanqueMin.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionVirEuroGroupeDeBenefBanqueMin.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 2)
        lciselectionVirEuroGroupeDeBenefBanqueMin.Text = "Banque :"
        lciselectionVirEuroGroupeDeBenefBanqueMin.TextSize = New System.Drawing.Size(90, 13)
        '
        'lciselectionVirEuroGroupeDeBenefBanqueMax
        '
        lciselectionVirEuroGroupeDeBenefBanqueMax.Control = teselectionVirEuroGroupeDeBenefBanqueMax
        lciselectionVirEuroGroupeDeBenefBanqueMax.CustomizationFormText = "à"
        ' Bank upper-bound item at (250, 62), the bottom-middle cell of the search grid.
        lciselectionVirEuroGroupeDeBenefBanqueMax.Location = New System.Drawing.Point(250, 62)
        lciselectionVirEuroGroupeDeBenefBanqueMax.MaxSize = New System.Drawing.Size(162, 31)
        lciselectionVirEuroGroupeDeBenefBanqueMax.MinSize = New System.Drawing.Size(162, 31)
        lciselectionVirEuroGroupeDeBenefBanqueMax.Name = "lciselectionVirEuroGroupeDeBenefBanqueMax"
        lciselectionVirEuroGroupeDeBenefBanqueMax.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 5, 2)
        lciselectionVirEuroGroupeDeBenefBanqueMax.Size = New System.Drawing.Size(162, 31)
        lciselectionVirEuroGroupeDeBenefBanqueMax.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionVirEuroGroupeDeBenefBanqueMax.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 2)
        lciselectionVirEuroGroupeDeBenefBanqueMax.Text = "à"
        lciselectionVirEuroGroupeDeBenefBanqueMax.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        lciselectionVirEuroGroupeDeBenefBanqueMax.TextSize = New System.Drawing.Size(6, 13)
        ' All three to-items use the same 5-pixel caption gap, so the three upper-bound boxes line
        ' up at x 560.
        lciselectionVirEuroGroupeDeBenefBanqueMax.TextToControlDistance = 5
        '
        'pcselectionVirEuroGroupeDeBenef
        '
        pcselectionVirEuroGroupeDeBenef.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The layout control becomes the panel's child here; the panel itself is placed in the
        ' main form two lines below.
        pcselectionVirEuroGroupeDeBenef.Controls.Add(lcselectionVirEuroGroupeDeBenef)
        pcselectionVirEuroGroupeDeBenef.Dock = System.Windows.Forms.DockStyle.Fill
        pcselectionVirEuroGroupeDeBenef.Location = New System.Drawing.Point(0, 0)
        pcselectionVirEuroGroupeDeBenef.Name = "pcselectionVirEuroGroupeDeBenef"
        pcselectionVirEuroGroupeDeBenef.Size = New System.Drawing.Size(1088, 131)
        pcselectionVirEuroGroupeDeBenef.TabIndex = 12
        ' Adding the panel to kpSelection_34 is the step that makes the selection area part of the
        ' main form; before it, the controls are not attached to any form.
        gfrmMainForm.kpSelection_34.Controls.Add(pcselectionVirEuroGroupeDeBenef)

        ' EndInit runs in the same order as BeginInit. The layout control's layout is resumed with
        ' False, so no pass is forced before its items and editors have also finished
        ' initialising.
        CType(lcselectionVirEuroGroupeDeBenef, System.ComponentModel.ISupportInitialize).EndInit()
        lcselectionVirEuroGroupeDeBenef.ResumeLayout(False)
        CType(teselectionVirEuroGroupeDeBenefBanqueMax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(teselectionVirEuroGroupeDeBenefBanqueMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(teselectionVirEuroGroupeDeBenefCodeBenefMax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(teselectionVirEuroGroupeDeBenefCodeBenefMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(teselectionVirEuroGroupeDeBenefNomMax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(teselectionVirEuroGroupeDeBenefNomMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgselectionVirEuroGroupeDeBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionVirEuroGroupeDeBenefSelectionnezUnGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionVirEuroGroupeDeBenef1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionVirEuroGroupeDeBenef2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgselectionVirEuroGroupeDeBenefRechercherVosBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionVirEuroGroupeDeBenefCodeBenefMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionVirEuroGroupeDeBenefCodeBenefMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionVirEuroGroupeDeBenefBoutonActiver, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionVirEuroGroupeDeBenefNomMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionVirEuroGroupeDeBenefNomMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionVirEuroGroupeDeBenefBanqueMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionVirEuroGroupeDeBenefBanqueMax, System.ComponentModel.ISupportInitialize).EndInit()
        ' The panel is the last component to end initialisation.
        CType(pcselectionVirEuroGroupeDeBenef, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) on the panel, then on kpSelection_34, forces one layout pass over the
        ' finished tree, from the inner container to the outer one.
        pcselectionVirEuroGroupeDeBenef.ResumeLayout(True)
        gfrmMainForm.kpSelection_34.ResumeLayout(True)

    End Sub


End Module
