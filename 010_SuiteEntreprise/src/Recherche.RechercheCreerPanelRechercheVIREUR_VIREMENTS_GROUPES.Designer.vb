Partial Module Recherche

    Private Sub RechercheCreerPanelRechercheVIREUR_VIREMENTS_GROUPES()
        lcselectionVirEuroVirGroupes = New DevExpress.XtraLayout.LayoutControl()
        sbselectionVirEuroVirGroupesBoutonActiver = New DevExpress.XtraEditors.SimpleButton()
        teselectionVirEuroVirGroupesReference = New ControlUtil.TextboxAlphaNum()
        cboselectionVirEuroVirGroupesSelectionnezUnGroupe = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        lcgselectionVirEuroVirGroupes = New DevExpress.XtraLayout.LayoutControlGroup()
        lciselectionVirEuroVirGroupesSelectionnezUnGroupe = New DevExpress.XtraLayout.LayoutControlItem()
        esiselectionVirEuroVirGroupes1 = New DevExpress.XtraLayout.EmptySpaceItem()
        esiselectionVirEuroVirGroupes2 = New DevExpress.XtraLayout.EmptySpaceItem()
        lcgselectionVirEuroVirGroupesRubriquesCommunes = New DevExpress.XtraLayout.LayoutControlGroup()
        lciselectionVirEuroVirGroupesBoutonAppliquer = New DevExpress.XtraLayout.LayoutControlItem()
        lciselectionVirEuroVirGroupesReference = New DevExpress.XtraLayout.LayoutControlItem()
        pcselectionVirEuroVirGroupes = New DevExpress.XtraEditors.PanelControl()
        CType(lcselectionVirEuroVirGroupes, System.ComponentModel.ISupportInitialize).BeginInit()
        lcselectionVirEuroVirGroupes.SuspendLayout()
        CType(teselectionVirEuroVirGroupesReference.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgselectionVirEuroVirGroupes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionVirEuroVirGroupesSelectionnezUnGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionVirEuroVirGroupes1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionVirEuroVirGroupes2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgselectionVirEuroVirGroupesRubriquesCommunes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionVirEuroVirGroupesBoutonAppliquer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionVirEuroVirGroupesReference, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcselectionVirEuroVirGroupes, System.ComponentModel.ISupportInitialize).BeginInit()
        pcselectionVirEuroVirGroupes.SuspendLayout()
        General.gfrmMainForm.kpSelection_35.SuspendLayout()
        '
        'lcselectionVirEuroVirGroupes
        '
        lcselectionVirEuroVirGroupes.AllowCustomizationMenu = False
        lcselectionVirEuroVirGroupes.Controls.Add(sbselectionVirEuroVirGroupesBoutonActiver)
        lcselectionVirEuroVirGroupes.Controls.Add(teselectionVirEuroVirGroupesReference)
        lcselectionVirEuroVirGroupes.Controls.Add(cboselectionVirEuroVirGroupesSelectionnezUnGroupe)
        lcselectionVirEuroVirGroupes.Dock = System.Windows.Forms.DockStyle.Fill
        lcselectionVirEuroVirGroupes.Location = New System.Drawing.Point(0, 0)
        lcselectionVirEuroVirGroupes.Name = "lcselectionVirEuroVirGroupes"
        lcselectionVirEuroVirGroupes.Root = lcgselectionVirEuroVirGroupes
        lcselectionVirEuroVirGroupes.Size = New System.Drawing.Size(1153, 71)
        lcselectionVirEuroVirGroupes.TabIndex = 4
        lcselectionVirEuroVirGroupes.Text = "lcselectionVirEuroVirGroupes"
        lcselectionVirEuroVirGroupes.OptionsFocus.EnableAutoTabOrder = False
        '
        'sbselectionVirEuroVirGroupesBoutonActiver
        '
        sbselectionVirEuroVirGroupesBoutonActiver.Location = New System.Drawing.Point(513, 32)
        sbselectionVirEuroVirGroupesBoutonActiver.Name = "sbselectionVirEuroVirGroupesBoutonActiver"
        sbselectionVirEuroVirGroupesBoutonActiver.Size = New System.Drawing.Size(87, 29)
        sbselectionVirEuroVirGroupesBoutonActiver.StyleController = lcselectionVirEuroVirGroupes
        sbselectionVirEuroVirGroupesBoutonActiver.TabIndex = 3
        sbselectionVirEuroVirGroupesBoutonActiver.Text = "Appliquer"
        '
        'teselectionVirEuroVirGroupesReference
        '
        teselectionVirEuroVirGroupesReference.AutoriserCaractEspace = True
        teselectionVirEuroVirGroupesReference.AutoriserCaractNonAlphaNum = True
        teselectionVirEuroVirGroupesReference.AutoriserCaractNonAlphaNumSEPA = False
        teselectionVirEuroVirGroupesReference.AutoriserCaractSpeciaux = New String(-1) {}
        teselectionVirEuroVirGroupesReference.CharacterCasing = Nothing
        teselectionVirEuroVirGroupesReference.Location = New System.Drawing.Point(324, 35)
        teselectionVirEuroVirGroupesReference.MaxLength = 0
        teselectionVirEuroVirGroupesReference.Name = "teselectionVirEuroVirGroupesReference"
        teselectionVirEuroVirGroupesReference.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        teselectionVirEuroVirGroupesReference.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        teselectionVirEuroVirGroupesReference.Properties.MaxLength = 16
        teselectionVirEuroVirGroupesReference.ReadOnlyTexte = False
        teselectionVirEuroVirGroupesReference.Size = New System.Drawing.Size(185, 20)
        teselectionVirEuroVirGroupesReference.StyleController = lcselectionVirEuroVirGroupes
        teselectionVirEuroVirGroupesReference.TabIndex = 2
        teselectionVirEuroVirGroupesReference.TextAlign = ""
        '
        'cboselectionVirEuroVirGroupesSelectionnezUnGroupe
        '
        cboselectionVirEuroVirGroupesSelectionnezUnGroupe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cboselectionVirEuroVirGroupesSelectionnezUnGroupe.DropDownWidth = 170
        cboselectionVirEuroVirGroupesSelectionnezUnGroupe.FormattingEnabled = False
        cboselectionVirEuroVirGroupesSelectionnezUnGroupe.Location = New System.Drawing.Point(5, 25)
        cboselectionVirEuroVirGroupesSelectionnezUnGroupe.Name = "cboselectionVirEuroVirGroupesSelectionnezUnGroupe"
        cboselectionVirEuroVirGroupesSelectionnezUnGroupe.Size = New System.Drawing.Size(229, 21)
        cboselectionVirEuroVirGroupesSelectionnezUnGroupe.TabIndex = 1
        '
        'lcgselectionVirEuroVirGroupes
        '
        lcgselectionVirEuroVirGroupes.CustomizationFormText = "LayoutControlGroup29"
        lcgselectionVirEuroVirGroupes.GroupBordersVisible = False
        lcgselectionVirEuroVirGroupes.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciselectionVirEuroVirGroupesSelectionnezUnGroupe, esiselectionVirEuroVirGroupes1, esiselectionVirEuroVirGroupes2, lcgselectionVirEuroVirGroupesRubriquesCommunes})
        lcgselectionVirEuroVirGroupes.Location = New System.Drawing.Point(0, 0)
        lcgselectionVirEuroVirGroupes.Name = "lcgselectionVirEuroVirGroupes"
        lcgselectionVirEuroVirGroupes.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 5, 0)
        lcgselectionVirEuroVirGroupes.Size = New System.Drawing.Size(1153, 71)
        lcgselectionVirEuroVirGroupes.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgselectionVirEuroVirGroupes.Text = "lcgselectionVirEuroVirGroupes"
        lcgselectionVirEuroVirGroupes.TextVisible = False
        '
        'lciselectionVirEuroVirGroupesSelectionnezUnGroupe
        '
        lciselectionVirEuroVirGroupesSelectionnezUnGroupe.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciselectionVirEuroVirGroupesSelectionnezUnGroupe.AppearanceItemCaption.Options.UseFont = True
        lciselectionVirEuroVirGroupesSelectionnezUnGroupe.Control = cboselectionVirEuroVirGroupesSelectionnezUnGroupe
        lciselectionVirEuroVirGroupesSelectionnezUnGroupe.CustomizationFormText = "Sélectionnez un groupe"
        lciselectionVirEuroVirGroupesSelectionnezUnGroupe.Location = New System.Drawing.Point(0, 0)
        lciselectionVirEuroVirGroupesSelectionnezUnGroupe.MinSize = New System.Drawing.Size(121, 51)
        lciselectionVirEuroVirGroupesSelectionnezUnGroupe.Name = "lciselectionVirementGroupeDeBenefSelectionnezUnGroupe"
        lciselectionVirEuroVirGroupesSelectionnezUnGroupe.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 15, 0, 5)
        lciselectionVirEuroVirGroupesSelectionnezUnGroupe.Size = New System.Drawing.Size(249, 71)
        lciselectionVirEuroVirGroupesSelectionnezUnGroupe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionVirEuroVirGroupesSelectionnezUnGroupe.Text = "Sélectionnez un groupe"
        lciselectionVirEuroVirGroupesSelectionnezUnGroupe.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        lciselectionVirEuroVirGroupesSelectionnezUnGroupe.TextLocation = DevExpress.Utils.Locations.Top
        lciselectionVirEuroVirGroupesSelectionnezUnGroupe.TextSize = New System.Drawing.Size(50, 20)
        lciselectionVirEuroVirGroupesSelectionnezUnGroupe.TextToControlDistance = 5
        '
        'esiselectionVirEuroVirGroupes1
        '
        esiselectionVirEuroVirGroupes1.CustomizationFormText = "esiselectionVirementGroupeDeBenef1"
        esiselectionVirEuroVirGroupes1.Location = New System.Drawing.Point(249, 67)
        esiselectionVirEuroVirGroupes1.MinSize = New System.Drawing.Size(1, 1)
        esiselectionVirEuroVirGroupes1.Name = "esiselectionVirementGroupeDeBenef1"
        esiselectionVirEuroVirGroupes1.Size = New System.Drawing.Size(365, 4)
        esiselectionVirEuroVirGroupes1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionVirEuroVirGroupes1.Text = "esiselectionVirementGroupeDeBenef1"
        esiselectionVirEuroVirGroupes1.TextSize = New System.Drawing.Size(0, 0)
        '
        'esiselectionVirEuroVirGroupes2
        '
        esiselectionVirEuroVirGroupes2.CustomizationFormText = "esiselectionVirementGroupeDeBenef2"
        esiselectionVirEuroVirGroupes2.Location = New System.Drawing.Point(614, 0)
        esiselectionVirEuroVirGroupes2.MinSize = New System.Drawing.Size(1, 1)
        esiselectionVirEuroVirGroupes2.Name = "esiselectionVirementGroupeDeBenef2"
        esiselectionVirEuroVirGroupes2.Size = New System.Drawing.Size(539, 71)
        esiselectionVirEuroVirGroupes2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionVirEuroVirGroupes2.Text = "esiselectionVirementGroupeDeBenef2"
        esiselectionVirEuroVirGroupes2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgselectionVirEuroVirGroupesRubriquesCommunes
        '
        lcgselectionVirEuroVirGroupesRubriquesCommunes.CustomizationFormText = "Recherchez vos bénéficiaires"
        lcgselectionVirEuroVirGroupesRubriquesCommunes.ExpandButtonLocation = DevExpress.Utils.GroupElementLocation.AfterText
        lcgselectionVirEuroVirGroupesRubriquesCommunes.ExpandButtonVisible = True
        lcgselectionVirEuroVirGroupesRubriquesCommunes.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciselectionVirEuroVirGroupesBoutonAppliquer, lciselectionVirEuroVirGroupesReference})
        lcgselectionVirEuroVirGroupesRubriquesCommunes.Location = New System.Drawing.Point(249, 0)
        lcgselectionVirEuroVirGroupesRubriquesCommunes.Name = "lcgselectionVirementGroupeDeBenefRechercherVosBenef"
        lcgselectionVirEuroVirGroupesRubriquesCommunes.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcgselectionVirEuroVirGroupesRubriquesCommunes.Size = New System.Drawing.Size(365, 67)
        lcgselectionVirEuroVirGroupesRubriquesCommunes.Text = "Rubriques communes au groupe"
        '
        'lciselectionVirEuroVirGroupesBoutonAppliquer
        '
        lciselectionVirEuroVirGroupesBoutonAppliquer.Control = sbselectionVirEuroVirGroupesBoutonActiver
        lciselectionVirEuroVirGroupesBoutonAppliquer.CustomizationFormText = "lciselectionVirementGroupeDeBenefBoutonActiver"
        lciselectionVirEuroVirGroupesBoutonAppliquer.Location = New System.Drawing.Point(250, 0)
        lciselectionVirEuroVirGroupesBoutonAppliquer.MaxSize = New System.Drawing.Size(91, 33)
        lciselectionVirEuroVirGroupesBoutonAppliquer.MinSize = New System.Drawing.Size(91, 33)
        lciselectionVirEuroVirGroupesBoutonAppliquer.Name = "lciselectionVirementGroupeDeBenefBoutonActiver"
        lciselectionVirEuroVirGroupesBoutonAppliquer.Size = New System.Drawing.Size(91, 33)
        lciselectionVirEuroVirGroupesBoutonAppliquer.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionVirEuroVirGroupesBoutonAppliquer.Text = "lciselectionVirementGroupeDeBenefBoutonActiver"
        lciselectionVirEuroVirGroupesBoutonAppliquer.TextSize = New System.Drawing.Size(0, 0)
        lciselectionVirEuroVirGroupesBoutonAppliquer.TextToControlDistance = 0
        lciselectionVirEuroVirGroupesBoutonAppliquer.TextVisible = False
        '
        'lciselectionVirEuroVirGroupesReference
        '
        lciselectionVirEuroVirGroupesReference.Control = teselectionVirEuroVirGroupesReference
        lciselectionVirEuroVirGroupesReference.CustomizationFormText = "Nom :"
        lciselectionVirEuroVirGroupesReference.Location = New System.Drawing.Point(0, 0)
        lciselectionVirEuroVirGroupesReference.MaxSize = New System.Drawing.Size(250, 31)
        lciselectionVirEuroVirGroupesReference.MinSize = New System.Drawing.Size(250, 31)
        lciselectionVirEuroVirGroupesReference.Name = "lciselectionVirementGroupeDeBenefNomMin"
        lciselectionVirEuroVirGroupesReference.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        lciselectionVirEuroVirGroupesReference.Size = New System.Drawing.Size(250, 33)
        lciselectionVirEuroVirGroupesReference.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionVirEuroVirGroupesReference.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 2)
        lciselectionVirEuroVirGroupesReference.Text = "Référence :"
        lciselectionVirEuroVirGroupesReference.TextSize = New System.Drawing.Size(57, 13)
        '
        'pcselectionVirEuroVirGroupes
        '
        pcselectionVirEuroVirGroupes.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        pcselectionVirEuroVirGroupes.Controls.Add(lcselectionVirEuroVirGroupes)
        pcselectionVirEuroVirGroupes.Dock = System.Windows.Forms.DockStyle.Fill
        pcselectionVirEuroVirGroupes.Location = New System.Drawing.Point(0, 0)
        pcselectionVirEuroVirGroupes.Name = "pcselectionVirEuroVirGroupes"
        pcselectionVirEuroVirGroupes.Size = New System.Drawing.Size(1153, 71)
        pcselectionVirEuroVirGroupes.TabIndex = 10
        General.gfrmMainForm.kpSelection_35.Controls.Add(pcselectionVirEuroVirGroupes)
        CType(lcselectionVirEuroVirGroupes, System.ComponentModel.ISupportInitialize).EndInit()
        lcselectionVirEuroVirGroupes.ResumeLayout(False)
        CType(teselectionVirEuroVirGroupesReference.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgselectionVirEuroVirGroupes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionVirEuroVirGroupesSelectionnezUnGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionVirEuroVirGroupes1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionVirEuroVirGroupes2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgselectionVirEuroVirGroupesRubriquesCommunes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionVirEuroVirGroupesBoutonAppliquer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionVirEuroVirGroupesReference, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcselectionVirEuroVirGroupes, System.ComponentModel.ISupportInitialize).EndInit()
        pcselectionVirEuroVirGroupes.ResumeLayout(True)
        General.gfrmMainForm.kpSelection_35.ResumeLayout(True)

    End Sub

    Friend WithEvents lcselectionVirEuroVirGroupes As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents sbselectionVirEuroVirGroupesBoutonActiver As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents teselectionVirEuroVirGroupesReference As ControlUtil.TextboxAlphaNum
    Friend WithEvents cboselectionVirEuroVirGroupesSelectionnezUnGroupe As ComponentFactory.Krypton.Toolkit.KryptonComboBox

End Module
