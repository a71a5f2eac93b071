Partial Class XR_REL_InfosComplementaires_ZENMEVEL_Bancaire
    Inherits DevExpress.XtraReports.UI.XtraReport

    'REMARQUE : la procédure suivante est requise par le Concepteur de rapports
    'Elle peut être modifiée à l'aide du Concepteur de rapports. 
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.lblTitre = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblFichierAnalyse = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblFichierAnalyse_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDateEmission = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDateEmission_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblBic_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblBanque = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblBanque_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.Text26 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailReport = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.DetailRemise = New DevExpress.XtraReports.UI.DetailBand()
        Me.lblNumRemise = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblReferenceRemise = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblReferenceRemise_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblNbTransactionRemise = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLine1 = New DevExpress.XtraReports.UI.XRLine()
        Me.lblStatusRemise = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblStatusRemise_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblRemRaison = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Cpt_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.date_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.Soc_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.InfCompl_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.strNbTotal = New DevExpress.XtraReports.UI.XRLabel()
        Me.StrMontantTotal = New DevExpress.XtraReports.UI.XRLabel()
        Me.warning = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeaderRemise = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.GroupFooterRemiseRecap = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.DetailReportSts = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.DetailSts = New DevExpress.XtraReports.UI.DetailBand()
        Me.strMontant = New DevExpress.XtraReports.UI.XRLabel()
        Me.strNBOpe = New DevExpress.XtraReports.UI.XRLabel()
        Me.strType = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailTransactions = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.DetailTx = New DevExpress.XtraReports.UI.DetailBand()
        Me.TxMontant = New DevExpress.XtraReports.UI.XRLabel()
        Me.Txinfos = New DevExpress.XtraReports.UI.XRLabel()
        Me.txRef = New DevExpress.XtraReports.UI.XRLabel()
        Me.Nom_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.DateEx_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.Compte_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.DataSDD = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel14 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLine2 = New DevExpress.XtraReports.UI.XRLine()
        Me.GroupHeader1 = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.XrLabel5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel8 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblNom = New DevExpress.XtraReports.UI.XRLabel()
        Me.txTiers = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel9 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeaderInfos = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.lblBic = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeader = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.DetailReportSolo = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.DetailSolo = New DevExpress.XtraReports.UI.DetailBand()
        Me.lblRefOrigine = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblRefOrigine_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblTypeOrigine = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblTypeOrigine_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblStatus = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblStatus_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.DCreation = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel7 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel10 = New DevExpress.XtraReports.UI.XRLabel()
        Me.strDetailFichier = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailReportStatusReason = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.DetailStatusReason = New DevExpress.XtraReports.UI.DetailBand()
        Me.lblCodeRaison_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeaderReason = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.lblCodeRaison = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupFooterReason = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.DetailReportInfoCompl = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.DetailInfoCompl = New DevExpress.XtraReports.UI.DetailBand()
        Me.lblInfoCompl_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeaderInfoCompl = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.lblInfoCompl = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupFooterInfoCompl = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.XrCrossBandBox5 = New DevExpress.XtraReports.UI.XRCrossBandBox()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.BackColor = System.Drawing.Color.Transparent
        Me.Detail.Height = 0
        Me.Detail.Name = "Detail"
        Me.Detail.StylePriority.UseBackColor = False
        '
        'lblTitre
        '
        Me.lblTitre.BackColor = System.Drawing.Color.LightGray
        Me.lblTitre.BorderColor = System.Drawing.Color.Black
        Me.lblTitre.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.lblTitre.CanGrow = False
        Me.lblTitre.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitre.ForeColor = System.Drawing.Color.Black
        Me.lblTitre.Location = New System.Drawing.Point(4, 3)
        Me.lblTitre.Name = "lblTitre"
        Me.lblTitre.Size = New System.Drawing.Size(659, 25)
        Me.lblTitre.StylePriority.UseBackColor = False
        Me.lblTitre.StylePriority.UseBorders = False
        Me.lblTitre.StylePriority.UseTextAlignment = False
        Me.lblTitre.Text = "Statut de remises d'ordres"
        Me.lblTitre.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblFichierAnalyse
        '
        Me.lblFichierAnalyse.BackColor = System.Drawing.Color.Transparent
        Me.lblFichierAnalyse.BorderColor = System.Drawing.Color.Black
        Me.lblFichierAnalyse.CanGrow = False
        Me.lblFichierAnalyse.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblFichierAnalyse.ForeColor = System.Drawing.Color.Black
        Me.lblFichierAnalyse.Location = New System.Drawing.Point(4, 0)
        Me.lblFichierAnalyse.Name = "lblFichierAnalyse"
        Me.lblFichierAnalyse.Size = New System.Drawing.Size(117, 12)
        Me.lblFichierAnalyse.StylePriority.UseBackColor = False
        Me.lblFichierAnalyse.Text = "Fichier analysé :"
        Me.lblFichierAnalyse.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblFichierAnalyse_Value
        '
        Me.lblFichierAnalyse_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblFichierAnalyse_Value.BorderColor = System.Drawing.Color.Black
        Me.lblFichierAnalyse_Value.CanGrow = False
        Me.lblFichierAnalyse_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblFichierAnalyse_Value.ForeColor = System.Drawing.Color.Black
        Me.lblFichierAnalyse_Value.Location = New System.Drawing.Point(142, 0)
        Me.lblFichierAnalyse_Value.Name = "lblFichierAnalyse_Value"
        Me.lblFichierAnalyse_Value.Size = New System.Drawing.Size(520, 12)
        Me.lblFichierAnalyse_Value.StylePriority.UseBackColor = False
        Me.lblFichierAnalyse_Value.Text = "NOM FICHIER"
        Me.lblFichierAnalyse_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDateEmission
        '
        Me.lblDateEmission.BackColor = System.Drawing.Color.Transparent
        Me.lblDateEmission.BorderColor = System.Drawing.Color.Black
        Me.lblDateEmission.CanGrow = False
        Me.lblDateEmission.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDateEmission.ForeColor = System.Drawing.Color.Black
        Me.lblDateEmission.Location = New System.Drawing.Point(4, 17)
        Me.lblDateEmission.Name = "lblDateEmission"
        Me.lblDateEmission.Size = New System.Drawing.Size(117, 12)
        Me.lblDateEmission.StylePriority.UseBackColor = False
        Me.lblDateEmission.Text = "Émis le :"
        Me.lblDateEmission.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDateEmission_Value
        '
        Me.lblDateEmission_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblDateEmission_Value.BorderColor = System.Drawing.Color.Black
        Me.lblDateEmission_Value.CanGrow = False
        Me.lblDateEmission_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDateEmission_Value.ForeColor = System.Drawing.Color.Black
        Me.lblDateEmission_Value.Location = New System.Drawing.Point(142, 17)
        Me.lblDateEmission_Value.Name = "lblDateEmission_Value"
        Me.lblDateEmission_Value.Size = New System.Drawing.Size(520, 12)
        Me.lblDateEmission_Value.StylePriority.UseBackColor = False
        Me.lblDateEmission_Value.Text = "DATE"
        Me.lblDateEmission_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBic_Value
        '
        Me.lblBic_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblBic_Value.BorderColor = System.Drawing.Color.Black
        Me.lblBic_Value.CanGrow = False
        Me.lblBic_Value.CanShrink = True
        Me.lblBic_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblBic_Value.ForeColor = System.Drawing.Color.Black
        Me.lblBic_Value.Location = New System.Drawing.Point(142, 33)
        Me.lblBic_Value.Name = "lblBic_Value"
        Me.lblBic_Value.ProcessNullValues = DevExpress.XtraReports.UI.ValueSuppressType.SuppressAndShrink
        Me.lblBic_Value.Size = New System.Drawing.Size(520, 12)
        Me.lblBic_Value.StylePriority.UseBackColor = False
        Me.lblBic_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBanque
        '
        Me.lblBanque.BackColor = System.Drawing.Color.Transparent
        Me.lblBanque.BorderColor = System.Drawing.Color.Black
        Me.lblBanque.CanGrow = False
        Me.lblBanque.CanShrink = True
        Me.lblBanque.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblBanque.ForeColor = System.Drawing.Color.Black
        Me.lblBanque.Location = New System.Drawing.Point(4, 51)
        Me.lblBanque.Name = "lblBanque"
        Me.lblBanque.ProcessNullValues = DevExpress.XtraReports.UI.ValueSuppressType.SuppressAndShrink
        Me.lblBanque.Size = New System.Drawing.Size(117, 12)
        Me.lblBanque.StylePriority.UseBackColor = False
        Me.lblBanque.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBanque_Value
        '
        Me.lblBanque_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblBanque_Value.BorderColor = System.Drawing.Color.Black
        Me.lblBanque_Value.CanGrow = False
        Me.lblBanque_Value.CanShrink = True
        Me.lblBanque_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblBanque_Value.ForeColor = System.Drawing.Color.Black
        Me.lblBanque_Value.Location = New System.Drawing.Point(142, 51)
        Me.lblBanque_Value.Name = "lblBanque_Value"
        Me.lblBanque_Value.ProcessNullValues = DevExpress.XtraReports.UI.ValueSuppressType.SuppressAndShrink
        Me.lblBanque_Value.Size = New System.Drawing.Size(520, 12)
        Me.lblBanque_Value.StylePriority.UseBackColor = False
        Me.lblBanque_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        Me.lblDate.Size = New System.Drawing.Size(450, 17)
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
        Me.XrPageInfo1.Size = New System.Drawing.Size(216, 17)
        Me.XrPageInfo1.StylePriority.UseFont = False
        Me.XrPageInfo1.StylePriority.UseTextAlignment = False
        Me.XrPageInfo1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'PageFooter
        '
        Me.PageFooter.BackColor = System.Drawing.Color.Transparent
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text26})
        Me.PageFooter.Height = 42
        Me.PageFooter.Name = "PageFooter"
        Me.PageFooter.StylePriority.UseBackColor = False
        '
        'Text26
        '
        Me.Text26.BackColor = System.Drawing.Color.Transparent
        Me.Text26.BorderColor = System.Drawing.Color.Black
        Me.Text26.CanGrow = False
        Me.Text26.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text26.ForeColor = System.Drawing.Color.Black
        Me.Text26.Location = New System.Drawing.Point(0, 8)
        Me.Text26.Name = "Text26"
        Me.Text26.Size = New System.Drawing.Size(658, 15)
        Me.Text26.StylePriority.UseBackColor = False
        Me.Text26.Text = "TURBO Suite Entreprise v2"
        Me.Text26.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'DetailReport
        '
        Me.DetailReport.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailRemise, Me.GroupHeaderRemise, Me.GroupFooterRemiseRecap, Me.DetailReportSts, Me.DetailTransactions})
        Me.DetailReport.Level = 1
        Me.DetailReport.Name = "DetailReport"
        '
        'DetailRemise
        '
        Me.DetailRemise.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblNumRemise, Me.lblReferenceRemise, Me.lblReferenceRemise_Value, Me.lblNbTransactionRemise, Me.XrLine1, Me.lblStatusRemise, Me.lblStatusRemise_Value, Me.lblRemRaison, Me.XrLabel2, Me.XrLabel3, Me.Cpt_Value, Me.date_Value, Me.Soc_Value, Me.XrLabel6, Me.InfCompl_Value, Me.XrLabel4, Me.strNbTotal, Me.StrMontantTotal, Me.warning})
        Me.DetailRemise.Height = 161
        Me.DetailRemise.KeepTogether = True
        Me.DetailRemise.Name = "DetailRemise"
        '
        'lblNumRemise
        '
        Me.lblNumRemise.BackColor = System.Drawing.Color.Transparent
        Me.lblNumRemise.BorderColor = System.Drawing.Color.Black
        Me.lblNumRemise.CanGrow = False
        Me.lblNumRemise.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblNumRemise.ForeColor = System.Drawing.Color.Black
        Me.lblNumRemise.Location = New System.Drawing.Point(4, 0)
        Me.lblNumRemise.Name = "lblNumRemise"
        Me.lblNumRemise.Size = New System.Drawing.Size(92, 12)
        Me.lblNumRemise.StylePriority.UseBackColor = False
        Me.lblNumRemise.StylePriority.UseFont = False
        Me.lblNumRemise.StylePriority.UseTextAlignment = False
        Me.lblNumRemise.Text = "Remise N°X"
        Me.lblNumRemise.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblReferenceRemise
        '
        Me.lblReferenceRemise.BackColor = System.Drawing.Color.Transparent
        Me.lblReferenceRemise.BorderColor = System.Drawing.Color.Black
        Me.lblReferenceRemise.CanGrow = False
        Me.lblReferenceRemise.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblReferenceRemise.ForeColor = System.Drawing.Color.Black
        Me.lblReferenceRemise.Location = New System.Drawing.Point(4, 66)
        Me.lblReferenceRemise.Name = "lblReferenceRemise"
        Me.lblReferenceRemise.Size = New System.Drawing.Size(142, 15)
        Me.lblReferenceRemise.StylePriority.UseBackColor = False
        Me.lblReferenceRemise.StylePriority.UseFont = False
        Me.lblReferenceRemise.StylePriority.UseTextAlignment = False
        Me.lblReferenceRemise.Text = "Référence :"
        Me.lblReferenceRemise.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblReferenceRemise_Value
        '
        Me.lblReferenceRemise_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblReferenceRemise_Value.BorderColor = System.Drawing.Color.Black
        Me.lblReferenceRemise_Value.CanGrow = False
        Me.lblReferenceRemise_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblReferenceRemise_Value.ForeColor = System.Drawing.Color.Black
        Me.lblReferenceRemise_Value.Location = New System.Drawing.Point(217, 66)
        Me.lblReferenceRemise_Value.Name = "lblReferenceRemise_Value"
        Me.lblReferenceRemise_Value.Size = New System.Drawing.Size(445, 15)
        Me.lblReferenceRemise_Value.StylePriority.UseBackColor = False
        Me.lblReferenceRemise_Value.StylePriority.UseFont = False
        Me.lblReferenceRemise_Value.StylePriority.UseTextAlignment = False
        Me.lblReferenceRemise_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblNbTransactionRemise
        '
        Me.lblNbTransactionRemise.BackColor = System.Drawing.Color.Transparent
        Me.lblNbTransactionRemise.BorderColor = System.Drawing.Color.Black
        Me.lblNbTransactionRemise.CanGrow = False
        Me.lblNbTransactionRemise.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblNbTransactionRemise.ForeColor = System.Drawing.Color.Black
        Me.lblNbTransactionRemise.Location = New System.Drawing.Point(4, 142)
        Me.lblNbTransactionRemise.Name = "lblNbTransactionRemise"
        Me.lblNbTransactionRemise.Size = New System.Drawing.Size(167, 17)
        Me.lblNbTransactionRemise.StylePriority.UseBackColor = False
        Me.lblNbTransactionRemise.StylePriority.UseFont = False
        Me.lblNbTransactionRemise.StylePriority.UseTextAlignment = False
        Me.lblNbTransactionRemise.Text = "Récapitulatif des transactions"
        Me.lblNbTransactionRemise.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLine1
        '
        Me.XrLine1.Location = New System.Drawing.Point(100, 2)
        Me.XrLine1.Name = "XrLine1"
        Me.XrLine1.Size = New System.Drawing.Size(563, 8)
        '
        'lblStatusRemise
        '
        Me.lblStatusRemise.BackColor = System.Drawing.Color.Transparent
        Me.lblStatusRemise.BorderColor = System.Drawing.Color.Black
        Me.lblStatusRemise.CanGrow = False
        Me.lblStatusRemise.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblStatusRemise.ForeColor = System.Drawing.Color.Black
        Me.lblStatusRemise.Location = New System.Drawing.Point(4, 17)
        Me.lblStatusRemise.Name = "lblStatusRemise"
        Me.lblStatusRemise.Size = New System.Drawing.Size(142, 17)
        Me.lblStatusRemise.StylePriority.UseBackColor = False
        Me.lblStatusRemise.StylePriority.UseFont = False
        Me.lblStatusRemise.StylePriority.UseTextAlignment = False
        Me.lblStatusRemise.Text = "Statut de la remise :"
        Me.lblStatusRemise.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblStatusRemise_Value
        '
        Me.lblStatusRemise_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblStatusRemise_Value.BorderColor = System.Drawing.Color.Black
        Me.lblStatusRemise_Value.CanGrow = False
        Me.lblStatusRemise_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblStatusRemise_Value.ForeColor = System.Drawing.Color.Black
        Me.lblStatusRemise_Value.Location = New System.Drawing.Point(217, 17)
        Me.lblStatusRemise_Value.Name = "lblStatusRemise_Value"
        Me.lblStatusRemise_Value.Size = New System.Drawing.Size(445, 17)
        Me.lblStatusRemise_Value.StylePriority.UseBackColor = False
        Me.lblStatusRemise_Value.StylePriority.UseFont = False
        Me.lblStatusRemise_Value.StylePriority.UseForeColor = False
        Me.lblStatusRemise_Value.StylePriority.UseTextAlignment = False
        Me.lblStatusRemise_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblRemRaison
        '
        Me.lblRemRaison.BackColor = System.Drawing.Color.Transparent
        Me.lblRemRaison.BorderColor = System.Drawing.Color.Black
        Me.lblRemRaison.CanGrow = False
        Me.lblRemRaison.CanShrink = True
        Me.lblRemRaison.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblRemRaison.ForeColor = System.Drawing.Color.Black
        Me.lblRemRaison.Location = New System.Drawing.Point(4, 100)
        Me.lblRemRaison.Name = "lblRemRaison"
        Me.lblRemRaison.Size = New System.Drawing.Size(142, 17)
        Me.lblRemRaison.StylePriority.UseBackColor = False
        Me.lblRemRaison.StylePriority.UseFont = False
        Me.lblRemRaison.StylePriority.UseTextAlignment = False
        Me.lblRemRaison.Text = "Motif"
        Me.lblRemRaison.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel2
        '
        Me.XrLabel2.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel2.BorderColor = System.Drawing.Color.Black
        Me.XrLabel2.CanGrow = False
        Me.XrLabel2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel2.ForeColor = System.Drawing.Color.Black
        Me.XrLabel2.Location = New System.Drawing.Point(4, 49)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.Size = New System.Drawing.Size(142, 15)
        Me.XrLabel2.StylePriority.UseBackColor = False
        Me.XrLabel2.StylePriority.UseFont = False
        Me.XrLabel2.StylePriority.UseTextAlignment = False
        Me.XrLabel2.Text = "Compte"
        Me.XrLabel2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel3
        '
        Me.XrLabel3.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel3.BorderColor = System.Drawing.Color.Black
        Me.XrLabel3.CanGrow = False
        Me.XrLabel3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel3.ForeColor = System.Drawing.Color.Black
        Me.XrLabel3.Location = New System.Drawing.Point(4, 83)
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.Size = New System.Drawing.Size(142, 15)
        Me.XrLabel3.StylePriority.UseBackColor = False
        Me.XrLabel3.StylePriority.UseFont = False
        Me.XrLabel3.StylePriority.UseTextAlignment = False
        Me.XrLabel3.Text = "Date d’exécution "
        Me.XrLabel3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Cpt_Value
        '
        Me.Cpt_Value.BackColor = System.Drawing.Color.Transparent
        Me.Cpt_Value.BorderColor = System.Drawing.Color.Black
        Me.Cpt_Value.CanGrow = False
        Me.Cpt_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Cpt_Value.ForeColor = System.Drawing.Color.Black
        Me.Cpt_Value.Location = New System.Drawing.Point(217, 49)
        Me.Cpt_Value.Name = "Cpt_Value"
        Me.Cpt_Value.Size = New System.Drawing.Size(445, 15)
        Me.Cpt_Value.StylePriority.UseBackColor = False
        Me.Cpt_Value.StylePriority.UseFont = False
        Me.Cpt_Value.StylePriority.UseTextAlignment = False
        Me.Cpt_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'date_Value
        '
        Me.date_Value.BackColor = System.Drawing.Color.Transparent
        Me.date_Value.BorderColor = System.Drawing.Color.Black
        Me.date_Value.CanGrow = False
        Me.date_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.date_Value.ForeColor = System.Drawing.Color.Black
        Me.date_Value.Location = New System.Drawing.Point(217, 83)
        Me.date_Value.Name = "date_Value"
        Me.date_Value.Size = New System.Drawing.Size(445, 17)
        Me.date_Value.StylePriority.UseBackColor = False
        Me.date_Value.StylePriority.UseFont = False
        Me.date_Value.StylePriority.UseTextAlignment = False
        Me.date_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Soc_Value
        '
        Me.Soc_Value.BackColor = System.Drawing.Color.Transparent
        Me.Soc_Value.BorderColor = System.Drawing.Color.Black
        Me.Soc_Value.CanGrow = False
        Me.Soc_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Soc_Value.ForeColor = System.Drawing.Color.Black
        Me.Soc_Value.Location = New System.Drawing.Point(217, 33)
        Me.Soc_Value.Name = "Soc_Value"
        Me.Soc_Value.Size = New System.Drawing.Size(445, 15)
        Me.Soc_Value.StylePriority.UseBackColor = False
        Me.Soc_Value.StylePriority.UseFont = False
        Me.Soc_Value.StylePriority.UseTextAlignment = False
        Me.Soc_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel6
        '
        Me.XrLabel6.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel6.BorderColor = System.Drawing.Color.Black
        Me.XrLabel6.CanGrow = False
        Me.XrLabel6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel6.ForeColor = System.Drawing.Color.Black
        Me.XrLabel6.Location = New System.Drawing.Point(4, 34)
        Me.XrLabel6.Name = "XrLabel6"
        Me.XrLabel6.Size = New System.Drawing.Size(142, 15)
        Me.XrLabel6.StylePriority.UseBackColor = False
        Me.XrLabel6.StylePriority.UseFont = False
        Me.XrLabel6.StylePriority.UseTextAlignment = False
        Me.XrLabel6.Text = "Société "
        Me.XrLabel6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'InfCompl_Value
        '
        Me.InfCompl_Value.BackColor = System.Drawing.Color.Transparent
        Me.InfCompl_Value.BorderColor = System.Drawing.Color.Black
        Me.InfCompl_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.InfCompl_Value.ForeColor = System.Drawing.Color.Black
        Me.InfCompl_Value.Location = New System.Drawing.Point(217, 100)
        Me.InfCompl_Value.Multiline = True
        Me.InfCompl_Value.Name = "InfCompl_Value"
        Me.InfCompl_Value.Size = New System.Drawing.Size(445, 17)
        Me.InfCompl_Value.StylePriority.UseBackColor = False
        Me.InfCompl_Value.StylePriority.UseFont = False
        Me.InfCompl_Value.StylePriority.UseTextAlignment = False
        Me.InfCompl_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel4
        '
        Me.XrLabel4.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel4.BorderColor = System.Drawing.Color.Black
        Me.XrLabel4.CanGrow = False
        Me.XrLabel4.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel4.ForeColor = System.Drawing.Color.Black
        Me.XrLabel4.Location = New System.Drawing.Point(217, 142)
        Me.XrLabel4.Name = "XrLabel4"
        Me.XrLabel4.Size = New System.Drawing.Size(167, 17)
        Me.XrLabel4.StylePriority.UseBackColor = False
        Me.XrLabel4.StylePriority.UseFont = False
        Me.XrLabel4.StylePriority.UseTextAlignment = False
        Me.XrLabel4.Text = "Total"
        Me.XrLabel4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'strNbTotal
        '
        Me.strNbTotal.BackColor = System.Drawing.Color.Transparent
        Me.strNbTotal.BorderColor = System.Drawing.Color.Black
        Me.strNbTotal.CanGrow = False
        Me.strNbTotal.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.strNbTotal.ForeColor = System.Drawing.Color.Black
        Me.strNbTotal.Location = New System.Drawing.Point(383, 142)
        Me.strNbTotal.Name = "strNbTotal"
        Me.strNbTotal.Size = New System.Drawing.Size(117, 17)
        Me.strNbTotal.StylePriority.UseBackColor = False
        Me.strNbTotal.StylePriority.UseFont = False
        Me.strNbTotal.StylePriority.UseTextAlignment = False
        Me.strNbTotal.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'StrMontantTotal
        '
        Me.StrMontantTotal.BackColor = System.Drawing.Color.Transparent
        Me.StrMontantTotal.BorderColor = System.Drawing.Color.Black
        Me.StrMontantTotal.CanGrow = False
        Me.StrMontantTotal.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.StrMontantTotal.ForeColor = System.Drawing.Color.Black
        Me.StrMontantTotal.Location = New System.Drawing.Point(500, 142)
        Me.StrMontantTotal.Name = "StrMontantTotal"
        Me.StrMontantTotal.Size = New System.Drawing.Size(162, 17)
        Me.StrMontantTotal.StylePriority.UseBackColor = False
        Me.StrMontantTotal.StylePriority.UseFont = False
        Me.StrMontantTotal.StylePriority.UseTextAlignment = False
        Me.StrMontantTotal.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'warning
        '
        Me.warning.BackColor = System.Drawing.Color.Transparent
        Me.warning.BorderColor = System.Drawing.Color.Black
        Me.warning.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.warning.ForeColor = System.Drawing.Color.Red
        Me.warning.Location = New System.Drawing.Point(217, 117)
        Me.warning.Multiline = True
        Me.warning.Name = "warning"
        Me.warning.Size = New System.Drawing.Size(441, 8)
        Me.warning.StylePriority.UseBackColor = False
        Me.warning.StylePriority.UseFont = False
        Me.warning.StylePriority.UseForeColor = False
        Me.warning.StylePriority.UseTextAlignment = False
        Me.warning.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.warning.Visible = False
        '
        'GroupHeaderRemise
        '
        Me.GroupHeaderRemise.Height = 16
        Me.GroupHeaderRemise.Name = "GroupHeaderRemise"
        '
        'GroupFooterRemiseRecap
        '
        Me.GroupFooterRemiseRecap.Height = 15
        Me.GroupFooterRemiseRecap.Level = 1
        Me.GroupFooterRemiseRecap.Name = "GroupFooterRemiseRecap"
        '
        'DetailReportSts
        '
        Me.DetailReportSts.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailSts})
        Me.DetailReportSts.Level = 0
        Me.DetailReportSts.Name = "DetailReportSts"
        '
        'DetailSts
        '
        Me.DetailSts.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.strMontant, Me.strNBOpe, Me.strType})
        Me.DetailSts.Height = 28
        Me.DetailSts.Name = "DetailSts"
        '
        'strMontant
        '
        Me.strMontant.BackColor = System.Drawing.Color.Transparent
        Me.strMontant.BorderColor = System.Drawing.Color.Black
        Me.strMontant.CanGrow = False
        Me.strMontant.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.strMontant.ForeColor = System.Drawing.Color.Black
        Me.strMontant.Location = New System.Drawing.Point(500, 0)
        Me.strMontant.Name = "strMontant"
        Me.strMontant.Size = New System.Drawing.Size(162, 17)
        Me.strMontant.StylePriority.UseBackColor = False
        Me.strMontant.StylePriority.UseFont = False
        Me.strMontant.StylePriority.UseTextAlignment = False
        Me.strMontant.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'strNBOpe
        '
        Me.strNBOpe.BackColor = System.Drawing.Color.Transparent
        Me.strNBOpe.BorderColor = System.Drawing.Color.Black
        Me.strNBOpe.CanGrow = False
        Me.strNBOpe.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.strNBOpe.ForeColor = System.Drawing.Color.Black
        Me.strNBOpe.Location = New System.Drawing.Point(383, 0)
        Me.strNBOpe.Name = "strNBOpe"
        Me.strNBOpe.Size = New System.Drawing.Size(117, 17)
        Me.strNBOpe.StylePriority.UseBackColor = False
        Me.strNBOpe.StylePriority.UseFont = False
        Me.strNBOpe.StylePriority.UseTextAlignment = False
        Me.strNBOpe.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'strType
        '
        Me.strType.BackColor = System.Drawing.Color.Transparent
        Me.strType.BorderColor = System.Drawing.Color.Black
        Me.strType.CanGrow = False
        Me.strType.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.strType.ForeColor = System.Drawing.Color.Black
        Me.strType.Location = New System.Drawing.Point(217, 0)
        Me.strType.Name = "strType"
        Me.strType.Size = New System.Drawing.Size(167, 17)
        Me.strType.StylePriority.UseBackColor = False
        Me.strType.StylePriority.UseFont = False
        Me.strType.StylePriority.UseTextAlignment = False
        Me.strType.Text = " "
        Me.strType.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'DetailTransactions
        '
        Me.DetailTransactions.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailTx, Me.GroupHeader1})
        Me.DetailTransactions.Level = 1
        Me.DetailTransactions.Name = "DetailTransactions"
        '
        'DetailTx
        '
        Me.DetailTx.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.TxMontant, Me.Txinfos, Me.txRef, Me.Nom_Value, Me.DateEx_Value, Me.Compte_Value, Me.DataSDD, Me.XrLabel14, Me.XrLine2})
        Me.DetailTx.Height = 83
        Me.DetailTx.KeepTogether = True
        Me.DetailTx.Name = "DetailTx"
        '
        'TxMontant
        '
        Me.TxMontant.BackColor = System.Drawing.Color.Transparent
        Me.TxMontant.BorderColor = System.Drawing.Color.Black
        Me.TxMontant.CanGrow = False
        Me.TxMontant.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.TxMontant.ForeColor = System.Drawing.Color.Black
        Me.TxMontant.Location = New System.Drawing.Point(525, 17)
        Me.TxMontant.Name = "TxMontant"
        Me.TxMontant.Size = New System.Drawing.Size(133, 17)
        Me.TxMontant.StylePriority.UseBackColor = False
        Me.TxMontant.StylePriority.UseFont = False
        Me.TxMontant.StylePriority.UseTextAlignment = False
        Me.TxMontant.Text = "-"
        Me.TxMontant.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Txinfos
        '
        Me.Txinfos.BackColor = System.Drawing.Color.Transparent
        Me.Txinfos.BorderColor = System.Drawing.Color.Black
        Me.Txinfos.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Txinfos.ForeColor = System.Drawing.Color.Red
        Me.Txinfos.Location = New System.Drawing.Point(216, 50)
        Me.Txinfos.Multiline = True
        Me.Txinfos.Name = "Txinfos"
        Me.Txinfos.Size = New System.Drawing.Size(442, 17)
        Me.Txinfos.StylePriority.UseBackColor = False
        Me.Txinfos.StylePriority.UseFont = False
        Me.Txinfos.StylePriority.UseForeColor = False
        Me.Txinfos.StylePriority.UseTextAlignment = False
        Me.Txinfos.Text = "-"
        Me.Txinfos.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'txRef
        '
        Me.txRef.BackColor = System.Drawing.Color.Transparent
        Me.txRef.BorderColor = System.Drawing.Color.Black
        Me.txRef.CanGrow = False
        Me.txRef.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txRef.ForeColor = System.Drawing.Color.Black
        Me.txRef.Location = New System.Drawing.Point(8, 17)
        Me.txRef.Name = "txRef"
        Me.txRef.Size = New System.Drawing.Size(517, 17)
        Me.txRef.StylePriority.UseBackColor = False
        Me.txRef.StylePriority.UseFont = False
        Me.txRef.StylePriority.UseTextAlignment = False
        Me.txRef.Text = "-"
        Me.txRef.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Nom_Value
        '
        Me.Nom_Value.BackColor = System.Drawing.Color.Transparent
        Me.Nom_Value.BorderColor = System.Drawing.Color.Black
        Me.Nom_Value.CanGrow = False
        Me.Nom_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Nom_Value.ForeColor = System.Drawing.Color.Black
        Me.Nom_Value.Location = New System.Drawing.Point(9, 0)
        Me.Nom_Value.Name = "Nom_Value"
        Me.Nom_Value.Size = New System.Drawing.Size(241, 17)
        Me.Nom_Value.StylePriority.UseBackColor = False
        Me.Nom_Value.StylePriority.UseFont = False
        Me.Nom_Value.StylePriority.UseTextAlignment = False
        Me.Nom_Value.Text = "-"
        Me.Nom_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'DateEx_Value
        '
        Me.DateEx_Value.BackColor = System.Drawing.Color.Transparent
        Me.DateEx_Value.BorderColor = System.Drawing.Color.Black
        Me.DateEx_Value.CanGrow = False
        Me.DateEx_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.DateEx_Value.ForeColor = System.Drawing.Color.Black
        Me.DateEx_Value.Location = New System.Drawing.Point(525, 0)
        Me.DateEx_Value.Name = "DateEx_Value"
        Me.DateEx_Value.Size = New System.Drawing.Size(134, 17)
        Me.DateEx_Value.StylePriority.UseBackColor = False
        Me.DateEx_Value.StylePriority.UseFont = False
        Me.DateEx_Value.StylePriority.UseTextAlignment = False
        Me.DateEx_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Compte_Value
        '
        Me.Compte_Value.BackColor = System.Drawing.Color.Transparent
        Me.Compte_Value.BorderColor = System.Drawing.Color.Black
        Me.Compte_Value.CanGrow = False
        Me.Compte_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Compte_Value.ForeColor = System.Drawing.Color.Black
        Me.Compte_Value.Location = New System.Drawing.Point(250, 0)
        Me.Compte_Value.Name = "Compte_Value"
        Me.Compte_Value.Size = New System.Drawing.Size(275, 17)
        Me.Compte_Value.StylePriority.UseBackColor = False
        Me.Compte_Value.StylePriority.UseFont = False
        Me.Compte_Value.StylePriority.UseTextAlignment = False
        Me.Compte_Value.Text = "-"
        Me.Compte_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'DataSDD
        '
        Me.DataSDD.AutoWidth = True
        Me.DataSDD.BackColor = System.Drawing.Color.Transparent
        Me.DataSDD.BorderColor = System.Drawing.Color.Black
        Me.DataSDD.CanGrow = False
        Me.DataSDD.CanShrink = True
        Me.DataSDD.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.DataSDD.ForeColor = System.Drawing.Color.Black
        Me.DataSDD.Location = New System.Drawing.Point(8, 33)
        Me.DataSDD.Name = "DataSDD"
        Me.DataSDD.ProcessNullValues = DevExpress.XtraReports.UI.ValueSuppressType.SuppressAndShrink
        Me.DataSDD.Size = New System.Drawing.Size(650, 17)
        Me.DataSDD.StylePriority.UseBackColor = False
        Me.DataSDD.StylePriority.UseFont = False
        Me.DataSDD.StylePriority.UseTextAlignment = False
        Me.DataSDD.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel14
        '
        Me.XrLabel14.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel14.BorderColor = System.Drawing.Color.Black
        Me.XrLabel14.CanGrow = False
        Me.XrLabel14.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel14.ForeColor = System.Drawing.Color.Black
        Me.XrLabel14.Location = New System.Drawing.Point(9, 50)
        Me.XrLabel14.Multiline = True
        Me.XrLabel14.Name = "XrLabel14"
        Me.XrLabel14.Size = New System.Drawing.Size(206, 17)
        Me.XrLabel14.StylePriority.UseBackColor = False
        Me.XrLabel14.StylePriority.UseFont = False
        Me.XrLabel14.StylePriority.UseTextAlignment = False
        Me.XrLabel14.Text = "Motif du rejet"
        Me.XrLabel14.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLine2
        '
        Me.XrLine2.BorderColor = System.Drawing.SystemColors.ControlLight
        Me.XrLine2.ForeColor = System.Drawing.SystemColors.ControlLight
        Me.XrLine2.Location = New System.Drawing.Point(0, 75)
        Me.XrLine2.Name = "XrLine2"
        Me.XrLine2.Size = New System.Drawing.Size(659, 8)
        Me.XrLine2.StylePriority.UseBorderColor = False
        Me.XrLine2.StylePriority.UseForeColor = False
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel5, Me.XrLabel8, Me.lblNom, Me.txTiers, Me.XrLabel9})
        Me.GroupHeader1.Height = 36
        Me.GroupHeader1.Name = "GroupHeader1"
        '
        'XrLabel5
        '
        Me.XrLabel5.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel5.BorderColor = System.Drawing.Color.Black
        Me.XrLabel5.CanGrow = False
        Me.XrLabel5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel5.ForeColor = System.Drawing.Color.Black
        Me.XrLabel5.Location = New System.Drawing.Point(8, 17)
        Me.XrLabel5.Name = "XrLabel5"
        Me.XrLabel5.Size = New System.Drawing.Size(517, 17)
        Me.XrLabel5.StylePriority.UseBackColor = False
        Me.XrLabel5.StylePriority.UseFont = False
        Me.XrLabel5.StylePriority.UseTextAlignment = False
        Me.XrLabel5.Text = "Références client / emetteur "
        Me.XrLabel5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel8
        '
        Me.XrLabel8.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel8.BorderColor = System.Drawing.Color.Black
        Me.XrLabel8.CanGrow = False
        Me.XrLabel8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel8.ForeColor = System.Drawing.Color.Black
        Me.XrLabel8.Location = New System.Drawing.Point(525, 17)
        Me.XrLabel8.Name = "XrLabel8"
        Me.XrLabel8.Size = New System.Drawing.Size(133, 17)
        Me.XrLabel8.StylePriority.UseBackColor = False
        Me.XrLabel8.StylePriority.UseFont = False
        Me.XrLabel8.StylePriority.UseTextAlignment = False
        Me.XrLabel8.Text = "Montant"
        Me.XrLabel8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblNom
        '
        Me.lblNom.BackColor = System.Drawing.Color.Transparent
        Me.lblNom.BorderColor = System.Drawing.Color.Black
        Me.lblNom.CanGrow = False
        Me.lblNom.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblNom.ForeColor = System.Drawing.Color.Black
        Me.lblNom.Location = New System.Drawing.Point(8, 0)
        Me.lblNom.Name = "lblNom"
        Me.lblNom.Size = New System.Drawing.Size(242, 17)
        Me.lblNom.StylePriority.UseBackColor = False
        Me.lblNom.StylePriority.UseFont = False
        Me.lblNom.StylePriority.UseTextAlignment = False
        Me.lblNom.Text = "Nom"
        Me.lblNom.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'txTiers
        '
        Me.txTiers.BackColor = System.Drawing.Color.Transparent
        Me.txTiers.BorderColor = System.Drawing.Color.Black
        Me.txTiers.CanGrow = False
        Me.txTiers.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txTiers.ForeColor = System.Drawing.Color.Black
        Me.txTiers.Location = New System.Drawing.Point(250, 0)
        Me.txTiers.Name = "txTiers"
        Me.txTiers.Size = New System.Drawing.Size(275, 17)
        Me.txTiers.StylePriority.UseBackColor = False
        Me.txTiers.StylePriority.UseFont = False
        Me.txTiers.StylePriority.UseTextAlignment = False
        Me.txTiers.Text = "Compte"
        Me.txTiers.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel9
        '
        Me.XrLabel9.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel9.BorderColor = System.Drawing.Color.Black
        Me.XrLabel9.CanGrow = False
        Me.XrLabel9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel9.ForeColor = System.Drawing.Color.Black
        Me.XrLabel9.Location = New System.Drawing.Point(525, 0)
        Me.XrLabel9.Name = "XrLabel9"
        Me.XrLabel9.Size = New System.Drawing.Size(134, 17)
        Me.XrLabel9.StylePriority.UseBackColor = False
        Me.XrLabel9.StylePriority.UseFont = False
        Me.XrLabel9.StylePriority.UseTextAlignment = False
        Me.XrLabel9.Text = "Date d’exécution "
        Me.XrLabel9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'GroupHeaderInfos
        '
        Me.GroupHeaderInfos.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblFichierAnalyse, Me.lblBanque_Value, Me.lblBanque, Me.lblBic_Value, Me.lblDateEmission_Value, Me.lblDateEmission, Me.lblFichierAnalyse_Value, Me.lblBic})
        Me.GroupHeaderInfos.Height = 65
        Me.GroupHeaderInfos.Name = "GroupHeaderInfos"
        '
        'lblBic
        '
        Me.lblBic.BackColor = System.Drawing.Color.Transparent
        Me.lblBic.BorderColor = System.Drawing.Color.Black
        Me.lblBic.CanGrow = False
        Me.lblBic.CanShrink = True
        Me.lblBic.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblBic.ForeColor = System.Drawing.Color.Black
        Me.lblBic.Location = New System.Drawing.Point(4, 33)
        Me.lblBic.Name = "lblBic"
        Me.lblBic.ProcessNullValues = DevExpress.XtraReports.UI.ValueSuppressType.SuppressAndShrink
        Me.lblBic.Size = New System.Drawing.Size(117, 12)
        Me.lblBic.StylePriority.UseBackColor = False
        Me.lblBic.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeader
        '
        Me.GroupHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTitre})
        Me.GroupHeader.Height = 33
        Me.GroupHeader.Level = 1
        Me.GroupHeader.Name = "GroupHeader"
        Me.GroupHeader.RepeatEveryPage = True
        '
        'DetailReportSolo
        '
        Me.DetailReportSolo.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailSolo, Me.DetailReportStatusReason})
        Me.DetailReportSolo.Level = 0
        Me.DetailReportSolo.Name = "DetailReportSolo"
        '
        'DetailSolo
        '
        Me.DetailSolo.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblRefOrigine, Me.lblRefOrigine_Value, Me.lblTypeOrigine, Me.lblTypeOrigine_Value, Me.lblStatus, Me.lblStatus_Value, Me.DCreation, Me.XrLabel7, Me.XrLabel10, Me.strDetailFichier})
        Me.DetailSolo.Height = 88
        Me.DetailSolo.KeepTogether = True
        Me.DetailSolo.Name = "DetailSolo"
        '
        'lblRefOrigine
        '
        Me.lblRefOrigine.BackColor = System.Drawing.Color.Transparent
        Me.lblRefOrigine.BorderColor = System.Drawing.Color.Black
        Me.lblRefOrigine.CanGrow = False
        Me.lblRefOrigine.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblRefOrigine.ForeColor = System.Drawing.Color.Black
        Me.lblRefOrigine.Location = New System.Drawing.Point(4, 0)
        Me.lblRefOrigine.Name = "lblRefOrigine"
        Me.lblRefOrigine.Size = New System.Drawing.Size(125, 17)
        Me.lblRefOrigine.StylePriority.UseBackColor = False
        Me.lblRefOrigine.Text = "Référence d'origine :"
        Me.lblRefOrigine.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblRefOrigine_Value
        '
        Me.lblRefOrigine_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblRefOrigine_Value.BorderColor = System.Drawing.Color.Black
        Me.lblRefOrigine_Value.CanGrow = False
        Me.lblRefOrigine_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblRefOrigine_Value.ForeColor = System.Drawing.Color.Black
        Me.lblRefOrigine_Value.Location = New System.Drawing.Point(142, 0)
        Me.lblRefOrigine_Value.Name = "lblRefOrigine_Value"
        Me.lblRefOrigine_Value.Size = New System.Drawing.Size(520, 17)
        Me.lblRefOrigine_Value.StylePriority.UseBackColor = False
        Me.lblRefOrigine_Value.Text = "CODE BIC"
        Me.lblRefOrigine_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblTypeOrigine
        '
        Me.lblTypeOrigine.BackColor = System.Drawing.Color.Transparent
        Me.lblTypeOrigine.BorderColor = System.Drawing.Color.Black
        Me.lblTypeOrigine.CanGrow = False
        Me.lblTypeOrigine.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblTypeOrigine.ForeColor = System.Drawing.Color.Black
        Me.lblTypeOrigine.Location = New System.Drawing.Point(4, 17)
        Me.lblTypeOrigine.Name = "lblTypeOrigine"
        Me.lblTypeOrigine.Size = New System.Drawing.Size(125, 17)
        Me.lblTypeOrigine.StylePriority.UseBackColor = False
        Me.lblTypeOrigine.Text = "Type du fichier d'origine :"
        Me.lblTypeOrigine.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblTypeOrigine_Value
        '
        Me.lblTypeOrigine_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblTypeOrigine_Value.BorderColor = System.Drawing.Color.Black
        Me.lblTypeOrigine_Value.CanGrow = False
        Me.lblTypeOrigine_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblTypeOrigine_Value.ForeColor = System.Drawing.Color.Black
        Me.lblTypeOrigine_Value.Location = New System.Drawing.Point(142, 17)
        Me.lblTypeOrigine_Value.Name = "lblTypeOrigine_Value"
        Me.lblTypeOrigine_Value.Size = New System.Drawing.Size(520, 17)
        Me.lblTypeOrigine_Value.StylePriority.UseBackColor = False
        Me.lblTypeOrigine_Value.Text = "BANQUE"
        Me.lblTypeOrigine_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblStatus
        '
        Me.lblStatus.BackColor = System.Drawing.Color.Transparent
        Me.lblStatus.BorderColor = System.Drawing.Color.Black
        Me.lblStatus.CanGrow = False
        Me.lblStatus.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblStatus.ForeColor = System.Drawing.Color.Black
        Me.lblStatus.Location = New System.Drawing.Point(4, 68)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(125, 17)
        Me.lblStatus.StylePriority.UseBackColor = False
        Me.lblStatus.Text = "Statut :"
        Me.lblStatus.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblStatus_Value
        '
        Me.lblStatus_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblStatus_Value.BorderColor = System.Drawing.Color.Black
        Me.lblStatus_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblStatus_Value.ForeColor = System.Drawing.Color.Black
        Me.lblStatus_Value.Location = New System.Drawing.Point(142, 68)
        Me.lblStatus_Value.Name = "lblStatus_Value"
        Me.lblStatus_Value.Size = New System.Drawing.Size(520, 17)
        Me.lblStatus_Value.StylePriority.UseBackColor = False
        Me.lblStatus_Value.Text = "CODE BIC"
        Me.lblStatus_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'DCreation
        '
        Me.DCreation.BackColor = System.Drawing.Color.Transparent
        Me.DCreation.BorderColor = System.Drawing.Color.Black
        Me.DCreation.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.DCreation.ForeColor = System.Drawing.Color.Black
        Me.DCreation.Location = New System.Drawing.Point(142, 34)
        Me.DCreation.Name = "DCreation"
        Me.DCreation.Size = New System.Drawing.Size(520, 17)
        Me.DCreation.StylePriority.UseBackColor = False
        Me.DCreation.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel7
        '
        Me.XrLabel7.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel7.BorderColor = System.Drawing.Color.Black
        Me.XrLabel7.CanGrow = False
        Me.XrLabel7.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel7.ForeColor = System.Drawing.Color.Black
        Me.XrLabel7.Location = New System.Drawing.Point(4, 34)
        Me.XrLabel7.Name = "XrLabel7"
        Me.XrLabel7.Size = New System.Drawing.Size(125, 17)
        Me.XrLabel7.StylePriority.UseBackColor = False
        Me.XrLabel7.Text = "Date de création"
        Me.XrLabel7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel10
        '
        Me.XrLabel10.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel10.BorderColor = System.Drawing.Color.Black
        Me.XrLabel10.CanGrow = False
        Me.XrLabel10.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel10.ForeColor = System.Drawing.Color.Black
        Me.XrLabel10.Location = New System.Drawing.Point(4, 51)
        Me.XrLabel10.Name = "XrLabel10"
        Me.XrLabel10.Size = New System.Drawing.Size(125, 17)
        Me.XrLabel10.StylePriority.UseBackColor = False
        Me.XrLabel10.Text = "Details du fichier"
        Me.XrLabel10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'strDetailFichier
        '
        Me.strDetailFichier.BackColor = System.Drawing.Color.Transparent
        Me.strDetailFichier.BorderColor = System.Drawing.Color.Black
        Me.strDetailFichier.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.strDetailFichier.ForeColor = System.Drawing.Color.Black
        Me.strDetailFichier.Location = New System.Drawing.Point(142, 51)
        Me.strDetailFichier.Name = "strDetailFichier"
        Me.strDetailFichier.Size = New System.Drawing.Size(520, 17)
        Me.strDetailFichier.StylePriority.UseBackColor = False
        Me.strDetailFichier.Text = "-"
        Me.strDetailFichier.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'DetailReportStatusReason
        '
        Me.DetailReportStatusReason.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailStatusReason, Me.GroupHeaderReason, Me.GroupFooterReason, Me.DetailReportInfoCompl})
        Me.DetailReportStatusReason.Level = 0
        Me.DetailReportStatusReason.Name = "DetailReportStatusReason"
        '
        'DetailStatusReason
        '
        Me.DetailStatusReason.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblCodeRaison_Value})
        Me.DetailStatusReason.Height = 21
        Me.DetailStatusReason.Name = "DetailStatusReason"
        '
        'lblCodeRaison_Value
        '
        Me.lblCodeRaison_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblCodeRaison_Value.BorderColor = System.Drawing.Color.Black
        Me.lblCodeRaison_Value.CanGrow = False
        Me.lblCodeRaison_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblCodeRaison_Value.ForeColor = System.Drawing.Color.Black
        Me.lblCodeRaison_Value.Location = New System.Drawing.Point(4, 0)
        Me.lblCodeRaison_Value.Name = "lblCodeRaison_Value"
        Me.lblCodeRaison_Value.Size = New System.Drawing.Size(659, 15)
        Me.lblCodeRaison_Value.StylePriority.UseBackColor = False
        Me.lblCodeRaison_Value.Text = "Raison du statut :"
        Me.lblCodeRaison_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.lblCodeRaison_Value.Visible = False
        '
        'GroupHeaderReason
        '
        Me.GroupHeaderReason.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblCodeRaison})
        Me.GroupHeaderReason.Height = 30
        Me.GroupHeaderReason.KeepTogether = True
        Me.GroupHeaderReason.Name = "GroupHeaderReason"
        Me.GroupHeaderReason.RepeatEveryPage = True
        Me.GroupHeaderReason.Visible = False
        '
        'lblCodeRaison
        '
        Me.lblCodeRaison.BackColor = System.Drawing.Color.Transparent
        Me.lblCodeRaison.BorderColor = System.Drawing.Color.Black
        Me.lblCodeRaison.CanGrow = False
        Me.lblCodeRaison.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblCodeRaison.ForeColor = System.Drawing.Color.Black
        Me.lblCodeRaison.Location = New System.Drawing.Point(4, 8)
        Me.lblCodeRaison.Name = "lblCodeRaison"
        Me.lblCodeRaison.Size = New System.Drawing.Size(50, 15)
        Me.lblCodeRaison.StylePriority.UseBackColor = False
        Me.lblCodeRaison.StylePriority.UseFont = False
        Me.lblCodeRaison.Text = "Statut"
        Me.lblCodeRaison.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupFooterReason
        '
        Me.GroupFooterReason.Height = 2
        Me.GroupFooterReason.Name = "GroupFooterReason"
        Me.GroupFooterReason.RepeatEveryPage = True
        '
        'DetailReportInfoCompl
        '
        Me.DetailReportInfoCompl.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailInfoCompl, Me.GroupHeaderInfoCompl, Me.GroupFooterInfoCompl})
        Me.DetailReportInfoCompl.Level = 0
        Me.DetailReportInfoCompl.Name = "DetailReportInfoCompl"
        '
        'DetailInfoCompl
        '
        Me.DetailInfoCompl.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblInfoCompl_Value})
        Me.DetailInfoCompl.Height = 22
        Me.DetailInfoCompl.KeepTogether = True
        Me.DetailInfoCompl.Name = "DetailInfoCompl"
        '
        'lblInfoCompl_Value
        '
        Me.lblInfoCompl_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblInfoCompl_Value.BorderColor = System.Drawing.Color.Black
        Me.lblInfoCompl_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblInfoCompl_Value.ForeColor = System.Drawing.Color.Black
        Me.lblInfoCompl_Value.Location = New System.Drawing.Point(4, 0)
        Me.lblInfoCompl_Value.Multiline = True
        Me.lblInfoCompl_Value.Name = "lblInfoCompl_Value"
        Me.lblInfoCompl_Value.Size = New System.Drawing.Size(658, 15)
        Me.lblInfoCompl_Value.StylePriority.UseBackColor = False
        Me.lblInfoCompl_Value.Text = "Info. supplémentaire :"
        Me.lblInfoCompl_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderInfoCompl
        '
        Me.GroupHeaderInfoCompl.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblInfoCompl})
        Me.GroupHeaderInfoCompl.Height = 28
        Me.GroupHeaderInfoCompl.KeepTogether = True
        Me.GroupHeaderInfoCompl.Name = "GroupHeaderInfoCompl"
        Me.GroupHeaderInfoCompl.RepeatEveryPage = True
        '
        'lblInfoCompl
        '
        Me.lblInfoCompl.BackColor = System.Drawing.Color.Transparent
        Me.lblInfoCompl.BorderColor = System.Drawing.Color.Black
        Me.lblInfoCompl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblInfoCompl.ForeColor = System.Drawing.Color.Black
        Me.lblInfoCompl.Location = New System.Drawing.Point(4, 8)
        Me.lblInfoCompl.Multiline = True
        Me.lblInfoCompl.Name = "lblInfoCompl"
        Me.lblInfoCompl.Size = New System.Drawing.Size(167, 15)
        Me.lblInfoCompl.StylePriority.UseBackColor = False
        Me.lblInfoCompl.StylePriority.UseFont = False
        Me.lblInfoCompl.Text = "Informations complémentaires "
        Me.lblInfoCompl.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupFooterInfoCompl
        '
        Me.GroupFooterInfoCompl.Height = 8
        Me.GroupFooterInfoCompl.Name = "GroupFooterInfoCompl"
        Me.GroupFooterInfoCompl.RepeatEveryPage = True
        '
        'XrCrossBandBox5
        '
        Me.XrCrossBandBox5.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox5.BorderColor = System.Drawing.Color.Black
        Me.XrCrossBandBox5.BorderWidth = 1
        Me.XrCrossBandBox5.EndBand = Me.GroupHeader1
        Me.XrCrossBandBox5.EndPoint = New System.Drawing.Point(4, 36)
        Me.XrCrossBandBox5.Name = "XrCrossBandBox5"
        Me.XrCrossBandBox5.StartBand = Me.GroupHeader1
        Me.XrCrossBandBox5.StartPoint = New System.Drawing.Point(4, 0)
        Me.XrCrossBandBox5.Width = 659
        '
        'XR_REL_InfosComplementaires_ZENMEVEL_Bancaire
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageHeader, Me.PageFooter, Me.DetailReport, Me.GroupHeaderInfos, Me.GroupHeader, Me.DetailReportSolo})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox5})
        Me.Margins = New System.Drawing.Printing.Margins(80, 80, 80, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "9.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
End Class
