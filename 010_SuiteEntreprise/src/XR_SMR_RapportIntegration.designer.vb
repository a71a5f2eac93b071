<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_SMR_RapportIntegration
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the report designer
    'It can be modified using the Report Designer. 
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtSMRGroupHeaderFichier_Fichier = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text41 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text42 = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text11 = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtSMRDetailIntegre_NomEmetteur = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtSMRReportFooter_NombreTotalDeFichiers = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.Text1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.DetailReport = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.Detail1 = New DevExpress.XtraReports.UI.DetailBand()
        Me.DetailReportEtat = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.DetailEtat = New DevExpress.XtraReports.UI.DetailBand()
        Me.DetailReport_Integre = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.DetailIntegre = New DevExpress.XtraReports.UI.DetailBand()
        Me.txtSMRDetailIntegre_CompteEmetteur = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtSMRDetailIntegre_NomDestinataire = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtSMRDetailIntegre_CompteDestinataire = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtSMRDetailIntegre_Resultat = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtSMRDetailIntegre_Commentaires = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeaderIntegre = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.txtSMRGroupHeaderIntegre_NbMissivesIntegrees = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupFooterEtat = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.GroupHeaderFichier = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.DetailReportSautDePage = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.DetailSautDePage = New DevExpress.XtraReports.UI.DetailBand()
        Me.XrPageBreak1 = New DevExpress.XtraReports.UI.XRPageBreak()
        Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox()
        Me.XrCrossBandBox2 = New DevExpress.XtraReports.UI.XRCrossBandBox()
        Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.XrLine1 = New DevExpress.XtraReports.UI.XRLine()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'txtSMRGroupHeaderFichier_Fichier
        '
        Me.txtSMRGroupHeaderFichier_Fichier.BackColor = System.Drawing.Color.Transparent
        Me.txtSMRGroupHeaderFichier_Fichier.BorderColor = System.Drawing.Color.Black
        Me.txtSMRGroupHeaderFichier_Fichier.CanGrow = False
        Me.txtSMRGroupHeaderFichier_Fichier.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtSMRGroupHeaderFichier_Fichier.ForeColor = System.Drawing.Color.Black
        Me.txtSMRGroupHeaderFichier_Fichier.Location = New System.Drawing.Point(1, 5)
        Me.txtSMRGroupHeaderFichier_Fichier.Name = "txtSMRGroupHeaderFichier_Fichier"
        Me.txtSMRGroupHeaderFichier_Fichier.Size = New System.Drawing.Size(664, 17)
        Me.txtSMRGroupHeaderFichier_Fichier.StylePriority.UseBackColor = False
        Me.txtSMRGroupHeaderFichier_Fichier.Text = "Fichier"
        Me.txtSMRGroupHeaderFichier_Fichier.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text41
        '
        Me.Text41.BackColor = System.Drawing.Color.Transparent
        Me.Text41.BorderColor = System.Drawing.Color.Black
        Me.Text41.CanGrow = False
        Me.Text41.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text41.ForeColor = System.Drawing.Color.Black
        Me.Text41.Location = New System.Drawing.Point(6, 59)
        Me.Text41.Name = "Text41"
        Me.Text41.Size = New System.Drawing.Size(200, 17)
        Me.Text41.StylePriority.UseBackColor = False
        Me.Text41.StylePriority.UseTextAlignment = False
        Me.Text41.Text = "Emetteur"
        Me.Text41.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text42
        '
        Me.Text42.BackColor = System.Drawing.Color.Transparent
        Me.Text42.BorderColor = System.Drawing.Color.Black
        Me.Text42.CanGrow = False
        Me.Text42.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text42.ForeColor = System.Drawing.Color.Black
        Me.Text42.Location = New System.Drawing.Point(215, 59)
        Me.Text42.Name = "Text42"
        Me.Text42.Size = New System.Drawing.Size(200, 17)
        Me.Text42.StylePriority.UseBackColor = False
        Me.Text42.StylePriority.UseTextAlignment = False
        Me.Text42.Text = "Destinataire"
        Me.Text42.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'PageHeader
        '
        Me.PageHeader.BackColor = System.Drawing.Color.Transparent
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPageInfo1, Me.lblDate, Me.Text11})
        Me.PageHeader.Height = 66
        Me.PageHeader.Name = "PageHeader"
        Me.PageHeader.StylePriority.UseBackColor = False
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
        'Text11
        '
        Me.Text11.BackColor = System.Drawing.Color.LightGray
        Me.Text11.BorderColor = System.Drawing.Color.Black
        Me.Text11.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Text11.CanGrow = False
        Me.Text11.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Text11.ForeColor = System.Drawing.Color.Black
        Me.Text11.Location = New System.Drawing.Point(0, 25)
        Me.Text11.Name = "Text11"
        Me.Text11.Size = New System.Drawing.Size(667, 33)
        Me.Text11.StylePriority.UseBackColor = False
        Me.Text11.StylePriority.UseBorders = False
        Me.Text11.StylePriority.UseTextAlignment = False
        Me.Text11.Text = "Rapport d'intégration SEPAmail"
        Me.Text11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'txtSMRDetailIntegre_NomEmetteur
        '
        Me.txtSMRDetailIntegre_NomEmetteur.BackColor = System.Drawing.Color.Transparent
        Me.txtSMRDetailIntegre_NomEmetteur.BorderColor = System.Drawing.Color.Black
        Me.txtSMRDetailIntegre_NomEmetteur.CanGrow = False
        Me.txtSMRDetailIntegre_NomEmetteur.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.txtSMRDetailIntegre_NomEmetteur.ForeColor = System.Drawing.Color.Black
        Me.txtSMRDetailIntegre_NomEmetteur.Location = New System.Drawing.Point(6, 0)
        Me.txtSMRDetailIntegre_NomEmetteur.Name = "txtSMRDetailIntegre_NomEmetteur"
        Me.txtSMRDetailIntegre_NomEmetteur.Size = New System.Drawing.Size(200, 17)
        Me.txtSMRDetailIntegre_NomEmetteur.StylePriority.UseBackColor = False
        Me.txtSMRDetailIntegre_NomEmetteur.StylePriority.UseTextAlignment = False
        Me.txtSMRDetailIntegre_NomEmetteur.Text = "txtSMRDetailIntegre_NomEmetteur"
        Me.txtSMRDetailIntegre_NomEmetteur.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'txtSMRReportFooter_NombreTotalDeFichiers
        '
        Me.txtSMRReportFooter_NombreTotalDeFichiers.BackColor = System.Drawing.Color.Transparent
        Me.txtSMRReportFooter_NombreTotalDeFichiers.BorderColor = System.Drawing.Color.Black
        Me.txtSMRReportFooter_NombreTotalDeFichiers.CanGrow = False
        Me.txtSMRReportFooter_NombreTotalDeFichiers.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtSMRReportFooter_NombreTotalDeFichiers.ForeColor = System.Drawing.Color.Black
        Me.txtSMRReportFooter_NombreTotalDeFichiers.Location = New System.Drawing.Point(2, 16)
        Me.txtSMRReportFooter_NombreTotalDeFichiers.Name = "txtSMRReportFooter_NombreTotalDeFichiers"
        Me.txtSMRReportFooter_NombreTotalDeFichiers.Size = New System.Drawing.Size(650, 13)
        Me.txtSMRReportFooter_NombreTotalDeFichiers.StylePriority.UseBackColor = False
        Me.txtSMRReportFooter_NombreTotalDeFichiers.Text = "Nombre total de fichiers :"
        Me.txtSMRReportFooter_NombreTotalDeFichiers.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        Me.Detail1.Height = 0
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
        Me.DetailIntegre.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.txtSMRDetailIntegre_NomEmetteur, Me.txtSMRDetailIntegre_CompteEmetteur, Me.txtSMRDetailIntegre_NomDestinataire, Me.txtSMRDetailIntegre_CompteDestinataire, Me.txtSMRDetailIntegre_Resultat, Me.txtSMRDetailIntegre_Commentaires})
        Me.DetailIntegre.Height = 40
        Me.DetailIntegre.KeepTogether = True
        Me.DetailIntegre.Name = "DetailIntegre"
        '
        'txtSMRDetailIntegre_CompteEmetteur
        '
        Me.txtSMRDetailIntegre_CompteEmetteur.BackColor = System.Drawing.Color.Transparent
        Me.txtSMRDetailIntegre_CompteEmetteur.BorderColor = System.Drawing.Color.Black
        Me.txtSMRDetailIntegre_CompteEmetteur.CanGrow = False
        Me.txtSMRDetailIntegre_CompteEmetteur.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.txtSMRDetailIntegre_CompteEmetteur.ForeColor = System.Drawing.Color.Black
        Me.txtSMRDetailIntegre_CompteEmetteur.Location = New System.Drawing.Point(6, 19)
        Me.txtSMRDetailIntegre_CompteEmetteur.Name = "txtSMRDetailIntegre_CompteEmetteur"
        Me.txtSMRDetailIntegre_CompteEmetteur.Size = New System.Drawing.Size(200, 17)
        Me.txtSMRDetailIntegre_CompteEmetteur.StylePriority.UseBackColor = False
        Me.txtSMRDetailIntegre_CompteEmetteur.StylePriority.UseTextAlignment = False
        Me.txtSMRDetailIntegre_CompteEmetteur.Text = "txtSMRDetailIntegre_CompteEmetteur"
        Me.txtSMRDetailIntegre_CompteEmetteur.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'txtSMRDetailIntegre_NomDestinataire
        '
        Me.txtSMRDetailIntegre_NomDestinataire.BackColor = System.Drawing.Color.Transparent
        Me.txtSMRDetailIntegre_NomDestinataire.BorderColor = System.Drawing.Color.Black
        Me.txtSMRDetailIntegre_NomDestinataire.CanGrow = False
        Me.txtSMRDetailIntegre_NomDestinataire.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.txtSMRDetailIntegre_NomDestinataire.ForeColor = System.Drawing.Color.Black
        Me.txtSMRDetailIntegre_NomDestinataire.Location = New System.Drawing.Point(215, 0)
        Me.txtSMRDetailIntegre_NomDestinataire.Name = "txtSMRDetailIntegre_NomDestinataire"
        Me.txtSMRDetailIntegre_NomDestinataire.Size = New System.Drawing.Size(200, 17)
        Me.txtSMRDetailIntegre_NomDestinataire.StylePriority.UseBackColor = False
        Me.txtSMRDetailIntegre_NomDestinataire.StylePriority.UseTextAlignment = False
        Me.txtSMRDetailIntegre_NomDestinataire.Text = "txtSMRDetailIntegre_NomDestinataire"
        Me.txtSMRDetailIntegre_NomDestinataire.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'txtSMRDetailIntegre_CompteDestinataire
        '
        Me.txtSMRDetailIntegre_CompteDestinataire.BackColor = System.Drawing.Color.Transparent
        Me.txtSMRDetailIntegre_CompteDestinataire.BorderColor = System.Drawing.Color.Black
        Me.txtSMRDetailIntegre_CompteDestinataire.CanGrow = False
        Me.txtSMRDetailIntegre_CompteDestinataire.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.txtSMRDetailIntegre_CompteDestinataire.ForeColor = System.Drawing.Color.Black
        Me.txtSMRDetailIntegre_CompteDestinataire.Location = New System.Drawing.Point(215, 19)
        Me.txtSMRDetailIntegre_CompteDestinataire.Name = "txtSMRDetailIntegre_CompteDestinataire"
        Me.txtSMRDetailIntegre_CompteDestinataire.Size = New System.Drawing.Size(200, 17)
        Me.txtSMRDetailIntegre_CompteDestinataire.StylePriority.UseBackColor = False
        Me.txtSMRDetailIntegre_CompteDestinataire.StylePriority.UseTextAlignment = False
        Me.txtSMRDetailIntegre_CompteDestinataire.Text = "txtSMRDetailIntegre_NomDestinataire"
        Me.txtSMRDetailIntegre_CompteDestinataire.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'txtSMRDetailIntegre_Resultat
        '
        Me.txtSMRDetailIntegre_Resultat.BackColor = System.Drawing.Color.Transparent
        Me.txtSMRDetailIntegre_Resultat.BorderColor = System.Drawing.Color.Black
        Me.txtSMRDetailIntegre_Resultat.CanGrow = False
        Me.txtSMRDetailIntegre_Resultat.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.txtSMRDetailIntegre_Resultat.ForeColor = System.Drawing.Color.Black
        Me.txtSMRDetailIntegre_Resultat.Location = New System.Drawing.Point(458, 9)
        Me.txtSMRDetailIntegre_Resultat.Name = "txtSMRDetailIntegre_Resultat"
        Me.txtSMRDetailIntegre_Resultat.Size = New System.Drawing.Size(51, 17)
        Me.txtSMRDetailIntegre_Resultat.StylePriority.UseBackColor = False
        Me.txtSMRDetailIntegre_Resultat.StylePriority.UseTextAlignment = False
        Me.txtSMRDetailIntegre_Resultat.Text = "txtSMRDetailIntegre_Resultat"
        Me.txtSMRDetailIntegre_Resultat.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'txtSMRDetailIntegre_Commentaires
        '
        Me.txtSMRDetailIntegre_Commentaires.BackColor = System.Drawing.Color.Transparent
        Me.txtSMRDetailIntegre_Commentaires.BorderColor = System.Drawing.Color.Black
        Me.txtSMRDetailIntegre_Commentaires.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.txtSMRDetailIntegre_Commentaires.ForeColor = System.Drawing.Color.Black
        Me.txtSMRDetailIntegre_Commentaires.Location = New System.Drawing.Point(553, 0)
        Me.txtSMRDetailIntegre_Commentaires.Multiline = True
        Me.txtSMRDetailIntegre_Commentaires.Name = "txtSMRDetailIntegre_Commentaires"
        Me.txtSMRDetailIntegre_Commentaires.Size = New System.Drawing.Size(105, 34)
        Me.txtSMRDetailIntegre_Commentaires.StylePriority.UseBackColor = False
        Me.txtSMRDetailIntegre_Commentaires.StylePriority.UseTextAlignment = False
        Me.txtSMRDetailIntegre_Commentaires.Text = "txtSMRDetailIntegre_Commentaires"
        Me.txtSMRDetailIntegre_Commentaires.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderIntegre
        '
        Me.GroupHeaderIntegre.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text41, Me.Text42, Me.txtSMRGroupHeaderIntegre_NbMissivesIntegrees, Me.XrLabel2, Me.XrLabel3, Me.XrLabel6, Me.txtSMRGroupHeaderFichier_Fichier})
        Me.GroupHeaderIntegre.Height = 108
        Me.GroupHeaderIntegre.KeepTogether = True
        Me.GroupHeaderIntegre.Level = 1
        Me.GroupHeaderIntegre.Name = "GroupHeaderIntegre"
        Me.GroupHeaderIntegre.RepeatEveryPage = True
        '
        'txtSMRGroupHeaderIntegre_NbMissivesIntegrees
        '
        Me.txtSMRGroupHeaderIntegre_NbMissivesIntegrees.BackColor = System.Drawing.Color.Transparent
        Me.txtSMRGroupHeaderIntegre_NbMissivesIntegrees.BorderColor = System.Drawing.Color.Black
        Me.txtSMRGroupHeaderIntegre_NbMissivesIntegrees.CanGrow = False
        Me.txtSMRGroupHeaderIntegre_NbMissivesIntegrees.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtSMRGroupHeaderIntegre_NbMissivesIntegrees.ForeColor = System.Drawing.Color.Black
        Me.txtSMRGroupHeaderIntegre_NbMissivesIntegrees.Location = New System.Drawing.Point(189, 28)
        Me.txtSMRGroupHeaderIntegre_NbMissivesIntegrees.Name = "txtSMRGroupHeaderIntegre_NbMissivesIntegrees"
        Me.txtSMRGroupHeaderIntegre_NbMissivesIntegrees.Size = New System.Drawing.Size(462, 17)
        Me.txtSMRGroupHeaderIntegre_NbMissivesIntegrees.StylePriority.UseBackColor = False
        Me.txtSMRGroupHeaderIntegre_NbMissivesIntegrees.Text = "NB_MISSIVES_INTEGREES"
        Me.txtSMRGroupHeaderIntegre_NbMissivesIntegrees.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel2
        '
        Me.XrLabel2.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel2.BorderColor = System.Drawing.Color.Black
        Me.XrLabel2.CanGrow = False
        Me.XrLabel2.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel2.ForeColor = System.Drawing.Color.Black
        Me.XrLabel2.Location = New System.Drawing.Point(1, 28)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.Size = New System.Drawing.Size(170, 17)
        Me.XrLabel2.StylePriority.UseBackColor = False
        Me.XrLabel2.Text = "Nombre de missives intégrées :"
        Me.XrLabel2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel3
        '
        Me.XrLabel3.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel3.BorderColor = System.Drawing.Color.Black
        Me.XrLabel3.CanGrow = False
        Me.XrLabel3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel3.ForeColor = System.Drawing.Color.Black
        Me.XrLabel3.Location = New System.Drawing.Point(458, 59)
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.Size = New System.Drawing.Size(51, 17)
        Me.XrLabel3.StylePriority.UseBackColor = False
        Me.XrLabel3.StylePriority.UseTextAlignment = False
        Me.XrLabel3.Text = "Résultat"
        Me.XrLabel3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel6
        '
        Me.XrLabel6.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel6.BorderColor = System.Drawing.Color.Black
        Me.XrLabel6.CanGrow = False
        Me.XrLabel6.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel6.ForeColor = System.Drawing.Color.Black
        Me.XrLabel6.Location = New System.Drawing.Point(553, 59)
        Me.XrLabel6.Name = "XrLabel6"
        Me.XrLabel6.Size = New System.Drawing.Size(105, 17)
        Me.XrLabel6.StylePriority.UseBackColor = False
        Me.XrLabel6.StylePriority.UseTextAlignment = False
        Me.XrLabel6.Text = "Commentaires"
        Me.XrLabel6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupFooterEtat
        '
        Me.GroupFooterEtat.Height = 31
        Me.GroupFooterEtat.Name = "GroupFooterEtat"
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
        Me.DetailSautDePage.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPageBreak1})
        Me.DetailSautDePage.Height = 3
        Me.DetailSautDePage.Name = "DetailSautDePage"
        '
        'XrPageBreak1
        '
        Me.XrPageBreak1.Location = New System.Drawing.Point(0, 1)
        Me.XrPageBreak1.Name = "XrPageBreak1"
        '
        'XrCrossBandBox1
        '
        Me.XrCrossBandBox1.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox1.BorderWidth = 1
        Me.XrCrossBandBox1.EndBand = Me.GroupFooterEtat
        Me.XrCrossBandBox1.EndPoint = New System.Drawing.Point(1, 18)
        Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
        Me.XrCrossBandBox1.StartBand = Me.GroupHeaderIntegre
        Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(1, 106)
        Me.XrCrossBandBox1.Width = 666
        '
        'XrCrossBandBox2
        '
        Me.XrCrossBandBox2.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox2.BorderWidth = 1
        Me.XrCrossBandBox2.EndBand = Me.GroupHeaderIntegre
        Me.XrCrossBandBox2.EndPoint = New System.Drawing.Point(2, 84)
        Me.XrCrossBandBox2.Name = "XrCrossBandBox2"
        Me.XrCrossBandBox2.StartBand = Me.GroupHeaderIntegre
        Me.XrCrossBandBox2.StartPoint = New System.Drawing.Point(2, 51)
        Me.XrCrossBandBox2.Width = 665
        '
        'ReportFooter
        '
        Me.ReportFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.txtSMRReportFooter_NombreTotalDeFichiers, Me.XrLine1})
        Me.ReportFooter.Height = 31
        Me.ReportFooter.Name = "ReportFooter"
        '
        'XrLine1
        '
        Me.XrLine1.Location = New System.Drawing.Point(1, 9)
        Me.XrLine1.Name = "XrLine1"
        Me.XrLine1.Size = New System.Drawing.Size(666, 2)
        '
        'XR_SMR_RapportIntegration
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageHeader, Me.PageFooter, Me.DetailReport, Me.ReportFooter})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox1, Me.XrCrossBandBox2})
        Me.Margins = New System.Drawing.Printing.Margins(80, 79, 80, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.SnapToGrid = False
        Me.Version = "9.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents txtSMRDetailIntegre_NomEmetteur As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtSMRGroupHeaderFichier_Fichier As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text41 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text42 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents Text11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtSMRReportFooter_NombreTotalDeFichiers As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents Text1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Detail1 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReport As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents DetailReportEtat As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailEtat As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReport_Integre As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailIntegre As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents GroupHeaderIntegre As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents XrCrossBandBox2 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents GroupFooterEtat As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents ReportFooter As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents XrLine1 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents GroupHeaderFichier As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents txtSMRGroupHeaderIntegre_NbMissivesIntegrees As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtSMRDetailIntegre_CompteEmetteur As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtSMRDetailIntegre_NomDestinataire As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtSMRDetailIntegre_CompteDestinataire As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtSMRDetailIntegre_Resultat As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtSMRDetailIntegre_Commentaires As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailReportSautDePage As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailSautDePage As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrPageBreak1 As DevExpress.XtraReports.UI.XRPageBreak
End Class
