<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_REL_RapproEffectues
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the DevExpress.XtraReports for Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the DevExpress.XtraReports for Windows Form Designer
    'It can be modified using the DevExpress.XtraReports for Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.GroupHeaderEntetes = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.lblLibelle = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblMontant = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblNumPiece = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel7 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel10 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel11 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLine1 = New DevExpress.XtraReports.UI.XRLine()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.lblTitle_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox()
        Me.DetailReport = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.Details = New DevExpress.XtraReports.UI.DetailBand()
        Me.lblLibelleRefPrev_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDateValeurPrev_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblMontantPrev_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblMontantRel_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDateValeurRel_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblNumPieceRel_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblLibelleRefRel_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLine2 = New DevExpress.XtraReports.UI.XRLine()
        Me.lblNumPiecePrev_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailReportCompte = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.DetailCompte = New DevExpress.XtraReports.UI.DetailBand()
        Me.lblCompte = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblCompte_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrCrossBandBox2 = New DevExpress.XtraReports.UI.XRCrossBandBox()
        Me.DetailReportFooter = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.DetailFooter = New DevExpress.XtraReports.UI.DetailBand()
        Me.lblCompteRenduParCompte_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.lblCompteRendu = New DevExpress.XtraReports.UI.XRLabel()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.BackColor = System.Drawing.Color.Transparent
        Me.Detail.Height = 0
        Me.Detail.Name = "Detail"
        Me.Detail.StylePriority.UseBackColor = False
        '
        'GroupHeaderEntetes
        '
        Me.GroupHeaderEntetes.BackColor = System.Drawing.Color.Transparent
        Me.GroupHeaderEntetes.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblLibelle, Me.XrLabel2, Me.lblMontant, Me.lblNumPiece, Me.XrLabel1, Me.XrLabel4, Me.XrLabel6, Me.XrLabel7, Me.XrLabel10, Me.XrLabel11, Me.XrLine1})
        Me.GroupHeaderEntetes.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("SOC_CODE", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeaderEntetes.Height = 81
        Me.GroupHeaderEntetes.Name = "GroupHeaderEntetes"
        Me.GroupHeaderEntetes.RepeatEveryPage = True
        Me.GroupHeaderEntetes.StylePriority.UseBackColor = False
        '
        'lblLibelle
        '
        Me.lblLibelle.BackColor = System.Drawing.Color.Transparent
        Me.lblLibelle.BorderColor = System.Drawing.Color.Black
        Me.lblLibelle.CanGrow = False
        Me.lblLibelle.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblLibelle.ForeColor = System.Drawing.Color.Black
        Me.lblLibelle.Location = New System.Drawing.Point(458, 42)
        Me.lblLibelle.Name = "lblLibelle"
        Me.lblLibelle.Size = New System.Drawing.Size(142, 17)
        Me.lblLibelle.StylePriority.UseBackColor = False
        Me.lblLibelle.Text = "Libellé / Référence"
        Me.lblLibelle.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel2
        '
        Me.XrLabel2.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel2.BorderColor = System.Drawing.Color.Black
        Me.XrLabel2.CanGrow = False
        Me.XrLabel2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel2.ForeColor = System.Drawing.Color.Black
        Me.XrLabel2.Location = New System.Drawing.Point(400, 42)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.Size = New System.Drawing.Size(50, 17)
        Me.XrLabel2.StylePriority.UseBackColor = False
        Me.XrLabel2.Text = "Date Val."
        Me.XrLabel2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblMontant
        '
        Me.lblMontant.BackColor = System.Drawing.Color.Transparent
        Me.lblMontant.BorderColor = System.Drawing.Color.Black
        Me.lblMontant.CanGrow = False
        Me.lblMontant.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblMontant.ForeColor = System.Drawing.Color.Black
        Me.lblMontant.Location = New System.Drawing.Point(675, 42)
        Me.lblMontant.Name = "lblMontant"
        Me.lblMontant.Size = New System.Drawing.Size(100, 17)
        Me.lblMontant.StylePriority.UseBackColor = False
        Me.lblMontant.StylePriority.UseTextAlignment = False
        Me.lblMontant.Text = "Montant"
        Me.lblMontant.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblNumPiece
        '
        Me.lblNumPiece.BackColor = System.Drawing.Color.Transparent
        Me.lblNumPiece.BorderColor = System.Drawing.Color.Black
        Me.lblNumPiece.CanGrow = False
        Me.lblNumPiece.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblNumPiece.ForeColor = System.Drawing.Color.Black
        Me.lblNumPiece.Location = New System.Drawing.Point(608, 42)
        Me.lblNumPiece.Name = "lblNumPiece"
        Me.lblNumPiece.Size = New System.Drawing.Size(58, 17)
        Me.lblNumPiece.StylePriority.UseBackColor = False
        Me.lblNumPiece.Text = "Num. Pièce"
        Me.lblNumPiece.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel1
        '
        Me.XrLabel1.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel1.BorderColor = System.Drawing.Color.Black
        Me.XrLabel1.CanGrow = False
        Me.XrLabel1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel1.ForeColor = System.Drawing.Color.Black
        Me.XrLabel1.Location = New System.Drawing.Point(400, 17)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Size = New System.Drawing.Size(367, 17)
        Me.XrLabel1.StylePriority.UseBackColor = False
        Me.XrLabel1.StylePriority.UseFont = False
        Me.XrLabel1.Text = "Écritures prévisionnelles"
        Me.XrLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel4
        '
        Me.XrLabel4.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel4.BorderColor = System.Drawing.Color.Black
        Me.XrLabel4.CanGrow = False
        Me.XrLabel4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel4.ForeColor = System.Drawing.Color.Black
        Me.XrLabel4.Location = New System.Drawing.Point(8, 17)
        Me.XrLabel4.Name = "XrLabel4"
        Me.XrLabel4.Size = New System.Drawing.Size(367, 17)
        Me.XrLabel4.StylePriority.UseBackColor = False
        Me.XrLabel4.StylePriority.UseFont = False
        Me.XrLabel4.Text = "Écritures réalisées"
        Me.XrLabel4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel6
        '
        Me.XrLabel6.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel6.BorderColor = System.Drawing.Color.Black
        Me.XrLabel6.CanGrow = False
        Me.XrLabel6.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel6.ForeColor = System.Drawing.Color.Black
        Me.XrLabel6.Location = New System.Drawing.Point(217, 42)
        Me.XrLabel6.Name = "XrLabel6"
        Me.XrLabel6.Size = New System.Drawing.Size(58, 17)
        Me.XrLabel6.StylePriority.UseBackColor = False
        Me.XrLabel6.Text = "Num. Pièce"
        Me.XrLabel6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel7
        '
        Me.XrLabel7.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel7.BorderColor = System.Drawing.Color.Black
        Me.XrLabel7.CanGrow = False
        Me.XrLabel7.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel7.ForeColor = System.Drawing.Color.Black
        Me.XrLabel7.Location = New System.Drawing.Point(283, 42)
        Me.XrLabel7.Name = "XrLabel7"
        Me.XrLabel7.Size = New System.Drawing.Size(100, 17)
        Me.XrLabel7.StylePriority.UseBackColor = False
        Me.XrLabel7.StylePriority.UseTextAlignment = False
        Me.XrLabel7.Text = "Montant"
        Me.XrLabel7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel10
        '
        Me.XrLabel10.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel10.BorderColor = System.Drawing.Color.Black
        Me.XrLabel10.CanGrow = False
        Me.XrLabel10.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel10.ForeColor = System.Drawing.Color.Black
        Me.XrLabel10.Location = New System.Drawing.Point(8, 42)
        Me.XrLabel10.Name = "XrLabel10"
        Me.XrLabel10.Size = New System.Drawing.Size(50, 17)
        Me.XrLabel10.StylePriority.UseBackColor = False
        Me.XrLabel10.Text = "Date Val."
        Me.XrLabel10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel11
        '
        Me.XrLabel11.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel11.BorderColor = System.Drawing.Color.Black
        Me.XrLabel11.CanGrow = False
        Me.XrLabel11.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel11.ForeColor = System.Drawing.Color.Black
        Me.XrLabel11.Location = New System.Drawing.Point(67, 42)
        Me.XrLabel11.Name = "XrLabel11"
        Me.XrLabel11.Size = New System.Drawing.Size(142, 17)
        Me.XrLabel11.StylePriority.UseBackColor = False
        Me.XrLabel11.Text = "Libellé / Référence"
        Me.XrLabel11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLine1
        '
        Me.XrLine1.LineDirection = DevExpress.XtraReports.UI.LineDirection.Slant
        Me.XrLine1.Location = New System.Drawing.Point(392, 9)
        Me.XrLine1.Name = "XrLine1"
        Me.XrLine1.Size = New System.Drawing.Size(2, 56)
        '
        'PageHeader
        '
        Me.PageHeader.BackColor = System.Drawing.Color.Transparent
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTitle_Value, Me.lblDate, Me.XrPageInfo1})
        Me.PageHeader.Height = 56
        Me.PageHeader.Name = "PageHeader"
        Me.PageHeader.StylePriority.UseBackColor = False
        '
        'lblTitle_Value
        '
        Me.lblTitle_Value.BackColor = System.Drawing.Color.LightGray
        Me.lblTitle_Value.BorderColor = System.Drawing.Color.Black
        Me.lblTitle_Value.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.lblTitle_Value.CanGrow = False
        Me.lblTitle_Value.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitle_Value.ForeColor = System.Drawing.Color.Black
        Me.lblTitle_Value.Location = New System.Drawing.Point(0, 25)
        Me.lblTitle_Value.Name = "lblTitle_Value"
        Me.lblTitle_Value.Size = New System.Drawing.Size(783, 25)
        Me.lblTitle_Value.StylePriority.UseBackColor = False
        Me.lblTitle_Value.StylePriority.UseBorders = False
        Me.lblTitle_Value.Text = "Liste des ecritures prévisionnelles rapprochées"
        Me.lblTitle_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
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
        Me.XrPageInfo1.Location = New System.Drawing.Point(450, 0)
        Me.XrPageInfo1.Name = "XrPageInfo1"
        Me.XrPageInfo1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrPageInfo1.Size = New System.Drawing.Size(333, 17)
        Me.XrPageInfo1.StylePriority.UseFont = False
        Me.XrPageInfo1.StylePriority.UseTextAlignment = False
        Me.XrPageInfo1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'PageFooter
        '
        Me.PageFooter.BackColor = System.Drawing.Color.Transparent
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel3})
        Me.PageFooter.Height = 30
        Me.PageFooter.Name = "PageFooter"
        Me.PageFooter.StylePriority.UseBackColor = False
        '
        'XrLabel3
        '
        Me.XrLabel3.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel3.BorderColor = System.Drawing.Color.Black
        Me.XrLabel3.CanGrow = False
        Me.XrLabel3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel3.ForeColor = System.Drawing.Color.Black
        Me.XrLabel3.Location = New System.Drawing.Point(0, 17)
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.Size = New System.Drawing.Size(783, 12)
        Me.XrLabel3.StylePriority.UseBackColor = False
        Me.XrLabel3.Text = "TURBO Suite Entreprise v2"
        Me.XrLabel3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'GroupFooter
        '
        Me.GroupFooter.Height = 9
        Me.GroupFooter.Name = "GroupFooter"
        Me.GroupFooter.RepeatEveryPage = True
        '
        'XrCrossBandBox1
        '
        Me.XrCrossBandBox1.AnchorVertical = CType((DevExpress.XtraReports.UI.VerticalAnchorStyles.Top Or DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom), DevExpress.XtraReports.UI.VerticalAnchorStyles)
        Me.XrCrossBandBox1.BorderWidth = 1
        Me.XrCrossBandBox1.EndBand = Me.GroupFooter
        Me.XrCrossBandBox1.EndPoint = New System.Drawing.Point(0, 6)
        Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
        Me.XrCrossBandBox1.StartBand = Me.GroupHeaderEntetes
        Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(0, 75)
        Me.XrCrossBandBox1.Width = 783
        '
        'DetailReport
        '
        Me.DetailReport.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Details})
        Me.DetailReport.Level = 1
        Me.DetailReport.Name = "DetailReport"
        '
        'Details
        '
        Me.Details.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblLibelleRefPrev_Value, Me.lblDateValeurPrev_Value, Me.lblMontantPrev_Value, Me.lblMontantRel_Value, Me.lblDateValeurRel_Value, Me.lblNumPieceRel_Value, Me.lblLibelleRefRel_Value, Me.XrLine2, Me.lblNumPiecePrev_Value})
        Me.Details.Height = 23
        Me.Details.KeepTogether = True
        Me.Details.Name = "Details"
        '
        'lblLibelleRefPrev_Value
        '
        Me.lblLibelleRefPrev_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblLibelleRefPrev_Value.BorderColor = System.Drawing.Color.Black
        Me.lblLibelleRefPrev_Value.CanGrow = False
        Me.lblLibelleRefPrev_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblLibelleRefPrev_Value.ForeColor = System.Drawing.Color.Black
        Me.lblLibelleRefPrev_Value.Location = New System.Drawing.Point(458, 0)
        Me.lblLibelleRefPrev_Value.Name = "lblLibelleRefPrev_Value"
        Me.lblLibelleRefPrev_Value.Size = New System.Drawing.Size(142, 17)
        Me.lblLibelleRefPrev_Value.StylePriority.UseBackColor = False
        Me.lblLibelleRefPrev_Value.Text = "Libellé"
        Me.lblLibelleRefPrev_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDateValeurPrev_Value
        '
        Me.lblDateValeurPrev_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblDateValeurPrev_Value.BorderColor = System.Drawing.Color.Black
        Me.lblDateValeurPrev_Value.CanGrow = False
        Me.lblDateValeurPrev_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDateValeurPrev_Value.ForeColor = System.Drawing.Color.Black
        Me.lblDateValeurPrev_Value.Location = New System.Drawing.Point(400, 0)
        Me.lblDateValeurPrev_Value.Name = "lblDateValeurPrev_Value"
        Me.lblDateValeurPrev_Value.Size = New System.Drawing.Size(50, 17)
        Me.lblDateValeurPrev_Value.StylePriority.UseBackColor = False
        Me.lblDateValeurPrev_Value.Text = "Date Val."
        Me.lblDateValeurPrev_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblMontantPrev_Value
        '
        Me.lblMontantPrev_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblMontantPrev_Value.BorderColor = System.Drawing.Color.Black
        Me.lblMontantPrev_Value.CanGrow = False
        Me.lblMontantPrev_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblMontantPrev_Value.ForeColor = System.Drawing.Color.Black
        Me.lblMontantPrev_Value.Location = New System.Drawing.Point(675, 0)
        Me.lblMontantPrev_Value.Name = "lblMontantPrev_Value"
        Me.lblMontantPrev_Value.Size = New System.Drawing.Size(100, 17)
        Me.lblMontantPrev_Value.StylePriority.UseBackColor = False
        Me.lblMontantPrev_Value.StylePriority.UseTextAlignment = False
        Me.lblMontantPrev_Value.Text = "Montant"
        Me.lblMontantPrev_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblMontantRel_Value
        '
        Me.lblMontantRel_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblMontantRel_Value.BorderColor = System.Drawing.Color.Black
        Me.lblMontantRel_Value.CanGrow = False
        Me.lblMontantRel_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblMontantRel_Value.ForeColor = System.Drawing.Color.Black
        Me.lblMontantRel_Value.Location = New System.Drawing.Point(283, 0)
        Me.lblMontantRel_Value.Name = "lblMontantRel_Value"
        Me.lblMontantRel_Value.Size = New System.Drawing.Size(100, 17)
        Me.lblMontantRel_Value.StylePriority.UseBackColor = False
        Me.lblMontantRel_Value.StylePriority.UseTextAlignment = False
        Me.lblMontantRel_Value.Text = "Montant"
        Me.lblMontantRel_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblDateValeurRel_Value
        '
        Me.lblDateValeurRel_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblDateValeurRel_Value.BorderColor = System.Drawing.Color.Black
        Me.lblDateValeurRel_Value.CanGrow = False
        Me.lblDateValeurRel_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDateValeurRel_Value.ForeColor = System.Drawing.Color.Black
        Me.lblDateValeurRel_Value.Location = New System.Drawing.Point(8, 0)
        Me.lblDateValeurRel_Value.Name = "lblDateValeurRel_Value"
        Me.lblDateValeurRel_Value.Size = New System.Drawing.Size(50, 17)
        Me.lblDateValeurRel_Value.StylePriority.UseBackColor = False
        Me.lblDateValeurRel_Value.Text = "Date Val."
        Me.lblDateValeurRel_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblNumPieceRel_Value
        '
        Me.lblNumPieceRel_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblNumPieceRel_Value.BorderColor = System.Drawing.Color.Black
        Me.lblNumPieceRel_Value.CanGrow = False
        Me.lblNumPieceRel_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblNumPieceRel_Value.ForeColor = System.Drawing.Color.Black
        Me.lblNumPieceRel_Value.Location = New System.Drawing.Point(217, 0)
        Me.lblNumPieceRel_Value.Name = "lblNumPieceRel_Value"
        Me.lblNumPieceRel_Value.Size = New System.Drawing.Size(58, 17)
        Me.lblNumPieceRel_Value.StylePriority.UseBackColor = False
        Me.lblNumPieceRel_Value.Text = "Numéro de pièce"
        Me.lblNumPieceRel_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblLibelleRefRel_Value
        '
        Me.lblLibelleRefRel_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblLibelleRefRel_Value.BorderColor = System.Drawing.Color.Black
        Me.lblLibelleRefRel_Value.CanGrow = False
        Me.lblLibelleRefRel_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblLibelleRefRel_Value.ForeColor = System.Drawing.Color.Black
        Me.lblLibelleRefRel_Value.Location = New System.Drawing.Point(67, 0)
        Me.lblLibelleRefRel_Value.Name = "lblLibelleRefRel_Value"
        Me.lblLibelleRefRel_Value.Size = New System.Drawing.Size(142, 17)
        Me.lblLibelleRefRel_Value.StylePriority.UseBackColor = False
        Me.lblLibelleRefRel_Value.Text = "Libellé"
        Me.lblLibelleRefRel_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLine2
        '
        Me.XrLine2.LineDirection = DevExpress.XtraReports.UI.LineDirection.Slant
        Me.XrLine2.Location = New System.Drawing.Point(392, 0)
        Me.XrLine2.Name = "XrLine2"
        Me.XrLine2.Size = New System.Drawing.Size(2, 23)
        '
        'lblNumPiecePrev_Value
        '
        Me.lblNumPiecePrev_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblNumPiecePrev_Value.BorderColor = System.Drawing.Color.Black
        Me.lblNumPiecePrev_Value.CanGrow = False
        Me.lblNumPiecePrev_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblNumPiecePrev_Value.ForeColor = System.Drawing.Color.Black
        Me.lblNumPiecePrev_Value.Location = New System.Drawing.Point(608, 0)
        Me.lblNumPiecePrev_Value.Name = "lblNumPiecePrev_Value"
        Me.lblNumPiecePrev_Value.Size = New System.Drawing.Size(58, 17)
        Me.lblNumPiecePrev_Value.StylePriority.UseBackColor = False
        Me.lblNumPiecePrev_Value.Text = "Num. Pièce"
        Me.lblNumPiecePrev_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'DetailReportCompte
        '
        Me.DetailReportCompte.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailCompte})
        Me.DetailReportCompte.Level = 0
        Me.DetailReportCompte.Name = "DetailReportCompte"
        '
        'DetailCompte
        '
        Me.DetailCompte.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblCompte, Me.lblCompte_Value})
        Me.DetailCompte.Height = 21
        Me.DetailCompte.Name = "DetailCompte"
        '
        'lblCompte
        '
        Me.lblCompte.BackColor = System.Drawing.Color.Transparent
        Me.lblCompte.BorderColor = System.Drawing.Color.Black
        Me.lblCompte.CanGrow = False
        Me.lblCompte.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.lblCompte.ForeColor = System.Drawing.Color.Black
        Me.lblCompte.Location = New System.Drawing.Point(8, 0)
        Me.lblCompte.Name = "lblCompte"
        Me.lblCompte.Size = New System.Drawing.Size(50, 17)
        Me.lblCompte.StylePriority.UseBackColor = False
        Me.lblCompte.StylePriority.UseFont = False
        Me.lblCompte.Text = "Compte :"
        Me.lblCompte.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCompte_Value
        '
        Me.lblCompte_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblCompte_Value.BorderColor = System.Drawing.Color.Black
        Me.lblCompte_Value.CanGrow = False
        Me.lblCompte_Value.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.lblCompte_Value.ForeColor = System.Drawing.Color.Black
        Me.lblCompte_Value.Location = New System.Drawing.Point(58, 0)
        Me.lblCompte_Value.Name = "lblCompte_Value"
        Me.lblCompte_Value.Size = New System.Drawing.Size(717, 17)
        Me.lblCompte_Value.StylePriority.UseBackColor = False
        Me.lblCompte_Value.StylePriority.UseFont = False
        Me.lblCompte_Value.Text = "COMPTE"
        Me.lblCompte_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrCrossBandBox2
        '
        Me.XrCrossBandBox2.AnchorVertical = CType((DevExpress.XtraReports.UI.VerticalAnchorStyles.Top Or DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom), DevExpress.XtraReports.UI.VerticalAnchorStyles)
        Me.XrCrossBandBox2.BorderWidth = 1
        Me.XrCrossBandBox2.EndBand = Me.GroupHeaderEntetes
        Me.XrCrossBandBox2.EndPoint = New System.Drawing.Point(0, 67)
        Me.XrCrossBandBox2.Name = "XrCrossBandBox2"
        Me.XrCrossBandBox2.StartBand = Me.GroupHeaderEntetes
        Me.XrCrossBandBox2.StartPoint = New System.Drawing.Point(0, 8)
        Me.XrCrossBandBox2.Width = 783
        '
        'DetailReportFooter
        '
        Me.DetailReportFooter.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailFooter})
        Me.DetailReportFooter.Level = 2
        Me.DetailReportFooter.Name = "DetailReportFooter"
        '
        'DetailFooter
        '
        Me.DetailFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblCompteRenduParCompte_Value})
        Me.DetailFooter.Height = 25
        Me.DetailFooter.Name = "DetailFooter"
        '
        'lblCompteRenduParCompte_Value
        '
        Me.lblCompteRenduParCompte_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblCompteRenduParCompte_Value.BorderColor = System.Drawing.Color.Black
        Me.lblCompteRenduParCompte_Value.CanGrow = False
        Me.lblCompteRenduParCompte_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblCompteRenduParCompte_Value.ForeColor = System.Drawing.Color.Black
        Me.lblCompteRenduParCompte_Value.Location = New System.Drawing.Point(8, 0)
        Me.lblCompteRenduParCompte_Value.Name = "lblCompteRenduParCompte_Value"
        Me.lblCompteRenduParCompte_Value.Size = New System.Drawing.Size(767, 17)
        Me.lblCompteRenduParCompte_Value.StylePriority.UseBackColor = False
        Me.lblCompteRenduParCompte_Value.StylePriority.UseTextAlignment = False
        Me.lblCompteRenduParCompte_Value.Text = "0 opérations sur les écritures prévisionnelles pour ce compte"
        Me.lblCompteRenduParCompte_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'ReportFooter
        '
        Me.ReportFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblCompteRendu})
        Me.ReportFooter.Height = 25
        Me.ReportFooter.Name = "ReportFooter"
        '
        'lblCompteRendu
        '
        Me.lblCompteRendu.BackColor = System.Drawing.Color.Transparent
        Me.lblCompteRendu.BorderColor = System.Drawing.Color.Black
        Me.lblCompteRendu.CanGrow = False
        Me.lblCompteRendu.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblCompteRendu.ForeColor = System.Drawing.Color.Black
        Me.lblCompteRendu.Location = New System.Drawing.Point(8, 8)
        Me.lblCompteRendu.Name = "lblCompteRendu"
        Me.lblCompteRendu.Size = New System.Drawing.Size(775, 17)
        Me.lblCompteRendu.StylePriority.UseBackColor = False
        Me.lblCompteRendu.StylePriority.UseTextAlignment = False
        Me.lblCompteRendu.Text = "0 opérations sur les écritures prévisionnelles pour 0 comptes"
        Me.lblCompteRendu.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XR_REL_RapproEffectues
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.GroupHeaderEntetes, Me.PageHeader, Me.PageFooter, Me.GroupFooter, Me.DetailReport, Me.DetailReportCompte, Me.DetailReportFooter, Me.ReportFooter})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox1, Me.XrCrossBandBox2})
        Me.Margins = New System.Drawing.Printing.Margins(22, 21, 80, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "9.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents GroupHeaderEntetes As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents lblTitle_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents DetailReport As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Details As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReportCompte As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailCompte As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents lblCompte As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCompte_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrCrossBandBox2 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents lblLibelle As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMontant As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNumPiece As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblLibelleRefPrev_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDateValeurPrev_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMontantPrev_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailReportFooter As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailFooter As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents lblCompteRenduParCompte_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportFooter As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents lblCompteRendu As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMontantRel_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDateValeurRel_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNumPieceRel_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblLibelleRefRel_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLine1 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents XrLine2 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents lblNumPiecePrev_Value As DevExpress.XtraReports.UI.XRLabel

End Class
