Partial Class XR_PREL_EnCours
    Inherits DevExpress.XtraReports.UI.XtraReport

    'REMARQUE : la procédure suivante est requise par le Concepteur de rapports
    'Elle peut être modifiée à l'aide du Concepteur de rapports.
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.lblPRE_EXECUTION_1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB_1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPRE_MONTANT_1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPRE_REPERE_1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPRE_LIBELLE_1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPRE_REF_1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDEST_CODE_1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPRE_RS_1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPRE_EXECUTION_2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPRE_MONTANT_2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPRE_REPERE_2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB_2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPRE_LIBELLE_2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPRE_REF_2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPRE_EXECUTION_3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPRE_MONTANT_3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDEST_CODE_3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPRE_RS_3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB_3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPRE_LIBELLE_3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPRE_REF_3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPRE_EXECUTION_4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPRE_MONTANT_4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB_4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPRE_LIBELLE_4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPRE_REF_4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeaderSelectionDestinataireSelectionGroupe = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.Text52 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text51 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text50 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text49 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text48 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblTitreHeader4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrControl3 = New DevExpress.XtraReports.UI.XRControl()
        Me.GroupHeaderTousSelectionDestinataireSelectionGroupe = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.Text47 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text46 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text45 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text44 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text43 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text41 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text40 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblTitreHeader3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrControl2 = New DevExpress.XtraReports.UI.XRControl()
        Me.GroupFooterTousSelectionBeneficiaireTousSelectionGroupe = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.XrControl25 = New DevExpress.XtraReports.UI.XRControl()
        Me.GroupFooterSelectionBeneficiaireTousSelectionGroupe = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.XrControl26 = New DevExpress.XtraReports.UI.XRControl()
        Me.GroupFooterTousSelectionBeneficiaireSelectionGroupe = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.XrControl27 = New DevExpress.XtraReports.UI.XRControl()
        Me.GroupFooterSelectionBeneficiaireSelectionGroupe = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.XrControl28 = New DevExpress.XtraReports.UI.XRControl()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.Text4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblNomSoc = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.lblTri = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text7 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblCodeDestinataire = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblGroupe = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeaderSelectionDestinataireTousSelectionGroupe = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.Text39 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text38 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text37 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text36 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text35 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text34 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblTitreHeader2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrControl1 = New DevExpress.XtraReports.UI.XRControl()
        Me.GroupHeaderTousSelectionDestinataireTousSelectionGroupe = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.Text33 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text31 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text30 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text25 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text24 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text23 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text22 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text20 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblTitreHeader1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrControl17 = New DevExpress.XtraReports.UI.XRControl()
        Me.GroupHeaderSelection = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.GroupHeaderTri = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.DetailReportTousSelectionBeneficiaireTousSelectionGroupe = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.DetailTousSelectionBeneficiaireTousSelectionGroupe = New DevExpress.XtraReports.UI.DetailBand()
        Me.XrControl4 = New DevExpress.XtraReports.UI.XRControl()
        Me.lblTitre1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel7 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel8 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel9 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel10 = New DevExpress.XtraReports.UI.XRLabel()
        Me.SousDetailReportTousSelectionBeneficiaireTousSelectionGroupe = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.SousDetailTousSelectionBeneficiaireTousSelectionGroupe = New DevExpress.XtraReports.UI.DetailBand()
        Me.DetailReportSousTotal1 = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.DetailSousTotal1 = New DevExpress.XtraReports.UI.DetailBand()
        Me.lblSousTotal1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailReportTraitFinDetail1 = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.DetailTraitFinDetail1 = New DevExpress.XtraReports.UI.DetailBand()
        Me.XrControl14 = New DevExpress.XtraReports.UI.XRControl()
        Me.DetailReportTotal1 = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.DetailTotal1 = New DevExpress.XtraReports.UI.DetailBand()
        Me.lblTotal1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailReportSelectionBeneficiaireTousSelectionGroupe = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.DetailSelectionBeneficiaireTousSelectionGroupe = New DevExpress.XtraReports.UI.DetailBand()
        Me.XrControl7 = New DevExpress.XtraReports.UI.XRControl()
        Me.lblTitre2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel12 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel13 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel14 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel15 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel16 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel17 = New DevExpress.XtraReports.UI.XRLabel()
        Me.SousDetailReportSelectionBeneficiaireTousSelectionGroupe = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.SousDetailSelectionBeneficiaireTousSelectionGroupe = New DevExpress.XtraReports.UI.DetailBand()
        Me.DetailReportSousTotal2 = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.DetailSousTotal2 = New DevExpress.XtraReports.UI.DetailBand()
        Me.lblSousTotal2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailReportTraitFinDetail2 = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.DetailTraitFinDetail2 = New DevExpress.XtraReports.UI.DetailBand()
        Me.XrControl13 = New DevExpress.XtraReports.UI.XRControl()
        Me.DetailReportTotal2 = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.DetailTotal2 = New DevExpress.XtraReports.UI.DetailBand()
        Me.lblTotal2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailReportTousSelectionBeneficiaireSelectionGroupe = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.DetailTousSelectionBeneficiaireSelectionGroupe = New DevExpress.XtraReports.UI.DetailBand()
        Me.XrControl8 = New DevExpress.XtraReports.UI.XRControl()
        Me.lblTitre3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel19 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel20 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel21 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel22 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel23 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel24 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel25 = New DevExpress.XtraReports.UI.XRLabel()
        Me.SousDetailReportTousSelectionBeneficiaireSelectionGroupe = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.SousDetailTousSelectionBeneficiaireSelectionGroupe = New DevExpress.XtraReports.UI.DetailBand()
        Me.DetailReportSousTotal3 = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.DetailSousTotal3 = New DevExpress.XtraReports.UI.DetailBand()
        Me.lblSousTotal3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailReportTraitFinDetail3 = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.DetailTraitFinDetail3 = New DevExpress.XtraReports.UI.DetailBand()
        Me.XrControl16 = New DevExpress.XtraReports.UI.XRControl()
        Me.DetailReportTotal3 = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.DetailTotal3 = New DevExpress.XtraReports.UI.DetailBand()
        Me.lblTotal3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailReportSelectionBeneficiaireSelectionGroupe = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.DetailSelectionBeneficiaireSelectionGroupe = New DevExpress.XtraReports.UI.DetailBand()
        Me.XrControl10 = New DevExpress.XtraReports.UI.XRControl()
        Me.lblTitre4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel27 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel28 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel29 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel30 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel31 = New DevExpress.XtraReports.UI.XRLabel()
        Me.SousDetailReportSelectionBeneficiaireSelectionGroupe = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.SousDetailSelectionBeneficiaireSelectionGroupe = New DevExpress.XtraReports.UI.DetailBand()
        Me.DetailReportSousTotal4 = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.DetailSousTotal4 = New DevExpress.XtraReports.UI.DetailBand()
        Me.lblSousTotal4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailReportTraitFinDetail4 = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.DetailTraitFinDetail4 = New DevExpress.XtraReports.UI.DetailBand()
        Me.XrControl12 = New DevExpress.XtraReports.UI.XRControl()
        Me.DetailReportTotal4 = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.DetailTotal4 = New DevExpress.XtraReports.UI.DetailBand()
        Me.lblTotal4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox()
        Me.XrCrossBandBox2 = New DevExpress.XtraReports.UI.XRCrossBandBox()
        Me.XrCrossBandBox3 = New DevExpress.XtraReports.UI.XRCrossBandBox()
        Me.XrCrossBandBox4 = New DevExpress.XtraReports.UI.XRCrossBandBox()
        Me.XrCrossBandBox5 = New DevExpress.XtraReports.UI.XRCrossBandBox()
        Me.XrCrossBandBox6 = New DevExpress.XtraReports.UI.XRCrossBandBox()
        Me.XrCrossBandBox7 = New DevExpress.XtraReports.UI.XRCrossBandBox()
        Me.XrCrossBandBox8 = New DevExpress.XtraReports.UI.XRCrossBandBox()
        Me.XrCrossBandBox9 = New DevExpress.XtraReports.UI.XRCrossBandBox()
        Me.XrCrossBandBox10 = New DevExpress.XtraReports.UI.XRCrossBandBox()
        Me.XrCrossBandBox11 = New DevExpress.XtraReports.UI.XRCrossBandBox()
        Me.XrCrossBandBox12 = New DevExpress.XtraReports.UI.XRCrossBandBox()
        Me.XrCrossBandBox13 = New DevExpress.XtraReports.UI.XRCrossBandBox()
        Me.XrCrossBandBox14 = New DevExpress.XtraReports.UI.XRCrossBandBox()
        Me.XrCrossBandBox15 = New DevExpress.XtraReports.UI.XRCrossBandBox()
        Me.XrCrossBandBox16 = New DevExpress.XtraReports.UI.XRCrossBandBox()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Height = 0
        Me.Detail.Name = "Detail"
        '
        'lblPRE_EXECUTION_1
        '
        Me.lblPRE_EXECUTION_1.BackColor = System.Drawing.Color.Transparent
        Me.lblPRE_EXECUTION_1.BorderColor = System.Drawing.Color.Black
        Me.lblPRE_EXECUTION_1.CanGrow = False
        Me.lblPRE_EXECUTION_1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblPRE_EXECUTION_1.ForeColor = System.Drawing.Color.Black
        Me.lblPRE_EXECUTION_1.Location = New System.Drawing.Point(2, 2)
        Me.lblPRE_EXECUTION_1.Name = "lblPRE_EXECUTION_1"
        Me.lblPRE_EXECUTION_1.Size = New System.Drawing.Size(50, 14)
        Me.lblPRE_EXECUTION_1.StylePriority.UseBackColor = False
        Me.lblPRE_EXECUTION_1.StylePriority.UseTextAlignment = False
        Me.lblPRE_EXECUTION_1.Text = "PRE_EXECUTION"
        Me.lblPRE_EXECUTION_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB_1
        '
        Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB_1.BackColor = System.Drawing.Color.Transparent
        Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB_1.BorderColor = System.Drawing.Color.Black
        Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB_1.CanGrow = False
        Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB_1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB_1.ForeColor = System.Drawing.Color.Black
        Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB_1.Location = New System.Drawing.Point(475, 2)
        Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB_1.Name = "lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB_1"
        Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB_1.Size = New System.Drawing.Size(191, 14)
        Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB_1.StylePriority.UseBackColor = False
        Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB_1.StylePriority.UseTextAlignment = False
        Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB_1.Text = "PRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB"
        Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblPRE_MONTANT_1
        '
        Me.lblPRE_MONTANT_1.BackColor = System.Drawing.Color.Transparent
        Me.lblPRE_MONTANT_1.BorderColor = System.Drawing.Color.Black
        Me.lblPRE_MONTANT_1.CanGrow = False
        Me.lblPRE_MONTANT_1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblPRE_MONTANT_1.ForeColor = System.Drawing.Color.Black
        Me.lblPRE_MONTANT_1.Location = New System.Drawing.Point(58, 2)
        Me.lblPRE_MONTANT_1.Name = "lblPRE_MONTANT_1"
        Me.lblPRE_MONTANT_1.Size = New System.Drawing.Size(117, 14)
        Me.lblPRE_MONTANT_1.StylePriority.UseBackColor = False
        Me.lblPRE_MONTANT_1.StylePriority.UseTextAlignment = False
        Me.lblPRE_MONTANT_1.Text = "PRE_MONTANT"
        Me.lblPRE_MONTANT_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblPRE_REPERE_1
        '
        Me.lblPRE_REPERE_1.BackColor = System.Drawing.Color.Transparent
        Me.lblPRE_REPERE_1.BorderColor = System.Drawing.Color.Black
        Me.lblPRE_REPERE_1.CanGrow = False
        Me.lblPRE_REPERE_1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblPRE_REPERE_1.ForeColor = System.Drawing.Color.Black
        Me.lblPRE_REPERE_1.Location = New System.Drawing.Point(183, 2)
        Me.lblPRE_REPERE_1.Name = "lblPRE_REPERE_1"
        Me.lblPRE_REPERE_1.Size = New System.Drawing.Size(83, 14)
        Me.lblPRE_REPERE_1.StylePriority.UseBackColor = False
        Me.lblPRE_REPERE_1.StylePriority.UseTextAlignment = False
        Me.lblPRE_REPERE_1.Text = "PRE_REPERE"
        Me.lblPRE_REPERE_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblPRE_LIBELLE_1
        '
        Me.lblPRE_LIBELLE_1.BackColor = System.Drawing.Color.Transparent
        Me.lblPRE_LIBELLE_1.BorderColor = System.Drawing.Color.Black
        Me.lblPRE_LIBELLE_1.CanGrow = False
        Me.lblPRE_LIBELLE_1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblPRE_LIBELLE_1.ForeColor = System.Drawing.Color.Black
        Me.lblPRE_LIBELLE_1.Location = New System.Drawing.Point(183, 16)
        Me.lblPRE_LIBELLE_1.Name = "lblPRE_LIBELLE_1"
        Me.lblPRE_LIBELLE_1.Size = New System.Drawing.Size(192, 14)
        Me.lblPRE_LIBELLE_1.StylePriority.UseBackColor = False
        Me.lblPRE_LIBELLE_1.StylePriority.UseTextAlignment = False
        Me.lblPRE_LIBELLE_1.Text = "PRE_LIBELLE"
        Me.lblPRE_LIBELLE_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblPRE_REF_1
        '
        Me.lblPRE_REF_1.BackColor = System.Drawing.Color.Transparent
        Me.lblPRE_REF_1.BorderColor = System.Drawing.Color.Black
        Me.lblPRE_REF_1.CanGrow = False
        Me.lblPRE_REF_1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblPRE_REF_1.ForeColor = System.Drawing.Color.Black
        Me.lblPRE_REF_1.Location = New System.Drawing.Point(375, 16)
        Me.lblPRE_REF_1.Name = "lblPRE_REF_1"
        Me.lblPRE_REF_1.Size = New System.Drawing.Size(291, 14)
        Me.lblPRE_REF_1.StylePriority.UseBackColor = False
        Me.lblPRE_REF_1.StylePriority.UseTextAlignment = False
        Me.lblPRE_REF_1.Text = "PRE_REF"
        Me.lblPRE_REF_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDEST_CODE_1
        '
        Me.lblDEST_CODE_1.BackColor = System.Drawing.Color.Transparent
        Me.lblDEST_CODE_1.BorderColor = System.Drawing.Color.Black
        Me.lblDEST_CODE_1.CanGrow = False
        Me.lblDEST_CODE_1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDEST_CODE_1.ForeColor = System.Drawing.Color.Black
        Me.lblDEST_CODE_1.Location = New System.Drawing.Point(267, 2)
        Me.lblDEST_CODE_1.Name = "lblDEST_CODE_1"
        Me.lblDEST_CODE_1.Size = New System.Drawing.Size(108, 14)
        Me.lblDEST_CODE_1.StylePriority.UseBackColor = False
        Me.lblDEST_CODE_1.StylePriority.UseTextAlignment = False
        Me.lblDEST_CODE_1.Text = "DEST_CODE"
        Me.lblDEST_CODE_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblPRE_RS_1
        '
        Me.lblPRE_RS_1.BackColor = System.Drawing.Color.Transparent
        Me.lblPRE_RS_1.BorderColor = System.Drawing.Color.Black
        Me.lblPRE_RS_1.CanGrow = False
        Me.lblPRE_RS_1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblPRE_RS_1.ForeColor = System.Drawing.Color.Black
        Me.lblPRE_RS_1.Location = New System.Drawing.Point(375, 2)
        Me.lblPRE_RS_1.Name = "lblPRE_RS_1"
        Me.lblPRE_RS_1.Size = New System.Drawing.Size(100, 14)
        Me.lblPRE_RS_1.StylePriority.UseBackColor = False
        Me.lblPRE_RS_1.StylePriority.UseTextAlignment = False
        Me.lblPRE_RS_1.Text = "PRE_RS"
        Me.lblPRE_RS_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblPRE_EXECUTION_2
        '
        Me.lblPRE_EXECUTION_2.BackColor = System.Drawing.Color.Transparent
        Me.lblPRE_EXECUTION_2.BorderColor = System.Drawing.Color.Black
        Me.lblPRE_EXECUTION_2.CanGrow = False
        Me.lblPRE_EXECUTION_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblPRE_EXECUTION_2.ForeColor = System.Drawing.Color.Black
        Me.lblPRE_EXECUTION_2.Location = New System.Drawing.Point(2, 0)
        Me.lblPRE_EXECUTION_2.Name = "lblPRE_EXECUTION_2"
        Me.lblPRE_EXECUTION_2.Size = New System.Drawing.Size(50, 14)
        Me.lblPRE_EXECUTION_2.StylePriority.UseBackColor = False
        Me.lblPRE_EXECUTION_2.Text = "PRE_EXECUTION"
        Me.lblPRE_EXECUTION_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblPRE_MONTANT_2
        '
        Me.lblPRE_MONTANT_2.BackColor = System.Drawing.Color.Transparent
        Me.lblPRE_MONTANT_2.BorderColor = System.Drawing.Color.Black
        Me.lblPRE_MONTANT_2.CanGrow = False
        Me.lblPRE_MONTANT_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblPRE_MONTANT_2.ForeColor = System.Drawing.Color.Black
        Me.lblPRE_MONTANT_2.Location = New System.Drawing.Point(58, 0)
        Me.lblPRE_MONTANT_2.Name = "lblPRE_MONTANT_2"
        Me.lblPRE_MONTANT_2.Size = New System.Drawing.Size(114, 14)
        Me.lblPRE_MONTANT_2.StylePriority.UseBackColor = False
        Me.lblPRE_MONTANT_2.Text = "PRE_MONTANT"
        Me.lblPRE_MONTANT_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblPRE_REPERE_2
        '
        Me.lblPRE_REPERE_2.BackColor = System.Drawing.Color.Transparent
        Me.lblPRE_REPERE_2.BorderColor = System.Drawing.Color.Black
        Me.lblPRE_REPERE_2.CanGrow = False
        Me.lblPRE_REPERE_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblPRE_REPERE_2.ForeColor = System.Drawing.Color.Black
        Me.lblPRE_REPERE_2.Location = New System.Drawing.Point(183, 0)
        Me.lblPRE_REPERE_2.Name = "lblPRE_REPERE_2"
        Me.lblPRE_REPERE_2.Size = New System.Drawing.Size(83, 14)
        Me.lblPRE_REPERE_2.StylePriority.UseBackColor = False
        Me.lblPRE_REPERE_2.Text = "PRE_REPERE"
        Me.lblPRE_REPERE_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB_2
        '
        Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB_2.BackColor = System.Drawing.Color.Transparent
        Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB_2.BorderColor = System.Drawing.Color.Black
        Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB_2.CanGrow = False
        Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB_2.ForeColor = System.Drawing.Color.Black
        Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB_2.Location = New System.Drawing.Point(267, 0)
        Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB_2.Name = "lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB_2"
        Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB_2.Size = New System.Drawing.Size(191, 14)
        Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB_2.StylePriority.UseBackColor = False
        Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB_2.Text = "PRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB"
        Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblPRE_LIBELLE_2
        '
        Me.lblPRE_LIBELLE_2.BackColor = System.Drawing.Color.Transparent
        Me.lblPRE_LIBELLE_2.BorderColor = System.Drawing.Color.Black
        Me.lblPRE_LIBELLE_2.CanGrow = False
        Me.lblPRE_LIBELLE_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblPRE_LIBELLE_2.ForeColor = System.Drawing.Color.Black
        Me.lblPRE_LIBELLE_2.Location = New System.Drawing.Point(458, 0)
        Me.lblPRE_LIBELLE_2.Name = "lblPRE_LIBELLE_2"
        Me.lblPRE_LIBELLE_2.Size = New System.Drawing.Size(133, 14)
        Me.lblPRE_LIBELLE_2.StylePriority.UseBackColor = False
        Me.lblPRE_LIBELLE_2.Text = "PRE_LIBELLE"
        Me.lblPRE_LIBELLE_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblPRE_REF_2
        '
        Me.lblPRE_REF_2.BackColor = System.Drawing.Color.Transparent
        Me.lblPRE_REF_2.BorderColor = System.Drawing.Color.Black
        Me.lblPRE_REF_2.CanGrow = False
        Me.lblPRE_REF_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblPRE_REF_2.ForeColor = System.Drawing.Color.Black
        Me.lblPRE_REF_2.Location = New System.Drawing.Point(592, 0)
        Me.lblPRE_REF_2.Name = "lblPRE_REF_2"
        Me.lblPRE_REF_2.Size = New System.Drawing.Size(75, 14)
        Me.lblPRE_REF_2.StylePriority.UseBackColor = False
        Me.lblPRE_REF_2.Text = "PRE_REF"
        Me.lblPRE_REF_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblPRE_EXECUTION_3
        '
        Me.lblPRE_EXECUTION_3.BackColor = System.Drawing.Color.Transparent
        Me.lblPRE_EXECUTION_3.BorderColor = System.Drawing.Color.Black
        Me.lblPRE_EXECUTION_3.CanGrow = False
        Me.lblPRE_EXECUTION_3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblPRE_EXECUTION_3.ForeColor = System.Drawing.Color.Black
        Me.lblPRE_EXECUTION_3.Location = New System.Drawing.Point(2, 1)
        Me.lblPRE_EXECUTION_3.Name = "lblPRE_EXECUTION_3"
        Me.lblPRE_EXECUTION_3.Size = New System.Drawing.Size(50, 14)
        Me.lblPRE_EXECUTION_3.StylePriority.UseBackColor = False
        Me.lblPRE_EXECUTION_3.StylePriority.UseTextAlignment = False
        Me.lblPRE_EXECUTION_3.Text = "PRE_EXECUTION"
        Me.lblPRE_EXECUTION_3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblPRE_MONTANT_3
        '
        Me.lblPRE_MONTANT_3.BackColor = System.Drawing.Color.Transparent
        Me.lblPRE_MONTANT_3.BorderColor = System.Drawing.Color.Black
        Me.lblPRE_MONTANT_3.CanGrow = False
        Me.lblPRE_MONTANT_3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblPRE_MONTANT_3.ForeColor = System.Drawing.Color.Black
        Me.lblPRE_MONTANT_3.Location = New System.Drawing.Point(58, 1)
        Me.lblPRE_MONTANT_3.Name = "lblPRE_MONTANT_3"
        Me.lblPRE_MONTANT_3.Size = New System.Drawing.Size(114, 14)
        Me.lblPRE_MONTANT_3.StylePriority.UseBackColor = False
        Me.lblPRE_MONTANT_3.StylePriority.UseTextAlignment = False
        Me.lblPRE_MONTANT_3.Text = "PRE_MONTANT"
        Me.lblPRE_MONTANT_3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblDEST_CODE_3
        '
        Me.lblDEST_CODE_3.BackColor = System.Drawing.Color.Transparent
        Me.lblDEST_CODE_3.BorderColor = System.Drawing.Color.Black
        Me.lblDEST_CODE_3.CanGrow = False
        Me.lblDEST_CODE_3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDEST_CODE_3.ForeColor = System.Drawing.Color.Black
        Me.lblDEST_CODE_3.Location = New System.Drawing.Point(183, 1)
        Me.lblDEST_CODE_3.Name = "lblDEST_CODE_3"
        Me.lblDEST_CODE_3.Size = New System.Drawing.Size(192, 14)
        Me.lblDEST_CODE_3.StylePriority.UseBackColor = False
        Me.lblDEST_CODE_3.StylePriority.UseTextAlignment = False
        Me.lblDEST_CODE_3.Text = "DEST_CODE"
        Me.lblDEST_CODE_3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblPRE_RS_3
        '
        Me.lblPRE_RS_3.BackColor = System.Drawing.Color.Transparent
        Me.lblPRE_RS_3.BorderColor = System.Drawing.Color.Black
        Me.lblPRE_RS_3.CanGrow = False
        Me.lblPRE_RS_3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblPRE_RS_3.ForeColor = System.Drawing.Color.Black
        Me.lblPRE_RS_3.Location = New System.Drawing.Point(375, 1)
        Me.lblPRE_RS_3.Name = "lblPRE_RS_3"
        Me.lblPRE_RS_3.Size = New System.Drawing.Size(108, 14)
        Me.lblPRE_RS_3.StylePriority.UseBackColor = False
        Me.lblPRE_RS_3.StylePriority.UseTextAlignment = False
        Me.lblPRE_RS_3.Text = "PRE_RS"
        Me.lblPRE_RS_3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB_3
        '
        Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB_3.BackColor = System.Drawing.Color.Transparent
        Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB_3.BorderColor = System.Drawing.Color.Black
        Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB_3.CanGrow = False
        Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB_3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB_3.ForeColor = System.Drawing.Color.Black
        Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB_3.Location = New System.Drawing.Point(483, 1)
        Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB_3.Name = "lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB_3"
        Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB_3.Size = New System.Drawing.Size(183, 14)
        Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB_3.StylePriority.UseBackColor = False
        Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB_3.StylePriority.UseTextAlignment = False
        Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB_3.Text = "PRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB"
        Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB_3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblPRE_LIBELLE_3
        '
        Me.lblPRE_LIBELLE_3.BackColor = System.Drawing.Color.Transparent
        Me.lblPRE_LIBELLE_3.BorderColor = System.Drawing.Color.Black
        Me.lblPRE_LIBELLE_3.CanGrow = False
        Me.lblPRE_LIBELLE_3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblPRE_LIBELLE_3.ForeColor = System.Drawing.Color.Black
        Me.lblPRE_LIBELLE_3.Location = New System.Drawing.Point(183, 15)
        Me.lblPRE_LIBELLE_3.Name = "lblPRE_LIBELLE_3"
        Me.lblPRE_LIBELLE_3.Size = New System.Drawing.Size(300, 14)
        Me.lblPRE_LIBELLE_3.StylePriority.UseBackColor = False
        Me.lblPRE_LIBELLE_3.StylePriority.UseTextAlignment = False
        Me.lblPRE_LIBELLE_3.Text = "PRE_LIBELLE"
        Me.lblPRE_LIBELLE_3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblPRE_REF_3
        '
        Me.lblPRE_REF_3.BackColor = System.Drawing.Color.Transparent
        Me.lblPRE_REF_3.BorderColor = System.Drawing.Color.Black
        Me.lblPRE_REF_3.CanGrow = False
        Me.lblPRE_REF_3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblPRE_REF_3.ForeColor = System.Drawing.Color.Black
        Me.lblPRE_REF_3.Location = New System.Drawing.Point(483, 15)
        Me.lblPRE_REF_3.Name = "lblPRE_REF_3"
        Me.lblPRE_REF_3.Size = New System.Drawing.Size(183, 14)
        Me.lblPRE_REF_3.StylePriority.UseBackColor = False
        Me.lblPRE_REF_3.StylePriority.UseTextAlignment = False
        Me.lblPRE_REF_3.Text = "PRE_REF"
        Me.lblPRE_REF_3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblPRE_EXECUTION_4
        '
        Me.lblPRE_EXECUTION_4.BackColor = System.Drawing.Color.Transparent
        Me.lblPRE_EXECUTION_4.BorderColor = System.Drawing.Color.Black
        Me.lblPRE_EXECUTION_4.CanGrow = False
        Me.lblPRE_EXECUTION_4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblPRE_EXECUTION_4.ForeColor = System.Drawing.Color.Black
        Me.lblPRE_EXECUTION_4.Location = New System.Drawing.Point(2, 1)
        Me.lblPRE_EXECUTION_4.Name = "lblPRE_EXECUTION_4"
        Me.lblPRE_EXECUTION_4.Size = New System.Drawing.Size(50, 14)
        Me.lblPRE_EXECUTION_4.StylePriority.UseBackColor = False
        Me.lblPRE_EXECUTION_4.StylePriority.UseTextAlignment = False
        Me.lblPRE_EXECUTION_4.Text = "PRE_EXECUTION"
        Me.lblPRE_EXECUTION_4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblPRE_MONTANT_4
        '
        Me.lblPRE_MONTANT_4.BackColor = System.Drawing.Color.Transparent
        Me.lblPRE_MONTANT_4.BorderColor = System.Drawing.Color.Black
        Me.lblPRE_MONTANT_4.CanGrow = False
        Me.lblPRE_MONTANT_4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblPRE_MONTANT_4.ForeColor = System.Drawing.Color.Black
        Me.lblPRE_MONTANT_4.Location = New System.Drawing.Point(58, 1)
        Me.lblPRE_MONTANT_4.Name = "lblPRE_MONTANT_4"
        Me.lblPRE_MONTANT_4.Size = New System.Drawing.Size(114, 14)
        Me.lblPRE_MONTANT_4.StylePriority.UseBackColor = False
        Me.lblPRE_MONTANT_4.StylePriority.UseTextAlignment = False
        Me.lblPRE_MONTANT_4.Text = "PRE_MONTANT"
        Me.lblPRE_MONTANT_4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB_4
        '
        Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB_4.BackColor = System.Drawing.Color.Transparent
        Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB_4.BorderColor = System.Drawing.Color.Black
        Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB_4.CanGrow = False
        Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB_4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB_4.ForeColor = System.Drawing.Color.Black
        Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB_4.Location = New System.Drawing.Point(183, 1)
        Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB_4.Name = "lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB_4"
        Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB_4.Size = New System.Drawing.Size(191, 14)
        Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB_4.StylePriority.UseBackColor = False
        Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB_4.StylePriority.UseTextAlignment = False
        Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB_4.Text = "PRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB"
        Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB_4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblPRE_LIBELLE_4
        '
        Me.lblPRE_LIBELLE_4.BackColor = System.Drawing.Color.Transparent
        Me.lblPRE_LIBELLE_4.BorderColor = System.Drawing.Color.Black
        Me.lblPRE_LIBELLE_4.CanGrow = False
        Me.lblPRE_LIBELLE_4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblPRE_LIBELLE_4.ForeColor = System.Drawing.Color.Black
        Me.lblPRE_LIBELLE_4.Location = New System.Drawing.Point(383, 1)
        Me.lblPRE_LIBELLE_4.Name = "lblPRE_LIBELLE_4"
        Me.lblPRE_LIBELLE_4.Size = New System.Drawing.Size(167, 14)
        Me.lblPRE_LIBELLE_4.StylePriority.UseBackColor = False
        Me.lblPRE_LIBELLE_4.StylePriority.UseTextAlignment = False
        Me.lblPRE_LIBELLE_4.Text = "PRE_LIBELLE"
        Me.lblPRE_LIBELLE_4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblPRE_REF_4
        '
        Me.lblPRE_REF_4.BackColor = System.Drawing.Color.Transparent
        Me.lblPRE_REF_4.BorderColor = System.Drawing.Color.Black
        Me.lblPRE_REF_4.CanGrow = False
        Me.lblPRE_REF_4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblPRE_REF_4.ForeColor = System.Drawing.Color.Black
        Me.lblPRE_REF_4.Location = New System.Drawing.Point(550, 1)
        Me.lblPRE_REF_4.Name = "lblPRE_REF_4"
        Me.lblPRE_REF_4.Size = New System.Drawing.Size(116, 14)
        Me.lblPRE_REF_4.StylePriority.UseBackColor = False
        Me.lblPRE_REF_4.StylePriority.UseTextAlignment = False
        Me.lblPRE_REF_4.Text = "PRE_REF"
        Me.lblPRE_REF_4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderSelectionDestinataireSelectionGroupe
        '
        Me.GroupHeaderSelectionDestinataireSelectionGroupe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text52, Me.Text51, Me.Text50, Me.Text49, Me.Text48, Me.lblTitreHeader4, Me.XrControl3})
        Me.GroupHeaderSelectionDestinataireSelectionGroupe.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("Group2", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeaderSelectionDestinataireSelectionGroupe.Height = 49
        Me.GroupHeaderSelectionDestinataireSelectionGroupe.Level = 1
        Me.GroupHeaderSelectionDestinataireSelectionGroupe.Name = "GroupHeaderSelectionDestinataireSelectionGroupe"
        Me.GroupHeaderSelectionDestinataireSelectionGroupe.RepeatEveryPage = True
        Me.GroupHeaderSelectionDestinataireSelectionGroupe.Visible = False
        '
        'Text52
        '
        Me.Text52.BackColor = System.Drawing.Color.Transparent
        Me.Text52.BorderColor = System.Drawing.Color.Black
        Me.Text52.CanGrow = False
        Me.Text52.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text52.ForeColor = System.Drawing.Color.Black
        Me.Text52.Location = New System.Drawing.Point(548, 25)
        Me.Text52.Name = "Text52"
        Me.Text52.Size = New System.Drawing.Size(117, 14)
        Me.Text52.StylePriority.UseBackColor = False
        Me.Text52.Text = "Référence"
        Me.Text52.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text51
        '
        Me.Text51.BackColor = System.Drawing.Color.Transparent
        Me.Text51.BorderColor = System.Drawing.Color.Black
        Me.Text51.CanGrow = False
        Me.Text51.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text51.ForeColor = System.Drawing.Color.Black
        Me.Text51.Location = New System.Drawing.Point(373, 25)
        Me.Text51.Name = "Text51"
        Me.Text51.Size = New System.Drawing.Size(175, 14)
        Me.Text51.StylePriority.UseBackColor = False
        Me.Text51.Text = "Libellé"
        Me.Text51.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text50
        '
        Me.Text50.BackColor = System.Drawing.Color.Transparent
        Me.Text50.BorderColor = System.Drawing.Color.Black
        Me.Text50.CanGrow = False
        Me.Text50.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text50.ForeColor = System.Drawing.Color.Black
        Me.Text50.Location = New System.Drawing.Point(181, 25)
        Me.Text50.Name = "Text50"
        Me.Text50.Size = New System.Drawing.Size(191, 14)
        Me.Text50.StylePriority.UseBackColor = False
        Me.Text50.Text = "RIB"
        Me.Text50.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text49
        '
        Me.Text49.BackColor = System.Drawing.Color.Transparent
        Me.Text49.BorderColor = System.Drawing.Color.Black
        Me.Text49.CanGrow = False
        Me.Text49.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text49.ForeColor = System.Drawing.Color.Black
        Me.Text49.Location = New System.Drawing.Point(56, 25)
        Me.Text49.Name = "Text49"
        Me.Text49.Size = New System.Drawing.Size(114, 14)
        Me.Text49.StylePriority.UseBackColor = False
        Me.Text49.Text = "Montant"
        Me.Text49.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Text48
        '
        Me.Text48.BackColor = System.Drawing.Color.Transparent
        Call InitializeComponentPart2()
        Call InitializeComponentPart3()
        Call InitializeComponentPart4()
    End Sub
End Class
