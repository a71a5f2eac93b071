Partial Class XR_SMR_EnCours
    Inherits DevExpress.XtraReports.UI.XtraReport

    'REMARQUE : la procédure suivante est requise par le Concepteur d'états
    'Elle peut être modifiée à l'aide du Concepteur d'états.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Me.DetailReportSelectionBeneficiaireTousSelectionGroupe.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailSelectionBeneficiaireTousSelectionGroupe, Me.SousDetailReportSelectionBeneficiaireTousSelectionGroupe, Me.DetailReportTotal2})
        Me.DetailReportSelectionBeneficiaireTousSelectionGroupe.Level = 1
        Me.DetailReportSelectionBeneficiaireTousSelectionGroupe.Name = "DetailReportSelectionBeneficiaireTousSelectionGroupe"
        '
        'DetailSelectionBeneficiaireTousSelectionGroupe
        '
        Me.DetailSelectionBeneficiaireTousSelectionGroupe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text15, Me.Text19, Me.Text20, Me.Text22, Me.Text52, Me.Text55, Me.Text2, Me.Box6, Me.lblTitre2, Me.XrControl2})
        Me.DetailSelectionBeneficiaireTousSelectionGroupe.Height = 74
        Me.DetailSelectionBeneficiaireTousSelectionGroupe.Name = "DetailSelectionBeneficiaireTousSelectionGroupe"
        Me.DetailSelectionBeneficiaireTousSelectionGroupe.Visible = False
        '
        'lblTitre2
        '
        Me.lblTitre2.BackColor = System.Drawing.Color.Transparent
        Me.lblTitre2.BorderColor = System.Drawing.Color.Black
        Me.lblTitre2.CanGrow = False
        Me.lblTitre2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitre2.ForeColor = System.Drawing.Color.Black
        Me.lblTitre2.Location = New System.Drawing.Point(0, 8)
        Me.lblTitre2.Name = "lblTitre2"
        Me.lblTitre2.Size = New System.Drawing.Size(666, 13)
        Me.lblTitre2.StylePriority.UseBackColor = False
        Me.lblTitre2.StylePriority.UseFont = False
        Me.lblTitre2.Text = "Titre"
        Me.lblTitre2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrControl2
        '
        Me.XrControl2.BackColor = System.Drawing.Color.Transparent
        Me.XrControl2.BorderColor = System.Drawing.Color.Black
        Me.XrControl2.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrControl2.Location = New System.Drawing.Point(0, 67)
        Me.XrControl2.Name = "XrControl2"
        Me.XrControl2.Size = New System.Drawing.Size(666, 7)
        Me.XrControl2.StylePriority.UseBackColor = False
        Me.XrControl2.StylePriority.UseBorders = False
        Me.XrControl2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'SousDetailReportSelectionBeneficiaireTousSelectionGroupe
        '
        Me.SousDetailReportSelectionBeneficiaireTousSelectionGroupe.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.SousDetailSelectionBeneficiaireTousSelectionGroupe, Me.DetailReportSousTotal2, Me.DetailReportTraitFinDetail2})
        Me.SousDetailReportSelectionBeneficiaireTousSelectionGroupe.Level = 0
        Me.SousDetailReportSelectionBeneficiaireTousSelectionGroupe.Name = "SousDetailReportSelectionBeneficiaireTousSelectionGroupe"
        '
        'SousDetailSelectionBeneficiaireTousSelectionGroupe
        '
        Me.SousDetailSelectionBeneficiaireTousSelectionGroupe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDdMontant2, Me.lblBqeNom2, Me.lblDdRi2, Me.lblDdRefId2, Me.lblDdRepere2, Me.lblDdIban2_2, Me.lblDdExecution2, Me.XrControl6})
        Me.SousDetailSelectionBeneficiaireTousSelectionGroupe.Height = 46
        Me.SousDetailSelectionBeneficiaireTousSelectionGroupe.Name = "SousDetailSelectionBeneficiaireTousSelectionGroupe"
        Me.SousDetailSelectionBeneficiaireTousSelectionGroupe.Visible = False
        '
        'XrControl6
        '
        Me.XrControl6.BackColor = System.Drawing.Color.Transparent
        Me.XrControl6.BorderColor = System.Drawing.Color.Black
        Me.XrControl6.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrControl6.Location = New System.Drawing.Point(0, 0)
        Me.XrControl6.Name = "XrControl6"
        Me.XrControl6.Size = New System.Drawing.Size(667, 46)
        Me.XrControl6.StylePriority.UseBackColor = False
        Me.XrControl6.StylePriority.UseBorders = False
        Me.XrControl6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'DetailReportSousTotal2
        '
        Me.DetailReportSousTotal2.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailSousTotal2})
        Me.DetailReportSousTotal2.Level = 0
        Me.DetailReportSousTotal2.Name = "DetailReportSousTotal2"
        '
        'DetailSousTotal2
        '
        Me.DetailSousTotal2.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblSousTotal2, Me.XrControl10})
        Me.DetailSousTotal2.Height = 23
        Me.DetailSousTotal2.Name = "DetailSousTotal2"
        Me.DetailSousTotal2.Visible = False
        '
        'lblSousTotal2
        '
        Me.lblSousTotal2.BackColor = System.Drawing.Color.Transparent
        Me.lblSousTotal2.BorderColor = System.Drawing.Color.Black
        Me.lblSousTotal2.CanGrow = False
        Me.lblSousTotal2.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblSousTotal2.ForeColor = System.Drawing.Color.Black
        Me.lblSousTotal2.Location = New System.Drawing.Point(0, 0)
        Me.lblSousTotal2.Name = "lblSousTotal2"
        Me.lblSousTotal2.Size = New System.Drawing.Size(666, 13)
        Me.lblSousTotal2.StylePriority.UseBackColor = False
        Me.lblSousTotal2.StylePriority.UseFont = False
        Me.lblSousTotal2.StylePriority.UseTextAlignment = False
        Me.lblSousTotal2.Text = "SousTotal"
        Me.lblSousTotal2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrControl10
        '
        Me.XrControl10.BackColor = System.Drawing.Color.Transparent
        Me.XrControl10.BorderColor = System.Drawing.Color.Black
        Me.XrControl10.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrControl10.Location = New System.Drawing.Point(0, 0)
        Me.XrControl10.Name = "XrControl10"
        Me.XrControl10.Size = New System.Drawing.Size(667, 23)
        Me.XrControl10.StylePriority.UseBackColor = False
        Me.XrControl10.StylePriority.UseBorders = False
        Me.XrControl10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'DetailReportTraitFinDetail2
        '
        Me.DetailReportTraitFinDetail2.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailTraitFinDetail2})
        Me.DetailReportTraitFinDetail2.Level = 1
        Me.DetailReportTraitFinDetail2.Name = "DetailReportTraitFinDetail2"
        '
        'DetailTraitFinDetail2
        '
        Me.DetailTraitFinDetail2.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrControl15})
        Me.DetailTraitFinDetail2.Height = 26
        Me.DetailTraitFinDetail2.Name = "DetailTraitFinDetail2"
        Me.DetailTraitFinDetail2.Visible = False
        '
        'XrControl15
        '
        Me.XrControl15.BackColor = System.Drawing.Color.Transparent
        Me.XrControl15.BorderColor = System.Drawing.Color.Black
        Me.XrControl15.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrControl15.Location = New System.Drawing.Point(0, 0)
        Me.XrControl15.Name = "XrControl15"
        Me.XrControl15.Size = New System.Drawing.Size(667, 2)
        Me.XrControl15.StylePriority.UseBackColor = False
        Me.XrControl15.StylePriority.UseBorders = False
        Me.XrControl15.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'DetailReportTotal2
        '
        Me.DetailReportTotal2.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailTotal2})
        Me.DetailReportTotal2.Level = 1
        Me.DetailReportTotal2.Name = "DetailReportTotal2"
        '
        'DetailTotal2
        '
        Me.DetailTotal2.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTotal2})
        Me.DetailTotal2.Height = 37
        Me.DetailTotal2.Name = "DetailTotal2"
        Me.DetailTotal2.Visible = False
        '
        'lblTotal2
        '
        Me.lblTotal2.BackColor = System.Drawing.Color.Transparent
        Me.lblTotal2.BorderColor = System.Drawing.Color.Black
        Me.lblTotal2.CanGrow = False
        Me.lblTotal2.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblTotal2.ForeColor = System.Drawing.Color.Black
        Me.lblTotal2.Location = New System.Drawing.Point(0, 10)
        Me.lblTotal2.Name = "lblTotal2"
        Me.lblTotal2.Size = New System.Drawing.Size(666, 17)
        Me.lblTotal2.StylePriority.UseBackColor = False
        Me.lblTotal2.StylePriority.UseFont = False
        Me.lblTotal2.StylePriority.UseTextAlignment = False
        Me.lblTotal2.Text = "Total"
        Me.lblTotal2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'DetailReportTousSelectionBeneficiaireSelectionGroupe
        '
        Me.DetailReportTousSelectionBeneficiaireSelectionGroupe.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailTousSelectionBeneficiaireSelectionGroupe, Me.SousDetailReportTousSelectionBeneficiaireSelectionGroupe, Me.DetailReportTotal3})
        Me.DetailReportTousSelectionBeneficiaireSelectionGroupe.Level = 2
        Me.DetailReportTousSelectionBeneficiaireSelectionGroupe.Name = "DetailReportTousSelectionBeneficiaireSelectionGroupe"
        '
        'DetailTousSelectionBeneficiaireSelectionGroupe
        '
        Me.DetailTousSelectionBeneficiaireSelectionGroupe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text23, Me.Text28, Me.Text56, Me.Text53, Me.Text30, Me.Text27, Me.Text26, Me.Text25, Me.Box7, Me.lblTitre3, Me.XrControl3})
        Me.DetailTousSelectionBeneficiaireSelectionGroupe.Height = 74
        Me.DetailTousSelectionBeneficiaireSelectionGroupe.KeepTogether = True
        Me.DetailTousSelectionBeneficiaireSelectionGroupe.Name = "DetailTousSelectionBeneficiaireSelectionGroupe"
        Me.DetailTousSelectionBeneficiaireSelectionGroupe.Visible = False
        '
        'lblTitre3
        '
        Me.lblTitre3.BackColor = System.Drawing.Color.Transparent
        Me.lblTitre3.BorderColor = System.Drawing.Color.Black
        Me.lblTitre3.CanGrow = False
        Me.lblTitre3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitre3.ForeColor = System.Drawing.Color.Black
        Me.lblTitre3.Location = New System.Drawing.Point(0, 8)
        Me.lblTitre3.Name = "lblTitre3"
        Me.lblTitre3.Size = New System.Drawing.Size(666, 13)
        Me.lblTitre3.StylePriority.UseBackColor = False
        Me.lblTitre3.StylePriority.UseFont = False
        Me.lblTitre3.Text = "Titre"
        Me.lblTitre3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrControl3
        '
        Me.XrControl3.BackColor = System.Drawing.Color.Transparent
        Me.XrControl3.BorderColor = System.Drawing.Color.Black
        Me.XrControl3.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrControl3.Location = New System.Drawing.Point(0, 67)
        Me.XrControl3.Name = "XrControl3"
        Me.XrControl3.Size = New System.Drawing.Size(667, 7)
        Me.XrControl3.StylePriority.UseBackColor = False
        Me.XrControl3.StylePriority.UseBorders = False
        Me.XrControl3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'SousDetailReportTousSelectionBeneficiaireSelectionGroupe
        '
        Me.SousDetailReportTousSelectionBeneficiaireSelectionGroupe.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.SousDetailTousSelectionBeneficiaireSelectionGroupe, Me.DetailReportSousTotal3, Me.DetailReportTraitFinDetail3})
        Me.SousDetailReportTousSelectionBeneficiaireSelectionGroupe.Level = 0
        Me.SousDetailReportTousSelectionBeneficiaireSelectionGroupe.Name = "SousDetailReportTousSelectionBeneficiaireSelectionGroupe"
        '
        'SousDetailTousSelectionBeneficiaireSelectionGroupe
        '
        Me.SousDetailTousSelectionBeneficiaireSelectionGroupe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDdExecution3, Me.lblDdRi3, Me.lblDdRefId3, Me.lblDdBqeNom3, Me.lblDdIban2_3, Me.lblDdRs3, Me.lblBenefCode3, Me.lblDdMontant3, Me.XrControl7})
        Me.SousDetailTousSelectionBeneficiaireSelectionGroupe.Height = 46
        Me.SousDetailTousSelectionBeneficiaireSelectionGroupe.Name = "SousDetailTousSelectionBeneficiaireSelectionGroupe"
        Me.SousDetailTousSelectionBeneficiaireSelectionGroupe.Visible = False
        '
        'XrControl7
        '
        Me.XrControl7.BackColor = System.Drawing.Color.Transparent
        Me.XrControl7.BorderColor = System.Drawing.Color.Black
        Me.XrControl7.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrControl7.Location = New System.Drawing.Point(0, 0)
        Me.XrControl7.Name = "XrControl7"
        Me.XrControl7.Size = New System.Drawing.Size(667, 46)
        Me.XrControl7.StylePriority.UseBackColor = False
        Me.XrControl7.StylePriority.UseBorders = False
        Me.XrControl7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'DetailReportSousTotal3
        '
        Me.DetailReportSousTotal3.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailSousTotal3})
        Me.DetailReportSousTotal3.Level = 0
        Me.DetailReportSousTotal3.Name = "DetailReportSousTotal3"
        '
        'DetailSousTotal3
        '
        Me.DetailSousTotal3.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblSousTotal3, Me.XrControl11})
        Me.DetailSousTotal3.Height = 23
        Me.DetailSousTotal3.Name = "DetailSousTotal3"
        Me.DetailSousTotal3.Visible = False
        '
        'lblSousTotal3
        '
        Me.lblSousTotal3.BackColor = System.Drawing.Color.Transparent
        Me.lblSousTotal3.BorderColor = System.Drawing.Color.Black
        Me.lblSousTotal3.CanGrow = False
        Me.lblSousTotal3.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblSousTotal3.ForeColor = System.Drawing.Color.Black
        Me.lblSousTotal3.Location = New System.Drawing.Point(0, 0)
        Me.lblSousTotal3.Name = "lblSousTotal3"
        Me.lblSousTotal3.Size = New System.Drawing.Size(666, 13)
        Me.lblSousTotal3.StylePriority.UseBackColor = False
        Me.lblSousTotal3.StylePriority.UseFont = False
        Me.lblSousTotal3.StylePriority.UseTextAlignment = False
        Me.lblSousTotal3.Text = "SousTotal"
        Me.lblSousTotal3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrControl11
        '
        Me.XrControl11.BackColor = System.Drawing.Color.Transparent
        Me.XrControl11.BorderColor = System.Drawing.Color.Black
        Me.XrControl11.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrControl11.Location = New System.Drawing.Point(0, 0)
        Me.XrControl11.Name = "XrControl11"
        Me.XrControl11.Size = New System.Drawing.Size(667, 23)
        Me.XrControl11.StylePriority.UseBackColor = False
        Me.XrControl11.StylePriority.UseBorders = False
        Me.XrControl11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'DetailReportTraitFinDetail3
        '
        Me.DetailReportTraitFinDetail3.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailTraitFinDetail3})
        Me.DetailReportTraitFinDetail3.Level = 1
        Me.DetailReportTraitFinDetail3.Name = "DetailReportTraitFinDetail3"
        '
        'DetailTraitFinDetail3
        '
        Me.DetailTraitFinDetail3.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrControl29})
        Me.DetailTraitFinDetail3.Height = 23
        Me.DetailTraitFinDetail3.Name = "DetailTraitFinDetail3"
        Me.DetailTraitFinDetail3.Visible = False
        '
        'XrControl29
        '
        Me.XrControl29.BackColor = System.Drawing.Color.Transparent
        Me.XrControl29.BorderColor = System.Drawing.Color.Black
        Me.XrControl29.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrControl29.Location = New System.Drawing.Point(0, 0)
        Me.XrControl29.Name = "XrControl29"
        Me.XrControl29.Size = New System.Drawing.Size(667, 2)
        Me.XrControl29.StylePriority.UseBackColor = False
        Me.XrControl29.StylePriority.UseBorders = False
        Me.XrControl29.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'DetailReportTotal3
        '
        Me.DetailReportTotal3.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailTotal3})
        Me.DetailReportTotal3.Level = 1
        Me.DetailReportTotal3.Name = "DetailReportTotal3"
        '
        'DetailTotal3
        '
        Me.DetailTotal3.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTotal3})
        Me.DetailTotal3.Height = 37
        Me.DetailTotal3.Name = "DetailTotal3"
        Me.DetailTotal3.Visible = False
        '
        'lblTotal3
        '
        Me.lblTotal3.BackColor = System.Drawing.Color.Transparent
        Me.lblTotal3.BorderColor = System.Drawing.Color.Black
        Me.lblTotal3.CanGrow = False
        Me.lblTotal3.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblTotal3.ForeColor = System.Drawing.Color.Black
        Me.lblTotal3.Location = New System.Drawing.Point(0, 10)
        Me.lblTotal3.Name = "lblTotal3"
        Me.lblTotal3.Size = New System.Drawing.Size(666, 17)
        Me.lblTotal3.StylePriority.UseBackColor = False
        Me.lblTotal3.StylePriority.UseFont = False
        Me.lblTotal3.StylePriority.UseTextAlignment = False
        Me.lblTotal3.Text = "Total"
        Me.lblTotal3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'DetailReportSelectionBeneficiaireSelectionGroupe
        '
        Me.DetailReportSelectionBeneficiaireSelectionGroupe.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailSelectionBeneficiaireSelectionGroupe, Me.SousDetailReportSelectionBeneficiaireSelectionGroupe, Me.DetailReportTotal4})
        Me.DetailReportSelectionBeneficiaireSelectionGroupe.Level = 3
        Me.DetailReportSelectionBeneficiaireSelectionGroupe.Name = "DetailReportSelectionBeneficiaireSelectionGroupe"
        '
        'DetailSelectionBeneficiaireSelectionGroupe
        '
        Me.DetailSelectionBeneficiaireSelectionGroupe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text32, Me.Text34, Me.Text35, Me.Text37, Me.Text54, Me.Text57, Me.lblTitre4, Me.Box8, Me.XrControl4})
        Me.DetailSelectionBeneficiaireSelectionGroupe.Height = 74
        Me.DetailSelectionBeneficiaireSelectionGroupe.Name = "DetailSelectionBeneficiaireSelectionGroupe"
        Me.DetailSelectionBeneficiaireSelectionGroupe.Visible = False
        '
        'lblTitre4
        '
        Me.lblTitre4.BackColor = System.Drawing.Color.Transparent
        Me.lblTitre4.BorderColor = System.Drawing.Color.Black
        Me.lblTitre4.CanGrow = False
        Me.lblTitre4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitre4.ForeColor = System.Drawing.Color.Black
        Me.lblTitre4.Location = New System.Drawing.Point(0, 8)
        Me.lblTitre4.Name = "lblTitre4"
        Me.lblTitre4.Size = New System.Drawing.Size(666, 13)
        Me.lblTitre4.StylePriority.UseBackColor = False
        Me.lblTitre4.StylePriority.UseFont = False
        Me.lblTitre4.Text = "Titre"
        Me.lblTitre4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrControl4
        '
        Me.XrControl4.BackColor = System.Drawing.Color.Transparent
        Me.XrControl4.BorderColor = System.Drawing.Color.Black
        Me.XrControl4.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrControl4.Location = New System.Drawing.Point(0, 67)
        Me.XrControl4.Name = "XrControl4"
        Me.XrControl4.Size = New System.Drawing.Size(667, 7)
        Me.XrControl4.StylePriority.UseBackColor = False
        Me.XrControl4.StylePriority.UseBorders = False
        Me.XrControl4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'SousDetailReportSelectionBeneficiaireSelectionGroupe
        '
        Me.SousDetailReportSelectionBeneficiaireSelectionGroupe.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.SousDetailSelectionBeneficiaireSelectionGroupe, Me.DetailReportSousTotal4, Me.DetailReportTraitFinDetail4})
        Me.SousDetailReportSelectionBeneficiaireSelectionGroupe.Level = 0
        Me.SousDetailReportSelectionBeneficiaireSelectionGroupe.Name = "SousDetailReportSelectionBeneficiaireSelectionGroupe"
        '
        'SousDetailSelectionBeneficiaireSelectionGroupe
        '
        Me.SousDetailSelectionBeneficiaireSelectionGroupe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDdExecution4, Me.lblDdMontant4, Me.lblDdRi4, Me.lblBqeNom4, Me.lblDdIban2_4, Me.lblDdRefId4, Me.XrControl8})
        Me.SousDetailSelectionBeneficiaireSelectionGroupe.Height = 46
        Me.SousDetailSelectionBeneficiaireSelectionGroupe.Name = "SousDetailSelectionBeneficiaireSelectionGroupe"
        Me.SousDetailSelectionBeneficiaireSelectionGroupe.Visible = False
        '
        'XrControl8
        '
        Me.XrControl8.BackColor = System.Drawing.Color.Transparent
        Me.XrControl8.BorderColor = System.Drawing.Color.Black
        Me.XrControl8.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrControl8.Location = New System.Drawing.Point(0, 0)
        Me.XrControl8.Name = "XrControl8"
        Me.XrControl8.Size = New System.Drawing.Size(667, 46)
        Me.XrControl8.StylePriority.UseBackColor = False
        Me.XrControl8.StylePriority.UseBorders = False
        Me.XrControl8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'DetailReportSousTotal4
        '
        Me.DetailReportSousTotal4.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailSousTotal4})
        Me.DetailReportSousTotal4.Level = 0
        Me.DetailReportSousTotal4.Name = "DetailReportSousTotal4"
        '
        'DetailSousTotal4
        '
        Me.DetailSousTotal4.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblSousTotal4, Me.XrControl12})
        Me.DetailSousTotal4.Height = 23
        Me.DetailSousTotal4.Name = "DetailSousTotal4"
        Me.DetailSousTotal4.Visible = False
        '
        'lblSousTotal4
        '
        Me.lblSousTotal4.BackColor = System.Drawing.Color.Transparent
        Me.lblSousTotal4.BorderColor = System.Drawing.Color.Black
        Me.lblSousTotal4.CanGrow = False
        Me.lblSousTotal4.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblSousTotal4.ForeColor = System.Drawing.Color.Black
        Me.lblSousTotal4.Location = New System.Drawing.Point(0, 0)
        Me.lblSousTotal4.Name = "lblSousTotal4"
        Me.lblSousTotal4.Size = New System.Drawing.Size(666, 13)
        Me.lblSousTotal4.StylePriority.UseBackColor = False
        Me.lblSousTotal4.StylePriority.UseFont = False
        Me.lblSousTotal4.StylePriority.UseTextAlignment = False
        Me.lblSousTotal4.Text = "SousTotal"
        Me.lblSousTotal4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrControl12
        '
        Me.XrControl12.BackColor = System.Drawing.Color.Transparent
        Me.XrControl12.BorderColor = System.Drawing.Color.Black
        Me.XrControl12.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrControl12.Location = New System.Drawing.Point(0, 0)
        Me.XrControl12.Name = "XrControl12"
        Me.XrControl12.Size = New System.Drawing.Size(667, 23)
        Me.XrControl12.StylePriority.UseBackColor = False
        Me.XrControl12.StylePriority.UseBorders = False
        Me.XrControl12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'DetailReportTraitFinDetail4
        '
        Me.DetailReportTraitFinDetail4.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailTraitFinDetail4})
        Me.DetailReportTraitFinDetail4.Level = 1
        Me.DetailReportTraitFinDetail4.Name = "DetailReportTraitFinDetail4"
        '
        'DetailTraitFinDetail4
        '
        Me.DetailTraitFinDetail4.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrControl30})
        Me.DetailTraitFinDetail4.Height = 23
        Me.DetailTraitFinDetail4.Name = "DetailTraitFinDetail4"
        Me.DetailTraitFinDetail4.Visible = False
        '
        'XrControl30
        '
        Me.XrControl30.BackColor = System.Drawing.Color.Transparent
        Me.XrControl30.BorderColor = System.Drawing.Color.Black
        Me.XrControl30.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrControl30.Location = New System.Drawing.Point(0, 0)
        Me.XrControl30.Name = "XrControl30"
        Me.XrControl30.Size = New System.Drawing.Size(667, 2)
        Me.XrControl30.StylePriority.UseBackColor = False
        Me.XrControl30.StylePriority.UseBorders = False
        Me.XrControl30.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'DetailReportTotal4
        '
        Me.DetailReportTotal4.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailTotal4})
        Me.DetailReportTotal4.Level = 1
        Me.DetailReportTotal4.Name = "DetailReportTotal4"
        '
        'DetailTotal4
        '
        Me.DetailTotal4.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTotal4})
        Me.DetailTotal4.Height = 37
        Me.DetailTotal4.Name = "DetailTotal4"
        Me.DetailTotal4.Visible = False
        '
        'lblTotal4
        '
        Me.lblTotal4.BackColor = System.Drawing.Color.Transparent
        Me.lblTotal4.BorderColor = System.Drawing.Color.Black
        Me.lblTotal4.CanGrow = False
        Me.lblTotal4.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblTotal4.ForeColor = System.Drawing.Color.Black
        Me.lblTotal4.Location = New System.Drawing.Point(0, 10)
        Me.lblTotal4.Name = "lblTotal4"
        Me.lblTotal4.Size = New System.Drawing.Size(666, 15)
        Me.lblTotal4.StylePriority.UseBackColor = False
        Me.lblTotal4.StylePriority.UseFont = False
        Me.lblTotal4.StylePriority.UseTextAlignment = False
        Me.lblTotal4.Text = "Total"
        Me.lblTotal4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'GroupHeaderSelectionBeneficiaireSelectionGroupe
        '
        Me.GroupHeaderSelectionBeneficiaireSelectionGroupe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrControl23, Me.lblTitreHeader4, Me.XrLabel29, Me.XrLabel30, Me.XrLabel31, Me.XrLabel32, Me.XrLabel33, Me.XrLabel34, Me.XrControl24})
        Me.GroupHeaderSelectionBeneficiaireSelectionGroupe.Height = 63
        Me.GroupHeaderSelectionBeneficiaireSelectionGroupe.Name = "GroupHeaderSelectionBeneficiaireSelectionGroupe"
        Me.GroupHeaderSelectionBeneficiaireSelectionGroupe.RepeatEveryPage = True
        Me.GroupHeaderSelectionBeneficiaireSelectionGroupe.Visible = False
        '
        'XrControl23
        '
        Me.XrControl23.BackColor = System.Drawing.Color.Transparent
        Me.XrControl23.BorderColor = System.Drawing.Color.Black
        Me.XrControl23.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrControl23.Location = New System.Drawing.Point(0, 56)
        Me.XrControl23.Name = "XrControl23"
        Me.XrControl23.Size = New System.Drawing.Size(667, 7)
        Me.XrControl23.StylePriority.UseBackColor = False
        Me.XrControl23.StylePriority.UseBorders = False
        Me.XrControl23.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblTitreHeader4
        '
        Me.lblTitreHeader4.BackColor = System.Drawing.Color.Transparent
        Me.lblTitreHeader4.BorderColor = System.Drawing.Color.Black
        Me.lblTitreHeader4.CanGrow = False
        Me.lblTitreHeader4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitreHeader4.ForeColor = System.Drawing.Color.Black
        Me.lblTitreHeader4.Location = New System.Drawing.Point(0, 0)
        Me.lblTitreHeader4.Name = "lblTitreHeader4"
        Me.lblTitreHeader4.Size = New System.Drawing.Size(666, 13)
        Me.lblTitreHeader4.StylePriority.UseBackColor = False
        Me.lblTitreHeader4.StylePriority.UseFont = False
        Me.lblTitreHeader4.Text = "Titre"
        Me.lblTitreHeader4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel29
        '
        Me.XrLabel29.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel29.BorderColor = System.Drawing.Color.Black
        Me.XrLabel29.CanGrow = False
        Me.XrLabel29.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel29.ForeColor = System.Drawing.Color.Black
        Me.XrLabel29.Location = New System.Drawing.Point(50, 25)
        Me.XrLabel29.Name = "XrLabel29"
        Me.XrLabel29.Size = New System.Drawing.Size(92, 13)
        Me.XrLabel29.StylePriority.UseBackColor = False
        Me.XrLabel29.Text = "Montant (EUR)"
        Me.XrLabel29.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel30
        '
        Me.XrLabel30.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel30.BorderColor = System.Drawing.Color.Black
        Me.XrLabel30.CanGrow = False
        Me.XrLabel30.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel30.ForeColor = System.Drawing.Color.Black
        Me.XrLabel30.Location = New System.Drawing.Point(350, 38)
        Me.XrLabel30.Name = "XrLabel30"
        Me.XrLabel30.Size = New System.Drawing.Size(317, 13)
        Me.XrLabel30.StylePriority.UseBackColor = False
        Me.XrLabel30.Text = "Motif"
        Me.XrLabel30.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel31
        '
        Me.XrLabel31.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel31.BorderColor = System.Drawing.Color.Black
        Me.XrLabel31.CanGrow = False
        Me.XrLabel31.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel31.ForeColor = System.Drawing.Color.Black
        Me.XrLabel31.Location = New System.Drawing.Point(350, 25)
        Me.XrLabel31.Name = "XrLabel31"
        Me.XrLabel31.Size = New System.Drawing.Size(317, 13)
        Me.XrLabel31.StylePriority.UseBackColor = False
        Me.XrLabel31.Text = "Référence"
        Me.XrLabel31.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel32
        '
        Me.XrLabel32.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel32.BorderColor = System.Drawing.Color.Black
        Me.XrLabel32.CanGrow = False
        Me.XrLabel32.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel32.ForeColor = System.Drawing.Color.Black
        Me.XrLabel32.Location = New System.Drawing.Point(150, 25)
        Me.XrLabel32.Name = "XrLabel32"
        Me.XrLabel32.Size = New System.Drawing.Size(200, 13)
        Me.XrLabel32.StylePriority.UseBackColor = False
        Me.XrLabel32.Text = "Banque"
        Me.XrLabel32.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel33
        '
        Me.XrLabel33.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel33.BorderColor = System.Drawing.Color.Black
        Me.XrLabel33.CanGrow = False
        Me.XrLabel33.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel33.ForeColor = System.Drawing.Color.Black
        Me.XrLabel33.Location = New System.Drawing.Point(150, 38)
        Me.XrLabel33.Name = "XrLabel33"
        Me.XrLabel33.Size = New System.Drawing.Size(200, 13)
        Me.XrLabel33.StylePriority.UseBackColor = False
        Me.XrLabel33.Text = "IBAN / QXBAN"
        Me.XrLabel33.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel34
        '
        Me.XrLabel34.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel34.BorderColor = System.Drawing.Color.Black
        Me.XrLabel34.CanGrow = False
        Me.XrLabel34.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel34.ForeColor = System.Drawing.Color.Black
        Me.XrLabel34.Location = New System.Drawing.Point(2, 25)
        Me.XrLabel34.Name = "XrLabel34"
        Me.XrLabel34.Size = New System.Drawing.Size(48, 13)
        Me.XrLabel34.StylePriority.UseBackColor = False
        Me.XrLabel34.Text = "Exécution"
        Me.XrLabel34.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrControl24
        '
        Me.XrControl24.BackColor = System.Drawing.Color.Transparent
        Me.XrControl24.BorderColor = System.Drawing.Color.Black
        Me.XrControl24.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrControl24.Location = New System.Drawing.Point(0, 21)
        Me.XrControl24.Name = "XrControl24"
        Me.XrControl24.Size = New System.Drawing.Size(667, 31)
        Me.XrControl24.StylePriority.UseBackColor = False
        Me.XrControl24.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderTousSelectionBeneficiaireSelectionGroupe
        '
        Me.GroupHeaderTousSelectionBeneficiaireSelectionGroupe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrControl21, Me.lblTitreHeader3, Me.XrLabel20, Me.XrLabel21, Me.XrLabel22, Me.XrLabel23, Me.XrLabel24, Me.XrLabel25, Me.XrLabel26, Me.XrLabel27, Me.XrControl22})
        Me.GroupHeaderTousSelectionBeneficiaireSelectionGroupe.Height = 63
        Me.GroupHeaderTousSelectionBeneficiaireSelectionGroupe.Level = 1
        Me.GroupHeaderTousSelectionBeneficiaireSelectionGroupe.Name = "GroupHeaderTousSelectionBeneficiaireSelectionGroupe"
        Me.GroupHeaderTousSelectionBeneficiaireSelectionGroupe.RepeatEveryPage = True
        Me.GroupHeaderTousSelectionBeneficiaireSelectionGroupe.Visible = False
        '
        'XrControl21
        '
        Me.XrControl21.BackColor = System.Drawing.Color.Transparent
        Me.XrControl21.BorderColor = System.Drawing.Color.Black
        Me.XrControl21.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrControl21.Location = New System.Drawing.Point(0, 56)
        Me.XrControl21.Name = "XrControl21"
        Me.XrControl21.Size = New System.Drawing.Size(667, 7)
        Me.XrControl21.StylePriority.UseBackColor = False
        Me.XrControl21.StylePriority.UseBorders = False
        Me.XrControl21.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblTitreHeader3
        '
        Me.lblTitreHeader3.BackColor = System.Drawing.Color.Transparent
        Me.lblTitreHeader3.BorderColor = System.Drawing.Color.Black
        Me.lblTitreHeader3.CanGrow = False
        Me.lblTitreHeader3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitreHeader3.ForeColor = System.Drawing.Color.Black
        Me.lblTitreHeader3.Location = New System.Drawing.Point(0, 0)
        Me.lblTitreHeader3.Name = "lblTitreHeader3"
        Me.lblTitreHeader3.Size = New System.Drawing.Size(666, 13)
        Me.lblTitreHeader3.StylePriority.UseBackColor = False
        Me.lblTitreHeader3.StylePriority.UseFont = False
        Me.lblTitreHeader3.Text = "Titre"
        Me.lblTitreHeader3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel20
        '
        Me.XrLabel20.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel20.BorderColor = System.Drawing.Color.Black
        Me.XrLabel20.CanGrow = False
        Me.XrLabel20.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel20.ForeColor = System.Drawing.Color.Black
        Me.XrLabel20.Location = New System.Drawing.Point(150, 25)
        Me.XrLabel20.Name = "XrLabel20"
        Me.XrLabel20.Size = New System.Drawing.Size(183, 13)
        Me.XrLabel20.StylePriority.UseBackColor = False
        Me.XrLabel20.Text = "Code Destinataire"
        Me.XrLabel20.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel21
        '
        Me.XrLabel21.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel21.BorderColor = System.Drawing.Color.Black
        Me.XrLabel21.CanGrow = False
        Me.XrLabel21.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel21.ForeColor = System.Drawing.Color.Black
        Me.XrLabel21.Location = New System.Drawing.Point(150, 38)
        Me.XrLabel21.Name = "XrLabel21"
        Me.XrLabel21.Size = New System.Drawing.Size(183, 13)
        Me.XrLabel21.StylePriority.UseBackColor = False
        Me.XrLabel21.Text = "Raison sociale"
        Me.XrLabel21.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel22
        '
        Me.XrLabel22.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel22.BorderColor = System.Drawing.Color.Black
        Me.XrLabel22.CanGrow = False
        Me.XrLabel22.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel22.ForeColor = System.Drawing.Color.Black
        Me.XrLabel22.Location = New System.Drawing.Point(333, 38)
        Me.XrLabel22.Name = "XrLabel22"
        Me.XrLabel22.Size = New System.Drawing.Size(200, 13)
        Me.XrLabel22.StylePriority.UseBackColor = False
        Me.XrLabel22.Text = "RIB"
        Me.XrLabel22.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel23
        '
        Me.XrLabel23.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel23.BorderColor = System.Drawing.Color.Black
        Me.XrLabel23.CanGrow = False
        Me.XrLabel23.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel23.ForeColor = System.Drawing.Color.Black
        Me.XrLabel23.Location = New System.Drawing.Point(533, 25)
        Me.XrLabel23.Name = "XrLabel23"
        Me.XrLabel23.Size = New System.Drawing.Size(133, 13)
        Me.XrLabel23.StylePriority.UseBackColor = False
        Me.XrLabel23.Text = "Référence"
        Me.XrLabel23.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel24
        '
        Me.XrLabel24.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel24.BorderColor = System.Drawing.Color.Black
        Me.XrLabel24.CanGrow = False
        Me.XrLabel24.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel24.ForeColor = System.Drawing.Color.Black
        Me.XrLabel24.Location = New System.Drawing.Point(533, 38)
        Me.XrLabel24.Name = "XrLabel24"
    End Sub

End Class
