Partial Public Class XR_VIRINT_EnCours
    Inherits DevExpress.XtraReports.UI.XtraReport

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.lblNomSoc = New DevExpress.XtraReports.UI.XRLabel
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.lbltitre = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailReportTousSelectionBeneficiaireTousSelectionGroupe = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailTousSelectionBeneficiaireTousSelectionGroupe = New DevExpress.XtraReports.UI.DetailBand
        Me.lblTitre1 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel8 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel12 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel13 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel14 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel15 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel18 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel19 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel22 = New DevExpress.XtraReports.UI.XRLabel
        Me.SousDetailReportTousSelectionBeneficiaireTousSelectionGroupe = New DevExpress.XtraReports.UI.DetailReportBand
        Me.SousDetailTousSelectionBeneficiaireTousSelectionGroupe = New DevExpress.XtraReports.UI.DetailBand
        Me.lblVIR_IBAN2_1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblVIR_DEVISE_1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblVIR_REF_OPE_1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblVIR_BQE_CODEPAYS_1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblVIR_BQE_NOM_1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblVIR_REPERE_1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblVIR_RS_1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBENEF_CODE_1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblVIR_EXECUTION_1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblRouge1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblVIR_MONTANT2_Black1 = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailReportSousTotal1 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailSousTotal1 = New DevExpress.XtraReports.UI.DetailBand
        Me.lblSousTotal1 = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailReportTraitFinDetail1 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailTraitFinDetail1 = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailReportTotal1 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailTotal1 = New DevExpress.XtraReports.UI.DetailBand
        Me.lblTotal1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTri = New DevExpress.XtraReports.UI.XRLabel
        Me.Text45 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text46 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text47 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSelection_Groupe = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSelectionBeneficiaire = New DevExpress.XtraReports.UI.XRLabel
        Me.lblVIR_EXECUTION_2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblVIR_EXECUTION_3 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblVIR_EXECUTION_4 = New DevExpress.XtraReports.UI.XRLabel
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.Text44 = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderSelection = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.Text48 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSelectionDevise = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderTri = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.DetailReportSelectionBeneficiaireTousSelectionGroupe = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailSelectionBeneficiaireTousSelectionGroupe = New DevExpress.XtraReports.UI.DetailBand
        Me.lblTitre2 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel24 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel30 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel33 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel35 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel36 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel37 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel38 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel43 = New DevExpress.XtraReports.UI.XRLabel
        Me.SousDetailReportSelectionBeneficiaireTousSelectionGroupe = New DevExpress.XtraReports.UI.DetailReportBand
        Me.SousDetailSelectionBeneficiaireTousSelectionGroupe = New DevExpress.XtraReports.UI.DetailBand
        Me.lblVIR_IBAN2_2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblVIR_DEVISE_2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblVIR_REF_OPE_2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblVIR_BQE_CODEPAYS_2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblVIR_BQE_NOM_2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblVIR_REPERE_2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblRouge2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblVIR_MONTANT2_Black2 = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailReportSousTotal2 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailSousTotal2 = New DevExpress.XtraReports.UI.DetailBand
        Me.lblSousTotal2 = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailReportTraitFinDetail2 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailTraitFinDetail2 = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailReportTotal2 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailTotal2 = New DevExpress.XtraReports.UI.DetailBand
        Me.lblTotal2 = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailReportTousSelectionBeneficiaireSelectionGroupe = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailTousSelectionBeneficiaireSelectionGroupe = New DevExpress.XtraReports.UI.DetailBand
        Me.lblTitre3 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel44 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel45 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel47 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel48 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel49 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel51 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel52 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel54 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel55 = New DevExpress.XtraReports.UI.XRLabel
        Me.SousDetailReportTousSelectionBeneficiaireSelectionGroupe = New DevExpress.XtraReports.UI.DetailReportBand
        Me.SousDetailTousSelectionBeneficiaireSelectionGroupe = New DevExpress.XtraReports.UI.DetailBand
        Me.lblVIR_IBAN2_3 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblVIR_DEVISE_3 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblVIR_REF_OPE_3 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblVIR_BQE_CODEPAYS_3 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblVIR_BQE_NOM_3 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblVIR_RS_3 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBENEF_CODE_3 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblRouge3 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblVIR_MONTANT2_Black3 = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailReportSousTotal3 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailSousTotal3 = New DevExpress.XtraReports.UI.DetailBand
        Me.lblSousTotal3 = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailReportTraitFinDetail3 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailTraitFinDetail3 = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailReportTotal3 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailTotal3 = New DevExpress.XtraReports.UI.DetailBand
        Me.lblTotal3 = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailReportSelectionBeneficiaireSelectionGroupe = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailSelectionBeneficiaireSelectionGroupe = New DevExpress.XtraReports.UI.DetailBand
        Me.lblTitre4 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel56 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel57 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel58 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel59 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel60 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel61 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel62 = New DevExpress.XtraReports.UI.XRLabel
        Me.SousDetailReportSelectionBeneficiaireSelectionGroupe = New DevExpress.XtraReports.UI.DetailReportBand
        Me.SousDetailSelectionBeneficiaireSelectionGroupe = New DevExpress.XtraReports.UI.DetailBand
        Me.lblVIR_IBAN2_4 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblVIR_DEVISE_4 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblVIR_REF_OPE_4 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblVIR_BQE_CODEPAYS_4 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblVIR_BQE_NOM_4 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblRouge4 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblVIR_MONTANT2_Black4 = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailReportSousTotal4 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailSousTotal4 = New DevExpress.XtraReports.UI.DetailBand
        Me.lblSousTotal4 = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailReportTraitFinDetail4 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailTraitFinDetail4 = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailReportTotal4 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailTotal4 = New DevExpress.XtraReports.UI.DetailBand
        Me.lblTotal4 = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderSelectionBeneficiaireSelectionGroupe = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.XrControl23 = New DevExpress.XtraReports.UI.XRControl
        Me.lblTitreHeader4 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel29 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel31 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel32 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel34 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel50 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text36 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel53 = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderTousSelectionBeneficiaireSelectionGroupe = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.XrControl21 = New DevExpress.XtraReports.UI.XRControl
        Me.lblTitreHeader3 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel20 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel21 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel23 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel25 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel26 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel27 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text51 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text29 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel46 = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderSelectionBeneficiaireTousSelectionGroupe = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.XrControl19 = New DevExpress.XtraReports.UI.XRControl
        Me.lblTitreHeader2 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel10 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel11 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel16 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel39 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel40 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text21 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel41 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel42 = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderTousSelectionBeneficiaireTousSelectionGroupe = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.XrControl17 = New DevExpress.XtraReports.UI.XRControl
        Me.lblTitreHeader1 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel5 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel6 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel7 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel9 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text49 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel17 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text13 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel28 = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupFooterTousSelectionBeneficiaireTousSelectionGroupe = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.XrControl25 = New DevExpress.XtraReports.UI.XRControl
        Me.GroupFooterSelectionBeneficiaireTousSelectionGroupe = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.XrControl26 = New DevExpress.XtraReports.UI.XRControl
        Me.GroupFooterTousSelectionBeneficiaireSelectionGroupe = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.XrControl27 = New DevExpress.XtraReports.UI.XRControl
        Me.GroupFooterSelectionBeneficiaireSelectionGroupe = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.XrControl28 = New DevExpress.XtraReports.UI.XRControl
        Me.XrCrossBandBox2 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.XrCrossBandBox3 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.XrCrossBandBox4 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.XrCrossBandBox5 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.XrCrossBandBox7 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.XrCrossBandBox8 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.XrCrossBandBox9 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.XrCrossBandBox10 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.XrCrossBandBox11 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.XrCrossBandBox12 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.XrCrossBandBox13 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Height = 0
        Me.Detail.Name = "Detail"
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblNomSoc, Me.XrPageInfo1, Me.lblDate, Me.lbltitre})
        Me.PageHeader.Height = 85
        Me.PageHeader.Name = "PageHeader"
        '
        'lblNomSoc
        '
        Me.lblNomSoc.BackColor = System.Drawing.Color.LightGray
        Me.lblNomSoc.BorderColor = System.Drawing.Color.Black
        Me.lblNomSoc.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom
        Me.lblNomSoc.CanGrow = False
        Me.lblNomSoc.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblNomSoc.ForeColor = System.Drawing.Color.Black
        Me.lblNomSoc.Location = New System.Drawing.Point(0, 50)
        Me.lblNomSoc.Name = "lblNomSoc"
        Me.lblNomSoc.Size = New System.Drawing.Size(667, 25)
        Me.lblNomSoc.StylePriority.UseBackColor = False
        Me.lblNomSoc.StylePriority.UseBorders = False
        Me.lblNomSoc.StylePriority.UseTextAlignment = False
        Me.lblNomSoc.Text = "NomSoc"
        Me.lblNomSoc.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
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
        'lbltitre
        '
        Me.lbltitre.BackColor = System.Drawing.Color.LightGray
        Me.lbltitre.BorderColor = System.Drawing.Color.Black
        Me.lbltitre.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
        Me.lbltitre.CanGrow = False
        Me.lbltitre.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lbltitre.ForeColor = System.Drawing.Color.Black
        Me.lbltitre.Location = New System.Drawing.Point(0, 25)
        Me.lbltitre.Name = "lbltitre"
        Me.lbltitre.Size = New System.Drawing.Size(667, 25)
        Me.lbltitre.StylePriority.UseBackColor = False
        Me.lbltitre.StylePriority.UseBorders = False
        Me.lbltitre.StylePriority.UseTextAlignment = False
        Me.lbltitre.Text = "Titre"
        Me.lbltitre.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'DetailReportTousSelectionBeneficiaireTousSelectionGroupe
        '
        Me.DetailReportTousSelectionBeneficiaireTousSelectionGroupe.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailTousSelectionBeneficiaireTousSelectionGroupe, Me.SousDetailReportTousSelectionBeneficiaireTousSelectionGroupe, Me.DetailReportTotal1})
        Me.DetailReportTousSelectionBeneficiaireTousSelectionGroupe.Level = 0
        Me.DetailReportTousSelectionBeneficiaireTousSelectionGroupe.Name = "DetailReportTousSelectionBeneficiaireTousSelectionGroupe"
        '
        'DetailTousSelectionBeneficiaireTousSelectionGroupe
        '
        Me.DetailTousSelectionBeneficiaireTousSelectionGroupe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTitre1, Me.XrLabel1, Me.XrLabel2, Me.XrLabel8, Me.XrLabel12, Me.XrLabel13, Me.XrLabel14, Me.XrLabel15, Me.XrLabel18, Me.XrLabel19, Me.XrLabel22})
        Me.DetailTousSelectionBeneficiaireTousSelectionGroupe.Height = 74
        Me.DetailTousSelectionBeneficiaireTousSelectionGroupe.Name = "DetailTousSelectionBeneficiaireTousSelectionGroupe"
        Me.DetailTousSelectionBeneficiaireTousSelectionGroupe.Visible = False
        '
        'lblTitre1
        '
        Me.lblTitre1.BackColor = System.Drawing.Color.Transparent
        Me.lblTitre1.BorderColor = System.Drawing.Color.Black
        Me.lblTitre1.CanGrow = False
        Me.lblTitre1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitre1.ForeColor = System.Drawing.Color.Black
        Me.lblTitre1.Location = New System.Drawing.Point(0, 8)
        Me.lblTitre1.Name = "lblTitre1"
        Me.lblTitre1.Size = New System.Drawing.Size(666, 13)
        Me.lblTitre1.StylePriority.UseBackColor = False
        Me.lblTitre1.StylePriority.UseFont = False
        Me.lblTitre1.Text = "Titre"
        Me.lblTitre1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel1
        '
        Me.XrLabel1.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel1.BorderColor = System.Drawing.Color.Black
        Me.XrLabel1.CanGrow = False
        Me.XrLabel1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel1.ForeColor = System.Drawing.Color.Black
        Me.XrLabel1.Location = New System.Drawing.Point(460, 28)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Size = New System.Drawing.Size(205, 13)
        Me.XrLabel1.StylePriority.UseBackColor = False
        Me.XrLabel1.Text = "IBAN / BBAN"
        Me.XrLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel2
        '
        Me.XrLabel2.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel2.BorderColor = System.Drawing.Color.Black
        Me.XrLabel2.CanGrow = False
        Me.XrLabel2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel2.ForeColor = System.Drawing.Color.Black
        Me.XrLabel2.Location = New System.Drawing.Point(459, 42)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.Size = New System.Drawing.Size(50, 13)
        Me.XrLabel2.StylePriority.UseBackColor = False
        Me.XrLabel2.Text = "Code pays"
        Me.XrLabel2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel8
        '
        Me.XrLabel8.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel8.BorderColor = System.Drawing.Color.Black
        Me.XrLabel8.CanGrow = False
        Me.XrLabel8.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel8.ForeColor = System.Drawing.Color.Black
        Me.XrLabel8.Location = New System.Drawing.Point(509, 42)
        Me.XrLabel8.Name = "XrLabel8"
        Me.XrLabel8.Size = New System.Drawing.Size(156, 13)
        Me.XrLabel8.StylePriority.UseBackColor = False
        Me.XrLabel8.Text = "Référence"
        Me.XrLabel8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel12
        '
        Me.XrLabel12.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel12.BorderColor = System.Drawing.Color.Black
        Me.XrLabel12.CanGrow = False
        Me.XrLabel12.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel12.ForeColor = System.Drawing.Color.Black
        Me.XrLabel12.Location = New System.Drawing.Point(142, 28)
        Me.XrLabel12.Name = "XrLabel12"
        Me.XrLabel12.Size = New System.Drawing.Size(33, 13)
        Me.XrLabel12.StylePriority.UseBackColor = False
        Me.XrLabel12.Text = "Devise"
        Me.XrLabel12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel13
        '
        Me.XrLabel13.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel13.BorderColor = System.Drawing.Color.Black
        Me.XrLabel13.CanGrow = False
        Me.XrLabel13.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel13.ForeColor = System.Drawing.Color.Black
        Me.XrLabel13.Location = New System.Drawing.Point(2, 28)
        Me.XrLabel13.Name = "XrLabel13"
        Me.XrLabel13.Size = New System.Drawing.Size(48, 13)
        Me.XrLabel13.StylePriority.UseBackColor = False
        Me.XrLabel13.Text = "Exécution"
        Me.XrLabel13.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel14
        '
        Me.XrLabel14.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel14.BorderColor = System.Drawing.Color.Black
        Me.XrLabel14.CanGrow = False
        Me.XrLabel14.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel14.ForeColor = System.Drawing.Color.Black
        Me.XrLabel14.Location = New System.Drawing.Point(50, 28)
        Me.XrLabel14.Name = "XrLabel14"
        Me.XrLabel14.Size = New System.Drawing.Size(92, 13)
        Me.XrLabel14.StylePriority.UseBackColor = False
        Me.XrLabel14.Text = "Montant"
        Me.XrLabel14.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel15
        '
        Me.XrLabel15.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel15.BorderColor = System.Drawing.Color.Black
        Me.XrLabel15.CanGrow = False
        Me.XrLabel15.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel15.ForeColor = System.Drawing.Color.Black
        Me.XrLabel15.Location = New System.Drawing.Point(175, 28)
        Me.XrLabel15.Name = "XrLabel15"
        Me.XrLabel15.Size = New System.Drawing.Size(142, 13)
        Me.XrLabel15.StylePriority.UseBackColor = False
        Me.XrLabel15.Text = "Code Beneficiaire"
        Me.XrLabel15.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel18
        '
        Me.XrLabel18.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel18.BorderColor = System.Drawing.Color.Black
        Me.XrLabel18.CanGrow = False
        Me.XrLabel18.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel18.ForeColor = System.Drawing.Color.Black
        Me.XrLabel18.Location = New System.Drawing.Point(317, 28)
        Me.XrLabel18.Name = "XrLabel18"
        Me.XrLabel18.Size = New System.Drawing.Size(143, 13)
        Me.XrLabel18.StylePriority.UseBackColor = False
        Me.XrLabel18.Text = "Raison sociale"
        Me.XrLabel18.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel19
        '
        Me.XrLabel19.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel19.BorderColor = System.Drawing.Color.Black
        Me.XrLabel19.CanGrow = False
        Me.XrLabel19.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel19.ForeColor = System.Drawing.Color.Black
        Me.XrLabel19.Location = New System.Drawing.Point(317, 42)
        Me.XrLabel19.Name = "XrLabel19"
        Me.XrLabel19.Size = New System.Drawing.Size(142, 13)
        Me.XrLabel19.StylePriority.UseBackColor = False
        Me.XrLabel19.Text = "Banque"
        Me.XrLabel19.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel22
        '
        Me.XrLabel22.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel22.BorderColor = System.Drawing.Color.Black
        Me.XrLabel22.CanGrow = False
        Me.XrLabel22.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel22.ForeColor = System.Drawing.Color.Black
        Me.XrLabel22.Location = New System.Drawing.Point(175, 42)
        Me.XrLabel22.Name = "XrLabel22"
        Me.XrLabel22.Size = New System.Drawing.Size(142, 13)
        Me.XrLabel22.StylePriority.UseBackColor = False
        Me.XrLabel22.Text = "Groupe"
        Me.XrLabel22.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'SousDetailReportTousSelectionBeneficiaireTousSelectionGroupe
        '
        Me.SousDetailReportTousSelectionBeneficiaireTousSelectionGroupe.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.SousDetailTousSelectionBeneficiaireTousSelectionGroupe, Me.DetailReportSousTotal1, Me.DetailReportTraitFinDetail1})
        Me.SousDetailReportTousSelectionBeneficiaireTousSelectionGroupe.Level = 0
        Me.SousDetailReportTousSelectionBeneficiaireTousSelectionGroupe.Name = "SousDetailReportTousSelectionBeneficiaireTousSelectionGroupe"
        '
        'SousDetailTousSelectionBeneficiaireTousSelectionGroupe
        '
        Me.SousDetailTousSelectionBeneficiaireTousSelectionGroupe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblVIR_IBAN2_1, Me.lblVIR_DEVISE_1, Me.lblVIR_REF_OPE_1, Me.lblVIR_BQE_CODEPAYS_1, Me.lblVIR_BQE_NOM_1, Me.lblVIR_REPERE_1, Me.lblVIR_RS_1, Me.lblBENEF_CODE_1, Me.lblVIR_EXECUTION_1, Me.lblRouge1, Me.lblVIR_MONTANT2_Black1})
        Me.SousDetailTousSelectionBeneficiaireTousSelectionGroupe.Height = 40
        Me.SousDetailTousSelectionBeneficiaireTousSelectionGroupe.Name = "SousDetailTousSelectionBeneficiaireTousSelectionGroupe"
        Me.SousDetailTousSelectionBeneficiaireTousSelectionGroupe.Visible = False
        '
        'lblVIR_IBAN2_1
        '
        Me.lblVIR_IBAN2_1.BackColor = System.Drawing.Color.Transparent
        Me.lblVIR_IBAN2_1.BorderColor = System.Drawing.Color.Black
        Me.lblVIR_IBAN2_1.CanGrow = False
        Me.lblVIR_IBAN2_1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblVIR_IBAN2_1.ForeColor = System.Drawing.Color.Black
        Me.lblVIR_IBAN2_1.Location = New System.Drawing.Point(460, 0)
        Me.lblVIR_IBAN2_1.Name = "lblVIR_IBAN2_1"
        Me.lblVIR_IBAN2_1.Size = New System.Drawing.Size(205, 13)
        Me.lblVIR_IBAN2_1.StylePriority.UseBackColor = False
        Me.lblVIR_IBAN2_1.Text = "VIR_IBAN2"
        Me.lblVIR_IBAN2_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblVIR_DEVISE_1
        '
        Me.lblVIR_DEVISE_1.BackColor = System.Drawing.Color.Transparent
        Me.lblVIR_DEVISE_1.BorderColor = System.Drawing.Color.Black
        Me.lblVIR_DEVISE_1.CanGrow = False
        Me.lblVIR_DEVISE_1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblVIR_DEVISE_1.ForeColor = System.Drawing.Color.Black
        Me.lblVIR_DEVISE_1.Location = New System.Drawing.Point(142, 0)
        Me.lblVIR_DEVISE_1.Name = "lblVIR_DEVISE_1"
        Me.lblVIR_DEVISE_1.Size = New System.Drawing.Size(33, 13)
        Me.lblVIR_DEVISE_1.StylePriority.UseBackColor = False
        Me.lblVIR_DEVISE_1.Text = "VIR_DEVISE"
        Me.lblVIR_DEVISE_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblVIR_REF_OPE_1
        '
        Me.lblVIR_REF_OPE_1.BackColor = System.Drawing.Color.Transparent
        Me.lblVIR_REF_OPE_1.BorderColor = System.Drawing.Color.Black
        Me.lblVIR_REF_OPE_1.CanGrow = False
        Me.lblVIR_REF_OPE_1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblVIR_REF_OPE_1.ForeColor = System.Drawing.Color.Black
        Me.lblVIR_REF_OPE_1.Location = New System.Drawing.Point(510, 14)
        Me.lblVIR_REF_OPE_1.Name = "lblVIR_REF_OPE_1"
        Me.lblVIR_REF_OPE_1.Size = New System.Drawing.Size(156, 13)
        Me.lblVIR_REF_OPE_1.StylePriority.UseBackColor = False
        Me.lblVIR_REF_OPE_1.Text = "VIR_REF_OPE"
        Me.lblVIR_REF_OPE_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblVIR_BQE_CODEPAYS_1
        '
        Me.lblVIR_BQE_CODEPAYS_1.BackColor = System.Drawing.Color.Transparent
        Me.lblVIR_BQE_CODEPAYS_1.BorderColor = System.Drawing.Color.Black
        Me.lblVIR_BQE_CODEPAYS_1.CanGrow = False
        Me.lblVIR_BQE_CODEPAYS_1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblVIR_BQE_CODEPAYS_1.ForeColor = System.Drawing.Color.Black
        Me.lblVIR_BQE_CODEPAYS_1.Location = New System.Drawing.Point(460, 14)
        Me.lblVIR_BQE_CODEPAYS_1.Name = "lblVIR_BQE_CODEPAYS_1"
        Me.lblVIR_BQE_CODEPAYS_1.Size = New System.Drawing.Size(50, 13)
        Me.lblVIR_BQE_CODEPAYS_1.StylePriority.UseBackColor = False
        Me.lblVIR_BQE_CODEPAYS_1.Text = "VIR_BQE_CODEPAYS"
        Me.lblVIR_BQE_CODEPAYS_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblVIR_BQE_NOM_1
        '
        Me.lblVIR_BQE_NOM_1.BackColor = System.Drawing.Color.Transparent
        Me.lblVIR_BQE_NOM_1.BorderColor = System.Drawing.Color.Black
        Me.lblVIR_BQE_NOM_1.CanGrow = False
        Me.lblVIR_BQE_NOM_1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblVIR_BQE_NOM_1.ForeColor = System.Drawing.Color.Black
        Me.lblVIR_BQE_NOM_1.Location = New System.Drawing.Point(317, 13)
        Me.lblVIR_BQE_NOM_1.Name = "lblVIR_BQE_NOM_1"
        Me.lblVIR_BQE_NOM_1.Size = New System.Drawing.Size(143, 13)
        Me.lblVIR_BQE_NOM_1.StylePriority.UseBackColor = False
        Me.lblVIR_BQE_NOM_1.Text = "VIR_BQE_NOM"
        Me.lblVIR_BQE_NOM_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblVIR_REPERE_1
        '
        Me.lblVIR_REPERE_1.BackColor = System.Drawing.Color.Transparent
        Me.lblVIR_REPERE_1.BorderColor = System.Drawing.Color.Black
        Me.lblVIR_REPERE_1.CanGrow = False
        Me.lblVIR_REPERE_1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblVIR_REPERE_1.ForeColor = System.Drawing.Color.Black
        Me.lblVIR_REPERE_1.Location = New System.Drawing.Point(175, 13)
        Me.lblVIR_REPERE_1.Name = "lblVIR_REPERE_1"
        Me.lblVIR_REPERE_1.Size = New System.Drawing.Size(142, 13)
        Me.lblVIR_REPERE_1.StylePriority.UseBackColor = False
        Me.lblVIR_REPERE_1.Text = "VIR_REPERE"
        Me.lblVIR_REPERE_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblVIR_RS_1
        '
        Me.lblVIR_RS_1.BackColor = System.Drawing.Color.Transparent
        Me.lblVIR_RS_1.BorderColor = System.Drawing.Color.Black
        Me.lblVIR_RS_1.CanGrow = False
        Me.lblVIR_RS_1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblVIR_RS_1.ForeColor = System.Drawing.Color.Black
        Me.lblVIR_RS_1.Location = New System.Drawing.Point(317, 0)
        Me.lblVIR_RS_1.Name = "lblVIR_RS_1"
        Me.lblVIR_RS_1.Size = New System.Drawing.Size(143, 13)
        Me.lblVIR_RS_1.StylePriority.UseBackColor = False
        Me.lblVIR_RS_1.Text = "VIR_RS"
        Me.lblVIR_RS_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBENEF_CODE_1
        '
        Me.lblBENEF_CODE_1.BackColor = System.Drawing.Color.Transparent
        Me.lblBENEF_CODE_1.BorderColor = System.Drawing.Color.Black
        Me.lblBENEF_CODE_1.CanGrow = False
        Me.lblBENEF_CODE_1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBENEF_CODE_1.ForeColor = System.Drawing.Color.Black
        Me.lblBENEF_CODE_1.Location = New System.Drawing.Point(175, 0)
        Me.lblBENEF_CODE_1.Name = "lblBENEF_CODE_1"
        Me.lblBENEF_CODE_1.Size = New System.Drawing.Size(142, 13)
        Me.lblBENEF_CODE_1.StylePriority.UseBackColor = False
        Me.lblBENEF_CODE_1.Text = "BENEF_CODE"
        Me.lblBENEF_CODE_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblVIR_EXECUTION_1
        '
        Me.lblVIR_EXECUTION_1.BackColor = System.Drawing.Color.Transparent
        Me.lblVIR_EXECUTION_1.BorderColor = System.Drawing.Color.Black
        Me.lblVIR_EXECUTION_1.CanGrow = False
        Me.lblVIR_EXECUTION_1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblVIR_EXECUTION_1.ForeColor = System.Drawing.Color.Black
        Me.lblVIR_EXECUTION_1.Location = New System.Drawing.Point(2, 0)
        Me.lblVIR_EXECUTION_1.Name = "lblVIR_EXECUTION_1"
        Me.lblVIR_EXECUTION_1.Size = New System.Drawing.Size(50, 13)
        Me.lblVIR_EXECUTION_1.StylePriority.UseBackColor = False
        Me.lblVIR_EXECUTION_1.Text = "VIR_EXECUTION"
        Me.lblVIR_EXECUTION_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblRouge1
        '
        Me.lblRouge1.BackColor = System.Drawing.Color.Transparent
        Me.lblRouge1.BorderColor = System.Drawing.Color.Black
        Me.lblRouge1.CanGrow = False
        Me.lblRouge1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblRouge1.ForeColor = System.Drawing.Color.Red
        Me.lblRouge1.Location = New System.Drawing.Point(2, 27)
        Me.lblRouge1.Name = "lblRouge1"
        Me.lblRouge1.Size = New System.Drawing.Size(663, 13)
        Me.lblRouge1.StylePriority.UseBackColor = False
        Me.lblRouge1.StylePriority.UseTextAlignment = False
        Me.lblRouge1.Text = "* Montant équivalent exprimé dans la devise du compte à débiter."
        Me.lblRouge1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblVIR_MONTANT2_Black1
        '
        Me.lblVIR_MONTANT2_Black1.BackColor = System.Drawing.Color.Transparent
        Me.lblVIR_MONTANT2_Black1.BorderColor = System.Drawing.Color.Black
        Me.lblVIR_MONTANT2_Black1.CanGrow = False
        Me.lblVIR_MONTANT2_Black1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblVIR_MONTANT2_Black1.ForeColor = System.Drawing.Color.Black
        Me.lblVIR_MONTANT2_Black1.Location = New System.Drawing.Point(52, 0)
        Me.lblVIR_MONTANT2_Black1.Name = "lblVIR_MONTANT2_Black1"
        Me.lblVIR_MONTANT2_Black1.Size = New System.Drawing.Size(90, 13)
        Me.lblVIR_MONTANT2_Black1.StylePriority.UseBackColor = False
        Me.lblVIR_MONTANT2_Black1.Text = "VIR_MONTANT2"
        Me.lblVIR_MONTANT2_Black1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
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
        Me.DetailSousTotal1.Height = 23
        Me.DetailSousTotal1.Name = "DetailSousTotal1"
        Me.DetailSousTotal1.Visible = False
        '
        'lblSousTotal1
        '
        Me.lblSousTotal1.BackColor = System.Drawing.Color.Transparent
        Me.lblSousTotal1.BorderColor = System.Drawing.Color.Black
        Me.lblSousTotal1.CanGrow = False
        Me.lblSousTotal1.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblSousTotal1.ForeColor = System.Drawing.Color.Black
        Me.lblSousTotal1.Location = New System.Drawing.Point(0, 0)
        Me.lblSousTotal1.Name = "lblSousTotal1"
        Me.lblSousTotal1.Size = New System.Drawing.Size(666, 13)
        Me.lblSousTotal1.StylePriority.UseBackColor = False
        Me.lblSousTotal1.StylePriority.UseFont = False
        Me.lblSousTotal1.StylePriority.UseTextAlignment = False
        Me.lblSousTotal1.Text = "SousTotal"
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
        Me.DetailTraitFinDetail1.Height = 26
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
        Me.DetailTotal1.Height = 37
        Me.DetailTotal1.Name = "DetailTotal1"
        Me.DetailTotal1.Visible = False
        '
        'lblTotal1
        '
        Me.lblTotal1.BackColor = System.Drawing.Color.Transparent
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

End Class
