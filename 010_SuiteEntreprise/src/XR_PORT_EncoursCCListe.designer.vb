Partial Class XR_PORT_EncoursCCListe
    Inherits DevExpress.XtraReports.UI.XtraReport

    'REMARQUE : la procédure suivante est requise par le Concepteur de rapports
    'Elle peut être modifiée à l'aide du Concepteur de rapports.
    'Ne la modifiez pas à l'aide de l'éditeur de code.

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.lblEFF_ACCEPT2_2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEFF_ECHEANCE2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCLI_CODE2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEFF_MONTANT2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEFF_RS2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEFF_CB_EFF_CG_EFF_COMPTE_EFF_CLERIB2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblREF_TIRE2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEFF_REFTIREUR2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEFF_ACCEPT2_1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEFF_CB_EFF_CG_EFF_COMPTE_EFF_CLERIB1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblREF_TIRE1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEFF_REFTIREUR1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEFF_ECHEANCE1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEFF_MONTANT1 = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderClient = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.Text1 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text4 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text7 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text8 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSelectionClients = New DevExpress.XtraReports.UI.XRLabel
        Me.XrControl3 = New DevExpress.XtraReports.UI.XRControl
        Me.Text9 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text3 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSelectionTousLesClients = New DevExpress.XtraReports.UI.XRLabel
        Me.Text27 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text28 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text29 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text30 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text31 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text5 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text32 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text6 = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderTri = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.lblTri = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderClientTitre = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.lblClient = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSociete = New DevExpress.XtraReports.UI.XRLabel
        Me.Text14 = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderTousLesClientsTitre = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.lblSocieteTous = New DevExpress.XtraReports.UI.XRLabel
        Me.Text12 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSousTotal2 = New DevExpress.XtraReports.UI.XRLabel
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.Text11 = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderTousLesClients = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.XrControl2 = New DevExpress.XtraReports.UI.XRControl
        Me.DetailReportEnteteTousLesClients = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailEnteteTousLesClients = New DevExpress.XtraReports.UI.DetailBand
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel5 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel6 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel8 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSelection2 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel7 = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailReportListeTousLesClients = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailListeTousLesClients = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailReportSousTotal2 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailSousTotal2 = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailReportTraitFinDetail2 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailTraitFinDetail2 = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailReportTotal2 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailTotal2 = New DevExpress.XtraReports.UI.DetailBand
        Me.lblTotal2 = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailReportEnteteClient = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailEnteteClient = New DevExpress.XtraReports.UI.DetailBand
        Me.lblSelection1 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel12 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel13 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel14 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel15 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel16 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel11 = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailReportListeClient = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailListeClient = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailReportSousTotal1 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailSousTotal1 = New DevExpress.XtraReports.UI.DetailBand
        Me.lblSousTotal1 = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailReportTraitFinDetail1 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailTraitFinDetail1 = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailReportTotal1 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailTotal1 = New DevExpress.XtraReports.UI.DetailBand
        Me.lblTotal1 = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupFooter1 = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.XrControl13 = New DevExpress.XtraReports.UI.XRControl
        Me.GroupFooter2 = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.XrControl14 = New DevExpress.XtraReports.UI.XRControl
        Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.XrCrossBandBox2 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.XrCrossBandBox3 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.XrCrossBandBox4 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.XrCrossBandBox5 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.XrCrossBandBox6 = New DevExpress.XtraReports.UI.XRCrossBandBox
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.BackColor = System.Drawing.Color.Transparent
        Me.Detail.Height = 0
        Me.Detail.Name = "Detail"
        Me.Detail.StylePriority.UseBackColor = False
        '
        'lblEFF_ACCEPT2_2
        '
        Me.lblEFF_ACCEPT2_2.BackColor = System.Drawing.Color.Transparent
        Me.lblEFF_ACCEPT2_2.BorderColor = System.Drawing.Color.Black
        Me.lblEFF_ACCEPT2_2.CanGrow = False
        Me.lblEFF_ACCEPT2_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblEFF_ACCEPT2_2.ForeColor = System.Drawing.Color.Black
        Me.lblEFF_ACCEPT2_2.Location = New System.Drawing.Point(192, 0)
        Me.lblEFF_ACCEPT2_2.Name = "lblEFF_ACCEPT2_2"
        Me.lblEFF_ACCEPT2_2.Size = New System.Drawing.Size(33, 14)
        Me.lblEFF_ACCEPT2_2.StylePriority.UseBackColor = False
        Me.lblEFF_ACCEPT2_2.StylePriority.UseTextAlignment = False
        Me.lblEFF_ACCEPT2_2.Text = "EFF_ACCEPT2"
        Me.lblEFF_ACCEPT2_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblEFF_ECHEANCE2
        '
        Me.lblEFF_ECHEANCE2.BackColor = System.Drawing.Color.Transparent
        Me.lblEFF_ECHEANCE2.BorderColor = System.Drawing.Color.Black
        Me.lblEFF_ECHEANCE2.CanGrow = False
        Me.lblEFF_ECHEANCE2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblEFF_ECHEANCE2.ForeColor = System.Drawing.Color.Black
        Me.lblEFF_ECHEANCE2.Location = New System.Drawing.Point(8, 0)
        Me.lblEFF_ECHEANCE2.Name = "lblEFF_ECHEANCE2"
        Me.lblEFF_ECHEANCE2.Size = New System.Drawing.Size(50, 14)
        Me.lblEFF_ECHEANCE2.StylePriority.UseBackColor = False
        Me.lblEFF_ECHEANCE2.StylePriority.UseTextAlignment = False
        Me.lblEFF_ECHEANCE2.Text = "EFF_ECHEANCE"
        Me.lblEFF_ECHEANCE2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCLI_CODE2
        '
        Me.lblCLI_CODE2.BackColor = System.Drawing.Color.Transparent
        Me.lblCLI_CODE2.BorderColor = System.Drawing.Color.Black
        Me.lblCLI_CODE2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblCLI_CODE2.ForeColor = System.Drawing.Color.Black
        Me.lblCLI_CODE2.Location = New System.Drawing.Point(233, 0)
        Me.lblCLI_CODE2.Name = "lblCLI_CODE2"
        Me.lblCLI_CODE2.Size = New System.Drawing.Size(117, 14)
        Me.lblCLI_CODE2.StylePriority.UseBackColor = False
        Me.lblCLI_CODE2.StylePriority.UseTextAlignment = False
        Me.lblCLI_CODE2.Text = "CLI_CODE"
        Me.lblCLI_CODE2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblEFF_MONTANT2
        '
        Me.lblEFF_MONTANT2.BackColor = System.Drawing.Color.Transparent
        Me.lblEFF_MONTANT2.BorderColor = System.Drawing.Color.Black
        Me.lblEFF_MONTANT2.CanGrow = False
        Me.lblEFF_MONTANT2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblEFF_MONTANT2.ForeColor = System.Drawing.Color.Black
        Me.lblEFF_MONTANT2.Location = New System.Drawing.Point(67, 0)
        Me.lblEFF_MONTANT2.Name = "lblEFF_MONTANT2"
        Me.lblEFF_MONTANT2.Size = New System.Drawing.Size(117, 14)
        Me.lblEFF_MONTANT2.StylePriority.UseBackColor = False
        Me.lblEFF_MONTANT2.StylePriority.UseTextAlignment = False
        Me.lblEFF_MONTANT2.Text = "EFF_MONTANT"
        Me.lblEFF_MONTANT2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblEFF_RS2
        '
        Me.lblEFF_RS2.BackColor = System.Drawing.Color.Transparent
        Me.lblEFF_RS2.BorderColor = System.Drawing.Color.Black
        Me.lblEFF_RS2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblEFF_RS2.ForeColor = System.Drawing.Color.Black
        Me.lblEFF_RS2.Location = New System.Drawing.Point(358, 0)
        Me.lblEFF_RS2.Name = "lblEFF_RS2"
        Me.lblEFF_RS2.Size = New System.Drawing.Size(125, 14)
        Me.lblEFF_RS2.StylePriority.UseBackColor = False
        Me.lblEFF_RS2.StylePriority.UseTextAlignment = False
        Me.lblEFF_RS2.Text = "EFF_RS"
        Me.lblEFF_RS2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblEFF_CB_EFF_CG_EFF_COMPTE_EFF_CLERIB2
        '
        Me.lblEFF_CB_EFF_CG_EFF_COMPTE_EFF_CLERIB2.BackColor = System.Drawing.Color.Transparent
        Me.lblEFF_CB_EFF_CG_EFF_COMPTE_EFF_CLERIB2.BorderColor = System.Drawing.Color.Black
        Me.lblEFF_CB_EFF_CG_EFF_COMPTE_EFF_CLERIB2.CanGrow = False
        Me.lblEFF_CB_EFF_CG_EFF_COMPTE_EFF_CLERIB2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblEFF_CB_EFF_CG_EFF_COMPTE_EFF_CLERIB2.ForeColor = System.Drawing.Color.Black
        Me.lblEFF_CB_EFF_CG_EFF_COMPTE_EFF_CLERIB2.Location = New System.Drawing.Point(492, 0)
        Me.lblEFF_CB_EFF_CG_EFF_COMPTE_EFF_CLERIB2.Name = "lblEFF_CB_EFF_CG_EFF_COMPTE_EFF_CLERIB2"
        Me.lblEFF_CB_EFF_CG_EFF_COMPTE_EFF_CLERIB2.Size = New System.Drawing.Size(135, 14)
        Me.lblEFF_CB_EFF_CG_EFF_COMPTE_EFF_CLERIB2.StylePriority.UseBackColor = False
        Me.lblEFF_CB_EFF_CG_EFF_COMPTE_EFF_CLERIB2.StylePriority.UseTextAlignment = False
        Me.lblEFF_CB_EFF_CG_EFF_COMPTE_EFF_CLERIB2.Text = "Rib"
        Me.lblEFF_CB_EFF_CG_EFF_COMPTE_EFF_CLERIB2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblREF_TIRE2
        '
        Me.lblREF_TIRE2.BackColor = System.Drawing.Color.Transparent
        Me.lblREF_TIRE2.BorderColor = System.Drawing.Color.Black
        Me.lblREF_TIRE2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblREF_TIRE2.ForeColor = System.Drawing.Color.Black
        Me.lblREF_TIRE2.Location = New System.Drawing.Point(633, 0)
        Me.lblREF_TIRE2.Name = "lblREF_TIRE2"
        Me.lblREF_TIRE2.Size = New System.Drawing.Size(67, 14)
        Me.lblREF_TIRE2.StylePriority.UseBackColor = False
        Me.lblREF_TIRE2.StylePriority.UseTextAlignment = False
        Me.lblREF_TIRE2.Text = "REF_TIRE"
        Me.lblREF_TIRE2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblEFF_REFTIREUR2
        '
        Me.lblEFF_REFTIREUR2.BackColor = System.Drawing.Color.Transparent
        Me.lblEFF_REFTIREUR2.BorderColor = System.Drawing.Color.Black
        Me.lblEFF_REFTIREUR2.CanGrow = False
        Me.lblEFF_REFTIREUR2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblEFF_REFTIREUR2.ForeColor = System.Drawing.Color.Black
        Me.lblEFF_REFTIREUR2.Location = New System.Drawing.Point(708, 0)
        Me.lblEFF_REFTIREUR2.Name = "lblEFF_REFTIREUR2"
        Me.lblEFF_REFTIREUR2.Size = New System.Drawing.Size(67, 14)
        Me.lblEFF_REFTIREUR2.StylePriority.UseBackColor = False
        Me.lblEFF_REFTIREUR2.StylePriority.UseTextAlignment = False
        Me.lblEFF_REFTIREUR2.Text = "EFF_REFTIREUR"
        Me.lblEFF_REFTIREUR2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblEFF_ACCEPT2_1
        '
        Me.lblEFF_ACCEPT2_1.BackColor = System.Drawing.Color.Transparent
        Me.lblEFF_ACCEPT2_1.BorderColor = System.Drawing.Color.Black
        Me.lblEFF_ACCEPT2_1.CanGrow = False
        Me.lblEFF_ACCEPT2_1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblEFF_ACCEPT2_1.ForeColor = System.Drawing.Color.Black
        Me.lblEFF_ACCEPT2_1.Location = New System.Drawing.Point(225, 0)
        Me.lblEFF_ACCEPT2_1.Name = "lblEFF_ACCEPT2_1"
        Me.lblEFF_ACCEPT2_1.Size = New System.Drawing.Size(33, 14)
        Me.lblEFF_ACCEPT2_1.StylePriority.UseBackColor = False
        Me.lblEFF_ACCEPT2_1.StylePriority.UseTextAlignment = False
        Me.lblEFF_ACCEPT2_1.Text = "EFF_ACCEPT2"
        Me.lblEFF_ACCEPT2_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblEFF_CB_EFF_CG_EFF_COMPTE_EFF_CLERIB1
        '
        Me.lblEFF_CB_EFF_CG_EFF_COMPTE_EFF_CLERIB1.BackColor = System.Drawing.Color.Transparent
        Me.lblEFF_CB_EFF_CG_EFF_COMPTE_EFF_CLERIB1.BorderColor = System.Drawing.Color.Black
        Me.lblEFF_CB_EFF_CG_EFF_COMPTE_EFF_CLERIB1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblEFF_CB_EFF_CG_EFF_COMPTE_EFF_CLERIB1.ForeColor = System.Drawing.Color.Black
        Me.lblEFF_CB_EFF_CG_EFF_COMPTE_EFF_CLERIB1.Location = New System.Drawing.Point(383, 0)
        Me.lblEFF_CB_EFF_CG_EFF_COMPTE_EFF_CLERIB1.Name = "lblEFF_CB_EFF_CG_EFF_COMPTE_EFF_CLERIB1"
        Me.lblEFF_CB_EFF_CG_EFF_COMPTE_EFF_CLERIB1.Size = New System.Drawing.Size(217, 14)
        Me.lblEFF_CB_EFF_CG_EFF_COMPTE_EFF_CLERIB1.StylePriority.UseBackColor = False
        Me.lblEFF_CB_EFF_CG_EFF_COMPTE_EFF_CLERIB1.StylePriority.UseTextAlignment = False
        Me.lblEFF_CB_EFF_CG_EFF_COMPTE_EFF_CLERIB1.Text = "Rib"
        Me.lblEFF_CB_EFF_CG_EFF_COMPTE_EFF_CLERIB1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblREF_TIRE1
        '
        Me.lblREF_TIRE1.BackColor = System.Drawing.Color.Transparent
        Me.lblREF_TIRE1.BorderColor = System.Drawing.Color.Black
        Me.lblREF_TIRE1.CanGrow = False
        Me.lblREF_TIRE1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblREF_TIRE1.ForeColor = System.Drawing.Color.Black
        Me.lblREF_TIRE1.Location = New System.Drawing.Point(617, 0)
        Me.lblREF_TIRE1.Name = "lblREF_TIRE1"
        Me.lblREF_TIRE1.Size = New System.Drawing.Size(67, 14)
        Me.lblREF_TIRE1.StylePriority.UseBackColor = False
        Me.lblREF_TIRE1.StylePriority.UseTextAlignment = False
        Me.lblREF_TIRE1.Text = "REF_TIRE"
        Me.lblREF_TIRE1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblEFF_REFTIREUR1
        '
        Me.lblEFF_REFTIREUR1.BackColor = System.Drawing.Color.Transparent
        Me.lblEFF_REFTIREUR1.BorderColor = System.Drawing.Color.Black
        Me.lblEFF_REFTIREUR1.CanGrow = False
        Me.lblEFF_REFTIREUR1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblEFF_REFTIREUR1.ForeColor = System.Drawing.Color.Black
        Me.lblEFF_REFTIREUR1.Location = New System.Drawing.Point(700, 0)
        Me.lblEFF_REFTIREUR1.Name = "lblEFF_REFTIREUR1"
        Me.lblEFF_REFTIREUR1.Size = New System.Drawing.Size(67, 14)
        Me.lblEFF_REFTIREUR1.StylePriority.UseBackColor = False
        Me.lblEFF_REFTIREUR1.StylePriority.UseTextAlignment = False
        Me.lblEFF_REFTIREUR1.Text = "EFF_REFTIREUR"
        Me.lblEFF_REFTIREUR1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblEFF_ECHEANCE1
        '
        Me.lblEFF_ECHEANCE1.BackColor = System.Drawing.Color.Transparent
        Me.lblEFF_ECHEANCE1.BorderColor = System.Drawing.Color.Black
        Me.lblEFF_ECHEANCE1.CanGrow = False
        Me.lblEFF_ECHEANCE1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblEFF_ECHEANCE1.ForeColor = System.Drawing.Color.Black
        Me.lblEFF_ECHEANCE1.Location = New System.Drawing.Point(17, 0)
        Me.lblEFF_ECHEANCE1.Name = "lblEFF_ECHEANCE1"
        Me.lblEFF_ECHEANCE1.Size = New System.Drawing.Size(48, 14)
        Me.lblEFF_ECHEANCE1.StylePriority.UseBackColor = False
        Me.lblEFF_ECHEANCE1.StylePriority.UseTextAlignment = False
        Me.lblEFF_ECHEANCE1.Text = "EFF_ECHEANCE"
        Me.lblEFF_ECHEANCE1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblEFF_MONTANT1
        '
        Me.lblEFF_MONTANT1.BackColor = System.Drawing.Color.Transparent
        Me.lblEFF_MONTANT1.BorderColor = System.Drawing.Color.Black
        Me.lblEFF_MONTANT1.CanGrow = False
        Me.lblEFF_MONTANT1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblEFF_MONTANT1.ForeColor = System.Drawing.Color.Black
        Me.lblEFF_MONTANT1.Location = New System.Drawing.Point(92, 0)
        Me.lblEFF_MONTANT1.Name = "lblEFF_MONTANT1"
        Me.lblEFF_MONTANT1.Size = New System.Drawing.Size(117, 14)
        Me.lblEFF_MONTANT1.StylePriority.UseBackColor = False
        Me.lblEFF_MONTANT1.StylePriority.UseTextAlignment = False
        Me.lblEFF_MONTANT1.Text = "EFF_MONTANT"
        Me.lblEFF_MONTANT1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'GroupHeaderClient
        '
        Me.GroupHeaderClient.BackColor = System.Drawing.Color.Transparent
        Me.GroupHeaderClient.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text1, Me.Text4, Me.Text7, Me.Text8, Me.lblSelectionClients, Me.XrControl3, Me.Text9, Me.Text3})
        Me.GroupHeaderClient.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("NUM_REMISE", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeaderClient.Height = 49
        Me.GroupHeaderClient.Level = 1
        Me.GroupHeaderClient.Name = "GroupHeaderClient"
        Me.GroupHeaderClient.RepeatEveryPage = True
        Me.GroupHeaderClient.StylePriority.UseBackColor = False
        Me.GroupHeaderClient.Visible = False
        '
        'Text1
        '
        Me.Text1.BackColor = System.Drawing.Color.Transparent
        Me.Text1.BorderColor = System.Drawing.Color.Black
        Me.Text1.CanGrow = False
        Me.Text1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text1.ForeColor = System.Drawing.Color.Black
        Me.Text1.Location = New System.Drawing.Point(8, 17)
        Me.Text1.Name = "Text1"
        Me.Text1.Size = New System.Drawing.Size(48, 17)
        Me.Text1.StylePriority.UseBackColor = False
        Me.Text1.StylePriority.UseTextAlignment = False
        Me.Text1.Text = "Echéance"
        Me.Text1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text4
        '
        Me.Text4.BackColor = System.Drawing.Color.Transparent
        Me.Text4.BorderColor = System.Drawing.Color.Black
        Me.Text4.CanGrow = False
        Me.Text4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text4.ForeColor = System.Drawing.Color.Black
        Me.Text4.Location = New System.Drawing.Point(225, 17)
        Me.Text4.Name = "Text4"
        Me.Text4.Size = New System.Drawing.Size(33, 17)
        Me.Text4.StylePriority.UseBackColor = False
        Me.Text4.StylePriority.UseTextAlignment = False
        Me.Text4.Text = "Accept."
        Me.Text4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Text7
        '
        Me.Text7.BackColor = System.Drawing.Color.Transparent
        Me.Text7.BorderColor = System.Drawing.Color.Black
        Me.Text7.CanGrow = False
        Me.Text7.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text7.ForeColor = System.Drawing.Color.Black
        Me.Text7.Location = New System.Drawing.Point(383, 17)
        Me.Text7.Name = "Text7"
        Me.Text7.Size = New System.Drawing.Size(217, 17)
        Me.Text7.StylePriority.UseBackColor = False
        Me.Text7.StylePriority.UseTextAlignment = False
        Me.Text7.Text = "RIB"
        Me.Text7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text8
        '
        Me.Text8.BackColor = System.Drawing.Color.Transparent
        Me.Text8.BorderColor = System.Drawing.Color.Black
        Me.Text8.CanGrow = False
        Me.Text8.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text8.ForeColor = System.Drawing.Color.Black
        Me.Text8.Location = New System.Drawing.Point(617, 17)
        Me.Text8.Name = "Text8"
        Me.Text8.Size = New System.Drawing.Size(67, 17)
        Me.Text8.StylePriority.UseBackColor = False
        Me.Text8.StylePriority.UseTextAlignment = False
        Me.Text8.Text = "Réf Tiré"
        Me.Text8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSelectionClients
        '
        Me.lblSelectionClients.BackColor = System.Drawing.Color.Transparent
        Me.lblSelectionClients.BorderColor = System.Drawing.Color.Black
        Me.lblSelectionClients.CanGrow = False
        Me.lblSelectionClients.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblSelectionClients.ForeColor = System.Drawing.Color.Black
        Me.lblSelectionClients.Location = New System.Drawing.Point(0, 0)
        Me.lblSelectionClients.Name = "lblSelectionClients"
        Me.lblSelectionClients.Size = New System.Drawing.Size(783, 12)
        Me.lblSelectionClients.StylePriority.UseBackColor = False
        Me.lblSelectionClients.Text = "@Selection_"
        Me.lblSelectionClients.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrControl3
        '
        Me.XrControl3.BackColor = System.Drawing.Color.Transparent
        Me.XrControl3.BorderColor = System.Drawing.Color.Black
        Me.XrControl3.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
        Me.XrControl3.Location = New System.Drawing.Point(0, 42)
        Me.XrControl3.Name = "XrControl3"
        Me.XrControl3.Size = New System.Drawing.Size(783, 7)
        Me.XrControl3.StylePriority.UseBackColor = False
        Me.XrControl3.StylePriority.UseBorders = False
        Me.XrControl3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text9
        '
        Me.Text9.BackColor = System.Drawing.Color.Transparent
        Me.Text9.BorderColor = System.Drawing.Color.Black
        Me.Text9.CanGrow = False
        Me.Text9.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text9.ForeColor = System.Drawing.Color.Black
        Me.Text9.Location = New System.Drawing.Point(700, 17)
        Me.Text9.Name = "Text9"
        Me.Text9.Size = New System.Drawing.Size(67, 17)
        Me.Text9.StylePriority.UseBackColor = False
        Me.Text9.StylePriority.UseTextAlignment = False
        Me.Text9.Text = "Réf Tireur"
        Me.Text9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text3
        '
        Me.Text3.BackColor = System.Drawing.Color.Transparent
        Me.Text3.BorderColor = System.Drawing.Color.Black
        Me.Text3.CanGrow = False
        Me.Text3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text3.ForeColor = System.Drawing.Color.Black
        Me.Text3.Location = New System.Drawing.Point(92, 17)
        Me.Text3.Name = "Text3"
        Me.Text3.Size = New System.Drawing.Size(117, 17)
        Me.Text3.StylePriority.UseBackColor = False
        Me.Text3.StylePriority.UseTextAlignment = False
        Me.Text3.Text = "Montant"
        Me.Text3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblSelectionTousLesClients
        '
        Me.lblSelectionTousLesClients.BackColor = System.Drawing.Color.Transparent
        Me.lblSelectionTousLesClients.BorderColor = System.Drawing.Color.Black
        Me.lblSelectionTousLesClients.CanGrow = False
        Me.lblSelectionTousLesClients.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblSelectionTousLesClients.ForeColor = System.Drawing.Color.Black
        Me.lblSelectionTousLesClients.Location = New System.Drawing.Point(0, 0)
        Me.lblSelectionTousLesClients.Name = "lblSelectionTousLesClients"
        Me.lblSelectionTousLesClients.Size = New System.Drawing.Size(783, 12)
        Me.lblSelectionTousLesClients.StylePriority.UseBackColor = False
        Me.lblSelectionTousLesClients.Text = "@Selection_"
        Me.lblSelectionTousLesClients.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text27
        '
        Me.Text27.BackColor = System.Drawing.Color.Transparent
        Me.Text27.BorderColor = System.Drawing.Color.Black
        Me.Text27.CanGrow = False
        Me.Text27.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text27.ForeColor = System.Drawing.Color.Black
        Me.Text27.Location = New System.Drawing.Point(2, 17)
        Me.Text27.Name = "Text27"
        Me.Text27.Size = New System.Drawing.Size(48, 17)
        Me.Text27.StylePriority.UseBackColor = False
        Me.Text27.StylePriority.UseTextAlignment = False
        Me.Text27.Text = "Echéance"
        Me.Text27.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text28
        '
        Me.Text28.BackColor = System.Drawing.Color.Transparent
        Me.Text28.BorderColor = System.Drawing.Color.Black
        Me.Text28.CanGrow = False
        Me.Text28.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text28.ForeColor = System.Drawing.Color.Black
        Me.Text28.Location = New System.Drawing.Point(58, 17)
        Me.Text28.Name = "Text28"
        Me.Text28.Size = New System.Drawing.Size(117, 17)
        Me.Text28.StylePriority.UseBackColor = False
        Me.Text28.StylePriority.UseTextAlignment = False
        Me.Text28.Text = "Montant"
        Me.Text28.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Text29
        '
        Me.Text29.BackColor = System.Drawing.Color.Transparent
        Me.Text29.BorderColor = System.Drawing.Color.Black
        Me.Text29.CanGrow = False
        Me.Text29.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text29.ForeColor = System.Drawing.Color.Black
        Me.Text29.Location = New System.Drawing.Point(183, 17)
        Me.Text29.Name = "Text29"
        Me.Text29.Size = New System.Drawing.Size(33, 17)
        Me.Text29.StylePriority.UseBackColor = False
        Me.Text29.StylePriority.UseTextAlignment = False
        Me.Text29.Text = "Accept."
        Me.Text29.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Text30
        '
        Me.Text30.BackColor = System.Drawing.Color.Transparent
        Me.Text30.BorderColor = System.Drawing.Color.Black
        Me.Text30.CanGrow = False
        Me.Text30.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text30.ForeColor = System.Drawing.Color.Black
        Me.Text30.Location = New System.Drawing.Point(225, 17)
        Me.Text30.Name = "Text30"
        Me.Text30.Size = New System.Drawing.Size(125, 17)
        Me.Text30.StylePriority.UseBackColor = False
        Me.Text30.StylePriority.UseTextAlignment = False
        Me.Text30.Text = "Code client"
        Me.Text30.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text31
        '
        Me.Text31.BackColor = System.Drawing.Color.Transparent
        Me.Text31.BorderColor = System.Drawing.Color.Black
        Me.Text31.CanGrow = False
        Me.Text31.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text31.ForeColor = System.Drawing.Color.Black
        Me.Text31.Location = New System.Drawing.Point(358, 17)
        Me.Text31.Name = "Text31"
        Me.Text31.Size = New System.Drawing.Size(125, 17)
        Me.Text31.StylePriority.UseBackColor = False
        Me.Text31.StylePriority.UseTextAlignment = False
        Me.Text31.Text = "Raison Sociale"
        Me.Text31.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text5
        '
        Me.Text5.BackColor = System.Drawing.Color.Transparent
        Me.Text5.BorderColor = System.Drawing.Color.Black
        Me.Text5.CanGrow = False
        Me.Text5.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text5.ForeColor = System.Drawing.Color.Black
        Me.Text5.Location = New System.Drawing.Point(633, 17)
        Me.Text5.Name = "Text5"
        Me.Text5.Size = New System.Drawing.Size(67, 17)
        Me.Text5.StylePriority.UseBackColor = False
        Me.Text5.StylePriority.UseTextAlignment = False
        Me.Text5.Text = "Réf Tiré"
        Me.Text5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text32
        '
        Me.Text32.BackColor = System.Drawing.Color.Transparent
        Me.Text32.BorderColor = System.Drawing.Color.Black
        Me.Text32.CanGrow = False
        Me.Text32.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text32.ForeColor = System.Drawing.Color.Black
        Me.Text32.Location = New System.Drawing.Point(492, 17)
        Me.Text32.Name = "Text32"
        Me.Text32.Size = New System.Drawing.Size(135, 17)
        Me.Text32.StylePriority.UseBackColor = False
        Me.Text32.StylePriority.UseTextAlignment = False
        Me.Text32.Text = "RIB"
        Me.Text32.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text6
        '
        Me.Text6.BackColor = System.Drawing.Color.Transparent
        Me.Text6.BorderColor = System.Drawing.Color.Black
        Me.Text6.CanGrow = False
        Me.Text6.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text6.ForeColor = System.Drawing.Color.Black
        Me.Text6.Location = New System.Drawing.Point(708, 17)
        Me.Text6.Name = "Text6"
        Me.Text6.Size = New System.Drawing.Size(67, 17)
        Me.Text6.StylePriority.UseBackColor = False
        Me.Text6.StylePriority.UseTextAlignment = False
        Me.Text6.Text = "Réf Tireur"
        Me.Text6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderTri
        '
        Me.GroupHeaderTri.BackColor = System.Drawing.Color.Transparent
        Me.GroupHeaderTri.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTri})
        Me.GroupHeaderTri.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("Group1", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeaderTri.Height = 21
        Me.GroupHeaderTri.Name = "GroupHeaderTri"
        Me.GroupHeaderTri.StylePriority.UseBackColor = False
        '
        'lblTri
        '
        Me.lblTri.BackColor = System.Drawing.Color.Transparent
        Me.lblTri.BorderColor = System.Drawing.Color.Black
        Me.lblTri.CanGrow = False
        Me.lblTri.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblTri.ForeColor = System.Drawing.Color.Black
        Me.lblTri.Location = New System.Drawing.Point(0, 0)
        Me.lblTri.Name = "lblTri"
        Me.lblTri.Size = New System.Drawing.Size(783, 12)
        Me.lblTri.StylePriority.UseBackColor = False
        Me.lblTri.Text = "Tri par "
        Me.lblTri.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderClientTitre
        '
        Me.GroupHeaderClientTitre.BackColor = System.Drawing.Color.Transparent
        Me.GroupHeaderClientTitre.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblClient, Me.lblSociete, Me.Text14})
        Me.GroupHeaderClientTitre.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("Group2", DevExpress.XtraReports.UI.XRColumnSortOrder.Descending)})
        Me.GroupHeaderClientTitre.Height = 83
        Me.GroupHeaderClientTitre.Level = 3
        Me.GroupHeaderClientTitre.Name = "GroupHeaderClientTitre"
        Me.GroupHeaderClientTitre.RepeatEveryPage = True
        Me.GroupHeaderClientTitre.StylePriority.UseBackColor = False
        '
        'lblClient
        '
        Me.lblClient.BackColor = System.Drawing.Color.LightGray
        Me.lblClient.BorderColor = System.Drawing.Color.Black
        Me.lblClient.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right
        Me.lblClient.CanGrow = False
        Me.lblClient.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblClient.ForeColor = System.Drawing.Color.Black
        Me.lblClient.Location = New System.Drawing.Point(0, 25)
        Me.lblClient.Name = "lblClient"
        Me.lblClient.Size = New System.Drawing.Size(783, 25)
        Me.lblClient.StylePriority.UseBackColor = False
        Me.lblClient.StylePriority.UseBorders = False
        Me.lblClient.StylePriority.UseTextAlignment = False
        Me.lblClient.Text = "Client : "
        Me.lblClient.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblSociete
        '
        Me.lblSociete.BackColor = System.Drawing.Color.LightGray
        Me.lblSociete.BorderColor = System.Drawing.Color.Black
        Me.lblSociete.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.lblSociete.CanGrow = False
        Me.lblSociete.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblSociete.ForeColor = System.Drawing.Color.Black
        Me.lblSociete.Location = New System.Drawing.Point(0, 50)
        Me.lblSociete.Name = "lblSociete"
        Me.lblSociete.Size = New System.Drawing.Size(783, 25)
        Me.lblSociete.StylePriority.UseBackColor = False
        Me.lblSociete.StylePriority.UseBorders = False
        Me.lblSociete.StylePriority.UseTextAlignment = False
        Me.lblSociete.Text = "Société : "
        Me.lblSociete.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Text14
        '
        Me.Text14.BackColor = System.Drawing.Color.LightGray
        Me.Text14.BorderColor = System.Drawing.Color.Black
        Me.Text14.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
        Me.Text14.CanGrow = False
        Me.Text14.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Text14.ForeColor = System.Drawing.Color.Black
        Me.Text14.Location = New System.Drawing.Point(0, 0)
        Me.Text14.Name = "Text14"
        Me.Text14.Size = New System.Drawing.Size(783, 25)
        Me.Text14.StylePriority.UseBackColor = False
        Me.Text14.StylePriority.UseBorders = False
        Me.Text14.StylePriority.UseTextAlignment = False
        Me.Text14.Text = "Détail de l'encours"
        Me.Text14.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'GroupHeaderTousLesClientsTitre
        '
        Me.GroupHeaderTousLesClientsTitre.BackColor = System.Drawing.Color.Transparent
        Me.GroupHeaderTousLesClientsTitre.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblSocieteTous, Me.Text12})
        Me.GroupHeaderTousLesClientsTitre.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("Group3", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeaderTousLesClientsTitre.Height = 58
        Me.GroupHeaderTousLesClientsTitre.Level = 2
        Me.GroupHeaderTousLesClientsTitre.Name = "GroupHeaderTousLesClientsTitre"
        Me.GroupHeaderTousLesClientsTitre.RepeatEveryPage = True
        Me.GroupHeaderTousLesClientsTitre.StylePriority.UseBackColor = False
        '
        'lblSocieteTous
        '
        Me.lblSocieteTous.BackColor = System.Drawing.Color.LightGray
        Me.lblSocieteTous.BorderColor = System.Drawing.Color.Black
        Me.lblSocieteTous.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.lblSocieteTous.CanGrow = False
        Me.lblSocieteTous.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblSocieteTous.ForeColor = System.Drawing.Color.Black
        Me.lblSocieteTous.Location = New System.Drawing.Point(0, 25)
        Me.lblSocieteTous.Name = "lblSocieteTous"
        Me.lblSocieteTous.Size = New System.Drawing.Size(783, 25)
        Me.lblSocieteTous.StylePriority.UseBackColor = False
        Me.lblSocieteTous.StylePriority.UseBorders = False
        Me.lblSocieteTous.StylePriority.UseTextAlignment = False
        Me.lblSocieteTous.Text = "Société : "
        Me.lblSocieteTous.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Text12
        '
        Me.Text12.BackColor = System.Drawing.Color.LightGray
        Me.Text12.BorderColor = System.Drawing.Color.Black
        Me.Text12.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
        Me.Text12.CanGrow = False
        Me.Text12.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Text12.ForeColor = System.Drawing.Color.Black
        Me.Text12.Location = New System.Drawing.Point(0, 0)
        Me.Text12.Name = "Text12"
        Me.Text12.Size = New System.Drawing.Size(783, 25)
        Me.Text12.StylePriority.UseBackColor = False
        Me.Text12.StylePriority.UseBorders = False
        Me.Text12.StylePriority.UseTextAlignment = False
        Me.Text12.Text = "Détail de l'encours"
        Me.Text12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblSousTotal2
        '
        Me.lblSousTotal2.BackColor = System.Drawing.Color.Transparent
        Me.lblSousTotal2.BorderColor = System.Drawing.Color.Black
        Me.lblSousTotal2.CanGrow = False
        Me.lblSousTotal2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblSousTotal2.ForeColor = System.Drawing.Color.Black
        Me.lblSousTotal2.Location = New System.Drawing.Point(2, 8)
        Me.lblSousTotal2.Name = "lblSousTotal2"
        Me.lblSousTotal2.Size = New System.Drawing.Size(780, 12)
        Me.lblSousTotal2.StylePriority.UseBackColor = False
        Me.lblSousTotal2.StylePriority.UseTextAlignment = False
        Me.lblSousTotal2.Text = "Sous-Total"
        Me.lblSousTotal2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'PageHeader
        '
        Me.PageHeader.BackColor = System.Drawing.Color.Transparent
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDate, Me.XrPageInfo1})
        Me.PageHeader.Height = 25
        Me.PageHeader.Name = "PageHeader"
        Me.PageHeader.StylePriority.UseBackColor = False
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
        'XrPageInfo1
        '
        Me.XrPageInfo1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.XrPageInfo1.Format = "Page {0} / {1}"
        Me.XrPageInfo1.Location = New System.Drawing.Point(450, 0)
        Me.XrPageInfo1.Name = "XrPageInfo1"
        Me.XrPageInfo1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrPageInfo1.Size = New System.Drawing.Size(333, 17)
        Me.XrPageInfo1.StylePriority.UseFont = False
        Me.XrPageInfo1.StylePriority.UseTextAlignment = False
        Me.XrPageInfo1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'PageFooter
        '
        Me.PageFooter.BackColor = System.Drawing.Color.Transparent
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text11})
        Me.PageFooter.Height = 28
        Me.PageFooter.Name = "PageFooter"
        Me.PageFooter.StylePriority.UseBackColor = False
        '
        'Text11
        '
        Me.Text11.BackColor = System.Drawing.Color.Transparent
        Me.Text11.BorderColor = System.Drawing.Color.Black
        Me.Text11.CanGrow = False
        Me.Text11.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text11.ForeColor = System.Drawing.Color.Black
        Me.Text11.Location = New System.Drawing.Point(0, 17)
        Me.Text11.Name = "Text11"
        Me.Text11.Size = New System.Drawing.Size(783, 11)
        Me.Text11.StylePriority.UseBackColor = False
        Me.Text11.Text = "TURBO Suite Entreprise v2"
        Me.Text11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'GroupHeaderTousLesClients
        '
        Me.GroupHeaderTousLesClients.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblSelectionTousLesClients, Me.Text27, Me.Text32, Me.Text5, Me.Text31, Me.Text30, Me.Text29, Me.Text28, Me.XrControl2, Me.Text6})
        Me.GroupHeaderTousLesClients.Height = 49
        Me.GroupHeaderTousLesClients.Level = 1
        Me.GroupHeaderTousLesClients.Name = "GroupHeaderTousLesClients"
        Me.GroupHeaderTousLesClients.RepeatEveryPage = True
        Me.GroupHeaderTousLesClients.Visible = False
        '
        'XrControl2
        '
        Me.XrControl2.BackColor = System.Drawing.Color.Transparent
        Me.XrControl2.BorderColor = System.Drawing.Color.Black
        Me.XrControl2.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
        Me.XrControl2.Location = New System.Drawing.Point(0, 42)
        Me.XrControl2.Name = "XrControl2"
        Me.XrControl2.Size = New System.Drawing.Size(783, 7)
        Me.XrControl2.StylePriority.UseBackColor = False
        Me.XrControl2.StylePriority.UseBorders = False
        Me.XrControl2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'DetailReportEnteteTousLesClients
        '
        Me.DetailReportEnteteTousLesClients.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailEnteteTousLesClients, Me.DetailReportListeTousLesClients, Me.DetailReportTotal2})
        Me.DetailReportEnteteTousLesClients.Level = 1
        Me.DetailReportEnteteTousLesClients.Name = "DetailReportEnteteTousLesClients"
        '
        'DetailEnteteTousLesClients
        '
        Me.DetailEnteteTousLesClients.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel1, Me.XrLabel2, Me.XrLabel3, Me.XrLabel4, Me.XrLabel5, Me.XrLabel6, Me.XrLabel8, Me.lblSelection2, Me.XrLabel7})
        Me.DetailEnteteTousLesClients.Height = 49
        Me.DetailEnteteTousLesClients.Name = "DetailEnteteTousLesClients"
        Me.DetailEnteteTousLesClients.Visible = False
        '
        'XrLabel1
        '
        Me.XrLabel1.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel1.BorderColor = System.Drawing.Color.Black
        Me.XrLabel1.CanGrow = False
        Me.XrLabel1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel1.ForeColor = System.Drawing.Color.Black
        Me.XrLabel1.Location = New System.Drawing.Point(67, 17)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Size = New System.Drawing.Size(117, 17)
        Me.XrLabel1.StylePriority.UseBackColor = False
        Me.XrLabel1.StylePriority.UseTextAlignment = False
        Me.XrLabel1.Text = "Montant"
        Me.XrLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel2
        '
        Me.XrLabel2.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel2.BorderColor = System.Drawing.Color.Black
        Me.XrLabel2.CanGrow = False
        Me.XrLabel2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel2.ForeColor = System.Drawing.Color.Black
        Me.XrLabel2.Location = New System.Drawing.Point(192, 17)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.Size = New System.Drawing.Size(33, 17)
        Me.XrLabel2.StylePriority.UseBackColor = False
        Me.XrLabel2.StylePriority.UseTextAlignment = False
        Me.XrLabel2.Text = "Accept."
        Me.XrLabel2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel3
        '
        Me.XrLabel3.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel3.BorderColor = System.Drawing.Color.Black
        Me.XrLabel3.CanGrow = False
        Me.XrLabel3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel3.ForeColor = System.Drawing.Color.Black
        Me.XrLabel3.Location = New System.Drawing.Point(233, 17)
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.Size = New System.Drawing.Size(117, 17)
        Me.XrLabel3.StylePriority.UseBackColor = False
        Me.XrLabel3.StylePriority.UseTextAlignment = False
        Me.XrLabel3.Text = "Code client"
        Me.XrLabel3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel4
        '
        Me.XrLabel4.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel4.BorderColor = System.Drawing.Color.Black
        Me.XrLabel4.CanGrow = False
        Me.XrLabel4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel4.ForeColor = System.Drawing.Color.Black
        Me.XrLabel4.Location = New System.Drawing.Point(358, 17)
        Me.XrLabel4.Name = "XrLabel4"
        Me.XrLabel4.Size = New System.Drawing.Size(125, 17)
        Me.XrLabel4.StylePriority.UseBackColor = False
        Me.XrLabel4.StylePriority.UseTextAlignment = False
        Me.XrLabel4.Text = "Raison Sociale"
        Me.XrLabel4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel5
        '
        Me.XrLabel5.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel5.BorderColor = System.Drawing.Color.Black
        Me.XrLabel5.CanGrow = False
        Me.XrLabel5.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel5.ForeColor = System.Drawing.Color.Black
        Me.XrLabel5.Location = New System.Drawing.Point(633, 17)
        Me.XrLabel5.Name = "XrLabel5"
        Me.XrLabel5.Size = New System.Drawing.Size(67, 17)
        Me.XrLabel5.StylePriority.UseBackColor = False
        Me.XrLabel5.StylePriority.UseTextAlignment = False
        Me.XrLabel5.Text = "Réf Tiré"
        Me.XrLabel5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel6
        '
        Me.XrLabel6.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel6.BorderColor = System.Drawing.Color.Black
        Me.XrLabel6.CanGrow = False
        Me.XrLabel6.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel6.ForeColor = System.Drawing.Color.Black
        Me.XrLabel6.Location = New System.Drawing.Point(492, 17)
        Me.XrLabel6.Name = "XrLabel6"
        Me.XrLabel6.Size = New System.Drawing.Size(135, 17)
        Me.XrLabel6.StylePriority.UseBackColor = False
        Me.XrLabel6.StylePriority.UseTextAlignment = False
        Me.XrLabel6.Text = "RIB"
        Me.XrLabel6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel8
        '
        Me.XrLabel8.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel8.BorderColor = System.Drawing.Color.Black
        Me.XrLabel8.CanGrow = False
        Me.XrLabel8.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel8.ForeColor = System.Drawing.Color.Black
        Me.XrLabel8.Location = New System.Drawing.Point(8, 17)
        Me.XrLabel8.Name = "XrLabel8"
        Me.XrLabel8.Size = New System.Drawing.Size(48, 17)
        Me.XrLabel8.StylePriority.UseBackColor = False
        Me.XrLabel8.StylePriority.UseTextAlignment = False
        Me.XrLabel8.Text = "Echéance"
        Me.XrLabel8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSelection2
        '
        Me.lblSelection2.BackColor = System.Drawing.Color.Transparent
        Me.lblSelection2.BorderColor = System.Drawing.Color.Black
        Me.lblSelection2.CanGrow = False
        Me.lblSelection2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblSelection2.ForeColor = System.Drawing.Color.Black
        Me.lblSelection2.Location = New System.Drawing.Point(0, 0)
        Me.lblSelection2.Name = "lblSelection2"
        Me.lblSelection2.Size = New System.Drawing.Size(783, 12)
        Me.lblSelection2.StylePriority.UseBackColor = False
        Me.lblSelection2.Text = "@Selection_"
        Me.lblSelection2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel7
        '
        Me.XrLabel7.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel7.BorderColor = System.Drawing.Color.Black
        Me.XrLabel7.CanGrow = False
        Me.XrLabel7.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel7.ForeColor = System.Drawing.Color.Black
        Me.XrLabel7.Location = New System.Drawing.Point(708, 17)
        Me.XrLabel7.Name = "XrLabel7"
        Me.XrLabel7.Size = New System.Drawing.Size(67, 17)
        Me.XrLabel7.StylePriority.UseBackColor = False
        Me.XrLabel7.StylePriority.UseTextAlignment = False
        Me.XrLabel7.Text = "Réf Tireur"
        Me.XrLabel7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'DetailReportListeTousLesClients
        '
        Me.DetailReportListeTousLesClients.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailListeTousLesClients, Me.DetailReportSousTotal2, Me.DetailReportTraitFinDetail2})
        Me.DetailReportListeTousLesClients.Level = 0
        Me.DetailReportListeTousLesClients.Name = "DetailReportListeTousLesClients"
        '
        'DetailListeTousLesClients
        '
        Me.DetailListeTousLesClients.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblEFF_ECHEANCE2, Me.lblEFF_REFTIREUR2, Me.lblREF_TIRE2, Me.lblEFF_CB_EFF_CG_EFF_COMPTE_EFF_CLERIB2, Me.lblEFF_RS2, Me.lblEFF_MONTANT2, Me.lblCLI_CODE2, Me.lblEFF_ACCEPT2_2})
        Me.DetailListeTousLesClients.Height = 14
        Me.DetailListeTousLesClients.Name = "DetailListeTousLesClients"
        Me.DetailListeTousLesClients.Visible = False
        '
        'DetailReportSousTotal2
        '
        Me.DetailReportSousTotal2.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailSousTotal2})
        Me.DetailReportSousTotal2.Level = 0
        Me.DetailReportSousTotal2.Name = "DetailReportSousTotal2"
        '
        'DetailSousTotal2
        '
        Me.DetailSousTotal2.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblSousTotal2})
        Me.DetailSousTotal2.Height = 26
        Me.DetailSousTotal2.Name = "DetailSousTotal2"
        Me.DetailSousTotal2.Visible = False
        '
        'DetailReportTraitFinDetail2
        '
        Me.DetailReportTraitFinDetail2.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailTraitFinDetail2})
        Me.DetailReportTraitFinDetail2.Level = 1
        Me.DetailReportTraitFinDetail2.Name = "DetailReportTraitFinDetail2"
        '
        'DetailTraitFinDetail2
        '
        Me.DetailTraitFinDetail2.Height = 13
        Me.DetailTraitFinDetail2.Name = "DetailTraitFinDetail2"
        Me.DetailTraitFinDetail2.Visible = False
        '
        'DetailReportTotal2
        '
        Me.DetailReportTotal2.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailTotal2})
        Me.DetailReportTotal2.Level = 1
        Me.DetailReportTotal2.Name = "DetailReportTotal2"
        '
        'DetailTotal2
        '
        Me.DetailTotal2.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTotal2})
        Me.DetailTotal2.Height = 29
        Me.DetailTotal2.Name = "DetailTotal2"
        Me.DetailTotal2.Visible = False
        '
        'lblTotal2
        '
        Me.lblTotal2.BackColor = System.Drawing.Color.Transparent
        Me.lblTotal2.BorderColor = System.Drawing.Color.Black
        Me.lblTotal2.CanGrow = False
        Me.lblTotal2.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblTotal2.ForeColor = System.Drawing.Color.Black
        Me.lblTotal2.Location = New System.Drawing.Point(0, 8)
        Me.lblTotal2.Name = "lblTotal2"
        Me.lblTotal2.Size = New System.Drawing.Size(783, 13)
        Me.lblTotal2.StylePriority.UseBackColor = False
        Me.lblTotal2.StylePriority.UseFont = False
        Me.lblTotal2.StylePriority.UseTextAlignment = False
        Me.lblTotal2.Text = "Total"
        Me.lblTotal2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'DetailReportEnteteClient
        '
        Me.DetailReportEnteteClient.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailEnteteClient, Me.DetailReportListeClient, Me.DetailReportTotal1})
        Me.DetailReportEnteteClient.Level = 0
        Me.DetailReportEnteteClient.Name = "DetailReportEnteteClient"
        '
        'DetailEnteteClient
        '
        Me.DetailEnteteClient.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblSelection1, Me.XrLabel12, Me.XrLabel13, Me.XrLabel14, Me.XrLabel15, Me.XrLabel16, Me.XrLabel11})
        Me.DetailEnteteClient.Height = 49
        Me.DetailEnteteClient.Name = "DetailEnteteClient"
        Me.DetailEnteteClient.Visible = False
        '
        'lblSelection1
        '
        Me.lblSelection1.BackColor = System.Drawing.Color.Transparent
        Me.lblSelection1.BorderColor = System.Drawing.Color.Black
        Me.lblSelection1.CanGrow = False
        Me.lblSelection1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblSelection1.ForeColor = System.Drawing.Color.Black
        Me.lblSelection1.Location = New System.Drawing.Point(0, 0)
        Me.lblSelection1.Name = "lblSelection1"
        Me.lblSelection1.Size = New System.Drawing.Size(783, 12)
        Me.lblSelection1.StylePriority.UseBackColor = False
        Me.lblSelection1.Text = "@Selection_"
        Me.lblSelection1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel12
        '
        Me.XrLabel12.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel12.BorderColor = System.Drawing.Color.Black
        Me.XrLabel12.CanGrow = False
        Me.XrLabel12.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel12.ForeColor = System.Drawing.Color.Black
        Me.XrLabel12.Location = New System.Drawing.Point(617, 17)
        Me.XrLabel12.Name = "XrLabel12"
        Me.XrLabel12.Size = New System.Drawing.Size(67, 17)
        Me.XrLabel12.StylePriority.UseBackColor = False
        Me.XrLabel12.StylePriority.UseTextAlignment = False
        Me.XrLabel12.Text = "Réf Tiré"
        Me.XrLabel12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel13
        '
        Me.XrLabel13.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel13.BorderColor = System.Drawing.Color.Black
        Me.XrLabel13.CanGrow = False
        Me.XrLabel13.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel13.ForeColor = System.Drawing.Color.Black
        Me.XrLabel13.Location = New System.Drawing.Point(383, 17)
        Me.XrLabel13.Name = "XrLabel13"
        Me.XrLabel13.Size = New System.Drawing.Size(217, 17)
        Me.XrLabel13.StylePriority.UseBackColor = False
        Me.XrLabel13.StylePriority.UseTextAlignment = False
        Me.XrLabel13.Text = "RIB"
        Me.XrLabel13.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel14
        '
        Me.XrLabel14.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel14.BorderColor = System.Drawing.Color.Black
        Me.XrLabel14.CanGrow = False
        Me.XrLabel14.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel14.ForeColor = System.Drawing.Color.Black
        Me.XrLabel14.Location = New System.Drawing.Point(225, 17)
        Me.XrLabel14.Name = "XrLabel14"
        Me.XrLabel14.Size = New System.Drawing.Size(33, 17)
        Me.XrLabel14.StylePriority.UseBackColor = False
        Me.XrLabel14.StylePriority.UseTextAlignment = False
        Me.XrLabel14.Text = "Acc."
        Me.XrLabel14.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel15
        '
        Me.XrLabel15.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel15.BorderColor = System.Drawing.Color.Black
        Me.XrLabel15.CanGrow = False
        Me.XrLabel15.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel15.ForeColor = System.Drawing.Color.Black
        Me.XrLabel15.Location = New System.Drawing.Point(92, 17)
        Me.XrLabel15.Name = "XrLabel15"
        Me.XrLabel15.Size = New System.Drawing.Size(117, 17)
        Me.XrLabel15.StylePriority.UseBackColor = False
        Me.XrLabel15.StylePriority.UseTextAlignment = False
        Me.XrLabel15.Text = "Montant"
        Me.XrLabel15.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel16
        '
        Me.XrLabel16.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel16.BorderColor = System.Drawing.Color.Black
        Me.XrLabel16.CanGrow = False
        Me.XrLabel16.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel16.ForeColor = System.Drawing.Color.Black
        Me.XrLabel16.Location = New System.Drawing.Point(8, 17)
        Me.XrLabel16.Name = "XrLabel16"
        Me.XrLabel16.Size = New System.Drawing.Size(48, 17)
        Me.XrLabel16.StylePriority.UseBackColor = False
        Me.XrLabel16.StylePriority.UseTextAlignment = False
        Me.XrLabel16.Text = "Echéance"
        Me.XrLabel16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel11
        '
        Me.XrLabel11.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel11.BorderColor = System.Drawing.Color.Black
        Me.XrLabel11.CanGrow = False
        Me.XrLabel11.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel11.ForeColor = System.Drawing.Color.Black
        Me.XrLabel11.Location = New System.Drawing.Point(700, 17)
        Me.XrLabel11.Name = "XrLabel11"
        Me.XrLabel11.Size = New System.Drawing.Size(67, 17)
        Me.XrLabel11.StylePriority.UseBackColor = False
        Me.XrLabel11.StylePriority.UseTextAlignment = False
        Me.XrLabel11.Text = "Réf Tireur"
        Me.XrLabel11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'DetailReportListeClient
        '
        Me.DetailReportListeClient.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailListeClient, Me.DetailReportSousTotal1, Me.DetailReportTraitFinDetail1})
        Me.DetailReportListeClient.Level = 0
        Me.DetailReportListeClient.Name = "DetailReportListeClient"
        '
        'DetailListeClient
        '
        Me.DetailListeClient.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblEFF_ECHEANCE1, Me.lblEFF_MONTANT1, Me.lblREF_TIRE1, Me.lblEFF_CB_EFF_CG_EFF_COMPTE_EFF_CLERIB1, Me.lblEFF_ACCEPT2_1, Me.lblEFF_REFTIREUR1})
        Me.DetailListeClient.Height = 14
        Me.DetailListeClient.Name = "DetailListeClient"
        Me.DetailListeClient.Visible = False
        '
        'DetailReportSousTotal1
        '
        Me.DetailReportSousTotal1.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailSousTotal1})
        Me.DetailReportSousTotal1.Level = 1
        Me.DetailReportSousTotal1.Name = "DetailReportSousTotal1"
        '
        'DetailSousTotal1
        '
        Me.DetailSousTotal1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblSousTotal1})
        Me.DetailSousTotal1.Height = 25
        Me.DetailSousTotal1.Name = "DetailSousTotal1"
        Me.DetailSousTotal1.Visible = False
        '
        'lblSousTotal1
        '
        Me.lblSousTotal1.BackColor = System.Drawing.Color.Transparent
        Me.lblSousTotal1.BorderColor = System.Drawing.Color.Black
        Me.lblSousTotal1.CanGrow = False
        Me.lblSousTotal1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblSousTotal1.ForeColor = System.Drawing.Color.Black
        Me.lblSousTotal1.Location = New System.Drawing.Point(2, 8)
        Me.lblSousTotal1.Name = "lblSousTotal1"
        Me.lblSousTotal1.Size = New System.Drawing.Size(780, 12)
        Me.lblSousTotal1.StylePriority.UseBackColor = False
        Me.lblSousTotal1.StylePriority.UseTextAlignment = False
        Me.lblSousTotal1.Text = "Sous-Total"
        Me.lblSousTotal1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'DetailReportTraitFinDetail1
        '
        Me.DetailReportTraitFinDetail1.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailTraitFinDetail1})
        Me.DetailReportTraitFinDetail1.Level = 0
        Me.DetailReportTraitFinDetail1.Name = "DetailReportTraitFinDetail1"
        '
        'DetailTraitFinDetail1
        '
        Me.DetailTraitFinDetail1.Height = 12
        Me.DetailTraitFinDetail1.Name = "DetailTraitFinDetail1"
        Me.DetailTraitFinDetail1.Visible = False
        '
        'DetailReportTotal1
        '
        Me.DetailReportTotal1.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailTotal1})
        Me.DetailReportTotal1.Level = 1
        Me.DetailReportTotal1.Name = "DetailReportTotal1"
        '
        'DetailTotal1
        '
        Me.DetailTotal1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTotal1})
        Me.DetailTotal1.Height = 38
        Me.DetailTotal1.Name = "DetailTotal1"
        Me.DetailTotal1.Visible = False
        '
        'lblTotal1
        '
        Me.lblTotal1.BackColor = System.Drawing.Color.Transparent
        Me.lblTotal1.BorderColor = System.Drawing.Color.Black
        Me.lblTotal1.CanGrow = False
        Me.lblTotal1.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblTotal1.ForeColor = System.Drawing.Color.Black
        Me.lblTotal1.Location = New System.Drawing.Point(0, 17)
        Me.lblTotal1.Name = "lblTotal1"
        Me.lblTotal1.Size = New System.Drawing.Size(783, 13)
        Me.lblTotal1.StylePriority.UseBackColor = False
        Me.lblTotal1.StylePriority.UseFont = False
        Me.lblTotal1.StylePriority.UseTextAlignment = False
        Me.lblTotal1.Text = "Total"
        Me.lblTotal1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrControl13})
        Me.GroupFooter1.Height = 13
        Me.GroupFooter1.Level = 1
        Me.GroupFooter1.Name = "GroupFooter1"
        Me.GroupFooter1.RepeatEveryPage = True
        Me.GroupFooter1.Visible = False
        '
        'XrControl13
        '
        Me.XrControl13.BackColor = System.Drawing.Color.Transparent
        Me.XrControl13.BorderColor = System.Drawing.Color.Black
        Me.XrControl13.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom
        Me.XrControl13.Location = New System.Drawing.Point(0, 0)
        Me.XrControl13.Name = "XrControl13"
        Me.XrControl13.Size = New System.Drawing.Size(783, 2)
        Me.XrControl13.StylePriority.UseBackColor = False
        Me.XrControl13.StylePriority.UseBorders = False
        Me.XrControl13.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupFooter2
        '
        Me.GroupFooter2.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrControl14})
        Me.GroupFooter2.Height = 13
        Me.GroupFooter2.Name = "GroupFooter2"
        Me.GroupFooter2.RepeatEveryPage = True
        Me.GroupFooter2.Visible = False
        '
        'XrControl14
        '
        Me.XrControl14.BackColor = System.Drawing.Color.Transparent
        Me.XrControl14.BorderColor = System.Drawing.Color.Black
        Me.XrControl14.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom
        Me.XrControl14.Location = New System.Drawing.Point(0, 0)
        Me.XrControl14.Name = "XrControl14"
        Me.XrControl14.Size = New System.Drawing.Size(783, 2)
        Me.XrControl14.StylePriority.UseBackColor = False
        Me.XrControl14.StylePriority.UseBorders = False
        Me.XrControl14.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrCrossBandBox1
        '
        Me.XrCrossBandBox1.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox1.BorderWidth = 1
        Me.XrCrossBandBox1.EndBand = Me.DetailTraitFinDetail2
        Me.XrCrossBandBox1.EndPoint = New System.Drawing.Point(0, 8)
        Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
        Me.XrCrossBandBox1.StartBand = Me.DetailEnteteTousLesClients
        Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(0, 45)
        Me.XrCrossBandBox1.Width = 783
        '
        'XrCrossBandBox2
        '
        Me.XrCrossBandBox2.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox2.BorderWidth = 1
        Me.XrCrossBandBox2.EndBand = Me.DetailTotal1
        Me.XrCrossBandBox2.EndPoint = New System.Drawing.Point(0, 8)
        Me.XrCrossBandBox2.Name = "XrCrossBandBox2"
        Me.XrCrossBandBox2.StartBand = Me.DetailEnteteClient
        Me.XrCrossBandBox2.StartPoint = New System.Drawing.Point(0, 42)
        Me.XrCrossBandBox2.Width = 783
        '
        'XrCrossBandBox3
        '
        Me.XrCrossBandBox3.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox3.BorderWidth = 1
        Me.XrCrossBandBox3.EndBand = Me.GroupHeaderClient
        Me.XrCrossBandBox3.EndPoint = New System.Drawing.Point(0, 35)
        Me.XrCrossBandBox3.Name = "XrCrossBandBox3"
        Me.XrCrossBandBox3.StartBand = Me.GroupHeaderClient
        Me.XrCrossBandBox3.StartPoint = New System.Drawing.Point(0, 16)
        Me.XrCrossBandBox3.Width = 783
        '
        'XrCrossBandBox4
        '
        Me.XrCrossBandBox4.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox4.BorderWidth = 1
        Me.XrCrossBandBox4.EndBand = Me.GroupHeaderTousLesClients
        Me.XrCrossBandBox4.EndPoint = New System.Drawing.Point(0, 35)
        Me.XrCrossBandBox4.Name = "XrCrossBandBox4"
        Me.XrCrossBandBox4.StartBand = Me.GroupHeaderTousLesClients
        Me.XrCrossBandBox4.StartPoint = New System.Drawing.Point(0, 16)
        Me.XrCrossBandBox4.Width = 783
        '
        'XrCrossBandBox5
        '
        Me.XrCrossBandBox5.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox5.BorderWidth = 1
        Me.XrCrossBandBox5.EndBand = Me.DetailEnteteClient
        Me.XrCrossBandBox5.EndPoint = New System.Drawing.Point(0, 35)
        Me.XrCrossBandBox5.Name = "XrCrossBandBox5"
        Me.XrCrossBandBox5.StartBand = Me.DetailEnteteClient
        Me.XrCrossBandBox5.StartPoint = New System.Drawing.Point(0, 16)
        Me.XrCrossBandBox5.Width = 783
        '
        'XrCrossBandBox6
        '
        Me.XrCrossBandBox6.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox6.BorderWidth = 1
        Me.XrCrossBandBox6.EndBand = Me.DetailEnteteTousLesClients
        Me.XrCrossBandBox6.EndPoint = New System.Drawing.Point(0, 35)
        Me.XrCrossBandBox6.Name = "XrCrossBandBox6"
        Me.XrCrossBandBox6.StartBand = Me.DetailEnteteTousLesClients
        Me.XrCrossBandBox6.StartPoint = New System.Drawing.Point(0, 16)
        Me.XrCrossBandBox6.Width = 783
        '
        'XR_PORT_EncoursCCListe
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.GroupHeaderClient, Me.GroupHeaderTri, Me.GroupHeaderClientTitre, Me.GroupHeaderTousLesClientsTitre, Me.PageHeader, Me.PageFooter, Me.GroupHeaderTousLesClients, Me.DetailReportEnteteTousLesClients, Me.DetailReportEnteteClient, Me.GroupFooter1, Me.GroupFooter2})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox1, Me.XrCrossBandBox2, Me.XrCrossBandBox3, Me.XrCrossBandBox4, Me.XrCrossBandBox5, Me.XrCrossBandBox6})
        Me.Margins = New System.Drawing.Printing.Margins(22, 21, 80, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "9.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class
