' Builds a DevExpress report of payment status lines for one integrated file. The constructor
' keeps the input rows with CODE_ENREGISTREMENT 34 for the renamed file, sorts them on EMETEUR and
' copies them into a flat table of sender, recipient, state, amount, date, comment and ICQX.
' Printing is not data-bound; BeforePrint handlers drive it through the shared row counter
' intCompteurLigne. The report handler repeats Detail once per distinct sender, the Detail handler
' repeats DetailIntegre once per row of the current sender, and each DetailIntegre print fills the
' labels from the counter's row and then advances it. Because the counter only moves forward, the
' per-sender counts match the printed rows only when each sender's rows sit next to each other in
' the view.
Imports TurboDLL.General

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class XR_SMR_PSR
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on the explicit dispose path, where disposing is True. The
        ' base class always gets the call.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: Le Concepteur de composants requiert la déclaration suivante.
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur de composants
    'Elle peut être modifiée à l'aide du Concepteur de composants.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtSMRGroupHeaderIntegre_Fichier = New DevExpress.XtraReports.UI.XRLabel
        Me.txtSMRGroupHeaderIntegre_Emetteur = New DevExpress.XtraReports.UI.XRLabel
        Me.Text42 = New DevExpress.XtraReports.UI.XRLabel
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
        Me.txtSMRDetailIntegre_CompteDestinataire = New DevExpress.XtraReports.UI.XRLabel
        Me.txtSMRDetailIntegre_Etat = New DevExpress.XtraReports.UI.XRLabel
        Me.txtSMRDetailIntegre_Commentaires = New DevExpress.XtraReports.UI.XRLabel
        Me.txtSMRDetailIntegre_DateAccepte = New DevExpress.XtraReports.UI.XRLabel
        Me.txtSMRDetailIntegre_MontantAccepte = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderIntegre = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.XrLabel6 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel7 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel10 = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupFooterEtat = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.GroupHeaderFichier = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel
        Me.txtSMRGroupHeaderIntegre_NombreMissives = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel5 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel
        Me.txtSMRGroupHeaderIntegre_ICQX = New DevExpress.XtraReports.UI.XRLabel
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
        Me.txtSMRGroupHeaderIntegre_Emetteur.Text = "Emetteur inconnu"
        Me.txtSMRGroupHeaderIntegre_Emetteur.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        Me.Text11.Borders = CType(((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom) _
                    Or DevExpress.XtraPrinting.BorderSide.None), DevExpress.XtraPrinting.BorderSide)
        Me.Text11.CanGrow = False
        Me.Text11.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Text11.ForeColor = System.Drawing.Color.Black
        Me.Text11.Location = New System.Drawing.Point(0, 25)
        Me.Text11.Name = "Text11"
        Me.Text11.Size = New System.Drawing.Size(667, 33)
        Me.Text11.StylePriority.UseBackColor = False
        Me.Text11.StylePriority.UseBorders = False
        Me.Text11.StylePriority.UseTextAlignment = False
        Me.Text11.Text = "Payment Status Reports SEPAmail"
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
        Me.DetailEtat.Height = 0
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
        Me.DetailIntegre.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.txtSMRDetailIntegre_NomDestinataire, Me.txtSMRDetailIntegre_CompteDestinataire, Me.txtSMRDetailIntegre_Etat, Me.txtSMRDetailIntegre_Commentaires, Me.txtSMRDetailIntegre_DateAccepte, Me.txtSMRDetailIntegre_MontantAccepte})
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
        Me.txtSMRDetailIntegre_NomDestinataire.Text = "-"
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
        Me.txtSMRDetailIntegre_CompteDestinataire.Text = "-"
        Me.txtSMRDetailIntegre_CompteDestinataire.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'txtSMRDetailIntegre_Etat
        '
        Me.txtSMRDetailIntegre_Etat.BackColor = System.Drawing.Color.Transparent
        Me.txtSMRDetailIntegre_Etat.BorderColor = System.Drawing.Color.Black
        Me.txtSMRDetailIntegre_Etat.CanGrow = False
        Me.txtSMRDetailIntegre_Etat.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.txtSMRDetailIntegre_Etat.ForeColor = System.Drawing.Color.Black
        Me.txtSMRDetailIntegre_Etat.Location = New System.Drawing.Point(228, 0)
        Me.txtSMRDetailIntegre_Etat.Name = "txtSMRDetailIntegre_Etat"
        Me.txtSMRDetailIntegre_Etat.Size = New System.Drawing.Size(50, 34)
        Me.txtSMRDetailIntegre_Etat.StylePriority.UseBackColor = False
        Me.txtSMRDetailIntegre_Etat.StylePriority.UseTextAlignment = False
        Me.txtSMRDetailIntegre_Etat.Text = "-"
        Me.txtSMRDetailIntegre_Etat.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'txtSMRDetailIntegre_Commentaires
        '
        Me.txtSMRDetailIntegre_Commentaires.BackColor = System.Drawing.Color.Transparent
        Me.txtSMRDetailIntegre_Commentaires.BorderColor = System.Drawing.Color.Black
        Me.txtSMRDetailIntegre_Commentaires.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.txtSMRDetailIntegre_Commentaires.ForeColor = System.Drawing.Color.Black
        Me.txtSMRDetailIntegre_Commentaires.Location = New System.Drawing.Point(400, 0)
        Me.txtSMRDetailIntegre_Commentaires.Multiline = True
        Me.txtSMRDetailIntegre_Commentaires.Name = "txtSMRDetailIntegre_Commentaires"
        Me.txtSMRDetailIntegre_Commentaires.Size = New System.Drawing.Size(247, 34)
        Me.txtSMRDetailIntegre_Commentaires.StylePriority.UseBackColor = False
        Me.txtSMRDetailIntegre_Commentaires.StylePriority.UseTextAlignment = False
        Me.txtSMRDetailIntegre_Commentaires.Text = "Aucune demande de règlement trouvée"
        Me.txtSMRDetailIntegre_Commentaires.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'txtSMRDetailIntegre_DateAccepte
        '
        Me.txtSMRDetailIntegre_DateAccepte.BackColor = System.Drawing.Color.Transparent
        Me.txtSMRDetailIntegre_DateAccepte.BorderColor = System.Drawing.Color.Black
        Me.txtSMRDetailIntegre_DateAccepte.CanGrow = False
        Me.txtSMRDetailIntegre_DateAccepte.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.txtSMRDetailIntegre_DateAccepte.ForeColor = System.Drawing.Color.Black
        Me.txtSMRDetailIntegre_DateAccepte.Location = New System.Drawing.Point(310, 0)
        Me.txtSMRDetailIntegre_DateAccepte.Name = "txtSMRDetailIntegre_DateAccepte"
        Me.txtSMRDetailIntegre_DateAccepte.Size = New System.Drawing.Size(90, 17)
        Me.txtSMRDetailIntegre_DateAccepte.StylePriority.UseBackColor = False
        Me.txtSMRDetailIntegre_DateAccepte.StylePriority.UseTextAlignment = False
        Me.txtSMRDetailIntegre_DateAccepte.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'txtSMRDetailIntegre_MontantAccepte
        '
        Me.txtSMRDetailIntegre_MontantAccepte.BackColor = System.Drawing.Color.Transparent
        Me.txtSMRDetailIntegre_MontantAccepte.BorderColor = System.Drawing.Color.Black
        Me.txtSMRDetailIntegre_MontantAccepte.CanGrow = False
        Me.txtSMRDetailIntegre_MontantAccepte.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.txtSMRDetailIntegre_MontantAccepte.ForeColor = System.Drawing.Color.Black
        Me.txtSMRDetailIntegre_MontantAccepte.Location = New System.Drawing.Point(310, 17)
        Me.txtSMRDetailIntegre_MontantAccepte.Name = "txtSMRDetailIntegre_MontantAccepte"
        Me.txtSMRDetailIntegre_MontantAccepte.Size = New System.Drawing.Size(90, 17)
        Me.txtSMRDetailIntegre_MontantAccepte.StylePriority.UseBackColor = False
        Me.txtSMRDetailIntegre_MontantAccepte.StylePriority.UseTextAlignment = False
        Me.txtSMRDetailIntegre_MontantAccepte.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'GroupHeaderIntegre
        '
        Me.GroupHeaderIntegre.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text42, Me.XrLabel6, Me.XrLabel1, Me.XrLabel7, Me.XrLabel10})
        Me.GroupHeaderIntegre.Height = 71
        Me.GroupHeaderIntegre.KeepTogether = True
        Me.GroupHeaderIntegre.Level = 1
        Me.GroupHeaderIntegre.Name = "GroupHeaderIntegre"
        Me.GroupHeaderIntegre.RepeatEveryPage = True
        '
        'XrLabel6
        '
        Me.XrLabel6.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel6.BorderColor = System.Drawing.Color.Black
        Me.XrLabel6.CanGrow = False
        Me.XrLabel6.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel6.ForeColor = System.Drawing.Color.Black
        Me.XrLabel6.Location = New System.Drawing.Point(400, 25)
        Me.XrLabel6.Name = "XrLabel6"
        Me.XrLabel6.Size = New System.Drawing.Size(247, 17)
        Me.XrLabel6.StylePriority.UseBackColor = False
        Me.XrLabel6.StylePriority.UseTextAlignment = False
        Me.XrLabel6.Text = "Commentaires"
        Me.XrLabel6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel1
        '
        Me.XrLabel1.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel1.BorderColor = System.Drawing.Color.Black
        Me.XrLabel1.CanGrow = False
        Me.XrLabel1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel1.ForeColor = System.Drawing.Color.Black
        Me.XrLabel1.Location = New System.Drawing.Point(310, 12)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Size = New System.Drawing.Size(90, 17)
        Me.XrLabel1.StylePriority.UseBackColor = False
        Me.XrLabel1.StylePriority.UseTextAlignment = False
        Me.XrLabel1.Text = "Date de l'information"
        Me.XrLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel7
        '
        Me.XrLabel7.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel7.BorderColor = System.Drawing.Color.Black
        Me.XrLabel7.CanGrow = False
        Me.XrLabel7.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel7.ForeColor = System.Drawing.Color.Black
        Me.XrLabel7.Location = New System.Drawing.Point(228, 25)
        Me.XrLabel7.Name = "XrLabel7"
        Me.XrLabel7.Size = New System.Drawing.Size(50, 17)
        Me.XrLabel7.StylePriority.UseBackColor = False
        Me.XrLabel7.StylePriority.UseTextAlignment = False
        Me.XrLabel7.Text = "Etat"
        Me.XrLabel7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel10
        '
        Me.XrLabel10.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel10.BorderColor = System.Drawing.Color.Black
        Me.XrLabel10.CanGrow = False
        Me.XrLabel10.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel10.ForeColor = System.Drawing.Color.Black
        Me.XrLabel10.Location = New System.Drawing.Point(310, 32)
        Me.XrLabel10.Name = "XrLabel10"
        Me.XrLabel10.Size = New System.Drawing.Size(90, 17)
        Me.XrLabel10.StylePriority.UseBackColor = False
        Me.XrLabel10.StylePriority.UseTextAlignment = False
        Me.XrLabel10.Text = "Montant"
        Me.XrLabel10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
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
        Me.GroupHeaderFichier.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.txtSMRGroupHeaderIntegre_Fichier, Me.XrLabel2, Me.txtSMRGroupHeaderIntegre_NombreMissives, Me.XrLabel4, Me.XrLabel5, Me.txtSMRGroupHeaderIntegre_Emetteur, Me.XrLabel3, Me.txtSMRGroupHeaderIntegre_ICQX})
        Me.GroupHeaderFichier.Height = 114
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
        Me.XrLabel2.Text = "Fichier :"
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
        Me.XrLabel4.Text = "Nombre de demandes :"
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
        Me.XrLabel5.Text = "Emetteur :"
        Me.XrLabel5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel3
        '
        Me.XrLabel3.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel3.BorderColor = System.Drawing.Color.Black
        Me.XrLabel3.CanGrow = False
        Me.XrLabel3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel3.ForeColor = System.Drawing.Color.Black
        Me.XrLabel3.Location = New System.Drawing.Point(15, 81)
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.Size = New System.Drawing.Size(146, 17)
        Me.XrLabel3.StylePriority.UseBackColor = False
        Me.XrLabel3.StylePriority.UseTextAlignment = False
        Me.XrLabel3.Text = "ICQX :"
        Me.XrLabel3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'txtSMRGroupHeaderIntegre_ICQX
        '
        Me.txtSMRGroupHeaderIntegre_ICQX.BackColor = System.Drawing.Color.Transparent
        Me.txtSMRGroupHeaderIntegre_ICQX.BorderColor = System.Drawing.Color.Black
        Me.txtSMRGroupHeaderIntegre_ICQX.CanGrow = False
        Me.txtSMRGroupHeaderIntegre_ICQX.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.txtSMRGroupHeaderIntegre_ICQX.ForeColor = System.Drawing.Color.Black
        Me.txtSMRGroupHeaderIntegre_ICQX.Location = New System.Drawing.Point(190, 81)
        Me.txtSMRGroupHeaderIntegre_ICQX.Name = "txtSMRGroupHeaderIntegre_ICQX"
        Me.txtSMRGroupHeaderIntegre_ICQX.Size = New System.Drawing.Size(392, 17)
        Me.txtSMRGroupHeaderIntegre_ICQX.StylePriority.UseBackColor = False
        Me.txtSMRGroupHeaderIntegre_ICQX.StylePriority.UseTextAlignment = False
        Me.txtSMRGroupHeaderIntegre_ICQX.Text = "-"
        Me.txtSMRGroupHeaderIntegre_ICQX.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        Me.XrCrossBandBox1.AnchorVertical = CType(((DevExpress.XtraReports.UI.VerticalAnchorStyles.Top Or DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom)), DevExpress.XtraReports.UI.VerticalAnchorStyles)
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
        Me.XrCrossBandBox2.AnchorVertical = CType(((DevExpress.XtraReports.UI.VerticalAnchorStyles.Top Or DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom)), DevExpress.XtraReports.UI.VerticalAnchorStyles)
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
        'XR_SMR_PSR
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
    ''' <summary>
    ''' These are declared WithEvents so the Handles clauses below can attach to the bands. The
    ''' txtSMR labels receive their values in code, while the XrLabel and Text labels keep the
    ''' captions set in InitializeComponent.
    ''' </summary>
    Friend WithEvents txtSMRGroupHeaderIntegre_Fichier As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtSMRGroupHeaderIntegre_Emetteur As DevExpress.XtraReports.UI.XRLabel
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
    Friend WithEvents txtSMRGroupHeaderIntegre_NombreMissives As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtSMRDetailIntegre_NomDestinataire As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtSMRDetailIntegre_CompteDestinataire As DevExpress.XtraReports.UI.XRLabel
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
    Friend WithEvents txtSMRDetailIntegre_DateAccepte As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtSMRGroupHeaderIntegre_ICQX As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtSMRDetailIntegre_MontantAccepte As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel10 As DevExpress.XtraReports.UI.XRLabel

    ' Déclaration des variables privées
    Private strFichierRenomme As String = "" ' Déclaration de la variable privée représentant le fichier renommé
    Private strNomFichier As String = "" ' Déclaration de la variable privée représentant le nom du fichier

    ''' <summary>
    ''' After construction this view wraps dt when the input had rows; otherwise it still wraps the
    ''' unfiltered input table. Every print handler reads rows from it by position.
    ''' </summary>
    Private viewDataView As DataView = Nothing 'Déclaration de la variable privée représentant la table à afficher
    ''' <summary>
    ''' The columns are added without a type, so they are String columns and every value stored in
    ''' them is text.
    ''' </summary>
    Private dt As DataTable = Nothing
    ''' <summary>
    ''' This is the position of the next row to print. Only the DetailIntegre handler advances it,
    ''' and the Detail, group header and page-break handlers read it to find the current sender.
    ''' </summary>
    Private intCompteurLigne As Integer = 0
    Private strNomFichierEnCours As String = ""
    Private blnIntegrationOK As Boolean = False
    Private intNbFichiers As Integer = 0
    Private bln01Existant As Boolean = False

    ''' <summary>
    ''' The arguments are the source table, the renamed file path (whose file name selects the rows)
    ''' and a file name that is only stored.
    ''' </summary>
    Public Sub New(ByVal dTablePP As DataTable, ByVal strFichierRenommePP As String, ByVal strNomFichierPP As String)
        MyBase.New()

        Dim intCpt As Integer
        Dim drv As DataRowView
        ' Cet appel est requis par le Concepteur
        Try
            InitializeComponent()

            'mon code du constructeur 

            'si on est en cours de traduction, on sort
            If gblnAdministrationDesLanguesEnCours Then Exit Sub

            ' This hides the band that holds XrPageBreak1, so that forced break is never emitted.
            DetailSautDePage.Visible = False

            viewDataView = New DataView(dTablePP)
            strFichierRenomme = strFichierRenommePP
            strNomFichier = strNomFichierPP
            If dTablePP IsNot Nothing Then
                ' The header shows only the file name part of the renamed path.
                txtSMRGroupHeaderIntegre_Fichier.Text = System.IO.Path.GetFileName(strFichierRenommePP)
                ' This is an initial count of code-34 rows for this file. The array length is
                ' converted to text, and GroupHeaderFichier_BeforePrint overwrites it at print
                ' time.
                txtSMRGroupHeaderIntegre_NombreMissives.Text = dTablePP.Select("CODE_ENREGISTREMENT = 34 AND NOM_FICHIER ='" & _
                                                                             CleanSqlArgument(System.IO.Path.GetFileName(strFichierRenommePP), True) & "'").Length
            End If
            ' The flat table exists even when the input is empty, so the print handlers can query
            ' it without a null check on its columns.
            dt = New DataTable()
            dt.Columns.Add("NOM_EMETTEUR")
            dt.Columns.Add("QXBAN_EMETTEUR")
            dt.Columns.Add("NOM_DESTINATAIRE")
            dt.Columns.Add("QXBAN_DESTINATAIRE")
            dt.Columns.Add("ETAT")
            dt.Columns.Add("MONTANT_ACCEPTE")
            dt.Columns.Add("DATE_ACCEPTE")
            dt.Columns.Add("COMMENTAIRES")
            dt.Columns.Add("ICQX")
            ' Rows are copied only when the input has rows. An empty or missing table leaves dt
            ' empty and viewDataView on the input.
            If Not dTablePP Is Nothing AndAlso dTablePP.Rows.Count > 0 Then
                viewDataView = New DataView(dTablePP)
                viewDataView.RowFilter = "CODE_ENREGISTREMENT = 34 AND NOM_FICHIER ='" & CleanSqlArgument(System.IO.Path.GetFileName(strFichierRenommePP), True) & "'"
                ' The sort uses the source column EMETEUR, and that order is kept in dt because
                ' rows are appended in view order.
                viewDataView.Sort = "EMETEUR"
                For intCpt = 0 To viewDataView.Count - 1
                    drv = viewDataView.Item(intCpt)
                    If TransformeCStr(drv.Item("CODE_ENREGISTREMENT"), False, True) = "34" Then
                        Dim newRow As DataRow = dt.NewRow()
                        ' STATUT is split on hyphens. The first part becomes ETAT and the second
                        ' becomes COMMENTAIRES. For example, "A-B-C" gives ETAT "A" and
                        ' COMMENTAIRES "B", and "C" is dropped. A status with no hyphen gives an
                        ' empty comment.
                        Dim statuts() As String = TransformeCStr(drv.Item("STATUT"), False, True).Split("-"c)
                        newRow("NOM_EMETTEUR") = TransformeCStr(drv.Item("NOM_CREANCIER"), False, True)
                        newRow("QXBAN_EMETTEUR") = TransformeCStr(drv.Item("COMPTE_CREANCIER"), False, True)
                        newRow("NOM_DESTINATAIRE") = TransformeCStr(drv.Item("NOM_DEBITEUR"), False, True)
                        newRow("QXBAN_DESTINATAIRE") = TransformeCStr(drv.Item("COMPTE_DEBITEUR"), False, True)
                        newRow("ETAT") = If(Not statuts Is Nothing AndAlso statuts.Length > 0, statuts(0), "")
                        ' The amount text goes through FormaterMontant with 2 as its second
                        ' argument, and " EUR" is appended.
                        newRow("MONTANT_ACCEPTE") = FormaterMontant(TransformeCStr(drv.Item("ECR_MONTANT"), False, True), 2) & " EUR"
                        newRow("DATE_ACCEPTE") = TransformeCStr(drv.Item("DATE_RELEVE"), False, True)
                        newRow("ICQX") = TransformeCStr(drv.Item("ICQX"), False, True)
                        ' The test is case-insensitive because the status is lowercased first.
                        ' Matching rows get placeholder recipient and amount text, and all of them
                        ' fall under the one sender name "Emetteur inconnu".
                        If TransformeCStr(drv.Item("STATUT"), False, True).ToLower.Contains("demande de règlement non trouvée") Then
                            newRow("NOM_DESTINATAIRE") = "--"
                            newRow("NOM_EMETTEUR") = "Emetteur inconnu"
                            newRow("MONTANT_ACCEPTE") = "--"
                        End If
                        newRow("COMMENTAIRES") = If(Not statuts Is Nothing AndAlso statuts.Length > 1, statuts(1), "")
                        dt.Rows.Add(newRow)
                    End If
                Next
                ' The view now wraps dt with no filter or sort, so row positions follow the
                ' insertion order above.
                viewDataView = New DataView(dt)
            End If
            Me.Name = "XR_SMR_PSR"
            ' The page footer shows the product name instead of its design-time text.
            Text1.Text = gstrNomProduit

            'la fonction de traduction recherche tous les controles pour les traduire
            GeneralRechercherControlATraduireEtat(Me)

        Catch ex As Exception
            ' The last character of the inner message is dropped, and the report's class name is
            ' appended before the error is rethrown.
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub

    ''' <summary>
    ''' procedure permettant d'afficher la date d'impression et de répéter le détail pour chaque émetteur
    ''' </summary>
    ''' <param name="sender"></param> 
    ''' <param name="e"></param>
    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint
        Dim listeEmetteurs As DataTable
        Try
            lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")

            ' Distinct sender names set how many times Detail repeats. For example, sender rows A,
            ' A, B give 2. Any error is swallowed, and the repeat count is then left as it was.
            listeEmetteurs = viewDataView.ToTable(True, New String() {"NOM_EMETTEUR"})
            Me.Detail.RepeatCountOnEmptyDataSource = listeEmetteurs.Rows.Count
        Catch ex As Exception
            Dim strErreur As String = ""
        End Try
    End Sub

    ''' <summary>
    ''' Although its name says Detail1, this handles Detail. It runs once per sender block and sizes
    ''' the inner detail for that block.
    ''' </summary>
    Private Sub Detail1_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint
        Try
            If viewDataView.Count > 0 Then
                Dim strEmetteur As String = TransformeCStr(viewDataView.Item(intCompteurLigne).Item("NOM_EMETTEUR"), False, True)
                ' Quotes are doubled so a name such as O'Neil stays a valid filter literal. With
                ' rows A, A, B and the counter at 0, the count is 2. After two lines the counter
                ' is 2, which gives B and a count of 1.
                Dim tabResEmetteur() As DataRow = viewDataView.Table.Select("NOM_EMETTEUR = '" & strEmetteur.Replace("'", "''") & "'")
                ' If the view is empty, the repeat count from the previous setting is kept.
                Me.DetailIntegre.RepeatCountOnEmptyDataSource = tabResEmetteur.Length
            End If
        Catch ex As Exception
            Dim strErreur As String = ""
        End Try
    End Sub

    Private Sub DetailIntegre_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailIntegre.BeforePrint
        Try
            ' The row is filled before the counter moves, so the labels show row n and the next
            ' print reads row n+1. remplirLigneDetail catches its own errors, so the increment
            ' still runs.
            remplirLigneDetail(intCompteurLigne)
            intCompteurLigne += 1
        Catch ex As Exception
            Dim strMessage As String = ""
        End Try
    End Sub

    Private Sub viderLigneDetail()
        Try
            Me.txtSMRDetailIntegre_Commentaires.Text = ""
            Me.txtSMRDetailIntegre_CompteDestinataire.Text = ""
            Me.txtSMRDetailIntegre_DateAccepte.Text = ""
            Me.txtSMRDetailIntegre_Etat.Text = ""
            Me.txtSMRDetailIntegre_NomDestinataire.Text = ""
        Catch ex As Exception
            Dim strErreur As String = ""
        End Try
    End Sub

    ''' <summary>
    ''' This copies row i of the view into the detail labels. If i is past the end, nothing is
    ''' changed and the labels keep the previous row's text.
    ''' </summary>
    Private Sub remplirLigneDetail(ByVal i As Integer)
        Try
            If viewDataView.Count <= i Then
                Exit Sub
            End If
            Me.txtSMRDetailIntegre_Commentaires.Text = TransformeCStr(viewDataView.Item(i).Item("COMMENTAIRES"), False, True)
            Me.txtSMRDetailIntegre_CompteDestinataire.Text = TransformeCStr(viewDataView.Item(i).Item("QXBAN_DESTINATAIRE"), False, True)
            ' The date text is passed through CutString with 10 before it is displayed.
            Me.txtSMRDetailIntegre_DateAccepte.Text = CutString(TransformeCStr(viewDataView.Item(i).Item("DATE_ACCEPTE"), False, True), 10)
            Me.txtSMRDetailIntegre_Etat.Text = TransformeCStr(viewDataView.Item(i).Item("ETAT"), False, True)
            Me.txtSMRDetailIntegre_MontantAccepte.Text = TransformeCStr(viewDataView.Item(i).Item("MONTANT_ACCEPTE"), False, True)
            Me.txtSMRDetailIntegre_NomDestinataire.Text = TransformeCStr(viewDataView.Item(i).Item("NOM_DESTINATAIRE"), False, True)
        Catch ex As Exception
            Dim strErreur As String = ""
        End Try
    End Sub

    ''' <summary>
    ''' This fills the file header for the sender at the current counter. Unlike the other handlers,
    ''' it has no error trap, so a missing column would propagate out of printing.
    ''' </summary>
    Private Sub GroupHeaderFichier_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupHeaderFichier.BeforePrint
        Dim lignes() As DataRow
        ' Once every row has printed, the header keeps whatever it last showed.
        If viewDataView.Count <= intCompteurLigne Then Exit Sub
        Dim strDeb As String = TransformeCStr(viewDataView.Item(intCompteurLigne).Item("NOM_EMETTEUR"), False, True)
        Dim strCred As String = TransformeCStr(viewDataView.Item(intCompteurLigne).Item("NOM_EMETTEUR"), False, True)
        ' When the sender account is present, the label shows the number of rows carrying this
        ' sender name. Otherwise it ends up showing "-".
        If Not IsEmpty(TransformeCStr(viewDataView.Item(intCompteurLigne).Item("QXBAN_EMETTEUR"), False, True), True) Then
            lignes = viewDataView.Table.Select("NOM_EMETTEUR = '" & strCred.Replace("'", "''") & "'")
            Me.txtSMRGroupHeaderIntegre_NombreMissives.Text = lignes.Length
        Else
            lignes = viewDataView.Table.Select("NOM_EMETTEUR = '" & strDeb.Replace("'", "''") & "'")
            Me.txtSMRGroupHeaderIntegre_NombreMissives.Text = lignes.Length
            Me.txtSMRGroupHeaderIntegre_NombreMissives.Text = "-"
        End If
        Me.txtSMRGroupHeaderIntegre_Emetteur.Text = strDeb
        ' The ICQX shown is taken from the first row of the current sender block.
        Me.txtSMRGroupHeaderIntegre_ICQX.Text = TransformeCStr(viewDataView.Item(intCompteurLigne).Item("ICQX"), False, True)

    End Sub

    Private Sub DetailReportSautDePage_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailReportSautDePage.BeforePrint
        Dim strDeb As String
        ' The handler leaves when there is no row after the current one, so reading position
        ' intCompteurLigne + 1 stays in range.
        If viewDataView.Count <= intCompteurLigne + 1 Then Exit Sub
        strDeb = TransformeCStr(viewDataView.Item(intCompteurLigne).Item("NOM_EMETTEUR"), False, True)
        Dim strEmetteurSuivant As String = TransformeCStr(viewDataView.Item(intCompteurLigne + 1).Item("NOM_EMETTEUR"), False, True)

    End Sub

End Class
