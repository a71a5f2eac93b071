<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_REL_InfosComplementaires_ZENMEVEL_Protocolaire
    Inherits DevExpress.XtraReports.UI.XtraReport

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur de composants
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur de composants
    'Elle peut être modifiée à l'aide du Concepteur de composants.
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.lblTitre = New DevExpress.XtraReports.UI.XRLabel
        Me.lblFichierAnalyse = New DevExpress.XtraReports.UI.XRLabel
        Me.lblFichierAnalyse_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDateEmission = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDateEmission_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBic_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.Text26 = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailReport = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailRemise = New DevExpress.XtraReports.UI.DetailBand
        Me.lblNumRemise = New DevExpress.XtraReports.UI.XRLabel
        Me.lblReferenceRemise = New DevExpress.XtraReports.UI.XRLabel
        Me.lblReferenceRemise_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNbTransactionRemise_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNbTransactionRemise = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLine1 = New DevExpress.XtraReports.UI.XRLine
        Me.lblCompteEmetteur = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCompteEmetteur_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblMontantTotal = New DevExpress.XtraReports.UI.XRLabel
        Me.lblMontantTotal_Valeur = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderRemise = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderInfos = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.lblBic = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeader = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.DetailReportSolo = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailSolo = New DevExpress.XtraReports.UI.DetailBand
        Me.lblRefOrigine = New DevExpress.XtraReports.UI.XRLabel
        Me.lblRefOrigine_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTypeOrigine = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTypeOrigine_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblStatus = New DevExpress.XtraReports.UI.XRLabel
        Me.lblStatus_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblMontantGlobal_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSociete_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailReportStatusReason = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailStatusReason = New DevExpress.XtraReports.UI.DetailBand
        Me.lblInfoCompl_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderReason = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.lblInfoCompl = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupFooterReason = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.XrCrossBandBox2 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSocieteRemise_Value = New DevExpress.XtraReports.UI.XRLabel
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
        Me.lblTitre.Location = New System.Drawing.Point(0, 3)
        Me.lblTitre.Name = "lblTitre"
        Me.lblTitre.Size = New System.Drawing.Size(667, 25)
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
        Me.lblFichierAnalyse.Location = New System.Drawing.Point(8, 0)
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
        Me.lblFichierAnalyse_Value.Size = New System.Drawing.Size(517, 12)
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
        Me.lblDateEmission.Location = New System.Drawing.Point(8, 25)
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
        Me.lblDateEmission_Value.Location = New System.Drawing.Point(142, 26)
        Me.lblDateEmission_Value.Name = "lblDateEmission_Value"
        Me.lblDateEmission_Value.Size = New System.Drawing.Size(517, 13)
        Me.lblDateEmission_Value.StylePriority.UseBackColor = False
        Me.lblDateEmission_Value.Text = "DATE"
        Me.lblDateEmission_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBic_Value
        '
        Me.lblBic_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblBic_Value.BorderColor = System.Drawing.Color.Black
        Me.lblBic_Value.CanGrow = False
        Me.lblBic_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblBic_Value.ForeColor = System.Drawing.Color.Black
        Me.lblBic_Value.Location = New System.Drawing.Point(142, 50)
        Me.lblBic_Value.Name = "lblBic_Value"
        Me.lblBic_Value.Size = New System.Drawing.Size(517, 17)
        Me.lblBic_Value.StylePriority.UseBackColor = False
        Me.lblBic_Value.Text = "CODE BIC"
        Me.lblBic_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        Me.XrPageInfo1.Location = New System.Drawing.Point(333, 0)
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
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text26})
        Me.PageFooter.Height = 32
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
        Me.Text26.Size = New System.Drawing.Size(666, 15)
        Me.Text26.StylePriority.UseBackColor = False
        Me.Text26.Text = "TURBO Suite Entreprise v2"
        Me.Text26.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'DetailReport
        '
        Me.DetailReport.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailRemise, Me.GroupHeaderRemise})
        Me.DetailReport.Level = 1
        Me.DetailReport.Name = "DetailReport"
        '
        'DetailRemise
        '
        Me.DetailRemise.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblNumRemise, Me.lblReferenceRemise, Me.lblReferenceRemise_Value, Me.lblNbTransactionRemise_Value, Me.lblNbTransactionRemise, Me.XrLine1, Me.lblCompteEmetteur, Me.lblCompteEmetteur_Value, Me.lblMontantTotal, Me.lblMontantTotal_Valeur, Me.XrLabel4, Me.lblSocieteRemise_Value})
        Me.DetailRemise.Height = 102
        Me.DetailRemise.Name = "DetailRemise"
        '
        'lblNumRemise
        '
        Me.lblNumRemise.BackColor = System.Drawing.Color.Transparent
        Me.lblNumRemise.BorderColor = System.Drawing.Color.Black
        Me.lblNumRemise.CanGrow = False
        Me.lblNumRemise.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblNumRemise.ForeColor = System.Drawing.Color.Black
        Me.lblNumRemise.Location = New System.Drawing.Point(17, 0)
        Me.lblNumRemise.Name = "lblNumRemise"
        Me.lblNumRemise.Size = New System.Drawing.Size(91, 12)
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
        Me.lblReferenceRemise.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblReferenceRemise.ForeColor = System.Drawing.Color.Black
        Me.lblReferenceRemise.Location = New System.Drawing.Point(25, 51)
        Me.lblReferenceRemise.Name = "lblReferenceRemise"
        Me.lblReferenceRemise.Size = New System.Drawing.Size(142, 17)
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
        Me.lblReferenceRemise_Value.Location = New System.Drawing.Point(217, 51)
        Me.lblReferenceRemise_Value.Name = "lblReferenceRemise_Value"
        Me.lblReferenceRemise_Value.Size = New System.Drawing.Size(442, 17)
        Me.lblReferenceRemise_Value.StylePriority.UseBackColor = False
        Me.lblReferenceRemise_Value.StylePriority.UseFont = False
        Me.lblReferenceRemise_Value.StylePriority.UseTextAlignment = False
        Me.lblReferenceRemise_Value.Text = "Référence :"
        Me.lblReferenceRemise_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblNbTransactionRemise_Value
        '
        Me.lblNbTransactionRemise_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblNbTransactionRemise_Value.BorderColor = System.Drawing.Color.Black
        Me.lblNbTransactionRemise_Value.CanGrow = False
        Me.lblNbTransactionRemise_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblNbTransactionRemise_Value.ForeColor = System.Drawing.Color.Black
        Me.lblNbTransactionRemise_Value.Location = New System.Drawing.Point(217, 68)
        Me.lblNbTransactionRemise_Value.Name = "lblNbTransactionRemise_Value"
        Me.lblNbTransactionRemise_Value.Size = New System.Drawing.Size(442, 17)
        Me.lblNbTransactionRemise_Value.StylePriority.UseBackColor = False
        Me.lblNbTransactionRemise_Value.StylePriority.UseFont = False
        Me.lblNbTransactionRemise_Value.StylePriority.UseTextAlignment = False
        Me.lblNbTransactionRemise_Value.Text = "Référence :"
        Me.lblNbTransactionRemise_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblNbTransactionRemise
        '
        Me.lblNbTransactionRemise.BackColor = System.Drawing.Color.Transparent
        Me.lblNbTransactionRemise.BorderColor = System.Drawing.Color.Black
        Me.lblNbTransactionRemise.CanGrow = False
        Me.lblNbTransactionRemise.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblNbTransactionRemise.ForeColor = System.Drawing.Color.Black
        Me.lblNbTransactionRemise.Location = New System.Drawing.Point(25, 68)
        Me.lblNbTransactionRemise.Name = "lblNbTransactionRemise"
        Me.lblNbTransactionRemise.Size = New System.Drawing.Size(142, 17)
        Me.lblNbTransactionRemise.StylePriority.UseBackColor = False
        Me.lblNbTransactionRemise.StylePriority.UseFont = False
        Me.lblNbTransactionRemise.StylePriority.UseTextAlignment = False
        Me.lblNbTransactionRemise.Text = "Nb. de transaction d'origine :"
        Me.lblNbTransactionRemise.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLine1
        '
        Me.XrLine1.Location = New System.Drawing.Point(108, 2)
        Me.XrLine1.Name = "XrLine1"
        Me.XrLine1.Size = New System.Drawing.Size(558, 8)
        '
        'lblCompteEmetteur
        '
        Me.lblCompteEmetteur.BackColor = System.Drawing.Color.Transparent
        Me.lblCompteEmetteur.BorderColor = System.Drawing.Color.Black
        Me.lblCompteEmetteur.CanGrow = False
        Me.lblCompteEmetteur.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblCompteEmetteur.ForeColor = System.Drawing.Color.Black
        Me.lblCompteEmetteur.Location = New System.Drawing.Point(25, 34)
        Me.lblCompteEmetteur.Name = "lblCompteEmetteur"
        Me.lblCompteEmetteur.Size = New System.Drawing.Size(142, 17)
        Me.lblCompteEmetteur.StylePriority.UseBackColor = False
        Me.lblCompteEmetteur.StylePriority.UseFont = False
        Me.lblCompteEmetteur.StylePriority.UseTextAlignment = False
        Me.lblCompteEmetteur.Text = "Compte émetteur :"
        Me.lblCompteEmetteur.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCompteEmetteur_Value
        '
        Me.lblCompteEmetteur_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblCompteEmetteur_Value.BorderColor = System.Drawing.Color.Black
        Me.lblCompteEmetteur_Value.CanGrow = False
        Me.lblCompteEmetteur_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblCompteEmetteur_Value.ForeColor = System.Drawing.Color.Black
        Me.lblCompteEmetteur_Value.Location = New System.Drawing.Point(217, 34)
        Me.lblCompteEmetteur_Value.Name = "lblCompteEmetteur_Value"
        Me.lblCompteEmetteur_Value.Size = New System.Drawing.Size(442, 17)
        Me.lblCompteEmetteur_Value.StylePriority.UseBackColor = False
        Me.lblCompteEmetteur_Value.StylePriority.UseFont = False
        Me.lblCompteEmetteur_Value.StylePriority.UseTextAlignment = False
        Me.lblCompteEmetteur_Value.Text = "Référence :"
        Me.lblCompteEmetteur_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblMontantTotal
        '
        Me.lblMontantTotal.BackColor = System.Drawing.Color.Transparent
        Me.lblMontantTotal.BorderColor = System.Drawing.Color.Black
        Me.lblMontantTotal.CanGrow = False
        Me.lblMontantTotal.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblMontantTotal.ForeColor = System.Drawing.Color.Black
        Me.lblMontantTotal.Location = New System.Drawing.Point(25, 85)
        Me.lblMontantTotal.Name = "lblMontantTotal"
        Me.lblMontantTotal.Size = New System.Drawing.Size(142, 17)
        Me.lblMontantTotal.StylePriority.UseBackColor = False
        Me.lblMontantTotal.StylePriority.UseFont = False
        Me.lblMontantTotal.StylePriority.UseTextAlignment = False
        Me.lblMontantTotal.Text = "Montant total :"
        Me.lblMontantTotal.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblMontantTotal_Valeur
        '
        Me.lblMontantTotal_Valeur.BackColor = System.Drawing.Color.Transparent
        Me.lblMontantTotal_Valeur.BorderColor = System.Drawing.Color.Black
        Me.lblMontantTotal_Valeur.CanGrow = False
        Me.lblMontantTotal_Valeur.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblMontantTotal_Valeur.ForeColor = System.Drawing.Color.Black
        Me.lblMontantTotal_Valeur.Location = New System.Drawing.Point(217, 85)
        Me.lblMontantTotal_Valeur.Name = "lblMontantTotal_Valeur"
        Me.lblMontantTotal_Valeur.Size = New System.Drawing.Size(442, 17)
        Me.lblMontantTotal_Valeur.StylePriority.UseBackColor = False
        Me.lblMontantTotal_Valeur.StylePriority.UseFont = False
        Me.lblMontantTotal_Valeur.StylePriority.UseTextAlignment = False
        Me.lblMontantTotal_Valeur.Text = "Référence :"
        Me.lblMontantTotal_Valeur.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderRemise
        '
        Me.GroupHeaderRemise.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel1})
        Me.GroupHeaderRemise.Height = 52
        Me.GroupHeaderRemise.Name = "GroupHeaderRemise"
        '
        'XrLabel1
        '
        Me.XrLabel1.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel1.BorderColor = System.Drawing.Color.Black
        Me.XrLabel1.CanGrow = False
        Me.XrLabel1.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel1.ForeColor = System.Drawing.Color.Black
        Me.XrLabel1.Location = New System.Drawing.Point(8, 33)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Size = New System.Drawing.Size(217, 17)
        Me.XrLabel1.StylePriority.UseBackColor = False
        Me.XrLabel1.StylePriority.UseFont = False
        Me.XrLabel1.StylePriority.UseTextAlignment = False
        Me.XrLabel1.Text = "Détail des remises du fichier concerné :"
        Me.XrLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderInfos
        '
        Me.GroupHeaderInfos.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblFichierAnalyse, Me.lblBic_Value, Me.lblDateEmission_Value, Me.lblDateEmission, Me.lblFichierAnalyse_Value, Me.lblBic})
        Me.GroupHeaderInfos.Height = 67
        Me.GroupHeaderInfos.Name = "GroupHeaderInfos"
        Me.GroupHeaderInfos.RepeatEveryPage = True
        '
        'lblBic
        '
        Me.lblBic.BackColor = System.Drawing.Color.Transparent
        Me.lblBic.BorderColor = System.Drawing.Color.Black
        Me.lblBic.CanGrow = False
        Me.lblBic.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblBic.ForeColor = System.Drawing.Color.Black
        Me.lblBic.Location = New System.Drawing.Point(8, 50)
        Me.lblBic.Name = "lblBic"
        Me.lblBic.Size = New System.Drawing.Size(117, 17)
        Me.lblBic.StylePriority.UseBackColor = False
        Me.lblBic.Text = "Code BIC :"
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
        Me.DetailSolo.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblRefOrigine, Me.lblRefOrigine_Value, Me.lblTypeOrigine, Me.lblTypeOrigine_Value, Me.lblStatus, Me.lblStatus_Value, Me.XrLabel2, Me.lblMontantGlobal_Value, Me.XrLabel3, Me.lblSociete_Value})
        Me.DetailSolo.Height = 92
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
        Me.lblRefOrigine.Location = New System.Drawing.Point(8, 0)
        Me.lblRefOrigine.Name = "lblRefOrigine"
        Me.lblRefOrigine.Size = New System.Drawing.Size(125, 17)
        Me.lblRefOrigine.StylePriority.UseBackColor = False
        Me.lblRefOrigine.Text = "Order ID :"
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
        Me.lblRefOrigine_Value.Size = New System.Drawing.Size(517, 17)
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
        Me.lblTypeOrigine.Location = New System.Drawing.Point(8, 17)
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
        Me.lblTypeOrigine_Value.Size = New System.Drawing.Size(517, 17)
        Me.lblTypeOrigine_Value.StylePriority.UseBackColor = False
        Me.lblTypeOrigine_Value.Text = "BANQUE"
        Me.lblTypeOrigine_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblStatus
        '
        Me.lblStatus.BackColor = System.Drawing.Color.Transparent
        Me.lblStatus.BorderColor = System.Drawing.Color.Black
        Me.lblStatus.CanGrow = False
        Me.lblStatus.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.ForeColor = System.Drawing.Color.Black
        Me.lblStatus.Location = New System.Drawing.Point(8, 68)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(125, 17)
        Me.lblStatus.StylePriority.UseBackColor = False
        Me.lblStatus.StylePriority.UseFont = False
        Me.lblStatus.Text = "Status :"
        Me.lblStatus.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblStatus_Value
        '
        Me.lblStatus_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblStatus_Value.BorderColor = System.Drawing.Color.Black
        Me.lblStatus_Value.CanGrow = False
        Me.lblStatus_Value.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus_Value.ForeColor = System.Drawing.Color.Black
        Me.lblStatus_Value.Location = New System.Drawing.Point(142, 68)
        Me.lblStatus_Value.Name = "lblStatus_Value"
        Me.lblStatus_Value.Size = New System.Drawing.Size(517, 17)
        Me.lblStatus_Value.StylePriority.UseBackColor = False
        Me.lblStatus_Value.StylePriority.UseFont = False
        Me.lblStatus_Value.Text = "CODE BIC"
        Me.lblStatus_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel2
        '
        Me.XrLabel2.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel2.BorderColor = System.Drawing.Color.Black
        Me.XrLabel2.CanGrow = False
        Me.XrLabel2.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel2.ForeColor = System.Drawing.Color.Black
        Me.XrLabel2.Location = New System.Drawing.Point(8, 34)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.Size = New System.Drawing.Size(125, 17)
        Me.XrLabel2.StylePriority.UseBackColor = False
        Me.XrLabel2.Text = "Montant global :"
        Me.XrLabel2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblMontantGlobal_Value
        '
        Me.lblMontantGlobal_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblMontantGlobal_Value.BorderColor = System.Drawing.Color.Black
        Me.lblMontantGlobal_Value.CanGrow = False
        Me.lblMontantGlobal_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblMontantGlobal_Value.ForeColor = System.Drawing.Color.Black
        Me.lblMontantGlobal_Value.Location = New System.Drawing.Point(142, 34)
        Me.lblMontantGlobal_Value.Name = "lblMontantGlobal_Value"
        Me.lblMontantGlobal_Value.Size = New System.Drawing.Size(517, 17)
        Me.lblMontantGlobal_Value.StylePriority.UseBackColor = False
        Me.lblMontantGlobal_Value.Text = "BANQUE"
        Me.lblMontantGlobal_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel3
        '
        Me.XrLabel3.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel3.BorderColor = System.Drawing.Color.Black
        Me.XrLabel3.CanGrow = False
        Me.XrLabel3.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel3.ForeColor = System.Drawing.Color.Black
        Me.XrLabel3.Location = New System.Drawing.Point(8, 51)
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.Size = New System.Drawing.Size(125, 17)
        Me.XrLabel3.StylePriority.UseBackColor = False
        Me.XrLabel3.Text = "Société :"
        Me.XrLabel3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSociete_Value
        '
        Me.lblSociete_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblSociete_Value.BorderColor = System.Drawing.Color.Black
        Me.lblSociete_Value.CanGrow = False
        Me.lblSociete_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblSociete_Value.ForeColor = System.Drawing.Color.Black
        Me.lblSociete_Value.Location = New System.Drawing.Point(142, 51)
        Me.lblSociete_Value.Name = "lblSociete_Value"
        Me.lblSociete_Value.Size = New System.Drawing.Size(517, 17)
        Me.lblSociete_Value.StylePriority.UseBackColor = False
        Me.lblSociete_Value.Text = "BANQUE"
        Me.lblSociete_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'DetailReportStatusReason
        '
        Me.DetailReportStatusReason.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailStatusReason, Me.GroupHeaderReason, Me.GroupFooterReason})
        Me.DetailReportStatusReason.Level = 0
        Me.DetailReportStatusReason.Name = "DetailReportStatusReason"
        '
        'DetailStatusReason
        '
        Me.DetailStatusReason.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblInfoCompl_Value})
        Me.DetailStatusReason.Height = 20
        Me.DetailStatusReason.Name = "DetailStatusReason"
        '
        'lblInfoCompl_Value
        '
        Me.lblInfoCompl_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblInfoCompl_Value.BorderColor = System.Drawing.Color.Black
        Me.lblInfoCompl_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblInfoCompl_Value.ForeColor = System.Drawing.Color.Black
        Me.lblInfoCompl_Value.Location = New System.Drawing.Point(8, 0)
        Me.lblInfoCompl_Value.Multiline = True
        Me.lblInfoCompl_Value.Name = "lblInfoCompl_Value"
        Me.lblInfoCompl_Value.Size = New System.Drawing.Size(650, 15)
        Me.lblInfoCompl_Value.StylePriority.UseBackColor = False
        Me.lblInfoCompl_Value.Text = "Info. supplémentaire :"
        Me.lblInfoCompl_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderReason
        '
        Me.GroupHeaderReason.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblInfoCompl})
        Me.GroupHeaderReason.Height = 47
        Me.GroupHeaderReason.Name = "GroupHeaderReason"
        '
        'lblInfoCompl
        '
        Me.lblInfoCompl.BackColor = System.Drawing.Color.Transparent
        Me.lblInfoCompl.BorderColor = System.Drawing.Color.Black
        Me.lblInfoCompl.CanGrow = False
        Me.lblInfoCompl.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblInfoCompl.ForeColor = System.Drawing.Color.Black
        Me.lblInfoCompl.Location = New System.Drawing.Point(8, 8)
        Me.lblInfoCompl.Name = "lblInfoCompl"
        Me.lblInfoCompl.Size = New System.Drawing.Size(650, 15)
        Me.lblInfoCompl.StylePriority.UseBackColor = False
        Me.lblInfoCompl.Text = "Informations complémentaires"
        Me.lblInfoCompl.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupFooterReason
        '
        Me.GroupFooterReason.Height = 2
        Me.GroupFooterReason.Name = "GroupFooterReason"
        '
        'XrCrossBandBox2
        '
        Me.XrCrossBandBox2.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox2.BorderWidth = 1
        Me.XrCrossBandBox2.EndBand = Me.GroupHeaderReason
        Me.XrCrossBandBox2.EndPoint = New System.Drawing.Point(0, 33)
        Me.XrCrossBandBox2.Name = "XrCrossBandBox2"
        Me.XrCrossBandBox2.StartBand = Me.GroupHeaderReason
        Me.XrCrossBandBox2.StartPoint = New System.Drawing.Point(0, 0)
        Me.XrCrossBandBox2.Width = 666
        '
        'XrCrossBandBox1
        '
        Me.XrCrossBandBox1.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox1.BorderColor = System.Drawing.Color.Black
        Me.XrCrossBandBox1.BorderWidth = 1
        Me.XrCrossBandBox1.EndBand = Me.GroupFooterReason
        Me.XrCrossBandBox1.EndPoint = New System.Drawing.Point(0, 2)
        Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
        Me.XrCrossBandBox1.StartBand = Me.GroupHeaderReason
        Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(0, 42)
        Me.XrCrossBandBox1.Width = 667
        '
        'XrLabel4
        '
        Me.XrLabel4.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel4.BorderColor = System.Drawing.Color.Black
        Me.XrLabel4.CanGrow = False
        Me.XrLabel4.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel4.ForeColor = System.Drawing.Color.Black
        Me.XrLabel4.Location = New System.Drawing.Point(25, 17)
        Me.XrLabel4.Name = "XrLabel4"
        Me.XrLabel4.Size = New System.Drawing.Size(142, 17)
        Me.XrLabel4.StylePriority.UseBackColor = False
        Me.XrLabel4.StylePriority.UseFont = False
        Me.XrLabel4.StylePriority.UseTextAlignment = False
        Me.XrLabel4.Text = "Société :"
        Me.XrLabel4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSocieteRemise_Value
        '
        Me.lblSocieteRemise_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblSocieteRemise_Value.BorderColor = System.Drawing.Color.Black
        Me.lblSocieteRemise_Value.CanGrow = False
        Me.lblSocieteRemise_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblSocieteRemise_Value.ForeColor = System.Drawing.Color.Black
        Me.lblSocieteRemise_Value.Location = New System.Drawing.Point(217, 17)
        Me.lblSocieteRemise_Value.Name = "lblSocieteRemise_Value"
        Me.lblSocieteRemise_Value.Size = New System.Drawing.Size(442, 17)
        Me.lblSocieteRemise_Value.StylePriority.UseBackColor = False
        Me.lblSocieteRemise_Value.StylePriority.UseFont = False
        Me.lblSocieteRemise_Value.StylePriority.UseTextAlignment = False
        Me.lblSocieteRemise_Value.Text = "Référence :"
        Me.lblSocieteRemise_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XR_REL_InfosComplementaires_ZENMEVEL_Protocolaire
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageHeader, Me.PageFooter, Me.DetailReport, Me.GroupHeaderInfos, Me.GroupHeader, Me.DetailReportSolo})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox2, Me.XrCrossBandBox1})
        Me.Margins = New System.Drawing.Printing.Margins(80, 80, 80, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "9.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents lblTitre As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblFichierAnalyse As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblFichierAnalyse_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDateEmission As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDateEmission_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBic_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents DetailReport As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailRemise As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents GroupHeaderInfos As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeader As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents Text26 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNumRemise As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBic As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblReferenceRemise As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailReportSolo As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailSolo As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents lblRefOrigine As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRefOrigine_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTypeOrigine As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTypeOrigine_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblStatus As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblStatus_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailReportStatusReason As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailStatusReason As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents GroupHeaderReason As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupFooterReason As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents XrCrossBandBox2 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents lblInfoCompl_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblInfoCompl As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeaderRemise As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblReferenceRemise_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNbTransactionRemise_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNbTransactionRemise As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLine1 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents lblCompteEmetteur As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCompteEmetteur_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMontantTotal As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMontantTotal_Valeur As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMontantGlobal_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSociete_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSocieteRemise_Value As DevExpress.XtraReports.UI.XRLabel
End Class
