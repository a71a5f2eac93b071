<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class XR_PREL_PrelevementsStockListe
    Inherits DevExpress.XtraReports.UI.XtraReport

    'Component overrides dispose to clean up the component list.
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
    'It can be modified using the Report Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.lblSousTotal = New DevExpress.XtraReports.UI.XRLabel
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.Text16 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSoc = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.Box2 = New DevExpress.XtraReports.UI.XRControl
        Me.lblSelection = New DevExpress.XtraReports.UI.XRLabel
        Me.lblRecherche = New DevExpress.XtraReports.UI.XRLabel
        Me.Text3 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text7 = New DevExpress.XtraReports.UI.XRLabel
        Me.Box3 = New DevExpress.XtraReports.UI.XRControl
        Me.Text9 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text10 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text5 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text17 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDEST_CODE = New DevExpress.XtraReports.UI.XRLabel
        Me.lblPRE_RS = New DevExpress.XtraReports.UI.XRLabel
        Me.lblPRE_MONTANT = New DevExpress.XtraReports.UI.XRLabel
        Me.lblPRE_EXECUTION = New DevExpress.XtraReports.UI.XRLabel
        Me.lblPRE_LIBELLE = New DevExpress.XtraReports.UI.XRLabel
        Me.lblPRE_REF = New DevExpress.XtraReports.UI.XRLabel
        Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand
        Me.lblTotal_1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTotal_2 = New DevExpress.XtraReports.UI.XRLabel
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.Text26 = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailReport = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailListe = New DevExpress.XtraReports.UI.DetailBand
        Me.GroupFooterSousTotal = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.GroupHeader1 = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupHeaderRecherche = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupHeaderSelection = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupFooter1 = New DevExpress.XtraReports.UI.GroupFooterBand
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
        'lblSousTotal
        '
        Me.lblSousTotal.BackColor = System.Drawing.Color.Transparent
        Me.lblSousTotal.BorderColor = System.Drawing.Color.Black
        Me.lblSousTotal.CanGrow = False
        Me.lblSousTotal.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblSousTotal.ForeColor = System.Drawing.Color.Black
        Me.lblSousTotal.Location = New System.Drawing.Point(0, 0)
        Me.lblSousTotal.Name = "lblSousTotal"
        Me.lblSousTotal.Size = New System.Drawing.Size(667, 14)
        Me.lblSousTotal.StylePriority.UseBackColor = False
        Me.lblSousTotal.Text = "SousTotal"
        Me.lblSousTotal.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'PageHeader
        '
        Me.PageHeader.BackColor = System.Drawing.Color.Transparent
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text16, Me.lblSoc, Me.lblDate, Me.XrPageInfo1, Me.Box2})
        Me.PageHeader.Height = 83
        Me.PageHeader.Name = "PageHeader"
        Me.PageHeader.StylePriority.UseBackColor = False
        '
        'Text16
        '
        Me.Text16.BackColor = System.Drawing.Color.Transparent
        Me.Text16.BorderColor = System.Drawing.Color.Black
        Me.Text16.CanGrow = False
        Me.Text16.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Text16.ForeColor = System.Drawing.Color.Black
        Me.Text16.Location = New System.Drawing.Point(0, 25)
        Me.Text16.Name = "Text16"
        Me.Text16.Size = New System.Drawing.Size(667, 25)
        Me.Text16.StylePriority.UseBackColor = False
        Me.Text16.StylePriority.UseTextAlignment = False
        Me.Text16.Text = "Liste des prélèvements en attente"
        Me.Text16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblSoc
        '
        Me.lblSoc.BackColor = System.Drawing.Color.Transparent
        Me.lblSoc.BorderColor = System.Drawing.Color.Black
        Me.lblSoc.CanGrow = False
        Me.lblSoc.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblSoc.ForeColor = System.Drawing.Color.Black
        Me.lblSoc.Location = New System.Drawing.Point(0, 50)
        Me.lblSoc.Name = "lblSoc"
        Me.lblSoc.Size = New System.Drawing.Size(667, 25)
        Me.lblSoc.StylePriority.UseBackColor = False
        Me.lblSoc.StylePriority.UseTextAlignment = False
        Me.lblSoc.Text = "Société : strNom_Soc"
        Me.lblSoc.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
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
        'Box2
        '
        Me.Box2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Box2.BorderColor = System.Drawing.Color.Black
        Me.Box2.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box2.Location = New System.Drawing.Point(0, 25)
        Me.Box2.Name = "Box2"
        Me.Box2.Size = New System.Drawing.Size(667, 50)
        Me.Box2.StylePriority.UseBackColor = False
        Me.Box2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSelection
        '
        Me.lblSelection.BackColor = System.Drawing.Color.Transparent
        Me.lblSelection.BorderColor = System.Drawing.Color.Black
        Me.lblSelection.CanGrow = False
        Me.lblSelection.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblSelection.ForeColor = System.Drawing.Color.Black
        Me.lblSelection.Location = New System.Drawing.Point(0, 0)
        Me.lblSelection.Name = "lblSelection"
        Me.lblSelection.Size = New System.Drawing.Size(667, 14)
        Me.lblSelection.StylePriority.UseBackColor = False
        Me.lblSelection.Text = "Selection"
        Me.lblSelection.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblRecherche
        '
        Me.lblRecherche.BackColor = System.Drawing.Color.Transparent
        Me.lblRecherche.BorderColor = System.Drawing.Color.Black
        Me.lblRecherche.CanGrow = False
        Me.lblRecherche.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblRecherche.ForeColor = System.Drawing.Color.Black
        Me.lblRecherche.Location = New System.Drawing.Point(0, 0)
        Me.lblRecherche.Name = "lblRecherche"
        Me.lblRecherche.Size = New System.Drawing.Size(667, 14)
        Me.lblRecherche.StylePriority.UseBackColor = False
        Me.lblRecherche.Text = "Recherche"
        Me.lblRecherche.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text3
        '
        Me.Text3.BackColor = System.Drawing.Color.Transparent
        Me.Text3.BorderColor = System.Drawing.Color.Black
        Me.Text3.CanGrow = False
        Me.Text3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text3.ForeColor = System.Drawing.Color.Black
        Me.Text3.Location = New System.Drawing.Point(2, 0)
        Me.Text3.Name = "Text3"
        Me.Text3.Size = New System.Drawing.Size(156, 14)
        Me.Text3.StylePriority.UseBackColor = False
        Me.Text3.StylePriority.UseTextAlignment = False
        Me.Text3.Text = "Code destinataire"
        Me.Text3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text7
        '
        Me.Text7.BackColor = System.Drawing.Color.Transparent
        Me.Text7.BorderColor = System.Drawing.Color.Black
        Me.Text7.CanGrow = False
        Me.Text7.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text7.ForeColor = System.Drawing.Color.Black
        Me.Text7.Location = New System.Drawing.Point(508, 0)
        Me.Text7.Name = "Text7"
        Me.Text7.Size = New System.Drawing.Size(100, 14)
        Me.Text7.StylePriority.UseBackColor = False
        Me.Text7.StylePriority.UseTextAlignment = False
        Me.Text7.Text = "Montant"
        Me.Text7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Box3
        '
        Me.Box3.BackColor = System.Drawing.Color.Transparent
        Me.Box3.BorderColor = System.Drawing.Color.Black
        Me.Box3.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box3.Location = New System.Drawing.Point(0, 0)
        Me.Box3.Name = "Box3"
        Me.Box3.Size = New System.Drawing.Size(667, 14)
        Me.Box3.StylePriority.UseBackColor = False
        Me.Box3.StylePriority.UseTextAlignment = False
        Me.Box3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Text9
        '
        Me.Text9.BackColor = System.Drawing.Color.Transparent
        Me.Text9.BorderColor = System.Drawing.Color.Black
        Me.Text9.CanGrow = False
        Me.Text9.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text9.ForeColor = System.Drawing.Color.Black
        Me.Text9.Location = New System.Drawing.Point(158, 0)
        Me.Text9.Name = "Text9"
        Me.Text9.Size = New System.Drawing.Size(158, 14)
        Me.Text9.StylePriority.UseBackColor = False
        Me.Text9.StylePriority.UseTextAlignment = False
        Me.Text9.Text = "Code bénéficiaire"
        Me.Text9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text10
        '
        Me.Text10.BackColor = System.Drawing.Color.Transparent
        Me.Text10.BorderColor = System.Drawing.Color.Black
        Me.Text10.CanGrow = False
        Me.Text10.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text10.ForeColor = System.Drawing.Color.Black
        Me.Text10.Location = New System.Drawing.Point(317, 0)
        Me.Text10.Name = "Text10"
        Me.Text10.Size = New System.Drawing.Size(100, 14)
        Me.Text10.StylePriority.UseBackColor = False
        Me.Text10.StylePriority.UseTextAlignment = False
        Me.Text10.Text = "Libellé"
        Me.Text10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text5
        '
        Me.Text5.BackColor = System.Drawing.Color.Transparent
        Me.Text5.BorderColor = System.Drawing.Color.Black
        Me.Text5.CanGrow = False
        Me.Text5.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text5.ForeColor = System.Drawing.Color.Black
        Me.Text5.Location = New System.Drawing.Point(417, 0)
        Me.Text5.Name = "Text5"
        Me.Text5.Size = New System.Drawing.Size(92, 14)
        Me.Text5.StylePriority.UseBackColor = False
        Me.Text5.StylePriority.UseTextAlignment = False
        Me.Text5.Text = "Référence"
        Me.Text5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text17
        '
        Me.Text17.BackColor = System.Drawing.Color.Transparent
        Me.Text17.BorderColor = System.Drawing.Color.Black
        Me.Text17.CanGrow = False
        Me.Text17.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text17.ForeColor = System.Drawing.Color.Black
        Me.Text17.Location = New System.Drawing.Point(615, 0)
        Me.Text17.Name = "Text17"
        Me.Text17.Size = New System.Drawing.Size(50, 14)
        Me.Text17.StylePriority.UseBackColor = False
        Me.Text17.StylePriority.UseTextAlignment = False
        Me.Text17.Text = "Exécution"
        Me.Text17.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDEST_CODE
        '
        Me.lblDEST_CODE.BackColor = System.Drawing.Color.Transparent
        Me.lblDEST_CODE.BorderColor = System.Drawing.Color.Black
        Me.lblDEST_CODE.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDEST_CODE.ForeColor = System.Drawing.Color.Black
        Me.lblDEST_CODE.Location = New System.Drawing.Point(2, 0)
        Me.lblDEST_CODE.Name = "lblDEST_CODE"
        Me.lblDEST_CODE.Size = New System.Drawing.Size(158, 14)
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
        Me.lblPRE_RS.Location = New System.Drawing.Point(158, 0)
        Me.lblPRE_RS.Name = "lblPRE_RS"
        Me.lblPRE_RS.Size = New System.Drawing.Size(158, 14)
        Me.lblPRE_RS.StylePriority.UseBackColor = False
        Me.lblPRE_RS.StylePriority.UseTextAlignment = False
        Me.lblPRE_RS.Text = "PRE_RS"
        Me.lblPRE_RS.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblPRE_MONTANT
        '
        Me.lblPRE_MONTANT.BackColor = System.Drawing.Color.Transparent
        Me.lblPRE_MONTANT.BorderColor = System.Drawing.Color.Black
        Me.lblPRE_MONTANT.CanGrow = False
        Me.lblPRE_MONTANT.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblPRE_MONTANT.ForeColor = System.Drawing.Color.Black
        Me.lblPRE_MONTANT.Location = New System.Drawing.Point(508, 0)
        Me.lblPRE_MONTANT.Name = "lblPRE_MONTANT"
        Me.lblPRE_MONTANT.Size = New System.Drawing.Size(100, 14)
        Me.lblPRE_MONTANT.StylePriority.UseBackColor = False
        Me.lblPRE_MONTANT.StylePriority.UseTextAlignment = False
        Me.lblPRE_MONTANT.Text = "PRE_MONTANT"
        Me.lblPRE_MONTANT.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblPRE_EXECUTION
        '
        Me.lblPRE_EXECUTION.BackColor = System.Drawing.Color.Transparent
        Me.lblPRE_EXECUTION.BorderColor = System.Drawing.Color.Black
        Me.lblPRE_EXECUTION.CanGrow = False
        Me.lblPRE_EXECUTION.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblPRE_EXECUTION.ForeColor = System.Drawing.Color.Black
        Me.lblPRE_EXECUTION.Location = New System.Drawing.Point(615, 0)
        Me.lblPRE_EXECUTION.Name = "lblPRE_EXECUTION"
        Me.lblPRE_EXECUTION.Size = New System.Drawing.Size(50, 14)
        Me.lblPRE_EXECUTION.StylePriority.UseBackColor = False
        Me.lblPRE_EXECUTION.StylePriority.UseTextAlignment = False
        Me.lblPRE_EXECUTION.Text = "PRE_EXECUTION"
        Me.lblPRE_EXECUTION.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblPRE_LIBELLE
        '
        Me.lblPRE_LIBELLE.BackColor = System.Drawing.Color.Transparent
        Me.lblPRE_LIBELLE.BorderColor = System.Drawing.Color.Black
        Me.lblPRE_LIBELLE.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblPRE_LIBELLE.ForeColor = System.Drawing.Color.Black
        Me.lblPRE_LIBELLE.Location = New System.Drawing.Point(317, 0)
        Me.lblPRE_LIBELLE.Name = "lblPRE_LIBELLE"
        Me.lblPRE_LIBELLE.Size = New System.Drawing.Size(98, 14)
        Me.lblPRE_LIBELLE.StylePriority.UseBackColor = False
        Me.lblPRE_LIBELLE.StylePriority.UseTextAlignment = False
        Me.lblPRE_LIBELLE.Text = "PRE_LIBELLE"
        Me.lblPRE_LIBELLE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblPRE_REF
        '
        Me.lblPRE_REF.BackColor = System.Drawing.Color.Transparent
        Me.lblPRE_REF.BorderColor = System.Drawing.Color.Black
        Me.lblPRE_REF.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblPRE_REF.ForeColor = System.Drawing.Color.Black
        Me.lblPRE_REF.Location = New System.Drawing.Point(417, 0)
        Me.lblPRE_REF.Name = "lblPRE_REF"
        Me.lblPRE_REF.Size = New System.Drawing.Size(91, 14)
        Me.lblPRE_REF.StylePriority.UseBackColor = False
        Me.lblPRE_REF.StylePriority.UseTextAlignment = False
        Me.lblPRE_REF.Text = "PRE_REF"
        Me.lblPRE_REF.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'ReportFooter
        '
        Me.ReportFooter.BackColor = System.Drawing.Color.Transparent
        Me.ReportFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTotal_1, Me.lblTotal_2})
        Me.ReportFooter.Height = 36
        Me.ReportFooter.Name = "ReportFooter"
        Me.ReportFooter.StylePriority.UseBackColor = False
        '
        'lblTotal_1
        '
        Me.lblTotal_1.BackColor = System.Drawing.Color.Transparent
        Me.lblTotal_1.BorderColor = System.Drawing.Color.Black
        Me.lblTotal_1.CanGrow = False
        Me.lblTotal_1.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblTotal_1.ForeColor = System.Drawing.Color.Black
        Me.lblTotal_1.Location = New System.Drawing.Point(0, 8)
        Me.lblTotal_1.Name = "lblTotal_1"
        Me.lblTotal_1.Size = New System.Drawing.Size(667, 14)
        Me.lblTotal_1.StylePriority.UseBackColor = False
        Me.lblTotal_1.Text = "Total_1"
        Me.lblTotal_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblTotal_2
        '
        Me.lblTotal_2.BackColor = System.Drawing.Color.Transparent
        Me.lblTotal_2.BorderColor = System.Drawing.Color.Black
        Me.lblTotal_2.CanGrow = False
        Me.lblTotal_2.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblTotal_2.ForeColor = System.Drawing.Color.Black
        Me.lblTotal_2.Location = New System.Drawing.Point(0, 22)
        Me.lblTotal_2.Name = "lblTotal_2"
        Me.lblTotal_2.Size = New System.Drawing.Size(667, 14)
        Me.lblTotal_2.StylePriority.UseBackColor = False
        Me.lblTotal_2.Text = "Total_2"
        Me.lblTotal_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        Me.DetailReport.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailListe, Me.GroupFooterSousTotal})
        Me.DetailReport.Level = 0
        Me.DetailReport.Name = "DetailReport"
        '
        'DetailListe
        '
        Me.DetailListe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDEST_CODE, Me.lblPRE_REF, Me.lblPRE_LIBELLE, Me.lblPRE_EXECUTION, Me.lblPRE_MONTANT, Me.lblPRE_RS})
        Me.DetailListe.Height = 14
        Me.DetailListe.Name = "DetailListe"
        '
        'GroupFooterSousTotal
        '
        Me.GroupFooterSousTotal.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblSousTotal})
        Me.GroupFooterSousTotal.Height = 14
        Me.GroupFooterSousTotal.Name = "GroupFooterSousTotal"
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text3, Me.Text17, Me.Text5, Me.Text10, Me.Text9, Me.Text7, Me.Box3})
        Me.GroupHeader1.Height = 20
        Me.GroupHeader1.Name = "GroupHeader1"
        Me.GroupHeader1.RepeatEveryPage = True
        '
        'GroupHeaderRecherche
        '
        Me.GroupHeaderRecherche.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblRecherche})
        Me.GroupHeaderRecherche.Height = 21
        Me.GroupHeaderRecherche.Level = 1
        Me.GroupHeaderRecherche.Name = "GroupHeaderRecherche"
        '
        'GroupHeaderSelection
        '
        Me.GroupHeaderSelection.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblSelection})
        Me.GroupHeaderSelection.Height = 21
        Me.GroupHeaderSelection.Level = 2
        Me.GroupHeaderSelection.Name = "GroupHeaderSelection"
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Height = 2
        Me.GroupFooter1.Name = "GroupFooter1"
        Me.GroupFooter1.RepeatEveryPage = True
        '
        'XrCrossBandBox1
        '
        Me.XrCrossBandBox1.AnchorVertical = CType((DevExpress.XtraReports.UI.VerticalAnchorStyles.Top Or DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom), DevExpress.XtraReports.UI.VerticalAnchorStyles)
        Me.XrCrossBandBox1.BorderWidth = 1
        Me.XrCrossBandBox1.EndBand = Me.GroupFooter1
        Me.XrCrossBandBox1.EndPoint = New System.Drawing.Point(0, 2)
        Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
        Me.XrCrossBandBox1.StartBand = Me.GroupHeader1
        Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(0, 18)
        Me.XrCrossBandBox1.Width = 667
        '
        'XR_PREL_PrelevementsStockListe
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageHeader, Me.ReportFooter, Me.PageFooter, Me.DetailReport, Me.GroupHeader1, Me.GroupHeaderRecherche, Me.GroupHeaderSelection, Me.GroupFooter1})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox1})
        Me.Margins = New System.Drawing.Printing.Margins(80, 80, 80, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "9.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents lblSousTotal As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents Box2 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents Text16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSoc As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSelection As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRecherche As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Box3 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents Text9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text17 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDEST_CODE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPRE_RS As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPRE_MONTANT As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPRE_EXECUTION As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPRE_LIBELLE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPRE_REF As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportFooter As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents lblTotal_1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTotal_2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents DetailReport As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailListe As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents GroupFooterSousTotal As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents Text26 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeader1 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderRecherche As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderSelection As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents GroupFooter1 As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox
End Class
