' Builds at run time the panel for choosing a group of beneficiaries and for entering from/to
' filters on beneficiary code, name and bank, then docks it into the main form's kpSelection_RFT5
' container. A DevExpress LayoutControl places a Krypton combo box, six text editors and an
' "Activer" button. It does this through layout items held in a root group and in a collapsible
' search group. Every control is a module-level field, so other procedures of the Recherche module
' can read and drive them after this one runs. Construction follows the designer sequence: create
' every object, begin initialisation and suspend layout, configure and attach, then end
' initialisation and resume layout.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports ComponentFactory.Krypton.Navigator
Imports DevExpress.XtraLayout
Imports DevExpress.Utils
Imports ComponentFactory.Krypton.Toolkit
Imports DevExpress.XtraGrid
Imports DevExpress.XtraNavBar
Partial Module Recherche

#Region "Recherche en liste"
    ''' <summary>
    ''' Must run on the UI thread, and only after the main form exists. Each call creates a new set
    ''' of controls and adds one more panel to kpSelection_RFT5. The fields are overwritten, so
    ''' controls from an earlier call stay in the container but can no longer be reached through
    ''' these fields.
    ''' </summary>
    Private Sub RechercheCreerPanelRechercheMT101_GROUPE_BENEF()
        ' Every component is created before any is configured. This lets the settings below
        ' cross-reference them freely, such as items pointing at editors, or editors using the
        ' layout control as StyleController before it is fully set up.
        lcselectionMt101GroupesDeBenef = New DevExpress.XtraLayout.LayoutControl()
        teselectionMt101GroupesDeBenefBanqueMax = New DevExpress.XtraEditors.TextEdit()
        teselectionMt101GroupesDeBenefBanqueMin = New DevExpress.XtraEditors.TextEdit()
        sbselectionMt101GroupesDeBenefBoutonActiver = New DevExpress.XtraEditors.SimpleButton()
        teselectionMt101GroupesDeBenefCodeBenefMax = New DevExpress.XtraEditors.TextEdit()
        teselectionMt101GroupesDeBenefCodeBenefMin = New DevExpress.XtraEditors.TextEdit()
        teselectionMt101GroupesDeBenefNomMax = New DevExpress.XtraEditors.TextEdit()
        teselectionMt101GroupesDeBenefNomMin = New DevExpress.XtraEditors.TextEdit()
        cboselectionMt101GroupesDeBenefSelectionnezUnGroupe = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        lcgselectionMt101GroupesDeBenef = New DevExpress.XtraLayout.LayoutControlGroup()
        lciselectionMt101GroupesDeBenefSelectionnerUnGroupe = New DevExpress.XtraLayout.LayoutControlItem()
        esiselectionMt101GroupesDeBenef1 = New DevExpress.XtraLayout.EmptySpaceItem()
        esiselectionMt101GroupesDeBenef2 = New DevExpress.XtraLayout.EmptySpaceItem()
        lcgselectionMt101GroupesDeBenefRechercherVosBenef = New DevExpress.XtraLayout.LayoutControlGroup()
        lciselectionMt101GroupesDeBenefCodeBenefMin = New DevExpress.XtraLayout.LayoutControlItem()
        lciselectionMt101GroupesDeBenefCodeBenefMax = New DevExpress.XtraLayout.LayoutControlItem()
        lciselectionMt101GroupesDeBenefBoutonActiver = New DevExpress.XtraLayout.LayoutControlItem()
        lciselectionMt101GroupesDeBenefNomMax = New DevExpress.XtraLayout.LayoutControlItem()
        lciselectionMt101GroupesDeBenefNomMin = New DevExpress.XtraLayout.LayoutControlItem()
        lciselectionMt101GroupesDeBenefBanqueMin = New DevExpress.XtraLayout.LayoutControlItem()
        lciselectionMt101GroupesDeBenefBanqueMax = New DevExpress.XtraLayout.LayoutControlItem()
        pcselectionMt101GroupesDeBenef = New DevExpress.XtraEditors.PanelControl()
        ' BeginInit on the layout control, the editors' Properties, the groups, the items and the
        ' panel defers their internal recalculation until the matching EndInit calls at the end.
        ' Properties set below in any order are therefore applied together rather than one by one.
        CType(lcselectionMt101GroupesDeBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        lcselectionMt101GroupesDeBenef.SuspendLayout()
        CType(teselectionMt101GroupesDeBenefBanqueMax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(teselectionMt101GroupesDeBenefBanqueMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(teselectionMt101GroupesDeBenefCodeBenefMax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(teselectionMt101GroupesDeBenefCodeBenefMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(teselectionMt101GroupesDeBenefNomMax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(teselectionMt101GroupesDeBenefNomMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgselectionMt101GroupesDeBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionMt101GroupesDeBenefSelectionnerUnGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionMt101GroupesDeBenef1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionMt101GroupesDeBenef2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgselectionMt101GroupesDeBenefRechercherVosBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionMt101GroupesDeBenefCodeBenefMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionMt101GroupesDeBenefCodeBenefMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionMt101GroupesDeBenefBoutonActiver, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionMt101GroupesDeBenefNomMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionMt101GroupesDeBenefNomMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionMt101GroupesDeBenefBanqueMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionMt101GroupesDeBenefBanqueMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcselectionMt101GroupesDeBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        pcselectionMt101GroupesDeBenef.SuspendLayout()
        ' The host container belongs to the shared main form. Its layout stays suspended until the
        ' final ResumeLayout, so adding the panel does not trigger intermediate layout passes on
        ' the rest of the form.
        General.gfrmMainForm.kpSelection_RFT5.SuspendLayout()
        '
        'lcselectionMt101GroupesDeBenef
        '
        lcselectionMt101GroupesDeBenef.AllowCustomizationMenu = False
        ' The editors, the button and the combo must sit in the layout control's Controls
        ' collection before layout items take them as their Control. The order of these Add calls
        ' decides neither placement nor tab order.
        lcselectionMt101GroupesDeBenef.Controls.Add(teselectionMt101GroupesDeBenefBanqueMax)
        lcselectionMt101GroupesDeBenef.Controls.Add(teselectionMt101GroupesDeBenefBanqueMin)
        lcselectionMt101GroupesDeBenef.Controls.Add(sbselectionMt101GroupesDeBenefBoutonActiver)
        lcselectionMt101GroupesDeBenef.Controls.Add(teselectionMt101GroupesDeBenefCodeBenefMax)
        lcselectionMt101GroupesDeBenef.Controls.Add(teselectionMt101GroupesDeBenefCodeBenefMin)
        lcselectionMt101GroupesDeBenef.Controls.Add(teselectionMt101GroupesDeBenefNomMax)
        lcselectionMt101GroupesDeBenef.Controls.Add(teselectionMt101GroupesDeBenefNomMin)
        lcselectionMt101GroupesDeBenef.Controls.Add(cboselectionMt101GroupesDeBenefSelectionnezUnGroupe)
        ' Fill docking makes the layout control cover the whole panel, which itself fills
        ' kpSelection_RFT5. The 1195 by 133 sizes given here and below are only starting values
        ' that follow the host's actual size.
        lcselectionMt101GroupesDeBenef.Dock = System.Windows.Forms.DockStyle.Fill
        lcselectionMt101GroupesDeBenef.Location = New System.Drawing.Point(0, 0)
        lcselectionMt101GroupesDeBenef.Name = "lcselectionMt101GroupesDeBenef"
        ' The root group holds the combo item on the left, the search group next to it and two
        ' empty space items that take the leftover room. Across the width, 265 + 527 + 403 = 1195,
        ' the full panel width.
        lcselectionMt101GroupesDeBenef.Root = lcgselectionMt101GroupesDeBenef
        lcselectionMt101GroupesDeBenef.Size = New System.Drawing.Size(1195, 133)
        lcselectionMt101GroupesDeBenef.TabIndex = 5
        lcselectionMt101GroupesDeBenef.Text = "lcselectionMt101GroupesDeBenef"
        ' With automatic tab order off, the explicit TabIndex values decide keyboard order. The
        ' order is combo 1, code from 2 and to 3, name from 4 and to 5, bank from 6 and to 7, then
        ' the button 8, reading each row left to right. Changing one index means rechecking the
        ' others to keep this sequence.
        lcselectionMt101GroupesDeBenef.OptionsFocus.EnableAutoTabOrder = False
        '
        'teselectionMt101GroupesDeBenefBanqueMax
        '
        teselectionMt101GroupesDeBenefBanqueMax.Location = New System.Drawing.Point(543, 86)
        ' The Location and Size set on each editor are only initial. Once a layout item below
        ' takes the editor as its Control, the layout control positions and sizes it inside that
        ' item.
        teselectionMt101GroupesDeBenefBanqueMax.Name = "teselectionMt101GroupesDeBenefBanqueMax"
        ' Bank bounds take up to 35 characters. Unlike code and name, no CharacterCasing is set,
        ' so they keep the casing the user types.
        teselectionMt101GroupesDeBenefBanqueMax.Properties.MaxLength = 35
        teselectionMt101GroupesDeBenefBanqueMax.Size = New System.Drawing.Size(144, 20)
        ' StyleController ties the editor's look to the layout control, so appearance settings on
        ' the layout control reach all six text editors and the button. The Krypton combo box does
        ' not use this mechanism.
        teselectionMt101GroupesDeBenefBanqueMax.StyleController = lcselectionMt101GroupesDeBenef
        teselectionMt101GroupesDeBenefBanqueMax.TabIndex = 7
        '
        'teselectionMt101GroupesDeBenefBanqueMin
        '
        teselectionMt101GroupesDeBenefBanqueMin.Location = New System.Drawing.Point(373, 86)
        ' The lower bank bound mirrors the upper one: same 35-character limit and no forced
        ' casing. Keep both in step when changing either.
        teselectionMt101GroupesDeBenefBanqueMin.Name = "teselectionMt101GroupesDeBenefBanqueMin"
        teselectionMt101GroupesDeBenefBanqueMin.Properties.MaxLength = 35
        teselectionMt101GroupesDeBenefBanqueMin.Size = New System.Drawing.Size(152, 20)
        teselectionMt101GroupesDeBenefBanqueMin.StyleController = lcselectionMt101GroupesDeBenef
        teselectionMt101GroupesDeBenefBanqueMin.TabIndex = 6
        '
        'sbselectionMt101GroupesDeBenefBoutonActiver
        '
        sbselectionMt101GroupesDeBenefBoutonActiver.Location = New System.Drawing.Point(691, 32)
        ' This procedure attaches no Click handler, so pressing the button has no effect until a
        ' handler is added to this field.
        sbselectionMt101GroupesDeBenefBoutonActiver.Name = "sbselectionMt101GroupesDeBenefBoutonActiver"
        sbselectionMt101GroupesDeBenefBoutonActiver.Size = New System.Drawing.Size(87, 29)
        sbselectionMt101GroupesDeBenefBoutonActiver.StyleController = lcselectionMt101GroupesDeBenef
        sbselectionMt101GroupesDeBenefBoutonActiver.TabIndex = 8
        sbselectionMt101GroupesDeBenefBoutonActiver.Text = "Activer"
        '
        'teselectionMt101GroupesDeBenefCodeBenefMax
        '
        teselectionMt101GroupesDeBenefCodeBenefMax.Location = New System.Drawing.Point(543, 32)
        teselectionMt101GroupesDeBenefCodeBenefMax.Name = "teselectionMt101GroupesDeBenefCodeBenefMax"
        ' Upper casing converts letters typed by the user to capitals, so a code typed as "ab12"
        ' shows as "AB12". Both code bounds are limited to 20 characters.
        teselectionMt101GroupesDeBenefCodeBenefMax.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        teselectionMt101GroupesDeBenefCodeBenefMax.Properties.MaxLength = 20
        teselectionMt101GroupesDeBenefCodeBenefMax.Size = New System.Drawing.Size(144, 20)
        teselectionMt101GroupesDeBenefCodeBenefMax.StyleController = lcselectionMt101GroupesDeBenef
        teselectionMt101GroupesDeBenefCodeBenefMax.TabIndex = 3
        '
        'teselectionMt101GroupesDeBenefCodeBenefMin
        '
        teselectionMt101GroupesDeBenefCodeBenefMin.Location = New System.Drawing.Point(373, 32)
        ' Same 20-character, upper-case rules as the upper code bound. Differing limits would let
        ' one bound hold values the other cannot.
        teselectionMt101GroupesDeBenefCodeBenefMin.Name = "teselectionMt101GroupesDeBenefCodeBenefMin"
        teselectionMt101GroupesDeBenefCodeBenefMin.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        teselectionMt101GroupesDeBenefCodeBenefMin.Properties.MaxLength = 20
        teselectionMt101GroupesDeBenefCodeBenefMin.Size = New System.Drawing.Size(152, 20)
        teselectionMt101GroupesDeBenefCodeBenefMin.StyleController = lcselectionMt101GroupesDeBenef
        teselectionMt101GroupesDeBenefCodeBenefMin.TabIndex = 2
        '
        'teselectionMt101GroupesDeBenefNomMax
        '
        teselectionMt101GroupesDeBenefNomMax.Location = New System.Drawing.Point(543, 59)
        ' Name bounds allow 24 characters and are forced to upper case, matching the lower name
        ' bound set next.
        teselectionMt101GroupesDeBenefNomMax.Name = "teselectionMt101GroupesDeBenefNomMax"
        teselectionMt101GroupesDeBenefNomMax.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        teselectionMt101GroupesDeBenefNomMax.Properties.MaxLength = 24
        teselectionMt101GroupesDeBenefNomMax.Size = New System.Drawing.Size(144, 20)
        teselectionMt101GroupesDeBenefNomMax.StyleController = lcselectionMt101GroupesDeBenef
        teselectionMt101GroupesDeBenefNomMax.TabIndex = 5
        '
        'teselectionMt101GroupesDeBenefNomMin
        '
        teselectionMt101GroupesDeBenefNomMin.Location = New System.Drawing.Point(373, 59)
        ' Same 24-character, upper-case rules as the upper name bound, so both ends of the name
        ' range accept the same values.
        teselectionMt101GroupesDeBenefNomMin.Name = "teselectionMt101GroupesDeBenefNomMin"
        teselectionMt101GroupesDeBenefNomMin.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        teselectionMt101GroupesDeBenefNomMin.Properties.MaxLength = 24
        teselectionMt101GroupesDeBenefNomMin.Size = New System.Drawing.Size(152, 20)
        teselectionMt101GroupesDeBenefNomMin.StyleController = lcselectionMt101GroupesDeBenef
        teselectionMt101GroupesDeBenefNomMin.TabIndex = 4
        '
        'cboselectionMt101GroupesDeBenefSelectionnezUnGroupe
        '
        cboselectionMt101GroupesDeBenefSelectionnezUnGroupe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ' DropDownList style lets the user pick only an existing entry, never type one. This
        ' procedure adds no items, so the list is empty until entries are put into this field.
        cboselectionMt101GroupesDeBenefSelectionnezUnGroupe.DropDownWidth = 170
        ' With formatting disabled, each entry is shown through its plain string form, without any
        ' format conversion.
        cboselectionMt101GroupesDeBenefSelectionnezUnGroupe.FormattingEnabled = False
        cboselectionMt101GroupesDeBenefSelectionnezUnGroupe.Location = New System.Drawing.Point(5, 25)
        cboselectionMt101GroupesDeBenefSelectionnezUnGroupe.Name = "cboselectionMt101GroupesDeBenefSelectionnezUnGroupe"
        cboselectionMt101GroupesDeBenefSelectionnezUnGroupe.Size = New System.Drawing.Size(245, 21)
        cboselectionMt101GroupesDeBenefSelectionnezUnGroupe.TabIndex = 1
        '
        'lcgselectionMt101GroupesDeBenef
        '
        lcgselectionMt101GroupesDeBenef.CustomizationFormText = "LayoutControlGroup29"
        ' The root group draws no border and no caption, and has only a 5-pixel top padding. The
        ' panel therefore shows the combo column and the search group directly side by side.
        lcgselectionMt101GroupesDeBenef.GroupBordersVisible = False
        ' Each item is placed by the Location and Size it receives below, not by its position in
        ' this array.
        lcgselectionMt101GroupesDeBenef.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciselectionMt101GroupesDeBenefSelectionnerUnGroupe, esiselectionMt101GroupesDeBenef1, esiselectionMt101GroupesDeBenef2, lcgselectionMt101GroupesDeBenefRechercherVosBenef})
        lcgselectionMt101GroupesDeBenef.Location = New System.Drawing.Point(0, 0)
        lcgselectionMt101GroupesDeBenef.Name = "lcgselectionMt101GroupesDeBenef"
        ' The 5-pixel top padding sits above every item of the root group, including the combo
        ' column and the search group.
        lcgselectionMt101GroupesDeBenef.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 5, 0)
        lcgselectionMt101GroupesDeBenef.Size = New System.Drawing.Size(1195, 133)
        lcgselectionMt101GroupesDeBenef.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgselectionMt101GroupesDeBenef.Text = "lcgselectionMt101GroupesDeBenef"
        lcgselectionMt101GroupesDeBenef.TextVisible = False
        '
        'lciselectionMt101GroupesDeBenefSelectionnerUnGroupe
        '
        lciselectionMt101GroupesDeBenefSelectionnerUnGroupe.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' UseFont must be True for the bold Tahoma caption font assigned just above to apply.
        ' Without it the caption keeps the layout's default font.
        lciselectionMt101GroupesDeBenefSelectionnerUnGroupe.AppearanceItemCaption.Options.UseFont = True
        ' Binding the combo as Control makes this item responsible for its placement. TextLocation
        ' Top puts the caption "Sélectionnez un groupe" above the combo rather than beside it.
        lciselectionMt101GroupesDeBenefSelectionnerUnGroupe.Control = cboselectionMt101GroupesDeBenefSelectionnezUnGroupe
        lciselectionMt101GroupesDeBenefSelectionnerUnGroupe.CustomizationFormText = "Sélectionnez un groupe"
        lciselectionMt101GroupesDeBenefSelectionnerUnGroupe.Location = New System.Drawing.Point(0, 0)
        lciselectionMt101GroupesDeBenefSelectionnerUnGroupe.MinSize = New System.Drawing.Size(121, 51)
        ' The Name string differs from the field name, so any lookup of this item by name must use
        ' the string as written here. Several other items follow the same pattern.
        lciselectionMt101GroupesDeBenefSelectionnerUnGroupe.Name = "lciselectionVirementGroupeDeBenefSelectionnezUnGroupe"
        ' Padding is 5 left, 15 right, 0 top and 5 bottom. The 15 on the right separates the combo
        ' from the search group at x 265.
        lciselectionMt101GroupesDeBenefSelectionnerUnGroupe.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 15, 0, 5)
        ' The item is 265 wide and the full 133 high, so the combo column spans the whole panel
        ' height. The search group beside it is only 115 high.
        lciselectionMt101GroupesDeBenefSelectionnerUnGroupe.Size = New System.Drawing.Size(265, 133)
        lciselectionMt101GroupesDeBenefSelectionnerUnGroupe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionMt101GroupesDeBenefSelectionnerUnGroupe.Text = "Sélectionnez un groupe"
        lciselectionMt101GroupesDeBenefSelectionnerUnGroupe.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        lciselectionMt101GroupesDeBenefSelectionnerUnGroupe.TextLocation = DevExpress.Utils.Locations.Top
        ' CustomSize with a TextSize of 50 by 20 fixes the caption band at 20 pixels instead of
        ' measuring the text. With the 5-pixel TextToControlDistance and 0 top padding, the combo
        ' starts at y 20 + 5 = 25, and the left padding gives x 5. This matches its Location of
        ' (5, 25).
        lciselectionMt101GroupesDeBenefSelectionnerUnGroupe.TextSize = New System.Drawing.Size(50, 20)
        lciselectionMt101GroupesDeBenefSelectionnerUnGroupe.TextToControlDistance = 5
        '
        'esiselectionMt101GroupesDeBenef1
        '
        esiselectionMt101GroupesDeBenef1.CustomizationFormText = "esiselectionVirementGroupeDeBenef1"
        ' Fills the strip under the search group, from y 115 down to 115 + 18 = 133, the panel's
        ' full height, across the same 527 width.
        esiselectionMt101GroupesDeBenef1.Location = New System.Drawing.Point(265, 115)
        esiselectionMt101GroupesDeBenef1.MinSize = New System.Drawing.Size(1, 1)
        esiselectionMt101GroupesDeBenef1.Name = "esiselectionVirementGroupeDeBenef1"
        esiselectionMt101GroupesDeBenef1.Size = New System.Drawing.Size(527, 18)
        esiselectionMt101GroupesDeBenef1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionMt101GroupesDeBenef1.Text = "esiselectionVirementGroupeDeBenef1"
        esiselectionMt101GroupesDeBenef1.TextSize = New System.Drawing.Size(0, 0)
        '
        'esiselectionMt101GroupesDeBenef2
        '
        esiselectionMt101GroupesDeBenef2.CustomizationFormText = "esiselectionVirementGroupeDeBenef2"
        ' Starts at x 792 = 265 + 527, right after the search group, and runs 403 pixels to the
        ' 1195 edge. It takes the free width to the right of the filters.
        esiselectionMt101GroupesDeBenef2.Location = New System.Drawing.Point(792, 0)
        esiselectionMt101GroupesDeBenef2.MinSize = New System.Drawing.Size(1, 1)
        esiselectionMt101GroupesDeBenef2.Name = "esiselectionVirementGroupeDeBenef2"
        esiselectionMt101GroupesDeBenef2.Size = New System.Drawing.Size(403, 133)
        esiselectionMt101GroupesDeBenef2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionMt101GroupesDeBenef2.Text = "esiselectionVirementGroupeDeBenef2"
        esiselectionMt101GroupesDeBenef2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgselectionMt101GroupesDeBenefRechercherVosBenef
        '
        lcgselectionMt101GroupesDeBenefRechercherVosBenef.CustomizationFormText = "Recherchez vos bénéficiaires"
        ' The expand button after the caption lets the user collapse the search group. This hides
        ' the six range editors and the button while the combo column stays visible.
        lcgselectionMt101GroupesDeBenefRechercherVosBenef.ExpandButtonLocation = DevExpress.Utils.GroupElementLocation.AfterText
        lcgselectionMt101GroupesDeBenefRechercherVosBenef.ExpandButtonVisible = True
        ' Seven items in three rows: code from/to at y 0, name from/to at y 27, bank from/to at y
        ' 54. The button item sits to their right at x 412 = 250 + 162.
        lcgselectionMt101GroupesDeBenefRechercherVosBenef.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciselectionMt101GroupesDeBenefCodeBenefMin, lciselectionMt101GroupesDeBenefCodeBenefMax, lciselectionMt101GroupesDeBenefBoutonActiver, lciselectionMt101GroupesDeBenefNomMax, lciselectionMt101GroupesDeBenefNomMin, lciselectionMt101GroupesDeBenefBanqueMin, lciselectionMt101GroupesDeBenefBanqueMax})
        lcgselectionMt101GroupesDeBenefRechercherVosBenef.Location = New System.Drawing.Point(265, 0)
        lcgselectionMt101GroupesDeBenefRechercherVosBenef.Name = "lcgselectionVirementGroupeDeBenefRechercherVosBenef"
        ' Padding is 9 on each side and 1 at top and bottom. The rows use 412 + 91 = 503 pixels of
        ' the group's 527 width, leaving room for that padding and the group frame.
        lcgselectionMt101GroupesDeBenefRechercherVosBenef.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcgselectionMt101GroupesDeBenefRechercherVosBenef.Size = New System.Drawing.Size(527, 115)
        lcgselectionMt101GroupesDeBenefRechercherVosBenef.Text = "Rechercher vos bénéficiaires"
        '
        'lciselectionMt101GroupesDeBenefCodeBenefMin
        '
        lciselectionMt101GroupesDeBenefCodeBenefMin.Control = teselectionMt101GroupesDeBenefCodeBenefMin
        ' Lower bound of the code range. Its caption "Code bénéficiaire :" labels the whole row;
        ' the paired item to its right shows only "à".
        lciselectionMt101GroupesDeBenefCodeBenefMin.CustomizationFormText = "Code bénéficiaire :"
        lciselectionMt101GroupesDeBenefCodeBenefMin.Location = New System.Drawing.Point(0, 0)
        lciselectionMt101GroupesDeBenefCodeBenefMin.MaxSize = New System.Drawing.Size(250, 27)
        ' Equal MinSize and MaxSize of 250 by 27, under Custom constraints, pin the item to one
        ' size, so the three rows stay aligned as a grid. All three lower-bound items use these
        ' numbers.
        lciselectionMt101GroupesDeBenefCodeBenefMin.MinSize = New System.Drawing.Size(250, 27)
        lciselectionMt101GroupesDeBenefCodeBenefMin.Name = "lciselectionVirementGroupeDeBenefCodeBeneficiaireMin"
        lciselectionMt101GroupesDeBenefCodeBenefMin.Size = New System.Drawing.Size(250, 27)
        lciselectionMt101GroupesDeBenefCodeBenefMin.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionMt101GroupesDeBenefCodeBenefMin.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lciselectionMt101GroupesDeBenefCodeBenefMin.Text = "Code bénéficiaire :"
        ' A caption width of 90 is shared by the code, name and bank lower-bound items, so their
        ' editors all start at the same x.
        lciselectionMt101GroupesDeBenefCodeBenefMin.TextSize = New System.Drawing.Size(90, 13)
        '
        'lciselectionMt101GroupesDeBenefCodeBenefMax
        '
        lciselectionMt101GroupesDeBenefCodeBenefMax.Control = teselectionMt101GroupesDeBenefCodeBenefMax
        ' Upper bound of the code range, captioned only "à" and placed at x 250, right after the
        ' 250-wide lower bound.
        lciselectionMt101GroupesDeBenefCodeBenefMax.CustomizationFormText = "à"
        lciselectionMt101GroupesDeBenefCodeBenefMax.Location = New System.Drawing.Point(250, 0)
        lciselectionMt101GroupesDeBenefCodeBenefMax.MaxSize = New System.Drawing.Size(162, 27)
        lciselectionMt101GroupesDeBenefCodeBenefMax.MinSize = New System.Drawing.Size(162, 27)
        lciselectionMt101GroupesDeBenefCodeBenefMax.Name = "lciselectionVirementGroupeDeBenefCodeBeneficiaireMax"
        ' A left padding of 5 separates the "à" from the lower-bound editor. AutoSize sizes this
        ' caption to its 6-pixel text instead of the 90-pixel label column used by the lower
        ' bounds.
        lciselectionMt101GroupesDeBenefCodeBenefMax.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        lciselectionMt101GroupesDeBenefCodeBenefMax.Size = New System.Drawing.Size(162, 27)
        lciselectionMt101GroupesDeBenefCodeBenefMax.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' Like every range item, it carries a 3-pixel bottom spacing outside the item.
        lciselectionMt101GroupesDeBenefCodeBenefMax.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lciselectionMt101GroupesDeBenefCodeBenefMax.Text = "à"
        lciselectionMt101GroupesDeBenefCodeBenefMax.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        lciselectionMt101GroupesDeBenefCodeBenefMax.TextSize = New System.Drawing.Size(6, 13)
        lciselectionMt101GroupesDeBenefCodeBenefMax.TextToControlDistance = 5
        '
        'lciselectionMt101GroupesDeBenefBoutonActiver
        '
        lciselectionMt101GroupesDeBenefBoutonActiver.Control = sbselectionMt101GroupesDeBenefBoutonActiver
        lciselectionMt101GroupesDeBenefBoutonActiver.CustomizationFormText = "lciselectionVirementGroupeDeBenefBoutonActiver"
        lciselectionMt101GroupesDeBenefBoutonActiver.Location = New System.Drawing.Point(412, 0)
        lciselectionMt101GroupesDeBenefBoutonActiver.MaxSize = New System.Drawing.Size(91, 33)
        lciselectionMt101GroupesDeBenefBoutonActiver.MinSize = New System.Drawing.Size(91, 33)
        lciselectionMt101GroupesDeBenefBoutonActiver.Name = "lciselectionVirementGroupeDeBenefBoutonActiver"
        ' The item is 91 by 81, with 81 = 3 × 27. This matches three stacked rows, so the button
        ' sits beside all three ranges, while MinSize and MaxSize state 91 by 33.
        lciselectionMt101GroupesDeBenefBoutonActiver.Size = New System.Drawing.Size(91, 81)
        lciselectionMt101GroupesDeBenefBoutonActiver.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionMt101GroupesDeBenefBoutonActiver.Text = "lciselectionVirementGroupeDeBenefBoutonActiver"
        lciselectionMt101GroupesDeBenefBoutonActiver.TextSize = New System.Drawing.Size(0, 0)
        lciselectionMt101GroupesDeBenefBoutonActiver.TextToControlDistance = 0
        ' The caption is hidden, with zero text size and distance, so the button uses the item's
        ' whole area apart from padding.
        lciselectionMt101GroupesDeBenefBoutonActiver.TextVisible = False
        '
        'lciselectionMt101GroupesDeBenefNomMax
        '
        lciselectionMt101GroupesDeBenefNomMax.Control = teselectionMt101GroupesDeBenefNomMax
        ' Upper bound of the name range, laid out exactly like the code upper bound but one row
        ' lower, at y 27.
        lciselectionMt101GroupesDeBenefNomMax.CustomizationFormText = "à"
        lciselectionMt101GroupesDeBenefNomMax.Location = New System.Drawing.Point(250, 27)
        lciselectionMt101GroupesDeBenefNomMax.MaxSize = New System.Drawing.Size(162, 27)
        lciselectionMt101GroupesDeBenefNomMax.MinSize = New System.Drawing.Size(162, 27)
        lciselectionMt101GroupesDeBenefNomMax.Name = "lciselectionVirementGroupeDeBenefNomMax"
        lciselectionMt101GroupesDeBenefNomMax.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        lciselectionMt101GroupesDeBenefNomMax.Size = New System.Drawing.Size(162, 27)
        lciselectionMt101GroupesDeBenefNomMax.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionMt101GroupesDeBenefNomMax.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lciselectionMt101GroupesDeBenefNomMax.Text = "à"
        lciselectionMt101GroupesDeBenefNomMax.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        lciselectionMt101GroupesDeBenefNomMax.TextSize = New System.Drawing.Size(6, 13)
        lciselectionMt101GroupesDeBenefNomMax.TextToControlDistance = 5
        '
        'lciselectionMt101GroupesDeBenefNomMin
        '
        lciselectionMt101GroupesDeBenefNomMin.Control = teselectionMt101GroupesDeBenefNomMin
        ' Lower bound of the name range at y 27. It shares the 250 by 27 fixed size and the
        ' 90-pixel caption width with the code and bank lower bounds.
        lciselectionMt101GroupesDeBenefNomMin.CustomizationFormText = "Nom :"
        lciselectionMt101GroupesDeBenefNomMin.Location = New System.Drawing.Point(0, 27)
        lciselectionMt101GroupesDeBenefNomMin.MaxSize = New System.Drawing.Size(250, 27)
        lciselectionMt101GroupesDeBenefNomMin.MinSize = New System.Drawing.Size(250, 27)
        lciselectionMt101GroupesDeBenefNomMin.Name = "lciselectionVirementGroupeDeBenefNomMin"
        lciselectionMt101GroupesDeBenefNomMin.Size = New System.Drawing.Size(250, 27)
        lciselectionMt101GroupesDeBenefNomMin.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionMt101GroupesDeBenefNomMin.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lciselectionMt101GroupesDeBenefNomMin.Text = "Nom :"
        lciselectionMt101GroupesDeBenefNomMin.TextSize = New System.Drawing.Size(90, 13)
        '
        'lciselectionMt101GroupesDeBenefBanqueMin
        '
        lciselectionMt101GroupesDeBenefBanqueMin.Control = teselectionMt101GroupesDeBenefBanqueMin
        ' Lower bound of the bank range at y 54, the last row; 54 + 27 = 81 matches the button
        ' item's height.
        lciselectionMt101GroupesDeBenefBanqueMin.CustomizationFormText = "Banque :"
        lciselectionMt101GroupesDeBenefBanqueMin.Location = New System.Drawing.Point(0, 54)
        lciselectionMt101GroupesDeBenefBanqueMin.MaxSize = New System.Drawing.Size(250, 27)
        lciselectionMt101GroupesDeBenefBanqueMin.MinSize = New System.Drawing.Size(250, 27)
        lciselectionMt101GroupesDeBenefBanqueMin.Name = "lciselectionVirementEuropeenGroupeDeBenefBanqueMin"
        lciselectionMt101GroupesDeBenefBanqueMin.Size = New System.Drawing.Size(250, 27)
        lciselectionMt101GroupesDeBenefBanqueMin.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionMt101GroupesDeBenefBanqueMin.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lciselectionMt101GroupesDeBenefBanqueMin.Text = "Banque :"
        lciselectionMt101GroupesDeBenefBanqueMin.TextSize = New System.Drawing.Size(90, 13)
        '
        'lciselectionMt101GroupesDeBenefBanqueMax
        '
        lciselectionMt101GroupesDeBenefBanqueMax.Control = teselectionMt101GroupesDeBenefBanqueMax
        ' Upper bound of the bank range. Like the other "à" items it has a 5-pixel left padding,
        ' an auto-sized caption and a fixed 162 by 27 size.
        lciselectionMt101GroupesDeBenefBanqueMax.CustomizationFormText = "à"
        lciselectionMt101GroupesDeBenefBanqueMax.Location = New System.Drawing.Point(250, 54)
        lciselectionMt101GroupesDeBenefBanqueMax.MaxSize = New System.Drawing.Size(162, 27)
        lciselectionMt101GroupesDeBenefBanqueMax.MinSize = New System.Drawing.Size(162, 27)
        lciselectionMt101GroupesDeBenefBanqueMax.Name = "lciselectionVirementEuropeenGroupeDeBenefBanqueMax"
        lciselectionMt101GroupesDeBenefBanqueMax.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        lciselectionMt101GroupesDeBenefBanqueMax.Size = New System.Drawing.Size(162, 27)
        lciselectionMt101GroupesDeBenefBanqueMax.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionMt101GroupesDeBenefBanqueMax.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lciselectionMt101GroupesDeBenefBanqueMax.Text = "à"
        lciselectionMt101GroupesDeBenefBanqueMax.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        lciselectionMt101GroupesDeBenefBanqueMax.TextSize = New System.Drawing.Size(6, 13)
        lciselectionMt101GroupesDeBenefBanqueMax.TextToControlDistance = 5
        '
        'pcselectionMt101GroupesDeBenef
        '
        pcselectionMt101GroupesDeBenef.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The layout control goes inside a borderless panel. That panel, not the layout control,
        ' is what gets added to the host container.
        pcselectionMt101GroupesDeBenef.Controls.Add(lcselectionMt101GroupesDeBenef)
        pcselectionMt101GroupesDeBenef.Dock = System.Windows.Forms.DockStyle.Fill
        pcselectionMt101GroupesDeBenef.Location = New System.Drawing.Point(0, 0)
        pcselectionMt101GroupesDeBenef.Name = "pcselectionMt101GroupesDeBenef"
        pcselectionMt101GroupesDeBenef.Size = New System.Drawing.Size(1195, 133)
        pcselectionMt101GroupesDeBenef.TabIndex = 12
        ' Reaching kpSelection_RFT5 through General.gfrmMainForm requires the main form to be
        ' created already. The panel then fills that container through its Fill docking.
        General.gfrmMainForm.kpSelection_RFT5.Controls.Add(pcselectionMt101GroupesDeBenef)
        ' The EndInit calls match the BeginInit list one for one, 20 components in all. A
        ' component left without EndInit would keep deferring its updates.
        CType(lcselectionMt101GroupesDeBenef, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(False) lifts the suspension without forcing an immediate layout pass. The
        ' ResumeLayout(True) calls on the panel and the host that follow perform the pass.
        lcselectionMt101GroupesDeBenef.ResumeLayout(False)
        CType(teselectionMt101GroupesDeBenefBanqueMax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(teselectionMt101GroupesDeBenefBanqueMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(teselectionMt101GroupesDeBenefCodeBenefMax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(teselectionMt101GroupesDeBenefCodeBenefMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(teselectionMt101GroupesDeBenefNomMax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(teselectionMt101GroupesDeBenefNomMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgselectionMt101GroupesDeBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionMt101GroupesDeBenefSelectionnerUnGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionMt101GroupesDeBenef1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionMt101GroupesDeBenef2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgselectionMt101GroupesDeBenefRechercherVosBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionMt101GroupesDeBenefCodeBenefMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionMt101GroupesDeBenefCodeBenefMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionMt101GroupesDeBenefBoutonActiver, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionMt101GroupesDeBenefNomMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionMt101GroupesDeBenefNomMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionMt101GroupesDeBenefBanqueMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionMt101GroupesDeBenefBanqueMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcselectionMt101GroupesDeBenef, System.ComponentModel.ISupportInitialize).EndInit()
        ' The panel resumes with True once its layout control is final, so its child fills it at
        ' the current size.
        pcselectionMt101GroupesDeBenef.ResumeLayout(True)
        ' The host resumes last, with True, so the newly added panel is laid out within
        ' kpSelection_RFT5 only after all its children are fully configured.
        General.gfrmMainForm.kpSelection_RFT5.ResumeLayout(True)
    End Sub
#End Region

End Module
