<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_VIR_GroupeBeneficiairesListe
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the XtraReport designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the XtraReport designer
    'It can be modified using the XtraReport designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.GroupHeader_2 = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.Text10 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text11 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text13 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text14 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text17 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text19 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text20 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text21 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text22 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text23 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text30 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text31 = New DevExpress.XtraReports.UI.XRLabel
        Me.Box4 = New DevExpress.XtraReports.UI.XRControl
        Me.lblTri = New DevExpress.XtraReports.UI.XRLabel
        Me.Text1 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text4 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSelCodeBenef = New DevExpress.XtraReports.UI.XRLabel
        Me.Text5 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSelRaisonSoc = New DevExpress.XtraReports.UI.XRLabel
        Me.Text18 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text3 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text6 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text7 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text8 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text32 = New DevExpress.XtraReports.UI.XRLabel
        Me.Box3 = New DevExpress.XtraReports.UI.XRControl
        Me.GroupHeaderPrelAuto = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupHeaderSelection = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupHeaderTri = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.Text16 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSoc = New DevExpress.XtraReports.UI.XRLabel
        Me.lblRepere = New DevExpress.XtraReports.UI.XRLabel
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.Box2 = New DevExpress.XtraReports.UI.XRControl
        Me.lblDOB_AGENCE1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDOB_AGENCE2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDernierVir4 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblPremierVir4 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNbreVirAEffectuer4 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDuree4 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblPeriodicite4 = New DevExpress.XtraReports.UI.XRLabel
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.Text26 = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailReport_1 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Detail_1 = New DevExpress.XtraReports.UI.DetailBand
        Me.lblBENEF_LIBELLE3 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDOB_RIB1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBENEF_RS1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBENEF_CODE1 = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailReport_2 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Detail_2 = New DevExpress.XtraReports.UI.DetailBand
        Me.lblBENEF_RS_2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBENEF_LIBELLE4 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDOB_RIB2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBENEF_REF4 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBENEF_MONTANT4 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblAuto3 = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailReport_3 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Detail_3 = New DevExpress.XtraReports.UI.DetailBand
        Me.lblBENEF_REF3 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBENEF_MONTANT3 = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailReport_4 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Detail_4 = New DevExpress.XtraReports.UI.DetailBand
        Me.GroupHeader_1 = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.XrControl5 = New DevExpress.XtraReports.UI.XRControl
        Me.XrLabel5 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTotal = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupFooter4 = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.BackColor = System.Drawing.Color.Transparent
        Me.Detail.Height = 0
        Me.Detail.Name = "Detail"
        Me.Detail.StylePriority.UseBackColor = False
        '
        'GroupHeader_2
        '
        Me.GroupHeader_2.BackColor = System.Drawing.Color.Transparent
        Me.GroupHeader_2.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text10, Me.Text11, Me.Text13, Me.Text14, Me.Text17, Me.Text19, Me.Text20, Me.Text21, Me.Text22, Me.Text23, Me.Text30, Me.Text31, Me.Box4})
        Me.GroupHeader_2.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("SOC_CODE", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeader_2.Height = 81
        Me.GroupHeader_2.Name = "GroupHeader_2"
        Me.GroupHeader_2.RepeatEveryPage = True
        Me.GroupHeader_2.StylePriority.UseBackColor = False
        '
        'Text10
        '
        Me.Text10.BackColor = System.Drawing.Color.Transparent
        Me.Text10.BorderColor = System.Drawing.Color.Black
        Me.Text10.CanGrow = False
        Me.Text10.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text10.ForeColor = System.Drawing.Color.Black
        Me.Text10.Location = New System.Drawing.Point(2, 0)
        Me.Text10.Name = "Text10"
        Me.Text10.Size = New System.Drawing.Size(123, 14)
        Me.Text10.StylePriority.UseBackColor = False
        Me.Text10.StylePriority.UseTextAlignment = False
        Me.Text10.Text = "Code bénéficiaire"
        Me.Text10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text11
        '
        Me.Text11.BackColor = System.Drawing.Color.Transparent
        Me.Text11.BorderColor = System.Drawing.Color.Black
        Me.Text11.CanGrow = False
        Me.Text11.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text11.ForeColor = System.Drawing.Color.Black
        Me.Text11.Location = New System.Drawing.Point(133, 0)
        Me.Text11.Name = "Text11"
        Me.Text11.Size = New System.Drawing.Size(158, 14)
        Me.Text11.StylePriority.UseBackColor = False
        Me.Text11.StylePriority.UseTextAlignment = False
        Me.Text11.Text = "Nom ou Raison Sociale"
        Me.Text11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text13
        '
        Me.Text13.BackColor = System.Drawing.Color.Transparent
        Me.Text13.BorderColor = System.Drawing.Color.Black
        Me.Text13.CanGrow = False
        Me.Text13.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text13.ForeColor = System.Drawing.Color.Black
        Me.Text13.Location = New System.Drawing.Point(292, 0)
        Me.Text13.Name = "Text13"
        Me.Text13.Size = New System.Drawing.Size(225, 14)
        Me.Text13.StylePriority.UseBackColor = False
        Me.Text13.StylePriority.UseTextAlignment = False
        Me.Text13.Text = "Domiciliation"
        Me.Text13.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text14
        '
        Me.Text14.BackColor = System.Drawing.Color.Transparent
        Me.Text14.BorderColor = System.Drawing.Color.Black
        Me.Text14.CanGrow = False
        Me.Text14.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text14.ForeColor = System.Drawing.Color.Black
        Me.Text14.Location = New System.Drawing.Point(517, 0)
        Me.Text14.Name = "Text14"
        Me.Text14.Size = New System.Drawing.Size(150, 14)
        Me.Text14.StylePriority.UseBackColor = False
        Me.Text14.StylePriority.UseTextAlignment = False
        Me.Text14.Text = "RIB"
        Me.Text14.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text17
        '
        Me.Text17.BackColor = System.Drawing.Color.Transparent
        Me.Text17.BorderColor = System.Drawing.Color.Black
        Me.Text17.CanGrow = False
        Me.Text17.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.Text17.ForeColor = System.Drawing.Color.Black
        Me.Text17.Location = New System.Drawing.Point(292, 28)
        Me.Text17.Name = "Text17"
        Me.Text17.Size = New System.Drawing.Size(225, 14)
        Me.Text17.StylePriority.UseBackColor = False
        Me.Text17.StylePriority.UseTextAlignment = False
        Me.Text17.Text = "Périodicité"
        Me.Text17.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text19
        '
        Me.Text19.BackColor = System.Drawing.Color.Transparent
        Me.Text19.BorderColor = System.Drawing.Color.Black
        Me.Text19.CanGrow = False
        Me.Text19.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.Text19.ForeColor = System.Drawing.Color.Black
        Me.Text19.Location = New System.Drawing.Point(517, 28)
        Me.Text19.Name = "Text19"
        Me.Text19.Size = New System.Drawing.Size(150, 14)
        Me.Text19.StylePriority.UseBackColor = False
        Me.Text19.StylePriority.UseTextAlignment = False
        Me.Text19.Text = "Durée"
        Me.Text19.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text20
        '
        Me.Text20.BackColor = System.Drawing.Color.Transparent
        Me.Text20.BorderColor = System.Drawing.Color.Black
        Me.Text20.CanGrow = False
        Me.Text20.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.Text20.ForeColor = System.Drawing.Color.Black
        Me.Text20.Location = New System.Drawing.Point(292, 42)
        Me.Text20.Name = "Text20"
        Me.Text20.Size = New System.Drawing.Size(225, 14)
        Me.Text20.StylePriority.UseBackColor = False
        Me.Text20.StylePriority.UseTextAlignment = False
        Me.Text20.Text = "Date du premier virement"
        Me.Text20.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text21
        '
        Me.Text21.BackColor = System.Drawing.Color.Transparent
        Me.Text21.BorderColor = System.Drawing.Color.Black
        Me.Text21.CanGrow = False
        Me.Text21.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.Text21.ForeColor = System.Drawing.Color.Black
        Me.Text21.Location = New System.Drawing.Point(292, 56)
        Me.Text21.Name = "Text21"
        Me.Text21.Size = New System.Drawing.Size(225, 14)
        Me.Text21.StylePriority.UseBackColor = False
        Me.Text21.StylePriority.UseTextAlignment = False
        Me.Text21.Text = "Date du dernier virement effectué"
        Me.Text21.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text22
        '
        Me.Text22.BackColor = System.Drawing.Color.Transparent
        Me.Text22.BorderColor = System.Drawing.Color.Black
        Me.Text22.CanGrow = False
        Me.Text22.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.Text22.ForeColor = System.Drawing.Color.Black
        Me.Text22.Location = New System.Drawing.Point(517, 42)
        Me.Text22.Name = "Text22"
        Me.Text22.Size = New System.Drawing.Size(150, 14)
        Me.Text22.StylePriority.UseBackColor = False
        Me.Text22.StylePriority.UseTextAlignment = False
        Me.Text22.Text = "Nb de virements à effectuer"
        Me.Text22.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text23
        '
        Me.Text23.BackColor = System.Drawing.Color.Transparent
        Me.Text23.BorderColor = System.Drawing.Color.Black
        Me.Text23.CanGrow = False
        Me.Text23.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.Text23.ForeColor = System.Drawing.Color.Black
        Me.Text23.Location = New System.Drawing.Point(517, 14)
        Me.Text23.Name = "Text23"
        Me.Text23.Size = New System.Drawing.Size(142, 14)
        Me.Text23.StylePriority.UseBackColor = False
        Me.Text23.StylePriority.UseTextAlignment = False
        Me.Text23.Text = "Montant"
        Me.Text23.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Text30
        '
        Me.Text30.BackColor = System.Drawing.Color.Transparent
        Me.Text30.BorderColor = System.Drawing.Color.Black
        Me.Text30.CanGrow = False
        Me.Text30.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.Text30.ForeColor = System.Drawing.Color.Black
        Me.Text30.Location = New System.Drawing.Point(133, 14)
        Me.Text30.Name = "Text30"
        Me.Text30.Size = New System.Drawing.Size(158, 14)
        Me.Text30.StylePriority.UseBackColor = False
        Me.Text30.StylePriority.UseTextAlignment = False
        Me.Text30.Text = "Libelle"
        Me.Text30.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text31
        '
        Me.Text31.BackColor = System.Drawing.Color.Transparent
        Me.Text31.BorderColor = System.Drawing.Color.Black
        Me.Text31.CanGrow = False
        Me.Text31.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.Text31.ForeColor = System.Drawing.Color.Black
        Me.Text31.Location = New System.Drawing.Point(292, 14)
        Me.Text31.Name = "Text31"
        Me.Text31.Size = New System.Drawing.Size(225, 14)
        Me.Text31.StylePriority.UseBackColor = False
        Me.Text31.StylePriority.UseTextAlignment = False
        Me.Text31.Text = "Reference"
        Me.Text31.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Box4
        '
        Me.Box4.BackColor = System.Drawing.Color.Transparent
        Me.Box4.BorderColor = System.Drawing.Color.Black
        Me.Box4.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.Box4.Location = New System.Drawing.Point(0, 0)
        Me.Box4.Name = "Box4"
        Me.Box4.Size = New System.Drawing.Size(667, 70)
        Me.Box4.StylePriority.UseBackColor = False
        Me.Box4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblTri
        '
        Me.lblTri.BackColor = System.Drawing.Color.Transparent
        Me.lblTri.BorderColor = System.Drawing.Color.Black
        Me.lblTri.CanGrow = False
        Me.lblTri.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblTri.ForeColor = System.Drawing.Color.Black
        Me.lblTri.Location = New System.Drawing.Point(0, 0)
        Me.lblTri.Name = "lblTri"
        Me.lblTri.Size = New System.Drawing.Size(667, 14)
        Me.lblTri.StylePriority.UseBackColor = False
        Me.lblTri.Text = "Tri"
        Me.lblTri.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text1
        '
        Me.Text1.BackColor = System.Drawing.Color.Transparent
        Me.Text1.BorderColor = System.Drawing.Color.Black
        Me.Text1.CanGrow = False
        Me.Text1.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text1.ForeColor = System.Drawing.Color.Black
        Me.Text1.Location = New System.Drawing.Point(0, 0)
        Me.Text1.Name = "Text1"
        Me.Text1.Size = New System.Drawing.Size(58, 14)
        Me.Text1.StylePriority.UseBackColor = False
        Me.Text1.Text = "Sélection :"
        Me.Text1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text4
        '
        Me.Text4.BackColor = System.Drawing.Color.Transparent
        Me.Text4.BorderColor = System.Drawing.Color.Black
        Me.Text4.CanGrow = False
        Me.Text4.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text4.ForeColor = System.Drawing.Color.Black
        Me.Text4.Location = New System.Drawing.Point(58, 0)
        Me.Text4.Name = "Text4"
        Me.Text4.Size = New System.Drawing.Size(100, 14)
        Me.Text4.StylePriority.UseBackColor = False
        Me.Text4.Text = "Code bénéficiaire :"
        Me.Text4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSelCodeBenef
        '
        Me.lblSelCodeBenef.BackColor = System.Drawing.Color.Transparent
        Me.lblSelCodeBenef.BorderColor = System.Drawing.Color.Black
        Me.lblSelCodeBenef.CanGrow = False
        Me.lblSelCodeBenef.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblSelCodeBenef.ForeColor = System.Drawing.Color.Black
        Me.lblSelCodeBenef.Location = New System.Drawing.Point(158, 0)
        Me.lblSelCodeBenef.Name = "lblSelCodeBenef"
        Me.lblSelCodeBenef.Size = New System.Drawing.Size(508, 14)
        Me.lblSelCodeBenef.StylePriority.UseBackColor = False
        Me.lblSelCodeBenef.Text = "SelCodeDest"
        Me.lblSelCodeBenef.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text5
        '
        Me.Text5.BackColor = System.Drawing.Color.Transparent
        Me.Text5.BorderColor = System.Drawing.Color.Black
        Me.Text5.CanGrow = False
        Me.Text5.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text5.ForeColor = System.Drawing.Color.Black
        Me.Text5.Location = New System.Drawing.Point(58, 14)
        Me.Text5.Name = "Text5"
        Me.Text5.Size = New System.Drawing.Size(100, 14)
        Me.Text5.StylePriority.UseBackColor = False
        Me.Text5.Text = "Raison Sociale :"
        Me.Text5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSelRaisonSoc
        '
        Me.lblSelRaisonSoc.BackColor = System.Drawing.Color.Transparent
        Me.lblSelRaisonSoc.BorderColor = System.Drawing.Color.Black
        Me.lblSelRaisonSoc.CanGrow = False
        Me.lblSelRaisonSoc.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblSelRaisonSoc.ForeColor = System.Drawing.Color.Black
        Me.lblSelRaisonSoc.Location = New System.Drawing.Point(158, 14)
        Me.lblSelRaisonSoc.Name = "lblSelRaisonSoc"
        Me.lblSelRaisonSoc.Size = New System.Drawing.Size(508, 14)
        Me.lblSelRaisonSoc.StylePriority.UseBackColor = False
        Me.lblSelRaisonSoc.Text = "SelRaisonSoc"
        Me.lblSelRaisonSoc.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text18
        '
        Me.Text18.BackColor = System.Drawing.Color.Transparent
        Me.Text18.BorderColor = System.Drawing.Color.Black
        Me.Text18.CanGrow = False
        Me.Text18.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Italic)
        Me.Text18.ForeColor = System.Drawing.Color.Black
        Me.Text18.Location = New System.Drawing.Point(0, 0)
        Me.Text18.Name = "Text18"
        Me.Text18.Size = New System.Drawing.Size(667, 14)
        Me.Text18.StylePriority.UseBackColor = False
        Me.Text18.Text = "Virements automatiques uniquement"
        Me.Text18.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text3
        '
        Me.Text3.BackColor = System.Drawing.Color.Transparent
        Me.Text3.BorderColor = System.Drawing.Color.Black
        Me.Text3.CanGrow = False
        Me.Text3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text3.ForeColor = System.Drawing.Color.Black
        Me.Text3.Location = New System.Drawing.Point(8, 0)
        Me.Text3.Name = "Text3"
        Me.Text3.Size = New System.Drawing.Size(125, 14)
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
        Me.Text6.Location = New System.Drawing.Point(133, 0)
        Me.Text6.Name = "Text6"
        Me.Text6.Size = New System.Drawing.Size(158, 14)
        Me.Text6.StylePriority.UseBackColor = False
        Me.Text6.StylePriority.UseTextAlignment = False
        Me.Text6.Text = "Nom ou Raison Sociale"
        Me.Text6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text7
        '
        Me.Text7.BackColor = System.Drawing.Color.Transparent
        Me.Text7.BorderColor = System.Drawing.Color.Black
        Me.Text7.CanGrow = False
        Me.Text7.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text7.ForeColor = System.Drawing.Color.Black
        Me.Text7.Location = New System.Drawing.Point(292, 0)
        Me.Text7.Name = "Text7"
        Me.Text7.Size = New System.Drawing.Size(175, 14)
        Me.Text7.StylePriority.UseBackColor = False
        Me.Text7.StylePriority.UseTextAlignment = False
        Me.Text7.Text = "Domiciliation"
        Me.Text7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text8
        '
        Me.Text8.BackColor = System.Drawing.Color.Transparent
        Me.Text8.BorderColor = System.Drawing.Color.Black
        Me.Text8.CanGrow = False
        Me.Text8.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.Text8.ForeColor = System.Drawing.Color.Black
        Me.Text8.Location = New System.Drawing.Point(292, 14)
        Me.Text8.Name = "Text8"
        Me.Text8.Size = New System.Drawing.Size(175, 14)
        Me.Text8.StylePriority.UseBackColor = False
        Me.Text8.StylePriority.UseTextAlignment = False
        Me.Text8.Text = "Reference"
        Me.Text8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text32
        '
        Me.Text32.BackColor = System.Drawing.Color.Transparent
        Me.Text32.BorderColor = System.Drawing.Color.Black
        Me.Text32.CanGrow = False
        Me.Text32.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.Text32.ForeColor = System.Drawing.Color.Black
        Me.Text32.Location = New System.Drawing.Point(467, 14)
        Me.Text32.Name = "Text32"
        Me.Text32.Size = New System.Drawing.Size(192, 14)
        Me.Text32.StylePriority.UseBackColor = False
        Me.Text32.StylePriority.UseTextAlignment = False
        Me.Text32.Text = "Montant"
        Me.Text32.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Box3
        '
        Me.Box3.BackColor = System.Drawing.Color.Transparent
        Me.Box3.BorderColor = System.Drawing.Color.Black
        Me.Box3.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.Box3.Location = New System.Drawing.Point(0, 0)
        Me.Box3.Name = "Box3"
        Me.Box3.Size = New System.Drawing.Size(667, 28)
        Me.Box3.StylePriority.UseBackColor = False
        Me.Box3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderPrelAuto
        '
        Me.GroupHeaderPrelAuto.BackColor = System.Drawing.Color.Transparent
        Me.GroupHeaderPrelAuto.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text18})
        Me.GroupHeaderPrelAuto.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("Group1", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeaderPrelAuto.Height = 22
        Me.GroupHeaderPrelAuto.Level = 2
        Me.GroupHeaderPrelAuto.Name = "GroupHeaderPrelAuto"
        Me.GroupHeaderPrelAuto.StylePriority.UseBackColor = False
        '
        'GroupHeaderSelection
        '
        Me.GroupHeaderSelection.BackColor = System.Drawing.Color.Transparent
        Me.GroupHeaderSelection.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text1, Me.Text5, Me.lblSelCodeBenef, Me.Text4, Me.lblSelRaisonSoc})
        Me.GroupHeaderSelection.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("Group2", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeaderSelection.Height = 36
        Me.GroupHeaderSelection.Level = 3
        Me.GroupHeaderSelection.Name = "GroupHeaderSelection"
        Me.GroupHeaderSelection.StylePriority.UseBackColor = False
        '
        'GroupHeaderTri
        '
        Me.GroupHeaderTri.BackColor = System.Drawing.Color.Transparent
        Me.GroupHeaderTri.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTri})
        Me.GroupHeaderTri.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("Group3", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeaderTri.Height = 22
        Me.GroupHeaderTri.Level = 4
        Me.GroupHeaderTri.Name = "GroupHeaderTri"
        Me.GroupHeaderTri.StylePriority.UseBackColor = False
        '
        'PageHeader
        '
        Me.PageHeader.BackColor = System.Drawing.Color.Transparent
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text16, Me.lblSoc, Me.lblRepere, Me.XrPageInfo1, Me.lblDate, Me.Box2})
        Me.PageHeader.Height = 108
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
        Me.Text16.Text = "Liste des bénéficiaires"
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
        'lblRepere
        '
        Me.lblRepere.BackColor = System.Drawing.Color.Transparent
        Me.lblRepere.BorderColor = System.Drawing.Color.Black
        Me.lblRepere.CanGrow = False
        Me.lblRepere.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblRepere.ForeColor = System.Drawing.Color.Black
        Me.lblRepere.Location = New System.Drawing.Point(0, 75)
        Me.lblRepere.Name = "lblRepere"
        Me.lblRepere.Size = New System.Drawing.Size(667, 25)
        Me.lblRepere.StylePriority.UseBackColor = False
        Me.lblRepere.StylePriority.UseTextAlignment = False
        Me.lblRepere.Text = "Groupe : strSel_Repere"
        Me.lblRepere.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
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
        'Box2
        '
        Me.Box2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Box2.BorderColor = System.Drawing.Color.Black
        Me.Box2.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.Box2.Location = New System.Drawing.Point(0, 25)
        Me.Box2.Name = "Box2"
        Me.Box2.Size = New System.Drawing.Size(667, 75)
        Me.Box2.StylePriority.UseBackColor = False
        Me.Box2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDOB_AGENCE1
        '
        Me.lblDOB_AGENCE1.BackColor = System.Drawing.Color.Transparent
        Me.lblDOB_AGENCE1.BorderColor = System.Drawing.Color.Black
        Me.lblDOB_AGENCE1.CanGrow = False
        Me.lblDOB_AGENCE1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDOB_AGENCE1.ForeColor = System.Drawing.Color.Black
        Me.lblDOB_AGENCE1.Location = New System.Drawing.Point(292, 0)
        Me.lblDOB_AGENCE1.Name = "lblDOB_AGENCE1"
        Me.lblDOB_AGENCE1.Size = New System.Drawing.Size(175, 14)
        Me.lblDOB_AGENCE1.StylePriority.UseBackColor = False
        Me.lblDOB_AGENCE1.StylePriority.UseTextAlignment = False
        Me.lblDOB_AGENCE1.Text = "DOB_AGENCE"
        Me.lblDOB_AGENCE1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDOB_AGENCE2
        '
        Me.lblDOB_AGENCE2.BackColor = System.Drawing.Color.Transparent
        Me.lblDOB_AGENCE2.BorderColor = System.Drawing.Color.Black
        Me.lblDOB_AGENCE2.CanGrow = False
        Me.lblDOB_AGENCE2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDOB_AGENCE2.ForeColor = System.Drawing.Color.Black
        Me.lblDOB_AGENCE2.Location = New System.Drawing.Point(292, 0)
        Me.lblDOB_AGENCE2.Name = "lblDOB_AGENCE2"
        Me.lblDOB_AGENCE2.Size = New System.Drawing.Size(175, 14)
        Me.lblDOB_AGENCE2.StylePriority.UseBackColor = False
        Me.lblDOB_AGENCE2.StylePriority.UseTextAlignment = False
        Me.lblDOB_AGENCE2.Text = "DOB_AGENCE"
        Me.lblDOB_AGENCE2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDernierVir4
        '
        Me.lblDernierVir4.BackColor = System.Drawing.Color.Transparent
        Me.lblDernierVir4.BorderColor = System.Drawing.Color.Black
        Me.lblDernierVir4.CanGrow = False
        Me.lblDernierVir4.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.lblDernierVir4.ForeColor = System.Drawing.Color.Black
        Me.lblDernierVir4.Location = New System.Drawing.Point(292, 42)
        Me.lblDernierVir4.Name = "lblDernierVir4"
        Me.lblDernierVir4.Size = New System.Drawing.Size(225, 14)
        Me.lblDernierVir4.StylePriority.UseBackColor = False
        Me.lblDernierVir4.StylePriority.UseTextAlignment = False
        Me.lblDernierVir4.Text = "Dernier_Vir"
        Me.lblDernierVir4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblPremierVir4
        '
        Me.lblPremierVir4.BackColor = System.Drawing.Color.Transparent
        Me.lblPremierVir4.BorderColor = System.Drawing.Color.Black
        Me.lblPremierVir4.CanGrow = False
        Me.lblPremierVir4.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.lblPremierVir4.ForeColor = System.Drawing.Color.Black
        Me.lblPremierVir4.Location = New System.Drawing.Point(292, 28)
        Me.lblPremierVir4.Name = "lblPremierVir4"
        Me.lblPremierVir4.Size = New System.Drawing.Size(225, 14)
        Me.lblPremierVir4.StylePriority.UseBackColor = False
        Me.lblPremierVir4.StylePriority.UseTextAlignment = False
        Me.lblPremierVir4.Text = "Premier_Vir"
        Me.lblPremierVir4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblNbreVirAEffectuer4
        '
        Me.lblNbreVirAEffectuer4.BackColor = System.Drawing.Color.Transparent
        Me.lblNbreVirAEffectuer4.BorderColor = System.Drawing.Color.Black
        Me.lblNbreVirAEffectuer4.CanGrow = False
        Me.lblNbreVirAEffectuer4.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.lblNbreVirAEffectuer4.ForeColor = System.Drawing.Color.Black
        Me.lblNbreVirAEffectuer4.Location = New System.Drawing.Point(517, 28)
        Me.lblNbreVirAEffectuer4.Name = "lblNbreVirAEffectuer4"
        Me.lblNbreVirAEffectuer4.Size = New System.Drawing.Size(150, 14)
        Me.lblNbreVirAEffectuer4.StylePriority.UseBackColor = False
        Me.lblNbreVirAEffectuer4.StylePriority.UseTextAlignment = False
        Me.lblNbreVirAEffectuer4.Text = "Nbre_VirAEffectuer"
        Me.lblNbreVirAEffectuer4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDuree4
        '
        Me.lblDuree4.BackColor = System.Drawing.Color.Transparent
        Me.lblDuree4.BorderColor = System.Drawing.Color.Black
        Me.lblDuree4.CanGrow = False
        Me.lblDuree4.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.lblDuree4.ForeColor = System.Drawing.Color.Black
        Me.lblDuree4.Location = New System.Drawing.Point(517, 14)
        Me.lblDuree4.Name = "lblDuree4"
        Me.lblDuree4.Size = New System.Drawing.Size(150, 14)
        Me.lblDuree4.StylePriority.UseBackColor = False
        Me.lblDuree4.StylePriority.UseTextAlignment = False
        Me.lblDuree4.Text = "Duree"
        Me.lblDuree4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblPeriodicite4
        '
        Me.lblPeriodicite4.BackColor = System.Drawing.Color.Transparent
        Me.lblPeriodicite4.BorderColor = System.Drawing.Color.Black
        Me.lblPeriodicite4.CanGrow = False
        Me.lblPeriodicite4.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.lblPeriodicite4.ForeColor = System.Drawing.Color.Black
        Me.lblPeriodicite4.Location = New System.Drawing.Point(292, 14)
        Me.lblPeriodicite4.Name = "lblPeriodicite4"
        Me.lblPeriodicite4.Size = New System.Drawing.Size(225, 14)
        Me.lblPeriodicite4.StylePriority.UseBackColor = False
        Me.lblPeriodicite4.StylePriority.UseTextAlignment = False
        Me.lblPeriodicite4.Text = "Periodicite"
        Me.lblPeriodicite4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        'DetailReport_1
        '
        Me.DetailReport_1.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail_1})
        Me.DetailReport_1.Level = 0
        Me.DetailReport_1.Name = "DetailReport_1"
        '
        'Detail_1
        '
        Me.Detail_1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDOB_AGENCE1, Me.lblDOB_RIB1, Me.lblBENEF_RS1, Me.lblBENEF_CODE1})
        Me.Detail_1.Height = 14
        Me.Detail_1.Name = "Detail_1"
        '
        'lblBENEF_LIBELLE3
        '
        Me.lblBENEF_LIBELLE3.BackColor = System.Drawing.Color.Transparent
        Me.lblBENEF_LIBELLE3.BorderColor = System.Drawing.Color.Black
        Me.lblBENEF_LIBELLE3.CanGrow = False
        Me.lblBENEF_LIBELLE3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBENEF_LIBELLE3.ForeColor = System.Drawing.Color.Black
        Me.lblBENEF_LIBELLE3.Location = New System.Drawing.Point(133, 0)
        Me.lblBENEF_LIBELLE3.Name = "lblBENEF_LIBELLE3"
        Me.lblBENEF_LIBELLE3.Size = New System.Drawing.Size(158, 14)
        Me.lblBENEF_LIBELLE3.StylePriority.UseBackColor = False
        Me.lblBENEF_LIBELLE3.Text = "BENEF_LIBELLE"
        Me.lblBENEF_LIBELLE3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDOB_RIB1
        '
        Me.lblDOB_RIB1.BackColor = System.Drawing.Color.Transparent
        Me.lblDOB_RIB1.BorderColor = System.Drawing.Color.Black
        Me.lblDOB_RIB1.CanGrow = False
        Me.lblDOB_RIB1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDOB_RIB1.ForeColor = System.Drawing.Color.Black
        Me.lblDOB_RIB1.Location = New System.Drawing.Point(467, 0)
        Me.lblDOB_RIB1.Name = "lblDOB_RIB1"
        Me.lblDOB_RIB1.Size = New System.Drawing.Size(200, 14)
        Me.lblDOB_RIB1.StylePriority.UseBackColor = False
        Me.lblDOB_RIB1.Text = "DOB_RIB"
        Me.lblDOB_RIB1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBENEF_RS1
        '
        Me.lblBENEF_RS1.BackColor = System.Drawing.Color.Transparent
        Me.lblBENEF_RS1.BorderColor = System.Drawing.Color.Black
        Me.lblBENEF_RS1.CanGrow = False
        Me.lblBENEF_RS1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBENEF_RS1.ForeColor = System.Drawing.Color.Black
        Me.lblBENEF_RS1.Location = New System.Drawing.Point(133, 0)
        Me.lblBENEF_RS1.Name = "lblBENEF_RS1"
        Me.lblBENEF_RS1.Size = New System.Drawing.Size(158, 14)
        Me.lblBENEF_RS1.StylePriority.UseBackColor = False
        Me.lblBENEF_RS1.Text = "BENEF_RS"
        Me.lblBENEF_RS1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBENEF_CODE1
        '
        Me.lblBENEF_CODE1.BackColor = System.Drawing.Color.Transparent
        Me.lblBENEF_CODE1.BorderColor = System.Drawing.Color.Black
        Me.lblBENEF_CODE1.CanGrow = False
        Me.lblBENEF_CODE1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBENEF_CODE1.ForeColor = System.Drawing.Color.Black
        Me.lblBENEF_CODE1.Location = New System.Drawing.Point(8, 0)
        Me.lblBENEF_CODE1.Name = "lblBENEF_CODE1"
        Me.lblBENEF_CODE1.Size = New System.Drawing.Size(125, 14)
        Me.lblBENEF_CODE1.StylePriority.UseBackColor = False
        Me.lblBENEF_CODE1.Text = "BENEF_CODE"
        Me.lblBENEF_CODE1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'DetailReport_2
        '
        Me.DetailReport_2.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail_2})
        Me.DetailReport_2.Level = 1
        Me.DetailReport_2.Name = "DetailReport_2"
        '
        'Detail_2
        '
        Me.Detail_2.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblBENEF_RS_2, Me.lblDOB_AGENCE2, Me.lblDOB_RIB2})
        Me.Detail_2.Height = 14
        Me.Detail_2.Name = "Detail_2"
        '
        'lblBENEF_RS_2
        '
        Me.lblBENEF_RS_2.BackColor = System.Drawing.Color.Transparent
        Me.lblBENEF_RS_2.BorderColor = System.Drawing.Color.Black
        Me.lblBENEF_RS_2.CanGrow = False
        Me.lblBENEF_RS_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBENEF_RS_2.ForeColor = System.Drawing.Color.Black
        Me.lblBENEF_RS_2.Location = New System.Drawing.Point(133, 0)
        Me.lblBENEF_RS_2.Name = "lblBENEF_RS_2"
        Me.lblBENEF_RS_2.Size = New System.Drawing.Size(158, 14)
        Me.lblBENEF_RS_2.StylePriority.UseBackColor = False
        Me.lblBENEF_RS_2.StylePriority.UseTextAlignment = False
        Me.lblBENEF_RS_2.Text = "BENEF_RS_2"
        Me.lblBENEF_RS_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBENEF_LIBELLE4
        '
        Me.lblBENEF_LIBELLE4.BackColor = System.Drawing.Color.Transparent
        Me.lblBENEF_LIBELLE4.BorderColor = System.Drawing.Color.Black
        Me.lblBENEF_LIBELLE4.CanGrow = False
        Me.lblBENEF_LIBELLE4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBENEF_LIBELLE4.ForeColor = System.Drawing.Color.Black
        Me.lblBENEF_LIBELLE4.Location = New System.Drawing.Point(133, 0)
        Me.lblBENEF_LIBELLE4.Name = "lblBENEF_LIBELLE4"
        Me.lblBENEF_LIBELLE4.Size = New System.Drawing.Size(158, 14)
        Me.lblBENEF_LIBELLE4.StylePriority.UseBackColor = False
        Me.lblBENEF_LIBELLE4.Text = "BENEF_LIBELLE"
        Me.lblBENEF_LIBELLE4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDOB_RIB2
        '
        Me.lblDOB_RIB2.BackColor = System.Drawing.Color.Transparent
        Me.lblDOB_RIB2.BorderColor = System.Drawing.Color.Black
        Me.lblDOB_RIB2.CanGrow = False
        Me.lblDOB_RIB2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDOB_RIB2.ForeColor = System.Drawing.Color.Black
        Me.lblDOB_RIB2.Location = New System.Drawing.Point(467, 0)
        Me.lblDOB_RIB2.Name = "lblDOB_RIB2"
        Me.lblDOB_RIB2.Size = New System.Drawing.Size(200, 14)
        Me.lblDOB_RIB2.StylePriority.UseBackColor = False
        Me.lblDOB_RIB2.Text = "DOB_RIB"
        Me.lblDOB_RIB2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBENEF_REF4
        '
        Me.lblBENEF_REF4.BackColor = System.Drawing.Color.Transparent
        Me.lblBENEF_REF4.BorderColor = System.Drawing.Color.Black
        Me.lblBENEF_REF4.CanGrow = False
        Me.lblBENEF_REF4.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.lblBENEF_REF4.ForeColor = System.Drawing.Color.Black
        Me.lblBENEF_REF4.Location = New System.Drawing.Point(292, 0)
        Me.lblBENEF_REF4.Name = "lblBENEF_REF4"
        Me.lblBENEF_REF4.Size = New System.Drawing.Size(225, 14)
        Me.lblBENEF_REF4.StylePriority.UseBackColor = False
        Me.lblBENEF_REF4.Text = "BENEF_REF"
        Me.lblBENEF_REF4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBENEF_MONTANT4
        '
        Me.lblBENEF_MONTANT4.BackColor = System.Drawing.Color.Transparent
        Me.lblBENEF_MONTANT4.BorderColor = System.Drawing.Color.Black
        Me.lblBENEF_MONTANT4.CanGrow = False
        Me.lblBENEF_MONTANT4.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.lblBENEF_MONTANT4.ForeColor = System.Drawing.Color.Black
        Me.lblBENEF_MONTANT4.Location = New System.Drawing.Point(517, 0)
        Me.lblBENEF_MONTANT4.Name = "lblBENEF_MONTANT4"
        Me.lblBENEF_MONTANT4.Size = New System.Drawing.Size(142, 14)
        Me.lblBENEF_MONTANT4.StylePriority.UseBackColor = False
        Me.lblBENEF_MONTANT4.StylePriority.UseTextAlignment = False
        Me.lblBENEF_MONTANT4.Text = "BENEF_MONTANT EUR"
        Me.lblBENEF_MONTANT4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblAuto3
        '
        Me.lblAuto3.BackColor = System.Drawing.Color.Transparent
        Me.lblAuto3.BorderColor = System.Drawing.Color.Black
        Me.lblAuto3.CanGrow = False
        Me.lblAuto3.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.lblAuto3.ForeColor = System.Drawing.Color.Black
        Me.lblAuto3.Location = New System.Drawing.Point(492, 0)
        Me.lblAuto3.Name = "lblAuto3"
        Me.lblAuto3.Size = New System.Drawing.Size(25, 14)
        Me.lblAuto3.StylePriority.UseBackColor = False
        Me.lblAuto3.Text = "Auto"
        Me.lblAuto3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'DetailReport_3
        '
        Me.DetailReport_3.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail_3})
        Me.DetailReport_3.Level = 2
        Me.DetailReport_3.Name = "DetailReport_3"
        '
        'Detail_3
        '
        Me.Detail_3.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblBENEF_REF3, Me.lblBENEF_MONTANT3, Me.lblAuto3, Me.lblBENEF_LIBELLE3})
        Me.Detail_3.Height = 14
        Me.Detail_3.Name = "Detail_3"
        '
        'lblBENEF_REF3
        '
        Me.lblBENEF_REF3.BackColor = System.Drawing.Color.Transparent
        Me.lblBENEF_REF3.BorderColor = System.Drawing.Color.Black
        Me.lblBENEF_REF3.CanGrow = False
        Me.lblBENEF_REF3.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.lblBENEF_REF3.ForeColor = System.Drawing.Color.Black
        Me.lblBENEF_REF3.Location = New System.Drawing.Point(292, 0)
        Me.lblBENEF_REF3.Name = "lblBENEF_REF3"
        Me.lblBENEF_REF3.Size = New System.Drawing.Size(200, 14)
        Me.lblBENEF_REF3.StylePriority.UseBackColor = False
        Me.lblBENEF_REF3.Text = "BENEF_REF"
        Me.lblBENEF_REF3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBENEF_MONTANT3
        '
        Me.lblBENEF_MONTANT3.BackColor = System.Drawing.Color.Transparent
        Me.lblBENEF_MONTANT3.BorderColor = System.Drawing.Color.Black
        Me.lblBENEF_MONTANT3.CanGrow = False
        Me.lblBENEF_MONTANT3.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.lblBENEF_MONTANT3.ForeColor = System.Drawing.Color.Black
        Me.lblBENEF_MONTANT3.Location = New System.Drawing.Point(517, 0)
        Me.lblBENEF_MONTANT3.Name = "lblBENEF_MONTANT3"
        Me.lblBENEF_MONTANT3.Size = New System.Drawing.Size(142, 14)
        Me.lblBENEF_MONTANT3.StylePriority.UseBackColor = False
        Me.lblBENEF_MONTANT3.StylePriority.UseTextAlignment = False
        Me.lblBENEF_MONTANT3.Text = "BENEF_MONTANT EUR"
        Me.lblBENEF_MONTANT3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'DetailReport_4
        '
        Me.DetailReport_4.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail_4})
        Me.DetailReport_4.Level = 3
        Me.DetailReport_4.Name = "DetailReport_4"
        '
        'Detail_4
        '
        Me.Detail_4.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblPeriodicite4, Me.lblDuree4, Me.lblNbreVirAEffectuer4, Me.lblPremierVir4, Me.lblDernierVir4, Me.lblBENEF_LIBELLE4, Me.lblBENEF_REF4, Me.lblBENEF_MONTANT4})
        Me.Detail_4.Height = 56
        Me.Detail_4.Name = "Detail_4"
        '
        'GroupHeader_1
        '
        Me.GroupHeader_1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text3, Me.Text32, Me.Text8, Me.Text7, Me.Text6, Me.XrControl5, Me.XrLabel5, Me.XrLabel3, Me.Box3})
        Me.GroupHeader_1.Height = 37
        Me.GroupHeader_1.Level = 1
        Me.GroupHeader_1.Name = "GroupHeader_1"
        Me.GroupHeader_1.RepeatEveryPage = True
        '
        'XrControl5
        '
        Me.XrControl5.BackColor = System.Drawing.Color.Transparent
        Me.XrControl5.BorderColor = System.Drawing.Color.Black
        Me.XrControl5.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrControl5.Location = New System.Drawing.Point(0, 33)
        Me.XrControl5.Name = "XrControl5"
        Me.XrControl5.Size = New System.Drawing.Size(667, 4)
        Me.XrControl5.StylePriority.UseBackColor = False
        Me.XrControl5.StylePriority.UseBorders = False
        Me.XrControl5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel5
        '
        Me.XrLabel5.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel5.BorderColor = System.Drawing.Color.Black
        Me.XrLabel5.CanGrow = False
        Me.XrLabel5.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel5.ForeColor = System.Drawing.Color.Black
        Me.XrLabel5.Location = New System.Drawing.Point(467, 0)
        Me.XrLabel5.Name = "XrLabel5"
        Me.XrLabel5.Size = New System.Drawing.Size(200, 14)
        Me.XrLabel5.StylePriority.UseBackColor = False
        Me.XrLabel5.Text = "RIB"
        Me.XrLabel5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblTotal
        '
        Me.lblTotal.BackColor = System.Drawing.Color.Transparent
        Me.lblTotal.BorderColor = System.Drawing.Color.Black
        Me.lblTotal.CanGrow = False
        Me.lblTotal.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblTotal.ForeColor = System.Drawing.Color.Black
        Me.lblTotal.Location = New System.Drawing.Point(0, 0)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(667, 14)
        Me.lblTotal.StylePriority.UseBackColor = False
        Me.lblTotal.Text = "Total"
        Me.lblTotal.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupFooter4
        '
        Me.GroupFooter4.BackColor = System.Drawing.Color.Transparent
        Me.GroupFooter4.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTotal})
        Me.GroupFooter4.Height = 28
        Me.GroupFooter4.Level = 1
        Me.GroupFooter4.Name = "GroupFooter4"
        Me.GroupFooter4.StylePriority.UseBackColor = False
        '
        'GroupFooter
        '
        Me.GroupFooter.Height = 12
        Me.GroupFooter.Name = "GroupFooter"
        Me.GroupFooter.RepeatEveryPage = True
        '
        'XrCrossBandBox1
        '
        Me.XrCrossBandBox1.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox1.BorderWidth = 1
        Me.XrCrossBandBox1.EndBand = Me.GroupFooter
        Me.XrCrossBandBox1.EndPoint = New System.Drawing.Point(0, 4)
        Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
        Me.XrCrossBandBox1.StartBand = Me.GroupHeader_2
        Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(0, 77)
        Me.XrCrossBandBox1.Width = 667
        '
        'XrLabel3
        '
        Me.XrLabel3.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel3.BorderColor = System.Drawing.Color.Black
        Me.XrLabel3.CanGrow = False
        Me.XrLabel3.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.XrLabel3.ForeColor = System.Drawing.Color.Black
        Me.XrLabel3.Location = New System.Drawing.Point(133, 14)
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.Size = New System.Drawing.Size(158, 14)
        Me.XrLabel3.StylePriority.UseBackColor = False
        Me.XrLabel3.StylePriority.UseTextAlignment = False
        Me.XrLabel3.Text = "Libelle"
        Me.XrLabel3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XR_VIR_GroupeBeneficiairesListe
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.GroupHeader_2, Me.GroupHeaderPrelAuto, Me.GroupHeaderSelection, Me.GroupHeaderTri, Me.GroupFooter4, Me.PageHeader, Me.PageFooter, Me.DetailReport_1, Me.DetailReport_2, Me.DetailReport_3, Me.DetailReport_4, Me.GroupHeader_1, Me.GroupFooter})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox1})
        Me.Margins = New System.Drawing.Printing.Margins(80, 80, 80, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "9.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents lblDOB_AGENCE1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDOB_AGENCE2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDernierVir4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPremierVir4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNbreVirAEffectuer4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDuree4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPeriodicite4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeader_2 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents lblTri As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSelCodeBenef As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSelRaisonSoc As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text18 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text32 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Box3 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents Box4 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents Text10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text13 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text14 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text17 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text19 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text20 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text21 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text22 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text23 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text30 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text31 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeaderPrelAuto As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderSelection As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderTri As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents Box2 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents Text16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSoc As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRepere As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents DetailReport_1 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail_1 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReport_2 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail_2 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReport_3 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail_3 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReport_4 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail_4 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeader_1 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents XrControl5 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents Text26 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTotal As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooter4 As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents GroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBENEF_LIBELLE3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDOB_RIB1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBENEF_RS1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBENEF_CODE1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBENEF_RS_2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBENEF_LIBELLE4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDOB_RIB2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBENEF_REF3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBENEF_MONTANT3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBENEF_REF4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBENEF_MONTANT4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblAuto3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
End Class
