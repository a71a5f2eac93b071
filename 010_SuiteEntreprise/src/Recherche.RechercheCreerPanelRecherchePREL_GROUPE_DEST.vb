' Builds a search panel in code and docks it into gfrmMainForm.kpSelection_43. The panel has a
' group drop-down on the left and a collapsible "Rechercher vos destinataires" group holding code
' and name range boxes, an "Activer" button and a check box, with two empty spacers filling the
' rest. The single method follows the designer pattern: create every control into fields declared
' outside it, open initialization with BeginInit and SuspendLayout, set properties, attach each
' control to a layout item, then close with EndInit and ResumeLayout. Because the controls live in
' those fields, they stay reachable after the method returns.
Imports System.Windows.Forms
Imports ComponentFactory.Krypton.Toolkit

Partial Module Recherche

    ''' <summary>
    ''' Each call creates a new set of controls, overwrites these fields and adds one more panel to
    ''' kpSelection_43, so the fields always refer to the panel built last. No data is loaded here:
    ''' the drop-down gets no items and no event handlers are attached.
    ''' </summary>
    Private Sub RechercheCreerPanelRecherchePREL_GROUPE_DEST()

        ' Every object is created before any property is set, because the groups and items
        ' configured later refer to the editors and to each other. For example, Root points to
        ' lcgselectionPrelGroupeDeDest and each item's Control points to an editor, so all of them
        ' must exist first.
        lcselectionPrelGroupeDeDest = New DevExpress.XtraLayout.LayoutControl
        ceselectionPrelGroupeDeDestAfficherPrelAuto = New DevExpress.XtraEditors.CheckEdit
        sbselectionPrelGroupeDeDestBoutonActiver = New DevExpress.XtraEditors.SimpleButton
        teselectionPrelGroupeDeDestCodeDestinataireMax = New ControlUtil.TextboxAlphaNum
        teselectionPrelGroupeDeDestCodeDestinataireMin = New ControlUtil.TextboxAlphaNum
        teselectionPrelGroupeDeDestNomMax = New ControlUtil.TextboxAlphaNum
        teselectionPrelGroupeDeDestNomMin = New ControlUtil.TextboxAlphaNum
        cboselectionPrelGroupeDeDestSelectionnezUnGroupe = New KryptonComboBox
        ' The objects from here down to the spacers are layout elements, not Windows controls.
        ' Each LayoutControlItem positions one editor, and each EmptySpaceItem reserves blank
        ' space. They reach the layout control only through the Items collections of the groups.
        lcgselectionPrelGroupeDeDest = New DevExpress.XtraLayout.LayoutControlGroup
        lciselectionPrelGroupeDeDestSelectionnezUnGroupe = New DevExpress.XtraLayout.LayoutControlItem
        esiselectionPrelGroupeDeDest2 = New DevExpress.XtraLayout.EmptySpaceItem
        esiselectionPrelGroupeDeDest1 = New DevExpress.XtraLayout.EmptySpaceItem
        lcgselectionPrelGroupeDeDestRechercherVosDestinataires = New DevExpress.XtraLayout.LayoutControlGroup
        lciselectionPrelGroupeCodeDestinataireMin = New DevExpress.XtraLayout.LayoutControlItem
        lciselectionPrelGroupeCodeDestinataireMax = New DevExpress.XtraLayout.LayoutControlItem
        lciselectionPrelGroupeBoutonActiver = New DevExpress.XtraLayout.LayoutControlItem
        lciselectionPrelGroupeNomMax = New DevExpress.XtraLayout.LayoutControlItem
        lciselectionPrelGroupeNomMin = New DevExpress.XtraLayout.LayoutControlItem
        lciselectionPrelGroupeDeDestAfficherPrelAuto = New DevExpress.XtraLayout.LayoutControlItem
        pcselectionPrelGroupeDeDest = New DevExpress.XtraEditors.PanelControl

        ' Each BeginInit here has exactly one matching EndInit at the end of the method. It defers
        ' the component's internal processing until all its properties are set. A component added
        ' to one list but not the other would be left in its initialization state.
        CType(lcselectionPrelGroupeDeDest, System.ComponentModel.ISupportInitialize).BeginInit()
        lcselectionPrelGroupeDeDest.SuspendLayout()
        CType(ceselectionPrelGroupeDeDestAfficherPrelAuto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(teselectionPrelGroupeDeDestCodeDestinataireMax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(teselectionPrelGroupeDeDestCodeDestinataireMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(teselectionPrelGroupeDeDestNomMax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(teselectionPrelGroupeDeDestNomMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgselectionPrelGroupeDeDest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionPrelGroupeDeDestSelectionnezUnGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionPrelGroupeDeDest2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionPrelGroupeDeDest1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgselectionPrelGroupeDeDestRechercherVosDestinataires, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionPrelGroupeCodeDestinataireMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionPrelGroupeCodeDestinataireMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionPrelGroupeBoutonActiver, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionPrelGroupeNomMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionPrelGroupeNomMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionPrelGroupeDeDestAfficherPrelAuto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcselectionPrelGroupeDeDest, System.ComponentModel.ISupportInitialize).BeginInit()
        pcselectionPrelGroupeDeDest.SuspendLayout()
        ' Layout of the panel, the layout control and the host container stays suspended while
        ' children are added, so no position is recomputed per added control. The host must
        ' already exist: if gfrmMainForm or kpSelection_43 is Nothing, this call throws before
        ' anything is attached.
        gfrmMainForm.kpSelection_43.SuspendLayout()

        '
        'lcselectionPrelGroupeDeDest
        '
        lcselectionPrelGroupeDeDest.AllowCustomizationMenu = False
        ' Only the seven editors become child controls of the layout control; where each one ends
        ' up is decided by its layout item, not by the Location set on it.
        lcselectionPrelGroupeDeDest.Controls.Add(ceselectionPrelGroupeDeDestAfficherPrelAuto)
        lcselectionPrelGroupeDeDest.Controls.Add(sbselectionPrelGroupeDeDestBoutonActiver)
        lcselectionPrelGroupeDeDest.Controls.Add(teselectionPrelGroupeDeDestCodeDestinataireMax)
        lcselectionPrelGroupeDeDest.Controls.Add(teselectionPrelGroupeDeDestCodeDestinataireMin)
        lcselectionPrelGroupeDeDest.Controls.Add(teselectionPrelGroupeDeDestNomMax)
        lcselectionPrelGroupeDeDest.Controls.Add(teselectionPrelGroupeDeDestNomMin)
        lcselectionPrelGroupeDeDest.Controls.Add(cboselectionPrelGroupeDeDestSelectionnezUnGroupe)
        lcselectionPrelGroupeDeDest.Dock = System.Windows.Forms.DockStyle.Fill
        lcselectionPrelGroupeDeDest.Location = New System.Drawing.Point(0, 0)
        lcselectionPrelGroupeDeDest.Name = "lcselectionPrelGroupeDeDest"
        ' Root is the top-level group from which the layout control arranges every item. Its Size
        ' of 1124x130 matches the control's, which lets the item coordinates below add up exactly
        ' to the full area.
        lcselectionPrelGroupeDeDest.Root = lcgselectionPrelGroupeDeDest
        lcselectionPrelGroupeDeDest.Size = New System.Drawing.Size(1124, 130)
        lcselectionPrelGroupeDeDest.TabIndex = 4
        lcselectionPrelGroupeDeDest.Text = "lcselectionPrelGroupeDeDest"
        ' With automatic tab order turned off, focus follows the TabIndex values set on each
        ' editor. The order is: drop-down 1, code from 2, code to 3, name from 4, name to 5, check
        ' box 6, button 7. Changing a TabIndex below changes that sequence.
        lcselectionPrelGroupeDeDest.OptionsFocus.EnableAutoTabOrder = False

        '
        'ceselectionPrelGroupeDeDestAfficherPrelAuto
        '
        ceselectionPrelGroupeDeDestAfficherPrelAuto.Location = New System.Drawing.Point(221, 94)
        ' This Location is recomputed from the check box's layout item, so to move the control,
        ' change the item's position inside the group instead.
        ceselectionPrelGroupeDeDestAfficherPrelAuto.Name = "ceselectionPrelGroupeDeDestAfficherPrelAuto"
        ceselectionPrelGroupeDeDestAfficherPrelAuto.Properties.Caption = "Afficher uniquement les prélèvements automatiques"
        ceselectionPrelGroupeDeDestAfficherPrelAuto.Size = New System.Drawing.Size(499, 18)
        ' StyleController makes the editor take its appearance from the layout control. The
        ' Krypton combo box is not a DevExpress editor and receives no StyleController.
        ceselectionPrelGroupeDeDestAfficherPrelAuto.StyleController = lcselectionPrelGroupeDeDest
        ceselectionPrelGroupeDeDestAfficherPrelAuto.TabIndex = 6

        '
        'sbselectionPrelGroupeDeDestBoutonActiver
        '
        sbselectionPrelGroupeDeDestBoutonActiver.Location = New System.Drawing.Point(633, 32)
        sbselectionPrelGroupeDeDestBoutonActiver.Name = "sbselectionPrelGroupeDeDestBoutonActiver"
        sbselectionPrelGroupeDeDestBoutonActiver.Size = New System.Drawing.Size(87, 29)
        sbselectionPrelGroupeDeDestBoutonActiver.StyleController = lcselectionPrelGroupeDeDest
        sbselectionPrelGroupeDeDestBoutonActiver.TabIndex = 7
        sbselectionPrelGroupeDeDestBoutonActiver.Text = "Activer"

        '
        'teselectionPrelGroupeDeDestCodeDestinataireMax
        '
        teselectionPrelGroupeDeDestCodeDestinataireMax.AutoriserCaractEspace = True
        ' The four range boxes are ControlUtil.TextboxAlphaNum instances with identical
        ' character-filter flags and an empty AutoriserCaractSpeciaux array (New String(-1) {} has
        ' zero elements). They differ only in position, size, tab index and the length limit set
        ' in Properties.MaxLength.
        teselectionPrelGroupeDeDestCodeDestinataireMax.AutoriserCaractNonAlphaNum = True
        teselectionPrelGroupeDeDestCodeDestinataireMax.AutoriserCaractNonAlphaNumSEPA = False
        teselectionPrelGroupeDeDestCodeDestinataireMax.AutoriserCaractSpeciaux = New String(-1) {}
        teselectionPrelGroupeDeDestCodeDestinataireMax.CharacterCasing = "1"
        teselectionPrelGroupeDeDestCodeDestinataireMax.Location = New System.Drawing.Point(485, 35)
        teselectionPrelGroupeDeDestCodeDestinataireMax.MaxLength = 0
        teselectionPrelGroupeDeDestCodeDestinataireMax.Name = "teselectionPrelGroupeDeDestCodeDestinataireMax"
        teselectionPrelGroupeDeDestCodeDestinataireMax.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        ' Properties.CharacterCasing Upper makes the editor convert typed letters to upper case,
        ' so a bound typed as "abc" is held as "ABC".
        teselectionPrelGroupeDeDestCodeDestinataireMax.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        ' Properties.MaxLength caps the code boxes at 20 characters and the name boxes at 24,
        ' while the wrapper's own MaxLength is left at 0 on all four.
        teselectionPrelGroupeDeDestCodeDestinataireMax.Properties.MaxLength = 20
        teselectionPrelGroupeDeDestCodeDestinataireMax.ReadOnlyTexte = False
        teselectionPrelGroupeDeDestCodeDestinataireMax.Size = New System.Drawing.Size(141, 20)
        teselectionPrelGroupeDeDestCodeDestinataireMax.StyleController = lcselectionPrelGroupeDeDest
        teselectionPrelGroupeDeDestCodeDestinataireMax.TabIndex = 3
        teselectionPrelGroupeDeDestCodeDestinataireMax.TextAlign = ""

        '
        'teselectionPrelGroupeDeDestCodeDestinataireMin
        '
        teselectionPrelGroupeDeDestCodeDestinataireMin.AutoriserCaractEspace = True
        teselectionPrelGroupeDeDestCodeDestinataireMin.AutoriserCaractNonAlphaNum = True
        teselectionPrelGroupeDeDestCodeDestinataireMin.AutoriserCaractNonAlphaNumSEPA = False
        teselectionPrelGroupeDeDestCodeDestinataireMin.AutoriserCaractSpeciaux = New String(-1) {}
        teselectionPrelGroupeDeDestCodeDestinataireMin.CharacterCasing = "1"
        teselectionPrelGroupeDeDestCodeDestinataireMin.Location = New System.Drawing.Point(317, 35)
        teselectionPrelGroupeDeDestCodeDestinataireMin.MaxLength = 0
        teselectionPrelGroupeDeDestCodeDestinataireMin.Name = "teselectionPrelGroupeDeDestCodeDestinataireMin"
        teselectionPrelGroupeDeDestCodeDestinataireMin.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        teselectionPrelGroupeDeDestCodeDestinataireMin.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        teselectionPrelGroupeDeDestCodeDestinataireMin.Properties.MaxLength = 20
        teselectionPrelGroupeDeDestCodeDestinataireMin.ReadOnlyTexte = False
        teselectionPrelGroupeDeDestCodeDestinataireMin.Size = New System.Drawing.Size(147, 20)
        teselectionPrelGroupeDeDestCodeDestinataireMin.StyleController = lcselectionPrelGroupeDeDest
        teselectionPrelGroupeDeDestCodeDestinataireMin.TabIndex = 2
        teselectionPrelGroupeDeDestCodeDestinataireMin.TextAlign = ""

        '
        'teselectionPrelGroupeDeDestNomMax
        '
        teselectionPrelGroupeDeDestNomMax.AutoriserCaractEspace = True
        teselectionPrelGroupeDeDestNomMax.AutoriserCaractNonAlphaNum = True
        teselectionPrelGroupeDeDestNomMax.AutoriserCaractNonAlphaNumSEPA = False
        teselectionPrelGroupeDeDestNomMax.AutoriserCaractSpeciaux = New String(-1) {}
        teselectionPrelGroupeDeDestNomMax.CharacterCasing = "1"
        teselectionPrelGroupeDeDestNomMax.Location = New System.Drawing.Point(485, 66)
        teselectionPrelGroupeDeDestNomMax.MaxLength = 0
        teselectionPrelGroupeDeDestNomMax.Name = "teselectionPrelGroupeDeDestNomMax"
        teselectionPrelGroupeDeDestNomMax.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        teselectionPrelGroupeDeDestNomMax.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        teselectionPrelGroupeDeDestNomMax.Properties.MaxLength = 24
        teselectionPrelGroupeDeDestNomMax.ReadOnlyTexte = False
        teselectionPrelGroupeDeDestNomMax.Size = New System.Drawing.Size(141, 20)
        teselectionPrelGroupeDeDestNomMax.StyleController = lcselectionPrelGroupeDeDest
        teselectionPrelGroupeDeDestNomMax.TabIndex = 5
        teselectionPrelGroupeDeDestNomMax.TextAlign = ""

        '
        'teselectionPrelGroupeDeDestNomMin
        '
        teselectionPrelGroupeDeDestNomMin.AutoriserCaractEspace = True
        teselectionPrelGroupeDeDestNomMin.AutoriserCaractNonAlphaNum = True
        teselectionPrelGroupeDeDestNomMin.AutoriserCaractNonAlphaNumSEPA = False
        teselectionPrelGroupeDeDestNomMin.AutoriserCaractSpeciaux = New String(-1) {}
        teselectionPrelGroupeDeDestNomMin.CharacterCasing = "1"
        teselectionPrelGroupeDeDestNomMin.Location = New System.Drawing.Point(317, 66)
        teselectionPrelGroupeDeDestNomMin.MaxLength = 0
        teselectionPrelGroupeDeDestNomMin.Name = "teselectionPrelGroupeDeDestNomMin"
        teselectionPrelGroupeDeDestNomMin.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        teselectionPrelGroupeDeDestNomMin.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        teselectionPrelGroupeDeDestNomMin.Properties.MaxLength = 24
        teselectionPrelGroupeDeDestNomMin.ReadOnlyTexte = False
        teselectionPrelGroupeDeDestNomMin.Size = New System.Drawing.Size(147, 20)
        teselectionPrelGroupeDeDestNomMin.StyleController = lcselectionPrelGroupeDeDest
        teselectionPrelGroupeDeDestNomMin.TabIndex = 4
        teselectionPrelGroupeDeDestNomMin.TextAlign = ""

        '
        'cboselectionPrelGroupeDeDestSelectionnezUnGroupe
        '
        cboselectionPrelGroupeDeDestSelectionnezUnGroupe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ' DropDownList restricts the combo to entries from its list, so the user cannot type a
        ' group name. Since this method adds no items, the list is empty when the panel is first
        ' built.
        cboselectionPrelGroupeDeDestSelectionnezUnGroupe.DropDownWidth = 170
        cboselectionPrelGroupeDeDestSelectionnezUnGroupe.FormattingEnabled = False
        cboselectionPrelGroupeDeDestSelectionnezUnGroupe.Location = New System.Drawing.Point(5, 25)
        cboselectionPrelGroupeDeDestSelectionnezUnGroupe.Name = "cboselectionPrelGroupeDeDestSelectionnezUnGroupe"
        cboselectionPrelGroupeDeDestSelectionnezUnGroupe.Size = New System.Drawing.Size(187, 21)
        cboselectionPrelGroupeDeDestSelectionnezUnGroupe.TabIndex = 1

        '
        'lcgselectionPrelGroupeDeDest
        '
        lcgselectionPrelGroupeDeDest.CustomizationFormText = "LayoutControlGroup29"
        ' Root draws no border or caption and adds 5 pixels of top padding. Its four items tile
        ' the 1124x130 area: the drop-down item at x 0, width 207; the search group at x 207,
        ' width 527, height 118; spacer esiselectionPrelGroupeDeDest2 under it at y 118, height 12
        ' (118 + 12 = 130); and esiselectionPrelGroupeDeDest1 at x 734 (207 + 527), width 390 (734
        ' + 390 = 1124). Changing one width means adjusting the items beside it so the totals
        ' still match.
        lcgselectionPrelGroupeDeDest.GroupBordersVisible = False
        lcgselectionPrelGroupeDeDest.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciselectionPrelGroupeDeDestSelectionnezUnGroupe, esiselectionPrelGroupeDeDest2, esiselectionPrelGroupeDeDest1, lcgselectionPrelGroupeDeDestRechercherVosDestinataires})
        lcgselectionPrelGroupeDeDest.Location = New System.Drawing.Point(0, 0)
        lcgselectionPrelGroupeDeDest.Name = "Root"
        lcgselectionPrelGroupeDeDest.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 5, 0)
        lcgselectionPrelGroupeDeDest.Size = New System.Drawing.Size(1124, 130)
        lcgselectionPrelGroupeDeDest.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgselectionPrelGroupeDeDest.Text = "Root"
        lcgselectionPrelGroupeDeDest.TextVisible = False

        '
        'lciselectionPrelGroupeDeDestSelectionnezUnGroupe
        '
        lciselectionPrelGroupeDeDestSelectionnezUnGroupe.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' UseFont True is what lets the bold Tahoma font above apply to the caption; without it
        ' the item keeps the layout control's default caption font.
        lciselectionPrelGroupeDeDestSelectionnezUnGroupe.AppearanceItemCaption.Options.UseFont = True
        lciselectionPrelGroupeDeDestSelectionnezUnGroupe.Control = cboselectionPrelGroupeDeDestSelectionnezUnGroupe
        lciselectionPrelGroupeDeDestSelectionnezUnGroupe.CustomizationFormText = "Sélectionnez un groupe"
        lciselectionPrelGroupeDeDestSelectionnezUnGroupe.Location = New System.Drawing.Point(0, 0)
        lciselectionPrelGroupeDeDestSelectionnezUnGroupe.MinSize = New System.Drawing.Size(121, 51)
        ' Several Name strings in this method differ from their field names, so any code that
        ' looks up an item by Name must use the string set here.
        lciselectionPrelGroupeDeDestSelectionnezUnGroupe.Name = "lciselectionVirementGroupeDeBenefSelectionnezUnGroupe"
        lciselectionPrelGroupeDeDestSelectionnezUnGroupe.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 15, 0, 5)
        lciselectionPrelGroupeDeDestSelectionnezUnGroupe.Size = New System.Drawing.Size(207, 130)
        ' Custom size constraints with MinSize 121x51 let this item shrink no further than that.
        ' Its Size of 207x130 makes it span the full height of Root beside the search group.
        lciselectionPrelGroupeDeDestSelectionnezUnGroupe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionPrelGroupeDeDestSelectionnezUnGroupe.Text = "Sélectionnez un groupe"
        ' CustomSize alignment with TextLocation Top puts "Sélectionnez un groupe" above the combo
        ' box, in a fixed 50x20 caption area 5 pixels from the control. The right padding of 15
        ' separates it from the search group.
        lciselectionPrelGroupeDeDestSelectionnezUnGroupe.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        lciselectionPrelGroupeDeDestSelectionnezUnGroupe.TextLocation = DevExpress.Utils.Locations.Top
        lciselectionPrelGroupeDeDestSelectionnezUnGroupe.TextSize = New System.Drawing.Size(50, 20)
        lciselectionPrelGroupeDeDestSelectionnezUnGroupe.TextToControlDistance = 5

        '
        'esiselectionPrelGroupeDeDest2
        '
        esiselectionPrelGroupeDeDest2.CustomizationFormText = "esiselectionVirementGroupeDeBenef1"
        ' Spacers carry no control. Custom constraints with MinSize 1x1 let them shrink almost to
        ' nothing, so they absorb the space left around the fixed-size items.
        esiselectionPrelGroupeDeDest2.Location = New System.Drawing.Point(207, 118)
        esiselectionPrelGroupeDeDest2.MinSize = New System.Drawing.Size(1, 1)
        esiselectionPrelGroupeDeDest2.Name = "esiselectionVirementGroupeDeBenef1"
        esiselectionPrelGroupeDeDest2.Size = New System.Drawing.Size(527, 12)
        esiselectionPrelGroupeDeDest2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionPrelGroupeDeDest2.Text = "esiselectionVirementGroupeDeBenef1"
        esiselectionPrelGroupeDeDest2.TextSize = New System.Drawing.Size(0, 0)

        '
        'esiselectionPrelGroupeDeDest1
        '
        esiselectionPrelGroupeDeDest1.CustomizationFormText = "esiselectionVirementGroupeDeBenef2"
        esiselectionPrelGroupeDeDest1.Location = New System.Drawing.Point(734, 0)
        esiselectionPrelGroupeDeDest1.MinSize = New System.Drawing.Size(1, 1)
        esiselectionPrelGroupeDeDest1.Name = "esiselectionVirementGroupeDeBenef2"
        esiselectionPrelGroupeDeDest1.Size = New System.Drawing.Size(390, 130)
        esiselectionPrelGroupeDeDest1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionPrelGroupeDeDest1.Text = "esiselectionVirementGroupeDeBenef2"
        esiselectionPrelGroupeDeDest1.TextSize = New System.Drawing.Size(0, 0)

        '
        'lcgselectionPrelGroupeDeDestRechercherVosDestinataires
        '
        lcgselectionPrelGroupeDeDestRechercherVosDestinataires.CustomizationFormText = "Recherchez vos bénéficiaires"
        ' ExpandButtonVisible puts a button after the group caption with which the user can
        ' collapse or expand the search fields. The caption shown comes from Text, not from
        ' CustomizationFormText.
        lcgselectionPrelGroupeDeDestRechercherVosDestinataires.ExpandButtonLocation = DevExpress.Utils.GroupElementLocation.AfterText
        lcgselectionPrelGroupeDeDestRechercherVosDestinataires.ExpandButtonVisible = True
        ' The six items tile the group in rows. The first row holds code from (x 0, width 250),
        ' code to (x 250, width 162) and the button (x 412, width 91), so 250 + 162 + 91 = 503.
        ' The second row at y 31 repeats the range pattern for names. The check-box row starts at
        ' y 62, is 503 wide and 22 high, so the rows end at 31 + 31 + 22 = 84.
        lcgselectionPrelGroupeDeDestRechercherVosDestinataires.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciselectionPrelGroupeCodeDestinataireMin, lciselectionPrelGroupeCodeDestinataireMax, lciselectionPrelGroupeBoutonActiver, lciselectionPrelGroupeNomMax, lciselectionPrelGroupeNomMin, lciselectionPrelGroupeDeDestAfficherPrelAuto})
        lcgselectionPrelGroupeDeDestRechercherVosDestinataires.Location = New System.Drawing.Point(207, 0)
        lcgselectionPrelGroupeDeDestRechercherVosDestinataires.Name = "lcgselectionVirementGroupeDeBenefRechercherVosBenef"
        lcgselectionPrelGroupeDeDestRechercherVosDestinataires.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcgselectionPrelGroupeDeDestRechercherVosDestinataires.Size = New System.Drawing.Size(527, 118)
        lcgselectionPrelGroupeDeDestRechercherVosDestinataires.Text = "Rechercher vos destinataires"

        '
        'lciselectionPrelGroupeCodeDestinataireMin
        '
        lciselectionPrelGroupeCodeDestinataireMin.Control = teselectionPrelGroupeDeDestCodeDestinataireMin
        lciselectionPrelGroupeCodeDestinataireMin.CustomizationFormText = "Code bénéficiaire :"
        lciselectionPrelGroupeCodeDestinataireMin.Location = New System.Drawing.Point(0, 0)
        lciselectionPrelGroupeCodeDestinataireMin.MaxSize = New System.Drawing.Size(250, 31)
        ' MinSize equal to MaxSize (250x31) with Custom constraints pins the "from" items to a
        ' fixed size. Both "from" items use the same 92-pixel text width, which keeps the code box
        ' and the name box aligned in one column.
        lciselectionPrelGroupeCodeDestinataireMin.MinSize = New System.Drawing.Size(250, 31)
        lciselectionPrelGroupeCodeDestinataireMin.Name = "lciselectionVirementGroupeDeBenefCodeBeneficiaireMin"
        lciselectionPrelGroupeCodeDestinataireMin.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 5, 5, 5)
        lciselectionPrelGroupeCodeDestinataireMin.Size = New System.Drawing.Size(250, 31)
        lciselectionPrelGroupeCodeDestinataireMin.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionPrelGroupeCodeDestinataireMin.Text = "Code destinataire :"
        lciselectionPrelGroupeCodeDestinataireMin.TextSize = New System.Drawing.Size(92, 13)

        '
        'lciselectionPrelGroupeCodeDestinataireMax
        '
        lciselectionPrelGroupeCodeDestinataireMax.Control = teselectionPrelGroupeDeDestCodeDestinataireMax
        lciselectionPrelGroupeCodeDestinataireMax.CustomizationFormText = "à"
        lciselectionPrelGroupeCodeDestinataireMax.Location = New System.Drawing.Point(250, 0)
        lciselectionPrelGroupeCodeDestinataireMax.MaxSize = New System.Drawing.Size(162, 31)
        lciselectionPrelGroupeCodeDestinataireMax.MinSize = New System.Drawing.Size(162, 31)
        lciselectionPrelGroupeCodeDestinataireMax.Name = "lciselectionVirementGroupeDeBenefCodeBeneficiaireMax"
        lciselectionPrelGroupeCodeDestinataireMax.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        lciselectionPrelGroupeCodeDestinataireMax.Size = New System.Drawing.Size(162, 31)
        lciselectionPrelGroupeCodeDestinataireMax.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionPrelGroupeCodeDestinataireMax.Text = "à"
        ' AutoSize text alignment lets the "à" label take only its own 6-pixel width plus 5 pixels
        ' to the box, instead of the 92 pixels reserved by the "from" labels.
        lciselectionPrelGroupeCodeDestinataireMax.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        lciselectionPrelGroupeCodeDestinataireMax.TextSize = New System.Drawing.Size(6, 13)
        lciselectionPrelGroupeCodeDestinataireMax.TextToControlDistance = 5

        '
        'lciselectionPrelGroupeBoutonActiver
        '
        lciselectionPrelGroupeBoutonActiver.Control = sbselectionPrelGroupeDeDestBoutonActiver
        lciselectionPrelGroupeBoutonActiver.CustomizationFormText = "lciselectionVirementGroupeDeBenefBoutonActiver"
        lciselectionPrelGroupeBoutonActiver.Location = New System.Drawing.Point(412, 0)
        lciselectionPrelGroupeBoutonActiver.MaxSize = New System.Drawing.Size(91, 33)
        lciselectionPrelGroupeBoutonActiver.MinSize = New System.Drawing.Size(91, 33)
        lciselectionPrelGroupeBoutonActiver.Name = "lciselectionVirementGroupeDeBenefBoutonActiver"
        ' The item's height of 62 equals two rows of 31, so the button sits beside both the code
        ' and the name ranges. Its caption is hidden with a zero text distance, leaving the whole
        ' item to the button.
        lciselectionPrelGroupeBoutonActiver.Size = New System.Drawing.Size(91, 62)
        lciselectionPrelGroupeBoutonActiver.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionPrelGroupeBoutonActiver.Text = "lciselectionVirementGroupeDeBenefBoutonActiver"
        lciselectionPrelGroupeBoutonActiver.TextSize = New System.Drawing.Size(0, 0)
        lciselectionPrelGroupeBoutonActiver.TextToControlDistance = 0
        lciselectionPrelGroupeBoutonActiver.TextVisible = False

        '
        'lciselectionPrelGroupeNomMax
        '
        lciselectionPrelGroupeNomMax.Control = teselectionPrelGroupeDeDestNomMax
        lciselectionPrelGroupeNomMax.CustomizationFormText = "à"
        lciselectionPrelGroupeNomMax.Location = New System.Drawing.Point(250, 31)
        lciselectionPrelGroupeNomMax.MaxSize = New System.Drawing.Size(162, 31)
        lciselectionPrelGroupeNomMax.MinSize = New System.Drawing.Size(162, 31)
        lciselectionPrelGroupeNomMax.Name = "lciselectionVirementGroupeDeBenefNomMax"
        lciselectionPrelGroupeNomMax.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        lciselectionPrelGroupeNomMax.Size = New System.Drawing.Size(162, 31)
        lciselectionPrelGroupeNomMax.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionPrelGroupeNomMax.Text = "à"
        lciselectionPrelGroupeNomMax.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        lciselectionPrelGroupeNomMax.TextSize = New System.Drawing.Size(6, 13)
        lciselectionPrelGroupeNomMax.TextToControlDistance = 5

        '
        'lciselectionPrelGroupeNomMin
        '
        lciselectionPrelGroupeNomMin.Control = teselectionPrelGroupeDeDestNomMin
        lciselectionPrelGroupeNomMin.CustomizationFormText = "Nom :"
        lciselectionPrelGroupeNomMin.Location = New System.Drawing.Point(0, 31)
        lciselectionPrelGroupeNomMin.MaxSize = New System.Drawing.Size(250, 31)
        lciselectionPrelGroupeNomMin.MinSize = New System.Drawing.Size(250, 31)
        lciselectionPrelGroupeNomMin.Name = "lciselectionVirementGroupeDeBenefNomMin"
        lciselectionPrelGroupeNomMin.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 5, 5, 5)
        ' ShowInCustomizationForm False keeps this item out of the list shown in the layout
        ' customization form.
        lciselectionPrelGroupeNomMin.ShowInCustomizationForm = False
        lciselectionPrelGroupeNomMin.Size = New System.Drawing.Size(250, 31)
        lciselectionPrelGroupeNomMin.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionPrelGroupeNomMin.Text = "Nom :"
        lciselectionPrelGroupeNomMin.TextSize = New System.Drawing.Size(92, 13)

        '
        'lciselectionPrelGroupeDeDestAfficherPrelAuto
        '
        lciselectionPrelGroupeDeDestAfficherPrelAuto.Control = ceselectionPrelGroupeDeDestAfficherPrelAuto
        lciselectionPrelGroupeDeDestAfficherPrelAuto.CustomizationFormText = "lciselectionPrelGroupeDeDestAfficherPrelAuto"
        lciselectionPrelGroupeDeDestAfficherPrelAuto.Location = New System.Drawing.Point(0, 62)
        lciselectionPrelGroupeDeDestAfficherPrelAuto.Name = "lciselectionPrelGroupeDeDestAfficherPrelAuto"
        lciselectionPrelGroupeDeDestAfficherPrelAuto.Size = New System.Drawing.Size(503, 22)
        lciselectionPrelGroupeDeDestAfficherPrelAuto.Text = "lciselectionPrelGroupeDeDestAfficherPrelAuto"
        lciselectionPrelGroupeDeDestAfficherPrelAuto.TextSize = New System.Drawing.Size(0, 0)
        lciselectionPrelGroupeDeDestAfficherPrelAuto.TextToControlDistance = 0
        ' The item's caption is hidden because the check box displays its own caption text.
        lciselectionPrelGroupeDeDestAfficherPrelAuto.TextVisible = False

        '
        'pcselectionPrelGroupeDeDest
        '
        pcselectionPrelGroupeDeDest.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The panel has no border and fills kpSelection_43, and the layout control fills the
        ' panel, so the search area takes the host's whole client area.
        pcselectionPrelGroupeDeDest.Controls.Add(lcselectionPrelGroupeDeDest)
        pcselectionPrelGroupeDeDest.Dock = System.Windows.Forms.DockStyle.Fill
        pcselectionPrelGroupeDeDest.Location = New System.Drawing.Point(0, 0)
        pcselectionPrelGroupeDeDest.Name = "pcselectionPrelGroupeDeDest"
        pcselectionPrelGroupeDeDest.Size = New System.Drawing.Size(1124, 130)
        pcselectionPrelGroupeDeDest.TabIndex = 11
        ' Attaching the panel to kpSelection_43 is the step that places the whole search area
        ' inside the main form. It happens only after every child has been configured.
        gfrmMainForm.kpSelection_43.Controls.Add(pcselectionPrelGroupeDeDest)

        ' The EndInit calls run in the same order as the BeginInit calls. The layout control
        ' resumes with False, applying its pending settings without forcing an immediate layout
        ' pass.
        CType(lcselectionPrelGroupeDeDest, System.ComponentModel.ISupportInitialize).EndInit()
        lcselectionPrelGroupeDeDest.ResumeLayout(False)
        CType(ceselectionPrelGroupeDeDestAfficherPrelAuto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(teselectionPrelGroupeDeDestCodeDestinataireMax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(teselectionPrelGroupeDeDestCodeDestinataireMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(teselectionPrelGroupeDeDestNomMax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(teselectionPrelGroupeDeDestNomMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgselectionPrelGroupeDeDest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionPrelGroupeDeDestSelectionnezUnGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionPrelGroupeDeDest2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionPrelGroupeDeDest1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgselectionPrelGroupeDeDestRechercherVosDestinataires, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionPrelGroupeCodeDestinataireMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionPrelGroupeCodeDestinataireMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionPrelGroupeBoutonActiver, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionPrelGroupeNomMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionPrelGroupeNomMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionPrelGroupeDeDestAfficherPrelAuto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcselectionPrelGroupeDeDest, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) on the panel and then on the host performs the layout deferred since
        ' the start. Resuming the host last lets it arrange its new child once, after the panel's
        ' own layout is settled.
        pcselectionPrelGroupeDeDest.ResumeLayout(True)
        gfrmMainForm.kpSelection_43.ResumeLayout(True)
    End Sub


End Module
