<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_SMR_ActivationEnroll
    Inherits DevExpress.XtraReports.UI.XtraReport

    'REMARQUE : la procédure suivante est requise par le Concepteur d'états DevExpress
    'Elle peut être modifiée à l'aide du Concepteur d'états DevExpress.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not (components Is Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents Text1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents Detail1 As DevExpress.XtraReports.UI.DetailBand
    'REMARQUE : la procédure suivante est requise par le Concepteur d'états DevExpress
    'Elle peut être modifiée à l'aide du Concepteur d'états DevExpress.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.Text11 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.Text1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.DetailReport = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.Detail1 = New DevExpress.XtraReports.UI.DetailBand()
        Me.DetailReportEtat = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.DetailEtat = New DevExpress.XtraReports.UI.DetailBand()
        Me.DetailReport_Integre = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.DetailIntegre = New DevExpress.XtraReports.UI.DetailBand()
        Me.txtSMRDetail_QXBAN = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtSMRDetail_ReferencesClient = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtSMRDetail_RaisonSocialeDUsage = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtSMRDetail_RaisonSociale = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeaderIntegre = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.txtSMRGroupHeaderIntegre_NbDestinataires = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtSMRGroupHeaderIntegre_SocieteRattachee = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtSMRGroupHeaderFichier_Fichier = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtSMRGroupHeaderIntegre_ICQX = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text42 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text41 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupFooterEtat = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.GroupHeaderFichier = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.DetailReportSautDePage = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.DetailSautDePage = New DevExpress.XtraReports.UI.DetailBand()
        Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.XrCrossBandBox2 = New DevExpress.XtraReports.UI.XRCrossBandBox()
        Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.BackColor = System.Drawing.Color.Transparent
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text11, Me.lblDate, Me.XrPageInfo1})
        Me.PageHeader.Height = 66
        Me.PageHeader.Name = "PageHeader"
        Me.PageHeader.StylePriority.UseBackColor = False
        '
        'Text11
        '
        Me.Text11.BackColor = System.Drawing.Color.LightGray
        Me.Text11.BorderColor = System.Drawing.Color.Black
        Me.Text11.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Text11.CanGrow = False
        Me.Text11.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Text11.ForeColor = System.Drawing.Color.Black
        Me.Text11.Location = New System.Drawing.Point(0, 29)
        Me.Text11.Name = "Text11"
        Me.Text11.Size = New System.Drawing.Size(667, 33)
        Me.Text11.StylePriority.UseBackColor = False
        Me.Text11.StylePriority.UseBorders = False
        Me.Text11.StylePriority.UseTextAlignment = False
        Me.Text11.Text = "Enrôlements SEPAmail"
        Me.Text11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblDate
        '
        Me.lblDate.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lblDate.Location = New System.Drawing.Point(0, 4)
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
        Me.XrPageInfo1.Location = New System.Drawing.Point(333, 4)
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
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text1})
        Me.PageFooter.Height = 30
        Me.PageFooter.Name = "PageFooter"
        Me.PageFooter.StylePriority.UseBackColor = False
        '
        'Text1
        '
        Me.Text1.BackColor = System.Drawing.Color.Transparent
        Me.Text1.BorderColor = System.Drawing.Color.Black
        Me.Text1.CanGrow = False
        Me.Text1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text1.ForeColor = System.Drawing.Color.Black
        Me.Text1.Location = New System.Drawing.Point(0, 17)
        Me.Text1.Name = "Text1"
        Me.Text1.Size = New System.Drawing.Size(667, 13)
        Me.Text1.StylePriority.UseBackColor = False
        Me.Text1.Text = "TURBO Suite Entreprise v2"
        Me.Text1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Detail
        '
        Me.Detail.Height = 0
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
        '
        'DetailReport
        '
        Me.DetailReport.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail1, Me.DetailReportEtat})
        Me.DetailReport.Level = 0
        Me.DetailReport.Name = "DetailReport"
        '
        'Detail1
        '
        Me.Detail1.Height = 2
        Me.Detail1.KeepTogether = True
        Me.Detail1.Name = "Detail1"
        '
        'DetailReportEtat
        '
        Me.DetailReportEtat.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailEtat, Me.DetailReport_Integre, Me.GroupHeaderIntegre, Me.GroupFooterEtat, Me.GroupHeaderFichier, Me.DetailReportSautDePage})
        Me.DetailReportEtat.Level = 0
        Me.DetailReportEtat.Name = "DetailReportEtat"
        '
        'DetailEtat
        '
        Me.DetailEtat.Height = 20
        Me.DetailEtat.Name = "DetailEtat"
        '
        'DetailReport_Integre
        '
        Me.DetailReport_Integre.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailIntegre})
        Me.DetailReport_Integre.Level = 0
        Me.DetailReport_Integre.Name = "DetailReport_Integre"
        '
        'DetailIntegre
        '
        Me.DetailIntegre.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.txtSMRDetail_QXBAN, Me.txtSMRDetail_ReferencesClient, Me.txtSMRDetail_RaisonSocialeDUsage, Me.txtSMRDetail_RaisonSociale})
        Me.DetailIntegre.Height = 40
        Me.DetailIntegre.KeepTogether = True
        Me.DetailIntegre.Name = "DetailIntegre"
        '
        'txtSMRDetail_QXBAN
        '
        Me.txtSMRDetail_QXBAN.BackColor = System.Drawing.Color.Transparent
        Me.txtSMRDetail_QXBAN.BorderColor = System.Drawing.Color.Black
        Me.txtSMRDetail_QXBAN.CanGrow = False
        Me.txtSMRDetail_QXBAN.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.txtSMRDetail_QXBAN.ForeColor = System.Drawing.Color.Black
        Me.txtSMRDetail_QXBAN.Location = New System.Drawing.Point(430, 10)
        Me.txtSMRDetail_QXBAN.Name = "txtSMRDetail_QXBAN"
        Me.txtSMRDetail_QXBAN.Size = New System.Drawing.Size(229, 17)
        Me.txtSMRDetail_QXBAN.StylePriority.UseBackColor = False
        Me.txtSMRDetail_QXBAN.StylePriority.UseTextAlignment = False
        Me.txtSMRDetail_QXBAN.Text = "_QX63CEPAFRPP38293AM1LS2067V8NY45DT"
        Me.txtSMRDetail_QXBAN.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'txtSMRDetail_ReferencesClient
        '
        Me.txtSMRDetail_ReferencesClient.BackColor = System.Drawing.Color.Transparent
        Me.txtSMRDetail_ReferencesClient.BorderColor = System.Drawing.Color.Black
        Me.txtSMRDetail_ReferencesClient.CanGrow = False
        Me.txtSMRDetail_ReferencesClient.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.txtSMRDetail_ReferencesClient.ForeColor = System.Drawing.Color.Black
        Me.txtSMRDetail_ReferencesClient.Location = New System.Drawing.Point(200, 2)
        Me.txtSMRDetail_ReferencesClient.Name = "txtSMRDetail_ReferencesClient"
        Me.txtSMRDetail_ReferencesClient.Size = New System.Drawing.Size(225, 32)
        Me.txtSMRDetail_ReferencesClient.StylePriority.UseBackColor = False
        Me.txtSMRDetail_ReferencesClient.StylePriority.UseTextAlignment = False
        Me.txtSMRDetail_ReferencesClient.Text = "Références client"
        Me.txtSMRDetail_ReferencesClient.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'txtSMRDetail_RaisonSocialeDUsage
        '
        Me.txtSMRDetail_RaisonSocialeDUsage.BackColor = System.Drawing.Color.Transparent
        Me.txtSMRDetail_RaisonSocialeDUsage.BorderColor = System.Drawing.Color.Black
        Me.txtSMRDetail_RaisonSocialeDUsage.CanGrow = False
        Me.txtSMRDetail_RaisonSocialeDUsage.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.txtSMRDetail_RaisonSocialeDUsage.ForeColor = System.Drawing.Color.Black
        Me.txtSMRDetail_RaisonSocialeDUsage.Location = New System.Drawing.Point(7, 17)
        Me.txtSMRDetail_RaisonSocialeDUsage.Name = "txtSMRDetail_RaisonSocialeDUsage"
        Me.txtSMRDetail_RaisonSocialeDUsage.Size = New System.Drawing.Size(186, 17)
        Me.txtSMRDetail_RaisonSocialeDUsage.StylePriority.UseBackColor = False
        Me.txtSMRDetail_RaisonSocialeDUsage.StylePriority.UseTextAlignment = False
        Me.txtSMRDetail_RaisonSocialeDUsage.Text = "Nom d'Usage"
        Me.txtSMRDetail_RaisonSocialeDUsage.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'txtSMRDetail_RaisonSociale
        '
        Me.txtSMRDetail_RaisonSociale.BackColor = System.Drawing.Color.Transparent
        Me.txtSMRDetail_RaisonSociale.BorderColor = System.Drawing.Color.Black
        Me.txtSMRDetail_RaisonSociale.CanGrow = False
        Me.txtSMRDetail_RaisonSociale.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.txtSMRDetail_RaisonSociale.ForeColor = System.Drawing.Color.Black
        Me.txtSMRDetail_RaisonSociale.Location = New System.Drawing.Point(7, 0)
        Me.txtSMRDetail_RaisonSociale.Name = "txtSMRDetail_RaisonSociale"
        Me.txtSMRDetail_RaisonSociale.Size = New System.Drawing.Size(188, 17)
        Me.txtSMRDetail_RaisonSociale.StylePriority.UseBackColor = False
        Me.txtSMRDetail_RaisonSociale.StylePriority.UseTextAlignment = False
        Me.txtSMRDetail_RaisonSociale.Text = "Nom ou Raison Sociale"
        Me.txtSMRDetail_RaisonSociale.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderIntegre
        '
        Me.GroupHeaderIntegre.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.txtSMRGroupHeaderIntegre_NbDestinataires, Me.XrLabel4, Me.txtSMRGroupHeaderIntegre_SocieteRattachee, Me.XrLabel1, Me.txtSMRGroupHeaderFichier_Fichier, Me.XrLabel6, Me.XrLabel3, Me.XrLabel2, Me.txtSMRGroupHeaderIntegre_ICQX, Me.Text42, Me.Text41})
        Me.GroupHeaderIntegre.Height = 150
        Me.GroupHeaderIntegre.KeepTogether = True
        Me.GroupHeaderIntegre.Level = 1
        Me.GroupHeaderIntegre.Name = "GroupHeaderIntegre"
        Me.GroupHeaderIntegre.RepeatEveryPage = True
        '
        'txtSMRGroupHeaderIntegre_NbDestinataires
        '
        Me.txtSMRGroupHeaderIntegre_NbDestinataires.BackColor = System.Drawing.Color.Transparent
        Me.txtSMRGroupHeaderIntegre_NbDestinataires.BorderColor = System.Drawing.Color.Black
        Me.txtSMRGroupHeaderIntegre_NbDestinataires.CanGrow = False
        Me.txtSMRGroupHeaderIntegre_NbDestinataires.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtSMRGroupHeaderIntegre_NbDestinataires.ForeColor = System.Drawing.Color.Black
        Me.txtSMRGroupHeaderIntegre_NbDestinataires.Location = New System.Drawing.Point(190, 67)
        Me.txtSMRGroupHeaderIntegre_NbDestinataires.Name = "txtSMRGroupHeaderIntegre_NbDestinataires"
        Me.txtSMRGroupHeaderIntegre_NbDestinataires.Size = New System.Drawing.Size(462, 17)
        Me.txtSMRGroupHeaderIntegre_NbDestinataires.StylePriority.UseBackColor = False
        Me.txtSMRGroupHeaderIntegre_NbDestinataires.Text = "NB_DESTINATAIRES"
        Me.txtSMRGroupHeaderIntegre_NbDestinataires.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel4
        '
        Me.XrLabel4.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel4.BorderColor = System.Drawing.Color.Black
        Me.XrLabel4.CanGrow = False
        Me.XrLabel4.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel4.ForeColor = System.Drawing.Color.Black
        Me.XrLabel4.Location = New System.Drawing.Point(2, 67)
        Me.XrLabel4.Name = "XrLabel4"
        Me.XrLabel4.Size = New System.Drawing.Size(170, 17)
        Me.XrLabel4.StylePriority.UseBackColor = False
        Me.XrLabel4.Text = "Nombre de destinataires :"
        Me.XrLabel4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'txtSMRGroupHeaderIntegre_SocieteRattachee
        '
        Me.txtSMRGroupHeaderIntegre_SocieteRattachee.BackColor = System.Drawing.Color.Transparent
        Me.txtSMRGroupHeaderIntegre_SocieteRattachee.BorderColor = System.Drawing.Color.Black
        Me.txtSMRGroupHeaderIntegre_SocieteRattachee.CanGrow = False
        Me.txtSMRGroupHeaderIntegre_SocieteRattachee.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtSMRGroupHeaderIntegre_SocieteRattachee.ForeColor = System.Drawing.Color.Black
        Me.txtSMRGroupHeaderIntegre_SocieteRattachee.Location = New System.Drawing.Point(190, 48)
        Me.txtSMRGroupHeaderIntegre_SocieteRattachee.Name = "txtSMRGroupHeaderIntegre_SocieteRattachee"
        Me.txtSMRGroupHeaderIntegre_SocieteRattachee.Size = New System.Drawing.Size(462, 17)
        Me.txtSMRGroupHeaderIntegre_SocieteRattachee.StylePriority.UseBackColor = False
        Me.txtSMRGroupHeaderIntegre_SocieteRattachee.Text = "NB_SOCIETES_RATTACHEES"
        Me.txtSMRGroupHeaderIntegre_SocieteRattachee.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel1
        '
        Me.XrLabel1.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel1.BorderColor = System.Drawing.Color.Black
        Me.XrLabel1.CanGrow = False
        Me.XrLabel1.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel1.ForeColor = System.Drawing.Color.Black
        Me.XrLabel1.Location = New System.Drawing.Point(2, 48)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Size = New System.Drawing.Size(170, 17)
        Me.XrLabel1.StylePriority.UseBackColor = False
        Me.XrLabel1.Text = "Société(s) rattachée(s) :"
        Me.XrLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'txtSMRGroupHeaderFichier_Fichier
        '
        Me.txtSMRGroupHeaderFichier_Fichier.BackColor = System.Drawing.Color.Transparent
        Me.txtSMRGroupHeaderFichier_Fichier.BorderColor = System.Drawing.Color.Black
        Me.txtSMRGroupHeaderFichier_Fichier.CanGrow = False
        Me.txtSMRGroupHeaderFichier_Fichier.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtSMRGroupHeaderFichier_Fichier.ForeColor = System.Drawing.Color.Black
        Me.txtSMRGroupHeaderFichier_Fichier.Location = New System.Drawing.Point(2, 6)
        Me.txtSMRGroupHeaderFichier_Fichier.Name = "txtSMRGroupHeaderFichier_Fichier"
        Me.txtSMRGroupHeaderFichier_Fichier.Size = New System.Drawing.Size(664, 17)
        Me.txtSMRGroupHeaderFichier_Fichier.StylePriority.UseBackColor = False
        Me.txtSMRGroupHeaderFichier_Fichier.Text = "Fichier"
        Me.txtSMRGroupHeaderFichier_Fichier.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel6
        '
        Me.XrLabel6.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel6.BorderColor = System.Drawing.Color.Black
        Me.XrLabel6.CanGrow = False
        Me.XrLabel6.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel6.ForeColor = System.Drawing.Color.Black
        Me.XrLabel6.Location = New System.Drawing.Point(430, 103)
        Me.XrLabel6.Name = "XrLabel6"
        Me.XrLabel6.Size = New System.Drawing.Size(226, 17)
        Me.XrLabel6.StylePriority.UseBackColor = False
        Me.XrLabel6.StylePriority.UseTextAlignment = False
        Me.XrLabel6.Text = "QXBAN"
        Me.XrLabel6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel3
        '
        Me.XrLabel3.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel3.BorderColor = System.Drawing.Color.Black
        Me.XrLabel3.CanGrow = False
        Me.XrLabel3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel3.ForeColor = System.Drawing.Color.Black
        Me.XrLabel3.Location = New System.Drawing.Point(203, 103)
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.Size = New System.Drawing.Size(99, 17)
        Me.XrLabel3.StylePriority.UseBackColor = False
        Me.XrLabel3.StylePriority.UseTextAlignment = False
        Me.XrLabel3.Text = "Références client"
        Me.XrLabel3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel2
        '
        Me.XrLabel2.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel2.BorderColor = System.Drawing.Color.Black
        Me.XrLabel2.CanGrow = False
        Me.XrLabel2.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel2.ForeColor = System.Drawing.Color.Black
        Me.XrLabel2.Location = New System.Drawing.Point(2, 29)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.Size = New System.Drawing.Size(170, 17)
        Me.XrLabel2.StylePriority.UseBackColor = False
        Me.XrLabel2.Text = "Id. Créancier (ICQX) :"
        Me.XrLabel2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'txtSMRGroupHeaderIntegre_ICQX
        '
        Me.txtSMRGroupHeaderIntegre_ICQX.BackColor = System.Drawing.Color.Transparent
        Me.txtSMRGroupHeaderIntegre_ICQX.BorderColor = System.Drawing.Color.Black
        Me.txtSMRGroupHeaderIntegre_ICQX.CanGrow = False
        Me.txtSMRGroupHeaderIntegre_ICQX.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtSMRGroupHeaderIntegre_ICQX.ForeColor = System.Drawing.Color.Black
        Me.txtSMRGroupHeaderIntegre_ICQX.Location = New System.Drawing.Point(190, 29)
        Me.txtSMRGroupHeaderIntegre_ICQX.Name = "txtSMRGroupHeaderIntegre_ICQX"
        Me.txtSMRGroupHeaderIntegre_ICQX.Size = New System.Drawing.Size(462, 17)
        Me.txtSMRGroupHeaderIntegre_ICQX.StylePriority.UseBackColor = False
        Me.txtSMRGroupHeaderIntegre_ICQX.Text = "ICQX"
        Me.txtSMRGroupHeaderIntegre_ICQX.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text42
        '
        Me.Text42.BackColor = System.Drawing.Color.Transparent
        Me.Text42.BorderColor = System.Drawing.Color.Black
        Me.Text42.CanGrow = False
        Me.Text42.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text42.ForeColor = System.Drawing.Color.Black
        Me.Text42.Location = New System.Drawing.Point(7, 114)
        Me.Text42.Name = "Text42"
        Me.Text42.Size = New System.Drawing.Size(148, 17)
        Me.Text42.StylePriority.UseBackColor = False
        Me.Text42.StylePriority.UseTextAlignment = False
        Me.Text42.Text = "Nom d'Usage"
        Me.Text42.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text41
        '
        Me.Text41.BackColor = System.Drawing.Color.Transparent
        Me.Text41.BorderColor = System.Drawing.Color.Black
        Me.Text41.CanGrow = False
        Me.Text41.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text41.ForeColor = System.Drawing.Color.Black
        Me.Text41.Location = New System.Drawing.Point(7, 97)
        Me.Text41.Name = "Text41"
        Me.Text41.Size = New System.Drawing.Size(148, 17)
        Me.Text41.StylePriority.UseBackColor = False
        Me.Text41.StylePriority.UseTextAlignment = False
        Me.Text41.Text = "Nom ou Raison Sociale"
        Me.Text41.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupFooterEtat
        '
        Me.GroupFooterEtat.Height = 31
        Me.GroupFooterEtat.Name = "GroupFooterEtat"
        Me.GroupFooterEtat.PageBreak = DevExpress.XtraReports.UI.PageBreak.AfterBand
        Me.GroupFooterEtat.RepeatEveryPage = True
        '
        'GroupHeaderFichier
        '
        Me.GroupHeaderFichier.Height = 0
        Me.GroupHeaderFichier.KeepTogether = True
        Me.GroupHeaderFichier.Level = 2
        Me.GroupHeaderFichier.Name = "GroupHeaderFichier"
        '
        'DetailReportSautDePage
        '
        Me.DetailReportSautDePage.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailSautDePage})
        Me.DetailReportSautDePage.Level = 1
        Me.DetailReportSautDePage.Name = "DetailReportSautDePage"
        '
        'DetailSautDePage
        '
        Me.DetailSautDePage.Height = 3
        Me.DetailSautDePage.Name = "DetailSautDePage"
        '
        'ReportFooter
        '
        Me.ReportFooter.Height = 0
        Me.ReportFooter.Name = "ReportFooter"
        '
        'XrCrossBandBox2
        '
        Me.XrCrossBandBox2.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox2.BorderWidth = 1
        Me.XrCrossBandBox2.EndBand = Me.GroupHeaderIntegre
        Me.XrCrossBandBox2.EndPoint = New System.Drawing.Point(0, 133)
        Me.XrCrossBandBox2.Name = "XrCrossBandBox2"
        Me.XrCrossBandBox2.StartBand = Me.GroupHeaderIntegre
        Me.XrCrossBandBox2.StartPoint = New System.Drawing.Point(0, 93)
        Me.XrCrossBandBox2.Width = 665
        '
        'XrCrossBandBox1
        '
        Me.XrCrossBandBox1.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox1.BorderWidth = 1
        Me.XrCrossBandBox1.EndBand = Me.GroupFooterEtat
        Me.XrCrossBandBox1.EndPoint = New System.Drawing.Point(0, 18)
        Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
        Me.XrCrossBandBox1.StartBand = Me.GroupHeaderIntegre
        Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(0, 140)
        Me.XrCrossBandBox1.Width = 666
        '
        'XR_SMR_ActivationEnroll
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageHeader, Me.PageFooter, Me.DetailReport, Me.ReportFooter})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox2, Me.XrCrossBandBox1})
        Me.Margins = New System.Drawing.Printing.Margins(80, 79, 80, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.SnapToGrid = False
        Me.Version = "9.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Text11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents DetailReport As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailReportEtat As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailEtat As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReport_Integre As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailIntegre As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents GroupHeaderIntegre As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupFooterEtat As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents ReportFooter As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents GroupHeaderFichier As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents DetailReportSautDePage As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailSautDePage As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents txtSMRGroupHeaderIntegre_NbDestinataires As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtSMRGroupHeaderIntegre_SocieteRattachee As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtSMRGroupHeaderFichier_Fichier As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtSMRGroupHeaderIntegre_ICQX As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text42 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text41 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrCrossBandBox2 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents txtSMRDetail_QXBAN As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtSMRDetail_ReferencesClient As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtSMRDetail_RaisonSocialeDUsage As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtSMRDetail_RaisonSociale As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox
End Class
