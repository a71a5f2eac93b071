' Builds one search panel for grouped transfers and mounts it in the main form's kpSelection_24
' container. The panel holds a group drop-down, a collapsible group with two upper-case text boxes
' (libellé and reference), and an "Activer" button, all arranged by a DevExpress LayoutControl.
' That LayoutControl sits inside a borderless PanelControl. Every control is stored in a
' module-level variable assigned here, so other code in the Recherche module can reach them. The
' setup follows a fixed order: create everything, suspend initialisation and layout, set
' properties and parent/child links, attach the panel to the host, then end initialisation and
' resume layout from the inside out. No event handler is attached in this method.
Partial Module Recherche

    ''' <summary>
    ''' Each call creates new instances, overwrites the module-level references and adds another
    ''' panel to kpSelection_24. It does not remove a panel added by an earlier call, so repeated
    ''' calls stack panels in the host.
    ''' </summary>
    Private Sub RechercheCreerPanelRechercheVIR_VIREMENTS_GROUPES()
        ' Selection => Virements VIR => Virements groupés

        lcselectionVirementVirGroupes = New DevExpress.XtraLayout.LayoutControl()
        ' Every control and layout item is created before any property is set. Later assignments
        ' such as Root, Control and StyleController point objects at each other, so all of them
        ' must already exist.
        sbselectionVirementVirGroupesBoutonActiver = New DevExpress.XtraEditors.SimpleButton()
        teselectionVirementVirGroupesLibelle = New ControlUtil.TextboxAlphaNum()
        teselectionVirementVirGroupesReference = New ControlUtil.TextboxAlphaNum()
        cboselectionVirementVirGroupesSelectionnezUnGroupe = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        lcgselectionVirementVirGroupes = New DevExpress.XtraLayout.LayoutControlGroup()
        lciselectionVirementVirGroupesSelectionnezUngroupe = New DevExpress.XtraLayout.LayoutControlItem()
        esiselectionVirementVirGroupes1 = New DevExpress.XtraLayout.EmptySpaceItem()
        esiselectionVirementVirGroupes2 = New DevExpress.XtraLayout.EmptySpaceItem()
        lcgselectionVirementVirGroupesRubriquesCommunes = New DevExpress.XtraLayout.LayoutControlGroup()
        lciselectionVirementVirGroupesLibelle = New DevExpress.XtraLayout.LayoutControlItem()
        lciselectionVirementVirGroupesBoutonActiver = New DevExpress.XtraLayout.LayoutControlItem()
        lciselectionVirementVirGroupesReference = New DevExpress.XtraLayout.LayoutControlItem()
        pcselectionVirementVirGroupes = New DevExpress.XtraEditors.PanelControl()
        ' Each BeginInit here is paired with an EndInit in the closing block, in the same order.
        ' Adding or removing a component means updating both lists, or its initialisation is left
        ' open.
        CType(lcselectionVirementVirGroupes, System.ComponentModel.ISupportInitialize).BeginInit()
        lcselectionVirementVirGroupes.SuspendLayout()
        ' For the two text boxes, initialisation is begun on their Properties objects rather than
        ' on the controls themselves. The matching EndInit calls below also target Properties.
        CType(teselectionVirementVirGroupesLibelle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(teselectionVirementVirGroupesReference.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgselectionVirementVirGroupes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionVirementVirGroupesSelectionnezUngroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionVirementVirGroupes1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionVirementVirGroupes2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgselectionVirementVirGroupesRubriquesCommunes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionVirementVirGroupesLibelle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionVirementVirGroupesBoutonActiver, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionVirementVirGroupesReference, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcselectionVirementVirGroupes, System.ComponentModel.ISupportInitialize).BeginInit()
        pcselectionVirementVirGroupes.SuspendLayout()
        ' The host is suspended before the panel is added to it. This way the attach step and all
        ' child settings cause only one layout pass, at the final ResumeLayout.
        gfrmMainForm.kpSelection_24.SuspendLayout()
        '
        'lcselectionVirementVirGroupes
        '
        lcselectionVirementVirGroupes.AllowCustomizationMenu = False
        lcselectionVirementVirGroupes.Controls.Add(sbselectionVirementVirGroupesBoutonActiver)
        lcselectionVirementVirGroupes.Controls.Add(teselectionVirementVirGroupesLibelle)
        lcselectionVirementVirGroupes.Controls.Add(teselectionVirementVirGroupesReference)
        lcselectionVirementVirGroupes.Controls.Add(cboselectionVirementVirGroupesSelectionnezUnGroupe)
        lcselectionVirementVirGroupes.Dock = System.Windows.Forms.DockStyle.Fill
        lcselectionVirementVirGroupes.Location = New System.Drawing.Point(0, 0)
        lcselectionVirementVirGroupes.Name = "lcselectionVirementVirGroupes"
        ' Root links the layout control to the outer group. Every layout item below reaches the
        ' screen only through that group's Items or through the inner group nested in it.
        lcselectionVirementVirGroupes.Root = lcgselectionVirementVirGroupes
        lcselectionVirementVirGroupes.Size = New System.Drawing.Size(1137, 97)
        lcselectionVirementVirGroupes.TabIndex = 3
        lcselectionVirementVirGroupes.Text = "lcselectionVirementVirGroupes"
        ' Automatic tab ordering is off, so focus follows the TabIndex values set on the controls.
        ' The order is: combo 1, libellé 2, reference 3, then button 4.
        lcselectionVirementVirGroupes.OptionsFocus.EnableAutoTabOrder = False
        '
        'sbselectionVirementVirGroupesBoutonActiver
        '
        sbselectionVirementVirGroupesBoutonActiver.Location = New System.Drawing.Point(565, 32)
        sbselectionVirementVirGroupesBoutonActiver.Name = "sbselectionVirementVirGroupesBoutonActiver"
        sbselectionVirementVirGroupesBoutonActiver.Size = New System.Drawing.Size(87, 29)
        ' Using the layout control as StyleController gives the button the layout control's
        ' appearance settings.
        sbselectionVirementVirGroupesBoutonActiver.StyleController = lcselectionVirementVirGroupes
        sbselectionVirementVirGroupesBoutonActiver.TabIndex = 4
        sbselectionVirementVirGroupesBoutonActiver.Text = "Activer"
        '
        'teselectionVirementVirGroupesLibelle
        '
        teselectionVirementVirGroupesLibelle.AutoriserCaractEspace = True
        teselectionVirementVirGroupesLibelle.AutoriserCaractNonAlphaNum = True
        teselectionVirementVirGroupesLibelle.AutoriserCaractNonAlphaNumSEPA = False
        teselectionVirementVirGroupesLibelle.AutoriserCaractSpeciaux = New String(-1) {}
        teselectionVirementVirGroupesLibelle.CharacterCasing = Nothing
        teselectionVirementVirGroupesLibelle.Location = New System.Drawing.Point(376, 35)
        ' The control-level MaxLength is 0, while the limit placed on the editor's Properties is
        ' 31. Properties.CharacterCasing Upper makes typed libellé text upper case.
        teselectionVirementVirGroupesLibelle.MaxLength = 0
        teselectionVirementVirGroupesLibelle.Name = "teselectionVirementVirGroupesLibelle"
        ' A PasswordChar of ChrW(0) means characters are shown as typed, with no masking.
        teselectionVirementVirGroupesLibelle.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        teselectionVirementVirGroupesLibelle.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        teselectionVirementVirGroupesLibelle.Properties.MaxLength = 31
        teselectionVirementVirGroupesLibelle.ReadOnlyTexte = False
        teselectionVirementVirGroupesLibelle.Size = New System.Drawing.Size(185, 20)
        teselectionVirementVirGroupesLibelle.StyleController = lcselectionVirementVirGroupes
        teselectionVirementVirGroupesLibelle.TabIndex = 2
        teselectionVirementVirGroupesLibelle.TextAlign = ""
        '
        'teselectionVirementVirGroupesReference
        '
        teselectionVirementVirGroupesReference.AutoriserCaractEspace = True
        teselectionVirementVirGroupesReference.AutoriserCaractNonAlphaNum = True
        teselectionVirementVirGroupesReference.AutoriserCaractNonAlphaNumSEPA = False
        teselectionVirementVirGroupesReference.AutoriserCaractSpeciaux = New String(-1) {}
        teselectionVirementVirGroupesReference.CharacterCasing = Nothing
        teselectionVirementVirGroupesReference.Location = New System.Drawing.Point(376, 66)
        teselectionVirementVirGroupesReference.MaxLength = 0
        teselectionVirementVirGroupesReference.Name = "teselectionVirementVirGroupesReference"
        teselectionVirementVirGroupesReference.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        teselectionVirementVirGroupesReference.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        ' The reference field accepts at most 12 characters and is also forced to upper case.
        teselectionVirementVirGroupesReference.Properties.MaxLength = 12
        teselectionVirementVirGroupesReference.ReadOnlyTexte = False
        teselectionVirementVirGroupesReference.Size = New System.Drawing.Size(185, 20)
        teselectionVirementVirGroupesReference.StyleController = lcselectionVirementVirGroupes
        teselectionVirementVirGroupesReference.TabIndex = 3
        teselectionVirementVirGroupesReference.TextAlign = ""
        '
        'cboselectionVirementVirGroupesSelectionnezUnGroupe
        '
        cboselectionVirementVirGroupesSelectionnezUnGroupe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cboselectionVirementVirGroupesSelectionnezUnGroupe.DropDownWidth = 170
        cboselectionVirementVirGroupesSelectionnezUnGroupe.FormattingEnabled = False
        ' The combo is a Krypton control and is given no StyleController, so it keeps its own look
        ' rather than the layout control's styling.
        cboselectionVirementVirGroupesSelectionnezUnGroupe.Location = New System.Drawing.Point(5, 25)
        cboselectionVirementVirGroupesSelectionnezUnGroupe.Name = "cboselectionVirementVirGroupesSelectionnezUnGroupe"
        cboselectionVirementVirGroupesSelectionnezUnGroupe.Size = New System.Drawing.Size(281, 21)
        cboselectionVirementVirGroupesSelectionnezUnGroupe.TabIndex = 1
        '
        'lcgselectionVirementVirGroupes
        '
        lcgselectionVirementVirGroupes.CustomizationFormText = "LayoutControlGroup29"
        lcgselectionVirementVirGroupes.GroupBordersVisible = False
        lcgselectionVirementVirGroupes.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciselectionVirementVirGroupesSelectionnezUngroupe, esiselectionVirementVirGroupes1, esiselectionVirementVirGroupes2, lcgselectionVirementVirGroupesRubriquesCommunes})
        lcgselectionVirementVirGroupes.Location = New System.Drawing.Point(0, 0)
        lcgselectionVirementVirGroupes.Name = "lcgselectionVirementVirGroupes"
        ' Padding of 5 at the top only shifts the whole row down by five pixels inside the
        ' 97-pixel-high control.
        lcgselectionVirementVirGroupes.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 5, 0)
        lcgselectionVirementVirGroupes.Size = New System.Drawing.Size(1137, 97)
        lcgselectionVirementVirGroupes.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgselectionVirementVirGroupes.Text = "lcgselectionVirementVirGroupes"
        lcgselectionVirementVirGroupes.TextVisible = False
        '
        'lciselectionVirementVirGroupesSelectionnezUngroupe
        '
        lciselectionVirementVirGroupesSelectionnezUngroupe.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciselectionVirementVirGroupesSelectionnezUngroupe.AppearanceItemCaption.Options.UseFont = True
        lciselectionVirementVirGroupesSelectionnezUngroupe.Control = cboselectionVirementVirGroupesSelectionnezUnGroupe
        lciselectionVirementVirGroupesSelectionnezUngroupe.CustomizationFormText = "Sélectionnez un groupe"
        lciselectionVirementVirGroupesSelectionnezUngroupe.Location = New System.Drawing.Point(0, 0)
        lciselectionVirementVirGroupesSelectionnezUngroupe.MinSize = New System.Drawing.Size(121, 51)
        ' The Name string differs from the variable name. Any lookup of this item by Name has to
        ' use this string.
        lciselectionVirementVirGroupesSelectionnezUngroupe.Name = "lciselectionVirementGroupeDeBenefSelectionnezUnGroupe"
        lciselectionVirementVirGroupesSelectionnezUngroupe.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 15, 0, 5)
        lciselectionVirementVirGroupesSelectionnezUngroupe.Size = New System.Drawing.Size(301, 97)
        ' Custom size constraints let MinSize 121×51 take effect. With TextLocation Top and a
        ' 50×20 text area plus a 5-pixel gap, the caption sits above the combo inside the 301×97
        ' item.
        lciselectionVirementVirGroupesSelectionnezUngroupe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionVirementVirGroupesSelectionnezUngroupe.Text = "Sélectionnez un groupe"
        lciselectionVirementVirGroupesSelectionnezUngroupe.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        lciselectionVirementVirGroupesSelectionnezUngroupe.TextLocation = DevExpress.Utils.Locations.Top
        lciselectionVirementVirGroupesSelectionnezUngroupe.TextSize = New System.Drawing.Size(50, 20)
        lciselectionVirementVirGroupesSelectionnezUngroupe.TextToControlDistance = 5
        '
        'esiselectionVirementVirGroupes1
        '
        esiselectionVirementVirGroupes1.CustomizationFormText = "esiselectionVirementGroupeDeBenef1"
        ' This spacer fills the 1-pixel strip under the inner group. The inner group is 96 high at
        ' y 0, so 96 + 1 matches the 97-pixel row height.
        esiselectionVirementVirGroupes1.Location = New System.Drawing.Point(301, 96)
        esiselectionVirementVirGroupes1.MinSize = New System.Drawing.Size(1, 1)
        esiselectionVirementVirGroupes1.Name = "esiselectionVirementGroupeDeBenef1"
        esiselectionVirementVirGroupes1.Size = New System.Drawing.Size(365, 1)
        esiselectionVirementVirGroupes1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionVirementVirGroupes1.Text = "esiselectionVirementGroupeDeBenef1"
        esiselectionVirementVirGroupes1.TextSize = New System.Drawing.Size(0, 0)
        '
        'esiselectionVirementVirGroupes2
        '
        esiselectionVirementVirGroupes2.CustomizationFormText = "esiselectionVirementGroupeDeBenef2"
        ' The second spacer starts where the inner group ends (301 + 365 = 666) and covers the
        ' rest of the width, 1137 − 666 = 471, over the full 97-pixel height.
        esiselectionVirementVirGroupes2.Location = New System.Drawing.Point(666, 0)
        esiselectionVirementVirGroupes2.MinSize = New System.Drawing.Size(1, 1)
        esiselectionVirementVirGroupes2.Name = "esiselectionVirementGroupeDeBenef2"
        esiselectionVirementVirGroupes2.Size = New System.Drawing.Size(471, 97)
        esiselectionVirementVirGroupes2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionVirementVirGroupes2.Text = "esiselectionVirementGroupeDeBenef2"
        esiselectionVirementVirGroupes2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgselectionVirementVirGroupesRubriquesCommunes
        '
        lcgselectionVirementVirGroupesRubriquesCommunes.CustomizationFormText = "Recherchez vos bénéficiaires"
        lcgselectionVirementVirGroupesRubriquesCommunes.ExpandButtonLocation = DevExpress.Utils.GroupElementLocation.AfterText
        lcgselectionVirementVirGroupesRubriquesCommunes.ExpandButtonVisible = True
        ' Inside the group, libellé sits at (0,0) and reference at (0,31), each 250×31. The button
        ' item starts at x 250 and is 62 high, which is 31 + 31, so it spans both text rows.
        lcgselectionVirementVirGroupesRubriquesCommunes.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciselectionVirementVirGroupesLibelle, lciselectionVirementVirGroupesBoutonActiver, lciselectionVirementVirGroupesReference})
        lcgselectionVirementVirGroupesRubriquesCommunes.Location = New System.Drawing.Point(301, 0)
        lcgselectionVirementVirGroupesRubriquesCommunes.Name = "lcgselectionVirementGroupeDeBenefRechercherVosBenef"
        ' The side padding of 9 on each side leaves 365 − 18 = 347 pixels inside the group, enough
        ' for the 250 + 91 = 341 pixels of items.
        lcgselectionVirementVirGroupesRubriquesCommunes.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcgselectionVirementVirGroupesRubriquesCommunes.Size = New System.Drawing.Size(365, 96)
        lcgselectionVirementVirGroupesRubriquesCommunes.Text = "Rubriques communes au groupe"
        '
        'lciselectionVirementVirGroupesLibelle
        '
        lciselectionVirementVirGroupesLibelle.Control = teselectionVirementVirGroupesLibelle
        lciselectionVirementVirGroupesLibelle.CustomizationFormText = "Code bénéficiaire :"
        lciselectionVirementVirGroupesLibelle.Location = New System.Drawing.Point(0, 0)
        ' Setting MaxSize equal to MinSize, with Custom constraints, fixes the item at 250×31, so
        ' resizing the window never stretches the libellé field.
        lciselectionVirementVirGroupesLibelle.MaxSize = New System.Drawing.Size(250, 31)
        lciselectionVirementVirGroupesLibelle.MinSize = New System.Drawing.Size(250, 31)
        lciselectionVirementVirGroupesLibelle.Name = "lciselectionVirementGroupeDeBenefCodeBeneficiaireMin"
        lciselectionVirementVirGroupesLibelle.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        lciselectionVirementVirGroupesLibelle.Size = New System.Drawing.Size(250, 31)
        lciselectionVirementVirGroupesLibelle.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionVirementVirGroupesLibelle.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 2)
        ' The visible caption is "Libellé :". The CustomizationFormText above holds a different
        ' label and is not shown on the panel itself.
        lciselectionVirementVirGroupesLibelle.Text = "Libellé :"
        lciselectionVirementVirGroupesLibelle.TextSize = New System.Drawing.Size(57, 13)
        '
        'lciselectionVirementVirGroupesBoutonActiver
        '
        lciselectionVirementVirGroupesBoutonActiver.Control = sbselectionVirementVirGroupesBoutonActiver
        lciselectionVirementVirGroupesBoutonActiver.CustomizationFormText = "lciselectionVirementGroupeDeBenefBoutonActiver"
        lciselectionVirementVirGroupesBoutonActiver.Location = New System.Drawing.Point(250, 0)
        lciselectionVirementVirGroupesBoutonActiver.MaxSize = New System.Drawing.Size(91, 33)
        lciselectionVirementVirGroupesBoutonActiver.MinSize = New System.Drawing.Size(91, 33)
        lciselectionVirementVirGroupesBoutonActiver.Name = "lciselectionVirementGroupeDeBenefBoutonActiver"
        lciselectionVirementVirGroupesBoutonActiver.Size = New System.Drawing.Size(91, 62)
        lciselectionVirementVirGroupesBoutonActiver.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionVirementVirGroupesBoutonActiver.Text = "lciselectionVirementGroupeDeBenefBoutonActiver"
        lciselectionVirementVirGroupesBoutonActiver.TextSize = New System.Drawing.Size(0, 0)
        lciselectionVirementVirGroupesBoutonActiver.TextToControlDistance = 0
        lciselectionVirementVirGroupesBoutonActiver.TextVisible = False
        '
        'lciselectionVirementVirGroupesReference
        '
        lciselectionVirementVirGroupesReference.Control = teselectionVirementVirGroupesReference
        lciselectionVirementVirGroupesReference.CustomizationFormText = "Nom :"
        ' A y of 31 places the reference row directly under the 31-pixel libellé row, with no gap
        ' beyond each item's own spacing.
        lciselectionVirementVirGroupesReference.Location = New System.Drawing.Point(0, 31)
        lciselectionVirementVirGroupesReference.MaxSize = New System.Drawing.Size(250, 31)
        lciselectionVirementVirGroupesReference.MinSize = New System.Drawing.Size(250, 31)
        lciselectionVirementVirGroupesReference.Name = "lciselectionVirementGroupeDeBenefNomMin"
        lciselectionVirementVirGroupesReference.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        lciselectionVirementVirGroupesReference.Size = New System.Drawing.Size(250, 31)
        lciselectionVirementVirGroupesReference.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionVirementVirGroupesReference.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 2)
        ' The caption text size of 57×13 matches the libellé item, so both text boxes start at the
        ' same horizontal offset.
        lciselectionVirementVirGroupesReference.Text = "Référence :"
        lciselectionVirementVirGroupesReference.TextSize = New System.Drawing.Size(57, 13)
        '
        'pcselectionVirementVirGroupes
        '
        pcselectionVirementVirGroupes.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        pcselectionVirementVirGroupes.Controls.Add(lcselectionVirementVirGroupes)
        pcselectionVirementVirGroupes.Dock = System.Windows.Forms.DockStyle.Fill
        pcselectionVirementVirGroupes.Location = New System.Drawing.Point(0, 0)
        pcselectionVirementVirGroupes.Name = "pcselectionVirementVirGroupes"
        pcselectionVirementVirGroupes.Size = New System.Drawing.Size(1137, 97)
        pcselectionVirementVirGroupes.TabIndex = 10
        '
        'kpSelection_24
        '
        gfrmMainForm.kpSelection_24.Controls.Add(pcselectionVirementVirGroupes)
        ' The layout control resumes with False, so it does not lay out on its own here. The
        ' layout is applied when the panel and then the host resume with True.
        CType(lcselectionVirementVirGroupes, System.ComponentModel.ISupportInitialize).EndInit()
        lcselectionVirementVirGroupes.ResumeLayout(False)
        CType(teselectionVirementVirGroupesLibelle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(teselectionVirementVirGroupesReference.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgselectionVirementVirGroupes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionVirementVirGroupesSelectionnezUngroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionVirementVirGroupes1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionVirementVirGroupes2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgselectionVirementVirGroupesRubriquesCommunes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionVirementVirGroupesLibelle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionVirementVirGroupesBoutonActiver, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionVirementVirGroupesReference, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcselectionVirementVirGroupes, System.ComponentModel.ISupportInitialize).EndInit()
        ' The panel and the host resume innermost first and outermost last, with layout performed.
        ' The host's pass runs once, after all child settings and EndInit calls are complete.
        pcselectionVirementVirGroupes.ResumeLayout(True)
        gfrmMainForm.kpSelection_24.ResumeLayout(True)

    End Sub

End Module
