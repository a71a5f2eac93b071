' Builds the selection strip for the "Prélèvements fournisseurs-groupes" search. The strip has a
' group drop-down on the left, then a collapsible box with a label field, a reference field and an
' Appliquer button, then filler space. Each control is created new and stored in variables
' declared outside this method, so another call replaces those references and adds another panel
' to gfrmMainForm.kpSelection_45. The work runs in order: create the objects, suspend
' initialization and layout, set properties and parent the controls, then end initialization and
' resume layout. The method fills no combo items and attaches no event handlers.
Imports System.Windows.Forms
Imports TurboDLL.SqlClient
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Base.ViewInfo
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.Skins
Imports DevExpress.LookAndFeel
Imports System.Data.SqlClient
Imports ClassImpression

Partial Module Recherche
#Region "Prélèvements fournisseurs-groupes"
    ''' <summary>
    ''' Takes no arguments and returns nothing; its only effect is on the outer variables and on the
    ''' main form's kpSelection_45 container, which must already exist because it is used without a
    ''' check.
    ''' </summary>
    Private Sub RechercheCreerPanelRecherchePREL_PRELEVEMENTS_GROUPES()

        ' The layout control hosts all four editors; its Root group, set below, decides where each
        ' one is drawn.
        lcselectionPrelPrelGroupes = New DevExpress.XtraLayout.LayoutControl

        sbselectionPrelPrelGroupesBoutonAppliquer = New DevExpress.XtraEditors.SimpleButton

        ' Both text fields get the same TextboxAlphaNum settings except location, tab index and
        ' Properties.MaxLength.
        teselectionPrelPrelGroupesLibelle = New ControlUtil.TextboxAlphaNum
        teselectionPrelPrelGroupesReference = New ControlUtil.TextboxAlphaNum

        ' The group picker is a Krypton combo rather than a DevExpress editor, so it is given no
        ' StyleController below and keeps its own look.
        cboselectionPrelPrelGroupesGroupe = New ComponentFactory.Krypton.Toolkit.KryptonComboBox

        ' Item tree built below: the root group holds the group-picker item, two empty spaces and
        ' the nested "Rubriques communes" group, which in turn holds the label, button and
        ' reference items.
        lcgselectionPrelPrelGroupes = New DevExpress.XtraLayout.LayoutControlGroup

        ' Layout item that carries only the combo; the other root items are placed to its right.
        lciselectionPrelPrelGroupesSelectionnezUnGroupe = New DevExpress.XtraLayout.LayoutControlItem
        esiselectionPrelPrelGroupes2 = New DevExpress.XtraLayout.EmptySpaceItem
        esiselectionPrelPrelGroupes1 = New DevExpress.XtraLayout.EmptySpaceItem

        lcgselectionPrelPrelGroupesRubriquesCommunes = New DevExpress.XtraLayout.LayoutControlGroup

        lciselectionPrelPrelGroupesLibelle = New DevExpress.XtraLayout.LayoutControlItem
        lciselectionPrelPrelGroupesBoutonAppliquer = New DevExpress.XtraLayout.LayoutControlItem
        lciselectionPrelPrelGroupesReference = New DevExpress.XtraLayout.LayoutControlItem

        ' Outer panel that wraps the docked layout control; it is what ends up in kpSelection_45.
        pcselectionPrelPrelGroupes = New DevExpress.XtraEditors.PanelControl

        ' BeginInit and SuspendLayout keep each component from reacting to partial property
        ' changes while the settings below are applied. Each call is matched by an EndInit or
        ' ResumeLayout at the end, and dropping one side leaves that component in the initializing
        ' or suspended state.
        CType(lcselectionPrelPrelGroupes, System.ComponentModel.ISupportInitialize).BeginInit()
        lcselectionPrelPrelGroupes.SuspendLayout()
        CType(teselectionPrelPrelGroupesLibelle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(teselectionPrelPrelGroupesReference.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgselectionPrelPrelGroupes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionPrelPrelGroupesSelectionnezUnGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionPrelPrelGroupes2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionPrelPrelGroupes1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgselectionPrelPrelGroupesRubriquesCommunes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionPrelPrelGroupesLibelle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionPrelPrelGroupesBoutonAppliquer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionPrelPrelGroupesReference, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcselectionPrelPrelGroupes, System.ComponentModel.ISupportInitialize).BeginInit()
        pcselectionPrelPrelGroupes.SuspendLayout()
        ' The destination container is suspended too, so adding the panel at the end leads to one
        ' layout pass rather than several.
        gfrmMainForm.kpSelection_45.SuspendLayout()
        '
        'lcselectionPrelPrelGroupes
        '
        lcselectionPrelPrelGroupes.AllowCustomizationMenu = False
        ' Editors become children of the layout control before the layout items below refer to
        ' them through their Control property.
        lcselectionPrelPrelGroupes.Controls.Add(sbselectionPrelPrelGroupesBoutonAppliquer)
        lcselectionPrelPrelGroupes.Controls.Add(teselectionPrelPrelGroupesLibelle)
        lcselectionPrelPrelGroupes.Controls.Add(teselectionPrelPrelGroupesReference)
        lcselectionPrelPrelGroupes.Controls.Add(cboselectionPrelPrelGroupesGroupe)
        ' With Dock Fill, the Location and Size given next only hold until the parent sizes the
        ' control; 1131×98 is the baseline that the item sizes below add up to.
        lcselectionPrelPrelGroupes.Dock = System.Windows.Forms.DockStyle.Fill
        lcselectionPrelPrelGroupes.Location = New System.Drawing.Point(0, 0)
        lcselectionPrelPrelGroupes.Name = "lcselectionPrelPrelGroupes"
        lcselectionPrelPrelGroupes.Root = lcgselectionPrelPrelGroupes
        lcselectionPrelPrelGroupes.Size = New System.Drawing.Size(1131, 98)
        lcselectionPrelPrelGroupes.TabIndex = 4
        lcselectionPrelPrelGroupes.Text = "lcselectionPrelPrelGroupes"
        ' Auto tab order is off, so Tab follows the TabIndex values set on the controls: combo 1,
        ' Libellé 2, Référence 3, then the button at 109.
        lcselectionPrelPrelGroupes.OptionsFocus.EnableAutoTabOrder = False
        '
        'sbselectionPrelPrelGroupesBoutonAppliquer
        '
        sbselectionPrelPrelGroupesBoutonAppliquer.Location = New System.Drawing.Point(472, 32)
        sbselectionPrelPrelGroupesBoutonAppliquer.Name = "sbselectionPrelPrelGroupesBoutonAppliquer"
        sbselectionPrelPrelGroupesBoutonAppliquer.Size = New System.Drawing.Size(87, 29)
        ' StyleController makes the button and both text fields take their appearance from the
        ' layout control.
        sbselectionPrelPrelGroupesBoutonAppliquer.StyleController = lcselectionPrelPrelGroupes
        sbselectionPrelPrelGroupesBoutonAppliquer.TabIndex = 109
        sbselectionPrelPrelGroupesBoutonAppliquer.Text = "Appliquer"
        '
        'teselectionPrelPrelGroupesLibelle
        '
        teselectionPrelPrelGroupesLibelle.AutoriserCaractEspace = True
        teselectionPrelPrelGroupesLibelle.AutoriserCaractNonAlphaNum = True
        teselectionPrelPrelGroupesLibelle.AutoriserCaractNonAlphaNumSEPA = False
        teselectionPrelPrelGroupesLibelle.AutoriserCaractSpeciaux = New String(-1) {}
        teselectionPrelPrelGroupesLibelle.CharacterCasing = "1"
        teselectionPrelPrelGroupesLibelle.Location = New System.Drawing.Point(283, 35)
        teselectionPrelPrelGroupesLibelle.MaxLength = 0
        teselectionPrelPrelGroupesLibelle.Name = "teselectionPrelPrelGroupesLibelle"
        teselectionPrelPrelGroupesLibelle.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        ' The DevExpress casing setting converts entered text to upper case; the reference field
        ' below does the same.
        teselectionPrelPrelGroupesLibelle.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        ' The input limit DevExpress enforces is Properties.MaxLength: 31 characters here and 12
        ' for the reference field. The control-level MaxLength of 0 is a separate property.
        teselectionPrelPrelGroupesLibelle.Properties.MaxLength = 31
        teselectionPrelPrelGroupesLibelle.ReadOnlyTexte = False
        teselectionPrelPrelGroupesLibelle.Size = New System.Drawing.Size(182, 20)
        teselectionPrelPrelGroupesLibelle.StyleController = lcselectionPrelPrelGroupes
        teselectionPrelPrelGroupesLibelle.TabIndex = 2
        teselectionPrelPrelGroupesLibelle.TextAlign = ""
        '
        'teselectionPrelPrelGroupesReference
        '
        teselectionPrelPrelGroupesReference.AutoriserCaractEspace = True
        teselectionPrelPrelGroupesReference.AutoriserCaractNonAlphaNum = True
        teselectionPrelPrelGroupesReference.AutoriserCaractNonAlphaNumSEPA = False
        teselectionPrelPrelGroupesReference.AutoriserCaractSpeciaux = New String(-1) {}
        teselectionPrelPrelGroupesReference.CharacterCasing = "1"
        teselectionPrelPrelGroupesReference.Location = New System.Drawing.Point(283, 66)
        teselectionPrelPrelGroupesReference.MaxLength = 0
        teselectionPrelPrelGroupesReference.Name = "teselectionPrelPrelGroupesReference"
        teselectionPrelPrelGroupesReference.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        teselectionPrelPrelGroupesReference.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        teselectionPrelPrelGroupesReference.Properties.MaxLength = 12
        teselectionPrelPrelGroupesReference.ReadOnlyTexte = False
        teselectionPrelPrelGroupesReference.Size = New System.Drawing.Size(182, 20)
        teselectionPrelPrelGroupesReference.StyleController = lcselectionPrelPrelGroupes
        teselectionPrelPrelGroupesReference.TabIndex = 3
        teselectionPrelPrelGroupesReference.TextAlign = ""
        '
        'cboselectionPrelPrelGroupesGroupe
        '
        cboselectionPrelPrelGroupesGroupe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cboselectionPrelPrelGroupesGroupe.DropDownWidth = 170
        cboselectionPrelPrelGroupesGroupe.FormattingEnabled = False
        cboselectionPrelPrelGroupesGroupe.Location = New System.Drawing.Point(5, 25)
        cboselectionPrelPrelGroupesGroupe.Name = "cboselectionPrelPrelGroupesGroupe"
        cboselectionPrelPrelGroupesGroupe.Size = New System.Drawing.Size(188, 21)
        cboselectionPrelPrelGroupesGroupe.TabIndex = 1
        '
        'lcgselectionPrelPrelGroupes
        '
        lcgselectionPrelPrelGroupes.CustomizationFormText = "LayoutControlGroup29"
        ' Hidden borders and a hidden caption make the root group itself invisible, so only its
        ' items are drawn.
        lcgselectionPrelPrelGroupes.GroupBordersVisible = False
        lcgselectionPrelPrelGroupes.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciselectionPrelPrelGroupesSelectionnezUnGroupe, _
                esiselectionPrelPrelGroupes2, esiselectionPrelPrelGroupes1, lcgselectionPrelPrelGroupesRubriquesCommunes})
        lcgselectionPrelPrelGroupes.Location = New System.Drawing.Point(0, 0)
        lcgselectionPrelPrelGroupes.Name = "Root"
        ' Padding order is left, right, top, bottom, so the root leaves a 5-pixel gap above its
        ' items and none at the sides.
        lcgselectionPrelPrelGroupes.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 5, 0)
        lcgselectionPrelPrelGroupes.Size = New System.Drawing.Size(1131, 98)
        lcgselectionPrelPrelGroupes.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgselectionPrelPrelGroupes.Text = "Root"
        lcgselectionPrelPrelGroupes.TextVisible = False
        '
        'lciselectionPrelPrelGroupesSelectionnezUnGroupe
        '
        lciselectionPrelPrelGroupesSelectionnezUnGroupe.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciselectionPrelPrelGroupesSelectionnezUnGroupe.AppearanceItemCaption.Options.UseFont = True
        lciselectionPrelPrelGroupesSelectionnezUnGroupe.Control = cboselectionPrelPrelGroupesGroupe
        lciselectionPrelPrelGroupesSelectionnezUnGroupe.CustomizationFormText = "Sélectionnez un groupe"
        lciselectionPrelPrelGroupesSelectionnezUnGroupe.Location = New System.Drawing.Point(0, 0)
        lciselectionPrelPrelGroupesSelectionnezUnGroupe.MinSize = New System.Drawing.Size(121, 51)
        ' This item's Name string differs from its variable name; anything that finds layout items
        ' by Name has to use the string given here.
        lciselectionPrelPrelGroupesSelectionnezUnGroupe.Name = "lciselectionVirementGroupeDeBenefSelectionnezUnGroupe"
        lciselectionPrelPrelGroupesSelectionnezUnGroupe.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 15, 0, 5)
        lciselectionPrelPrelGroupesSelectionnezUnGroupe.Size = New System.Drawing.Size(208, 98)
        ' Custom size constraints let the MinSize given here, and MaxSize where one is set, bound
        ' the item instead of the default sizing.
        lciselectionPrelPrelGroupesSelectionnezUnGroupe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionPrelPrelGroupesSelectionnezUnGroupe.Text = "Sélectionnez un groupe"
        lciselectionPrelPrelGroupesSelectionnezUnGroupe.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        lciselectionPrelPrelGroupesSelectionnezUnGroupe.TextLocation = DevExpress.Utils.Locations.Top
        lciselectionPrelPrelGroupesSelectionnezUnGroupe.TextSize = New System.Drawing.Size(50, 20)
        lciselectionPrelPrelGroupesSelectionnezUnGroupe.TextToControlDistance = 5
        '
        'esiselectionPrelPrelGroupes2
        '
        esiselectionPrelPrelGroupes2.CustomizationFormText = "esiselectionVirementGroupeDeBenef1"
        ' Root geometry: group picker 0–208, Rubriques group 208–573 (208+365), wide filler
        ' 573–1131 (573+558). This 2-pixel strip at y 96 fills the space under the 96-pixel-high
        ' Rubriques group, so that column reaches the full height of 98.
        esiselectionPrelPrelGroupes2.Location = New System.Drawing.Point(208, 96)
        esiselectionPrelPrelGroupes2.MinSize = New System.Drawing.Size(1, 1)
        esiselectionPrelPrelGroupes2.Name = "esiselectionVirementGroupeDeBenef1"
        esiselectionPrelPrelGroupes2.Size = New System.Drawing.Size(365, 2)
        esiselectionPrelPrelGroupes2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionPrelPrelGroupes2.Text = "esiselectionVirementGroupeDeBenef1"
        esiselectionPrelPrelGroupes2.TextSize = New System.Drawing.Size(0, 0)
        '
        'esiselectionPrelPrelGroupes1
        '
        esiselectionPrelPrelGroupes1.CustomizationFormText = "esiselectionVirementGroupeDeBenef2"
        ' This filler has only a 1×1 minimum and no maximum, so it takes up the remaining width to
        ' the right of the fixed-size items.
        esiselectionPrelPrelGroupes1.Location = New System.Drawing.Point(573, 0)
        esiselectionPrelPrelGroupes1.MinSize = New System.Drawing.Size(1, 1)
        esiselectionPrelPrelGroupes1.Name = "esiselectionVirementGroupeDeBenef2"
        esiselectionPrelPrelGroupes1.Size = New System.Drawing.Size(558, 98)
        esiselectionPrelPrelGroupes1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionPrelPrelGroupes1.Text = "esiselectionVirementGroupeDeBenef2"
        esiselectionPrelPrelGroupes1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgselectionPrelPrelGroupesRubriquesCommunes
        '
        lcgselectionPrelPrelGroupesRubriquesCommunes.CustomizationFormText = "Recherchez vos bénéficiaires"
        ' The expand button sits after the caption and lets the user collapse this group, hiding
        ' the label, reference and button together.
        lcgselectionPrelPrelGroupesRubriquesCommunes.ExpandButtonLocation = DevExpress.Utils.GroupElementLocation.AfterText
        lcgselectionPrelPrelGroupesRubriquesCommunes.ExpandButtonVisible = True
        ' Inside this group the label item is at (0,0) and the reference item at (0,31), each
        ' 250×31, stacked in one column. The button item at x 250 is 62 high, so it spans both
        ' rows.
        lcgselectionPrelPrelGroupesRubriquesCommunes.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciselectionPrelPrelGroupesLibelle, _
                lciselectionPrelPrelGroupesBoutonAppliquer, lciselectionPrelPrelGroupesReference})
        lcgselectionPrelPrelGroupesRubriquesCommunes.Location = New System.Drawing.Point(208, 0)
        lcgselectionPrelPrelGroupesRubriquesCommunes.Name = "lcgselectionVirementGroupeDeBenefRechercherVosBenef"
        lcgselectionPrelPrelGroupesRubriquesCommunes.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcgselectionPrelPrelGroupesRubriquesCommunes.Size = New System.Drawing.Size(365, 96)
        lcgselectionPrelPrelGroupesRubriquesCommunes.Text = "Rubriques communes au groupe"
        '
        'lciselectionPrelPrelGroupesLibelle
        '
        lciselectionPrelPrelGroupesLibelle.Control = teselectionPrelPrelGroupesLibelle
        lciselectionPrelPrelGroupesLibelle.CustomizationFormText = "Code bénéficiaire :"
        lciselectionPrelPrelGroupesLibelle.Location = New System.Drawing.Point(0, 0)
        ' Equal MinSize and MaxSize fix the item at 250×31, so resizing the panel does not stretch
        ' this text field; the reference item below is fixed the same way.
        lciselectionPrelPrelGroupesLibelle.MaxSize = New System.Drawing.Size(250, 31)
        lciselectionPrelPrelGroupesLibelle.MinSize = New System.Drawing.Size(250, 31)
        lciselectionPrelPrelGroupesLibelle.Name = "lciselectionVirementGroupeDeBenefCodeBeneficiaireMin"
        lciselectionPrelPrelGroupesLibelle.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 5, 5, 5)
        lciselectionPrelPrelGroupesLibelle.Size = New System.Drawing.Size(250, 31)
        lciselectionPrelPrelGroupesLibelle.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionPrelPrelGroupesLibelle.Text = "Libellé :"
        lciselectionPrelPrelGroupesLibelle.TextSize = New System.Drawing.Size(57, 13)
        '
        'lciselectionPrelPrelGroupesBoutonAppliquer
        '
        lciselectionPrelPrelGroupesBoutonAppliquer.Control = sbselectionPrelPrelGroupesBoutonAppliquer
        lciselectionPrelPrelGroupesBoutonAppliquer.CustomizationFormText = "lciselectionVirementGroupeDeBenefBoutonActiver"
        ' The button's Location (472,32) and the text fields' (283,35) and (283,66) are overridden
        ' by the layout control, which places each control according to these item positions.
        lciselectionPrelPrelGroupesBoutonAppliquer.Location = New System.Drawing.Point(250, 0)
        lciselectionPrelPrelGroupesBoutonAppliquer.MaxSize = New System.Drawing.Size(91, 33)
        lciselectionPrelPrelGroupesBoutonAppliquer.MinSize = New System.Drawing.Size(91, 33)
        lciselectionPrelPrelGroupesBoutonAppliquer.Name = "lciselectionVirementGroupeDeBenefBoutonActiver"
        lciselectionPrelPrelGroupesBoutonAppliquer.Size = New System.Drawing.Size(91, 62)
        lciselectionPrelPrelGroupesBoutonAppliquer.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionPrelPrelGroupesBoutonAppliquer.Text = "lciselectionVirementGroupeDeBenefBoutonActiver"
        lciselectionPrelPrelGroupesBoutonAppliquer.TextSize = New System.Drawing.Size(0, 0)
        lciselectionPrelPrelGroupesBoutonAppliquer.TextToControlDistance = 0
        ' The caption is hidden, sized 0×0 and set with no gap to the control, so the whole item
        ' area goes to the button.
        lciselectionPrelPrelGroupesBoutonAppliquer.TextVisible = False
        '
        'lciselectionPrelPrelGroupesReference
        '
        lciselectionPrelPrelGroupesReference.Control = teselectionPrelPrelGroupesReference
        lciselectionPrelPrelGroupesReference.CustomizationFormText = "Nom :"
        lciselectionPrelPrelGroupesReference.Location = New System.Drawing.Point(0, 31)
        lciselectionPrelPrelGroupesReference.MaxSize = New System.Drawing.Size(250, 31)
        lciselectionPrelPrelGroupesReference.MinSize = New System.Drawing.Size(250, 31)
        lciselectionPrelPrelGroupesReference.Name = "lciselectionVirementGroupeDeBenefNomMin"
        lciselectionPrelPrelGroupesReference.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 5, 5, 5)
        lciselectionPrelPrelGroupesReference.Size = New System.Drawing.Size(250, 31)
        lciselectionPrelPrelGroupesReference.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionPrelPrelGroupesReference.Text = "Référence :"
        lciselectionPrelPrelGroupesReference.TextSize = New System.Drawing.Size(57, 13)
        '
        'pcselectionPrelPrelGroupes
        '
        pcselectionPrelPrelGroupes.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The layout control sits inside a borderless panel, and that panel, not the layout
        ' control, is added to the main form.
        pcselectionPrelPrelGroupes.Controls.Add(lcselectionPrelPrelGroupes)
        pcselectionPrelPrelGroupes.Dock = System.Windows.Forms.DockStyle.Fill
        pcselectionPrelPrelGroupes.Location = New System.Drawing.Point(0, 0)
        pcselectionPrelPrelGroupes.Name = "pcselectionPrelPrelGroupes"
        pcselectionPrelPrelGroupes.Size = New System.Drawing.Size(1131, 98)
        pcselectionPrelPrelGroupes.TabIndex = 10
        '
        'gfrmMainForm
        '
        gfrmMainForm.kpSelection_45.Controls.Add(pcselectionPrelPrelGroupes)

        ' Initialization is ended for the same components that were begun above, with the layout
        ' control first.
        CType(lcselectionPrelPrelGroupes, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(False) re-enables layout without forcing an immediate pass. The panel's and
        ' container's ResumeLayout(True) calls below do run the pending layout, which resizes the
        ' docked layout control.
        lcselectionPrelPrelGroupes.ResumeLayout(False)
        CType(teselectionPrelPrelGroupesLibelle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(teselectionPrelPrelGroupesReference.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgselectionPrelPrelGroupes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionPrelPrelGroupesSelectionnezUnGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionPrelPrelGroupes2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionPrelPrelGroupes1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgselectionPrelPrelGroupesRubriquesCommunes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionPrelPrelGroupesLibelle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionPrelPrelGroupesBoutonAppliquer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionPrelPrelGroupesReference, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcselectionPrelPrelGroupes, System.ComponentModel.ISupportInitialize).EndInit()
        pcselectionPrelPrelGroupes.ResumeLayout(True)
        ' The container is resumed last, after every child, so kpSelection_45 lays out the new
        ' panel with all of its settings in place.
        gfrmMainForm.kpSelection_45.ResumeLayout(True)

    End Sub
#End Region
End Module
