Partial Module Recherche

    Private Sub RechercheCreerPanelRechercheSDD_B2B_GROUPES()
        Me.pcselectionEuroPrel_B2B_EuroPrel_B2B_Groupes = New DevExpress.XtraEditors.PanelControl()
        Me.sbselectionEuroPrel_B2B_EuroPrel_B2B_GroupesBouttonAppliquer = New DevExpress.XtraEditors.SimpleButton()
        Me.teselectionEuroPrel_B2B_EuroPrel_B2B_GroupesReference = New DevExpress.XtraEditors.TextEdit()
        Me.teselectionEuroPrel_B2B_EuroPrel_B2B_GroupesMotif = New ControlUtil.TextboxAlphaNum()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.SDDB2BGroupesLabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.SDDB2BGroupesLabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.cboselectionEuroPrel_B2B_EuroPrel_B2B_GroupesGroupe = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.lueselectionEuroPrel_B2B_EuroPrel_B2B_GroupesICS = New DevExpress.XtraEditors.LookUpEdit()
        Me.SDDB2BGroupesLabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.SDDB2BGroupesLabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.SDD_B2B_Groupes_btnReinitialiser = New DevExpress.XtraEditors.SimpleButton()
        Me.SDD_B2B_Groupes_txtReinitialiser = New DevExpress.XtraEditors.LabelControl()

        CType(Me.pcselectionEuroPrel_B2B_EuroPrel_B2B_Groupes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pcselectionEuroPrel_B2B_EuroPrel_B2B_Groupes.SuspendLayout()
        CType(Me.teselectionEuroPrel_B2B_EuroPrel_B2B_GroupesReference.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teselectionEuroPrel_B2B_EuroPrel_B2B_GroupesMotif.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()

        CType(Me.cboselectionEuroPrel_B2B_EuroPrel_B2B_GroupesGroupe, System.ComponentModel.ISupportInitialize).BeginInit()

        CType(Me.lueselectionEuroPrel_B2B_EuroPrel_B2B_GroupesICS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        General.gfrmMainForm.kpSelection_B2B6.SuspendLayout()
        ' 
        ' pcselectionEuroPrel_B2B_EuroPrel_B2B_Groupes
        ' 
        Me.pcselectionEuroPrel_B2B_EuroPrel_B2B_Groupes.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pcselectionEuroPrel_B2B_EuroPrel_B2B_Groupes.Controls.Add(Me.GroupControl2)
        Me.pcselectionEuroPrel_B2B_EuroPrel_B2B_Groupes.Controls.Add(Me.GroupControl1)
        Me.pcselectionEuroPrel_B2B_EuroPrel_B2B_Groupes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pcselectionEuroPrel_B2B_EuroPrel_B2B_Groupes.Location = New System.Drawing.Point(0, 0)
        Me.pcselectionEuroPrel_B2B_EuroPrel_B2B_Groupes.Name = "pcselectionEuroPrel_B2B_EuroPrel_B2B_Groupes"
        Me.pcselectionEuroPrel_B2B_EuroPrel_B2B_Groupes.Size = New System.Drawing.Size(1169, 134)
        Me.pcselectionEuroPrel_B2B_EuroPrel_B2B_Groupes.TabIndex = 11
        ' 
        ' sbselectionEuroPrel_B2B_EuroPrel_B2B_GroupesBouttonAppliquer
        ' 
        Me.sbselectionEuroPrel_B2B_EuroPrel_B2B_GroupesBouttonAppliquer.Location = New System.Drawing.Point(373, 40)
        Me.sbselectionEuroPrel_B2B_EuroPrel_B2B_GroupesBouttonAppliquer.MaximumSize = New System.Drawing.Size(0, 24)
        Me.sbselectionEuroPrel_B2B_EuroPrel_B2B_GroupesBouttonAppliquer.Name = "sbselectionEuroPrel_B2B_EuroPrel_B2B_GroupesBouttonAppliquer"
        Me.sbselectionEuroPrel_B2B_EuroPrel_B2B_GroupesBouttonAppliquer.Size = New System.Drawing.Size(64, 24)
        Me.sbselectionEuroPrel_B2B_EuroPrel_B2B_GroupesBouttonAppliquer.TabIndex = 14
        Me.sbselectionEuroPrel_B2B_EuroPrel_B2B_GroupesBouttonAppliquer.Text = "Appliquer"
        ' 
        ' teselectionEuroPrel_B2B_EuroPrel_B2B_GroupesReference
        ' 
        Me.teselectionEuroPrel_B2B_EuroPrel_B2B_GroupesReference.EditValue = "ref"
        Me.teselectionEuroPrel_B2B_EuroPrel_B2B_GroupesReference.Location = New System.Drawing.Point(68, 28)
        Me.teselectionEuroPrel_B2B_EuroPrel_B2B_GroupesReference.Name = "teselectionEuroPrel_B2B_EuroPrel_B2B_GroupesReference"
        Me.teselectionEuroPrel_B2B_EuroPrel_B2B_GroupesReference.Properties.CharacterCasing = Global.System.Windows.Forms.CharacterCasing.Upper
        Me.teselectionEuroPrel_B2B_EuroPrel_B2B_GroupesReference.Properties.MaxLength = 25
        Me.teselectionEuroPrel_B2B_EuroPrel_B2B_GroupesReference.Size = New System.Drawing.Size(289, 20)
        Me.teselectionEuroPrel_B2B_EuroPrel_B2B_GroupesReference.TabIndex = 13
        ' 
        ' teselectionEuroPrel_B2B_EuroPrel_B2B_GroupesMotif
        ' 
        Me.teselectionEuroPrel_B2B_EuroPrel_B2B_GroupesMotif.AutoriserCaractEspace = True
        Me.teselectionEuroPrel_B2B_EuroPrel_B2B_GroupesMotif.AutoriserCaractNonAlphaNum = True
        Me.teselectionEuroPrel_B2B_EuroPrel_B2B_GroupesMotif.AutoriserCaractNonAlphaNumSEPA = False
        Me.teselectionEuroPrel_B2B_EuroPrel_B2B_GroupesMotif.AutoriserCaractSpeciaux = New String() {"+"}
        Me.teselectionEuroPrel_B2B_EuroPrel_B2B_GroupesMotif.CharacterCasing = Nothing
        Me.teselectionEuroPrel_B2B_EuroPrel_B2B_GroupesMotif.EditValue = ""
        Me.teselectionEuroPrel_B2B_EuroPrel_B2B_GroupesMotif.Location = New System.Drawing.Point(68, 54)
        Me.teselectionEuroPrel_B2B_EuroPrel_B2B_GroupesMotif.MaxLength = 0
        Me.teselectionEuroPrel_B2B_EuroPrel_B2B_GroupesMotif.Name = "teselectionEuroPrel_B2B_EuroPrel_B2B_GroupesMotif"
        Me.teselectionEuroPrel_B2B_EuroPrel_B2B_GroupesMotif.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.teselectionEuroPrel_B2B_EuroPrel_B2B_GroupesMotif.Properties.CharacterCasing = Global.System.Windows.Forms.CharacterCasing.Upper
        Me.teselectionEuroPrel_B2B_EuroPrel_B2B_GroupesMotif.Properties.MaxLength = 140
        Me.teselectionEuroPrel_B2B_EuroPrel_B2B_GroupesMotif.ReadOnlyTexte = False
        Me.teselectionEuroPrel_B2B_EuroPrel_B2B_GroupesMotif.Size = New System.Drawing.Size(289, 20)
        Me.teselectionEuroPrel_B2B_EuroPrel_B2B_GroupesMotif.TabIndex = 15
        Me.teselectionEuroPrel_B2B_EuroPrel_B2B_GroupesMotif.TextAlign = ""
        ' 
        ' GroupControl1
        ' 
        Me.GroupControl1.Controls.Add(Me.SDD_B2B_Groupes_btnReinitialiser)
        Me.GroupControl1.Controls.Add(Me.SDD_B2B_Groupes_txtReinitialiser)
        Me.GroupControl1.Controls.Add(Me.SDDB2BGroupesLabelControl4)
        Me.GroupControl1.Controls.Add(Me.SDDB2BGroupesLabelControl1)
        Me.GroupControl1.Controls.Add(Me.teselectionEuroPrel_B2B_EuroPrel_B2B_GroupesMotif)
        Me.GroupControl1.Controls.Add(Me.teselectionEuroPrel_B2B_EuroPrel_B2B_GroupesReference)
        Me.GroupControl1.Controls.Add(Me.sbselectionEuroPrel_B2B_EuroPrel_B2B_GroupesBouttonAppliquer)
        Me.GroupControl1.Location = New System.Drawing.Point(380, 12)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(546, 115)
        Me.GroupControl1.TabIndex = 20
        Me.GroupControl1.Text = "Rubriques communes au groupe"
        ' 
        ' GroupControl2
        ' 
        Me.GroupControl2.Controls.Add(Me.SDDB2BGroupesLabelControl3)
        Me.GroupControl2.Controls.Add(Me.SDDB2BGroupesLabelControl2)
        Me.GroupControl2.Controls.Add(Me.cboselectionEuroPrel_B2B_EuroPrel_B2B_GroupesGroupe)
        Me.GroupControl2.Controls.Add(Me.lueselectionEuroPrel_B2B_EuroPrel_B2B_GroupesICS)
        Me.GroupControl2.Location = New System.Drawing.Point(12, 12)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(362, 115)
        Me.GroupControl2.TabIndex = 21
        Me.GroupControl2.Text = "Critères de visualisation"
        ' 
        ' SDDB2BGroupesLabelControl3
        ' 
        Me.SDDB2BGroupesLabelControl3.Location = New System.Drawing.Point(8, 57)
        Me.SDDB2BGroupesLabelControl3.Name = "SDDB2BGroupesLabelControl3"
        Me.SDDB2BGroupesLabelControl3.Size = New System.Drawing.Size(132, 13)
        Me.SDDB2BGroupesLabelControl3.TabIndex = 23
        Me.SDDB2BGroupesLabelControl3.Text = "Identifiant créancier (ICS) :"
        ' 
        ' SDDB2BGroupesLabelControl2
        ' 
        Me.SDDB2BGroupesLabelControl2.Location = New System.Drawing.Point(9, 31)
        Me.SDDB2BGroupesLabelControl2.Name = "SDDB2BGroupesLabelControl2"
        Me.SDDB2BGroupesLabelControl2.Size = New System.Drawing.Size(77, 13)
        Me.SDDB2BGroupesLabelControl2.TabIndex = 22
        Me.SDDB2BGroupesLabelControl2.Text = "Pour le groupe :"
        ' 
        ' cboselectionEuroPrel_B2B_EuroPrel_B2B_GroupesGroupe
        ' 
        Me.cboselectionEuroPrel_B2B_EuroPrel_B2B_GroupesGroupe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboselectionEuroPrel_B2B_EuroPrel_B2B_GroupesGroupe.DropDownWidth = 170
        Me.cboselectionEuroPrel_B2B_EuroPrel_B2B_GroupesGroupe.Location = New System.Drawing.Point(146, 27)
        Me.cboselectionEuroPrel_B2B_EuroPrel_B2B_GroupesGroupe.Name = "cboselectionEuroPrel_B2B_EuroPrel_B2B_GroupesGroupe"
        Me.cboselectionEuroPrel_B2B_EuroPrel_B2B_GroupesGroupe.Size = New System.Drawing.Size(209, 21)
        Me.cboselectionEuroPrel_B2B_EuroPrel_B2B_GroupesGroupe.TabIndex = 20
        ' 
        ' lueselectionEuroPrel_B2B_EuroPrel_B2B_GroupesICS
        ' 
        Me.lueselectionEuroPrel_B2B_EuroPrel_B2B_GroupesICS.Location = New System.Drawing.Point(146, 54)
        Me.lueselectionEuroPrel_B2B_EuroPrel_B2B_GroupesICS.Name = "lueselectionEuroPrel_B2B_EuroPrel_B2B_GroupesICS"
        Me.lueselectionEuroPrel_B2B_EuroPrel_B2B_GroupesICS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueselectionEuroPrel_B2B_EuroPrel_B2B_GroupesICS.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("MANDAT_ICS", "ICS", 110, Global.DevExpress.Utils.FormatType.None, "", True, Global.DevExpress.Utils.HorzAlignment.[Default], Global.DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.lueselectionEuroPrel_B2B_EuroPrel_B2B_GroupesICS.Properties.NullText = ""
        Me.lueselectionEuroPrel_B2B_EuroPrel_B2B_GroupesICS.Properties.ShowFooter = False
        Me.lueselectionEuroPrel_B2B_EuroPrel_B2B_GroupesICS.Properties.ShowHeader = False
        Me.lueselectionEuroPrel_B2B_EuroPrel_B2B_GroupesICS.Size = New System.Drawing.Size(209, 20)
        Me.lueselectionEuroPrel_B2B_EuroPrel_B2B_GroupesICS.TabIndex = 21
        ' 
        ' SDDB2BGroupesLabelControl1
        ' 
        Me.SDDB2BGroupesLabelControl1.Location = New System.Drawing.Point(5, 31)
        Me.SDDB2BGroupesLabelControl1.Name = "SDDB2BGroupesLabelControl1"
        Me.SDDB2BGroupesLabelControl1.Size = New System.Drawing.Size(57, 13)
        Me.SDDB2BGroupesLabelControl1.TabIndex = 23
        Me.SDDB2BGroupesLabelControl1.Text = "Référence :"
        ' 
        ' SDDB2BGroupesLabelControl4
        ' 
        Me.SDDB2BGroupesLabelControl4.Location = New System.Drawing.Point(5, 57)
        Me.SDDB2BGroupesLabelControl4.Name = "SDDB2BGroupesLabelControl4"
        Me.SDDB2BGroupesLabelControl4.Size = New System.Drawing.Size(31, 13)
        Me.SDDB2BGroupesLabelControl4.TabIndex = 24
        Me.SDDB2BGroupesLabelControl4.Text = "Motif :"
        ' 
        ' SDD_B2B_Groupes_btnReinitialiser
        ' 
        Me.SDD_B2B_Groupes_btnReinitialiser.Image = Global.SuiteEntreprise.My.Resources.Resources.undo
        Me.SDD_B2B_Groupes_btnReinitialiser.Location = New System.Drawing.Point(5, 80)
        Me.SDD_B2B_Groupes_btnReinitialiser.Name = "SDD_B2B_Groupes_btnReinitialiser"
        Me.SDD_B2B_Groupes_btnReinitialiser.Size = New System.Drawing.Size(106, 23)
        Me.SDD_B2B_Groupes_btnReinitialiser.TabIndex = 22
        Me.SDD_B2B_Groupes_btnReinitialiser.Text = "Réinitialiser"
        ' 
        ' SDD_B2B_Groupes_txtReinitialiser
        ' 
        Me.SDD_B2B_Groupes_txtReinitialiser.Location = New System.Drawing.Point(125, 85)
        Me.SDD_B2B_Groupes_txtReinitialiser.Name = "SDD_B2B_Groupes_txtReinitialiser"
        Me.SDD_B2B_Groupes_txtReinitialiser.Size = New System.Drawing.Size(390, 13)
        Me.SDD_B2B_Groupes_txtReinitialiser.TabIndex = 23
        Me.SDD_B2B_Groupes_txtReinitialiser.Text = "Données en cache, cliquer sur ""Réinitialiser"" pour revenir aux données par défaut"
        General.gfrmMainForm.kpSelection_B2B6.Controls.Add(Me.pcselectionEuroPrel_B2B_EuroPrel_B2B_Groupes)
        CType(Me.pcselectionEuroPrel_B2B_EuroPrel_B2B_Groupes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pcselectionEuroPrel_B2B_EuroPrel_B2B_Groupes.ResumeLayout(False)
        CType(Me.teselectionEuroPrel_B2B_EuroPrel_B2B_GroupesReference.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.teselectionEuroPrel_B2B_EuroPrel_B2B_GroupesMotif.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.cboselectionEuroPrel_B2B_EuroPrel_B2B_GroupesGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueselectionEuroPrel_B2B_EuroPrel_B2B_GroupesICS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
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
