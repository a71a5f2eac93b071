Partial Public Class XR_SCT_EnCours
    Inherits DevExpress.XtraReports.UI.XtraReport

    'NOTE: The following procedure is required by the Designer
    'It can be modified using the Designer.  Do not modify it
    'using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.Text23 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text25 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text26 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text27 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text30 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text53 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text56 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text28 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Box7 = New DevExpress.XtraReports.UI.XRControl()
        Me.Box5 = New DevExpress.XtraReports.UI.XRControl()
        Me.Text7 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text8 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text9 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text10 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text31 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text12 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text14 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text50 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text11 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Box6 = New DevExpress.XtraReports.UI.XRControl()
        Me.Text15 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text19 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text20 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text22 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text52 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text55 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Box8 = New DevExpress.XtraReports.UI.XRControl()
        Me.Text32 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text34 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text35 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text37 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text54 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text57 = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.lblNomSoc = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailReportTousSelectionBeneficiaireTousSelectionGroupe = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.DetailTousSelectionBeneficiaireTousSelectionGroupe = New DevExpress.XtraReports.UI.DetailBand()
        Me.lblTitre1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrControl1 = New DevExpress.XtraReports.UI.XRControl()
        Me.SousDetailReportTousSelectionBeneficiaireTousSelectionGroupe = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.SousDetailTousSelectionBeneficiaireTousSelectionGroupe = New DevExpress.XtraReports.UI.DetailBand()
        Me.lblDdExecution1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblBqeNom1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblBenefCode1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblddRs1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDdIban2_1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDdRefId1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDdRepere1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDdRi1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDdMontant1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrControl5 = New DevExpress.XtraReports.UI.XRControl()
        Me.DetailReportSousTotal1 = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.DetailSousTotal1 = New DevExpress.XtraReports.UI.DetailBand()
        Me.lblSousTotal1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrControl9 = New DevExpress.XtraReports.UI.XRControl()
        Me.DetailReportTraitFinDetail1 = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.DetailTraitFinDetail1 = New DevExpress.XtraReports.UI.DetailBand()
        Me.XrControl16 = New DevExpress.XtraReports.UI.XRControl()
        Me.DetailReportTotal1 = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.DetailTotal1 = New DevExpress.XtraReports.UI.DetailBand()
        Me.lblTotal1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblTri = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text45 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text46 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text47 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblSelectionGroupe = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblSelectionBeneficiaire = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDdExecution2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDdIban2_2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDdRepere2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDdRefId2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDdRi2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDdMontant2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblBqeNom2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDdExecution3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblBenefCode3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDdRs3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDdIban2_3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDdBqeNom3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDdRefId3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDdRi3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDdMontant3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDdExecution4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDdIban2_4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblBqeNom4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDdRi4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDdMontant4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDdRefId4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.Text44 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeaderSelection = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.GroupHeaderTri = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.DetailReportSelectionBeneficiaireTousSelectionGroupe = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.DetailSelectionBeneficiaireTousSelectionGroupe = New DevExpress.XtraReports.UI.DetailBand()
        Me.lblTitre2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrControl2 = New DevExpress.XtraReports.UI.XRControl()
        Me.SousDetailReportSelectionBeneficiaireTousSelectionGroupe = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.SousDetailSelectionBeneficiaireTousSelectionGroupe = New DevExpress.XtraReports.UI.DetailBand()
        Me.XrControl6 = New DevExpress.XtraReports.UI.XRControl()
        Me.DetailReportSousTotal2 = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.DetailSousTotal2 = New DevExpress.XtraReports.UI.DetailBand()
        Me.lblSousTotal2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrControl10 = New DevExpress.XtraReports.UI.XRControl()
        Me.DetailReportTraitFinDetail2 = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.DetailTraitFinDetail2 = New DevExpress.XtraReports.UI.DetailBand()
        Me.XrControl15 = New DevExpress.XtraReports.UI.XRControl()
        Me.DetailReportTotal2 = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.DetailTotal2 = New DevExpress.XtraReports.UI.DetailBand()
        Me.lblTotal2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailReportTousSelectionBeneficiaireSelectionGroupe = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.DetailTousSelectionBeneficiaireSelectionGroupe = New DevExpress.XtraReports.UI.DetailBand()
        Me.lblTitre3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrControl3 = New DevExpress.XtraReports.UI.XRControl()
        Me.SousDetailReportTousSelectionBeneficiaireSelectionGroupe = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.SousDetailTousSelectionBeneficiaireSelectionGroupe = New DevExpress.XtraReports.UI.DetailBand()
        Me.XrControl7 = New DevExpress.XtraReports.UI.XRControl()
        Me.DetailReportSousTotal3 = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.DetailSousTotal3 = New DevExpress.XtraReports.UI.DetailBand()
        Me.lblSousTotal3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrControl11 = New DevExpress.XtraReports.UI.XRControl()
        Me.DetailReportTraitFinDetail3 = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.DetailTraitFinDetail3 = New DevExpress.XtraReports.UI.DetailBand()
        Me.XrControl29 = New DevExpress.XtraReports.UI.XRControl()
        Me.DetailReportTotal3 = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.DetailTotal3 = New DevExpress.XtraReports.UI.DetailBand()
        Me.lblTotal3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailReportSelectionBeneficiaireSelectionGroupe = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.DetailSelectionBeneficiaireSelectionGroupe = New DevExpress.XtraReports.UI.DetailBand()
        Me.lblTitre4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrControl4 = New DevExpress.XtraReports.UI.XRControl()
        Me.SousDetailReportSelectionBeneficiaireSelectionGroupe = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.SousDetailSelectionBeneficiaireSelectionGroupe = New DevExpress.XtraReports.UI.DetailBand()
        Me.XrControl8 = New DevExpress.XtraReports.UI.XRControl()
        Me.DetailReportSousTotal4 = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.DetailSousTotal4 = New DevExpress.XtraReports.UI.DetailBand()
        Me.lblSousTotal4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrControl12 = New DevExpress.XtraReports.UI.XRControl()
        Me.DetailReportTraitFinDetail4 = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.DetailTraitFinDetail4 = New DevExpress.XtraReports.UI.DetailBand()
        Me.XrControl30 = New DevExpress.XtraReports.UI.XRControl()
        Me.DetailReportTotal4 = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.DetailTotal4 = New DevExpress.XtraReports.UI.DetailBand()
        Me.lblTotal4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeaderSelectionBeneficiaireSelectionGroupe = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.XrControl23 = New DevExpress.XtraReports.UI.XRControl()
        Me.lblTitreHeader4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel29 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel30 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel31 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel32 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel33 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel34 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrControl24 = New DevExpress.XtraReports.UI.XRControl()
        Me.GroupHeaderTousSelectionBeneficiaireSelectionGroupe = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.XrControl21 = New DevExpress.XtraReports.UI.XRControl()
        Me.lblTitreHeader3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel20 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel21 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel22 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel23 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel24 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel25 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel26 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel27 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrControl22 = New DevExpress.XtraReports.UI.XRControl()
        Me.GroupHeaderSelectionBeneficiaireTousSelectionGroupe = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.XrControl19 = New DevExpress.XtraReports.UI.XRControl()
        Me.lblTitreHeader2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel10 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel11 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel12 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel13 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel14 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel15 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel16 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrControl14 = New DevExpress.XtraReports.UI.XRControl()
        Me.GroupHeaderTousSelectionBeneficiaireTousSelectionGroupe = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.XrControl17 = New DevExpress.XtraReports.UI.XRControl()
        Me.lblTitreHeader1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel7 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel8 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel9 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrControl13 = New DevExpress.XtraReports.UI.XRControl()
        Me.GroupFooterTousSelectionBeneficiaireTousSelectionGroupe = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.XrControl25 = New DevExpress.XtraReports.UI.XRControl()
        Me.GroupFooterSelectionBeneficiaireTousSelectionGroupe = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.XrControl26 = New DevExpress.XtraReports.UI.XRControl()
        Me.GroupFooterTousSelectionBeneficiaireSelectionGroupe = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.XrControl27 = New DevExpress.XtraReports.UI.XRControl()
        Me.GroupFooterSelectionBeneficiaireSelectionGroupe = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.XrControl28 = New DevExpress.XtraReports.UI.XRControl()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Height = 0
        Me.Detail.Name = "Detail"
        '
        'Text23
        '
        Me.Text23.BackColor = System.Drawing.Color.Transparent
        Me.Text23.BorderColor = System.Drawing.Color.Black
        Me.Text23.CanGrow = False
        Me.Text23.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text23.ForeColor = System.Drawing.Color.Black
        Me.Text23.Location = New System.Drawing.Point(8, 33)
        Me.Text23.Name = "Text23"
        Me.Text23.Size = New System.Drawing.Size(58, 13)
        Me.Text23.StylePriority.UseBackColor = False
        Me.Text23.Text = "Exécution"
        Me.Text23.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text25
        '
        Me.Text25.BackColor = System.Drawing.Color.Transparent
        Me.Text25.BorderColor = System.Drawing.Color.Black
        Me.Text25.CanGrow = False
        Me.Text25.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text25.ForeColor = System.Drawing.Color.Black
        Me.Text25.Location = New System.Drawing.Point(150, 36)
        Me.Text25.Name = "Text25"
        Me.Text25.Size = New System.Drawing.Size(183, 13)
        Me.Text25.StylePriority.UseBackColor = False
        Me.Text25.Text = "Code Beneficiaire"
        Me.Text25.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text26
        '
        Me.Text26.BackColor = System.Drawing.Color.Transparent
        Me.Text26.BorderColor = System.Drawing.Color.Black
        Me.Text26.CanGrow = False
        Me.Text26.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text26.ForeColor = System.Drawing.Color.Black
        Me.Text26.Location = New System.Drawing.Point(150, 50)
        Me.Text26.Name = "Text26"
        Me.Text26.Size = New System.Drawing.Size(183, 13)
        Me.Text26.StylePriority.UseBackColor = False
        Me.Text26.Text = "Raison sociale"
        Me.Text26.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text27
        '
        Me.Text27.BackColor = System.Drawing.Color.Transparent
        Me.Text27.BorderColor = System.Drawing.Color.Black
        Me.Text27.CanGrow = False
        Me.Text27.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text27.ForeColor = System.Drawing.Color.Black
        Me.Text27.Location = New System.Drawing.Point(333, 50)
        Me.Text27.Name = "Text27"
        Me.Text27.Size = New System.Drawing.Size(200, 13)
        Me.Text27.StylePriority.UseBackColor = False
        Me.Text27.Text = "RIB"
        Me.Text27.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text30
        '
        Me.Text30.BackColor = System.Drawing.Color.Transparent
        Me.Text30.BorderColor = System.Drawing.Color.Black
        Me.Text30.CanGrow = False
        Me.Text30.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text30.ForeColor = System.Drawing.Color.Black
        Me.Text30.Location = New System.Drawing.Point(533, 36)
        Me.Text30.Name = "Text30"
        Me.Text30.Size = New System.Drawing.Size(133, 13)
        Me.Text30.StylePriority.UseBackColor = False
        Me.Text30.Text = "Référence"
        Me.Text30.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text53
        '
        Me.Text53.BackColor = System.Drawing.Color.Transparent
        Me.Text53.BorderColor = System.Drawing.Color.Black
        Me.Text53.CanGrow = False
        Me.Text53.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text53.ForeColor = System.Drawing.Color.Black
        Me.Text53.Location = New System.Drawing.Point(533, 50)
        Me.Text53.Name = "Text53"
        Me.Text53.Size = New System.Drawing.Size(133, 13)
        Me.Text53.StylePriority.UseBackColor = False
        Me.Text53.Text = "Motif"
        Me.Text53.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text56
        '
        Me.Text56.BackColor = System.Drawing.Color.Transparent
        Me.Text56.BorderColor = System.Drawing.Color.Black
        Me.Text56.CanGrow = False
        Me.Text56.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text56.ForeColor = System.Drawing.Color.Black
        Me.Text56.Location = New System.Drawing.Point(67, 36)
        Me.Text56.Name = "Text56"
        Me.Text56.Size = New System.Drawing.Size(75, 12)
        Me.Text56.StylePriority.UseBackColor = False
        Me.Text56.Text = "Montant (EUR)"
        Me.Text56.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Text28
        '
        Me.Text28.BackColor = System.Drawing.Color.Transparent
        Me.Text28.BorderColor = System.Drawing.Color.Black
        Me.Text28.CanGrow = False
        Me.Text28.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text28.ForeColor = System.Drawing.Color.Black
        Me.Text28.Location = New System.Drawing.Point(333, 36)
        Me.Text28.Name = "Text28"
        Me.Text28.Size = New System.Drawing.Size(200, 13)
        Me.Text28.StylePriority.UseBackColor = False
        Me.Text28.Text = "Banque"
        Me.Text28.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Box7
        '
        Me.Box7.BackColor = System.Drawing.Color.Transparent
        Me.Box7.BorderColor = System.Drawing.Color.Black
        Me.Box7.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box7.Location = New System.Drawing.Point(0, 33)
        Me.Box7.Name = "Box7"
        Me.Box7.Size = New System.Drawing.Size(667, 31)
        Me.Box7.StylePriority.UseBackColor = False
        Me.Box7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Box5
        '
        Me.Box5.BackColor = System.Drawing.Color.Transparent
        Me.Box5.BorderColor = System.Drawing.Color.Black
        Me.Box5.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box5.Location = New System.Drawing.Point(0, 30)
        Me.Box5.Name = "Box5"
        Me.Box5.Size = New System.Drawing.Size(667, 43)
        Me.Box5.StylePriority.UseBackColor = False
        Me.Box5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text7
        '
        Me.Text7.BackColor = System.Drawing.Color.Transparent
        Me.Text7.BorderColor = System.Drawing.Color.Black
        Me.Text7.CanGrow = False
        Me.Text7.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text7.ForeColor = System.Drawing.Color.Black
        Me.Text7.Location = New System.Drawing.Point(2, 33)
        Me.Text7.Name = "Text7"
        Me.Text7.Size = New System.Drawing.Size(65, 12)
        Me.Text7.StylePriority.UseBackColor = False
        Me.Text7.Text = "Exécution"
        Me.Text7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text8
        '
        Me.Text8.BackColor = System.Drawing.Color.Transparent
        Me.Text8.BorderColor = System.Drawing.Color.Black
        Me.Text8.CanGrow = False
        Me.Text8.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text8.ForeColor = System.Drawing.Color.Black
        Me.Text8.Location = New System.Drawing.Point(67, 33)
        Me.Text8.Name = "Text8"
        Me.Text8.Size = New System.Drawing.Size(75, 12)
        Me.Text8.StylePriority.UseBackColor = False
        Me.Text8.Text = "Montant (EUR)"
        Me.Text8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Text9
        '
        Me.Text9.BackColor = System.Drawing.Color.Transparent
        Me.Text9.BorderColor = System.Drawing.Color.Black
        Me.Text9.CanGrow = False
        Me.Text9.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text9.ForeColor = System.Drawing.Color.Black
        Me.Text9.Location = New System.Drawing.Point(150, 33)
        Me.Text9.Name = "Text9"
        Me.Text9.Size = New System.Drawing.Size(200, 13)
        Me.Text9.StylePriority.UseBackColor = False
        Me.Text9.Text = "Code Beneficiaire"
        Me.Text9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text10
        '
        Me.Text10.BackColor = System.Drawing.Color.Transparent
        Me.Text10.BorderColor = System.Drawing.Color.Black
        Me.Text10.CanGrow = False
        Me.Text10.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text10.ForeColor = System.Drawing.Color.Black
        Me.Text10.Location = New System.Drawing.Point(350, 33)
        Me.Text10.Name = "Text10"
        Me.Text10.Size = New System.Drawing.Size(167, 13)
        Me.Text10.StylePriority.UseBackColor = False
        Me.Text10.Text = "Raison sociale"
        Me.Text10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text31
        '
        Me.Text31.BackColor = System.Drawing.Color.Transparent
        Me.Text31.BorderColor = System.Drawing.Color.Black
        Me.Text31.CanGrow = False
        Me.Text31.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text31.ForeColor = System.Drawing.Color.Black
        Me.Text31.Location = New System.Drawing.Point(150, 46)
        Me.Text31.Name = "Text31"
        Me.Text31.Size = New System.Drawing.Size(200, 13)
        Me.Text31.StylePriority.UseBackColor = False
        Me.Text31.Text = "Banque"
        Me.Text31.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text12
        '
        Me.Text12.BackColor = System.Drawing.Color.Transparent
        Me.Text12.BorderColor = System.Drawing.Color.Black
        Me.Text12.CanGrow = False
        Me.Text12.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text12.ForeColor = System.Drawing.Color.Black
        Me.Text12.Location = New System.Drawing.Point(517, 33)
        Me.Text12.Name = "Text12"
        Me.Text12.Size = New System.Drawing.Size(150, 13)
        Me.Text12.StylePriority.UseBackColor = False
        Me.Text12.Text = "Groupe"
        Me.Text12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text14
        '
        Me.Text14.BackColor = System.Drawing.Color.Transparent
        Me.Text14.BorderColor = System.Drawing.Color.Black
        Me.Text14.CanGrow = False
        Me.Text14.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text14.ForeColor = System.Drawing.Color.Black
        Me.Text14.Location = New System.Drawing.Point(350, 46)
        Me.Text14.Name = "Text14"
        Me.Text14.Size = New System.Drawing.Size(317, 13)
        Me.Text14.StylePriority.UseBackColor = False
        Me.Text14.Text = "Référence"
        Me.Text14.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text50
        '
        Me.Text50.BackColor = System.Drawing.Color.Transparent
        Me.Text50.BorderColor = System.Drawing.Color.Black
        Me.Text50.CanGrow = False
        Me.Text50.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text50.ForeColor = System.Drawing.Color.Black
        Me.Text50.Location = New System.Drawing.Point(350, 59)
        Me.Text50.Name = "Text50"
        Me.Text50.Size = New System.Drawing.Size(317, 13)
        Me.Text50.StylePriority.UseBackColor = False
        Me.Text50.Text = "Motif"
        Me.Text50.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text11
        '
        Me.Text11.BackColor = System.Drawing.Color.Transparent
        Me.Text11.BorderColor = System.Drawing.Color.Black
        Me.Text11.CanGrow = False
        Me.Text11.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text11.ForeColor = System.Drawing.Color.Black
        Me.Text11.Location = New System.Drawing.Point(150, 59)
        Me.Text11.Name = "Text11"
        Me.Text11.Size = New System.Drawing.Size(200, 13)
        Me.Text11.StylePriority.UseBackColor = False
        Me.Text11.Text = "IBAN"
        Me.Text11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Box6
        '
        Me.Box6.BackColor = System.Drawing.Color.Transparent
        Me.Box6.BorderColor = System.Drawing.Color.Black
        Me.Box6.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box6.Location = New System.Drawing.Point(0, 33)
        Me.Box6.Name = "Box6"
        Me.Box6.Size = New System.Drawing.Size(667, 31)
        Me.Box6.StylePriority.UseBackColor = False
        Me.Box6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text15
        '
        Me.Text15.BackColor = System.Drawing.Color.Transparent
        Me.Text15.BorderColor = System.Drawing.Color.Black
        Me.Text15.CanGrow = False
        Me.Text15.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text15.ForeColor = System.Drawing.Color.Black
        Me.Text15.Location = New System.Drawing.Point(8, 36)
        Me.Text15.Name = "Text15"
        Me.Text15.Size = New System.Drawing.Size(58, 13)
        Me.Text15.StylePriority.UseBackColor = False
        Me.Text15.Text = "Exécution"
        Me.Text15.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text19
        '
        Me.Text19.BackColor = System.Drawing.Color.Transparent
        Me.Text19.BorderColor = System.Drawing.Color.Black
        Me.Text19.CanGrow = False
        Me.Text19.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text19.ForeColor = System.Drawing.Color.Black
        Me.Text19.Location = New System.Drawing.Point(150, 50)
        Me.Text19.Name = "Text19"
        Me.Text19.Size = New System.Drawing.Size(200, 13)
        Me.Text19.StylePriority.UseBackColor = False
        Me.Text19.Text = "IBAN"
        Me.Text19.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text20
        '
        Me.Text20.BackColor = System.Drawing.Color.Transparent
        Me.Text20.BorderColor = System.Drawing.Color.Black
        Me.Text20.CanGrow = False
        Me.Text20.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text20.ForeColor = System.Drawing.Color.Black
        Me.Text20.Location = New System.Drawing.Point(150, 36)
        Me.Text20.Name = "Text20"
        Me.Text20.Size = New System.Drawing.Size(200, 13)
        Me.Text20.StylePriority.UseBackColor = False
        Me.Text20.Text = "Banque"
        Me.Text20.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text22
        '
        Me.Text22.BackColor = System.Drawing.Color.Transparent
        Me.Text22.BorderColor = System.Drawing.Color.Black
        Me.Text22.CanGrow = False
        Me.Text22.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text22.ForeColor = System.Drawing.Color.Black
        Me.Text22.Location = New System.Drawing.Point(350, 36)
        Me.Text22.Name = "Text22"
        Me.Text22.Size = New System.Drawing.Size(167, 13)
        Me.Text22.StylePriority.UseBackColor = False
        Me.Text22.Text = "Référence"
        Me.Text22.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text52
        '
        Me.Text52.BackColor = System.Drawing.Color.Transparent
        Me.Text52.BorderColor = System.Drawing.Color.Black
        Me.Text52.CanGrow = False
        Me.Text52.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text52.ForeColor = System.Drawing.Color.Black
        Me.Text52.Location = New System.Drawing.Point(350, 50)
        Me.Text52.Name = "Text52"
        Me.Text52.Size = New System.Drawing.Size(317, 13)
        Me.Text52.StylePriority.UseBackColor = False
        Me.Text52.Text = "Motif"
        Me.Text52.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text55
        '
        Me.Text55.BackColor = System.Drawing.Color.Transparent
        Me.Text55.BorderColor = System.Drawing.Color.Black
        Me.Text55.CanGrow = False
        Me.Text55.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text55.ForeColor = System.Drawing.Color.Black
        Me.Text55.Location = New System.Drawing.Point(67, 36)
        Me.Text55.Name = "Text55"
        Me.Text55.Size = New System.Drawing.Size(75, 12)
        Me.Text55.StylePriority.UseBackColor = False
        Me.Text55.Text = "Montant (EUR)"
        Me.Text55.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Text2
        '
        Me.Text2.BackColor = System.Drawing.Color.Transparent
        Me.Text2.BorderColor = System.Drawing.Color.Black
        Me.Text2.CanGrow = False
        Me.Text2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text2.ForeColor = System.Drawing.Color.Black
        Me.Text2.Location = New System.Drawing.Point(517, 36)
        Me.Text2.Name = "Text2"
        Me.Text2.Size = New System.Drawing.Size(150, 13)
        Me.Text2.StylePriority.UseBackColor = False
        Me.Text2.Text = "Groupe"
        Me.Text2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Box8
        '
        Me.Box8.BackColor = System.Drawing.Color.Transparent
        Me.Box8.BorderColor = System.Drawing.Color.Black
        Me.Box8.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box8.Location = New System.Drawing.Point(0, 33)
        Me.Box8.Name = "Box8"
        Me.Box8.Size = New System.Drawing.Size(667, 31)
        Me.Box8.StylePriority.UseBackColor = False
        Me.Box8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text32
        '
        Me.Text32.BackColor = System.Drawing.Color.Transparent
        Me.Text32.BorderColor = System.Drawing.Color.Black
        Me.Text32.CanGrow = False
        Me.Text32.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text32.ForeColor = System.Drawing.Color.Black
        Me.Text32.Location = New System.Drawing.Point(8, 36)
        Me.Text32.Name = "Text32"
        Me.Text32.Size = New System.Drawing.Size(58, 13)
        Me.Text32.StylePriority.UseBackColor = False
        Me.Text32.Text = "Exécution"
        Me.Text32.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text34
        '
        Me.Text34.BackColor = System.Drawing.Color.Transparent
        Me.Text34.BorderColor = System.Drawing.Color.Black
        Me.Text34.CanGrow = False
        Me.Text34.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text34.ForeColor = System.Drawing.Color.Black
        Me.Text34.Location = New System.Drawing.Point(150, 50)
        Me.Text34.Name = "Text34"
        Me.Text34.Size = New System.Drawing.Size(200, 13)
        Me.Text34.StylePriority.UseBackColor = False
        Me.Text34.Text = "IBAN"
        Me.Text34.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text35
        '
        Me.Text35.BackColor = System.Drawing.Color.Transparent
        Me.Text35.BorderColor = System.Drawing.Color.Black
        Me.Text35.CanGrow = False
        Me.Text35.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text35.ForeColor = System.Drawing.Color.Black
        Me.Text35.Location = New System.Drawing.Point(150, 36)
        Me.Text35.Name = "Text35"
        Me.Text35.Size = New System.Drawing.Size(200, 13)
        Me.Text35.StylePriority.UseBackColor = False
        Me.Text35.Text = "Banque"
        Me.Text35.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text37
        '
        Me.Text37.BackColor = System.Drawing.Color.Transparent
        Me.Text37.BorderColor = System.Drawing.Color.Black
        Me.Text37.CanGrow = False
        Me.Text37.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text37.ForeColor = System.Drawing.Color.Black
        Me.Text37.Location = New System.Drawing.Point(350, 36)
        Me.Text37.Name = "Text37"
        Me.Text37.Size = New System.Drawing.Size(317, 13)
        Me.Text37.StylePriority.UseBackColor = False
        Me.Text37.Text = "Référence"
        Me.Text37.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text54
        '
        Me.Text54.BackColor = System.Drawing.Color.Transparent
        Me.Text54.BorderColor = System.Drawing.Color.Black
        Me.Text54.CanGrow = False
        Me.Text54.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text54.ForeColor = System.Drawing.Color.Black
        Me.Text54.Location = New System.Drawing.Point(350, 50)
        Me.Text54.Name = "Text54"
        Me.Text54.Size = New System.Drawing.Size(317, 13)
        Me.Text54.StylePriority.UseBackColor = False
        Me.Text54.Text = "Motif"
        Me.Text54.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text57
        '
        Me.Text57.BackColor = System.Drawing.Color.Transparent
        Me.Text57.BorderColor = System.Drawing.Color.Black
        Me.Text57.CanGrow = False
        Me.Text57.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text57.ForeColor = System.Drawing.Color.Black
        Me.Text57.Location = New System.Drawing.Point(67, 36)
        Me.Text57.Name = "Text57"
        Me.Text57.Size = New System.Drawing.Size(75, 12)
        Me.Text57.StylePriority.UseBackColor = False
        Me.Text57.Text = "Montant (EUR)"
        Me.Text57.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblNomSoc, Me.Text1, Me.XrPageInfo1, Me.lblDate})
        Me.PageHeader.Height = 85
        Me.PageHeader.Name = "PageHeader"
        '
        'lblNomSoc
        '
        Me.lblNomSoc.BackColor = System.Drawing.Color.LightGray
        Me.lblNomSoc.BorderColor = System.Drawing.Color.Black
        Me.lblNomSoc.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.lblNomSoc.CanGrow = False
        Me.lblNomSoc.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblNomSoc.ForeColor = System.Drawing.Color.Black
        Me.lblNomSoc.Location = New System.Drawing.Point(0, 50)
        Me.lblNomSoc.Name = "lblNomSoc"
        Me.lblNomSoc.Size = New System.Drawing.Size(667, 25)
        Me.lblNomSoc.StylePriority.UseBackColor = False
        Me.lblNomSoc.StylePriority.UseBorders = False
        Me.lblNomSoc.StylePriority.UseTextAlignment = False
        Me.lblNomSoc.Text = "NomSoc"
        Me.lblNomSoc.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Text1
        '
        Me.Text1.BackColor = System.Drawing.Color.LightGray
        Me.Text1.BorderColor = System.Drawing.Color.Black
        Me.Text1.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.Text1.CanGrow = False
        Me.Text1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Text1.ForeColor = System.Drawing.Color.Black
        Me.Text1.Location = New System.Drawing.Point(0, 25)
        Me.Text1.Name = "Text1"
        Me.Text1.Size = New System.Drawing.Size(667, 25)
        Me.Text1.StylePriority.UseBackColor = False
        Me.Text1.StylePriority.UseBorders = False
        Me.Text1.StylePriority.UseTextAlignment = False
        Me.Text1.Text = "Détail de l'encours des Virements SEPA"
        Me.Text1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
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
        'DetailReportTousSelectionBeneficiaireTousSelectionGroupe
        '
        Me.DetailReportTousSelectionBeneficiaireTousSelectionGroupe.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailTousSelectionBeneficiaireTousSelectionGroupe, Me.SousDetailReportTousSelectionBeneficiaireTousSelectionGroupe, Me.DetailReportTotal1})
        Me.DetailReportTousSelectionBeneficiaireTousSelectionGroupe.Level = 0
        Me.DetailReportTousSelectionBeneficiaireTousSelectionGroupe.Name = "DetailReportTousSelectionBeneficiaireTousSelectionGroupe"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub
End Class
