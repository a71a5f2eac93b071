Partial Class XR_SMR_EnCours
    Inherits DevExpress.XtraReports.UI.XtraReport

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'DetailReportTousSelectionBeneficiaireTousSelectionGroupe
        '
        Me.DetailReportTousSelectionBeneficiaireTousSelectionGroupe.Name = "DetailReportTousSelectionBeneficiaireTousSelectionGroupe"
        '
        'DetailTousSelectionBeneficiaireTousSelectionGroupe
        '
        Me.DetailTousSelectionBeneficiaireTousSelectionGroupe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text7, Me.Text11, Me.Text8, Me.Text9, Me.Text10, Me.Text31, Me.Text12, Me.Text14, Me.Text50, Me.lblTitre1, Me.Box5, Me.XrControl1})
        Me.DetailTousSelectionBeneficiaireTousSelectionGroupe.Height = 85
        Me.DetailTousSelectionBeneficiaireTousSelectionGroupe.Name = "DetailTousSelectionBeneficiaireTousSelectionGroupe"
        Me.DetailTousSelectionBeneficiaireTousSelectionGroupe.Visible = False
        '
        'lblTitre1
        '
        Me.lblTitre1.BackColor = System.Drawing.Color.Transparent
        Me.lblTitre1.BorderColor = System.Drawing.Color.Black
        Me.lblTitre1.CanGrow = False
        Me.lblTitre1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitre1.ForeColor = System.Drawing.Color.Black
        Me.lblTitre1.Location = New System.Drawing.Point(0, 8)
        Me.lblTitre1.Name = "lblTitre1"
        Me.lblTitre1.Size = New System.Drawing.Size(666, 13)
        Me.lblTitre1.StylePriority.UseBackColor = False
        Me.lblTitre1.StylePriority.UseFont = False
        Me.lblTitre1.Text = "Titre"
        Me.lblTitre1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrControl1
        '
        Me.XrControl1.BackColor = System.Drawing.Color.Transparent
        Me.XrControl1.BorderColor = System.Drawing.Color.Black
        Me.XrControl1.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrControl1.Location = New System.Drawing.Point(0, 78)
        Me.XrControl1.Name = "XrControl1"
        Me.XrControl1.Size = New System.Drawing.Size(667, 7)
        Me.XrControl1.StylePriority.UseBackColor = False
        Me.XrControl1.StylePriority.UseBorders = False
        Me.XrControl1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'SousDetailReportTousSelectionBeneficiaireTousSelectionGroupe
        '
        Me.SousDetailReportTousSelectionBeneficiaireTousSelectionGroupe.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.SousDetailTousSelectionBeneficiaireTousSelectionGroupe, Me.DetailReportSousTotal1, Me.DetailReportTraitFinDetail1})
        Me.SousDetailReportTousSelectionBeneficiaireTousSelectionGroupe.Level = 0
        Me.SousDetailReportTousSelectionBeneficiaireTousSelectionGroupe.Name = "SousDetailReportTousSelectionBeneficiaireTousSelectionGroupe"
        '
        'SousDetailTousSelectionBeneficiaireTousSelectionGroupe
        '
        Me.SousDetailTousSelectionBeneficiaireTousSelectionGroupe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDdExecution1, Me.lblBqeNom1, Me.lblBenefCode1, Me.lblddRs1, Me.lblDdIban2_1, Me.lblDdRefId1, Me.lblDdRepere1, Me.lblDdRi1, Me.lblDdMontant1, Me.XrControl5})
        Me.SousDetailTousSelectionBeneficiaireTousSelectionGroupe.Height = 60
        Me.SousDetailTousSelectionBeneficiaireTousSelectionGroupe.Name = "SousDetailTousSelectionBeneficiaireTousSelectionGroupe"
        Me.SousDetailTousSelectionBeneficiaireTousSelectionGroupe.Visible = False
        '
        'lblDdExecution1
        '
        Me.lblDdExecution1.BackColor = System.Drawing.Color.Transparent
        Me.lblDdExecution1.BorderColor = System.Drawing.Color.Black
        Me.lblDdExecution1.CanGrow = False
        Me.lblDdExecution1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDdExecution1.ForeColor = System.Drawing.Color.Black
        Me.lblDdExecution1.Location = New System.Drawing.Point(2, 0)
        Me.lblDdExecution1.Multiline = True
        Me.lblDdExecution1.Name = "lblDdExecution1"
        Me.lblDdExecution1.Size = New System.Drawing.Size(48, 13)
        Me.lblDdExecution1.StylePriority.UseBackColor = False
        Me.lblDdExecution1.Text = "DateExecution"
        Me.lblDdExecution1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBqeNom1
        '
        Me.lblBqeNom1.BackColor = System.Drawing.Color.Transparent
        Me.lblBqeNom1.BorderColor = System.Drawing.Color.Black
        Me.lblBqeNom1.CanGrow = False
        Me.lblBqeNom1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBqeNom1.ForeColor = System.Drawing.Color.Black
        Me.lblBqeNom1.Location = New System.Drawing.Point(150, 13)
        Me.lblBqeNom1.Multiline = True
        Me.lblBqeNom1.Name = "lblBqeNom1"
        Me.lblBqeNom1.Size = New System.Drawing.Size(200, 13)
        Me.lblBqeNom1.StylePriority.UseBackColor = False
        Me.lblBqeNom1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBenefCode1
        '
        Me.lblBenefCode1.BackColor = System.Drawing.Color.Transparent
        Me.lblBenefCode1.BorderColor = System.Drawing.Color.Black
        Me.lblBenefCode1.CanGrow = False
        Me.lblBenefCode1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBenefCode1.ForeColor = System.Drawing.Color.Black
        Me.lblBenefCode1.Location = New System.Drawing.Point(150, 0)
        Me.lblBenefCode1.Multiline = True
        Me.lblBenefCode1.Name = "lblBenefCode1"
        Me.lblBenefCode1.Size = New System.Drawing.Size(200, 13)
        Me.lblBenefCode1.StylePriority.UseBackColor = False
        Me.lblBenefCode1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblddRs1
        '
        Me.lblddRs1.BackColor = System.Drawing.Color.Transparent
        Me.lblddRs1.BorderColor = System.Drawing.Color.Black
        Me.lblddRs1.CanGrow = False
        Me.lblddRs1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblddRs1.ForeColor = System.Drawing.Color.Black
        Me.lblddRs1.Location = New System.Drawing.Point(350, 0)
        Me.lblddRs1.Multiline = True
        Me.lblddRs1.Name = "lblddRs1"
        Me.lblddRs1.Size = New System.Drawing.Size(167, 13)
        Me.lblddRs1.StylePriority.UseBackColor = False
        Me.lblddRs1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDdIban2_1
        '
        Me.lblDdIban2_1.BackColor = System.Drawing.Color.Transparent
        Me.lblDdIban2_1.BorderColor = System.Drawing.Color.Black
        Me.lblDdIban2_1.CanGrow = False
        Me.lblDdIban2_1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDdIban2_1.ForeColor = System.Drawing.Color.Black
        Me.lblDdIban2_1.Location = New System.Drawing.Point(150, 26)
        Me.lblDdIban2_1.Multiline = True
        Me.lblDdIban2_1.Name = "lblDdIban2_1"
        Me.lblDdIban2_1.Size = New System.Drawing.Size(200, 13)
        Me.lblDdIban2_1.StylePriority.UseBackColor = False
        Me.lblDdIban2_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDdRefId1
        '
        Me.lblDdRefId1.BackColor = System.Drawing.Color.Transparent
        Me.lblDdRefId1.BorderColor = System.Drawing.Color.Black
        Me.lblDdRefId1.CanGrow = False
        Me.lblDdRefId1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDdRefId1.ForeColor = System.Drawing.Color.Black
        Me.lblDdRefId1.Location = New System.Drawing.Point(350, 13)
        Me.lblDdRefId1.Multiline = True
        Me.lblDdRefId1.Name = "lblDdRefId1"
        Me.lblDdRefId1.Size = New System.Drawing.Size(317, 13)
        Me.lblDdRefId1.StylePriority.UseBackColor = False
        Me.lblDdRefId1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDdRepere1
        '
        Me.lblDdRepere1.BackColor = System.Drawing.Color.Transparent
        Me.lblDdRepere1.BorderColor = System.Drawing.Color.Black
        Me.lblDdRepere1.CanGrow = False
        Me.lblDdRepere1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDdRepere1.ForeColor = System.Drawing.Color.Black
        Me.lblDdRepere1.Location = New System.Drawing.Point(517, 0)
        Me.lblDdRepere1.Multiline = True
        Me.lblDdRepere1.Name = "lblDdRepere1"
        Me.lblDdRepere1.Size = New System.Drawing.Size(150, 13)
        Me.lblDdRepere1.StylePriority.UseBackColor = False
        Me.lblDdRepere1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDdRi1
        '
        Me.lblDdRi1.BackColor = System.Drawing.Color.Transparent
        Me.lblDdRi1.BorderColor = System.Drawing.Color.Black
        Me.lblDdRi1.CanGrow = False
        Me.lblDdRi1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDdRi1.ForeColor = System.Drawing.Color.Black
        Me.lblDdRi1.Location = New System.Drawing.Point(350, 26)
        Me.lblDdRi1.Multiline = True
        Me.lblDdRi1.Name = "lblDdRi1"
        Me.lblDdRi1.Size = New System.Drawing.Size(317, 26)
        Me.lblDdRi1.StylePriority.UseBackColor = False
        Me.lblDdRi1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDdMontant1
        '
        Me.lblDdMontant1.BackColor = System.Drawing.Color.Transparent
        Me.lblDdMontant1.BorderColor = System.Drawing.Color.Black
        Me.lblDdMontant1.CanGrow = False
        Me.lblDdMontant1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDdMontant1.ForeColor = System.Drawing.Color.Black
        Me.lblDdMontant1.Location = New System.Drawing.Point(50, 0)
        Me.lblDdMontant1.Multiline = True
        Me.lblDdMontant1.Name = "lblDdMontant1"
        Me.lblDdMontant1.Size = New System.Drawing.Size(92, 13)
        Me.lblDdMontant1.StylePriority.UseBackColor = False
        Me.lblDdMontant1.StylePriority.UseTextAlignment = False
        Me.lblDdMontant1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrControl5
        '
        Me.XrControl5.BackColor = System.Drawing.Color.Transparent
        Me.XrControl5.BorderColor = System.Drawing.Color.Black
        Me.XrControl5.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrControl5.Location = New System.Drawing.Point(0, 0)
        Me.XrControl5.Name = "XrControl5"
        Me.XrControl5.Size = New System.Drawing.Size(667, 60)
        Me.XrControl5.StylePriority.UseBackColor = False
        Me.XrControl5.StylePriority.UseBorders = False
        Me.XrControl5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'DetailReportSousTotal1
        '
        Me.DetailReportSousTotal1.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailSousTotal1})
        Me.DetailReportSousTotal1.Level = 0
        Me.DetailReportSousTotal1.Name = "DetailReportSousTotal1"
        '
        'DetailSousTotal1
        '
        Me.DetailSousTotal1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblSousTotal1, Me.XrControl9})
        Me.DetailSousTotal1.Height = 23
        Me.DetailSousTotal1.Name = "DetailSousTotal1"
        Me.DetailSousTotal1.Visible = False
        '
        'lblSousTotal1
        '
        Me.lblSousTotal1.BackColor = System.Drawing.Color.Transparent
        Me.lblSousTotal1.BorderColor = System.Drawing.Color.Black
        Me.lblSousTotal1.CanGrow = False
        Me.lblSousTotal1.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblSousTotal1.ForeColor = System.Drawing.Color.Black
        Me.lblSousTotal1.Location = New System.Drawing.Point(0, 0)
        Me.lblSousTotal1.Name = "lblSousTotal1"
        Me.lblSousTotal1.Size = New System.Drawing.Size(666, 13)
        Me.lblSousTotal1.StylePriority.UseBackColor = False
        Me.lblSousTotal1.StylePriority.UseFont = False
        Me.lblSousTotal1.StylePriority.UseTextAlignment = False
        Me.lblSousTotal1.Text = "SousTotal"
        Me.lblSousTotal1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrControl9
        '
        Me.XrControl9.BackColor = System.Drawing.Color.Transparent
        Me.XrControl9.BorderColor = System.Drawing.Color.Black
        Me.XrControl9.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrControl9.Location = New System.Drawing.Point(0, 0)
        Me.XrControl9.Name = "XrControl9"
        Me.XrControl9.Size = New System.Drawing.Size(667, 23)
        Me.XrControl9.StylePriority.UseBackColor = False
        Me.XrControl9.StylePriority.UseBorders = False
        Me.XrControl9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'DetailReportTraitFinDetail1
        '
        Me.DetailReportTraitFinDetail1.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailTraitFinDetail1})
        Me.DetailReportTraitFinDetail1.Level = 1
        Me.DetailReportTraitFinDetail1.Name = "DetailReportTraitFinDetail1"
        '
        'DetailTraitFinDetail1
        '
        Me.DetailTraitFinDetail1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrControl16})
        Me.DetailTraitFinDetail1.Height = 23
        Me.DetailTraitFinDetail1.Name = "DetailTraitFinDetail1"
        Me.DetailTraitFinDetail1.Visible = False
        '
        'XrControl16
        '
        Me.XrControl16.BackColor = System.Drawing.Color.Transparent
        Me.XrControl16.BorderColor = System.Drawing.Color.Black
        Me.XrControl16.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrControl16.Location = New System.Drawing.Point(0, 0)
        Me.XrControl16.Name = "XrControl16"
        Me.XrControl16.Size = New System.Drawing.Size(667, 2)
        Me.XrControl16.StylePriority.UseBackColor = False
        Me.XrControl16.StylePriority.UseBorders = False
        Me.XrControl16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'DetailReportTotal1
        '
        Me.DetailReportTotal1.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailTotal1})
        Me.DetailReportTotal1.Level = 1
        Me.DetailReportTotal1.Name = "DetailReportTotal1"
        '
        'DetailTotal1
        '
        Me.DetailTotal1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTotal1})
        Me.DetailTotal1.Height = 37
        Me.DetailTotal1.Name = "DetailTotal1"
        Me.DetailTotal1.Visible = False
        '
        'lblTotal1
        '
        Me.lblTotal1.BackColor = System.Drawing.Color.Transparent
        Me.lblTotal1.BorderColor = System.Drawing.Color.Black
        Me.lblTotal1.CanGrow = False
        Me.lblTotal1.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblTotal1.ForeColor = System.Drawing.Color.Black
        Me.lblTotal1.Location = New System.Drawing.Point(0, 10)
        Me.lblTotal1.Name = "lblTotal1"
        Me.lblTotal1.Size = New System.Drawing.Size(666, 17)
        Me.lblTotal1.StylePriority.UseBackColor = False
        Me.lblTotal1.StylePriority.UseFont = False
        Me.lblTotal1.StylePriority.UseTextAlignment = False
        Me.lblTotal1.Text = "Total"
        Me.lblTotal1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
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
        Me.lblTri.Size = New System.Drawing.Size(666, 13)
        Me.lblTri.StylePriority.UseBackColor = False
        Me.lblTri.Text = "Tri"
        Me.lblTri.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text45
        '
        Me.Text45.BackColor = System.Drawing.Color.Transparent
        Me.Text45.BorderColor = System.Drawing.Color.Black
        Me.Text45.CanGrow = False
        Me.Text45.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text45.ForeColor = System.Drawing.Color.Black
        Me.Text45.Location = New System.Drawing.Point(0, 0)
        Me.Text45.Name = "Text45"
        Me.Text45.Size = New System.Drawing.Size(108, 13)
        Me.Text45.StylePriority.UseBackColor = False
        Me.Text45.Text = "Sélection :"
        Me.Text45.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text46
        '
        Me.Text46.BackColor = System.Drawing.Color.Transparent
        Me.Text46.BorderColor = System.Drawing.Color.Black
        Me.Text46.CanGrow = False
        Me.Text46.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text46.ForeColor = System.Drawing.Color.Black
        Me.Text46.Location = New System.Drawing.Point(108, 0)
        Me.Text46.Name = "Text46"
        Me.Text46.Size = New System.Drawing.Size(133, 13)
        Me.Text46.StylePriority.UseBackColor = False
        Me.Text46.Text = "Code Destinataire :"
        Me.Text46.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text47
        '
        Me.Text47.BackColor = System.Drawing.Color.Transparent
        Me.Text47.BorderColor = System.Drawing.Color.Black
        Me.Text47.CanGrow = False
        Me.Text47.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text47.ForeColor = System.Drawing.Color.Black
        Me.Text47.Location = New System.Drawing.Point(108, 13)
        Me.Text47.Name = "Text47"
        Me.Text47.Size = New System.Drawing.Size(133, 13)
        Me.Text47.StylePriority.UseBackColor = False
        Me.Text47.Text = "Groupe :"
        Me.Text47.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSelectionGroupe
        '
        Me.lblSelectionGroupe.BackColor = System.Drawing.Color.Transparent
        Me.lblSelectionGroupe.BorderColor = System.Drawing.Color.Black
        Me.lblSelectionGroupe.CanGrow = False
        Me.lblSelectionGroupe.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblSelectionGroupe.ForeColor = System.Drawing.Color.Black
        Me.lblSelectionGroupe.Location = New System.Drawing.Point(242, 13)
        Me.lblSelectionGroupe.Name = "lblSelectionGroupe"
        Me.lblSelectionGroupe.Size = New System.Drawing.Size(425, 13)
        Me.lblSelectionGroupe.StylePriority.UseBackColor = False
        Me.lblSelectionGroupe.Text = "SelectionGroupe"
        Me.lblSelectionGroupe.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSelectionBeneficiaire
        '
        Me.lblSelectionBeneficiaire.BackColor = System.Drawing.Color.Transparent
        Me.lblSelectionBeneficiaire.BorderColor = System.Drawing.Color.Black
        Me.lblSelectionBeneficiaire.CanGrow = False
        Me.lblSelectionBeneficiaire.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblSelectionBeneficiaire.ForeColor = System.Drawing.Color.Black
        Me.lblSelectionBeneficiaire.Location = New System.Drawing.Point(242, 0)
        Me.lblSelectionBeneficiaire.Name = "lblSelectionBeneficiaire"
        Me.lblSelectionBeneficiaire.Size = New System.Drawing.Size(425, 13)
        Me.lblSelectionBeneficiaire.StylePriority.UseBackColor = False
        Me.lblSelectionBeneficiaire.Text = "SelectionBeneficiaire"
        Me.lblSelectionBeneficiaire.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDdExecution2
        '
        Me.lblDdExecution2.BackColor = System.Drawing.Color.Transparent
        Me.lblDdExecution2.BorderColor = System.Drawing.Color.Black
        Me.lblDdExecution2.CanGrow = False
        Me.lblDdExecution2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDdExecution2.ForeColor = System.Drawing.Color.Black
        Me.lblDdExecution2.Location = New System.Drawing.Point(2, 0)
        Me.lblDdExecution2.Multiline = True
        Me.lblDdExecution2.Name = "lblDdExecution2"
        Me.lblDdExecution2.Size = New System.Drawing.Size(48, 13)
        Me.lblDdExecution2.StylePriority.UseBackColor = False
        Me.lblDdExecution2.Text = "DateExecution"
        Me.lblDdExecution2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDdIban2_2
        '
        Me.lblDdIban2_2.BackColor = System.Drawing.Color.Transparent
        Me.lblDdIban2_2.BorderColor = System.Drawing.Color.Black
        Me.lblDdIban2_2.CanGrow = False
        Me.lblDdIban2_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDdIban2_2.ForeColor = System.Drawing.Color.Black
        Me.lblDdIban2_2.Location = New System.Drawing.Point(150, 12)
        Me.lblDdIban2_2.Multiline = True
        Me.lblDdIban2_2.Name = "lblDdIban2_2"
        Me.lblDdIban2_2.Size = New System.Drawing.Size(200, 13)
        Me.lblDdIban2_2.StylePriority.UseBackColor = False
        Me.lblDdIban2_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDdRepere2
        '
        Me.lblDdRepere2.BackColor = System.Drawing.Color.Transparent
        Me.lblDdRepere2.BorderColor = System.Drawing.Color.Black
        Me.lblDdRepere2.CanGrow = False
        Me.lblDdRepere2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDdRepere2.ForeColor = System.Drawing.Color.Black
        Me.lblDdRepere2.Location = New System.Drawing.Point(517, 0)
        Me.lblDdRepere2.Multiline = True
        Me.lblDdRepere2.Name = "lblDdRepere2"
        Me.lblDdRepere2.Size = New System.Drawing.Size(150, 13)
        Me.lblDdRepere2.StylePriority.UseBackColor = False
        Me.lblDdRepere2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDdRefId2
        '
        Me.lblDdRefId2.BackColor = System.Drawing.Color.Transparent
        Me.lblDdRefId2.BorderColor = System.Drawing.Color.Black
        Me.lblDdRefId2.CanGrow = False
        Me.lblDdRefId2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDdRefId2.ForeColor = System.Drawing.Color.Black
        Me.lblDdRefId2.Location = New System.Drawing.Point(350, 0)
        Me.lblDdRefId2.Multiline = True
        Me.lblDdRefId2.Name = "lblDdRefId2"
        Me.lblDdRefId2.Size = New System.Drawing.Size(167, 13)
        Me.lblDdRefId2.StylePriority.UseBackColor = False
        Me.lblDdRefId2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDdRi2
        '
        Me.lblDdRi2.BackColor = System.Drawing.Color.Transparent
        Me.lblDdRi2.BorderColor = System.Drawing.Color.Black
        Me.lblDdRi2.CanGrow = False
        Me.lblDdRi2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDdRi2.ForeColor = System.Drawing.Color.Black
        Me.lblDdRi2.Location = New System.Drawing.Point(350, 12)
        Me.lblDdRi2.Multiline = True
        Me.lblDdRi2.Name = "lblDdRi2"
        Me.lblDdRi2.Size = New System.Drawing.Size(317, 26)
        Me.lblDdRi2.StylePriority.UseBackColor = False
        Me.lblDdRi2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDdMontant2
        '
        Me.lblDdMontant2.BackColor = System.Drawing.Color.Transparent
        Me.lblDdMontant2.BorderColor = System.Drawing.Color.Black
        Me.lblDdMontant2.CanGrow = False
        Me.lblDdMontant2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDdMontant2.ForeColor = System.Drawing.Color.Black
        Me.lblDdMontant2.Location = New System.Drawing.Point(50, 0)
        Me.lblDdMontant2.Multiline = True
        Me.lblDdMontant2.Name = "lblDdMontant2"
        Me.lblDdMontant2.Size = New System.Drawing.Size(92, 13)
        Me.lblDdMontant2.StylePriority.UseBackColor = False
        Me.lblDdMontant2.StylePriority.UseTextAlignment = False
        Me.lblDdMontant2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblBqeNom2
        '
        Me.lblBqeNom2.BackColor = System.Drawing.Color.Transparent
        Me.lblBqeNom2.BorderColor = System.Drawing.Color.Black
        Me.lblBqeNom2.CanGrow = False
        Me.lblBqeNom2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBqeNom2.ForeColor = System.Drawing.Color.Black
        Me.lblBqeNom2.Location = New System.Drawing.Point(150, 0)
        Me.lblBqeNom2.Multiline = True
        Me.lblBqeNom2.Name = "lblBqeNom2"
        Me.lblBqeNom2.Size = New System.Drawing.Size(200, 13)
        Me.lblBqeNom2.StylePriority.UseBackColor = False
        Me.lblBqeNom2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDdExecution3
        '
        Me.lblDdExecution3.BackColor = System.Drawing.Color.Transparent
        Me.lblDdExecution3.BorderColor = System.Drawing.Color.Black
        Me.lblDdExecution3.CanGrow = False
        Me.lblDdExecution3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDdExecution3.ForeColor = System.Drawing.Color.Black
        Me.lblDdExecution3.Location = New System.Drawing.Point(2, 0)
        Me.lblDdExecution3.Multiline = True
        Me.lblDdExecution3.Name = "lblDdExecution3"
        Me.lblDdExecution3.Size = New System.Drawing.Size(48, 13)
        Me.lblDdExecution3.StylePriority.UseBackColor = False
        Me.lblDdExecution3.Text = "DateExecution"
        Me.lblDdExecution3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBenefCode3
        '
        Me.lblBenefCode3.BackColor = System.Drawing.Color.Transparent
        Me.lblBenefCode3.BorderColor = System.Drawing.Color.Black
        Me.lblBenefCode3.CanGrow = False
        Me.lblBenefCode3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBenefCode3.ForeColor = System.Drawing.Color.Black
        Me.lblBenefCode3.Location = New System.Drawing.Point(150, 0)
        Me.lblBenefCode3.Multiline = True
        Me.lblBenefCode3.Name = "lblBenefCode3"
        Me.lblBenefCode3.Size = New System.Drawing.Size(183, 13)
        Me.lblBenefCode3.StylePriority.UseBackColor = False
        Me.lblBenefCode3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDdRs3
        '
        Me.lblDdRs3.BackColor = System.Drawing.Color.Transparent
        Me.lblDdRs3.BorderColor = System.Drawing.Color.Black
        Me.lblDdRs3.CanGrow = False
        Me.lblDdRs3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDdRs3.ForeColor = System.Drawing.Color.Black
        Me.lblDdRs3.Location = New System.Drawing.Point(150, 12)
        Me.lblDdRs3.Multiline = True
        Me.lblDdRs3.Name = "lblDdRs3"
        Me.lblDdRs3.Size = New System.Drawing.Size(183, 12)
        Me.lblDdRs3.StylePriority.UseBackColor = False
        Me.lblDdRs3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDdIban2_3
        '
        Me.lblDdIban2_3.BackColor = System.Drawing.Color.Transparent
        Me.lblDdIban2_3.BorderColor = System.Drawing.Color.Black
        Me.lblDdIban2_3.CanGrow = False
        Me.lblDdIban2_3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDdIban2_3.ForeColor = System.Drawing.Color.Black
        Me.lblDdIban2_3.Location = New System.Drawing.Point(333, 12)
        Me.lblDdIban2_3.Multiline = True
        Me.lblDdIban2_3.Name = "lblDdIban2_3"
        Me.lblDdIban2_3.Size = New System.Drawing.Size(200, 12)
        Me.lblDdIban2_3.StylePriority.UseBackColor = False
        Me.lblDdIban2_3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDdBqeNom3
        '
        Me.lblDdBqeNom3.BackColor = System.Drawing.Color.Transparent
        Me.lblDdBqeNom3.BorderColor = System.Drawing.Color.Black
        Me.lblDdBqeNom3.CanGrow = False
        Me.lblDdBqeNom3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDdBqeNom3.ForeColor = System.Drawing.Color.Black
        Me.lblDdBqeNom3.Location = New System.Drawing.Point(333, 0)
        Me.lblDdBqeNom3.Multiline = True
        Me.lblDdBqeNom3.Name = "lblDdBqeNom3"
        Me.lblDdBqeNom3.Size = New System.Drawing.Size(200, 13)
        Me.lblDdBqeNom3.StylePriority.UseBackColor = False
        Me.lblDdBqeNom3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDdRefId3
        '
        Me.lblDdRefId3.BackColor = System.Drawing.Color.Transparent
        Me.lblDdRefId3.BorderColor = System.Drawing.Color.Black
        Me.lblDdRefId3.CanGrow = False
        Me.lblDdRefId3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDdRefId3.ForeColor = System.Drawing.Color.Black
        Me.lblDdRefId3.Location = New System.Drawing.Point(533, 0)
        Me.lblDdRefId3.Multiline = True
        Me.lblDdRefId3.Name = "lblDdRefId3"
        Me.lblDdRefId3.Size = New System.Drawing.Size(133, 13)
        Me.lblDdRefId3.StylePriority.UseBackColor = False
        Me.lblDdRefId3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDdRi3
        '
        Me.lblDdRi3.BackColor = System.Drawing.Color.Transparent
        Me.lblDdRi3.BorderColor = System.Drawing.Color.Black
        Me.lblDdRi3.CanGrow = False
        Me.lblDdRi3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDdRi3.ForeColor = System.Drawing.Color.Black
        Me.lblDdRi3.Location = New System.Drawing.Point(533, 12)
        Me.lblDdRi3.Multiline = True
        Me.lblDdRi3.Name = "lblDdRi3"
        Me.lblDdRi3.Size = New System.Drawing.Size(133, 26)
        Me.lblDdRi3.StylePriority.UseBackColor = False
        Me.lblDdRi3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDdMontant3
        '
        Me.lblDdMontant3.BackColor = System.Drawing.Color.Transparent
        Me.lblDdMontant3.BorderColor = System.Drawing.Color.Black
        Me.lblDdMontant3.CanGrow = False
        Me.lblDdMontant3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDdMontant3.ForeColor = System.Drawing.Color.Black
        Me.lblDdMontant3.Location = New System.Drawing.Point(50, 0)
        Me.lblDdMontant3.Multiline = True
        Me.lblDdMontant3.Name = "lblDdMontant3"
        Me.lblDdMontant3.Size = New System.Drawing.Size(92, 13)
        Me.lblDdMontant3.StylePriority.UseBackColor = False
        Me.lblDdMontant3.StylePriority.UseTextAlignment = False
        Me.lblDdMontant3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblDdExecution4
        '
        Me.lblDdExecution4.BackColor = System.Drawing.Color.Transparent
        Me.lblDdExecution4.BorderColor = System.Drawing.Color.Black
        Me.lblDdExecution4.CanGrow = False
        Me.lblDdExecution4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDdExecution4.ForeColor = System.Drawing.Color.Black
        Me.lblDdExecution4.Location = New System.Drawing.Point(2, 0)
        Me.lblDdExecution4.Name = "lblDdExecution4"
        Me.lblDdExecution4.Size = New System.Drawing.Size(48, 13)
        Me.lblDdExecution4.StylePriority.UseBackColor = False
        Me.lblDdExecution4.Text = "DateExecution"
        Me.lblDdExecution4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDdIban2_4
        '
        Me.lblDdIban2_4.BackColor = System.Drawing.Color.Transparent
        Me.lblDdIban2_4.BorderColor = System.Drawing.Color.Black
        Me.lblDdIban2_4.CanGrow = False
        Me.lblDdIban2_4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDdIban2_4.ForeColor = System.Drawing.Color.Black
        Me.lblDdIban2_4.Location = New System.Drawing.Point(150, 12)
        Me.lblDdIban2_4.Name = "lblDdIban2_4"
        Me.lblDdIban2_4.Size = New System.Drawing.Size(200, 13)
        Me.lblDdIban2_4.StylePriority.UseBackColor = False
        Me.lblDdIban2_4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBqeNom4
        '
        Me.lblBqeNom4.BackColor = System.Drawing.Color.Transparent
        Me.lblBqeNom4.BorderColor = System.Drawing.Color.Black
        Me.lblBqeNom4.CanGrow = False
        Me.lblBqeNom4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBqeNom4.ForeColor = System.Drawing.Color.Black
        Me.lblBqeNom4.Location = New System.Drawing.Point(150, 0)
        Me.lblBqeNom4.Name = "lblBqeNom4"
        Me.lblBqeNom4.Size = New System.Drawing.Size(200, 13)
        Me.lblBqeNom4.StylePriority.UseBackColor = False
        Me.lblBqeNom4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDdRi4
        '
        Me.lblDdRi4.BackColor = System.Drawing.Color.Transparent
        Me.lblDdRi4.BorderColor = System.Drawing.Color.Black
        Me.lblDdRi4.CanGrow = False
        Me.lblDdRi4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDdRi4.ForeColor = System.Drawing.Color.Black
        Me.lblDdRi4.Location = New System.Drawing.Point(350, 12)
        Me.lblDdRi4.Name = "lblDdRi4"
        Me.lblDdRi4.Size = New System.Drawing.Size(317, 26)
        Me.lblDdRi4.StylePriority.UseBackColor = False
        Me.lblDdRi4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDdMontant4
        '
        Me.lblDdMontant4.BackColor = System.Drawing.Color.Transparent
        Me.lblDdMontant4.BorderColor = System.Drawing.Color.Black
        Me.lblDdMontant4.CanGrow = False
        Me.lblDdMontant4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDdMontant4.ForeColor = System.Drawing.Color.Black
        Me.lblDdMontant4.Location = New System.Drawing.Point(50, 0)
        Me.lblDdMontant4.Name = "lblDdMontant4"
        Me.lblDdMontant4.Size = New System.Drawing.Size(92, 13)
        Me.lblDdMontant4.StylePriority.UseBackColor = False
        Me.lblDdMontant4.StylePriority.UseTextAlignment = False
        Me.lblDdMontant4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblDdRefId4
        '
        Me.lblDdRefId4.BackColor = System.Drawing.Color.Transparent
        Me.lblDdRefId4.BorderColor = System.Drawing.Color.Black
        Me.lblDdRefId4.CanGrow = False
        Me.lblDdRefId4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDdRefId4.ForeColor = System.Drawing.Color.Black
        Me.lblDdRefId4.Location = New System.Drawing.Point(350, 0)
        Me.lblDdRefId4.Name = "lblDdRefId4"
        Me.lblDdRefId4.Size = New System.Drawing.Size(317, 13)
        Me.lblDdRefId4.StylePriority.UseBackColor = False
        Me.lblDdRefId4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text44})
        Me.PageFooter.Height = 32
        Me.PageFooter.Name = "PageFooter"
        '
        'Text44
        '
        Me.Text44.BackColor = System.Drawing.Color.Transparent
        Me.Text44.BorderColor = System.Drawing.Color.Black
        Me.Text44.CanGrow = False
        Me.Text44.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text44.ForeColor = System.Drawing.Color.Black
        Me.Text44.Location = New System.Drawing.Point(0, 17)
        Me.Text44.Name = "Text44"
        Me.Text44.Size = New System.Drawing.Size(666, 15)
        Me.Text44.StylePriority.UseBackColor = False
        Me.Text44.Text = "TURBO Suite Entreprise v2"
        Me.Text44.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'GroupHeaderSelection
        '
        Me.GroupHeaderSelection.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text45, Me.Text46, Me.lblSelectionGroupe, Me.lblSelectionBeneficiaire, Me.Text47})
        Me.GroupHeaderSelection.Height = 34
        Me.GroupHeaderSelection.Level = 4
        Me.GroupHeaderSelection.Name = "GroupHeaderSelection"
        '
        'GroupHeaderTri
        '
        Me.GroupHeaderTri.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTri})
        Me.GroupHeaderTri.Height = 21
        Me.GroupHeaderTri.Level = 5
        Me.GroupHeaderTri.Name = "GroupHeaderTri"
    End Sub

End Class
