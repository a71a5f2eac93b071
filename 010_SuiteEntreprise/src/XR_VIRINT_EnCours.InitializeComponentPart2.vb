Partial Public Class XR_VIRINT_EnCours
    Inherits DevExpress.XtraReports.UI.XtraReport

#Region "Code Designer"
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'lblTotal1
        '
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
        Me.Text46.Text = "Code Beneficiaire :"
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
        'lblSelection_Groupe
        '
        Me.lblSelection_Groupe.BackColor = System.Drawing.Color.Transparent
        Me.lblSelection_Groupe.BorderColor = System.Drawing.Color.Black
        Me.lblSelection_Groupe.CanGrow = False
        Me.lblSelection_Groupe.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblSelection_Groupe.ForeColor = System.Drawing.Color.Black
        Me.lblSelection_Groupe.Location = New System.Drawing.Point(242, 13)
        Me.lblSelection_Groupe.Name = "lblSelection_Groupe"
        Me.lblSelection_Groupe.Size = New System.Drawing.Size(425, 13)
        Me.lblSelection_Groupe.StylePriority.UseBackColor = False
        Me.lblSelection_Groupe.Text = "SelectionGroupe"
        Me.lblSelection_Groupe.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        Me.lblSelectionBeneficiaire.Text = "Selection_Beneficiaire"
        Me.lblSelectionBeneficiaire.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblVIR_EXECUTION_2
        '
        Me.lblVIR_EXECUTION_2.BackColor = System.Drawing.Color.Transparent
        Me.lblVIR_EXECUTION_2.BorderColor = System.Drawing.Color.Black
        Me.lblVIR_EXECUTION_2.CanGrow = False
        Me.lblVIR_EXECUTION_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblVIR_EXECUTION_2.ForeColor = System.Drawing.Color.Black
        Me.lblVIR_EXECUTION_2.Location = New System.Drawing.Point(2, 0)
        Me.lblVIR_EXECUTION_2.Multiline = True
        Me.lblVIR_EXECUTION_2.Name = "lblVIR_EXECUTION_2"
        Me.lblVIR_EXECUTION_2.Size = New System.Drawing.Size(48, 13)
        Me.lblVIR_EXECUTION_2.StylePriority.UseBackColor = False
        Me.lblVIR_EXECUTION_2.Text = "VIR_EXECUTION"
        Me.lblVIR_EXECUTION_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblVIR_EXECUTION_3
        '
        Me.lblVIR_EXECUTION_3.BackColor = System.Drawing.Color.Transparent
        Me.lblVIR_EXECUTION_3.BorderColor = System.Drawing.Color.Black
        Me.lblVIR_EXECUTION_3.CanGrow = False
        Me.lblVIR_EXECUTION_3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblVIR_EXECUTION_3.ForeColor = System.Drawing.Color.Black
        Me.lblVIR_EXECUTION_3.Location = New System.Drawing.Point(2, 0)
        Me.lblVIR_EXECUTION_3.Multiline = True
        Me.lblVIR_EXECUTION_3.Name = "lblVIR_EXECUTION_3"
        Me.lblVIR_EXECUTION_3.Size = New System.Drawing.Size(48, 13)
        Me.lblVIR_EXECUTION_3.StylePriority.UseBackColor = False
        Me.lblVIR_EXECUTION_3.Text = "VIR_EXECUTION"
        Me.lblVIR_EXECUTION_3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblVIR_EXECUTION_4
        '
        Me.lblVIR_EXECUTION_4.BackColor = System.Drawing.Color.Transparent
        Me.lblVIR_EXECUTION_4.BorderColor = System.Drawing.Color.Black
        Me.lblVIR_EXECUTION_4.CanGrow = False
        Me.lblVIR_EXECUTION_4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblVIR_EXECUTION_4.ForeColor = System.Drawing.Color.Black
        Me.lblVIR_EXECUTION_4.Location = New System.Drawing.Point(2, 0)
        Me.lblVIR_EXECUTION_4.Name = "lblVIR_EXECUTION_4"
        Me.lblVIR_EXECUTION_4.Size = New System.Drawing.Size(48, 13)
        Me.lblVIR_EXECUTION_4.StylePriority.UseBackColor = False
        Me.lblVIR_EXECUTION_4.Text = "VIR_EXECUTION"
        Me.lblVIR_EXECUTION_4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        Me.GroupHeaderSelection.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text45, Me.Text46, Me.lblSelection_Groupe, Me.lblSelectionBeneficiaire, Me.Text47, Me.Text48, Me.lblSelectionDevise})
        Me.GroupHeaderSelection.Height = 47
        Me.GroupHeaderSelection.Level = 4
        Me.GroupHeaderSelection.Name = "GroupHeaderSelection"
        '
        'Text48
        '
        Me.Text48.BackColor = System.Drawing.Color.Transparent
        Me.Text48.BorderColor = System.Drawing.Color.Black
        Me.Text48.CanGrow = False
        Me.Text48.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text48.ForeColor = System.Drawing.Color.Black
        Me.Text48.Location = New System.Drawing.Point(108, 26)
        Me.Text48.Name = "Text48"
        Me.Text48.Size = New System.Drawing.Size(133, 13)
        Me.Text48.StylePriority.UseBackColor = False
        Me.Text48.Text = "Devise :"
        Me.Text48.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSelectionDevise
        '
        Me.lblSelectionDevise.BackColor = System.Drawing.Color.Transparent
        Me.lblSelectionDevise.BorderColor = System.Drawing.Color.Black
        Me.lblSelectionDevise.CanGrow = False
        Me.lblSelectionDevise.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblSelectionDevise.ForeColor = System.Drawing.Color.Black
        Me.lblSelectionDevise.Location = New System.Drawing.Point(242, 26)
        Me.lblSelectionDevise.Name = "lblSelectionDevise"
        Me.lblSelectionDevise.Size = New System.Drawing.Size(425, 13)
        Me.lblSelectionDevise.StylePriority.UseBackColor = False
        Me.lblSelectionDevise.Text = "strSelection_Devise"
        Me.lblSelectionDevise.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderTri
        '
        Me.GroupHeaderTri.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTri})
        Me.GroupHeaderTri.Height = 21
        Me.GroupHeaderTri.Level = 4
        Me.GroupHeaderTri.Name = "GroupHeaderTri"
        '
        'DetailReportSelectionBeneficiaireTousSelectionGroupe
        '
        Me.DetailReportSelectionBeneficiaireTousSelectionGroupe.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailSelectionBeneficiaireTousSelectionGroupe, Me.SousDetailReportSelectionBeneficiaireTousSelectionGroupe, Me.DetailReportTotal2})
        Me.DetailReportSelectionBeneficiaireTousSelectionGroupe.Level = 1
        Me.DetailReportSelectionBeneficiaireTousSelectionGroupe.Name = "DetailReportSelectionBeneficiaireTousSelectionGroupe"
        '
        'DetailSelectionBeneficiaireTousSelectionGroupe
        '
        Me.DetailSelectionBeneficiaireTousSelectionGroupe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTitre2, Me.XrLabel24, Me.XrLabel30, Me.XrLabel33, Me.XrLabel35, Me.XrLabel36, Me.XrLabel37, Me.XrLabel38, Me.XrLabel43})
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
        'XrLabel24
        '
        Me.XrLabel24.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel24.BorderColor = System.Drawing.Color.Black
        Me.XrLabel24.CanGrow = False
        Me.XrLabel24.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel24.ForeColor = System.Drawing.Color.Black
        Me.XrLabel24.Location = New System.Drawing.Point(250, 28)
        Me.XrLabel24.Name = "XrLabel24"
        Me.XrLabel24.Size = New System.Drawing.Size(242, 13)
        Me.XrLabel24.StylePriority.UseBackColor = False
        Me.XrLabel24.Text = "IBAN / BBAN"
        Me.XrLabel24.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel30
        '
        Me.XrLabel30.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel30.BorderColor = System.Drawing.Color.Black
        Me.XrLabel30.CanGrow = False
        Me.XrLabel30.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel30.ForeColor = System.Drawing.Color.Black
        Me.XrLabel30.Location = New System.Drawing.Point(208, 42)
        Me.XrLabel30.Name = "XrLabel30"
        Me.XrLabel30.Size = New System.Drawing.Size(229, 13)
        Me.XrLabel30.StylePriority.UseBackColor = False
        Me.XrLabel30.Text = "Banque"
        Me.XrLabel30.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel33
        '
        Me.XrLabel33.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel33.BorderColor = System.Drawing.Color.Black
        Me.XrLabel33.CanGrow = False
        Me.XrLabel33.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel33.ForeColor = System.Drawing.Color.Black
        Me.XrLabel33.Location = New System.Drawing.Point(442, 42)
        Me.XrLabel33.Name = "XrLabel33"
        Me.XrLabel33.Size = New System.Drawing.Size(50, 13)
        Me.XrLabel33.StylePriority.UseBackColor = False
        Me.XrLabel33.Text = "Code pays"
        Me.XrLabel33.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel35
        '
        Me.XrLabel35.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel35.BorderColor = System.Drawing.Color.Black
        Me.XrLabel35.CanGrow = False
        Me.XrLabel35.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel35.ForeColor = System.Drawing.Color.Black
        Me.XrLabel35.Location = New System.Drawing.Point(492, 42)
        Me.XrLabel35.Name = "XrLabel35"
        Me.XrLabel35.Size = New System.Drawing.Size(174, 13)
        Me.XrLabel35.StylePriority.UseBackColor = False
        Me.XrLabel35.Text = "Référence"
        Me.XrLabel35.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel36
        '
        Me.XrLabel36.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel36.BorderColor = System.Drawing.Color.Black
        Me.XrLabel36.CanGrow = False
        Me.XrLabel36.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel36.ForeColor = System.Drawing.Color.Black
        Me.XrLabel36.Location = New System.Drawing.Point(208, 28)
        Me.XrLabel36.Name = "XrLabel36"
        Me.XrLabel36.Size = New System.Drawing.Size(33, 13)
        Me.XrLabel36.StylePriority.UseBackColor = False
        Me.XrLabel36.Text = "Devise"
        Me.XrLabel36.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel37
        '
        Me.XrLabel37.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel37.BorderColor = System.Drawing.Color.Black
        Me.XrLabel37.CanGrow = False
        Me.XrLabel37.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel37.ForeColor = System.Drawing.Color.Black
        Me.XrLabel37.Location = New System.Drawing.Point(2, 28)
        Me.XrLabel37.Name = "XrLabel37"
        Me.XrLabel37.Size = New System.Drawing.Size(48, 13)
        Me.XrLabel37.StylePriority.UseBackColor = False
        Me.XrLabel37.Text = "Exécution"
        Me.XrLabel37.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel38
        '
        Me.XrLabel38.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel38.BorderColor = System.Drawing.Color.Black
        Me.XrLabel38.CanGrow = False
        Me.XrLabel38.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel38.ForeColor = System.Drawing.Color.Black
        Me.XrLabel38.Location = New System.Drawing.Point(50, 28)
        Me.XrLabel38.Name = "XrLabel38"
        Me.XrLabel38.Size = New System.Drawing.Size(150, 13)
        Me.XrLabel38.StylePriority.UseBackColor = False
        Me.XrLabel38.Text = "Montant"
        Me.XrLabel38.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel43
        '
        Me.XrLabel43.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel43.BorderColor = System.Drawing.Color.Black
        Me.XrLabel43.CanGrow = False
        Me.XrLabel43.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel43.ForeColor = System.Drawing.Color.Black
        Me.XrLabel43.Location = New System.Drawing.Point(492, 28)
        Me.XrLabel43.Name = "XrLabel43"
        Me.XrLabel43.Size = New System.Drawing.Size(174, 13)
        Me.XrLabel43.StylePriority.UseBackColor = False
        Me.XrLabel43.Text = "Groupe"
        Me.XrLabel43.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'SousDetailReportSelectionBeneficiaireTousSelectionGroupe
        '
        Me.SousDetailReportSelectionBeneficiaireTousSelectionGroupe.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.SousDetailSelectionBeneficiaireTousSelectionGroupe, Me.DetailReportSousTotal2, Me.DetailReportTraitFinDetail2})
        Me.SousDetailReportSelectionBeneficiaireTousSelectionGroupe.Level = 0
        Me.SousDetailReportSelectionBeneficiaireTousSelectionGroupe.Name = "SousDetailReportSelectionBeneficiaireTousSelectionGroupe"
        '
        'SousDetailSelectionBeneficiaireTousSelectionGroupe
        '
        Me.SousDetailSelectionBeneficiaireTousSelectionGroupe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblVIR_EXECUTION_2, Me.lblVIR_IBAN2_2, Me.lblVIR_DEVISE_2, Me.lblVIR_REF_OPE_2, Me.lblVIR_BQE_CODEPAYS_2, Me.lblVIR_BQE_NOM_2, Me.lblVIR_REPERE_2, Me.lblRouge2, Me.lblVIR_MONTANT2_Black2})
        Me.SousDetailSelectionBeneficiaireTousSelectionGroupe.Height = 39
        Me.SousDetailSelectionBeneficiaireTousSelectionGroupe.Name = "SousDetailSelectionBeneficiaireTousSelectionGroupe"
        Me.SousDetailSelectionBeneficiaireTousSelectionGroupe.Visible = False
        '
        'lblVIR_IBAN2_2
        '
        Me.lblVIR_IBAN2_2.BackColor = System.Drawing.Color.Transparent
        Me.lblVIR_IBAN2_2.BorderColor = System.Drawing.Color.Black
        Me.lblVIR_IBAN2_2.CanGrow = False
        Me.lblVIR_IBAN2_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblVIR_IBAN2_2.ForeColor = System.Drawing.Color.Black
        Me.lblVIR_IBAN2_2.Location = New System.Drawing.Point(250, 0)
        Me.lblVIR_IBAN2_2.Name = "lblVIR_IBAN2_2"
        Me.lblVIR_IBAN2_2.Size = New System.Drawing.Size(242, 13)
        Me.lblVIR_IBAN2_2.StylePriority.UseBackColor = False
        Me.lblVIR_IBAN2_2.Text = "VIR_IBAN2"
        Me.lblVIR_IBAN2_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblVIR_DEVISE_2
        '
        Me.lblVIR_DEVISE_2.BackColor = System.Drawing.Color.Transparent
        Me.lblVIR_DEVISE_2.BorderColor = System.Drawing.Color.Black
        Me.lblVIR_DEVISE_2.CanGrow = False
        Me.lblVIR_DEVISE_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblVIR_DEVISE_2.ForeColor = System.Drawing.Color.Black
        Me.lblVIR_DEVISE_2.Location = New System.Drawing.Point(208, 0)
        Me.lblVIR_DEVISE_2.Name = "lblVIR_DEVISE_2"
        Me.lblVIR_DEVISE_2.Size = New System.Drawing.Size(33, 13)
        Me.lblVIR_DEVISE_2.StylePriority.UseBackColor = False
        Me.lblVIR_DEVISE_2.Text = "VIR_DEVISE"
        Me.lblVIR_DEVISE_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblVIR_REF_OPE_2
        '
        Me.lblVIR_REF_OPE_2.BackColor = System.Drawing.Color.Transparent
        Me.lblVIR_REF_OPE_2.BorderColor = System.Drawing.Color.Black
        Me.lblVIR_REF_OPE_2.CanGrow = False
        Me.lblVIR_REF_OPE_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblVIR_REF_OPE_2.ForeColor = System.Drawing.Color.Black
        Me.lblVIR_REF_OPE_2.Location = New System.Drawing.Point(492, 13)
        Me.lblVIR_REF_OPE_2.Name = "lblVIR_REF_OPE_2"
        Me.lblVIR_REF_OPE_2.Size = New System.Drawing.Size(174, 13)
        Me.lblVIR_REF_OPE_2.StylePriority.UseBackColor = False
        Me.lblVIR_REF_OPE_2.Text = "VIR_REF_OPE"
        Me.lblVIR_REF_OPE_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblVIR_BQE_CODEPAYS_2
        '
        Me.lblVIR_BQE_CODEPAYS_2.BackColor = System.Drawing.Color.Transparent
        Me.lblVIR_BQE_CODEPAYS_2.BorderColor = System.Drawing.Color.Black
        Me.lblVIR_BQE_CODEPAYS_2.CanGrow = False
        Me.lblVIR_BQE_CODEPAYS_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblVIR_BQE_CODEPAYS_2.ForeColor = System.Drawing.Color.Black
        Me.lblVIR_BQE_CODEPAYS_2.Location = New System.Drawing.Point(442, 13)
        Me.lblVIR_BQE_CODEPAYS_2.Name = "lblVIR_BQE_CODEPAYS_2"
        Me.lblVIR_BQE_CODEPAYS_2.Size = New System.Drawing.Size(50, 13)
        Me.lblVIR_BQE_CODEPAYS_2.StylePriority.UseBackColor = False
        Me.lblVIR_BQE_CODEPAYS_2.Text = "VIR_BQE_CODEPAYS"
        Me.lblVIR_BQE_CODEPAYS_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblVIR_BQE_NOM_2
        '
        Me.lblVIR_BQE_NOM_2.BackColor = System.Drawing.Color.Transparent
        Me.lblVIR_BQE_NOM_2.BorderColor = System.Drawing.Color.Black
        Me.lblVIR_BQE_NOM_2.CanGrow = False
        Me.lblVIR_BQE_NOM_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblVIR_BQE_NOM_2.ForeColor = System.Drawing.Color.Black
        Me.lblVIR_BQE_NOM_2.Location = New System.Drawing.Point(208, 13)
        Me.lblVIR_BQE_NOM_2.Name = "lblVIR_BQE_NOM_2"
        Me.lblVIR_BQE_NOM_2.Size = New System.Drawing.Size(229, 13)
        Me.lblVIR_BQE_NOM_2.StylePriority.UseBackColor = False
        Me.lblVIR_BQE_NOM_2.Text = "VIR_BQE_NOM"
        Me.lblVIR_BQE_NOM_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblVIR_REPERE_2
        '
        Me.lblVIR_REPERE_2.BackColor = System.Drawing.Color.Transparent
        Me.lblVIR_REPERE_2.BorderColor = System.Drawing.Color.Black
        Me.lblVIR_REPERE_2.CanGrow = False
        Me.lblVIR_REPERE_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblVIR_REPERE_2.ForeColor = System.Drawing.Color.Black
        Me.lblVIR_REPERE_2.Location = New System.Drawing.Point(492, 0)
        Me.lblVIR_REPERE_2.Name = "lblVIR_REPERE_2"
        Me.lblVIR_REPERE_2.Size = New System.Drawing.Size(174, 13)
        Me.lblVIR_REPERE_2.StylePriority.UseBackColor = False
        Me.lblVIR_REPERE_2.Text = "VIR_REPERE"
        Me.lblVIR_REPERE_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblRouge2
        '
        Me.lblRouge2.BackColor = System.Drawing.Color.Transparent
        Me.lblRouge2.BorderColor = System.Drawing.Color.Black
        Me.lblRouge2.CanGrow = False
        Me.lblRouge2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblRouge2.ForeColor = System.Drawing.Color.Red
        Me.lblRouge2.Location = New System.Drawing.Point(3, 26)
        Me.lblRouge2.Name = "lblRouge2"
        Me.lblRouge2.Size = New System.Drawing.Size(663, 13)
        Me.lblRouge2.StylePriority.UseBackColor = False
        Me.lblRouge2.StylePriority.UseTextAlignment = False
        Me.lblRouge2.Text = "* Montant équivalent exprimé dans la devise du compte à débiter."
        Me.lblRouge2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblVIR_MONTANT2_Black2
        '
        Me.lblVIR_MONTANT2_Black2.BackColor = System.Drawing.Color.Transparent
        Me.lblVIR_MONTANT2_Black2.BorderColor = System.Drawing.Color.Black
        Me.lblVIR_MONTANT2_Black2.CanGrow = False
        Me.lblVIR_MONTANT2_Black2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblVIR_MONTANT2_Black2.ForeColor = System.Drawing.Color.Black
        Me.lblVIR_MONTANT2_Black2.Location = New System.Drawing.Point(50, 0)
        Me.lblVIR_MONTANT2_Black2.Name = "lblVIR_MONTANT2_Black2"
        Me.lblVIR_MONTANT2_Black2.Size = New System.Drawing.Size(150, 13)
        Me.lblVIR_MONTANT2_Black2.StylePriority.UseBackColor = False
        Me.lblVIR_MONTANT2_Black2.Text = "VIR_MONTANT2"
        Me.lblVIR_MONTANT2_Black2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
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
        Me.lblSousTotal2.Location = New System.Drawing.Point(2, 0)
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
        Me.DetailTraitFinDetail2.Height = 26
        Me.DetailTraitFinDetail2.Name = "DetailTraitFinDetail2"
        Me.DetailTraitFinDetail2.Visible = False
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
        Me.DetailTousSelectionBeneficiaireSelectionGroupe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTitre3, Me.XrLabel44, Me.XrLabel45, Me.XrLabel47, Me.XrLabel48, Me.XrLabel49, Me.XrLabel51, Me.XrLabel52, Me.XrLabel54, Me.XrLabel55})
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
        'XrLabel44
        '
        Me.XrLabel44.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel44.BorderColor = System.Drawing.Color.Black
        Me.XrLabel44.CanGrow = False
        Me.XrLabel44.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel44.ForeColor = System.Drawing.Color.Black
        Me.XrLabel44.Location = New System.Drawing.Point(459, 28)
        Me.XrLabel44.Name = "XrLabel44"
        Me.XrLabel44.Size = New System.Drawing.Size(206, 13)
        Me.XrLabel44.StylePriority.UseBackColor = False
        Me.XrLabel44.Text = "IBAN / BBAN"
        Me.XrLabel44.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel45
        '
        Me.XrLabel45.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel45.BorderColor = System.Drawing.Color.Black
        Me.XrLabel45.CanGrow = False
        Me.XrLabel45.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel45.ForeColor = System.Drawing.Color.Black
        Me.XrLabel45.Location = New System.Drawing.Point(408, 42)
        Me.XrLabel45.Name = "XrLabel45"
        Me.XrLabel45.Size = New System.Drawing.Size(50, 13)
        Me.XrLabel45.StylePriority.UseBackColor = False
        Me.XrLabel45.Text = "Code pays"
        Me.XrLabel45.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel47
        '
        Me.XrLabel47.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel47.BorderColor = System.Drawing.Color.Black
        Me.XrLabel47.CanGrow = False
        Me.XrLabel47.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel47.ForeColor = System.Drawing.Color.Black
        Me.XrLabel47.Location = New System.Drawing.Point(142, 28)
        Me.XrLabel47.Name = "XrLabel47"
        Me.XrLabel47.Size = New System.Drawing.Size(33, 11)
        Me.XrLabel47.StylePriority.UseBackColor = False
        Me.XrLabel47.Text = "Devise"
        Me.XrLabel47.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel48
        '
        Me.XrLabel48.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel48.BorderColor = System.Drawing.Color.Black
        Me.XrLabel48.CanGrow = False
        Me.XrLabel48.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel48.ForeColor = System.Drawing.Color.Black
        Me.XrLabel48.Location = New System.Drawing.Point(2, 28)
        Me.XrLabel48.Name = "XrLabel48"
        Me.XrLabel48.Size = New System.Drawing.Size(48, 12)
        Me.XrLabel48.StylePriority.UseBackColor = False
        Me.XrLabel48.Text = "Exécution"
        Me.XrLabel48.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel49
        '
        Me.XrLabel49.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel49.BorderColor = System.Drawing.Color.Black
        Me.XrLabel49.CanGrow = False
        Me.XrLabel49.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel49.ForeColor = System.Drawing.Color.Black
        Me.XrLabel49.Location = New System.Drawing.Point(175, 42)
        Me.XrLabel49.Name = "XrLabel49"
        Me.XrLabel49.Size = New System.Drawing.Size(233, 13)
        Me.XrLabel49.StylePriority.UseBackColor = False
        Me.XrLabel49.Text = "Banque"
        Me.XrLabel49.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel51
        '
        Me.XrLabel51.BackColor = System.Drawing.Color.Transparent
    End Sub

#End Region

End Class
