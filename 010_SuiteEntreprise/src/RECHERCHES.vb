' Builds, in code, the search panel used to pick a group of MT101 transfers and enter a reference,
' and places it in the main form's selection area. The single routine creates every control and
' layout item first, then sets their properties, then nests them. Combo box, text box and button
' go into a layout control, the layout control into a panel, and the panel into
' gfrmMainForm.kpSelection_RFT6. Every component stays in init mode from BeginInit to EndInit
' while this is done. The created objects are held in module-level fields, so other parts of the
' Recherche module can reach them and handle their events.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraLayout
Imports System.Windows.Forms

Partial Module Recherche

    ''' <summary>
    ''' Each call builds fresh objects, reassigns the module fields and adds one more panel to
    ''' kpSelection_RFT6. A panel added by an earlier call is not removed by this routine. It reads
    ''' gfrmMainForm, so the main form must already exist when this runs.
    ''' </summary>
    Private Sub RechercheCreerPanelRechercheMT101_VIREMENTS_GROUPES()
        ' All objects are created before any property is set, because later steps cross-reference
        ' them (Root, Control, StyleController, Items.AddRange). Setting those before creation
        ' would hit an unassigned field.
        lcselectionMT101Mt101Groupes = New LayoutControl
        sbselectionMT101Mt101GroupesBoutonAppliquer = New SimpleButton
        teselectionMT101Mt101GroupesReference = New ControlUtil.TextboxAlphaNum
        cboselectionMT101Mt101GroupesSelectionnezUnGroupe = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        lcgselectionMT101Mt101Groupes = New LayoutControlGroup
        lciselectionMT101Mt101GroupesSelectionnerUnGroupe = New LayoutControlItem
        esiselectionMT101Mt101Groupes1 = New EmptySpaceItem
        esiselectionMT101Mt101Groupes2 = New EmptySpaceItem
        lcgselectionMT101Mt101GroupesRubriquesCommunes = New LayoutControlGroup
        lciselectionMT101Mt101GroupesBoutonAppliquer = New LayoutControlItem
        lciselectionMT101Mt101GroupesReference = New LayoutControlItem
        pcselectionMt101Mt101Groupes = New PanelControl
        ' Putting each component into init mode and suspending layout stops the layout control
        ' from recalculating after every property assignment. Each BeginInit here is paired with
        ' an EndInit at the end of the routine.
        CType(lcselectionMT101Mt101Groupes, System.ComponentModel.ISupportInitialize).BeginInit()
        lcselectionMT101Mt101Groupes.SuspendLayout()
        CType(teselectionMT101Mt101GroupesReference.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgselectionMT101Mt101Groupes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionMT101Mt101GroupesSelectionnerUnGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionMT101Mt101Groupes1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionMT101Mt101Groupes2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgselectionMT101Mt101GroupesRubriquesCommunes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionMT101Mt101GroupesBoutonAppliquer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionMT101Mt101GroupesReference, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcselectionMt101Mt101Groupes, System.ComponentModel.ISupportInitialize).BeginInit()
        pcselectionMt101Mt101Groupes.SuspendLayout()
        ' The host container is suspended too, so adding the panel to it does not trigger a layout
        ' pass until the routine resumes it.
        gfrmMainForm.kpSelection_RFT6.SuspendLayout()
        '
        'lcselectionMt101Mt101Groupes
        '
        lcselectionMT101Mt101Groupes.AllowCustomizationMenu = False
        ' The three editors become children of the layout control here. The layout items created
        ' below only position them, through their Control property.
        lcselectionMT101Mt101Groupes.Controls.Add(sbselectionMT101Mt101GroupesBoutonAppliquer)
        lcselectionMT101Mt101Groupes.Controls.Add(teselectionMT101Mt101GroupesReference)
        lcselectionMT101Mt101Groupes.Controls.Add(cboselectionMT101Mt101GroupesSelectionnezUnGroupe)
        ' Fill docking lets the layout control grow with the panel. The 1166x77 size is the design
        ' size that the root group and its item coordinates are worked out against.
        lcselectionMT101Mt101Groupes.Dock = System.Windows.Forms.DockStyle.Fill
        lcselectionMT101Mt101Groupes.Location = New System.Drawing.Point(0, 0)
        lcselectionMT101Mt101Groupes.Name = "lcselectionMt101Mt101Groupes"
        ' Every item added to this root group is arranged by this layout control.
        lcselectionMT101Mt101Groupes.Root = lcgselectionMT101Mt101Groupes
        lcselectionMT101Mt101Groupes.Size = New System.Drawing.Size(1166, 77)
        lcselectionMT101Mt101Groupes.TabIndex = 6
        lcselectionMT101Mt101Groupes.Text = "lcselectionMt101Mt101Groupes"
        ' Automatic tab ordering is off, so the explicit TabIndex values decide focus order: combo
        ' box (1), reference box (2), then the Appliquer button (3).
        lcselectionMT101Mt101Groupes.OptionsFocus.EnableAutoTabOrder = False
        '
        'sbselectionMt101Mt101GroupesBoutonAppliquer
        '
        sbselectionMT101Mt101GroupesBoutonAppliquer.Location = New System.Drawing.Point(538, 32)
        sbselectionMT101Mt101GroupesBoutonAppliquer.Name = "sbselectionMt101Mt101GroupesBoutonAppliquer"
        sbselectionMT101Mt101GroupesBoutonAppliquer.Size = New System.Drawing.Size(87, 29)
        ' The button takes its appearance from the layout control. The Krypton combo box gets no
        ' StyleController and keeps its own styling.
        sbselectionMT101Mt101GroupesBoutonAppliquer.StyleController = lcselectionMT101Mt101Groupes
        sbselectionMT101Mt101GroupesBoutonAppliquer.TabIndex = 3
        sbselectionMT101Mt101GroupesBoutonAppliquer.Text = "Appliquer"
        '
        'teselectionMt101Mt101GroupesReference
        '
        teselectionMT101Mt101GroupesReference.Location = New System.Drawing.Point(349, 35)
        teselectionMT101Mt101GroupesReference.Name = "teselectionMt101Mt101GroupesReference"
        ' Typed text is upper-cased and limited to 16 characters, so any reference read from this
        ' box is at most 16 upper-case characters.
        teselectionMT101Mt101GroupesReference.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        teselectionMT101Mt101GroupesReference.Properties.MaxLength = 16
        teselectionMT101Mt101GroupesReference.Size = New System.Drawing.Size(185, 20)
        teselectionMT101Mt101GroupesReference.StyleController = lcselectionMT101Mt101Groupes
        teselectionMT101Mt101GroupesReference.TabIndex = 2
        '
        'cboselectionMt101Mt101GroupesSelectionnezUnGroupe
        '
        cboselectionMT101Mt101GroupesSelectionnezUnGroupe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cboselectionMT101Mt101GroupesSelectionnezUnGroupe.DropDownWidth = 170
        cboselectionMT101Mt101GroupesSelectionnezUnGroupe.FormattingEnabled = False
        cboselectionMT101Mt101GroupesSelectionnezUnGroupe.Location = New System.Drawing.Point(5, 25)
        cboselectionMT101Mt101GroupesSelectionnezUnGroupe.Name = "cboselectionMt101Mt101GroupesSelectionnezUnGroupe"
        cboselectionMT101Mt101GroupesSelectionnezUnGroupe.Size = New System.Drawing.Size(254, 21)
        cboselectionMT101Mt101GroupesSelectionnezUnGroupe.TabIndex = 1
        '
        'lcgselectionMt101Mt101Groupes
        '
        lcgselectionMT101Mt101Groupes.CustomizationFormText = "LayoutControlGroup29"
        lcgselectionMT101Mt101Groupes.GroupBordersVisible = False
        ' The root holds four items laid out in columns across the 1166-pixel width. The group
        ' picker spans x 0 to 274, the common-fields group x 274 to 639, and a filler x 639 to
        ' 1166. A second filler sits under the common-fields group.
        lcgselectionMT101Mt101Groupes.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciselectionMT101Mt101GroupesSelectionnerUnGroupe, esiselectionMT101Mt101Groupes1, esiselectionMT101Mt101Groupes2, lcgselectionMT101Mt101GroupesRubriquesCommunes})
        lcgselectionMT101Mt101Groupes.Location = New System.Drawing.Point(0, 0)
        lcgselectionMT101Mt101Groupes.Name = "lcgselectionMt101Mt101Groupes"
        ' DevExpress layout padding is given as left, right, top, bottom, so this adds 5 pixels
        ' only at the top of the root group.
        lcgselectionMT101Mt101Groupes.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 5, 0)
        lcgselectionMT101Mt101Groupes.Size = New System.Drawing.Size(1166, 77)
        lcgselectionMT101Mt101Groupes.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgselectionMT101Mt101Groupes.Text = "lcgselectionMt101Mt101Groupes"
        lcgselectionMT101Mt101Groupes.TextVisible = False
        '
        'lciselectionMt101Mt101GroupesSelectionnerUnGroupe
        '
        lciselectionMT101Mt101GroupesSelectionnerUnGroupe.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciselectionMT101Mt101GroupesSelectionnerUnGroupe.AppearanceItemCaption.Options.UseFont = True
        lciselectionMT101Mt101GroupesSelectionnerUnGroupe.Control = cboselectionMT101Mt101GroupesSelectionnezUnGroupe
        lciselectionMT101Mt101GroupesSelectionnerUnGroupe.CustomizationFormText = "Sélectionnez un groupe"
        lciselectionMT101Mt101GroupesSelectionnerUnGroupe.Location = New System.Drawing.Point(0, 0)
        lciselectionMT101Mt101GroupesSelectionnerUnGroupe.MinSize = New System.Drawing.Size(121, 51)
        ' The Name strings in this routine often differ from their field names. Any lookup or
        ' saved layout that goes by Name must use the string set here.
        lciselectionMT101Mt101GroupesSelectionnerUnGroupe.Name = "lciselectionVirementGroupeDeBenefSelectionnezUnGroupe"
        lciselectionMT101Mt101GroupesSelectionnerUnGroupe.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 15, 0, 5)
        lciselectionMT101Mt101GroupesSelectionnerUnGroupe.Size = New System.Drawing.Size(274, 77)
        ' Custom constraints make the layout honour the MinSize of 121x51 set above instead of
        ' sizes derived from the control.
        lciselectionMT101Mt101GroupesSelectionnerUnGroupe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionMT101Mt101GroupesSelectionnerUnGroupe.Text = "Sélectionnez un groupe"
        ' With a custom text size and the caption placed on top, the label takes a 20-pixel-high
        ' band above the combo box. A gap of 5 pixels separates the label from the control.
        lciselectionMT101Mt101GroupesSelectionnerUnGroupe.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        lciselectionMT101Mt101GroupesSelectionnerUnGroupe.TextLocation = DevExpress.Utils.Locations.Top
        lciselectionMT101Mt101GroupesSelectionnerUnGroupe.TextSize = New System.Drawing.Size(50, 20)
        lciselectionMT101Mt101GroupesSelectionnerUnGroupe.TextToControlDistance = 5
        '
        'esiselectionMt101Mt101Groupes1
        '
        esiselectionMT101Mt101Groupes1.CustomizationFormText = "esiselectionVirementGroupeDeBenef1"
        ' This filler completes the middle column vertically. The common-fields group is 67 high,
        ' so the filler starts at y 67 and is 10 high: 67 + 10 = 77, the root height.
        esiselectionMT101Mt101Groupes1.Location = New System.Drawing.Point(274, 67)
        esiselectionMT101Mt101Groupes1.MinSize = New System.Drawing.Size(1, 1)
        esiselectionMT101Mt101Groupes1.Name = "esiselectionVirementGroupeDeBenef1"
        esiselectionMT101Mt101Groupes1.Size = New System.Drawing.Size(365, 10)
        esiselectionMT101Mt101Groupes1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionMT101Mt101Groupes1.Text = "esiselectionVirementGroupeDeBenef1"
        esiselectionMT101Mt101Groupes1.TextSize = New System.Drawing.Size(0, 0)
        '
        'esiselectionMt101Mt101Groupes2
        '
        esiselectionMT101Mt101Groupes2.CustomizationFormText = "esiselectionVirementGroupeDeBenef2"
        ' This filler takes the rest of the width: 274 + 365 = 639 for the two left columns, and
        ' 639 + 527 = 1166. It keeps the controls packed on the left when the panel is wider.
        esiselectionMT101Mt101Groupes2.Location = New System.Drawing.Point(639, 0)
        esiselectionMT101Mt101Groupes2.MinSize = New System.Drawing.Size(1, 1)
        esiselectionMT101Mt101Groupes2.Name = "esiselectionVirementGroupeDeBenef2"
        esiselectionMT101Mt101Groupes2.Size = New System.Drawing.Size(527, 77)
        esiselectionMT101Mt101Groupes2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionMT101Mt101Groupes2.Text = "esiselectionVirementGroupeDeBenef2"
        esiselectionMT101Mt101Groupes2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgselectionMt101Mt101GroupesRubriquesCommunes
        '
        lcgselectionMT101Mt101GroupesRubriquesCommunes.CustomizationFormText = "Recherchez vos bénéficiaires"
        lcgselectionMT101Mt101GroupesRubriquesCommunes.ExpandButtonLocation = DevExpress.Utils.GroupElementLocation.AfterText
        ' The expand button after the caption lets the user collapse and reopen the "Rubriques
        ' communes au groupe" group.
        lcgselectionMT101Mt101GroupesRubriquesCommunes.ExpandButtonVisible = True
        ' Inside the group the reference field (250 wide) and the button (91 wide) sit side by
        ' side, 341 pixels in all. That fits inside the 365-pixel group after its padding.
        lcgselectionMT101Mt101GroupesRubriquesCommunes.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciselectionMT101Mt101GroupesBoutonAppliquer, lciselectionMT101Mt101GroupesReference})
        lcgselectionMT101Mt101GroupesRubriquesCommunes.Location = New System.Drawing.Point(274, 0)
        lcgselectionMT101Mt101GroupesRubriquesCommunes.Name = "lcgselectionVirementGroupeDeBenefRechercherVosBenef"
        ' Padding is 9 pixels left and right and 1 pixel top and bottom, per the left, right, top,
        ' bottom order.
        lcgselectionMT101Mt101GroupesRubriquesCommunes.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcgselectionMT101Mt101GroupesRubriquesCommunes.Size = New System.Drawing.Size(365, 67)
        lcgselectionMT101Mt101GroupesRubriquesCommunes.Text = "Rubriques communes au groupe"
        '
        'lciselectionMT101Mt101GroupesBoutonAppliquer
        '
        lciselectionMT101Mt101GroupesBoutonAppliquer.Control = sbselectionMT101Mt101GroupesBoutonAppliquer
        lciselectionMT101Mt101GroupesBoutonAppliquer.CustomizationFormText = "lciselectionVirementGroupeDeBenefBoutonActiver"
        lciselectionMT101Mt101GroupesBoutonAppliquer.Location = New System.Drawing.Point(250, 0)
        ' Equal MinSize and MaxSize pin the button item at 91x33 whatever the group's width.
        lciselectionMT101Mt101GroupesBoutonAppliquer.MaxSize = New System.Drawing.Size(91, 33)
        lciselectionMT101Mt101GroupesBoutonAppliquer.MinSize = New System.Drawing.Size(91, 33)
        lciselectionMT101Mt101GroupesBoutonAppliquer.Name = "lciselectionVirementGroupeDeBenefBoutonActiver"
        lciselectionMT101Mt101GroupesBoutonAppliquer.Size = New System.Drawing.Size(91, 33)
        lciselectionMT101Mt101GroupesBoutonAppliquer.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionMT101Mt101GroupesBoutonAppliquer.Text = "lciselectionVirementGroupeDeBenefBoutonActiver"
        lciselectionMT101Mt101GroupesBoutonAppliquer.TextSize = New System.Drawing.Size(0, 0)
        lciselectionMT101Mt101GroupesBoutonAppliquer.TextToControlDistance = 0
        ' The button item shows no caption, so its placeholder Text is never visible.
        lciselectionMT101Mt101GroupesBoutonAppliquer.TextVisible = False
        '
        'lciselectionMT101Mt101GroupesReference
        '
        lciselectionMT101Mt101GroupesReference.Control = teselectionMT101Mt101GroupesReference
        lciselectionMT101Mt101GroupesReference.CustomizationFormText = "Nom :"
        lciselectionMT101Mt101GroupesReference.Location = New System.Drawing.Point(0, 0)
        lciselectionMT101Mt101GroupesReference.MaxSize = New System.Drawing.Size(250, 31)
        lciselectionMT101Mt101GroupesReference.MinSize = New System.Drawing.Size(250, 31)
        lciselectionMT101Mt101GroupesReference.Name = "lciselectionVirementGroupeDeBenefNomMin"
        lciselectionMT101Mt101GroupesReference.Size = New System.Drawing.Size(250, 33)
        lciselectionMT101Mt101GroupesReference.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionMT101Mt101GroupesReference.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 3, 0)
        ' The caption "Référence :" appears to the left of the text box within a 57-pixel text
        ' area. The width 250 is fixed by equal MinSize and MaxSize widths.
        lciselectionMT101Mt101GroupesReference.Text = "Référence :"
        lciselectionMT101Mt101GroupesReference.TextSize = New System.Drawing.Size(57, 13)
        '
        'pcselectionMt101Mt101Groupes
        '
        pcselectionMt101Mt101Groupes.BorderStyle = BorderStyles.NoBorder
        ' The panel is borderless and fills its host, so the layout control appears flush inside
        ' kpSelection_RFT6.
        pcselectionMt101Mt101Groupes.Controls.Add(lcselectionMT101Mt101Groupes)
        pcselectionMt101Mt101Groupes.Dock = System.Windows.Forms.DockStyle.Fill
        pcselectionMt101Mt101Groupes.Location = New System.Drawing.Point(0, 0)
        pcselectionMt101Mt101Groupes.Name = "pcselectionMt101Mt101Groupes"
        pcselectionMt101Mt101Groupes.Size = New System.Drawing.Size(1166, 77)
        pcselectionMt101Mt101Groupes.TabIndex = 10
        '
        'gfrmMainForm.kpSelection_RFT6
        '
        gfrmMainForm.kpSelection_RFT6.Controls.Add(pcselectionMt101Mt101Groupes)
        ' Init mode ends in the same order it began: the layout control first, then the editor
        ' properties, the groups and items, and the panel.
        CType(lcselectionMT101Mt101Groupes, System.ComponentModel.ISupportInitialize).EndInit()
        ' Passing False resumes the layout control without an immediate layout pass. The passes
        ' triggered below on the panel and host arrange it.
        lcselectionMT101Mt101Groupes.ResumeLayout(False)
        CType(teselectionMT101Mt101GroupesReference.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgselectionMT101Mt101Groupes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionMT101Mt101GroupesSelectionnerUnGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionMT101Mt101Groupes1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionMT101Mt101Groupes2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgselectionMT101Mt101GroupesRubriquesCommunes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionMT101Mt101GroupesBoutonAppliquer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionMT101Mt101GroupesReference, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcselectionMt101Mt101Groupes, System.ComponentModel.ISupportInitialize).EndInit()
        ' Passing True forces the panel and then the host to lay out now, so the new search panel
        ' is sized and visible once this routine returns.
        pcselectionMt101Mt101Groupes.ResumeLayout(True)
        gfrmMainForm.kpSelection_RFT6.ResumeLayout(True)
    End Sub

    ''' <summary>
    ''' These fields are declared WithEvents, so any handler bound to them with Handles attaches
    ''' when the routine assigns a new instance. Reassigning a field on a later call moves those
    ''' handlers to the new control.
    ''' </summary>
    Friend WithEvents lcselectionMT101Mt101Groupes As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents sbselectionMT101Mt101GroupesBoutonAppliquer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents teselectionMT101Mt101GroupesReference As ControlUtil.TextboxAlphaNum
    Friend WithEvents cboselectionMT101Mt101GroupesSelectionnezUnGroupe As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents lcgselectionMT101Mt101Groupes As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciselectionMT101Mt101GroupesSelectionnerUnGroupe As DevExpress.XtraLayout.LayoutControlItem

End Module
