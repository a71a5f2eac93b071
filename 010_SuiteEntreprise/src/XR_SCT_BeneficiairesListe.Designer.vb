<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_SCT_BeneficiairesListe
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur d'états
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur d'états
    'Elle peut être modifiée à l'aide du Concepteur d'états.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.lblNomSoc = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text16 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text7 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text37 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text9 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text31 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text25 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblSelectionBanque = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblSelectionRepere = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblSelectionRaisonSociale = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblSelectionCodeBenef = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblTri = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.lblTotalBenef = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.Text26 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailReport_1 = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.Detail_1 = New DevExpress.XtraReports.UI.DetailBand()
        Me.fldBQE_NOM = New DevExpress.XtraReports.UI.XRLabel()
        Me.fldBENEF_RS = New DevExpress.XtraReports.UI.XRLabel()
        Me.fldBENEF_CODEPAYS = New DevExpress.XtraReports.UI.XRLabel()
        Me.fldBENEF_REP = New DevExpress.XtraReports.UI.XRLabel()
        Me.fldBQE_BIC = New DevExpress.XtraReports.UI.XRLabel()
        Me.fldDOB_AGENCE = New DevExpress.XtraReports.UI.XRLabel()
        Me.fldDOB_IBAN2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.fldBENEF_CODE = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailReport_2 = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.Detail_2 = New DevExpress.XtraReports.UI.DetailBand()
        Me.fldBENEF_CODEPAYS_2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.fldBENEF_REP_2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.fldBQE_BIC_2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.fldDOB_AGENCE_2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.fldDOB_IBAN2_2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.fldBQE_NOM_2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.GroupHeader = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.GroupHeaderSelection = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.GroupHeaderTri = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox()
        Me.XrCrossBandBox2 = New DevExpress.XtraReports.UI.XRCrossBandBox()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Height = 0
        Me.Detail.Name = "Detail"
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDate, Me.XrPageInfo1, Me.lblNomSoc, Me.Text16})
        Me.PageHeader.Height = 85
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
        Me.lblNomSoc.Text = "Nom Société"
        Me.lblNomSoc.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Text16
        '
        Me.Text16.BackColor = System.Drawing.Color.LightGray
        Me.Text16.BorderColor = System.Drawing.Color.Black
        Me.Text16.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
        Me.Text16.CanGrow = False
        Me.Text16.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Text16.ForeColor = System.Drawing.Color.Black
        Me.Text16.Location = New System.Drawing.Point(0, 25)
        Me.Text16.Name = "Text16"
        Me.Text16.Size = New System.Drawing.Size(667, 25)
        Me.Text16.StylePriority.UseBackColor = False
        Me.Text16.StylePriority.UseBorders = False
        Me.Text16.StylePriority.UseTextAlignment = False
        Me.Text16.Text = "Liste des bénéficiaires de virement SEPA"
        Me.Text16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Text7
        '
        Me.Text7.BackColor = System.Drawing.Color.Transparent
        Me.Text7.BorderColor = System.Drawing.Color.Black
        Me.Text7.CanGrow = False
        Me.Text7.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text7.ForeColor = System.Drawing.Color.Black
        Me.Text7.Location = New System.Drawing.Point(333, 8)
        Me.Text7.Name = "Text7"
        Me.Text7.Size = New System.Drawing.Size(150, 11)
        Me.Text7.StylePriority.UseBackColor = False
        Me.Text7.Text = "Domiciliation"
        Me.Text7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text37
        '
        Me.Text37.BackColor = System.Drawing.Color.Transparent
        Me.Text37.BorderColor = System.Drawing.Color.Black
        Me.Text37.CanGrow = False
        Me.Text37.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text37.ForeColor = System.Drawing.Color.Black
        Me.Text37.Location = New System.Drawing.Point(258, 20)
        Me.Text37.Name = "Text37"
        Me.Text37.Size = New System.Drawing.Size(75, 11)
        Me.Text37.StylePriority.UseBackColor = False
        Me.Text37.Text = "Code BIC"
        Me.Text37.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text2
        '
        Me.Text2.BackColor = System.Drawing.Color.Transparent
        Me.Text2.BorderColor = System.Drawing.Color.Black
        Me.Text2.CanGrow = False
        Me.Text2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text2.ForeColor = System.Drawing.Color.Black
        Me.Text2.Location = New System.Drawing.Point(333, 20)
        Me.Text2.Name = "Text2"
        Me.Text2.Size = New System.Drawing.Size(150, 11)
        Me.Text2.StylePriority.UseBackColor = False
        Me.Text2.Text = "Groupe"
        Me.Text2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text9
        '
        Me.Text9.BackColor = System.Drawing.Color.Transparent
        Me.Text9.BorderColor = System.Drawing.Color.Black
        Me.Text9.CanGrow = False
        Me.Text9.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text9.ForeColor = System.Drawing.Color.Black
        Me.Text9.Location = New System.Drawing.Point(483, 20)
        Me.Text9.Name = "Text9"
        Me.Text9.Size = New System.Drawing.Size(183, 11)
        Me.Text9.StylePriority.UseBackColor = False
        Me.Text9.Text = "IBAN"
        Me.Text9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text31
        '
        Me.Text31.BackColor = System.Drawing.Color.Transparent
        Me.Text31.BorderColor = System.Drawing.Color.Black
        Me.Text31.CanGrow = False
        Me.Text31.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text31.ForeColor = System.Drawing.Color.Black
        Me.Text31.Location = New System.Drawing.Point(483, 8)
        Me.Text31.Name = "Text31"
        Me.Text31.Size = New System.Drawing.Size(183, 11)
        Me.Text31.StylePriority.UseBackColor = False
        Me.Text31.Text = "Banque"
        Me.Text31.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text25
        '
        Me.Text25.BackColor = System.Drawing.Color.Transparent
        Me.Text25.BorderColor = System.Drawing.Color.Black
        Me.Text25.CanGrow = False
        Me.Text25.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text25.ForeColor = System.Drawing.Color.Black
        Me.Text25.Location = New System.Drawing.Point(258, 8)
        Me.Text25.Name = "Text25"
        Me.Text25.Size = New System.Drawing.Size(75, 11)
        Me.Text25.StylePriority.UseBackColor = False
        Me.Text25.Text = "Pays"
        Me.Text25.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text6
        '
        Me.Text6.BackColor = System.Drawing.Color.Transparent
        Me.Text6.BorderColor = System.Drawing.Color.Black
        Me.Text6.CanGrow = False
        Me.Text6.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text6.ForeColor = System.Drawing.Color.Black
        Me.Text6.Location = New System.Drawing.Point(133, 8)
        Me.Text6.Name = "Text6"
        Me.Text6.Size = New System.Drawing.Size(125, 11)
        Me.Text6.StylePriority.UseBackColor = False
        Me.Text6.Text = "Raison sociale"
        Me.Text6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text3
        '
        Me.Text3.BackColor = System.Drawing.Color.Transparent
        Me.Text3.BorderColor = System.Drawing.Color.Black
        Me.Text3.CanGrow = False
        Me.Text3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text3.ForeColor = System.Drawing.Color.Black
        Me.Text3.Location = New System.Drawing.Point(2, 8)
        Me.Text3.Name = "Text3"
        Me.Text3.Size = New System.Drawing.Size(131, 11)
        Me.Text3.StylePriority.UseBackColor = False
        Me.Text3.Text = "Code bénéficiaire"
        Me.Text3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSelectionBanque
        '
        Me.lblSelectionBanque.BackColor = System.Drawing.Color.Transparent
        Me.lblSelectionBanque.BorderColor = System.Drawing.Color.Black
        Me.lblSelectionBanque.CanGrow = False
        Me.lblSelectionBanque.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblSelectionBanque.ForeColor = System.Drawing.Color.Black
        Me.lblSelectionBanque.Location = New System.Drawing.Point(58, 39)
        Me.lblSelectionBanque.Name = "lblSelectionBanque"
        Me.lblSelectionBanque.Size = New System.Drawing.Size(608, 13)
        Me.lblSelectionBanque.StylePriority.UseBackColor = False
        Me.lblSelectionBanque.Text = "Banque :"
        Me.lblSelectionBanque.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSelectionRepere
        '
        Me.lblSelectionRepere.BackColor = System.Drawing.Color.Transparent
        Me.lblSelectionRepere.BorderColor = System.Drawing.Color.Black
        Me.lblSelectionRepere.CanGrow = False
        Me.lblSelectionRepere.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblSelectionRepere.ForeColor = System.Drawing.Color.Black
        Me.lblSelectionRepere.Location = New System.Drawing.Point(58, 26)
        Me.lblSelectionRepere.Name = "lblSelectionRepere"
        Me.lblSelectionRepere.Size = New System.Drawing.Size(608, 13)
        Me.lblSelectionRepere.StylePriority.UseBackColor = False
        Me.lblSelectionRepere.Text = "Groupe :"
        Me.lblSelectionRepere.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSelectionRaisonSociale
        '
        Me.lblSelectionRaisonSociale.BackColor = System.Drawing.Color.Transparent
        Me.lblSelectionRaisonSociale.BorderColor = System.Drawing.Color.Black
        Me.lblSelectionRaisonSociale.CanGrow = False
        Me.lblSelectionRaisonSociale.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblSelectionRaisonSociale.ForeColor = System.Drawing.Color.Black
        Me.lblSelectionRaisonSociale.Location = New System.Drawing.Point(58, 13)
        Me.lblSelectionRaisonSociale.Name = "lblSelectionRaisonSociale"
        Me.lblSelectionRaisonSociale.Size = New System.Drawing.Size(608, 13)
        Me.lblSelectionRaisonSociale.StylePriority.UseBackColor = False
        Me.lblSelectionRaisonSociale.Text = "Raison sociale :"
        Me.lblSelectionRaisonSociale.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSelectionCodeBenef
        '
        Me.lblSelectionCodeBenef.BackColor = System.Drawing.Color.Transparent
        Me.lblSelectionCodeBenef.BorderColor = System.Drawing.Color.Black
        Me.lblSelectionCodeBenef.CanGrow = False
        Me.lblSelectionCodeBenef.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblSelectionCodeBenef.ForeColor = System.Drawing.Color.Black
        Me.lblSelectionCodeBenef.Location = New System.Drawing.Point(58, 0)
        Me.lblSelectionCodeBenef.Name = "lblSelectionCodeBenef"
        Me.lblSelectionCodeBenef.Size = New System.Drawing.Size(608, 13)
        Me.lblSelectionCodeBenef.StylePriority.UseBackColor = False
        Me.lblSelectionCodeBenef.Text = "Code bénéficiaire :"
        Me.lblSelectionCodeBenef.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text1
        '
        Me.Text1.BackColor = System.Drawing.Color.Transparent
        Me.Text1.BorderColor = System.Drawing.Color.Black
        Me.Text1.CanGrow = False
        Me.Text1.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text1.ForeColor = System.Drawing.Color.Black
        Me.Text1.Location = New System.Drawing.Point(0, 0)
        Me.Text1.Name = "Text1"
        Me.Text1.Size = New System.Drawing.Size(58, 13)
        Me.Text1.StylePriority.UseBackColor = False
        Me.Text1.Text = "Sélection :"
        Me.Text1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        Me.lblTri.Size = New System.Drawing.Size(667, 13)
        Me.lblTri.StylePriority.UseBackColor = False
        Me.lblTri.Text = "Tri"
        Me.lblTri.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'ReportFooter
        '
        Me.ReportFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTotalBenef})
        Me.ReportFooter.Height = 23
        Me.ReportFooter.Name = "ReportFooter"
        '
        'lblTotalBenef
        '
        Me.lblTotalBenef.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalBenef.BorderColor = System.Drawing.Color.Black
        Me.lblTotalBenef.CanGrow = False
        Me.lblTotalBenef.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblTotalBenef.ForeColor = System.Drawing.Color.Black
        Me.lblTotalBenef.Location = New System.Drawing.Point(0, 8)
        Me.lblTotalBenef.Name = "lblTotalBenef"
        Me.lblTotalBenef.Size = New System.Drawing.Size(667, 15)
        Me.lblTotalBenef.StylePriority.UseBackColor = False
        Me.lblTotalBenef.StylePriority.UseTextAlignment = False
        Me.lblTotalBenef.Text = "Nombre de bénéficiaires sélectionnés :"
        Me.lblTotalBenef.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text26})
        Me.PageFooter.Height = 32
        Me.PageFooter.Name = "PageFooter"
        '
        'Text26
        '
        Me.Text26.BackColor = System.Drawing.Color.Transparent
        Me.Text26.BorderColor = System.Drawing.Color.Black
        Me.Text26.CanGrow = False
        Me.Text26.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text26.ForeColor = System.Drawing.Color.Black
        Me.Text26.Location = New System.Drawing.Point(0, 17)
        Me.Text26.Name = "Text26"
        Me.Text26.Size = New System.Drawing.Size(667, 15)
        Me.Text26.StylePriority.UseBackColor = False
        Me.Text26.Text = "TURBO Suite Entreprise v2"
        Me.Text26.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'DetailReport_1
        '
        Me.DetailReport_1.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail_1})
        Me.DetailReport_1.Level = 0
        Me.DetailReport_1.Name = "DetailReport_1"
        '
        'Detail_1
        '
        Me.Detail_1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.fldBQE_NOM, Me.fldBENEF_RS, Me.fldBENEF_CODEPAYS, Me.fldBENEF_REP, Me.fldBQE_BIC, Me.fldDOB_AGENCE, Me.fldDOB_IBAN2, Me.fldBENEF_CODE})
        Me.Detail_1.Height = 34
        Me.Detail_1.Name = "Detail_1"
        '
        'fldBQE_NOM
        '
        Me.fldBQE_NOM.BackColor = System.Drawing.Color.Transparent
        Me.fldBQE_NOM.BorderColor = System.Drawing.Color.Black
        Me.fldBQE_NOM.CanGrow = False
        Me.fldBQE_NOM.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.fldBQE_NOM.ForeColor = System.Drawing.Color.Black
        Me.fldBQE_NOM.Location = New System.Drawing.Point(483, 8)
        Me.fldBQE_NOM.Name = "fldBQE_NOM"
        Me.fldBQE_NOM.Size = New System.Drawing.Size(183, 13)
        Me.fldBQE_NOM.StylePriority.UseBackColor = False
        Me.fldBQE_NOM.Text = "BQE_NOM"
        Me.fldBQE_NOM.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'fldBENEF_RS
        '
        Me.fldBENEF_RS.BackColor = System.Drawing.Color.Transparent
        Me.fldBENEF_RS.BorderColor = System.Drawing.Color.Black
        Me.fldBENEF_RS.CanGrow = False
        Me.fldBENEF_RS.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.fldBENEF_RS.ForeColor = System.Drawing.Color.Black
        Me.fldBENEF_RS.Location = New System.Drawing.Point(125, 8)
        Me.fldBENEF_RS.Name = "fldBENEF_RS"
        Me.fldBENEF_RS.Size = New System.Drawing.Size(133, 13)
        Me.fldBENEF_RS.StylePriority.UseBackColor = False
        Me.fldBENEF_RS.Text = "BENEF_RS"
        Me.fldBENEF_RS.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'fldBENEF_CODEPAYS
        '
        Me.fldBENEF_CODEPAYS.BackColor = System.Drawing.Color.Transparent
        Me.fldBENEF_CODEPAYS.BorderColor = System.Drawing.Color.Black
        Me.fldBENEF_CODEPAYS.CanGrow = False
        Me.fldBENEF_CODEPAYS.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.fldBENEF_CODEPAYS.ForeColor = System.Drawing.Color.Black
        Me.fldBENEF_CODEPAYS.Location = New System.Drawing.Point(258, 8)
        Me.fldBENEF_CODEPAYS.Name = "fldBENEF_CODEPAYS"
        Me.fldBENEF_CODEPAYS.Size = New System.Drawing.Size(75, 13)
        Me.fldBENEF_CODEPAYS.StylePriority.UseBackColor = False
        Me.fldBENEF_CODEPAYS.Text = "BENEF_CODEPAYS"
        Me.fldBENEF_CODEPAYS.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'fldBENEF_REP
        '
        Me.fldBENEF_REP.BackColor = System.Drawing.Color.Transparent
        Me.fldBENEF_REP.BorderColor = System.Drawing.Color.Black
        Me.fldBENEF_REP.CanGrow = False
        Me.fldBENEF_REP.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.fldBENEF_REP.ForeColor = System.Drawing.Color.Black
        Me.fldBENEF_REP.Location = New System.Drawing.Point(333, 21)
        Me.fldBENEF_REP.Name = "fldBENEF_REP"
        Me.fldBENEF_REP.Size = New System.Drawing.Size(150, 13)
        Me.fldBENEF_REP.StylePriority.UseBackColor = False
        Me.fldBENEF_REP.Text = "BENEF_REP"
        Me.fldBENEF_REP.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'fldBQE_BIC
        '
        Me.fldBQE_BIC.BackColor = System.Drawing.Color.Transparent
        Me.fldBQE_BIC.BorderColor = System.Drawing.Color.Black
        Me.fldBQE_BIC.CanGrow = False
        Me.fldBQE_BIC.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.fldBQE_BIC.ForeColor = System.Drawing.Color.Black
        Me.fldBQE_BIC.Location = New System.Drawing.Point(258, 21)
        Me.fldBQE_BIC.Name = "fldBQE_BIC"
        Me.fldBQE_BIC.Size = New System.Drawing.Size(75, 13)
        Me.fldBQE_BIC.StylePriority.UseBackColor = False
        Me.fldBQE_BIC.Text = "BQE_BIC"
        Me.fldBQE_BIC.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'fldDOB_AGENCE
        '
        Me.fldDOB_AGENCE.BackColor = System.Drawing.Color.Transparent
        Me.fldDOB_AGENCE.BorderColor = System.Drawing.Color.Black
        Me.fldDOB_AGENCE.CanGrow = False
        Me.fldDOB_AGENCE.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.fldDOB_AGENCE.ForeColor = System.Drawing.Color.Black
        Me.fldDOB_AGENCE.Location = New System.Drawing.Point(333, 8)
        Me.fldDOB_AGENCE.Name = "fldDOB_AGENCE"
        Me.fldDOB_AGENCE.Size = New System.Drawing.Size(150, 13)
        Me.fldDOB_AGENCE.StylePriority.UseBackColor = False
        Me.fldDOB_AGENCE.Text = "DOB_AGENCE"
        Me.fldDOB_AGENCE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'fldDOB_IBAN2
        '
        Me.fldDOB_IBAN2.BackColor = System.Drawing.Color.Transparent
        Me.fldDOB_IBAN2.BorderColor = System.Drawing.Color.Black
        Me.fldDOB_IBAN2.CanGrow = False
        Me.fldDOB_IBAN2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.fldDOB_IBAN2.ForeColor = System.Drawing.Color.Black
        Me.fldDOB_IBAN2.Location = New System.Drawing.Point(483, 21)
        Me.fldDOB_IBAN2.Name = "fldDOB_IBAN2"
        Me.fldDOB_IBAN2.Size = New System.Drawing.Size(183, 13)
        Me.fldDOB_IBAN2.StylePriority.UseBackColor = False
        Me.fldDOB_IBAN2.Text = "DOB_IBAN2"
        Me.fldDOB_IBAN2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'fldBENEF_CODE
        '
        Me.fldBENEF_CODE.BackColor = System.Drawing.Color.Transparent
        Me.fldBENEF_CODE.BorderColor = System.Drawing.Color.Black
        Me.fldBENEF_CODE.CanGrow = False
        Me.fldBENEF_CODE.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.fldBENEF_CODE.ForeColor = System.Drawing.Color.Black
        Me.fldBENEF_CODE.Location = New System.Drawing.Point(2, 8)
        Me.fldBENEF_CODE.Name = "fldBENEF_CODE"
        Me.fldBENEF_CODE.Size = New System.Drawing.Size(123, 13)
        Me.fldBENEF_CODE.StylePriority.UseBackColor = False
        Me.fldBENEF_CODE.Text = "BENEF_CODE"
        Me.fldBENEF_CODE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'DetailReport_2
        '
        Me.DetailReport_2.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail_2})
        Me.DetailReport_2.Level = 1
        Me.DetailReport_2.Name = "DetailReport_2"
        '
        'Detail_2
        '
        Me.Detail_2.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.fldBENEF_CODEPAYS_2, Me.fldBENEF_REP_2, Me.fldBQE_BIC_2, Me.fldDOB_AGENCE_2, Me.fldDOB_IBAN2_2, Me.fldBQE_NOM_2})
        Me.Detail_2.Height = 26
        Me.Detail_2.Name = "Detail_2"
        '
        'fldBENEF_CODEPAYS_2
        '
        Me.fldBENEF_CODEPAYS_2.BackColor = System.Drawing.Color.Transparent
        Me.fldBENEF_CODEPAYS_2.BorderColor = System.Drawing.Color.Black
        Me.fldBENEF_CODEPAYS_2.CanGrow = False
        Me.fldBENEF_CODEPAYS_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.fldBENEF_CODEPAYS_2.ForeColor = System.Drawing.Color.Black
        Me.fldBENEF_CODEPAYS_2.Location = New System.Drawing.Point(258, 0)
        Me.fldBENEF_CODEPAYS_2.Name = "fldBENEF_CODEPAYS_2"
        Me.fldBENEF_CODEPAYS_2.Size = New System.Drawing.Size(75, 13)
        Me.fldBENEF_CODEPAYS_2.StylePriority.UseBackColor = False
        Me.fldBENEF_CODEPAYS_2.Text = "BENEF_CODEPAYS"
        Me.fldBENEF_CODEPAYS_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'fldBENEF_REP_2
        '
        Me.fldBENEF_REP_2.BackColor = System.Drawing.Color.Transparent
        Me.fldBENEF_REP_2.BorderColor = System.Drawing.Color.Black
        Me.fldBENEF_REP_2.CanGrow = False
        Me.fldBENEF_REP_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.fldBENEF_REP_2.ForeColor = System.Drawing.Color.Black
        Me.fldBENEF_REP_2.Location = New System.Drawing.Point(333, 13)
        Me.fldBENEF_REP_2.Name = "fldBENEF_REP_2"
        Me.fldBENEF_REP_2.Size = New System.Drawing.Size(150, 13)
        Me.fldBENEF_REP_2.StylePriority.UseBackColor = False
        Me.fldBENEF_REP_2.Text = "BENEF_REP"
        Me.fldBENEF_REP_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'fldBQE_BIC_2
        '
        Me.fldBQE_BIC_2.BackColor = System.Drawing.Color.Transparent
        Me.fldBQE_BIC_2.BorderColor = System.Drawing.Color.Black
        Me.fldBQE_BIC_2.CanGrow = False
        Me.fldBQE_BIC_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.fldBQE_BIC_2.ForeColor = System.Drawing.Color.Black
        Me.fldBQE_BIC_2.Location = New System.Drawing.Point(258, 13)
        Me.fldBQE_BIC_2.Name = "fldBQE_BIC_2"
        Me.fldBQE_BIC_2.Size = New System.Drawing.Size(75, 13)
        Me.fldBQE_BIC_2.StylePriority.UseBackColor = False
        Me.fldBQE_BIC_2.Text = "BQE_BIC"
        Me.fldBQE_BIC_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'fldDOB_AGENCE_2
        '
        Me.fldDOB_AGENCE_2.BackColor = System.Drawing.Color.Transparent
        Me.fldDOB_AGENCE_2.BorderColor = System.Drawing.Color.Black
        Me.fldDOB_AGENCE_2.CanGrow = False
        Me.fldDOB_AGENCE_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.fldDOB_AGENCE_2.ForeColor = System.Drawing.Color.Black
        Me.fldDOB_AGENCE_2.Location = New System.Drawing.Point(333, 0)
        Me.fldDOB_AGENCE_2.Name = "fldDOB_AGENCE_2"
        Me.fldDOB_AGENCE_2.Size = New System.Drawing.Size(150, 13)
        Me.fldDOB_AGENCE_2.StylePriority.UseBackColor = False
        Me.fldDOB_AGENCE_2.Text = "DOB_AGENCE"
        Me.fldDOB_AGENCE_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'fldDOB_IBAN2_2
        '
        Me.fldDOB_IBAN2_2.BackColor = System.Drawing.Color.Transparent
        Me.fldDOB_IBAN2_2.BorderColor = System.Drawing.Color.Black
        Me.fldDOB_IBAN2_2.CanGrow = False
        Me.fldDOB_IBAN2_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.fldDOB_IBAN2_2.ForeColor = System.Drawing.Color.Black
        Me.fldDOB_IBAN2_2.Location = New System.Drawing.Point(483, 13)
        Me.fldDOB_IBAN2_2.Name = "fldDOB_IBAN2_2"
        Me.fldDOB_IBAN2_2.Size = New System.Drawing.Size(183, 13)
        Me.fldDOB_IBAN2_2.StylePriority.UseBackColor = False
        Me.fldDOB_IBAN2_2.Text = "DOB_IBAN2"
        Me.fldDOB_IBAN2_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'fldBQE_NOM_2
        '
        Me.fldBQE_NOM_2.BackColor = System.Drawing.Color.Transparent
        Me.fldBQE_NOM_2.BorderColor = System.Drawing.Color.Black
        Me.fldBQE_NOM_2.CanGrow = False
        Me.fldBQE_NOM_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.fldBQE_NOM_2.ForeColor = System.Drawing.Color.Black
        Me.fldBQE_NOM_2.Location = New System.Drawing.Point(483, 0)
        Me.fldBQE_NOM_2.Name = "fldBQE_NOM_2"
        Me.fldBQE_NOM_2.Size = New System.Drawing.Size(183, 13)
        Me.fldBQE_NOM_2.StylePriority.UseBackColor = False
        Me.fldBQE_NOM_2.Text = "BQE_NOM"
        Me.fldBQE_NOM_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupFooter
        '
        Me.GroupFooter.Height = 9
        Me.GroupFooter.Name = "GroupFooter"
        Me.GroupFooter.RepeatEveryPage = True
        '
        'GroupHeader
        '
        Me.GroupHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text3, Me.Text6, Me.Text25, Me.Text31, Me.Text9, Me.Text2, Me.Text37, Me.Text7})
        Me.GroupHeader.Height = 51
        Me.GroupHeader.Name = "GroupHeader"
        Me.GroupHeader.RepeatEveryPage = True
        '
        'GroupHeaderSelection
        '
        Me.GroupHeaderSelection.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text1, Me.lblSelectionCodeBenef, Me.lblSelectionRaisonSociale, Me.lblSelectionRepere, Me.lblSelectionBanque})
        Me.GroupHeaderSelection.Height = 60
        Me.GroupHeaderSelection.Level = 1
        Me.GroupHeaderSelection.Name = "GroupHeaderSelection"
        '
        'GroupHeaderTri
        '
        Me.GroupHeaderTri.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTri})
        Me.GroupHeaderTri.Height = 21
        Me.GroupHeaderTri.Level = 2
        Me.GroupHeaderTri.Name = "GroupHeaderTri"
        '
        'XrCrossBandBox1
        '
        Me.XrCrossBandBox1.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox1.BorderWidth = 1
        Me.XrCrossBandBox1.EndBand = Me.GroupFooter
        Me.XrCrossBandBox1.EndPoint = New System.Drawing.Point(0, 3)
        Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
        Me.XrCrossBandBox1.StartBand = Me.GroupHeader
        Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(0, 48)
        Me.XrCrossBandBox1.Width = 667
        '
        'XrCrossBandBox2
        '
        Me.XrCrossBandBox2.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox2.BorderWidth = 1
        Me.XrCrossBandBox2.EndBand = Me.GroupHeader
        Me.XrCrossBandBox2.EndPoint = New System.Drawing.Point(0, 38)
        Me.XrCrossBandBox2.Name = "XrCrossBandBox2"
        Me.XrCrossBandBox2.StartBand = Me.GroupHeader
        Me.XrCrossBandBox2.StartPoint = New System.Drawing.Point(0, 0)
        Me.XrCrossBandBox2.Width = 667
        '
        'XR_SCT_BeneficiairesListe
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageHeader, Me.ReportFooter, Me.PageFooter, Me.DetailReport_1, Me.DetailReport_2, Me.GroupFooter, Me.GroupHeader, Me.GroupHeaderSelection, Me.GroupHeaderTri})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox1, Me.XrCrossBandBox2})
        Me.Margins = New System.Drawing.Printing.Margins(80, 80, 80, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "9.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents ReportFooter As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents Text26 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents Text7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text37 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text31 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text25 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSelectionBanque As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSelectionRepere As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSelectionRaisonSociale As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSelectionCodeBenef As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTri As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNomSoc As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTotalBenef As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailReport_1 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail_1 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReport_2 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail_2 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents fldBQE_NOM As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents fldBENEF_RS As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents fldBENEF_CODEPAYS As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents fldBENEF_REP As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents fldBQE_BIC As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents fldDOB_AGENCE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents fldDOB_IBAN2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents fldBENEF_CODE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents fldBENEF_CODEPAYS_2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents fldBENEF_REP_2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents fldBQE_BIC_2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents fldDOB_AGENCE_2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents fldDOB_IBAN2_2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents fldBQE_NOM_2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents GroupHeader As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderSelection As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderTri As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrCrossBandBox2 As DevExpress.XtraReports.UI.XRCrossBandBox
End Class
