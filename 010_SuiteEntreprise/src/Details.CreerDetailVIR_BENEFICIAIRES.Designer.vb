Imports TurboDLL

Partial Module Details

    Public Sub CreerDetailVIR_BENEFICIAIRES()
        'Beneficiaires
        lcFrame3VirBeneficiaires = New DevExpress.XtraLayout.LayoutControl()
        lblFrame3VirBeneficiairesEMail = New DevExpress.XtraEditors.LabelControl()
        lblFrame3VirBeneficiairesTelephone = New DevExpress.XtraEditors.LabelControl()
        lblFrame3VirBeneficiairesCpVille = New DevExpress.XtraEditors.LabelControl()
        lblFrame3VirBeneficiairesComplement = New DevExpress.XtraEditors.LabelControl()
        lblFrame3VirBeneficiairesAdresse = New DevExpress.XtraEditors.LabelControl()
        lblFrame3VirBeneficiairesCodeBenef = New DevExpress.XtraEditors.LabelControl()
        lblFrame3VirBeneficiairesNom = New DevExpress.XtraEditors.LabelControl()
        gcFrame3VirBeneficiaires = New DevExpress.XtraGrid.GridControl()
        lvFrame3VirBeneficiaires = New DevExpress.XtraGrid.Views.Layout.LayoutView()
        colVirBeneficiairesFrame3DetailLibelleCompte = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        lvfFrame3VirBeneficiairesLibelleCompte = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        colVirBeneficiairesFrame3DetailRib = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        lvfFrame3VirBeneficiairesRIB = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        colVirBeneficiairesFrame3DetailGroupesRattaches = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        RIIMEVirBeneficiairesFrame3DetailGroupesRattaches = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        lvfFrame3VirBeneficiairesGroupes = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        lvcFrame3VirBeneficiaires = New DevExpress.XtraGrid.Views.Layout.LayoutViewCard()
        lcgFrame3VirBeneficiairesGroupesRattaches = New DevExpress.XtraLayout.LayoutControlGroup()
        lcgFrame3VirBeneficiaires = New DevExpress.XtraLayout.LayoutControlGroup()
        esiFrame3VirBeneficiaires2 = New DevExpress.XtraLayout.EmptySpaceItem()
        lciFrame3VirBeneficiairesGrilleComptes = New DevExpress.XtraLayout.LayoutControlItem()
        siFrame3VirBeneficiaires1 = New DevExpress.XtraLayout.SplitterItem()
        lcgFrame3VirBeneficiairesDetailDuBenef = New DevExpress.XtraLayout.LayoutControlGroup()
        lciFrame3VirBeneficiairesEMail = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3VirBeneficiairesTelephone = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3VirBeneficiairesCpVille = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3VirBeneficiairesComplement = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3VirBeneficiairesAdressee = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3VirBeneficiairesNom = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3VirBeneficiairesCodeBenef = New DevExpress.XtraLayout.LayoutControlItem()
        esiFrame3VirBeneficiaires1 = New DevExpress.XtraLayout.EmptySpaceItem()
        pcFrame3VirBeneficiaires = New DevExpress.XtraEditors.PanelControl()

        'Beneficiaires
        CType(lcFrame3VirBeneficiaires, System.ComponentModel.ISupportInitialize).BeginInit()
        lcFrame3VirBeneficiaires.SuspendLayout()
        CType(gcFrame3VirBeneficiaires, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lvFrame3VirBeneficiaires, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lvfFrame3VirBeneficiairesLibelleCompte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lvfFrame3VirBeneficiairesRIB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RIIMEVirBeneficiairesFrame3DetailGroupesRattaches, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lvfFrame3VirBeneficiairesGroupes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lvcFrame3VirBeneficiaires, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3VirBeneficiairesGroupesRattaches, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3VirBeneficiaires, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3VirBeneficiaires2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirBeneficiairesGrilleComptes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(siFrame3VirBeneficiaires1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3VirBeneficiairesDetailDuBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirBeneficiairesEMail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirBeneficiairesTelephone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirBeneficiairesCpVille, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirBeneficiairesComplement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirBeneficiairesAdressee, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirBeneficiairesNom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirBeneficiairesCodeBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3VirBeneficiaires1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcFrame3VirBeneficiaires, System.ComponentModel.ISupportInitialize).BeginInit()
        pcFrame3VirBeneficiaires.SuspendLayout()
        'VIREMENTS
        gfrmMainForm.kpFrame3_22.SuspendLayout()

        'Beneficiaires
        '
        'lcFrame3VirBeneficiaires
        '
        lcFrame3VirBeneficiaires.AllowCustomizationMenu = False
        lcFrame3VirBeneficiaires.Controls.Add(lblFrame3VirBeneficiairesEMail)
        lcFrame3VirBeneficiaires.Controls.Add(lblFrame3VirBeneficiairesTelephone)
        lcFrame3VirBeneficiaires.Controls.Add(lblFrame3VirBeneficiairesCpVille)
        lcFrame3VirBeneficiaires.Controls.Add(lblFrame3VirBeneficiairesComplement)
        lcFrame3VirBeneficiaires.Controls.Add(lblFrame3VirBeneficiairesAdresse)
        lcFrame3VirBeneficiaires.Controls.Add(lblFrame3VirBeneficiairesCodeBenef)
        lcFrame3VirBeneficiaires.Controls.Add(lblFrame3VirBeneficiairesNom)
        lcFrame3VirBeneficiaires.Controls.Add(gcFrame3VirBeneficiaires)
        lcFrame3VirBeneficiaires.Dock = System.Windows.Forms.DockStyle.Fill
        lcFrame3VirBeneficiaires.Location = New System.Drawing.Point(0, 0)
        lcFrame3VirBeneficiaires.Name = "lcFrame3VirBeneficiaires"
        lcFrame3VirBeneficiaires.Root = lcgFrame3VirBeneficiaires
        lcFrame3VirBeneficiaires.Size = New System.Drawing.Size(1122, 270)
        lcFrame3VirBeneficiaires.TabIndex = 0
        lcFrame3VirBeneficiaires.Text = "LayoutControl1"
        '
        'lblFrame3VirBeneficiairesEMail
        '
        lblFrame3VirBeneficiairesEMail.Location = New System.Drawing.Point(146, 181)
        lblFrame3VirBeneficiairesEMail.Name = "lblFrame3VirBeneficiairesEMail"
        lblFrame3VirBeneficiairesEMail.Size = New System.Drawing.Size(376, 20)
        lblFrame3VirBeneficiairesEMail.StyleController = lcFrame3VirBeneficiaires
        lblFrame3VirBeneficiairesEMail.TabIndex = 10
        '
        'lblFrame3VirBeneficiairesTelephone
        '
        lblFrame3VirBeneficiairesTelephone.Location = New System.Drawing.Point(146, 157)
        lblFrame3VirBeneficiairesTelephone.Name = "lblFrame3VirBeneficiairesTelephone"
        lblFrame3VirBeneficiairesTelephone.Size = New System.Drawing.Size(376, 20)
        lblFrame3VirBeneficiairesTelephone.StyleController = lcFrame3VirBeneficiaires
        lblFrame3VirBeneficiairesTelephone.TabIndex = 9
        '
        'lblFrame3VirBeneficiairesCpVille
        '
        lblFrame3VirBeneficiairesCpVille.Location = New System.Drawing.Point(146, 133)
        lblFrame3VirBeneficiairesCpVille.Name = "lblFrame3VirBeneficiairesCpVille"
        lblFrame3VirBeneficiairesCpVille.Size = New System.Drawing.Size(376, 20)
        lblFrame3VirBeneficiairesCpVille.StyleController = lcFrame3VirBeneficiaires
        lblFrame3VirBeneficiairesCpVille.TabIndex = 8
        '
        'lblFrame3VirBeneficiairesComplement
        '
        lblFrame3VirBeneficiairesComplement.Location = New System.Drawing.Point(146, 109)
        lblFrame3VirBeneficiairesComplement.Name = "lblFrame3VirBeneficiairesComplement"
        lblFrame3VirBeneficiairesComplement.Size = New System.Drawing.Size(376, 20)
        lblFrame3VirBeneficiairesComplement.StyleController = lcFrame3VirBeneficiaires
        lblFrame3VirBeneficiairesComplement.TabIndex = 7
        '
        'lblFrame3VirBeneficiairesAdresse
        '
        lblFrame3VirBeneficiairesAdresse.Location = New System.Drawing.Point(146, 85)
        lblFrame3VirBeneficiairesAdresse.Name = "lblFrame3VirBeneficiairesAdresse"
        lblFrame3VirBeneficiairesAdresse.Size = New System.Drawing.Size(376, 20)
        lblFrame3VirBeneficiairesAdresse.StyleController = lcFrame3VirBeneficiaires
        lblFrame3VirBeneficiairesAdresse.TabIndex = 6
        '
        'lblFrame3VirBeneficiairesCodeBenef
        '
        lblFrame3VirBeneficiairesCodeBenef.Location = New System.Drawing.Point(146, 37)
        lblFrame3VirBeneficiairesCodeBenef.Name = "lblFrame3VirBeneficiairesCodeBenef"
        lblFrame3VirBeneficiairesCodeBenef.Size = New System.Drawing.Size(376, 20)
        lblFrame3VirBeneficiairesCodeBenef.StyleController = lcFrame3VirBeneficiaires
        lblFrame3VirBeneficiairesCodeBenef.TabIndex = 5
        '
        'lblFrame3VirBeneficiairesNom
        '
        lblFrame3VirBeneficiairesNom.Location = New System.Drawing.Point(146, 61)
        lblFrame3VirBeneficiairesNom.Name = "lblFrame3VirBeneficiairesNom"
        lblFrame3VirBeneficiairesNom.Size = New System.Drawing.Size(376, 20)
        lblFrame3VirBeneficiairesNom.StyleController = lcFrame3VirBeneficiaires
        lblFrame3VirBeneficiairesNom.TabIndex = 4
        '
        'gcFrame3VirBeneficiaires
        '
        gcFrame3VirBeneficiaires.EmbeddedNavigator.Buttons.Append.Visible = False
        gcFrame3VirBeneficiaires.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        gcFrame3VirBeneficiaires.EmbeddedNavigator.Buttons.Edit.Visible = False
        gcFrame3VirBeneficiaires.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        gcFrame3VirBeneficiaires.EmbeddedNavigator.Buttons.NextPage.Visible = False
        gcFrame3VirBeneficiaires.EmbeddedNavigator.Buttons.PrevPage.Visible = False
        gcFrame3VirBeneficiaires.EmbeddedNavigator.Buttons.Remove.Visible = False
        gcFrame3VirBeneficiaires.EmbeddedNavigator.TextStringFormat = "Compte {0}/{1}"
        gcFrame3VirBeneficiaires.Location = New System.Drawing.Point(543, 2)
        gcFrame3VirBeneficiaires.MainView = lvFrame3VirBeneficiaires
        gcFrame3VirBeneficiaires.Name = "gcFrame3VirBeneficiaires"
        gcFrame3VirBeneficiaires.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {RIIMEVirBeneficiairesFrame3DetailGroupesRattaches})
        gcFrame3VirBeneficiaires.Size = New System.Drawing.Size(577, 266)
        gcFrame3VirBeneficiaires.TabIndex = 11
        gcFrame3VirBeneficiaires.UseEmbeddedNavigator = True
        gcFrame3VirBeneficiaires.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {lvFrame3VirBeneficiaires})
        '
        'lvFrame3VirBeneficiaires
        '
        lvFrame3VirBeneficiaires.Appearance.SeparatorLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        lvFrame3VirBeneficiaires.Appearance.SeparatorLine.Options.UseBackColor = True
        lvFrame3VirBeneficiaires.Appearance.ViewBackground.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        lvFrame3VirBeneficiaires.Appearance.ViewBackground.Options.UseBackColor = gblnAfficherLogoTurbo
        lvFrame3VirBeneficiaires.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        lvFrame3VirBeneficiaires.CardCaptionFormat = Traduire("Compte bancaire N°") + "{0}/{1}"
        lvFrame3VirBeneficiaires.CardMinSize = New System.Drawing.Size(256, 165)
        lvFrame3VirBeneficiaires.Columns.AddRange(New DevExpress.XtraGrid.Columns.LayoutViewColumn() {colVirBeneficiairesFrame3DetailLibelleCompte, colVirBeneficiairesFrame3DetailRib, colVirBeneficiairesFrame3DetailGroupesRattaches})
        lvFrame3VirBeneficiaires.GridControl = gcFrame3VirBeneficiaires
        lvFrame3VirBeneficiaires.Name = "lvFrame3VirBeneficiaires"
        lvFrame3VirBeneficiaires.OptionsBehavior.ScrollVisibility = CType(2, DevExpress.XtraGrid.Views.Base.ScrollVisibility)
        lvFrame3VirBeneficiaires.OptionsMultiRecordMode.MaxCardColumns = 2
        lvFrame3VirBeneficiaires.OptionsMultiRecordMode.MaxCardRows = 2
        lvFrame3VirBeneficiaires.OptionsMultiRecordMode.StretchCardToViewHeight = True
        lvFrame3VirBeneficiaires.OptionsMultiRecordMode.StretchCardToViewWidth = True
        lvFrame3VirBeneficiaires.OptionsSingleRecordMode.StretchCardToViewHeight = True
        lvFrame3VirBeneficiaires.OptionsSingleRecordMode.StretchCardToViewWidth = True
        lvFrame3VirBeneficiaires.OptionsView.CardArrangeRule = CType(1, DevExpress.XtraGrid.Views.Layout.LayoutCardArrangeRule)
        lvFrame3VirBeneficiaires.OptionsView.ShowCardLines = False
        lvFrame3VirBeneficiaires.OptionsView.ShowHeaderPanel = False
        lvFrame3VirBeneficiaires.OptionsCustomization.AllowFilter = False
        lvFrame3VirBeneficiaires.OptionsView.ViewMode = DevExpress.XtraGrid.Views.Layout.LayoutViewMode.Column
        lvFrame3VirBeneficiaires.TemplateCard = lvcFrame3VirBeneficiaires
        '
        'colVirBeneficiairesFrame3DetailLibelleCompte
        '
        colVirBeneficiairesFrame3DetailLibelleCompte.Caption = "Libellé du compte"
        colVirBeneficiairesFrame3DetailLibelleCompte.FieldName = "LIBELLE_COMPTE"
        colVirBeneficiairesFrame3DetailLibelleCompte.LayoutViewField = lvfFrame3VirBeneficiairesLibelleCompte
        colVirBeneficiairesFrame3DetailLibelleCompte.Name = "colVirBeneficiairesFrame3DetailLibelleCompte"
        colVirBeneficiairesFrame3DetailLibelleCompte.OptionsColumn.AllowEdit = False
        colVirBeneficiairesFrame3DetailLibelleCompte.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'lvfFrame3VirBeneficiairesLibelleCompte
        '
        lvfFrame3VirBeneficiairesLibelleCompte.EditorPreferredWidth = 152
        lvfFrame3VirBeneficiairesLibelleCompte.Location = New System.Drawing.Point(0, 0)
        lvfFrame3VirBeneficiairesLibelleCompte.Name = "lvfFrame3VirBeneficiairesLibelleCompte"
        lvfFrame3VirBeneficiairesLibelleCompte.Size = New System.Drawing.Size(254, 27)
        lvfFrame3VirBeneficiairesLibelleCompte.TextSize = New System.Drawing.Size(86, 13)
        '
        'colVirBeneficiairesFrame3DetailRib
        '
        colVirBeneficiairesFrame3DetailRib.Caption = "RIB"
        colVirBeneficiairesFrame3DetailRib.FieldName = "RIB"
        colVirBeneficiairesFrame3DetailRib.LayoutViewField = lvfFrame3VirBeneficiairesRIB
        colVirBeneficiairesFrame3DetailRib.Name = "colVirBeneficiairesFrame3DetailRib"
        colVirBeneficiairesFrame3DetailRib.OptionsColumn.AllowEdit = False
        colVirBeneficiairesFrame3DetailRib.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'lvfFrame3VirBeneficiairesRIB
        '
        lvfFrame3VirBeneficiairesRIB.EditorPreferredWidth = 152
        lvfFrame3VirBeneficiairesRIB.Location = New System.Drawing.Point(0, 27)
        lvfFrame3VirBeneficiairesRIB.Name = "lvfFrame3VirBeneficiairesRIB"
        lvfFrame3VirBeneficiairesRIB.Size = New System.Drawing.Size(254, 27)
        lvfFrame3VirBeneficiairesRIB.TextSize = New System.Drawing.Size(86, 13)
        '
        'colVirBeneficiairesFrame3DetailGroupesRattaches
        '
        colVirBeneficiairesFrame3DetailGroupesRattaches.Caption = " "
        colVirBeneficiairesFrame3DetailGroupesRattaches.ColumnEdit = RIIMEVirBeneficiairesFrame3DetailGroupesRattaches
        colVirBeneficiairesFrame3DetailGroupesRattaches.FieldName = "GROUPES"
        colVirBeneficiairesFrame3DetailGroupesRattaches.LayoutViewField = lvfFrame3VirBeneficiairesGroupes
        colVirBeneficiairesFrame3DetailGroupesRattaches.Name = "colVirBeneficiairesFrame3DetailGroupesRattaches"
        colVirBeneficiairesFrame3DetailGroupesRattaches.OptionsColumn.AllowEdit = False
        colVirBeneficiairesFrame3DetailGroupesRattaches.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'RIIMEVirBeneficiairesFrame3DetailGroupesRattaches
        '
        RIIMEVirBeneficiairesFrame3DetailGroupesRattaches.Name = "RIIMEVirBeneficiairesFrame3DetailGroupesRattaches"
        RIIMEVirBeneficiairesFrame3DetailGroupesRattaches.ReadOnly = True
        '
        'lvfFrame3VirBeneficiairesGroupes
        '
        lvfFrame3VirBeneficiairesGroupes.EditorPreferredWidth = 237
        lvfFrame3VirBeneficiairesGroupes.Location = New System.Drawing.Point(0, 0)
        lvfFrame3VirBeneficiairesGroupes.Name = "lvfFrame3VirBeneficiairesGroupes"
        lvfFrame3VirBeneficiairesGroupes.Size = New System.Drawing.Size(248, 47)
        lvfFrame3VirBeneficiairesGroupes.TextSize = New System.Drawing.Size(0, 0)
        lvfFrame3VirBeneficiairesGroupes.TextToControlDistance = 0
        lvfFrame3VirBeneficiairesGroupes.TextVisible = False
        '
        'lvcFrame3VirBeneficiaires
        '
        lvcFrame3VirBeneficiaires.CustomizationFormText = "layoutViewTemplateCard"
        lvcFrame3VirBeneficiaires.ExpandButtonLocation = DevExpress.Utils.GroupElementLocation.AfterText
        lvcFrame3VirBeneficiaires.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lvfFrame3VirBeneficiairesLibelleCompte, lvfFrame3VirBeneficiairesRIB, lcgFrame3VirBeneficiairesGroupesRattaches})
        lvcFrame3VirBeneficiaires.Name = "layoutViewTemplateCard"
        lvcFrame3VirBeneficiaires.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lvcFrame3VirBeneficiaires.Text = "TemplateCard"
        '
        'lcgFrame3VirBeneficiairesGroupesRattaches
        '
        lcgFrame3VirBeneficiairesGroupesRattaches.CustomizationFormText = "lcgFrame3VirBeneficiairesGroupesRattaches"
        lcgFrame3VirBeneficiairesGroupesRattaches.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lvfFrame3VirBeneficiairesGroupes})
        lcgFrame3VirBeneficiairesGroupesRattaches.Location = New System.Drawing.Point(0, 54)
        lcgFrame3VirBeneficiairesGroupesRattaches.Name = "lcgFrame3VirBeneficiairesGroupesRattaches"
        lcgFrame3VirBeneficiairesGroupesRattaches.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcgFrame3VirBeneficiairesGroupesRattaches.Size = New System.Drawing.Size(254, 71)
        lcgFrame3VirBeneficiairesGroupesRattaches.Text = "Groupe(s) rattaché(s)"
        '
        'lcgFrame3VirBeneficiaires
        '
        lcgFrame3VirBeneficiaires.CustomizationFormText = "lcgFrame3VirBeneficiaires"
        lcgFrame3VirBeneficiaires.GroupBordersVisible = False
        lcgFrame3VirBeneficiaires.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiFrame3VirBeneficiaires2, lciFrame3VirBeneficiairesGrilleComptes, siFrame3VirBeneficiaires1, lcgFrame3VirBeneficiairesDetailDuBenef, esiFrame3VirBeneficiaires1})
        lcgFrame3VirBeneficiaires.Location = New System.Drawing.Point(0, 0)
        lcgFrame3VirBeneficiaires.Name = "lcgFrame3VirBeneficiaires"
        lcgFrame3VirBeneficiaires.Size = New System.Drawing.Size(1122, 270)
        lcgFrame3VirBeneficiaires.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3VirBeneficiaires.Text = "lcgFrame3VirBeneficiaires"
        lcgFrame3VirBeneficiaires.TextVisible = False
        '
        'esiFrame3VirBeneficiaires2
        '
        esiFrame3VirBeneficiaires2.CustomizationFormText = "esiFrame3VirBeneficiaires2"
        esiFrame3VirBeneficiaires2.Location = New System.Drawing.Point(0, 207)
        esiFrame3VirBeneficiaires2.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3VirBeneficiaires2.Name = "esiFrame3VirBeneficiaires2"
        esiFrame3VirBeneficiaires2.Size = New System.Drawing.Size(536, 63)
        esiFrame3VirBeneficiaires2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3VirBeneficiaires2.Text = "esiFrame3VirBeneficiaires2"
        esiFrame3VirBeneficiaires2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame3VirBeneficiairesGrilleComptes
        '
        lciFrame3VirBeneficiairesGrilleComptes.Control = gcFrame3VirBeneficiaires
        lciFrame3VirBeneficiairesGrilleComptes.CustomizationFormText = "lciFrame3VirBeneficiairesGrilleComptes"
        lciFrame3VirBeneficiairesGrilleComptes.Location = New System.Drawing.Point(541, 0)
        lciFrame3VirBeneficiairesGrilleComptes.Name = "lciFrame3VirBeneficiairesGrilleComptes"
        lciFrame3VirBeneficiairesGrilleComptes.Size = New System.Drawing.Size(581, 270)
        lciFrame3VirBeneficiairesGrilleComptes.Text = "lciFrame3VirBeneficiairesGrilleComptes"
        lciFrame3VirBeneficiairesGrilleComptes.TextSize = New System.Drawing.Size(0, 0)
        lciFrame3VirBeneficiairesGrilleComptes.TextToControlDistance = 0
        lciFrame3VirBeneficiairesGrilleComptes.TextVisible = False
        '
        'siFrame3VirBeneficiaires1
        '
        siFrame3VirBeneficiaires1.AllowHotTrack = True
        siFrame3VirBeneficiaires1.CustomizationFormText = "siFrame3VirBeneficiaires1"
        siFrame3VirBeneficiaires1.Location = New System.Drawing.Point(536, 0)
        siFrame3VirBeneficiaires1.Name = "siFrame3VirBeneficiaires1"
        siFrame3VirBeneficiaires1.Size = New System.Drawing.Size(5, 270)
        '
        'lcgFrame3VirBeneficiairesDetailDuBenef
        '
        lcgFrame3VirBeneficiairesDetailDuBenef.CustomizationFormText = "Détail du bénéficiaire sélectionné"
        lcgFrame3VirBeneficiairesDetailDuBenef.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3VirBeneficiairesEMail, lciFrame3VirBeneficiairesTelephone, lciFrame3VirBeneficiairesCpVille, lciFrame3VirBeneficiairesComplement, lciFrame3VirBeneficiairesAdressee, lciFrame3VirBeneficiairesNom, lciFrame3VirBeneficiairesCodeBenef})
        lcgFrame3VirBeneficiairesDetailDuBenef.Location = New System.Drawing.Point(0, 5)
        lcgFrame3VirBeneficiairesDetailDuBenef.Name = "lcgFrame3VirBeneficiairesDetailDuBenef"
        lcgFrame3VirBeneficiairesDetailDuBenef.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcgFrame3VirBeneficiairesDetailDuBenef.Size = New System.Drawing.Size(536, 202)
        lcgFrame3VirBeneficiairesDetailDuBenef.Text = "Détail du bénéficiaire sélectionné"
        '
        'lciFrame3VirBeneficiairesEMail
        '
        lciFrame3VirBeneficiairesEMail.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirBeneficiairesEMail.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirBeneficiairesEMail.Control = lblFrame3VirBeneficiairesEMail
        lciFrame3VirBeneficiairesEMail.CustomizationFormText = "E-mail :"
        lciFrame3VirBeneficiairesEMail.Location = New System.Drawing.Point(0, 144)
        lciFrame3VirBeneficiairesEMail.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirBeneficiairesEMail.MinSize = New System.Drawing.Size(339, 24)
        lciFrame3VirBeneficiairesEMail.Name = "lciFrame3VirBeneficiairesEMail"
        lciFrame3VirBeneficiairesEMail.Size = New System.Drawing.Size(512, 24)
        lciFrame3VirBeneficiairesEMail.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirBeneficiairesEMail.Text = "E-mail :"
        lciFrame3VirBeneficiairesEMail.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirBeneficiairesTelephone
        '
        lciFrame3VirBeneficiairesTelephone.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirBeneficiairesTelephone.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirBeneficiairesTelephone.Control = lblFrame3VirBeneficiairesTelephone
        lciFrame3VirBeneficiairesTelephone.CustomizationFormText = "Téléphone :"
        lciFrame3VirBeneficiairesTelephone.Location = New System.Drawing.Point(0, 120)
        lciFrame3VirBeneficiairesTelephone.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirBeneficiairesTelephone.MinSize = New System.Drawing.Size(339, 24)
        lciFrame3VirBeneficiairesTelephone.Name = "lciFrame3VirBeneficiairesTelephone"
        lciFrame3VirBeneficiairesTelephone.Size = New System.Drawing.Size(512, 24)
        lciFrame3VirBeneficiairesTelephone.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirBeneficiairesTelephone.Text = "Téléphone :"
        lciFrame3VirBeneficiairesTelephone.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirBeneficiairesCpVille
        '
        lciFrame3VirBeneficiairesCpVille.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirBeneficiairesCpVille.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirBeneficiairesCpVille.Control = lblFrame3VirBeneficiairesCpVille
        lciFrame3VirBeneficiairesCpVille.CustomizationFormText = "CP -Ville :"
        lciFrame3VirBeneficiairesCpVille.Location = New System.Drawing.Point(0, 96)
        lciFrame3VirBeneficiairesCpVille.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirBeneficiairesCpVille.MinSize = New System.Drawing.Size(339, 24)
        lciFrame3VirBeneficiairesCpVille.Name = "lciFrame3VirBeneficiairesCpVille"
        lciFrame3VirBeneficiairesCpVille.Size = New System.Drawing.Size(512, 24)
        lciFrame3VirBeneficiairesCpVille.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirBeneficiairesCpVille.Text = "CP -Ville :"
        lciFrame3VirBeneficiairesCpVille.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirBeneficiairesComplement
        '
        lciFrame3VirBeneficiairesComplement.Control = lblFrame3VirBeneficiairesComplement
        lciFrame3VirBeneficiairesComplement.CustomizationFormText = " "
        lciFrame3VirBeneficiairesComplement.Location = New System.Drawing.Point(0, 72)
        lciFrame3VirBeneficiairesComplement.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirBeneficiairesComplement.MinSize = New System.Drawing.Size(339, 24)
        lciFrame3VirBeneficiairesComplement.Name = "lciFrame3VirBeneficiairesComplement"
        lciFrame3VirBeneficiairesComplement.Size = New System.Drawing.Size(512, 24)
        lciFrame3VirBeneficiairesComplement.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirBeneficiairesComplement.Text = " "
        lciFrame3VirBeneficiairesComplement.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirBeneficiairesAdressee
        '
        lciFrame3VirBeneficiairesAdressee.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirBeneficiairesAdressee.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirBeneficiairesAdressee.Control = lblFrame3VirBeneficiairesAdresse
        lciFrame3VirBeneficiairesAdressee.CustomizationFormText = "Adresse :"
        lciFrame3VirBeneficiairesAdressee.Location = New System.Drawing.Point(0, 48)
        lciFrame3VirBeneficiairesAdressee.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirBeneficiairesAdressee.MinSize = New System.Drawing.Size(339, 24)
        lciFrame3VirBeneficiairesAdressee.Name = "lciFrame3VirBeneficiairesAdressee"
        lciFrame3VirBeneficiairesAdressee.Size = New System.Drawing.Size(512, 24)
        lciFrame3VirBeneficiairesAdressee.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirBeneficiairesAdressee.Text = "Adresse :"
        lciFrame3VirBeneficiairesAdressee.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirBeneficiairesNom
        '
        lciFrame3VirBeneficiairesNom.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirBeneficiairesNom.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirBeneficiairesNom.Control = lblFrame3VirBeneficiairesNom
        lciFrame3VirBeneficiairesNom.CustomizationFormText = "Nom ou raison sociale :"
        lciFrame3VirBeneficiairesNom.Location = New System.Drawing.Point(0, 24)
        lciFrame3VirBeneficiairesNom.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirBeneficiairesNom.MinSize = New System.Drawing.Size(339, 24)
        lciFrame3VirBeneficiairesNom.Name = "lciFrame3VirBeneficiairesNom"
        lciFrame3VirBeneficiairesNom.Size = New System.Drawing.Size(512, 24)
        lciFrame3VirBeneficiairesNom.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirBeneficiairesNom.Text = "Nom ou raison sociale :"
        lciFrame3VirBeneficiairesNom.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirBeneficiairesCodeBenef
        '
        lciFrame3VirBeneficiairesCodeBenef.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirBeneficiairesCodeBenef.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirBeneficiairesCodeBenef.Control = lblFrame3VirBeneficiairesCodeBenef
        lciFrame3VirBeneficiairesCodeBenef.CustomizationFormText = "Code bénéficiaire : "
        lciFrame3VirBeneficiairesCodeBenef.Location = New System.Drawing.Point(0, 0)
        lciFrame3VirBeneficiairesCodeBenef.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirBeneficiairesCodeBenef.MinSize = New System.Drawing.Size(339, 24)
        lciFrame3VirBeneficiairesCodeBenef.Name = "lciFrame3VirBeneficiairesCodeBenef"
        lciFrame3VirBeneficiairesCodeBenef.Size = New System.Drawing.Size(512, 24)
        lciFrame3VirBeneficiairesCodeBenef.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirBeneficiairesCodeBenef.Text = "Code bénéficiaire : "
        lciFrame3VirBeneficiairesCodeBenef.TextSize = New System.Drawing.Size(128, 13)
        '
        'esiFrame3VirBeneficiaires1
        '
        esiFrame3VirBeneficiaires1.CustomizationFormText = "esiFrame3VirBeneficiaires1"
        esiFrame3VirBeneficiaires1.Location = New System.Drawing.Point(0, 0)
        esiFrame3VirBeneficiaires1.MaxSize = New System.Drawing.Size(0, 5)
        esiFrame3VirBeneficiaires1.MinSize = New System.Drawing.Size(1, 5)
        esiFrame3VirBeneficiaires1.Name = "esiFrame3VirBeneficiaires1"
        esiFrame3VirBeneficiaires1.Size = New System.Drawing.Size(536, 5)
        esiFrame3VirBeneficiaires1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3VirBeneficiaires1.Text = "esiFrame3VirBeneficiaires1"
        esiFrame3VirBeneficiaires1.TextSize = New System.Drawing.Size(0, 0)
        '
        'pcFrame3VirBeneficiaires
        '
        pcFrame3VirBeneficiaires.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        pcFrame3VirBeneficiaires.Controls.Add(lcFrame3VirBeneficiaires)
        pcFrame3VirBeneficiaires.Dock = System.Windows.Forms.DockStyle.Fill
        pcFrame3VirBeneficiaires.Location = New System.Drawing.Point(0, 0)
        pcFrame3VirBeneficiaires.Name = "pcFrame3VirBeneficiaires"
        pcFrame3VirBeneficiaires.Size = New System.Drawing.Size(1122, 270)
        pcFrame3VirBeneficiaires.TabIndex = 12

        'VIREMENTS
        gfrmMainForm.kpFrame3_22.Controls.Add(pcFrame3VirBeneficiaires)


        'Beneficiaires
        CType(lcFrame3VirBeneficiaires, System.ComponentModel.ISupportInitialize).EndInit()
        lcFrame3VirBeneficiaires.ResumeLayout(False)
        CType(gcFrame3VirBeneficiaires, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lvFrame3VirBeneficiaires, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lvfFrame3VirBeneficiairesLibelleCompte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lvfFrame3VirBeneficiairesRIB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RIIMEVirBeneficiairesFrame3DetailGroupesRattaches, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lvfFrame3VirBeneficiairesGroupes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lvcFrame3VirBeneficiaires, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3VirBeneficiairesGroupesRattaches, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3VirBeneficiaires, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3VirBeneficiaires2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirBeneficiairesGrilleComptes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(siFrame3VirBeneficiaires1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3VirBeneficiairesDetailDuBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirBeneficiairesEMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirBeneficiairesTelephone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirBeneficiairesCpVille, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirBeneficiairesComplement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirBeneficiairesAdressee, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirBeneficiairesNom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirBeneficiairesCodeBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3VirBeneficiaires1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcFrame3VirBeneficiaires, System.ComponentModel.ISupportInitialize).EndInit()
        pcFrame3VirBeneficiaires.ResumeLayout(True)
        'VIREMENTS
        gfrmMainForm.kpFrame3_22.ResumeLayout(True)

    End Sub

End Module
