' Builds the group search panel at run time and places it in the main form's kpSelection_SCT5
' container. On the left is a drop-down for choosing a group. On the right is a collapsible group
' titled "Rubriques communes au groupe", holding Référence and Motif text boxes, an Appliquer
' button, a Réinitialiser button and an empty label beside it. The single method first creates
' every control and layout item into module-level fields and opens an init and suspend bracket. It
' then sets properties and links the layout tree, adds the panel to its host, and closes the
' bracket in step with how it was opened. No event handlers are attached here, and the drop-down
' receives no items.
Imports System.Data.OleDb
Imports DevExpress.XtraGrid
Imports DevExpress.Utils
Imports System.Windows.Forms
Imports DevExpress.XtraEditors


Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting

Partial Module Recherche

    ''' <summary>
    ''' Each call makes new instances of every field and adds another panel to kpSelection_SCT5
    ''' without removing any earlier one, so the fields always refer to the most recent panel.
    ''' </summary>
    Private Sub RechercheCreerPanelRechercheSCT_GROUPES()
        'Creation du panel de recherche SCT RECHERCHE GROUPES
        lcselectionEuroVirEuroVirGroupes = New DevExpress.XtraLayout.LayoutControl
        SCTGroupes_btnReinitialiser = New DevExpress.XtraEditors.SimpleButton
        teselectionEuroVirEuroVirGroupesReference = New ControlUtil.TextboxAlphaNum
        cboselectionEuroVirEuroVirGroupesGroupe = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        teselectionEuroVirEuroVirGroupesMotif = New ControlUtil.TextboxAlphaNum
        sbselectionEuroVirEuroVirGroupesBouttonAppliquer = New DevExpress.XtraEditors.SimpleButton
        lcgselectionEuroVirEuroVirGroupes = New DevExpress.XtraLayout.LayoutControlGroup
        lciselectionEuroVirEuroVirGroupesSelectionnezUnGroupe = New DevExpress.XtraLayout.LayoutControlItem
        esiselectionEuroVirEuroVirGroupes1 = New DevExpress.XtraLayout.EmptySpaceItem
        esiselectionEuroVirEuroVirGroupes3 = New DevExpress.XtraLayout.EmptySpaceItem
        lcgselectionEuroVirEuroVirGroupesRubriquesCommunes = New DevExpress.XtraLayout.LayoutControlGroup
        lciselectionEuroVirEuroVirGroupesBoutonAppliquer = New DevExpress.XtraLayout.LayoutControlItem
        lciselectionEuroVirEuroVirGroupesReference = New DevExpress.XtraLayout.LayoutControlItem
        lciselectionEuroVirEuroVirGroupesMotif = New DevExpress.XtraLayout.LayoutControlItem
        LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem
        SCTGroupes_txtReinitialiser = New DevExpress.XtraLayout.SimpleLabelItem
        EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem
        SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem
        SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem
        pcselectionEuroVirEuroVirGroupes = New DevExpress.XtraEditors.PanelControl
        ' BeginInit on each component, plus SuspendLayout on the containers, batches all the
        ' following property changes so that the layout is not recalculated after every
        ' assignment. Every BeginInit here has a matching EndInit at the end of the method. If a
        ' pair were dropped, that component would stay in its initializing state.
        CType(lcselectionEuroVirEuroVirGroupes, System.ComponentModel.ISupportInitialize).BeginInit()
        lcselectionEuroVirEuroVirGroupes.SuspendLayout()
        CType(teselectionEuroVirEuroVirGroupesReference.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(cboselectionEuroVirEuroVirGroupesGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(teselectionEuroVirEuroVirGroupesMotif.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgselectionEuroVirEuroVirGroupes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionEuroVirEuroVirGroupesSelectionnezUnGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionEuroVirEuroVirGroupes1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionEuroVirEuroVirGroupes3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgselectionEuroVirEuroVirGroupesRubriquesCommunes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionEuroVirEuroVirGroupesBoutonAppliquer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionEuroVirEuroVirGroupesReference, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionEuroVirEuroVirGroupesMotif, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SCTGroupes_txtReinitialiser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcselectionEuroVirEuroVirGroupes, System.ComponentModel.ISupportInitialize).BeginInit()
        pcselectionEuroVirEuroVirGroupes.SuspendLayout()
        ' The host container is suspended as well, so adding the panel to it near the end does not
        ' trigger a layout pass before everything is resumed.
        gfrmMainForm.kpSelection_SCT5.SuspendLayout()
        '
        'lcselectionEuroVirEuroVirGroupes
        '
        lcselectionEuroVirEuroVirGroupes.AllowCustomizationMenu = False
        ' A control must be in the layout control's Controls collection before a layout item can
        ' position it through its Control property. All five editors and buttons are added here,
        ' and their positions below come from the layout items rather than from their own Location
        ' values.
        lcselectionEuroVirEuroVirGroupes.Controls.Add(SCTGroupes_btnReinitialiser)
        lcselectionEuroVirEuroVirGroupes.Controls.Add(teselectionEuroVirEuroVirGroupesReference)
        lcselectionEuroVirEuroVirGroupes.Controls.Add(cboselectionEuroVirEuroVirGroupesGroupe)
        lcselectionEuroVirEuroVirGroupes.Controls.Add(teselectionEuroVirEuroVirGroupesMotif)
        lcselectionEuroVirEuroVirGroupes.Controls.Add(sbselectionEuroVirEuroVirGroupesBouttonAppliquer)
        ' Docked to fill the panel, which is itself docked to fill the host, so the sizes of 989
        ' by 118 are only starting values that the docking replaces.
        lcselectionEuroVirEuroVirGroupes.Dock = DockStyle.Fill
        lcselectionEuroVirEuroVirGroupes.Location = New System.Drawing.Point(0, 0)
        lcselectionEuroVirEuroVirGroupes.Name = "lcselectionEuroVirEuroVirGroupes"
        ' Automatic tab order is switched off, so the TabIndex values decide keyboard order: the
        ' group drop-down (1), Référence (2), Motif (3), Appliquer (4) and Réinitialiser (5).
        lcselectionEuroVirEuroVirGroupes.OptionsFocus.EnableAutoTabOrder = False
        ' The root group set here is the top of the layout tree. Every item reaches the screen
        ' only through this group or the nested group it contains.
        lcselectionEuroVirEuroVirGroupes.Root = lcgselectionEuroVirEuroVirGroupes
        lcselectionEuroVirEuroVirGroupes.Size = New System.Drawing.Size(989, 118)
        lcselectionEuroVirEuroVirGroupes.TabIndex = 5
        lcselectionEuroVirEuroVirGroupes.Text = "lcselectionEuroVirEuroVirGroupes"
        '
        'SCTGroupes_btnReinitialiser
        '
        SCTGroupes_btnReinitialiser.Image = My.Resources.undo
        SCTGroupes_btnReinitialiser.Location = New System.Drawing.Point(260, 80)
        SCTGroupes_btnReinitialiser.Name = "SCTGroupes_btnReinitialiser"
        SCTGroupes_btnReinitialiser.Size = New System.Drawing.Size(106, 22)
        ' Sharing the layout control as StyleController gives this button and both text boxes the
        ' layout control's appearance. The group drop-down is not a DevExpress editor and does not
        ' get this setting.
        SCTGroupes_btnReinitialiser.StyleController = lcselectionEuroVirEuroVirGroupes
        SCTGroupes_btnReinitialiser.TabIndex = 5
        SCTGroupes_btnReinitialiser.Text = "Réinitialiser"
        '
        'teselectionEuroVirEuroVirGroupesReference
        '
        teselectionEuroVirEuroVirGroupesReference.AutoriserCaractEspace = True
        teselectionEuroVirEuroVirGroupesReference.AutoriserCaractNonAlphaNum = True
        teselectionEuroVirEuroVirGroupesReference.AutoriserCaractNonAlphaNumSEPA = False
        teselectionEuroVirEuroVirGroupesReference.AutoriserCaractSpeciaux = New String() {"+"}
        teselectionEuroVirEuroVirGroupesReference.CharacterCasing = Nothing
        teselectionEuroVirEuroVirGroupesReference.EditValue = ""
        teselectionEuroVirEuroVirGroupesReference.Location = New System.Drawing.Point(360, 26)
        teselectionEuroVirEuroVirGroupesReference.MaxLength = 0
        teselectionEuroVirEuroVirGroupesReference.Name = "teselectionEuroVirEuroVirGroupesReference"
        teselectionEuroVirEuroVirGroupesReference.PasswordChar = Nothing
        ' Input is upper-cased by the editor's Properties, while the wrapper-level CharacterCasing
        ' above is left as Nothing. A value typed as "abc" is therefore stored as "ABC".
        teselectionEuroVirEuroVirGroupesReference.Properties.CharacterCasing = CharacterCasing.Upper
        ' The limit of 25 characters is set on Properties. The wrapper's own MaxLength above is 0,
        ' so this is the only limit set on the reference field here.
        teselectionEuroVirEuroVirGroupesReference.Properties.MaxLength = 25
        teselectionEuroVirEuroVirGroupesReference.ReadOnlyTexte = False
        teselectionEuroVirEuroVirGroupesReference.Size = New System.Drawing.Size(444, 20)
        teselectionEuroVirEuroVirGroupesReference.StyleController = lcselectionEuroVirEuroVirGroupes
        teselectionEuroVirEuroVirGroupesReference.TabIndex = 2
        teselectionEuroVirEuroVirGroupesReference.TextAlign = ""
        '
        'cboselectionEuroVirEuroVirGroupesGroupe
        '
        cboselectionEuroVirEuroVirGroupesGroupe.DropDownStyle = ComboBoxStyle.DropDownList
        ' With DropDownList as the style, the user can only pick an entry that already exists in
        ' the list and cannot type free text. The list is filled nowhere in this method.
        cboselectionEuroVirEuroVirGroupesGroupe.DropDownWidth = 170
        cboselectionEuroVirEuroVirGroupesGroupe.Location = New System.Drawing.Point(5, 25)
        cboselectionEuroVirEuroVirGroupesGroupe.Name = "cboselectionEuroVirEuroVirGroupesGroupe"
        cboselectionEuroVirEuroVirGroupesGroupe.Size = New System.Drawing.Size(226, 21)
        ' The drop-down's Location and Size are overridden by its layout item, which places it
        ' under a caption drawn above it.
        cboselectionEuroVirEuroVirGroupesGroupe.TabIndex = 1
        '
        'teselectionEuroVirEuroVirGroupesMotif
        '
        teselectionEuroVirEuroVirGroupesMotif.AutoriserCaractEspace = True
        teselectionEuroVirEuroVirGroupesMotif.AutoriserCaractNonAlphaNum = True
        teselectionEuroVirEuroVirGroupesMotif.AutoriserCaractNonAlphaNumSEPA = False
        teselectionEuroVirEuroVirGroupesMotif.AutoriserCaractSpeciaux = New String() {"+"}
        teselectionEuroVirEuroVirGroupesMotif.CharacterCasing = Nothing
        teselectionEuroVirEuroVirGroupesMotif.EditValue = ""
        teselectionEuroVirEuroVirGroupesMotif.Location = New System.Drawing.Point(360, 53)
        teselectionEuroVirEuroVirGroupesMotif.MaxLength = 0
        teselectionEuroVirEuroVirGroupesMotif.Name = "teselectionEuroVirEuroVirGroupesMotif"
        teselectionEuroVirEuroVirGroupesMotif.PasswordChar = Nothing
        ' The Motif field follows the same settings as Référence except for its length limit and
        ' its row.
        teselectionEuroVirEuroVirGroupesMotif.Properties.CharacterCasing = CharacterCasing.Upper
        ' Motif accepts up to 140 characters, against 25 for Référence.
        teselectionEuroVirEuroVirGroupesMotif.Properties.MaxLength = 140
        teselectionEuroVirEuroVirGroupesMotif.ReadOnlyTexte = False
        teselectionEuroVirEuroVirGroupesMotif.Size = New System.Drawing.Size(444, 20)
        teselectionEuroVirEuroVirGroupesMotif.StyleController = lcselectionEuroVirEuroVirGroupes
        teselectionEuroVirEuroVirGroupesMotif.TabIndex = 3
        teselectionEuroVirEuroVirGroupesMotif.TextAlign = ""
        '
        'sbselectionEuroVirEuroVirGroupesBouttonAppliquer
        '
        sbselectionEuroVirEuroVirGroupesBouttonAppliquer.Location = New System.Drawing.Point(808, 26)
        ' A maximum height of 24 with width 0 (no width limit) keeps the button at 24 pixels high
        ' even though its layout item is taller.
        sbselectionEuroVirEuroVirGroupesBouttonAppliquer.MaximumSize = New System.Drawing.Size(0, 24)
        sbselectionEuroVirEuroVirGroupesBouttonAppliquer.Name = "sbselectionEuroVirEuroVirGroupesBouttonAppliquer"
        sbselectionEuroVirEuroVirGroupesBouttonAppliquer.Size = New System.Drawing.Size(100, 24)
        sbselectionEuroVirEuroVirGroupesBouttonAppliquer.StyleController = lcselectionEuroVirEuroVirGroupes
        sbselectionEuroVirEuroVirGroupesBouttonAppliquer.TabIndex = 4
        sbselectionEuroVirEuroVirGroupesBouttonAppliquer.Text = "Appliquer"
        '
        'lcgselectionEuroVirEuroVirGroupes
        '
        lcgselectionEuroVirEuroVirGroupes.CustomizationFormText = "LayoutControlGroup29"
        ' The root draws no border or caption, so the panel shows only its contents.
        lcgselectionEuroVirEuroVirGroupes.GroupBordersVisible = False
        ' The root holds four items side by side. The group selector starts at x 0 and is 246
        ' wide. The common-fields group starts at x 246 and is 676 wide. A filler of 67 starts at
        ' x 922. Their widths add up to 246 + 676 + 67 = 989, the full width. The filler esi1 sits
        ' under the group to make up the height.
        lcgselectionEuroVirEuroVirGroupes.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciselectionEuroVirEuroVirGroupesSelectionnezUnGroupe, esiselectionEuroVirEuroVirGroupes1, esiselectionEuroVirEuroVirGroupes3, lcgselectionEuroVirEuroVirGroupesRubriquesCommunes})
        lcgselectionEuroVirEuroVirGroupes.Location = New System.Drawing.Point(0, 0)
        lcgselectionEuroVirEuroVirGroupes.Name = "Root"
        ' DevExpress layout padding runs left, right, top, bottom, so this adds a 5-pixel margin
        ' only at the top of the whole panel.
        lcgselectionEuroVirEuroVirGroupes.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 5, 0)
        lcgselectionEuroVirEuroVirGroupes.Size = New System.Drawing.Size(989, 118)
        lcgselectionEuroVirEuroVirGroupes.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgselectionEuroVirEuroVirGroupes.Text = "Root"
        lcgselectionEuroVirEuroVirGroupes.TextVisible = False
        '
        'lciselectionEuroVirEuroVirGroupesSelectionnezUnGroupe
        '
        lciselectionEuroVirEuroVirGroupesSelectionnezUnGroupe.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' The bold Tahoma font applies to this item's caption only, because UseFont is switched on
        ' just for this item.
        lciselectionEuroVirEuroVirGroupesSelectionnezUnGroupe.AppearanceItemCaption.Options.UseFont = True
        lciselectionEuroVirEuroVirGroupesSelectionnezUnGroupe.Control = cboselectionEuroVirEuroVirGroupesGroupe
        lciselectionEuroVirEuroVirGroupesSelectionnezUnGroupe.CustomizationFormText = "Sélectionnez un groupe"
        lciselectionEuroVirEuroVirGroupesSelectionnezUnGroupe.Location = New System.Drawing.Point(0, 0)
        ' The same value for the minimum and maximum size, together with Custom constraints, stops
        ' this column from growing or shrinking when the panel is resized.
        lciselectionEuroVirEuroVirGroupesSelectionnezUnGroupe.MaxSize = New System.Drawing.Size(246, 100)
        lciselectionEuroVirEuroVirGroupesSelectionnezUnGroupe.MinSize = New System.Drawing.Size(246, 100)
        lciselectionEuroVirEuroVirGroupesSelectionnezUnGroupe.Name = "lciselectionVirementGroupeDeBenefSelectionnezUnGroupe"
        ' The padding gives 5 pixels on the left, 15 on the right, none on top and 5 at the bottom
        ' around the drop-down. The 15 on the right separates it from the group beside it.
        lciselectionEuroVirEuroVirGroupesSelectionnezUnGroupe.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 15, 0, 5)
        lciselectionEuroVirEuroVirGroupesSelectionnezUnGroupe.Size = New System.Drawing.Size(246, 118)
        lciselectionEuroVirEuroVirGroupesSelectionnezUnGroupe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionEuroVirEuroVirGroupesSelectionnezUnGroupe.Text = "Sélectionnez un groupe"
        ' CustomSize alignment makes the caption use the TextSize below instead of a size measured
        ' from the text. TextLocation Top puts "Sélectionnez un groupe" above the drop-down rather
        ' than to its left.
        lciselectionEuroVirEuroVirGroupesSelectionnezUnGroupe.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        lciselectionEuroVirEuroVirGroupesSelectionnezUnGroupe.TextLocation = DevExpress.Utils.Locations.Top
        lciselectionEuroVirEuroVirGroupesSelectionnezUnGroupe.TextSize = New System.Drawing.Size(50, 20)
        lciselectionEuroVirEuroVirGroupesSelectionnezUnGroupe.TextToControlDistance = 5
        '
        'esiselectionEuroVirEuroVirGroupes1
        '
        esiselectionEuroVirEuroVirGroupes1.CustomizationFormText = "esiselectionVirementGroupeDeBenef1"
        ' Placed at y 108, right under the 108-pixel-high group, with a height of 10, it fills the
        ' root down to its height of 118.
        esiselectionEuroVirEuroVirGroupes1.Location = New System.Drawing.Point(246, 108)
        esiselectionEuroVirEuroVirGroupes1.MinSize = New System.Drawing.Size(1, 1)
        ' The Name strings of several items differ from their field names, so a search by Name
        ' finds "...VirementGroupeDeBenef..." and not the field name.
        esiselectionEuroVirEuroVirGroupes1.Name = "esiselectionVirementGroupeDeBenef1"
        esiselectionEuroVirEuroVirGroupes1.Size = New System.Drawing.Size(676, 10)
        esiselectionEuroVirEuroVirGroupes1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionEuroVirEuroVirGroupes1.Text = "esiselectionVirementGroupeDeBenef1"
        esiselectionEuroVirEuroVirGroupes1.TextSize = New System.Drawing.Size(0, 0)
        '
        'esiselectionEuroVirEuroVirGroupes3
        '
        esiselectionEuroVirEuroVirGroupes3.CustomizationFormText = "esiselectionVirementGroupeDeBenef2"
        ' Starting at x 922 (246 + 676), this filler spans the full 118 height and takes up the
        ' remaining 67 pixels on the right.
        esiselectionEuroVirEuroVirGroupes3.Location = New System.Drawing.Point(922, 0)
        esiselectionEuroVirEuroVirGroupes3.MinSize = New System.Drawing.Size(1, 1)
        esiselectionEuroVirEuroVirGroupes3.Name = "esiselectionVirementGroupeDeBenef2"
        esiselectionEuroVirEuroVirGroupes3.Size = New System.Drawing.Size(67, 118)
        esiselectionEuroVirEuroVirGroupes3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionEuroVirEuroVirGroupes3.Text = "esiselectionVirementGroupeDeBenef2"
        esiselectionEuroVirEuroVirGroupes3.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgselectionEuroVirEuroVirGroupesRubriquesCommunes
        '
        lcgselectionEuroVirEuroVirGroupesRubriquesCommunes.CustomizationFormText = "Recherchez vos bénéficiaires"
        ' The expand button next to the caption lets the user collapse the common-fields group and
        ' its contents.
        lcgselectionEuroVirEuroVirGroupesRubriquesCommunes.ExpandButtonLocation = DevExpress.Utils.GroupElementLocation.AfterText
        lcgselectionEuroVirEuroVirGroupesRubriquesCommunes.ExpandButtonVisible = True
        ' The group is arranged as three rows. Rows at y 0 and y 27 hold a 100-wide label column
        ' and then a 448-wide text box. The row at y 54 holds the reset button, a gap and a label.
        ' The Appliquer item sits at x 548 and spans the first two rows. Each row adds up to 652:
        ' 100 + 448 + 104, or 110 + 12 + 530.
        lcgselectionEuroVirEuroVirGroupesRubriquesCommunes.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciselectionEuroVirEuroVirGroupesBoutonAppliquer, lciselectionEuroVirEuroVirGroupesReference, lciselectionEuroVirEuroVirGroupesMotif, LayoutControlItem1, SCTGroupes_txtReinitialiser, EmptySpaceItem1, SimpleLabelItem1, SimpleLabelItem2})
        lcgselectionEuroVirEuroVirGroupesRubriquesCommunes.Location = New System.Drawing.Point(246, 0)
        lcgselectionEuroVirEuroVirGroupesRubriquesCommunes.Name = "lcgselectionVirementGroupeDeBenefRechercherVosBenef"
        ' The group's inner padding is 9 on the left and right and 1 on the top and bottom,
        ' between its border and its items.
        lcgselectionEuroVirEuroVirGroupesRubriquesCommunes.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcgselectionEuroVirEuroVirGroupesRubriquesCommunes.Size = New System.Drawing.Size(676, 108)
        lcgselectionEuroVirEuroVirGroupesRubriquesCommunes.Text = "Rubriques communes au groupe"
        '
        'lciselectionEuroVirEuroVirGroupesBoutonAppliquer
        '
        lciselectionEuroVirEuroVirGroupesBoutonAppliquer.Control = sbselectionEuroVirEuroVirGroupesBouttonAppliquer
        lciselectionEuroVirEuroVirGroupesBoutonAppliquer.CustomizationFormText = "lciselectionVirementGroupeDeBenefBoutonActiver"
        ' The x position 548 equals the label column (100) plus the text box width (448), so the
        ' button lines up on the right of both text rows.
        lciselectionEuroVirEuroVirGroupesBoutonAppliquer.Location = New System.Drawing.Point(548, 0)
        lciselectionEuroVirEuroVirGroupesBoutonAppliquer.MaxSize = New System.Drawing.Size(104, 34)
        lciselectionEuroVirEuroVirGroupesBoutonAppliquer.MinSize = New System.Drawing.Size(104, 34)
        lciselectionEuroVirEuroVirGroupesBoutonAppliquer.Name = "lciselectionVirementGroupeDeBenefBoutonActiver"
        ' The item is 54 high, the two text rows of 27 each, so the button sits beside both the
        ' Référence and the Motif rows.
        lciselectionEuroVirEuroVirGroupesBoutonAppliquer.Size = New System.Drawing.Size(104, 54)
        lciselectionEuroVirEuroVirGroupesBoutonAppliquer.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionEuroVirEuroVirGroupesBoutonAppliquer.Text = "lciselectionVirementGroupeDeBenefBoutonActiver"
        lciselectionEuroVirEuroVirGroupesBoutonAppliquer.TextSize = New System.Drawing.Size(0, 0)
        lciselectionEuroVirEuroVirGroupesBoutonAppliquer.TextToControlDistance = 0
        lciselectionEuroVirEuroVirGroupesBoutonAppliquer.TextVisible = False
        '
        'lciselectionEuroVirEuroVirGroupesReference
        '
        lciselectionEuroVirEuroVirGroupesReference.Control = teselectionEuroVirEuroVirGroupesReference
        lciselectionEuroVirEuroVirGroupesReference.CustomizationFormText = "Nom :"
        ' Placed at x 100, right after SimpleLabelItem1, which shows the "Référence :" caption for
        ' this field.
        lciselectionEuroVirEuroVirGroupesReference.Location = New System.Drawing.Point(100, 0)
        lciselectionEuroVirEuroVirGroupesReference.MinSize = New System.Drawing.Size(448, 27)
        lciselectionEuroVirEuroVirGroupesReference.Name = "lciselectionVirementGroupeDeBenefNomMin"
        lciselectionEuroVirEuroVirGroupesReference.Size = New System.Drawing.Size(448, 27)
        lciselectionEuroVirEuroVirGroupesReference.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' The spacing adds 3 pixels below the Référence box, separating it from the Motif row.
        lciselectionEuroVirEuroVirGroupesReference.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lciselectionEuroVirEuroVirGroupesReference.Text = "Référence :"
        lciselectionEuroVirEuroVirGroupesReference.TextSize = New System.Drawing.Size(0, 0)
        lciselectionEuroVirEuroVirGroupesReference.TextToControlDistance = 0
        ' The item's own caption is hidden with a TextSize of 0, so its Text value never shows.
        ' The visible caption comes from the separate label item to its left.
        lciselectionEuroVirEuroVirGroupesReference.TextVisible = False
        '
        'lciselectionEuroVirEuroVirGroupesMotif
        '
        lciselectionEuroVirEuroVirGroupesMotif.Control = teselectionEuroVirEuroVirGroupesMotif
        ' This row repeats the Référence layout one row lower at y 27, with MiddleCenter alignment
        ' inside the 27-pixel row.
        lciselectionEuroVirEuroVirGroupesMotif.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        lciselectionEuroVirEuroVirGroupesMotif.CustomizationFormText = "Motif :"
        lciselectionEuroVirEuroVirGroupesMotif.Location = New System.Drawing.Point(100, 27)
        lciselectionEuroVirEuroVirGroupesMotif.MaxSize = New System.Drawing.Size(448, 27)
        lciselectionEuroVirEuroVirGroupesMotif.MinSize = New System.Drawing.Size(448, 27)
        lciselectionEuroVirEuroVirGroupesMotif.Name = "lciselectionEuroVirEuroVirGroupesMotif"
        lciselectionEuroVirEuroVirGroupesMotif.Size = New System.Drawing.Size(448, 27)
        lciselectionEuroVirEuroVirGroupesMotif.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionEuroVirEuroVirGroupesMotif.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lciselectionEuroVirEuroVirGroupesMotif.Text = "Motif :"
        lciselectionEuroVirEuroVirGroupesMotif.TextSize = New System.Drawing.Size(0, 0)
        lciselectionEuroVirEuroVirGroupesMotif.TextToControlDistance = 0
        lciselectionEuroVirEuroVirGroupesMotif.TextVisible = False
        '
        'LayoutControlItem1
        '
        LayoutControlItem1.Control = SCTGroupes_btnReinitialiser
        LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        ' The third row starts at y 54 (two rows of 27). The Réinitialiser button takes 110 pixels
        ' there, and its minimum width of 88 leaves room to shrink.
        LayoutControlItem1.Location = New System.Drawing.Point(0, 54)
        LayoutControlItem1.MinSize = New System.Drawing.Size(88, 26)
        LayoutControlItem1.Name = "LayoutControlItem1"
        LayoutControlItem1.Size = New System.Drawing.Size(110, 26)
        LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        LayoutControlItem1.Text = "Layout_ControlItem1"
        LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        LayoutControlItem1.TextToControlDistance = 0
        LayoutControlItem1.TextVisible = False
        '
        'SCTGroupes_txtReinitialiser
        '
        SCTGroupes_txtReinitialiser.CustomizationFormText = ""
        ' This label starts at x 122 (110 for the button plus 12 for the gap) and is 530 wide,
        ' which fills the row to 652. Its text starts empty, so it shows nothing until its Text is
        ' set.
        SCTGroupes_txtReinitialiser.Location = New System.Drawing.Point(122, 54)
        SCTGroupes_txtReinitialiser.MinSize = New System.Drawing.Size(394, 17)
        SCTGroupes_txtReinitialiser.Name = "SCTGroupes_txtReinitialiser"
        SCTGroupes_txtReinitialiser.Size = New System.Drawing.Size(530, 26)
        SCTGroupes_txtReinitialiser.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        SCTGroupes_txtReinitialiser.Text = ""
        SCTGroupes_txtReinitialiser.TextSize = New System.Drawing.Size(390, 13)
        '
        'EmptySpaceItem1
        '
        EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        ' This 12-pixel gap separates the reset button from the label next to it.
        EmptySpaceItem1.Location = New System.Drawing.Point(110, 54)
        EmptySpaceItem1.MinSize = New System.Drawing.Size(5, 24)
        EmptySpaceItem1.Name = "EmptySpaceItem1"
        EmptySpaceItem1.Size = New System.Drawing.Size(12, 26)
        EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        EmptySpaceItem1.Text = "EmptySpaceItem1"
        EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItem1
        '
        SimpleLabelItem1.CustomizationFormText = "Référence :"
        ' The label column, 100 wide, holds the visible captions for the two text rows. Its fixed
        ' TextSize of 390 by 13 is wider than the column.
        SimpleLabelItem1.Location = New System.Drawing.Point(0, 0)
        SimpleLabelItem1.MinSize = New System.Drawing.Size(50, 17)
        SimpleLabelItem1.Name = "SimpleLabelItem1"
        SimpleLabelItem1.Size = New System.Drawing.Size(100, 27)
        SimpleLabelItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        SimpleLabelItem1.Text = "Référence :"
        SimpleLabelItem1.TextSize = New System.Drawing.Size(390, 13)
        '
        'SimpleLabelItem2
        '
        SimpleLabelItem2.CustomizationFormText = "Motif :"
        ' Both the minimum and maximum size are 100 by 17, so the Motif caption keeps the width of
        ' the column while the row itself is 27 high.
        SimpleLabelItem2.Location = New System.Drawing.Point(0, 27)
        SimpleLabelItem2.MaxSize = New System.Drawing.Size(100, 17)
        SimpleLabelItem2.MinSize = New System.Drawing.Size(100, 17)
        SimpleLabelItem2.Name = "SimpleLabelItem2"
        SimpleLabelItem2.Size = New System.Drawing.Size(100, 27)
        SimpleLabelItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        SimpleLabelItem2.Text = "Motif :"
        SimpleLabelItem2.TextSize = New System.Drawing.Size(390, 13)
        '
        'pcselectionEuroVirEuroVirGroupes
        '
        pcselectionEuroVirEuroVirGroupes.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The borderless panel wraps the layout control, so the whole search area can be added to
        ' and docked in its host as one control.
        pcselectionEuroVirEuroVirGroupes.Controls.Add(lcselectionEuroVirEuroVirGroupes)
        pcselectionEuroVirEuroVirGroupes.Dock = DockStyle.Fill
        pcselectionEuroVirEuroVirGroupes.Location = New System.Drawing.Point(0, 0)
        pcselectionEuroVirEuroVirGroupes.Name = "pcselectionEuroVirEuroVirGroupes"
        pcselectionEuroVirEuroVirGroupes.Size = New System.Drawing.Size(989, 118)
        pcselectionEuroVirEuroVirGroupes.TabIndex = 11
        ' The panel is added to the host while the host is still suspended. The layout takes
        ' effect when the host is resumed on the last line.
        gfrmMainForm.kpSelection_SCT5.Controls.Add(pcselectionEuroVirEuroVirGroupes)
        ' The EndInit calls follow the same order as the BeginInit calls, so each component leaves
        ' its initializing state only after all its properties and links are in place.
        CType(lcselectionEuroVirEuroVirGroupes, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(False) ends the suspension without forcing an immediate layout pass. The
        ' next normal layout applies all the changes at once.
        lcselectionEuroVirEuroVirGroupes.ResumeLayout(False)
        CType(teselectionEuroVirEuroVirGroupesReference.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(cboselectionEuroVirEuroVirGroupesGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(teselectionEuroVirEuroVirGroupesMotif.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgselectionEuroVirEuroVirGroupes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionEuroVirEuroVirGroupesSelectionnezUnGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionEuroVirEuroVirGroupes1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionEuroVirEuroVirGroupes3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgselectionEuroVirEuroVirGroupesRubriquesCommunes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionEuroVirEuroVirGroupesBoutonAppliquer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionEuroVirEuroVirGroupesReference, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionEuroVirEuroVirGroupesMotif, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SCTGroupes_txtReinitialiser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcselectionEuroVirEuroVirGroupes, System.ComponentModel.ISupportInitialize).EndInit()
        pcselectionEuroVirEuroVirGroupes.ResumeLayout(False)
        ' The host is resumed last, after the panel and its contents have finished initializing,
        ' so its first layout pass sees the finished panel.
        gfrmMainForm.kpSelection_SCT5.ResumeLayout(False)
    End Sub

End Module
