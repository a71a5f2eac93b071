Partial Class Mainform
    Inherits DevExpress.XtraEditors.XtraForm

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle est modifiable à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Mainform))
        '
        'nbi_TransBoiteEnvoi
        '
        Me.nbi_TransBoiteEnvoi.Name = "nbi_TransBoiteEnvoi"
        Me.nbi_TransBoiteEnvoi.SmallImage = CType(resources.GetObject("nbi_TransBoiteEnvoi.SmallImage"), System.Drawing.Image)

        '
        'nbi_TransServeurs
        '
        Me.nbi_TransServeurs.Caption = "Serveurs"
        Me.nbi_TransServeurs.LargeImage = CType(resources.GetObject("nbi_TransServeurs.LargeImage"), System.Drawing.Image)
        Me.nbi_TransServeurs.Name = "nbi_TransServeurs"
        Me.nbi_TransServeurs.SmallImage = CType(resources.GetObject("nbi_TransServeurs.SmallImage"), System.Drawing.Image)

        '
        'nbi_TransOperations
        '
        Me.nbi_TransOperations.Caption = "Opérations"
        Me.nbi_TransOperations.LargeImage = CType(resources.GetObject("nbi_TransOperations.LargeImage"), System.Drawing.Image)
        Me.nbi_TransOperations.Name = "nbi_TransOperations"
        Me.nbi_TransOperations.SmallImage = CType(resources.GetObject("nbi_TransOperations.SmallImage"), System.Drawing.Image)

        '
        'nbi_TransScenario
        '
        Me.nbi_TransScenario.Caption = "Scénario"
        Me.nbi_TransScenario.LargeImage = CType(resources.GetObject("nbi_TransScenario.LargeImage"), System.Drawing.Image)
        Me.nbi_TransScenario.Name = "nbi_TransScenario"
        Me.nbi_TransScenario.SmallImage = CType(resources.GetObject("nbi_TransScenario.SmallImage"), System.Drawing.Image)

        '
        'nbi_TransJournalAction
        '
        Me.nbi_TransJournalAction.Caption = "Journal des actions"
        Me.nbi_TransJournalAction.LargeImage = CType(resources.GetObject("nbi_TransJournalAction.LargeImage"), System.Drawing.Image)
        Me.nbi_TransJournalAction.Name = "nbi_TransJournalAction"
        Me.nbi_TransJournalAction.SmallImage = CType(resources.GetObject("nbi_TransJournalAction.SmallImage"), System.Drawing.Image)

        '
        'nbi_TransJournalTransmission
        '
        Me.nbi_TransJournalTransmission.Caption = "Journal des télétransmissions"
        Me.nbi_TransJournalTransmission.Name = "nbi_TransJournalTransmission"
        Me.nbi_TransJournalTransmission.SmallImage = My.Resources.Resources.news

        '
        'nbgPARAPH
        '
        Me.nbgPARAPH.Caption = "Parapheur"
        Me.nbgPARAPH.GroupCaptionUseImage = DevExpress.XtraNavBar.NavBarImage.Small
        Me.nbgPARAPH.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.nbi_ParaphFichiersEnAttente), New DevExpress.XtraNavBar.NavBarItemLink(Me.nbi_ParaphHistorique)})
        Me.nbgPARAPH.LargeImage = My.Resources.Resources.rubberstamp24x24
        Me.nbgPARAPH.Name = "nbgPARAPH"
        Me.nbgPARAPH.SelectedLinkIndex = 0
        Me.nbgPARAPH.SmallImage = My.Resources.Resources.rubberstamp16x16

        '
        'nbi_ParaphFichiersEnAttente
        '
        Me.nbi_ParaphFichiersEnAttente.Caption = "Fichiers en attente de signature"
        Me.nbi_ParaphFichiersEnAttente.LargeImage = My.Resources.Resources.rubberstamp24x24
        Me.nbi_ParaphFichiersEnAttente.Name = "nbi_ParaphFichiersEnAttente"
        Me.nbi_ParaphFichiersEnAttente.SmallImage = My.Resources.Resources.rubberstamp16x16

        '
        'nbi_ParaphHistorique
        '
        Me.nbi_ParaphHistorique.Caption = "Historique"
        Me.nbi_ParaphHistorique.LargeImage = My.Resources.Resources.folder_closed
        Me.nbi_ParaphHistorique.Name = "nbi_ParaphHistorique"
        Me.nbi_ParaphHistorique.SmallImage = My.Resources.Resources.folder_closed

        '
        'nbcSocieteFrame1
        '
        Me.nbcSocieteFrame1.ActiveGroup = Me.nbgComboSoc
        Me.nbcSocieteFrame1.ContentButtonHint = Nothing
        Me.nbcSocieteFrame1.Controls.Add(Me.nbgccSociete)
        Me.nbcSocieteFrame1.Dock = System.Windows.Forms.DockStyle.Top
        Me.nbcSocieteFrame1.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.nbgComboSoc})
        Me.nbcSocieteFrame1.HideGroupCaptions = True
        Me.nbcSocieteFrame1.LayoutVersion = "1"
        Me.nbcSocieteFrame1.Location = New System.Drawing.Point(0, 0)
        Me.nbcSocieteFrame1.Margin = New System.Windows.Forms.Padding(0)
        Me.nbcSocieteFrame1.Name = "nbcSocieteFrame1"
        Me.nbcSocieteFrame1.NavigationPaneGroupClientHeight = 10
        Me.nbcSocieteFrame1.NavigationPaneOverflowPanelUseSmallImages = False
        Me.nbcSocieteFrame1.OptionsNavPane.ExpandedWidth = 182
        Me.nbcSocieteFrame1.OptionsNavPane.ShowOverflowPanel = False
        Me.nbcSocieteFrame1.OptionsNavPane.ShowSplitter = False
        Me.nbcSocieteFrame1.PaintStyleKind = DevExpress.XtraNavBar.NavBarViewKind.NavigationPane
        Me.nbcSocieteFrame1.ShowGroupHint = False
        Me.nbcSocieteFrame1.ShowLinkHint = False
        Me.nbcSocieteFrame1.Size = New System.Drawing.Size(200, 75)
        Me.nbcSocieteFrame1.StoreDefaultPaintStyleName = True
        Me.nbcSocieteFrame1.TabIndex = 7
        Me.nbcSocieteFrame1.Text = "Société1"
        '
        'nbgComboSoc
        '
        Me.nbgComboSoc.Caption = "Société"
        Me.nbgComboSoc.ControlContainer = Me.nbgccSociete
        Me.nbgComboSoc.Expanded = True
        Me.nbgComboSoc.GroupClientHeight = 50
        Me.nbgComboSoc.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.nbgComboSoc.Name = "nbgComboSoc"
        Me.nbgComboSoc.NavigationPaneVisible = False
        '
        'nbgccSociete
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.nbgccSociete, DevExpress.Utils.DefaultBoolean.[Default])
        Me.nbgccSociete.Controls.Add(Me.lcFrame1ComboSoc)
        Me.nbgccSociete.Margin = New System.Windows.Forms.Padding(0)
        Me.nbgccSociete.Name = "nbgccSociete"
        Me.nbgccSociete.Size = New System.Drawing.Size(196, 51)
        Me.nbgccSociete.TabIndex = 0

        '
        'lcFrame1ComboSoc
        '
        Me.lcFrame1ComboSoc.AutoScroll = False
        Me.lcFrame1ComboSoc.Controls.Add(Me.PanelFrame1ComboSoc)
        Me.lcFrame1ComboSoc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcFrame1ComboSoc.Location = New System.Drawing.Point(0, 0)
        Me.lcFrame1ComboSoc.Margin = New System.Windows.Forms.Padding(0)
        Me.lcFrame1ComboSoc.Name = "lcFrame1ComboSoc"
        Me.lcFrame1ComboSoc.Root = Me.lcgFrame1ComboSoc
        Me.lcFrame1ComboSoc.Size = New System.Drawing.Size(196, 51)
        Me.lcFrame1ComboSoc.TabIndex = 0
        Me.lcFrame1ComboSoc.Text = "LayoutControl6"
        '
        'PanelFrame1ComboSoc
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.PanelFrame1ComboSoc, DevExpress.Utils.DefaultBoolean.[Default])
        Me.PanelFrame1ComboSoc.Controls.Add(Me.kcbFrame1ToutesSocietes)
        Me.PanelFrame1ComboSoc.Controls.Add(Me.kcbFrame1Societes)
        Me.PanelFrame1ComboSoc.Location = New System.Drawing.Point(0, 10)
        Me.PanelFrame1ComboSoc.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelFrame1ComboSoc.Name = "PanelFrame1ComboSoc"
        Me.PanelFrame1ComboSoc.Padding = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.PanelFrame1ComboSoc.Size = New System.Drawing.Size(196, 31)
        Me.PanelFrame1ComboSoc.TabIndex = 4

        '
        'kcbFrame1ToutesSocietes
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kcbFrame1ToutesSocietes, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kcbFrame1ToutesSocietes.AlwaysActive = False
        Me.kcbFrame1ToutesSocietes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.kcbFrame1ToutesSocietes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.kcbFrame1ToutesSocietes.DropDownWidth = 121
        Me.kcbFrame1ToutesSocietes.Enabled = False
        Me.kcbFrame1ToutesSocietes.InputControlStyle = ComponentFactory.Krypton.Toolkit.InputControlStyle.Ribbon
        Me.kcbFrame1ToutesSocietes.Items.AddRange(New Object() {"Toutes sociétés"})
        Me.kcbFrame1ToutesSocietes.Location = New System.Drawing.Point(3, 0)
        Me.kcbFrame1ToutesSocietes.Name = "kcbFrame1ToutesSocietes"
        Me.kcbFrame1ToutesSocietes.Size = New System.Drawing.Size(190, 22)
        Me.kcbFrame1ToutesSocietes.StateCommon.ComboBox.Content.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.kcbFrame1ToutesSocietes.StateCommon.Item.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.kcbFrame1ToutesSocietes.TabIndex = 2
        Me.kcbFrame1ToutesSocietes.Text = "Toutes sociétés"
        Me.kcbFrame1ToutesSocietes.Visible = False
        '
        'kcbFrame1Societes
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kcbFrame1Societes, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kcbFrame1Societes.AlwaysActive = False
        Me.kcbFrame1Societes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.kcbFrame1Societes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.kcbFrame1Societes.DropDownWidth = 121
        Me.kcbFrame1Societes.InputControlStyle = ComponentFactory.Krypton.Toolkit.InputControlStyle.Ribbon
        Me.kcbFrame1Societes.Location = New System.Drawing.Point(3, 0)
        Me.kcbFrame1Societes.Name = "kcbFrame1Societes"
        Me.kcbFrame1Societes.Size = New System.Drawing.Size(190, 22)
        Me.kcbFrame1Societes.StateCommon.ComboBox.Content.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.kcbFrame1Societes.StateCommon.Item.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.kcbFrame1Societes.TabIndex = 3
        Me.DefaultToolTipController1.SetToolTipIconType(Me.kcbFrame1Societes, DevExpress.Utils.ToolTipIconType.None)
        '
        'lcgFrame1ComboSoc
        '
        Me.lcgFrame1ComboSoc.CustomizationFormText = "Root"
        Me.lcgFrame1ComboSoc.GroupBordersVisible = False
        Me.lcgFrame1ComboSoc.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.espFrame1ComboSoc1, Me.espFrame1ComboSoc2, Me.lcikcbFrame1})
        Me.lcgFrame1ComboSoc.Location = New System.Drawing.Point(0, 0)
        Me.lcgFrame1ComboSoc.Name = "Root"
        Me.lcgFrame1ComboSoc.Size = New System.Drawing.Size(196, 51)
        Me.lcgFrame1ComboSoc.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgFrame1ComboSoc.Text = "Root"
        Me.lcgFrame1ComboSoc.TextVisible = False
        '
        'espFrame1ComboSoc1
        '
        Me.espFrame1ComboSoc1.CustomizationFormText = "esiSearchPortEnAttente43"
        Me.espFrame1ComboSoc1.Location = New System.Drawing.Point(0, 0)
        Me.espFrame1ComboSoc1.Name = "espFrame1ComboSoc1"
        Me.espFrame1ComboSoc1.Size = New System.Drawing.Size(196, 10)
        Me.espFrame1ComboSoc1.Text = "espFrame1ComboSoc1"
        Me.espFrame1ComboSoc1.TextSize = New System.Drawing.Size(0, 0)
        '
        'espFrame1ComboSoc2
        '
        Me.espFrame1ComboSoc2.CustomizationFormText = "espFrame1ComboSoc2"
        Me.espFrame1ComboSoc2.Location = New System.Drawing.Point(0, 41)
        Me.espFrame1ComboSoc2.Name = "espFrame1ComboSoc2"
        Me.espFrame1ComboSoc2.Size = New System.Drawing.Size(196, 10)
        Me.espFrame1ComboSoc2.Text = "espFrame1ComboSoc2"
        Me.espFrame1ComboSoc2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcikcbFrame1
        '
        Me.lcikcbFrame1.Control = Me.PanelFrame1ComboSoc
        Me.lcikcbFrame1.CustomizationFormText = "lcikcbFrame1"
        Me.lcikcbFrame1.Location = New System.Drawing.Point(0, 10)
        Me.lcikcbFrame1.MaxSize = New System.Drawing.Size(0, 31)
        Me.lcikcbFrame1.MinSize = New System.Drawing.Size(111, 31)
        Me.lcikcbFrame1.Name = "lcikcbFrame1"
        Me.lcikcbFrame1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcikcbFrame1.Size = New System.Drawing.Size(196, 31)
        Me.lcikcbFrame1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lcikcbFrame1.Text = "lcikcbFrame1"
        Me.lcikcbFrame1.TextSize = New System.Drawing.Size(0, 0)
        Me.lcikcbFrame1.TextToControlDistance = 0
        Me.lcikcbFrame1.TextVisible = False

        '
        'SplitContainerControl2
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.SplitContainerControl2, DevExpress.Utils.DefaultBoolean.[Default])
        Me.SplitContainerControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl2.Horizontal = False
        Me.SplitContainerControl2.Location = New System.Drawing.Point(0, 27)
        Me.SplitContainerControl2.Name = "SplitContainerControl2"
        '
        'SplitContainerControl2.Panel1
        '
        Me.SplitContainerControl2.Panel1.Controls.Add(Me.knFrame2)
        Me.SplitContainerControl2.Panel1.Controls.Add(Me.PanelRecherche)
        Me.SplitContainerControl2.Panel1.Controls.Add(Me.PanelSelection)
        Me.SplitContainerControl2.Panel1.MinSize = 190
        Me.SplitContainerControl2.Panel1.Text = "Panel1"
        '
        'SplitContainerControl2.Panel2
        '
        Me.SplitContainerControl2.Panel2.Controls.Add(Me.knFrame3)
        Me.SplitContainerControl2.Panel2.MinSize = 100
        Me.SplitContainerControl2.Panel2.Text = "Panel2"
        Me.SplitContainerControl2.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Panel1
        Me.SplitContainerControl2.Size = New System.Drawing.Size(1043, 722)
        Me.SplitContainerControl2.SplitterPosition = 641
        Me.SplitContainerControl2.TabIndex = 6
        Me.SplitContainerControl2.Text = "SplitContainerControl2"
        '
        'knFrame2
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.knFrame2, DevExpress.Utils.DefaultBoolean.[Default])
        Me.knFrame2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.knFrame2.Button.ButtonDisplayLogic = ComponentFactory.Krypton.Navigator.ButtonDisplayLogic.Context
        Me.knFrame2.Button.CloseButtonAction = ComponentFactory.Krypton.Navigator.CloseButtonAction.None
        Me.knFrame2.Button.CloseButtonDisplay = ComponentFactory.Krypton.Navigator.ButtonDisplay.Hide
        Me.knFrame2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.knFrame2.Location = New System.Drawing.Point(0, 96)
        Me.knFrame2.Margin = New System.Windows.Forms.Padding(0)
        Me.knFrame2.Name = "knFrame2"
        Me.knFrame2.NavigatorMode = ComponentFactory.Krypton.Navigator.NavigatorMode.HeaderBarCheckButtonGroup
        Me.knFrame2.PageBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.HeaderForm
        Me.knFrame2.Pages.AddRange(New ComponentFactory.Krypton.Navigator.KryptonPage() {Me.kpFrame2_9, Me.kpFrame2_11, Me.kpFrame2_12, Me.kpFrame2_15, Me.kpFrame2_131, Me.kpFrame2_132, Me.kpFrame2_14, Me.kpFrame2_21, Me.kpFrame2_22, Me.kpFrame2_23, Me.kpFrame2_24, Me.kpFrame2_25, Me.kpFrame2_26, Me.kpFrame2_31, Me.kpFrame2_32, Me.kpFrame2_33, Me.kpFrame2_34, Me.kpFrame2_35, Me.kpFrame2_36, Me.kpFrame2_37, Me.kpFrame2_81, Me.kpFrame2_82, Me.kpFrame2_83, Me.kpFrame2_84, Me.kpFrame2_88, Me.kpFrame2_85, Me.kpFrame2_86, Me.kpFrame2_87, Me.kpFrame2_RFT1, Me.kpFrame2_RFT2, Me.kpFrame2_RFT3, Me.kpFrame2_RFT4, Me.kpFrame2_RFT5, Me.kpFrame2_RFT6, Me.kpFrame2_RFT7, Me.kpFrame2_RFT8, Me.kpFrame2_41, Me.kpFrame2_42, Me.kpFrame2_43, Me.kpFrame2_44, Me.kpFrame2_45, Me.kpFrame2_46, Me.kpFrame2_47, Me.kpFrame2_SCT1, Me.kpFrame2_SCT2, Me.kpFrame2_SCT3, Me.kpFrame2_SCT4, Me.kpFrame2_SCT5, Me.kpFrame2_SCT6, Me.kpFrame2_SCT7, Me.kpFrame2_SDD1, Me.kpFrame2_SDD2, Me.kpFrame2_SDD3, Me.kpFrame2_SDD4, Me.kpFrame2_SDD5, Me.kpFrame2_SDD6, Me.kpFrame2_SDD7, Me.kpFrame2_SDD8, Me.kpFrame2_SDD9, Me.kpFrame2_51, Me.kpFrame2_52, Me.kpFrame2_53, Me.kpFrame2_54, Me.kpFrame2_55, Me.kpFrame2_56, Me.kpFrame2_57, Me.kpFrame2_61, Me.kpFrame2_62, Me.kpFrame2_63, Me.kpFrame2_64, Me.kpFrame2_65, Me.kpFrame2_72, Me.kpFrame2_73, Me.kpFrame2_PARAPH1, Me.kpFrame2_PARAPH2, Me.kpFrame2_TRESORAPPRO, Me.kpFrame2_TRESOGROUPECOMPTE, Me.kpFrame2_TRESOVIREQUI, Me.kpFrame2_TRESOHISTOVIREQUI, Me.kpFrame2_74, Me.kpFrame2_TRESOPLACEMENT, Me.kpFrame2_TRESOHISTOPLACEMENT, Me.kpFrame2_66, Me.kpFrame2_B2B1, Me.kpFrame2_B2B2, Me.kpFrame2_B2B3, Me.kpFrame2_B2B4, Me.kpFrame2_B2B5, Me.kpFrame2_B2B6, Me.kpFrame2_B2B7, Me.kpFrame2_B2B8, Me.kpFrame2_B2B9, Me.kpFrame2_SMR1, Me.kpFrame2_SMR2, Me.kpFrame2_SMR3, Me.kpFrame2_SMR4, Me.kpFrame2_SMR5, Me.kpFrame2_SMR6, Me.kpFrame2_SMR7, Me.kpFrame2_SMR8, Me.kpFrame2_SMR9})
        Me.knFrame2.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Blue
        Me.knFrame2.SelectedIndex = 0
        Me.knFrame2.Size = New System.Drawing.Size(1043, 626)
        Me.knFrame2.StateCommon.HeaderGroup.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom
        Me.knFrame2.StateNormal.HeaderGroup.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom
        Me.knFrame2.TabIndex = 1
        Me.knFrame2.Text = "Frame2"
        '
        'kpFrame2_9
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_9, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_9.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_9.Controls.Add(Me.PanelFrame2Demarrage)
        Me.kpFrame2_9.Flags = 65534
        Me.kpFrame2_9.LastVisibleSet = True
        Me.kpFrame2_9.Margin = New System.Windows.Forms.Padding(0)
        Me.kpFrame2_9.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_9.Name = "kpFrame2_9"
        Me.kpFrame2_9.Size = New System.Drawing.Size(1043, 593)
        Me.kpFrame2_9.Text = "Demarrage"
        Me.kpFrame2_9.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_9.UniqueName = "7B3A3F891C194AC47B3A3F891C194AC4"
        '
        'PanelFrame2Demarrage
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.PanelFrame2Demarrage, DevExpress.Utils.DefaultBoolean.[Default])
        Me.PanelFrame2Demarrage.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelFrame2Demarrage.Controls.Add(Me.lcFrame2Demarrage)
        Me.PanelFrame2Demarrage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelFrame2Demarrage.Location = New System.Drawing.Point(0, 0)
        Me.PanelFrame2Demarrage.Name = "PanelFrame2Demarrage"
        Me.PanelFrame2Demarrage.Size = New System.Drawing.Size(1043, 593)
        Me.PanelFrame2Demarrage.TabIndex = 1
        '
        'lcFrame2Demarrage
        '
        Me.lcFrame2Demarrage.Controls.Add(Me.nbcFrame2Demarrage)
        Me.lcFrame2Demarrage.Controls.Add(Me.pcFrame2DemarrageCoteGaucheLogos)
        Me.lcFrame2Demarrage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcFrame2Demarrage.Location = New System.Drawing.Point(0, 0)
        Me.lcFrame2Demarrage.Name = "lcFrame2Demarrage"
        Me.lcFrame2Demarrage.Root = Me.lcgFrame2Demarrage
        Me.lcFrame2Demarrage.Size = New System.Drawing.Size(1043, 593)
        Me.lcFrame2Demarrage.TabIndex = 0
        Me.lcFrame2Demarrage.Text = "lcFrame2Demarrage"
        '
        'nbcFrame2Demarrage
        '
        Me.nbcFrame2Demarrage.ActiveGroup = Me.nbgFrame2DemarrageSuiteEntreprise
        Me.nbcFrame2Demarrage.BackColor = System.Drawing.Color.Transparent
        Me.nbcFrame2Demarrage.ContentButtonHint = Nothing
        Me.nbcFrame2Demarrage.Controls.Add(Me.NavBarGroupControlContainer1)
        Me.nbcFrame2Demarrage.Controls.Add(Me.NavBarGroupControlContainer3)
        Me.nbcFrame2Demarrage.Controls.Add(Me.NavBarGroupControlContainer4)
        Me.nbcFrame2Demarrage.Controls.Add(Me.NavBarGroupControlContainer5)
        Me.nbcFrame2Demarrage.Controls.Add(Me.NavBarGroupControlContainer6)
        Me.nbcFrame2Demarrage.Controls.Add(Me.NavBarGroupControlContainer7)
        Me.nbcFrame2Demarrage.ExplorerBarGroupInterval = 10
        Me.nbcFrame2Demarrage.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.nbgFrame2DemarrageSuiteEntreprise, Me.nbgFrame2DemarrageSauvegarde, Me.nbgFrame2DemarrageContactBanque, Me.nbgFrame2DemarrageMessages, Me.nbgFrame2DemarrageIntervention, Me.nbgFrame2DemarrageServices})
        Me.nbcFrame2Demarrage.LayoutVersion = "1"
        Me.nbcFrame2Demarrage.Location = New System.Drawing.Point(177, 2)
        Me.nbcFrame2Demarrage.Name = "nbcFrame2Demarrage"
        Me.nbcFrame2Demarrage.OptionsNavPane.ExpandedWidth = 917
        Me.nbcFrame2Demarrage.Size = New System.Drawing.Size(844, 569)
        Me.nbcFrame2Demarrage.SkinExplorerBarViewScrollStyle = DevExpress.XtraNavBar.SkinExplorerBarViewScrollStyle.ScrollBar
        Me.nbcFrame2Demarrage.StoreDefaultPaintStyleName = True
        Me.nbcFrame2Demarrage.TabIndex = 4
        Me.nbcFrame2Demarrage.Text = "NavBarControl1"
        '
        'nbgFrame2DemarrageSuiteEntreprise
        '
        Me.nbgFrame2DemarrageSuiteEntreprise.Caption = "Suite Entreprise"
        Me.nbgFrame2DemarrageSuiteEntreprise.ControlContainer = Me.NavBarGroupControlContainer3
        Me.nbgFrame2DemarrageSuiteEntreprise.GroupCaptionUseImage = DevExpress.XtraNavBar.NavBarImage.Large
        Me.nbgFrame2DemarrageSuiteEntreprise.GroupClientHeight = 81
        Me.nbgFrame2DemarrageSuiteEntreprise.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.nbgFrame2DemarrageSuiteEntreprise.LargeImage = My.Resources.Resources.box_software_32_32
        Me.nbgFrame2DemarrageSuiteEntreprise.Name = "nbgFrame2DemarrageSuiteEntreprise"
        '
        'NavBarGroupControlContainer3
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.NavBarGroupControlContainer3, DevExpress.Utils.DefaultBoolean.[Default])
        Me.NavBarGroupControlContainer3.Controls.Add(Me.lcFrame2DemarrageSuiteEntreprise)
        Me.NavBarGroupControlContainer3.Name = "NavBarGroupControlContainer3"
        Me.NavBarGroupControlContainer3.Size = New System.Drawing.Size(840, 79)
        Me.NavBarGroupControlContainer3.TabIndex = 1
        '
        'lcFrame2DemarrageSuiteEntreprise
        '
        Me.lcFrame2DemarrageSuiteEntreprise.Controls.Add(Me.hleFrame2DemarrageLienDetailMAJ)
        Me.lcFrame2DemarrageSuiteEntreprise.Controls.Add(Me.meFrame2DemarrageSuiteEntreprise)
        Me.lcFrame2DemarrageSuiteEntreprise.Controls.Add(Me.sbFrame2DemarrageTurboUpdate)
        Me.lcFrame2DemarrageSuiteEntreprise.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcFrame2DemarrageSuiteEntreprise.Location = New System.Drawing.Point(0, 0)
        Me.lcFrame2DemarrageSuiteEntreprise.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.lcFrame2DemarrageSuiteEntreprise.LookAndFeel.UseDefaultLookAndFeel = False
        Me.lcFrame2DemarrageSuiteEntreprise.Name = "lcFrame2DemarrageSuiteEntreprise"
        Me.lcFrame2DemarrageSuiteEntreprise.Root = Me.lcgFrame2DemarrageSuiteEntreprise
        Me.lcFrame2DemarrageSuiteEntreprise.Size = New System.Drawing.Size(840, 79)
        Me.lcFrame2DemarrageSuiteEntreprise.TabIndex = 0
        Me.lcFrame2DemarrageSuiteEntreprise.Text = "lcFrame2DemarrageSuiteEntreprise"
        '
        'hleFrame2DemarrageLienDetailMAJ
        '
        Me.hleFrame2DemarrageLienDetailMAJ.EditValue = "Liste des mises à jours..."
        Me.hleFrame2DemarrageLienDetailMAJ.Location = New System.Drawing.Point(712, 5)
        Me.hleFrame2DemarrageLienDetailMAJ.Name = "hleFrame2DemarrageLienDetailMAJ"
        Me.hleFrame2DemarrageLienDetailMAJ.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.hleFrame2DemarrageLienDetailMAJ.Size = New System.Drawing.Size(123, 18)
        Me.hleFrame2DemarrageLienDetailMAJ.StyleController = Me.lcFrame2DemarrageSuiteEntreprise
        Me.hleFrame2DemarrageLienDetailMAJ.TabIndex = 6
        Me.hleFrame2DemarrageLienDetailMAJ.Visible = False
        '
        'meFrame2DemarrageSuiteEntreprise
        '
        Me.meFrame2DemarrageSuiteEntreprise.EditValue = ""
        Me.meFrame2DemarrageSuiteEntreprise.Location = New System.Drawing.Point(35, 5)
        Me.meFrame2DemarrageSuiteEntreprise.Name = "meFrame2DemarrageSuiteEntreprise"
        Me.meFrame2DemarrageSuiteEntreprise.Properties.AllowFocused = False
        Me.meFrame2DemarrageSuiteEntreprise.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.meFrame2DemarrageSuiteEntreprise.Properties.Appearance.Options.UseBackColor = True
        Me.meFrame2DemarrageSuiteEntreprise.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.meFrame2DemarrageSuiteEntreprise.Properties.ReadOnly = True
        Me.meFrame2DemarrageSuiteEntreprise.Properties.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.meFrame2DemarrageSuiteEntreprise.Size = New System.Drawing.Size(667, 69)
        Me.meFrame2DemarrageSuiteEntreprise.StyleController = Me.lcFrame2DemarrageSuiteEntreprise
        Me.meFrame2DemarrageSuiteEntreprise.TabIndex = 5
        '
        'sbFrame2DemarrageTurboUpdate
        '
        Me.sbFrame2DemarrageTurboUpdate.Image = My.Resources.Resources.modem_earth
        Me.sbFrame2DemarrageTurboUpdate.Location = New System.Drawing.Point(712, 42)
        Me.sbFrame2DemarrageTurboUpdate.Name = "sbFrame2DemarrageTurboUpdate"
        Me.sbFrame2DemarrageTurboUpdate.Size = New System.Drawing.Size(123, 32)
        Me.sbFrame2DemarrageTurboUpdate.StyleController = Me.lcFrame2DemarrageSuiteEntreprise
        Me.sbFrame2DemarrageTurboUpdate.TabIndex = 4
        Me.sbFrame2DemarrageTurboUpdate.Text = "Mise à jour"
        '
        'lcgFrame2DemarrageSuiteEntreprise
        '
        Me.lcgFrame2DemarrageSuiteEntreprise.AppearanceGroup.BackColor = System.Drawing.Color.White
        Me.lcgFrame2DemarrageSuiteEntreprise.AppearanceGroup.Options.UseBackColor = True
        Me.lcgFrame2DemarrageSuiteEntreprise.CustomizationFormText = "Root"
        Me.lcgFrame2DemarrageSuiteEntreprise.GroupBordersVisible = False
        Me.lcgFrame2DemarrageSuiteEntreprise.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciFrame2DemarrageSuiteEntrepriseBouttonTurboUpdate, Me.lciFrame2DemarrageSuiteEntrepriseMemoEdit, Me.lciFrame2DemarrageSuiteEntrepriseLienMAJ})
        Me.lcgFrame2DemarrageSuiteEntreprise.Location = New System.Drawing.Point(0, 0)
        Me.lcgFrame2DemarrageSuiteEntreprise.Name = "Root"
        Me.lcgFrame2DemarrageSuiteEntreprise.OptionsItemText.TextToControlDistance = 5
        Me.lcgFrame2DemarrageSuiteEntreprise.Size = New System.Drawing.Size(840, 79)
        Me.lcgFrame2DemarrageSuiteEntreprise.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgFrame2DemarrageSuiteEntreprise.Text = "Root"
        Me.lcgFrame2DemarrageSuiteEntreprise.TextVisible = False
        '
        'lciFrame2DemarrageSuiteEntrepriseBouttonTurboUpdate
        '
        Me.lciFrame2DemarrageSuiteEntrepriseBouttonTurboUpdate.Control = Me.sbFrame2DemarrageTurboUpdate
        Me.lciFrame2DemarrageSuiteEntrepriseBouttonTurboUpdate.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.lciFrame2DemarrageSuiteEntrepriseBouttonTurboUpdate.CustomizationFormText = "lciFrame2DemarrageSuiteEntrepriseBouttonTurboUpdate"
        Me.lciFrame2DemarrageSuiteEntrepriseBouttonTurboUpdate.Location = New System.Drawing.Point(707, 37)
        Me.lciFrame2DemarrageSuiteEntrepriseBouttonTurboUpdate.MaxSize = New System.Drawing.Size(133, 0)
        Me.lciFrame2DemarrageSuiteEntrepriseBouttonTurboUpdate.MinSize = New System.Drawing.Size(133, 32)
        Me.lciFrame2DemarrageSuiteEntrepriseBouttonTurboUpdate.Name = "lciFrame2DemarrageSuiteEntrepriseBouttonTurboUpdate"
        Me.lciFrame2DemarrageSuiteEntrepriseBouttonTurboUpdate.Size = New System.Drawing.Size(133, 42)
        Me.lciFrame2DemarrageSuiteEntrepriseBouttonTurboUpdate.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciFrame2DemarrageSuiteEntrepriseBouttonTurboUpdate.Text = "lciFrame2DemarrageSuiteEntrepriseBouttonTurboUpdate"
        Me.lciFrame2DemarrageSuiteEntrepriseBouttonTurboUpdate.TextSize = New System.Drawing.Size(0, 0)
        Me.lciFrame2DemarrageSuiteEntrepriseBouttonTurboUpdate.TextToControlDistance = 0
        Me.lciFrame2DemarrageSuiteEntrepriseBouttonTurboUpdate.TextVisible = False
        '
        'lciFrame2DemarrageSuiteEntrepriseMemoEdit
        '
        Me.lciFrame2DemarrageSuiteEntrepriseMemoEdit.Control = Me.meFrame2DemarrageSuiteEntreprise
        Me.lciFrame2DemarrageSuiteEntrepriseMemoEdit.CustomizationFormText = "lciFrame2DemarrageSuiteEntrepriseMemoEdit"
        Me.lciFrame2DemarrageSuiteEntrepriseMemoEdit.Location = New System.Drawing.Point(0, 0)
        Me.lciFrame2DemarrageSuiteEntrepriseMemoEdit.MinSize = New System.Drawing.Size(21, 27)
        Me.lciFrame2DemarrageSuiteEntrepriseMemoEdit.Name = "lciFrame2DemarrageSuiteEntrepriseMemoEdit"
        Me.lciFrame2DemarrageSuiteEntrepriseMemoEdit.Size = New System.Drawing.Size(707, 79)
        Me.lciFrame2DemarrageSuiteEntrepriseMemoEdit.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciFrame2DemarrageSuiteEntrepriseMemoEdit.Spacing = New DevExpress.XtraLayout.Utils.Padding(30, 0, 0, 0)
        Me.lciFrame2DemarrageSuiteEntrepriseMemoEdit.Text = "lciFrame2DemarrageSuiteEntrepriseMemoEdit"
        Me.lciFrame2DemarrageSuiteEntrepriseMemoEdit.TextSize = New System.Drawing.Size(0, 0)
        Me.lciFrame2DemarrageSuiteEntrepriseMemoEdit.TextToControlDistance = 0
        Me.lciFrame2DemarrageSuiteEntrepriseMemoEdit.TextVisible = False
        '
        'lciFrame2DemarrageSuiteEntrepriseLienMAJ
        '
        Me.lciFrame2DemarrageSuiteEntrepriseLienMAJ.Control = Me.hleFrame2DemarrageLienDetailMAJ
        Me.lciFrame2DemarrageSuiteEntrepriseLienMAJ.CustomizationFormText = "lciFrame2DemarrageSuiteEntrepriseLienMAJ"
        Me.lciFrame2DemarrageSuiteEntrepriseLienMAJ.Location = New System.Drawing.Point(707, 0)
        Me.lciFrame2DemarrageSuiteEntrepriseLienMAJ.MaxSize = New System.Drawing.Size(133, 0)
        Me.lciFrame2DemarrageSuiteEntrepriseLienMAJ.MinSize = New System.Drawing.Size(133, 28)
        Me.lciFrame2DemarrageSuiteEntrepriseLienMAJ.Name = "lciFrame2DemarrageSuiteEntrepriseLienMAJ"
        Me.lciFrame2DemarrageSuiteEntrepriseLienMAJ.Size = New System.Drawing.Size(133, 37)
        Me.lciFrame2DemarrageSuiteEntrepriseLienMAJ.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciFrame2DemarrageSuiteEntrepriseLienMAJ.Text = "lciFrame2DemarrageSuiteEntrepriseLienMAJ"
        Me.lciFrame2DemarrageSuiteEntrepriseLienMAJ.TextSize = New System.Drawing.Size(0, 0)
        Me.lciFrame2DemarrageSuiteEntrepriseLienMAJ.TextToControlDistance = 0
        Me.lciFrame2DemarrageSuiteEntrepriseLienMAJ.TextVisible = False
        '
        'NavBarGroupControlContainer1
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.NavBarGroupControlContainer1, DevExpress.Utils.DefaultBoolean.[Default])
        Me.NavBarGroupControlContainer1.Controls.Add(Me.lcFrame2DemarrageSauvegarde)
        Me.NavBarGroupControlContainer1.Name = "NavBarGroupControlContainer1"
        Me.NavBarGroupControlContainer1.Size = New System.Drawing.Size(840, 79)
        Me.NavBarGroupControlContainer1.TabIndex = 0
        '
        'lcFrame2DemarrageSauvegarde
        '
        Me.lcFrame2DemarrageSauvegarde.Controls.Add(Me.meFrame2DemarrageSauvegarde)
        Me.lcFrame2DemarrageSauvegarde.Controls.Add(Me.sbFrame2DemarrageSauvegarde)
        Me.lcFrame2DemarrageSauvegarde.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcFrame2DemarrageSauvegarde.Location = New System.Drawing.Point(0, 0)
        Me.lcFrame2DemarrageSauvegarde.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.lcFrame2DemarrageSauvegarde.LookAndFeel.UseDefaultLookAndFeel = False
        Me.lcFrame2DemarrageSauvegarde.Name = "lcFrame2DemarrageSauvegarde"
        Me.lcFrame2DemarrageSauvegarde.Root = Me.lcgFrame2DemarrageSauvegarde
        Me.lcFrame2DemarrageSauvegarde.Size = New System.Drawing.Size(840, 79)
        Me.lcFrame2DemarrageSauvegarde.TabIndex = 0
        Me.lcFrame2DemarrageSauvegarde.Text = "lcFrame2DemarrageSauvegarde"
        '
        'meFrame2DemarrageSauvegarde
        '
        Me.meFrame2DemarrageSauvegarde.Location = New System.Drawing.Point(35, 5)
        Me.meFrame2DemarrageSauvegarde.Name = "meFrame2DemarrageSauvegarde"
        Me.meFrame2DemarrageSauvegarde.Properties.AllowFocused = False
        Me.meFrame2DemarrageSauvegarde.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.meFrame2DemarrageSauvegarde.Properties.Appearance.Options.UseBackColor = True
        Me.meFrame2DemarrageSauvegarde.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.meFrame2DemarrageSauvegarde.Properties.ReadOnly = True
        Me.meFrame2DemarrageSauvegarde.Properties.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.meFrame2DemarrageSauvegarde.Size = New System.Drawing.Size(679, 69)
        Me.meFrame2DemarrageSauvegarde.StyleController = Me.lcFrame2DemarrageSauvegarde
        Me.meFrame2DemarrageSauvegarde.TabIndex = 5
        '
        'sbFrame2DemarrageSauvegarde
        '
        Me.sbFrame2DemarrageSauvegarde.Image = My.Resources.Resources.data_disk_24_24
        Me.sbFrame2DemarrageSauvegarde.Location = New System.Drawing.Point(724, 42)
        Me.sbFrame2DemarrageSauvegarde.Name = "sbFrame2DemarrageSauvegarde"
        Me.sbFrame2DemarrageSauvegarde.Size = New System.Drawing.Size(111, 32)
        Me.sbFrame2DemarrageSauvegarde.StyleController = Me.lcFrame2DemarrageSauvegarde
        Me.sbFrame2DemarrageSauvegarde.TabIndex = 4
        Me.sbFrame2DemarrageSauvegarde.Text = "Sauvegarde"
        '
        'lcgFrame2DemarrageSauvegarde
        '
        Me.lcgFrame2DemarrageSauvegarde.AppearanceGroup.BackColor = System.Drawing.Color.White
        Me.lcgFrame2DemarrageSauvegarde.AppearanceGroup.Options.UseBackColor = True
        Me.lcgFrame2DemarrageSauvegarde.CustomizationFormText = "Root"
        Me.lcgFrame2DemarrageSauvegarde.GroupBordersVisible = False
        Me.lcgFrame2DemarrageSauvegarde.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.esiFrame2DemarrageSauvegarde1, Me.lciFrame2DemarrageSauvegardeBouttonSauvegarde, Me.lciFrame2DemarrageSauvegardeMemoEdit})
        Me.lcgFrame2DemarrageSauvegarde.Location = New System.Drawing.Point(0, 0)
        Me.lcgFrame2DemarrageSauvegarde.Name = "lcgFrame2DemarrageSauvegarde"
        Me.lcgFrame2DemarrageSauvegarde.OptionsItemText.TextToControlDistance = 5
        Me.lcgFrame2DemarrageSauvegarde.Size = New System.Drawing.Size(840, 79)
        Me.lcgFrame2DemarrageSauvegarde.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgFrame2DemarrageSauvegarde.Text = "lcgFrame2DemarrageSauvegarde"
        Me.lcgFrame2DemarrageSauvegarde.TextVisible = False
        '
        'esiFrame2DemarrageSauvegarde1
        '
        Me.esiFrame2DemarrageSauvegarde1.CustomizationFormText = "EmptySpaceItem1"
        Me.esiFrame2DemarrageSauvegarde1.Location = New System.Drawing.Point(719, 0)
        Me.esiFrame2DemarrageSauvegarde1.MaxSize = New System.Drawing.Size(121, 0)
        Me.esiFrame2DemarrageSauvegarde1.MinSize = New System.Drawing.Size(121, 10)
        Me.esiFrame2DemarrageSauvegarde1.Name = "esiFrame2DemarrageSauvegarde1"
        Me.esiFrame2DemarrageSauvegarde1.Size = New System.Drawing.Size(121, 37)
        Me.esiFrame2DemarrageSauvegarde1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.esiFrame2DemarrageSauvegarde1.Text = "esiFrame2DemarrageSauvegarde1"
        Me.esiFrame2DemarrageSauvegarde1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame2DemarrageSauvegardeBouttonSauvegarde
        '
        Me.lciFrame2DemarrageSauvegardeBouttonSauvegarde.Control = Me.sbFrame2DemarrageSauvegarde
        Me.lciFrame2DemarrageSauvegardeBouttonSauvegarde.CustomizationFormText = "lciFrame2DemarrageSauvegardeBouttonSauvegarde"
        Me.lciFrame2DemarrageSauvegardeBouttonSauvegarde.Location = New System.Drawing.Point(719, 37)
        Me.lciFrame2DemarrageSauvegardeBouttonSauvegarde.MinSize = New System.Drawing.Size(92, 33)
        Me.lciFrame2DemarrageSauvegardeBouttonSauvegarde.Name = "lciFrame2DemarrageSauvegardeBouttonSauvegarde"
        Me.lciFrame2DemarrageSauvegardeBouttonSauvegarde.Size = New System.Drawing.Size(121, 42)

    End Sub

End Class
