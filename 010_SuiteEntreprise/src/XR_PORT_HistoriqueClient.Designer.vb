<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class XR_PORT_HistoriqueClient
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


    'REMARQUE : la procédure suivante est requise par le Concepteur de rapports
    'Elle peut être modifiée à l'aide du Concepteur de rapports.
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.lblEFF_MONTANT = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEFF_ECHEANCE = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEFF_CREATION = New DevExpress.XtraReports.UI.XRLabel
        Me.lblREMIS = New DevExpress.XtraReports.UI.XRLabel
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.Text16 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCodeClient = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTotal = New DevExpress.XtraReports.UI.XRLabel
        Me.Text4 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDateEcheance = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEtat = New DevExpress.XtraReports.UI.XRLabel
        Me.Text7 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.Text26 = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.XrCrossBandBox2 = New DevExpress.XtraReports.UI.XRCrossBandBox
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.BackColor = System.Drawing.Color.Transparent
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblEFF_MONTANT, Me.lblEFF_ECHEANCE, Me.lblEFF_CREATION, Me.lblREMIS})
        Me.Detail.Height = 14
        Me.Detail.Name = "Detail"
        Me.Detail.StylePriority.UseBackColor = False
        '
        'lblEFF_MONTANT
        '
        Me.lblEFF_MONTANT.BackColor = System.Drawing.Color.Transparent
        Me.lblEFF_MONTANT.BorderColor = System.Drawing.Color.Black
        Me.lblEFF_MONTANT.CanGrow = False
        Me.lblEFF_MONTANT.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblEFF_MONTANT.ForeColor = System.Drawing.Color.Black
        Me.lblEFF_MONTANT.Location = New System.Drawing.Point(1, 0)
        Me.lblEFF_MONTANT.Name = "lblEFF_MONTANT"
        Me.lblEFF_MONTANT.Size = New System.Drawing.Size(181, 14)
        Me.lblEFF_MONTANT.StylePriority.UseBackColor = False
        Me.lblEFF_MONTANT.StylePriority.UseTextAlignment = False
        Me.lblEFF_MONTANT.Text = "EFF_MONTANT EUR"
        Me.lblEFF_MONTANT.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblEFF_ECHEANCE
        '
        Me.lblEFF_ECHEANCE.BackColor = System.Drawing.Color.Transparent
        Me.lblEFF_ECHEANCE.BorderColor = System.Drawing.Color.Black
        Me.lblEFF_ECHEANCE.CanGrow = False
        Me.lblEFF_ECHEANCE.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblEFF_ECHEANCE.ForeColor = System.Drawing.Color.Black
        Me.lblEFF_ECHEANCE.Location = New System.Drawing.Point(333, 0)
        Me.lblEFF_ECHEANCE.Name = "lblEFF_ECHEANCE"
        Me.lblEFF_ECHEANCE.Size = New System.Drawing.Size(158, 14)
        Me.lblEFF_ECHEANCE.StylePriority.UseBackColor = False
        Me.lblEFF_ECHEANCE.StylePriority.UseTextAlignment = False
        Me.lblEFF_ECHEANCE.Text = "EFF_ECHEANCE"
        Me.lblEFF_ECHEANCE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblEFF_CREATION
        '
        Me.lblEFF_CREATION.BackColor = System.Drawing.Color.Transparent
        Me.lblEFF_CREATION.BorderColor = System.Drawing.Color.Black
        Me.lblEFF_CREATION.CanGrow = False
        Me.lblEFF_CREATION.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblEFF_CREATION.ForeColor = System.Drawing.Color.Black
        Me.lblEFF_CREATION.Location = New System.Drawing.Point(183, 0)
        Me.lblEFF_CREATION.Name = "lblEFF_CREATION"
        Me.lblEFF_CREATION.Size = New System.Drawing.Size(150, 14)
        Me.lblEFF_CREATION.StylePriority.UseBackColor = False
        Me.lblEFF_CREATION.StylePriority.UseTextAlignment = False
        Me.lblEFF_CREATION.Text = "EFF_CREATION"
        Me.lblEFF_CREATION.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblREMIS
        '
        Me.lblREMIS.BackColor = System.Drawing.Color.Transparent
        Me.lblREMIS.BorderColor = System.Drawing.Color.Black
        Me.lblREMIS.CanGrow = False
        Me.lblREMIS.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblREMIS.ForeColor = System.Drawing.Color.Black
        Me.lblREMIS.Location = New System.Drawing.Point(491, 0)
        Me.lblREMIS.Name = "lblREMIS"
        Me.lblREMIS.Size = New System.Drawing.Size(175, 14)
        Me.lblREMIS.StylePriority.UseBackColor = False
        Me.lblREMIS.StylePriority.UseTextAlignment = False
        Me.lblREMIS.Text = "REMIS"
        Me.lblREMIS.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'PageHeader
        '
        Me.PageHeader.BackColor = System.Drawing.Color.Transparent
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblCodeClient, Me.lblTotal, Me.Text4, Me.lblDateEcheance, Me.lblEtat, Me.Text7, Me.XrPageInfo1, Me.lblDate, Me.Text16})
        Me.PageHeader.Height = 135
        Me.PageHeader.Name = "PageHeader"
        Me.PageHeader.StylePriority.UseBackColor = False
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
        Me.Text16.Text = "Historique client"
        Me.Text16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblCodeClient
        '
        Me.lblCodeClient.BackColor = System.Drawing.Color.LightGray
        Me.lblCodeClient.BorderColor = System.Drawing.Color.Black
        Me.lblCodeClient.Borders = DevExpress.XtraPrinting.BorderSide.Bottom Or DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right
        Me.lblCodeClient.CanGrow = False
        Me.lblCodeClient.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblCodeClient.ForeColor = System.Drawing.Color.Black
        Me.lblCodeClient.Location = New System.Drawing.Point(0, 50)
        Me.lblCodeClient.Name = "lblCodeClient"
        Me.lblCodeClient.Size = New System.Drawing.Size(667, 25)
        Me.lblCodeClient.StylePriority.UseBackColor = False
        Me.lblCodeClient.StylePriority.UseBorders = False
        Me.lblCodeClient.StylePriority.UseTextAlignment = False
        Me.lblCodeClient.Text = "strCode_Client"
        Me.lblCodeClient.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblTotal
        '
        Me.lblTotal.BackColor = System.Drawing.Color.Transparent
        Me.lblTotal.BorderColor = System.Drawing.Color.Black
        Me.lblTotal.CanGrow = False
        Me.lblTotal.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblTotal.ForeColor = System.Drawing.Color.Black
        Me.lblTotal.Location = New System.Drawing.Point(0, 83)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(667, 17)
        Me.lblTotal.StylePriority.UseBackColor = False
        Me.lblTotal.Text = "Montant total (EUR) : str_Total"
        Me.lblTotal.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text4
        '
        Me.Text4.BackColor = System.Drawing.Color.Transparent
        Me.Text4.BorderColor = System.Drawing.Color.Black
        Me.Text4.CanGrow = False
        Me.Text4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text4.ForeColor = System.Drawing.Color.Black
        Me.Text4.Location = New System.Drawing.Point(183, 108)
        Me.Text4.Name = "Text4"
        Me.Text4.Size = New System.Drawing.Size(150, 17)
        Me.Text4.StylePriority.UseBackColor = False
        Me.Text4.StylePriority.UseTextAlignment = False
        Me.Text4.Text = "Date de création"
        Me.Text4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblDateEcheance
        '
        Me.lblDateEcheance.BackColor = System.Drawing.Color.Transparent
        Me.lblDateEcheance.BorderColor = System.Drawing.Color.Black
        Me.lblDateEcheance.CanGrow = False
        Me.lblDateEcheance.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDateEcheance.ForeColor = System.Drawing.Color.Black
        Me.lblDateEcheance.Location = New System.Drawing.Point(333, 108)
        Me.lblDateEcheance.Name = "lblDateEcheance"
        Me.lblDateEcheance.Size = New System.Drawing.Size(158, 17)
        Me.lblDateEcheance.StylePriority.UseBackColor = False
        Me.lblDateEcheance.StylePriority.UseTextAlignment = False
        Me.lblDateEcheance.Text = "Date d'échéance"
        Me.lblDateEcheance.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblEtat
        '
        Me.lblEtat.BackColor = System.Drawing.Color.Transparent
        Me.lblEtat.BorderColor = System.Drawing.Color.Black
        Me.lblEtat.CanGrow = False
        Me.lblEtat.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblEtat.ForeColor = System.Drawing.Color.Black
        Me.lblEtat.Location = New System.Drawing.Point(491, 108)
        Me.lblEtat.Name = "lblEtat"
        Me.lblEtat.Size = New System.Drawing.Size(174, 17)
        Me.lblEtat.StylePriority.UseBackColor = False
        Me.lblEtat.StylePriority.UseTextAlignment = False
        Me.lblEtat.Text = "Etat"
        Me.lblEtat.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text7
        '
        Me.Text7.BackColor = System.Drawing.Color.Transparent
        Me.Text7.BorderColor = System.Drawing.Color.Black
        Me.Text7.CanGrow = False
        Me.Text7.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text7.ForeColor = System.Drawing.Color.Black
        Me.Text7.Location = New System.Drawing.Point(1, 108)
        Me.Text7.Name = "Text7"
        Me.Text7.Size = New System.Drawing.Size(182, 17)
        Me.Text7.StylePriority.UseBackColor = False
        Me.Text7.StylePriority.UseTextAlignment = False
        Me.Text7.Text = "Montant"
        Me.Text7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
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
        'GroupFooter
        '
        Me.GroupFooter.Height = 2
        Me.GroupFooter.Name = "GroupFooter"
        Me.GroupFooter.RepeatEveryPage = True
        '
        'XrCrossBandBox1
        '
        Me.XrCrossBandBox1.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox1.BorderWidth = 1
        Me.XrCrossBandBox1.EndBand = Me.GroupFooter
        Me.XrCrossBandBox1.EndPoint = New System.Drawing.Point(0, 2)
        Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
        Me.XrCrossBandBox1.StartBand = Me.PageHeader
        Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(0, 133)
        Me.XrCrossBandBox1.Width = 667
        '
        'XrCrossBandBox2
        '
        Me.XrCrossBandBox2.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox2.BorderWidth = 1
        Me.XrCrossBandBox2.EndBand = Me.PageHeader
        Me.XrCrossBandBox2.EndPoint = New System.Drawing.Point(0, 129)
        Me.XrCrossBandBox2.Name = "XrCrossBandBox2"
        Me.XrCrossBandBox2.StartBand = Me.PageHeader
        Me.XrCrossBandBox2.StartPoint = New System.Drawing.Point(0, 105)
        Me.XrCrossBandBox2.Width = 667
        '
        'XR_PORT_HistoriqueClient
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageHeader, Me.PageFooter, Me.GroupFooter})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox1, Me.XrCrossBandBox2})
        Me.Margins = New System.Drawing.Printing.Margins(80, 80, 80, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "9.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents lblEFF_MONTANT As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEFF_ECHEANCE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEFF_CREATION As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblREMIS As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents Text16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCodeClient As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTotal As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDateEcheance As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEtat As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text26 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrCrossBandBox2 As DevExpress.XtraReports.UI.XRCrossBandBox
End Class
