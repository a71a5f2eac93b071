Partial Class Mainform
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart10()
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_RFT3, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_RFT3.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_RFT3.Flags = 65534
        Me.kpFrame3_RFT3.LastVisibleSet = True
        Me.kpFrame3_RFT3.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_RFT3.Name = "kpFrame3_RFT3"
        Me.kpFrame3_RFT3.Size = New System.Drawing.Size(1041, 292)
        Me.kpFrame3_RFT3.Text = "MT101 - Banques"
        Me.kpFrame3_RFT3.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_RFT3.UniqueName = "7F90A4546FD74F347F90A4546FD74F34"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_RFT5, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_RFT5.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_RFT5.Flags = 65534
        Me.kpFrame3_RFT5.LastVisibleSet = True
        Me.kpFrame3_RFT5.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_RFT5.Name = "kpFrame3_RFT5"
        Me.kpFrame3_RFT5.Size = New System.Drawing.Size(1041, 292)
        Me.kpFrame3_RFT5.Text = "MT101 - Groupes de benef"
        Me.kpFrame3_RFT5.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_RFT5.UniqueName = "88B36988E746469788B36988E7464697"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_RFT7, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_RFT7.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_RFT7.Flags = 65534
        Me.kpFrame3_RFT7.LastVisibleSet = True
        Me.kpFrame3_RFT7.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_RFT7.Name = "kpFrame3_RFT7"
        Me.kpFrame3_RFT7.Size = New System.Drawing.Size(1041, 292)
        Me.kpFrame3_RFT7.Text = "MT101 - Encours"
        Me.kpFrame3_RFT7.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_RFT7.UniqueName = "F97D6011B51D44CCF97D6011B51D44CC"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_RFT8, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_RFT8.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_RFT8.Flags = 65534
        Me.kpFrame3_RFT8.LastVisibleSet = True
        Me.kpFrame3_RFT8.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_RFT8.Name = "kpFrame3_RFT8"
        Me.kpFrame3_RFT8.Size = New System.Drawing.Size(1041, 292)
        Me.kpFrame3_RFT8.Text = "MT101 - Historique"
        Me.kpFrame3_RFT8.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_RFT8.UniqueName = "99CD44DCE7C848CA99CD44DCE7C848CA"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_41, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_41.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_41.Flags = 65534
        Me.kpFrame3_41.LastVisibleSet = True
        Me.kpFrame3_41.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_41.Name = "kpFrame3_41"
        Me.kpFrame3_41.Size = New System.Drawing.Size(1041, 292)
        Me.kpFrame3_41.Text = "Prel. - En attente"
        Me.kpFrame3_41.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_41.UniqueName = "D0A27C18CC844B74D0A27C18CC844B74"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_42, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_42.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_42.Flags = 65534
        Me.kpFrame3_42.LastVisibleSet = True
        Me.kpFrame3_42.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_42.Name = "kpFrame3_42"
        Me.kpFrame3_42.Size = New System.Drawing.Size(1041, 292)
        Me.kpFrame3_42.Text = "Prel. - Destinataires"
        Me.kpFrame3_42.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_42.UniqueName = "D97238B549414CDAD97238B549414CDA"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_43, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_43.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_43.Flags = 65534
        Me.kpFrame3_43.LastVisibleSet = True
        Me.kpFrame3_43.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_43.Name = "kpFrame3_43"
        Me.kpFrame3_43.Size = New System.Drawing.Size(1041, 292)
        Me.kpFrame3_43.Text = "Prel. - Groupes de dest"
        Me.kpFrame3_43.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_43.UniqueName = "450E0C579A1B41B3450E0C579A1B41B3"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_46, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_46.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_46.Flags = 65534
        Me.kpFrame3_46.LastVisibleSet = True
        Me.kpFrame3_46.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_46.Name = "kpFrame3_46"
        Me.kpFrame3_46.Size = New System.Drawing.Size(1041, 292)
        Me.kpFrame3_46.Text = "Prel. Encours"
        Me.kpFrame3_46.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_46.UniqueName = "25F51EEF806849AF25F51EEF806849AF"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_47, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_47.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_47.Flags = 65534
        Me.kpFrame3_47.LastVisibleSet = True
        Me.kpFrame3_47.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_47.Name = "kpFrame3_47"
        Me.kpFrame3_47.Size = New System.Drawing.Size(1041, 292)
        Me.kpFrame3_47.Text = "Prel. - Historique"
        Me.kpFrame3_47.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_47.UniqueName = "3B37F9DE929147243B37F9DE92914724"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_SCT1, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_SCT1.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_SCT1.Flags = 65534
        Me.kpFrame3_SCT1.LastVisibleSet = True
        Me.kpFrame3_SCT1.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_SCT1.Name = "kpFrame3_SCT1"
        Me.kpFrame3_SCT1.Size = New System.Drawing.Size(1041, 292)
        Me.kpFrame3_SCT1.Text = "Vir. SEPA - En attente"
        Me.kpFrame3_SCT1.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_SCT1.UniqueName = "346432FC0A4E464B346432FC0A4E464B"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_SCT2, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_SCT2.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_SCT2.Flags = 65534
        Me.kpFrame3_SCT2.LastVisibleSet = True
        Me.kpFrame3_SCT2.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_SCT2.Name = "kpFrame3_SCT2"
        Me.kpFrame3_SCT2.Size = New System.Drawing.Size(1041, 292)
        Me.kpFrame3_SCT2.Text = "Vir. SEPA - Beneficiaires"
        Me.kpFrame3_SCT2.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_SCT2.UniqueName = "9B4A937C1CC2427A9B4A937C1CC2427A"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_SCT3, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_SCT3.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_SCT3.Flags = 65534
        Me.kpFrame3_SCT3.LastVisibleSet = True
        Me.kpFrame3_SCT3.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_SCT3.Name = "kpFrame3_SCT3"
        Me.kpFrame3_SCT3.Size = New System.Drawing.Size(1041, 292)
        Me.kpFrame3_SCT3.Text = "Vir. SEPA - Banques"
        Me.kpFrame3_SCT3.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_SCT3.UniqueName = "5C758B2043F146615C758B2043F14661"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_SCT4, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_SCT4.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_SCT4.Flags = 65534
        Me.kpFrame3_SCT4.LastVisibleSet = True
        Me.kpFrame3_SCT4.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_SCT4.Name = "kpFrame3_SCT4"
        Me.kpFrame3_SCT4.Size = New System.Drawing.Size(1041, 292)
        Me.kpFrame3_SCT4.Text = "Vir. SEPA - Groupes de benef"
        Me.kpFrame3_SCT4.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_SCT4.UniqueName = "83C278B7A54E4A4283C278B7A54E4A42"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_SCT6, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_SCT6.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_SCT6.Flags = 65534
        Me.kpFrame3_SCT6.LastVisibleSet = True
        Me.kpFrame3_SCT6.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_SCT6.Name = "kpFrame3_SCT6"
        Me.kpFrame3_SCT6.Size = New System.Drawing.Size(1041, 292)
        Me.kpFrame3_SCT6.Text = "Vir. SEPA - Encours"
        Me.kpFrame3_SCT6.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_SCT6.UniqueName = "0050C0EE436D42520050C0EE436D4252"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_SCT7, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_SCT7.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_SCT7.Flags = 65534
        Me.kpFrame3_SCT7.LastVisibleSet = True
        Me.kpFrame3_SCT7.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_SCT7.Name = "kpFrame3_SCT7"
        Me.kpFrame3_SCT7.Size = New System.Drawing.Size(1041, 292)
        Me.kpFrame3_SCT7.Text = "Vir. SEPA - Historique"
        Me.kpFrame3_SCT7.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_SCT7.UniqueName = "F77BF98B87CD46B5F77BF98B87CD46B5"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_SDD1, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_SDD1.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_SDD1.Flags = 65534
        Me.kpFrame3_SDD1.LastVisibleSet = True
        Me.kpFrame3_SDD1.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_SDD1.Name = "kpFrame3_SDD1"
        Me.kpFrame3_SDD1.Size = New System.Drawing.Size(1041, 292)
        Me.kpFrame3_SDD1.Text = "Prel. SEPA - En attente"
        Me.kpFrame3_SDD1.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_SDD1.UniqueName = "9A683501715A4F479A683501715A4F47"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_SDD2, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_SDD2.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_SDD2.Flags = 65534
        Me.kpFrame3_SDD2.LastVisibleSet = True
        Me.kpFrame3_SDD2.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_SDD2.Name = "kpFrame3_SDD2"
        Me.kpFrame3_SDD2.Size = New System.Drawing.Size(1041, 292)
        Me.kpFrame3_SDD2.Text = "Prel. SEPA - Destinataires"
        Me.kpFrame3_SDD2.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_SDD2.UniqueName = "7A8E3DF34FF14CFB7A8E3DF34FF14CFB"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_SDD3, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_SDD3.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_SDD3.Flags = 65534
        Me.kpFrame3_SDD3.LastVisibleSet = True
        Me.kpFrame3_SDD3.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_SDD3.Name = "kpFrame3_SDD3"
        Me.kpFrame3_SDD3.Size = New System.Drawing.Size(1041, 292)
        Me.kpFrame3_SDD3.Text = "Prel. SEPA - Banques"
        Me.kpFrame3_SDD3.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_SDD3.UniqueName = "B7F7BC2C3D534EB9B7F7BC2C3D534EB9"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_SDD4, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_SDD4.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_SDD4.Flags = 65534
        Me.kpFrame3_SDD4.LastVisibleSet = True
        Me.kpFrame3_SDD4.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_SDD4.Name = "kpFrame3_SDD4"
        Me.kpFrame3_SDD4.Size = New System.Drawing.Size(1041, 292)
        Me.kpFrame3_SDD4.Text = "Prel. SEPA - Groupes de dest"
        Me.kpFrame3_SDD4.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_SDD4.UniqueName = "7BE1C116B69740DE7BE1C116B69740DE"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_SDD7, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_SDD7.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_SDD7.Flags = 65534
        Me.kpFrame3_SDD7.LastVisibleSet = True
        Me.kpFrame3_SDD7.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_SDD7.Name = "kpFrame3_SDD7"
        Me.kpFrame3_SDD7.Size = New System.Drawing.Size(1041, 292)
        Me.kpFrame3_SDD7.Text = "Prel. SEPA - Encours"
        Me.kpFrame3_SDD7.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_SDD7.UniqueName = "642777F25252475F642777F25252475F"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_SDD8, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_SDD8.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_SDD8.Flags = 65534
        Me.kpFrame3_SDD8.LastVisibleSet = True
        Me.kpFrame3_SDD8.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_SDD8.Name = "kpFrame3_SDD8"
        Me.kpFrame3_SDD8.Size = New System.Drawing.Size(1043, 62)
        Me.kpFrame3_SDD8.Text = "Prel. SEPA - Historique"
        Me.kpFrame3_SDD8.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_SDD8.UniqueName = "7B76ADDC1DB843427B76ADDC1DB84342"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_SDD9, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_SDD9.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_SDD9.Flags = 65534
        Me.kpFrame3_SDD9.LastVisibleSet = True
        Me.kpFrame3_SDD9.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_SDD9.Name = "kpFrame3_SDD9"
        Me.kpFrame3_SDD9.Size = New System.Drawing.Size(100, 100)
        Me.kpFrame3_SDD9.Text = "Prel. SEPA - Gestion des mandats"
        Me.kpFrame3_SDD9.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_SDD9.UniqueName = "9F7EF3771B2C42C8BBA3FF70C6ECED2E"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_51, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_51.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_51.Flags = 65534
        Me.kpFrame3_51.LastVisibleSet = True
        Me.kpFrame3_51.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_51.Name = "kpFrame3_51"
        Me.kpFrame3_51.Size = New System.Drawing.Size(1041, 292)
        Me.kpFrame3_51.Text = "Relevé - Fichiers à intégrer"
        Me.kpFrame3_51.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_51.UniqueName = "E7FFDF9BCEE94BE4E7FFDF9BCEE94BE4"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_52, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_52.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_52.Flags = 65534
        Me.kpFrame3_52.LastVisibleSet = True
        Me.kpFrame3_52.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_52.Name = "kpFrame3_52"
        Me.kpFrame3_52.Size = New System.Drawing.Size(1041, 292)
        Me.kpFrame3_52.Text = "Relevés - Extraits"
        Me.kpFrame3_52.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_52.UniqueName = "917B50B09D9E4A9B917B50B09D9E4A9B"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_53, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_53.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_53.Flags = 65534
        Me.kpFrame3_53.LastVisibleSet = True
        Me.kpFrame3_53.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_53.Name = "kpFrame3_53"
        Me.kpFrame3_53.Size = New System.Drawing.Size(1041, 292)
        Me.kpFrame3_53.Text = "Relevés - Ecritures"
        Me.kpFrame3_53.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_53.UniqueName = "66D85AE8409D455E66D85AE8409D455E"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_55, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_55.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_55.Flags = 65534
        Me.kpFrame3_55.LastVisibleSet = True
        Me.kpFrame3_55.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_55.Name = "kpFrame3_55"
        Me.kpFrame3_55.Size = New System.Drawing.Size(1041, 292)
        Me.kpFrame3_55.Text = "Relevé - Tableau de tréso détaillé"
        Me.kpFrame3_55.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_55.UniqueName = "3A6F816828574F703A6F816828574F70"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_56, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_56.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_56.Flags = 65534
        Me.kpFrame3_56.LastVisibleSet = True
        Me.kpFrame3_56.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_56.Name = "kpFrame3_56"
        Me.kpFrame3_56.Size = New System.Drawing.Size(1041, 292)
        Me.kpFrame3_56.Text = "Relevé - Informations complémentaires"
        Me.kpFrame3_56.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_56.UniqueName = "B1B48943E2EA4E10B1B48943E2EA4E10"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_57, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_57.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_57.Flags = 65534
        Me.kpFrame3_57.LastVisibleSet = True
        Me.kpFrame3_57.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_57.Name = "kpFrame3_57"
        Me.kpFrame3_57.Size = New System.Drawing.Size(1041, 292)
        Me.kpFrame3_57.Text = "Relevé - Réponses aux LCR à payer"
        Me.kpFrame3_57.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_57.UniqueName = "B85125299CAD4FD7B85125299CAD4FD7"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_61, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_61.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_61.Flags = 65534
        Me.kpFrame3_61.LastVisibleSet = True
        Me.kpFrame3_61.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_61.Name = "kpFrame3_61"
        Me.kpFrame3_61.Size = New System.Drawing.Size(1041, 292)
        Me.kpFrame3_61.Text = "Transmission - Boite d'envoi"
        Me.kpFrame3_61.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_61.UniqueName = "294B77F13B44427B294B77F13B44427B"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_62, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_62.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_62.Flags = 65534
        Me.kpFrame3_62.LastVisibleSet = True
        Me.kpFrame3_62.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_62.Name = "kpFrame3_62"
        Me.kpFrame3_62.Size = New System.Drawing.Size(1041, 292)
        Me.kpFrame3_62.Text = "Transmission - Serveurs"
        Me.kpFrame3_62.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_62.UniqueName = "F1F529C7FF3F4FBAF1F529C7FF3F4FBA"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_63, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_63.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_63.Flags = 65534
        Me.kpFrame3_63.LastVisibleSet = True
        Me.kpFrame3_63.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_63.Name = "kpFrame3_63"
        Me.kpFrame3_63.Size = New System.Drawing.Size(1041, 292)
        Me.kpFrame3_63.Text = "Transmission - Opérations"
        Me.kpFrame3_63.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_63.UniqueName = "CD20CFF5920D453BCD20CFF5920D453B"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_64, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_64.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_64.Flags = 65534
        Me.kpFrame3_64.LastVisibleSet = True
        Me.kpFrame3_64.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_64.Name = "kpFrame3_64"
        Me.kpFrame3_64.Size = New System.Drawing.Size(1041, 292)
        Me.kpFrame3_64.Text = "Transmission - Scénario"
        Me.kpFrame3_64.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_64.UniqueName = "25E63ADE3B884AF725E63ADE3B884AF7"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_65, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_65.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_65.Flags = 65534
        Me.kpFrame3_65.LastVisibleSet = True
        Me.kpFrame3_65.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_65.Name = "kpFrame3_65"
        Me.kpFrame3_65.Size = New System.Drawing.Size(1041, 292)
        Me.kpFrame3_65.Text = "Transmission - Journal"
        Me.kpFrame3_65.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_65.UniqueName = "84A1B0E044E1483E84A1B0E044E1483E"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_71, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_71.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_71.Flags = 65534
        Me.kpFrame3_71.LastVisibleSet = True
        Me.kpFrame3_71.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_71.Name = "kpFrame3_71"
        Me.kpFrame3_71.Size = New System.Drawing.Size(1044, 70)
        Me.kpFrame3_71.Text = "Société - Société"
        Me.kpFrame3_71.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_71.UniqueName = "263DD4AFD0E546AD263DD4AFD0E546AD"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_72, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_72.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_72.Flags = 65534
        Me.kpFrame3_72.LastVisibleSet = True
        Me.kpFrame3_72.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_72.Name = "kpFrame3_72"
        Me.kpFrame3_72.Size = New System.Drawing.Size(1041, 292)
        Me.kpFrame3_72.Text = "Société - Comptes bancaires"
        Me.kpFrame3_72.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_72.UniqueName = "65EA883767D845B065EA883767D845B0"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_73, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_73.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_73.Flags = 65534
        Me.kpFrame3_73.LastVisibleSet = True
        Me.kpFrame3_73.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_73.Name = "kpFrame3_73"
        Me.kpFrame3_73.Size = New System.Drawing.Size(1041, 292)
        Me.kpFrame3_73.Text = "Société - Comptes en devises"
        Me.kpFrame3_73.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_73.UniqueName = "C09DAECF2D2E4DD3C09DAECF2D2E4DD3"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_PARAPH1, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_PARAPH1.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_PARAPH1.Flags = 65534
        Me.kpFrame3_PARAPH1.LastVisibleSet = True
        Me.kpFrame3_PARAPH1.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_PARAPH1.Name = "kpFrame3_PARAPH1"
        Me.kpFrame3_PARAPH1.Size = New System.Drawing.Size(100, 100)
        Me.kpFrame3_PARAPH1.Text = "Parapheur - Fichiers en attente de signature"
        Me.kpFrame3_PARAPH1.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_PARAPH1.UniqueName = "8BB5950BFAFB4C78F8A45F21BAD06CCA"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_PARAPH2, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_PARAPH2.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_PARAPH2.Flags = 65534
        Me.kpFrame3_PARAPH2.LastVisibleSet = True
        Me.kpFrame3_PARAPH2.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_PARAPH2.Name = "kpFrame3_PARAPH2"
        Me.kpFrame3_PARAPH2.Size = New System.Drawing.Size(100, 100)
        Me.kpFrame3_PARAPH2.Text = "Parapheur - Historique"
        Me.kpFrame3_PARAPH2.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_PARAPH2.UniqueName = "9C3594554E914E18728D054C5A1F6E9B"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_TRESORAPPRO, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_TRESORAPPRO.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_TRESORAPPRO.Flags = 65534
        Me.kpFrame3_TRESORAPPRO.LastVisibleSet = True
        Me.kpFrame3_TRESORAPPRO.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_TRESORAPPRO.Name = "kpFrame3_TRESORAPPRO"
        Me.kpFrame3_TRESORAPPRO.Size = New System.Drawing.Size(100, 100)
        Me.kpFrame3_TRESORAPPRO.Text = "Trésorerie - Rapprochement"
        Me.kpFrame3_TRESORAPPRO.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_TRESORAPPRO.UniqueName = "6EE735F2631445C15AB3575EC6A697F7"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_TRESOGROUPECOMPTE, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_TRESOGROUPECOMPTE.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_TRESOGROUPECOMPTE.Flags = 65534
        Me.kpFrame3_TRESOGROUPECOMPTE.LastVisibleSet = True
        Me.kpFrame3_TRESOGROUPECOMPTE.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_TRESOGROUPECOMPTE.Name = "kpFrame3_TRESOGROUPECOMPTE"
        Me.kpFrame3_TRESOGROUPECOMPTE.Size = New System.Drawing.Size(100, 100)
        Me.kpFrame3_TRESOGROUPECOMPTE.Text = "KryptonPage1"
        Me.kpFrame3_TRESOGROUPECOMPTE.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_TRESOGROUPECOMPTE.UniqueName = "6E2B6CA860E94ABC7084D37D51535D0E"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_TRESOPLACEMENT, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_TRESOPLACEMENT.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_TRESOPLACEMENT.Flags = 65534
        Me.kpFrame3_TRESOPLACEMENT.LastVisibleSet = True
        Me.kpFrame3_TRESOPLACEMENT.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_TRESOPLACEMENT.Name = "kpFrame3_TRESOPLACEMENT"
        Me.kpFrame3_TRESOPLACEMENT.Size = New System.Drawing.Size(100, 100)
        Me.kpFrame3_TRESOPLACEMENT.Text = "Trésorerie - Placements d'excédent"
        Me.kpFrame3_TRESOPLACEMENT.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_TRESOPLACEMENT.UniqueName = "236C7C991F5C4DEF7C93D5A62E95C0F7"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_TRESOVIREQUI, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_TRESOVIREQUI.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_TRESOVIREQUI.Flags = 65534
        Me.kpFrame3_TRESOVIREQUI.LastVisibleSet = True
        Me.kpFrame3_TRESOVIREQUI.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_TRESOVIREQUI.Name = "kpFrame3_TRESOVIREQUI"
        Me.kpFrame3_TRESOVIREQUI.Size = New System.Drawing.Size(100, 100)
        Me.kpFrame3_TRESOVIREQUI.Text = "Trésorerie - Virement d'équilibrage"
        Me.kpFrame3_TRESOVIREQUI.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_TRESOVIREQUI.UniqueName = "1DA144101E9046FA99A84948664B687D"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_TRESOHISTOPLACEMENT, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_TRESOHISTOPLACEMENT.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_TRESOHISTOPLACEMENT.Flags = 65534
        Me.kpFrame3_TRESOHISTOPLACEMENT.LastVisibleSet = True
        Me.kpFrame3_TRESOHISTOPLACEMENT.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_TRESOHISTOPLACEMENT.Name = "kpFrame3_TRESOHISTOPLACEMENT"
        Me.kpFrame3_TRESOHISTOPLACEMENT.Size = New System.Drawing.Size(100, 100)
        Me.kpFrame3_TRESOHISTOPLACEMENT.Text = "Trésorerie - Historique placements d'excédent"
        Me.kpFrame3_TRESOHISTOPLACEMENT.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_TRESOHISTOPLACEMENT.UniqueName = "A46C17C3C6124D806F98C7E6AD72A09F"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_66, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_66.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_66.Flags = 65534
        Me.kpFrame3_66.LastVisibleSet = True
        Me.kpFrame3_66.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_66.Name = "kpFrame3_66"
        Me.kpFrame3_66.Size = New System.Drawing.Size(100, 100)
        Me.kpFrame3_66.Text = "Transmission - Journal Télétransmission"
        Me.kpFrame3_66.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_66.UniqueName = "D965EA9440284B7E62B687616B346B78"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_B2B1, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_B2B1.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_B2B1.Flags = 65534
        Me.kpFrame3_B2B1.LastVisibleSet = True
        Me.kpFrame3_B2B1.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_B2B1.Name = "kpFrame3_B2B1"
        Me.kpFrame3_B2B1.Size = New System.Drawing.Size(100, 100)
        Me.kpFrame3_B2B1.Text = "Prel. SEPA B2B - En attente"
        Me.kpFrame3_B2B1.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_B2B1.UniqueName = "08BADBA15AD449992D940871321B12E0"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_B2B2, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_B2B2.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_B2B2.Flags = 65534
        Me.kpFrame3_B2B2.LastVisibleSet = True
        Me.kpFrame3_B2B2.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_B2B2.Name = "kpFrame3_B2B2"
        Me.kpFrame3_B2B2.Size = New System.Drawing.Size(100, 100)
        Me.kpFrame3_B2B2.Text = "Prel. SEPA B2B - Destinataires"
        Me.kpFrame3_B2B2.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_B2B2.UniqueName = "5E358B0E5CC049D42E9CB7F6163DC41E"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_B2B3, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_B2B3.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_B2B3.Flags = 65534
        Me.kpFrame3_B2B3.LastVisibleSet = True
        Me.kpFrame3_B2B3.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_B2B3.Name = "kpFrame3_B2B3"
        Me.kpFrame3_B2B3.Size = New System.Drawing.Size(100, 100)
        Me.kpFrame3_B2B3.Text = "Prel. SEPA B2B - Banques"
        Me.kpFrame3_B2B3.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_B2B3.UniqueName = "FDFA7B84DE28469C6EB6021F27A3168E"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_B2B4, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_B2B4.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_B2B4.Flags = 65534
        Me.kpFrame3_B2B4.LastVisibleSet = True
        Me.kpFrame3_B2B4.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_B2B4.Name = "kpFrame3_B2B4"
        Me.kpFrame3_B2B4.Size = New System.Drawing.Size(100, 100)
        Me.kpFrame3_B2B4.Text = "Prel. SEPA B2B - Groupes de dest"
        Me.kpFrame3_B2B4.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_B2B4.UniqueName = "F7CC11313A764A4B60993EC1C7701C32"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_B2B7, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_B2B7.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_B2B7.Flags = 65534
        Me.kpFrame3_B2B7.LastVisibleSet = True
        Me.kpFrame3_B2B7.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_B2B7.Name = "kpFrame3_B2B7"
        Me.kpFrame3_B2B7.Size = New System.Drawing.Size(100, 100)
        Me.kpFrame3_B2B7.Text = "Prel. SEPA B2B - Encours"
        Me.kpFrame3_B2B7.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_B2B7.UniqueName = "98AD5888C1C24CDFA6AD13086ED2EF04"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_B2B8, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_B2B8.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_B2B8.Flags = 65534
        Me.kpFrame3_B2B8.LastVisibleSet = True
        Me.kpFrame3_B2B8.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_B2B8.Name = "kpFrame3_B2B8"
        Me.kpFrame3_B2B8.Size = New System.Drawing.Size(100, 100)
        Me.kpFrame3_B2B8.Text = "Prel. SEPA B2B - Historique"
        Me.kpFrame3_B2B8.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_B2B8.UniqueName = "1DD48CCA0AE94A2B98BA1A971E139C47"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_B2B9, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_B2B9.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_B2B9.Flags = 65534
        Me.kpFrame3_B2B9.LastVisibleSet = True
        Me.kpFrame3_B2B9.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_B2B9.Name = "kpFrame3_B2B9"
        Me.kpFrame3_B2B9.Size = New System.Drawing.Size(100, 100)
        Me.kpFrame3_B2B9.Text = "Prel. SEPA B2B - Gestion des mandats"
        Me.kpFrame3_B2B9.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_B2B9.UniqueName = "398730D4FF8E4A01539B55F7B431783C"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_SMR1, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_SMR1.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_SMR1.Flags = 65534
        Me.kpFrame3_SMR1.LastVisibleSet = True
        Me.kpFrame3_SMR1.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_SMR1.Name = "kpFrame3_SMR1"
        Me.kpFrame3_SMR1.Size = New System.Drawing.Size(100, 100)
        Me.kpFrame3_SMR1.Text = "SEPAmail RUBIS - DRE En Attente"
        Me.kpFrame3_SMR1.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_SMR1.UniqueName = "F10BE77C5C8940601D84E6F78104013A"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_SMR2, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_SMR2.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_SMR2.Flags = 65534
        Me.kpFrame3_SMR2.LastVisibleSet = True
        Me.kpFrame3_SMR2.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_SMR2.Name = "kpFrame3_SMR2"
        Me.kpFrame3_SMR2.Size = New System.Drawing.Size(100, 100)
        Me.kpFrame3_SMR2.Text = "SEPAmail RUBIS - Destinataires"
        Me.kpFrame3_SMR2.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_SMR2.UniqueName = "197B278485B7429A70926568D5276B2B"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_SMR3, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_SMR3.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_SMR3.Flags = 65534
        Me.kpFrame3_SMR3.LastVisibleSet = True
        Me.kpFrame3_SMR3.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_SMR3.Name = "kpFrame3_SMR3"
        Me.kpFrame3_SMR3.Size = New System.Drawing.Size(100, 100)
        Me.kpFrame3_SMR3.Text = "SEPAmail RUBIS - Groupes de destinataires"
        Me.kpFrame3_SMR3.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_SMR3.UniqueName = "759D01BC6BA64F3FB788493344859C3B"
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_SMR6, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_SMR6.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_SMR6.Flags = 65534
        Me.kpFrame3_SMR6.LastVisibleSet = True
        Me.kpFrame3_SMR6.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_SMR6.Name = "kpFrame3_SMR6"
    End Sub

End Class
