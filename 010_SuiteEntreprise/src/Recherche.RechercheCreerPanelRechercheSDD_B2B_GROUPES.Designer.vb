Partial Module Recherche

    Private Sub RechercheCreerPanelRechercheSDD_B2B_GROUPES()
        pcselectionEuroPrel_B2B_EuroPrel_B2B_Groupes = New DevExpress.XtraEditors.PanelControl()
        sbselectionEuroPrel_B2B_EuroPrel_B2B_GroupesBouttonAppliquer = New DevExpress.XtraEditors.SimpleButton()
        teselectionEuroPrel_B2B_EuroPrel_B2B_GroupesReference = New DevExpress.XtraEditors.TextEdit()
        teselectionEuroPrel_B2B_EuroPrel_B2B_GroupesMotif = New ControlUtil.TextboxAlphaNum()
        GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        SDDB2BGroupesLabelControl3 = New DevExpress.XtraEditors.LabelControl()
        SDDB2BGroupesLabelControl2 = New DevExpress.XtraEditors.LabelControl()
        cboselectionEuroPrel_B2B_EuroPrel_B2B_GroupesGroupe = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        lueselectionEuroPrel_B2B_EuroPrel_B2B_GroupesICS = New DevExpress.XtraEditors.LookUpEdit()
        SDDB2BGroupesLabelControl1 = New DevExpress.XtraEditors.LabelControl()
        SDDB2BGroupesLabelControl4 = New DevExpress.XtraEditors.LabelControl()
        SDD_B2B_Groupes_btnReinitialiser = New DevExpress.XtraEditors.SimpleButton()
        SDD_B2B_Groupes_txtReinitialiser = New DevExpress.XtraEditors.LabelControl()

        CType(pcselectionEuroPrel_B2B_EuroPrel_B2B_Groupes, System.ComponentModel.ISupportInitialize).BeginInit()
        pcselectionEuroPrel_B2B_EuroPrel_B2B_Groupes.SuspendLayout()
        CType(teselectionEuroPrel_B2B_EuroPrel_B2B_GroupesReference.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(teselectionEuroPrel_B2B_EuroPrel_B2B_GroupesMotif.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        GroupControl1.SuspendLayout()
        CType(GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        GroupControl2.SuspendLayout()

        CType(cboselectionEuroPrel_B2B_EuroPrel_B2B_GroupesGroupe, System.ComponentModel.ISupportInitialize).BeginInit()

        CType(lueselectionEuroPrel_B2B_EuroPrel_B2B_GroupesICS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        General.gfrmMainForm.kpSelection_B2B6.SuspendLayout()
        ' 
        ' pcselectionEuroPrel_B2B_EuroPrel_B2B_Groupes
        ' 
        pcselectionEuroPrel_B2B_EuroPrel_B2B_Groupes.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        pcselectionEuroPrel_B2B_EuroPrel_B2B_Groupes.Controls.Add(GroupControl2)
        pcselectionEuroPrel_B2B_EuroPrel_B2B_Groupes.Controls.Add(GroupControl1)
        pcselectionEuroPrel_B2B_EuroPrel_B2B_Groupes.Dock = System.Windows.Forms.DockStyle.Fill
        pcselectionEuroPrel_B2B_EuroPrel_B2B_Groupes.Location = New System.Drawing.Point(0, 0)
        pcselectionEuroPrel_B2B_EuroPrel_B2B_Groupes.Name = "pcselectionEuroPrel_B2B_EuroPrel_B2B_Groupes"
        pcselectionEuroPrel_B2B_EuroPrel_B2B_Groupes.Size = New System.Drawing.Size(1169, 134)
        pcselectionEuroPrel_B2B_EuroPrel_B2B_Groupes.TabIndex = 11
        ' 
        ' sbselectionEuroPrel_B2B_EuroPrel_B2B_GroupesBouttonAppliquer
        ' 
        sbselectionEuroPrel_B2B_EuroPrel_B2B_GroupesBouttonAppliquer.Location = New System.Drawing.Point(373, 40)
        sbselectionEuroPrel_B2B_EuroPrel_B2B_GroupesBouttonAppliquer.MaximumSize = New System.Drawing.Size(0, 24)
        sbselectionEuroPrel_B2B_EuroPrel_B2B_GroupesBouttonAppliquer.Name = "sbselectionEuroPrel_B2B_EuroPrel_B2B_GroupesBouttonAppliquer"
        sbselectionEuroPrel_B2B_EuroPrel_B2B_GroupesBouttonAppliquer.Size = New System.Drawing.Size(64, 24)
        sbselectionEuroPrel_B2B_EuroPrel_B2B_GroupesBouttonAppliquer.TabIndex = 14
        sbselectionEuroPrel_B2B_EuroPrel_B2B_GroupesBouttonAppliquer.Text = "Appliquer"
        ' 
        ' teselectionEuroPrel_B2B_EuroPrel_B2B_GroupesReference
        ' 
        teselectionEuroPrel_B2B_EuroPrel_B2B_GroupesReference.EditValue = "ref"
        teselectionEuroPrel_B2B_EuroPrel_B2B_GroupesReference.Location = New System.Drawing.Point(68, 28)
        teselectionEuroPrel_B2B_EuroPrel_B2B_GroupesReference.Name = "teselectionEuroPrel_B2B_EuroPrel_B2B_GroupesReference"
        teselectionEuroPrel_B2B_EuroPrel_B2B_GroupesReference.Properties.CharacterCasing = Global.System.Windows.Forms.CharacterCasing.Upper
        teselectionEuroPrel_B2B_EuroPrel_B2B_GroupesReference.Properties.MaxLength = 25
        teselectionEuroPrel_B2B_EuroPrel_B2B_GroupesReference.Size = New System.Drawing.Size(289, 20)
        teselectionEuroPrel_B2B_EuroPrel_B2B_GroupesReference.TabIndex = 13
        ' 
        ' teselectionEuroPrel_B2B_EuroPrel_B2B_GroupesMotif
        ' 
        teselectionEuroPrel_B2B_EuroPrel_B2B_GroupesMotif.AutoriserCaractEspace = True
        teselectionEuroPrel_B2B_EuroPrel_B2B_GroupesMotif.AutoriserCaractNonAlphaNum = True
        teselectionEuroPrel_B2B_EuroPrel_B2B_GroupesMotif.AutoriserCaractNonAlphaNumSEPA = False
        teselectionEuroPrel_B2B_EuroPrel_B2B_GroupesMotif.AutoriserCaractSpeciaux = New String() {"+"}
        teselectionEuroPrel_B2B_EuroPrel_B2B_GroupesMotif.CharacterCasing = Nothing
        teselectionEuroPrel_B2B_EuroPrel_B2B_GroupesMotif.EditValue = ""
        teselectionEuroPrel_B2B_EuroPrel_B2B_GroupesMotif.Location = New System.Drawing.Point(68, 54)
        teselectionEuroPrel_B2B_EuroPrel_B2B_GroupesMotif.MaxLength = 0
        teselectionEuroPrel_B2B_EuroPrel_B2B_GroupesMotif.Name = "teselectionEuroPrel_B2B_EuroPrel_B2B_GroupesMotif"
        teselectionEuroPrel_B2B_EuroPrel_B2B_GroupesMotif.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        teselectionEuroPrel_B2B_EuroPrel_B2B_GroupesMotif.Properties.CharacterCasing = Global.System.Windows.Forms.CharacterCasing.Upper
        teselectionEuroPrel_B2B_EuroPrel_B2B_GroupesMotif.Properties.MaxLength = 140
        teselectionEuroPrel_B2B_EuroPrel_B2B_GroupesMotif.ReadOnlyTexte = False
        teselectionEuroPrel_B2B_EuroPrel_B2B_GroupesMotif.Size = New System.Drawing.Size(289, 20)
        teselectionEuroPrel_B2B_EuroPrel_B2B_GroupesMotif.TabIndex = 15
        teselectionEuroPrel_B2B_EuroPrel_B2B_GroupesMotif.TextAlign = ""
        ' 
        ' GroupControl1
        ' 
        GroupControl1.Controls.Add(SDD_B2B_Groupes_btnReinitialiser)
        GroupControl1.Controls.Add(SDD_B2B_Groupes_txtReinitialiser)
        GroupControl1.Controls.Add(SDDB2BGroupesLabelControl4)
        GroupControl1.Controls.Add(SDDB2BGroupesLabelControl1)
        GroupControl1.Controls.Add(teselectionEuroPrel_B2B_EuroPrel_B2B_GroupesMotif)
        GroupControl1.Controls.Add(teselectionEuroPrel_B2B_EuroPrel_B2B_GroupesReference)
        GroupControl1.Controls.Add(sbselectionEuroPrel_B2B_EuroPrel_B2B_GroupesBouttonAppliquer)
        GroupControl1.Location = New System.Drawing.Point(380, 12)
        GroupControl1.Name = "GroupControl1"
        GroupControl1.Size = New System.Drawing.Size(546, 115)
        GroupControl1.TabIndex = 20
        GroupControl1.Text = "Rubriques communes au groupe"
        ' 
        ' GroupControl2
        ' 
        GroupControl2.Controls.Add(SDDB2BGroupesLabelControl3)
        GroupControl2.Controls.Add(SDDB2BGroupesLabelControl2)
        GroupControl2.Controls.Add(cboselectionEuroPrel_B2B_EuroPrel_B2B_GroupesGroupe)
        GroupControl2.Controls.Add(lueselectionEuroPrel_B2B_EuroPrel_B2B_GroupesICS)
        GroupControl2.Location = New System.Drawing.Point(12, 12)
        GroupControl2.Name = "GroupControl2"
        GroupControl2.Size = New System.Drawing.Size(362, 115)
        GroupControl2.TabIndex = 21
        GroupControl2.Text = "Critères de visualisation"
        ' 
        ' SDDB2BGroupesLabelControl3
        ' 
        SDDB2BGroupesLabelControl3.Location = New System.Drawing.Point(8, 57)
        SDDB2BGroupesLabelControl3.Name = "SDDB2BGroupesLabelControl3"
        SDDB2BGroupesLabelControl3.Size = New System.Drawing.Size(132, 13)
        SDDB2BGroupesLabelControl3.TabIndex = 23
        SDDB2BGroupesLabelControl3.Text = "Identifiant créancier (ICS) :"
        ' 
        ' SDDB2BGroupesLabelControl2
        ' 
        SDDB2BGroupesLabelControl2.Location = New System.Drawing.Point(9, 31)
        SDDB2BGroupesLabelControl2.Name = "SDDB2BGroupesLabelControl2"
        SDDB2BGroupesLabelControl2.Size = New System.Drawing.Size(77, 13)
        SDDB2BGroupesLabelControl2.TabIndex = 22
        SDDB2BGroupesLabelControl2.Text = "Pour le groupe :"
        ' 
        ' cboselectionEuroPrel_B2B_EuroPrel_B2B_GroupesGroupe
        ' 
        cboselectionEuroPrel_B2B_EuroPrel_B2B_GroupesGroupe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cboselectionEuroPrel_B2B_EuroPrel_B2B_GroupesGroupe.DropDownWidth = 170
        cboselectionEuroPrel_B2B_EuroPrel_B2B_GroupesGroupe.Location = New System.Drawing.Point(146, 27)
        cboselectionEuroPrel_B2B_EuroPrel_B2B_GroupesGroupe.Name = "cboselectionEuroPrel_B2B_EuroPrel_B2B_GroupesGroupe"
        cboselectionEuroPrel_B2B_EuroPrel_B2B_GroupesGroupe.Size = New System.Drawing.Size(209, 21)
        cboselectionEuroPrel_B2B_EuroPrel_B2B_GroupesGroupe.TabIndex = 20
        ' 
        ' lueselectionEuroPrel_B2B_EuroPrel_B2B_GroupesICS
        ' 
        lueselectionEuroPrel_B2B_EuroPrel_B2B_GroupesICS.Location = New System.Drawing.Point(146, 54)
        lueselectionEuroPrel_B2B_EuroPrel_B2B_GroupesICS.Name = "lueselectionEuroPrel_B2B_EuroPrel_B2B_GroupesICS"
        lueselectionEuroPrel_B2B_EuroPrel_B2B_GroupesICS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        lueselectionEuroPrel_B2B_EuroPrel_B2B_GroupesICS.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("MANDAT_ICS", "ICS", 110, Global.DevExpress.Utils.FormatType.None, "", True, Global.DevExpress.Utils.HorzAlignment.[Default], Global.DevExpress.Data.ColumnSortOrder.Ascending)})
        lueselectionEuroPrel_B2B_EuroPrel_B2B_GroupesICS.Properties.NullText = ""
        lueselectionEuroPrel_B2B_EuroPrel_B2B_GroupesICS.Properties.ShowFooter = False
        lueselectionEuroPrel_B2B_EuroPrel_B2B_GroupesICS.Properties.ShowHeader = False
        lueselectionEuroPrel_B2B_EuroPrel_B2B_GroupesICS.Size = New System.Drawing.Size(209, 20)
        lueselectionEuroPrel_B2B_EuroPrel_B2B_GroupesICS.TabIndex = 21
        ' 
        ' SDDB2BGroupesLabelControl1
        ' 
        SDDB2BGroupesLabelControl1.Location = New System.Drawing.Point(5, 31)
        SDDB2BGroupesLabelControl1.Name = "SDDB2BGroupesLabelControl1"
        SDDB2BGroupesLabelControl1.Size = New System.Drawing.Size(57, 13)
        SDDB2BGroupesLabelControl1.TabIndex = 23
        SDDB2BGroupesLabelControl1.Text = "Référence :"
        ' 
        ' SDDB2BGroupesLabelControl4
        ' 
        SDDB2BGroupesLabelControl4.Location = New System.Drawing.Point(5, 57)
        SDDB2BGroupesLabelControl4.Name = "SDDB2BGroupesLabelControl4"
        SDDB2BGroupesLabelControl4.Size = New System.Drawing.Size(31, 13)
        SDDB2BGroupesLabelControl4.TabIndex = 24
        SDDB2BGroupesLabelControl4.Text = "Motif :"
        ' 
        ' SDD_B2B_Groupes_btnReinitialiser
        ' 
        SDD_B2B_Groupes_btnReinitialiser.Image = Global.SuiteEntreprise.My.Resources.Resources.undo
        SDD_B2B_Groupes_btnReinitialiser.Location = New System.Drawing.Point(5, 80)
        SDD_B2B_Groupes_btnReinitialiser.Name = "SDD_B2B_Groupes_btnReinitialiser"
        SDD_B2B_Groupes_btnReinitialiser.Size = New System.Drawing.Size(106, 23)
        SDD_B2B_Groupes_btnReinitialiser.TabIndex = 22
        SDD_B2B_Groupes_btnReinitialiser.Text = "Réinitialiser"
        ' 
        ' SDD_B2B_Groupes_txtReinitialiser
        ' 
        SDD_B2B_Groupes_txtReinitialiser.Location = New System.Drawing.Point(125, 85)
        SDD_B2B_Groupes_txtReinitialiser.Name = "SDD_B2B_Groupes_txtReinitialiser"
        SDD_B2B_Groupes_txtReinitialiser.Size = New System.Drawing.Size(390, 13)
        SDD_B2B_Groupes_txtReinitialiser.TabIndex = 23
        SDD_B2B_Groupes_txtReinitialiser.Text = "Données en cache, cliquer sur ""Réinitialiser"" pour revenir aux données par défaut"
        General.gfrmMainForm.kpSelection_B2B6.Controls.Add(pcselectionEuroPrel_B2B_EuroPrel_B2B_Groupes)
        CType(pcselectionEuroPrel_B2B_EuroPrel_B2B_Groupes, System.ComponentModel.ISupportInitialize).EndInit()
        pcselectionEuroPrel_B2B_EuroPrel_B2B_Groupes.ResumeLayout(False)
        CType(teselectionEuroPrel_B2B_EuroPrel_B2B_GroupesReference.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(teselectionEuroPrel_B2B_EuroPrel_B2B_GroupesMotif.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        GroupControl1.ResumeLayout(False)
        GroupControl1.PerformLayout()
        CType(GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        GroupControl2.ResumeLayout(False)
        GroupControl2.PerformLayout()
        CType(cboselectionEuroPrel_B2B_EuroPrel_B2B_GroupesGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lueselectionEuroPrel_B2B_EuroPrel_B2B_GroupesICS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        General.gfrmMainForm.kpSelection_B2B6.ResumeLayout(True)

    End Sub

    Friend WithEvents pcselectionEuroPrel_B2B_EuroPrel_B2B_Groupes As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SDDB2BGroupesLabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SDDB2BGroupesLabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboselectionEuroPrel_B2B_EuroPrel_B2B_GroupesGroupe As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents lueselectionEuroPrel_B2B_EuroPrel_B2B_GroupesICS As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SDDB2BGroupesLabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SDDB2BGroupesLabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents teselectionEuroPrel_B2B_EuroPrel_B2B_GroupesMotif As ControlUtil.TextboxAlphaNum
    Friend WithEvents teselectionEuroPrel_B2B_EuroPrel_B2B_GroupesReference As DevExpress.XtraEditors.TextEdit
    Friend WithEvents sbselectionEuroPrel_B2B_EuroPrel_B2B_GroupesBouttonAppliquer As DevExpress.XtraEditors.SimpleButton

End Module
