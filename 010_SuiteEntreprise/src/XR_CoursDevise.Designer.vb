<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_CoursDevise
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not (components Is Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur d'États XtraReports
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur d'États XtraReports
    'Elle peut être modifiée à l'aide du Concepteur d'États XtraReports.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.Text16 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.Text2 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text6 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text3 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDevise_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTaux_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.Text11 = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailReport = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Details = New DevExpress.XtraReports.UI.DetailBand
        Me.lblCodeIso_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDateIntegration_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.XrPageBreak = New DevExpress.XtraReports.UI.XRPageBreak
        Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.GroupHeader = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.lblDateIntegration = New DevExpress.XtraReports.UI.XRLabel
        Me.XrCrossBandBox2 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.lblNomFichier_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNomFichier = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderFichier = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.XrLabelRecap = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupFooterRecap = New DevExpress.XtraReports.UI.GroupFooterBand
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Height = 0
        Me.Detail.Name = "Detail"
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text16, Me.XrPageInfo1, Me.lblDate})
        Me.PageHeader.Height = 56
        Me.PageHeader.Name = "PageHeader"
        '
        'Text16
        '
        Me.Text16.BackColor = System.Drawing.Color.LightGray
        Me.Text16.BorderColor = System.Drawing.Color.Black
        Me.Text16.Borders = CType(((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom) _
                    Or DevExpress.XtraPrinting.BorderSide.All), DevExpress.XtraPrinting.BorderSide)
        Me.Text16.CanGrow = False
        Me.Text16.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Text16.ForeColor = System.Drawing.Color.Black
        Me.Text16.Location = New System.Drawing.Point(0, 25)
        Me.Text16.Name = "Text16"
        Me.Text16.Size = New System.Drawing.Size(667, 25)
        Me.Text16.StylePriority.UseBackColor = False
        Me.Text16.StylePriority.UseBorders = False
        Me.Text16.StylePriority.UseTextAlignment = False
        Me.Text16.Text = "Cours des devises"
        Me.Text16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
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
        'Text2
        '
        Me.Text2.BackColor = System.Drawing.Color.Transparent
        Me.Text2.BorderColor = System.Drawing.Color.Black
        Me.Text2.CanGrow = False
        Me.Text2.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Text2.ForeColor = System.Drawing.Color.Black
        Me.Text2.Location = New System.Drawing.Point(492, 8)
        Me.Text2.Name = "Text2"
        Me.Text2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Text2.Size = New System.Drawing.Size(167, 17)
        Me.Text2.StylePriority.UseBackColor = False
        Me.Text2.StylePriority.UseFont = False
        Me.Text2.StylePriority.UsePadding = False
        Me.Text2.StylePriority.UseTextAlignment = False
        Me.Text2.Text = "Conversion Devise / EUR"
        Me.Text2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Text6
        '
        Me.Text6.BackColor = System.Drawing.Color.Transparent
        Me.Text6.BorderColor = System.Drawing.Color.Black
        Me.Text6.CanGrow = False
        Me.Text6.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Text6.ForeColor = System.Drawing.Color.Black
        Me.Text6.Location = New System.Drawing.Point(200, 8)
        Me.Text6.Name = "Text6"
        Me.Text6.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Text6.Size = New System.Drawing.Size(283, 17)
        Me.Text6.StylePriority.UseBackColor = False
        Me.Text6.StylePriority.UseFont = False
        Me.Text6.StylePriority.UsePadding = False
        Me.Text6.Text = "Devise"
        Me.Text6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text3
        '
        Me.Text3.BackColor = System.Drawing.Color.Transparent
        Me.Text3.BorderColor = System.Drawing.Color.Black
        Me.Text3.CanGrow = False
        Me.Text3.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Text3.ForeColor = System.Drawing.Color.Black
        Me.Text3.Location = New System.Drawing.Point(8, 8)
        Me.Text3.Name = "Text3"
        Me.Text3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Text3.Size = New System.Drawing.Size(58, 17)
        Me.Text3.StylePriority.UseBackColor = False
        Me.Text3.StylePriority.UseFont = False
        Me.Text3.StylePriority.UsePadding = False
        Me.Text3.Text = "Code ISO"
        Me.Text3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDevise_Value
        '
        Me.lblDevise_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblDevise_Value.BorderColor = System.Drawing.Color.Black
        Me.lblDevise_Value.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lblDevise_Value.ForeColor = System.Drawing.Color.Black
        Me.lblDevise_Value.Location = New System.Drawing.Point(200, 0)
        Me.lblDevise_Value.Name = "lblDevise_Value"
        Me.lblDevise_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDevise_Value.Size = New System.Drawing.Size(283, 17)
        Me.lblDevise_Value.StylePriority.UseBackColor = False
        Me.lblDevise_Value.StylePriority.UseFont = False
        Me.lblDevise_Value.StylePriority.UsePadding = False
        Me.lblDevise_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblTaux_Value
        '
        Me.lblTaux_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblTaux_Value.BorderColor = System.Drawing.Color.Black
        Me.lblTaux_Value.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lblTaux_Value.ForeColor = System.Drawing.Color.Black
        Me.lblTaux_Value.Location = New System.Drawing.Point(492, 0)
        Me.lblTaux_Value.Name = "lblTaux_Value"
        Me.lblTaux_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblTaux_Value.Size = New System.Drawing.Size(167, 17)
        Me.lblTaux_Value.StylePriority.UseBackColor = False
        Me.lblTaux_Value.StylePriority.UseFont = False
        Me.lblTaux_Value.StylePriority.UsePadding = False
        Me.lblTaux_Value.StylePriority.UseTextAlignment = False
        Me.lblTaux_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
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
        Me.Text11.Location = New System.Drawing.Point(0, 8)
        Me.Text11.Name = "Text11"
        Me.Text11.Size = New System.Drawing.Size(667, 10)
        Me.Text11.StylePriority.UseBackColor = False
        Me.Text11.Text = "TURBO Suite Entreprise v2"
        Me.Text11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'DetailReport
        '
        Me.DetailReport.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Details})
        Me.DetailReport.Level = 0
        Me.DetailReport.Name = "DetailReport"
        '
        'Details
        '
        Me.Details.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblCodeIso_Value, Me.lblTaux_Value, Me.lblDevise_Value, Me.lblDateIntegration_Value, Me.XrPageBreak})
        Me.Details.Height = 25
        Me.Details.Name = "Details"
        '
        'lblCodeIso_Value
        '
        Me.lblCodeIso_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblCodeIso_Value.BorderColor = System.Drawing.Color.Black
        Me.lblCodeIso_Value.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lblCodeIso_Value.ForeColor = System.Drawing.Color.Black
        Me.lblCodeIso_Value.Location = New System.Drawing.Point(8, 0)
        Me.lblCodeIso_Value.Name = "lblCodeIso_Value"
        Me.lblCodeIso_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblCodeIso_Value.Size = New System.Drawing.Size(58, 17)
        Me.lblCodeIso_Value.StylePriority.UseBackColor = False
        Me.lblCodeIso_Value.StylePriority.UseFont = False
        Me.lblCodeIso_Value.StylePriority.UsePadding = False
        Me.lblCodeIso_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDateIntegration_Value
        '
        Me.lblDateIntegration_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblDateIntegration_Value.BorderColor = System.Drawing.Color.Black
        Me.lblDateIntegration_Value.CanGrow = False
        Me.lblDateIntegration_Value.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lblDateIntegration_Value.ForeColor = System.Drawing.Color.Black
        Me.lblDateIntegration_Value.Location = New System.Drawing.Point(75, 0)
        Me.lblDateIntegration_Value.Name = "lblDateIntegration_Value"
        Me.lblDateIntegration_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDateIntegration_Value.Size = New System.Drawing.Size(117, 17)
        Me.lblDateIntegration_Value.StylePriority.UseBackColor = False
        Me.lblDateIntegration_Value.StylePriority.UseFont = False
        Me.lblDateIntegration_Value.StylePriority.UsePadding = False
        Me.lblDateIntegration_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrPageBreak
        '
        Me.XrPageBreak.Location = New System.Drawing.Point(0, 21)
        Me.XrPageBreak.Name = "XrPageBreak"
        '
        'GroupFooter
        '
        Me.GroupFooter.Height = 5
        Me.GroupFooter.Name = "GroupFooter"
        Me.GroupFooter.RepeatEveryPage = True
        '
        'XrCrossBandBox1
        '
        Me.XrCrossBandBox1.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox1.BorderColor = System.Drawing.Color.Black
        Me.XrCrossBandBox1.BorderWidth = 1
        Me.XrCrossBandBox1.EndBand = Me.GroupFooter
        Me.XrCrossBandBox1.EndPoint = New System.Drawing.Point(0, 3)
        Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
        Me.XrCrossBandBox1.StartBand = Me.GroupHeader
        Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(0, 33)
        Me.XrCrossBandBox1.Width = 667
        '
        'GroupHeader
        '
        Me.GroupHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text3, Me.Text6, Me.Text2, Me.lblDateIntegration})
        Me.GroupHeader.Height = 35
        Me.GroupHeader.Name = "GroupHeader"
        Me.GroupHeader.RepeatEveryPage = True
        '
        'lblDateIntegration
        '
        Me.lblDateIntegration.BackColor = System.Drawing.Color.Transparent
        Me.lblDateIntegration.BorderColor = System.Drawing.Color.Black
        Me.lblDateIntegration.CanGrow = False
        Me.lblDateIntegration.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lblDateIntegration.ForeColor = System.Drawing.Color.Black
        Me.lblDateIntegration.Location = New System.Drawing.Point(75, 8)
        Me.lblDateIntegration.Name = "lblDateIntegration"
        Me.lblDateIntegration.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDateIntegration.Size = New System.Drawing.Size(117, 17)
        Me.lblDateIntegration.StylePriority.UseBackColor = False
        Me.lblDateIntegration.StylePriority.UseFont = False
        Me.lblDateIntegration.StylePriority.UsePadding = False
        Me.lblDateIntegration.Text = "Date mise à jour"
        Me.lblDateIntegration.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrCrossBandBox2
        '
        Me.XrCrossBandBox2.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox2.BorderWidth = 1
        Me.XrCrossBandBox2.EndBand = Me.GroupHeader
        Me.XrCrossBandBox2.EndPoint = New System.Drawing.Point(0, 30)
        Me.XrCrossBandBox2.Name = "XrCrossBandBox2"
        Me.XrCrossBandBox2.StartBand = Me.GroupHeader
        Me.XrCrossBandBox2.StartPoint = New System.Drawing.Point(0, 0)
        Me.XrCrossBandBox2.Width = 667
        '
        'lblNomFichier_Value
        '
        Me.lblNomFichier_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblNomFichier_Value.Location = New System.Drawing.Point(183, 8)
        Me.lblNomFichier_Value.Name = "lblNomFichier_Value"
        Me.lblNomFichier_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblNomFichier_Value.Size = New System.Drawing.Size(475, 17)
        Me.lblNomFichier_Value.StylePriority.UseFont = False
        Me.lblNomFichier_Value.Text = "Nom fichier"
        '
        'lblNomFichier
        '
        Me.lblNomFichier.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblNomFichier.Location = New System.Drawing.Point(8, 8)
        Me.lblNomFichier.Name = "lblNomFichier"
        Me.lblNomFichier.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblNomFichier.Size = New System.Drawing.Size(167, 17)
        Me.lblNomFichier.StylePriority.UseFont = False
        Me.lblNomFichier.Text = "Nom du fichier :"
        '
        'GroupHeaderFichier
        '
        Me.GroupHeaderFichier.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblNomFichier, Me.lblNomFichier_Value})
        Me.GroupHeaderFichier.Height = 34
        Me.GroupHeaderFichier.Name = "GroupHeaderFichier"
        '
        'XrLabelRecap
        '
        Me.XrLabelRecap.BackColor = System.Drawing.Color.Transparent
        Me.XrLabelRecap.BorderColor = System.Drawing.Color.Black
        Me.XrLabelRecap.CanGrow = False
        Me.XrLabelRecap.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.XrLabelRecap.ForeColor = System.Drawing.Color.Black
        Me.XrLabelRecap.Location = New System.Drawing.Point(42, 8)
        Me.XrLabelRecap.Name = "XrLabelRecap"
        Me.XrLabelRecap.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabelRecap.Size = New System.Drawing.Size(575, 17)
        Me.XrLabelRecap.StylePriority.UseBackColor = False
        Me.XrLabelRecap.StylePriority.UseFont = False
        Me.XrLabelRecap.StylePriority.UsePadding = False
        Me.XrLabelRecap.StylePriority.UseTextAlignment = False
        Me.XrLabelRecap.Text = "UPD"
        Me.XrLabelRecap.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'GroupFooterRecap
        '
        Me.GroupFooterRecap.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabelRecap})
        Me.GroupFooterRecap.Height = 33
        Me.GroupFooterRecap.Level = 1
        Me.GroupFooterRecap.Name = "GroupFooterRecap"
        Me.GroupFooterRecap.RepeatEveryPage = True
        '
        'XR_CoursDevise
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageHeader, Me.PageFooter, Me.DetailReport, Me.GroupFooter, Me.GroupHeader, Me.GroupHeaderFichier, Me.GroupFooterRecap})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox1, Me.XrCrossBandBox2})
        Me.Margins = New System.Drawing.Printing.Margins(80, 80, 80, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "9.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents lblDevise_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTaux_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents Text16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents DetailReport As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Details As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents Text11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeader As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents XrCrossBandBox2 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents lblCodeIso_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNomFichier_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNomFichier As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeaderFichier As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents lblDateIntegration_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDateIntegration As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPageBreak As DevExpress.XtraReports.UI.XRPageBreak
    Friend WithEvents XrLabelRecap As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooterRecap As DevExpress.XtraReports.UI.GroupFooterBand
End Class
