<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_PORT_EffetsAEcheance
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le concepteur d'états
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur d'états
    'Elle peut être modifiée à l'aide du Concepteur d'états.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.GroupHeader = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.Text19 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text7 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text17 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text6 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSocNom = New DevExpress.XtraReports.UI.XRLabel
        Me.Text3 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSousTotal = New DevExpress.XtraReports.UI.XRLabel
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTitre = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEffEcheance = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEffAccept = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCliCode = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEffRs = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEffMontant = New DevExpress.XtraReports.UI.XRLabel
        Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand
        Me.lblTotal = New DevExpress.XtraReports.UI.XRLabel
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailReportListe = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailListe = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailReportSousTotal = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailSousTotal = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailReportSautDePage = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailSautDePage = New DevExpress.XtraReports.UI.DetailBand
        Me.XrPageBreak1 = New DevExpress.XtraReports.UI.XRPageBreak
        Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.XrCrossBandBox2 = New DevExpress.XtraReports.UI.XRCrossBandBox
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Height = 0
        Me.Detail.Name = "Detail"
        '
        'GroupHeader
        '
        Me.GroupHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text19, Me.Text7, Me.Text17, Me.Text6, Me.lblSocNom, Me.Text3})
        Me.GroupHeader.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("SOC_CODE", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeader.Height = 60
        Me.GroupHeader.Name = "GroupHeader"
        Me.GroupHeader.RepeatEveryPage = True
        '
        'Text19
        '
        Me.Text19.BackColor = System.Drawing.Color.Transparent
        Me.Text19.BorderColor = System.Drawing.Color.Black
        Me.Text19.CanGrow = False
        Me.Text19.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text19.ForeColor = System.Drawing.Color.Black
        Me.Text19.Location = New System.Drawing.Point(633, 33)
        Me.Text19.Name = "Text19"
        Me.Text19.Size = New System.Drawing.Size(33, 17)
        Me.Text19.StylePriority.UseBackColor = False
        Me.Text19.StylePriority.UseTextAlignment = False
        Me.Text19.Text = "Accept."
        Me.Text19.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Text7
        '
        Me.Text7.BackColor = System.Drawing.Color.Transparent
        Me.Text7.BorderColor = System.Drawing.Color.Black
        Me.Text7.CanGrow = False
        Me.Text7.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text7.ForeColor = System.Drawing.Color.Black
        Me.Text7.Location = New System.Drawing.Point(450, 33)
        Me.Text7.Name = "Text7"
        Me.Text7.Size = New System.Drawing.Size(125, 17)
        Me.Text7.StylePriority.UseBackColor = False
        Me.Text7.StylePriority.UseTextAlignment = False
        Me.Text7.Text = "Montant"
        Me.Text7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Text17
        '
        Me.Text17.BackColor = System.Drawing.Color.Transparent
        Me.Text17.BorderColor = System.Drawing.Color.Black
        Me.Text17.CanGrow = False
        Me.Text17.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text17.ForeColor = System.Drawing.Color.Black
        Me.Text17.Location = New System.Drawing.Point(583, 33)
        Me.Text17.Name = "Text17"
        Me.Text17.Size = New System.Drawing.Size(50, 17)
        Me.Text17.StylePriority.UseBackColor = False
        Me.Text17.StylePriority.UseTextAlignment = False
        Me.Text17.Text = "Echéance"
        Me.Text17.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Text6
        '
        Me.Text6.BackColor = System.Drawing.Color.Transparent
        Me.Text6.BorderColor = System.Drawing.Color.Black
        Me.Text6.CanGrow = False
        Me.Text6.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text6.ForeColor = System.Drawing.Color.Black
        Me.Text6.Location = New System.Drawing.Point(225, 33)
        Me.Text6.Name = "Text6"
        Me.Text6.Size = New System.Drawing.Size(225, 17)
        Me.Text6.StylePriority.UseBackColor = False
        Me.Text6.StylePriority.UseTextAlignment = False
        Me.Text6.Text = "Raison Sociale"
        Me.Text6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        Me.lblSocNom.Text = "Société :"
        Me.lblSocNom.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text3
        '
        Me.Text3.BackColor = System.Drawing.Color.Transparent
        Me.Text3.BorderColor = System.Drawing.Color.Black
        Me.Text3.CanGrow = False
        Me.Text3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text3.ForeColor = System.Drawing.Color.Black
        Me.Text3.Location = New System.Drawing.Point(2, 33)
        Me.Text3.Name = "Text3"
        Me.Text3.Size = New System.Drawing.Size(223, 17)
        Me.Text3.StylePriority.UseBackColor = False
        Me.Text3.StylePriority.UseTextAlignment = False
        Me.Text3.Text = "Code client"
        Me.Text3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSousTotal
        '
        Me.lblSousTotal.BackColor = System.Drawing.Color.Transparent
        Me.lblSousTotal.BorderColor = System.Drawing.Color.Black
        Me.lblSousTotal.CanGrow = False
        Me.lblSousTotal.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblSousTotal.ForeColor = System.Drawing.Color.Black
        Me.lblSousTotal.Location = New System.Drawing.Point(1, 8)
        Me.lblSousTotal.Name = "lblSousTotal"
        Me.lblSousTotal.Size = New System.Drawing.Size(665, 13)
        Me.lblSousTotal.StylePriority.UseBackColor = False
        Me.lblSousTotal.StylePriority.UseTextAlignment = False
        Me.lblSousTotal.Text = "SousTotal"
        Me.lblSousTotal.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPageInfo1, Me.lblDate, Me.lblTitre})
        Me.PageHeader.Height = 68
        Me.PageHeader.Name = "PageHeader"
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
        'lblTitre
        '
        Me.lblTitre.BackColor = System.Drawing.Color.LightGray
        Me.lblTitre.BorderColor = System.Drawing.Color.Black
        Me.lblTitre.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom
        Me.lblTitre.CanGrow = False
        Me.lblTitre.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitre.ForeColor = System.Drawing.Color.Black
        Me.lblTitre.Location = New System.Drawing.Point(0, 25)
        Me.lblTitre.Name = "lblTitre"
        Me.lblTitre.Size = New System.Drawing.Size(667, 33)
        Me.lblTitre.StylePriority.UseBackColor = False
        Me.lblTitre.StylePriority.UseBorders = False
        Me.lblTitre.StylePriority.UseTextAlignment = False
        Me.lblTitre.Text = "Titre"
        Me.lblTitre.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblEffEcheance
        '
        Me.lblEffEcheance.BackColor = System.Drawing.Color.Transparent
        Me.lblEffEcheance.BorderColor = System.Drawing.Color.Black
        Me.lblEffEcheance.CanGrow = False
        Me.lblEffEcheance.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblEffEcheance.ForeColor = System.Drawing.Color.Black
        Me.lblEffEcheance.Location = New System.Drawing.Point(583, 0)
        Me.lblEffEcheance.Name = "lblEffEcheance"
        Me.lblEffEcheance.Size = New System.Drawing.Size(50, 14)
        Me.lblEffEcheance.StylePriority.UseBackColor = False
        Me.lblEffEcheance.StylePriority.UseTextAlignment = False
        Me.lblEffEcheance.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblEffAccept
        '
        Me.lblEffAccept.BackColor = System.Drawing.Color.Transparent
        Me.lblEffAccept.BorderColor = System.Drawing.Color.Black
        Me.lblEffAccept.CanGrow = False
        Me.lblEffAccept.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblEffAccept.ForeColor = System.Drawing.Color.Black
        Me.lblEffAccept.Location = New System.Drawing.Point(633, 0)
        Me.lblEffAccept.Name = "lblEffAccept"
        Me.lblEffAccept.Size = New System.Drawing.Size(33, 14)
        Me.lblEffAccept.StylePriority.UseBackColor = False
        Me.lblEffAccept.StylePriority.UseTextAlignment = False
        Me.lblEffAccept.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblCliCode
        '
        Me.lblCliCode.BackColor = System.Drawing.Color.Transparent
        Me.lblCliCode.BorderColor = System.Drawing.Color.Black
        Me.lblCliCode.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblCliCode.ForeColor = System.Drawing.Color.Black
        Me.lblCliCode.Location = New System.Drawing.Point(2, 0)
        Me.lblCliCode.Name = "lblCliCode"
        Me.lblCliCode.Size = New System.Drawing.Size(223, 14)
        Me.lblCliCode.StylePriority.UseBackColor = False
        Me.lblCliCode.StylePriority.UseTextAlignment = False
        Me.lblCliCode.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblEffRs
        '
        Me.lblEffRs.BackColor = System.Drawing.Color.Transparent
        Me.lblEffRs.BorderColor = System.Drawing.Color.Black
        Me.lblEffRs.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblEffRs.ForeColor = System.Drawing.Color.Black
        Me.lblEffRs.Location = New System.Drawing.Point(225, 0)
        Me.lblEffRs.Name = "lblEffRs"
        Me.lblEffRs.Size = New System.Drawing.Size(225, 14)
        Me.lblEffRs.StylePriority.UseBackColor = False
        Me.lblEffRs.StylePriority.UseTextAlignment = False
        Me.lblEffRs.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblEffMontant
        '
        Me.lblEffMontant.BackColor = System.Drawing.Color.Transparent
        Me.lblEffMontant.BorderColor = System.Drawing.Color.Black
        Me.lblEffMontant.CanGrow = False
        Me.lblEffMontant.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblEffMontant.ForeColor = System.Drawing.Color.Black
        Me.lblEffMontant.Location = New System.Drawing.Point(450, 0)
        Me.lblEffMontant.Name = "lblEffMontant"
        Me.lblEffMontant.Size = New System.Drawing.Size(125, 14)
        Me.lblEffMontant.StylePriority.UseBackColor = False
        Me.lblEffMontant.StylePriority.UseTextAlignment = False
        Me.lblEffMontant.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'ReportFooter
        '
        Me.ReportFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTotal})
        Me.ReportFooter.Height = 21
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
        Me.lblTotal.Size = New System.Drawing.Size(667, 13)
        Me.lblTotal.StylePriority.UseBackColor = False
        Me.lblTotal.StylePriority.UseTextAlignment = False
        Me.lblTotal.Text = "Total"
        Me.lblTotal.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel1})
        Me.PageFooter.Height = 32
        Me.PageFooter.Name = "PageFooter"
        '
        'XrLabel1
        '
        Me.XrLabel1.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel1.BorderColor = System.Drawing.Color.Black
        Me.XrLabel1.CanGrow = False
        Me.XrLabel1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel1.ForeColor = System.Drawing.Color.Black
        Me.XrLabel1.Location = New System.Drawing.Point(0, 17)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Size = New System.Drawing.Size(666, 15)
        Me.XrLabel1.StylePriority.UseBackColor = False
        Me.XrLabel1.Text = "TURBO Suite Entreprise v2"
        Me.XrLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'DetailReportListe
        '
        Me.DetailReportListe.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailListe})
        Me.DetailReportListe.Level = 0
        Me.DetailReportListe.Name = "DetailReportListe"
        '
        'DetailListe
        '
        Me.DetailListe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblCliCode, Me.lblEffMontant, Me.lblEffRs, Me.lblEffAccept, Me.lblEffEcheance})
        Me.DetailListe.Height = 14
        Me.DetailListe.Name = "DetailListe"
        '
        'DetailReportSousTotal
        '
        Me.DetailReportSousTotal.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailSousTotal})
        Me.DetailReportSousTotal.Level = 1
        Me.DetailReportSousTotal.Name = "DetailReportSousTotal"
        '
        'DetailSousTotal
        '
        Me.DetailSousTotal.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblSousTotal})
        Me.DetailSousTotal.Height = 21
        Me.DetailSousTotal.Name = "DetailSousTotal"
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
        'XrPageBreak1
        '
        Me.XrPageBreak1.Location = New System.Drawing.Point(0, 0)
        Me.XrPageBreak1.Name = "XrPageBreak1"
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
        Me.XrCrossBandBox1.BorderWidth = 1
        Me.XrCrossBandBox1.EndBand = Me.GroupFooter
        Me.XrCrossBandBox1.EndPoint = New System.Drawing.Point(0, 2)
        Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
        Me.XrCrossBandBox1.StartBand = Me.GroupHeader
        Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(0, 58)
        Me.XrCrossBandBox1.Width = 667
        '
        'XrCrossBandBox2
        '
        Me.XrCrossBandBox2.AnchorVertical = CType((DevExpress.XtraReports.UI.VerticalAnchorStyles.Top Or DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom), DevExpress.XtraReports.UI.VerticalAnchorStyles)
        Me.XrCrossBandBox2.BorderWidth = 1
        Me.XrCrossBandBox2.EndBand = Me.GroupHeader
        Me.XrCrossBandBox2.EndPoint = New System.Drawing.Point(0, 52)
        Me.XrCrossBandBox2.Name = "XrCrossBandBox2"
        Me.XrCrossBandBox2.StartBand = Me.GroupHeader
        Me.XrCrossBandBox2.StartPoint = New System.Drawing.Point(0, 31)
        Me.XrCrossBandBox2.Width = 667
        '
        'XR_PORT_EffetsAEcheance
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.GroupHeader, Me.PageHeader, Me.ReportFooter, Me.PageFooter, Me.DetailReportListe, Me.DetailReportSousTotal, Me.DetailReportSautDePage, Me.GroupFooter})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox1, Me.XrCrossBandBox2})
        Me.Margins = New System.Drawing.Printing.Margins(80, 80, 80, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "9.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents lblEffEcheance As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEffAccept As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCliCode As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEffRs As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEffMontant As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeader As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents Text19 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text17 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSousTotal As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents lblTitre As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportFooter As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents lblTotal As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailReportListe As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailListe As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReportSousTotal As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailSousTotal As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReportSautDePage As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailSautDePage As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrPageBreak1 As DevExpress.XtraReports.UI.XRPageBreak
    Friend WithEvents GroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents lblSocNom As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrCrossBandBox2 As DevExpress.XtraReports.UI.XRCrossBandBox
End Class
