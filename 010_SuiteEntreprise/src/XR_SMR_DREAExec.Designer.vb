<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_SMR_DREAExec
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Report Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Report Designer
    'It can be modified using the Report Designer.  Do not modify it
    'using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.lblCtMontant = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCtRs = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBenefCode = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCtExecution = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeader = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.Text3 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text6 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text4 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text17 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSocNom = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSousTotalMontant = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSousTotalNbVir = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSousTotalEqu = New DevExpress.XtraReports.UI.XRLabel
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.lblTitre = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand
        Me.lblTotalNbVir = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTotalMontant = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTotalEqu = New DevExpress.XtraReports.UI.XRLabel
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.Text11 = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.DetailReportListe = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailListe = New DevExpress.XtraReports.UI.DetailBand
        Me.XrPageBreak1 = New DevExpress.XtraReports.UI.XRPageBreak
        Me.DetailReportSautDePage = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailSautDePage = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailReportSousTotal = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailSousTotal = New DevExpress.XtraReports.UI.DetailBand
        Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.XrCrossBandBox2 = New DevExpress.XtraReports.UI.XRCrossBandBox
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Height = 0
        Me.Detail.Name = "Detail"
        '
        'lblCtMontant
        '
        Me.lblCtMontant.BackColor = System.Drawing.Color.Transparent
        Me.lblCtMontant.BorderColor = System.Drawing.Color.Black
        Me.lblCtMontant.CanGrow = False
        Me.lblCtMontant.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblCtMontant.ForeColor = System.Drawing.Color.Black
        Me.lblCtMontant.Location = New System.Drawing.Point(450, 0)
        Me.lblCtMontant.Name = "lblCtMontant"
        Me.lblCtMontant.Size = New System.Drawing.Size(158, 14)
        Me.lblCtMontant.StylePriority.UseBackColor = False
        Me.lblCtMontant.StylePriority.UseTextAlignment = False
        Me.lblCtMontant.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblCtRs
        '
        Me.lblCtRs.BackColor = System.Drawing.Color.Transparent
        Me.lblCtRs.BorderColor = System.Drawing.Color.Black
        Me.lblCtRs.CanGrow = False
        Me.lblCtRs.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblCtRs.ForeColor = System.Drawing.Color.Black
        Me.lblCtRs.Location = New System.Drawing.Point(208, 0)
        Me.lblCtRs.Name = "lblCtRs"
        Me.lblCtRs.Size = New System.Drawing.Size(242, 14)
        Me.lblCtRs.StylePriority.UseBackColor = False
        Me.lblCtRs.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBenefCode
        '
        Me.lblBenefCode.BackColor = System.Drawing.Color.Transparent
        Me.lblBenefCode.BorderColor = System.Drawing.Color.Black
        Me.lblBenefCode.CanGrow = False
        Me.lblBenefCode.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBenefCode.ForeColor = System.Drawing.Color.Black
        Me.lblBenefCode.Location = New System.Drawing.Point(2, 0)
        Me.lblBenefCode.Name = "lblBenefCode"
        Me.lblBenefCode.Size = New System.Drawing.Size(206, 14)
        Me.lblBenefCode.StylePriority.UseBackColor = False
        Me.lblBenefCode.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCtExecution
        '
        Me.lblCtExecution.BackColor = System.Drawing.Color.Transparent
        Me.lblCtExecution.BorderColor = System.Drawing.Color.Black
        Me.lblCtExecution.CanGrow = False
        Me.lblCtExecution.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblCtExecution.ForeColor = System.Drawing.Color.Black
        Me.lblCtExecution.Location = New System.Drawing.Point(615, 0)
        Me.lblCtExecution.Name = "lblCtExecution"
        Me.lblCtExecution.Size = New System.Drawing.Size(50, 14)
        Me.lblCtExecution.StylePriority.UseBackColor = False
        Me.lblCtExecution.Text = "Untranslated"
        Me.lblCtExecution.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'GroupHeader
        '
        Me.GroupHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text3, Me.Text6, Me.Text4, Me.Text17, Me.lblSocNom})
        Me.GroupHeader.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("SOC_CODE", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeader.Height = 55
        Me.GroupHeader.Level = 1
        Me.GroupHeader.Name = "GroupHeader"
        Me.GroupHeader.RepeatEveryPage = True
        '
        'Text3
        '
        Me.Text3.BackColor = System.Drawing.Color.Transparent
        Me.Text3.BorderColor = System.Drawing.Color.Black
        Me.Text3.CanGrow = False
        Me.Text3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text3.ForeColor = System.Drawing.Color.Black
        Me.Text3.Location = New System.Drawing.Point(2, 31)
        Me.Text3.Name = "Text3"
        Me.Text3.Size = New System.Drawing.Size(206, 12)
        Me.Text3.StylePriority.UseBackColor = False
        Me.Text3.Text = "Code bénéficiaire"
        Me.Text3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text6
        '
        Me.Text6.BackColor = System.Drawing.Color.Transparent
        Me.Text6.BorderColor = System.Drawing.Color.Black
        Me.Text6.CanGrow = False
        Me.Text6.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text6.ForeColor = System.Drawing.Color.Black
        Me.Text6.Location = New System.Drawing.Point(208, 31)
        Me.Text6.Name = "Text6"
        Me.Text6.Size = New System.Drawing.Size(242, 13)
        Me.Text6.StylePriority.UseBackColor = False
        Me.Text6.Text = "Raison sociale"
        Me.Text6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text4
        '
        Me.Text4.BackColor = System.Drawing.Color.Transparent
        Me.Text4.BorderColor = System.Drawing.Color.Black
        Me.Text4.CanGrow = False
        Me.Text4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text4.ForeColor = System.Drawing.Color.Black
        Me.Text4.Location = New System.Drawing.Point(450, 31)
        Me.Text4.Name = "Text4"
        Me.Text4.Size = New System.Drawing.Size(158, 12)
        Me.Text4.StylePriority.UseBackColor = False
        Me.Text4.Text = "Montant"
        Me.Text4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Text17
        '
        Me.Text17.BackColor = System.Drawing.Color.Transparent
        Me.Text17.BorderColor = System.Drawing.Color.Black
        Me.Text17.CanGrow = False
        Me.Text17.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text17.ForeColor = System.Drawing.Color.Black
        Me.Text17.Location = New System.Drawing.Point(615, 31)
        Me.Text17.Name = "Text17"
        Me.Text17.Size = New System.Drawing.Size(50, 12)
        Me.Text17.StylePriority.UseBackColor = False
        Me.Text17.Text = "Exécution"
        Me.Text17.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblSocNom
        '
        Me.lblSocNom.BackColor = System.Drawing.Color.Transparent
        Me.lblSocNom.BorderColor = System.Drawing.Color.Black
        Me.lblSocNom.CanGrow = False
        Me.lblSocNom.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblSocNom.ForeColor = System.Drawing.Color.Black
        Me.lblSocNom.Location = New System.Drawing.Point(0, 0)
        Me.lblSocNom.Name = "lblSocNom"
        Me.lblSocNom.Size = New System.Drawing.Size(667, 13)
        Me.lblSocNom.StylePriority.UseBackColor = False
        Me.lblSocNom.Text = "Société"
        Me.lblSocNom.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSousTotalMontant
        '
        Me.lblSousTotalMontant.BackColor = System.Drawing.Color.Transparent
        Me.lblSousTotalMontant.BorderColor = System.Drawing.Color.Black
        Me.lblSousTotalMontant.CanGrow = False
        Me.lblSousTotalMontant.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblSousTotalMontant.ForeColor = System.Drawing.Color.Black
        Me.lblSousTotalMontant.Location = New System.Drawing.Point(8, 25)
        Me.lblSousTotalMontant.Name = "lblSousTotalMontant"
        Me.lblSousTotalMontant.Size = New System.Drawing.Size(650, 12)
        Me.lblSousTotalMontant.StylePriority.UseBackColor = False
        Me.lblSousTotalMontant.StylePriority.UseTextAlignment = False
        Me.lblSousTotalMontant.Text = "Montant :"
        Me.lblSousTotalMontant.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblSousTotalNbVir
        '
        Me.lblSousTotalNbVir.BackColor = System.Drawing.Color.Transparent
        Me.lblSousTotalNbVir.BorderColor = System.Drawing.Color.Black
        Me.lblSousTotalNbVir.CanGrow = False
        Me.lblSousTotalNbVir.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblSousTotalNbVir.ForeColor = System.Drawing.Color.Black
        Me.lblSousTotalNbVir.Location = New System.Drawing.Point(8, 0)
        Me.lblSousTotalNbVir.Name = "lblSousTotalNbVir"
        Me.lblSousTotalNbVir.Size = New System.Drawing.Size(650, 12)
        Me.lblSousTotalNbVir.StylePriority.UseBackColor = False
        Me.lblSousTotalNbVir.StylePriority.UseTextAlignment = False
        Me.lblSousTotalNbVir.Text = "Nombre de virement SEPA sélectionnés pour cette société :"
        Me.lblSousTotalNbVir.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblSousTotalEqu
        '
        Me.lblSousTotalEqu.BackColor = System.Drawing.Color.Transparent
        Me.lblSousTotalEqu.BorderColor = System.Drawing.Color.Black
        Me.lblSousTotalEqu.CanGrow = False
        Me.lblSousTotalEqu.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblSousTotalEqu.ForeColor = System.Drawing.Color.Black
        Me.lblSousTotalEqu.Location = New System.Drawing.Point(8, 50)
        Me.lblSousTotalEqu.Name = "lblSousTotalEqu"
        Me.lblSousTotalEqu.Size = New System.Drawing.Size(650, 12)
        Me.lblSousTotalEqu.StylePriority.UseBackColor = False
        Me.lblSousTotalEqu.StylePriority.UseTextAlignment = False
        Me.lblSousTotalEqu.Text = "équivalent à :"
        Me.lblSousTotalEqu.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDate, Me.XrPageInfo1, Me.lblTitre})
        Me.PageHeader.Height = 77
        Me.PageHeader.Name = "PageHeader"
        '
        'lblTitre
        '
        Me.lblTitre.BackColor = System.Drawing.Color.LightGray
        Me.lblTitre.BorderColor = System.Drawing.Color.Black
        Me.lblTitre.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.lblTitre.CanGrow = False
        Me.lblTitre.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitre.ForeColor = System.Drawing.Color.Black
        Me.lblTitre.Location = New System.Drawing.Point(0, 25)
        Me.lblTitre.Name = "lblTitre"
        Me.lblTitre.Padding = New DevExpress.XtraPrinting.PaddingInfo(40, 40, 0, 0, 100.0!)
        Me.lblTitre.Size = New System.Drawing.Size(667, 42)
        Me.lblTitre.StylePriority.UseBackColor = False
        Me.lblTitre.StylePriority.UseBorders = False
        Me.lblTitre.StylePriority.UsePadding = False
        Me.lblTitre.StylePriority.UseTextAlignment = False
        Me.lblTitre.Text = "Titre"
        Me.lblTitre.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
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
        'ReportFooter
        '
        Me.ReportFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTotalNbVir, Me.lblTotalMontant, Me.lblTotalEqu})
        Me.ReportFooter.Height = 47
        Me.ReportFooter.Name = "ReportFooter"
        '
        'lblTotalNbVir
        '
        Me.lblTotalNbVir.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalNbVir.BorderColor = System.Drawing.Color.Black
        Me.lblTotalNbVir.CanGrow = False
        Me.lblTotalNbVir.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblTotalNbVir.ForeColor = System.Drawing.Color.Black
        Me.lblTotalNbVir.Location = New System.Drawing.Point(0, 8)
        Me.lblTotalNbVir.Name = "lblTotalNbVir"
        Me.lblTotalNbVir.Size = New System.Drawing.Size(667, 13)
        Me.lblTotalNbVir.StylePriority.UseBackColor = False
        Me.lblTotalNbVir.StylePriority.UseTextAlignment = False
        Me.lblTotalNbVir.Text = "Nombre de virement SEPA (toutes sociétés) :"
        Me.lblTotalNbVir.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblTotalMontant
        '
        Me.lblTotalMontant.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalMontant.BorderColor = System.Drawing.Color.Black
        Me.lblTotalMontant.CanGrow = False
        Me.lblTotalMontant.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblTotalMontant.ForeColor = System.Drawing.Color.Black
        Me.lblTotalMontant.Location = New System.Drawing.Point(0, 21)
        Me.lblTotalMontant.Name = "lblTotalMontant"
        Me.lblTotalMontant.Size = New System.Drawing.Size(667, 13)
        Me.lblTotalMontant.StylePriority.UseBackColor = False
        Me.lblTotalMontant.StylePriority.UseTextAlignment = False
        Me.lblTotalMontant.Text = "TotalMontant"
        Me.lblTotalMontant.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblTotalEqu
        '
        Me.lblTotalEqu.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalEqu.BorderColor = System.Drawing.Color.Black
        Me.lblTotalEqu.CanGrow = False
        Me.lblTotalEqu.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblTotalEqu.ForeColor = System.Drawing.Color.Black
        Me.lblTotalEqu.Location = New System.Drawing.Point(0, 34)
        Me.lblTotalEqu.Name = "lblTotalEqu"
        Me.lblTotalEqu.Size = New System.Drawing.Size(667, 13)
        Me.lblTotalEqu.StylePriority.UseBackColor = False
        Me.lblTotalEqu.StylePriority.UseTextAlignment = False
        Me.lblTotalEqu.Text = "TotalEqu"
        Me.lblTotalEqu.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text11})
        Me.PageFooter.Height = 32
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
        Me.Text11.Size = New System.Drawing.Size(666, 15)
        Me.Text11.StylePriority.UseBackColor = False
        Me.Text11.Text = "TURBO Suite Entreprise v2"
        Me.Text11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'GroupFooter
        '
        Me.GroupFooter.Height = 2
        Me.GroupFooter.Name = "GroupFooter"
        Me.GroupFooter.RepeatEveryPage = True
        '
        'DetailReportListe
        '
        Me.DetailReportListe.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailListe})
        Me.DetailReportListe.Level = 0
        Me.DetailReportListe.Name = "DetailReportListe"
        '
        'DetailListe
        '
        Me.DetailListe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblBenefCode, Me.lblCtExecution, Me.lblCtRs, Me.lblCtMontant})
        Me.DetailListe.Height = 21
        Me.DetailListe.Name = "DetailListe"
        '
        'XrPageBreak1
        '
        Me.XrPageBreak1.Location = New System.Drawing.Point(0, 0)
        Me.XrPageBreak1.Name = "XrPageBreak1"
        '
        'DetailReportSautDePage
        '
        Me.DetailReportSautDePage.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailSautDePage})
        Me.DetailReportSautDePage.Level = 2
        Me.DetailReportSautDePage.Name = "DetailReportSautDePage"
        '
        'DetailSautDePage
        '
        Me.DetailSautDePage.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPageBreak1})
        Me.DetailSautDePage.Height = 2
        Me.DetailSautDePage.Name = "DetailSautDePage"
        '
        'DetailReportSousTotal
        '
        Me.DetailReportSousTotal.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailSousTotal})
        Me.DetailReportSousTotal.Level = 1
        Me.DetailReportSousTotal.Name = "DetailReportSousTotal"
        '
        'DetailSousTotal
        '
        Me.DetailSousTotal.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblSousTotalMontant, Me.lblSousTotalEqu, Me.lblSousTotalNbVir})
        Me.DetailSousTotal.Height = 63
        Me.DetailSousTotal.Name = "DetailSousTotal"
        '
        'XrCrossBandBox1
        '
        Me.XrCrossBandBox1.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox1.BorderWidth = 1
        Me.XrCrossBandBox1.EndBand = Me.GroupFooter
        Me.XrCrossBandBox1.EndPoint = New System.Drawing.Point(0, 2)
        Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
        Me.XrCrossBandBox1.StartBand = Me.GroupHeader
        Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(0, 53)
        Me.XrCrossBandBox1.Width = 667
        '
        'XrCrossBandBox2
        '
        Me.XrCrossBandBox2.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox2.BorderWidth = 1
        Me.XrCrossBandBox2.EndBand = Me.GroupHeader
        Me.XrCrossBandBox2.EndPoint = New System.Drawing.Point(0, 50)
        Me.XrCrossBandBox2.Name = "XrCrossBandBox2"
        Me.XrCrossBandBox2.StartBand = Me.GroupHeader
        Me.XrCrossBandBox2.StartPoint = New System.Drawing.Point(0, 25)
        Me.XrCrossBandBox2.Width = 667
        '
        'XR_SMR_DREAExec
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.GroupHeader, Me.PageHeader, Me.ReportFooter, Me.PageFooter, Me.GroupFooter, Me.DetailReportListe, Me.DetailReportSautDePage, Me.DetailReportSousTotal})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox1, Me.XrCrossBandBox2})
        Me.Margins = New System.Drawing.Printing.Margins(80, 80, 80, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "9.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents GroupHeader As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents Text3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text17 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSocNom As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSousTotalNbVir As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSousTotalMontant As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSousTotalEqu As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents lblTitre As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportFooter As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents lblTotalNbVir As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTotalMontant As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTotalEqu As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents Text11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents lblCtMontant As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCtRs As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBenefCode As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCtExecution As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents DetailReportListe As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailListe As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrPageBreak1 As DevExpress.XtraReports.UI.XRPageBreak
    Friend WithEvents DetailReportSautDePage As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailSautDePage As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReportSousTotal As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailSousTotal As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrCrossBandBox2 As DevExpress.XtraReports.UI.XRCrossBandBox
End Class
