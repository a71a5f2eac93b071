Partial Class Mainform
    Inherits DevExpress.XtraEditors.XtraForm

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        Me.kpSearch_41.Flags = 65534
        Me.kpSearch_41.LastVisibleSet = True
        Me.kpSearch_41.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpSearch_41.Name = "kpSearch_41"
        Me.kpSearch_41.Size = New System.Drawing.Size(1039, 50)
        Me.kpSearch_41.Text = "Prel. - En attente"
        Me.kpSearch_41.ToolTipTitle = "Page ToolTip"
        Me.kpSearch_41.UniqueName = "547AAC6A296C4426547AAC6A296C4426"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpSearch_42, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpSearch_42.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpSearch_42.Flags = 65534
        Me.kpSearch_42.LastVisibleSet = True
        Me.kpSearch_42.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpSearch_42.Name = "kpSearch_42"
        Me.kpSearch_42.Size = New System.Drawing.Size(1039, 50)
        Me.kpSearch_42.Text = "Prel. - Destinataires"
        Me.kpSearch_42.ToolTipTitle = "Page ToolTip"
        Me.kpSearch_42.UniqueName = "48AE777A5C34439948AE777A5C344399"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpSearch_SCT1, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpSearch_SCT1.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpSearch_SCT1.Flags = 65534
        Me.kpSearch_SCT1.LastVisibleSet = True
        Me.kpSearch_SCT1.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpSearch_SCT1.Name = "kpSearch_SCT1"
        Me.kpSearch_SCT1.Size = New System.Drawing.Size(1039, 50)
        Me.kpSearch_SCT1.Text = "Vir. SEPA - En attente"
        Me.kpSearch_SCT1.ToolTipTitle = "Page ToolTip"
        Me.kpSearch_SCT1.UniqueName = "3040C2E056444AD13040C2E056444AD1"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpSearch_SCT2, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpSearch_SCT2.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpSearch_SCT2.Flags = 65534
        Me.kpSearch_SCT2.LastVisibleSet = True
        Me.kpSearch_SCT2.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpSearch_SCT2.Name = "kpSearch_SCT2"
        Me.kpSearch_SCT2.Size = New System.Drawing.Size(1039, 50)
        Me.kpSearch_SCT2.Text = "Vir. SEPA - Beneficiaires"
        Me.kpSearch_SCT2.ToolTipTitle = "Page ToolTip"
        Me.kpSearch_SCT2.UniqueName = "22D8A16C5425403522D8A16C54254035"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpSearch_SDD2, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpSearch_SDD2.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpSearch_SDD2.Flags = 65534
        Me.kpSearch_SDD2.LastVisibleSet = True
        Me.kpSearch_SDD2.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpSearch_SDD2.Name = "kpSearch_SDD2"
        Me.kpSearch_SDD2.Size = New System.Drawing.Size(1039, 50)
        Me.kpSearch_SDD2.Text = "Prel. SEPA - Destinataires"
        Me.kpSearch_SDD2.ToolTipTitle = "Page ToolTip"
        Me.kpSearch_SDD2.UniqueName = "2DBFB613586C458C2DBFB613586C458C"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpSearch_53, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpSearch_53.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpSearch_53.Flags = 65534
        Me.kpSearch_53.LastVisibleSet = True
        Me.kpSearch_53.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpSearch_53.Name = "kpSearch_53"
        Me.kpSearch_53.Size = New System.Drawing.Size(1039, 50)
        Me.kpSearch_53.Text = "Relevé - Ecritures"
        Me.kpSearch_53.ToolTipTitle = "Page ToolTip"
        Me.kpSearch_53.UniqueName = "EFE4DB1DE93343B6EFE4DB1DE93343B6"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpSearch_B2B2, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpSearch_B2B2.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpSearch_B2B2.Flags = 65534
        Me.kpSearch_B2B2.LastVisibleSet = True
        Me.kpSearch_B2B2.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpSearch_B2B2.Name = "kpSearch_B2B2"
        Me.kpSearch_B2B2.Size = New System.Drawing.Size(100, 100)
        Me.kpSearch_B2B2.Text = "Prel. SEPA B2B - Destinataires"
        Me.kpSearch_B2B2.ToolTipTitle = "Page ToolTip"
        Me.kpSearch_B2B2.UniqueName = "EFB8B2DC1E5D41099091A125E40328F4"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpSearch_SMR1, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpSearch_SMR1.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpSearch_SMR1.Flags = 65534
        Me.kpSearch_SMR1.LastVisibleSet = True
        Me.kpSearch_SMR1.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpSearch_SMR1.Name = "kpSearch_SMR1"
        Me.kpSearch_SMR1.Size = New System.Drawing.Size(100, 100)
        Me.kpSearch_SMR1.Text = "SEPAmail RUBIS - DRE En Attente"
        Me.kpSearch_SMR1.ToolTipTitle = "Page ToolTip"
        Me.kpSearch_SMR1.UniqueName = "77DECCD298ED4313D59C2BE9CFDF4C77"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpSearch_SMR2, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpSearch_SMR2.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpSearch_SMR2.Flags = 65534
        Me.kpSearch_SMR2.LastVisibleSet = True
        Me.kpSearch_SMR2.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpSearch_SMR2.Name = "kpSearch_SMR2"
        Me.kpSearch_SMR2.Size = New System.Drawing.Size(100, 100)
        Me.kpSearch_SMR2.Text = "SEPAmail RUBIS - Destinataires"
        Me.kpSearch_SMR2.ToolTipTitle = "Page ToolTip"
        Me.kpSearch_SMR2.UniqueName = "DFD085A26E3A4E4324986F1BBFD2E995"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpSearch_SMR9, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpSearch_SMR9.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpSearch_SMR9.Flags = 65534
        Me.kpSearch_SMR9.LastVisibleSet = True
        Me.kpSearch_SMR9.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpSearch_SMR9.Name = "kpSearch_SMR9"
        Me.kpSearch_SMR9.Size = New System.Drawing.Size(100, 100)
        Me.kpSearch_SMR9.Text = "KryptonPage2"
        Me.kpSearch_SMR9.ToolTipTitle = "Page ToolTip"
        Me.kpSearch_SMR9.UniqueName = "6C0C09EFE94B49AEFAAB9C1C255A779C"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.PanelSelection, DevExpress.Utils.DefaultBoolean.[Default])
        Me.PanelSelection.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelSelection.Controls.Add(Me.knSelection)
        Me.PanelSelection.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelSelection.Location = New System.Drawing.Point(0, 0)
        Me.PanelSelection.Name = "PanelSelection"
        Me.PanelSelection.Padding = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.PanelSelection.Size = New System.Drawing.Size(1043, 48)
        Me.PanelSelection.TabIndex = 5
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.knSelection, DevExpress.Utils.DefaultBoolean.[Default])
        Me.knSelection.AutoSize = True
        Me.knSelection.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.knSelection.Button.ButtonDisplayLogic = ComponentFactory.Krypton.Navigator.ButtonDisplayLogic.Context
        Me.knSelection.Button.CloseButtonAction = ComponentFactory.Krypton.Navigator.CloseButtonAction.None
        Me.knSelection.Button.CloseButtonDisplay = ComponentFactory.Krypton.Navigator.ButtonDisplay.Hide
        Me.knSelection.Dock = System.Windows.Forms.DockStyle.Fill
        Me.knSelection.Location = New System.Drawing.Point(0, 0)
        Me.knSelection.Margin = New System.Windows.Forms.Padding(0)
        Me.knSelection.Name = "knSelection"
        Me.knSelection.NavigatorMode = ComponentFactory.Krypton.Navigator.NavigatorMode.HeaderBarCheckButtonGroup
        Me.knSelection.PageBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.PanelClient
        Me.knSelection.Pages.AddRange(New ComponentFactory.Krypton.Navigator.KryptonPage() {Me.kpSelection_AucunElementSelectionne, Me.kpSelection_12, Me.kpSelection_15, Me.kpSelection_131, Me.kpSelection_23, Me.kpSelection_24, Me.kpSelection_25, Me.kpSelection_34, Me.kpSelection_35, Me.kpSelection_36, Me.kpSelection_85, Me.kpSelection_86, Me.kpSelection_87, Me.kpSelection_RFT5, Me.kpSelection_RFT6, Me.kpSelection_RFT7, Me.kpSelection_43, Me.kpSelection_44, Me.kpSelection_45, Me.kpSelection_46, Me.kpSelection_SCT4, Me.kpSelection_SCT5, Me.kpSelection_SCT6, Me.kpSelection_SDD1, Me.kpSelection_SDD4, Me.kpSelection_SDD5, Me.kpSelection_SDD6, Me.kpSelection_SDD7, Me.kpSelection_SDD9, Me.kpSelection_52, Me.kpSelection_53, Me.kpSelection_54, Me.kpSelection_55, Me.kpSelection_56, Me.kpSelection_57, Me.kpSelection_63, Me.kpSelection_PARAPH2, Me.kpSelection_TRESORAPPRO, Me.kpSelection_TRESOGROUPECOMPTE, Me.kpSelection_TRESOVIREQUI, Me.kpSelection_PARAPH1, Me.kpSelection_TRESOPLACEMENT, Me.kpSelection_61, Me.kpSelection_TRESOHISTOPLACEMENT, Me.kpSelection_65, Me.kpSelection_66, Me.kpSelection_B2B1, Me.kpSelection_B2B4, Me.kpSelection_B2B5, Me.kpSelection_B2B6, Me.kpSelection_B2B7, Me.kpSelection_B2B9, Me.kpSelection_B2B2, Me.kpSelection_SMR3, Me.kpSelection_SMR4, Me.kpSelection_SMR6, Me.kpSelection_SMR7, Me.kpSelection_SMR5, Me.kpSelection_SMR9})
        Me.knSelection.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.ProfessionalSystem
        Me.knSelection.SelectedIndex = 0
        Me.knSelection.Size = New System.Drawing.Size(1043, 43)
        Me.knSelection.StateCommon.HeaderGroup.Border.DrawBorders = CType((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.knSelection.StateNormal.HeaderGroup.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.knSelection.StateNormal.HeaderGroup.Border.Width = 0
        Me.knSelection.TabIndex = 2
        Me.knSelection.Text = "KryptonNavigator2"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpSelection_AucunElementSelectionne, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpSelection_AucunElementSelectionne.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpSelection_AucunElementSelectionne.Flags = 65534
        Me.kpSelection_AucunElementSelectionne.LastVisibleSet = True
        Me.kpSelection_AucunElementSelectionne.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpSelection_AucunElementSelectionne.Name = "kpSelection_AucunElementSelectionne"
        Me.kpSelection_AucunElementSelectionne.Size = New System.Drawing.Size(1041, 50)
        Me.kpSelection_AucunElementSelectionne.Text = "Aucun élément"
        Me.kpSelection_AucunElementSelectionne.ToolTipTitle = "Page ToolTip"
        Me.kpSelection_AucunElementSelectionne.UniqueName = "48B56E140BE0487948B56E140BE04879"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpSelection_12, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpSelection_12.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpSelection_12.Flags = 65534
        Me.kpSelection_12.LastVisibleSet = True
        Me.kpSelection_12.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpSelection_12.Name = "kpSelection_12"
        Me.kpSelection_12.Size = New System.Drawing.Size(1041, 50)
        Me.kpSelection_12.Text = "Portefeuille - Clients"
        Me.kpSelection_12.ToolTipTitle = "Page ToolTip"
        Me.kpSelection_12.UniqueName = "D152EC85CF56492DD152EC85CF56492D"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpSelection_15, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpSelection_15.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpSelection_15.Flags = 65534
        Me.kpSelection_15.LastVisibleSet = True
        Me.kpSelection_15.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpSelection_15.Name = "kpSelection_15"
        Me.kpSelection_15.Size = New System.Drawing.Size(1041, 50)
        Me.kpSelection_15.Text = "Portefeuille - Gestion risque client"
        Me.kpSelection_15.ToolTipTitle = "Page ToolTip"
        Me.kpSelection_15.UniqueName = "D2B9B653B224465ED2B9B653B224465E"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpSelection_131, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpSelection_131.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpSelection_131.Flags = 65534
        Me.kpSelection_131.LastVisibleSet = True
        Me.kpSelection_131.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpSelection_131.Name = "kpSelection_131"
        Me.kpSelection_131.Size = New System.Drawing.Size(1041, 50)
        Me.kpSelection_131.Text = "Portefeuille - Encours"
        Me.kpSelection_131.ToolTipTitle = "Page ToolTip"
        Me.kpSelection_131.UniqueName = "1AA6D2D29D6D46551AA6D2D29D6D4655"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpSelection_23, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpSelection_23.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpSelection_23.Flags = 65534
        Me.kpSelection_23.LastVisibleSet = True
        Me.kpSelection_23.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpSelection_23.Name = "kpSelection_23"
        Me.kpSelection_23.Size = New System.Drawing.Size(1041, 50)
        Me.kpSelection_23.Text = "Vir. - Groupes de benef"
        Me.kpSelection_23.ToolTipTitle = "Page ToolTip"
        Me.kpSelection_23.UniqueName = "A6E8838E1F44451EA6E8838E1F44451E"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpSelection_24, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpSelection_24.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpSelection_24.Flags = 65534
        Me.kpSelection_24.LastVisibleSet = True
        Me.kpSelection_24.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpSelection_24.Name = "kpSelection_24"
        Me.kpSelection_24.Size = New System.Drawing.Size(1039, 50)
        Me.kpSelection_24.Text = "Vir. - Vir. groupés"
        Me.kpSelection_24.ToolTipTitle = "Page ToolTip"
        Me.kpSelection_24.UniqueName = "7129DED47D334F637129DED47D334F63"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpSelection_25, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpSelection_25.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpSelection_25.Flags = 65534
        Me.kpSelection_25.LastVisibleSet = True
        Me.kpSelection_25.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpSelection_25.Name = "kpSelection_25"
        Me.kpSelection_25.Size = New System.Drawing.Size(1041, 50)
        Me.kpSelection_25.Text = "Vir. - Encours"
        Me.kpSelection_25.ToolTipTitle = "Page ToolTip"
        Me.kpSelection_25.UniqueName = "FFB16C2CCD534A6DFFB16C2CCD534A6D"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpSelection_34, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpSelection_34.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpSelection_34.Flags = 65534
        Me.kpSelection_34.LastVisibleSet = True
        Me.kpSelection_34.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpSelection_34.Name = "kpSelection_34"
        Me.kpSelection_34.Size = New System.Drawing.Size(1041, 50)
        Me.kpSelection_34.Text = "Vir. Euro - Groupes de benef"
        Me.kpSelection_34.ToolTipTitle = "Page ToolTip"
        Me.kpSelection_34.UniqueName = "E31310FED9944DE9E31310FED9944DE9"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpSelection_35, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpSelection_35.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpSelection_35.Flags = 65534
        Me.kpSelection_35.LastVisibleSet = True
        Me.kpSelection_35.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpSelection_35.Name = "kpSelection_35"
        Me.kpSelection_35.Size = New System.Drawing.Size(1039, 50)
        Me.kpSelection_35.Text = "Vir. Euro - Vir. groupés"
        Me.kpSelection_35.ToolTipTitle = "Page ToolTip"
        Me.kpSelection_35.UniqueName = "5E87FCBFE4A64A435E87FCBFE4A64A43"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpSelection_36, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpSelection_36.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpSelection_36.Flags = 65534
        Me.kpSelection_36.LastVisibleSet = True
        Me.kpSelection_36.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpSelection_36.Name = "kpSelection_36"
        Me.kpSelection_36.Size = New System.Drawing.Size(1039, 50)
        Me.kpSelection_36.Text = "Vir. Euro - Encours"
        Me.kpSelection_36.ToolTipTitle = "Page ToolTip"
        Me.kpSelection_36.UniqueName = "64D7114E720F41A064D7114E720F41A0"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpSelection_85, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpSelection_85.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpSelection_85.Flags = 65534
        Me.kpSelection_85.LastVisibleSet = True
        Me.kpSelection_85.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpSelection_85.Name = "kpSelection_85"
        Me.kpSelection_85.Size = New System.Drawing.Size(1039, 50)
        Me.kpSelection_85.Text = "Vir. Int - Groupes de benef"
        Me.kpSelection_85.ToolTipTitle = "Page ToolTip"
        Me.kpSelection_85.UniqueName = "25475E3C7ECF4DD125475E3C7ECF4DD1"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpSelection_86, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpSelection_86.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpSelection_86.Flags = 65534
        Me.kpSelection_86.LastVisibleSet = True
        Me.kpSelection_86.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpSelection_86.Name = "kpSelection_86"
        Me.kpSelection_86.Size = New System.Drawing.Size(1039, 50)
        Me.kpSelection_86.Text = "Vir. Int - Vir. groupés"
        Me.kpSelection_86.ToolTipTitle = "Page ToolTip"
        Me.kpSelection_86.UniqueName = "A67464B72B9042E0A67464B72B9042E0"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpSelection_87, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpSelection_87.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpSelection_87.Flags = 65534
        Me.kpSelection_87.LastVisibleSet = True
        Me.kpSelection_87.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpSelection_87.Name = "kpSelection_87"
        Me.kpSelection_87.Size = New System.Drawing.Size(1039, 50)
        Me.kpSelection_87.Text = "Vir. Int - Encours"
        Me.kpSelection_87.ToolTipTitle = "Page ToolTip"
        Me.kpSelection_87.UniqueName = "7FE29D57E86047D97FE29D57E86047D9"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpSelection_RFT5, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpSelection_RFT5.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpSelection_RFT5.Flags = 65534
        Me.kpSelection_RFT5.LastVisibleSet = True
        Me.kpSelection_RFT5.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpSelection_RFT5.Name = "kpSelection_RFT5"
        Me.kpSelection_RFT5.Size = New System.Drawing.Size(1039, 50)
        Me.kpSelection_RFT5.Text = "MT101 - Groupes de benef"
        Me.kpSelection_RFT5.ToolTipTitle = "Page ToolTip"
        Me.kpSelection_RFT5.UniqueName = "E4BD3A7F35664057E4BD3A7F35664057"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpSelection_RFT6, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpSelection_RFT6.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpSelection_RFT6.Flags = 65534
        Me.kpSelection_RFT6.LastVisibleSet = True
        Me.kpSelection_RFT6.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpSelection_RFT6.Name = "kpSelection_RFT6"
        Me.kpSelection_RFT6.Size = New System.Drawing.Size(1039, 50)
        Me.kpSelection_RFT6.Text = "MT101 - MT101 groupés"
        Me.kpSelection_RFT6.ToolTipTitle = "Page ToolTip"
        Me.kpSelection_RFT6.UniqueName = "405E39071C194CD2405E39071C194CD2"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpSelection_RFT7, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpSelection_RFT7.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpSelection_RFT7.Flags = 65534
        Me.kpSelection_RFT7.LastVisibleSet = True
        Me.kpSelection_RFT7.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpSelection_RFT7.Name = "kpSelection_RFT7"
        Me.kpSelection_RFT7.Size = New System.Drawing.Size(1039, 50)
        Me.kpSelection_RFT7.Text = "MT101 - Encours"
        Me.kpSelection_RFT7.ToolTipTitle = "Page ToolTip"
        Me.kpSelection_RFT7.UniqueName = "1D4514BEC368409C1D4514BEC368409C"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpSelection_43, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpSelection_43.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpSelection_43.Flags = 65534
        Me.kpSelection_43.LastVisibleSet = True
        Me.kpSelection_43.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpSelection_43.Name = "kpSelection_43"
        Me.kpSelection_43.Size = New System.Drawing.Size(1039, 50)
        Me.kpSelection_43.Text = "Prel. - Groupes de dest"
        Me.kpSelection_43.ToolTipTitle = "Page ToolTip"
        Me.kpSelection_43.UniqueName = "1B11CF9AB88343431B11CF9AB8834343"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpSelection_44, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpSelection_44.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpSelection_44.Flags = 65534
        Me.kpSelection_44.LastVisibleSet = True
        Me.kpSelection_44.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpSelection_44.Name = "kpSelection_44"
        Me.kpSelection_44.Size = New System.Drawing.Size(1039, 50)
        Me.kpSelection_44.Text = "Prel. - Generation auto"
        Me.kpSelection_44.ToolTipTitle = "Page ToolTip"
        Me.kpSelection_44.UniqueName = "E7CEAE29978F4614E7CEAE29978F4614"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpSelection_45, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpSelection_45.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpSelection_45.Flags = 65534
        Me.kpSelection_45.LastVisibleSet = True
        Me.kpSelection_45.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpSelection_45.Name = "kpSelection_45"
        Me.kpSelection_45.Size = New System.Drawing.Size(1039, 50)
        Me.kpSelection_45.Text = "Prel. - Prel. groupés"
        Me.kpSelection_45.ToolTipTitle = "Page ToolTip"
        Me.kpSelection_45.UniqueName = "6FCE3F274C0A4B2D6FCE3F274C0A4B2D"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpSelection_46, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpSelection_46.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpSelection_46.Flags = 65534
        Me.kpSelection_46.LastVisibleSet = True
        Me.kpSelection_46.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpSelection_46.Name = "kpSelection_46"
        Me.kpSelection_46.Size = New System.Drawing.Size(1039, 50)
        Me.kpSelection_46.Text = "Prel. Encours"
        Me.kpSelection_46.ToolTipTitle = "Page ToolTip"
        Me.kpSelection_46.UniqueName = "145F827A8B0A4126145F827A8B0A4126"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpSelection_SCT4, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpSelection_SCT4.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpSelection_SCT4.Flags = 65534
        Me.kpSelection_SCT4.LastVisibleSet = True
        Me.kpSelection_SCT4.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpSelection_SCT4.Name = "kpSelection_SCT4"
        Me.kpSelection_SCT4.Size = New System.Drawing.Size(1039, 50)
        Me.kpSelection_SCT4.Text = "Vir. SEPA - Groupes de benef"
        Me.kpSelection_SCT4.ToolTipTitle = "Page ToolTip"
        Me.kpSelection_SCT4.UniqueName = "B3F630CE2CCA4A2AB3F630CE2CCA4A2A"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpSelection_SCT5, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpSelection_SCT5.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpSelection_SCT5.Flags = 65534
        Me.kpSelection_SCT5.LastVisibleSet = True
        Me.kpSelection_SCT5.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpSelection_SCT5.Name = "kpSelection_SCT5"
        Me.kpSelection_SCT5.Size = New System.Drawing.Size(1039, 50)
        Me.kpSelection_SCT5.Text = "Vir. SEPA - Vir. SEPA Groupés"
        Me.kpSelection_SCT5.ToolTipTitle = "Page ToolTip"
        Me.kpSelection_SCT5.UniqueName = "0F14CADEB77548EF0F14CADEB77548EF"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpSelection_SCT6, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpSelection_SCT6.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpSelection_SCT6.Flags = 65534
        Me.kpSelection_SCT6.LastVisibleSet = True
        Me.kpSelection_SCT6.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpSelection_SCT6.Name = "kpSelection_SCT6"
        Me.kpSelection_SCT6.Size = New System.Drawing.Size(1039, 50)
        Me.kpSelection_SCT6.Text = "Vir. SEPA - Encours"
        Me.kpSelection_SCT6.ToolTipTitle = "Page ToolTip"
        Me.kpSelection_SCT6.UniqueName = "4588D2262FA048A14588D2262FA048A1"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpSelection_SDD1, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpSelection_SDD1.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpSelection_SDD1.Flags = 65534
        Me.kpSelection_SDD1.LastVisibleSet = True
        Me.kpSelection_SDD1.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpSelection_SDD1.Name = "kpSelection_SDD1"
        Me.kpSelection_SDD1.Size = New System.Drawing.Size(100, 100)
        Me.kpSelection_SDD1.Text = "Prel. SEPA - En attente"
        Me.kpSelection_SDD1.ToolTipTitle = "Page ToolTip"
        Me.kpSelection_SDD1.UniqueName = "62AB5207D9E648FEB585F5133F5E9942"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpSelection_SDD4, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpSelection_SDD4.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpSelection_SDD4.Flags = 65534
        Me.kpSelection_SDD4.LastVisibleSet = True
        Me.kpSelection_SDD4.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpSelection_SDD4.Name = "kpSelection_SDD4"
        Me.kpSelection_SDD4.Size = New System.Drawing.Size(1039, 50)
        Me.kpSelection_SDD4.Text = "Prel. SEPA - Groupes de dest"
        Me.kpSelection_SDD4.ToolTipTitle = "Page ToolTip"
        Me.kpSelection_SDD4.UniqueName = "2CCF4CAA557946EF2CCF4CAA557946EF"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpSelection_SDD5, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpSelection_SDD5.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpSelection_SDD5.Flags = 65534
        Me.kpSelection_SDD5.LastVisibleSet = True
        Me.kpSelection_SDD5.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpSelection_SDD5.Name = "kpSelection_SDD5"
        Me.kpSelection_SDD5.Size = New System.Drawing.Size(1039, 50)
        Me.kpSelection_SDD5.Text = "Prel. SEPA - Prel. SEPA génération auto"
        Me.kpSelection_SDD5.ToolTipTitle = "Page ToolTip"
        Me.kpSelection_SDD5.UniqueName = "249991F00F36417A249991F00F36417A"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpSelection_SDD6, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpSelection_SDD6.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpSelection_SDD6.Flags = 65534
        Me.kpSelection_SDD6.LastVisibleSet = True
        Me.kpSelection_SDD6.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpSelection_SDD6.Name = "kpSelection_SDD6"
        Me.kpSelection_SDD6.Size = New System.Drawing.Size(1039, 50)
        Me.kpSelection_SDD6.Text = "Prel. SEPA - Prel. SEPA groupes"
        Me.kpSelection_SDD6.ToolTipTitle = "Page ToolTip"
        Me.kpSelection_SDD6.UniqueName = "B63CDCB47A834BAEB63CDCB47A834BAE"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpSelection_SDD7, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpSelection_SDD7.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpSelection_SDD7.Flags = 65534
        Me.kpSelection_SDD7.LastVisibleSet = True
        Me.kpSelection_SDD7.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpSelection_SDD7.Name = "kpSelection_SDD7"
        Me.kpSelection_SDD7.Size = New System.Drawing.Size(1039, 50)
        Me.kpSelection_SDD7.Text = "Prel. SEPA - Encours"
        Me.kpSelection_SDD7.ToolTipTitle = "Page ToolTip"
        Me.kpSelection_SDD7.UniqueName = "804DD9EF95EB4DC8804DD9EF95EB4DC8"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpSelection_SDD9, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpSelection_SDD9.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpSelection_SDD9.Flags = 65534
        Me.kpSelection_SDD9.LastVisibleSet = True
        Me.kpSelection_SDD9.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpSelection_SDD9.Name = "kpSelection_SDD9"
        Me.kpSelection_SDD9.Size = New System.Drawing.Size(100, 100)
        Me.kpSelection_SDD9.Text = "Prel. SEPA - Gestion des mandats"
        Me.kpSelection_SDD9.ToolTipTitle = "Page ToolTip"
        Me.kpSelection_SDD9.UniqueName = "C178A253CD044C5149A71DDEDFF8E8AB"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpSelection_52, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpSelection_52.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpSelection_52.Flags = 65534
        Me.kpSelection_52.LastVisibleSet = True
        Me.kpSelection_52.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpSelection_52.Name = "kpSelection_52"
        Me.kpSelection_52.Size = New System.Drawing.Size(1039, 50)
        Me.kpSelection_52.Text = "Relevés - Extraits"
        Me.kpSelection_52.ToolTipTitle = "Page ToolTip"
        Me.kpSelection_52.UniqueName = "ADF7A340184E46F8ADF7A340184E46F8"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpSelection_53, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpSelection_53.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpSelection_53.Flags = 65534
        Me.kpSelection_53.LastVisibleSet = True
        Me.kpSelection_53.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpSelection_53.Name = "kpSelection_53"
        Me.kpSelection_53.Size = New System.Drawing.Size(1039, 50)
        Me.kpSelection_53.Text = "Relevés - Ecritures"
        Me.kpSelection_53.ToolTipTitle = "Page ToolTip"
        Me.kpSelection_53.UniqueName = "69438792A6ED454769438792A6ED4547"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpSelection_54, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpSelection_54.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpSelection_54.Flags = 65534
        Me.kpSelection_54.LastVisibleSet = True
        Me.kpSelection_54.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpSelection_54.Name = "kpSelection_54"
        Me.kpSelection_54.Size = New System.Drawing.Size(1039, 50)
        Me.kpSelection_54.Text = "Relevé - Tableau de trésorerie"
        Me.kpSelection_54.ToolTipTitle = "Page ToolTip"
        Me.kpSelection_54.UniqueName = "96AF4B9FBDA647D896AF4B9FBDA647D8"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpSelection_55, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpSelection_55.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpSelection_55.Flags = 65534
        Me.kpSelection_55.LastVisibleSet = True
        Me.kpSelection_55.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpSelection_55.Name = "kpSelection_55"
        Me.kpSelection_55.Size = New System.Drawing.Size(1039, 50)
        Me.kpSelection_55.Text = "Relevé - Tableau de tréso détaillé"
        Me.kpSelection_55.ToolTipTitle = "Page ToolTip"
        Me.kpSelection_55.UniqueName = "367F9090731D404F367F9090731D404F"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpSelection_56, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpSelection_56.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpSelection_56.Flags = 65534
        Me.kpSelection_56.LastVisibleSet = True
        Me.kpSelection_56.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpSelection_56.Name = "kpSelection_56"
        Me.kpSelection_56.Size = New System.Drawing.Size(1039, 50)
        Me.kpSelection_56.Text = "Relevé - Informations complémentaires"
        Me.kpSelection_56.ToolTipTitle = "Page ToolTip"
        Me.kpSelection_56.UniqueName = "46D379406F3F429446D379406F3F4294"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpSelection_57, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpSelection_57.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpSelection_57.Flags = 65534
        Me.kpSelection_57.LastVisibleSet = True
        Me.kpSelection_57.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpSelection_57.Name = "kpSelection_57"
        Me.kpSelection_57.Size = New System.Drawing.Size(1039, 50)
        Me.kpSelection_57.Text = "Relevé - Réponses aux LCR à payer"
        Me.kpSelection_57.ToolTipTitle = "Page ToolTip"
        Me.kpSelection_57.UniqueName = "D044E3D6712540DBD044E3D6712540DB"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpSelection_63, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpSelection_63.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpSelection_63.Flags = 65534
        Me.kpSelection_63.LastVisibleSet = True
        Me.kpSelection_63.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpSelection_63.Name = "kpSelection_63"
        Me.kpSelection_63.Size = New System.Drawing.Size(1043, 50)
        Me.kpSelection_63.Text = "Transmission - Opérations"
        Me.kpSelection_63.ToolTipTitle = "Page ToolTip"
        Me.kpSelection_63.UniqueName = "2FE4C52F3ABE44C92FE4C52F3ABE44C9"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpSelection_PARAPH2, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpSelection_PARAPH2.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpSelection_PARAPH2.Flags = 65534
        Me.kpSelection_PARAPH2.LastVisibleSet = True
        Me.kpSelection_PARAPH2.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpSelection_PARAPH2.Name = "kpSelection_PARAPH2"
        Me.kpSelection_PARAPH2.Size = New System.Drawing.Size(100, 100)
        Me.kpSelection_PARAPH2.Text = "Parapheur - Historique"
        Me.kpSelection_PARAPH2.ToolTipTitle = "Page ToolTip"
        Me.kpSelection_PARAPH2.UniqueName = "CFD0B5E1FA69470F30B4F17745F93685"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpSelection_TRESORAPPRO, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpSelection_TRESORAPPRO.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpSelection_TRESORAPPRO.Flags = 65534
        Me.kpSelection_TRESORAPPRO.LastVisibleSet = True
        Me.kpSelection_TRESORAPPRO.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpSelection_TRESORAPPRO.Name = "kpSelection_TRESORAPPRO"
        Me.kpSelection_TRESORAPPRO.Size = New System.Drawing.Size(100, 100)
        Me.kpSelection_TRESORAPPRO.Text = "Trésorerie - Rapprochement"
        Me.kpSelection_TRESORAPPRO.ToolTipTitle = "Page ToolTip"
        Me.kpSelection_TRESORAPPRO.UniqueName = "F4F34B0DB351485E6DBB85AC7A548712"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpSelection_TRESOGROUPECOMPTE, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpSelection_TRESOGROUPECOMPTE.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
    End Sub

End Class
