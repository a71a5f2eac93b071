Partial Public Class XR_EtatProfil
    Inherits DevExpress.XtraReports.UI.XtraReport

    'REMARQUE : la procédure suivante est requise par le Concepteur de Rapports
    'Elle peut être modifiée à l'aide du Concepteur de Rapports.
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.DetailRestriction = New DevExpress.XtraReports.UI.DetailBand
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.lblTitre = New DevExpress.XtraReports.UI.XRLabel
        Me.XrPageInfo = New DevExpress.XtraReports.UI.XRPageInfo
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.TextBasDePage = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailReportRestriction = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailSociete = New DevExpress.XtraReports.UI.DetailBand
        Me.lblSociete = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSociete_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderRestriction = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.XrLineAccesCompte = New DevExpress.XtraReports.UI.XRLine
        Me.lblAccesCompte = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderAucuneLimitation = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.lblAucuneLimitation = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderLimitation = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.lblLimitation = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailReportCompte = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailCompte = New DevExpress.XtraReports.UI.DetailBand
        Me.lblCompte_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCompte = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderDroitEtAcces = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.lblDroitAdmin = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDroitAdmin_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDroitRisque = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDroitRisque_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTitreDroitAcces = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLineDroitAcces = New DevExpress.XtraReports.UI.XRLine
        Me.lblDroitGestionBenef = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDroitGestionBenef_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblAccesModulePortefeuille = New DevExpress.XtraReports.UI.XRLabel
        Me.lblAccesModulePortefeuille_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblAccesModuleVirements = New DevExpress.XtraReports.UI.XRLabel
        Me.lblAccesModuleVirements_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblAccesModuleVirementsEuro = New DevExpress.XtraReports.UI.XRLabel
        Me.lblAccesModuleVirementsEuro_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblAccesModuleSociete = New DevExpress.XtraReports.UI.XRLabel
        Me.lblAccesModuleSociete_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblAccesModulePrelevements = New DevExpress.XtraReports.UI.XRLabel
        Me.lblAccesModulePrelevement_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblAccesModuleSCT = New DevExpress.XtraReports.UI.XRLabel
        Me.lblAccesModuleSCT_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblAccesModuleVirementsInter = New DevExpress.XtraReports.UI.XRLabel
        Me.lblAccesModuleVirementsInter_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblAccesModuleTransmission = New DevExpress.XtraReports.UI.XRLabel
        Me.lblAccesModuleTransmission_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblAccesModuleSDD = New DevExpress.XtraReports.UI.XRLabel
        Me.lblAccesModuleSDD_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblAccesModuleReleve = New DevExpress.XtraReports.UI.XRLabel
        Me.lblAccesModuleReleve_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderCheminBDD = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.lblTitreParametrageChemin = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLineCheminAcces = New DevExpress.XtraReports.UI.XRLine
        Me.lblBDD = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBDD_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderCheminFichiersBancaires = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.lblAFB = New DevExpress.XtraReports.UI.XRLabel
        Me.lblAFB_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderCheminRemises = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.lblRemises = New DevExpress.XtraReports.UI.XRLabel
        Me.lblRemises_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailReportCertificat = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailCertificat = New DevExpress.XtraReports.UI.DetailBand
        Me.lblServeur = New DevExpress.XtraReports.UI.XRLabel
        Me.lblServeur_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderAucunCertif = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.lblAucunCertif = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderCertif = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.lblCertifServeur = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLineCertifServeur = New DevExpress.XtraReports.UI.XRLine
        Me.DetailReportCertifSignature = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailNumSerie = New DevExpress.XtraReports.UI.DetailBand
        Me.GroupHeaderCertifSignature = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.lblCertificatSign = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCertificatSign_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderTypeSign = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.lblTypeCertifSign = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTypeCertifSign_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderDetailSign = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.lblCommonNameSign = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCommonNameSign_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSNCertifSign = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSNCertifSign_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblAcRootSign = New DevExpress.XtraReports.UI.XRLabel
        Me.lblAcRootSign_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDatePeremptionSign = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDatePeremptionSign_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailReportCertifEncryption = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.GroupHeaderCertifEncryption = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.lblCertificatEncr = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCertificatEncr_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderTypeEncr = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.lblTypeCertifEncr = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTypeCertifEncr_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderDetailEncr = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.lblSNCertifEncr = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSNCertifEncr_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCommonNameEncr_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCommonNameEncr = New DevExpress.XtraReports.UI.XRLabel
        Me.lblAcRootEncr = New DevExpress.XtraReports.UI.XRLabel
        Me.lblAcRootEncr_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDatePeremptionEncr = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDatePeremptionEncr_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailReportCertifAuthentification = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Detail1 = New DevExpress.XtraReports.UI.DetailBand
        Me.GroupHeaderCertifAuthentification = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.lblCertificatAuth = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCertificatAuth_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderDetailAuth = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.lblCommonNameAuth = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSNCertifAuth = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSNCertifAuth_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCommonNameAuth_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblAcRootAuth = New DevExpress.XtraReports.UI.XRLabel
        Me.lblAcRootAuth_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDatePeremptionAuth = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDatePeremptionAuth_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderTypeAuth = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.lblTypeCertifAuth = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTypeCertifAuth_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblAccesModuleSDD_B2B_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblAccesModuleSMR_Value = New DevExpress.XtraReports.UI.XRLabel
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'DetailRestriction
        '
        Me.DetailRestriction.Height = 0
        Me.DetailRestriction.Name = "DetailRestriction"
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTitre, Me.XrPageInfo, Me.lblDate})
        Me.PageHeader.Height = 88
        Me.PageHeader.Name = "PageHeader"
        '
        'lblTitre
        '
        Me.lblTitre.BackColor = System.Drawing.Color.LightGray
        Me.lblTitre.BorderColor = System.Drawing.Color.Black
        Me.lblTitre.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.lblTitre.CanGrow = False
        Me.lblTitre.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitre.ForeColor = System.Drawing.Color.Black
        Me.lblTitre.Location = New System.Drawing.Point(0, 25)
        Me.lblTitre.Name = "lblTitre"
        Me.lblTitre.Size = New System.Drawing.Size(667, 25)
        Me.lblTitre.StylePriority.UseBackColor = False
        Me.lblTitre.StylePriority.UseBorders = False
        Me.lblTitre.StylePriority.UseTextAlignment = False
        Me.lblTitre.Text = "Etat du profil "
        Me.lblTitre.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrPageInfo
        '
        Me.XrPageInfo.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.XrPageInfo.Format = "Page {0} / {1}"
        Me.XrPageInfo.Location = New System.Drawing.Point(333, 0)
        Me.XrPageInfo.Name = "XrPageInfo"
        Me.XrPageInfo.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrPageInfo.Size = New System.Drawing.Size(333, 17)
        Me.XrPageInfo.StylePriority.UseFont = False
        Me.XrPageInfo.StylePriority.UseTextAlignment = False
        Me.XrPageInfo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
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
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.TextBasDePage})
        Me.PageFooter.Height = 27
        Me.PageFooter.Name = "PageFooter"
        '
        'TextBasDePage
        '
        Me.TextBasDePage.BackColor = System.Drawing.Color.Transparent
        Me.TextBasDePage.BorderColor = System.Drawing.Color.Black
        Me.TextBasDePage.CanGrow = False
        Me.TextBasDePage.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.TextBasDePage.ForeColor = System.Drawing.Color.Black
        Me.TextBasDePage.Location = New System.Drawing.Point(0, 8)
        Me.TextBasDePage.Name = "TextBasDePage"
        Me.TextBasDePage.Size = New System.Drawing.Size(667, 10)
        Me.TextBasDePage.StylePriority.UseBackColor = False
        Me.TextBasDePage.Text = "TURBO Suite Entreprise v2"
        Me.TextBasDePage.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'DetailReportRestriction
        '
        Me.DetailReportRestriction.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailSociete, Me.GroupHeaderRestriction, Me.GroupHeaderAucuneLimitation, Me.GroupHeaderLimitation, Me.DetailReportCompte})
        Me.DetailReportRestriction.Level = 0
        Me.DetailReportRestriction.Name = "DetailReportRestriction"
        '
        'DetailSociete
        '
        Me.DetailSociete.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblSociete, Me.lblSociete_Value})
        Me.DetailSociete.Height = 25
        Me.DetailSociete.Name = "DetailSociete"
        '
        'lblSociete
        '
        Me.lblSociete.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblSociete.Location = New System.Drawing.Point(33, 8)
        Me.lblSociete.Name = "lblSociete"
        Me.lblSociete.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblSociete.Size = New System.Drawing.Size(67, 17)
        Me.lblSociete.StylePriority.UseFont = False
        Me.lblSociete.StylePriority.UseTextAlignment = False
        Me.lblSociete.Text = "- Société :"
        Me.lblSociete.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSociete_Value
        '
        Me.lblSociete_Value.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblSociete_Value.Location = New System.Drawing.Point(108, 8)
        Me.lblSociete_Value.Name = "lblSociete_Value"
        Me.lblSociete_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblSociete_Value.Size = New System.Drawing.Size(550, 17)
        Me.lblSociete_Value.StylePriority.UseFont = False
        Me.lblSociete_Value.StylePriority.UseTextAlignment = False
        Me.lblSociete_Value.Text = "SOCIETE"
        Me.lblSociete_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderRestriction
        '
        Me.GroupHeaderRestriction.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLineAccesCompte, Me.lblAccesCompte})
        Me.GroupHeaderRestriction.Height = 23
        Me.GroupHeaderRestriction.Level = 2
        Me.GroupHeaderRestriction.Name = "GroupHeaderRestriction"
        '
        'XrLineAccesCompte
        '
        Me.XrLineAccesCompte.BorderColor = System.Drawing.Color.LightGray
        Me.XrLineAccesCompte.ForeColor = System.Drawing.Color.LightGray
        Me.XrLineAccesCompte.Location = New System.Drawing.Point(200, 0)
        Me.XrLineAccesCompte.Name = "XrLineAccesCompte"
        Me.XrLineAccesCompte.Size = New System.Drawing.Size(467, 17)
        Me.XrLineAccesCompte.StylePriority.UseBorderColor = False
        Me.XrLineAccesCompte.StylePriority.UseForeColor = False
        '
        'lblAccesCompte
        '
        Me.lblAccesCompte.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblAccesCompte.Location = New System.Drawing.Point(8, 0)
        Me.lblAccesCompte.Name = "lblAccesCompte"
        Me.lblAccesCompte.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblAccesCompte.Size = New System.Drawing.Size(192, 17)
        Me.lblAccesCompte.StylePriority.UseFont = False
        Me.lblAccesCompte.StylePriority.UseTextAlignment = False
        Me.lblAccesCompte.Text = "Limitation d'accès aux comptes"
        Me.lblAccesCompte.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderAucuneLimitation
        '
        Me.GroupHeaderAucuneLimitation.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblAucuneLimitation})
        Me.GroupHeaderAucuneLimitation.Height = 17
        Me.GroupHeaderAucuneLimitation.Level = 1
        Me.GroupHeaderAucuneLimitation.Name = "GroupHeaderAucuneLimitation"
        '
        'lblAucuneLimitation
        '
        Me.lblAucuneLimitation.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblAucuneLimitation.Location = New System.Drawing.Point(8, 0)
        Me.lblAucuneLimitation.Name = "lblAucuneLimitation"
        Me.lblAucuneLimitation.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblAucuneLimitation.Size = New System.Drawing.Size(125, 17)
        Me.lblAucuneLimitation.StylePriority.UseFont = False
        Me.lblAucuneLimitation.StylePriority.UseTextAlignment = False
        Me.lblAucuneLimitation.Text = "Aucune limitation"
        Me.lblAucuneLimitation.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderLimitation
        '
        Me.GroupHeaderLimitation.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblLimitation})
        Me.GroupHeaderLimitation.Height = 17
        Me.GroupHeaderLimitation.Name = "GroupHeaderLimitation"
        '
        'lblLimitation
        '
        Me.lblLimitation.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblLimitation.Location = New System.Drawing.Point(8, 0)
        Me.lblLimitation.Name = "lblLimitation"
        Me.lblLimitation.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblLimitation.Size = New System.Drawing.Size(200, 17)
        Me.lblLimitation.StylePriority.UseFont = False
        Me.lblLimitation.StylePriority.UseTextAlignment = False
        Me.lblLimitation.Text = "Limitation au comptes suivants :"
        Me.lblLimitation.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'DetailReportCompte
        '
        Me.DetailReportCompte.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailCompte})
        Me.DetailReportCompte.Level = 0
        Me.DetailReportCompte.Name = "DetailReportCompte"
        '
        'DetailCompte
        '
        Me.DetailCompte.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblCompte_Value, Me.lblCompte})
        Me.DetailCompte.Height = 17
        Me.DetailCompte.Name = "DetailCompte"
        '
        'lblCompte_Value
        '
        Me.lblCompte_Value.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblCompte_Value.Location = New System.Drawing.Point(133, 0)
        Me.lblCompte_Value.Name = "lblCompte_Value"
        Me.lblCompte_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblCompte_Value.Size = New System.Drawing.Size(525, 17)
        Me.lblCompte_Value.StylePriority.UseFont = False
        Me.lblCompte_Value.StylePriority.UseTextAlignment = False
        Me.lblCompte_Value.Text = "COMPTE"
        Me.lblCompte_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCompte
        '
        Me.lblCompte.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblCompte.Location = New System.Drawing.Point(50, 0)
        Me.lblCompte.Name = "lblCompte"
        Me.lblCompte.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblCompte.Size = New System.Drawing.Size(75, 17)
        Me.lblCompte.StylePriority.UseFont = False
        Me.lblCompte.StylePriority.UseTextAlignment = False
        Me.lblCompte.Text = "- Compte :"
        Me.lblCompte.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderDroitEtAcces
        '
        Me.GroupHeaderDroitEtAcces.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDroitAdmin, Me.lblDroitAdmin_Value, Me.lblDroitRisque, Me.lblDroitRisque_Value, Me.lblTitreDroitAcces, Me.XrLineDroitAcces, Me.lblDroitGestionBenef, Me.lblDroitGestionBenef_Value, Me.lblAccesModulePortefeuille, Me.lblAccesModulePortefeuille_Value, Me.lblAccesModuleVirements, Me.lblAccesModuleVirements_Value, Me.lblAccesModuleVirementsEuro, Me.lblAccesModuleVirementsEuro_Value, Me.lblAccesModuleSociete, Me.lblAccesModuleSociete_Value, Me.lblAccesModulePrelevements, Me.lblAccesModulePrelevement_Value, Me.lblAccesModuleSCT, Me.lblAccesModuleSCT_Value, Me.lblAccesModuleVirementsInter, Me.lblAccesModuleVirementsInter_Value, Me.lblAccesModuleTransmission, Me.lblAccesModuleTransmission_Value, Me.lblAccesModuleSDD, Me.lblAccesModuleSDD_Value, Me.lblAccesModuleReleve, Me.lblAccesModuleReleve_Value, Me.XrLabel1, Me.lblAccesModuleSDD_B2B_Value, Me.XrLabel3, Me.lblAccesModuleSMR_Value})
        Me.GroupHeaderDroitEtAcces.Height = 282
        Me.GroupHeaderDroitEtAcces.Level = 3
        Me.GroupHeaderDroitEtAcces.Name = "GroupHeaderDroitEtAcces"
        '
        'lblDroitAdmin
        '
        Me.lblDroitAdmin.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblDroitAdmin.Location = New System.Drawing.Point(8, 25)
        Me.lblDroitAdmin.Name = "lblDroitAdmin"
        Me.lblDroitAdmin.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDroitAdmin.Size = New System.Drawing.Size(142, 17)
        Me.lblDroitAdmin.StylePriority.UseFont = False
        Me.lblDroitAdmin.StylePriority.UseTextAlignment = False
        Me.lblDroitAdmin.Text = "Droits administrateur :"
        Me.lblDroitAdmin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDroitAdmin_Value
        '
        Me.lblDroitAdmin_Value.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblDroitAdmin_Value.Location = New System.Drawing.Point(325, 25)
        Me.lblDroitAdmin_Value.Name = "lblDroitAdmin_Value"
        Me.lblDroitAdmin_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDroitAdmin_Value.Size = New System.Drawing.Size(33, 17)
        Me.lblDroitAdmin_Value.StylePriority.UseFont = False
        Me.lblDroitAdmin_Value.StylePriority.UseTextAlignment = False
        Me.lblDroitAdmin_Value.Text = "Oui"
        Me.lblDroitAdmin_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDroitRisque
        '
        Me.lblDroitRisque.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblDroitRisque.Location = New System.Drawing.Point(8, 42)
        Me.lblDroitRisque.Name = "lblDroitRisque"
        Me.lblDroitRisque.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDroitRisque.Size = New System.Drawing.Size(192, 17)
        Me.lblDroitRisque.StylePriority.UseFont = False
        Me.lblDroitRisque.StylePriority.UseTextAlignment = False
        Me.lblDroitRisque.Text = "Droits gestionnaire de risque :"
        Me.lblDroitRisque.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDroitRisque_Value
        '
        Me.lblDroitRisque_Value.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblDroitRisque_Value.Location = New System.Drawing.Point(325, 42)
        Me.lblDroitRisque_Value.Name = "lblDroitRisque_Value"
        Me.lblDroitRisque_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDroitRisque_Value.Size = New System.Drawing.Size(33, 17)
        Me.lblDroitRisque_Value.StylePriority.UseFont = False
        Me.lblDroitRisque_Value.StylePriority.UseTextAlignment = False
        Me.lblDroitRisque_Value.Text = "Oui"
        Me.lblDroitRisque_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblTitreDroitAcces
        '
        Me.lblTitreDroitAcces.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblTitreDroitAcces.Location = New System.Drawing.Point(8, 0)
        Me.lblTitreDroitAcces.Name = "lblTitreDroitAcces"
        Me.lblTitreDroitAcces.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblTitreDroitAcces.Size = New System.Drawing.Size(92, 17)
        Me.lblTitreDroitAcces.StylePriority.UseFont = False
        Me.lblTitreDroitAcces.StylePriority.UseTextAlignment = False
        Me.lblTitreDroitAcces.Text = "Droit et accès"
        Me.lblTitreDroitAcces.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLineDroitAcces
        '
        Me.XrLineDroitAcces.BorderColor = System.Drawing.Color.LightGray
        Me.XrLineDroitAcces.ForeColor = System.Drawing.Color.LightGray
        Me.XrLineDroitAcces.Location = New System.Drawing.Point(100, 0)
        Me.XrLineDroitAcces.Name = "XrLineDroitAcces"
        Me.XrLineDroitAcces.Size = New System.Drawing.Size(567, 17)
        Me.XrLineDroitAcces.StylePriority.UseBorderColor = False
        Me.XrLineDroitAcces.StylePriority.UseForeColor = False
        '
        'lblDroitGestionBenef
        '
        Me.lblDroitGestionBenef.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblDroitGestionBenef.Location = New System.Drawing.Point(8, 59)
        Me.lblDroitGestionBenef.Name = "lblDroitGestionBenef"
        Me.lblDroitGestionBenef.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDroitGestionBenef.Size = New System.Drawing.Size(308, 17)
        Me.lblDroitGestionBenef.StylePriority.UseFont = False
        Me.lblDroitGestionBenef.StylePriority.UseTextAlignment = False
        Me.lblDroitGestionBenef.Text = "Droits gestion Bénéficiaires/Destinataires/Clients :"
        Me.lblDroitGestionBenef.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDroitGestionBenef_Value
        '
        Me.lblDroitGestionBenef_Value.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblDroitGestionBenef_Value.Location = New System.Drawing.Point(325, 59)
        Me.lblDroitGestionBenef_Value.Name = "lblDroitGestionBenef_Value"
        Me.lblDroitGestionBenef_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDroitGestionBenef_Value.Size = New System.Drawing.Size(33, 17)
        Me.lblDroitGestionBenef_Value.StylePriority.UseFont = False
        Me.lblDroitGestionBenef_Value.StylePriority.UseTextAlignment = False
        Me.lblDroitGestionBenef_Value.Text = "Oui"
        Me.lblDroitGestionBenef_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblAccesModulePortefeuille
        '
        Me.lblAccesModulePortefeuille.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblAccesModulePortefeuille.Location = New System.Drawing.Point(8, 76)
        Me.lblAccesModulePortefeuille.Name = "lblAccesModulePortefeuille"
        Me.lblAccesModulePortefeuille.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblAccesModulePortefeuille.Size = New System.Drawing.Size(167, 17)
        Me.lblAccesModulePortefeuille.StylePriority.UseFont = False
        Me.lblAccesModulePortefeuille.StylePriority.UseTextAlignment = False
        Me.lblAccesModulePortefeuille.Text = "Accès module portefeuille :"
        Me.lblAccesModulePortefeuille.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblAccesModulePortefeuille_Value
        '
        Me.lblAccesModulePortefeuille_Value.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblAccesModulePortefeuille_Value.Location = New System.Drawing.Point(325, 76)
        Me.lblAccesModulePortefeuille_Value.Name = "lblAccesModulePortefeuille_Value"
        Me.lblAccesModulePortefeuille_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblAccesModulePortefeuille_Value.Size = New System.Drawing.Size(33, 17)
        Me.lblAccesModulePortefeuille_Value.StylePriority.UseFont = False
        Me.lblAccesModulePortefeuille_Value.StylePriority.UseTextAlignment = False
        Me.lblAccesModulePortefeuille_Value.Text = "Oui"
        Me.lblAccesModulePortefeuille_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblAccesModuleVirements
        '
        Me.lblAccesModuleVirements.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblAccesModuleVirements.Location = New System.Drawing.Point(8, 93)
        Me.lblAccesModuleVirements.Name = "lblAccesModuleVirements"
        Me.lblAccesModuleVirements.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblAccesModuleVirements.Size = New System.Drawing.Size(167, 17)
        Me.lblAccesModuleVirements.StylePriority.UseFont = False
        Me.lblAccesModuleVirements.StylePriority.UseTextAlignment = False
        Me.lblAccesModuleVirements.Text = "Accès module virements :"
        Me.lblAccesModuleVirements.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblAccesModuleVirements_Value
        '
        Me.lblAccesModuleVirements_Value.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblAccesModuleVirements_Value.Location = New System.Drawing.Point(325, 93)
        Me.lblAccesModuleVirements_Value.Name = "lblAccesModuleVirements_Value"
        Me.lblAccesModuleVirements_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblAccesModuleVirements_Value.Size = New System.Drawing.Size(33, 17)
        Me.lblAccesModuleVirements_Value.StylePriority.UseFont = False
        Me.lblAccesModuleVirements_Value.StylePriority.UseTextAlignment = False
        Me.lblAccesModuleVirements_Value.Text = "Oui"
        Me.lblAccesModuleVirements_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblAccesModuleVirementsEuro
        '
        Me.lblAccesModuleVirementsEuro.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblAccesModuleVirementsEuro.Location = New System.Drawing.Point(8, 110)
        Me.lblAccesModuleVirementsEuro.Name = "lblAccesModuleVirementsEuro"
        Me.lblAccesModuleVirementsEuro.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblAccesModuleVirementsEuro.Size = New System.Drawing.Size(233, 17)
        Me.lblAccesModuleVirementsEuro.StylePriority.UseFont = False
        Me.lblAccesModuleVirementsEuro.StylePriority.UseTextAlignment = False
        Me.lblAccesModuleVirementsEuro.Text = "Accès module virements européens :"
        Me.lblAccesModuleVirementsEuro.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblAccesModuleVirementsEuro_Value
        '
        Me.lblAccesModuleVirementsEuro_Value.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblAccesModuleVirementsEuro_Value.Location = New System.Drawing.Point(325, 110)
        Me.lblAccesModuleVirementsEuro_Value.Name = "lblAccesModuleVirementsEuro_Value"
        Me.lblAccesModuleVirementsEuro_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblAccesModuleVirementsEuro_Value.Size = New System.Drawing.Size(33, 17)
        Me.lblAccesModuleVirementsEuro_Value.StylePriority.UseFont = False
        Me.lblAccesModuleVirementsEuro_Value.StylePriority.UseTextAlignment = False
        Me.lblAccesModuleVirementsEuro_Value.Text = "Oui"
        Me.lblAccesModuleVirementsEuro_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblAccesModuleSociete
        '
        Me.lblAccesModuleSociete.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblAccesModuleSociete.Location = New System.Drawing.Point(8, 127)
        Me.lblAccesModuleSociete.Name = "lblAccesModuleSociete"
        Me.lblAccesModuleSociete.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblAccesModuleSociete.Size = New System.Drawing.Size(142, 17)
        Me.lblAccesModuleSociete.StylePriority.UseFont = False
        Me.lblAccesModuleSociete.StylePriority.UseTextAlignment = False
        Me.lblAccesModuleSociete.Text = "Accès module société :"
        Me.lblAccesModuleSociete.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblAccesModuleSociete_Value
        '
        Me.lblAccesModuleSociete_Value.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblAccesModuleSociete_Value.Location = New System.Drawing.Point(325, 127)
        Me.lblAccesModuleSociete_Value.Name = "lblAccesModuleSociete_Value"
        Me.lblAccesModuleSociete_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblAccesModuleSociete_Value.Size = New System.Drawing.Size(33, 17)
        Me.lblAccesModuleSociete_Value.StylePriority.UseFont = False
        Me.lblAccesModuleSociete_Value.StylePriority.UseTextAlignment = False
        Me.lblAccesModuleSociete_Value.Text = "Oui"
        Me.lblAccesModuleSociete_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblAccesModulePrelevements
        '
        Me.lblAccesModulePrelevements.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblAccesModulePrelevements.Location = New System.Drawing.Point(8, 144)
        Me.lblAccesModulePrelevements.Name = "lblAccesModulePrelevements"
        Me.lblAccesModulePrelevements.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblAccesModulePrelevements.Size = New System.Drawing.Size(183, 17)
        Me.lblAccesModulePrelevements.StylePriority.UseFont = False
        Me.lblAccesModulePrelevements.StylePriority.UseTextAlignment = False
        Me.lblAccesModulePrelevements.Text = "Accès module prélèvements :"
        Me.lblAccesModulePrelevements.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblAccesModulePrelevement_Value
        '
        Me.lblAccesModulePrelevement_Value.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblAccesModulePrelevement_Value.Location = New System.Drawing.Point(325, 144)
        Me.lblAccesModulePrelevement_Value.Name = "lblAccesModulePrelevement_Value"
        Me.lblAccesModulePrelevement_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblAccesModulePrelevement_Value.Size = New System.Drawing.Size(33, 17)
        Me.lblAccesModulePrelevement_Value.StylePriority.UseFont = False
        Me.lblAccesModulePrelevement_Value.StylePriority.UseTextAlignment = False
        Me.lblAccesModulePrelevement_Value.Text = "Oui"
        Me.lblAccesModulePrelevement_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblAccesModuleSCT
        '
        Me.lblAccesModuleSCT.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblAccesModuleSCT.Location = New System.Drawing.Point(8, 161)
        Me.lblAccesModuleSCT.Name = "lblAccesModuleSCT"
        Me.lblAccesModuleSCT.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblAccesModuleSCT.Size = New System.Drawing.Size(217, 17)
        Me.lblAccesModuleSCT.StylePriority.UseFont = False
        Me.lblAccesModuleSCT.StylePriority.UseTextAlignment = False
        Me.lblAccesModuleSCT.Text = "Accès module Virement SEPA :"
        Me.lblAccesModuleSCT.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblAccesModuleSCT_Value
        '
        Me.lblAccesModuleSCT_Value.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblAccesModuleSCT_Value.Location = New System.Drawing.Point(325, 161)
        Me.lblAccesModuleSCT_Value.Name = "lblAccesModuleSCT_Value"
        Me.lblAccesModuleSCT_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblAccesModuleSCT_Value.Size = New System.Drawing.Size(33, 17)
        Me.lblAccesModuleSCT_Value.StylePriority.UseFont = False
        Me.lblAccesModuleSCT_Value.StylePriority.UseTextAlignment = False
        Me.lblAccesModuleSCT_Value.Text = "Oui"
        Me.lblAccesModuleSCT_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblAccesModuleVirementsInter
        '
        Me.lblAccesModuleVirementsInter.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblAccesModuleVirementsInter.Location = New System.Drawing.Point(8, 178)
        Me.lblAccesModuleVirementsInter.Name = "lblAccesModuleVirementsInter"
        Me.lblAccesModuleVirementsInter.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblAccesModuleVirementsInter.Size = New System.Drawing.Size(250, 17)
        Me.lblAccesModuleVirementsInter.StylePriority.UseFont = False
        Me.lblAccesModuleVirementsInter.StylePriority.UseTextAlignment = False
        Me.lblAccesModuleVirementsInter.Text = "Accès module virements internationaux :"
        Me.lblAccesModuleVirementsInter.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblAccesModuleVirementsInter_Value
        '
        Me.lblAccesModuleVirementsInter_Value.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblAccesModuleVirementsInter_Value.Location = New System.Drawing.Point(325, 178)
        Me.lblAccesModuleVirementsInter_Value.Name = "lblAccesModuleVirementsInter_Value"
        Me.lblAccesModuleVirementsInter_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblAccesModuleVirementsInter_Value.Size = New System.Drawing.Size(33, 17)
        Me.lblAccesModuleVirementsInter_Value.StylePriority.UseFont = False
        Me.lblAccesModuleVirementsInter_Value.StylePriority.UseTextAlignment = False
        Me.lblAccesModuleVirementsInter_Value.Text = "Oui"
        Me.lblAccesModuleVirementsInter_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblAccesModuleTransmission
        '
        Me.lblAccesModuleTransmission.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblAccesModuleTransmission.Location = New System.Drawing.Point(8, 195)
        Me.lblAccesModuleTransmission.Name = "lblAccesModuleTransmission"
        Me.lblAccesModuleTransmission.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblAccesModuleTransmission.Size = New System.Drawing.Size(183, 17)
        Me.lblAccesModuleTransmission.StylePriority.UseFont = False
        Me.lblAccesModuleTransmission.StylePriority.UseTextAlignment = False
        Me.lblAccesModuleTransmission.Text = "Accès module transmission :"
        Me.lblAccesModuleTransmission.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblAccesModuleTransmission_Value
        '
        Me.lblAccesModuleTransmission_Value.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblAccesModuleTransmission_Value.Location = New System.Drawing.Point(325, 195)
        Me.lblAccesModuleTransmission_Value.Name = "lblAccesModuleTransmission_Value"
        Me.lblAccesModuleTransmission_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblAccesModuleTransmission_Value.Size = New System.Drawing.Size(33, 17)
        Me.lblAccesModuleTransmission_Value.StylePriority.UseFont = False
        Me.lblAccesModuleTransmission_Value.StylePriority.UseTextAlignment = False
        Me.lblAccesModuleTransmission_Value.Text = "Oui"
        Me.lblAccesModuleTransmission_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblAccesModuleSDD
        '
        Me.lblAccesModuleSDD.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblAccesModuleSDD.Location = New System.Drawing.Point(8, 212)
        Me.lblAccesModuleSDD.Name = "lblAccesModuleSDD"
        Me.lblAccesModuleSDD.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblAccesModuleSDD.Size = New System.Drawing.Size(242, 17)
        Me.lblAccesModuleSDD.StylePriority.UseFont = False
        Me.lblAccesModuleSDD.StylePriority.UseTextAlignment = False
        Me.lblAccesModuleSDD.Text = "Accès module prélèvement SEPA :"
        Me.lblAccesModuleSDD.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblAccesModuleSDD_Value
        '
        Me.lblAccesModuleSDD_Value.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblAccesModuleSDD_Value.Location = New System.Drawing.Point(325, 212)
        Me.lblAccesModuleSDD_Value.Name = "lblAccesModuleSDD_Value"
        Me.lblAccesModuleSDD_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblAccesModuleSDD_Value.Size = New System.Drawing.Size(33, 17)
        Me.lblAccesModuleSDD_Value.StylePriority.UseFont = False
        Me.lblAccesModuleSDD_Value.StylePriority.UseTextAlignment = False
        Me.lblAccesModuleSDD_Value.Text = "Oui"
        Me.lblAccesModuleSDD_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblAccesModuleReleve
        '
        Me.lblAccesModuleReleve.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblAccesModuleReleve.Location = New System.Drawing.Point(8, 263)
        Me.lblAccesModuleReleve.Name = "lblAccesModuleReleve"
        Me.lblAccesModuleReleve.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblAccesModuleReleve.Size = New System.Drawing.Size(242, 17)
        Me.lblAccesModuleReleve.StylePriority.UseFont = False
        Me.lblAccesModuleReleve.StylePriority.UseTextAlignment = False
        Me.lblAccesModuleReleve.Text = "Accès module relevé - trésorerie :"
        Me.lblAccesModuleReleve.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblAccesModuleReleve_Value
        '
        Me.lblAccesModuleReleve_Value.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblAccesModuleReleve_Value.Location = New System.Drawing.Point(325, 263)
        Me.lblAccesModuleReleve_Value.Name = "lblAccesModuleReleve_Value"
        Me.lblAccesModuleReleve_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblAccesModuleReleve_Value.Size = New System.Drawing.Size(33, 17)
        Me.lblAccesModuleReleve_Value.StylePriority.UseFont = False
        Me.lblAccesModuleReleve_Value.StylePriority.UseTextAlignment = False
        Me.lblAccesModuleReleve_Value.Text = "Oui"
        Me.lblAccesModuleReleve_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderCheminBDD
        '
        Me.GroupHeaderCheminBDD.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTitreParametrageChemin, Me.XrLineCheminAcces, Me.lblBDD, Me.lblBDD_Value})
        Me.GroupHeaderCheminBDD.Height = 42
        Me.GroupHeaderCheminBDD.Level = 2
        Me.GroupHeaderCheminBDD.Name = "GroupHeaderCheminBDD"
        '
        'lblTitreParametrageChemin
        '
        Me.lblTitreParametrageChemin.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblTitreParametrageChemin.Location = New System.Drawing.Point(8, 0)
        Me.lblTitreParametrageChemin.Name = "lblTitreParametrageChemin"
        Me.lblTitreParametrageChemin.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblTitreParametrageChemin.Size = New System.Drawing.Size(100, 17)
        Me.lblTitreParametrageChemin.StylePriority.UseFont = False
        Me.lblTitreParametrageChemin.StylePriority.UseTextAlignment = False
        Me.lblTitreParametrageChemin.Text = "Chemins d'accès"
        Me.lblTitreParametrageChemin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLineCheminAcces
        '
        Me.XrLineCheminAcces.BorderColor = System.Drawing.Color.LightGray
        Me.XrLineCheminAcces.ForeColor = System.Drawing.Color.LightGray
        Me.XrLineCheminAcces.Location = New System.Drawing.Point(108, 0)
        Me.XrLineCheminAcces.Name = "XrLineCheminAcces"
        Me.XrLineCheminAcces.Size = New System.Drawing.Size(558, 17)
        Me.XrLineCheminAcces.StylePriority.UseBorderColor = False
        Me.XrLineCheminAcces.StylePriority.UseForeColor = False
        '
        'lblBDD
        '
        Me.lblBDD.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblBDD.Location = New System.Drawing.Point(8, 25)
        Me.lblBDD.Name = "lblBDD"
        Me.lblBDD.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblBDD.Size = New System.Drawing.Size(125, 17)
        Me.lblBDD.StylePriority.UseFont = False
        Me.lblBDD.StylePriority.UseTextAlignment = False
        Me.lblBDD.Text = "Bases de données :"
        Me.lblBDD.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBDD_Value
        '
        Me.lblBDD_Value.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblBDD_Value.Location = New System.Drawing.Point(242, 25)
        Me.lblBDD_Value.Multiline = True
        Me.lblBDD_Value.Name = "lblBDD_Value"
        Me.lblBDD_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblBDD_Value.Size = New System.Drawing.Size(417, 17)
        Me.lblBDD_Value.StylePriority.UseFont = False
        Me.lblBDD_Value.StylePriority.UseTextAlignment = False
        Me.lblBDD_Value.Text = "Oui"
        Me.lblBDD_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderCheminFichiersBancaires
        '
        Me.GroupHeaderCheminFichiersBancaires.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblAFB, Me.lblAFB_Value})
        Me.GroupHeaderCheminFichiersBancaires.Height = 17
        Me.GroupHeaderCheminFichiersBancaires.Level = 1
        Me.GroupHeaderCheminFichiersBancaires.Name = "GroupHeaderCheminFichiersBancaires"
        '
        'lblAFB
        '
        Me.lblAFB.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblAFB.Location = New System.Drawing.Point(8, 0)
        Me.lblAFB.Name = "lblAFB"
        Me.lblAFB.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblAFB.Size = New System.Drawing.Size(225, 17)
        Me.lblAFB.StylePriority.UseFont = False
        Me.lblAFB.StylePriority.UseTextAlignment = False
        Me.lblAFB.Text = "Réception des fichiers de données :"
        Me.lblAFB.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblAFB_Value
        '
        Me.lblAFB_Value.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblAFB_Value.Location = New System.Drawing.Point(242, 0)
        Me.lblAFB_Value.Multiline = True
        Me.lblAFB_Value.Name = "lblAFB_Value"
        Me.lblAFB_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblAFB_Value.Size = New System.Drawing.Size(417, 17)
        Me.lblAFB_Value.StylePriority.UseFont = False
        Me.lblAFB_Value.StylePriority.UseTextAlignment = False
        Me.lblAFB_Value.Text = "Oui"
        Me.lblAFB_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderCheminRemises
        '
        Me.GroupHeaderCheminRemises.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblRemises, Me.lblRemises_Value})
        Me.GroupHeaderCheminRemises.Height = 24
        Me.GroupHeaderCheminRemises.Name = "GroupHeaderCheminRemises"
        '
        'lblRemises
        '
        Me.lblRemises.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblRemises.Location = New System.Drawing.Point(8, 0)
        Me.lblRemises.Name = "lblRemises"
        Me.lblRemises.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblRemises.Size = New System.Drawing.Size(217, 17)
        Me.lblRemises.StylePriority.UseFont = False
        Me.lblRemises.StylePriority.UseTextAlignment = False
        Me.lblRemises.Text = "Stockage des remises en attente :"
        Me.lblRemises.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblRemises_Value
        '
        Me.lblRemises_Value.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblRemises_Value.Location = New System.Drawing.Point(242, 0)
        Me.lblRemises_Value.Multiline = True
        Me.lblRemises_Value.Name = "lblRemises_Value"
        Me.lblRemises_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblRemises_Value.Size = New System.Drawing.Size(417, 17)
        Me.lblRemises_Value.StylePriority.UseFont = False
        Me.lblRemises_Value.StylePriority.UseTextAlignment = False
        Me.lblRemises_Value.Text = "Oui"
        Me.lblRemises_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'DetailReportCertificat
        '
        Me.DetailReportCertificat.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailCertificat, Me.GroupHeaderAucunCertif, Me.GroupHeaderCertif, Me.DetailReportCertifSignature, Me.DetailReportCertifEncryption, Me.DetailReportCertifAuthentification})
        Me.DetailReportCertificat.Level = 1
        Me.DetailReportCertificat.Name = "DetailReportCertificat"
        '
        'DetailCertificat
        '
        Me.DetailCertificat.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblServeur, Me.lblServeur_Value})
        Me.DetailCertificat.Height = 25
        Me.DetailCertificat.Name = "DetailCertificat"
        '
        'lblServeur
        '
        Me.lblServeur.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblServeur.Location = New System.Drawing.Point(33, 8)
        Me.lblServeur.Name = "lblServeur"
        Me.lblServeur.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblServeur.Size = New System.Drawing.Size(75, 17)
        Me.lblServeur.StylePriority.UseFont = False
        Me.lblServeur.StylePriority.UseTextAlignment = False
        Me.lblServeur.Text = "- Serveur :"
        Me.lblServeur.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblServeur_Value
        '
        Me.lblServeur_Value.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblServeur_Value.Location = New System.Drawing.Point(117, 8)
        Me.lblServeur_Value.Name = "lblServeur_Value"
        Me.lblServeur_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblServeur_Value.Size = New System.Drawing.Size(542, 17)
        Me.lblServeur_Value.StylePriority.UseFont = False
        Me.lblServeur_Value.StylePriority.UseTextAlignment = False
        Me.lblServeur_Value.Text = "SERVER"
        Me.lblServeur_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderAucunCertif
        '
        Me.GroupHeaderAucunCertif.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblAucunCertif})
        Me.GroupHeaderAucunCertif.Height = 25
        Me.GroupHeaderAucunCertif.Name = "GroupHeaderAucunCertif"
        '
        'lblAucunCertif
        '
        Me.lblAucunCertif.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblAucunCertif.Location = New System.Drawing.Point(8, 8)
        Me.lblAucunCertif.Name = "lblAucunCertif"
        Me.lblAucunCertif.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblAucunCertif.Size = New System.Drawing.Size(125, 17)
        Me.lblAucunCertif.StylePriority.UseFont = False
        Me.lblAucunCertif.StylePriority.UseTextAlignment = False
        Me.lblAucunCertif.Text = "Aucun certificat"
        Me.lblAucunCertif.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderCertif
        '
        Me.GroupHeaderCertif.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblCertifServeur, Me.XrLineCertifServeur})
        Me.GroupHeaderCertif.Height = 25
        Me.GroupHeaderCertif.Level = 1
        Me.GroupHeaderCertif.Name = "GroupHeaderCertif"
        '
        'lblCertifServeur
        '
        Me.lblCertifServeur.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblCertifServeur.Location = New System.Drawing.Point(8, 8)
        Me.lblCertifServeur.Name = "lblCertifServeur"
        Me.lblCertifServeur.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblCertifServeur.Size = New System.Drawing.Size(142, 17)
        Me.lblCertifServeur.StylePriority.UseFont = False
        Me.lblCertifServeur.StylePriority.UseTextAlignment = False
        Me.lblCertifServeur.Text = "Certificats paramétrés"
        Me.lblCertifServeur.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLineCertifServeur
        '
        Me.XrLineCertifServeur.BorderColor = System.Drawing.Color.LightGray
        Me.XrLineCertifServeur.ForeColor = System.Drawing.Color.LightGray
        Me.XrLineCertifServeur.Location = New System.Drawing.Point(150, 8)
        Me.XrLineCertifServeur.Name = "XrLineCertifServeur"
        Me.XrLineCertifServeur.Size = New System.Drawing.Size(517, 17)
        Me.XrLineCertifServeur.StylePriority.UseBorderColor = False
        Me.XrLineCertifServeur.StylePriority.UseForeColor = False
        '
        'DetailReportCertifSignature
        '
        Me.DetailReportCertifSignature.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailNumSerie, Me.GroupHeaderCertifSignature, Me.GroupHeaderTypeSign, Me.GroupHeaderDetailSign})
        Me.DetailReportCertifSignature.Level = 0
        Me.DetailReportCertifSignature.Name = "DetailReportCertifSignature"
        '
        'DetailNumSerie
        '
        Me.DetailNumSerie.Height = 0
        Me.DetailNumSerie.Name = "DetailNumSerie"
        '
        'GroupHeaderCertifSignature
        '
        Me.GroupHeaderCertifSignature.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblCertificatSign, Me.lblCertificatSign_Value})
        Me.GroupHeaderCertifSignature.Height = 17
        Me.GroupHeaderCertifSignature.Level = 2
        Me.GroupHeaderCertifSignature.Name = "GroupHeaderCertifSignature"
        '
        'lblCertificatSign
        '
        Me.lblCertificatSign.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblCertificatSign.Location = New System.Drawing.Point(50, 0)
        Me.lblCertificatSign.Name = "lblCertificatSign"
        Me.lblCertificatSign.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblCertificatSign.Size = New System.Drawing.Size(158, 17)
        Me.lblCertificatSign.StylePriority.UseFont = False
        Me.lblCertificatSign.StylePriority.UseTextAlignment = False
        Me.lblCertificatSign.Text = "- Certificat de signature :"
        Me.lblCertificatSign.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCertificatSign_Value
        '
        Me.lblCertificatSign_Value.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblCertificatSign_Value.Location = New System.Drawing.Point(208, 0)
        Me.lblCertificatSign_Value.Multiline = True
        Me.lblCertificatSign_Value.Name = "lblCertificatSign_Value"
        Me.lblCertificatSign_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblCertificatSign_Value.Size = New System.Drawing.Size(450, 17)
        Me.lblCertificatSign_Value.StylePriority.UseFont = False
        Me.lblCertificatSign_Value.StylePriority.UseTextAlignment = False
        Me.lblCertificatSign_Value.Text = "CERTIFICAT"
        Me.lblCertificatSign_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderTypeSign
        '
        Me.GroupHeaderTypeSign.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTypeCertifSign, Me.lblTypeCertifSign_Value})
        Me.GroupHeaderTypeSign.Height = 17
        Me.GroupHeaderTypeSign.Level = 1
        Me.GroupHeaderTypeSign.Name = "GroupHeaderTypeSign"
        '
        'lblTypeCertifSign
        '
        Me.lblTypeCertifSign.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblTypeCertifSign.Location = New System.Drawing.Point(67, 0)
        Me.lblTypeCertifSign.Name = "lblTypeCertifSign"
        Me.lblTypeCertifSign.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblTypeCertifSign.Size = New System.Drawing.Size(133, 17)
        Me.lblTypeCertifSign.StylePriority.UseFont = False
        Me.lblTypeCertifSign.StylePriority.UseTextAlignment = False
        Me.lblTypeCertifSign.Text = "- Type de certificat :"
        Me.lblTypeCertifSign.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblTypeCertifSign_Value
        '
        Me.lblTypeCertifSign_Value.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblTypeCertifSign_Value.Location = New System.Drawing.Point(242, 0)
        Me.lblTypeCertifSign_Value.Name = "lblTypeCertifSign_Value"
        Me.lblTypeCertifSign_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblTypeCertifSign_Value.Size = New System.Drawing.Size(133, 17)
        Me.lblTypeCertifSign_Value.StylePriority.UseFont = False
        Me.lblTypeCertifSign_Value.StylePriority.UseTextAlignment = False
        Me.lblTypeCertifSign_Value.Text = "Logiciel"
        Me.lblTypeCertifSign_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderDetailSign
        '
        Me.GroupHeaderDetailSign.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblCommonNameSign, Me.lblCommonNameSign_Value, Me.lblSNCertifSign, Me.lblSNCertifSign_Value, Me.lblAcRootSign, Me.lblAcRootSign_Value, Me.lblDatePeremptionSign, Me.lblDatePeremptionSign_Value})
        Me.GroupHeaderDetailSign.Height = 68
        Me.GroupHeaderDetailSign.Name = "GroupHeaderDetailSign"
        '
        'lblCommonNameSign
        '
        Me.lblCommonNameSign.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblCommonNameSign.Location = New System.Drawing.Point(67, 0)
        Me.lblCommonNameSign.Name = "lblCommonNameSign"
        Me.lblCommonNameSign.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblCommonNameSign.Size = New System.Drawing.Size(133, 17)
        Me.lblCommonNameSign.StylePriority.UseFont = False
        Me.lblCommonNameSign.StylePriority.UseTextAlignment = False
        Me.lblCommonNameSign.Text = "- Common Name :"
        Me.lblCommonNameSign.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCommonNameSign_Value
        '
        Me.lblCommonNameSign_Value.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblCommonNameSign_Value.Location = New System.Drawing.Point(242, 0)
        Me.lblCommonNameSign_Value.Name = "lblCommonNameSign_Value"
        Me.lblCommonNameSign_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblCommonNameSign_Value.Size = New System.Drawing.Size(417, 17)
        Me.lblCommonNameSign_Value.StylePriority.UseFont = False
        Me.lblCommonNameSign_Value.StylePriority.UseTextAlignment = False
        Me.lblCommonNameSign_Value.Text = "COMMON NAME"
        Me.lblCommonNameSign_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSNCertifSign
        '
        Me.lblSNCertifSign.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblSNCertifSign.Location = New System.Drawing.Point(67, 17)
        Me.lblSNCertifSign.Name = "lblSNCertifSign"
        Me.lblSNCertifSign.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblSNCertifSign.Size = New System.Drawing.Size(133, 17)
        Me.lblSNCertifSign.StylePriority.UseFont = False
        Me.lblSNCertifSign.StylePriority.UseTextAlignment = False
        Me.lblSNCertifSign.Text = "- Serial Number :"
        Me.lblSNCertifSign.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSNCertifSign_Value
        '
        Me.lblSNCertifSign_Value.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblSNCertifSign_Value.Location = New System.Drawing.Point(242, 17)
        Me.lblSNCertifSign_Value.Name = "lblSNCertifSign_Value"
        Me.lblSNCertifSign_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblSNCertifSign_Value.Size = New System.Drawing.Size(417, 17)
        Me.lblSNCertifSign_Value.StylePriority.UseFont = False
        Me.lblSNCertifSign_Value.StylePriority.UseTextAlignment = False
        Me.lblSNCertifSign_Value.Text = "Logiciel"
        Me.lblSNCertifSign_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblAcRootSign
        '
        Me.lblAcRootSign.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblAcRootSign.Location = New System.Drawing.Point(67, 34)
        Me.lblAcRootSign.Name = "lblAcRootSign"
        Me.lblAcRootSign.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblAcRootSign.Size = New System.Drawing.Size(167, 17)
        Me.lblAcRootSign.StylePriority.UseFont = False
        Me.lblAcRootSign.StylePriority.UseTextAlignment = False
        Me.lblAcRootSign.Text = "- Autorité de certification :"
        Me.lblAcRootSign.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblAcRootSign_Value
        '
        Me.lblAcRootSign_Value.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblAcRootSign_Value.Location = New System.Drawing.Point(242, 34)
        Me.lblAcRootSign_Value.Name = "lblAcRootSign_Value"
        Me.lblAcRootSign_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblAcRootSign_Value.Size = New System.Drawing.Size(417, 17)
        Me.lblAcRootSign_Value.StylePriority.UseFont = False
        Me.lblAcRootSign_Value.StylePriority.UseTextAlignment = False
        Me.lblAcRootSign_Value.Text = "Logiciel"
        Me.lblAcRootSign_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDatePeremptionSign
        '
        Me.lblDatePeremptionSign.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblDatePeremptionSign.Location = New System.Drawing.Point(67, 51)
        Me.lblDatePeremptionSign.Name = "lblDatePeremptionSign"
        Me.lblDatePeremptionSign.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDatePeremptionSign.Size = New System.Drawing.Size(167, 17)
        Me.lblDatePeremptionSign.StylePriority.UseFont = False
        Me.lblDatePeremptionSign.StylePriority.UseTextAlignment = False
        Me.lblDatePeremptionSign.Text = "- Date de fin de validité :"
        Me.lblDatePeremptionSign.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDatePeremptionSign_Value
        '
        Me.lblDatePeremptionSign_Value.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblDatePeremptionSign_Value.Location = New System.Drawing.Point(242, 51)
        Me.lblDatePeremptionSign_Value.Name = "lblDatePeremptionSign_Value"
        Me.lblDatePeremptionSign_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDatePeremptionSign_Value.Size = New System.Drawing.Size(417, 17)
        Me.lblDatePeremptionSign_Value.StylePriority.UseFont = False
        Me.lblDatePeremptionSign_Value.StylePriority.UseTextAlignment = False
        Me.lblDatePeremptionSign_Value.Text = "Logiciel"
        Me.lblDatePeremptionSign_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'DetailReportCertifEncryption
        '
        Me.DetailReportCertifEncryption.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.GroupHeaderCertifEncryption, Me.GroupHeaderTypeEncr, Me.GroupHeaderDetailEncr})
        Me.DetailReportCertifEncryption.Level = 1
        Me.DetailReportCertifEncryption.Name = "DetailReportCertifEncryption"
        '
        'Detail
        '
        Me.Detail.Height = 0
        Me.Detail.Name = "Detail"
        '
        'GroupHeaderCertifEncryption
        '
        Me.GroupHeaderCertifEncryption.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblCertificatEncr, Me.lblCertificatEncr_Value})
        Me.GroupHeaderCertifEncryption.Height = 17
        Me.GroupHeaderCertifEncryption.Level = 2
        Me.GroupHeaderCertifEncryption.Name = "GroupHeaderCertifEncryption"
        '
        'lblCertificatEncr
        '
        Me.lblCertificatEncr.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblCertificatEncr.Location = New System.Drawing.Point(50, 0)
        Me.lblCertificatEncr.Name = "lblCertificatEncr"
        Me.lblCertificatEncr.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblCertificatEncr.Size = New System.Drawing.Size(158, 17)
        Me.lblCertificatEncr.StylePriority.UseFont = False
        Me.lblCertificatEncr.StylePriority.UseTextAlignment = False
        Me.lblCertificatEncr.Text = "- Certificat d'encryption :"
        Me.lblCertificatEncr.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCertificatEncr_Value
        '
        Me.lblCertificatEncr_Value.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblCertificatEncr_Value.Location = New System.Drawing.Point(208, 0)
        Me.lblCertificatEncr_Value.Multiline = True
        Me.lblCertificatEncr_Value.Name = "lblCertificatEncr_Value"
        Me.lblCertificatEncr_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblCertificatEncr_Value.Size = New System.Drawing.Size(450, 17)
        Me.lblCertificatEncr_Value.StylePriority.UseFont = False
        Me.lblCertificatEncr_Value.StylePriority.UseTextAlignment = False
        Me.lblCertificatEncr_Value.Text = "CERTIFICAT"
        Me.lblCertificatEncr_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderTypeEncr
        '
        Me.GroupHeaderTypeEncr.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTypeCertifEncr, Me.lblTypeCertifEncr_Value})
        Me.GroupHeaderTypeEncr.Height = 17
        Me.GroupHeaderTypeEncr.Level = 1
        Me.GroupHeaderTypeEncr.Name = "GroupHeaderTypeEncr"
        '
        'lblTypeCertifEncr
        '
        Me.lblTypeCertifEncr.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblTypeCertifEncr.Location = New System.Drawing.Point(67, 0)
        Me.lblTypeCertifEncr.Name = "lblTypeCertifEncr"
        Me.lblTypeCertifEncr.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblTypeCertifEncr.Size = New System.Drawing.Size(133, 17)
        Me.lblTypeCertifEncr.StylePriority.UseFont = False
        Me.lblTypeCertifEncr.StylePriority.UseTextAlignment = False
        Me.lblTypeCertifEncr.Text = "- Type de certificat :"
        Me.lblTypeCertifEncr.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblTypeCertifEncr_Value
        '
        Me.lblTypeCertifEncr_Value.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblTypeCertifEncr_Value.Location = New System.Drawing.Point(242, 0)
        Me.lblTypeCertifEncr_Value.Name = "lblTypeCertifEncr_Value"
        Me.lblTypeCertifEncr_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblTypeCertifEncr_Value.Size = New System.Drawing.Size(133, 17)
        Me.lblTypeCertifEncr_Value.StylePriority.UseFont = False
        Me.lblTypeCertifEncr_Value.StylePriority.UseTextAlignment = False
        Me.lblTypeCertifEncr_Value.Text = "Logiciel"
        Me.lblTypeCertifEncr_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderDetailEncr
        '
        Me.GroupHeaderDetailEncr.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblSNCertifEncr, Me.lblSNCertifEncr_Value, Me.lblCommonNameEncr_Value, Me.lblCommonNameEncr, Me.lblAcRootEncr, Me.lblAcRootEncr_Value, Me.lblDatePeremptionEncr, Me.lblDatePeremptionEncr_Value})
        Me.GroupHeaderDetailEncr.Height = 68
        Me.GroupHeaderDetailEncr.Name = "GroupHeaderDetailEncr"
        '
        'lblSNCertifEncr
        '
        Me.lblSNCertifEncr.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblSNCertifEncr.Location = New System.Drawing.Point(67, 17)
        Me.lblSNCertifEncr.Name = "lblSNCertifEncr"
        Me.lblSNCertifEncr.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblSNCertifEncr.Size = New System.Drawing.Size(133, 17)
        Me.lblSNCertifEncr.StylePriority.UseFont = False
        Me.lblSNCertifEncr.StylePriority.UseTextAlignment = False
        Me.lblSNCertifEncr.Text = "- Serial Number :"
        Me.lblSNCertifEncr.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSNCertifEncr_Value
        '
        Me.lblSNCertifEncr_Value.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblSNCertifEncr_Value.Location = New System.Drawing.Point(242, 17)
        Me.lblSNCertifEncr_Value.Name = "lblSNCertifEncr_Value"
        Me.lblSNCertifEncr_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblSNCertifEncr_Value.Size = New System.Drawing.Size(417, 17)
        Me.lblSNCertifEncr_Value.StylePriority.UseFont = False
        Me.lblSNCertifEncr_Value.StylePriority.UseTextAlignment = False
        Me.lblSNCertifEncr_Value.Text = "Logiciel"
        Me.lblSNCertifEncr_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCommonNameEncr_Value
        '
        Me.lblCommonNameEncr_Value.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblCommonNameEncr_Value.Location = New System.Drawing.Point(242, 0)
        Me.lblCommonNameEncr_Value.Name = "lblCommonNameEncr_Value"
        Me.lblCommonNameEncr_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblCommonNameEncr_Value.Size = New System.Drawing.Size(417, 17)
        Me.lblCommonNameEncr_Value.StylePriority.UseFont = False
        Me.lblCommonNameEncr_Value.StylePriority.UseTextAlignment = False
        Me.lblCommonNameEncr_Value.Text = "COMMON NAME"
        Me.lblCommonNameEncr_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCommonNameEncr
        '
        Me.lblCommonNameEncr.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblCommonNameEncr.Location = New System.Drawing.Point(67, 0)
        Me.lblCommonNameEncr.Name = "lblCommonNameEncr"
        Me.lblCommonNameEncr.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblCommonNameEncr.Size = New System.Drawing.Size(133, 17)
        Me.lblCommonNameEncr.StylePriority.UseFont = False
        Me.lblCommonNameEncr.StylePriority.UseTextAlignment = False
        Me.lblCommonNameEncr.Text = "- Common Name :"
        Me.lblCommonNameEncr.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblAcRootEncr
        '
        Me.lblAcRootEncr.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblAcRootEncr.Location = New System.Drawing.Point(67, 34)
        Me.lblAcRootEncr.Name = "lblAcRootEncr"
        Me.lblAcRootEncr.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblAcRootEncr.Size = New System.Drawing.Size(167, 17)
        Me.lblAcRootEncr.StylePriority.UseFont = False
        Me.lblAcRootEncr.StylePriority.UseTextAlignment = False
        Me.lblAcRootEncr.Text = "- Autorité de certification :"
        Me.lblAcRootEncr.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblAcRootEncr_Value
        '
        Me.lblAcRootEncr_Value.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblAcRootEncr_Value.Location = New System.Drawing.Point(242, 34)
        Me.lblAcRootEncr_Value.Name = "lblAcRootEncr_Value"
        Me.lblAcRootEncr_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblAcRootEncr_Value.Size = New System.Drawing.Size(417, 17)
        Me.lblAcRootEncr_Value.StylePriority.UseFont = False
        Me.lblAcRootEncr_Value.StylePriority.UseTextAlignment = False
        Me.lblAcRootEncr_Value.Text = "Logiciel"
        Me.lblAcRootEncr_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDatePeremptionEncr
        '
        Me.lblDatePeremptionEncr.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblDatePeremptionEncr.Location = New System.Drawing.Point(67, 51)
        Me.lblDatePeremptionEncr.Name = "lblDatePeremptionEncr"
        Me.lblDatePeremptionEncr.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDatePeremptionEncr.Size = New System.Drawing.Size(167, 17)
        Me.lblDatePeremptionEncr.StylePriority.UseFont = False
        Me.lblDatePeremptionEncr.StylePriority.UseTextAlignment = False
        Me.lblDatePeremptionEncr.Text = "- Date de fin de validité :"
        Me.lblDatePeremptionEncr.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDatePeremptionEncr_Value
        '
        Me.lblDatePeremptionEncr_Value.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblDatePeremptionEncr_Value.Location = New System.Drawing.Point(242, 51)
        Me.lblDatePeremptionEncr_Value.Name = "lblDatePeremptionEncr_Value"
        Me.lblDatePeremptionEncr_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDatePeremptionEncr_Value.Size = New System.Drawing.Size(417, 17)
        Me.lblDatePeremptionEncr_Value.StylePriority.UseFont = False
        Me.lblDatePeremptionEncr_Value.StylePriority.UseTextAlignment = False
        Me.lblDatePeremptionEncr_Value.Text = "Logiciel"
        Me.lblDatePeremptionEncr_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'DetailReportCertifAuthentification
        '
        Me.DetailReportCertifAuthentification.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail1, Me.GroupHeaderCertifAuthentification, Me.GroupHeaderDetailAuth, Me.GroupHeaderTypeAuth})
        Me.DetailReportCertifAuthentification.Level = 2
        Me.DetailReportCertifAuthentification.Name = "DetailReportCertifAuthentification"
        '
        'Detail1
        '
        Me.Detail1.Height = 0
        Me.Detail1.Name = "Detail1"
        '
        'GroupHeaderCertifAuthentification
        '
        Me.GroupHeaderCertifAuthentification.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblCertificatAuth, Me.lblCertificatAuth_Value})
        Me.GroupHeaderCertifAuthentification.Height = 17
        Me.GroupHeaderCertifAuthentification.Level = 2
        Me.GroupHeaderCertifAuthentification.Name = "GroupHeaderCertifAuthentification"
        '
        'lblCertificatAuth
        '
        Me.lblCertificatAuth.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblCertificatAuth.Location = New System.Drawing.Point(50, 0)
        Me.lblCertificatAuth.Name = "lblCertificatAuth"
        Me.lblCertificatAuth.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblCertificatAuth.Size = New System.Drawing.Size(175, 17)
        Me.lblCertificatAuth.StylePriority.UseFont = False
        Me.lblCertificatAuth.StylePriority.UseTextAlignment = False
        Me.lblCertificatAuth.Text = "- Certificat d'autentification :"
        Me.lblCertificatAuth.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCertificatAuth_Value
        '
        Me.lblCertificatAuth_Value.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblCertificatAuth_Value.Location = New System.Drawing.Point(225, 0)
        Me.lblCertificatAuth_Value.Multiline = True
        Me.lblCertificatAuth_Value.Name = "lblCertificatAuth_Value"
        Me.lblCertificatAuth_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblCertificatAuth_Value.Size = New System.Drawing.Size(433, 17)
        Me.lblCertificatAuth_Value.StylePriority.UseFont = False
        Me.lblCertificatAuth_Value.StylePriority.UseTextAlignment = False
        Me.lblCertificatAuth_Value.Text = "CERTIFICAT"
        Me.lblCertificatAuth_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderDetailAuth
        '
        Me.GroupHeaderDetailAuth.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblCommonNameAuth, Me.lblSNCertifAuth, Me.lblSNCertifAuth_Value, Me.lblCommonNameAuth_Value, Me.lblAcRootAuth, Me.lblAcRootAuth_Value, Me.lblDatePeremptionAuth, Me.lblDatePeremptionAuth_Value})
        Me.GroupHeaderDetailAuth.Height = 68
        Me.GroupHeaderDetailAuth.Name = "GroupHeaderDetailAuth"
        '
        'lblCommonNameAuth
        '
        Me.lblCommonNameAuth.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblCommonNameAuth.Location = New System.Drawing.Point(67, 0)
        Me.lblCommonNameAuth.Name = "lblCommonNameAuth"
        Me.lblCommonNameAuth.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblCommonNameAuth.Size = New System.Drawing.Size(117, 17)
        Me.lblCommonNameAuth.StylePriority.UseFont = False
        Me.lblCommonNameAuth.StylePriority.UseTextAlignment = False
        Me.lblCommonNameAuth.Text = "- Common Name :"
        Me.lblCommonNameAuth.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSNCertifAuth
        '
        Me.lblSNCertifAuth.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblSNCertifAuth.Location = New System.Drawing.Point(67, 17)
        Me.lblSNCertifAuth.Name = "lblSNCertifAuth"
        Me.lblSNCertifAuth.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblSNCertifAuth.Size = New System.Drawing.Size(117, 17)
        Me.lblSNCertifAuth.StylePriority.UseFont = False
        Me.lblSNCertifAuth.StylePriority.UseTextAlignment = False
        Me.lblSNCertifAuth.Text = "- Serial Number :"
        Me.lblSNCertifAuth.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSNCertifAuth_Value
        '
        Me.lblSNCertifAuth_Value.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblSNCertifAuth_Value.Location = New System.Drawing.Point(242, 17)
        Me.lblSNCertifAuth_Value.Name = "lblSNCertifAuth_Value"
        Me.lblSNCertifAuth_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblSNCertifAuth_Value.Size = New System.Drawing.Size(417, 17)
        Me.lblSNCertifAuth_Value.StylePriority.UseFont = False
        Me.lblSNCertifAuth_Value.StylePriority.UseTextAlignment = False
        Me.lblSNCertifAuth_Value.Text = "Logiciel"
        Me.lblSNCertifAuth_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCommonNameAuth_Value
        '
        Me.lblCommonNameAuth_Value.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblCommonNameAuth_Value.Location = New System.Drawing.Point(242, 0)
        Me.lblCommonNameAuth_Value.Name = "lblCommonNameAuth_Value"
        Me.lblCommonNameAuth_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblCommonNameAuth_Value.Size = New System.Drawing.Size(417, 17)
        Me.lblCommonNameAuth_Value.StylePriority.UseFont = False
        Me.lblCommonNameAuth_Value.StylePriority.UseTextAlignment = False
        Me.lblCommonNameAuth_Value.Text = "COMMON NAME"
        Me.lblCommonNameAuth_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblAcRootAuth
        '
        Me.lblAcRootAuth.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblAcRootAuth.Location = New System.Drawing.Point(67, 34)
        Me.lblAcRootAuth.Name = "lblAcRootAuth"
        Me.lblAcRootAuth.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblAcRootAuth.Size = New System.Drawing.Size(167, 17)
        Me.lblAcRootAuth.StylePriority.UseFont = False
        Me.lblAcRootAuth.StylePriority.UseTextAlignment = False
        Me.lblAcRootAuth.Text = "- Autorité de certification :"
        Me.lblAcRootAuth.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblAcRootAuth_Value
        '
        Me.lblAcRootAuth_Value.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblAcRootAuth_Value.Location = New System.Drawing.Point(242, 34)
        Me.lblAcRootAuth_Value.Name = "lblAcRootAuth_Value"
        Me.lblAcRootAuth_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblAcRootAuth_Value.Size = New System.Drawing.Size(417, 17)
        Me.lblAcRootAuth_Value.StylePriority.UseFont = False
        Me.lblAcRootAuth_Value.StylePriority.UseTextAlignment = False
        Me.lblAcRootAuth_Value.Text = "Logiciel"
        Me.lblAcRootAuth_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDatePeremptionAuth
        '
        Me.lblDatePeremptionAuth.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblDatePeremptionAuth.Location = New System.Drawing.Point(67, 51)
        Me.lblDatePeremptionAuth.Name = "lblDatePeremptionAuth"
        Me.lblDatePeremptionAuth.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDatePeremptionAuth.Size = New System.Drawing.Size(167, 17)
        Me.lblDatePeremptionAuth.StylePriority.UseFont = False
        Me.lblDatePeremptionAuth.StylePriority.UseTextAlignment = False
        Me.lblDatePeremptionAuth.Text = "- Date de fin de validité :"
        Me.lblDatePeremptionAuth.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDatePeremptionAuth_Value
        '
        Me.lblDatePeremptionAuth_Value.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblDatePeremptionAuth_Value.Location = New System.Drawing.Point(242, 51)
        Me.lblDatePeremptionAuth_Value.Name = "lblDatePeremptionAuth_Value"
        Me.lblDatePeremptionAuth_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDatePeremptionAuth_Value.Size = New System.Drawing.Size(417, 17)
        Me.lblDatePeremptionAuth_Value.StylePriority.UseFont = False
        Me.lblDatePeremptionAuth_Value.StylePriority.UseTextAlignment = False
        Me.lblDatePeremptionAuth_Value.Text = "Logiciel"
        Me.lblDatePeremptionAuth_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderTypeAuth
        '
        Me.GroupHeaderTypeAuth.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTypeCertifAuth, Me.lblTypeCertifAuth_Value})
        Me.GroupHeaderTypeAuth.Height = 17
        Me.GroupHeaderTypeAuth.Level = 1
        Me.GroupHeaderTypeAuth.Name = "GroupHeaderTypeAuth"
        '
        'lblTypeCertifAuth
        '
        Me.lblTypeCertifAuth.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblTypeCertifAuth.Location = New System.Drawing.Point(67, 0)
        Me.lblTypeCertifAuth.Name = "lblTypeCertifAuth"
        Me.lblTypeCertifAuth.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblTypeCertifAuth.Size = New System.Drawing.Size(133, 17)
        Me.lblTypeCertifAuth.StylePriority.UseFont = False
        Me.lblTypeCertifAuth.StylePriority.UseTextAlignment = False
        Me.lblTypeCertifAuth.Text = "- Type de certificat :"
        Me.lblTypeCertifAuth.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblTypeCertifAuth_Value
        '
        Me.lblTypeCertifAuth_Value.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblTypeCertifAuth_Value.Location = New System.Drawing.Point(242, 0)
        Me.lblTypeCertifAuth_Value.Name = "lblTypeCertifAuth_Value"
        Me.lblTypeCertifAuth_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblTypeCertifAuth_Value.Size = New System.Drawing.Size(133, 17)
        Me.lblTypeCertifAuth_Value.StylePriority.UseFont = False
        Me.lblTypeCertifAuth_Value.StylePriority.UseTextAlignment = False
        Me.lblTypeCertifAuth_Value.Text = "Logiciel"
        Me.lblTypeCertifAuth_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel1
        '
        Me.XrLabel1.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.XrLabel1.Location = New System.Drawing.Point(8, 229)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel1.Size = New System.Drawing.Size(242, 17)
        Me.XrLabel1.StylePriority.UseFont = False
        Me.XrLabel1.StylePriority.UseTextAlignment = False
        Me.XrLabel1.Text = "Accès module prélèvement SEPA B2B :"
        Me.XrLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblAccesModuleSDD_B2B_Value
        '
        Me.lblAccesModuleSDD_B2B_Value.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblAccesModuleSDD_B2B_Value.Location = New System.Drawing.Point(325, 229)
        Me.lblAccesModuleSDD_B2B_Value.Name = "lblAccesModuleSDD_B2B_Value"
        Me.lblAccesModuleSDD_B2B_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblAccesModuleSDD_B2B_Value.Size = New System.Drawing.Size(33, 17)
        Me.lblAccesModuleSDD_B2B_Value.StylePriority.UseFont = False
        Me.lblAccesModuleSDD_B2B_Value.StylePriority.UseTextAlignment = False
        Me.lblAccesModuleSDD_B2B_Value.Text = "Oui"
        Me.lblAccesModuleSDD_B2B_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel3
        '
        Me.XrLabel3.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.XrLabel3.Location = New System.Drawing.Point(8, 246)
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel3.Size = New System.Drawing.Size(242, 17)
        Me.XrLabel3.StylePriority.UseFont = False
        Me.XrLabel3.StylePriority.UseTextAlignment = False
        Me.XrLabel3.Text = "Accès module SEPAmail RUBIS :"
        Me.XrLabel3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblAccesModuleSMR_Value
        '
        Me.lblAccesModuleSMR_Value.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblAccesModuleSMR_Value.Location = New System.Drawing.Point(325, 246)
        Me.lblAccesModuleSMR_Value.Name = "lblAccesModuleSMR_Value"
        Me.lblAccesModuleSMR_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblAccesModuleSMR_Value.Size = New System.Drawing.Size(33, 17)
        Me.lblAccesModuleSMR_Value.StylePriority.UseFont = False
        Me.lblAccesModuleSMR_Value.StylePriority.UseTextAlignment = False
        Me.lblAccesModuleSMR_Value.Text = "Oui"
        Me.lblAccesModuleSMR_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XR_EtatProfil
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailRestriction, Me.PageHeader, Me.PageFooter, Me.DetailReportRestriction, Me.GroupHeaderDroitEtAcces, Me.GroupHeaderCheminBDD, Me.GroupHeaderCheminFichiersBancaires, Me.GroupHeaderCheminRemises, Me.DetailReportCertificat})
        Me.Margins = New System.Drawing.Printing.Margins(80, 80, 80, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "9.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
    End Sub
End Class
