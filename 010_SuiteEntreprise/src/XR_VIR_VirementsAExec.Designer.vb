<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_VIR_VirementsAExec
    Inherits DevExpress.XtraReports.UI.XtraReport

    'Component overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.lblVIR_MONTANT = New DevExpress.XtraReports.UI.XRLabel
        Me.lblVIR_RS = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBENEF_CODE = New DevExpress.XtraReports.UI.XRLabel
        Me.lblVIR_EXECUTION = New DevExpress.XtraReports.UI.XRLabel
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTitre = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSociete = New DevExpress.XtraReports.UI.XRLabel
        Me.Text7 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text3 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text17 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text9 = New DevExpress.XtraReports.UI.XRLabel
        Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand
        Me.lblMontantTotal_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNBVirementTotal_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNBVirementTotal = New DevExpress.XtraReports.UI.XRLabel
        Me.lblMontantTotal = New DevExpress.XtraReports.UI.XRLabel
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.Text2 = New DevExpress.XtraReports.UI.XRLabel
        Me.FormattingRule1 = New DevExpress.XtraReports.UI.FormattingRule
        Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.DetailReportListe = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailListe = New DevExpress.XtraReports.UI.DetailBand
        Me.GroupHeader = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupHeaderSociete = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.lblSociete_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.DetailReport = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailSautDePage = New DevExpress.XtraReports.UI.DetailBand
        Me.XrPageBreak1 = New DevExpress.XtraReports.UI.XRPageBreak
        Me.GroupFooterSousRecap = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.lblMontant = New DevExpress.XtraReports.UI.XRLabel
        Me.lblVirementPourCetteSociete = New DevExpress.XtraReports.UI.XRLabel
        Me.lblVirementPourCetteSociete_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblMontant_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.XrCrossBandBox2 = New DevExpress.XtraReports.UI.XRCrossBandBox
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Height = 0
        Me.Detail.Name = "Detail"
        '
        'lblVIR_MONTANT
        '
        Me.lblVIR_MONTANT.BackColor = System.Drawing.Color.Transparent
        Me.lblVIR_MONTANT.BorderColor = System.Drawing.Color.Black
        Me.lblVIR_MONTANT.CanGrow = False
        Me.lblVIR_MONTANT.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblVIR_MONTANT.ForeColor = System.Drawing.Color.Black
        Me.lblVIR_MONTANT.Location = New System.Drawing.Point(458, 0)
        Me.lblVIR_MONTANT.Name = "lblVIR_MONTANT"
        Me.lblVIR_MONTANT.Size = New System.Drawing.Size(140, 12)
        Me.lblVIR_MONTANT.StylePriority.UseBackColor = False
        Me.lblVIR_MONTANT.StylePriority.UseTextAlignment = False
        Me.lblVIR_MONTANT.Text = "VIR_MONTANT"
        Me.lblVIR_MONTANT.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblVIR_RS
        '
        Me.lblVIR_RS.BackColor = System.Drawing.Color.Transparent
        Me.lblVIR_RS.BorderColor = System.Drawing.Color.Black
        Me.lblVIR_RS.CanGrow = False
        Me.lblVIR_RS.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblVIR_RS.ForeColor = System.Drawing.Color.Black
        Me.lblVIR_RS.Location = New System.Drawing.Point(167, 0)
        Me.lblVIR_RS.Name = "lblVIR_RS"
        Me.lblVIR_RS.Size = New System.Drawing.Size(208, 12)
        Me.lblVIR_RS.StylePriority.UseBackColor = False
        Me.lblVIR_RS.Text = "VIR_RS"
        Me.lblVIR_RS.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBENEF_CODE
        '
        Me.lblBENEF_CODE.BackColor = System.Drawing.Color.Transparent
        Me.lblBENEF_CODE.BorderColor = System.Drawing.Color.Black
        Me.lblBENEF_CODE.CanGrow = False
        Me.lblBENEF_CODE.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBENEF_CODE.ForeColor = System.Drawing.Color.Black
        Me.lblBENEF_CODE.Location = New System.Drawing.Point(8, 0)
        Me.lblBENEF_CODE.Name = "lblBENEF_CODE"
        Me.lblBENEF_CODE.Size = New System.Drawing.Size(148, 12)
        Me.lblBENEF_CODE.StylePriority.UseBackColor = False
        Me.lblBENEF_CODE.Text = "BENEF_CODE"
        Me.lblBENEF_CODE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblVIR_EXECUTION
        '
        Me.lblVIR_EXECUTION.BackColor = System.Drawing.Color.Transparent
        Me.lblVIR_EXECUTION.BorderColor = System.Drawing.Color.Black
        Me.lblVIR_EXECUTION.CanGrow = False
        Me.lblVIR_EXECUTION.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblVIR_EXECUTION.ForeColor = System.Drawing.Color.Black
        Me.lblVIR_EXECUTION.Location = New System.Drawing.Point(608, 0)
        Me.lblVIR_EXECUTION.Name = "lblVIR_EXECUTION"
        Me.lblVIR_EXECUTION.Size = New System.Drawing.Size(50, 13)
        Me.lblVIR_EXECUTION.StylePriority.UseBackColor = False
        Me.lblVIR_EXECUTION.Text = "VIR_EXECUTION"
        Me.lblVIR_EXECUTION.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPageInfo1, Me.lblDate, Me.lblTitre})
        Me.PageHeader.Height = 86
        Me.PageHeader.Name = "PageHeader"
        '
        'XrPageInfo1
        '
        Me.XrPageInfo1.BackColor = System.Drawing.Color.Transparent
        Me.XrPageInfo1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.XrPageInfo1.Format = "Page {0} / {1}"
        Me.XrPageInfo1.Location = New System.Drawing.Point(333, 0)
        Me.XrPageInfo1.Name = "XrPageInfo1"
        Me.XrPageInfo1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrPageInfo1.Size = New System.Drawing.Size(333, 17)
        Me.XrPageInfo1.StylePriority.UseBackColor = False
        Me.XrPageInfo1.StylePriority.UseFont = False
        Me.XrPageInfo1.StylePriority.UseTextAlignment = False
        Me.XrPageInfo1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblDate
        '
        Me.lblDate.BackColor = System.Drawing.Color.Transparent
        Me.lblDate.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lblDate.Location = New System.Drawing.Point(0, 0)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.lblDate.Size = New System.Drawing.Size(333, 17)
        Me.lblDate.StylePriority.UseBackColor = False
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
        Me.lblTitre.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.lblTitre.CanGrow = False
        Me.lblTitre.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitre.ForeColor = System.Drawing.Color.Black
        Me.lblTitre.Location = New System.Drawing.Point(0, 25)
        Me.lblTitre.Name = "lblTitre"
        Me.lblTitre.Size = New System.Drawing.Size(667, 42)
        Me.lblTitre.StylePriority.UseBackColor = False
        Me.lblTitre.StylePriority.UseBorders = False
        Me.lblTitre.StylePriority.UseTextAlignment = False
        Me.lblTitre.Text = "Liste des virements en attente"
        Me.lblTitre.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblSociete
        '
        Me.lblSociete.BackColor = System.Drawing.Color.Transparent
        Me.lblSociete.BorderColor = System.Drawing.Color.Black
        Me.lblSociete.CanGrow = False
        Me.lblSociete.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblSociete.ForeColor = System.Drawing.Color.Black
        Me.lblSociete.Location = New System.Drawing.Point(0, 8)
        Me.lblSociete.Name = "lblSociete"
        Me.lblSociete.Size = New System.Drawing.Size(50, 13)
        Me.lblSociete.StylePriority.UseBackColor = False
        Me.lblSociete.Text = "Société :"
        Me.lblSociete.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text7
        '
        Me.Text7.BackColor = System.Drawing.Color.Transparent
        Me.Text7.BorderColor = System.Drawing.Color.Black
        Me.Text7.CanGrow = False
        Me.Text7.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text7.ForeColor = System.Drawing.Color.Black
        Me.Text7.Location = New System.Drawing.Point(517, 8)
        Me.Text7.Name = "Text7"
        Me.Text7.Size = New System.Drawing.Size(81, 17)
        Me.Text7.StylePriority.UseBackColor = False
        Me.Text7.Text = "Montant (EUR)"
        Me.Text7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Text3
        '
        Me.Text3.BackColor = System.Drawing.Color.Transparent
        Me.Text3.BorderColor = System.Drawing.Color.Black
        Me.Text3.CanGrow = False
        Me.Text3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text3.ForeColor = System.Drawing.Color.Black
        Me.Text3.Location = New System.Drawing.Point(8, 8)
        Me.Text3.Name = "Text3"
        Me.Text3.Size = New System.Drawing.Size(115, 17)
        Me.Text3.StylePriority.UseBackColor = False
        Me.Text3.Text = "Code bénéficiaire"
        Me.Text3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text17
        '
        Me.Text17.BackColor = System.Drawing.Color.Transparent
        Me.Text17.BorderColor = System.Drawing.Color.Black
        Me.Text17.CanGrow = False
        Me.Text17.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text17.ForeColor = System.Drawing.Color.Black
        Me.Text17.Location = New System.Drawing.Point(167, 8)
        Me.Text17.Name = "Text17"
        Me.Text17.Size = New System.Drawing.Size(208, 17)
        Me.Text17.StylePriority.UseBackColor = False
        Me.Text17.Text = "Raison sociale"
        Me.Text17.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text9
        '
        Me.Text9.BackColor = System.Drawing.Color.Transparent
        Me.Text9.BorderColor = System.Drawing.Color.Black
        Me.Text9.CanGrow = False
        Me.Text9.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text9.ForeColor = System.Drawing.Color.Black
        Me.Text9.Location = New System.Drawing.Point(608, 8)
        Me.Text9.Name = "Text9"
        Me.Text9.Size = New System.Drawing.Size(50, 17)
        Me.Text9.StylePriority.UseBackColor = False
        Me.Text9.Text = "Execution"
        Me.Text9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'ReportFooter
        '
        Me.ReportFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblMontantTotal_Value, Me.lblNBVirementTotal_Value, Me.lblNBVirementTotal, Me.lblMontantTotal})
        Me.ReportFooter.Height = 36
        Me.ReportFooter.Name = "ReportFooter"
        Me.ReportFooter.Visible = False
        '
        'lblMontantTotal_Value
        '
        Me.lblMontantTotal_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblMontantTotal_Value.BorderColor = System.Drawing.Color.Black
        Me.lblMontantTotal_Value.CanGrow = False
        Me.lblMontantTotal_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblMontantTotal_Value.ForeColor = System.Drawing.Color.Black
        Me.lblMontantTotal_Value.Location = New System.Drawing.Point(225, 17)
        Me.lblMontantTotal_Value.Name = "lblMontantTotal_Value"
        Me.lblMontantTotal_Value.Size = New System.Drawing.Size(125, 12)
        Me.lblMontantTotal_Value.StylePriority.UseBackColor = False
        Me.lblMontantTotal_Value.StylePriority.UseFont = False
        Me.lblMontantTotal_Value.StylePriority.UseTextAlignment = False
        Me.lblMontantTotal_Value.Text = "lblMontantTotal"
        Me.lblMontantTotal_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblNBVirementTotal_Value
        '
        Me.lblNBVirementTotal_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblNBVirementTotal_Value.BorderColor = System.Drawing.Color.Black
        Me.lblNBVirementTotal_Value.CanGrow = False
        Me.lblNBVirementTotal_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblNBVirementTotal_Value.ForeColor = System.Drawing.Color.Black
        Me.lblNBVirementTotal_Value.Location = New System.Drawing.Point(225, 0)
        Me.lblNBVirementTotal_Value.Name = "lblNBVirementTotal_Value"
        Me.lblNBVirementTotal_Value.Size = New System.Drawing.Size(125, 12)
        Me.lblNBVirementTotal_Value.StylePriority.UseBackColor = False
        Me.lblNBVirementTotal_Value.StylePriority.UseFont = False
        Me.lblNBVirementTotal_Value.StylePriority.UseTextAlignment = False
        Me.lblNBVirementTotal_Value.Text = "NB_VIREMENT"
        Me.lblNBVirementTotal_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblNBVirementTotal
        '
        Me.lblNBVirementTotal.BackColor = System.Drawing.Color.Transparent
        Me.lblNBVirementTotal.BorderColor = System.Drawing.Color.Black
        Me.lblNBVirementTotal.CanGrow = False
        Me.lblNBVirementTotal.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblNBVirementTotal.ForeColor = System.Drawing.Color.Black
        Me.lblNBVirementTotal.Location = New System.Drawing.Point(17, 0)
        Me.lblNBVirementTotal.Name = "lblNBVirementTotal"
        Me.lblNBVirementTotal.Size = New System.Drawing.Size(200, 12)
        Me.lblNBVirementTotal.StylePriority.UseBackColor = False
        Me.lblNBVirementTotal.StylePriority.UseFont = False
        Me.lblNBVirementTotal.StylePriority.UseTextAlignment = False
        Me.lblNBVirementTotal.Text = "Nombre de virements (toutes sociétés) :"
        Me.lblNBVirementTotal.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblMontantTotal
        '
        Me.lblMontantTotal.BackColor = System.Drawing.Color.Transparent
        Me.lblMontantTotal.BorderColor = System.Drawing.Color.Black
        Me.lblMontantTotal.CanGrow = False
        Me.lblMontantTotal.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblMontantTotal.ForeColor = System.Drawing.Color.Black
        Me.lblMontantTotal.Location = New System.Drawing.Point(167, 17)
        Me.lblMontantTotal.Name = "lblMontantTotal"
        Me.lblMontantTotal.Size = New System.Drawing.Size(50, 12)
        Me.lblMontantTotal.StylePriority.UseBackColor = False
        Me.lblMontantTotal.StylePriority.UseFont = False
        Me.lblMontantTotal.StylePriority.UseTextAlignment = False
        Me.lblMontantTotal.Text = "Montant :"
        Me.lblMontantTotal.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text2})
        Me.PageFooter.Height = 32
        Me.PageFooter.Name = "PageFooter"
        '
        'Text2
        '
        Me.Text2.BackColor = System.Drawing.Color.Transparent
        Me.Text2.BorderColor = System.Drawing.Color.Black
        Me.Text2.CanGrow = False
        Me.Text2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text2.ForeColor = System.Drawing.Color.Black
        Me.Text2.Location = New System.Drawing.Point(0, 17)
        Me.Text2.Name = "Text2"
        Me.Text2.Size = New System.Drawing.Size(667, 15)
        Me.Text2.StylePriority.UseBackColor = False
        Me.Text2.Text = "TURBO Suite Entreprise v2"
        Me.Text2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'FormattingRule1
        '
        Me.FormattingRule1.Name = "FormattingRule1"
        '
        'GroupFooter
        '
        Me.GroupFooter.Height = 14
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
        Me.DetailListe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblBENEF_CODE, Me.lblVIR_EXECUTION, Me.lblVIR_RS, Me.lblVIR_MONTANT})
        Me.DetailListe.Height = 21
        Me.DetailListe.Name = "DetailListe"
        '
        'GroupHeader
        '
        Me.GroupHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text3, Me.Text9, Me.Text17, Me.Text7})
        Me.GroupHeader.Height = 47
        Me.GroupHeader.Name = "GroupHeader"
        Me.GroupHeader.RepeatEveryPage = True
        '
        'GroupHeaderSociete
        '
        Me.GroupHeaderSociete.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblSociete, Me.lblSociete_Value})
        Me.GroupHeaderSociete.Height = 33
        Me.GroupHeaderSociete.Level = 1
        Me.GroupHeaderSociete.Name = "GroupHeaderSociete"
        Me.GroupHeaderSociete.RepeatEveryPage = True
        '
        'lblSociete_Value
        '
        Me.lblSociete_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblSociete_Value.BorderColor = System.Drawing.Color.Black
        Me.lblSociete_Value.CanGrow = False
        Me.lblSociete_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblSociete_Value.ForeColor = System.Drawing.Color.Black
        Me.lblSociete_Value.Location = New System.Drawing.Point(92, 8)
        Me.lblSociete_Value.Name = "lblSociete_Value"
        Me.lblSociete_Value.Size = New System.Drawing.Size(242, 13)
        Me.lblSociete_Value.StylePriority.UseBackColor = False
        Me.lblSociete_Value.Text = "SOC_NOM"
        Me.lblSociete_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrCrossBandBox1
        '
        Me.XrCrossBandBox1.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox1.BorderWidth = 1
        Me.XrCrossBandBox1.EndBand = Me.GroupFooter
        Me.XrCrossBandBox1.EndPoint = New System.Drawing.Point(0, 8)
        Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
        Me.XrCrossBandBox1.StartBand = Me.GroupHeader
        Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(0, 42)
        Me.XrCrossBandBox1.Width = 667
        '
        'DetailReport
        '
        Me.DetailReport.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailSautDePage})
        Me.DetailReport.Level = 1
        Me.DetailReport.Name = "DetailReport"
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
        'GroupFooterSousRecap
        '
        Me.GroupFooterSousRecap.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblMontant, Me.lblVirementPourCetteSociete, Me.lblVirementPourCetteSociete_Value, Me.lblMontant_Value})
        Me.GroupFooterSousRecap.Height = 43
        Me.GroupFooterSousRecap.Level = 1
        Me.GroupFooterSousRecap.Name = "GroupFooterSousRecap"
        Me.GroupFooterSousRecap.RepeatEveryPage = True
        '
        'lblMontant
        '
        Me.lblMontant.BackColor = System.Drawing.Color.Transparent
        Me.lblMontant.BorderColor = System.Drawing.Color.Black
        Me.lblMontant.CanGrow = False
        Me.lblMontant.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblMontant.ForeColor = System.Drawing.Color.Black
        Me.lblMontant.Location = New System.Drawing.Point(400, 17)
        Me.lblMontant.Name = "lblMontant"
        Me.lblMontant.Size = New System.Drawing.Size(50, 12)
        Me.lblMontant.StylePriority.UseBackColor = False
        Me.lblMontant.StylePriority.UseFont = False
        Me.lblMontant.StylePriority.UseTextAlignment = False
        Me.lblMontant.Text = "Montant :"
        Me.lblMontant.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblVirementPourCetteSociete
        '
        Me.lblVirementPourCetteSociete.BackColor = System.Drawing.Color.Transparent
        Me.lblVirementPourCetteSociete.BorderColor = System.Drawing.Color.Black
        Me.lblVirementPourCetteSociete.CanGrow = False
        Me.lblVirementPourCetteSociete.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblVirementPourCetteSociete.ForeColor = System.Drawing.Color.Black
        Me.lblVirementPourCetteSociete.Location = New System.Drawing.Point(117, 0)
        Me.lblVirementPourCetteSociete.Name = "lblVirementPourCetteSociete"
        Me.lblVirementPourCetteSociete.Size = New System.Drawing.Size(333, 12)
        Me.lblVirementPourCetteSociete.StylePriority.UseBackColor = False
        Me.lblVirementPourCetteSociete.StylePriority.UseFont = False
        Me.lblVirementPourCetteSociete.StylePriority.UseTextAlignment = False
        Me.lblVirementPourCetteSociete.Text = "Nombre total de virements arrivant à exécution pour cette société : "
        Me.lblVirementPourCetteSociete.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblVirementPourCetteSociete_Value
        '
        Me.lblVirementPourCetteSociete_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblVirementPourCetteSociete_Value.BorderColor = System.Drawing.Color.Black
        Me.lblVirementPourCetteSociete_Value.CanGrow = False
        Me.lblVirementPourCetteSociete_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblVirementPourCetteSociete_Value.ForeColor = System.Drawing.Color.Black
        Me.lblVirementPourCetteSociete_Value.Location = New System.Drawing.Point(458, 0)
        Me.lblVirementPourCetteSociete_Value.Name = "lblVirementPourCetteSociete_Value"
        Me.lblVirementPourCetteSociete_Value.Size = New System.Drawing.Size(125, 12)
        Me.lblVirementPourCetteSociete_Value.StylePriority.UseBackColor = False
        Me.lblVirementPourCetteSociete_Value.StylePriority.UseFont = False
        Me.lblVirementPourCetteSociete_Value.StylePriority.UseTextAlignment = False
        Me.lblVirementPourCetteSociete_Value.Text = "NB_VIREMENT"
        Me.lblVirementPourCetteSociete_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblMontant_Value
        '
        Me.lblMontant_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblMontant_Value.BorderColor = System.Drawing.Color.Black
        Me.lblMontant_Value.CanGrow = False
        Me.lblMontant_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblMontant_Value.ForeColor = System.Drawing.Color.Black
        Me.lblMontant_Value.Location = New System.Drawing.Point(458, 17)
        Me.lblMontant_Value.Name = "lblMontant_Value"
        Me.lblMontant_Value.Size = New System.Drawing.Size(125, 12)
        Me.lblMontant_Value.StylePriority.UseBackColor = False
        Me.lblMontant_Value.StylePriority.UseFont = False
        Me.lblMontant_Value.StylePriority.UseTextAlignment = False
        Me.lblMontant_Value.Text = "MONTANT"
        Me.lblMontant_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrCrossBandBox2
        '
        Me.XrCrossBandBox2.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox2.BorderWidth = 1
        Me.XrCrossBandBox2.EndBand = Me.GroupHeader
        Me.XrCrossBandBox2.EndPoint = New System.Drawing.Point(0, 33)
        Me.XrCrossBandBox2.Name = "XrCrossBandBox2"
        Me.XrCrossBandBox2.StartBand = Me.GroupHeader
        Me.XrCrossBandBox2.StartPoint = New System.Drawing.Point(0, 0)
        Me.XrCrossBandBox2.Width = 667
        '
        'XR_VIR_VirementsAExec
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageHeader, Me.ReportFooter, Me.PageFooter, Me.GroupFooter, Me.DetailReportListe, Me.GroupHeader, Me.GroupHeaderSociete, Me.DetailReport, Me.GroupFooterSousRecap})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox1, Me.XrCrossBandBox2})
        Me.FormattingRuleSheet.AddRange(New DevExpress.XtraReports.UI.FormattingRule() {Me.FormattingRule1})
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
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSociete As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text17 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTitre As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVIR_MONTANT As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVIR_RS As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBENEF_CODE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVIR_EXECUTION As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FormattingRule1 As DevExpress.XtraReports.UI.FormattingRule
    Friend WithEvents GroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents DetailReportListe As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailListe As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents GroupHeader As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderSociete As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents DetailReport As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailSautDePage As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrPageBreak1 As DevExpress.XtraReports.UI.XRPageBreak
    Friend WithEvents GroupFooterSousRecap As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents lblMontant As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVirementPourCetteSociete As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVirementPourCetteSociete_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMontant_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMontantTotal_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNBVirementTotal_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNBVirementTotal As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMontantTotal As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSociete_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrCrossBandBox2 As DevExpress.XtraReports.UI.XRCrossBandBox
End Class
