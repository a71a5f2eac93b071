<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_PRH_Historique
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
    'It can be modified using the Report Designer.  Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.lblDateAction = New DevExpress.XtraReports.UI.XRLabel
        Me.lblProfil = New DevExpress.XtraReports.UI.XRLabel
        Me.lblLibelleAction = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.Text1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDateAction_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderTitles = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.lblAction = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailReport = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Details = New DevExpress.XtraReports.UI.DetailBand
        Me.lblProfil_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblLibelleAction_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblAction_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeader = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.XrCrossBandBoxTitles = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.BackColor = System.Drawing.Color.Transparent
        Me.Detail.Height = 0
        Me.Detail.Name = "Detail"
        Me.Detail.StylePriority.UseBackColor = False
        '
        'lblDateAction
        '
        Me.lblDateAction.BackColor = System.Drawing.Color.Transparent
        Me.lblDateAction.BorderColor = System.Drawing.Color.Black
        Me.lblDateAction.CanGrow = False
        Me.lblDateAction.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDateAction.ForeColor = System.Drawing.Color.Black
        Me.lblDateAction.Location = New System.Drawing.Point(8, 8)
        Me.lblDateAction.Name = "lblDateAction"
        Me.lblDateAction.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.lblDateAction.Size = New System.Drawing.Size(100, 17)
        Me.lblDateAction.StylePriority.UseBackColor = False
        Me.lblDateAction.StylePriority.UsePadding = False
        Me.lblDateAction.StylePriority.UseTextAlignment = False
        Me.lblDateAction.Text = "Date"
        Me.lblDateAction.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblProfil
        '
        Me.lblProfil.BackColor = System.Drawing.Color.Transparent
        Me.lblProfil.BorderColor = System.Drawing.Color.Black
        Me.lblProfil.CanGrow = False
        Me.lblProfil.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblProfil.ForeColor = System.Drawing.Color.Black
        Me.lblProfil.Location = New System.Drawing.Point(117, 8)
        Me.lblProfil.Name = "lblProfil"
        Me.lblProfil.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.lblProfil.Size = New System.Drawing.Size(50, 17)
        Me.lblProfil.StylePriority.UseBackColor = False
        Me.lblProfil.StylePriority.UsePadding = False
        Me.lblProfil.StylePriority.UseTextAlignment = False
        Me.lblProfil.Text = "Profil"
        Me.lblProfil.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblLibelleAction
        '
        Me.lblLibelleAction.BackColor = System.Drawing.Color.Transparent
        Me.lblLibelleAction.BorderColor = System.Drawing.Color.Black
        Me.lblLibelleAction.CanGrow = False
        Me.lblLibelleAction.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblLibelleAction.ForeColor = System.Drawing.Color.Black
        Me.lblLibelleAction.Location = New System.Drawing.Point(175, 8)
        Me.lblLibelleAction.Name = "lblLibelleAction"
        Me.lblLibelleAction.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.lblLibelleAction.Size = New System.Drawing.Size(417, 17)
        Me.lblLibelleAction.StylePriority.UseBackColor = False
        Me.lblLibelleAction.StylePriority.UsePadding = False
        Me.lblLibelleAction.StylePriority.UseTextAlignment = False
        Me.lblLibelleAction.Text = "Libellé"
        Me.lblLibelleAction.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupFooter
        '
        Me.GroupFooter.BackColor = System.Drawing.Color.Transparent
        Me.GroupFooter.Height = 3
        Me.GroupFooter.Level = 1
        Me.GroupFooter.Name = "GroupFooter"
        Me.GroupFooter.RepeatEveryPage = True
        Me.GroupFooter.StylePriority.UseBackColor = False
        '
        'PageHeader
        '
        Me.PageHeader.BackColor = System.Drawing.Color.Transparent
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDate, Me.XrPageInfo1, Me.Text1})
        Me.PageHeader.Height = 66
        Me.PageHeader.Name = "PageHeader"
        Me.PageHeader.StylePriority.UseBackColor = False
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
        Me.XrPageInfo1.Location = New System.Drawing.Point(358, 0)
        Me.XrPageInfo1.Name = "XrPageInfo1"
        Me.XrPageInfo1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrPageInfo1.Size = New System.Drawing.Size(333, 17)
        Me.XrPageInfo1.StylePriority.UseFont = False
        Me.XrPageInfo1.StylePriority.UseTextAlignment = False
        Me.XrPageInfo1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Text1
        '
        Me.Text1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Text1.BorderColor = System.Drawing.Color.Black
        Me.Text1.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Text1.CanGrow = False
        Me.Text1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Text1.ForeColor = System.Drawing.Color.Black
        Me.Text1.Location = New System.Drawing.Point(0, 25)
        Me.Text1.Name = "Text1"
        Me.Text1.Size = New System.Drawing.Size(692, 33)
        Me.Text1.StylePriority.UseBackColor = False
        Me.Text1.StylePriority.UseBorders = False
        Me.Text1.StylePriority.UseTextAlignment = False
        Me.Text1.Text = "Liste des actions effectuées"
        Me.Text1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblDateAction_Value
        '
        Me.lblDateAction_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblDateAction_Value.BorderColor = System.Drawing.Color.Black
        Me.lblDateAction_Value.CanGrow = False
        Me.lblDateAction_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDateAction_Value.ForeColor = System.Drawing.Color.Black
        Me.lblDateAction_Value.Location = New System.Drawing.Point(8, 0)
        Me.lblDateAction_Value.Name = "lblDateAction_Value"
        Me.lblDateAction_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.lblDateAction_Value.Size = New System.Drawing.Size(100, 17)
        Me.lblDateAction_Value.StylePriority.UseBackColor = False
        Me.lblDateAction_Value.StylePriority.UsePadding = False
        Me.lblDateAction_Value.StylePriority.UseTextAlignment = False
        Me.lblDateAction_Value.Text = "DATE"
        Me.lblDateAction_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'PageFooter
        '
        Me.PageFooter.BackColor = System.Drawing.Color.Transparent
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel1})
        Me.PageFooter.Height = 32
        Me.PageFooter.Name = "PageFooter"
        Me.PageFooter.StylePriority.UseBackColor = False
        '
        'XrLabel1
        '
        Me.XrLabel1.BackColor = System.Drawing.Color.White
        Me.XrLabel1.BorderColor = System.Drawing.Color.Transparent
        Me.XrLabel1.CanGrow = False
        Me.XrLabel1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel1.ForeColor = System.Drawing.Color.Black
        Me.XrLabel1.Location = New System.Drawing.Point(0, 8)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Size = New System.Drawing.Size(692, 15)
        Me.XrLabel1.StylePriority.UseBorderColor = False
        Me.XrLabel1.Text = "TURBO Suite Entreprise v2"
        Me.XrLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'GroupHeaderTitles
        '
        Me.GroupHeaderTitles.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblProfil, Me.lblDateAction, Me.lblLibelleAction, Me.lblAction})
        Me.GroupHeaderTitles.Height = 42
        Me.GroupHeaderTitles.Level = 1
        Me.GroupHeaderTitles.Name = "GroupHeaderTitles"
        Me.GroupHeaderTitles.RepeatEveryPage = True
        '
        'lblAction
        '
        Me.lblAction.BackColor = System.Drawing.Color.Transparent
        Me.lblAction.BorderColor = System.Drawing.Color.Black
        Me.lblAction.CanGrow = False
        Me.lblAction.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblAction.ForeColor = System.Drawing.Color.Black
        Me.lblAction.Location = New System.Drawing.Point(600, 8)
        Me.lblAction.Name = "lblAction"
        Me.lblAction.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.lblAction.Size = New System.Drawing.Size(83, 17)
        Me.lblAction.StylePriority.UseBackColor = False
        Me.lblAction.StylePriority.UsePadding = False
        Me.lblAction.StylePriority.UseTextAlignment = False
        Me.lblAction.Text = "Action"
        Me.lblAction.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'DetailReport
        '
        Me.DetailReport.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Details})
        Me.DetailReport.Level = 0
        Me.DetailReport.Name = "DetailReport"
        '
        'Details
        '
        Me.Details.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDateAction_Value, Me.lblProfil_Value, Me.lblLibelleAction_Value, Me.lblAction_Value})
        Me.Details.Height = 27
        Me.Details.Name = "Details"
        '
        'lblProfil_Value
        '
        Me.lblProfil_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblProfil_Value.BorderColor = System.Drawing.Color.Black
        Me.lblProfil_Value.CanGrow = False
        Me.lblProfil_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblProfil_Value.ForeColor = System.Drawing.Color.Black
        Me.lblProfil_Value.Location = New System.Drawing.Point(117, 0)
        Me.lblProfil_Value.Name = "lblProfil_Value"
        Me.lblProfil_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.lblProfil_Value.Size = New System.Drawing.Size(50, 17)
        Me.lblProfil_Value.StylePriority.UseBackColor = False
        Me.lblProfil_Value.StylePriority.UsePadding = False
        Me.lblProfil_Value.StylePriority.UseTextAlignment = False
        Me.lblProfil_Value.Text = "Profil"
        Me.lblProfil_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblLibelleAction_Value
        '
        Me.lblLibelleAction_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblLibelleAction_Value.BorderColor = System.Drawing.Color.Black
        Me.lblLibelleAction_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblLibelleAction_Value.ForeColor = System.Drawing.Color.Black
        Me.lblLibelleAction_Value.Location = New System.Drawing.Point(175, 0)
        Me.lblLibelleAction_Value.Multiline = True
        Me.lblLibelleAction_Value.Name = "lblLibelleAction_Value"
        Me.lblLibelleAction_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.lblLibelleAction_Value.Size = New System.Drawing.Size(417, 17)
        Me.lblLibelleAction_Value.StylePriority.UseBackColor = False
        Me.lblLibelleAction_Value.StylePriority.UsePadding = False
        Me.lblLibelleAction_Value.StylePriority.UseTextAlignment = False
        Me.lblLibelleAction_Value.Text = "Libellé"
        Me.lblLibelleAction_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblAction_Value
        '
        Me.lblAction_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblAction_Value.BorderColor = System.Drawing.Color.Black
        Me.lblAction_Value.CanGrow = False
        Me.lblAction_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblAction_Value.ForeColor = System.Drawing.Color.Black
        Me.lblAction_Value.Location = New System.Drawing.Point(600, 0)
        Me.lblAction_Value.Name = "lblAction_Value"
        Me.lblAction_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.lblAction_Value.Size = New System.Drawing.Size(83, 17)
        Me.lblAction_Value.StylePriority.UseBackColor = False
        Me.lblAction_Value.StylePriority.UsePadding = False
        Me.lblAction_Value.StylePriority.UseTextAlignment = False
        Me.lblAction_Value.Text = "Action"
        Me.lblAction_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeader
        '
        Me.GroupHeader.Height = 3
        Me.GroupHeader.Name = "GroupHeader"
        '
        'XrCrossBandBoxTitles
        '
        Me.XrCrossBandBoxTitles.AnchorVertical = CType((DevExpress.XtraReports.UI.VerticalAnchorStyles.Top Or DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom), DevExpress.XtraReports.UI.VerticalAnchorStyles)
        Me.XrCrossBandBoxTitles.BorderWidth = 1
        Me.XrCrossBandBoxTitles.EndBand = Me.GroupHeaderTitles
        Me.XrCrossBandBoxTitles.EndPoint = New System.Drawing.Point(0, 36)
        Me.XrCrossBandBoxTitles.Name = "XrCrossBandBoxTitles"
        Me.XrCrossBandBoxTitles.StartBand = Me.GroupHeaderTitles
        Me.XrCrossBandBoxTitles.StartPoint = New System.Drawing.Point(0, 0)
        Me.XrCrossBandBoxTitles.Width = 692
        '
        'XrCrossBandBox1
        '
        Me.XrCrossBandBox1.AnchorVertical = CType((DevExpress.XtraReports.UI.VerticalAnchorStyles.Top Or DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom), DevExpress.XtraReports.UI.VerticalAnchorStyles)
        Me.XrCrossBandBox1.BorderWidth = 1
        Me.XrCrossBandBox1.EndBand = Me.GroupFooter
        Me.XrCrossBandBox1.EndPoint = New System.Drawing.Point(0, 2)
        Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
        Me.XrCrossBandBox1.StartBand = Me.GroupHeader
        Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(0, 0)
        Me.XrCrossBandBox1.Width = 692
        '
        'XR_PRH_Historique
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.GroupFooter, Me.PageHeader, Me.PageFooter, Me.GroupHeaderTitles, Me.DetailReport, Me.GroupHeader})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBoxTitles, Me.XrCrossBandBox1})
        Me.Margins = New System.Drawing.Printing.Margins(68, 67, 80, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "9.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents lblDateAction_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDateAction As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblProfil As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblLibelleAction As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents Text1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents GroupHeaderTitles As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents DetailReport As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Details As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeader As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents XrCrossBandBoxTitles As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents lblAction As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblProfil_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblLibelleAction_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblAction_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox
End Class
