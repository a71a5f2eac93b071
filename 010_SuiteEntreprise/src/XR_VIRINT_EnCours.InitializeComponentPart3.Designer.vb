Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting
Imports DevExpress.Utils

Partial Class XR_VIRINT_EnCours
    Inherits DevExpress.XtraReports.UI.XtraReport

    'REMARQUE : la procédure suivante est requise par le Concepteur de rapports
    'Elle peut être modifiée à l'aide du Concepteur de rapports.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'XrLabel51
        '
        Me.XrLabel51.BorderColor = System.Drawing.Color.Black
        Me.XrLabel51.CanGrow = False
        Me.XrLabel51.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel51.ForeColor = System.Drawing.Color.Black
        Me.XrLabel51.Location = New System.Drawing.Point(50, 28)
        Me.XrLabel51.Name = "XrLabel51"
        Me.XrLabel51.Size = New System.Drawing.Size(92, 13)
        Me.XrLabel51.StylePriority.UseBackColor = False
        Me.XrLabel51.Text = "Montant"
        Me.XrLabel51.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel52
        '
        Me.XrLabel52.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel52.BorderColor = System.Drawing.Color.Black
        Me.XrLabel52.CanGrow = False
        Me.XrLabel52.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel52.ForeColor = System.Drawing.Color.Black
        Me.XrLabel52.Location = New System.Drawing.Point(458, 42)
        Me.XrLabel52.Name = "XrLabel52"
        Me.XrLabel52.Size = New System.Drawing.Size(208, 13)
        Me.XrLabel52.StylePriority.UseBackColor = False
        Me.XrLabel52.Text = "Référence"
        Me.XrLabel52.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel54
        '
        Me.XrLabel54.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel54.BorderColor = System.Drawing.Color.Black
        Me.XrLabel54.CanGrow = False
        Me.XrLabel54.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel54.ForeColor = System.Drawing.Color.Black
        Me.XrLabel54.Location = New System.Drawing.Point(317, 28)
        Me.XrLabel54.Name = "XrLabel54"
        Me.XrLabel54.Size = New System.Drawing.Size(142, 12)
        Me.XrLabel54.StylePriority.UseBackColor = False
        Me.XrLabel54.Text = "Raison sociale"
        Me.XrLabel54.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel55
        '
        Me.XrLabel55.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel55.BorderColor = System.Drawing.Color.Black
        Me.XrLabel55.CanGrow = False
        Me.XrLabel55.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel55.ForeColor = System.Drawing.Color.Black
        Me.XrLabel55.Location = New System.Drawing.Point(175, 28)
        Me.XrLabel55.Name = "XrLabel55"
        Me.XrLabel55.Size = New System.Drawing.Size(142, 13)
        Me.XrLabel55.StylePriority.UseBackColor = False
        Me.XrLabel55.Text = "Code Beneficiaire"
        Me.XrLabel55.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'SousDetailReportTousSelectionBeneficiaireSelectionGroupe
        '
        Me.SousDetailReportTousSelectionBeneficiaireSelectionGroupe.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.SousDetailTousSelectionBeneficiaireSelectionGroupe, Me.DetailReportSousTotal3, Me.DetailReportTraitFinDetail3})
        Me.SousDetailReportTousSelectionBeneficiaireSelectionGroupe.Level = 0
        Me.SousDetailReportTousSelectionBeneficiaireSelectionGroupe.Name = "SousDetailReportTousSelectionBeneficiaireSelectionGroupe"
        '
        'SousDetailTousSelectionBeneficiaireSelectionGroupe
        '
        Me.SousDetailTousSelectionBeneficiaireSelectionGroupe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblVIR_EXECUTION_3, Me.lblVIR_IBAN2_3, Me.lblVIR_DEVISE_3, Me.lblVIR_REF_OPE_3, Me.lblVIR_BQE_CODEPAYS_3, Me.lblVIR_BQE_NOM_3, Me.lblVIR_RS_3, Me.lblBENEF_CODE_3, Me.lblRouge3, Me.lblVIR_MONTANT2_Black3})
        Me.SousDetailTousSelectionBeneficiaireSelectionGroupe.Height = 39
        Me.SousDetailTousSelectionBeneficiaireSelectionGroupe.Name = "SousDetailTousSelectionBeneficiaireSelectionGroupe"
        Me.SousDetailTousSelectionBeneficiaireSelectionGroupe.Visible = False
        '
        'lblVIR_IBAN2_3
        '
        Me.lblVIR_IBAN2_3.BackColor = System.Drawing.Color.Transparent
        Me.lblVIR_IBAN2_3.BorderColor = System.Drawing.Color.Black
        Me.lblVIR_IBAN2_3.CanGrow = False
        Me.lblVIR_IBAN2_3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblVIR_IBAN2_3.ForeColor = System.Drawing.Color.Black
        Me.lblVIR_IBAN2_3.Location = New System.Drawing.Point(459, 0)
        Me.lblVIR_IBAN2_3.Name = "lblVIR_IBAN2_3"
        Me.lblVIR_IBAN2_3.Size = New System.Drawing.Size(206, 13)
        Me.lblVIR_IBAN2_3.StylePriority.UseBackColor = False
        Me.lblVIR_IBAN2_3.Text = "VIR_IBAN2"
        Me.lblVIR_IBAN2_3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblVIR_DEVISE_3
        '
        Me.lblVIR_DEVISE_3.BackColor = System.Drawing.Color.Transparent
        Me.lblVIR_DEVISE_3.BorderColor = System.Drawing.Color.Black
        Me.lblVIR_DEVISE_3.CanGrow = False
        Me.lblVIR_DEVISE_3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblVIR_DEVISE_3.ForeColor = System.Drawing.Color.Black
        Me.lblVIR_DEVISE_3.Location = New System.Drawing.Point(142, 0)
        Me.lblVIR_DEVISE_3.Name = "lblVIR_DEVISE_3"
        Me.lblVIR_DEVISE_3.Size = New System.Drawing.Size(33, 13)
        Me.lblVIR_DEVISE_3.StylePriority.UseBackColor = False
        Me.lblVIR_DEVISE_3.Text = "VIR_DEVISE"
        Me.lblVIR_DEVISE_3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblVIR_REF_OPE_3
        '
        Me.lblVIR_REF_OPE_3.BackColor = System.Drawing.Color.Transparent
        Me.lblVIR_REF_OPE_3.BorderColor = System.Drawing.Color.Black
        Me.lblVIR_REF_OPE_3.CanGrow = False
        Me.lblVIR_REF_OPE_3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblVIR_REF_OPE_3.ForeColor = System.Drawing.Color.Black
        Me.lblVIR_REF_OPE_3.Location = New System.Drawing.Point(458, 13)
        Me.lblVIR_REF_OPE_3.Name = "lblVIR_REF_OPE_3"
        Me.lblVIR_REF_OPE_3.Size = New System.Drawing.Size(208, 13)
        Me.lblVIR_REF_OPE_3.StylePriority.UseBackColor = False
        Me.lblVIR_REF_OPE_3.Text = "VIR_REF_OPE"
        Me.lblVIR_REF_OPE_3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblVIR_BQE_CODEPAYS_3
        '
        Me.lblVIR_BQE_CODEPAYS_3.BackColor = System.Drawing.Color.Transparent
        Me.lblVIR_BQE_CODEPAYS_3.BorderColor = System.Drawing.Color.Black
        Me.lblVIR_BQE_CODEPAYS_3.CanGrow = False
        Me.lblVIR_BQE_CODEPAYS_3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblVIR_BQE_CODEPAYS_3.ForeColor = System.Drawing.Color.Black
        Me.lblVIR_BQE_CODEPAYS_3.Location = New System.Drawing.Point(408, 13)
        Me.lblVIR_BQE_CODEPAYS_3.Name = "lblVIR_BQE_CODEPAYS_3"
        Me.lblVIR_BQE_CODEPAYS_3.Size = New System.Drawing.Size(50, 13)
        Me.lblVIR_BQE_CODEPAYS_3.StylePriority.UseBackColor = False
        Me.lblVIR_BQE_CODEPAYS_3.Text = "VIR_BQE_CODEPAYS"
        Me.lblVIR_BQE_CODEPAYS_3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblVIR_BQE_NOM_3
        '
        Me.lblVIR_BQE_NOM_3.BackColor = System.Drawing.Color.Transparent
        Me.lblVIR_BQE_NOM_3.BorderColor = System.Drawing.Color.Black
        Me.lblVIR_BQE_NOM_3.CanGrow = False
        Me.lblVIR_BQE_NOM_3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblVIR_BQE_NOM_3.ForeColor = System.Drawing.Color.Black
        Me.lblVIR_BQE_NOM_3.Location = New System.Drawing.Point(175, 13)
        Me.lblVIR_BQE_NOM_3.Name = "lblVIR_BQE_NOM_3"
        Me.lblVIR_BQE_NOM_3.Size = New System.Drawing.Size(233, 13)
        Me.lblVIR_BQE_NOM_3.StylePriority.UseBackColor = False
        Me.lblVIR_BQE_NOM_3.Text = "VIR_BQE_NOM"
        Me.lblVIR_BQE_NOM_3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblVIR_RS_3
        '
        Me.lblVIR_RS_3.BackColor = System.Drawing.Color.Transparent
        Me.lblVIR_RS_3.BorderColor = System.Drawing.Color.Black
        Me.lblVIR_RS_3.CanGrow = False
        Me.lblVIR_RS_3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblVIR_RS_3.ForeColor = System.Drawing.Color.Black
        Me.lblVIR_RS_3.Location = New System.Drawing.Point(317, 0)
        Me.lblVIR_RS_3.Name = "lblVIR_RS_3"
        Me.lblVIR_RS_3.Size = New System.Drawing.Size(142, 13)
        Me.lblVIR_RS_3.StylePriority.UseBackColor = False
        Me.lblVIR_RS_3.Text = "VIR_RS"
        Me.lblVIR_RS_3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBENEF_CODE_3
        '
        Me.lblBENEF_CODE_3.BackColor = System.Drawing.Color.Transparent
        Me.lblBENEF_CODE_3.BorderColor = System.Drawing.Color.Black
        Me.lblBENEF_CODE_3.CanGrow = False
        Me.lblBENEF_CODE_3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBENEF_CODE_3.ForeColor = System.Drawing.Color.Black
        Me.lblBENEF_CODE_3.Location = New System.Drawing.Point(175, 0)
        Me.lblBENEF_CODE_3.Name = "lblBENEF_CODE_3"
        Me.lblBENEF_CODE_3.Size = New System.Drawing.Size(142, 13)
        Me.lblBENEF_CODE_3.StylePriority.UseBackColor = False
        Me.lblBENEF_CODE_3.Text = "BENEF_CODE"
        Me.lblBENEF_CODE_3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblRouge3
        '
        Me.lblRouge3.BackColor = System.Drawing.Color.Transparent
        Me.lblRouge3.BorderColor = System.Drawing.Color.Black
        Me.lblRouge3.CanGrow = False
        Me.lblRouge3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblRouge3.ForeColor = System.Drawing.Color.Red
        Me.lblRouge3.Location = New System.Drawing.Point(2, 26)
        Me.lblRouge3.Name = "lblRouge3"
        Me.lblRouge3.Size = New System.Drawing.Size(663, 13)
        Me.lblRouge3.StylePriority.UseBackColor = False
        Me.lblRouge3.StylePriority.UseTextAlignment = False
        Me.lblRouge3.Text = "* Montant équivalent exprimé dans la devise du compte à débiter."
        Me.lblRouge3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblVIR_MONTANT2_Black3
        '
        Me.lblVIR_MONTANT2_Black3.BackColor = System.Drawing.Color.Transparent
        Me.lblVIR_MONTANT2_Black3.BorderColor = System.Drawing.Color.Black
        Me.lblVIR_MONTANT2_Black3.CanGrow = False
        Me.lblVIR_MONTANT2_Black3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblVIR_MONTANT2_Black3.ForeColor = System.Drawing.Color.Black
        Me.lblVIR_MONTANT2_Black3.Location = New System.Drawing.Point(50, 0)
        Me.lblVIR_MONTANT2_Black3.Name = "lblVIR_MONTANT2_Black3"
        Me.lblVIR_MONTANT2_Black3.Size = New System.Drawing.Size(92, 13)
        Me.lblVIR_MONTANT2_Black3.StylePriority.UseBackColor = False
        Me.lblVIR_MONTANT2_Black3.Text = "VIR_MONTANT2"
        Me.lblVIR_MONTANT2_Black3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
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
        Me.lblSousTotal3.Location = New System.Drawing.Point(2, 0)
        Me.lblSousTotal3.Name = "lblSousTotal3"
        Me.lblSousTotal3.Size = New System.Drawing.Size(663, 13)
        Me.lblSousTotal3.StylePriority.UseBackColor = False
        Me.lblSousTotal3.StylePriority.UseFont = False
        Me.lblSousTotal3.StylePriority.UseTextAlignment = False
        Me.lblSousTotal3.Text = "SousTotal"
        Me.lblSousTotal3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'DetailReportTraitFinDetail3
        '
        Me.DetailReportTraitFinDetail3.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailTraitFinDetail3})
        Me.DetailReportTraitFinDetail3.Level = 1
        Me.DetailReportTraitFinDetail3.Name = "DetailReportTraitFinDetail3"
        '
        'DetailTraitFinDetail3
        '
        Me.DetailTraitFinDetail3.Height = 23
        Me.DetailTraitFinDetail3.Name = "DetailTraitFinDetail3"
        Me.DetailTraitFinDetail3.Visible = False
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
        Me.DetailSelectionBeneficiaireSelectionGroupe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTitre4, Me.XrLabel56, Me.XrLabel57, Me.XrLabel58, Me.XrLabel59, Me.XrLabel60, Me.XrLabel61, Me.XrLabel62})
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
        'XrLabel56
        '
        Me.XrLabel56.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel56.BorderColor = System.Drawing.Color.Black
        Me.XrLabel56.CanGrow = False
        Me.XrLabel56.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel56.ForeColor = System.Drawing.Color.Black
        Me.XrLabel56.Location = New System.Drawing.Point(250, 28)
        Me.XrLabel56.Name = "XrLabel56"
        Me.XrLabel56.Size = New System.Drawing.Size(283, 13)
        Me.XrLabel56.StylePriority.UseBackColor = False
        Me.XrLabel56.Text = "IBAN / BBAN"
        Me.XrLabel56.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel57
        '
        Me.XrLabel57.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel57.BorderColor = System.Drawing.Color.Black
        Me.XrLabel57.CanGrow = False
        Me.XrLabel57.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel57.ForeColor = System.Drawing.Color.Black
        Me.XrLabel57.Location = New System.Drawing.Point(367, 42)
        Me.XrLabel57.Name = "XrLabel57"
        Me.XrLabel57.Size = New System.Drawing.Size(50, 13)
        Me.XrLabel57.StylePriority.UseBackColor = False
        Me.XrLabel57.Text = "Code pays"
        Me.XrLabel57.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel58
        '
        Me.XrLabel58.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel58.BorderColor = System.Drawing.Color.Black
        Me.XrLabel58.CanGrow = False
        Me.XrLabel58.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel58.ForeColor = System.Drawing.Color.Black
        Me.XrLabel58.Location = New System.Drawing.Point(208, 28)
        Me.XrLabel58.Name = "XrLabel58"
        Me.XrLabel58.Size = New System.Drawing.Size(33, 13)
        Me.XrLabel58.StylePriority.UseBackColor = False
        Me.XrLabel58.Text = "Devise"
        Me.XrLabel58.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel59
        '
        Me.XrLabel59.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel59.BorderColor = System.Drawing.Color.Black
        Me.XrLabel59.CanGrow = False
        Me.XrLabel59.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel59.ForeColor = System.Drawing.Color.Black
        Me.XrLabel59.Location = New System.Drawing.Point(2, 28)
        Me.XrLabel59.Name = "XrLabel59"
        Me.XrLabel59.Size = New System.Drawing.Size(48, 13)
        Me.XrLabel59.StylePriority.UseBackColor = False
        Me.XrLabel59.Text = "Exécution"
        Me.XrLabel59.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel60
        '
        Me.XrLabel60.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel60.BorderColor = System.Drawing.Color.Black
        Me.XrLabel60.CanGrow = False
        Me.XrLabel60.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel60.ForeColor = System.Drawing.Color.Black
        Me.XrLabel60.Location = New System.Drawing.Point(208, 42)
        Me.XrLabel60.Name = "XrLabel60"
        Me.XrLabel60.Size = New System.Drawing.Size(158, 13)
        Me.XrLabel60.StylePriority.UseBackColor = False
        Me.XrLabel60.Text = "Banque"
        Me.XrLabel60.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel61
        '
        Me.XrLabel61.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel61.BorderColor = System.Drawing.Color.Black
        Me.XrLabel61.CanGrow = False
        Me.XrLabel61.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel61.ForeColor = System.Drawing.Color.Black
        Me.XrLabel61.Location = New System.Drawing.Point(417, 41)
        Me.XrLabel61.Name = "XrLabel61"
        Me.XrLabel61.Size = New System.Drawing.Size(249, 13)
        Me.XrLabel61.StylePriority.UseBackColor = False
        Me.XrLabel61.Text = "Référence"
        Me.XrLabel61.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel62
        '
        Me.XrLabel62.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel62.BorderColor = System.Drawing.Color.Black
        Me.XrLabel62.CanGrow = False
        Me.XrLabel62.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel62.ForeColor = System.Drawing.Color.Black
        Me.XrLabel62.Location = New System.Drawing.Point(50, 28)
        Me.XrLabel62.Name = "XrLabel62"
        Me.XrLabel62.Size = New System.Drawing.Size(150, 13)
        Me.XrLabel62.StylePriority.UseBackColor = False
        Me.XrLabel62.Text = "Montant"
        Me.XrLabel62.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'SousDetailReportSelectionBeneficiaireSelectionGroupe
        '
        Me.SousDetailReportSelectionBeneficiaireSelectionGroupe.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.SousDetailSelectionBeneficiaireSelectionGroupe, Me.DetailReportSousTotal4, Me.DetailReportTraitFinDetail4})
        Me.SousDetailReportSelectionBeneficiaireSelectionGroupe.Level = 0
        Me.SousDetailReportSelectionBeneficiaireSelectionGroupe.Name = "SousDetailReportSelectionBeneficiaireSelectionGroupe"
        '
        'SousDetailSelectionBeneficiaireSelectionGroupe
        '
        Me.SousDetailSelectionBeneficiaireSelectionGroupe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblVIR_EXECUTION_4, Me.lblVIR_IBAN2_4, Me.lblVIR_DEVISE_4, Me.lblVIR_REF_OPE_4, Me.lblVIR_BQE_CODEPAYS_4, Me.lblVIR_BQE_NOM_4, Me.lblRouge4, Me.lblVIR_MONTANT2_Black4})
        Me.SousDetailSelectionBeneficiaireSelectionGroupe.Height = 40
        Me.SousDetailSelectionBeneficiaireSelectionGroupe.Name = "SousDetailSelectionBeneficiaireSelectionGroupe"
        Me.SousDetailSelectionBeneficiaireSelectionGroupe.Visible = False
        '
        'lblVIR_IBAN2_4
        '
        Me.lblVIR_IBAN2_4.BackColor = System.Drawing.Color.Transparent
        Me.lblVIR_IBAN2_4.BorderColor = System.Drawing.Color.Black
        Me.lblVIR_IBAN2_4.CanGrow = False
        Me.lblVIR_IBAN2_4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblVIR_IBAN2_4.ForeColor = System.Drawing.Color.Black
        Me.lblVIR_IBAN2_4.Location = New System.Drawing.Point(250, 0)
        Me.lblVIR_IBAN2_4.Name = "lblVIR_IBAN2_4"
        Me.lblVIR_IBAN2_4.Size = New System.Drawing.Size(283, 13)
        Me.lblVIR_IBAN2_4.StylePriority.UseBackColor = False
        Me.lblVIR_IBAN2_4.Text = "VIR_IBAN2"
        Me.lblVIR_IBAN2_4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblVIR_DEVISE_4
        '
        Me.lblVIR_DEVISE_4.BackColor = System.Drawing.Color.Transparent
        Me.lblVIR_DEVISE_4.BorderColor = System.Drawing.Color.Black
        Me.lblVIR_DEVISE_4.CanGrow = False
        Me.lblVIR_DEVISE_4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblVIR_DEVISE_4.ForeColor = System.Drawing.Color.Black
        Me.lblVIR_DEVISE_4.Location = New System.Drawing.Point(208, 0)
        Me.lblVIR_DEVISE_4.Name = "lblVIR_DEVISE_4"
        Me.lblVIR_DEVISE_4.Size = New System.Drawing.Size(33, 13)
        Me.lblVIR_DEVISE_4.StylePriority.UseBackColor = False
        Me.lblVIR_DEVISE_4.Text = "VIR_DEVISE"
        Me.lblVIR_DEVISE_4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblVIR_REF_OPE_4
        '
        Me.lblVIR_REF_OPE_4.BackColor = System.Drawing.Color.Transparent
        Me.lblVIR_REF_OPE_4.BorderColor = System.Drawing.Color.Black
        Me.lblVIR_REF_OPE_4.CanGrow = False
        Me.lblVIR_REF_OPE_4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblVIR_REF_OPE_4.ForeColor = System.Drawing.Color.Black
        Me.lblVIR_REF_OPE_4.Location = New System.Drawing.Point(417, 13)
        Me.lblVIR_REF_OPE_4.Name = "lblVIR_REF_OPE_4"
        Me.lblVIR_REF_OPE_4.Size = New System.Drawing.Size(249, 13)
        Me.lblVIR_REF_OPE_4.StylePriority.UseBackColor = False
        Me.lblVIR_REF_OPE_4.Text = "VIR_REF_OPE"
        Me.lblVIR_REF_OPE_4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblVIR_BQE_CODEPAYS_4
        '
        Me.lblVIR_BQE_CODEPAYS_4.BackColor = System.Drawing.Color.Transparent
        Me.lblVIR_BQE_CODEPAYS_4.BorderColor = System.Drawing.Color.Black
        Me.lblVIR_BQE_CODEPAYS_4.CanGrow = False
        Me.lblVIR_BQE_CODEPAYS_4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblVIR_BQE_CODEPAYS_4.ForeColor = System.Drawing.Color.Black
        Me.lblVIR_BQE_CODEPAYS_4.Location = New System.Drawing.Point(367, 13)
        Me.lblVIR_BQE_CODEPAYS_4.Name = "lblVIR_BQE_CODEPAYS_4"
        Me.lblVIR_BQE_CODEPAYS_4.Size = New System.Drawing.Size(50, 13)
        Me.lblVIR_BQE_CODEPAYS_4.StylePriority.UseBackColor = False
        Me.lblVIR_BQE_CODEPAYS_4.Text = "VIR_BQE_CODEPAYS"
        Me.lblVIR_BQE_CODEPAYS_4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblVIR_BQE_NOM_4
        '
        Me.lblVIR_BQE_NOM_4.BackColor = System.Drawing.Color.Transparent
        Me.lblVIR_BQE_NOM_4.BorderColor = System.Drawing.Color.Black
        Me.lblVIR_BQE_NOM_4.CanGrow = False
        Me.lblVIR_BQE_NOM_4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblVIR_BQE_NOM_4.ForeColor = System.Drawing.Color.Black
        Me.lblVIR_BQE_NOM_4.Location = New System.Drawing.Point(208, 13)
        Me.lblVIR_BQE_NOM_4.Name = "lblVIR_BQE_NOM_4"
        Me.lblVIR_BQE_NOM_4.Size = New System.Drawing.Size(158, 13)
        Me.lblVIR_BQE_NOM_4.StylePriority.UseBackColor = False
        Me.lblVIR_BQE_NOM_4.Text = "VIR_BQE_NOM"
        Me.lblVIR_BQE_NOM_4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblRouge4
        '
        Me.lblRouge4.BackColor = System.Drawing.Color.Transparent
        Me.lblRouge4.BorderColor = System.Drawing.Color.Black
        Me.lblRouge4.CanGrow = False
        Me.lblRouge4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblRouge4.ForeColor = System.Drawing.Color.Red
        Me.lblRouge4.Location = New System.Drawing.Point(2, 27)
        Me.lblRouge4.Name = "lblRouge4"
        Me.lblRouge4.Size = New System.Drawing.Size(663, 13)
        Me.lblRouge4.StylePriority.UseBackColor = False
        Me.lblRouge4.StylePriority.UseTextAlignment = False
        Me.lblRouge4.Text = "* Montant équivalent exprimé dans la devise du compte à débiter."
        Me.lblRouge4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblVIR_MONTANT2_Black4
        '
        Me.lblVIR_MONTANT2_Black4.BackColor = System.Drawing.Color.Transparent
        Me.lblVIR_MONTANT2_Black4.BorderColor = System.Drawing.Color.Black
        Me.lblVIR_MONTANT2_Black4.CanGrow = False
        Me.lblVIR_MONTANT2_Black4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblVIR_MONTANT2_Black4.ForeColor = System.Drawing.Color.Black
        Me.lblVIR_MONTANT2_Black4.Location = New System.Drawing.Point(50, 0)
        Me.lblVIR_MONTANT2_Black4.Name = "lblVIR_MONTANT2_Black4"
        Me.lblVIR_MONTANT2_Black4.Size = New System.Drawing.Size(150, 13)
        Me.lblVIR_MONTANT2_Black4.StylePriority.UseBackColor = False
        Me.lblVIR_MONTANT2_Black4.Text = "VIR_MONTANT2"
        Me.lblVIR_MONTANT2_Black4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'DetailReportSousTotal4
        '
        Me.DetailReportSousTotal4.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailSousTotal4})
        Me.DetailReportSousTotal4.Level = 0
        Me.DetailReportSousTotal4.Name = "DetailReportSousTotal4"
        '
        'DetailSousTotal4
        '
        Me.DetailSousTotal4.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblSousTotal4})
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
        Me.lblSousTotal4.Location = New System.Drawing.Point(2, 0)
        Me.lblSousTotal4.Name = "lblSousTotal4"
        Me.lblSousTotal4.Size = New System.Drawing.Size(663, 13)
        Me.lblSousTotal4.StylePriority.UseBackColor = False
        Me.lblSousTotal4.StylePriority.UseFont = False
        Me.lblSousTotal4.StylePriority.UseTextAlignment = False
        Me.lblSousTotal4.Text = "SousTotal"
        Me.lblSousTotal4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'DetailReportTraitFinDetail4
        '
        Me.DetailReportTraitFinDetail4.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailTraitFinDetail4})
        Me.DetailReportTraitFinDetail4.Level = 1
        Me.DetailReportTraitFinDetail4.Name = "DetailReportTraitFinDetail4"
        '
        'DetailTraitFinDetail4
        '
        Me.DetailTraitFinDetail4.Height = 23
        Me.DetailTraitFinDetail4.Name = "DetailTraitFinDetail4"
        Me.DetailTraitFinDetail4.Visible = False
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
        Me.GroupHeaderSelectionBeneficiaireSelectionGroupe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrControl23, Me.lblTitreHeader4, Me.XrLabel29, Me.XrLabel31, Me.XrLabel32, Me.XrLabel34, Me.XrLabel50, Me.Text36, Me.XrLabel53})
        Me.GroupHeaderSelectionBeneficiaireSelectionGroupe.Height = 65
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
        Me.XrControl23.Location = New System.Drawing.Point(0, 58)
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
        Me.XrLabel29.Size = New System.Drawing.Size(150, 13)
        Me.XrLabel29.StylePriority.UseBackColor = False
        Me.XrLabel29.Text = "Montant"
        Me.XrLabel29.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel31
        '
        Me.XrLabel31.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel31.BorderColor = System.Drawing.Color.Black
        Me.XrLabel31.CanGrow = False
        Me.XrLabel31.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel31.ForeColor = System.Drawing.Color.Black
        Me.XrLabel31.Location = New System.Drawing.Point(417, 38)
        Me.XrLabel31.Name = "XrLabel31"
        Me.XrLabel31.Size = New System.Drawing.Size(249, 13)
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
        Me.XrLabel32.Location = New System.Drawing.Point(208, 38)
        Me.XrLabel32.Name = "XrLabel32"
    End Sub

End Class
