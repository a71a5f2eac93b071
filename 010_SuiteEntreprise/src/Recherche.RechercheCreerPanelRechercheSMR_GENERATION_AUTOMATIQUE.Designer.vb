Partial Module Recherche

    Private Sub RechercheCreerPanelRechercheSMR_GENERATION_AUTOMATIQUE()

        esiselectionSMRGenerationAuto1 = New DevExpress.XtraLayout.EmptySpaceItem()
        lcselectionSMRGenerationAuto = New DevExpress.XtraLayout.LayoutControl()
        cboselectionSMRGenerationAutoGroupe = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        cboselectionSMRGenerationAutoMois = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        lcgselectionSMRGenerationAuto = New DevExpress.XtraLayout.LayoutControlGroup()
        lciselectionSMRGenerationAutoDREAGenerer = New DevExpress.XtraLayout.LayoutControlItem()
        esiselectionSMRGenerationAuto2 = New DevExpress.XtraLayout.EmptySpaceItem()
        esiselectionSMRGenerationAutoSelectionnezVosCriteres = New DevExpress.XtraLayout.EmptySpaceItem()
        lciselectionSMRGenerationAutoPourLeGroupe = New DevExpress.XtraLayout.LayoutControlItem()
        esiselectionSMRGenerationAuto3 = New DevExpress.XtraLayout.EmptySpaceItem()
        pcselectionSMRGenerationAuto = New DevExpress.XtraEditors.PanelControl()
        CType(esiselectionSMRGenerationAuto1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcselectionSMRGenerationAuto, System.ComponentModel.ISupportInitialize).BeginInit()
        lcselectionSMRGenerationAuto.SuspendLayout()
        CType(cboselectionSMRGenerationAutoGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(cboselectionSMRGenerationAutoMois, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgselectionSMRGenerationAuto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionSMRGenerationAutoDREAGenerer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionSMRGenerationAuto2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionSMRGenerationAutoSelectionnezVosCriteres, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionSMRGenerationAutoPourLeGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionSMRGenerationAuto3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcselectionSMRGenerationAuto, System.ComponentModel.ISupportInitialize).BeginInit()
        pcselectionSMRGenerationAuto.SuspendLayout()
        gfrmMainForm.kpSelection_SMR4.SuspendLayout()
        '
        'esiselectionSMRGenerationAuto1
        '
        esiselectionSMRGenerationAuto1.CustomizationFormText = "esisearchVirementEnAttente1"
        esiselectionSMRGenerationAuto1.Location = New System.Drawing.Point(733, 0)
        esiselectionSMRGenerationAuto1.MinSize = New System.Drawing.Size(1, 30)
        esiselectionSMRGenerationAuto1.Name = "esisearchVirementEnAttente1"
        esiselectionSMRGenerationAuto1.Size = New System.Drawing.Size(364, 109)
        esiselectionSMRGenerationAuto1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionSMRGenerationAuto1.Text = "esisearchVirementEnAttente1"
        esiselectionSMRGenerationAuto1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcselectionSMRGenerationAuto
        '
        lcselectionSMRGenerationAuto.AllowCustomizationMenu = False
        lcselectionSMRGenerationAuto.Controls.Add(cboselectionSMRGenerationAutoGroupe)
        lcselectionSMRGenerationAuto.Controls.Add(cboselectionSMRGenerationAutoMois)
        lcselectionSMRGenerationAuto.Dock = System.Windows.Forms.DockStyle.Fill
        lcselectionSMRGenerationAuto.Location = New System.Drawing.Point(0, 0)
        lcselectionSMRGenerationAuto.Name = "lcselectionSMRGenerationAuto"
        lcselectionSMRGenerationAuto.Root = lcgselectionSMRGenerationAuto
        lcselectionSMRGenerationAuto.Size = New System.Drawing.Size(1097, 110)
        lcselectionSMRGenerationAuto.TabIndex = 4
        lcselectionSMRGenerationAuto.Text = "lcselectionVirementGroupeDeBenef"
        '
        'cboselectionSMRGenerationAutoGroupe
        '
        cboselectionSMRGenerationAutoGroupe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cboselectionSMRGenerationAutoGroupe.DropDownWidth = 154
        cboselectionSMRGenerationAutoGroupe.Location = New System.Drawing.Point(524, 35)
        cboselectionSMRGenerationAutoGroupe.MinimumSize = New System.Drawing.Size(150, 0)
        cboselectionSMRGenerationAutoGroupe.Name = "cboselectionSMRGenerationAutoGroupe"
        cboselectionSMRGenerationAutoGroupe.Size = New System.Drawing.Size(207, 29)
        cboselectionSMRGenerationAutoGroupe.TabIndex = 5
        '
        'cboselectionSMRGenerationAutoMois
        '
        cboselectionSMRGenerationAutoMois.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cboselectionSMRGenerationAutoMois.DropDownWidth = 292
        cboselectionSMRGenerationAutoMois.Location = New System.Drawing.Point(253, 35)
        cboselectionSMRGenerationAutoMois.Name = "cboselectionSMRGenerationAutoMois"
        cboselectionSMRGenerationAutoMois.Size = New System.Drawing.Size(182, 29)
        cboselectionSMRGenerationAutoMois.TabIndex = 4
        '
        'lcgselectionSMRGenerationAuto
        '
        lcgselectionSMRGenerationAuto.CustomizationFormText = "Root"
        lcgselectionSMRGenerationAuto.GroupBordersVisible = False
        lcgselectionSMRGenerationAuto.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciselectionSMRGenerationAutoDREAGenerer, esiselectionSMRGenerationAuto2, esiselectionSMRGenerationAuto1, esiselectionSMRGenerationAutoSelectionnezVosCriteres, lciselectionSMRGenerationAutoPourLeGroupe, esiselectionSMRGenerationAuto3})
        lcgselectionSMRGenerationAuto.Location = New System.Drawing.Point(0, 0)
        lcgselectionSMRGenerationAuto.Name = "Root"
        lcgselectionSMRGenerationAuto.Size = New System.Drawing.Size(1097, 110)
        lcgselectionSMRGenerationAuto.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgselectionSMRGenerationAuto.Text = "Root"
        lcgselectionSMRGenerationAuto.TextVisible = False
        '
        'lciselectionSMRGenerationAutoDREAGenerer
        '
        lciselectionSMRGenerationAutoDREAGenerer.Control = cboselectionSMRGenerationAutoMois
        lciselectionSMRGenerationAutoDREAGenerer.CustomizationFormText = "Pour la date d'exécution :"
        lciselectionSMRGenerationAutoDREAGenerer.Location = New System.Drawing.Point(0, 30)
        lciselectionSMRGenerationAutoDREAGenerer.MaxSize = New System.Drawing.Size(440, 31)
        lciselectionSMRGenerationAutoDREAGenerer.MinSize = New System.Drawing.Size(368, 31)
        lciselectionSMRGenerationAutoDREAGenerer.Name = "lcisearchVirementEnAttentePourLaDateDExecution"
        lciselectionSMRGenerationAutoDREAGenerer.Padding = New DevExpress.XtraLayout.Utils.Padding(30, 5, 5, 5)
        lciselectionSMRGenerationAutoDREAGenerer.Size = New System.Drawing.Size(440, 31)
        lciselectionSMRGenerationAutoDREAGenerer.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionSMRGenerationAutoDREAGenerer.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lciselectionSMRGenerationAutoDREAGenerer.Text = "Demandes de règlement à générer pour le mois de :"
        lciselectionSMRGenerationAutoDREAGenerer.TextSize = New System.Drawing.Size(219, 13)
        '
        'esiselectionSMRGenerationAuto2
        '
        esiselectionSMRGenerationAuto2.CustomizationFormText = "esisearchVirementEnAttente2"
        esiselectionSMRGenerationAuto2.Location = New System.Drawing.Point(0, 109)
        esiselectionSMRGenerationAuto2.MinSize = New System.Drawing.Size(110, 1)
        esiselectionSMRGenerationAuto2.Name = "esisearchVirementEnAttente2"
        esiselectionSMRGenerationAuto2.Size = New System.Drawing.Size(1097, 1)
        esiselectionSMRGenerationAuto2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionSMRGenerationAuto2.Text = "esisearchVirementEnAttente2"
        esiselectionSMRGenerationAuto2.TextSize = New System.Drawing.Size(0, 0)
        '
        'esiselectionSMRGenerationAutoSelectionnezVosCriteres
        '
        esiselectionSMRGenerationAutoSelectionnezVosCriteres.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        esiselectionSMRGenerationAutoSelectionnezVosCriteres.AppearanceItemCaption.Options.UseFont = True
        esiselectionSMRGenerationAutoSelectionnezVosCriteres.CustomizationFormText = "Sélectionnez vos critères de recherche"
        esiselectionSMRGenerationAutoSelectionnezVosCriteres.Location = New System.Drawing.Point(0, 0)
        esiselectionSMRGenerationAutoSelectionnezVosCriteres.MaxSize = New System.Drawing.Size(0, 30)
        esiselectionSMRGenerationAutoSelectionnezVosCriteres.MinSize = New System.Drawing.Size(233, 30)
        esiselectionSMRGenerationAutoSelectionnezVosCriteres.Name = "esisearchVirementEnAttenteSelectionnezVosCriteres"
        esiselectionSMRGenerationAutoSelectionnezVosCriteres.Size = New System.Drawing.Size(733, 30)
        esiselectionSMRGenerationAutoSelectionnezVosCriteres.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionSMRGenerationAutoSelectionnezVosCriteres.Text = "Sélectionnez vos critères de visualisation"
        esiselectionSMRGenerationAutoSelectionnezVosCriteres.TextSize = New System.Drawing.Size(219, 0)
        esiselectionSMRGenerationAutoSelectionnezVosCriteres.TextVisible = True
        '
        'lciselectionSMRGenerationAutoPourLeGroupe
        '
        lciselectionSMRGenerationAutoPourLeGroupe.Control = cboselectionSMRGenerationAutoGroupe
        lciselectionSMRGenerationAutoPourLeGroupe.CustomizationFormText = "Pour le groupe :"
        lciselectionSMRGenerationAutoPourLeGroupe.Location = New System.Drawing.Point(440, 30)
        lciselectionSMRGenerationAutoPourLeGroupe.MaxSize = New System.Drawing.Size(300, 31)
        lciselectionSMRGenerationAutoPourLeGroupe.MinSize = New System.Drawing.Size(243, 31)
        lciselectionSMRGenerationAutoPourLeGroupe.Name = "lciselectionSMRGenerationAutoPourLeGroupe"
        lciselectionSMRGenerationAutoPourLeGroupe.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        lciselectionSMRGenerationAutoPourLeGroupe.Size = New System.Drawing.Size(293, 31)
        lciselectionSMRGenerationAutoPourLeGroupe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionSMRGenerationAutoPourLeGroupe.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lciselectionSMRGenerationAutoPourLeGroupe.Text = "Pour le groupe :"
        lciselectionSMRGenerationAutoPourLeGroupe.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        lciselectionSMRGenerationAutoPourLeGroupe.TextSize = New System.Drawing.Size(77, 13)
        lciselectionSMRGenerationAutoPourLeGroupe.TextToControlDistance = 5
        '
        'esiselectionSMRGenerationAuto3
        '
        esiselectionSMRGenerationAuto3.CustomizationFormText = "EmptySpaceItem1"
        esiselectionSMRGenerationAuto3.Location = New System.Drawing.Point(0, 91)
        esiselectionSMRGenerationAuto3.MinSize = New System.Drawing.Size(1, 1)
        esiselectionSMRGenerationAuto3.Name = "esiselectionSMRGenerationAuto3"
        esiselectionSMRGenerationAuto3.Size = New System.Drawing.Size(733, 18)
        esiselectionSMRGenerationAuto3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionSMRGenerationAuto3.Text = "esiselectionSMRGenerationAuto3"
        esiselectionSMRGenerationAuto3.TextSize = New System.Drawing.Size(0, 0)
        '
        'pcselectionSMRGenerationAuto
        '
        pcselectionSMRGenerationAuto.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        pcselectionSMRGenerationAuto.Controls.Add(lcselectionSMRGenerationAuto)
        pcselectionSMRGenerationAuto.Dock = System.Windows.Forms.DockStyle.Fill
        pcselectionSMRGenerationAuto.Location = New System.Drawing.Point(0, 0)
        pcselectionSMRGenerationAuto.Name = "pcselectionSMRGenerationAuto"
        pcselectionSMRGenerationAuto.Size = New System.Drawing.Size(1097, 110)
        pcselectionSMRGenerationAuto.TabIndex = 6
        '
        'kpSelection_SMR4
        '
        gfrmMainForm.kpSelection_SMR4.Controls.Add(pcselectionSMRGenerationAuto)
        CType(esiselectionSMRGenerationAuto1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcselectionSMRGenerationAuto, System.ComponentModel.ISupportInitialize).EndInit()
        lcselectionSMRGenerationAuto.ResumeLayout(False)
        CType(cboselectionSMRGenerationAutoGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(cboselectionSMRGenerationAutoMois, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgselectionSMRGenerationAuto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionSMRGenerationAutoDREAGenerer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionSMRGenerationAuto2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionSMRGenerationAutoSelectionnezVosCriteres, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionSMRGenerationAutoPourLeGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionSMRGenerationAuto3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcselectionSMRGenerationAuto, System.ComponentModel.ISupportInitialize).EndInit()
        pcselectionSMRGenerationAuto.ResumeLayout(True)
        gfrmMainForm.kpSelection_SMR4.ResumeLayout(True)

    End Sub
    Friend WithEvents esiselectionSMRGenerationAuto1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcselectionSMRGenerationAuto As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents cboselectionSMRGenerationAutoGroupe As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents cboselectionSMRGenerationAutoMois As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents lcgselectionSMRGenerationAuto As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciselectionSMRGenerationAutoDREAGenerer As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiselectionSMRGenerationAuto2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esiselectionSMRGenerationAutoSelectionnezVosCriteres As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciselectionSMRGenerationAutoPourLeGroupe As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiselectionSMRGenerationAuto3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents pcselectionSMRGenerationAuto As DevExpress.XtraEditors.PanelControl

End Module
