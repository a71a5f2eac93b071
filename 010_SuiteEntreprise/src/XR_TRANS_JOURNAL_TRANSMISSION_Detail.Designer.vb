<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_TRANS_JOURNAL_TRANSMISSION_Detail
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le concepteur de XtraReport
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur de XtraReport
    'Elle peut être modifiée à l'aide du Concepteur de XtraReport.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.lblDateAction = New DevExpress.XtraReports.UI.XRLabel
        Me.lblProfil = New DevExpress.XtraReports.UI.XRLabel
        Me.lblLibelleAction = New DevExpress.XtraReports.UI.XRLabel
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.Text1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDateAction_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderTitles = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.lblAction = New DevExpress.XtraReports.UI.XRLabel
        Me.lblProfil_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblLibelleAction_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblAction_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.XrCrossBandBoxRemise = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblPosteUtilise = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblModuleConcerne = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDetails = New DevExpress.XtraReports.UI.XRLabel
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
        Me.lblDateAction.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDateAction.ForeColor = System.Drawing.Color.Black
        Me.lblDateAction.Location = New System.Drawing.Point(8, 8)
        Me.lblDateAction.Name = "lblDateAction"
        Me.lblDateAction.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.lblDateAction.Size = New System.Drawing.Size(50, 17)
        Me.lblDateAction.StylePriority.UseBackColor = False
        Me.lblDateAction.StylePriority.UseFont = False
        Me.lblDateAction.StylePriority.UsePadding = False
        Me.lblDateAction.StylePriority.UseTextAlignment = False
        Me.lblDateAction.Text = "Date :"
        Me.lblDateAction.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblProfil
        '
        Me.lblProfil.BackColor = System.Drawing.Color.Transparent
        Me.lblProfil.BorderColor = System.Drawing.Color.Black
        Me.lblProfil.CanGrow = False
        Me.lblProfil.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblProfil.ForeColor = System.Drawing.Color.Black
        Me.lblProfil.Location = New System.Drawing.Point(8, 33)
        Me.lblProfil.Name = "lblProfil"
        Me.lblProfil.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.lblProfil.Size = New System.Drawing.Size(50, 17)
        Me.lblProfil.StylePriority.UseBackColor = False
        Me.lblProfil.StylePriority.UseFont = False
        Me.lblProfil.StylePriority.UsePadding = False
        Me.lblProfil.StylePriority.UseTextAlignment = False
        Me.lblProfil.Text = "Profil :"
        Me.lblProfil.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblLibelleAction
        '
        Me.lblLibelleAction.BackColor = System.Drawing.Color.Transparent
        Me.lblLibelleAction.BorderColor = System.Drawing.Color.Black
        Me.lblLibelleAction.CanGrow = False
        Me.lblLibelleAction.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblLibelleAction.ForeColor = System.Drawing.Color.Black
        Me.lblLibelleAction.Location = New System.Drawing.Point(8, 133)
        Me.lblLibelleAction.Name = "lblLibelleAction"
        Me.lblLibelleAction.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.lblLibelleAction.Size = New System.Drawing.Size(50, 17)
        Me.lblLibelleAction.StylePriority.UseBackColor = False
        Me.lblLibelleAction.StylePriority.UseFont = False
        Me.lblLibelleAction.StylePriority.UsePadding = False
        Me.lblLibelleAction.StylePriority.UseTextAlignment = False
        Me.lblLibelleAction.Text = "Libellé :"
        Me.lblLibelleAction.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        Me.Text1.Text = "Détail de l'action effectuée"
        Me.Text1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblDateAction_Value
        '
        Me.lblDateAction_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblDateAction_Value.BorderColor = System.Drawing.Color.Black
        Me.lblDateAction_Value.CanGrow = False
        Me.lblDateAction_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDateAction_Value.ForeColor = System.Drawing.Color.Black
        Me.lblDateAction_Value.Location = New System.Drawing.Point(117, 8)
        Me.lblDateAction_Value.Name = "lblDateAction_Value"
        Me.lblDateAction_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.lblDateAction_Value.Size = New System.Drawing.Size(567, 17)
        Me.lblDateAction_Value.StylePriority.UseBackColor = False
        Me.lblDateAction_Value.StylePriority.UseFont = False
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
        Me.GroupHeaderTitles.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblProfil, Me.lblDateAction, Me.lblLibelleAction, Me.lblAction, Me.lblDateAction_Value, Me.lblProfil_Value, Me.lblLibelleAction_Value, Me.lblAction_Value, Me.XrLabel2, Me.lblPosteUtilise, Me.XrLabel3, Me.lblModuleConcerne, Me.XrLabel4, Me.lblDetails})
        Me.GroupHeaderTitles.Height = 432
        Me.GroupHeaderTitles.Name = "GroupHeaderTitles"
        '
        'lblAction
        '
        Me.lblAction.BackColor = System.Drawing.Color.Transparent
        Me.lblAction.BorderColor = System.Drawing.Color.Black
        Me.lblAction.CanGrow = False
        Me.lblAction.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblAction.ForeColor = System.Drawing.Color.Black
        Me.lblAction.Location = New System.Drawing.Point(8, 108)
        Me.lblAction.Name = "lblAction"
        Me.lblAction.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.lblAction.Size = New System.Drawing.Size(50, 17)
        Me.lblAction.StylePriority.UseBackColor = False
        Me.lblAction.StylePriority.UseFont = False
        Me.lblAction.StylePriority.UsePadding = False
        Me.lblAction.StylePriority.UseTextAlignment = False
        Me.lblAction.Text = "Action :"
        Me.lblAction.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblProfil_Value
        '
        Me.lblProfil_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblProfil_Value.BorderColor = System.Drawing.Color.Black
        Me.lblProfil_Value.CanGrow = False
        Me.lblProfil_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblProfil_Value.ForeColor = System.Drawing.Color.Black
        Me.lblProfil_Value.Location = New System.Drawing.Point(117, 33)
        Me.lblProfil_Value.Name = "lblProfil_Value"
        Me.lblProfil_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.lblProfil_Value.Size = New System.Drawing.Size(567, 17)
        Me.lblProfil_Value.StylePriority.UseBackColor = False
        Me.lblProfil_Value.StylePriority.UseFont = False
        Me.lblProfil_Value.StylePriority.UsePadding = False
        Me.lblProfil_Value.StylePriority.UseTextAlignment = False
        Me.lblProfil_Value.Text = "Profil"
        Me.lblProfil_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblLibelleAction_Value
        '
        Me.lblLibelleAction_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblLibelleAction_Value.BorderColor = System.Drawing.Color.Black
        Me.lblLibelleAction_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblLibelleAction_Value.ForeColor = System.Drawing.Color.Black
        Me.lblLibelleAction_Value.Location = New System.Drawing.Point(117, 133)
        Me.lblLibelleAction_Value.Multiline = True
        Me.lblLibelleAction_Value.Name = "lblLibelleAction_Value"
        Me.lblLibelleAction_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.lblLibelleAction_Value.Size = New System.Drawing.Size(567, 17)
        Me.lblLibelleAction_Value.StylePriority.UseBackColor = False
        Me.lblLibelleAction_Value.StylePriority.UseFont = False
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
        Me.lblAction_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblAction_Value.ForeColor = System.Drawing.Color.Black
        Me.lblAction_Value.Location = New System.Drawing.Point(117, 108)
        Me.lblAction_Value.Name = "lblAction_Value"
        Me.lblAction_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.lblAction_Value.Size = New System.Drawing.Size(567, 17)
        Me.lblAction_Value.StylePriority.UseBackColor = False
        Me.lblAction_Value.StylePriority.UseFont = False
        Me.lblAction_Value.StylePriority.UsePadding = False
        Me.lblAction_Value.StylePriority.UseTextAlignment = False
        Me.lblAction_Value.Text = "Action"
        Me.lblAction_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrCrossBandBoxRemise
        '
        Me.XrCrossBandBoxRemise.AnchorVertical = CType((DevExpress.XtraReports.UI.VerticalAnchorStyles.Top Or DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom), DevExpress.XtraReports.UI.VerticalAnchorStyles)
        Me.XrCrossBandBoxRemise.BorderWidth = 1
        Me.XrCrossBandBoxRemise.EndBand = Nothing
        Me.XrCrossBandBoxRemise.EndPoint = New System.Drawing.Point(8, 2)
        Me.XrCrossBandBoxRemise.Name = "XrCrossBandBoxRemise"
        Me.XrCrossBandBoxRemise.StartBand = Me.PageHeader
        Me.XrCrossBandBoxRemise.StartPoint = New System.Drawing.Point(8, 0)
        Me.XrCrossBandBoxRemise.Width = 675
        '
        'XrLabel2
        '
        Me.XrLabel2.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel2.BorderColor = System.Drawing.Color.Black
        Me.XrLabel2.CanGrow = False
        Me.XrLabel2.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel2.ForeColor = System.Drawing.Color.Black
        Me.XrLabel2.Location = New System.Drawing.Point(8, 58)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.XrLabel2.Size = New System.Drawing.Size(100, 17)
        Me.XrLabel2.StylePriority.UseBackColor = False
        Me.XrLabel2.StylePriority.UseFont = False
        Me.XrLabel2.StylePriority.UsePadding = False
        Me.XrLabel2.StylePriority.UseTextAlignment = False
        Me.XrLabel2.Text = "Poste utilisé :"
        Me.XrLabel2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblPosteUtilise
        '
        Me.lblPosteUtilise.BackColor = System.Drawing.Color.Transparent
        Me.lblPosteUtilise.BorderColor = System.Drawing.Color.Black
        Me.lblPosteUtilise.CanGrow = False
        Me.lblPosteUtilise.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblPosteUtilise.ForeColor = System.Drawing.Color.Black
        Me.lblPosteUtilise.Location = New System.Drawing.Point(117, 58)
        Me.lblPosteUtilise.Name = "lblPosteUtilise"
        Me.lblPosteUtilise.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.lblPosteUtilise.Size = New System.Drawing.Size(567, 17)
        Me.lblPosteUtilise.StylePriority.UseBackColor = False
        Me.lblPosteUtilise.StylePriority.UseFont = False
        Me.lblPosteUtilise.StylePriority.UsePadding = False
        Me.lblPosteUtilise.StylePriority.UseTextAlignment = False
        Me.lblPosteUtilise.Text = "Poste"
        Me.lblPosteUtilise.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel3
        '
        Me.XrLabel3.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel3.BorderColor = System.Drawing.Color.Black
        Me.XrLabel3.CanGrow = False
        Me.XrLabel3.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel3.ForeColor = System.Drawing.Color.Black
        Me.XrLabel3.Location = New System.Drawing.Point(8, 83)
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.XrLabel3.Size = New System.Drawing.Size(100, 17)
        Me.XrLabel3.StylePriority.UseBackColor = False
        Me.XrLabel3.StylePriority.UseFont = False
        Me.XrLabel3.StylePriority.UsePadding = False
        Me.XrLabel3.StylePriority.UseTextAlignment = False
        Me.XrLabel3.Text = "Module concerné :"
        Me.XrLabel3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblModuleConcerne
        '
        Me.lblModuleConcerne.BackColor = System.Drawing.Color.Transparent
        Me.lblModuleConcerne.BorderColor = System.Drawing.Color.Black
        Me.lblModuleConcerne.CanGrow = False
        Me.lblModuleConcerne.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblModuleConcerne.ForeColor = System.Drawing.Color.Black
        Me.lblModuleConcerne.Location = New System.Drawing.Point(117, 83)
        Me.lblModuleConcerne.Name = "lblModuleConcerne"
        Me.lblModuleConcerne.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.lblModuleConcerne.Size = New System.Drawing.Size(567, 17)
        Me.lblModuleConcerne.StylePriority.UseBackColor = False
        Me.lblModuleConcerne.StylePriority.UseFont = False
        Me.lblModuleConcerne.StylePriority.UsePadding = False
        Me.lblModuleConcerne.StylePriority.UseTextAlignment = False
        Me.lblModuleConcerne.Text = "Module concerne :"
        Me.lblModuleConcerne.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel4
        '
        Me.XrLabel4.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel4.BorderColor = System.Drawing.Color.Black
        Me.XrLabel4.CanGrow = False
        Me.XrLabel4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel4.ForeColor = System.Drawing.Color.Black
        Me.XrLabel4.Location = New System.Drawing.Point(8, 174)
        Me.XrLabel4.Name = "XrLabel4"
        Me.XrLabel4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.XrLabel4.Size = New System.Drawing.Size(50, 17)
        Me.XrLabel4.StylePriority.UseBackColor = False
        Me.XrLabel4.StylePriority.UseFont = False
        Me.XrLabel4.StylePriority.UsePadding = False
        Me.XrLabel4.StylePriority.UseTextAlignment = False
        Me.XrLabel4.Text = "Détails :"
        Me.XrLabel4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDetails
        '
        Me.lblDetails.BackColor = System.Drawing.Color.Transparent
        Me.lblDetails.BorderColor = System.Drawing.Color.Black
        Me.lblDetails.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDetails.ForeColor = System.Drawing.Color.Black
        Me.lblDetails.Location = New System.Drawing.Point(8, 192)
        Me.lblDetails.Multiline = True
        Me.lblDetails.Name = "lblDetails"
        Me.lblDetails.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.lblDetails.Size = New System.Drawing.Size(675, 233)
        Me.lblDetails.StylePriority.UseBackColor = False
        Me.lblDetails.StylePriority.UseFont = False
        Me.lblDetails.StylePriority.UsePadding = False
        Me.lblDetails.StylePriority.UseTextAlignment = False
        Me.lblDetails.Text = "Libellé"
        Me.lblDetails.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XR_TRANS_JOURNAL_TRANSMISSION_Detail
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageHeader, Me.PageFooter, Me.GroupHeaderTitles})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBoxRemise})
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
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents Text1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents GroupHeaderTitles As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblAction As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblProfil_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblLibelleAction_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblAction_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrCrossBandBoxRemise As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPosteUtilise As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblModuleConcerne As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDetails As DevExpress.XtraReports.UI.XRLabel

End Class
