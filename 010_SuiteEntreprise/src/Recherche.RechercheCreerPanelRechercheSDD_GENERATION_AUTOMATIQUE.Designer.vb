Partial Module Recherche

    Private Sub RechercheCreerPanelRechercheSDD_GENERATION_AUTOMATIQUE()

        esiselectionEuroPrelGenerationAuto1 = New DevExpress.XtraLayout.EmptySpaceItem()
        lcselectionEuroPrelGenerationAuto = New DevExpress.XtraLayout.LayoutControl()
        lueselectionEuroPrelGenerationAutoICS = New DevExpress.XtraEditors.LookUpEdit()
        cboselectionEuroPrelGenerationAutoGroupe = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        cboselectionEuroPrelGenerationAutoMois = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        lcgselectionEuroPrelGenerationAuto = New DevExpress.XtraLayout.LayoutControlGroup()
        lciselectionEuroPrelGenerationAutoPrelevementsAGenerer = New DevExpress.XtraLayout.LayoutControlItem()
        esiselectionEuroPrelGenerationAuto2 = New DevExpress.XtraLayout.EmptySpaceItem()
        esiselectionEuroPrelGenerationAutoSelectionnezVosCriteres = New DevExpress.XtraLayout.EmptySpaceItem()
        lciselectionEuroPrelGenerationAutoPourLeGroupe = New DevExpress.XtraLayout.LayoutControlItem()
        esiselectionEuroPrelGenerationAuto3 = New DevExpress.XtraLayout.EmptySpaceItem()
        lciselectionEuroPrelGenerationAutoICS = New DevExpress.XtraLayout.LayoutControlItem()
        pcselectionEuroPrelGenerationAuto = New DevExpress.XtraEditors.PanelControl()
        CType(esiselectionEuroPrelGenerationAuto1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcselectionEuroPrelGenerationAuto, System.ComponentModel.ISupportInitialize).BeginInit()
        lcselectionEuroPrelGenerationAuto.SuspendLayout()
        CType(lueselectionEuroPrelGenerationAutoICS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(cboselectionEuroPrelGenerationAutoGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(cboselectionEuroPrelGenerationAutoMois, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgselectionEuroPrelGenerationAuto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionEuroPrelGenerationAutoPrelevementsAGenerer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionEuroPrelGenerationAuto2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionEuroPrelGenerationAutoSelectionnezVosCriteres, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionEuroPrelGenerationAutoPourLeGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionEuroPrelGenerationAuto3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionEuroPrelGenerationAutoICS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcselectionEuroPrelGenerationAuto, System.ComponentModel.ISupportInitialize).BeginInit()
        pcselectionEuroPrelGenerationAuto.SuspendLayout()
        General.gfrmMainForm.kpSelection_SDD5.SuspendLayout()
        '
        'esiselectionEuroPrelGenerationAuto1
        '
        esiselectionEuroPrelGenerationAuto1.CustomizationFormText = "esisearchVirementEnAttente1"
        esiselectionEuroPrelGenerationAuto1.Location = New System.Drawing.Point(733, 0)
        esiselectionEuroPrelGenerationAuto1.MinSize = New System.Drawing.Size(1, 30)
        esiselectionEuroPrelGenerationAuto1.Name = "esisearchVirementEnAttente1"
        esiselectionEuroPrelGenerationAuto1.Size = New System.Drawing.Size(364, 109)
        esiselectionEuroPrelGenerationAuto1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionEuroPrelGenerationAuto1.Text = "esisearchVirementEnAttente1"
        esiselectionEuroPrelGenerationAuto1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcselectionEuroPrelGenerationAuto
        '
        lcselectionEuroPrelGenerationAuto.AllowCustomizationMenu = False
        lcselectionEuroPrelGenerationAuto.Controls.Add(lueselectionEuroPrelGenerationAutoICS)
        lcselectionEuroPrelGenerationAuto.Controls.Add(cboselectionEuroPrelGenerationAutoGroupe)
        lcselectionEuroPrelGenerationAuto.Controls.Add(cboselectionEuroPrelGenerationAutoMois)
        lcselectionEuroPrelGenerationAuto.Dock = System.Windows.Forms.DockStyle.Fill
        lcselectionEuroPrelGenerationAuto.Location = New System.Drawing.Point(0, 0)
        lcselectionEuroPrelGenerationAuto.Name = "lcselectionEuroPrelGenerationAuto"
        lcselectionEuroPrelGenerationAuto.Root = lcgselectionEuroPrelGenerationAuto
        lcselectionEuroPrelGenerationAuto.Size = New System.Drawing.Size(1097, 110)
        lcselectionEuroPrelGenerationAuto.TabIndex = 4
        lcselectionEuroPrelGenerationAuto.Text = "lcselectionVirementGroupeDeBenef"
        '
        'lueselectionEuroPrelGenerationAutoICS
        '
        lueselectionEuroPrelGenerationAutoICS.Location = New System.Drawing.Point(253, 66)
        lueselectionEuroPrelGenerationAutoICS.Name = "lueselectionEuroPrelGenerationAutoICS"
        lueselectionEuroPrelGenerationAutoICS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        lueselectionEuroPrelGenerationAutoICS.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("MANDAT_ICS", "ICS", 110, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.Ascending)})
        lueselectionEuroPrelGenerationAutoICS.Properties.NullText = ""
        lueselectionEuroPrelGenerationAutoICS.Properties.ShowFooter = False
        lueselectionEuroPrelGenerationAutoICS.Properties.ShowHeader = False
        lueselectionEuroPrelGenerationAutoICS.Size = New System.Drawing.Size(475, 20)
        lueselectionEuroPrelGenerationAutoICS.StyleController = lcselectionEuroPrelGenerationAuto
        lueselectionEuroPrelGenerationAutoICS.TabIndex = 6
        '
        'cboselectionEuroPrelGenerationAutoGroupe
        '
        cboselectionEuroPrelGenerationAutoGroupe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cboselectionEuroPrelGenerationAutoGroupe.DropDownWidth = 154
        cboselectionEuroPrelGenerationAutoGroupe.Location = New System.Drawing.Point(524, 35)
        cboselectionEuroPrelGenerationAutoGroupe.MinimumSize = New System.Drawing.Size(150, 0)
        cboselectionEuroPrelGenerationAutoGroupe.Name = "cboselectionEuroPrelGenerationAutoGroupe"
        cboselectionEuroPrelGenerationAutoGroupe.Size = New System.Drawing.Size(207, 29)
        cboselectionEuroPrelGenerationAutoGroupe.TabIndex = 5
        '
        'cboselectionEuroPrelGenerationAutoMois
        '
        cboselectionEuroPrelGenerationAutoMois.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cboselectionEuroPrelGenerationAutoMois.DropDownWidth = 292
        cboselectionEuroPrelGenerationAutoMois.Location = New System.Drawing.Point(253, 35)
        cboselectionEuroPrelGenerationAutoMois.Name = "cboselectionEuroPrelGenerationAutoMois"
        cboselectionEuroPrelGenerationAutoMois.Size = New System.Drawing.Size(182, 29)
        cboselectionEuroPrelGenerationAutoMois.TabIndex = 4
        '
        'Root
        '
        lcgselectionEuroPrelGenerationAuto.CustomizationFormText = "Root"
        lcgselectionEuroPrelGenerationAuto.GroupBordersVisible = False
        lcgselectionEuroPrelGenerationAuto.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciselectionEuroPrelGenerationAutoPrelevementsAGenerer, esiselectionEuroPrelGenerationAuto2, esiselectionEuroPrelGenerationAuto1, esiselectionEuroPrelGenerationAutoSelectionnezVosCriteres, lciselectionEuroPrelGenerationAutoPourLeGroupe, esiselectionEuroPrelGenerationAuto3, lciselectionEuroPrelGenerationAutoICS})
        lcgselectionEuroPrelGenerationAuto.Location = New System.Drawing.Point(0, 0)
        lcgselectionEuroPrelGenerationAuto.Name = "Root"
        lcgselectionEuroPrelGenerationAuto.Size = New System.Drawing.Size(1097, 110)
        lcgselectionEuroPrelGenerationAuto.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgselectionEuroPrelGenerationAuto.Text = "Root"
        lcgselectionEuroPrelGenerationAuto.TextVisible = False
        '
        'lciselectionEuroPrelGenerationAutoPrelevementsAGenerer
        '
        lciselectionEuroPrelGenerationAutoPrelevementsAGenerer.Control = cboselectionEuroPrelGenerationAutoMois
        lciselectionEuroPrelGenerationAutoPrelevementsAGenerer.CustomizationFormText = "Pour la date d'exécution :"
        lciselectionEuroPrelGenerationAutoPrelevementsAGenerer.Location = New System.Drawing.Point(0, 30)
        lciselectionEuroPrelGenerationAutoPrelevementsAGenerer.MaxSize = New System.Drawing.Size(440, 31)
        lciselectionEuroPrelGenerationAutoPrelevementsAGenerer.MinSize = New System.Drawing.Size(368, 31)
        lciselectionEuroPrelGenerationAutoPrelevementsAGenerer.Name = "lcisearchVirementEnAttentePourLaDateDExecution"
        lciselectionEuroPrelGenerationAutoPrelevementsAGenerer.Padding = New DevExpress.XtraLayout.Utils.Padding(30, 5, 5, 5)
        lciselectionEuroPrelGenerationAutoPrelevementsAGenerer.Size = New System.Drawing.Size(440, 31)
        lciselectionEuroPrelGenerationAutoPrelevementsAGenerer.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionEuroPrelGenerationAutoPrelevementsAGenerer.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lciselectionEuroPrelGenerationAutoPrelevementsAGenerer.Text = "Prélèvements SEPA à générer pour le mois de :"
        lciselectionEuroPrelGenerationAutoPrelevementsAGenerer.TextSize = New System.Drawing.Size(219, 13)
        '
        'esiselectionEuroPrelGenerationAuto2
        '
        esiselectionEuroPrelGenerationAuto2.CustomizationFormText = "esisearchVirementEnAttente2"
        esiselectionEuroPrelGenerationAuto2.Location = New System.Drawing.Point(0, 109)
        esiselectionEuroPrelGenerationAuto2.MinSize = New System.Drawing.Size(110, 1)
        esiselectionEuroPrelGenerationAuto2.Name = "esisearchVirementEnAttente2"
        esiselectionEuroPrelGenerationAuto2.Size = New System.Drawing.Size(1097, 1)
        esiselectionEuroPrelGenerationAuto2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionEuroPrelGenerationAuto2.Text = "esisearchVirementEnAttente2"
        esiselectionEuroPrelGenerationAuto2.TextSize = New System.Drawing.Size(0, 0)
        '
        'esiselectionEuroPrelGenerationAutoSelectionnezVosCriteres
        '
        esiselectionEuroPrelGenerationAutoSelectionnezVosCriteres.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        esiselectionEuroPrelGenerationAutoSelectionnezVosCriteres.AppearanceItemCaption.Options.UseFont = True
        esiselectionEuroPrelGenerationAutoSelectionnezVosCriteres.CustomizationFormText = "Sélectionnez vos critères de recherche"
        esiselectionEuroPrelGenerationAutoSelectionnezVosCriteres.Location = New System.Drawing.Point(0, 0)
        esiselectionEuroPrelGenerationAutoSelectionnezVosCriteres.MaxSize = New System.Drawing.Size(0, 30)
        esiselectionEuroPrelGenerationAutoSelectionnezVosCriteres.MinSize = New System.Drawing.Size(233, 30)
        esiselectionEuroPrelGenerationAutoSelectionnezVosCriteres.Name = "esisearchVirementEnAttenteSelectionnezVosCriteres"
        esiselectionEuroPrelGenerationAutoSelectionnezVosCriteres.Size = New System.Drawing.Size(733, 30)
        esiselectionEuroPrelGenerationAutoSelectionnezVosCriteres.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionEuroPrelGenerationAutoSelectionnezVosCriteres.Text = "Sélectionnez vos critères de visualisation"
        esiselectionEuroPrelGenerationAutoSelectionnezVosCriteres.TextSize = New System.Drawing.Size(219, 0)
        esiselectionEuroPrelGenerationAutoSelectionnezVosCriteres.TextVisible = True
        '
        'lciselectionEuroPrelGenerationAutoPourLeGroupe
        '
        lciselectionEuroPrelGenerationAutoPourLeGroupe.Control = cboselectionEuroPrelGenerationAutoGroupe
        lciselectionEuroPrelGenerationAutoPourLeGroupe.CustomizationFormText = "Pour le groupe :"
        lciselectionEuroPrelGenerationAutoPourLeGroupe.Location = New System.Drawing.Point(440, 30)
        lciselectionEuroPrelGenerationAutoPourLeGroupe.MaxSize = New System.Drawing.Size(300, 31)
        lciselectionEuroPrelGenerationAutoPourLeGroupe.MinSize = New System.Drawing.Size(243, 31)
        lciselectionEuroPrelGenerationAutoPourLeGroupe.Name = "lciselectionEuroPrelGenerationAutoPourLeGroupe"
        lciselectionEuroPrelGenerationAutoPourLeGroupe.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        lciselectionEuroPrelGenerationAutoPourLeGroupe.Size = New System.Drawing.Size(293, 31)
        lciselectionEuroPrelGenerationAutoPourLeGroupe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionEuroPrelGenerationAutoPourLeGroupe.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lciselectionEuroPrelGenerationAutoPourLeGroupe.Text = "Pour le groupe :"
        lciselectionEuroPrelGenerationAutoPourLeGroupe.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        lciselectionEuroPrelGenerationAutoPourLeGroupe.TextSize = New System.Drawing.Size(77, 13)
        lciselectionEuroPrelGenerationAutoPourLeGroupe.TextToControlDistance = 5
        '
        'esiselectionEuroPrelGenerationAuto3
        '
        esiselectionEuroPrelGenerationAuto3.CustomizationFormText = "EmptySpaceItem1"
        esiselectionEuroPrelGenerationAuto3.Location = New System.Drawing.Point(0, 91)
        esiselectionEuroPrelGenerationAuto3.MinSize = New System.Drawing.Size(1, 1)
        esiselectionEuroPrelGenerationAuto3.Name = "esiselectionEuroPrelGenerationAuto3"
        esiselectionEuroPrelGenerationAuto3.Size = New System.Drawing.Size(733, 18)
        esiselectionEuroPrelGenerationAuto3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionEuroPrelGenerationAuto3.Text = "esiselectionEuroPrelGenerationAuto3"
        esiselectionEuroPrelGenerationAuto3.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciselectionEuroPrelGenerationAutoICS
        '
        lciselectionEuroPrelGenerationAutoICS.Control = lueselectionEuroPrelGenerationAutoICS
        lciselectionEuroPrelGenerationAutoICS.CustomizationFormText = "Identifiant du créancier (ICS) :"
        lciselectionEuroPrelGenerationAutoICS.Location = New System.Drawing.Point(0, 61)
        lciselectionEuroPrelGenerationAutoICS.Name = "lciselectionEuroPrelGenerationAutoICS"
        lciselectionEuroPrelGenerationAutoICS.Padding = New DevExpress.XtraLayout.Utils.Padding(30, 5, 5, 5)
        lciselectionEuroPrelGenerationAutoICS.Size = New System.Drawing.Size(733, 30)
        lciselectionEuroPrelGenerationAutoICS.Text = "Identifiant du créancier (ICS) :"
        lciselectionEuroPrelGenerationAutoICS.TextSize = New System.Drawing.Size(219, 13)
        '
        'pcselectionEuroPrelGenerationAuto
        '
        pcselectionEuroPrelGenerationAuto.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        pcselectionEuroPrelGenerationAuto.Controls.Add(lcselectionEuroPrelGenerationAuto)
        pcselectionEuroPrelGenerationAuto.Dock = System.Windows.Forms.DockStyle.Fill
        pcselectionEuroPrelGenerationAuto.Location = New System.Drawing.Point(0, 0)
        pcselectionEuroPrelGenerationAuto.Name = "pcselectionEuroPrelGenerationAuto"
        pcselectionEuroPrelGenerationAuto.Size = New System.Drawing.Size(1097, 110)
        pcselectionEuroPrelGenerationAuto.TabIndex = 6
        '
        'kpSelection_SDD5
        '
        General.gfrmMainForm.kpSelection_SDD5.Controls.Add(pcselectionEuroPrelGenerationAuto)
        DirectCast(esiselectionEuroPrelGenerationAuto1, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(lcselectionEuroPrelGenerationAuto, System.ComponentModel.ISupportInitialize).EndInit()
        lcselectionEuroPrelGenerationAuto.ResumeLayout(False)
        DirectCast(lueselectionEuroPrelGenerationAutoICS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(cboselectionEuroPrelGenerationAutoGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(cboselectionEuroPrelGenerationAutoMois, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(lcgselectionEuroPrelGenerationAuto, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(lciselectionEuroPrelGenerationAutoPrelevementsAGenerer, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(esiselectionEuroPrelGenerationAuto2, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(esiselectionEuroPrelGenerationAutoSelectionnezVosCriteres, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(lciselectionEuroPrelGenerationAutoPourLeGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(esiselectionEuroPrelGenerationAuto3, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(lciselectionEuroPrelGenerationAutoICS, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(pcselectionEuroPrelGenerationAuto, System.ComponentModel.ISupportInitialize).EndInit()
        pcselectionEuroPrelGenerationAuto.ResumeLayout(True)
        General.gfrmMainForm.kpSelection_SDD5.ResumeLayout(True)


    End Sub

    Friend WithEvents esiselectionEuroPrelGenerationAuto1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcselectionEuroPrelGenerationAuto As DevExpress.XtraLayout.LayoutControl
End Module
