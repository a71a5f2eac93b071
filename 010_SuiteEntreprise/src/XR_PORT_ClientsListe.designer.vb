<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_PORT_ClientsListe
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le concepteur
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur
    'Elle peut être modifiée à l'aide du Concepteur.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.Text16 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblNomSoc = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblTri = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblSelCodeClient = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblSelRaisonSoc = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblSelRefTire = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblSelCodePostal = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text9 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text7 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblCliCode = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblCliRs = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblCliRefTire = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDocAgence = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDocRib = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDocAgence2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDocRib2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.lblTotal = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.Text11 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailReport_1 = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.Detail_1 = New DevExpress.XtraReports.UI.DetailBand()
        Me.DetailReport_2 = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.Detail_2 = New DevExpress.XtraReports.UI.DetailBand()
        Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox()
        Me.GroupHeader = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.GroupHeaderSelection = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.GroupHeaderTri = New DevExpress.XtraReports.UI.GroupHeaderBand()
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
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text16, Me.XrPageInfo1, Me.lblDate, Me.lblNomSoc})
        Me.PageHeader.Height = 85
        Me.PageHeader.Name = "PageHeader"
        '
        'Text16
        '
        Me.Text16.BackColor = System.Drawing.Color.LightGray
        Me.Text16.BorderColor = System.Drawing.Color.Black
        Me.Text16.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.Text16.CanGrow = False
        Me.Text16.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Text16.ForeColor = System.Drawing.Color.Black
        Me.Text16.Location = New System.Drawing.Point(0, 25)
        Me.Text16.Name = "Text16"
        Me.Text16.Size = New System.Drawing.Size(667, 25)
        Me.Text16.StylePriority.UseBackColor = False
        Me.Text16.StylePriority.UseBorders = False
        Me.Text16.StylePriority.UseTextAlignment = False
        Me.Text16.Text = "Liste des clients"
        Me.Text16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblNomSoc
        '
        Me.lblNomSoc.BackColor = System.Drawing.Color.LightGray
        Me.lblNomSoc.BorderColor = System.Drawing.Color.Black
        Me.lblNomSoc.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.lblNomSoc.CanGrow = False
        Me.lblNomSoc.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblNomSoc.ForeColor = System.Drawing.Color.Black
        Me.lblNomSoc.Location = New System.Drawing.Point(0, 50)
        Me.lblNomSoc.Name = "lblNomSoc"
        Me.lblNomSoc.Size = New System.Drawing.Size(667, 25)
        Me.lblNomSoc.StylePriority.UseBackColor = False
        Me.lblNomSoc.StylePriority.UseBorders = False
        Me.lblNomSoc.StylePriority.UseTextAlignment = False
        Me.lblNomSoc.Text = "Société : strNom_Soc"
        Me.lblNomSoc.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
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
        'lblTri
        '
        Me.lblTri.BackColor = System.Drawing.Color.Transparent
        Me.lblTri.BorderColor = System.Drawing.Color.Black
        Me.lblTri.CanGrow = False
        Me.lblTri.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblTri.ForeColor = System.Drawing.Color.Black
        Me.lblTri.Location = New System.Drawing.Point(0, 0)
        Me.lblTri.Name = "lblTri"
        Me.lblTri.Size = New System.Drawing.Size(667, 21)
        Me.lblTri.StylePriority.UseBackColor = False
        Me.lblTri.Text = "lblTri"
        Me.lblTri.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        'lblSelCodeClient
        '
        Me.lblSelCodeClient.BackColor = System.Drawing.Color.Transparent
        Me.lblSelCodeClient.BorderColor = System.Drawing.Color.Black
        Me.lblSelCodeClient.CanGrow = False
        Me.lblSelCodeClient.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblSelCodeClient.ForeColor = System.Drawing.Color.Black
        Me.lblSelCodeClient.Location = New System.Drawing.Point(58, 0)
        Me.lblSelCodeClient.Name = "lblSelCodeClient"
        Me.lblSelCodeClient.Size = New System.Drawing.Size(608, 13)
        Me.lblSelCodeClient.StylePriority.UseBackColor = False
        Me.lblSelCodeClient.Text = "Code client :"
        Me.lblSelCodeClient.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSelRaisonSoc
        '
        Me.lblSelRaisonSoc.BackColor = System.Drawing.Color.Transparent
        Me.lblSelRaisonSoc.BorderColor = System.Drawing.Color.Black
        Me.lblSelRaisonSoc.CanGrow = False
        Me.lblSelRaisonSoc.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblSelRaisonSoc.ForeColor = System.Drawing.Color.Black
        Me.lblSelRaisonSoc.Location = New System.Drawing.Point(58, 13)
        Me.lblSelRaisonSoc.Name = "lblSelRaisonSoc"
        Me.lblSelRaisonSoc.Size = New System.Drawing.Size(608, 13)
        Me.lblSelRaisonSoc.StylePriority.UseBackColor = False
        Me.lblSelRaisonSoc.Text = "Raison sociale :"
        Me.lblSelRaisonSoc.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSelRefTire
        '
        Me.lblSelRefTire.BackColor = System.Drawing.Color.Transparent
        Me.lblSelRefTire.BorderColor = System.Drawing.Color.Black
        Me.lblSelRefTire.CanGrow = False
        Me.lblSelRefTire.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblSelRefTire.ForeColor = System.Drawing.Color.Black
        Me.lblSelRefTire.Location = New System.Drawing.Point(58, 26)
        Me.lblSelRefTire.Name = "lblSelRefTire"
        Me.lblSelRefTire.Size = New System.Drawing.Size(608, 13)
        Me.lblSelRefTire.StylePriority.UseBackColor = False
        Me.lblSelRefTire.Text = "Ref Tiré :"
        Me.lblSelRefTire.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSelCodePostal
        '
        Me.lblSelCodePostal.BackColor = System.Drawing.Color.Transparent
        Me.lblSelCodePostal.BorderColor = System.Drawing.Color.Black
        Me.lblSelCodePostal.CanGrow = False
        Me.lblSelCodePostal.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblSelCodePostal.ForeColor = System.Drawing.Color.Black
        Me.lblSelCodePostal.Location = New System.Drawing.Point(58, 39)
        Me.lblSelCodePostal.Name = "lblSelCodePostal"
        Me.lblSelCodePostal.Size = New System.Drawing.Size(608, 26)
        Me.lblSelCodePostal.StylePriority.UseBackColor = False
        Me.lblSelCodePostal.Text = "Code postal :"
        Me.lblSelCodePostal.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text9
        '
        Me.Text9.BackColor = System.Drawing.Color.Transparent
        Me.Text9.BorderColor = System.Drawing.Color.Black
        Me.Text9.CanGrow = False
        Me.Text9.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text9.ForeColor = System.Drawing.Color.Black
        Me.Text9.Location = New System.Drawing.Point(531, 8)
        Me.Text9.Name = "Text9"
        Me.Text9.Size = New System.Drawing.Size(135, 17)
        Me.Text9.StylePriority.UseBackColor = False
        Me.Text9.Text = "RIB"
        Me.Text9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text7
        '
        Me.Text7.BackColor = System.Drawing.Color.Transparent
        Me.Text7.BorderColor = System.Drawing.Color.Black
        Me.Text7.CanGrow = False
        Me.Text7.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text7.ForeColor = System.Drawing.Color.Black
        Me.Text7.Location = New System.Drawing.Point(398, 8)
        Me.Text7.Name = "Text7"
        Me.Text7.Size = New System.Drawing.Size(133, 17)
        Me.Text7.StylePriority.UseBackColor = False
        Me.Text7.Text = "Domiciliation"
        Me.Text7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text2
        '
        Me.Text2.BackColor = System.Drawing.Color.Transparent
        Me.Text2.BorderColor = System.Drawing.Color.Black
        Me.Text2.CanGrow = False
        Me.Text2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text2.ForeColor = System.Drawing.Color.Black
        Me.Text2.Location = New System.Drawing.Point(315, 8)
        Me.Text2.Name = "Text2"
        Me.Text2.Size = New System.Drawing.Size(83, 17)
        Me.Text2.StylePriority.UseBackColor = False
        Me.Text2.Text = "Référence Tiré"
        Me.Text2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text6
        '
        Me.Text6.BackColor = System.Drawing.Color.Transparent
        Me.Text6.BorderColor = System.Drawing.Color.Black
        Me.Text6.CanGrow = False
        Me.Text6.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text6.ForeColor = System.Drawing.Color.Black
        Me.Text6.Location = New System.Drawing.Point(156, 8)
        Me.Text6.Name = "Text6"
        Me.Text6.Size = New System.Drawing.Size(158, 17)
        Me.Text6.StylePriority.UseBackColor = False
        Me.Text6.Text = "Nom ou Raison Sociale"
        Me.Text6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text3
        '
        Me.Text3.BackColor = System.Drawing.Color.Transparent
        Me.Text3.BorderColor = System.Drawing.Color.Black
        Me.Text3.CanGrow = False
        Me.Text3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text3.ForeColor = System.Drawing.Color.Black
        Me.Text3.Location = New System.Drawing.Point(1, 8)
        Me.Text3.Name = "Text3"
        Me.Text3.Size = New System.Drawing.Size(155, 17)
        Me.Text3.StylePriority.UseBackColor = False
        Me.Text3.Text = "Code client"
        Me.Text3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCliCode
        '
        Me.lblCliCode.BackColor = System.Drawing.Color.Transparent
        Me.lblCliCode.BorderColor = System.Drawing.Color.Black
        Me.lblCliCode.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblCliCode.ForeColor = System.Drawing.Color.Black
        Me.lblCliCode.Location = New System.Drawing.Point(2, 8)
        Me.lblCliCode.Name = "lblCliCode"
        Me.lblCliCode.Size = New System.Drawing.Size(156, 13)
        Me.lblCliCode.StylePriority.UseBackColor = False
        Me.lblCliCode.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCliRs
        '
        Me.lblCliRs.BackColor = System.Drawing.Color.Transparent
        Me.lblCliRs.BorderColor = System.Drawing.Color.Black
        Me.lblCliRs.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblCliRs.ForeColor = System.Drawing.Color.Black
        Me.lblCliRs.Location = New System.Drawing.Point(158, 8)
        Me.lblCliRs.Name = "lblCliRs"
        Me.lblCliRs.Size = New System.Drawing.Size(158, 13)
        Me.lblCliRs.StylePriority.UseBackColor = False
        Me.lblCliRs.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCliRefTire
        '
        Me.lblCliRefTire.BackColor = System.Drawing.Color.Transparent
        Me.lblCliRefTire.BorderColor = System.Drawing.Color.Black
        Me.lblCliRefTire.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblCliRefTire.ForeColor = System.Drawing.Color.Black
        Me.lblCliRefTire.Location = New System.Drawing.Point(317, 8)
        Me.lblCliRefTire.Name = "lblCliRefTire"
        Me.lblCliRefTire.Size = New System.Drawing.Size(83, 13)
        Me.lblCliRefTire.StylePriority.UseBackColor = False
        Me.lblCliRefTire.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDocAgence
        '
        Me.lblDocAgence.BackColor = System.Drawing.Color.Transparent
        Me.lblDocAgence.BorderColor = System.Drawing.Color.Black
        Me.lblDocAgence.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDocAgence.ForeColor = System.Drawing.Color.Black
        Me.lblDocAgence.Location = New System.Drawing.Point(400, 8)
        Me.lblDocAgence.Name = "lblDocAgence"
        Me.lblDocAgence.Size = New System.Drawing.Size(133, 13)
        Me.lblDocAgence.StylePriority.UseBackColor = False
        Me.lblDocAgence.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDocRib
        '
        Me.lblDocRib.BackColor = System.Drawing.Color.Transparent
        Me.lblDocRib.BorderColor = System.Drawing.Color.Black
        Me.lblDocRib.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDocRib.ForeColor = System.Drawing.Color.Black
        Me.lblDocRib.Location = New System.Drawing.Point(533, 8)
        Me.lblDocRib.Name = "lblDocRib"
        Me.lblDocRib.Size = New System.Drawing.Size(131, 13)
        Me.lblDocRib.StylePriority.UseBackColor = False
        Me.lblDocRib.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDocAgence2
        '
        Me.lblDocAgence2.BackColor = System.Drawing.Color.Transparent
        Me.lblDocAgence2.BorderColor = System.Drawing.Color.Black
        Me.lblDocAgence2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDocAgence2.ForeColor = System.Drawing.Color.Black
        Me.lblDocAgence2.Location = New System.Drawing.Point(400, 0)
        Me.lblDocAgence2.Name = "lblDocAgence2"
        Me.lblDocAgence2.Size = New System.Drawing.Size(133, 13)
        Me.lblDocAgence2.StylePriority.UseBackColor = False
        Me.lblDocAgence2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDocRib2
        '
        Me.lblDocRib2.BackColor = System.Drawing.Color.Transparent
        Me.lblDocRib2.BorderColor = System.Drawing.Color.Black
        Me.lblDocRib2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDocRib2.ForeColor = System.Drawing.Color.Black
        Me.lblDocRib2.Location = New System.Drawing.Point(533, 0)
        Me.lblDocRib2.Name = "lblDocRib2"
        Me.lblDocRib2.Size = New System.Drawing.Size(131, 13)
        Me.lblDocRib2.StylePriority.UseBackColor = False
        Me.lblDocRib2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'ReportFooter
        '
        Me.ReportFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTotal})
        Me.ReportFooter.Height = 23
        Me.ReportFooter.Name = "ReportFooter"
        '
        'lblTotal
        '
        Me.lblTotal.BackColor = System.Drawing.Color.Transparent
        Me.lblTotal.BorderColor = System.Drawing.Color.Black
        Me.lblTotal.CanGrow = False
        Me.lblTotal.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblTotal.ForeColor = System.Drawing.Color.Black
        Me.lblTotal.Location = New System.Drawing.Point(0, 8)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(667, 15)
        Me.lblTotal.StylePriority.UseBackColor = False
        Me.lblTotal.StylePriority.UseTextAlignment = False
        Me.lblTotal.Text = "Total"
        Me.lblTotal.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text11})
        Me.PageFooter.Height = 27
        Me.PageFooter.Name = "PageFooter"
        '
        'Text11
        '
        Me.Text11.BackColor = System.Drawing.Color.Transparent
        Me.Text11.BorderColor = System.Drawing.Color.Black
        Me.Text11.CanGrow = False
        Me.Text11.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text11.ForeColor = System.Drawing.Color.Black
        Me.Text11.Location = New System.Drawing.Point(0, 17)
        Me.Text11.Name = "Text11"
        Me.Text11.Size = New System.Drawing.Size(667, 10)
        Me.Text11.StylePriority.UseBackColor = False
        Me.Text11.Text = "TURBO Suite Entreprise v2"
        Me.Text11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'DetailReport_1
        '
        Me.DetailReport_1.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail_1})
        Me.DetailReport_1.Level = 0
        Me.DetailReport_1.Name = "DetailReport_1"
        '
        'Detail_1
        '
        Me.Detail_1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblCliCode, Me.lblDocAgence, Me.lblCliRefTire, Me.lblCliRs, Me.lblDocRib})
        Me.Detail_1.Height = 21
        Me.Detail_1.Name = "Detail_1"
        '
        'DetailReport_2
        '
        Me.DetailReport_2.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail_2})
        Me.DetailReport_2.Level = 1
        Me.DetailReport_2.Name = "DetailReport_2"
        '
        'Detail_2
        '
        Me.Detail_2.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDocRib2, Me.lblDocAgence2})
        Me.Detail_2.Height = 13
        Me.Detail_2.Name = "Detail_2"
        '
        'GroupFooter
        '
        Me.GroupFooter.Height = 2
        Me.GroupFooter.Name = "GroupFooter"
        Me.GroupFooter.RepeatEveryPage = True
        '
        'XrCrossBandBox1
        '
        Me.XrCrossBandBox1.AnchorVertical = CType((DevExpress.XtraReports.UI.VerticalAnchorStyles.Top Or DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom), DevExpress.XtraReports.UI.VerticalAnchorStyles)
        Me.XrCrossBandBox1.BorderColor = System.Drawing.Color.Black
        Me.XrCrossBandBox1.BorderWidth = 1
        Me.XrCrossBandBox1.EndBand = Me.GroupFooter
        Me.XrCrossBandBox1.EndPoint = New System.Drawing.Point(0, 2)
        Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
        Me.XrCrossBandBox1.StartBand = Me.GroupHeader
        Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(0, 33)
        Me.XrCrossBandBox1.Width = 667
        '
        'GroupHeader
        '
        Me.GroupHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text3, Me.Text6, Me.Text2, Me.Text7, Me.Text9})
        Me.GroupHeader.Height = 35
        Me.GroupHeader.Name = "GroupHeader"
        Me.GroupHeader.RepeatEveryPage = True
        '
        'GroupHeaderSelection
        '
        Me.GroupHeaderSelection.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text1, Me.lblSelRefTire, Me.lblSelRaisonSoc, Me.lblSelCodeClient, Me.lblSelCodePostal})
        Me.GroupHeaderSelection.Height = 73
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
        'XrCrossBandBox2
        '
        Me.XrCrossBandBox2.AnchorVertical = CType((DevExpress.XtraReports.UI.VerticalAnchorStyles.Top Or DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom), DevExpress.XtraReports.UI.VerticalAnchorStyles)
        Me.XrCrossBandBox2.BorderWidth = 1
        Me.XrCrossBandBox2.EndBand = Me.GroupHeader
        Me.XrCrossBandBox2.EndPoint = New System.Drawing.Point(0, 30)
        Me.XrCrossBandBox2.Name = "XrCrossBandBox2"
        Me.XrCrossBandBox2.StartBand = Me.GroupHeader
        Me.XrCrossBandBox2.StartPoint = New System.Drawing.Point(0, 0)
        Me.XrCrossBandBox2.Width = 667
        '
        'XR_PORT_ClientsListe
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
    Friend WithEvents lblCliCode As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCliRs As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCliRefTire As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDocAgence As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDocRib As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDocAgence2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDocRib2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents Text16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNomSoc As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTri As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSelCodeClient As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSelRaisonSoc As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSelRefTire As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSelCodePostal As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportFooter As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents lblTotal As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents DetailReport_1 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail_1 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReport_2 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail_2 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents Text11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeader As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderSelection As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderTri As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents XrCrossBandBox2 As DevExpress.XtraReports.UI.XRCrossBandBox
End Class
