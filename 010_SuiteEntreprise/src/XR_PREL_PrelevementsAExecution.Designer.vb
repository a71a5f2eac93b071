<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_PREL_PrelevementsAExecution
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

    'NOTE: The following procedure is required by the Designer
    'It can be modified using the Designer.  Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.lblPRE_EXECUTION = New DevExpress.XtraReports.UI.XRLabel
        Me.lblPRE_MONTANT = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDEST_CODE = New DevExpress.XtraReports.UI.XRLabel
        Me.lblPRE_RS = New DevExpress.XtraReports.UI.XRLabel
        Me.Text2 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text7 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text17 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text6 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text3 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSOC_NOM = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSousTotal = New DevExpress.XtraReports.UI.XRLabel
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.lblTitre = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand
        Me.lblTotal = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEquivalent = New DevExpress.XtraReports.UI.XRLabel
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.Text26 = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailReport = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Detail1 = New DevExpress.XtraReports.UI.DetailBand
        Me.GroupHeader = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.GroupFooterSousTotal = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.XrCrossBandBox2 = New DevExpress.XtraReports.UI.XRCrossBandBox
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.BackColor = System.Drawing.Color.Transparent
        Me.Detail.Height = 0
        Me.Detail.Name = "Detail"
        Me.Detail.StylePriority.UseBackColor = False
        '
        'lblPRE_EXECUTION
        '
        Me.lblPRE_EXECUTION.BackColor = System.Drawing.Color.Transparent
        Me.lblPRE_EXECUTION.BorderColor = System.Drawing.Color.Black
        Me.lblPRE_EXECUTION.CanGrow = False
        Me.lblPRE_EXECUTION.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblPRE_EXECUTION.ForeColor = System.Drawing.Color.Black
        Me.lblPRE_EXECUTION.Location = New System.Drawing.Point(608, 0)
        Me.lblPRE_EXECUTION.Name = "lblPRE_EXECUTION"
        Me.lblPRE_EXECUTION.Size = New System.Drawing.Size(50, 15)
        Me.lblPRE_EXECUTION.StylePriority.UseBackColor = False
        Me.lblPRE_EXECUTION.StylePriority.UseTextAlignment = False
        Me.lblPRE_EXECUTION.Text = "PRE_EXECUTION"
        Me.lblPRE_EXECUTION.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblPRE_MONTANT
        '
        Me.lblPRE_MONTANT.BackColor = System.Drawing.Color.Transparent
        Me.lblPRE_MONTANT.BorderColor = System.Drawing.Color.Black
        Me.lblPRE_MONTANT.CanGrow = False
        Me.lblPRE_MONTANT.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblPRE_MONTANT.ForeColor = System.Drawing.Color.Black
        Me.lblPRE_MONTANT.Location = New System.Drawing.Point(475, 0)
        Me.lblPRE_MONTANT.Name = "lblPRE_MONTANT"
        Me.lblPRE_MONTANT.Size = New System.Drawing.Size(126, 15)
        Me.lblPRE_MONTANT.StylePriority.UseBackColor = False
        Me.lblPRE_MONTANT.StylePriority.UseTextAlignment = False
        Me.lblPRE_MONTANT.Text = "PRE_MONTANT"
        Me.lblPRE_MONTANT.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblDEST_CODE
        '
        Me.lblDEST_CODE.BackColor = System.Drawing.Color.Transparent
        Me.lblDEST_CODE.BorderColor = System.Drawing.Color.Black
        Me.lblDEST_CODE.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDEST_CODE.ForeColor = System.Drawing.Color.Black
        Me.lblDEST_CODE.Location = New System.Drawing.Point(8, 0)
        Me.lblDEST_CODE.Name = "lblDEST_CODE"
        Me.lblDEST_CODE.Size = New System.Drawing.Size(233, 15)
        Me.lblDEST_CODE.StylePriority.UseBackColor = False
        Me.lblDEST_CODE.StylePriority.UseTextAlignment = False
        Me.lblDEST_CODE.Text = "DEST_CODE"
        Me.lblDEST_CODE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblPRE_RS
        '
        Me.lblPRE_RS.BackColor = System.Drawing.Color.Transparent
        Me.lblPRE_RS.BorderColor = System.Drawing.Color.Black
        Me.lblPRE_RS.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblPRE_RS.ForeColor = System.Drawing.Color.Black
        Me.lblPRE_RS.Location = New System.Drawing.Point(242, 0)
        Me.lblPRE_RS.Name = "lblPRE_RS"
        Me.lblPRE_RS.Size = New System.Drawing.Size(233, 15)
        Me.lblPRE_RS.StylePriority.UseBackColor = False
        Me.lblPRE_RS.StylePriority.UseTextAlignment = False
        Me.lblPRE_RS.Text = "PRE_RS"
        Me.lblPRE_RS.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text2
        '
        Me.Text2.BackColor = System.Drawing.Color.Transparent
        Me.Text2.BorderColor = System.Drawing.Color.Black
        Me.Text2.CanGrow = False
        Me.Text2.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text2.ForeColor = System.Drawing.Color.Black
        Me.Text2.Location = New System.Drawing.Point(0, 0)
        Me.Text2.Name = "Text2"
        Me.Text2.Size = New System.Drawing.Size(50, 13)
        Me.Text2.StylePriority.UseBackColor = False
        Me.Text2.Text = "Société :"
        Me.Text2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text7
        '
        Me.Text7.BackColor = System.Drawing.Color.Transparent
        Me.Text7.BorderColor = System.Drawing.Color.Black
        Me.Text7.CanGrow = False
        Me.Text7.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text7.ForeColor = System.Drawing.Color.Black
        Me.Text7.Location = New System.Drawing.Point(475, 25)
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
        Me.Text17.Location = New System.Drawing.Point(608, 25)
        Me.Text17.Name = "Text17"
        Me.Text17.Size = New System.Drawing.Size(50, 17)
        Me.Text17.StylePriority.UseBackColor = False
        Me.Text17.StylePriority.UseTextAlignment = False
        Me.Text17.Text = "Exécution"
        Me.Text17.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Text6
        '
        Me.Text6.BackColor = System.Drawing.Color.Transparent
        Me.Text6.BorderColor = System.Drawing.Color.Black
        Me.Text6.CanGrow = False
        Me.Text6.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text6.ForeColor = System.Drawing.Color.Black
        Me.Text6.Location = New System.Drawing.Point(242, 25)
        Me.Text6.Name = "Text6"
        Me.Text6.Size = New System.Drawing.Size(233, 17)
        Me.Text6.StylePriority.UseBackColor = False
        Me.Text6.StylePriority.UseTextAlignment = False
        Me.Text6.Text = "Raison Sociale"
        Me.Text6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text3
        '
        Me.Text3.BackColor = System.Drawing.Color.Transparent
        Me.Text3.BorderColor = System.Drawing.Color.Black
        Me.Text3.CanGrow = False
        Me.Text3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text3.ForeColor = System.Drawing.Color.Black
        Me.Text3.Location = New System.Drawing.Point(8, 25)
        Me.Text3.Name = "Text3"
        Me.Text3.Size = New System.Drawing.Size(233, 17)
        Me.Text3.StylePriority.UseBackColor = False
        Me.Text3.StylePriority.UseTextAlignment = False
        Me.Text3.Text = "Code destinataire"
        Me.Text3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSOC_NOM
        '
        Me.lblSOC_NOM.BackColor = System.Drawing.Color.Transparent
        Me.lblSOC_NOM.BorderColor = System.Drawing.Color.Black
        Me.lblSOC_NOM.CanGrow = False
        Me.lblSOC_NOM.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblSOC_NOM.ForeColor = System.Drawing.Color.Black
        Me.lblSOC_NOM.Location = New System.Drawing.Point(50, 0)
        Me.lblSOC_NOM.Name = "lblSOC_NOM"
        Me.lblSOC_NOM.Size = New System.Drawing.Size(617, 13)
        Me.lblSOC_NOM.StylePriority.UseBackColor = False
        Me.lblSOC_NOM.Text = "SOC_NOM"
        Me.lblSOC_NOM.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSousTotal
        '
        Me.lblSousTotal.BackColor = System.Drawing.Color.Transparent
        Me.lblSousTotal.BorderColor = System.Drawing.Color.Black
        Me.lblSousTotal.CanGrow = False
        Me.lblSousTotal.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblSousTotal.ForeColor = System.Drawing.Color.Black
        Me.lblSousTotal.Location = New System.Drawing.Point(0, 8)
        Me.lblSousTotal.Name = "lblSousTotal"
        Me.lblSousTotal.Size = New System.Drawing.Size(667, 13)
        Me.lblSousTotal.StylePriority.UseBackColor = False
        Me.lblSousTotal.Text = "Nombre de prélèvements concernés : "
        Me.lblSousTotal.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'PageHeader
        '
        Me.PageHeader.BackColor = System.Drawing.Color.Transparent
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDate, Me.XrPageInfo1, Me.lblTitre})
        Me.PageHeader.Height = 75
        Me.PageHeader.Name = "PageHeader"
        Me.PageHeader.StylePriority.UseBackColor = False
        '
        'lblTitre
        '
        Me.lblTitre.BackColor = System.Drawing.Color.LightGray
        Me.lblTitre.BorderColor = System.Drawing.Color.Black
        Me.lblTitre.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.lblTitre.CanGrow = False
        Me.lblTitre.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitre.ForeColor = System.Drawing.Color.Black
        Me.lblTitre.Location = New System.Drawing.Point(0, 25)
        Me.lblTitre.Multiline = True
        Me.lblTitre.Name = "lblTitre"
        Me.lblTitre.Size = New System.Drawing.Size(667, 42)
        Me.lblTitre.StylePriority.UseBackColor = False
        Me.lblTitre.StylePriority.UseBorders = False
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
        Me.ReportFooter.BackColor = System.Drawing.Color.Transparent
        Me.ReportFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTotal, Me.lblEquivalent})
        Me.ReportFooter.Height = 40
        Me.ReportFooter.Name = "ReportFooter"
        Me.ReportFooter.StylePriority.UseBackColor = False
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
        Me.lblTotal.Size = New System.Drawing.Size(667, 16)
        Me.lblTotal.StylePriority.UseBackColor = False
        Me.lblTotal.Text = """Total toutes sociétés : "" & CStr({#TotalNbPrel},0) & "" prélèvements pour un mont" & _
            "ant total de "" & CStr({#TotalMontant}) & "" EUR"""
        Me.lblTotal.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblEquivalent
        '
        Me.lblEquivalent.BackColor = System.Drawing.Color.Transparent
        Me.lblEquivalent.BorderColor = System.Drawing.Color.Black
        Me.lblEquivalent.CanGrow = False
        Me.lblEquivalent.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblEquivalent.ForeColor = System.Drawing.Color.Black
        Me.lblEquivalent.Location = New System.Drawing.Point(0, 25)
        Me.lblEquivalent.Name = "lblEquivalent"
        Me.lblEquivalent.Size = New System.Drawing.Size(667, 15)
        Me.lblEquivalent.StylePriority.UseBackColor = False
        Me.lblEquivalent.Text = "Equivalent"
        Me.lblEquivalent.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'PageFooter
        '
        Me.PageFooter.BackColor = System.Drawing.Color.Transparent
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text26})
        Me.PageFooter.Height = 32
        Me.PageFooter.Name = "PageFooter"
        Me.PageFooter.StylePriority.UseBackColor = False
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
        Me.Text26.Size = New System.Drawing.Size(666, 15)
        Me.Text26.StylePriority.UseBackColor = False
        Me.Text26.Text = "TURBO Suite Entreprise v2"
        Me.Text26.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'DetailReport
        '
        Me.DetailReport.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail1, Me.GroupHeader, Me.GroupFooter, Me.GroupFooterSousTotal})
        Me.DetailReport.Level = 0
        Me.DetailReport.Name = "DetailReport"
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblPRE_RS, Me.lblDEST_CODE, Me.lblPRE_MONTANT, Me.lblPRE_EXECUTION})
        Me.Detail1.Height = 15
        Me.Detail1.Name = "Detail1"
        '
        'GroupHeader
        '
        Me.GroupHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text2, Me.lblSOC_NOM, Me.Text3, Me.Text6, Me.Text17, Me.Text7})
        Me.GroupHeader.Height = 52
        Me.GroupHeader.Name = "GroupHeader"
        Me.GroupHeader.RepeatEveryPage = True
        '
        'GroupFooter
        '
        Me.GroupFooter.Height = 2
        Me.GroupFooter.Name = "GroupFooter"
        Me.GroupFooter.RepeatEveryPage = True
        '
        'GroupFooterSousTotal
        '
        Me.GroupFooterSousTotal.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblSousTotal})
        Me.GroupFooterSousTotal.Height = 30
        Me.GroupFooterSousTotal.Level = 1
        Me.GroupFooterSousTotal.Name = "GroupFooterSousTotal"
        '
        'XrCrossBandBox1
        '
        Me.XrCrossBandBox1.AnchorVertical = CType((DevExpress.XtraReports.UI.VerticalAnchorStyles.Top Or DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom), DevExpress.XtraReports.UI.VerticalAnchorStyles)
        Me.XrCrossBandBox1.BorderWidth = 1
        Me.XrCrossBandBox1.EndBand = Me.GroupFooter
        Me.XrCrossBandBox1.EndPoint = New System.Drawing.Point(0, 2)
        Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
        Me.XrCrossBandBox1.StartBand = Me.GroupHeader
        Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(0, 50)
        Me.XrCrossBandBox1.Width = 667
        '
        'XrCrossBandBox2
        '
        Me.XrCrossBandBox2.AnchorVertical = CType((DevExpress.XtraReports.UI.VerticalAnchorStyles.Top Or DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom), DevExpress.XtraReports.UI.VerticalAnchorStyles)
        Me.XrCrossBandBox2.BorderWidth = 1
        Me.XrCrossBandBox2.EndBand = Me.GroupHeader
        Me.XrCrossBandBox2.EndPoint = New System.Drawing.Point(0, 44)
        Me.XrCrossBandBox2.Name = "XrCrossBandBox2"
        Me.XrCrossBandBox2.StartBand = Me.GroupHeader
        Me.XrCrossBandBox2.StartPoint = New System.Drawing.Point(0, 22)
        Me.XrCrossBandBox2.Width = 667
        '
        'XR_PREL_PrelevementsAExecution
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageHeader, Me.ReportFooter, Me.PageFooter, Me.DetailReport})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox1, Me.XrCrossBandBox2})
        Me.Margins = New System.Drawing.Printing.Margins(80, 80, 80, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "9.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents lblPRE_EXECUTION As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPRE_MONTANT As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDEST_CODE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPRE_RS As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text17 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSOC_NOM As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSousTotal As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents lblTitre As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportFooter As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents lblTotal As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEquivalent As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents DetailReport As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail1 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents GroupHeader As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents Text26 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents GroupFooterSousTotal As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrCrossBandBox2 As DevExpress.XtraReports.UI.XRCrossBandBox
End Class
