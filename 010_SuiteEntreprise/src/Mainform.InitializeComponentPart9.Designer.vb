Partial Public Class Mainform
    Inherits DevExpress.XtraEditors.XtraForm

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        Me.kpSelection_TRESOGROUPECOMPTE.Flags = 65534
        Me.kpSelection_TRESOGROUPECOMPTE.LastVisibleSet = True
        Me.kpSelection_TRESOGROUPECOMPTE.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpSelection_TRESOGROUPECOMPTE.Name = "kpSelection_TRESOGROUPECOMPTE"
        Me.kpSelection_TRESOGROUPECOMPTE.Size = New System.Drawing.Size(100, 100)
        Me.kpSelection_TRESOGROUPECOMPTE.Text = "Trésorerie - Groupe de compte"
        Me.kpSelection_TRESOGROUPECOMPTE.ToolTipTitle = "Page ToolTip"
        Me.kpSelection_TRESOGROUPECOMPTE.UniqueName = "509F34878B43407521A56A2CAEFCBFD4"
        '
        'kpSelection_TRESOVIREQUI
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpSelection_TRESOVIREQUI, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpSelection_TRESOVIREQUI.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpSelection_TRESOVIREQUI.Flags = 65534
        Me.kpSelection_TRESOVIREQUI.LastVisibleSet = True
        Me.kpSelection_TRESOVIREQUI.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpSelection_TRESOVIREQUI.Name = "kpSelection_TRESOVIREQUI"
        Me.kpSelection_TRESOVIREQUI.Size = New System.Drawing.Size(100, 100)
        Me.kpSelection_TRESOVIREQUI.Text = "Trésorerie - Virements d'équilibrage"
        Me.kpSelection_TRESOVIREQUI.ToolTipTitle = "Page ToolTip"
        Me.kpSelection_TRESOVIREQUI.UniqueName = "073801CBE8724CB41DA30C786FE6FDBA"
        '
        'kpSelection_PARAPH1
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpSelection_PARAPH1, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpSelection_PARAPH1.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpSelection_PARAPH1.Flags = 65534
        Me.kpSelection_PARAPH1.LastVisibleSet = True
        Me.kpSelection_PARAPH1.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpSelection_PARAPH1.Name = "kpSelection_PARAPH1"
        Me.kpSelection_PARAPH1.Size = New System.Drawing.Size(100, 100)
        Me.kpSelection_PARAPH1.Text = "Parapheur - Fichiers en attente"
        Me.kpSelection_PARAPH1.ToolTipTitle = "Page ToolTip"
        Me.kpSelection_PARAPH1.UniqueName = "C911A9729B4A404894AD1519E24AEC4B"
        '
        'kpSelection_TRESOPLACEMENT
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpSelection_TRESOPLACEMENT, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpSelection_TRESOPLACEMENT.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpSelection_TRESOPLACEMENT.Flags = 65534
        Me.kpSelection_TRESOPLACEMENT.LastVisibleSet = True
        Me.kpSelection_TRESOPLACEMENT.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpSelection_TRESOPLACEMENT.Name = "kpSelection_TRESOPLACEMENT"
        Me.kpSelection_TRESOPLACEMENT.Size = New System.Drawing.Size(100, 100)
        Me.kpSelection_TRESOPLACEMENT.Text = "Trésorerie - Placement d'excédent"
        Me.kpSelection_TRESOPLACEMENT.ToolTipTitle = "Page ToolTip"
        Me.kpSelection_TRESOPLACEMENT.UniqueName = "6330952153444E6D6D90DE0D6954A2D6"
        '
        'kpSelection_61
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpSelection_61, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpSelection_61.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpSelection_61.Flags = 65534
        Me.kpSelection_61.LastVisibleSet = True
        Me.kpSelection_61.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpSelection_61.Name = "kpSelection_61"
        Me.kpSelection_61.Size = New System.Drawing.Size(100, 100)
        Me.kpSelection_61.Text = "Transmission - Boite d'Envoi"
        Me.kpSelection_61.ToolTipTitle = "Page ToolTip"
        Me.kpSelection_61.UniqueName = "A7334A9ED15F4BD0DC8D6FCFE3170C75"
        '
        'kpSelection_TRESOHISTOPLACEMENT
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpSelection_TRESOHISTOPLACEMENT, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpSelection_TRESOHISTOPLACEMENT.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpSelection_TRESOHISTOPLACEMENT.Flags = 65534
        Me.kpSelection_TRESOHISTOPLACEMENT.LastVisibleSet = True
        Me.kpSelection_TRESOHISTOPLACEMENT.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpSelection_TRESOHISTOPLACEMENT.Name = "kpSelection_TRESOHISTOPLACEMENT"
        Me.kpSelection_TRESOHISTOPLACEMENT.Size = New System.Drawing.Size(100, 100)
        Me.kpSelection_TRESOHISTOPLACEMENT.Text = "Trésorerie - Historique placement d'excédent"
        Me.kpSelection_TRESOHISTOPLACEMENT.ToolTipTitle = "Page ToolTip"
        Me.kpSelection_TRESOHISTOPLACEMENT.UniqueName = "C4DF41B11A9A4A629581AB528DAA8A31"
        '
        'kpSelection_65
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpSelection_65, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpSelection_65.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpSelection_65.Flags = 65534
        Me.kpSelection_65.LastVisibleSet = True
        Me.kpSelection_65.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpSelection_65.Name = "kpSelection_65"
        Me.kpSelection_65.Size = New System.Drawing.Size(100, 100)
        Me.kpSelection_65.Text = "Transmission - Journal"
        Me.kpSelection_65.ToolTipTitle = "Page ToolTip"
        Me.kpSelection_65.UniqueName = "949AFDB6FE184D4D4D8422A6E7F38A0B"
        '
        'kpSelection_66
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpSelection_66, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpSelection_66.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpSelection_66.Flags = 65534
        Me.kpSelection_66.LastVisibleSet = True
        Me.kpSelection_66.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpSelection_66.Name = "kpSelection_66"
        Me.kpSelection_66.Size = New System.Drawing.Size(100, 100)
        Me.kpSelection_66.Text = "Transmission - Journal Télétransmission"
        Me.kpSelection_66.ToolTipTitle = "Page ToolTip"
        Me.kpSelection_66.UniqueName = "0C321DB4927940279DB7C918D64B12F7"
        '
        'kpSelection_B2B1
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpSelection_B2B1, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpSelection_B2B1.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpSelection_B2B1.Flags = 65534
        Me.kpSelection_B2B1.LastVisibleSet = True
        Me.kpSelection_B2B1.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpSelection_B2B1.Name = "kpSelection_B2B1"
        Me.kpSelection_B2B1.Size = New System.Drawing.Size(100, 100)
        Me.kpSelection_B2B1.Text = "Prel. SEPA B2B - En attente"
        Me.kpSelection_B2B1.ToolTipTitle = "Page ToolTip"
        Me.kpSelection_B2B1.UniqueName = "57764676B020465F7591112EAE49B3C7"
        '
        'kpSelection_B2B4
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpSelection_B2B4, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpSelection_B2B4.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpSelection_B2B4.Flags = 65534
        Me.kpSelection_B2B4.LastVisibleSet = True
        Me.kpSelection_B2B4.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpSelection_B2B4.Name = "kpSelection_B2B4"
        Me.kpSelection_B2B4.Size = New System.Drawing.Size(100, 100)
        Me.kpSelection_B2B4.Text = "Prel. SEPA B2B - Groupes de dest"
        Me.kpSelection_B2B4.ToolTipTitle = "Page ToolTip"
        Me.kpSelection_B2B4.UniqueName = "98472F578FB24F68EB86112D523A617E"
        '
        'kpSelection_B2B5
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpSelection_B2B5, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpSelection_B2B5.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpSelection_B2B5.Flags = 65534
        Me.kpSelection_B2B5.LastVisibleSet = True
        Me.kpSelection_B2B5.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpSelection_B2B5.Name = "kpSelection_B2B5"
        Me.kpSelection_B2B5.Size = New System.Drawing.Size(100, 100)
        Me.kpSelection_B2B5.Text = "Prel. SEPA B2B - Prel. SEPA génération auto"
        Me.kpSelection_B2B5.ToolTipTitle = "Page ToolTip"
        Me.kpSelection_B2B5.UniqueName = "598E31DA4E7F4FC5A7A4BFE115309718"
        '
        'kpSelection_B2B6
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpSelection_B2B6, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpSelection_B2B6.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpSelection_B2B6.Flags = 65534
        Me.kpSelection_B2B6.LastVisibleSet = True
        Me.kpSelection_B2B6.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpSelection_B2B6.Name = "kpSelection_B2B6"
        Me.kpSelection_B2B6.Size = New System.Drawing.Size(100, 100)
        Me.kpSelection_B2B6.Text = "Prel. SEPA B2B - Prel. SEPA groupes"
        Me.kpSelection_B2B6.ToolTipTitle = "Page ToolTip"
        Me.kpSelection_B2B6.UniqueName = "86D6E6903B39416E50948A8092518A26"
        '
        'kpSelection_B2B7
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpSelection_B2B7, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpSelection_B2B7.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpSelection_B2B7.Flags = 65534
        Me.kpSelection_B2B7.LastVisibleSet = True
        Me.kpSelection_B2B7.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpSelection_B2B7.Name = "kpSelection_B2B7"
        Me.kpSelection_B2B7.Size = New System.Drawing.Size(100, 100)
        Me.kpSelection_B2B7.Text = "Prel. SEPA B2B - Encours"
        Me.kpSelection_B2B7.ToolTipTitle = "Page ToolTip"
        Me.kpSelection_B2B7.UniqueName = "ADF9C9E1000D4A56EC989C32A20E9E59"
        '
        'kpSelection_B2B9
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpSelection_B2B9, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpSelection_B2B9.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpSelection_B2B9.Flags = 65534
        Me.kpSelection_B2B9.LastVisibleSet = True
        Me.kpSelection_B2B9.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpSelection_B2B9.Name = "kpSelection_B2B9"
        Me.kpSelection_B2B9.Size = New System.Drawing.Size(100, 100)
        Me.kpSelection_B2B9.Text = "Prel. SEPA B2B - Gestion des mandats"
        Me.kpSelection_B2B9.ToolTipTitle = "Page ToolTip"
        Me.kpSelection_B2B9.UniqueName = "CB3495EB264E48060DAD7B2E4556574E"
        '
        'kpSelection_B2B2
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpSelection_B2B2, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpSelection_B2B2.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpSelection_B2B2.Flags = 65534
        Me.kpSelection_B2B2.LastVisibleSet = True
        Me.kpSelection_B2B2.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpSelection_B2B2.Name = "kpSelection_B2B2"
        Me.kpSelection_B2B2.Size = New System.Drawing.Size(100, 100)
        Me.kpSelection_B2B2.Text = "Prel. SEPA B2B - Destinataire"
        Me.kpSelection_B2B2.ToolTipTitle = "Page ToolTip"
        Me.kpSelection_B2B2.UniqueName = "B0AEFACB80E24EE9EABB62CD285D9C7F"
        '
        'kpSelection_SMR3
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpSelection_SMR3, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpSelection_SMR3.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpSelection_SMR3.Flags = 65534
        Me.kpSelection_SMR3.LastVisibleSet = True
        Me.kpSelection_SMR3.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpSelection_SMR3.Name = "kpSelection_SMR3"
        Me.kpSelection_SMR3.Size = New System.Drawing.Size(100, 200)
        Me.kpSelection_SMR3.Text = "SEPAmail RUBIS - Groupes de destinataires"
        Me.kpSelection_SMR3.ToolTipTitle = "Page ToolTip"
        Me.kpSelection_SMR3.UniqueName = "F25695A163F34E8831B9C78B47164A3D"
        '
        'kpSelection_SMR4
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpSelection_SMR4, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpSelection_SMR4.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpSelection_SMR4.Flags = 65534
        Me.kpSelection_SMR4.LastVisibleSet = True
        Me.kpSelection_SMR4.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpSelection_SMR4.Name = "kpSelection_SMR4"
        Me.kpSelection_SMR4.Size = New System.Drawing.Size(100, 200)
        Me.kpSelection_SMR4.Text = "SEPAmail RUBIS - Génération Automatique"
        Me.kpSelection_SMR4.ToolTipTitle = "Page ToolTip"
        Me.kpSelection_SMR4.UniqueName = "44D5C589A37E4B90EFA2520A62FD7E65"
        '
        'kpSelection_SMR6
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpSelection_SMR6, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpSelection_SMR6.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpSelection_SMR6.Flags = 65534
        Me.kpSelection_SMR6.LastVisibleSet = True
        Me.kpSelection_SMR6.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpSelection_SMR6.Name = "kpSelection_SMR6"
        Me.kpSelection_SMR6.Size = New System.Drawing.Size(100, 200)
        Me.kpSelection_SMR6.Text = "SEPAmail RUBIS - Encours"
        Me.kpSelection_SMR6.ToolTipTitle = "Page ToolTip"
        Me.kpSelection_SMR6.UniqueName = "652583E85ECD43720FB955DFF6A25766"
        '
        'kpSelection_SMR7
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpSelection_SMR7, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpSelection_SMR7.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpSelection_SMR7.Flags = 65534
        Me.kpSelection_SMR7.LastVisibleSet = True
        Me.kpSelection_SMR7.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpSelection_SMR7.Name = "kpSelection_SMR7"
        Me.kpSelection_SMR7.Size = New System.Drawing.Size(100, 100)
        Me.kpSelection_SMR7.Text = "SEPAmail RUBIS - Suivi de flux"
        Me.kpSelection_SMR7.ToolTipTitle = "Page ToolTip"
        Me.kpSelection_SMR7.UniqueName = "125593A875F04DAC79B285C2C48DEA9D"
        '
        'kpSelection_SMR5
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpSelection_SMR5, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpSelection_SMR5.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpSelection_SMR5.Flags = 65534
        Me.kpSelection_SMR5.LastVisibleSet = True
        Me.kpSelection_SMR5.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpSelection_SMR5.Name = "kpSelection_SMR5"
        Me.kpSelection_SMR5.Size = New System.Drawing.Size(100, 100)
        Me.kpSelection_SMR5.Text = "SEPAmail RUBIS - DRE Groupées"
        Me.kpSelection_SMR5.ToolTipTitle = "Page ToolTip"
        Me.kpSelection_SMR5.UniqueName = "B5ADCBB5E1E8463AD3A742328D1F6909"
        '
        'kpSelection_SMR9
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpSelection_SMR9, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpSelection_SMR9.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpSelection_SMR9.Flags = 65534
        Me.kpSelection_SMR9.LastVisibleSet = True
        Me.kpSelection_SMR9.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpSelection_SMR9.Name = "kpSelection_SMR9"
        Me.kpSelection_SMR9.Size = New System.Drawing.Size(100, 100)
        Me.kpSelection_SMR9.Text = "KryptonPage2"
        Me.kpSelection_SMR9.ToolTipTitle = "Page ToolTip"
        Me.kpSelection_SMR9.UniqueName = "4E9B615539914D4D25BA0C7637E2AA6A"
        '
        'knFrame3
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.knFrame3, DevExpress.Utils.DefaultBoolean.[Default])
        Me.knFrame3.Button.ButtonDisplayLogic = ComponentFactory.Krypton.Navigator.ButtonDisplayLogic.Context
        Me.knFrame3.Button.CloseButtonAction = ComponentFactory.Krypton.Navigator.CloseButtonAction.None
        Me.knFrame3.Button.CloseButtonDisplay = ComponentFactory.Krypton.Navigator.ButtonDisplay.Hide
        Me.knFrame3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.knFrame3.Location = New System.Drawing.Point(0, 0)
        Me.knFrame3.Margin = New System.Windows.Forms.Padding(0)
        Me.knFrame3.Name = "knFrame3"
        Me.knFrame3.NavigatorMode = ComponentFactory.Krypton.Navigator.NavigatorMode.HeaderGroup
        Me.knFrame3.PageBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.PanelClient
        Me.knFrame3.Pages.AddRange(New ComponentFactory.Krypton.Navigator.KryptonPage() {Me.kpFrame3_AucunElementSelectionne, Me.kpFrame3_11, Me.kpFrame3_12, Me.kpFrame3_15, Me.kpFrame3_131, Me.kpFrame3_132, Me.kpFrame3_14, Me.kpFrame3_21, Me.kpFrame3_22, Me.kpFrame3_23, Me.kpFrame3_25, Me.kpFrame3_26, Me.kpFrame3_31, Me.kpFrame3_32, Me.kpFrame3_33, Me.kpFrame3_34, Me.kpFrame3_36, Me.kpFrame3_37, Me.kpFrame3_81, Me.kpFrame3_82, Me.kpFrame3_83, Me.kpFrame3_85, Me.kpFrame3_87, Me.kpFrame3_88, Me.kpFrame3_RFT1, Me.kpFrame3_RFT2, Me.kpFrame3_RFT3, Me.kpFrame3_RFT5, Me.kpFrame3_RFT7, Me.kpFrame3_RFT8, Me.kpFrame3_41, Me.kpFrame3_42, Me.kpFrame3_43, Me.kpFrame3_46, Me.kpFrame3_47, Me.kpFrame3_SCT1, Me.kpFrame3_SCT2, Me.kpFrame3_SCT3, Me.kpFrame3_SCT4, Me.kpFrame3_SCT6, Me.kpFrame3_SCT7, Me.kpFrame3_SDD1, Me.kpFrame3_SDD2, Me.kpFrame3_SDD3, Me.kpFrame3_SDD4, Me.kpFrame3_SDD7, Me.kpFrame3_SDD8, Me.kpFrame3_SDD9, Me.kpFrame3_51, Me.kpFrame3_52, Me.kpFrame3_53, Me.kpFrame3_55, Me.kpFrame3_56, Me.kpFrame3_57, Me.kpFrame3_61, Me.kpFrame3_62, Me.kpFrame3_63, Me.kpFrame3_64, Me.kpFrame3_65, Me.kpFrame3_71, Me.kpFrame3_72, Me.kpFrame3_73, Me.kpFrame3_PARAPH1, Me.kpFrame3_PARAPH2, Me.kpFrame3_TRESORAPPRO, Me.kpFrame3_TRESOGROUPECOMPTE, Me.kpFrame3_TRESOPLACEMENT, Me.kpFrame3_TRESOVIREQUI, Me.kpFrame3_TRESOHISTOPLACEMENT, Me.kpFrame3_66, Me.kpFrame3_B2B1, Me.kpFrame3_B2B2, Me.kpFrame3_B2B3, Me.kpFrame3_B2B4, Me.kpFrame3_B2B7, Me.kpFrame3_B2B8, Me.kpFrame3_B2B9, Me.kpFrame3_SMR1, Me.kpFrame3_SMR2, Me.kpFrame3_SMR3, Me.kpFrame3_SMR6, Me.kpFrame3_SMR7, Me.kpFrame3_SMR8, Me.kpFrame3_SMR9})
        Me.knFrame3.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.ProfessionalOffice2003
        Me.knFrame3.SelectedIndex = 0
        Me.knFrame3.Size = New System.Drawing.Size(0, 0)
        Me.knFrame3.StateCommon.HeaderGroup.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.None
        Me.knFrame3.TabIndex = 2
        Me.knFrame3.Text = "KryptonNavigator3"
        '
        'kpFrame3_AucunElementSelectionne
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_AucunElementSelectionne, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_AucunElementSelectionne.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_AucunElementSelectionne.Controls.Add(Me.pcFrame3AucunElementSelectionne)
        Me.kpFrame3_AucunElementSelectionne.Flags = 65534
        Me.kpFrame3_AucunElementSelectionne.LastVisibleSet = True
        Me.kpFrame3_AucunElementSelectionne.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_AucunElementSelectionne.Name = "kpFrame3_AucunElementSelectionne"
        Me.kpFrame3_AucunElementSelectionne.Size = New System.Drawing.Size(50, 50)
        Me.kpFrame3_AucunElementSelectionne.Text = "Aucun Element"
        Me.kpFrame3_AucunElementSelectionne.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_AucunElementSelectionne.UniqueName = "7A1221C84F2E419F7A1221C84F2E419F"
        '
        'pcFrame3AucunElementSelectionne
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.pcFrame3AucunElementSelectionne, DevExpress.Utils.DefaultBoolean.[Default])
        Me.pcFrame3AucunElementSelectionne.Controls.Add(Me.lblFrame3AucunElementSelectionne)
        Me.pcFrame3AucunElementSelectionne.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pcFrame3AucunElementSelectionne.Location = New System.Drawing.Point(0, 0)
        Me.pcFrame3AucunElementSelectionne.Name = "pcFrame3AucunElementSelectionne"
        Me.pcFrame3AucunElementSelectionne.Size = New System.Drawing.Size(50, 50)
        Me.pcFrame3AucunElementSelectionne.TabIndex = 0
        '
        'lblFrame3AucunElementSelectionne
        '
        Me.lblFrame3AucunElementSelectionne.Appearance.Options.UseTextOptions = True
        Me.lblFrame3AucunElementSelectionne.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblFrame3AucunElementSelectionne.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblFrame3AucunElementSelectionne.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblFrame3AucunElementSelectionne.Location = New System.Drawing.Point(2, 2)
        Me.lblFrame3AucunElementSelectionne.Name = "lblFrame3AucunElementSelectionne"
        Me.lblFrame3AucunElementSelectionne.Size = New System.Drawing.Size(46, 46)
        Me.lblFrame3AucunElementSelectionne.TabIndex = 1
        Me.lblFrame3AucunElementSelectionne.Text = "Aucun élément sélectionné"
        '
        'kpFrame3_11
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_11, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_11.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_11.Flags = 65534
        Me.kpFrame3_11.LastVisibleSet = True
        Me.kpFrame3_11.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_11.Name = "kpFrame3_11"
        Me.kpFrame3_11.Size = New System.Drawing.Size(1043, 62)
        Me.kpFrame3_11.Text = "Portefeuille - En attente"
        Me.kpFrame3_11.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_11.UniqueName = "1E77F333D96E47B71E77F333D96E47B7"
        '
        'kpFrame3_12
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_12, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_12.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_12.Flags = 65534
        Me.kpFrame3_12.LastVisibleSet = True
        Me.kpFrame3_12.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_12.Name = "kpFrame3_12"
        Me.kpFrame3_12.Size = New System.Drawing.Size(1041, 292)
        Me.kpFrame3_12.Text = "Portefeuille - Clients"
        Me.kpFrame3_12.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_12.UniqueName = "37052153E5B34DC137052153E5B34DC1"
        '
        'kpFrame3_15
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_15, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_15.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_15.Flags = 65534
        Me.kpFrame3_15.LastVisibleSet = True
        Me.kpFrame3_15.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_15.Name = "kpFrame3_15"
        Me.kpFrame3_15.Size = New System.Drawing.Size(1041, 292)
        Me.kpFrame3_15.Text = "Portefeuille - Gestion risque client"
        Me.kpFrame3_15.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_15.UniqueName = "9D3D094F1D0E42A79D3D094F1D0E42A7"
        '
        'kpFrame3_131
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_131, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_131.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_131.Flags = 65534
        Me.kpFrame3_131.LastVisibleSet = True
        Me.kpFrame3_131.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_131.Name = "kpFrame3_131"
        Me.kpFrame3_131.Size = New System.Drawing.Size(1041, 292)
        Me.kpFrame3_131.Text = "Portefeuille - Encours CC"
        Me.kpFrame3_131.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_131.UniqueName = "60693B1FE6674FA560693B1FE6674FA5"
        '
        'kpFrame3_132
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_132, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_132.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_132.Flags = 65534
        Me.kpFrame3_132.LastVisibleSet = True
        Me.kpFrame3_132.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_132.Name = "kpFrame3_132"
        Me.kpFrame3_132.Size = New System.Drawing.Size(1043, 62)
        Me.kpFrame3_132.Text = "Portefeuille - Encours CB"
        Me.kpFrame3_132.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_132.UniqueName = "B1651F60C2B145BDB1651F60C2B145BD"
        '
        'kpFrame3_14
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_14, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_14.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_14.Flags = 65534
        Me.kpFrame3_14.LastVisibleSet = True
        Me.kpFrame3_14.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_14.Name = "kpFrame3_14"
        Me.kpFrame3_14.Size = New System.Drawing.Size(1043, 62)
        Me.kpFrame3_14.Text = "Portefeuille - Historique"
        Me.kpFrame3_14.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_14.UniqueName = "2A48F9B118074EBC2A48F9B118074EBC"
        '
        'kpFrame3_21
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_21, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_21.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_21.Flags = 65534
        Me.kpFrame3_21.LastVisibleSet = True
        Me.kpFrame3_21.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_21.Name = "kpFrame3_21"
        Me.kpFrame3_21.Size = New System.Drawing.Size(1041, 292)
        Me.kpFrame3_21.Text = "Virement - En attente"
        Me.kpFrame3_21.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_21.UniqueName = "D7721928FF204658D7721928FF204658"
        '
        'kpFrame3_22
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_22, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_22.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_22.Flags = 65534
        Me.kpFrame3_22.LastVisibleSet = True
        Me.kpFrame3_22.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_22.Name = "kpFrame3_22"
        Me.kpFrame3_22.Size = New System.Drawing.Size(1041, 292)
        Me.kpFrame3_22.Text = "Virement - Bénéficiaires"
        Me.kpFrame3_22.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_22.UniqueName = "E5419A01B5454FF5E5419A01B5454FF5"
        '
        'kpFrame3_23
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_23, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_23.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_23.Flags = 65534
        Me.kpFrame3_23.LastVisibleSet = True
        Me.kpFrame3_23.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_23.Name = "kpFrame3_23"
        Me.kpFrame3_23.Size = New System.Drawing.Size(1041, 292)
        Me.kpFrame3_23.Text = "Virement - Groupes de benef"
        Me.kpFrame3_23.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_23.UniqueName = "EDCAD6B27F4B418BEDCAD6B27F4B418B"
        '
        'kpFrame3_25
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_25, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_25.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_25.Flags = 65534
        Me.kpFrame3_25.LastVisibleSet = True
        Me.kpFrame3_25.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_25.Name = "kpFrame3_25"
        Me.kpFrame3_25.Size = New System.Drawing.Size(1041, 292)
        Me.kpFrame3_25.Text = "Virement - Encours"
        Me.kpFrame3_25.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_25.UniqueName = "7308767EBE0140F47308767EBE0140F4"
        '
        'kpFrame3_26
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_26, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_26.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_26.Flags = 65534
        Me.kpFrame3_26.LastVisibleSet = True
        Me.kpFrame3_26.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_26.Name = "kpFrame3_26"
        Me.kpFrame3_26.Size = New System.Drawing.Size(1041, 292)
        Me.kpFrame3_26.Text = "Virement - Historique"
        Me.kpFrame3_26.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_26.UniqueName = "0A9CCC7BD2EB4BC10A9CCC7BD2EB4BC1"
        '
        'kpFrame3_31
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_31, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_31.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_31.Flags = 65534
        Me.kpFrame3_31.LastVisibleSet = True
        Me.kpFrame3_31.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_31.Name = "kpFrame3_31"
        Me.kpFrame3_31.Size = New System.Drawing.Size(1041, 292)
        Me.kpFrame3_31.Text = "Vir. Euro - En attente"
        Me.kpFrame3_31.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_31.UniqueName = "B2CFC43D81F84CC8B2CFC43D81F84CC8"
        '
        'kpFrame3_32
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_32, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_32.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_32.Flags = 65534
        Me.kpFrame3_32.LastVisibleSet = True
        Me.kpFrame3_32.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_32.Name = "kpFrame3_32"
        Me.kpFrame3_32.Size = New System.Drawing.Size(1041, 292)
        Me.kpFrame3_32.Text = "Vir. Euro - Bénéficiaires"
        Me.kpFrame3_32.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_32.UniqueName = "BBC018D802534E33BBC018D802534E33"
        '
        'kpFrame3_33
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_33, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_33.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_33.Flags = 65534
        Me.kpFrame3_33.LastVisibleSet = True
        Me.kpFrame3_33.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_33.Name = "kpFrame3_33"
        Me.kpFrame3_33.Size = New System.Drawing.Size(1041, 292)
        Me.kpFrame3_33.Text = "Vir. Euro - Banques"
        Me.kpFrame3_33.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_33.UniqueName = "E5BB0757100E4DA6E5BB0757100E4DA6"
        '
        'kpFrame3_34
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_34, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_34.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_34.Flags = 65534
        Me.kpFrame3_34.LastVisibleSet = True
        Me.kpFrame3_34.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_34.Name = "kpFrame3_34"
        Me.kpFrame3_34.Size = New System.Drawing.Size(1041, 292)
        Me.kpFrame3_34.Text = "Vir. Euro - Groupes de benef"
        Me.kpFrame3_34.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_34.UniqueName = "DB72C7BAB17E4691DB72C7BAB17E4691"
        '
        'kpFrame3_36
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_36, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_36.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_36.Flags = 65534
        Me.kpFrame3_36.LastVisibleSet = True
        Me.kpFrame3_36.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_36.Name = "kpFrame3_36"
        Me.kpFrame3_36.Size = New System.Drawing.Size(1041, 292)
        Me.kpFrame3_36.Text = "Vir. Euro - Encours"
        Me.kpFrame3_36.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_36.UniqueName = "D9DC91AEE8114032D9DC91AEE8114032"
        '
        'kpFrame3_37
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_37, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_37.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_37.Flags = 65534
        Me.kpFrame3_37.LastVisibleSet = True
        Me.kpFrame3_37.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_37.Name = "kpFrame3_37"
        Me.kpFrame3_37.Size = New System.Drawing.Size(1041, 292)
        Me.kpFrame3_37.Text = "Vir. Euro - Historique"
        Me.kpFrame3_37.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_37.UniqueName = "7BC7B37B86DD4A6B7BC7B37B86DD4A6B"
        '
        'kpFrame3_81
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_81, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_81.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_81.Flags = 65534
        Me.kpFrame3_81.LastVisibleSet = True
        Me.kpFrame3_81.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_81.Name = "kpFrame3_81"
        Me.kpFrame3_81.Size = New System.Drawing.Size(1041, 292)
        Me.kpFrame3_81.Text = "Vir. Int - En attente"
        Me.kpFrame3_81.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_81.UniqueName = "448E79F484B144FA448E79F484B144FA"
        '
        'kpFrame3_82
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_82, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_82.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_82.Flags = 65534
        Me.kpFrame3_82.LastVisibleSet = True
        Me.kpFrame3_82.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_82.Name = "kpFrame3_82"
        Me.kpFrame3_82.Size = New System.Drawing.Size(1041, 292)
        Me.kpFrame3_82.Text = "Vir. Int - Beneficiaires"
        Me.kpFrame3_82.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_82.UniqueName = "5B310AF50948442B5B310AF50948442B"
        '
        'kpFrame3_83
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_83, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_83.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_83.Flags = 65534
        Me.kpFrame3_83.LastVisibleSet = True
        Me.kpFrame3_83.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_83.Name = "kpFrame3_83"
        Me.kpFrame3_83.Size = New System.Drawing.Size(1041, 292)
        Me.kpFrame3_83.Text = "Vir. Int - Banques"
        Me.kpFrame3_83.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_83.UniqueName = "8115B669A24B4A258115B669A24B4A25"
        '
        'kpFrame3_85
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_85, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_85.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_85.Flags = 65534
        Me.kpFrame3_85.LastVisibleSet = True
        Me.kpFrame3_85.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_85.Name = "kpFrame3_85"
        Me.kpFrame3_85.Size = New System.Drawing.Size(1041, 292)
        Me.kpFrame3_85.Text = "Vir. Int - Groupes de benef"
        Me.kpFrame3_85.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_85.UniqueName = "34F686D5449F46FE34F686D5449F46FE"
        '
        'kpFrame3_87
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_87, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_87.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_87.Flags = 65534
        Me.kpFrame3_87.LastVisibleSet = True
        Me.kpFrame3_87.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_87.Name = "kpFrame3_87"
        Me.kpFrame3_87.Size = New System.Drawing.Size(1041, 292)
        Me.kpFrame3_87.Text = "Vir. Int - Encours"
        Me.kpFrame3_87.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_87.UniqueName = "79CEDCE58AFB493279CEDCE58AFB4932"
        '
        'kpFrame3_88
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_88, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_88.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_88.Flags = 65534
        Me.kpFrame3_88.LastVisibleSet = True
        Me.kpFrame3_88.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_88.Name = "kpFrame3_88"
        Me.kpFrame3_88.Size = New System.Drawing.Size(1043, 62)
        Me.kpFrame3_88.Text = "Vir. Int - Historique"
        Me.kpFrame3_88.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_88.UniqueName = "2AB6970DBFA148442AB6970DBFA14844"
        '
        'kpFrame3_RFT1
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_RFT1, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_RFT1.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_RFT1.Flags = 65534
        Me.kpFrame3_RFT1.LastVisibleSet = True
        Me.kpFrame3_RFT1.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_RFT1.Name = "kpFrame3_RFT1"
        Me.kpFrame3_RFT1.Size = New System.Drawing.Size(1041, 292)
        Me.kpFrame3_RFT1.Text = "MT101 - En attente"
        Me.kpFrame3_RFT1.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_RFT1.UniqueName = "841767DC81324CB1841767DC81324CB1"
        '
        'kpFrame3_RFT2
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_RFT2, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_RFT2.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_RFT2.Flags = 65534
        Me.kpFrame3_RFT2.LastVisibleSet = True
        Me.kpFrame3_RFT2.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_RFT2.Name = "kpFrame3_RFT2"
        Me.kpFrame3_RFT2.Size = New System.Drawing.Size(1041, 292)
        Me.kpFrame3_RFT2.Text = "MT101 - Beneficiaires"
        Me.kpFrame3_RFT2.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_RFT2.UniqueName = "A9FF3A9351754E36A9FF3A9351754E36"
    End Sub

End Class
