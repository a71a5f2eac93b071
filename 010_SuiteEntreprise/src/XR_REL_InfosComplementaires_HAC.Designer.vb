<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_REL_InfosComplementaires_HAC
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

    'NOTE: The following procedure is required by the Visual Designer
    'It can be modified using the Visual Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.lblOrderID = New DevExpress.XtraReports.UI.XRLabel
        Me.lbletape = New DevExpress.XtraReports.UI.XRLabel
        Me.lbldt = New DevExpress.XtraReports.UI.XRLabel
        Me.lblStatus = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTitre = New DevExpress.XtraReports.UI.XRLabel
        Me.lblFichierAnalyse = New DevExpress.XtraReports.UI.XRLabel
        Me.lblFichierAnalyse_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDateEmission = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDateEmission_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBic_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBanque = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBanque_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.Text26 = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailReport = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailRemise = New DevExpress.XtraReports.UI.DetailBand
        Me.strorderID = New DevExpress.XtraReports.UI.XRLabel
        Me.strEtape = New DevExpress.XtraReports.UI.XRLabel
        Me.strDate = New DevExpress.XtraReports.UI.XRLabel
        Me.strStatut = New DevExpress.XtraReports.UI.XRLabel
        Me.strTypeOrdre = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderInfos = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.lblBic = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeader = New DevExpress.XtraReports.UI.GroupHeaderBand
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.BackColor = System.Drawing.Color.Transparent
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblOrderID, Me.lbletape, Me.lbldt, Me.lblStatus, Me.XrLabel2})
        Me.Detail.Height = 26
        Me.Detail.Name = "Detail"
        Me.Detail.StylePriority.UseBackColor = False
        '
        'lblOrderID
        '
        Me.lblOrderID.BackColor = System.Drawing.Color.Transparent
        Me.lblOrderID.BorderColor = System.Drawing.Color.Black
        Me.lblOrderID.CanGrow = False
        Me.lblOrderID.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblOrderID.ForeColor = System.Drawing.Color.Black
        Me.lblOrderID.Location = New System.Drawing.Point(0, 8)
        Me.lblOrderID.Name = "lblOrderID"
        Me.lblOrderID.Size = New System.Drawing.Size(54, 17)
        Me.lblOrderID.StylePriority.UseBackColor = False
        Me.lblOrderID.StylePriority.UseFont = False
        Me.lblOrderID.StylePriority.UseTextAlignment = False
        Me.lblOrderID.Text = "Order ID"
        Me.lblOrderID.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lbletape
        '
        Me.lbletape.BackColor = System.Drawing.Color.Transparent
        Me.lbletape.BorderColor = System.Drawing.Color.Black
        Me.lbletape.CanGrow = False
        Me.lbletape.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lbletape.ForeColor = System.Drawing.Color.Black
        Me.lbletape.Location = New System.Drawing.Point(50, 8)
        Me.lbletape.Name = "lbletape"
        Me.lbletape.Size = New System.Drawing.Size(175, 17)
        Me.lbletape.StylePriority.UseBackColor = False
        Me.lbletape.StylePriority.UseFont = False
        Me.lbletape.StylePriority.UseTextAlignment = False
        Me.lbletape.Text = "Etape"
        Me.lbletape.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lbldt
        '
        Me.lbldt.BackColor = System.Drawing.Color.Transparent
        Me.lbldt.BorderColor = System.Drawing.Color.Black
        Me.lbldt.CanGrow = False
        Me.lbldt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lbldt.ForeColor = System.Drawing.Color.Black
        Me.lbldt.Location = New System.Drawing.Point(550, 8)
        Me.lbldt.Name = "lbldt"
        Me.lbldt.Size = New System.Drawing.Size(117, 17)
        Me.lbldt.StylePriority.UseBackColor = False
        Me.lbldt.StylePriority.UseFont = False
        Me.lbldt.StylePriority.UseTextAlignment = False
        Me.lbldt.Text = "Date  "
        Me.lbldt.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblStatus
        '
        Me.lblStatus.BackColor = System.Drawing.Color.Transparent
        Me.lblStatus.BorderColor = System.Drawing.Color.Black
        Me.lblStatus.CanGrow = False
        Me.lblStatus.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblStatus.ForeColor = System.Drawing.Color.Black
        Me.lblStatus.Location = New System.Drawing.Point(375, 8)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(175, 17)
        Me.lblStatus.StylePriority.UseBackColor = False
        Me.lblStatus.StylePriority.UseFont = False
        Me.lblStatus.StylePriority.UseTextAlignment = False
        Me.lblStatus.Text = "Statut"
        Me.lblStatus.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel2
        '
        Me.XrLabel2.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel2.BorderColor = System.Drawing.Color.Black
        Me.XrLabel2.CanGrow = False
        Me.XrLabel2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel2.ForeColor = System.Drawing.Color.Black
        Me.XrLabel2.Location = New System.Drawing.Point(225, 8)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.Size = New System.Drawing.Size(150, 17)
        Me.XrLabel2.StylePriority.UseBackColor = False
        Me.XrLabel2.StylePriority.UseFont = False
        Me.XrLabel2.StylePriority.UseTextAlignment = False
        Me.XrLabel2.Text = "Détails de l'ordre"
        Me.XrLabel2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        Me.lblTitre.Location = New System.Drawing.Point(4, 3)
        Me.lblTitre.Name = "lblTitre"
        Me.lblTitre.Size = New System.Drawing.Size(659, 25)
        Me.lblTitre.StylePriority.UseBackColor = False
        Me.lblTitre.StylePriority.UseBorders = False
        Me.lblTitre.StylePriority.UseTextAlignment = False
        Me.lblTitre.Text = "Accusé de réception"
        Me.lblTitre.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblFichierAnalyse
        '
        Me.lblFichierAnalyse.BackColor = System.Drawing.Color.Transparent
        Me.lblFichierAnalyse.BorderColor = System.Drawing.Color.Black
        Me.lblFichierAnalyse.CanGrow = False
        Me.lblFichierAnalyse.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblFichierAnalyse.ForeColor = System.Drawing.Color.Black
        Me.lblFichierAnalyse.Location = New System.Drawing.Point(4, 0)
        Me.lblFichierAnalyse.Name = "lblFichierAnalyse"
        Me.lblFichierAnalyse.Size = New System.Drawing.Size(117, 12)
        Me.lblFichierAnalyse.StylePriority.UseBackColor = False
        Me.lblFichierAnalyse.Text = "Fichier analysé :"
        Me.lblFichierAnalyse.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblFichierAnalyse_Value
        '
        Me.lblFichierAnalyse_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblFichierAnalyse_Value.BorderColor = System.Drawing.Color.Black
        Me.lblFichierAnalyse_Value.CanGrow = False
        Me.lblFichierAnalyse_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblFichierAnalyse_Value.ForeColor = System.Drawing.Color.Black
        Me.lblFichierAnalyse_Value.Location = New System.Drawing.Point(142, 0)
        Me.lblFichierAnalyse_Value.Name = "lblFichierAnalyse_Value"
        Me.lblFichierAnalyse_Value.Size = New System.Drawing.Size(520, 12)
        Me.lblFichierAnalyse_Value.StylePriority.UseBackColor = False
        Me.lblFichierAnalyse_Value.Text = "NOM FICHIER"
        Me.lblFichierAnalyse_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDateEmission
        '
        Me.lblDateEmission.BackColor = System.Drawing.Color.Transparent
        Me.lblDateEmission.BorderColor = System.Drawing.Color.Black
        Me.lblDateEmission.CanGrow = False
        Me.lblDateEmission.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDateEmission.ForeColor = System.Drawing.Color.Black
        Me.lblDateEmission.Location = New System.Drawing.Point(4, 17)
        Me.lblDateEmission.Name = "lblDateEmission"
        Me.lblDateEmission.Size = New System.Drawing.Size(117, 12)
        Me.lblDateEmission.StylePriority.UseBackColor = False
        Me.lblDateEmission.Text = "Émis le :"
        Me.lblDateEmission.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDateEmission_Value
        '
        Me.lblDateEmission_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblDateEmission_Value.BorderColor = System.Drawing.Color.Black
        Me.lblDateEmission_Value.CanGrow = False
        Me.lblDateEmission_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDateEmission_Value.ForeColor = System.Drawing.Color.Black
        Me.lblDateEmission_Value.Location = New System.Drawing.Point(142, 17)
        Me.lblDateEmission_Value.Name = "lblDateEmission_Value"
        Me.lblDateEmission_Value.Size = New System.Drawing.Size(520, 12)
        Me.lblDateEmission_Value.StylePriority.UseBackColor = False
        Me.lblDateEmission_Value.Text = "DATE"
        Me.lblDateEmission_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBic_Value
        '
        Me.lblBic_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblBic_Value.BorderColor = System.Drawing.Color.Black
        Me.lblBic_Value.CanGrow = False
        Me.lblBic_Value.CanShrink = True
        Me.lblBic_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblBic_Value.ForeColor = System.Drawing.Color.Black
        Me.lblBic_Value.Location = New System.Drawing.Point(142, 33)
        Me.lblBic_Value.Name = "lblBic_Value"
        Me.lblBic_Value.ProcessNullValues = DevExpress.XtraReports.UI.ValueSuppressType.SuppressAndShrink
        Me.lblBic_Value.Size = New System.Drawing.Size(520, 12)
        Me.lblBic_Value.StylePriority.UseBackColor = False
        Me.lblBic_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBanque
        '
        Me.lblBanque.BackColor = System.Drawing.Color.Transparent
        Me.lblBanque.BorderColor = System.Drawing.Color.Black
        Me.lblBanque.CanGrow = False
        Me.lblBanque.CanShrink = True
        Me.lblBanque.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblBanque.ForeColor = System.Drawing.Color.Black
        Me.lblBanque.Location = New System.Drawing.Point(4, 51)
        Me.lblBanque.Name = "lblBanque"
        Me.lblBanque.ProcessNullValues = DevExpress.XtraReports.UI.ValueSuppressType.SuppressAndShrink
        Me.lblBanque.Size = New System.Drawing.Size(117, 12)
        Me.lblBanque.StylePriority.UseBackColor = False
        Me.lblBanque.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBanque_Value
        '
        Me.lblBanque_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblBanque_Value.BorderColor = System.Drawing.Color.Black
        Me.lblBanque_Value.CanGrow = False
        Me.lblBanque_Value.CanShrink = True
        Me.lblBanque_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblBanque_Value.ForeColor = System.Drawing.Color.Black
        Me.lblBanque_Value.Location = New System.Drawing.Point(142, 51)
        Me.lblBanque_Value.Name = "lblBanque_Value"
        Me.lblBanque_Value.ProcessNullValues = DevExpress.XtraReports.UI.ValueSuppressType.SuppressAndShrink
        Me.lblBanque_Value.Size = New System.Drawing.Size(520, 12)
        Me.lblBanque_Value.StylePriority.UseBackColor = False
        Me.lblBanque_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'PageHeader
        '
        Me.PageHeader.BackColor = System.Drawing.Color.Transparent
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDate, Me.XrPageInfo1})
        Me.PageHeader.Height = 25
        Me.PageHeader.Name = "PageHeader"
        Me.PageHeader.StylePriority.UseBackColor = False
        '
        'lblDate
        '
        Me.lblDate.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lblDate.Location = New System.Drawing.Point(0, 0)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.lblDate.Size = New System.Drawing.Size(450, 17)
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
        Me.XrPageInfo1.Location = New System.Drawing.Point(450, 0)
        Me.XrPageInfo1.Name = "XrPageInfo1"
        Me.XrPageInfo1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrPageInfo1.Size = New System.Drawing.Size(216, 17)
        Me.XrPageInfo1.StylePriority.UseFont = False
        Me.XrPageInfo1.StylePriority.UseTextAlignment = False
        Me.XrPageInfo1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'PageFooter
        '
        Me.PageFooter.BackColor = System.Drawing.Color.Transparent
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text26})
        Me.PageFooter.Height = 42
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
        Me.Text26.Location = New System.Drawing.Point(0, 8)
        Me.Text26.Name = "Text26"
        Me.Text26.Size = New System.Drawing.Size(658, 15)
        Me.Text26.StylePriority.UseBackColor = False
        Me.Text26.Text = "TURBO Suite Entreprise v2"
        Me.Text26.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'DetailReport
        '
        Me.DetailReport.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailRemise})
        Me.DetailReport.Level = 0
        Me.DetailReport.Name = "DetailReport"
        '
        'DetailRemise
        '
        Me.DetailRemise.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.strorderID, Me.strEtape, Me.strDate, Me.strStatut, Me.strTypeOrdre})
        Me.DetailRemise.Height = 30
        Me.DetailRemise.KeepTogether = True
        Me.DetailRemise.Name = "DetailRemise"
        '
        'strorderID
        '
        Me.strorderID.BackColor = System.Drawing.Color.Transparent
        Me.strorderID.BorderColor = System.Drawing.Color.Black
        Me.strorderID.CanGrow = False
        Me.strorderID.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.strorderID.ForeColor = System.Drawing.Color.Black
        Me.strorderID.Location = New System.Drawing.Point(0, 0)
        Me.strorderID.Name = "strorderID"
        Me.strorderID.Size = New System.Drawing.Size(54, 17)
        Me.strorderID.StylePriority.UseBackColor = False
        Me.strorderID.StylePriority.UseFont = False
        Me.strorderID.StylePriority.UseTextAlignment = False
        Me.strorderID.Text = "-"
        Me.strorderID.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'strEtape
        '
        Me.strEtape.BackColor = System.Drawing.Color.Transparent
        Me.strEtape.BorderColor = System.Drawing.Color.Black
        Me.strEtape.CanGrow = False
        Me.strEtape.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.strEtape.ForeColor = System.Drawing.Color.Black
        Me.strEtape.Location = New System.Drawing.Point(50, 0)
        Me.strEtape.Name = "strEtape"
        Me.strEtape.Size = New System.Drawing.Size(175, 17)
        Me.strEtape.StylePriority.UseBackColor = False
        Me.strEtape.StylePriority.UseFont = False
        Me.strEtape.StylePriority.UseTextAlignment = False
        Me.strEtape.Text = "-"
        Me.strEtape.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'strDate
        '
        Me.strDate.BackColor = System.Drawing.Color.Transparent
        Me.strDate.BorderColor = System.Drawing.Color.Black
        Me.strDate.CanGrow = False
        Me.strDate.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.strDate.ForeColor = System.Drawing.Color.Black
        Me.strDate.Location = New System.Drawing.Point(550, 0)
        Me.strDate.Name = "strDate"
        Me.strDate.Size = New System.Drawing.Size(117, 17)
        Me.strDate.StylePriority.UseBackColor = False
        Me.strDate.StylePriority.UseFont = False
        Me.strDate.StylePriority.UseTextAlignment = False
        Me.strDate.Text = "-"
        Me.strDate.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'strStatut
        '
        Me.strStatut.BackColor = System.Drawing.Color.Transparent
        Me.strStatut.BorderColor = System.Drawing.Color.Black
        Me.strStatut.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.strStatut.ForeColor = System.Drawing.Color.Black
        Me.strStatut.Location = New System.Drawing.Point(375, 0)
        Me.strStatut.Multiline = True
        Me.strStatut.Name = "strStatut"
        Me.strStatut.Size = New System.Drawing.Size(175, 17)
        Me.strStatut.StylePriority.UseBackColor = False
        Me.strStatut.StylePriority.UseFont = False
        Me.strStatut.StylePriority.UseTextAlignment = False
        Me.strStatut.Text = "-"
        Me.strStatut.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'strTypeOrdre
        '
        Me.strTypeOrdre.BackColor = System.Drawing.Color.Transparent
        Me.strTypeOrdre.BorderColor = System.Drawing.Color.Black
        Me.strTypeOrdre.CanGrow = False
        Me.strTypeOrdre.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.strTypeOrdre.ForeColor = System.Drawing.Color.Black
        Me.strTypeOrdre.Location = New System.Drawing.Point(225, 0)
        Me.strTypeOrdre.Name = "strTypeOrdre"
        Me.strTypeOrdre.Size = New System.Drawing.Size(150, 17)
        Me.strTypeOrdre.StylePriority.UseBackColor = False
        Me.strTypeOrdre.StylePriority.UseFont = False
        Me.strTypeOrdre.StylePriority.UseTextAlignment = False
        Me.strTypeOrdre.Text = "-"
        Me.strTypeOrdre.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderInfos
        '
        Me.GroupHeaderInfos.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblFichierAnalyse, Me.lblBanque_Value, Me.lblBanque, Me.lblBic_Value, Me.lblDateEmission_Value, Me.lblDateEmission, Me.lblFichierAnalyse_Value, Me.lblBic})
        Me.GroupHeaderInfos.Height = 65
        Me.GroupHeaderInfos.Name = "GroupHeaderInfos"
        '
        'lblBic
        '
        Me.lblBic.BackColor = System.Drawing.Color.Transparent
        Me.lblBic.BorderColor = System.Drawing.Color.Black
        Me.lblBic.CanGrow = False
        Me.lblBic.CanShrink = True
        Me.lblBic.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblBic.ForeColor = System.Drawing.Color.Black
        Me.lblBic.Location = New System.Drawing.Point(4, 33)
        Me.lblBic.Name = "lblBic"
        Me.lblBic.ProcessNullValues = DevExpress.XtraReports.UI.ValueSuppressType.SuppressAndShrink
        Me.lblBic.Size = New System.Drawing.Size(117, 12)
        Me.lblBic.StylePriority.UseBackColor = False
        Me.lblBic.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeader
        '
        Me.GroupHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTitre})
        Me.GroupHeader.Height = 33
        Me.GroupHeader.Level = 1
        Me.GroupHeader.Name = "GroupHeader"
        Me.GroupHeader.RepeatEveryPage = True
        '
        'XR_REL_InfosComplementaires_HAC
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageHeader, Me.PageFooter, Me.DetailReport, Me.GroupHeaderInfos, Me.GroupHeader})
        Me.Margins = New System.Drawing.Printing.Margins(80, 80, 80, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "9.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents lblTitre As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblFichierAnalyse As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblFichierAnalyse_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDateEmission As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDateEmission_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBic_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBanque As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBanque_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents DetailReport As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailRemise As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents GroupHeaderInfos As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeader As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents Text26 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBic As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblOrderID As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lbletape As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lbldt As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblStatus As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents strorderID As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents strEtape As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents strDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents strStatut As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents strTypeOrdre As DevExpress.XtraReports.UI.XRLabel
End Class
