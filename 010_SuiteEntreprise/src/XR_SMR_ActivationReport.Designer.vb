<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_SMR_ActivationReport
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the XtraReport designer
    Private components As System.ComponentModel.IContainer = Nothing

    'NOTE: The following procedure is required by the XtraReport designer
    'It can be modified using the XtraReport designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtSMRGroupHeaderIntegre_Fichier = New DevExpress.XtraReports.UI.XRLabel
        Me.txtSMRGroupHeaderIntegre_Emetteur = New DevExpress.XtraReports.UI.XRLabel
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.Text11 = New DevExpress.XtraReports.UI.XRLabel
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.Text1 = New DevExpress.XtraReports.UI.XRLabel
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailReport = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Detail1 = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailReportEtat = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailEtat = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailReport_Integre = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailIntegre = New DevExpress.XtraReports.UI.DetailBand
        Me.txtSMRDetailIntegre_NomDestinataire = New DevExpress.XtraReports.UI.XRLabel
        Me.txtSMRDetailIntegre_Etat = New DevExpress.XtraReports.UI.XRLabel
        Me.txtSMRDetailIntegre_Commentaires = New DevExpress.XtraReports.UI.XRLabel
        Me.txtSMRDetailIntegre_MontantAccepte = New DevExpress.XtraReports.UI.XRLabel
        Me.txtSMRDetailIntegre_DateAccepte = New DevExpress.XtraReports.UI.XRLabel
        Me.txtSMRDetailIntegre_CompteDestinataire = New DevExpress.XtraReports.UI.XRLabel
        Me.ctn_ref = New DevExpress.XtraReports.UI.XRLabel
        Me.ctn_libelle = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderIntegre = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.XrLabel7 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel8 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel9 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel10 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel11 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel6 = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupFooterEtat = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.GroupHeaderFichier = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel
        Me.txtSMRGroupHeaderIntegre_NombreMissives = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel5 = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailReportSautDePage = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailSautDePage = New DevExpress.XtraReports.UI.DetailBand
        Me.XrPageBreak1 = New DevExpress.XtraReports.UI.XRPageBreak
        Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.XrCrossBandBox2 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'txtSMRGroupHeaderIntegre_Fichier
        '
        Me.txtSMRGroupHeaderIntegre_Fichier.BackColor = System.Drawing.Color.Transparent
        Me.txtSMRGroupHeaderIntegre_Fichier.BorderColor = System.Drawing.Color.Black
        Me.txtSMRGroupHeaderIntegre_Fichier.CanGrow = False
        Me.txtSMRGroupHeaderIntegre_Fichier.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtSMRGroupHeaderIntegre_Fichier.ForeColor = System.Drawing.Color.Black
        Me.txtSMRGroupHeaderIntegre_Fichier.Location = New System.Drawing.Point(190, 12)
        Me.txtSMRGroupHeaderIntegre_Fichier.Name = "txtSMRGroupHeaderIntegre_Fichier"
        Me.txtSMRGroupHeaderIntegre_Fichier.Size = New System.Drawing.Size(421, 17)
        Me.txtSMRGroupHeaderIntegre_Fichier.StylePriority.UseBackColor = False
        Me.txtSMRGroupHeaderIntegre_Fichier.Text = "Fichier"
        Me.txtSMRGroupHeaderIntegre_Fichier.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'txtSMRGroupHeaderIntegre_Emetteur
        '
        Me.txtSMRGroupHeaderIntegre_Emetteur.BackColor = System.Drawing.Color.Transparent
        Me.txtSMRGroupHeaderIntegre_Emetteur.BorderColor = System.Drawing.Color.Black
        Me.txtSMRGroupHeaderIntegre_Emetteur.CanGrow = False
        Me.txtSMRGroupHeaderIntegre_Emetteur.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.txtSMRGroupHeaderIntegre_Emetteur.ForeColor = System.Drawing.Color.Black
        Me.txtSMRGroupHeaderIntegre_Emetteur.Location = New System.Drawing.Point(190, 58)
        Me.txtSMRGroupHeaderIntegre_Emetteur.Name = "txtSMRGroupHeaderIntegre_Emetteur"
        Me.txtSMRGroupHeaderIntegre_Emetteur.Size = New System.Drawing.Size(392, 17)
        Me.txtSMRGroupHeaderIntegre_Emetteur.StylePriority.UseBackColor = False
        Me.txtSMRGroupHeaderIntegre_Emetteur.StylePriority.UseTextAlignment = False
        Me.txtSMRGroupHeaderIntegre_Emetteur.Text = "Emetteur"
        Me.txtSMRGroupHeaderIntegre_Emetteur.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        Me.Text11.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.Text11.CanGrow = False
        Me.Text11.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Text11.ForeColor = System.Drawing.Color.Black
        Me.Text11.Location = New System.Drawing.Point(0, 25)
        Me.Text11.Name = "Text11"
        Me.Text11.Size = New System.Drawing.Size(667, 33)
        Me.Text11.StylePriority.UseBackColor = False
        Me.Text11.StylePriority.UseBorders = False
        Me.Text11.StylePriority.UseTextAlignment = False
        Me.Text11.Text = "ActivationReport SEPAmail"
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
        Me.DetailIntegre.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.txtSMRDetailIntegre_NomDestinataire, Me.txtSMRDetailIntegre_Etat, Me.txtSMRDetailIntegre_Commentaires, Me.txtSMRDetailIntegre_MontantAccepte, Me.txtSMRDetailIntegre_DateAccepte, Me.txtSMRDetailIntegre_CompteDestinataire, Me.ctn_ref, Me.ctn_libelle})
        Me.DetailIntegre.Height = 59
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
        Me.txtSMRDetailIntegre_NomDestinataire.Location = New System.Drawing.Point(8, 0)
        Me.txtSMRDetailIntegre_NomDestinataire.Name = "txtSMRDetailIntegre_NomDestinataire"
        Me.txtSMRDetailIntegre_NomDestinataire.Size = New System.Drawing.Size(200, 17)
        Me.txtSMRDetailIntegre_NomDestinataire.StylePriority.UseBackColor = False
        Me.txtSMRDetailIntegre_NomDestinataire.StylePriority.UseTextAlignment = False
        Me.txtSMRDetailIntegre_NomDestinataire.Text = "txtSMRDetailIntegre_NomDestinataire"
        Me.txtSMRDetailIntegre_NomDestinataire.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'txtSMRDetailIntegre_Etat
        '
        Me.txtSMRDetailIntegre_Etat.BackColor = System.Drawing.Color.Transparent
        Me.txtSMRDetailIntegre_Etat.BorderColor = System.Drawing.Color.Black
        Me.txtSMRDetailIntegre_Etat.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.txtSMRDetailIntegre_Etat.ForeColor = System.Drawing.Color.Black
        Me.txtSMRDetailIntegre_Etat.Location = New System.Drawing.Point(490, 2)
        Me.txtSMRDetailIntegre_Etat.Name = "txtSMRDetailIntegre_Etat"
        Me.txtSMRDetailIntegre_Etat.Size = New System.Drawing.Size(172, 19)
        Me.txtSMRDetailIntegre_Etat.StylePriority.UseBackColor = False
        Me.txtSMRDetailIntegre_Etat.StylePriority.UseTextAlignment = False
        Me.txtSMRDetailIntegre_Etat.Text = "txtSMRDetailIntegre_Etat"
        Me.txtSMRDetailIntegre_Etat.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'txtSMRDetailIntegre_Commentaires
        '
        Me.txtSMRDetailIntegre_Commentaires.BackColor = System.Drawing.Color.Transparent
        Me.txtSMRDetailIntegre_Commentaires.BorderColor = System.Drawing.Color.Black
        Me.txtSMRDetailIntegre_Commentaires.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.txtSMRDetailIntegre_Commentaires.ForeColor = System.Drawing.Color.Black
        Me.txtSMRDetailIntegre_Commentaires.Location = New System.Drawing.Point(491, 23)
        Me.txtSMRDetailIntegre_Commentaires.Multiline = True
        Me.txtSMRDetailIntegre_Commentaires.Name = "txtSMRDetailIntegre_Commentaires"
        Me.txtSMRDetailIntegre_Commentaires.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 20, 100.0!)
        Me.txtSMRDetailIntegre_Commentaires.Size = New System.Drawing.Size(173, 34)
        Me.txtSMRDetailIntegre_Commentaires.StylePriority.UseBackColor = False
        Me.txtSMRDetailIntegre_Commentaires.StylePriority.UsePadding = False
        Me.txtSMRDetailIntegre_Commentaires.StylePriority.UseTextAlignment = False
        Me.txtSMRDetailIntegre_Commentaires.Text = "txtSMRDetailIntegre_Commentaires"
        Me.txtSMRDetailIntegre_Commentaires.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'txtSMRDetailIntegre_MontantAccepte
        '
        Me.txtSMRDetailIntegre_MontantAccepte.BackColor = System.Drawing.Color.Transparent
        Me.txtSMRDetailIntegre_MontantAccepte.BorderColor = System.Drawing.Color.Black
        Me.txtSMRDetailIntegre_MontantAccepte.CanGrow = False
        Me.txtSMRDetailIntegre_MontantAccepte.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.txtSMRDetailIntegre_MontantAccepte.ForeColor = System.Drawing.Color.Black
        Me.txtSMRDetailIntegre_MontantAccepte.Location = New System.Drawing.Point(393, 4)
        Me.txtSMRDetailIntegre_MontantAccepte.Name = "txtSMRDetailIntegre_MontantAccepte"
        Me.txtSMRDetailIntegre_MontantAccepte.Size = New System.Drawing.Size(89, 17)
        Me.txtSMRDetailIntegre_MontantAccepte.StylePriority.UseBackColor = False
        Me.txtSMRDetailIntegre_MontantAccepte.StylePriority.UseTextAlignment = False
        Me.txtSMRDetailIntegre_MontantAccepte.Text = "55,0 EUR"
        Me.txtSMRDetailIntegre_MontantAccepte.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'txtSMRDetailIntegre_DateAccepte
        '
        Me.txtSMRDetailIntegre_DateAccepte.BackColor = System.Drawing.Color.Transparent
        Me.txtSMRDetailIntegre_DateAccepte.BorderColor = System.Drawing.Color.Black
        Me.txtSMRDetailIntegre_DateAccepte.CanGrow = False
        Me.txtSMRDetailIntegre_DateAccepte.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.txtSMRDetailIntegre_DateAccepte.ForeColor = System.Drawing.Color.Black
        Me.txtSMRDetailIntegre_DateAccepte.Location = New System.Drawing.Point(393, 23)
        Me.txtSMRDetailIntegre_DateAccepte.Name = "txtSMRDetailIntegre_DateAccepte"
        Me.txtSMRDetailIntegre_DateAccepte.Size = New System.Drawing.Size(89, 17)
        Me.txtSMRDetailIntegre_DateAccepte.StylePriority.UseBackColor = False
        Me.txtSMRDetailIntegre_DateAccepte.StylePriority.UseTextAlignment = False
        Me.txtSMRDetailIntegre_DateAccepte.Text = "27/12/2013"
        Me.txtSMRDetailIntegre_DateAccepte.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'txtSMRDetailIntegre_CompteDestinataire
        '
        Me.txtSMRDetailIntegre_CompteDestinataire.BackColor = System.Drawing.Color.Transparent
        Me.txtSMRDetailIntegre_CompteDestinataire.BorderColor = System.Drawing.Color.Black
        Me.txtSMRDetailIntegre_CompteDestinataire.CanGrow = False
        Me.txtSMRDetailIntegre_CompteDestinataire.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.txtSMRDetailIntegre_CompteDestinataire.ForeColor = System.Drawing.Color.Black
        Me.txtSMRDetailIntegre_CompteDestinataire.Location = New System.Drawing.Point(10, 23)
        Me.txtSMRDetailIntegre_CompteDestinataire.Name = "txtSMRDetailIntegre_CompteDestinataire"
        Me.txtSMRDetailIntegre_CompteDestinataire.Size = New System.Drawing.Size(200, 17)
        Me.txtSMRDetailIntegre_CompteDestinataire.StylePriority.UseBackColor = False
        Me.txtSMRDetailIntegre_CompteDestinataire.StylePriority.UseTextAlignment = False
        Me.txtSMRDetailIntegre_CompteDestinataire.Text = "Qxban"
        Me.txtSMRDetailIntegre_CompteDestinataire.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'ctn_ref
        '
        Me.ctn_ref.BackColor = System.Drawing.Color.Transparent
        Me.ctn_ref.BorderColor = System.Drawing.Color.Black
        Me.ctn_ref.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.ctn_ref.ForeColor = System.Drawing.Color.Black
        Me.ctn_ref.Location = New System.Drawing.Point(219, 1)
        Me.ctn_ref.Name = "ctn_ref"
        Me.ctn_ref.Size = New System.Drawing.Size(160, 17)
        Me.ctn_ref.StylePriority.UseBackColor = False
        Me.ctn_ref.StylePriority.UseTextAlignment = False
        Me.ctn_ref.Text = "-"
        Me.ctn_ref.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'ctn_libelle
        '
        Me.ctn_libelle.BackColor = System.Drawing.Color.Transparent
        Me.ctn_libelle.BorderColor = System.Drawing.Color.Black
        Me.ctn_libelle.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.ctn_libelle.ForeColor = System.Drawing.Color.Black
        Me.ctn_libelle.Location = New System.Drawing.Point(220, 23)
        Me.ctn_libelle.Name = "ctn_libelle"
        Me.ctn_libelle.Size = New System.Drawing.Size(160, 17)
        Me.ctn_libelle.StylePriority.UseBackColor = False
        Me.ctn_libelle.StylePriority.UseTextAlignment = False
        Me.ctn_libelle.Text = "-"
        Me.ctn_libelle.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderIntegre
        '
        Me.GroupHeaderIntegre.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel7, Me.XrLabel8, Me.XrLabel9, Me.XrLabel10, Me.XrLabel11, Me.XrLabel1, Me.XrLabel3, Me.XrLabel6})
        Me.GroupHeaderIntegre.Height = 71
        Me.GroupHeaderIntegre.KeepTogether = True
        Me.GroupHeaderIntegre.Level = 1
        Me.GroupHeaderIntegre.Name = "GroupHeaderIntegre"
        Me.GroupHeaderIntegre.RepeatEveryPage = True
        '
        'XrLabel7
        '
        Me.XrLabel7.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel7.BorderColor = System.Drawing.Color.Black
        Me.XrLabel7.CanGrow = False
        Me.XrLabel7.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel7.ForeColor = System.Drawing.Color.Black
        Me.XrLabel7.Location = New System.Drawing.Point(484, 17)
        Me.XrLabel7.Name = "XrLabel7"
        Me.XrLabel7.Size = New System.Drawing.Size(175, 17)
        Me.XrLabel7.StylePriority.UseBackColor = False
        Me.XrLabel7.StylePriority.UseTextAlignment = False
        Me.XrLabel7.Text = "Etat"
        Me.XrLabel7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel8
        '
        Me.XrLabel8.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel8.BorderColor = System.Drawing.Color.Black
        Me.XrLabel8.CanGrow = False
        Me.XrLabel8.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel8.ForeColor = System.Drawing.Color.Black
        Me.XrLabel8.Location = New System.Drawing.Point(9, 17)
        Me.XrLabel8.Name = "XrLabel8"
        Me.XrLabel8.Size = New System.Drawing.Size(200, 17)
        Me.XrLabel8.StylePriority.UseBackColor = False
        Me.XrLabel8.StylePriority.UseTextAlignment = False
        Me.XrLabel8.Text = "Nom"
        Me.XrLabel8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel9
        '
        Me.XrLabel9.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel9.BorderColor = System.Drawing.Color.Black
        Me.XrLabel9.CanGrow = False
        Me.XrLabel9.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel9.ForeColor = System.Drawing.Color.Black
        Me.XrLabel9.Location = New System.Drawing.Point(8, 38)
        Me.XrLabel9.Name = "XrLabel9"
        Me.XrLabel9.Size = New System.Drawing.Size(200, 17)
        Me.XrLabel9.StylePriority.UseBackColor = False
        Me.XrLabel9.StylePriority.UseTextAlignment = False
        Me.XrLabel9.Text = "QXBAN"
        Me.XrLabel9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel10
        '
        Me.XrLabel10.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel10.BorderColor = System.Drawing.Color.Black
        Me.XrLabel10.CanGrow = False
        Me.XrLabel10.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel10.ForeColor = System.Drawing.Color.Black
        Me.XrLabel10.Location = New System.Drawing.Point(215, 17)
        Me.XrLabel10.Name = "XrLabel10"
        Me.XrLabel10.Size = New System.Drawing.Size(163, 17)
        Me.XrLabel10.StylePriority.UseBackColor = False
        Me.XrLabel10.StylePriority.UseTextAlignment = False
        Me.XrLabel10.Text = "Référence"
        Me.XrLabel10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabel11
        '
        Me.XrLabel11.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel11.BorderColor = System.Drawing.Color.Black
        Me.XrLabel11.CanGrow = False
        Me.XrLabel11.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel11.ForeColor = System.Drawing.Color.Black
        Me.XrLabel11.Location = New System.Drawing.Point(216, 39)
        Me.XrLabel11.Name = "XrLabel11"
        Me.XrLabel11.Size = New System.Drawing.Size(160, 17)
        Me.XrLabel11.StylePriority.UseBackColor = False
        Me.XrLabel11.StylePriority.UseTextAlignment = False
        Me.XrLabel11.Text = "Libellé"
        Me.XrLabel11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabel1
        '
        Me.XrLabel1.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel1.BorderColor = System.Drawing.Color.Black
        Me.XrLabel1.CanGrow = False
        Me.XrLabel1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel1.ForeColor = System.Drawing.Color.Black
        Me.XrLabel1.Location = New System.Drawing.Point(385, 16)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Size = New System.Drawing.Size(90, 17)
        Me.XrLabel1.StylePriority.UseBackColor = False
        Me.XrLabel1.StylePriority.UseTextAlignment = False
        Me.XrLabel1.Text = "Montant accepté"
        Me.XrLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel3
        '
        Me.XrLabel3.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel3.BorderColor = System.Drawing.Color.Black
        Me.XrLabel3.CanGrow = False
        Me.XrLabel3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel3.ForeColor = System.Drawing.Color.Black
        Me.XrLabel3.Location = New System.Drawing.Point(385, 40)
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.Size = New System.Drawing.Size(89, 17)
        Me.XrLabel3.StylePriority.UseBackColor = False
        Me.XrLabel3.StylePriority.UseTextAlignment = False
        Me.XrLabel3.Text = "Date d'acceptation"
        Me.XrLabel3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel6
        '
        Me.XrLabel6.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel6.BorderColor = System.Drawing.Color.Black
        Me.XrLabel6.CanGrow = False
        Me.XrLabel6.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel6.ForeColor = System.Drawing.Color.Black
        Me.XrLabel6.Location = New System.Drawing.Point(485, 40)
        Me.XrLabel6.Name = "XrLabel6"
        Me.XrLabel6.Size = New System.Drawing.Size(175, 17)
        Me.XrLabel6.StylePriority.UseBackColor = False
        Me.XrLabel6.StylePriority.UseTextAlignment = False
        Me.XrLabel6.Text = "Commentaires"
        Me.XrLabel6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        Me.GroupHeaderFichier.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.txtSMRGroupHeaderIntegre_Fichier, Me.XrLabel2, Me.txtSMRGroupHeaderIntegre_NombreMissives, Me.XrLabel4, Me.XrLabel5, Me.txtSMRGroupHeaderIntegre_Emetteur})
        Me.GroupHeaderFichier.Height = 85
        Me.GroupHeaderFichier.KeepTogether = True
        Me.GroupHeaderFichier.Level = 2
        Me.GroupHeaderFichier.Name = "GroupHeaderFichier"
        '
        'XrLabel2
        '
        Me.XrLabel2.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel2.BorderColor = System.Drawing.Color.Black
        Me.XrLabel2.CanGrow = False
        Me.XrLabel2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel2.ForeColor = System.Drawing.Color.Black
        Me.XrLabel2.Location = New System.Drawing.Point(15, 12)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.Size = New System.Drawing.Size(96, 17)
        Me.XrLabel2.StylePriority.UseBackColor = False
        Me.XrLabel2.Text = "Fichier"
        Me.XrLabel2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'txtSMRGroupHeaderIntegre_NombreMissives
        '
        Me.txtSMRGroupHeaderIntegre_NombreMissives.BackColor = System.Drawing.Color.Transparent
        Me.txtSMRGroupHeaderIntegre_NombreMissives.BorderColor = System.Drawing.Color.Black
        Me.txtSMRGroupHeaderIntegre_NombreMissives.CanGrow = False
        Me.txtSMRGroupHeaderIntegre_NombreMissives.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtSMRGroupHeaderIntegre_NombreMissives.ForeColor = System.Drawing.Color.Black
        Me.txtSMRGroupHeaderIntegre_NombreMissives.Location = New System.Drawing.Point(190, 35)
        Me.txtSMRGroupHeaderIntegre_NombreMissives.Name = "txtSMRGroupHeaderIntegre_NombreMissives"
        Me.txtSMRGroupHeaderIntegre_NombreMissives.Size = New System.Drawing.Size(156, 17)
        Me.txtSMRGroupHeaderIntegre_NombreMissives.StylePriority.UseBackColor = False
        Me.txtSMRGroupHeaderIntegre_NombreMissives.Text = "Nombre de missives intégrées :"
        Me.txtSMRGroupHeaderIntegre_NombreMissives.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel4
        '
        Me.XrLabel4.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel4.BorderColor = System.Drawing.Color.Black
        Me.XrLabel4.CanGrow = False
        Me.XrLabel4.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel4.ForeColor = System.Drawing.Color.Black
        Me.XrLabel4.Location = New System.Drawing.Point(15, 35)
        Me.XrLabel4.Name = "XrLabel4"
        Me.XrLabel4.Size = New System.Drawing.Size(156, 17)
        Me.XrLabel4.StylePriority.UseBackColor = False
        Me.XrLabel4.Text = "Nombre de missives :"
        Me.XrLabel4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel5
        '
        Me.XrLabel5.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel5.BorderColor = System.Drawing.Color.Black
        Me.XrLabel5.CanGrow = False
        Me.XrLabel5.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel5.ForeColor = System.Drawing.Color.Black
        Me.XrLabel5.Location = New System.Drawing.Point(15, 58)
        Me.XrLabel5.Name = "XrLabel5"
        Me.XrLabel5.Size = New System.Drawing.Size(146, 17)
        Me.XrLabel5.StylePriority.UseBackColor = False
        Me.XrLabel5.StylePriority.UseTextAlignment = False
        Me.XrLabel5.Text = "Emetteur"
        Me.XrLabel5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        Me.XrCrossBandBox1.AnchorVertical = CType((DevExpress.XtraReports.UI.VerticalAnchorStyles.Top Or DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom), DevExpress.XtraReports.UI.VerticalAnchorStyles)
        Me.XrCrossBandBox1.BorderWidth = 1
        Me.XrCrossBandBox1.EndBand = Me.GroupFooterEtat
        Me.XrCrossBandBox1.EndPoint = New System.Drawing.Point(1, 18)
        Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
        Me.XrCrossBandBox1.StartBand = Me.GroupHeaderIntegre
        Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(1, 65)
        Me.XrCrossBandBox1.Width = 666
        '
        'XrCrossBandBox2
        '
        Me.XrCrossBandBox2.AnchorVertical = CType((DevExpress.XtraReports.UI.VerticalAnchorStyles.Top Or DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom), DevExpress.XtraReports.UI.VerticalAnchorStyles)
        Me.XrCrossBandBox2.BorderWidth = 1
        Me.XrCrossBandBox2.EndBand = Me.GroupHeaderIntegre
        Me.XrCrossBandBox2.EndPoint = New System.Drawing.Point(2, 60)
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
        'XR_SMR_ActivationReport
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
    Friend WithEvents txtSMRGroupHeaderIntegre_Fichier As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtSMRGroupHeaderIntegre_Emetteur As DevExpress.XtraReports.UI.XRLabel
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
    Friend WithEvents txtSMRGroupHeaderIntegre_NombreMissives As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtSMRDetailIntegre_NomDestinataire As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtSMRDetailIntegre_Etat As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtSMRDetailIntegre_Commentaires As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailReportSautDePage As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailSautDePage As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrPageBreak1 As DevExpress.XtraReports.UI.XRPageBreak
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtSMRDetailIntegre_MontantAccepte As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtSMRDetailIntegre_DateAccepte As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtSMRDetailIntegre_CompteDestinataire As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ctn_ref As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ctn_libelle As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel11 As DevExpress.XtraReports.UI.XRLabel

End Class
