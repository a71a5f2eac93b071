<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_SMR_SuiviFlux
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Report Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Report Designer
    'It can be modified using the Report Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtSMRGroupHeader_NbDemandes = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text42 = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text11 = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.Text1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.DetailReport = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.Detail1 = New DevExpress.XtraReports.UI.DetailBand()
        Me.DetailReportEtat = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.DetailEtat = New DevExpress.XtraReports.UI.DetailBand()
        Me.DetailReport_Integre = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.DetailIntegre = New DevExpress.XtraReports.UI.DetailBand()
        Me.txtSMRDetailIntegre_NomDestinataire = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtSMRDetailIntegre_CompteDestinataire = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtSMRDetailIntegre_Etat = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtSMRDetailIntegre_Paye = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtSMRDetailIntegre_MontantDemande = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtSMRDetailIntegre_DateDemande = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtSMRDetailIntegre_MontantAccepte = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtSMRDetailIntegre_DateAccepte = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtSMRDetailIntegre_Motif = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtSMRDetailIntegre_Reference = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeaderIntegre = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel7 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel8 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel10 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel11 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupFooterEtat = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.GroupHeaderFichier = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.txtSMRGroupHeader_Societe = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel9 = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtSMRGroupHeader_MontantDemandes = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailReportSautDePage = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.DetailSautDePage = New DevExpress.XtraReports.UI.DetailBand()
        Me.XrPageBreak1 = New DevExpress.XtraReports.UI.XRPageBreak()
        Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox()
        Me.XrCrossBandBox2 = New DevExpress.XtraReports.UI.XRCrossBandBox()
        Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'txtSMRGroupHeader_NbDemandes
        '
        Me.txtSMRGroupHeader_NbDemandes.BackColor = System.Drawing.Color.Transparent
        Me.txtSMRGroupHeader_NbDemandes.BorderColor = System.Drawing.Color.Black
        Me.txtSMRGroupHeader_NbDemandes.CanGrow = False
        Me.txtSMRGroupHeader_NbDemandes.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtSMRGroupHeader_NbDemandes.ForeColor = System.Drawing.Color.Black
        Me.txtSMRGroupHeader_NbDemandes.Location = New System.Drawing.Point(190, 29)
        Me.txtSMRGroupHeader_NbDemandes.Name = "txtSMRGroupHeader_NbDemandes"
        Me.txtSMRGroupHeader_NbDemandes.Size = New System.Drawing.Size(392, 17)
        Me.txtSMRGroupHeader_NbDemandes.StylePriority.UseBackColor = False
        Me.txtSMRGroupHeader_NbDemandes.StylePriority.UseFont = False
        Me.txtSMRGroupHeader_NbDemandes.StylePriority.UseTextAlignment = False
        Me.txtSMRGroupHeader_NbDemandes.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text42
        '
        Me.Text42.BackColor = System.Drawing.Color.Transparent
        Me.Text42.BorderColor = System.Drawing.Color.Black
        Me.Text42.CanGrow = False
        Me.Text42.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text42.ForeColor = System.Drawing.Color.Black
        Me.Text42.Location = New System.Drawing.Point(15, 25)
        Me.Text42.Name = "Text42"
        Me.Text42.Size = New System.Drawing.Size(100, 17)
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
        Me.Text11.Text = "Suivi des demandes de règlement SEPAmail"
        Me.Text11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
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
        Me.DetailIntegre.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.txtSMRDetailIntegre_NomDestinataire, Me.txtSMRDetailIntegre_CompteDestinataire, Me.txtSMRDetailIntegre_Etat, Me.txtSMRDetailIntegre_Paye, Me.txtSMRDetailIntegre_MontantDemande, Me.txtSMRDetailIntegre_DateDemande, Me.txtSMRDetailIntegre_MontantAccepte, Me.txtSMRDetailIntegre_DateAccepte, Me.txtSMRDetailIntegre_Motif, Me.txtSMRDetailIntegre_Reference})
        Me.DetailIntegre.Height = 48
        Me.DetailIntegre.KeepTogether = True
        Me.DetailIntegre.Name = "DetailIntegre"
        '
        'txtSMRDetailIntegre_NomDestinataire
        '
        Me.txtSMRDetailIntegre_NomDestinataire.BackColor = System.Drawing.Color.Transparent
        Me.txtSMRDetailIntegre_NomDestinataire.BorderColor = System.Drawing.Color.Black
        Me.txtSMRDetailIntegre_NomDestinataire.CanGrow = False
        Me.txtSMRDetailIntegre_NomDestinataire.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.txtSMRDetailIntegre_NomDestinataire.ForeColor = System.Drawing.Color.Black
        Me.txtSMRDetailIntegre_NomDestinataire.Location = New System.Drawing.Point(15, 0)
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
        Me.txtSMRDetailIntegre_CompteDestinataire.Location = New System.Drawing.Point(15, 19)
        Me.txtSMRDetailIntegre_CompteDestinataire.Name = "txtSMRDetailIntegre_CompteDestinataire"
        Me.txtSMRDetailIntegre_CompteDestinataire.Size = New System.Drawing.Size(200, 17)
        Me.txtSMRDetailIntegre_CompteDestinataire.StylePriority.UseBackColor = False
        Me.txtSMRDetailIntegre_CompteDestinataire.StylePriority.UseTextAlignment = False
        Me.txtSMRDetailIntegre_CompteDestinataire.Text = "txtSMRDetailIntegre_NomDestinataire"
        Me.txtSMRDetailIntegre_CompteDestinataire.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'txtSMRDetailIntegre_Etat
        '
        Me.txtSMRDetailIntegre_Etat.BackColor = System.Drawing.Color.Transparent
        Me.txtSMRDetailIntegre_Etat.BorderColor = System.Drawing.Color.Black
        Me.txtSMRDetailIntegre_Etat.CanGrow = False
        Me.txtSMRDetailIntegre_Etat.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.txtSMRDetailIntegre_Etat.ForeColor = System.Drawing.Color.Black
        Me.txtSMRDetailIntegre_Etat.Location = New System.Drawing.Point(221, 0)
        Me.txtSMRDetailIntegre_Etat.Name = "txtSMRDetailIntegre_Etat"
        Me.txtSMRDetailIntegre_Etat.Size = New System.Drawing.Size(50, 34)
        Me.txtSMRDetailIntegre_Etat.StylePriority.UseBackColor = False
        Me.txtSMRDetailIntegre_Etat.StylePriority.UseTextAlignment = False
        Me.txtSMRDetailIntegre_Etat.Text = "txtSMRDetailIntegre_Etat"
        Me.txtSMRDetailIntegre_Etat.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'txtSMRDetailIntegre_Paye
        '
        Me.txtSMRDetailIntegre_Paye.BackColor = System.Drawing.Color.Transparent
        Me.txtSMRDetailIntegre_Paye.BorderColor = System.Drawing.Color.Black
        Me.txtSMRDetailIntegre_Paye.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.txtSMRDetailIntegre_Paye.ForeColor = System.Drawing.Color.Black
        Me.txtSMRDetailIntegre_Paye.Location = New System.Drawing.Point(612, 0)
        Me.txtSMRDetailIntegre_Paye.Multiline = True
        Me.txtSMRDetailIntegre_Paye.Name = "txtSMRDetailIntegre_Paye"
        Me.txtSMRDetailIntegre_Paye.Size = New System.Drawing.Size(43, 34)
        Me.txtSMRDetailIntegre_Paye.StylePriority.UseBackColor = False
        Me.txtSMRDetailIntegre_Paye.StylePriority.UseTextAlignment = False
        Me.txtSMRDetailIntegre_Paye.Text = "oui"
        Me.txtSMRDetailIntegre_Paye.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'txtSMRDetailIntegre_MontantDemande
        '
        Me.txtSMRDetailIntegre_MontantDemande.BackColor = System.Drawing.Color.Transparent
        Me.txtSMRDetailIntegre_MontantDemande.BorderColor = System.Drawing.Color.Black
        Me.txtSMRDetailIntegre_MontantDemande.CanGrow = False
        Me.txtSMRDetailIntegre_MontantDemande.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.txtSMRDetailIntegre_MontantDemande.ForeColor = System.Drawing.Color.Black
        Me.txtSMRDetailIntegre_MontantDemande.Location = New System.Drawing.Point(271, 2)
        Me.txtSMRDetailIntegre_MontantDemande.Name = "txtSMRDetailIntegre_MontantDemande"
        Me.txtSMRDetailIntegre_MontantDemande.Size = New System.Drawing.Size(89, 17)
        Me.txtSMRDetailIntegre_MontantDemande.StylePriority.UseBackColor = False
        Me.txtSMRDetailIntegre_MontantDemande.StylePriority.UseTextAlignment = False
        Me.txtSMRDetailIntegre_MontantDemande.Text = "55,0 EUR"
        Me.txtSMRDetailIntegre_MontantDemande.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'txtSMRDetailIntegre_DateDemande
        '
        Me.txtSMRDetailIntegre_DateDemande.BackColor = System.Drawing.Color.Transparent
        Me.txtSMRDetailIntegre_DateDemande.BorderColor = System.Drawing.Color.Black
        Me.txtSMRDetailIntegre_DateDemande.CanGrow = False
        Me.txtSMRDetailIntegre_DateDemande.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.txtSMRDetailIntegre_DateDemande.ForeColor = System.Drawing.Color.Black
        Me.txtSMRDetailIntegre_DateDemande.Location = New System.Drawing.Point(271, 21)
        Me.txtSMRDetailIntegre_DateDemande.Name = "txtSMRDetailIntegre_DateDemande"
        Me.txtSMRDetailIntegre_DateDemande.Size = New System.Drawing.Size(89, 17)
        Me.txtSMRDetailIntegre_DateDemande.StylePriority.UseBackColor = False
        Me.txtSMRDetailIntegre_DateDemande.StylePriority.UseTextAlignment = False
        Me.txtSMRDetailIntegre_DateDemande.Text = "27/12/2013"
        Me.txtSMRDetailIntegre_DateDemande.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'txtSMRDetailIntegre_MontantAccepte
        '
        Me.txtSMRDetailIntegre_MontantAccepte.BackColor = System.Drawing.Color.Transparent
        Me.txtSMRDetailIntegre_MontantAccepte.BorderColor = System.Drawing.Color.Black
        Me.txtSMRDetailIntegre_MontantAccepte.CanGrow = False
        Me.txtSMRDetailIntegre_MontantAccepte.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.txtSMRDetailIntegre_MontantAccepte.ForeColor = System.Drawing.Color.Black
        Me.txtSMRDetailIntegre_MontantAccepte.Location = New System.Drawing.Point(361, 2)
        Me.txtSMRDetailIntegre_MontantAccepte.Name = "txtSMRDetailIntegre_MontantAccepte"
        Me.txtSMRDetailIntegre_MontantAccepte.Size = New System.Drawing.Size(85, 17)
        Me.txtSMRDetailIntegre_MontantAccepte.StylePriority.UseBackColor = False
        Me.txtSMRDetailIntegre_MontantAccepte.StylePriority.UseTextAlignment = False
        Me.txtSMRDetailIntegre_MontantAccepte.Text = "-"
        Me.txtSMRDetailIntegre_MontantAccepte.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'txtSMRDetailIntegre_DateAccepte
        '
        Me.txtSMRDetailIntegre_DateAccepte.BackColor = System.Drawing.Color.Transparent
        Me.txtSMRDetailIntegre_DateAccepte.BorderColor = System.Drawing.Color.Black
        Me.txtSMRDetailIntegre_DateAccepte.CanGrow = False
        Me.txtSMRDetailIntegre_DateAccepte.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.txtSMRDetailIntegre_DateAccepte.ForeColor = System.Drawing.Color.Black
        Me.txtSMRDetailIntegre_DateAccepte.Location = New System.Drawing.Point(361, 21)
        Me.txtSMRDetailIntegre_DateAccepte.Name = "txtSMRDetailIntegre_DateAccepte"
        Me.txtSMRDetailIntegre_DateAccepte.Size = New System.Drawing.Size(85, 17)
        Me.txtSMRDetailIntegre_DateAccepte.StylePriority.UseBackColor = False
        Me.txtSMRDetailIntegre_DateAccepte.StylePriority.UseTextAlignment = False
        Me.txtSMRDetailIntegre_DateAccepte.Text = "-"
        Me.txtSMRDetailIntegre_DateAccepte.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'txtSMRDetailIntegre_Motif
        '
        Me.txtSMRDetailIntegre_Motif.BackColor = System.Drawing.Color.Transparent
        Me.txtSMRDetailIntegre_Motif.BorderColor = System.Drawing.Color.Black
        Me.txtSMRDetailIntegre_Motif.CanGrow = False
        Me.txtSMRDetailIntegre_Motif.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.txtSMRDetailIntegre_Motif.ForeColor = System.Drawing.Color.Black
        Me.txtSMRDetailIntegre_Motif.Location = New System.Drawing.Point(454, 21)
        Me.txtSMRDetailIntegre_Motif.Name = "txtSMRDetailIntegre_Motif"
        Me.txtSMRDetailIntegre_Motif.Size = New System.Drawing.Size(100, 17)
        Me.txtSMRDetailIntegre_Motif.StylePriority.UseBackColor = False
        Me.txtSMRDetailIntegre_Motif.StylePriority.UseTextAlignment = False
        Me.txtSMRDetailIntegre_Motif.Text = "Motif"
        Me.txtSMRDetailIntegre_Motif.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'txtSMRDetailIntegre_Reference
        '
        Me.txtSMRDetailIntegre_Reference.BackColor = System.Drawing.Color.Transparent
        Me.txtSMRDetailIntegre_Reference.BorderColor = System.Drawing.Color.Black
        Me.txtSMRDetailIntegre_Reference.CanGrow = False
        Me.txtSMRDetailIntegre_Reference.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.txtSMRDetailIntegre_Reference.ForeColor = System.Drawing.Color.Black
        Me.txtSMRDetailIntegre_Reference.Location = New System.Drawing.Point(455, 2)
        Me.txtSMRDetailIntegre_Reference.Name = "txtSMRDetailIntegre_Reference"
        Me.txtSMRDetailIntegre_Reference.Size = New System.Drawing.Size(100, 17)
        Me.txtSMRDetailIntegre_Reference.StylePriority.UseBackColor = False
        Me.txtSMRDetailIntegre_Reference.StylePriority.UseTextAlignment = False
        Me.txtSMRDetailIntegre_Reference.Text = "Référence"
        Me.txtSMRDetailIntegre_Reference.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderIntegre
        '
        Me.GroupHeaderIntegre.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text42, Me.XrLabel3, Me.XrLabel6, Me.XrLabel1, Me.XrLabel7, Me.XrLabel2, Me.XrLabel8, Me.XrLabel10, Me.XrLabel11})
        Me.GroupHeaderIntegre.Height = 71
        Me.GroupHeaderIntegre.KeepTogether = True
        Me.GroupHeaderIntegre.Level = 1
        Me.GroupHeaderIntegre.Name = "GroupHeaderIntegre"
        Me.GroupHeaderIntegre.RepeatEveryPage = True
        '
        'XrLabel3
        '
        Me.XrLabel3.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel3.BorderColor = System.Drawing.Color.Black
        Me.XrLabel3.CanGrow = False
        Me.XrLabel3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel3.ForeColor = System.Drawing.Color.Black
        Me.XrLabel3.Location = New System.Drawing.Point(361, 12)
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.Size = New System.Drawing.Size(85, 17)
        Me.XrLabel3.StylePriority.UseBackColor = False
        Me.XrLabel3.StylePriority.UseTextAlignment = False
        Me.XrLabel3.Text = "Montant accepté"
        Me.XrLabel3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel6
        '
        Me.XrLabel6.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel6.BorderColor = System.Drawing.Color.Black
        Me.XrLabel6.CanGrow = False
        Me.XrLabel6.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel6.ForeColor = System.Drawing.Color.Black
        Me.XrLabel6.Location = New System.Drawing.Point(464, 12)
        Me.XrLabel6.Name = "XrLabel6"
        Me.XrLabel6.Size = New System.Drawing.Size(100, 17)
        Me.XrLabel6.StylePriority.UseBackColor = False
        Me.XrLabel6.StylePriority.UseTextAlignment = False
        Me.XrLabel6.Text = "Référence"
        Me.XrLabel6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel1
        '
        Me.XrLabel1.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel1.BorderColor = System.Drawing.Color.Black
        Me.XrLabel1.CanGrow = False
        Me.XrLabel1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel1.ForeColor = System.Drawing.Color.Black
        Me.XrLabel1.Location = New System.Drawing.Point(361, 31)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Size = New System.Drawing.Size(90, 17)
        Me.XrLabel1.StylePriority.UseBackColor = False
        Me.XrLabel1.StylePriority.UseTextAlignment = False
        Me.XrLabel1.Text = "Date d'acceptation"
        Me.XrLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel7
        '
        Me.XrLabel7.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel7.BorderColor = System.Drawing.Color.Black
        Me.XrLabel7.CanGrow = False
        Me.XrLabel7.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel7.ForeColor = System.Drawing.Color.Black
        Me.XrLabel7.Location = New System.Drawing.Point(217, 25)
        Me.XrLabel7.Name = "XrLabel7"
        Me.XrLabel7.Size = New System.Drawing.Size(50, 17)
        Me.XrLabel7.StylePriority.UseBackColor = False
        Me.XrLabel7.StylePriority.UseTextAlignment = False
        Me.XrLabel7.Text = "Etat"
        Me.XrLabel7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel2
        '
        Me.XrLabel2.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel2.BorderColor = System.Drawing.Color.Black
        Me.XrLabel2.CanGrow = False
        Me.XrLabel2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel2.ForeColor = System.Drawing.Color.Black
        Me.XrLabel2.Location = New System.Drawing.Point(271, 31)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.Size = New System.Drawing.Size(90, 17)
        Me.XrLabel2.StylePriority.UseBackColor = False
        Me.XrLabel2.StylePriority.UseTextAlignment = False
        Me.XrLabel2.Text = "Date demande"
        Me.XrLabel2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel8
        '
        Me.XrLabel8.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel8.BorderColor = System.Drawing.Color.Black
        Me.XrLabel8.CanGrow = False
        Me.XrLabel8.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel8.ForeColor = System.Drawing.Color.Black
        Me.XrLabel8.Location = New System.Drawing.Point(271, 12)
        Me.XrLabel8.Name = "XrLabel8"
        Me.XrLabel8.Size = New System.Drawing.Size(85, 17)
        Me.XrLabel8.StylePriority.UseBackColor = False
        Me.XrLabel8.StylePriority.UseTextAlignment = False
        Me.XrLabel8.Text = "Montant demandé"
        Me.XrLabel8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel10
        '
        Me.XrLabel10.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel10.BorderColor = System.Drawing.Color.Black
        Me.XrLabel10.CanGrow = False
        Me.XrLabel10.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel10.ForeColor = System.Drawing.Color.Black
        Me.XrLabel10.Location = New System.Drawing.Point(463, 31)
        Me.XrLabel10.Name = "XrLabel10"
        Me.XrLabel10.Size = New System.Drawing.Size(100, 17)
        Me.XrLabel10.StylePriority.UseBackColor = False
        Me.XrLabel10.StylePriority.UseTextAlignment = False
        Me.XrLabel10.Text = "Motif"
        Me.XrLabel10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel11
        '
        Me.XrLabel11.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel11.BorderColor = System.Drawing.Color.Black
        Me.XrLabel11.CanGrow = False
        Me.XrLabel11.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel11.ForeColor = System.Drawing.Color.Black
        Me.XrLabel11.Location = New System.Drawing.Point(612, 25)
        Me.XrLabel11.Name = "XrLabel11"
        Me.XrLabel11.Size = New System.Drawing.Size(47, 17)
        Me.XrLabel11.StylePriority.UseBackColor = False
        Me.XrLabel11.StylePriority.UseTextAlignment = False
        Me.XrLabel11.Text = "Payé"
        Me.XrLabel11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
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
        Me.GroupHeaderFichier.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.txtSMRGroupHeader_Societe, Me.XrLabel4, Me.XrLabel5, Me.txtSMRGroupHeader_NbDemandes, Me.XrLabel9, Me.txtSMRGroupHeader_MontantDemandes})
        Me.GroupHeaderFichier.Height = 74
        Me.GroupHeaderFichier.KeepTogether = True
        Me.GroupHeaderFichier.Level = 2
        Me.GroupHeaderFichier.Name = "GroupHeaderFichier"
        '
        'txtSMRGroupHeader_Societe
        '
        Me.txtSMRGroupHeader_Societe.BackColor = System.Drawing.Color.Transparent
        Me.txtSMRGroupHeader_Societe.BorderColor = System.Drawing.Color.Black
        Me.txtSMRGroupHeader_Societe.CanGrow = False
        Me.txtSMRGroupHeader_Societe.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtSMRGroupHeader_Societe.ForeColor = System.Drawing.Color.Black
        Me.txtSMRGroupHeader_Societe.Location = New System.Drawing.Point(190, 9)
        Me.txtSMRGroupHeader_Societe.Name = "txtSMRGroupHeader_Societe"
        Me.txtSMRGroupHeader_Societe.Size = New System.Drawing.Size(279, 17)
        Me.txtSMRGroupHeader_Societe.StylePriority.UseBackColor = False
        Me.txtSMRGroupHeader_Societe.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel4
        '
        Me.XrLabel4.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel4.BorderColor = System.Drawing.Color.Black
        Me.XrLabel4.CanGrow = False
        Me.XrLabel4.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel4.ForeColor = System.Drawing.Color.Black
        Me.XrLabel4.Location = New System.Drawing.Point(15, 9)
        Me.XrLabel4.Name = "XrLabel4"
        Me.XrLabel4.Size = New System.Drawing.Size(156, 17)
        Me.XrLabel4.StylePriority.UseBackColor = False
        Me.XrLabel4.StylePriority.UseFont = False
        Me.XrLabel4.Text = "Société :"
        Me.XrLabel4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel5
        '
        Me.XrLabel5.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel5.BorderColor = System.Drawing.Color.Black
        Me.XrLabel5.CanGrow = False
        Me.XrLabel5.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel5.ForeColor = System.Drawing.Color.Black
        Me.XrLabel5.Location = New System.Drawing.Point(15, 29)
        Me.XrLabel5.Name = "XrLabel5"
        Me.XrLabel5.Size = New System.Drawing.Size(146, 17)
        Me.XrLabel5.StylePriority.UseBackColor = False
        Me.XrLabel5.StylePriority.UseFont = False
        Me.XrLabel5.StylePriority.UseTextAlignment = False
        Me.XrLabel5.Text = "Nombre de demandes :"
        Me.XrLabel5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel9
        '
        Me.XrLabel9.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel9.BorderColor = System.Drawing.Color.Black
        Me.XrLabel9.CanGrow = False
        Me.XrLabel9.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel9.ForeColor = System.Drawing.Color.Black
        Me.XrLabel9.Location = New System.Drawing.Point(15, 49)
        Me.XrLabel9.Name = "XrLabel9"
        Me.XrLabel9.Size = New System.Drawing.Size(146, 17)
        Me.XrLabel9.StylePriority.UseBackColor = False
        Me.XrLabel9.StylePriority.UseFont = False
        Me.XrLabel9.StylePriority.UseTextAlignment = False
        Me.XrLabel9.Text = "Montant des demandes :"
        Me.XrLabel9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'txtSMRGroupHeader_MontantDemandes
        '
        Me.txtSMRGroupHeader_MontantDemandes.BackColor = System.Drawing.Color.Transparent
        Me.txtSMRGroupHeader_MontantDemandes.BorderColor = System.Drawing.Color.Black
        Me.txtSMRGroupHeader_MontantDemandes.CanGrow = False
        Me.txtSMRGroupHeader_MontantDemandes.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtSMRGroupHeader_MontantDemandes.ForeColor = System.Drawing.Color.Black
        Me.txtSMRGroupHeader_MontantDemandes.Location = New System.Drawing.Point(190, 49)
        Me.txtSMRGroupHeader_MontantDemandes.Name = "txtSMRGroupHeader_MontantDemandes"
        Me.txtSMRGroupHeader_MontantDemandes.Size = New System.Drawing.Size(392, 17)
        Me.txtSMRGroupHeader_MontantDemandes.StylePriority.UseBackColor = False
        Me.txtSMRGroupHeader_MontantDemandes.StylePriority.UseFont = False
        Me.txtSMRGroupHeader_MontantDemandes.StylePriority.UseTextAlignment = False
        Me.txtSMRGroupHeader_MontantDemandes.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(1, 60)
        Me.XrCrossBandBox1.Width = 666
        '
        'XrCrossBandBox2
        '
        Me.XrCrossBandBox2.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox2.BorderWidth = 1
        Me.XrCrossBandBox2.EndBand = Me.GroupHeaderIntegre
        Me.XrCrossBandBox2.EndPoint = New System.Drawing.Point(2, 53)
        Me.XrCrossBandBox2.Name = "XrCrossBandBox2"
        Me.XrCrossBandBox2.StartBand = Me.GroupHeaderIntegre
        Me.XrCrossBandBox2.StartPoint = New System.Drawing.Point(2, 9)
        Me.XrCrossBandBox2.Width = 665
        '
        'ReportFooter
        '
        Me.ReportFooter.Height = 0
        Me.ReportFooter.Name = "ReportFooter"
        '
        'XR_SMR_SuiviFlux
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
    Friend WithEvents txtSMRGroupHeader_NbDemandes As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text42 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents Text11 As DevExpress.XtraReports.UI.XRLabel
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
    Friend WithEvents GroupHeaderFichier As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents txtSMRGroupHeader_Societe As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtSMRDetailIntegre_NomDestinataire As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtSMRDetailIntegre_CompteDestinataire As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtSMRDetailIntegre_Etat As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtSMRDetailIntegre_Paye As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailReportSautDePage As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailSautDePage As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrPageBreak1 As DevExpress.XtraReports.UI.XRPageBreak
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtSMRDetailIntegre_MontantDemande As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtSMRDetailIntegre_DateDemande As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtSMRGroupHeader_MontantDemandes As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtSMRDetailIntegre_MontantAccepte As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtSMRDetailIntegre_DateAccepte As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtSMRDetailIntegre_Motif As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtSMRDetailIntegre_Reference As DevExpress.XtraReports.UI.XRLabel

End Class
