<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_REL_InfosComplementaires_NoteDeFrais
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTitle = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNomFichier_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDateReception_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDateReception = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNbEcriture = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNbEcriture_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.Text26 = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderEntetes = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.Text10 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDateVente = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel5 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel10 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel11 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCommercant = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailReport = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Details = New DevExpress.XtraReports.UI.DetailBand
        Me.DT_SENS_TRANSACTION = New DevExpress.XtraReports.UI.XRLabel
        Me.DT_MONTANT_TRANSACTION = New DevExpress.XtraReports.UI.XRLabel
        Me.DT_MONTANT_COMMISSION = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDateVente_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.DT_NUMERO_CARTE = New DevExpress.XtraReports.UI.XRLabel
        Me.lblMontantRegle_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCommercant_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.XrCrossBandBox2 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.GroupFooterRecap = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.RECAP_MONTANT_TOTAL_NET = New DevExpress.XtraReports.UI.XRLabel
        Me.RECAP_LBL2 = New DevExpress.XtraReports.UI.XRLabel
        Me.RECAP_LBL4 = New DevExpress.XtraReports.UI.XRLabel
        Me.RECAP_LBL6 = New DevExpress.XtraReports.UI.XRLabel
        Me.RECAP_LBL5 = New DevExpress.XtraReports.UI.XRLabel
        Me.RECAP_LBL3 = New DevExpress.XtraReports.UI.XRLabel
        Me.RECAP_COMMISSION_DEBIT = New DevExpress.XtraReports.UI.XRLabel
        Me.RECAP_MONTANT_TOTAL_DEBIT = New DevExpress.XtraReports.UI.XRLabel
        Me.RECAP_COMMISSION_CDT = New DevExpress.XtraReports.UI.XRLabel
        Me.RECAP_MONTANT_TOTAL_CREDIT = New DevExpress.XtraReports.UI.XRLabel
        Me.RECAP_LBL1 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrCrossBandBox3 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCodeCollabo = New DevExpress.XtraReports.UI.XRLabel
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Height = 0
        Me.Detail.KeepTogetherWithDetailReports = True
        Me.Detail.Name = "Detail"
        Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPageInfo1, Me.lblDate, Me.lblTitle, Me.XrLabel1, Me.lblNomFichier_Value, Me.lblDateReception_Value, Me.lblDateReception, Me.lblNbEcriture, Me.lblNbEcriture_Value})
        Me.PageHeader.Height = 145
        Me.PageHeader.Name = "PageHeader"
        Me.PageHeader.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.PageHeader.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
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
        'lblTitle
        '
        Me.lblTitle.BackColor = System.Drawing.Color.LightGray
        Me.lblTitle.BorderColor = System.Drawing.Color.Black
        Me.lblTitle.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.lblTitle.CanGrow = False
        Me.lblTitle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitle.ForeColor = System.Drawing.Color.Black
        Me.lblTitle.Location = New System.Drawing.Point(0, 25)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(667, 25)
        Me.lblTitle.StylePriority.UseBackColor = False
        Me.lblTitle.StylePriority.UseBorders = False
        Me.lblTitle.StylePriority.UseTextAlignment = False
        Me.lblTitle.Text = "Note de frais"
        Me.lblTitle.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel1
        '
        Me.XrLabel1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel1.Location = New System.Drawing.Point(0, 58)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel1.Size = New System.Drawing.Size(92, 17)
        Me.XrLabel1.StylePriority.UseFont = False
        Me.XrLabel1.Text = "Fichier analysé :"
        '
        'lblNomFichier_Value
        '
        Me.lblNomFichier_Value.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomFichier_Value.Location = New System.Drawing.Point(150, 58)
        Me.lblNomFichier_Value.Name = "lblNomFichier_Value"
        Me.lblNomFichier_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblNomFichier_Value.Size = New System.Drawing.Size(510, 17)
        Me.lblNomFichier_Value.StylePriority.UseFont = False
        Me.lblNomFichier_Value.Text = "NOM_FICHIER"
        '
        'lblDateReception_Value
        '
        Me.lblDateReception_Value.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDateReception_Value.Location = New System.Drawing.Point(150, 83)
        Me.lblDateReception_Value.Name = "lblDateReception_Value"
        Me.lblDateReception_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDateReception_Value.Size = New System.Drawing.Size(510, 17)
        Me.lblDateReception_Value.StylePriority.UseFont = False
        Me.lblDateReception_Value.Text = "DATE_RECEPTION"
        '
        'lblDateReception
        '
        Me.lblDateReception.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDateReception.Location = New System.Drawing.Point(0, 83)
        Me.lblDateReception.Name = "lblDateReception"
        Me.lblDateReception.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDateReception.Size = New System.Drawing.Size(92, 17)
        Me.lblDateReception.StylePriority.UseFont = False
        Me.lblDateReception.Text = "Reçu le :"
        '
        'lblNbEcriture
        '
        Me.lblNbEcriture.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNbEcriture.Location = New System.Drawing.Point(0, 117)
        Me.lblNbEcriture.Name = "lblNbEcriture"
        Me.lblNbEcriture.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblNbEcriture.Size = New System.Drawing.Size(131, 17)
        Me.lblNbEcriture.StylePriority.UseFont = False
        Me.lblNbEcriture.Text = "Nb écritures :"
        '
        'lblNbEcriture_Value
        '
        Me.lblNbEcriture_Value.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNbEcriture_Value.Location = New System.Drawing.Point(150, 117)
        Me.lblNbEcriture_Value.Name = "lblNbEcriture_Value"
        Me.lblNbEcriture_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblNbEcriture_Value.Size = New System.Drawing.Size(506, 17)
        Me.lblNbEcriture_Value.StylePriority.UseFont = False
        Me.lblNbEcriture_Value.Text = "NUMERO_RELEVE"
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text26})
        Me.PageFooter.Height = 48
        Me.PageFooter.Name = "PageFooter"
        Me.PageFooter.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.PageFooter.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Text26
        '
        Me.Text26.BackColor = System.Drawing.Color.Transparent
        Me.Text26.BorderColor = System.Drawing.Color.Black
        Me.Text26.CanGrow = False
        Me.Text26.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text26.ForeColor = System.Drawing.Color.Black
        Me.Text26.Location = New System.Drawing.Point(0, 25)
        Me.Text26.Name = "Text26"
        Me.Text26.Size = New System.Drawing.Size(666, 15)
        Me.Text26.StylePriority.UseBackColor = False
        Me.Text26.Text = "TURBO Suite Entreprise v2"
        Me.Text26.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'GroupHeaderEntetes
        '
        Me.GroupHeaderEntetes.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text10, Me.lblDateVente, Me.XrLabel5, Me.XrLabel10, Me.XrLabel11, Me.XrLabel2, Me.lblCommercant, Me.XrLabel3})
        Me.GroupHeaderEntetes.Height = 58
        Me.GroupHeaderEntetes.Name = "GroupHeaderEntetes"
        Me.GroupHeaderEntetes.RepeatEveryPage = True
        '
        'Text10
        '
        Me.Text10.BackColor = System.Drawing.Color.Transparent
        Me.Text10.BorderColor = System.Drawing.Color.Black
        Me.Text10.CanGrow = False
        Me.Text10.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.Text10.ForeColor = System.Drawing.Color.Black
        Me.Text10.Location = New System.Drawing.Point(92, 8)
        Me.Text10.Name = "Text10"
        Me.Text10.Size = New System.Drawing.Size(117, 10)
        Me.Text10.StylePriority.UseBackColor = False
        Me.Text10.StylePriority.UseFont = False
        Me.Text10.StylePriority.UseTextAlignment = False
        Me.Text10.Text = "N° carte porteur"
        Me.Text10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblDateVente
        '
        Me.lblDateVente.BackColor = System.Drawing.Color.Transparent
        Me.lblDateVente.BorderColor = System.Drawing.Color.Black
        Me.lblDateVente.CanGrow = False
        Me.lblDateVente.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.lblDateVente.ForeColor = System.Drawing.Color.Black
        Me.lblDateVente.Location = New System.Drawing.Point(8, 8)
        Me.lblDateVente.Name = "lblDateVente"
        Me.lblDateVente.Size = New System.Drawing.Size(77, 10)
        Me.lblDateVente.StylePriority.UseBackColor = False
        Me.lblDateVente.StylePriority.UseFont = False
        Me.lblDateVente.StylePriority.UseTextAlignment = False
        Me.lblDateVente.Text = "Date de réglement"
        Me.lblDateVente.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabel5
        '
        Me.XrLabel5.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel5.BorderColor = System.Drawing.Color.Black
        Me.XrLabel5.CanGrow = False
        Me.XrLabel5.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XrLabel5.ForeColor = System.Drawing.Color.Black
        Me.XrLabel5.Location = New System.Drawing.Point(292, 8)
        Me.XrLabel5.Name = "XrLabel5"
        Me.XrLabel5.Size = New System.Drawing.Size(120, 10)
        Me.XrLabel5.StylePriority.UseBackColor = False
        Me.XrLabel5.StylePriority.UseFont = False
        Me.XrLabel5.StylePriority.UseTextAlignment = False
        Me.XrLabel5.Text = "Montant origine"
        Me.XrLabel5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel10
        '
        Me.XrLabel10.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel10.BorderColor = System.Drawing.Color.Black
        Me.XrLabel10.CanGrow = False
        Me.XrLabel10.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XrLabel10.ForeColor = System.Drawing.Color.Black
        Me.XrLabel10.Location = New System.Drawing.Point(417, 8)
        Me.XrLabel10.Name = "XrLabel10"
        Me.XrLabel10.Size = New System.Drawing.Size(100, 10)
        Me.XrLabel10.StylePriority.UseBackColor = False
        Me.XrLabel10.StylePriority.UseFont = False
        Me.XrLabel10.StylePriority.UseTextAlignment = False
        Me.XrLabel10.Text = "Montant de la commission"
        Me.XrLabel10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel11
        '
        Me.XrLabel11.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel11.BorderColor = System.Drawing.Color.Black
        Me.XrLabel11.CanGrow = False
        Me.XrLabel11.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XrLabel11.ForeColor = System.Drawing.Color.Black
        Me.XrLabel11.Location = New System.Drawing.Point(217, 8)
        Me.XrLabel11.Name = "XrLabel11"
        Me.XrLabel11.Size = New System.Drawing.Size(67, 10)
        Me.XrLabel11.StylePriority.UseBackColor = False
        Me.XrLabel11.StylePriority.UseFont = False
        Me.XrLabel11.StylePriority.UseTextAlignment = False
        Me.XrLabel11.Text = "Sens transaction"
        Me.XrLabel11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabel2
        '
        Me.XrLabel2.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel2.BorderColor = System.Drawing.Color.Black
        Me.XrLabel2.CanGrow = False
        Me.XrLabel2.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XrLabel2.ForeColor = System.Drawing.Color.Black
        Me.XrLabel2.Location = New System.Drawing.Point(542, 8)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.Size = New System.Drawing.Size(117, 10)
        Me.XrLabel2.StylePriority.UseBackColor = False
        Me.XrLabel2.StylePriority.UseFont = False
        Me.XrLabel2.StylePriority.UseTextAlignment = False
        Me.XrLabel2.Text = "Montant reglement"
        Me.XrLabel2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblCommercant
        '
        Me.lblCommercant.BackColor = System.Drawing.Color.Transparent
        Me.lblCommercant.BorderColor = System.Drawing.Color.Black
        Me.lblCommercant.CanGrow = False
        Me.lblCommercant.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.lblCommercant.ForeColor = System.Drawing.Color.Black
        Me.lblCommercant.Location = New System.Drawing.Point(217, 25)
        Me.lblCommercant.Name = "lblCommercant"
        Me.lblCommercant.Size = New System.Drawing.Size(200, 10)
        Me.lblCommercant.StylePriority.UseBackColor = False
        Me.lblCommercant.StylePriority.UseFont = False
        Me.lblCommercant.StylePriority.UseTextAlignment = False
        Me.lblCommercant.Text = "Commercant"
        Me.lblCommercant.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'DetailReport
        '
        Me.DetailReport.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Details})
        Me.DetailReport.Level = 0
        Me.DetailReport.Name = "DetailReport"
        '
        'Details
        '
        Me.Details.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.DT_SENS_TRANSACTION, Me.DT_MONTANT_TRANSACTION, Me.DT_MONTANT_COMMISSION, Me.lblDateVente_Value, Me.DT_NUMERO_CARTE, Me.lblMontantRegle_Value, Me.lblCommercant_Value, Me.lblCodeCollabo})
        Me.Details.Height = 34
        Me.Details.KeepTogether = True
        Me.Details.Name = "Details"
        Me.Details.Visible = False
        '
        'DT_SENS_TRANSACTION
        '
        Me.DT_SENS_TRANSACTION.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.DT_SENS_TRANSACTION.Location = New System.Drawing.Point(217, 0)
        Me.DT_SENS_TRANSACTION.Name = "DT_SENS_TRANSACTION"
        Me.DT_SENS_TRANSACTION.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DT_SENS_TRANSACTION.Size = New System.Drawing.Size(67, 10)
        Me.DT_SENS_TRANSACTION.StylePriority.UseFont = False
        Me.DT_SENS_TRANSACTION.Text = "DT_SENS"
        '
        'DT_MONTANT_TRANSACTION
        '
        Me.DT_MONTANT_TRANSACTION.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.DT_MONTANT_TRANSACTION.Location = New System.Drawing.Point(292, 0)
        Me.DT_MONTANT_TRANSACTION.Name = "DT_MONTANT_TRANSACTION"
        Me.DT_MONTANT_TRANSACTION.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DT_MONTANT_TRANSACTION.Size = New System.Drawing.Size(120, 10)
        Me.DT_MONTANT_TRANSACTION.StylePriority.UseFont = False
        Me.DT_MONTANT_TRANSACTION.StylePriority.UseTextAlignment = False
        Me.DT_MONTANT_TRANSACTION.Text = "DT_MONTANT_TRANSACTION"
        Me.DT_MONTANT_TRANSACTION.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'DT_MONTANT_COMMISSION
        '
        Me.DT_MONTANT_COMMISSION.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.DT_MONTANT_COMMISSION.Location = New System.Drawing.Point(417, 0)
        Me.DT_MONTANT_COMMISSION.Name = "DT_MONTANT_COMMISSION"
        Me.DT_MONTANT_COMMISSION.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DT_MONTANT_COMMISSION.Size = New System.Drawing.Size(100, 10)
        Me.DT_MONTANT_COMMISSION.StylePriority.UseFont = False
        Me.DT_MONTANT_COMMISSION.StylePriority.UseTextAlignment = False
        Me.DT_MONTANT_COMMISSION.Text = "DT_MONTANT_COMMISSION"
        Me.DT_MONTANT_COMMISSION.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblDateVente_Value
        '
        Me.lblDateVente_Value.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.lblDateVente_Value.Location = New System.Drawing.Point(6, 0)
        Me.lblDateVente_Value.Name = "lblDateVente_Value"
        Me.lblDateVente_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDateVente_Value.Size = New System.Drawing.Size(77, 10)
        Me.lblDateVente_Value.StylePriority.UseFont = False
        Me.lblDateVente_Value.Text = "lblDateVente_Value"
        '
        'DT_NUMERO_CARTE
        '
        Me.DT_NUMERO_CARTE.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.DT_NUMERO_CARTE.Location = New System.Drawing.Point(92, 0)
        Me.DT_NUMERO_CARTE.Name = "DT_NUMERO_CARTE"
        Me.DT_NUMERO_CARTE.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DT_NUMERO_CARTE.Size = New System.Drawing.Size(117, 10)
        Me.DT_NUMERO_CARTE.StylePriority.UseFont = False
        Me.DT_NUMERO_CARTE.Text = "DT_NUMERO_CARTE"
        '
        'lblMontantRegle_Value
        '
        Me.lblMontantRegle_Value.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.lblMontantRegle_Value.Location = New System.Drawing.Point(542, 0)
        Me.lblMontantRegle_Value.Name = "lblMontantRegle_Value"
        Me.lblMontantRegle_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblMontantRegle_Value.Size = New System.Drawing.Size(117, 10)
        Me.lblMontantRegle_Value.StylePriority.UseFont = False
        Me.lblMontantRegle_Value.StylePriority.UseTextAlignment = False
        Me.lblMontantRegle_Value.Text = "Montant reglé"
        Me.lblMontantRegle_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblCommercant_Value
        '
        Me.lblCommercant_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblCommercant_Value.BorderColor = System.Drawing.Color.Black
        Me.lblCommercant_Value.CanGrow = False
        Me.lblCommercant_Value.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.lblCommercant_Value.ForeColor = System.Drawing.Color.Black
        Me.lblCommercant_Value.Location = New System.Drawing.Point(217, 17)
        Me.lblCommercant_Value.Name = "lblCommercant_Value"
        Me.lblCommercant_Value.Size = New System.Drawing.Size(200, 10)
        Me.lblCommercant_Value.StylePriority.UseBackColor = False
        Me.lblCommercant_Value.StylePriority.UseFont = False
        Me.lblCommercant_Value.StylePriority.UseTextAlignment = False
        Me.lblCommercant_Value.Text = "Commercant"
        Me.lblCommercant_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrCrossBandBox1
        '
        Me.XrCrossBandBox1.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox1.BorderWidth = 1
        Me.XrCrossBandBox1.EndBand = Me.GroupHeaderEntetes
        Me.XrCrossBandBox1.EndPoint = New System.Drawing.Point(0, 42)
        Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
        Me.XrCrossBandBox1.StartBand = Me.GroupHeaderEntetes
        Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(0, 0)
        Me.XrCrossBandBox1.Width = 667
        '
        'XrCrossBandBox2
        '
        Me.XrCrossBandBox2.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox2.BorderWidth = 1
        Me.XrCrossBandBox2.EndBand = Me.GroupFooter
        Me.XrCrossBandBox2.EndPoint = New System.Drawing.Point(0, 8)
        Me.XrCrossBandBox2.Name = "XrCrossBandBox2"
        Me.XrCrossBandBox2.StartBand = Me.GroupHeaderEntetes
        Me.XrCrossBandBox2.StartPoint = New System.Drawing.Point(0, 50)
        Me.XrCrossBandBox2.Width = 667
        '
        'GroupFooter
        '
        Me.GroupFooter.Height = 12
        Me.GroupFooter.Name = "GroupFooter"
        Me.GroupFooter.RepeatEveryPage = True
        '
        'GroupFooterRecap
        '
        Me.GroupFooterRecap.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.RECAP_MONTANT_TOTAL_NET, Me.RECAP_LBL2, Me.RECAP_LBL4, Me.RECAP_LBL6, Me.RECAP_LBL5, Me.RECAP_LBL3, Me.RECAP_COMMISSION_DEBIT, Me.RECAP_MONTANT_TOTAL_DEBIT, Me.RECAP_COMMISSION_CDT, Me.RECAP_MONTANT_TOTAL_CREDIT, Me.RECAP_LBL1})
        Me.GroupFooterRecap.Height = 106
        Me.GroupFooterRecap.Level = 1
        Me.GroupFooterRecap.Name = "GroupFooterRecap"
        '
        'RECAP_MONTANT_TOTAL_NET
        '
        Me.RECAP_MONTANT_TOTAL_NET.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.RECAP_MONTANT_TOTAL_NET.Location = New System.Drawing.Point(300, 17)
        Me.RECAP_MONTANT_TOTAL_NET.Name = "RECAP_MONTANT_TOTAL_NET"
        Me.RECAP_MONTANT_TOTAL_NET.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.RECAP_MONTANT_TOTAL_NET.Size = New System.Drawing.Size(90, 19)
        Me.RECAP_MONTANT_TOTAL_NET.StylePriority.UseFont = False
        Me.RECAP_MONTANT_TOTAL_NET.StylePriority.UseTextAlignment = False
        Me.RECAP_MONTANT_TOTAL_NET.Text = "MONTANT_TOTAL_NET"
        Me.RECAP_MONTANT_TOTAL_NET.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'RECAP_LBL2
        '
        Me.RECAP_LBL2.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.RECAP_LBL2.Location = New System.Drawing.Point(200, 17)
        Me.RECAP_LBL2.Name = "RECAP_LBL2"
        Me.RECAP_LBL2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.RECAP_LBL2.Size = New System.Drawing.Size(90, 19)
        Me.RECAP_LBL2.StylePriority.UseFont = False
        Me.RECAP_LBL2.StylePriority.UseTextAlignment = False
        Me.RECAP_LBL2.Text = "Montant total net :"
        Me.RECAP_LBL2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'RECAP_LBL4
        '
        Me.RECAP_LBL4.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.RECAP_LBL4.Location = New System.Drawing.Point(200, 67)
        Me.RECAP_LBL4.Name = "RECAP_LBL4"
        Me.RECAP_LBL4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.RECAP_LBL4.Size = New System.Drawing.Size(90, 19)
        Me.RECAP_LBL4.StylePriority.UseFont = False
        Me.RECAP_LBL4.StylePriority.UseTextAlignment = False
        Me.RECAP_LBL4.Text = "Montant total crédit :"
        Me.RECAP_LBL4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'RECAP_LBL6
        '
        Me.RECAP_LBL6.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.RECAP_LBL6.Location = New System.Drawing.Point(425, 67)
        Me.RECAP_LBL6.Name = "RECAP_LBL6"
        Me.RECAP_LBL6.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.RECAP_LBL6.Size = New System.Drawing.Size(90, 19)
        Me.RECAP_LBL6.StylePriority.UseFont = False
        Me.RECAP_LBL6.StylePriority.UseTextAlignment = False
        Me.RECAP_LBL6.Text = "Commissions crédit :"
        Me.RECAP_LBL6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'RECAP_LBL5
        '
        Me.RECAP_LBL5.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.RECAP_LBL5.Location = New System.Drawing.Point(425, 42)
        Me.RECAP_LBL5.Name = "RECAP_LBL5"
        Me.RECAP_LBL5.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.RECAP_LBL5.Size = New System.Drawing.Size(90, 19)
        Me.RECAP_LBL5.StylePriority.UseFont = False
        Me.RECAP_LBL5.StylePriority.UseTextAlignment = False
        Me.RECAP_LBL5.Text = "Commissions débit :"
        Me.RECAP_LBL5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'RECAP_LBL3
        '
        Me.RECAP_LBL3.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.RECAP_LBL3.Location = New System.Drawing.Point(200, 42)
        Me.RECAP_LBL3.Name = "RECAP_LBL3"
        Me.RECAP_LBL3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.RECAP_LBL3.Size = New System.Drawing.Size(90, 19)
        Me.RECAP_LBL3.StylePriority.UseFont = False
        Me.RECAP_LBL3.StylePriority.UseTextAlignment = False
        Me.RECAP_LBL3.Text = "Montant total débit :"
        Me.RECAP_LBL3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'RECAP_COMMISSION_DEBIT
        '
        Me.RECAP_COMMISSION_DEBIT.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.RECAP_COMMISSION_DEBIT.Location = New System.Drawing.Point(525, 42)
        Me.RECAP_COMMISSION_DEBIT.Name = "RECAP_COMMISSION_DEBIT"
        Me.RECAP_COMMISSION_DEBIT.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.RECAP_COMMISSION_DEBIT.Size = New System.Drawing.Size(90, 19)
        Me.RECAP_COMMISSION_DEBIT.StylePriority.UseFont = False
        Me.RECAP_COMMISSION_DEBIT.StylePriority.UseTextAlignment = False
        Me.RECAP_COMMISSION_DEBIT.Text = "COMMISSION_DBT"
        Me.RECAP_COMMISSION_DEBIT.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'RECAP_MONTANT_TOTAL_DEBIT
        '
        Me.RECAP_MONTANT_TOTAL_DEBIT.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.RECAP_MONTANT_TOTAL_DEBIT.Location = New System.Drawing.Point(300, 42)
        Me.RECAP_MONTANT_TOTAL_DEBIT.Name = "RECAP_MONTANT_TOTAL_DEBIT"
        Me.RECAP_MONTANT_TOTAL_DEBIT.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.RECAP_MONTANT_TOTAL_DEBIT.Size = New System.Drawing.Size(90, 19)
        Me.RECAP_MONTANT_TOTAL_DEBIT.StylePriority.UseFont = False
        Me.RECAP_MONTANT_TOTAL_DEBIT.StylePriority.UseTextAlignment = False
        Me.RECAP_MONTANT_TOTAL_DEBIT.Text = "MONTANT_TOTAL_DBT"
        Me.RECAP_MONTANT_TOTAL_DEBIT.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'RECAP_COMMISSION_CDT
        '
        Me.RECAP_COMMISSION_CDT.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.RECAP_COMMISSION_CDT.Location = New System.Drawing.Point(525, 67)
        Me.RECAP_COMMISSION_CDT.Name = "RECAP_COMMISSION_CDT"
        Me.RECAP_COMMISSION_CDT.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.RECAP_COMMISSION_CDT.Size = New System.Drawing.Size(90, 19)
        Me.RECAP_COMMISSION_CDT.StylePriority.UseFont = False
        Me.RECAP_COMMISSION_CDT.StylePriority.UseTextAlignment = False
        Me.RECAP_COMMISSION_CDT.Text = "COMMISSION_CDT"
        Me.RECAP_COMMISSION_CDT.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'RECAP_MONTANT_TOTAL_CREDIT
        '
        Me.RECAP_MONTANT_TOTAL_CREDIT.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.RECAP_MONTANT_TOTAL_CREDIT.Location = New System.Drawing.Point(300, 67)
        Me.RECAP_MONTANT_TOTAL_CREDIT.Name = "RECAP_MONTANT_TOTAL_CREDIT"
        Me.RECAP_MONTANT_TOTAL_CREDIT.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.RECAP_MONTANT_TOTAL_CREDIT.Size = New System.Drawing.Size(90, 19)
        Me.RECAP_MONTANT_TOTAL_CREDIT.StylePriority.UseFont = False
        Me.RECAP_MONTANT_TOTAL_CREDIT.StylePriority.UseTextAlignment = False
        Me.RECAP_MONTANT_TOTAL_CREDIT.Text = "MONTANT_TOTAL_CDT"
        Me.RECAP_MONTANT_TOTAL_CREDIT.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'RECAP_LBL1
        '
        Me.RECAP_LBL1.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RECAP_LBL1.Location = New System.Drawing.Point(67, 42)
        Me.RECAP_LBL1.Name = "RECAP_LBL1"
        Me.RECAP_LBL1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.RECAP_LBL1.Size = New System.Drawing.Size(74, 19)
        Me.RECAP_LBL1.StylePriority.UseFont = False
        Me.RECAP_LBL1.StylePriority.UseTextAlignment = False
        Me.RECAP_LBL1.Text = "Récapitulatif :"
        Me.RECAP_LBL1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrCrossBandBox3
        '
        Me.XrCrossBandBox3.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox3.BorderWidth = 1
        Me.XrCrossBandBox3.EndBand = Me.GroupFooterRecap
        Me.XrCrossBandBox3.EndPoint = New System.Drawing.Point(17, 95)
        Me.XrCrossBandBox3.Name = "XrCrossBandBox3"
        Me.XrCrossBandBox3.StartBand = Me.GroupFooterRecap
        Me.XrCrossBandBox3.StartPoint = New System.Drawing.Point(17, 8)
        Me.XrCrossBandBox3.Width = 633
        '
        'XrLabel3
        '
        Me.XrLabel3.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel3.BorderColor = System.Drawing.Color.Black
        Me.XrLabel3.CanGrow = False
        Me.XrLabel3.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XrLabel3.ForeColor = System.Drawing.Color.Black
        Me.XrLabel3.Location = New System.Drawing.Point(92, 25)
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.Size = New System.Drawing.Size(117, 10)
        Me.XrLabel3.StylePriority.UseBackColor = False
        Me.XrLabel3.StylePriority.UseFont = False
        Me.XrLabel3.StylePriority.UseTextAlignment = False
        Me.XrLabel3.Text = "Code collaborateur - Matricule"
        Me.XrLabel3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblCodeCollabo
        '
        Me.lblCodeCollabo.BackColor = System.Drawing.Color.Transparent
        Me.lblCodeCollabo.BorderColor = System.Drawing.Color.Black
        Me.lblCodeCollabo.CanGrow = False
        Me.lblCodeCollabo.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.lblCodeCollabo.ForeColor = System.Drawing.Color.Black
        Me.lblCodeCollabo.Location = New System.Drawing.Point(92, 17)
        Me.lblCodeCollabo.Name = "lblCodeCollabo"
        Me.lblCodeCollabo.Size = New System.Drawing.Size(117, 10)
        Me.lblCodeCollabo.StylePriority.UseBackColor = False
        Me.lblCodeCollabo.StylePriority.UseFont = False
        Me.lblCodeCollabo.StylePriority.UseTextAlignment = False
        Me.lblCodeCollabo.Text = "CODE COLLABO"
        Me.lblCodeCollabo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XR_REL_InfosComplementaires_NoteDeFrais
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageHeader, Me.PageFooter, Me.GroupHeaderEntetes, Me.DetailReport, Me.GroupFooter, Me.GroupFooterRecap})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox1, Me.XrCrossBandBox2, Me.XrCrossBandBox3})
        Me.Margins = New System.Drawing.Printing.Margins(100, 58, 100, 100)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "9.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTitle As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNomFichier_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDateReception_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDateReception As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeaderEntetes As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents Text10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDateVente As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text26 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailReport As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Details As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents lblNbEcriture As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNbEcriture_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DT_NUMERO_CARTE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DT_SENS_TRANSACTION As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DT_MONTANT_TRANSACTION As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DT_MONTANT_COMMISSION As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDateVente_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrCrossBandBox2 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents GroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooterRecap As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents RECAP_MONTANT_TOTAL_NET As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents RECAP_LBL2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents RECAP_LBL4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents RECAP_LBL6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents RECAP_LBL5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents RECAP_LBL3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents RECAP_COMMISSION_DEBIT As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents RECAP_MONTANT_TOTAL_DEBIT As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents RECAP_COMMISSION_CDT As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents RECAP_MONTANT_TOTAL_CREDIT As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents RECAP_LBL1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrCrossBandBox3 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents lblCommercant As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMontantRegle_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCommercant_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCodeCollabo As DevExpress.XtraReports.UI.XRLabel
End Class
