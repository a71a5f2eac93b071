Partial Class Mainform
    Inherits DevExpress.XtraEditors.XtraForm

    'REMARQUE : la procédure suivante est requise par le Concepteur d'interfaces Windows.
    'Elle peut être modifiée à l'aide du Concepteur d'interfaces Windows.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        '
        'kpFrame2_52
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_52, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_52.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_52.Flags = 65534
        Me.kpFrame2_52.LastVisibleSet = True
        Me.kpFrame2_52.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_52.Name = "kpFrame2_52"
        Me.kpFrame2_52.Size = New System.Drawing.Size(1041, 259)
        Me.kpFrame2_52.Text = "Relevés - Extraits"
        Me.kpFrame2_52.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_52.UniqueName = "57579C0D7DB940D057579C0D7DB940D0"
        '
        'kpFrame2_53
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_53, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_53.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_53.Flags = 65534
        Me.kpFrame2_53.LastVisibleSet = True
        Me.kpFrame2_53.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_53.Name = "kpFrame2_53"
        Me.kpFrame2_53.Size = New System.Drawing.Size(1041, 259)
        Me.kpFrame2_53.Text = "Relevés - Ecritures"
        Me.kpFrame2_53.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_53.UniqueName = "A56FB7D655F64ED4A56FB7D655F64ED4"
        '
        'kpFrame2_54
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_54, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_54.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_54.Flags = 65534
        Me.kpFrame2_54.LastVisibleSet = True
        Me.kpFrame2_54.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_54.Name = "kpFrame2_54"
        Me.kpFrame2_54.Size = New System.Drawing.Size(1041, 259)
        Me.kpFrame2_54.Text = "Relevé - Tableau de trésorerie"
        Me.kpFrame2_54.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_54.UniqueName = "A2FAC06473334581A2FAC06473334581"
        '
        'kpFrame2_55
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_55, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_55.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_55.Flags = 65534
        Me.kpFrame2_55.LastVisibleSet = True
        Me.kpFrame2_55.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_55.Name = "kpFrame2_55"
        Me.kpFrame2_55.Size = New System.Drawing.Size(1041, 259)
        Me.kpFrame2_55.Text = "Relevé - Tableau de tréso détaillé"
        Me.kpFrame2_55.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_55.UniqueName = "E9912206AE7949A5E9912206AE7949A5"
        '
        'kpFrame2_56
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_56, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_56.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_56.Flags = 65534
        Me.kpFrame2_56.LastVisibleSet = True
        Me.kpFrame2_56.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_56.Name = "kpFrame2_56"
        Me.kpFrame2_56.Size = New System.Drawing.Size(1041, 259)
        Me.kpFrame2_56.Text = "Relevé - Informations complémentaires"
        Me.kpFrame2_56.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_56.UniqueName = "71943DEDAAC54A6171943DEDAAC54A61"
        '
        'kpFrame2_57
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_57, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_57.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_57.Flags = 65534
        Me.kpFrame2_57.LastVisibleSet = True
        Me.kpFrame2_57.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_57.Name = "kpFrame2_57"
        Me.kpFrame2_57.Size = New System.Drawing.Size(1041, 259)
        Me.kpFrame2_57.Text = "Relevé - Réponses aux LCR à payer"
        Me.kpFrame2_57.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_57.UniqueName = "4248EEDB4ECF40A34248EEDB4ECF40A3"
        '
        'kpFrame2_61
        '
        Me.kpFrame2_61.AllowDrop = True
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_61, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_61.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_61.Flags = 65534
        Me.kpFrame2_61.LastVisibleSet = True
        Me.kpFrame2_61.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_61.Name = "kpFrame2_61"
        Me.kpFrame2_61.Size = New System.Drawing.Size(1041, 259)
        Me.kpFrame2_61.Text = "Transmission - Boite d'envoi"
        Me.kpFrame2_61.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_61.UniqueName = "ED50E1C385F24BD4ED50E1C385F24BD4"
        '
        'kpFrame2_62
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_62, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_62.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_62.Flags = 65534
        Me.kpFrame2_62.LastVisibleSet = True
        Me.kpFrame2_62.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_62.Name = "kpFrame2_62"
        Me.kpFrame2_62.Size = New System.Drawing.Size(1041, 259)
        Me.kpFrame2_62.Text = "Transmission - Serveurs"
        Me.kpFrame2_62.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_62.UniqueName = "286709535B2E4E86286709535B2E4E86"
        '
        'kpFrame2_63
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_63, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_63.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_63.Flags = 65534
        Me.kpFrame2_63.LastVisibleSet = True
        Me.kpFrame2_63.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_63.Name = "kpFrame2_63"
        Me.kpFrame2_63.Size = New System.Drawing.Size(1041, 259)
        Me.kpFrame2_63.Text = "Transmission - Opérations"
        Me.kpFrame2_63.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_63.UniqueName = "4D9A9FD1219A49454D9A9FD1219A4945"
        '
        'kpFrame2_64
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_64, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_64.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_64.Flags = 65534
        Me.kpFrame2_64.LastVisibleSet = True
        Me.kpFrame2_64.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_64.Name = "kpFrame2_64"
        Me.kpFrame2_64.Size = New System.Drawing.Size(1041, 259)
        Me.kpFrame2_64.Text = "Transmission - Scénario"
        Me.kpFrame2_64.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_64.UniqueName = "818EA10AC0114905818EA10AC0114905"
        '
        'kpFrame2_65
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_65, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_65.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_65.Flags = 65534
        Me.kpFrame2_65.LastVisibleSet = True
        Me.kpFrame2_65.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_65.Name = "kpFrame2_65"
        Me.kpFrame2_65.Size = New System.Drawing.Size(1041, 259)
        Me.kpFrame2_65.Text = "Transmission - Journal"
        Me.kpFrame2_65.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_65.UniqueName = "F69981500129423BF69981500129423B"
        '
        'kpFrame2_72
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_72, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_72.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_72.Flags = 65534
        Me.kpFrame2_72.LastVisibleSet = True
        Me.kpFrame2_72.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_72.Name = "kpFrame2_72"
        Me.kpFrame2_72.Size = New System.Drawing.Size(1041, 259)
        Me.kpFrame2_72.Text = "Société - Comptes bancaires"
        Me.kpFrame2_72.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_72.UniqueName = "ECC9269D54854C22ECC9269D54854C22"
        '
        'kpFrame2_73
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_73, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_73.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_73.Flags = 65534
        Me.kpFrame2_73.LastVisibleSet = True
        Me.kpFrame2_73.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_73.Name = "kpFrame2_73"
        Me.kpFrame2_73.Size = New System.Drawing.Size(1041, 259)
        Me.kpFrame2_73.Text = "Société - Comptes en devises"
        Me.kpFrame2_73.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_73.UniqueName = "0789AF21AB0140EC0789AF21AB0140EC"
        '
        'kpFrame2_PARAPH1
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_PARAPH1, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_PARAPH1.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_PARAPH1.Flags = 65534
        Me.kpFrame2_PARAPH1.LastVisibleSet = True
        Me.kpFrame2_PARAPH1.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_PARAPH1.Name = "kpFrame2_PARAPH1"
        Me.kpFrame2_PARAPH1.Size = New System.Drawing.Size(1043, 593)
        Me.kpFrame2_PARAPH1.Text = "Parapheur - Fichiers en attente de signature"
        Me.kpFrame2_PARAPH1.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_PARAPH1.UniqueName = "EC02B01FC0884AED9B8F1E3C9B702615"
        '
        'kpFrame2_PARAPH2
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_PARAPH2, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_PARAPH2.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_PARAPH2.Flags = 65534
        Me.kpFrame2_PARAPH2.LastVisibleSet = True
        Me.kpFrame2_PARAPH2.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_PARAPH2.Name = "kpFrame2_PARAPH2"
        Me.kpFrame2_PARAPH2.Size = New System.Drawing.Size(1043, 593)
        Me.kpFrame2_PARAPH2.Text = "Parapheur - Historique"
        Me.kpFrame2_PARAPH2.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_PARAPH2.UniqueName = "96BBA35E00EA4A7FE785019BBC12FD92"
        '
        'kpFrame2_TRESORAPPRO
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_TRESORAPPRO, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_TRESORAPPRO.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_TRESORAPPRO.Flags = 65534
        Me.kpFrame2_TRESORAPPRO.LastVisibleSet = True
        Me.kpFrame2_TRESORAPPRO.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_TRESORAPPRO.Name = "kpFrame2_TRESORAPPRO"
        Me.kpFrame2_TRESORAPPRO.Size = New System.Drawing.Size(100, 100)
        Me.kpFrame2_TRESORAPPRO.Text = "Trésorerie - Rapprochement"
        Me.kpFrame2_TRESORAPPRO.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_TRESORAPPRO.UniqueName = "FDC577C55FD54BE17BAFFCEA8F120D0F"
        '
        'kpFrame2_TRESOGROUPECOMPTE
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_TRESOGROUPECOMPTE, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_TRESOGROUPECOMPTE.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_TRESOGROUPECOMPTE.Flags = 65534
        Me.kpFrame2_TRESOGROUPECOMPTE.LastVisibleSet = True
        Me.kpFrame2_TRESOGROUPECOMPTE.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_TRESOGROUPECOMPTE.Name = "kpFrame2_TRESOGROUPECOMPTE"
        Me.kpFrame2_TRESOGROUPECOMPTE.Size = New System.Drawing.Size(100, 100)
        Me.kpFrame2_TRESOGROUPECOMPTE.Text = "Trésorie - Groupe de compte"
        Me.kpFrame2_TRESOGROUPECOMPTE.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_TRESOGROUPECOMPTE.UniqueName = "EF179F053AF441C2B99C8FBE2D8AE9F1"
        '
        'kpFrame2_TRESOVIREQUI
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_TRESOVIREQUI, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_TRESOVIREQUI.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_TRESOVIREQUI.Flags = 65534
        Me.kpFrame2_TRESOVIREQUI.LastVisibleSet = True
        Me.kpFrame2_TRESOVIREQUI.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_TRESOVIREQUI.Name = "kpFrame2_TRESOVIREQUI"
        Me.kpFrame2_TRESOVIREQUI.Size = New System.Drawing.Size(100, 100)
        Me.kpFrame2_TRESOVIREQUI.Text = "Trésorerie - Virements d'équilibrage"
        Me.kpFrame2_TRESOVIREQUI.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_TRESOVIREQUI.UniqueName = "6FE1485DE58F4941248DFAEF69867D76"
        '
        'kpFrame2_TRESOHISTOVIREQUI
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_TRESOHISTOVIREQUI, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_TRESOHISTOVIREQUI.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_TRESOHISTOVIREQUI.Flags = 65534
        Me.kpFrame2_TRESOHISTOVIREQUI.LastVisibleSet = True
        Me.kpFrame2_TRESOHISTOVIREQUI.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_TRESOHISTOVIREQUI.Name = "kpFrame2_TRESOHISTOVIREQUI"
        Me.kpFrame2_TRESOHISTOVIREQUI.Size = New System.Drawing.Size(100, 100)
        Me.kpFrame2_TRESOHISTOVIREQUI.Text = "Trésorerie - Historique des virements d'équilibrage"
        Me.kpFrame2_TRESOHISTOVIREQUI.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_TRESOHISTOVIREQUI.UniqueName = "EF64AE8A0C364D901D944D0E6175B35A"
        '
        'kpFrame2_74
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_74, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_74.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_74.Flags = 65534
        Me.kpFrame2_74.LastVisibleSet = True
        Me.kpFrame2_74.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_74.Name = "kpFrame2_74"
        Me.kpFrame2_74.Size = New System.Drawing.Size(100, 100)
        Me.kpFrame2_74.Text = "Société - Comptes libres"
        Me.kpFrame2_74.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_74.UniqueName = "AAA78E38B18D40DBB584A7D95E01B514"
        '
        'kpFrame2_TRESOPLACEMENT
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_TRESOPLACEMENT, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_TRESOPLACEMENT.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_TRESOPLACEMENT.Flags = 65534
        Me.kpFrame2_TRESOPLACEMENT.LastVisibleSet = True
        Me.kpFrame2_TRESOPLACEMENT.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_TRESOPLACEMENT.Name = "kpFrame2_TRESOPLACEMENT"
        Me.kpFrame2_TRESOPLACEMENT.Size = New System.Drawing.Size(100, 100)
        Me.kpFrame2_TRESOPLACEMENT.Text = "Trésorerie - Placement d'excédent"
        Me.kpFrame2_TRESOPLACEMENT.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_TRESOPLACEMENT.UniqueName = "50E2B53BC96D4B0ED0B7592FAEE0B5C6"
        '
        'kpFrame2_TRESOHISTOPLACEMENT
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_TRESOHISTOPLACEMENT, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_TRESOHISTOPLACEMENT.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_TRESOHISTOPLACEMENT.Flags = 65534
        Me.kpFrame2_TRESOHISTOPLACEMENT.LastVisibleSet = True
        Me.kpFrame2_TRESOHISTOPLACEMENT.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_TRESOHISTOPLACEMENT.Name = "kpFrame2_TRESOHISTOPLACEMENT"
        Me.kpFrame2_TRESOHISTOPLACEMENT.Size = New System.Drawing.Size(100, 100)
        Me.kpFrame2_TRESOHISTOPLACEMENT.Text = "Trésorerie - Historique placement d'excédent"
        Me.kpFrame2_TRESOHISTOPLACEMENT.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_TRESOHISTOPLACEMENT.UniqueName = "7510583CFB6A467756BDC46BB5AE60FB"
        '
        'kpFrame2_66
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_66, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_66.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_66.Flags = 65534
        Me.kpFrame2_66.LastVisibleSet = True
        Me.kpFrame2_66.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_66.Name = "kpFrame2_66"
        Me.kpFrame2_66.Size = New System.Drawing.Size(100, 100)
        Me.kpFrame2_66.Text = "Transmission - Journal Télétransmission"
        Me.kpFrame2_66.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_66.UniqueName = "7FEBFA979D034B5829902B54D4B553D6"
        '
        'kpFrame2_B2B1
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_B2B1, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_B2B1.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_B2B1.Flags = 65534
        Me.kpFrame2_B2B1.LastVisibleSet = True
        Me.kpFrame2_B2B1.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_B2B1.Name = "kpFrame2_B2B1"
        Me.kpFrame2_B2B1.Size = New System.Drawing.Size(1043, 593)
        Me.kpFrame2_B2B1.Text = "Prel. SEPA B2B - En attente"
        Me.kpFrame2_B2B1.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_B2B1.UniqueName = "C60690507A3740951198701034D02056"
        '
        'kpFrame2_B2B2
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_B2B2, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_B2B2.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_B2B2.Flags = 65534
        Me.kpFrame2_B2B2.LastVisibleSet = True
        Me.kpFrame2_B2B2.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_B2B2.Name = "kpFrame2_B2B2"
        Me.kpFrame2_B2B2.Size = New System.Drawing.Size(100, 100)
        Me.kpFrame2_B2B2.Text = "Prel. SEPA B2B - Destinataires"
        Me.kpFrame2_B2B2.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_B2B2.UniqueName = "207027CD02374E6846AED618BC75FC10"
        '
        'kpFrame2_B2B3
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_B2B3, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_B2B3.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_B2B3.Flags = 65534
        Me.kpFrame2_B2B3.LastVisibleSet = True
        Me.kpFrame2_B2B3.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_B2B3.Name = "kpFrame2_B2B3"
        Me.kpFrame2_B2B3.Size = New System.Drawing.Size(1043, 593)
        Me.kpFrame2_B2B3.Text = "Prel. SEPA B2B - Banques"
        Me.kpFrame2_B2B3.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_B2B3.UniqueName = "15CBB17C4A18471CC6A2B265CF65ABB6"
        '
        'kpFrame2_B2B4
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_B2B4, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_B2B4.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_B2B4.Flags = 65534
        Me.kpFrame2_B2B4.LastVisibleSet = True
        Me.kpFrame2_B2B4.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_B2B4.Name = "kpFrame2_B2B4"
        Me.kpFrame2_B2B4.Size = New System.Drawing.Size(1043, 593)
        Me.kpFrame2_B2B4.Text = "Prel. SEPA B2B - Groupes de dest"
        Me.kpFrame2_B2B4.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_B2B4.UniqueName = "9D413AFA6FF74421B583D5C5A02D1405"
        '
        'kpFrame2_B2B5
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_B2B5, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_B2B5.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_B2B5.Flags = 65534
        Me.kpFrame2_B2B5.LastVisibleSet = True
        Me.kpFrame2_B2B5.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_B2B5.Name = "kpFrame2_B2B5"
        Me.kpFrame2_B2B5.Size = New System.Drawing.Size(1043, 593)
        Me.kpFrame2_B2B5.Text = "Prel. SEPA B2B - Génération auto"
        Me.kpFrame2_B2B5.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_B2B5.UniqueName = "52C022FC089C48A7DBB2624052E680AD"
        '
        'kpFrame2_B2B6
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_B2B6, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_B2B6.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_B2B6.Flags = 65534
        Me.kpFrame2_B2B6.LastVisibleSet = True
        Me.kpFrame2_B2B6.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_B2B6.Name = "kpFrame2_B2B6"
        Me.kpFrame2_B2B6.Size = New System.Drawing.Size(100, 100)
        Me.kpFrame2_B2B6.Text = "Prel. SEPA B2B - Prel. SEPA groupes"
        Me.kpFrame2_B2B6.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_B2B6.UniqueName = "F59A36BE4B324DEC9EB19059C9808748"
        '
        'kpFrame2_B2B7
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_B2B7, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_B2B7.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_B2B7.Flags = 65534
        Me.kpFrame2_B2B7.LastVisibleSet = True
        Me.kpFrame2_B2B7.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_B2B7.Name = "kpFrame2_B2B7"
        Me.kpFrame2_B2B7.Size = New System.Drawing.Size(1043, 593)
        Me.kpFrame2_B2B7.Text = "Prel. SEPA B2B -  Encours"
        Me.kpFrame2_B2B7.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_B2B7.UniqueName = "1ACB947B388B4729BB86E849E1C682AE"
        '
        'kpFrame2_B2B8
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_B2B8, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_B2B8.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_B2B8.Flags = 65534
        Me.kpFrame2_B2B8.LastVisibleSet = True
        Me.kpFrame2_B2B8.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_B2B8.Name = "kpFrame2_B2B8"
        Me.kpFrame2_B2B8.Size = New System.Drawing.Size(100, 100)
        Me.kpFrame2_B2B8.Text = "Prel. SEPA B2B - Historique"
        Me.kpFrame2_B2B8.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_B2B8.UniqueName = "031D24F6E4E84F96C59B23ABDD878CFA"
        '
        'kpFrame2_B2B9
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_B2B9, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_B2B9.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_B2B9.Flags = 65534
        Me.kpFrame2_B2B9.LastVisibleSet = True
        Me.kpFrame2_B2B9.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_B2B9.Name = "kpFrame2_B2B9"
        Me.kpFrame2_B2B9.Size = New System.Drawing.Size(1043, 593)
        Me.kpFrame2_B2B9.Text = "Prel. SEPA  B2B - Gestion des mandats"
        Me.kpFrame2_B2B9.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_B2B9.UniqueName = "73C7EFBB46B940AFAAA29595B42A1265"
        '
        'kpFrame2_SMR1
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_SMR1, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_SMR1.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_SMR1.Flags = 65534
        Me.kpFrame2_SMR1.LastVisibleSet = True
        Me.kpFrame2_SMR1.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_SMR1.Name = "kpFrame2_SMR1"
        Me.kpFrame2_SMR1.Size = New System.Drawing.Size(100, 100)
        Me.kpFrame2_SMR1.Text = "SEPAmail - DRE En Attente"
        Me.kpFrame2_SMR1.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_SMR1.UniqueName = "0408FA719B4C484BF0AF6C61F6C4D9A8"
        '
        'kpFrame2_SMR2
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_SMR2, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_SMR2.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_SMR2.Flags = 65534
        Me.kpFrame2_SMR2.LastVisibleSet = True
        Me.kpFrame2_SMR2.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_SMR2.Name = "kpFrame2_SMR2"
        Me.kpFrame2_SMR2.Size = New System.Drawing.Size(100, 100)
        Me.kpFrame2_SMR2.Text = "SEPAmail - Destinataires"
        Me.kpFrame2_SMR2.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_SMR2.UniqueName = "C3B689AFCEE049C5C88B367482DC7ABF"
        '
        'kpFrame2_SMR3
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_SMR3, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_SMR3.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_SMR3.Flags = 65534
        Me.kpFrame2_SMR3.LastVisibleSet = True
        Me.kpFrame2_SMR3.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_SMR3.Name = "kpFrame2_SMR3"
        Me.kpFrame2_SMR3.Size = New System.Drawing.Size(100, 100)
        Me.kpFrame2_SMR3.Text = "SEPAmail - Groupes de destinataires"
        Me.kpFrame2_SMR3.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_SMR3.UniqueName = "576D9C631B814A24C5B95A0410E25D06"
        '
        'kpFrame2_SMR4
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_SMR4, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_SMR4.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_SMR4.Flags = 65534
        Me.kpFrame2_SMR4.LastVisibleSet = True
        Me.kpFrame2_SMR4.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_SMR4.Name = "kpFrame2_SMR4"
        Me.kpFrame2_SMR4.Size = New System.Drawing.Size(100, 100)
        Me.kpFrame2_SMR4.Text = "SEPAmail - Génération Automatique"
        Me.kpFrame2_SMR4.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_SMR4.UniqueName = "074F7224D8ED4F047BB576D66965CC61"
        '
        'kpFrame2_SMR5
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_SMR5, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_SMR5.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_SMR5.Flags = 65534
        Me.kpFrame2_SMR5.LastVisibleSet = True
        Me.kpFrame2_SMR5.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_SMR5.Name = "kpFrame2_SMR5"
        Me.kpFrame2_SMR5.Size = New System.Drawing.Size(100, 100)
        Me.kpFrame2_SMR5.Text = "SEPAmail - DRE Groupées"
        Me.kpFrame2_SMR5.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_SMR5.UniqueName = "0F034DAB5C2D4EF792A9142C13ACB284"
        '
        'kpFrame2_SMR6
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_SMR6, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_SMR6.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_SMR6.Flags = 65534
        Me.kpFrame2_SMR6.LastVisibleSet = True
        Me.kpFrame2_SMR6.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_SMR6.Name = "kpFrame2_SMR6"
        Me.kpFrame2_SMR6.Size = New System.Drawing.Size(100, 100)
        Me.kpFrame2_SMR6.Text = "SEPAmail - Encours"
        Me.kpFrame2_SMR6.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_SMR6.UniqueName = "00061F2A75284E4F4DA82F5306FCA5B5"
        '
        'kpFrame2_SMR7
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_SMR7, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_SMR7.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_SMR7.Flags = 65534
        Me.kpFrame2_SMR7.LastVisibleSet = True
        Me.kpFrame2_SMR7.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_SMR7.Name = "kpFrame2_SMR7"
        Me.kpFrame2_SMR7.Size = New System.Drawing.Size(100, 100)
        Me.kpFrame2_SMR7.Text = "SEPAmail - Suivi de Flux"
        Me.kpFrame2_SMR7.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_SMR7.UniqueName = "25267F08C087406340A005C57601BFBD"
        '
        'kpFrame2_SMR8
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_SMR8, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_SMR8.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_SMR8.Flags = 65534
        Me.kpFrame2_SMR8.LastVisibleSet = True
        Me.kpFrame2_SMR8.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_SMR8.Name = "kpFrame2_SMR8"
        Me.kpFrame2_SMR8.Size = New System.Drawing.Size(100, 100)
        Me.kpFrame2_SMR8.Text = "SEPAmail - Historique"
        Me.kpFrame2_SMR8.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_SMR8.UniqueName = "38E5CE0F25FA432C37BA51BBE2488718"
        '
        'kpFrame2_SMR9
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_SMR9, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_SMR9.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_SMR9.Flags = 65534
        Me.kpFrame2_SMR9.LastVisibleSet = True
        Me.kpFrame2_SMR9.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_SMR9.Name = "kpFrame2_SMR9"
        Me.kpFrame2_SMR9.Size = New System.Drawing.Size(100, 100)
        Me.kpFrame2_SMR9.Text = "SEPAmail - Informations complémentaires"
        Me.kpFrame2_SMR9.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_SMR9.UniqueName = "423977006CF54CAC2BBE7058318ADDB3"
        '
        'PanelRecherche
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.PanelRecherche, DevExpress.Utils.DefaultBoolean.[Default])
        Me.PanelRecherche.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelRecherche.Controls.Add(Me.knSearch)
        Me.PanelRecherche.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelRecherche.Location = New System.Drawing.Point(0, 48)
        Me.PanelRecherche.Name = "PanelRecherche"
        Me.PanelRecherche.Padding = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.PanelRecherche.Size = New System.Drawing.Size(1043, 48)
        Me.PanelRecherche.TabIndex = 8
        '
        'knSearch
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.knSearch, DevExpress.Utils.DefaultBoolean.[Default])
        Me.knSearch.Button.ButtonDisplayLogic = ComponentFactory.Krypton.Navigator.ButtonDisplayLogic.Context
        Me.knSearch.Button.CloseButtonAction = ComponentFactory.Krypton.Navigator.CloseButtonAction.None
        Me.knSearch.Button.CloseButtonDisplay = ComponentFactory.Krypton.Navigator.ButtonDisplay.Hide
        Me.knSearch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.knSearch.Location = New System.Drawing.Point(0, 0)
        Me.knSearch.Name = "knSearch"
        Me.knSearch.NavigatorMode = ComponentFactory.Krypton.Navigator.NavigatorMode.HeaderBarCheckButtonGroup
        Me.knSearch.Pages.AddRange(New ComponentFactory.Krypton.Navigator.KryptonPage() {Me.kpSearch_11, Me.kpSearch_12, Me.kpSearch_21, Me.kpSearch_22, Me.kpSearch_31, Me.kpSearch_32, Me.kpSearch_81, Me.kpSearch_82, Me.kpSearch_RFT1, Me.kpSearch_RFT2, Me.kpSearch_41, Me.kpSearch_42, Me.kpSearch_SCT1, Me.kpSearch_SCT2, Me.kpSearch_SDD2, Me.kpSearch_53, Me.kpSearch_B2B2, Me.kpSearch_SMR1, Me.kpSearch_SMR2, Me.kpSearch_SMR9})
        Me.knSearch.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.ProfessionalOffice2003
        Me.knSearch.SelectedIndex = 0
        Me.knSearch.Size = New System.Drawing.Size(1043, 43)
        Me.knSearch.TabIndex = 0
        Me.knSearch.Text = "KryptonNavigator3"
        '
        'kpSearch_11
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpSearch_11, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpSearch_11.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpSearch_11.Flags = 65534
        Me.kpSearch_11.LastVisibleSet = True
        Me.kpSearch_11.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpSearch_11.Name = "kpSearch_11"
        Me.kpSearch_11.Size = New System.Drawing.Size(1041, 50)
        Me.kpSearch_11.Text = "Portefeuille - En Attente"
        Me.kpSearch_11.ToolTipTitle = "Page ToolTip"
        Me.kpSearch_11.UniqueName = "E6004573A23E4B25E6004573A23E4B25"
        '
        'kpSearch_12
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpSearch_12, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpSearch_12.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpSearch_12.Flags = 65534
        Me.kpSearch_12.LastVisibleSet = True
        Me.kpSearch_12.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpSearch_12.Name = "kpSearch_12"
        Me.kpSearch_12.Size = New System.Drawing.Size(1041, 50)
        Me.kpSearch_12.Text = "Portefeuille - Clients"
        Me.kpSearch_12.ToolTipTitle = "Page ToolTip"
        Me.kpSearch_12.UniqueName = "A3D34192ED06415AA3D34192ED06415A"
        '
        'kpSearch_21
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpSearch_21, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpSearch_21.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpSearch_21.Flags = 65534
        Me.kpSearch_21.LastVisibleSet = True
        Me.kpSearch_21.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpSearch_21.Name = "kpSearch_21"
        Me.kpSearch_21.Size = New System.Drawing.Size(1041, 50)
        Me.kpSearch_21.Text = "Vir. - En attente"
        Me.kpSearch_21.ToolTipTitle = "Page ToolTip"
        Me.kpSearch_21.UniqueName = "FB650731747B4D5BFB650731747B4D5B"
        '
        'kpSearch_22
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpSearch_22, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpSearch_22.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpSearch_22.Flags = 65534
        Me.kpSearch_22.LastVisibleSet = True
        Me.kpSearch_22.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpSearch_22.Name = "kpSearch_22"
        Me.kpSearch_22.Size = New System.Drawing.Size(1041, 50)
        Me.kpSearch_22.Text = "Vir. - Beneficiaires"
        Me.kpSearch_22.ToolTipTitle = "Page ToolTip"
        Me.kpSearch_22.UniqueName = "7CB7778A97EB41597CB7778A97EB4159"
        '
        'kpSearch_31
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpSearch_31, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpSearch_31.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpSearch_31.Flags = 65534
        Me.kpSearch_31.LastVisibleSet = True
        Me.kpSearch_31.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpSearch_31.Name = "kpSearch_31"
        Me.kpSearch_31.Size = New System.Drawing.Size(1041, 50)
        Me.kpSearch_31.Text = "Vir. Euro - En attente"
        Me.kpSearch_31.ToolTipTitle = "Page ToolTip"
        Me.kpSearch_31.UniqueName = "D0417BEF2DFD46EAD0417BEF2DFD46EA"
        '
        'kpSearch_32
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpSearch_32, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpSearch_32.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpSearch_32.Flags = 65534
        Me.kpSearch_32.LastVisibleSet = True
        Me.kpSearch_32.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpSearch_32.Name = "kpSearch_32"
        Me.kpSearch_32.Size = New System.Drawing.Size(1039, 50)
        Me.kpSearch_32.Text = "Vir. Euro - Bénéficiaires"
        Me.kpSearch_32.ToolTipTitle = "Page ToolTip"
        Me.kpSearch_32.UniqueName = "4FD4699BB65043B74FD4699BB65043B7"
        '
        'kpSearch_81
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpSearch_81, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpSearch_81.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpSearch_81.Flags = 65534
        Me.kpSearch_81.LastVisibleSet = True
        Me.kpSearch_81.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpSearch_81.Name = "kpSearch_81"
        Me.kpSearch_81.Size = New System.Drawing.Size(1041, 50)
        Me.kpSearch_81.Text = "Vir. Int - En attente"
        Me.kpSearch_81.ToolTipTitle = "Page ToolTip"
        Me.kpSearch_81.UniqueName = "8EA1548CA7054DE68EA1548CA7054DE6"
        '
        'kpSearch_82
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpSearch_82, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpSearch_82.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpSearch_82.Flags = 65534
        Me.kpSearch_82.LastVisibleSet = True
        Me.kpSearch_82.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpSearch_82.Name = "kpSearch_82"
        Me.kpSearch_82.Size = New System.Drawing.Size(1041, 50)
        Me.kpSearch_82.Text = "Vir. Int - Beneficiaires"
        Me.kpSearch_82.ToolTipTitle = "Page ToolTip"
        Me.kpSearch_82.UniqueName = "7C3A279ECE5243D37C3A279ECE5243D3"
        '
        'kpSearch_RFT1
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpSearch_RFT1, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpSearch_RFT1.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpSearch_RFT1.Flags = 65534
        Me.kpSearch_RFT1.LastVisibleSet = True
        Me.kpSearch_RFT1.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpSearch_RFT1.Name = "kpSearch_RFT1"
        Me.kpSearch_RFT1.Size = New System.Drawing.Size(1039, 50)
        Me.kpSearch_RFT1.Text = "MT101 - En attente"
        Me.kpSearch_RFT1.ToolTipTitle = "Page ToolTip"
        Me.kpSearch_RFT1.UniqueName = "EA721CBA79C14132EA721CBA79C14132"
        '
        'kpSearch_RFT2
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpSearch_RFT2, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpSearch_RFT2.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpSearch_RFT2.Flags = 65534
        Me.kpSearch_RFT2.LastVisibleSet = True
        Me.kpSearch_RFT2.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpSearch_RFT2.Name = "kpSearch_RFT2"
        Me.kpSearch_RFT2.Size = New System.Drawing.Size(1039, 50)
        Me.kpSearch_RFT2.Text = "MT101 - Beneficiaires"
        Me.kpSearch_RFT2.ToolTipTitle = "Page ToolTip"
        Me.kpSearch_RFT2.UniqueName = "CA4641A814AB4A9BCA4641A814AB4A9B"
        '
        'kpSearch_41
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpSearch_41, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpSearch_41.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)

    End Sub

End Class
