Imports DevExpress.XtraReports.UI

Partial Class XR_SOC_SocietesComptes
    Inherits DevExpress.XtraReports.UI.XtraReport
#Region " Désigner Component Code "

    Private WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Private WithEvents lblBanque1 As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents lblTotal As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Private WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents XrPageInfo As DevExpress.XtraReports.UI.XRPageInfo
    Private WithEvents lblSiege_Value As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents lblAgence_Value As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents lblIntituleCompte_Value As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents lblRibIban_Value As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents lblFichierRemise_Value As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Private WithEvents lblFooterSeV2 As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents DetailReport As DevExpress.XtraReports.UI.DetailReportBand
    Public WithEvents Details As DevExpress.XtraReports.UI.DetailBand
    Private WithEvents GroupHeaderEntetes_Normal As DevExpress.XtraReports.UI.GroupHeaderBand
    Private WithEvents lblIntituleCompte As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents lblSiege As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents lblAgence As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents lblRibIban As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents lblFichierRemise As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents BoxEntetes_Normal As DevExpress.XtraReports.UI.XRControl
    Private WithEvents GroupHeaderBanque As DevExpress.XtraReports.UI.GroupHeaderBand
    Private WithEvents lblBanque1_Value As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents DetailsReport_Normal As DevExpress.XtraReports.UI.DetailReportBand
    Private WithEvents DetailComptes_Normal As DevExpress.XtraReports.UI.DetailBand
    Private WithEvents GroupHeaderEntetes_Devise As DevExpress.XtraReports.UI.GroupHeaderBand
    Private WithEvents lblPays As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents lblBic As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents lblIntituleCompteDevise As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents lblDevise As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents lblCompteDevise As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents lblBbanIban As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents lblFichierRemiseDevise As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents BoxEntetes_Devise As DevExpress.XtraReports.UI.XRControl
    Private WithEvents GroupHeader As DevExpress.XtraReports.UI.GroupHeaderBand
    Private WithEvents DetailsReport_Devise As DevExpress.XtraReports.UI.DetailReportBand
    Private WithEvents DetailComptes_Devise As DevExpress.XtraReports.UI.DetailBand
    Private WithEvents lblFichierRemiseDevise_Value As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents lblBbanIban_Value As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents lblDevise_Valeur As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents lblIntituleCompteDevise_Value As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents lblBic_Value As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents lblPays_Value As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents DetailReportInfoCompl_Devise As DevExpress.XtraReports.UI.DetailReportBand
    Private WithEvents DetailReportAdresse_Devise As DevExpress.XtraReports.UI.DetailBand
    Private WithEvents lblAdresseDevise_Value As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents GroupHeaderEntetes_RFT As DevExpress.XtraReports.UI.GroupHeaderBand
    Private WithEvents lblPaysRFT As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents lblBicRFT As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents lblCompteDonneurOrdre As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents lblDeviseRFT As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents lblBbanIbanRFT As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents lblFichierRemiseRFT As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents lblBanqueDebitee As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents lblComptesRFT As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents BoxEntetes_RFT As DevExpress.XtraReports.UI.XRControl
    Private WithEvents DetailsReport_RFT As DevExpress.XtraReports.UI.DetailReportBand
    Private WithEvents DetailComptes_RFT As DevExpress.XtraReports.UI.DetailBand
    Private WithEvents lblFichierRemiseRFT_Value As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents lblBbanIbanRFT_DonneurOrdre_Value As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents lblDeviseRFT_DonneurOrdre_Value As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents lblDeviseRFT_BanqueDebitee_Value As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents lblBanqueDebitee_Value As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents lblCompteDonneurOrdre_Value As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents lblBicRFT_DonneurOrdre_Value As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents lblBicRFT_BanqueDebitee_Value As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents lblPaysRFT_DonneurOrdre_Value As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents lblPaysRFT_BanqueDebitee_Value As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents lblOrdre As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents lblDebit As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents lblBbanIbanRFT_BanqueDebitee_Value As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents XrControl3 As DevExpress.XtraReports.UI.XRControl
    Private WithEvents GroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
    Private WithEvents GroupFooterSousTotal As DevExpress.XtraReports.UI.GroupFooterBand
    Private WithEvents lblSousTotal_Value As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents lblAdresse_Value As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents lblSiret_Value As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents lblSiret As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents lblSocNom As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents BoxTitle As DevExpress.XtraReports.UI.XRControl
    Private WithEvents XrPageBreak As DevExpress.XtraReports.UI.XRPageBreak
    Private WithEvents GroupHeaderTitle As DevExpress.XtraReports.UI.GroupHeaderBand
    Private WithEvents ReportFooter As DevExpress.XtraReports.UI.ReportFooterBand
    Private WithEvents DetailReportSautDePage As DevExpress.XtraReports.UI.DetailReportBand
    Private WithEvents BottomMargin As DevExpress.XtraReports.UI.DetailBand
    Private WithEvents DetailReportRecap As DevExpress.XtraReports.UI.DetailReportBand
    Private WithEvents DetailRecap As DevExpress.XtraReports.UI.DetailBand
    Private WithEvents lblTotal_Value As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents XrCrossBandBox2 As DevExpress.XtraReports.UI.XRCrossBandBox
    Private WithEvents XrCrossBandBox3 As DevExpress.XtraReports.UI.XRCrossBandBox
    Private WithEvents XrCrossBandBox As DevExpress.XtraReports.UI.XRCrossBandBox

    'REMARQUE : la procédure suivante est requise par le Concepteur de rapports
    'Elle peut être modifiée à l'aide du Concepteur de rapports.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.lblBanque1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTotal = New DevExpress.XtraReports.UI.XRLabel
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.XrPageInfo = New DevExpress.XtraReports.UI.XRPageInfo
        Me.lblSiege_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblAgence_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblIntituleCompte_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblRibIban_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblFichierRemise_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.lblFooterSeV2 = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailReport = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Details = New DevExpress.XtraReports.UI.DetailBand
        Me.GroupHeaderEntetes_Normal = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.lblIntituleCompte = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSiege = New DevExpress.XtraReports.UI.XRLabel
        Me.lblAgence = New DevExpress.XtraReports.UI.XRLabel
        Me.lblRibIban = New DevExpress.XtraReports.UI.XRLabel
        Me.lblFichierRemise = New DevExpress.XtraReports.UI.XRLabel
        Me.BoxEntetes_Normal = New DevExpress.XtraReports.UI.XRControl()
        Me.GroupHeaderBanque = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.lblBanque1_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailsReport_Normal = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailComptes_Normal = New DevExpress.XtraReports.UI.DetailBand
        Me.GroupHeaderEntetes_Devise = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.lblPays = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBic = New DevExpress.XtraReports.UI.XRLabel
        Me.lblIntituleCompteDevise = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDevise = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCompteDevise = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBbanIban = New DevExpress.XtraReports.UI.XRLabel
        Me.lblFichierRemiseDevise = New DevExpress.XtraReports.UI.XRLabel
        Me.BoxEntetes_Devise = New DevExpress.XtraReports.UI.XRControl()
        Me.GroupHeader = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.DetailsReport_Devise = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailComptes_Devise = New DevExpress.XtraReports.UI.DetailBand
        Me.lblFichierRemiseDevise_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBbanIban_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDevise_Valeur = New DevExpress.XtraReports.UI.XRLabel
        Me.lblIntituleCompteDevise_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBic_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblPays_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailReportInfoCompl_Devise = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailReportAdresse_Devise = New DevExpress.XtraReports.UI.DetailBand
        Me.lblAdresseDevise_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderEntetes_RFT = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.lblPaysRFT = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBicRFT = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCompteDonneurOrdre = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDeviseRFT = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBbanIbanRFT = New DevExpress.XtraReports.UI.XRLabel
        Me.lblFichierRemiseRFT = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBanqueDebitee = New DevExpress.XtraReports.UI.XRLabel
        Me.lblComptesRFT = New DevExpress.XtraReports.UI.XRLabel
        Me.BoxEntetes_RFT = New DevExpress.XtraReports.UI.XRControl()
        Me.DetailsReport_RFT = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailComptes_RFT = New DevExpress.XtraReports.UI.DetailBand
        Me.lblFichierRemiseRFT_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBbanIbanRFT_DonneurOrdre_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDeviseRFT_DonneurOrdre_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDeviseRFT_BanqueDebitee_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBanqueDebitee_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCompteDonneurOrdre_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBicRFT_DonneurOrdre_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBicRFT_BanqueDebitee_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblPaysRFT_DonneurOrdre_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblPaysRFT_BanqueDebitee_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblOrdre = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDebit = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBbanIbanRFT_BanqueDebitee_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.XrControl3 = New DevExpress.XtraReports.UI.XRControl()
        Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.GroupFooterSousTotal = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.lblSousTotal_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblAdresse_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSiret_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSiret = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSocNom = New DevExpress.XtraReports.UI.XRLabel
        Me.BoxTitle = New DevExpress.XtraReports.UI.XRControl()
        Me.XrPageBreak = New DevExpress.XtraReports.UI.XRPageBreak
        Me.GroupHeaderTitle = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand
        Me.DetailReportSautDePage = New DevExpress.XtraReports.UI.DetailReportBand
        Me.BottomMargin = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailReportRecap = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailRecap = New DevExpress.XtraReports.UI.DetailBand
        Me.lblTotal_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.XrCrossBandBox2 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.XrCrossBandBox3 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.XrCrossBandBox = New DevExpress.XtraReports.UI.XRCrossBandBox
        DirectCast(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Height = 0
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
        '
        'lblBanque1
        '
        Me.lblBanque1.BackColor = System.Drawing.Color.Transparent
        Me.lblBanque1.BorderColor = System.Drawing.Color.Black
        Me.lblBanque1.CanGrow = False
        Me.lblBanque1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblBanque1.ForeColor = System.Drawing.Color.Black
        Me.lblBanque1.Location = New System.Drawing.Point(0, 8)
        Me.lblBanque1.Name = "lblBanque1"
        Me.lblBanque1.Size = New System.Drawing.Size(50, 12)
        Me.lblBanque1.StylePriority.UseBackColor = False
        Me.lblBanque1.Text = "Banque :"
        Me.lblBanque1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblTotal
        '
        Me.lblTotal.BackColor = System.Drawing.Color.Transparent
        Me.lblTotal.BorderColor = System.Drawing.Color.Black
        Me.lblTotal.CanGrow = False
        Me.lblTotal.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblTotal.ForeColor = System.Drawing.Color.Black
        Me.lblTotal.Location = New System.Drawing.Point(0, 8)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(50, 13)
        Me.lblTotal.StylePriority.UseBackColor = False
        Me.lblTotal.Text = "TOTAL :"
        Me.lblTotal.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDate, Me.XrPageInfo})
        Me.PageHeader.Height = 25
        Me.PageHeader.Name = "PageHeader"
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
        'XrPageInfo
        '
        Me.XrPageInfo.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.XrPageInfo.Format = "Page {0} / {1}"
        Me.XrPageInfo.Location = New System.Drawing.Point(392, 0)
        Me.XrPageInfo.Name = "XrPageInfo"
        Me.XrPageInfo.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrPageInfo.Size = New System.Drawing.Size(333, 17)
        Me.XrPageInfo.StylePriority.UseFont = False
        Me.XrPageInfo.StylePriority.UseTextAlignment = False
        Me.XrPageInfo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblSiege_Value
        '
        Me.lblSiege_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblSiege_Value.BorderColor = System.Drawing.Color.Black
        Me.lblSiege_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblSiege_Value.ForeColor = System.Drawing.Color.Black
        Me.lblSiege_Value.Location = New System.Drawing.Point(8, 0)
        Me.lblSiege_Value.Name = "lblSiege_Value"
        Me.lblSiege_Value.Size = New System.Drawing.Size(117, 17)
        Me.lblSiege_Value.StylePriority.UseBackColor = False
        Me.lblSiege_Value.Text = "DOS_SIEGE"
        Me.lblSiege_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblAgence_Value
        '
        Me.lblAgence_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblAgence_Value.BorderColor = System.Drawing.Color.Black
        Me.lblAgence_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblAgence_Value.ForeColor = System.Drawing.Color.Black
        Me.lblAgence_Value.Location = New System.Drawing.Point(125, 0)
        Me.lblAgence_Value.Name = "lblAgence_Value"
        Me.lblAgence_Value.Size = New System.Drawing.Size(133, 17)
        Me.lblAgence_Value.StylePriority.UseBackColor = False
        Me.lblAgence_Value.Text = "DOS_AGENCE"
        Me.lblAgence_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblIntituleCompte_Value
        '
        Me.lblIntituleCompte_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblIntituleCompte_Value.BorderColor = System.Drawing.Color.Black
        Me.lblIntituleCompte_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblIntituleCompte_Value.ForeColor = System.Drawing.Color.Black
        Me.lblIntituleCompte_Value.Location = New System.Drawing.Point(258, 0)
        Me.lblIntituleCompte_Value.Name = "lblIntituleCompte_Value"
        Me.lblIntituleCompte_Value.Size = New System.Drawing.Size(142, 17)
        Me.lblIntituleCompte_Value.StylePriority.UseBackColor = False
        Me.lblIntituleCompte_Value.Text = "DOS_INTITULE"
        Me.lblIntituleCompte_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblRibIban_Value
        '
        Me.lblRibIban_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblRibIban_Value.BorderColor = System.Drawing.Color.Black
        Me.lblRibIban_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblRibIban_Value.ForeColor = System.Drawing.Color.Black
        Me.lblRibIban_Value.Location = New System.Drawing.Point(400, 0)
        Me.lblRibIban_Value.Name = "lblRibIban_Value"
        Me.lblRibIban_Value.Size = New System.Drawing.Size(142, 17)
        Me.lblRibIban_Value.StylePriority.UseBackColor = False
        Me.lblRibIban_Value.Text = "DOS_RIB_DOS_IBAN"
        Me.lblRibIban_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblFichierRemise_Value
        '
        Me.lblFichierRemise_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblFichierRemise_Value.BorderColor = System.Drawing.Color.Black
        Me.lblFichierRemise_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblFichierRemise_Value.ForeColor = System.Drawing.Color.Black
        Me.lblFichierRemise_Value.Location = New System.Drawing.Point(542, 0)
        Me.lblFichierRemise_Value.Name = "lblFichierRemise_Value"
        Me.lblFichierRemise_Value.Size = New System.Drawing.Size(183, 17)
        Me.lblFichierRemise_Value.StylePriority.UseBackColor = False
        Me.lblFichierRemise_Value.Text = "DOS_NOMFIC"
        Me.lblFichierRemise_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblFooterSeV2})
        Me.PageFooter.Height = 34
        Me.PageFooter.Name = "PageFooter"
        '
        'lblFooterSeV2
        '
        Me.lblFooterSeV2.BackColor = System.Drawing.Color.Transparent
        Me.lblFooterSeV2.BorderColor = System.Drawing.Color.Black
        Me.lblFooterSeV2.CanGrow = False
        Me.lblFooterSeV2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblFooterSeV2.ForeColor = System.Drawing.Color.Black
        Me.lblFooterSeV2.Location = New System.Drawing.Point(0, 17)
        Me.lblFooterSeV2.Name = "lblFooterSeV2"
        Me.lblFooterSeV2.Size = New System.Drawing.Size(725, 17)
        Me.lblFooterSeV2.StylePriority.UseBackColor = False
        Me.lblFooterSeV2.Text = "TURBO Suite Entreprise v2"
        Me.lblFooterSeV2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'DetailReport
        '
        Me.DetailReport.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Details, Me.GroupHeaderEntetes_Normal, Me.GroupHeaderBanque, Me.DetailsReport_Normal, Me.GroupHeaderEntetes_Devise, Me.GroupHeader, Me.DetailsReport_Devise, Me.GroupHeaderEntetes_RFT, Me.DetailsReport_RFT, Me.GroupFooter, Me.GroupFooterSousTotal})
        Me.DetailReport.Level = 0
        Me.DetailReport.Name = "DetailReport"
        '
        'Details
        '
        Me.Details.Height = 0
        Me.Details.KeepTogether = True
        Me.Details.Name = "Details"
        '
        'GroupHeaderEntetes_Normal
        '
        Me.GroupHeaderEntetes_Normal.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblIntituleCompte, Me.lblSiege, Me.lblAgence, Me.lblRibIban, Me.lblFichierRemise, Me.BoxEntetes_Normal})
        Me.GroupHeaderEntetes_Normal.Height = 20
        Me.GroupHeaderEntetes_Normal.Level = 3
        Me.GroupHeaderEntetes_Normal.Name = "GroupHeaderEntetes_Normal"
        Me.GroupHeaderEntetes_Normal.RepeatEveryPage = True
        '
        'lblIntituleCompte
        '
        Me.lblIntituleCompte.BackColor = System.Drawing.Color.Transparent
        Me.lblIntituleCompte.BorderColor = System.Drawing.Color.Black
        Me.lblIntituleCompte.CanGrow = False
        Me.lblIntituleCompte.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblIntituleCompte.ForeColor = System.Drawing.Color.Black
        Me.lblIntituleCompte.Location = New System.Drawing.Point(258, 0)
        Me.lblIntituleCompte.Name = "lblIntituleCompte"
        Me.lblIntituleCompte.Size = New System.Drawing.Size(142, 17)
        Me.lblIntituleCompte.StylePriority.UseBackColor = False
        Me.lblIntituleCompte.Text = "Intitulé du compte"
        Me.lblIntituleCompte.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSiege
        '
        Me.lblSiege.BackColor = System.Drawing.Color.Transparent
        Me.lblSiege.BorderColor = System.Drawing.Color.Black
        Me.lblSiege.CanGrow = False
        Me.lblSiege.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblSiege.ForeColor = System.Drawing.Color.Black
        Me.lblSiege.Location = New System.Drawing.Point(8, 0)
        Me.lblSiege.Name = "lblSiege"
        Me.lblSiege.Size = New System.Drawing.Size(117, 17)
        Me.lblSiege.StylePriority.UseBackColor = False
        Me.lblSiege.Text = "Siège"
        Me.lblSiege.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblAgence
        '
        Me.lblAgence.BackColor = System.Drawing.Color.Transparent
        Me.lblAgence.BorderColor = System.Drawing.Color.Black
        Me.lblAgence.CanGrow = False
        Me.lblAgence.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblAgence.ForeColor = System.Drawing.Color.Black
        Me.lblAgence.Location = New System.Drawing.Point(125, 0)
        Me.lblAgence.Name = "lblAgence"
        Me.lblAgence.Size = New System.Drawing.Size(133, 17)
        Me.lblAgence.StylePriority.UseBackColor = False
        Me.lblAgence.Text = "Agence"
        Me.lblAgence.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblRibIban
        '
        Me.lblRibIban.BackColor = System.Drawing.Color.Transparent
        Me.lblRibIban.BorderColor = System.Drawing.Color.Black
        Me.lblRibIban.CanGrow = False
        Me.lblRibIban.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblRibIban.ForeColor = System.Drawing.Color.Black
        Me.lblRibIban.Location = New System.Drawing.Point(400, 0)
        Me.lblRibIban.Name = "lblRibIban"
        Me.lblRibIban.Size = New System.Drawing.Size(142, 17)
        Me.lblRibIban.StylePriority.UseBackColor = False
        Me.lblRibIban.Text = "RIB / IBAN"
        Me.lblRibIban.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblFichierRemise
        '
        Me.lblFichierRemise.BackColor = System.Drawing.Color.Transparent
        Me.lblFichierRemise.BorderColor = System.Drawing.Color.Black
        Me.lblFichierRemise.CanGrow = False
        Me.lblFichierRemise.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblFichierRemise.ForeColor = System.Drawing.Color.Black
        Me.lblFichierRemise.Location = New System.Drawing.Point(542, 0)
        Me.lblFichierRemise.Name = "lblFichierRemise"
        Me.lblFichierRemise.Size = New System.Drawing.Size(183, 17)
        Me.lblFichierRemise.StylePriority.UseBackColor = False
        Me.lblFichierRemise.Text = "Fichier de remise"
        Me.lblFichierRemise.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'BoxEntetes_Normal
        '
        Me.BoxEntetes_Normal.BackColor = System.Drawing.Color.Transparent
        Me.BoxEntetes_Normal.BorderColor = System.Drawing.Color.Black
        Me.BoxEntetes_Normal.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.BoxEntetes_Normal.Location = New System.Drawing.Point(0, 0)
        Me.BoxEntetes_Normal.Name = "BoxEntetes_Normal"
        Me.BoxEntetes_Normal.Size = New System.Drawing.Size(725, 17)
        Me.BoxEntetes_Normal.StylePriority.UseBackColor = False
        Me.BoxEntetes_Normal.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderBanque
        '
        Me.GroupHeaderBanque.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblBanque1, Me.lblBanque1_Value})
        Me.GroupHeaderBanque.Height = 27
        Me.GroupHeaderBanque.Level = 4
        Me.GroupHeaderBanque.Name = "GroupHeaderBanque"
        '
        'lblBanque1_Value
        '
        Me.lblBanque1_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblBanque1_Value.BorderColor = System.Drawing.Color.Black
        Me.lblBanque1_Value.CanGrow = False
        Me.lblBanque1_Value.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblBanque1_Value.ForeColor = System.Drawing.Color.Black
        Me.lblBanque1_Value.Location = New System.Drawing.Point(58, 8)
        Me.lblBanque1_Value.Name = "lblBanque1_Value"
        Me.lblBanque1_Value.Size = New System.Drawing.Size(667, 13)
        Me.lblBanque1_Value.StylePriority.UseBackColor = False
        Me.lblBanque1_Value.Text = "BANQUE"
        Me.lblBanque1_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'DetailsReport_Normal
        '
        Me.DetailsReport_Normal.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailComptes_Normal})
        Me.DetailsReport_Normal.Level = 0
        Me.DetailsReport_Normal.Name = "DetailsReport_Normal"
        '
        'DetailComptes_Normal
        '
        Me.DetailComptes_Normal.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblSiege_Value, Me.lblFichierRemise_Value, Me.lblAgence_Value, Me.lblIntituleCompte_Value, Me.lblRibIban_Value})
        Me.DetailComptes_Normal.Height = 17
        Me.DetailComptes_Normal.Name = "DetailComptes_Normal"
        '
        'GroupHeaderEntetes_Devise
        '
        Me.GroupHeaderEntetes_Devise.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblPays, Me.lblBic, Me.lblIntituleCompteDevise, Me.lblDevise, Me.lblCompteDevise, Me.lblBbanIban, Me.lblFichierRemiseDevise, Me.BoxEntetes_Devise})
        Me.GroupHeaderEntetes_Devise.Height = 36
        Me.GroupHeaderEntetes_Devise.Level = 2
        Me.GroupHeaderEntetes_Devise.Name = "GroupHeaderEntetes_Devise"
        Me.GroupHeaderEntetes_Devise.RepeatEveryPage = True
        '
        'lblPays
        '
        Me.lblPays.BackColor = System.Drawing.Color.Transparent
        Me.lblPays.BorderColor = System.Drawing.Color.Black
        Me.lblPays.CanGrow = False
        Me.lblPays.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblPays.ForeColor = System.Drawing.Color.Black
        Me.lblPays.Location = New System.Drawing.Point(8, 17)
        Me.lblPays.Name = "lblPays"
        Me.lblPays.Size = New System.Drawing.Size(42, 17)
        Me.lblPays.StylePriority.UseBackColor = False
        Me.lblPays.Text = "Pays"
        Me.lblPays.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBic
        '
        Me.lblBic.BackColor = System.Drawing.Color.Transparent
        Me.lblBic.BorderColor = System.Drawing.Color.Black
        Me.lblBic.CanGrow = False
        Me.lblBic.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBic.ForeColor = System.Drawing.Color.Black
        Me.lblBic.Location = New System.Drawing.Point(58, 17)
        Me.lblBic.Name = "lblBic"
        Me.lblBic.Size = New System.Drawing.Size(100, 17)
        Me.lblBic.StylePriority.UseBackColor = False
        Me.lblBic.Text = "code BIC / Adresse"
        Me.lblBic.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblIntituleCompteDevise
        '
        Me.lblIntituleCompteDevise.BackColor = System.Drawing.Color.Transparent
        Me.lblIntituleCompteDevise.BorderColor = System.Drawing.Color.Black
        Me.lblIntituleCompteDevise.CanGrow = False
        Me.lblIntituleCompteDevise.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblIntituleCompteDevise.ForeColor = System.Drawing.Color.Black
        Me.lblIntituleCompteDevise.Location = New System.Drawing.Point(158, 17)
        Me.lblIntituleCompteDevise.Name = "lblIntituleCompteDevise"
        Me.lblIntituleCompteDevise.Size = New System.Drawing.Size(150, 17)
        Me.lblIntituleCompteDevise.StylePriority.UseBackColor = False
        Me.lblIntituleCompteDevise.Text = "Intitulé du compte"
        Me.lblIntituleCompteDevise.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDevise
        '
        Me.lblDevise.BackColor = System.Drawing.Color.Transparent
        Me.lblDevise.BorderColor = System.Drawing.Color.Black
        Me.lblDevise.CanGrow = False
        Me.lblDevise.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDevise.ForeColor = System.Drawing.Color.Black
        Me.lblDevise.Location = New System.Drawing.Point(308, 17)
        Me.lblDevise.Name = "lblDevise"
        Me.lblDevise.Size = New System.Drawing.Size(33, 17)
        Me.lblDevise.StylePriority.UseBackColor = False
        Me.lblDevise.Text = "Devise"
        Me.lblDevise.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCompteDevise
        '
        Me.lblCompteDevise.BackColor = System.Drawing.Color.Transparent
        Me.lblCompteDevise.BorderColor = System.Drawing.Color.Black
        Me.lblCompteDevise.CanGrow = False
        Me.lblCompteDevise.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.lblCompteDevise.ForeColor = System.Drawing.Color.Black
        Me.lblCompteDevise.Location = New System.Drawing.Point(0, 0)
        Me.lblCompteDevise.Name = "lblCompteDevise"
        Me.lblCompteDevise.Size = New System.Drawing.Size(725, 12)
        Me.lblCompteDevise.StylePriority.UseBackColor = False
        Me.lblCompteDevise.Text = "Comptes en devises"
        Me.lblCompteDevise.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBbanIban
        '
        Me.lblBbanIban.BackColor = System.Drawing.Color.Transparent
        Me.lblBbanIban.BorderColor = System.Drawing.Color.Black
        Me.lblBbanIban.CanGrow = False
        Me.lblBbanIban.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBbanIban.ForeColor = System.Drawing.Color.Black
        Me.lblBbanIban.Location = New System.Drawing.Point(342, 17)
        Me.lblBbanIban.Name = "lblBbanIban"
        Me.lblBbanIban.Size = New System.Drawing.Size(200, 17)
        Me.lblBbanIban.StylePriority.UseBackColor = False
        Me.lblBbanIban.Text = "BBAN / IBAN"
        Me.lblBbanIban.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblFichierRemiseDevise
        '
        Me.lblFichierRemiseDevise.BackColor = System.Drawing.Color.Transparent
        Me.lblFichierRemiseDevise.BorderColor = System.Drawing.Color.Black
        Me.lblFichierRemiseDevise.CanGrow = False
        Me.lblFichierRemiseDevise.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblFichierRemiseDevise.ForeColor = System.Drawing.Color.Black
        Me.lblFichierRemiseDevise.Location = New System.Drawing.Point(542, 17)
        Me.lblFichierRemiseDevise.Name = "lblFichierRemiseDevise"
        Me.lblFichierRemiseDevise.Size = New System.Drawing.Size(183, 17)
        Me.lblFichierRemiseDevise.StylePriority.UseBackColor = False
        Me.lblFichierRemiseDevise.Text = "Fichier de remise"
        Me.lblFichierRemiseDevise.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'BoxEntetes_Devise
        '
        Me.BoxEntetes_Devise.BackColor = System.Drawing.Color.Transparent
        Me.BoxEntetes_Devise.BorderColor = System.Drawing.Color.Black
        Me.BoxEntetes_Devise.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.BoxEntetes_Devise.Location = New System.Drawing.Point(0, 17)
        Me.BoxEntetes_Devise.Name = "BoxEntetes_Devise"
        Me.BoxEntetes_Devise.Size = New System.Drawing.Size(725, 17)
        Me.BoxEntetes_Devise.StylePriority.UseBackColor = False
        Me.BoxEntetes_Devise.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeader
        '
        Me.GroupHeader.Height = 8
        Me.GroupHeader.Name = "GroupHeader"
        Me.GroupHeader.RepeatEveryPage = True
        '
        'DetailsReport_Devise
        '
        Me.DetailsReport_Devise.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailComptes_Devise, Me.DetailReportInfoCompl_Devise})
        Me.DetailsReport_Devise.Level = 1
        Me.DetailsReport_Devise.Name = "DetailsReport_Devise"
        '
        'DetailComptes_Devise
        '
        Me.DetailComptes_Devise.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblFichierRemiseDevise_Value, Me.lblBbanIban_Value, Me.lblDevise_Valeur, Me.lblIntituleCompteDevise_Value, Me.lblBic_Value, Me.lblPays_Value})
        Me.DetailComptes_Devise.Height = 17
        Me.DetailComptes_Devise.Name = "DetailComptes_Devise"
        '
        'lblFichierRemiseDevise_Value
        '
        Me.lblFichierRemiseDevise_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblFichierRemiseDevise_Value.BorderColor = System.Drawing.Color.Black
        Me.lblFichierRemiseDevise_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblFichierRemiseDevise_Value.ForeColor = System.Drawing.Color.Black
        Me.lblFichierRemiseDevise_Value.Location = New System.Drawing.Point(542, 0)
        Me.lblFichierRemiseDevise_Value.Name = "lblFichierRemiseDevise_Value"
        Me.lblFichierRemiseDevise_Value.Size = New System.Drawing.Size(183, 17)
        Me.lblFichierRemiseDevise_Value.StylePriority.UseBackColor = False
        Me.lblFichierRemiseDevise_Value.Text = "DOS_NOMFIC"
        Me.lblFichierRemiseDevise_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBbanIban_Value
        '
        Me.lblBbanIban_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblBbanIban_Value.BorderColor = System.Drawing.Color.Black
        Me.lblBbanIban_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBbanIban_Value.ForeColor = System.Drawing.Color.Black
        Me.lblBbanIban_Value.Location = New System.Drawing.Point(342, 0)
        Me.lblBbanIban_Value.Name = "lblBbanIban_Value"
        Me.lblBbanIban_Value.Size = New System.Drawing.Size(200, 17)
        Me.lblBbanIban_Value.StylePriority.UseBackColor = False
        Me.lblBbanIban_Value.Text = "DOS_RIB_DOS_IBAN"
        Me.lblBbanIban_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDevise_Valeur
        '
        Me.lblDevise_Valeur.BackColor = System.Drawing.Color.Transparent
        Me.lblDevise_Valeur.BorderColor = System.Drawing.Color.Black
        Me.lblDevise_Valeur.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDevise_Valeur.ForeColor = System.Drawing.Color.Black
        Me.lblDevise_Valeur.Location = New System.Drawing.Point(308, 0)
        Me.lblDevise_Valeur.Name = "lblDevise_Valeur"
        Me.lblDevise_Valeur.Size = New System.Drawing.Size(33, 17)
        Me.lblDevise_Valeur.StylePriority.UseBackColor = False
        Me.lblDevise_Valeur.Text = "DOS_DEVISE"
        Me.lblDevise_Valeur.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblIntituleCompteDevise_Value
        '
        Me.lblIntituleCompteDevise_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblIntituleCompteDevise_Value.BorderColor = System.Drawing.Color.Black
        Me.lblIntituleCompteDevise_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblIntituleCompteDevise_Value.ForeColor = System.Drawing.Color.Black
        Me.lblIntituleCompteDevise_Value.Location = New System.Drawing.Point(158, 0)
        Me.lblIntituleCompteDevise_Value.Name = "lblIntituleCompteDevise_Value"
        Me.lblIntituleCompteDevise_Value.Size = New System.Drawing.Size(150, 17)
        Me.lblIntituleCompteDevise_Value.StylePriority.UseBackColor = False
        Me.lblIntituleCompteDevise_Value.Text = "DOS_INTITULE"
        Me.lblIntituleCompteDevise_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBic_Value
        '
        Me.lblBic_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblBic_Value.BorderColor = System.Drawing.Color.Black
        Me.lblBic_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBic_Value.ForeColor = System.Drawing.Color.Black
        Me.lblBic_Value.Location = New System.Drawing.Point(58, 0)
        Me.lblBic_Value.Name = "lblBic_Value"
        Me.lblBic_Value.Size = New System.Drawing.Size(100, 17)
        Me.lblBic_Value.StylePriority.UseBackColor = False
        Me.lblBic_Value.Text = "DOS_BIC"
        Me.lblBic_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblPays_Value
        '
        Me.lblPays_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblPays_Value.BorderColor = System.Drawing.Color.Black
        Me.lblPays_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblPays_Value.ForeColor = System.Drawing.Color.Black
        Me.lblPays_Value.Location = New System.Drawing.Point(8, 0)
        Me.lblPays_Value.Name = "lblPays_Value"
        Me.lblPays_Value.Size = New System.Drawing.Size(33, 17)
        Me.lblPays_Value.StylePriority.UseBackColor = False
        Me.lblPays_Value.Text = "DOS_CODEPAYS"
        Me.lblPays_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'DetailReportInfoCompl_Devise
        '
        Me.DetailReportInfoCompl_Devise.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailReportAdresse_Devise})
        Me.DetailReportInfoCompl_Devise.Level = 0
        Me.DetailReportInfoCompl_Devise.Name = "DetailReportInfoCompl_Devise"
        '
        'DetailReportAdresse_Devise
        '
        Me.DetailReportAdresse_Devise.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblAdresseDevise_Value})
        Me.DetailReportAdresse_Devise.Height = 17
        Me.DetailReportAdresse_Devise.Name = "DetailReportAdresse_Devise"
        '
        'lblAdresseDevise_Value
        '
        Me.lblAdresseDevise_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblAdresseDevise_Value.BorderColor = System.Drawing.Color.Black
        Me.lblAdresseDevise_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblAdresseDevise_Value.ForeColor = System.Drawing.Color.Black
        Me.lblAdresseDevise_Value.Location = New System.Drawing.Point(8, 0)
        Me.lblAdresseDevise_Value.Name = "lblAdresseDevise_Value"
        Me.lblAdresseDevise_Value.Size = New System.Drawing.Size(708, 17)
        Me.lblAdresseDevise_Value.StylePriority.UseBackColor = False
        Me.lblAdresseDevise_Value.Text = "DOS_AD1_DOS_AD2_DOS_AD3"
        Me.lblAdresseDevise_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderEntetes_RFT
        '
        Me.GroupHeaderEntetes_RFT.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblPaysRFT, Me.lblBicRFT, Me.lblCompteDonneurOrdre, Me.lblDeviseRFT, Me.lblBbanIbanRFT, Me.lblFichierRemiseRFT, Me.lblBanqueDebitee, Me.lblComptesRFT, Me.BoxEntetes_RFT})
        Me.GroupHeaderEntetes_RFT.Height = 52
        Me.GroupHeaderEntetes_RFT.Level = 1
        Me.GroupHeaderEntetes_RFT.Name = "GroupHeaderEntetes_RFT"
        Me.GroupHeaderEntetes_RFT.RepeatEveryPage = True
        '
        'lblPaysRFT
        '
        Me.lblPaysRFT.BackColor = System.Drawing.Color.Transparent
        Me.lblPaysRFT.BorderColor = System.Drawing.Color.Black
        Me.lblPaysRFT.CanGrow = False
        Me.lblPaysRFT.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblPaysRFT.ForeColor = System.Drawing.Color.Black
        Me.lblPaysRFT.Location = New System.Drawing.Point(33, 17)
        Me.lblPaysRFT.Name = "lblPaysRFT"
        Me.lblPaysRFT.Size = New System.Drawing.Size(25, 17)
        Me.lblPaysRFT.StylePriority.UseBackColor = False
        Me.lblPaysRFT.Text = "Pays"
        Me.lblPaysRFT.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBicRFT
        '
        Me.lblBicRFT.BackColor = System.Drawing.Color.Transparent
        Me.lblBicRFT.BorderColor = System.Drawing.Color.Black
        Me.lblBicRFT.CanGrow = False
        Me.lblBicRFT.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBicRFT.ForeColor = System.Drawing.Color.Black
        Me.lblBicRFT.Location = New System.Drawing.Point(58, 17)
        Me.lblBicRFT.Name = "lblBicRFT"
        Me.lblBicRFT.Size = New System.Drawing.Size(92, 17)
        Me.lblBicRFT.StylePriority.UseBackColor = False
        Me.lblBicRFT.Text = "code BIC"
        Me.lblBicRFT.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCompteDonneurOrdre
        '
        Me.lblCompteDonneurOrdre.BackColor = System.Drawing.Color.Transparent
        Me.lblCompteDonneurOrdre.BorderColor = System.Drawing.Color.Black
        Me.lblCompteDonneurOrdre.CanGrow = False
        Me.lblCompteDonneurOrdre.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblCompteDonneurOrdre.ForeColor = System.Drawing.Color.Black
        Me.lblCompteDonneurOrdre.Location = New System.Drawing.Point(150, 17)
        Me.lblCompteDonneurOrdre.Name = "lblCompteDonneurOrdre"
        Me.lblCompteDonneurOrdre.Size = New System.Drawing.Size(167, 17)
        Me.lblCompteDonneurOrdre.StylePriority.UseBackColor = False
        Me.lblCompteDonneurOrdre.Text = "Compte donneur d'ordre"
        Me.lblCompteDonneurOrdre.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDeviseRFT
        '
        Me.lblDeviseRFT.BackColor = System.Drawing.Color.Transparent
        Me.lblDeviseRFT.BorderColor = System.Drawing.Color.Black
        Me.lblDeviseRFT.CanGrow = False
        Me.lblDeviseRFT.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDeviseRFT.ForeColor = System.Drawing.Color.Black
        Me.lblDeviseRFT.Location = New System.Drawing.Point(317, 17)
        Me.lblDeviseRFT.Name = "lblDeviseRFT"
        Me.lblDeviseRFT.Size = New System.Drawing.Size(33, 17)
        Me.lblDeviseRFT.StylePriority.UseBackColor = False
        Me.lblDeviseRFT.Text = "Devise"
        Me.lblDeviseRFT.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBbanIbanRFT
        '
        Me.lblBbanIbanRFT.BackColor = System.Drawing.Color.Transparent
        Me.lblBbanIbanRFT.BorderColor = System.Drawing.Color.Black
        Me.lblBbanIbanRFT.CanGrow = False
        Me.lblBbanIbanRFT.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBbanIbanRFT.ForeColor = System.Drawing.Color.Black
        Me.lblBbanIbanRFT.Location = New System.Drawing.Point(350, 17)
        Me.lblBbanIbanRFT.Name = "lblBbanIbanRFT"
        Me.lblBbanIbanRFT.Size = New System.Drawing.Size(192, 17)
        Me.lblBbanIbanRFT.StylePriority.UseBackColor = False
        Me.lblBbanIbanRFT.Text = "BBAN / IBAN"
        Me.lblBbanIbanRFT.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblFichierRemiseRFT
        '
        Me.lblFichierRemiseRFT.BackColor = System.Drawing.Color.Transparent
        Me.lblFichierRemiseRFT.BorderColor = System.Drawing.Color.Black
        Me.lblFichierRemiseRFT.CanGrow = False
        Me.lblFichierRemiseRFT.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblFichierRemiseRFT.ForeColor = System.Drawing.Color.Black
        Me.lblFichierRemiseRFT.Location = New System.Drawing.Point(542, 17)
        Me.lblFichierRemiseRFT.Name = "lblFichierRemiseRFT"
        Me.lblFichierRemiseRFT.Size = New System.Drawing.Size(183, 17)
        Me.lblFichierRemiseRFT.StylePriority.UseBackColor = False
        Me.lblFichierRemiseRFT.Text = "Fichier de remise"
        Me.lblFichierRemiseRFT.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBanqueDebitee
        '
        Me.lblBanqueDebitee.BackColor = System.Drawing.Color.Transparent
        Me.lblBanqueDebitee.BorderColor = System.Drawing.Color.Black
        Me.lblBanqueDebitee.CanGrow = False
        Me.lblBanqueDebitee.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBanqueDebitee.ForeColor = System.Drawing.Color.Black
        Me.lblBanqueDebitee.Location = New System.Drawing.Point(150, 33)
        Me.lblBanqueDebitee.Name = "lblBanqueDebitee"
        Me.lblBanqueDebitee.Size = New System.Drawing.Size(167, 17)
        Me.lblBanqueDebitee.StylePriority.UseBackColor = False
        Me.lblBanqueDebitee.Text = "Banque à débiter"
        Me.lblBanqueDebitee.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblComptesRFT
        '
        Me.lblComptesRFT.BackColor = System.Drawing.Color.Transparent
        Me.lblComptesRFT.BorderColor = System.Drawing.Color.Black
        Me.lblComptesRFT.CanGrow = False
        Me.lblComptesRFT.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.lblComptesRFT.ForeColor = System.Drawing.Color.Black
        Me.lblComptesRFT.Location = New System.Drawing.Point(0, 0)
        Me.lblComptesRFT.Name = "lblComptesRFT"
        Me.lblComptesRFT.Size = New System.Drawing.Size(725, 12)
        Me.lblComptesRFT.StylePriority.UseBackColor = False
        Me.lblComptesRFT.Text = "Comptes emetteurs RFT "
        Me.lblComptesRFT.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'BoxEntetes_RFT
        '
        Me.BoxEntetes_RFT.BackColor = System.Drawing.Color.Transparent
        Me.BoxEntetes_RFT.BorderColor = System.Drawing.Color.Black
        Me.BoxEntetes_RFT.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.BoxEntetes_RFT.Location = New System.Drawing.Point(0, 17)
        Me.BoxEntetes_RFT.Name = "BoxEntetes_RFT"
        Me.BoxEntetes_RFT.Size = New System.Drawing.Size(725, 33)
        Me.BoxEntetes_RFT.StylePriority.UseBackColor = False
        Me.BoxEntetes_RFT.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'DetailsReport_RFT
        '
        Me.DetailsReport_RFT.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailComptes_RFT})
        Me.DetailsReport_RFT.Level = 2
        Me.DetailsReport_RFT.Name = "DetailsReport_RFT"
        '
        'DetailComptes_RFT
        '
        Me.DetailComptes_RFT.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblFichierRemiseRFT_Value, Me.lblBbanIbanRFT_DonneurOrdre_Value, Me.lblDeviseRFT_DonneurOrdre_Value, Me.lblDeviseRFT_BanqueDebitee_Value, Me.lblBanqueDebitee_Value, Me.lblCompteDonneurOrdre_Value, Me.lblBicRFT_DonneurOrdre_Value, Me.lblBicRFT_BanqueDebitee_Value, Me.lblPaysRFT_DonneurOrdre_Value, Me.lblPaysRFT_BanqueDebitee_Value, Me.lblOrdre, Me.lblDebit, Me.lblBbanIbanRFT_BanqueDebitee_Value, Me.XrControl3})
        Me.DetailComptes_RFT.Height = 41
        Me.DetailComptes_RFT.Name = "DetailComptes_RFT"
        '
        'lblFichierRemiseRFT_Value
        '
        Me.lblFichierRemiseRFT_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblFichierRemiseRFT_Value.BorderColor = System.Drawing.Color.Black
        Me.lblFichierRemiseRFT_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblFichierRemiseRFT_Value.ForeColor = System.Drawing.Color.Black
        Me.lblFichierRemiseRFT_Value.Location = New System.Drawing.Point(542, 0)
        Me.lblFichierRemiseRFT_Value.Name = "lblFichierRemiseRFT_Value"
        Me.lblFichierRemiseRFT_Value.Size = New System.Drawing.Size(183, 17)
        Me.lblFichierRemiseRFT_Value.StylePriority.UseBackColor = False
        Me.lblFichierRemiseRFT_Value.Text = "DOS_NOMFIC"
        Me.lblFichierRemiseRFT_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBbanIbanRFT_DonneurOrdre_Value
        '
        Me.lblBbanIbanRFT_DonneurOrdre_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblBbanIbanRFT_DonneurOrdre_Value.BorderColor = System.Drawing.Color.Black
        Me.lblBbanIbanRFT_DonneurOrdre_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBbanIbanRFT_DonneurOrdre_Value.ForeColor = System.Drawing.Color.Black
        Me.lblBbanIbanRFT_DonneurOrdre_Value.Location = New System.Drawing.Point(350, 0)
        Me.lblBbanIbanRFT_DonneurOrdre_Value.Name = "lblBbanIbanRFT_DonneurOrdre_Value"
        Me.lblBbanIbanRFT_DonneurOrdre_Value.Size = New System.Drawing.Size(192, 17)
        Me.lblBbanIbanRFT_DonneurOrdre_Value.StylePriority.UseBackColor = False
        Me.lblBbanIbanRFT_DonneurOrdre_Value.Text = "DOS_RIB_DOS_IBAN"
        Me.lblBbanIbanRFT_DonneurOrdre_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDeviseRFT_DonneurOrdre_Value
        '
        Me.lblDeviseRFT_DonneurOrdre_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblDeviseRFT_DonneurOrdre_Value.BorderColor = System.Drawing.Color.Black
        Me.lblDeviseRFT_DonneurOrdre_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDeviseRFT_DonneurOrdre_Value.ForeColor = System.Drawing.Color.Black
        Me.lblDeviseRFT_DonneurOrdre_Value.Location = New System.Drawing.Point(317, 0)
        Me.lblDeviseRFT_DonneurOrdre_Value.Name = "lblDeviseRFT_DonneurOrdre_Value"
        Me.lblDeviseRFT_DonneurOrdre_Value.Size = New System.Drawing.Size(33, 17)
        Me.lblDeviseRFT_DonneurOrdre_Value.StylePriority.UseBackColor = False
        Me.lblDeviseRFT_DonneurOrdre_Value.Text = "DOS_DEVISE"
        Me.lblDeviseRFT_DonneurOrdre_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDeviseRFT_BanqueDebitee_Value
        '
        Me.lblDeviseRFT_BanqueDebitee_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblDeviseRFT_BanqueDebitee_Value.BorderColor = System.Drawing.Color.Black
        Me.lblDeviseRFT_BanqueDebitee_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDeviseRFT_BanqueDebitee_Value.ForeColor = System.Drawing.Color.Black
        Me.lblDeviseRFT_BanqueDebitee_Value.Location = New System.Drawing.Point(317, 17)
        Me.lblDeviseRFT_BanqueDebitee_Value.Name = "lblDeviseRFT_BanqueDebitee_Value"
        Me.lblDeviseRFT_BanqueDebitee_Value.Size = New System.Drawing.Size(33, 17)
        Me.lblDeviseRFT_BanqueDebitee_Value.StylePriority.UseBackColor = False
        Me.lblDeviseRFT_BanqueDebitee_Value.Text = "DOS_DEVISE_RFT"
        Me.lblDeviseRFT_BanqueDebitee_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBanqueDebitee_Value
        '
        Me.lblBanqueDebitee_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblBanqueDebitee_Value.BorderColor = System.Drawing.Color.Black
        Me.lblBanqueDebitee_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBanqueDebitee_Value.ForeColor = System.Drawing.Color.Black
        Me.lblBanqueDebitee_Value.Location = New System.Drawing.Point(150, 17)
        Me.lblBanqueDebitee_Value.Name = "lblBanqueDebitee_Value"
        Me.lblBanqueDebitee_Value.Size = New System.Drawing.Size(167, 17)
        Me.lblBanqueDebitee_Value.StylePriority.UseBackColor = False
        Me.lblBanqueDebitee_Value.Text = "DOS_BANQUE_RFT"
        Me.lblBanqueDebitee_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCompteDonneurOrdre_Value
        '
        Me.lblCompteDonneurOrdre_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblCompteDonneurOrdre_Value.BorderColor = System.Drawing.Color.Black
        Me.lblCompteDonneurOrdre_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblCompteDonneurOrdre_Value.ForeColor = System.Drawing.Color.Black
        Me.lblCompteDonneurOrdre_Value.Location = New System.Drawing.Point(150, 0)
        Me.lblCompteDonneurOrdre_Value.Name = "lblCompteDonneurOrdre_Value"
        Me.lblCompteDonneurOrdre_Value.Size = New System.Drawing.Size(167, 17)
        Me.lblCompteDonneurOrdre_Value.StylePriority.UseBackColor = False
        Me.lblCompteDonneurOrdre_Value.Text = "DOS_INTITULE"
        Me.lblCompteDonneurOrdre_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBicRFT_DonneurOrdre_Value
        '
        Me.lblBicRFT_DonneurOrdre_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblBicRFT_DonneurOrdre_Value.BorderColor = System.Drawing.Color.Black
        Me.lblBicRFT_DonneurOrdre_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBicRFT_DonneurOrdre_Value.ForeColor = System.Drawing.Color.Black
        Me.lblBicRFT_DonneurOrdre_Value.Location = New System.Drawing.Point(58, 0)
        Me.lblBicRFT_DonneurOrdre_Value.Name = "lblBicRFT_DonneurOrdre_Value"
        Me.lblBicRFT_DonneurOrdre_Value.Size = New System.Drawing.Size(92, 17)
        Me.lblBicRFT_DonneurOrdre_Value.StylePriority.UseBackColor = False
        Me.lblBicRFT_DonneurOrdre_Value.Text = "DOS_BIC"
        Me.lblBicRFT_DonneurOrdre_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBicRFT_BanqueDebitee_Value
        '
        Me.lblBicRFT_BanqueDebitee_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblBicRFT_BanqueDebitee_Value.BorderColor = System.Drawing.Color.Black
        Me.lblBicRFT_BanqueDebitee_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBicRFT_BanqueDebitee_Value.ForeColor = System.Drawing.Color.Black
        Me.lblBicRFT_BanqueDebitee_Value.Location = New System.Drawing.Point(58, 17)
        Me.lblBicRFT_BanqueDebitee_Value.Name = "lblBicRFT_BanqueDebitee_Value"
        Me.lblBicRFT_BanqueDebitee_Value.Size = New System.Drawing.Size(92, 17)
        Me.lblBicRFT_BanqueDebitee_Value.StylePriority.UseBackColor = False
        Me.lblBicRFT_BanqueDebitee_Value.Text = "DOS_BIC_RFT"
        Me.lblBicRFT_BanqueDebitee_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblPaysRFT_DonneurOrdre_Value
        '
        Me.lblPaysRFT_DonneurOrdre_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblPaysRFT_DonneurOrdre_Value.BorderColor = System.Drawing.Color.Black
        Me.lblPaysRFT_DonneurOrdre_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblPaysRFT_DonneurOrdre_Value.ForeColor = System.Drawing.Color.Black
        Me.lblPaysRFT_DonneurOrdre_Value.Location = New System.Drawing.Point(33, 0)
        Me.lblPaysRFT_DonneurOrdre_Value.Name = "lblPaysRFT_DonneurOrdre_Value"
        Me.lblPaysRFT_DonneurOrdre_Value.Size = New System.Drawing.Size(25, 17)
        Me.lblPaysRFT_DonneurOrdre_Value.StylePriority.UseBackColor = False
        Me.lblPaysRFT_DonneurOrdre_Value.Text = "DOS_CODEPAYS"
        Me.lblPaysRFT_DonneurOrdre_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblPaysRFT_BanqueDebitee_Value
        '
        Me.lblPaysRFT_BanqueDebitee_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblPaysRFT_BanqueDebitee_Value.BorderColor = System.Drawing.Color.Black
        Me.lblPaysRFT_BanqueDebitee_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblPaysRFT_BanqueDebitee_Value.ForeColor = System.Drawing.Color.Black
        Me.lblPaysRFT_BanqueDebitee_Value.Location = New System.Drawing.Point(33, 17)
        Me.lblPaysRFT_BanqueDebitee_Value.Name = "lblPaysRFT_BanqueDebitee_Value"
        Me.lblPaysRFT_BanqueDebitee_Value.Size = New System.Drawing.Size(25, 17)
        Me.lblPaysRFT_BanqueDebitee_Value.StylePriority.UseBackColor = False
        Me.lblPaysRFT_BanqueDebitee_Value.Text = "DOS_CODEPAYS_RTF"
        Me.lblPaysRFT_BanqueDebitee_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblOrdre
        '
        Me.lblOrdre.BackColor = System.Drawing.Color.Transparent
        Me.lblOrdre.BorderColor = System.Drawing.Color.Black
        Me.lblOrdre.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblOrdre.ForeColor = System.Drawing.Color.Black
        Me.lblOrdre.Location = New System.Drawing.Point(0, 0)
        Me.lblOrdre.Name = "lblOrdre"
        Me.lblOrdre.Size = New System.Drawing.Size(31, 17)
        Me.lblOrdre.StylePriority.UseBackColor = False
        Me.lblOrdre.Text = "Ordre :"
        Me.lblOrdre.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDebit
        '
        Me.lblDebit.BackColor = System.Drawing.Color.Transparent
        Me.lblDebit.BorderColor = System.Drawing.Color.Black
        Me.lblDebit.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDebit.ForeColor = System.Drawing.Color.Black
        Me.lblDebit.Location = New System.Drawing.Point(0, 17)
        Me.lblDebit.Name = "lblDebit"
        Me.lblDebit.Size = New System.Drawing.Size(31, 17)
        Me.lblDebit.StylePriority.UseBackColor = False
        Me.lblDebit.Text = "Débit :"
        Me.lblDebit.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBbanIbanRFT_BanqueDebitee_Value
        '
        Me.lblBbanIbanRFT_BanqueDebitee_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblBbanIbanRFT_BanqueDebitee_Value.BorderColor = System.Drawing.Color.Black
        Me.lblBbanIbanRFT_BanqueDebitee_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBbanIbanRFT_BanqueDebitee_Value.ForeColor = System.Drawing.Color.Black
        Me.lblBbanIbanRFT_BanqueDebitee_Value.Location = New System.Drawing.Point(350, 17)
        Me.lblBbanIbanRFT_BanqueDebitee_Value.Name = "lblBbanIbanRFT_BanqueDebitee_Value"
        Me.lblBbanIbanRFT_BanqueDebitee_Value.Size = New System.Drawing.Size(375, 17)
        Me.lblBbanIbanRFT_BanqueDebitee_Value.StylePriority.UseBackColor = False
        Me.lblBbanIbanRFT_BanqueDebitee_Value.Text = "DOS_IBAN_RFT"
        Me.lblBbanIbanRFT_BanqueDebitee_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrControl3
        '
        Me.XrControl3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.XrControl3.BorderColor = System.Drawing.Color.Black
        Me.XrControl3.Location = New System.Drawing.Point(0, 17)
        Me.XrControl3.Name = "XrControl3"
        Me.XrControl3.Size = New System.Drawing.Size(725, 17)
        Me.XrControl3.StylePriority.UseBackColor = False
        Me.XrControl3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupFooter
        '
        Me.GroupFooter.Height = 16
        Me.GroupFooter.Name = "GroupFooter"
        Me.GroupFooter.RepeatEveryPage = True
        '
        'GroupFooterSousTotal
        '
        Me.GroupFooterSousTotal.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblSousTotal_Value})
        Me.GroupFooterSousTotal.Height = 12
        Me.GroupFooterSousTotal.Level = 1
        Me.GroupFooterSousTotal.Name = "GroupFooterSousTotal"
        '
        'lblSousTotal_Value
        '
        Me.lblSousTotal_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblSousTotal_Value.BorderColor = System.Drawing.Color.Black
        Me.lblSousTotal_Value.CanGrow = False
        Me.lblSousTotal_Value.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSousTotal_Value.ForeColor = System.Drawing.Color.Black
        Me.lblSousTotal_Value.Location = New System.Drawing.Point(0, 0)
        Me.lblSousTotal_Value.Name = "lblSousTotal_Value"
        Me.lblSousTotal_Value.Size = New System.Drawing.Size(725, 12)
        Me.lblSousTotal_Value.StylePriority.UseBackColor = False
        Me.lblSousTotal_Value.StylePriority.UseFont = False
        Me.lblSousTotal_Value.StylePriority.UseTextAlignment = False
        Me.lblSousTotal_Value.Text = "SOUS_TOTAL"
        Me.lblSousTotal_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblAdresse_Value
        '
        Me.lblAdresse_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblAdresse_Value.BorderColor = System.Drawing.Color.Black
        Me.lblAdresse_Value.CanGrow = False
        Me.lblAdresse_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblAdresse_Value.ForeColor = System.Drawing.Color.Black
        Me.lblAdresse_Value.Location = New System.Drawing.Point(50, 58)
        Me.lblAdresse_Value.Multiline = True
        Me.lblAdresse_Value.Name = "lblAdresse_Value"
        Me.lblAdresse_Value.Size = New System.Drawing.Size(675, 58)
        Me.lblAdresse_Value.StylePriority.UseBackColor = False
        Me.lblAdresse_Value.Text = "Adresse"
        Me.lblAdresse_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSiret_Value
        '
        Me.lblSiret_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblSiret_Value.BorderColor = System.Drawing.Color.Black
        Me.lblSiret_Value.CanGrow = False
        Me.lblSiret_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblSiret_Value.ForeColor = System.Drawing.Color.Black
        Me.lblSiret_Value.Location = New System.Drawing.Point(50, 42)
        Me.lblSiret_Value.Name = "lblSiret_Value"
        Me.lblSiret_Value.Size = New System.Drawing.Size(675, 17)
        Me.lblSiret_Value.StylePriority.UseBackColor = False
        Me.lblSiret_Value.Text = "SOC_SIRET"
        Me.lblSiret_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSiret
        '
        Me.lblSiret.BackColor = System.Drawing.Color.Transparent
        Me.lblSiret.BorderColor = System.Drawing.Color.Black
        Me.lblSiret.CanGrow = False
        Me.lblSiret.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblSiret.ForeColor = System.Drawing.Color.Black
        Me.lblSiret.Location = New System.Drawing.Point(17, 42)
        Me.lblSiret.Name = "lblSiret"
        Me.lblSiret.Size = New System.Drawing.Size(42, 17)
        Me.lblSiret.StylePriority.UseBackColor = False
        Me.lblSiret.Text = "Siret : "
        Me.lblSiret.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSocNom
        '
        Me.lblSocNom.BackColor = System.Drawing.Color.Transparent
        Me.lblSocNom.BorderColor = System.Drawing.Color.Black
        Me.lblSocNom.CanGrow = False
        Me.lblSocNom.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblSocNom.ForeColor = System.Drawing.Color.Black
        Me.lblSocNom.Location = New System.Drawing.Point(0, 0)
        Me.lblSocNom.Multiline = True
        Me.lblSocNom.Name = "lblSocNom"
        Me.lblSocNom.Size = New System.Drawing.Size(725, 42)
        Me.lblSocNom.StylePriority.UseBackColor = False
        Me.lblSocNom.Text = "Liste des Comptes Bancaires pour la société" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "SOC_NOM"
        Me.lblSocNom.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'BoxTitle
        '
        Me.BoxTitle.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BoxTitle.BorderColor = System.Drawing.Color.Black
        Me.BoxTitle.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.BoxTitle.Location = New System.Drawing.Point(0, 0)
        Me.BoxTitle.Name = "BoxTitle"
        Me.BoxTitle.Size = New System.Drawing.Size(725, 117)
        Me.BoxTitle.StylePriority.UseBackColor = False
        Me.BoxTitle.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrPageBreak
        '
        Me.XrPageBreak.Location = New System.Drawing.Point(0, 0)
        Me.XrPageBreak.Name = "XrPageBreak"
        Me.XrPageBreak.Visible = False
        '
        'GroupHeaderTitle
        '
        Me.GroupHeaderTitle.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblSocNom, Me.lblSiret, Me.lblSiret_Value, Me.lblAdresse_Value, Me.BoxTitle})
        Me.GroupHeaderTitle.Height = 125
        Me.GroupHeaderTitle.Name = "GroupHeaderTitle"
        Me.GroupHeaderTitle.RepeatEveryPage = True
        '
        'ReportFooter
        '
        Me.ReportFooter.Height = 0
        Me.ReportFooter.Name = "ReportFooter"
        '
        'DetailReportSautDePage
        '
        Me.DetailReportSautDePage.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.BottomMargin})
        Me.DetailReportSautDePage.Level = 2
        Me.DetailReportSautDePage.Name = "DetailReportSautDePage"
        '
        'BottomMargin
        '
        Me.BottomMargin.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPageBreak})
        Me.BottomMargin.Height = 2
        Me.BottomMargin.Name = "BottomMargin"
        '
        'DetailReportRecap
        '
        Me.DetailReportRecap.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailRecap})
        Me.DetailReportRecap.Level = 1
        Me.DetailReportRecap.Name = "DetailReportRecap"
        Me.DetailReportRecap.Visible = False
        '
        'DetailRecap
        '
        Me.DetailRecap.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTotal, Me.lblTotal_Value})
        Me.DetailRecap.Height = 21
        Me.DetailRecap.Name = "DetailRecap"
        '
        'lblTotal_Value
        '
        Me.lblTotal_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblTotal_Value.BorderColor = System.Drawing.Color.Black
        Me.lblTotal_Value.CanGrow = False
        Me.lblTotal_Value.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblTotal_Value.ForeColor = System.Drawing.Color.Black
        Me.lblTotal_Value.Location = New System.Drawing.Point(50, 8)
        Me.lblTotal_Value.Name = "lblTotal_Value"
        Me.lblTotal_Value.Size = New System.Drawing.Size(675, 13)
        Me.lblTotal_Value.StylePriority.UseBackColor = False
        Me.lblTotal_Value.Text = "TOTAL"
        Me.lblTotal_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrCrossBandBox2
        '
        Me.XrCrossBandBox2.AnchorVertical = CType((DevExpress.XtraReports.UI.VerticalAnchorStyles.Top Or DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom), DevExpress.XtraReports.UI.VerticalAnchorStyles)
        Me.XrCrossBandBox2.BorderWidth = 1
        Me.XrCrossBandBox2.EndBand = Nothing
        Me.XrCrossBandBox2.EndPoint = New System.Drawing.Point(0, 4)
        Me.XrCrossBandBox2.Name = "XrCrossBandBox2"
        Me.XrCrossBandBox2.StartBand = Me.PageHeader
        Me.XrCrossBandBox2.StartPoint = New System.Drawing.Point(0, 0)
        Me.XrCrossBandBox2.Width = 667
        '
        'XrCrossBandBox3
        '
        Me.XrCrossBandBox3.AnchorVertical = CType((DevExpress.XtraReports.UI.VerticalAnchorStyles.Top Or DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom), DevExpress.XtraReports.UI.VerticalAnchorStyles)
        Me.XrCrossBandBox3.BorderWidth = 1
        Me.XrCrossBandBox3.EndBand = Nothing
        Me.XrCrossBandBox3.EndPoint = New System.Drawing.Point(0, 9)
        Me.XrCrossBandBox3.Name = "XrCrossBandBox3"
        Me.XrCrossBandBox3.StartBand = Me.PageHeader
        Me.XrCrossBandBox3.StartPoint = New System.Drawing.Point(0, 0)
        Me.XrCrossBandBox3.Width = 667
        '
        'XrCrossBandBox
        '
        Me.XrCrossBandBox.AnchorVertical = CType((DevExpress.XtraReports.UI.VerticalAnchorStyles.Top Or DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom), DevExpress.XtraReports.UI.VerticalAnchorStyles)
        Me.XrCrossBandBox.BorderWidth = 1
        Me.XrCrossBandBox.EndBand = Me.GroupFooter
        Me.XrCrossBandBox.EndPoint = New System.Drawing.Point(0, 8)
        Me.XrCrossBandBox.Name = "XrCrossBandBox"
        Me.XrCrossBandBox.StartBand = Me.GroupHeader
        Me.XrCrossBandBox.StartPoint = New System.Drawing.Point(0, 2)
        Me.XrCrossBandBox.Width = 725
        '
        'XR_SOC_SocietesComptes
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageHeader, Me.PageFooter, Me.DetailReport, Me.GroupHeaderTitle, Me.ReportFooter, Me.DetailReportSautDePage, Me.DetailReportRecap})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox2, Me.XrCrossBandBox3, Me.XrCrossBandBox})
        Me.Margins = New System.Drawing.Printing.Margins(51, 51, 80, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "9.2"
        DirectCast(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

#End Region

End Class
