<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class XR_VIR_VirementsStockListe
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

    ' NOTE :
    ' The following procedure is required by the Report Designer
    ' It can be modified using the Report Designer.  
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.lblVIR_MONTANT = New DevExpress.XtraReports.UI.XRLabel
        Me.lblVIR_REF_OPE = New DevExpress.XtraReports.UI.XRLabel
        Me.lblVIR_LIBELLE = New DevExpress.XtraReports.UI.XRLabel
        Me.lblVIR_RS = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBENEF_CODE = New DevExpress.XtraReports.UI.XRLabel
        Me.lblVIR_EXECUTION = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSousTotalFormule = New DevExpress.XtraReports.UI.XRLabel
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.Text16 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSocNom = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSelection = New DevExpress.XtraReports.UI.XRLabel
        Me.lblRecherche = New DevExpress.XtraReports.UI.XRLabel
        Me.Text7 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text3 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text17 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text9 = New DevExpress.XtraReports.UI.XRLabel
        Me.TextLibelle = New DevExpress.XtraReports.UI.XRLabel
        Me.Text27 = New DevExpress.XtraReports.UI.XRLabel
        Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand
        Me.lblMontantTotal = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNbTotalVir = New DevExpress.XtraReports.UI.XRLabel
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.Text2 = New DevExpress.XtraReports.UI.XRLabel
        Me.FormattingRule1 = New DevExpress.XtraReports.UI.FormattingRule
        Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.DetailReportListe = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailListe = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailReportSousTotal = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailSousTotal = New DevExpress.XtraReports.UI.DetailBand
        Me.GroupHeader_Normal = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupHeaderRecherche = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupHeaderSelection = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.GroupHeader = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupHeader_INT_EUR_SWIFT = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.XrLabel7 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel8 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel9 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBanque = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel11 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel12 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel10 = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailReport = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailINT_EUR_SWIFT = New DevExpress.XtraReports.UI.DetailBand
        Me.lblBenefCode_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblRaisonSocial_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBanque_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblReferenceOperation_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblMontant_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDateExecution_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCodePays_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.XrCrossBandBox2 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.XrCrossBandBox3 = New DevExpress.XtraReports.UI.XRCrossBandBox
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
        Me.lblVIR_MONTANT.Location = New System.Drawing.Point(633, 0)
        Me.lblVIR_MONTANT.Name = "lblVIR_MONTANT"
        Me.lblVIR_MONTANT.Size = New System.Drawing.Size(81, 13)
        Me.lblVIR_MONTANT.StylePriority.UseBackColor = False
        Me.lblVIR_MONTANT.StylePriority.UseTextAlignment = False
        Me.lblVIR_MONTANT.Text = "VIR_MONTANT"
        Me.lblVIR_MONTANT.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblVIR_REF_OPE
        '
        Me.lblVIR_REF_OPE.BackColor = System.Drawing.Color.Transparent
        Me.lblVIR_REF_OPE.BorderColor = System.Drawing.Color.Black
        Me.lblVIR_REF_OPE.CanGrow = False
        Me.lblVIR_REF_OPE.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblVIR_REF_OPE.ForeColor = System.Drawing.Color.Black
        Me.lblVIR_REF_OPE.Location = New System.Drawing.Point(450, 0)
        Me.lblVIR_REF_OPE.Name = "lblVIR_REF_OPE"
        Me.lblVIR_REF_OPE.Size = New System.Drawing.Size(175, 12)
        Me.lblVIR_REF_OPE.StylePriority.UseBackColor = False
        Me.lblVIR_REF_OPE.Text = "VIR_REF"
        Me.lblVIR_REF_OPE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblVIR_LIBELLE
        '
        Me.lblVIR_LIBELLE.BackColor = System.Drawing.Color.Transparent
        Me.lblVIR_LIBELLE.BorderColor = System.Drawing.Color.Black
        Me.lblVIR_LIBELLE.CanGrow = False
        Me.lblVIR_LIBELLE.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblVIR_LIBELLE.ForeColor = System.Drawing.Color.Black
        Me.lblVIR_LIBELLE.Location = New System.Drawing.Point(258, 0)
        Me.lblVIR_LIBELLE.Name = "lblVIR_LIBELLE"
        Me.lblVIR_LIBELLE.Size = New System.Drawing.Size(183, 12)
        Me.lblVIR_LIBELLE.StylePriority.UseBackColor = False
        Me.lblVIR_LIBELLE.Text = "VIR_LIBELLE"
        Me.lblVIR_LIBELLE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblVIR_RS
        '
        Me.lblVIR_RS.BackColor = System.Drawing.Color.Transparent
        Me.lblVIR_RS.BorderColor = System.Drawing.Color.Black
        Me.lblVIR_RS.CanGrow = False
        Me.lblVIR_RS.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblVIR_RS.ForeColor = System.Drawing.Color.Black
        Me.lblVIR_RS.Location = New System.Drawing.Point(125, 0)
        Me.lblVIR_RS.Name = "lblVIR_RS"
        Me.lblVIR_RS.Size = New System.Drawing.Size(133, 12)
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
        Me.lblBENEF_CODE.Size = New System.Drawing.Size(115, 12)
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
        Me.lblVIR_EXECUTION.Location = New System.Drawing.Point(725, 0)
        Me.lblVIR_EXECUTION.Name = "lblVIR_EXECUTION"
        Me.lblVIR_EXECUTION.Size = New System.Drawing.Size(50, 13)
        Me.lblVIR_EXECUTION.StylePriority.UseBackColor = False
        Me.lblVIR_EXECUTION.Text = "VIR_EXECUTION"
        Me.lblVIR_EXECUTION.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSousTotalFormule
        '
        Me.lblSousTotalFormule.BackColor = System.Drawing.Color.Transparent
        Me.lblSousTotalFormule.BorderColor = System.Drawing.Color.Black
        Me.lblSousTotalFormule.CanGrow = False
        Me.lblSousTotalFormule.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblSousTotalFormule.ForeColor = System.Drawing.Color.Black
        Me.lblSousTotalFormule.Location = New System.Drawing.Point(8, 0)
        Me.lblSousTotalFormule.Name = "lblSousTotalFormule"
        Me.lblSousTotalFormule.Size = New System.Drawing.Size(767, 12)
        Me.lblSousTotalFormule.StylePriority.UseBackColor = False
        Me.lblSousTotalFormule.StylePriority.UseTextAlignment = False
        Me.lblSousTotalFormule.Text = "lblSousTotalFormule"
        Me.lblSousTotalFormule.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPageInfo1, Me.lblDate, Me.Text16, Me.lblSocNom})
        Me.PageHeader.Height = 85
        Me.PageHeader.Name = "PageHeader"
        '
        'XrPageInfo1
        '
        Me.XrPageInfo1.BackColor = System.Drawing.Color.Transparent
        Me.XrPageInfo1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.XrPageInfo1.Format = "Page {0} / {1}"
        Me.XrPageInfo1.Location = New System.Drawing.Point(450, 0)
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
        'Text16
        '
        Me.Text16.BackColor = System.Drawing.Color.Transparent
        Me.Text16.BorderColor = System.Drawing.Color.Black
        Me.Text16.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.Text16.CanGrow = False
        Me.Text16.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Text16.ForeColor = System.Drawing.Color.Black
        Me.Text16.Location = New System.Drawing.Point(0, 25)
        Me.Text16.Name = "Text16"
        Me.Text16.Size = New System.Drawing.Size(783, 25)
        Me.Text16.StylePriority.UseBackColor = False
        Me.Text16.StylePriority.UseBorders = False
        Me.Text16.StylePriority.UseTextAlignment = False
        Me.Text16.Text = "Liste des virements en attente"
        Me.Text16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblSocNom
        '
        Me.lblSocNom.BackColor = System.Drawing.Color.Transparent
        Me.lblSocNom.BorderColor = System.Drawing.Color.Black
        Me.lblSocNom.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Bottom Or DevExpress.XtraPrinting.BorderSide.Left) _
                    Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.lblSocNom.CanGrow = False
        Me.lblSocNom.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblSocNom.ForeColor = System.Drawing.Color.Black
        Me.lblSocNom.Location = New System.Drawing.Point(0, 50)
        Me.lblSocNom.Name = "lblSocNom"
        Me.lblSocNom.Size = New System.Drawing.Size(783, 25)
        Me.lblSocNom.StylePriority.UseBackColor = False
        Me.lblSocNom.StylePriority.UseBorders = False
        Me.lblSocNom.StylePriority.UseTextAlignment = False
        Me.lblSocNom.Text = "Société : Société"
        Me.lblSocNom.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblSelection
        '
        Me.lblSelection.BackColor = System.Drawing.Color.Transparent
        Me.lblSelection.BorderColor = System.Drawing.Color.Black
        Me.lblSelection.CanGrow = False
        Me.lblSelection.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblSelection.ForeColor = System.Drawing.Color.Black
        Me.lblSelection.Location = New System.Drawing.Point(0, 8)
        Me.lblSelection.Name = "lblSelection"
        Me.lblSelection.Size = New System.Drawing.Size(783, 13)
        Me.lblSelection.StylePriority.UseBackColor = False
        Me.lblSelection.Text = "Sélection"
        Me.lblSelection.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblRecherche
        '
        Me.lblRecherche.BackColor = System.Drawing.Color.Transparent
        Me.lblRecherche.BorderColor = System.Drawing.Color.Black
        Me.lblRecherche.CanGrow = False
        Me.lblRecherche.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblRecherche.ForeColor = System.Drawing.Color.Black
        Me.lblRecherche.Location = New System.Drawing.Point(0, 8)
        Me.lblRecherche.Name = "lblRecherche"
        Me.lblRecherche.Size = New System.Drawing.Size(783, 13)
        Me.lblRecherche.StylePriority.UseBackColor = False
        Me.lblRecherche.Text = "Recherche"
        Me.lblRecherche.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text7
        '
        Me.Text7.BackColor = System.Drawing.Color.Transparent
        Me.Text7.BorderColor = System.Drawing.Color.Black
        Me.Text7.CanGrow = False
        Me.Text7.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text7.ForeColor = System.Drawing.Color.Black
        Me.Text7.Location = New System.Drawing.Point(633, 17)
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
        Me.Text3.Location = New System.Drawing.Point(8, 17)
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
        Me.Text17.Location = New System.Drawing.Point(125, 17)
        Me.Text17.Name = "Text17"
        Me.Text17.Size = New System.Drawing.Size(133, 17)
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
        Me.Text9.Location = New System.Drawing.Point(725, 17)
        Me.Text9.Name = "Text9"
        Me.Text9.Size = New System.Drawing.Size(50, 17)
        Me.Text9.StylePriority.UseBackColor = False
        Me.Text9.Text = "Execution"
        Me.Text9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'TextLibelle
        '
        Me.TextLibelle.BackColor = System.Drawing.Color.Transparent
        Me.TextLibelle.BorderColor = System.Drawing.Color.Black
        Me.TextLibelle.CanGrow = False
        Me.TextLibelle.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.TextLibelle.ForeColor = System.Drawing.Color.Black
        Me.TextLibelle.Location = New System.Drawing.Point(258, 17)
        Me.TextLibelle.Name = "TextLibelle"
        Me.TextLibelle.Size = New System.Drawing.Size(183, 17)
        Me.TextLibelle.StylePriority.UseBackColor = False
        Me.TextLibelle.Text = "Libellé"
        Me.TextLibelle.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text27
        '
        Me.Text27.BackColor = System.Drawing.Color.Transparent
        Me.Text27.BorderColor = System.Drawing.Color.Black
        Me.Text27.CanGrow = False
        Me.Text27.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text27.ForeColor = System.Drawing.Color.Black
        Me.Text27.Location = New System.Drawing.Point(450, 17)
        Me.Text27.Name = "Text27"
        Me.Text27.Size = New System.Drawing.Size(175, 17)
        Me.Text27.StylePriority.UseBackColor = False
        Me.Text27.Text = "Référence"
        Me.Text27.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'ReportFooter
        '
        Me.ReportFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblMontantTotal, Me.lblNbTotalVir})
        Me.ReportFooter.Height = 34
        Me.ReportFooter.Name = "ReportFooter"
        '
        'lblMontantTotal
        '
        Me.lblMontantTotal.BackColor = System.Drawing.Color.Transparent
        Me.lblMontantTotal.BorderColor = System.Drawing.Color.Black
        Me.lblMontantTotal.CanGrow = False
        Me.lblMontantTotal.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblMontantTotal.ForeColor = System.Drawing.Color.Black
        Me.lblMontantTotal.Location = New System.Drawing.Point(0, 21)
        Me.lblMontantTotal.Name = "lblMontantTotal"
        Me.lblMontantTotal.Size = New System.Drawing.Size(667, 13)
        Me.lblMontantTotal.StylePriority.UseBackColor = False
        Me.lblMontantTotal.StylePriority.UseFont = False
        Me.lblMontantTotal.StylePriority.UseTextAlignment = False
        Me.lblMontantTotal.Text = "Montant total :"
        Me.lblMontantTotal.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblNbTotalVir
        '
        Me.lblNbTotalVir.BackColor = System.Drawing.Color.Transparent
        Me.lblNbTotalVir.BorderColor = System.Drawing.Color.Black
        Me.lblNbTotalVir.CanGrow = False
        Me.lblNbTotalVir.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblNbTotalVir.ForeColor = System.Drawing.Color.Black
        Me.lblNbTotalVir.Location = New System.Drawing.Point(0, 8)
        Me.lblNbTotalVir.Name = "lblNbTotalVir"
        Me.lblNbTotalVir.Size = New System.Drawing.Size(667, 13)
        Me.lblNbTotalVir.StylePriority.UseBackColor = False
        Me.lblNbTotalVir.StylePriority.UseFont = False
        Me.lblNbTotalVir.StylePriority.UseTextAlignment = False
        Me.lblNbTotalVir.Text = "Nombre total de virements : "
        Me.lblNbTotalVir.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        Me.Text2.Size = New System.Drawing.Size(783, 15)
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
        Me.GroupFooter.Height = 4
        Me.GroupFooter.Level = 2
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
        Me.DetailListe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblBENEF_CODE, Me.lblVIR_EXECUTION, Me.lblVIR_RS, Me.lblVIR_LIBELLE, Me.lblVIR_REF_OPE, Me.lblVIR_MONTANT})
        Me.DetailListe.Height = 13
        Me.DetailListe.Name = "DetailListe"
        '
        'DetailReportSousTotal
        '
        Me.DetailReportSousTotal.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailSousTotal})
        Me.DetailReportSousTotal.Level = 2
        Me.DetailReportSousTotal.Name = "DetailReportSousTotal"
        '
        'DetailSousTotal
        '
        Me.DetailSousTotal.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblSousTotalFormule})
        Me.DetailSousTotal.Height = 22
        Me.DetailSousTotal.Name = "DetailSousTotal"
        '
        'GroupHeader_Normal
        '
        Me.GroupHeader_Normal.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text3, Me.Text27, Me.Text9, Me.Text17, Me.Text7, Me.TextLibelle})
        Me.GroupHeader_Normal.Height = 42
        Me.GroupHeader_Normal.Level = 2
        Me.GroupHeader_Normal.Name = "GroupHeader_Normal"
        Me.GroupHeader_Normal.RepeatEveryPage = True
        '
        'GroupHeaderRecherche
        '
        Me.GroupHeaderRecherche.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblRecherche})
        Me.GroupHeaderRecherche.Height = 21
        Me.GroupHeaderRecherche.Level = 3
        Me.GroupHeaderRecherche.Name = "GroupHeaderRecherche"
        '
        'GroupHeaderSelection
        '
        Me.GroupHeaderSelection.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblSelection})
        Me.GroupHeaderSelection.Height = 21
        Me.GroupHeaderSelection.Level = 4
        Me.GroupHeaderSelection.Name = "GroupHeaderSelection"
        '
        'XrCrossBandBox1
        '
        Me.XrCrossBandBox1.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox1.BorderWidth = 1
        Me.XrCrossBandBox1.EndBand = Me.GroupFooter
        Me.XrCrossBandBox1.EndPoint = New System.Drawing.Point(0, 2)
        Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
        Me.XrCrossBandBox1.StartBand = Me.GroupHeader
        Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(0, 8)
        Me.XrCrossBandBox1.Width = 783
        '
        'GroupHeader
        '
        Me.GroupHeader.Height = 17
        Me.GroupHeader.Name = "GroupHeader"
        Me.GroupHeader.RepeatEveryPage = True
        '
        'GroupHeader_INT_EUR_SWIFT
        '
        Me.GroupHeader_INT_EUR_SWIFT.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel7, Me.XrLabel8, Me.XrLabel9, Me.lblBanque, Me.XrLabel11, Me.XrLabel12, Me.XrLabel10})
        Me.GroupHeader_INT_EUR_SWIFT.Height = 59
        Me.GroupHeader_INT_EUR_SWIFT.Level = 1
        Me.GroupHeader_INT_EUR_SWIFT.Name = "GroupHeader_INT_EUR_SWIFT"
        Me.GroupHeader_INT_EUR_SWIFT.RepeatEveryPage = True
        Me.GroupHeader_INT_EUR_SWIFT.Visible = False
        '
        'XrLabel7
        '
        Me.XrLabel7.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel7.BorderColor = System.Drawing.Color.Black
        Me.XrLabel7.CanGrow = False
        Me.XrLabel7.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel7.ForeColor = System.Drawing.Color.Black
        Me.XrLabel7.Location = New System.Drawing.Point(608, 17)
        Me.XrLabel7.Name = "XrLabel7"
        Me.XrLabel7.Size = New System.Drawing.Size(106, 17)
        Me.XrLabel7.StylePriority.UseBackColor = False
        Me.XrLabel7.Text = "Montant"
        Me.XrLabel7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel8
        '
        Me.XrLabel8.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel8.BorderColor = System.Drawing.Color.Black
        Me.XrLabel8.CanGrow = False
        Me.XrLabel8.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel8.ForeColor = System.Drawing.Color.Black
        Me.XrLabel8.Location = New System.Drawing.Point(142, 17)
        Me.XrLabel8.Name = "XrLabel8"
        Me.XrLabel8.Size = New System.Drawing.Size(208, 17)
        Me.XrLabel8.StylePriority.UseBackColor = False
        Me.XrLabel8.Text = "Raison sociale"
        Me.XrLabel8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel9
        '
        Me.XrLabel9.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel9.BorderColor = System.Drawing.Color.Black
        Me.XrLabel9.CanGrow = False
        Me.XrLabel9.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel9.ForeColor = System.Drawing.Color.Black
        Me.XrLabel9.Location = New System.Drawing.Point(725, 17)
        Me.XrLabel9.Name = "XrLabel9"
        Me.XrLabel9.Size = New System.Drawing.Size(50, 17)
        Me.XrLabel9.StylePriority.UseBackColor = False
        Me.XrLabel9.Text = "Execution"
        Me.XrLabel9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBanque
        '
        Me.lblBanque.BackColor = System.Drawing.Color.Transparent
        Me.lblBanque.BorderColor = System.Drawing.Color.Black
        Me.lblBanque.CanGrow = False
        Me.lblBanque.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBanque.ForeColor = System.Drawing.Color.Black
        Me.lblBanque.Location = New System.Drawing.Point(142, 34)
        Me.lblBanque.Name = "lblBanque"
        Me.lblBanque.Size = New System.Drawing.Size(208, 17)
        Me.lblBanque.StylePriority.UseBackColor = False
        Me.lblBanque.Text = "Banque"
        Me.lblBanque.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel11
        '
        Me.XrLabel11.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel11.BorderColor = System.Drawing.Color.Black
        Me.XrLabel11.CanGrow = False
        Me.XrLabel11.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel11.ForeColor = System.Drawing.Color.Black
        Me.XrLabel11.Location = New System.Drawing.Point(358, 34)
        Me.XrLabel11.Name = "XrLabel11"
        Me.XrLabel11.Size = New System.Drawing.Size(242, 17)
        Me.XrLabel11.StylePriority.UseBackColor = False
        Me.XrLabel11.Text = "Référence opération"
        Me.XrLabel11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel12
        '
        Me.XrLabel12.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel12.BorderColor = System.Drawing.Color.Black
        Me.XrLabel12.CanGrow = False
        Me.XrLabel12.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel12.ForeColor = System.Drawing.Color.Black
        Me.XrLabel12.Location = New System.Drawing.Point(8, 17)
        Me.XrLabel12.Name = "XrLabel12"
        Me.XrLabel12.Size = New System.Drawing.Size(125, 17)
        Me.XrLabel12.StylePriority.UseBackColor = False
        Me.XrLabel12.Text = "Code bénéficiaire"
        Me.XrLabel12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel10
        '
        Me.XrLabel10.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel10.BorderColor = System.Drawing.Color.Black
        Me.XrLabel10.CanGrow = False
        Me.XrLabel10.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel10.ForeColor = System.Drawing.Color.Black
        Me.XrLabel10.Location = New System.Drawing.Point(358, 17)
        Me.XrLabel10.Name = "XrLabel10"
        Me.XrLabel10.Size = New System.Drawing.Size(208, 17)
        Me.XrLabel10.StylePriority.UseBackColor = False
        Me.XrLabel10.Text = "Pays"
        Me.XrLabel10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'DetailReport
        '
        Me.DetailReport.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailINT_EUR_SWIFT})
        Me.DetailReport.Level = 1
        Me.DetailReport.Name = "DetailReport"
        '
        'DetailINT_EUR_SWIFT
        '
        Me.DetailINT_EUR_SWIFT.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblBenefCode_Value, Me.lblRaisonSocial_Value, Me.lblBanque_Value, Me.lblReferenceOperation_Value, Me.lblMontant_Value, Me.lblDateExecution_Value, Me.lblCodePays_Value})
        Me.DetailINT_EUR_SWIFT.Height = 38
        Me.DetailINT_EUR_SWIFT.Name = "DetailINT_EUR_SWIFT"
        Me.DetailINT_EUR_SWIFT.Visible = False
        '
        'lblBenefCode_Value
        '
        Me.lblBenefCode_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblBenefCode_Value.BorderColor = System.Drawing.Color.Black
        Me.lblBenefCode_Value.CanGrow = False
        Me.lblBenefCode_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBenefCode_Value.ForeColor = System.Drawing.Color.Black
        Me.lblBenefCode_Value.Location = New System.Drawing.Point(8, 0)
        Me.lblBenefCode_Value.Name = "lblBenefCode_Value"
        Me.lblBenefCode_Value.Size = New System.Drawing.Size(125, 17)
        Me.lblBenefCode_Value.StylePriority.UseBackColor = False
        Me.lblBenefCode_Value.Text = "BENEF_CODE"
        Me.lblBenefCode_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblRaisonSocial_Value
        '
        Me.lblRaisonSocial_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblRaisonSocial_Value.BorderColor = System.Drawing.Color.Black
        Me.lblRaisonSocial_Value.CanGrow = False
        Me.lblRaisonSocial_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblRaisonSocial_Value.ForeColor = System.Drawing.Color.Black
        Me.lblRaisonSocial_Value.Location = New System.Drawing.Point(142, 0)
        Me.lblRaisonSocial_Value.Name = "lblRaisonSocial_Value"
        Me.lblRaisonSocial_Value.Size = New System.Drawing.Size(208, 17)
        Me.lblRaisonSocial_Value.StylePriority.UseBackColor = False
        Me.lblRaisonSocial_Value.Text = "VIR_RS"
        Me.lblRaisonSocial_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBanque_Value
        '
        Me.lblBanque_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblBanque_Value.BorderColor = System.Drawing.Color.Black
        Me.lblBanque_Value.CanGrow = False
        Me.lblBanque_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBanque_Value.ForeColor = System.Drawing.Color.Black
        Me.lblBanque_Value.Location = New System.Drawing.Point(142, 17)
        Me.lblBanque_Value.Name = "lblBanque_Value"
        Me.lblBanque_Value.Size = New System.Drawing.Size(208, 17)
        Me.lblBanque_Value.StylePriority.UseBackColor = False
        Me.lblBanque_Value.Text = "VIR_BANQUE"
        Me.lblBanque_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblReferenceOperation_Value
        '
        Me.lblReferenceOperation_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblReferenceOperation_Value.BorderColor = System.Drawing.Color.Black
        Me.lblReferenceOperation_Value.CanGrow = False
        Me.lblReferenceOperation_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblReferenceOperation_Value.ForeColor = System.Drawing.Color.Black
        Me.lblReferenceOperation_Value.Location = New System.Drawing.Point(358, 17)
        Me.lblReferenceOperation_Value.Name = "lblReferenceOperation_Value"
        Me.lblReferenceOperation_Value.Size = New System.Drawing.Size(242, 17)
        Me.lblReferenceOperation_Value.StylePriority.UseBackColor = False
        Me.lblReferenceOperation_Value.Text = "VIR_REF"
        Me.lblReferenceOperation_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblMontant_Value
        '
        Me.lblMontant_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblMontant_Value.BorderColor = System.Drawing.Color.Black
        Me.lblMontant_Value.CanGrow = False
        Me.lblMontant_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblMontant_Value.ForeColor = System.Drawing.Color.Black
        Me.lblMontant_Value.Location = New System.Drawing.Point(608, 0)
        Me.lblMontant_Value.Name = "lblMontant_Value"
        Me.lblMontant_Value.Size = New System.Drawing.Size(106, 17)
        Me.lblMontant_Value.StylePriority.UseBackColor = False
        Me.lblMontant_Value.StylePriority.UseTextAlignment = False
        Me.lblMontant_Value.Text = "VIR_MONTANT"
        Me.lblMontant_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblDateExecution_Value
        '
        Me.lblDateExecution_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblDateExecution_Value.BorderColor = System.Drawing.Color.Black
        Me.lblDateExecution_Value.CanGrow = False
        Me.lblDateExecution_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDateExecution_Value.ForeColor = System.Drawing.Color.Black
        Me.lblDateExecution_Value.Location = New System.Drawing.Point(725, 0)
        Me.lblDateExecution_Value.Name = "lblDateExecution_Value"
        Me.lblDateExecution_Value.Size = New System.Drawing.Size(50, 17)
        Me.lblDateExecution_Value.StylePriority.UseBackColor = False
        Me.lblDateExecution_Value.Text = "DATE_EXECUTION"
        Me.lblDateExecution_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCodePays_Value
        '
        Me.lblCodePays_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblCodePays_Value.BorderColor = System.Drawing.Color.Black
        Me.lblCodePays_Value.CanGrow = False
        Me.lblCodePays_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblCodePays_Value.ForeColor = System.Drawing.Color.Black
        Me.lblCodePays_Value.Location = New System.Drawing.Point(358, 0)
        Me.lblCodePays_Value.Name = "lblCodePays_Value"
        Me.lblCodePays_Value.Size = New System.Drawing.Size(208, 17)
        Me.lblCodePays_Value.StylePriority.UseBackColor = False
        Me.lblCodePays_Value.Text = "CODE_PAYS"
        Me.lblCodePays_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrCrossBandBox2
        '
        Me.XrCrossBandBox2.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox2.BorderWidth = 1
        Me.XrCrossBandBox2.EndBand = Me.GroupHeader_Normal
        Me.XrCrossBandBox2.EndPoint = New System.Drawing.Point(0, 42)
        Me.XrCrossBandBox2.Name = "XrCrossBandBox2"
        Me.XrCrossBandBox2.StartBand = Me.GroupHeader_Normal
        Me.XrCrossBandBox2.StartPoint = New System.Drawing.Point(0, 8)
        Me.XrCrossBandBox2.Width = 783
        '
        'XrCrossBandBox3
        '
        Me.XrCrossBandBox3.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox3.BorderWidth = 1
        Me.XrCrossBandBox3.EndBand = Me.GroupHeader_INT_EUR_SWIFT
        Me.XrCrossBandBox3.EndPoint = New System.Drawing.Point(0, 58)
        Me.XrCrossBandBox3.Name = "XrCrossBandBox3"
        Me.XrCrossBandBox3.StartBand = Me.GroupHeader_INT_EUR_SWIFT
        Me.XrCrossBandBox3.StartPoint = New System.Drawing.Point(0, 8)
        Me.XrCrossBandBox3.Width = 783
        '
        'XR_VIR_VirementsStockListe
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageHeader, Me.ReportFooter, Me.PageFooter, Me.GroupFooter, Me.DetailReportListe, Me.DetailReportSousTotal, Me.GroupHeader_Normal, Me.GroupHeaderRecherche, Me.GroupHeaderSelection, Me.GroupHeader, Me.GroupHeader_INT_EUR_SWIFT, Me.DetailReport})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox1, Me.XrCrossBandBox2, Me.XrCrossBandBox3})
        Me.FormattingRuleSheet.AddRange(New DevExpress.XtraReports.UI.FormattingRule() {Me.FormattingRule1})
        Me.Margins = New System.Drawing.Printing.Margins(22, 21, 80, 40)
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
    Friend WithEvents lblSelection As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRecherche As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text17 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents TextLibelle As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text27 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSocNom As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVIR_MONTANT As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVIR_REF_OPE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVIR_LIBELLE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVIR_RS As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBENEF_CODE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVIR_EXECUTION As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FormattingRule1 As DevExpress.XtraReports.UI.FormattingRule
    Friend WithEvents lblMontantTotal As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNbTotalVir As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSousTotalFormule As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents DetailReportListe As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailListe As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReportSousTotal As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailSousTotal As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents GroupHeader_Normal As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderRecherche As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderSelection As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents GroupHeader As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeader_INT_EUR_SWIFT As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents XrLabel7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBanque As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel12 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailReport As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailINT_EUR_SWIFT As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents lblBenefCode_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRaisonSocial_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBanque_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblReferenceOperation_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMontant_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDateExecution_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCodePays_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrCrossBandBox2 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrCrossBandBox3 As DevExpress.XtraReports.UI.XRCrossBandBox
End Class
