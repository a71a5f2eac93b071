' Builds the search strip for grouped transfers and docks it into the main form's selection
' container kpSelection_86. The strip is a group combo box, a 16-character upper-case reference
' box and an "Appliquer" button, arranged by a DevExpress layout control. The combo box sits in a
' left column, and the other two sit in a collapsible "Rubriques communes au groupe" group, with
' spacer items filling the rest. Every component is created, put into init or suspended-layout
' mode, configured, and then released in matching order. Each call builds fresh controls and adds
' another panel to kpSelection_86, replacing what the module fields pointed to.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports ClassImpression
Imports System.Drawing.Graphics
Imports System.Drawing.Printing
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.Skins
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.XtraLayout
Imports DevExpress.XtraCharts
Imports DevExpress.XtraGauges.Win

Partial Module Recherche

#Region "Déclarations"

    ''' <summary>
    ''' Works in three phases: create every control, freeze initialisation and layout, then set
    ''' properties and release everything in the same order. The release happens only after the
    ''' whole tree is wired, so the layout is computed once on finished sizes.
    ''' </summary>
    Private Sub RechercheCreerPanelRechercheVIRINT_VIREMENTS_GROUPES()
        lcselectionVirIntVirGroupes = New DevExpress.XtraLayout.LayoutControl
        sbselectionVirIntVirGroupesBoutonAppliquer = New DevExpress.XtraEditors.SimpleButton
        teselectionVirIntVirGroupesReference = New ControlUtil.TextboxAlphaNum
        cboselectionVirIntVirGroupesSelectionnezUnGroupe = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        lcgselectionVirIntVirGroupes = New DevExpress.XtraLayout.LayoutControlGroup
        lciselectionVirIntVirGroupesSelectionnezUnGroupe = New DevExpress.XtraLayout.LayoutControlItem
        esiselectionVirIntVirGroupes1 = New DevExpress.XtraLayout.EmptySpaceItem
        esiselectionVirIntVirGroupes2 = New DevExpress.XtraLayout.EmptySpaceItem
        lcgselectionVirIntVirGroupesRubriquesCommunes = New DevExpress.XtraLayout.LayoutControlGroup
        lciselectionVirIntVirGroupesBoutonAppliquer = New DevExpress.XtraLayout.LayoutControlItem
        lciselectionVirIntVirGroupesReference = New DevExpress.XtraLayout.LayoutControlItem
        pcselectionVirIntVirGroupes = New DevExpress.XtraEditors.PanelControl
        ' BeginInit defers ISupportInitialize processing until the matching EndInit calls.
        ' SuspendLayout stops the control re-laying itself out while the item sizes below are set
        ' one by one.
        CType(lcselectionVirIntVirGroupes, System.ComponentModel.ISupportInitialize).BeginInit()
        lcselectionVirIntVirGroupes.SuspendLayout()
        ' The text box's Properties object also supports ISupportInitialize and gets its own
        ' BeginInit. It is paired with the EndInit further down, so its casing and length settings
        ' are applied together.
        CType(teselectionVirIntVirGroupesReference.Properties, System.ComponentModel.ISupportInitialize).BeginInit()

        CType(lcgselectionVirIntVirGroupes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionVirIntVirGroupesSelectionnezUnGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionVirIntVirGroupes1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionVirIntVirGroupes2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgselectionVirIntVirGroupesRubriquesCommunes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionVirIntVirGroupesBoutonAppliquer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionVirIntVirGroupesReference, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcselectionVirIntVirGroupes, System.ComponentModel.ISupportInitialize).BeginInit()
        pcselectionVirIntVirGroupes.SuspendLayout()
        ' The host container on the main form is suspended as well, so adding the panel to it does
        ' not trigger a layout pass before the panel is ready. It is resumed last of all.
        General.gfrmMainForm.kpSelection_86.SuspendLayout()
        '
        'lcselectionVirIntVirGroupes
        '
        lcselectionVirIntVirGroupes.AllowCustomizationMenu = False
        ' The three editors become children of the layout control here. The layout items later
        ' attach to them through their Control property, which is what positions them.
        lcselectionVirIntVirGroupes.Controls.Add(sbselectionVirIntVirGroupesBoutonAppliquer)
        lcselectionVirIntVirGroupes.Controls.Add(teselectionVirIntVirGroupesReference)
        lcselectionVirIntVirGroupes.Controls.Add(cboselectionVirIntVirGroupesSelectionnezUnGroupe)
        lcselectionVirIntVirGroupes.Cursor = System.Windows.Forms.Cursors.Default
        ' Docked to fill its panel, which itself fills kpSelection_86, so 1160 x 72 is only the
        ' design-time starting size.
        lcselectionVirIntVirGroupes.Dock = System.Windows.Forms.DockStyle.Fill
        lcselectionVirIntVirGroupes.Location = New System.Drawing.Point(0, 0)
        lcselectionVirIntVirGroupes.Name = "lcselectionVirIntVirGroupes"
        ' The root group holds every layout item. Nested groups and items hang off it rather than
        ' off the control itself.
        lcselectionVirIntVirGroupes.Root = lcgselectionVirIntVirGroupes
        lcselectionVirIntVirGroupes.Size = New System.Drawing.Size(1160, 72)
        lcselectionVirIntVirGroupes.TabIndex = 5
        lcselectionVirIntVirGroupes.Text = "lcselectionVirIntVirGroupes"
        ' With automatic tab order disabled, the TabIndex values 1, 2 and 3 on the combo box,
        ' reference box and button decide the tab sequence. Item position does not.
        lcselectionVirIntVirGroupes.OptionsFocus.EnableAutoTabOrder = False
        ''
        ''sbselectionVirIntVirGroupesBoutonAppliquer
        ''
        sbselectionVirIntVirGroupesBoutonAppliquer.Location = New System.Drawing.Point(543, 32)
        sbselectionVirIntVirGroupesBoutonAppliquer.Name = "sbselectionVirIntVirGroupesBoutonAppliquer"
        sbselectionVirIntVirGroupesBoutonAppliquer.Size = New System.Drawing.Size(87, 29)
        ' StyleController makes the button take its look and feel from the layout control, like
        ' the text box below.
        sbselectionVirIntVirGroupesBoutonAppliquer.StyleController = lcselectionVirIntVirGroupes
        sbselectionVirIntVirGroupesBoutonAppliquer.TabIndex = 3
        sbselectionVirIntVirGroupesBoutonAppliquer.Text = "Appliquer"
        ''
        ''teselectionVirIntVirGroupesReference
        ''
        teselectionVirIntVirGroupesReference.AutoriserCaractEspace = True
        teselectionVirIntVirGroupesReference.AutoriserCaractNonAlphaNum = True
        teselectionVirIntVirGroupesReference.AutoriserCaractNonAlphaNumSEPA = False
        ' New String(-1) {} is a zero-length array, so no extra special characters are listed as
        ' allowed.
        teselectionVirIntVirGroupesReference.AutoriserCaractSpeciaux = New String(-1) {}
        teselectionVirIntVirGroupesReference.CharacterCasing = Nothing
        teselectionVirIntVirGroupesReference.Location = New System.Drawing.Point(354, 35)
        teselectionVirIntVirGroupesReference.MaxLength = 0
        teselectionVirIntVirGroupesReference.Name = "teselectionVirIntVirGroupesReference"
        ' ChrW(0) as PasswordChar means characters are shown as typed, not masked.
        teselectionVirIntVirGroupesReference.PasswordChar = ChrW(0)
        ' The casing and length rules that apply are the ones set on Properties. Typed text is
        ' forced to upper case and stopped at 16 characters, whatever the wrapper's own MaxLength
        ' of 0 says.
        teselectionVirIntVirGroupesReference.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        teselectionVirIntVirGroupesReference.Properties.MaxLength = 16
        teselectionVirIntVirGroupesReference.ReadOnlyTexte = False
        teselectionVirIntVirGroupesReference.Size = New System.Drawing.Size(185, 20)
        teselectionVirIntVirGroupesReference.StyleController = lcselectionVirIntVirGroupes
        teselectionVirIntVirGroupesReference.TabIndex = 2
        teselectionVirIntVirGroupesReference.TextAlign = ""
        ''
        ''cboselectionVirIntVirGroupesSelectionnezUnGroupe
        ''
        cboselectionVirIntVirGroupesSelectionnezUnGroupe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cboselectionVirIntVirGroupesSelectionnezUnGroupe.DropDownWidth = 170
        cboselectionVirIntVirGroupesSelectionnezUnGroupe.FormattingEnabled = False
        cboselectionVirIntVirGroupesSelectionnezUnGroupe.Location = New System.Drawing.Point(5, 25)
        cboselectionVirIntVirGroupesSelectionnezUnGroupe.Name = "cboselectionVirIntVirGroupesSelectionnezUnGroupe"
        cboselectionVirIntVirGroupesSelectionnezUnGroupe.Size = New System.Drawing.Size(259, 21)
        cboselectionVirIntVirGroupesSelectionnezUnGroupe.TabIndex = 1

        ''
        ''lcgselectionVirIntVirGroupes
        ''
        lcgselectionVirIntVirGroupes.CustomizationFormText = "LayoutControlGroup29"
        lcgselectionVirIntVirGroupes.GroupBordersVisible = False
        ' The root row is laid out left to right and sums to the full width. The combo item is 279
        ' wide at x 0, the common-fields group 365 at x 279, and spacer 2 is 516 at x 644, giving
        ' 279 + 365 + 516 = 1160. Spacer 1 sits under the 67-high group, at y 67 with height 5, to
        ' reach 72.
        lcgselectionVirIntVirGroupes.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciselectionVirIntVirGroupesSelectionnezUnGroupe, esiselectionVirIntVirGroupes1, esiselectionVirIntVirGroupes2, lcgselectionVirIntVirGroupesRubriquesCommunes})
        lcgselectionVirIntVirGroupes.Location = New System.Drawing.Point(0, 0)
        lcgselectionVirIntVirGroupes.Name = "lcgselectionVirIntVirGroupes"
        ' Padding arguments here are left, right, top, bottom, so the only root padding is 5
        ' pixels at the top.
        lcgselectionVirIntVirGroupes.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 5, 0)
        lcgselectionVirIntVirGroupes.Size = New System.Drawing.Size(1160, 72)
        lcgselectionVirIntVirGroupes.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgselectionVirIntVirGroupes.Text = "lcgselectionVirIntVirGroupes"
        lcgselectionVirIntVirGroupes.TextVisible = False
        ''
        ''lciselectionVirementGroupeDeBenefSelectionnezUnGroupe
        ''
        lciselectionVirIntVirGroupesSelectionnezUnGroupe.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciselectionVirIntVirGroupesSelectionnezUnGroupe.AppearanceItemCaption.Options.UseFont = True
        lciselectionVirIntVirGroupesSelectionnezUnGroupe.Control = cboselectionVirIntVirGroupesSelectionnezUnGroupe
        lciselectionVirIntVirGroupesSelectionnezUnGroupe.CustomizationFormText = "Sélectionnez un groupe"
        lciselectionVirIntVirGroupesSelectionnezUnGroupe.Location = New System.Drawing.Point(0, 0)
        ' Custom size constraints make the layout honour this 121 x 51 minimum when the strip
        ' shrinks.
        lciselectionVirIntVirGroupesSelectionnezUnGroupe.MinSize = New System.Drawing.Size(121, 51)
        ' The Name string differs from the field name. Code that finds this item by name must use
        ' the string shown here, not the field name.
        lciselectionVirIntVirGroupesSelectionnezUnGroupe.Name = "lciselectionVirementGroupeDeBenefSelectionnezUnGroupe"
        ' Left 5 and right 15 around the 259-wide combo box give the item's width: 5 + 259 + 15 =
        ' 279. This matches the combo box's x of 5.
        lciselectionVirIntVirGroupesSelectionnezUnGroupe.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 15, 0, 5)
        lciselectionVirIntVirGroupesSelectionnezUnGroupe.Size = New System.Drawing.Size(279, 72)
        lciselectionVirIntVirGroupesSelectionnezUnGroupe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionVirIntVirGroupesSelectionnezUnGroupe.Text = "Sélectionnez un groupe"
        ' CustomSize keeps the caption block at exactly 50 x 20 above the editor. Adding the
        ' 5-pixel text-to-control distance puts the combo box at y 20 + 5 = 25, as its Location
        ' says.
        lciselectionVirIntVirGroupesSelectionnezUnGroupe.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        lciselectionVirIntVirGroupesSelectionnezUnGroupe.TextLocation = DevExpress.Utils.Locations.Top
        lciselectionVirIntVirGroupesSelectionnezUnGroupe.TextSize = New System.Drawing.Size(50, 20)
        lciselectionVirIntVirGroupesSelectionnezUnGroupe.TextToControlDistance = 5
        ''
        ''esiselectionVirementGroupeDeBenef1
        ''
        esiselectionVirIntVirGroupes1.CustomizationFormText = "esiselectionVirementGroupeDeBenef1"
        ' Fills the 5-pixel strip between the bottom of the 67-high common-fields group and the
        ' 72-high row, so the grid of items has no hole.
        esiselectionVirIntVirGroupes1.Location = New System.Drawing.Point(279, 67)
        esiselectionVirIntVirGroupes1.MinSize = New System.Drawing.Size(1, 1)
        esiselectionVirIntVirGroupes1.Name = "esiselectionVirementGroupeDeBenef1"
        esiselectionVirIntVirGroupes1.Size = New System.Drawing.Size(365, 5)
        esiselectionVirIntVirGroupes1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionVirIntVirGroupes1.Text = "esiselectionVirementGroupeDeBenef1"
        esiselectionVirIntVirGroupes1.TextSize = New System.Drawing.Size(0, 0)
        ''
        ''esiselectionVirementGroupeDeBenef2
        ''
        esiselectionVirIntVirGroupes2.CustomizationFormText = "esiselectionVirementGroupeDeBenef2"
        esiselectionVirIntVirGroupes2.Location = New System.Drawing.Point(644, 0)
        esiselectionVirIntVirGroupes2.MinSize = New System.Drawing.Size(1, 1)
        esiselectionVirIntVirGroupes2.Name = "esiselectionVirementGroupeDeBenef2"
        ' Takes the remaining 516 pixels on the right. This keeps the combo column and the
        ' common-fields group at their fixed widths when the strip is wider than their 644 pixels.
        esiselectionVirIntVirGroupes2.Size = New System.Drawing.Size(516, 72)
        esiselectionVirIntVirGroupes2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionVirIntVirGroupes2.Text = "esiselectionVirementGroupeDeBenef2"
        esiselectionVirIntVirGroupes2.TextSize = New System.Drawing.Size(0, 0)
        ''
        ''lcgselectionVirementGroupeDeBenefRechercherVosBenef
        ''
        lcgselectionVirIntVirGroupesRubriquesCommunes.CustomizationFormText = "Recherchez vos bénéficiaires"
        ' The expand button next to the caption lets the user collapse "Rubriques communes au
        ' groupe" and hide the reference box and button together.
        lcgselectionVirIntVirGroupesRubriquesCommunes.ExpandButtonLocation = DevExpress.Utils.GroupElementLocation.AfterText
        lcgselectionVirIntVirGroupesRubriquesCommunes.ExpandButtonVisible = True
        ' Inside the group, the reference item is 250 wide at x 0 and the button item 91 wide at x
        ' 250. That is 341 of the 365, with the remainder taken by the 9-pixel side paddings and
        ' the group's own frame.
        lcgselectionVirIntVirGroupesRubriquesCommunes.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciselectionVirIntVirGroupesBoutonAppliquer, lciselectionVirIntVirGroupesReference})
        lcgselectionVirIntVirGroupesRubriquesCommunes.Location = New System.Drawing.Point(279, 0)
        lcgselectionVirIntVirGroupesRubriquesCommunes.Name = "lcgselectionVirementGroupeDeBenefRechercherVosBenef"
        lcgselectionVirIntVirGroupesRubriquesCommunes.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcgselectionVirIntVirGroupesRubriquesCommunes.Size = New System.Drawing.Size(365, 67)
        lcgselectionVirIntVirGroupesRubriquesCommunes.Text = "Rubriques communes au groupe"
        ''
        ''lciselectionVirementGroupeDeBenefBoutonActiver
        ''
        lciselectionVirIntVirGroupesBoutonAppliquer.Control = sbselectionVirIntVirGroupesBoutonAppliquer
        lciselectionVirIntVirGroupesBoutonAppliquer.CustomizationFormText = "lciselectionVirementGroupeDeBenefBoutonActiver"
        lciselectionVirIntVirGroupesBoutonAppliquer.Location = New System.Drawing.Point(250, 0)
        ' Equal minimum and maximum sizes pin the button item at 91 x 33, so it never stretches
        ' when the group is resized.
        lciselectionVirIntVirGroupesBoutonAppliquer.MaxSize = New System.Drawing.Size(91, 33)
        lciselectionVirIntVirGroupesBoutonAppliquer.MinSize = New System.Drawing.Size(91, 33)
        lciselectionVirIntVirGroupesBoutonAppliquer.Name = "lciselectionVirementGroupeDeBenefBoutonActiver"
        lciselectionVirIntVirGroupesBoutonAppliquer.Size = New System.Drawing.Size(91, 33)
        lciselectionVirIntVirGroupesBoutonAppliquer.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionVirIntVirGroupesBoutonAppliquer.Text = "lciselectionVirementGroupeDeBenefBoutonActiver"
        lciselectionVirIntVirGroupesBoutonAppliquer.TextSize = New System.Drawing.Size(0, 0)
        lciselectionVirIntVirGroupesBoutonAppliquer.TextToControlDistance = 0
        ' No caption is drawn for the button item. Its Text and CustomizationFormText are only
        ' identifiers, not visible labels.
        lciselectionVirIntVirGroupesBoutonAppliquer.TextVisible = False
        ''
        ''lciselectionVirementGroupeDeBenefNomMin
        ''
        lciselectionVirIntVirGroupesReference.Control = teselectionVirIntVirGroupesReference
        lciselectionVirIntVirGroupesReference.CustomizationFormText = "Nom :"
        lciselectionVirIntVirGroupesReference.Location = New System.Drawing.Point(0, 0)
        ' The reference item is fixed at 250 pixels wide. Its 57-pixel caption area and 2-pixel
        ' side paddings leave the rest for the 185-wide text box.
        lciselectionVirIntVirGroupesReference.MaxSize = New System.Drawing.Size(250, 31)
        lciselectionVirIntVirGroupesReference.MinSize = New System.Drawing.Size(250, 31)
        lciselectionVirIntVirGroupesReference.Name = "lciselectionVirementGroupeDeBenefNomMin"
        lciselectionVirIntVirGroupesReference.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        lciselectionVirIntVirGroupesReference.Size = New System.Drawing.Size(250, 33)
        lciselectionVirIntVirGroupesReference.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionVirIntVirGroupesReference.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 2)
        ' The visible label is this Text, "Référence :". The "Nom :" above appears only in the
        ' customization form, and customization is disabled on this layout control.
        lciselectionVirIntVirGroupesReference.Text = "Référence :"
        lciselectionVirIntVirGroupesReference.TextSize = New System.Drawing.Size(57, 13)
        '
        'pcselectionVirementGroupeDeBenef
        '
        pcselectionVirIntVirGroupes.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The layout control is the panel's only child. The borderless panel is what actually gets
        ' added to the main form.
        pcselectionVirIntVirGroupes.Controls.Add(lcselectionVirIntVirGroupes)
        pcselectionVirIntVirGroupes.Dock = System.Windows.Forms.DockStyle.Fill
        pcselectionVirIntVirGroupes.Location = New System.Drawing.Point(0, 0)
        pcselectionVirIntVirGroupes.Name = "pcselectionVirIntVirGroupes"
        pcselectionVirIntVirGroupes.Size = New System.Drawing.Size(1160, 72)
        pcselectionVirIntVirGroupes.TabIndex = 10
        ' Adding the panel to kpSelection_86 is what shows the strip on the main form. Each call
        ' adds one more panel there.
        General.gfrmMainForm.kpSelection_86.Controls.Add(pcselectionVirIntVirGroupes)

        ' EndInit calls run in the same order as the BeginInit calls. ResumeLayout(False) releases
        ' the layout control without an immediate pass, leaving the actual layout to the
        ' ResumeLayout(True) calls on the panel and host below.
        CType(lcselectionVirIntVirGroupes, System.ComponentModel.ISupportInitialize).EndInit()
        lcselectionVirIntVirGroupes.ResumeLayout(False)
        CType(teselectionVirIntVirGroupesReference.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgselectionVirIntVirGroupes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionVirIntVirGroupesSelectionnezUnGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionVirIntVirGroupes1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionVirIntVirGroupes2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgselectionVirIntVirGroupesRubriquesCommunes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionVirIntVirGroupesBoutonAppliquer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionVirIntVirGroupesReference, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcselectionVirIntVirGroupes, System.ComponentModel.ISupportInitialize).EndInit()
        pcselectionVirIntVirGroupes.ResumeLayout(True)
        ' Resuming the host last with True performs one layout pass over the finished tree, sizing
        ' the docked panel and layout control to the container.
        General.gfrmMainForm.kpSelection_86.ResumeLayout(True)


    End Sub
    ''' <summary>
    ''' Holds the layout control built by the method above and stays Nothing until that method has
    ''' run. WithEvents lets Handles clauses in the module bind to the controls stored in these
    ''' fields.
    ''' </summary>
    Friend WithEvents lcselectionVirIntVirGroupes As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents sbselectionVirIntVirGroupesBoutonAppliquer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents teselectionVirIntVirGroupesReference As ControlUtil.TextboxAlphaNum
    Friend WithEvents cboselectionVirIntVirGroupesSelectionnezUnGroupe As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents lcgselectionVirIntVirGroupes As DevExpress.XtraLayout.LayoutControlGroup

#End Region

End Module
