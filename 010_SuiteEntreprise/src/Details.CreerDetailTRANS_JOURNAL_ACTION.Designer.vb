Partial Module Details

    Friend WithEvents pcFrame3TransmissionJournalAction As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lcFrame3TransmissionJournalAction As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lblFrame3TransmissionJournalActionModuleImpacte As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3TransmissionJournalActionPosteUtilise As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3TransmissionJournalActionDateHeure As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3TransmissionJournalActionProfils As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcgFrame3TransmissionJournalAction As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lcgFrame3TransmissionJournalActionGeneral As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFrame3TransmissionJournalActionModuleImpacte As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3TransmissionJournalActionDateHeure As DevExpress.XtraLayout.LayoutControlItem

#Region " Création de la page de détail "

    Public Sub CreerDetailTRANS_JOURNAL_ACTION()
        '##########################################################################################################################################################################################################################################
        '##########################################################################################################################################################################################################################################
        ' Page de détail d'un journal d'actions
        '##########################################################################################################################################################################################################################################
        '##########################################################################################################################################################################################################################################

        ' Instanciation des différents contrôles
        Details.pcFrame3TransmissionJournalAction = New DevExpress.XtraEditors.PanelControl()
        Details.lcFrame3TransmissionJournalAction = New DevExpress.XtraLayout.LayoutControl()

        Details.lblFrame3TransmissionJournalActionModuleImpacte = New DevExpress.XtraEditors.LabelControl()
        Details.lblFrame3TransmissionJournalActionPosteUtilise = New DevExpress.XtraEditors.LabelControl()
        Details.lblFrame3TransmissionJournalActionDateHeure = New DevExpress.XtraEditors.LabelControl()
        Details.lblFrame3TransmissionJournalActionProfils = New DevExpress.XtraEditors.LabelControl()

        Details.lcgFrame3TransmissionJournalAction = New DevExpress.XtraLayout.LayoutControlGroup()
        Details.lcgFrame3TransmissionJournalActionGeneral = New DevExpress.XtraLayout.LayoutControlGroup()

        Details.lciFrame3TransmissionJournalActionModuleImpacte = New DevExpress.XtraLayout.LayoutControlItem()
        Details.lciFrame3TransmissionJournalActionDateHeure = New DevExpress.XtraLayout.LayoutControlItem()
        Details.lciFrame3TransmissionJournalActionProfils = New DevExpress.XtraLayout.LayoutControlItem()
        Details.lciFrame3TransmissionJournalActionPosteUtilise = New DevExpress.XtraLayout.LayoutControlItem()

        Details.lblFrame3TransmissionJournalActionType = New DevExpress.XtraEditors.LabelControl()
        Details.lciFrame3TransmissionJournalActionType = New DevExpress.XtraLayout.LayoutControlItem()

        CType(Details.pcFrame3TransmissionJournalAction, System.ComponentModel.ISupportInitialize).BeginInit()
        Details.pcFrame3TransmissionJournalAction.SuspendLayout()
        CType(Details.lcFrame3TransmissionJournalAction, System.ComponentModel.ISupportInitialize).BeginInit()
        Details.lcFrame3TransmissionJournalAction.SuspendLayout()
        CType(Details.lcgFrame3TransmissionJournalAction, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Details.lcgFrame3TransmissionJournalActionGeneral, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Details.lciFrame3TransmissionJournalActionModuleImpacte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Details.lciFrame3TransmissionJournalActionDateHeure, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Details.lciFrame3TransmissionJournalActionProfils, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Details.lciFrame3TransmissionJournalActionPosteUtilise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Details.lciFrame3TransmissionJournalActionType, System.ComponentModel.ISupportInitialize).BeginInit()
        gfrmMainForm.kpFrame3_65.SuspendLayout() ' le Krypton Page de Frame 3

        '
        'PanelControl
        '
        Details.pcFrame3TransmissionJournalAction.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Details.pcFrame3TransmissionJournalAction.Controls.Add(Details.lcFrame3TransmissionJournalAction)
        Details.pcFrame3TransmissionJournalAction.Dock = System.Windows.Forms.DockStyle.Fill
        Details.pcFrame3TransmissionJournalAction.Location = New System.Drawing.Point(0, 0)
        Details.pcFrame3TransmissionJournalAction.Name = "pcFrame3TransmissionJournalAction"
        Details.pcFrame3TransmissionJournalAction.Size = New System.Drawing.Size(1041, 148)
        Details.pcFrame3TransmissionJournalAction.TabIndex = 14
        '
        'LayoutControl
        '
        Details.lcFrame3TransmissionJournalAction.AllowCustomizationMenu = False
        Details.lcFrame3TransmissionJournalAction.Controls.Add(Details.lblFrame3TransmissionJournalActionType)
        Details.lcFrame3TransmissionJournalAction.Controls.Add(Details.lblFrame3TransmissionJournalActionModuleImpacte)
        Details.lcFrame3TransmissionJournalAction.Controls.Add(Details.lblFrame3TransmissionJournalActionPosteUtilise)
        Details.lcFrame3TransmissionJournalAction.Controls.Add(Details.lblFrame3TransmissionJournalActionDateHeure)
        Details.lcFrame3TransmissionJournalAction.Controls.Add(Details.lblFrame3TransmissionJournalActionProfils)
        Details.lcFrame3TransmissionJournalAction.Dock = System.Windows.Forms.DockStyle.Fill
        Details.lcFrame3TransmissionJournalAction.Location = New System.Drawing.Point(0, 0)
        Details.lcFrame3TransmissionJournalAction.Name = "lcFrame3TransmissionJournalAction"
        Details.lcFrame3TransmissionJournalAction.Root = Details.lcgFrame3TransmissionJournalAction
        Details.lcFrame3TransmissionJournalAction.Size = New System.Drawing.Size(1041, 148)
        Details.lcFrame3TransmissionJournalAction.TabIndex = 0
        Details.lcFrame3TransmissionJournalAction.Text = "LayoutControl1"
        '
        'labelControls
        '
        Details.lblFrame3TransmissionJournalActionModuleImpacte.Location = New System.Drawing.Point(114, 98)
        Details.lblFrame3TransmissionJournalActionModuleImpacte.Name = "lblFrame3TransmissionJournalActionModuleImpacte"
        Details.lblFrame3TransmissionJournalActionModuleImpacte.Size = New System.Drawing.Size(913, 20)
        Details.lblFrame3TransmissionJournalActionModuleImpacte.StyleController = Details.lcFrame3TransmissionJournalAction
        Details.lblFrame3TransmissionJournalActionModuleImpacte.TabIndex = 10
        '
        Details.lblFrame3TransmissionJournalActionPosteUtilise.Location = New System.Drawing.Point(114, 50)
        Details.lblFrame3TransmissionJournalActionPosteUtilise.Name = "lblFrame3TransmissionJournalActionPosteUtilise"
        Details.lblFrame3TransmissionJournalActionPosteUtilise.Size = New System.Drawing.Size(913, 20)
        Details.lblFrame3TransmissionJournalActionPosteUtilise.StyleController = Details.lcFrame3TransmissionJournalAction
        Details.lblFrame3TransmissionJournalActionPosteUtilise.TabIndex = 7
        '
        Details.lblFrame3TransmissionJournalActionDateHeure.Location = New System.Drawing.Point(114, 74)
        Details.lblFrame3TransmissionJournalActionDateHeure.Name = "lblFrame3TransmissionJournalActionDateHeure"
        Details.lblFrame3TransmissionJournalActionDateHeure.Size = New System.Drawing.Size(913, 20)
        Details.lblFrame3TransmissionJournalActionDateHeure.StyleController = Details.lcFrame3TransmissionJournalAction
        Details.lblFrame3TransmissionJournalActionDateHeure.TabIndex = 6
        '
        Details.lblFrame3TransmissionJournalActionProfils.Location = New System.Drawing.Point(114, 26)
        Details.lblFrame3TransmissionJournalActionProfils.Name = "lblFrame3TransmissionJournalActionProfils"
        Details.lblFrame3TransmissionJournalActionProfils.Size = New System.Drawing.Size(913, 20)
        Details.lblFrame3TransmissionJournalActionProfils.StyleController = Details.lcFrame3TransmissionJournalAction
        Details.lblFrame3TransmissionJournalActionProfils.TabIndex = 4
        '
        'LayoutControlGroup
        '
        Details.lcgFrame3TransmissionJournalAction.CustomizationFormText = "lcgFrame3TransmissionJournalAction"
        Details.lcgFrame3TransmissionJournalAction.GroupBordersVisible = False
        Details.lcgFrame3TransmissionJournalAction.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Details.lcgFrame3TransmissionJournalActionGeneral})
        Details.lcgFrame3TransmissionJournalAction.Location = New System.Drawing.Point(0, 0)
        Details.lcgFrame3TransmissionJournalAction.Name = "Root"
        Details.lcgFrame3TransmissionJournalAction.Size = New System.Drawing.Size(1041, 148)
        Details.lcgFrame3TransmissionJournalAction.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Details.lcgFrame3TransmissionJournalAction.Text = "Root"
        Details.lcgFrame3TransmissionJournalAction.TextVisible = False
        '
        Details.lcgFrame3TransmissionJournalActionGeneral.CustomizationFormText = "Détail de l'écriture sélectionnée"
        Details.lcgFrame3TransmissionJournalActionGeneral.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Details.lciFrame3TransmissionJournalActionModuleImpacte, Details.lciFrame3TransmissionJournalActionDateHeure, Details.lciFrame3TransmissionJournalActionProfils, Details.lciFrame3TransmissionJournalActionPosteUtilise, Details.lciFrame3TransmissionJournalActionType})
        Details.lcgFrame3TransmissionJournalActionGeneral.Location = New System.Drawing.Point(0, 0)
        Details.lcgFrame3TransmissionJournalActionGeneral.Name = "lcgFrame3TransmissionJournalActionGeneral"
        Details.lcgFrame3TransmissionJournalActionGeneral.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        Details.lcgFrame3TransmissionJournalActionGeneral.Size = New System.Drawing.Size(1041, 148)
        Details.lcgFrame3TransmissionJournalActionGeneral.Text = "Général"
        '
        'LayoutControlItems
        '
        Details.lciFrame3TransmissionJournalActionModuleImpacte.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Details.lciFrame3TransmissionJournalActionModuleImpacte.AppearanceItemCaption.Options.UseFont = True
        Details.lciFrame3TransmissionJournalActionModuleImpacte.Control = Details.lblFrame3TransmissionJournalActionModuleImpacte
        Details.lciFrame3TransmissionJournalActionModuleImpacte.CustomizationFormText = "Libellé :"
        Details.lciFrame3TransmissionJournalActionModuleImpacte.Location = New System.Drawing.Point(0, 72)
        Details.lciFrame3TransmissionJournalActionModuleImpacte.MaxSize = New System.Drawing.Size(0, 24)
        Details.lciFrame3TransmissionJournalActionModuleImpacte.MinSize = New System.Drawing.Size(1, 24)
        Details.lciFrame3TransmissionJournalActionModuleImpacte.Name = "lciFrame3TransmissionJournalActionModuleImpacte"
        Details.lciFrame3TransmissionJournalActionModuleImpacte.Size = New System.Drawing.Size(1017, 24)
        Details.lciFrame3TransmissionJournalActionModuleImpacte.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Details.lciFrame3TransmissionJournalActionModuleImpacte.Text = "Module impacté :"
        Details.lciFrame3TransmissionJournalActionModuleImpacte.TextSize = New System.Drawing.Size(96, 13)
        '
        Details.lciFrame3TransmissionJournalActionDateHeure.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Details.lciFrame3TransmissionJournalActionDateHeure.AppearanceItemCaption.Options.UseFont = True
        Details.lciFrame3TransmissionJournalActionDateHeure.Control = Details.lblFrame3TransmissionJournalActionDateHeure
        Details.lciFrame3TransmissionJournalActionDateHeure.CustomizationFormText = "Date de valeur :"
        Details.lciFrame3TransmissionJournalActionDateHeure.Location = New System.Drawing.Point(0, 48)
        Details.lciFrame3TransmissionJournalActionDateHeure.MaxSize = New System.Drawing.Size(0, 24)
        Details.lciFrame3TransmissionJournalActionDateHeure.MinSize = New System.Drawing.Size(300, 24)
        Details.lciFrame3TransmissionJournalActionDateHeure.Name = "lciFrame3TransmissionJournalActionDateHeure"
        Details.lciFrame3TransmissionJournalActionDateHeure.Size = New System.Drawing.Size(1017, 24)
        Details.lciFrame3TransmissionJournalActionDateHeure.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Details.lciFrame3TransmissionJournalActionDateHeure.Text = "Date/heure :"
        Details.lciFrame3TransmissionJournalActionDateHeure.TextSize = New System.Drawing.Size(96, 13)
        '
        Details.lciFrame3TransmissionJournalActionProfils.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Details.lciFrame3TransmissionJournalActionProfils.AppearanceItemCaption.Options.UseFont = True
        Details.lciFrame3TransmissionJournalActionProfils.Control = Details.lblFrame3TransmissionJournalActionProfils
        Details.lciFrame3TransmissionJournalActionProfils.CustomizationFormText = "Date d'opération :"
        Details.lciFrame3TransmissionJournalActionProfils.Location = New System.Drawing.Point(0, 0)
        Details.lciFrame3TransmissionJournalActionProfils.MaxSize = New System.Drawing.Size(0, 24)
        Details.lciFrame3TransmissionJournalActionProfils.MinSize = New System.Drawing.Size(300, 24)
        Details.lciFrame3TransmissionJournalActionProfils.Name = "lciFrame3TransmissionJournalActionProfils"
        Details.lciFrame3TransmissionJournalActionProfils.Size = New System.Drawing.Size(1017, 24)
        Details.lciFrame3TransmissionJournalActionProfils.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Details.lciFrame3TransmissionJournalActionProfils.Text = "Profil :"
        Details.lciFrame3TransmissionJournalActionProfils.TextSize = New System.Drawing.Size(96, 13)
        '
        Details.lciFrame3TransmissionJournalActionPosteUtilise.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Details.lciFrame3TransmissionJournalActionPosteUtilise.AppearanceItemCaption.Options.UseFont = True
        Details.lciFrame3TransmissionJournalActionPosteUtilise.Control = Details.lblFrame3TransmissionJournalActionPosteUtilise
        Details.lciFrame3TransmissionJournalActionPosteUtilise.CustomizationFormText = "N° de pièce :"
        Details.lciFrame3TransmissionJournalActionPosteUtilise.Location = New System.Drawing.Point(0, 24)
        Details.lciFrame3TransmissionJournalActionPosteUtilise.MaxSize = New System.Drawing.Size(0, 24)
        Details.lciFrame3TransmissionJournalActionPosteUtilise.MinSize = New System.Drawing.Size(300, 24)
        Details.lciFrame3TransmissionJournalActionPosteUtilise.Name = "lciFrame3TransmissionJournalActionPosteUtilise"
        Details.lciFrame3TransmissionJournalActionPosteUtilise.Size = New System.Drawing.Size(1017, 24)
        Details.lciFrame3TransmissionJournalActionPosteUtilise.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Details.lciFrame3TransmissionJournalActionPosteUtilise.Text = "Poste utilisé :"
        Details.lciFrame3TransmissionJournalActionPosteUtilise.TextSize = New System.Drawing.Size(96, 13)
        '
        Details.lblFrame3TransmissionJournalActionType.Location = New System.Drawing.Point(114, 122)
        Details.lblFrame3TransmissionJournalActionType.Name = "lblFrame3TransmissionJournalActionType"
        Details.lblFrame3TransmissionJournalActionType.Size = New System.Drawing.Size(913, 20)
        Details.lblFrame3TransmissionJournalActionType.StyleController = Details.lcFrame3TransmissionJournalAction
        Details.lblFrame3TransmissionJournalActionType.TabIndex = 11
        '
        Details.lciFrame3TransmissionJournalActionType.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Details.lciFrame3TransmissionJournalActionType.AppearanceItemCaption.Options.UseFont = True
        Details.lciFrame3TransmissionJournalActionType.Control = Details.lblFrame3TransmissionJournalActionType
        Details.lciFrame3TransmissionJournalActionType.CustomizationFormText = "lciFrame3TransmissionJournalActionType"
        Details.lciFrame3TransmissionJournalActionType.Location = New System.Drawing.Point(0, 96)
        Details.lciFrame3TransmissionJournalActionType.MaxSize = New System.Drawing.Size(0, 24)
        Details.lciFrame3TransmissionJournalActionType.MinSize = New System.Drawing.Size(1, 24)
        Details.lciFrame3TransmissionJournalActionType.Name = "lciFrame3TransmissionJournalActionType"
        Details.lciFrame3TransmissionJournalActionType.Size = New System.Drawing.Size(1017, 24)
        Details.lciFrame3TransmissionJournalActionType.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Details.lciFrame3TransmissionJournalActionType.Text = "Type :"
        Details.lciFrame3TransmissionJournalActionType.TextSize = New System.Drawing.Size(96, 13)

        '
        ' Ajout de tous les contrôles à la page de détail
        ' ---------------------------------------------
        gfrmMainForm.kpFrame3_65.Controls.Add(Details.pcFrame3TransmissionJournalAction)

        CType(Details.pcFrame3TransmissionJournalAction, System.ComponentModel.ISupportInitialize).EndInit()
        Details.pcFrame3TransmissionJournalAction.ResumeLayout(True)
        CType(Details.lcFrame3TransmissionJournalAction, System.ComponentModel.ISupportInitialize).EndInit()
        Details.lcFrame3TransmissionJournalAction.ResumeLayout(True)
        CType(Details.lcgFrame3TransmissionJournalAction, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Details.lcgFrame3TransmissionJournalActionGeneral, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Details.lciFrame3TransmissionJournalActionModuleImpacte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Details.lciFrame3TransmissionJournalActionDateHeure, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Details.lciFrame3TransmissionJournalActionProfils, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Details.lciFrame3TransmissionJournalActionPosteUtilise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Details.lciFrame3TransmissionJournalActionType, System.ComponentModel.ISupportInitialize).EndInit()
        gfrmMainForm.kpFrame3_65.ResumeLayout(True)

    End Sub

#End Region

End Module
