<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_PORT_EnCoursCBDetail
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Visual Inherited Component Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Visual Inherited Component Designer
    'It can be modified using the Visual Inherited Component Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.lblEffAccept2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEffCbEffCgEffCompteEffCleRib = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCliCode = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEffRs = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEffMontant = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEffReftire = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEffReftireur = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.lblSousTotalFormule = New DevExpress.XtraReports.UI.XRLabel
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.lblSoc = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTri = New DevExpress.XtraReports.UI.XRLabel
        Me.Text28 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text29 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text30 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text31 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text5 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text32 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.lblTitre = New DevExpress.XtraReports.UI.XRLabel
        Me.Text6 = New DevExpress.XtraReports.UI.XRLabel
        Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand
        Me.lblTotal = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTotal2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEquivalent = New DevExpress.XtraReports.UI.XRLabel
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.Text11 = New DevExpress.XtraReports.UI.XRLabel
        Me.CalculatedFieldAcceptation = New DevExpress.XtraReports.UI.CalculatedField
        Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.GroupFooter1 = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.XrCrossBandBox2 = New DevExpress.XtraReports.UI.XRCrossBandBox
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblEffAccept2, Me.lblEffCbEffCgEffCompteEffCleRib, Me.lblCliCode, Me.lblEffRs, Me.lblEffMontant, Me.lblEffReftire, Me.lblEffReftireur})
        Me.Detail.Height = 24
        Me.Detail.Name = "Detail"
        '
        'lblEffAccept2
        '
        Me.lblEffAccept2.BackColor = System.Drawing.Color.Transparent
        Me.lblEffAccept2.BorderColor = System.Drawing.Color.Black
        Me.lblEffAccept2.CanGrow = False
        Me.lblEffAccept2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblEffAccept2.ForeColor = System.Drawing.Color.Black
        Me.lblEffAccept2.Location = New System.Drawing.Point(133, 0)
        Me.lblEffAccept2.Name = "lblEffAccept2"
        Me.lblEffAccept2.Size = New System.Drawing.Size(33, 17)
        Me.lblEffAccept2.StylePriority.UseBackColor = False
        Me.lblEffAccept2.StylePriority.UseTextAlignment = False
        Me.lblEffAccept2.Text = "lblEff_Accept2"
        Me.lblEffAccept2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblEffCbEffCgEffCompteEffCleRib
        '
        Me.lblEffCbEffCgEffCompteEffCleRib.BackColor = System.Drawing.Color.Transparent
        Me.lblEffCbEffCgEffCompteEffCleRib.BorderColor = System.Drawing.Color.Black
        Me.lblEffCbEffCgEffCompteEffCleRib.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblEffCbEffCgEffCompteEffCleRib.ForeColor = System.Drawing.Color.Black
        Me.lblEffCbEffCgEffCompteEffCleRib.Location = New System.Drawing.Point(475, 0)
        Me.lblEffCbEffCgEffCompteEffCleRib.Name = "lblEffCbEffCgEffCompteEffCleRib"
        Me.lblEffCbEffCgEffCompteEffCleRib.Size = New System.Drawing.Size(133, 17)
        Me.lblEffCbEffCgEffCompteEffCleRib.StylePriority.UseBackColor = False
        Me.lblEffCbEffCgEffCompteEffCleRib.StylePriority.UseTextAlignment = False
        Me.lblEffCbEffCgEffCompteEffCleRib.Text = "lblEffCbEffCgEffCompteEffCle_Rib"
        Me.lblEffCbEffCgEffCompteEffCleRib.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCliCode
        '
        Me.lblCliCode.BackColor = System.Drawing.Color.Transparent
        Me.lblCliCode.BorderColor = System.Drawing.Color.Black
        Me.lblCliCode.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblCliCode.ForeColor = System.Drawing.Color.Black
        Me.lblCliCode.Location = New System.Drawing.Point(175, 0)
        Me.lblCliCode.Name = "lblCliCode"
        Me.lblCliCode.Size = New System.Drawing.Size(142, 17)
        Me.lblCliCode.StylePriority.UseBackColor = False
        Me.lblCliCode.StylePriority.UseTextAlignment = False
        Me.lblCliCode.Text = "lblCli_Code"
        Me.lblCliCode.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblEffRs
        '
        Me.lblEffRs.BackColor = System.Drawing.Color.Transparent
        Me.lblEffRs.BorderColor = System.Drawing.Color.Black
        Me.lblEffRs.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblEffRs.ForeColor = System.Drawing.Color.Black
        Me.lblEffRs.Location = New System.Drawing.Point(325, 0)
        Me.lblEffRs.Name = "lblEffRs"
        Me.lblEffRs.Size = New System.Drawing.Size(142, 17)
        Me.lblEffRs.StylePriority.UseBackColor = False
        Me.lblEffRs.StylePriority.UseTextAlignment = False
        Me.lblEffRs.Text = "lblEff_Rs"
        Me.lblEffRs.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblEffMontant
        '
        Me.lblEffMontant.BackColor = System.Drawing.Color.Transparent
        Me.lblEffMontant.BorderColor = System.Drawing.Color.Black
        Me.lblEffMontant.CanGrow = False
        Me.lblEffMontant.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblEffMontant.ForeColor = System.Drawing.Color.Black
        Me.lblEffMontant.Location = New System.Drawing.Point(8, 0)
        Me.lblEffMontant.Name = "lblEffMontant"
        Me.lblEffMontant.Size = New System.Drawing.Size(115, 17)
        Me.lblEffMontant.StylePriority.UseBackColor = False
        Me.lblEffMontant.StylePriority.UseTextAlignment = False
        Me.lblEffMontant.Text = "lblEff_Montant"
        Me.lblEffMontant.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblEffReftire
        '
        Me.lblEffReftire.BackColor = System.Drawing.Color.Transparent
        Me.lblEffReftire.BorderColor = System.Drawing.Color.Black
        Me.lblEffReftire.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblEffReftire.ForeColor = System.Drawing.Color.Black
        Me.lblEffReftire.Location = New System.Drawing.Point(617, 0)
        Me.lblEffReftire.Name = "lblEffReftire"
        Me.lblEffReftire.Size = New System.Drawing.Size(75, 17)
        Me.lblEffReftire.StylePriority.UseBackColor = False
        Me.lblEffReftire.StylePriority.UseTextAlignment = False
        Me.lblEffReftire.Text = "lblEffRef_tire"
        Me.lblEffReftire.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblEffReftireur
        '
        Me.lblEffReftireur.BackColor = System.Drawing.Color.Transparent
        Me.lblEffReftireur.BorderColor = System.Drawing.Color.Black
        Me.lblEffReftireur.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblEffReftireur.ForeColor = System.Drawing.Color.Black
        Me.lblEffReftireur.Location = New System.Drawing.Point(700, 0)
        Me.lblEffReftireur.Name = "lblEffReftireur"
        Me.lblEffReftireur.Size = New System.Drawing.Size(75, 17)
        Me.lblEffReftireur.StylePriority.UseBackColor = False
        Me.lblEffReftireur.StylePriority.UseTextAlignment = False
        Me.lblEffReftireur.Text = "lblEffRef_tireur"
        Me.lblEffReftireur.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupFooter
        '
        Me.GroupFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblSousTotalFormule})
        Me.GroupFooter.Height = 22
        Me.GroupFooter.Name = "GroupFooter"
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
        Me.lblSousTotalFormule.Size = New System.Drawing.Size(767, 14)
        Me.lblSousTotalFormule.StylePriority.UseBackColor = False
        Me.lblSousTotalFormule.StylePriority.UseTextAlignment = False
        Me.lblSousTotalFormule.Text = "SousTotalFormule"
        Me.lblSousTotalFormule.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblSoc, Me.lblTri, Me.Text28, Me.Text29, Me.Text30, Me.Text31, Me.Text5, Me.Text32, Me.lblDate, Me.XrPageInfo1, Me.lblTitre, Me.Text6})
        Me.PageHeader.Height = 151
        Me.PageHeader.Name = "PageHeader"
        '
        'lblSoc
        '
        Me.lblSoc.BackColor = System.Drawing.Color.LightGray
        Me.lblSoc.BorderColor = System.Drawing.Color.Black
        Me.lblSoc.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom
        Me.lblSoc.CanGrow = False
        Me.lblSoc.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblSoc.ForeColor = System.Drawing.Color.Black
        Me.lblSoc.Location = New System.Drawing.Point(0, 50)
        Me.lblSoc.Name = "lblSoc"
        Me.lblSoc.Size = New System.Drawing.Size(783, 25)
        Me.lblSoc.StylePriority.UseBackColor = False
        Me.lblSoc.StylePriority.UseBorders = False
        Me.lblSoc.StylePriority.UseTextAlignment = False
        Me.lblSoc.Text = "Société : strNom_Soc"
        Me.lblSoc.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblTri
        '
        Me.lblTri.BackColor = System.Drawing.Color.Transparent
        Me.lblTri.BorderColor = System.Drawing.Color.Black
        Me.lblTri.CanGrow = False
        Me.lblTri.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblTri.ForeColor = System.Drawing.Color.Black
        Me.lblTri.Location = New System.Drawing.Point(0, 83)
        Me.lblTri.Name = "lblTri"
        Me.lblTri.Size = New System.Drawing.Size(783, 14)
        Me.lblTri.StylePriority.UseBackColor = False
        Me.lblTri.StylePriority.UseTextAlignment = False
        Me.lblTri.Text = "Tri par "
        Me.lblTri.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text28
        '
        Me.Text28.BackColor = System.Drawing.Color.Transparent
        Me.Text28.BorderColor = System.Drawing.Color.Black
        Me.Text28.CanGrow = False
        Me.Text28.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text28.ForeColor = System.Drawing.Color.Black
        Me.Text28.Location = New System.Drawing.Point(8, 117)
        Me.Text28.Name = "Text28"
        Me.Text28.Size = New System.Drawing.Size(117, 17)
        Me.Text28.StylePriority.UseBackColor = False
        Me.Text28.StylePriority.UseTextAlignment = False
        Me.Text28.Text = "Montant"
        Me.Text28.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Text29
        '
        Me.Text29.BackColor = System.Drawing.Color.Transparent
        Me.Text29.BorderColor = System.Drawing.Color.Black
        Me.Text29.CanGrow = False
        Me.Text29.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text29.ForeColor = System.Drawing.Color.Black
        Me.Text29.Location = New System.Drawing.Point(133, 117)
        Me.Text29.Name = "Text29"
        Me.Text29.Size = New System.Drawing.Size(33, 17)
        Me.Text29.StylePriority.UseBackColor = False
        Me.Text29.StylePriority.UseTextAlignment = False
        Me.Text29.Text = "Accept."
        Me.Text29.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text30
        '
        Me.Text30.BackColor = System.Drawing.Color.Transparent
        Me.Text30.BorderColor = System.Drawing.Color.Black
        Me.Text30.CanGrow = False
        Me.Text30.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text30.ForeColor = System.Drawing.Color.Black
        Me.Text30.Location = New System.Drawing.Point(175, 117)
        Me.Text30.Name = "Text30"
        Me.Text30.Size = New System.Drawing.Size(142, 17)
        Me.Text30.StylePriority.UseBackColor = False
        Me.Text30.StylePriority.UseTextAlignment = False
        Me.Text30.Text = "Code client"
        Me.Text30.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text31
        '
        Me.Text31.BackColor = System.Drawing.Color.Transparent
        Me.Text31.BorderColor = System.Drawing.Color.Black
        Me.Text31.CanGrow = False
        Me.Text31.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text31.ForeColor = System.Drawing.Color.Black
        Me.Text31.Location = New System.Drawing.Point(325, 117)
        Me.Text31.Name = "Text31"
        Me.Text31.Size = New System.Drawing.Size(142, 17)
        Me.Text31.StylePriority.UseBackColor = False
        Me.Text31.StylePriority.UseTextAlignment = False
        Me.Text31.Text = "Raison Sociale"
        Me.Text31.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text5
        '
        Me.Text5.BackColor = System.Drawing.Color.Transparent
        Me.Text5.BorderColor = System.Drawing.Color.Black
        Me.Text5.CanGrow = False
        Me.Text5.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text5.ForeColor = System.Drawing.Color.Black
        Me.Text5.Location = New System.Drawing.Point(617, 117)
        Me.Text5.Name = "Text5"
        Me.Text5.Size = New System.Drawing.Size(75, 17)
        Me.Text5.StylePriority.UseBackColor = False
        Me.Text5.StylePriority.UseTextAlignment = False
        Me.Text5.Text = "Réf Tiré"
        Me.Text5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text32
        '
        Me.Text32.BackColor = System.Drawing.Color.Transparent
        Me.Text32.BorderColor = System.Drawing.Color.Black
        Me.Text32.CanGrow = False
        Me.Text32.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text32.ForeColor = System.Drawing.Color.Black
        Me.Text32.Location = New System.Drawing.Point(475, 117)
        Me.Text32.Name = "Text32"
        Me.Text32.Size = New System.Drawing.Size(135, 17)
        Me.Text32.StylePriority.UseBackColor = False
        Me.Text32.StylePriority.UseTextAlignment = False
        Me.Text32.Text = "RIB"
        Me.Text32.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        'lblTitre
        '
        Me.lblTitre.BackColor = System.Drawing.Color.LightGray
        Me.lblTitre.BorderColor = System.Drawing.Color.Black
        Me.lblTitre.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
        Me.lblTitre.CanGrow = False
        Me.lblTitre.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitre.ForeColor = System.Drawing.Color.Black
        Me.lblTitre.Location = New System.Drawing.Point(0, 25)
        Me.lblTitre.Name = "lblTitre"
        Me.lblTitre.Size = New System.Drawing.Size(783, 25)
        Me.lblTitre.StylePriority.UseBackColor = False
        Me.lblTitre.StylePriority.UseBorders = False
        Me.lblTitre.StylePriority.UseTextAlignment = False
        Me.lblTitre.Text = "Titre"
        Me.lblTitre.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Text6
        '
        Me.Text6.BackColor = System.Drawing.Color.Transparent
        Me.Text6.BorderColor = System.Drawing.Color.Black
        Me.Text6.CanGrow = False
        Me.Text6.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text6.ForeColor = System.Drawing.Color.Black
        Me.Text6.Location = New System.Drawing.Point(700, 117)
        Me.Text6.Name = "Text6"
        Me.Text6.Size = New System.Drawing.Size(75, 17)
        Me.Text6.StylePriority.UseBackColor = False
        Me.Text6.StylePriority.UseTextAlignment = False
        Me.Text6.Text = "Réf Tireur"
        Me.Text6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'ReportFooter
        '
        Me.ReportFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTotal, Me.lblTotal2, Me.lblEquivalent})
        Me.ReportFooter.Height = 47
        Me.ReportFooter.Name = "ReportFooter"
        '
        'lblTotal
        '
        Me.lblTotal.BackColor = System.Drawing.Color.Transparent
        Me.lblTotal.BorderColor = System.Drawing.Color.Black
        Me.lblTotal.CanGrow = False
        Me.lblTotal.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblTotal.ForeColor = System.Drawing.Color.Black
        Me.lblTotal.Location = New System.Drawing.Point(0, 8)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(783, 13)
        Me.lblTotal.StylePriority.UseBackColor = False
        Me.lblTotal.Text = "Total"
        Me.lblTotal.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblTotal2
        '
        Me.lblTotal2.BackColor = System.Drawing.Color.Transparent
        Me.lblTotal2.BorderColor = System.Drawing.Color.Black
        Me.lblTotal2.CanGrow = False
        Me.lblTotal2.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblTotal2.ForeColor = System.Drawing.Color.Black
        Me.lblTotal2.Location = New System.Drawing.Point(0, 21)
        Me.lblTotal2.Name = "lblTotal2"
        Me.lblTotal2.Size = New System.Drawing.Size(783, 12)
        Me.lblTotal2.StylePriority.UseBackColor = False
        Me.lblTotal2.Text = "Total_2"
        Me.lblTotal2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblEquivalent
        '
        Me.lblEquivalent.BackColor = System.Drawing.Color.Transparent
        Me.lblEquivalent.BorderColor = System.Drawing.Color.Black
        Me.lblEquivalent.CanGrow = False
        Me.lblEquivalent.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblEquivalent.ForeColor = System.Drawing.Color.Black
        Me.lblEquivalent.Location = New System.Drawing.Point(0, 34)
        Me.lblEquivalent.Name = "lblEquivalent"
        Me.lblEquivalent.Size = New System.Drawing.Size(783, 12)
        Me.lblEquivalent.StylePriority.UseBackColor = False
        Me.lblEquivalent.Text = "Equivalent"
        Me.lblEquivalent.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text11})
        Me.PageFooter.Height = 28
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
        Me.Text11.Size = New System.Drawing.Size(783, 11)
        Me.Text11.StylePriority.UseBackColor = False
        Me.Text11.Text = "TURBO Suite Entreprise v2"
        Me.Text11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'CalculatedFieldAcceptation
        '
        Me.CalculatedFieldAcceptation.DataMember = "DataTable1"
        Me.CalculatedFieldAcceptation.Expression = "Iif([EFF_ACCEPT2] == '4', 'NA', Iif([EFF_ACCEPT2] == '1', 'AC', Iif([EFF_ACCEPT2]" & _
            " == '2', 'BO', '')))"
        Me.CalculatedFieldAcceptation.Name = "CalculatedFieldAcceptation"
        '
        'XrCrossBandBox1
        '
        Me.XrCrossBandBox1.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox1.BorderWidth = 1
        Me.XrCrossBandBox1.EndBand = Me.GroupFooter1
        Me.XrCrossBandBox1.EndPoint = New System.Drawing.Point(0, 2)
        Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
        Me.XrCrossBandBox1.StartBand = Me.PageHeader
        Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(0, 142)
        Me.XrCrossBandBox1.Width = 783
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Height = 2
        Me.GroupFooter1.Level = 1
        Me.GroupFooter1.Name = "GroupFooter1"
        Me.GroupFooter1.RepeatEveryPage = True
        '
        'XrCrossBandBox2
        '
        Me.XrCrossBandBox2.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox2.BorderWidth = 1
        Me.XrCrossBandBox2.EndBand = Me.PageHeader
        Me.XrCrossBandBox2.EndPoint = New System.Drawing.Point(0, 135)
        Me.XrCrossBandBox2.Name = "XrCrossBandBox2"
        Me.XrCrossBandBox2.StartBand = Me.PageHeader
        Me.XrCrossBandBox2.StartPoint = New System.Drawing.Point(0, 116)
        Me.XrCrossBandBox2.Width = 783
        '
        'XR_PORT_EnCoursCBDetail
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.GroupFooter, Me.PageHeader, Me.ReportFooter, Me.PageFooter, Me.GroupFooter1})
        Me.CalculatedFields.AddRange(New DevExpress.XtraReports.UI.CalculatedField() {Me.CalculatedFieldAcceptation})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox1, Me.XrCrossBandBox2})
        Me.Margins = New System.Drawing.Printing.Margins(22, 21, 80, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "9.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents lblEffAccept2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEffCbEffCgEffCompteEffCleRib As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCliCode As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEffRs As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEffMontant As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEffReftire As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEffReftireur As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents lblSousTotalFormule As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents lblSoc As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTitre As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTri As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text28 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text29 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text30 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text31 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text32 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportFooter As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents lblTotal As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTotal2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEquivalent As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents Text11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents CalculatedFieldAcceptation As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents GroupFooter1 As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents XrCrossBandBox2 As DevExpress.XtraReports.UI.XRCrossBandBox
End Class
