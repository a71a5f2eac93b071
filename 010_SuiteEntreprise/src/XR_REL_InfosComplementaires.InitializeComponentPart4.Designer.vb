Partial Class XR_REL_InfosComplementaires
    Inherits DevExpress.XtraReports.UI.XtraReport

    'NOTE : la procédure suivante est requise par le Concepteur de rapports
    'Elle peut être modifiée à l'aide du Concepteur de rapports. 
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        'Text32
        '
        Me.Text32.Size = New System.Drawing.Size(50, 14)
        Me.Text32.StylePriority.UseBackColor = False
        Me.Text32.Text = "Acceptation"
        Me.Text32.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text33
        '
        Me.Text33.BackColor = System.Drawing.Color.Transparent
        Me.Text33.BorderColor = System.Drawing.Color.Black
        Me.Text33.CanGrow = False
        Me.Text33.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text33.ForeColor = System.Drawing.Color.Black
        Me.Text33.Location = New System.Drawing.Point(508, 120)
        Me.Text33.Name = "Text33"
        Me.Text33.Size = New System.Drawing.Size(158, 14)
        Me.Text33.StylePriority.UseBackColor = False
        Me.Text33.Text = "Motif de non-paiement"
        Me.Text33.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text34
        '
        Me.Text34.BackColor = System.Drawing.Color.Transparent
        Me.Text34.BorderColor = System.Drawing.Color.Black
        Me.Text34.CanGrow = False
        Me.Text34.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text34.ForeColor = System.Drawing.Color.Black
        Me.Text34.Location = New System.Drawing.Point(450, 134)
        Me.Text34.Name = "Text34"
        Me.Text34.Size = New System.Drawing.Size(217, 14)
        Me.Text34.StylePriority.UseBackColor = False
        Me.Text34.Text = "Référence Tireur"
        Me.Text34.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text35
        '
        Me.Text35.BackColor = System.Drawing.Color.Transparent
        Me.Text35.BorderColor = System.Drawing.Color.Black
        Me.Text35.CanGrow = False
        Me.Text35.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text35.ForeColor = System.Drawing.Color.Black
        Me.Text35.Location = New System.Drawing.Point(2, 134)
        Me.Text35.Name = "Text35"
        Me.Text35.Size = New System.Drawing.Size(183, 14)
        Me.Text35.StylePriority.UseBackColor = False
        Me.Text35.Text = "Référence Tiré"
        Me.Text35.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblEMETEUR3
        '
        Me.lblEMETEUR3.BackColor = System.Drawing.Color.Transparent
        Me.lblEMETEUR3.BorderColor = System.Drawing.Color.Black
        Me.lblEMETEUR3.CanGrow = False
        Me.lblEMETEUR3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblEMETEUR3.ForeColor = System.Drawing.Color.Black
        Me.lblEMETEUR3.Location = New System.Drawing.Point(120, 84)
        Me.lblEMETEUR3.Name = "lblEMETEUR3"
        Me.lblEMETEUR3.Size = New System.Drawing.Size(547, 14)
        Me.lblEMETEUR3.StylePriority.UseBackColor = False
        Me.lblEMETEUR3.Text = "EMETEUR"
        Me.lblEMETEUR3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text8
        '
        Me.Text8.BackColor = System.Drawing.Color.Transparent
        Me.Text8.BorderColor = System.Drawing.Color.Black
        Me.Text8.CanGrow = False
        Me.Text8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Text8.ForeColor = System.Drawing.Color.Black
        Me.Text8.Location = New System.Drawing.Point(0, 0)
        Me.Text8.Name = "Text8"
        Me.Text8.Size = New System.Drawing.Size(667, 25)
        Me.Text8.StylePriority.UseBackColor = False
        Me.Text8.StylePriority.UseTextAlignment = False
        Me.Text8.Text = "Effets de commerce rejetés"
        Me.Text8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblNOM_FICHIER3
        '
        Me.lblNOM_FICHIER3.BackColor = System.Drawing.Color.Transparent
        Me.lblNOM_FICHIER3.BorderColor = System.Drawing.Color.Black
        Me.lblNOM_FICHIER3.CanGrow = False
        Me.lblNOM_FICHIER3.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblNOM_FICHIER3.ForeColor = System.Drawing.Color.Black
        Me.lblNOM_FICHIER3.Location = New System.Drawing.Point(155, 35)
        Me.lblNOM_FICHIER3.Name = "lblNOM_FICHIER3"
        Me.lblNOM_FICHIER3.Size = New System.Drawing.Size(511, 14)
        Me.lblNOM_FICHIER3.StylePriority.UseBackColor = False
        Me.lblNOM_FICHIER3.Text = "NOM_FICHIER"
        Me.lblNOM_FICHIER3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDATE_RECEPTION3
        '
        Me.lblDATE_RECEPTION3.BackColor = System.Drawing.Color.Transparent
        Me.lblDATE_RECEPTION3.BorderColor = System.Drawing.Color.Black
        Me.lblDATE_RECEPTION3.CanGrow = False
        Me.lblDATE_RECEPTION3.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDATE_RECEPTION3.ForeColor = System.Drawing.Color.Black
        Me.lblDATE_RECEPTION3.Location = New System.Drawing.Point(155, 50)
        Me.lblDATE_RECEPTION3.Name = "lblDATE_RECEPTION3"
        Me.lblDATE_RECEPTION3.Size = New System.Drawing.Size(511, 14)
        Me.lblDATE_RECEPTION3.StylePriority.UseBackColor = False
        Me.lblDATE_RECEPTION3.Text = "DATE_RECEPTION"
        Me.lblDATE_RECEPTION3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB3
        '
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB3.BackColor = System.Drawing.Color.Transparent
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB3.BorderColor = System.Drawing.Color.Black
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB3.CanGrow = False
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB3.ForeColor = System.Drawing.Color.Black
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB3.Location = New System.Drawing.Point(120, 98)
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB3.Name = "lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB3"
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB3.Size = New System.Drawing.Size(547, 14)
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB3.StylePriority.UseBackColor = False
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB3.Text = "DOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB"
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Box22
        '
        Me.Box22.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Box22.BorderColor = System.Drawing.Color.Black
        Me.Box22.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box22.Location = New System.Drawing.Point(0, 0)
        Me.Box22.Name = "Box22"
        Me.Box22.Size = New System.Drawing.Size(667, 25)
        Me.Box22.StylePriority.UseBackColor = False
        Me.Box22.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text9
        '
        Me.Text9.BackColor = System.Drawing.Color.Transparent
        Me.Text9.BorderColor = System.Drawing.Color.Black
        Me.Text9.CanGrow = False
        Me.Text9.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text9.ForeColor = System.Drawing.Color.Black
        Me.Text9.Location = New System.Drawing.Point(0, 33)
        Me.Text9.Name = "Text9"
        Me.Text9.Size = New System.Drawing.Size(150, 14)
        Me.Text9.StylePriority.UseBackColor = False
        Me.Text9.Text = "Fichier analysé :"
        Me.Text9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text10
        '
        Me.Text10.BackColor = System.Drawing.Color.Transparent
        Me.Text10.BorderColor = System.Drawing.Color.Black
        Me.Text10.CanGrow = False
        Me.Text10.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text10.ForeColor = System.Drawing.Color.Black
        Me.Text10.Location = New System.Drawing.Point(0, 50)
        Me.Text10.Name = "Text10"
        Me.Text10.Size = New System.Drawing.Size(150, 14)
        Me.Text10.StylePriority.UseBackColor = False
        Me.Text10.Text = "Reçu le :"
        Me.Text10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Box27
        '
        Me.Box27.BackColor = System.Drawing.Color.Transparent
        Me.Box27.BorderColor = System.Drawing.Color.Black
        Me.Box27.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box27.Location = New System.Drawing.Point(0, 119)
        Me.Box27.Name = "Box27"
        Me.Box27.Size = New System.Drawing.Size(667, 28)
        Me.Box27.StylePriority.UseBackColor = False
        Me.Box27.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDATE_RELEVE4
        '
        Me.lblDATE_RELEVE4.BackColor = System.Drawing.Color.Transparent
        Me.lblDATE_RELEVE4.BorderColor = System.Drawing.Color.Black
        Me.lblDATE_RELEVE4.CanGrow = False
        Me.lblDATE_RELEVE4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDATE_RELEVE4.ForeColor = System.Drawing.Color.Black
        Me.lblDATE_RELEVE4.Location = New System.Drawing.Point(0, 67)
        Me.lblDATE_RELEVE4.Name = "lblDATE_RELEVE4"
        Me.lblDATE_RELEVE4.Size = New System.Drawing.Size(667, 14)
        Me.lblDATE_RELEVE4.StylePriority.UseBackColor = False
        Me.lblDATE_RELEVE4.Text = "Prélèvements rejetés du DATE_RELEVE"
        Me.lblDATE_RELEVE4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text44
        '
        Me.Text44.BackColor = System.Drawing.Color.Transparent
        Me.Text44.BorderColor = System.Drawing.Color.Black
        Me.Text44.CanGrow = False
        Me.Text44.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text44.ForeColor = System.Drawing.Color.Black
        Me.Text44.Location = New System.Drawing.Point(0, 81)
        Me.Text44.Name = "Text44"
        Me.Text44.Size = New System.Drawing.Size(116, 14)
        Me.Text44.StylePriority.UseBackColor = False
        Me.Text44.Text = "Emetteur : "
        Me.Text44.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text45
        '
        Me.Text45.BackColor = System.Drawing.Color.Transparent
        Me.Text45.BorderColor = System.Drawing.Color.Black
        Me.Text45.CanGrow = False
        Me.Text45.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text45.ForeColor = System.Drawing.Color.Black
        Me.Text45.Location = New System.Drawing.Point(0, 95)
        Me.Text45.Name = "Text45"
        Me.Text45.Size = New System.Drawing.Size(116, 14)
        Me.Text45.StylePriority.UseBackColor = False
        Me.Text45.Text = "Domiciliation bancaire : "
        Me.Text45.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblEMETEUR4
        '
        Me.lblEMETEUR4.BackColor = System.Drawing.Color.Transparent
        Me.lblEMETEUR4.BorderColor = System.Drawing.Color.Black
        Me.lblEMETEUR4.CanGrow = False
        Me.lblEMETEUR4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblEMETEUR4.ForeColor = System.Drawing.Color.Black
        Me.lblEMETEUR4.Location = New System.Drawing.Point(120, 81)
        Me.lblEMETEUR4.Name = "lblEMETEUR4"
        Me.lblEMETEUR4.Size = New System.Drawing.Size(547, 14)
        Me.lblEMETEUR4.StylePriority.UseBackColor = False
        Me.lblEMETEUR4.Text = "EMETEUR"
        Me.lblEMETEUR4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text11
        '
        Me.Text11.BackColor = System.Drawing.Color.Transparent
        Me.Text11.BorderColor = System.Drawing.Color.Black
        Me.Text11.CanGrow = False
        Me.Text11.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Text11.ForeColor = System.Drawing.Color.Black
        Me.Text11.Location = New System.Drawing.Point(0, 0)
        Me.Text11.Name = "Text11"
        Me.Text11.Size = New System.Drawing.Size(667, 25)
        Me.Text11.StylePriority.UseBackColor = False
        Me.Text11.StylePriority.UseTextAlignment = False
        Me.Text11.Text = "Prélèvements rejetés"
        Me.Text11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblNOM_FICHIER4
        '
        Me.lblNOM_FICHIER4.BackColor = System.Drawing.Color.Transparent
        Me.lblNOM_FICHIER4.BorderColor = System.Drawing.Color.Black
        Me.lblNOM_FICHIER4.CanGrow = False
        Me.lblNOM_FICHIER4.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblNOM_FICHIER4.ForeColor = System.Drawing.Color.Black
        Me.lblNOM_FICHIER4.Location = New System.Drawing.Point(155, 33)
        Me.lblNOM_FICHIER4.Name = "lblNOM_FICHIER4"
        Me.lblNOM_FICHIER4.Size = New System.Drawing.Size(511, 14)
        Me.lblNOM_FICHIER4.StylePriority.UseBackColor = False
        Me.lblNOM_FICHIER4.Text = "NOM_FICHIER"
        Me.lblNOM_FICHIER4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDATE_RECEPTION4
        '
        Me.lblDATE_RECEPTION4.BackColor = System.Drawing.Color.Transparent
        Me.lblDATE_RECEPTION4.BorderColor = System.Drawing.Color.Black
        Me.lblDATE_RECEPTION4.CanGrow = False
        Me.lblDATE_RECEPTION4.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDATE_RECEPTION4.ForeColor = System.Drawing.Color.Black
        Me.lblDATE_RECEPTION4.Location = New System.Drawing.Point(155, 47)
        Me.lblDATE_RECEPTION4.Name = "lblDATE_RECEPTION4"
        Me.lblDATE_RECEPTION4.Size = New System.Drawing.Size(511, 14)
        Me.lblDATE_RECEPTION4.StylePriority.UseBackColor = False
        Me.lblDATE_RECEPTION4.Text = "DATE_RECEPTION"
        Me.lblDATE_RECEPTION4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB4
        '
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB4.BackColor = System.Drawing.Color.Transparent
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB4.BorderColor = System.Drawing.Color.Black
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB4.CanGrow = False
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB4.ForeColor = System.Drawing.Color.Black
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB4.Location = New System.Drawing.Point(120, 95)
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB4.Name = "lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB4"
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB4.Size = New System.Drawing.Size(547, 14)
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB4.StylePriority.UseBackColor = False
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB4.Text = "DOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB"
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Box28
        '
        Me.Box28.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Box28.BorderColor = System.Drawing.Color.Black
        Me.Box28.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box28.Location = New System.Drawing.Point(0, 0)
        Me.Box28.Name = "Box28"
        Me.Box28.Size = New System.Drawing.Size(667, 25)
        Me.Box28.StylePriority.UseBackColor = False
        Me.Box28.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text12
        '
        Me.Text12.BackColor = System.Drawing.Color.Transparent
        Me.Text12.BorderColor = System.Drawing.Color.Black
        Me.Text12.CanGrow = False
        Me.Text12.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text12.ForeColor = System.Drawing.Color.Black
        Me.Text12.Location = New System.Drawing.Point(0, 33)
        Me.Text12.Name = "Text12"
        Me.Text12.Size = New System.Drawing.Size(150, 14)
        Me.Text12.StylePriority.UseBackColor = False
        Me.Text12.Text = "Fichier analysé :"
        Me.Text12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text13
        '
        Me.Text13.BackColor = System.Drawing.Color.Transparent
        Me.Text13.BorderColor = System.Drawing.Color.Black
        Me.Text13.CanGrow = False
        Me.Text13.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text13.ForeColor = System.Drawing.Color.Black
        Me.Text13.Location = New System.Drawing.Point(0, 47)
        Me.Text13.Name = "Text13"
        Me.Text13.Size = New System.Drawing.Size(150, 14)
        Me.Text13.StylePriority.UseBackColor = False
        Me.Text13.Text = "Reçu le :"
        Me.Text13.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Box30
        '
        Me.Box30.BackColor = System.Drawing.Color.Transparent
        Me.Box30.BorderColor = System.Drawing.Color.Black
        Me.Box30.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box30.Location = New System.Drawing.Point(0, 8)
        Me.Box30.Name = "Box30"
        Me.Box30.Size = New System.Drawing.Size(667, 14)
        Me.Box30.StylePriority.UseBackColor = False
        Me.Box30.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text46
        '
        Me.Text46.BackColor = System.Drawing.Color.Transparent
        Me.Text46.BorderColor = System.Drawing.Color.Black
        Me.Text46.CanGrow = False
        Me.Text46.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text46.ForeColor = System.Drawing.Color.Black
        Me.Text46.Location = New System.Drawing.Point(2, 8)
        Me.Text46.Name = "Text46"
        Me.Text46.Size = New System.Drawing.Size(150, 14)
        Me.Text46.StylePriority.UseBackColor = False
        Me.Text46.Text = "Destinataire"
        Me.Text46.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text47
        '
        Me.Text47.BackColor = System.Drawing.Color.Transparent
        Me.Text47.BorderColor = System.Drawing.Color.Black
        Me.Text47.CanGrow = False
        Me.Text47.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text47.ForeColor = System.Drawing.Color.Black
        Me.Text47.Location = New System.Drawing.Point(158, 8)
        Me.Text47.Name = "Text47"
        Me.Text47.Size = New System.Drawing.Size(50, 14)
        Me.Text47.StylePriority.UseBackColor = False
        Me.Text47.Text = "Echéance"
        Me.Text47.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text48
        '
        Me.Text48.BackColor = System.Drawing.Color.Transparent
        Me.Text48.BorderColor = System.Drawing.Color.Black
        Me.Text48.CanGrow = False
        Me.Text48.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text48.ForeColor = System.Drawing.Color.Black
        Me.Text48.Location = New System.Drawing.Point(217, 8)
        Me.Text48.Name = "Text48"
        Me.Text48.Size = New System.Drawing.Size(100, 14)
        Me.Text48.StylePriority.UseBackColor = False
        Me.Text48.Text = "Montant"
        Me.Text48.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Text49
        '
        Me.Text49.BackColor = System.Drawing.Color.Transparent
        Me.Text49.BorderColor = System.Drawing.Color.Black
        Me.Text49.CanGrow = False
        Me.Text49.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text49.ForeColor = System.Drawing.Color.Black
        Me.Text49.Location = New System.Drawing.Point(325, 8)
        Me.Text49.Name = "Text49"
        Me.Text49.Size = New System.Drawing.Size(133, 14)
        Me.Text49.StylePriority.UseBackColor = False
        Me.Text49.Text = "Libellé"
        Me.Text49.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text50
        '
        Me.Text50.BackColor = System.Drawing.Color.Transparent
        Me.Text50.BorderColor = System.Drawing.Color.Black
        Me.Text50.CanGrow = False
        Me.Text50.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text50.ForeColor = System.Drawing.Color.Black
        Me.Text50.Location = New System.Drawing.Point(458, 8)
        Me.Text50.Name = "Text50"
        Me.Text50.Size = New System.Drawing.Size(67, 14)
        Me.Text50.StylePriority.UseBackColor = False
        Me.Text50.Text = "Référence"
        Me.Text50.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text51
        '
        Me.Text51.BackColor = System.Drawing.Color.Transparent
        Me.Text51.BorderColor = System.Drawing.Color.Black
        Me.Text51.CanGrow = False
        Me.Text51.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text51.ForeColor = System.Drawing.Color.Black
        Me.Text51.Location = New System.Drawing.Point(525, 8)
        Me.Text51.Name = "Text51"
        Me.Text51.Size = New System.Drawing.Size(141, 14)
        Me.Text51.StylePriority.UseBackColor = False
        Me.Text51.Text = "Motif de non-paiement"
        Me.Text51.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Box13
        '
        Me.Box13.BackColor = System.Drawing.Color.Transparent
        Me.Box13.BorderColor = System.Drawing.Color.Black
        Me.Box13.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box13.Location = New System.Drawing.Point(0, 8)
        Me.Box13.Name = "Box13"
        Me.Box13.Size = New System.Drawing.Size(667, 28)
        Me.Box13.StylePriority.UseBackColor = False
        Me.Box13.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text166
        '
        Me.Text166.BackColor = System.Drawing.Color.Transparent
        Me.Text166.BorderColor = System.Drawing.Color.Black
        Me.Text166.CanGrow = False
        Me.Text166.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text166.ForeColor = System.Drawing.Color.Black
        Me.Text166.Location = New System.Drawing.Point(2, 8)
        Me.Text166.Name = "Text166"
        Me.Text166.Size = New System.Drawing.Size(150, 14)
        Me.Text166.StylePriority.UseBackColor = False
        Me.Text166.Text = "Destinataire"
        Me.Text166.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text167
        '
        Me.Text167.BackColor = System.Drawing.Color.Transparent
        Me.Text167.BorderColor = System.Drawing.Color.Black
        Me.Text167.CanGrow = False
        Me.Text167.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text167.ForeColor = System.Drawing.Color.Black
        Me.Text167.Location = New System.Drawing.Point(158, 8)
        Me.Text167.Name = "Text167"
        Me.Text167.Size = New System.Drawing.Size(50, 14)
        Me.Text167.StylePriority.UseBackColor = False
        Me.Text167.Text = "Echéance"
        Me.Text167.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text168
        '
        Me.Text168.BackColor = System.Drawing.Color.Transparent
        Me.Text168.BorderColor = System.Drawing.Color.Black
        Me.Text168.CanGrow = False
        Me.Text168.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text168.ForeColor = System.Drawing.Color.Black
        Me.Text168.Location = New System.Drawing.Point(217, 8)
        Me.Text168.Name = "Text168"
        Me.Text168.Size = New System.Drawing.Size(100, 14)
        Me.Text168.StylePriority.UseBackColor = False
        Me.Text168.Text = "Montant"
        Me.Text168.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Text169
        '
        Me.Text169.BackColor = System.Drawing.Color.Transparent
        Me.Text169.BorderColor = System.Drawing.Color.Black
        Me.Text169.CanGrow = False
        Me.Text169.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text169.ForeColor = System.Drawing.Color.Black
        Me.Text169.Location = New System.Drawing.Point(325, 8)
        Me.Text169.Name = "Text169"
        Me.Text169.Size = New System.Drawing.Size(133, 14)
        Me.Text169.StylePriority.UseBackColor = False
        Me.Text169.Text = "Libellé"
        Me.Text169.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text170
        '
        Me.Text170.BackColor = System.Drawing.Color.Transparent
        Me.Text170.BorderColor = System.Drawing.Color.Black
        Me.Text170.CanGrow = False
        Me.Text170.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text170.ForeColor = System.Drawing.Color.Black
        Me.Text170.Location = New System.Drawing.Point(458, 8)
        Me.Text170.Name = "Text170"
        Me.Text170.Size = New System.Drawing.Size(67, 14)
        Me.Text170.StylePriority.UseBackColor = False
        Me.Text170.Text = "Référence"
        Me.Text170.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text171
        '
        Me.Text171.BackColor = System.Drawing.Color.Transparent
        Me.Text171.BorderColor = System.Drawing.Color.Black
        Me.Text171.CanGrow = False
        Me.Text171.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text171.ForeColor = System.Drawing.Color.Black
        Me.Text171.Location = New System.Drawing.Point(525, 8)
        Me.Text171.Name = "Text171"
        Me.Text171.Size = New System.Drawing.Size(141, 14)
        Me.Text171.StylePriority.UseBackColor = False
        Me.Text171.Text = "Motif de non-paiement"
        Me.Text171.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text172
        '
        Me.Text172.BackColor = System.Drawing.Color.Transparent
        Me.Text172.BorderColor = System.Drawing.Color.Black
        Me.Text172.CanGrow = False
        Me.Text172.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text172.ForeColor = System.Drawing.Color.Black
        Me.Text172.Location = New System.Drawing.Point(158, 22)
        Me.Text172.Name = "Text172"
        Me.Text172.Size = New System.Drawing.Size(158, 14)
        Me.Text172.StylePriority.UseBackColor = False
        Me.Text172.Text = "RIB"
        Me.Text172.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Box6
        '
        Me.Box6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Box6.BorderColor = System.Drawing.Color.Black
        Me.Box6.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box6.Location = New System.Drawing.Point(0, 0)
        Me.Box6.Name = "Box6"
        Me.Box6.Size = New System.Drawing.Size(667, 25)
        Me.Box6.StylePriority.UseBackColor = False
        Me.Box6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text136
        '
        Me.Text136.BackColor = System.Drawing.Color.Transparent
        Me.Text136.BorderColor = System.Drawing.Color.Black
        Me.Text136.CanGrow = False
        Me.Text136.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Text136.ForeColor = System.Drawing.Color.Black
        Me.Text136.Location = New System.Drawing.Point(0, 0)
        Me.Text136.Name = "Text136"
        Me.Text136.Size = New System.Drawing.Size(667, 25)
        Me.Text136.StylePriority.UseBackColor = False
        Me.Text136.StylePriority.UseTextAlignment = False
        Me.Text136.Text = "Prélèvements reçus"
        Me.Text136.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Text137
        '
        Me.Text137.BackColor = System.Drawing.Color.Transparent
        Me.Text137.BorderColor = System.Drawing.Color.Black
        Me.Text137.CanGrow = False
        Me.Text137.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text137.ForeColor = System.Drawing.Color.Black
        Me.Text137.Location = New System.Drawing.Point(0, 33)
        Me.Text137.Name = "Text137"
        Me.Text137.Size = New System.Drawing.Size(150, 14)
        Me.Text137.StylePriority.UseBackColor = False
        Me.Text137.Text = "Fichier analysé :"
        Me.Text137.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblNOM_FICHIER5
        '
        Me.lblNOM_FICHIER5.BackColor = System.Drawing.Color.Transparent
        Me.lblNOM_FICHIER5.BorderColor = System.Drawing.Color.Black
        Me.lblNOM_FICHIER5.CanGrow = False
        Me.lblNOM_FICHIER5.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblNOM_FICHIER5.ForeColor = System.Drawing.Color.Black
        Me.lblNOM_FICHIER5.Location = New System.Drawing.Point(150, 33)
        Me.lblNOM_FICHIER5.Name = "lblNOM_FICHIER5"
        Me.lblNOM_FICHIER5.Size = New System.Drawing.Size(517, 14)
        Me.lblNOM_FICHIER5.StylePriority.UseBackColor = False
        Me.lblNOM_FICHIER5.Text = "NOM_FICHIER"
        Me.lblNOM_FICHIER5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text138
        '
        Me.Text138.BackColor = System.Drawing.Color.Transparent
        Me.Text138.BorderColor = System.Drawing.Color.Black
        Me.Text138.CanGrow = False
        Me.Text138.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text138.ForeColor = System.Drawing.Color.Black
        Me.Text138.Location = New System.Drawing.Point(0, 47)
        Me.Text138.Name = "Text138"
        Me.Text138.Size = New System.Drawing.Size(150, 14)
        Me.Text138.StylePriority.UseBackColor = False
        Me.Text138.Text = "Reçu le :"
        Me.Text138.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDATE_RECEPTION5
        '
        Me.lblDATE_RECEPTION5.BackColor = System.Drawing.Color.Transparent
        Me.lblDATE_RECEPTION5.BorderColor = System.Drawing.Color.Black
        Me.lblDATE_RECEPTION5.CanGrow = False
        Me.lblDATE_RECEPTION5.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDATE_RECEPTION5.ForeColor = System.Drawing.Color.Black
        Me.lblDATE_RECEPTION5.Location = New System.Drawing.Point(150, 47)
        Me.lblDATE_RECEPTION5.Name = "lblDATE_RECEPTION5"
        Me.lblDATE_RECEPTION5.Size = New System.Drawing.Size(517, 14)
        Me.lblDATE_RECEPTION5.StylePriority.UseBackColor = False
        Me.lblDATE_RECEPTION5.Text = "DATE_RECEPTION"
        Me.lblDATE_RECEPTION5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDATE_RELEVE5
        '
        Me.lblDATE_RELEVE5.BackColor = System.Drawing.Color.Transparent
        Me.lblDATE_RELEVE5.BorderColor = System.Drawing.Color.Black
        Me.lblDATE_RELEVE5.CanGrow = False
        Me.lblDATE_RELEVE5.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDATE_RELEVE5.ForeColor = System.Drawing.Color.Black
        Me.lblDATE_RELEVE5.Location = New System.Drawing.Point(0, 67)
        Me.lblDATE_RELEVE5.Name = "lblDATE_RELEVE5"
        Me.lblDATE_RELEVE5.Size = New System.Drawing.Size(667, 14)
        Me.lblDATE_RELEVE5.StylePriority.UseBackColor = False
        Me.lblDATE_RELEVE5.Text = "Prélèvements reçus du DATE_RELEVE"
        Me.lblDATE_RELEVE5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text140
        '
        Me.Text140.BackColor = System.Drawing.Color.Transparent
        Me.Text140.BorderColor = System.Drawing.Color.Black
        Me.Text140.CanGrow = False
        Me.Text140.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text140.ForeColor = System.Drawing.Color.Black
        Me.Text140.Location = New System.Drawing.Point(0, 81)
        Me.Text140.Name = "Text140"
        Me.Text140.Size = New System.Drawing.Size(116, 14)
        Me.Text140.StylePriority.UseBackColor = False
        Me.Text140.Text = "Emetteur : "
        Me.Text140.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblEMETEUR5
        '
        Me.lblEMETEUR5.BackColor = System.Drawing.Color.Transparent
        Me.lblEMETEUR5.BorderColor = System.Drawing.Color.Black
        Me.lblEMETEUR5.CanGrow = False
        Me.lblEMETEUR5.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblEMETEUR5.ForeColor = System.Drawing.Color.Black
        Me.lblEMETEUR5.Location = New System.Drawing.Point(115, 81)
        Me.lblEMETEUR5.Name = "lblEMETEUR5"
        Me.lblEMETEUR5.Size = New System.Drawing.Size(552, 14)
        Me.lblEMETEUR5.StylePriority.UseBackColor = False
        Me.lblEMETEUR5.Text = "EMETEUR"
        Me.lblEMETEUR5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text141
        '
        Me.Text141.BackColor = System.Drawing.Color.Transparent
        Me.Text141.BorderColor = System.Drawing.Color.Black
        Me.Text141.CanGrow = False
        Me.Text141.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text141.ForeColor = System.Drawing.Color.Black
        Me.Text141.Location = New System.Drawing.Point(0, 94)
        Me.Text141.Name = "Text141"
        Me.Text141.Size = New System.Drawing.Size(116, 14)
        Me.Text141.StylePriority.UseBackColor = False
        Me.Text141.Text = "Domiciliation bancaire : "
        Me.Text141.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB5
        '
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB5.BackColor = System.Drawing.Color.Transparent
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB5.BorderColor = System.Drawing.Color.Black
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB5.CanGrow = False
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB5.Font = New System.Drawing.Font("Arial", 7.0!)
    End Sub

End Class
