Partial Class XR_REL_InfosComplementaires
    Inherits DevExpress.XtraReports.UI.XtraReport

    'REMARQUE : la procédure suivante est requise par le Concepteur de rapport
    'Elle peut être modifiée à l'aide du Concepteur de rapport.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        ' 
        ' Text15
        ' 
        Me.Text15.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text15.ForeColor = System.Drawing.Color.Black
        Me.Text15.Location = New System.Drawing.Point(0, 47)
        Me.Text15.Name = "Text15"
        Me.Text15.Size = New System.Drawing.Size(150, 14)
        Me.Text15.StylePriority.UseBackColor = False
        Me.Text15.Text = "Reçu le :"
        Me.Text15.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        ' 
        ' lblDATE_RECEPTION8
        ' 
        Me.lblDATE_RECEPTION8.BackColor = System.Drawing.Color.Transparent
        Me.lblDATE_RECEPTION8.BorderColor = System.Drawing.Color.Black
        Me.lblDATE_RECEPTION8.CanGrow = False
        Me.lblDATE_RECEPTION8.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDATE_RECEPTION8.ForeColor = System.Drawing.Color.Black
        Me.lblDATE_RECEPTION8.Location = New System.Drawing.Point(155, 47)
        Me.lblDATE_RECEPTION8.Name = "lblDATE_RECEPTION8"
        Me.lblDATE_RECEPTION8.Size = New System.Drawing.Size(511, 14)
        Me.lblDATE_RECEPTION8.StylePriority.UseBackColor = False
        Me.lblDATE_RECEPTION8.Text = "DATE_RECEPTION"
        Me.lblDATE_RECEPTION8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        ' 
        ' lblDATE_RELEVE8
        ' 
        Me.lblDATE_RELEVE8.BackColor = System.Drawing.Color.Transparent
        Me.lblDATE_RELEVE8.BorderColor = System.Drawing.Color.Black
        Me.lblDATE_RELEVE8.CanGrow = False
        Me.lblDATE_RELEVE8.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDATE_RELEVE8.ForeColor = System.Drawing.Color.Black
        Me.lblDATE_RELEVE8.Location = New System.Drawing.Point(0, 67)
        Me.lblDATE_RELEVE8.Name = "lblDATE_RELEVE8"
        Me.lblDATE_RELEVE8.Size = New System.Drawing.Size(667, 14)
        Me.lblDATE_RELEVE8.StylePriority.UseBackColor = False
        Me.lblDATE_RELEVE8.Text = "Virements du DATE_RELEVE"
        Me.lblDATE_RELEVE8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        ' 
        ' Text36
        ' 
        Me.Text36.BackColor = System.Drawing.Color.Transparent
        Me.Text36.BorderColor = System.Drawing.Color.Black
        Me.Text36.CanGrow = False
        Me.Text36.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text36.ForeColor = System.Drawing.Color.Black
        Me.Text36.Location = New System.Drawing.Point(0, 81)
        Me.Text36.Name = "Text36"
        Me.Text36.Size = New System.Drawing.Size(116, 14)
        Me.Text36.StylePriority.UseBackColor = False
        Me.Text36.Text = "Emetteur :"
        Me.Text36.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        ' 
        ' lblEMETEUR8
        ' 
        Me.lblEMETEUR8.BackColor = System.Drawing.Color.Transparent
        Me.lblEMETEUR8.BorderColor = System.Drawing.Color.Black
        Me.lblEMETEUR8.CanGrow = False
        Me.lblEMETEUR8.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblEMETEUR8.ForeColor = System.Drawing.Color.Black
        Me.lblEMETEUR8.Location = New System.Drawing.Point(120, 81)
        Me.lblEMETEUR8.Name = "lblEMETEUR8"
        Me.lblEMETEUR8.Size = New System.Drawing.Size(547, 14)
        Me.lblEMETEUR8.StylePriority.UseBackColor = False
        Me.lblEMETEUR8.Text = "EMETEUR"
        Me.lblEMETEUR8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        ' 
        ' Text101
        ' 
        Me.Text101.BackColor = System.Drawing.Color.Transparent
        Me.Text101.BorderColor = System.Drawing.Color.Black
        Me.Text101.CanGrow = False
        Me.Text101.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text101.ForeColor = System.Drawing.Color.Black
        Me.Text101.Location = New System.Drawing.Point(0, 95)
        Me.Text101.Name = "Text101"
        Me.Text101.Size = New System.Drawing.Size(116, 14)
        Me.Text101.StylePriority.UseBackColor = False
        Me.Text101.Text = "Domiciliation bancaire : "
        Me.Text101.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        ' 
        ' lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB8
        ' 
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB8.BackColor = System.Drawing.Color.Transparent
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB8.BorderColor = System.Drawing.Color.Black
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB8.CanGrow = False
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB8.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB8.ForeColor = System.Drawing.Color.Black
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB8.Location = New System.Drawing.Point(120, 95)
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB8.Name = "lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB8"
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB8.Size = New System.Drawing.Size(547, 14)
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB8.StylePriority.UseBackColor = False
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB8.Text = "DOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB"
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        ' 
        ' Box2
        ' 
        Me.Box2.BackColor = System.Drawing.Color.Transparent
        Me.Box2.BorderColor = System.Drawing.Color.Black
        Me.Box2.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box2.Location = New System.Drawing.Point(0, 117)
        Me.Box2.Name = "Box2"
        Me.Box2.Size = New System.Drawing.Size(667, 28)
        Me.Box2.StylePriority.UseBackColor = False
        Me.Box2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        ' 
        ' Text102
        ' 
        Me.Text102.BackColor = System.Drawing.Color.Transparent
        Me.Text102.BorderColor = System.Drawing.Color.Black
        Me.Text102.CanGrow = False
        Me.Text102.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text102.ForeColor = System.Drawing.Color.Black
        Me.Text102.Location = New System.Drawing.Point(2, 117)
        Me.Text102.Name = "Text102"
        Me.Text102.Size = New System.Drawing.Size(200, 17)
        Me.Text102.StylePriority.UseBackColor = False
        Me.Text102.Text = "Donneur d'ordre"
        Me.Text102.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        ' 
        ' Text103
        ' 
        Me.Text103.BackColor = System.Drawing.Color.Transparent
        Me.Text103.BorderColor = System.Drawing.Color.Black
        Me.Text103.CanGrow = False
        Me.Text103.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text103.ForeColor = System.Drawing.Color.Black
        Me.Text103.Location = New System.Drawing.Point(208, 117)
        Me.Text103.Name = "Text103"
        Me.Text103.Size = New System.Drawing.Size(50, 14)
        Me.Text103.StylePriority.UseBackColor = False
        Me.Text103.Text = "Exécution"
        Me.Text103.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        ' 
        ' Text104
        ' 
        Me.Text104.BackColor = System.Drawing.Color.Transparent
        Me.Text104.BorderColor = System.Drawing.Color.Black
        Me.Text104.CanGrow = False
        Me.Text104.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text104.ForeColor = System.Drawing.Color.Black
        Me.Text104.Location = New System.Drawing.Point(267, 117)
        Me.Text104.Name = "Text104"
        Me.Text104.Size = New System.Drawing.Size(135, 14)
        Me.Text104.StylePriority.UseBackColor = False
        Me.Text104.Text = "Montant"
        Me.Text104.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        ' 
        ' Text105
        ' 
        Me.Text105.BackColor = System.Drawing.Color.Transparent
        Me.Text105.BorderColor = System.Drawing.Color.Black
        Me.Text105.CanGrow = False
        Me.Text105.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text105.ForeColor = System.Drawing.Color.Black
        Me.Text105.Location = New System.Drawing.Point(408, 117)
        Me.Text105.Name = "Text105"
        Me.Text105.Size = New System.Drawing.Size(258, 14)
        Me.Text105.StylePriority.UseBackColor = False
        Me.Text105.Text = "Libellé"
        Me.Text105.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        ' 
        ' Text106
        ' 
        Me.Text106.BackColor = System.Drawing.Color.Transparent
        Me.Text106.BorderColor = System.Drawing.Color.Black
        Me.Text106.CanGrow = False
        Me.Text106.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text106.ForeColor = System.Drawing.Color.Black
        Me.Text106.Location = New System.Drawing.Point(408, 132)
        Me.Text106.Name = "Text106"
        Me.Text106.Size = New System.Drawing.Size(258, 14)
        Me.Text106.StylePriority.UseBackColor = False
        Me.Text106.Text = "Référence"
        Me.Text106.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        ' 
        ' Text107
        ' 
        Me.Text107.BackColor = System.Drawing.Color.Transparent
        Me.Text107.BorderColor = System.Drawing.Color.Black
        Me.Text107.CanGrow = False
        Me.Text107.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text107.ForeColor = System.Drawing.Color.Black
        Me.Text107.Location = New System.Drawing.Point(2, 132)
        Me.Text107.Name = "Text107"
        Me.Text107.Size = New System.Drawing.Size(200, 14)
        Me.Text107.StylePriority.UseBackColor = False
        Me.Text107.Text = "Domiciliation donneur d'ordre"
        Me.Text107.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        ' 
        ' lblDATE_RELEVE9
        ' 
        Me.lblDATE_RELEVE9.BackColor = System.Drawing.Color.Transparent
        Me.lblDATE_RELEVE9.BorderColor = System.Drawing.Color.Black
        Me.lblDATE_RELEVE9.CanGrow = False
        Me.lblDATE_RELEVE9.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDATE_RELEVE9.ForeColor = System.Drawing.Color.Black
        Me.lblDATE_RELEVE9.Location = New System.Drawing.Point(0, 67)
        Me.lblDATE_RELEVE9.Name = "lblDATE_RELEVE9"
        Me.lblDATE_RELEVE9.Size = New System.Drawing.Size(667, 14)
        Me.lblDATE_RELEVE9.StylePriority.UseBackColor = False
        Me.lblDATE_RELEVE9.Text = "Virements rectifiés du DATE_RELEVE"
        Me.lblDATE_RELEVE9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        ' 
        ' Text85
        ' 
        Me.Text85.BackColor = System.Drawing.Color.Transparent
        Me.Text85.BorderColor = System.Drawing.Color.Black
        Me.Text85.CanGrow = False
        Me.Text85.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text85.ForeColor = System.Drawing.Color.Black
        Me.Text85.Location = New System.Drawing.Point(0, 81)
        Me.Text85.Name = "Text85"
        Me.Text85.Size = New System.Drawing.Size(117, 14)
        Me.Text85.StylePriority.UseBackColor = False
        Me.Text85.Text = "Emetteur opérations : "
        Me.Text85.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        ' 
        ' Text86
        ' 
        Me.Text86.BackColor = System.Drawing.Color.Transparent
        Me.Text86.BorderColor = System.Drawing.Color.Black
        Me.Text86.CanGrow = False
        Me.Text86.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text86.ForeColor = System.Drawing.Color.Black
        Me.Text86.Location = New System.Drawing.Point(0, 95)
        Me.Text86.Name = "Text86"
        Me.Text86.Size = New System.Drawing.Size(117, 14)
        Me.Text86.StylePriority.UseBackColor = False
        Me.Text86.Text = "Domiciliation bancaire : "
        Me.Text86.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        ' 
        ' Text87
        ' 
        Me.Text87.BackColor = System.Drawing.Color.Transparent
        Me.Text87.BorderColor = System.Drawing.Color.Black
        Me.Text87.CanGrow = False
        Me.Text87.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text87.ForeColor = System.Drawing.Color.Black
        Me.Text87.Location = New System.Drawing.Point(2, 117)
        Me.Text87.Name = "Text87"
        Me.Text87.Size = New System.Drawing.Size(223, 14)
        Me.Text87.StylePriority.UseBackColor = False
        Me.Text87.Text = "Destinataire opérations"
        Me.Text87.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        ' 
        ' Text88
        ' 
        Me.Text88.BackColor = System.Drawing.Color.Transparent
        Me.Text88.BorderColor = System.Drawing.Color.Black
        Me.Text88.CanGrow = False
        Me.Text88.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text88.ForeColor = System.Drawing.Color.Black
        Me.Text88.Location = New System.Drawing.Point(231, 117)
        Me.Text88.Name = "Text88"
        Me.Text88.Size = New System.Drawing.Size(217, 14)
        Me.Text88.StylePriority.UseBackColor = False
        Me.Text88.Text = "Ancien compte bancaire"
        Me.Text88.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        ' 
        ' Text89
        ' 
        Me.Text89.BackColor = System.Drawing.Color.Transparent
        Me.Text89.BorderColor = System.Drawing.Color.Black
        Me.Text89.CanGrow = False
        Me.Text89.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text89.ForeColor = System.Drawing.Color.Black
        Me.Text89.Location = New System.Drawing.Point(456, 117)
        Me.Text89.Name = "Text89"
        Me.Text89.Size = New System.Drawing.Size(210, 14)
        Me.Text89.StylePriority.UseBackColor = False
        Me.Text89.Text = "Nouveau compte bancaire"
        Me.Text89.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        ' 
        ' lblEMETEUR9
        ' 
        Me.lblEMETEUR9.BackColor = System.Drawing.Color.Transparent
        Me.lblEMETEUR9.BorderColor = System.Drawing.Color.Black
        Me.lblEMETEUR9.CanGrow = False
        Me.lblEMETEUR9.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblEMETEUR9.ForeColor = System.Drawing.Color.Black
        Me.lblEMETEUR9.Location = New System.Drawing.Point(115, 81)
        Me.lblEMETEUR9.Name = "lblEMETEUR9"
        Me.lblEMETEUR9.Size = New System.Drawing.Size(552, 14)
        Me.lblEMETEUR9.StylePriority.UseBackColor = False
        Me.lblEMETEUR9.Text = "EMETEUR"
        Me.lblEMETEUR9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        ' 
        ' Text42
        ' 
        Me.Text42.BackColor = System.Drawing.Color.Transparent
        Me.Text42.BorderColor = System.Drawing.Color.Black
        Me.Text42.CanGrow = False
        Me.Text42.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Text42.ForeColor = System.Drawing.Color.Black
        Me.Text42.Location = New System.Drawing.Point(0, 0)
        Me.Text42.Name = "Text42"
        Me.Text42.Size = New System.Drawing.Size(667, 25)
        Me.Text42.StylePriority.UseBackColor = False
        Me.Text42.StylePriority.UseTextAlignment = False
        Me.Text42.Text = "Virements rectifiés ou ""à vérifier irrecevables"""
        Me.Text42.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        ' 
        ' lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB9
        ' 
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB9.BackColor = System.Drawing.Color.Transparent
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB9.BorderColor = System.Drawing.Color.Black
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB9.CanGrow = False
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB9.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB9.ForeColor = System.Drawing.Color.Black
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB9.Location = New System.Drawing.Point(115, 95)
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB9.Name = "lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB9"
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB9.Size = New System.Drawing.Size(552, 14)
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB9.StylePriority.UseBackColor = False
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB9.Text = "DOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB"
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        ' 
        ' Box36
        ' 
        Me.Box36.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Box36.BorderColor = System.Drawing.Color.Black
        Me.Box36.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box36.Location = New System.Drawing.Point(0, 0)
        Me.Box36.Name = "Box36"
        Me.Box36.Size = New System.Drawing.Size(667, 25)
        Me.Box36.StylePriority.UseBackColor = False
        Me.Box36.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        ' 
        ' Text41
        ' 
        Me.Text41.BackColor = System.Drawing.Color.Transparent
        Me.Text41.BorderColor = System.Drawing.Color.Black
        Me.Text41.CanGrow = False
        Me.Text41.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text41.ForeColor = System.Drawing.Color.Black
        Me.Text41.Location = New System.Drawing.Point(0, 33)
        Me.Text41.Name = "Text41"
        Me.Text41.Size = New System.Drawing.Size(150, 14)
        Me.Text41.StylePriority.UseBackColor = False
        Me.Text41.Text = "Fichier analysé :"
        Me.Text41.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        ' 
        ' lblNOM_FICHIER9
        ' 
        Me.lblNOM_FICHIER9.BackColor = System.Drawing.Color.Transparent
        Me.lblNOM_FICHIER9.BorderColor = System.Drawing.Color.Black
        Me.lblNOM_FICHIER9.CanGrow = False
        Me.lblNOM_FICHIER9.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblNOM_FICHIER9.ForeColor = System.Drawing.Color.Black
        Me.lblNOM_FICHIER9.Location = New System.Drawing.Point(150, 33)
        Me.lblNOM_FICHIER9.Name = "lblNOM_FICHIER9"
        Me.lblNOM_FICHIER9.Size = New System.Drawing.Size(517, 14)
        Me.lblNOM_FICHIER9.StylePriority.UseBackColor = False
        Me.lblNOM_FICHIER9.Text = "NOM_FICHIER"
        Me.lblNOM_FICHIER9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        ' 
        ' Text52
        ' 
        Me.Text52.BackColor = System.Drawing.Color.Transparent
        Me.Text52.BorderColor = System.Drawing.Color.Black
        Me.Text52.CanGrow = False
        Me.Text52.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text52.ForeColor = System.Drawing.Color.Black
        Me.Text52.Location = New System.Drawing.Point(0, 47)
        Me.Text52.Name = "Text52"
        Me.Text52.Size = New System.Drawing.Size(150, 14)
        Me.Text52.StylePriority.UseBackColor = False
        Me.Text52.Text = "Reçu le :"
        Me.Text52.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        ' 
        ' lblDATE_RECEPTION9
        ' 
        Me.lblDATE_RECEPTION9.BackColor = System.Drawing.Color.Transparent
        Me.lblDATE_RECEPTION9.BorderColor = System.Drawing.Color.Black
        Me.lblDATE_RECEPTION9.CanGrow = False
        Me.lblDATE_RECEPTION9.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDATE_RECEPTION9.ForeColor = System.Drawing.Color.Black
        Me.lblDATE_RECEPTION9.Location = New System.Drawing.Point(150, 47)
        Me.lblDATE_RECEPTION9.Name = "lblDATE_RECEPTION9"
        Me.lblDATE_RECEPTION9.Size = New System.Drawing.Size(517, 14)
        Me.lblDATE_RECEPTION9.StylePriority.UseBackColor = False
        Me.lblDATE_RECEPTION9.Text = "DATE_RECEPTION"
        Me.lblDATE_RECEPTION9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        ' 
        ' Box37
        ' 
        Me.Box37.BackColor = System.Drawing.Color.Transparent
        Me.Box37.BorderColor = System.Drawing.Color.Black
        Me.Box37.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box37.Location = New System.Drawing.Point(0, 117)
        Me.Box37.Name = "Box37"
        Me.Box37.Size = New System.Drawing.Size(667, 14)
        Me.Box37.StylePriority.UseBackColor = False
        Me.Box37.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        ' 
        ' Text54
        ' 
        Me.Text54.BackColor = System.Drawing.Color.Transparent
        Me.Text54.BorderColor = System.Drawing.Color.Black
        Me.Text54.CanGrow = False
        Me.Text54.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Text54.ForeColor = System.Drawing.Color.Black
        Me.Text54.Location = New System.Drawing.Point(0, 0)
        Me.Text54.Name = "Text54"
        Me.Text54.Size = New System.Drawing.Size(667, 25)
        Me.Text54.StylePriority.UseBackColor = False
        Me.Text54.StylePriority.UseTextAlignment = False
        Me.Text54.Text = "Effets de commerce rectifiés ou ""à vérifier irrecevables"""
        Me.Text54.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        ' 
        ' lblDATE_RELEVE10
        ' 
        Me.lblDATE_RELEVE10.BackColor = System.Drawing.Color.Transparent
        Me.lblDATE_RELEVE10.BorderColor = System.Drawing.Color.Black
        Me.lblDATE_RELEVE10.CanGrow = False
        Me.lblDATE_RELEVE10.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDATE_RELEVE10.ForeColor = System.Drawing.Color.Black
        Me.lblDATE_RELEVE10.Location = New System.Drawing.Point(0, 67)
        Me.lblDATE_RELEVE10.Name = "lblDATE_RELEVE10"
        Me.lblDATE_RELEVE10.Size = New System.Drawing.Size(667, 14)
        Me.lblDATE_RELEVE10.StylePriority.UseBackColor = False
        Me.lblDATE_RELEVE10.Text = "Effets de commerce rectifiés du DATE_RELEVE"
        Me.lblDATE_RELEVE10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        ' 
        ' Text77
        ' 
        Me.Text77.BackColor = System.Drawing.Color.Transparent
        Me.Text77.BorderColor = System.Drawing.Color.Black
        Me.Text77.CanGrow = False
        Me.Text77.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text77.ForeColor = System.Drawing.Color.Black
        Me.Text77.Location = New System.Drawing.Point(0, 81)
        Me.Text77.Name = "Text77"
        Me.Text77.Size = New System.Drawing.Size(116, 14)
        Me.Text77.StylePriority.UseBackColor = False
        Me.Text77.Text = "Emetteur opérations : "
        Me.Text77.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        ' 
        ' lblEMETEUR10
        ' 
        Me.lblEMETEUR10.BackColor = System.Drawing.Color.Transparent
        Me.lblEMETEUR10.BorderColor = System.Drawing.Color.Black
        Me.lblEMETEUR10.CanGrow = False
        Me.lblEMETEUR10.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblEMETEUR10.ForeColor = System.Drawing.Color.Black
        Me.lblEMETEUR10.Location = New System.Drawing.Point(127, 81)
        Me.lblEMETEUR10.Name = "lblEMETEUR10"
        Me.lblEMETEUR10.Size = New System.Drawing.Size(540, 14)
        Me.lblEMETEUR10.StylePriority.UseBackColor = False
        Me.lblEMETEUR10.Text = "EMETEUR"
        Me.lblEMETEUR10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        ' 
        ' Text78
        ' 
        Me.Text78.BackColor = System.Drawing.Color.Transparent
        Me.Text78.BorderColor = System.Drawing.Color.Black
        Me.Text78.CanGrow = False
        Me.Text78.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text78.ForeColor = System.Drawing.Color.Black
        Me.Text78.Location = New System.Drawing.Point(0, 95)
        Me.Text78.Name = "Text78"
        Me.Text78.Size = New System.Drawing.Size(116, 14)
        Me.Text78.StylePriority.UseBackColor = False
        Me.Text78.Text = "Domiciliation bancaire : "
        Me.Text78.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        ' 
        ' Text79
        ' 
        Me.Text79.BackColor = System.Drawing.Color.Transparent
        Me.Text79.BorderColor = System.Drawing.Color.Black
        Me.Text79.CanGrow = False
        Me.Text79.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text79.ForeColor = System.Drawing.Color.Black
        Me.Text79.Location = New System.Drawing.Point(2, 117)
        Me.Text79.Name = "Text79"
        Me.Text79.Size = New System.Drawing.Size(223, 14)
        Me.Text79.StylePriority.UseBackColor = False
        Me.Text79.Text = "Destinataire opérations"
        Me.Text79.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        ' 
        ' Text80
        ' 
        Me.Text80.BackColor = System.Drawing.Color.Transparent
        Me.Text80.BorderColor = System.Drawing.Color.Black
        Me.Text80.CanGrow = False
        Me.Text80.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text80.ForeColor = System.Drawing.Color.Black
        Me.Text80.Location = New System.Drawing.Point(233, 117)
        Me.Text80.Name = "Text80"
        Me.Text80.Size = New System.Drawing.Size(217, 14)
        Me.Text80.StylePriority.UseBackColor = False
        Me.Text80.Text = "Ancien compte bancaire"
        Me.Text80.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        ' 
        ' Text81
        ' 
        Me.Text81.BackColor = System.Drawing.Color.Transparent
        Me.Text81.BorderColor = System.Drawing.Color.Black
        Me.Text81.CanGrow = False
        Me.Text81.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text81.ForeColor = System.Drawing.Color.Black
        Me.Text81.Location = New System.Drawing.Point(458, 117)
        Me.Text81.Name = "Text81"
        Me.Text81.Size = New System.Drawing.Size(208, 14)
        Me.Text81.StylePriority.UseBackColor = False
        Me.Text81.Text = "Nouveau compte bancaire"
        Me.Text81.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        ' 
        ' lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB10
        ' 
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB10.BackColor = System.Drawing.Color.Transparent
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB10.BorderColor = System.Drawing.Color.Black
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB10.CanGrow = False
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB10.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB10.ForeColor = System.Drawing.Color.Black
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB10.Location = New System.Drawing.Point(127, 95)
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB10.Name = "lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB10"
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB10.Size = New System.Drawing.Size(540, 14)
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB10.StylePriority.UseBackColor = False
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB10.Text = "DOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB"
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        ' 
        ' Box38
        ' 
        Me.Box38.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Box38.BorderColor = System.Drawing.Color.Black
        Me.Box38.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box38.Location = New System.Drawing.Point(0, 0)
        Me.Box38.Name = "Box38"
        Me.Box38.Size = New System.Drawing.Size(667, 25)
        Me.Box38.StylePriority.UseBackColor = False
        Me.Box38.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        ' 
        ' Text53
        ' 
        Me.Text53.BackColor = System.Drawing.Color.Transparent
        Me.Text53.BorderColor = System.Drawing.Color.Black
        Me.Text53.CanGrow = False
        Me.Text53.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text53.ForeColor = System.Drawing.Color.Black
        Me.Text53.Location = New System.Drawing.Point(0, 33)
        Me.Text53.Name = "Text53"
        Me.Text53.Size = New System.Drawing.Size(150, 14)
        Me.Text53.StylePriority.UseBackColor = False
        Me.Text53.Text = "Fichier analysé :"
        Me.Text53.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        ' 
        ' lblNOM_FICHIER10
        ' 
        Me.lblNOM_FICHIER10.BackColor = System.Drawing.Color.Transparent
        Me.lblNOM_FICHIER10.BorderColor = System.Drawing.Color.Black
        Me.lblNOM_FICHIER10.CanGrow = False
        Me.lblNOM_FICHIER10.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblNOM_FICHIER10.ForeColor = System.Drawing.Color.Black
        Me.lblNOM_FICHIER10.Location = New System.Drawing.Point(155, 33)
        Me.lblNOM_FICHIER10.Name = "lblNOM_FICHIER10"
        Me.lblNOM_FICHIER10.Size = New System.Drawing.Size(511, 14)
        Me.lblNOM_FICHIER10.StylePriority.UseBackColor = False
        Me.lblNOM_FICHIER10.Text = "NOM_FICHIER"
        Me.lblNOM_FICHIER10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        ' 
        ' Text65
        ' 
        Me.Text65.BackColor = System.Drawing.Color.Transparent
        Me.Text65.BorderColor = System.Drawing.Color.Black
        Me.Text65.CanGrow = False
        Me.Text65.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text65.ForeColor = System.Drawing.Color.Black
        Me.Text65.Location = New System.Drawing.Point(0, 45)
        Me.Text65.Name = "Text65"
        Me.Text65.Size = New System.Drawing.Size(150, 14)
        Me.Text65.StylePriority.UseBackColor = False
        Me.Text65.Text = "Reçu le :"
        Me.Text65.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        ' 
        ' lblDATE_RECEPTION10
        ' 
        Me.lblDATE_RECEPTION10.BackColor = System.Drawing.Color.Transparent
        Me.lblDATE_RECEPTION10.BorderColor = System.Drawing.Color.Black
        Me.lblDATE_RECEPTION10.CanGrow = False
        Me.lblDATE_RECEPTION10.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDATE_RECEPTION10.ForeColor = System.Drawing.Color.Black
        Me.lblDATE_RECEPTION10.Location = New System.Drawing.Point(155, 45)
        Me.lblDATE_RECEPTION10.Name = "lblDATE_RECEPTION10"
        Me.lblDATE_RECEPTION10.Size = New System.Drawing.Size(511, 14)
        Me.lblDATE_RECEPTION10.StylePriority.UseBackColor = False
        Me.lblDATE_RECEPTION10.Text = "DATE_RECEPTION"
        Me.lblDATE_RECEPTION10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        ' 
        ' Box39
        ' 
        Me.Box39.BackColor = System.Drawing.Color.Transparent
        Me.Box39.BorderColor = System.Drawing.Color.Black
        Me.Box39.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box39.Location = New System.Drawing.Point(0, 117)
        Me.Box39.Name = "Box39"
        Me.Box39.Size = New System.Drawing.Size(667, 14)
        Me.Box39.StylePriority.UseBackColor = False
        Me.Box39.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        ' 
        ' Text82
        ' 
        Me.Text82.BackColor = System.Drawing.Color.Transparent
        Me.Text82.BorderColor = System.Drawing.Color.Black
        Me.Text82.CanGrow = False
        Me.Text82.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Text82.ForeColor = System.Drawing.Color.Black
        Me.Text82.Location = New System.Drawing.Point(0, 0)
        Me.Text82.Name = "Text82"
        Me.Text82.Size = New System.Drawing.Size(667, 25)
        Me.Text82.StylePriority.UseBackColor = False
        Me.Text82.StylePriority.UseTextAlignment = False
        Me.Text82.Text = "Prélèvements rectifiés ou ""à vérifier irrecevables"""
        Me.Text82.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        ' 
        ' lblDATE_RELEVE11
        ' 
        Me.lblDATE_RELEVE11.BackColor = System.Drawing.Color.Transparent
        Me.lblDATE_RELEVE11.BorderColor = System.Drawing.Color.Black
        Me.lblDATE_RELEVE11.CanGrow = False
        Me.lblDATE_RELEVE11.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDATE_RELEVE11.ForeColor = System.Drawing.Color.Black
        Me.lblDATE_RELEVE11.Location = New System.Drawing.Point(0, 67)
        Me.lblDATE_RELEVE11.Name = "lblDATE_RELEVE11"
        Me.lblDATE_RELEVE11.Size = New System.Drawing.Size(667, 14)
        Me.lblDATE_RELEVE11.StylePriority.UseBackColor = False
        Me.lblDATE_RELEVE11.Text = "Prélèvements rectifiés du DATE_RELEVE"
        Me.lblDATE_RELEVE11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        ' 
        ' Text96
        ' 
        Me.Text96.BackColor = System.Drawing.Color.Transparent
        Me.Text96.BorderColor = System.Drawing.Color.Black
        Me.Text96.CanGrow = False
        Me.Text96.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text96.ForeColor = System.Drawing.Color.Black
        Me.Text96.Location = New System.Drawing.Point(0, 81)
        Me.Text96.Name = "Text96"
        Me.Text96.Size = New System.Drawing.Size(116, 14)
        Me.Text96.StylePriority.UseBackColor = False
        Me.Text96.Text = "Emetteur opérations : "
        Me.Text96.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        ' 
        ' lblEMETEUR11
        ' 
        Me.lblEMETEUR11.BackColor = System.Drawing.Color.Transparent
        Me.lblEMETEUR11.BorderColor = System.Drawing.Color.Black
        Me.lblEMETEUR11.CanGrow = False
        Me.lblEMETEUR11.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblEMETEUR11.ForeColor = System.Drawing.Color.Black
        Me.lblEMETEUR11.Location = New System.Drawing.Point(127, 81)
        Me.lblEMETEUR11.Name = "lblEMETEUR11"
        Me.lblEMETEUR11.Size = New System.Drawing.Size(540, 14)
        Me.lblEMETEUR11.StylePriority.UseBackColor = False
    End Sub

End Class
