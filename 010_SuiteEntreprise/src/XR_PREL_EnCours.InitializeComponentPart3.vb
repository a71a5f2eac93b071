Imports DevExpress.XtraReports.UI
Imports System.Drawing
Imports DevExpress.XtraPrinting

Partial Public Class XR_PREL_EnCours
    Inherits DevExpress.XtraReports.UI.XtraReport

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'GroupHeaderSelection
        '
        Me.GroupHeaderSelection.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text7, Me.lblGroupe, Me.lblCodeDestinataire})
        Me.GroupHeaderSelection.Height = 28
        Me.GroupHeaderSelection.Name = "GroupHeaderSelection"
        '
        'GroupHeaderTri
        '
        Me.GroupHeaderTri.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTri})
        Me.GroupHeaderTri.Height = 14
        Me.GroupHeaderTri.Name = "GroupHeaderTri"
        '
        'DetailReportTousSelectionBeneficiaireTousSelectionGroupe
        '
        Me.DetailReportTousSelectionBeneficiaireTousSelectionGroupe.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailTousSelectionBeneficiaireTousSelectionGroupe, Me.SousDetailReportTousSelectionBeneficiaireTousSelectionGroupe, Me.DetailReportTotal1})
        Me.DetailReportTousSelectionBeneficiaireTousSelectionGroupe.Level = 3
        Me.DetailReportTousSelectionBeneficiaireTousSelectionGroupe.Name = "DetailReportTousSelectionBeneficiaireTousSelectionGroupe"
        '
        'DetailTousSelectionBeneficiaireTousSelectionGroupe
        '
        Me.DetailTousSelectionBeneficiaireTousSelectionGroupe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrControl4, Me.lblTitre1, Me.XrLabel3, Me.XrLabel4, Me.XrLabel5, Me.XrLabel6, Me.XrLabel7, Me.XrLabel8, Me.XrLabel9, Me.XrLabel10})
        Me.DetailTousSelectionBeneficiaireTousSelectionGroupe.Height = 71
        Me.DetailTousSelectionBeneficiaireTousSelectionGroupe.Name = "DetailTousSelectionBeneficiaireTousSelectionGroupe"
        Me.DetailTousSelectionBeneficiaireTousSelectionGroupe.Visible = False
        '
        'XrControl4
        '
        Me.XrControl4.BackColor = System.Drawing.Color.Transparent
        Me.XrControl4.BorderColor = System.Drawing.Color.Black
        Me.XrControl4.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrControl4.Location = New System.Drawing.Point(0, 67)
        Me.XrControl4.Name = "XrControl4"
        Me.XrControl4.Size = New System.Drawing.Size(667, 4)
        Me.XrControl4.StylePriority.UseBackColor = False
        Me.XrControl4.StylePriority.UseBorderColor = False
        Me.XrControl4.StylePriority.UseBorders = False
        Me.XrControl4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        Me.lblTitre1.Size = New System.Drawing.Size(667, 12)
        Me.lblTitre1.StylePriority.UseBackColor = False
        Me.lblTitre1.StylePriority.UseFont = False
        Me.lblTitre1.Text = "Titre"
        Me.lblTitre1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel3
        '
        Me.XrLabel3.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel3.BorderColor = System.Drawing.Color.Black
        Me.XrLabel3.CanGrow = False
        Me.XrLabel3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel3.ForeColor = System.Drawing.Color.Black
        Me.XrLabel3.Location = New System.Drawing.Point(2, 33)
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.Size = New System.Drawing.Size(50, 14)
        Me.XrLabel3.StylePriority.UseBackColor = False
        Me.XrLabel3.StylePriority.UseTextAlignment = False
        Me.XrLabel3.Text = "Exécution"
        Me.XrLabel3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel4
        '
        Me.XrLabel4.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel4.BorderColor = System.Drawing.Color.Black
        Me.XrLabel4.CanGrow = False
        Me.XrLabel4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel4.ForeColor = System.Drawing.Color.Black
        Me.XrLabel4.Location = New System.Drawing.Point(58, 33)
        Me.XrLabel4.Name = "XrLabel4"
        Me.XrLabel4.Size = New System.Drawing.Size(114, 14)
        Me.XrLabel4.StylePriority.UseBackColor = False
        Me.XrLabel4.StylePriority.UseTextAlignment = False
        Me.XrLabel4.Text = "Montant"
        Me.XrLabel4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel5
        '
        Me.XrLabel5.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel5.BorderColor = System.Drawing.Color.Black
        Me.XrLabel5.CanGrow = False
        Me.XrLabel5.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel5.ForeColor = System.Drawing.Color.Black
        Me.XrLabel5.Location = New System.Drawing.Point(183, 33)
        Me.XrLabel5.Name = "XrLabel5"
        Me.XrLabel5.Size = New System.Drawing.Size(83, 14)
        Me.XrLabel5.StylePriority.UseBackColor = False
        Me.XrLabel5.StylePriority.UseTextAlignment = False
        Me.XrLabel5.Text = "Groupe"
        Me.XrLabel5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel6
        '
        Me.XrLabel6.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel6.BorderColor = System.Drawing.Color.Black
        Me.XrLabel6.CanGrow = False
        Me.XrLabel6.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel6.ForeColor = System.Drawing.Color.Black
        Me.XrLabel6.Location = New System.Drawing.Point(267, 33)
        Me.XrLabel6.Name = "XrLabel6"
        Me.XrLabel6.Size = New System.Drawing.Size(108, 14)
        Me.XrLabel6.StylePriority.UseBackColor = False
        Me.XrLabel6.StylePriority.UseTextAlignment = False
        Me.XrLabel6.Text = "Code destinataire"
        Me.XrLabel6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel7
        '
        Me.XrLabel7.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel7.BorderColor = System.Drawing.Color.Black
        Me.XrLabel7.CanGrow = False
        Me.XrLabel7.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel7.ForeColor = System.Drawing.Color.Black
        Me.XrLabel7.Location = New System.Drawing.Point(375, 33)
        Me.XrLabel7.Name = "XrLabel7"
        Me.XrLabel7.Size = New System.Drawing.Size(100, 14)
        Me.XrLabel7.StylePriority.UseBackColor = False
        Me.XrLabel7.StylePriority.UseTextAlignment = False
        Me.XrLabel7.Text = "Raison sociale"
        Me.XrLabel7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel8
        '
        Me.XrLabel8.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel8.BorderColor = System.Drawing.Color.Black
        Me.XrLabel8.CanGrow = False
        Me.XrLabel8.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel8.ForeColor = System.Drawing.Color.Black
        Me.XrLabel8.Location = New System.Drawing.Point(475, 33)
        Me.XrLabel8.Name = "XrLabel8"
        Me.XrLabel8.Size = New System.Drawing.Size(191, 14)
        Me.XrLabel8.StylePriority.UseBackColor = False
        Me.XrLabel8.StylePriority.UseTextAlignment = False
        Me.XrLabel8.Text = "RIB"
        Me.XrLabel8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel9
        '
        Me.XrLabel9.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel9.BorderColor = System.Drawing.Color.Black
        Me.XrLabel9.CanGrow = False
        Me.XrLabel9.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel9.ForeColor = System.Drawing.Color.Black
        Me.XrLabel9.Location = New System.Drawing.Point(183, 47)
        Me.XrLabel9.Name = "XrLabel9"
        Me.XrLabel9.Size = New System.Drawing.Size(192, 14)
        Me.XrLabel9.StylePriority.UseBackColor = False
        Me.XrLabel9.StylePriority.UseTextAlignment = False
        Me.XrLabel9.Text = "Libellé"
        Me.XrLabel9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel10
        '
        Me.XrLabel10.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel10.BorderColor = System.Drawing.Color.Black
        Me.XrLabel10.CanGrow = False
        Me.XrLabel10.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel10.ForeColor = System.Drawing.Color.Black
        Me.XrLabel10.Location = New System.Drawing.Point(375, 47)
        Me.XrLabel10.Name = "XrLabel10"
        Me.XrLabel10.Size = New System.Drawing.Size(291, 14)
        Me.XrLabel10.StylePriority.UseBackColor = False
        Me.XrLabel10.StylePriority.UseTextAlignment = False
        Me.XrLabel10.Text = "Référence"
        Me.XrLabel10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'SousDetailReportTousSelectionBeneficiaireTousSelectionGroupe
        '
        Me.SousDetailReportTousSelectionBeneficiaireTousSelectionGroupe.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.SousDetailTousSelectionBeneficiaireTousSelectionGroupe, Me.DetailReportSousTotal1, Me.DetailReportTraitFinDetail1})
        Me.SousDetailReportTousSelectionBeneficiaireTousSelectionGroupe.Level = 0
        Me.SousDetailReportTousSelectionBeneficiaireTousSelectionGroupe.Name = "SousDetailReportTousSelectionBeneficiaireTousSelectionGroupe"
        '
        'SousDetailTousSelectionBeneficiaireTousSelectionGroupe
        '
        Me.SousDetailTousSelectionBeneficiaireTousSelectionGroupe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblPRE_EXECUTION_1, Me.lblDEST_CODE_1, Me.lblPRE_REPERE_1, Me.lblPRE_MONTANT_1, Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB_1, Me.lblPRE_RS_1, Me.lblPRE_REF_1, Me.lblPRE_LIBELLE_1})
        Me.SousDetailTousSelectionBeneficiaireTousSelectionGroupe.Height = 38
        Me.SousDetailTousSelectionBeneficiaireTousSelectionGroupe.Name = "SousDetailTousSelectionBeneficiaireTousSelectionGroupe"
        Me.SousDetailTousSelectionBeneficiaireTousSelectionGroupe.Visible = False
        '
        'DetailReportSousTotal1
        '
        Me.DetailReportSousTotal1.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailSousTotal1})
        Me.DetailReportSousTotal1.Level = 0
        Me.DetailReportSousTotal1.Name = "DetailReportSousTotal1"
        '
        'DetailSousTotal1
        '
        Me.DetailSousTotal1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblSousTotal1})
        Me.DetailSousTotal1.Height = 25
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
        Me.lblSousTotal1.Location = New System.Drawing.Point(3, 1)
        Me.lblSousTotal1.Name = "lblSousTotal1"
        Me.lblSousTotal1.Size = New System.Drawing.Size(662, 13)
        Me.lblSousTotal1.StylePriority.UseBackColor = False
        Me.lblSousTotal1.StylePriority.UseFont = False
        Me.lblSousTotal1.StylePriority.UseTextAlignment = False
        Me.lblSousTotal1.Text = "SousTotal"
        Me.lblSousTotal1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'DetailReportTraitFinDetail1
        '
        Me.DetailReportTraitFinDetail1.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailTraitFinDetail1})
        Me.DetailReportTraitFinDetail1.Level = 1
        Me.DetailReportTraitFinDetail1.Name = "DetailReportTraitFinDetail1"
        '
        'DetailTraitFinDetail1
        '
        Me.DetailTraitFinDetail1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrControl14})
        Me.DetailTraitFinDetail1.Height = 2
        Me.DetailTraitFinDetail1.Name = "DetailTraitFinDetail1"
        Me.DetailTraitFinDetail1.Visible = False
        '
        'XrControl14
        '
        Me.XrControl14.BackColor = System.Drawing.Color.Transparent
        Me.XrControl14.BorderColor = System.Drawing.Color.Black
        Me.XrControl14.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrControl14.Location = New System.Drawing.Point(0, 0)
        Me.XrControl14.Name = "XrControl14"
        Me.XrControl14.Size = New System.Drawing.Size(667, 2)
        Me.XrControl14.StylePriority.UseBackColor = False
        Me.XrControl14.StylePriority.UseBorders = False
        Me.XrControl14.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        Me.DetailTotal1.Height = 34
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
        Me.lblTotal1.Location = New System.Drawing.Point(0, 8)
        Me.lblTotal1.Name = "lblTotal1"
        Me.lblTotal1.Size = New System.Drawing.Size(666, 17)
        Me.lblTotal1.StylePriority.UseBackColor = False
        Me.lblTotal1.StylePriority.UseFont = False
        Me.lblTotal1.StylePriority.UseTextAlignment = False
        Me.lblTotal1.Text = "Total"
        Me.lblTotal1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'DetailReportSelectionBeneficiaireTousSelectionGroupe
        '
        Me.DetailReportSelectionBeneficiaireTousSelectionGroupe.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailSelectionBeneficiaireTousSelectionGroupe, Me.SousDetailReportSelectionBeneficiaireTousSelectionGroupe, Me.DetailReportTotal2})
        Me.DetailReportSelectionBeneficiaireTousSelectionGroupe.Level = 2
        Me.DetailReportSelectionBeneficiaireTousSelectionGroupe.Name = "DetailReportSelectionBeneficiaireTousSelectionGroupe"
        '
        'DetailSelectionBeneficiaireTousSelectionGroupe
        '
        Me.DetailSelectionBeneficiaireTousSelectionGroupe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrControl7, Me.lblTitre2, Me.XrLabel12, Me.XrLabel13, Me.XrLabel14, Me.XrLabel15, Me.XrLabel16, Me.XrLabel17})
        Me.DetailSelectionBeneficiaireTousSelectionGroupe.Height = 54
        Me.DetailSelectionBeneficiaireTousSelectionGroupe.Name = "DetailSelectionBeneficiaireTousSelectionGroupe"
        Me.DetailSelectionBeneficiaireTousSelectionGroupe.Visible = False
        '
        'XrControl7
        '
        Me.XrControl7.BackColor = System.Drawing.Color.Transparent
        Me.XrControl7.BorderColor = System.Drawing.Color.Black
        Me.XrControl7.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrControl7.Location = New System.Drawing.Point(0, 50)
        Me.XrControl7.Name = "XrControl7"
        Me.XrControl7.Size = New System.Drawing.Size(667, 4)
        Me.XrControl7.StylePriority.UseBackColor = False
        Me.XrControl7.StylePriority.UseBorderColor = False
        Me.XrControl7.StylePriority.UseBorders = False
        Me.XrControl7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        Me.lblTitre2.Size = New System.Drawing.Size(667, 12)
        Me.lblTitre2.StylePriority.UseBackColor = False
        Me.lblTitre2.StylePriority.UseFont = False
        Me.lblTitre2.Text = "Titre"
        Me.lblTitre2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel12
        '
        Me.XrLabel12.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel12.BorderColor = System.Drawing.Color.Black
        Me.XrLabel12.CanGrow = False
        Me.XrLabel12.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel12.ForeColor = System.Drawing.Color.Black
        Me.XrLabel12.Location = New System.Drawing.Point(2, 33)
        Me.XrLabel12.Name = "XrLabel12"
        Me.XrLabel12.Size = New System.Drawing.Size(50, 14)
        Me.XrLabel12.StylePriority.UseBackColor = False
        Me.XrLabel12.StylePriority.UseTextAlignment = False
        Me.XrLabel12.Text = "Exécution"
        Me.XrLabel12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel13
        '
        Me.XrLabel13.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel13.BorderColor = System.Drawing.Color.Black
        Me.XrLabel13.CanGrow = False
        Me.XrLabel13.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel13.ForeColor = System.Drawing.Color.Black
        Me.XrLabel13.Location = New System.Drawing.Point(58, 33)
        Me.XrLabel13.Name = "XrLabel13"
        Me.XrLabel13.Size = New System.Drawing.Size(114, 14)
        Me.XrLabel13.StylePriority.UseBackColor = False
        Me.XrLabel13.StylePriority.UseTextAlignment = False
        Me.XrLabel13.Text = "Montant"
        Me.XrLabel13.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel14
        '
        Me.XrLabel14.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel14.BorderColor = System.Drawing.Color.Black
        Me.XrLabel14.CanGrow = False
        Me.XrLabel14.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel14.ForeColor = System.Drawing.Color.Black
        Me.XrLabel14.Location = New System.Drawing.Point(183, 33)
        Me.XrLabel14.Name = "XrLabel14"
        Me.XrLabel14.Size = New System.Drawing.Size(83, 14)
        Me.XrLabel14.StylePriority.UseBackColor = False
        Me.XrLabel14.StylePriority.UseTextAlignment = False
        Me.XrLabel14.Text = "Groupe"
        Me.XrLabel14.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel15
        '
        Me.XrLabel15.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel15.BorderColor = System.Drawing.Color.Black
        Me.XrLabel15.CanGrow = False
        Me.XrLabel15.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel15.ForeColor = System.Drawing.Color.Black
        Me.XrLabel15.Location = New System.Drawing.Point(267, 33)
        Me.XrLabel15.Name = "XrLabel15"
        Me.XrLabel15.Size = New System.Drawing.Size(192, 14)
        Me.XrLabel15.StylePriority.UseBackColor = False
        Me.XrLabel15.StylePriority.UseTextAlignment = False
        Me.XrLabel15.Text = "RIB"
        Me.XrLabel15.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel16
        '
        Me.XrLabel16.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel16.BorderColor = System.Drawing.Color.Black
        Me.XrLabel16.CanGrow = False
        Me.XrLabel16.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel16.ForeColor = System.Drawing.Color.Black
        Me.XrLabel16.Location = New System.Drawing.Point(459, 33)
        Me.XrLabel16.Name = "XrLabel16"
        Me.XrLabel16.Size = New System.Drawing.Size(133, 14)
        Me.XrLabel16.StylePriority.UseBackColor = False
        Me.XrLabel16.StylePriority.UseTextAlignment = False
        Me.XrLabel16.Text = "Libellé"
        Me.XrLabel16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel17
        '
        Me.XrLabel17.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel17.BorderColor = System.Drawing.Color.Black
        Me.XrLabel17.CanGrow = False
        Me.XrLabel17.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel17.ForeColor = System.Drawing.Color.Black
        Me.XrLabel17.Location = New System.Drawing.Point(592, 33)
        Me.XrLabel17.Name = "XrLabel17"
        Me.XrLabel17.Size = New System.Drawing.Size(74, 14)
        Me.XrLabel17.StylePriority.UseBackColor = False
        Me.XrLabel17.StylePriority.UseTextAlignment = False
        Me.XrLabel17.Text = "Référence"
        Me.XrLabel17.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'SousDetailReportSelectionBeneficiaireTousSelectionGroupe
        '
        Me.SousDetailReportSelectionBeneficiaireTousSelectionGroupe.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.SousDetailSelectionBeneficiaireTousSelectionGroupe, Me.DetailReportSousTotal2, Me.DetailReportTraitFinDetail2})
        Me.SousDetailReportSelectionBeneficiaireTousSelectionGroupe.Level = 0
        Me.SousDetailReportSelectionBeneficiaireTousSelectionGroupe.Name = "SousDetailReportSelectionBeneficiaireTousSelectionGroupe"
        '
        'SousDetailSelectionBeneficiaireTousSelectionGroupe
        '
        Me.SousDetailSelectionBeneficiaireTousSelectionGroupe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblPRE_MONTANT_2, Me.lblPRE_LIBELLE_2, Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB_2, Me.lblPRE_REPERE_2, Me.lblPRE_REF_2, Me.lblPRE_EXECUTION_2})
        Me.SousDetailSelectionBeneficiaireTousSelectionGroupe.Height = 48
        Me.SousDetailSelectionBeneficiaireTousSelectionGroupe.Name = "SousDetailSelectionBeneficiaireTousSelectionGroupe"
        Me.SousDetailSelectionBeneficiaireTousSelectionGroupe.Visible = False
        '
        'DetailReportSousTotal2
        '
        Me.DetailReportSousTotal2.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailSousTotal2})
        Me.DetailReportSousTotal2.Level = 0
        Me.DetailReportSousTotal2.Name = "DetailReportSousTotal2"
        '
        'DetailSousTotal2
        '
        Me.DetailSousTotal2.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblSousTotal2})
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
        Me.lblSousTotal2.Location = New System.Drawing.Point(3, 1)
        Me.lblSousTotal2.Name = "lblSousTotal2"
        Me.lblSousTotal2.Size = New System.Drawing.Size(663, 13)
        Me.lblSousTotal2.StylePriority.UseBackColor = False
        Me.lblSousTotal2.StylePriority.UseFont = False
        Me.lblSousTotal2.StylePriority.UseTextAlignment = False
        Me.lblSousTotal2.Text = "SousTotal"
        Me.lblSousTotal2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'DetailReportTraitFinDetail2
        '
        Me.DetailReportTraitFinDetail2.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailTraitFinDetail2})
        Me.DetailReportTraitFinDetail2.Level = 1
        Me.DetailReportTraitFinDetail2.Name = "DetailReportTraitFinDetail2"
        '
        'DetailTraitFinDetail2
        '
        Me.DetailTraitFinDetail2.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrControl13})
        Me.DetailTraitFinDetail2.Height = 2
        Me.DetailTraitFinDetail2.Name = "DetailTraitFinDetail2"
        Me.DetailTraitFinDetail2.Visible = False
        '
        'XrControl13
        '
        Me.XrControl13.BackColor = System.Drawing.Color.Transparent
        Me.XrControl13.BorderColor = System.Drawing.Color.Black
        Me.XrControl13.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrControl13.Location = New System.Drawing.Point(0, 0)
        Me.XrControl13.Name = "XrControl13"
        Me.XrControl13.Size = New System.Drawing.Size(667, 2)
        Me.XrControl13.StylePriority.UseBackColor = False
        Me.XrControl13.StylePriority.UseBorders = False
        Me.XrControl13.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        Me.DetailTotal2.Height = 34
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
        Me.lblTotal2.Location = New System.Drawing.Point(0, 8)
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
        Me.DetailReportTousSelectionBeneficiaireSelectionGroupe.Level = 1
        Me.DetailReportTousSelectionBeneficiaireSelectionGroupe.Name = "DetailReportTousSelectionBeneficiaireSelectionGroupe"
        '
        'DetailTousSelectionBeneficiaireSelectionGroupe
        '
        Me.DetailTousSelectionBeneficiaireSelectionGroupe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrControl8, Me.lblTitre3, Me.XrLabel19, Me.XrLabel20, Me.XrLabel21, Me.XrLabel22, Me.XrLabel23, Me.XrLabel24, Me.XrLabel25})
        Me.DetailTousSelectionBeneficiaireSelectionGroupe.Height = 71
        Me.DetailTousSelectionBeneficiaireSelectionGroupe.Name = "DetailTousSelectionBeneficiaireSelectionGroupe"
        Me.DetailTousSelectionBeneficiaireSelectionGroupe.Visible = False
        '
        'XrControl8
        '
        Me.XrControl8.BackColor = System.Drawing.Color.Transparent
        Me.XrControl8.BorderColor = System.Drawing.Color.Black
        Me.XrControl8.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrControl8.Location = New System.Drawing.Point(0, 67)
        Me.XrControl8.Name = "XrControl8"
        Me.XrControl8.Size = New System.Drawing.Size(667, 4)
        Me.XrControl8.StylePriority.UseBackColor = False
        Me.XrControl8.StylePriority.UseBorderColor = False
        Me.XrControl8.StylePriority.UseBorders = False
        Me.XrControl8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        Me.lblTitre3.Size = New System.Drawing.Size(667, 12)
        Me.lblTitre3.StylePriority.UseBackColor = False
        Me.lblTitre3.StylePriority.UseFont = False
        Me.lblTitre3.Text = "Titre"
        Me.lblTitre3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel19
        '
        Me.XrLabel19.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel19.BorderColor = System.Drawing.Color.Black
        Me.XrLabel19.CanGrow = False
        Me.XrLabel19.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel19.ForeColor = System.Drawing.Color.Black
        Me.XrLabel19.Location = New System.Drawing.Point(2, 33)
        Me.XrLabel19.Name = "XrLabel19"
        Me.XrLabel19.Size = New System.Drawing.Size(50, 14)
        Me.XrLabel19.StylePriority.UseBackColor = False
        Me.XrLabel19.Text = "Exécution"
        Me.XrLabel19.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel20
        '
        Me.XrLabel20.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel20.BorderColor = System.Drawing.Color.Black
        Me.XrLabel20.CanGrow = False
        Me.XrLabel20.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel20.ForeColor = System.Drawing.Color.Black
        Me.XrLabel20.Location = New System.Drawing.Point(58, 33)
        Me.XrLabel20.Name = "XrLabel20"
        Me.XrLabel20.Size = New System.Drawing.Size(117, 14)
        Me.XrLabel20.StylePriority.UseBackColor = False
        Me.XrLabel20.Text = "Montant"
        Me.XrLabel20.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel21
        '
        Me.XrLabel21.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel21.BorderColor = System.Drawing.Color.Black
        Me.XrLabel21.CanGrow = False
        Me.XrLabel21.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel21.ForeColor = System.Drawing.Color.Black
        Me.XrLabel21.Location = New System.Drawing.Point(183, 33)
        Me.XrLabel21.Name = "XrLabel21"
        Me.XrLabel21.Size = New System.Drawing.Size(192, 14)
        Me.XrLabel21.StylePriority.UseBackColor = False
        Me.XrLabel21.Text = "Code destinataire"
        Me.XrLabel21.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel22
        '
        Me.XrLabel22.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel22.BorderColor = System.Drawing.Color.Black
        Me.XrLabel22.CanGrow = False
        Me.XrLabel22.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel22.ForeColor = System.Drawing.Color.Black
        Me.XrLabel22.Location = New System.Drawing.Point(375, 33)
        Me.XrLabel22.Name = "XrLabel22"
        Me.XrLabel22.Size = New System.Drawing.Size(100, 14)
        Me.XrLabel22.StylePriority.UseBackColor = False
        Me.XrLabel22.Text = "Raison sociale"
        Me.XrLabel22.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel23
        '
        Me.XrLabel23.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel23.BorderColor = System.Drawing.Color.Black
        Me.XrLabel23.CanGrow = False
        Me.XrLabel23.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel23.ForeColor = System.Drawing.Color.Black
        Me.XrLabel23.Location = New System.Drawing.Point(475, 33)
        Me.XrLabel23.Name = "XrLabel23"
        Me.XrLabel23.Size = New System.Drawing.Size(191, 14)
        Me.XrLabel23.StylePriority.UseBackColor = False
        Me.XrLabel23.Text = "RIB"
        Me.XrLabel23.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel24
        '
        Me.XrLabel24.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel24.BorderColor = System.Drawing.Color.Black
        Me.XrLabel24.CanGrow = False
        Me.XrLabel24.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel24.ForeColor = System.Drawing.Color.Black
        Me.XrLabel24.Location = New System.Drawing.Point(183, 47)
        Me.XrLabel24.Name = "XrLabel24"
        Me.XrLabel24.Size = New System.Drawing.Size(292, 14)
        Me.XrLabel24.StylePriority.UseBackColor = False
        Me.XrLabel24.Text = "Libellé"
        Me.XrLabel24.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel25
        '
        Me.XrLabel25.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel25.BorderColor = System.Drawing.Color.Black
        Me.XrLabel25.CanGrow = False
        Me.XrLabel25.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel25.ForeColor = System.Drawing.Color.Black
        Me.XrLabel25.Location = New System.Drawing.Point(475, 47)
        Me.XrLabel25.Name = "XrLabel25"
        Me.XrLabel25.Size = New System.Drawing.Size(191, 14)
        Me.XrLabel25.StylePriority.UseBackColor = False
        Me.XrLabel25.Text = "Référence"
        Me.XrLabel25.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'SousDetailReportTousSelectionBeneficiaireSelectionGroupe
        '
        Me.SousDetailReportTousSelectionBeneficiaireSelectionGroupe.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.SousDetailTousSelectionBeneficiaireSelectionGroupe, Me.DetailReportSousTotal3, Me.DetailReportTraitFinDetail3})
        Me.SousDetailReportTousSelectionBeneficiaireSelectionGroupe.Level = 0
        Me.SousDetailReportTousSelectionBeneficiaireSelectionGroupe.Name = "SousDetailReportTousSelectionBeneficiaireSelectionGroupe"
        '
        'SousDetailTousSelectionBeneficiaireSelectionGroupe
        '
        Me.SousDetailTousSelectionBeneficiaireSelectionGroupe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblPRE_EXECUTION_3, Me.lblDEST_CODE_3, Me.lblPRE_RS_3, Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB_3, Me.lblPRE_LIBELLE_3, Me.lblPRE_REF_3, Me.lblPRE_MONTANT_3})
        Me.SousDetailTousSelectionBeneficiaireSelectionGroupe.Height = 33
        Me.SousDetailTousSelectionBeneficiaireSelectionGroupe.Name = "SousDetailTousSelectionBeneficiaireSelectionGroupe"
        Me.SousDetailTousSelectionBeneficiaireSelectionGroupe.Visible = False
        '
        'DetailReportSousTotal3
        '
        Me.DetailReportSousTotal3.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailSousTotal3})
        Me.DetailReportSousTotal3.Level = 0
        Me.DetailReportSousTotal3.Name = "DetailReportSousTotal3"
        '
        'DetailSousTotal3
        '
        Me.DetailSousTotal3.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblSousTotal3})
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
    End Sub

End Class
