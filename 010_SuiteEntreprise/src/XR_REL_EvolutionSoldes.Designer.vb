Partial Public Class XR_REL_EvolutionSoldes
    Inherits DevExpress.XtraReports.UI.XtraReport

    ' NOTE: The following procedure is required by the Report Designer
    ' It can be modified using the Report Designer.
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
     Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.lblDATE_COMPTABLE_1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSOLDE_COMPTABLE_1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSOLDE_VALEUR_1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSOLDE_COMPTABLE_PREV_1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSOLDE_VALEUR_PREV_1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDATE_COMPTABLE_2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSOLDE_COMPTABLE_2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSOLDE_VALEUR_2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDATE_COMPTABLE_3 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSOLDE_COMPTABLE_3 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSOLDE_COMPTABLE_PREV_3 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDATE_COMPTABLE_4 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSOLDE_VALEUR_4 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSOLDE_VALEUR_PREV_4 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSOLDE_COMPTABLE_5 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDATE_COMPTABLE_5 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDATE_COMPTABLE_6 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSOLDE_VALEUR_6 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text29 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDOS_RIB = New DevExpress.XtraReports.UI.XRLabel
        Me.Text3 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDOS_INTITULE = New DevExpress.XtraReports.UI.XRLabel
        Me.Text18 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text20 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text21 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDOS_RIB_LISTE = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDOS_INTITULE_LISTE = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSOC_NOM_LISTE = New DevExpress.XtraReports.UI.XRLabel
        Me.Text19 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDevise = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCours = New DevExpress.XtraReports.UI.XRLabel
        Me.Box10 = New DevExpress.XtraReports.UI.XRControl
        Me.Text31 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text28 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text6 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text7 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text10 = New DevExpress.XtraReports.UI.XRLabel
        Me.Box9 = New DevExpress.XtraReports.UI.XRControl
        Me.Text30 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text26 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text27 = New DevExpress.XtraReports.UI.XRLabel
        Me.Box2 = New DevExpress.XtraReports.UI.XRControl
        Me.Text5 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text8 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text9 = New DevExpress.XtraReports.UI.XRLabel
        Me.Box4 = New DevExpress.XtraReports.UI.XRControl
        Me.Text12 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text13 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text14 = New DevExpress.XtraReports.UI.XRLabel
        Me.Box7 = New DevExpress.XtraReports.UI.XRControl
        Me.Text15 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text16 = New DevExpress.XtraReports.UI.XRLabel
        Me.Box8 = New DevExpress.XtraReports.UI.XRControl
        Me.Text17 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text22 = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupFooter2 = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.Text11 = New DevExpress.XtraReports.UI.XRLabel
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.lblTitre = New DevExpress.XtraReports.UI.XRLabel
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.Box5 = New DevExpress.XtraReports.UI.XRControl
        Me.lblSociete = New DevExpress.XtraReports.UI.XRLabel
        Me.Text4 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBanque = New DevExpress.XtraReports.UI.XRLabel
        Me.Text2 = New DevExpress.XtraReports.UI.XRLabel
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.Text24 = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderDomBancaire_1 = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupHeaderSocieteBanque = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.DetailReport_1 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailDomBancaire = New DevExpress.XtraReports.UI.DetailBand
        Me.GroupHeaderDomBancaire_2 = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupFooterDevise = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.DetailReport_2 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Detail2 = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailReport1_ = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Detail1_ = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailReport2_ = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Detail2_ = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailReport3_ = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Detail3_ = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailReport4_ = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Detail4_ = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailReport5_ = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Detail5_ = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailReport6_ = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Detail6_ = New DevExpress.XtraReports.UI.DetailBand
        Me.GroupHeader6_ = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupHeader5_ = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.XrControl4 = New DevExpress.XtraReports.UI.XRControl
        Me.GroupHeader4_ = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.XrControl3 = New DevExpress.XtraReports.UI.XRControl
        Me.GroupHeader3_ = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.XrControl2 = New DevExpress.XtraReports.UI.XRControl
        Me.GroupHeader2_ = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.XrControl1 = New DevExpress.XtraReports.UI.XRControl
        Me.GroupHeader1_ = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.XrControl5 = New DevExpress.XtraReports.UI.XRControl
        Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.BackColor = System.Drawing.Color.Transparent
        Me.Detail.Height = 0
        Me.Detail.Name = "Detail"
        Me.Detail.StylePriority.UseBackColor = False
        '
        'lblDATE_COMPTABLE_1
        '
        Me.lblDATE_COMPTABLE_1.BackColor = System.Drawing.Color.Transparent
        Me.lblDATE_COMPTABLE_1.BorderColor = System.Drawing.Color.Black
        Me.lblDATE_COMPTABLE_1.CanGrow = False
        Me.lblDATE_COMPTABLE_1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDATE_COMPTABLE_1.ForeColor = System.Drawing.Color.Black
        Me.lblDATE_COMPTABLE_1.Location = New System.Drawing.Point(8, 0)
        Me.lblDATE_COMPTABLE_1.Name = "lblDATE_COMPTABLE_1"
        Me.lblDATE_COMPTABLE_1.Size = New System.Drawing.Size(50, 15)
        Me.lblDATE_COMPTABLE_1.StylePriority.UseBackColor = False
        Me.lblDATE_COMPTABLE_1.StylePriority.UseTextAlignment = False
        Me.lblDATE_COMPTABLE_1.Text = "DATE_COMPTABLE"
        Me.lblDATE_COMPTABLE_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSOLDE_COMPTABLE_1
        '
        Me.lblSOLDE_COMPTABLE_1.BackColor = System.Drawing.Color.Transparent
        Me.lblSOLDE_COMPTABLE_1.BorderColor = System.Drawing.Color.Black
        Me.lblSOLDE_COMPTABLE_1.CanGrow = False
        Me.lblSOLDE_COMPTABLE_1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblSOLDE_COMPTABLE_1.ForeColor = System.Drawing.Color.Black
        Me.lblSOLDE_COMPTABLE_1.Location = New System.Drawing.Point(58, 0)
        Me.lblSOLDE_COMPTABLE_1.Name = "lblSOLDE_COMPTABLE_1"
        Me.lblSOLDE_COMPTABLE_1.Size = New System.Drawing.Size(150, 15)
        Me.lblSOLDE_COMPTABLE_1.StylePriority.UseBackColor = False
        Me.lblSOLDE_COMPTABLE_1.StylePriority.UseTextAlignment = False
        Me.lblSOLDE_COMPTABLE_1.Text = "SOLDE_COMPTABLE"
        Me.lblSOLDE_COMPTABLE_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblSOLDE_VALEUR_1
        '
        Me.lblSOLDE_VALEUR_1.BackColor = System.Drawing.Color.Transparent
        Me.lblSOLDE_VALEUR_1.BorderColor = System.Drawing.Color.Black
        Me.lblSOLDE_VALEUR_1.CanGrow = False
        Me.lblSOLDE_VALEUR_1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblSOLDE_VALEUR_1.ForeColor = System.Drawing.Color.Black
        Me.lblSOLDE_VALEUR_1.Location = New System.Drawing.Point(208, 0)
        Me.lblSOLDE_VALEUR_1.Name = "lblSOLDE_VALEUR_1"
        Me.lblSOLDE_VALEUR_1.Size = New System.Drawing.Size(150, 15)
        Me.lblSOLDE_VALEUR_1.StylePriority.UseBackColor = False
        Me.lblSOLDE_VALEUR_1.StylePriority.UseTextAlignment = False
        Me.lblSOLDE_VALEUR_1.Text = "SOLDE_VALEUR"
        Me.lblSOLDE_VALEUR_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblSOLDE_COMPTABLE_PREV_1
        '
        Me.lblSOLDE_COMPTABLE_PREV_1.BackColor = System.Drawing.Color.Transparent
        Me.lblSOLDE_COMPTABLE_PREV_1.BorderColor = System.Drawing.Color.Black
        Me.lblSOLDE_COMPTABLE_PREV_1.CanGrow = False
        Me.lblSOLDE_COMPTABLE_PREV_1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblSOLDE_COMPTABLE_PREV_1.ForeColor = System.Drawing.Color.Black
        Me.lblSOLDE_COMPTABLE_PREV_1.Location = New System.Drawing.Point(358, 0)
        Me.lblSOLDE_COMPTABLE_PREV_1.Name = "lblSOLDE_COMPTABLE_PREV_1"
        Me.lblSOLDE_COMPTABLE_PREV_1.Size = New System.Drawing.Size(150, 15)
        Me.lblSOLDE_COMPTABLE_PREV_1.StylePriority.UseBackColor = False
        Me.lblSOLDE_COMPTABLE_PREV_1.StylePriority.UseTextAlignment = False
        Me.lblSOLDE_COMPTABLE_PREV_1.Text = "SOLDE_COMPTABLE_PREV"
        Me.lblSOLDE_COMPTABLE_PREV_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblSOLDE_VALEUR_PREV_1
        '
        Me.lblSOLDE_VALEUR_PREV_1.BackColor = System.Drawing.Color.Transparent
        Me.lblSOLDE_VALEUR_PREV_1.BorderColor = System.Drawing.Color.Black
        Me.lblSOLDE_VALEUR_PREV_1.CanGrow = False
        Me.lblSOLDE_VALEUR_PREV_1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblSOLDE_VALEUR_PREV_1.ForeColor = System.Drawing.Color.Black
        Me.lblSOLDE_VALEUR_PREV_1.Location = New System.Drawing.Point(508, 0)
        Me.lblSOLDE_VALEUR_PREV_1.Name = "lblSOLDE_VALEUR_PREV_1"
        Me.lblSOLDE_VALEUR_PREV_1.Size = New System.Drawing.Size(150, 15)
        Me.lblSOLDE_VALEUR_PREV_1.StylePriority.UseBackColor = False
        Me.lblSOLDE_VALEUR_PREV_1.StylePriority.UseTextAlignment = False
        Me.lblSOLDE_VALEUR_PREV_1.Text = "SOLDE_VALEUR_PREV"
        Me.lblSOLDE_VALEUR_PREV_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblDATE_COMPTABLE_2
        '
        Me.lblDATE_COMPTABLE_2.BackColor = System.Drawing.Color.Transparent
        Me.lblDATE_COMPTABLE_2.BorderColor = System.Drawing.Color.Black
        Me.lblDATE_COMPTABLE_2.CanGrow = False
        Me.lblDATE_COMPTABLE_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDATE_COMPTABLE_2.ForeColor = System.Drawing.Color.Black
        Me.lblDATE_COMPTABLE_2.Location = New System.Drawing.Point(8, 0)
        Me.lblDATE_COMPTABLE_2.Name = "lblDATE_COMPTABLE_2"
        Me.lblDATE_COMPTABLE_2.Size = New System.Drawing.Size(50, 15)
        Me.lblDATE_COMPTABLE_2.StylePriority.UseBackColor = False
        Me.lblDATE_COMPTABLE_2.StylePriority.UseTextAlignment = False
        Me.lblDATE_COMPTABLE_2.Text = "DATE_COMPTABLE"
        Me.lblDATE_COMPTABLE_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSOLDE_COMPTABLE_2
        '
        Me.lblSOLDE_COMPTABLE_2.BackColor = System.Drawing.Color.Transparent
        Me.lblSOLDE_COMPTABLE_2.BorderColor = System.Drawing.Color.Black
        Me.lblSOLDE_COMPTABLE_2.CanGrow = False
        Me.lblSOLDE_COMPTABLE_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblSOLDE_COMPTABLE_2.ForeColor = System.Drawing.Color.Black
        Me.lblSOLDE_COMPTABLE_2.Location = New System.Drawing.Point(58, 0)
        Me.lblSOLDE_COMPTABLE_2.Name = "lblSOLDE_COMPTABLE_2"
        Me.lblSOLDE_COMPTABLE_2.Size = New System.Drawing.Size(375, 15)
        Me.lblSOLDE_COMPTABLE_2.StylePriority.UseBackColor = False
        Me.lblSOLDE_COMPTABLE_2.StylePriority.UseTextAlignment = False
        Me.lblSOLDE_COMPTABLE_2.Text = "SOLDE_COMPTABLE"
        Me.lblSOLDE_COMPTABLE_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblSOLDE_VALEUR_2
        '
        Me.lblSOLDE_VALEUR_2.BackColor = System.Drawing.Color.Transparent
        Me.lblSOLDE_VALEUR_2.BorderColor = System.Drawing.Color.Black
        Me.lblSOLDE_VALEUR_2.CanGrow = False
        Me.lblSOLDE_VALEUR_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblSOLDE_VALEUR_2.ForeColor = System.Drawing.Color.Black
        Me.lblSOLDE_VALEUR_2.Location = New System.Drawing.Point(433, 0)
        Me.lblSOLDE_VALEUR_2.Name = "lblSOLDE_VALEUR_2"
        Me.lblSOLDE_VALEUR_2.Size = New System.Drawing.Size(225, 15)
        Me.lblSOLDE_VALEUR_2.StylePriority.UseBackColor = False
        Me.lblSOLDE_VALEUR_2.StylePriority.UseTextAlignment = False
        Me.lblSOLDE_VALEUR_2.Text = "SOLDE_VALEUR"
        Me.lblSOLDE_VALEUR_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblDATE_COMPTABLE_3
        '
        Me.lblDATE_COMPTABLE_3.BackColor = System.Drawing.Color.Transparent
        Me.lblDATE_COMPTABLE_3.BorderColor = System.Drawing.Color.Black
        Me.lblDATE_COMPTABLE_3.CanGrow = False
        Me.lblDATE_COMPTABLE_3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDATE_COMPTABLE_3.ForeColor = System.Drawing.Color.Black
        Me.lblDATE_COMPTABLE_3.Location = New System.Drawing.Point(8, 0)
        Me.lblDATE_COMPTABLE_3.Name = "lblDATE_COMPTABLE_3"
        Me.lblDATE_COMPTABLE_3.Size = New System.Drawing.Size(50, 15)
        Me.lblDATE_COMPTABLE_3.StylePriority.UseBackColor = False
        Me.lblDATE_COMPTABLE_3.StylePriority.UseTextAlignment = False
        Me.lblDATE_COMPTABLE_3.Text = "DATE_COMPTABLE"
        Me.lblDATE_COMPTABLE_3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSOLDE_COMPTABLE_3
        '
        Me.lblSOLDE_COMPTABLE_3.BackColor = System.Drawing.Color.Transparent
        Me.lblSOLDE_COMPTABLE_3.BorderColor = System.Drawing.Color.Black
        Me.lblSOLDE_COMPTABLE_3.CanGrow = False
        Me.lblSOLDE_COMPTABLE_3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblSOLDE_COMPTABLE_3.ForeColor = System.Drawing.Color.Black
        Me.lblSOLDE_COMPTABLE_3.Location = New System.Drawing.Point(58, 0)
        Me.lblSOLDE_COMPTABLE_3.Name = "lblSOLDE_COMPTABLE_3"
        Me.lblSOLDE_COMPTABLE_3.Size = New System.Drawing.Size(375, 15)
        Me.lblSOLDE_COMPTABLE_3.StylePriority.UseBackColor = False
        Me.lblSOLDE_COMPTABLE_3.StylePriority.UseTextAlignment = False
        Me.lblSOLDE_COMPTABLE_3.Text = "SOLDE_COMPTABLE"
        Me.lblSOLDE_COMPTABLE_3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblSOLDE_COMPTABLE_PREV_3
        '
        Me.lblSOLDE_COMPTABLE_PREV_3.BackColor = System.Drawing.Color.Transparent
        Me.lblSOLDE_COMPTABLE_PREV_3.BorderColor = System.Drawing.Color.Black
        Me.lblSOLDE_COMPTABLE_PREV_3.CanGrow = False
        Me.lblSOLDE_COMPTABLE_PREV_3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblSOLDE_COMPTABLE_PREV_3.ForeColor = System.Drawing.Color.Black
        Me.lblSOLDE_COMPTABLE_PREV_3.Location = New System.Drawing.Point(433, 0)
        Me.lblSOLDE_COMPTABLE_PREV_3.Name = "lblSOLDE_COMPTABLE_PREV_3"
        Me.lblSOLDE_COMPTABLE_PREV_3.Size = New System.Drawing.Size(225, 15)
        Me.lblSOLDE_COMPTABLE_PREV_3.StylePriority.UseBackColor = False
        Me.lblSOLDE_COMPTABLE_PREV_3.StylePriority.UseTextAlignment = False
        Me.lblSOLDE_COMPTABLE_PREV_3.Text = "SOLDE_COMPTABLE_PREV"
        Me.lblSOLDE_COMPTABLE_PREV_3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblDATE_COMPTABLE_4
        '
        Me.lblDATE_COMPTABLE_4.BackColor = System.Drawing.Color.Transparent
        Me.lblDATE_COMPTABLE_4.BorderColor = System.Drawing.Color.Black
        Me.lblDATE_COMPTABLE_4.CanGrow = False
        Me.lblDATE_COMPTABLE_4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDATE_COMPTABLE_4.ForeColor = System.Drawing.Color.Black
        Me.lblDATE_COMPTABLE_4.Location = New System.Drawing.Point(8, 0)
        Me.lblDATE_COMPTABLE_4.Name = "lblDATE_COMPTABLE_4"
        Me.lblDATE_COMPTABLE_4.Size = New System.Drawing.Size(50, 15)
        Me.lblDATE_COMPTABLE_4.StylePriority.UseBackColor = False
        Me.lblDATE_COMPTABLE_4.StylePriority.UseTextAlignment = False
        Me.lblDATE_COMPTABLE_4.Text = "DATE_COMPTABLE"
        Me.lblDATE_COMPTABLE_4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSOLDE_VALEUR_4
        '
        Me.lblSOLDE_VALEUR_4.BackColor = System.Drawing.Color.Transparent
        Me.lblSOLDE_VALEUR_4.BorderColor = System.Drawing.Color.Black
        Me.lblSOLDE_VALEUR_4.CanGrow = False
        Me.lblSOLDE_VALEUR_4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblSOLDE_VALEUR_4.ForeColor = System.Drawing.Color.Black
        Me.lblSOLDE_VALEUR_4.Location = New System.Drawing.Point(58, 0)
        Me.lblSOLDE_VALEUR_4.Name = "lblSOLDE_VALEUR_4"
        Me.lblSOLDE_VALEUR_4.Size = New System.Drawing.Size(375, 15)
        Me.lblSOLDE_VALEUR_4.StylePriority.UseBackColor = False
        Me.lblSOLDE_VALEUR_4.StylePriority.UseTextAlignment = False
        Me.lblSOLDE_VALEUR_4.Text = "SOLDE_VALEUR"
        Me.lblSOLDE_VALEUR_4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblSOLDE_VALEUR_PREV_4
        '
        Me.lblSOLDE_VALEUR_PREV_4.BackColor = System.Drawing.Color.Transparent
        Me.lblSOLDE_VALEUR_PREV_4.BorderColor = System.Drawing.Color.Black
        Me.lblSOLDE_VALEUR_PREV_4.CanGrow = False
        Me.lblSOLDE_VALEUR_PREV_4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblSOLDE_VALEUR_PREV_4.ForeColor = System.Drawing.Color.Black
        Me.lblSOLDE_VALEUR_PREV_4.Location = New System.Drawing.Point(433, 0)
        Me.lblSOLDE_VALEUR_PREV_4.Name = "lblSOLDE_VALEUR_PREV_4"
        Me.lblSOLDE_VALEUR_PREV_4.Size = New System.Drawing.Size(225, 15)
        Me.lblSOLDE_VALEUR_PREV_4.StylePriority.UseBackColor = False
        Me.lblSOLDE_VALEUR_PREV_4.StylePriority.UseTextAlignment = False
        Me.lblSOLDE_VALEUR_PREV_4.Text = "SOLDE_VALEUR_PREV"
        Me.lblSOLDE_VALEUR_PREV_4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblSOLDE_COMPTABLE_5
        '
        Me.lblSOLDE_COMPTABLE_5.BackColor = System.Drawing.Color.Transparent
        Me.lblSOLDE_COMPTABLE_5.BorderColor = System.Drawing.Color.Black
        Me.lblSOLDE_COMPTABLE_5.CanGrow = False
        Me.lblSOLDE_COMPTABLE_5.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblSOLDE_COMPTABLE_5.ForeColor = System.Drawing.Color.Black
        Me.lblSOLDE_COMPTABLE_5.Location = New System.Drawing.Point(58, 0)
        Me.lblSOLDE_COMPTABLE_5.Name = "lblSOLDE_COMPTABLE_5"
        Me.lblSOLDE_COMPTABLE_5.Size = New System.Drawing.Size(600, 15)
        Me.lblSOLDE_COMPTABLE_5.StylePriority.UseBackColor = False
        Me.lblSOLDE_COMPTABLE_5.StylePriority.UseTextAlignment = False
        Me.lblSOLDE_COMPTABLE_5.Text = "SOLDE_COMPTABLE"
        Me.lblSOLDE_COMPTABLE_5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblDATE_COMPTABLE_5
        '
        Me.lblDATE_COMPTABLE_5.BackColor = System.Drawing.Color.Transparent
        Me.lblDATE_COMPTABLE_5.BorderColor = System.Drawing.Color.Black
        Me.lblDATE_COMPTABLE_5.CanGrow = False
        Me.lblDATE_COMPTABLE_5.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDATE_COMPTABLE_5.ForeColor = System.Drawing.Color.Black
        Me.lblDATE_COMPTABLE_5.Location = New System.Drawing.Point(8, 0)
        Me.lblDATE_COMPTABLE_5.Name = "lblDATE_COMPTABLE_5"
        Me.lblDATE_COMPTABLE_5.Size = New System.Drawing.Size(50, 15)
        Me.lblDATE_COMPTABLE_5.StylePriority.UseBackColor = False
        Me.lblDATE_COMPTABLE_5.StylePriority.UseTextAlignment = False
        Me.lblDATE_COMPTABLE_5.Text = "DATE_COMPTABLE"
        Me.lblDATE_COMPTABLE_5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDATE_COMPTABLE_6
        '
        Me.lblDATE_COMPTABLE_6.BackColor = System.Drawing.Color.Transparent
        Me.lblDATE_COMPTABLE_6.BorderColor = System.Drawing.Color.Black
        Me.lblDATE_COMPTABLE_6.CanGrow = False
        Me.lblDATE_COMPTABLE_6.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDATE_COMPTABLE_6.ForeColor = System.Drawing.Color.Black
        Me.lblDATE_COMPTABLE_6.Location = New System.Drawing.Point(8, 0)
        Me.lblDATE_COMPTABLE_6.Name = "lblDATE_COMPTABLE_6"
        Me.lblDATE_COMPTABLE_6.Size = New System.Drawing.Size(50, 15)
        Me.lblDATE_COMPTABLE_6.StylePriority.UseBackColor = False
        Me.lblDATE_COMPTABLE_6.StylePriority.UseTextAlignment = False
        Me.lblDATE_COMPTABLE_6.Text = "DATE_COMPTABLE"
        Me.lblDATE_COMPTABLE_6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSOLDE_VALEUR_6
        '
        Me.lblSOLDE_VALEUR_6.BackColor = System.Drawing.Color.Transparent
        Me.lblSOLDE_VALEUR_6.BorderColor = System.Drawing.Color.Black
        Me.lblSOLDE_VALEUR_6.CanGrow = False
        Me.lblSOLDE_VALEUR_6.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblSOLDE_VALEUR_6.ForeColor = System.Drawing.Color.Black
        Me.lblSOLDE_VALEUR_6.Location = New System.Drawing.Point(58, 0)
        Me.lblSOLDE_VALEUR_6.Name = "lblSOLDE_VALEUR_6"
        Me.lblSOLDE_VALEUR_6.Size = New System.Drawing.Size(600, 15)
        Me.lblSOLDE_VALEUR_6.StylePriority.UseBackColor = False
        Me.lblSOLDE_VALEUR_6.StylePriority.UseTextAlignment = False
        Me.lblSOLDE_VALEUR_6.Text = "SOLDE_VALEUR"
        Me.lblSOLDE_VALEUR_6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Text29
        '
        Me.Text29.BackColor = System.Drawing.Color.Transparent
        Me.Text29.BorderColor = System.Drawing.Color.Black
        Me.Text29.CanGrow = False
        Me.Text29.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text29.ForeColor = System.Drawing.Color.Black
        Me.Text29.Location = New System.Drawing.Point(0, 15)
        Me.Text29.Name = "Text29"
        Me.Text29.Size = New System.Drawing.Size(117, 15)
        Me.Text29.StylePriority.UseBackColor = False
        Me.Text29.StylePriority.UseTextAlignment = False
        Me.Text29.Text = "RIB :"
        Me.Text29.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDOS_RIB
        '
        Me.lblDOS_RIB.BackColor = System.Drawing.Color.Transparent
        Me.lblDOS_RIB.BorderColor = System.Drawing.Color.Black
        Me.lblDOS_RIB.CanGrow = False
        Me.lblDOS_RIB.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDOS_RIB.ForeColor = System.Drawing.Color.Black
        Me.lblDOS_RIB.Location = New System.Drawing.Point(117, 15)
        Me.lblDOS_RIB.Name = "lblDOS_RIB"
        Me.lblDOS_RIB.Size = New System.Drawing.Size(550, 15)
        Me.lblDOS_RIB.StylePriority.UseBackColor = False
        Me.lblDOS_RIB.StylePriority.UseTextAlignment = False
        Me.lblDOS_RIB.Text = "DOS_RIB"
        Me.lblDOS_RIB.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text3
        '
        Me.Text3.BackColor = System.Drawing.Color.Transparent
        Me.Text3.BorderColor = System.Drawing.Color.Black
        Me.Text3.CanGrow = False
        Me.Text3.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text3.ForeColor = System.Drawing.Color.Black
        Me.Text3.Location = New System.Drawing.Point(0, 0)
        Me.Text3.Name = "Text3"
        Me.Text3.Size = New System.Drawing.Size(117, 15)
        Me.Text3.StylePriority.UseBackColor = False
        Me.Text3.StylePriority.UseTextAlignment = False
        Me.Text3.Text = "Domiciliation bancaire :"
        Me.Text3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDOS_INTITULE
        '
        Me.lblDOS_INTITULE.BackColor = System.Drawing.Color.Transparent
        Me.lblDOS_INTITULE.BorderColor = System.Drawing.Color.Black
        Me.lblDOS_INTITULE.CanGrow = False
        Me.lblDOS_INTITULE.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDOS_INTITULE.ForeColor = System.Drawing.Color.Black
        Me.lblDOS_INTITULE.Location = New System.Drawing.Point(117, 0)
        Me.lblDOS_INTITULE.Name = "lblDOS_INTITULE"
        Me.lblDOS_INTITULE.Size = New System.Drawing.Size(550, 15)
        Me.lblDOS_INTITULE.StylePriority.UseBackColor = False
        Me.lblDOS_INTITULE.StylePriority.UseTextAlignment = False
        Me.lblDOS_INTITULE.Text = "DOS_INTITULE"
        Me.lblDOS_INTITULE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text18
        '
        Me.Text18.BackColor = System.Drawing.Color.Transparent
        Me.Text18.BorderColor = System.Drawing.Color.Black
        Me.Text18.CanGrow = False
        Me.Text18.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text18.ForeColor = System.Drawing.Color.Black
        Me.Text18.Location = New System.Drawing.Point(117, 15)
        Me.Text18.Name = "Text18"
        Me.Text18.Size = New System.Drawing.Size(550, 15)
        Me.Text18.StylePriority.UseBackColor = False
        Me.Text18.StylePriority.UseTextAlignment = False
        Me.Text18.Text = "Liste des comptes bancaires sélectionnés :"
        Me.Text18.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text20
        '
        Me.Text20.BackColor = System.Drawing.Color.Transparent
        Me.Text20.BorderColor = System.Drawing.Color.Black
        Me.Text20.CanGrow = False
        Me.Text20.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text20.ForeColor = System.Drawing.Color.Black
        Me.Text20.Location = New System.Drawing.Point(0, 0)
        Me.Text20.Name = "Text20"
        Me.Text20.Size = New System.Drawing.Size(117, 15)
        Me.Text20.StylePriority.UseBackColor = False
        Me.Text20.StylePriority.UseTextAlignment = False
        Me.Text20.Text = "Domiciliation bancaire :"
        Me.Text20.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text21
        '
        Me.Text21.BackColor = System.Drawing.Color.Transparent
        Me.Text21.BorderColor = System.Drawing.Color.Black
        Me.Text21.CanGrow = False
        Me.Text21.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text21.ForeColor = System.Drawing.Color.Black
        Me.Text21.Location = New System.Drawing.Point(117, 0)
        Me.Text21.Name = "Text21"
        Me.Text21.Size = New System.Drawing.Size(550, 15)
        Me.Text21.StylePriority.UseBackColor = False
        Me.Text21.StylePriority.UseTextAlignment = False
        Me.Text21.Text = "Sélection de comptes"
        Me.Text21.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDOS_RIB_LISTE
        '
        Me.lblDOS_RIB_LISTE.BackColor = System.Drawing.Color.Transparent
        Me.lblDOS_RIB_LISTE.BorderColor = System.Drawing.Color.Black
        Me.lblDOS_RIB_LISTE.CanGrow = False
        Me.lblDOS_RIB_LISTE.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDOS_RIB_LISTE.ForeColor = System.Drawing.Color.Black
        Me.lblDOS_RIB_LISTE.Location = New System.Drawing.Point(508, 0)
        Me.lblDOS_RIB_LISTE.Name = "lblDOS_RIB_LISTE"
        Me.lblDOS_RIB_LISTE.Size = New System.Drawing.Size(158, 15)
        Me.lblDOS_RIB_LISTE.StylePriority.UseBackColor = False
        Me.lblDOS_RIB_LISTE.StylePriority.UseTextAlignment = False
        Me.lblDOS_RIB_LISTE.Text = "DOS_RIB"
        Me.lblDOS_RIB_LISTE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDOS_INTITULE_LISTE
        '
        Me.lblDOS_INTITULE_LISTE.BackColor = System.Drawing.Color.Transparent
        Me.lblDOS_INTITULE_LISTE.BorderColor = System.Drawing.Color.Black
        Me.lblDOS_INTITULE_LISTE.CanGrow = False
        Me.lblDOS_INTITULE_LISTE.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDOS_INTITULE_LISTE.ForeColor = System.Drawing.Color.Black
        Me.lblDOS_INTITULE_LISTE.Location = New System.Drawing.Point(267, 0)
        Me.lblDOS_INTITULE_LISTE.Name = "lblDOS_INTITULE_LISTE"
        Me.lblDOS_INTITULE_LISTE.Size = New System.Drawing.Size(242, 15)
        Me.lblDOS_INTITULE_LISTE.StylePriority.UseBackColor = False
        Me.lblDOS_INTITULE_LISTE.StylePriority.UseTextAlignment = False
        Me.lblDOS_INTITULE_LISTE.Text = "DOS_INTITULE"
        Me.lblDOS_INTITULE_LISTE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSOC_NOM_LISTE
        '
        Me.lblSOC_NOM_LISTE.BackColor = System.Drawing.Color.Transparent
        Me.lblSOC_NOM_LISTE.BorderColor = System.Drawing.Color.Black
        Me.lblSOC_NOM_LISTE.CanGrow = False
        Me.lblSOC_NOM_LISTE.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblSOC_NOM_LISTE.ForeColor = System.Drawing.Color.Black
        Me.lblSOC_NOM_LISTE.Location = New System.Drawing.Point(117, 0)
        Me.lblSOC_NOM_LISTE.Name = "lblSOC_NOM_LISTE"
        Me.lblSOC_NOM_LISTE.Size = New System.Drawing.Size(150, 15)
        Me.lblSOC_NOM_LISTE.StylePriority.UseBackColor = False
        Me.lblSOC_NOM_LISTE.StylePriority.UseTextAlignment = False
        Me.lblSOC_NOM_LISTE.Text = "SOC_NOM"
        Me.lblSOC_NOM_LISTE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text19
        '
        Me.Text19.BackColor = System.Drawing.Color.Transparent
        Me.Text19.BorderColor = System.Drawing.Color.Black
        Me.Text19.CanGrow = False
        Me.Text19.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text19.ForeColor = System.Drawing.Color.Black
        Me.Text19.Location = New System.Drawing.Point(0, 0)
        Me.Text19.Name = "Text19"
        Me.Text19.Size = New System.Drawing.Size(117, 15)
        Me.Text19.StylePriority.UseBackColor = False
        Me.Text19.StylePriority.UseTextAlignment = False
        Me.Text19.Text = "Devise :"
        Me.Text19.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDevise
        '
        Me.lblDevise.BackColor = System.Drawing.Color.Transparent
        Me.lblDevise.BorderColor = System.Drawing.Color.Black
        Me.lblDevise.CanGrow = False
        Me.lblDevise.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDevise.ForeColor = System.Drawing.Color.Black
        Me.lblDevise.Location = New System.Drawing.Point(117, 0)
        Me.lblDevise.Name = "lblDevise"
        Me.lblDevise.Size = New System.Drawing.Size(550, 15)
        Me.lblDevise.StylePriority.UseBackColor = False
        Me.lblDevise.StylePriority.UseTextAlignment = False
        Me.lblDevise.Text = "str_Devise"
        Me.lblDevise.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCours
        '
        Me.lblCours.BackColor = System.Drawing.Color.Transparent
        Me.lblCours.BorderColor = System.Drawing.Color.Black
        Me.lblCours.CanGrow = False
        Me.lblCours.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.lblCours.ForeColor = System.Drawing.Color.Black
        Me.lblCours.Location = New System.Drawing.Point(117, 15)
        Me.lblCours.Name = "lblCours"
        Me.lblCours.Size = New System.Drawing.Size(550, 15)
        Me.lblCours.StylePriority.UseBackColor = False
        Me.lblCours.StylePriority.UseTextAlignment = False
        Me.lblCours.Text = "txt_Cours"
        Me.lblCours.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Box10
        '
        Me.Box10.BackColor = System.Drawing.Color.Transparent
        Me.Box10.BorderColor = System.Drawing.Color.Black
        Me.Box10.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box10.Location = New System.Drawing.Point(0, 0)
        Me.Box10.Name = "Box10"
        Me.Box10.Size = New System.Drawing.Size(667, 15)
        Me.Box10.StylePriority.UseBackColor = False
        Me.Box10.StylePriority.UseTextAlignment = False
        Me.Box10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text31
        '
        Me.Text31.BackColor = System.Drawing.Color.Transparent
        Me.Text31.BorderColor = System.Drawing.Color.Black
        Me.Text31.CanGrow = False
        Me.Text31.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text31.ForeColor = System.Drawing.Color.Black
        Me.Text31.Location = New System.Drawing.Point(8, 0)
        Me.Text31.Name = "Text31"
        Me.Text31.Size = New System.Drawing.Size(50, 15)
        Me.Text31.StylePriority.UseBackColor = False
        Me.Text31.StylePriority.UseTextAlignment = False
        Me.Text31.Text = "Date"
        Me.Text31.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text28
        '
        Me.Text28.BackColor = System.Drawing.Color.Transparent
        Me.Text28.BorderColor = System.Drawing.Color.Black
        Me.Text28.CanGrow = False
        Me.Text28.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text28.ForeColor = System.Drawing.Color.Black
        Me.Text28.Location = New System.Drawing.Point(58, 0)
        Me.Text28.Name = "Text28"
        Me.Text28.Size = New System.Drawing.Size(150, 15)
        Me.Text28.StylePriority.UseBackColor = False
        Me.Text28.StylePriority.UseTextAlignment = False
        Me.Text28.Text = "Solde comptable"
        Me.Text28.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Text6
        '
        Me.Text6.BackColor = System.Drawing.Color.Transparent
        Me.Text6.BorderColor = System.Drawing.Color.Black
        Me.Text6.CanGrow = False
        Me.Text6.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text6.ForeColor = System.Drawing.Color.Black
        Me.Text6.Location = New System.Drawing.Point(208, 0)
        Me.Text6.Name = "Text6"
        Me.Text6.Size = New System.Drawing.Size(150, 15)
        Me.Text6.StylePriority.UseBackColor = False
        Me.Text6.StylePriority.UseTextAlignment = False
        Me.Text6.Text = "Solde valeur"
        Me.Text6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Text7
        '
        Me.Text7.BackColor = System.Drawing.Color.Transparent
        Me.Text7.BorderColor = System.Drawing.Color.Black
        Me.Text7.CanGrow = False
        Me.Text7.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text7.ForeColor = System.Drawing.Color.Black
        Me.Text7.Location = New System.Drawing.Point(358, 0)
        Me.Text7.Name = "Text7"
        Me.Text7.Size = New System.Drawing.Size(150, 15)
        Me.Text7.StylePriority.UseBackColor = False
        Me.Text7.StylePriority.UseTextAlignment = False
        Me.Text7.Text = "Solde prév. comptable"
        Me.Text7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Text10
        '
        Me.Text10.BackColor = System.Drawing.Color.Transparent
        Me.Text10.BorderColor = System.Drawing.Color.Black
        Me.Text10.CanGrow = False
        Me.Text10.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text10.ForeColor = System.Drawing.Color.Black
        Me.Text10.Location = New System.Drawing.Point(508, 0)
        Me.Text10.Name = "Text10"
        Me.Text10.Size = New System.Drawing.Size(150, 15)
        Me.Text10.StylePriority.UseBackColor = False
        Me.Text10.StylePriority.UseTextAlignment = False
        Me.Text10.Text = "Solde prév. valeur"
        Me.Text10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Box9
        '
        Me.Box9.BackColor = System.Drawing.Color.Transparent
        Me.Box9.BorderColor = System.Drawing.Color.Black
        Me.Box9.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box9.Location = New System.Drawing.Point(0, 0)
        Me.Box9.Name = "Box9"
        Me.Box9.Size = New System.Drawing.Size(667, 15)
        Me.Box9.StylePriority.UseBackColor = False
        Me.Box9.StylePriority.UseTextAlignment = False
        Me.Box9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text30
        '
        Me.Text30.BackColor = System.Drawing.Color.Transparent
        Me.Text30.BorderColor = System.Drawing.Color.Black
        Me.Text30.CanGrow = False
        Me.Text30.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text30.ForeColor = System.Drawing.Color.Black
        Me.Text30.Location = New System.Drawing.Point(8, 0)
        Me.Text30.Name = "Text30"
        Me.Text30.Size = New System.Drawing.Size(50, 15)
        Me.Text30.StylePriority.UseBackColor = False
        Me.Text30.StylePriority.UseTextAlignment = False
        Me.Text30.Text = "Date"
        Me.Text30.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text26
        '
        Me.Text26.BackColor = System.Drawing.Color.Transparent
        Me.Text26.BorderColor = System.Drawing.Color.Black
        Me.Text26.CanGrow = False
        Me.Text26.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text26.ForeColor = System.Drawing.Color.Black
        Me.Text26.Location = New System.Drawing.Point(58, 0)
        Me.Text26.Name = "Text26"
        Me.Text26.Size = New System.Drawing.Size(375, 15)
        Me.Text26.StylePriority.UseBackColor = False
        Me.Text26.StylePriority.UseTextAlignment = False
        Me.Text26.Text = "Solde comptable"
        Me.Text26.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Text27
        '
        Me.Text27.BackColor = System.Drawing.Color.Transparent
        Me.Text27.BorderColor = System.Drawing.Color.Black
        Me.Text27.CanGrow = False
        Me.Text27.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text27.ForeColor = System.Drawing.Color.Black
        Me.Text27.Location = New System.Drawing.Point(433, 0)
        Me.Text27.Name = "Text27"
        Me.Text27.Size = New System.Drawing.Size(225, 15)
        Me.Text27.StylePriority.UseBackColor = False
        Me.Text27.StylePriority.UseTextAlignment = False
        Me.Text27.Text = "Solde valeur"
        Me.Text27.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Box2
        '
        Me.Box2.BackColor = System.Drawing.Color.Transparent
        Me.Box2.BorderColor = System.Drawing.Color.Black
        Me.Box2.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box2.Location = New System.Drawing.Point(0, 0)
        Me.Box2.Name = "Box2"
        Me.Box2.Size = New System.Drawing.Size(667, 15)
        Me.Box2.StylePriority.UseBackColor = False
        Me.Box2.StylePriority.UseTextAlignment = False
        Me.Box2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text5
        '
        Me.Text5.BackColor = System.Drawing.Color.Transparent
        Me.Text5.BorderColor = System.Drawing.Color.Black
        Me.Text5.CanGrow = False
        Me.Text5.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text5.ForeColor = System.Drawing.Color.Black
        Me.Text5.Location = New System.Drawing.Point(8, 0)
        Me.Text5.Name = "Text5"
        Me.Text5.Size = New System.Drawing.Size(50, 15)
        Me.Text5.StylePriority.UseBackColor = False
        Me.Text5.StylePriority.UseTextAlignment = False
        Me.Text5.Text = "Date"
        Me.Text5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text8
        '
        Me.Text8.BackColor = System.Drawing.Color.Transparent
        Me.Text8.BorderColor = System.Drawing.Color.Black
        Me.Text8.CanGrow = False
        Me.Text8.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text8.ForeColor = System.Drawing.Color.Black
        Me.Text8.Location = New System.Drawing.Point(58, 0)
        Me.Text8.Name = "Text8"
        Me.Text8.Size = New System.Drawing.Size(375, 15)
        Me.Text8.StylePriority.UseBackColor = False
        Me.Text8.StylePriority.UseTextAlignment = False
        Me.Text8.Text = "Solde comptable"
        Me.Text8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Text9
        '
        Me.Text9.BackColor = System.Drawing.Color.Transparent
        Me.Text9.BorderColor = System.Drawing.Color.Black
        Me.Text9.CanGrow = False
        Me.Text9.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text9.ForeColor = System.Drawing.Color.Black
        Me.Text9.Location = New System.Drawing.Point(433, 0)
        Me.Text9.Name = "Text9"
        Me.Text9.Size = New System.Drawing.Size(225, 15)
        Me.Text9.StylePriority.UseBackColor = False
        Me.Text9.StylePriority.UseTextAlignment = False
        Me.Text9.Text = "Solde prév. comptable"
        Me.Text9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Box4
        '
        Me.Box4.BackColor = System.Drawing.Color.Transparent
        Me.Box4.BorderColor = System.Drawing.Color.Black
        Me.Box4.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box4.Location = New System.Drawing.Point(0, 0)
        Me.Box4.Name = "Box4"
        Me.Box4.Size = New System.Drawing.Size(667, 15)
        Me.Box4.StylePriority.UseBackColor = False
        Me.Box4.StylePriority.UseTextAlignment = False
        Me.Box4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text12
        '
        Me.Text12.BackColor = System.Drawing.Color.Transparent
        Me.Text12.BorderColor = System.Drawing.Color.Black
        Me.Text12.CanGrow = False
        Me.Text12.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text12.ForeColor = System.Drawing.Color.Black
        Me.Text12.Location = New System.Drawing.Point(8, 0)
        Me.Text12.Name = "Text12"
        Me.Text12.Size = New System.Drawing.Size(50, 15)
        Me.Text12.StylePriority.UseBackColor = False
        Me.Text12.StylePriority.UseTextAlignment = False
        Me.Text12.Text = "Date"
        Me.Text12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text13
        '
        Me.Text13.BackColor = System.Drawing.Color.Transparent
        Me.Text13.BorderColor = System.Drawing.Color.Black
        Me.Text13.CanGrow = False
        Me.Text13.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text13.ForeColor = System.Drawing.Color.Black
        Me.Text13.Location = New System.Drawing.Point(58, 0)
        Me.Text13.Name = "Text13"
        Me.Text13.Size = New System.Drawing.Size(375, 15)
        Me.Text13.StylePriority.UseBackColor = False
        Me.Text13.StylePriority.UseTextAlignment = False
        Me.Text13.Text = "Solde valeur"
        Me.Text13.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Text14
        '
        Me.Text14.BackColor = System.Drawing.Color.Transparent
        Me.Text14.BorderColor = System.Drawing.Color.Black
        Me.Text14.CanGrow = False
        Me.Text14.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text14.ForeColor = System.Drawing.Color.Black
        Me.Text14.Location = New System.Drawing.Point(433, 0)
        Me.Text14.Name = "Text14"
        Me.Text14.Size = New System.Drawing.Size(225, 15)
        Me.Text14.StylePriority.UseBackColor = False
        Me.Text14.StylePriority.UseTextAlignment = False
        Me.Text14.Text = "Solde prév. valeur"
        Me.Text14.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Box7
        '
        Me.Box7.BackColor = System.Drawing.Color.Transparent
        Me.Box7.BorderColor = System.Drawing.Color.Black
        Me.Box7.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box7.Location = New System.Drawing.Point(0, 0)
        Me.Box7.Name = "Box7"
        Me.Box7.Size = New System.Drawing.Size(667, 15)
        Me.Box7.StylePriority.UseBackColor = False
        Me.Box7.StylePriority.UseTextAlignment = False
        Me.Box7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text15
        '
        Me.Text15.BackColor = System.Drawing.Color.Transparent
        Me.Text15.BorderColor = System.Drawing.Color.Black
        Me.Text15.CanGrow = False
        Me.Text15.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text15.ForeColor = System.Drawing.Color.Black
        Me.Text15.Location = New System.Drawing.Point(8, 0)
        Me.Text15.Name = "Text15"
        Me.Text15.Size = New System.Drawing.Size(50, 15)
        Me.Text15.StylePriority.UseBackColor = False
        Me.Text15.StylePriority.UseTextAlignment = False
        Me.Text15.Text = "Date"
        Me.Text15.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text16
        '
        Me.Text16.BackColor = System.Drawing.Color.Transparent
        Me.Text16.BorderColor = System.Drawing.Color.Black
        Me.Text16.CanGrow = False
        Me.Text16.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text16.ForeColor = System.Drawing.Color.Black
        Me.Text16.Location = New System.Drawing.Point(58, 0)
        Me.Text16.Name = "Text16"
        Me.Text16.Size = New System.Drawing.Size(600, 15)
        Me.Text16.StylePriority.UseBackColor = False
        Me.Text16.StylePriority.UseTextAlignment = False
        Me.Text16.Text = "Solde comptable"
        Me.Text16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Box8
        '
        Me.Box8.BackColor = System.Drawing.Color.Transparent
        Me.Box8.BorderColor = System.Drawing.Color.Black
        Me.Box8.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box8.Location = New System.Drawing.Point(0, 0)
        Me.Box8.Name = "Box8"
        Me.Box8.Size = New System.Drawing.Size(667, 15)
        Me.Box8.StylePriority.UseBackColor = False
        Me.Box8.StylePriority.UseTextAlignment = False
        Me.Box8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text17
        '
        Me.Text17.BackColor = System.Drawing.Color.Transparent
        Me.Text17.BorderColor = System.Drawing.Color.Black
        Me.Text17.CanGrow = False
        Me.Text17.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text17.ForeColor = System.Drawing.Color.Black
        Me.Text17.Location = New System.Drawing.Point(8, 0)
        Me.Text17.Name = "Text17"
        Me.Text17.Size = New System.Drawing.Size(50, 15)
        Me.Text17.StylePriority.UseBackColor = False
        Me.Text17.StylePriority.UseTextAlignment = False
        Me.Text17.Text = "Date"
        Me.Text17.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text22
        '
        Me.Text22.BackColor = System.Drawing.Color.Transparent
        Me.Text22.BorderColor = System.Drawing.Color.Black
        Me.Text22.CanGrow = False
        Me.Text22.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text22.ForeColor = System.Drawing.Color.Black
        Me.Text22.Location = New System.Drawing.Point(58, 0)
        Me.Text22.Name = "Text22"
        Me.Text22.Size = New System.Drawing.Size(600, 15)
        Me.Text22.StylePriority.UseBackColor = False
        Me.Text22.StylePriority.UseTextAlignment = False
        Me.Text22.Text = "Solde valeur"
        Me.Text22.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'GroupFooter2
        '
        Me.GroupFooter2.BackColor = System.Drawing.Color.Transparent
        Me.GroupFooter2.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text11})
        Me.GroupFooter2.Height = 27
        Me.GroupFooter2.Name = "GroupFooter2"
        Me.GroupFooter2.RepeatEveryPage = True
        Me.GroupFooter2.StylePriority.UseBackColor = False
        '
        'Text11
        '
        Me.Text11.BackColor = System.Drawing.Color.Transparent
        Me.Text11.BorderColor = System.Drawing.Color.Black
        Me.Text11.CanGrow = False
        Me.Text11.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Italic)
        Me.Text11.ForeColor = System.Drawing.Color.Black
        Me.Text11.Location = New System.Drawing.Point(0, 12)
        Me.Text11.Name = "Text11"
        Me.Text11.Size = New System.Drawing.Size(667, 15)
        Me.Text11.StylePriority.UseBackColor = False
        Me.Text11.Text = "Les soldes en italique ne sont pas recalculés pour cette date et correspondent au" & _
            " dernier solde connu."
        Me.Text11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'PageHeader
        '
        Me.PageHeader.BackColor = System.Drawing.Color.Transparent
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTitre, Me.XrPageInfo1, Me.lblDate, Me.Box5})
        Me.PageHeader.Height = 66
        Me.PageHeader.Name = "PageHeader"
        Me.PageHeader.StylePriority.UseBackColor = False
        '
        'lblTitre
        '
        Me.lblTitre.BackColor = System.Drawing.Color.Transparent
        Me.lblTitre.BorderColor = System.Drawing.Color.Black
        Me.lblTitre.CanGrow = False
        Me.lblTitre.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitre.ForeColor = System.Drawing.Color.Black
        Me.lblTitre.Location = New System.Drawing.Point(0, 25)
        Me.lblTitre.Name = "lblTitre"
        Me.lblTitre.Size = New System.Drawing.Size(667, 33)
        Me.lblTitre.StylePriority.UseBackColor = False
        Me.lblTitre.StylePriority.UseTextAlignment = False
        Me.lblTitre.Text = "Evolution des soldes strPeriode"
        Me.lblTitre.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrPageInfo1
        '
        Me.XrPageInfo1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.XrPageInfo1.Format = "Page {0} / {1}"
        Me.XrPageInfo1.Location = New System.Drawing.Point(333, 0)
        Me.XrPageInfo1.Name = "XrPageInfo1"
        Me.XrPageInfo1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrPageInfo1.Size = New System.Drawing.Size(333, 17)
        Me.XrPageInfo1.StylePriority.UseFont = False
        Me.XrPageInfo1.StylePriority.UseTextAlignment = False
        Me.XrPageInfo1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblDate
        '
        Me.lblDate.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lblDate.Location = New System.Drawing.Point(0, 0)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.lblDate.Size = New System.Drawing.Size(333, 17)
        Me.lblDate.StylePriority.UseFont = False
        Me.lblDate.StylePriority.UsePadding = False
        Me.lblDate.StylePriority.UseTextAlignment = False
        Me.lblDate.Text = "Date"
        Me.lblDate.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Box5
        '
        Me.Box5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Box5.BorderColor = System.Drawing.Color.Black
        Me.Box5.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box5.Location = New System.Drawing.Point(0, 25)
        Me.Box5.Name = "Box5"
        Me.Box5.Size = New System.Drawing.Size(667, 33)
        Me.Box5.StylePriority.UseBackColor = False
        Me.Box5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSociete
        '
        Me.lblSociete.BackColor = System.Drawing.Color.Transparent
        Me.lblSociete.BorderColor = System.Drawing.Color.Black
        Me.lblSociete.CanGrow = False
        Me.lblSociete.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblSociete.ForeColor = System.Drawing.Color.Black
        Me.lblSociete.Location = New System.Drawing.Point(117, 0)
        Me.lblSociete.Name = "lblSociete"
        Me.lblSociete.Size = New System.Drawing.Size(550, 15)
        Me.lblSociete.StylePriority.UseBackColor = False
        Me.lblSociete.StylePriority.UseTextAlignment = False
        Me.lblSociete.Text = "str_Societe"
        Me.lblSociete.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text4
        '
        Me.Text4.BackColor = System.Drawing.Color.Transparent
        Me.Text4.BorderColor = System.Drawing.Color.Black
        Me.Text4.CanGrow = False
        Me.Text4.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text4.ForeColor = System.Drawing.Color.Black
        Me.Text4.Location = New System.Drawing.Point(0, 15)
        Me.Text4.Name = "Text4"
        Me.Text4.Size = New System.Drawing.Size(117, 15)
        Me.Text4.StylePriority.UseBackColor = False
        Me.Text4.StylePriority.UseTextAlignment = False
        Me.Text4.Text = "Banque :"
        Me.Text4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBanque
        '
        Me.lblBanque.BackColor = System.Drawing.Color.Transparent
        Me.lblBanque.BorderColor = System.Drawing.Color.Black
        Me.lblBanque.CanGrow = False
        Me.lblBanque.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblBanque.ForeColor = System.Drawing.Color.Black
        Me.lblBanque.Location = New System.Drawing.Point(117, 15)
        Me.lblBanque.Name = "lblBanque"
        Me.lblBanque.Size = New System.Drawing.Size(550, 15)
        Me.lblBanque.StylePriority.UseBackColor = False
        Me.lblBanque.StylePriority.UseTextAlignment = False
        Me.lblBanque.Text = "str_Banque"
        Me.lblBanque.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text2
        '
        Me.Text2.BackColor = System.Drawing.Color.Transparent
        Me.Text2.BorderColor = System.Drawing.Color.Black
        Me.Text2.CanGrow = False
        Me.Text2.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text2.ForeColor = System.Drawing.Color.Black
        Me.Text2.Location = New System.Drawing.Point(0, 0)
        Me.Text2.Name = "Text2"
        Me.Text2.Size = New System.Drawing.Size(117, 15)
        Me.Text2.StylePriority.UseBackColor = False
        Me.Text2.StylePriority.UseTextAlignment = False
        Me.Text2.Text = "Société :"
        Me.Text2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'PageFooter
        '
        Me.PageFooter.BackColor = System.Drawing.Color.Transparent
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text24})
        Me.PageFooter.Height = 28
        Me.PageFooter.Name = "PageFooter"
        Me.PageFooter.StylePriority.UseBackColor = False
        '
        'Text24
        '
        Me.Text24.BackColor = System.Drawing.Color.Transparent
        Me.Text24.BorderColor = System.Drawing.Color.Black
        Me.Text24.CanGrow = False
        Me.Text24.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text24.ForeColor = System.Drawing.Color.Black
        Me.Text24.Location = New System.Drawing.Point(0, 17)
        Me.Text24.Name = "Text24"
        Me.Text24.Size = New System.Drawing.Size(667, 11)
        Me.Text24.StylePriority.UseBackColor = False
        Me.Text24.Text = "TURBO Suite Entreprise v2"
        Me.Text24.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'GroupHeaderDomBancaire_1
        '
        Me.GroupHeaderDomBancaire_1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text3, Me.lblDOS_INTITULE, Me.lblDOS_RIB, Me.Text29})
        Me.GroupHeaderDomBancaire_1.Height = 30
        Me.GroupHeaderDomBancaire_1.Level = 1
        Me.GroupHeaderDomBancaire_1.Name = "GroupHeaderDomBancaire_1"
        '
        'GroupHeaderSocieteBanque
        '
        Me.GroupHeaderSocieteBanque.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text2, Me.lblBanque, Me.Text4, Me.lblSociete})
        Me.GroupHeaderSocieteBanque.Height = 30
        Me.GroupHeaderSocieteBanque.Level = 2
        Me.GroupHeaderSocieteBanque.Name = "GroupHeaderSocieteBanque"
        '
        'DetailReport_1
        '
        Me.DetailReport_1.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailDomBancaire, Me.GroupHeaderDomBancaire_2, Me.GroupFooterDevise})
        Me.DetailReport_1.Level = 0
        Me.DetailReport_1.Name = "DetailReport_1"
        '
        'DetailDomBancaire
        '
        Me.DetailDomBancaire.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblSOC_NOM_LISTE, Me.lblDOS_INTITULE_LISTE, Me.lblDOS_RIB_LISTE})
        Me.DetailDomBancaire.Height = 15
        Me.DetailDomBancaire.Name = "DetailDomBancaire"
        '
        'GroupHeaderDomBancaire_2
        '
        Me.GroupHeaderDomBancaire_2.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text20, Me.Text21, Me.Text18})
        Me.GroupHeaderDomBancaire_2.Height = 33
        Me.GroupHeaderDomBancaire_2.Name = "GroupHeaderDomBancaire_2"
        '
        'GroupFooterDevise
        '
        Me.GroupFooterDevise.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text19, Me.lblCours, Me.lblDevise})
        Me.GroupFooterDevise.Height = 38
        Me.GroupFooterDevise.Name = "GroupFooterDevise"
        '
        'DetailReport_2
        '
        Me.DetailReport_2.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail2, Me.DetailReport1_, Me.DetailReport2_, Me.DetailReport3_, Me.DetailReport4_, Me.DetailReport5_, Me.DetailReport6_, Me.GroupHeader6_, Me.GroupHeader5_, Me.GroupHeader4_, Me.GroupHeader3_, Me.GroupHeader2_, Me.GroupHeader1_})
        Me.DetailReport_2.Level = 1
        Me.DetailReport_2.Name = "DetailReport_2"
        '
        'Detail2
        '
        Me.Detail2.Height = 0
        Me.Detail2.Name = "Detail2"
        '
        'DetailReport1_
        '
        Me.DetailReport1_.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail1_})
        Me.DetailReport1_.Level = 0
        Me.DetailReport1_.Name = "DetailReport1_"
        '
        'Detail1_
        '
        Me.Detail1_.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDATE_COMPTABLE_1, Me.lblSOLDE_COMPTABLE_PREV_1, Me.lblSOLDE_VALEUR_1, Me.lblSOLDE_COMPTABLE_1, Me.lblSOLDE_VALEUR_PREV_1})
        Me.Detail1_.Height = 15
        Me.Detail1_.Name = "Detail1_"
        '
        'DetailReport2_
        '
        Me.DetailReport2_.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail2_})
        Me.DetailReport2_.Level = 1
        Me.DetailReport2_.Name = "DetailReport2_"
        '
        'Detail2_
        '
        Me.Detail2_.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDATE_COMPTABLE_2, Me.lblSOLDE_COMPTABLE_2, Me.lblSOLDE_VALEUR_2})
        Me.Detail2_.Height = 15
        Me.Detail2_.Name = "Detail2_"
        '
        'DetailReport3_
        '
        Me.DetailReport3_.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail3_})
        Me.DetailReport3_.Level = 2
        Me.DetailReport3_.Name = "DetailReport3_"
        '
        'Detail3_
        '
        Me.Detail3_.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDATE_COMPTABLE_3, Me.lblSOLDE_COMPTABLE_3, Me.lblSOLDE_COMPTABLE_PREV_3})
        Me.Detail3_.Height = 15
        Me.Detail3_.Name = "Detail3_"
        '
        'DetailReport4_
        '
        Me.DetailReport4_.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail4_})
        Me.DetailReport4_.Level = 3
        Me.DetailReport4_.Name = "DetailReport4_"
        '
        'Detail4_
        '
        Me.Detail4_.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDATE_COMPTABLE_4, Me.lblSOLDE_VALEUR_4, Me.lblSOLDE_VALEUR_PREV_4})
        Me.Detail4_.Height = 15
        Me.Detail4_.Name = "Detail4_"
        '
        'DetailReport5_
        '
        Me.DetailReport5_.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail5_})
        Me.DetailReport5_.Level = 4
        Me.DetailReport5_.Name = "DetailReport5_"
        '
        'Detail5_
        '
        Me.Detail5_.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDATE_COMPTABLE_5, Me.lblSOLDE_COMPTABLE_5})
        Me.Detail5_.Height = 15
        Me.Detail5_.Name = "Detail5_"
        '
        'DetailReport6_
        '
        Me.DetailReport6_.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail6_})
        Me.DetailReport6_.Level = 5
        Me.DetailReport6_.Name = "DetailReport6_"
        '
        'Detail6_
        '
        Me.Detail6_.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDATE_COMPTABLE_6, Me.lblSOLDE_VALEUR_6})
        Me.Detail6_.Height = 15
        Me.Detail6_.Name = "Detail6_"
        '
        'GroupHeader6_
        '
        Me.GroupHeader6_.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text17, Me.Text22, Me.Box8})
        Me.GroupHeader6_.Height = 29
        Me.GroupHeader6_.Name = "GroupHeader6_"
        Me.GroupHeader6_.RepeatEveryPage = True
        '
        'GroupHeader5_
        '
        Me.GroupHeader5_.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text15, Me.Text16, Me.Box7, Me.XrControl4})
        Me.GroupHeader5_.Height = 29
        Me.GroupHeader5_.Level = 1
        Me.GroupHeader5_.Name = "GroupHeader5_"
        Me.GroupHeader5_.RepeatEveryPage = True
        '
        'XrControl4
        '
        Me.XrControl4.BackColor = System.Drawing.Color.Transparent
        Me.XrControl4.BorderColor = System.Drawing.Color.Black
        Me.XrControl4.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
        Me.XrControl4.Location = New System.Drawing.Point(0, 25)
        Me.XrControl4.Name = "XrControl4"
        Me.XrControl4.Size = New System.Drawing.Size(667, 4)
        Me.XrControl4.StylePriority.UseBackColor = False
        Me.XrControl4.StylePriority.UseBorders = False
        Me.XrControl4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeader4_
        '
        Me.GroupHeader4_.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text13, Me.Text12, Me.Text14, Me.Box4, Me.XrControl3})
        Me.GroupHeader4_.Height = 29
        Me.GroupHeader4_.Level = 2
        Me.GroupHeader4_.Name = "GroupHeader4_"
        Me.GroupHeader4_.RepeatEveryPage = True
        '
        'XrControl3
        '
        Me.XrControl3.BackColor = System.Drawing.Color.Transparent
        Me.XrControl3.BorderColor = System.Drawing.Color.Black
        Me.XrControl3.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
        Me.XrControl3.Location = New System.Drawing.Point(0, 25)
        Me.XrControl3.Name = "XrControl3"
        Me.XrControl3.Size = New System.Drawing.Size(667, 4)
        Me.XrControl3.StylePriority.UseBackColor = False
        Me.XrControl3.StylePriority.UseBorders = False
        Me.XrControl3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeader3_
        '
        Me.GroupHeader3_.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text5, Me.Text8, Me.Text9, Me.Box2, Me.XrControl2})
        Me.GroupHeader3_.Height = 29
        Me.GroupHeader3_.Level = 3
        Me.GroupHeader3_.Name = "GroupHeader3_"
        Me.GroupHeader3_.RepeatEveryPage = True
        '
        'XrControl2
        '
        Me.XrControl2.BackColor = System.Drawing.Color.Transparent
        Me.XrControl2.BorderColor = System.Drawing.Color.Black
        Me.XrControl2.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
        Me.XrControl2.Location = New System.Drawing.Point(0, 25)
        Me.XrControl2.Name = "XrControl2"
        Me.XrControl2.Size = New System.Drawing.Size(667, 4)
        Me.XrControl2.StylePriority.UseBackColor = False
        Me.XrControl2.StylePriority.UseBorders = False
        Me.XrControl2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeader2_
        '
        Me.GroupHeader2_.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text30, Me.Text26, Me.Text27, Me.Box9, Me.XrControl1})
        Me.GroupHeader2_.Height = 29
        Me.GroupHeader2_.Level = 4
        Me.GroupHeader2_.Name = "GroupHeader2_"
        Me.GroupHeader2_.RepeatEveryPage = True
        '
        'XrControl1
        '
        Me.XrControl1.BackColor = System.Drawing.Color.Transparent
        Me.XrControl1.BorderColor = System.Drawing.Color.Black
        Me.XrControl1.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
        Me.XrControl1.Location = New System.Drawing.Point(0, 25)
        Me.XrControl1.Name = "XrControl1"
        Me.XrControl1.Size = New System.Drawing.Size(667, 4)
        Me.XrControl1.StylePriority.UseBackColor = False
        Me.XrControl1.StylePriority.UseBorders = False
        Me.XrControl1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeader1_
        '
        Me.GroupHeader1_.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text31, Me.Text28, Me.Text6, Me.Text7, Me.Text10, Me.Box10, Me.XrControl5})
        Me.GroupHeader1_.Height = 29
        Me.GroupHeader1_.Level = 5
        Me.GroupHeader1_.Name = "GroupHeader1_"
        Me.GroupHeader1_.RepeatEveryPage = True
        '
        'XrControl5
        '
        Me.XrControl5.BackColor = System.Drawing.Color.Transparent
        Me.XrControl5.BorderColor = System.Drawing.Color.Black
        Me.XrControl5.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
        Me.XrControl5.Location = New System.Drawing.Point(0, 25)
        Me.XrControl5.Name = "XrControl5"
        Me.XrControl5.Size = New System.Drawing.Size(667, 4)
        Me.XrControl5.StylePriority.UseBackColor = False
        Me.XrControl5.StylePriority.UseBorders = False
        Me.XrControl5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrCrossBandBox1
        '
        Me.XrCrossBandBox1.AnchorVertical = CType((DevExpress.XtraReports.UI.VerticalAnchorStyles.Top Or DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom), DevExpress.XtraReports.UI.VerticalAnchorStyles)
        Me.XrCrossBandBox1.BorderWidth = 1
        Me.XrCrossBandBox1.EndBand = Me.GroupFooter2
        Me.XrCrossBandBox1.EndPoint = New System.Drawing.Point(0, 4)
        Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
        Me.XrCrossBandBox1.StartBand = Me.GroupHeader6_
        Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(0, 25)
        Me.XrCrossBandBox1.Width = 667
        '
        'XR_REL_EvolutionSoldes
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.GroupFooter2, Me.PageHeader, Me.PageFooter, Me.GroupHeaderDomBancaire_1, Me.GroupHeaderSocieteBanque, Me.DetailReport_1, Me.DetailReport_2})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox1})
        Me.Margins = New System.Drawing.Printing.Margins(80, 80, 80, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "9.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class
