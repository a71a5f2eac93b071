<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_SDD_PrelevementsAExec
    Inherits DevExpress.XtraReports.UI.XtraReport

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur de formes Windows
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur de formes Windows
    'Elle peut être modifiée à l'aide du Concepteur de formes Windows.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.lblDdMontant = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDdRs = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDestCode = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDdExecution = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrControl5 = New DevExpress.XtraReports.UI.XRControl()
        Me.GroupHeader = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.Text3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text17 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblSocNom = New DevExpress.XtraReports.UI.XRLabel()
        Me.Box3 = New DevExpress.XtraReports.UI.XRControl()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.lblTitre = New DevExpress.XtraReports.UI.XRLabel()
        Me.Box2 = New DevExpress.XtraReports.UI.XRControl()
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.lblTotalEqu = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblTotalMontant = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblTotalNbVir = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.Text11 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.DetailReportListe = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.DetailListe = New DevExpress.XtraReports.UI.DetailBand()
        Me.DetailReportSousTotal = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.DetailSousTotal = New DevExpress.XtraReports.UI.DetailBand()
        Me.lblSousTotalEqu = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblSousTotalMontant = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblSousTotalNbVir = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailReportSautDePage = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.DetailSautDePage = New DevExpress.XtraReports.UI.DetailBand()
        Me.XrPageBreak1 = New DevExpress.XtraReports.UI.XRPageBreak()
        Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Height = 0
        Me.Detail.Name = "Detail"
        '
        'lblDdMontant
        '
        Me.lblDdMontant.BackColor = System.Drawing.Color.Transparent
        Me.lblDdMontant.BorderColor = System.Drawing.Color.Black
        Me.lblDdMontant.CanGrow = False
        Me.lblDdMontant.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDdMontant.ForeColor = System.Drawing.Color.Black
        Me.lblDdMontant.Location = New System.Drawing.Point(450, 0)
        Me.lblDdMontant.Name = "lblDdMontant"
        Me.lblDdMontant.Size = New System.Drawing.Size(158, 14)
        Me.lblDdMontant.StylePriority.UseBackColor = False
        Me.lblDdMontant.StylePriority.UseTextAlignment = False
        Me.lblDdMontant.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblDdRs
        '
        Me.lblDdRs.BackColor = System.Drawing.Color.Transparent
        Me.lblDdRs.BorderColor = System.Drawing.Color.Black
        Me.lblDdRs.CanGrow = False
        Me.lblDdRs.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDdRs.ForeColor = System.Drawing.Color.Black
        Me.lblDdRs.Location = New System.Drawing.Point(208, 0)
        Me.lblDdRs.Name = "lblDdRs"
        Me.lblDdRs.Size = New System.Drawing.Size(242, 14)
        Me.lblDdRs.StylePriority.UseBackColor = False
        Me.lblDdRs.StylePriority.UseTextAlignment = False
        Me.lblDdRs.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDestCode
        '
        Me.lblDestCode.BackColor = System.Drawing.Color.Transparent
        Me.lblDestCode.BorderColor = System.Drawing.Color.Black
        Me.lblDestCode.CanGrow = False
        Me.lblDestCode.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDestCode.ForeColor = System.Drawing.Color.Black
        Me.lblDestCode.Location = New System.Drawing.Point(2, 0)
        Me.lblDestCode.Name = "lblDestCode"
        Me.lblDestCode.Size = New System.Drawing.Size(206, 14)
        Me.lblDestCode.StylePriority.UseBackColor = False
        Me.lblDestCode.StylePriority.UseTextAlignment = False
        Me.lblDestCode.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDdExecution
        '
        Me.lblDdExecution.BackColor = System.Drawing.Color.Transparent
        Me.lblDdExecution.BorderColor = System.Drawing.Color.Black
        Me.lblDdExecution.CanGrow = False
        Me.lblDdExecution.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDdExecution.ForeColor = System.Drawing.Color.Black
        Me.lblDdExecution.Location = New System.Drawing.Point(615, 0)
        Me.lblDdExecution.Name = "lblDdExecution"
        Me.lblDdExecution.Size = New System.Drawing.Size(50, 14)
        Me.lblDdExecution.StylePriority.UseBackColor = False
        Me.lblDdExecution.StylePriority.UseTextAlignment = False
        Me.lblDdExecution.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrControl5
        '
        Me.XrControl5.BackColor = System.Drawing.Color.Transparent
        Me.XrControl5.BorderColor = System.Drawing.Color.Black
        Me.XrControl5.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrControl5.Location = New System.Drawing.Point(0, 0)
        Me.XrControl5.Name = "XrControl5"
        Me.XrControl5.Size = New System.Drawing.Size(667, 14)
        Me.XrControl5.StylePriority.UseBackColor = False
        Me.XrControl5.StylePriority.UseBorders = False
        Me.XrControl5.StylePriority.UseTextAlignment = False
        Me.XrControl5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeader
        '
        Me.GroupHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text3, Me.Text6, Me.Text4, Me.Text17, Me.lblSocNom, Me.Box3})
        Me.GroupHeader.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("SOC_CODE", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeader.Height = 55
        Me.GroupHeader.Level = 1
        Me.GroupHeader.Name = "GroupHeader"
        Me.GroupHeader.RepeatEveryPage = True
        '
        'Text3
        '
        Me.Text3.BackColor = System.Drawing.Color.Transparent
        Me.Text3.BorderColor = System.Drawing.Color.Black
        Me.Text3.CanGrow = False
        Me.Text3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text3.ForeColor = System.Drawing.Color.Black
        Me.Text3.Location = New System.Drawing.Point(0, 25)
        Me.Text3.Name = "Text3"
        Me.Text3.Size = New System.Drawing.Size(208, 21)
        Me.Text3.StylePriority.UseBackColor = False
        Me.Text3.StylePriority.UseTextAlignment = False
        Me.Text3.Text = "Code bénéficiaire"
        Me.Text3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text6
        '
        Me.Text6.BackColor = System.Drawing.Color.Transparent
        Me.Text6.BorderColor = System.Drawing.Color.Black
        Me.Text6.CanGrow = False
        Me.Text6.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text6.ForeColor = System.Drawing.Color.Black
        Me.Text6.Location = New System.Drawing.Point(208, 25)
        Me.Text6.Name = "Text6"
        Me.Text6.Size = New System.Drawing.Size(242, 21)
        Me.Text6.StylePriority.UseBackColor = False
        Me.Text6.StylePriority.UseTextAlignment = False
        Me.Text6.Text = "Raison sociale"
        Me.Text6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text4
        '
        Me.Text4.BackColor = System.Drawing.Color.Transparent
        Me.Text4.BorderColor = System.Drawing.Color.Black
        Me.Text4.CanGrow = False
        Me.Text4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text4.ForeColor = System.Drawing.Color.Black
        Me.Text4.Location = New System.Drawing.Point(450, 25)
        Me.Text4.Name = "Text4"
        Me.Text4.Size = New System.Drawing.Size(158, 21)
        Me.Text4.StylePriority.UseBackColor = False
        Me.Text4.StylePriority.UseTextAlignment = False
        Me.Text4.Text = "Montant"
        Me.Text4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Text17
        '
        Me.Text17.BackColor = System.Drawing.Color.Transparent
        Me.Text17.BorderColor = System.Drawing.Color.Black
        Me.Text17.CanGrow = False
        Me.Text17.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text17.ForeColor = System.Drawing.Color.Black
        Me.Text17.Location = New System.Drawing.Point(615, 25)
        Me.Text17.Name = "Text17"
        Me.Text17.Size = New System.Drawing.Size(50, 21)
        Me.Text17.StylePriority.UseBackColor = False
        Me.Text17.StylePriority.UseTextAlignment = False
        Me.Text17.Text = "Exécution"
        Me.Text17.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblSocNom
        '
        Me.lblSocNom.BackColor = System.Drawing.Color.Transparent
        Me.lblSocNom.BorderColor = System.Drawing.Color.Black
        Me.lblSocNom.CanGrow = False
        Me.lblSocNom.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblSocNom.ForeColor = System.Drawing.Color.Black
        Me.lblSocNom.Location = New System.Drawing.Point(0, 0)
        Me.lblSocNom.Name = "lblSocNom"
        Me.lblSocNom.Size = New System.Drawing.Size(667, 13)
        Me.lblSocNom.StylePriority.UseBackColor = False
        Me.lblSocNom.Text = "Société :"
        Me.lblSocNom.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Box3
        '
        Me.Box3.BackColor = System.Drawing.Color.Transparent
        Me.Box3.BorderColor = System.Drawing.Color.Black
        Me.Box3.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.Box3.Location = New System.Drawing.Point(0, 25)
        Me.Box3.Name = "Box3"
        Me.Box3.Size = New System.Drawing.Size(667, 21)
        Me.Box3.StylePriority.UseBackColor = False
        Me.Box3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTitre, Me.Box2, Me.lblDate, Me.XrPageInfo1})
        Me.PageHeader.Height = 77
        Me.PageHeader.Name = "PageHeader"
        '
        'lblTitre
        '
        Me.lblTitre.BackColor = System.Drawing.Color.Transparent
        Me.lblTitre.BorderColor = System.Drawing.Color.Black
        Me.lblTitre.CanGrow = False
        Me.lblTitre.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitre.ForeColor = System.Drawing.Color.Black
        Me.lblTitre.Location = New System.Drawing.Point(0, 25)
        Me.lblTitre.Name = "lblTitre"
        Me.lblTitre.Padding = New DevExpress.XtraPrinting.PaddingInfo(40, 40, 0, 0, 100.0!)
        Me.lblTitre.Size = New System.Drawing.Size(667, 42)
        Me.lblTitre.StylePriority.UseBackColor = False
        Me.lblTitre.StylePriority.UsePadding = False
        Me.lblTitre.StylePriority.UseTextAlignment = False
        Me.lblTitre.Text = "Titre"
        Me.lblTitre.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Box2
        '
        Me.Box2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Box2.BorderColor = System.Drawing.Color.Black
        Me.Box2.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.Box2.Location = New System.Drawing.Point(0, 25)
        Me.Box2.Name = "Box2"
        Me.Box2.Size = New System.Drawing.Size(667, 42)
        Me.Box2.StylePriority.UseBackColor = False
        Me.Box2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        Me.ReportFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTotalEqu, Me.lblTotalMontant, Me.lblTotalNbVir})
        Me.ReportFooter.Height = 47
        Me.ReportFooter.Name = "ReportFooter"
        '
        'lblTotalEqu
        '
        Me.lblTotalEqu.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalEqu.BorderColor = System.Drawing.Color.Black
        Me.lblTotalEqu.CanGrow = False
        Me.lblTotalEqu.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblTotalEqu.ForeColor = System.Drawing.Color.Black
        Me.lblTotalEqu.Location = New System.Drawing.Point(0, 34)
        Me.lblTotalEqu.Name = "lblTotalEqu"
        Me.lblTotalEqu.Size = New System.Drawing.Size(667, 13)
        Me.lblTotalEqu.StylePriority.UseBackColor = False
        Me.lblTotalEqu.StylePriority.UseTextAlignment = False
        Me.lblTotalEqu.Text = "TotalEqu"
        Me.lblTotalEqu.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblTotalMontant
        '
        Me.lblTotalMontant.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalMontant.BorderColor = System.Drawing.Color.Black
        Me.lblTotalMontant.CanGrow = False
        Me.lblTotalMontant.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblTotalMontant.ForeColor = System.Drawing.Color.Black
        Me.lblTotalMontant.Location = New System.Drawing.Point(0, 21)
        Me.lblTotalMontant.Name = "lblTotalMontant"
        Me.lblTotalMontant.Size = New System.Drawing.Size(667, 13)
        Me.lblTotalMontant.StylePriority.UseBackColor = False
        Me.lblTotalMontant.StylePriority.UseTextAlignment = False
        Me.lblTotalMontant.Text = "TotalMontant"
        Me.lblTotalMontant.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblTotalNbVir
        '
        Me.lblTotalNbVir.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalNbVir.BorderColor = System.Drawing.Color.Black
        Me.lblTotalNbVir.CanGrow = False
        Me.lblTotalNbVir.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblTotalNbVir.ForeColor = System.Drawing.Color.Black
        Me.lblTotalNbVir.Location = New System.Drawing.Point(0, 8)
        Me.lblTotalNbVir.Name = "lblTotalNbVir"
        Me.lblTotalNbVir.Size = New System.Drawing.Size(667, 13)
        Me.lblTotalNbVir.StylePriority.UseBackColor = False
        Me.lblTotalNbVir.StylePriority.UseTextAlignment = False
        Me.lblTotalNbVir.Text = "Nombre de prélèvements SEPA (toutes sociétés) :"
        Me.lblTotalNbVir.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text11})
        Me.PageFooter.Height = 32
        Me.PageFooter.Name = "PageFooter"
        '
        'Text11
        '
        Me.Text11.BackColor = System.Drawing.Color.Transparent
        Me.Text11.BorderColor = System.Drawing.Color.Black
        Me.Text11.CanGrow = False
        Me.Text11.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text11.ForeColor = System.Drawing.Color.Black
        Me.Text11.Location = New System.Drawing.Point(0, 17)
        Me.Text11.Name = "Text11"
        Me.Text11.Size = New System.Drawing.Size(667, 15)
        Me.Text11.StylePriority.UseBackColor = False
        Me.Text11.Text = "TURBO Suite Entreprise v2"
        Me.Text11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'GroupFooter
        '
        Me.GroupFooter.Height = 2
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
        Me.DetailListe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDestCode, Me.lblDdExecution, Me.lblDdRs, Me.lblDdMontant, Me.XrControl5})
        Me.DetailListe.Height = 14
        Me.DetailListe.Name = "DetailListe"
        '
        'DetailReportSousTotal
        '
        Me.DetailReportSousTotal.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailSousTotal})
        Me.DetailReportSousTotal.Level = 1
        Me.DetailReportSousTotal.Name = "DetailReportSousTotal"
        '
        'DetailSousTotal
        '
        Me.DetailSousTotal.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblSousTotalEqu, Me.lblSousTotalMontant, Me.lblSousTotalNbVir})
        Me.DetailSousTotal.Height = 71
        Me.DetailSousTotal.Name = "DetailSousTotal"
        '
        'lblSousTotalEqu
        '
        Me.lblSousTotalEqu.BackColor = System.Drawing.Color.Transparent
        Me.lblSousTotalEqu.BorderColor = System.Drawing.Color.Black
        Me.lblSousTotalEqu.CanGrow = False
        Me.lblSousTotalEqu.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblSousTotalEqu.ForeColor = System.Drawing.Color.Black
        Me.lblSousTotalEqu.Location = New System.Drawing.Point(0, 58)
        Me.lblSousTotalEqu.Name = "lblSousTotalEqu"
        Me.lblSousTotalEqu.Size = New System.Drawing.Size(667, 12)
        Me.lblSousTotalEqu.StylePriority.UseBackColor = False
        Me.lblSousTotalEqu.StylePriority.UseTextAlignment = False
        Me.lblSousTotalEqu.Text = "équivalent à :"
        Me.lblSousTotalEqu.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblSousTotalMontant
        '
        Me.lblSousTotalMontant.BackColor = System.Drawing.Color.Transparent
        Me.lblSousTotalMontant.BorderColor = System.Drawing.Color.Black
        Me.lblSousTotalMontant.CanGrow = False
        Me.lblSousTotalMontant.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblSousTotalMontant.ForeColor = System.Drawing.Color.Black
        Me.lblSousTotalMontant.Location = New System.Drawing.Point(0, 33)
        Me.lblSousTotalMontant.Name = "lblSousTotalMontant"
        Me.lblSousTotalMontant.Size = New System.Drawing.Size(667, 12)
        Me.lblSousTotalMontant.StylePriority.UseBackColor = False
        Me.lblSousTotalMontant.StylePriority.UseTextAlignment = False
        Me.lblSousTotalMontant.Text = "Montant :"
        Me.lblSousTotalMontant.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblSousTotalNbVir
        '
        Me.lblSousTotalNbVir.BackColor = System.Drawing.Color.Transparent
        Me.lblSousTotalNbVir.BorderColor = System.Drawing.Color.Black
        Me.lblSousTotalNbVir.CanGrow = False
        Me.lblSousTotalNbVir.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblSousTotalNbVir.ForeColor = System.Drawing.Color.Black
        Me.lblSousTotalNbVir.Location = New System.Drawing.Point(0, 8)
        Me.lblSousTotalNbVir.Name = "lblSousTotalNbVir"
        Me.lblSousTotalNbVir.Size = New System.Drawing.Size(667, 13)
        Me.lblSousTotalNbVir.StylePriority.UseBackColor = False
        Me.lblSousTotalNbVir.StylePriority.UseTextAlignment = False
        Me.lblSousTotalNbVir.Text = "Nombre de prélèvements SEPA sélectionnés pour cette société :"
        Me.lblSousTotalNbVir.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'DetailReportSautDePage
        '
        Me.DetailReportSautDePage.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailSautDePage})
        Me.DetailReportSautDePage.Level = 2
        Me.DetailReportSautDePage.Name = "DetailReportSautDePage"
        '
        'DetailSautDePage
        '
        Me.DetailSautDePage.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPageBreak1})
        Me.DetailSautDePage.Height = 2
        Me.DetailSautDePage.Name = "DetailSautDePage"
        '
        'XrPageBreak1
        '
        Me.XrPageBreak1.Location = New System.Drawing.Point(0, 0)
        Me.XrPageBreak1.Name = "XrPageBreak1"
        '
        'XrCrossBandBox1
        '
        Me.XrCrossBandBox1.AnchorVertical = CType((DevExpress.XtraReports.UI.VerticalAnchorStyles.Top Or DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom), DevExpress.XtraReports.UI.VerticalAnchorStyles)
        Me.XrCrossBandBox1.BorderWidth = 1
        Me.XrCrossBandBox1.EndBand = Me.GroupFooter
        Me.XrCrossBandBox1.EndPoint = New System.Drawing.Point(0, 2)
        Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
        Me.XrCrossBandBox1.StartBand = Me.GroupHeader
        Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(0, 54)
        Me.XrCrossBandBox1.Width = 667
        '
        'XR_SDD_PrelevementsAExec
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.GroupHeader, Me.PageHeader, Me.ReportFooter, Me.PageFooter, Me.GroupFooter, Me.DetailReportListe, Me.DetailReportSousTotal, Me.DetailReportSautDePage})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox1})
        Me.Margins = New System.Drawing.Printing.Margins(80, 80, 80, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "9.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents GroupHeader As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents Box3 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents Text3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text17 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSocNom As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents lblTitre As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Box2 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents ReportFooter As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents Text11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents lblDdMontant As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDdRs As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDestCode As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDdExecution As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents XrControl5 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents DetailReportListe As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailListe As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReportSousTotal As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailSousTotal As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents lblSousTotalEqu As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSousTotalMontant As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSousTotalNbVir As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTotalEqu As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTotalMontant As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTotalNbVir As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailReportSautDePage As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailSautDePage As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrPageBreak1 As DevExpress.XtraReports.UI.XRPageBreak
    Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox
End Class
