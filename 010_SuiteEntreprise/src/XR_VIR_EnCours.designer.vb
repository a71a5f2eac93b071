Imports DevExpress.XtraPrinting
Imports System.Drawing.Printing
Imports ClassImpression.Report
Imports DevExpress.XtraReports.UI

Partial Public Class XR_VIR_EnCours
    Inherits DevExpress.XtraReports.UI.XtraReport

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.lblNomSoc = New DevExpress.XtraReports.UI.XRLabel
        Me.Text1 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailReportTousSelectionBeneficiaireTousSelectionGroupe = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailTousSelectionBeneficiaireTousSelectionGroupe = New DevExpress.XtraReports.UI.DetailBand
        Me.lblTitre1 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel5 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel6 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel7 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel8 = New DevExpress.XtraReports.UI.XRLabel
        Me.SousDetailReportTousSelectionBeneficiaireTousSelectionGroupe = New DevExpress.XtraReports.UI.DetailReportBand
        Me.SousDetailTousSelectionBeneficiaireTousSelectionGroupe = New DevExpress.XtraReports.UI.DetailBand
        Me.lblVIR_RS4 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBENEF_CODE4 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblVIR_REPERE4 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblVIR_REF4 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblVIR_LIBELLE4 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblVIR_MONTANT4 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblVIR_CB_VIR_CG_VIR_COMPTE_VIR_CLERIB4 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblVIR_EXECUTION4 = New DevExpress.XtraReports.UI.XRLabel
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
        Me.lblSelectionGroupe = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSelectionBeneficiaire = New DevExpress.XtraReports.UI.XRLabel
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.Text44 = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderSelection = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupHeaderTri = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.DetailReportSelectionBeneficiaireTousSelectionGroupe = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailSelectionBeneficiaireTousSelectionGroupe = New DevExpress.XtraReports.UI.DetailBand
        Me.lblTitre2 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel9 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel10 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel11 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel12 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel13 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel14 = New DevExpress.XtraReports.UI.XRLabel
        Me.SousDetailReportSelectionBeneficiaireTousSelectionGroupe = New DevExpress.XtraReports.UI.DetailReportBand
        Me.SousDetailSelectionBeneficiaireTousSelectionGroupe = New DevExpress.XtraReports.UI.DetailBand
        Me.lblVIR_REF = New DevExpress.XtraReports.UI.XRLabel
        Me.lblVIR_LIBELLE3 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblVIR_CB_VIR_CG_VIR_COMPTE_VIR_CLERIB3 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblVIR_REPERE3 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblVIR_MONTANT3 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblVIR_EXECUTION3 = New DevExpress.XtraReports.UI.XRLabel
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
        Me.XrLabel15 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel16 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel20 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel21 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel22 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel23 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel24 = New DevExpress.XtraReports.UI.XRLabel
        Me.SousDetailReportTousSelectionBeneficiaireSelectionGroupe = New DevExpress.XtraReports.UI.DetailReportBand
        Me.SousDetailTousSelectionBeneficiaireSelectionGroupe = New DevExpress.XtraReports.UI.DetailBand
        Me.lblVIR_REF2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblVIR_LIBELLE2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblVIR_CB_VIR_CG_VIR_COMPTE_VIR_CLERIB2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblVIR_RS2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBENEF_CODE2 = New DevExpress.XtraReports.UI.XRLabel
        Me.LBLVIR_MONTANT2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblVIR_EXECUTION2 = New DevExpress.XtraReports.UI.XRLabel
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
        Me.XrLabel25 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel26 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel27 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel29 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel30 = New DevExpress.XtraReports.UI.XRLabel
        Me.SousDetailReportSelectionBeneficiaireSelectionGroupe = New DevExpress.XtraReports.UI.DetailReportBand
        Me.SousDetailSelectionBeneficiaireSelectionGroupe = New DevExpress.XtraReports.UI.DetailBand
        Me.lblVIR_REF1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblVIR_LIBELLE1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblVIR_CB_VIR_CG_VIR_COMPTE_VIR_CLERIB1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblVIR_MONTANT1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblVIR_EXECUTION1 = New DevExpress.XtraReports.UI.XRLabel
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
        Me.XrLabel46 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel47 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text43 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text42 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text41 = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderTousSelectionBeneficiaireSelectionGroupe = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.XrControl21 = New DevExpress.XtraReports.UI.XRControl
        Me.lblTitreHeader3 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel42 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel43 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel44 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel45 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text40 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text39 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text38 = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderSelectionBeneficiaireTousSelectionGroupe = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.XrControl19 = New DevExpress.XtraReports.UI.XRControl
        Me.lblTitreHeader2 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel38 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text36 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel39 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel40 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text33 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel41 = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderTousSelectionBeneficiaireTousSelectionGroupe = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.XrControl17 = New DevExpress.XtraReports.UI.XRControl
        Me.lblTitreHeader1 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text51 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel17 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel18 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel19 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text24 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel28 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel35 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel36 = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupFooterTousSelectionBeneficiaireTousSelectionGroupe = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.XrControl25 = New DevExpress.XtraReports.UI.XRControl
        Me.GroupFooterSelectionBeneficiaireTousSelectionGroupe = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.XrControl26 = New DevExpress.XtraReports.UI.XRControl
        Me.GroupFooterTousSelectionBeneficiaireSelectionGroupe = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.XrControl27 = New DevExpress.XtraReports.UI.XRControl
        Me.GroupFooterSelectionBeneficiaireSelectionGroupe = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.XrControl28 = New DevExpress.XtraReports.UI.XRControl
        Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.XrCrossBandBox2 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.XrCrossBandBox3 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.XrCrossBandBox4 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.XrCrossBandBox5 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.XrCrossBandBox6 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.XrCrossBandBox7 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.XrCrossBandBox8 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.XrCrossBandBox9 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.XrCrossBandBox10 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.XrCrossBandBox11 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.XrCrossBandBox12 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.XrCrossBandBox13 = New DevExpress.XtraReports.UI.XRCrossBandBox
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Height = 0
        Me.Detail.Name = "Detail"
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblNomSoc, Me.XrPageInfo1, Me.lblDate, Me.Text1})
        Me.PageHeader.Height = 82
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
        'Text1
        '
        Me.Text1.BackColor = System.Drawing.Color.LightGray
        Me.Text1.BorderColor = System.Drawing.Color.Black
        Me.Text1.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
        Me.Text1.CanGrow = False
        Me.Text1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Text1.ForeColor = System.Drawing.Color.Black
        Me.Text1.Location = New System.Drawing.Point(0, 25)
        Me.Text1.Name = "Text1"
        Me.Text1.Size = New System.Drawing.Size(667, 25)
        Me.Text1.StylePriority.UseBackColor = False
        Me.Text1.StylePriority.UseBorders = False
        Me.Text1.StylePriority.UseTextAlignment = False
        Me.Text1.Text = "Détail de l'encours des virements"
        Me.Text1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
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
        'DetailReportTousSelectionBeneficiaireTousSelectionGroupe
        '
        Me.DetailReportTousSelectionBeneficiaireTousSelectionGroupe.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailTousSelectionBeneficiaireTousSelectionGroupe, Me.SousDetailReportTousSelectionBeneficiaireTousSelectionGroupe, Me.DetailReportTotal1})
        Me.DetailReportTousSelectionBeneficiaireTousSelectionGroupe.Level = 3
        Me.DetailReportTousSelectionBeneficiaireTousSelectionGroupe.Name = "DetailReportTousSelectionBeneficiaireTousSelectionGroupe"
        '
        'DetailTousSelectionBeneficiaireTousSelectionGroupe
        '
        Me.DetailTousSelectionBeneficiaireTousSelectionGroupe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTitre1, Me.XrLabel1, Me.XrLabel2, Me.XrLabel3, Me.XrLabel4, Me.XrLabel5, Me.XrLabel6, Me.XrLabel7, Me.XrLabel8})
        Me.DetailTousSelectionBeneficiaireTousSelectionGroupe.Height = 72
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
        Me.lblTitre1.Size = New System.Drawing.Size(667, 17)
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
        Me.XrLabel1.Location = New System.Drawing.Point(8, 26)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Size = New System.Drawing.Size(50, 16)
        Me.XrLabel1.StylePriority.UseBackColor = False
        Me.XrLabel1.Text = "Exécution"
        Me.XrLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel2
        '
        Me.XrLabel2.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel2.BorderColor = System.Drawing.Color.Black
        Me.XrLabel2.CanGrow = False
        Me.XrLabel2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel2.ForeColor = System.Drawing.Color.Black
        Me.XrLabel2.Location = New System.Drawing.Point(58, 27)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.Size = New System.Drawing.Size(117, 16)
        Me.XrLabel2.StylePriority.UseBackColor = False
        Me.XrLabel2.Text = "Montant"
        Me.XrLabel2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel3
        '
        Me.XrLabel3.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel3.BorderColor = System.Drawing.Color.Black
        Me.XrLabel3.CanGrow = False
        Me.XrLabel3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel3.ForeColor = System.Drawing.Color.Black
        Me.XrLabel3.Location = New System.Drawing.Point(183, 27)
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.Size = New System.Drawing.Size(75, 16)
        Me.XrLabel3.StylePriority.UseBackColor = False
        Me.XrLabel3.Text = "Groupe"
        Me.XrLabel3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel4
        '
        Me.XrLabel4.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel4.BorderColor = System.Drawing.Color.Black
        Me.XrLabel4.CanGrow = False
        Me.XrLabel4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel4.ForeColor = System.Drawing.Color.Black
        Me.XrLabel4.Location = New System.Drawing.Point(467, 27)
        Me.XrLabel4.Name = "XrLabel4"
        Me.XrLabel4.Size = New System.Drawing.Size(199, 16)
        Me.XrLabel4.StylePriority.UseBackColor = False
        Me.XrLabel4.Text = "RIB"
        Me.XrLabel4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel5
        '
        Me.XrLabel5.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel5.BorderColor = System.Drawing.Color.Black
        Me.XrLabel5.CanGrow = False
        Me.XrLabel5.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel5.ForeColor = System.Drawing.Color.Black
        Me.XrLabel5.Location = New System.Drawing.Point(183, 44)
        Me.XrLabel5.Name = "XrLabel5"
        Me.XrLabel5.Size = New System.Drawing.Size(175, 16)
        Me.XrLabel5.StylePriority.UseBackColor = False
        Me.XrLabel5.Text = "Libellé"
        Me.XrLabel5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel6
        '
        Me.XrLabel6.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel6.BorderColor = System.Drawing.Color.Black
        Me.XrLabel6.CanGrow = False
        Me.XrLabel6.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel6.ForeColor = System.Drawing.Color.Black
        Me.XrLabel6.Location = New System.Drawing.Point(358, 44)
        Me.XrLabel6.Name = "XrLabel6"
        Me.XrLabel6.Size = New System.Drawing.Size(308, 16)
        Me.XrLabel6.StylePriority.UseBackColor = False
        Me.XrLabel6.Text = "Référence"
        Me.XrLabel6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel7
        '
        Me.XrLabel7.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel7.BorderColor = System.Drawing.Color.Black
        Me.XrLabel7.CanGrow = False
        Me.XrLabel7.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel7.ForeColor = System.Drawing.Color.Black
        Me.XrLabel7.Location = New System.Drawing.Point(258, 27)
        Me.XrLabel7.Name = "XrLabel7"
        Me.XrLabel7.Size = New System.Drawing.Size(100, 16)
        Me.XrLabel7.StylePriority.UseBackColor = False
        Me.XrLabel7.Text = "Code bénéficiaire"
        Me.XrLabel7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel8
        '
        Me.XrLabel8.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel8.BorderColor = System.Drawing.Color.Black
        Me.XrLabel8.CanGrow = False
        Me.XrLabel8.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel8.ForeColor = System.Drawing.Color.Black
        Me.XrLabel8.Location = New System.Drawing.Point(358, 27)
        Me.XrLabel8.Name = "XrLabel8"
        Me.XrLabel8.Size = New System.Drawing.Size(108, 16)
        Me.XrLabel8.StylePriority.UseBackColor = False
        Me.XrLabel8.Text = "Raison Sociale"
        Me.XrLabel8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'SousDetailReportTousSelectionBeneficiaireTousSelectionGroupe
        '
        Me.SousDetailReportTousSelectionBeneficiaireTousSelectionGroupe.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.SousDetailTousSelectionBeneficiaireTousSelectionGroupe, Me.DetailReportSousTotal1, Me.DetailReportTraitFinDetail1})
        Me.SousDetailReportTousSelectionBeneficiaireTousSelectionGroupe.Level = 0
        Me.SousDetailReportTousSelectionBeneficiaireTousSelectionGroupe.Name = "SousDetailReportTousSelectionBeneficiaireTousSelectionGroupe"
        '
        'SousDetailTousSelectionBeneficiaireTousSelectionGroupe
        '
        Me.SousDetailTousSelectionBeneficiaireTousSelectionGroupe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblVIR_RS4, Me.lblBENEF_CODE4, Me.lblVIR_REPERE4, Me.lblVIR_REF4, Me.lblVIR_LIBELLE4, Me.lblVIR_MONTANT4, Me.lblVIR_CB_VIR_CG_VIR_COMPTE_VIR_CLERIB4, Me.lblVIR_EXECUTION4})
        Me.SousDetailTousSelectionBeneficiaireTousSelectionGroupe.Height = 34
        Me.SousDetailTousSelectionBeneficiaireTousSelectionGroupe.Name = "SousDetailTousSelectionBeneficiaireTousSelectionGroupe"
        Me.SousDetailTousSelectionBeneficiaireTousSelectionGroupe.Visible = False
        '
        'lblVIR_RS4
        '
        Me.lblVIR_RS4.BackColor = System.Drawing.Color.Transparent
        Me.lblVIR_RS4.BorderColor = System.Drawing.Color.Black
        Me.lblVIR_RS4.CanGrow = False
        Me.lblVIR_RS4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblVIR_RS4.ForeColor = System.Drawing.Color.Black
        Me.lblVIR_RS4.Location = New System.Drawing.Point(358, 0)
        Me.lblVIR_RS4.Name = "lblVIR_RS4"
        Me.lblVIR_RS4.Size = New System.Drawing.Size(108, 17)
        Me.lblVIR_RS4.StylePriority.UseBackColor = False
        Me.lblVIR_RS4.Text = "VIR_RS"
        Me.lblVIR_RS4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBENEF_CODE4
        '
        Me.lblBENEF_CODE4.BackColor = System.Drawing.Color.Transparent
        Me.lblBENEF_CODE4.BorderColor = System.Drawing.Color.Black
        Me.lblBENEF_CODE4.CanGrow = False
        Me.lblBENEF_CODE4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBENEF_CODE4.ForeColor = System.Drawing.Color.Black
        Me.lblBENEF_CODE4.Location = New System.Drawing.Point(258, 0)
        Me.lblBENEF_CODE4.Name = "lblBENEF_CODE4"
        Me.lblBENEF_CODE4.Size = New System.Drawing.Size(100, 17)
        Me.lblBENEF_CODE4.StylePriority.UseBackColor = False
        Me.lblBENEF_CODE4.Text = "BENEF_CODE"
        Me.lblBENEF_CODE4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblVIR_REPERE4
        '
        Me.lblVIR_REPERE4.BackColor = System.Drawing.Color.Transparent
        Me.lblVIR_REPERE4.BorderColor = System.Drawing.Color.Black
        Me.lblVIR_REPERE4.CanGrow = False
        Me.lblVIR_REPERE4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblVIR_REPERE4.ForeColor = System.Drawing.Color.Black
        Me.lblVIR_REPERE4.Location = New System.Drawing.Point(183, 0)
        Me.lblVIR_REPERE4.Name = "lblVIR_REPERE4"
        Me.lblVIR_REPERE4.Size = New System.Drawing.Size(75, 17)
        Me.lblVIR_REPERE4.StylePriority.UseBackColor = False
        Me.lblVIR_REPERE4.Text = "VIR_REPERE"
        Me.lblVIR_REPERE4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblVIR_REF4
        '
        Me.lblVIR_REF4.BackColor = System.Drawing.Color.Transparent
        Me.lblVIR_REF4.BorderColor = System.Drawing.Color.Black
        Me.lblVIR_REF4.CanGrow = False
        Me.lblVIR_REF4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblVIR_REF4.ForeColor = System.Drawing.Color.Black
        Me.lblVIR_REF4.Location = New System.Drawing.Point(358, 17)
        Me.lblVIR_REF4.Name = "lblVIR_REF4"
        Me.lblVIR_REF4.Size = New System.Drawing.Size(308, 17)
        Me.lblVIR_REF4.StylePriority.UseBackColor = False
        Me.lblVIR_REF4.Text = "VIR_REF"
        Me.lblVIR_REF4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblVIR_LIBELLE4
        '
        Me.lblVIR_LIBELLE4.BackColor = System.Drawing.Color.Transparent
        Me.lblVIR_LIBELLE4.BorderColor = System.Drawing.Color.Black
        Me.lblVIR_LIBELLE4.CanGrow = False
        Me.lblVIR_LIBELLE4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblVIR_LIBELLE4.ForeColor = System.Drawing.Color.Black
        Me.lblVIR_LIBELLE4.Location = New System.Drawing.Point(183, 17)
        Me.lblVIR_LIBELLE4.Name = "lblVIR_LIBELLE4"
        Me.lblVIR_LIBELLE4.Size = New System.Drawing.Size(175, 17)
        Me.lblVIR_LIBELLE4.StylePriority.UseBackColor = False
        Me.lblVIR_LIBELLE4.Text = "VIR_LIBELLE"
        Me.lblVIR_LIBELLE4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblVIR_MONTANT4
        '
        Me.lblVIR_MONTANT4.BackColor = System.Drawing.Color.Transparent
        Me.lblVIR_MONTANT4.BorderColor = System.Drawing.Color.Black
        Me.lblVIR_MONTANT4.CanGrow = False
        Me.lblVIR_MONTANT4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblVIR_MONTANT4.ForeColor = System.Drawing.Color.Black
        Me.lblVIR_MONTANT4.Location = New System.Drawing.Point(58, 0)
        Me.lblVIR_MONTANT4.Name = "lblVIR_MONTANT4"
        Me.lblVIR_MONTANT4.Size = New System.Drawing.Size(117, 17)
        Me.lblVIR_MONTANT4.StylePriority.UseBackColor = False
        Me.lblVIR_MONTANT4.Text = "VIR_MONTANT EUR"
        Me.lblVIR_MONTANT4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblVIR_CB_VIR_CG_VIR_COMPTE_VIR_CLERIB4
        '
        Me.lblVIR_CB_VIR_CG_VIR_COMPTE_VIR_CLERIB4.BackColor = System.Drawing.Color.Transparent
        Me.lblVIR_CB_VIR_CG_VIR_COMPTE_VIR_CLERIB4.BorderColor = System.Drawing.Color.Black
        Me.lblVIR_CB_VIR_CG_VIR_COMPTE_VIR_CLERIB4.CanGrow = False
        Me.lblVIR_CB_VIR_CG_VIR_COMPTE_VIR_CLERIB4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblVIR_CB_VIR_CG_VIR_COMPTE_VIR_CLERIB4.ForeColor = System.Drawing.Color.Black
        Me.lblVIR_CB_VIR_CG_VIR_COMPTE_VIR_CLERIB4.Location = New System.Drawing.Point(467, 0)
        Me.lblVIR_CB_VIR_CG_VIR_COMPTE_VIR_CLERIB4.Name = "lblVIR_CB_VIR_CG_VIR_COMPTE_VIR_CLERIB4"
        Me.lblVIR_CB_VIR_CG_VIR_COMPTE_VIR_CLERIB4.Size = New System.Drawing.Size(199, 17)
        Me.lblVIR_CB_VIR_CG_VIR_COMPTE_VIR_CLERIB4.StylePriority.UseBackColor = False
        Me.lblVIR_CB_VIR_CG_VIR_COMPTE_VIR_CLERIB4.Text = "VIR_CB_VIR_CG_VIR_COMPTE_VIR_CLERIB"
        Me.lblVIR_CB_VIR_CG_VIR_COMPTE_VIR_CLERIB4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblVIR_EXECUTION4
        '
        Me.lblVIR_EXECUTION4.BackColor = System.Drawing.Color.Transparent
        Me.lblVIR_EXECUTION4.BorderColor = System.Drawing.Color.Black
        Me.lblVIR_EXECUTION4.CanGrow = False
        Me.lblVIR_EXECUTION4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblVIR_EXECUTION4.ForeColor = System.Drawing.Color.Black
        Me.lblVIR_EXECUTION4.Location = New System.Drawing.Point(8, 0)
        Me.lblVIR_EXECUTION4.Name = "lblVIR_EXECUTION4"
        Me.lblVIR_EXECUTION4.Size = New System.Drawing.Size(50, 17)
        Me.lblVIR_EXECUTION4.StylePriority.UseBackColor = False
        Me.lblVIR_EXECUTION4.Text = "VIR_EXECUTION"
        Me.lblVIR_EXECUTION4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'DetailReportSousTotal1
        '
        Me.DetailReportSousTotal1.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailSousTotal1})
        Me.DetailReportSousTotal1.Level = 0
        Me.DetailReportSousTotal1.Name = "DetailReportSousTotal1"
        '
        'DetailSousTotal1
        '
        Me.DetailSousTotal1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblSousTotal1})
        Me.DetailSousTotal1.Height = 20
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
        Me.lblSousTotal1.Location = New System.Drawing.Point(3, 0)
        Me.lblSousTotal1.Name = "lblSousTotal1"
        Me.lblSousTotal1.Size = New System.Drawing.Size(663, 17)
        Me.lblSousTotal1.StylePriority.UseBackColor = False
        Me.lblSousTotal1.StylePriority.UseFont = False
        Me.lblSousTotal1.StylePriority.UseTextAlignment = False
        Me.lblSousTotal1.Text = "SousTotal"
        Me.lblSousTotal1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'DetailReportTraitFinDetail1
        '
        Me.DetailReportTraitFinDetail1.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailTraitFinDetail1})
        Me.DetailReportTraitFinDetail1.Level = 1
        Me.DetailReportTraitFinDetail1.Name = "DetailReportTraitFinDetail1"
        '
        'DetailTraitFinDetail1
        '
        Me.DetailTraitFinDetail1.Height = 20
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
        Me.DetailTotal1.Height = 34
        Me.DetailTotal1.Name = "DetailTotal1"
        Me.DetailTotal1.Visible = False
        '
        'lblTotal1
        '
        Me.lblTotal1.BackColor = System.Drawing.Color.Transparent
        Me.lblTotal1.BorderColor = System.Drawing.Color.Black
        Me.lblTotal1.CanGrow = False
        Me.lblTotal1.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblTotal1.ForeColor = System.Drawing.Color.Black
        Me.lblTotal1.Location = New System.Drawing.Point(0, 8)
        Me.lblTotal1.Name = "lblTotal1"
        Me.lblTotal1.Size = New System.Drawing.Size(667, 18)
        Me.lblTotal1.StylePriority.UseBackColor = False
        Me.lblTotal1.StylePriority.UseFont = False
        Me.lblTotal1.StylePriority.UseTextAlignment = False
        Me.lblTotal1.Text = "Total"
        Me.lblTotal1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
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
        Me.lblTri.Size = New System.Drawing.Size(667, 17)
        Me.lblTri.StylePriority.UseBackColor = False
        Me.lblTri.Text = "Tri"
        Me.lblTri.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text45
        '
        Me.Text45.BackColor = System.Drawing.Color.Transparent
        Me.Text45.BorderColor = System.Drawing.Color.Black
        Me.Text45.CanGrow = False
        Me.Text45.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text45.ForeColor = System.Drawing.Color.Black
        Me.Text45.Location = New System.Drawing.Point(0, 0)
        Me.Text45.Name = "Text45"
        Me.Text45.Size = New System.Drawing.Size(108, 17)
        Me.Text45.StylePriority.UseBackColor = False
        Me.Text45.Text = "Sélection :"
        Me.Text45.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text46
        '
        Me.Text46.BackColor = System.Drawing.Color.Transparent
        Me.Text46.BorderColor = System.Drawing.Color.Black
        Me.Text46.CanGrow = False
        Me.Text46.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text46.ForeColor = System.Drawing.Color.Black
        Me.Text46.Location = New System.Drawing.Point(108, 0)
        Me.Text46.Name = "Text46"
        Me.Text46.Size = New System.Drawing.Size(133, 17)
        Me.Text46.StylePriority.UseBackColor = False
        Me.Text46.Text = "Code Beneficiaire :"
        Me.Text46.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text47
        '
        Me.Text47.BackColor = System.Drawing.Color.Transparent
        Me.Text47.BorderColor = System.Drawing.Color.Black
        Me.Text47.CanGrow = False
        Me.Text47.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text47.ForeColor = System.Drawing.Color.Black
        Me.Text47.Location = New System.Drawing.Point(108, 17)
        Me.Text47.Name = "Text47"
        Me.Text47.Size = New System.Drawing.Size(133, 17)
        Me.Text47.StylePriority.UseBackColor = False
        Me.Text47.Text = "Groupe :"
        Me.Text47.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSelectionGroupe
        '
        Me.lblSelectionGroupe.BackColor = System.Drawing.Color.Transparent
        Me.lblSelectionGroupe.BorderColor = System.Drawing.Color.Black
        Me.lblSelectionGroupe.CanGrow = False
        Me.lblSelectionGroupe.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblSelectionGroupe.ForeColor = System.Drawing.Color.Black
        Me.lblSelectionGroupe.Location = New System.Drawing.Point(242, 17)
        Me.lblSelectionGroupe.Name = "lblSelectionGroupe"
        Me.lblSelectionGroupe.Size = New System.Drawing.Size(425, 17)
        Me.lblSelectionGroupe.StylePriority.UseBackColor = False
        Me.lblSelectionGroupe.Text = "SelectionGroupe"
        Me.lblSelectionGroupe.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSelectionBeneficiaire
        '
        Me.lblSelectionBeneficiaire.BackColor = System.Drawing.Color.Transparent
        Me.lblSelectionBeneficiaire.BorderColor = System.Drawing.Color.Black
        Me.lblSelectionBeneficiaire.CanGrow = False
        Me.lblSelectionBeneficiaire.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblSelectionBeneficiaire.ForeColor = System.Drawing.Color.Black
        Me.lblSelectionBeneficiaire.Location = New System.Drawing.Point(242, 0)
        Me.lblSelectionBeneficiaire.Name = "lblSelectionBeneficiaire"
        Me.lblSelectionBeneficiaire.Size = New System.Drawing.Size(425, 17)
        Me.lblSelectionBeneficiaire.StylePriority.UseBackColor = False
        Me.lblSelectionBeneficiaire.Text = "SelectionBeneficiaire"
        Me.lblSelectionBeneficiaire.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text44})
        Me.PageFooter.Height = 30
        Me.PageFooter.Name = "PageFooter"
        '
        'Text44
        '
        Me.Text44.BackColor = System.Drawing.Color.Transparent
        Me.Text44.BorderColor = System.Drawing.Color.Black
        Me.Text44.CanGrow = False
        Me.Text44.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text44.ForeColor = System.Drawing.Color.Black
        Me.Text44.Location = New System.Drawing.Point(0, 17)
        Me.Text44.Name = "Text44"
        Me.Text44.Size = New System.Drawing.Size(667, 13)
        Me.Text44.StylePriority.UseBackColor = False
        Me.Text44.Text = "TURBO Suite Entreprise v2"
        Me.Text44.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'GroupHeaderSelection
        '
        Me.GroupHeaderSelection.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text45, Me.Text46, Me.lblSelectionGroupe, Me.lblSelectionBeneficiaire, Me.Text47})
        Me.GroupHeaderSelection.Height = 34
        Me.GroupHeaderSelection.Level = 2
        Me.GroupHeaderSelection.Name = "GroupHeaderSelection"
        '
        'GroupHeaderTri
        '
        Me.GroupHeaderTri.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTri})
        Me.GroupHeaderTri.Height = 17
        Me.GroupHeaderTri.Level = 3
        Me.GroupHeaderTri.Name = "GroupHeaderTri"
        '
        'DetailReportSelectionBeneficiaireTousSelectionGroupe
        '
        Me.DetailReportSelectionBeneficiaireTousSelectionGroupe.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailSelectionBeneficiaireTousSelectionGroupe, Me.SousDetailReportSelectionBeneficiaireTousSelectionGroupe, Me.DetailReportTotal2})
        Me.DetailReportSelectionBeneficiaireTousSelectionGroupe.Level = 2
        Me.DetailReportSelectionBeneficiaireTousSelectionGroupe.Name = "DetailReportSelectionBeneficiaireTousSelectionGroupe"
        '
        'DetailSelectionBeneficiaireTousSelectionGroupe
        '
        Me.DetailSelectionBeneficiaireTousSelectionGroupe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTitre2, Me.XrLabel9, Me.XrLabel10, Me.XrLabel11, Me.XrLabel12, Me.XrLabel13, Me.XrLabel14})
        Me.DetailSelectionBeneficiaireTousSelectionGroupe.Height = 63
        Me.DetailSelectionBeneficiaireTousSelectionGroupe.Name = "DetailSelectionBeneficiaireTousSelectionGroupe"
        Me.DetailSelectionBeneficiaireTousSelectionGroupe.Visible = False
        '
        'lblTitre2
        '
        Me.lblTitre2.BackColor = System.Drawing.Color.Transparent
        Me.lblTitre2.BorderColor = System.Drawing.Color.Black
        Me.lblTitre2.CanGrow = False
        Me.lblTitre2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitre2.ForeColor = System.Drawing.Color.Black
        Me.lblTitre2.Location = New System.Drawing.Point(0, 8)
        Me.lblTitre2.Name = "lblTitre2"
        Me.lblTitre2.Size = New System.Drawing.Size(667, 17)
        Me.lblTitre2.StylePriority.UseBackColor = False
        Me.lblTitre2.StylePriority.UseFont = False
        Me.lblTitre2.Text = "Titre"
        Me.lblTitre2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel9
        '
        Me.XrLabel9.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel9.BorderColor = System.Drawing.Color.Black
        Me.XrLabel9.CanGrow = False
        Me.XrLabel9.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel9.ForeColor = System.Drawing.Color.Black
        Me.XrLabel9.Location = New System.Drawing.Point(8, 33)
        Me.XrLabel9.Name = "XrLabel9"
        Me.XrLabel9.Size = New System.Drawing.Size(50, 17)
        Me.XrLabel9.StylePriority.UseBackColor = False
        Me.XrLabel9.Text = "Exécution"
        Me.XrLabel9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel10
        '
        Me.XrLabel10.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel10.BorderColor = System.Drawing.Color.Black
        Me.XrLabel10.CanGrow = False
        Me.XrLabel10.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel10.ForeColor = System.Drawing.Color.Black
        Me.XrLabel10.Location = New System.Drawing.Point(58, 33)
        Me.XrLabel10.Name = "XrLabel10"
        Me.XrLabel10.Size = New System.Drawing.Size(117, 17)
        Me.XrLabel10.StylePriority.UseBackColor = False
        Me.XrLabel10.Text = "Montant"
        Me.XrLabel10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel11
        '
        Me.XrLabel11.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel11.BorderColor = System.Drawing.Color.Black
        Me.XrLabel11.CanGrow = False
        Me.XrLabel11.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel11.ForeColor = System.Drawing.Color.Black
        Me.XrLabel11.Location = New System.Drawing.Point(183, 33)
        Me.XrLabel11.Name = "XrLabel11"
        Me.XrLabel11.Size = New System.Drawing.Size(75, 17)
        Me.XrLabel11.StylePriority.UseBackColor = False
        Me.XrLabel11.Text = "Groupe"
        Me.XrLabel11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel12
        '
        Me.XrLabel12.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel12.BorderColor = System.Drawing.Color.Black
        Me.XrLabel12.CanGrow = False
        Me.XrLabel12.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel12.ForeColor = System.Drawing.Color.Black
        Me.XrLabel12.Location = New System.Drawing.Point(258, 33)
        Me.XrLabel12.Name = "XrLabel12"
        Me.XrLabel12.Size = New System.Drawing.Size(192, 17)
        Me.XrLabel12.StylePriority.UseBackColor = False
        Me.XrLabel12.Text = "RIB"
        Me.XrLabel12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel13
        '
        Me.XrLabel13.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel13.BorderColor = System.Drawing.Color.Black
        Me.XrLabel13.CanGrow = False
        Me.XrLabel13.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel13.ForeColor = System.Drawing.Color.Black
        Me.XrLabel13.Location = New System.Drawing.Point(450, 33)
        Me.XrLabel13.Name = "XrLabel13"
        Me.XrLabel13.Size = New System.Drawing.Size(125, 17)
        Me.XrLabel13.StylePriority.UseBackColor = False
        Me.XrLabel13.Text = "Libellé"
        Me.XrLabel13.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel14
        '
        Me.XrLabel14.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel14.BorderColor = System.Drawing.Color.Black
        Me.XrLabel14.CanGrow = False
        Me.XrLabel14.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel14.ForeColor = System.Drawing.Color.Black
        Me.XrLabel14.Location = New System.Drawing.Point(575, 33)
        Me.XrLabel14.Name = "XrLabel14"
        Me.XrLabel14.Size = New System.Drawing.Size(91, 17)
        Me.XrLabel14.StylePriority.UseBackColor = False
        Me.XrLabel14.Text = "Référence"
        Me.XrLabel14.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'SousDetailReportSelectionBeneficiaireTousSelectionGroupe
        '
        Me.SousDetailReportSelectionBeneficiaireTousSelectionGroupe.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.SousDetailSelectionBeneficiaireTousSelectionGroupe, Me.DetailReportSousTotal2, Me.DetailReportTraitFinDetail2})
        Me.SousDetailReportSelectionBeneficiaireTousSelectionGroupe.Level = 0
        Me.SousDetailReportSelectionBeneficiaireTousSelectionGroupe.Name = "SousDetailReportSelectionBeneficiaireTousSelectionGroupe"
        '
        'SousDetailSelectionBeneficiaireTousSelectionGroupe
        '
        Me.SousDetailSelectionBeneficiaireTousSelectionGroupe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblVIR_REF, Me.lblVIR_LIBELLE3, Me.lblVIR_CB_VIR_CG_VIR_COMPTE_VIR_CLERIB3, Me.lblVIR_REPERE3, Me.lblVIR_MONTANT3, Me.lblVIR_EXECUTION3})
        Me.SousDetailSelectionBeneficiaireTousSelectionGroupe.Height = 17
        Me.SousDetailSelectionBeneficiaireTousSelectionGroupe.Name = "SousDetailSelectionBeneficiaireTousSelectionGroupe"
        Me.SousDetailSelectionBeneficiaireTousSelectionGroupe.Visible = False
        '
        'lblVIR_REF
        '
        Me.lblVIR_REF.BackColor = System.Drawing.Color.Transparent
        Me.lblVIR_REF.BorderColor = System.Drawing.Color.Black
        Me.lblVIR_REF.CanGrow = False
        Me.lblVIR_REF.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblVIR_REF.ForeColor = System.Drawing.Color.Black
        Me.lblVIR_REF.Location = New System.Drawing.Point(575, 0)
        Me.lblVIR_REF.Name = "lblVIR_REF"
        Me.lblVIR_REF.Size = New System.Drawing.Size(91, 17)
        Me.lblVIR_REF.StylePriority.UseBackColor = False
        Me.lblVIR_REF.Text = "VIR_REF"
        Me.lblVIR_REF.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblVIR_LIBELLE3
        '
        Me.lblVIR_LIBELLE3.BackColor = System.Drawing.Color.Transparent
        Me.lblVIR_LIBELLE3.BorderColor = System.Drawing.Color.Black
        Me.lblVIR_LIBELLE3.CanGrow = False
        Me.lblVIR_LIBELLE3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblVIR_LIBELLE3.ForeColor = System.Drawing.Color.Black
        Me.lblVIR_LIBELLE3.Location = New System.Drawing.Point(450, 0)
        Me.lblVIR_LIBELLE3.Name = "lblVIR_LIBELLE3"
        Me.lblVIR_LIBELLE3.Size = New System.Drawing.Size(125, 17)
        Me.lblVIR_LIBELLE3.StylePriority.UseBackColor = False
        Me.lblVIR_LIBELLE3.Text = "VIR_LIBELLE"
        Me.lblVIR_LIBELLE3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblVIR_CB_VIR_CG_VIR_COMPTE_VIR_CLERIB3
        '
        Me.lblVIR_CB_VIR_CG_VIR_COMPTE_VIR_CLERIB3.BackColor = System.Drawing.Color.Transparent
        Me.lblVIR_CB_VIR_CG_VIR_COMPTE_VIR_CLERIB3.BorderColor = System.Drawing.Color.Black
        Me.lblVIR_CB_VIR_CG_VIR_COMPTE_VIR_CLERIB3.CanGrow = False
        Me.lblVIR_CB_VIR_CG_VIR_COMPTE_VIR_CLERIB3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblVIR_CB_VIR_CG_VIR_COMPTE_VIR_CLERIB3.ForeColor = System.Drawing.Color.Black
        Me.lblVIR_CB_VIR_CG_VIR_COMPTE_VIR_CLERIB3.Location = New System.Drawing.Point(258, 0)
        Me.lblVIR_CB_VIR_CG_VIR_COMPTE_VIR_CLERIB3.Name = "lblVIR_CB_VIR_CG_VIR_COMPTE_VIR_CLERIB3"
        Me.lblVIR_CB_VIR_CG_VIR_COMPTE_VIR_CLERIB3.Size = New System.Drawing.Size(192, 17)
        Me.lblVIR_CB_VIR_CG_VIR_COMPTE_VIR_CLERIB3.StylePriority.UseBackColor = False
        Me.lblVIR_CB_VIR_CG_VIR_COMPTE_VIR_CLERIB3.Text = "VIR_CB_VIR_CG_VIR_COMPTE_VIR_CLERIB"
        Me.lblVIR_CB_VIR_CG_VIR_COMPTE_VIR_CLERIB3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblVIR_REPERE3
        '
        Me.lblVIR_REPERE3.BackColor = System.Drawing.Color.Transparent
        Me.lblVIR_REPERE3.BorderColor = System.Drawing.Color.Black
        Me.lblVIR_REPERE3.CanGrow = False
        Me.lblVIR_REPERE3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblVIR_REPERE3.ForeColor = System.Drawing.Color.Black
        Me.lblVIR_REPERE3.Location = New System.Drawing.Point(183, 0)
        Me.lblVIR_REPERE3.Name = "lblVIR_REPERE3"
        Me.lblVIR_REPERE3.Size = New System.Drawing.Size(75, 17)
        Me.lblVIR_REPERE3.StylePriority.UseBackColor = False
        Me.lblVIR_REPERE3.Text = "VIR_REPERE"
        Me.lblVIR_REPERE3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblVIR_MONTANT3
        '
        Me.lblVIR_MONTANT3.BackColor = System.Drawing.Color.Transparent
        Me.lblVIR_MONTANT3.BorderColor = System.Drawing.Color.Black
        Me.lblVIR_MONTANT3.CanGrow = False
        Me.lblVIR_MONTANT3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblVIR_MONTANT3.ForeColor = System.Drawing.Color.Black
        Me.lblVIR_MONTANT3.Location = New System.Drawing.Point(58, 0)
        Me.lblVIR_MONTANT3.Name = "lblVIR_MONTANT3"
        Me.lblVIR_MONTANT3.Size = New System.Drawing.Size(117, 17)
        Me.lblVIR_MONTANT3.StylePriority.UseBackColor = False
        Me.lblVIR_MONTANT3.Text = "VIR_MONTANT EUR"
        Me.lblVIR_MONTANT3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblVIR_EXECUTION3
        '
        Me.lblVIR_EXECUTION3.BackColor = System.Drawing.Color.Transparent
        Me.lblVIR_EXECUTION3.BorderColor = System.Drawing.Color.Black
        Me.lblVIR_EXECUTION3.CanGrow = False
        Me.lblVIR_EXECUTION3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblVIR_EXECUTION3.ForeColor = System.Drawing.Color.Black
        Me.lblVIR_EXECUTION3.Location = New System.Drawing.Point(8, 0)
        Me.lblVIR_EXECUTION3.Name = "lblVIR_EXECUTION3"
        Me.lblVIR_EXECUTION3.Size = New System.Drawing.Size(50, 17)
        Me.lblVIR_EXECUTION3.StylePriority.UseBackColor = False
        Me.lblVIR_EXECUTION3.Text = "VIR_EXECUTION"
        Me.lblVIR_EXECUTION3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        Me.DetailSousTotal2.Height = 23
        Me.DetailSousTotal2.Name = "DetailSousTotal2"
        Me.DetailSousTotal2.Visible = False
        '
        'lblSousTotal2
        '
        Me.lblSousTotal2.BackColor = System.Drawing.Color.Transparent
        Me.lblSousTotal2.BorderColor = System.Drawing.Color.Black
        Me.lblSousTotal2.CanGrow = False
        Me.lblSousTotal2.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblSousTotal2.ForeColor = System.Drawing.Color.Black
        Me.lblSousTotal2.Location = New System.Drawing.Point(3, 0)
        Me.lblSousTotal2.Name = "lblSousTotal2"
        Me.lblSousTotal2.Size = New System.Drawing.Size(663, 20)
        Me.lblSousTotal2.StylePriority.UseBackColor = False
        Me.lblSousTotal2.StylePriority.UseFont = False
        Me.lblSousTotal2.StylePriority.UseTextAlignment = False
        Me.lblSousTotal2.Text = "SousTotal"
        Me.lblSousTotal2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'DetailReportTraitFinDetail2
        '
        Me.DetailReportTraitFinDetail2.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailTraitFinDetail2})
        Me.DetailReportTraitFinDetail2.Level = 1
        Me.DetailReportTraitFinDetail2.Name = "DetailReportTraitFinDetail2"
        '
        'DetailTraitFinDetail2
        '
        Me.DetailTraitFinDetail2.Height = 23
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
        Me.DetailTotal2.Height = 34
        Me.DetailTotal2.Name = "DetailTotal2"
        Me.DetailTotal2.Visible = False
        '
        'lblTotal2
        '
        Me.lblTotal2.BackColor = System.Drawing.Color.Transparent
        Me.lblTotal2.BorderColor = System.Drawing.Color.Black
        Me.lblTotal2.CanGrow = False
        Me.lblTotal2.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblTotal2.ForeColor = System.Drawing.Color.Black
        Me.lblTotal2.Location = New System.Drawing.Point(0, 17)
        Me.lblTotal2.Name = "lblTotal2"
        Me.lblTotal2.Size = New System.Drawing.Size(667, 15)
        Me.lblTotal2.StylePriority.UseBackColor = False
        Me.lblTotal2.StylePriority.UseFont = False
        Me.lblTotal2.StylePriority.UseTextAlignment = False
        Me.lblTotal2.Text = "Total"
        Me.lblTotal2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'DetailReportTousSelectionBeneficiaireSelectionGroupe
        '
        Me.DetailReportTousSelectionBeneficiaireSelectionGroupe.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailTousSelectionBeneficiaireSelectionGroupe, Me.SousDetailReportTousSelectionBeneficiaireSelectionGroupe, Me.DetailReportTotal3})
        Me.DetailReportTousSelectionBeneficiaireSelectionGroupe.Level = 1
        Me.DetailReportTousSelectionBeneficiaireSelectionGroupe.Name = "DetailReportTousSelectionBeneficiaireSelectionGroupe"
        '
        'DetailTousSelectionBeneficiaireSelectionGroupe
        '
        Me.DetailTousSelectionBeneficiaireSelectionGroupe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTitre3, Me.XrLabel15, Me.XrLabel16, Me.XrLabel20, Me.XrLabel21, Me.XrLabel22, Me.XrLabel23, Me.XrLabel24})
        Me.DetailTousSelectionBeneficiaireSelectionGroupe.Height = 72
        Me.DetailTousSelectionBeneficiaireSelectionGroupe.KeepTogether = True
        Me.DetailTousSelectionBeneficiaireSelectionGroupe.Name = "DetailTousSelectionBeneficiaireSelectionGroupe"
        Me.DetailTousSelectionBeneficiaireSelectionGroupe.Visible = False
        '
        'lblTitre3
        '
        Me.lblTitre3.BackColor = System.Drawing.Color.Transparent
        Me.lblTitre3.BorderColor = System.Drawing.Color.Black
        Me.lblTitre3.CanGrow = False
        Me.lblTitre3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitre3.ForeColor = System.Drawing.Color.Black
        Me.lblTitre3.Location = New System.Drawing.Point(0, 6)
        Me.lblTitre3.Name = "lblTitre3"
        Me.lblTitre3.Size = New System.Drawing.Size(667, 18)
        Me.lblTitre3.StylePriority.UseBackColor = False
        Me.lblTitre3.StylePriority.UseFont = False
        Me.lblTitre3.Text = "Titre"
        Me.lblTitre3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel15
        '
        Me.XrLabel15.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel15.BorderColor = System.Drawing.Color.Black
        Me.XrLabel15.CanGrow = False
        Me.XrLabel15.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel15.ForeColor = System.Drawing.Color.Black
        Me.XrLabel15.Location = New System.Drawing.Point(8, 26)
        Me.XrLabel15.Name = "XrLabel15"
        Me.XrLabel15.Size = New System.Drawing.Size(50, 17)
        Me.XrLabel15.StylePriority.UseBackColor = False
        Me.XrLabel15.Text = "Exécution"
        Me.XrLabel15.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel16
        '
        Me.XrLabel16.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel16.BorderColor = System.Drawing.Color.Black
        Me.XrLabel16.CanGrow = False
        Me.XrLabel16.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel16.ForeColor = System.Drawing.Color.Black
        Me.XrLabel16.Location = New System.Drawing.Point(58, 26)
        Me.XrLabel16.Name = "XrLabel16"
        Me.XrLabel16.Size = New System.Drawing.Size(117, 17)
        Me.XrLabel16.StylePriority.UseBackColor = False
        Me.XrLabel16.Text = "Montant"
        Me.XrLabel16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel20
        '
        Me.XrLabel20.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel20.BorderColor = System.Drawing.Color.Black
        Me.XrLabel20.CanGrow = False
        Me.XrLabel20.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel20.ForeColor = System.Drawing.Color.Black
        Me.XrLabel20.Location = New System.Drawing.Point(475, 26)
        Me.XrLabel20.Name = "XrLabel20"
        Me.XrLabel20.Size = New System.Drawing.Size(191, 17)
        Me.XrLabel20.StylePriority.UseBackColor = False
        Me.XrLabel20.Text = "RIB"
        Me.XrLabel20.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel21
        '
        Me.XrLabel21.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel21.BorderColor = System.Drawing.Color.Black
        Me.XrLabel21.CanGrow = False
        Me.XrLabel21.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel21.ForeColor = System.Drawing.Color.Black
        Me.XrLabel21.Location = New System.Drawing.Point(183, 26)
        Me.XrLabel21.Name = "XrLabel21"
        Me.XrLabel21.Size = New System.Drawing.Size(142, 17)
        Me.XrLabel21.StylePriority.UseBackColor = False
        Me.XrLabel21.Text = "Code bénéficiaire"
        Me.XrLabel21.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel22
        '
        Me.XrLabel22.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel22.BorderColor = System.Drawing.Color.Black
        Me.XrLabel22.CanGrow = False
        Me.XrLabel22.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel22.ForeColor = System.Drawing.Color.Black
        Me.XrLabel22.Location = New System.Drawing.Point(325, 26)
        Me.XrLabel22.Name = "XrLabel22"
        Me.XrLabel22.Size = New System.Drawing.Size(150, 17)
        Me.XrLabel22.StylePriority.UseBackColor = False
        Me.XrLabel22.Text = "Raison Sociale"
        Me.XrLabel22.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel23
        '
        Me.XrLabel23.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel23.BorderColor = System.Drawing.Color.Black
        Me.XrLabel23.CanGrow = False
        Me.XrLabel23.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel23.ForeColor = System.Drawing.Color.Black
        Me.XrLabel23.Location = New System.Drawing.Point(58, 43)
        Me.XrLabel23.Name = "XrLabel23"
        Me.XrLabel23.Size = New System.Drawing.Size(267, 17)
        Me.XrLabel23.StylePriority.UseBackColor = False
        Me.XrLabel23.Text = "Libellé"
        Me.XrLabel23.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel24
        '
        Me.XrLabel24.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel24.BorderColor = System.Drawing.Color.Black
        Me.XrLabel24.CanGrow = False
        Me.XrLabel24.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel24.ForeColor = System.Drawing.Color.Black
        Me.XrLabel24.Location = New System.Drawing.Point(325, 43)
        Me.XrLabel24.Name = "XrLabel24"
        Me.XrLabel24.Size = New System.Drawing.Size(341, 17)
        Me.XrLabel24.StylePriority.UseBackColor = False
        Me.XrLabel24.Text = "Référence"
        Me.XrLabel24.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'SousDetailReportTousSelectionBeneficiaireSelectionGroupe
        '
        Me.SousDetailReportTousSelectionBeneficiaireSelectionGroupe.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.SousDetailTousSelectionBeneficiaireSelectionGroupe, Me.DetailReportSousTotal3, Me.DetailReportTraitFinDetail3})
        Me.SousDetailReportTousSelectionBeneficiaireSelectionGroupe.Level = 0
        Me.SousDetailReportTousSelectionBeneficiaireSelectionGroupe.Name = "SousDetailReportTousSelectionBeneficiaireSelectionGroupe"
        '
        'SousDetailTousSelectionBeneficiaireSelectionGroupe
        '
        Me.SousDetailTousSelectionBeneficiaireSelectionGroupe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblVIR_REF2, Me.lblVIR_LIBELLE2, Me.lblVIR_CB_VIR_CG_VIR_COMPTE_VIR_CLERIB2, Me.lblVIR_RS2, Me.lblBENEF_CODE2, Me.LBLVIR_MONTANT2, Me.lblVIR_EXECUTION2})
        Me.SousDetailTousSelectionBeneficiaireSelectionGroupe.Height = 34
        Me.SousDetailTousSelectionBeneficiaireSelectionGroupe.Name = "SousDetailTousSelectionBeneficiaireSelectionGroupe"
        Me.SousDetailTousSelectionBeneficiaireSelectionGroupe.Visible = False
        '
        'lblVIR_REF2
        '
        Me.lblVIR_REF2.BackColor = System.Drawing.Color.Transparent
        Me.lblVIR_REF2.BorderColor = System.Drawing.Color.Black
        Me.lblVIR_REF2.CanGrow = False
        Me.lblVIR_REF2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblVIR_REF2.ForeColor = System.Drawing.Color.Black
        Me.lblVIR_REF2.Location = New System.Drawing.Point(325, 17)
        Me.lblVIR_REF2.Name = "lblVIR_REF2"
        Me.lblVIR_REF2.Size = New System.Drawing.Size(341, 17)
        Me.lblVIR_REF2.StylePriority.UseBackColor = False
        Me.lblVIR_REF2.Text = "VIR_REF"
        Me.lblVIR_REF2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblVIR_LIBELLE2
        '
        Me.lblVIR_LIBELLE2.BackColor = System.Drawing.Color.Transparent
        Me.lblVIR_LIBELLE2.BorderColor = System.Drawing.Color.Black
        Me.lblVIR_LIBELLE2.CanGrow = False
        Me.lblVIR_LIBELLE2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblVIR_LIBELLE2.ForeColor = System.Drawing.Color.Black
        Me.lblVIR_LIBELLE2.Location = New System.Drawing.Point(58, 17)
        Me.lblVIR_LIBELLE2.Name = "lblVIR_LIBELLE2"
        Me.lblVIR_LIBELLE2.Size = New System.Drawing.Size(267, 17)
        Me.lblVIR_LIBELLE2.StylePriority.UseBackColor = False
        Me.lblVIR_LIBELLE2.Text = "VIR_LIBELLE"
        Me.lblVIR_LIBELLE2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblVIR_CB_VIR_CG_VIR_COMPTE_VIR_CLERIB2
        '
        Me.lblVIR_CB_VIR_CG_VIR_COMPTE_VIR_CLERIB2.BackColor = System.Drawing.Color.Transparent
        Me.lblVIR_CB_VIR_CG_VIR_COMPTE_VIR_CLERIB2.BorderColor = System.Drawing.Color.Black
        Me.lblVIR_CB_VIR_CG_VIR_COMPTE_VIR_CLERIB2.CanGrow = False
        Me.lblVIR_CB_VIR_CG_VIR_COMPTE_VIR_CLERIB2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblVIR_CB_VIR_CG_VIR_COMPTE_VIR_CLERIB2.ForeColor = System.Drawing.Color.Black
        Me.lblVIR_CB_VIR_CG_VIR_COMPTE_VIR_CLERIB2.Location = New System.Drawing.Point(475, 0)
        Me.lblVIR_CB_VIR_CG_VIR_COMPTE_VIR_CLERIB2.Name = "lblVIR_CB_VIR_CG_VIR_COMPTE_VIR_CLERIB2"
        Me.lblVIR_CB_VIR_CG_VIR_COMPTE_VIR_CLERIB2.Size = New System.Drawing.Size(191, 17)
        Me.lblVIR_CB_VIR_CG_VIR_COMPTE_VIR_CLERIB2.StylePriority.UseBackColor = False
        Me.lblVIR_CB_VIR_CG_VIR_COMPTE_VIR_CLERIB2.Text = "VIR_CB_VIR_CG_VIR_COMPTE_VIR_CLERIB"
        Me.lblVIR_CB_VIR_CG_VIR_COMPTE_VIR_CLERIB2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblVIR_RS2
        '
        Me.lblVIR_RS2.BackColor = System.Drawing.Color.Transparent
        Me.lblVIR_RS2.BorderColor = System.Drawing.Color.Black
        Me.lblVIR_RS2.CanGrow = False
        Me.lblVIR_RS2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblVIR_RS2.ForeColor = System.Drawing.Color.Black
        Me.lblVIR_RS2.Location = New System.Drawing.Point(325, 0)
        Me.lblVIR_RS2.Name = "lblVIR_RS2"
        Me.lblVIR_RS2.Size = New System.Drawing.Size(150, 17)
        Me.lblVIR_RS2.StylePriority.UseBackColor = False
        Me.lblVIR_RS2.Text = "VIR_RS"
        Me.lblVIR_RS2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBENEF_CODE2
        '
        Me.lblBENEF_CODE2.BackColor = System.Drawing.Color.Transparent
        Me.lblBENEF_CODE2.BorderColor = System.Drawing.Color.Black
        Me.lblBENEF_CODE2.CanGrow = False
        Me.lblBENEF_CODE2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBENEF_CODE2.ForeColor = System.Drawing.Color.Black
        Me.lblBENEF_CODE2.Location = New System.Drawing.Point(183, 0)
        Me.lblBENEF_CODE2.Name = "lblBENEF_CODE2"
        Me.lblBENEF_CODE2.Size = New System.Drawing.Size(142, 17)
        Me.lblBENEF_CODE2.StylePriority.UseBackColor = False
        Me.lblBENEF_CODE2.Text = "BENEF_CODE"
        Me.lblBENEF_CODE2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'LBLVIR_MONTANT2
        '
        Me.LBLVIR_MONTANT2.BackColor = System.Drawing.Color.Transparent
        Me.LBLVIR_MONTANT2.BorderColor = System.Drawing.Color.Black
        Me.LBLVIR_MONTANT2.CanGrow = False
        Me.LBLVIR_MONTANT2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.LBLVIR_MONTANT2.ForeColor = System.Drawing.Color.Black
        Me.LBLVIR_MONTANT2.Location = New System.Drawing.Point(58, 0)
        Me.LBLVIR_MONTANT2.Name = "LBLVIR_MONTANT2"
        Me.LBLVIR_MONTANT2.Size = New System.Drawing.Size(117, 17)
        Me.LBLVIR_MONTANT2.StylePriority.UseBackColor = False
        Me.LBLVIR_MONTANT2.Text = "VIR_MONTANT EUR"
        Me.LBLVIR_MONTANT2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblVIR_EXECUTION2
        '
        Me.lblVIR_EXECUTION2.BackColor = System.Drawing.Color.Transparent
        Me.lblVIR_EXECUTION2.BorderColor = System.Drawing.Color.Black
        Me.lblVIR_EXECUTION2.CanGrow = False
        Me.lblVIR_EXECUTION2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblVIR_EXECUTION2.ForeColor = System.Drawing.Color.Black
        Me.lblVIR_EXECUTION2.Location = New System.Drawing.Point(8, 0)
        Me.lblVIR_EXECUTION2.Name = "lblVIR_EXECUTION2"
        Me.lblVIR_EXECUTION2.Size = New System.Drawing.Size(50, 17)
        Me.lblVIR_EXECUTION2.StylePriority.UseBackColor = False
        Me.lblVIR_EXECUTION2.Text = "VIR_EXECUTION"
        Me.lblVIR_EXECUTION2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'DetailReportSousTotal3
        '
        Me.DetailReportSousTotal3.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailSousTotal3})
        Me.DetailReportSousTotal3.Level = 0
        Me.DetailReportSousTotal3.Name = "DetailReportSousTotal3"
        '
        'DetailSousTotal3
        '
        Me.DetailSousTotal3.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblSousTotal3})
        Me.DetailSousTotal3.Height = 23
        Me.DetailSousTotal3.Name = "DetailSousTotal3"
        Me.DetailSousTotal3.Visible = False
        '
        'lblSousTotal3
        '
        Me.lblSousTotal3.BackColor = System.Drawing.Color.Transparent
        Me.lblSousTotal3.BorderColor = System.Drawing.Color.Black
        Me.lblSousTotal3.CanGrow = False
        Me.lblSousTotal3.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblSousTotal3.ForeColor = System.Drawing.Color.Black
        Me.lblSousTotal3.Location = New System.Drawing.Point(3, 1)
        Me.lblSousTotal3.Name = "lblSousTotal3"
        Me.lblSousTotal3.Size = New System.Drawing.Size(663, 20)
        Me.lblSousTotal3.StylePriority.UseBackColor = False
        Me.lblSousTotal3.StylePriority.UseFont = False
        Me.lblSousTotal3.StylePriority.UseTextAlignment = False
        Me.lblSousTotal3.Text = "SousTotal"
        Me.lblSousTotal3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'DetailReportTraitFinDetail3
        '
        Me.DetailReportTraitFinDetail3.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailTraitFinDetail3})
        Me.DetailReportTraitFinDetail3.Level = 1
        Me.DetailReportTraitFinDetail3.Name = "DetailReportTraitFinDetail3"
        '
        'DetailTraitFinDetail3
        '
        Me.DetailTraitFinDetail3.Height = 20
        Me.DetailTraitFinDetail3.Name = "DetailTraitFinDetail3"
        Me.DetailTraitFinDetail3.Visible = False
        '
        'DetailReportTotal3
        '
        Me.DetailReportTotal3.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailTotal3})
        Me.DetailReportTotal3.Level = 1
        Me.DetailReportTotal3.Name = "DetailReportTotal3"
        '
        'DetailTotal3
        '
        Me.DetailTotal3.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTotal3})
        Me.DetailTotal3.Height = 34
        Me.DetailTotal3.Name = "DetailTotal3"
        Me.DetailTotal3.Visible = False
        '
        'lblTotal3
        '
        Me.lblTotal3.BackColor = System.Drawing.Color.Transparent
        Me.lblTotal3.BorderColor = System.Drawing.Color.Black
        Me.lblTotal3.CanGrow = False
        Me.lblTotal3.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblTotal3.ForeColor = System.Drawing.Color.Black
        Me.lblTotal3.Location = New System.Drawing.Point(0, 17)
        Me.lblTotal3.Name = "lblTotal3"
        Me.lblTotal3.Size = New System.Drawing.Size(667, 15)
        Me.lblTotal3.StylePriority.UseBackColor = False
        Me.lblTotal3.StylePriority.UseFont = False
        Me.lblTotal3.StylePriority.UseTextAlignment = False
        Me.lblTotal3.Text = "Total"
        Me.lblTotal3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'DetailReportSelectionBeneficiaireSelectionGroupe
        '
        Me.DetailReportSelectionBeneficiaireSelectionGroupe.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailSelectionBeneficiaireSelectionGroupe, Me.SousDetailReportSelectionBeneficiaireSelectionGroupe, Me.DetailReportTotal4})
        Me.DetailReportSelectionBeneficiaireSelectionGroupe.Level = 0
        Me.DetailReportSelectionBeneficiaireSelectionGroupe.Name = "DetailReportSelectionBeneficiaireSelectionGroupe"
        '
        'DetailSelectionBeneficiaireSelectionGroupe
        '
        Me.DetailSelectionBeneficiaireSelectionGroupe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTitre4, Me.XrLabel25, Me.XrLabel26, Me.XrLabel27, Me.XrLabel29, Me.XrLabel30})
        Me.DetailSelectionBeneficiaireSelectionGroupe.Height = 55
        Me.DetailSelectionBeneficiaireSelectionGroupe.Name = "DetailSelectionBeneficiaireSelectionGroupe"
        Me.DetailSelectionBeneficiaireSelectionGroupe.Visible = False
        '
        'lblTitre4
        '
        Me.lblTitre4.BackColor = System.Drawing.Color.Transparent
        Me.lblTitre4.BorderColor = System.Drawing.Color.Black
        Me.lblTitre4.CanGrow = False
        Me.lblTitre4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitre4.ForeColor = System.Drawing.Color.Black
        Me.lblTitre4.Location = New System.Drawing.Point(0, 6)
        Me.lblTitre4.Name = "lblTitre4"
        Me.lblTitre4.Size = New System.Drawing.Size(667, 18)
        Me.lblTitre4.StylePriority.UseBackColor = False
        Me.lblTitre4.StylePriority.UseFont = False
        Me.lblTitre4.Text = "Titre"
        Me.lblTitre4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel25
        '
        Me.XrLabel25.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel25.BorderColor = System.Drawing.Color.Black
        Me.XrLabel25.CanGrow = False
        Me.XrLabel25.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel25.ForeColor = System.Drawing.Color.Black
        Me.XrLabel25.Location = New System.Drawing.Point(8, 27)
        Me.XrLabel25.Name = "XrLabel25"
        Me.XrLabel25.Size = New System.Drawing.Size(50, 17)
        Me.XrLabel25.StylePriority.UseBackColor = False
        Me.XrLabel25.Text = "Exécution"
        Me.XrLabel25.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel26
        '
        Me.XrLabel26.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel26.BorderColor = System.Drawing.Color.Black
        Me.XrLabel26.CanGrow = False
        Me.XrLabel26.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel26.ForeColor = System.Drawing.Color.Black
        Me.XrLabel26.Location = New System.Drawing.Point(58, 27)
        Me.XrLabel26.Name = "XrLabel26"
        Me.XrLabel26.Size = New System.Drawing.Size(125, 17)
        Me.XrLabel26.StylePriority.UseBackColor = False
        Me.XrLabel26.Text = "Montant"
        Me.XrLabel26.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel27
        '
        Me.XrLabel27.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel27.BorderColor = System.Drawing.Color.Black
        Me.XrLabel27.CanGrow = False
        Me.XrLabel27.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel27.ForeColor = System.Drawing.Color.Black
        Me.XrLabel27.Location = New System.Drawing.Point(192, 27)
        Me.XrLabel27.Name = "XrLabel27"
        Me.XrLabel27.Size = New System.Drawing.Size(200, 17)
        Me.XrLabel27.StylePriority.UseBackColor = False
        Me.XrLabel27.Text = "RIB"
        Me.XrLabel27.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel29
        '
        Me.XrLabel29.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel29.BorderColor = System.Drawing.Color.Black
        Me.XrLabel29.CanGrow = False
        Me.XrLabel29.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel29.ForeColor = System.Drawing.Color.Black
        Me.XrLabel29.Location = New System.Drawing.Point(392, 27)
        Me.XrLabel29.Name = "XrLabel29"
        Me.XrLabel29.Size = New System.Drawing.Size(158, 17)
        Me.XrLabel29.StylePriority.UseBackColor = False
        Me.XrLabel29.Text = "Libellé"
        Me.XrLabel29.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel30
        '
        Me.XrLabel30.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel30.BorderColor = System.Drawing.Color.Black
        Me.XrLabel30.CanGrow = False
        Me.XrLabel30.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel30.ForeColor = System.Drawing.Color.Black
        Me.XrLabel30.Location = New System.Drawing.Point(550, 27)
        Me.XrLabel30.Name = "XrLabel30"
        Me.XrLabel30.Size = New System.Drawing.Size(116, 17)
        Me.XrLabel30.StylePriority.UseBackColor = False
        Me.XrLabel30.Text = "Référence"
        Me.XrLabel30.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'SousDetailReportSelectionBeneficiaireSelectionGroupe
        '
        Me.SousDetailReportSelectionBeneficiaireSelectionGroupe.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.SousDetailSelectionBeneficiaireSelectionGroupe, Me.DetailReportSousTotal4, Me.DetailReportTraitFinDetail4})
        Me.SousDetailReportSelectionBeneficiaireSelectionGroupe.Level = 0
        Me.SousDetailReportSelectionBeneficiaireSelectionGroupe.Name = "SousDetailReportSelectionBeneficiaireSelectionGroupe"
        '
        'SousDetailSelectionBeneficiaireSelectionGroupe
        '
        Me.SousDetailSelectionBeneficiaireSelectionGroupe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblVIR_REF1, Me.lblVIR_LIBELLE1, Me.lblVIR_CB_VIR_CG_VIR_COMPTE_VIR_CLERIB1, Me.lblVIR_MONTANT1, Me.lblVIR_EXECUTION1})
        Me.SousDetailSelectionBeneficiaireSelectionGroupe.Height = 17
        Me.SousDetailSelectionBeneficiaireSelectionGroupe.Name = "SousDetailSelectionBeneficiaireSelectionGroupe"
        Me.SousDetailSelectionBeneficiaireSelectionGroupe.Visible = False
        '
        'lblVIR_REF1
        '
        Me.lblVIR_REF1.BackColor = System.Drawing.Color.Transparent
        Me.lblVIR_REF1.BorderColor = System.Drawing.Color.Black
        Me.lblVIR_REF1.CanGrow = False
        Me.lblVIR_REF1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblVIR_REF1.ForeColor = System.Drawing.Color.Black
        Me.lblVIR_REF1.Location = New System.Drawing.Point(550, 0)
        Me.lblVIR_REF1.Name = "lblVIR_REF1"
        Me.lblVIR_REF1.Size = New System.Drawing.Size(116, 17)
        Me.lblVIR_REF1.StylePriority.UseBackColor = False
        Me.lblVIR_REF1.Text = "VIR_REF"
        Me.lblVIR_REF1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblVIR_LIBELLE1
        '
        Me.lblVIR_LIBELLE1.BackColor = System.Drawing.Color.Transparent
        Me.lblVIR_LIBELLE1.BorderColor = System.Drawing.Color.Black
        Me.lblVIR_LIBELLE1.CanGrow = False
        Me.lblVIR_LIBELLE1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblVIR_LIBELLE1.ForeColor = System.Drawing.Color.Black
        Me.lblVIR_LIBELLE1.Location = New System.Drawing.Point(392, 0)
        Me.lblVIR_LIBELLE1.Name = "lblVIR_LIBELLE1"
        Me.lblVIR_LIBELLE1.Size = New System.Drawing.Size(158, 17)
        Me.lblVIR_LIBELLE1.StylePriority.UseBackColor = False
        Me.lblVIR_LIBELLE1.Text = "VIR_LIBELLE"
        Me.lblVIR_LIBELLE1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblVIR_CB_VIR_CG_VIR_COMPTE_VIR_CLERIB1
        '
        Me.lblVIR_CB_VIR_CG_VIR_COMPTE_VIR_CLERIB1.BackColor = System.Drawing.Color.Transparent
        Me.lblVIR_CB_VIR_CG_VIR_COMPTE_VIR_CLERIB1.BorderColor = System.Drawing.Color.Black
        Me.lblVIR_CB_VIR_CG_VIR_COMPTE_VIR_CLERIB1.CanGrow = False
        Me.lblVIR_CB_VIR_CG_VIR_COMPTE_VIR_CLERIB1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblVIR_CB_VIR_CG_VIR_COMPTE_VIR_CLERIB1.ForeColor = System.Drawing.Color.Black
        Me.lblVIR_CB_VIR_CG_VIR_COMPTE_VIR_CLERIB1.Location = New System.Drawing.Point(192, 0)
        Me.lblVIR_CB_VIR_CG_VIR_COMPTE_VIR_CLERIB1.Name = "lblVIR_CB_VIR_CG_VIR_COMPTE_VIR_CLERIB1"
        Me.lblVIR_CB_VIR_CG_VIR_COMPTE_VIR_CLERIB1.Size = New System.Drawing.Size(200, 17)
        Me.lblVIR_CB_VIR_CG_VIR_COMPTE_VIR_CLERIB1.StylePriority.UseBackColor = False
        Me.lblVIR_CB_VIR_CG_VIR_COMPTE_VIR_CLERIB1.Text = "VIR_CB_VIR_CG_VIR_COMPTE_VIR_CLERIB"
        Me.lblVIR_CB_VIR_CG_VIR_COMPTE_VIR_CLERIB1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblVIR_MONTANT1
        '
        Me.lblVIR_MONTANT1.BackColor = System.Drawing.Color.Transparent
        Me.lblVIR_MONTANT1.BorderColor = System.Drawing.Color.Black
        Me.lblVIR_MONTANT1.CanGrow = False
        Me.lblVIR_MONTANT1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblVIR_MONTANT1.ForeColor = System.Drawing.Color.Black
        Me.lblVIR_MONTANT1.Location = New System.Drawing.Point(58, 0)
        Me.lblVIR_MONTANT1.Name = "lblVIR_MONTANT1"
        Me.lblVIR_MONTANT1.Size = New System.Drawing.Size(125, 17)
        Me.lblVIR_MONTANT1.StylePriority.UseBackColor = False
        Me.lblVIR_MONTANT1.Text = "VIR_MONTANT EUR"
        Me.lblVIR_MONTANT1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblVIR_EXECUTION1
        '
        Me.lblVIR_EXECUTION1.BackColor = System.Drawing.Color.Transparent
        Me.lblVIR_EXECUTION1.BorderColor = System.Drawing.Color.Black
        Me.lblVIR_EXECUTION1.CanGrow = False
        Me.lblVIR_EXECUTION1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblVIR_EXECUTION1.ForeColor = System.Drawing.Color.Black
        Me.lblVIR_EXECUTION1.Location = New System.Drawing.Point(7, 0)
        Me.lblVIR_EXECUTION1.Name = "lblVIR_EXECUTION1"
        Me.lblVIR_EXECUTION1.Size = New System.Drawing.Size(49, 17)
        Me.lblVIR_EXECUTION1.StylePriority.UseBackColor = False
        Me.lblVIR_EXECUTION1.Text = "VIR_EXECUTION"
        Me.lblVIR_EXECUTION1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'DetailReportSousTotal4
        '
        Me.DetailReportSousTotal4.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailSousTotal4})
        Me.DetailReportSousTotal4.Level = 0
        Me.DetailReportSousTotal4.Name = "DetailReportSousTotal4"
        '
        'DetailSousTotal4
        '
        Me.DetailSousTotal4.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblSousTotal4})
        Me.DetailSousTotal4.Height = 23
        Me.DetailSousTotal4.Name = "DetailSousTotal4"
        Me.DetailSousTotal4.Visible = False
        '
        'lblSousTotal4
        '
        Me.lblSousTotal4.BackColor = System.Drawing.Color.Transparent
        Me.lblSousTotal4.BorderColor = System.Drawing.Color.Black
        Me.lblSousTotal4.CanGrow = False
        Me.lblSousTotal4.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblSousTotal4.ForeColor = System.Drawing.Color.Black
        Me.lblSousTotal4.Location = New System.Drawing.Point(4, 1)
        Me.lblSousTotal4.Name = "lblSousTotal4"
        Me.lblSousTotal4.Size = New System.Drawing.Size(662, 20)
        Me.lblSousTotal4.StylePriority.UseBackColor = False
        Me.lblSousTotal4.StylePriority.UseFont = False
        Me.lblSousTotal4.StylePriority.UseTextAlignment = False
        Me.lblSousTotal4.Text = "SousTotal"
        Me.lblSousTotal4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'DetailReportTraitFinDetail4
        '
        Me.DetailReportTraitFinDetail4.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailTraitFinDetail4})
        Me.DetailReportTraitFinDetail4.Level = 1
        Me.DetailReportTraitFinDetail4.Name = "DetailReportTraitFinDetail4"
        '
        'DetailTraitFinDetail4
        '
        Me.DetailTraitFinDetail4.Height = 20
        Me.DetailTraitFinDetail4.Name = "DetailTraitFinDetail4"
        Me.DetailTraitFinDetail4.Visible = False
        '
        'DetailReportTotal4
        '
        Me.DetailReportTotal4.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailTotal4})
        Me.DetailReportTotal4.Level = 1
        Me.DetailReportTotal4.Name = "DetailReportTotal4"
        '
        'DetailTotal4
        '
        Me.DetailTotal4.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTotal4})
        Me.DetailTotal4.Height = 34
        Me.DetailTotal4.Name = "DetailTotal4"
        Me.DetailTotal4.Visible = False
        '
        'lblTotal4
        '
        Me.lblTotal4.BackColor = System.Drawing.Color.Transparent
        Me.lblTotal4.BorderColor = System.Drawing.Color.Black
        Me.lblTotal4.CanGrow = False
        Me.lblTotal4.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblTotal4.ForeColor = System.Drawing.Color.Black
        Me.lblTotal4.Location = New System.Drawing.Point(2, 17)
        Me.lblTotal4.Name = "lblTotal4"
        Me.lblTotal4.Size = New System.Drawing.Size(664, 15)
        Me.lblTotal4.StylePriority.UseBackColor = False
        Me.lblTotal4.StylePriority.UseFont = False
        Me.lblTotal4.StylePriority.UseTextAlignment = False
        Me.lblTotal4.Text = "Total"
        Me.lblTotal4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'GroupHeaderSelectionBeneficiaireSelectionGroupe
        '
        Me.GroupHeaderSelectionBeneficiaireSelectionGroupe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrControl23, Me.lblTitreHeader4, Me.XrLabel46, Me.XrLabel47, Me.Text43, Me.Text42, Me.Text41})
        Me.GroupHeaderSelectionBeneficiaireSelectionGroupe.Height = 54
        Me.GroupHeaderSelectionBeneficiaireSelectionGroupe.Name = "GroupHeaderSelectionBeneficiaireSelectionGroupe"
        Me.GroupHeaderSelectionBeneficiaireSelectionGroupe.RepeatEveryPage = True
        Me.GroupHeaderSelectionBeneficiaireSelectionGroupe.Visible = False
        '
        'XrControl23
        '
        Me.XrControl23.BackColor = System.Drawing.Color.Transparent
        Me.XrControl23.BorderColor = System.Drawing.Color.Black
        Me.XrControl23.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
        Me.XrControl23.Location = New System.Drawing.Point(0, 50)
        Me.XrControl23.Name = "XrControl23"
        Me.XrControl23.Size = New System.Drawing.Size(667, 4)
        Me.XrControl23.StylePriority.UseBackColor = False
        Me.XrControl23.StylePriority.UseBorders = False
        Me.XrControl23.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblTitreHeader4
        '
        Me.lblTitreHeader4.BackColor = System.Drawing.Color.Transparent
        Me.lblTitreHeader4.BorderColor = System.Drawing.Color.Black
        Me.lblTitreHeader4.CanGrow = False
        Me.lblTitreHeader4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitreHeader4.ForeColor = System.Drawing.Color.Black
        Me.lblTitreHeader4.Location = New System.Drawing.Point(0, 8)
        Me.lblTitreHeader4.Name = "lblTitreHeader4"
        Me.lblTitreHeader4.Size = New System.Drawing.Size(667, 16)
        Me.lblTitreHeader4.StylePriority.UseBackColor = False
        Me.lblTitreHeader4.StylePriority.UseFont = False
        Me.lblTitreHeader4.Text = "Titre"
        Me.lblTitreHeader4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel46
        '
        Me.XrLabel46.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel46.BorderColor = System.Drawing.Color.Black
        Me.XrLabel46.CanGrow = False
        Me.XrLabel46.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel46.ForeColor = System.Drawing.Color.Black
        Me.XrLabel46.Location = New System.Drawing.Point(550, 27)
        Me.XrLabel46.Name = "XrLabel46"
        Me.XrLabel46.Size = New System.Drawing.Size(116, 17)
        Me.XrLabel46.StylePriority.UseBackColor = False
        Me.XrLabel46.Text = "Référence"
        Me.XrLabel46.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel47
        '
        Me.XrLabel47.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel47.BorderColor = System.Drawing.Color.Black
        Me.XrLabel47.CanGrow = False
        Me.XrLabel47.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel47.ForeColor = System.Drawing.Color.Black
        Me.XrLabel47.Location = New System.Drawing.Point(392, 27)
        Me.XrLabel47.Name = "XrLabel47"
        Me.XrLabel47.Size = New System.Drawing.Size(158, 17)
        Me.XrLabel47.StylePriority.UseBackColor = False
        Me.XrLabel47.Text = "Libellé"
        Me.XrLabel47.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text43
        '
        Me.Text43.BackColor = System.Drawing.Color.Transparent
        Me.Text43.BorderColor = System.Drawing.Color.Black
        Me.Text43.CanGrow = False
        Me.Text43.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text43.ForeColor = System.Drawing.Color.Black
        Me.Text43.Location = New System.Drawing.Point(192, 27)
        Me.Text43.Name = "Text43"
        Me.Text43.Size = New System.Drawing.Size(200, 17)
        Me.Text43.StylePriority.UseBackColor = False
        Me.Text43.Text = "RIB"
        Me.Text43.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text42
        '
        Me.Text42.BackColor = System.Drawing.Color.Transparent
        Me.Text42.BorderColor = System.Drawing.Color.Black
        Me.Text42.CanGrow = False
        Me.Text42.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text42.ForeColor = System.Drawing.Color.Black
        Me.Text42.Location = New System.Drawing.Point(58, 27)
        Me.Text42.Name = "Text42"
        Me.Text42.Size = New System.Drawing.Size(125, 17)
        Me.Text42.StylePriority.UseBackColor = False
        Me.Text42.Text = "Montant"
        Me.Text42.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Text41
        '
        Me.Text41.BackColor = System.Drawing.Color.Transparent
        Me.Text41.BorderColor = System.Drawing.Color.Black
        Me.Text41.CanGrow = False
        Me.Text41.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text41.ForeColor = System.Drawing.Color.Black
        Me.Text41.Location = New System.Drawing.Point(8, 27)
        Me.Text41.Name = "Text41"
        Me.Text41.Size = New System.Drawing.Size(50, 17)
        Me.Text41.StylePriority.UseBackColor = False
        Me.Text41.Text = "Exécution"
        Me.Text41.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderTousSelectionBeneficiaireSelectionGroupe
        '
        Me.GroupHeaderTousSelectionBeneficiaireSelectionGroupe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrControl21, Me.lblTitreHeader3, Me.XrLabel42, Me.XrLabel43, Me.XrLabel44, Me.XrLabel45, Me.Text40, Me.Text39, Me.Text38})
        Me.GroupHeaderTousSelectionBeneficiaireSelectionGroupe.Height = 71
        Me.GroupHeaderTousSelectionBeneficiaireSelectionGroupe.Level = 1
        Me.GroupHeaderTousSelectionBeneficiaireSelectionGroupe.Name = "GroupHeaderTousSelectionBeneficiaireSelectionGroupe"
        Me.GroupHeaderTousSelectionBeneficiaireSelectionGroupe.RepeatEveryPage = True
        Me.GroupHeaderTousSelectionBeneficiaireSelectionGroupe.Visible = False
        '
        'XrControl21
        '
        Me.XrControl21.BackColor = System.Drawing.Color.Transparent
        Me.XrControl21.BorderColor = System.Drawing.Color.Black
        Me.XrControl21.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
        Me.XrControl21.Location = New System.Drawing.Point(0, 67)
        Me.XrControl21.Name = "XrControl21"
        Me.XrControl21.Size = New System.Drawing.Size(667, 4)
        Me.XrControl21.StylePriority.UseBackColor = False
        Me.XrControl21.StylePriority.UseBorders = False
        Me.XrControl21.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblTitreHeader3
        '
        Me.lblTitreHeader3.BackColor = System.Drawing.Color.Transparent
        Me.lblTitreHeader3.BorderColor = System.Drawing.Color.Black
        Me.lblTitreHeader3.CanGrow = False
        Me.lblTitreHeader3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitreHeader3.ForeColor = System.Drawing.Color.Black
        Me.lblTitreHeader3.Location = New System.Drawing.Point(0, 8)
        Me.lblTitreHeader3.Name = "lblTitreHeader3"
        Me.lblTitreHeader3.Size = New System.Drawing.Size(667, 16)
        Me.lblTitreHeader3.StylePriority.UseBackColor = False
        Me.lblTitreHeader3.StylePriority.UseFont = False
        Me.lblTitreHeader3.Text = "Titre"
        Me.lblTitreHeader3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel42
        '
        Me.XrLabel42.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel42.BorderColor = System.Drawing.Color.Black
        Me.XrLabel42.CanGrow = False
        Me.XrLabel42.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel42.ForeColor = System.Drawing.Color.Black
        Me.XrLabel42.Location = New System.Drawing.Point(325, 44)
        Me.XrLabel42.Name = "XrLabel42"
        Me.XrLabel42.Size = New System.Drawing.Size(341, 17)
        Me.XrLabel42.StylePriority.UseBackColor = False
        Me.XrLabel42.Text = "Référence"
        Me.XrLabel42.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel43
        '
        Me.XrLabel43.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel43.BorderColor = System.Drawing.Color.Black
        Me.XrLabel43.CanGrow = False
        Me.XrLabel43.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel43.ForeColor = System.Drawing.Color.Black
        Me.XrLabel43.Location = New System.Drawing.Point(58, 44)
        Me.XrLabel43.Name = "XrLabel43"
        Me.XrLabel43.Size = New System.Drawing.Size(267, 17)
        Me.XrLabel43.StylePriority.UseBackColor = False
        Me.XrLabel43.Text = "Libellé"
        Me.XrLabel43.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel44
        '
        Me.XrLabel44.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel44.BorderColor = System.Drawing.Color.Black
        Me.XrLabel44.CanGrow = False
        Me.XrLabel44.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel44.ForeColor = System.Drawing.Color.Black
        Me.XrLabel44.Location = New System.Drawing.Point(325, 27)
        Me.XrLabel44.Name = "XrLabel44"
        Me.XrLabel44.Size = New System.Drawing.Size(150, 17)
        Me.XrLabel44.StylePriority.UseBackColor = False
        Me.XrLabel44.Text = "Raison Sociale"
        Me.XrLabel44.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel45
        '
        Me.XrLabel45.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel45.BorderColor = System.Drawing.Color.Black
        Me.XrLabel45.CanGrow = False
        Me.XrLabel45.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel45.ForeColor = System.Drawing.Color.Black
        Me.XrLabel45.Location = New System.Drawing.Point(183, 27)
        Me.XrLabel45.Name = "XrLabel45"
        Me.XrLabel45.Size = New System.Drawing.Size(142, 17)
        Me.XrLabel45.StylePriority.UseBackColor = False
        Me.XrLabel45.Text = "Code bénéficiaire"
        Me.XrLabel45.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text40
        '
        Me.Text40.BackColor = System.Drawing.Color.Transparent
        Me.Text40.BorderColor = System.Drawing.Color.Black
        Me.Text40.CanGrow = False
        Me.Text40.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text40.ForeColor = System.Drawing.Color.Black
        Me.Text40.Location = New System.Drawing.Point(475, 27)
        Me.Text40.Name = "Text40"
        Me.Text40.Size = New System.Drawing.Size(191, 17)
        Me.Text40.StylePriority.UseBackColor = False
        Me.Text40.Text = "RIB"
        Me.Text40.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text39
        '
        Me.Text39.BackColor = System.Drawing.Color.Transparent
        Me.Text39.BorderColor = System.Drawing.Color.Black
        Me.Text39.CanGrow = False
        Me.Text39.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text39.ForeColor = System.Drawing.Color.Black
        Me.Text39.Location = New System.Drawing.Point(58, 27)
        Me.Text39.Name = "Text39"
        Me.Text39.Size = New System.Drawing.Size(117, 17)
        Me.Text39.StylePriority.UseBackColor = False
        Me.Text39.Text = "Montant"
        Me.Text39.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Text38
        '
        Me.Text38.BackColor = System.Drawing.Color.Transparent
        Me.Text38.BorderColor = System.Drawing.Color.Black
        Me.Text38.CanGrow = False
        Me.Text38.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text38.ForeColor = System.Drawing.Color.Black
        Me.Text38.Location = New System.Drawing.Point(8, 27)
        Me.Text38.Name = "Text38"
        Me.Text38.Size = New System.Drawing.Size(50, 17)
        Me.Text38.StylePriority.UseBackColor = False
        Me.Text38.Text = "Exécution"
        Me.Text38.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderSelectionBeneficiaireTousSelectionGroupe
        '
        Me.GroupHeaderSelectionBeneficiaireTousSelectionGroupe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrControl19, Me.lblTitreHeader2, Me.XrLabel38, Me.Text36, Me.XrLabel39, Me.XrLabel40, Me.Text33, Me.XrLabel41})
        Me.GroupHeaderSelectionBeneficiaireTousSelectionGroupe.Height = 55
        Me.GroupHeaderSelectionBeneficiaireTousSelectionGroupe.Level = 1
        Me.GroupHeaderSelectionBeneficiaireTousSelectionGroupe.Name = "GroupHeaderSelectionBeneficiaireTousSelectionGroupe"
        Me.GroupHeaderSelectionBeneficiaireTousSelectionGroupe.RepeatEveryPage = True
        Me.GroupHeaderSelectionBeneficiaireTousSelectionGroupe.Visible = False
        '
        'XrControl19
        '
        Me.XrControl19.BackColor = System.Drawing.Color.Transparent
        Me.XrControl19.BorderColor = System.Drawing.Color.Black
        Me.XrControl19.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
        Me.XrControl19.Location = New System.Drawing.Point(0, 50)
        Me.XrControl19.Name = "XrControl19"
        Me.XrControl19.Size = New System.Drawing.Size(667, 4)
        Me.XrControl19.StylePriority.UseBackColor = False
        Me.XrControl19.StylePriority.UseBorders = False
        Me.XrControl19.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblTitreHeader2
        '
        Me.lblTitreHeader2.BackColor = System.Drawing.Color.Transparent
        Me.lblTitreHeader2.BorderColor = System.Drawing.Color.Black
        Me.lblTitreHeader2.CanGrow = False
        Me.lblTitreHeader2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitreHeader2.ForeColor = System.Drawing.Color.Black
        Me.lblTitreHeader2.Location = New System.Drawing.Point(0, 8)
        Me.lblTitreHeader2.Name = "lblTitreHeader2"
        Me.lblTitreHeader2.Size = New System.Drawing.Size(667, 16)
        Me.lblTitreHeader2.StylePriority.UseBackColor = False
        Me.lblTitreHeader2.StylePriority.UseFont = False
        Me.lblTitreHeader2.Text = "Titre"
        Me.lblTitreHeader2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel38
        '
        Me.XrLabel38.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel38.BorderColor = System.Drawing.Color.Black
        Me.XrLabel38.CanGrow = False
        Me.XrLabel38.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel38.ForeColor = System.Drawing.Color.Black
        Me.XrLabel38.Location = New System.Drawing.Point(575, 27)
        Me.XrLabel38.Name = "XrLabel38"
        Me.XrLabel38.Size = New System.Drawing.Size(91, 17)
        Me.XrLabel38.StylePriority.UseBackColor = False
        Me.XrLabel38.Text = "Référence"
        Me.XrLabel38.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text36
        '
        Me.Text36.BackColor = System.Drawing.Color.Transparent
        Me.Text36.BorderColor = System.Drawing.Color.Black
        Me.Text36.CanGrow = False
        Me.Text36.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text36.ForeColor = System.Drawing.Color.Black
        Me.Text36.Location = New System.Drawing.Point(450, 27)
        Me.Text36.Name = "Text36"
        Me.Text36.Size = New System.Drawing.Size(125, 17)
        Me.Text36.StylePriority.UseBackColor = False
        Me.Text36.Text = "Libellé"
        Me.Text36.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel39
        '
        Me.XrLabel39.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel39.BorderColor = System.Drawing.Color.Black
        Me.XrLabel39.CanGrow = False
        Me.XrLabel39.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel39.ForeColor = System.Drawing.Color.Black
        Me.XrLabel39.Location = New System.Drawing.Point(258, 27)
        Me.XrLabel39.Name = "XrLabel39"
        Me.XrLabel39.Size = New System.Drawing.Size(192, 17)
        Me.XrLabel39.StylePriority.UseBackColor = False
        Me.XrLabel39.Text = "RIB"
        Me.XrLabel39.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel40
        '
        Me.XrLabel40.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel40.BorderColor = System.Drawing.Color.Black
        Me.XrLabel40.CanGrow = False
        Me.XrLabel40.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel40.ForeColor = System.Drawing.Color.Black
        Me.XrLabel40.Location = New System.Drawing.Point(183, 27)
        Me.XrLabel40.Name = "XrLabel40"
        Me.XrLabel40.Size = New System.Drawing.Size(75, 17)
        Me.XrLabel40.StylePriority.UseBackColor = False
        Me.XrLabel40.Text = "Groupe"
        Me.XrLabel40.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text33
        '
        Me.Text33.BackColor = System.Drawing.Color.Transparent
        Me.Text33.BorderColor = System.Drawing.Color.Black
        Me.Text33.CanGrow = False
        Me.Text33.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text33.ForeColor = System.Drawing.Color.Black
        Me.Text33.Location = New System.Drawing.Point(58, 27)
        Me.Text33.Name = "Text33"
        Me.Text33.Size = New System.Drawing.Size(117, 17)
        Me.Text33.StylePriority.UseBackColor = False
        Me.Text33.Text = "Montant"
        Me.Text33.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel41
        '
        Me.XrLabel41.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel41.BorderColor = System.Drawing.Color.Black
        Me.XrLabel41.CanGrow = False
        Me.XrLabel41.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel41.ForeColor = System.Drawing.Color.Black
        Me.XrLabel41.Location = New System.Drawing.Point(8, 27)
        Me.XrLabel41.Name = "XrLabel41"
        Me.XrLabel41.Size = New System.Drawing.Size(50, 17)
        Me.XrLabel41.StylePriority.UseBackColor = False
        Me.XrLabel41.Text = "Exécution"
        Me.XrLabel41.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderTousSelectionBeneficiaireTousSelectionGroupe
        '
        Me.GroupHeaderTousSelectionBeneficiaireTousSelectionGroupe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrControl17, Me.lblTitreHeader1, Me.Text51, Me.XrLabel17, Me.XrLabel18, Me.XrLabel19, Me.Text24, Me.XrLabel28, Me.XrLabel35, Me.XrLabel36})
        Me.GroupHeaderTousSelectionBeneficiaireTousSelectionGroupe.Height = 71
        Me.GroupHeaderTousSelectionBeneficiaireTousSelectionGroupe.Level = 1
        Me.GroupHeaderTousSelectionBeneficiaireTousSelectionGroupe.Name = "GroupHeaderTousSelectionBeneficiaireTousSelectionGroupe"
        Me.GroupHeaderTousSelectionBeneficiaireTousSelectionGroupe.RepeatEveryPage = True
        Me.GroupHeaderTousSelectionBeneficiaireTousSelectionGroupe.Visible = False
        '
        'XrControl17
        '
        Me.XrControl17.BackColor = System.Drawing.Color.Transparent
        Me.XrControl17.BorderColor = System.Drawing.Color.Black
        Me.XrControl17.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
        Me.XrControl17.Location = New System.Drawing.Point(0, 67)
        Me.XrControl17.Name = "XrControl17"
        Me.XrControl17.Size = New System.Drawing.Size(667, 4)
        Me.XrControl17.StylePriority.UseBackColor = False
        Me.XrControl17.StylePriority.UseBorderColor = False
        Me.XrControl17.StylePriority.UseBorders = False
        Me.XrControl17.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblTitreHeader1
        '
        Me.lblTitreHeader1.BackColor = System.Drawing.Color.Transparent
        Me.lblTitreHeader1.BorderColor = System.Drawing.Color.Black
        Me.lblTitreHeader1.CanGrow = False
        Me.lblTitreHeader1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitreHeader1.ForeColor = System.Drawing.Color.Black
        Me.lblTitreHeader1.Location = New System.Drawing.Point(0, 8)
        Me.lblTitreHeader1.Name = "lblTitreHeader1"
        Me.lblTitreHeader1.Size = New System.Drawing.Size(667, 16)
        Me.lblTitreHeader1.StylePriority.UseBackColor = False
        Me.lblTitreHeader1.StylePriority.UseFont = False
        Me.lblTitreHeader1.Text = "Titre"
        Me.lblTitreHeader1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text51
        '
        Me.Text51.BackColor = System.Drawing.Color.Transparent
        Me.Text51.BorderColor = System.Drawing.Color.Black
        Me.Text51.CanGrow = False
        Me.Text51.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text51.ForeColor = System.Drawing.Color.Black
        Me.Text51.Location = New System.Drawing.Point(358, 27)
        Me.Text51.Name = "Text51"
        Me.Text51.Size = New System.Drawing.Size(108, 16)
        Me.Text51.StylePriority.UseBackColor = False
        Me.Text51.Text = "Raison Sociale"
        Me.Text51.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel17
        '
        Me.XrLabel17.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel17.BorderColor = System.Drawing.Color.Black
        Me.XrLabel17.CanGrow = False
        Me.XrLabel17.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel17.ForeColor = System.Drawing.Color.Black
        Me.XrLabel17.Location = New System.Drawing.Point(258, 27)
        Me.XrLabel17.Name = "XrLabel17"
        Me.XrLabel17.Size = New System.Drawing.Size(100, 16)
        Me.XrLabel17.StylePriority.UseBackColor = False
        Me.XrLabel17.Text = "Code bénéficiaire"
        Me.XrLabel17.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel18
        '
        Me.XrLabel18.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel18.BorderColor = System.Drawing.Color.Black
        Me.XrLabel18.CanGrow = False
        Me.XrLabel18.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel18.ForeColor = System.Drawing.Color.Black
        Me.XrLabel18.Location = New System.Drawing.Point(358, 44)
        Me.XrLabel18.Name = "XrLabel18"
        Me.XrLabel18.Size = New System.Drawing.Size(308, 16)
        Me.XrLabel18.StylePriority.UseBackColor = False
        Me.XrLabel18.Text = "Référence"
        Me.XrLabel18.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel19
        '
        Me.XrLabel19.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel19.BorderColor = System.Drawing.Color.Black
        Me.XrLabel19.CanGrow = False
        Me.XrLabel19.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel19.ForeColor = System.Drawing.Color.Black
        Me.XrLabel19.Location = New System.Drawing.Point(183, 44)
        Me.XrLabel19.Name = "XrLabel19"
        Me.XrLabel19.Size = New System.Drawing.Size(175, 16)
        Me.XrLabel19.StylePriority.UseBackColor = False
        Me.XrLabel19.Text = "Libellé"
        Me.XrLabel19.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text24
        '
        Me.Text24.BackColor = System.Drawing.Color.Transparent
        Me.Text24.BorderColor = System.Drawing.Color.Black
        Me.Text24.CanGrow = False
        Me.Text24.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text24.ForeColor = System.Drawing.Color.Black
        Me.Text24.Location = New System.Drawing.Point(467, 27)
        Me.Text24.Name = "Text24"
        Me.Text24.Size = New System.Drawing.Size(199, 16)
        Me.Text24.StylePriority.UseBackColor = False
        Me.Text24.Text = "RIB"
        Me.Text24.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel28
        '
        Me.XrLabel28.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel28.BorderColor = System.Drawing.Color.Black
        Me.XrLabel28.CanGrow = False
        Me.XrLabel28.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel28.ForeColor = System.Drawing.Color.Black
        Me.XrLabel28.Location = New System.Drawing.Point(183, 27)
        Me.XrLabel28.Name = "XrLabel28"
        Me.XrLabel28.Size = New System.Drawing.Size(75, 16)
        Me.XrLabel28.StylePriority.UseBackColor = False
        Me.XrLabel28.Text = "Groupe"
        Me.XrLabel28.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel35
        '
        Me.XrLabel35.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel35.BorderColor = System.Drawing.Color.Black
        Me.XrLabel35.CanGrow = False
        Me.XrLabel35.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel35.ForeColor = System.Drawing.Color.Black
        Me.XrLabel35.Location = New System.Drawing.Point(58, 27)
        Me.XrLabel35.Name = "XrLabel35"
        Me.XrLabel35.Size = New System.Drawing.Size(117, 16)
        Me.XrLabel35.StylePriority.UseBackColor = False
        Me.XrLabel35.Text = "Montant"
        Me.XrLabel35.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel36
        '
        Me.XrLabel36.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel36.BorderColor = System.Drawing.Color.Black
        Me.XrLabel36.CanGrow = False
        Me.XrLabel36.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel36.ForeColor = System.Drawing.Color.Black
        Me.XrLabel36.Location = New System.Drawing.Point(8, 27)
        Me.XrLabel36.Name = "XrLabel36"
        Me.XrLabel36.Size = New System.Drawing.Size(50, 16)
        Me.XrLabel36.StylePriority.UseBackColor = False
        Me.XrLabel36.Text = "Exécution"
        Me.XrLabel36.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupFooterTousSelectionBeneficiaireTousSelectionGroupe
        '
        Me.GroupFooterTousSelectionBeneficiaireTousSelectionGroupe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrControl25})
        Me.GroupFooterTousSelectionBeneficiaireTousSelectionGroupe.Height = 4
        Me.GroupFooterTousSelectionBeneficiaireTousSelectionGroupe.Name = "GroupFooterTousSelectionBeneficiaireTousSelectionGroupe"
        Me.GroupFooterTousSelectionBeneficiaireTousSelectionGroupe.RepeatEveryPage = True
        Me.GroupFooterTousSelectionBeneficiaireTousSelectionGroupe.Visible = False
        '
        'XrControl25
        '
        Me.XrControl25.BackColor = System.Drawing.Color.Transparent
        Me.XrControl25.BorderColor = System.Drawing.Color.Black
        Me.XrControl25.Borders = DevExpress.XtraPrinting.BorderSide.Bottom Or DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right
        Me.XrControl25.Location = New System.Drawing.Point(0, 0)
        Me.XrControl25.Name = "XrControl25"
        Me.XrControl25.Size = New System.Drawing.Size(667, 4)
        Me.XrControl25.StylePriority.UseBackColor = False
        Me.XrControl25.StylePriority.UseBorders = False
        Me.XrControl25.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupFooterSelectionBeneficiaireTousSelectionGroupe
        '
        Me.GroupFooterSelectionBeneficiaireTousSelectionGroupe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrControl26})
        Me.GroupFooterSelectionBeneficiaireTousSelectionGroupe.Height = 4
        Me.GroupFooterSelectionBeneficiaireTousSelectionGroupe.Name = "GroupFooterSelectionBeneficiaireTousSelectionGroupe"
        Me.GroupFooterSelectionBeneficiaireTousSelectionGroupe.RepeatEveryPage = True
        Me.GroupFooterSelectionBeneficiaireTousSelectionGroupe.Visible = False
        '
        'XrControl26
        '
        Me.XrControl26.BackColor = System.Drawing.Color.Transparent
        Me.XrControl26.BorderColor = System.Drawing.Color.Black
        Me.XrControl26.Borders = DevExpress.XtraPrinting.BorderSide.Bottom Or DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right
        Me.XrControl26.Location = New System.Drawing.Point(0, 0)
        Me.XrControl26.Name = "XrControl26"
        Me.XrControl26.Size = New System.Drawing.Size(667, 4)
        Me.XrControl26.StylePriority.UseBackColor = False
        Me.XrControl26.StylePriority.UseBorders = False
        Me.XrControl26.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupFooterTousSelectionBeneficiaireSelectionGroupe
        '
        Me.GroupFooterTousSelectionBeneficiaireSelectionGroupe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrControl27})
        Me.GroupFooterTousSelectionBeneficiaireSelectionGroupe.Height = 4
        Me.GroupFooterTousSelectionBeneficiaireSelectionGroupe.Name = "GroupFooterTousSelectionBeneficiaireSelectionGroupe"
        Me.GroupFooterTousSelectionBeneficiaireSelectionGroupe.RepeatEveryPage = True
        Me.GroupFooterTousSelectionBeneficiaireSelectionGroupe.Visible = False
        '
        'XrControl27
        '
        Me.XrControl27.BackColor = System.Drawing.Color.Transparent
        Me.XrControl27.BorderColor = System.Drawing.Color.Black
        Me.XrControl27.Borders = DevExpress.XtraPrinting.BorderSide.Bottom Or DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right
        Me.XrControl27.Location = New System.Drawing.Point(0, 0)
        Me.XrControl27.Name = "XrControl27"
        Me.XrControl27.Size = New System.Drawing.Size(667, 4)
        Me.XrControl27.StylePriority.UseBackColor = False
        Me.XrControl27.StylePriority.UseBorders = False
        Me.XrControl27.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupFooterSelectionBeneficiaireSelectionGroupe
        '
        Me.GroupFooterSelectionBeneficiaireSelectionGroupe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrControl28})
        Me.GroupFooterSelectionBeneficiaireSelectionGroupe.Height = 4
        Me.GroupFooterSelectionBeneficiaireSelectionGroupe.Name = "GroupFooterSelectionBeneficiaireSelectionGroupe"
        Me.GroupFooterSelectionBeneficiaireSelectionGroupe.RepeatEveryPage = True
        Me.GroupFooterSelectionBeneficiaireSelectionGroupe.Visible = False
        '
        'XrControl28
        '
        Me.XrControl28.BackColor = System.Drawing.Color.Transparent
        Me.XrControl28.BorderColor = System.Drawing.Color.Black
        Me.XrControl28.Borders = DevExpress.XtraPrinting.BorderSide.Bottom Or DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right
        Me.XrControl28.Location = New System.Drawing.Point(0, 0)
        Me.XrControl28.Name = "XrControl28"
        Me.XrControl28.Size = New System.Drawing.Size(667, 4)
        Me.XrControl28.StylePriority.UseBackColor = False
        Me.XrControl28.StylePriority.UseBorders = False
        Me.XrControl28.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrCrossBandBox1
        '
        Me.XrCrossBandBox1.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox1.BorderWidth = 1
        Me.XrCrossBandBox1.EndBand = Me.DetailTraitFinDetail1
        Me.XrCrossBandBox1.EndPoint = New System.Drawing.Point(0, 4)
        Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
        Me.XrCrossBandBox1.StartBand = Me.DetailTousSelectionBeneficiaireTousSelectionGroupe
        Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(0, 67)
        Me.XrCrossBandBox1.Width = 667
        '
        'XrCrossBandBox2
        '
        Me.XrCrossBandBox2.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox2.EndBand = Nothing
        Me.XrCrossBandBox2.EndPoint = New System.Drawing.Point(0, 0)
        Me.XrCrossBandBox2.Name = "XrCrossBandBox2"
        Me.XrCrossBandBox2.StartBand = Nothing
        Me.XrCrossBandBox2.StartPoint = New System.Drawing.Point(0, 65)
        Me.XrCrossBandBox2.Width = 6
        '
        'XrCrossBandBox3
        '
        Me.XrCrossBandBox3.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox3.BorderWidth = 1
        Me.XrCrossBandBox3.EndBand = Me.DetailTraitFinDetail2
        Me.XrCrossBandBox3.EndPoint = New System.Drawing.Point(0, 4)
        Me.XrCrossBandBox3.Name = "XrCrossBandBox3"
        Me.XrCrossBandBox3.StartBand = Me.DetailSelectionBeneficiaireTousSelectionGroupe
        Me.XrCrossBandBox3.StartPoint = New System.Drawing.Point(0, 58)
        Me.XrCrossBandBox3.Width = 667
        '
        'XrCrossBandBox4
        '
        Me.XrCrossBandBox4.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox4.BorderWidth = 1
        Me.XrCrossBandBox4.EndBand = Me.DetailTraitFinDetail4
        Me.XrCrossBandBox4.EndPoint = New System.Drawing.Point(0, 4)
        Me.XrCrossBandBox4.Name = "XrCrossBandBox4"
        Me.XrCrossBandBox4.StartBand = Me.DetailSelectionBeneficiaireSelectionGroupe
        Me.XrCrossBandBox4.StartPoint = New System.Drawing.Point(0, 50)
        Me.XrCrossBandBox4.Width = 667
        '
        'XrCrossBandBox5
        '
        Me.XrCrossBandBox5.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox5.BorderWidth = 1
        Me.XrCrossBandBox5.EndBand = Me.DetailTraitFinDetail3
        Me.XrCrossBandBox5.EndPoint = New System.Drawing.Point(0, 4)
        Me.XrCrossBandBox5.Name = "XrCrossBandBox5"
        Me.XrCrossBandBox5.StartBand = Me.DetailTousSelectionBeneficiaireSelectionGroupe
        Me.XrCrossBandBox5.StartPoint = New System.Drawing.Point(0, 67)
        Me.XrCrossBandBox5.Width = 667
        '
        'XrCrossBandBox6
        '
        Me.XrCrossBandBox6.BorderWidth = 1
        Me.XrCrossBandBox6.EndBand = Me.GroupHeaderSelectionBeneficiaireTousSelectionGroupe
        Me.XrCrossBandBox6.EndPoint = New System.Drawing.Point(0, 46)
        Me.XrCrossBandBox6.Name = "XrCrossBandBox6"
        Me.XrCrossBandBox6.StartBand = Me.GroupHeaderSelectionBeneficiaireTousSelectionGroupe
        Me.XrCrossBandBox6.StartPoint = New System.Drawing.Point(0, 25)
        Me.XrCrossBandBox6.Width = 667
        '
        'XrCrossBandBox7
        '
        Me.XrCrossBandBox7.BorderWidth = 1
        Me.XrCrossBandBox7.EndBand = Me.GroupHeaderTousSelectionBeneficiaireSelectionGroupe
        Me.XrCrossBandBox7.EndPoint = New System.Drawing.Point(0, 63)
        Me.XrCrossBandBox7.Name = "XrCrossBandBox7"
        Me.XrCrossBandBox7.StartBand = Me.GroupHeaderTousSelectionBeneficiaireSelectionGroupe
        Me.XrCrossBandBox7.StartPoint = New System.Drawing.Point(0, 25)
        Me.XrCrossBandBox7.Width = 667
        '
        'XrCrossBandBox8
        '
        Me.XrCrossBandBox8.BorderWidth = 1
        Me.XrCrossBandBox8.EndBand = Me.GroupHeaderTousSelectionBeneficiaireTousSelectionGroupe
        Me.XrCrossBandBox8.EndPoint = New System.Drawing.Point(0, 62)
        Me.XrCrossBandBox8.Name = "XrCrossBandBox8"
        Me.XrCrossBandBox8.StartBand = Me.GroupHeaderTousSelectionBeneficiaireTousSelectionGroupe
        Me.XrCrossBandBox8.StartPoint = New System.Drawing.Point(0, 25)
        Me.XrCrossBandBox8.Width = 667
        '
        'XrCrossBandBox9
        '
        Me.XrCrossBandBox9.BorderWidth = 1
        Me.XrCrossBandBox9.EndBand = Me.GroupHeaderSelectionBeneficiaireSelectionGroupe
        Me.XrCrossBandBox9.EndPoint = New System.Drawing.Point(0, 46)
        Me.XrCrossBandBox9.Name = "XrCrossBandBox9"
        Me.XrCrossBandBox9.StartBand = Me.GroupHeaderSelectionBeneficiaireSelectionGroupe
        Me.XrCrossBandBox9.StartPoint = New System.Drawing.Point(0, 25)
        Me.XrCrossBandBox9.Width = 667
        '
        'XrCrossBandBox10
        '
        Me.XrCrossBandBox10.BorderWidth = 1
        Me.XrCrossBandBox10.EndBand = Me.DetailSelectionBeneficiaireSelectionGroupe
        Me.XrCrossBandBox10.EndPoint = New System.Drawing.Point(0, 46)
        Me.XrCrossBandBox10.Name = "XrCrossBandBox10"
        Me.XrCrossBandBox10.StartBand = Me.DetailSelectionBeneficiaireSelectionGroupe
        Me.XrCrossBandBox10.StartPoint = New System.Drawing.Point(0, 25)
        Me.XrCrossBandBox10.Width = 667
        '
        'XrCrossBandBox11
        '
        Me.XrCrossBandBox11.BorderWidth = 1
        Me.XrCrossBandBox11.EndBand = Me.DetailTousSelectionBeneficiaireSelectionGroupe
        Me.XrCrossBandBox11.EndPoint = New System.Drawing.Point(0, 61)
        Me.XrCrossBandBox11.Name = "XrCrossBandBox11"
        Me.XrCrossBandBox11.StartBand = Me.DetailTousSelectionBeneficiaireSelectionGroupe
        Me.XrCrossBandBox11.StartPoint = New System.Drawing.Point(0, 25)
        Me.XrCrossBandBox11.Width = 667
        '
        'XrCrossBandBox12
        '
        Me.XrCrossBandBox12.BorderWidth = 1
        Me.XrCrossBandBox12.EndBand = Me.DetailSelectionBeneficiaireTousSelectionGroupe
        Me.XrCrossBandBox12.EndPoint = New System.Drawing.Point(0, 52)
        Me.XrCrossBandBox12.Name = "XrCrossBandBox12"
        Me.XrCrossBandBox12.StartBand = Me.DetailSelectionBeneficiaireTousSelectionGroupe
        Me.XrCrossBandBox12.StartPoint = New System.Drawing.Point(0, 31)
        Me.XrCrossBandBox12.Width = 667
        '
        'XrCrossBandBox13
        '
        Me.XrCrossBandBox13.BorderWidth = 1
        Me.XrCrossBandBox13.EndBand = Me.DetailTousSelectionBeneficiaireTousSelectionGroupe
        Me.XrCrossBandBox13.EndPoint = New System.Drawing.Point(0, 62)
        Me.XrCrossBandBox13.Name = "XrCrossBandBox13"
        Me.XrCrossBandBox13.StartBand = Me.DetailTousSelectionBeneficiaireTousSelectionGroupe
        Me.XrCrossBandBox13.StartPoint = New System.Drawing.Point(0, 25)
        Me.XrCrossBandBox13.Width = 667
        '
        'XR_VIR_EnCours
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageHeader, Me.PageFooter, Me.GroupHeaderSelection, Me.GroupHeaderTri, Me.DetailReportTousSelectionBeneficiaireTousSelectionGroupe, Me.DetailReportSelectionBeneficiaireTousSelectionGroupe, Me.DetailReportTousSelectionBeneficiaireSelectionGroupe, Me.DetailReportSelectionBeneficiaireSelectionGroupe, Me.GroupHeaderSelectionBeneficiaireSelectionGroupe, Me.GroupHeaderTousSelectionBeneficiaireSelectionGroupe, Me.GroupHeaderSelectionBeneficiaireTousSelectionGroupe, Me.GroupHeaderTousSelectionBeneficiaireTousSelectionGroupe, Me.GroupFooterTousSelectionBeneficiaireTousSelectionGroupe, Me.GroupFooterSelectionBeneficiaireTousSelectionGroupe, Me.GroupFooterTousSelectionBeneficiaireSelectionGroupe, Me.GroupFooterSelectionBeneficiaireSelectionGroupe})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox1, Me.XrCrossBandBox2, Me.XrCrossBandBox3, Me.XrCrossBandBox4, Me.XrCrossBandBox5, Me.XrCrossBandBox6, Me.XrCrossBandBox7, Me.XrCrossBandBox8, Me.XrCrossBandBox9, Me.XrCrossBandBox10, Me.XrCrossBandBox11, Me.XrCrossBandBox12, Me.XrCrossBandBox13})
        Me.Margins = New System.Drawing.Printing.Margins(80, 80, 80, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.Version = "9.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class
